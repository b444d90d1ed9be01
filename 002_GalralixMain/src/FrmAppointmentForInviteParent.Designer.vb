<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAppointmentForInviteParent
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
        Me.cbxGrade = New MetroFramework.Controls.MetroComboBox()
        Me.cbxYear = New MetroFramework.Controls.MetroComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lstBadName = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtPenaltyName = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtParents = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTeacher = New System.Windows.Forms.TextBox()
        Me.btnSearch = New Telerik.WinControls.UI.RadButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LstData = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbxTimeTo = New System.Windows.Forms.ComboBox()
        Me.cbxTimeFrom = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dptFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.btnClear = New Telerik.WinControls.UI.RadButton()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox3.SuspendLayout()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbxGrade
        '
        Me.cbxGrade.FormattingEnabled = True
        Me.cbxGrade.ItemHeight = 23
        Me.cbxGrade.Items.AddRange(New Object() {"ม.ต้น", "ม.ปลาย"})
        Me.cbxGrade.Location = New System.Drawing.Point(221, 58)
        Me.cbxGrade.Name = "cbxGrade"
        Me.cbxGrade.Size = New System.Drawing.Size(78, 29)
        Me.cbxGrade.TabIndex = 138
        Me.cbxGrade.UseSelectable = True
        '
        'cbxYear
        '
        Me.cbxYear.FormattingEnabled = True
        Me.cbxYear.ItemHeight = 23
        Me.cbxYear.Location = New System.Drawing.Point(88, 58)
        Me.cbxYear.Name = "cbxYear"
        Me.cbxYear.Size = New System.Drawing.Size(67, 29)
        Me.cbxYear.TabIndex = 137
        Me.cbxYear.UseSelectable = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lstBadName)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txtPenaltyName)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.txtParents)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.txtTeacher)
        Me.GroupBox3.Location = New System.Drawing.Point(585, 93)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(691, 273)
        Me.GroupBox3.TabIndex = 133
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "รายละเอียด"
        '
        'lstBadName
        '
        Me.lstBadName.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lstBadName.FullRowSelect = True
        Me.lstBadName.GridLines = True
        Me.lstBadName.Location = New System.Drawing.Point(83, 44)
        Me.lstBadName.Name = "lstBadName"
        Me.lstBadName.Size = New System.Drawing.Size(579, 141)
        Me.lstBadName.TabIndex = 127
        Me.lstBadName.UseCompatibleStateImageBehavior = False
        Me.lstBadName.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "ความผิด"
        Me.ColumnHeader4.Width = 470
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 191)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 13)
        Me.Label8.TabIndex = 120
        Me.Label8.Text = "บทลงโทษ :"
        '
        'txtPenaltyName
        '
        Me.txtPenaltyName.Location = New System.Drawing.Point(83, 191)
        Me.txtPenaltyName.Multiline = True
        Me.txtPenaltyName.Name = "txtPenaltyName"
        Me.txtPenaltyName.ReadOnly = True
        Me.txtPenaltyName.Size = New System.Drawing.Size(579, 69)
        Me.txtPenaltyName.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(13, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "ความผิด :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(285, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "ผู้ปกครอง :"
        '
        'txtParents
        '
        Me.txtParents.Location = New System.Drawing.Point(344, 18)
        Me.txtParents.Name = "txtParents"
        Me.txtParents.ReadOnly = True
        Me.txtParents.Size = New System.Drawing.Size(201, 20)
        Me.txtParents.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "ครูประจำชั้น :"
        '
        'txtTeacher
        '
        Me.txtTeacher.Location = New System.Drawing.Point(83, 18)
        Me.txtTeacher.Name = "txtTeacher"
        Me.txtTeacher.ReadOnly = True
        Me.txtTeacher.Size = New System.Drawing.Size(196, 20)
        Me.txtTeacher.TabIndex = 0
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.Location = New System.Drawing.Point(527, 58)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(51, 29)
        Me.btnSearch.TabIndex = 132
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.ThemeName = "ControlDefault"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(171, 66)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 13)
        Me.Label10.TabIndex = 136
        Me.Label10.Text = "ช่วงชั้น"
        '
        'LstData
        '
        Me.LstData.CheckBoxes = True
        Me.LstData.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader6, Me.ColumnHeader3, Me.ColumnHeader2, Me.ColumnHeader7})
        Me.LstData.FullRowSelect = True
        Me.LstData.GridLines = True
        Me.LstData.Location = New System.Drawing.Point(23, 93)
        Me.LstData.Name = "LstData"
        Me.LstData.Size = New System.Drawing.Size(556, 175)
        Me.LstData.TabIndex = 131
        Me.LstData.UseCompatibleStateImageBehavior = False
        Me.LstData.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "รหัสนักเรียน"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "ชื่อ-นามสกุล"
        Me.ColumnHeader6.Width = 150
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "โดนหักคะแนน"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "คะแนนคงเหลือ"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 100
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(25, 65)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 13)
        Me.Label5.TabIndex = 135
        Me.Label5.Text = "ปีการศึกษา:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cbxTimeTo)
        Me.GroupBox1.Controls.Add(Me.cbxTimeFrom)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dptFrom)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(23, 274)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(406, 54)
        Me.GroupBox1.TabIndex = 130
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "นัดหมาย"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label4.Location = New System.Drawing.Point(381, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(18, 13)
        Me.Label4.TabIndex = 106
        Me.Label4.Text = "น."
        '
        'cbxTimeTo
        '
        Me.cbxTimeTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTimeTo.FormattingEnabled = True
        Me.cbxTimeTo.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59"})
        Me.cbxTimeTo.Location = New System.Drawing.Point(318, 19)
        Me.cbxTimeTo.Name = "cbxTimeTo"
        Me.cbxTimeTo.Size = New System.Drawing.Size(53, 21)
        Me.cbxTimeTo.TabIndex = 105
        '
        'cbxTimeFrom
        '
        Me.cbxTimeFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTimeFrom.FormattingEnabled = True
        Me.cbxTimeFrom.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.cbxTimeFrom.Location = New System.Drawing.Point(249, 19)
        Me.cbxTimeFrom.Name = "cbxTimeFrom"
        Me.cbxTimeFrom.Size = New System.Drawing.Size(53, 21)
        Me.cbxTimeFrom.TabIndex = 104
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label1.Location = New System.Drawing.Point(208, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 103
        Me.Label1.Text = "เวลา :"
        '
        'dptFrom
        '
        Me.dptFrom.Location = New System.Drawing.Point(85, 19)
        Me.dptFrom.Name = "dptFrom"
        Me.dptFrom.Size = New System.Drawing.Size(117, 20)
        Me.dptFrom.TabIndex = 102
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label2.Location = New System.Drawing.Point(7, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 100
        Me.Label2.Text = "วันที่นัดหมาย :"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Location = New System.Drawing.Point(161, 334)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 30)
        Me.btnClose.TabIndex = 143
        Me.btnClose.Text = "จบงาน"
        Me.btnClose.ThemeName = "ControlDefault"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Location = New System.Drawing.Point(23, 334)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(64, 30)
        Me.btnSave.TabIndex = 140
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.ThemeName = "ControlDefault"
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.SystemColors.Control
        Me.btnClear.Location = New System.Drawing.Point(91, 334)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(64, 30)
        Me.btnClear.TabIndex = 142
        Me.btnClear.Text = "ยกเลิก"
        Me.btnClear.ThemeName = "ControlDefault"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "คะแนน"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "สถานะ"
        Me.ColumnHeader7.Width = 100
        '
        'FrmAppointmentForInviteParent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1287, 389)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.cbxGrade)
        Me.Controls.Add(Me.cbxYear)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.LstData)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "FrmAppointmentForInviteParent"
        Me.Text = "นัดหมายผู้ปกครอง"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbxGrade As MetroFramework.Controls.MetroComboBox
    Friend WithEvents cbxYear As MetroFramework.Controls.MetroComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lstBadName As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtPenaltyName As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtParents As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTeacher As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LstData As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbxTimeTo As System.Windows.Forms.ComboBox
    Friend WithEvents cbxTimeFrom As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dptFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClear As Telerik.WinControls.UI.RadButton
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
End Class
