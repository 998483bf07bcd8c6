Imports System.Data.SqlClient
Imports Fresh.Windows.Controls

''' <summary>
''' The program's start and the globals and helpers that the forms share.
''' </summary>
Module MainModule
    Public UserDetails As DataRow
    Public YearDetails As Dictionary(Of String, String)
    Public FirmDetails As DataRow
    Private Utility As New ClsUtility

    Public Enum SumType
        Sum
    End Enum

    Public Sub Main()
        Application.EnableVisualStyles()
        LoadFirmDetails()
        FrmLogin.ShowDialog()
        If Not FrmLogin.blnLoginSuccessfull Then End
        My.Settings.Save()
        Application.Run(FrmMDI)
        My.Settings.Save()
    End Sub

    Public Sub LoadFirmDetails()
        Dim Dt As New DataTable
        ClsConnection.ReturnTable("SELECT FirmName, FirmAddress, ContactPerson, MobileNo, PhoneNo, TINNo FROM FirmDetails", Dt, "FirmDetails")
        FirmDetails = Dt.Rows(0)
    End Sub

    ''' <summary>
    ''' The financial year that holds today, else the latest one. Values are text, so that they can
    ''' be joined into SQL as they are.
    ''' </summary>
    Public Function GetYearDetails() As Dictionary(Of String, String)
        Dim Cmd As New SqlCommand("SELECT YearID, YearName, StartDate, EndDate FROM YearMaster ORDER BY CASE WHEN @Today BETWEEN StartDate AND EndDate THEN 0 ELSE 1 END, StartDate DESC", ClsConnection.Connect)
        Cmd.Parameters.Add("@Today", SqlDbType.DateTime).Value = Today
        Dim Dt As New DataTable
        Dim DA As New SqlDataAdapter(Cmd)
        DA.Fill(Dt)
        Dim Details As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each Col As DataColumn In Dt.Columns
            If Col.DataType Is GetType(Date) Then
                Details(Col.ColumnName) = Format(Dt.Rows(0)(Col), "yyyy-MM-dd")
            Else
                Details(Col.ColumnName) = Convert.ToString(Dt.Rows(0)(Col))
            End If
        Next
        Return Details
    End Function

    ''' <summary>The rights row of the logged-in role for a form, or Nothing when it has none.</summary>
    Public Function GetUserRights(ByVal FormName As String) As DataRow
        Dim Cmd As New SqlCommand("SELECT UserRights.* FROM UserRights INNER JOIN FormMaster ON UserRights.FormID = FormMaster.FormID WHERE FormMaster.FormName = @FormName AND UserRights.RoleID = @RoleID", ClsConnection.Connect)
        Cmd.Parameters.Add("@FormName", SqlDbType.NVarChar, 100).Value = FormName
        Cmd.Parameters.Add("@RoleID", SqlDbType.Int).Value = UserDetails("RoleID")
        Dim Dt As New DataTable
        Dim DA As New SqlDataAdapter(Cmd)
        DA.Fill(Dt)
        If Dt.Rows.Count = 0 Then Return Nothing
        Return Dt.Rows(0)
    End Function

    ''' <summary>True when the rights row grants RightName ("AddRight", "EditRight", "DeleteRight").</summary>
    Public Function CheckRights(ByVal Rights As DataRow, ByVal RightName As String, ByVal ShowMessage As Boolean) As Boolean
        If Rights IsNot Nothing AndAlso CBool(ReplaceDBNullTO(Rights(RightName), False)) Then Return True
        If ShowMessage Then
            MsgBox("You have no rights to " & Replace(RightName, "Right", "").ToLower & " records here.", MsgBoxStyle.Exclamation, "User Rights")
        End If
        Return False
    End Function

    Public Function SQLDate(ByVal Dt As Date) As String
        Return Format(Dt, "yyyy-MM-dd")
    End Function

    Public Sub FillCombo(ByVal Cmb As Object, ByVal StrQry As String, Optional ByVal TblName As String = "")
        Utility.FillCombo(Cmb, StrQry, TblName)
    End Sub

    Public Function ReplaceDBNullTO(ByVal obj As Object, ByVal ReplacsWith As Object) As Object
        Return Utility.ReplaceDBNullTO(obj, ReplacsWith)
    End Function

    Public Function ReplaceNothingTO(ByVal obj As Object, ByVal ReplacsWith As Object) As Object
        Return Utility.ReplaceNothingTO(obj, ReplacsWith)
    End Function

    Public Sub showMessage(ByVal Text As String, ByVal Title As String)
        FrmMsgBox.ShowMessage(Text, Title, 1, FrmMsgBox.MsgBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' A new table with one row per value of GroupColumn and ValueColumn summed, in the columns
    ''' (GroupColumn, ValueColumn) with the source's names and types.
    ''' </summary>
    Public Function SummerisedTable(ByVal Table As DataTable, ByVal ValueColumn As DataColumn, ByVal GroupColumn As DataColumn, ByVal How As SumType, ByVal Filter As String) As DataTable
        Dim Result As New DataTable(Table.TableName)
        Result.Columns.Add(GroupColumn.ColumnName, GroupColumn.DataType)
        Result.Columns.Add(ValueColumn.ColumnName, ValueColumn.DataType)
        For Each Row As DataRow In Table.Select(Filter)
            Dim Found As DataRow = Nothing
            For Each SumRow As DataRow In Result.Rows
                If SumRow(0).Equals(Row(GroupColumn)) Then Found = SumRow
            Next
            If Found Is Nothing Then
                Result.Rows.Add(Row(GroupColumn), Row(ValueColumn))
            ElseIf Not IsDBNull(Row(ValueColumn)) Then
                Found(1) = ReplaceDBNullTO(Found(1), 0) + Row(ValueColumn)
            End If
        Next
        Result.AcceptChanges()
        Return Result
    End Function

    ''' <summary>
    ''' Leaves the values already chosen on the grid's other rows out of the current cell's list:
    ''' sView is filtered, for example on "EmployeeID NOT IN (12,7,0)", and becomes that list.
    ''' </summary>
    Public Sub RemoveDuplicate(ByVal sView As DataView, ByVal Grd As DataGridView, ByVal strFieldName As String, Optional ByVal intColId As Integer = 0)
        If intColId = 0 Then intColId = Grd.CurrentCell.ColumnIndex
        Dim strNotInClause As String = "("
        For vRowIndex As Integer = 0 To Grd.Rows.Count - 1
            If Not Grd.CurrentRow.Index = vRowIndex And Not IsDBNull(ReplaceNothingTO(Grd.Item(intColId, vRowIndex).Value, DBNull.Value)) Then
                strNotInClause = strNotInClause & Grd.Item(intColId, vRowIndex).Value.ToString & ","
            End If
        Next
        sView.RowFilter = strFieldName & " NOT IN " & strNotInClause & "0)"
        Utility.FillCombo(CType(Grd.CurrentCell, DataGridViewComboBoxCell), sView)
    End Sub

    ''' <summary>
    ''' Puts the Like wildcards *, % and the brackets in brackets, so that a search text that
    ''' holds them is matched as typed.
    ''' </summary>
    Public Function EscapeLike(ByVal Value As String) As String
        Dim Sb As New System.Text.StringBuilder
        For Each Ch As Char In Value
            If Ch = "*"c OrElse Ch = "%"c OrElse Ch = "["c OrElse Ch = "]"c Then
                Sb.Append("[").Append(Ch).Append("]")
            Else
                Sb.Append(Ch)
            End If
        Next
        Return Sb.ToString()
    End Function
End Module
