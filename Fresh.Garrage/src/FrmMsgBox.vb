''' <summary>
''' The program's message dialog: a text with an icon of the kind given and an OK button.
''' </summary>
Public Class FrmMsgBox
    Inherits System.Windows.Forms.Form

    Public Enum MsgBoxIcon
        Information
        Success
        Warning
        Critical
    End Enum

    ''' <summary>
    ''' Coloured text stands in for an icon image.
    ''' </summary>
    Private ReadOnly LblIcon As New Label With {.Dock = DockStyle.Left, .Width = 48, .Font = New Font("Tahoma", 20.0!, FontStyle.Bold), .TextAlign = ContentAlignment.MiddleCenter}
    Private ReadOnly LblText As New Label With {.Dock = DockStyle.Fill, .Font = New Font("Tahoma", 9.75!), .TextAlign = ContentAlignment.MiddleLeft}
    Private ReadOnly BtnOK As New Button With {.Text = "&OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}

    Public Sub New()
        ClientSize = New Size(340, 130)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        MaximizeBox = False
        MinimizeBox = False
        ' The last control added is docked first, so BtnOK spans the whole bottom, LblIcon takes
        ' the left of the rest, and LblText, added first, fills what remains.
        Controls.Add(LblText)
        Controls.Add(LblIcon)
        Controls.Add(BtnOK)
        AcceptButton = BtnOK
    End Sub

    ''' <summary>Shows Text modally under Title ("" gives the program's title); Buttons 1 is OK.</summary>
    Public Shared Function ShowMessage(ByVal Text As String, ByVal Title As String, ByVal Buttons As Integer, ByVal Icon As MsgBoxIcon) As DialogResult
        Using Frm As New FrmMsgBox
            ' A Title of Nothing also compares equal to "" in Visual Basic, so it too gives the
            ' program's title.
            Frm.Text = IIf(Title = "", My.Application.Info.Title, Title)
            Frm.LblText.Text = Text
            Select Case Icon
                ' Information is also what any value outside these four shows, since it falls to
                ' Case Else.
                Case MsgBoxIcon.Success
                    Frm.LblIcon.Text = ChrW(&H2713)
                    Frm.LblIcon.ForeColor = Color.Green
                Case MsgBoxIcon.Warning
                    Frm.LblIcon.Text = "!"
                    Frm.LblIcon.ForeColor = Color.DarkOrange
                Case MsgBoxIcon.Critical
                    Frm.LblIcon.Text = "X"
                    Frm.LblIcon.ForeColor = Color.Red
                Case Else
                    Frm.LblIcon.Text = "i"
                    Frm.LblIcon.ForeColor = Color.RoyalBlue
            End Select
            ' Gives OK from the button or Enter, or Cancel when closed from the title bar; Using
            ' disposes the form, which closing a modal dialog does not do.
            Return Frm.ShowDialog()
        End Using
    End Function
End Class
