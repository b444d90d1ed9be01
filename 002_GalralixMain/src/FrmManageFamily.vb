' Drives a form for maintaining parent records. On load it fills the prefix and province combo
' boxes, each headed by a placeholder row with id 0, and lists the parents returned by the data
' access object in a list view. Choosing a row loads that record into the edit controls and stores
' its id in m_nCurrentParentId, which the save button reads to choose between update and insert.
' Province and amphur selections cascade, refilling the amphur and district lists from the
' database. Completed saves, updates and deletes end with ClearControlsData, which sets the
' current id back to 0.
Imports Galralix.BLL
Imports Galralix.Data
Public Class FrmManageFamily

#Region "Member Variable"

    ''' <summary>
    ''' Created on first use by the DataAccess property and then reused for every query the form
    ''' makes.
    ''' </summary>
    Private m_pDataAccess As SqlDataAccess
    ''' <summary>
    ''' Id of the record shown in the edit controls; 0 means none is selected, so btnSave_Click
    ''' inserts instead of updating. Set by lstParent_SelectedIndexChanged and reset by
    ''' ClearControlsData.
    ''' </summary>
    Private m_nCurrentParentId As Integer

#End Region

#Region "Property"

    ''' <summary>
    ''' Builds the data access object from GlobalData.ConnectionString on the first read, so every
    ''' later call shares that one instance.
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

