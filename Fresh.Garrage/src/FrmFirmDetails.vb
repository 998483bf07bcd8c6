' Shows the single set of firm details in text boxes when the form opens and writes them back with
' an UPDATE when OK is pressed. The shared FirmDetails values are reloaded after saving, so the
' main window title shows the new firm name. The font and colour menus restyle only the company
' name box.
Imports Fresh.Windows.Controls

Public Class FrmFirmDetails
    Dim Cnn As New ClsConnection
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Each single quote is doubled so that a value such as O'Neil stays inside its SQL string
        ' literal. With no WHERE clause, every row of FirmDetails gets these values.
        Cnn.ExecuteQry("UPDATE FirmDetails SET FirmName = '" & Replace(txtCoName.Text, "'", "''") & "', " _
                            & " FirmAddress = '" & Replace(TxtAddress.Text, "'", "''") & "', ContactPerson = '" _
                            & Replace(TxtContactPerson.Text, "'", "''") & "', PhoneNo = '" & Replace(TxtPhoneNo.Text, "'", "''") & "', " _
                            & "MobileNo = '" & Replace(TxtMobileNo.Text, "'", "''") & "', TINNo = '" & Replace(TxtTINNo.Text, "'", "''") & "';", ClsConnection.Connect())
        ' The saved values are read again, so the title, the next F12 and the reports show them.
        LoadFirmDetails()
        FrmMDI.Text = "Garage Plus - " & FirmDetails("FirmName")
        Me.Close()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CStr fails on a DBNull field, so each column read here must hold a value.
        txtCoName.Text = CStr(FirmDetails("FirmName"))
        TxtAddress.Text = CStr(FirmDetails("FirmAddress"))
        TxtContactPerson.Text = CStr(FirmDetails("ContactPerson"))
        TxtMobileNo.Text = CStr(FirmDetails("MobileNo"))
        TxtPhoneNo.Text = CStr(FirmDetails("PhoneNo"))
        TxtTINNo.Text = CStr(FirmDetails("TINNo"))
    End Sub

    Private Sub mnuFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFont.Click
        If FontDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            ' The chosen font applies to the selected text only, or to the insertion point when
            ' nothing is selected.
            txtCoName.SelectionFont = FontDialog.Font
        End If
    End Sub

    Private Sub FontDialog_Apply(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontDialog.Apply

    End Sub

    Private Sub mnuForecolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuForecolor.Click
        If ColorDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            txtCoName.SelectionColor = ColorDialog.Color
        End If
    End Sub
End Class
