' A sales bill entry form: header fields in two panels, an item grid bound to DtShowPart, and a
' tax grid that sums VatAmount per VatLedgerID. Cell edits look up part details, recompute the row
' in MakeCalcution and refresh the totals through ShowPartTotals and the tax summary.
' BtnSave_Click writes the SalesMaster row, replaces the bill's StockLedger lines and writes an
' AccountVoucher with its detail lines, all in one transaction, using commands built by
' GetCommand. LblMode holds the shared ADD or EDIT state: BtnNew_Click sets ADD, while Browse
' (through DisplayRecord) and a successful save set EDIT. BtnDelete_Click removes the voucher, the
' sale stock lines and the master together.
#Region " Imports "
Imports Fresh.Windows.Controls
Imports System.Data
Imports System.Data.SqlClient
#End Region

Public Class FrmSales
#Region " Global Decleration "
    ''' <summary>
    ''' Rights row for this form, fetched by GetUserRights in Load using the form's Name.
    ''' </summary>
    Private UserRights As DataRow
    ''' <summary>
    ''' Conn provides numbering, table and data set loads, and queries run inside a transaction.
    ''' Utility fills combos, clears panels, validates and replaces null values.
    ''' </summary>
    Private Conn As New ClsConnection
    Private Utility As New ClsUtility


    Private DtPartyLedger As DataTable
    Private DtSaleLedger As DataTable
    Private DtModel As DataTable
    Private DtPartGroup As DataTable
    Private DtPart As DataTable
    Private DtTax As DataTable
    Private DtShowTax As DataTable
    ''' <summary>
    ''' DtShowPart backs the item grid for the life of the form. DtShowTax is only the tax grid's
    ''' first source, because each later recalculation rebinds that grid to a new summary table.
    ''' </summary>
    Private DtShowPart As DataTable


    Private intVoucherID As Integer
    ''' <summary>
    ''' Last character typed in the item grid. KeyPress sets it and CellEndEdit reads it and then
    ''' resets it, so Enter moves to the next cell only when Enter ended the edit.
    ''' </summary>
    Private UserKey As Char
#End Region
    ''' <summary>
    ''' Reloads every ledger, part, model, group and tax list each time the form becomes active, so
    ''' records added on other forms appear without reopening this one. On a failure the message is
    ''' shown, and the lists filled before the failure keep their new contents.
    ''' </summary>
    Private Sub FrmSales_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            ' Customer-side ledgers are those whose group type is Sundry Debtors, Cash or Bank.
            ' Type is loaded so that CmbTrType_Validated can filter the list by it.
            Utility.FillCombo(CmbLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER(LedgerGroup.[Type]) IN ('SUNDRY DEBTORS','CASH','BANK')", "Ledger")
            ' Sales posting ledgers are SALE group ledgers that are not tax ledgers; the tax
            ' ledgers are loaded into the grid's own tax columns.
            Utility.FillCombo(cmbSalesLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER([Type]) = 'SALE' AND Ledger.LedgerType<>'TAX'", "Ledger")
            'Grid Fill
            Dim strPartQry As String = "SELECT PartID,PartName, PartMaster.PartGroupID, PartMaster.ModelID, PartMaster.PartNo, ShortName, ModelName, PartGroupName,LastSaleRate,UnitMaster.ShortName FROM PartMaster INNER JOIN PartGroup ON PartMaster.PartGroupID = PartGroup.PartGroupID INNER JOIN UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID LEFT OUTER JOIN Model ON PartMaster.ModelID = Model.ModelID"
            Utility.FillCombo(colPartName, strPartQry, "Part")

            ' Both part lists use the same joins and keep PartID as the first column. Only the
            ' second column differs, so one combo shows names and the other shows part numbers,
            ' and CellEndEdit can look up either list by PartID.
            Dim strPartNoQry As String = "SELECT PartID,PartNo, PartMaster.PartGroupID, PartMaster.ModelID, PartMaster.PartName, ShortName, ModelName, PartGroupName,LastSaleRate,UnitMaster.ShortName FROM PartMaster INNER JOIN PartGroup ON PartMaster.PartGroupID = PartGroup.PartGroupID INNER JOIN UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID LEFT OUTER JOIN Model ON PartMaster.ModelID = Model.ModelID"
            Utility.FillCombo(colPartNo, strPartNoQry, "PartNo")


            Utility.FillCombo(colModel, "SELECT ModelID,ModelName FROM Model", "Model")
            Utility.FillCombo(colPartGroup, "SELECT PartGroupID,PartGroupName FROM PartGroup", "PartGroup")
            Utility.FillCombo(colTaxLedger, "SELECT LedgerID,LedgerName,TaxRate FROM Ledger  INNER JOIN LedgerGroup ON Ledger.LedgerGroupID=LedgerGroup.LedgerGroupID WHERE UPPER(Ledger.LedgerType)='TAX' AND UPPER(LedgerGroup.Type)='SALE'", "TaxLedger")
            ' colTaxLedger needs TaxRate for CellEndEdit. colTaxName gets the same ledgers with
            ' the ID renamed to VatLedgerID, which is the column name used by the tax grid.
            Utility.FillCombo(colTaxName, "SELECT LedgerID AS VatLedgerID,LedgerName FROM Ledger  INNER JOIN LedgerGroup ON Ledger.LedgerGroupID=LedgerGroup.LedgerGroupID WHERE UPPER(Ledger.LedgerType)='TAX' AND UPPER(LedgerGroup.Type)='SALE'", "TaxLedger")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once when the form opens: it reads the rights, fills the lists, builds the two bound
    ''' tables and then starts a new bill. The tables must be bound first, because BtnNew_Click
    ''' clears their rows through the grids' DataSource.
    ''' </summary>
    Private Sub FrmSales_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Setting User Rights
        UserRights = GetUserRights(Me.Name)

        Utility.FillCombo(CmbLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER(LedgerGroup.[Type]) IN ('SUNDRY DEBTORS','CASH','BANK')", "Ledger")
        Utility.FillCombo(cmbSalesLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER([Type]) = 'SALE' AND Ledger.LedgerType<>'TAX'", "Ledger")
        'Grid Fill
        Dim strPartQry As String = "SELECT PartID,PartName, PartMaster.PartGroupID, PartMaster.ModelID, PartMaster.PartNo, ShortName, ModelName, PartGroupName,LastSaleRate,UnitMaster.ShortName FROM PartMaster INNER JOIN PartGroup ON PartMaster.PartGroupID = PartGroup.PartGroupID INNER JOIN UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID LEFT OUTER JOIN Model ON PartMaster.ModelID = Model.ModelID"
        Utility.FillCombo(colPartName, strPartQry, "Part")

        Dim strPartNoQry As String = "SELECT PartID,PartNo, PartMaster.PartGroupID, PartMaster.ModelID, PartMaster.PartName, ShortName, ModelName, PartGroupName,LastSaleRate,UnitMaster.ShortName FROM PartMaster INNER JOIN PartGroup ON PartMaster.PartGroupID = PartGroup.PartGroupID INNER JOIN UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID LEFT OUTER JOIN Model ON PartMaster.ModelID = Model.ModelID"
        Utility.FillCombo(colPartNo, strPartNoQry, "PartNo")



        Utility.FillCombo(colModel, "SELECT ModelID,ModelName FROM Model", "Model")
        Utility.FillCombo(colPartGroup, "SELECT PartGroupID,PartGroupName FROM PartGroup", "PartGroup")
        Utility.FillCombo(colTaxLedger, "SELECT LedgerID,LedgerName,TaxRate FROM Ledger  INNER JOIN LedgerGroup ON Ledger.LedgerGroupID=LedgerGroup.LedgerGroupID WHERE UPPER(Ledger.LedgerType)='TAX' AND UPPER(LedgerGroup.Type)='SALE'", "TaxLedger")
        Utility.FillCombo(colTaxName, "SELECT LedgerID AS VatLedgerID,LedgerName FROM Ledger  INNER JOIN LedgerGroup ON Ledger.LedgerGroupID=LedgerGroup.LedgerGroupID WHERE UPPER(Ledger.LedgerType)='TAX' AND UPPER(LedgerGroup.Type)='SALE'", "TaxLedger")

        'Grid Fill For Part
        Dim strShowPartQry As String = "SELECT StockTrnid, PartGroupID,ModelID,PartNo,StockLedger.PartID, OutwardQty, Rate, VatLedgerID, VatRate,VatAmount, FinalRate, FinalAmount, ModelID, ShortName FROM StockLedger INNER JOIN PartMaster ON StockLedger.PartID = PartMaster.PartID INNER JOIN UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID"
        ' DtShowPart takes its columns from this stock query. PlaneAmount is not a stored field,
        ' so it is added here as a Double; MakeCalcution fills it with final rate times quantity.
        Conn.ReturnBlankTable(strShowPartQry, DtShowPart, "PartList")
        Dim AddColumn As New DataColumn("PlaneAmount", GetType(Double))
        DtShowPart.Columns.Add(AddColumn)
        ' With AutoGenerateColumns off, only the grid's predefined columns show; the extra query
        ' columns stay in the table without being displayed.
        DgSaleItem.AutoGenerateColumns = False
        DgSaleItem.DataSource = DtShowPart
        'Grid Fill For Tax
        Dim strTaxQry As String = "SELECT VatLedgerID, LedgerName, VatAmount FROM StockLedger INNER JOIN Ledger ON StockLedger.VatLedgerID=Ledger.LedgerID"
        ' The tax table starts with VatLedgerID, LedgerName and VatAmount, the same fields the tax
        ' detail lines read when saving.
        Conn.ReturnBlankTable(strTaxQry, DtShowTax, "TaxList")
        DgSaleTax.AutoGenerateColumns = False
        DgSaleTax.DataSource = DtShowTax

        ' Nothing is passed for both arguments because BtnNew_Click does not use them.
        BtnNew_Click(Nothing, Nothing)

    End Sub

#Region " Vouchar Opreation "
    ''' <summary>
    ''' Resets the form for a new bill and enters ADD mode. The bill number shown here is only a
    ''' preview, because BtnSave_Click counts a fresh number when it saves.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        ErrProvider.Clear()
        Utility.ClearControls(PnlSale1)
        Utility.ClearControls(PnlSale2)
        ' The next bill number for the current year, padded to six digits, so a numeric result of
        ' 42 is shown as 000042.
        TxtBillNo.Text = Format(Conn.NextNo("SalesMaster", "CONVERT(int,BillNo)", "YearID =" & YearDetails("YearID")), "000000")
        ' Rows are cleared instead of rebinding, so the grid columns keep their bindings to the
        ' same tables.
        CType(Me.DgSaleItem.DataSource, DataTable).Rows.Clear()
        CType(Me.DgSaleTax.DataSource, DataTable).Rows.Clear()
        ' Setting ADD also disables Delete, through LblMode's TextChanged handler.
        LblMode.Text = "ADD"
        TxtBillNo.Focus()
    End Sub
    ''' <summary>
    ''' Checks the header panel and every item row, then writes the master, stock lines, voucher and
    ''' voucher lines in one ReadCommitted transaction and commits. Any exception rolls all of it
    ''' back and shows the message, and the form stays in its current mode.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim Cnt As SqlConnection = ClsConnection.Connect
        Dim Cmd As SqlCommand
        Dim strBillNo As String
        Dim strVoucherNo As String = ""
        Dim Trn As SqlTransaction
        Dim ValidItemRows As Boolean
        Dim SrNo As Integer
        Dim DrPartList, DrTaxList As DataRow

        ' Only PnlSale1 goes through IsVaildate; fields on PnlSale2 are saved without this check.
        If Utility.IsVaildate(PnlSale1, Me.ErrProvider) = False Then
            MsgBox("Fields marked with bold and asterisk (*) " & vbCrLf & "should be fill comlpulsory", MsgBoxStyle.Critical)
            Exit Sub
        End If

        'Item Varification 
        ValidItemRows = Me.DgSaleItem.Rows.Count > 0

        ' ValidItemRows starts False when the grid is empty, so a bill with no lines stops here
        ' without any message. Each row needs a part, a quantity and a rate other than zero. Every
        ' failing row is marked before the save is refused, so all problems show at once.
        For I As Integer = 0 To DgSaleItem.Rows.Count - 1
            If Utility.ReplaceDBNullTO(DgSaleItem.Item(colPartName.Index, I).Value, 0) = 0 Then
                CType(DgSaleItem.Rows(I).Cells(colQty.Index), DataGridViewTextBoxCell).ErrorText = "Select Part"
                ValidItemRows = False
            End If
            If Utility.ReplaceDBNullTO(DgSaleItem.Item(colQty.Index, I).Value, 0) = 0 Then
                CType(DgSaleItem.Rows(I).Cells(colQty.Index), DataGridViewTextBoxCell).ErrorText = "Fill Qty"
                ValidItemRows = False
            End If
            If Utility.ReplaceDBNullTO(DgSaleItem.Item(colRate.Index, I).Value, 0) = 0 Then
                CType(DgSaleItem.Rows(I).Cells(colRate.Index), DataGridViewTextBoxCell).ErrorText = "Fill Rate"
                ValidItemRows = False
            End If
        Next

        If ValidItemRows = False Then Exit Sub

        'Main Insert Command
        strBillNo = TxtBillNo.Text
        ' In ADD mode the identifiers are drawn only at save time. The stock transaction ID goes
        ' into TxtBillNo.ValueText, the voucher ID into TxtLedgerName.ValueText, and the bill and
        ' voucher numbers are the next ones for the year.
        If LblMode.Text = "ADD" Then
            Cmd = GetCommand("INS_SalesMaster")

            TxtBillNo.ValueText = Conn.NextNo("StockLedger", "StockTrnid", "")
            ' The bill number is counted again here, so the stored number can differ from the
            ' preview shown by BtnNew_Click; the message after commit reports it when it does.
            strBillNo = Format(Conn.NextNo("SalesMaster", "CONVERT(int,BillNo)", "YearID =" & YearDetails("YearID")), "000000")
            strVoucherNo = Conn.NextNo("AccountVoucher", "CONVERT(int,VoucherNo)", "YearID =" & YearDetails("YearID"))
            TxtLedgerName.ValueText = Conn.NextNo("AccountVoucher", "VoucherID", "")
        Else
            ' In EDIT mode the IDs loaded by DisplayRecord, or set by the previous save, stay in
            ' use, and the bill keeps the number in its text box.
            Cmd = GetCommand("Upd_SalesMaster")
        End If
        ' The three parameters below are assigned after GetData, so their values replace whatever
        ' GetData put into them. A total discount is never stored.
        Utility.GetData(PnlSale1, Cmd)
        Utility.GetData(PnlSale2, Cmd)

        Cmd.Parameters("@BillNo").Value = strBillNo
        Cmd.Parameters("@TotalDiscount").Value = DBNull.Value
        Cmd.Parameters("@YearID").Value = YearDetails("YearID")

        ' One transaction covers the master, stock and voucher writes, so if any one of them
        ' fails, none of them stays saved.
        Trn = Cnt.BeginTransaction(IsolationLevel.ReadCommitted)
        Try
            ' Commands from GetCommand have no connection, so the connection and transaction are
            ' attached before each ExecuteNonQuery.
            Cmd.Connection = Cnt
            Cmd.Transaction = Trn
            Cmd.ExecuteNonQuery()
            'Stock Update
            Conn.ExecuteQry("DELETE FROM StockLedger WHERE StockTrnid=" & CInt(TxtBillNo.ValueText), Trn)

            'Item Insert
            For Each DrPartList In CType(Me.DgSaleItem.DataSource, DataTable).Rows
                ' Lines are rewritten, not matched: all StockLedger rows of this StockTrnid were
                ' just deleted, and each grid row that is not Deleted is inserted again. Deleted
                ' rows must be skipped, because reading fields of a Deleted DataRow throws.
                If DrPartList.RowState = DataRowState.Deleted = False Then
                    ' A row is stored only when its quantity, rate and final rate are all above
                    ' zero; any other row is silently left out of the bill.
                    If Utility.ReplaceNothingTO(DrPartList("OutwardQty"), 0) > 0 AndAlso Utility.ReplaceNothingTO(DrPartList("Rate"), 0) > 0 AndAlso Utility.ReplaceNothingTO(DrPartList("FinalRate"), 0) > 0 Then
                        ' A fresh command is built for each row, with TrnType fixed to SALE by
                        ' GetCommand and every other parameter set below.
                        Cmd = GetCommand("INS_StockLedger")
                        Cmd.Parameters("@StockTrnid").Value = TxtBillNo.ValueText
                        Cmd.Parameters("@PartID").Value = DrPartList("PartID")
                        Cmd.Parameters("@TrDate").Value = DtpJoinDate.Value
                        Cmd.Parameters("@OutwardQty").Value = DrPartList("OutwardQty")
                        Cmd.Parameters("@Rate").Value = Utility.ReplaceNothingTO(DrPartList("Rate"), DBNull.Value)
                        Cmd.Parameters("@VatLedgerID").Value = Utility.ReplaceNothingTO(DrPartList("VatLedgerID"), DBNull.Value)
                        Cmd.Parameters("@VatRate").Value = Utility.ReplaceNothingTO(DrPartList("VatRate"), DBNull.Value)
                        Cmd.Parameters("@VatAmount").Value = Utility.ReplaceNothingTO(DrPartList("VatAmount"), DBNull.Value)
                        Cmd.Parameters("@FinalRate").Value = Utility.ReplaceNothingTO(DrPartList("FinalRate"), DBNull.Value)
                        Cmd.Parameters("@FinalAmount").Value = Utility.ReplaceNothingTO(DrPartList("FinalAmount"), DBNull.Value)
                        Cmd.Parameters("@YearID").Value = YearDetails("YearID")
                        Cmd.Connection = Cnt
                        Cmd.Transaction = Trn
                        Cmd.ExecuteNonQuery()
                    End If
                End If
            Next


            'Account Voucher
            If Me.LblMode.Text = "ADD" Then
                ' Only the insert takes a voucher number, so the number counted at the first save
                ' stays with the voucher through later edits.
                Cmd = GetCommand("INS_AccountVoucher")
                Cmd.Parameters("@VoucherNo").Value = strVoucherNo
            Else
                Cmd = GetCommand("UPD_AccountVoucher")
            End If

            Cmd.Parameters("@VoucherID").Value = TxtLedgerName.ValueText
            Cmd.Parameters("@VoucherDate").Value = DtpJoinDate.Value
            ' A CREDIT transaction posts as Journal and every other type posts as Receipt. The
            ' narration combines the type text and the text box bill number, for example Sale By
            ' Cash Bill No.-000042.
            Cmd.Parameters("@VoucherType").Value = IIf(UCase(CmbTrType.Text) = "CREDIT", "Journal", "Receipt")
            Cmd.Parameters("@Narration").Value = "Sale By " & CmbTrType.Text & " Bill No.-" & TxtBillNo.Text
            Cmd.Parameters("@ChequeNo").Value = DBNull.Value
            Cmd.Parameters("@ReconciliationDate").Value = DBNull.Value
            ' RefranceID links the voucher back to the stock transaction ID; DEL_AccountVoucher in
            ' GetCommand matches on the same value.
            Cmd.Parameters("@RefranceID").Value = TxtBillNo.ValueText
            Cmd.Parameters("@SourceType").Value = "SALE"
            Cmd.Parameters("@YearID").Value = YearDetails("YearID")

            Cmd.Connection = Cnt
            Cmd.Transaction = Trn
            Cmd.ExecuteNonQuery()

            ' Detail lines are also replaced as a whole: all lines of this voucher are removed and
            ' renumbered from 1, so an edit that changes the tax ledgers leaves no old lines
            ' behind.
            Conn.ExecuteQry("DELETE FROM AccountVoucherDet WHERE VoucherID=" & CInt(TxtLedgerName.ValueText), Trn)
            SrNo = 1
            'Insert Det
            Cmd = GetCommand("INS_AccountVoucherDet")
            ' One command serves every detail line, and only its parameter values change between
            ' executions. VoucherDetID runs 1, 2, 3 and so on within the voucher.
            Cmd.Parameters("@VoucherDetID").Value = SrNo
            Cmd.Parameters("@VoucherID").Value = TxtLedgerName.ValueText
            ' CmbLedger's SelectedValue is the LedgerID of the customer, cash or bank ledger
            ' chosen in the header.
            Cmd.Parameters("@LedgerID").Value = CmbLedger.SelectedValue
            ' The customer ledger is debited with the net amount, which already holds the tax. The
            ' credits are the sales ledger (net less total tax) and one line per tax ledger (its
            ' VatAmount). The voucher balances only while the tax grid sums to TxtTotalTax.
            ' Example: net 272 with tax 36 give a debit of 272 against credits of 236 and 36.
            Cmd.Parameters("@DrAmount").Value = Val(TxtNetAmt.Text)
            Cmd.Parameters("@CrAmount").Value = DBNull.Value
            Cmd.Connection = Cnt
            Cmd.Transaction = Trn
            Cmd.ExecuteNonQuery()

            'Second Insert
            SrNo += 1
            Cmd.Parameters("@VoucherDetID").Value = SrNo
            Cmd.Parameters("@VoucherID").Value = TxtLedgerName.ValueText
            Cmd.Parameters("@LedgerID").Value = cmbSalesLedger.SelectedValue
            Cmd.Parameters("@DrAmount").Value = DBNull.Value
            Cmd.Parameters("@CrAmount").Value = Val(TxtNetAmt.Text) - Val(TxtTotalTax.Text)
            Cmd.Connection = Cnt
            Cmd.Transaction = Trn
            Cmd.ExecuteNonQuery()

            ' Tax lines start at 3, and SrNo grows only after a line is written, so the numbering
            ' has no gaps when summary rows are skipped.
            SrNo += 1
            For Each DrTaxList In CType(Me.DgSaleTax.DataSource, DataTable).Rows
                ' Summary rows without a tax ledger, where VatLedgerID reads as 0, produce no
                ' credit line.
                If Utility.ReplaceDBNullTO(DrTaxList("VatLedgerID"), 0) <> 0 Then
                    Cmd.Parameters("@VoucherDetID").Value = SrNo
                    Cmd.Parameters("@VoucherID").Value = TxtLedgerName.ValueText
                    Cmd.Parameters("@LedgerID").Value = DrTaxList("VatLedgerID")
                    Cmd.Parameters("@DrAmount").Value = DBNull.Value
                    Cmd.Parameters("@CrAmount").Value = DrTaxList("VatAmount")
                    Cmd.Connection = Cnt
                    Cmd.Transaction = Trn
                    Cmd.ExecuteNonQuery()
                    SrNo += 1
                End If
            Next
            ' The commit makes all of the writes above visible together; closing the connection
            ' follows only on this success path or in the catch.
            Trn.Commit()

            Cnt.Close()

            ' strBillNo differs from the text box only in ADD mode, when the number counted at
            ' save is not the one previewed; the box is then set to the stored number.
            If strBillNo <> TxtBillNo.Text Then
                FrmMsgBox.ShowMessage("Record saved with bill No. " & strBillNo, "", 1, FrmMsgBox.MsgBoxIcon.Success)
                TxtBillNo.Text = strBillNo
            Else
                FrmMsgBox.ShowMessage("Record saved.", "", 1, FrmMsgBox.MsgBoxIcon.Success)
            End If

            ' From here on, saving the same form again updates the same master, stock and voucher
            ' rows, because the IDs stay in the text boxes.
            LblMode.Text = "EDIT"
            Beep()
        Catch Ex As Exception
            ' Rollback undoes every write from this attempt. The mode stays unchanged, so a retry
            ' in ADD mode draws new IDs and numbers again.
            MsgBox(Ex.Message, MsgBoxStyle.Critical)
            Trn.Rollback()
            Cnt.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Lets the user pick one of this year's bills. On OK, the chosen StockTrnid drives
    ''' DisplayRecord and the form switches to EDIT mode.
    ''' </summary>
    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        ' Style 103 of CONVERT shows the bill date as dd/mm/yyyy.
        Dim sQry As String = "SELECT StockTrnid, BillNo,CONVERT(Nvarchar(10),BillDate,103) AS [Bill Date], CustmerName,TrnType, FinalAmount FROM SalesMaster WHERE YearID =" & YearDetails("YearID")
        Dim SFrm As New FrmSearch(sQry, "0")
        SFrm.ShowDialog()
        If SFrm.DialogResult = System.Windows.Forms.DialogResult.OK Then
            TxtBillNo.ValueText = SFrm.FoundRow("StockTrnid").ToString
            DisplayRecord()
            LblMode.Text = "EDIT"
        End If
        SFrm.Dispose()
    End Sub

    ''' <summary>
    ''' Deletes the voucher, the bill's SALE stock lines and the master, in that order and in one
    ''' transaction. A SqlException is reported as the record being used elsewhere, and the whole
    ''' delete is rolled back.
    ''' </summary>
    Private Sub BtnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Dim Cnt As SqlConnection = ClsConnection.Connect
        Dim Cmd As New SqlCommand
        Dim Trn As SqlTransaction
        ' The delete needs TxtBillNo.ValueText; when it is Nothing, no bill has been selected.
        If TxtBillNo.ValueText Is Nothing Then
            MsgBox("You are not selected any record" & vbNewLine & "Double click on one of following list to select record. The selected record will be desplay on upper box, and then you can delete that selected record.", MsgBoxStyle.Exclamation)
        Else
            If MsgBox("Are you sure " & vbCrLf & vbCrLf & " Are you want to delete - " & TxtBillNo.Text & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                Trn = Cnt.BeginTransaction
                Try
                    ' The voucher ID is read from TxtLedgerName.ValueText and the stock
                    ' transaction from TxtBillNo.ValueText; DisplayRecord or the last save put
                    ' both there.
                    Conn.ExecuteQry("DELETE FROM AccountVoucher WHERE AccountVoucher.VoucherID =" & CInt(TxtLedgerName.ValueText), Trn)
                    Conn.ExecuteQry("DELETE FROM StockLedger WHERE StockTrnid=" & CInt(TxtBillNo.ValueText) & " AND UPPER(TrnType) = 'SALE'", Trn)
                    Conn.ExecuteQry("DELETE FROM SalesMaster WHERE StockTrnid=" & CInt(TxtBillNo.ValueText), Trn)
                    Trn.Commit()
                    ' After the commit the form is reset for a new bill.
                    BtnNew_Click(Nothing, Nothing)
                Catch Ex As SqlException
                    MsgBox("You Cann't delete this record" & vbNewLine & vbNewLine & "This recdord is used in another record " & vbNewLine & "If you want to delete this record frist delete all depanded records", MsgBoxStyle.Information)
                    ' Rolls back only while the transaction is still open. A SqlTransaction's
                    ' Connection becomes Nothing once it is committed or rolled back, so an error
                    ' raised after Commit, for example inside BtnNew_Click, skips the rollback.
                    If Trn.Connection IsNot Nothing Then Trn.Rollback()
                Catch Ex As Exception
                    If Trn.Connection IsNot Nothing Then Trn.Rollback()
                    MsgBox(Ex.Message)
                End Try
            End If
        End If
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

#End Region

    ''' <summary>
    ''' Before a part name or part number combo opens, that cell gets its own list. The list is a
    ''' filtered copy of the parts: limited to the row's model and group when they are set, and
    ''' excluding parts already chosen on other rows. For example, model 3 and group 7, with other
    ''' rows holding parts 12 and 15, give ModelID=3 AND PartGroupID=7 AND PartID NOT IN (12,15,0).
    ''' </summary>
    Private Sub DgSaleItem_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DgSaleItem.CellBeginEdit
        Dim StrFilter As String = ""
        Dim strFilter1 As String = ""
        ' Filtering a copy leaves the column's own list unfiltered for the other rows.
        Dim sView As DataView = CType(colPartName.DataSource, DataTable).Copy.DefaultView
        If e.ColumnIndex = colPartName.Index Or e.ColumnIndex = colPartNo.Index Then
            If Utility.ReplaceDBNullTO(DgSaleItem.Item(colModel.Index, e.RowIndex).Value, Nothing) IsNot Nothing Then
                StrFilter = "ModelID=" & DgSaleItem.Item(0, e.RowIndex).Value
            End If
            If Utility.ReplaceDBNullTO(DgSaleItem.Item(colPartGroup.Index, e.RowIndex).Value, Nothing) IsNot Nothing Then
                StrFilter &= IIf(StrFilter <> "", " AND ", "") & "PartGroupID=" & DgSaleItem.Item(1, e.RowIndex).Value
            End If
            ' Parts in use are read from the part name column, whose cell value is the PartID.
            strFilter1 = RemoveDuplicate(CType(DgSaleItem.DataSource, DataTable).DefaultView, DgSaleItem, "PartID", colPartName.Index)
            ' AND is inserted only when both parts of the filter are non-empty; with neither, the
            ' view shows every part.
            sView.RowFilter = StrFilter & IIf(strFilter1.Trim <> "" And StrFilter.Trim <> "", " AND ", "") & strFilter1
            Utility.FillCombo(CType(DgSaleItem.Item(e.ColumnIndex, e.RowIndex), DataGridViewComboBoxCell), sView)
        End If
    End Sub
    ''' <summary>
    ''' Handling DataError stops the grid from showing its default error dialog, for example when a
    ''' combo cell's value is missing from its current filtered list.
    ''' </summary>
    Private Sub DgSaleItem_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DgSaleItem.DataError
        e.Cancel = False
    End Sub

    ''' <summary>
    ''' The new row's tax ledger, tax rate, rate and amounts start at 0 instead of null, and focus
    ''' moves to the first column of the new last row.
    ''' </summary>
    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        Dim DtB As DataTable = DgSaleItem.DataSource
        Dim RowB As DataRow = DtB.NewRow
        RowB("VatLedgerID") = 0
        RowB("VatRate") = 0
        RowB("Rate") = 0
        RowB("FinalAmount") = 0
        RowB("PlaneAmount") = 0
        DtB.Rows.Add(RowB)
        With DgSaleItem
            .Focus()
            .CurrentCell = DgSaleItem.Item(0, .Rows.Count - 1)
        End With

    End Sub

    ''' <summary>
    ''' Delete marks a row loaded from the database as Deleted, which the save loop skips; a row
    ''' added since loading is removed from the table at once.
    ''' </summary>
    Private Sub BtnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemove.Click
        If DgSaleItem.CurrentRow IsNot Nothing Then
            Dim DRV As DataRowView
            DRV = (DgSaleItem.CurrentRow.DataBoundItem)
            DRV.Row.Delete()
        End If
    End Sub

    ''' <summary>
    ''' Delete on the model cell clears it to null, so the part lists are no longer limited by
    ''' model. Delete on the tax ledger cell zeroes the ledger, rate and tax amount and rebuilds the
    ''' tax summary. F3 opens the part search for the current row.
    ''' </summary>
    Private Sub DgSaleItem_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgSaleItem.KeyUp
        If DgSaleItem.CurrentCell Is Nothing Then Exit Sub

        ' DBNull rather than 0, because CellBeginEdit filters by model only when the cell is not
        ' null.
        If DgSaleItem.CurrentCell.ColumnIndex = colModel.Index And e.KeyCode = Keys.Delete Then
            DgSaleItem.CurrentCell.Value = DBNull.Value

        ElseIf DgSaleItem.CurrentCell.ColumnIndex = colTaxLedger.Index And e.KeyCode = Keys.Delete Then
            DgSaleItem.CurrentCell.Value = 0
            DgSaleItem.Item(colTaxRate.Index, DgSaleItem.CurrentRow.Index).Value = 0
            DgSaleItem.Item(colTaxAmount.Index, DgSaleItem.CurrentRow.Index).Value = 0


            ' The tax table is emptied and then replaced by a fresh sum of VatAmount per
            ' VatLedgerID over the item rows.
            CType(DgSaleTax.DataSource, DataTable).Rows.Clear()
            Me.DgSaleTax.DataSource = MainModule.SummerisedTable(CType(Me.DgSaleItem.DataSource, DataTable), _
                                                     CType(Me.DgSaleItem.DataSource, DataTable).Columns("VatAmount"), _
                                                     CType(Me.DgSaleItem.DataSource, DataTable).Columns("VatLedgerID"), _
                                                     MainModule.SumType.Sum, "")
        End If

        ' F3 works in any column of the item grid, using the current row.
        If e.KeyCode = Keys.F3 Then
            ShowSearchPartList(DgSaleItem.CurrentCell.RowIndex)
        End If
    End Sub
    ''' <summary>
    ''' After an edit, fills the cells that depend on the edited column, recalculates and rebuilds
    ''' the tax summary where needed, and then moves on if Enter ended the edit.
    ''' </summary>
    Private Sub DgSaleItem_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgSaleItem.CellEndEdit
        Dim sView As DataView
        Dim intRow, intPtaRow2, intPtaRow3, ColIndex As Integer

        ' Clears the error text that BtnSave_Click validation may have left on the edited cell.
        DgSaleItem.Item(e.ColumnIndex, e.RowIndex).ErrorText = ""

        Select Case e.ColumnIndex
            Case colPartNo.Index

                ' Each lookup works on a copy sorted by its key, because DataView.Find searches
                ' the sort column. Find returns the row index, or -1 when the cell is empty or
                ' holds an unknown PartID.
                sView = CType(colPartNo.DataSource, DataTable).Copy.DefaultView
                sView.Sort = "PartID"
                intRow = sView.Find(DgSaleItem.Item(e.ColumnIndex, e.RowIndex).Value)
                If intRow <> -1 Then
                    ' Writing the PartID into the name column keeps both part combos on the same
                    ' part, and the part's last sale rate becomes the row's rate.
                    DgSaleItem.Item(colPartName.Index, e.RowIndex).Value = sView(intRow)("PartID")
                    DgSaleItem.Item(colUnit.Index, e.RowIndex).Value = sView(intRow)("ShortName")
                    DgSaleItem.Item(colRate.Index, e.RowIndex).Value = sView(intRow)("LastSaleRate")
                    DgSaleItem.Item(colPartNo.Index, e.RowIndex).Value = sView(intRow)("PartNo")
                End If
                sView.Sort = ""

            Case colPartName.Index

                sView = CType(colPartName.DataSource, DataTable).Copy.DefaultView
                sView.Sort = "PartID"
                ' A name choice sets the part number, unit and last sale rate from the same
                ' PartID.
                intPtaRow2 = sView.Find(DgSaleItem.Item(e.ColumnIndex, e.RowIndex).Value)
                If intPtaRow2 <> -1 Then
                    DgSaleItem.Item(colPartNo.Index, e.RowIndex).Value = sView(intPtaRow2)("PartNo")
                    DgSaleItem.Item(colUnit.Index, e.RowIndex).Value = sView(intPtaRow2)("ShortName")
                    DgSaleItem.Item(colRate.Index, e.RowIndex).Value = sView(intPtaRow2)("LastSaleRate")
                End If
                sView.Sort = ""

            Case colTaxLedger.Index

                ' Tax ledgers are found by LedgerID, and their TaxRate is copied into the row
                ' before recalculating.
                sView = CType(colTaxLedger.DataSource, DataTable).Copy.DefaultView
                sView.Sort = "LedgerID"
                intPtaRow3 = sView.Find(DgSaleItem.Item(e.ColumnIndex, e.RowIndex).Value)
                If intPtaRow3 <> -1 Then
                    DgSaleItem.Item(colTaxRate.Index, e.RowIndex).Value = sView(intPtaRow3)("TaxRate")

                    ' Picking a tax ledger copies its TaxRate into the row, recalculates the row
                    ' and the tax summary.
                    MakeCalcution(e.RowIndex)
                    Me.DgSaleTax.DataSource = MainModule.SummerisedTable(CType(Me.DgSaleItem.DataSource, DataTable), CType(Me.DgSaleItem.DataSource, DataTable).Columns("VatAmount"), CType(Me.DgSaleItem.DataSource, DataTable).Columns("VatLedgerID"), MainModule.SumType.Sum, "")
                End If
                sView.Sort = ""

            ' A change to quantity, tax rate or final rate changes the amounts, so the row is
            ' recalculated, the totals refreshed and the tax grid rebuilt. Focus is then put back
            ' on the edited cell, so Enter navigation continues from there.
            Case colFinalRate.Index, colTaxRate.Index, colQty.Index
                ColIndex = e.ColumnIndex

                MakeCalcution(e.RowIndex)

                CType(Me.DgSaleTax.DataSource, DataTable).Rows.Clear()

                Me.DgSaleTax.DataSource = MainModule.SummerisedTable(CType(Me.DgSaleItem.DataSource, DataTable), _
                                                     CType(Me.DgSaleItem.DataSource, DataTable).Columns("VatAmount"), _
                                                     CType(Me.DgSaleItem.DataSource, DataTable).Columns("VatLedgerID"), _
                                                     MainModule.SumType.Sum, "")
                With DgSaleItem
                    .Focus()
                    .CurrentCell = .Item(ColIndex, e.RowIndex)
                End With

        End Select
        ' UserKey holds Enter only when KeyPress saw it. Resetting it afterwards stops a later
        ' edit ended by mouse or Tab from moving the cursor.
        If UserKey = Chr(13) Then
            ColIncrementSales()
        End If
        UserKey = Chr(0)
    End Sub

    ''' <summary>
    ''' A tax rate above 100 cancels validation and keeps the user in the cell. Text that is not a
    ''' number parses to 0 and passes.
    ''' </summary>
    Private Sub DgSaleItem_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DgSaleItem.CellValidating

        If e.ColumnIndex = colTaxRate.Index Then
            Dim TaxRate As Double
            Double.TryParse(e.FormattedValue.ToString, TaxRate)
            e.Cancel = TaxRate > 100
        End If

    End Sub

    ''' <summary>
    ''' Builds a RowFilter clause that excludes the values found in one column on every row except
    ''' the current one. Returns an empty string when no other row has a value.
    ''' </summary>
    Private Function RemoveDuplicate(ByVal sView As DataView, ByVal Grd As DataGridView, ByVal strFieldName As String, Optional ByVal intColId As Integer = 0) As String
        Dim StrItems As String
        Dim intRowId As Integer
        ' A column index of 0 cannot be requested: 0 means the current cell's column.
        If intColId = 0 Then intColId = Grd.CurrentCell.ColumnIndex
        StrItems = "("
        Try
            For intRowId = 0 To Grd.Rows.Count - 1
                ' The current row is left out so its own part stays selectable; null values are
                ' left out too.
                If (Grd.CurrentRow.Index <> intRowId) And (IsDBNull(Utility.ReplaceNothingTO(Grd.Item(intColId, intRowId).Value, DBNull.Value)) = False) Then
                    StrItems &= Grd.Item(intColId, intRowId).Value.ToString & ","
                End If
            Next intRowId
            ' The list always ends with 0. With no other values it is (0), which has length 3, so
            ' nothing is returned; with rows holding 12 and 15 the result is PartID NOT IN
            ' (12,15,0).
            StrItems &= "0)"
            If StrItems.Length > 3 Then
                Return strFieldName & " NOT IN " & StrItems
            Else
                Return ""
            End If
        Catch Ex As Exception
            Throw Ex
        End Try
    End Function

    ''' <summary>
    ''' Loads the stock lines of one transaction into DtShowPart and binds the grid to it again.
    ''' </summary>
    Private Sub ShowPartList(ByVal TrnID As Integer)
        Dim strQuery As String = "SELECT StockTrnid, PartID, OutwardQty, Rate, VatLedgerID, VatRate, VatAmount, FinalAmount, PartNo, PartGroupID, ModelID, ShortName FROM StockLedger INNER JOIN PartMaster ON StockLedger.PartID = PartMaster.PartID " & _
                " INNER JOIN UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID WHERE(StockTrnid = " & TrnID & ")"
        ClsConnection.ReturnTable(strQuery, DtShowPart, "Part")
        DgSaleItem.AutoGenerateColumns = False
        ' Setting DataSource to Nothing first makes the grid bind again, even though the table
        ' object is the same.
        DgSaleItem.DataSource = Nothing
        DgSaleItem.DataSource = DtShowPart
    End Sub

    ''' <summary>
    ''' Returns a parameterised command with no connection for one of six named statements. The name
    ''' is compared in upper case, so any casing matches, and an unknown name returns an empty
    ''' command. Callers set the parameter values, the connection and the transaction.
    ''' </summary>
    Private Function GetCommand(ByVal StrCommand As String) As SqlCommand
        Dim Cmd As New SqlCommand
        Select Case StrCommand.ToUpper
            Case UCase("INS_SalesMaster")
                Cmd.CommandType = CommandType.Text
                Cmd.CommandText = "INSERT INTO SalesMaster (StockTrnid, CustmerLadgerID, CustmerName, PostingLedgerID, BillNo, BillDate, TrnType, TotalAmount, TotalTax, TotalDiscount, FinalAmount,VoucherID,YearID, Remark) VALUES (@StockTrnid,@CustmerLadgerID,@CustmerName,@PostingLedgerID,@BillNo,@BillDate,@TrnType,@TotalAmount, @TotalTax,@TotalDiscount,@FinalAmount,@VoucherID,@YearID, @Remark)"
                Cmd.Parameters.Add("@StockTrnid", SqlDbType.Int)
                Cmd.Parameters.Add("@CustmerLadgerID", SqlDbType.Int)
                Cmd.Parameters.Add("@CustmerName", SqlDbType.NVarChar, 100)
                Cmd.Parameters.Add("@PostingLedgerID", SqlDbType.Int)
                Cmd.Parameters.Add("@BillNo", SqlDbType.NVarChar, 20)
                Cmd.Parameters.Add("@BillDate", SqlDbType.DateTime)
                Cmd.Parameters.Add("@TrnType", SqlDbType.NVarChar, 10)
                ' Amount parameters start as DBNull, so any amount not assigned later is stored as
                ' null.
                Cmd.Parameters.Add("@TotalAmount", SqlDbType.Float).Value = DBNull.Value
                Cmd.Parameters.Add("@TotalTax", SqlDbType.Float).Value = DBNull.Value
                Cmd.Parameters.Add("@TotalDiscount", SqlDbType.Float).Value = DBNull.Value
                Cmd.Parameters.Add("@FinalAmount", SqlDbType.Float).Value = DBNull.Value
                Cmd.Parameters.Add("@VoucherID", SqlDbType.Int)
                Cmd.Parameters.Add("@YearID", SqlDbType.Int)
                Cmd.Parameters.Add("@Remark", SqlDbType.NText)
            Case UCase("UPD_SalesMaster")
                Cmd.CommandType = CommandType.Text
                Cmd.CommandText = "UPDATE SalesMaster SET CustmerLadgerID = @CustmerLadgerID, CustmerName = @CustmerName, PostingLedgerID = @PostingLedgerID,BillNo = @BillNo, BillDate = @BillDate, TrnType = @TrnType, " & _
                                  "TotalAmount = @TotalAmount, TotalTax = @TotalTax, TotalDiscount = @TotalDiscount, FinalAmount = @FinalAmount,VoucherID=@VoucherID, YearID = @YearID, Remark = @Remark WHERE StockTrnid = @StockTrnid"
                Cmd.Parameters.Add("@StockTrnid", SqlDbType.Int)
                Cmd.Parameters.Add("@CustmerLadgerID", SqlDbType.Int)
                Cmd.Parameters.Add("@CustmerName", SqlDbType.NVarChar, 100)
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
                Cmd.CommandText = "INSERT INTO StockLedger (StockTrnid, TrnType, PartID, TrDate, OutwardQty, Rate, VatLedgerID, VatRate, VatAmount, FinalRate, FinalAmount,YearID) " & _
                                  "VALUES (@StockTrnid,@TrnType,@PartID,@TrDate,@OutwardQty,@Rate,@VatLedgerID,@VatRate,@VatAmount,@FinalRate,@FinalAmount,@YearID)"
                Cmd.Parameters.Add("@StockTrnid", SqlDbType.Int)
                ' TrnType is fixed to SALE here, and BtnDelete_Click deletes only SALE lines.
                Cmd.Parameters.Add("@TrnType", SqlDbType.NVarChar, 10).Value = "SALE"
                Cmd.Parameters.Add("@PartID", SqlDbType.Int)
                Cmd.Parameters.Add("@TrDate", SqlDbType.DateTime)
                Cmd.Parameters.Add("@OutwardQty", SqlDbType.Float)
                Cmd.Parameters.Add("@Rate", SqlDbType.Float)
                Cmd.Parameters.Add("@VatLedgerID", SqlDbType.Int)
                Cmd.Parameters.Add("@VatRate", SqlDbType.Float)
                Cmd.Parameters.Add("@VatAmount", SqlDbType.Float)
                Cmd.Parameters.Add("@FinalRate", SqlDbType.Float)
                Cmd.Parameters.Add("@FinalAmount", SqlDbType.Float)
                Cmd.Parameters.Add("@YearID", SqlDbType.Int)
            Case UCase("INS_AccountVoucher")
                Cmd.CommandText = "INSERT INTO AccountVoucher (VoucherID, VoucherNo, VoucherDate, VoucherType, Narration, ChequeNo, ReconciliationDate, RefranceID, SourceType, YearID) " & _
                                  "VALUES (@VoucherID,@VoucherNo,@VoucherDate,@VoucherType,@Narration,@ChequeNo,@ReconciliationDate,@RefranceID,@SourceType,@YearID)"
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
                ' The update has no VoucherNo, so editing a bill keeps its voucher number.
                Cmd.CommandText = "UPDATE AccountVoucher SET VoucherDate = @VoucherDate," & _
                                  "VoucherType = @VoucherType," & _
                                  "Narration = @Narration, " & _
                                  "ChequeNo = @ChequeNo," & _
                                  "ReconciliationDate = @ReconciliationDate," & _
                                  "RefranceID = @RefranceID," & _
                                  "SourceType = @SourceType, " & _
                                  "YearID = @YearID WHERE VoucherID = @VoucherID"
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
                Cmd.CommandText = "INSERT INTO AccountVoucherDet (VoucherDetID, VoucherID, LedgerID, DrAmount, CrAmount) " & _
                                  "VALUES (@VoucherDetID,@VoucherID,@LedgerID,@DrAmount,@CrAmount)"
                Cmd.Parameters.Add("@VoucherDetID", SqlDbType.Int)
                Cmd.Parameters.Add("@VoucherID", SqlDbType.Int)
                Cmd.Parameters.Add("@LedgerID", SqlDbType.Int)
                Cmd.Parameters.Add("@DrAmount", SqlDbType.Float)
                Cmd.Parameters.Add("@CrAmount", SqlDbType.Float)
            Case UCase("DEL_AccountVoucher")
                ' Matches vouchers by the stock transaction ID stored in RefranceID and by the
                ' SALE source type.
                Cmd.CommandText = "DELETE FROM AccountVoucher WHERE RefranceID=@RefranceID AND SourceType='SALE'"
                Cmd.Parameters.Add("@RefranceID", SqlDbType.Int)
        End Select
        Return Cmd
    End Function

    ''' <summary>
    ''' Loads a saved bill by the StockTrnid in TxtBillNo.ValueText. One batch of two queries
    ''' returns the header as table 0 and the lines as table 1. The header fills both panels, the
    ''' lines go into the bound item table, and the tax grid is rebuilt from them.
    ''' </summary>
    Private Sub DisplayRecord()
        Dim DsDisplay As New DataSet
        Dim strQueryH As String
        Dim strQueryD As String
        strQueryH = "SELECT StockTrnid, CustmerLadgerID, CustmerName, PostingLedgerID, BillNo, BillDate, TrnType, TotalAmount, TotalTax, TotalDiscount, FinalAmount, VoucherID, YearID, Remark " & _
           "FROM SalesMaster WHERE StockTrnid=" & CInt(TxtBillNo.ValueText) & ";"
        ' PlaneAmount is not stored, so the query computes it as Rate times OutwardQty.
        strQueryD = "SELECT StockTrnid, TrnType, StockLedger.PartID, OutwardQty, Rate, VatLedgerID, VatRate, VatAmount, FinalRate, FinalAmount,Rate * OutwardQty AS PlaneAmount, YearID, PartGroupID, ModelID, PartNo, ShortName " & _
            "FROM StockLedger INNER JOIN PartMaster ON StockLedger.PartID = PartMaster.PartID INNER JOIN UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID " & _
            "WHERE StockTrnid=" & CInt(TxtBillNo.ValueText) & ";"
        ' The customer list's type filter is cleared first, so the stored ledger can be shown
        ' whatever type was last selected.
        CType(CmbLedger.DataSource, DataTable).DefaultView.RowFilter = ""
        Conn.ReturnDataSet(strQueryH & vbCrLf & strQueryD, DsDisplay, "Sales")
        Utility.DisplayData(PnlSale1, DsDisplay.Tables(0))
        Utility.DisplayData(PnlSale2, DsDisplay.Tables(0))
        ' Rows are cleared before the merge. MissingSchemaAction.Ignore copies only columns that
        ' DtShowPart already has, so query columns such as TrnType and YearID are dropped.
        CType(DgSaleItem.DataSource, DataTable).Rows.Clear()
        'Grid Fill For Parts
        CType(DgSaleItem.DataSource, DataTable).Merge(DsDisplay.Tables(1), True, MissingSchemaAction.Ignore)

        'TotalUpdate
        CType(DgSaleTax.DataSource, DataTable).Rows.Clear()
        Me.DgSaleTax.DataSource = MainModule.SummerisedTable(CType(Me.DgSaleItem.DataSource, DataTable), _
                                                 CType(Me.DgSaleItem.DataSource, DataTable).Columns("VatAmount"), _
                                                 CType(Me.DgSaleItem.DataSource, DataTable).Columns("VatLedgerID"), _
                                                 MainModule.SumType.Sum, "")

    End Sub

    ''' <summary>
    ''' Recomputes one row from its final rate, quantity and tax rate, each first rounded to 2
    ''' decimals and written back. Tax is final rate × qty × tax rate / 100, plain amount is final
    ''' rate × qty, and final amount is plain amount plus tax. For example, 50 × 4 at 5% gives tax
    ''' 10, plain amount 200 and final amount 210. The Rate column is not used. The totals are
    ''' refreshed afterwards.
    ''' </summary>
    Private Sub MakeCalcution(ByVal RowIndex As Integer)
        ' Errors 5 and 13, such as a type mismatch from text in a numeric cell, skip only the
        ' failing statement through Resume Next. Any other error shows its description and ends
        ' the calculation.
        On Error GoTo ErrLabel
        With DgSaleItem
            ' Values are Single, and each result is rounded to 2 decimals before it is written to
            ' its cell.
            Dim FPlane, FPerUnit, FTaxAmt, FTaxRate, FFinalRate, FQty, Plane As Single
            FTaxRate = Math.Round(Utility.ReplaceDBNullTO(.Item(colTaxRate.Index, RowIndex).Value, 0), 2)
            .Item(colTaxRate.Index, RowIndex).Value = FTaxRate
            FFinalRate = Math.Round(Utility.ReplaceDBNullTO(.Item(colFinalRate.Index, RowIndex).Value, 0), 2)
            .Item(colFinalRate.Index, RowIndex).Value = FFinalRate
            FQty = Math.Round(Utility.ReplaceDBNullTO(.Item(colQty.Name, RowIndex).Value, 0), 2)
            .Item(colQty.Index, RowIndex).Value = FQty

            FPlane = Utility.ReplaceDBNullTO(.Item(colFinalRate.Index, RowIndex).Value, 0)
            FPerUnit = FPlane * FQty * FTaxRate / 100
            .Item(colTaxAmount.Index, RowIndex).Value = Math.Round(FPerUnit, 2)

            Plane = FPlane * FQty
            .Item(colPlaneAmount.Index, RowIndex).Value = Math.Round(Plane, 2)

            FTaxAmt = FFinalRate * FQty + FPerUnit
            .Item(colFinalAmount.Index, RowIndex).Value = Math.Round(FTaxAmt, 2)

            ShowPartTotals()
        End With
        Exit Sub
ErrLabel:
        If Err.Number = 5 Or Err.Number = 13 Then Resume Next
        MsgBox(Err.Description)
    End Sub

    Private Sub DgSaleTax_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DgSaleTax.DataError
    End Sub

    ''' <summary>
    ''' Opens the part master as a dialog, then reloads the part name list so a part added there can
    ''' be chosen.
    ''' </summary>
    Private Sub mnuNewPart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewPart.Click
        Dim sQry As String
        FrmPartMaster.ShowDialog(Me)
        sQry = "SELECT PartID,PartName, PartMaster.PartGroupID, PartMaster.ModelID, PartMaster.PartNo, ShortName, ModelName, PartGroupName,LastSaleRate,UnitMaster.ShortName FROM PartMaster INNER JOIN PartGroup ON PartMaster.PartGroupID = PartGroup.PartGroupID INNER JOIN UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID LEFT OUTER JOIN Model ON PartMaster.ModelID = Model.ModelID"
        Utility.FillCombo(colPartName, sQry, "Part")
    End Sub

    Private Sub DgSaleItem_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DgSaleItem.MouseClick
        ' Only a right-click shows the popup menu; other clicks leave the grid as it is.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then MnuPopUp.Show()
    End Sub
    Private Sub CmbLedger_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbLedger.KeyUp
        ' F3 opens the ledger master only when its main menu entry is enabled, then reloads the
        ' list. F5 only reloads it.
        If e.KeyCode = Keys.F3 And FrmMDI.mnuM_LedgerMaster.Enabled = True Then
            FrmAccountLedger.ShowDialog(Me)
            Utility.FillCombo(Me.CmbLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER(LedgerGroup.[Type]) IN ('SUNDRY DEBTORS','CASH','BANK')", "Ledger")
        ElseIf e.KeyCode = Keys.F5 Then
            Utility.FillCombo(Me.CmbLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER(LedgerGroup.[Type]) IN ('SUNDRY DEBTORS','CASH','BANK')", "Ledger")
        End If
    End Sub

    Private Sub cmbSalesLedger_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbSalesLedger.KeyUp
        ' Same keys as for the customer list, reloading the sales ledger list instead.
        If e.KeyCode = Keys.F3 And FrmMDI.mnuM_LedgerMaster.Enabled = True Then
            FrmAccountLedger.ShowDialog(Me)
            Utility.FillCombo(Me.cmbSalesLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER([Type]) = 'SALE' AND Ledger.LedgerType<>'TAX'", "Ledger")
        ElseIf e.KeyCode = Keys.F5 Then
            Utility.FillCombo(Me.cmbSalesLedger, "SELECT LedgerID, LedgerName,[Type] FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID WHERE UPPER([Type]) = 'SALE' AND Ledger.LedgerType<>'TAX'", "Ledger")
        End If
    End Sub

    Private Sub CmbLedger_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbLedger.SelectedIndexChanged
    End Sub
    Private Sub CmbLedger_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbLedger.Validated
        ' In ADD mode the chosen ledger's name is copied into TxtLedgerName.Text; in EDIT mode the
        ' loaded name is kept.
        If Me.LblMode.Text = "ADD" Then Me.TxtLedgerName.Text = Me.CmbLedger.Text
    End Sub


    ''' <summary>
    ''' Limits the customer ledger list to the ledger type that matches the transaction type.
    ''' DataTable comparisons ignore case by default, so 'cash' matches Cash. Any other type leaves
    ''' the current filter in place.
    ''' </summary>
    Private Sub CmbTrType_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbTrType.Validated
        Select Case CmbTrType.Text.ToUpper
            Case "CASH"
                CType(CmbLedger.DataSource, DataTable).DefaultView.RowFilter = "Type='cash'"
            Case "BANK"
                CType(CmbLedger.DataSource, DataTable).DefaultView.RowFilter = "Type='bank'"
            Case "CREDIT"
                CType(CmbLedger.DataSource, DataTable).DefaultView.RowFilter = "Type='Sundry Debtors'"
        End Select
    End Sub

    Private Sub CmbLedger_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbLedger.Enter
        ' Applying the filter again on entry keeps the list in step with a type that changed since
        ' the last entry.
        CmbTrType_Validated(Nothing, Nothing)
    End Sub

    Private Sub LblMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblMode.TextChanged
        ' Delete is enabled only outside ADD mode, checked whenever the mode changes.
        BtnDelete.Enabled = IIf(LblMode.Text = "ADD", False, True)
    End Sub

    ''' <summary>
    ''' Moves the cursor after Enter ends an edit: it skips certain columns, appends a row at the
    ''' end of the last line, and otherwise steps forward.
    ''' </summary>
    Private Sub ColIncrementSales()
        Dim I, J As Integer
        Dim DtB As DataTable
        Dim RowB As DataRow
        Try
            With DgSaleItem
                ' J starts at 1 and grows by one for each hidden column met from the current
                ' column onward before a visible one; for a visible current cell the loop stops at
                ' once and J stays 1.
                J = 1
                For I = .CurrentCell.ColumnIndex To .Columns.Count - 1
                    If .Columns(I).Visible = True Then
                        Exit For
                    Else
                        J += 1
                    End If
                Next I
                ' From column 4, Enter jumps to column 6, passing over 5. From column 8 on the
                ' last row, a new zero-filled row is added and the cursor goes to its first cell.
                ' Otherwise the cursor steps J columns, except when the step would land on column
                ' 9, as from column 8 on an earlier row, where it stays put.
                If .CurrentCell.ColumnIndex = 4 Then
                    .CurrentCell = DgSaleItem.Item(6, .CurrentCell.RowIndex)
                ElseIf .CurrentCell.ColumnIndex = 8 And .CurrentCell.RowIndex = .Rows.Count - 1 Then
                    DtB = CType(DgSaleItem.DataSource, DataTable)
                    RowB = DtB.NewRow
                    RowB("VatLedgerID") = 0
                    RowB("VatRate") = 0
                    RowB("Rate") = 0
                    RowB("FinalAmount") = 0
                    RowB("PlaneAmount") = 0
                    DtB.Rows.Add(RowB)
                    .CurrentCell = DgSaleItem.Item(0, .Rows.Count - 1)
                ElseIf .CurrentCell.ColumnIndex + J <> 9 Then
                    .CurrentCell = DgSaleItem.Item(.CurrentCell.ColumnIndex + J, .CurrentCell.RowIndex)
                End If
            End With
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub

    Private Sub DgSaleItem_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgSaleItem.CellContentClick
    End Sub

    ''' <summary>
    ''' Records the key for CellEndEdit. Enter starts editing the current cell.
    ''' </summary>
    Private Sub DgSaleItem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DgSaleItem.KeyPress
        Try
            UserKey = e.KeyChar
            With DgSaleItem
                If UserKey = Chr(13) Then
                    ' Columns 0 to 3 and 7 are combo columns: Enter opens the list there, as F4
                    ' would, and starts editing in other columns, as F2 would.
                    If .CurrentCell.ColumnIndex = 0 Or .CurrentCell.ColumnIndex = 1 Or .CurrentCell.ColumnIndex = 2 Or .CurrentCell.ColumnIndex = 3 Or .CurrentCell.ColumnIndex = 7 Then
                        ' The cast treats these columns' editor as a ComboBox; if it is not one,
                        ' the exception reaches the message box below.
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

    ''' <summary>
    ''' Totals are taken from the bound table, not the grid: sums over the rows, with a null sum
    ''' read as 0, rounded to 2 decimals.
    ''' </summary>
    Private Sub ShowPartTotals()
        Dim Ftotal As Single = 0
        Dim FTotalTax As Single = 0
        Dim FTotalNet As Single = 0



        FTotalTax = Math.Round(Utility.ReplaceDBNullTO(CType(DgSaleItem.DataSource, DataTable).Compute("SUM(VatAmount)", ""), 0), 2)
        FTotalNet = Math.Round(Utility.ReplaceDBNullTO(CType(DgSaleItem.DataSource, DataTable).Compute("SUM(FinalAmount)", ""), 0), 2)

        ' The total before tax is net minus tax. For example, final amounts 210 and 118 with tax
        ' 10 and 18 give net 328, tax 28 and total 300.
        Ftotal = FTotalNet - FTotalTax
        TxtTotalAmt.Text = Ftotal
        TxtTotalTax.Text = FTotalTax
        TxtNetAmt.Text = FTotalNet

    End Sub

    ''' <summary>
    ''' Lists the parts of the row's group and model in FrmSearch, then fills the chosen part into
    ''' the row.
    ''' </summary>
    Private Sub ShowSearchPartList(ByVal Rowno As Integer)
        Dim PartGroupID, intModelid As Long
        Dim Dt As New DataTable
        ' Columns 1 and 0 are Part Group and Model; both are placed into the search query. An empty
        ' one counts as 0, so the list offers no part until both are chosen.
        PartGroupID = Utility.ReplaceDBNullTO(DgSaleItem.Item(1, Rowno).Value, 0)
        intModelid = Utility.ReplaceDBNullTO(DgSaleItem.Item(0, Rowno).Value, 0)

        Dim strQuery As String = " SELECT PartMaster.PartID, PartMaster.PartGroupID, PartMaster.ModelID,   PartMaster.UnitID, UnitMaster.ShortName, " & _
                 " PartMaster.LastSaleRate, PartMaster.PartNo, PartMaster.PartName FROM PartMaster INNER JOIN " & _
                 " UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID " & _
                 " WHERE (PartMaster.PartGroupID = " & PartGroupID & ") AND (PartMaster.ModelID = " & intModelid & ") "
        ' The IDs come from the grid cells converted to Long, so only numbers are placed in the
        ' query text.
        ClsConnection.ReturnTable(strQuery, Dt, "")
        Dim SFrm As New FrmSearch(Dt, "0,1,2,3,4,5")
        SFrm.ShowDialog()
        ' On OK the choice writes its PartID to column 3 and its PartNo to column 2, and sets the
        ' unit and last sale rate, as a combo choice does in CellEndEdit.
        If SFrm.DialogResult = System.Windows.Forms.DialogResult.OK Then
            DgSaleItem.Item(3, Rowno).Value = SFrm.FoundRow("PartID")
            DgSaleItem.Item(2, Rowno).Value = SFrm.FoundRow("PartNo")
            DgSaleItem.Item(colUnit.Index, Rowno).Value = SFrm.FoundRow("ShortName")
            DgSaleItem.Item(colRate.Index, Rowno).Value = SFrm.FoundRow("LastSaleRate")
        End If
        SFrm.Dispose()

    End Sub

    Private Sub DgSaleTax_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgSaleTax.CellContentClick

    End Sub
End Class
