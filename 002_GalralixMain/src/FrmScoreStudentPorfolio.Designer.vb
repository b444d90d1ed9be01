<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmScoreStudentPorfolio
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
        Me.btnSearchStudent = New Telerik.WinControls.UI.RadButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbxYear = New MetroFramework.Controls.MetroComboBox()
        Me.cbxGrade = New MetroFramework.Controls.MetroComboBox()
        Me.cbxClass = New MetroFramework.Controls.MetroComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSearchStudent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'reportViewer
        '
        Me.reportViewer.ActiveViewIndex = -1
        Me.reportViewer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.reportViewer.DisplayGroupTree = False
        Me.reportViewer.Location = New System.Drawing.Point(23, 63)
        Me.reportViewer.Name = "reportViewer"
        Me.reportViewer.SelectionFormula = ""
        Me.reportViewer.Size = New System.Drawing.Size(1106, 514)
        Me.reportViewer.TabIndex = 24
        Me.reportViewer.ViewTimeSelectionFormula = ""
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Location = New System.Drawing.Point(1060, 28)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(69, 29)
        Me.btnClose.TabIndex = 27
        Me.btnClose.Text = "จบงาน"
        Me.btnClose.ThemeName = "ControlDefault"
        '
        'btnSearchStudent
        '
        Me.btnSearchStudent.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchStudent.Location = New System.Drawing.Point(985, 28)
        Me.btnSearchStudent.Name = "btnSearchStudent"
        Me.btnSearchStudent.Size = New System.Drawing.Size(69, 29)
        Me.btnSearchStudent.TabIndex = 26
        Me.btnSearchStudent.Text = "แสดง"
        Me.btnSearchStudent.ThemeName = "ControlDefault"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(411, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 13)
        Me.Label8.TabIndex = 91
        Me.Label8.Text = "ปีการศึกษา:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(607, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 89
        Me.Label4.Text = "ช่วงชั้น :"
        '
        'cbxYear
        '
        Me.cbxYear.FormattingEnabled = True
        Me.cbxYear.ItemHeight = 23
        Me.cbxYear.Location = New System.Drawing.Point(480, 28)
        Me.cbxYear.Name = "cbxYear"
        Me.cbxYear.Size = New System.Drawing.Size(121, 29)
        Me.cbxYear.TabIndex = 92
        Me.cbxYear.UseSelectable = True
        '
        'cbxGrade
        '
        Me.cbxGrade.FormattingEnabled = True
        Me.cbxGrade.ItemHeight = 23
        Me.cbxGrade.Items.AddRange(New Object() {"ม.ต้น", "ม.ปลาย"})
        Me.cbxGrade.Location = New System.Drawing.Point(661, 28)
        Me.cbxGrade.Name = "cbxGrade"
        Me.cbxGrade.Size = New System.Drawing.Size(121, 29)
        Me.cbxGrade.TabIndex = 93
        Me.cbxGrade.UseSelectable = True
        '
        'cbxClass
        '
        Me.cbxClass.FormattingEnabled = True
        Me.cbxClass.ItemHeight = 23
        Me.cbxClass.Location = New System.Drawing.Point(847, 28)
        Me.cbxClass.Name = "cbxClass"
        Me.cbxClass.Size = New System.Drawing.Size(121, 29)
        Me.cbxClass.TabIndex = 95
        Me.cbxClass.UseSelectable = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(793, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 94
        Me.Label1.Text = "ชั้นเรียน :"
        '
        'FrmScoreStudentPorfolio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1214, 579)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbxClass)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbxGrade)
        Me.Controls.Add(Me.cbxYear)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSearchStudent)
        Me.Controls.Add(Me.reportViewer)
        Me.Name = "FrmScoreStudentPorfolio"
        Me.Text = "คะแนนเกียรติประวัติและผลงานนักเรียน"
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSearchStudent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents reportViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSearchStudent As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbxYear As MetroFramework.Controls.MetroComboBox
    Friend WithEvents cbxGrade As MetroFramework.Controls.MetroComboBox
    Friend WithEvents cbxClass As MetroFramework.Controls.MetroComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
