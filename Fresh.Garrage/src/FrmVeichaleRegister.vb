' Maintains the vehicle register: each record ties a customer ledger and a make/model to
' registration, fitness, PUC, tax and insurance details. Load fills the lookup combos and the
' search grid, then leaves the entry tab empty in ADD mode. The text of LblMode ("ADD" or "EDIT")
' is the shared state that picks insert or update in BtnSave_Click and enables or disables Delete.
' Save asks GetCommand for a parameterised command, hands it to Utility.GetData with each entry
' container, runs it in a transaction and refreshes the grid through ShowList. Double-clicking a
' grid row loads it back into the entry controls and switches to EDIT.
Imports System.Data
Imports System.Data.SqlClient
Imports Fresh.Windows.Controls

Public Class FrmVeichaleRegister
    Inherits Fresh.Windows.Controls.Form
    ''' <summary>
    ''' Rights row for this form, fetched by form name on load; Save and Delete test its AddRight,
    ''' EditRight and DeleteRight columns through CheckRights.
    ''' </summary>
    Dim UserRights As DataRow
    Dim Conn As New ClsConnection
    Dim Utility As New ClsUtility
    ''' <summary>
    ''' Customer lookup. The Address column must stay in the select list, because
    ''' CmbLedger_Validated reads it from the selected item; UPPER makes the 'CUSTOMER' match
    ''' case-insensitive.
    ''' </summary>
    Dim StrSelCustmor As String = "SELECT Ledger.LedgerID, PartyName, Address " & _
                                        "FROM LedgerGroup INNER JOIN Ledger ON LedgerGroup.LedgerGroupID = Ledger.LedgerGroupID" & _
                                        " WHERE (UPPER(Ledger.LedgerType) = 'CUSTOMER')"
    ''' <summary>
    ''' Display text joins make and model with "- ", for example "Make- Model", while ModelID is the
    ''' value behind each item.
    ''' </summary>
    Dim StrMakeModel As String = _
                "SELECT Model.ModelID, Make.MakeName+ '- ' + Model.ModelName AS MakeModel" & _
                " FROM Make INNER JOIN Model ON Make.MakeID = Model.MakeID"
    ''' <summary>
    ''' DtShowLedger is the grid's data source, filled by ShowList; the search filter works on its
    ''' DefaultView.
    ''' </summary>
    Dim DtAccountGroup, DtModel, DtFule, DtVclass, DtShowLedger As DataTable

    ''' <summary>
    ''' Order matters: rights first, then combos, then the grid, and only then the panels are
    ''' cleared, so the form opens blank in ADD mode.
    ''' </summary>
    Private Sub FrmAccountLedger_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        UserRights = GetUserRights(Me.Name)
        Utility.FillCombo(CmbLedger, StrSelCustmor, "Ledger")
        Utility.FillCombo(CmbModel, StrMakeModel, "MakeModel")
        ' Fuel and class choices come from distinct non-null values already stored in
        ' VehicleRegister, so the lists grow as new values are saved.
        Utility.FillCombo(CmbFuleUse, "SELECT DISTINCT FuleUse FROM VehicleRegister WHERE FuleUse IS NOT NULL", "")
        Utility.FillCombo(CmbClass, "SELECT DISTINCT Class FROM VehicleRegister WHERE Class IS NOT NULL", "")
        ' The text of CmbSearch is used as the column name in the grid's RowFilter, so it must
        ' match a column of DtShowLedger.
        CmbSearch.Text = "RegNo"

        ShowList()

        Utility.ClearControls(Pnl1)
        Utility.ClearControls(Pnl2)
        LblMode.Text = "ADD"
        CmbLedger.Focus()
    End Sub

    Private Sub BtnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        ' Unlike Load, this also clears GroupBox1, and setting ADD disables Delete through
        ' LblMode_TextChanged.
        Utility.ClearControls(Pnl1)
        Utility.ClearControls(Pnl2)
        Utility.ClearControls(GroupBox1)
        LblMode.Text = "ADD"
        CmbLedger.Focus()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim cmd As SqlCommand
        Dim con As SqlConnection = ClsConnection.Connect()
        If Utility.IsVaildate(Pnl1, ErrProvider) = False Then
            MsgBox("Fields marked with bold and asterisk (*) " & vbNewLine & _
                  "should be fill comlpulsory", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The mode label alone decides between insert and update; the rights check for that mode
        ' can abort before anything is written.
        If LblMode.Text = "ADD" Then
            If CheckRights(UserRights, "AddRight", True) = False Then Exit Sub
            cmd = GetCommand("INS_VehicleRegister")
            ' TxtRegNo.ValueText carries the VeichaleID key (Delete uses it in its WHERE clause),
            ' so the new key from Conn.NextNo is set here, before the containers are read into the
            ' command below.
            TxtRegNo.ValueText = Conn.NextNo("VehicleRegister", "VeichaleID", "")
        Else
            If CheckRights(UserRights, "EditRight", True) = False Then Exit Sub
            cmd = GetCommand("Upd_VehicleRegister")
        End If
        Utility.GetData(Pnl1, cmd)
        Utility.GetData(Pnl2, cmd)
        Utility.GetData(GroupBox1, cmd)
        ' Set after the GetData calls so the current year from YearDetails replaces anything read
        ' from the form.
        cmd.Parameters("@YearID").Value = YearDetails("YearID")

        ' Only one statement runs, so the transaction just makes the write commit or roll back as
        ' a unit.
        Dim Tran As SqlTransaction = con.BeginTransaction(IsolationLevel.ReadCommitted)
        Try
            cmd.Connection = con
            cmd.Transaction = Tran
            cmd.ExecuteNonQuery()
            Tran.Commit()
            con.Close()
            FrmMsgBox.ShowMessage("Record saved Successfully...", "", 1, FrmMsgBox.MsgBoxIcon.Success)
            ' After a successful insert, the form switches to EDIT and TxtRegNo keeps the key, so
            ' saving again updates this record instead of inserting a second one.
            LblMode.Text = "EDIT"
            Beep()
            ShowList()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ' SqlTransaction.Connection becomes Nothing once the transaction has completed, so
            ' this check avoids calling Rollback on a finished transaction.
            If Tran.Connection IsNot Nothing Then Tran.Rollback()
            con.Close()
        End Try
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        If CheckRights(UserRights, "DeleteRight", True) = False Then Exit Sub

        ' A Nothing ValueText means no grid row has been loaded into the form.
        If TxtRegNo.ValueText Is Nothing Then MsgBox("You are not selected any record" & vbNewLine & _
                                                      "Double click on list displayed in [search veichale register] tab to select record. The selected record will be desplay in [veichale register] tab box, and then you can delete that selected record.", MsgBoxStyle.Exclamation) : Exit Sub
        If MsgBox("Are you sure " & vbNewLine & vbNewLine & " Are you want to delete - " & _
                  Me.TxtRegNo.Text & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            Try
                ' The key goes through CInt before concatenation, so only an integer reaches the
                ' SQL text; a non-numeric value throws and lands in the general Catch.
                Dim rows As Integer = Conn.ExecuteQry("DELETE FROM VehicleRegister WHERE VeichaleID =" & _
                                          CInt(TxtRegNo.ValueText), ClsConnection.Connect())
                If rows > 0 Then ShowList()
                ' The form is reset whether or not a row was deleted; the grid is reloaded only
                ' when one was.
                BtnNew_Click(Nothing, Nothing)
            Catch SqlEx As SqlClient.SqlException
                MsgBox("You Cann't delete this record" & vbNewLine & vbNewLine & "This recdord is used in another record " & vbNewLine & _
                        "If you want to delete this record frist delete all depanded records", MsgBoxStyle.Information)
            Catch Ex As Exception
                MsgBox(Ex.Message)
            End Try
        End If
    End Sub

    Private Sub DgPartList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgPartList.DoubleClick
        ' CurrentRow.Index counts rows as the grid shows them, which follows the filtered
        ' DefaultView, so reading through dv keeps the loaded record aligned; with a filter
        ' active, grid row 0 is dv(0), not necessarily the table's first row.
        Dim dv As DataView = CType(DgPartList.DataSource, DataTable).DefaultView
        If DgPartList.CurrentRow Is Nothing = False Then
            With dv(DgPartList.CurrentRow.Index)
                Utility.DisplayData(Pnl1, .Row)
                Utility.DisplayData(Pnl2, .Row)
                Utility.DisplayData(GroupBox1, .Row)
                TabPartMaster.SelectedTab = TabEntry
            End With
            LblMode.Text = "EDIT"
        End If
    End Sub

    Private Sub TxtSearch_txtKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs, ByRef blnSetValue As Boolean) Handles TxtSearch.txtKeyPress
        Try
            ' The filter is applied only on Enter, not on every keystroke.
            If Asc(e.KeyChar) = Keys.Enter Then
                Dim dv As DataView = CType(DgPartList.DataSource, DataTable).DefaultView
                ' Matches values that start with the text or have a word starting with it:
                ' searching "MH" in RegNo matches "MH12 AB" and "X MH9". Single quotes are doubled
                ' so they cannot end the literal, and an unknown column name throws and is
                ' reported by the Catch.
                dv.RowFilter = String.Format("[{0}] Like '{1}" & _
                                    "%' OR [{0}] Like '% {1}" & _
                                    "%'", CmbSearch.Text, EscapeLike(TxtSearch.Text.Trim).Replace("'", "''"))
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub

    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        TabPartMaster.SelectedTab = TabSearch
        TxtSearch.Focus()
    End Sub

    Private Sub CmbLedger_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbLedger.Validated
        ' When a customer is selected, the address comes from that item's Address column, with
        ' DBNull shown as "". Text typed without a matching selection is cleared, together with
        ' the address.
        If CmbLedger.SelectedValue Is Nothing = False Then
            TxtAddress.Text = CStr(Utility.ReplaceDBNullTO(CType(CmbLedger.SelectedItem, DataRowView).Item("Address"), ""))
        Else
            CmbLedger.Text = ""
            TxtAddress.Text = ""
        End If
    End Sub

    Private Sub ShowList()
        ' The RIGHT OUTER JOIN keeps vehicles with no matching model and the LEFT OUTER JOIN keeps
        ' those with no owner, so every VehicleRegister row is listed. The aliases [Owner Name]
        ' and [Make Model] are the column names the grid and the search combo refer to.
        Dim strSql As String = "SELECT VeichaleID, VehicleRegister.LedgerID, RegNo, RegistationDate,MfgDate, EngineNo, " & _
                " ChassisNo, PudchaseDate, FitnessCertNo, FitnessVdate, PucVailedFrom, PucVailedTo, VehicleRegister.ModelID, BodyType, Class, FuleUse, TaxUpto, InsuranceNo, " & _
                "InsuranceCompany, CoAddress, InsuranceFrom, InsuranceTo, Remark, YearID, Ledger.PartyName AS [Owner Name], Ledger.City, Ledger.Phone, Ledger.Mobile," & _
                " MakeName +'- ' + ModelName AS [Make Model] FROM Make INNER JOIN Model ON Make.MakeID = Model.MakeID RIGHT OUTER JOIN VehicleRegister ON Model.ModelID = VehicleRegister.ModelID " & _
                " LEFT OUTER JOIN Ledger ON VehicleRegister.LedgerID = Ledger.LedgerID"

        ClsConnection.ReturnTable(strSql, DtShowLedger, "VehicleRegister")
        ' Columns are not generated, so the grid shows only its designed columns even though the
        ' query returns every field needed to refill the entry form.
        DgPartList.AutoGenerateColumns = False
        ' Clearing the source first makes the grid rebind to the refreshed table.
        DgPartList.DataSource = Nothing
        DgPartList.DataSource = DtShowLedger
    End Sub

    Private Function GetCommand(ByVal StrCommand As String) As SqlCommand
        Dim cmd As New SqlCommand
        Dim UC_Command As String = StrCommand.ToUpper

        If UC_Command = UCase("INS_VehicleRegister") Then
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "INSERT INTO VehicleRegister (VeichaleID, LedgerID, RegNo, RegistationDate,MfgDate, EngineNo, ChassisNo, " & _
                            "PudchaseDate, FitnessCertNo, FitnessVdate, PucVailedFrom, PucVailedTo, ModelID, BodyType, Class, FuleUse, TaxUpto, InsuranceNo, " & _
                            "InsuranceCompany, CoAddress, InsuranceFrom, InsuranceTo, Remark, YearID) " & _
                            "VALUES (@VeichaleID,@LedgerID,@RegNo,@RegistationDate,@MfgDate,@EngineNo,@ChassisNo,@PudchaseDate," & _
                            "@FitnessCertNo,@FitnessVdate,@PucVailedFrom,@PucVailedTo,@ModelID, " & _
                            "@BodyType,@Class,@FuleUse,@TaxUpto,@InsuranceNo,@InsuranceCompany,@CoAddress,@InsuranceFrom,@InsuranceTo,@Remark,@YearID)"

            cmd.Parameters.Add("@VeichaleID", SqlDbType.Int)
            cmd.Parameters.Add("@LedgerID", SqlDbType.Int)
            cmd.Parameters.Add("@RegNo", SqlDbType.NVarChar, 50)
            cmd.Parameters.Add("@RegistationDate", SqlDbType.DateTime)
            cmd.Parameters.Add("@EngineNo", SqlDbType.NVarChar, 50)
            cmd.Parameters.Add("@ChassisNo", SqlDbType.NVarChar, 50)
            cmd.Parameters.Add("@PudchaseDate", SqlDbType.DateTime)
            cmd.Parameters.Add("@MfgDate", SqlDbType.DateTime)
            cmd.Parameters.Add("@FitnessCertNo", SqlDbType.NVarChar, 50)
            cmd.Parameters.Add("@FitnessVdate", SqlDbType.DateTime)
            cmd.Parameters.Add("@PucVailedFrom", SqlDbType.DateTime)
            cmd.Parameters.Add("@PucVailedTo", SqlDbType.DateTime)
            cmd.Parameters.Add("@ModelID", SqlDbType.Int)
            ' Starts as DBNull, so BodyType is stored as NULL unless a later value replaces it.
            cmd.Parameters.Add("@BodyType", SqlDbType.NVarChar, 50).Value = DBNull.Value
            cmd.Parameters.Add("@Class", SqlDbType.NVarChar, 50)
            cmd.Parameters.Add("@FuleUse", SqlDbType.NVarChar, 50)
            cmd.Parameters.Add("@TaxUpto", SqlDbType.DateTime)
            cmd.Parameters.Add("@InsuranceNo", SqlDbType.NVarChar, 50)
            cmd.Parameters.Add("@InsuranceCompany", SqlDbType.NVarChar, 250)
            cmd.Parameters.Add("@CoAddress", SqlDbType.NVarChar, 255)
            cmd.Parameters.Add("@InsuranceFrom", SqlDbType.DateTime)
            cmd.Parameters.Add("@InsuranceTo", SqlDbType.DateTime)
            cmd.Parameters.Add("@Remark", SqlDbType.NVarChar, 255)
            cmd.Parameters.Add("@YearID", SqlDbType.Int)

        ElseIf UC_Command = UCase("UPD_VehicleRegister") Then
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "UPDATE VehicleRegister SET LedgerID = @LedgerID, RegNo = @RegNo, RegistationDate = @RegistationDate, MfgDate = @MfgDate," & _
                             "EngineNo = @EngineNo, ChassisNo = @ChassisNo, PudchaseDate = @PudchaseDate, FitnessCertNo = @FitnessCertNo, FitnessVdate = @FitnessVdate, " & _
                             "PucVailedFrom = @PucVailedFrom, PucVailedTo = @PucVailedTo, ModelID = @ModelID, " & _
                             "BodyType = @BodyType, Class = @Class, FuleUse = @FuleUse, TaxUpto = @TaxUpto, " & _
                             "InsuranceNo = @InsuranceNo, InsuranceCompany = @InsuranceCompany, CoAddress = @CoAddress, " & _
                             "InsuranceFrom = @InsuranceFrom, InsuranceTo = @InsuranceTo, Remark = @Remark, YearID = @YearID " & _
                             "WHERE VeichaleID = @VeichaleID"

            ' The update carries the same parameters as the insert, and @VeichaleID here selects
            ' the row to change.
            cmd.Parameters.Add("@VeichaleID", SqlDbType.Int)
            cmd.Parameters.Add("@LedgerID", SqlDbType.Int)
            cmd.Parameters.Add("@RegNo", SqlDbType.NVarChar, 50)
            cmd.Parameters.Add("@RegistationDate", SqlDbType.DateTime)
            cmd.Parameters.Add("@MfgDate", SqlDbType.DateTime)
            cmd.Parameters.Add("@EngineNo", SqlDbType.NVarChar, 50)
            cmd.Parameters.Add("@ChassisNo", SqlDbType.NVarChar, 50)
            cmd.Parameters.Add("@PudchaseDate", SqlDbType.DateTime)
            cmd.Parameters.Add("@FitnessCertNo", SqlDbType.NVarChar, 50)
            cmd.Parameters.Add("@FitnessVdate", SqlDbType.DateTime)
            cmd.Parameters.Add("@PucVailedFrom", SqlDbType.DateTime)
            cmd.Parameters.Add("@PucVailedTo", SqlDbType.DateTime)
            cmd.Parameters.Add("@ModelID", SqlDbType.Int)
            cmd.Parameters.Add("@BodyType", SqlDbType.NVarChar, 50).Value = DBNull.Value
            cmd.Parameters.Add("@Class", SqlDbType.NVarChar, 50)
            cmd.Parameters.Add("@FuleUse", SqlDbType.NVarChar, 50)
            cmd.Parameters.Add("@TaxUpto", SqlDbType.DateTime)
            cmd.Parameters.Add("@InsuranceNo", SqlDbType.NVarChar, 50)
            cmd.Parameters.Add("@InsuranceCompany", SqlDbType.NVarChar, 250)
            cmd.Parameters.Add("@CoAddress", SqlDbType.NVarChar, 255)
            cmd.Parameters.Add("@InsuranceFrom", SqlDbType.DateTime)
            cmd.Parameters.Add("@InsuranceTo", SqlDbType.DateTime)
            cmd.Parameters.Add("@Remark", SqlDbType.NVarChar, 255)
            cmd.Parameters.Add("@YearID", SqlDbType.Int)
        End If
        Return cmd
    End Function

    Private Sub LblMode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblMode.Click

    End Sub

    Private Sub LblMode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblMode.TextChanged
        ' Delete is available in every mode except ADD, which ties it to having a loaded or
        ' freshly saved record.
        BtnDelete.Enabled = IIf(LblMode.Text = "ADD", False, True)
    End Sub

    Private Sub DtpPudchaseDate_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtpPudchaseDate.Validated
        ' Only while adding: the purchase date fills the registration date, and fitness validity
        ' is set 15 years later, for example 10 Mar 2020 gives 10 Mar 2035.
        If LblMode.Text = "ADD" Then
            DtpRegistationDate.Value = DtpPudchaseDate.Value
            DtpFitnessVdate.Value = DateAdd(DateInterval.Year, 15, DtpRegistationDate.Value)
        End If
    End Sub

    Private Sub DtpRegistationDate_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtpRegistationDate.Validated
        If LblMode.Text = "ADD" Then
            ' Recomputes fitness validity when the registration date is edited directly, again
            ' only in ADD mode, so dates loaded for editing are left alone.
            DtpFitnessVdate.Value = DateAdd(DateInterval.Year, 15, DtpRegistationDate.Value)
        End If
    End Sub

    Private Sub DtpPucVailedFrom_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtpPucVailedFrom.Validated

    End Sub

    Private Sub DtpPucVailedFrom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtpPucVailedFrom.ValueChanged
        ' The Focused check limits this to changes made by the user, so values loaded from a grid
        ' row do not move the end date. PUC validity runs six months: 31 Aug gives the last day of
        ' February, since DateAdd clamps to the month's end.
        If DtpPucVailedFrom.Focused Then dtpPucVailedTo.Value = DateAdd(DateInterval.Month, 6, DtpPucVailedFrom.Value)
    End Sub

    Private Sub CmbLedger_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbLedger.KeyUp
        ' F3 opens the ledger master only when its menu item is enabled and reloads the combo
        ' after the dialog closes, so a newly added customer can be picked; F5 only reloads.
        If e.KeyCode = Keys.F3 And FrmMDI.mnuM_LedgerMaster.Enabled Then
            FrmAccountLedger.ShowDialog(Me)
            Utility.FillCombo(CmbLedger, StrSelCustmor, "Ledger")
        ElseIf e.KeyCode = Keys.F5 Then
            Utility.FillCombo(CmbLedger, StrSelCustmor, "Ledger")
        End If
    End Sub

    Private Sub CmbModel_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbModel.KeyUp
        ' Same pattern for makes and models: F3 opens the make/model master if its menu item is
        ' enabled and then refreshes the list, while F5 only refreshes.
        If e.KeyCode = Keys.F3 And FrmMDI.mnuM_MakeModel.Enabled Then
            FrmMakeModel.ShowDialog(Me)
            Utility.FillCombo(CmbModel, StrMakeModel, "MakeModel")
        ElseIf e.KeyCode = Keys.F5 Then
            Utility.FillCombo(CmbModel, StrMakeModel, "MakeModel")
        End If
    End Sub

End Class
