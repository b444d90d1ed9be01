<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStudentAction
    Inherits MetroFramework.Forms.MetroForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnDeleteBadName = New Telerik.WinControls.UI.RadButton()
        Me.btnSearchBadName = New Telerik.WinControls.UI.RadButton()
        Me.lstBad = New System.Windows.Forms.ListView()
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnDeleteItem = New Telerik.WinControls.UI.RadButton()
        Me.btnClear = New Telerik.WinControls.UI.RadButton()
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.btnSearchStudent = New Telerik.WinControls.UI.RadButton()
        Me.lstStudent = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colClassId = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colTeacherId = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colGrade = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.dtpSaveAt = New System.Windows.Forms.DateTimePicker()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox1.SuspendLayout()
        CType(Me.btnDeleteBadName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSearchBadName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDeleteItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSearchStudent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnDeleteBadName)
        Me.GroupBox1.Controls.Add(Me.btnSearchBadName)
        Me.GroupBox1.Controls.Add(Me.lstBad)
        Me.GroupBox1.Controls.Add(Me.btnDeleteItem)
        Me.GroupBox1.Controls.Add(Me.btnClear)
        Me.GroupBox1.Controls.Add(Me.btnSave)
        Me.GroupBox1.Controls.Add(Me.btnSearchStudent)
        Me.GroupBox1.Controls.Add(Me.lstStudent)
        Me.GroupBox1.Controls.Add(Me.btnClose)
        Me.GroupBox1.Location = New System.Drawing.Point(23, 54)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1199, 489)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ข้อมูลประพฤติผิดวินัย"
        '
        'btnDeleteBadName
        '
        Me.btnDeleteBadName.BackColor = System.Drawing.SystemColors.Control
        Me.btnDeleteBadName.Location = New System.Drawing.Point(727, 448)
        Me.btnDeleteBadName.Name = "btnDeleteBadName"
        Me.btnDeleteBadName.Size = New System.Drawing.Size(69, 29)
        Me.btnDeleteBadName.TabIndex = 41
        Me.btnDeleteBadName.Text = "ลบความผิด"
        Me.btnDeleteBadName.ThemeName = "ControlDefault"
        '
        'btnSearchBadName
        '
        Me.btnSearchBadName.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchBadName.Location = New System.Drawing.Point(1102, 21)
        Me.btnSearchBadName.Name = "btnSearchBadName"
        Me.btnSearchBadName.Size = New System.Drawing.Size(90, 22)
        Me.btnSearchBadName.TabIndex = 34
        Me.btnSearchBadName.Text = "ค้นหาความผิด"
        Me.btnSearchBadName.ThemeName = "ControlDefault"
        '
        'lstBad
        '
        Me.lstBad.CheckBoxes = True
        Me.lstBad.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.lstBad.FullRowSelect = True
        Me.lstBad.GridLines = True
        Me.lstBad.Location = New System.Drawing.Point(727, 47)
        Me.lstBad.Name = "lstBad"
        Me.lstBad.Size = New System.Drawing.Size(465, 395)
        Me.lstBad.TabIndex = 3
        Me.lstBad.UseCompatibleStateImageBehavior = False
        Me.lstBad.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = ""
        Me.ColumnHeader9.Width = 30
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "ชื่อความผิด"
        Me.ColumnHeader11.Width = 324
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "คะแนน"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader12.Width = 100
        '
        'btnDeleteItem
        '
        Me.btnDeleteItem.BackColor = System.Drawing.SystemColors.Control
        Me.btnDeleteItem.Location = New System.Drawing.Point(22, 448)
        Me.btnDeleteItem.Name = "btnDeleteItem"
        Me.btnDeleteItem.Size = New System.Drawing.Size(69, 29)
        Me.btnDeleteItem.TabIndex = 40
        Me.btnDeleteItem.Text = "ลบนักเรียน"
        Me.btnDeleteItem.ThemeName = "ControlDefault"
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.SystemColors.Control
        Me.btnClear.Location = New System.Drawing.Point(1048, 448)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(69, 29)
        Me.btnClear.TabIndex = 40
        Me.btnClear.Text = "ยกเลิก"
        Me.btnClear.ThemeName = "ControlDefault"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Location = New System.Drawing.Point(973, 448)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(69, 29)
        Me.btnSave.TabIndex = 39
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.ThemeName = "ControlDefault"
        '
        'btnSearchStudent
        '
        Me.btnSearchStudent.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchStudent.Location = New System.Drawing.Point(669, 21)
        Me.btnSearchStudent.Name = "btnSearchStudent"
        Me.btnSearchStudent.Size = New System.Drawing.Size(52, 22)
        Me.btnSearchStudent.TabIndex = 33
        Me.btnSearchStudent.Text = "ค้นหา"
        Me.btnSearchStudent.ThemeName = "ControlDefault"
        '
        'lstStudent
        '
        Me.lstStudent.CheckBoxes = True
        Me.lstStudent.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader10, Me.ColumnHeader8, Me.ColumnHeader6, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.colClassId, Me.colTeacherId, Me.colGrade})
        Me.lstStudent.FullRowSelect = True
        Me.lstStudent.GridLines = True
        Me.lstStudent.Location = New System.Drawing.Point(22, 47)
        Me.lstStudent.Name = "lstStudent"
        Me.lstStudent.Size = New System.Drawing.Size(699, 395)
        Me.lstStudent.TabIndex = 2
        Me.lstStudent.UseCompatibleStateImageBehavior = False
        Me.lstStudent.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = ""
        Me.ColumnHeader7.Width = 30
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "รหัสนักเรียน"
        Me.ColumnHeader1.Width = 73
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "ชื่อ-สกุล"
        Me.ColumnHeader3.Width = 134
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "ปีการศึกษา"
        Me.ColumnHeader10.Width = 69
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "ชั้นเรียน"
        Me.ColumnHeader8.Width = 61
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "เทอม"
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "ช่วงชั้น"
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "คะแนนความผิด"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader14.Width = 100
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "คะแนนความดี"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader15.Width = 100
        '
        'colClassId
        '
        Me.colClassId.Width = 0
        '
        'colTeacherId
        '
        Me.colTeacherId.Width = 0
        '
        'colGrade
        '
        Me.colGrade.Width = 0
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Location = New System.Drawing.Point(1123, 448)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(69, 29)
        Me.btnClose.TabIndex = 14
        Me.btnClose.Text = "จบงาน"
        Me.btnClose.ThemeName = "ControlDefault"
        '
        'dtpSaveAt
        '
        Me.dtpSaveAt.CalendarMonthBackground = System.Drawing.Color.White
        Me.dtpSaveAt.CustomFormat = "dd/MM/yy"
        Me.dtpSaveAt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSaveAt.Location = New System.Drawing.Point(1071, 33)
        Me.dtpSaveAt.Name = "dtpSaveAt"
        Me.dtpSaveAt.Size = New System.Drawing.Size(152, 20)
        Me.dtpSaveAt.TabIndex = 28
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(1005, 38)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 13)
        Me.Label22.TabIndex = 29
        Me.Label22.Text = "วันที่บันทึก:"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "รหัสครูที่ปรึกษา"
        Me.ColumnHeader2.Width = 150
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "ชื่อ"
        Me.ColumnHeader4.Width = 150
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "นามสกุล"
        Me.ColumnHeader5.Width = 150
        '
        'FrmStudentAction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1243, 548)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.dtpSaveAt)
        Me.Name = "FrmStudentAction"
        Me.Text = "ประพฤติผิด"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.btnDeleteBadName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSearchBadName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDeleteItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSearchStudent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dtpSaveAt As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstStudent As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSearchStudent As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClear As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents colTeacherId As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnDeleteItem As Telerik.WinControls.UI.RadButton
    Friend WithEvents lstBad As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSearchBadName As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnDeleteBadName As Telerik.WinControls.UI.RadButton
    Friend WithEvents colGrade As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colClassId As System.Windows.Forms.ColumnHeader
End Class
