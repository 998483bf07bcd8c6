''' <summary>
''' Shows the rows of a DataTable in a grid and hands the row the user picks back through FoundRow.
''' The table is either passed in ready-made or loaded on Load from the query string given to the
''' other constructor. FillControl then lists the String columns as search criteria and hides the
''' grid columns whose indexes are in HideFields. Plain Enter in the search box filters the table's
''' default view. Ctrl+Enter, Enter in the grid, a double-click and OK all go through cmdOk_Click,
''' which stores the row and closes with DialogResult.OK.
''' </summary>
Public Class FrmSearch
    ''' <summary>
    ''' Set by cmdOk_Click just before the form closes with OK, so callers should read FoundRow only
    ''' after checking DialogResult.
    ''' </summary>
    Dim DtRowSearch As DataRow
    Dim StrSearch As String
    ''' <summary>
    ''' Comma-separated grid column indexes such as "0,2"; FillControl cuts entries off the front as
    ''' it parses them.
    ''' </summary>
    Dim HideFields As String
    Dim DtSearch As DataTable
    Dim ClsConn As Fresh.Windows.Controls.ClsConnection
    Public Property FoundRow() As DataRow
        Get
            Return DtRowSearch
        End Get
        Set(ByVal value As DataRow)
            DtRowSearch = value
        End Set
    End Property

    ''' <summary>
    ''' Leaves DtSearch Nothing, so Load fetches the table by running SearchString.
    ''' </summary>
    Public Sub New(ByVal SearchString As String, Optional ByVal HideFields As String = "")
        ' This call is required by the designer.
        InitializeComponent()
        StrSearch = SearchString
        Me.HideFields = HideFields
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' DtSearch is set here, so Load skips the fetch and shows DtShow as given.
    ''' </summary>
    Public Sub New(ByVal DtShow As DataTable, Optional ByVal HideFields As String = "")
        ' This call is required by the designer.
        InitializeComponent()
        DtSearch = DtShow
        Me.HideFields = HideFields
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub FrmSearch_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Fades out from full opacity to about 0.1; DoEvents lets each step repaint before the
        ' form closes.
        For i As Double = 1.0 To 0.1 Step -0.1
            Me.Opacity = i
            System.Threading.Thread.Sleep(1)
            Application.DoEvents()
        Next
    End Sub

    Private Sub FrmSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            cmdRefresh_Click(Nothing, Nothing)
        End If
    End Sub
    Private Sub FrmSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the query-string constructor reaches this, asking ClsConnection.ReturnTable to load
        ' DtSearch.
        If DtSearch Is Nothing Then
            Fresh.Windows.Controls.ClsConnection.ReturnTable(StrSearch, DtSearch, "")
        End If

        grdSearch.DataSource = DtSearch
        lblRecodCout.Text = "Total Record Found :-" & grdSearch.Rows.Count
        FillControl()
        txtSearchKey.Focus()
    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtSearchKey_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchKey.KeyDown
        Try
            ' The Control test must come first because both branches match Enter; Ctrl+Enter
            ' accepts the current row instead of filtering.
            If e.KeyCode = Keys.Enter And e.Control Then
                cmdOk_Click(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.Enter Then
                ' With criteria Name and key "ab" this keeps values starting with "ab" or
                ' containing " ab", a word starting with it; doubling quotes keeps an apostrophe
                ' inside the literal.
                DtSearch.DefaultView.RowFilter = "[" & cmbSearchCriteria.Text & "] Like '" & EscapeLike(txtSearchKey.Text.Trim).Replace("'", "''") & "%' OR [" & cmbSearchCriteria.Text & "] Like '% " & EscapeLike(txtSearchKey.Text.Trim).Replace("'", "''") & "%'"
                ' Counts grid rows, which follow the filtered default view.
                lblRecodCout.Text = "Total Record Found :-" & grdSearch.Rows.Count
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub grdSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdSearch.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Suppressing the key stops the grid moving down a row before the selection is
                ' read.
                e.SuppressKeyPress = True
                cmdOk_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub grdSearch_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdSearch.DoubleClick
        cmdOk_Click(sender, e)
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            If grdSearch.CurrentRow IsNot Nothing Then
                Dim drSelect As DataRowView = grdSearch.SelectedRows(0).DataBoundItem
                ' Stores the underlying DataRow rather than the grid's view wrapper.
                FoundRow = drSelect.Row
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                MsgBox("No record Selected", MsgBoxStyle.Critical, "Exam")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FillControl()
        Try
            For Each DtColumn As DataColumn In DtSearch.Columns
                ' Only String columns are offered, since the filter applies Like to the chosen
                ' column.
                If UCase(DtColumn.DataType.Name) = "STRING" Then
                    cmbSearchCriteria.Items.Add(DtColumn.ColumnName)
                End If
            Next
            grdSearch.DataSource = DtSearch

            If Len(HideFields) > 0 Then
                Dim CurCol As String
                Dim i As Integer = 1
                ' For "0,2" the first pass hides column 0 and leaves "2"; no comma remains, so the
                ' line after the loop hides column 2. The variable i stays 1.
                Do While InStr(i, HideFields, ",") > 0
                    CurCol = Strings.Left(HideFields, InStr(i, HideFields, ",") - 1)
                    grdSearch.Columns(CInt(CurCol)).Visible = False
                    HideFields = Strings.Right(HideFields, HideFields.Length - (CurCol.Length + 1))
                Loop
                ' Hides the last entry, or the only one when there was no comma.
                grdSearch.Columns(CInt(HideFields)).Visible = False
            End If
            If cmbSearchCriteria.Items.Count > 0 Then
                cmbSearchCriteria.SelectedIndex = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtSearchKey_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchKey.TextChanged

    End Sub

    Private Sub FrmSearch_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Fades in from 0.1 to full opacity in steps of 0.05.
        For i As Double = 0.1 To 1.05 Step 0.05
            Me.Opacity = i
            System.Threading.Thread.Sleep(1)
            Application.DoEvents()
        Next
    End Sub
End Class
