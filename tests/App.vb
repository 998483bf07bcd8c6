Imports System.Reflection
Imports Fresh.Garrage
Imports Fresh.Windows.Controls

''' <summary>The program as a user has it: logged in, FrmMDI shown, forms opened from its menus.</summary>
Friend Module App
    Public ReadOnly Property Forms As Global.Fresh.Garrage.My.MyProject.MyForms
        Get
            Return Global.Fresh.Garrage.My.MyProject.Forms
        End Get
    End Property

    Public Function LogIn(ByVal UserName As String, ByVal Passward As String) As FrmLogin
        Dim Frm As New FrmLogin
        Frm.Show()
        Find(Of ModiText)(Frm, "txtUserNm").Text = UserName
        Find(Of ModiText)(Frm, "txtPassword").Text = Passward
        Find(Of Button)(Frm, "OK").PerformClick()
        Return Frm
    End Function

    ''' <summary>FrmMDI after the given user logged in, as the program's start leaves it.</summary>
    Public Function Mdi(Optional ByVal UserName As String = "Admin", Optional ByVal Passward As String = "admin") As FrmMDI
        If MainModule.UserDetails Is Nothing OrElse Not String.Equals(CStr(MainModule.UserDetails("UserName")), UserName, StringComparison.OrdinalIgnoreCase) Then
            Forms.FrmMDI = Nothing
            MainModule.LoadFirmDetails()
            Using New Dialogs
                LogIn(UserName, Passward)
            End Using
        End If
        Forms.FrmMDI.Show()
        Return Forms.FrmMDI
    End Function

    Public Sub CloseAll()
        For Each Child As System.Windows.Forms.Form In Forms.FrmMDI.MdiChildren
            Child.Close()
        Next
    End Sub

    Public Sub DoubleClick(ByVal Grid As DataGridView, ByVal RowIndex As Integer)
        Grid.CurrentCell = Grid.Rows(RowIndex).Cells.Cast(Of DataGridViewCell)().First(Function(C) C.Visible)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Grid, New Object() {EventArgs.Empty})
    End Sub

    Public Function Rows(ByVal Sql As String) As DataTable
        Dim Dt As New DataTable
        ClsConnection.ReturnTable(Sql, Dt)
        Return Dt
    End Function

    Public Function Value(ByVal Sql As String) As Object
        Return New ClsConnection().ReturnValue(Sql, True, DBNull.Value)
    End Function

    Public Sub Exec(ByVal Sql As String)
        Call New ClsConnection().ExecuteQry(Sql)
    End Sub
End Module

Friend Module Grid
    ''' <summary>Enters Value in a cell as a user's edit does: the cell becomes current, takes the value and ends its edit.</summary>
    Public Sub EditCell(ByVal Grd As DataGridView, ByVal ColumnName As String, ByVal Row As Integer, ByVal Value As Object)
        Dim Column As Integer = Grd.Columns(ColumnName).Index
        Grd.CurrentCell = Grd.Item(Column, Row)
        Grd.Item(Column, Row).Value = Value
        GetType(DataGridView).GetMethod("OnCellEndEdit", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Grd, New Object() {New DataGridViewCellEventArgs(Column, Row)})
    End Sub

    ''' <summary>Picks Text in a combo cell's list as a user does: the cell's editor opens, the item is chosen and the edit ends.</summary>
    Public Sub Pick(ByVal Grd As DataGridView, ByVal ColumnName As String, ByVal Row As Integer, ByVal Text As String)
        Grd.CurrentCell = Grd.Item(ColumnName, Row)
        Grd.BeginEdit(True)
        Dim Editor As System.Windows.Forms.ComboBox = DirectCast(Grd.EditingControl, System.Windows.Forms.ComboBox)
        Editor.SelectedIndex = Editor.FindStringExact(Text)
        Grd.NotifyCurrentCellDirty(True)
        Grd.EndEdit()
    End Sub

    ''' <summary>
    ''' Clicks the middle of a cell's shown part as the mouse does under Mono: button down, the click
    ''' and button up, all at that one point.
    ''' </summary>
    Public Sub ClickCell(ByVal Grd As DataGridView, ByVal Column As Integer, ByVal Row As Integer)
        Dim Shown As Drawing.Rectangle = Grd.GetCellDisplayRectangle(Column, Row, True)
        Dim E As New MouseEventArgs(MouseButtons.Left, 1, Shown.X + Shown.Width \ 2, Shown.Y + Shown.Height \ 2, 0)
        For Each Name As String In {"OnMouseDown", "OnClick", "OnMouseClick", "OnMouseUp"}
            GetType(Control).GetMethod(Name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Grd, New Object() {E})
        Next
    End Sub

    ''' <summary>Presses Enter on the grid's current cell, outside any edit.</summary>
    Public Sub PressEnter(ByVal Grd As DataGridView)
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Grd, New Object() {New KeyPressEventArgs(ChrW(13))})
    End Sub

    ''' <summary>Picks the row of FrmSearch whose first column holds Key, as a double click does.</summary>
    Public Sub PickInSearch(ByVal Frm As Fresh.Garrage.FrmSearch, ByVal Key As Object)
        Dim Grd As DataGridView = Find(Of DataGridView)(Frm, "grdSearch")
        For Each Row As DataGridViewRow In Grd.Rows
            If Row.Cells(0).Value.ToString = Key.ToString Then
                Grd.CurrentCell = Row.Cells.Cast(Of DataGridViewCell)().First(Function(C) C.Visible)
                Row.Selected = True
            End If
        Next
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Grd, New Object() {EventArgs.Empty})
    End Sub
End Module
