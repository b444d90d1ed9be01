' Lists the students of a chosen year and class so that the ticked ones can be moved to a new
' year, class, term and teacher, and a selected one can be deleted along with its scores. A search
' builds a WHERE clause from the year text and class combo and fills the list view, storing each
' StudentId in the item's Tag. Saving and deleting later read the ids back from those tags.
' Selecting a row records its id in m_nCurrentStudentId, which deletion depends on. The data
' access object is created on first use and reused by every call.
Imports Galralix.Data
Imports Galralix.BLL

Public Class FrmMoveStudent

#Region "Field Region"
    ''' <summary>
    ''' Stays Nothing until the DataAccess property first creates it.
    ''' </summary>
    Private m_pDataAccess As SqlDataAccess
    ''' <summary>
    ''' Set when a list row is selected and stays 0 until then; DeleteData refuses to run while it
    ''' is 0.
    ''' </summary>
    Private m_nCurrentStudentId As Integer
    Private nProvinceId As Integer
    Private nAmphurId As Integer
#End Region

#Region "Property Region"
    ''' <summary>
    ''' Builds one SqlDataAccess from GlobalData.ConnectionString on first access, so every later
    ''' call shares that instance.
    ''' </summary>
    Private ReadOnly Property DataAccess As SqlDataAccess
        Get
            If IsNothing(m_pDataAccess) Then
                m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
    End Property

#End Region

#Region "Private Method Region"
    Private Sub FrmMoveStudent_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        InitComboBox()

    End Sub

    Private Sub btnSearchStudent_Click(sender As Object, e As EventArgs) Handles btnSearchStudent.Click

        SearchData()

    End Sub

    Private Sub InitComboBox()

        Dim dsClass As DataSet = DataAccess.GetClassDs()
        ' The placeholder row gets id 0 in column 0 and prompt text in column 1, and is inserted
        ' at index 0. SelectedIndex 0 therefore means nothing is chosen, which SaveData tests with
        ' SelectedIndex <= 0.
        Dim drClass As DataRow = dsClass.Tables(0).NewRow
        drClass(0) = 0
        drClass(1) = "--เลือกชั้นเรียน--"
        dsClass.Tables(0).Rows.InsertAt(drClass, 0)
        ' Each combo is bound to its own Copy of the table, so the two class boxes keep separate
        ' selections instead of sharing one binding position.
        cbxSearchClass.DataSource = dsClass.Tables(0).Copy
        cbxSearchClass.DisplayMember = "ClassName"
        cbxSearchClass.ValueMember = "ClassId"

        cbxClassMoveTo.DataSource = dsClass.Tables(0).Copy
        cbxClassMoveTo.DisplayMember = "ClassName"
        cbxClassMoveTo.ValueMember = "ClassId"

        Dim dsTeacher As DataSet = DataAccess.GetTeacherDropdownDs()
        Dim drTeacher As DataRow = dsTeacher.Tables(0).NewRow
        drTeacher(0) = 0
        drTeacher(1) = "--เลือกคูรที่ปรึกษา--"
        dsTeacher.Tables(0).Rows.InsertAt(drTeacher, 0)
        cbxTeacherMoveTo.DataSource = dsTeacher.Tables(0).Copy
        cbxTeacherMoveTo.DisplayMember = "TeacherFullName"
        cbxTeacherMoveTo.ValueMember = "TeacherId"

    End Sub

#End Region

#Region "Public Method Region"
    Public Sub LoadStudentData()
        ' Non-numeric year text or the placeholder class fall back to 0. For example, an empty
        ' year with class 3 gives " WHERE Student.Year = 0 AND Student.ClassId = 3 ORDER BY
        ' Student.StudentId".
        Dim nSearchYear As Integer = DataManager.ConvertToInteger(txtSearchYear.Text, 0)
        Dim nClassId As Integer = DataManager.ConvertToInteger(cbxSearchClass.SelectedValue, 0)

        Dim ds As DataSet = DataAccess.GetStudentWithFilter(String.Format(" WHERE Student.Year = {0} AND Student.ClassId = {1} ORDER BY Student.StudentId", nSearchYear, nClassId))
        lstStudent.Items.Clear()
        For Each drStudent As DataRow In ds.Tables(0).Rows
            AddDataToListView(drStudent)
        Next
    End Sub

    Public Sub ShowDataOnControl(ByVal nStudentId As Integer)
        Dim student As Student = DataAccess.GetStudentByStudentId(nStudentId)


        If IsNothing(student) Then
            Exit Sub
        End If


    End Sub

    Public Sub SaveData()

        ' Only the target year and class are required. An unselected teacher still passes and is
        ' saved as 0 through the placeholder value.
        If txtYearMoveTo.Text = "" Or cbxClassMoveTo.SelectedIndex <= 0 Then
            MessageBox.Show("กรุณากรอกข้อมูลให้ครบก่อนทำการบันทึก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim nResult As Integer
        Dim nStudentId As Integer
        Try
            If lstStudent.Items.Count > 0 Then

                For Each lstItem As ListViewItem In lstStudent.Items
                    If lstItem.Checked Then

                        ' Tag holds the StudentId set in AddDataToListView and is implicitly
                        ' converted to Integer.
                        nStudentId = lstItem.Tag
                        Dim student As New Student
                        student = DataAccess.GetStudentByStudentId(nStudentId)
                        student.StudentId = nStudentId
                        student.Year = DataManager.ConvertToInteger(txtYearMoveTo.Text, 0)
                        student.ClassId = DataManager.ConvertToInteger(cbxClassMoveTo.SelectedValue, 0)
                        ' Term takes whatever item is selected, with no check that one was chosen.
                        student.Term = cbxTermMoveTo.SelectedItem
                        student.TeacherId = DataManager.ConvertToInteger(cbxTeacherMoveTo.SelectedValue, 0)

                        ' Each ticked student is updated in its own call. If one throws, the catch
                        ' ends the loop, and earlier updates remain saved.
                        nResult = DataAccess.UpdateStudent(student)

                    End If
                Next

                ' Shown once after the loop, even when no item was ticked.
                MessageBox.Show("บันทึกข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        Catch ex As Exception
            MessageBox.Show($"ไม่สามารถบันทึกข้อมูลได้ กรุณาลองใหม่อีกครั้ง {ex.Message}", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Public Sub ClearListData()
        lstStudent.Items.Clear()
    End Sub

    Public Sub DeleteData()


        If m_nCurrentStudentId = 0 Then
            MessageBox.Show("กรุณาเลือกรายการก่อนทำการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If MessageBox.Show("กรุณายืนยันการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.OK Then

            Try
                ' The student row and then its junior and senior score rows are deleted as
                ' separate calls. A failure partway leaves the earlier deletes in place.
                DataAccess.DeleteByStudentId(m_nCurrentStudentId)
                DataAccess.DeleteScoreJuniorByStudentId(m_nCurrentStudentId)
                DataAccess.DeleteScoreSeniorByStudentId(m_nCurrentStudentId)
                MessageBox.Show("เสร็จสิ้นการลบข้อมูล", "แจ้งให้ทราบ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The selected item is removed locally without re-querying. If the selection has
                ' since been cleared, the list is rebuilt from the current search fields.
                If lstStudent.SelectedItems.Count > 0 Then
                    lstStudent.Items.Remove(lstStudent.SelectedItems(0))
                Else
                    LoadStudentData()
                End If

            Catch ex As Exception
                MessageBox.Show("พบข้อผิดพลาดไม่สามารถลบข้อมูลได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try


        End If

    End Sub

#End Region


    Private Sub AddDataToListView(ByVal dr As DataRow)
        Dim lstView As New ListViewItem(dr("StudentCode").ToString)
        lstView.SubItems.Add(dr("FirstName").ToString)
        lstView.SubItems.Add(dr("LastName").ToString)
        lstView.Tag = dr("StudentId")
        ' Every row starts ticked, so a save moves all listed students unless the user unticks
        ' some.
        lstView.Checked = True
        lstStudent.Items.Add(lstView)
    End Sub

    Private Sub SearchData()

        ' Uses the same filter as LoadStudentData, including the 0 fallbacks.
        Dim strSearchText As String = String.Format(" WHERE Student.Year = {0} AND Student.ClassId = {1} ORDER BY Student.StudentId", DataManager.ConvertToInteger(txtSearchYear.Text, 0), DataManager.ConvertToInteger(cbxSearchClass.SelectedValue, 0))
        Dim ds As DataSet = DataAccess.GetStudentWithFilter(strSearchText)
        lstStudent.Items.Clear()
        For index As Integer = 0 To ds.Tables(0).Rows.Count - 1
            Me.AddDataToListView(ds.Tables(0).Rows(index))
        Next

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ClearListData()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        DeleteData()
    End Sub

    Private Sub lstStudent_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstStudent.SelectedIndexChanged
        If lstStudent.SelectedItems.Count > 0 Then
            ' Only the first selected item is used.
            m_nCurrentStudentId = lstStudent.SelectedItems(0).Tag
            ShowDataOnControl(m_nCurrentStudentId)
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        SaveData()
        ' The list is cleared after every save attempt, successful or not, so another search is
        ' needed to see results.
        lstStudent.Items.Clear()
    End Sub
End Class
