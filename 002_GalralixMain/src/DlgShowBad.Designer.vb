<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgShowBad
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
        Me.lstBadName = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.btnSubmit = New Telerik.WinControls.UI.RadButton()
        CType(Me.btnSubmit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstBadName
        '
        Me.lstBadName.CheckBoxes = True
        Me.lstBadName.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lstBadName.FullRowSelect = True
        Me.lstBadName.GridLines = True
        Me.lstBadName.Location = New System.Drawing.Point(12, 63)
        Me.lstBadName.Name = "lstBadName"
        Me.lstBadName.Size = New System.Drawing.Size(572, 290)
        Me.lstBadName.TabIndex = 1
        Me.lstBadName.UseCompatibleStateImageBehavior = False
        Me.lstBadName.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ""
        Me.ColumnHeader1.Width = 30
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "รายการ"
        Me.ColumnHeader2.Width = 440
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "คะแนน"
        Me.ColumnHeader3.Width = 80
        '
        'btnSubmit
        '
        Me.btnSubmit.BackColor = System.Drawing.SystemColors.Control
        Me.btnSubmit.Location = New System.Drawing.Point(521, 359)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(63, 37)
        Me.btnSubmit.TabIndex = 2
        Me.btnSubmit.Text = "ตกลง"
        Me.btnSubmit.ThemeName = "ControlDefault"
        '
        'DlgShowBad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(600, 412)
        Me.Controls.Add(Me.btnSubmit)
        Me.Controls.Add(Me.lstBadName)
        Me.Name = "DlgShowBad"
        Me.Text = "ข้อมูลความประพฤติผิด"
        CType(Me.btnSubmit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstBadName As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSubmit As Telerik.WinControls.UI.RadButton
End Class
