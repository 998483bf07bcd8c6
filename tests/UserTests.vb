Imports System.Reflection
Imports Fresh.Garrage
Imports Fresh.Windows.Controls

''' <summary>Users, rights, password, firm details, registration and About, as FrmMDI opens them.</summary>
Public Class UserTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own instance, so this runs after every test. CloseAll comes first so the
    ''' windows a test left are gone before Mdi() is called for the next one.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
        Mdi()
    End Sub

    <Fact>
    Public Sub UserMasterAddsEditsBlocksAndDeletesUsers()
        ' Dialogs is created before the menu click so its timer is already polling when the save
        ' message opens. Answer stays Yes, which also confirms the delete prompt later.
        Using Dlg As New Dialogs
            Mdi().MnuU_UserMaster.PerformClick()
            Dim Frm As FrmUserMaster = Forms.FrmUserMaster
            Find(Of ModiText)(Frm, "TxtUserName").Text = "clerk"
            Find(Of ModiText)(Frm, "TxtPassward").Text = "pass1"
            Find(Of ModiText)(Frm, "TxtFullName").Text = "Clerk One"
            Find(Of Fresh.Windows.Controls.ComboBox)(Frm, "CmbRole").SelectedValue = 3
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            ' Last is empty when no box was caught, so this also fails if the save showed no
            ' message at all.
            Assert.Contains("Record saved", Dlg.Last)
            Assert.Equal(3, CInt(Value("SELECT RoleID FROM UserMaster WHERE UserName = 'clerk'")))
            ' A double click on the list's first row, current since the list loaded, opens that user.
            Find(Of Button)(Frm, "BtnNew").PerformClick()
            Find(Of TabControl)(Frm, "TabPartMaster").SelectedTab = Frm.TabSearch
            Dim List As DataGridView = Find(Of DataGridView)(Frm, "DgPartList")
            ' ClickCell takes the column, then the row, as the rights test shows by passing a
            ' column index before the row.
            ClickCell(List, 0, 0)
            ' An edit started here would take the second click.
            Assert.False(List.IsCurrentCellInEditMode)
            DoubleClick(List, 0)
            Assert.Equal("clerk", Find(Of ModiText)(Frm, "TxtUserName").Text)

            ' A blocked user is refused with the same message as an unknown one, so the login
            ' attempt below must fail after this save.
            Find(Of Fresh.Windows.Controls.CheckBox)(Frm, "ChkIsBlocked").Checked = True
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            LogIn("clerk", "pass1")
            Assert.Contains("Invalid user name", Dlg.Last)

            Find(Of Button)(Frm, "BtnDelete").PerformClick()
            ' Seen is searched here, not Last. The delete prompt is answered Yes by Dialogs, and
            ' later boxes may follow it.
            Assert.Contains(Dlg.Seen, Function(Text) Text.Contains("delete - clerk?"))
            Assert.Equal(0, Rows("SELECT * FROM UserMaster WHERE UserName = 'clerk'").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub RightsSavedForARoleDecideItsMenusAndRecordRights()
        Using Dlg As New Dialogs
            Mdi().MnuU_UserRights.PerformClick()
            Dim Frm As FrmUserRights = Forms.FrmUserRights
            ' The role list opens on the first role, and the grid holds one row per FormMaster row
            ' whatever role is chosen.
            Assert.Equal("Super Admin", Frm.CmbRole.Text)
            Assert.Equal(CInt(Value("SELECT COUNT(*) FROM FormMaster")), Frm.DgRights.Rows.Count)
            Frm.CmbRole.SelectedValue = 3
            ' The grid is bound to this DataTable. Writing its rows directly, as the loop below
            ' does, changes what Save stores without clicking each checkbox.
            Dim Rights As DataTable = DirectCast(Frm.DgRights.DataSource, DataTable)
            ' A click on the box of the partly shown bottom row ticks that row.
            Dim Bottom As Integer = Frm.DgRights.DisplayedRowCount(False)
            ' DisplayedRowCount(False) counts only wholly visible rows. Used as a zero-based
            ' index, Bottom is the row just below them: with rows 0 to 9 fully shown it is 10, the
            ' partly shown one.
            ClickCell(Frm.DgRights, Frm.DgRights.Columns("ViewRight").Index, Bottom)
            ' EditedFormattedValue reads the checkbox as shown, before the edit is committed. The
            ' row below staying unticked proves the click hit exactly one row.
            Assert.Equal(Of Object)(True, Frm.DgRights.Rows(Bottom).Cells("ViewRight").EditedFormattedValue)
            Assert.Equal(Of Object)(False, Frm.DgRights.Rows(Bottom + 1).Cells("ViewRight").EditedFormattedValue)
            For Each FormName As String In New String() {"FrmPartGroup", "FrmAccountLedger"}
                ' Select(...)(0) takes the first match and throws if the form name is absent from
                ' the table.
                Rights.Select("Form = '" & FormName & "'")(0)("ViewRight") = True
            Next
            Rights.Select("Form = 'FrmPartGroup'")(0)("AddRight") = True
            Frm.BtnSave.PerformClick()
            Assert.Contains("Record saved", Dlg.Last)
            ' The bottom row's view right reaches the database, so the clicked edit was committed
            ' by Save.
            Assert.True(CBool(Value("SELECT ViewRight FROM UserRights WHERE RoleID = 3 AND FormID = " & CStr(Rights.Rows(Bottom)("FormID")))))
            ' Three rows come from the bottom row and the two named forms. This needs the bottom
            ' row to be neither of those forms, and it shows rows with no right ticked are not
            ' stored.
            Assert.Equal(3, Rows("SELECT * FROM UserRights WHERE RoleID = 3").Rows.Count)
            ' The user is inserted straight into the table with role 3. The Finally block removes
            ' it and the role's rights so other tests see the starting data even after a failure.
            Exec("INSERT INTO UserMaster (UserID, UserName, Passward, FullName, RoleID, IsBlocked) VALUES (801, 'operator', 'op', 'Operator', 3, 0)")
            Try
                ' Logging in as this user means the menu states below reflect role 3's saved
                ' rights: view on two forms only.
                Dim Menu As FrmMDI = Mdi("operator", "op")
                Assert.True(Menu.mnuM_PartGroup.Enabled)
                Assert.True(Menu.mnuM_LedgerMaster.Enabled)
                Assert.False(Menu.mnuM_MakeModel.Enabled)
                Assert.False(Menu.MnuU_UserRights.Enabled)
                ' Only AddRight on the part group form was set, so DeleteRight there and AddRight
                ' on the unticked form come back False.
                Assert.True(MainModule.CheckRights(MainModule.GetUserRights("FrmPartGroup"), "AddRight", False))
                Assert.False(MainModule.CheckRights(MainModule.GetUserRights("FrmPartGroup"), "DeleteRight", False))
                Assert.False(MainModule.CheckRights(MainModule.GetUserRights("FrmMakeModel"), "AddRight", False))

                ' The ledger form opens because it has a view right. The save below is refused
                ' because it has no add right, and no row is written.
                Menu.mnuM_LedgerMaster.PerformClick()
                Dim Ledger As FrmAccountLedger = Forms.FrmAccountLedger
                Find(Of Fresh.Windows.Controls.ComboBox)(Ledger, "CmbLedgerGroup").SelectedValue = 1
                Find(Of ModiText)(Ledger, "TxtLedgerName").Text = "Refused"
                Find(Of System.Windows.Forms.ComboBox)(Ledger, "CmbDrCr").Text = "Debit"
                Find(Of ModiText)(Ledger, "TxtOpBal").Text = "0"
                Find(Of Button)(Ledger, "BtnSave").PerformClick()
                Assert.Contains("no rights", Dlg.Last)
                Assert.Equal(0, Rows("SELECT * FROM Ledger WHERE LedgerName = 'Refused'").Rows.Count)
            Finally
                ' Windows opened as the operator are closed before its account is deleted.
                CloseAll()
                Exec("DELETE FROM UserMaster WHERE UserID = 801")
                Exec("DELETE FROM UserRights WHERE RoleID = 3")
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ChangePasswordChecksTheOldOneAndTheNewOneTwice()
        Using Dlg As New Dialogs
            Mdi().MnuU_ChangePassward.PerformClick()
            Dim Frm As FrmChangePassward = Forms.FrmChangePassward
            Find(Of ModiText)(Frm, "TxtPassward").Text = "wrong"
            Find(Of ModiText)(Frm, "TxtNewPassward1").Text = "secret"
            Find(Of ModiText)(Frm, "TxtNewPassward2").Text = "secret"
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Contains("Old passward is wrong", Dlg.Last)
            Find(Of ModiText)(Frm, "TxtPassward").Text = "admin"
            ' Only the second copy changes, so the two new entries now differ while the old
            ' password is right.
            Find(Of ModiText)(Frm, "TxtNewPassward2").Text = "other"
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Contains("deffrent", Dlg.Last)
            Find(Of ModiText)(Frm, "TxtNewPassward2").Text = "secret"
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Contains("Changed Successfully", Dlg.Last)
            ' The change lands on UserID 1, the account Mdi() is logged in with.
            Assert.Equal("secret", Value("SELECT Passward FROM UserMaster WHERE UserID = 1"))

            ' A second change in the same run asks for the password set by the first.
            Mdi().MnuU_ChangePassward.PerformClick()
            Frm = Forms.FrmChangePassward
            Find(Of ModiText)(Frm, "TxtPassward").Text = "secret"
            Find(Of ModiText)(Frm, "TxtNewPassward1").Text = "admin"
            Find(Of ModiText)(Frm, "TxtNewPassward2").Text = "admin"
            Find(Of Button)(Frm, "BtnSave").PerformClick()
            Assert.Contains("Changed Successfully", Dlg.Last)
            Assert.Equal("admin", Value("SELECT Passward FROM UserMaster WHERE UserID = 1"))
        End Using
    End Sub

    <Fact>
    Public Sub F12ShowsAndSavesTheFirmDetails()
        Dim Menu As FrmMDI = Mdi()
        ' OnKeyDown is protected, so it is reached through reflection to act as an F12 press on
        ' the main window.
        Dim F12 As Action = Sub() GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Menu, New Object() {New KeyEventArgs(Keys.F12)})
        Try
            Using Dlg As New Dialogs
                ' The checks after F12() need this action to have run. That holds when F12 shows
                ' the form modally: the Dialogs timer still ticks inside the modal loop and queues
                ' the action with BeginInvoke.
                Dlg.OnShown(Of FrmFirmDetails)(Sub(Frm)
                                                    Assert.Equal("My Garage", Find(Of RichTextBox)(Frm, "txtCoName").Text)
                                                    Find(Of RichTextBox)(Frm, "txtCoName").Text = "Fresh Motors"
                                                    Find(Of ModiText)(Frm, "TxtTINNo").Text = "TIN-42"
                                                    Find(Of Button)(Frm, "BtnOK").PerformClick()
                                                End Sub)
                F12()
                Assert.Equal("TIN-42", Value("SELECT TINNo FROM FirmDetails"))
                ' The main window's title is rebuilt from the saved firm name.
                Assert.Equal("Garage Plus - Fresh Motors", Menu.Text)
            End Using
            ' The next F12 shows what was saved, and saving it again keeps it.
            Using Dlg As New Dialogs
                ' Shown is set inside the action and read only after F12() has returned.
                Dim Shown As String = ""
                Dlg.OnShown(Of FrmFirmDetails)(Sub(Frm)
                                                    Shown = Find(Of RichTextBox)(Frm, "txtCoName").Text
                                                    Find(Of Button)(Frm, "BtnOK").PerformClick()
                                                End Sub)
                F12()
                Assert.Equal("Fresh Motors", Shown)
                Assert.Equal("Fresh Motors", Value("SELECT FirmName FROM FirmDetails"))
            End Using
        Finally
            ' The Finally block restores the firm row, reloads it and resets the title by hand, so
            ' later tests see the starting values even when an assertion failed.
            Exec("UPDATE FirmDetails SET FirmName = 'My Garage', TINNo = ''")
            MainModule.LoadFirmDetails()
            Menu.Text = "Garage Plus - My Garage"
        End Try
    End Sub

    <Fact>
    Public Sub RegisterSoftwareShowsTheSerialAndRefusesAKey()
        Using Dlg As New Dialogs
            Dim Serial As String = ""
            ' Actions are keyed by form type, so each registration window is answered whichever
            ' one opens it. Closing them lets the menu click return.
            Dlg.OnShown(Of FrmWebReg)(Sub(Frm)
                                          Serial = Frm.TxtSerial.Text
                                          Frm.BtnRegister.PerformClick()
                                          Frm.Close()
                                      End Sub)
            Dlg.OnShown(Of FrmRegister)(Sub(Frm)
                                            Frm.TxtRegkey.Text = "1234-5678"
                                            Frm.BtnRegister.PerformClick()
                                            Frm.Close()
                                        End Sub)
            Mdi().MnuT_RegisterSoftware.PerformClick()
            ' The NotEqual check keeps this comparison from passing when both sides are empty.
            Assert.Equal(New MyLck.MyLckClass().ShowSrl(), Serial)
            Assert.NotEqual("", Serial)
            ' The refused key leaves this message as the last box caught, and nothing is written
            ' to RegisterMaster.
            Assert.Contains("Valid Registration Key", Dlg.Last)
            Assert.Equal(0, Rows("SELECT * FROM RegisterMaster").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramsNameAndVersion()
        Using Dlg As New Dialogs
            Dim Shown As String = ""
            Dlg.OnShown(Of AboutBox1)(Sub(Frm)
                                          ' Title and version label are joined so both can be
                                          ' checked once the box is closed.
                                          Shown = Frm.Text & " / " & Frm.LabelVersion.Text
                                          Frm.Close()
                                      End Sub)
            Mdi().AboutToolStripMenuItem.PerformClick()
            ' The box names the running program, which here is the test runner.
            Dim Runner As System.Reflection.AssemblyName = System.Reflection.Assembly.GetEntryAssembly().GetName()
            Assert.StartsWith("About ", Shown)
            Assert.EndsWith(" / Version " & Runner.Version.ToString, Shown)
        End Using
    End Sub

    <Fact>
    Public Sub LogOffClosesTheWindowsAndLogsInAgain()
        Using Dlg As New Dialogs
            Dim Menu As FrmMDI = Mdi()
            ' Opening a child window first gives LogOff something to close.
            Menu.mnuM_PartGroup.PerformClick()
            ' The login form that LogOff opens is answered with the administrator's account.
            Dlg.OnShown(Of FrmLogin)(Sub(Frm)
                                         Find(Of ModiText)(Frm, "txtUserNm").Text = "Admin"
                                         Find(Of ModiText)(Frm, "txtPassword").Text = "admin"
                                         Find(Of Button)(Frm, "OK").PerformClick()
                                     End Sub)
            Menu.MnuU_LogOff.PerformClick()
            Assert.Contains("User Changed", Dlg.Last)
            Assert.Empty(Menu.MdiChildren)
            ' The menu is enabled again, so the rights were reloaded for the new login.
            Assert.True(Menu.mnuM_PartGroup.Enabled)
        End Using
    End Sub
End Class
