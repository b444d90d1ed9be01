<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBadBehaved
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.btnDelete = New Telerik.WinControls.UI.RadButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LstMisconductCategory = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.btnClear = New Telerik.WinControls.UI.RadButton()
        Me.txtPoint = New System.Windows.Forms.TextBox()
        Me.GroupUserDetail = New System.Windows.Forms.GroupBox()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupUserDetail.SuspendLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "คะแนน :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Location = New System.Drawing.Point(86, 125)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(64, 30)
        Me.btnSave.TabIndex = 29
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.ThemeName = "ControlDefault"
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnDelete.Location = New System.Drawing.Point(156, 125)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(64, 30)
        Me.btnDelete.TabIndex = 30
        Me.btnDelete.Text = "ลบ"
        Me.btnDelete.ThemeName = "ControlDefault"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "ชื่อ :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LstMisconductCategory
        '
        Me.LstMisconductCategory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LstMisconductCategory.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.LstMisconductCategory.FullRowSelect = True
        Me.LstMisconductCategory.GridLines = True
        Me.LstMisconductCategory.Location = New System.Drawing.Point(23, 50)
        Me.LstMisconductCategory.Name = "LstMisconductCategory"
        Me.LstMisconductCategory.Size = New System.Drawing.Size(439, 155)
        Me.LstMisconductCategory.TabIndex = 33
        Me.LstMisconductCategory.UseCompatibleStateImageBehavior = False
        Me.LstMisconductCategory.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "รหัสประพฤติผิด"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ชื่อประพฤติผิด"
        Me.ColumnHeader2.Width = 180
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "คะแนน"
        Me.ColumnHeader3.Width = 150
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.Location = New System.Drawing.Point(156, 38)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(210, 20)
        Me.txtName.TabIndex = 1
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.SystemColors.Control
        Me.btnClear.Location = New System.Drawing.Point(226, 125)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(64, 30)
        Me.btnClear.TabIndex = 32
        Me.btnClear.Text = "ยกเลิก"
        Me.btnClear.ThemeName = "ControlDefault"
        '
        'txtPoint
        '
        Me.txtPoint.BackColor = System.Drawing.Color.White
        Me.txtPoint.Location = New System.Drawing.Point(156, 61)
        Me.txtPoint.Name = "txtPoint"
        Me.txtPoint.Size = New System.Drawing.Size(102, 20)
        Me.txtPoint.TabIndex = 2
        '
        'GroupUserDetail
        '
        Me.GroupUserDetail.Controls.Add(Me.btnClose)
        Me.GroupUserDetail.Controls.Add(Me.txtCode)
        Me.GroupUserDetail.Controls.Add(Me.btnSave)
        Me.GroupUserDetail.Controls.Add(Me.Label2)
        Me.GroupUserDetail.Controls.Add(Me.btnDelete)
        Me.GroupUserDetail.Controls.Add(Me.txtName)
        Me.GroupUserDetail.Controls.Add(Me.btnClear)
        Me.GroupUserDetail.Controls.Add(Me.txtPoint)
        Me.GroupUserDetail.Controls.Add(Me.Label1)
        Me.GroupUserDetail.Controls.Add(Me.Label5)
        Me.GroupUserDetail.Location = New System.Drawing.Point(468, 46)
        Me.GroupUserDetail.Name = "GroupUserDetail"
        Me.GroupUserDetail.Size = New System.Drawing.Size(374, 161)
        Me.GroupUserDetail.TabIndex = 34
        Me.GroupUserDetail.TabStop = False
        Me.GroupUserDetail.Text = "ข้อมูลประพฤติผิด"
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.Color.Gainsboro
        Me.txtCode.Location = New System.Drawing.Point(156, 15)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.ReadOnly = True
        Me.txtCode.Size = New System.Drawing.Size(210, 20)
        Me.txtCode.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "รหัส :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Location = New System.Drawing.Point(296, 125)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 30)
        Me.btnClose.TabIndex = 35
        Me.btnClose.Text = "จบงาน"
        Me.btnClose.ThemeName = "ControlDefault"
        '
        'FrmBadBehaved
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(858, 228)
        Me.ControlBox = False
        Me.Controls.Add(Me.LstMisconductCategory)
        Me.Controls.Add(Me.GroupUserDetail)
        Me.Name = "FrmBadBehaved"
        Me.Text = "ประพฤติผิด"
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupUserDetail.ResumeLayout(False)
        Me.GroupUserDetail.PerformLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnDelete As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LstMisconductCategory As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents btnClear As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtPoint As System.Windows.Forms.TextBox
    Friend WithEvents GroupUserDetail As System.Windows.Forms.GroupBox
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
End Class
