' Builds three accounting reports (ledger list, ledger position and account ledger) from SQL
' queries, loads each into a Crystal Reports document and opens it in a viewer window under the
' same MDI parent. The Tag of the selected tree node picks the report: TV_AfterSelect shows the
' filter panels that report uses, and BtnShow_Click builds the query from them. For the account
' ledger, CreateAccountLedgerTable first rebuilds tmpAccountLedger, and then that table is read
' back. ShowReport fills the shared DtShowRpt field, binds it to the report and calls SetHeading
' before the viewer is shown.
Imports Fresh.Windows.Controls
Public Class FrmAccountRpt
    Dim Conn As New ClsConnection
    Dim Utility As New ClsUtility
    Dim DtShowRpt As DataTable
    ''' <summary>
    ''' Clearing DataSourceConnections before SetDataSource makes the report read the DataTable just
    ''' filled rather than any connection stored in the report.
    ''' </summary>
    Private Sub ShowReport(ByVal Qry As String, ByVal TableName As String, ByVal ReportObj As Object, ByVal strTitle1 As String, Optional ByVal strTitle2 As String = "")
        Call ClsConnection.ReturnTable(Qry, DtShowRpt, TableName)
        CType(ReportObj, CrystalDecisions.CrystalReports.Engine.ReportDocument).DataSourceConnections.Clear()
        CType(ReportObj, CrystalDecisions.CrystalReports.Engine.ReportDocument).SetDataSource(DtShowRpt)
        Dim ObjShow As New FrmRptView(CType(ReportObj, CrystalDecisions.CrystalReports.Engine.ReportDocument), "")
        ObjShow.MdiParent = Me.MdiParent
        ' The headings are set after the viewer is built but before Show, so the first render
        ' already has the firm and title texts.
        Call SetHeading(ReportObj, strTitle1, strTitle2)
        ObjShow.Show()
    End Sub
    ''' <summary>
    ''' Each formula field gets a quoted string literal. Firm name and address have their single
    ''' quotes doubled so they stay one literal. Any exception, such as a field the report lacks,
    ''' skips the remaining assignments without a message, and the report is still shown.
    ''' </summary>
    Private Sub SetHeading(ByRef ReportObj As Object, ByVal strTitle1 As String, Optional ByVal strTitle2 As String = "")
        Try
            ReportObj.DataDefinition.FormulaFields("Firm_Name").Text = "'" & Replace(CStr(Utility.ReplaceDBNullTO(FirmDetails("FirmName"), "")), "'", "''") & "'"
            ReportObj.DataDefinition.FormulaFields("Address").Text = "'" & Replace(CStr(Utility.ReplaceDBNullTO(FirmDetails("FirmAddress"), "")), "'", "''") & "'"
            ReportObj.DataDefinition.FormulaFields("Title1").Text = "'" & Utility.ReplaceDBNullTO(strTitle1, "") & "'"
            ReportObj.DataDefinition.FormulaFields("Title2").Text = "'" & Utility.ReplaceDBNullTO(strTitle2, "") & "'"
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Holds the work for the account ledger: it empties tmpAccountLedger, inserts TAG 1 detail
    ''' rows for each selected ledger, and then inserts one TAG 0 opening-balance row per ledger in
    ''' strSelIDs.
    ''' </summary>
    Private Sub CreateAccountLedgerTable(ByVal strSelIDs As String)
        Dim tmpLedGrSel As String
        Dim Obj As Object
        Dim Con As SqlClient.SqlConnection = ClsConnection.Connect()
        Dim tnx As SqlClient.SqlTransaction
        ' The delete and all inserts share one transaction, so they commit together. On any error
        ' they roll back, the error is not reported, and the table keeps its earlier rows.
        tnx = Con.BeginTransaction(IsolationLevel.ReadCommitted)
        Try
            Conn.ExecuteQry("DELETE FROM tmpAccountLedger", tnx)
            ' For each selected ledger it takes every other line of vouchers in the year and date
            ' range that also post to that ledger. Those rows are stored under the selected
            ' ledger's ID, so the report lists the counter ledgers and their amounts.
            For Each Obj In LstLedger.SelectedItems
                Conn.ExecuteQry(" INSERT INTO tmpAccountLedger SELECT 1 AS TAG,VoucherDate, VoucherNO, ChequeNo, VoucherType," & _
                Obj.item("LedgerID") & " AS MainLedgerID, LedgerName, CrAmount, DrAmount " + _
                " FROM AccountVoucher INNER JOIN " + _
                " AccountVoucherDet ON AccountVoucher.VoucherID = AccountVoucherDet.VoucherID INNER JOIN " + _
                " Ledger ON AccountVoucherDet.LedgerID = Ledger.LedgerID " + _
                " WHERE AccountVoucher.YearID =" & YearDetails("YearID") & " AND AccountVoucherDet.LedgerID <> " & Obj.item("LedgerID") & _
                " AND VoucherDate BETWEEN '" & SQLDate(DtpFrom.Value) & " 00:00:00' AND '" & SQLDate(DtpTo.Value) & " 23:59:59' " & _
                " AND AccountVoucher.VoucherID IN(SELECT DISTINCT M.VoucherID FROM AccountVoucher AS M INNER JOIN " + _
                " AccountVoucherDet AS D ON M.VoucherID = D.VoucherID " + _
                " WHERE M.YearID =" & YearDetails("YearID") & " AND D.LedgerID = " & Obj.item("LedgerID") & _
                " AND VoucherDate BETWEEN '" & SQLDate(DtpFrom.Value) & " 00:00:00' AND '" & SQLDate(DtpTo.Value) & " 23:59:59')", tnx)
            Next
            ' The opening balance is the ledger's own DrOpening/CrOpening plus this year's voucher
            ' totals dated before the From date, netted to one side. Example: DrOpening 500 and
            ' earlier vouchers of Dr 200 and Cr 900 give Dr 700 and Cr 900, so the row gets Cr 200
            ' and Dr 0. The row is dated at midnight of the From date.
            tmpLedGrSel = " INSERT INTO tmpAccountLedger SELECT 0 AS TAG,'" & SQLDate(DtpFrom.Value) & " 00:00:00' AS VoucherDate," & _
            "NULL AS VoucherNO,NULL AS ChequeNo,NULL AS VoucherType," & _
            "LedgerID AS MainLedgerID,'Opening Balance' AS LedgerName, " & _
            " CASE WHEN SUM(DrAmount)> SUM(CrAmount) THEN SUM(DrAmount)- SUM(CrAmount) ELSE 0 END AS DrAmount," & _
            " CASE WHEN SUM(DrAmount)< SUM(CrAmount) THEN SUM(CrAmount)- SUM(DrAmount) ELSE 0 END AS CrAmount FROM ( " & _
            " SELECT LedgerID , ISNULL(DrOpening, 0) AS DrAmount, ISNULL(CrOpening, 0) AS CrAmount " & _
            " FROM  Ledger AS Ledger_1 WHERE Ledger_1.LedgerID IN " & strSelIDs & " UNION ALL " & _
            " SELECT AccountVoucherDet.LedgerID, SUM(ISNULL( AccountVoucherDet.DrAmount, 0)) AS Expr1,  " & _
            " SUM(ISNULL( AccountVoucherDet.CrAmount, 0)) AS Expr2 " & _
            " FROM AccountVoucherDet INNER JOIN AccountVoucher ON " & _
            " AccountVoucherDet.VoucherID =  AccountVoucher.VoucherID " & _
            " WHERE AccountVoucher.YearID = " & YearDetails("YearID") & _
            " AND AccountVoucherDet.LedgerID IN " & strSelIDs & _
            " AND AccountVoucher.VoucherDate < '" & SQLDate(DtpFrom.Value) & " 00:00:00' " & _
            " GROUP BY AccountVoucherDet.LedgerID) AS OPBAL " & _
            " GROUP BY OPBAL.LedgerID"
            Conn.ExecuteQry(tmpLedGrSel, tnx)
            tnx.Commit()
            Con.Close()
        Catch ex As Exception
            tnx.Rollback()
            Con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Every panel is hidden first, so only the panels of the newly chosen report show. A tag not
    ''' listed here leaves all of them hidden.
    ''' </summary>
    Private Sub TV_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TV.AfterSelect
        Me.PnlWorkType.Visible = False
        Me.PnlLedgerGroup.Visible = False
        Me.PnlDateRange.Visible = False
        Me.PnlDateSingle.Visible = False
        Me.PnlMultiLedger.Visible = False
        Select Case TV.SelectedNode.Tag
            Case "Ledger List"
                Me.PnlLedgerGroup.Visible = True
            Case "Ledger Position"
                Me.PnlLedgerGroup.Visible = True
                Me.PnlDateSingle.Visible = True
            Case "Account Ledger"
                Me.PnlDateRange.Visible = True
                Me.PnlMultiLedger.Visible = True
        End Select
    End Sub
    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        Dim Qry As String = ""
        Dim ObjLeLedRpt As rptLedgerposition
        Dim ObjLeAccRpt As rptAccountLedger
        Dim StrSelectedLedIDs As String
        Me.Cursor = Cursors.WaitCursor
        Select Case TV.SelectedNode.Tag
            Case "Ledger List"
                ObjLeLedRpt = New rptLedgerposition
                Qry = "SELECT LedgerID, LedgerGroupName, LedgerName, DrOpening AS DrAmount, CrOpening AS CrAmount FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID"
                ' A selected value of 0 or less leaves the query unfiltered, so all groups are
                ' listed.
                If CmbLedgerGroup.SelectedValue > 0 Then
                    Qry = Qry & " WHERE LedgerGroup.LedgerGroupID =" & CmbLedgerGroup.SelectedValue
                End If
                ShowReport(Qry, "", ObjLeLedRpt, "Ledger List With Opening Balance")
            Case "Ledger Position"
                ObjLeLedRpt = New rptLedgerposition
                ' Sums each ledger's opening amounts with this year's voucher totals up to the end
                ' of the Upto day. Debit and credit stay as separate totals and are not netted.
                ' Example: DrOpening 100 plus voucher Dr 50 and Cr 30 gives Dr 150 and Cr 30.
                Qry = "SELECT LedgerPosition.LedgerID, LedgerGroup.LedgerGroupName, Lgr.LedgerName, " & _
                "SUM(ISNULL(LedgerPosition.DrAmount, 0)) AS DrAmount, SUM(ISNULL(LedgerPosition.CrAmount, 0)) AS CrAmount " & _
                "FROM (SELECT LedgerID, ISNULL(DrOpening, 0) AS DrAmount, ISNULL(CrOpening, 0) AS CrAmount " & _
                "FROM Ledger UNION ALL " & _
                "SELECT AccountVoucherDet.LedgerID, SUM(ISNULL(AccountVoucherDet.DrAmount, 0)), SUM(ISNULL(AccountVoucherDet.CrAmount, 0)) " & _
                "FROM AccountVoucherDet INNER JOIN AccountVoucher ON AccountVoucherDet.VoucherID = AccountVoucher.VoucherID " & _
                "WHERE AccountVoucher.YearID=" & YearDetails("YearID") & " AND AccountVoucher.VoucherDate <='" & SQLDate(DtpUpto.Value) & " 23:59:59'" & _
                " GROUP BY AccountVoucherDet.LedgerID) AS LedgerPosition" & _
                " INNER JOIN Ledger AS Lgr ON LedgerPosition.LedgerID = Lgr.LedgerID INNER JOIN" & _
                " LedgerGroup ON Lgr.LedgerGroupID = LedgerGroup.LedgerGroupID" & _
                " GROUP BY LedgerPosition.LedgerID, LedgerGroup.LedgerGroupName, Lgr.LedgerName"
                ' The query already ends in GROUP BY, so the group filter is added as HAVING and
                ' matches on the combo's displayed name.
                If CmbLedgerGroup.SelectedValue > 0 Then
                    Qry = Qry & " Having LedgerGroup.LedgerGroupName ='" & Replace(CmbLedgerGroup.Text, "'", "''") & "'"
                End If
                ShowReport(Qry, "", ObjLeLedRpt, "Ledger Position", "As on :" & Format(DtpUpto.Value, "dd-MM-yyyy"))

            Case "Account Ledger"
                ObjLeAccRpt = New rptAccountLedger
                ' The list is built as "(5,9,0)". The trailing 0 closes the last comma and keeps
                ' the IN list from ever being empty.
                StrSelectedLedIDs = "("
                For i As Integer = 0 To LstLedger.SelectedItems.Count - 1
                    StrSelectedLedIDs = StrSelectedLedIDs & LstLedger.SelectedItems(i).item("LedgerID") & ","
                Next
                StrSelectedLedIDs = StrSelectedLedIDs & "0)"
                ' With no selection the string is just "(0)", which has no comma, so this check
                ' catches that case before any table work.
                If InStr(StrSelectedLedIDs, ",", CompareMethod.Binary) = 0 Then
                    MsgBox("No Any Ledger Selecteed In List")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                ' tmpAccountLedger must be rebuilt before the query below reads it, because the
                ' query draws only from that table.
                CreateAccountLedgerTable(StrSelectedLedIDs)
                ' Sorting on TAG after ledger name puts each ledger's opening row (TAG 0) ahead of
                ' its dated entries (TAG 1).
                Qry = " SELECT VoucherDate, VoucherNO, VoucherType, tmpAccountLedger.LedgerName, tmpAccountLedger.DrAmount, " & _
                    "tmpAccountLedger.CrAmount, Ledger.LedgerName AS MainLedgerName " & _
                    " FROM tmpAccountLedger INNER JOIN " & _
                    " Ledger ON tmpAccountLedger.MainLedgerID = Ledger.LedgerID " & _
                    " ORDER BY Ledger.LedgerName,tmpAccountLedger.TAG,VoucherDate"
                ShowReport(Qry, "rptAccountLedger", ObjLeAccRpt, "Account Ledger", "From " & Format(DtpFrom.Value, "dd-MM-yyyy") & " To " & Format(DtpTo.Value, "dd-MM-yyyy"))
        End Select
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Both lists are filled before ClearControls runs.
    ''' </summary>
    Private Sub FrmGarrageRpt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TV.ExpandAll()
        Utility.FillCombo(CmbLedgerGroup, "SELECT LedgerGroupID, LedgerGroupName FROM LedgerGroup", "LedgerGroup")
        Utility.FillList(LstLedger, "SELECT LedgerID, LedgerName FROM Ledger", "Ledger")
        Utility.ClearControls(Me)
    End Sub

    ''' <summary>
    ''' Runs on every visibility change, whether the panel is shown or hidden, so the Upto date
    ''' resets to today each time the panel comes back.
    ''' </summary>
    Private Sub PnlDateSingle_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PnlDateSingle.VisibleChanged
        DtpUpto.Value = Today
    End Sub
End Class
