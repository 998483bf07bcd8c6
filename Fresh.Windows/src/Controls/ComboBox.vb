' Extends a combo box with the same form-level settings as the other controls, plus a choice
' between saving the selected value or the displayed text. It also keeps the selection in step
' with the bound list's current position whenever its items are reloaded.
Imports System.ComponentModel
Namespace Controls
Public Class ComboBox

    Public Sub New(ByVal Container As IContainer)
        MyClass.New()
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private CverDataField As String
    Private CverDisableOnFormMode As Boolean = True
    <Bindable(False), Category("Fresh"), Description("Biandable field name of table")> Public Property DataField() As String
        Get
            Return CverDataField
        End Get
        Set(ByVal Value As String)
            CverDataField = Value
        End Set
    End Property
    <Bindable(False), Category("Fresh"), Description("Enable/Disable control depend on Form Mode.")> Public Property DisableOnFormMode() As Boolean
        Get
            Return CverDisableOnFormMode
        End Get
        Set(ByVal Value As Boolean)
            CverDisableOnFormMode = Value
        End Set
    End Property
    Private mvarClearOnFormMode As Boolean = True
    <Bindable(False), Category("Fresh"), Description("Clear this control depend on Form Mode.")> Public Property ClearOnFormMode() As Boolean
        Get
            Return mvarClearOnFormMode
        End Get
        Set(ByVal Value As Boolean)
            mvarClearOnFormMode = Value
        End Set
    End Property
    Private CvarIsCompulsory As Boolean
    <Bindable(False), Category("Fresh"), Description("Indicates weather data filling is complsory.")> Public Property IsCompulsory() As Boolean
        Get
            Return CvarIsCompulsory
        End Get
        Set(ByVal Value As Boolean)
            CvarIsCompulsory = Value
        End Set
    End Property
    Public Enum eSaveTypeValue
        ComboValue
        ComboText
    End Enum
    ''' <summary>
    ''' Defaults to ComboValue; the setter stores the choice without changing what the box shows.
    ''' </summary>
    Private intSaveType As eSaveTypeValue = eSaveTypeValue.ComboValue
    <Bindable(False), Category("Fresh"), Description("Indicates weather save combotext or combovalue")> Public Property SaveType() As eSaveTypeValue
        Get
            Return intSaveType
        End Get
        Set(ByVal Value As eSaveTypeValue)
            intSaveType = Value
        End Set
    End Property

    ''' <summary>
    ''' When the bound list is reset, for example by a RowFilter, the box selects the list's
    ''' current item, as .NET's ListControl does; Mono shows that item but leaves nothing selected.
    ''' </summary>
    Protected Overrides Sub SetItemsCore(ByVal value As IList)
        MyBase.SetItemsCore(value)
        ' DataManager is Nothing when no DataSource is set, so a plain Items list skips this. With
        ' a data source, the position is copied after the base call. A RowFilter that leaves three
        ' rows at position 0 gives SelectedIndex 0. One that leaves no rows gives position -1,
        ' which clears the selection.
        If DataManager IsNot Nothing Then SelectedIndex = DataManager.Position
    End Sub

End Class
End Namespace
