Imports System.Data.SqlClient
Imports Fresh.Windows.Controls

''' <summary>
''' Sets, for a role, which forms of the menu it may view and where it may add, edit and delete.
''' FrmMDI shows the menus and GetUserRights reads the rights from what is saved here.
''' </summary>
Public Class FrmUserRights
    Inherits Fresh.Windows.Controls.Form

    Friend WithEvents CmbRole As New Fresh.Windows.Controls.ComboBox With {.Location = New Point(60, 12), .Width = 200, .DropDownStyle = ComboBoxStyle.DropDownList, .ValueMember = "RoleID", .DisplayMember = "RoleName"}
    Friend WithEvents DgRights As New DataGridView With {.Location = New Point(12, 45), .Size = New Size(560, 330), .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right}
    Friend WithEvents BtnSave As New Button With {.Text = "&Save", .Location = New Point(410, 385), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
    Private WithEvents BtnExit As New Button With {.Text = "E&xit", .Location = New Point(495, 385), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
    Private ReadOnly Utility As New ClsUtility
    ''' <summary>
    ''' Each name is a column of UserRights and of the grid's table, and with "@" before it a
    ''' parameter name in BtnSave_Click, so all three must match.
    ''' </summary>
    Private ReadOnly RightNames As String() = {"ViewRight", "AddRight", "EditRight", "DeleteRight"}

    Public Sub New()
        Text = "User Rights"
        ClientSize = New Size(585, 420)
        Controls.AddRange(New Control() {New Label With {.Text = "Role", .Location = New Point(12, 15), .AutoSize = True}, CmbRole, DgRights, BtnSave, BtnExit})
    End Sub

    Private Sub FrmUserRights_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Utility.FillCombo(CmbRole, "SELECT RoleID, RoleName FROM RoleMaster ORDER BY RoleID", "RoleMaster")
    End Sub

    Private Sub CmbRole_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbRole.SelectedIndexChanged
        ' While FillCombo binds the list, SelectedValue can be Nothing or the whole DataRowView
        ' rather than a RoleID; loading is skipped until a real value arrives.
        If CmbRole.SelectedValue Is Nothing OrElse TypeOf CmbRole.SelectedValue Is DataRowView Then Exit Sub
        ' The role test sits in the ON clause, not WHERE, so every form is listed: with five forms
        ' and rights saved for two, five rows come back, three with NULL rights.
        Dim Cmd As New SqlCommand("SELECT FormMaster.FormID, FormMaster.FormName AS [Form], " & _
            "ViewRight, AddRight, EditRight, DeleteRight " & _
            "FROM FormMaster LEFT JOIN UserRights ON FormMaster.FormID = UserRights.FormID AND UserRights.RoleID = @RoleID ORDER BY FormMaster.FormID", ClsConnection.Connect)
        Cmd.Parameters.Add("@RoleID", SqlDbType.Int).Value = CmbRole.SelectedValue
        Dim Dt As New DataTable("UserRights")
        Dim DA As New SqlDataAdapter(Cmd)
        DA.Fill(Dt)
        For Each Row As DataRow In Dt.Rows
            For Each RightName As String In RightNames
                ' Those NULLs become False, so the boxes show unticked and the CBool in
                ' BtnSave_Click meets no DBNull.
                Row(RightName) = ReplaceDBNullTO(Row(RightName), False)
            Next
        Next
        DgRights.DataSource = Dt
        ' Hidden, not removed: Save reads FormID from each row.
        DgRights.Columns("FormID").Visible = False
        DgRights.Columns("Form").ReadOnly = True
    End Sub

    ''' <summary>The rights' boxes are the library's CheckBoxCells, which tick the row that was clicked.</summary>
    Private Sub DgRights_ColumnAdded(ByVal sender As Object, ByVal e As DataGridViewColumnEventArgs) Handles DgRights.ColumnAdded
        ' Runs for each column the grid generates when its DataSource is set; the Boolean rights
        ' columns come as check-box columns and get the CheckBoxCell template.
        If TypeOf e.Column Is DataGridViewCheckBoxColumn Then e.Column.CellTemplate = New CheckBoxCell
    End Sub

    ''' <summary>A role's rows are written anew: one row for each form that it may at least view.</summary>
    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If CmbRole.SelectedValue Is Nothing Then
            MsgBox("Select a role first.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Commits a box still in edit to the DataTable; without it the last click may be lost.
        DgRights.EndEdit()
        Dim Cn As SqlConnection = ClsConnection.Connect
        Dim Trans As SqlTransaction = Cn.BeginTransaction(IsolationLevel.ReadCommitted)
        Try
            ' Old rows are deleted and rewritten rather than updated, which also drops forms the
            ' role may no longer view.
            Dim Cmd As New SqlCommand("DELETE FROM UserRights WHERE RoleID = @RoleID", Cn, Trans)
            Cmd.Parameters.Add("@RoleID", SqlDbType.Int).Value = CmbRole.SelectedValue
            Cmd.ExecuteNonQuery()
            Cmd.CommandText = "INSERT INTO UserRights (RoleID, FormID, ViewRight, AddRight, EditRight, DeleteRight) VALUES (@RoleID, @FormID, @ViewRight, @AddRight, @EditRight, @DeleteRight)"
            ' @RoleID stays from the delete; the other parameters are added once and only their
            ' values change per row.
            Cmd.Parameters.Add("@FormID", SqlDbType.Int)
            For Each RightName As String In RightNames
                Cmd.Parameters.Add("@" & RightName, SqlDbType.Bit)
            Next
            For Each Row As DataRow In DirectCast(DgRights.DataSource, DataTable).Rows
                ' A row without View is not saved even if Add, Edit or Delete is ticked, so
                ' GetUserRights returns Nothing for that form and CheckRights denies every right.
                If CBool(Row("ViewRight")) Then
                    Cmd.Parameters("@FormID").Value = Row("FormID")
                    For Each RightName As String In RightNames
                        Cmd.Parameters("@" & RightName).Value = Row(RightName)
                    Next
                    Cmd.ExecuteNonQuery()
                End If
            Next
            Trans.Commit()
            FrmMsgBox.ShowMessage("Record saved Successfully...", "", 1, FrmMsgBox.MsgBoxIcon.Success)
        Catch ex As Exception
            ' Undoes the delete and any inserts made so far, so the role keeps the rights it had
            ' before Save.
            Trans.Rollback()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub BtnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
End Class
