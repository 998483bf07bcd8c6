' Keeps a list of work headings (WorkMaster) and, for each one, per-model workshop and company
' charges (WorkDetail) for the current year. The Search tab grid lists the WorkMaster rows.
' Double-clicking one loads its fields into the entry panel and fills the charges grid with one
' row per model, charged or not. Saving writes the master and the changed charge rows in one
' transaction, then reloads the list. The text of LblMode, ADD or EDIT, acts as the form's state:
' it chooses insert or update for the master and switches the Delete button.
Imports Fresh.Windows.Controls

Public Class FrmLabourCharges
    Dim UserRights As DataRow
    Dim Conn As New ClsConnection
    Dim Utility As New ClsUtility
    ''' <summary>
    ''' Next free WorkDetailID during a save; it is read once per save and raised by one after each
    ''' inserted detail row.
    ''' </summary>
    Dim intWorkDetID As Integer
    ''' <summary>
    ''' Model list with empty charge columns, loaded by ShowModel; mnuRepeat takes its row count
    ''' from this table.
    ''' </summary>
    Dim DtCharges As DataTable
    Dim DtPartGroup As DataTable
    Dim DtUnit As DataTable
    ''' <summary>
    ''' WorkMaster rows shown in the Search tab grid, reloaded by ShowList.
    ''' </summary>
    Dim DtShowPart As DataTable
    ''' <summary>
    ''' The form starts in ADD mode, with every model listed in the charges grid and no charges
    ''' entered.
    ''' </summary>
    Private Sub FrmPartMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UserRights = GetUserRights(Me.Name)
        'first load comboboxes
        Utility.FillCombo(CmbWorkType, "SELECT WorkTypeID,WorkTYpe FROM WorkType", "WorkType")
        ShowList()
        ShowModel()
        LblMode.Text = "ADD"
    End Sub
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        ' Clearing the panel and reloading the model list leaves the charges grid with no IDs and
        ' no charges, ready for a new work.
        Utility.ClearControls(PnlWork)
        ShowModel()
        LblMode.Text = "ADD"
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        'First of all all Controls have to verify whether the compulsory fields are filled.
        Dim cn As SqlClient.SqlConnection = ClsConnection.Connect
        Dim cmd As SqlClient.SqlCommand
        Dim Trn As SqlClient.SqlTransaction
        Dim Dr As DataRow
        If Utility.IsVaildate(PnlWork, ErrProvider) = False Then
            MsgBox("Fields marked with bold and asterisk (*) " & vbCrLf & "should be fill comlpulsory", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The detail ID is read before the transaction starts. If 50 is returned and three new
        ' charged rows are saved, they are inserted as 50, 51 and 52.
        intWorkDetID = Conn.NextNo("WorkDetail", "WorkDetailID", "")
        If LblMode.Text = "ADD" Then
            cmd = GetCommand("INS_WorkMaster")
            ' In ADD mode a new WorkID is taken and put into the panel before the panel's values
            ' go to the command, so the master insert and the detail rows share it.
            TxtWorkHeading.ValueText = Conn.NextNo("WorkMaster", "WorkID", "")
        Else
            cmd = GetCommand("Upd_WorkMaster")
        End If
        Utility.GetData(PnlWork, cmd)
        'end of work master
        Trn = cn.BeginTransaction(IsolationLevel.ReadCommitted)
        Try
            cmd.Connection = cn
            cmd.Transaction = Trn
            cmd.ExecuteNonQuery()

            'added To WorkDetail Table
            For Each Dr In CType(DgCharges.DataSource, DataTable).Rows
                ' A row is written only when at least one charge is above zero. Empty or DBNull
                ' charges count as 0, so a row whose charges are both cleared is skipped, and any
                ' stored WorkDetail row for it stays as it was.
                If Utility.ReplaceDBNullTO(Dr.Item("WorkShopCharges"), 0) > 0 Or Utility.ReplaceDBNullTO(Dr.Item("CompanyCharges"), 0) > 0 Then
                    ' Only rows changed in the grid are written. A row without a WorkDetailID has
                    ' never been stored for this work and year, so it is inserted; a row with an
                    ' ID is updated.
                    If Dr.RowState = DataRowState.Modified And IsDBNull(Dr.Item("WorkDetailID")) Then
                        cmd = GetCommand("INS_WorkDetail")
                        cmd.Parameters("WorkDetailID").Value = intWorkDetID
                        cmd.Parameters("WorkID").Value = TxtWorkHeading.ValueText
                        cmd.Parameters("ModelID").Value = Dr.Item("ModelID")
                        cmd.Parameters("WorkShopCharges").Value = Dr.Item("WorkShopCharges")
                        cmd.Parameters("CompanyCharges").Value = Dr.Item("CompanyCharges")
                        ' Detail rows are stored under the current year from YearDetails, the same
                        ' year the edit query filters on.
                        cmd.Parameters("YearID").Value = YearDetails("YearID")
                        cmd.Connection = cn
                        cmd.Transaction = Trn
                        cmd.ExecuteNonQuery()
                        ' The new ID is written back to the row, so a later save in the same
                        ' session updates the row instead of inserting it.
                        Dr.Item("WorkDetailID") = intWorkDetID
                        intWorkDetID += 1

                    ElseIf Dr.RowState = DataRowState.Modified And Not IsDBNull(Dr.Item("WorkDetailID")) Then
                        ' Only the two charges change; the model, work and year of a stored detail
                        ' row are kept.
                        cmd = GetCommand("UPD_WorkDetail")
                        cmd.Parameters("WorkDetailID").Value = Dr.Item("WorkDetailID")
                        cmd.Parameters("WorkShopCharges").Value = Dr.Item("WorkShopCharges")
                        cmd.Parameters("CompanyCharges").Value = Dr.Item("CompanyCharges")
                        cmd.Connection = cn
                        cmd.Transaction = Trn
                        cmd.ExecuteNonQuery()
                    End If
                End If
            Next
            Trn.Commit()
            ' The saved rows now carry their IDs and count as unchanged, so a second save inserts
            ' nothing again.
            CType(DgCharges.DataSource, DataTable).AcceptChanges()
            cn.Close()
            FrmMsgBox.ShowMessage("Record saved Successfully...", "", 1, FrmMsgBox.MsgBoxIcon.Success)
            ' Switching to EDIT makes a second save update this master instead of inserting it
            ' again.
            LblMode.Text = "EDIT"
            Beep()
            ShowList()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ' A committed or rolled-back transaction has no Connection, so the rollback runs only
            ' while the transaction is still open.
            If Trn.Connection IsNot Nothing Then Trn.Rollback()
            cn.Close()
            ' The rolled-back details lose the IDs given above, so the next save inserts them again.
            For Each Dr In CType(DgCharges.DataSource, DataTable).Rows
                If Dr.RowState = DataRowState.Modified AndAlso IsDBNull(Dr.Item("WorkDetailID", DataRowVersion.Original)) Then Dr.Item("WorkDetailID") = DBNull.Value
            Next
        End Try
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Dim cn As SqlClient.SqlConnection = ClsConnection.Connect
        Dim Trn As SqlClient.SqlTransaction
        Dim cmd As New SqlClient.SqlCommand
        ' ValueText is Nothing when no record has been picked from the Search tab.
        If TxtWorkHeading.ValueText Is Nothing Then
            MsgBox("You are not selected any record" & vbCrLf & "Double click on List shown in [Search] tab to select record. The selected record will be desplay in [Entry] tab, and then you can delete that selected record.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If MsgBox("Are you sure " & vbCrLf & vbCrLf & " Are you want to delete - " & TxtWorkHeading.Text & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            Trn = cn.BeginTransaction
            Try
                ' Detail rows are removed before their master in the same transaction, so no
                ' WorkDetail row is left for a WorkID that no longer exists.
                Conn.ExecuteQry(" DELETE FROM WorkDetail WHERE WORKID=" & CInt(TxtWorkHeading.ValueText), Trn)
                Conn.ExecuteQry(" DELETE FROM WorkMaster WHERE WORKID=" & CInt(TxtWorkHeading.ValueText), Trn)
                Trn.Commit()
                ' After a delete, the form resets to an empty ADD entry and the list is read
                ' again.
                BtnNew_Click(Nothing, Nothing)
                ShowList()
            Catch ex As SqlClient.SqlException
                ' Any SQL error here is reported as the record being used by other records, and
                ' both deletes are undone.
                MsgBox("You Cann't delete this record" & vbCrLf & vbCrLf & "This recdord is used in another record " & vbCrLf & "If you want to delete this record frist delete all depanded records", MsgBoxStyle.Information)
                If Trn.Connection IsNot Nothing Then Trn.Rollback()
            Catch ex As Exception
                MsgBox(ex.Message)
                If Trn.Connection IsNot Nothing Then Trn.Rollback()
            End Try

        End If
    End Sub
    Private Sub DgPartList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgPartList.DoubleClick
        'code for edit in ModeLname
        With CType(DgPartList.DataSource, DataTable).DefaultView
            ' The row is taken through DefaultView, which follows any search filter, so the grid's
            ' row index finds the row that was double-clicked.
            Utility.DisplayData(PnlWork, .Item(DgPartList.CurrentRow.Index).Row)
        End With
        Dim Sql As String
        Dim dtWorkCharges As New DataTable
        ' The first half returns this work's stored charges for the current year. The UNION adds
        ' every other model with empty charges and no WorkDetailID, so the grid lists each model
        ' once and Save can tell insert from update by that ID.
        Sql = "SELECT Model.ModelName,Model.ModelID,WorkDetail.WorkDetailID,WorkDetail.WorkID,WorkDetail.WorkShopCharges, " & _
        "WorkDetail.CompanyCharges,WorkDetail.YearID" & _
        " FROM WorkDetail LEFT OUTER JOIN Model " & _
        " ON Model.ModelID = WorkDetail.ModelID " & _
        " WHERE WorkDetail.WorkID =" & TxtWorkHeading.ValueText & _
        " AND YearID=" & YearDetails("YearID") & _
        " UNION" & _
        " SELECT Model.ModelName,Model.ModelID,NULL AS WorkDetailID,3 AS WorkID,NULL AS WorkShopCharges,NULL AS CompanyCharges," & YearDetails("YearID") & " AS YearID " & _
        " FROM Model " & _
        " WHERE ModelID NOT IN " & _
        " (SELECT model.ModelID FROM model LEFT JOIN  WorkDetail ON Model.ModelID = WorkDetail.ModelID WHERE WorkDetail.WorkID =" & TxtWorkHeading.ValueText & " AND WorkDetail.YearID=" & YearDetails("YearID") & ")"


        ' The grid is unbound before the new table is loaded, then bound to it again.
        DgCharges.DataSource = Nothing
        ClsConnection.ReturnTable(Sql, dtWorkCharges, "workDetail")
        DgCharges.DataSource = dtWorkCharges

        TabPartMaster.SelectedTab = TabEntry
        LblMode.Text = "EDIT"
    End Sub
    Private Sub TxtSearch_txtKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs, ByRef blnSetValue As Boolean) Handles TxtSearch.txtKeyPress
        Try
            If Asc(e.KeyChar) = Keys.Enter Then
                ' Pressing Enter filters the list to rows whose column named in CmbSearch starts
                ' with the typed text. Quotes are doubled, so O'Brien becomes 'O''Brien%'. A bad
                ' column name raises an error that is shown below.
                CType(DgPartList.DataSource, DataTable).DefaultView.RowFilter = CmbSearch.Text & " Like '" & EscapeLike(TxtSearch.Text.Trim).Replace("'", "''") & "%'"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DgCharges_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DgCharges.DataError
        ' Handling this event keeps the grid from showing its default error dialog when a cell
        ' value cannot be stored, such as text typed into a charge column.
        e.Cancel = False
    End Sub

    Private Sub LblMode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblMode.Click

    End Sub

    Private Sub LblMode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblMode.TextChanged
        ' Delete is possible only in EDIT mode, that is, once a record has been loaded or saved.
        BtnDelete.Enabled = IIf(LblMode.Text = "ADD", False, True)
    End Sub
    Private Sub mnuRepeat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRepeat.Click
        'remmember... mnurepeat is context menu click
        'on workshop charges or company charges only you use it..
        If DgCharges.CurrentCell.ColumnIndex = colCompanyCharges.Index Or DgCharges.CurrentCell.ColumnIndex = colWorkShopCharges.Index Then
            ' The current charge is copied into the same column of each row, up to the row count
            ' of DtCharges.
            Dim colIndex As Integer = DgCharges.CurrentCell.ColumnIndex
            Dim i As Integer
            For i = 0 To DtCharges.Rows.Count - 1
                DgCharges.Item(colIndex, i).Value = DgCharges.CurrentCell.Value
            Next
        End If
    End Sub


    Private Sub mnuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopy.Click
        ' Only a numeric charge is copied.
        If (DgCharges.CurrentCell.ColumnIndex = colCompanyCharges.Index Or DgCharges.CurrentCell.ColumnIndex = colWorkShopCharges.Index) And IsNumeric(DgCharges.CurrentCell.Value) Then
            Clipboard.SetText(DgCharges.CurrentCell.Value)
        End If
    End Sub

    Private Sub mnuPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPaste.Click
        Dim cl As DataGridViewCell
        For Each cl In DgCharges.SelectedCells
            ' The clipboard text goes into every selected charge cell; other columns and
            ' non-numeric text are left alone.
            If (cl.ColumnIndex = colCompanyCharges.Index Or cl.ColumnIndex = colWorkShopCharges.Index) And IsNumeric(Clipboard.GetText) Then cl.Value = Clipboard.GetText
        Next

    End Sub

    Private Sub BtnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub ShowList()
        Dim Sql As String
        Sql = "SELECT WorkID,WorkTypeID,WorkHeading,Description FROM WorkMaster"
        ClsConnection.ReturnTable(Sql, DtShowPart, "Make")
        ' With column generation off, the grid shows only its own designed columns, not every
        ' column of the table.
        DgPartList.AutoGenerateColumns = False
        DgPartList.DataSource = Nothing
        DgPartList.DataSource = DtShowPart
    End Sub
    Private Sub ShowModel()
        Dim Sql As String
        ' Every model with NULL ID, year and charge columns, giving the same columns as the edit
        ' query, so the grid binds to either table.
        Sql = "SELECT Model.ModelName, Model.ModelID, NULL AS WorkDetailID, NULL AS WorkID, NULL AS WorkShopCharges, NULL AS CompanyCharges,NULL AS YearID FROM Model"
        ClsConnection.ReturnTable(Sql, DtCharges, "LabourCharges")
        DgCharges.AutoGenerateColumns = False
        DgCharges.DataSource = Nothing
        DgCharges.DataSource = DtCharges
    End Sub
    ''' <summary>
    ''' Returns an unexecuted command for one of four names, matched without regard to case. The
    ''' caller fills the parameters and sets the connection and transaction. Any other name gives a
    ''' command with no text.
    ''' </summary>
    Private Function GetCommand(ByVal StrCommand As String) As SqlClient.SqlCommand
        Dim cmd As New SqlClient.SqlCommand
        Select Case StrCommand.ToUpper
            Case UCase("INS_WorkMaster")
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "INSERT INTO WorkMaster" & _
                                    " (WorkID,WorkTypeID,WorkHeading,Description)" & _
                                " VALUES" & _
                                    " (@WorkID,@WorkTypeID,@WorkHeading,@Description)"
                cmd.Parameters.Add("@WorkID", SqlDbType.Int)
                cmd.Parameters.Add("@WorkTypeID", SqlDbType.Int)
                cmd.Parameters.Add("@WorkHeading", SqlDbType.NVarChar, 100)
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar, 255)
            Case UCase("UPD_WorkMaster")
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "UPDATE WorkMaster SET" & _
                                        " WorkTypeID = @WorkTypeID, " & _
                                        " WorkHeading = @WorkHeading," & _
                                        " Description = @Description" & _
                                    " WHERE WorkID = @WorkID"
                cmd.Parameters.Add("@WorkID", SqlDbType.Int)
                cmd.Parameters.Add("@WorkTypeID", SqlDbType.Int)
                cmd.Parameters.Add("@WorkHeading", SqlDbType.NVarChar, 100)
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar, 255)
            Case UCase("INS_WorkDetail")
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "INSERT INTO WorkDetail" & _
                                    " (WorkDetailID, WorkID, ModelID, WorkShopCharges, CompanyCharges, YearID)" & _
                                " VALUES" & _
                                    " (@WorkDetailID,@WorkID,@ModelID,@WorkShopCharges,@CompanyCharges,@YearID)"
                cmd.Parameters.Add("WorkDetailID", SqlDbType.Int)
                cmd.Parameters.Add("WorkID", SqlDbType.Int)
                cmd.Parameters.Add("ModelID", SqlDbType.Int)
                ' Charges are sent as Float, the SQL Server double-precision type.
                cmd.Parameters.Add("WorkShopCharges", SqlDbType.Float)
                cmd.Parameters.Add("CompanyCharges", SqlDbType.Float)
                cmd.Parameters.Add("YearID", SqlDbType.Int)
            Case UCase("UPD_WorkDetail")
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "UPDATE WorkDetail SET" & _
                        " WorkShopCharges = @WorkShopCharges," & _
                        " CompanyCharges = @CompanyCharges" & _
                    " WHERE WorkDetailID = @WorkDetailID"
                cmd.Parameters.Add("WorkDetailID", SqlDbType.Int)
                cmd.Parameters.Add("WorkShopCharges", SqlDbType.Float)
                cmd.Parameters.Add("CompanyCharges", SqlDbType.Float)

        End Select
        Return cmd
    End Function

    Private Sub CmbWorkType_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbWorkType.KeyUp
        ' F3 opens the work type form only when its menu item is enabled, then refills the combo
        ' so a newly added type can be picked. F5 only refills it.
        If e.KeyCode = Keys.F3 And FrmMDI.mnuM_WorkType.Enabled = True Then
            FrmWorkType.ShowDialog(Me)
            Utility.FillCombo(CmbWorkType, "SELECT WorkTypeID,WorkTYpe FROM WorkType", "WorkType")
        ElseIf e.KeyCode = Keys.F5 Then
            Utility.FillCombo(CmbWorkType, "SELECT WorkTypeID,WorkTYpe FROM WorkType", "WorkType")
        End If
    End Sub
End Class
