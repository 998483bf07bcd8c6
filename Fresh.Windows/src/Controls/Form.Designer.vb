Namespace Controls
Partial Class Form
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Me.ErrProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.HelpProvider = New System.Windows.Forms.HelpProvider()
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ErrProvider
        '
        Me.ErrProvider.ContainerControl = Me
        '
        'HelpProvider
        '
        Me.HelpProvider.HelpNamespace = ""
        '
        'Form
        '
        Me.ClientSize = New System.Drawing.Size(292, 267)
        Me.Name = "Form"
        Me.HelpProvider.SetShowHelp(Me, True)
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents ErrProvider As System.Windows.Forms.ErrorProvider
    Public WithEvents HelpProvider As System.Windows.Forms.HelpProvider
End Class
End Namespace
