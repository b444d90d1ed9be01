' A Windows form that lists teacher records and lets the user add, edit and delete them, with
' address chosen through linked province, amphur and district combo boxes. Loading fills the
' prefix and province combos and the teacher list. Picking a list row stores its id in
' m_nCurrentTeacherId and fills the edit controls. The Save button updates when that id is above
' zero and inserts otherwise. Every combo is bound to a lookup table with a placeholder row at
' index 0 whose value is 0. Validation treats index 0 as nothing chosen, and ClearControlsData
' returns the form to insert mode by zeroing the id.
Imports Galralix.Data
Imports Galralix.BLL
Imports System.Text.RegularExpressions

Public Class FrmManageTeacher
    ' ////////////////////////////////////////////////////
    '   PRIVATE OR PROTECTED DECLARATION SECTION 
    ' ////////////////////////////////////////////////////
    Private m_pDataAccess As SqlDataAccess
    ''' <summary>
    ''' Id of the teacher being edited; 0 means none. It is set by list selection and reset to 0 by
    ''' ClearControlsData. btnSave_Click reads it to choose update or insert, and DeleteData refuses
    ''' to run while it is 0.
    ''' </summary>
    Private m_nCurrentTeacherId As Integer

    ''' <summary>
    ''' The SqlDataAccess is created on first use from GlobalData.ConnectionString and reused for
    ''' the life of the form.
    ''' </summary>
    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get

            If IsNothing(m_pDataAccess) = True Then
                m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If

            Return m_pDataAccess
        End Get
    End Property

    ' ////////////////////////////////////////////////////
    '    PUBLIC DECLARATION SECTION 
    ' ////////////////////////////////////////////////////
    Private Sub FrmManageTeacher_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized

        ' The prefix and province combos must be bound before any teacher is shown, because
        ' ShowDataOnControl and the validation in SaveData and UpdateData rely on their
        ' placeholder row at index 0.
        InitProvince()
        InitComboBox()
        LoadTeacherData()
    End Sub
    Private Sub InitProvince()


        ' A placeholder row is inserted at position 0 with id 0 in column 0 and its prompt text in
        ' column 2. SaveData and UpdateData reject SelectedIndex 0, so the prompt can never be
        ' saved as a province. The combo is bound to a copy of the table.
        Dim dsProvince As DataSet = DataAccess.GetProvince()
        Dim drProvince As DataRow = dsProvince.Tables(0).NewRow
        drProvince(0) = 0
        drProvince(2) = "--เลือกจังหวัด--"

        dsProvince.Tables(0).Rows.InsertAt(drProvince, 0)
        cbxProvince.DataSource = dsProvince.Tables(0).Copy
        cbxProvince.DisplayMember = "PROVINCE_NAME"
        cbxProvince.ValueMember = "PROVINCE_ID"

    End Sub
    Private Sub InitAmphur(ByVal nProvinceId As Integer)
        ' The same placeholder pattern as InitProvince, filtered by the chosen province; the
        ' province handler calls this with 0 to reset the list.
        Dim dsAmphur As DataSet = DataAccess.GetAmphurByProvinceId(nProvinceId)
        Dim drAmphur As DataRow = dsAmphur.Tables(0).NewRow
        drAmphur(0) = 0
        drAmphur(2) = "--เลือกอำเภอ--"

        dsAmphur.Tables(0).Rows.InsertAt(drAmphur, 0)
        cbxAmphur.DataSource = dsAmphur.Tables(0).Copy
        cbxAmphur.DisplayMember = "AMPHUR_NAME"
        cbxAmphur.ValueMember = "AMPHUR_ID"

    End Sub
    Private Sub InitDistrict(ByVal nAmphurId As Integer)
        ' The same placeholder pattern again, filtered by amphur; called with 0 by both combo
        ' handlers to reset the district list.
        Dim dsDistrict As DataSet = DataAccess.GetDistrictByAmphurId(nAmphurId)
        Dim drDistrict As DataRow = dsDistrict.Tables(0).NewRow
        drDistrict(0) = 0
        drDistrict(2) = "--เลือกตำบล--"

        dsDistrict.Tables(0).Rows.InsertAt(drDistrict, 0)
        cbxDistrict.DataSource = dsDistrict.Tables(0).Copy
        cbxDistrict.DisplayMember = "DISTRICT_NAME"
        cbxDistrict.ValueMember = "DISTRICT_ID"

    End Sub
    Public Sub LoadTeacherData()

        Dim dsTeacher As DataSet = DataAccess.GetTeacherDs()

        lstTeacher.Items.Clear()

        For Each drTeacher As DataRow In dsTeacher.Tables(0).Rows
            ' The id is shown zero-padded to six digits, so 42 becomes "000042". The raw id is
            ' kept in Tag, which lstTeacher_SelectedIndexChanged reads back.
            Dim lstTeacherItem As New ListViewItem(String.Format("{0:000000}", drTeacher("TeacherId")))
            lstTeacherItem.SubItems.Add(drTeacher("TeacherFirstName").ToString())
            lstTeacherItem.SubItems.Add(drTeacher("TeacherLastName").ToString())
            lstTeacherItem.Tag = drTeacher("TeacherId")
            lstTeacher.Items.Add(lstTeacherItem)

        Next
    End Sub
    ''' <summary>
    ''' If no teacher is found, the form is cleared instead. Assigning SelectedValue changes the
    ''' selection and raises SelectedIndexChanged. So setting the province rebuilds the amphur list,
    ''' and setting the amphur rebuilds the district list. That is why the three are assigned in
    ''' this order: reversing it would look up an amphur or district in a list that is about to be
    ''' replaced.
    ''' </summary>
    Public Sub ShowDataOnControl(ByVal nTeacherId As Integer)

        Dim pTeacher As Teacher = DataAccess.GetTeacherByTeacherId(nTeacherId)

        If IsNothing(pTeacher) = False Then
            txtCode.Text = String.Format("{0:000000}", pTeacher.TeacherId)
            txtFirstName.Text = pTeacher.FirstName
            txtLastName.Text = pTeacher.LastName
            txtAddress.Text = pTeacher.Address
            txtContactNumber.Text = pTeacher.ContactNumber
            ' The prefix is picked by its id (the ValueMember), not by its list position.
            cbxPrefix.SelectedValue = pTeacher.PrefixId
            cbxProvince.SelectedValue = pTeacher.ProvinceId
            cbxAmphur.SelectedValue = pTeacher.AmphurId
            cbxDistrict.SelectedValue = pTeacher.DistrictId
        Else
            ClearControlsData()
        End If


    End Sub
    ''' <summary>
    ''' Zeroing m_nCurrentTeacherId makes the next Save an insert. Rebinding the province list
    ''' leaves its placeholder selected, and the amphur and district combos are not rebound here.
    ''' </summary>
    Public Sub ClearControlsData()
        m_nCurrentTeacherId = 0
        txtCode.Text = ""
        txtFirstName.Text = ""
        txtLastName.Text = ""
        txtAddress.Text = ""
        txtContactNumber.Text = ""
        cbxPrefix.SelectedIndex = 0


        InitProvince()
    End Sub

    ''' <summary>
    ''' The user must confirm with OK. A return value above zero from DeleteTeacherByTeacherId
    ''' counts as success. On success, only the selected row is removed from the list rather than
    ''' reloading it all, and the edit controls are then cleared.
    ''' </summary>
    Public Sub DeleteData()
        If m_nCurrentTeacherId = 0 Then
            MessageBox.Show("กรุณาเลือกรายการก่อนทำการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf MessageBox.Show("กรุณายืนยันการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
            If DataAccess.DeleteTeacherByTeacherId(m_nCurrentTeacherId) > 0 Then
                MessageBox.Show("เสร็จสิ้นการลบข้อมูล", "แจ้งให้ทราบ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The selected list row is removed; with no selection the list is reloaded from
                ' the database.
                If lstTeacher.SelectedItems.Count > 0 Then
                    lstTeacher.Items.Remove(lstTeacher.SelectedItems(0))
                Else
                    LoadTeacherData()
                End If
                ClearControlsData()
            Else
                MessageBox.Show("พบข้อผิดพลาดไม่สามารถลบข้อมูลได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If

    End Sub
    ''' <summary>
    ''' The checks run in order and stop at the first empty text box or placeholder combo, showing
    ''' one message. If all pass, a Teacher with no TeacherId set is passed to AddTeacher. The list
    ''' is then reloaded so the new row appears, and the form is cleared back to insert mode.
    ''' </summary>
    Public Sub SaveData()
        If txtFirstName.Text = "" Then
            MessageBox.Show("กรุณากรอกชื่อ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf txtLastName.Text = "" Then
            MessageBox.Show("กรุณากรอกนามสกุล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf txtAddress.Text = "" Then
            MessageBox.Show("กรุณากรอกข้อมูลที่อยู่", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf txtContactNumber.Text = "" Then
            MessageBox.Show("กรุณากรอกเบอร์โทรศัพท์", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf cbxPrefix.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกคำนำหน้าชื่อ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf cbxProvince.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกจังหวัด", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf cbxAmphur.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกอำเภอ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf cbxDistrict.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกตำบล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim pTeacher As New Teacher
            pTeacher.FirstName = txtFirstName.Text
            pTeacher.LastName = txtLastName.Text
            pTeacher.Address = txtAddress.Text
            pTeacher.ContactNumber = txtContactNumber.Text
            pTeacher.PrefixId = CInt(cbxPrefix.SelectedValue)
            pTeacher.ProvinceId = CInt(cbxProvince.SelectedValue)
            pTeacher.AmphurId = CInt(cbxAmphur.SelectedValue)
            pTeacher.DistrictId = CInt(cbxDistrict.SelectedValue)

            DataAccess.AddTeacher(pTeacher)
            MessageBox.Show("บันทึกข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)

            LoadTeacherData()
            ClearControlsData()
        End If
    End Sub
    ''' <summary>
    ''' The record is read again before anything else, so a teacher deleted since being selected is
    ''' reported instead of updated. After that come the same field checks as SaveData. The Teacher
    ''' is then built with m_nCurrentTeacherId as its key, and the list is reloaded and the form
    ''' cleared.
    ''' </summary>
    Public Sub UpdateData()
        Dim pTeacher As Teacher
        Dim pCheckTeacher As Teacher = DataAccess.GetTeacherByTeacherId(m_nCurrentTeacherId)

        If IsNothing(pCheckTeacher) = True Then
            MessageBox.Show("ไม่พบผู้ใช้งานรายนี้ กรุณาลองใหม่อีกครั้ง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf txtFirstName.Text = "" Then
            MessageBox.Show("กรุณากรอกชื่อ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf txtLastName.Text = "" Then
            MessageBox.Show("กรุณากรอกนามสกุล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf txtAddress.Text = "" Then
            MessageBox.Show("กรุณากรอกข้อมูลที่อยู่", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf txtContactNumber.Text = "" Then
            MessageBox.Show("กรุณากรอกเบอร์โทรศัพท์", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf cbxPrefix.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกคำนำหน้าชื่อ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf cbxProvince.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกจังหวัด", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf cbxAmphur.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกอำเภอ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf cbxDistrict.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกตำบล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            pTeacher = New Teacher
            pTeacher.TeacherId = m_nCurrentTeacherId
            pTeacher.FirstName = txtFirstName.Text
            pTeacher.LastName = txtLastName.Text
            pTeacher.Address = txtAddress.Text
            pTeacher.ContactNumber = txtContactNumber.Text
            pTeacher.PrefixId = CInt(cbxPrefix.SelectedValue)
            pTeacher.ProvinceId = CInt(cbxProvince.SelectedValue)
            pTeacher.AmphurId = CInt(cbxAmphur.SelectedValue)
            pTeacher.DistrictId = CInt(cbxDistrict.SelectedValue)

            DataAccess.UpdateTeacher(pTeacher)
            MessageBox.Show("แก้ไขข้อมูลเรียบร้อยแล้ว", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)

            LoadTeacherData()
            ClearControlsData()
        End If
    End Sub
    Private Sub InitComboBox()

        ' The prefix table gets its prompt in column 1, unlike the address tables, which use
        ' column 2. Its id 0 at index 0 is what SaveData and UpdateData reject.
        Dim dsPrefix As DataSet = DataAccess.GetPrefixDs()
        Dim drPrefix As DataRow = dsPrefix.Tables(0).NewRow
        drPrefix(0) = 0
        drPrefix(1) = "--เลือกคำนำหน้าชื่อ--"

        dsPrefix.Tables(0).Rows.InsertAt(drPrefix, 0)
        cbxPrefix.DataSource = dsPrefix.Tables(0).Copy
        cbxPrefix.DisplayMember = "PrefixName"
        cbxPrefix.ValueMember = "PrefixId"


    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Any id above zero means a list row was chosen, so the edit goes to UpdateData; a cleared
        ' form (id 0) creates a new record.
        If m_nCurrentTeacherId > 0 Then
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

    Private Sub lstTeacher_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTeacher.SelectedIndexChanged
        If lstTeacher.SelectedItems.Count > 0 Then
            ' The id comes from the item's Tag, not from the padded text. When the selection
            ' becomes empty, the previous id is kept.
            m_nCurrentTeacherId = CInt(lstTeacher.SelectedItems(0).Tag)
            ShowDataOnControl(m_nCurrentTeacherId)
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()

    End Sub
    Private Sub txtFirstName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFirstName.KeyPress

        ' Each typed character is tested alone, so a digit or a space is swallowed in the
        ' first-name box, for example '5' or ' ', while letters pass.
        If Regex.IsMatch(CStr(e.KeyChar), "^[0-9 ]+$") Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtLastName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLastName.KeyPress

        ' The same digit and space filter as the first-name box.
        If Regex.IsMatch(CStr(e.KeyChar), "^[0-9 ]+$") Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtContactNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtContactNumber.KeyPress


        ' Only character codes 48 to 57 ('0' to '9') and 8 (backspace) reach the box. For example,
        ' '-' (45) or a space (32) is swallowed.
        If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then

            If Asc(e.KeyChar) = 8 Then

                e.Handled = False

            Else

                e.Handled = True

            End If


        End If
    End Sub
    ''' <summary>
    ''' The last province and amphur ids picked in the combos, read from column 0 of the selected
    ''' row.
    ''' </summary>
    Private nProvinceId As Integer
    Private nAmphurId As Integer
    Private Sub cbxProvince_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxProvince.SelectedIndexChanged
        If cbxProvince.SelectedIndex > 0 Then
            ' SelectedItem is the bound DataRowView, so index 0 is its id column. Choosing a real
            ' province reloads the amphur list for it.
            nProvinceId = CInt(cbxProvince.SelectedItem(0))
            InitAmphur(nProvinceId)
        Else
            ' Going back to the placeholder reloads both lower lists with id 0, so no amphur or
            ' district from the old province is left behind.
            InitAmphur(0)
            InitDistrict(0)
        End If
    End Sub

    Private Sub cbxAmphur_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxAmphur.SelectedIndexChanged
        If cbxAmphur.SelectedIndex > 0 Then
            ' Choosing a real amphur reloads the district list by its id; the placeholder branch
            ' below resets the district list with id 0.
            nAmphurId = CInt(cbxAmphur.SelectedItem(0))
            InitDistrict(nAmphurId)
        Else
            InitDistrict(0)
        End If
    End Sub
End Class
