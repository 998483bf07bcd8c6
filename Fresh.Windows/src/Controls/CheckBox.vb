' Extends a check box with form-level settings: the table field it binds to, whether it is
' disabled or cleared as the form's mode changes, and whether filling it is compulsory. Each
' setter only stores its value, and other code reads these flags to act on them.
Imports System.ComponentModel

Namespace Controls
Public Class CheckBox

    Public Sub New(ByVal Container As IContainer)
        ' MyClass.New runs this class's own parameterless constructor, so InitializeComponent runs
        ' before the control joins the container. Container must not be Nothing, because Add is
        ' called on it directly.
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
    <Bindable(False), Category("fresh"), Description("Indicates weather data filling is complsory.")> Public Property IsCompulsory() As Boolean
        Get
            Return CvarIsCompulsory
        End Get
        Set(ByVal Value As Boolean)
            CvarIsCompulsory = Value
        End Set
    End Property
End Class
End Namespace
