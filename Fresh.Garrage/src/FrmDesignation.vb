' Maintains designation records. A grid lists them by name, and double-clicking a row loads it
' into the text box and switches to EDIT. Save inserts or updates the loaded record, and Delete
' removes it. The text of LblMode is the shared state: Save reads it to choose INSERT or UPDATE,
' and its TextChanged handler switches Delete on or off. TxtDesignation.ValueText holds the ID of
' the loaded record.
Imports System.Data.SqlClient
Imports Fresh.Windows.Controls

Public Class FrmDesignation

    Private UserRights As DataRow
    Private Conn As New ClsConnection
    Private Utility As New ClsUtility
    ''' <summary>
    ''' This table is created once in the constructor, and ShowList refills it on each refresh so
    ''' the grid stays bound to the same object.
    ''' </summary>
    Private DtShowDesignation As DataTable

    Public Sub New()


        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        DtShowDesignation = New DataTable
    End Sub

    Private Sub FrmPartGroup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UserRights = GetUserRights(Me.Name)
        ShowList()
        ' Changing the text to "ADD" raises TextChanged, which disables Delete until a record is
        ' loaded.
        LblMode.Text = "ADD"
    End Sub

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim Cmd As SqlCommand
        Dim ConnSave As SqlConnection = ClsConnection.Connect()
        If Not Utility.IsVaildate(PnlGroup, ErrProvider) Then
            MsgBox("Fields marked with bold and asterisk (*) " & vbCrLf & "should be fill comlpulsory", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If LblMode.Text = "ADD" Then
            Cmd = GetCommand("INS_DesignationMaster")
            ' The new ID is written into the panel control before GetData runs, so the INSERT
            ' receives it along with the name.
            TxtDesignation.ValueText = Conn.NextNo("DesignationMaster", "DesignationID", "")
        Else
            Cmd = GetCommand("Upd_DesignationMaster")
        End If
        ' This runs after the ID is assigned, so the panel's controls are read in their final
        ' state.
        Utility.GetData(PnlGroup, Cmd)

        Dim Tran As SqlTransaction = ConnSave.BeginTransaction(IsolationLevel.ReadCommitted)
        Try
            Cmd.Connection = ConnSave
            Cmd.Transaction = Tran
            Cmd.ExecuteNonQuery()
            Tran.Commit()
            ConnSave.Close()
            FrmMsgBox.ShowMessage("Record saved Successfully...", "", 1, FrmMsgBox.MsgBoxIcon.Success)
            ' Switching to EDIT means a second Save on the same form updates this ID instead of
            ' inserting a duplicate.
            LblMode.Text = "EDIT"
            ShowList()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ' SqlTransaction clears its Connection after Commit, so an error raised after a
            ' successful commit skips the rollback.
            If Tran.Connection IsNot Nothing Then Tran.Rollback()
            ConnSave.Close()
        End Try
    End Sub

    Private Sub DgGroup_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgDesignation.DoubleClick
        Dim ROwS As DataRowView
        With DgDesignation
            If .CurrentRow Is Nothing Then Exit Sub
            ' The row is read through DefaultView by grid index, which keeps the lookup in line
            ' with the grid's displayed order even when it is sorted.
            Dim TbChace As DataView = CType(.DataSource, DataTable).DefaultView
            ROwS = TbChace.Item(.CurrentRow.Index)
            TxtDesignation.Text = ROwS("Designation").ToString
            TxtDesignation.ValueText = CType(ROwS("DesignationID"), Integer)
            TbChace = Nothing
            LblMode.Text = "EDIT"
        End With
    End Sub

    Private Sub BtnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        TxtDesignation.Text = ""
        TxtDesignation.ValueText = Nothing
        LblMode.Text = "ADD"

        TxtDesignation.Focus()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        ' ValueText is Nothing on a fresh form or after New, meaning no record has been loaded
        ' from the grid.
        If CType(TxtDesignation.ValueText, [Object]) Is Nothing Then
            MsgBox("You are not selected any record" + vbCrLf + "Double click on one of following list to select record. The selected record will be desplay on upper box, and then you can delete that selected record.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If (MsgBox("Are you sure " + vbCrLf + vbCrLf + " Are you want to delete - " + TxtDesignation.Text + "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes) Then
            Try
                ' The list is refreshed only when at least one row was deleted, but the form is
                ' cleared either way.
                If Conn.ExecuteQry("DELETE FROM DesignationMaster WHERE DesignationID =" & CType(Me.TxtDesignation.ValueText, Integer), ClsConnection.Connect) > 0 Then
                    Me.ShowList()
                End If
                Me.BtnNew_Click(Nothing, Nothing)
            Catch ex As SqlException
                ' Any SqlException is reported as a dependent-record conflict, whatever its actual
                ' cause.
                MsgBox("You Cann't delete this record" & vbCrLf & vbCrLf & "This recdord is used in another record " & vbCrLf & "If you want to delete this record frist delete all depanded records", MsgBoxStyle.Information)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If
    End Sub

    Private Sub BtnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub ShowList()
        Dim SQlStr As String = "SELECT DesignationID,Designation FROM DesignationMaster ORDER BY Designation"
        ' Setting DataSource to Nothing before reassigning the same table forces the grid to
        ' rebind to the refreshed rows.
        ClsConnection.ReturnTable(SQlStr, DtShowDesignation, "DesignationMaster")
        DgDesignation.AutoGenerateColumns = False
        DgDesignation.DataSource = Nothing
        DgDesignation.DataSource = DtShowDesignation
    End Sub

    ''' <summary>
    ''' Both cases declare the same two parameters, so one fill routine works for insert and update.
    ''' The name is matched without regard to case. An unknown name returns a command with no text.
    ''' </summary>
    Private Function GetCommand(ByVal StrCommand As String) As SqlCommand
        Dim Cmd As New SqlCommand
        Select Case StrCommand.ToUpper
            Case UCase("INS_DesignationMaster")
                Cmd.CommandType = CommandType.Text
                Cmd.CommandText = "INSERT INTO DesignationMaster(DesignationID,Designation)  VALUES (@DesignationID,@Designation)"
                ' Set the parameters.
                Cmd.Parameters.Add("@DesignationID", SqlDbType.Int)
                Cmd.Parameters.Add("@Designation", SqlDbType.VarChar, 50)

            Case UCase("Upd_DesignationMaster")
                Cmd.CommandType = CommandType.Text
                Cmd.CommandText = " UPDATE DesignationMaster SET " & _
                                    " Designation = @Designation" & _
                                    " WHERE DesignationID = @DesignationID"
                ' Set the parameters.
                Cmd.Parameters.Add("@DesignationID", SqlDbType.Int)
                Cmd.Parameters.Add("@Designation", SqlDbType.VarChar, 50)
        End Select
        Return Cmd
    End Function

    Private Sub LblMode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblMode.Click

    End Sub

    Private Sub LblMode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblMode.TextChanged
        ' Delete is enabled for any mode text other than "ADD", in practice EDIT after a load or a
        ' save.
        BtnDelete.Enabled = IIf(LblMode.Text = "ADD", False, True)
    End Sub

    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click

    End Sub
End Class
