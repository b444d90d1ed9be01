<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAppointment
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
        Me.btnSearch = New Telerik.WinControls.UI.RadButton()
        Me.dptTo = New System.Windows.Forms.DateTimePicker()
        Me.dptFrom = New System.Windows.Forms.DateTimePicker()
        Me.groupWrapStatus = New System.Windows.Forms.GroupBox()
        Me.LstAppointment = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chkApp = New System.Windows.Forms.RadioButton()
        Me.btnUpdate = New Telerik.WinControls.UI.RadButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.cbxGrade = New MetroFramework.Controls.MetroComboBox()
        Me.cbxYear = New MetroFramework.Controls.MetroComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkApp2 = New System.Windows.Forms.RadioButton()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupWrapStatus.SuspendLayout()
        CType(Me.btnUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnSearch.Location = New System.Drawing.Point(499, 63)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(77, 23)
        Me.btnSearch.TabIndex = 250
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.ThemeName = "ControlDefault"
        '
        'dptTo
        '
        Me.dptTo.CalendarMonthBackground = System.Drawing.Color.White
        Me.dptTo.CustomFormat = "dd/MM/yy"
        Me.dptTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dptTo.Location = New System.Drawing.Point(343, 63)
        Me.dptTo.Name = "dptTo"
        Me.dptTo.Size = New System.Drawing.Size(144, 20)
        Me.dptTo.TabIndex = 247
        '
        'dptFrom
        '
        Me.dptFrom.CalendarMonthBackground = System.Drawing.Color.White
        Me.dptFrom.CustomFormat = "dd/MM/yy"
        Me.dptFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dptFrom.Location = New System.Drawing.Point(127, 63)
        Me.dptFrom.Name = "dptFrom"
        Me.dptFrom.Size = New System.Drawing.Size(144, 20)
        Me.dptFrom.TabIndex = 246
        '
        'groupWrapStatus
        '
        Me.groupWrapStatus.Controls.Add(Me.chkApp2)
        Me.groupWrapStatus.Controls.Add(Me.LstAppointment)
        Me.groupWrapStatus.Controls.Add(Me.chkApp)
        Me.groupWrapStatus.Location = New System.Drawing.Point(31, 128)
        Me.groupWrapStatus.Name = "groupWrapStatus"
        Me.groupWrapStatus.Size = New System.Drawing.Size(464, 288)
        Me.groupWrapStatus.TabIndex = 245
        Me.groupWrapStatus.TabStop = False
        '
        'LstAppointment
        '
        Me.LstAppointment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstAppointment.CheckBoxes = True
        Me.LstAppointment.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader1})
        Me.LstAppointment.FullRowSelect = True
        Me.LstAppointment.GridLines = True
        Me.LstAppointment.Location = New System.Drawing.Point(15, 45)
        Me.LstAppointment.Name = "LstAppointment"
        Me.LstAppointment.Size = New System.Drawing.Size(412, 229)
        Me.LstAppointment.TabIndex = 251
        Me.LstAppointment.UseCompatibleStateImageBehavior = False
        Me.LstAppointment.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ชื่อนักเรียน"
        Me.ColumnHeader2.Width = 200
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ชื่อผู้ปกครอง"
        Me.ColumnHeader1.Width = 200
        '
        'chkApp
        '
        Me.chkApp.AutoSize = True
        Me.chkApp.Checked = True
        Me.chkApp.Location = New System.Drawing.Point(18, 22)
        Me.chkApp.Name = "chkApp"
        Me.chkApp.Size = New System.Drawing.Size(71, 17)
        Me.chkApp.TabIndex = 246
        Me.chkApp.Text = "มาตามนัด"
        Me.chkApp.UseVisualStyleBackColor = True
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnUpdate.Location = New System.Drawing.Point(501, 167)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(63, 29)
        Me.btnUpdate.TabIndex = 241
        Me.btnUpdate.Text = "บันทึก"
        Me.btnUpdate.ThemeName = "ControlDefault"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(283, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 248
        Me.Label3.Text = "ถึงวันที่ :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(28, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 249
        Me.Label2.Text = "ค้นหาจากวันที่ :"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Location = New System.Drawing.Point(501, 133)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(63, 28)
        Me.btnClose.TabIndex = 252
        Me.btnClose.Text = "ปิด"
        Me.btnClose.ThemeName = "ControlDefault"
        '
        'cbxGrade
        '
        Me.cbxGrade.FormattingEnabled = True
        Me.cbxGrade.ItemHeight = 23
        Me.cbxGrade.Items.AddRange(New Object() {"ม.ต้น", "ม.ปลาย"})
        Me.cbxGrade.Location = New System.Drawing.Point(260, 89)
        Me.cbxGrade.Name = "cbxGrade"
        Me.cbxGrade.Size = New System.Drawing.Size(78, 29)
        Me.cbxGrade.TabIndex = 256
        Me.cbxGrade.UseSelectable = True
        '
        'cbxYear
        '
        Me.cbxYear.FormattingEnabled = True
        Me.cbxYear.ItemHeight = 23
        Me.cbxYear.Location = New System.Drawing.Point(127, 89)
        Me.cbxYear.Name = "cbxYear"
        Me.cbxYear.Size = New System.Drawing.Size(67, 29)
        Me.cbxYear.TabIndex = 255
        Me.cbxYear.UseSelectable = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(210, 97)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 13)
        Me.Label10.TabIndex = 254
        Me.Label10.Text = "ช่วงชั้น"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(43, 97)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 13)
        Me.Label5.TabIndex = 253
        Me.Label5.Text = "ปีการศึกษา:"
        '
        'chkApp2
        '
        Me.chkApp2.AutoSize = True
        Me.chkApp2.Location = New System.Drawing.Point(95, 22)
        Me.chkApp2.Name = "chkApp2"
        Me.chkApp2.Size = New System.Drawing.Size(84, 17)
        Me.chkApp2.TabIndex = 252
        Me.chkApp2.Text = "ไม่มาตามนัด"
        Me.chkApp2.UseVisualStyleBackColor = True
        '
        'FrmAppointment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(609, 436)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbxGrade)
        Me.Controls.Add(Me.cbxYear)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.dptTo)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.dptFrom)
        Me.Controls.Add(Me.groupWrapStatus)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Name = "FrmAppointment"
        Me.Text = "นัดหมายผู้ปกครอง"
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupWrapStatus.ResumeLayout(False)
        Me.groupWrapStatus.PerformLayout()
        CType(Me.btnUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSearch As Telerik.WinControls.UI.RadButton
    Friend WithEvents dptTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dptFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents groupWrapStatus As System.Windows.Forms.GroupBox
    Friend WithEvents chkApp As System.Windows.Forms.RadioButton
    Friend WithEvents btnUpdate As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LstAppointment As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents cbxGrade As MetroFramework.Controls.MetroComboBox
    Friend WithEvents cbxYear As MetroFramework.Controls.MetroComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkApp2 As System.Windows.Forms.RadioButton
End Class
