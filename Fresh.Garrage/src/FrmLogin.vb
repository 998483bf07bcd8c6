Option Strict On
''' <summary>
''' Authenticates a user against the UserMaster table and records the outcome for the rest of the
''' program. Load pre-fills the last successful user name. Enter in the name box moves to the
''' password box, and Enter there clicks OK. OK first checks that an unblocked user with that name
''' exists, then that the name and password match. On success it keeps the row in UserDetails, sets
''' the shared blnLoginSuccessfull flag, saves the name for the next Load and closes with
''' DialogResult OK.
''' </summary>
Public Class FrmLogin
    Dim clsCon As New Fresh.Windows.Controls.ClsConnection()
    Public Shared blnLoginSuccessfull As Boolean
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Try
            Dim StrSql As String
            Dim Rs As DataTable

            ' Cleared first so marks from an earlier attempt don't linger beside fields that are
            ' now filled.
            ErrProvider.Clear()
            If Not Fresh.Windows.Controls.ClsUtility.IsFilled(Me, ErrProvider) Then
                MsgBox("Fields marked with bold and asterisk (*) " & vbCrLf & "should be fill comlpulsory", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' Single quotes are doubled so a name like O'Neil stays inside the SQL literal. A row
            ' whose IsBlocked is neither 0 nor NULL never matches, so a blocked user gets the
            ' user-name message.
            StrSql = "SELECT	UserName, Passward, FullName, RoleID FROM UserMaster WHERE UserName ='" & Replace(txtUserNm.Text, "'", "''") & "' AND (IsBlocked = 0 OR IsBlocked IS NULL)"
            If clsCon.CompareString(StrSql) = False Then
                MsgBox("Invalid user name, please check.", vbInformation Or vbOKOnly, "User Name")
                txtUserNm.Text = ""
                txtPassword.Text = ""
                txtUserNm.Focus()
                Exit Sub
            End If
            ' Same filter plus the password, so an empty result here means the name exists but the
            ' password differs.
            StrSql = "SELECT	UserID,UserName, Passward, FullName, RoleID FROM UserMaster WHERE UserName ='" & Replace(txtUserNm.Text, "'", "''") & "' AND Passward ='" & Replace(txtPassword.Text, "'", "''") & "' AND (IsBlocked = 0 OR IsBlocked IS NULL)"
            Rs = New DataTable()

            Fresh.Windows.Controls.ClsConnection.ReturnTable(StrSql, Rs, "UserMaster")

            If Rs.Rows.Count <= 0 Then
                MsgBox("Invalid password, please check.", vbInformation Or vbOKOnly, "User Password")
                txtUserNm.Text = ""
                txtPassword.Text = ""
                txtUserNm.Focus()
                Exit Sub
            Else
                ' Only the first matching row is kept.
                UserDetails = Rs.Rows(0)
                blnLoginSuccessfull = True
                ' Read back by FrmLogin_Load to pre-fill the next login.
                My.Settings.lastUserName = txtUserNm.Text.ToString()
                FrmMDI.SLblUserName.Text = CType(UserDetails("UserName"), String)
            End If
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ' Any error is shown with its source, and the dialog stays open because Close is
            ' skipped.
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.Source)
        End Try

    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        blnLoginSuccessfull = False
        Me.Close()
        ' Exit follows Close so cancelling ends the whole program, not just this dialog.
        Application.Exit()
    End Sub
    Private Sub ItmEnglish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItmEnglish.Click
        ' The two language items act as a pair, so checking one unchecks the other.
        ItmEnglish.Checked = True
        ItmMarathi.Checked = False
        txtUserNm.Focus()

    End Sub

    Private Sub ItmMarathi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItmMarathi.Click
        ItmEnglish.Checked = False
        ItmMarathi.Checked = True
        txtUserNm.Focus()


    End Sub

    Private Sub FrmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ItmEnglish.Checked = True
        ItmMarathi.Checked = False
        txtUserNm.Text = My.Settings.lastUserName.ToString()
        txtUserNm.Focus()
    End Sub

    Private Sub txtUserNm_txtKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs, ByRef blnSetValue As Boolean) Handles txtUserNm.txtKeyPress
        ' Keys.Enter is 13, the code Asc returns for the Enter key.
        If Asc(e.KeyChar) = Keys.Enter Then
            txtPassword.Focus()
        End If
    End Sub
    Private Sub txtPassword_txtKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs, ByRef blnSetValue As Boolean) Handles txtPassword.txtKeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            ' Runs OK_Click, so Enter in the password box submits the form.
            OK.PerformClick()
        End If
    End Sub

    Private Sub txtPassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPassword.Load

    End Sub
End Class
