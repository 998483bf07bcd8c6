' Maintains ledger accounts (customers, suppliers, outside repairers, tax and other accounts) in
' the Ledger table through an entry tab and a searchable grid tab. ShowList loads every ledger
' joined to its group into DtShowLedger, and a double-click copies the chosen row into PnlLedger
' and switches LblMode to EDIT. BtnSave_Click uses LblMode to pick the insert or update command
' from GetCommand, fills it from the panel and runs it in a transaction. The account-type radio
' buttons only change labels, which panels are visible and the RowFilter on the ledger group
' combo's table. Option Strict Off is relied on for late-bound calls such as sender.checked and
' for comparisons on IIf results.
Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.SqlClient
Imports Fresh.Windows.Controls

Public Class FrmAccountLedger
    ''' <summary>
    ''' Row returned by GetUserRights for this form's name; CheckRights reads its AddRight,
    ''' EditRight and DeleteRight columns before each save or delete.
    ''' </summary>
    Dim UserRights As DataRow
    Dim Conn As New ClsConnection
    Dim Utility As New ClsUtility
    ''' <summary>
    ''' DtShowLedger is the grid's data source: ShowList fills it, the search box filters its
    ''' DefaultView, and the double-click handler reads rows back through that view.
    ''' </summary>
    Dim DtAccountGroup, DtShowLedger As DataTable

    Private Sub FrmAccountLedger_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UserRights = GetUserRights(Me.Name)

        'FILL LED Group
        Utility.FillCombo(CmbLedgerGroup, "SELECT LedgerGroupID,LedgerGroupName,Type FROM LedgerGroup", "LedgerGroup")
        ' Same filter that OptCustomer applies, so the group list starts out limited to Sundry
        ' Debtors groups.
        DirectCast(CmbLedgerGroup.DataSource, DataTable).DefaultView.RowFilter = " Type IN ('Sundry Debtors')"

        'FIll Dr/Cr
        Dim DtDrCr As New DataTable
        Dim dcText, dcValue As DataColumn
        Dim drow As DataRow
        dcValue = New DataColumn("ValueField", GetType(System.String))
        dcText = New DataColumn("DisaplayField", GetType(System.String))
        DtDrCr.Columns.Add(dcValue)
        DtDrCr.Columns.Add(dcText)
        drow = DtDrCr.NewRow
        drow("ValueField") = "Credit"
        drow("DisaplayField") = "Credit"
        DtDrCr.Rows.Add(drow)
        drow = DtDrCr.NewRow
        drow("ValueField") = "Debit"
        drow("DisaplayField") = "Debit"
        DtDrCr.Rows.Add(drow)
        CmbDrCr.DataSource = DtDrCr

        ' Whatever CmbSearch shows is used as the column name inside the search RowFilter, so it
        ' must name a column of DtShowLedger.
        CmbSearch.Text = "LedgerName"
        ShowList()
        LblMode.Text = "ADD"
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        ' Also called after a delete, so the form returns to a blank ADD state either way.
        Utility.ClearControls(PnlLedger)
        LblMode.Text = "ADD"
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim cmd As SqlClient.SqlCommand
        Dim cnn As SqlClient.SqlConnection = ClsConnection.Connect
        ' Validation runs before the rights check, so an incomplete form is rejected even for
        ' users without the right.
        If Not Utility.IsVaildate(PnlLedger, Me.ErrProvider) Then
            MsgBox("Fields marked with bold and asterisk (*) " & vbNewLine & "should be fill comlpulsory", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' LblMode decides insert versus update; after a successful save it becomes EDIT, so saving
        ' again updates the same record.
        If LblMode.Text = "ADD" Then
            If Not CheckRights(UserRights, "AddRight", True) Then
                Exit Sub
            End If
            cmd = GetCommand("INS_Ledger")
            ' The key comes from Conn.NextNo for Ledger.LedgerID and is placed in
            ' TxtLedgerName.ValueText before Utility.GetData fills the command from the panel.
            TxtLedgerName.ValueText = Conn.NextNo("Ledger", "LedgerID", "")
        Else
            If Not CheckRights(UserRights, "EditRight", True) Then
                Exit Sub
            End If
            cmd = GetCommand("Upd_Ledger")

        End If
        Utility.GetData(PnlLedger, cmd)
        ' Only one opening column is set; the other keeps the 0 given in GetCommand. Example:
        ' Debit with 500 gives @DrOpening = 500 and @CrOpening = 0.
        cmd.Parameters.Item(IIf(CmbDrCr.Text = "Debit", "@DrOpening", "@CrOpening")).value = TxtOpBal.Text
        cmd.Parameters.Item(IIf(CmbDrCr.Text = "Debit", "@DrOpening", "@CrOpening")).value = TxtOpBal.Text
        ' Val reads the leading number, so "12.5%" becomes 12.5 and an empty box becomes 0.
        cmd.Parameters("@TaxRate").Value = Val(Me.TxtTaxRate.Text)
        Dim trans As SqlClient.SqlTransaction
        ' The single insert or update runs inside a ReadCommitted transaction that is committed
        ' before the list is refreshed.
        trans = cnn.BeginTransaction(IsolationLevel.ReadCommitted)
        Try
            cmd.Connection = cnn
            cmd.Transaction = trans
            cmd.ExecuteNonQuery()
            trans.Commit()
            cnn.Close()
            FrmMsgBox.ShowMessage("Record saved Successfully...", "", 1, FrmMsgBox.MsgBoxIcon.Success)
            LblMode.Text = "EDIT"
            Beep()
            ShowList()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ' After Commit the transaction's Connection is Nothing, so if a step after the commit
            ' throws, no rollback is attempted.
            If trans.Connection IsNot Nothing Then trans.Rollback()
            cnn.Close()
        End Try

    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        If Not CheckRights(UserRights, "DeleteRight", True) Then
            Exit Sub
        End If
        'Delete  Data
        If TxtLedgerName.ValueText Is Nothing Then
            MsgBox("You are not selected any record !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        If MsgBox("Are you sure " & vbNewLine & vbNewLine & " Are you want to delete - " & TxtLedgerName.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Try
                ' ExecuteQry's affected-row count decides whether the grid is reloaded; the form
                ' is cleared whether or not a row was removed.
                If Conn.ExecuteQry("DELETE FROM Ledger WHERE LedgerID =" & CInt(TxtLedgerName.ValueText), ClsConnection.Connect) > 0 Then
                    ShowList()
                End If
                BtnNew_Click(Nothing, Nothing)
            Catch ex As SqlException
                MsgBox("You Cann't delete this record" & vbNewLine & vbNewLine & "This recdord is used in another record " & Chr(13) & _
                Chr(10) & "If you want to delete this record frist delete all depanded records", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If

    End Sub

    Private Sub DgPartList_DoubleClick(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles DgPartList.DoubleClick
        Dim rw As DataRowView, DvShowList As DataView
        ' The grid is bound to the table, but CurrentRow.Index refers to the DefaultView, which
        ' may be narrowed by a search, so the row is taken from the view.
        DvShowList = DirectCast(DgPartList.DataSource, DataTable).DefaultView
        If Not DgPartList.CurrentRow Is Nothing Then
            rw = DvShowList.Item(DgPartList.CurrentRow.Index)
            Utility.DisplayData(PnlLedger, rw.Row)
            ' A positive DrOpening means Debit, otherwise Credit. Example: DrOpening 0 and
            ' CrOpening 250 give Credit and 250; both zero give Credit and 0.
            CmbDrCr.Text = IIf(rw.Item("DrOpening") > 0, "Debit", "Credit")
            TxtOpBal.Text = IIf(rw.Item("DrOpening") > 0, rw.Item("DrOpening"), rw.Item("CrOpening"))
            TabPartMaster.SelectedTab = TabEntry
            LblMode.Text = "EDIT"
        End If
        DvShowList = Nothing
    End Sub

#Region "Search Functions"

    Private Sub TxtSearch_txtKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs, ByRef blnSetValue As Boolean) Handles TxtSearch.txtKeyPress
        Try
            ' The filter is applied only when Enter is pressed, not on each keystroke.
            If Asc(e.KeyChar) = Keys.Enter Then
                With DirectCast(DgPartList.DataSource, DataTable).DefaultView
                    ' Matches values that start with the text or contain a word starting with it,
                    ' e.g. "ram" matches "Ramesh" and "Shri Ram"; EscapeLike and quote doubling
                    ' keep the typed text literal inside the filter.
                    .RowFilter = CmbSearch.Text & " Like '" & _
                                    EscapeLike(Me.TxtSearch.Text.Trim).Replace("'", "''") & "%' OR " & CmbSearch.Text & " Like '% " & EscapeLike(Me.TxtSearch.Text.Trim).Replace("'", "''") & _
                                    "%'"
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        ' Switches to the search tab and puts the cursor in the search box.
        TabPartMaster.SelectedTab = TabSearch
        TxtSearch.Focus()
    End Sub

    Private Sub OptTax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptTax.CheckedChanged
        ' CheckedChanged fires for the button being cleared too, so work is done only for the one
        ' becoming checked; sender.checked is a late-bound call.
        If sender.checked Then
            LblAccount.Text = "* Tax Name"
            PnlDetail.Visible = False
            PnlTax.Visible = True
            DirectCast(CmbLedgerGroup.DataSource, DataTable).DefaultView.RowFilter = " Type IN ('TAX','Purchase','Sale')"
        End If
    End Sub

    ''' <summary>
    ''' Shared by three radio buttons; the sender's Name picks the label text and group filter.
    ''' </summary>
    Private Sub OptCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptSupplier.CheckedChanged, OptOutWork.CheckedChanged, OptCustomer.CheckedChanged
        If sender.checked Then
            PnlDetail.Visible = True
            PnlTax.Visible = False
            Try
                With sender
                    Select Case .Name
                        Case OptCustomer.Name
                            LblAccount.Text = "* Customer Name"
                            DirectCast(CmbLedgerGroup.DataSource, DataTable).DefaultView.RowFilter = " Type IN ('Sundry Debtors')"
                        Case OptSupplier.Name
                            LblAccount.Text = "* Supplier's Name"
                            DirectCast(CmbLedgerGroup.DataSource, DataTable).DefaultView.RowFilter = " LedgerGroupName IN ('Supplier')"
                        Case OptOutWork.Name
                            LblAccount.Text = "* Firm Name"
                            DirectCast(CmbLedgerGroup.DataSource, DataTable).DefaultView.RowFilter = " LedgerGroupName IN ('Out Side Repairer')"
                    End Select
                End With
            Catch ex As NullReferenceException
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub OptOther_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptOther.CheckedChanged
        If sender.checked Then
            PnlDetail.Visible = False
            PnlTax.Visible = False
            LblAccount.Text = "* Account Name"
            ' Other accounts show every group except the named tax, supplier, repairer and owner
            ' groups.
            DirectCast(CmbLedgerGroup.DataSource, DataTable).DefaultView.RowFilter = " LedgerGroupName NOT IN ('Duties & Taxes','Supplier','Out Side Repairer','Veichale Owner')"
        End If
    End Sub

    Private Sub LblMode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblMode.TextChanged
        ' Delete is available only while a loaded record is being edited.
        BtnDelete.Enabled = IIf(LblMode.Text = "ADD", False, True)
    End Sub

    ''' <summary>
    ''' Reloads all ledgers with their group name; setting DataSource to Nothing first makes the
    ''' grid rebind, and with AutoGenerateColumns off only the designer's columns appear.
    ''' </summary>
    Private Sub ShowList()

        Dim StrQuery As String
        StrQuery = "SELECT LedgerID,Ledger.LedgerGroupID, LedgerName,LedgerType, PartyName, Address, City, Phone, Mobile, Email, DrOpening, CrOpening, LedgerGroupName,TaxRate " & _
                    " FROM Ledger INNER JOIN LedgerGroup ON Ledger.LedgerGroupID = LedgerGroup.LedgerGroupID"

        ClsConnection.ReturnTable(StrQuery, DtShowLedger, "Ledger")
        DgPartList.AutoGenerateColumns = False
        DgPartList.DataSource = Nothing
        DgPartList.DataSource = DtShowLedger
    End Sub

    Private Function GetCommand(ByVal StrCommand As String) As SqlCommand
        Dim cmd As New SqlCommand()
        Select Case StrCommand.ToUpper
            Case UCase("INS_Ledger")
                cmd.CommandType = CommandType.Text
                ' LedgerType = ['CUSTOMER', 'SUPPLIER', 'OTHER', 'OUTWORK', 'TAX']
                cmd.CommandText = "INSERT INTO Ledger (LedgerID, LedgerGroupID, LedgerName, LedgerType,PartyName, Address, City, Phone, Mobile, Email, DrOpening, CrOpening, TaxRate) " & _
                                  "VALUES (@LedgerID,@LedgerGroupID,@LedgerName,@LedgerType,@LedgerName,@Address,@City,@Phone,@Mobile,@Email,@DrOpening,@CrOpening,@TaxRate)"
                cmd.Parameters.Add("@LedgerID", SqlDbType.Int)
                cmd.Parameters.Add("@LedgerGroupID", SqlDbType.Int)
                cmd.Parameters.Add("@LedgerName", SqlDbType.NVarChar, 120)
                cmd.Parameters.Add("@LedgerType", SqlDbType.NVarChar, 10)
                cmd.Parameters.Add("@Address", SqlDbType.NVarChar, 255)
                cmd.Parameters.Add("@City", SqlDbType.NVarChar, 50)
                cmd.Parameters.Add("@Phone", SqlDbType.NVarChar, 50)
                cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar, 50)
                cmd.Parameters.Add("@Email", SqlDbType.NVarChar, 150)
                cmd.Parameters.Add("@DrOpening", SqlDbType.Float).Value = 0
                cmd.Parameters.Add("@CrOpening", SqlDbType.Float).Value = 0
                ' The insert gives TaxRate a default of 0; the update leaves it unset, and
                ' BtnSave_Click assigns it for both.
                cmd.Parameters.Add("@TaxRate", SqlDbType.Float).Value = 0


            Case UCase("UPD_Ledger")
                cmd.CommandType = CommandType.Text
                ' LedgerType = ['CUSTOMER', 'SUPPLIER', 'OTHER', 'OUTWORK', 'TAX']
                cmd.CommandText = "UPDATE Ledger SET LedgerGroupID = @LedgerGroupID, LedgerName = @LedgerName, LedgerType = @LedgerType, " & _
                    "PartyName = @LedgerName,  Address = @Address,City = @City, Phone = @Phone, Mobile = @Mobile, Email = @Email, DrOpening = @DrOpening, CrOpening = @CrOpening, " & _
                    "TaxRate = @TaxRate WHERE LedgerID = @LedgerID"


                cmd.Parameters.Add("@LedgerID", SqlDbType.Int)
                cmd.Parameters.Add("@LedgerGroupID", SqlDbType.Int)
                cmd.Parameters.Add("@LedgerName", SqlDbType.NVarChar, 120)
                cmd.Parameters.Add("@LedgerType", SqlDbType.NVarChar, 10)
                cmd.Parameters.Add("@Address", SqlDbType.NVarChar, 255)
                cmd.Parameters.Add("@City", SqlDbType.NVarChar, 50)
                cmd.Parameters.Add("@Phone", SqlDbType.NVarChar, 50)
                cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar, 50)
                cmd.Parameters.Add("@Email", SqlDbType.NVarChar, 150)
                cmd.Parameters.Add("@DrOpening", SqlDbType.Float).Value = 0
                cmd.Parameters.Add("@CrOpening", SqlDbType.Float).Value = 0
                cmd.Parameters.Add("@TaxRate", SqlDbType.Float)
        End Select
        Return cmd
    End Function

    Private Sub OptCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptCustomer.Click

    End Sub

    Private Sub OptOutWork_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptOutWork.Click

    End Sub

    Private Sub OptSupplier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptSupplier.Click

    End Sub

    Private Sub OptTax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptTax.Click

    End Sub

    Private Sub OptOther_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptOther.Click

    End Sub

    Private Sub DgPartList_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgPartList.CellContentClick

    End Sub
End Class
