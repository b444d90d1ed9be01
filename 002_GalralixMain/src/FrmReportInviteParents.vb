' Builds and displays a report of parent-invitation appointments for a chosen year and date range.
' On load the form fills the year list, and the show button queries appointments, looks up each
' one's student, parent, teacher and class, and flattens them into a table bound to the report
' viewer. Every click shares a single lazily created data-access object.
Imports Galralix.Data
Imports Galralix.BLL

Public Class FrmReportInviteParents

#Region " Fields "
    Private m_pDataAccess As SqlDataAccess
    Private m_nCurrentStudentId As Integer
#End Region

#Region " Properties "
    ''' <summary>
    ''' Created on first use and then reused by every later query, so the connection string is read
    ''' only once.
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

#Region " Events "

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnShowReport_Click(sender As Object, e As EventArgs) Handles btnShowReport.Click
        If cbxYear.Text = "" Then
            MessageBox.Show("กรุณาเลือกปีการศึกษา", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim report As New rptInviteParents
        Dim year As Integer = DataManager.ConvertToInteger(cbxYear.Text, 0)
        ' Widens the end date to its last second, so 5 May becomes 5 May 23:59:59 and appointments
        ' on the final day are included.
        Dim dsAppointment As DataSet = DataAccess.SearchAppointment2(dptFrom.Value.Date, dptToDate.Value.Date.AddDays(1).AddSeconds(-1), year)
        ' An empty result stops here, before any report is created or bound.
        If dsAppointment.Tables.Item(0).Rows.Count <= 0 Then
            MessageBox.Show("ไม่พบข้อมูลในช่วงเวลาที่ค้นหา กรุณาลองใหม่อีกครั้ง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim dsReport As New DataSet()
        ' Columns are added without types, so they hold strings, and the integer AppId is stored
        ' as its text.
        Dim dtAppointment As New DataTable("app")
        dtAppointment.Columns.Add("AppId")
        dtAppointment.Columns.Add("AppDate")
        dtAppointment.Columns.Add("AppTime")
        dtAppointment.Columns.Add("StudentName")
        dtAppointment.Columns.Add("ParentName")
        dtAppointment.Columns.Add("TeacherName")
        dtAppointment.Columns.Add("Remark")
        dtAppointment.Columns.Add("ClassName")
        dsReport.Tables.Add(dtAppointment)

        For Each dr As DataRow In dsAppointment.Tables.Item(0).Rows
            Dim nStudentId As Integer = DataManager.ConvertToInteger(dr("StudentId").ToString, 0)
            Dim nParentId As Integer = DataManager.ConvertToInteger(dr("ParentId").ToString, 0)
            Dim nTeacherId As Integer = DataManager.ConvertToInteger(dr("TeacherId").ToString, 0)

            ' Four lookups per appointment, and the class lookup needs the student first because
            ' it uses the student's ClassId.
            Dim stu As Student = DataAccess.GetStudentByStudentId(nStudentId)
            Dim parent As Parent = DataAccess.GetParentByParentId(nParentId)
            Dim teacher As Teacher = DataAccess.GetTeacherByTeacherId(nTeacherId)
            Dim cls As ClassStudent = DataAccess.GetClassByClassId(stu.ClassId)

            dtAppointment.Rows.Add(DataManager.ConvertToInteger(dr("AppId").ToString, 0), dr("AppDate").ToString, dr("AppTime").ToString, String.Format("{0} {1}", stu.FirstName, stu.LastName), String.Format("{0} {1}", parent.FirstName, parent.LastName), String.Format("{0} {1}", teacher.FirstName, teacher.LastName), dr("Remark").ToString, cls.ClassName)
        Next

        report.SetDataSource(dsReport.Tables.Item(0))
        Me.reportViewer.ReportSource = report
    End Sub

    Private Sub FrmReportInviteParents_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized

        ' The current year is offset by 543, so 2024 gives 2567 and the list runs down to 2562,
        ' six entries with the newest first.
        Dim nStartYear As Integer = Date.Now.Year + 543
        Dim nEndYear As Integer = nStartYear - 5
        For i = nStartYear To nEndYear Step -1
            cbxYear.Items.Add(i.ToString)
        Next
    End Sub

#End Region

End Class
