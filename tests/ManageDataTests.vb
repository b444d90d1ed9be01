Imports Galralix.Main

''' <summary>
''' Drives each management screen via ProgramSession: Open shows it from a main-menu item, fields
''' are set directly or through TypeInto, buttons are clicked, and DataAccess reads confirm what was
''' stored. Expected ids like 1 follow from the rows each test itself saves.
''' </summary>
Public Class ManageDataTests
    Inherits ProgramSession

    ''' <summary>
    ''' Clearing first leaves exactly one selected item, so the screen opens just the chosen row
    ''' into its fields.
    ''' </summary>
    Private Shared Sub Pick(ByVal pList As ListView, ByVal nIndex As Integer)
        pList.SelectedItems.Clear()
        pList.Items(nIndex).Selected = True
    End Sub

    ' Picks the row, then clicks empty list space: the fields keep the row, the list has no selection.
    Private Shared Sub PickThenDeselect(ByVal pList As ListView, ByVal nIndex As Integer)
        Pick(pList, nIndex)
        pList.SelectedItems.Clear()
    End Sub

    ' Picks the row whose Tag holds the id: the list shows the newest first.
    Private Shared Sub PickTagged(ByVal pList As ListView, ByVal nId As Integer)
        ' FindIndex gives -1 when no Tag matches, and Items(-1) then throws, so the id must be
        ' listed.
        Pick(pList, pList.Items.Cast(Of ListViewItem).ToList().FindIndex(Function(i) CInt(i.Tag) = nId))
    End Sub

    ''' <summary>
    ''' Index 0 of each box is a placeholder, so 1 picks the first real entry. The order matters
    ''' because a province fills the amphurs, and an amphur fills the districts.
    ''' </summary>
    Private Shared Sub ChooseAddress(ByVal pProvince As ComboBox, ByVal pAmphur As ComboBox, ByVal pDistrict As ComboBox)
        pProvince.SelectedIndex = 1
        pAmphur.SelectedIndex = 1
        pDistrict.SelectedIndex = 1
    End Sub

    <Fact>
    Public Sub ParentIsAddedOpenedEditedFoundAndDeleted()
        Dim pScreen As FrmManageFamily = Open(Of FrmManageFamily)(Main.ToolStripMenuItemStudentParent)
        ' Saving an empty form stores nothing.
        pScreen.btnSave.PerformClick()
        Assert.Equal(0, DataAccess.GetParentDs().Tables(0).Rows.Count)
        pScreen.cbxPrefix.SelectedIndex = 1
        pScreen.txtFirstName.Text = "สมศักดิ์"
        ' The longer texts go in through TypeInto, and the read-back below checks that each one is
        ' stored whole.
        TypeInto(pScreen.txtLastName, "ศรีสุขสวัสดิ์วงศ์")
        pScreen.txtIdCard.Text = "3100000000003"
        pScreen.txtPhone.Text = "0812345678"
        pScreen.txtOccupation.Text = "ค้าขาย"
        TypeInto(pScreen.txtWork, "ตลาดสดเทศบาลนครเชียงใหม่")
        ChooseAddress(pScreen.cbxProvince, pScreen.cbxAmphur, pScreen.cbxDistrict)
        pScreen.btnSave.PerformClick()
        Assert.Equal("บันทึกข้อมูลเรียบร้อย", Dialogs.LastMessage)
        ' This is id 1 because the parent table was empty before this save.
        Dim pParent As Parent = DataAccess.GetParentByParentId(1)
        Assert.Equal({"ศรีสุขสวัสดิ์วงศ์", "ค้าขาย", "ตลาดสดเทศบาลนครเชียงใหม่"}, {pParent.LastName, pParent.Job, pParent.Location})

        ' Opening row 0 fills the fields, so the following save updates id 1 instead of adding a
        ' row.
        Pick(pScreen.lstParent, 0)
        Assert.Equal("สมศักดิ์", pScreen.txtFirstName.Text)
        pScreen.txtFirstName.Text = "สมหมาย"
        pScreen.btnSave.PerformClick()
        Assert.Equal("สมหมาย", DataAccess.GetParentByParentId(1).FirstName)

        ' A name search for part of the new first name leaves one row.
        pScreen.rdbName.Checked = True
        pScreen.txtSearch.Text = "หมาย"
        pScreen.btnSearchParent.PerformClick()
        Assert.Equal(1, pScreen.lstParent.Items.Count)

        ' Delete acts on the opened parent even though the list has no selection. The refreshed
        ' list is then empty.
        PickThenDeselect(pScreen.lstParent, 0)
        pScreen.btnDelete.PerformClick()
        Assert.Null(DataAccess.GetParentByParentId(1))
        Assert.Empty(pScreen.lstParent.Items)
    End Sub

    <Fact>
    Public Sub TeacherIsAddedWithCascadingAddressOpenedEditedAndDeleted()
        Dim pScreen As FrmManageTeacher = Open(Of FrmManageTeacher)(Main.ToolStripMenuItemAj)
        pScreen.txtFirstName.Text = "สมชาย"
        pScreen.txtLastName.Text = "ใจดี"
        TypeInto(pScreen.txtAddress, "10 ถนนนิมมานเหมินท์")
        pScreen.txtContactNumber.Text = "0899999999"
        pScreen.cbxPrefix.SelectedIndex = 3
        ' Index 2 is province id 2, whose amphur list is checked next with its placeholder first.
        pScreen.cbxProvince.SelectedIndex = 2
        ' Choosing เชียงใหม่ lists its amphurs, and an amphur its districts.
        Assert.Equal({"--เลือกอำเภอ--", "เมืองเชียงใหม่", "จอมทอง"}, pScreen.cbxAmphur.Items.Cast(Of DataRowView).Select(Function(r) r("AMPHUR_NAME").ToString()).ToArray())
        pScreen.cbxAmphur.SelectedIndex = 1
        ' The list holds a placeholder plus the two districts of that amphur.
        Assert.Equal(3, pScreen.cbxDistrict.Items.Count)
        pScreen.cbxDistrict.SelectedIndex = 2
        pScreen.btnSave.PerformClick()
        Dim pTeacher As Teacher = DataAccess.GetTeacherByTeacherId(1)
        ' Positions differ from ids: amphur index 1 is saved as id 3 and district index 2 as id 6,
        ' so the screen stores the selected ids.
        Assert.Equal({2, 3, 6}, {pTeacher.ProvinceId, pTeacher.AmphurId, pTeacher.DistrictId})
        Assert.Equal("10 ถนนนิมมานเหมินท์", pTeacher.Address)

        Pick(pScreen.lstTeacher, 0)
        ' Reopening refills province, amphur and district in turn, so the district saved earlier
        ' shows again.
        Assert.Equal("พระสิงห์", pScreen.cbxDistrict.Text)
        pScreen.txtLastName.Text = "ใจงาม"
        pScreen.btnSave.PerformClick()
        Assert.Equal("ใจงาม", DataAccess.GetTeacherByTeacherId(1).LastName)

        PickThenDeselect(pScreen.lstTeacher, 0)
        pScreen.btnDelete.PerformClick()
        Assert.Null(DataAccess.GetTeacherByTeacherId(1))
        Assert.Empty(pScreen.lstTeacher.Items)
    End Sub

    <Fact>
    Public Sub ClassIsAddedAsJuniorOrSeniorEditedAndDeleted()
        Dim pScreen As FrmManageClass = Open(Of FrmManageClass)(Main.ToolStripMenuItemClass)
        pScreen.txtClassName.Text = "ม.1/1"
        ' With the high-school option unticked, the class is saved as grade 1. The second class,
        ' with it ticked, gets grade 2.
        pScreen.btnSave.PerformClick()
        pScreen.txtClassName.Text = "ม.4/1"
        pScreen.rdbHighSchool.Checked = True
        pScreen.btnSave.PerformClick()
        Assert.Equal({1, 2}, {DataAccess.GetClassByClassId(1).Grade, DataAccess.GetClassByClassId(2).Grade})

        ' Index 1 is the second class, id 2, and opening it ticks the high-school option again.
        Pick(pScreen.LstClass, 1)
        Assert.True(pScreen.rdbHighSchool.Checked)
        pScreen.txtClassName.Text = "ม.4/2"
        pScreen.btnSave.PerformClick()
        Assert.Equal("ม.4/2", DataAccess.GetClassByClassId(2).ClassName)

        ' Here Delete runs with the row still selected. Only class 1 goes, and one row stays
        ' listed.
        Pick(pScreen.LstClass, 0)
        pScreen.btnDelete.PerformClick()
        Assert.Null(DataAccess.GetClassByClassId(1))
        Assert.Equal(1, pScreen.LstClass.Items.Count)
    End Sub

    <Fact>
    Public Sub SchoolIsAddedEditedAndDeletedNotAUser()
        Dim pScreen As FrmSchool = Open(Of FrmSchool)(Main.ToolStripMenuItemSchool)
        pScreen.txtSchoolName.Text = "โรงเรียนบ้านตัวอย่าง"
        pScreen.txtAddress.Text = "1 หมู่ 1"
        ChooseAddress(pScreen.cbxProvince, pScreen.cbxAmphur, pScreen.cbxDistrict)
        pScreen.btnSave.PerformClick()
        Assert.Equal("โรงเรียนบ้านตัวอย่าง", DataAccess.GetSchoolBySchoolId(1).SchoolName)

        Pick(pScreen.lstSchool, 0)
        pScreen.txtSchoolName.Text = "โรงเรียนวัดตัวอย่าง"
        pScreen.btnSave.PerformClick()
        Assert.Equal("โรงเรียนวัดตัวอย่าง", DataAccess.GetSchoolBySchoolId(1).SchoolName)

        ' School 1 and the seed user 1 share an id: deleting the school leaves the user.
        PickThenDeselect(pScreen.lstSchool, 0)
        pScreen.btnDelete.PerformClick()
        Assert.Null(DataAccess.GetSchoolBySchoolId(1))
        Assert.Empty(pScreen.lstSchool.Items)
        Assert.NotNull(DataAccess.GetUserByUserId(1))
    End Sub

    <Fact>
    Public Sub UserIsAddedOnceEditedKeepingItsPasswordAndDeleted()
        Dim pScreen As FrmUserSetting = Open(Of FrmUserSetting)(Main.ToolStripMenuItemUserSetting)
        pScreen.cbxPrefix.SelectedIndex = 4
        pScreen.txtFirstName.Text = "มาลี"
        pScreen.txtLastName.Text = "ศรีสุข"
        pScreen.txtIdCard.Text = "3100000000002"
        pScreen.txtUserName.Text = "malee"
        pScreen.txtPassword.Text = "secret"
        pScreen.btnSave.PerformClick()
        ' Authenticating with the typed name and password proves the user was stored with them.
        Dim pUser As User = DataAccess.Authenticate("malee", "secret")
        Assert.NotNull(pUser)

        ' The same user name, then the same ID card number, is refused.
        pScreen.cbxPrefix.SelectedIndex = 4
        pScreen.txtFirstName.Text = "มาลัย"
        pScreen.txtLastName.Text = "ศรีสุข"
        pScreen.txtIdCard.Text = "3100000000009"
        pScreen.txtUserName.Text = "malee"
        pScreen.txtPassword.Text = "other"
        pScreen.btnSave.PerformClick()
        ' The reused user name is refused first. Once the name is changed, the reused ID card
        ' number is refused.
        Assert.Equal("ชื่อนี้ถูกใช้ไปแล้ว", Dialogs.LastMessage)
        pScreen.txtUserName.Text = "malai"
        pScreen.txtIdCard.Text = "3100000000002"
        pScreen.btnSave.PerformClick()
        Assert.Equal("รหัสบัตรประชาชนนี้ถูกใช้ไปแล้ว", Dialogs.LastMessage)
        ' There are two rows, the seeded admin and malee, so neither refused attempt was stored.
        Assert.Equal(2, DataAccess.GetUserDs().Tables(0).Rows.Count)

        ' A blank password keeps the old one.
        pScreen.btnClear.PerformClick()
        ' The list shows the newest user first, so the row is found by its Tag id after Clear
        ' empties the form.
        PickTagged(pScreen.LstUser, pUser.UserId)
        Assert.Equal("malee", pScreen.txtUserName.Text)
        pScreen.txtFirstName.Text = "มาลีวรรณ"
        pScreen.txtPassword.Text = ""
        pScreen.btnSave.PerformClick()
        ' Authenticating with the old password and reading the new first name shows the edit kept
        ' the password.
        Assert.Equal("มาลีวรรณ", DataAccess.Authenticate("malee", "secret").FirstName)

        PickTagged(pScreen.LstUser, pUser.UserId)
        pScreen.LstUser.SelectedItems.Clear()
        ' The opened user is removed though the list is deselected, and the seeded admin stays
        ' listed.
        pScreen.btnDelete.PerformClick()
        Assert.Null(DataAccess.GetUserByUserId(pUser.UserId))
        Assert.Equal(1, pScreen.LstUser.Items.Count)
    End Sub

    <Fact>
    Public Sub UserAndTeacherOpenWithTheirOwnPrefixAfterALowerPrefixIsDeleted()
        ' Removing prefix 2 moves every later prefix up one place in the combo, so id 4 no longer
        ' sits at index 4.
        DataAccess.DeletePrefixByPrefixId(2)
        Dim nUser As Integer = DataAccess.AddUser(New User With {.PrefixId = 4, .FirstName = "มาลี", .LastName = "ศรีสุข", .IdCard = "3100000000002", .UserName = "malee", .Password = "secret"})
        Dim pUsers As FrmUserSetting = Open(Of FrmUserSetting)(Main.ToolStripMenuItemUserSetting)
        PickTagged(pUsers.LstUser, nUser)
        ' The opened user's prefix is found by id, not position, and the save below keeps PrefixId
        ' 4.
        Assert.Equal("นาง", pUsers.cbxPrefix.Text)
        pUsers.txtFirstName.Text = "มาลีวรรณ"
        pUsers.btnSave.PerformClick()
        Assert.Equal(4, DataAccess.GetUserByUserId(nUser).PrefixId)

        ' นางสาว (id 5) now stands at position 4, the last one.
        DataAccess.AddTeacher(New Teacher With {.FirstName = "สมศรี", .LastName = "ใจดี", .Address = "", .ContactNumber = "", .PrefixId = 5, .ProvinceId = 2, .AmphurId = 3, .DistrictId = 6})
        Dim pTeachers As FrmManageTeacher = Open(Of FrmManageTeacher)(Main.ToolStripMenuItemAj)
        ' Teacher 1 is the only teacher, so row 0 opens it with prefix id 5 shown.
        Pick(pTeachers.lstTeacher, 0)
        Assert.Equal("นางสาว", pTeachers.cbxPrefix.Text)
        pTeachers.txtLastName.Text = "ใจงาม"
        pTeachers.btnSave.PerformClick()
        Assert.Equal(5, DataAccess.GetTeacherByTeacherId(1).PrefixId)
    End Sub

    <Fact>
    Public Sub PrefixIsAddedAndEditingItsNameKeepsItsStudentsOnlyFlag()
        Dim pScreen As FrmPrefix = Open(Of FrmPrefix)(Main.ToolStripMenuItemPrefixSetting)
        pScreen.txtPrefixName.Text = "สามเณร"
        pScreen.chkOnlyStudent.Checked = True
        pScreen.btnSavePrefix.PerformClick()
        ' The new prefix gets id 6, after the five seeded ones, and keeps the ticked flag.
        Assert.True(DataAccess.GetPrefixByPrefixId(6).OnlyStudent)

        ' Opening a prefix shows its own flag, so renaming นาย keeps it for adults.
        Pick(pScreen.lstPrefix, 2)
        Assert.False(pScreen.chkOnlyStudent.Checked)
        pScreen.txtPrefixName.Text = "นายแพทย์"
        pScreen.btnSavePrefix.PerformClick()
        Dim pPrefix As Prefix = DataAccess.GetPrefixByPrefixId(3)
        Assert.Equal("นายแพทย์", pPrefix.PrefixName)
        Assert.False(pPrefix.OnlyStudent)
        ' Index 5 is the prefix added above, id 6, whose tick shows again.
        Pick(pScreen.lstPrefix, 5)
        Assert.True(pScreen.chkOnlyStudent.Checked)
        ' Clear drops the tick of the opened prefix: a new one is for adults unless ticked.
        pScreen.btnClean.PerformClick()
        pScreen.txtPrefixName.Text = "ดร."
        pScreen.btnSavePrefix.PerformClick()
        Assert.False(DataAccess.GetPrefixByPrefixId(7).OnlyStudent)

        PickThenDeselect(pScreen.lstPrefix, 5)
        ' Deletes id 6, the opened row, leaving the five seeded prefixes and id 7.
        pScreen.btnDeletePrefix.PerformClick()
        Assert.Null(DataAccess.GetPrefixByPrefixId(6))
        Assert.Equal(6, pScreen.lstPrefix.Items.Count)
    End Sub

    <Fact>
    Public Sub GoodBehaviourCategoryIsAddedAfterClearInsteadOfOverwritingTheOpenedOne()
        Dim pScreen As FrmGoodBevhaved = Open(Of FrmGoodBevhaved)(Main.ToolStripMenuItemGoodSetting)
        pScreen.txtName.Text = "ช่วยงานโรงเรียน"
        ' Pasted text passes the digit filter: it is refused, not saved or thrown.
        pScreen.txtPoint.Text = "5 คะแนน"
        pScreen.btnSave.PerformClick()
        Assert.Equal("กรุณากรอกข้อมูลให้ครบก่อนทำการบันทึก", Dialogs.LastMessage)
        pScreen.txtPoint.Text = "5"
        ' Id 1 is the first category; opening it and saving 10 updates that row.
        pScreen.btnSave.PerformClick()
        Pick(pScreen.LstGoodBehavedCategory, 0)
        pScreen.txtPoint.Text = "10"
        pScreen.btnSave.PerformClick()
        Assert.Equal(10, DataAccess.GetGoodBehavedCategoryByGoodBehavedCategoryId(1).GoodBehavedCategoryPoint)

        Pick(pScreen.LstGoodBehavedCategory, 0)
        ' Clear drops the opened row, so the next save inserts id 2 and leaves id 1 untouched, as
        ' the two reads below show.
        pScreen.btnClear.PerformClick()
        pScreen.txtName.Text = "เก็บของได้ส่งคืน"
        pScreen.txtPoint.Text = "20"
        pScreen.btnSave.PerformClick()
        Assert.Equal("ช่วยงานโรงเรียน", DataAccess.GetGoodBehavedCategoryByGoodBehavedCategoryId(1).GoodBehavedCategoryName)
        Assert.Equal(2, DataAccess.GetGoodBehavedCategoryDs().Tables(0).Rows.Count)

        PickThenDeselect(pScreen.LstGoodBehavedCategory, 0)
        ' The opened row is deleted with the list deselected, leaving one category.
        pScreen.btnDelete.PerformClick()
        Assert.Equal(1, DataAccess.GetGoodBehavedCategoryDs().Tables(0).Rows.Count)
        Assert.Equal(1, pScreen.LstGoodBehavedCategory.Items.Count)
    End Sub

    <Fact>
    Public Sub MisconductCategoryIsAddedEditedAndDeleted()
        Dim pScreen As FrmBadBehaved = Open(Of FrmBadBehaved)(Main.ToolStripMenuItemBadSetting)
        ' With nothing opened, Delete only shows the pick-a-row message.
        pScreen.btnDelete.PerformClick()
        Assert.Equal("กรุณาเลือกรายการก่อนทำการลบข้อมูล", Dialogs.LastMessage)
        pScreen.txtName.Text = "มาสาย"
        pScreen.txtPoint.Text = "5"
        pScreen.btnSave.PerformClick()
        Pick(pScreen.LstMisconductCategory, 0)
        ' 99999999999 exceeds the Int32 maximum of 2147483647. With a row open, it is refused with
        ' the edit message rather than thrown.
        pScreen.txtPoint.Text = "99999999999"
        pScreen.btnSave.PerformClick()
        Assert.Equal("กรุณากรอกข้อมูลให้ครบก่อนทำการแก้ไข", Dialogs.LastMessage)
        pScreen.txtPoint.Text = "10"
        pScreen.btnSave.PerformClick()
        Assert.Equal(10, DataAccess.GetMisconductCategoryByMisconductCategoryId(1).MisconductCategoryPoint)
        PickThenDeselect(pScreen.LstMisconductCategory, 0)
        ' The opened category is deleted even after the list is deselected.
        pScreen.btnDelete.PerformClick()
        Assert.Null(DataAccess.GetMisconductCategoryByMisconductCategoryId(1))
        Assert.Empty(pScreen.LstMisconductCategory.Items)
    End Sub

    <Fact>
    Public Sub StudentsOfAClassAreMovedAndTheScreenClears()
        ' Both classes are grade 1, and the two students start in nFrom for year 2568, term 2.
        Dim nFrom As Integer = DataAccess.AddClass(New ClassStudent With {.ClassName = "ม.1/1", .Grade = 1})
        Dim nTo As Integer = DataAccess.AddClass(New ClassStudent With {.ClassName = "ม.2/1", .Grade = 1})
        Dim nTeacher As Integer = DataAccess.AddTeacher(New Teacher With {.FirstName = "สมชาย", .LastName = "ใจดี", .Address = "", .ContactNumber = "", .PrefixId = 3})
        For Each sCode As String In {"6001", "6002"}
            DataAccess.AddStudent(New Student With {.StudentCode = sCode, .IdCard = "", .PrefixId = 1, .FirstName = "นักเรียน" & sCode, .LastName = "", .Sex = "Male",
                                  .Birthday = New Date(2013, 5, 1), .Address = "", .Zipcode = "", .PhoneNumber = "", .Blood = "O", .MedicalProblem = "", .DoilyPocketMoney = "",
                                  .LearningProblem = "", .Year = 2568, .ClassId = nFrom, .Term = 2, .TeacherId = nTeacher})
        Next
        Dim pScreen As FrmMoveStudent = Open(Of FrmMoveStudent)(Main.ToolStripMenuItemMoveStudentSetting)
        pScreen.txtSearchYear.Text = "2568"
        ' The class and teacher boxes are set by id through SelectedValue. The term box takes the
        ' text item "1".
        pScreen.cbxSearchClass.SelectedValue = nFrom
        pScreen.btnSearchStudent.PerformClick()
        Assert.Equal(2, pScreen.lstStudent.Items.Count)
        ' Unticking item 1, student 6002, leaves only 6001 to move.
        pScreen.lstStudent.Items(1).Checked = False
        pScreen.txtYearMoveTo.Text = "2569"
        pScreen.cbxClassMoveTo.SelectedValue = nTo
        pScreen.cbxTermMoveTo.SelectedItem = "1"
        pScreen.cbxTeacherMoveTo.SelectedValue = nTeacher
        pScreen.btnSave.PerformClick()
        Dim pMoved As Student = DataAccess.GetStudentByStudentCode(6001)
        ' The moved student has the target year, class and term, while the unticked one stays in
        ' nFrom.
        Assert.Equal({2569, nTo, 1}, {pMoved.Year, pMoved.ClassId, pMoved.Term})
        Assert.Equal(nFrom, DataAccess.GetStudentByStudentCode(6002).ClassId)

        ' Loading lists the searched year and class only; the opened row is the one Delete
        ' removes; Clear empties the list; Close closes.
        pScreen.LoadStudentData()
        ' Only 6002 still matches year 2568 and class nFrom.
        Assert.Equal({"6002"}, pScreen.lstStudent.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        PickThenDeselect(pScreen.lstStudent, 0)
        pScreen.btnDelete.PerformClick()
        Assert.Null(DataAccess.GetStudentByStudentCode(6002))
        Assert.Empty(pScreen.lstStudent.Items)
        ' No student matches any more, so the list is empty both before and after Clear.
        pScreen.btnSearchStudent.PerformClick()
        pScreen.btnClear.PerformClick()
        Assert.Empty(pScreen.lstStudent.Items)
        pScreen.btnClose.PerformClick()
        Assert.True(pScreen.IsDisposed)
    End Sub

End Class
