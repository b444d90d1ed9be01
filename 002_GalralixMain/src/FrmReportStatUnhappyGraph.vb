Imports Galralix.Data
Imports Galralix.BLL

Public Class FrmReportStatUnhappyGraph
    Inherits MetroFramework.Forms.MetroForm

#Region " Property "
    Private m_pDataAccess As SqlDataAccess
    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            If IsNothing(m_pDataAccess) Then
                m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
    End Property
#End Region

    Private Sub FrmReportStatUnhappyGraph_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The misconduct categories most often recorded in the chosen days, with how many times.
    ''' </summary>
    Private Sub btnShowReport_Click(sender As Object, e As EventArgs) Handles btnShowReport.Click
        ' The range runs from midnight of the From day to the last second of the To day: a To of 2
        ' June becomes 2 June 00:00 + 1 day − 1 s = 23:59:59, so a record at 16:00 that day still
        ' counts.
        Dim pResultDataSet As DataSet = DataAccess.GetReportByGraph(dptFrom.Value.Date, dptToDate.Value.Date.AddDays(1).AddSeconds(-1))
        ' An empty result only warns; the viewer keeps whatever report it showed before.
        If pResultDataSet.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("ไม่มีข้อมูลที่ค้นหา กรุณาทำการค้นหาใหม่", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' A new report object is made on each click and bound to the first result table only.
        Dim rptStats As New rptReportStats
        rptStats.SetDataSource(pResultDataSet.Tables(0))
        reportViewer.ReportSource = rptStats
    End Sub
End Class
