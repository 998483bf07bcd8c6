' Main MDI window that hosts every other screen and limits its menus to what the signed-in user's
' role allows. On load and after each log-off, HideMenu first hides and disables every untagged
' menu entry, and ShowUserMenu then switches back on the entries listed for the role in
' UserRights. This order matters because ShowUserMenu only ever turns items on. Each menu handler
' makes a form's default instance a child of this window and shows it, and the log-off and
' close-all handlers close those children again.
Imports Fresh.Windows.Controls

Public Class FrmMDI

    Private Sub FrmMDI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' YearDetails and the firm name shown in the caption must be available before any child
        ' form opens.
        YearDetails = GetYearDetails()
        Me.Text = "Garage Plus - " & FirmDetails("FirmName")
        ' Hiding everything before ShowUserMenu runs means entries the role has no right to stay
        ' hidden, including ones a previous user could see.
        HideMenu(MenuStrip)
        ShowUserMenu(MenuStrip)
        ' When the demo limit is over, only the registration dialog is offered, and End then stops
        ' the whole application whatever that dialog returns.
        If ClsConnection.DemoLimitIsover Then
            MsgBox("Your demo limit is expired, So please purchase this product!" & vbCrLf & _
                "For more information contact us to : +00-5550100000, Email : sales@vendor.example", MsgBoxStyle.Information, "Demo Limit Expired")
            FrmWebReg.ShowDialog()
            End
        End If
    End Sub

