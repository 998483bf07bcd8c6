''' <summary>
''' Registration dialog. The vendor's web registration can't be had here, so this shows this
''' machine's serial number and opens FrmRegister, where a key is entered and checked.
''' </summary>
Public Class FrmWebReg
    Inherits System.Windows.Forms.Form

    Private ReadOnly LblSerial As New Label With {.Text = "Serial No :", .Location = New Point(12, 20), .AutoSize = True}
    Friend ReadOnly TxtSerial As New TextBox With {.Location = New Point(100, 17), .Width = 260, .ReadOnly = True}
    Friend WithEvents BtnRegister As New Button With {.Text = "&Enter Key...", .Location = New Point(180, 60), .Width = 90}
    Private WithEvents BtnClose As New Button With {.Text = "&Close", .Location = New Point(280, 60), .Width = 80, .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "Register Software"
        ClientSize = New Size(380, 100)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        MaximizeBox = False
        MinimizeBox = False
        Controls.AddRange(New Control() {LblSerial, TxtSerial, BtnRegister, BtnClose})
        CancelButton = BtnClose
    End Sub

    Private Sub FrmWebReg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TxtSerial.Text = New MyLck.MyLckClass().ShowSrl()
    End Sub

    Private Sub BtnRegister_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRegister.Click
        FrmRegister.ShowDialog()
    End Sub
End Class
