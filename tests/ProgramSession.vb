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

    ''' <summary>Types the text key by key, as a user does: the box's key filter and length limit apply.</summary>
    Protected Shared Sub TypeInto(ByVal pBox As TextBox, ByVal sText As String)
        Dim pWndProc As Reflection.MethodInfo = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        For Each c As Char In sText
            pWndProc.Invoke(pBox, {Message.Create(pBox.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)})
        Next
    End Sub

    Public Overrides Sub Dispose()
        Dialogs.Dispose()
        Main.Dispose()
        MyBase.Dispose()
    End Sub

End Class

''' <summary>Builds the school the behaviour and report screens work on.</summary>
Public Module SchoolData

    ''' <summary>A student as the student screen adds one, with its junior and senior scores.</summary>
    Public Function AddStudent(ByVal pData As Galralix.Data.SqlDataAccess, ByVal sCode As String, ByVal nClassId As Integer, ByVal nTeacherId As Integer,
                               Optional ByVal nYear As Integer = 2569, Optional ByVal nParentId As Integer = 0) As Integer
        Dim nId As Integer = pData.AddStudent(New Student With {.StudentCode = sCode, .IdCard = "", .PrefixId = 1, .FirstName = "นักเรียน" & sCode,
            .LastName = "สกุล" & sCode, .Sex = "Male", .Birthday = New Date(2012, 5, 1), .Address = "", .Zipcode = "", .PhoneNumber = "", .Blood = "O", .MedicalProblem = "",
            .DoilyPocketMoney = "", .LearningProblem = "", .Year = nYear, .ClassId = nClassId, .Term = 1, .TeacherId = nTeacherId, .ParentId = nParentId})
        pData.AddScoreJunior(New ScoreJunior With {.Grade = 1, .StudentId = nId, .TotalBadPoint = 100, .TotalGoodPoint = 0})
        pData.AddScoreSenior(New ScoreSenior With {.Grade = 2, .StudentId = nId, .TotalBadPoint = 100, .TotalGoodPoint = 0})
        Return nId
    End Function

    ''' <summary>The table and the text objects a report viewer shows.</summary>
    Public Function Shown(ByVal pViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer) As Tuple(Of DataTable, String)
        Return Tuple.Create(CType(pViewer.Controls.OfType(Of DataGridView)().Single().DataSource, DataTable),
                            pViewer.Controls.OfType(Of Label)().Single().Text)
    End Function

End Module
