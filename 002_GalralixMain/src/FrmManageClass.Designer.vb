<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmManageClass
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
        Me.txtClassCode = New System.Windows.Forms.TextBox()
        Me.GroupUserDetail = New System.Windows.Forms.GroupBox()
        Me.rdbHighSchool = New System.Windows.Forms.RadioButton()
        Me.rdbJuniorSchool = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtClassName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LstClass = New System.Windows.Forms.ListView()
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.btnDelete = New Telerik.WinControls.UI.RadButton()
        Me.btnClear = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.GroupUserDetail.SuspendLayout()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtClassCode
        '
        Me.txtClassCode.BackColor = System.Drawing.Color.Gainsboro
        Me.txtClassCode.Location = New System.Drawing.Point(59, 22)
        Me.txtClassCode.Name = "txtClassCode"
        Me.txtClassCode.ReadOnly = True
        Me.txtClassCode.Size = New System.Drawing.Size(192, 20)
        Me.txtClassCode.TabIndex = 0
        '
        'GroupUserDetail
        '
        Me.GroupUserDetail.Controls.Add(Me.btnClose)
        Me.GroupUserDetail.Controls.Add(Me.rdbHighSchool)
        Me.GroupUserDetail.Controls.Add(Me.btnSave)
        Me.GroupUserDetail.Controls.Add(Me.btnDelete)
        Me.GroupUserDetail.Controls.Add(Me.rdbJuniorSchool)
        Me.GroupUserDetail.Controls.Add(Me.btnClear)
        Me.GroupUserDetail.Controls.Add(Me.Label3)
        Me.GroupUserDetail.Controls.Add(Me.txtClassName)
        Me.GroupUserDetail.Controls.Add(Me.txtClassCode)
        Me.GroupUserDetail.Controls.Add(Me.Label6)
        Me.GroupUserDetail.Controls.Add(Me.Label5)
        Me.GroupUserDetail.Location = New System.Drawing.Point(316, 50)
        Me.GroupUserDetail.Name = "GroupUserDetail"
        Me.GroupUserDetail.Size = New System.Drawing.Size(286, 227)
        Me.GroupUserDetail.TabIndex = 22
        Me.GroupUserDetail.TabStop = False
        Me.GroupUserDetail.Text = "ข้อมูลชั้นเรียน"
        '
        'rdbHighSchool
        '
        Me.rdbHighSchool.AutoSize = True
        Me.rdbHighSchool.Location = New System.Drawing.Point(153, 70)
        Me.rdbHighSchool.Name = "rdbHighSchool"
        Me.rdbHighSchool.Size = New System.Drawing.Size(98, 17)
        Me.rdbHighSchool.TabIndex = 7
        Me.rdbHighSchool.Text = "มัธยมตอนปลาย"
        Me.rdbHighSchool.UseVisualStyleBackColor = True
        '
        'rdbJuniorSchool
        '
        Me.rdbJuniorSchool.AutoSize = True
        Me.rdbJuniorSchool.Checked = True
        Me.rdbJuniorSchool.Location = New System.Drawing.Point(59, 70)
        Me.rdbJuniorSchool.Name = "rdbJuniorSchool"
        Me.rdbJuniorSchool.Size = New System.Drawing.Size(88, 17)
        Me.rdbJuniorSchool.TabIndex = 7
        Me.rdbJuniorSchool.TabStop = True
        Me.rdbJuniorSchool.Text = "มัธยมตอนต้น"
        Me.rdbJuniorSchool.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "ช่วงชั้น:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtClassName
        '
        Me.txtClassName.BackColor = System.Drawing.Color.White
        Me.txtClassName.Location = New System.Drawing.Point(59, 47)
        Me.txtClassName.Name = "txtClassName"
        Me.txtClassName.Size = New System.Drawing.Size(192, 20)
        Me.txtClassName.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "รหัส:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "ชื่อ :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "รหัสชั้นเรียน"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ชื่อชั้นเรียน"
        Me.ColumnHeader2.Width = 180
        '
        'LstClass
        '
        Me.LstClass.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LstClass.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LstClass.FullRowSelect = True
        Me.LstClass.GridLines = True
        Me.LstClass.Location = New System.Drawing.Point(23, 50)
        Me.LstClass.Name = "LstClass"
        Me.LstClass.Size = New System.Drawing.Size(287, 227)
        Me.LstClass.TabIndex = 4
        Me.LstClass.UseCompatibleStateImageBehavior = False
        Me.LstClass.View = System.Windows.Forms.View.Details
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Location = New System.Drawing.Point(4, 191)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(64, 30)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.ThemeName = "ControlDefault"
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnDelete.Location = New System.Drawing.Point(74, 191)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(64, 30)
        Me.btnDelete.TabIndex = 1
        Me.btnDelete.Text = "ลบ"
        Me.btnDelete.ThemeName = "ControlDefault"
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.SystemColors.Control
        Me.btnClear.Location = New System.Drawing.Point(145, 191)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(64, 30)
        Me.btnClear.TabIndex = 3
        Me.btnClear.Text = "ยกเลิก"
        Me.btnClear.ThemeName = "ControlDefault"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Location = New System.Drawing.Point(215, 191)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 30)
        Me.btnClose.TabIndex = 23
        Me.btnClose.Text = "จบงาน"
        Me.btnClose.ThemeName = "ControlDefault"
        '
        'FrmManageClass
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(626, 294)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupUserDetail)
        Me.Controls.Add(Me.LstClass)
        Me.Name = "FrmManageClass"
        Me.Text = "ชั้นเรียน"
        Me.GroupUserDetail.ResumeLayout(False)
        Me.GroupUserDetail.PerformLayout()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtClassCode As System.Windows.Forms.TextBox
    Friend WithEvents GroupUserDetail As System.Windows.Forms.GroupBox
    Friend WithEvents txtClassName As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LstClass As System.Windows.Forms.ListView
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnDelete As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClear As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents rdbHighSchool As System.Windows.Forms.RadioButton
    Friend WithEvents rdbJuniorSchool As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
