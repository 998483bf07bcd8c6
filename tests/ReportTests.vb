Imports CrystalDecisions.CrystalReports.Engine
Imports Fresh.Garrage

''' <summary>Account and garage reports for a date range, shown in FrmRptView.</summary>
Public Class ReportTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance of this class for each test and disposes it afterwards, so
    ''' CloseAll runs once after every test here, whether the test passed or failed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Searches the tree depth first and compares each node's Tag as text. A node is checked before
    ''' its children, and its children before its next sibling. The first match at any depth is
    ''' returned.
    ''' </summary>
    Private Shared Function Node(ByVal Nodes As TreeNodeCollection, ByVal Tag As String) As TreeNode
        For Each N As TreeNode In Nodes
            ' The parent is compared before its children are searched, so when a parent and a
            ' child share the Tag, the parent is the one returned.
            If Convert.ToString(N.Tag) = Tag Then Return N
            Dim Found As TreeNode = Node(N.Nodes, Tag)
            If Found IsNot Nothing Then Return Found
        Next
        ' Nothing is returned when no node at any depth carries the Tag, and Show then sets
        ' SelectedNode to Nothing.
        Return Nothing
    End Function

    ''' <summary>Picks the report, sets the date range to today and shows it; a period starts at 00:00 of its from-date.</summary>
    Private Shared Function Show(ByVal Frm As System.Windows.Forms.Form, ByVal Tag As String) As ReportDocument
        ' Both pickers get today, so every report this helper opens covers a single day. Any row
        ' timed later that day still falls inside it.
        Dim Tree As TreeView = Find(Of TreeView)(Frm, "TV")
        Tree.SelectedNode = Node(Tree.Nodes, Tag)
        Find(Of DateTimePicker)(Frm, "DtpFrom").Value = Today
        Find(Of DateTimePicker)(Frm, "DtpTo").Value = Today
        ' The form's show button builds the report and opens it in a viewer window. The asserts
        ' then read that window rather than the form.
        Find(Of Button)(Frm, "BtnShow").PerformClick()
        ' The newest FrmRptView among FrmMDI's children is taken as the one this click opened.
        ' Last() throws if no such window is open.
        Dim View As FrmRptView = Forms.FrmMDI.MdiChildren.OfType(Of FrmRptView)().Last()
        ' DirectCast throws InvalidCastException when the viewer's source isn't a ReportDocument,
        ' so a wrong report type fails here before any assert.
        Return DirectCast(View.Viewer.ReportSource, ReportDocument)
    End Function

    <Fact>
    Public Sub AccountLedgerShowsTheOpeningAndTheContraLines()
        Using Dlg As New Dialogs
            ' 10:30 on today's date lies within the today-to-today range Show sets, because the
            ' period starts at 00:00 of the from-date.
            Dim Stamp As String = Format(Today, "yyyy-MM-dd") & " 10:30:00"
            ' The fixed VoucherID 950 lets the Finally block delete exactly the rows this test
            ' adds.
            Exec("INSERT INTO AccountVoucher (VoucherID, VoucherNo, VoucherDate, VoucherType, Narration, YearID) VALUES (950, '1', '" & Stamp & "', 'Receipt', 'Cash sale', 1)")
            ' The two detail lines are Dr 500 on ledger 1 and Cr 500 on ledger 3, so the voucher
            ' balances.
            Exec("INSERT INTO AccountVoucherDet (VoucherDetID, VoucherID, LedgerID, DrAmount, CrAmount) VALUES (1, 950, 1, 500, NULL)")
            Exec("INSERT INTO AccountVoucherDet (VoucherDetID, VoucherID, LedgerID, DrAmount, CrAmount) VALUES (2, 950, 3, NULL, 500)")
            Try
                Mdi().MnuR_AccountReports.PerformClick()
                Dim Frm As FrmAccountRpt = Forms.FrmAccountRpt
                Dim Ledgers As ListBox = Find(Of ListBox)(Frm, "LstLedger")
                ' The first entry of LstLedger is the ledger reported on. The asserts expect it to
                ' be shown as Cash, with the voucher's other side as the contra line.
                Ledgers.SelectedIndex = 0
                Dim Report As ReportDocument = Show(Frm, "Account Ledger")
                Assert.IsType(Of rptAccountLedger)(Report)
                ' Crystal formula texts are string literals, so the expected values keep their
                ' single quotes.
                Assert.Equal("'Account Ledger'", Report.DataDefinition.FormulaFields("Title1").Text)
                Assert.Equal("'My Garage'", Report.DataDefinition.FormulaFields("Firm_Name").Text)
                Dim Lines As DataTable = Report.DataSource.Tables(0)
                ' The report has two rows: the opening line first, then the single line from the
                ' seeded voucher. The seeded voucher's Cr side appears here as a Dr of 500 against
                ' Cash.
                Assert.Equal(2, Lines.Rows.Count)
                Assert.Equal("Opening Balance", Lines.Rows(0)("LedgerName"))
                Assert.Equal("Sales Account", Lines.Rows(1)("LedgerName"))
                Assert.Equal(500.0, Lines.Rows(1)("DrAmount"))
                Assert.Equal("Cash", Lines.Rows(1)("MainLedgerName"))
            Finally
                ' Detail rows go before the voucher they belong to, and this cleanup runs even
                ' when an assert above fails.
                Exec("DELETE FROM AccountVoucherDet WHERE VoucherID = 950")
                Exec("DELETE FROM AccountVoucher WHERE VoucherID = 950")
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub PurchaseRegisterShowsTheBillsOfTheRange()
        Using Dlg As New Dialogs
            ' The bill is dated 09:30 today, so it falls in today's range.
            Dim Stamp As String = Format(Today, "yyyy-MM-dd") & " 09:30:00"
            ' The bill has a total of 100 plus tax 5, giving a final amount of 105. StockTrnid 950
            ' is the key the Finally block deletes by.
            Exec("INSERT INTO PurchaseMaster (StockTrnid, SupplierName, BillNo, BillDate, TrnType, TotalAmount, TotalTax, FinalAmount, YearID) VALUES (950, 'Auto Spares', 'B-7', '" & Stamp & "', 'Cash', 100, 5, 105, 1)")
            Try
                Mdi().MnuR_GarrageReports.PerformClick()
                Dim Report As ReportDocument = Show(Forms.FrmGarrageRpt, "Purchase Register")
                Assert.IsType(Of rptPurchaseRegister)(Report)
                ' Title2 states the range in dd-MM-yyyy, with today as both ends and quoted as a
                ' formula literal.
                Assert.Equal("'From " & Format(Today, "dd-MM-yyyy") & " To " & Format(Today, "dd-MM-yyyy") & "'", Report.DataDefinition.FormulaFields("Title2").Text)
                Dim Bills As DataTable = Report.DataSource.Tables(0)
                Assert.Equal(1, Bills.Rows.Count)
                Assert.Equal("B-7", Bills.Rows(0)("BillNo"))
                ' BillDate comes back with its 09:30 time, not cut to the day.
                Assert.Equal(CDate(Stamp), Bills.Rows(0)("BillDate"))
                Assert.Equal(105.0, Bills.Rows(0)("FinalAmount"))
            Finally
                Exec("DELETE FROM PurchaseMaster WHERE StockTrnid = 950")
            End Try
        End Using
    End Sub
    <Fact>
    Public Sub StockReportsCountOpeningInwardAndOutward()
        Using Dlg As New Dialogs
            ' Bought before noon and sold after it: both belong to today's period and to the stock as on today.
            Dim Stamp As String = Format(Today, "yyyy-MM-dd") & " 09:30:00"
            Dim Afternoon As String = Format(Today, "yyyy-MM-dd") & " 15:00:00"
            ' Group 960 holds two parts: Tyre with an opening quantity of 4 and Valve with 9. All
            ' stock rows below concern Tyre.
            Exec("INSERT INTO PartGroup (PartGroupID, PartGroupName) VALUES (960, 'Tyres')")
            Exec("INSERT INTO PartMaster (PartID, PartGroupID, PartNo, PartName, UnitID, PurchaseRate, SaleRate, OpQty) VALUES (960, 960, 'T-1', 'Tyre', 1, 2000, 2500, 4)")
            Exec("INSERT INTO PartMaster (PartID, PartGroupID, PartNo, PartName, UnitID, PurchaseRate, SaleRate, OpQty) VALUES (961, 960, 'V-1', 'Valve', 1, 20, 25, 9)")
            Exec("INSERT INTO PurchaseMaster (StockTrnid, SupplierName, BillNo, BillDate, TrnType, YearID) VALUES (960, 'Auto Spares', 'B-8', '" & Stamp & "', 'Cash', 1)")
            ' Tyre has an inward quantity of 6 from the morning purchase.
            Exec("INSERT INTO StockLedger (StockTrnid, TrnType, PartID, TrDate, InwardQty, Rate, FinalRate, YearID) VALUES (960, 'PURCHASE', 960, '" & Stamp & "', 6, 2000, 2000, 1)")
            Exec("INSERT INTO SalesMaster (StockTrnid, CustmerName, BillNo, BillDate, TrnType, YearID) VALUES (961, 'Walk-in', '000009', '" & Afternoon & "', 'Cash', 1)")
            ' Tyre has an outward quantity of 3 from the afternoon sale of the same day.
            Exec("INSERT INTO StockLedger (StockTrnid, TrnType, PartID, TrDate, OutwardQty, Rate, FinalRate, YearID) VALUES (961, 'SALE', 960, '" & Afternoon & "', 3, 2500, 2500, 1)")
            Try
                Mdi().MnuR_GarrageReports.PerformClick()
                Dim Frm As FrmGarrageRpt = Forms.FrmGarrageRpt
                Dim Model As Fresh.Windows.Controls.ComboBox = Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "CmbModel")
                ' The model box's DisplayMember must name a column of its DataTable source, or the
                ' box would show no text.
                Assert.True(DirectCast(Model.DataSource, DataTable).Columns.Contains(Model.DisplayMember))
                Dim Tree As TreeView = Find(Of TreeView)(Frm, "TV")
                ' Stock Position is picked directly rather than through Show, because it is driven
                ' by the single DtpUpto date, not the from and to pickers.
                Tree.SelectedNode = Node(Tree.Nodes, "Stock Position")
                Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "CmbPartGroup").SelectedValue = 960
                Find(Of DateTimePicker)(Frm, "DtpUpto").Value = Today
                Find(Of Button)(Frm, "BtnShow").PerformClick()
                Dim Position As DataTable = DirectCast(Forms.FrmMDI.MdiChildren.OfType(Of FrmRptView)().Last().Viewer.ReportSource, ReportDocument).DataSource.Tables(0)
                ' InQty 10 is Tyre's opening 4 plus the 6 bought today. OutQty 3 is the afternoon
                ' sale.
                Assert.Equal(10.0, CDbl(Position.Rows(0)("InQty")))
                Assert.Equal(3.0, CDbl(Position.Rows(0)("OutQty")))

                ' The group's first part, Tyre, is the one shown, and so the one reported.
                Dim Ledger As ReportDocument = Show(Frm, "Stock Ledger")
                Dim Lines As DataTable = Ledger.DataSource.Tables(0)
                ' The ledger has three lines in date order: the opening stock of 4, the purchase,
                ' then the sale.
                Assert.Equal(3, Lines.Rows.Count)
                Assert.Equal("Opening Stock", Lines.Rows(0)("Desp"))
                Assert.Equal(4.0, CDbl(Lines.Rows(0)("InQty")))
                ' Desp joins the transaction type and its text with the party after "- ".
                Assert.Equal("Cash Purchse- Auto Spares", Lines.Rows(1)("Desp"))
                Assert.Equal("Cash Sale- Walk-in", Lines.Rows(2)("Desp"))
                ' LastSaleRate 2500 is the rate of the afternoon sale row.
                Assert.Equal(2500.0, CDbl(Lines.Rows(2)("LastSaleRate")))
            Finally
                ' StockLedger rows are removed first, then the bills and the parts they refer to,
                ' and the group last.
                Exec("DELETE FROM StockLedger WHERE PartID = 960")
                Exec("DELETE FROM PurchaseMaster WHERE StockTrnid = 960")
                Exec("DELETE FROM SalesMaster WHERE StockTrnid = 961")
                Exec("DELETE FROM PartMaster WHERE PartGroupID = 960")
                Exec("DELETE FROM PartGroup WHERE PartGroupID = 960")
            End Try
        End Using
    End Sub
End Class
