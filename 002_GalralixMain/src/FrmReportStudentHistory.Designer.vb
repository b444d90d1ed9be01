<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReportStudentHistory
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.reportViewer = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        CType(Me.btnShowReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtStudentCode
        '
        Me.txtStudentCode.Location = New System.Drawing.Point(925, 28)
        Me.txtStudentCode.Name = "txtStudentCode"
        Me.txtStudentCode.Size = New System.Drawing.Size(130, 20)
        Me.txtStudentCode.TabIndex = 103
        '
        'btnShowReport
        '
        Me.btnShowReport.BackColor = System.Drawing.SystemColors.Control
        Me.btnShowReport.Location = New System.Drawing.Point(1061, 28)
        Me.btnShowReport.Name = "btnShowReport"
        Me.btnShowReport.Size = New System.Drawing.Size(104, 20)
        Me.btnShowReport.TabIndex = 102
        Me.btnShowReport.Text = "แสดงรายงาน"
        Me.btnShowReport.ThemeName = "ControlDefault"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label2.Location = New System.Drawing.Point(848, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 100
        Me.Label2.Text = "ค้นหาตามรหัส"
        '
        'reportViewer
        '
        Me.reportViewer.ActiveViewIndex = -1
        Me.reportViewer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.reportViewer.DisplayGroupTree = False
        Me.reportViewer.Location = New System.Drawing.Point(23, 54)
        Me.reportViewer.Name = "reportViewer"
        Me.reportViewer.SelectionFormula = ""
        Me.reportViewer.Size = New System.Drawing.Size(1198, 489)
        Me.reportViewer.TabIndex = 101
        Me.reportViewer.ViewTimeSelectionFormula = ""
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Location = New System.Drawing.Point(1171, 28)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(49, 20)
        Me.btnClose.TabIndex = 104
        Me.btnClose.Text = "จบงาน"
        Me.btnClose.ThemeName = "ControlDefault"
        '
        'FrmReportStudentHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1242, 566)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtStudentCode)
        Me.Controls.Add(Me.btnShowReport)
        Me.Controls.Add(Me.reportViewer)
        Me.Controls.Add(Me.Label2)
        Me.Name = "FrmReportStudentHistory"
        Me.Text = "รายงานประวัตินักเรียน"
        CType(Me.btnShowReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtStudentCode As System.Windows.Forms.TextBox
    Friend WithEvents btnShowReport As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents reportViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
End Class
