Imports Galralix.Main

''' <summary>
''' xUnit runs the constructor again for every test, so each test starts after adding two classes,
''' one teacher and two students.
''' </summary>
Public Class BehaviourTests
    Inherits ProgramSession

    ''' <summary>
    ''' Ids handed back by the Add calls; the junior student sits in the grade-1 class and the
    ''' senior in the grade-2 class.
    ''' </summary>
    Private ReadOnly m_nJuniorClass, m_nSeniorClass, m_nTeacher, m_nJunior, m_nSenior As Integer

    Public Sub New()
        m_nJuniorClass = DataAccess.AddClass(New ClassStudent With {.ClassName = "ม.1/1", .Grade = 1})
        m_nSeniorClass = DataAccess.AddClass(New ClassStudent With {.ClassName = "ม.4/1", .Grade = 2})
        m_nTeacher = DataAccess.AddTeacher(New Teacher With {.FirstName = "สมชาย", .LastName = "ใจดี", .Address = "", .ContactNumber = "", .PrefixId = 3})
        ' Both codes begin with 600, so a search for that text finds both students, while 6002
        ' finds only the senior.
        m_nJunior = AddStudent(DataAccess, "6001", m_nJuniorClass, m_nTeacher)
        m_nSenior = AddStudent(DataAccess, "6002", m_nSeniorClass, m_nTeacher)
    End Sub

    ''' <summary>Picks the students whose code holds the text, and every category offered.</summary>
    Private Sub PickStudents(ByVal sCode As String, ByVal pButton As Button)
        ' The handler is registered before the click because pButton's click opens the dialog; the
        ' handler types the code, runs the search, then submits.
        Dialogs.Then(Of DlgShowStudent)(Sub(d)
                                            d.txtSearch.Text = sCode
                                            d.btnSearch.PerformClick()
                                            d.btnSubmit.PerformClick()
                                        End Sub)
        pButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Ticks every item the dialog lists, then presses the control named btnSubmit, so one helper
    ''' serves both DlgShowBad and DlgShowGood.
    ''' </summary>
    Private Sub PickAll(Of T As Form)(ByVal pList As Func(Of T, ListView), ByVal pButton As Button)
        Dialogs.Then(Of T)(Sub(d)
                               For Each pItem As ListViewItem In pList(d).Items
                                   pItem.Checked = True
                               Next
                               CType(d.Controls("btnSubmit"), Button).PerformClick()
                           End Sub)
        pButton.PerformClick()
    End Sub

    <Fact>
    Public Sub MisconductIsRecordedForEveryStudentAndOffenceAndTakesPointsOffTheirLevel()
        DataAccess.AddMisconductCategory(New MisconductCategory With {.MisconductCategoryName = "มาสาย", .MisconductCategoryPoint = 5})
        DataAccess.AddMisconductCategory(New MisconductCategory With {.MisconductCategoryName = "ทะเลาะวิวาท", .MisconductCategoryPoint = 10})
        Dim pScreen As FrmStudentAction = Open(Of FrmStudentAction)(Main.TsbStudentAction)
        ' Saving with nothing picked only warns; the student check comes before the offence check,
        ' as the second save below shows.
        pScreen.btnSave.PerformClick()
        Assert.Equal("กรุณาเลือกรายชื่อนักเรียนก่อน", Dialogs.LastMessage)
        ' The picker's list of every student puts each code under its code header.
        Using pPicker As New DlgShowStudent
            pPicker.SelectedStudent()
            ' The expected "|6001" shows the first column carries empty text and the code sits in
            ' sub-item 1.
            Assert.Equal({"|6001", "|6002"}, pPicker.LstItem.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "|" & i.SubItems(1).Text).ToArray())
        End Using

        PickStudents("600", pScreen.btnSearchStudent)
        ' The expected order is 6002 before 6001, the reverse of the order in which they were
        ' added.
        Assert.Equal({"6002", "6001"}, pScreen.lstStudent.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray())
        ' Row 0 is 6002, in the grade-2 class: sub-item 6 holds its level label and sub-item 7 a
        ' total still at 100 before any save.
        Assert.Equal({"ม.ปลาย", "100"}, {pScreen.lstStudent.Items(0).SubItems(6).Text, pScreen.lstStudent.Items(0).SubItems(7).Text})
        pScreen.btnSave.PerformClick()
        Assert.Equal("กรุณาเลือกความผิดก่อน", Dialogs.LastMessage)

        PickAll(Of DlgShowBad)(Function(d) d.lstBadName, pScreen.btnSearchBadName)
        ' Both categories were ticked, so both reach lstBad.
        Assert.Equal(2, pScreen.lstBad.Items.Count)
        pScreen.btnSave.PerformClick()
        Assert.Equal("บันทึกข้อมูลเรียบร้อย", Dialogs.LastMessage)
        ' A successful save empties the student list.
        Assert.Empty(pScreen.lstStudent.Items)

        ' 5 and 10 points off: the junior row for the grade-1 class, the senior row for grade 2.
        Assert.Equal({85, 100}, {DataAccess.GetScoreJuniorByIdAndGrade(m_nJunior, 1).TotalBadPoint, DataAccess.GetScoreSeniorByIdAndGrade(m_nJunior, 2).TotalBadPoint})
        Assert.Equal({100, 85}, {DataAccess.GetScoreJuniorByIdAndGrade(m_nSenior, 1).TotalBadPoint, DataAccess.GetScoreSeniorByIdAndGrade(m_nSenior, 2).TotalBadPoint})
        Dim pRows As DataRowCollection = DataAccess.GetMisconductCategoryTransactionDs().Tables(0).Rows
        ' Two students times two offences gives four transaction rows.
        Assert.Equal(4, pRows.Count)
        ' Rows 0 and 1 belong to 6002, which is listed first on the screen, so row 2 is the
        ' junior's first record.
        Dim pFirst As DataRow = pRows(2)
        ' The class and teacher ids equal those the junior was added with; the user id, year and
        ' term are fixed by the session and screen.
        Assert.Equal({m_nJunior, 1, 2569, 1, m_nJuniorClass, m_nTeacher},
                     {"StudentId", "UserId", "MisconductCategoryYear", "MisconductCategoryTerm", "MisconductCategoryClassId", "MisconductCategoryTeacherId"}.Select(Function(c) CInt(pFirst(c))).ToArray())
    End Sub

    <Fact>
    Public Sub TickedRowsAreRemovedAndClearEmptiesBothLists()
        DataAccess.AddMisconductCategory(New MisconductCategory With {.MisconductCategoryName = "มาสาย", .MisconductCategoryPoint = 5})
        Dim pScreen As FrmStudentAction = Open(Of FrmStudentAction)(Main.TsbStudentAction)
        PickStudents("600", pScreen.btnSearchStudent)
        PickAll(Of DlgShowBad)(Function(d) d.lstBadName, pScreen.btnSearchBadName)
        ' The delete removes the still-ticked 6002; unticking row 1 (6001) is what keeps that
        ' student.
        pScreen.lstStudent.Items(1).Checked = False
        pScreen.btnDeleteItem.PerformClick()
        Assert.Equal({"6001"}, pScreen.lstStudent.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray())
        ' lstBad ends empty, so every row there counted as selected for removal.
        pScreen.btnDeleteBadName.PerformClick()
        Assert.Empty(pScreen.lstBad.Items)
        PickAll(Of DlgShowBad)(Function(d) d.lstBadName, pScreen.btnSearchBadName)
        ' Clear empties both lists whatever is ticked.
        pScreen.btnClear.PerformClick()
        Assert.Empty(pScreen.lstStudent.Items)
        Assert.Empty(pScreen.lstBad.Items)
    End Sub

    <Fact>
    Public Sub GoodBehaviourIsRecordedAndAddsPointsToTheirLevel()
        DataAccess.AddGoodBehavedCategory(New GoodBehavedCategory With {.GoodBehavedCategoryName = "ช่วยงานโรงเรียน", .GoodBehavedCategoryPoint = 20})
        DataAccess.AddGoodBehavedCategory(New GoodBehavedCategory With {.GoodBehavedCategoryName = "เก็บของได้ส่งคืน", .GoodBehavedCategoryPoint = 15})
        Dim pScreen As FrmStudentPortfolio = Open(Of FrmStudentPortfolio)(Main.TsbStudentPortfolio)
        PickStudents("6002", pScreen.btnSearchStudent)
        PickAll(Of DlgShowGood)(Function(d) d.lstGoodName, pScreen.btnSearchGoodName)
        pScreen.btnSave.PerformClick()
        Assert.Equal("บันทึกข้อมูลเรียบร้อย", Dialogs.LastMessage)
        ' Only 6002 was picked, so 20 + 15 = 35 points go to its senior row; good points start at
        ' 0, and the junior row stays at 0.
        Assert.Equal({0, 35}, {DataAccess.GetScoreJuniorByIdAndGrade(m_nSenior, 1).TotalGoodPoint, DataAccess.GetScoreSeniorByIdAndGrade(m_nSenior, 2).TotalGoodPoint})
        ' One student times two categories gives two rows.
        Assert.Equal(2, DataAccess.GetGoodBehavedCategoryTransactionDs().Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub MisconductScoresOfALevelShowEachStudentAtOrBelow85WithItsPenalty()
        ' Totals are written straight to the score rows, skipping the screens: 60 for the junior
        ' and −5 for a third grade-1 student, to reach two different penalty texts.
        Dim pScore As ScoreJunior = DataAccess.GetScoreJuniorByIdAndGrade(m_nJunior, 1)
        pScore.TotalBadPoint = 60
        DataAccess.UpdateScoreJunior(pScore)
        Dim nOther As Integer = AddStudent(DataAccess, "6003", m_nJuniorClass, m_nTeacher)
        pScore = DataAccess.GetScoreJuniorByIdAndGrade(nOther, 1)
        pScore.TotalBadPoint = -5
        DataAccess.UpdateScoreJunior(pScore)
        Dim pScreen As FrmScoreAction = Open(Of FrmScoreAction)(Main.TsbStudentScore)
        pScreen.btnSearchStudent.PerformClick()
        ' Searching before a year is chosen only warns.
        Assert.Equal("กรุณาเลือกปีการศึกษา", Dialogs.LastMessage)
        pScreen.cbxYear.Text = "2569"
        pScreen.cbxGrade.Text = "ม.ต้น"
        ' The header check below shows that index 1 selects the class added as ม.1/1.
        pScreen.cbxClass.SelectedIndex = 1
        pScreen.btnSearchStudent.PerformClick()
        ' Shown gives the table bound to the stub viewer and its header text.
        Dim pShown As Tuple(Of DataTable, String) = Shown(pScreen.reportViewer)
        Assert.Equal({"6001|60|ทำทัณฑ์บน", "6003|-5|พักการเรียน"},
                     pShown.Item1.Rows.Cast(Of DataRow).Select(Function(r) r("StudentCode") & "|" & r("TotalBad") & "|" & r("Penalty")).ToArray())
        Assert.Contains("ปีการศึกษา 2569", pShown.Item2)
        Assert.Contains("ช่วงชั้น ม.ต้น", pShown.Item2)
        Assert.Contains("ชั้นเรียน ม.1/1", pShown.Item2)

        pScreen.cbxGrade.Text = "ม.ปลาย"
        ' The same year with the other level finds no matching row, so the screen only warns.
        pScreen.btnSearchStudent.PerformClick()
        Assert.Equal("ไม่มีข้อมูล กรุณาลองใหม่อีกครั้ง", Dialogs.LastMessage)
    End Sub

    <Fact>
    Public Sub GoodScoresOfALevelShowEachStudentFrom60WithItsAward()
        ' Totals of 100, 60 and 59: the expected rows show 60 is the lowest total listed and 59 is
        ' left out.
        For Each pPoints In {New With {.Id = m_nSenior, .Good = 100}, New With {.Id = AddStudent(DataAccess, "6003", m_nSeniorClass, m_nTeacher), .Good = 60},
                             New With {.Id = AddStudent(DataAccess, "6004", m_nSeniorClass, m_nTeacher), .Good = 59}}
            Dim pScore As ScoreSenior = DataAccess.GetScoreSeniorByIdAndGrade(pPoints.Id, 2)
            pScore.TotalGoodPoint = pPoints.Good
            DataAccess.UpdateScoreSenior(pScore)
        Next
        Dim pScreen As FrmScoreStudentPorfolio = Open(Of FrmScoreStudentPorfolio)(Main.TsbStudentScorePortfolio)
        pScreen.cbxYear.Text = "2569"
        pScreen.cbxGrade.Text = "ม.ปลาย"
        pScreen.btnSearchStudent.PerformClick()
        Dim pShown As Tuple(Of DataTable, String) = Shown(pScreen.reportViewer)
        Assert.Equal({"6002|100|เกียรติบัตรระดับดีเด่น", "6003|60|เกียรติบัตรระดับดี"},
                     pShown.Item1.Rows.Cast(Of DataRow).Select(Function(r) r("StudentCode") & "|" & r("TotalGood") & "|" & r("Award")).OrderBy(Function(s) s).ToArray())
        Assert.Contains("ช่วงชั้น ม.ปลาย", pShown.Item2)
    End Sub

    <Fact>
    Public Sub StatisticsCountTheOffencesRecordedInTheDateRange()
        Dim nLate As Integer = DataAccess.AddMisconductCategory(New MisconductCategory With {.MisconductCategoryName = "มาสาย", .MisconductCategoryPoint = 5})
        Dim nFight As Integer = DataAccess.AddMisconductCategory(New MisconductCategory With {.MisconductCategoryName = "ทะเลาะวิวาท", .MisconductCategoryPoint = 10})
        ' Two late records on 1 and 2 June (the second at 16:00), one fight on 2 June and one on 1
        ' July, outside the range.
        For Each pRecord In {New With {.Id = nLate, .Day = New Date(2026, 6, 1, 8, 30, 0)}, New With {.Id = nLate, .Day = New Date(2026, 6, 2, 16, 0, 0)},
                             New With {.Id = nFight, .Day = New Date(2026, 6, 2)}, New With {.Id = nFight, .Day = New Date(2026, 7, 1)}}
            DataAccess.AddMisconductCategoryTransaction(New MisconductCategoryTransaction With {.MisconductCategoryId = pRecord.Id, .UserId = 1,
                .MisconductCategoryDate = pRecord.Day, .MisconductCategoryYear = "2569", .MisconductCategoryTerm = "1", .StudentId = m_nJunior})
        Next
        Dim pScreen As FrmReportStatUnhappyGraph = Open(Of FrmReportStatUnhappyGraph)(Main.TsbStudentStat)
        pScreen.dptFrom.Value = New Date(2026, 6, 1)
        pScreen.dptToDate.Value = New Date(2026, 6, 2)
        pScreen.btnShowReport.PerformClick()
        ' The range 1–2 June counts late twice and fight once, with the larger count first; the
        ' 16:00 record counts only because the form stretches the end to 23:59:59.
        Assert.Equal({"มาสาย|2", "ทะเลาะวิวาท|1"},
                     Shown(pScreen.reportViewer).Item1.Rows.Cast(Of DataRow).Select(Function(r) r("BadName") & "|" & r("TotalStudent")).ToArray())

        pScreen.dptFrom.Value = New Date(2026, 8, 1)
        pScreen.dptToDate.Value = New Date(2026, 8, 31)
        pScreen.btnShowReport.PerformClick()
        ' August holds no records, so the form warns instead of showing a report.
        Assert.Equal("ไม่มีข้อมูลที่ค้นหา กรุณาทำการค้นหาใหม่", Dialogs.LastMessage)
    End Sub

End Class
