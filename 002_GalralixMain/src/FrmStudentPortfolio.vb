' Lets a user build a list of students and a list of good-behaviour categories, each picked
' through a modal dialog, then records every checked category against every checked student and
' adds its points to that student's junior or senior score total. Both pickers copy the dialog's
' checked rows into new ListView items, tag them with the record id, and drop any whose id is
' already listed. Saving walks the checked students and, for each one, the checked categories,
' writing a transaction and then updating the score. All database work goes through one lazily
' created data access object.
#Region " Imports "

Imports Galralix.BLL
Imports Galralix.Data

#End Region

Public Class FrmStudentPortfolio

#Region " Member Variables "

    ''' <summary>
    ''' Starts as Nothing and is filled on the first read of DataAccess, so code should use that
    ''' property rather than this field.
    ''' </summary>
    Private m_pDataAccess As Data.SqlDataAccess

    Private m_nCurrentStudentId As Integer
    Private m_nCurrentTeacherId As Integer

#End Region

#Region " Properties "

    Private ReadOnly Property DataAccess() As Data.SqlDataAccess
        Get
            ' The first read builds the SqlDataAccess from the global connection string. Each
            ' later read returns that same instance, so every search and save on this form shares
            ' one object.
            If IsNothing(m_pDataAccess) Then
                m_pDataAccess = New Data.SqlDataAccess(Data.GlobalData.ConnectionString)
            End If

            Return m_pDataAccess
        End Get
    End Property

#End Region

#Region " Form Event "

    Private Sub FrmStudentPortfolio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub

#End Region

