Imports Galralix.Main

Public Class LoginTests
    Inherits TestDatabase

    <Fact>
    Public Sub SeedUserLogsInAndLogsOutAgain()
        ' Dialogs runs a step only on a visible modal form. The step is queued before Show, which
        ' opens the login dialog and does not return until it closes.
        Using pDialogs As New Dialogs
            pDialogs.Then(Of DlgLogin)(Sub(d)
                                           d.txtUserName.Text = "admin"
                                           d.txtPassWord.Text = "admin"
                                           d.btnLogin.PerformClick()
                                       End Sub)
            Dim pMain As New MdiMain
            pMain.Show()
            Assert.True(pMain.Visible)
            ' The status text is the user name, two apostrophes and a label, and its trailing
            ' space must match exactly.
            Assert.Equal("admin '' ผู้ใช้ระบบ ", pMain.tsStatusLoggedName.Text)
            Assert.Equal(1, GlobalData.nCurrentUserId)

            ' Logging out brings the same dialog back empty, and logging in again works.
            Dim sLeftOver As String = Nothing
            ' Starting at -1 means the later check for 0 proves the step ran.
            Dim nLoggedOut As Integer = -1
            ' Opens a screen as an MDI child, so logout has something to close.
            pMain.ToolStripMenuItemClass.PerformClick()
            ' Queued before the logout click, which shows the login dialog modally. The step
            ' records the boxes and the user id before logging in again.
            pDialogs.Then(Of DlgLogin)(Sub(d)
                                           sLeftOver = d.txtUserName.Text & d.txtPassWord.Text
                                           nLoggedOut = GlobalData.nCurrentUserId
                                           d.txtUserName.Text = "admin"
                                           d.txtPassWord.Text = "admin"
                                           d.btnLogin.PerformClick()
                                       End Sub)
            pMain.tsLogout.PerformClick()
            Assert.Equal("", sLeftOver)
            Assert.Equal(0, nLoggedOut)
            ' The screens the last user left open are closed.
            Assert.Empty(pMain.MdiChildren)
            Assert.True(pMain.Visible)
            Assert.Equal("admin '' ผู้ใช้ระบบ ", pMain.tsStatusLoggedName.Text)
            pMain.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub WrongPasswordAndEmptyUserNameKeepTheDialogOpen()
        Using pDialogs As New Dialogs
            ' The dialog is gone once Show returns, so each DialogResult is captured inside the
            ' step. None means the refused login left it open.
            Dim pResults As New List(Of DialogResult)
            pDialogs.Then(Of DlgLogin)(Sub(d)
                                           d.txtUserName.Text = "admin"
                                           d.txtPassWord.Text = "wrong"
                                           d.btnLogin.PerformClick()
                                           pResults.Add(d.DialogResult)
                                           d.txtUserName.Text = ""
                                           d.btnLogin.PerformClick()
                                           pResults.Add(d.DialogResult)
                                           d.btnCancel.PerformClick()
                                       End Sub)
            Dim pMain As New MdiMain
            pMain.Show()
            ' Lets posted work finish; cancelling the login disposes the main window.
            Application.DoEvents()
            Assert.Equal(New DialogResult() {DialogResult.None, DialogResult.None}, pResults.ToArray())
            Assert.Equal(New String() {"ชื่อผู้ใช้หรือรหัสผ่านไม่ถูกต้อง", "กรุณากรอกชื่อผู้ใช้"}, pDialogs.Messages.ToArray())
            Assert.True(pMain.IsDisposed)
        End Using
    End Sub

End Class
