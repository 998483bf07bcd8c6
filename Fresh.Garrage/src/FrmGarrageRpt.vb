' Runs a report picker: the user chooses a report in the tree, fills in the filter panels that
' appear for it, and presses Show to build a SQL query from those filters. The query result goes
' into a DataTable, is bound to a report object and opens in an MDI report viewer. Load fills the
' filter combos, and the tree selection decides which panels are visible. Showing a panel resets
' its dates. BtnShow_Click picks the query by the node's Tag and passes it to ShowReport, which
' reuses the shared DtShowRpt field for every report and then calls SetHeading.
#Region " Imports "
Imports Fresh.Windows.Controls
#End Region

Public Class FrmGarrageRpt

#Region "Declartions"
    Dim Conn As New ClsConnection
    ''' <summary>
    ''' Used for FillCombo and ReplaceDBNullTO; SetHeading reaches it through the form instance.
    ''' </summary>
    Dim Utility As New ClsUtility
    ''' <summary>
    ''' Shared by every report run; ShowReport reads its rows right after ReturnTable, so that call
    ''' is expected to fill it.
    ''' </summary>
    Dim DtShowRpt As DataTable
#End Region

#Region "Procedures & Functions"
    ''' <summary>
    ''' ReportObj is late-bound, so its members are resolved at run time. When the query returns no
    ''' rows, a message is shown and no viewer opens.
    ''' </summary>
    Private Sub ShowReport(ByVal Qry As String, ByVal TableName As String, ByVal ReportObj As Object, ByVal strTitle1 As String, Optional ByVal strTitle2 As String = "")
        ClsConnection.ReturnTable(Qry, DtShowRpt, TableName)
        If DtShowRpt.Rows.Count = 0 Then
            MsgBox("No Data To Display Report", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Clears the report's own connections before binding, so it prints from the DataTable.
        ReportObj.DataSourceConnections.Clear()
        ReportObj.SetDataSource(DtShowRpt)

        Dim frmRptView1 As FrmRptView = New FrmRptView(ReportObj)
        ' The viewer becomes a sibling MDI child under this form's parent.
        frmRptView1.MdiParent = Me.MdiParent

        ' Headings are set after the viewer is built but before it is shown, so the first render
        ' already has them.
        SetHeading(ReportObj, strTitle1, strTitle2)
        frmRptView1.Show()
    End Sub

    Private Sub SetHeading(ByRef ReportObj As Object, ByVal strTitle1 As String, Optional ByVal strTitle2 As String = "")
        ' Any failure here, such as a report without one of these formula fields, is swallowed;
        ' the report then shows without headings.
        Try
            ' The value is wrapped in single quotes to make a formula string literal, and
            ' apostrophes are doubled so a name like O'Neil becomes 'O''Neil' and does not end the
            ' literal early.
            ReportObj.DataDefinition.FormulaFields("Firm_Name").Text = "'" & Replace(CStr(Utility.ReplaceDBNullTO(FirmDetails("FirmName"), "")), "'", "''") & "'"
            ReportObj.DataDefinition.FormulaFields("Address").Text = "'" & Replace(CStr(Utility.ReplaceDBNullTO(FirmDetails("FirmAddress"), "")), "'", "''") & "'"
            ReportObj.DataDefinition.FormulaFields("Title1").Text = "'" & Utility.ReplaceDBNullTO(strTitle1, "") & "'"
            ReportObj.DataDefinition.FormulaFields("Title2").Text = "'" & Utility.ReplaceDBNullTO(strTitle2, "") & "'"
        Catch
        End Try
    End Sub
#End Region

#Region "Events"
    Private Sub PnlDateSingle_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PnlDateSingle.VisibleChanged
        ' Each time the single-date panel appears, its date goes back to today.
        If PnlDateSingle.Visible Then DtpUpto.Value = Today.Date
    End Sub

    Private Sub TV_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TV.AfterSelect
        ' Every panel is hidden first, and only those for the chosen report are shown again; a
        ' node with no matching case, such as the customer list, ends with no filters.
        PnlWorkType.Visible = False
        PnlModel.Visible = False
        PnlPartGroup.Visible = False
        PnlDateSingle.Visible = False
        PnlDateRange.Visible = False
        PnlPart.Visible = False
        Select Case TV.SelectedNode.Tag
            Case "Custmer's List"
            Case "Labour Charges"
                PnlWorkType.Visible = True
                PnlModel.Visible = True
            Case "Sales Register", "Purchase Register"
                PnlDateRange.Visible = True
            Case "Stock Position"
                PnlPartGroup.Visible = True
                PnlDateSingle.Visible = True
            Case "Stock Ledger"
                PnlDateRange.Visible = True
                PnlPartGroup.Visible = True
                PnlPart.Visible = True
        End Select
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        Dim Qry As String = ""
        ' Restored to the default cursor after the Select.
        Me.Cursor = Cursors.WaitCursor
        Select Case TV.SelectedNode.Tag
            Case "Part List"
            Case "Custmer's List"
                Dim rpt As New rptCustmerList
                Qry = "SELECT PartyName,Address,City,Phone,Mobile,FaxNo FROM dbo.Ledger WHERE (LedgerType = 'CUSTOMER')"
                ShowReport(Qry, "", rpt, "Custmer`s List")
            Case "Labour Charges"
                Dim rpt As New RptLabourCharges
                Qry = "SELECT MakeName,ModelName,WorkType,WorkHeading,WorkMaster.Description,WorkShopCharges,CompanyCharges FROM WorkMaster INNER JOIN WorkType ON WorkMaster.WorkTypeID = WorkType.WorkTypeID INNER JOIN WorkDetail ON WorkMaster.WorkID = WorkDetail.WorkID INNER JOIN Model ON WorkDetail.ModelID = Model.ModelID INNER JOIN Make ON Model.MakeID = Make.MakeID"
                ' A combo value of 0 or less counts as no filter, which gives four cases. With
                ' model 5 and work type 0, only " WHERE Model.ModelID =5" is added.
                If CmbModel.SelectedValue > 0 And CmbWorkType.SelectedValue > 0 Then
                    Qry &= " WHERE Model.ModelID =" & CmbModel.SelectedValue & " AND WorkMaster.WorkTypeID =" & CmbWorkType.SelectedValue
                ElseIf CmbModel.SelectedValue > 0 Then
                    Qry &= " WHERE Model.ModelID =" & CmbModel.SelectedValue
                ElseIf CmbWorkType.SelectedValue > 0 Then
                    Qry &= " WHERE WorkMaster.WorkTypeID =" & CmbWorkType.SelectedValue
                End If
                ShowReport(Qry, "", rpt, "Labour Charges")
            Case "Sales Register"
                Dim rpt As New rptSalesRegister
                ' Padding the dates with 00:00:00 and 23:59:59 makes BETWEEN cover both end days
                ' in full. From 01-04 To 03-04 includes every bill up to 23:59:59 on 03-04.
                Qry = "SELECT StockTrnid,BillNo,BillDate,TrnType,CustmerName,TotalAmount,TotalTax,FinalAmount FROM SalesMaster AS Sales WHERE BillDate BETWEEN '" & SQLDate(DtpFrom.Value) & " 00:00:00' AND '" & SQLDate(DtpTo.Value) & " 23:59:59'"
                ShowReport(Qry, "", rpt, "Sales Register", "From " & Format(DtpFrom.Value, "dd-MM-yyyy") & " To " & Format(DtpTo.Value, "dd-MM-yyyy"))
            Case "Purchase Register"
                Dim rpt As New rptPurchaseRegister
                Qry = "SELECT StockTrnid,BillNo,BillDate,TrnType,SupplierName,TotalAmount,TotalTax,FinalAmount FROM PurchaseMaster WHERE BillDate BETWEEN '" & SQLDate(DtpFrom.Value) & " 00:00:00' AND '" & SQLDate(DtpTo.Value) & " 23:59:59'"
                ShowReport(Qry, "", rpt, "Purchase Register", "From " & Format(DtpFrom.Value, "dd-MM-yyyy") & " To " & Format(DtpTo.Value, "dd-MM-yyyy"))
            Case "Stock Position"

                Dim rpt As New rptStockPosition
                Dim strPartGroup As String

                ' With no group chosen, the text becomes "PartGroupID=PartGroupID", which matches
                ' any row whose group is not NULL, so the filter has no effect.
                If CmbPartGroup.SelectedValue Is Nothing Then
                    strPartGroup = "PartGroupID"
                Else
                    strPartGroup = CmbPartGroup.SelectedValue.ToString
                End If
                ' The inner UNION ALL yields one row per part holding its opening quantity from
                ' PartMaster and one holding its summed movements up to the date. The outer GROUP
                ' BY adds them, so a part with OpQty 10, inward 5 and outward 3 gives InQty 15 and
                ' OutQty 3.
                Qry = "SELECT PartGroup.PartGroupName,PartMaster.PartNo,PartMaster.PartName,PartMaster.RackNo,UnitMaster.ShortName," & _
                        "SUM(InQty) AS InQty,SUM(OutQty) AS OutQty  " & _
                        "FROM ( " & _
                        "SELECT PartID,OpQty AS InQty,0 AS OutQty " & _
                        "FROM PartMaster AS StockLedger WHERE PartGroupID=" & strPartGroup & " " & _
                        "UNION ALL " & _
                        "SELECT StockLedger.PartID,SUM(InwardQty) AS InQty,SUM(OutwardQty) AS OutQty  " & _
                        "FROM StockLedger  INNER JOIN PartMaster ON StockLedger.PartID=PartMaster.PartID " & _
                        "WHERE TrDate <='" & SQLDate(DtpUpto.Value) & " 23:59:59' AND PartGroupID=" & strPartGroup & " GROUP BY StockLedger.PartID) Stock " & _
                        "INNER JOIN PartMaster ON Stock.PartID =PartMaster.PartID " & _
                        "INNER JOIN PartGroup ON PartGroup.PartGroupID = PartMaster.PartGroupID " & _
                        "INNER JOIN UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID " & _
                        "GROUP BY PartGroup.PartGroupName,PartMaster.PartNo,PartMaster.PartName,PartMaster.RackNo,UnitMaster.ShortName"

                ShowReport(Qry, "", rpt, "Stock Position", "As On :" & Format(DtpUpto.Value, "dd-MM-yyyy"))

            Case "Stock Ledger"

                Dim rpt As New rptStockLedger
                Dim strPartGroup As String
                Dim strPartID As String

                ' The same self-comparison trick as in Stock Position, applied to both group and
                ' part.
                If CmbPartGroup.SelectedValue Is Nothing Then
                    strPartGroup = "PartGroupID"
                Else
                    strPartGroup = CmbPartGroup.SelectedValue.ToString
                End If
                If CmbPart.SelectedValue Is Nothing Then
                    ' This column name also resolves in the opening-stock subquery, because
                    ' PartMaster is aliased there as StockLedger.
                    strPartID = "StockLedger.PartID"
                Else
                    strPartID = CmbPart.SelectedValue.ToString
                End If
                ' Builds one opening row per part with Tag 0, dated at the From date. That row
                ' sums OpQty and all movements before From, with ISNULL turning an empty sum into
                ' 0. Purchase, sale and job card movements inside the range follow with Tag 1.
                ' ORDER BY PartID, Tag, TrDate places each part's opening row before its dated
                ' movements.
                Qry = "SELECT Desp,TrDate,Stock.PartID,InQty,OutQty,FinalRate,Tag,PartName,UnitName,PartGroupName,ModelName," & _
                      "LastPurchaseRate,LastSaleRate " & _
                        "FROM( " & _
                        "SELECT 'Opening Stock' AS Desp,'" & SQLDate(DtpFrom.Value) & " 00:00:00' AS TrDate,PartID,ISNULL(SUM(InQty),0) AS InQty,ISNULL(SUM(OutQty),0) AS OutQty,NULL AS FinalRate," & _
                        "0 AS Tag FROM( " & _
                        "SELECT PartID,OpQty AS InQty,0 AS OutQty " & _
                        "FROM PartMaster  AS StockLedger WHERE PartID=" & strPartID & " AND PartGroupID=" & strPartGroup & _
                        " UNION ALL " & _
                        "SELECT StockLedger.PartID,InwardQty AS InQty,OutwardQty AS OutQty  " & _
                        "FROM StockLedger  INNER JOIN PartMaster ON StockLedger.PartID=PartMaster.PartID " & _
                        "WHERE TrDate <'" & SQLDate(DtpFrom.Value) & " 00:00:00' AND StockLedger.PartID=" & strPartID & " AND PartGroupID=" & strPartGroup & " ) AS GetOpBal GROUP BY PartID " & _
                        "UNION ALL " & _
                        "SELECT PurchaseMaster.TrnType +' Purchse- '+SupplierName AS Desp,TrDate,StockLedger.PartID,InwardQty AS InQty,OutwardQty AS OutQty," & _
                        "FinalRate ,1 AS Tag FROM PurchaseMaster INNER JOIN StockLedger ON PurchaseMaster.StockTrnid=StockLedger.StockTrnid " & _
                        "INNER JOIN PartMaster ON StockLedger.PartID=PartMaster.PartID " & _
                        "WHERE TrDate BETWEEN '" & SQLDate(DtpFrom.Value) & " 00:00:00' AND '" & SQLDate(DtpTo.Value) & " 23:59:59' " & _
                        "AND StockLedger.PartID=" & strPartID & " AND PartGroupID=" & strPartGroup & " " & _
                        "UNION ALL SELECT SalesMaster.TrnType +' Sale- '+CustmerName AS Desp,TrDate,StockLedger.PartID,InwardQty AS InQty," & _
                        "OutwardQty AS OutQty,FinalRate ,1 AS Tag FROM SalesMaster INNER JOIN StockLedger ON SalesMaster.StockTrnid=StockLedger.StockTrnid " & _
                        "INNER JOIN PartMaster ON StockLedger.PartID=PartMaster.PartID WHERE TrDate BETWEEN '" & SQLDate(DtpFrom.Value) & " 00:00:00' AND " & _
                        "'" & SQLDate(DtpTo.Value) & " 23:59:59' AND StockLedger.PartID=" & strPartID & " AND PartGroupID=" & strPartGroup & _
                        " UNION ALL " & _
                        "SELECT 'JobCard No '+JobCardNo+ '-'+BillTo AS Desp,TrDate,StockLedger.PartID,InwardQty AS InQty,OutwardQty AS OutQty,FinalRate ," & _
                        "1 AS Tag FROM JobCardMaster INNER JOIN StockLedger ON JobCardMaster.StockTrnid=StockLedger.StockTrnid " & _
                        "INNER JOIN PartMaster ON StockLedger.PartID=PartMaster.PartID WHERE TrDate BETWEEN '" & SQLDate(DtpFrom.Value) & " 00:00:00' AND " & _
                        "'" & SQLDate(DtpTo.Value) & " 23:59:59' AND StockLedger.PartID=" & strPartID & " AND PartGroupID=" & strPartGroup & " )" & _
                        " AS Stock INNER JOIN PartMaster ON PartMaster.PartID= Stock.PartID INNER JOIN UnitMaster ON PartMaster.UnitID=UnitMaster.UnitID " & _
                        "INNER JOIN PartGroup ON PartGroup.PartGroupID=PartMaster.PartGroupID LEFT JOIN Model ON PartMaster.ModelID=Model.ModelID ORDER BY Stock.PartID,Tag,TrDate "

                ShowReport(Qry, "", rpt, "Stock Ledger", "From " & Format(DtpFrom.Value, "dd-MM-yyyy") & " To " & Format(DtpTo.Value, "dd-MM-yyyy"))

        End Select
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' CmbPart is filled before CmbPartGroup. If the group combo fires SelectedIndexChanged while
    ''' it binds, CmbPart already has the table that the handler filters.
    ''' </summary>
    Private Sub FrmGarrageRpt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        TV.ExpandAll()
        Utility.FillCombo(CmbModel, "SELECT ModelID, MakeName+'-'+ModelName AS ModelName FROM Make INNER JOIN Model ON Make.MakeID = Model.MakeID", "Model")
        Utility.FillCombo(CmbWorkType, "SELECT WorkTypeID,WorkType FROM WorkType", "WorkType")
        ' PartGroupID is loaded with the parts so the group combo can filter this list by
        ' RowFilter.
        Utility.FillCombo(CmbPart, "SELECT PartID,PartName, PartGroupID FROM PartMaster", "Part")
        Utility.FillCombo(CmbPartGroup, "SELECT PartGroupID,PartGroupName FROM PartGroup", "PartGroup")
    End Sub

    Private Sub PnlDateRange_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PnlDateRange.VisibleChanged
        If PnlDateRange.Visible Then
            ' The range defaults to the start of the year from YearDetails through today each time
            ' the panel appears.
            DtpFrom.Value = YearDetails("StartDate")
            DtpTo.Value = Today.Date
        End If
    End Sub

    Private Sub CmbPartGroup_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPartGroup.SelectedIndexChanged
        If CmbPartGroup.SelectedValue IsNot Nothing Then
            ' Filters the part list's DefaultView to the chosen group, so only that group's parts
            ' can be picked. CType expects CmbPart's DataSource to be a DataTable, as FillCombo is
            ' expected to leave it.
            CType(CmbPart.DataSource, DataTable).DefaultView.RowFilter = "PartGroupID=" & CmbPartGroup.SelectedValue
        Else
            ' Clearing the filter shows all parts again when no group is selected.
            CType(CmbPart.DataSource, DataTable).DefaultView.RowFilter = ""
        End If
    End Sub

#End Region

End Class