#Region " Control Event "

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' On OK, each checked picker row becomes a twelve-column item: 0 is blank, 1–5 copy picker
    ''' columns 1–5, 6 is the level label, 7 and 8 are the bad and good totals, 9 and 10 copy picker
    ''' columns 7 and 8, and 11 is the grade number. btnSave_Click reads 3, 5, 9, 10 and 11 as year,
    ''' term, class id, teacher id and grade, so these positions must stay in step.
    ''' </summary>
    Private Sub btnSearchStudent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchStudent.Click
        Dim dlg As New DlgShowStudent

        Dim dr As DialogResult = dlg.ShowDialog(Me)
        If (dr = Windows.Forms.DialogResult.OK) Then

            Dim ListViewItem As ListViewItem
            For Each lvItem As ListViewItem In dlg.LstItem.Items
                If (lvItem.Checked) Then

                    Dim nStudentId As Integer = lvItem.Tag
                    Dim nGrade As Integer = lvItem.SubItems(9).Text    '1 = intermediate, 2 = high

                    ' A new ListViewItem already holds one empty subitem, which is why the copied
                    ' columns keep the picker's index numbers.
                    ListViewItem = New ListViewItem
                    ListViewItem.Checked = True

                    ListViewItem.SubItems.Add(lvItem.SubItems(1).Text)
                    ListViewItem.SubItems.Add(lvItem.SubItems(2).Text)
                    ListViewItem.SubItems.Add(lvItem.SubItems(3).Text)
                    ListViewItem.SubItems.Add(lvItem.SubItems(4).Text)
                    ListViewItem.SubItems.Add(lvItem.SubItems(5).Text)

                    ' Any grade other than 1 gets the senior label, matching the senior score
                    ' lookup below.
                    If (nGrade = 1) Then
                        ListViewItem.SubItems.Add("ม.ต้น")
                    Else
                        ListViewItem.SubItems.Add("ม.ปลาย")
                    End If

                    '-------------------------------------------------------------------------

                    If (nGrade = 1) Then
                        ' The totals shown are read once, when the row is built, and are not
                        ' reloaded while the row stays in the list.
                        Dim oScoreJunior As BLL.ScoreJunior = DataAccess.GetScoreJuniorByIdAndGrade(nStudentId, nGrade)
                        ListViewItem.SubItems.Add(CStr(oScoreJunior.TotalBadPoint))
                        ListViewItem.SubItems.Add(CStr(oScoreJunior.TotalGoodPoint))
                    Else

                        Dim oScoreSenior As BLL.ScoreSenior = DataAccess.GetScoreSeniorByIdAndGrade(nStudentId, nGrade)
                        ListViewItem.SubItems.Add(CStr(oScoreSenior.TotalBadPoint))
                        ListViewItem.SubItems.Add(CStr(oScoreSenior.TotalGoodPoint))

                    End If

                    '-------------------------------------------------------------------------

                    ListViewItem.SubItems.Add(lvItem.SubItems(7).Text)
                    ListViewItem.SubItems.Add(lvItem.SubItems(8).Text)
                    ListViewItem.SubItems.Add(CStr(nGrade))


                    ' This id is what AddListItem compares to reject duplicates and what
                    ' btnSave_Click stores as the transaction's StudentId.
                    ListViewItem.Tag = nStudentId

                    'if the list view not exist.
                    Call AddListItem(ListViewItem)

                End If
            Next
        End If
        ' Runs for both OK and cancel, after the checked rows have already been copied out of the
        ' dialog.
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' A row whose Tag equals an existing row's Tag is dropped silently. Picking student 42 twice
    ''' keeps the first row and the scores read for it then. Tags are compared with late-bound =, so
    ''' the boxed Integer values match by value.
    ''' </summary>
    Public Sub AddListItem(ByVal lv As ListViewItem)

        Dim lvIndex As Integer = -1
        For Each lvItem As ListViewItem In lstStudent.Items
            If (lvItem.Tag = lv.Tag) Then
                lvIndex = lvItem.Index
                Exit For
            End If
        Next

        'if the list view not exist.
        If (lvIndex >= 0) Then Exit Sub

        lstStudent.Items.Add(lv)

    End Sub

    Private Sub AddDataToListView(ByVal dr As DataRow)
        Dim item As New ListViewItem(dr("StudentCode").ToString)
        item.SubItems.Add(BLL.DataManager.ConvertToString(dr("FirstName"), ""))
        item.SubItems.Add(BLL.DataManager.ConvertToString(dr("LastName"), ""))
        item.SubItems.Add(BLL.DataManager.ConvertToString(dr("TeacherId"), ""))
        item.Tag = dr("StudentId")

        lstStudent.Items.Add(item)
    End Sub

    Private Sub lstStudent_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (lstStudent.SelectedItems.Count > 0) Then
            m_nCurrentStudentId = lstStudent.SelectedItems(0).Tag
            m_nCurrentTeacherId = BLL.DataManager.ConvertToInteger(lstStudent.SelectedItems(0).SubItems(10).Text, 0)
        End If
    End Sub

    ''' <summary>
    ''' Each checked student is paired with each checked category. Two students and three categories
    ''' give six transactions and six score updates, processed student by student.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' These checks count checked rows only, so with nothing checked nothing is saved and no
        ' success message shows.
        If (lstStudent.CheckedItems.Count <= 0) Then
            MessageBox.Show("กรุณาเลือกรายชื่อนักเรียนก่อน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If (lstGood.CheckedItems.Count <= 0) Then
            MessageBox.Show("กรุณาเลือกความผิดก่อน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        For Each lvStu As ListViewItem In lstStudent.Items

            If (lvStu.Checked) Then
                For Each lvGood As ListViewItem In lstGood.Items
                    If (lvGood.Checked) Then

                        '-- Create Transaction data --
                        Dim oGoodTransaction As New Galralix.BLL.GoodBehavedCategoryTransaction

                        ' The one date from the picker is stamped on every transaction made in
                        ' this save.
                        oGoodTransaction.GoodBehavedCategoryDate = dtpSaveAt.Value
                        oGoodTransaction.GoodBehavedCategoryId = DataManager.ConvertToInteger(lvGood.Tag, 0)

                        oGoodTransaction.UserId = Data.GlobalData.nCurrentUserId
                        oGoodTransaction.StudentId = lvStu.Tag

                        ' Year, term, class, teacher and grade come from the student row's columns
                        ' as filled by btnSearchStudent_Click, not from a fresh database read.
                        oGoodTransaction.GoodBehavedCategoryYear = lvStu.SubItems(3).Text
                        oGoodTransaction.GoodBehavedCategoryTerm = lvStu.SubItems(5).Text
                        oGoodTransaction.GoodBehavedCategoryClassId = lvStu.SubItems(9).Text
                        oGoodTransaction.GoodBehavedCategoryTeacherId = lvStu.SubItems(10).Text
                        oGoodTransaction.GoodBehavedCategoryGrade = lvStu.SubItems(11).Text

                        oGoodTransaction.UserId = Data.GlobalData.nCurrentUserId
                        oGoodTransaction.StudentId = lvStu.Tag

                        ' The transaction call is made before the score update, so if the update
                        ' below fails, this transaction has already been submitted while its
                        ' points have not been added.
                        DataAccess.AddGoodBehavedCategoryTransaction(oGoodTransaction)

                        '=== Update score ====
                        If (lvStu.SubItems(11).Text = 1) Then

                            '-- Junior section --
                            Dim oScoreJunior As BLL.ScoreJunior = DataAccess.GetScoreJuniorByIdAndGrade(lvStu.Tag, 1)
                            ' The category's points text in column 2 is added by VB's numeric
                            ' conversion: a total of 10 plus "3" gives 13. The score is fetched
                            ' again for each category, so every update starts from what DataAccess
                            ' returns at that moment, not from the total shown in the list.
                            oScoreJunior.TotalGoodPoint = oScoreJunior.TotalGoodPoint + lvGood.SubItems(2).Text

                            ' A result of zero or less counts as failure and stops the whole save,
                            ' leaving both lists as they are; students whose items were all saved
                            ' are already unticked, so a new save skips them.
                            Dim nJuniorResult As Integer = DataAccess.UpdateScoreJunior(oScoreJunior)
                            If (nJuniorResult <= 0) Then
                                MessageBox.Show("ไม่สามารถแก้ไขคะแนนได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End If

                        Else

                            '-- High School section --
                            Dim oScoreSenior As BLL.ScoreSenior = DataAccess.GetScoreSeniorByIdAndGrade(lvStu.Tag, 2)
                            oScoreSenior.TotalGoodPoint = oScoreSenior.TotalGoodPoint + lvGood.SubItems(2).Text

                            Dim nSeniorResult As Integer = DataAccess.UpdateScoreSenior(oScoreSenior)
                            If (nSeniorResult <= 0) Then
                                MessageBox.Show("ไม่สามารถแก้ไขคะแนนได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End If

                        End If

                    End If
                Next
                lvStu.Checked = False

            End If

        Next

        ' Reached only when every checked pair was saved. Clearing both lists afterwards means the
        ' next save needs new picker searches.
        MessageBox.Show("บันทึกข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
        lstStudent.Items.Clear()
        lstGood.Items.Clear()
    End Sub


    Private Sub txtSearchStudent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) < 47 Or Asc(e.KeyChar) > 57 Then
            If Asc(e.KeyChar) = 8 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub btnDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteItem.Click
        For Each lvStudent As ListViewItem In lstStudent.Items
            If (lvStudent.Checked) Then
                lvStudent.Remove()
            End If
            lvStudent.Checked = True
        Next
    End Sub

    ''' <summary>
    ''' Same duplicate rule as AddListItem, applied to categories by their Tag id.
    ''' </summary>
    Public Sub AddGoodListItem(ByVal lv As ListViewItem)

        Dim lvIndex As Integer = -1
        For Each lvItem As ListViewItem In lstGood.Items
            If (lvItem.Tag = lv.Tag) Then
                lvIndex = lvItem.Index
                Exit For
            End If
        Next

        'if the list view not exist.
        If (lvIndex >= 0) Then Exit Sub

        lstGood.Items.Add(lv)

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        lstGood.Items.Clear()
        lstStudent.Items.Clear()
    End Sub

    Private Sub btnDeleteGoodName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteGoodName.Click
        For Each lvGood As ListViewItem In lstGood.Items
            If (lvGood.Checked) Then
                lvGood.Remove()
            End If
            lvGood.Checked = True
        Next
    End Sub

    ''' <summary>
    ''' Each checked category is copied as a blank subitem 0 followed by picker columns 1 and 2. The
    ''' save reads subitem 2 as the points to add and the Tag as the category id.
    ''' </summary>
    Private Sub btnSearchGoodName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchGoodName.Click
        Dim dlg As New DlgShowGood

        Dim dr As DialogResult = dlg.ShowDialog(Me)
        If (dr = Windows.Forms.DialogResult.OK) Then

            Dim ListViewItem As ListViewItem
            For Each lvItem As ListViewItem In dlg.lstGoodName.Items
                If (lvItem.Checked) Then

                    Dim nGoodId As Integer = lvItem.Tag

                    ListViewItem = New ListViewItem
                    ListViewItem.Checked = True

                    ListViewItem.SubItems.Add(lvItem.SubItems(1).Text)
                    ListViewItem.SubItems.Add(lvItem.SubItems(2).Text)

                    ListViewItem.Tag = nGoodId

                    'if the list view not exist.
                    Call AddGoodListItem(ListViewItem)

                End If
            Next
        End If
        dlg.Dispose()
    End Sub

#End Region

End Class
