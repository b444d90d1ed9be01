Imports Galralix.BLL
Imports Galralix.Data
Imports System.Text.RegularExpressions

Public Class FrmUserSetting

    ''' <summary>
    ''' Creates the data access object on first use from GlobalData.ConnectionString, then every
    ''' later call in the form reuses that same instance.
    ''' </summary>
    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            If IsNothing(m_pDataAccess) Then
                m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
    End Property


    Dim m_pDataAccess As SqlDataAccess
    ''' <summary>
    ''' Holds the id of the user being edited; 0 means no user is selected, so Save adds a new user
    ''' instead of updating. It is set when the list selection changes and reset to 0 by
    ''' ClearControlsData.
    ''' </summary>
    Dim m_nCurrentUserId As Integer

    Private Sub FrmUserSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized

        ' The prefix combo box is filled first, so its placeholder row exists before anything
        ' later sets its selection or value.
        Me.InitComboBox()

        Me.LoadUserData()

    End Sub

    Sub LoadUserData()
        Dim dsData As DataSet = DataAccess.GetUserWithPrefixDs

        LstUser.Items.Clear()

        For Each row As DataRow In dsData.Tables(0).Rows
            ' The id is shown padded to six digits, so UserId 42 appears as 000042. The raw id
            ' goes into Tag below, so selection handling never has to parse this padded text.
            Dim item As New ListViewItem(String.Format("{0:000000}", row.Item("UserId")))
            ' Sub-items are added in a fixed order, which has to match the list view's column
            ' order.
            item.SubItems.Add(row.Item("PrefixName").ToString)
            item.SubItems.Add(row.Item("FirstName").ToString)
            item.SubItems.Add(row.Item("LastName").ToString)
            item.SubItems.Add(row.Item("UserName").ToString)

            item.Tag = row.Item("UserId")
            LstUser.Items.Add(item)
        Next

    End Sub

    ''' <summary>
    ''' Fills the edit controls from a fresh database read rather than from the list row. The
    ''' password box is deliberately left untouched.
    ''' </summary>
    Sub ShowDataOnControl(ByVal nUserId As Integer)

        Dim curUser As User = DataAccess.GetUserByUserId(nUserId)
        If Not IsNothing(curUser) Then
            txtUserCode.Text = String.Format("{0:000000}", curUser.UserId)
            ' The prefix is matched against the combo's PrefixId value member, which InitComboBox
            ' set up.
            cbxPrefix.SelectedValue = curUser.PrefixId
            txtFirstName.Text = curUser.FirstName
            txtLastName.Text = curUser.LastName
            txtIdCard.Text = curUser.IdCard
            txtUserName.Text = curUser.UserName
        Else
            ' If the user no longer exists, ClearControlsData also resets m_nCurrentUserId to 0,
            ' so the next Save adds a new user.
            ClearControlsData()
        End If

    End Sub

    Sub SaveData()

        ' Every field is required here, including the password. SelectedIndex 0 is the placeholder
        ' row inserted by InitComboBox, so leaving it selected fails this check.
        If txtFirstName.Text = "" Or txtLastName.Text = "" Or txtIdCard.Text = "" Or txtUserName.Text = "" Or txtPassword.Text = "" Or cbxPrefix.SelectedIndex <= 0 Then
            MessageBox.Show("กรุณากรอกข้อมูลให้ครบก่อนทำการบันทึก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' ExistUserName returns False when the name is already taken, and it has already shown the
        ' message, so this method only needs to stop.
        If Not ExistUserName() Then
            Exit Sub
        End If

        If Not ExistIdCard() Then
            Exit Sub
        End If

        Dim entity As New User

        entity.PrefixId = cbxPrefix.SelectedValue
        entity.FirstName = txtFirstName.Text
        entity.LastName = txtLastName.Text
        entity.IdCard = txtIdCard.Text
        entity.UserName = txtUserName.Text
        entity.Password = txtPassword.Text
        DataAccess.AddUser(entity)

        MessageBox.Show("บันทึกข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' The list is reloaded so the new user appears with the id the database assigned, and then
        ' the form is cleared for the next entry.
        Me.LoadUserData()

        Me.ClearControlsData()
    End Sub

    Sub UpdateData()
        ' Reads the stored record first, because its password is reused below when the password
        ' box is left blank.
        Dim oldUser As User = DataAccess.GetUserByUserId(m_nCurrentUserId)

        If IsNothing(oldUser) Then
            MessageBox.Show("ไม่พบผู้ใช้งานรายนี้ กรุณาลองใหม่อีกครั้ง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If LstUser.SelectedItems.Count = 0 Then
            MessageBox.Show("เลือกรายการที่ต้องการแก้ไขก่อน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        
        ' Unlike SaveData, this check does not require a password.
        If txtFirstName.Text = "" Or txtLastName.Text = "" Or txtIdCard.Text = "" Or txtUserName.Text = "" Or cbxPrefix.SelectedIndex <= 0 Then
            MessageBox.Show("กรุณากรอกข้อมูลให้ครบก่อนทำการแก้ไข", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtFirstName.Select()
            Exit Sub
        End If

        Dim entity As New User

        entity.UserId = m_nCurrentUserId
        entity.PrefixId = cbxPrefix.SelectedValue
        entity.FirstName = txtFirstName.Text
        entity.IdCard = txtIdCard.Text
        entity.LastName = txtLastName.Text
        entity.UserName = txtUserName.Text

        ' A blank password keeps the stored one, so you can edit only a name without having to
        ' retype the password.
        If txtPassword.Text = "" Then
            entity.Password = oldUser.Password
        Else
            entity.Password = txtPassword.Text
        End If
        DataAccess.UpdateUser(entity)

        MessageBox.Show("แก้ไขข้อมูลเรียบร้อยแล้ว", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Me.LoadUserData()

        Me.ClearControlsData()
    End Sub

    Sub ClearControlsData()
        ' Resetting the id to 0 switches btnSave back to adding a new user. Setting SelectedIndex
        ' to 0 re-selects the placeholder prefix.
        m_nCurrentUserId = 0
        txtUserCode.Text = ""
        cbxPrefix.SelectedIndex = 0
        txtFirstName.Text = ""
        txtLastName.Text = ""
        txtIdCard.Text = ""
        txtUserName.Text = ""
        txtPassword.Text = ""

        txtFirstName.Select()
    End Sub

    Sub ClearListData()
        LstUser.Items.Clear()
    End Sub

    Sub DeleteData()

        ' A user must be selected from the list before deleting, because m_nCurrentUserId is only
        ' set by a list selection.
        If m_nCurrentUserId = 0 Then
            MessageBox.Show("กรุณาเลือกรายการก่อนทำการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If MessageBox.Show("กรุณายืนยันการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
            ' Any affected-row count above 0 counts as success. The selected list item is then
            ' removed locally instead of reloading, and the list is reloaded only when no item is
            ' still selected.
            If DataAccess.DeleteByUserId(m_nCurrentUserId) > 0 Then
                MessageBox.Show("เสร็จสิ้นการลบข้อมูล", "แจ้งให้ทราบ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                If LstUser.SelectedItems.Count > 0 Then
                    LstUser.Items.Remove(LstUser.SelectedItems(0))
                Else
                    LoadUserData()
                End If
                ClearControlsData()
            Else
                MessageBox.Show("พบข้อผิดพลาดไม่สามารถลบข้อมูลได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub InitComboBox()

        Dim ds As DataSet
        Dim drNew As DataRow

        ' Column positions 0 and 1 are written into the new row, so the prefix query's first two
        ' columns must be the id and the name. The placeholder uses id 0 and is placed at index 0,
        ' which is the index the validation checks reject.
        ds = DataAccess.GetPrefixDs
        drNew = ds.Tables(0).NewRow
        drNew(0) = 0
        drNew(1) = "--เลือกคำนำหน้าชื่อ--"
        ds.Tables(0).Rows.InsertAt(drNew, 0)

        ' The combo box is bound to a copy of the table, so it does not share rows with the
        ' dataset built above.
        Me.cbxPrefix.DataSource = ds.Tables(0).Copy
        Me.cbxPrefix.DisplayMember = "PrefixName"
        Me.cbxPrefix.ValueMember = "PrefixId"
    End Sub

    Function ExistUserName() As Boolean
        ' The user name is checked after trimming, so a name that differs from an existing one
        ' only by surrounding spaces is still reported as taken.
        If DataAccess.IsExistUserName(Me.txtUserName.Text.Trim) Then
            MessageBox.Show("ชื่อนี้ถูกใช้ไปแล้ว", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtUserName.Focus()
            Return False
        End If
        Return True
    End Function

    Function ExistIdCard() As Boolean
        ' Same pattern as ExistUserName: True means the ID card number is free, and False means a
        ' message was shown and focus was moved to the field.
        If DataAccess.IsExistUserIdCard(Me.txtIdCard.Text.Trim) Then
            MessageBox.Show("รหัสบัตรประชาชนนี้ถูกใช้ไปแล้ว", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtIdCard.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub LstUser_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstUser.SelectedIndexChanged
        ' Deselecting fires this event with no selected items; that case is ignored, so
        ' m_nCurrentUserId keeps the last selected id.
        If Me.LstUser.SelectedItems.Count > 0 Then
            m_nCurrentUserId = CInt(LstUser.SelectedItems(0).Tag)
            ShowDataOnControl(m_nCurrentUserId)
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearControlsData()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Me.DeleteData()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' One button serves both modes: it updates when a user is selected and adds when the id is
        ' 0.
        If m_nCurrentUserId > 0 Then
            UpdateData()
        Else
            SaveData()
        End If
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.UpdateData()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub txtFirstName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFirstName.KeyPress

        ' Digits and spaces typed into the first name are rejected. Any other key, including
        ' backspace, passes through.
        If Regex.IsMatch(e.KeyChar, "^[0-9 ]+$") Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtLastName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLastName.KeyPress
        If Regex.IsMatch(e.KeyChar, "^[0-9 ]+$") Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtIdCard_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIdCard.KeyPress

        ' Only the digit codes 48 to 57 and backspace (8) are accepted in the ID card box, so
        ' typing "a" is discarded while "5" is kept.
        If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then
            If (Asc(e.KeyChar) = 8) Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub
End Class
