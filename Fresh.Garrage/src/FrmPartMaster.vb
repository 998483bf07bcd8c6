' Part master maintenance form that adds, updates, deletes and lists parts stored in the
' PartMaster table. LblMode holds the state shared by the handlers: "ADD" makes Save insert a row,
' and "EDIT" makes it update one and enables Delete. A double-click on the grid loads a row into
' PnlPart and switches to EDIT. Save has Utility.GetData copy the panel's controls into a command
' built by GetCommand, then runs it in a transaction. ShowList rebinds the grid after each change,
' and the search box and search combo filter and sort the grid's DefaultView.
Imports Fresh.Windows.Controls
Public Class FrmPartMaster


    ''' <summary>
    ''' Rights row for this form, read once at load by the form's own name.
    ''' </summary>
    Dim UserRights As DataRow
    Dim Conn As New ClsConnection
    Dim Utility As New ClsUtility
    Dim DtModel As DataTable
    Dim DtPartGroup As DataTable
    Dim DtUnit As DataTable

    ''' <summary>
    ''' Filled by ShowList and bound to DgPartList; search, sort and double-click all work on its
    ''' DefaultView.
    ''' </summary>
    Dim DtShowPart As DataTable


    Private Sub FrmPartMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lookup combos are filled before ShowList, so the panel's combos already have their
        ' items when a grid row is shown.
        UserRights = GetUserRights(Me.Name)
        Utility.FillCombo(CmbModel, "SELECT ModelID,MakeID,ModelName FROM Model", "Model")
        Utility.FillCombo(CmbPartGroup, "SELECT PartGroupID,PartGroupName FROM PartGroup", "PartGroup")
        Utility.FillCombo(CmbUnit, "SELECT UnitID,UnitName FROM UnitMaster ORDER BY UnitName", "UnitMaster")
        ShowList()
        ' When the text actually changes, setting it raises LblMode_TextChanged, which disables
        ' Delete.
        LblMode.Text = "ADD"
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Utility.ClearControls(PnlPart) ' Pass Name of Panel or form for clear all control in the form 
        LblMode.Text = "ADD"
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        Dim Cmd As SqlClient.SqlCommand ' Use for GetCommnad SubRoutine 
        Dim Cn As SqlClient.SqlConnection = ClsConnection.Connect
        Dim Tran As SqlClient.SqlTransaction

        ' If validation fails, only the message is shown and nothing is written.
        If Not Utility.IsVaildate(PnlPart, Me.ErrProvider) Then
            MsgBox("Fields marked with bold and asterisk (*) " & vbCrLf & "should be fill comlpulsory", vbCritical)
        Else

            If LblMode.Text = "ADD" Then 'Check For Saving Data 
                Cmd = GetCommand("INS_PartMaster")
                ' In ADD mode the next PartID from Conn.NextNo is stored before GetData reads the
                ' panel, so the new number goes into the command with the other values.
                TxtPartName.ValueText = Conn.NextNo("PartMaster", "PartID", "")
            Else
                ' GetCommand compares in upper case, so this mixed-case name still selects the
                ' UPDATE branch.
                Cmd = GetCommand("Upd_partMaster") 'If not ADD then Update 
            End If

            Utility.GetData(PnlPart, Cmd) ' will all controll in the panel on set parameter of SqlComnd 
            ' ClsConnection.Connect must return an open connection, since BeginTransaction throws
            ' on a closed one.
            Tran = Cn.BeginTransaction(IsolationLevel.ReadCommitted) ' Start Transaction 

            Try
                Cmd.Connection = Cn
                Cmd.Transaction = Tran
                Cmd.ExecuteNonQuery()
                Tran.Commit() ' if sql statement execute successfully then commit transation 
                Cn.Close() ' closed connection 
                FrmMsgBox.ShowMessage("Record saved Successfully...", "", 1, FrmMsgBox.MsgBoxIcon.Success)
                ' After an insert the form stays in EDIT, so pressing Save again runs the UPDATE
                ' for the same PartID instead of inserting a second row.
                LblMode.Text = "EDIT" ' Change Mode to EDIT 
                Beep() ' For Alert use like Sounds 
                ShowList() 'Show List of all Record 


            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical) ' Show an error massage if it will occur during save 
                ' Tran.Connection becomes Nothing once the transaction has been committed or
                ' rolled back. This check stops a second Rollback when Commit succeeded and a
                ' later step, such as ShowList, threw.
                If Tran.Connection IsNot Nothing Then Tran.Rollback() ' if error return then  RollBack the Transaction 
                Cn.Close() ' Closed connection 
            End Try
        End If
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        If TxtPartName.ValueText Is Nothing Then
            MsgBox("You are not selected any record" & vbCrLf & "Double click on one of following list to select record. The selected record will be desplay on upper box, and then you can delete that selected record.", vbExclamation)
        ElseIf MsgBox("Are you sure " & vbCrLf & vbCrLf & " Are you want to delete - " & TxtPartName.Text & "?", vbQuestion + vbYesNo) = vbYes Then
            Try
                ' CInt makes the concatenated key numeric, and a non-numeric value throws and
                ' reaches the general handler. The list is reloaded only when at least one row was
                ' removed.
                If Conn.ExecuteQry("DELETE FROM PartMaster WHERE PartID =" & CInt(TxtPartName.ValueText), ClsConnection.Connect) > 0 Then
                    ShowList()
                End If
                ' The panel is cleared and the mode reset to ADD even when no row matched.
                BtnNew_Click(Nothing, Nothing)
            Catch ex As SqlClient.SqlException
                ' Every SqlException, not only a reference conflict, is reported with this in-use
                ' message.
                MsgBox("You Cann't delete this record" & vbCrLf & vbCrLf & "This recdord is used in another record " & vbCrLf & "If you want to delete this record frist delete all depanded records", vbInformation)
            Catch ex As Exception
                MsgBox(ex.Message)

            End Try
        End If
    End Sub


    Private Sub DgPartList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DgPartList.DoubleClick
        ' DefaultView is used because the grid shows the filtered and sorted view, so
        ' CurrentRow.Index points into the view and not into the table's own row order.
        Dim DvDisplay As DataView = CType(DgPartList.DataSource, DataTable).DefaultView
        If DvDisplay.Count > 0 Then
            Utility.DisplayData(PnlPart, DvDisplay.Item(DgPartList.CurrentRow.Index).Row) ' Display Data in Panel from Datarow on clicking on grid to display and update function
            Me.TabPartMaster.SelectedTab = TabEntry 'Display Entery Tab for Modify or updating the selected record 
            LblMode.Text = "EDIT" ' Mode is change to Edit 
        End If
    End Sub

    Private Sub TxtSearch_txtKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs, ByRef blnSetValue As Boolean) Handles TxtSearch.txtKeyPress
        Try
            ' Enter has character code 13, which equals the value of Keys.Enter, so the filter is
            ' applied only when Enter is pressed.
            If Asc(e.KeyChar) = Keys.Enter Then
                Dim Dv As DataView = CType(DgPartList.DataSource, DataTable).DefaultView
                ' Quotes are doubled after escaping so the text stays inside the filter's string
                ' literal; for example O'Ring becomes O''Ring.
                Dim SearchKey As String = EscapeLike(TxtSearch.Text.Trim).Replace("'", "''")
                ' CmbSearch.Text is used as a column name and must match a column of DtShowPart,
                ' otherwise the filter throws and the message is shown. The two patterns match
                ' values that start with the key or contain a word starting with it; for example
                ' "bra" matches both "Brake Pad" and "Front Brake".
                Dv.RowFilter = CmbSearch.Text & " Like '" & SearchKey & "%' OR " & CmbSearch.Text & " Like '% " & SearchKey & "%'"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub ShowList()
        ' The inner join leaves out any part whose UnitID has no row in UnitMaster.
        Dim Str As String = "SELECT PartID,PartGroupID,ModelID,PartNo,PartName,PartMaster.UnitID,UnitMaster.UnitName,RackNo, Packing,PurchaseRate,SaleRate,OpQty FROM PartMaster INNER JOIN UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID"
        ClsConnection.ReturnTable(Str, DtShowPart, "Make")
        ' Only the columns defined on the grid are shown.
        DgPartList.AutoGenerateColumns = False
        ' Setting DataSource to Nothing first forces the grid to rebind to the refreshed table.
        DgPartList.DataSource = Nothing
        DgPartList.DataSource = DtShowPart
    End Sub
    ' All Command ,Connection, SqlParameters, are return on this basis 

    Private Function GetCommand(ByVal StrCommand As String) As SqlClient.SqlCommand

        Dim Cmd As New SqlClient.SqlCommand

        ' An unrecognised name matches no case, and an empty command with no text or parameters is
        ' returned.
        Select Case StrCommand.ToUpper

            Case UCase("INS_PartMaster")
                Cmd.CommandType = CommandType.Text
                Cmd.CommandText = "INSERT INTO PartMaster (PartID,PartGroupID,ModelID,PartNo,PartName, UnitID, RackNo,PurchaseRate,SaleRate,OpQty) VALUES (@PartID,@PartGroupID,@ModelID,@PartNo,@PartName,@UnitID,@RackNo, @PurchaseRate,@SaleRate,@OpQty)"
                ' Parameters are declared here without values; Utility.GetData fills them from the
                ' panel before the command is executed.
                Cmd.Parameters.Add("@PartID", SqlDbType.Int)
                Cmd.Parameters.Add("@PartGroupID", SqlDbType.Int)
                Cmd.Parameters.Add("@ModelID", SqlDbType.Int)
                Cmd.Parameters.Add("@PartNo", SqlDbType.NVarChar, 20)
                Cmd.Parameters.Add("@PartName", SqlDbType.NVarChar, 100)
                Cmd.Parameters.Add("@UnitID", SqlDbType.Int)
                Cmd.Parameters.Add("@RackNo", SqlDbType.NVarChar, 50)
                Cmd.Parameters.Add("@PurchaseRate", SqlDbType.Float)
                Cmd.Parameters.Add("@SaleRate", SqlDbType.Float)
                Cmd.Parameters.Add("@OpQty", SqlDbType.Float)

            Case UCase("UPD_PartMaster")
                Cmd.CommandType = CommandType.Text
                Cmd.CommandText = "UPDATE PartMaster SET PartGroupID = @PartGroupID, ModelID = @ModelID,  PartNo = @PartNo, PartName = @PartName, UnitID = @UnitID, RackNo = @RackNo, PurchaseRate = @PurchaseRate,  SaleRate = @SaleRate, OpQty = @OpQty WHERE PartID = @PartID"
                ' This branch declares the same ten parameters as the insert, and @PartID is used
                ' only in the WHERE clause.
                Cmd.Parameters.Add("@PartID", SqlDbType.Int)
                Cmd.Parameters.Add("@PartGroupID", SqlDbType.Int)
                Cmd.Parameters.Add("@ModelID", SqlDbType.Int)
                Cmd.Parameters.Add("@PartNo", SqlDbType.NVarChar, 20)
                Cmd.Parameters.Add("@PartName", SqlDbType.NVarChar, 100)
                Cmd.Parameters.Add("@UnitID", SqlDbType.Int)
                Cmd.Parameters.Add("@RackNo", SqlDbType.NVarChar, 50)
                Cmd.Parameters.Add("@PurchaseRate", SqlDbType.Float)
                Cmd.Parameters.Add("@SaleRate", SqlDbType.Float)
                Cmd.Parameters.Add("@OpQty", SqlDbType.Float)
        End Select
        Return Cmd

    End Function

    'On Use of F3 Key Model Form Lode and Fill Model Combobox 
    Private Sub CmbModel_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbModel.KeyUp
        ' F3 opens the model dialog only when its menu item is enabled, and the combo is refilled
        ' after the dialog closes so new models appear. F5 only refills the combo.
        If e.KeyCode = Keys.F3 And FrmMDI.mnuM_MakeModel.Enabled Then
            FrmMakeModel.ShowDialog(Me)
            Utility.FillCombo(CmbModel, "SELECT ModelID,MakeID,ModelName FROM Model", "Model")
        ElseIf e.KeyCode = Keys.F5 Then
            Utility.FillCombo(CmbModel, "SELECT ModelID,MakeID,ModelName FROM Model", "Model")
        End If
    End Sub

    'On Use of F3 Key Part Group Form Lode and Fill PartGroup Combobox
    Private Sub CmbPartGroup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbPartGroup.KeyUp
        ' The same F3 and F5 handling applies to part groups, and the F3 branch checks the same
        ' menu item as the model combo.
        If e.KeyCode = Keys.F3 And FrmMDI.mnuM_MakeModel.Enabled Then
            FrmPartGroup.ShowDialog(Me)
            Utility.FillCombo(CmbPartGroup, "SELECT PartGroupID,PartGroupName FROM PartGroup", "PartGroup")
        ElseIf e.KeyCode = Keys.F5 Then
            Utility.FillCombo(CmbPartGroup, "SELECT PartGroupID,PartGroupName FROM PartGroup", "PartGroup")
        End If
    End Sub

    Private Sub LblMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblMode.Click

    End Sub

    Private Sub LblMode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblMode.TextChanged
        ' Delete is enabled for any mode text other than "ADD".
        BtnDelete.Enabled = IIf(LblMode.Text = "ADD", False, True)
    End Sub

    Private Sub CmbSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSearch.SelectedIndexChanged
        ' Choosing a search column also sorts the grid's view by that column in ascending order.
        CType(DgPartList.DataSource, DataTable).DefaultView.Sort = CmbSearch.Text & " ASC"
    End Sub

    Private Sub CmbSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSearch.TextChanged

    End Sub

    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click

    End Sub

End Class