#Region "Window Menu Events"
    Private Sub mnuW_Cascade_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuW_Cascade.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub
    Private Sub mnuW_CloseAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuW_CloseAll.Click
        ' The warning is shown only when children are open, and answering No leaves all of them
        ' open.
        If Me.MdiChildren.GetLength(0) > 0 Then
            If MsgBox("You have " & Me.MdiChildren.GetLength(0) & " Form(s) open." & vbCrLf & _
                "Make sure that all opened forms data is saved" & vbCrLf & vbCrLf & _
                "Are you sure?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        ' Every MDI child is assumed to be a Fresh.Windows.Controls.Form, because the loop
        ' variable is typed that way.
        For Each MdiChildFrm As Fresh.Windows.Controls.Form In Me.MdiChildren
            MdiChildFrm.Close()
        Next
    End Sub
#End Region

#Region "Master Menu Events"
    Private Sub mnuM_PartGroup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuM_PartGroup.Click
        ' Each handler below reuses the form's VB default instance, so a second click shows the
        ' same window again, and a closed one is recreated on next access.
        FrmPartGroup.MdiParent = Me
        FrmPartGroup.Show()
    End Sub
    Private Sub mnuM_MakeModel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuM_MakeModel.Click
        FrmMakeModel.MdiParent = Me
        FrmMakeModel.Show()
    End Sub
    Private Sub mnuM_PartMaster_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuM_PartMaster.Click
        FrmPartMaster.MdiParent = Me
        FrmPartMaster.Show()
    End Sub
    Private Sub mnuM_LedgerMaster_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuM_LedgerMaster.Click
        FrmAccountLedger.MdiParent = Me
        FrmAccountLedger.Show()
    End Sub
    Private Sub mnuM_DesignationMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuM_DesignationMaster.Click
        FrmDesignation.MdiParent = Me
        FrmDesignation.Show()
    End Sub
    Private Sub mnuM_EmployeeMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuM_EmployeeMaster.Click
        FrmEmployeeMaster.MdiParent = Me
        FrmEmployeeMaster.Show()
    End Sub
    Private Sub mnuM_WorkType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuM_WorkType.Click
        FrmWorkType.MdiParent = Me
        FrmWorkType.Show()
    End Sub
    Private Sub mnuM_laboureCharges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuM_laboureCharges.Click
        FrmLabourCharges.MdiParent = Me
        FrmLabourCharges.Show()
    End Sub
    Private Sub mnuM_VeichaleRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuM_VeichaleRegister.Click
        FrmVeichaleRegister.MdiParent = Me
        FrmVeichaleRegister.Show()
    End Sub
#End Region

#Region "Transaction Menu Events"
    Private Sub MnuT_Sale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuT_Sale.Click
        FrmSales.MdiParent = Me
        FrmSales.Show()
    End Sub
    Private Sub MnuT_Purchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuT_Purchase.Click
        FrmPurchase.MdiParent = Me
        FrmPurchase.Show()
    End Sub
    Private Sub MnuT_JobCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuT_JobCard.Click
        FrmJobCard.MdiParent = Me
        FrmJobCard.Show()
    End Sub
    Private Sub MnuT_Voucher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuT_Voucher.Click
        FrmAccVoucher.MdiParent = Me
        FrmAccVoucher.Show()
    End Sub
#End Region

#Region "Report Menu Events"
    Private Sub MnuR_AccountReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuR_AccountReports.Click
        FrmAccountRpt.MdiParent = Me
        FrmAccountRpt.Show()
    End Sub
    Private Sub MnuR_GarrageReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuR_GarrageReports.Click
        FrmGarrageRpt.MdiParent = Me
        FrmGarrageRpt.Show()
    End Sub
#End Region

    Private Sub MnuU_UserMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuU_UserMaster.Click
        FrmUserMaster.MdiParent = Me
        FrmUserMaster.Show()

    End Sub
    Private Sub MnuU_UserRights_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuU_UserRights.Click
        FrmUserRights.MdiParent = Me
        FrmUserRights.Show()
    End Sub
    Private Sub MnuU_CgangePassward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuU_ChangePassward.Click
        FrmChangePassward.MdiParent = Me
        FrmChangePassward.Show()
    End Sub
    Private Sub MnuU_LogOff_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuU_LogOff.Click
        If Me.MdiChildren.GetLength(0) > 0 Then
            If MsgBox("You have " & Me.MdiChildren.GetLength(0) & " Form(s) open." & vbCrLf & _
                "Before Log off make sure that all opened forms data is saved" & vbCrLf & vbCrLf & _
                "Are you sure?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        ' The login dialog is modal, and cancelling it ends the application rather than keeping
        ' the previous user signed in.
        Dim Frm As New FrmLogin
        Frm.ShowDialog()
        If Frm.DialogResult = System.Windows.Forms.DialogResult.Cancel Then
            End
        End If
        Frm = Nothing
        showMessage("User Changed!", "")
        ' Children are closed only after the new login succeeds, and the menus are then rebuilt
        ' for the role now held in UserDetails.
        For Each MdiChildFrm As Fresh.Windows.Controls.Form In Me.MdiChildren
            MdiChildFrm.Close()
        Next
        HideMenu(MenuStrip)
        ShowUserMenu(MenuStrip)
    End Sub

    ''' <summary>
    ''' Walks the menu tree recursively, from the strip's items into each menu item's drop-down
    ''' items. Any entry whose Tag is empty or Nothing is hidden and disabled, and under VB
    ''' comparison a Nothing Tag also equals "". Entries with a non-empty Tag keep their state for
    ''' every user. Separators are hidden too, but since their type name matches neither branch, the
    ''' recursion stops at them.
    ''' </summary>
    Private Sub HideMenu(ByVal Menu As Object)
        If (Menu.GetType.Name = "MenuStrip") Then
            For Each obj In Menu.items
                If obj.Tag = "" Or obj.tag Is Nothing Then
                    obj.Visible = False
                End If
                If obj.Tag = "" Or obj.tag Is Nothing Then
                    obj.Enabled = False
                End If
                HideMenu(obj)
            Next
        ElseIf (Menu.GetType.Name = "ToolStripMenuItem") Then
            For Each obj In Menu.dropDownItems
                If obj.Tag = "" Or obj.tag Is Nothing Then
                    obj.Visible = False
                End If
                If obj.Tag = "" Or obj.tag Is Nothing Then
                    obj.Enabled = False
                End If
                HideMenu(obj)
            Next
        End If
    End Sub
    ''' <summary>
    ''' The query returns one row per form the role has a right on, keyed by MenuName, which has to
    ''' equal a menu item's Name. Sorting the view by MenuName is required because DataView.Find
    ''' searches the sort column.
    ''' </summary>
    Private Sub ShowUserMenu(ByVal Menu As Object)
        Dim Dt As New DataTable()
        Dim SQL As String = " SELECT MenuName, FormMaster.FormID, ViewRight FROM FormMaster " & _
                            " INNER JOIN  UserRights ON FormMaster.FormID = UserRights.FormID " & _
                            " WHERE UserRights.RoleID =" & Val(Convert.ToString(UserDetails("RoleID")))
        ClsConnection.ReturnTable(SQL, Dt, "UserMenu")
        Dt.DefaultView.Sort = "MenuName"

        ' ShowMenu looks only at drop-down children, so a top-level menu stays visible only when
        ' its own Tag kept it from being hidden.
        For Each obj In Menu.items
            ShowMenu(obj, Dt.DefaultView)
        Next
        ' A separator is shown only if at least one of its neighbouring entries survived. For
        ' example, with neither Work Type nor Labour Charges enabled, separator 1 is hidden so the
        ' group leaves no stray divider.
        If Not mnuM_WorkType.Enabled And Not mnuM_laboureCharges.Enabled Then
            mnuM_seprater1.Visible = False
        Else
            mnuM_seprater1.Visible = True
        End If
        If Not mnuM_VeichaleRegister.Enabled And Not mnuM_LedgerMaster.Enabled Then
            mnuM_seprater2.Visible = False
        Else
            mnuM_seprater2.Visible = True
        End If
        MnuT_seprater1.Visible = MnuT_Voucher.Enabled
        mnuU_Seprater1.Visible = MnuU_UserRights.Enabled
    End Sub

    ''' <summary>
    ''' A drop-down menu item is made visible and enabled when Find returns a row index for its
    ''' Name, while -1 means there is no right and its hidden state is kept. The method then
    ''' recurses into that item whether or not it matched, so nested entries are checked on their
    ''' own.
    ''' </summary>
    Private Sub ShowMenu(ByVal Menu As Object, ByVal DV As DataView)
        For Each obj In Menu.dropDownItems
            If (obj.GetType.Name = "ToolStripMenuItem") Then
                If DV.Find(obj.Name) <> -1 Then
                    obj.Visible = True
                    obj.Enabled = True
                End If
                ShowMenu(obj, DV)
            End If
        Next
    End Sub

    Private Sub FrmMDI_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F12 opens the firm details dialog only for RoleID 1 or 2, and other roles get no
        ' response to the key.
        If (UserDetails("RoleID") = 1 Or UserDetails("RoleID") = 2) And e.KeyCode = Keys.F12 Then
            FrmFirmDetails.ShowDialog()
        End If
    End Sub

    Private Sub MnuT_RegisterSoftware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuT_RegisterSoftware.Click
        ' A registered copy opens the local registration form, and an unregistered one opens the
        ' web registration dialog.
        If ClsConnection.SoftISRegistered Then
            FrmRegister.ShowDialog()
        Else
            FrmWebReg.ShowDialog()
        End If

    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub
End Class
