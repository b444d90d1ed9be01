<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSchool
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
        Me.lstSchool = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtSchoolName = New System.Windows.Forms.TextBox()
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.txtSchoolCode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnDelete = New Telerik.WinControls.UI.RadButton()
        Me.btnClean = New Telerik.WinControls.UI.RadButton()
        Me.GroupUserDetail = New System.Windows.Forms.GroupBox()
        Me.cbxDistrict = New System.Windows.Forms.ComboBox()
        Me.cbxAmphur = New System.Windows.Forms.ComboBox()
        Me.cbxProvince = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClean, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupUserDetail.SuspendLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstSchool
        '
        Me.lstSchool.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstSchool.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lstSchool.FullRowSelect = True
        Me.lstSchool.GridLines = True
        Me.lstSchool.Location = New System.Drawing.Point(23, 52)
        Me.lstSchool.Name = "lstSchool"
        Me.lstSchool.Size = New System.Drawing.Size(463, 97)
        Me.lstSchool.TabIndex = 4
        Me.lstSchool.UseCompatibleStateImageBehavior = False
        Me.lstSchool.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "รหัสโรงเรียน"
        Me.ColumnHeader1.Width = 150
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ชื่อโรงเรียน"
        Me.ColumnHeader2.Width = 300
        '
        'txtSchoolName
        '
        Me.txtSchoolName.BackColor = System.Drawing.Color.White
        Me.txtSchoolName.Location = New System.Drawing.Point(97, 46)
        Me.txtSchoolName.Name = "txtSchoolName"
        Me.txtSchoolName.Size = New System.Drawing.Size(277, 20)
        Me.txtSchoolName.TabIndex = 1
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Location = New System.Drawing.Point(100, 222)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(64, 30)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.ThemeName = "ControlDefault"
        '
        'txtSchoolCode
        '
        Me.txtSchoolCode.BackColor = System.Drawing.Color.Gainsboro
        Me.txtSchoolCode.Location = New System.Drawing.Point(97, 22)
        Me.txtSchoolCode.Name = "txtSchoolCode"
        Me.txtSchoolCode.ReadOnly = True
        Me.txtSchoolCode.Size = New System.Drawing.Size(277, 20)
        Me.txtSchoolCode.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "ชื่อโรงเรียน :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnDelete.Location = New System.Drawing.Point(170, 222)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(64, 30)
        Me.btnDelete.TabIndex = 1
        Me.btnDelete.Text = "ลบ"
        Me.btnDelete.ThemeName = "ControlDefault"
        '
        'btnClean
        '
        Me.btnClean.BackColor = System.Drawing.SystemColors.Control
        Me.btnClean.Location = New System.Drawing.Point(240, 222)
        Me.btnClean.Name = "btnClean"
        Me.btnClean.Size = New System.Drawing.Size(64, 30)
        Me.btnClean.TabIndex = 3
        Me.btnClean.Text = "ล้าง"
        Me.btnClean.ThemeName = "ControlDefault"
        '
        'GroupUserDetail
        '
        Me.GroupUserDetail.Controls.Add(Me.cbxDistrict)
        Me.GroupUserDetail.Controls.Add(Me.btnSave)
        Me.GroupUserDetail.Controls.Add(Me.cbxAmphur)
        Me.GroupUserDetail.Controls.Add(Me.btnDelete)
        Me.GroupUserDetail.Controls.Add(Me.cbxProvince)
        Me.GroupUserDetail.Controls.Add(Me.btnClose)
        Me.GroupUserDetail.Controls.Add(Me.Label5)
        Me.GroupUserDetail.Controls.Add(Me.btnClean)
        Me.GroupUserDetail.Controls.Add(Me.Label4)
        Me.GroupUserDetail.Controls.Add(Me.txtAddress)
        Me.GroupUserDetail.Controls.Add(Me.txtSchoolName)
        Me.GroupUserDetail.Controls.Add(Me.txtSchoolCode)
        Me.GroupUserDetail.Controls.Add(Me.Label3)
        Me.GroupUserDetail.Controls.Add(Me.Label2)
        Me.GroupUserDetail.Controls.Add(Me.Label1)
        Me.GroupUserDetail.Controls.Add(Me.Label6)
        Me.GroupUserDetail.Location = New System.Drawing.Point(498, 52)
        Me.GroupUserDetail.Name = "GroupUserDetail"
        Me.GroupUserDetail.Size = New System.Drawing.Size(389, 265)
        Me.GroupUserDetail.TabIndex = 28
        Me.GroupUserDetail.TabStop = False
        '
        'cbxDistrict
        '
        Me.cbxDistrict.BackColor = System.Drawing.Color.White
        Me.cbxDistrict.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDistrict.FormattingEnabled = True
        Me.cbxDistrict.Location = New System.Drawing.Point(97, 195)
        Me.cbxDistrict.Name = "cbxDistrict"
        Me.cbxDistrict.Size = New System.Drawing.Size(277, 21)
        Me.cbxDistrict.TabIndex = 11
        '
        'cbxAmphur
        '
        Me.cbxAmphur.BackColor = System.Drawing.Color.White
        Me.cbxAmphur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxAmphur.FormattingEnabled = True
        Me.cbxAmphur.Location = New System.Drawing.Point(97, 170)
        Me.cbxAmphur.Name = "cbxAmphur"
        Me.cbxAmphur.Size = New System.Drawing.Size(277, 21)
        Me.cbxAmphur.TabIndex = 11
        '
        'cbxProvince
        '
        Me.cbxProvince.BackColor = System.Drawing.Color.White
        Me.cbxProvince.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxProvince.FormattingEnabled = True
        Me.cbxProvince.Location = New System.Drawing.Point(97, 143)
        Me.cbxProvince.Name = "cbxProvince"
        Me.cbxProvince.Size = New System.Drawing.Size(277, 21)
        Me.cbxProvince.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 195)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "ตำบล :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 169)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "อำเภอ :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.Location = New System.Drawing.Point(97, 70)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(277, 67)
        Me.txtAddress.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 143)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "จังหวัด :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "ที่อยู่โรงเรียน :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "รหัสโรงเรียน :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Location = New System.Drawing.Point(310, 222)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 30)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "จบงาน"
        Me.btnClose.ThemeName = "ControlDefault"
        '
        'FrmSchool
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(910, 452)
        Me.ControlBox = False
        Me.Controls.Add(Me.lstSchool)
        Me.Controls.Add(Me.GroupUserDetail)
        Me.Name = "FrmSchool"
        Me.Text = "โรงเรียน"
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClean, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupUserDetail.ResumeLayout(False)
        Me.GroupUserDetail.PerformLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstSchool As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtSchoolName As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtSchoolCode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnDelete As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClean As Telerik.WinControls.UI.RadButton
    Friend WithEvents GroupUserDetail As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbxDistrict As System.Windows.Forms.ComboBox
    Friend WithEvents cbxAmphur As System.Windows.Forms.ComboBox
    Friend WithEvents cbxProvince As System.Windows.Forms.ComboBox
End Class
