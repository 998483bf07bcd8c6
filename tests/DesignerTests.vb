Imports Fresh.Windows.Controls

Public Class DesignerTypeTests
    <Fact>
    Public Sub RegistrationNumberTakesLettersAndSaleRateOnlyAnAmount()
        Using Frm As New Fresh.Garrage.FrmVeichaleRegister
            Assert.Equal("MH 12 AB 1234", Typed(Find(Of ModiText)(Frm, "TxtRegNo"), "MH 12 AB 1234"))
        End Using
        Using Frm As New Fresh.Garrage.FrmPartMaster
            ' Typed sends each character as a key: R, s and the second point are refused, leaving
            ' 125.50.
            Assert.Equal("125.50", Typed(Find(Of ModiText)(Frm, "TxtSaleRate"), "Rs125.5.0"))
        End Using
    End Sub
End Class
