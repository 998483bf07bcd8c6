' Saves a job card's parts, out-sourced work and closing accounts entry to the database, each read
' from its own grid or panel. Save_PartDet and Save_OutSourcing first check every grid row, put
' error text on failing cells, and stop before any database work if a check fails. Inside one
' transaction they then delete the job's earlier rows and insert the current ones, so a failure
' rolls back to the old set. Save_CloseJob finds or creates the job card's account voucher,
' rebuilds its detail lines so debits match credits, and marks the job CLOSED in the same
' transaction.
Imports Fresh.Windows.Controls

Partial Public Class FrmJobCard
	Inherits Fresh.Windows.Controls.Form

	Private Sub Save_PartDet()
		Dim Cn As SqlClient.SqlConnection
		Dim Cm As SqlClient.SqlCommand
		Dim TR As SqlClient.SqlTransaction
		Cn = ClsConnection.Connect()
		Dim blnCheck As Boolean
		' An empty grid leaves blnCheck False, so nothing is saved when there are no part rows.
		blnCheck = (DgSaleItem.Rows.Count > 0)
		' Every row is checked rather than stopping at the first failure, so all missing part,
		' quantity and rate cells show their errors at once.
		For intRowID As Integer = 0 To DgSaleItem.Rows.Count - 1
			If Utility.ReplaceDBNullTO(DgSaleItem(colPartName.Index, intRowID).Value, 0) = 0 Then
				DgSaleItem.Rows(intRowID).Cells(colPartName.Index).ErrorText = "Select Part" : blnCheck = False
			End If
			If Utility.ReplaceDBNullTO(DgSaleItem(colQty.Index, intRowID).Value, 0) = 0 Then
				CType(DgSaleItem.Rows(intRowID).Cells(colQty.Index), DataGridViewTextBoxCell).ErrorText = "Fill Qty" : blnCheck = False
			End If
			If Utility.ReplaceDBNullTO(DgSaleItem(colFinalRate.Index, intRowID).Value, 0) = 0 Then
				CType(DgSaleItem.Rows(intRowID).Cells(colFinalRate.Index), DataGridViewTextBoxCell).ErrorText = "Fill Rate" : blnCheck = False
			End If
		Next
		If Not blnCheck Then Exit Sub
		' intStockTrnid is a form field and is taken from Conn.NextNo only while it is still 0.
		' Later saves of the same card reuse it, so the delete below replaces the earlier stock
		' rows instead of adding to them.
		If intStockTrnid = 0 Then intStockTrnid = Conn.NextNo("StockLedger", "StockTrnid", "")
		TR = Cn.BeginTransaction(IsolationLevel.ReadCommitted)

		Try
			' The delete and the inserts share one transaction, so if any insert fails the
			' rollback restores the previous stock rows.
			Conn.ExecuteQry("DELETE FROM StockLedger WHERE StockTrnid=" & intStockTrnid, TR)
			Cm = GetCommand("INS_StockLedger")
			For Each dr As DataRow In CType(DgSaleItem.DataSource, DataTable).Rows
				If dr.RowState <> DataRowState.Deleted Then

					' Rows without a positive outward quantity and final rate are skipped without
					' an insert or a message.
					If Utility.ReplaceDBNullTO(dr.Item("OutwardQty"), 0) > 0 AndAlso _
					 Utility.ReplaceDBNullTO(dr.Item("FinalRate"), 0) > 0 Then

						' Paramate ********Saving master details......
						Cm.Parameters("@StockTrnid").Value = intStockTrnid
						Cm.Parameters("@PartID").Value = dr.Item("PartID")
						' Every stock row takes the job date, not the completion date.
						Cm.Parameters("@TrDate").Value = DtpJobDate.Value
						Cm.Parameters("@OutwardQty").Value = dr.Item("OutwardQty")
						Cm.Parameters("@Rate").Value = Utility.ReplaceNothingTO(dr.Item("Rate"), DBNull.Value)
						Cm.Parameters("@VatLedgerID").Value = Utility.ReplaceNothingTO(dr.Item("VatLedgerID"), DBNull.Value)
						Cm.Parameters("@VatRate").Value = Utility.ReplaceNothingTO(dr.Item("VatRate"), DBNull.Value)
						Cm.Parameters("@VatAmount").Value = Utility.ReplaceNothingTO(dr.Item("VatAmount"), DBNull.Value)
						Cm.Parameters("@FinalRate").Value = Utility.ReplaceNothingTO(dr.Item("FinalRate"), DBNull.Value)
						Cm.Parameters("@FinalAmount").Value = Utility.ReplaceNothingTO(dr.Item("FinalAmount"), DBNull.Value)
						Cm.Parameters("@YearID").Value = YearDetails("YearID")

						' The one command object is reused for every row; all parameters are
						' overwritten before each execute, so no value carries over from the
						' previous row.
						Cm.Connection = Cn
						Cm.Transaction = TR
						Cm.ExecuteNonQuery()
					Else
					End If
				End If
			Next

			' Links the job card to the stock transaction number inside the same transaction, so
			' the stock rows and the link are committed together or not at all.
			Dim CmJob As New SqlClient.SqlCommand("UPDATE JobCardMaster SET StockTrnid=@StockTrnid WHERE JobCardID=@JobCardID", Cn, TR)
			CmJob.Parameters.AddWithValue("@StockTrnid", intStockTrnid)
			CmJob.Parameters.AddWithValue("@JobCardID", TxtJobCardNo.ValueText)
			CmJob.ExecuteNonQuery()

			TR.Commit()
			Cn.Close()
			FrmMsgBox.ShowMessage("Part Details saved Successfully...", "", 1, FrmMsgBox.MsgBoxIcon.Success)
			Beep()
		Catch ex As Exception
			MsgBox(ex.Message)
			TR.Rollback()
		End Try
	End Sub

	Private Sub Save_OutSourcing()
		Dim Cn As SqlClient.SqlConnection
		Dim Cm As SqlClient.SqlCommand
		Dim TR As SqlClient.SqlTransaction
		Cn = ClsConnection.Connect()

		Dim blnCheck As Boolean
		blnCheck = (DgOutSource.Rows.Count > 0)
		For intRowID As Integer = 0 To DgOutSource.Rows.Count - 1

			' Unlike the parts grid, description is checked as text, so an empty or null
			' description fails.
			If Utility.ReplaceDBNullTO(DgOutSource(colOutSourceDescription.Index, intRowID).Value, "") = "" Then
				CType(DgOutSource.Rows(intRowID).Cells(colOutSourceDescription.Index), DataGridViewTextBoxCell).ErrorText = "Enter Description" : blnCheck = False
			End If
			If Utility.ReplaceDBNullTO(DgOutSource(colOutSourRate.Index, intRowID).Value, 0) = 0 Then
				CType(DgOutSource.Rows(intRowID).Cells(colOutSourRate.Index), DataGridViewTextBoxCell).ErrorText = "Fill Rate" : blnCheck = False
			End If
			' A row may leave the tax ledger empty only when its tax amount is 0 or empty; a
			' positive tax amount without a ledger is flagged.
			If Utility.ReplaceDBNullTO(DgOutSource(colOutSourTaxLedgerID.Index, intRowID).Value, 0) = 0 _
			   And Utility.ReplaceDBNullTO(DgOutSource(colOutSourTaxAmount.Index, intRowID).Value, 0) > 0 Then
				CType(DgOutSource.Rows(intRowID).Cells(colOutSourTaxLedgerID.Index), DataGridViewComboBoxCell).ErrorText = "Select Tax Name" & vbCrLf & "Or Enter Tax Amount 0" : blnCheck = False
			End If
		Next
		If Not blnCheck Then Exit Sub
		TR = Cn.BeginTransaction(IsolationLevel.ReadCommitted)

		Try
			' All out-source rows for the job are removed and rebuilt from the grid; the grid is
			' the whole record, not a list of changes.
			Dim CmDel As New SqlClient.SqlCommand("DELETE FROM JobCardOutSource WHERE JobCardID=@JobCardID", Cn, TR)
			CmDel.Parameters.AddWithValue("@JobCardID", TxtJobCardNo.ValueText)
			CmDel.ExecuteNonQuery()
			Cm = GetCommand("INS_JobCardOutSource")
			' AcceptChanges removes rows marked deleted from the table and marks the rest
			' Unchanged before the loop reads them.
			CType(DgOutSource.DataSource, DataTable).AcceptChanges()
			For Each dr As DataRow In CType(DgOutSource.DataSource, DataTable).Rows
				If dr.RowState <> DataRowState.Deleted Then
					' Only rows with a description, a positive rate and a positive amount are
					' inserted; other rows are passed over without a message.
					If Utility.ReplaceDBNullTO(dr.Item("OutSourceDescription"), "") <> "" AndAlso _
					 Utility.ReplaceDBNullTO(dr.Item("OutSourRate"), 0) > 0 AndAlso _
					  Utility.ReplaceDBNullTO(dr.Item("OutSourAmount"), 0) > 0 Then

						' Paramate ********Saving master details......
						Cm.Parameters("@JobCardID").Value = TxtJobCardNo.ValueText
						Cm.Parameters("@OutSourceDescription").Value = dr.Item("OutSourceDescription")
						Cm.Parameters("@OutSourRate").Value = dr.Item("OutSourRate")
						Cm.Parameters("@OutSourTaxLedgerID").Value = Utility.ReplaceDBNullTO(dr.Item("OutSourTaxLedgerID"), DBNull.Value)
						Cm.Parameters("@OutSourTaxRate").Value = Utility.ReplaceDBNullTO(dr.Item("OutSourTaxRate"), DBNull.Value)
						Cm.Parameters("@OutSourTaxAmount").Value = Utility.ReplaceDBNullTO(dr.Item("OutSourTaxAmount"), DBNull.Value)
						Cm.Parameters("@OutSourAmount").Value = dr.Item("OutSourAmount")
						' OutSourLedgerID is always written as null here.
						Cm.Parameters("@OutSourLedgerID").Value = DBNull.Value
						Cm.Connection = Cn
						Cm.Transaction = TR
						Cm.ExecuteNonQuery()
					Else

					End If
				End If
			Next
			TR.Commit()
			Cn.Close()
			FrmMsgBox.ShowMessage("Out-Sourcing Details saved Successfully...", "", 1, FrmMsgBox.MsgBoxIcon.Success)
			Beep()
		Catch ex As Exception
			MsgBox(ex.Message)
			TR.Rollback()
		End Try
	End Sub

	Private Sub Save_CloseJob()
		Dim Cn As SqlClient.SqlConnection
		Cn = ClsConnection.Connect()
		Dim Ac As New AccountVoucherCO
		' Required fields on the completion panel are checked before any database work.
		If Not Utility.IsVaildate(PnlJobComplate, ErrProvider) Then
			MsgBox("Fields marked with bold and asterisk (*) " & vbCrLf & _
			   "should be fill comlpulsory", MsgBoxStyle.Critical) : Exit Sub
		End If
		' With no ledger chosen in CmbLedger, the job must be settled in full: the Credit type is
		' refused, and so is a paid amount below the total payable. The error is shown against the
		' control at fault.
		If CmbLedger.SelectedValue = Nothing And CmbTrType.Text = "Credit" Then
			MsgBox("Credit entry is not possible for unregistered vehicle") : ErrProvider.Clear() : ErrProvider.SetError(CmbTrType, "Credit Not Allow") : Exit Sub
		ElseIf CmbLedger.SelectedValue = Nothing And Val(TxtPaidAmount.Text) < Val(TxtTotalPayble.Text) Then
			MsgBox("Full amount should be pay if there is unregistered vehicle") : ErrProvider.Clear() : ErrProvider.SetError(TxtPaidAmount, "Partly payment Not Allow") : Exit Sub
		End If

		Dim Cm As SqlClient.SqlCommand
		Dim TR As SqlClient.SqlTransaction
		Dim VoucherNo As String
		Dim CmVoucher As New SqlClient.SqlCommand("SELECT VoucherID FROM AccountVoucher WHERE UPPER(SourceType) ='JOB CARD' AND RefranceID=@RefranceID", Cn)
		CmVoucher.Parameters.AddWithValue("@RefranceID", TxtJobCardNo.ValueText)
		Dim objVoucherID As Object = CmVoucher.ExecuteScalar()
		' A missing or null VoucherID becomes -1, which selects the insert path below.
		Dim VoucherID As Integer = If(objVoucherID Is Nothing OrElse IsDBNull(objVoucherID), -1, CInt(objVoucherID))

		If VoucherID <= 0 Then
			VoucherID = Conn.NextNo("AccountVoucher", "VoucherID", "")
			' VoucherNo is numbered within the current YearID, while VoucherID is numbered across
			' the whole table.
			VoucherNo = Conn.NextNo("AccountVoucher", "CONVERT(int,VoucherNo)", "YearID =" & YearDetails("YearID"))
			Cm = Ac.GetCommand("INS_AccountVoucher")
			Cm.Parameters("@VoucherNo").Value = VoucherNo
		Else
			' An existing voucher keeps its number and is updated in place, so closing a job again
			' rewrites the same voucher.
			Cm = Ac.GetCommand("UPD_AccountVoucher")
		End If

		' The voucher lookup and numbering above run before the transaction begins; only the
		' writes below are inside it.
		TR = Cn.BeginTransaction(IsolationLevel.ReadCommitted)

		Try
			Cm.Parameters("@VoucherID").Value = VoucherID
			Cm.Parameters("@VoucherDate").Value = DtpComplationDate.Value
			Cm.Parameters("@VoucherType").Value = UCase(CmbTrType.Text)
			Cm.Parameters("@Narration").Value = "Job Card By " & CmbTrType.Text & " JobCard No.-" & TxtJobCardNo.Text
			Cm.Parameters("@ChequeNo").Value = DBNull.Value
			Cm.Parameters("@ReconciliationDate").Value = DBNull.Value
			Cm.Parameters("@RefranceID").Value = TxtJobCardNo.ValueText
			Cm.Parameters("@SourceType").Value = "JOB CARD"
			Cm.Parameters("@YearID").Value = YearDetails("YearID")

			Cm.Connection = Cn
			Cm.Transaction = TR
			Cm.ExecuteNonQuery()

			' Delete Voucher Account Ledger 
			Conn.ExecuteQry("DELETE FROM AccountVoucherDet WHERE VoucherID=" & VoucherID, TR)

			' Detail lines are numbered from 1 in posting order: job ledger, then each tax row,
			' then the paid line, then any balance line.
			Dim VoucherDetID As Integer = 1
			Dim dblSNTaxAmount As Double

			Cm = Ac.GetCommand("INS_AccountVoucherDet")
			Cm.Parameters("@VoucherDetID").Value = VoucherDetID
			Cm.Parameters("@VoucherID").Value = VoucherID
			Cm.Parameters("@LedgerID").Value = cmbJobLedger.SelectedValue
			Cm.Parameters("@DrAmount").Value = DBNull.Value
			' The job ledger is credited with labour plus parts plus out-source, e.g. 500 + 300 +
			' 200 = 1000.
			Cm.Parameters("@CrAmount").Value = Convert.ToDouble(TxtTotLabCharges.Text) + Convert.ToDouble(TxtTotPart.Text) + Convert.ToDouble(TxtTotOutSource.Text)
			Cm.Connection = Cn
			Cm.Transaction = TR
			Cm.ExecuteNonQuery()
			' dblSNTaxAmount tracks the amount still to be debited, starting from this credit.
			dblSNTaxAmount = Cm.Parameters("@CrAmount").Value
			VoucherDetID = VoucherDetID + 1

			' Only tax rows with a ledger are posted; each adds to the credit side, e.g. 1000 + 90
			' = 1090.
			For Each Dr As DataRow In CType(DgTotalTax.DataSource, DataTable).Rows
				If Utility.ReplaceDBNullTO(Dr.Item("TaxLedgerID"), 0) <> 0 Then
					Cm.Parameters("@VoucherDetID").Value = VoucherDetID
					Cm.Parameters("@VoucherID").Value = VoucherID
					Cm.Parameters("@LedgerID").Value = Dr.Item("TaxLedgerID")
					Cm.Parameters("@DrAmount").Value = DBNull.Value
					Cm.Parameters("@CrAmount").Value = Dr.Item("TaxAmount")
					Cm.Connection = Cn
					Cm.Transaction = TR
					Cm.ExecuteNonQuery()
					dblSNTaxAmount = dblSNTaxAmount + Dr.Item("TaxAmount")
					VoucherDetID = VoucherDetID + 1
				End If
			Next

			' When the paid box is shown, the paid amount is debited to CmbTrnsLedger and any
			' remainder to CmbLedger: paid 600 of 1090 leaves 490. When it is hidden, the whole
			' 1090 is debited to CmbLedger.
			If TxtPaidAmount.Visible Then

				' Debit Ledger
				Cm.Parameters("@VoucherDetID").Value = VoucherDetID
				Cm.Parameters("@VoucherID").Value = VoucherID
				Cm.Parameters("@LedgerID").Value = CmbTrnsLedger.SelectedValue
				Cm.Parameters("@DrAmount").Value = TxtPaidAmount.Text
				Cm.Parameters("@CrAmount").Value = DBNull.Value
				Cm.Connection = Cn
				Cm.Transaction = TR
				Cm.ExecuteNonQuery()
				dblSNTaxAmount = dblSNTaxAmount - Cm.Parameters("@DrAmount").Value
				VoucherDetID = VoucherDetID + 1

				' No balance line is written when the payment covers the total or exceeds it.
				If dblSNTaxAmount > 0 Then
					' Credit Ledger
					Cm.Parameters("@VoucherDetID").Value = VoucherDetID
					Cm.Parameters("@VoucherID").Value = VoucherID
					Cm.Parameters("@LedgerID").Value = CmbLedger.SelectedValue
					Cm.Parameters("@DrAmount").Value = dblSNTaxAmount
					Cm.Parameters("@CrAmount").Value = DBNull.Value
					Cm.Connection = Cn
					Cm.Transaction = TR
					Cm.ExecuteNonQuery()
					dblSNTaxAmount = 0
					VoucherDetID = VoucherDetID + 1
				End If
			Else
				' Credit Ledger
				Cm.Parameters("@VoucherDetID").Value = VoucherDetID
				Cm.Parameters("@VoucherID").Value = VoucherID
				Cm.Parameters("@LedgerID").Value = CmbLedger.SelectedValue
				Cm.Parameters("@DrAmount").Value = dblSNTaxAmount
				Cm.Parameters("@CrAmount").Value = DBNull.Value
				Cm.Connection = Cn
				Cm.Transaction = TR
				Cm.ExecuteNonQuery()
				dblSNTaxAmount = 0
				VoucherDetID = VoucherDetID + 1
			End If

			' The panel values go to the command through Utility.GetData, then the job id and the
			' CLOSED status are set after it.
			Cm = GetCommand("UPD_JobCardClose")
			Utility.GetData(PnlJobComplate, Cm)
			Cm.Parameters("@JobCardID").Value = TxtJobCardNo.ValueText
			Cm.Parameters("@JobStatus").Value = "CLOSED"
			Cm.Connection = Cn
			Cm.Transaction = TR
			Cm.ExecuteNonQuery()

			' Commit covers the voucher, all its detail lines and the job status together, so a
			' failure at any step leaves none of them changed.
			TR.Commit()

			FrmMsgBox.ShowMessage("Job Card Closed" & vbCrLf & "Transfered To Account ", "", 1, FrmMsgBox.MsgBoxIcon.Success)
		Catch ex As Exception
			MsgBox(ex.Message)
			TR.Rollback()
			Cn.Close()
		End Try

	End Sub

End Class
