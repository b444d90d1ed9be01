' Lets staff pick an academic year, grade band and date range, list matching appointments with
' student and parent names, then mark the checked ones as attended or remove them. A search fills
' the list with every item checked and the appointment id in each item's Tag, and the update
' button reads those tags, so it acts only on what the last search loaded.
Imports Galralix.Data
Imports Galralix.BLL
Public Class FrmAppointment

    Private m_pDataAccess As SqlDataAccess

    Private ReadOnly Property DataAccess As SqlDataAccess
        Get
            ' Created on first use and then reused, so every data call on this form shares one
            ' data-access object.
            If IsNothing(m_pDataAccess) Then m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            Return m_pDataAccess
        End Get
    End Property

    Private m_nCurrentStudentId As Integer

    Private Sub FrmAppointment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
        ' Adds 543 to get the Buddhist Era year, e.g. 2024 becomes 2567, and the loop lists six
        ' years, 2567 down to 2562.
        Dim yearNow As Integer = DateTime.Now.Year + 543
        For i As Integer = yearNow To yearNow - 5 Step -1
            cbxYear.Items.Add(i.ToString())
        Next
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        If cbxYear.Text = "" Then
            MessageBox.Show("กรุณาเลือกปีการศึกษา", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf cbxGrade.Text = "" Then
            MessageBox.Show("กรุณาเลือกช่วงชั้น", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim fromDate As DateTime = dptFrom.Value.Date
            ' Moves the end date to its last second, e.g. 10 March becomes 10 March 23:59:59, so
            ' appointments later that day still match.
            Dim toDate As DateTime = dptTo.Value.Date.AddDays(1).AddSeconds(-1)
            Dim pResult As DataSet
            Dim nYear As Integer = DataManager.ConvertToInteger(cbxYear.Text, 0)
            Dim grade As Integer = 1
            ' Any grade text other than this one label is sent as 1.
            If cbxGrade.Text = "ม.ปลาย" Then grade = 2
            pResult = DataAccess.SearchAppointment(fromDate, toDate, nYear, grade)
            If (pResult.Tables(0).Rows.Count > 0) Then
                LstAppointment.Items.Clear()
                For Each row As DataRow In pResult.Tables(0).Rows
                    Dim nParentId As Integer = DataManager.ConvertToInteger(row.Item("ParentId").ToString())
                    ' Makes one parent lookup for each result row.
                    Dim pResultParent As Parent = DataAccess.GetParentByParentId(nParentId)
                    Dim item As New ListViewItem(String.Format("{0} {1}", row.Item("FirstName").ToString(), row.Item("LastName").ToString()))
                    item.Checked = True
                    item.SubItems.Add(String.Format("{0} {1}", pResultParent.FirstName, pResultParent.LastName))
                    item.Tag = row.Item("AppId")
                    LstAppointment.Items.Add(item)
                Next
            Else
                LstAppointment.Items.Clear()
            End If
        End If
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        For Each item As ListViewItem In LstAppointment.Items
            If item.Checked Then
                ' This one checkbox chooses the action for every checked item.
                If chkApp.Checked Then
                    'มาตามนัด
                    DataAccess.UpdateAppointmentCome(CInt(item.Tag))

                Else
                    'ไม่มาตามนัด
                    DataAccess.DeleteAppointmentNotComeById(CInt(item.Tag))
                End If

            End If
        Next

        MessageBox.Show("บันทึกข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' The list is cleared after saving, so another update needs a fresh search.
        LstAppointment.Items.Clear()
    End Sub
End Class
