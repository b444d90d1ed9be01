' Builds a per-student report of deducted behaviour points. The user picks a class level and types
' a student code. The click handler checks both inputs and loads the student, their class and
' their teacher. It then fetches the deduction rows for the chosen grade and copies them into a
' new table with a running remaining score. That table is bound to a Crystal report, whose header
' text objects are filled from the loaded records. The lazily created data-access object is shared
' by every report request while the form is open.
Imports Galralix.Data
Imports Galralix.BLL
Public Class FrmReportScoreAction
    Inherits MetroFramework.Forms.MetroForm

#Region " Property "
    ''' <summary>
    ''' Database Access Layer Component
    ''' </summary>
    ''' <remarks></remarks>
    Private m_pDataAccess As SqlDataAccess
    ''' <summary>
    ''' Creates the data-access object on first use, with the global connection string, and returns
    ''' that same instance on every later call.
    ''' </summary>
    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            If IsNothing(m_pDataAccess) Then
                m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
    End Property
#End Region

    Private Sub FrmReportScoreAction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'ทำให้เป็นหน้าต่างเต็มจอ
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnShowReport_Click(sender As Object, e As EventArgs) Handles btnShowReport.Click
        ' Each failed check shows a message and returns before any database call.
        If cbxMainClass.SelectedItem = "" Then
            MessageBox.Show("กรุณาเลือกช่วงชั้น", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        If txtStudentCode.Text = "" Then
            MessageBox.Show("กรุณากรอกรหัสนักเรียน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' Only the exact item text ม.ปลาย selects grade 2; any other selection keeps grade 1.
        Dim grade As Integer = 1
        If cbxMainClass.SelectedItem = "ม.ปลาย" Then
            grade = 2
        End If
        Dim rptbad As New rptReportScoreAction
        ' The typed code is converted with 0 passed as the fallback argument. The report only
        ' continues if a student record comes back.
        Dim pStudent As Student = DataAccess.GetStudentByStudentCode(DataManager.ConvertToInteger(txtStudentCode.Text, 0))
        If IsNothing(pStudent) Then
            MessageBox.Show("ไม่มีข้อมูลที่ค้นหา กรุณาทำการค้นหาใหม่", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If
        ' The class and teacher records are used only to fill the report header further down.
        Dim pClass As ClassStudent = DataAccess.GetClassByClassId(pStudent.ClassId)
        Dim pTeacher As Teacher = DataAccess.GetTeacherByTeacherId(pStudent.TeacherId)

        ' Queries with the code stored on the found student record, not the raw text box value.
        Dim pResultDataSet As DataSet = DataAccess.GetBadScoreByStudentCodeAndGrade(CInt(pStudent.StudentCode), grade)
        If pResultDataSet.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("ไม่มีข้อมูลที่ค้นหา กรุณาทำการค้นหาใหม่", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' The column names must match the fields the report design expects in the "reportBad"
        ' table.
        Dim pNewDataSet As New DataSet()
        Dim pNewDataTable As New DataTable("reportBad")
        pNewDataTable.Columns.Add("BadDate")
        pNewDataTable.Columns.Add("StudentCode")
        pNewDataTable.Columns.Add("FirstName")
        pNewDataTable.Columns.Add("LastName")
        pNewDataTable.Columns.Add("BadName")
        pNewDataTable.Columns.Add("BadPoint")
        pNewDataTable.Columns.Add("TotalResult")
        pNewDataSet.Tables.Add(pNewDataTable)

        ' The points are added up in the order the query returns the rows, and each row shows 100
        ' minus the total so far. For example, rows worth 5 and then 10 show 95 and 90.
        Dim point As Integer = 0
        For Each row As DataRow In pResultDataSet.Tables(0).Rows
            point = point + DataManager.ConvertToInteger(row("BadPoint").ToString(), 0)
            Dim totalResult As Integer = 100 - point
            pNewDataTable.Rows.Add(row("BadDate").ToString(), row("StudentCode").ToString(), row("FirstName").ToString(), row("LastName").ToString(), row("BadName").ToString(), row("BadPoint").ToString(), totalResult)
        Next

        If pNewDataSet.Tables(0).Rows.Count > 0 Then
            rptbad.SetDataSource(pNewDataSet.Tables(0))

            Dim studentName As CrystalDecisions.CrystalReports.Engine.TextObject
            ' Header text objects are looked up by name in Section1 of the report, so these names
            ' must match the report design.
            studentName = CType(rptbad.Section1.ReportObjects("txtFullName"), CrystalDecisions.CrystalReports.Engine.TextObject)
            studentName.Text = pStudent.FirstName & " " & pStudent.LastName

            Dim className As CrystalDecisions.CrystalReports.Engine.TextObject
            className = CType(rptbad.Section1.ReportObjects("txtClass"), CrystalDecisions.CrystalReports.Engine.TextObject)
            className.Text = pClass.ClassName

            Dim teacherName As CrystalDecisions.CrystalReports.Engine.TextObject
            teacherName = CType(rptbad.Section1.ReportObjects("txtTeacherName"), CrystalDecisions.CrystalReports.Engine.TextObject)
            teacherName.Text = pTeacher.FirstName & " " & pTeacher.LastName

            Dim studentNumber As CrystalDecisions.CrystalReports.Engine.TextObject
            studentNumber = CType(rptbad.Section1.ReportObjects("txtStudentCode"), CrystalDecisions.CrystalReports.Engine.TextObject)
            studentNumber.Text = pStudent.StudentCode


            ' Handing the filled report to the viewer is what displays it.
            reportViewer.ReportSource = rptbad
        Else
            MessageBox.Show("ไม่มีข้อมูลที่ค้นหา กรุณาทำการค้นหาใหม่", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

    Private Sub txtStudentCode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtStudentCode.KeyPress
        ' Setting Handled to True throws the key away, so a letter such as "A" (65) never reaches
        ' the box while digits and backspace do.
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then 'ถ้าเป็นตัวเลขจะมีค่า 0 - 9 = 48 - 57
            If Asc(e.KeyChar) = 8 Then ' 8 = ปุ่มลบ (ถอยหลัง)
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub
End Class
