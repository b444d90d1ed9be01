' Runs a maintenance screen for prefix records stored through SqlDataAccess. Records are listed in
' a ListView, and selecting a row loads it into the edit controls and records its id in
' m_nCurrentPrefixId. That shared id decides whether saving inserts or updates, and which record a
' delete removes. After each successful change the list is rebuilt or trimmed and the controls are
' cleared, which resets the id to 0.
Imports Galralix.Data
Imports Galralix.BLL
Imports System.Text.RegularExpressions

Public Class FrmPrefix
    Private m_pDataAccess As SqlDataAccess
    ''' <summary>
    ''' Created on first access from GlobalData.ConnectionString, then reused for the rest of the
    ''' form's life.
    ''' </summary>
    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            If IsNothing(m_pDataAccess) Then m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            Return m_pDataAccess
        End Get
    End Property

    ''' <summary>
    ''' Zero means no record is being edited. The selection handler sets it, and ClearControlsData
    ''' resets it to zero.
    ''' </summary>
    Private m_nCurrentPrefixId As Integer

    Private Sub FrmPrefix_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        LoadPrefixData()
    End Sub

    Public Sub LoadPrefixData()
        Dim pPrefixDs As DataSet = DataAccess.GetPrefixDs
        lstPrefix.Items.Clear()
        For Each pRow As DataRow In pPrefixDs.Tables(0).Rows
            ' The id is zero-padded to three digits for display, so 7 shows as "007" and 1234
            ' shows as "1234". The raw id is kept in Tag for the selection handler.
            Dim pItem As New ListViewItem(String.Format("{0:000}", pRow("PrefixId")))
            pItem.SubItems.Add(pRow("PrefixName").ToString)
            pItem.Tag = pRow("PrefixId")
            lstPrefix.Items.Add(pItem)
        Next
    End Sub

    Public Sub ShowDataOnControl(ByVal nPrefixId As Integer)
        Dim pPrefix As Prefix = DataAccess.GetPrefixByPrefixId(nPrefixId)
        ' When the lookup finds nothing, clearing the controls also resets the current id, so the
        ' next save inserts instead of updating.
        If Not IsNothing(pPrefix) Then
            txtPrefixCode.Text = String.Format("{0:000}", pPrefix.PrefixId)
            txtPrefixName.Text = pPrefix.PrefixName
            chkOnlyStudent.Checked = pPrefix.OnlyStudent
        Else
            ClearControlsData()
        End If
    End Sub

    ''' <summary>
    ''' Resetting the id here is what switches the save button back to insert mode.
    ''' </summary>
    Public Sub ClearControlsData()
        m_nCurrentPrefixId = 0
        txtPrefixCode.Text = ""
        txtPrefixName.Text = ""
        chkOnlyStudent.Checked = False
    End Sub

    Public Sub DeleteData()
        ' A zero id means nothing is selected, so the delete is refused before any confirmation is
        ' shown.
        If m_nCurrentPrefixId = 0 Then
            MessageBox.Show("กรุณาเลือกรายการก่อนทำการลบข้อมูล", "แจ้งเตือน", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        If MessageBox.Show("กรุณายืนยันการลบข้อมูล", "แจ้งเตือน", _
                            MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
            ' The delete counts as successful only when the call returns a count above zero.
            If DataAccess.DeletePrefixByPrefixId(m_nCurrentPrefixId) > 0 Then
                MessageBox.Show("เสร็จสิ้นการลบข้อมูล", "แจ้งให้ทราบ", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The selected row is the one the current id came from, so it is removed locally
                ' without reloading the list; with no selection the list is reloaded.
                If lstPrefix.SelectedItems.Count > 0 Then
                    lstPrefix.Items.Remove(lstPrefix.SelectedItems(0))
                Else
                    LoadPrefixData()
                End If
                ClearControlsData()
            Else
                MessageBox.Show("พบข้อผิดพลาดไม่สามารถลบข้อมูลได้", "แจ้งเตือน", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The only check is that the name is non-empty. PrefixId is left at its default on the new
    ''' object.
    ''' </summary>
    Public Sub SaveData()
        If txtPrefixName.Text = "" Then
            MessageBox.Show("กรุณากรอกข้อมูลให้ครบก่อนทำการบันทึก", "แจ้งเตือน", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim pPrefix As New Prefix()
            pPrefix.PrefixName = txtPrefixName.Text
            If chkOnlyStudent.Checked = True Then
                pPrefix.OnlyStudent = True
            Else
                pPrefix.OnlyStudent = False
            End If

            DataAccess.AddPrefix(pPrefix)
            MessageBox.Show("บันทึกข้อมูลเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
            LoadPrefixData()
            ClearControlsData()
        End If
    End Sub

    ''' <summary>
    ''' Checks run in this order: the record still exists in the database, a list row is selected,
    ''' and the name is non-empty. The first failure shows a message and stops.
    ''' </summary>
    Public Sub UpdateData()
        Dim pOldPrefix As Prefix = DataAccess.GetPrefixByPrefixId(m_nCurrentPrefixId)
        If IsNothing(pOldPrefix) Then
            MessageBox.Show("ไม่พบผู้ใช้งานรายนี้ กรุณาลองใหม่อีกครั้ง", "แจ้งเตือน", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        If lstPrefix.SelectedItems.Count = 0 Then
            MessageBox.Show("เลือกรายการที่ต้องการแก้ไขก่อน", "แจ้งเตือน", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        If txtPrefixName.Text = "" Then
            MessageBox.Show("กรุณากรอกข้อมูลให้ครบก่อนทำการแก้ไข", "แจ้งเตือน", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Focus returns to the name box so the missing value can be typed straight away.
            txtPrefixName.Select()
        Else
            Dim pPrefix As New Prefix
            pPrefix.PrefixId = m_nCurrentPrefixId
            pPrefix.PrefixName = txtPrefixName.Text
            If chkOnlyStudent.Checked = True Then
                pPrefix.OnlyStudent = True
            Else
                pPrefix.OnlyStudent = False
            End If

            DataAccess.UpdatePrefix(pPrefix)
            MessageBox.Show("แก้ไขข้อมูลเรียบร้อยแล้ว", "แจ้งเตือน", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            LoadPrefixData()
            ClearControlsData()
        End If
    End Sub

    Private Sub btnSavePrefix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavePrefix.Click
        ' A positive current id means an existing record is loaded, so it is updated; otherwise a
        ' new record is added.
        If m_nCurrentPrefixId > 0 Then
            UpdateData()
        Else
            SaveData()
        End If
    End Sub

    Private Sub btnDeletePrefix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeletePrefix.Click
        DeleteData()
    End Sub

    Private Sub btnUpdatePrefix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdateData()
    End Sub

    Private Sub btnClean_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClean.Click
        ClearControlsData()
    End Sub

    Private Sub lstPrefix_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPrefix.SelectedIndexChanged
        ' Deselecting raises this event with no selected items, and that case is ignored, so the
        ' current id stays as it was.
        If lstPrefix.SelectedItems.Count > 0 Then
            ' Tag holds the id taken from the DataRow as an Object and is converted to Integer on
            ' assignment.
            m_nCurrentPrefixId = lstPrefix.SelectedItems(0).Tag
            ShowDataOnControl(m_nCurrentPrefixId)
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub txtPrefixName_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrefixName.KeyPress
        ' KeyChar is tested on its own against digits and spaces, so typed digits and spaces are
        ' discarded. Every other key, including letters and backspace, still reaches the box.
        If Regex.IsMatch(e.KeyChar, "^[0-9 ]+$") Then
            e.Handled = True
        End If
    End Sub

End Class
