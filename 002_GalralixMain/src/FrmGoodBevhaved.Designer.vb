<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGoodBevhaved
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
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnDelete = New Telerik.WinControls.UI.RadButton()
        Me.LstGoodBehavedCategory = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtPoint = New System.Windows.Forms.TextBox()
        Me.btnClear = New Telerik.WinControls.UI.RadButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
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
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.Location = New System.Drawing.Point(156, 40)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(210, 20)
        Me.txtName.TabIndex = 1
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "คะแนน"
        Me.ColumnHeader3.Width = 150
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Location = New System.Drawing.Point(92, 116)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(64, 30)
        Me.btnSave.TabIndex = 23
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.ThemeName = "ControlDefault"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ชื่อประพฤติดี"
        Me.ColumnHeader2.Width = 180
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnDelete.Location = New System.Drawing.Point(162, 116)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(64, 30)
        Me.btnDelete.TabIndex = 24
        Me.btnDelete.Text = "ลบ"
        Me.btnDelete.ThemeName = "ControlDefault"
        '
        'LstGoodBehavedCategory
        '
        Me.LstGoodBehavedCategory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LstGoodBehavedCategory.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.LstGoodBehavedCategory.FullRowSelect = True
        Me.LstGoodBehavedCategory.GridLines = True
        Me.LstGoodBehavedCategory.Location = New System.Drawing.Point(14, 56)
        Me.LstGoodBehavedCategory.Name = "LstGoodBehavedCategory"
        Me.LstGoodBehavedCategory.Size = New System.Drawing.Size(439, 152)
        Me.LstGoodBehavedCategory.TabIndex = 27
        Me.LstGoodBehavedCategory.UseCompatibleStateImageBehavior = False
        Me.LstGoodBehavedCategory.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "รหัสประพฤติดี"
        Me.ColumnHeader1.Width = 100
        '
        'txtPoint
        '
        Me.txtPoint.BackColor = System.Drawing.Color.White
        Me.txtPoint.Location = New System.Drawing.Point(156, 63)
        Me.txtPoint.Name = "txtPoint"
        Me.txtPoint.Size = New System.Drawing.Size(78, 20)
        Me.txtPoint.TabIndex = 2
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.SystemColors.Control
        Me.btnClear.Location = New System.Drawing.Point(232, 116)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(64, 30)
        Me.btnClear.TabIndex = 26
        Me.btnClear.Text = "ยกเลิก"
        Me.btnClear.ThemeName = "ControlDefault"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "คะแนน :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "ชื่อ :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupUserDetail
        '
        Me.GroupUserDetail.Controls.Add(Me.btnSave)
        Me.GroupUserDetail.Controls.Add(Me.txtCode)
        Me.GroupUserDetail.Controls.Add(Me.btnDelete)
        Me.GroupUserDetail.Controls.Add(Me.Label2)
        Me.GroupUserDetail.Controls.Add(Me.btnClose)
        Me.GroupUserDetail.Controls.Add(Me.txtName)
        Me.GroupUserDetail.Controls.Add(Me.btnClear)
        Me.GroupUserDetail.Controls.Add(Me.txtPoint)
        Me.GroupUserDetail.Controls.Add(Me.Label1)
        Me.GroupUserDetail.Controls.Add(Me.Label5)
        Me.GroupUserDetail.Location = New System.Drawing.Point(459, 56)
        Me.GroupUserDetail.Name = "GroupUserDetail"
        Me.GroupUserDetail.Size = New System.Drawing.Size(389, 152)
        Me.GroupUserDetail.TabIndex = 28
        Me.GroupUserDetail.TabStop = False
        Me.GroupUserDetail.Text = "ข้อมูลประพฤติดี"
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.Color.Gainsboro
        Me.txtCode.Location = New System.Drawing.Point(156, 17)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.ReadOnly = True
        Me.txtCode.Size = New System.Drawing.Size(210, 20)
        Me.txtCode.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "รหัส :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Location = New System.Drawing.Point(302, 116)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 30)
        Me.btnClose.TabIndex = 26
        Me.btnClose.Text = "จบงาน"
        Me.btnClose.ThemeName = "ControlDefault"
        '
        'FrmGoodBevhaved
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(868, 225)
        Me.ControlBox = False
        Me.Controls.Add(Me.LstGoodBehavedCategory)
        Me.Controls.Add(Me.GroupUserDetail)
        Me.Name = "FrmGoodBevhaved"
        Me.Text = "ประพฤติดี"
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupUserDetail.ResumeLayout(False)
        Me.GroupUserDetail.PerformLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnDelete As Telerik.WinControls.UI.RadButton
    Friend WithEvents LstGoodBehavedCategory As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtPoint As System.Windows.Forms.TextBox
    Friend WithEvents btnClear As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupUserDetail As System.Windows.Forms.GroupBox
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
End Class
