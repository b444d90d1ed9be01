' Builds a per-student report from a typed student code and a chosen level, then shows it in the
' form's Crystal Reports viewer. The show button checks both inputs. It then loads the student,
' class and teacher records and the score rows for that code and level, using one lazily created
' SqlDataAccess. Each score row is copied into an in-memory table with a running total capped at
' 100. That table is bound to the report, and header text objects are filled from the loaded
' records.
Imports Galralix.BLL
Imports Galralix.Data
Imports CrystalDecisions.CrystalReports.Engine

Public Class FrmReportStudentPortfolio
    Private m_pDataAccess As SqlDataAccess

    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            ' The data access object is created on first use from the global connection string and
            ' reused for the life of the form.
            If(IsNothing(m_pDataAccess)) Then m_pDataAccess = new SqlDataAccess(GlobalData.ConnectionString)
            Return m_pDataAccess
        End Get
    End Property

    Private Sub FrmReportStudentPortfolio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()

    End Sub

    Private Sub btnShowReport_Click(sender As System.Object, e As System.EventArgs) Handles btnShowReport.Click
        If cbxMainClass.SelectedItem = "" Then
            MessageBox.Show("กรุณาเลือกช่วงชั้น", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf txtStudentCode.Text = "" Then
            MessageBox.Show("กรุณากรอกรหัสนักเรียน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim grade As Integer = 1
            ' Only this exact item text selects level 2; any other selection leaves level 1.
            If cbxMainClass.SelectedItem = "ม.ปลาย" Then grade = 2
            Dim rpt As rptReportStudentPortfolio = New rptReportStudentPortfolio
            ' Non-numeric text converts to 0 rather than throwing.
            Dim std As Student = DataAccess.GetStudentByStudentCode(DataManager.ConvertToInteger(txtStudentCode.Text, 0))
            If IsNothing(std) Then
                MessageBox.Show("ไม่มีข้อมูลที่ค้นหา กรุณาทำการค้นหาใหม่", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            Dim objClass As ClassStudent = DataAccess.GetClassByClassId(std.ClassId)
            Dim teacher As Teacher = DataAccess.GetTeacherByTeacherId(std.TeacherId)
            Dim dsData As DataSet = DataAccess.GetGoodScoreByStudentCodeAndGrade(DataManager.ConvertToInteger(txtStudentCode.Text, 0), grade)
            If dsData.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("ไม่มีข้อมูลที่ค้นหา กรุณาทำการค้นหาใหม่", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                Dim ds As New DataSet

                ' These table and column names form the schema the report is bound to.
                Dim dt As New DataTable("reportGood")
                dt.Columns.Add("GoodDate")
                dt.Columns.Add("StudentCode")
                dt.Columns.Add("FirstName")
                dt.Columns.Add("LastName")
                dt.Columns.Add("GoodName")
                dt.Columns.Add("GoodPoint")
                dt.Columns.Add("TotalResult")
                ds.Tables.Add(dt)

                Dim total As Integer = 0
                ' Rows are read in the order the query returns them, and the running total follows
                ' that order.
                For Each row As DataRow In dsData.Tables(0).Rows()
                    total = total + DataManager.ConvertToInteger(row.Item("GoodPoint").ToString(), 0)
                    Dim score As Integer = 100
                    ' The cap affects only the displayed value; total itself keeps growing. For
                    ' example, points 40, 50 and 30 give totals of 40, 90 and 120, shown as 40, 90
                    ' and 100.
                    If total < 100 Then
                        score = total
                    End If

                    dt.Rows.Add(row.Item("GoodDate").ToString(), row.Item("StudentCode").ToString(),
                                row.Item("FirstName").ToString(), row.Item("LastName").ToString(), row.Item("GoodName").ToString(),
                                row.Item("GoodPoint").ToString(), score)
                Next
                ' Each source row adds one row here, so this repeats the earlier empty check.
                If ds.Tables(0).Rows.Count > 0 Then
                    rpt.SetDataSource(ds.Tables(0))
                    ' Header objects are found by name in Section1, so those names must exist in
                    ' the report design.
                    Dim txtFullName As TextObject = (CType(rpt.Section1.ReportObjects("txtFullName"), TextObject))
                    txtFullName.Text = std.FirstName & " " & std.LastName
                    Dim txtClass As TextObject = (CType(rpt.Section1.ReportObjects("txtClass"), TextObject))
                    txtClass.Text = objClass.ClassName
                    Dim txtTeacherName As TextObject = (CType(rpt.Section1.ReportObjects("txtTeacherName"), TextObject))
                    txtTeacherName.Text = teacher.FirstName & " " & teacher.LastName
                    ' This local variable hides the form's text box of the same name for the rest
                    ' of this block.
                    Dim txtStudentCode As TextObject = (CType(rpt.Section1.ReportObjects("txtStudentCode"), TextObject))
                    txtStudentCode.Text = std.StudentCode
                    reportViewer.ReportSource = rpt
                Else
                    MessageBox.Show("ไม่มีข้อมูลที่ค้นหา กรุณาทำการค้นหาใหม่", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        End If

    End Sub

    Private Sub txtStudentCode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtStudentCode.KeyPress
        ' Only allow number to enter 
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            If Asc(e.KeyChar) = 8 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub

End Class
