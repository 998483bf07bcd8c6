' Enters, edits, browses and deletes account vouchers (Receipt, Payment, Journal, Contra/Bank) as
' a header held in PnlVoucher plus a grid of ledger lines bound to an in-memory table. The voucher
' type seeds the first grid row and the voucher number. The ledger column's list carries each
' ledger's running balance, which is used to filter choices and to show the balance next to each
' line. Saving writes the header, then replaces every detail row inside one transaction, and
' leaves the form in EDIT mode. LblMode's text ("ADD"/"EDIT") is the shared state that decides
' insert versus update and which controls are enabled.
Imports System.Data.SqlClient
Public Class FrmAccVoucher
    Dim UserRights As DataRow

    Dim Conn As New Fresh.Windows.Controls.ClsConnection
    Dim Utility As New Fresh.Windows.Controls.ClsUtility
    Dim DtLedgerList As DataTable
    ''' <summary>
    ''' Grid source: the AccountVoucherDet columns LedgerID, DrAmount and CrAmount, plus two string
    ''' columns for the Cr/Dr side and the ledger balance text.
    ''' </summary>
    Dim DtShowGrid As DataTable
    Dim intVoucherID As Integer

#Region "Form Load"
    Private Sub FrmSales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UserRights = GetUserRights(Me.Name)
        FeelLedgerCombo()
        Dim strGrid As String = "SELECT LedgerID,DrAmount,CrAmount FROM AccountVoucherDet"
        ' Only the schema is loaded here, so the grid starts empty and gets its columns before it
        ' is bound below.
        Conn.ReturnBlankTable(strGrid, DtShowGrid, "VoucherDet")
        DtShowGrid.Columns.Add("CrDr", GetType(String))
        DtShowGrid.Columns.Add("AvbBal", GetType(String))
        DgVoucher.AutoGenerateColumns = False
        DgVoucher.DataSource = DtShowGrid
        ' If "Receipt" is in the combo's list, setting the text selects it and raises
        ' SelectedIndexChanged, which seeds the first row and the voucher number; the ledger combo
        ' must already be filled by then.
        Me.CmbVoucherType.Text = "Receipt"
    End Sub

#End Region

#Region "Form Mode"

    Private Sub LblMode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblMode.TextChanged
        ' The voucher type can be chosen only for a new voucher, because changing it clears the
        ' grid and renumbers the voucher.
        Me.CmbVoucherType.Enabled = (LblMode.Text = "ADD")
        Me.BtnDelete.Enabled = IIf(LblMode.Text = "ADD", False, True)
    End Sub
#End Region

