<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReportStatUnhappyGraph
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
        Me.dptFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dptToDate = New System.Windows.Forms.DateTimePicker()
        Me.btnShowReport = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.reportViewer = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        CType(Me.btnShowReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ตั้งแต่วันที่"
        '
        'dptFrom
        '
        Me.dptFrom.Location = New System.Drawing.Point(90, 28)
        Me.dptFrom.Name = "dptFrom"
        Me.dptFrom.Size = New System.Drawing.Size(146, 20)
        Me.dptFrom.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(250, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "ถึงวันที่"
        '
        'dptToDate
        '
        Me.dptToDate.Location = New System.Drawing.Point(300, 28)
        Me.dptToDate.Name = "dptToDate"
        Me.dptToDate.Size = New System.Drawing.Size(146, 20)
        Me.dptToDate.TabIndex = 3
        '
        'btnShowReport
        '
        Me.btnShowReport.BackColor = System.Drawing.SystemColors.Control
        Me.btnShowReport.Location = New System.Drawing.Point(460, 28)
        Me.btnShowReport.Name = "btnShowReport"
        Me.btnShowReport.Size = New System.Drawing.Size(104, 20)
        Me.btnShowReport.TabIndex = 4
        Me.btnShowReport.Text = "แสดงรายงาน"
        Me.btnShowReport.ThemeName = "ControlDefault"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Location = New System.Drawing.Point(570, 28)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(49, 20)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "จบงาน"
        Me.btnClose.ThemeName = "ControlDefault"
        '
        'reportViewer
        '
        Me.reportViewer.ActiveViewIndex = -1
        Me.reportViewer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.reportViewer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.reportViewer.DisplayGroupTree = False
        Me.reportViewer.Location = New System.Drawing.Point(23, 54)
        Me.reportViewer.Name = "reportViewer"
        Me.reportViewer.SelectionFormula = ""
        Me.reportViewer.Size = New System.Drawing.Size(1198, 489)
        Me.reportViewer.TabIndex = 6
        Me.reportViewer.ViewTimeSelectionFormula = ""
        '
        'FrmReportStatUnhappyGraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1242, 566)
        Me.ControlBox = False
        Me.Controls.Add(Me.reportViewer)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnShowReport)
        Me.Controls.Add(Me.dptToDate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dptFrom)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FrmReportStatUnhappyGraph"
        Me.Text = "สถิติพฤติกรรมผิด"
        CType(Me.btnShowReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dptFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dptToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnShowReport As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents reportViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class
