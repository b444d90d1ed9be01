<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReportStudentPortfolio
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
        Me.txtStudentCode = New System.Windows.Forms.TextBox()
        Me.btnShowReport = New Telerik.WinControls.UI.RadButton()
        Me.reportViewer = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbxMainClass = New MetroFramework.Controls.MetroComboBox()
        CType(Me.btnShowReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtStudentCode
        '
        Me.txtStudentCode.Location = New System.Drawing.Point(831, 25)
        Me.txtStudentCode.Name = "txtStudentCode"
        Me.txtStudentCode.Size = New System.Drawing.Size(130, 20)
        Me.txtStudentCode.TabIndex = 111
        '
        'btnShowReport
        '
        Me.btnShowReport.BackColor = System.Drawing.SystemColors.Control
        Me.btnShowReport.Location = New System.Drawing.Point(967, 25)
        Me.btnShowReport.Name = "btnShowReport"
        Me.btnShowReport.Size = New System.Drawing.Size(104, 20)
        Me.btnShowReport.TabIndex = 110
        Me.btnShowReport.Text = "แสดงรายงาน"
        Me.btnShowReport.ThemeName = "ControlDefault"
        '
        'reportViewer
        '
        Me.reportViewer.ActiveViewIndex = -1
        Me.reportViewer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.reportViewer.DisplayGroupTree = False
        Me.reportViewer.Location = New System.Drawing.Point(26, 51)
        Me.reportViewer.Name = "reportViewer"
        Me.reportViewer.SelectionFormula = ""
        Me.reportViewer.Size = New System.Drawing.Size(1110, 530)
        Me.reportViewer.TabIndex = 109
        Me.reportViewer.ViewTimeSelectionFormula = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label2.Location = New System.Drawing.Point(754, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 108
        Me.Label2.Text = "ค้นหาตามรหัส"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Location = New System.Drawing.Point(1077, 25)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(58, 20)
        Me.btnClose.TabIndex = 112
        Me.btnClose.Text = "จบงาน"
        Me.btnClose.ThemeName = "ControlDefault"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(631, 28)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(46, 13)
        Me.Label10.TabIndex = 113
        Me.Label10.Text = "ช่วงชั้น :"
        '
        'cbxMainClass
        '
        Me.cbxMainClass.FormattingEnabled = True
        Me.cbxMainClass.ItemHeight = 23
        Me.cbxMainClass.Items.AddRange(New Object() {"ม.ต้น", "ม.ปลาย"})
        Me.cbxMainClass.Location = New System.Drawing.Point(683, 16)
        Me.cbxMainClass.Name = "cbxMainClass"
        Me.cbxMainClass.Size = New System.Drawing.Size(59, 29)
        Me.cbxMainClass.TabIndex = 128
        Me.cbxMainClass.UseSelectable = True
        '
        'FrmReportStudentPortfolio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1154, 611)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbxMainClass)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtStudentCode)
        Me.Controls.Add(Me.btnShowReport)
        Me.Controls.Add(Me.reportViewer)
        Me.Controls.Add(Me.Label2)
        Me.Name = "FrmReportStudentPortfolio"
        Me.Text = "คะแนนเกียรติประวัติและผลงานนักเรียน"
        CType(Me.btnShowReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtStudentCode As System.Windows.Forms.TextBox
    Friend WithEvents btnShowReport As Telerik.WinControls.UI.RadButton
    Friend WithEvents reportViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cbxMainClass As MetroFramework.Controls.MetroComboBox
End Class
