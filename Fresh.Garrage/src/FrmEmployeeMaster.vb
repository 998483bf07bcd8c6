' Maintains the EmployeeMaster table from a Windows form with an entry panel and a list grid. The
' list is loaded by ShowList, and a double-click copies a row into PnlEmployee. LblMode holds
' "ADD" or "EDIT" and is shared state. BtnSave reads it to pick the INSERT or UPDATE command from
' GetCommand, and LblMode_Click reads it to enable BtnDelete. Utility moves values between the
' panel controls and the command parameters, so panel fields must match the parameter set.
Imports Fresh.Windows.Controls
Imports System.Data.SqlClient

Public Class FrmEmployeeMaster
    Dim UserRights As DataRow
    Dim Conn As ClsConnection = New ClsConnection
    Dim Utility As ClsUtility = New ClsUtility
    Dim DtDesignation As DataTable
    Dim DtShowEmployee As DataTable
    Private Sub FrmPartMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Rights are looked up by this form's Name.
        UserRights = GetUserRights(Me.Name)
        Utility.FillCombo(CmbDesignation, "SELECT DesignationID,Designation FROM DesignationMaster ORDER BY Designation", "DesignationMaster")
        Call ShowList()
        CmbSearch.Text = "EmployeeName"
        ' The panel is cleared before the mode is set to ADD, so a fresh form always starts a new
        ' record.
        Utility.ClearControls(PnlEmployee)
        LblMode.Text = "ADD"
    End Sub
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Utility.ClearControls(PnlEmployee)
        LblMode.Text = "ADD"
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim Cmd As SqlCommand
        Dim Con As SqlConnection = ClsConnection.Connect()
        ' Validation runs before any command is built, so an incomplete panel never reaches the
        ' database.
        If Utility.IsVaildate(PnlEmployee, ErrProvider) = False Then
            MsgBox("Fields marked with bold and asterisk (*) " & vbCrLf & "should be fill comlpulsory", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If LblMode.Text = "ADD" Then
            ' In ADD mode the new key comes from Conn.NextNo and is put in
            ' TxtEmployeeName.ValueText. Utility.GetData then copies the panel into the command's
            ' parameters.
            Cmd = GetCommand("INS_EmployeeMaster")
            TxtEmployeeName.ValueText = Conn.NextNo("EmployeeMaster", "EmployeeID", "")
        Else
            ' Outside ADD mode the UPDATE command is used, and its WHERE clause matches on
            ' @EmployeeID.
            Cmd = GetCommand("Upd_EmployeeMaster")
        End If
        ' The parameters are filled before the transaction opens. Only the execute and commit run
        ' inside the Try.
        Utility.GetData(PnlEmployee, Cmd)
        Dim Trans As SqlTransaction = Con.BeginTransaction(System.Data.IsolationLevel.ReadCommitted)
        Try
            Cmd.Connection = Con
            Cmd.Transaction = Trans
            Cmd.ExecuteNonQuery()
            Trans.Commit()
            Con.Close()
            FrmMsgBox.ShowMessage("Record saved Successfully...", "", 1, FrmMsgBox.MsgBoxIcon.Success)
            ' After a successful save the mode becomes EDIT, so a second Save on the same panel
            ' updates the record just written instead of inserting again.
            LblMode.Text = "EDIT"
            Call Beep()
            Call ShowList()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ' After Commit or Rollback, an ADO.NET transaction's Connection is Nothing. The check
            ' therefore rolls back only a transaction that is still pending.
            If Trans.Connection IsNot Nothing Then Trans.Rollback()
            Con.Close()
        End Try
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        ' ValueText carries the selected record's key. When it is Nothing, no row has been loaded
        ' into the panel.
        If TxtEmployeeName.ValueText Is Nothing Then
            MsgBox("You are not selected any record" & vbCrLf & "Double click on one of following list to select record. The selected record will be desplay on upper box, and then you can delete that selected record.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If MsgBox("Are you sure " & vbCrLf & vbCrLf & " Are you want to delete - " & TxtEmployeeName.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Try
                ' The list is refreshed only when at least one row was deleted. The panel is reset
                ' to ADD mode either way.
                If Conn.ExecuteQry("DELETE FROM EmployeeMaster WHERE EmployeeID =" & CInt(Me.TxtEmployeeName.ValueText), ClsConnection.Connect) > 0 Then
                    Call ShowList()
                End If
                Call BtnNew_Click(Nothing, Nothing)
            Catch sqlex As SqlException
                MsgBox("You Cann't delete this record" & vbCrLf & vbCrLf & "This recdord is used in another record " & vbCrLf & "If you want to delete this record frist delete all depanded records", MsgBoxStyle.Information)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub
    Private Sub DgPartList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgPartList.DoubleClick
        ' A grid bound to a DataTable displays its DefaultView. CurrentRow.Index therefore points
        ' into this view even while a RowFilter from the search box is active.
        Dim DV As DataView = CType(Me.DgPartList.DataSource, DataTable).DefaultView
        If Not Me.DgPartList.CurrentRow Is Nothing Then
            Dim DRV As DataRowView = DV.Item(Me.DgPartList.CurrentRow.Index)
            Utility.DisplayData(PnlEmployee, DRV.Row)
            TabPartMaster.SelectedTab = TabEntry
            LblMode.Text = "EDIT"
        End If
        DV = Nothing
    End Sub
    Private Sub TxtSearch_txtKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs, ByRef blnSetValue As Boolean) Handles TxtSearch.txtKeyPress
        Try
            ' The filter is applied only when Enter is pressed, not on every keystroke.
            If Asc(e.KeyChar) = Keys.Enter Then
                ' CmbSearch.Text supplies the column name, which defaults to EmployeeName. After
                ' EscapeLike, each single quote is doubled so the typed text stays inside the
                ' quoted literal.
                CType(DgPartList.DataSource, DataTable).DefaultView.RowFilter = CmbSearch.Text & " Like '%" & EscapeLike(Me.TxtSearch.Text.Trim).Replace("'", "''") & "%'"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Both checkbox events are handled so that the leave-date panel tracks the Checked value.
    ''' </summary>
    Private Sub ChkIsLeft_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkIsLeft.CheckStateChanged, ChkIsLeft.CheckedChanged
        PnlLeftDate.Visible = ChkIsLeft.Checked
    End Sub
    Private Sub ShowList()
        Dim StrSql As String = "SELECT EmployeeID, EmployeeName, CityName, Address, DesignationID, JoinDate, PANCardNo, IsLeft, LeaveDate" & _
                                " FROM  EmployeeMaster ORDER BY EmployeeName"
        ' The list query returns the same nine columns the INSERT and UPDATE use, so a row shown
        ' in the grid can be loaded back into the panel.
        ClsConnection.ReturnTable(StrSql, DtShowEmployee, "EmployeeMaster")
        ' With auto-generation off, only the columns defined on the grid appear.
        Me.DgPartList.AutoGenerateColumns = False
        ' The grid's data source is cleared first so that the grid rebinds to the reloaded table.
        Me.DgPartList.DataSource = Nothing
        Me.DgPartList.DataSource = Me.DtShowEmployee
    End Sub
    ''' <summary>
    ''' The name is compared case-insensitively. The INSERT and UPDATE both declare the same nine
    ''' parameters with no values, which Utility.GetData fills later. Any other name returns a
    ''' command with no text.
    ''' </summary>
    Private Function GetCommand(ByVal StrCommand As String) As System.Data.SqlClient.SqlCommand
        Dim CmdCommand As New SqlCommand
        Select Case StrCommand.ToUpper
            Case UCase("INS_EmployeeMaster")
                With CmdCommand
                    .CommandType = CommandType.Text
                    .CommandText = "INSERT INTO EmployeeMaster  (EmployeeID, EmployeeName, CityName, Address, DesignationID, JoinDate, PANCardNo, IsLeft, LeaveDate)" & _
                    " VALUES (@EmployeeID,@EmployeeName,@CityName,@Address,@DesignationID,@JoinDate,@PANCardNo,@IsLeft,@LeaveDate)"
                    .Parameters.Add("@EmployeeID", SqlDbType.Int)
                    .Parameters.Add("@EmployeeName", SqlDbType.NVarChar, 255)
                    .Parameters.Add("@CityName", SqlDbType.NVarChar, 50)
                    .Parameters.Add("@Address", SqlDbType.NVarChar, 500)
                    .Parameters.Add("@DesignationID", SqlDbType.Int)
                    .Parameters.Add("@JoinDate", SqlDbType.DateTime)
                    .Parameters.Add("@PANCardNo", SqlDbType.NVarChar, 50)
                    .Parameters.Add("@IsLeft", SqlDbType.Bit)
                    .Parameters.Add("@LeaveDate", SqlDbType.DateTime)
                End With
            Case UCase("UPD_EmployeeMaster")
                With CmdCommand
                    .CommandType = CommandType.Text
                    .CommandText = "UPDATE EmployeeMaster " & _
                    "SET EmployeeName = @EmployeeName, CityName = @CityName, Address = @Address, " & _
                    " DesignationID = @DesignationID, JoinDate = @JoinDate, PANCardNo = @PANCardNo, " & _
                    " IsLeft = @IsLeft, LeaveDate = @LeaveDate WHERE (EmployeeID = @EmployeeID)"
                    .Parameters.Add("@EmployeeID", SqlDbType.Int)
                    .Parameters.Add("@EmployeeName", SqlDbType.NVarChar, 255)
                    .Parameters.Add("@CityName", SqlDbType.NVarChar, 50)
                    .Parameters.Add("@Address", SqlDbType.NVarChar, 500)
                    .Parameters.Add("@DesignationID", SqlDbType.Int)
                    .Parameters.Add("@JoinDate", SqlDbType.DateTime)
                    .Parameters.Add("@PANCardNo", SqlDbType.NVarChar, 100)
                    .Parameters.Add("@IsLeft", SqlDbType.Bit)
                    .Parameters.Add("@LeaveDate", SqlDbType.DateTime)
                End With
        End Select
        Return CmdCommand
    End Function
    Private Sub CmbDesignation_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbDesignation.KeyUp
        ' F3 opens the designation form only while the MDI designation menu item is enabled. The
        ' combo is then reloaded so a newly added designation can be picked. F5 only reloads the
        ' list.
        If e.KeyCode = Keys.F3 And FrmMDI.mnuM_DesignationMaster.Enabled = True Then
            FrmDesignation.ShowDialog(Me)
            Utility.FillCombo(CmbDesignation, "SELECT DesignationID,Designation FROM DesignationMaster ORDER BY Designation", "DesignationMaster")
        ElseIf e.KeyCode = Keys.F5 Then
            Utility.FillCombo(CmbDesignation, "SELECT DesignationID,Designation FROM DesignationMaster ORDER BY Designation", "DesignationMaster")
        End If
    End Sub
    Private Sub LblMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblMode.Click, LblMode.TextChanged
        ' Because this also handles TextChanged, every change of mode updates the button, and
        ' Delete is available only outside ADD mode.
        BtnDelete.Enabled = IIf(LblMode.Text = "ADD", False, True)
    End Sub

    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click

    End Sub
End Class
