Imports Galralix.Main

''' <summary>
''' A fresh database and the program started as its users start it: MdiMain shown and the seed
''' user logged in through DlgLogin.
''' </summary>
Public MustInherit Class ProgramSession
    Inherits TestDatabase

    Protected ReadOnly Main As MdiMain
    Protected ReadOnly Dialogs As New Dialogs

    Protected Sub New()
        Dialogs.Then(Of DlgLogin)(Sub(d)
                                      d.txtUserName.Text = "admin"
                                      d.txtPassWord.Text = "admin"
                                      d.btnLogin.PerformClick()
                                  End Sub)
        Main = New MdiMain
        Main.Show()
    End Sub

    ''' <summary>Clicks a menu item or toolbar button and returns the screen it brought up.</summary>
    Protected Function Open(Of T As Form)(ByVal pItem As ToolStripItem) As T
        pItem.PerformClick()
        Application.DoEvents()
        Return Main.MdiChildren.OfType(Of T)().Single()
    End Function

    Public Overrides Sub Dispose()
        Dialogs.Dispose()
        Main.Dispose()
        MyBase.Dispose()
    End Sub

End Class
