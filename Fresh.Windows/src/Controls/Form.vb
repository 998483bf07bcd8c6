' Base form that records a form type and a data-entry mode, and points its help provider at a help
' file. A report form is kept in idle mode: choosing that type resets the mode, and later mode
' changes are refused with a message.
Imports System.ComponentModel
Namespace Controls
Public Class Form

    Public Sub New(ByVal Container As IContainer)
        MyClass.New()
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Enum propFormType
        DataEntryForm
        ProcessForm
        SearchForm
        ReportForm
    End Enum
    Enum propFormMode
        IdelMode
        AddMode
        EditMode
    End Enum
    Private fvarFormType As propFormType = propFormType.DataEntryForm
    Private fvarFormMode As propFormMode = propFormMode.IdelMode

    Public Property FormType() As propFormType
        Get
            Return fvarFormType
        End Get
        Set(ByVal Value As propFormType)
            ' The mode is reset before the type is stored, so switching an edit-mode form to
            ' ReportForm leaves it in IdelMode.
            If Value = propFormType.ReportForm Then fvarFormMode = propFormMode.IdelMode
            fvarFormType = Value
        End Set
    End Property

    Public Property FormMode() As propFormMode
        Get
            Return fvarFormMode
        End Get
        Set(ByVal Value As propFormMode)
            If fvarFormType = propFormType.ReportForm Then
                MsgBox("Report form will only idel mode")
            Else
                fvarFormMode = Value
                Select Case fvarFormMode


                End Select
            End If
        End Set
    End Property

    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The help file is looked up in a Help folder beside the running executable.
        HelpProvider.HelpNamespace = Application.StartupPath & "\Help\GaragePlus.chm"
    End Sub
End Class
End Namespace
