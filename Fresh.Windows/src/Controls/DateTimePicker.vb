' Extends a date picker with the form-level settings of the other controls, shows dates in a
' custom day-month-year pattern, and ties the picker's check box to whether a date is compulsory.
Imports System.ComponentModel
Namespace Controls
Public Class DateTimePicker

    Public Sub New(ByVal Container As IContainer)
        MyClass.New()
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()

        ' Format must be Custom for CustomFormat to apply; both are set before InitializeComponent
        ' so designer-set values there override these defaults.
        Format = DateTimePickerFormat.Custom
        Me.CustomFormat = "dd-MM-yyy"

        'This call is required by the Windows Form Designer.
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
    Private CvarClearOnFormMode As Boolean = True
    <Bindable(False), Category("Fresh"), Description("Clear this control depend on Form Mode.")> Public Property ClearOnFormMode() As Boolean
        Get
            Return CvarClearOnFormMode
        End Get
        Set(ByVal Value As Boolean)
            CvarClearOnFormMode = Value
        End Set
    End Property
    Private CvarIsCompulsory As Boolean
    <Bindable(False), Category("Fresh"), Description("Indicates weather data filling is complsory.")> Public Property IsCompulsory() As Boolean
        Get
            Return CvarIsCompulsory
        End Get
        Set(ByVal Value As Boolean)
            CvarIsCompulsory = Value
            ' A compulsory date hides the check box, so the picker always holds a date; an
            ' optional one shows it so the user can uncheck it. For example, IsCompulsory True
            ' gives ShowCheckBox False.
            ShowCheckBox = Not CvarIsCompulsory
        End Set
    End Property
End Class
End Namespace
