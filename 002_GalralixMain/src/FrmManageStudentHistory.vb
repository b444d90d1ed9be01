' Runs a maximized form for adding, editing, deleting and finding student records through one
' SqlDataAccess that is created on first use. On load it fills the lookup combo boxes, then the
' province list, then the student list. Each lookup list except blood group gets a placeholder row
' with id 0 at index 0, so index 0 means nothing is chosen. Picking a list row stores that row's
' StudentId in m_nCurrentStudentId and copies the record into the controls, and Save then updates
' that record. When the id is 0, Save adds a new student instead. Province, amphur and district
' are chained: changing the province rebuilds the amphur list, and changing the amphur rebuilds
' the district list.
Imports Telerik.WinControls
Imports System.Text.RegularExpressions
Imports Galralix.Data
Imports Galralix.BLL

Public Class FrmManageStudentHistory
    ''' <summary>
    ''' Created on first use by the DataAccess property and then reused for every query the form
    ''' makes.
    ''' </summary>
    Private m_pDataAccess As SqlDataAccess
    ''' <summary>
    ''' StudentId of the record shown in the controls, where 0 means none. It is set from the Tag of
    ''' the selected list row and reset to 0 by ClearControlsData, and it decides whether
    ''' btnSave_Click updates or adds.
    ''' </summary>
    Private m_nCurrentStudentId As Integer
    ''' <summary>
    ''' Last ids read from the selected province and amphur rows by their SelectedIndexChanged
    ''' handlers.
    ''' </summary>
    Private nProvinceId, nAmphurId As Integer

    ''' <summary>
    ''' Builds the connection from GlobalData.ConnectionString the first time it is read, and every
    ''' later read returns that same instance.
    ''' </summary>
    Private ReadOnly Property DataAccess() As Galralix.Data.SqlDataAccess
        Get
            If IsNothing(m_pDataAccess) Then
                m_pDataAccess = New Galralix.Data.SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
    End Property

    ''' <summary>
    ''' The lookup lists are bound before the student list is filled, and the placeholder rows they
    ''' add at index 0 are what the save checks and ClearControlsData rely on.
    ''' </summary>
    Private Sub FrmManageStudentHistory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        'Init Prefix CboBox
        InitComboBox()
        'Init Province
        InitProvince()
        LoadStudentData()
    End Sub

    ''' <summary>
    ''' Reloads the whole list from GetStudentWithPrefixDs, which drops any search filter that was
    ''' applied. Only the first table of the DataSet is read.
    ''' </summary>
    Public Sub LoadStudentData()

        Dim dsStudentPrefix As DataSet = DataAccess.GetStudentWithPrefixDs
        ' The list is cleared first so that each reload replaces the rows instead of appending to
        ' them.
        lstStudent.Items.Clear()
        For Each dr As DataRow In dsStudentPrefix.Tables(0).Rows
            AddDataToListView(dr)
        Next

    End Sub

    ''' <summary>
    ''' Copies one student's fields into the controls. If no record comes back for the id, the
    ''' controls are emptied through ClearControlsData instead.
    ''' </summary>
    Public Sub ShowDataOnControl(ByVal nStudentId As Integer)
        Dim objStudent As BLL.Student = DataAccess.GetStudentByStudentId(nStudentId)
        If Not IsNothing(objStudent) Then
            txtCode.Text = objStudent.StudentCode
            Me.txtFirstName.Text = objStudent.FirstName
            Me.txtLastName.Text = objStudent.LastName
            Me.txtIdCard.Text = objStudent.IdCard
            ' Any Sex value other than the exact string Male, including a different letter case,
            ' selects Female.
            If objStudent.Sex = "Male" Then
                Me.rdbMale.Checked = True
                Me.rdbFemale.Checked = False
            Else
                Me.rdbFemale.Checked = True
                Me.rdbMale.Checked = False
            End If
            Me.dtpBirthday.Value = objStudent.Birthday
            Me.txtAddress.Text = objStudent.Address
            ' Province is set before amphur, and amphur before district, because each change
            ' rebuilds the next list through the SelectedIndexChanged handlers. In any other
            ' order, the later value would be looked up in a list that still belongs to the
            ' previous choice.
            Me.cbxProvince.SelectedValue = objStudent.ProvinceId
            Me.cbxAmphur.SelectedValue = objStudent.AmphurId
            Me.cbxDistrict.SelectedValue = objStudent.DistrictId
            Me.txtZipcode.Text = objStudent.Zipcode
            Me.txtPhoneNumber.Text = objStudent.PhoneNumber
            ' Blood group and term are matched by their item text, while the other combo boxes are
            ' matched by their bound id column.
            Me.cbxBlood.SelectedItem = objStudent.Blood
            Me.txtMedicalProblem.Text = objStudent.MedicalProblem
            Me.txtDoilyPocketMoney.Text = objStudent.DoilyPocketMoney
            Me.txtLearningProblem.Text = objStudent.LearningProblem
            Me.cbxSchool.SelectedValue = objStudent.SchoolId
            Me.cbxParent.SelectedValue = objStudent.ParentId
            Me.cbxPrefix.SelectedValue = objStudent.PrefixId
            Me.txtYear.Text = objStudent.Year
            Me.cbxClass.SelectedValue = objStudent.ClassId
            Me.cbxTerm.SelectedItem = objStudent.Term.ToString
            Me.cbxTeacher.SelectedValue = objStudent.TeacherId

        Else
            ClearControlsData()
        End If
    End Sub

    ''' <summary>
    ''' Adds a new student from the controls. The checks run in a fixed order, and the first one
    ''' that fails shows its message and returns, so nothing is written unless every check passes.
    ''' </summary>
    Public Sub SaveData()
        ' SelectedIndex <= 0 rejects both the placeholder row at index 0 and the state with no
        ' selection (-1).
        If txtCode.Text = "" Or txtFirstName.Text = "" Or txtLastName.Text = "" Or txtIdCard.Text = "" _
            Or txtPhoneNumber.Text = "" Or cbxPrefix.SelectedIndex <= 0 Then
            MessageBox.Show("กรุณากรอกข้อมูลให้ครบก่อนทำการบันทึก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The code must not already exist. This lookup runs before the address and class checks,
        ' so a duplicate code is reported even while those fields are still empty.
        Dim bResult As Boolean = DataAccess.IsExistStudentCode(txtCode.Text)
        If bResult = True Then
            MessageBox.Show("รหัสนักเรียนนี้ถูกใช้ไปแล้ว กรุณาลองใหม่อีกครั้ง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Index 0 is the placeholder row added by InitProvince. The same index-0 rule is used for
        ' the amphur, district, class and teacher lists below.
        If cbxProvince.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกจังหวัด", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If cbxAmphur.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกอำเภอ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If cbxDistrict.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกตำบล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If txtYear.Text = "" Then
            MessageBox.Show("กรุณากรอกปีการศึกษา", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If cbxClass.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกห้องเรียน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If cbxTerm.SelectedItem = "" Then
            MessageBox.Show("กรุณาเลือกเทอม", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If cbxTeacher.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกครูประจำชั้น", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The record is built from the controls only after every check has passed, and Status
        ' starts at 0 for each new student.
        Dim objStudent As BLL.Student = New BLL.Student
        objStudent.PrefixId = cbxPrefix.SelectedValue
        objStudent.StudentCode = txtCode.Text
        objStudent.FirstName = txtFirstName.Text
        objStudent.LastName = txtLastName.Text
        objStudent.IdCard = txtIdCard.Text
        If rdbMale.Checked = True Then
            objStudent.Sex = "Male"
        Else
            objStudent.Sex = "Female"
        End If
        objStudent.Birthday = dtpBirthday.Value
        objStudent.Address = txtAddress.Text
        objStudent.ProvinceId = cbxProvince.SelectedValue
        objStudent.AmphurId = cbxAmphur.SelectedValue
        objStudent.DistrictId = cbxDistrict.SelectedValue
        objStudent.Zipcode = txtZipcode.Text
        objStudent.PhoneNumber = txtPhoneNumber.Text
        objStudent.Blood = cbxBlood.SelectedItem
        objStudent.MedicalProblem = txtMedicalProblem.Text
        objStudent.DoilyPocketMoney = txtDoilyPocketMoney.Text
        objStudent.LearningProblem = txtLearningProblem.Text
        objStudent.SchoolId = cbxSchool.SelectedValue
        objStudent.ParentId = cbxParent.SelectedValue
        objStudent.Year = txtYear.Text
        objStudent.ClassId = cbxClass.SelectedValue
        objStudent.Term = cbxTerm.SelectedItem
        objStudent.TeacherId = cbxTeacher.SelectedValue
        objStudent.Status = 0
        Dim nStudentId As Integer
        Try
            ' AddStudent returns the new StudentId. A result of 0 or less is handled as a failed
            ' insert, and no score rows are written in that case.
            nStudentId = DataAccess.AddStudent(objStudent)
            If nStudentId <= 0 Then
                MessageBox.Show("ไม่สามารถบันทึกข้อมูลได้ กรุณาลองใหม่อีกครั้ง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                ' Each new student gets two score rows keyed by the new id: a junior row with
                ' Grade 1 and a senior row with Grade 2. Both start at 100 bad points and 0 good
                ' points, and DeleteData removes the same two rows.
                Dim objScoreJunior = New BLL.ScoreJunior()
                objScoreJunior.Grade = 1
                objScoreJunior.StudentId = nStudentId
                objScoreJunior.TotalBadPoint = 100
                objScoreJunior.TotalGoodPoint = 0
                DataAccess.AddScoreJunior(objScoreJunior)

                Dim objScoreSenior = New BLL.ScoreSenior()
                objScoreSenior.Grade = 2
                objScoreSenior.StudentId = nStudentId
                objScoreSenior.TotalBadPoint = 100
                objScoreSenior.TotalGoodPoint = 0
                DataAccess.AddScoreSenior(objScoreSenior)
                MessageBox.Show("บันทึกข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The list is reloaded before the controls are cleared, so the new row shows and
                ' m_nCurrentStudentId goes back to 0. That keeps the next Save an add.
                LoadStudentData()
                ClearControlsData()
            End If
        Catch ex As Exception
            ' The Catch covers all three inserts, so an error from a score insert is reported the
            ' same way as one from AddStudent, with the exception message appended.
            MessageBox.Show(String.Format("ไม่สามารถบันทึกข้อมูลได้ กรุณาลองใหม่อีกครั้ง {0}", ex.Message), "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the controls back over the record whose id is m_nCurrentStudentId. The record is
    ''' first read back to confirm it still exists, and a list row must also be selected.
    ''' </summary>
    Public Sub UpdateData()
        Dim objStudent = DataAccess.GetStudentByStudentId(m_nCurrentStudentId)
        If IsNothing(objStudent) Then
            MessageBox.Show("ไม่พบผู้ใช้งานรายนี้ กรุณาลองใหม่อีกครั้ง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If lstStudent.SelectedItems.Count = 0 Then
                MessageBox.Show("เลือกรายการที่ต้องการแก้ไขก่อน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        ' Unlike SaveData, the student code and phone number are not required here.
        If txtFirstName.Text = "" Or txtLastName.Text = "" Or txtIdCard.Text = "" _
            Or cbxPrefix.SelectedIndex <= 0 Then
            MessageBox.Show("กรุณากรอกข้อมูลให้ครบก่อนทำการแก้ไข", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtFirstName.Select()
            Exit Sub
        End If

        If cbxProvince.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกจังหวัด", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If cbxAmphur.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกอำเภอ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If cbxDistrict.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกตำบล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If txtYear.Text = "" Then
            MessageBox.Show("กรุณากรอกปีการศึกษา", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If cbxClass.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกห้องเรียน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If cbxTerm.SelectedItem = "" Then
            MessageBox.Show("กรุณาเลือกเทอม", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If cbxTeacher.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกครูประจำชั้น", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' A fresh object is filled from every control, rather than editing the one read above, so
        ' every stored field is overwritten and Status is set back to 0.
        Dim objStudentEdit As BLL.Student = New BLL.Student
        objStudentEdit.StudentId = m_nCurrentStudentId
        objStudentEdit.StudentCode = txtCode.Text
        objStudentEdit.PrefixId = cbxPrefix.SelectedValue
        objStudentEdit.FirstName = txtFirstName.Text
        objStudentEdit.LastName = txtLastName.Text
        objStudentEdit.IdCard = txtIdCard.Text
        If rdbMale.Checked = True Then
            objStudentEdit.Sex = "Male"
        Else
            objStudentEdit.Sex = "Female"
        End If
        objStudentEdit.Birthday = dtpBirthday.Value
        objStudentEdit.Address = txtAddress.Text
        objStudentEdit.ProvinceId = cbxProvince.SelectedValue
        objStudentEdit.AmphurId = cbxAmphur.SelectedValue
        objStudentEdit.DistrictId = cbxDistrict.SelectedValue
        objStudentEdit.Zipcode = txtZipcode.Text
        objStudentEdit.PhoneNumber = txtPhoneNumber.Text
        objStudentEdit.Blood = cbxBlood.SelectedItem
        objStudentEdit.MedicalProblem = txtMedicalProblem.Text
        objStudentEdit.DoilyPocketMoney = txtDoilyPocketMoney.Text
        objStudentEdit.LearningProblem = txtLearningProblem.Text
        objStudentEdit.SchoolId = cbxSchool.SelectedValue
        objStudentEdit.ParentId = cbxParent.SelectedValue
        objStudentEdit.Year = txtYear.Text
        objStudentEdit.ClassId = cbxClass.SelectedValue
        objStudentEdit.Term = cbxTerm.SelectedItem
        objStudentEdit.TeacherId = cbxTeacher.SelectedValue
        objStudentEdit.Status = 0

        ' No Try wraps this call, so an exception from UpdateStudent leaves this method before the
        ' success message, the reload and the clear.
        DataAccess.UpdateStudent(objStudentEdit)

        MessageBox.Show("แก้ไขข้อมูลเรียบร้อยแล้ว", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
        LoadStudentData()
        ClearControlsData()

    End Sub

    ''' <summary>
    ''' Empties the inputs and resets m_nCurrentStudentId to 0, so the next Save adds a new student.
    ''' If the province index actually changes to 0, its handler reloads the amphur and district
    ''' lists for id 0, and the two lines after it then pick index 0 in those lists.
    ''' </summary>
    Public Sub ClearControlsData()
        m_nCurrentStudentId = 0
        Me.txtCode.Text = ""
        Me.cbxPrefix.SelectedIndex = 0
        Me.txtFirstName.Text = ""
        Me.txtLastName.Text = ""
        Me.txtIdCard.Text = ""
        Me.rdbMale.Checked = True
        Me.rdbFemale.Checked = False
        Me.dtpBirthday.Value = Date.Now
        Me.txtZipcode.Text = ""
        Me.txtPhoneNumber.Text = ""
        ' -1 leaves blood group with no selection, because that list holds only the four group
        ' names and no placeholder row.
        Me.cbxBlood.SelectedIndex = -1
        Me.txtMedicalProblem.Text = ""
        Me.txtDoilyPocketMoney.Text = ""
        Me.txtLearningProblem.Text = ""
        Me.cbxClass.SelectedIndex = 0
        Me.cbxSchool.SelectedIndex = 0
        Me.cbxParent.SelectedIndex = 0
        Me.txtAddress.Text = ""
        Me.cbxProvince.SelectedIndex = 0
        Me.cbxAmphur.SelectedIndex = 0
        Me.cbxDistrict.SelectedIndex = 0
        Me.txtFirstName.Select()
    End Sub

    ''' <summary>
    ''' Empties the visible list only; m_nCurrentStudentId and the controls are left as they are.
    ''' </summary>
    Public Sub ClearListData()
        lstStudent.Items.Clear()
    End Sub

    ''' <summary>
    ''' Deletion works on the current id and the selected list row. The student row is deleted
    ''' first, then the junior and senior score rows for the same id.
    ''' </summary>
    Public Sub DeleteData()
        If m_nCurrentStudentId = 0 Then
            MessageBox.Show("กรุณาเลือกรายการก่อนทำการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            ' Only OK goes on to delete; Cancel or closing the box returns with nothing changed.
            If MessageBox.Show("กรุณายืนยันการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
                Try
                    DataAccess.DeleteByStudentId(m_nCurrentStudentId)
                    DataAccess.DeleteScoreJuniorByStudentId(m_nCurrentStudentId)
                    DataAccess.DeleteScoreSeniorByStudentId(m_nCurrentStudentId)
                    MessageBox.Show("เสร็จสิ้นการลบข้อมูล", "แจ้งให้ทราบ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The selected row is taken out of the list; with no selection the list is
                    ' reloaded from the database.
                    If lstStudent.SelectedItems.Count > 0 Then
                        ' Removing the row changes the selection, but the selection handler does
                        ' nothing when no row is selected. So ClearControlsData below is what
                        ' resets the id.
                        lstStudent.Items.Remove(lstStudent.SelectedItems(0))
                    Else
                        LoadStudentData()
                    End If
                    ClearControlsData()
                Catch ex As Exception
                    ' An exception from any of the three deletes ends up here, and deletes that
                    ' already ran before it are not undone by this method.
                    MessageBox.Show("พบข้อผิดพลาดไม่สามารถลบข้อมูลได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try
            End If
        End If
    End Sub

#Region "Private Method"
    ''' <summary>
    ''' Binds the prefix, class, teacher, school and parent lists. Each list gets a new row inserted
    ''' at position 0, with id 0 in column 0 and its placeholder text in column 1, and then a copy
    ''' of the table with that row is bound.
    ''' </summary>
    Private Sub InitComboBox()

        Dim dsPrefix As DataSet = DataAccess.GetPrefixOnlyStudentDs
        Dim drPrefix As DataRow = dsPrefix.Tables(0).NewRow
        drPrefix(0) = 0
        drPrefix(1) = "--เลือกคำนำหน้าชื่อ--"
        dsPrefix.Tables(0).Rows.InsertAt(drPrefix, 0)
        cbxPrefix.DataSource = dsPrefix.Tables(0).Copy
        cbxPrefix.DisplayMember = "PrefixName"
        cbxPrefix.ValueMember = "PrefixId"

        'Class
        Dim dsClass As DataSet = DataAccess.GetClassDs
        Dim drClass As DataRow = dsClass.Tables(0).NewRow
        drClass(0) = 0
        drClass(1) = "--เลือกชั้นเรียน--"
        dsClass.Tables(0).Rows.InsertAt(drClass, 0)
        cbxClass.DataSource = dsClass.Tables(0).Copy
        cbxClass.DisplayMember = "ClassName"
        cbxClass.ValueMember = "ClassId"

        'Teacher
        Dim dsTeacher As DataSet = DataAccess.GetTeacherDropdownDs
        Dim drTeacher As DataRow = dsTeacher.Tables(0).NewRow
        drTeacher(0) = 0
        drTeacher(1) = "--เลือกคูรที่ปรึกษา--"
        dsTeacher.Tables(0).Rows.InsertAt(drTeacher, 0)
        cbxTeacher.DataSource = dsTeacher.Tables(0).Copy
        cbxTeacher.DisplayMember = "TeacherFullName"
        cbxTeacher.ValueMember = "TeacherId"

        'School
        Dim dsSchool As DataSet = DataAccess.GetSchoolDs
        Dim drSchool As DataRow = dsSchool.Tables(0).NewRow
        drSchool(0) = 0
        drSchool(1) = "--เลือกโรงเรียน--"
        dsSchool.Tables(0).Rows.InsertAt(drSchool, 0)
        cbxSchool.DataSource = dsSchool.Tables(0).Copy
        cbxSchool.DisplayMember = "SchoolName"
        cbxSchool.ValueMember = "SchoolId"

        'Parent
        Dim dsParent As DataSet = DataAccess.GetParentDropdownDs
        Dim drParent As DataRow = dsParent.Tables(0).NewRow
        drParent(0) = 0
        drParent(1) = "--เลือกผู้ปกครอง--"
        dsParent.Tables(0).Rows.InsertAt(drParent, 0)
        cbxParent.DataSource = dsParent.Tables(0).Copy
        cbxParent.DisplayMember = "ParentFullName"
        cbxParent.ValueMember = "ParentId"

        ' Blood groups are plain strings added to Items with no placeholder, which is why
        ' ClearControlsData uses -1 for this list.
        Me.cbxBlood.Items.AddRange(New String() {"O", "A", "B", "AB"})

    End Sub

    ''' <summary>
    ''' Province rows take the placeholder text in column 2 rather than column 1, so the placeholder
    ''' shows only if PROVINCE_NAME, the display member, is that column.
    ''' </summary>
    Private Sub InitProvince()
        Dim dsProvince As DataSet = DataAccess.GetProvince
        Dim drProvince As DataRow = dsProvince.Tables(0).NewRow
        drProvince(0) = 0
        drProvince(2) = "--เลือกจังหวัด--"
        dsProvince.Tables(0).Rows.InsertAt(drProvince, 0)
        cbxProvince.DataSource = dsProvince.Tables(0).Copy
        cbxProvince.DisplayMember = "PROVINCE_NAME"
        cbxProvince.ValueMember = "PROVINCE_ID"
    End Sub

    ''' <summary>
    ''' Reloads the amphur list for one province, with a placeholder of id 0 at index 0. The
    ''' parameter hides the field of the same name, so the field is not changed here.
    ''' </summary>
    Private Sub InitAmphur(ByVal nProvinceId As Integer)
        Dim dsAmphur As DataSet = DataAccess.GetAmphurByProvinceId(nProvinceId)
        Dim drAmphur As DataRow = dsAmphur.Tables(0).NewRow
        drAmphur(0) = 0
        drAmphur(2) = "--เลือกอำเภอ--"
        dsAmphur.Tables(0).Rows.InsertAt(drAmphur, 0)
        cbxAmphur.DataSource = dsAmphur.Tables(0).Copy
        cbxAmphur.DisplayMember = "AMPHUR_NAME"
        cbxAmphur.ValueMember = "AMPHUR_ID"
    End Sub

    ''' <summary>
    ''' Same pattern as InitAmphur, one level down: it lists the districts of one amphur.
    ''' </summary>
    Private Sub InitDistrict(ByVal nAmphurId As Integer)
        Dim dsDistrict As DataSet = DataAccess.GetDistrictByAmphurId(nAmphurId)
        Dim drDistrict As DataRow = dsDistrict.Tables(0).NewRow
        drDistrict(0) = 0
        drDistrict(2) = "--เลือกตำบล--"
        dsDistrict.Tables(0).Rows.InsertAt(drDistrict, 0)
        cbxDistrict.DataSource = dsDistrict.Tables(0).Copy
        cbxDistrict.DisplayMember = "DISTRICT_NAME"
        cbxDistrict.ValueMember = "DISTRICT_ID"
    End Sub

#End Region

#Region "Button Event"
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each key is tested on its own against the pattern, so a typed digit or space is dropped and
    ''' anything else, letters and Backspace included, reaches the box. For example, 7 is blocked
    ''' and a is kept.
    ''' </summary>
    Private Sub txtFirstName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFirstName.KeyPress
        If Regex.IsMatch(e.KeyChar, "^[0-9 ]+$") Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the first-name box: digits and spaces are dropped as they are typed.
    ''' </summary>
    Private Sub txtLastName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLastName.KeyPress
        If Regex.IsMatch(e.KeyChar, "^[0-9 ]+$") Then
            e.Handled = True
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Runs the same update that Save runs when a record is selected.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdateData()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearControlsData()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        DeleteData()
    End Sub

    ''' <summary>
    ''' For example, after picking a list row whose Tag is 15, m_nCurrentStudentId is 15 and Save
    ''' updates student 15. After Clear it is 0, and Save adds a new student.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If m_nCurrentStudentId > 0 Then
            UpdateData()
        Else
            SaveData()
        End If
    End Sub

    ''' <summary>
    ''' When the selection is cleared the count is 0 and nothing happens here, so
    ''' m_nCurrentStudentId keeps the last picked id.
    ''' </summary>
    Private Sub lstStudent_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstStudent.SelectedIndexChanged

        If lstStudent.SelectedItems.Count > 0 Then
            ' The Tag holds the StudentId that AddDataToListView stored there, and it is converted
            ' from Object to Integer on assignment.
            m_nCurrentStudentId = lstStudent.SelectedItems(0).Tag
            ShowDataOnControl(m_nCurrentStudentId)
        End If
    End Sub

    Private Sub txtIdCard_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIdCard.KeyPress
        ' Characters with codes 48 to 57 pass, which are the digits 0–9. Backspace (8) is
        ' allowed as well, and every other key is dropped. The same rule is used for the ID card,
        ' zipcode, phone, pocket money and code boxes.
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            If Asc(e.KeyChar) = 8 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtZipcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtZipcode.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            If Asc(e.KeyChar) = 8 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtPhoneNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPhoneNumber.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            If Asc(e.KeyChar) = 8 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtDoilyPocketMoney_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDoilyPocketMoney.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            If Asc(e.KeyChar) = 8 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub btnSearchStudent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchStudent.Click
        SearchData()
    End Sub

    ''' <summary>
    ''' Adds one list row, with the code as the item text, first and last name as subitems, and
    ''' StudentId in Tag, which the selection handler reads back.
    ''' </summary>
    Private Sub AddDataToListView(ByVal dr As DataRow)
        Dim item As New ListViewItem(dr("StudentCode").ToString)
        item.SubItems.Add(dr("FirstName").ToString)
        item.SubItems.Add(dr("LastName").ToString)
        item.Tag = dr("StudentId")
        lstStudent.Items.Add(item)
    End Sub

    ''' <summary>
    ''' Rebuilds the list from one of two filtered queries chosen by the radio buttons. When the
    ''' trimmed search text is blank, no query runs and the list keeps its current rows.
    ''' </summary>
    Private Sub SearchData()
        Dim strWhereCondition As String = ""
        If rdbSearchByName.Checked Then
            If txtSearchStudent.Text.Trim <> "" Then
                ' Single quotes in the text are doubled before it goes into the LIKE pattern, and
                ' the same text is matched against both names. For example, searching for Ann
                ' lists rows whose first or last name contains Ann.
                strWhereCondition = String.Format(" WHERE FirstName LIKE N'%{0}%' OR LastName LIKE N'%{0}%' ORDER BY StudentId", txtSearchStudent.Text.Trim.Replace("'", "''"))
                Dim dsStudent As DataSet = DataAccess.SearchStudentName(strWhereCondition)
                lstStudent.Items.Clear()
                For i As Integer = 0 To dsStudent.Tables(0).Rows.Count - 1 Step 1
                    AddDataToListView(dsStudent.Tables(0).Rows(i))
                Next
            End If
        Else
            If txtSearchStudent.Text.Trim <> "" Then
                ' The text is turned into an integer and matched against StudentCode, the code the
                ' list shows, as a substring. For example, 12 matches 12, 112 and 1203.
                Dim nCode As Integer = DataManager.ConvertToInteger(txtSearchStudent.Text, 0)
                strWhereCondition = String.Format(" WHERE StudentCode LIKE N'%{0}%' ORDER BY StudentId", nCode)
                Dim dsStudent As DataSet = DataAccess.SearchStudentCode(strWhereCondition)
                lstStudent.Items.Clear()
                For i As Integer = 0 To dsStudent.Tables(0).Rows.Count - 1 Step 1
                    AddDataToListView(dsStudent.Tables(0).Rows(i))
                Next
            End If
        End If
    End Sub

    Private Sub txtSearchStudent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearchStudent.KeyPress
        ' Pressing Enter in the search box runs the same search as the button.
        If e.KeyChar = ControlChars.Cr Then
            SearchData()
        End If
    End Sub

    ''' <summary>
    ''' At index 0, the placeholder, both the amphur and district lists are reloaded for id 0.
    ''' Otherwise the selected province's amphurs are loaded.
    ''' </summary>
    Private Sub cbxProvince_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxProvince.SelectedIndexChanged
        If cbxProvince.SelectedIndex > 0 Then
            ' SelectedItem(0) reads column 0 of the bound row, which is the column where the
            ' placeholder rows store their id of 0.
            nProvinceId = cbxProvince.SelectedItem(0)
            InitAmphur(nProvinceId)
        Else
            InitAmphur(0)
            InitDistrict(0)
        End If
    End Sub

    ''' <summary>
    ''' Same chaining one level down: a real amphur loads its districts, and the placeholder reloads
    ''' the districts for id 0.
    ''' </summary>
    Private Sub cbxAmphur_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxAmphur.SelectedIndexChanged
        If cbxAmphur.SelectedIndex > 0 Then
            nAmphurId = cbxAmphur.SelectedItem(0)
            InitDistrict(nAmphurId)
        Else
            InitDistrict(0)
        End If
    End Sub

    Private Sub txtCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCode.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            If Asc(e.KeyChar) = 8 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub
End Class
