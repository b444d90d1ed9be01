' Maintains school records from a single maximized form, with the school list on one side and the
' edit fields and cascading province, amphur and district combo boxes on the other. Selecting a
' list item stores its id in m_nCurrentSchoolId and fills the fields. The save button inserts when
' that id is 0 and updates otherwise. Each successful write reloads the list and clears the
' fields. Choosing a province rebuilds the amphur list, and choosing an amphur rebuilds the
' district list, so those lists always follow the current parent choice.
Imports Galralix.BLL
Imports Galralix.Data

Public Class FrmSchool

#Region "Data Member"

    ''' <summary>
    ''' Created on first use by the DataAccess property and then reused by every database call in
    ''' the form.
    ''' </summary>
    Private m_pDataAccess As SqlDataAccess
    ''' <summary>
    ''' The school chosen in the list, or 0 for none; btnSaveSchool_Click uses it to choose between
    ''' update and insert, and DeleteData uses it to refuse a delete.
    ''' </summary>
    Private m_nCurrentSchoolId As Integer
    Private nProvinceId As Integer
    Private nAmphurId As Integer

#End Region

#Region "Property"

    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            ' Lazy creation means the connection string is read only when the first query runs.
            If IsNothing(m_pDataAccess) Then
                m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
    End Property

#End Region

#Region "Page and Control Events"

    Private Sub FrmSchool_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' Provinces are bound before the list is filled, so a later selection can set
        ' cbxProvince.SelectedValue against a populated combo.
        InitProvince()
        LoadSchoolData()
    End Sub

    Private Sub InitProvince()
        Dim dsProvince As DataSet = DataAccess.GetProvince
        ' A prompt row with id 0 is put at index 0, so SelectedIndex 0 means no province was
        ' chosen; SaveData and UpdateData reject that index.
        Dim drProvince As DataRow = dsProvince.Tables(0).NewRow
        drProvince(0) = 0
        drProvince(2) = "--เลือกจังหวัด--"
        dsProvince.Tables(0).Rows.InsertAt(drProvince, 0)

        ' Binds a copy of the table rather than the table inside the returned DataSet.
        cbxProvince.DataSource = dsProvince.Tables(0).Copy
        cbxProvince.DisplayMember = "PROVINCE_NAME"
        cbxProvince.ValueMember = "PROVINCE_ID"
    End Sub

    ''' <summary>
    ''' Rebuilds the amphur combo for one province, with the same id-0 prompt row at index 0;
    ''' rebinding also resets its selection and so drives cbxAmphur_SelectedIndexChanged.
    ''' </summary>
    Private Sub InitAmphur(ByVal nProvinceId As Integer)
        Dim dsAmphur As DataSet = DataAccess.GetAmphurByProvinceId(nProvinceId)
        Dim drAmphur As DataRow = dsAmphur.Tables(0).NewRow
        drAmphur(0) = 0
        drAmphur(2) = "--เลือกอำเภอ--"
        dsAmphur.Tables(0).Rows.InsertAt(drAmphur, 0)

        cbxAmphur.DataSource = dsAmphur.Tables(0).Copy
        cbxAmphur.DisplayMember = "AMPHUR_NAME"
        cbxAmphur.ValueMember = "AMPHUR_ID"
    End Sub

    ''' <summary>
    ''' Rebuilds the district combo for one amphur, with an id-0 prompt row at index 0 that the save
    ''' checks treat as "not chosen".
    ''' </summary>
    Private Sub InitDistrict(ByVal nAmphurId As Integer)
        Dim dsDistrict As DataSet = DataAccess.GetDistrictByAmphurId(nAmphurId)
        Dim drDistrict As DataRow = dsDistrict.Tables(0).NewRow
        drDistrict(0) = 0
        drDistrict(2) = "--เลือกตำบล--"
        dsDistrict.Tables(0).Rows.InsertAt(drDistrict, 0)

        cbxDistrict.DataSource = dsDistrict.Tables(0).Copy
        cbxDistrict.DisplayMember = "DISTRICT_NAME"
        cbxDistrict.ValueMember = "DISTRICT_ID"
    End Sub