#Region "DG Voucher Events"

    ''' <summary>
    ''' Insert a new row in Voucher Grid
    ''' </summary>
    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        With DgVoucher
            Dim dt As DataTable = .DataSource
            Dim newrow As DataRow = dt.NewRow

            ' Amounts start at zero rather than DBNull so the totals and the saved rows hold
            ' numbers; the Cr/Dr cell is left empty for the user to choose.
            newrow("DrAmount") = 0
            newrow("CrAmount") = 0

            dt.Rows.Add(newrow)

            DgVoucher.Focus()
        End With
    End Sub

    Private Sub BtnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemove.Click
        If DgVoucher.CurrentRow IsNot Nothing Then
            ' Row 0 is the seeded first line of the voucher and can't be removed. Delete on a row
            ' loaded from the database only marks it Deleted, and the save loop skips such rows.
            If DgVoucher.CurrentRow.Index <> 0 Then
                CType(DgVoucher.CurrentRow.DataBoundItem, DataRowView).Row.Delete()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Manage Data given in Grid
    ''' </summary>
    Private Sub DgVoucher_CellBeginEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DgVoucher.CellBeginEdit
        With DgVoucher
            If e.ColumnIndex = colCrDr.Index Then
                ' The side of the first row is fixed by the voucher type, so it can't be edited.
                e.Cancel = e.RowIndex = 0
            ElseIf e.ColumnIndex = colLedger.Index Then
                ' The filter is applied to a copy so that the column's own list stays complete for
                ' the other rows; only this cell gets the narrowed list.
                Dim dv As DataView = CType(colLedger.DataSource, DataTable).Copy.DefaultView
                dv.RowFilter = GetLedgerFilter()
                Utility.FillCombo(DgVoucher(e.ColumnIndex, e.RowIndex), dv)
            ElseIf e.ColumnIndex = colDrAmount.Index Then
                Try
                    ' A debit can't be typed on a Cr row. If the Cr/Dr cell is still empty,
                    ' comparing DBNull to a string throws InvalidCastException, which is caught
                    ' below and flags the row instead.
                    e.Cancel = .Item(colCrDr.Index, e.RowIndex).Value = "Cr"
                Catch ex As InvalidCastException
                    MsgBox("Frist Select Credit or Debit", MsgBoxStyle.Critical)
                    e.Cancel = True
                    .Item(colCrDr.Index, e.RowIndex).ErrorText = "Select Credit or Debit"
                End Try
            ElseIf e.ColumnIndex = colCrAmount.Index Then
                Try
                    e.Cancel = (.Item(colCrDr.Index, e.RowIndex).Value = "Dr")
                Catch ex As InvalidCastException
                    MsgBox("Frist Select Credit or Debit", MsgBoxStyle.Critical)
                    e.Cancel = True
                    .Item(colCrDr.Index, e.RowIndex).ErrorText = "Select Credit or Debit"
                End Try
            End If
        End With
    End Sub

    ''' <summary>
    ''' Manage data in Gird
    ''' </summary>
    Private Sub DgVoucher_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgVoucher.CellEndEdit
        Dim Balance As String = ""
        If e.ColumnIndex = colCrDr.Index Then
            With DgVoucher
                If IsDBNull(.Item(e.ColumnIndex, e.RowIndex).Value) Then Return
                ' Choosing a side zeroes the opposite amount, so each line has a value on one side
                ' only, and it clears any "Select Credit or Debit" error.
                If .Item(e.ColumnIndex, e.RowIndex).Value = "Dr" Then
                    .Item(colCrAmount.Index, e.RowIndex).Value = "0"
                    .Item(e.ColumnIndex, e.RowIndex).ErrorText = ""
                ElseIf .Item(e.ColumnIndex, e.RowIndex).Value = "Cr" Then
                    .Item(colDrAmount.Index, e.RowIndex).Value = "0"
                    .Item(e.ColumnIndex, e.RowIndex).ErrorText = ""
                End If
                ShowTotals()
            End With
        ElseIf e.ColumnIndex = colCrAmount.Index Or e.ColumnIndex = colDrAmount.Index Then
            ShowTotals()
        ElseIf e.ColumnIndex = colLedger.Index Then
            ' Works on a copy of the ledger list sorted by LedgerID so that Find can locate the
            ' chosen ledger.
            Dim dv As DataView = CType(colLedger.DataSource, DataTable).Copy.DefaultView
            dv.Sort = "LedgerID"
            Dim i As Integer = dv.Find(DgVoucher(e.ColumnIndex, e.RowIndex).Value)
            If i <> -1 Then
                ' The balance is the absolute difference, tagged with the larger side. Example:
                ' DrAmount 500 and CrAmount 200 give "300 Dr"; equal amounts give "0" with no
                ' suffix.
                Balance = (Math.Abs(dv.Item(i)("DrAmount") - dv.Item(i)("CrAmount"))).ToString
                DgVoucher.Item(colBalance.Index, e.RowIndex).Value = Balance
                If dv.Item(i)("DrAmount") > dv.Item(i)("CrAmount") Then
                    Balance += " Dr"
                ElseIf dv.Item(i)("DrAmount") < dv.Item(i)("CrAmount") Then
                    Balance += " Cr"
                End If
            Else
                DgVoucher.Item(colBalance.Index, e.RowIndex).Value = ""
            End If
            ' This is the value the cell finally keeps: the balance with its suffix, or empty when
            ' the ledger isn't in the list.
            DgVoucher.Item(colBalance.Index, e.RowIndex).Value = Balance
            dv.Sort = ""
        End If
    End Sub

    Private Sub CmbVoucherType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbVoucherType.SelectedIndexChanged
        Dim dt As DataTable = DgVoucher.DataSource
        ' Any change of type discards every entered line, because the rule for the first row
        ' depends on the type.
        dt.Rows.Clear()
        Dim NewRow As DataRow = dt.NewRow
        NewRow("DrAmount") = 0
        NewRow("CrAmount") = 0
        ' A Payment credits its first line; every other type debits it. For Receipt, Payment and
        ' Contra/Bank, GetLedgerFilter limits that line to CASH or BANK ledgers.
        If CmbVoucherType.Text.ToUpper = UCase("Payment") Then
            NewRow("CrDr") = "Cr"
        Else
            NewRow("CrDr") = "Dr"
        End If
        dt.Rows.Add(NewRow)
        ' Numbers run separately for each financial year and voucher type, taking the next integer
        ' VoucherNo.
        TxtVoucherNo.Text = Conn.NextNo("AccountVoucher", "CONVERT(int,VoucherNo)", "YearID =" & YearDetails("YearID") & " AND VoucherType='" & CmbVoucherType.Text & "'")
    End Sub

    Private Sub ShowTotals()
        ' Compute returns DBNull when there is nothing to sum, so an empty grid shows 0.
        TxtCrTot.Text = Utility.ReplaceDBNullTO(CType(DgVoucher.DataSource, DataTable).Compute("SUM(CrAmount)", ""), "0")
        TxtDrTot.Text = Utility.ReplaceDBNullTO(CType(DgVoucher.DataSource, DataTable).Compute("SUM(DrAmount)", ""), "0")
    End Sub

    Private Sub DgVoucher_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DgVoucher.DataError
        MsgBox(e.Exception.Message)
    End Sub

#End Region

#Region "Button"

#Region "Button Save, New and Cancel Click Event"

    '-***-- This subrutine have been used to save a new record--***-
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim SqlCon As SqlConnection = Fresh.Windows.Controls.ClsConnection.Connect
        Dim ObjAccountVoucherCO As New AccountVoucherCO
        Dim cmd As SqlCommand

        ' The checks run in order (required panel fields, balanced totals, a ledger on every
        ' line), and the first failure stops the save before any database work.
        If Not Utility.IsVaildate(PnlVoucher, ErrProvider) Then
            MsgBox("Fields marked with bold and asterisk (*) " & vbCrLf & _
                    "should be fill comlpulsory", MsgBoxStyle.Critical)

            Exit Sub
        End If

        ' Totals are read from the text boxes that ShowTotals fills, so they reflect the grid only
        ' as of the last edit that called it.
        If Convert.ToDouble(TxtCrTot.Text) <> Convert.ToDouble(TxtDrTot.Text) Then
            MsgBox("Credit total and debit total must be equal", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' An empty grid also counts as invalid, so a voucher is never saved without lines.
        Dim IsValid As Boolean = DgVoucher.Rows.Count > 0
        For i As Integer = 0 To DgVoucher.Rows.Count - 1
            If Utility.ReplaceDBNullTO(DgVoucher.Item(colLedger.Index, i).Value, 0) = 0 Then
                DgVoucher.Rows(i).Cells(colLedger.Index).ErrorText = "Select Ledger Name"
                IsValid = False
            End If
        Next
        If Not IsValid Then Exit Sub

        Dim VoucherNo As String = TxtVoucherNo.Text

        If LblMode.Text = "ADD" Then
            cmd = ObjAccountVoucherCO.GetCommand("INS_AccountVoucher")
            ' A new voucher gets its VoucherID just before saving, so the ID on screen may differ
            ' from the one shown by BtnNew if another voucher was saved in between.
            TxtVoucherNo.ValueText = Conn.NextNo("AccountVoucher", "VoucherID", "")
            ' The voucher number is fetched again at save time, for the same reason. Below, it is
            ' compared with the number the screen showed to decide which message to display.
            VoucherNo = Conn.NextNo("AccountVoucher", "CONVERT(int,VoucherNo)", "YearID =" & YearDetails("YearID") & " AND VoucherType='" & CmbVoucherType.Text & "'")
        Else
            cmd = ObjAccountVoucherCO.GetCommand("Upd_AccountVoucher")
        End If
        Utility.GetData(Me.PnlVoucher, cmd)
        ' A new voucher takes the number fetched at save, not the one the panel supplied.
        If LblMode.Text = "ADD" Then cmd.Parameters("@VoucherNo").Value = VoucherNo
        cmd.Parameters("@YearID").Value = YearDetails("YearID")

        ' The header, the detail delete and the detail inserts all succeed or fail together.
        Dim trn As SqlTransaction = SqlCon.BeginTransaction(IsolationLevel.ReadCommitted)
        Try
            cmd.Connection = SqlCon
            cmd.Transaction = trn
            cmd.ExecuteNonQuery()

            ' Lines are replaced, not updated: every existing detail of the voucher is deleted and
            ' the current grid rows are reinserted. For a new voucher this deletes nothing.
            Conn.ExecuteQry("DELETE FROM AccountVoucherDet WHERE VoucherID=" & TxtVoucherNo.ValueText, trn)

            cmd = ObjAccountVoucherCO.GetCommand("INS_AccountVoucherDet")
            ' VoucherDetID is renumbered from 1 within the voucher on each save. Example: three
            ' surviving rows get 1, 2 and 3 whatever IDs they had before.
            Dim IncID As Integer = 1
            For Each row As DataRow In CType(DgVoucher.DataSource, DataTable).Rows
                ' Deleted rows still sit in the table's Rows collection, and reading their fields
                ' would throw, so they are skipped.
                If row.RowState = DataRowState.Deleted Then Continue For
                cmd.Parameters("@VoucherDetID").Value = IncID
                cmd.Parameters("@VoucherID").Value = TxtVoucherNo.ValueText
                cmd.Parameters("@LedgerID").Value = row("LedgerID")
                cmd.Parameters("@DrAmount").Value = row("DrAmount")
                cmd.Parameters("@CrAmount").Value = row("CrAmount")
                cmd.Connection = SqlCon
                cmd.Transaction = trn
                cmd.ExecuteNonQuery()
                IncID += 1
            Next

            trn.Commit()
            SqlCon.Close()
            ' The numbers differ only for a new voucher whose number changed after the screen
            ' showed it; the user is told the number actually used.
            If VoucherNo <> TxtVoucherNo.Text Then
                FrmMsgBox.ShowMessage("Record saved with bill No. " & VoucherNo, "", 1, FrmMsgBox.MsgBoxIcon.Success)
                TxtVoucherNo.Text = VoucherNo
            Else
                FrmMsgBox.ShowMessage("Record saved.", "", 1, FrmMsgBox.MsgBoxIcon.Success)
            End If
            ' A saved voucher stays on screen in EDIT mode, so a second save updates it.
            LblMode.Text = "EDIT"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ' After a commit, or once a transaction is no longer usable, its Connection is
            ' Nothing, so rollback runs only while the transaction is still live.
            If trn.Connection IsNot Nothing Then trn.Rollback()
            SqlCon.Close()
        End Try
    End Sub

    '-***-- This subrutine have been used to give the New record screen--***-
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        ErrProvider.Clear()
        Utility.ClearControls(Me.PnlVoucher)
        ' Clearing the panel also clears the ID, so a fresh VoucherID is fetched before anything
        ' else reads it.
        TxtVoucherNo.ValueText = Conn.NextNo("AccountVoucher", "VoucherID", "")
        CType(DgVoucher.DataSource, DataTable).Rows.Clear()
        LblMode.Text = "ADD"
        ' Called directly because the type text may not change, so the event wouldn't fire; this
        ' seeds the first row and the voucher number.
        CmbVoucherType_SelectedIndexChanged(Nothing, Nothing)
        ' Reloads ledger balances for all vouchers of the year, dropping any exclusion left over
        ' from an edited voucher.
        FeelLedgerCombo()
        CmbVoucherType.Focus()
    End Sub

    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        ' Lists only the current year's vouchers of the four types this form handles, with the
        ' date as dd/mm/yyyy (SQL Server style 103).
        Dim Query = "SELECT VoucherID,VoucherNo AS [Voucher No],CONVERT(Nvarchar(10),VoucherDate,103) AS [Voucher Date], " & _
                    "VoucherType AS [Voucher Type],Narration FROM AccountVoucher WHERE YearID = " & YearDetails("YearID") & _
                    " AND VoucherType IN (N'Receipt','Payment','Journal','Contra/Bank')"

        Dim FGeneral As New FrmSearch(Query, "0")
        FGeneral.ShowDialog()
        ' Only a confirmed choice loads the voucher and switches to EDIT; on cancel the screen is
        ' left as it was.
        If FGeneral.DialogResult = System.Windows.Forms.DialogResult.OK Then
            TxtVoucherNo.ValueText = FGeneral.FoundRow!VoucherID.ToString
            DisplayRecord()
            LblMode.Text = "EDIT"
        End If
        FGeneral.Dispose()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

#End Region

#End Region

#Region "Functions"
    Private Sub FeelLedgerCombo(Optional ByVal ExceptVoucherID As Long = 0)
        Dim qry As String
        ' Balance per ledger = opening amounts plus the sums of this year's voucher lines.
        ' Example: DrOpening 1000 with vouchers crediting 300 gives DrAmount 1000 and CrAmount
        ' 300, shown as "700 Dr".
        If ExceptVoucherID > 0 Then
            ' The edited voucher is left out so its own lines don't count in the balance shown
            ' beside them; the Type from LedgerGroup feeds the CASH/BANK filter.
            qry = "SELECT LedgerPosition.LedgerID,Lgr.LedgerName, LedgerGroup.Type, " & _
            " SUM(ISNULL(LedgerPosition.DrAmount, 0)) AS DrAmount, SUM(ISNULL(LedgerPosition.CrAmount, 0)) AS CrAmount" & _
            " FROM (SELECT LedgerID, ISNULL(DrOpening, 0) AS DrAmount, ISNULL(CrOpening, 0) AS CrAmount FROM Ledger" & _
            " UNION ALL SELECT AccountVoucherDet.LedgerID, SUM(ISNULL(AccountVoucherDet.DrAmount, 0)), " & _
            " SUM(ISNULL(AccountVoucherDet.CrAmount, 0)) FROM AccountVoucherDet " & _
            " INNER JOIN AccountVoucher ON AccountVoucherDet.VoucherID = AccountVoucher.VoucherID" & _
            " WHERE AccountVoucher.YearID=" & YearDetails("YearID") & _
            " AND AccountVoucher.VoucherID<>" & ExceptVoucherID & _
            " GROUP BY AccountVoucherDet.LedgerID) AS LedgerPosition " & _
            " INNER JOIN Ledger AS Lgr ON LedgerPosition.LedgerID = Lgr.LedgerID INNER JOIN" & _
            " LedgerGroup ON Lgr.LedgerGroupID = LedgerGroup.LedgerGroupID" & _
            " GROUP BY LedgerPosition.LedgerID, LedgerGroup.Type, Lgr.LedgerName"

        Else
            qry = "SELECT LedgerPosition.LedgerID, Lgr.LedgerName, LedgerGroup.Type, " & _
                    "SUM(ISNULL(LedgerPosition.DrAmount, 0)) AS DrAmount, " & _
                    "SUM(ISNULL(LedgerPosition.CrAmount, 0)) AS CrAmount " & _
                    "FROM (SELECT LedgerID, ISNULL(DrOpening, 0) AS DrAmount, ISNULL(CrOpening, 0) AS CrAmount FROM Ledger " & _
                    "UNION ALL SELECT AccountVoucherDet.LedgerID, SUM(ISNULL(AccountVoucherDet.DrAmount, 0)), " & _
                    " SUM(ISNULL(AccountVoucherDet.CrAmount, 0)) " & _
                    "FROM AccountVoucherDet " & _
                    " INNER JOIN AccountVoucher ON AccountVoucherDet.VoucherID = AccountVoucher.VoucherID " & _
                    "WHERE AccountVoucher.YearID=" & YearDetails("YearID") & _
                    " GROUP BY AccountVoucherDet.LedgerID) AS LedgerPosition " & _
                    " INNER JOIN Ledger AS Lgr ON LedgerPosition.LedgerID = Lgr.LedgerID INNER JOIN" & _
                    " LedgerGroup ON Lgr.LedgerGroupID = LedgerGroup.LedgerGroupID" & _
                    " GROUP BY LedgerPosition.LedgerID, LedgerGroup.Type, Lgr.LedgerName"
        End If

        ' This list is the data source that CellBeginEdit and CellEndEdit copy, so it must be
        ' loaded before the grid is edited.
        Utility.FillCombo(colLedger, qry, "Ledger")
    End Sub

    Private Function GetLedgerFilter() As String
        Dim ColIndex As Integer = DgVoucher.CurrentCell.ColumnIndex
        Dim Str As String = "("
        Dim AccountQuery As String = ""
        ' The first line of Receipt, Payment and Contra/Bank takes only CASH or BANK ledgers; in
        ' Contra/Bank every line does. Journal has no type limit.
        If DgVoucher.CurrentRow.Index = 0 Then
            Select Case CmbVoucherType.Text.ToUpper
                Case UCase("Receipt"), UCase("Payment"), UCase("Contra/Bank")
                    AccountQuery = " Type IN ('CASH','BANK')"
                Case Else
            End Select

        Else
            If CmbVoucherType.Text.ToUpper = UCase("Contra/Bank") Then
                AccountQuery = " Type IN ('CASH','BANK')"
            End If
        End If

        Try
            For i As Integer = 0 To DgVoucher.Rows.Count - 1
                ' Collects ledgers already chosen on other rows, so one ledger can't appear twice
                ' in a voucher; the current row's own choice stays allowed.
                If Not DgVoucher.CurrentRow.Index = i And Not IsDBNull(Utility.ReplaceNothingTO(DgVoucher.Item(ColIndex, i).Value, System.DBNull.Value)) Then
                    Str &= DgVoucher.Item(ColIndex, i).Value.ToString & ","
                End If
            Next
            ' The trailing 0 closes the list. With no other ledgers the text is "(0)", only 3
            ' characters, and the exclusion is dropped. Example: rows holding 5 and 7 give
            ' "LedgerID NOT IN (5,7,0)".
            Str &= "0)"
            If Str.Length > 3 Then
                Str = "LedgerID NOT IN " & Str
            Else : Str = ""
            End If
        Catch ex As Exception
            Throw ex
        End Try

        ' Joins both parts with AND when both exist; the result may be empty, which leaves the
        ' list unfiltered.
        Return AccountQuery & IIf(Len(AccountQuery) > 0 And Len(Str) > 0, " AND ", "") & Str
    End Function

#End Region

#Region "Display Record"

    Private Sub DisplayRecord()
        Dim DS As New DataSet
        Dim StrVoucher As String = "SELECT VoucherID,VoucherNo,VoucherDate,VoucherType,Narration,SourceType" & _
                                    " FROM AccountVoucher WHERE VoucherID =" & TxtVoucherNo.ValueText.ToString & ";"

        ' The side is derived from the stored amounts; a line whose amounts are equal is shown as
        ' Cr.
        Dim StrDet As String = "SELECT VoucherDetID,VoucherID,LedgerID,DrAmount,CrAmount, " & _
                                "CASE WHEN ISNULL(DrAmount,0)>ISNULL(CrAmount,0) THEN 'Dr' ELSE 'Cr' END AS CrDr" & _
                                " FROM AccountVoucherDet WHERE VoucherID =" & TxtVoucherNo.ValueText.ToString & ";"

        ' Both SELECTs go in one batch, so the DataSet gets the header as table 0 and the lines as
        ' table 1.
        Conn.ReturnDataSet(StrVoucher & vbNewLine & StrDet, DS, "Voucher")

        Utility.DisplayData(Me.PnlVoucher, DS.Tables(0))

        With CType(DgVoucher.DataSource, DataTable)
            .Rows.Clear()
            ' Columns not in the grid table (VoucherDetID, VoucherID) are ignored, so only
            ' LedgerID, the amounts and CrDr land in the grid.
            .Merge(DS.Tables(1), True, MissingSchemaAction.Ignore)
        End With
        ShowTotals()

        ' Balances are reloaded without this voucher's own amounts.
        FeelLedgerCombo(CLng(TxtVoucherNo.ValueText))
    End Sub

#End Region

#Region "Delete"

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Dim SqlCon As SqlConnection = Fresh.Windows.Controls.ClsConnection.Connect
        Dim Cmd As New SqlCommand
        '-***-- If no record is diplayed in the screen then it gives a alert--***-
        If TxtVoucherNo.ValueText Is Nothing Then
            MsgBox("You are not selected any record" & vbCrLf & _
                   " select record from browes window,  and then you can delete that selected record.", MsgBoxStyle.Exclamation)

        ElseIf LblSource.Text <> "" Then
            MsgBox("This record entered from [" & LblSource.Text & "]" & vbCrLf & "So you cann't delete this record.", MsgBoxStyle.Critical)

            '-***-- Before deleting the record it asks the confirm to delete--***-
        ElseIf MsgBox("Are you sure " & vbCrLf & vbCrLf & " Are you want to delete Voucher No.- " & TxtVoucherNo.Text & "?", MsgBoxStyle.YesNo Or _
                     MsgBoxStyle.Question) = Microsoft.VisualBasic.MsgBoxResult.Yes Then
            '-***-- If the condition yes then the record will be deleted--***-
            Dim Trans As SqlTransaction = SqlCon.BeginTransaction

            Try
                '-***-- Deleting Operation Start --***-
                Conn.ExecuteQry("DELETE FROM AccountVoucher WHERE AccountVoucher.VoucherID =" & CInt(TxtVoucherNo.ValueText), Trans)

                '-***-- commit the transaction--***-
                Trans.Commit()
                '-***-- Setting the form for a NEW Record--***-
                BtnNew_Click(Nothing, Nothing)

            Catch ex As SqlException
                ' Any SqlException, such as a delete blocked by related records, is reported as a
                ' dependency and rolled back.
                MsgBox("You Cann't delete this record" & vbCrLf & vbCrLf _
                & "This recdord is used in another record " & vbCrLf _
                & "If you want to delete this record frist delete all depanded records", MsgBoxStyle.Information)
                If Trans.Connection IsNot Nothing Then Trans.Rollback()

            Catch ex As Exception
                If Trans.Connection IsNot Nothing Then Trans.Rollback()
                MsgBox(ex.Message)
            End Try

            '-***-- If the condition is NO then there have nothing to do--***-
        End If
    End Sub

#End Region

#Region "Label Click"
    Private Sub LblMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblMode.Click

    End Sub
#End Region

End Class
