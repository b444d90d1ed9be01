<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReportInviteParents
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
        Me.reportViewer = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.btnShowReport = New Telerik.WinControls.UI.RadButton()
        Me.dptToDate = New System.Windows.Forms.DateTimePicker()
        Me.dptFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbxYear = New MetroFramework.Controls.MetroComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnShowReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'reportViewer
        '
        Me.reportViewer.ActiveViewIndex = -1
        Me.reportViewer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.reportViewer.DisplayGroupTree = False
        Me.reportViewer.Location = New System.Drawing.Point(23, 118)
        Me.reportViewer.Name = "reportViewer"
        Me.reportViewer.SelectionFormula = ""
        Me.reportViewer.Size = New System.Drawing.Size(1109, 459)
        Me.reportViewer.TabIndex = 110
        Me.reportViewer.ViewTimeSelectionFormula = ""
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Location = New System.Drawing.Point(1076, 63)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(58, 27)
        Me.btnClose.TabIndex = 114
        Me.btnClose.Text = "ปิด"
        Me.btnClose.ThemeName = "ControlDefault"
        '
        'btnShowReport
        '
        Me.btnShowReport.BackColor = System.Drawing.SystemColors.Control
        Me.btnShowReport.Location = New System.Drawing.Point(966, 63)
        Me.btnShowReport.Name = "btnShowReport"
        Me.btnShowReport.Size = New System.Drawing.Size(104, 27)
        Me.btnShowReport.TabIndex = 113
        Me.btnShowReport.Text = "แสดงรายงาน"
        Me.btnShowReport.ThemeName = "ControlDefault"
        '
        'dptToDate
        '
        Me.dptToDate.Location = New System.Drawing.Point(286, 57)
        Me.dptToDate.Name = "dptToDate"
        Me.dptToDate.Size = New System.Drawing.Size(146, 20)
        Me.dptToDate.TabIndex = 117
        '
        'dptFrom
        '
        Me.dptFrom.Location = New System.Drawing.Point(113, 57)
        Me.dptFrom.Name = "dptFrom"
        Me.dptFrom.Size = New System.Drawing.Size(144, 20)
        Me.dptFrom.TabIndex = 118
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label3.Location = New System.Drawing.Point(263, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 13)
        Me.Label3.TabIndex = 115
        Me.Label3.Text = "ถึง"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label2.Location = New System.Drawing.Point(27, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 116
        Me.Label2.Text = "ช่วงระหว่างวันที่:"
        '
        'cbxYear
        '
        Me.cbxYear.FormattingEnabled = True
        Me.cbxYear.ItemHeight = 23
        Me.cbxYear.Location = New System.Drawing.Point(113, 83)
        Me.cbxYear.Name = "cbxYear"
        Me.cbxYear.Size = New System.Drawing.Size(67, 29)
        Me.cbxYear.TabIndex = 259
        Me.cbxYear.UseSelectable = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(29, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 13)
        Me.Label5.TabIndex = 257
        Me.Label5.Text = "ปีการศึกษา:"
        '
        'FrmReportInviteParents
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1154, 611)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbxYear)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dptToDate)
        Me.Controls.Add(Me.dptFrom)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnShowReport)
        Me.Controls.Add(Me.reportViewer)
        Me.Name = "FrmReportInviteParents"
        Me.Text = "ใบเชิญผู้ปกครอง"
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnShowReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents reportViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnShowReport As Telerik.WinControls.UI.RadButton
    Friend WithEvents dptToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dptFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbxYear As MetroFramework.Controls.MetroComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
