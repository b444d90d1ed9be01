<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MdiMain
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiMain))
        Me.ToolStripManageData = New System.Windows.Forms.ToolStrip()
        Me.TsbStudentAction = New System.Windows.Forms.ToolStripButton()
        Me.TsbStudentScore = New System.Windows.Forms.ToolStripButton()
        Me.TsbStudentPortfolio = New System.Windows.Forms.ToolStripButton()
        Me.TsbStudentScorePortfolio = New System.Windows.Forms.ToolStripButton()
        Me.TsbStudentStat = New System.Windows.Forms.ToolStripButton()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.tsManageData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemStudentHistory = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemStudentParent = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemAj = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemClass = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemSchool = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemUserSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemPrefixSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemGoodSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemBadSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemMoveStudentSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemReportStudentHistory = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemReportScoreStudent = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemReportScoreHistoryStudent = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemReportInviteParents = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsLogout = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tsStatusLoggedName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripMenuItemAppointmentForParents = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemManageAppointmentParents = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripManageData.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripManageData
        '
        Me.ToolStripManageData.BackColor = System.Drawing.SystemColors.Window
        Me.ToolStripManageData.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsbStudentAction, Me.TsbStudentScore, Me.TsbStudentPortfolio, Me.TsbStudentScorePortfolio, Me.TsbStudentStat})
        Me.ToolStripManageData.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStripManageData.Location = New System.Drawing.Point(0, 24)
        Me.ToolStripManageData.Name = "ToolStripManageData"
        Me.ToolStripManageData.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStripManageData.Size = New System.Drawing.Size(1014, 71)
        Me.ToolStripManageData.TabIndex = 6
        '
        'TsbStudentAction
        '
        Me.TsbStudentAction.AutoSize = False
        Me.TsbStudentAction.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TsbStudentAction.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TsbStudentAction.Image = My.Resources.Resources._555
        Me.TsbStudentAction.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TsbStudentAction.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbStudentAction.Name = "TsbStudentAction"
        Me.TsbStudentAction.Size = New System.Drawing.Size(136, 68)
        Me.TsbStudentAction.Text = "ข้อมูลความประพฤติผิด"
        Me.TsbStudentAction.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TsbStudentScore
        '
        Me.TsbStudentScore.AutoSize = False
        Me.TsbStudentScore.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TsbStudentScore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TsbStudentScore.Image = My.Resources.Resources._444
        Me.TsbStudentScore.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TsbStudentScore.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbStudentScore.Name = "TsbStudentScore"
        Me.TsbStudentScore.Size = New System.Drawing.Size(136, 68)
        Me.TsbStudentScore.Text = "คะแนนประพฤติผิด"
        Me.TsbStudentScore.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TsbStudentPortfolio
        '
        Me.TsbStudentPortfolio.AutoSize = False
        Me.TsbStudentPortfolio.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TsbStudentPortfolio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TsbStudentPortfolio.Image = My.Resources.Resources._666
        Me.TsbStudentPortfolio.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TsbStudentPortfolio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbStudentPortfolio.Name = "TsbStudentPortfolio"
        Me.TsbStudentPortfolio.Size = New System.Drawing.Size(136, 68)
        Me.TsbStudentPortfolio.Text = "ข้อมูลความประพฤติดี"
        Me.TsbStudentPortfolio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TsbStudentScorePortfolio
        '
        Me.TsbStudentScorePortfolio.AutoSize = False
        Me.TsbStudentScorePortfolio.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TsbStudentScorePortfolio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TsbStudentScorePortfolio.Image = My.Resources.Resources._1111
        Me.TsbStudentScorePortfolio.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TsbStudentScorePortfolio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbStudentScorePortfolio.Name = "TsbStudentScorePortfolio"
        Me.TsbStudentScorePortfolio.Size = New System.Drawing.Size(136, 68)
        Me.TsbStudentScorePortfolio.Text = "คะแนนประพฤติดี"
        Me.TsbStudentScorePortfolio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TsbStudentStat
        '
        Me.TsbStudentStat.AutoSize = False
        Me.TsbStudentStat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TsbStudentStat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TsbStudentStat.Image = My.Resources.Resources._222
        Me.TsbStudentStat.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TsbStudentStat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbStudentStat.Name = "TsbStudentStat"
        Me.TsbStudentStat.Size = New System.Drawing.Size(136, 68)
        Me.TsbStudentStat.Text = "สถิติพฤติกรรมผิด"
        Me.TsbStudentStat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Window
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsManageData, Me.tsReport, Me.tsLogout})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1014, 24)
        Me.MenuStrip1.TabIndex = 8
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'tsManageData
        '
        Me.tsManageData.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemStudentHistory, Me.ToolStripMenuItemStudentParent, Me.ToolStripMenuItemAj, Me.ToolStripMenuItemClass, Me.ToolStripMenuItemSchool, Me.ToolStripMenuItemUserSetting, Me.ToolStripMenuItemPrefixSetting, Me.ToolStripMenuItemGoodSetting, Me.ToolStripMenuItemBadSetting, Me.ToolStripMenuItemMoveStudentSetting})
        Me.tsManageData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsManageData.Name = "tsManageData"
        Me.tsManageData.Size = New System.Drawing.Size(75, 20)
        Me.tsManageData.Text = "จัดการข้อมูล"
        '
        'ToolStripMenuItemStudentHistory
        '
        Me.ToolStripMenuItemStudentHistory.Name = "ToolStripMenuItemStudentHistory"
        Me.ToolStripMenuItemStudentHistory.Size = New System.Drawing.Size(150, 22)
        Me.ToolStripMenuItemStudentHistory.Text = "นักเรียน"
        '
        'ToolStripMenuItemStudentParent
        '
        Me.ToolStripMenuItemStudentParent.Name = "ToolStripMenuItemStudentParent"
        Me.ToolStripMenuItemStudentParent.Size = New System.Drawing.Size(150, 22)
        Me.ToolStripMenuItemStudentParent.Text = "ผู้ปกครอง"
        '
        'ToolStripMenuItemAj
        '
        Me.ToolStripMenuItemAj.Name = "ToolStripMenuItemAj"
        Me.ToolStripMenuItemAj.Size = New System.Drawing.Size(150, 22)
        Me.ToolStripMenuItemAj.Text = "ครูที่ปรึกษา"
        '
        'ToolStripMenuItemClass
        '
        Me.ToolStripMenuItemClass.Name = "ToolStripMenuItemClass"
        Me.ToolStripMenuItemClass.Size = New System.Drawing.Size(150, 22)
        Me.ToolStripMenuItemClass.Text = "ชั้นเรียน"
        '
        'ToolStripMenuItemSchool
        '
        Me.ToolStripMenuItemSchool.Name = "ToolStripMenuItemSchool"
        Me.ToolStripMenuItemSchool.Size = New System.Drawing.Size(150, 22)
        Me.ToolStripMenuItemSchool.Text = "โรงเรียน"
        '
        'ToolStripMenuItemUserSetting
        '
        Me.ToolStripMenuItemUserSetting.Name = "ToolStripMenuItemUserSetting"
        Me.ToolStripMenuItemUserSetting.Size = New System.Drawing.Size(150, 22)
        Me.ToolStripMenuItemUserSetting.Text = "ผู้ใช้ระบบ"
        '
        'ToolStripMenuItemPrefixSetting
        '
        Me.ToolStripMenuItemPrefixSetting.Name = "ToolStripMenuItemPrefixSetting"
        Me.ToolStripMenuItemPrefixSetting.Size = New System.Drawing.Size(150, 22)
        Me.ToolStripMenuItemPrefixSetting.Text = "คำนำหน้าชื่อ"
        '
        'ToolStripMenuItemGoodSetting
        '
        Me.ToolStripMenuItemGoodSetting.Name = "ToolStripMenuItemGoodSetting"
        Me.ToolStripMenuItemGoodSetting.Size = New System.Drawing.Size(150, 22)
        Me.ToolStripMenuItemGoodSetting.Text = "ความประพฤติดี"
        '
        'ToolStripMenuItemBadSetting
        '
        Me.ToolStripMenuItemBadSetting.Name = "ToolStripMenuItemBadSetting"
        Me.ToolStripMenuItemBadSetting.Size = New System.Drawing.Size(150, 22)
        Me.ToolStripMenuItemBadSetting.Text = "ความประพฤติผิด"
        '
        'ToolStripMenuItemMoveStudentSetting
        '
        Me.ToolStripMenuItemMoveStudentSetting.Name = "ToolStripMenuItemMoveStudentSetting"
        Me.ToolStripMenuItemMoveStudentSetting.Size = New System.Drawing.Size(150, 22)
        Me.ToolStripMenuItemMoveStudentSetting.Text = "เลื่อนชั้น"
        '
        'tsReport
        '
        Me.tsReport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemReportStudentHistory, Me.ToolStripMenuItemReportScoreStudent, Me.ToolStripMenuItemReportScoreHistoryStudent, Me.ToolStripMenuItemAppointmentForParents, Me.ToolStripMenuItemReportInviteParents, Me.ToolStripMenuItemManageAppointmentParents})
        Me.tsReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsReport.Name = "tsReport"
        Me.tsReport.Size = New System.Drawing.Size(52, 20)
        Me.tsReport.Text = "รายงาน"
        '
        'ToolStripMenuItemReportStudentHistory
        '
        Me.ToolStripMenuItemReportStudentHistory.Name = "ToolStripMenuItemReportStudentHistory"
        Me.ToolStripMenuItemReportStudentHistory.Size = New System.Drawing.Size(242, 22)
        Me.ToolStripMenuItemReportStudentHistory.Text = "รายงานประวัตินักเรียน"
        '
        'ToolStripMenuItemReportScoreStudent
        '
        Me.ToolStripMenuItemReportScoreStudent.Name = "ToolStripMenuItemReportScoreStudent"
        Me.ToolStripMenuItemReportScoreStudent.Size = New System.Drawing.Size(242, 22)
        Me.ToolStripMenuItemReportScoreStudent.Text = " คะแนนพฤติกรรมนักเรียน"
        '
        'ToolStripMenuItemReportScoreHistoryStudent
        '
        Me.ToolStripMenuItemReportScoreHistoryStudent.Name = "ToolStripMenuItemReportScoreHistoryStudent"
        Me.ToolStripMenuItemReportScoreHistoryStudent.Size = New System.Drawing.Size(242, 22)
        Me.ToolStripMenuItemReportScoreHistoryStudent.Text = "คะแนนเกียรติประวัติและผลงานนักเรียน"
        '
        'ToolStripMenuItemReportInviteParents
        '
        Me.ToolStripMenuItemReportInviteParents.Name = "ToolStripMenuItemReportInviteParents"
        Me.ToolStripMenuItemReportInviteParents.Size = New System.Drawing.Size(242, 22)
        Me.ToolStripMenuItemReportInviteParents.Text = "ใบเชิญผู้ปกครอง"
        '
        'tsLogout
        '
        Me.tsLogout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsLogout.Name = "tsLogout"
        Me.tsLogout.Size = New System.Drawing.Size(79, 20)
        Me.tsLogout.Text = "ออกจากระบบ"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.Lavender
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsStatusLoggedName})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 717)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1014, 22)
        Me.StatusStrip1.TabIndex = 10
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tsStatusLoggedName
        '
        Me.tsStatusLoggedName.Name = "tsStatusLoggedName"
        Me.tsStatusLoggedName.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripMenuItemAppointmentForParents
        '
        Me.ToolStripMenuItemAppointmentForParents.Name = "ToolStripMenuItemAppointmentForParents"
        Me.ToolStripMenuItemAppointmentForParents.Size = New System.Drawing.Size(242, 22)
        Me.ToolStripMenuItemAppointmentForParents.Text = "นัดหมายผู้ปกครอง เพื่อออกใบเชิญ"
        '
        'ToolStripMenuItemManageAppointmentParents
        '
        Me.ToolStripMenuItemManageAppointmentParents.Name = "ToolStripMenuItemManageAppointmentParents"
        Me.ToolStripMenuItemManageAppointmentParents.Size = New System.Drawing.Size(242, 22)
        Me.ToolStripMenuItemManageAppointmentParents.Text = "จัดการการนัดหมายผู้ปกครอง"
        '
        'MdiMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 739)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStripManageData)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MdiMain"
        Me.Text = "ระบบจัดการข้อมูลฝ่ายกิจการนักเรียนโรงเรียนบ้านตัวอย่าง"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStripManageData.ResumeLayout(False)
        Me.ToolStripManageData.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TsbStudentAction As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsbStudentScorePortfolio As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsbStudentStat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripManageData As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents TsbStudentScore As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsbStudentPortfolio As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsManageData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsLogout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsStatusLoggedName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItemStudentHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemStudentParent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemAj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemClass As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemReportStudentHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemReportScoreStudent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemReportScoreHistoryStudent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSchool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemUserSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPrefixSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemBadSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemGoodSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemReportInviteParents As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemMoveStudentSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemAppointmentForParents As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemManageAppointmentParents As System.Windows.Forms.ToolStripMenuItem
End Class
