<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmManageStudentHistory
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmManageStudentHistory))
        Me.dtpBirthday = New System.Windows.Forms.DateTimePicker()
        Me.cbxBlood = New System.Windows.Forms.ComboBox()
        Me.cbxPrefix = New System.Windows.Forms.ComboBox()
        Me.txtPhoneNumber = New System.Windows.Forms.TextBox()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtZipcode = New System.Windows.Forms.TextBox()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.btnDelete = New Telerik.WinControls.UI.RadButton()
        Me.btnClear = New Telerik.WinControls.UI.RadButton()
        Me.lstStudent = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtYear = New System.Windows.Forms.TextBox()
        Me.cbxTerm = New System.Windows.Forms.ComboBox()
        Me.cbxClass = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbxTeacher = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.cbxDistrict = New System.Windows.Forms.ComboBox()
        Me.cbxAmphur = New System.Windows.Forms.ComboBox()
        Me.cbxProvince = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbxParent = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbxSchool = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtMedicalProblem = New System.Windows.Forms.TextBox()
        Me.txtLearningProblem = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtDoilyPocketMoney = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.rdbMale = New System.Windows.Forms.RadioButton()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.txtIdCard = New System.Windows.Forms.TextBox()
        Me.rdbFemale = New System.Windows.Forms.RadioButton()
        Me.rdbSearchByCode = New System.Windows.Forms.RadioButton()
        Me.rdbSearchByName = New System.Windows.Forms.RadioButton()
        Me.txtSearchStudent = New System.Windows.Forms.TextBox()
        Me.btnSearchStudent = New Telerik.WinControls.UI.RadButton()
        Me.GroupBox1.SuspendLayout
        CType(Me.btnClose,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.btnSave,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.btnDelete,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.btnClear,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Panel2.SuspendLayout
        Me.GroupBox2.SuspendLayout
        Me.GroupBox6.SuspendLayout
        CType(Me.btnSearchStudent,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'dtpBirthday
        '
        Me.dtpBirthday.CalendarMonthBackground = System.Drawing.Color.White
        Me.dtpBirthday.CustomFormat = "dd/MM/yy"
        Me.dtpBirthday.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBirthday.Location = New System.Drawing.Point(407, 42)
        Me.dtpBirthday.Name = "dtpBirthday"
        Me.dtpBirthday.Size = New System.Drawing.Size(112, 20)
        Me.dtpBirthday.TabIndex = 9
        '
        'cbxBlood
        '
        Me.cbxBlood.BackColor = System.Drawing.Color.White
        Me.cbxBlood.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxBlood.FormattingEnabled = true
        Me.cbxBlood.Location = New System.Drawing.Point(301, 108)
        Me.cbxBlood.Name = "cbxBlood"
        Me.cbxBlood.Size = New System.Drawing.Size(47, 21)
        Me.cbxBlood.TabIndex = 15
        '
        'cbxPrefix
        '
        Me.cbxPrefix.BackColor = System.Drawing.Color.White
        Me.cbxPrefix.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxPrefix.FormattingEnabled = true
        Me.cbxPrefix.Location = New System.Drawing.Point(285, 16)
        Me.cbxPrefix.Name = "cbxPrefix"
        Me.cbxPrefix.Size = New System.Drawing.Size(116, 21)
        Me.cbxPrefix.TabIndex = 1
        '
        'txtPhoneNumber
        '
        Me.txtPhoneNumber.BackColor = System.Drawing.Color.White
        Me.txtPhoneNumber.Location = New System.Drawing.Point(100, 108)
        Me.txtPhoneNumber.MaxLength = 10
        Me.txtPhoneNumber.Name = "txtPhoneNumber"
        Me.txtPhoneNumber.Size = New System.Drawing.Size(136, 20)
        Me.txtPhoneNumber.TabIndex = 14
        '
        'txtLastName
        '
        Me.txtLastName.BackColor = System.Drawing.Color.White
        Me.txtLastName.Location = New System.Drawing.Point(645, 16)
        Me.txtLastName.MaxLength = 255
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(164, 20)
        Me.txtLastName.TabIndex = 3
        '
        'Label22
        '
        Me.Label22.AutoSize = true
        Me.Label22.Location = New System.Drawing.Point(355, 42)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(46, 13)
        Me.Label22.TabIndex = 8
        Me.Label22.Text = "วันเกิด :"
        '
        'txtZipcode
        '
        Me.txtZipcode.BackColor = System.Drawing.Color.White
        Me.txtZipcode.Location = New System.Drawing.Point(747, 67)
        Me.txtZipcode.MaxLength = 255
        Me.txtZipcode.Name = "txtZipcode"
        Me.txtZipcode.Size = New System.Drawing.Size(71, 20)
        Me.txtZipcode.TabIndex = 16
        '
        'txtFirstName
        '
        Me.txtFirstName.BackColor = System.Drawing.SystemColors.Window
        Me.txtFirstName.Location = New System.Drawing.Point(438, 16)
        Me.txtFirstName.MaxLength = 255
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(147, 20)
        Me.txtFirstName.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnClose)
        Me.GroupBox1.Controls.Add(Me.btnSave)
        Me.GroupBox1.Controls.Add(Me.btnDelete)
        Me.GroupBox1.Controls.Add(Me.btnClear)
        Me.GroupBox1.Controls.Add(Me.lstStudent)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Location = New System.Drawing.Point(32, 53)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1262, 464)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "ประวัตินักเรียน"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Location = New System.Drawing.Point(1178, 410)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 30)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "จบงาน"
        Me.btnClose.ThemeName = "ControlDefault"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Location = New System.Drawing.Point(968, 410)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(64, 30)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.ThemeName = "ControlDefault"
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnDelete.Location = New System.Drawing.Point(1038, 410)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(64, 30)
        Me.btnDelete.TabIndex = 1
        Me.btnDelete.Text = "ลบ"
        Me.btnDelete.ThemeName = "ControlDefault"
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.SystemColors.Control
        Me.btnClear.Location = New System.Drawing.Point(1108, 410)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(64, 30)
        Me.btnClear.TabIndex = 2
        Me.btnClear.Text = "ยกเลิก"
        Me.btnClear.ThemeName = "ControlDefault"
        '
        'lstStudent
        '
        Me.lstStudent.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lstStudent.FullRowSelect = true
        Me.lstStudent.GridLines = true
        Me.lstStudent.Location = New System.Drawing.Point(9, 19)
        Me.lstStudent.Name = "lstStudent"
        Me.lstStudent.Size = New System.Drawing.Size(395, 382)
        Me.lstStudent.TabIndex = 9
        Me.lstStudent.UseCompatibleStateImageBehavior = false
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
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Location = New System.Drawing.Point(410, 19)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(832, 382)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtYear)
        Me.GroupBox2.Controls.Add(Me.cbxTerm)
        Me.GroupBox2.Controls.Add(Me.cbxClass)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.cbxTeacher)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 221)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(828, 60)
        Me.GroupBox2.TabIndex = 74
        Me.GroupBox2.TabStop = false
        Me.GroupBox2.Text = "การศึกษา"
        '
        'txtYear
        '
        Me.txtYear.BackColor = System.Drawing.Color.White
        Me.txtYear.Location = New System.Drawing.Point(89, 19)
        Me.txtYear.MaxLength = 13
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(108, 20)
        Me.txtYear.TabIndex = 70
        '
        'cbxTerm
        '
        Me.cbxTerm.BackColor = System.Drawing.Color.White
        Me.cbxTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTerm.FormattingEnabled = true
        Me.cbxTerm.Items.AddRange(New Object() {"1", "2"})
        Me.cbxTerm.Location = New System.Drawing.Point(443, 18)
        Me.cbxTerm.Name = "cbxTerm"
        Me.cbxTerm.Size = New System.Drawing.Size(44, 21)
        Me.cbxTerm.TabIndex = 73
        '
        'cbxClass
        '
        Me.cbxClass.BackColor = System.Drawing.Color.White
        Me.cbxClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxClass.FormattingEnabled = true
        Me.cbxClass.Location = New System.Drawing.Point(275, 19)
        Me.cbxClass.Name = "cbxClass"
        Me.cbxClass.Size = New System.Drawing.Size(112, 21)
        Me.cbxClass.TabIndex = 67
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.Location = New System.Drawing.Point(408, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 13)
        Me.Label10.TabIndex = 72
        Me.Label10.Text = "เทอม:"
        '
        'cbxTeacher
        '
        Me.cbxTeacher.BackColor = System.Drawing.Color.White
        Me.cbxTeacher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTeacher.FormattingEnabled = true
        Me.cbxTeacher.Location = New System.Drawing.Point(569, 19)
        Me.cbxTeacher.Name = "cbxTeacher"
        Me.cbxTeacher.Size = New System.Drawing.Size(116, 21)
        Me.cbxTeacher.TabIndex = 66
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.Location = New System.Drawing.Point(12, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 13)
        Me.Label8.TabIndex = 71
        Me.Label8.Text = "ปีการศึกษา:"
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Location = New System.Drawing.Point(221, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 69
        Me.Label4.Text = "ชั้นเรียน"
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.Location = New System.Drawing.Point(500, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 13)
        Me.Label11.TabIndex = 68
        Me.Label11.Text = "ครูประจำชั้น:"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.txtAddress)
        Me.GroupBox6.Controls.Add(Me.cbxDistrict)
        Me.GroupBox6.Controls.Add(Me.cbxAmphur)
        Me.GroupBox6.Controls.Add(Me.cbxProvince)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.cbxParent)
        Me.GroupBox6.Controls.Add(Me.Label1)
        Me.GroupBox6.Controls.Add(Me.cbxSchool)
        Me.GroupBox6.Controls.Add(Me.Label38)
        Me.GroupBox6.Controls.Add(Me.txtMedicalProblem)
        Me.GroupBox6.Controls.Add(Me.txtLearningProblem)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.txtDoilyPocketMoney)
        Me.GroupBox6.Controls.Add(Me.Label16)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.Label58)
        Me.GroupBox6.Controls.Add(Me.Label56)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.dtpBirthday)
        Me.GroupBox6.Controls.Add(Me.rdbMale)
        Me.GroupBox6.Controls.Add(Me.cbxBlood)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.cbxPrefix)
        Me.GroupBox6.Controls.Add(Me.txtCode)
        Me.GroupBox6.Controls.Add(Me.txtPhoneNumber)
        Me.GroupBox6.Controls.Add(Me.txtIdCard)
        Me.GroupBox6.Controls.Add(Me.txtLastName)
        Me.GroupBox6.Controls.Add(Me.rdbFemale)
        Me.GroupBox6.Controls.Add(Me.txtFirstName)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.txtZipcode)
        Me.GroupBox6.Location = New System.Drawing.Point(3, 4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(824, 205)
        Me.GroupBox6.TabIndex = 31
        Me.GroupBox6.TabStop = false
        Me.GroupBox6.Text = "ข้อมูลพื้นฐาน"
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.Location = New System.Drawing.Point(53, 67)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 13)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "ที่อยู่ :"
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.Location = New System.Drawing.Point(100, 67)
        Me.txtAddress.Multiline = true
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAddress.Size = New System.Drawing.Size(108, 36)
        Me.txtAddress.TabIndex = 10
        '
        'cbxDistrict
        '
        Me.cbxDistrict.BackColor = System.Drawing.Color.White
        Me.cbxDistrict.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDistrict.FormattingEnabled = true
        Me.cbxDistrict.Location = New System.Drawing.Point(554, 68)
        Me.cbxDistrict.Name = "cbxDistrict"
        Me.cbxDistrict.Size = New System.Drawing.Size(104, 21)
        Me.cbxDistrict.TabIndex = 13
        '
        'cbxAmphur
        '
        Me.cbxAmphur.BackColor = System.Drawing.Color.White
        Me.cbxAmphur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxAmphur.FormattingEnabled = true
        Me.cbxAmphur.Location = New System.Drawing.Point(407, 67)
        Me.cbxAmphur.Name = "cbxAmphur"
        Me.cbxAmphur.Size = New System.Drawing.Size(96, 21)
        Me.cbxAmphur.TabIndex = 12
        '
        'cbxProvince
        '
        Me.cbxProvince.BackColor = System.Drawing.Color.White
        Me.cbxProvince.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxProvince.FormattingEnabled = true
        Me.cbxProvince.Location = New System.Drawing.Point(257, 67)
        Me.cbxProvince.Name = "cbxProvince"
        Me.cbxProvince.Size = New System.Drawing.Size(105, 21)
        Me.cbxProvince.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Location = New System.Drawing.Point(510, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 49
        Me.Label5.Text = "ตำบล :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Location = New System.Drawing.Point(368, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "อำเภอ :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.Location = New System.Drawing.Point(210, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "จังหวัด :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Location = New System.Drawing.Point(596, 111)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "ผู้ปกครอง"
        '
        'cbxParent
        '
        Me.cbxParent.BackColor = System.Drawing.Color.White
        Me.cbxParent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxParent.FormattingEnabled = true
        Me.cbxParent.Location = New System.Drawing.Point(658, 105)
        Me.cbxParent.Name = "cbxParent"
        Me.cbxParent.Size = New System.Drawing.Size(160, 21)
        Me.cbxParent.TabIndex = 21
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(362, 108)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "โรงเรียน :"
        '
        'cbxSchool
        '
        Me.cbxSchool.BackColor = System.Drawing.Color.White
        Me.cbxSchool.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxSchool.FormattingEnabled = true
        Me.cbxSchool.Location = New System.Drawing.Point(421, 108)
        Me.cbxSchool.Name = "cbxSchool"
        Me.cbxSchool.Size = New System.Drawing.Size(159, 21)
        Me.cbxSchool.TabIndex = 20
        '
        'Label38
        '
        Me.Label38.AutoSize = true
        Me.Label38.Location = New System.Drawing.Point(322, 140)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(73, 13)
        Me.Label38.TabIndex = 36
        Me.Label38.Text = "โรคประจำตัว :"
        '
        'txtMedicalProblem
        '
        Me.txtMedicalProblem.BackColor = System.Drawing.Color.White
        Me.txtMedicalProblem.Location = New System.Drawing.Point(325, 156)
        Me.txtMedicalProblem.Multiline = true
        Me.txtMedicalProblem.Name = "txtMedicalProblem"
        Me.txtMedicalProblem.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMedicalProblem.Size = New System.Drawing.Size(155, 29)
        Me.txtMedicalProblem.TabIndex = 17
        '
        'txtLearningProblem
        '
        Me.txtLearningProblem.BackColor = System.Drawing.Color.White
        Me.txtLearningProblem.Location = New System.Drawing.Point(33, 156)
        Me.txtLearningProblem.Multiline = true
        Me.txtLearningProblem.Name = "txtLearningProblem"
        Me.txtLearningProblem.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLearningProblem.Size = New System.Drawing.Size(258, 31)
        Me.txtLearningProblem.TabIndex = 18
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.Location = New System.Drawing.Point(23, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "รหัสนักเรียน :"
        '
        'Label13
        '
        Me.Label13.AutoSize = true
        Me.Label13.Location = New System.Drawing.Point(213, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(71, 13)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "คำนำหน้าชื่อ :"
        '
        'Label20
        '
        Me.Label20.AutoSize = true
        Me.Label20.Location = New System.Drawing.Point(1, 42)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(95, 13)
        Me.Label20.TabIndex = 19
        Me.Label20.Text = "เลขบัตรประชาชน :"
        '
        'Label21
        '
        Me.Label21.AutoSize = true
        Me.Label21.Location = New System.Drawing.Point(212, 42)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(34, 13)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "เพศ :"
        '
        'Label14
        '
        Me.Label14.AutoSize = true
        Me.Label14.Location = New System.Drawing.Point(412, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(26, 13)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "ชื่อ :"
        '
        'txtDoilyPocketMoney
        '
        Me.txtDoilyPocketMoney.BackColor = System.Drawing.Color.White
        Me.txtDoilyPocketMoney.Location = New System.Drawing.Point(513, 156)
        Me.txtDoilyPocketMoney.MaxLength = 255
        Me.txtDoilyPocketMoney.Name = "txtDoilyPocketMoney"
        Me.txtDoilyPocketMoney.Size = New System.Drawing.Size(61, 20)
        Me.txtDoilyPocketMoney.TabIndex = 17
        '
        'Label16
        '
        Me.Label16.AutoSize = true
        Me.Label16.Location = New System.Drawing.Point(242, 111)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 13)
        Me.Label16.TabIndex = 14
        Me.Label16.Text = "กรุ๊ปเลือด :"
        '
        'Label25
        '
        Me.Label25.AutoSize = true
        Me.Label25.Location = New System.Drawing.Point(659, 70)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(82, 13)
        Me.Label25.TabIndex = 19
        Me.Label25.Text = "รหัสไปรษยณีย์ :"
        '
        'Label58
        '
        Me.Label58.AutoSize = true
        Me.Label58.Location = New System.Drawing.Point(30, 140)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(266, 13)
        Me.Label58.TabIndex = 29
        Me.Label58.Text = "ปัญหาสำคัญที่สุดของนักเรียนที่เกี่ยวข้องกับการเรียนคือ :"
        '
        'Label56
        '
        Me.Label56.AutoSize = true
        Me.Label56.Location = New System.Drawing.Point(510, 140)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(218, 13)
        Me.Label56.TabIndex = 28
        Me.Label56.Text = "นักเรียนได้เงินมาโรงเรียนวันละกี่บาท  (บาท):"
        '
        'Label15
        '
        Me.Label15.AutoSize = true
        Me.Label15.Location = New System.Drawing.Point(592, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(52, 13)
        Me.Label15.TabIndex = 19
        Me.Label15.Text = "นามสกุล :"
        '
        'rdbMale
        '
        Me.rdbMale.AutoSize = true
        Me.rdbMale.Checked = true
        Me.rdbMale.Location = New System.Drawing.Point(252, 42)
        Me.rdbMale.Name = "rdbMale"
        Me.rdbMale.Size = New System.Drawing.Size(44, 17)
        Me.rdbMale.TabIndex = 6
        Me.rdbMale.TabStop = true
        Me.rdbMale.Text = "ชาย"
        Me.rdbMale.UseVisualStyleBackColor = true
        '
        'Label26
        '
        Me.Label26.AutoSize = true
        Me.Label26.Location = New System.Drawing.Point(40, 108)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(54, 13)
        Me.Label26.TabIndex = 19
        Me.Label26.Text = "โทรศัพท์ :"
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.Color.White
        Me.txtCode.Location = New System.Drawing.Point(100, 16)
        Me.txtCode.MaxLength = 13
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(108, 20)
        Me.txtCode.TabIndex = 0
        '
        'txtIdCard
        '
        Me.txtIdCard.BackColor = System.Drawing.Color.White
        Me.txtIdCard.Location = New System.Drawing.Point(100, 42)
        Me.txtIdCard.MaxLength = 13
        Me.txtIdCard.Name = "txtIdCard"
        Me.txtIdCard.Size = New System.Drawing.Size(108, 20)
        Me.txtIdCard.TabIndex = 4
        '
        'rdbFemale
        '
        Me.rdbFemale.AutoSize = true
        Me.rdbFemale.Location = New System.Drawing.Point(302, 42)
        Me.rdbFemale.Name = "rdbFemale"
        Me.rdbFemale.Size = New System.Drawing.Size(46, 17)
        Me.rdbFemale.TabIndex = 7
        Me.rdbFemale.Text = "หญิง"
        Me.rdbFemale.UseVisualStyleBackColor = true
        '
        'rdbSearchByCode
        '
        Me.rdbSearchByCode.AutoSize = true
        Me.rdbSearchByCode.Location = New System.Drawing.Point(882, 27)
        Me.rdbSearchByCode.Name = "rdbSearchByCode"
        Me.rdbSearchByCode.Size = New System.Drawing.Size(90, 17)
        Me.rdbSearchByCode.TabIndex = 11
        Me.rdbSearchByCode.Text = "ค้นหาตามรหัส"
        Me.rdbSearchByCode.UseVisualStyleBackColor = true
        '
        'rdbSearchByName
        '
        Me.rdbSearchByName.AutoSize = true
        Me.rdbSearchByName.Checked = true
        Me.rdbSearchByName.Location = New System.Drawing.Point(792, 27)
        Me.rdbSearchByName.Name = "rdbSearchByName"
        Me.rdbSearchByName.Size = New System.Drawing.Size(84, 17)
        Me.rdbSearchByName.TabIndex = 10
        Me.rdbSearchByName.TabStop = true
        Me.rdbSearchByName.Text = "ค้นหาตามชื่อ"
        Me.rdbSearchByName.UseVisualStyleBackColor = true
        '
        'txtSearchStudent
        '
        Me.txtSearchStudent.Location = New System.Drawing.Point(978, 26)
        Me.txtSearchStudent.Name = "txtSearchStudent"
        Me.txtSearchStudent.Size = New System.Drawing.Size(234, 20)
        Me.txtSearchStudent.TabIndex = 12
        '
        'btnSearchStudent
        '
        Me.btnSearchStudent.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchStudent.Location = New System.Drawing.Point(1218, 27)
        Me.btnSearchStudent.Name = "btnSearchStudent"
        Me.btnSearchStudent.Size = New System.Drawing.Size(48, 19)
        Me.btnSearchStudent.TabIndex = 13
        Me.btnSearchStudent.Text = "ค้นหา"
        Me.btnSearchStudent.ThemeName = "ControlDefault"
        '
        'FrmManageStudentHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.ClientSize = New System.Drawing.Size(1304, 505)
        Me.ControlBox = false
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.rdbSearchByCode)
        Me.Controls.Add(Me.rdbSearchByName)
        Me.Controls.Add(Me.btnSearchStudent)
        Me.Controls.Add(Me.txtSearchStudent)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Name = "FrmManageStudentHistory"
        Me.Text = "ประวัตินักเรียน"
        Me.GroupBox1.ResumeLayout(false)
        CType(Me.btnClose,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.btnSave,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.btnDelete,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.btnClear,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel2.ResumeLayout(false)
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        Me.GroupBox6.ResumeLayout(false)
        Me.GroupBox6.PerformLayout
        CType(Me.btnSearchStudent,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents dtpBirthday As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbxBlood As System.Windows.Forms.ComboBox
    Friend WithEvents cbxPrefix As System.Windows.Forms.ComboBox
    Friend WithEvents txtPhoneNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtZipcode As System.Windows.Forms.TextBox
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lstStudent As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rdbFemale As System.Windows.Forms.RadioButton
    Friend WithEvents txtIdCard As System.Windows.Forms.TextBox
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents rdbMale As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents rdbSearchByCode As System.Windows.Forms.RadioButton
    Friend WithEvents rdbSearchByName As System.Windows.Forms.RadioButton
    Friend WithEvents txtSearchStudent As System.Windows.Forms.TextBox
    Friend WithEvents txtDoilyPocketMoney As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txtLearningProblem As System.Windows.Forms.TextBox
    Friend WithEvents txtMedicalProblem As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbxParent As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbxSchool As System.Windows.Forms.ComboBox
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnDelete As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClear As Telerik.WinControls.UI.RadButton
    Friend WithEvents cbxDistrict As System.Windows.Forms.ComboBox
    Friend WithEvents cbxAmphur As System.Windows.Forms.ComboBox
    Friend WithEvents cbxProvince As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtYear As System.Windows.Forms.TextBox
    Friend WithEvents cbxTerm As System.Windows.Forms.ComboBox
    Friend WithEvents cbxClass As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cbxTeacher As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnSearchStudent As Telerik.WinControls.UI.RadButton
End Class
