' Maintains two lookup tables, Make and Model, from a form with one tab for each, sharing one set
' of Save, New and Delete buttons. On load, both grids are filled from the database.
' Double-clicking a grid row copies that row into its tab's panel and switches the tab's mode
' label to EDIT. Save reads the mode label to pick an insert or an update command, runs that
' command in a transaction, and then reloads the list. The two mode labels are the shared state:
' they drive Save's choice of command and whether Delete is enabled. The model grid is filtered by
' the make chosen in CmbMake, and that filter is re-applied after each change to the data.
Imports System.Data
Imports System.Data.SqlClient
Imports Fresh.Windows.Controls
Public Class FrmMakeModel
    Inherits Fresh.Windows.Controls.Form

    ''' <summary>
    ''' Set at load from the rights lookup for this form's Name.
    ''' </summary>
    Dim UserRights As DataRow
    Dim Conn As New ClsConnection
    Dim Utility As New ClsUtility

    ''' <summary>
    ''' In ShowList this table becomes the data source of both DgMake and CmbMake, so one reload
    ''' refreshes the grid and the combo.
    ''' </summary>
    Dim DtShowMake As DataTable
    Dim DtShowModel As DataTable

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        DtShowMake = New DataTable

    End Sub
    ''' <summary>
    ''' Calling ShowList with no argument loads both lists. Setting the labels to ADD runs their
    ''' TextChanged handlers whenever the text actually changes, and those handlers disable Delete.
    ''' </summary>
    Private Sub FrmMakeModel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        UserRights = MainModule.GetUserRights(Me.Name)
        ShowList()
        LblMakeMode.Text = "ADD"
        LblModelMode.Text = "ADD"

    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim SqlCmd As SqlCommand
        Dim SqlConn As SqlConnection = ClsConnection.Connect
        Dim SqlTran As SqlTransaction

        ' The tab caption picks the branch. Any tab whose caption is not exactly "Make" is handled
        ' as the Model tab.
        Select Case TabMakeModel.SelectedTab.Text
            Case "Make"
                If Utility.IsVaildate(PnlMake, ErrProvider) = False Then
                    MsgBox("Fields marked with bold and asterisk (*) " & vbNewLine & _
                           "should be fill comlpulsory", MsgBoxStyle.Critical)
                    Exit Sub
                End If

                ' The mode label decides between insert and update. In ADD mode the new ID from
                ' NextNo is written into ValueText before GetData, so the @MakeID parameter
                ' receives the freshly allocated number.
                If LblMakeMode.Text = "ADD" Then
                    SqlCmd = GetCommand("INS_Make")
                    TxtMake.ValueText = Conn.NextNo("Make", "MakeID", "")
                Else
                    SqlCmd = GetCommand("Upd_Make")
                End If

                ' Nothing else in this method sets parameter values, so @MakeID and @MakeName must
                ' get their values in this call, from the panel controls.
                Utility.GetData(PnlMake, SqlCmd)

            Case Else
                If Utility.IsVaildate(PnlModel, ErrProvider) = False Then
                    MsgBox("Fields marked with bold and asterisk (*) " & vbNewLine & _
                           "should be fill comlpulsory", MsgBoxStyle.Critical)
                    Exit Sub
                End If

                If LblModelMode.Text = "ADD" Then
                    SqlCmd = GetCommand("INS_Model")
                    TxtModel.ValueText = Conn.NextNo("Model", "ModelID", "")
                Else
                    SqlCmd = GetCommand("Upd_Model")
                End If

                Utility.GetData(PnlModel, SqlCmd)

        End Select


        ' The single command runs inside a ReadCommitted transaction on the connection returned by
        ' ClsConnection.Connect. The transaction is committed and the connection closed before any
        ' UI refresh.
        SqlTran = SqlConn.BeginTransaction(IsolationLevel.ReadCommitted)
        Try
            SqlCmd.Connection = SqlConn
            SqlCmd.Transaction = SqlTran
            SqlCmd.ExecuteNonQuery()
            SqlTran.Commit()
            SqlConn.Close()
            FrmMsgBox.ShowMessage("Record saved.", "", 1, FrmMsgBox.MsgBoxIcon.Success)
            ' After a save the tab moves to EDIT, so the record now holds its ID. For example,
            ' adding a make with new ID 7 and pressing Save again runs Upd_Make against ID 7
            ' instead of inserting a second row.
            If TabMakeModel.SelectedTab.Text = "Make" Then
                LblMakeMode.Text = "EDIT"
            Else
                LblModelMode.Text = "EDIT"
            End If
            ' Only the current tab's list is reloaded. The model filter is then applied again,
            ' because reloading rebinds the tables.
            ShowList(TabMakeModel.SelectedTab.Text)
            CmbMake_SelectedIndexChanged(Nothing, Nothing)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ' A committed SqlTransaction has a Nothing Connection. An error raised after the
            ' commit, for example during the refresh, therefore skips the rollback and only closes
            ' the connection.
            If SqlTran.Connection IsNot Nothing Then SqlTran.Rollback()
            SqlConn.Close()
        End Try
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Select Case TabMakeModel.SelectedTab.Text
            Case "Make"
                ' A ValueText of Nothing means no record is loaded, which is the state
                ' BtnNew_Click leaves behind.
                If TxtMake.ValueText Is Nothing Then
                    MsgBox("You are not selected any record", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                If MsgBox("Are you sure " & vbNewLine & vbNewLine & " Are you want to delete - " & TxtMake.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Try
                        ' The grid is reloaded only when ExecuteQry reports more than zero rows.
                        ' The panel is cleared back to ADD mode in either case.
                        If Conn.ExecuteQry("DELETE FROM Make WHERE MakeID =" & CInt(TxtMake.ValueText), ClsConnection.Connect) > 0 Then
                            ShowList("Make")
                        End If
                        BtnNew_Click(Nothing, Nothing)
                    Catch ex As SqlException
                        MsgBox("You Cann't delete this record" & vbNewLine & vbNewLine & _
                                   "This recdord is used in another record " & vbNewLine & _
                                   "If you want to delete this record frist delete all depanded records", MsgBoxStyle.Information)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
            Case "Model"
                If TxtModel.ValueText Is Nothing Then
                    MsgBox("You are not selected any record", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                If MsgBox("Are you sure " & vbNewLine & vbNewLine & " Are you want to delete - " & TxtModel.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Try
                        If Conn.ExecuteQry("DELETE FROM Model WHERE ModelID =" & CInt(TxtModel.ValueText), ClsConnection.Connect) > 0 Then
                            ShowList("Model")
                        End If
                        BtnNew_Click(Nothing, Nothing)
                        ' The model list was just reloaded, so the make filter is applied to the
                        ' grid's view again.
                        CmbMake_SelectedIndexChanged(Nothing, Nothing)
                    Catch ex As SqlException
                        MsgBox("You Cann't delete this record" & vbNewLine & vbNewLine & _
                                 "This recdord is used in another record " & vbNewLine & _
                                 "If you want to delete this record frist delete all depanded records", MsgBoxStyle.Information)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
        End Select
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clearing ValueText to Nothing is what the Delete handler checks. Setting the label to ADD
    ''' also disables Delete through the TextChanged handlers.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Select Case TabMakeModel.SelectedTab.Text
            Case "Make"
                TxtMake.Text = ""
                TxtMake.ValueText = Nothing
                LblMakeMode.Text = "ADD"
                TxtMake.Focus()
            Case "Model"
                TxtModel.Text = ""
                TxtModel.ValueText = Nothing
                LblModelMode.Text = "ADD"
                TxtModel.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' When the typed text matches no make, SelectedValue is Nothing and the text is cleared, so
    ''' the combo never shows a name that is not on the list.
    ''' </summary>
    Private Sub CmbMake_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbMake.LostFocus
        If CmbMake.SelectedValue Is Nothing Then
            CmbMake.Text = ""
        End If
    End Sub

    Private Sub DgModel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgModel.DoubleClick
        ' The model grid shows the filtered DefaultView, so the grid index must be looked up in
        ' the view and not in the table. For example, with 10 models and a filter that leaves 2,
        ' grid row 1 is the second visible row, not table row 1.
        Dim DVDgModel As DataView = DirectCast(DgModel.DataSource, DataTable).DefaultView
        If DgModel.Rows.Count > 0 Then
            Dim DrModel As DataRowView = DVDgModel(DgModel.CurrentRow.Index)
            Utility.DisplayData(PnlModel, DrModel.Row)
            LblModelMode.Text = "EDIT"
        End If
        DVDgModel = Nothing
    End Sub

    Private Sub DgMake_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgMake.DoubleClick
        ' No RowFilter is set on the make table in this form, so the grid row index is used
        ' directly against the table's Rows.
        Dim DtDgMake As DataTable = DirectCast(DgMake.DataSource, DataTable)

        If DgMake.Rows.Count > 0 Then
            Dim DrMake As DataRow = DtDgMake.Rows(DgMake.CurrentRow.Index)
            Utility.DisplayData(PnlMake, DrMake)
            LblMakeMode.Text = "EDIT"
        End If
        DtDgMake = Nothing
    End Sub

    ''' <summary>
    ''' An empty or unrecognised argument loads both lists. Model is loaded first, so any selection
    ''' change raised when CmbMake is rebound to the make table finds DgModel already bound and able
    ''' to be filtered.
    ''' </summary>
    Private Sub ShowList(Optional ByVal Paramater As String = "")
        Dim Str As String
        Select Case Paramater
            Case "Make"
                Str = "SELECT MakeID,MakeName FROM make ORDER BY MakeName"
                ClsConnection.ReturnTable(Str, DtShowMake, "Make")

                DgMake.AutoGenerateColumns = False
                ' Clearing DataSource first makes the grid rebind even when the same table object
                ' is assigned again.
                DgMake.DataSource = Nothing
                DgMake.DataSource = DtShowMake

                CmbMake.DataSource = DtShowMake
            Case "Model"
                Str = "SELECT ModelID,MakeID,ModelName FROM model ORDER BY ModelName"
                ClsConnection.ReturnTable(Str, DtShowModel, "Model")

                DgModel.AutoGenerateColumns = False
                DgModel.DataSource = Nothing
                DgModel.DataSource = DtShowModel

            Case Else
                ShowList("Model")
                ShowList("Make")
        End Select
    End Sub

    ''' <summary>
    ''' Matching ignores case because both sides are upper-cased, so "ins_make" also matches. An
    ''' unknown name returns a command with no text. Parameters are created with types but no
    ''' values; the values are filled in later from the panel.
    ''' </summary>
    Private Function GetCommand(ByVal StrCommand As String) As SqlCommand
        Dim SqlCmd As New SqlCommand
        Select Case StrCommand.ToUpper
            Case UCase("INS_Make")
                SqlCmd.CommandType = CommandType.Text
                SqlCmd.CommandText = "INSERT INTO Make(MakeID, MakeName)  VALUES (@MakeID,@MakeName)"

                SqlCmd.Parameters.Add("@MakeID", SqlDbType.Int)
                SqlCmd.Parameters.Add("@MakeName", SqlDbType.NVarChar, 200)

            Case UCase("Upd_Make")
                SqlCmd.CommandType = CommandType.Text
                SqlCmd.CommandText = " UPDATE Make SET  MakeName = @MakeName WHERE MakeID = @MakeID"

                SqlCmd.Parameters.Add("@MakeID", SqlDbType.Int)
                SqlCmd.Parameters.Add("@MakeName", SqlDbType.NVarChar, 200)
            Case UCase("INS_Model")
                SqlCmd.CommandType = CommandType.Text
                SqlCmd.CommandText = "INSERT INTO Model(ModelID,MakeID, ModelName)  VALUES (@ModelID,@MakeID,@ModelName)"

                SqlCmd.Parameters.Add("@ModelID", SqlDbType.Int)
                SqlCmd.Parameters.Add("@MakeID", SqlDbType.Int)
                SqlCmd.Parameters.Add("@ModelName", SqlDbType.NVarChar, 200)

            Case UCase("Upd_Model")
                SqlCmd.CommandType = CommandType.Text
                ' An update can also move a model to a different make, because MakeID is in the
                ' SET list.
                SqlCmd.CommandText = " UPDATE Model SET  MakeID = @MakeID, ModelName = @ModelName WHERE ModelID = @ModelID"

                SqlCmd.Parameters.Add("@ModelID", SqlDbType.Int)
                SqlCmd.Parameters.Add("@MakeID", SqlDbType.Int)
                SqlCmd.Parameters.Add("@ModelName", SqlDbType.NVarChar, 200)
        End Select
        Return SqlCmd
    End Function

    Private Sub LblMakeMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblMakeMode.Click

    End Sub

    Private Sub LblMakeMode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblMakeMode.TextChanged
        ' The Delete button is shared by both tabs. Whichever mode label changed last decides
        ' whether it is enabled, until the selected tab changes.
        BtnDelete.Enabled = IIf(LblMakeMode.Text = "ADD", False, True)
    End Sub

    Private Sub LblModelMode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblModelMode.TextChanged
        BtnDelete.Enabled = IIf(LblModelMode.Text = "ADD", False, True)
    End Sub

    ''' <summary>
    ''' Switching tabs recomputes Delete from the newly selected tab's own mode label, which
    ''' overrides whichever label last changed.
    ''' </summary>
    Private Sub TabMakeModel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabMakeModel.SelectedIndexChanged
        If TabMakeModel.SelectedTab.Text = "Make" Then
            BtnDelete.Enabled = IIf(LblMakeMode.Text = "ADD", False, True)
        Else
            BtnDelete.Enabled = IIf(LblModelMode.Text = "ADD", False, True)
        End If
    End Sub

    Private Sub LblModelMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblModelMode.Click

    End Sub

    Private Sub CmbMake_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbMake.SelectedIndexChanged

        ' With no make selected, the filter becomes "MakeID=0". With a selected value of 3, the
        ' filter becomes "MakeID=3". When DgModel has no data source yet, neither branch runs.
        If CmbMake.SelectedValue Is Nothing And Not DgModel.DataSource Is Nothing Then
            CType(DgModel.DataSource, DataTable).DefaultView.RowFilter = "MakeID=0"
        ElseIf Not CmbMake.SelectedValue Is Nothing And Not DgModel.DataSource Is Nothing Then
            CType(DgModel.DataSource, DataTable).DefaultView.RowFilter = "MakeID=" & CmbMake.SelectedValue
        End If

    End Sub

    Private Sub CmbMake_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbMake.SelectedValueChanged

    End Sub

    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click

    End Sub
End Class
