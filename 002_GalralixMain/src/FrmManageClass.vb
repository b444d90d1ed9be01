''' <summary>
''' Lets the user list, view, add, edit and delete school classes on a maximized form, using one
''' SqlDataAccess that is created on first use. Loading fills LstClass from GetClassDs. Picking a
''' row stores its ClassId in m_nCurrentClassId and shows that class in the text boxes and radio
''' buttons. That field decides what Save does: zero sends a new class through SaveData, and a
''' positive id sends the edit through UpdateData. Each successful save, update or delete refreshes
''' or trims the list, then resets the fields and the id to zero.
''' </summary>
Public Class FrmManageClass
    ''' <summary>
    ''' Created on first use by DataAccess and reused for every later call on this form.
    ''' </summary>
    Private m_pDataAccess As Data.SqlDataAccess
    ''' <summary>
    ''' Id of the class picked in LstClass; 0 means none is picked, which makes Save insert rather
    ''' than update.
    ''' </summary>
    Private m_nCurrentClassId As Integer

    Private ReadOnly Property DataAccess() As Data.SqlDataAccess
        Get
            ' The connection string is read from GlobalData only when data is first needed, not
            ' when the form is built.
            If IsNothing(m_pDataAccess) Then
                m_pDataAccess = New Data.SqlDataAccess(Data.GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
    End Property

    Private Sub FrmManageClass_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized


        LoadClassData()
    End Sub

    'โหลดข้อมูลชั้นเรียน 
    Public Sub LoadClassData()
        Dim oDS As DataSet = DataAccess.GetClassDs

        LstClass.Items.Clear()

        Dim oItem As ListViewItem
        For Each oRow As DataRow In oDS.Tables(0).Rows
            ' The id is padded to six digits for display, so 42 shows as 000042; the raw value
            ' goes into Tag so selection can read it back.
            oItem = New ListViewItem(String.Format("{0:000000}", oRow.Item("ClassId")))
            oItem.SubItems.Add(oRow.Item("ClassName").ToString)

            oItem.Tag = oRow.Item("ClassId")
            LstClass.Items.Add(oItem)
        Next

    End Sub

    ''' <summary>
    ''' Fills the edit fields from the stored class; if no class comes back, the fields and the
    ''' current id are reset instead.
    ''' </summary>
    Public Sub ShowDataOnControl(ByVal nClassId As Integer)

        'Show data on control
        Dim oClass As BLL.ClassStudent = DataAccess.GetClassByClassId(nClassId)
        If IsNothing(oClass) = False Then

            txtClassCode.Text = String.Format("{0:000000}", oClass.ClassId)
            txtClassName.Text = oClass.ClassName
            ' Grade 1 maps to the junior school button and any other value to the high school
            ' button; SaveData and UpdateData write back 1 or 2 the same way.
            If oClass.Grade = 1 Then
                rdbJuniorSchool.Checked = True
            Else
                rdbHighSchool.Checked = True
            End If

        Else
            ClearControlsData()
        End If

    End Sub

    ''' <summary>
    ''' Resetting the id to 0 is what switches the Save button back to inserting a new class.
    ''' </summary>
    Public Sub ClearControlsData()
        m_nCurrentClassId = 0
        txtClassCode.Text = ""
        txtClassName.Text = ""
        rdbJuniorSchool.Checked = True
    End Sub

    Public Sub DeleteData()
        ' For an Integer, Nothing compares equal to 0, so this catches the state where no class
        ' has been picked.
        If m_nCurrentClassId = Nothing Then
            MessageBox.Show("กรุณาเลือกรายการก่อนทำการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("กรุณายืนยันการลบข้อมูล", "แจ้งเตือน", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
            ' Only a positive count of affected rows is treated as success.
            If DataAccess.DeleteClassByClassId(m_nCurrentClassId) > 0 Then
                MessageBox.Show("เสร็จสิ้นการลบข้อมูล", "แจ้งให้ทราบ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Removing the selected item avoids a database reload; the full reload runs only
                ' when nothing is selected in the list.
                If LstClass.SelectedItems.Count > 0 Then
                    LstClass.Items.Remove(LstClass.SelectedItems(0))
                Else
                    LoadClassData()
                End If
                ClearControlsData()
            Else
                MessageBox.Show("พบข้อผิดพลาดไม่สามารถลบข้อมูลได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Public Sub SaveData()

        If txtClassName.Text = "" Or txtClassName.Text = "" Then
            MessageBox.Show("กรุณากรอกข้อมูลให้ครบก่อนทำการบันทึก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' ClassId is left unset here; the new id is not read back, but reloading the list shows
        ' it.
        Dim oClass As New BLL.ClassStudent
        oClass.ClassName = txtClassName.Text
        If rdbJuniorSchool.Checked Then
            oClass.Grade = 1
        Else
            oClass.Grade = 2
        End If

        DataAccess.AddClass(oClass)
        MessageBox.Show("บันทึกข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)

        LoadClassData()

        ClearControlsData()

    End Sub

    Public Sub UpdateData()
        ' The class is looked up again first, so a row removed since it was selected is reported
        ' instead of updated.
        Dim oOldClass As BLL.ClassStudent = DataAccess.GetClassByClassId(m_nCurrentClassId)

        If IsNothing(oOldClass) Then
            MessageBox.Show("ไม่พบผู้ใช้งานรายนี้ กรุณาลองใหม่อีกครั้ง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If LstClass.SelectedItems.Count = 0 Then
            MessageBox.Show("เลือกรายการที่ต้องการแก้ไขก่อน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If txtClassName.Text = "" Then
            MessageBox.Show("กรุณากรอกข้อมูลให้ครบก่อนทำการแก้ไข", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim oClass As New BLL.ClassStudent
        oClass.ClassId = m_nCurrentClassId
        oClass.ClassName = txtClassName.Text
        If rdbJuniorSchool.Checked Then
            oClass.Grade = 1
        Else
            oClass.Grade = 2
        End If

        DataAccess.UpdateClass(oClass)
        MessageBox.Show("แก้ไขข้อมูลเรียบร้อยแล้ว", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)

        LoadClassData()

        ClearControlsData()

    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ClearControlsData()
    End Sub

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs)
        UpdateData()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        DeleteData()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' After a row is picked this id is positive and Save updates; after Clear or on first load
        ' it is 0 and Save inserts.
        If m_nCurrentClassId > 0 Then
            UpdateData()
        Else
            SaveData()
        End If
    End Sub

    Private Sub LstClass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstClass.SelectedIndexChanged
        If LstClass.SelectedItems.Count > 0 Then
            ' Tag holds the raw ClassId set in LoadClassData, and it is converted implicitly to
            ' Integer here.
            m_nCurrentClassId = LstClass.SelectedItems(0).Tag
            ShowDataOnControl(m_nCurrentClassId)
        End If
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
