' Walks a form's control tree recursively and, using late binding on each control's runtime type
' name, checks compulsory fields, copies a DataRow into controls, copies control values into
' SqlCommand parameters, clears controls and enables or disables them. Each walker catches
' MissingMemberException and similar errors, so a control lacking a property is skipped while its
' children are still visited. The fill helpers load a query result through
' ClsConnection.ReturnTable and bind it to combos and lists; when unset, the value member defaults
' to the first column and the display member to the second.
Option Explicit On
Imports System.Windows.Forms
Imports System.Reflection
Imports System.Data.SqlClient
Namespace Controls
Public Class ClsUtility
    ''' <summary>
    ''' Clearing the provider first removes marks left by an earlier check, so only the controls
    ''' that are empty now show an error.
    ''' </summary>
    Public Function IsVaildate(ByVal verObj As Object, ByVal ErrProveder As ErrorProvider) As Boolean
        ErrProveder.Clear()
        Return IsFilled(verObj, ErrProveder)
    End Function

    ''' <summary>
    ''' Returns False if any compulsory control in the tree is empty. A control without isCompulsory
    ''' throws MissingMemberException and is skipped, but its children are still checked.
    ''' </summary>
    Shared Function IsFilled(ByVal verObject As Object, ByVal ErrProveder As ErrorProvider) As Boolean
        Dim ReturnVar As Boolean = True, Res As Boolean = True
        Try
            If verObject.isCompulsory = True Then
                Select Case verObject.GetType.Name
                    Case "ModiText"
                        If verObject.text.trim = "" Then
                            ReturnVar = False
                            ErrProveder.SetError(verObject, "Compelsory")
                        End If
                    Case "ComboBox"
                        ' SaveType 0 checks the combo by SelectedValue, matching
                        ' GetDataFromControl, which saves SelectedValue for that case; any other
                        ' SaveType checks and saves the text.
                        If (verObject.SaveType) = 0 Then
                            If verObject.SelectedValue Is Nothing Then
                                ReturnVar = False
                                ' Resetting the index and text clears typed text that matches no
                                ' list item, so the empty state is what the user sees.
                                verObject.SelectedIndex = -1
                                verObject.Text = ""
                                ErrProveder.SetError(verObject, "Compelsory")
                            End If
                        Else
                            If Trim(verObject.Text) = "" Then
                                ReturnVar = False
                                ErrProveder.SetError(verObject, "Compelsory")
                            End If
                        End If
                    Case "CheckedListBox", "ListBox", "ListView"
                        ' List controls fail the check but get no error mark.
                        If verObject.SelectedItems.Count = 0 Then ReturnVar = False

                End Select
            End If
        Catch ex As MissingMemberException
        End Try
        For Each ctrl As Object In verObject.controls
            Res = IsFilled(ctrl, ErrProveder)
            ' ReturnVar can only go from True to False, yet every child is still visited. For
            ' example, with two empty compulsory boxes both get marked, not just the first.
            If ReturnVar = True Then ReturnVar = Res
        Next
        Return ReturnVar
    End Function
    Public Sub DisplayData(ByVal verObject As Object, ByVal dtRow As DataRow)
        SetValueToControl(verObject, dtRow)
    End Sub
    Public Sub DisplayData(ByVal verObject As Object, ByVal dt As DataTable)
        ' Clearing comes before the row check, so an empty table leaves the controls blank rather
        ' than holding the previous record.
        ClearControls(verObject)
        If dt.Rows.Count > 0 Then DisplayData(verObject, dt.Rows(0))
    End Sub
    Public Sub DisplayData(ByVal verObject As Object, ByVal ds As DataSet)
        If ds.Tables.Count > 0 Then DisplayData(verObject, ds.Tables(0))
    End Sub
    ''' <summary>
    ''' Each control with a DataField gets that column's value. A missing column throws
    ''' ArgumentException and the control is skipped; recursion into children happens either way.
    ''' </summary>
    Private Sub SetValueToControl(ByVal ctrl As Object, ByVal dtRow As DataRow)
        Try
            Select Case ctrl.GetType.Name
                Case "ModiText", "FreshLabel"
                    ' Convert.ToString turns DBNull into an empty string.
                    ctrl.Text = Convert.ToString(dtRow.Item(ctrl.DataField))
                    If ctrl.ValueField <> "" Then
                        ctrl.ValueText = dtRow.Item(ctrl.ValueField)
                    End If
                Case "ComboBox"
                    If ctrl.SaveType = 0 Then
                        If IsDBNull(dtRow.Item(ctrl.DataField)) Then
                            ctrl.SelectedValue = DBNull.Value
                        Else
                            ctrl.SelectedValue = dtRow.Item(ctrl.DataField)
                        End If
                        ctrl.SelectedValue = IIf(IsDBNull(dtRow.Item(ctrl.DataField)), Nothing, dtRow.Item(ctrl.DataField))
                    Else
                        ctrl.Text = IIf(IsDBNull(dtRow.Item(ctrl.DataField)), Nothing, dtRow.Item(ctrl.DataField))
                    End If
                Case "CheckBox"
                    ' A DBNull column leaves the box unchecked.
                    ctrl.Checked = IIf(IsDBNull(dtRow.Item(ctrl.DataField)), False, dtRow.Item(ctrl.DataField))
                Case "OptionButton"
                    If Not IsDBNull(dtRow.Item(ctrl.DataField)) Then
                        ' The button is checked only when the column equals its DataValue, so in a
                        ' group only the matching one is on. A DBNull column leaves its state
                        ' unchanged.
                        ctrl.checked = IIf(dtRow.Item(ctrl.DataField) = ctrl.DataValue, True, False)
                    End If
                Case "CheckedListBox"
                Case "DateTimePicker"
                    ' A value that is not a date unchecks the picker, which is how an empty date
                    ' is shown.
                    If IsDate(dtRow.Item(ctrl.DataField)) Then
                        ctrl.Value = Convert.ToDateTime(dtRow.Item(ctrl.DataField))
                        ctrl.Checked = True
                    Else
                        ctrl.Checked = False
                    End If
            End Select
        Catch ex As MissingMemberException
            ' If the first pass failed on a missing member, a ModiText still receives its
            ' ValueField column; any failure there is ignored.
            Try
                If ctrl.GetType.Name = "ModiText" Then
                    If ctrl.ValueField <> "" Then
                        ctrl.ValueText = dtRow.Item(ctrl.ValueField)
                    End If
                End If
            Catch ex1 As MissingMemberException
            Catch ex2 As ArgumentException
            Catch ex3 As System.Reflection.AmbiguousMatchException
            End Try
        Catch ex1 As ArgumentException
        Catch ex1 As System.Reflection.AmbiguousMatchException
        End Try
        For Each ctrl2 As Control In ctrl.Controls
            SetValueToControl(ctrl2, dtRow)
        Next
    End Sub

    Public Sub GetData(ByVal objContainer As Object, ByVal Cmd As SqlClient.SqlCommand)
        GetDataFromControl(objContainer, Cmd)
    End Sub
    ''' <summary>
    ''' Parameter names are "@" plus the DataField, and each must already exist on Cmd. A name that
    ''' is not in the collection throws IndexOutOfRangeException, which is caught.
    ''' </summary>
    Private Sub GetDataFromControl(ByVal ctrl As Object, ByVal Cmd As SqlClient.SqlCommand)
        Try
            Select Case ctrl.GetType.Name
                Case "ModiText"
                    If Convert.ToString(ctrl.DataField) <> "" Then
                        ' Blank or whitespace-only text is sent as DBNull; other text is sent
                        ' trimmed.
                        Cmd.Parameters.Item("@" & ctrl.DataField).value = IIf(Trim(ctrl.Text) = "", DBNull.Value, Trim(ctrl.Text))
                    End If
                    ' ValueText goes to its own "@" plus ValueField parameter only when it has a
                    ' value.
                    If ctrl.ValueText IsNot Nothing Then
                        Cmd.Parameters.Item("@" & ctrl.ValueField).value = ctrl.ValueText
                    End If
                Case "ComboBox"
                    If ctrl.SaveType = 0 Then
                        If Convert.ToString(ctrl.DataField) <> "" Then Cmd.Parameters.Item("@" & ctrl.DataField).value = ReplaceNothingTO(ctrl.SelectedValue, DBNull.Value)
                    Else
                        If Convert.ToString(ctrl.DataField) <> "" Then Cmd.Parameters.Item("@" & ctrl.DataField).value = ctrl.Text
                    End If
                Case "CheckBox"
                    If Convert.ToString(ctrl.DataField) <> "" Then Cmd.Parameters.Item("@" & ctrl.DataField).value = ctrl.Checked
                Case "OptionButton"
                    If Convert.ToString(ctrl.DataField) <> "" Then
                        If ctrl.checked = True Then
                            ' Only the checked button writes its DataValue. If none in the group
                            ' is checked, the parameter keeps whatever value it already held.
                            Cmd.Parameters.Item("@" & ctrl.DataField).value = ctrl.DataValue
                        End If
                    End If
                Case "CheckedListBox"
                Case "DateTimePicker"
                    ' An unchecked picker sends DBNull instead of its displayed date.
                    If ctrl.Checked = True AndAlso Convert.ToString(ctrl.DataField).Trim <> "" Then
                        Cmd.Parameters.Item("@" & ctrl.DataField).value = ctrl.Value
                    ElseIf Convert.ToString(ctrl.DataField).Trim <> "" Then
                        Cmd.Parameters.Item("@" & ctrl.DataField).value = DBNull.Value
                    End If
            End Select
        Catch ex As MissingMemberException
        Catch ex1 As ArgumentException
        Catch ex2 As IndexOutOfRangeException
            ' When the DataField parameter was missing, a ModiText still tries to send its
            ' ValueText, so a box bound only by ValueField is saved.
            Try
                If ctrl.GetType.Name = "ModiText" Then
                    If ctrl.ValueField <> "" Then
                        Cmd.Parameters.Item("@" & ctrl.ValueField).value = ctrl.ValueText
                    End If
                End If
            Catch ex3 As IndexOutOfRangeException
            Catch ex4 As ArgumentException
            Catch ex5 As System.Reflection.AmbiguousMatchException
            End Try
        End Try
        For Each ctrl1 As Control In ctrl.Controls
            GetDataFromControl(ctrl1, Cmd)
        Next
    End Sub
    Public Sub ClearControls(ByVal objContainer As Object)
        ClearControl(objContainer)
    End Sub
    ''' <summary>
    ''' Only controls whose ClearOnFormMode is True are cleared. Controls without the property are
    ''' skipped through MissingMemberException, but their children are still cleared.
    ''' </summary>
    Private Sub ClearControl(ByVal ctrl As Object)
        Try
            If ctrl.ClearOnFormMode = True Then
                Select Case ctrl.GetType.Name
                    Case "ModiText", "Label", "LinkLabel", "MaskedTextBox", "RichTextBox"
                        ctrl.Text = String.Empty
                        If ctrl.ValueField <> "" Then
                            ctrl.ValueText = Nothing
                        End If
                    Case "ComboBox"
                        ' The text goes first: after SelectedIndex = -1 Mono would keep a bound
                        ' list at its first item with no text.
                        ctrl.Text = ""
                        ctrl.SelectedIndex = -1
                    Case "CheckBox", "OptionButton"
                        ctrl.Checked = False
                    Case "CheckedListBox", "ListBox"
                        ctrl.ClearSelected()
                    Case "DateTimePicker"
                        ' Only pickers showing a checkbox can represent an empty value; others
                        ' keep their date.
                        If ctrl.showCheckBox = True Then ctrl.checked = False 'To clear Null
                    Case "ListView"
                    Case "DataGridView"
                        ' A grid bound to a DataTable or DataView empties the underlying table's
                        ' rows; other data source types are left as they are. An unbound grid
                        ' clears its own rows.
                        If ctrl.DataSource IsNot Nothing Then
                            Select Case CStr(ctrl.DataSource.GetType.Name)
                                Case "DataTable"
                                    ctrl.DataSource.Rows.Clear()
                                Case "DataView"
                                    ctrl.DataSource.Table.Rows.Clear()
                            End Select

                        Else
                            ctrl.Rows.Clear()
                        End If
                End Select
            End If
        Catch ex As MissingMemberException
        Catch ex1 As ArgumentException
        End Try

        For Each ctrl1 As Control In ctrl.Controls
            ClearControl(ctrl1)
        Next
    End Sub

    Public Sub EnableDisableControls(ByVal objContainer As Object, ByVal State As Boolean)
        EnableDisableControl(objContainer, State)
    End Sub
    ''' <summary>
    ''' A control whose DisableOnFormMode is True is switched as a whole and its children are not
    ''' visited; a grid toggles ReadOnly rather than Enabled. If the flag is False or missing, the
    ''' walk moves down to the children.
    ''' </summary>
    Private Sub EnableDisableControl(ByVal ctrl As Object, ByVal State As Boolean)
        Try
            If ctrl.DisableOnFormMode = True Then
                Select Case ctrl.GetType.Name
                    Case "DataGridView"
                        ctrl.ReadOnly = Not State
                    Case Else
                        ctrl.Enabled = State
                End Select
            Else
                For Each ctrl1 As Control In ctrl.Controls
                    EnableDisableControl(ctrl1, State)
                Next
            End If
        Catch ex As MissingMemberException
            For Each ctrl1 As Control In ctrl.Controls
                EnableDisableControl(ctrl1, State)
            Next
        Catch ex1 As ArgumentException
        End Try
    End Sub
    ''' <summary>
    ''' The query must return at least two columns unless both members are already set; members set
    ''' beforehand are kept.
    ''' </summary>
    Public Sub FillCombo(ByVal Cmb As ComboBox, ByVal StrQry As String, Optional ByVal TblName As String = "")
        Dim dt As New DataTable
        ClsConnection.ReturnTable(StrQry, dt, TblName)
        Cmb.DataSource = dt
        If Cmb.ValueMember = "" Then Cmb.ValueMember = dt.Columns(0).ToString
        If Cmb.DisplayMember = "" Then Cmb.DisplayMember = dt.Columns(1).ToString
    End Sub
    Public Sub FillCombo(ByVal Cmb As DataGridViewComboBoxColumn, ByVal StrQry As String, Optional ByVal TblName As String = "")
        Dim dt As New DataTable
        ClsConnection.ReturnTable(StrQry, dt, TblName)
        ' An existing ComboBoxCell template is kept; otherwise one is created with the column's
        ' current DisplayStyle.
        If Not TypeOf Cmb.CellTemplate Is ComboBoxCell Then Cmb.CellTemplate = New ComboBoxCell With {.DisplayStyle = Cmb.DisplayStyle}
        Cmb.DataSource = dt
        If Cmb.ValueMember = "" Then Cmb.ValueMember = dt.Columns(0).ToString
        If Cmb.DisplayMember = "" Then Cmb.DisplayMember = dt.Columns(1).ToString
        ' Runs after the members are set so that rows already in the grid get the complete list.
        UseComboBoxCells(Cmb)
    End Sub
    ''' <summary>
    ''' The column's cells, those of rows already shown too, are ComboBoxCells, which map the
    ''' picked text to its value and back; the template's DisplayStyle is kept. Rows already shown
    ''' take the column's list, which Mono's column hands only to its template.
    ''' </summary>
    Private Sub UseComboBoxCells(ByVal Cmb As DataGridViewComboBoxColumn)
        ' A column not yet added to a grid has no rows to update.
        If Cmb.DataGridView Is Nothing Then Exit Sub
        For Each Row As DataGridViewRow In Cmb.DataGridView.Rows
            ' Cells that are already ComboBoxCells only need the new list.
            If TypeOf Row.Cells(Cmb.Index) Is ComboBoxCell Then
                DirectCast(Row.Cells(Cmb.Index), ComboBoxCell).DataSource = Cmb.DataSource
            Else
                ' Other cells are replaced by a copy of the template, which carries the list and
                ' the DisplayStyle.
                Row.Cells(Cmb.Index) = DirectCast(Cmb.CellTemplate.Clone(), DataGridViewCell)
                ' Mono's cell indexer inserts the new cell before the old one, which is then taken out.
                If Row.Cells.Count > Cmb.DataGridView.ColumnCount Then Row.Cells.RemoveAt(Cmb.Index + 1)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Uses the given view directly; default members come from the columns of its underlying table.
    ''' </summary>
    Public Sub FillCombo(ByVal Cmb As DataGridViewComboBoxCell, ByVal DtView As DataView)
        Cmb.DataSource = DtView
        If Cmb.ValueMember = "" Then Cmb.ValueMember = DtView.Table.Columns(0).ToString
        If Cmb.DisplayMember = "" Then Cmb.DisplayMember = DtView.Table.Columns(1).ToString
    End Sub
    Public Sub FillList(ByVal Lst As ListBox, ByVal StrQry As String, Optional ByVal TblName As String = "")
        Dim dt As New DataTable
        ClsConnection.ReturnTable(StrQry, dt, TblName)
        Lst.DataSource = dt
        ' Runs only if DisplayMember is unset. With two or more columns it binds value to the
        ' first and display to the second; with one column it sets only the display, so the item
        ' is its own value.
        If Lst.DisplayMember = "" And dt.Columns.Count > 1 Then
            Lst.ValueMember = dt.Columns(0).ToString
            Lst.DisplayMember = dt.Columns(1).ToString
        ElseIf Lst.DisplayMember = "" Then
            Lst.DisplayMember = dt.Columns(0).ToString
        End If
    End Sub
    ''' <summary>
    ''' IIf evaluates both arguments before choosing. GetDataFromControl uses this to send DBNull
    ''' when a combo has no selection.
    ''' </summary>
    Public Function ReplaceNothingTO(ByVal obj As Object, ByVal ReplacsWith As Object) As Object
        Return IIf(obj Is Nothing, ReplacsWith, obj)
    End Function
    ''' <summary>
    ''' Returns ReplacsWith only for DBNull; Nothing passes through unchanged.
    ''' </summary>
    Public Function ReplaceDBNullTO(ByVal obj As Object, ByVal ReplacsWith As Object) As Object
        Return IIf(IsDBNull(obj), ReplacsWith, obj)
    End Function
End Class
End Namespace
