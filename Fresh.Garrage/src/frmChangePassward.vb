Imports System.Data.SqlClient
Imports Fresh.Windows.Controls

''' <summary>
''' Lets the signed-in user change their password. On load, the user's name and ID from UserDetails
''' are shown in TxtUserName. On save, three checks run in order: required fields in PnlPassward,
''' the old password against the one cached in UserDetails, and the two new entries against each
''' other. Only if all pass is the UPDATE built, handed with the panel to Utility.GetData, run, and
''' the cache updated.
''' </summary>
Public Class FrmChangePassward
    Dim Conn As New ClsConnection
    Dim Utility As New ClsUtility
#Region "Controll Events"
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If Not Utility.IsVaildate(PnlPassward, ErrProvider) Then
            MsgBox("Fields marked with bold and asterisk (*) " & vbNewLine & "should be fill comlpulsory", MsgBoxStyle.Critical)
            Return
        End If
        ' Only the typed text is trimmed, so a stored password with leading or trailing spaces can
        ' never match.
        If TxtPassward.Text.Trim <> UserDetails("Passward").ToString Then
            ErrProvider.SetError(TxtPassward, "Wrong Passward")
            MsgBox("Old passward is wrong.", MsgBoxStyle.Critical)
            Return
        End If
        ' Exact, untrimmed comparison, so "abc" and "abc " count as different.
        If TxtNewPassward1.Text <> TxtNewPassward2.Text Then
            MsgBox("New Passward and re-enterded new passward are deffrent." & vbNewLine & "please enter same passward in both boxes.", MsgBoxStyle.Information)
            Return
        End If

        Try
            Dim cmd As SqlCommand
            cmd = GetCommand("UPD_UserMaster")
            Utility.GetData(PnlPassward, cmd)
            cmd.Connection = ClsConnection.Connect
            cmd.ExecuteNonQuery()
            ' Reading the value back from the parameter keeps the cache in step with what was
            ' written, so a second change in the same session checks against the new password.
            UserDetails("Passward") = cmd.Parameters("@Passward").Value
            FrmMsgBox.ShowMessage("Passward Changed Successfully...", "", 1, FrmMsgBox.MsgBoxIcon.Success)
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub FrmChangePassward_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UserRights = GetUserRights(Me.Name)
        TxtUserName.Text = UserDetails("UserName").ToString
        ' The display name goes in Text while the numeric ID is held in ValueText.
        TxtUserName.ValueText = UserDetails("UserID").ToString
        TxtPassward.Focus()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
#End Region

#Region "Declarative Side"
    Dim UserRights As DataRow
    Private Function GetCommand(ByVal StrCommand As String) As SqlCommand
        Dim cmd As New SqlCommand
        Select Case StrCommand.ToUpper
            ' Both sides are upper-cased, so the match ignores case; any other name returns a
            ' command with no text or parameters.
            Case UCase("UPD_UserMaster")
                cmd.CommandType = CommandType.Text
                cmd.CommandText = " UPDATE UserMaster SET  Passward = @Passward WHERE UserID = @UserID"
                cmd.Parameters.Add("@Passward", SqlDbType.VarChar, 200)
                cmd.Parameters.Add("@UserID", SqlDbType.Int)
        End Select
        Return cmd
    End Function
#End Region

End Class
