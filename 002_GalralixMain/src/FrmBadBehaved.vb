' Shows misconduct categories from the database in a list and lets the user add, edit or delete
' them through three text boxes. Selecting a row loads that category into the boxes and keeps its
' id in m_nCurrentMisconductCategoryId. That id decides whether Save updates or adds, and which
' record Delete removes. ClearControlsData sets it back to 0, which returns the form to adding a
' new entry. After each successful add, edit or delete, the list and the boxes are brought back in
' step.
Imports Galralix.Data

Public Class FrmBadBehaved
    Private m_pDataAccess As SqlDataAccess
    ''' <summary>
    ''' Created on first use from GlobalData.ConnectionString and reused for every later call on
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

    ''' <summary>
    ''' A value of 0 means no category is selected, so Save adds a new record; any positive value
    ''' makes Save update that record.
    ''' </summary>
    Private m_nCurrentMisconductCategoryId As Integer

    Private Sub FrmBadBehaved_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        LoadData()
    End Sub

    ''' <summary>
    ''' Clears the list before refilling it, so calling this again after a save or update never
    ''' shows rows twice.
    ''' </summary>
    Public Sub LoadData()
        Dim pDs As DataSet = DataAccess.GetMisconductCategoryDs()
        LstMisconductCategory.Items.Clear()
        For Each r As DataRow In pDs.Tables(0).Rows()
            ' The id is shown zero-padded to six digits, so id 42 appears as "000042".
            Dim lstItem As New ListViewItem(String.Format("{0:000000}", r("MisconductCategoryId")))
            lstItem.SubItems.Add(r("MisconductCategoryName").ToString)
            lstItem.SubItems.Add(r("MisconductCategoryPoint").ToString)
            ' The raw id goes in Tag because the padded text is for display only; the selection
            ' handler reads the id back from here.
            lstItem.Tag = r("MisconductCategoryId")
            LstMisconductCategory.Items.Add(lstItem)
        Next
    End Sub

    Public Sub ShowDataOnControl(ByVal nMisconductCategoryId As Integer)

        ' Goes back to the database rather than the list row, so the boxes show the stored values.
        Dim pMisconductCategory As BLL.MisconductCategory = DataAccess.GetMisconductCategoryByMisconductCategoryId(nMisconductCategoryId)

        If Not IsNothing(pMisconductCategory) Then
            txtCode.Text = String.Format("{0:000000}", pMisconductCategory.MisconductCategoryId)
            txtName.Text = pMisconductCategory.MisconductCategoryName
            txtPoint.Text = pMisconductCategory.MisconductCategoryPoint
        Else
            ' ClearControlsData also resets the current id to 0, so a missing record makes the
            ' next Save add a new entry.
            ClearControlsData()
        End If

    End Sub

    Public Sub ClearControlsData()
        m_nCurrentMisconductCategoryId = 0
        txtCode.Text = ""
        txtName.Text = ""
        txtPoint.Text = ""
    End Sub

    Public Sub DeleteData()
        If m_nCurrentMisconductCategoryId = 0 Then
            MessageBox.Show("กรุณาเลือกรายการก่อนทำการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If MessageBox.Show("กรุณายืนยันการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
                ' A result above zero is taken as at least one row deleted; anything else shows
                ' the error message.
                If DataAccess.DeleteMisconductCategoryByMisconductCategoryId(m_nCurrentMisconductCategoryId) > 0 Then
                    MessageBox.Show("เสร็จสิ้นการลบข้อมูล", "แจ้งให้ทราบ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Removes the selected row from the list directly; with no selection the list is
                    ' reloaded.
                    If LstMisconductCategory.SelectedItems.Count > 0 Then
                        LstMisconductCategory.Items.Remove(LstMisconductCategory.SelectedItems(0))
                    Else
                        LoadData()
                    End If
                    ' Resets the current id, so a later Save cannot target the deleted record.
                    ClearControlsData()
                Else
                    MessageBox.Show("พบข้อผิดพลาดไม่สามารถลบข้อมูลได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
    End Sub

    Public Sub SaveData()
        ' Both fields must be filled in, the point as a whole number, so the CInt below cannot
        ' fail on text pasted past the digit filter.
        If txtName.Text = "" Or Not Integer.TryParse(txtPoint.Text, Nothing) Then
            MessageBox.Show("กรุณากรอกข้อมูลให้ครบก่อนทำการบันทึก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' No id is set here; the new category is passed to AddMisconductCategory without one.
        Dim pMisconductCategory As New BLL.MisconductCategory
        pMisconductCategory.MisconductCategoryName = txtName.Text
        pMisconductCategory.MisconductCategoryPoint = CInt(txtPoint.Text)

        DataAccess.AddMisconductCategory(pMisconductCategory)

        MessageBox.Show("บันทึกข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)

        LoadData()
        ClearControlsData()
    End Sub

    Public Sub UpdateData()
        ' Re-reads the record first, so a category that no longer exists is reported instead of
        ' being written.
        Dim pOriginalMisconductCategory As BLL.MisconductCategory = DataAccess.GetMisconductCategoryByMisconductCategoryId(m_nCurrentMisconductCategoryId)

        If IsNothing(pOriginalMisconductCategory) Then
            MessageBox.Show("ไม่พบข้อมูล กรุณาลองใหม่อีกครั้ง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf LstMisconductCategory.SelectedItems.Count = 0 Then
            MessageBox.Show("เลือกรายการที่ต้องการแก้ไขก่อน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf txtName.Text = "" Or Not Integer.TryParse(txtPoint.Text, Nothing) Then
            MessageBox.Show("กรุณากรอกข้อมูลให้ครบก่อนทำการแก้ไข", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Puts focus on the point box so the user can correct the entry.
            txtPoint.Select()
        Else
            Dim pMisconductCategory As New BLL.MisconductCategory
            ' The id comes from the stored selection, not from the code box, so typing in the code
            ' box has no effect on which record is updated.
            pMisconductCategory.MisconductCategoryId = m_nCurrentMisconductCategoryId
            pMisconductCategory.MisconductCategoryName = txtName.Text
            pMisconductCategory.MisconductCategoryPoint = CInt(txtPoint.Text)

            DataAccess.UpdateMisconductCategory(pMisconductCategory)

            MessageBox.Show("แก้ไขข้อมูลเรียบร้อยแล้ว", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
            LoadData()
            ClearControlsData()
        End If


    End Sub

    Private Sub LstMisconductCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstMisconductCategory.SelectedIndexChanged
        ' SelectedIndexChanged also fires when the selection is cleared; in that case the previous
        ' id and the values in the boxes are left as they are.
        If LstMisconductCategory.SelectedItems.Count > 0 Then
            m_nCurrentMisconductCategoryId = CInt(LstMisconductCategory.SelectedItems(0).Tag)
            ShowDataOnControl(m_nCurrentMisconductCategoryId)
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Chooses between updating and adding by the current id alone, so after Clear the same
        ' button adds a new category.
        If m_nCurrentMisconductCategoryId > 0 Then
            UpdateData()
        Else
            SaveData()
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        DeleteData()
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdateData()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearControlsData()
    End Sub

    Private Sub txtPoint_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPoint.KeyPress
        ' Codes 48 to 57 are the digits '0' to '9'. For example, '5' (53) passes and 'a' (97) is
        ' blocked. Code 8 is backspace and is allowed so the user can still edit. Setting Handled
        ' to True discards any other key.
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            If Asc(e.KeyChar) = 8 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub
End Class
