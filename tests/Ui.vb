Imports System.Reflection
Imports Fresh.Windows.Controls

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Drives the program's controls as a user's keys and clicks would.</summary>
Public Module Ui
    ''' <summary>Types one character into a ModiText; True when the control let it through.</summary>
    Public Function Press(ByVal Box As ModiText, ByVal Ch As Char) As Boolean
        Dim Inner As TextBox = Box.Controls.OfType(Of TextBox)().First()
        Dim E As New KeyPressEventArgs(Ch)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Inner, New Object() {E})
        If Not E.Handled Then Inner.SelectedText = Ch
        Return Not E.Handled
    End Function

    Public Function Typed(ByVal Box As ModiText, ByVal Text As String) As String
        For Each Ch As Char In Text
            Press(Box, Ch)
        Next
        Return Box.Text
    End Function

    Public Function Find(Of T As Control)(ByVal Parent As Control, ByVal Name As String) As T
        Return DirectCast(Parent.Controls.Find(Name, True)(0), T)
    End Function
End Module

''' <summary>
''' Answers the message boxes that the program opens while it is in use: each one's text is kept
''' in Seen and the box is closed with Answer.
''' </summary>
Public Class Dialogs
    Implements IDisposable
    Public ReadOnly Seen As New List(Of String)
    Public Answer As DialogResult = DialogResult.Yes
    Private WithEvents Ticker As New Timer With {.Interval = 50}

    Public Sub New()
        Ticker.Start()
    End Sub

    Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        For Each Frm As System.Windows.Forms.Form In Application.OpenForms.Cast(Of System.Windows.Forms.Form)().ToList()
            Dim Text As String
            If Frm.GetType.Name = "MessageBoxForm" Then
                Text = CStr(Frm.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Frm))
            ElseIf TypeOf Frm Is Fresh.Garrage.FrmMsgBox Then
                Text = String.Join(" ", Frm.Controls.OfType(Of Label)().Select(Function(L) L.Text))
            Else
                Continue For
            End If
            If Frm.Visible Then
                Seen.Add(Text)
                Frm.DialogResult = Answer
            End If
        Next
    End Sub

    Public ReadOnly Property Last As String
        Get
            Return If(Seen.Count = 0, "", Seen(Seen.Count - 1))
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub
End Class
