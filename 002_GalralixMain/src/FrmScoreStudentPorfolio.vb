' Builds a printable report of students whose total good points are at least 60, filtered by
' academic year, grade level and optionally class, and shows it in a Crystal Reports viewer. On
' load the form fills the class and year combo boxes; the search button then validates those
' choices, builds a WHERE clause and calls the junior or senior query. Each returned row gets an
' award name looked up from its point total before being copied into a fresh table that feeds the
' report. One data-access object is created lazily and reused for every query.
Imports MetroFramework
Imports Microsoft.VisualBasic
Imports Galralix.BLL
Imports Galralix.Data

Public Class FrmScoreStudentPorfolio

  ''' <summary>
  ''' Backing field for the DataAccess property; it stays Nothing until the property is first read,
  ''' so read it through the property.
  ''' </summary>
  Private m_pDataAccess As SqlDataAccess
  Private m_nCurrentStudentId As Integer

  ''' <summary>
  ''' Creates the data-access object from GlobalData.ConnectionString on first use and returns that
  ''' same instance on every later call.
  ''' </summary>
  Private ReadOnly Property DataAccess() As SqlDataAccess
    Get
      If IsNothing(m_pDataAccess) Then
        m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
      End If
      Return m_pDataAccess
    End Get
  End Property


    Private Sub FrmScoreStudentPorfolio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
        Call InitClass()


        ' Years are shown in the Buddhist Era (Gregorian plus 543), newest first, six entries
        ' inclusive; for 2024 the list runs 2567 down to 2562.
        For i As Integer = Date.Now.Year + 543 To Date.Now.Year + 543 - 5 Step -1
            Me.cbxYear.Items.Add(i.ToString)

        Next

    End Sub


    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    Private Sub InitClass()

        Dim dsClass As DataSet = DataAccess.GetClassDs()
        Dim newRow As DataRow = dsClass.Tables(0).NewRow()
        ' The first column takes ClassId 0 and the second the prompt text, so the placeholder sits
        ' at index 0; the search treats SelectedIndex 0 as "no class filter".
        newRow.Item(0) = 0
        newRow.Item(1) = "--เลือกชั้นเรียน--"
        dsClass.Tables(0).Rows.InsertAt(newRow, 0)

        ' DisplayMember and ValueMember must match the column names returned by GetClassDs.
        cbxClass.DataSource = dsClass.Tables(0).Copy
        cbxClass.DisplayMember = "ClassName"
        cbxClass.ValueMember = "ClassId"
    End Sub

    Private Sub btnSearchStudent_Click(sender As Object, e As EventArgs) Handles btnSearchStudent.Click
        ' The points threshold is fixed here; the year and class conditions are appended with AND.
        Dim sSearchCriteria As String = "WHERE TotalGoodPoint >= 60"
        Dim nYear As Integer

        ' Parsing the year also rejects hand-typed text, so only an integer reaches the WHERE
        ' clause.
        If Me.cbxYear.Text = "" OrElse Not Integer.TryParse(Me.cbxYear.Text, nYear) Then
            MessageBox.Show("กรุณาเลือกปีการศึกษา", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If Me.cbxGrade.Text = "" Then
            MessageBox.Show("กรุณาเลือกช่วงชั้น", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' For example, year 2567 with class 3 gives "WHERE TotalGoodPoint >= 60 AND Year = 2567
        ' AND ClassId = 3".
        sSearchCriteria += " AND Year = " & nYear.ToString()

        If cbxClass.SelectedIndex > 0 Then
            sSearchCriteria += " AND ClassId = " & cbxClass.SelectedValue.ToString()
        End If

        ' Only this exact grade text selects the junior query; any other non-empty grade text
        ' falls through to the senior query.
        If Me.cbxGrade.Text = "ม.ต้น" Then
            Dim ds As DataSet = Me.DataAccess.GetGoodScoreJunior(sSearchCriteria)
            If ds.Tables(0).Rows.Count > 0 Then
                Dim rptSet As DataSet = New DataSet()
                ' The report is bound to this table, so its name and column names must match the
                ' fields the report expects.
                Dim dttbl As DataTable = New DataTable("reportGood")
                dttbl.Columns.Add("StudentId")
                dttbl.Columns.Add("FullName")
                dttbl.Columns.Add("StudentCode")
                dttbl.Columns.Add("TotalGood")
                dttbl.Columns.Add("Award")
                rptSet.Tables.Add(dttbl)
                For Each dr As DataRow In ds.Tables(0).Rows
                    ' The award lookup runs once per student; when no award matches the total, the
                    ' Award column stays an empty string.
                    Dim nTotalGood As Integer = Convert.ToInt32(dr.Item("TotalGoodPoint").ToString())
                    Dim fAward As Award = Me.DataAccess.FindAwardByPoint(nTotalGood)
                    Dim awardName As String = ""
                    If Not IsNothing(fAward) Then
                        awardName = fAward.AwardName
                    End If
                    ' Values are added by position, so their order must match the column order
                    ' above; FullName joins first and last name with a space.
                    dttbl.Rows.Add(dr.Item("StudentId").ToString(), dr.Item("FirstName").ToString() + " " + dr.Item("LastName").ToString, dr.Item("StudentCode").ToString(), dr.Item("TotalGoodPoint").ToString, awardName)
                Next
                Dim rptGood As rptGoodByClass = New rptGoodByClass()

                rptGood.SetDataSource(rptSet.Tables(0))

                Dim txtYear As CrystalDecisions.CrystalReports.Engine.TextObject
                ' Text objects are fetched by name from Section1, so each name must exist in that
                ' section of the report.
                txtYear = rptGood.Section1.ReportObjects("txtYear")
                txtYear.Text = "ปีการศึกษา " & Me.cbxYear.Text

                Dim txtGrade As CrystalDecisions.CrystalReports.Engine.TextObject
                txtGrade = rptGood.Section1.ReportObjects("txtGrade")
                txtGrade.Text = "ช่วงชั้น " & Me.cbxGrade.Text

                ' The class label is filled only when a real class is selected; otherwise the
                ' report keeps its design-time text.
                If cbxClass.SelectedIndex > 0 Then

                    Dim txtclass As CrystalDecisions.CrystalReports.Engine.TextObject
                    txtclass = rptGood.Section1.ReportObjects("txtClassName")
                    txtclass.Text = "ชั้นเรียน " & Me.cbxClass.Text
                End If

                'set the data source for the report
                reportViewer.ReportSource = rptGood

            Else
                ' Shown when the filters match no students, leaving the viewer's previous report
                ' in place.
                MessageBox.Show("ไม่มีข้อมูล กรุณาลองใหม่อีกครั้ง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            ' The senior branch repeats the junior steps with only the query changed, so edits to
            ' the report-building code must be made in both branches.
            Dim ds As DataSet = Me.DataAccess.GetGoodScoreSenior(sSearchCriteria)
            If ds.Tables(0).Rows.Count > 0 Then
                Dim rptSet As DataSet = New DataSet()
                Dim dttbl As DataTable = New DataTable("reportGood")
                dttbl.Columns.Add("StudentId")
                dttbl.Columns.Add("FullName")
                dttbl.Columns.Add("StudentCode")
                dttbl.Columns.Add("TotalGood")
                dttbl.Columns.Add("Award")
                rptSet.Tables.Add(dttbl)
                For Each dr As DataRow In ds.Tables(0).Rows
                    Dim nTotalGood As Integer = Convert.ToInt32(dr.Item("TotalGoodPoint").ToString())
                    Dim fAward As Award = Me.DataAccess.FindAwardByPoint(nTotalGood)
                    Dim awardName As String = ""
                    If Not IsNothing(fAward) Then
                        awardName = fAward.AwardName
                    End If
                    dttbl.Rows.Add(dr.Item("StudentId").ToString(), dr.Item("FirstName").ToString() + " " + dr.Item("LastName").ToString, dr.Item("StudentCode").ToString(), dr.Item("TotalGoodPoint").ToString, awardName)
                Next
                Dim rptGood As rptGoodByClass = New rptGoodByClass()

                rptGood.SetDataSource(rptSet.Tables(0))

                Dim txtYear As CrystalDecisions.CrystalReports.Engine.TextObject
                txtYear = rptGood.Section1.ReportObjects("txtYear")
                txtYear.Text = "ปีการศึกษา " & Me.cbxYear.Text

                Dim txtGrade As CrystalDecisions.CrystalReports.Engine.TextObject
                txtGrade = rptGood.Section1.ReportObjects("txtGrade")
                txtGrade.Text = "ช่วงชั้น " & Me.cbxGrade.Text

                If cbxClass.SelectedIndex > 0 Then

                    Dim txtclass As CrystalDecisions.CrystalReports.Engine.TextObject
                    txtclass = rptGood.Section1.ReportObjects("txtClassName")
                    txtclass.Text = "ชั้นเรียน " & Me.cbxClass.Text
                End If

                'set the data source for the report
                reportViewer.ReportSource = rptGood

            Else
                MessageBox.Show("ไม่มีข้อมูล กรุณาลองใหม่อีกครั้ง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub

    Private Sub LstData_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub
End Class
