' Maintains the WorkType table through one form: a grid lists every WorkTypeID/WorkType row, and a
' single text box edits one row, with its text holding the name and its ValueText holding the key.
' LblMode's text ("ADD" or "EDIT") is the shared state that steers saving. Double-clicking a row
' or saving sets EDIT, New resets it to ADD, and the label's TextChanged handler enables Delete
' only outside ADD. Save builds a parameterized command with GetCommand, fills it from the panel,
' runs it in a transaction and then reloads the grid through ShowList.
Imports System.Data.SqlClient
Imports Fresh.Windows.Controls

Public Class FrmWorkType
    Dim UserRights As DataRow
    Dim Conn As New ClsConnection
    Dim Utility As New ClsUtility
    ''' <summary>
    ''' Created once in the constructor and refilled in place by ShowList, so the grid always binds
    ''' to this same instance.
    ''' </summary>
    Dim DtShowFrmWorkType As DataTable
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        DtShowFrmWorkType = New DataTable

    End Sub

    Private Sub FrmWorkType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UserRights = GetUserRights(Me.Name)
        UserRights = GetUserRights(Me.Name)
        ' The grid is filled before the mode is set, and assigning "ADD" goes through
        ' LblMode_TextChanged, which disables Delete whenever the text actually changes.
        ShowList()
        LblMode.Text = "ADD"
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim cmd As SqlCommand
        Dim SqlConn As SqlConnection = ClsConnection.Connect
        If Not Utility.IsVaildate(Me.PnlWorkType, ErrProvider) Then
            MsgBox("Fields marked with bold and asterisk (*) " & vbCrLf & "should be fill comlpulsory", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If LblMode.Text = "ADD" Then
            cmd = GetCommand("INS_Worktype")
            ' The new key must be written into ValueText before Utility.GetData copies the panel
            ' values into the command parameters, or the insert would carry no key.
            TxtWorkType.ValueText = Conn.NextNo("WorkType", "WorkTypeID", "")

        Else
            cmd = GetCommand("Upd_worktype")
        End If

        Utility.GetData(Me.PnlWorkType, cmd)

        ' BeginTransaction needs an open connection, so this relies on ClsConnection.Connect
        ' returning one already opened.
        Dim Trans As SqlTransaction = SqlConn.BeginTransaction(IsolationLevel.ReadCommitted)

        'start transction
        Try
            cmd.Connection = SqlConn
            cmd.Transaction = Trans
            cmd.ExecuteNonQuery()
            Trans.Commit()
            SqlConn.Close()
            ' After a commit the mode becomes EDIT, so pressing Save again with the same ValueText
            ' updates that row instead of inserting a new key.
            LblMode.Text = "EDIT"
            FrmMsgBox.ShowMessage("Record saved Successfully...", "", 1, FrmMsgBox.MsgBoxIcon.Success)
            ShowList()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ' A committed or rolled-back transaction has no Connection, so an exception raised
            ' after Commit, for example in ShowList, skips the rollback.
            If Trans.Connection IsNot Nothing Then Trans.Rollback()
            SqlConn.Close()
        End Try
    End Sub


    Private Sub DgWorkType_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgWorkTYpe.DoubleClick
        Dim Dview As DataView
        Dim Rvew As DataRowView
        Dview = CType(DgWorkTYpe.DataSource, DataTable).DefaultView
        ' The grid's current row index is used as a position in the table's DefaultView, which
        ' matches only while both list rows in the same order.
        Rvew = Dview.Item(DgWorkTYpe.CurrentRow.Index)
        TxtWorkType.Text = Rvew.Item("WorkType").ToString
        TxtWorkType.ValueText = CInt(Rvew.Item("WorkTypeID"))
        Dview = Nothing
        LblMode.Text = "EDIT"

    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        TxtWorkType.Text = ""
        ' Setting ValueText to Nothing is the signal BtnDelete_Click checks to decide that no
        ' record is selected.
        TxtWorkType.ValueText = Nothing
        LblMode.Text = "ADD"
        TxtWorkType.Focus()


    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Dim sqlex As SqlException
        Dim Ex As Exception

        If TxtWorkType.ValueText Is Nothing Then
            MsgBox("You are not selected any record" & vbCrLf & _
                   "Double click on one of following list to select record. The selected record will be desplay on upper box, and then you can delete that selected record.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If MsgBox("Are you sure " & vbCrLf & vbCrLf & " Are you want to delete - " & TxtWorkType.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Try

            ' The grid reloads only when at least one row was removed, but the form is reset to
            ' ADD either way; any SqlException is reported as a dependent-record conflict.
            If Conn.ExecuteQry("DELETE FROM WorkType WHERE WorkTypeID =" & CInt(TxtWorkType.ValueText), ClsConnection.Connect) > 0 Then
                ShowList()
            End If

            BtnNew_Click(Nothing, Nothing)
        Catch sqlex
            MsgBox("You Cann't delete this record" & vbCrLf & vbCrLf & _
                   "This recdord is used in another record " & vbCrLf & _
                   "If you want to delete this record frist delete all depanded records", MsgBoxStyle.Information)
        Catch Ex
            MsgBox(Ex.Message)
        End Try
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click

    End Sub
    Private Sub ShowList()
        Dim Strsql As String
        Strsql = "SELECT WorkTypeID,WorkType FROM WorkType"
        ClsConnection.ReturnTable(Strsql, DtShowFrmWorkType, "WorkType")
        DgWorkTYpe.AutoGenerateColumns = False
        ' Clearing DataSource first forces the grid to rebind, because the same DataTable instance
        ' is assigned again.
        DgWorkTYpe.DataSource = Nothing
        DgWorkTYpe.DataSource = DtShowFrmWorkType

    End Sub

    Private Function GetCommand(ByVal StrCommand As String) As SqlCommand
        Dim cmd As New SqlCommand
        ' Both sides are upper-cased, so BtnSave's "Upd_worktype" still matches; an unmatched name
        ' returns a command with no text or parameters.
        Select Case StrCommand.ToUpper
            Case UCase("INS_WorkType")

                cmd.CommandType = CommandType.Text
                cmd.CommandText = "INSERT INTO WorkType(WorkTypeID,WorkType)  " & _
                                      "VALUES (@WorkTypeID,@WorkType)"
                cmd.Parameters.Add("@WorkTypeID", SqlDbType.Int)
                cmd.Parameters.Add("@WorkType", SqlDbType.VarChar, 50)

            Case UCase("Upd_WorkType")
                cmd.CommandType = CommandType.Text
                cmd.CommandText = " UPDATE WorkType SET  " & _
                                  "WorkType = @WorkType WHERE WorkTypeID = @WorkTypeID"
                cmd.Parameters.Add("@WorkTypeID", SqlDbType.Int)
                cmd.Parameters.Add("@WorkType", SqlDbType.VarChar, 50)
        End Select
        Return cmd
    End Function

    Private Sub LblMode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblMode.Click

    End Sub

    Private Sub LblMode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblMode.TextChanged
        ' Delete stays off in ADD mode, when there is no saved row to remove.
        BtnDelete.Enabled = IIf(LblMode.Text = "ADD", False, True)
    End Sub
End Class
