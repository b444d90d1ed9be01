' Shows a student history report for the code typed into the text box. The click handler converts
' the code, asks the data layer for the matching report rows and binds the first table to the
' report shown in the viewer. When no rows come back, it shows a warning and leaves the viewer as
' it was. Key filtering lets only digits and backspace into the code box.
Imports Galralix.Data
Imports Galralix.BLL


Public Class FrmReportStudentHistory
    Inherits MetroFramework.Forms.MetroForm

#Region " Property "
    ''' <summary>
    ''' Database Access Layer Component
    ''' </summary>
    ''' <remarks></remarks>
    Private m_pDataAccess As SqlDataAccess
    ''' <summary>
    ''' Creates the data-access object on first use and reuses it for every later report request on
    ''' this form.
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

    Private Sub FrmReportStudentHistory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnShowReport_Click(sender As Object, e As EventArgs) Handles btnShowReport.Click
        ' There is no empty-input check here. The text is converted with 0 passed as the fallback
        ' argument, and the resulting integer is turned back into a string for the query.
        Dim studentCode As Integer = DataManager.ConvertToInteger(txtStudentCode.Text, 0)
        Dim rptStudent As New rptStudentHistory
        Dim pResultDataSet As DataSet = DataAccess.GetStudentsReport(CStr(studentCode))
        If pResultDataSet.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("ไม่มีข้อมูลที่ค้นหา กรุณาทำการค้นหาใหม่", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' Only the first table of the result is bound to the report.
        rptStudent.SetDataSource(pResultDataSet.Tables(0))
        reportViewer.ReportSource = rptStudent
    End Sub

    Private Sub txtStudentCode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtStudentCode.KeyPress
        ' Any key outside 48–57, apart from backspace, is thrown away by setting Handled to True.
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then 'ถ้าเป็นตัวเลขจะมีค่า 0 - 9 = 48 - 57
            If Asc(e.KeyChar) = 8 Then ' 8 = ปุ่มลบ (ถอยหลัง)
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub
End Class