#Region "Initial Form"

    ''' <summary>
    ''' Fills the prefix and province choices before the parent list; the amphur and district lists
    ''' are filled by the province and amphur selection handlers.
    ''' </summary>
    Private Sub FrmManageFamily_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Call InitComboBox()
        Call InitProvince()
        Call LoadParentData()
    End Sub

    ''' <summary>
    ''' Last province and amphur ids picked in the cascading combo boxes; InitAmphur and
    ''' InitDistrict take parameters with the same names, which hide these fields inside those
    ''' methods.
    ''' </summary>
    Dim nProvinceId As Integer
    Dim nAmphurId As Integer

#End Region

#Region "Localization"

    ''' <summary>
    ''' Inserts a placeholder row with id 0 at index 0 of the prefix table, so index 0 means nothing
    ''' chosen; SaveData and UpdateData reject that index. The copy of the table is what gets bound.
    ''' </summary>
    Private Sub InitComboBox()
        Dim row As DataRow

        Dim ds As DataSet = DataAccess.GetPrefixDs()
        row = ds.Tables(0).NewRow()
        row.Item(0) = 0
        row.Item(1) = "--เลือกคำนำหน้าชื่อ--"
        ds.Tables(0).Rows.InsertAt(row, 0)

        cbxPrefix.DataSource = ds.Tables(0).Copy()
        cbxPrefix.DisplayMember = "PrefixName"
        cbxPrefix.ValueMember = "PrefixId"
    End Sub

    ''' <summary>
    ''' Same placeholder pattern as the prefix list, but the text goes into column 2 rather than
    ''' column 1, while column 0 holds the id 0 that the ValueMember reads.
    ''' </summary>
    Private Sub InitProvince()
        Dim row As DataRow

        Dim ds As DataSet = DataAccess.GetProvince()
        row = ds.Tables(0).NewRow()
        row.Item(0) = 0
        row.Item(2) = "--เลือกจังหวัด--"
        ds.Tables(0).Rows.InsertAt(row, 0)

        cbxProvince.DataSource = ds.Tables(0).Copy()
        cbxProvince.DisplayMember = "PROVINCE_NAME"
        cbxProvince.ValueMember = "PROVINCE_ID"
    End Sub

    ''' <summary>
    ''' Called with 0 when no province is chosen; the list then holds whatever GetAmphurByProvinceId
    ''' returns for 0, plus the placeholder row at index 0.
    ''' </summary>
    Private Sub InitAmphur(ByVal nProvinceId As Integer)
        Dim row As DataRow

        Dim ds As DataSet = DataAccess.GetAmphurByProvinceId(nProvinceId)
        row = ds.Tables(0).NewRow()
        row.Item(0) = 0
        row.Item(2) = "--เลือกอำเภอ--"
        ds.Tables(0).Rows.InsertAt(row, 0)

        cbxAmphur.DataSource = ds.Tables(0).Copy()
        cbxAmphur.DisplayMember = "AMPHUR_NAME"
        cbxAmphur.ValueMember = "AMPHUR_ID"
    End Sub

    ''' <summary>
    ''' Refills the district list for the given amphur, with the same id-0 placeholder at index 0
    ''' that SaveData and UpdateData treat as unselected.
    ''' </summary>
    Private Sub InitDistrict(ByVal nAmphurId As Integer)
        Dim row As DataRow

        Dim ds As DataSet = DataAccess.GetDistrictByAmphurId(nAmphurId)
        row = ds.Tables(0).NewRow()
        row.Item(0) = 0
        row.Item(2) = "--เลือกตำบล--"
        ds.Tables(0).Rows.InsertAt(row, 0)

        cbxDistrict.DataSource = ds.Tables(0).Copy()
        cbxDistrict.DisplayMember = "DISTRICT_NAME"
        cbxDistrict.ValueMember = "DISTRICT_ID"
    End Sub

#End Region

#Region "Button Event"

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Swallows any typed digit or space in the last name, e.g. '7' or ' ' is dropped while 'a' or
    ''' a Thai letter goes through; the regex sees one character, so ^ and $ just anchor that single
    ''' key.
    ''' </summary>
    Private Sub txtLastName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLastName.KeyPress
        If System.Text.RegularExpressions.Regex.IsMatch(e.KeyChar, "^[0-9 ]+$") Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-space filter as the last name box.
    ''' </summary>
    Private Sub txtFirstName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFirstName.KeyPress
        If System.Text.RegularExpressions.Regex.IsMatch(e.KeyChar, "^[0-9 ]+$") Then
            e.Handled = True
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearControlsData()
    End Sub


    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdateData()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        DeleteData()
    End Sub

    ''' <summary>
    ''' Routes by m_nCurrentParentId: a row picked in the list (id above 0) leads to UpdateData,
    ''' otherwise SaveData inserts a new record.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If m_nCurrentParentId > 0 Then
            UpdateData()
        Else
            SaveData()
        End If
    End Sub

    ''' <summary>
    ''' Builds the tail of a query for SearchParent. With blank search text the clause stays empty;
    ''' by name it matches FirstName containing the text, with single quotes doubled so the text
    ''' stays inside the N'...' literal.
    ''' </summary>
    Private Sub btnSearchParent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchParent.Click
        Dim strCmd As String = ""

        If rdbName.Checked = True Then
            If txtSearch.Text.Trim() <> "" Then
                strCmd = String.Format(" WHERE FirstName LIKE N'%{0}%' ORDER BY ParentId", txtSearch.Text.Trim().Replace("'", "''"))
            End If
        Else
            If txtSearch.Text.Trim() <> "" Then
                ' Code search turns the text into an integer (with 0 passed as the second
                ' argument), so only a number reaches the clause; e.g. '000123' becomes 123 and
                ' the clause reads ParentId LIKE N'%123%'.
                Dim nCode As Integer = DataManager.ConvertToInteger(txtSearch.Text, 0)
                strCmd = String.Format(" WHERE ParentId LIKE N'%{0}%' ORDER BY ParentId", nCode)
            End If
        End If

        Dim ds As DataSet = DataAccess.SearchParent(strCmd)
        ' The list is cleared before refilling, so results replace rather than append to earlier
        ' rows.
        lstParent.Items.Clear()

        For I As Integer = 0 To ds.Tables(0).Rows.Count - 1
            Call AddDataToListView(ds.Tables(0).Rows(I))
        Next
    End Sub

    ''' <summary>
    ''' Writes one row as the id padded to six digits (42 becomes 000042), then first and last name;
    ''' the Tag keeps the raw id, which lstParent_SelectedIndexChanged turns back into an Integer
    ''' with CInt.
    ''' </summary>
    Private Sub AddDataToListView(ByVal dr As DataRow)
        Dim li As New ListViewItem(String.Format("{0:000000}", dr("ParentId")))
        li.SubItems.Add(dr("FirstName").ToString())
        li.SubItems.Add(dr("LastName").ToString())
        li.Tag = dr("ParentId")

        lstParent.Items.Add(li)
    End Sub

    Private Sub txtOccupation_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOccupation.KeyPress
        If System.Text.RegularExpressions.Regex.IsMatch(e.KeyChar, "^[0-9 ]+$") Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Allows only codes 48 to 57 ('0' to '9') plus backspace (8); e.g. '-' (45) or 'A' (65) is
    ''' marked handled and never reaches the box.
    ''' </summary>
    Private Sub txtPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPhone.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            If Asc(e.KeyChar) = 8 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same digits-plus-backspace rule as the phone box.
    ''' </summary>
    Private Sub txtZipcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtZipcode.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            If Asc(e.KeyChar) = 8 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The count check leaves the current id unchanged when the event fires with no row selected.
    ''' </summary>
    Private Sub lstParent_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstParent.SelectedIndexChanged
        If lstParent.SelectedItems.Count > 0 Then
            m_nCurrentParentId = CInt(lstParent.SelectedItems(0).Tag)
            ShowDataOnControl(m_nCurrentParentId)
        End If
    End Sub

    ''' <summary>
    ''' Same digits-plus-backspace filter as the phone and zipcode boxes.
    ''' </summary>
    Private Sub txtIdCard_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIdCard.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            If Asc(e.KeyChar) = 8 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' SelectedItem is a row view of the bound table, so item (0) is its first column, the province
    ''' id. Index 0 is the placeholder, which refills both lower lists for id 0.
    ''' </summary>
    Private Sub cbxProvince_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxProvince.SelectedIndexChanged
        If cbxProvince.SelectedIndex > 0 Then
            nProvinceId = cbxProvince.SelectedItem(0)
            Call InitAmphur(nProvinceId)
        Else
            Call InitAmphur(0)
            Call InitDistrict(0)
        End If
    End Sub

    ''' <summary>
    ''' Same cascade one level down: a real amphur refills the districts, and the placeholder
    ''' refills them for id 0.
    ''' </summary>
    Private Sub cbxAmphur_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxAmphur.SelectedIndexChanged
        If cbxAmphur.SelectedIndex > 0 Then
            nAmphurId = cbxAmphur.SelectedItem(0)
            Call InitDistrict(nAmphurId)
        Else
            Call InitDistrict(0)
        End If
    End Sub
#End Region

#Region "Database Access"

    ''' <summary>
    ''' Reloads the full parent list, building each row as AddDataToListView does: six-digit padded
    ''' id, first and last name, and the raw id in Tag.
    ''' </summary>
    Public Sub LoadParentData()
        Dim ds As DataSet = DataAccess.GetParentDs()
        lstParent.Items.Clear()

        Dim li As ListViewItem
        For Each dr As DataRow In ds.Tables(0).Rows
            li = New ListViewItem(String.Format("{0:000000}", dr("ParentId")))
            li.SubItems.Add(dr("FirstName").ToString())
            li.SubItems.Add(dr("LastName").ToString())
            li.Tag = dr("ParentId")
            lstParent.Items.Add(li)
        Next
    End Sub

    ''' <summary>
    ''' Falls back to ClearControlsData when no record comes back, which also resets the current id
    ''' to 0.
    ''' </summary>
    Public Sub ShowDataOnControl(ByVal nParentId As Integer)
        Dim parent As Parent = DataAccess.GetParentByParentId(nParentId)
        If Not IsNothing(parent) Then
            txtCode.Text = String.Format("{0:000000}", parent.ParentId)
            cbxPrefix.SelectedValue = parent.PrefixId
            txtFirstName.Text = parent.FirstName
            txtLastName.Text = parent.LastName
            txtIdCard.Text = parent.IdCard

            ' Any Sex value other than Male or Female leaves both radio buttons unchecked.
            If parent.Sex = "Male" Then
                rdbMale.Checked = True
            Else
                rdbMale.Checked = False
            End If

            If parent.Sex = "Female" Then
                rdbFemale.Checked = True
            Else
                rdbFemale.Checked = False
            End If

            txtPhone.Text = parent.Phone
            txtAddress.Text = parent.Address
            txtZipcode.Text = parent.Zipcode
            txtOccupation.Text = parent.Job
            txtWork.Text = parent.Location
            ' Province is set before amphur, and amphur before district, because the province and
            ' amphur selection handlers refill the next list; in another order the id would be
            ' looked up in a list not yet loaded for its parent.
            cbxProvince.SelectedValue = parent.ProvinceId
            cbxAmphur.SelectedValue = parent.AmphurId
            cbxDistrict.SelectedValue = parent.DistrictId
        Else
            ClearControlsData()
        End If
    End Sub

    ''' <summary>
    ''' Zeroing m_nCurrentParentId is what makes the next save an insert. Prefix goes back to its
    ''' placeholder and the sex radios back to Male.
    ''' </summary>
    Public Sub ClearControlsData()
        m_nCurrentParentId = 0
        txtCode.Text = ""
        cbxPrefix.SelectedIndex = 0
        txtFirstName.Text = ""
        txtLastName.Text = ""
        txtIdCard.Text = ""
        txtPhone.Text = ""
        rdbMale.Checked = True
        rdbFemale.Checked = False
        txtAddress.Text = ""
        txtZipcode.Text = ""
        txtOccupation.Text = ""
        txtWork.Text = ""
        txtSearch.Text = ""
    End Sub

    ''' <summary>
    ''' Needs a current id and then OK on the confirmation box; the delete counts as done only when
    ''' DeleteParentByParentId returns a count above 0.
    ''' </summary>
    Public Sub DeleteData()
        If m_nCurrentParentId = 0 Then
            MessageBox.Show("กรุณาเลือกรายการก่อนทำการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If MessageBox.Show("กรุณายืนยันการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.OK Then
            If DataAccess.DeleteParentByParentId(m_nCurrentParentId) > 0 Then
                MessageBox.Show("เสร็จสิ้นการลบข้อมูล", "แจ้งให้ทราบ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The selected row is removed from the list directly instead of reloading the whole
                ' list; with no selection the list is reloaded.
                If lstParent.SelectedItems.Count > 0 Then
                    lstParent.Items.Remove(lstParent.SelectedItems(0))
                Else
                    LoadParentData()
                End If
                ' Clearing afterwards drops the deleted id, so a later save cannot target it.
                ClearControlsData()
            Else
                MessageBox.Show("พบข้อผิดพลาดไม่สามารถลบข้อมูลได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks fields in order and stops at the first gap, moving focus to that text box. Name, id
    ''' card and phone must be non-empty and each combo must be past its placeholder, while address,
    ''' zipcode, occupation and workplace may stay blank. Exit Sub and Return behave the same here.
    ''' </summary>
    Public Sub SaveData()
        If txtFirstName.Text = "" Then
            MessageBox.Show("กรุณากรอกชื่อ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtFirstName.Select()
            Return
        End If

        If txtLastName.Text = "" Then
            MessageBox.Show("กรุณากรอกนามสกุล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtLastName.Select()
            Exit Sub
        End If

        If txtIdCard.Text = "" Then
            MessageBox.Show("กรุณากรอกเลขบัตรประจำตัวประชาชน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtIdCard.Select()
            Return
        End If

        If txtPhone.Text = "" Then
            MessageBox.Show("กรุณากรอกเบอร์โทรศัพท์", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtPhone.Select()
            Return
        End If

        If cbxPrefix.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกคำนำหน้าชื่อ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If cbxProvince.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกจังหวัด", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If cbxAmphur.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกอำเภอ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If cbxDistrict.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกตำบล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' No ParentId is set here, unlike in UpdateData.
        Dim parent As New Parent()
        parent.PrefixId = cbxPrefix.SelectedValue
        parent.FirstName = txtFirstName.Text
        parent.LastName = txtLastName.Text
        parent.IdCard = txtIdCard.Text

        ' Sex is stored as Male or Female; with neither radio checked it falls to Female.
        If rdbMale.Checked Then
            parent.Sex = "Male"
        Else
            parent.Sex = "Female"
        End If

        parent.Phone = txtPhone.Text
        parent.Address = txtAddress.Text
        parent.Zipcode = txtZipcode.Text
        parent.Job = txtOccupation.Text
        parent.Location = txtWork.Text
        parent.ProvinceId = cbxProvince.SelectedValue
        parent.AmphurId = cbxAmphur.SelectedValue
        parent.DistrictId = cbxDistrict.SelectedValue

        DataAccess.AddParent(parent)
        MessageBox.Show("บันทึกข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' The list is reloaded so the newly added record appears, and then the controls are
        ' cleared for the next entry.
        LoadParentData()
        ClearControlsData()

    End Sub

    ''' <summary>
    ''' Re-reads the record for m_nCurrentParentId only to confirm it still exists; the update
    ''' itself is built from the controls, not from pParent.
    ''' </summary>
    Public Sub UpdateData()
        Dim pParent As Parent = DataAccess.GetParentByParentId(m_nCurrentParentId)

        If IsNothing(pParent) Then
            MessageBox.Show("ไม่พบผู้ใช้งานรายนี้ กรุณาลองใหม่อีกครั้ง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' A list selection is also required, even though the id already came from one.
        If lstParent.SelectedItems.Count = 0 Then
            MessageBox.Show("เลือกรายการที่ต้องการแก้ไขก่อน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' From here the checks repeat those of SaveData in the same order.
        If txtFirstName.Text = "" Then
            MessageBox.Show("กรุณากรอกชื่อ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtFirstName.Select()
            Return
        End If

        If txtLastName.Text = "" Then
            MessageBox.Show("กรุณากรอกนามสกุล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtLastName.Select()
            Exit Sub
        End If

        If txtIdCard.Text = "" Then
            MessageBox.Show("กรุณากรอกเลขบัตรประจำตัวประชาชน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtIdCard.Select()
            Return
        End If

        If txtPhone.Text = "" Then
            MessageBox.Show("กรุณากรอกเบอร์โทรศัพท์", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtPhone.Select()
            Return
        End If

        If cbxPrefix.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกคำนำหน้าชื่อ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If cbxProvince.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกจังหวัด", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If cbxAmphur.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกอำเภอ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If cbxDistrict.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกตำบล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        Dim parent As New Parent()
        ' Carrying the current id is what ties this object to the existing record; the other
        ' fields are copied exactly as in SaveData.
        parent.ParentId = m_nCurrentParentId
        parent.PrefixId = cbxPrefix.SelectedValue
        parent.FirstName = txtFirstName.Text
        parent.LastName = txtLastName.Text
        parent.IdCard = txtIdCard.Text

        If rdbMale.Checked Then
            parent.Sex = "Male"
        Else
            parent.Sex = "Female"
        End If

        parent.Phone = txtPhone.Text
        parent.Address = txtAddress.Text
        parent.Zipcode = txtZipcode.Text
        parent.Job = txtOccupation.Text
        parent.Location = txtWork.Text
        parent.ProvinceId = cbxProvince.SelectedValue
        parent.AmphurId = cbxAmphur.SelectedValue
        parent.DistrictId = cbxDistrict.SelectedValue

        DataAccess.UpdateParent(parent)
        MessageBox.Show("แก้ไขข้อมูลเรียบร้อยแล้ว", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Reload then clear, as in SaveData, so edited names show in the list and the next save
        ' starts as an insert.
        LoadParentData()
        ClearControlsData()

    End Sub

#End Region

   
End Class
