<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMoveStudent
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMoveStudent))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtSearchYear = New System.Windows.Forms.TextBox()
        Me.cbxSearchTerm = New System.Windows.Forms.ComboBox()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.cbxSearchClass = New System.Windows.Forms.ComboBox()
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnDelete = New Telerik.WinControls.UI.RadButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnClear = New Telerik.WinControls.UI.RadButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lstStudent = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtYearMoveTo = New System.Windows.Forms.TextBox()
        Me.cbxTermMoveTo = New System.Windows.Forms.ComboBox()
        Me.cbxClassMoveTo = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbxTeacherMoveTo = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnSearchStudent = New Telerik.WinControls.UI.RadButton()
        Me.GroupBox1.SuspendLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.btnSearchStudent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtSearchYear)
        Me.GroupBox1.Controls.Add(Me.cbxSearchTerm)
        Me.GroupBox1.Controls.Add(Me.btnClose)
        Me.GroupBox1.Controls.Add(Me.cbxSearchClass)
        Me.GroupBox1.Controls.Add(Me.btnSave)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.btnDelete)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.btnClear)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.lstStudent)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.btnSearchStudent)
        Me.GroupBox1.Location = New System.Drawing.Point(23, 52)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1028, 473)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "เลื่อนชั้นจาก"
        '
        'txtSearchYear
        '
        Me.txtSearchYear.BackColor = System.Drawing.Color.White
        Me.txtSearchYear.Location = New System.Drawing.Point(88, 18)
        Me.txtSearchYear.MaxLength = 13
        Me.txtSearchYear.Name = "txtSearchYear"
        Me.txtSearchYear.Size = New System.Drawing.Size(48, 20)
        Me.txtSearchYear.TabIndex = 87
        '
        'cbxSearchTerm
        '
        Me.cbxSearchTerm.BackColor = System.Drawing.Color.White
        Me.cbxSearchTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxSearchTerm.FormattingEnabled = True
        Me.cbxSearchTerm.Items.AddRange(New Object() {"1", "2"})
        Me.cbxSearchTerm.Location = New System.Drawing.Point(183, 17)
        Me.cbxSearchTerm.Name = "cbxSearchTerm"
        Me.cbxSearchTerm.Size = New System.Drawing.Size(44, 21)
        Me.cbxSearchTerm.TabIndex = 90
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Location = New System.Drawing.Point(949, 428)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 30)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "จบงาน"
        Me.btnClose.ThemeName = "ControlDefault"
        '
        'cbxSearchClass
        '
        Me.cbxSearchClass.BackColor = System.Drawing.Color.White
        Me.cbxSearchClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxSearchClass.FormattingEnabled = True
        Me.cbxSearchClass.Location = New System.Drawing.Point(287, 18)
        Me.cbxSearchClass.Name = "cbxSearchClass"
        Me.cbxSearchClass.Size = New System.Drawing.Size(112, 21)
        Me.cbxSearchClass.TabIndex = 85
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Location = New System.Drawing.Point(739, 428)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(64, 30)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.ThemeName = "ControlDefault"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(142, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 89
        Me.Label6.Text = "เทอม:"
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnDelete.Location = New System.Drawing.Point(809, 428)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(64, 30)
        Me.btnDelete.TabIndex = 1
        Me.btnDelete.Text = "ลบ"
        Me.btnDelete.ThemeName = "ControlDefault"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(19, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 13)
        Me.Label7.TabIndex = 88
        Me.Label7.Text = "ปีการศึกษา:"
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.SystemColors.Control
        Me.btnClear.Location = New System.Drawing.Point(879, 428)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(64, 30)
        Me.btnClear.TabIndex = 2
        Me.btnClear.Text = "ยกเลิก"
        Me.btnClear.ThemeName = "ControlDefault"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(233, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 13)
        Me.Label9.TabIndex = 86
        Me.Label9.Text = "ชั้นเรียน:"
        '
        'lstStudent
        '
        Me.lstStudent.CheckBoxes = True
        Me.lstStudent.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lstStudent.FullRowSelect = True
        Me.lstStudent.GridLines = True
        Me.lstStudent.Location = New System.Drawing.Point(13, 51)
        Me.lstStudent.Name = "lstStudent"
        Me.lstStudent.Size = New System.Drawing.Size(474, 350)
        Me.lstStudent.TabIndex = 9
        Me.lstStudent.UseCompatibleStateImageBehavior = False
        Me.lstStudent.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "รหัสผู้ใช้ระบบ"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "ชื่อ"
        Me.ColumnHeader4.Width = 120
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "นามสกุล"
        Me.ColumnHeader5.Width = 120
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Location = New System.Drawing.Point(493, 19)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(520, 382)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtYearMoveTo)
        Me.GroupBox3.Controls.Add(Me.cbxTermMoveTo)
        Me.GroupBox3.Controls.Add(Me.cbxClassMoveTo)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.cbxTeacherMoveTo)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(500, 87)
        Me.GroupBox3.TabIndex = 75
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "เลื่อนเป็น"
        '
        'txtYearMoveTo
        '
        Me.txtYearMoveTo.BackColor = System.Drawing.Color.White
        Me.txtYearMoveTo.Location = New System.Drawing.Point(89, 19)
        Me.txtYearMoveTo.MaxLength = 13
        Me.txtYearMoveTo.Name = "txtYearMoveTo"
        Me.txtYearMoveTo.Size = New System.Drawing.Size(108, 20)
        Me.txtYearMoveTo.TabIndex = 70
        '
        'cbxTermMoveTo
        '
        Me.cbxTermMoveTo.BackColor = System.Drawing.Color.White
        Me.cbxTermMoveTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTermMoveTo.FormattingEnabled = True
        Me.cbxTermMoveTo.Items.AddRange(New Object() {"1", "2"})
        Me.cbxTermMoveTo.Location = New System.Drawing.Point(89, 45)
        Me.cbxTermMoveTo.Name = "cbxTermMoveTo"
        Me.cbxTermMoveTo.Size = New System.Drawing.Size(44, 21)
        Me.cbxTermMoveTo.TabIndex = 73
        '
        'cbxClassMoveTo
        '
        Me.cbxClassMoveTo.BackColor = System.Drawing.Color.White
        Me.cbxClassMoveTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxClassMoveTo.FormattingEnabled = True
        Me.cbxClassMoveTo.Location = New System.Drawing.Point(275, 19)
        Me.cbxClassMoveTo.Name = "cbxClassMoveTo"
        Me.cbxClassMoveTo.Size = New System.Drawing.Size(160, 21)
        Me.cbxClassMoveTo.TabIndex = 67
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(54, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 72
        Me.Label1.Text = "เทอม:"
        '
        'cbxTeacherMoveTo
        '
        Me.cbxTeacherMoveTo.BackColor = System.Drawing.Color.White
        Me.cbxTeacherMoveTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTeacherMoveTo.FormattingEnabled = True
        Me.cbxTeacherMoveTo.Location = New System.Drawing.Point(275, 50)
        Me.cbxTeacherMoveTo.Name = "cbxTeacherMoveTo"
        Me.cbxTeacherMoveTo.Size = New System.Drawing.Size(160, 21)
        Me.cbxTeacherMoveTo.TabIndex = 66
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(26, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 13)
        Me.Label2.TabIndex = 71
        Me.Label2.Text = "ปีการศึกษา:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(221, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 69
        Me.Label3.Text = "ชั้นเรียน"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(206, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 13)
        Me.Label5.TabIndex = 68
        Me.Label5.Text = "ครูที่ปรึกษา:"
        '
        'btnSearchStudent
        '
        Me.btnSearchStudent.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchStudent.Location = New System.Drawing.Point(426, 17)
        Me.btnSearchStudent.Name = "btnSearchStudent"
        Me.btnSearchStudent.Size = New System.Drawing.Size(61, 22)
        Me.btnSearchStudent.TabIndex = 83
        Me.btnSearchStudent.Text = "ค้นหา"
        Me.btnSearchStudent.ThemeName = "ControlDefault"
        '
        'FrmMoveStudent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1073, 548)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmMoveStudent"
        Me.Text = "เลื่อนชั้นนักเรียน"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.btnSearchStudent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lstStudent As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnDelete As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClear As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtSearchYear As System.Windows.Forms.TextBox
    Friend WithEvents cbxSearchTerm As System.Windows.Forms.ComboBox
    Friend WithEvents cbxSearchClass As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnSearchStudent As Telerik.WinControls.UI.RadButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtYearMoveTo As System.Windows.Forms.TextBox
    Friend WithEvents cbxTermMoveTo As System.Windows.Forms.ComboBox
    Friend WithEvents cbxClassMoveTo As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbxTeacherMoveTo As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
