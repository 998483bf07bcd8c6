' Prints the job card, keeps the job-card form's keyboard navigation working, and fills its total
' boxes. Print sends one four-statement SQL batch, gives the returned tables the names the report
' expects, and opens the report in an MDI child viewer. Double-clicking the job-card list loads a
' card and sets the mode label to EDIT, and that label change is what enables Delete. F3 on
' several controls opens a master form as a modal dialog and then refills the dependent list. The
' three ColIncrement routines move the current cell through the parts, labour and outsourcing
' grids, and add a zero-filled row when the cursor leaves the last column of the last row.
Imports Fresh.Windows.Controls
Imports MyLck
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Partial Public Class FrmJobCard
	Inherits Fresh.Windows.Controls.Form

	Private Sub LblMode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblMode.TextChanged
		' Delete is disabled only while the label reads exactly "ADD". Any other text enables it,
		' including the "EDIT" set after a card is loaded.
		BtnDelete.Enabled = IIf(LblMode.Text = "ADD", False, True)
	End Sub

	Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
		Dim Rpt As New rptJobCardMain
		Dim RptView As FrmRptView
		Dim strQuery As String
		Dim DS As New DataSet

		' The first statement gives one row per advised work line. The job card, vehicle and
		' ledger sit on the preserved side of the RIGHT OUTER JOIN, so a card with no advised work
		' still returns its header row, with null work columns. Val turns non-numeric text into 0.
		strQuery = " SELECT JobCardMaster.JobCardID, JobCardNo, JobCardMaster.StockTrnid, " & _
				   "BillTo, JobDate, ServiceType, ServiceBookNo, ServiceCoupanNo, KMCoverd, " & _
				   "VehicleRegister.RegNo, Ledger.LedgerName, WorkHeading, " & _
				   "JobWorkAdvice.EstAmount, MakeName + ' - ' + ModelName AS MakeModel " & _
				   " FROM WorkDetail INNER JOIN " & _
				   " JobWorkAdvice ON WorkDetail.WorkDetailID = JobWorkAdvice.WorkDetailID INNER JOIN " & _
				   " WorkMaster ON WorkDetail.WorkID = WorkMaster.WorkID INNER JOIN " & _
				   " Model ON WorkDetail.ModelID = Model.ModelID INNER JOIN " & _
				   " Make ON Model.MakeID = Make.MakeID RIGHT OUTER JOIN " & _
				   " JobCardMaster INNER JOIN " & _
				   " VehicleRegister ON JobCardMaster.VeichaleID = VehicleRegister.VeichaleID INNER JOIN " & _
				   " Ledger ON VehicleRegister.LedgerID = Ledger.LedgerID ON Model.ModelID = VehicleRegister.ModelID AND " & _
				   " JobWorkAdvice.JobCardID = JobCardMaster.JobCardID " & _
				   " WHERE JobCardMaster.JobCardID = " & Val(TxtJobCardNo.ValueText) & vbCrLf

		' Each statement ends with vbCrLf so the batch stays a set of separate statements. The
		' LEFT JOIN to Ledger keeps labour lines that have no tax ledger, with TaxName null.
		strQuery = strQuery & " SELECT WorkHeading, WorkDescription, JobCardW.WorkCharges, " & _
				   " JobCardW.TAXAmount, JobCardW.WorkTotalAmount, JobCardW.TAXRate, " & _
				   " JobCardW.TAXLedgerID, JobCardW.WorkDiscount, Ledger.LedgerName AS TaxName, " & _
				   " JobCardW.JobCardID " & _
				   " FROM JobCardLebourCharge AS JobCardW INNER JOIN " & _
				   " WorkDetail ON " & _
				   " WorkDetail.WorkDetailID = " & _
				   " JobCardW.WorkDetailID INNER JOIN " & _
				   " WorkMaster ON " & _
				   " WorkDetail.WorkID = " & _
				   " WorkMaster.WorkID LEFT OUTER JOIN " & _
				   " Ledger ON " & _
				   " JobCardW.TAXLedgerID = " & _
				   " Ledger.LedgerID " & _
				   " WHERE JobCardW.JobCardID = " & Val(TxtJobCardNo.ValueText) & vbCrLf

		' Parts are selected by intStockTrnid, not by the job card number. That field must already
		' hold the loaded card's stock transaction id, or this section will show a different
		' transaction's parts.
		strQuery = strQuery & " SELECT PartNo,PartName,UnitMaster.ShortName,StockLedger.OutwardQty,Rate," & vbCrLf & _
				  " VatRate,VatAmount,FinalRate,FinalAmount," & vbCrLf & _
				  " LedgerName AS TaxName,StockTrnid " & vbCrLf & _
				  " FROM StockLedger INNER JOIN " & vbCrLf & _
				  " PartMaster ON PartMaster.PartID = StockLedger.PartID INNER JOIN " & vbCrLf & _
				  " UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID LEFT OUTER JOIN " & vbCrLf & _
				  " Ledger ON StockLedger.VatLedgerID = Ledger.LedgerID " & vbCrLf & _
				  " WHERE StockLedger.StockTrnid = " & intStockTrnid & vbCrLf

		' The INNER JOIN to Ledger means an outsourced line whose OutSourTaxLedgerID matches no
		' ledger does not appear in the report.
		strQuery = strQuery & " SELECT JobCardID,OutSourceDescription,OutSourRate,OutSourTaxRate,OutSourTaxAmount,OutSourAmount," & vbCrLf & _
				  " LedgerName AS TaxName" & vbCrLf & _
				  " FROM JobCardOutSource INNER JOIN" & vbCrLf & _
				  " Ledger ON JobCardOutSource.OutSourTaxLedgerID = Ledger.LedgerID" & vbCrLf & _
				  " WHERE JobCardOutSource.JobCardID= " & Val(TxtJobCardNo.ValueText)

		' The batch returns four result tables in statement order. The renames below depend on
		' that order and must match the table names the report was designed against.
		Conn.ReturnDataSet(strQuery, DS, "JobCard")
		DS.Tables(0).TableName = "rptJobcardMain"
		DS.Tables(1).TableName = "rptJobCardLabourCharges"
		DS.Tables(2).TableName = "rptJobCardPartUsed"
		DS.Tables(3).TableName = "rptJobCardOutSource"

		Rpt.DataSourceConnections.Clear()
		Rpt.SetDataSource(DS)

		RptView = New FrmRptView(Rpt, "")
		RptView.MdiParent = MdiParent
		' A formula's text is a report string literal in single quotes, so quotes inside the firm
		' name are doubled. For example, A'B becomes 'A''B'. A null firm field becomes the empty
		' literal ''.
		Rpt.DataDefinition.FormulaFields("Firm_Name").Text = "'" & Replace(CStr(ReplaceDBNullTO(FirmDetails.Item("FirmName"), "")), "'", "''") & "'"
		Rpt.DataDefinition.FormulaFields("Address").Text = "'" & Replace(CStr(ReplaceDBNullTO(FirmDetails.Item("FirmAddress"), "")), "'", "''") & "'"
		Rpt.DataDefinition.FormulaFields("Title1").Text = "'Job Card'"
		Rpt.DataDefinition.FormulaFields("Title2").Text = "''"
		' The formula fields are set on the report object after the viewer has been built and
		' before it is shown.
		RptView.Show()


	End Sub

	Private Sub DgAllJobCard_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgAllJobCard.DoubleClick
		' With no row selected, nothing is loaded and the mode stays as it was.
		If DgAllJobCard.CurrentRow Is Nothing Then Exit Sub
		Cursor = Cursors.WaitCursor
		' The ID goes into the number box because the print queries later read it back through
		' Val.
		TxtJobCardNo.ValueText = DgAllJobCard.CurrentRow.Cells("JobCardID").Value.ToString
		DisplayJobCard()
		DisplayLabourCharges()
		displayPartDetails()
		DisplayOutsourcing()
		' Setting EDIT raises LblMode_TextChanged, which enables Delete.
		LblMode.Text = "EDIT"
		Cursor = Cursors.Arrow
		TabJobCard.SelectedTab = PnlJobCard
	End Sub

	Private Sub CmbLedger_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbLedger.KeyUp
		' F3 opens the ledger master only when the main form's matching menu item is enabled. The
		' combo is refilled after the dialog closes so that a ledger added there appears. F5
		' refills without opening anything. UPPER makes the SUNDRY DEBTORS filter ignore case.
		If e.KeyCode = Keys.F3 And FrmMDI.mnuM_LedgerMaster.Enabled Then
			FrmAccountLedger.ShowDialog(Me)
			FillCombo(CmbLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER(LedgerGroup.[Type]) IN ('SUNDRY DEBTORS')", "Ledger")
		ElseIf e.KeyCode = Keys.F5 Then
			FillCombo(CmbLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER(LedgerGroup.[Type]) IN ('SUNDRY DEBTORS')", "Ledger")
		End If

	End Sub

	Private Sub TxtRegNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtRegNo.KeyUp
		If e.KeyCode = Keys.F3 And FrmMDI.mnuM_VeichaleRegister.Enabled Then
			FrmVeichaleRegister.ShowDialog(Me)
			' Reloads the vehicle registration data after the register dialog closes, so that
			' changes made there show up.
			ShowVehicleReg()
		End If
	End Sub

	Private Sub DgWorkAdvice_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgWorkAdvice.KeyUp
		If e.KeyCode = Keys.F3 And FrmMDI.mnuM_laboureCharges.Enabled Then
			FrmLabourCharges.ShowDialog(Me)
			' Refills the advised-work list so that work added in the labour-charges dialog can be
			' chosen.
			FillAdvisedWorkList()
		End If
	End Sub

	Private Sub CmbModel_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbModel.SelectedValueChanged
	End Sub

	Private Sub FillAdvisedWorkList()
		' The list is filtered to the model currently selected in CmbModel, so it has to be
		' refilled whenever the model changes, as CmbModel_Validated does.
		Utility.FillCombo(colAdvWorkDetail, "SELECT WorkDetailID,WorkHeading,WorkShopCharges,CompanyCharges,WorkDetail.WorkID,ModelID FROM WorkMaster INNER JOIN WorkDetail ON WorkMaster.WorkID = WorkDetail.WorkID WHERE ModelID=" & ReplaceNothingTO(CmbModel.SelectedValue, 0), "WorkDetails")
	End Sub

	''' <summary>
	''' Holds the model value, as text, captured when CmbModel gains focus. CmbModel_Validated
	''' compares it with the current value.
	''' </summary>
	Private ModelOnEnter As String = ""

	Private Sub CmbModel_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbModel.Enter
		' Convert.ToString turns a Nothing selection into an empty string, so "no model" compares
		' as "".
		ModelOnEnter = Convert.ToString(CmbModel.SelectedValue)
	End Sub

	Private Sub CmbModel_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbModel.Validated
		FillAdvisedWorkList()
		' Advised lines chosen for the previous model no longer match the refreshed work list, so
		' they are cleared when the model has changed since the combo took focus.
		If Convert.ToString(CmbModel.SelectedValue) <> ModelOnEnter Then
			DirectCast(DgWorkAdvice.DataSource, DataTable).Clear()
		End If
	End Sub

	Private Sub DgOutSource_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DgOutSource.DataError

	End Sub

	Private Sub DgSaleItem_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgSaleItem.CellContentClick

	End Sub

	Private Sub DgSaleItem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DgSaleItem.KeyPress
		Try
			UserKey = e.KeyChar
			With DgSaleItem
				' Enter opens a combo-box cell's drop-down and starts editing other cells, as F4
				' and F2 would. The column indexes here must be kept in step with the grid
				' layout.
				If UserKey = ControlChars.Cr Then
					If .CurrentCell.ColumnIndex = 0 Or .CurrentCell.ColumnIndex = 1 Or .CurrentCell.ColumnIndex = 2 Or .CurrentCell.ColumnIndex = 3 Or .CurrentCell.ColumnIndex = 7 Then
						' An EditingControl exists only once editing has started, so the drop-down
						' is opened only if BeginEdit succeeds. BeginEdit(True) also selects the
						' cell's text.
						If .BeginEdit(True) Then DirectCast(.EditingControl, System.Windows.Forms.ComboBox).DroppedDown = True
					Else
						.BeginEdit(True)
					End If
				End If
			End With
		Catch Ex As Exception
			MsgBox(Ex.Message)
		End Try
	End Sub

	Private Sub ColIncrement()
		Try
			With DgSaleItem
				Dim intColNext As Integer = 1
				' The scan starts at the current column itself. If that column is visible or
				' editable, the scan stops at once and the step stays 1. Each hidden, read-only
				' column met first adds 1 to the step.
				For i As Integer = .CurrentCell.ColumnIndex To .Columns.Count - 1
					If .Columns(i).Visible = True Or .Columns(i).ReadOnly = False Then
						Exit For
					Else
						intColNext = intColNext + 1
					End If
				Next
				' Column 4 jumps straight to column 6, passing over column 5.
				If .CurrentCell.ColumnIndex = 4 Then
					.CurrentCell = DgSaleItem.Item(6, .CurrentCell.RowIndex)
				' Leaving column 8 on the last row appends a row whose tax ledger, rates and
				' amounts start at 0 instead of null. Focus goes to column 1, the part-group
				' column that ShowPartList reads.
				ElseIf .CurrentCell.ColumnIndex = 8 And .CurrentCell.RowIndex = .Rows.Count - 1 Then
					Dim mydt As DataTable = DgSaleItem.DataSource
					Dim myDr As DataRow = mydt.NewRow
					myDr.Item("VatLedgerID") = 0
					myDr.Item("VatRate") = 0
					myDr.Item("Rate") = 0
					myDr.Item("FinalAmount") = 0
					myDr.Item("PlaneAmount") = 0
					mydt.Rows.Add(myDr)
					.CurrentCell = .Item(1, .Rows.Count - 1)
				ElseIf Not .CurrentCell.ColumnIndex + intColNext = 9 Then
					.CurrentCell = DgSaleItem.Item(.CurrentCell.ColumnIndex + intColNext, .CurrentCell.RowIndex)
				End If
			End With
		Catch ex As Exception
			MsgBox(ex.Message)
		End Try
	End Sub

	Private Sub DgSaleItem_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgSaleItem.KeyUp
		' AndAlso means CurrentCell is read only when F3 was pressed and the grid has one.
		If e.KeyCode = Keys.F3 AndAlso DgSaleItem.CurrentCell IsNot Nothing AndAlso DgSaleItem.CurrentCell.ColumnIndex = 3 Then
			' Column 3 holds the part. F3 there opens the part search for the current row.
			ShowPartList(DgSaleItem.CurrentCell.RowIndex)
		End If
	End Sub

	Private Sub DgSaleItem_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DgSaleItem.DataError

	End Sub

	Private Sub DgLabourCharge_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgLabourCharge.CellContentClick

	End Sub

	Private Sub ColIncrementLabour()
		Try
			With DgLabourCharge
				Dim intColNext As Integer = 1
				For i As Integer = .CurrentCell.ColumnIndex To .Columns.Count - 1
					If .Columns(i).Visible = True Or .Columns(i).ReadOnly = False Then
						Exit For
					Else
						intColNext = intColNext + 1
					End If
				Next
				' Column 2 jumps to column 4, passing over column 3. Leaving column 6 on the last
				' row adds a row with zero charge, discount and tax fields and puts focus in
				' column 0. A step that would reach column 7 is ignored.
				If .CurrentCell.ColumnIndex = 2 Then
					.CurrentCell = DgLabourCharge.Item(4, .CurrentCell.RowIndex)
				ElseIf .CurrentCell.ColumnIndex = 6 And .CurrentCell.RowIndex = .Rows.Count - 1 Then
					Dim myDr As DataRow = DirectCast(DgLabourCharge.DataSource, DataTable).NewRow
					myDr.Item("WorkCharges") = 0
					myDr.Item("WorkDiscount") = 0
					myDr.Item("TAXRate") = 0
					myDr.Item("TAXAmount") = 0
					myDr.Item("WorkTotalAmount") = 0
					DirectCast(DgLabourCharge.DataSource, DataTable).Rows.Add(myDr)
					.CurrentCell = .Item(0, .Rows.Count - 1)
				ElseIf Not .CurrentCell.ColumnIndex + intColNext = 7 Then
					.CurrentCell = DgLabourCharge.Item(.CurrentCell.ColumnIndex + intColNext, .CurrentCell.RowIndex)
				End If
			End With
		Catch ex As Exception
			MsgBox(ex.Message)
		End Try
	End Sub

	Private Sub DgLabourCharge_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DgLabourCharge.KeyPress
		Try
			UserKey = e.KeyChar
			With DgLabourCharge
				If UserKey = ControlChars.Cr Then
					' Columns 0 and 5 are drop-down cells, so Enter opens their lists. Every other
					' column just starts editing.
					If .CurrentCell.ColumnIndex = 0 Or .CurrentCell.ColumnIndex = 5 Then
						If .BeginEdit(True) Then DirectCast(.EditingControl, System.Windows.Forms.ComboBox).DroppedDown = True
					Else
						.BeginEdit(True)
					End If
				End If
			End With
		Catch Ex As Exception
			MsgBox(Ex.Message)
		End Try
	End Sub

	Private Sub ColIncrementOutsourcing()
		Try
			With DgOutSource
				Dim intColNext As Integer = 1
				For i As Integer = .CurrentCell.ColumnIndex To .Columns.Count - 1
					If .Columns(i).Visible = True Or .Columns(i).ReadOnly = False Then
						Exit For
					Else
						intColNext = intColNext + 1
					End If
				Next
				' This grid has no column-skip rule. Leaving column 3 on the last row adds a
				' zeroed row and goes to column 0, and a step that would reach column 6 is
				' ignored.
				If .CurrentCell.ColumnIndex = 3 And .CurrentCell.RowIndex = .Rows.Count - 1 Then
					Dim mydt As DataTable = DgOutSource.DataSource
					Dim myDr As DataRow = mydt.NewRow
					myDr.Item("OutSourRate") = 0
					myDr.Item("OutSourAmount") = 0
					myDr.Item("OutSourTaxRate") = 0
					myDr.Item("OutSourTaxAmount") = 0
					mydt.Rows.Add(myDr)
					.CurrentCell = .Item(0, .Rows.Count - 1)
				ElseIf Not .CurrentCell.ColumnIndex + intColNext = 6 Then
					.CurrentCell = DgOutSource.Item(.CurrentCell.ColumnIndex + intColNext, .CurrentCell.RowIndex)
				End If
			End With
		Catch ex As Exception
			MsgBox(ex.Message)
		End Try
	End Sub

	Private Sub DgOutSource_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DgOutSource.KeyPress
		Try
			UserKey = e.KeyChar
			With DgOutSource
				If UserKey = ControlChars.Cr Then
					' Only column 2 is treated as a drop-down cell here.
					If .CurrentCell.ColumnIndex = 2 Then
						If .BeginEdit(True) Then DirectCast(.EditingControl, System.Windows.Forms.ComboBox).DroppedDown = True
					Else
						.BeginEdit(True)
					End If
				End If
			End With
		Catch Ex As Exception
			MsgBox(Ex.Message)
		End Try
	End Sub

	Private Sub DgOutSource_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgOutSource.CellContentClick

	End Sub

	Private Sub DgAllJobCard_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgAllJobCard.CellContentClick

	End Sub

	Private Sub DgSaleItem_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgSaleItem.CellEnter

	End Sub

	Private Sub TxtRegNo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRegNo.Load

	End Sub

	Private Sub ShowPartList(ByVal Rowno As Integer)
		Dim ModelID As Long
		Dim PartGrpID As Long
		Dim dt As New DataTable
		Dim strQuery As String

		' An empty part group in column 1 counts as 0, so the list offers no part until one is
		' chosen. With no model selected, ModelID becomes 0.
		PartGrpID = ReplaceDBNullTO(DgSaleItem.Item(1, Rowno).Value, 0)
		ModelID = CmbModel.SelectedValue

		strQuery = " SELECT PartMaster.PartID, PartMaster.PartGroupID, PartMaster.ModelID,  " & _
						  " PartMaster.UnitID, UnitMaster.ShortName, " & _
						  " PartMaster.LastSaleRate, PartMaster.PartNo, PartMaster.PartName" & _
						  " FROM PartMaster INNER JOIN " & _
						  " UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID " & _
						  " WHERE (PartMaster.PartGroupID = " & PartGrpID & ") AND (PartMaster.ModelID = " & ModelID & ") "
		' Only parts that match both the row's part group and the selected model are offered.
		Call ClsConnection.ReturnTable(strQuery, dt, "")
		Dim fs As New FrmSearch(dt, "0,1,2,3,4,5")
		fs.ShowDialog()
		' Only an OK result writes to the row: PartID into column 3, PartNo into column 2, plus
		' the unit and the last sale rate. Cancelling leaves the row unchanged.
		If fs.DialogResult = System.Windows.Forms.DialogResult.OK Then
			DgSaleItem.Item(3, Rowno).Value = fs.FoundRow("PartID")
			DgSaleItem.Item(2, Rowno).Value = fs.FoundRow("PartNo")
			DgSaleItem.Item(colUnit.Index, Rowno).Value = fs.FoundRow("ShortName")
			DgSaleItem.Item(colRate.Index, Rowno).Value = fs.FoundRow("LastSaleRate")
		End If
		' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
		fs.Dispose()
	End Sub

	''' <summary>
	'''  'FOR SHOWING TOTALS
	''' </summary>
	''' <remarks></remarks>
	Private Sub ShowPartTotals()
		Dim NetAmt, PartTax, TotalAmount As Single
		PartTax = 0
		TotalAmount = 0
		NetAmt = 0
		' Compute returns DBNull when no row has a value, which is the case the 0 passed to
		' ReplaceDBNullTO covers.
		PartTax = Math.Round(ReplaceDBNullTO(DirectCast(DgSaleItem.DataSource, DataTable).Compute("SUM(VatAmount)", ""), 0), 2)
		TotalAmount = Math.Round(ReplaceDBNullTO(DirectCast(DgSaleItem.DataSource, DataTable).Compute("SUM(FinalAmount)", ""), 0), 2)
		' The pre-tax amount is derived from the two sums. For example, FinalAmount 1180 and
		' VatAmount 180 give 1000 in TxtTotalAmt, 180 in TxtTotalPartTax and 1180 in TxtNetAmt.
		NetAmt = TotalAmount - PartTax
		TxtTotalAmt.Text = NetAmt
		TxtTotalPartTax.Text = PartTax
		TxtNetAmt.Text = TotalAmount
	End Sub

	''' <summary>
	'''  'FOR SHOWING TOTALS
	''' </summary>
	''' <remarks></remarks>
	Private Sub ShowOutsourceTotals()
		Dim NetAmt, PartTax, TotalAmount As Single
		PartTax = 0
		TotalAmount = 0
		NetAmt = 0
		PartTax = Math.Round(ReplaceDBNullTO(DirectCast(DgOutSource.DataSource, DataTable).Compute("SUM(OutSourTaxAmount)", ""), 0), 2)
		TotalAmount = Math.Round(ReplaceDBNullTO(DirectCast(DgOutSource.DataSource, DataTable).Compute("SUM(OutSourAmount)", ""), 0), 2)
		' Same derivation for outsourcing: the summed OutSourAmount minus the summed
		' OutSourTaxAmount gives the figure shown in TxtOutsourceTot.
		NetAmt = TotalAmount - PartTax
		TxtOutsourceTot.Text = NetAmt
		TxtOutsourceTax.Text = PartTax
		TxtOutsourceNet.Text = TotalAmount
	End Sub

	Private Sub DgLabourCharge_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DgLabourCharge.DataError

	End Sub

	''' <summary>
	'''  'FOR SHOWING TOTALS
	''' </summary>
	''' <remarks></remarks>
	Private Sub ShowLabourTotals()
		' Unlike the parts and outsourcing totals, all three labour figures are direct column
		' sums. Because WorkDiscount exists, WorkTotalAmount minus TAXAmount need not equal the
		' WorkCharges sum shown here.
		TxtWorkNetAmt.Text = Math.Round(ReplaceDBNullTO(DirectCast(DgLabourCharge.DataSource, DataTable).Compute("SUM(WorkCharges)", ""), 0), 2)
		TxtWorkTotalAmt.Text = Math.Round(ReplaceDBNullTO(DirectCast(DgLabourCharge.DataSource, DataTable).Compute("SUM(WorkTotalAmount)", ""), 0), 2)
		TxtWorkTotalTax.Text = Math.Round(ReplaceDBNullTO(DirectCast(DgLabourCharge.DataSource, DataTable).Compute("SUM(TAXAmount)", ""), 0), 2)
	End Sub

	Private Sub DgWorkAdvice_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgWorkAdvice.CellContentClick

	End Sub

	Private Sub DgEmployee_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgEmployee.CellContentClick

	End Sub

	Private Sub DgEmployee_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgEmployee.KeyUp
		If e.KeyCode = Keys.F3 And FrmMDI.mnuM_EmployeeMaster.Enabled Then
			FrmEmployeeMaster.ShowDialog(Me)
			' Refills the employee column's list after the employee master dialog closes, so that
			' newly added employees can be chosen.
			Utility.FillCombo(colEmployeeID, "SELECT EmployeeID,EmployeeName FROM EmployeeMaster", "EmployeeMaster")
		End If
	End Sub

	Private Sub CmbLedger_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbLedger.SelectedIndexChanged

	End Sub

	Private Sub CmbModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbModel.SelectedIndexChanged

	End Sub
End Class
