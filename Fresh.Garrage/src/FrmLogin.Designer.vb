<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLogin
    Inherits Fresh.Windows.Controls.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLogin))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ItmLanguage = New System.Windows.Forms.ToolStripMenuItem
        Me.ItmEnglish = New System.Windows.Forms.ToolStripMenuItem
        Me.ItmMarathi = New System.Windows.Forms.ToolStripMenuItem
        Me.Cancel = New System.Windows.Forms.Button
        Me.OK = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.txtUserNm = New Fresh.Windows.Controls.ModiText
        Me.txtPassword = New Fresh.Windows.Controls.ModiText
        Me.UsernameLabel = New System.Windows.Forms.Label
        Me.PasswordLabel = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItmLanguage})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.UseWaitCursor = True
        '
        'ItmLanguage
        '
        Me.ItmLanguage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItmEnglish, Me.ItmMarathi})
        resources.ApplyResources(Me.ItmLanguage, "ItmLanguage")
        Me.ItmLanguage.Name = "ItmLanguage"
        '
        'ItmEnglish
        '
        resources.ApplyResources(Me.ItmEnglish, "ItmEnglish")
        Me.ItmEnglish.Name = "ItmEnglish"
        '
        'ItmMarathi
        '
        Me.ItmMarathi.Checked = True
        Me.ItmMarathi.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.ItmMarathi, "ItmMarathi")
        Me.ItmMarathi.Name = "ItmMarathi"
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.Cancel, "Cancel")
        Me.Cancel.Name = "Cancel"
        Me.HelpProvider.SetShowHelp(Me.Cancel, CType(resources.GetObject("Cancel.ShowHelp"), Boolean))
        '
        'OK
        '
        resources.ApplyResources(Me.OK, "OK")
        Me.OK.Name = "OK"
        Me.HelpProvider.SetShowHelp(Me.OK, CType(resources.GetObject("OK.ShowHelp"), Boolean))
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'txtUserNm
        '
        Me.txtUserNm.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUserNm.ButtonRequered = False
        Me.txtUserNm.ClearOnFormMode = True
        Me.txtUserNm.DataField = Nothing
        Me.txtUserNm.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.txtUserNm.DisableOnFormMode = True
        Me.txtUserNm.EnterKeyBehaviour = False
        resources.ApplyResources(Me.txtUserNm, "txtUserNm")
        Me.txtUserNm.IsCompulsory = True
        Me.txtUserNm.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.ENGLISH
        Me.txtUserNm.MaxLength = 0
        Me.txtUserNm.MultiLine = False
        Me.txtUserNm.Name = "txtUserNm"
        Me.txtUserNm.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtUserNm.Precesion = 0
        Me.HelpProvider.SetShowHelp(Me.txtUserNm, CType(resources.GetObject("txtUserNm.ShowHelp"), Boolean))
        Me.txtUserNm.SpaceAllowed = False
        Me.txtUserNm.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtUserNm.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.txtUserNm.TextReadOnly = False
        Me.txtUserNm.txtFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserNm.ValueField = ""
        Me.txtUserNm.ValueText = CType("0", Object)
        '
        'txtPassword
        '
        Me.txtPassword.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPassword.ButtonRequered = False
        Me.txtPassword.ClearOnFormMode = True
        Me.txtPassword.DataField = Nothing
        Me.txtPassword.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.txtPassword.DisableOnFormMode = True
        Me.txtPassword.EnterKeyBehaviour = False
        resources.ApplyResources(Me.txtPassword, "txtPassword")
        Me.txtPassword.IsCompulsory = True
        Me.txtPassword.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.ENGLISH
        Me.txtPassword.MaxLength = 0
        Me.txtPassword.MultiLine = False
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PassWordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Precesion = 0
        Me.HelpProvider.SetShowHelp(Me.txtPassword, CType(resources.GetObject("txtPassword.ShowHelp"), Boolean))
        Me.txtPassword.SpaceAllowed = False
        Me.txtPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtPassword.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.txtPassword.TextReadOnly = False
        Me.txtPassword.txtFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.ValueField = ""
        Me.txtPassword.ValueText = CType("0", Object)
        '
        'UsernameLabel
        '
        Me.UsernameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.UsernameLabel, "UsernameLabel")
        Me.UsernameLabel.Name = "UsernameLabel"
        Me.HelpProvider.SetShowHelp(Me.UsernameLabel, CType(resources.GetObject("UsernameLabel.ShowHelp"), Boolean))
        '
        'PasswordLabel
        '
        Me.PasswordLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.PasswordLabel, "PasswordLabel")
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.HelpProvider.SetShowHelp(Me.PasswordLabel, CType(resources.GetObject("PasswordLabel.ShowHelp"), Boolean))
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Name = "Label1"
        Me.HelpProvider.SetShowHelp(Me.Label1, CType(resources.GetObject("Label1.ShowHelp"), Boolean))
        '
        'FrmLogin
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.PasswordLabel)
        Me.Controls.Add(Me.UsernameLabel)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.txtUserNm)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.FormType = Fresh.Windows.Controls.Form.propFormType.ProcessForm
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLogin"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.TransparencyKey = System.Drawing.Color.White
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ItmLanguage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItmEnglish As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItmMarathi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtUserNm As Fresh.Windows.Controls.ModiText
    Friend WithEvents txtPassword As Fresh.Windows.Controls.ModiText
    Friend WithEvents UsernameLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
