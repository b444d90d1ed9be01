' Lets a user pick students and offence types through two dialogs, collect them in two checked
' lists, and record every chosen offence against every chosen student. Student rows carry the
' student's current bad and good point totals, read per school level, and both lists reject a
' second row with the same Tag id. Saving writes one misconduct record per student and offence
' pair, then lowers that student's bad point total by the offence's points and writes it back. One
' lazily created data access object serves all of these reads and writes.
Imports Galralix.Data
Imports Galralix.BLL

Public Class FrmStudentAction

    REM - DATA MEMBER
    Private m_pDataAccess As SqlDataAccess

    REM - PROPERTY
    Private ReadOnly Property DataAccess As SqlDataAccess
        Get
            ' Created on first use from the global connection string and kept for the form's
            ' lifetime, so every read and write in the form goes through the same object.
            If IsNothing(m_pDataAccess) Then
                m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
    End Property

    ''' <summary>
    ''' Set from the first selected row of the student list: the id from its Tag and the teacher
    ''' from column 10.
    ''' </summary>
    Private m_nCurrentStudentId As Integer
    Private m_nCurrentTeacherId As Integer

    REM - EVENT HANLER
    Private Sub FrmStudentAction_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub

    REM - 'ออก'
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    REM - 'ค้นหา'
    Private Sub btnSearchStudent_Click(sender As Object, e As EventArgs) Handles btnSearchStudent.Click
        Dim oDlg As DlgShowStudent
        oDlg = New DlgShowStudent()
        Dim nGrade As Integer
        Dim nStudentId As Integer
        Dim oItem As ListViewItem
        Dim oScoreJunior As ScoreJunior
        Dim oScoreSenior As ScoreSenior
        ' Nothing happens unless the dialog closes with OK, and then only the rows the user ticked
        ' in the dialog are copied.
        If oDlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            For Each oStudentItem As ListViewItem In oDlg.LstItem.Items
                If oStudentItem.Checked Then
                    nStudentId = oStudentItem.Tag()
                    ' Dialog column 9 holds the grade level: 1 means junior secondary, and any
                    ' other value takes the senior label and the senior score lookup.
                    nGrade = oStudentItem.SubItems(9).Text()
                    ' The new item's own text stays empty as column 0, so the added columns land
                    ' at 1 to 11: 1 to 5 from the dialog, 6 the level label, 7 bad points, 8 good
                    ' points, 9 and 10 from dialog columns 7 and 8, and 11 the grade;
                    ' btnSave_Click reads year at 3, term at 5, class at 9, teacher at 10 and
                    ' grade at 11.
                    oItem = New ListViewItem
                    oItem.Checked = True
                    oItem.SubItems.Add(oStudentItem.SubItems(1).Text)
                    oItem.SubItems.Add(oStudentItem.SubItems(2).Text)
                    oItem.SubItems.Add(oStudentItem.SubItems(3).Text)
                    oItem.SubItems.Add(oStudentItem.SubItems(4).Text)
                    oItem.SubItems.Add(oStudentItem.SubItems(5).Text)
                    If nGrade = 1 Then
                        oItem.SubItems.Add("ม.ต้น")
                    Else
                        oItem.SubItems.Add("ม.ปลาย")
                    End If
                    If nGrade = 1 Then
                        oScoreJunior = DataAccess.GetScoreJuniorByIdAndGrade(nStudentId, nGrade)
                        oItem.SubItems.Add(oScoreJunior.TotalBadPoint())
                        oItem.SubItems.Add(oScoreJunior.TotalGoodPoint())
                    Else
                        oScoreSenior = DataAccess.GetScoreSeniorByIdAndGrade(nStudentId, nGrade)
                        oItem.SubItems.Add(oScoreSenior.TotalBadPoint())
                        oItem.SubItems.Add(oScoreSenior.TotalGoodPoint())
                    End If
                    oItem.SubItems.Add(oStudentItem.SubItems(7).Text)
                    oItem.SubItems.Add(oStudentItem.SubItems(8).Text)
                    oItem.SubItems.Add(nGrade)
                    oItem.Tag = nStudentId
                    AddListItem(oItem)
                End If
            Next
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here once
        ' its ticked rows have been copied.
        oDlg.Dispose()
    End Sub
    ''' <summary>
    ''' Skips the item when a row with an equal Tag (the student id) is already listed, so picking
    ''' the same student twice keeps the first row with the point totals read at that time.
    ''' </summary>
    Public Sub AddListItem(ByVal lv As ListViewItem)
        Dim nIndex As Integer = -1
        For Each li As ListViewItem In lstStudent.Items
            If li.Tag = lv.Tag Then
                nIndex = li.Index
                Exit For
            End If
        Next
        If nIndex >= 0 Then
            Exit Sub
        End If
        lstStudent.Items.Add(lv)
    End Sub
    ''' <summary>
    ''' Same duplicate rule as AddListItem, keyed on the offence id in Tag, for the offence list.
    ''' </summary>
    Public Sub AddBadListItem(ByVal lv As ListViewItem)
        Dim nIndex As Integer = -1
        For Each li As ListViewItem In lstBad.Items
            If li.Tag = lv.Tag Then
                nIndex = li.Index
                Exit For
            End If
        Next
        If nIndex >= 0 Then
            Exit Sub
        End If
        lstBad.Items.Add(lv)
    End Sub
    Private Sub lstStudent_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstStudent.SelectedIndexChanged
        If lstStudent.SelectedItems.Count > 0 Then
            m_nCurrentStudentId = lstStudent.SelectedItems(0).Tag()
            m_nCurrentTeacherId = DataManager.ConvertToInteger(lstStudent.SelectedItems(0).SubItems(10).Text, 0)
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Only checked rows count, so with every row unchecked nothing is saved and the lists stay.
        If lstStudent.CheckedItems.Count <= 0 Then
            MessageBox.Show("กรุณาเลือกรายชื่อนักเรียนก่อน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If lstBad.CheckedItems.Count <= 0 Then
            MessageBox.Show("กรุณาเลือกความผิดก่อน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Every ticked student is paired with every ticked offence: two students and three
        ' offences give six records and six score updates.
        For Each li As ListViewItem In lstStudent.Items
            If li.Checked Then
                For Each li_bad As ListViewItem In lstBad.Items
                    If li_bad.Checked Then
                        'add table misconduct
                        Dim oMisconductCategoryTransaction As MisconductCategoryTransaction = New MisconductCategoryTransaction()
                        oMisconductCategoryTransaction.MisconductCategoryDate = dtpSaveAt.Value()
                        oMisconductCategoryTransaction.MisconductCategoryId = DataManager.ConvertToInteger(li_bad.Tag, 0)
                        oMisconductCategoryTransaction.UserId = GlobalData.nCurrentUserId()
                        oMisconductCategoryTransaction.StudentId = li.Tag
                        oMisconductCategoryTransaction.MisconductCategoryYear = li.SubItems(3).Text
                        oMisconductCategoryTransaction.MisconductCategoryTerm = li.SubItems(5).Text
                        oMisconductCategoryTransaction.MisconductCategoryClassId = CInt(li.SubItems(9).Text())
                        oMisconductCategoryTransaction.MisconductCategoryTeacherId = CInt(li.SubItems(10).Text())
                        oMisconductCategoryTransaction.MisconductCategoryGrade = CInt(li.SubItems(11).Text())
                        oMisconductCategoryTransaction.UserId = GlobalData.nCurrentUserId()
                        oMisconductCategoryTransaction.StudentId = CInt(li.Tag)
                        ' The misconduct record is written before the score is changed. If the
                        ' update below returns zero or less, the loop stops, and every record and
                        ' score already written stays saved. The lists are not cleared, but each
                        ' student whose offences are all saved is unticked, so a new save skips
                        ' them.
                        DataAccess.AddMisconductCategoryTransaction(oMisconductCategoryTransaction)

                        'update total point in scorejunior
                        If li.SubItems(11).Text() = 1 Then 'junior
                            ' The score is read again for each offence, so several offences on one
                            ' student add up: a total of 100 with offences worth 5 and 10 becomes
                            ' 95, then 85.
                            Dim oScoreJunior As ScoreJunior = DataAccess.GetScoreJuniorByIdAndGrade(li.Tag(), 1)
                            oScoreJunior.TotalBadPoint = (oScoreJunior.TotalBadPoint() - li_bad.SubItems(2).Text)
                            Dim nCode As Integer = DataAccess.UpdateScoreJunior(oScoreJunior)
                            If nCode <= 0 Then
                                MessageBox.Show("ไม่สามารถแก้ไขคะแนนได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                                Exit Sub
                            End If
                        Else 'senior
                            ' Any grade other than 1 lands here, and the lookup passes grade 2
                            ' rather than the row's own grade.
                            Dim oScoreSenior As ScoreSenior = DataAccess.GetScoreSeniorByIdAndGrade(li.Tag(), 2)
                            oScoreSenior.TotalBadPoint = (oScoreSenior.TotalBadPoint() - li_bad.SubItems(2).Text)
                            Dim nCode As Integer = DataAccess.UpdateScoreSenior(oScoreSenior)
                            If nCode <= 0 Then
                                MessageBox.Show("ไม่สามารถแก้ไขคะแนนได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                                Exit Sub
                            End If
                        End If
                    End If
                Next
                li.Checked = False
            End If
        Next
        ' Reached only after every pair has been saved; both lists are then emptied for the next
        ' entry.
        MessageBox.Show("บันทึกข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
        lstStudent.Items().Clear()
        lstBad.Items().Clear()
    End Sub

    Private Sub txtSearchStudent_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Keys with character codes 47 to 57 pass, as does backspace (code 8); every other key is
        ' swallowed by setting Handled.
        If Asc(e.KeyChar) < 47 Or Asc(e.KeyChar) > 57 Then
            If Asc(e.KeyChar) = 8 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub btnDeleteItem_Click(sender As Object, e As EventArgs) Handles btnDeleteItem.Click
        ' Removes ticked students; every row visited, removed or not, is then ticked, so the rows
        ' left behind come out checked.
        For Each li_student As ListViewItem In lstStudent.Items
            If li_student.Checked Then
                li_student.Remove()
            End If
            li_student.Checked = True
        Next

    End Sub

    ''' <summary>
    ''' Same removal and re-ticking as btnDeleteItem_Click, applied to the offence list.
    ''' </summary>
    Private Sub btnDeleteBadName_Click(sender As Object, e As EventArgs) Handles btnDeleteBadName.Click
        For Each li_bad As ListViewItem In lstBad.Items
            If li_bad.Checked Then
                li_bad.Remove()
            End If
            li_bad.Checked = True
        Next
    End Sub

    Private Sub btnSearchBadName_Click(sender As Object, e As EventArgs) Handles btnSearchBadName.Click

        Dim oBadName As DlgShowBad
        oBadName = New DlgShowBad()
        Dim nId As Integer
        Dim oItem As ListViewItem
        If oBadName.ShowDialog(Me) = DialogResult.OK Then
            ' Copies dialog columns 1 and 2 of each ticked offence; column 2 is the amount
            ' btnSave_Click subtracts from the bad point total.
            For Each oBadItem As ListViewItem In oBadName.lstBadName.Items
                If oBadItem.Checked Then
                    nId = oBadItem.Tag()
                    oItem = New ListViewItem()
                    oItem.Checked = True
                    oItem.SubItems.Add(oBadItem.SubItems(1).Text)
                    oItem.SubItems.Add(oBadItem.SubItems(2).Text)
                    oItem.Tag = nId
                    AddBadListItem(oItem)
                End If
            Next
        End If
        oBadName.Dispose()

    End Sub
    REM - CLEAR DATA
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ' Empties both lists without saving anything.
        lstBad.Items.Clear()
        lstStudent.Items.Clear()
    End Sub
End Class
