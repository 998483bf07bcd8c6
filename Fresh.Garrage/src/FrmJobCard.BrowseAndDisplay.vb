' Builds the SQL commands that write a job card and its child rows, and handles the New and Browse
' buttons that either reset the form or load a saved job card into it. GetCommand only prepares
' command text and typed parameters; apart from a few preset values, the caller must fill in the
' parameter values and attach a connection. Browse puts the chosen JobCardID into
' TxtJobCardNo.ValueText, which every Display method reads. DisplayJobCard also sets
' intStockTrnid, which displayPartDetails then uses, so DisplayJobCard must run first. LblMode
' shows whether the form holds a new card (ADD) or a loaded one (EDIT).
Imports System.Data
Imports System.Data.SqlClient
Partial Public Class FrmJobCard
    Inherits Fresh.Windows.Controls.Form

#Region "Save Records"
    ''' <summary>
    ''' Both the key and each case label are uppercased, so the match ignores case:
    ''' "ins_jobcardmaster" becomes "INS_JOBCARDMASTER" and selects the first branch. A key that
    ''' matches no branch returns a Text command with no CommandText and no parameters.
    ''' </summary>
    Private Function GetCommand(ByVal StrCommand As String) As SqlCommand
        Dim cmd As New SqlCommand
        cmd.CommandType = CommandType.Text
        Select Case StrCommand.ToUpper
            Case UCase("INS_JobCardMaster") 'INSERT COMMAND FOR JobCardMaster
                ' Parameter sizes cap the text values, for example RegNo at 20 characters and
                ' BillTo at 250. SqlClient binds parameters by name, so their order here need not
                ' follow the column list.
                cmd.CommandText = "INSERT INTO JobCardMaster (JobCardID,JobCardNo,VeichaleID,RegNo,ModelID,BillTo,JobDate,ServiceType,ServiceBookNo,ServiceCoupanNo,KMCoverd,AccidentDate,YearID) VALUES (@JobCardID,@JobCardNo,@VeichaleID,@RegNo,@ModelID,@BillTo,@JobDate,@ServiceType,@ServiceBookNo,@ServiceCoupanNo,@KMCoverd,@AccidentDate,@YearID)"
                cmd.Parameters.Add("@JobCardID", SqlDbType.Int)
                cmd.Parameters.Add("@JobCardNo", SqlDbType.NVarChar, 50)
                cmd.Parameters.Add("@VeichaleID", SqlDbType.Int)
                cmd.Parameters.Add("@RegNo", SqlDbType.NVarChar, 20)
                cmd.Parameters.Add("@ModelID", SqlDbType.Int)
                cmd.Parameters.Add("@BillTo", SqlDbType.NVarChar, 250)
                cmd.Parameters.Add("@JobDate", SqlDbType.DateTime)
                cmd.Parameters.Add("@ServiceType", SqlDbType.NVarChar, 50)
                cmd.Parameters.Add("@ServiceBookNo", SqlDbType.NVarChar, 50)
                cmd.Parameters.Add("@ServiceCoupanNo", SqlDbType.NVarChar, 50)
                cmd.Parameters.Add("@KMCoverd", SqlDbType.Float)
                cmd.Parameters.Add("@AccidentDate", SqlDbType.DateTime)
                cmd.Parameters.Add("@YearID", SqlDbType.Int)
            Case UCase("Upd_JobCardMaster") 'Update Command for JobCardMaster
                ' Sets every master column written by the insert except JobCardID, which only
                ' picks the row. StockTrnid and the closing totals are not part of this statement.
                cmd.CommandText = "UPDATE JobCardMaster SET JobCardNo = @JobCardNo,VeichaleID = @VeichaleID,RegNo = @RegNo,ModelID = @ModelID,BillTo = @BillTo,JobDate = @JobDate,ServiceType = @ServiceType, ServiceBookNo = @ServiceBookNo,ServiceCoupanNo = @ServiceCoupanNo,KMCoverd = @KMCoverd,AccidentDate = @AccidentDate,YearID = @YearID WHERE JobCardID = @JobCardID"
                cmd.Parameters.Add("@JobCardID", SqlDbType.Int)
                cmd.Parameters.Add("@JobCardNo", SqlDbType.NVarChar, 50)
                cmd.Parameters.Add("@VeichaleID", SqlDbType.Int)
                cmd.Parameters.Add("@RegNo", SqlDbType.NVarChar, 20)
                cmd.Parameters.Add("@ModelID", SqlDbType.Int)
                cmd.Parameters.Add("@BillTo", SqlDbType.NVarChar, 250)
                cmd.Parameters.Add("@JobDate", SqlDbType.DateTime)
                cmd.Parameters.Add("@ServiceType", SqlDbType.NVarChar, 50)
                cmd.Parameters.Add("@ServiceBookNo", SqlDbType.NVarChar, 50)
                cmd.Parameters.Add("@ServiceCoupanNo", SqlDbType.NVarChar, 50)
                cmd.Parameters.Add("@KMCoverd", SqlDbType.Float)
                cmd.Parameters.Add("@AccidentDate", SqlDbType.DateTime)
                cmd.Parameters.Add("@YearID", SqlDbType.Int)

            Case UCase("INS_JobVehicleDetailsTrn") 'INSERT COMMAND FOR JobVehicleDetailsTrn
                ' The caller supplies JobCardID here rather than the database generating it. Each
                ' vehicle-position heading is written as one row.
                cmd.CommandText = "INSERT INTO JobVehicleDetailsTrn(JobCardID,DetailsHeading,VehicleDetails,Description) VALUES (@JobCardID,@DetailsHeading,@VehicleDetails,@Description)"
                cmd.Parameters.Add("@JobCardID", SqlDbType.Int)
                cmd.Parameters.Add("@DetailsHeading", SqlDbType.NVarChar, 150)
                cmd.Parameters.Add("@VehicleDetails", SqlDbType.NVarChar, 50)
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar, 255)

            Case UCase("INS_JobWorkAdvice") 'INSERT COMMAND FOR JobWorkAdvice
                ' WorkDetailID is inserted as a value from the caller and is not generated by this
                ' statement.
                cmd.CommandText = "INSERT INTO JobWorkAdvice(WorkDetailID,JobCardID,WorkDetail,EstAmount) VALUES (@WorkDetailID,@JobCardID,@WorkDetail,@EstAmount)"
                cmd.Parameters.Add("@WorkDetailID", SqlDbType.Int)
                cmd.Parameters.Add("@JobCardID", SqlDbType.Int)
                cmd.Parameters.Add("@WorkDetail", SqlDbType.NVarChar, 255)
                cmd.Parameters.Add("@EstAmount", SqlDbType.Float)

            Case UCase("INS_JobCardEmpWorked") 'INSERT COMMAND FOR JobCardEmpWorked
                cmd.CommandText = "INSERT INTO JobCardEmpWorked (JobCardID,EmployeeID) VALUES (@JobCardID,@EmployeeID)"
                cmd.Parameters.Add("@JobCardID", SqlDbType.Int)
                cmd.Parameters.Add("@EmployeeID", SqlDbType.Int)

            Case UCase("INS_JobCardLebourCharge") 'INSERT COMMAND FOR JobCardLebourCharge
                cmd.CommandText = "INSERT INTO JobCardLebourCharge (JobCardID,WorkDetailID,WorkDescription,WorkCharges,WorkDiscount,TAXLedgerID,TAXRate,TAXAmount,WorkTotalAmount) VALUES (@JobCardID,@WorkDetailID,@WorkDescription,@WorkCharges,@WorkDiscount,@TAXLedgerID,@TAXRate,@TAXAmount,@WorkTotalAmount)"
                cmd.Parameters.Add("@JobCardID", SqlDbType.Int)
                cmd.Parameters.Add("@WorkDetailID", SqlDbType.Int)
                cmd.Parameters.Add("@WorkDescription", SqlDbType.NVarChar, 250)
                cmd.Parameters.Add("@WorkCharges", SqlDbType.Float)
                cmd.Parameters.Add("@WorkDiscount", SqlDbType.Float)
                cmd.Parameters.Add("@TAXLedgerID", SqlDbType.Int)
                cmd.Parameters.Add("@TAXRate", SqlDbType.Float)
                cmd.Parameters.Add("@TAXAmount", SqlDbType.Float)
                cmd.Parameters.Add("@WorkTotalAmount", SqlDbType.Float)

            Case UCase("INS_StockLedger") 'INSERT COMMAND FOR StockLedger
                ' Writes parts used on the job into the stock ledger as outward movements under
                ' one StockTrnid. That same StockTrnid is later read back to list the parts.
                cmd.CommandText = "INSERT INTO StockLedger (StockTrnid,TrnType,PartID,TrDate,OutwardQty,Rate,VatLedgerID,VatRate,VatAmount,FinalRate,FinalAmount,YearID) VALUES (@StockTrnid,@TrnType,@PartID,@TrDate,@OutwardQty,@Rate,@VatLedgerID,@VatRate,@VatAmount,@FinalRate,@FinalAmount,@YearID)"
                cmd.Parameters.Add("@StockTrnid", SqlDbType.Int)
                ' TrnType is preset to "SALE" when the command is created, so every row written
                ' with this command is a sale unless the caller overwrites the value.
                cmd.Parameters.Add("@TrnType", SqlDbType.NVarChar, 10).Value = "SALE"
                cmd.Parameters.Add("@PartID", SqlDbType.Int)
                cmd.Parameters.Add("@TrDate", SqlDbType.DateTime)
                cmd.Parameters.Add("@OutwardQty", SqlDbType.Float)
                cmd.Parameters.Add("@Rate", SqlDbType.Float)
                cmd.Parameters.Add("@VatLedgerID", SqlDbType.Int)
                cmd.Parameters.Add("@VatRate", SqlDbType.Float)
                cmd.Parameters.Add("@VatAmount", SqlDbType.Float)
                cmd.Parameters.Add("@FinalRate", SqlDbType.Float)
                cmd.Parameters.Add("@FinalAmount", SqlDbType.Float)
                cmd.Parameters.Add("@YearID", SqlDbType.Int)

            Case UCase("INS_JobCardOutSource") 'INSERT COMMAND FOR JobCardOutSource
                cmd.CommandText = "INSERT INTO JobCardOutSource (JobCardID,OutSourceDescription,OutSourRate,OutSourTaxLedgerID,OutSourTaxRate,OutSourTaxAmount,OutSourAmount,OutSourLedgerID) VALUES (@JobCardID,@OutSourceDescription,@OutSourRate,@OutSourTaxLedgerID,@OutSourTaxRate,@OutSourTaxAmount,@OutSourAmount,@OutSourLedgerID)"
                cmd.Parameters.Add("@JobCardID", SqlDbType.Int)
                cmd.Parameters.Add("@OutSourceDescription", SqlDbType.NChar)
                cmd.Parameters.Add("@OutSourRate", SqlDbType.Float)
                cmd.Parameters.Add("@OutSourTaxLedgerID", SqlDbType.Int)
                cmd.Parameters.Add("@OutSourTaxRate", SqlDbType.Float)
                cmd.Parameters.Add("@OutSourTaxAmount", SqlDbType.Float)
                cmd.Parameters.Add("@OutSourAmount", SqlDbType.Float)
                ' OutSourLedgerID starts as DBNull, so outsourced rows are stored with a NULL
                ' ledger unless the caller assigns one.
                cmd.Parameters.Add("@OutSourLedgerID", SqlDbType.Int).Value = DBNull.Value

            Case UCase("UPD_JobCardClose") 'Update command to Close Job Card
                ' Closes a card by writing ledgers, totals and status onto the existing master
                ' row. The tax and discount parameters start as DBNull, so those columns become
                ' NULL unless they are set before execution.
                cmd.CommandText = "UPDATE JobCardMaster SET JobLedgerID = @JobLedgerID,PaymentLedgerID = @PaymentLedgerID,LabourCharge = @LabourCharge, LabourChargeTax = @LabourChargeTax,PartAmount = @PartAmount,PartTax = @PartTax,OutSourAmount = @OutSourAmount, OutSourTax = @OutSourTax,TotalPayble = @TotalPayble,TotalDiscount = @TotalDiscount,TotalPaid = @TotalPaid,JobStatus = @JobStatus WHERE JobCardID = @JobCardID"
                cmd.Parameters.Add("@JobLedgerID", SqlDbType.Int)
                cmd.Parameters.Add("@PaymentLedgerID", SqlDbType.Int)
                cmd.Parameters.Add("@LabourCharge", SqlDbType.Float)
                cmd.Parameters.Add("@LabourChargeTax", SqlDbType.Float).Value = DBNull.Value
                cmd.Parameters.Add("@PartAmount", SqlDbType.Float)
                cmd.Parameters.Add("@PartTax", SqlDbType.Float).Value = DBNull.Value
                cmd.Parameters.Add("@OutSourAmount", SqlDbType.Float)
                cmd.Parameters.Add("@OutSourTax", SqlDbType.Float).Value = DBNull.Value
                cmd.Parameters.Add("@TotalPayble", SqlDbType.Float)
                cmd.Parameters.Add("@TotalDiscount", SqlDbType.Float).Value = DBNull.Value
                cmd.Parameters.Add("@TotalPaid", SqlDbType.Float)
                cmd.Parameters.Add("@JobStatus", SqlDbType.NVarChar, 50)
                cmd.Parameters.Add("@JobCardID", SqlDbType.Int)

        End Select

        Return cmd
    End Function

#End Region
#Region "Button Event"
    ''' <summary>
    ''' Resets the whole form for a new job card. Master fields, grids, the detail panels and the
    ''' stored stock transaction are cleared, and the mode is set to ADD.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Dim dr As DataRow
        Dim dt As DataTable
        TabJobCard.SelectedTab = PnlJobCard
        ErrProvider.Clear()
        Utility.ClearControls(PnlJobCard1)
        ' The next number comes back as a number and is padded to six digits; for example, 42 is
        ' shown as "000042". The year filter makes numbering restart for each YearID.
        TxtJobCardNo.Text = Format(Conn.NextNo("JobCardMaster", "CONVERT(int,JobCardNo)", "YearID =" & YearDetails("YearID")), "000000")
        ' Clearing ValueText means the form holds no saved JobCardID. The Display methods read
        ' their ID from this property.
        TxtJobCardNo.ValueText = Nothing
        CType(DgEmployee.DataSource, DataTable).Rows.Clear()
        If Not DgVeichaleDetail.DataSource Is Nothing Then
            CType(DgVeichaleDetail.DataSource, DataTable).Rows.Clear()
        End If
        ' The vehicle-position rows are kept and only reset to unchecked with no description. This
        ' keeps the list of headings in the grid, which clearing the table would remove.
        dt = CType(DgVeichalePosition.DataSource, DataTable)
        For Each dr In dt.Rows
            dr("VehicleDetails") = "False"
            dr("Description") = DBNull.Value
        Next
        dt = Nothing
        If Not DgWorkAdvice.DataSource Is Nothing Then
            CType(DgWorkAdvice.DataSource, DataTable).Clear()
        End If
        If Not DgLabourCharge.DataSource Is Nothing Then
            CType(DgLabourCharge.DataSource, DataTable).Clear()
        End If
        If Not DgSaleItem.DataSource Is Nothing Then
            CType(DgSaleItem.DataSource, DataTable).Clear()
        End If
        If Not DgOutSource.DataSource Is Nothing Then
            CType(DgOutSource.DataSource, DataTable).Clear()
        End If
        Utility.ClearControls(PnlLabourDetails)
        Utility.ClearControls(PnlPartUsed)
        Utility.ClearControls(PnlOutSourcing)
        Utility.ClearControls(PnlCloseJob)
        ' Setting the Long to Nothing makes it 0, meaning no stock transaction is linked yet.
        intStockTrnid = Nothing
        colAdvWorkDetail.DataSource = Nothing
        DtpJobDate.Value = Now
        ' The mode label tells the form whether the card is new (ADD) or loaded (EDIT).
        LblMode.Text = "ADD"
        TxtJobCardNo.Focus()
    End Sub
    Private Sub BtnBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        Dim strsql As String
        Dim FrmS As FrmSearch
        ' The search lists only cards from the current YearID. LEFT JOINs keep cards that have no
        ' matching vehicle, customer or model, and those cards show NULL in the joined columns.
        strsql = "SELECT JobCardID, JobCardNo AS [Job Card No] , JobDate AS [Job Date], JobCardMaster.RegNo [Veichale No], PartyName AS [Custmer Name], MakeName+' ' + ModelName AS [Make Modale] FROM JobCardMaster LEFT JOIN VehicleRegister ON JobCardMaster.VeichaleID = VehicleRegister.VeichaleID LEFT JOIN Ledger ON VehicleRegister.LedgerID = Ledger.LedgerID LEFT JOIN Model ON JobCardMaster.ModelID = Model.ModelID LEFT JOIN Make ON Model.MakeID = Make.MakeID WHERE JobCardMaster.YearID=" & YearDetails("YearID")
        FrmS = New FrmSearch(strsql, "0")
        FrmS.ShowDialog()
        If FrmS.DialogResult = System.Windows.Forms.DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            ' The chosen row's JobCardID becomes the key that all the Display methods below read.
            TxtJobCardNo.ValueText = FrmS.FoundRow("JobCardID").ToString
            ' DisplayJobCard must run before displayPartDetails because it loads intStockTrnid,
            ' which the parts query filters on.
            DisplayJobCard()
            DisplayLabourCharges()
            displayPartDetails()
            DisplayOutsourcing()
            LblMode.Text = "EDIT"
            Me.Cursor = Cursors.Arrow
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' after its result has been read.
        FrmS.Dispose()
    End Sub

