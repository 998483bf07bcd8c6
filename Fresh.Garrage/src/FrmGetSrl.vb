''' <summary>
''' Clicking Button1 hides this form and opens FrmRegister as a modal dialog.
''' </summary>
Public Class FrmGetSrl

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Hide()

        ' Blocks until FrmRegister closes; this form is not shown again afterward.
        FrmRegister.ShowDialog()
    End Sub
End Class
