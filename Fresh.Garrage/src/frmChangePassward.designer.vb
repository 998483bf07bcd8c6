<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmChangePassward
    Inherits Fresh.Windows.Controls.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.PnlPassward = New System.Windows.Forms.Panel
        Me.TxtNewPassward2 = New Fresh.Windows.Controls.ModiText
        Me.TxtNewPassward1 = New Fresh.Windows.Controls.ModiText
        Me.TxtPassward = New Fresh.Windows.Controls.ModiText
        Me.TxtUserName = New Fresh.Windows.Controls.ModiText
        Me.BtnExit = New System.Windows.Forms.Button
        Me.BtnSave = New System.Windows.Forms.Button
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox.SuspendLayout()
        Me.PnlPassward.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox
        '
        Me.GroupBox.Controls.Add(Me.Label4)
        Me.GroupBox.Controls.Add(Me.Label3)
        Me.GroupBox.Controls.Add(Me.Label1)
        Me.GroupBox.Controls.Add(Me.Label2)
        Me.GroupBox.Controls.Add(Me.Label7)
        Me.GroupBox.Controls.Add(Me.PnlPassward)
        Me.GroupBox.Location = New System.Drawing.Point(13, 2)
        Me.GroupBox.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox.Name = "GroupBox"
        Me.GroupBox.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox.Size = New System.Drawing.Size(395, 231)
        Me.GroupBox.TabIndex = 0
        Me.GroupBox.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(17, 188)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 16)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "New Password"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 172)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 16)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "* Re-Enter"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 123)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 16)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "* New Password"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 75)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 16)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "* Old Password"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(17, 28)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "User Name"
        '
        'PnlPassward
        '
        Me.PnlPassward.Controls.Add(Me.TxtNewPassward2)
        Me.PnlPassward.Controls.Add(Me.TxtNewPassward1)
        Me.PnlPassward.Controls.Add(Me.TxtPassward)
        Me.PnlPassward.Controls.Add(Me.TxtUserName)
        Me.PnlPassward.Location = New System.Drawing.Point(122, 23)
        Me.PnlPassward.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlPassward.Name = "PnlPassward"
        Me.PnlPassward.Size = New System.Drawing.Size(271, 203)
        Me.PnlPassward.TabIndex = 0
        '
        'TxtNewPassward2
        '
        Me.TxtNewPassward2.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNewPassward2.ButtonRequered = False
        Me.TxtNewPassward2.ClearOnFormMode = True
        Me.TxtNewPassward2.DataField = "Passward"
        Me.TxtNewPassward2.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtNewPassward2.DisableOnFormMode = True
        Me.TxtNewPassward2.EnterKeyBehaviour = False
        Me.TxtNewPassward2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNewPassward2.IsCompulsory = True
        Me.TxtNewPassward2.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtNewPassward2.Location = New System.Drawing.Point(4, 149)
        Me.TxtNewPassward2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtNewPassward2.MaxLength = 0
        Me.TxtNewPassward2.MultiLine = False
        Me.TxtNewPassward2.Name = "TxtNewPassward2"
        Me.TxtNewPassward2.PassWordChar = "*"
        Me.TxtNewPassward2.Precesion = 0
        Me.TxtNewPassward2.Size = New System.Drawing.Size(235, 23)
        Me.TxtNewPassward2.SpaceAllowed = False
        Me.TxtNewPassward2.TabIndex = 3
        Me.TxtNewPassward2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtNewPassward2.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtNewPassward2.TextReadOnly = False
        Me.TxtNewPassward2.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNewPassward2.ValueField = ""
        Me.TxtNewPassward2.ValueText = Nothing
        '
        'TxtNewPassward1
        '
        Me.TxtNewPassward1.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNewPassward1.ButtonRequered = False
        Me.TxtNewPassward1.ClearOnFormMode = True
        Me.TxtNewPassward1.DataField = ""
        Me.TxtNewPassward1.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtNewPassward1.DisableOnFormMode = True
        Me.TxtNewPassward1.EnterKeyBehaviour = False
        Me.TxtNewPassward1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNewPassward1.IsCompulsory = True
        Me.TxtNewPassward1.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtNewPassward1.Location = New System.Drawing.Point(4, 100)
        Me.TxtNewPassward1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtNewPassward1.MaxLength = 0
        Me.TxtNewPassward1.MultiLine = False
        Me.TxtNewPassward1.Name = "TxtNewPassward1"
        Me.TxtNewPassward1.PassWordChar = "*"
        Me.TxtNewPassward1.Precesion = 0
        Me.TxtNewPassward1.Size = New System.Drawing.Size(235, 23)
        Me.TxtNewPassward1.SpaceAllowed = False
        Me.TxtNewPassward1.TabIndex = 2
        Me.TxtNewPassward1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtNewPassward1.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtNewPassward1.TextReadOnly = False
        Me.TxtNewPassward1.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNewPassward1.ValueField = ""
        Me.TxtNewPassward1.ValueText = Nothing
        '
        'TxtPassward
        '
        Me.TxtPassward.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPassward.ButtonRequered = False
        Me.TxtPassward.ClearOnFormMode = True
        Me.TxtPassward.DataField = ""
        Me.TxtPassward.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtPassward.DisableOnFormMode = True
        Me.TxtPassward.EnterKeyBehaviour = False
        Me.TxtPassward.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPassward.IsCompulsory = True
        Me.TxtPassward.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtPassward.Location = New System.Drawing.Point(4, 52)
        Me.TxtPassward.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtPassward.MaxLength = 0
        Me.TxtPassward.MultiLine = False
        Me.TxtPassward.Name = "TxtPassward"
        Me.TxtPassward.PassWordChar = "*"
        Me.TxtPassward.Precesion = 0
        Me.TxtPassward.Size = New System.Drawing.Size(235, 23)
        Me.TxtPassward.SpaceAllowed = False
        Me.TxtPassward.TabIndex = 1
        Me.TxtPassward.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtPassward.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtPassward.TextReadOnly = False
        Me.TxtPassward.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPassward.ValueField = ""
        Me.TxtPassward.ValueText = Nothing
        '
        'TxtUserName
        '
        Me.TxtUserName.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtUserName.ButtonRequered = False
        Me.TxtUserName.ClearOnFormMode = True
        Me.TxtUserName.DataField = ""
        Me.TxtUserName.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtUserName.DisableOnFormMode = True
        Me.TxtUserName.EnterKeyBehaviour = False
        Me.TxtUserName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUserName.IsCompulsory = False
        Me.TxtUserName.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtUserName.Location = New System.Drawing.Point(4, 5)
        Me.TxtUserName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtUserName.MaxLength = 0
        Me.TxtUserName.MultiLine = False
        Me.TxtUserName.Name = "TxtUserName"
        Me.TxtUserName.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtUserName.Precesion = 0
        Me.TxtUserName.Size = New System.Drawing.Size(235, 23)
        Me.TxtUserName.SpaceAllowed = False
        Me.TxtUserName.TabIndex = 0
        Me.TxtUserName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtUserName.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtUserName.TextReadOnly = True
        Me.TxtUserName.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUserName.ValueField = "UserID"
        Me.TxtUserName.ValueText = Nothing
        '
        'BtnExit
        '
        Me.BtnExit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.Location = New System.Drawing.Point(237, 254)
        Me.BtnExit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(71, 33)
        Me.BtnExit.TabIndex = 21
        Me.BtnExit.Text = "E&xit"
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Location = New System.Drawing.Point(103, 254)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(71, 33)
        Me.BtnSave.TabIndex = 20
        Me.BtnSave.Text = "&Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'FrmChangePassward
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(423, 312)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.GroupBox)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmChangePassward"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Change Passward"
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox.ResumeLayout(False)
        Me.GroupBox.PerformLayout()
        Me.PnlPassward.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents PnlPassward As System.Windows.Forms.Panel
    Friend WithEvents TxtNewPassward1 As Fresh.Windows.Controls.ModiText
    Friend WithEvents TxtPassward As Fresh.Windows.Controls.ModiText
    Friend WithEvents TxtUserName As Fresh.Windows.Controls.ModiText
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtNewPassward2 As Fresh.Windows.Controls.ModiText
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
End Class
