' Lists the students of a chosen academic year and grade band, together with the penalty that
' matches each student's remaining score, so that parent appointments can be booked for them. A
' search queries students with at most 70 bad points and derives each score as 100 minus bad
' points. It maps that score to a penalty and pre-checks only the rows that have no appointment
' for that year, grade and penalty. Selecting a row fills in the parent, the teacher, the grouped
' misconduct categories and the penalty name. Saving inserts one appointment for each checked row,
' so a search must run first to fill LstData.
Imports Galralix.BLL
Imports Galralix.Data
Public Class FrmAppointmentForInviteParent
    ''' <summary>
    ''' Created lazily by the DataAccess property and shared by every handler on the form.
    ''' </summary>
    Dim m_pDataAccess As SqlDataAccess
    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            ' Built on first use from GlobalData.ConnectionString; later calls return the same
            ' instance.
            If IsNothing(m_pDataAccess) Then
                m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
    End Property
    ''' <summary>
    ''' Set when a row is selected and reset to 0 by Clear; btnSave_Click reads each row's Tag
    ''' instead of this field.
    ''' </summary>
    Dim m_nCurrentStudentId As Integer
    Private Sub FrmAppointmentForInviteParent_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
        Call InitClass()

        ' Years are in the Buddhist Era (Gregorian + 543), newest first, six entries; in 2024 the
        ' list runs from 2567 down to 2562.
        For year As Integer = Date.Now.Year + 543 To Date.Now.Year + 543 - 5 Step -1
            cbxYear.Items.Add(year.ToString)
        Next

    End Sub
    Private Sub InitClass()
        Dim ds As DataSet = DataAccess.GetClassDs()
        ' A placeholder row with key 0 is added at index 0, so it sits above every class returned
        ' by GetClassDs.
        Dim drNew As DataRow = ds.Tables(0).NewRow()
        drNew(0) = 0
        drNew(1) = "--เลือกชั้นเรียน--"
        ds.Tables(0).Rows.InsertAt(drNew, 0)

    End Sub
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ' Resets the selection state, both lists and the detail boxes, but leaves the year, grade,
        ' date and time choices as they are.
        m_nCurrentStudentId = 0
        LstData.Items.Clear()
        lstBadName.Items.Clear()
        txtParents.Text = ""
        txtTeacher.Text = ""
        txtPenaltyName.Text = ""
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        For Each item As ListViewItem In LstData.Items
            If item.Checked Then
                ' The year is converted per row with CInt, so the save needs numeric year text.
                Dim nYear As Integer = CInt(cbxYear.Text)
                Dim nGrade As Integer = 1
                ' Grade code 2 is used for "ม.ปลาย" and 1 for anything else, matching the codes
                ' that the search passes to IsExistAppointment.
                If cbxGrade.Text = "ม.ปลาย" Then
                    nGrade = 2
                End If
                Dim nStudentId As Integer = CInt(item.Tag)
                ' Sub-item 2 holds the score that the search set (100 − TotalBadPoint); looking
                ' the penalty up from it again gives the same PenaltyId that the search checked.
                Dim nPoint As Integer = CInt(DataManager.ConvertToString(item.SubItems(2).Text, 0)) 'getpoint 
                Dim pPenalty As Penalty = DataAccess.FindPenaltyByPoint(nPoint)
                Dim sRemark As String = pPenalty.PenaltyName
                Dim dtAppointmentDate As Date = dptFrom.Value
                ' The time label is the two time choices joined as "from : to".
                Dim sTimeAppointmentLabel As String = String.Format("{0} : {1}", cbxTimeFrom.Text, cbxTimeTo.Text)
                Dim app As New BLL.Appointment
                app.Year = nYear
                app.Grade = nGrade
                app.StudentId = nStudentId
                app.AppointmentDate = dtAppointmentDate
                app.AppointmentTime = sTimeAppointmentLabel
                app.AppStatus = 0
                app.AppType = pPenalty.PenaltyId
                app.Remark = sRemark
                DataAccess.InsertAppointment(app)
            End If
        Next
        ' The message is shown and both lists are cleared even when no row was checked.
        MessageBox.Show("บันทึกข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
        LstData.Items.Clear()
        lstBadName.Items.Clear()
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click

        ' Keeping TotalBadPoint ≤ 70 limits the list to students whose score is at least 30: 70
        ' bad points give 100 − 70 = 30.
        Dim whereExp As String = "WHERE TotalBadPoint <= 70"
        LstData.Items.Clear()
        ' Year is checked first, then grade; each failure stops the search after LstData has
        ' already been emptied.
        If cbxYear.Text = "" Then
            MessageBox.Show("กรุณาเลือกปีการศึกษา", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        ElseIf cbxGrade.Text = "" Then
            MessageBox.Show("กรุณาเลือกช่วงชั้น", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If
        Dim nSearchYear As Integer
        If Not Integer.TryParse(cbxYear.Text, nSearchYear) Then
            MessageBox.Show("กรุณาเลือกปีการศึกษา", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If
        ' The year is appended as a parsed integer, so only digits reach this SQL text.
        whereExp &= " AND Year = " & nSearchYear.ToString()
        ' "ม.ต้น" takes the junior query with grade code 1; any other non-empty grade text takes
        ' the senior query with code 2.
        If cbxGrade.Text = "ม.ต้น" Then

            Dim ds As DataSet = DataAccess.GetGoodScoreJunior(whereExp)
            If ds.Tables(0).Rows.Count > 0 Then
                LstData.Items.Clear()
                For Each dr As DataRow In ds.Tables(0).Rows
                    Dim studentId As Integer = DataManager.ConvertToInteger(dr("StudentId").ToString())
                    ' For example, TotalBadPoint 25 gives a score of 75, and that score picks the
                    ' penalty.
                    Dim studentPoint As Integer = 100 - DataManager.ConvertToInteger(dr("TotalBadPoint").ToString(), 0)
                    Dim thePenalty As Penalty = DataAccess.FindPenaltyByPoint(studentPoint)
                    ' A row that already has an appointment for this year, grade, penalty and
                    ' student starts unchecked and is marked as having come; any other row starts
                    ' checked, so Save would book it.
                    Dim isAppoint As Boolean = DataAccess.IsExistAppointment(CInt(cbxYear.Text), 1, thePenalty.PenaltyId, studentId)

                    Dim item As New ListViewItem(dr("StudentCode").ToString())
                    If isAppoint Then
                        item.Checked = False
                    Else
                        item.Checked = True
                    End If
                    item.SubItems.Add(String.Format("{0} {1}", dr("FirstName").ToString(), dr("LastName").ToString()))
                    ' Column order is code, name, score (index 2, read by Save and by selection),
                    ' bad points and status.
                    item.SubItems.Add(100 - DataManager.ConvertToInteger(dr("TotalBadPoint").ToString(), 0))
                    item.SubItems.Add(DataManager.ConvertToInteger(dr("TotalBadPoint").ToString(), 0))
                    If isAppoint Then
                        item.SubItems.Add("เคยมาแล้ว")
                    Else
                        item.SubItems.Add("ยังไม่เคยมา")
                    End If
                    ' Tag carries the StudentId that Save and row selection read back.
                    item.Tag = dr("StudentId")
                    LstData.Items.Add(item)
                Next
            End If
        Else

            ' This branch repeats the junior one with grade code 2, so a change to either branch
            ' must also be made in the other.
            Dim ds As DataSet = DataAccess.GetGoodScoreSenior(whereExp)
            If ds.Tables(0).Rows.Count > 0 Then
                LstData.Items.Clear()
                For Each dr As DataRow In ds.Tables(0).Rows
                    Dim studentId As Integer = DataManager.ConvertToInteger(dr("StudentId").ToString())
                    Dim studentPoint As Integer = 100 - DataManager.ConvertToInteger(dr("TotalBadPoint").ToString(), 0)
                    Dim thePenalty As Penalty = DataAccess.FindPenaltyByPoint(studentPoint)
                    Dim isAppoint As Boolean = DataAccess.IsExistAppointment(CInt(cbxYear.Text), 2, thePenalty.PenaltyId, studentId)

                    Dim item As New ListViewItem(dr("StudentCode").ToString())
                    If isAppoint Then
                        item.Checked = False
                    Else
                        item.Checked = True
                    End If
                    item.SubItems.Add(String.Format("{0} {1}", dr("FirstName").ToString(), dr("LastName").ToString()))
                    item.SubItems.Add(100 - DataManager.ConvertToInteger(dr("TotalBadPoint").ToString(), 0))
                    item.SubItems.Add(DataManager.ConvertToInteger(dr("TotalBadPoint").ToString(), 0))
                    If isAppoint Then
                        item.SubItems.Add("เคยมาแล้ว")
                    Else
                        item.SubItems.Add("ยังไม่เคยมา")
                    End If
                    item.Tag = dr("StudentId")
                    LstData.Items.Add(item)
                Next
            End If
        End If
    End Sub

    Private Sub LstData_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstData.SelectedIndexChanged
        If LstData.SelectedItems.Count > 0 Then
            m_nCurrentStudentId = CInt(LstData.SelectedItems(0).Tag)

            ' The score comes from sub-item 2 of the selected row, as it does in Save.
            Dim nCurrentPoint As Integer = CInt(DataManager.ConvertToString(LstData.SelectedItems(0).SubItems(2).Text, 0))

            Dim pStudent As Student = DataAccess.GetStudentByStudentId(m_nCurrentStudentId)
            ' The class supplies the grade used in the misconduct filter below.
            Dim pClass As ClassStudent = DataAccess.GetClassByClassId(pStudent.ClassId)

            Dim pParent As BLL.Parent = DataAccess.GetParentByParentId(pStudent.ParentId)
            txtParents.Text = String.Format("{0} {1}", pParent.FirstName, pParent.LastName)

            Dim pTeacher As Teacher = DataAccess.GetTeacherByTeacherId(pStudent.TeacherId)
            txtTeacher.Text = String.Format("{0} {1}", pTeacher.FirstName, pTeacher.LastName)

            Dim nYear As Integer
            ' The parent and teacher are already filled in when this check runs, so a non-numeric
            ' year stops after them.
            If Not Integer.TryParse(cbxYear.Text, nYear) Then
                Exit Sub
            End If

            ' The filter uses the misconduct year, the grade of the student's class and the
            ' student, and groups by category so that each category appears once.
            Dim whrExp As String = String.Format(" WHERE b.MisconductCategoryYear = {0} " & _
                     " AND sc.Grade = {1} " & _
                     " AND st.StudentId = {2} " & _
                     " GROUP BY c.MisconductCategoryId, c.MisconductCategoryName, c.MisconductCategoryPoint ", nYear, pClass.Grade, pStudent.StudentId)

            ' This query is called for both grade bands; the band comes from pClass.Grade inside
            ' the filter.
            Dim ds As DataSet = DataAccess.GetBadJuniorForInviteParentByStudentId(whrExp)
            lstBadName.Items.Clear()
            For Each dr As DataRow In ds.Tables(0).Rows
                Dim item As New ListViewItem(dr("MisconductCategoryName").ToString())
                item.SubItems.Add(dr("MisconductCategoryPoint").ToString())
                item.Tag = dr("MisconductCategoryId")
                lstBadName.Items.Add(item)
            Next

            ' The score-to-penalty mapping here is the same one that the search and Save use.
            Dim pPenalty As Penalty = DataAccess.FindPenaltyByPoint(nCurrentPoint)
            txtPenaltyName.Text = pPenalty.PenaltyName
        End If

    End Sub
End Class