#End Region


#Region "Show parts sold earlier"
    ''' <summary>
    ''' Loads one saved card with a single batch of five SELECTs. The result tables arrive in batch
    ''' order: 0 master, 1 vehicle, 2 positions, 3 work advice, 4 employees.
    ''' </summary>
    Private Sub DisplayJobCard()
        Dim Ds As New DataSet
        Dim StrWorkAdvice As String
        ' Passing the ID through CLng makes the SQL text numeric. Text that is empty or not a
        ' number throws here before any query runs.
        Dim StrJobCardID As String = CStr(CLng(TxtJobCardNo.ValueText))
        Dim StrJobCard As String = "SELECT JobCardID,JobCardNo,JobCardMaster.VeichaleID,JobCardMaster.RegNo,JobCardMaster.ModelID,JobCardMaster.StockTrnid,JobDate,BillTo,ServiceType,ServiceBookNo,ServiceCoupanNo,KMCoverd,AccidentDate,VehicleRegister.RegNo, VehicleRegister.LedgerID FROM JobCardMaster LEFT JOIN VehicleRegister ON JobCardMaster.VeichaleID = VehicleRegister.VeichaleID WHERE JobCardID=" & StrJobCardID & ";"
        Dim StrVeichale As String = "SELECT JobCardMaster.VeichaleID,VehicleRegister.ModelID,JobCardMaster.RegNo AS [Veichale No],VehicleRegister.LedgerID,LedgerName AS [Customer Name],MakeName+' '+ModelName AS [Model], CONVERT(Nvarchar(10),RegistationDate,103) AS [Registration Date],  EngineNo AS [Engine No], ChassisNo AS [Chassis No], CONVERT(Nvarchar(10),PudchaseDate,103) AS [Purchase Date], FitnessCertNo AS [Fitness Cert. No], CONVERT(Nvarchar(10),PucVailedFrom,103)+' TO '+ CONVERT(Nvarchar(10),PucVailedTo,103)AS [PUC Valid], BodyType AS [Type Of Body], Class, FuleUse AS [Fuel Use], InsuranceNo AS [Insurance No.], InsuranceCompany AS [Insurance Company] FROM JobCardMaster INNER JOIN VehicleRegister ON JobCardMaster.VeichaleID = VehicleRegister.VeichaleID INNER JOIN Ledger ON VehicleRegister.LedgerID= Ledger.LedgerID INNER JOIN Model ON VehicleRegister.ModelID = Model.ModelID INNER JOIN Make ON Model.MakeID = Make.MakeID WHERE JobCardMaster.JobCardID=" & StrJobCardID & ";"
        Dim StrPosition As String = "SELECT M.DetailsHeading, T.VehicleDetails, T.Description FROM JobVehicleDetailsMaster AS M INNER JOIN JobVehicleDetailsTrn AS T ON M.DetailsHeading = T.DetailsHeading WHERE T.JobCardID =" & StrJobCardID & ";"
        StrWorkAdvice = "SELECT WorkDetailID,EstAmount FROM JobWorkAdvice WHERE JobCardID =" & StrJobCardID & ";"
        Dim StrEmployee As String = "SELECT JobCardID, EmployeeID FROM JobCardEmpWorked WHERE JobCardID =" & StrJobCardID & ";"
        ' The statements are joined into one batch, so Ds receives one table per SELECT, and the
        ' code below reads them by their index.
        Conn.ReturnDataSet(StrJobCard & vbCrLf & StrVeichale & vbCrLf & StrPosition & vbCrLf & StrWorkAdvice & vbCrLf & StrEmployee, Ds, "Sales")
        Utility.DisplayData(PnlJobCard1, Ds.Tables(0))
        ' Calls the model combo's Validated handler directly, with no sender or args, so anything
        ' it derives from the newly shown model is refreshed.
        CmbModel_Validated(Nothing, Nothing)
        If Ds.Tables(0).Rows.Count > 0 Then
            ' A NULL StockTrnid becomes 0, the same value BtnNew uses for no stock transaction.
            intStockTrnid = CLng(Utility.ReplaceDBNullTO(Ds.Tables(0).Rows(0)("StockTrnid"), 0))
        End If
        CType(DgVeichalePosition.DataSource, DataTable).Rows.Clear()
        ' Merging into the table already bound to the grid keeps the grid's bound columns.
        ' MissingSchemaAction.Ignore drops any query column that the bound table lacks.
        CType(DgVeichalePosition.DataSource, DataTable).Merge(Ds.Tables(2), True, MissingSchemaAction.Ignore)
        ' The vehicle query uses INNER JOINs, so if the vehicle, customer, model or make row is
        ' missing, table 1 is empty and the vehicle details are not shown.
        If Ds.Tables(1).Rows.Count > 0 Then
            ShowVeichaleDetails(Ds.Tables(1).Rows(0))
        End If
        CType(DgWorkAdvice.DataSource, DataTable).Rows.Clear()
        ' Only WorkDetailID and EstAmount are loaded into the work-advice grid.
        CType(DgWorkAdvice.DataSource, DataTable).Merge(Ds.Tables(3), True, MissingSchemaAction.Ignore)
        CType(DgEmployee.DataSource, DataTable).Rows.Clear()
        CType(DgEmployee.DataSource, DataTable).Merge(Ds.Tables(4), True, MissingSchemaAction.Ignore)
    End Sub
    ''' <summary>
    ''' Loads the saved labour lines into DtShowLabourCharge, binds the grid to it and recomputes
    ''' the labour totals. AutoGenerateColumns is turned off so the grid keeps its designed columns
    ''' instead of adding one per query column.
    ''' </summary>
    Private Sub DisplayLabourCharges()
        Dim str As String
        str = "SELECT WorkDetailID,WorkDescription,WorkCharges,WorkDiscount,TAXLedgerID,TAXRate,TAXAmount,WorkTotalAmount FROM JobCardLebourCharge WHERE JobCardID=" & CStr(CLng(TxtJobCardNo.ValueText))
        Conn.ReturnTable(str, DtShowLabourCharge, "JobCardLebourCharge")
        DgLabourCharge.AutoGenerateColumns = False
        DgLabourCharge.DataSource = DtShowLabourCharge
        ShowLabourTotals()
    End Sub
    ''' <summary>
    ''' Loads the saved outsourcing lines into DtShowOutSource, binds the grid to it and refreshes
    ''' the outsourcing totals.
    ''' </summary>
    Private Sub DisplayOutsourcing()
        Dim str1 As String
        str1 = "SELECT OutSourceDescription,OutSourRate,OutSourTaxLedgerID,OutSourTaxRate,OutSourTaxAmount,OutSourAmount FROM JobCardOutSource WHERE JobCardID=" & CStr(CLng(TxtJobCardNo.ValueText))
        Conn.ReturnTable(str1, DtShowOutSource, "JobCardLebourCharge")
        DgOutSource.AutoGenerateColumns = False
        DgOutSource.DataSource = DtShowOutSource
        ShowOutsourceTotals()

    End Sub

    ''' <summary>
    ''' Lists the parts recorded under the card's stock transaction. When intStockTrnid is 0, the
    ''' query looks for StockTrnid 0.
    ''' </summary>
    Private Sub displayPartDetails()
        Dim strSql As String
        Dim Dt1 As DataTable, dt5 As New DataTable
        Dt1 = New DataTable

        strSql = "SELECT StockTrnid, TrnType, StockLedger.PartID, OutwardQty, Rate, VatLedgerID," & _
                " VatRate, VatAmount, FinalRate, FinalAmount," & _
                "Rate * OutwardQty AS PlaneAmount, YearID, PartGroupID, ModelID, PartNo, ShortName" & _
                " FROM StockLedger INNER JOIN PartMaster ON StockLedger.PartID = PartMaster.PartID" & _
                " INNER JOIN UnitMaster ON PartMaster.UnitID = UnitMaster.UnitID" & _
                " WHERE StockTrnid=" & CStr(intStockTrnid) & ";"
        ' A new DataTable is filled on each call, so the grid is rebound to fresh rows rather than
        ' to rows left over from an earlier card.
        Conn.ReturnTable(strSql, Dt1, "SalesDet")
        DgSaleItem.AutoGenerateColumns = False
        DgSaleItem.DataSource = Dt1


        ' Totals are computed after binding so they reflect the rows just loaded.
        ShowPartTotals()
    End Sub

#End Region

    End Class
