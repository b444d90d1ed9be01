' Lists good-behaviour categories in a ListView and lets the user add, edit and delete them
' through three text boxes. The form keeps one shared state, m_nGoodBehavedCategoryId, which is
' set when a list row is selected and reset to 0 by ClearControlsData. The Save button uses that
' value to choose between UpdateData and SaveData. Each successful change reloads or adjusts the
' list and then clears the inputs, which returns the form to "add new" mode.
Imports Galralix.Data
Imports Galralix.BLL

Public Class FrmGoodBevhaved

    ''' <summary>
    ''' Created on first use by the DataAccess property and reused for every later call, so all
    ''' operations share one instance built from GlobalData.ConnectionString.
    ''' </summary>
    Private m_pDataAccess As SqlDataAccess
    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            If IsNothing(m_pDataAccess) Then
                m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
    End Property

#Region "Variable"

    ''' <summary>
    ''' Id of the category being edited. 0 means nothing is selected: btnSave_Click then adds a new
    ''' record, and DeleteData refuses to run.
    ''' </summary>
    Private m_nGoodBehavedCategoryId As Integer

#End Region

#Region "Form Event"

    Private Sub FrmGoodBevhaved_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized

        LoadData()
    End Sub

#End Region

#Region "Function"

    Public Sub LoadData()
        Dim pDs As DataSet = DataAccess.GetGoodBehavedCategoryDs
        Dim pLstItem As ListViewItem

        LstGoodBehavedCategory.Items.Clear()

        For Each pRow As DataRow In pDs.Tables(0).Rows
            ' The visible code is zero-padded to six digits, so id 42 shows as "000042". The raw
            ' value goes into Tag so the selection handler can read it back with CInt without
            ' parsing the padded text.
            pLstItem = New ListViewItem(String.Format("{0:000000}", pRow("GoodBehavedCategoryId")))
            pLstItem.SubItems.Add(pRow("GoodBehavedCategoryName").ToString)
            pLstItem.SubItems.Add(pRow("GoodBehavedCategoryPoint").ToString)
            pLstItem.Tag = pRow("GoodBehavedCategoryId")
            LstGoodBehavedCategory.Items.Add(pLstItem)
        Next
    End Sub

    Public Sub ShowDataOnControl(ByVal nGoodBehavedCategoryId As Integer)
        Dim pGoodBehavedCategory As GoodBehavedCategory
        pGoodBehavedCategory = DataAccess.GetGoodBehavedCategoryByGoodBehavedCategoryId(nGoodBehavedCategoryId)
        ' If no record is found, for example because it was deleted elsewhere, the inputs are
        ' blanked and the id is reset, so a later save adds a new record instead of updating a
        ' missing one.
        If Not IsNothing(pGoodBehavedCategory) Then
            txtCode.Text = String.Format("{0:000000}", pGoodBehavedCategory.GoodBehavedCategoryId)
            txtName.Text = pGoodBehavedCategory.GoodBehavedCategoryName
            txtPoint.Text = CStr(pGoodBehavedCategory.GoodBehavedCategoryPoint)
        Else
            ClearControlsData()
            m_nGoodBehavedCategoryId = 0
        End If
    End Sub

    Public Sub ClearControlsData()
        m_nGoodBehavedCategoryId = 0
        txtCode.Text = ""
        txtName.Text = ""
        txtPoint.Text = ""
    End Sub

    Public Sub DeleteData()
        If m_nGoodBehavedCategoryId = 0 Then
            MessageBox.Show("กรุณาเลือกรายการก่อนทำการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If MessageBox.Show("กรุณายืนยันการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
                ' The returned row count decides success. Zero affected rows is reported as a
                ' failure and leaves the selection and inputs unchanged.
                If DataAccess.DeleteGoodBehavedCategoryByGoodBehavedCategoryId(m_nGoodBehavedCategoryId) > 0 Then
                    MessageBox.Show("เสร็จสิ้นการลบข้อมูล", "แจ้งให้ทราบ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The selected row is removed locally; with no selection the list is reloaded
                    ' from the database.
                    If LstGoodBehavedCategory.SelectedItems.Count > 0 Then
                        LstGoodBehavedCategory.Items.Remove(LstGoodBehavedCategory.SelectedItems(0))
                    Else
                        LoadData()
                    End If
                    ClearControlsData()
                    m_nGoodBehavedCategoryId = 0
                Else
                    MessageBox.Show("พบข้อผิดพลาดไม่สามารถลบข้อมูลได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If

    End Sub

    Public Sub SaveData()
        ' Both checks run because Or does not short-circuit. A name is required, and the point
        ' must parse as an Integer. For example, "12a" or an empty box is rejected here before
        ' CInt could throw.
        If txtName.Text = "" Or Not Integer.TryParse(txtPoint.Text, Nothing) Then
            MessageBox.Show("กรุณากรอกข้อมูลให้ครบก่อนทำการบันทึก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim pGoodBehavedCategory As New GoodBehavedCategory
        pGoodBehavedCategory.GoodBehavedCategoryName = txtName.Text
        pGoodBehavedCategory.GoodBehavedCategoryPoint = CInt(txtPoint.Text)
        DataAccess.AddGoodBehavedCategory(pGoodBehavedCategory)

        MessageBox.Show("บันทึกข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' ClearControlsData after the reload also resets the id to 0, so the next Save adds
        ' another new record.
        LoadData()
        ClearControlsData()
    End Sub

    Public Sub UpdateData()

        ' The stored id is checked against the database first. With id 0 or a deleted record, the
        ' edit stops here, before the selection and input checks run.
        Dim pGoodBehavedCategory As GoodBehavedCategory = DataAccess.GetGoodBehavedCategoryByGoodBehavedCategoryId(m_nGoodBehavedCategoryId)
        If IsNothing(pGoodBehavedCategory) Then
            MessageBox.Show("ไม่พบข้อมูล กรุณาลองใหม่อีกครั้ง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If LstGoodBehavedCategory.SelectedItems.Count = 0 Then
            MessageBox.Show("เลือกรายการที่ต้องการแก้ไขก่อน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If txtName.Text = "" Or Not Integer.TryParse(txtPoint.Text, Nothing) Then
            MessageBox.Show("กรุณากรอกข้อมูลให้ครบก่อนทำการแก้ไข", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtPoint.Select()
            Exit Sub
        End If

        ' A new object carrying the stored id is sent, rather than the fetched one. Only the id,
        ' name and point are set on it.
        Dim pGoodBehaved As New GoodBehavedCategory
        pGoodBehaved.GoodBehavedCategoryId = m_nGoodBehavedCategoryId
        pGoodBehaved.GoodBehavedCategoryName = txtName.Text
        pGoodBehaved.GoodBehavedCategoryPoint = CInt(txtPoint.Text)
        DataAccess.UpdateGoodBehavedCategory(pGoodBehaved)

        MessageBox.Show("แก้ไขข้อมูลเรียบร้อยแล้ว", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)

        LoadData()
        ClearControlsData()
    End Sub

#End Region

#Region "Control Event"


    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearControlsData()
    End Sub


    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdateData()
    End Sub


    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        DeleteData()
    End Sub


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' Any id above 0 comes from a list selection, so Save acts as Update while a row is
        ' selected.
        If m_nGoodBehavedCategoryId > 0 Then
            UpdateData()
        Else
            SaveData()
        End If


    End Sub


    Private Sub LstGoodBehavedCategory_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstGoodBehavedCategory.SelectedIndexChanged
        ' Only a real selection updates the id. When the selection is merely cleared, the previous
        ' id stays until ClearControlsData runs.
        If LstGoodBehavedCategory.SelectedItems.Count > 0 Then
            m_nGoodBehavedCategoryId = CInt(LstGoodBehavedCategory.SelectedItems(0).Tag)
            ShowDataOnControl(m_nGoodBehavedCategoryId)
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub txtPoint_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPoint.KeyPress
        ' Only the digits 0–9 (codes 48–57) and Backspace (code 8) are accepted. This also blocks
        ' a minus sign, so negative points cannot be typed. Text can still arrive by pasting,
        ' which is why SaveData and UpdateData still check it with TryParse.
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then

            If Asc(e.KeyChar) = 8 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub
#End Region
   
End Class
