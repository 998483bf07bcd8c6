' Works out the job card's money totals and keeps each labour and outsourcing row's amounts
' current as the user edits them. BtnCalculate sums net labour, parts and outsourcing from the
' grids' bound DataTables, merges their per-ledger tax into DgTotalTax, and derives the payable
' and default paid amounts. Cell handlers validate numeric entry, look up rates from the combo
' columns' own DataTables and recalculate the row. The tab handler loads those lookup tables from
' the database, and only once the job card has a number. The CellEndEdit handlers read the shared
' UserKey and reset it to Nothing.
Imports Fresh.Windows.Controls

Partial Public Class FrmJobCard
    Inherits Fresh.Windows.Controls.Form

    Private Sub BtnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCalculate.Click

        ' Net labour is the sum of line totals minus their tax, because tax is added back once
        ' through TxtTotalTax. For example, totals of 1180 carrying 180 tax give 1000. An empty
        ' table makes Compute return DBNull, which becomes 0.
        TxtTotLabCharges.Text = Math.Round(Utility.ReplaceDBNullTO(DirectCast(DgLabourCharge.DataSource, DataTable).Compute("SUM(WorkTotalAmount) - SUM(TaxAmount)", ""), 0), 2)
        TxtTotPart.Text = Math.Round(Utility.ReplaceDBNullTO(DirectCast(DgSaleItem.DataSource, DataTable).Compute("SUM(FinalAmount) - SUM(VatAmount)", ""), 0), 2)
        TxtTotOutSource.Text = Math.Round(Utility.ReplaceDBNullTO(DirectCast(DgOutSource.DataSource, DataTable).Compute("SUM(OutSourRate)", ""), 0), 2)

        ' The summary grid's name column lists every tax ledger, not only sale ones, with LedgerID
        ' aliased as TaxLedgerID to match the key column of the merged tax table.
        Utility.FillCombo(colTotalTaxName, "SELECT LedgerID AS TaxLedgerID ,LedgerName,TaxRate FROM Ledger  INNER JOIN LedgerGroup ON Ledger.LedgerGroupID=LedgerGroup.LedgerGroupID WHERE UPPER(Ledger.LedgerType)='TAX'", "TaxLedger")

        ' Each grid's tax is grouped by ledger. The grouped tables keep their source column names,
        ' which is why the parts and outsourcing ones are renamed below.
        Dim LabourTaxDT As DataTable = MainModule.SummerisedTable(DirectCast(DgLabourCharge.DataSource, DataTable), DirectCast(DgLabourCharge.DataSource, DataTable).Columns("TaxAmount"), DirectCast(DgLabourCharge.DataSource, DataTable).Columns("TaxLedgerID"), MainModule.SumType.Sum, "")
        Dim SaleItemTAXDT As DataTable = MainModule.SummerisedTable(DirectCast(DgSaleItem.DataSource, DataTable), DirectCast(DgSaleItem.DataSource, DataTable).Columns("VatAmount"), DirectCast(DgSaleItem.DataSource, DataTable).Columns("VatLedgerID"), MainModule.SumType.Sum, "")
        Dim OutSourcTAXDT As DataTable = MainModule.SummerisedTable(DirectCast(DgOutSource.DataSource, DataTable), DirectCast(DgOutSource.DataSource, DataTable).Columns("OutSourTaxAmount"), DirectCast(DgOutSource.DataSource, DataTable).Columns("OutSourTaxLedgerID"), MainModule.SumType.Sum, "")

        ' The renames give all three grouped tables the same TaxAmount and TaxLedgerID names,
        ' which the final SummerisedTable call and the TaxAmount filter rely on.
        SaleItemTAXDT.Columns("VatAmount").ColumnName = "TaxAmount"
        SaleItemTAXDT.Columns("VatLedgerID").ColumnName = "TaxLedgerID"

        OutSourcTAXDT.Columns("OutSourTaxAmount").ColumnName = "TaxAmount"
        OutSourcTAXDT.Columns("OutSourTaxLedgerID").ColumnName = "TaxLedgerID"


        ' Rows are appended by ItemArray, which copies values by position. The three grouped
        ' tables must therefore have their columns in the same order, not just the same names.
        Dim TotalTaxDT As DataTable = LabourTaxDT.Copy
        For Each TaxRow As DataRow In SaleItemTAXDT.Rows
            TotalTaxDT.Rows.Add(TaxRow.ItemArray)
        Next
        For Each TaxRow As DataRow In OutSourcTAXDT.Rows
            TotalTaxDT.Rows.Add(TaxRow.ItemArray)
        Next
        TotalTaxDT.AcceptChanges()
        ' Grouping the merged rows again joins the same ledger from different sources. Ledger 7
        ' with 50 from labour and 30 from parts becomes one row of 80.
        DgTotalTax.DataSource = MainModule.SummerisedTable(TotalTaxDT, TotalTaxDT.Columns("TaxAmount"), TotalTaxDT.Columns("TaxLedgerID"), MainModule.SumType.Sum, "")
        ' The filter only hides zero or negative rows in the grid. Compute on the next line works
        ' on the whole DataTable, so hidden rows still count in the total.
        DirectCast(DgTotalTax.DataSource, DataTable).DefaultView.RowFilter = "TaxAmount>0"
        TxtTotalTax.Text = Math.Round(Utility.ReplaceDBNullTO(DirectCast(DgTotalTax.DataSource, DataTable).Compute("SUM(TaxAmount)", ""), 0), 2)
        ' Payable is rebuilt from the rounded text of the four totals. For example, 1000 + 500 +
        ' 200 + 306 gives 2006.
        TxtTotalPayble.Text = CStr(Convert.ToDouble(TxtTotLabCharges.Text) + Convert.ToDouble(TxtTotPart.Text) + Convert.ToDouble(TxtTotOutSource.Text) + Convert.ToDouble(TxtTotalTax.Text))
        Dim TPaidAmount As Double
        ' TryParse leaves 0 when the text is not numeric, so an invalid paid amount is rewritten
        ' as "0".
        Double.TryParse(TxtPaidAmount.Text, TPaidAmount)
        TxtPaidAmount.Text = TPaidAmount.ToString
        ' With nothing paid, the paid amount defaults to the full payable and the balance to zero.
        ' A positive amount already entered is kept, and TxtRemBal is left untouched.
        If TxtPaidAmount.Text <= 0 Then
            TxtPaidAmount.Text = CStr(Convert.ToDouble(TxtTotLabCharges.Text) + Convert.ToDouble(TxtTotPart.Text) + Convert.ToDouble(TxtTotOutSource.Text) + Convert.ToDouble(TxtTotalTax.Text))
            TxtRemBal.Text = "0.00"
        End If
        cmbJobLedger.Focus()
    End Sub

    ''' <summary>
    ''' Handling the DataError event, even with an empty body, stops the grid's default error dialog
    ''' for DgTotalTax.
    ''' </summary>
    Private Sub DgTotalTax_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DgTotalTax.DataError

    End Sub

