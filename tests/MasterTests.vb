Imports Fresh.Garrage
Imports Fresh.Windows.Controls

''' <summary>The master forms, opened from FrmMDI's Master menu.</summary>
Public Class MasterTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub PartGroupAddListEditDelete()
        Using Dlg As New Dialogs
            Mdi().mnuM_PartGroup.PerformClick()
            Dim Frm As FrmPartGroup = Forms.FrmPartGroup
            Dim Name As ModiText = Find(Of ModiText)(Frm, "TxtGrup")
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Contains("comlpulsory", Dlg.Last)
            Name.Text = "Brakes"
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Contains("Record saved", Dlg.Last)
            Dim Grid As DataGridView = Find(Of DataGridView)(Frm, "DgGroup")
            Dim Row As Integer = DirectCast(Grid.DataSource, DataTable).Rows.IndexOf(DirectCast(Grid.DataSource, DataTable).Select("PartGroupName = 'Brakes'")(0))
            Find(Of Button)(Frm, "BtnNew").PerformClick()
            DoubleClick(Grid, Row)
            Assert.Equal("Brakes", Name.Text)
            Name.Text = "Brake parts"
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Equal(1, Rows("SELECT * FROM PartGroup WHERE PartGroupName = 'Brake parts'").Rows.Count)
            Find(Of Button)(Frm, "BtnDelete").PerformClick()
            Assert.Equal(0, Rows("SELECT * FROM PartGroup WHERE PartGroupName LIKE 'Brake%'").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub MakeAndModelAddEditAndAMakeInUseIsNotDeleted()
        Using Dlg As New Dialogs
            Mdi().mnuM_MakeModel.PerformClick()
            Dim Frm As FrmMakeModel = Forms.FrmMakeModel
            Dim Tabs As TabControl = Find(Of TabControl)(Frm, "TabMakeModel")
            Find(Of ModiText)(Frm, "TxtMake").Text = "Tata"
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Dim MakeID As Integer = CInt(Value("SELECT MakeID FROM Make WHERE MakeName = 'Tata'"))
            Tabs.SelectedIndex = 1
            Dim Make As Fresh.Windows.Controls.ComboBox = Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "CmbMake")
            Make.SelectedValue = MakeID
            Find(Of ModiText)(Frm, "TxtModel").Text = "Nexon"
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Equal(MakeID, CInt(Value("SELECT MakeID FROM Model WHERE ModelName = 'Nexon'")))
            Find(Of ModiText)(Frm, "TxtModel").Text = "Nexon EV"
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Equal(1, Rows("SELECT * FROM Model WHERE ModelName = 'Nexon EV'").Rows.Count)

            Tabs.SelectedIndex = 0
            Find(Of Button)(Frm, "BtnDelete").PerformClick()
            Assert.Contains("used in another record", Dlg.Last)
            Assert.Equal(1, Rows("SELECT * FROM Make WHERE MakeName = 'Tata'").Rows.Count)
            Exec("DELETE FROM Model WHERE MakeID = " & MakeID)
            Exec("DELETE FROM Make WHERE MakeID = " & MakeID)
        End Using
    End Sub
End Class
