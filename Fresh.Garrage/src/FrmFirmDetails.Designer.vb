<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFirmDetails
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container
        Me.BtnOK = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtAddress = New Fresh.Windows.Controls.ModiText
        Me.TxtContactPerson = New Fresh.Windows.Controls.ModiText
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtPhoneNo = New Fresh.Windows.Controls.ModiText
        Me.TxtMobileNo = New Fresh.Windows.Controls.ModiText
        Me.TxtTINNo = New Fresh.Windows.Controls.ModiText
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtCoName = New System.Windows.Forms.RichTextBox
        Me.PopUpMnu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuFont = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuForecolor = New System.Windows.Forms.ToolStripMenuItem
        Me.FontDialog = New System.Windows.Forms.FontDialog
        Me.ColorDialog = New System.Windows.Forms.ColorDialog
        Me.PopUpMnu.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnOK
        '
        Me.BtnOK.Location = New System.Drawing.Point(224, 322)
        Me.BtnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(129, 33)
        Me.BtnOK.TabIndex = 6
        Me.BtnOK.Text = "Save & Continue"
        Me.BtnOK.UseMnemonic = False
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Firm Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Address"
        '
        'TxtAddress
        '
        Me.TxtAddress.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAddress.ButtonRequered = False
        Me.TxtAddress.ClearOnFormMode = True
        Me.TxtAddress.DataField = ""
        Me.TxtAddress.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtAddress.DisableOnFormMode = True
        Me.TxtAddress.EnterKeyBehaviour = False
        Me.TxtAddress.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAddress.IsCompulsory = True
        Me.TxtAddress.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtAddress.Location = New System.Drawing.Point(109, 89)
        Me.TxtAddress.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtAddress.MaxLength = 0
        Me.TxtAddress.MultiLine = True
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtAddress.Precesion = 0
        Me.TxtAddress.Size = New System.Drawing.Size(397, 79)
        Me.TxtAddress.SpaceAllowed = True
        Me.TxtAddress.TabIndex = 1
        Me.TxtAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtAddress.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtAddress.TextReadOnly = False
        Me.TxtAddress.txtFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAddress.ValueField = ""
        Me.TxtAddress.ValueText = Nothing
        '
        'TxtContactPerson
        '
        Me.TxtContactPerson.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtContactPerson.ButtonRequered = False
        Me.TxtContactPerson.ClearOnFormMode = True
        Me.TxtContactPerson.DataField = ""
        Me.TxtContactPerson.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtContactPerson.DisableOnFormMode = True
        Me.TxtContactPerson.EnterKeyBehaviour = False
        Me.TxtContactPerson.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtContactPerson.IsCompulsory = True
        Me.TxtContactPerson.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtContactPerson.Location = New System.Drawing.Point(109, 175)
        Me.TxtContactPerson.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtContactPerson.MaxLength = 0
        Me.TxtContactPerson.MultiLine = False
        Me.TxtContactPerson.Name = "TxtContactPerson"
        Me.TxtContactPerson.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtContactPerson.Precesion = 0
        Me.TxtContactPerson.Size = New System.Drawing.Size(397, 23)
        Me.TxtContactPerson.SpaceAllowed = True
        Me.TxtContactPerson.TabIndex = 2
        Me.TxtContactPerson.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtContactPerson.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtContactPerson.TextReadOnly = False
        Me.TxtContactPerson.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtContactPerson.ValueField = ""
        Me.TxtContactPerson.ValueText = Nothing
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 179)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Contact Person"
        '
        'TxtPhoneNo
        '
        Me.TxtPhoneNo.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPhoneNo.ButtonRequered = False
        Me.TxtPhoneNo.ClearOnFormMode = True
        Me.TxtPhoneNo.DataField = ""
        Me.TxtPhoneNo.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtPhoneNo.DisableOnFormMode = True
        Me.TxtPhoneNo.EnterKeyBehaviour = False
        Me.TxtPhoneNo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPhoneNo.IsCompulsory = True
        Me.TxtPhoneNo.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtPhoneNo.Location = New System.Drawing.Point(109, 209)
        Me.TxtPhoneNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtPhoneNo.MaxLength = 0
        Me.TxtPhoneNo.MultiLine = False
        Me.TxtPhoneNo.Name = "TxtPhoneNo"
        Me.TxtPhoneNo.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtPhoneNo.Precesion = 0
        Me.TxtPhoneNo.Size = New System.Drawing.Size(204, 23)
        Me.TxtPhoneNo.SpaceAllowed = True
        Me.TxtPhoneNo.TabIndex = 3
        Me.TxtPhoneNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtPhoneNo.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtPhoneNo.TextReadOnly = False
        Me.TxtPhoneNo.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPhoneNo.ValueField = ""
        Me.TxtPhoneNo.ValueText = Nothing
        '
        'TxtMobileNo
        '
        Me.TxtMobileNo.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMobileNo.ButtonRequered = False
        Me.TxtMobileNo.ClearOnFormMode = True
        Me.TxtMobileNo.DataField = ""
        Me.TxtMobileNo.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtMobileNo.DisableOnFormMode = True
        Me.TxtMobileNo.EnterKeyBehaviour = False
        Me.TxtMobileNo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMobileNo.IsCompulsory = True
        Me.TxtMobileNo.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtMobileNo.Location = New System.Drawing.Point(109, 244)
        Me.TxtMobileNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtMobileNo.MaxLength = 0
        Me.TxtMobileNo.MultiLine = False
        Me.TxtMobileNo.Name = "TxtMobileNo"
        Me.TxtMobileNo.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtMobileNo.Precesion = 0
        Me.TxtMobileNo.Size = New System.Drawing.Size(204, 23)
        Me.TxtMobileNo.SpaceAllowed = True
        Me.TxtMobileNo.TabIndex = 4
        Me.TxtMobileNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtMobileNo.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtMobileNo.TextReadOnly = False
        Me.TxtMobileNo.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMobileNo.ValueField = ""
        Me.TxtMobileNo.ValueText = Nothing
        '
        'TxtTINNo
        '
        Me.TxtTINNo.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTINNo.ButtonRequered = False
        Me.TxtTINNo.ClearOnFormMode = True
        Me.TxtTINNo.DataField = ""
        Me.TxtTINNo.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtTINNo.DisableOnFormMode = True
        Me.TxtTINNo.EnterKeyBehaviour = False
        Me.TxtTINNo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTINNo.IsCompulsory = True
        Me.TxtTINNo.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtTINNo.Location = New System.Drawing.Point(109, 278)
        Me.TxtTINNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtTINNo.MaxLength = 0
        Me.TxtTINNo.MultiLine = False
        Me.TxtTINNo.Name = "TxtTINNo"
        Me.TxtTINNo.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtTINNo.Precesion = 0
        Me.TxtTINNo.Size = New System.Drawing.Size(204, 23)
        Me.TxtTINNo.SpaceAllowed = True
        Me.TxtTINNo.TabIndex = 5
        Me.TxtTINNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtTINNo.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtTINNo.TextReadOnly = False
        Me.TxtTINNo.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTINNo.ValueField = ""
        Me.TxtTINNo.ValueText = Nothing
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 213)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Phone No"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 248)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Mobile No"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 282)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 16)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "TIN No"
        '
        'txtCoName
        '
        Me.txtCoName.ContextMenuStrip = Me.PopUpMnu
        Me.txtCoName.Location = New System.Drawing.Point(109, 8)
        Me.txtCoName.Name = "txtCoName"
        Me.txtCoName.Size = New System.Drawing.Size(547, 52)
        Me.txtCoName.TabIndex = 7
        Me.txtCoName.Text = ""
        '
        'PopUpMnu
        '
        Me.PopUpMnu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFont, Me.mnuForecolor})
        Me.PopUpMnu.Name = "PopUpMnu"
        Me.PopUpMnu.Size = New System.Drawing.Size(136, 48)
        '
        'mnuFont
        '
        Me.mnuFont.Name = "mnuFont"
        Me.mnuFont.Size = New System.Drawing.Size(135, 22)
        Me.mnuFont.Text = "Font"
        '
        'mnuForecolor
        '
        Me.mnuForecolor.Name = "mnuForecolor"
        Me.mnuForecolor.Size = New System.Drawing.Size(135, 22)
        Me.mnuForecolor.Text = "Fore Color"
        '
        'FontDialog
        '
        Me.FontDialog.FontMustExist = True
        Me.FontDialog.ShowColor = True
        Me.FontDialog.ShowEffects = False
        '
        'FrmFirmDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(668, 414)
        Me.Controls.Add(Me.txtCoName)
        Me.Controls.Add(Me.TxtAddress)
        Me.Controls.Add(Me.TxtTINNo)
        Me.Controls.Add(Me.TxtMobileNo)
        Me.Controls.Add(Me.TxtPhoneNo)
        Me.Controls.Add(Me.TxtContactPerson)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BtnOK)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmFirmDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Wel-Come"
        Me.PopUpMnu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtAddress As Fresh.Windows.Controls.ModiText
    Friend WithEvents TxtContactPerson As Fresh.Windows.Controls.ModiText
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtPhoneNo As Fresh.Windows.Controls.ModiText
    Friend WithEvents TxtMobileNo As Fresh.Windows.Controls.ModiText
    Friend WithEvents TxtTINNo As Fresh.Windows.Controls.ModiText
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtCoName As System.Windows.Forms.RichTextBox
    Friend WithEvents FontDialog As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents PopUpMnu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuFont As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuForecolor As System.Windows.Forms.ToolStripMenuItem
End Class