#Region "Validating Amount Enter"

#Region "Labour Charges"

    Private Sub DgLabourCharge_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DgLabourCharge.CellBeginEdit
        ' RemoveDuplicate receives a copy of the work-item view, so the combo column's own table
        ' is not altered.
        If e.ColumnIndex = colWorkDetailID.Index Then MainModule.RemoveDuplicate(DirectCast(colWorkDetailID.DataSource, DataTable).Copy.DefaultView, DgLabourCharge, "WorkDetailID", 0)
    End Sub

    ''' <summary>
    ''' Cancelling keeps the user in the cell until the value parses. Tax rate is also capped at
    ''' 100, while discount has no cap. Only the charge and discount columns beep.
    ''' </summary>
    Private Sub DgLabourCharge_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DgLabourCharge.CellValidating
        Dim val As Double
        If e.ColumnIndex = colWorkTAXRate.Index Then
            e.Cancel = Not Double.TryParse(e.FormattedValue.ToString, val)
            If Not e.Cancel Then e.Cancel = (val > 100)
        ElseIf e.ColumnIndex = colWorkCharges.Index Or e.ColumnIndex = colWorkDiscount.Index Then
            e.Cancel = Not Double.TryParse(e.FormattedValue.ToString, val)
            If e.Cancel Then Beep()
        End If
    End Sub

    Private Sub DgLabourCharge_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgLabourCharge.CellEndEdit
        ' Picking a work item fills in its charge, tax ledger and rate and works out the line,
        ' but only in EDIT mode.
        If e.ColumnIndex = colWorkDetailID.Index And LblMode.Text = "EDIT" Then
            ' Find searches the view's sort key, so the copy is sorted on WorkDetailID first. A
            ' result of -1 means no match, and the row is left as it was.
            Dim DataView As DataView = DirectCast(colWorkDetailID.DataSource, DataTable).Copy.DefaultView
            DataView.Sort = "WorkDetailID"
            Dim indx As Integer = DataView.Find(DgLabourCharge(e.ColumnIndex, e.RowIndex).Value)
            If Not indx = -1 Then
                DgLabourCharge(colWorkCharges.Index, e.RowIndex).Value = DataView.Item(indx)("WorkShopCharges")
                DgLabourCharge(colTAXLedgerID.Index, e.RowIndex).Value = DataView.Item(indx)("TAXLedgerID")
                DgLabourCharge(colWorkTAXRate.Index, e.RowIndex).Value = DataView.Item(indx)("TAXRate")
                CalcuteLabourCharges(e.RowIndex)
            End If
            DataView.Sort = ""
        End If
        ' Choosing a tax ledger copies its rate in any mode, unlike the work-item lookup above.
        If e.ColumnIndex = colTAXLedgerID.Index Then
            Dim DataView As DataView = DirectCast(colTAXLedgerID.DataSource, DataTable).Copy.DefaultView
            DataView.Sort = "LedgerID"
            Dim indx As Integer = DataView.Find(DgLabourCharge(e.ColumnIndex, e.RowIndex).Value)
            If Not indx = -1 Then
                DgLabourCharge(colWorkTAXRate.Index, e.RowIndex).Value = DataView.Item(indx)("TaxRate")
                CalcuteLabourCharges(e.RowIndex)
            End If
            DataView.Sort = ""
        End If


        ' Tax ledger edits are not listed here because the block above already recalculated the
        ' row when the ledger was found.
        If e.ColumnIndex = colWorkCharges.Index Or e.ColumnIndex = colWorkDiscount.Index Or e.ColumnIndex = colWorkTAXRate.Index Then

            CalcuteLabourCharges(e.RowIndex)
        End If

        ' A cell finished with Enter moves on to the next column. UserKey is cleared so a later
        ' edit ended by mouse does not advance.
        If UserKey = ControlChars.Cr Then
            ColIncrementLabour()
        End If
        UserKey = Nothing
    End Sub

    ''' <summary>
    ''' The discount is a percentage of the charge, and tax is taken on the discounted amount. For
    ''' example, a charge of 1000 with a 10% discount leaves 900; 18% tax adds 162, giving a total
    ''' of 1062. Only the tax and total cells are written.
    ''' </summary>
    Private Sub CalcuteLabourCharges(ByVal RowIndex As Integer)
        ' Errors 5 and 13, for example from an empty or non-numeric cell, resume at the next
        ' statement. Any other error shows its message and leaves the routine.
        On Error GoTo ErrorHand
        With DgLabourCharge
            Dim BasicAmount, WorkDiscount, WorkDiscountAmount, WorkTaxRate, WorkTaxAmount, FinalAmount As Single
            ' The zeroing matters because Resume Next skips a failed assignment, and that value
            ' then counts as 0.
            BasicAmount = 0
            WorkDiscount = 0
            WorkDiscountAmount = 0
            WorkTaxRate = 0
            WorkTaxAmount = 0
            FinalAmount = 0
            BasicAmount = Math.Round(.Item(colWorkCharges.Index, RowIndex).Value, 2)
            WorkDiscount = Math.Round(.Item(colWorkDiscount.Index, RowIndex).Value, 2)

            WorkDiscountAmount = (BasicAmount * WorkDiscount) / 100
            FinalAmount = BasicAmount - WorkDiscountAmount
            WorkTaxRate = Math.Round(.Item(colWorkTAXRate.Index, RowIndex).Value, 2)
            WorkTaxAmount = (FinalAmount * WorkTaxRate) / 100
            .Item(colWorkTAXAmount.Index, RowIndex).Value = Math.Round(WorkTaxAmount, 2)
            FinalAmount = FinalAmount + WorkTaxAmount
            .Item(colWorkTotalAmount.Index, RowIndex).Value = Math.Round(FinalAmount, 2)

            ' The labour totals are refreshed after every row recalculation.
            ShowLabourTotals()
        End With
        Exit Sub
ErrorHand:
        Select Case Err.Number
            Case 5, 13
                Resume Next
        End Select
        MsgBox(Err.Description)
    End Sub

#End Region

    Private Sub TabJobCard_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabJobCard.SelectedIndexChanged
        Dim Query As String
        Select Case TabJobCard.SelectedTab.Text.ToUpper
            Case PnlJobCard.Text.ToUpper
                BtnShow(1, 1, 1, 1, 1)
            Case PnlLabourDetails.Text.ToUpper
                ' Every tab except the job card and open-job list needs a saved job card number.
                ' Without one, the user is sent back to the job card tab.
                If TxtJobCardNo.ValueText Is Nothing Then
                    MsgBox("SORRY," & vbNewLine & "Frist save data from job card tab", vbInformation)
                    TabJobCard.SelectedTab = PnlJobCard
                Else

                    ' Work items are limited to the vehicle's model taken from LblModel.Tag, or 0
                    ' when none is set.
                    FillCombo(colWorkDetailID, "SELECT WorkDetailID,WorkHeading,WorkShopCharges,CompanyCharges,WorkDetail.WorkID,ModelID,TAXLedgerID,TAXRate FROM WorkMaster INNER JOIN WorkDetail ON WorkMaster.WorkID = WorkDetail.WorkID WHERE ModelID=" & ReplaceNothingTO(LblModel.Tag, 0), "Ledger")
                    FillCombo(colTAXLedgerID, "SELECT LedgerID,LedgerName,TaxRate FROM Ledger  INNER JOIN LedgerGroup ON Ledger.LedgerGroupID=LedgerGroup.LedgerGroupID WHERE UPPER(Ledger.LedgerType)='TAX' AND UPPER(LedgerGroup.Type)='SALE'", "")
                    BtnShow(1, 0, 0, 0, 1)
                End If
            Case PnlPartUsed.Text.ToUpper
                If TxtJobCardNo.ValueText Is Nothing Then
                    MsgBox("SORRY," & vbNewLine & "Frist save data from job card tab", vbInformation)
                    TabJobCard.SelectedTab = PnlJobCard
                Else
                    Query = "SELECT PartID,PartName, PartMaster.PartGroupID, PartMaster.ModelID, PartMaster.PartNo, ShortName, ModelName, PartGroupName,LastSaleRate,UnitMaster.ShortName FROM PartMaster INNER JOIN PartGroup ON PartMaster.PartGroupID = PartGroup.PartGroupID INNER JOIN UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID LEFT OUTER JOIN Model ON PartMaster.ModelID = Model.ModelID"
                    ' This query differs from the one above only in swapping PartName and PartNo
                    ' in the first two selected columns.
                    Dim QueryNo As String = "SELECT PartID,PartNo, PartMaster.PartGroupID, PartMaster.ModelID, PartMaster.PartName, ShortName, ModelName, PartGroupName,LastSaleRate,UnitMaster.ShortName FROM PartMaster INNER JOIN PartGroup ON PartMaster.PartGroupID = PartGroup.PartGroupID INNER JOIN UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID LEFT OUTER JOIN Model ON PartMaster.ModelID = Model.ModelID"
                    FillCombo(colPartName, Query, "Part")
                    FillCombo(colPartNo, QueryNo, "PartNo")
                    FillCombo(colModel, "SELECT ModelID,ModelName FROM Model", "Model")
                    FillCombo(colPartGroup, "SELECT PartGroupID,PartGroupName FROM PartGroup", "PartGroup")
                    FillCombo(colTaxLedger, "SELECT LedgerID,LedgerName,TaxRate FROM Ledger  INNER JOIN LedgerGroup ON Ledger.LedgerGroupID=LedgerGroup.LedgerGroupID WHERE UPPER(Ledger.LedgerType)='TAX' AND UPPER(LedgerGroup.Type)='SALE'", "TaxLedger")
                    BtnShow(1, 0, 0, 0, 1)

                End If

            Case PnlOutSourcing.Text.ToUpper
                If TxtJobCardNo.ValueText Is Nothing Then
                    MsgBox("SORRY," & vbNewLine & "Frist save data from job card tab", vbInformation)
                    TabJobCard.SelectedTab = PnlJobCard
                Else
                    FillCombo(colOutSourTaxLedgerID, "SELECT LedgerID,LedgerName,TaxRate FROM Ledger  INNER JOIN LedgerGroup ON Ledger.LedgerGroupID=LedgerGroup.LedgerGroupID WHERE UPPER(Ledger.LedgerType)='TAX' AND UPPER(LedgerGroup.Type)='SALE'", "TaxLedger")
                    BtnShow(1, 0, 0, 0, 1)
                End If
            Case PnlCloseJob.Text.ToUpper
                If TxtJobCardNo.ValueText Is Nothing Then
                    MsgBox("SORRY," & vbNewLine & "Frist save data from job card tab", vbInformation)
                    TabJobCard.SelectedTab = PnlJobCard
                Else
                    ' The job ledger combo lists non-tax sale ledgers. The transaction ledger
                    ' combo lists cash and bank ledgers.
                    FillCombo(cmbJobLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER([Type]) = 'SALE' AND Ledger.LedgerType<>'TAX'", "Ledger")
                    FillCombo(CmbTrnsLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER(LedgerGroup.[Type]) IN ('CASH','BANK')", "Ledger")
                    BtnShow(1, 0, 0, 0, 1)

                End If
            Case PnlOpenJobCard.Text.ToUpper
                Dim DT As New DataTable

                ' The open-job list shows this year's job cards whose JobStatus is still null.
                Query = "SELECT JobCardID, JobCardNo AS [Job Card No] , JobDate AS [Job Date], JobCardMaster.RegNo [Vehicle No], " & _
                          "PartyName AS [Customer Name], MakeName+' ' + ModelName AS [Make Model] FROM JobCardMaster LEFT JOIN VehicleRegister ON JobCardMaster.VeichaleID = VehicleRegister.VeichaleID" & _
                          " LEFT JOIN Ledger ON VehicleRegister.LedgerID = Ledger.LedgerID LEFT JOIN Model ON VehicleRegister.ModelID = Model.ModelID" & _
                          " INNER JOIN Make ON Model.MakeID = Make.MakeID" & _
                          " WHERE JobCardMaster.YearID=" & YearDetails("YearID") & " AND JobCardMaster.JobStatus IS NULL"
                ClsConnection.ReturnTable(Query, DT, "JobCards")

                DgAllJobCard.DataSource = DT
                ' The first column is JobCardID, which is kept in the table but hidden.
                DgAllJobCard.Columns(0).Visible = False
                BtnShow(0, 1, 0, 0, 0)

        End Select
    End Sub


#End Region


#Region "Calculate Amount"

    Private Sub btnInsert_Part_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert_Part.Click
        ' The parts table is created first when the grid is unbound, since a new row is built from
        ' it.
        If DgSaleItem.DataSource Is Nothing Then displayPartDetails()
        With DgSaleItem
            Dim SaleDT As DataTable = DirectCast(.DataSource, DataTable)
            ' The new row's numeric columns start at 0 so the sums and tax grouping do not meet
            ' nulls there.
            Dim Newrow As DataRow = SaleDT.NewRow
            Newrow("VatLedgerID") = 0
            Newrow("VatRate") = 0
            Newrow("Rate") = 0
            Newrow("FinalAmount") = 0
            Newrow("PlaneAmount") = 0
            SaleDT.Rows.Add(Newrow)
            .Focus()
            ' The cursor moves to column 1 of the newly added last row.
            .CurrentCell = .Item(1, .Rows.Count - 1)

        End With
    End Sub

    Private Sub BtnRemove_Part_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemove_Part.Click
        If DgSaleItem.CurrentRow Is Nothing Then Exit Sub
        ' The bound DataRow is deleted, so the row leaves both the table and the grid.
        DirectCast(DgSaleItem.CurrentRow.DataBoundItem, DataRowView).Row.Delete()
    End Sub

    Private Sub CmbTrType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbTrType.SelectedIndexChanged
        ' Any transaction type other than "Credit" shows the ledger and paid-amount fields,
        ' labelling the account as, for example, "Cash A/c".
        If CmbTrType.Text <> "Credit" Then
            LblTrAc.Text = CmbTrType.Text & " A/c"
            CmbTrnsLedger.Visible = True
            LblTrAc.Visible = True
            LblPaid.Visible = True
            TxtPaidAmount.Visible = True
        Else
            CmbTrnsLedger.Visible = False
            LblTrAc.Visible = False
            LblPaid.Visible = False
            TxtPaidAmount.Visible = False
        End If
    End Sub

#End Region

    Private Sub DgOutSource_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgOutSource.CellEndEdit
        If e.ColumnIndex = colOutSourTaxLedgerID.Index Then
            ' This is the same sorted-copy lookup as for labour. A found ledger copies its tax
            ' rate and recalculates the row.
            Dim DataView As DataView = DirectCast(colOutSourTaxLedgerID.DataSource, DataTable).Copy.DefaultView
            DataView.Sort = "LedgerID"
            Dim indx As Integer = DataView.Find(DgOutSource(e.ColumnIndex, e.RowIndex).Value)
            If Not indx = -1 Then
                DgOutSource(colOutSourTaxRate.Index, e.RowIndex).Value = DataView.Item(indx)("TaxRate")
                CalcuteOutSource(e.RowIndex)
            End If
            DataView.Sort = ""
        End If

        With DgOutSource
            ' Editing the tax amount also recalculates the row, which replaces the typed amount
            ' with rate × base.
            If e.ColumnIndex = colOutSourRate.Index Or e.ColumnIndex = colOutSourTaxRate.Index Or e.ColumnIndex = colOutSourTaxAmount.Index Or e.ColumnIndex = colOutSourTaxLedgerID.Index Then
                CalcuteOutSource(e.RowIndex)

            End If
        End With

        If UserKey = ControlChars.Cr Then
            ColIncrementOutsourcing()
        End If
        UserKey = Nothing

    End Sub

    ''' <summary>
    ''' The tax is a straight percentage of the rate. For example, 500 at 18% gives 90 tax and a
    ''' total of 590. Unlike the labour row, the tax and total are stored unrounded.
    ''' </summary>
    Private Sub CalcuteOutSource(ByVal RowIndex As Integer)
        On Error GoTo ErrorHand
        With DgOutSource
            Dim OutSourBaseAmount, OutSourTaxRate, OutSourTaxAmount, OutSourTotalAmount As Single
            OutSourBaseAmount = 0
            OutSourTaxRate = 0
            OutSourTaxAmount = 0
            OutSourTotalAmount = 0
            OutSourBaseAmount = Math.Round(.Item(colOutSourRate.Index, RowIndex).Value, 2)
            ' The rounded base is written back into the rate cell.
            .Item(colOutSourRate.Index, RowIndex).Value = OutSourBaseAmount
            OutSourTaxRate = Math.Round(.Item(colOutSourTaxRate.Index, RowIndex).Value, 2)
            OutSourTaxAmount = (OutSourBaseAmount * OutSourTaxRate) / 100
            .Item(colOutSourTaxAmount.Index, RowIndex).Value = OutSourTaxAmount
            OutSourTotalAmount = OutSourBaseAmount + OutSourTaxAmount
            .Item(colOutSourAmount.Index, RowIndex).Value = OutSourTotalAmount
        End With
        ' The outsourcing totals are refreshed after the row is updated, and only when no
        ' unhandled error occurred.
        ShowOutsourceTotals()
        Exit Sub
ErrorHand:
        Select Case Err.Number
            Case 5, 13
                Resume Next
        End Select
        MsgBox(Err.Description)
    End Sub

    Private Sub DgOutSource_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DgOutSource.CellValidating
        Dim val As Double
        If e.ColumnIndex = colOutSourTaxRate.Index Then
            e.Cancel = Not Double.TryParse(e.FormattedValue.ToString, val)
            If Not e.Cancel Then e.Cancel = (val > 100)
        ElseIf e.ColumnIndex = colOutSourRate.Index Or e.ColumnIndex = colOutSourAmount.Index Or e.ColumnIndex = colOutSourTaxRate.Index Or e.ColumnIndex = colOutSourTaxAmount.Index Then
            e.Cancel = Not Double.TryParse(e.FormattedValue.ToString, val)
            If e.Cancel Then Beep()
        End If
    End Sub

    Private Sub DgWorkAdvice_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DgWorkAdvice.CellBeginEdit
        If e.ColumnIndex = colAdvWorkDetail.Index Then
            ' The work list must already be loaded for the vehicle. Otherwise the user is told to
            ' pick one and sent to TxtRegNo.
            If Not colAdvWorkDetail.DataSource Is Nothing Then

                MainModule.RemoveDuplicate(DirectCast(colAdvWorkDetail.DataSource, DataTable).Copy.DefaultView, DgWorkAdvice, "WorkDetailID", 0)
            Else
                MsgBox("Frist Select Veichale")
                TxtRegNo.Focus()
            End If
        End If
    End Sub

    Private Sub DgEmployee_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DgEmployee.CellBeginEdit
        ' This is the same duplicate filtering as for labour work items, keyed on EmployeeID.
        If e.ColumnIndex = colEmployeeID.Index Then MainModule.RemoveDuplicate(DirectCast(colEmployeeID.DataSource, DataTable).Copy.DefaultView, DgEmployee, "EmployeeID", 0)
    End Sub

    ''' <summary>
    ''' Insert and Delete on each grid call the matching add and remove button handlers, passing
    ''' Nothing as sender and event args.
    ''' </summary>
    Private Sub DgWorkAdvice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgWorkAdvice.KeyDown
        If e.KeyCode = Keys.Insert Then
            btnInsert_workDet_Click(Nothing, Nothing)
        ElseIf e.KeyCode = Keys.Delete Then
            BtnRemove_workDet_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub DgEmployee_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgEmployee.KeyDown
        If e.KeyCode = Keys.Insert Then
            BtnInsert_Emp_Click(Nothing, Nothing)
        ElseIf e.KeyCode = Keys.Delete Then
            BtnRemove_Emp_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub DgLabourCharge_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgLabourCharge.KeyDown
        If e.KeyCode = Keys.Insert Then
            BtnInsert_LebChar_Click(Nothing, Nothing)
        ElseIf e.KeyCode = Keys.Delete Then
            BtnRemove_LebChar_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub DgSaleItem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgSaleItem.KeyDown
        If e.KeyCode = Keys.Insert Then
            btnInsert_Part_Click(Nothing, Nothing)
        ElseIf e.KeyCode = Keys.Delete Then
            BtnRemove_Part_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub DgOutSource_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgOutSource.KeyDown
        If e.KeyCode = Keys.Insert Then
            BtnInsert_OutSource_Click(Nothing, Nothing)
        ElseIf e.KeyCode = Keys.Delete Then
            BtnRemove_Outsource_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        ' Closing goes through the form's normal Close.
        Me.Close()
    End Sub

    Private Sub LblMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblMode.Click

    End Sub

End Class