#End Region

#Region "Private Member"

    Public Sub LoadSchoolData()
        Dim dsSchool As DataSet = DataAccess.GetSchoolDs
        lstSchool.Items.Clear()
        For Each drSchool As DataRow In dsSchool.Tables(0).Rows
            ' The id is shown zero-padded to five digits, so id 42 appears as 00042, while Tag
            ' keeps the raw id that the selection handler reads back.
            Dim lstSchoolItem As New ListViewItem(String.Format("{0:00000}", drSchool("SchoolId")))
            lstSchoolItem.SubItems.Add(drSchool("SchoolName").ToString)

            lstSchoolItem.Tag = drSchool("SchoolId")
            lstSchool.Items.Add(lstSchoolItem)
        Next
    End Sub
	
    ''' <summary>
    ''' Setting the province first fires its SelectedIndexChanged, which rebinds the amphur list
    ''' before AmphurId is set; the amphur change likewise rebinds districts before DistrictId is
    ''' set, so these three lines must stay in this order.
    ''' </summary>
    Public Sub ShowDataOnControl(ByVal nSchoolId As Integer)
        Dim oSchool As School = DataAccess.GetSchoolBySchoolId(nSchoolId)
        If Not IsNothing(oSchool) Then
            txtSchoolCode.Text = String.Format("{0:00000}", oSchool.SchoolId)
            txtSchoolName.Text = oSchool.SchoolName
            txtAddress.Text = oSchool.AddressSchool
            cbxProvince.SelectedValue = oSchool.ProvinceId
            cbxAmphur.SelectedValue = oSchool.AmphurId
            cbxDistrict.SelectedValue = oSchool.DistrictId
        Else
            ' An id that no longer resolves to a school clears the text fields and resets the
            ' current id to 0.
            ClearControlsData()
        End If
    End Sub

    ''' <summary>
    ''' Only the text fields and the current id are reset; the combo boxes keep their selections.
    ''' </summary>
    Public Sub ClearControlsData()
        m_nCurrentSchoolId = 0
        txtSchoolCode.Text = ""
        txtSchoolName.Text = ""
        txtAddress.Text = ""
    End Sub

    Public Sub DeleteData()
        ' An id of 0 means nothing is selected, so no delete call is made.
        If m_nCurrentSchoolId = 0 Then
            MessageBox.Show("กรุณาเลือกรายการก่อนทำการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If MessageBox.Show("กรุณายืนยันการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = DialogResult.OK Then
                ' Only a positive count is treated as a delete. The selected row is then removed
                ' from the list rather than reloading the whole list; with no selection the list
                ' is reloaded.
                If DataAccess.DeleteSchoolBySchoolId(m_nCurrentSchoolId) > 0 Then

                    MessageBox.Show("เสร็จสิ้นการลบข้อมูล", "แจ้งให้ทราบ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    If lstSchool.SelectedItems.Count > 0 Then
                        lstSchool.Items.Remove(lstSchool.SelectedItems(0))
                    Else
                        LoadSchoolData()
                    End If
                    ClearControlsData()
                Else
                    MessageBox.Show("พบข้อผิดพลาดไม่สามารถลบข้อมูลได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
    End Sub

    Public Sub SaveData()
        If txtSchoolName.Text = "" Then
            MessageBox.Show("กรุณากรอกข้อมูลให้ครบก่อนทำการบันทึก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Index 0 of each combo is the prompt row added by the Init routines, so these checks
        ' require a real province, amphur and district.
        If cbxProvince.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกจังหวัด", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If cbxAmphur.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกอำเภอ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If cbxDistrict.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกตำบล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' No SchoolId is set on the new object.
        Dim oSchool As New School
        With oSchool
            .SchoolName = txtSchoolName.Text
            .AddressSchool = txtAddress.Text
            .ProvinceId = cbxProvince.SelectedValue
            .AmphurId = cbxAmphur.SelectedValue
            .DistrictId = cbxDistrict.SelectedValue
        End With

        DataAccess.AddSchool(oSchool)
        MessageBox.Show("บันทึกข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' The list is reloaded so that it also shows the newly added school.
        LoadSchoolData()
        ClearControlsData()
    End Sub

    Public Sub UpdateData()
        ' The school is fetched again to confirm it still exists before any input is checked.
        Dim oSchool As School = DataAccess.GetSchoolBySchoolId(m_nCurrentSchoolId)
        If IsNothing(oSchool) Then
            MessageBox.Show("ไม่พบผู้ใช้งานรายนี้ กรุณาลองใหม่อีกครั้ง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' An update also needs a list item to be selected, not only a nonzero current id.
        If lstSchool.SelectedItems.Count = 0 Then
            MessageBox.Show("เลือกรายการที่ต้องการแก้ไขก่อน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If txtSchoolName.Text = "" Then
            MessageBox.Show("กรุณากรอกข้อมูลให้ครบก่อนทำการแก้ไข", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtSchoolName.Select()
            Exit Sub
        End If

        If cbxProvince.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกจังหวัด", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If cbxAmphur.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกอำเภอ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If cbxDistrict.SelectedIndex = 0 Then
            MessageBox.Show("กรุณาเลือกตำบล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim oSchoolUpdate As New School
        With oSchoolUpdate
            ' The stored id identifies which record is overwritten; all the other fields come from
            ' the controls.
            .SchoolId = m_nCurrentSchoolId
            .SchoolName = txtSchoolName.Text
            .AddressSchool = txtAddress.Text
            .ProvinceId = cbxProvince.SelectedValue
            .AmphurId = cbxAmphur.SelectedValue
            .DistrictId = cbxDistrict.SelectedValue
        End With

        DataAccess.UpdateSchool(oSchoolUpdate)
        MessageBox.Show("แก้ไขข้อมูลเรียบร้อยแล้ว", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
        LoadSchoolData()
        ClearControlsData()
    End Sub

#End Region

#Region "Button and Control Event"

    Private Sub btnSaveSchool_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' A positive current id comes only from a list selection, so this routes to an update;
        ' after ClearControlsData the id is 0 and the same button inserts.
        If m_nCurrentSchoolId > 0 Then
            UpdateData()
        Else
            SaveData()
        End If
    End Sub

    Private Sub btnDeleteSchool_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        DeleteData()
    End Sub

    Private Sub btnClean_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClean.Click
        ClearControlsData()
    End Sub

    Private Sub lstSchool_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSchool.SelectedIndexChanged
        If lstSchool.SelectedItems.Count > 0 Then
            ' Tag holds the raw school id that LoadSchoolData stored.
            m_nCurrentSchoolId = lstSchool.SelectedItems(0).Tag
            ShowDataOnControl(m_nCurrentSchoolId)
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub cbxProvince_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxProvince.SelectedIndexChanged
        If cbxProvince.SelectedIndex > 0 Then
            ' SelectedItem is the bound row, and its first column is the province id, which also
            ' matches the prompt row's layout.
            nProvinceId = cbxProvince.SelectedItem(0)
            InitAmphur(nProvinceId)
        Else
            ' On the prompt row, both child lists are rebuilt with id 0, leaving their own prompt
            ' rows at index 0.
            InitAmphur(0)
            InitDistrict(0)
        End If
    End Sub

    Private Sub cbxAmphur_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxAmphur.SelectedIndexChanged
        If cbxAmphur.SelectedIndex > 0 Then
            ' Reads the amphur id from the first column of the bound row and rebuilds the district
            ' list under that amphur.
            nAmphurId = cbxAmphur.SelectedItem(0)
            InitDistrict(nAmphurId)
        Else
            InitDistrict(0)
        End If
    End Sub

#End Region

End Class
