Imports Fresh.Garrage
Imports Fresh.Windows.Controls

''' <summary>Purchases, sales, vouchers and job cards from FrmMDI's Transaction menu.</summary>
Public Class TransactionTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets group 1001 with two parts at an opening quantity of 0, so stock sums below
    ''' count only what that test books.
    ''' </summary>
    Public Sub New()
        Exec("INSERT INTO PartGroup (PartGroupID, PartGroupName) VALUES (1001, 'Lubricants')")
        Exec("INSERT INTO PartMaster (PartID, PartGroupID, PartNo, PartName, UnitID, PurchaseRate, SaleRate, OpQty) VALUES (1001, 1001, 'EO-1', 'Engine oil', 2, 80, 100, 0)")
        Exec("INSERT INTO PartMaster (PartID, PartGroupID, PartNo, PartName, UnitID, PurchaseRate, SaleRate, OpQty) VALUES (1002, 1001, 'CL-1', 'Coolant', 2, 40, 50, 0)")
    End Sub

    ''' <summary>
    ''' CloseAll runs first, then the transaction and master tables are emptied. Only the rows this
    ''' class added are removed from Ledger, PartMaster and PartGroup, so ledgers 1, 3, 4 and 5,
    ''' which the tests post to, stay in place.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
        ' The order keeps children ahead of parents: voucher lines before vouchers, job card
        ' tables before JobCardMaster, and VehicleRegister before Model and Make.
        For Each Table As String In New String() {"AccountVoucherDet", "AccountVoucher", "StockLedger", "PurchaseMaster", "SalesMaster", "JobVehicleDetailsTrn", "JobWorkAdvice", "JobCardEmpWorked", "JobCardLebourCharge", "JobCardOutSource", "JobCardMaster", "VehicleRegister", "WorkDetail", "WorkMaster", "WorkType", "EmployeeMaster", "Model", "Make"}
            Exec("DELETE FROM " & Table)
        Next
        Exec("DELETE FROM Ledger WHERE LedgerID IN (1101, 1102)")
        Exec("DELETE FROM PartMaster WHERE PartGroupID = 1001")
        Exec("DELETE FROM PartGroup WHERE PartGroupID = 1001")
    End Sub

    ''' <summary>
    ''' Adds one line through btnInsert and fills it in order: part by its shown name, rate,
    ''' quantity and tax ledger.
    ''' </summary>
    Private Shared Sub AddItem(ByVal Frm As Control, ByVal Items As DataGridView, ByVal PartName As String, ByVal Rate As Double, ByVal Qty As Double, ByVal TaxLedger As String)
        Find(Of Button)(Frm, "btnInsert").PerformClick()
        ' The line just inserted is taken to be the grid's last row.
        Dim Row As Integer = Items.Rows.Count - 1
        Pick(Items, "colPartName", Row, PartName)
        EditCell(Items, "colFinalRate", Row, Rate)
        EditCell(Items, "colQty", Row, Qty)
        ' The tax type is picked last, so its pick alone brings the tax summary up to date.
        Pick(Items, "colTaxLedger", Row, TaxLedger)
    End Sub

    ''' <summary>Releases F3 on the item grid; how many parts the part list that opens offers, or -1 when none opens.</summary>
    Private Shared Function PartsOfferedOnF3(ByVal Dlg As Dialogs, ByVal Items As DataGridView) As Integer
        ' The value stays -1 when no FrmSearch appears. Otherwise the handler records the search
        ' grid's row count and closes the list, so the test carries on.
        Dim Offered As Integer = -1
        ' The handler is registered before the key is released, so it is in place when the list
        ' opens.
        Dlg.OnShown(Of FrmSearch)(Sub(Search)
                                      Offered = Find(Of DataGridView)(Search, "grdSearch").Rows.Count
                                      Search.Close()
                                  End Sub)
        ReleaseKey(Items, Keys.F3)
        Return Offered
    End Function

    ''' <summary>F3 on the empty item grid opens nothing; on a line with no model or part group yet, an empty part list.</summary>
    Private Shared Sub F3BeforeAPartIsChosen(ByVal Dlg As Dialogs, ByVal Frm As Control, ByVal Items As DataGridView)
        ' With no rows in the grid, F3 opens nothing.
        Assert.Equal(-1, PartsOfferedOnF3(Dlg, Items))
        Find(Of Button)(Frm, "btnInsert").PerformClick()
        ' A fresh line has no part yet, so the list opens with zero rows.
        Assert.Equal(0, PartsOfferedOnF3(Dlg, Items))
        ' The test line is removed again, so the real items begin on an empty grid.
        Find(Of Button)(Frm, "BtnRemove").PerformClick()
    End Sub

    <Fact>
    Public Sub PurchaseBillWithTwoItemsAndTaxSavesStockAndVoucherThenBrowseEditDelete()
        Using Dlg As New Dialogs
            Mdi().MnuT_Purchase.PerformClick()
            Dim Frm As FrmPurchase = Forms.FrmPurchase
            ' Saving the empty form is refused with the compulsory-fields message.
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Contains("comlpulsory", Dlg.Last)

            Find(Of ModiText)(Frm, "TxtBillNo").Text = "P-101"
            Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "CmbTrType").Text = "Cash"
            ' Ledger 1 is the cash account credited below and ledger 4 the purchase account
            ' debited. The voucher asserts query by these IDs.
            Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "CmbLedger").SelectedValue = 1
            Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "cmbSalesLedger").SelectedValue = 4
            Find(Of ModiText)(Frm, "TxtLedgerName").Text = "Cash"
            Dim Items As DataGridView = Find(Of DataGridView)(Frm, "DgPurchaseItem")
            F3BeforeAPartIsChosen(Dlg, Frm, Items)
            AddItem(Frm, Items, "Engine oil", 80, 2, "Input VAT 5%")
            AddItem(Frm, Items, "Coolant", 40, 5, "Input VAT 5%")
            ' Two oil at 80 make 160 and five coolant at 40 make 200, 360 in all. Input VAT at 5 %
            ' adds 18, so the net is 378.
            Assert.Equal("378", Find(Of ModiText)(Frm, "TxtNetAmt").Text)
            Assert.Equal("18", Find(Of ModiText)(Frm, "TxtTotalTax").Text)
            Dim Taxes As DataTable = DirectCast(Find(Of DataGridView)(Frm, "DgSaleTax").DataSource, DataTable)
            ' Both lines use one tax ledger, so the summary has one row of 18.
            Assert.Equal(1, Taxes.Rows.Count)
            Assert.Equal(18.0, CDbl(Taxes.Rows(0)("VatAmount")))

            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Contains("Record saved", Dlg.Last)
            ' The inward total of 7 is 2 oil plus 5 coolant.
            Assert.Equal(7.0, CDbl(Value("SELECT SUM(InwardQty) FROM StockLedger")))
            Dim Lines As DataTable = Rows("SELECT SUM(DrAmount) AS Dr, SUM(CrAmount) AS Cr, COUNT(*) AS N FROM AccountVoucherDet")
            ' The three voucher lines are purchase Dr, tax Dr and cash Cr, and their Dr and Cr
            ' totals must match.
            Assert.Equal(3, CInt(Lines.Rows(0)("N")))
            Assert.Equal(CDbl(Lines.Rows(0)("Dr")), CDbl(Lines.Rows(0)("Cr")))
            ' Purchase account Dr 360 and input tax Dr 18 against the cash paid, Cr 378.
            Assert.Equal(360.0, CDbl(Value("SELECT DrAmount FROM AccountVoucherDet WHERE LedgerID = 4")))
            Assert.Equal(378.0, CDbl(Value("SELECT CrAmount FROM AccountVoucherDet WHERE LedgerID = 1")))

            ' PurchaseMaster's StockTrnid is the key PickInSearch selects in the Browse list.
            Dim StockTrnid As Integer = CInt(Value("SELECT StockTrnid FROM PurchaseMaster WHERE BillNo = 'P-101'"))
            ' New clears the form, so Browse has to reload everything from the database.
            Find(Of Button)(Frm, "BtnNew").PerformClick()
            ' The handler is registered before BtnBrowse opens FrmSearch, so the pick happens as
            ' soon as the list appears.
            Dlg.OnShown(Of FrmSearch)(Sub(Search) PickInSearch(Search, StockTrnid))
            Find(Of Button)(Frm, "BtnBrowse").PerformClick()
            Assert.Equal("P-101", Find(Of ModiText)(Frm, "TxtBillNo").Text)
            Assert.Equal(2, Items.Rows.Count)
            Assert.Equal("Engine oil", Items.Item("colPartName", 0).FormattedValue)
            ' Oil goes from 2 to 3, so the saved inward total becomes 3 + 5 = 8, not 7 + 8. The
            ' edit replaces the stock rows, and one voucher remains.
            EditCell(Items, "colQty", 0, 3)
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Equal(8.0, CDbl(Value("SELECT SUM(InwardQty) FROM StockLedger")))
            Assert.Equal(1, Rows("SELECT * FROM AccountVoucher").Rows.Count)

            ' Delete removes the bill together with its stock lines and its voucher.
            Find(Of Button)(Frm, "BtnDelete").PerformClick()
            Assert.Equal(0, Rows("SELECT * FROM PurchaseMaster").Rows.Count)
            Assert.Equal(0, Rows("SELECT * FROM StockLedger").Rows.Count)
            Assert.Equal(0, Rows("SELECT * FROM AccountVoucher").Rows.Count)
        End Using
    End Sub
    <Fact>
    Public Sub EnterInThePurchaseGridOpensTheCellMovesOnAndAddsALine()
        Using Dlg As New Dialogs
            Mdi().MnuT_Purchase.PerformClick()
            Dim Items As DataGridView = Find(Of DataGridView)(Forms.FrmPurchase, "DgPurchaseItem")
            ' One empty line to work in.
            Find(Of Button)(Forms.FrmPurchase, "btnInsert").PerformClick()
            ' Enter opens a combo cell's list, and starts the edit of a text cell.
            Items.CurrentCell = Items.Item("colPartName", 0)
            PressEnter(Items)
            Assert.True(DirectCast(Items.EditingControl, System.Windows.Forms.ComboBox).DroppedDown)
            ' CancelEdit closes the dropped combo without a pick.
            Items.CancelEdit()
            Items.CurrentCell = Items.Item("colQty", 0)
            PressEnter(Items)
            Assert.True(Items.IsCurrentCellInEditMode)
            Items.EditingControl.Text = "2"
            Items.EndEdit()
            ' The edit ended after Enter moves on past Unit to the rate.
            Assert.Equal("colFinalRate", Items.CurrentCell.OwningColumn.Name)
            ' Enter on the last line's tax rate adds a line.
            Items.CurrentCell = Items.Item("colTaxRate", 0)
            PressEnter(Items)
            ' Ending the edit is what lets the added second row be counted.
            Items.EndEdit()
            Assert.Equal(2, Items.Rows.Count)
        End Using
    End Sub
    <Fact>
    Public Sub SaleBillWithTwoItemsAndTaxSavesStockAndVoucherThenBrowseEditDelete()
        Using Dlg As New Dialogs
            Mdi().MnuT_Sale.PerformClick()
            Dim Frm As FrmSales = Forms.FrmSales
            Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "CmbTrType").Text = "Cash"
            Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "CmbLedger").SelectedValue = 1
            ' Ledger 3 is the sales account credited and ledger 1 receives the cash.
            Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "cmbSalesLedger").SelectedValue = 3
            Find(Of ModiText)(Frm, "TxtLedgerName").Text = "Walk-in customer"
            Dim Items As DataGridView = Find(Of DataGridView)(Frm, "DgSaleItem")
            F3BeforeAPartIsChosen(Dlg, Frm, Items)
            AddItem(Frm, Items, "Engine oil", 100, 1, "Output VAT 5%")
            AddItem(Frm, Items, "Coolant", 50, 2, "Output VAT 5%")
            ' One oil at 100 plus two coolant at 50 make 200. Output VAT at 5 % adds 10, so the
            ' net is 210.
            Assert.Equal("210", Find(Of ModiText)(Frm, "TxtNetAmt").Text)
            Assert.Equal("10", Find(Of ModiText)(Frm, "TxtTotalTax").Text)

            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Contains("Record saved", Dlg.Last)
            ' The first sale bill gets the six-digit number 000001, with no bill number typed.
            Assert.Equal("000001", Value("SELECT BillNo FROM SalesMaster"))
            ' The outward total of 3 is one oil plus two coolant.
            Assert.Equal(3.0, CDbl(Value("SELECT SUM(OutwardQty) FROM StockLedger")))
            Dim Lines As DataTable = Rows("SELECT SUM(DrAmount) AS Dr, SUM(CrAmount) AS Cr, COUNT(*) AS N FROM AccountVoucherDet")
            Assert.Equal(3, CInt(Lines.Rows(0)("N")))
            Assert.Equal(CDbl(Lines.Rows(0)("Dr")), CDbl(Lines.Rows(0)("Cr")))
            ' Cash Dr 210 against sales Cr 200 and output tax Cr 10.
            Assert.Equal(210.0, CDbl(Value("SELECT DrAmount FROM AccountVoucherDet WHERE LedgerID = 1")))
            Assert.Equal(200.0, CDbl(Value("SELECT CrAmount FROM AccountVoucherDet WHERE LedgerID = 3")))
            ' A cash sale's voucher is stored as a Receipt.
            Assert.Equal("Receipt", Value("SELECT VoucherType FROM AccountVoucher"))

            Dim StockTrnid As Integer = CInt(Value("SELECT StockTrnid FROM SalesMaster WHERE BillNo = '000001'"))
            Find(Of Button)(Frm, "BtnNew").PerformClick()
            Dlg.OnShown(Of FrmSearch)(Sub(Search) PickInSearch(Search, StockTrnid))
            Find(Of Button)(Frm, "BtnBrowse").PerformClick()
            Assert.Equal("000001", Find(Of ModiText)(Frm, "TxtBillNo").Text)
            ' Coolant on row 1 goes from 2 to 4, so the outward total becomes 1 + 4 = 5.
            EditCell(Items, "colQty", 1, 4)
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Equal(5.0, CDbl(Value("SELECT SUM(OutwardQty) FROM StockLedger")))

            Find(Of Button)(Frm, "BtnDelete").PerformClick()
            Assert.Equal(0, Rows("SELECT * FROM SalesMaster").Rows.Count)
            Assert.Equal(0, Rows("SELECT * FROM StockLedger").Rows.Count)
            Assert.Equal(0, Rows("SELECT * FROM AccountVoucher").Rows.Count)
        End Using
    End Sub
    ''' <summary>
    ''' Fills the given row of the voucher grid. A row is inserted when Row equals the row count,
    ''' one past the end. Row 0's side is left as the grid sets it, and every call here passes Dr
    ''' for row 0.
    ''' </summary>
    Private Shared Sub VoucherLine(ByVal Lines As DataGridView, ByVal Row As Integer, ByVal CrDr As String, ByVal LedgerID As Integer, ByVal Amount As Double)
        If Row = Lines.Rows.Count Then Find(Of Button)(Lines.FindForm(), "btnInsert").PerformClick()
        If Row > 0 Then EditCell(Lines, "colCrDr", Row, CrDr)
        EditCell(Lines, "colLedger", Row, LedgerID)
        ' The amount goes into the Dr column for "Dr" and into the Cr column for any other value.
        EditCell(Lines, If(CrDr = "Dr", "colDrAmount", "colCrAmount"), Row, Amount)
    End Sub

    ''' <summary>Enters and saves a voucher of the type on the cleared form: Dr ledger 2, Cr ledger 1.</summary>
    Private Shared Sub EnterVoucher(ByVal Frm As FrmAccVoucher, ByVal Lines As DataGridView, ByVal VoucherType As String, ByVal Narration As String, ByVal Amount As Double)
        ' SelectedItem matches the list item by value, so VoucherType must equal one of the box's
        ' items.
        Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "CmbVoucherType").SelectedItem = VoucherType
        Find(Of ModiText)(Frm, "TxtNarration").Text = Narration
        VoucherLine(Lines, 0, "Dr", 2, Amount)
        VoucherLine(Lines, 1, "Cr", 1, Amount)
        Find(Of Button)(Frm, "BtnSave").PerformClick()
    End Sub

    <Fact>
    Public Sub ReceiptAndJournalVouchersSaveBalancedLinesThenBrowseEditDelete()
        Using Dlg As New Dialogs
            Mdi().MnuT_Voucher.PerformClick()
            Dim Frm As FrmAccVoucher = Forms.FrmAccVoucher
            Dim Lines As DataGridView = Find(Of DataGridView)(Frm, "DgVoucher")
            Find(Of ModiText)(Frm, "TxtNarration").Text = "Cash received"
            ' Dr 500 against Cr 400 is deliberate, so that Save refuses the unequal totals.
            VoucherLine(Lines, 0, "Dr", 1, 500)
            VoucherLine(Lines, 1, "Cr", 3, 400)
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Contains("must be equal", Dlg.Last)
            ' Row 1 already exists, so its Cr amount is overwritten to 500 and no new row is
            ' added.
            VoucherLine(Lines, 1, "Cr", 3, 500)
            ' Another user's receipt takes the shown number 1 meanwhile, so this one is saved as 2.
            Exec("INSERT INTO AccountVoucher (VoucherID, VoucherNo, VoucherType, YearID) VALUES (900, '1', 'Receipt', " & YearDetails("YearID") & ")")
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            ' The message gives the number actually stored, 2, rather than the 1 that was shown.
            Assert.Contains("Record saved with bill No. 2", Dlg.Last)
            Assert.Equal("2", Value("SELECT VoucherNo FROM AccountVoucher WHERE Narration = 'Cash received'"))
            ' A second Save updates the saved voucher.
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            ' The clashing receipt 900 is removed first, so the Value queries below find only the
            ' saved receipt.
            Exec("DELETE FROM AccountVoucher WHERE VoucherID = 900")
            Assert.Equal("Receipt", Value("SELECT VoucherType FROM AccountVoucher"))
            ' Two detail lines show that the second Save replaced the lines rather than adding two
            ' more.
            Assert.Equal(2, Rows("SELECT * FROM AccountVoucherDet").Rows.Count)

            Find(Of Button)(Frm, "BtnNew").PerformClick()
            Assert.Equal("", Find(Of ModiText)(Frm, "TxtNarration").Text)
            EnterVoucher(Frm, Lines, "Journal", "Transfer", 300)
            Dim JournalID As Integer = CInt(Value("SELECT VoucherID FROM AccountVoucher WHERE VoucherType = 'Journal'"))
            ' Journals are numbered apart from receipts: the first journal is 1 while the receipt
            ' is 2.
            Assert.Equal("1", Value("SELECT VoucherNo FROM AccountVoucher WHERE VoucherID = " & JournalID))

            Find(Of Button)(Frm, "BtnNew").PerformClick()
            Dlg.OnShown(Of FrmSearch)(Sub(Search) PickInSearch(Search, JournalID))
            Find(Of Button)(Frm, "BtnBrowse").PerformClick()
            Assert.Equal("Transfer", Find(Of ModiText)(Frm, "TxtNarration").Text)
            ' Row 0's Dr line is edited in place to ledger 2 for 350.
            VoucherLine(Lines, 0, "Dr", 2, 350)
            ' The loaded Cr line is removed and a new one takes its place.
            Lines.CurrentCell = Lines(0, 1)
            ' BtnRemove acts on the current row, so CurrentCell is moved to row 1 first. With one
            ' row left, VoucherLine then inserts row 1 anew.
            Find(Of Button)(Frm, "BtnRemove").PerformClick()
            VoucherLine(Lines, 1, "Cr", 3, 350)
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Equal(350.0, CDbl(Value("SELECT SUM(DrAmount) FROM AccountVoucherDet WHERE VoucherID = " & JournalID)))
            ' The Cr line now refers to ledger 3, not the removed ledger 1, and the Dr total is
            ' the edited 350.
            Assert.Equal(3, CInt(Value("SELECT LedgerID FROM AccountVoucherDet WHERE CrAmount > 0 AND VoucherID = " & JournalID)))

            Find(Of Button)(Frm, "BtnDelete").PerformClick()
            Assert.Equal(0, Rows("SELECT * FROM AccountVoucher WHERE VoucherID = " & JournalID).Rows.Count)
            Assert.Equal(0, Rows("SELECT * FROM AccountVoucherDet WHERE VoucherID = " & JournalID).Rows.Count)
            ' Only the receipt saved earlier remains.
            Assert.Equal(1, Rows("SELECT * FROM AccountVoucher").Rows.Count)

            ' A contra voucher keeps its whole type, so Browse finds it again.
            Find(Of Button)(Frm, "BtnNew").PerformClick()
            EnterVoucher(Frm, Lines, "Contra/Bank", "Deposit", 100)
            Dim ContraID As Integer = CInt(Value("SELECT VoucherID FROM AccountVoucher WHERE VoucherType = 'Contra/Bank'"))
            Find(Of Button)(Frm, "BtnNew").PerformClick()
            Dlg.OnShown(Of FrmSearch)(Sub(Search) PickInSearch(Search, ContraID))
            Find(Of Button)(Frm, "BtnBrowse").PerformClick()
            Assert.Equal("Deposit", Find(Of ModiText)(Frm, "TxtNarration").Text)
        End Using
    End Sub
    <Fact>
    Public Sub JobCardSavedWorkedOnClosedWithItsVoucherAndPrinted()
        ' Two customers with one vehicle each share model 1101. Work head 1101 charges 500 in the
        ' workshop, with 5 % tax on ledger 5, for that model. Two employees can be assigned.
        Exec("INSERT INTO Ledger (LedgerID, LedgerGroupID, LedgerName, LedgerType, PartyName) VALUES (1101, 1, 'Anil Joshi', 'CUSTOMER', 'Anil Joshi')")
        Exec("INSERT INTO Make (MakeID, MakeName) VALUES (1101, 'Hyundai')")
        Exec("INSERT INTO Model (ModelID, MakeID, ModelName) VALUES (1101, 1101, 'i20')")
        Exec("INSERT INTO VehicleRegister (VeichaleID, LedgerID, RegNo, ModelID, FuleUse, YearID) VALUES (1101, 1101, 'MH 12 JC 1', 1101, 'Petrol', 0)")
        Exec("INSERT INTO Ledger (LedgerID, LedgerGroupID, LedgerName, LedgerType, PartyName) VALUES (1102, 1, 'Sunil Rao', 'CUSTOMER', 'Sunil Rao')")
        Exec("INSERT INTO VehicleRegister (VeichaleID, LedgerID, RegNo, ModelID, FuleUse, YearID) VALUES (1102, 1102, 'MH 12 JC 2', 1101, 'Petrol', 0)")
        Exec("INSERT INTO WorkType (WorkTypeID, WorkType) VALUES (1101, 'Service')")
        Exec("INSERT INTO WorkMaster (WorkID, WorkTypeID, WorkHeading) VALUES (1101, 1101, 'General service')")
        Exec("INSERT INTO WorkDetail (WorkDetailID, WorkID, ModelID, WorkShopCharges, CompanyCharges, YearID, TAXLedgerID, TAXRate) VALUES (1101, 1101, 1101, 500, 450, 1, 5, 5)")
        Exec("INSERT INTO EmployeeMaster (EmployeeID, EmployeeName) VALUES (1101, 'Ravi')")
        Exec("INSERT INTO EmployeeMaster (EmployeeID, EmployeeName) VALUES (1102, 'Mahesh')")
        Using Dlg As New Dialogs
            Mdi().MnuT_JobCard.PerformClick()
            Dim Frm As FrmJobCard = Forms.FrmJobCard
            Dim Tabs As TabControl = Find(Of TabControl)(Frm, "TabJobCard")
            ' Another customer's vehicle first; New clears it.
            Dlg.OnShown(Of FrmSearch)(Sub(Search) PickInSearch(Search, 1102))
            ' The first Button inside TxtRegNo opens the vehicle search, and the registered
            ' handler picks vehicle 1102.
            Find(Of ModiText)(Frm, "TxtRegNo").Controls.OfType(Of Button)().First().PerformClick()
            ' New clears the other customer's vehicle before vehicle 1101 is picked.
            Find(Of Button)(Frm, "BtnNew").PerformClick()
            Dlg.OnShown(Of FrmSearch)(Sub(Search) PickInSearch(Search, 1101))
            Find(Of ModiText)(Frm, "TxtRegNo").Controls.OfType(Of Button)().First().PerformClick()
            Assert.Equal("MH 12 JC 1", Find(Of ModiText)(Frm, "TxtRegNo").Text)
            ' Anil Joshi is the first customer of the list.
            Assert.Equal("Anil Joshi", Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "CmbLedger").Text)
            ' The model box shows make and model joined by a hyphen.
            Assert.Equal("Hyundai-i20", Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "CmbModel").Text)
            Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "CmbServiceType").Text = "Paid Service"
            Dim Checklist As DataGridView = Find(Of DataGridView)(Frm, "DgVeichalePosition")
            ' Ticks the first checklist row. After saving, its heading is Spare Wheel and its
            ' value is stored as "True".
            EditCell(Checklist, "colVehiclDetails", 0, True)
            Find(Of Button)(Frm, "btnInsert_workDet").PerformClick()
            ' Work detail 1101 is advised for the vehicle.
            EditCell(Find(Of DataGridView)(Frm, "DgWorkAdvice"), "colAdvWorkDetail", 0, 1101)
            Dim Employees As DataGridView = Find(Of DataGridView)(Frm, "DgEmployee")
            Find(Of Button)(Frm, "BtnInsert_Emp").PerformClick()
            Pick(Employees, "colEmployeeID", 0, "Ravi")
            Find(Of Button)(Frm, "BtnInsert_Emp").PerformClick()
            ' Ravi, on the first row, isn't offered again on the second.
            Pick(Employees, "colEmployeeID", 1, "Ravi")
            ' The attempted pick leaves the cell DBNull.
            Assert.True(IsDBNull(Employees.Item("colEmployeeID", 1).Value))
            Pick(Employees, "colEmployeeID", 1, "Mahesh")
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Contains("Job Card Saved", Dlg.Last)
            Dim JobCardID As Integer = CInt(Value("SELECT JobCardID FROM JobCardMaster WHERE RegNo = 'MH 12 JC 1'"))
            ' All five checklist rows are saved, though only the first is ticked.
            Assert.Equal(5, Rows("SELECT * FROM JobVehicleDetailsTrn").Rows.Count)
            Assert.Equal("True", Value("SELECT VehicleDetails FROM JobVehicleDetailsTrn WHERE DetailsHeading = 'Spare Wheel'"))
            Assert.Equal(1, Rows("SELECT * FROM JobWorkAdvice WHERE WorkDetailID = 1101").Rows.Count)
            ' Employee 1101 is recorded once, from the first row only.
            Assert.Equal(1, Rows("SELECT * FROM JobCardEmpWorked WHERE EmployeeID = 1101").Rows.Count)

            Tabs.SelectedTab = Frm.PnlLabourDetails
            Find(Of Button)(Frm, "BtnInsert_LebChar").PerformClick()
            Dim Labour As DataGridView = Find(Of DataGridView)(Frm, "DgLabourCharge")
            EditCell(Labour, "colWorkDetailID", 0, 1101)
            ' The work head's pick alone works out the line: its charge 500 and 5 % tax.
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            ' A charge of 500 plus 5 % tax gives 525.
            Assert.Equal(525.0, CDbl(Value("SELECT WorkTotalAmount FROM JobCardLebourCharge")))
            EditCell(Labour, "colWorkDiscount", 0, 10)
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            ' The discount of 10 is a percentage: 500 less 10 % is 450, and 5 % tax adds 22.5,
            ' giving 472.5.
            Assert.Equal(472.5, CDbl(Value("SELECT WorkTotalAmount FROM JobCardLebourCharge")))

            Tabs.SelectedTab = Frm.PnlPartUsed
            Dim Parts As DataGridView = Find(Of DataGridView)(Frm, "DgSaleItem")
            ' F3 on the empty part grid opens nothing; on a part name with no part group yet, an
            ' empty part list.
            Assert.Equal(-1, PartsOfferedOnF3(Dlg, Parts))
            Find(Of Button)(Frm, "btnInsert_Part").PerformClick()
            ' CurrentCell is put on the part name, so F3 has a line to act on.
            Parts.CurrentCell = Parts.Item("colPartName", 0)
            Assert.Equal(0, PartsOfferedOnF3(Dlg, Parts))
            ' Part 1001 is picked by its ID.
            EditCell(Parts, "colPartName", 0, 1001)
            ' Charged at 110, above the catalogue's 100.
            EditCell(Parts, "colFinalRate", 0, 110)
            EditCell(Parts, "colQty", 0, 2)
            EditCell(Parts, "colTaxLedger", 0, 5)
            ' A second line added before saving keeps the first.
            Find(Of Button)(Frm, "btnInsert_Part").PerformClick()
            EditCell(Parts, "colPartName", 1, 1002)
            EditCell(Parts, "colFinalRate", 1, 50)
            EditCell(Parts, "colQty", 1, 1)
            EditCell(Parts, "colTaxLedger", 1, 5)
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            ' Two oil and one coolant give an outward total of 3.
            Assert.Equal(3.0, CDbl(Value("SELECT SUM(OutwardQty) FROM StockLedger")))
            ' The parts' stock rows and the job card share one StockTrnid.
            Assert.Equal(CInt(Value("SELECT StockTrnid FROM StockLedger")), CInt(Value("SELECT StockTrnid FROM JobCardMaster")))

            Tabs.SelectedTab = Frm.PnlOutSourcing
            Find(Of Button)(Frm, "BtnInsert_OutSource").PerformClick()
            Dim Outside As DataGridView = Find(Of DataGridView)(Frm, "DgOutSource")
            EditCell(Outside, "colOutSourceDescription", 0, "Painting")
            EditCell(Outside, "colOutSourRate", 0, 1000)
            EditCell(Outside, "colOutSourTaxLedgerID", 0, 5)
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            ' 1000 plus 5 % tax gives 1050.
            Assert.Equal(1050.0, CDbl(Value("SELECT OutSourAmount FROM JobCardOutSource")))

            ' A new window opens the card from its Open list before the item tabs are shown.
            Frm.Close()
            Mdi().MnuT_JobCard.PerformClick()
            Frm = Forms.FrmJobCard
            Tabs = Find(Of TabControl)(Frm, "TabJobCard")
            Tabs.SelectedTab = Frm.PnlOpenJobCard
            Dim Open As DataGridView = Find(Of DataGridView)(Frm, "DgAllJobCard")
            ' The saved, still open card is the only one listed.
            Assert.Equal(1, Open.Rows.Count)
            ' Double-clicking its row loads the card into the form.
            DoubleClick(Open, 0)
            Assert.Equal("MH 12 JC 1", Find(Of ModiText)(Frm, "TxtRegNo").Text)
            Tabs.SelectedTab = Frm.PnlLabourDetails
            Labour = Find(Of DataGridView)(Frm, "DgLabourCharge")
            Assert.Equal(1, Labour.Rows.Count)
            Assert.Equal("General service", Labour.Item("colWorkDetailID", 0).FormattedValue)
            ' After loading, each labour row has a cell for every column.
            Assert.Equal(Labour.ColumnCount, Labour.Rows(0).Cells.Count)
            Tabs.SelectedTab = Frm.PnlPartUsed
            Parts = Find(Of DataGridView)(Frm, "DgSaleItem")
            Assert.Equal("Engine oil", Parts.Item("colPartName", 0).FormattedValue)
            Assert.Equal("Output VAT 5%", Parts.Item("colTaxLedger", 0).FormattedValue)
            Tabs.SelectedTab = Frm.PnlOutSourcing
            Assert.Equal("Output VAT 5%", Find(Of DataGridView)(Frm, "DgOutSource").Item("colOutSourTaxLedgerID", 0).FormattedValue)

            Tabs.SelectedTab = Frm.PnlCloseJob
            Find(Of Button)(Frm, "BtnCalculate").PerformClick()
            Dim TotalTax As DataTable = DirectCast(Find(Of DataGridView)(Frm, "DgTotalTax").DataSource, DataTable)
            ' The tax table is read through DefaultView, so only the rows the view shows are
            ' counted.
            Assert.Equal(1, TotalTax.DefaultView.Count)
            ' The single tax row for ledger 5 adds 22.5 on labour, 13.5 on the 270 of parts and 50
            ' on out-sourcing, giving 86.
            Assert.Equal(86.0, CDbl(TotalTax.DefaultView(0)("TaxAmount")))
            ' Labour after its discount 450, parts as charged 270, out-sourcing 1000 and tax 86.
            Assert.Equal("1806", Find(Of ModiText)(Frm, "TxtTotalPayble").Text)
            Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "CmbTrType").SelectedItem = "Cash"
            ' Ledger 3 takes the job's income Cr and ledger 1 the cash Dr.
            Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "cmbJobLedger").SelectedValue = 3
            Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "CmbTrnsLedger").SelectedValue = 1
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Contains("Job Card Closed", Dlg.Last)
            Assert.Equal("CLOSED", Value("SELECT JobStatus FROM JobCardMaster"))
            Dim Lines As DataTable = Rows("SELECT SUM(DrAmount) AS Dr, SUM(CrAmount) AS Cr FROM AccountVoucherDet")
            Assert.Equal(1806.0, CDbl(Lines.Rows(0)("Dr")))
            Assert.Equal(1806.0, CDbl(Lines.Rows(0)("Cr")))
            ' Ledger 3's Cr of 1720 is the 1806 payable less the 86 of tax.
            Assert.Equal(1720.0, CDbl(Value("SELECT CrAmount FROM AccountVoucherDet WHERE LedgerID = 3")))

            Tabs.SelectedTab = Frm.PnlOpenJobCard
            ' A closed card drops out of the Open list.
            Assert.Equal(0, Open.Rows.Count)
            Tabs.SelectedTab = Frm.PnlJobCard
            Find(Of Button)(Frm, "BtnNew").PerformClick()
            Dlg.OnShown(Of FrmSearch)(Sub(Search) PickInSearch(Search, JobCardID))
            Find(Of Button)(Frm, "BtnBrowse").PerformClick()
            ' Labour and Parts still refer to the grids found earlier, so these counts show the
            ' reload fills the same grid objects.
            Assert.Equal(1, Labour.Rows.Count)
            Assert.Equal(2, Parts.Rows.Count)
            ' Equal(Of Object) compares the boxed cell value with True, so the tick survives
            ' saving and reloading.
            Assert.Equal(Of Object)(True, Find(Of DataGridView)(Frm, "DgVeichalePosition").Item("colVehiclDetails", 0).Value)
            ' Passing through the model box without a change keeps the advised work.
            Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "CmbModel").Focus()
            Find(Of ModiText)(Frm, "TxtRegNo").Focus()
            Assert.Equal(1, Find(Of DataGridView)(Frm, "DgWorkAdvice").Rows.Count)

            Tabs.SelectedTab = Frm.PnlCloseJob
            Find(Of Button)(Frm, "BtnPrint").PerformClick()
            ' BtnPrint opens the job card report in a new FrmRptView, and the last one is read.
            Dim Report As CrystalDecisions.CrystalReports.Engine.ReportDocument = Forms.FrmMDI.MdiChildren.OfType(Of FrmRptView)().Last().Viewer.ReportSource
            Assert.IsType(Of rptJobCardMain)(Report)
            Assert.Equal("MH 12 JC 1", Report.DataSource.Tables("rptJobcardMain").Rows(0)("RegNo"))
            ' The report joins make and model with a spaced " - ", unlike the form's box.
            Assert.Equal("Hyundai - i20", Report.DataSource.Tables("rptJobcardMain").Rows(0)("MakeModel"))
            Assert.Equal(1, Report.DataSource.Tables("rptJobCardLabourCharges").Rows.Count)
            Assert.Equal(2, Report.DataSource.Tables("rptJobCardPartUsed").Rows.Count)
            Assert.Equal(1, Report.DataSource.Tables("rptJobCardOutSource").Rows.Count)

            ' A card of another model, loaded after the first card's labour list was filled, shows
            ' its own work head.
            Exec("INSERT INTO Model (ModelID, MakeID, ModelName) VALUES (1102, 1101, 'Verna')")
            ' The second vehicle moves to model 1102, so its card needs the new work head.
            Exec("UPDATE VehicleRegister SET ModelID = 1102 WHERE VeichaleID = 1102")
            Exec("INSERT INTO WorkMaster (WorkID, WorkTypeID, WorkHeading) VALUES (1102, 1101, 'Wheel alignment')")
            Exec("INSERT INTO WorkDetail (WorkDetailID, WorkID, ModelID, WorkShopCharges, CompanyCharges, YearID, TAXLedgerID, TAXRate) VALUES (1102, 1102, 1102, 300, 250, 1, 5, 5)")
            ' Card 1102 is inserted directly with one labour line: 300 plus 5 % tax gives 315.
            Exec("INSERT INTO JobCardMaster (JobCardID, JobCardNo, VeichaleID, RegNo, ModelID, YearID) VALUES (1102, '000002', 1102, 'MH 12 JC 2', 1102, 1)")
            Exec("INSERT INTO JobCardLebourCharge (JobCardID, WorkDetailID, WorkCharges, WorkDiscount, TAXLedgerID, TAXRate, TAXAmount, WorkTotalAmount) VALUES (1102, 1102, 300, 0, 5, 5, 15, 315)")
            Tabs.SelectedTab = Frm.PnlJobCard
            Dlg.OnShown(Of FrmSearch)(Sub(Search) PickInSearch(Search, 1102))
            ' Search picks card 1102 while the form still shows the first card.
            Find(Of Button)(Frm, "BtnBrowse").PerformClick()
            Tabs.SelectedTab = Frm.PnlLabourDetails
            Assert.Equal("Wheel alignment", Labour.Item("colWorkDetailID", 0).FormattedValue)
        End Using
    End Sub
End Class
