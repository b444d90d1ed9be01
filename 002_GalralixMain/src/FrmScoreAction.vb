' Lets the user pick a year, a grade band and optionally a class, then lists students whose
' TotalBadPoint is at most 85 with a penalty name per student, shown in a report viewer. Load
' fills the class and year lists. The search handler checks the input and builds one WHERE string
' from it. It then runs the junior or senior query, copies each row into a new "reportGood" table
' and binds that table to rptBadByClass. All queries share one lazily created SqlDataAccess.
Imports Galralix.Data
Imports CrystalDecisions.CrystalReports.Engine
Imports Galralix.BLL

Public Class FrmScoreAction
    Private m_pDataAccess As SqlDataAccess
    ''' <summary>
    ''' Created on first use from GlobalData.ConnectionString, then the same instance is reused for
    ''' the rest of the form's life.
    ''' </summary>
    Private ReadOnly Property DataAccess As SqlDataAccess
        Get
            If IsNothing(m_pDataAccess) Then m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            Return m_pDataAccess
        End Get
    End Property
    Private m_nCurrentStudentId As Integer
    Private Sub FrmScoreAction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        InitClass()
        ' Lists six years, newest first, each offset by 543 from the calendar year; for example,
        ' when Date.Now.Year is 2024 the items run 2567 down to 2562.
        For i As Integer = Date.Now.Year + 543 To Date.Now.Year + 543 - 5 Step -1
            cbxYear.Items.Add(i.ToString)
        Next
    End Sub

    Private Sub InitClass()
        Dim objDs As DataSet = DataAccess.GetClassDs()
        ' A placeholder row with id 0 goes in at index 0, so the search treats SelectedIndex 0 as
        ' "no class filter". It sets the first two columns by position.
        Dim objRow As DataRow = objDs.Tables(0).NewRow()
        objRow(0) = 0
        objRow(1) = "--เลือกชั้นเรียน--"
        objDs.Tables(0).Rows.InsertAt(objRow, 0)
        ' Binds a copy of the table, so the combo box does not hold the table that GetClassDs
        ' returned.
        cbxClass.DataSource = objDs.Tables(0).Copy()
        cbxClass.DisplayMember = "ClassName"
        cbxClass.ValueMember = "ClassId"
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    Private Sub btnSearchStudent_Click(sender As Object, e As EventArgs) Handles btnSearchStudent.Click
        ' The base filter begins with WHERE so each later condition can simply be appended with "
        ' AND ...".
        Dim strWhere As String = "WHERE TotalBadPoint <= 85"
        If cbxYear.Text = "" Then
            MessageBox.Show("กรุณาเลือกปีการศึกษา", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If cbxGrade.Text = "" Then
            MessageBox.Show("กรุณาเลือกช่วงชั้น", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim nYear As Integer
        ' The year is added to the filter as a bare number, so text that does not parse as an
        ' integer is rejected here before any query runs.
        If Not Integer.TryParse(cbxYear.Text, nYear) Then
            MessageBox.Show("กรุณาเลือกปีการศึกษา", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        strWhere += " AND Year = " & nYear.ToString

        ' Index 0 is the placeholder, so only a real class adds a ClassId condition.
        If cbxClass.SelectedIndex > 0 Then
            strWhere += " AND ClassId = " & cbxClass.SelectedValue.ToString
        End If

        ' Only this exact grade text selects the junior query; any other non-empty grade text
        ' falls through to the senior query.
        If cbxGrade.Text = "ม.ต้น" Then
            Dim objDs As DataSet = DataAccess.GetGoodScoreJunior(strWhere)
            If objDs.Tables(0).Rows.Count > 0 Then
                Dim objResultDs As New DataSet
                ' Columns added by name only get the String type, so TotalBad reaches the report
                ' as text.
                Dim objResultTable As New DataTable("reportGood")
                objResultTable.Columns.Add("StudentId")
                objResultTable.Columns.Add("FullName")
                objResultTable.Columns.Add("StudentCode")
                objResultTable.Columns.Add("TotalBad")
                objResultTable.Columns.Add("Penalty")
                objResultDs.Tables.Add(objResultTable)
                For Each objRow As DataRow In objDs.Tables(0).Rows
                    Dim nTotalBad As Integer = Convert.ToInt32(objRow("TotalBadPoint").ToString)
                    Dim strPenalty As String = ""
                    ' One penalty lookup runs for each student row, using the integer parsed from
                    ' TotalBadPoint.
                    Dim objPenalty As Penalty = DataAccess.FindPenaltyByPoint(nTotalBad)
                    ' The penalty name is filled only for totals of 85 or less; otherwise the
                    ' Penalty column stays an empty string.
                    If nTotalBad <= 85 Then
                        strPenalty = objPenalty.PenaltyName
                    End If


                    ' Values are passed by position in the order the columns were added; FullName
                    ' is first and last name joined by one space.
                    objResultTable.Rows.Add(objRow("StudentId").ToString, objRow("FirstName").ToString & " " & objRow("LastName").ToString, objRow("StudentCode").ToString, objRow("TotalBadPoint").ToString, strPenalty)
                Next

                Dim objReport As New rptBadByClass
                objReport.SetDataSource(objResultDs.Tables(0))
                CType(objReport.Section1.ReportObjects("txtYear"), TextObject).Text = "ปีการศึกษา " & cbxYear.Text
                CType(objReport.Section1.ReportObjects("txtGrade"), TextObject).Text = "ช่วงชั้น " & cbxGrade.Text
                ' When no class is chosen, txtClassName keeps the text it already has in the
                ' report.
                If cbxClass.SelectedIndex > 0 Then
                    CType(objReport.Section1.ReportObjects("txtClassName"), TextObject).Text = "ชั้นเรียน " & cbxClass.Text
                End If
                reportViewer.ReportSource = objReport
            Else
                MessageBox.Show("ไม่มีข้อมูล กรุณาลองใหม่อีกครั้ง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            ' Mirrors the junior branch step for step; only the query differs.
            Dim objDs As DataSet = DataAccess.GetGoodScoreSenior(strWhere)
            If objDs.Tables(0).Rows.Count > 0 Then
                Dim objResultDs As New DataSet
                Dim objResultTable As New DataTable("reportGood")
                objResultTable.Columns.Add("StudentId")
                objResultTable.Columns.Add("FullName")
                objResultTable.Columns.Add("StudentCode")
                objResultTable.Columns.Add("TotalBad")
                objResultTable.Columns.Add("Penalty")
                objResultDs.Tables.Add(objResultTable)
                For Each objRow As DataRow In objDs.Tables(0).Rows
                    Dim nTotalBad As Integer = Convert.ToInt32(objRow("TotalBadPoint").ToString)
                    Dim strPenalty As String = ""
                    Dim objPenalty As Penalty = DataAccess.FindPenaltyByPoint(nTotalBad)
                    If nTotalBad <= 85 Then
                        strPenalty = objPenalty.PenaltyName
                    End If


                    objResultTable.Rows.Add(objRow("StudentId").ToString, objRow("FirstName").ToString & " " & objRow("LastName").ToString, objRow("StudentCode").ToString, objRow("TotalBadPoint").ToString, strPenalty)
                Next

                Dim objReport As New rptBadByClass
                objReport.SetDataSource(objResultDs.Tables(0))
                CType(objReport.Section1.ReportObjects("txtYear"), TextObject).Text = "ปีการศึกษา " & cbxYear.Text
                CType(objReport.Section1.ReportObjects("txtGrade"), TextObject).Text = "ช่วงชั้น " & cbxGrade.Text
                If cbxClass.SelectedIndex > 0 Then
                    CType(objReport.Section1.ReportObjects("txtClassName"), TextObject).Text = "ชั้นเรียน " & cbxClass.Text
                End If
                reportViewer.ReportSource = objReport
            Else
                MessageBox.Show("ไม่มีข้อมูล กรุณาลองใหม่อีกครั้ง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Characters with codes 47 through 57 and backspace (8) pass. Any other character is
    ''' swallowed: for example, 'a' (97) sets Handled to True, while '5' (53) is left alone.
    ''' </summary>
    Private Sub txtSearchStudent_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Asc(e.KeyChar) < 47 Or Asc(e.KeyChar) > 57 Then
            If (Asc(e.KeyChar) = 8) Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If

    End Sub
End Class
