' Records purchase bills: it captures a supplier header and a grid of parts, works out the tax and
' amount for each line and the bill totals, and saves the bill in one SQL transaction. The save
' writes to PurchaseMaster, StockLedger (rows typed PURCHASE), AccountVoucher and
' AccountVoucherDet. Load binds the item grid to a blank StockLedger-shaped table with an extra
' PlaneAmount column, and binds the tax grid to a blank tax table. Editing a cell runs
' CellEndEdit, then MakeCalcution, then ShowPartTotals, and SummerisedTable rebuilds the tax grid
' grouped by VatLedgerID; the totals text boxes then supply the voucher amounts at save. The text
' of LblMode ("ADD" or "EDIT") is shared state that chooses insert or update and enables Delete.
' TxtBillNo.ValueText holds the StockTrnid and TxtLedgerName.ValueText holds the VoucherID.
Imports System.Data.SqlClient
Imports Fresh.Windows.Controls
Public Class FrmPurchase

    ''' <summary>
    ''' Rights row looked up for this form by its Name when the form loads.
    ''' </summary>
    Dim UserRights As DataRow
    ''' <summary>
    ''' Instance used for NextNo, for ExecuteQry inside a transaction, and for ReturnBlankTable and
    ''' ReturnDataSet; connections themselves come from the shared ClsConnection.Connect.
    ''' </summary>
    Dim Conn As New ClsConnection
    Dim Utility As New ClsUtility
    Dim DtPartyLedger As DataTable
    Dim DtSaleLedger As DataTable
    Dim DtModel As DataTable
    Dim DtPartGroup As DataTable
    Dim DtPart As DataTable
    Dim DtTax As DataTable
    ''' <summary>
    ''' Starts as the blank tax table bound to DgSaleTax at load. After the first recalculation the
    ''' grid is bound to the table SummerisedTable returns, so the code reaches the tax rows through
    ''' DgSaleTax.DataSource, not through this field.
    ''' </summary>
    Dim DtShowTax As DataTable
    ''' <summary>
    ''' Backing table of DgPurchaseItem for the whole life of the form: btnInsert and
    ''' ColIncrementPurchase add rows to it, DisplayRecord merges rows into it, BtnNew clears it and
    ''' BtnSave reads it.
    ''' </summary>
    Dim DtShowPart As DataTable
    Dim intVoucherID As Integer
    ''' <summary>
    ''' Last character typed in the item grid. CellEndEdit moves to the next cell only when this is
    ''' Enter (Chr(13)), then resets it to Chr(0) so that an edit ended by the mouse does not also
    ''' advance.
    ''' </summary>
    Dim UserKey As Char
    ''' <summary>
    ''' Refills every ledger and part list each time the form is activated, so that ledgers or parts
    ''' added in other forms show up; the queries are the same as in Load. Errors go to a message
    ''' box and are not raised.
    ''' </summary>
    Private Sub FrmPurchase_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            ' Offers only ledgers whose group type is Sundry Creditors, Cash or Bank. The [Type]
            ' column is selected so that CmbTrType_Validated can filter on it.
            Utility.FillCombo(CmbLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER(LedgerGroup.[Type]) IN ('SUNDRY CREDITORS','CASH','BANK')", "Ledger")
            ' Purchase-group ledgers that are not tax ledgers; at save, the selected one is
            ' debited with the net amount minus tax.
            Utility.FillCombo(cmbSalesLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER([Type]) = 'PURCHASE' AND Ledger.LedgerType<>'TAX'", "Ledger")
            ' Qry and Qry1 return the same fields and differ only in whether PartName or PartNo
            ' comes second. Both carry PartID, PartNo, ShortName and LastSaleRate, which
            ' CellEndEdit copies into the row from the combo's DataSource.
            Dim Qry As String = "SELECT PartID,PartName, PartMaster.PartGroupID, PartMaster.ModelID, PartMaster.PartNo, ShortName, ModelName, PartGroupName,LastSaleRate,UnitMaster.ShortName FROM PartMaster INNER JOIN PartGroup ON PartMaster.PartGroupID = PartGroup.PartGroupID INNER JOIN UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID LEFT OUTER JOIN Model ON PartMaster.ModelID = Model.ModelID"
            Dim Qry1 As String = "SELECT PartID,PartNo, PartMaster.PartGroupID, PartMaster.ModelID, PartMaster.PartName, ShortName, ModelName, PartGroupName,LastSaleRate,UnitMaster.ShortName FROM PartMaster INNER JOIN PartGroup ON PartMaster.PartGroupID = PartGroup.PartGroupID INNER JOIN UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID LEFT OUTER JOIN Model ON PartMaster.ModelID = Model.ModelID"
            Utility.FillCombo(Me.colPartNo, Qry1, "PartNo")
            Utility.FillCombo(Me.colPartName, Qry, "Part")
            Utility.FillCombo(Me.colModel, "SELECT ModelID,ModelName FROM Model", "Model")
            Utility.FillCombo(Me.colPartGroup, "SELECT PartGroupID,PartGroupName FROM PartGroup", "PartGroup")
            ' TaxRate is included because CellEndEdit looks the rate up in this DataSource by
            ' LedgerID.
            Utility.FillCombo(Me.colTaxLedger, "SELECT LedgerID,LedgerName,TaxRate FROM Ledger  INNER JOIN LedgerGroup ON Ledger.LedgerGroupID=LedgerGroup.LedgerGroupID WHERE UPPER(Ledger.LedgerType)='TAX' AND UPPER(LedgerGroup.Type)='PURCHASE'", "TaxLedger")
            ' LedgerID is aliased as VatLedgerID to match the column name used in the item and tax
            ' tables.
            Utility.FillCombo(Me.colTaxName, "SELECT LedgerID AS VatLedgerID,LedgerName FROM Ledger  INNER JOIN LedgerGroup ON Ledger.LedgerGroupID=LedgerGroup.LedgerGroupID WHERE UPPER(Ledger.LedgerType)='TAX' AND UPPER(LedgerGroup.Type)='PURCHASE'", "TaxLedger")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sets up rights, combos and both grid schemas, then calls BtnNew_Click, which needs the grid
    ''' DataSources to already be DataTables.
    ''' </summary>
    Private Sub FrmSales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UserRights = GetUserRights(Me.Name)
        Utility.FillCombo(CmbLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER(LedgerGroup.[Type]) IN ('SUNDRY CREDITORS','CASH','BANK')", "Ledger")
        Utility.FillCombo(cmbSalesLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER([Type]) = 'PURCHASE' AND Ledger.LedgerType<>'TAX'", "Ledger")
        Dim Qry As String = "SELECT PartID,PartName, PartMaster.PartGroupID, PartMaster.ModelID, PartMaster.PartNo, ShortName, ModelName, PartGroupName,LastSaleRate,UnitMaster.ShortName FROM PartMaster INNER JOIN PartGroup ON PartMaster.PartGroupID = PartGroup.PartGroupID INNER JOIN UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID LEFT OUTER JOIN Model ON PartMaster.ModelID = Model.ModelID"
        Dim Qry1 As String = "SELECT PartID,PartNo, PartMaster.PartGroupID, PartMaster.ModelID, PartMaster.PartName, ShortName, ModelName, PartGroupName,LastSaleRate,UnitMaster.ShortName FROM PartMaster INNER JOIN PartGroup ON PartMaster.PartGroupID = PartGroup.PartGroupID INNER JOIN UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID LEFT OUTER JOIN Model ON PartMaster.ModelID = Model.ModelID"
        Utility.FillCombo(Me.colPartNo, Qry1, "PartNo")
        Utility.FillCombo(Me.colPartName, Qry, "Part")
        Utility.FillCombo(Me.colModel, "SELECT ModelID,ModelName FROM Model", "Model")
        Utility.FillCombo(Me.colPartGroup, "SELECT PartGroupID,PartGroupName FROM PartGroup", "PartGroup")
        Utility.FillCombo(Me.colTaxLedger, "SELECT LedgerID,LedgerName,TaxRate FROM Ledger  INNER JOIN LedgerGroup ON Ledger.LedgerGroupID=LedgerGroup.LedgerGroupID WHERE UPPER(Ledger.LedgerType)='TAX' AND UPPER(LedgerGroup.Type)='PURCHASE'", "TaxLedger")
        Utility.FillCombo(Me.colTaxName, "SELECT LedgerID AS VatLedgerID,LedgerName FROM Ledger  INNER JOIN LedgerGroup ON Ledger.LedgerGroupID=LedgerGroup.LedgerGroupID WHERE UPPER(Ledger.LedgerType)='TAX' AND UPPER(LedgerGroup.Type)='PURCHASE'", "TaxLedger")
        ' ReturnBlankTable with this join gives DtShowPart the columns of StockLedger plus part
        ' and unit fields, with no rows, under the name PartList.
        Qry = "SELECT StockTrnid, PartGroupID,ModelID,PartNo,StockLedger.PartID, InwardQty, Rate, VatLedgerID, VatRate,VatAmount, FinalRate, FinalAmount, ModelID, ShortName FROM StockLedger INNER JOIN PartMaster ON StockLedger.PartID = PartMaster.PartID INNER JOIN UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID"
        Conn.ReturnBlankTable(Qry, DtShowPart, "PartList")
        ' PlaneAmount is not selected from the database here; it is added so that MakeCalcution
        ' can write the line amount before tax, and so that the Rate * InwardQty column from
        ' DisplayRecord has somewhere to merge into.
        Dim Col As New DataColumn("PlaneAmount", GetType(Double))
        DtShowPart.Columns.Add(Col)

        ' With auto-generation off, only the designer-defined columns appear, bound through their
        ' DataPropertyName.
        Me.DgPurchaseItem.AutoGenerateColumns = False
        Me.DgPurchaseItem.DataSource = DtShowPart
        ' The tax table has three columns, VatLedgerID, LedgerName and VatAmount; BtnSave reads
        ' VatLedgerID and VatAmount from whatever table DgSaleTax is bound to.
        Qry = "SELECT VatLedgerID, LedgerName,VatAmount FROM StockLedger INNER JOIN Ledger ON StockLedger.VatLedgerID=Ledger.LedgerID"
        Conn.ReturnBlankTable(Qry, DtShowTax, "TaxList")
        Me.DgSaleTax.AutoGenerateColumns = False
        Me.DgSaleTax.DataSource = DtShowTax

        BtnNew_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Resets the form for a new bill. The rows of the bound tables are cleared rather than
    ''' rebound, so the grid columns keep their bindings. Setting LblMode to ADD fires
    ''' LblMode_TextChanged, which disables Delete.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        ErrProvider.Clear()
        Utility.ClearControls(Me.PnlSale1)
        Utility.ClearControls(Me.PnlSale2)
        CType(Me.DgPurchaseItem.DataSource, DataTable).Rows.Clear()
        CType(Me.DgSaleTax.DataSource, DataTable).Rows.Clear()
        Me.LblMode.Text = "ADD"
        Me.TxtBillNo.Focus()

    End Sub
    ''' <summary>
    ''' Validates the header and every line, then writes the master, the stock lines, the voucher
    ''' and its detail lines in one ReadCommitted transaction. Any exception rolls all of it back
    ''' and closes the connection. On success the mode becomes EDIT, so a second save updates the
    ''' same IDs.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim DelCmd As SqlCommand
        ' The transaction is begun on this connection, and every command below must be given both
        ' this connection and the transaction.
        Dim SqlCn As SqlConnection = ClsConnection.Connect
        Dim strVoucherNo As String = ""
        ' IsVaildate checks the PnlSale1 controls and marks failures in ErrProvider.
        If Utility.IsVaildate(Me.PnlSale1, Me.ErrProvider) = False Then
            MsgBox("Fields marked with bold and asterisk (*) " & Chr(13) & Chr(10) & "should be fill comlpulsory", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim OK As Boolean = True
        ' Every row is checked before exiting so that all bad cells get ErrorText at once.
        ' CellEndEdit clears a cell's ErrorText when that cell is next edited.
        For X As Integer = 0 To Me.DgPurchaseItem.Rows.Count - 1
            If Utility.ReplaceDBNullTO(DgPurchaseItem.Item(Me.colPartName.Index, X).Value, 0) = 0 Then
                CType(DgPurchaseItem.Rows(X).Cells(Me.colQty.Index), DataGridViewTextBoxCell).ErrorText = "Select Part"
                OK = False
            End If
            If Utility.ReplaceDBNullTO(DgPurchaseItem.Item(Me.colQty.Index, X).Value, 0) = 0 Then
                CType(DgPurchaseItem.Rows(X).Cells(Me.colQty.Index), DataGridViewTextBoxCell).ErrorText = "Fill Qty"
                OK = False
            End If
            If Utility.ReplaceDBNullTO(DgPurchaseItem.Item(Me.colRate.Index, X).Value, 0) = 0 Then
                CType(DgPurchaseItem.Rows(X).Cells(Me.colRate.Index), DataGridViewTextBoxCell).ErrorText = "Fill Rate"
                OK = False
            End If
        Next
        If OK = False Then Exit Sub
        Dim Cmd As SqlCommand
        ' In ADD mode Conn.NextNo supplies three new numbers: the StockTrnid (kept in
        ' TxtBillNo.ValueText), a VoucherNo counted within the current YearID, and a VoucherID
        ' (kept in TxtLedgerName.ValueText). These calls run before the transaction starts. In
        ' EDIT mode the IDs loaded by DisplayRecord are reused.
        If Me.LblMode.Text = "ADD" Then
            Cmd = Me.GetCommand("INS_PurchaseMaster")
            Me.TxtBillNo.ValueText = Conn.NextNo("StockLedger", "StockTrnid", "")
            ' The next number is taken over CONVERT(int, VoucherNo), so the text values are
            ' compared as numbers; for example, "10" ranks above "9".
            strVoucherNo = Conn.NextNo("AccountVoucher", "CONVERT(int,VoucherNo)", "YearID =" & YearDetails.Item("YearID"))
            Me.TxtLedgerName.ValueText = Conn.NextNo("AccountVoucher", "VoucherID", "")
        Else
            Cmd = Me.GetCommand("Upd_PurchaseMaster")
        End If
        ' Utility.GetData is given both panels and the command to fill the header parameters; the
        ' three assignments that follow set TotalDiscount, YearID and Remark after it.
        Utility.GetData(Me.PnlSale1, Cmd)
        Utility.GetData(Me.PnlSale2, Cmd)
        Cmd.Parameters.Item("@TotalDiscount").Value = System.DBNull.Value
        Cmd.Parameters.Item("@YearID").Value = YearDetails.Item("YearID")
        Cmd.Parameters.Item("@Remark").Value = Me.TxtRemark.Text
        ' From here on, every statement shares Trn, so a failure at any step undoes the master,
        ' the stock lines and the voucher together.
        Dim Trn As SqlTransaction = SqlCn.BeginTransaction(IsolationLevel.ReadCommitted)
        Try
            Cmd.Connection = SqlCn
            Cmd.Transaction = Trn
            Cmd.ExecuteNonQuery()
            ' Stock lines are rewritten wholesale: every StockLedger row with this StockTrnid is
            ' deleted, whatever its TrnType, and the current grid rows are inserted again. This
            ' lets EDIT mode replace lines without matching old rows to new ones.
            Conn.ExecuteQry("DELETE FROM StockLedger WHERE StockTrnid=" & CInt(Me.TxtBillNo.ValueText), Trn)
            For Each ShowPartRow As DataRow In CType(Me.DgPurchaseItem.DataSource, DataTable).Rows
                ' Rows removed with BtnRemove stay in the table marked Deleted until changes are
                ' accepted, and reading their fields would throw, so they are skipped.
                If ShowPartRow.RowState <> DataRowState.Deleted Then
                    ' A line is saved only if InwardQty, Rate and FinalRate are each above zero,
                    ' using ReplaceNothingTO with a fallback of 0. For example, a line with qty 2
                    ' and Rate 0 is left out with no message.
                    If Utility.ReplaceNothingTO(ShowPartRow.Item("InwardQty"), 0) > 0 AndAlso Utility.ReplaceNothingTO(ShowPartRow.Item("Rate"), 0) > 0 AndAlso Utility.ReplaceNothingTO(ShowPartRow.Item("FinalRate"), 0) > 0 Then
                        ' GetCommand builds a new command for each line, with @TrnType preset to
                        ' PURCHASE, which BtnDelete later filters on.
                        Cmd = Me.GetCommand("INS_StockLedger")
                        Cmd.Parameters.Item("@StockTrnid").Value = Me.TxtBillNo.ValueText
                        Cmd.Parameters.Item("@PartID").Value = ShowPartRow.Item("PartID")
                        Cmd.Parameters.Item("@TrDate").Value = Me.DtpJoinDate.Value
                        Cmd.Parameters.Item("@InwardQty").Value = ShowPartRow.Item("InwardQty")
                        Cmd.Parameters.Item("@Rate").Value = Utility.ReplaceNothingTO(ShowPartRow.Item("Rate"), DBNull.Value)
                        Cmd.Parameters.Item("@VatLedgerID").Value = Utility.ReplaceNothingTO(ShowPartRow.Item("VatLedgerID"), DBNull.Value)
                        Cmd.Parameters.Item("@VatRate").Value = Utility.ReplaceNothingTO(ShowPartRow.Item("VatRate"), DBNull.Value)
                        Cmd.Parameters.Item("@VatAmount").Value = Utility.ReplaceNothingTO(ShowPartRow.Item("VatAmount"), DBNull.Value)
                        Cmd.Parameters.Item("@FinalRate").Value = Utility.ReplaceNothingTO(ShowPartRow.Item("FinalRate"), DBNull.Value)
                        Cmd.Parameters.Item("@FinalAmount").Value = Utility.ReplaceNothingTO(ShowPartRow.Item("FinalAmount"), DBNull.Value)
                        Cmd.Parameters.Item("@YearID").Value = YearDetails.Item("YearID")
                        Cmd.Connection = SqlCn
                        Cmd.Transaction = Trn
                        Cmd.ExecuteNonQuery()
                    Else

                    End If
                End If
            Next
            ' ADD inserts the voucher with the VoucherNo reserved above; EDIT updates it, and the
            ' UPDATE leaves VoucherNo unchanged.
            If Me.LblMode.Text = "ADD" Then
                Cmd = Me.GetCommand("INS_AccountVoucher")
                Cmd.Parameters.Item("@VoucherNo").Value = strVoucherNo
            Else
                Cmd = Me.GetCommand("UPD_AccountVoucher")

            End If
            Cmd.Parameters.Item("@VoucherID").Value = Me.TxtLedgerName.ValueText
            Cmd.Parameters.Item("@VoucherDate").Value = Me.DtpJoinDate.Value
            ' A trade type of CREDIT, in any case, makes a Journal voucher; any other type makes a
            ' Payment voucher.
            Cmd.Parameters.Item("@VoucherType").Value = IIf(UCase(Me.CmbTrType.Text) = "CREDIT", "Journal", "Payment")
            Cmd.Parameters.Item("@Narration").Value = "Purchase By " & Me.CmbTrType.Text & " Bill No.-" & Me.TxtBillNo.Text
            Cmd.Parameters.Item("@ChequeNo").Value = DBNull.Value
            Cmd.Parameters.Item("@ReconciliationDate").Value = DBNull.Value
            ' RefranceID ties the voucher to the bill's StockTrnid.
            Cmd.Parameters.Item("@RefranceID").Value = Me.TxtBillNo.ValueText
            Cmd.Parameters.Item("@SourceType").Value = "SALE"
            Cmd.Parameters.Item("@YearID").Value = YearDetails.Item("YearID")
            Cmd.Connection = SqlCn
            Cmd.Transaction = Trn
            Cmd.ExecuteNonQuery()
            ' Detail lines are deleted and renumbered from 1 on every save, in both modes.
            Conn.ExecuteQry("DELETE FROM AccountVoucherDet WHERE VoucherID=" & CInt(Me.TxtLedgerName.ValueText), Trn)
            Dim Rowno As Integer = 1
            ' One INS_AccountVoucherDet command is reused for all detail rows; only its parameter
            ' values change between executions.
            Cmd = Me.GetCommand("INS_AccountVoucherDet")
            Cmd.Parameters.Item("@VoucherDetID").Value = Rowno
            Cmd.Parameters.Item("@VoucherID").Value = Me.TxtLedgerName.ValueText
            Cmd.Parameters.Item("@LedgerID").Value = Me.cmbSalesLedger.SelectedValue
            ' Debits the purchase ledger with the net amount minus tax. For example, with
            ' TxtNetAmt 1180 and TxtTotalTax 180, Val gives a debit of 1000.
            Cmd.Parameters.Item("@DrAmount").Value = Val(Me.TxtNetAmt.Text) - Val(Me.TxtTotalTax.Text)
            Cmd.Parameters.Item("@CrAmount").Value = DBNull.Value
            Cmd.Connection = SqlCn
            Cmd.Transaction = Trn
            Cmd.ExecuteNonQuery()
            Rowno += 1
            Cmd.Parameters.Item("@VoucherDetID").Value = Rowno
            Cmd.Parameters.Item("@VoucherID").Value = Me.TxtLedgerName.ValueText
            ' Credits the ledger chosen in CmbLedger (supplier, cash or bank) with the full net
            ' amount, 1180 in the same example.
            Cmd.Parameters.Item("@LedgerID").Value = Me.CmbLedger.SelectedValue
            Cmd.Parameters.Item("@DrAmount").Value = DBNull.Value
            Cmd.Parameters.Item("@CrAmount").Value = Me.TxtNetAmt.Text
            Cmd.Connection = SqlCn
            Cmd.Transaction = Trn
            Cmd.ExecuteNonQuery()
            Rowno += 1
            ' Adds one debit per tax ledger row in the tax grid, skipping rows whose VatLedgerID
            ' is 0. In the example, 1000 plus 180 of tax debits equals the 1180 credit, provided
            ' every taxed line has a tax ledger.
            For Each dr As DataRow In CType(DgSaleTax.DataSource, DataTable).Rows
                If Utility.ReplaceDBNullTO(dr.Item("VatLedgerID"), 0) <> 0 Then
                    Cmd.Parameters.Item("@VoucherDetID").Value = Rowno
                    Cmd.Parameters.Item("@VoucherID").Value = Me.TxtLedgerName.ValueText
                    Cmd.Parameters.Item("@LedgerID").Value = dr.Item("VatLedgerID")
                    Cmd.Parameters.Item("@CrAmount").Value = DBNull.Value
                    Cmd.Parameters.Item("@DrAmount").Value = dr.Item("VatAmount")
                    Cmd.Connection = SqlCn
                    Cmd.Transaction = Trn
                    Cmd.ExecuteNonQuery()
                    Rowno += 1
                End If
            Next
            ' Commits before closing the connection; the message and the switch to EDIT happen
            ' only after a successful commit.
            Trn.Commit()
            SqlCn.Close()
            FrmMsgBox.ShowMessage("Record saved.", "", 1, FrmMsgBox.MsgBoxIcon.Success)
            Me.LblMode.Text = "EDIT"
            Beep()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Trn.Rollback()
            SqlCn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Lists the current year's purchase bills, with the date shown by SQL Server style 103
    ''' (dd/mm/yyyy). If one is chosen, its StockTrnid is set and DisplayRecord loads it.
    ''' </summary>
    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        Dim Qry, FieldsList As String
        Qry = "SELECT StockTrnid, BillNo,CONVERT(Nvarchar(10),BillDate,103) AS [Bill Date], SupplierName,TrnType, FinalAmount FROM PurchaseMaster WHERE YearID =" & YearDetails.Item("YearID")
        Dim FrmSrch As New FrmSearch(Qry, "0")
        FrmSrch.ShowDialog()
        If FrmSrch.DialogResult = System.Windows.Forms.DialogResult.OK Then
            ' Must be set before DisplayRecord, which reads the ID from TxtBillNo.ValueText.
            Me.TxtBillNo.ValueText = FrmSrch.FoundRow("StockTrnid").ToString
            DisplayRecord()
            Me.LblMode.Text = "EDIT"
        End If
        FrmSrch.Dispose()

    End Sub


    ''' <summary>
    ''' Deletes the voucher, the PURCHASE stock lines and the master row in one transaction, then
    ''' resets the form. A SqlException is reported as the record being used elsewhere, and any
    ''' other error shows its message; both roll back.
    ''' </summary>
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Dim Cn As SqlConnection = ClsConnection.Connect
        Dim Cmd As New SqlCommand
        Dim Trn As SqlTransaction
        ' ValueText being Nothing means no bill has been loaded or saved; in ADD mode the button
        ' is disabled anyway by LblMode_TextChanged.
        If Me.TxtBillNo.ValueText Is Nothing Then
            MsgBox("You are not selected any record" & Chr(13) & Chr(10) & "Double click on [Browse] to display list, then select record from list.and then you can delete that selected record.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If MsgBox("Are you sure " & Chr(13) & Chr(10) & Chr(13) & Chr(10) & " Are you want to delete - " & Me.TxtBillNo.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Trn = Cn.BeginTransaction
        Try
            ' The voucher ID comes from TxtLedgerName.ValueText, set by NextNo at save or by
            ' DisplayRecord.
            Conn.ExecuteQry("DELETE FROM AccountVoucher WHERE AccountVoucher.VoucherID =" & CInt(Me.TxtLedgerName.ValueText), Trn)
            Conn.ExecuteQry("DELETE FROM StockLedger WHERE StockTrnid=" & CInt(Me.TxtBillNo.ValueText) & " AND UPPER(TrnType) = 'PURCHASE'", Trn)
            Conn.ExecuteQry("DELETE FROM PurchaseMaster WHERE StockTrnid=" & CInt(Me.TxtBillNo.ValueText), Trn)
            Trn.Commit()
            BtnNew_Click(Nothing, Nothing)
        Catch SqlEx As SqlException
            MsgBox("You Cann't delete this record" & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "This recdord is used in another record " & Chr(13) & Chr(10) & "If you want to delete this record frist delete all depanded records", MsgBoxStyle.Information)
            ' Trn.Connection becomes Nothing once a transaction has completed, so this check
            ' avoids rolling back after Commit, for example if BtnNew_Click throws.
            If Trn.Connection IsNot Nothing Then Trn.Rollback()
        Catch ex As Exception
            If Trn.Connection IsNot Nothing Then Trn.Rollback()
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Narrows CmbLedger to the ledgers of the chosen trade type through the DefaultView RowFilter.
    ''' DataTable comparisons ignore case by default, so 'bank' matches BANK. Any other trade type
    ''' leaves the previous filter in place.
    ''' </summary>
    Private Sub CmbTrType_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbTrType.Validated
        Select Case Me.CmbTrType.Text.ToUpper
            Case "CASH"
                CType(Me.CmbLedger.DataSource, DataTable).DefaultView.RowFilter = "Type='cash'"
            Case "BANK"
                CType(Me.CmbLedger.DataSource, DataTable).DefaultView.RowFilter = "Type='bank'"
            Case "CREDIT"
                CType(Me.CmbLedger.DataSource, DataTable).DefaultView.RowFilter = "Type='Sundry Creditors'"
        End Select
    End Sub
    ''' <summary>
    ''' When a part name or part number cell starts editing, that cell's own list is rebuilt from a
    ''' copy of the parts table. The copy is filtered by the row's model and group and excludes
    ''' parts picked on other rows. For example, model 5, group 2 and other rows holding parts 7 and
    ''' 9 give "ModelID=5 AND PartGroupID=2 AND PartID NOT IN (7,9,0)".
    ''' </summary>
    Private Sub DgSaleItem_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DgPurchaseItem.CellBeginEdit
        Dim RowFltr As String = ""
        Dim strRID, UnigF As String
        strRID = ""
        UnigF = ""
        ' Working on a copy means the filter changes only this cell's list, not the column-wide
        ' DataSource that CellEndEdit searches.
        Dim DtFilterPart As DataView = CType(Me.colPartName.DataSource, DataTable).Copy.DefaultView
        If e.ColumnIndex = colPartName.Index Or e.ColumnIndex = colPartNo.Index Then
            ' The colModel and colPartGroup cells are checked for a value, and the IDs are read
            ' from columns 0 and 1.
            If Utility.ReplaceDBNullTO(Me.DgPurchaseItem.Item(colModel.Index, e.RowIndex).Value, Nothing) IsNot Nothing Then RowFltr = "ModelID=" & Me.DgPurchaseItem.Item(0, e.RowIndex).Value
            If Utility.ReplaceDBNullTO(Me.DgPurchaseItem.Item(colPartGroup.Index, e.RowIndex).Value, Nothing) IsNot Nothing Then RowFltr = RowFltr & IIf(RowFltr <> "", " AND ", "") & "PartGroupID=" & Me.DgPurchaseItem.Item(1, e.RowIndex).Value
            ' PartIDs are collected from the colPartName cells, because that column stores the
            ' PartID as its value.
            UnigF = RemoveDuplicate(CType(Me.DgPurchaseItem.DataSource, DataTable).DefaultView, Me.DgPurchaseItem, "PartID", Me.colPartName.Index)
            DtFilterPart.RowFilter = RowFltr & IIf(UnigF.Trim <> "" And RowFltr.Trim <> "", " AND ", "") & UnigF
            Utility.FillCombo(CType(Me.DgPurchaseItem(e.ColumnIndex, e.RowIndex), DataGridViewComboBoxCell), DtFilterPart)
        End If


    End Sub

    ''' <summary>
    ''' Having a handler stops the grid from showing its default error dialog when a cell value is
    ''' missing from its combo list.
    ''' </summary>
    Private Sub DgSaleItem_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DgPurchaseItem.DataError
        e.Cancel = False
    End Sub
    ''' <summary>
    ''' Adds a row with VatLedgerID, VatRate, Rate, FinalAmount and PlaneAmount set to 0, so that
    ''' sums and the VatLedgerID&lt;&gt;0 check in BtnSave see numbers, then puts the cursor in the
    ''' first cell of the last row.
    ''' </summary>
    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        Dim Tab As DataTable = DgPurchaseItem.DataSource
        Dim row As DataRow = Tab.NewRow()
        row.Item("VatLedgerID") = 0
        row.Item("VatRate") = 0
        row.Item("Rate") = 0
        row.Item("FinalAmount") = 0
        row.Item("PlaneAmount") = 0
        Tab.Rows.Add(row)
        With Me.DgPurchaseItem
            .Focus()
            .CurrentCell = .Item(0, .Rows.Count - 1)
        End With
    End Sub
    ''' <summary>
    ''' Row.Delete marks a stored row Deleted, which BtnSave skips, and removes a row that was only
    ''' added.
    ''' </summary>
    Private Sub BtnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemove.Click
        If Me.DgPurchaseItem.CurrentRow Is Nothing Then Exit Sub
        CType(Me.DgPurchaseItem.CurrentRow.DataBoundItem, DataRowView).Row.Delete()
    End Sub
    ''' <summary>
    ''' Delete clears the model cell. On the tax ledger cell, Delete zeroes the ledger, rate and tax
    ''' amount and rebuilds the tax grid. F3 opens the part picker for the current row.
    ''' </summary>
    Private Sub DgPurchaseItem_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgPurchaseItem.KeyUp
        If Me.DgPurchaseItem.CurrentCell Is Nothing Then
        ElseIf Me.DgPurchaseItem.CurrentCell.ColumnIndex = colModel.Index And e.KeyCode = Keys.Delete Then
            Me.DgPurchaseItem.CurrentCell.Value = DBNull.Value
        ElseIf Me.DgPurchaseItem.CurrentCell.ColumnIndex = colTaxLedger.Index And e.KeyCode = Keys.Delete Then
            Me.DgPurchaseItem.CurrentCell.Value = 0
            Me.DgPurchaseItem.Item(colTaxRate.Index, Me.DgPurchaseItem.CurrentRow.Index).Value = 0
            Me.DgPurchaseItem.Item(colTaxAmount.Index, Me.DgPurchaseItem.CurrentRow.Index).Value = 0
            CType(Me.DgSaleTax.DataSource, DataTable).Rows.Clear()
            ' DgSaleTax is rebound to the table SummerisedTable builds from the item rows'
            ' VatAmount and VatLedgerID columns, with SumType.Sum.
            DgSaleTax.DataSource = SummerisedTable(CType(Me.DgPurchaseItem.DataSource, DataTable), CType(Me.DgPurchaseItem.DataSource, DataTable).Columns("VatAmount"), CType(Me.DgPurchaseItem.DataSource, DataTable).Columns("VatLedgerID"), SumType.Sum, "")
        End If
        If e.KeyCode = Keys.F3 AndAlso Me.DgPurchaseItem.CurrentCell IsNot Nothing Then ShowPartList(Me.DgPurchaseItem.CurrentCell.RowIndex)
    End Sub
    ''' <summary>
    ''' Clears the edited cell's error, then acts by column. For a part number or name it looks up
    ''' the PartID and copies the unit, last sale rate and part number. For a tax ledger it fetches
    ''' the rate and recalculates. For qty, final rate or tax rate it recalculates and refreshes the
    ''' tax grid. An edit ended with Enter then moves to the next cell.
    ''' </summary>
    Private Sub DgSaleItem_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgPurchaseItem.CellEndEdit
        Dim DtFilterPart As DataView
        Dim ColId, RowId, Rfind, TaxRfind As Integer
        Me.DgPurchaseItem.Item(e.ColumnIndex, e.RowIndex).ErrorText = ""
        Select Case e.ColumnIndex
            Case Me.colPartNo.Index
                DtFilterPart = CType(Me.colPartNo.DataSource, DataTable).Copy.DefaultView
                DtFilterPart.Sort = "PartID"
                ' The cell value is a PartID, so the copy sorted by PartID finds it; for example,
                ' value 42 returns the index of the row with PartID 42, or -1 if there is none.
                Rfind = DtFilterPart.Find(Me.DgPurchaseItem.Item(e.ColumnIndex, e.RowIndex).Value)
                If Rfind <> -1 Then
                    Me.DgPurchaseItem.Item(Me.colPartName.Index, e.RowIndex).Value = DtFilterPart.Item(Rfind).Item("PartID")
                    Me.DgPurchaseItem.Item(Me.colUnit.Index, e.RowIndex).Value = DtFilterPart.Item(Rfind).Item("ShortName")
                    ' Copying LastSaleRate into Rate does not recalculate amounts; the amounts
                    ' change after Qty, Final Rate or Tax Rate is edited.
                    Me.DgPurchaseItem.Item(Me.colRate.Index, e.RowIndex).Value = DtFilterPart.Item(Rfind).Item("LastSaleRate")
                    Me.DgPurchaseItem.Item(Me.colPartNo.Index, e.RowIndex).Value = DtFilterPart.Item(Rfind).Item("PartNo")
                Else
                End If
                DtFilterPart.Sort = ""
            Case Me.colPartName.Index
                DtFilterPart = CType(Me.colPartName.DataSource, DataTable).Copy.DefaultView
                DtFilterPart.Sort = "PartID"
                Rfind = DtFilterPart.Find(Me.DgPurchaseItem.Item(e.ColumnIndex, e.RowIndex).Value)
                If Rfind <> -1 Then
                    Me.DgPurchaseItem.Item(Me.colPartNo.Index, e.RowIndex).Value = DtFilterPart.Item(Rfind).Item("PartNo")
                    Me.DgPurchaseItem.Item(Me.colUnit.Index, e.RowIndex).Value = DtFilterPart.Item(Rfind).Item("ShortName")
                    Me.DgPurchaseItem.Item(Me.colRate.Index, e.RowIndex).Value = DtFilterPart.Item(Rfind).Item("LastSaleRate")
                End If
                DtFilterPart.Sort = ""
            Case Me.colTaxLedger.Index
                DtFilterPart = CType(Me.colTaxLedger.DataSource, DataTable).Copy.DefaultView
                DtFilterPart.Sort = "LedgerID"
                ' Looks the chosen ledger up in the colTaxLedger list to copy its TaxRate into the
                ' row before recalculating.
                TaxRfind = DtFilterPart.Find(Me.DgPurchaseItem.Item(e.ColumnIndex, e.RowIndex).Value)
                If TaxRfind <> -1 Then
                    Me.DgPurchaseItem.Item(Me.colTaxRate.Index, e.RowIndex).Value = DtFilterPart.Item(TaxRfind).Item("TaxRate")
                    MakeCalcution(e.RowIndex)
                    DgSaleTax.DataSource = SummerisedTable(CType(Me.DgPurchaseItem.DataSource, DataTable), CType(Me.DgPurchaseItem.DataSource, DataTable).Columns("VatAmount"), CType(Me.DgPurchaseItem.DataSource, DataTable).Columns("VatLedgerID"), SumType.Sum, "")
                End If
                DtFilterPart.Sort = ""
            ' The column is saved so the current cell can be put back on the edited cell after the
            ' tax grid is rebound and focus moves.
            Case Me.colFinalRate.Index, Me.colTaxRate.Index, Me.colQty.Index
                ColId = e.ColumnIndex
                MakeCalcution(e.RowIndex)
                CType(Me.DgSaleTax.DataSource, DataTable).Rows.Clear()
                DgSaleTax.DataSource = SummerisedTable(CType(Me.DgPurchaseItem.DataSource, DataTable), CType(Me.DgPurchaseItem.DataSource, DataTable).Columns("VatAmount"), CType(Me.DgPurchaseItem.DataSource, DataTable).Columns("VatLedgerID"), SumType.Sum, "")
                With Me.DgPurchaseItem
                    .Focus()
                    .CurrentCell = Me.DgPurchaseItem(ColId, e.RowIndex)
                End With
        End Select
        If UserKey = Chr(13) Then
            ColIncrementPurchase()
        End If
        UserKey = Chr(0)
    End Sub
    ''' <summary>
    ''' A tax rate above 100 is refused and the cell stays in edit. Text that does not parse leaves
    ''' IntVal at 0 and is accepted; for example, "105" is refused and "abc" passes this check.
    ''' </summary>
    Private Sub DgSaleItem_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DgPurchaseItem.CellValidating
        If e.ColumnIndex = colTaxRate.Index Then
            Dim IntVal As Double
            Double.TryParse(e.FormattedValue.ToString, IntVal)
            e.Cancel = IntVal > 100
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Builds "Field NOT IN (v1,v2,...,0)" from the non-empty values in column intColId on every
    ''' row except the current one. An intColId of 0 means the current cell's column. Grd.CurrentRow
    ''' must not be Nothing.
    ''' </summary>
    Private Function RemoveDuplicate(ByVal sView As DataView, ByVal Grd As DataGridView, ByVal strFieldName As String, Optional ByVal intColId As Integer = 0) As String
        If intColId = 0 Then intColId = Grd.CurrentCell.ColumnIndex
        Dim strNotInClause As String = "("
        Try
            For vRowIndex As Integer = 0 To Grd.Rows.Count - 1
                If Not Grd.CurrentRow.Index = vRowIndex And Not IsDBNull(Utility.ReplaceNothingTO(Grd.Item(intColId, vRowIndex).Value, DBNull.Value)) Then
                    strNotInClause = strNotInClause & Grd.Item(intColId, vRowIndex).Value.ToString & ","
                End If
            Next
            strNotInClause = strNotInClause & "0)"
            ' With no values the clause is "(0)", exactly 3 characters, so an empty string is
            ' returned. Values 7 and 9 give "(7,9,0)", which is longer and yields a clause.
            If strNotInClause.Length > 3 Then
                Return strFieldName & " NOT IN " & strNotInClause
            Else
                Return ""
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Builds a new SqlCommand with its text and typed, named parameters for the name given,
    ''' matched without regard to case; an unknown name returns an empty command. Callers must set
    ''' Connection and Transaction.
    ''' </summary>
    Private Function GetCommand(ByVal StrCommand As String) As SqlCommand
        Dim Cmd As New SqlCommand
        Select Case StrCommand.ToUpper
            Case UCase("INS_PurchaseMaster")
                Cmd.CommandType = CommandType.Text
                Cmd.CommandText = "INSERT INTO PurchaseMaster (StockTrnid, SupplierLadgerID, SupplierName, PostingLedgerID, BillNo, BillDate, TrnType, TotalAmount, TotalTax, TotalDiscount, FinalAmount,VoucherID,YearID,Remark) VALUES (@StockTrnid,@SupplierLadgerID,@SupplierName,@PostingLedgerID,@BillNo,@BillDate,@TrnType,@TotalAmount, @TotalTax,@TotalDiscount,@FinalAmount,@VoucherID,@YearID,@Remark)"
                Cmd.Parameters.Add("@StockTrnid", SqlDbType.Int)
                Cmd.Parameters.Add("@SupplierLadgerID", SqlDbType.Int)
                Cmd.Parameters.Add("@SupplierName", SqlDbType.NVarChar, 100)
                Cmd.Parameters.Add("@PostingLedgerID", SqlDbType.Int)
                Cmd.Parameters.Add("@BillNo", SqlDbType.NVarChar, 20)
                Cmd.Parameters.Add("@BillDate", SqlDbType.DateTime)
                Cmd.Parameters.Add("@TrnType", SqlDbType.NVarChar, 10)
                ' The total parameters start as DBNull, so any that Utility.GetData does not fill
                ' are saved as NULL.
                Cmd.Parameters.Add("@TotalAmount", SqlDbType.Float).Value = DBNull.Value
                Cmd.Parameters.Add("@TotalTax", SqlDbType.Float).Value = DBNull.Value
                Cmd.Parameters.Add("@TotalDiscount", SqlDbType.Float).Value = DBNull.Value
                Cmd.Parameters.Add("@FinalAmount", SqlDbType.Float).Value = DBNull.Value
                Cmd.Parameters.Add("@VoucherID", SqlDbType.Int)
                Cmd.Parameters.Add("@YearID", SqlDbType.Int)
                Cmd.Parameters.Add("@Remark", SqlDbType.NText)
            Case UCase("Upd_PurchaseMaster")
                Cmd.CommandType = CommandType.Text
                Cmd.CommandText = "UPDATE PurchaseMaster SET SupplierLadgerID = @SupplierLadgerID, SupplierName = @SupplierName, PostingLedgerID = @PostingLedgerID,BillNo = @BillNo, BillDate = @BillDate, TrnType = @TrnType, TotalAmount = @TotalAmount, TotalTax = @TotalTax, TotalDiscount = @TotalDiscount, FinalAmount = @FinalAmount,VoucherID=@VoucherID, YearID = @YearID, Remark = @Remark WHERE StockTrnid = @StockTrnid"
                Cmd.Parameters.Add("@StockTrnid", SqlDbType.Int)
                Cmd.Parameters.Add("@SupplierLadgerID", SqlDbType.Int)
                Cmd.Parameters.Add("@SupplierName", SqlDbType.NVarChar, 100)
                Cmd.Parameters.Add("@PostingLedgerID", SqlDbType.Int)
                Cmd.Parameters.Add("@BillNo", SqlDbType.NVarChar, 20)
                Cmd.Parameters.Add("@BillDate", SqlDbType.DateTime)
                Cmd.Parameters.Add("@TrnType", SqlDbType.NVarChar, 10)
                Cmd.Parameters.Add("@TotalAmount", SqlDbType.Float).Value = DBNull.Value
                Cmd.Parameters.Add("@TotalTax", SqlDbType.Float).Value = DBNull.Value
                Cmd.Parameters.Add("@TotalDiscount", SqlDbType.Float).Value = DBNull.Value
                Cmd.Parameters.Add("@FinalAmount", SqlDbType.Float).Value = DBNull.Value
                Cmd.Parameters.Add("@VoucherID", SqlDbType.Int)
                Cmd.Parameters.Add("@YearID", SqlDbType.Int)
                Cmd.Parameters.Add("@Remark", SqlDbType.NText)
            Case UCase("INS_StockLedger")
                Cmd.CommandText = "INSERT INTO StockLedger (StockTrnid, TrnType, PartID, TrDate, InwardQty, Rate, VatLedgerID, VatRate, VatAmount, FinalRate, FinalAmount,YearID) VALUES (@StockTrnid,@TrnType,@PartID,@TrDate,@InwardQty,@Rate,@VatLedgerID,@VatRate,@VatAmount,@FinalRate,@FinalAmount,@YearID)"
                Cmd.Parameters.Add("@StockTrnid", SqlDbType.Int)
                ' Every stock line inserted by this form gets TrnType PURCHASE; BtnDelete deletes
                ' only rows of that type.
                Cmd.Parameters.Add("@TrnType", SqlDbType.NVarChar, 10).Value = "PURCHASE"
                Cmd.Parameters.Add("@PartID", SqlDbType.Int)
                Cmd.Parameters.Add("@TrDate", SqlDbType.DateTime)
                Cmd.Parameters.Add("@InwardQty", SqlDbType.Float)
                Cmd.Parameters.Add("@Rate", SqlDbType.Float)
                Cmd.Parameters.Add("@VatLedgerID", SqlDbType.Int)
                Cmd.Parameters.Add("@VatRate", SqlDbType.Float)
                Cmd.Parameters.Add("@VatAmount", SqlDbType.Float)
                Cmd.Parameters.Add("@FinalRate", SqlDbType.Float)
                Cmd.Parameters.Add("@FinalAmount", SqlDbType.Float)
                Cmd.Parameters.Add("@YearID", SqlDbType.Int)
            Case UCase("INS_AccountVoucher")
                Cmd.CommandText = "INSERT INTO AccountVoucher (VoucherID, VoucherNo, VoucherDate, VoucherType, Narration, ChequeNo, ReconciliationDate, RefranceID, SourceType, YearID) VALUES (@VoucherID,@VoucherNo,@VoucherDate,@VoucherType,@Narration,@ChequeNo,@ReconciliationDate,@RefranceID,@SourceType,@YearID)"
                Cmd.Parameters.Add("@VoucherID", SqlDbType.Int)
                Cmd.Parameters.Add("@VoucherNo", SqlDbType.NVarChar, 10)
                Cmd.Parameters.Add("@VoucherDate", SqlDbType.DateTime)
                Cmd.Parameters.Add("@VoucherType", SqlDbType.NVarChar, 10)
                Cmd.Parameters.Add("@Narration", SqlDbType.NVarChar, 250)
                Cmd.Parameters.Add("@ChequeNo", SqlDbType.NVarChar, 20)
                Cmd.Parameters.Add("@ReconciliationDate", SqlDbType.DateTime)
                Cmd.Parameters.Add("@RefranceID", SqlDbType.Int)
                Cmd.Parameters.Add("@SourceType", SqlDbType.NVarChar, 10)
                Cmd.Parameters.Add("@YearID", SqlDbType.Int)
            Case UCase("UPD_AccountVoucher")
                ' VoucherNo is not in the SET list, so editing a bill keeps its voucher number.
                Cmd.CommandText = "UPDATE AccountVoucher SET VoucherDate = @VoucherDate,VoucherType = @VoucherType,Narration = @Narration, ChequeNo = @ChequeNo,ReconciliationDate = @ReconciliationDate,RefranceID = @RefranceID,SourceType = @SourceType, YearID = @YearID WHERE VoucherID = @VoucherID"
                Cmd.Parameters.Add("@VoucherID", SqlDbType.Int)
                Cmd.Parameters.Add("@VoucherDate", SqlDbType.DateTime)
                Cmd.Parameters.Add("@VoucherType", SqlDbType.NVarChar, 10)
                Cmd.Parameters.Add("@Narration", SqlDbType.NVarChar, 250)
                Cmd.Parameters.Add("@ChequeNo", SqlDbType.NVarChar, 20)
                Cmd.Parameters.Add("@ReconciliationDate", SqlDbType.DateTime)
                Cmd.Parameters.Add("@RefranceID", SqlDbType.Int)
                Cmd.Parameters.Add("@SourceType", SqlDbType.NVarChar, 10)
                Cmd.Parameters.Add("@YearID", SqlDbType.Int)
            Case UCase("INS_AccountVoucherDet")
                ' VoucherDetID is a running number that BtnSave supplies, starting at 1 for each
                ' voucher.
                Cmd.CommandText = "INSERT INTO AccountVoucherDet (VoucherDetID, VoucherID, LedgerID, DrAmount, CrAmount) VALUES (@VoucherDetID,@VoucherID,@LedgerID,@DrAmount,@CrAmount)"
                Cmd.Parameters.Add("@VoucherDetID", SqlDbType.Int)
                Cmd.Parameters.Add("@VoucherID", SqlDbType.Int)
                Cmd.Parameters.Add("@LedgerID", SqlDbType.Int)
                Cmd.Parameters.Add("@DrAmount", SqlDbType.Float)
                Cmd.Parameters.Add("@CrAmount", SqlDbType.Float)

        End Select
        Return Cmd
    End Function


    ''' <summary>
    ''' Loads the bill whose StockTrnid is in TxtBillNo.ValueText. Two SELECTs run as one batch into
    ''' DSSales: table 0 is the header and table 1 is the lines, with PlaneAmount computed as Rate *
    ''' InwardQty. The header fills both panels, the lines are merged into the grid table, and the
    ''' tax grid and totals are rebuilt. CInt makes the ID numeric before it is put into the SQL
    ''' text.
    ''' </summary>
    Private Sub DisplayRecord()
        Dim DSSales As New DataSet
        Dim Qry1, Qry2 As String
        Qry1 = "SELECT StockTrnid, SupplierLadgerID, SupplierName, PostingLedgerID, BillNo, BillDate, TrnType, TotalAmount, TotalTax, TotalDiscount, FinalAmount, VoucherID, YearID, Remark FROM PurchaseMaster WHERE StockTrnid=" & CInt(Me.TxtBillNo.ValueText).ToString & ";"
        Qry2 = "SELECT StockTrnid, TrnType, StockLedger.PartID, InwardQty, Rate, VatLedgerID, VatRate, VatAmount, FinalRate, FinalAmount,Rate * InwardQty AS PlaneAmount, YearID, PartGroupID, ModelID, PartNo, ShortName FROM StockLedger INNER JOIN PartMaster ON StockLedger.PartID = PartMaster.PartID INNER JOIN UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID WHERE StockTrnid=" & CInt(Me.TxtBillNo.ValueText).ToString & ";"
        Conn.ReturnDataSet(Qry1 & vbCrLf & Qry2, DSSales, "Sales")
        ' The trade-type filter is cleared so the saved ledger is in the list whatever trade type
        ' was last chosen, before DisplayData sets it.
        CType(Me.CmbLedger.DataSource, DataTable).DefaultView.RowFilter = ""
        Utility.DisplayData(Me.PnlSale1, DSSales.Tables(0))
        Utility.DisplayData(Me.PnlSale2, DSSales.Tables(0))
        CType(Me.DgPurchaseItem.DataSource, DataTable).Rows.Clear()
        ' Rows are merged into the existing bound table so the grid keeps its binding;
        ' MissingSchemaAction.Ignore drops columns such as TrnType and YearID that the grid table
        ' lacks.
        CType(Me.DgPurchaseItem.DataSource, DataTable).Merge(DSSales.Tables(1), True, MissingSchemaAction.Ignore)
        CType(Me.DgSaleTax.DataSource, DataTable).Rows.Clear()
        DgSaleTax.DataSource = SummerisedTable(CType(Me.DgPurchaseItem.DataSource, DataTable), CType(Me.DgPurchaseItem.DataSource, DataTable).Columns("VatAmount"), CType(Me.DgPurchaseItem.DataSource, DataTable).Columns("VatLedgerID"), SumType.Sum, "")
        ShowPartTotals()
    End Sub

    ''' <summary>
    ''' Rounds tax rate, final rate and qty to two places and writes them back. It then sets the tax
    ''' to final rate × qty × tax rate / 100, PlaneAmount to final rate × qty, and FinalAmount to
    ''' their sum. For example, rate 100, qty 3 and tax 18 give tax 54, plain 300 and final 354. The
    ''' arithmetic is in Single, and errors are shown through On Error.
    ''' </summary>
    Private Sub MakeCalcution(ByVal RowIndex As Integer)
        On Error GoTo L0
        Dim NetTotal, Plane, Rate, Qty, PlaneRate, vTaxAmount, TaxRate As Single
        With Me.DgPurchaseItem
            TaxRate = Math.Round(Utility.ReplaceDBNullTO(.Item(colTaxRate.Index, RowIndex).Value, 0), 2)
            .Item(colTaxRate.Index, RowIndex).Value = TaxRate
            Rate = Math.Round(Utility.ReplaceDBNullTO(.Item(colFinalRate.Index, RowIndex).Value, 0), 2)
            .Item(colFinalRate.Index, RowIndex).Value = Rate
            Qty = Math.Round(Utility.ReplaceDBNullTO(.Item(colQty.Name, RowIndex).Value, 0), 2)
            .Item(colQty.Index, RowIndex).Value = Qty
            ' Re-reads the final rate after the rounded value has been written back, so PlaneRate
            ' equals Rate.
            PlaneRate = CSng(Utility.ReplaceDBNullTO(.Item(colFinalRate.Index, RowIndex).Value, 0))
            vTaxAmount = PlaneRate * Qty * TaxRate / 100
            .Item(colTaxAmount.Index, RowIndex).Value = Math.Round(vTaxAmount, 2)
            Plane = PlaneRate * Qty
            .Item(colPlaneAmount.Index, RowIndex).Value = Math.Round(Plane, 2)
            NetTotal = Rate * Qty + vTaxAmount
            .Item(colFinalAmount.Index, RowIndex).Value = Math.Round(NetTotal, 2)
            ShowPartTotals()
        End With
        Exit Sub
L0:
        MsgBox(Err.Description)
    End Sub

    Private Sub DgSaleTax_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DgSaleTax.DataError

    End Sub

    ''' <summary>
    ''' After the part master dialog closes, only the part name list is refilled with the full parts
    ''' query.
    ''' </summary>
    Private Sub mnuNewPart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewPart.Click
        FrmPartMaster.ShowDialog(Me)
        Dim Qry As String = "SELECT PartID,PartName, PartMaster.PartGroupID, PartMaster.ModelID, PartMaster.PartNo, ShortName, ModelName, PartGroupName,LastSaleRate,UnitMaster.ShortName FROM PartMaster INNER JOIN PartGroup ON PartMaster.PartGroupID = PartGroup.PartGroupID INNER JOIN UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID LEFT OUTER JOIN Model ON PartMaster.ModelID = Model.ModelID"
        Utility.FillCombo(Me.colPartName, Qry, "Part")
    End Sub
    Private Sub DgSaleItem_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DgPurchaseItem.MouseClick
        If e.Button = System.Windows.Forms.MouseButtons.Right Then Me.MnuPopUp.Show()
    End Sub
    ''' <summary>
    ''' Reapplies the trade-type filter each time the ledger combo gets focus.
    ''' </summary>
    Private Sub CmbLedger_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbLedger.Enter
        CmbTrType_Validated(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' F3 opens the ledger master only when its menu item in FrmMDI is enabled, then refills the
    ''' list; F5 only refills it.
    ''' </summary>
    Private Sub CmbLedger_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbLedger.KeyUp
        If e.KeyCode = Keys.F3 And FrmMDI.mnuM_LedgerMaster.Enabled Then
            FrmAccountLedger.ShowDialog(Me)
            Utility.FillCombo(CmbLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER(LedgerGroup.[Type]) IN ('SUNDRY CREDITORS','CASH','BANK')", "Ledger")
        ElseIf e.KeyCode = Keys.F5 Then
            Utility.FillCombo(CmbLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER(LedgerGroup.[Type]) IN ('SUNDRY CREDITORS','CASH','BANK')", "Ledger")
        End If
    End Sub
    Private Sub cmbSalesLedger_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbSalesLedger.KeyUp
        If e.KeyCode = Keys.F3 And FrmMDI.mnuM_LedgerMaster.Enabled Then
            FrmAccountLedger.ShowDialog(Me)
            Utility.FillCombo(Me.cmbSalesLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER([Type]) = 'PURCHASE' AND Ledger.LedgerType<>'TAX'", "Ledger")
        ElseIf e.KeyCode = Keys.F5 Then
            Utility.FillCombo(Me.cmbSalesLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER([Type]) = 'PURCHASE' AND Ledger.LedgerType<>'TAX'", "Ledger")
        End If
    End Sub
    Private Sub CmbLedger_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbLedger.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Only in ADD mode is the ledger name copied into TxtLedgerName.Text; its ValueText carries
    ''' the VoucherID at save.
    ''' </summary>
    Private Sub CmbLedger_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbLedger.Validated
        If Me.LblMode.Text = "ADD" Then Me.TxtLedgerName.Text = Me.CmbLedger.Text
    End Sub
    Private Sub LblMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblMode.Click

    End Sub
    ''' <summary>
    ''' Delete is enabled in any mode other than ADD.
    ''' </summary>
    Private Sub LblMode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblMode.TextChanged
        Me.BtnDelete.Enabled = IIf(Me.LblMode.Text = "ADD", False, True)
    End Sub
    Private Sub DgPurchaseItem_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgPurchaseItem.CellContentClick

    End Sub
    ''' <summary>
    ''' Enter on a combo column (0 to 3 or 7) opens the list, as F4 would, and on other columns
    ''' starts editing, as F2 would. The key is kept for CellEndEdit.
    ''' </summary>
    Private Sub DgPurchaseItem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DgPurchaseItem.KeyPress
        ' BeginEdit returns False when editing cannot start, so the ComboBox cast runs only when
        ' an editing control exists; other errors, such as no current cell, go to a message box.
        Try
            UserKey = e.KeyChar
            With DgPurchaseItem
                If UserKey = Chr(13) Then
                    If .CurrentCell.ColumnIndex = 0 Or .CurrentCell.ColumnIndex = 1 Or .CurrentCell.ColumnIndex = 2 Or .CurrentCell.ColumnIndex = 3 Or .CurrentCell.ColumnIndex = 7 Then
                        If .BeginEdit(True) Then DirectCast(.EditingControl, System.Windows.Forms.ComboBox).DroppedDown = True
                    Else
                        .BeginEdit(True)
                    End If
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Moves the current cell after an Enter-ended edit. ColInc starts at 1 and grows for each
    ''' hidden column found from the current column on, stopping at the first visible one, so from a
    ''' visible cell it stays 1. Column 4 jumps to 6. Column 8 on the last row appends a zeroed row
    ''' and goes to its column 0. Otherwise the cell moves by ColInc unless that lands on 9; for
    ''' example, column 8 on an earlier row stays put.
    ''' </summary>
    Private Sub ColIncrementPurchase()
        Try
            Dim ColInc As Integer = 1, intCol As Integer
            With Me.DgPurchaseItem
                For intCol = .CurrentCell.ColumnIndex To .Columns.Count - 1
                    If .Columns(intCol).Visible Then Exit For
                    ColInc = ColInc + 1
                Next
                If .CurrentCell.ColumnIndex = 4 Then
                    .CurrentCell = DgPurchaseItem(6, .CurrentCell.RowIndex)
                ElseIf .CurrentCell.ColumnIndex = 8 And .CurrentCell.RowIndex = .Rows.Count - 1 Then
                    Dim Tab As DataTable = DgPurchaseItem.DataSource
                    Dim row As DataRow = Tab.NewRow()
                    row.Item("VatLedgerID") = 0
                    row.Item("VatRate") = 0
                    row.Item("Rate") = 0
                    row.Item("FinalAmount") = 0
                    row.Item("PlaneAmount") = 0
                    Tab.Rows.Add(row)
                    .CurrentCell = DgPurchaseItem(0, .Rows.Count - 1)
                ElseIf .CurrentCell.ColumnIndex + ColInc <> 9 Then
                    .CurrentCell = DgPurchaseItem(.CurrentCell.ColumnIndex + ColInc, .CurrentCell.RowIndex)
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists the parts whose group and model equal the row's column 1 and column 0 values, using 0
    ''' when a cell is empty; parts whose ModelID is NULL never match. The chosen PartID goes to
    ''' column 3, PartNo to column 2, and the unit and last sale rate are copied as well.
    ''' </summary>
    Private Sub ShowPartList(ByVal Rowno As Integer)
        Dim ModelId, PartGroupID As Long
        Dim DtAllParts As New DataTable
        PartGroupID = Utility.ReplaceDBNullTO(Me.DgPurchaseItem.Item(1, Rowno).Value, 0)
        ModelId = Utility.ReplaceDBNullTO(Me.DgPurchaseItem.Item(0, Rowno).Value, 0)
        Dim Qry As String
        Qry = " SELECT PartMaster.PartID, PartMaster.PartGroupID, PartMaster.ModelID,   " & _
        "PartMaster.UnitID, UnitMaster.ShortName,  " & _
        "PartMaster.LastSaleRate, PartMaster.PartNo, PartMaster.PartName " & _
        "FROM PartMaster INNER JOIN  " & _
        "UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID  " & _
        "WHERE (PartMaster.PartGroupID = " & PartGroupID & ") AND (PartMaster.ModelID = " & ModelId & ") "
        ClsConnection.ReturnTable(Qry, DtAllParts, "")

        Dim FrmSrch As New FrmSearch(DtAllParts, "0,1,2,3,4,5")
        FrmSrch.ShowDialog()
        If FrmSrch.DialogResult = System.Windows.Forms.DialogResult.OK Then
            Me.DgPurchaseItem.Item(3, Rowno).Value = FrmSrch.FoundRow("PartID")
            Me.DgPurchaseItem.Item(2, Rowno).Value = FrmSrch.FoundRow("PartNo")
            Me.DgPurchaseItem.Item(Me.colUnit.Index, Rowno).Value = FrmSrch.FoundRow("ShortName")
            Me.DgPurchaseItem.Item(Me.colRate.Index, Rowno).Value = FrmSrch.FoundRow("LastSaleRate")
        End If
        FrmSrch.Dispose()
    End Sub


    ''' <summary>
    ''' Sums VatAmount and FinalAmount over the item table. Net is the FinalAmount sum, tax is the
    ''' VatAmount sum, and the total before tax is their difference; for example, 354 and 54 give
    ''' 300. BtnSave posts these text boxes to the voucher.
    ''' </summary>
    Private Sub ShowPartTotals()
        Dim FinalTotal, TaxAmount, PartAmount As Single
        FinalTotal = 0
        TaxAmount = 0
        PartAmount = 0
        TaxAmount = Math.Round(Utility.ReplaceDBNullTO(CType(DgPurchaseItem.DataSource, DataTable).Compute("SUM(VatAmount)", ""), 0), 2)
        PartAmount = Math.Round(Utility.ReplaceDBNullTO(CType(DgPurchaseItem.DataSource, DataTable).Compute("SUM(FinalAmount)", ""), 0), 2)
        FinalTotal = PartAmount - TaxAmount
        Me.TxtTotalAmt.Text = FinalTotal
        Me.TxtTotalTax.Text = TaxAmount
        Me.TxtNetAmt.Text = PartAmount
    End Sub

End Class
