' Loads and saves a vehicle workshop job card form whose tabs share one set of handlers. Load
' binds the vehicle-position, work-advice and employee grids and starts a new card. Activated
' refreshes the combos of whichever tab is showing, and Save sends the click to the save routine
' for that tab. Picking a vehicle sets LblModel.Tag, which later filters the labour work list. The
' main tab must be saved first, because it sets TxtJobCardNo.ValueText, the JobCardID under which
' every child list is deleted and rewritten in one transaction.
Imports System.Data.SqlClient
Partial Public Class FrmJobCard
    Inherits Fresh.Windows.Controls.Form

    Private Sub FrmJobCard_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            ' Tabs are told apart by comparing the tab text with each panel's text, both
            ' upper-cased, so a tab caption must match its panel's Text for its combos to refresh.
            ' This runs on every activation, so lists edited in other forms show up on return.
            Select Case TabJobCard.SelectedTab.Text.ToUpper
                Case PnlJobCard.Text.ToUpper
                    Utility.FillCombo(CmbLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER(LedgerGroup.[Type]) IN ('SUNDRY DEBTORS')", "Ledger")
                    Utility.FillCombo(colEmployeeID, "SELECT EmployeeID,EmployeeName FROM EmployeeMaster", "EmployeeMaster")
                    Utility.FillCombo(CmbModel, "SELECT ModelID, MakeName+'-'+ModelName AS ModelName FROM Make INNER JOIN Model ON Make.MakeID = Model.MakeID", "Model")
                    FillAdvisedWorkList()
                Case PnlLabourDetails.Text.ToUpper
                    ' Work lines are limited to the model of the chosen vehicle: LblModel.Tag is
                    ' set in ShowVeichaleDetails, and with no vehicle chosen it is replaced by 0
                    ' in the filter.
                    Utility.FillCombo(colWorkDetailID, "SELECT WorkDetailID,WorkHeading,WorkShopCharges,CompanyCharges,WorkDetail.WorkID,ModelID,TAXLedgerID,TAXRate FROM WorkMaster INNER JOIN WorkDetail ON WorkMaster.WorkID = WorkDetail.WorkID WHERE ModelID=" & Utility.ReplaceNothingTO(LblModel.Tag, 0), "Ledger")
                    Utility.FillCombo(colTAXLedgerID, "SELECT LedgerID,LedgerName,TaxRate FROM Ledger  INNER JOIN LedgerGroup ON Ledger.LedgerGroupID=LedgerGroup.LedgerGroupID WHERE UPPER(Ledger.LedgerType)='TAX' AND UPPER(LedgerGroup.Type)='SALE'", "")
                    BtnShow(1, 0, 0, 0, 1)
                Case PnlPartUsed.Text.ToUpper
                    ' The two part queries differ only in their second column, PartName against
                    ' PartNo. That column is presumably what each combo column displays, so a part
                    ' can be picked by name or by number.
                    Dim SQLSTR As String = "SELECT PartID,PartName, PartMaster.PartGroupID, PartMaster.ModelID, PartMaster.PartNo, ShortName, ModelName, PartGroupName,LastSaleRate,UnitMaster.ShortName FROM PartMaster INNER JOIN PartGroup ON PartMaster.PartGroupID = PartGroup.PartGroupID INNER JOIN UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID LEFT OUTER JOIN Model ON PartMaster.ModelID = Model.ModelID"
                    Dim SQLSTRPartNo As String = "SELECT PartID,PartNo, PartMaster.PartGroupID, PartMaster.ModelID, PartMaster.PartName, ShortName, ModelName, PartGroupName,LastSaleRate,UnitMaster.ShortName FROM PartMaster INNER JOIN PartGroup ON PartMaster.PartGroupID = PartGroup.PartGroupID INNER JOIN UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID LEFT OUTER JOIN Model ON PartMaster.ModelID = Model.ModelID"

                    Utility.FillCombo(colPartName, SQLSTR, "Part")
                    Utility.FillCombo(colPartNo, SQLSTRPartNo, "PartNo")
                    Utility.FillCombo(colModel, "SELECT ModelID,ModelName FROM Model", "Model")
                    Utility.FillCombo(colPartGroup, "SELECT PartGroupID,PartGroupName FROM PartGroup", "PartGroup")
                    Utility.FillCombo(colTaxLedger, "SELECT LedgerID,LedgerName,TaxRate FROM Ledger  INNER JOIN LedgerGroup ON Ledger.LedgerGroupID=LedgerGroup.LedgerGroupID WHERE UPPER(Ledger.LedgerType)='TAX' AND UPPER(LedgerGroup.Type)='SALE'", "TaxLedger")
                    BtnShow(1, 0, 0, 0, 1)
                Case PnlOutSourcing.Text.ToUpper
                    Utility.FillCombo(colOutSourTaxLedgerID, "SELECT LedgerID,LedgerName,TaxRate FROM Ledger  INNER JOIN LedgerGroup ON Ledger.LedgerGroupID=LedgerGroup.LedgerGroupID WHERE UPPER(Ledger.LedgerType)='TAX' AND UPPER(LedgerGroup.Type)='SALE'", "TaxLedger")
                    BtnShow(1, 0, 0, 0, 1)
                Case PnlCloseJob.Text.ToUpper
                    Utility.FillCombo(cmbJobLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER([Type]) = 'SALE' AND Ledger.LedgerType<>'TAX'", "Ledger")
                    Utility.FillCombo(CmbTrnsLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER(LedgerGroup.[Type]) IN ('CASH','BANK')", "Ledger")
                    BtnShow(1, 0, 0, 0, 1)
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Order matters here: rights are read first, the three grids are bound to their tables, and
    ''' only then does BtnNew_Click run, so the new card starts with bound, empty grids.
    ''' </summary>
    Private Sub FrmJobCard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UserRights = GetUserRights(Me.Name)
        TxtRegNo.ButtonRequered = True
        ShowVehicleReg()
        Utility.FillCombo(CmbLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER(LedgerGroup.[Type]) IN ('SUNDRY DEBTORS')", "Ledger")
        Utility.FillCombo(colEmployeeID, "SELECT EmployeeID,EmployeeName FROM EmployeeMaster", "EmployeeMaster")
        Utility.FillCombo(CmbModel, "SELECT ModelID, MakeName+'-'+ModelName AS ModelName FROM Make INNER JOIN Model ON Make.MakeID = Model.MakeID", "Model")
        'Vehiale Position
        Dim SQLSTR As String = "SELECT DetailsHeading,'False' AS VehicleDetails,'' AS Description FROM JobVehicleDetailsMaster"
        Fresh.Windows.Controls.ClsConnection.ReturnTable(SQLSTR, DtShowPosition, "JobVehicleDetailsMaster")
        DgVeichalePosition.AutoGenerateColumns = False
        DgVeichalePosition.DataSource = DtShowPosition
        'Work Advice
        SQLSTR = "SELECT WorkDetailID,JobCardID,WorkDetail,EstAmount FROM JobWorkAdvice"
        Conn.ReturnBlankTable(SQLSTR, DtShowAdvice, "JobWorkAdvice")
        DgWorkAdvice.AutoGenerateColumns = False
        DgWorkAdvice.DataSource = DtShowAdvice
        'Emplooyee
        SQLSTR = "SELECT JobCardID,EmployeeID FROM JobCardEmpWorked"
        Conn.ReturnBlankTable(SQLSTR, DtShowEmp, "JobCardEmpWorked")
        ' Clears any constraints the loaded table carries, so rows entered in the employee grid
        ' are not checked against them.
        DtShowEmp.Constraints.Clear()
        DgEmployee.AutoGenerateColumns = False
        DgEmployee.DataSource = DtShowEmp
        BtnNew_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Opens a search dialog over DtVeichaleList. On OK it copies the registration number, the
    ''' vehicle ID and the owner's ledger and model into the form, then shows the vehicle's details.
    ''' The dialog is disposed whatever the result.
    ''' </summary>
    Private Sub TxtRegNo_ButtonClick() Handles TxtRegNo.ButtonClick
        Dim Frm As FrmSearch
        Frm = New FrmSearch(DtVeichaleList, "0,1,3")
        Frm.ShowDialog()
        If Frm.DialogResult = System.Windows.Forms.DialogResult.OK Then
            TxtRegNo.Text = Frm.FoundRow("Registation No").ToString
            TxtRegNo.ValueText = Frm.FoundRow("VeichaleID")
            CmbLedger.SelectedValue = Frm.FoundRow("LedgerID")
            CmbModel.SelectedValue = Frm.FoundRow("ModelID")
            ShowVeichaleDetails(Frm.FoundRow)
        End If
        Frm.Dispose()
    End Sub
    ''' <summary>
    ''' Builds a two-column Title/Detail table from the picked row for display. Columns 0 to 3 are
    ''' skipped and every later column becomes one row: its caption is the title and the row's
    ''' value, as text, is the detail. For example, a row with 7 columns gives 3 detail lines.
    ''' </summary>
    Private Sub ShowVeichaleDetails(ByVal DtRow As DataRow)
        Dim DtDetail As New DataTable
        Dim DC1 As DataColumn
        Dim DC2 As DataColumn
        Dim DTNew As DataRow
        DC1 = New DataColumn("Title", GetType(String))
        DC2 = New DataColumn("Detail", GetType(String))
        DtDetail.Columns.Add(DC1)
        DtDetail.Columns.Add(DC2)

        LblModel.Text = Utility.ReplaceDBNullTO(DtRow("Model"), "")
        ' The Tag keeps the model ID for the labour-tab work filter, so it is set before
        ' FillAdvisedWorkList runs.
        LblModel.Tag = Utility.ReplaceDBNullTO(DtRow("ModelID"), Nothing)
        FillAdvisedWorkList()
        For i As Integer = 4 To DtRow.Table.Columns.Count - 1
            DTNew = DtDetail.NewRow
            DTNew("Title") = DtRow.Table.Columns.Item(i).Caption.ToString
            DTNew("Detail") = DtRow.Item(i).ToString
            DtDetail.Rows.Add(DTNew)
        Next
        DgVeichaleDetail.DataSource = DtDetail
    End Sub

    ''' <summary>
    ''' When a ledger is selected, its name goes into the window title. When none is, the title is
    ''' reset and SelectedValue is set to -1 so no stale value stays.
    ''' </summary>
    Private Sub CmbLedger_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbLedger.Validated
        If CmbLedger.SelectedIndex > -1 Then
            Me.Text = "Job Card [" & CmbLedger.Text.Trim & "]"
        Else
            Me.Text = "Job Card"
            CmbLedger.SelectedValue = -1
        End If
    End Sub


    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Select Case TabJobCard.SelectedTab.Text.ToUpper
            ' The main tab is matched by the literal "JOB CARD" and not by PnlJobCard's text, so
            ' that caption must stay exactly this, in any case.
            Case "JOB CARD"
                Save_JobCard()
            Case PnlLabourDetails.Text.ToUpper
                Save_LabourCharges()
            Case PnlPartUsed.Text.ToUpper
                Save_PartDet()
            Case PnlOutSourcing.Text.ToUpper
                Save_OutSourcing()
            Case PnlCloseJob.Text.ToUpper
                Save_CloseJob()
        End Select
    End Sub
    ''' <summary>
    ''' Checks the required fields and the work-advice rows first. Then it picks the insert or
    ''' update procedure from LblMode, fills its parameters from PnlJobCard1, and in one transaction
    ''' writes the master row and replaces the position, advice and employee rows. A failure
    ''' anywhere rolls the whole card back.
    ''' </summary>
    Private Sub Save_JobCard()
        Dim Cmd As SqlCommand
        Dim Cn As SqlConnection = Fresh.Windows.Controls.ClsConnection.Connect

        If Utility.IsVaildate(PnlJobCard1, ErrProvider) = False Then
            MsgBox("Fields marked with bold and asterisk (*) " & vbCrLf & "should be fill comlpulsory", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The flag starts False when the advice grid has no rows. It also becomes False for any
        ' row whose work detail is 0 or null, and that row gets cell error text. Either way the
        ' save stops without a message box.
        Dim AdvWorkFlag As Boolean = DgWorkAdvice.Rows.Count > 0
        For I As Integer = 0 To DgWorkAdvice.Rows.Count - 1
            If Utility.ReplaceDBNullTO(DgWorkAdvice.Item(colAdvWorkDetail.Index, I).Value, 0) = 0 Then
                DgWorkAdvice.Rows(I).Cells(colAdvWorkDetail.Index).ErrorText = "Type Work Detail"
                AdvWorkFlag = False
            End If
        Next
        If AdvWorkFlag = False Then Exit Sub

        Dim JobCardNo As String = TxtJobCardNo.Text
        If LblMode.Text = "ADD" Then
            Cmd = GetCommand("INS_JobCardMaster")
            ' In ADD mode the next JobCardID goes into ValueText before anything is written. Every
            ' child insert below uses that ID. JobCardNo is the value Conn.NextNo gives for this
            ' year's numeric JobCardNo, formatted to six digits, so 42 becomes "000042".
            TxtJobCardNo.ValueText = Conn.NextNo("JobCardMaster", "JobCardID", "")
            JobCardNo = Format(Conn.NextNo("JobCardMaster", "CONVERT(int,JobCardNo)", "YearID =" & YearDetails("YearID")), "000000")
        Else
            Cmd = GetCommand("Upd_JobCardMaster")
        End If
        Utility.GetData(PnlJobCard1, Cmd)
        Cmd.Parameters("@VeichaleID").Value = Utility.ReplaceNothingTO(TxtRegNo.ValueText, DBNull.Value)
        Cmd.Parameters("@YearID").Value = YearDetails("YearID")

        Dim Tran As SqlTransaction = Cn.BeginTransaction(IsolationLevel.ReadCommitted)
        Try
            Cmd.Connection = Cn
            Cmd.Transaction = Tran
            Cmd.ExecuteNonQuery()
            'vehicle Detail
            Conn.ExecuteQry("DELETE FROM JobVehicleDetailsTrn WHERE JobCardID =" & TxtJobCardNo.ValueText, Tran)
            Cmd = GetCommand("INS_JobVehicleDetailsTrn")
            ' AcceptChanges commits the grid's pending edits into the table. It also drops rows
            ' marked deleted, so only rows still present are inserted.
            CType(DgVeichalePosition.DataSource, DataTable).AcceptChanges()
            'Save Vehicle Position Details
            Dim Dt As DataRow
            For Each Dt In CType(DgVeichalePosition.DataSource, DataTable).Rows
                Cmd.Parameters("@DetailsHeading").Value = Utility.ReplaceNothingTO(Dt("DetailsHeading"), DBNull.Value)
                Cmd.Parameters("@VehicleDetails").Value = Utility.ReplaceNothingTO(Dt("VehicleDetails"), DBNull.Value)
                Cmd.Parameters("@Description").Value = Utility.ReplaceNothingTO(Dt("Description"), DBNull.Value)
                Cmd.Parameters("@JobCardID").Value = TxtJobCardNo.ValueText
                Cmd.Connection = Cn
                Cmd.Transaction = Tran
                Cmd.ExecuteNonQuery()
            Next
            'Work Advice
            Conn.ExecuteQry("DELETE FROM JobWorkAdvice WHERE JobCardID =" & TxtJobCardNo.ValueText, Tran)
            Cmd = GetCommand("INS_JobWorkAdvice")
            CType(DgVeichalePosition.DataSource, DataTable).AcceptChanges()
            'Save Work Advice
            Dim DtAdvice As DataRow
            For Each DtAdvice In CType(DgWorkAdvice.DataSource, DataTable).Rows
                If DtAdvice.RowState <> DataRowState.Deleted Then
                    Cmd.Parameters("@WorkDetailID").Value = Utility.ReplaceNothingTO(DtAdvice("WorkDetailID"), DBNull.Value)
                    Cmd.Parameters("@JobCardID").Value = TxtJobCardNo.ValueText
                    ' Only the chosen WorkDetailID and the estimate are stored. The free-text
                    ' WorkDetail parameter is always sent as NULL.
                    Cmd.Parameters("@WorkDetail").Value = DBNull.Value
                    Cmd.Parameters("@EstAmount").Value = DtAdvice("EstAmount")
                    Cmd.Connection = Cn
                    Cmd.Transaction = Tran
                    Cmd.ExecuteNonQuery()
                End If
            Next
            'Employee Worked Works
            Conn.ExecuteQry("DELETE FROM JobCardEmpWorked WHERE JobCardID =" & TxtJobCardNo.ValueText, Tran)
            Cmd = GetCommand("INS_JobCardEmpWorked")
            CType(DgVeichalePosition.DataSource, DataTable).AcceptChanges()
            'Save Employee Worked
            Dim DtEmp As DataRow
            For Each DtEmp In CType(DgEmployee.DataSource, DataTable).Rows
                If DtEmp.RowState <> DataRowState.Deleted Then
                    Cmd.Parameters("@JobCardID").Value = TxtJobCardNo.ValueText
                    Cmd.Parameters("@EmployeeID").Value = DtEmp("EmployeeID")
                    Cmd.Connection = Cn
                    Cmd.Transaction = Tran
                    Cmd.ExecuteNonQuery()
                End If
            Next

            Tran.Commit()
            Cn.Close()
            ' In ADD mode the generated number differs from the text box, so the user is shown it
            ' and it is written back. In EDIT mode the two match and a plain success message
            ' appears.
            If JobCardNo <> TxtJobCardNo.Text Then
                FrmMsgBox.ShowMessage("Record saved with JobCard No. " & JobCardNo, "", 1, FrmMsgBox.MsgBoxIcon.Success)
                TxtJobCardNo.Text = JobCardNo
            Else
                FrmMsgBox.ShowMessage("Job Card Saved Successfully...", "", 1, FrmMsgBox.MsgBoxIcon.Success)
            End If
            ' A new card gets its (empty) labour and out-sourcing lists, as an opened card does.
            If LblMode.Text = "ADD" Then DisplayLabourCharges() : DisplayOutsourcing()
            LblMode.Text = "EDIT"
            Beep()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ' A committed or rolled-back SqlTransaction has no Connection. This check therefore
            ' skips the rollback when the error comes after Commit, for example from the message
            ' box or the display calls.
            If Tran.Connection IsNot Nothing Then Tran.Rollback()
            Cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Replaces every labour-charge row of the current card with the grid's rows inside one
    ''' transaction. It relies on TxtJobCardNo.ValueText, which is set when the job card is saved.
    ''' Each row's charges, discount, tax ledger, rate, tax amount and total are sent exactly as
    ''' they appear in the grid. On any error the delete and all inserts are rolled back together.
    ''' </summary>
    Private Sub Save_LabourCharges()
        Dim Cn As SqlConnection = Fresh.Windows.Controls.ClsConnection.Connect
        Dim Tran As SqlTransaction = Cn.BeginTransaction(IsolationLevel.ReadCommitted)

        ' The delete runs before the Try, so an error here is not caught by this handler.
        Conn.ExecuteQry("DELETE FROM JobCardLebourCharge WHERE JobCardID =" & TxtJobCardNo.ValueText, Tran)
        Dim cmd As SqlCommand = GetCommand("INS_JobCardLebourCharge")
        Try
            CType(DgLabourCharge.DataSource, DataTable).AcceptChanges()
            'Save Labour Charges
            Dim Dt As DataRow
            For Each Dt In CType(DgLabourCharge.DataSource, DataTable).Rows
                If Dt.RowState <> DataRowState.Deleted Then
                    cmd.Parameters("@JobCardID").Value = TxtJobCardNo.ValueText
                    cmd.Parameters("@WorkDetailID").Value = Dt("WorkDetailID")
                    cmd.Parameters("@WorkDescription").Value = Dt("WorkDescription")
                    cmd.Parameters("@WorkCharges").Value = Dt("WorkCharges")
                    cmd.Parameters("@WorkDiscount").Value = Dt("WorkDiscount")
                    cmd.Parameters("@TAXLedgerID").Value = Dt("TAXLedgerID")
                    cmd.Parameters("@TAXRate").Value = Dt("TAXRate")
                    cmd.Parameters("@TAXAmount").Value = Dt("TAXAmount")
                    cmd.Parameters("@WorkTotalAmount").Value = Dt("WorkTotalAmount")
                    cmd.Connection = Cn
                    cmd.Transaction = Tran
                    cmd.ExecuteNonQuery()
                End If
            Next
            Tran.Commit()
            Cn.Close()
            FrmMsgBox.ShowMessage("Labour Charges Saved Successfully...", "", 1, FrmMsgBox.MsgBoxIcon.Success)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Tran.Rollback()
            Cn.Close()
        End Try

    End Sub

End Class
