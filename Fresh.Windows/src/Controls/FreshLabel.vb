Imports System.ComponentModel
Namespace Controls
''' <summary>
''' Label with a bound field name and a clear-on-mode flag. It has no compulsory or disable flag.
''' </summary>
Public Class FreshLabel

    Public Sub New(ByVal container As IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        If Not (container Is Nothing) Then
            container.Add(Me)
        End If
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private CverDataField As String
    <Bindable(False), Category("Fresh"), Description("Biandable field name of table")> Public Property DataField() As String
        Get
            Return CverDataField
        End Get
        Set(ByVal Value As String)
            CverDataField = Value
        End Set
    End Property
    Private CvarClearOnFormMode As Boolean = True
    Public Property ClearOnFormMode() As Boolean
        Get
            Return CvarClearOnFormMode
        End Get
        Set(ByVal Value As Boolean)
            CvarClearOnFormMode = Value
        End Set
    End Property

End Class
End Namespace
