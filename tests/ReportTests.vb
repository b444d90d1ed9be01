Imports Galralix.Main

Public Class ReportTests
    Inherits ProgramSession

    ''' <summary>
    ''' These hold the ids of the rows the constructor adds. Each test runs on a new instance with
    ''' its own database file, so every test starts from these four rows.
    ''' </summary>
    Private ReadOnly m_nJuniorClass, m_nSeniorClass, m_nTeacher, m_nParent As Integer

    Public Sub New()
        m_nJuniorClass = DataAccess.AddClass(New ClassStudent With {.ClassName = "ม.1/1", .Grade = 1})
        m_nSeniorClass = DataAccess.AddClass(New ClassStudent With {.ClassName = "ม.4/1", .Grade = 2})
        m_nTeacher = DataAccess.AddTeacher(New Teacher With {.FirstName = "สมชาย", .LastName = "ใจดี", .Address = "", .ContactNumber = "", .PrefixId = 3})
        m_nParent = DataAccess.AddParent(New Parent With {.IdCard = "3100000000003", .PrefixId = 3, .FirstName = "สมศักดิ์", .LastName = "รักเรียน",
            .Sex = "Male", .Address = "1 ถนนราชดำเนิน", .Zipcode = "10200", .Phone = "0812345678", .Job = "ค้าขาย", .Location = "ตลาด", .ProvinceId = 1, .AmphurId = 1, .DistrictId = 1})
    End Sub

    ''' <summary>
    ''' Adds a new misconduct category with the given name and points, and one transaction for it
    ''' dated tDay, in year 2569 term 1, under the seeded teacher and user 1. A category per call
    ''' lets each record carry its own name.
    ''' </summary>
    Private Sub Record(ByVal nStudentId As Integer, ByVal nClassId As Integer, ByVal sName As String, ByVal nPoints As Integer, ByVal tDay As Date)
        Dim nCategory As Integer = DataAccess.AddMisconductCategory(New MisconductCategory With {.MisconductCategoryName = sName, .MisconductCategoryPoint = nPoints})
        DataAccess.AddMisconductCategoryTransaction(New MisconductCategoryTransaction With {.MisconductCategoryId = nCategory, .UserId = 1, .MisconductCategoryDate = tDay,
            .MisconductCategoryYear = "2569", .MisconductCategoryTerm = "1", .MisconductCategoryClassId = nClassId, .MisconductCategoryTeacherId = m_nTeacher, .StudentId = nStudentId})
    End Sub

    ''' <summary>
    ''' Returns the named column of every row as text, in the table's row order, so assertions can
    ''' compare plain string arrays.
    ''' </summary>
    Private Shared Function Column(ByVal pTable As DataTable, ByVal sName As String) As String()
        Return pTable.Rows.Cast(Of DataRow).Select(Function(r) r(sName).ToString()).ToArray()
    End Function

    <Fact>
    Public Sub StudentHistoryShowsClassParentTeacherAndHealthByCode()
        AddStudent(DataAccess, "6001", m_nJuniorClass, m_nTeacher, nParentId:=m_nParent)
        Dim pScreen As FrmReportStudentHistory = Open(Of FrmReportStudentHistory)(Main.ToolStripMenuItemReportStudentHistory)
        pScreen.txtStudentCode.Text = "6001"
        pScreen.btnShowReport.PerformClick()
        ' Single fails the test unless the report table holds exactly one row for the code.
        Dim pRow As DataRow = Shown(pScreen.reportViewer).Item1.Rows.Cast(Of DataRow).Single()
        ' ParentsName and TeacherName join first and last name with a space.
        Assert.Equal({"นักเรียน6001", "ม.1/1", "สมศักดิ์ รักเรียน", "ค้าขาย", "สมชาย ใจดี"},
                     {"FirstName", "ClassName", "ParentsName", "ParentsOc", "TeacherName"}.Select(Function(c) pRow(c).ToString()).ToArray())
        ' A code with no student gives the no-data warning instead of a report.
        pScreen.txtStudentCode.Text = "7777"
        pScreen.btnShowReport.PerformClick()
        Assert.Equal("ไม่มีข้อมูลที่ค้นหา กรุณาทำการค้นหาใหม่", Dialogs.LastMessage)
    End Sub

    <Fact>
    Public Sub MisconductReportRunsTheTotalDownFrom100()
        Dim nStudent As Integer = AddStudent(DataAccess, "6001", m_nJuniorClass, m_nTeacher, nParentId:=m_nParent)
        Record(nStudent, m_nJuniorClass, "มาสาย", 5, New Date(2026, 6, 1))
        Record(nStudent, m_nJuniorClass, "ทะเลาะวิวาท", 10, New Date(2026, 6, 2))
        Dim pScreen As FrmReportScoreAction = Open(Of FrmReportScoreAction)(Main.ToolStripMenuItemReportScoreStudent)
        ' No level is chosen yet, so the report is refused with the level warning.
        pScreen.btnShowReport.PerformClick()
        Assert.Equal("กรุณาเลือกช่วงชั้น", Dialogs.LastMessage)
        pScreen.cbxMainClass.SelectedItem = "ม.ต้น"
        ' Pasted text, no such student: a warning, not a crash.
        pScreen.txtStudentCode.Text = "60O1"
        pScreen.btnShowReport.PerformClick()
        Assert.Equal("ไม่มีข้อมูลที่ค้นหา กรุณาทำการค้นหาใหม่", Dialogs.LastMessage)
        pScreen.txtStudentCode.Text = "6001"
        pScreen.btnShowReport.PerformClick()
        Dim pShown As Tuple(Of DataTable, String) = Shown(pScreen.reportViewer)
        Assert.Equal({"มาสาย", "ทะเลาะวิวาท"}, Column(pShown.Item1, "BadName"))
        ' The total runs down from 100 in date order: 100 - 5 = 95 after the first record, then 95
        ' - 10 = 85 after the second.
        Assert.Equal({"95", "85"}, Column(pShown.Item1, "TotalResult"))
        ' The label text holds name, class, teacher and code on separate lines, split here on
        ' Environment.NewLine.
        Assert.Equal({"นักเรียน6001 สกุล6001", "ม.1/1", "สมชาย ใจดี", "6001"}, pShown.Item2.Split({Environment.NewLine}, StringSplitOptions.None))
    End Sub

    <Fact>
    Public Sub PortfolioReportRunsTheTotalUpCappedAt100()
        Dim nStudent As Integer = AddStudent(DataAccess, "6001", m_nJuniorClass, m_nTeacher, nParentId:=m_nParent)
        Dim nDay As Integer = 0
        ' Three good deeds worth 40, 50 and 30 are recorded one per day from 1 June, each under
        ' its own category.
        For Each nPoints As Integer In {40, 50, 30}
            nDay += 1
            Dim nCategory As Integer = DataAccess.AddGoodBehavedCategory(New GoodBehavedCategory With {.GoodBehavedCategoryName = "ความดี" & nPoints, .GoodBehavedCategoryPoint = nPoints})
            DataAccess.AddGoodBehavedCategoryTransaction(New GoodBehavedCategoryTransaction With {.GoodBehavedCategoryId = nCategory, .UserId = 1, .StudentId = nStudent,
                .GoodBehavedCategoryDate = New Date(2026, 6, nDay), .GoodBehavedCategoryYear = "2569", .GoodBehavedCategoryTerm = "1", .GoodBehavedCategoryClassId = m_nJuniorClass, .GoodBehavedCategoryTeacherId = m_nTeacher})
        Next
        Dim pScreen As FrmReportStudentPortfolio = Open(Of FrmReportStudentPortfolio)(Main.ToolStripMenuItemReportScoreHistoryStudent)
        pScreen.cbxMainClass.SelectedItem = "ม.ต้น"
        pScreen.txtStudentCode.Text = "7777"
        pScreen.btnShowReport.PerformClick()
        Assert.Equal("ไม่มีข้อมูลที่ค้นหา กรุณาทำการค้นหาใหม่", Dialogs.LastMessage)
        pScreen.txtStudentCode.Text = "6001"
        pScreen.btnShowReport.PerformClick()
        Dim pShown As Tuple(Of DataTable, String) = Shown(pScreen.reportViewer)
        ' The running total adds up from 0 and stops at 100: 40, then 40 + 50 = 90, then 90 + 30 =
        ' 120, shown as 100.
        Assert.Equal({"40", "90", "100"}, Column(pShown.Item1, "TotalResult"))
        Assert.Contains("ม.1/1", pShown.Item2)
    End Sub

    <Fact>
    Public Sub ParentsOfStudentsDownTo70AreBookedMarkedAndInvited()
        ' The three students share the seeded parent, whose name later shows on the booking form
        ' and the letters.
        Dim nJunior As Integer = AddStudent(DataAccess, "6001", m_nJuniorClass, m_nTeacher, nParentId:=m_nParent)
        Dim nSenior As Integer = AddStudent(DataAccess, "6002", m_nSeniorClass, m_nTeacher, nParentId:=m_nParent)
        Dim nSpared As Integer = AddStudent(DataAccess, "6003", m_nSeniorClass, m_nTeacher, nParentId:=m_nParent)
        Record(nJunior, m_nJuniorClass, "หนีเรียน", 40, New Date(2026, 6, 1))
        ' Bad-point totals are written straight into the score rows: 60 for the junior, and 70 and
        ' 71 for the two seniors. So 70 is listed and 71 is not, as the senior search below shows.
        For Each pScore In {New With {.Id = nJunior, .Level = 1, .Bad = 60}, New With {.Id = nSenior, .Level = 2, .Bad = 70}, New With {.Id = nSpared, .Level = 2, .Bad = 71}}
            If pScore.Level = 1 Then
                DataAccess.UpdateScoreJunior(New ScoreJunior With {.StudentId = pScore.Id, .Grade = 1, .TotalBadPoint = pScore.Bad})
            Else
                DataAccess.UpdateScoreSenior(New ScoreSenior With {.StudentId = pScore.Id, .Grade = 2, .TotalBadPoint = pScore.Bad})
            End If
        Next
        Dim pBook As FrmAppointmentForInviteParent = Open(Of FrmAppointmentForInviteParent)(Main.ToolStripMenuItemAppointmentForParents)
        pBook.btnSearch.PerformClick()
        ' Searching without a year gives the year warning.
        Assert.Equal("กรุณาเลือกปีการศึกษา", Dialogs.LastMessage)
        pBook.cbxYear.Text = "2569"
        pBook.cbxGrade.Text = "ม.ต้น"
        pBook.btnSearch.PerformClick()
        ' Only 6001 is in the junior level, so Single holds. Its row shows 40, the points of its
        ' one misconduct, then its score of 60, then the status text.
        Dim pItem As ListViewItem = pBook.LstData.Items.Cast(Of ListViewItem).Single()
        Assert.Equal({"6001", "40", "60", "ยังไม่เคยมา"}, {pItem.Text, pItem.SubItems(2).Text, pItem.SubItems(3).Text, pItem.SubItems(4).Text})
        ' Selecting the row fills the parent, teacher and penalty boxes and lists the misconduct
        ' names recorded for the student.
        pItem.Selected = True
        Assert.Equal({"สมศักดิ์ รักเรียน", "สมชาย ใจดี", "เชิญผู้ปกครองมาพบ", "หนีเรียน"},
                     {pBook.txtParents.Text, pBook.txtTeacher.Text, pBook.txtPenaltyName.Text, pBook.lstBadName.Items(0).Text})
        ' Clear empties both lists and the three text boxes, so a search must run again before
        ' saving.
        pBook.btnClear.PerformClick()
        Assert.Equal({0, 0}, {pBook.LstData.Items.Count, pBook.lstBadName.Items.Count})
        Assert.Equal("", pBook.txtParents.Text & pBook.txtTeacher.Text & pBook.txtPenaltyName.Text)

        ' Book both levels for 1 July at 09 : 30.
        pBook.dptFrom.Value = New Date(2026, 7, 1)
        ' The two boxes give the two parts of the time, which the letters later show joined as "09
        ' : 30".
        pBook.cbxTimeFrom.Text = "09"
        pBook.cbxTimeTo.Text = "30"
        ' The list was cleared, so it is searched again before the junior booking is saved.
        pBook.btnSearch.PerformClick()
        pBook.btnSave.PerformClick()
        pBook.cbxGrade.Text = "ม.ปลาย"
        pBook.btnSearch.PerformClick()
        ' 6003, at 71 bad points, stays out of the senior list.
        Assert.Equal({"6002"}, pBook.LstData.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        pBook.btnSave.PerformClick()
        Assert.Equal("บันทึกข้อมูลเรียบร้อย", Dialogs.LastMessage)

        ' The invitation letters of the pending appointments.
        Dim pLetters As FrmReportInviteParents = Open(Of FrmReportInviteParents)(Main.ToolStripMenuItemReportInviteParents)
        pLetters.cbxYear.Text = "2569"
        pLetters.dptFrom.Value = New Date(2026, 7, 1)
        pLetters.dptToDate.Value = New Date(2026, 7, 1)
        pLetters.btnShowReport.PerformClick()
        Dim pTable As DataTable = Shown(pLetters.reportViewer).Item1
        ' The junior row comes first, and the two rows carry different remark texts.
        Assert.Equal({"นักเรียน6001 สกุล6001", "นักเรียน6002 สกุล6002"}, Column(pTable, "StudentName"))
        Assert.Equal({"เชิญผู้ปกครองมาพบ", "ทำกิจกรรมปรับเปลี่ยนพฤติกรรม"}, Column(pTable, "Remark"))
        Assert.Equal({"09 : 30", "ม.1/1", "สมศักดิ์ รักเรียน", "สมชาย ใจดี"},
                     {"AppTime", "ClassName", "ParentName", "TeacherName"}.Select(Function(c) pTable.Rows(0)(c).ToString()).ToArray())

        ' The senior appointment is pending; marked as came it leaves the list.
        Dim pManage As FrmAppointment = Open(Of FrmAppointment)(Main.ToolStripMenuItemManageAppointmentParents)
        ' The year, the senior level and a range around 1 July find only the pending 6002
        ' appointment, listed by student name.
        pManage.cbxYear.Text = "2569"
        pManage.cbxGrade.Text = "ม.ปลาย"
        pManage.dptFrom.Value = New Date(2026, 6, 30)
        pManage.dptTo.Value = New Date(2026, 7, 2)
        pManage.btnSearch.PerformClick()
        Assert.Equal({"นักเรียน6002 สกุล6002"}, pManage.LstAppointment.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        ' The update marks the listed appointment, and the repeated search then returns no pending
        ' rows.
        pManage.btnUpdate.PerformClick()
        pManage.btnSearch.PerformClick()
        Assert.Empty(pManage.LstAppointment.Items)

        ' Its parents came before, so a new search lists the student unticked.
        pBook.btnSearch.PerformClick()
        ' The student's status column now reads the came-before text, and the row is left
        ' unticked.
        pItem = pBook.LstData.Items(0)
        Assert.Equal({"เคยมาแล้ว", "False"}, {pItem.SubItems(4).Text, pItem.Checked.ToString()})

        ' Not came removes the junior appointment.
        pManage.cbxGrade.Text = "ม.ต้น"
        ' Checking chkApp2 before the search changes what the update records for the junior
        ' appointment.
        pManage.chkApp2.Checked = True
        pManage.btnSearch.PerformClick()
        pManage.btnUpdate.PerformClick()
        ' SearchAppointment2 over all of 2026 and year 2569 then returns no rows.
        Assert.Equal(0, DataAccess.SearchAppointment2(New Date(2026, 1, 1), New Date(2026, 12, 31), 2569).Tables(0).Rows.Count)
    End Sub

End Class
