' Keeps the PartGroup table up to date through a one-field editor panel and a grid that lists
' every group by name. LblMode's text drives the flow. With "ADD", Save runs an INSERT using an ID
' from Conn.NextNo. With any other text it runs an UPDATE, and the label's TextChanged handler
' enables Delete only outside "ADD". Double-clicking a grid row loads its name and ID into TxtGrup
' and switches to EDIT, while New clears the editor back to ADD. TxtGrup.ValueText carries the
' current record's ID between save, delete and the grid.
Imports System.Data.SqlClient
Imports Fresh.Windows.Controls

Public Class FrmPartGroup
    Dim UserRights As DataRow
    Dim Conn As New ClsConnection
    Dim Utility As New ClsUtility

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        DtShowGroup = New DataTable

    End Sub
    Private Sub FrmPartGroup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        UserRights = GetUserRights(Me.Name)
        ShowList()
        ' Starting in ADD mode means the first save inserts a new group.
        LblMode.Text = "ADD"
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim Cmd As SqlCommand
        Dim Cn As SqlConnection = ClsConnection.Connect

        ' The panel is validated before any command is built, so a failed check leaves the
        ' database untouched.
        If Utility.IsVaildate(PnlGroup, ErrProvider) = False Then
            MsgBox("Fields marked with bold and asterisk (*) " & vbCrLf & "should be fill comlpulsory", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If LblMode.Text = "ADD" Then
            Cmd = GetCommand("INS_PartGroup")
            ' The new ID is stored in ValueText before GetData reads the panel, so the insert uses
            ' it and later saves in EDIT mode update that same row.
            TxtGrup.ValueText = Conn.NextNo("PartGroup", "PartGroupID", "")


        Else
            Cmd = GetCommand("Upd_PartGroup")
        End If
        ' GetData receives the panel and the command whose parameters GetCommand has already
        ' declared.
        Utility.GetData(PnlGroup, Cmd)
        Dim Trans As SqlTransaction
        ' The single statement runs in a ReadCommitted transaction that is committed only if
        ' ExecuteNonQuery succeeds.
        Trans = Cn.BeginTransaction(IsolationLevel.ReadCommitted)
        Try
            Cmd.Connection = Cn
            Cmd.Transaction = Trans
            Cmd.ExecuteNonQuery()
            Trans.Commit()
            Cn.Close()
            FrmMsgBox.ShowMessage("Record saved.", "", 1, FrmMsgBox.MsgBoxIcon.Success)

            ' After a save the form is in EDIT mode, so pressing Save again updates the row
            ' instead of inserting another one.
            LblMode.Text = "EDIT"

            ShowList()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ' Trans.Connection is Nothing once the transaction has been committed or rolled back,
            ' so this check skips Rollback when the failure came after Commit.
            If Trans.Connection IsNot Nothing Then Trans.Rollback()
            Cn.Close()
        End Try
    End Sub

   
    Private Sub DgGroup_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgGroup.DoubleClick
        ' The row is looked up by the grid's current index in the bound table's DefaultView, which
        ' is the view the grid displays.
        Dim Mastar As DataView = DirectCast(DgGroup.DataSource, DataTable).DefaultView
        If DgGroup.Rows.Count > 0 Then
            Dim row As DataRowView = Mastar.Item(DgGroup.CurrentRow.Index)
            TxtGrup.Text = row.Item("PartGroupName").ToString
            TxtGrup.ValueText = CInt(row("PartGroupID"))
            LblMode.Text = "EDIT"
        End If
        Mastar = Nothing
    End Sub
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        TxtGrup.Text = ""
        TxtGrup.ValueText = Nothing
        LblMode.Text = "ADD"
        TxtGrup.Focus()
    End Sub
    Private DtShowGroup As DataTable
    Private Sub ShowList()
        Dim StrShowGroup As String
        StrShowGroup = "SELECT PartGroupID,PartGroupName FROM PartGroup ORDER BY PartGroupName"
        ClsConnection.ReturnTable(StrShowGroup, DtShowGroup, "PartGroup")
        DgGroup.AutoGenerateColumns = False
        ' Setting the source to Nothing first makes the grid rebind to the refilled table even
        ' though the same object is assigned again.
        DgGroup.DataSource = Nothing
        DgGroup.DataSource = DtShowGroup

    End Sub

    Private Function GetCommand(ByVal StrCommand As String) As SqlCommand
        Dim Cmd As SqlCommand = New SqlCommand
        With Cmd

            ' Both the argument and each label are upper-cased, so "Upd_PartGroup" and
            ' "UPD_PARTGROUP" match the same case. Any other name returns a command with no text
            ' or parameters.
            Select Case StrCommand.ToUpper
                Case UCase("INS_PartGroup")
                    .CommandType = CommandType.Text
                    .CommandText = "INSERT INTO PartGroup(PartGroupID,PartGroupName)  VALUES (@PartGroupID,@PartGroupName)"

                    .Parameters.Add("@PartGroupID", SqlDbType.BigInt)
                    .Parameters.Add("@PartGroupName", SqlDbType.VarChar, 200)
                Case UCase("Upd_PartGroup")
                    .CommandType = CommandType.Text
                    .CommandText = " UPDATE PartGroup SET  PartGroupName = @PartGroupName WHERE PartGroupID = @PartGroupID"
                    .Parameters.Add("@PartGroupID", SqlDbType.BigInt)
                    .Parameters.Add("@PartGroupName", SqlDbType.VarChar, 200)
            End Select
        End With
        Return Cmd
    End Function

    Private Sub BtnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        If TxtGrup.ValueText Is Nothing Then
            ' If no row selected it doesn't enable delete button so this code is no ned to write but if user select row and try to delete all record it will happend so to protect system crash it is important this code
            MsgBox("You are not selected any record" & vbCrLf & "Double click on one of following list to select record. The selected record will be desplay on upper box, and then you can delete that selected record.", MsgBoxStyle.Exclamation)
            Return
        End If

        If MsgBox("Are you sure " & vbCrLf & vbCrLf & " Are you want to delete - " & TxtGrup.Text & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            Try

                ' The grid is reloaded only when a row was actually deleted, but the form is reset
                ' to ADD either way. A SqlException, such as one raised for a row still referenced
                ' elsewhere, shows the in-use message.
                If Conn.ExecuteQry("DELETE FROM PartGroup WHERE PartGroupID =" & CInt(TxtGrup.ValueText), ClsConnection.Connect) > 0 Then
                    ShowList()
                End If
                BtnNew_Click(Nothing, Nothing)
            Catch SqlEx As System.Data.SqlClient.SqlException
                MsgBox("You Cann't delete this record" & vbCrLf & vbCrLf & "This recdord is used in another record " & vbCrLf & "If you want to delete this record frist delete all depanded records", MsgBoxStyle.Information)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If
    End Sub

    Private Sub BtnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub LblMode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblMode.TextChanged
        ' Delete is enabled for every mode text except "ADD".
        BtnDelete.Enabled = IIf(LblMode.Text = "ADD", False, True)
    End Sub

    Private Sub DgGroup_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgGroup.CellContentClick

    End Sub

    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click

    End Sub
End Class
