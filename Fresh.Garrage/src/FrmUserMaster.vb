Imports System.Data
Imports System.Data.SqlClient
Imports Fresh.Windows.Controls
Public Class FrmUserMaster

    Private UserRights As DataRow
    Private Conn As New ClsConnection
    Private Utility As New ClsUtility
    Private DtShowUser As DataTable

    Private Sub FrmPartMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Loads the rights row for this form's Name into UserRights.
        UserRights = GetUserRights(Me.Name)
        ' The role combo and ShowList both filter on RoleID>1, so roles at or below 1 can be
        ' neither chosen nor listed here.
        Utility.FillCombo(CmbRole, "SELECT RoleID,RoleName FROM RoleMaster WHERE RoleID>1", "RoleMaster")
        ShowList()
        ' The search combo's text is used directly as the column name in the grid's RowFilter, so
        ' this default must match a column of DtShowUser.
        CmbSearch.Text = "FullName"
        ' Setting the mode label also runs LblMode_TextChanged, which disables Delete while the
        ' form is in ADD mode.
        LblMode.Text = "ADD"
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Utility.ClearControls(PnlPart)
        ErrProvider.Clear()
        LblMode.Text = "ADD"
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' This local Conn is a SqlConnection and hides the ClsConnection field of the same name
        ' inside this method, so the field has to be reached as Me.Conn.
        Dim Conn As SqlConnection = ClsConnection.Connect
        If Not Utility.IsVaildate(PnlPart, ErrProvider) Then
            MsgBox("Fields marked with bold and asterisk (*) " & vbNewLine & "should be fill comlpulsory", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim Command As SqlCommand
        If LblMode.Text = "ADD" Then
            Command = GetCommand("INS_UserMaster")
            ' TxtUserName carries the UserID in ValueText and the user name in Text. In ADD mode
            ' the next UserID is placed in ValueText before GetData fills the command from the
            ' panel, so the generated key is among the panel's values.
            TxtUserName.ValueText = Me.Conn.NextNo("UserMaster", "UserID", "")
        Else
            Command = GetCommand("Upd_UserMaster")
        End If
        Utility.GetData(PnlPart, Command)
        ' The single INSERT or UPDATE runs inside a ReadCommitted transaction, and the commit
        ' comes before the form state changes.
        Dim Tran As SqlTransaction = Conn.BeginTransaction(IsolationLevel.ReadCommitted)
        Try
            Command.Connection = Conn
            Command.Transaction = Tran
            Command.ExecuteNonQuery()
            Tran.Commit()
            Conn.Close()
            FrmMsgBox.ShowMessage("Record saved Successfully...", "", 1, FrmMsgBox.MsgBoxIcon.Success)
            ' After a successful save the form switches to EDIT, so pressing Save again updates
            ' the same UserID instead of inserting again; the change also enables Delete.
            LblMode.Text = "EDIT"
            Beep()
            ShowList()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ' After Commit a SqlTransaction's Connection is Nothing, so if the error comes from
            ' the message box or from ShowList after the commit, no rollback is tried.
            If Tran.Connection IsNot Nothing Then Tran.Rollback()
            Conn.Close()
        End Try
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        ' ValueText holds the UserID of the loaded record, as set by a save or a grid selection.
        If TxtUserName.ValueText Is Nothing Then
            MsgBox("You are not selected any record", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If MsgBox("Are you sure " & vbNewLine & vbNewLine & " Are you want to delete - " & TxtUserName.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Try
                ' The list is reloaded only when a row was actually removed.
                If Conn.ExecuteQry("DELETE FROM UserMaster WHERE UserID =" & CInt(TxtUserName.ValueText), ClsConnection.Connect()) > 0 Then
                    ShowList()
                End If
                ' The entry panel is cleared and the form returns to ADD mode whether or not a row
                ' was deleted.
                BtnNew_Click(Nothing, Nothing)
            Catch ex As SqlClient.SqlException
                ' Every SqlException, not only a reference-constraint failure, is reported with
                ' this message about dependent records.
                MsgBox("You Cann't delete this record" & vbNewLine & vbNewLine & "This recdord is used in another record " & vbNewLine & "If you want to delete this record frist delete all depanded records", MsgBoxStyle.Information)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub DgPartList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgPartList.DoubleClick
        Dim RowView As DataRowView
        ' Rows are taken from DefaultView so that, while a search filter is active,
        ' CurrentRow.Index points at the filtered row shown in the grid.
        With CType(DgPartList.DataSource, DataTable).DefaultView
            If DgPartList.CurrentRow IsNot Nothing Then
                RowView = .Item(DgPartList.CurrentRow.Index)
                Utility.DisplayData(PnlPart, RowView.Row)
                TabPartMaster.SelectedTab = TabEntry
                LblMode.Text = "EDIT"
            End If
        End With
    End Sub

    Private Sub TxtSearch_txtKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs, ByRef blnSetValue As Boolean) Handles TxtSearch.txtKeyPress
        Try
            If Asc(e.KeyChar) = Keys.Enter Then
                Dim SearchText As String = EscapeLike(TxtSearch.Text.Trim).Replace("'", "''")
                ' With CmbSearch set to FullName and "ab" typed, the filter becomes FullName Like
                ' 'ab%' OR FullName Like '% ab%', which matches values that start with "ab" or
                ' have a word after a space that starts with it. Single quotes are doubled so they
                ' stay inside the literal.
                CType(DgPartList.DataSource, DataTable).DefaultView.RowFilter = CmbSearch.Text & " Like '" & SearchText & "%' OR " & CmbSearch.Text & " Like '% " & SearchText & "%'"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Close()
    End Sub

    Private Sub ShowList()
        Dim StrQuery As String
        StrQuery = "SELECT UserID, UserName, Passward, FullName, UserMaster.RoleID, RoleName," & _
                    "IsBlocked FROM UserMaster INNER JOIN RoleMaster ON UserMaster.RoleID = RoleMaster.RoleID " & _
                    "WHERE UserMaster.RoleID>1 ORDER BY UserName"
        ClsConnection.ReturnTable(StrQuery, DtShowUser, "UserMaster")
        DgPartList.AutoGenerateColumns = False
        ' Clearing DataSource first makes the grid rebind even when DtShowUser is the same table
        ' instance as before.
        DgPartList.DataSource = Nothing
        DgPartList.DataSource = DtShowUser
    End Sub

    ''' <summary>
    ''' The command name is matched without regard to case, and an unrecognised name returns a
    ''' command with no text. Parameters are created without values, which the caller must fill
    ''' before executing.
    ''' </summary>
    Private Function GetCommand(ByVal StrCommand As String) As SqlCommand
        Dim Cmd As New SqlCommand

        Select Case StrCommand.ToUpper
            Case UCase("INS_UserMaster")
                Cmd.CommandType = CommandType.Text
                Cmd.CommandText = "INSERT INTO UserMaster " & _
                                  "(UserID, UserName, Passward, FullName, RoleID, IsBlocked)" & _
                                  "VALUES (@UserID,@UserName,@Passward,@FullName,@RoleID,@IsBlocked)"
                Cmd.Parameters.Add("@UserID", SqlDbType.Int)
                Cmd.Parameters.Add("@UserName", SqlDbType.NVarChar, 50)
                Cmd.Parameters.Add("@Passward", SqlDbType.NVarChar, 50)
                Cmd.Parameters.Add("@FullName", SqlDbType.NVarChar, 200)
                Cmd.Parameters.Add("@RoleID", SqlDbType.Int)
                Cmd.Parameters.Add("@IsBlocked", SqlDbType.Bit)

            Case UCase("UPD_UserMaster")
                Cmd.CommandType = CommandType.Text
                Cmd.CommandText = "UPDATE UserMaster SET " & _
                                 "UserName = @UserName, " & _
                                 "Passward = @Passward, " & _
                                 "FullName = @FullName, " & _
                                 "RoleID = @RoleID, " & _
                                 "IsBlocked = @IsBlocked " & _
                                 "WHERE (UserID = @UserID)"
                Cmd.Parameters.Add("@UserID", SqlDbType.Int)
                Cmd.Parameters.Add("@UserName", SqlDbType.NVarChar, 50)
                Cmd.Parameters.Add("@Passward", SqlDbType.NVarChar, 50)
                Cmd.Parameters.Add("@FullName", SqlDbType.NVarChar, 200)
                Cmd.Parameters.Add("@RoleID", SqlDbType.Int)
                Cmd.Parameters.Add("@IsBlocked", SqlDbType.Bit)
        End Select
        Return Cmd
    End Function

    Private Sub TxtFullName_ButtonClick() Handles TxtFullName.ButtonClick
        ' Only employees whose IsLeft is FALSE are offered. From the chosen row, only EmployeeName
        ' is copied into the full-name box.
        Dim Search As New FrmSearch("SELECT EmployeeName,CityName FROM EmployeeMaster WHERE IsLeft='FALSE' ORDER BY EmployeeName", "")
        Search.ShowDialog()
        If Search.DialogResult = DialogResult.OK Then
            TxtFullName.Text = Search.FoundRow("EmployeeName").ToString
        End If
        Search.Dispose()
    End Sub

    Private Sub DgPartList_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DgPartList.KeyPress
        ' Pressing Enter in the grid loads the current row, just as a double-click does.
        If Asc(e.KeyChar) = Keys.Enter Then DgPartList_DoubleClick(sender, e)
    End Sub

    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        ErrProvider.Clear()
        TabPartMaster.SelectedTab = TabSearch
    End Sub

    Private Sub LblMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblMode.Click

    End Sub

    Private Sub LblMode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblMode.TextChanged
        ' Delete is disabled only when the label reads exactly "ADD". Any other text, including
        ' EDIT, enables it.
        BtnDelete.Enabled = IIf(LblMode.Text = "ADD", False, True)
    End Sub
End Class
