Imports CrystalDecisions.CrystalReports.Engine
Imports Fresh.Garrage

''' <summary>Account and garage reports for a date range, shown in FrmRptView.</summary>
Public Class ReportTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    Private Shared Function Node(ByVal Nodes As TreeNodeCollection, ByVal Tag As String) As TreeNode
        For Each N As TreeNode In Nodes
            If Convert.ToString(N.Tag) = Tag Then Return N
            Dim Found As TreeNode = Node(N.Nodes, Tag)
            If Found IsNot Nothing Then Return Found
        Next
        Return Nothing
    End Function

    ''' <summary>Picks the report, sets the date range to the year so far and shows it.</summary>
    Private Shared Function Show(ByVal Frm As System.Windows.Forms.Form, ByVal Tag As String) As ReportDocument
        Dim Tree As TreeView = Find(Of TreeView)(Frm, "TV")
        Tree.SelectedNode = Node(Tree.Nodes, Tag)
        Find(Of DateTimePicker)(Frm, "DtpFrom").Value = Today.AddDays(-1)
        Find(Of DateTimePicker)(Frm, "DtpTo").Value = Today
        Find(Of Button)(Frm, "BtnShow").PerformClick()
        Dim View As FrmRptView = Forms.FrmMDI.MdiChildren.OfType(Of FrmRptView)().Last()
        Return DirectCast(View.Viewer.ReportSource, ReportDocument)
    End Function

    <Fact>
    Public Sub AccountLedgerShowsTheOpeningAndTheContraLines()
        Using Dlg As New Dialogs
            Dim Stamp As String = Format(Today, "yyyy-MM-dd") & " 10:30:00"
            Exec("INSERT INTO AccountVoucher (VoucherID, VoucherNo, VoucherDate, VoucherType, Narration, YearID) VALUES (950, '1', '" & Stamp & "', 'Receipt', 'Cash sale', 1)")
            Exec("INSERT INTO AccountVoucherDet (VoucherDetID, VoucherID, LedgerID, DrAmount, CrAmount) VALUES (1, 950, 1, 500, NULL)")
            Exec("INSERT INTO AccountVoucherDet (VoucherDetID, VoucherID, LedgerID, DrAmount, CrAmount) VALUES (2, 950, 3, NULL, 500)")
            Try
                Mdi().MnuR_AccountReports.PerformClick()
                Dim Frm As FrmAccountRpt = Forms.FrmAccountRpt
                Dim Ledgers As ListBox = Find(Of ListBox)(Frm, "LstLedger")
                Find(Of TreeView)(Frm, "TV").SelectedNode = Node(Find(Of TreeView)(Frm, "TV").Nodes, "Account Ledger")
                Ledgers.SelectedIndex = 0
                Dim Report As ReportDocument = Show(Frm, "Account Ledger")
                Assert.IsType(Of rptAccountLedger)(Report)
                Assert.Equal("'Account Ledger'", Report.DataDefinition.FormulaFields("Title1").Text)
                Assert.Equal("'My Garage'", Report.DataDefinition.FormulaFields("Firm_Name").Text)
                Dim Lines As DataTable = Report.DataSource.Tables(0)
                Assert.Equal(2, Lines.Rows.Count)
                Assert.Equal("Opening Balance", Lines.Rows(0)("LedgerName"))
                Assert.Equal("Sales Account", Lines.Rows(1)("LedgerName"))
                Assert.Equal(500.0, Lines.Rows(1)("DrAmount"))
                Assert.Equal("Cash", Lines.Rows(1)("MainLedgerName"))
            Finally
                Exec("DELETE FROM AccountVoucherDet WHERE VoucherID = 950")
                Exec("DELETE FROM AccountVoucher WHERE VoucherID = 950")
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub PurchaseRegisterShowsTheBillsOfTheRange()
        Using Dlg As New Dialogs
            Dim Stamp As String = Format(Today, "yyyy-MM-dd") & " 15:00:00"
            Exec("INSERT INTO PurchaseMaster (StockTrnid, SupplierName, BillNo, BillDate, TrnType, TotalAmount, TotalTax, FinalAmount, YearID) VALUES (950, 'Auto Spares', 'B-7', '" & Stamp & "', 'Cash', 100, 5, 105, 1)")
            Try
                Mdi().MnuR_GarrageReports.PerformClick()
                Dim Report As ReportDocument = Show(Forms.FrmGarrageRpt, "Purchase Register")
                Assert.IsType(Of rptPurchaseRegister)(Report)
                Assert.Equal("'From " & Format(Today.AddDays(-1), "dd-MM-yyyy") & " To " & Format(Today, "dd-MM-yyyy") & "'", Report.DataDefinition.FormulaFields("Title2").Text)
                Dim Bills As DataTable = Report.DataSource.Tables(0)
                Assert.Equal(1, Bills.Rows.Count)
                Assert.Equal("B-7", Bills.Rows(0)("BillNo"))
                Assert.Equal(CDate(Stamp), Bills.Rows(0)("BillDate"))
                Assert.Equal(105.0, Bills.Rows(0)("FinalAmount"))
            Finally
                Exec("DELETE FROM PurchaseMaster WHERE StockTrnid = 950")
            End Try
        End Using
    End Sub
End Class
