Imports Galralix.Main

Public Class ManageStudentTests
    Inherits ProgramSession

    <Fact>
    Public Sub StudentIsAddedOpenedEditedFoundAndDeleted()
        ' The class and teacher rows give the form's class and teacher lists something to pick
        ' later; the test adds no other rows.
        DataAccess.AddClass(New ClassStudent With {.ClassName = "ม.1/1", .Grade = 1})
        DataAccess.AddTeacher(New Teacher With {.FirstName = "สมชาย", .LastName = "ใจดี", .Address = "", .ContactNumber = "", .PrefixId = 3})
        Dim pScreen As FrmManageStudentHistory = Open(Of FrmManageStudentHistory)(Main.ToolStripMenuItemStudentHistory)

        ' A required field left empty changes nothing.
        pScreen.btnSave.PerformClick()
        ' Saving the blank form only shows the required-field warning, which is the last message
        ' the dialogs recorded.
        Assert.Equal("กรุณากรอกข้อมูลให้ครบก่อนทำการบันทึก", Dialogs.LastMessage)

        ' The fields the save checks are filled in. The combo boxes pick by index or by item, so
        ' the province, amphur and district choices come from the lists the form loads.
        pScreen.txtCode.Text = "6001"
        pScreen.cbxPrefix.SelectedIndex = 1
        pScreen.txtFirstName.Text = "ด.ช.ทดสอบ"
        pScreen.txtLastName.Text = "ใจงาม"
        pScreen.txtIdCard.Text = "1100000000011"
        pScreen.txtPhoneNumber.Text = "0812345678"
        pScreen.txtAddress.Text = "1 หมู่ 1"
        pScreen.cbxBlood.SelectedItem = "O"
        pScreen.cbxProvince.SelectedIndex = 1
        pScreen.cbxAmphur.SelectedIndex = 1
        pScreen.cbxDistrict.SelectedIndex = 1
        pScreen.txtYear.Text = "2569"
        pScreen.cbxClass.SelectedIndex = 1
        pScreen.cbxTerm.SelectedItem = "1"
        pScreen.cbxTeacher.SelectedIndex = 1
        pScreen.btnSave.PerformClick()
        Assert.Equal("บันทึกข้อมูลเรียบร้อย", Dialogs.LastMessage)
        ' The lookup takes the code as the number 6001, while the form was given the text "6001".
        Dim pStudent As Student = DataAccess.GetStudentByStudentCode(6001)
        Assert.Equal({"1 หมู่ 1", "0812345678"}, {pStudent.Address, pStudent.PhoneNumber})
        ' The save clears the form, the blood group too.
        Assert.Null(pScreen.cbxBlood.SelectedItem)
        ' Adding a student through the form also creates a grade 1 junior score row and a grade 2
        ' senior score row. Each starts at 100 bad points and 0 good, the same rows
        ' SchoolData.AddStudent builds.
        Dim pJunior As ScoreJunior = DataAccess.GetScoreJuniorByIdAndGrade(pStudent.StudentId, 1)
        Dim pSenior As ScoreSenior = DataAccess.GetScoreSeniorByIdAndGrade(pStudent.StudentId, 2)
        Assert.Equal({100, 0, 100, 0}, {pJunior.TotalBadPoint, pJunior.TotalGoodPoint, pSenior.TotalBadPoint, pSenior.TotalGoodPoint})

        ' Open it from the list, edit it: the address is kept with the edit.
        Assert.Equal("6001", pScreen.lstStudent.Items(0).Text)
        ' Selecting the first list row loads that student back into the form, down to the district
        ' chosen at index 1.
        pScreen.lstStudent.Items(0).Selected = True
        Assert.Equal("ด.ช.ทดสอบ", pScreen.txtFirstName.Text)
        Assert.Equal(1, pScreen.cbxDistrict.SelectedIndex)
        pScreen.txtFirstName.Text = "ด.ช.แก้ไข"
        pScreen.txtAddress.Text = "99 หมู่ 2"
        pScreen.btnSave.PerformClick()
        Assert.Equal("แก้ไขข้อมูลเรียบร้อยแล้ว", Dialogs.LastMessage)
        ' The edit keeps the same StudentId, so the record is read again by id rather than by
        ' code.
        pStudent = DataAccess.GetStudentByStudentId(pStudent.StudentId)
        Assert.Equal({"ด.ช.แก้ไข", "99 หมู่ 2"}, {pStudent.FirstName, pStudent.Address})

        ' Found by the code the list shows, and by name.
        pScreen.rdbSearchByCode.Checked = True
        pScreen.txtSearchStudent.Text = "6001"
        pScreen.btnSearchStudent.PerformClick()
        Assert.Equal(1, pScreen.lstStudent.Items.Count)
        pScreen.rdbSearchByName.Checked = True
        pScreen.txtSearchStudent.Text = "แก้ไข"
        pScreen.btnSearchStudent.PerformClick()
        Assert.Equal(1, pScreen.lstStudent.Items.Count)
        pScreen.txtSearchStudent.Text = "ไม่มีชื่อนี้"
        pScreen.btnSearchStudent.PerformClick()
        Assert.Equal(0, pScreen.lstStudent.Items.Count)

        ' The last search left the list empty, so the full list is loaded again before the first
        ' row can be selected for deletion.
        pScreen.LoadStudentData()
        pScreen.lstStudent.Items(0).Selected = True
        pScreen.btnDelete.PerformClick()
        Assert.Equal("เสร็จสิ้นการลบข้อมูล", Dialogs.LastMessage)
        Assert.Null(DataAccess.GetStudentByStudentId(pStudent.StudentId))
        Assert.Empty(pScreen.lstStudent.Items)
    End Sub

End Class
