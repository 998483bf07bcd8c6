Imports Fresh.Garrage
Imports Fresh.Windows.Controls

''' <summary>The master forms, opened from FrmMDI's Master menu.</summary>
Public Class MasterTests
    Implements IDisposable

    ''' <summary>
    ''' Closes every MDI child after each test, so a form opened by one test is not carried into the
    ''' next.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub PartGroupAddListEditDelete()
        ' Dlg.Last gives the text of the latest message shown while the Dialogs instance is alive,
        ' and the asserts check it.
        Using Dlg As New Dialogs
            Mdi().mnuM_PartGroup.PerformClick()
            Dim Frm As FrmPartGroup = Forms.FrmPartGroup
            Dim Name As ModiText = Find(Of ModiText)(Frm, "TxtGrup")
            ' Saving with the name empty must be refused with the compulsory message, spelled the
            ' way the form spells it.
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Contains("comlpulsory", Dlg.Last)
            Name.Text = "Brakes"
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Contains("Record saved", Dlg.Last)
            Dim Grid As DataGridView = Find(Of DataGridView)(Frm, "DgGroup")
            ' The row is found by its position in the bound DataTable, which is the grid's row
            ' index as long as the view is neither sorted nor filtered.
            Dim Row As Integer = DirectCast(Grid.DataSource, DataTable).Rows.IndexOf(DirectCast(Grid.DataSource, DataTable).Select("PartGroupName = 'Brakes'")(0))
            ' New clears the form first, so only the double click can bring the name back.
            Find(Of Button)(Frm, "BtnNew").PerformClick()
            DoubleClick(Grid, Row)
            Assert.Equal("Brakes", Name.Text)
            Name.Text = "Brake parts"
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            ' The save after loading the row must update it rather than add one, so exactly one
            ' row carries the new name.
            Assert.Equal(1, Rows("SELECT * FROM PartGroup WHERE PartGroupName = 'Brake parts'").Rows.Count)
            Find(Of Button)(Frm, "BtnDelete").PerformClick()
            ' Delete acts on the record the double click loaded; LIKE 'Brake%' covers both the old
            ' name and the new one.
            Assert.Equal(0, Rows("SELECT * FROM PartGroup WHERE PartGroupName LIKE 'Brake%'").Rows.Count)
            ' The grid's bound table must be refreshed as well, not only the database.
            Assert.Empty(DirectCast(Grid.DataSource, DataTable).Select("PartGroupName LIKE 'Brake%'"))
        End Using
    End Sub

    <Fact>
    Public Sub MakeAndModelAddEditAndAMakeInUseIsNotDeleted()
        Using Dlg As New Dialogs
            Mdi().mnuM_MakeModel.PerformClick()
            Dim Frm As FrmMakeModel = Forms.FrmMakeModel
            Dim Tabs As TabControl = Find(Of TabControl)(Frm, "TabMakeModel")
            Find(Of ModiText)(Frm, "TxtMake").Text = "Tata"
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            ' The new make's ID is read back from the database, because the form does not show it.
            Dim MakeID As Integer = CInt(Value("SELECT MakeID FROM Make WHERE MakeName = 'Tata'"))
            ' The second tab holds the model fields, and BtnSave saves the model while that tab is
            ' selected.
            Tabs.SelectedIndex = 1
            Dim Make As Fresh.Windows.Controls.ComboBox = Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "CmbMake")
            Make.SelectedValue = MakeID
            Find(Of ModiText)(Frm, "TxtModel").Text = "Nexon"
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Equal(MakeID, CInt(Value("SELECT MakeID FROM Model WHERE ModelName = 'Nexon'")))
            Find(Of ModiText)(Frm, "TxtModel").Text = "Nexon EV"
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            ' After the rename and second save, exactly one model row must carry the new name.
            Assert.Equal(1, Rows("SELECT * FROM Model WHERE ModelName = 'Nexon EV'").Rows.Count)

            Tabs.SelectedIndex = 0
            ' Back on the make tab, Delete targets Tata, which the model still refers to, so the
            ' delete must be refused and the row kept.
            Find(Of Button)(Frm, "BtnDelete").PerformClick()
            Assert.Contains("used in another record", Dlg.Last)
            Assert.Equal(1, Rows("SELECT * FROM Make WHERE MakeName = 'Tata'").Rows.Count)
            ' The test removes its own rows, the model first so that no model is left pointing at
            ' a missing make.
            Exec("DELETE FROM Model WHERE MakeID = " & MakeID)
            Exec("DELETE FROM Make WHERE MakeID = " & MakeID)
        End Using
    End Sub
    ''' <summary>
    ''' Returns the DefaultView position of the first row matching Filter, which is the grid row
    ''' index DoubleClick expects, or -1 when no row matches.
    ''' </summary>
    Private Shared Function RowOf(ByVal Grid As DataGridView, ByVal Filter As String) As Integer
        Dim View As DataView = DirectCast(Grid.DataSource, DataTable).DefaultView
        For i As Integer = 0 To View.Count - 1
            If View.Table.Select(Filter).Contains(View(i).Row) Then Return i
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Chooses the search column by its shown text, types Text and sends Enter through Press, which
    ''' runs the form's search.
    ''' </summary>
    Private Shared Sub Search(ByVal Frm As Control, ByVal Column As String, ByVal Text As String)
        Find(Of System.Windows.Forms.ComboBox)(Frm, "CmbSearch").Text = Column
        Dim Box As ModiText = Find(Of ModiText)(Frm, "TxtSearch")
        Box.Text = Text
        Press(Box, ChrW(13))
    End Sub

    <Fact>
    Public Sub PartMasterAddSearchEditDelete()
        Using Dlg As New Dialogs
            ' Part group 501 is inserted directly, so the combo has a known value to select.
            Exec("INSERT INTO PartGroup (PartGroupID, PartGroupName) VALUES (501, 'Filters')")
            Mdi().mnuM_PartMaster.PerformClick()
            Dim Frm As FrmPartMaster = Forms.FrmPartMaster
            Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "CmbPartGroup").SelectedValue = 501
            ' Unit 1 is taken from the seeded units.
            Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "CmbUnit").SelectedValue = 1
            Find(Of ModiText)(Frm, "TxtPartNo").Text = "OF-1"
            Find(Of ModiText)(Frm, "TxtPartName").Text = "Oil filter"
            Find(Of ModiText)(Frm, "TxtSaleRate").Text = "250"
            Find(Of ModiText)(Frm, "TxtPurRate").Text = "200"
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Contains("Record saved", Dlg.Last)
            ' Saving a new part must write the entered sale rate into LastSaleRate as well.
            Assert.Equal(250.0, CDbl(Value("SELECT LastSaleRate FROM PartMaster WHERE PartName = 'Oil filter'")))

            Find(Of Button)(Frm, "BtnNew").PerformClick()
            Dim Grid As DataGridView = Find(Of DataGridView)(Frm, "DgPartList")
            ' The search text 'oil' must still match 'Oil filter' despite the case, leaving one
            ' row in the view.
            Search(Frm, "PartName", "oil")
            Assert.Equal(1, DirectCast(Grid.DataSource, DataTable).DefaultView.Count)
            DoubleClick(Grid, 0)
            Assert.Equal("Oil filter", Find(Of ModiText)(Frm, "TxtPartName").Text)
            Find(Of ModiText)(Frm, "TxtSaleRate").Text = "275"
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            ' The edited rate must reach the SaleRate column of the same part.
            Assert.Equal(275.0, CDbl(Value("SELECT SaleRate FROM PartMaster WHERE PartName = 'Oil filter'")))
            Find(Of Button)(Frm, "BtnDelete").PerformClick()
            Assert.Equal(0, Rows("SELECT * FROM PartMaster WHERE PartName = 'Oil filter'").Rows.Count)
            ' The group goes only after the part using it has been deleted.
            Exec("DELETE FROM PartGroup WHERE PartGroupID = 501")
        End Using
    End Sub

    <Fact>
    Public Sub DesignationAndEmployeeAddSearchEditDelete()
        Using Dlg As New Dialogs
            Mdi().mnuM_DesignationMaster.PerformClick()
            Dim Frm As FrmDesignation = Forms.FrmDesignation
            Find(Of ModiText)(Frm, "TxtDesignation").Text = "Mechanic"
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            ' The DesignationID is read back so the employee's designation combo can select it.
            Dim DesignationID As Integer = CInt(Value("SELECT DesignationID FROM DesignationMaster WHERE Designation = 'Mechanic'"))

            ' The same user is still logged in, so Mdi returns the same FrmMDI and this opens a
            ' second child; FrmDesignation stays open for the deletes at the end.
            Mdi().mnuM_EmployeeMaster.PerformClick()
            Dim Emp As FrmEmployeeMaster = Forms.FrmEmployeeMaster
            Find(Of ModiText)(Emp, "TxtEmployeeName").Text = "Ravi Kumar"
            Find(Of ModiText)(Emp, "TxtCityName").Text = "Pune"
            Find(Of Fresh.Windows.Controls.ComboBox)(Emp, "CmbDesignation").SelectedValue = DesignationID
            Find(Of Button)(Emp, "BtnSave").PerformClick()
            Assert.Contains("Record saved", Dlg.Last)
            Assert.Equal("Pune", Value("SELECT CityName FROM EmployeeMaster WHERE EmployeeName = 'Ravi Kumar'"))
            ' With no leave date given, the column is stored as NULL, which Value returns as
            ' DBNull.Value.
            Assert.Equal(DBNull.Value, Value("SELECT LeaveDate FROM EmployeeMaster WHERE EmployeeName = 'Ravi Kumar'"))

            Dim Grid As DataGridView = Find(Of DataGridView)(Emp, "DgPartList")
            Search(Emp, "EmployeeName", "ravi")
            Assert.Equal(1, DirectCast(Grid.DataSource, DataTable).DefaultView.Count)
            ' Row 0 is the only row left by the search, the employee just saved.
            DoubleClick(Grid, 0)
            Find(Of ModiText)(Emp, "TxtCityName").Text = "Mumbai"
            ' Marking the employee as left is what later makes the leave-date panel show for this
            ' record.
            Find(Of Fresh.Windows.Controls.CheckBox)(Emp, "ChkIsLeft").Checked = True
            Find(Of Button)(Emp, "BtnSave").PerformClick()
            Assert.Equal("Mumbai", Value("SELECT CityName FROM EmployeeMaster WHERE EmployeeName = 'Ravi Kumar'"))
            ' New hides the leave date, and the left employee opens with it.
            Find(Of Button)(Emp, "BtnNew").PerformClick()
            Assert.False(Find(Of Panel)(Emp, "PnlLeftDate").Visible)
            DoubleClick(Grid, 0)
            Assert.True(Find(Of Panel)(Emp, "PnlLeftDate").Visible)

            ' On the designation form, Mechanic is loaded by its view position and deleted while
            ' the employee still refers to it, which must be refused.
            DoubleClick(Find(Of DataGridView)(Frm, "DgDesignation"), RowOf(Find(Of DataGridView)(Frm, "DgDesignation"), "Designation = 'Mechanic'"))
            Find(Of Button)(Frm, "BtnDelete").PerformClick()
            Assert.Contains("used in another record", Dlg.Last)

            ' Emp still holds Ravi Kumar from the last double click, so its Delete removes him;
            ' Frm still holds Mechanic, which can then go. Both zero counts assume no other
            ' employee or designation exists.
            Find(Of Button)(Emp, "BtnDelete").PerformClick()
            Assert.Equal(0, Rows("SELECT * FROM EmployeeMaster").Rows.Count)
            Find(Of Button)(Frm, "BtnDelete").PerformClick()
            Assert.Equal(0, Rows("SELECT * FROM DesignationMaster").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub WorkTypeAddEditDelete()
        Using Dlg As New Dialogs
            Mdi().mnuM_WorkType.PerformClick()
            Dim Frm As FrmWorkType = Forms.FrmWorkType
            Find(Of ModiText)(Frm, "TxtWorkType").Text = "Denting"
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Dim Grid As DataGridView = Find(Of DataGridView)(Frm, "DgWorkTYpe")
            ' New clears the form, so the double click on Denting's view position is what loads it
            ' for editing.
            Find(Of Button)(Frm, "BtnNew").PerformClick()
            DoubleClick(Grid, RowOf(Grid, "WorkType = 'Denting'"))
            Find(Of ModiText)(Frm, "TxtWorkType").Text = "Denting and painting"
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            ' The edit must update the Denting row rather than add one, so exactly one row carries
            ' the new name.
            Assert.Equal(1, Rows("SELECT * FROM WorkType WHERE WorkType = 'Denting and painting'").Rows.Count)
            Find(Of Button)(Frm, "BtnDelete").PerformClick()
            ' LIKE 'Denting%' covers both names, proving the edited row itself was deleted.
            Assert.Equal(0, Rows("SELECT * FROM WorkType WHERE WorkType LIKE 'Denting%'").Rows.Count)
        End Using
    End Sub
    <Fact>
    Public Sub LabourChargesWithDetailRowsAddSearchEditDelete()
        Using Dlg As New Dialogs
            ' Work type, make and two models are inserted directly so the charges grid lists known
            ' models.
            Exec("INSERT INTO WorkType (WorkTypeID, WorkType) VALUES (601, 'Service')")
            Exec("INSERT INTO Make (MakeID, MakeName) VALUES (601, 'Maruti')")
            Exec("INSERT INTO Model (ModelID, MakeID, ModelName) VALUES (601, 601, 'Swift')")
            Exec("INSERT INTO Model (ModelID, MakeID, ModelName) VALUES (602, 601, 'Alto')")
            Mdi().mnuM_laboureCharges.PerformClick()
            Dim Frm As FrmLabourCharges = Forms.FrmLabourCharges
            Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "CmbWorkType").SelectedValue = 601
            Find(Of ModiText)(Frm, "TxtWorkHeading").Text = "Oil change"
            ' DgCharges is bound to a DataTable with one row per model, and the test edits the
            ' charges in that table rather than in the grid cells.
            Dim Charges As DataTable = DirectCast(Find(Of DataGridView)(Frm, "DgCharges").DataSource, DataTable)
            Charges.Select("ModelID = 601")(0)("WorkShopCharges") = 300
            ' A model deleted after the list was shown fails the save, which is undone whole; the
            ' next save writes the other model's charge.
            Exec("DELETE FROM Model WHERE ModelID = 602")
            Charges.Select("ModelID = 602")(0)("WorkShopCharges") = 200
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            ' The failed detail write must leave no WorkMaster header behind either.
            Assert.DoesNotContain("Record saved", Dlg.Last)
            Assert.Equal(0, Rows("SELECT * FROM WorkMaster").Rows.Count)
            ' A zero charge keeps model 602 out of the next save, so only model 601's charge is
            ' written.
            Charges.Select("ModelID = 602")(0)("WorkShopCharges") = 0
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Contains("Record saved", Dlg.Last)
            Dim WorkID As Integer = CInt(Value("SELECT WorkID FROM WorkMaster WHERE WorkHeading = 'Oil change'"))
            Assert.Equal(300.0, CDbl(Value("SELECT WorkShopCharges FROM WorkDetail WHERE WorkID = " & WorkID & " AND ModelID = 601")))
            ' Saving the same record again must not add a second detail row.
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Equal(1, Rows("SELECT * FROM WorkDetail").Rows.Count)

            Find(Of Button)(Frm, "BtnNew").PerformClick()
            Search(Frm, "WorkHeading", "Oil")
            DoubleClick(Find(Of DataGridView)(Frm, "DgPartList"), 0)
            ' Loading from the search builds a new charges table, so Charges must be fetched again
            ' before it is edited.
            Charges = DirectCast(Find(Of DataGridView)(Frm, "DgCharges").DataSource, DataTable)
            Charges.Select("ModelID = 601")(0)("WorkShopCharges") = 350
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            ' The edit must replace the stored charge, leaving one detail row with 350.
            Assert.Equal(350.0, CDbl(Value("SELECT WorkShopCharges FROM WorkDetail WHERE WorkID = " & WorkID)))
            Assert.Equal(1, Rows("SELECT * FROM WorkDetail").Rows.Count)

            Find(Of Button)(Frm, "BtnDelete").PerformClick()
            Assert.Equal(0, Rows("SELECT * FROM WorkMaster").Rows.Count)
            ' Deleting must also empty the search grid's table, not only the database.
            Assert.Equal(0, DirectCast(Find(Of DataGridView)(Frm, "DgPartList").DataSource, DataTable).Rows.Count)
            ' Cleanup removes the models before their make and the work type last.
            Exec("DELETE FROM Model WHERE ModelID = 601")
            Exec("DELETE FROM Make WHERE MakeID = 601")
            Exec("DELETE FROM WorkType WHERE WorkTypeID = 601")
        End Using
    End Sub

    <Fact>
    Public Sub LedgerAddSearchEditDeleteByLedgerType()
        Using Dlg As New Dialogs
            Mdi().mnuM_LedgerMaster.PerformClick()
            Dim Frm As FrmAccountLedger = Forms.FrmAccountLedger
            Find(Of OptionButton)(Frm, "OptSupplier").Checked = True
            Dim Group As Fresh.Windows.Controls.ComboBox = Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "CmbLedgerGroup")
            ' Choosing Supplier must filter the group list down to one group before a group is
            ' picked.
            Assert.Equal(1, DirectCast(Group.DataSource, DataTable).DefaultView.Count)
            ' Group 2 is taken as that single supplier group from the seeded groups.
            Group.SelectedValue = 2
            Find(Of ModiText)(Frm, "TxtLedgerName").Text = "Auto Spares"
            Find(Of ModiText)(Frm, "TxtCity").Text = "Nashik"
            ' With Credit chosen, the opening balance must go to CrOpening and 0 to DrOpening.
            Find(Of System.Windows.Forms.ComboBox)(Frm, "CmbDrCr").Text = "Credit"
            Find(Of ModiText)(Frm, "TxtOpBal").Text = "1500"
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Contains("Record saved", Dlg.Last)
            Dim Saved As DataRow = Rows("SELECT LedgerType, PartyName, CrOpening, DrOpening FROM Ledger WHERE LedgerName = 'Auto Spares'").Rows(0)
            ' The ledger type is stored in upper case, whatever the option is labelled.
            Assert.Equal("SUPPLIER", Saved("LedgerType"))
            Assert.Equal(1500.0, Saved("CrOpening"))
            Assert.Equal(0.0, Saved("DrOpening"))

            Find(Of Button)(Frm, "BtnNew").PerformClick()
            ' The search on City takes part of the name, Nash for Nashik.
            Search(Frm, "City", "Nash")
            DoubleClick(Find(Of DataGridView)(Frm, "DgPartList"), 0)
            ' Loading the record must restore the Credit choice along with the other fields.
            Assert.Equal("Credit", Find(Of System.Windows.Forms.ComboBox)(Frm, "CmbDrCr").Text)
            Find(Of ModiText)(Frm, "TxtCity").Text = "Pune"
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Equal("Pune", Value("SELECT City FROM Ledger WHERE LedgerName = 'Auto Spares'"))
            Find(Of Button)(Frm, "BtnDelete").PerformClick()
            Assert.Equal(0, Rows("SELECT * FROM Ledger WHERE LedgerName = 'Auto Spares'").Rows.Count)

            ' A new tax ledger is saved with the group that its list shows.
            Find(Of Button)(Frm, "BtnNew").PerformClick()
            Find(Of OptionButton)(Frm, "OptTax").Checked = True
            Find(Of ModiText)(Frm, "TxtLedgerName").Text = "CST 2%"
            Find(Of System.Windows.Forms.ComboBox)(Frm, "CmbDrCr").Text = "Debit"
            Find(Of ModiText)(Frm, "TxtOpBal").Text = "0"
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            ' No group was picked for the tax ledger, so the stored 4 comes from the group the
            ' list itself selects.
            Assert.Equal(4, CInt(Value("SELECT LedgerGroupID FROM Ledger WHERE LedgerName = 'CST 2%'")))
            ' Removed by direct SQL, since deleting through the form was already covered above.
            Exec("DELETE FROM Ledger WHERE LedgerName = 'CST 2%'")
        End Using
    End Sub

    <Fact>
    Public Sub VehicleAddSearchEditDelete()
        Using Dlg As New Dialogs
            ' A customer ledger, a make and a model with ID 701 are inserted directly, so the
            ' combos have known values to select.
            Exec("INSERT INTO Ledger (LedgerID, LedgerGroupID, LedgerName, LedgerType, PartyName, City) VALUES (701, 1, 'Sunil Patil', 'CUSTOMER', 'Sunil Patil', 'Satara')")
            Exec("INSERT INTO Make (MakeID, MakeName) VALUES (701, 'Honda')")
            Exec("INSERT INTO Model (ModelID, MakeID, ModelName) VALUES (701, 701, 'City')")
            Mdi().mnuM_VeichaleRegister.PerformClick()
            Dim Frm As FrmVeichaleRegister = Forms.FrmVeichaleRegister
            Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "CmbLedger").SelectedValue = 701
            Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "CmbModel").SelectedValue = 701
            Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "CmbFuleUse").Text = "Petrol"
            Find(Of ModiText)(Frm, "TxtRegNo").Text = "MH 11 AB 1234"
            Dim PucTo As Fresh.Windows.Controls.DateTimePicker = Find(Of Fresh.Windows.Controls.DateTimePicker)(Frm, "dtpPucVailedTo")
            ' Each picker is checked before its date is set, so that its date is saved with the
            ' record.
            PucTo.Checked = True
            PucTo.Value = New Date(2027, 6, 30)
            Dim Fitness As Fresh.Windows.Controls.DateTimePicker = Find(Of Fresh.Windows.Controls.DateTimePicker)(Frm, "DtpFitnessVdate")
            Fitness.Checked = True
            Fitness.Value = New Date(2040, 3, 10)
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Contains("Record saved", Dlg.Last)
            Assert.Equal("Petrol", Value("SELECT FuleUse FROM VehicleRegister WHERE RegNo = 'MH 11 AB 1234'"))

            Find(Of Button)(Frm, "BtnNew").PerformClick()
            ' The search column is chosen by its shown text 'Make Model', and Honda matches
            ' through the make name.
            Search(Frm, "Make Model", "Honda")
            Dim Grid As DataGridView = Find(Of DataGridView)(Frm, "DgPartList")
            Assert.Equal(1, DirectCast(Grid.DataSource, DataTable).DefaultView.Count)
            DoubleClick(Grid, 0)
            Assert.Equal("MH 11 AB 1234", Find(Of ModiText)(Frm, "TxtRegNo").Text)
            Assert.True(Fitness.Checked)
            ' Only the date part is compared, so any time of day the picker holds does not matter.
            Assert.Equal(New Date(2040, 3, 10), Fitness.Value.Date)
            Find(Of ModiText)(Frm, "TxtEngineNo").Text = "E123"
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Equal("E123", Value("SELECT EngineNo FROM VehicleRegister WHERE RegNo = 'MH 11 AB 1234'"))
            ' The dates saved with the first save must survive the edit save unchanged.
            Assert.Equal(New Date(2027, 6, 30), CDate(Value("SELECT PucVailedTo FROM VehicleRegister WHERE RegNo = 'MH 11 AB 1234'")).Date)
            Assert.Equal(New Date(2040, 3, 10), CDate(Value("SELECT FitnessVdate FROM VehicleRegister WHERE RegNo = 'MH 11 AB 1234'")).Date)
            Find(Of Button)(Frm, "BtnDelete").PerformClick()
            ' Zero rows in the whole register assumes it held no other vehicle.
            Assert.Equal(0, Rows("SELECT * FROM VehicleRegister").Rows.Count)
            Exec("DELETE FROM Model WHERE ModelID = 701")
            Exec("DELETE FROM Make WHERE MakeID = 701")
            Exec("DELETE FROM Ledger WHERE LedgerID = 701")
        End Using
    End Sub
End Class
