Imports System.ComponentModel
Namespace Controls
''' <summary>
''' A grid combo cell that stores the ValueMember value of the item picked by its display text, and
''' shows a stored value by its display text, from its own list. Mono's DataGridViewComboBoxCell
''' does neither. ClsUtility.FillCombo gives the columns that it fills these cells.
''' </summary>
Public Class ComboBoxCell
    Inherits DataGridViewComboBoxCell

    ''' <summary>The item of the list whose ValueMember (ByText: DisplayMember) column holds Key.</summary>
    Private Function FindItem(ByVal Key As Object, ByVal ByText As Boolean) As DataRow
        Dim Table As DataTable = TryCast(DataSource, DataTable)
        If TypeOf DataSource Is DataView Then Table = DirectCast(DataSource, DataView).Table
        If Table Is Nothing OrElse Key Is Nothing OrElse IsDBNull(Key) OrElse ValueMember = "" OrElse DisplayMember = "" Then Return Nothing
        For Each Row As DataRow In Table.Rows
            If Convert.ToString(Row(If(ByText, DisplayMember, ValueMember))) = Convert.ToString(Key) Then Return Row
        Next
        Return Nothing
    End Function

    Protected Overrides Function GetFormattedValue(ByVal value As Object, ByVal rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, ByVal valueTypeConverter As TypeConverter, ByVal formattedValueTypeConverter As TypeConverter, ByVal context As DataGridViewDataErrorContexts) As Object
        Dim Item As DataRow = FindItem(value, False)
        If Item IsNot Nothing Then Return Convert.ToString(Item(DisplayMember))
        Return MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context)
    End Function

    Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle, ByVal formattedValueTypeConverter As TypeConverter, ByVal valueTypeConverter As TypeConverter) As Object
        Dim Item As DataRow = FindItem(formattedValue, True)
        If Item IsNot Nothing Then Return Item(ValueMember)
        ' Nothing picked leaves the cell empty.
        If Convert.ToString(formattedValue) = "" Then Return cellStyle.DataSourceNullValue
        Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
    End Function

    ''' <summary>The editor opens on the cell's own item, so leaving it without a pick keeps the value.</summary>
    Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        Dim Editor As System.Windows.Forms.ComboBox = DirectCast(DataGridView.EditingControl, System.Windows.Forms.ComboBox)
        Editor.SelectedIndex = Editor.FindStringExact(Convert.ToString(initialFormattedValue))
    End Sub
End Class
End Namespace
