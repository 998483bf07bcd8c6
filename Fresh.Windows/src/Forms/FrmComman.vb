' Base data-entry form with New, Modify, Delete, Save and Exit buttons. Each handler first moves
' focus to txt; New and Modify then switch the buttons into editing state. The action buttons call
' an overridable hook that derived forms fill in, and the base hooks do nothing. ClickButton runs
' the same handlers from code.
Namespace Forms
Public Class FrmComman

    Public Overridable Sub AddNew()

    End Sub
    Public Overridable Sub EditRecord()
    End Sub
    Public Overridable Sub DeleteRecord()

    End Sub
    Public Overridable Sub SaveRecord()

    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ' Moving focus first makes whichever control was being edited lose focus before the hook
        ' runs.
        txt.Focus()
        btnNew.Enabled = False
        btnSave.Enabled = True
        btnDelete.Enabled = False
        AddNew()
    End Sub
    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txt.Focus()
        btnNew.Enabled = False
        btnSave.Enabled = True
        btnDelete.Enabled = False
        EditRecord()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        txt.Focus()
        DeleteRecord()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        txt.Focus()
        SaveRecord()
    End Sub
    Public Enum TButton
        [New]
        Modify
        Delete
        Save
    End Enum
    ''' <summary>
    ''' Calls the handlers directly, so it runs even when the matching button is disabled, for
    ''' example ClickButton(TButton.New) after New has been greyed out.
    ''' </summary>
    Public Sub ClickButton(ByVal bValue As TButton)
        Dim EvntArgs As New EventArgs
        Select Case bValue
            Case TButton.New
                btnNew_Click(btnNew, EvntArgs)
            Case TButton.Modify
                btnModify_Click(Nothing, EvntArgs)
            Case TButton.Delete
                btnDelete_Click(btnDelete, EvntArgs)
            Case TButton.Save
                btnSave_Click(btnSave, EvntArgs)
        End Select
    End Sub

    Private Sub FrmComman_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        txt.Focus()
        Me.Close()
    End Sub

End Class
End Namespace
