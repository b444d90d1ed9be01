' Shared helpers show styled message boxes from MetroFramework, each owned by MdiMain. Info, error
' and warning show an OK-only box with the matching icon. The question helper asks Yes/No and
' hands the answer back.
Imports MetroFramework

Public Class MetroHelper

    ''' <summary>
    ''' Header becomes the caption and Message the body text, because Show takes text before
    ''' caption; every helper here uses this order.
    ''' </summary>
    Public Shared Sub ShowInfo(ByVal Header As String, ByVal Message As String)
        MetroMessageBox.Show(MdiMain, Message, Header, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Public Shared Sub ShowError(ByVal Header As String, ByVal Message As String)
        MetroMessageBox.Show(MdiMain, Message, Header, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
    Public Shared Sub ShowWarning(ByVal Header As String, ByVal Message As String)
        MetroMessageBox.Show(MdiMain, Message, Header, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub
    ''' <summary>
    ''' Only this helper returns a value; callers compare it, for example against DialogResult.Yes,
    ''' to decide what to do.
    ''' </summary>
    Public Shared Function ShowQuestion(ByVal Header As String, ByVal Message As String) As DialogResult
        Return MetroMessageBox.Show(MdiMain, Message, Header, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
    End Function

End Class
