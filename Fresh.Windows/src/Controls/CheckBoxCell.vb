Namespace Controls
''' <summary>
''' A grid check-box cell that reads a stored TrueValue or FalseValue, such as the text "True" or
''' "False", as ticked or not. Mono's DataGridViewCheckBoxCell draws and toggles only Boolean values.
''' </summary>
Public Class CheckBoxCell
    Inherits DataGridViewCheckBoxCell

    Protected Overrides Function GetValue(ByVal rowIndex As Integer) As Object
        Dim Stored As Object = MyBase.GetValue(rowIndex)
        If TrueValue IsNot Nothing AndAlso Object.Equals(Stored, TrueValue) Then Return True
        If FalseValue IsNot Nothing AndAlso Object.Equals(Stored, FalseValue) Then Return False
        Return Stored
    End Function

    ''' <summary>
    ''' The click belongs to the box that mouse down made current. Mono scrolls a partly shown row
    ''' into view before the button is let go, and then clicks the box that lies under the pointer.
    ''' </summary>
    Protected Overrides Sub OnContentClick(ByVal e As DataGridViewCellEventArgs)
        Dim Current As CheckBoxCell = TryCast(DataGridView.CurrentCell, CheckBoxCell)
        If Current Is Nothing OrElse Current Is Me Then MyBase.OnContentClick(e) Else Current.OnContentClick(e)
    End Sub
End Class
End Namespace
