' Gates the program behind a login dialog, then hosts every working screen as a child window
' inside this one. Each screen has a backing field and a read-only property that builds the form
' on first use, or again after it was closed and disposed, and parents it to this window, so
' repeated clicks reuse one open instance. Menu and toolbar click handlers show the screen, raise
' it, and check the matching entry through ActiveToolStrip or ActiveMenu. Both of those clear both
' strips first, so exactly one entry is left checked. Login fills the current user in GlobalData.
' Logout clears it, closes all children and runs the login flow again.
Imports Galralix.Data
Imports Galralix.BLL

Public Class MdiMain

    ''' <summary>
    ''' One backing field per child screen, filled only by its property below. It stays Nothing
    ''' until that screen is first opened.
    ''' </summary>
    Dim m_pSettingStudentHistory As FrmManageStudentHistory
    Dim m_pSettingFamily As FrmManageFamily
    Dim m_pSettingTeacher As FrmManageTeacher
    Dim m_pSettingClass As FrmManageClass
    Dim m_pSettingMoveStudent As FrmMoveStudent
    Dim m_pUserSetting As FrmUserSetting
    Dim m_pPrefixSetting As FrmPrefix

    Dim m_pReportStudentHistory As FrmReportStudentHistory
    Dim m_pReportScoreAction As FrmReportScoreAction
    Dim m_pReportPortfolio As FrmReportStudentPortfolio
    Dim m_pReportStatUnhappyGraph As FrmReportStatUnhappyGraph
    Dim m_pReportInviteParents As FrmReportInviteParents
    Dim m_pAppointmentInviteParents As FrmAppointmentForInviteParent
    Dim m_pManageAppointmentInviteParents As FrmAppointment

    Dim m_pStudentAction As FrmStudentAction
    Dim m_pScoreAction As FrmScoreAction
    Dim m_pStudentPortfolio As FrmStudentPortfolio
    Dim m_pScoreStudentPortfolio As FrmScoreStudentPorfolio
    ''' <summary>
    ''' Same form type as m_pReportStatUnhappyGraph but a separate field, so the toolbar and the
    ''' menu each open their own window of this type.
    ''' </summary>
    Dim m_pStatUnHappy As FrmReportStatUnhappyGraph
    Dim m_pSchool As FrmSchool
    Dim m_pGood As FrmGoodBevhaved
    Dim m_pBad As FrmBadBehaved
    ''' <summary>
    ''' Held for the life of this window, so logout can blank its text boxes and show the same
    ''' dialog again.
    ''' </summary>
    Dim m_pLoginDialog As DlgLogin

    ''' <summary>
    ''' Set after each successful login from the id the dialog reports. Logout does not clear it,
    ''' but the next successful login replaces it.
    ''' </summary>
    Dim LogonUser As User
    ''' <summary>
    ''' Unlike the child-screen properties, this checks only for Nothing and not IsDisposed, so the
    ''' first dialog instance is the one used on every later login.
    ''' </summary>
    Private ReadOnly Property Login() As DlgLogin
        Get
            If IsNothing(m_pLoginDialog) Then
                m_pLoginDialog = New DlgLogin
            End If
            Return m_pLoginDialog
        End Get
    End Property

    Private m_pDataAccess As SqlDataAccess
    ''' <summary>
    ''' Built on first use from GlobalData.ConnectionString as it stands at that moment. Later
    ''' changes to that value do not reach this instance, since it is never rebuilt.
    ''' </summary>
    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            If IsNothing(m_pDataAccess) Then
                m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
    End Property


    ''' <summary>
    ''' Pattern shared by every screen property: a child shown with Show is disposed when the user
    ''' closes it, so IsDisposed triggers a fresh instance instead of returning a dead form. Setting
    ''' MdiParent before the caller's Show makes the form open inside this window's client area.
    ''' </summary>
    Public ReadOnly Property SettingStudentHistory() As FrmManageStudentHistory
        Get
            If IsNothing(m_pSettingStudentHistory) OrElse m_pSettingStudentHistory.IsDisposed Then
                m_pSettingStudentHistory = New FrmManageStudentHistory
                m_pSettingStudentHistory.MdiParent = Me
            End If
            Return m_pSettingStudentHistory
        End Get
    End Property
    Public ReadOnly Property SettingFamily() As FrmManageFamily
        Get
            If IsNothing(m_pSettingFamily) OrElse m_pSettingFamily.IsDisposed Then
                m_pSettingFamily = New FrmManageFamily
                m_pSettingFamily.MdiParent = Me
            End If
            Return m_pSettingFamily
        End Get
    End Property

    Public ReadOnly Property SettingTeacher() As FrmManageTeacher
        Get
            If IsNothing(m_pSettingTeacher) OrElse m_pSettingTeacher.IsDisposed Then
                m_pSettingTeacher = New FrmManageTeacher
                m_pSettingTeacher.MdiParent = Me
            End If
            Return m_pSettingTeacher
        End Get
    End Property

    Public ReadOnly Property SettingClass() As FrmManageClass
        Get
            If IsNothing(m_pSettingClass) OrElse m_pSettingClass.IsDisposed Then
                m_pSettingClass = New FrmManageClass
                m_pSettingClass.MdiParent = Me
            End If
            Return m_pSettingClass
        End Get
    End Property

    Public ReadOnly Property SettingMoveStudent() As FrmMoveStudent
        Get
            If IsNothing(m_pSettingMoveStudent) OrElse m_pSettingMoveStudent.IsDisposed Then
                m_pSettingMoveStudent = New FrmMoveStudent
                m_pSettingMoveStudent.MdiParent = Me
            End If
            Return m_pSettingMoveStudent
        End Get
    End Property

    Public ReadOnly Property UserSetting() As FrmUserSetting
        Get
            If IsNothing(m_pUserSetting) OrElse m_pUserSetting.IsDisposed Then
                m_pUserSetting = New FrmUserSetting
                m_pUserSetting.MdiParent = Me
            End If
            Return m_pUserSetting
        End Get
    End Property
    Public ReadOnly Property PrefixSetting() As FrmPrefix
        Get
            If IsNothing(m_pPrefixSetting) OrElse m_pPrefixSetting.IsDisposed Then
                m_pPrefixSetting = New FrmPrefix
                m_pPrefixSetting.MdiParent = Me
            End If
            Return m_pPrefixSetting
        End Get
    End Property
    ''' <summary>
    ''' Report screens follow the same lazy pattern, so a report window left open keeps its state
    ''' when its menu item is clicked again.
    ''' </summary>
    Public ReadOnly Property ReportStudentHistory() As FrmReportStudentHistory
        Get
            If IsNothing(m_pReportStudentHistory) OrElse m_pReportStudentHistory.IsDisposed Then
                m_pReportStudentHistory = New FrmReportStudentHistory
                m_pReportStudentHistory.MdiParent = Me
            End If
            Return m_pReportStudentHistory
        End Get
    End Property

    Public ReadOnly Property ReportScoreAction() As FrmReportScoreAction
        Get
            If IsNothing(m_pReportScoreAction) OrElse m_pReportScoreAction.IsDisposed Then
                m_pReportScoreAction = New FrmReportScoreAction
                m_pReportScoreAction.MdiParent = Me
            End If
            Return m_pReportScoreAction
        End Get
    End Property

    Public ReadOnly Property ReportStudentPortfolio() As FrmReportStudentPortfolio
        Get
            If IsNothing(m_pReportPortfolio) OrElse m_pReportPortfolio.IsDisposed Then
                m_pReportPortfolio = New FrmReportStudentPortfolio
                m_pReportPortfolio.MdiParent = Me
            End If
            Return m_pReportPortfolio
        End Get
    End Property
    ''' <summary>
    ''' Only ToolStripMenuItemReportStat_Click reads this property; the toolbar uses
    ''' MenuStudentStat, which holds its own instance.
    ''' </summary>
    Public ReadOnly Property ReportStatUnhappyGraph() As FrmReportStatUnhappyGraph
        Get
            If IsNothing(m_pReportStatUnhappyGraph) OrElse m_pReportStatUnhappyGraph.IsDisposed Then
                m_pReportStatUnhappyGraph = New FrmReportStatUnhappyGraph
                m_pReportStatUnhappyGraph.MdiParent = Me
            End If
            Return m_pReportStatUnhappyGraph
        End Get
    End Property


    Public ReadOnly Property ReportInviteParents() As FrmReportInviteParents
        Get
            If IsNothing(m_pReportInviteParents) OrElse m_pReportInviteParents.IsDisposed Then
                m_pReportInviteParents = New FrmReportInviteParents
                m_pReportInviteParents.MdiParent = Me
            End If
            Return m_pReportInviteParents
        End Get
    End Property

    Public ReadOnly Property AppointmentForInviteParents() As FrmAppointmentForInviteParent
        Get
            If IsNothing(m_pAppointmentInviteParents) OrElse m_pAppointmentInviteParents.IsDisposed Then
                m_pAppointmentInviteParents = New FrmAppointmentForInviteParent
                m_pAppointmentInviteParents.MdiParent = Me
            End If
            Return m_pAppointmentInviteParents
        End Get
    End Property

    Public ReadOnly Property ManageAppointmentForInviteParents() As FrmAppointment
        Get
            If IsNothing(m_pManageAppointmentInviteParents) OrElse m_pManageAppointmentInviteParents.IsDisposed Then
                m_pManageAppointmentInviteParents = New FrmAppointment
                m_pManageAppointmentInviteParents.MdiParent = Me
            End If
            Return m_pManageAppointmentInviteParents
        End Get
    End Property


    ''' <summary>
    ''' Toolbar screens, opened by the Tsb click handlers through ActiveMenu rather than
    ''' ActiveToolStrip.
    ''' </summary>
    Public ReadOnly Property MenuStudentAction() As FrmStudentAction
        Get
            If IsNothing(m_pStudentAction) OrElse m_pStudentAction.IsDisposed Then
                m_pStudentAction = New FrmStudentAction
                m_pStudentAction.MdiParent = Me
            End If
            Return m_pStudentAction
        End Get
    End Property
    Public ReadOnly Property MenuStudentScoreAction() As FrmScoreAction
        Get
            If IsNothing(m_pScoreAction) OrElse m_pScoreAction.IsDisposed Then
                m_pScoreAction = New FrmScoreAction
                m_pScoreAction.MdiParent = Me
            End If
            Return m_pScoreAction
        End Get
    End Property

    Public ReadOnly Property MenuStudentPortfolio() As FrmStudentPortfolio
        Get
            If IsNothing(m_pStudentPortfolio) OrElse m_pStudentPortfolio.IsDisposed Then
                m_pStudentPortfolio = New FrmStudentPortfolio
                m_pStudentPortfolio.MdiParent = Me
            End If
            Return m_pStudentPortfolio
        End Get
    End Property

    Public ReadOnly Property MenuScoreStudentPortfolio() As FrmScoreStudentPorfolio
        Get
            If IsNothing(m_pScoreStudentPortfolio) OrElse m_pScoreStudentPortfolio.IsDisposed Then
                m_pScoreStudentPortfolio = New FrmScoreStudentPorfolio
                m_pScoreStudentPortfolio.MdiParent = Me
            End If
            Return m_pScoreStudentPortfolio
        End Get
    End Property

    ''' <summary>
    ''' Returns a FrmReportStatUnhappyGraph held in m_pStatUnHappy, independent of
    ''' ReportStatUnhappyGraph, so closing one does not dispose the other.
    ''' </summary>
    Public ReadOnly Property MenuStudentStat() As FrmReportStatUnhappyGraph
        Get
            If IsNothing(m_pStatUnHappy) OrElse m_pStatUnHappy.IsDisposed Then
                m_pStatUnHappy = New FrmReportStatUnhappyGraph
                m_pStatUnHappy.MdiParent = Me
            End If
            Return m_pStatUnHappy
        End Get
    End Property

    Public ReadOnly Property MenuSchool() As FrmSchool
        Get
            If IsNothing(m_pSchool) OrElse m_pSchool.IsDisposed Then
                m_pSchool = New FrmSchool
                m_pSchool.MdiParent = Me
            End If
            Return m_pSchool
        End Get
    End Property

    Public ReadOnly Property MenuGood() As FrmGoodBevhaved
        Get
            If IsNothing(m_pGood) OrElse m_pGood.IsDisposed Then
                m_pGood = New FrmGoodBevhaved
                m_pGood.MdiParent = Me
            End If
            Return m_pGood
        End Get
    End Property

    Public ReadOnly Property MenuBad() As FrmBadBehaved
        Get
            If IsNothing(m_pBad) OrElse m_pBad.IsDisposed Then
                m_pBad = New FrmBadBehaved
                m_pBad.MdiParent = Me
            End If
            Return m_pBad
        End Get
    End Property

    ''' <summary>
    ''' Runs before the window is first shown, and again on every logout. Only an OK result from the
    ''' login dialog makes the main window visible.
    ''' </summary>
    Private Sub MdiMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Hidden first so that during login only the dialog is on screen, both at startup and when
        ' called again from logout.
        Me.Hide()
        Login.StartPosition = FormStartPosition.CenterScreen
        ' ShowDialog blocks here until the dialog closes; passing Me makes this window its owner
        ' so it centres and stays above it.
        Dim pRet As DialogResult = Login.ShowDialog(Me)
        ' Any other result, such as Cancel or closing the dialog box, falls to the Else branch.
        If pRet = System.Windows.Forms.DialogResult.OK Then
            ' The user record is fetched by the id the dialog reports, and the globals are filled
            ' from that record rather than from the typed text.
            LogonUser = DataAccess.GetUserByUserId(Login.UserId)
            GlobalData.nCurrentUserId = LogonUser.UserId
            GlobalData.sCurrentUserName = LogonUser.UserName
            ' Every login sets the role to 0, whatever user signed in; nothing here reads a role
            ' from LogonUser.
            GlobalData.bRoleId = 0
            ' Shown only after the globals are set, so child screens opened from here on see the
            ' current user.
            Me.Show()
            ' The user name fills placeholder {0} of the fixed status text.
            tsStatusLoggedName.Text = (String.Format("{0} '' ผู้ใช้ระบบ ", GlobalData.sCurrentUserName))
        Else
            ' A cancelled or failed login closes this window instead of showing it, once Load has
            ' returned: a form closed inside its own Load cannot be shown on Mono.
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
        End If
    End Sub

    ''' <summary>
    ''' Clears four toolbar buttons and checks the one passed in. TsbStudentPortfolio is not among
    ''' those cleared, unlike in ResetActiveMenu.
    ''' </summary>
    Private Sub SetCheckedBarItem(ByVal pItem As ToolStripButton)
        TsbStudentAction.Checked = False
        TsbStudentScore.Checked = False
        TsbStudentScorePortfolio.Checked = False
        TsbStudentStat.Checked = False
        pItem.Checked = True
    End Sub

    ''' <summary>
    ''' Makes all five toolbar buttons visible whatever pItem holds; the argument is not read.
    ''' </summary>
    Public Sub CheckRole(ByVal pItem As Boolean)
        TsbStudentAction.Visible = True
        TsbStudentScore.Visible = True
        TsbStudentPortfolio.Visible = True
        TsbStudentScorePortfolio.Visible = True
        TsbStudentStat.Visible = True
    End Sub

    Private Sub tsLogout_Click(sender As Object, e As EventArgs) Handles tsLogout.Click
        ' Hidden before the children close, so the user sees only the login dialog until a new
        ' login succeeds.
        Me.Hide()
        ' The dialog instance is reused, so its boxes are blanked here; otherwise the previous
        ' user's name and password would still be filled in.
        Login.txtUserName.Text = ""
        Login.txtPassWord.Text = ""
        ' The user globals are reset to empty and zero; bRoleId is left as it was until the next
        ' login sets it.
        GlobalData.sCurrentUserName = ""
        GlobalData.nCurrentUserId = 0
        ' Child windows opened before logout are closed, so the next user does not get them.
        For Each pChild As Form In Me.MdiChildren
            ' Closing disposes each child, so the screen properties build fresh forms for the next
            ' user. MdiChildren returns an array, so closing inside the loop does not disturb
            ' iteration.
            pChild.Close()
        Next
        ' Logout re-runs the Load handler directly, so the hide, login and close-on-cancel steps
        ' are shared with startup.
        MdiMain_Load(sender, e)
    End Sub

    ''' <summary>
    ''' Every menu item that ActiveToolStrip can check must be cleared here. Otherwise its check
    ''' would remain after another screen is chosen.
    ''' </summary>
    Private Sub ResetToolStrip()
        ToolStripMenuItemReportStudentHistory.Checked = False
        ToolStripMenuItemReportScoreStudent.Checked = False
        ToolStripMenuItemReportScoreHistoryStudent.Checked = False

        ToolStripMenuItemStudentHistory.Checked = False
        ToolStripMenuItemStudentParent.Checked = False
        ToolStripMenuItemAj.Checked = False
        ToolStripMenuItemClass.Checked = False
        ToolStripMenuItemMoveStudentSetting.Checked = False
        ToolStripMenuItemPrefixSetting.Checked = False
        ToolStripMenuItemSchool.Checked = False
        ToolStripMenuItemGoodSetting.Checked = False
        ToolStripMenuItemBadSetting.Checked = False
        ToolStripMenuItemUserSetting.Checked = False
        ToolStripMenuItemReportInviteParents.Checked = False
        ToolStripMenuItemAppointmentForParents.Checked = False
        ToolStripMenuItemManageAppointmentParents.Checked = False
    End Sub

    ''' <summary>
    ''' Menu counterpart of ActiveMenu. Both the toolbar and the menu checks are cleared first, so
    ''' choosing a menu screen also unchecks any toolbar button. For example,
    ''' "ToolStripMenuItemClass" ends with only ToolStripMenuItemClass checked; an unmatched name
    ''' checks the Bad setting item.
    ''' </summary>
    Private Sub ActiveToolStrip(ByVal name As String)
        Me.ResetActiveMenu()
        Me.ResetToolStrip()
        If name = "ToolStripMenuItemReportStudentHistory" Then
            ToolStripMenuItemReportStudentHistory.Checked = True
        ElseIf name = "ToolStripMenuItemReportScoreStudent" Then
            ToolStripMenuItemReportScoreStudent.Checked = True
        ElseIf name = "ToolStripMenuItemReportScoreHistoryStudent" Then
            ToolStripMenuItemReportScoreHistoryStudent.Checked = True
        ElseIf name = "ToolStripMenuItemStudentHistory" Then
            ToolStripMenuItemStudentHistory.Checked = True
        ElseIf name = "ToolStripMenuItemStudentParent" Then
            ToolStripMenuItemStudentParent.Checked = True
        ElseIf name = "ToolStripMenuItemAj" Then
            ToolStripMenuItemAj.Checked = True
        ElseIf name = "ToolStripMenuItemClass" Then
            ToolStripMenuItemClass.Checked = True
        ElseIf name = "ToolStripMenuItemPrefixSetting" Then
            ToolStripMenuItemPrefixSetting.Checked = True
        ElseIf name = "ToolStripMenuItemSchool" Then
            ToolStripMenuItemSchool.Checked = True
        ElseIf name = "ToolStripMenuItemGoodSetting" Then
            ToolStripMenuItemGoodSetting.Checked = True
        ElseIf name = "ToolStripMenuItemUserSetting" Then
            ToolStripMenuItemUserSetting.Checked = True
        ElseIf name = "ToolStripMenuItemAppointmentForParents" Then
            ToolStripMenuItemAppointmentForParents.Checked = True
        ElseIf name = "ToolStripMenuItemManageAppointmentParents" Then
            ToolStripMenuItemManageAppointmentParents.Checked = True
        ElseIf name = "ToolStripMenuItemReportInviteParents" Then
            ToolStripMenuItemReportInviteParents.Checked = True
        ElseIf name = "ToolStripMenuItemMoveStudentSetting" Then
            ToolStripMenuItemMoveStudentSetting.Checked = True
        Else
            ' Reached by "ToolStripMenuItemBadSetting" and by any name not listed above, including
            ' "ToolStripMenuItemReportStat" and misspelt names.
            ToolStripMenuItemBadSetting.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' If the window is already open, Show changes nothing and BringToFront raises it above the
    ''' other children; if it was closed, the property has built a new one first.
    ''' </summary>
    Private Sub ToolStripMenuItemReportStudentHistory_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemReportStudentHistory.Click
        Me.ReportStudentHistory.Show()
        Me.ReportStudentHistory.BringToFront()
        ' The string must equal a name tested in ActiveToolStrip, or the Bad setting item is
        ' checked instead.
        Me.ActiveToolStrip("ToolStripMenuItemReportStudentHistory")
    End Sub

    Private Sub ToolStripMenuItemReportScoreStudent_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemReportScoreStudent.Click
        Me.ReportScoreAction.Show()
        Me.ReportScoreAction.BringToFront()
        Me.ActiveToolStrip("ToolStripMenuItemReportScoreStudent")
    End Sub

    Private Sub ToolStripMenuItemReportScoreHistoryStudent_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemReportScoreHistoryStudent.Click
        Me.ReportStudentPortfolio.Show()
        Me.ReportStudentPortfolio.BringToFront()
        Me.ActiveToolStrip("ToolStripMenuItemReportScoreHistoryStudent")
    End Sub

    Private Sub ToolStripMenuItemAppointmentForParents_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemAppointmentForParents.Click
        Me.AppointmentForInviteParents.Show()
        Me.AppointmentForInviteParents.BringToFront()
        Me.ActiveToolStrip("ToolStripMenuItemAppointmentForParents")
    End Sub

    Private Sub ToolStripMenuItemManageAppointmentParents_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemManageAppointmentParents.Click
        Me.ManageAppointmentForInviteParents.Show()
        Me.ManageAppointmentForInviteParents.BringToFront()
        Me.ActiveToolStrip("ToolStripMenuItemManageAppointmentParents")
    End Sub

    Private Sub ToolStripMenuItemReportInviteParents_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemReportInviteParents.Click

        Me.ReportInviteParents.Show()
        Me.ReportInviteParents.BringToFront()
        Me.ActiveToolStrip("ToolStripMenuItemReportInviteParents")
    End Sub

    ''' <summary>
    ''' Uses ReportStatUnhappyGraph, a window separate from the one the toolbar's statistics button
    ''' opens.
    ''' </summary>
    Private Sub ToolStripMenuItemReportStat_Click(sender As Object, e As EventArgs)
        Me.ReportStatUnhappyGraph.Show()
        Me.ReportStatUnhappyGraph.BringToFront()
        ' This name is not tested in ActiveToolStrip, so the Bad setting item ends up checked.
        Me.ActiveToolStrip("ToolStripMenuItemReportStat")
    End Sub


    Private Sub ToolStripMenuItemStudentHistory_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemStudentHistory.Click
        Me.SettingStudentHistory.Show()
        Me.SettingStudentHistory.BringToFront()
        Me.ActiveToolStrip("ToolStripMenuItemStudentHistory")
    End Sub

    Private Sub ToolStripMenuItemStudentParent_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemStudentParent.Click
        Me.SettingFamily.Show()
        Me.SettingFamily.BringToFront()
        Me.ActiveToolStrip("ToolStripMenuItemStudentParent")
    End Sub

    Private Sub ToolStripMenuItemAj_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemAj.Click
        Me.SettingTeacher.Show()
        Me.SettingTeacher.BringToFront()
        Me.ActiveToolStrip("ToolStripMenuItemAj")
    End Sub

    Private Sub ToolStripMenuItemClass_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemClass.Click
        Me.SettingClass.Show()
        Me.SettingClass.BringToFront()
        Me.ActiveToolStrip("ToolStripMenuItemClass")
    End Sub

    Private Sub ToolStripMenuItemMoveStudentSetting_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemMoveStudentSetting.Click
        Me.SettingMoveStudent.Show()
        Me.SettingMoveStudent.BringToFront()
        Me.ActiveToolStrip("ToolStripMenuItemMoveStudentSetting")
    End Sub

    Private Sub ToolStripMenuItemUserSetting_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemUserSetting.Click
        Me.UserSetting.Show()
        Me.UserSetting.BringToFront()
        Me.ActiveToolStrip("ToolStripMenuItemUserSetting")
    End Sub

    ''' <summary>
    ''' Here the button is checked after the screen is shown, while the other toolbar handlers check
    ''' it first; the end state is the same either way.
    ''' </summary>
    Private Sub TsbStudentAction_Click(sender As Object, e As EventArgs) Handles TsbStudentAction.Click
        Me.MenuStudentAction.Show()
        Me.MenuStudentAction.BringToFront()
        Me.ActiveMenu("TsbStudentAction")
    End Sub

    ''' <summary>
    ''' The property may build a new form here, and ActiveMenu has already cleared both strips, so
    ''' the checked state does not depend on whether the screen was open.
    ''' </summary>
    Private Sub TsbStudentScore_Click(sender As Object, e As EventArgs) Handles TsbStudentScore.Click
        Me.ActiveMenu("TsbStudentScore")
        Me.MenuStudentScoreAction.Show()
        Me.MenuStudentScoreAction.BringToFront()
    End Sub

    Private Sub TsbStudentPortfolio_Click(sender As Object, e As EventArgs) Handles TsbStudentPortfolio.Click

        Me.ActiveMenu("TsbStudentPortfolio")
        Me.MenuStudentPortfolio.Show()
        Me.MenuStudentPortfolio.BringToFront()
    End Sub

    Private Sub TsbStudentScorePortfolio_Click(sender As Object, e As EventArgs) Handles TsbStudentScorePortfolio.Click
        Me.ActiveMenu("TsbStudentScorePortfolio")
        Me.MenuScoreStudentPortfolio.Show()
        Me.MenuScoreStudentPortfolio.BringToFront()
    End Sub

    Private Sub TsbStudentStat_Click(sender As Object, e As EventArgs) Handles TsbStudentStat.Click
        Me.ActiveMenu("TsbStudentStat")
        Me.MenuStudentStat.Show()
        Me.MenuStudentStat.BringToFront()
    End Sub

    ''' <summary>
    ''' Menu handlers all follow one order: show, raise, then mark the item through ActiveToolStrip
    ''' with a name that must match one tested there.
    ''' </summary>
    Private Sub ToolStripMenuItemPrefixSetting_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemPrefixSetting.Click
        Me.PrefixSetting.Show()
        Me.PrefixSetting.BringToFront()
        Me.ActiveToolStrip("ToolStripMenuItemPrefixSetting")
    End Sub

    Private Sub ToolStripMenuItemSchool_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemSchool.Click
        Me.MenuSchool.Show()
        Me.MenuSchool.BringToFront()
        Me.ActiveToolStrip("ToolStripMenuItemSchool")
    End Sub

    Private Sub ToolStripMenuItemGoodSetting_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemGoodSetting.Click
        Me.MenuGood.Show()
        Me.MenuGood.BringToFront()
        Me.ActiveToolStrip("ToolStripMenuItemGoodSetting")
    End Sub

    ''' <summary>
    ''' This name also lands in the final Else of ActiveToolStrip, so it and any unmatched name
    ''' check the same item.
    ''' </summary>
    Private Sub ToolStripMenuItemBadSetting_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemBadSetting.Click
        Me.MenuBad.Show()
        Me.MenuBad.BringToFront()
        Me.ActiveToolStrip("ToolStripMenuItemBadSetting")
    End Sub


    ''' <summary>
    ''' Toolbar counterpart of ActiveToolStrip. Both strips are cleared, then only the named button
    ''' is checked. Any name other than the first four checks TsbStudentStat.
    ''' </summary>
    Private Sub ActiveMenu(ByVal name As String)
        ' The menu strip is cleared as well, so a checked menu item does not stay checked beside
        ' the toolbar button.
        Me.ResetActiveMenu()
        Me.ResetToolStrip()
        If name = "TsbStudentAction" Then
            TsbStudentAction.Checked = True
        ElseIf name = "TsbStudentScore" Then
            TsbStudentScore.Checked = True
        ElseIf name = "TsbStudentPortfolio" Then
            TsbStudentPortfolio.Checked = True
        ElseIf name = "TsbStudentScorePortfolio" Then
            TsbStudentScorePortfolio.Checked = True
        Else
            ' Reached by "TsbStudentStat" and by any other name, such as a misspelt one.
            TsbStudentStat.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Clears all five toolbar buttons, including TsbStudentPortfolio, which ActiveMenu can check.
    ''' </summary>
    Private Sub ResetActiveMenu()
        TsbStudentAction.Checked = False
        TsbStudentScore.Checked = False
        TsbStudentPortfolio.Checked = False
        TsbStudentScorePortfolio.Checked = False
        TsbStudentStat.Checked = False
    End Sub

End Class
