' A RadioButton subclass that adds data-binding and form-mode settings. DataField,
' DisableOnFormMode, ClearOnFormMode, IsCompulsory and DataValue are only stored in fields, and
' nothing in this class reads them.
Imports System.ComponentModel

Namespace Controls
Public Class OptionButton
    Inherits RadioButton

    Dim CverDataField As String
    Dim CverDisableOnFormMode As Boolean = True
    Dim mvarClearOnFormMode As Boolean = True
    Dim CvarIsCompulsory As Boolean
    Dim mvarDataValue As String
    <Bindable(False), Category("Fresh"), Description("Biandable field name of table")> Public Property DataField() As String
        Get
            Return CverDataField
        End Get
        Set(ByVal value As String)
            CverDataField = value
        End Set
    End Property
    <Bindable(False), Category("Fresh"), Description("Enable/Disable control depend on Form Mode.")> Public Property DisableOnFormMode() As Boolean
        Get
            Return CverDisableOnFormMode
        End Get
        Set(ByVal value As Boolean)
            CverDisableOnFormMode = value
        End Set
    End Property
    <Bindable(False), Category("Fresh"), Description("Clear this control depend on Form Mode.")> Public Property ClearOnFormMode() As Boolean
        Get
            Return mvarClearOnFormMode
        End Get
        Set(ByVal value As Boolean)
            mvarClearOnFormMode = value
        End Set
    End Property
    'Functional Properties
    <Bindable(False), Category("Fresh"), Description("Indicates weather data filling is complsory.")> Public Property IsCompulsory() As Boolean
        Get
            Return CvarIsCompulsory
        End Get
        Set(ByVal value As Boolean)
            CvarIsCompulsory = value
        End Set
    End Property
    ''' <summary>
    ''' DataValue holds the value linked to this option, and it is kept separate from Text and
    ''' Checked.
    ''' </summary>
    <Bindable(False), Category("Fresh"), Description("Value Save To Database")> Public Property DataValue() As String
        Get
            Return mvarDataValue
        End Get
        Set(ByVal value As String)
            mvarDataValue = value
        End Set
    End Property
End Class
End Namespace
