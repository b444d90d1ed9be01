<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrefix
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
        Me.txtPrefixName = New System.Windows.Forms.TextBox()
        Me.txtPrefixCode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupUserDetail = New System.Windows.Forms.GroupBox()
        Me.chkOnlyStudent = New System.Windows.Forms.CheckBox()
        Me.btnSavePrefix = New Telerik.WinControls.UI.RadButton()
        Me.btnDeletePrefix = New Telerik.WinControls.UI.RadButton()
        Me.btnClean = New Telerik.WinControls.UI.RadButton()
        Me.lstPrefix = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.GroupUserDetail.SuspendLayout()
        CType(Me.btnSavePrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDeletePrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClean, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtPrefixName
        '
        Me.txtPrefixName.BackColor = System.Drawing.Color.White
        Me.txtPrefixName.Location = New System.Drawing.Point(108, 46)
        Me.txtPrefixName.Name = "txtPrefixName"
        Me.txtPrefixName.Size = New System.Drawing.Size(210, 20)
        Me.txtPrefixName.TabIndex = 2
        '
        'txtPrefixCode
        '
        Me.txtPrefixCode.BackColor = System.Drawing.Color.Gainsboro
        Me.txtPrefixCode.Location = New System.Drawing.Point(108, 22)
        Me.txtPrefixCode.Name = "txtPrefixCode"
        Me.txtPrefixCode.ReadOnly = True
        Me.txtPrefixCode.Size = New System.Drawing.Size(210, 20)
        Me.txtPrefixCode.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "ชื่อ :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "รหัสคำนำหน้าชื่อ :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupUserDetail
        '
        Me.GroupUserDetail.Controls.Add(Me.btnClose)
        Me.GroupUserDetail.Controls.Add(Me.chkOnlyStudent)
        Me.GroupUserDetail.Controls.Add(Me.txtPrefixName)
        Me.GroupUserDetail.Controls.Add(Me.btnSavePrefix)
        Me.GroupUserDetail.Controls.Add(Me.btnDeletePrefix)
        Me.GroupUserDetail.Controls.Add(Me.txtPrefixCode)
        Me.GroupUserDetail.Controls.Add(Me.btnClean)
        Me.GroupUserDetail.Controls.Add(Me.Label1)
        Me.GroupUserDetail.Controls.Add(Me.Label6)
        Me.GroupUserDetail.Location = New System.Drawing.Point(385, 51)
        Me.GroupUserDetail.Name = "GroupUserDetail"
        Me.GroupUserDetail.Size = New System.Drawing.Size(332, 142)
        Me.GroupUserDetail.TabIndex = 22
        Me.GroupUserDetail.TabStop = False
        '
        'chkOnlyStudent
        '
        Me.chkOnlyStudent.AutoSize = True
        Me.chkOnlyStudent.Location = New System.Drawing.Point(108, 72)
        Me.chkOnlyStudent.Name = "chkOnlyStudent"
        Me.chkOnlyStudent.Size = New System.Drawing.Size(124, 17)
        Me.chkOnlyStudent.TabIndex = 6
        Me.chkOnlyStudent.Text = "แสดงเฉพาะนักเรียน"
        Me.chkOnlyStudent.UseVisualStyleBackColor = True
        '
        'btnSavePrefix
        '
        Me.btnSavePrefix.BackColor = System.Drawing.SystemColors.Control
        Me.btnSavePrefix.Location = New System.Drawing.Point(46, 95)
        Me.btnSavePrefix.Name = "btnSavePrefix"
        Me.btnSavePrefix.Size = New System.Drawing.Size(64, 30)
        Me.btnSavePrefix.TabIndex = 26
        Me.btnSavePrefix.Text = "บันทึก"
        Me.btnSavePrefix.ThemeName = "ControlDefault"
        '
        'btnDeletePrefix
        '
        Me.btnDeletePrefix.BackColor = System.Drawing.SystemColors.Control
        Me.btnDeletePrefix.Location = New System.Drawing.Point(116, 95)
        Me.btnDeletePrefix.Name = "btnDeletePrefix"
        Me.btnDeletePrefix.Size = New System.Drawing.Size(64, 30)
        Me.btnDeletePrefix.TabIndex = 25
        Me.btnDeletePrefix.Text = "ลบ"
        Me.btnDeletePrefix.ThemeName = "ControlDefault"
        '
        'btnClean
        '
        Me.btnClean.BackColor = System.Drawing.SystemColors.Control
        Me.btnClean.Location = New System.Drawing.Point(185, 95)
        Me.btnClean.Name = "btnClean"
        Me.btnClean.Size = New System.Drawing.Size(64, 30)
        Me.btnClean.TabIndex = 23
        Me.btnClean.Text = "ล้าง"
        Me.btnClean.ThemeName = "ControlDefault"
        '
        'lstPrefix
        '
        Me.lstPrefix.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstPrefix.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lstPrefix.FullRowSelect = True
        Me.lstPrefix.GridLines = True
        Me.lstPrefix.Location = New System.Drawing.Point(23, 51)
        Me.lstPrefix.Name = "lstPrefix"
        Me.lstPrefix.Size = New System.Drawing.Size(356, 142)
        Me.lstPrefix.TabIndex = 27
        Me.lstPrefix.UseCompatibleStateImageBehavior = False
        Me.lstPrefix.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "รหัสคำนำหน้า"
        Me.ColumnHeader1.Width = 150
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "คำนำหน้าชื่อ"
        Me.ColumnHeader2.Width = 200
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Location = New System.Drawing.Point(255, 95)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 30)
        Me.btnClose.TabIndex = 28
        Me.btnClose.Text = "จบงาน"
        Me.btnClose.ThemeName = "ControlDefault"
        '
        'FrmPrefix
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(732, 273)
        Me.ControlBox = False
        Me.Controls.Add(Me.lstPrefix)
        Me.Controls.Add(Me.GroupUserDetail)
        Me.Name = "FrmPrefix"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "คำนำหน้าชื่อ"
        Me.GroupUserDetail.ResumeLayout(False)
        Me.GroupUserDetail.PerformLayout()
        CType(Me.btnSavePrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDeletePrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClean, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnDelete As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnUpdate As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtPrefixName As System.Windows.Forms.TextBox
    Friend WithEvents txtPrefixCode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupUserDetail As System.Windows.Forms.GroupBox
    Friend WithEvents btnSavePrefix As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnDeletePrefix As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClean As Telerik.WinControls.UI.RadButton
    Friend WithEvents lstPrefix As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents chkOnlyStudent As System.Windows.Forms.CheckBox
End Class
