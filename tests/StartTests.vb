Imports Fresh.Garrage
Imports Fresh.Windows.Controls

''' <summary>The start: login, FrmMDI with its menus, rights and the module's helpers.</summary>
Public Class StartTests
    <Fact>
    Public Sub LoginRefusesEmptyFieldsUnknownUsersAndWrongPasswords()
        Using Dlg As New Dialogs
            ' The flag is reset first, so a True left by an earlier login can't make the final
            ' assert pass.
            FrmLogin.blnLoginSuccessfull = False
            Dim Frm As FrmLogin = LogIn("Admin", "")
            Assert.Contains("comlpulsory", Dlg.Last)
            ' Besides the message, the empty password box gets an ErrorProvider error.
            Assert.NotEqual("", Frm.ErrProvider.GetError(Find(Of ModiText)(Frm, "txtPassword")))
            ' Each refusal is checked only through the text of the last dialog shown.
            LogIn("Nobody", "admin")
            Assert.Contains("Invalid user name", Dlg.Last)
            LogIn("Admin", "wrong")
            Assert.Contains("Invalid password", Dlg.Last)
            Assert.False(FrmLogin.blnLoginSuccessfull)
        End Using
    End Sub

    <Fact>
    Public Sub LoginOpensTheMainWindowWithTheFirmAndTheRolesMenus()
        Using Dlg As New Dialogs
            ' Firm details are loaded before login, so the main window's caption can end with the
            ' firm name.
            MainModule.LoadFirmDetails()
            ' A user name typed in lower case still logs in as user 1, shown as Admin.
            Dim Frm As FrmLogin = LogIn("admin", "ADMIN")
            Assert.True(FrmLogin.blnLoginSuccessfull)
            Assert.Equal(DialogResult.OK, Frm.DialogResult)
            Assert.Equal(1, CInt(MainModule.UserDetails("UserID")))
            Dim Mdi As FrmMDI = Forms.FrmMDI
            Mdi.Show()
            Assert.Equal("Garage Plus - My Garage", Mdi.Text)
            Assert.Equal("Admin", Mdi.SLblUserName.Text)
            Assert.True(Mdi.mnuM_PartGroup.Enabled)
            Assert.True(Mdi.MnuU_UserRights.Enabled)
            Assert.Empty(Dlg.Seen)
            ' The shown main window is cleared so that a later test doesn't reuse it.
            Forms.FrmMDI = Nothing
        End Using
    End Sub
    <Fact>
    Public Sub CloseAllAsksThenClosesEveryChild()
        Using Dlg As New Dialogs
            Dim Menu As FrmMDI = Mdi()
            Menu.mnuM_PartGroup.PerformClick()
            Menu.mnuM_WorkType.PerformClick()
            ' Answering No shows the count of open windows and leaves both children. Answering Yes
            ' then closes them all.
            Dlg.Answer = DialogResult.No
            Menu.mnuW_CloseAll.PerformClick()
            Assert.Contains("You have 2 Form(s) open", Dlg.Last)
            Assert.Equal(2, Menu.MdiChildren.Length)
            Dlg.Answer = DialogResult.Yes
            Menu.mnuW_CloseAll.PerformClick()
            Assert.Empty(Menu.MdiChildren)
        End Using
    End Sub
End Class
