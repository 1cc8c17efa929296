<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mdiMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mdiMain))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCourseDropDown = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCourseInformation = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCourseStandards = New System.Windows.Forms.ToolStripMenuItem()
        Me.LearningPlansToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBackgroundDropDown = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExternalGroups = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInstructor = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInstitution = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuActivityDropDown = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileActivity = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReportsDropDown = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOutcomeSummary = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLearningPlans = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.mnuOutcomeSummaryNotes = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAnalyzeCurriculum = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.mnuCourseDropDown, Me.mnuBackgroundDropDown, Me.mnuActivityDropDown, Me.mnuReportsDropDown})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(632, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ToolStripSeparator3, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator5, Me.mnuExit})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(37, 20)
        Me.FileMenu.Text = "&File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.NewToolStripMenuItem.Text = "&New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(143, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save &As"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(143, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(146, 22)
        Me.mnuExit.Text = "E&xit"
        '
        'mnuCourseDropDown
        '
        Me.mnuCourseDropDown.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCourseInformation, Me.mnuCourseStandards, Me.LearningPlansToolStripMenuItem})
        Me.mnuCourseDropDown.Name = "mnuCourseDropDown"
        Me.mnuCourseDropDown.Size = New System.Drawing.Size(95, 20)
        Me.mnuCourseDropDown.Text = "Course Design"
        '
        'mnuCourseInformation
        '
        Me.mnuCourseInformation.Name = "mnuCourseInformation"
        Me.mnuCourseInformation.Size = New System.Drawing.Size(452, 22)
        Me.mnuCourseInformation.Text = "Course Information"
        '
        'mnuCourseStandards
        '
        Me.mnuCourseStandards.Name = "mnuCourseStandards"
        Me.mnuCourseStandards.Size = New System.Drawing.Size(452, 22)
        Me.mnuCourseStandards.Text = "Course Competencies, Learning Objectives, and Performance Standards"
        '
        'LearningPlansToolStripMenuItem
        '
        Me.LearningPlansToolStripMenuItem.Name = "LearningPlansToolStripMenuItem"
        Me.LearningPlansToolStripMenuItem.Size = New System.Drawing.Size(452, 22)
        Me.LearningPlansToolStripMenuItem.Text = "Course Lessons"
        '
        'mnuBackgroundDropDown
        '
        Me.mnuBackgroundDropDown.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExternalGroups, Me.mnuInstructor, Me.mnuInstitution})
        Me.mnuBackgroundDropDown.Name = "mnuBackgroundDropDown"
        Me.mnuBackgroundDropDown.Size = New System.Drawing.Size(89, 20)
        Me.mnuBackgroundDropDown.Text = "Course Setup"
        '
        'mnuExternalGroups
        '
        Me.mnuExternalGroups.Name = "mnuExternalGroups"
        Me.mnuExternalGroups.Size = New System.Drawing.Size(156, 22)
        Me.mnuExternalGroups.Text = "External Groups"
        '
        'mnuInstructor
        '
        Me.mnuInstructor.Name = "mnuInstructor"
        Me.mnuInstructor.Size = New System.Drawing.Size(156, 22)
        Me.mnuInstructor.Text = "Instructor"
        '
        'mnuInstitution
        '
        Me.mnuInstitution.Name = "mnuInstitution"
        Me.mnuInstitution.Size = New System.Drawing.Size(156, 22)
        Me.mnuInstitution.Text = "Institution"
        '
        'mnuActivityDropDown
        '
        Me.mnuActivityDropDown.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileActivity})
        Me.mnuActivityDropDown.Name = "mnuActivityDropDown"
        Me.mnuActivityDropDown.Size = New System.Drawing.Size(82, 20)
        Me.mnuActivityDropDown.Text = "Activity Log"
        '
        'mnuFileActivity
        '
        Me.mnuFileActivity.Name = "mnuFileActivity"
        Me.mnuFileActivity.Size = New System.Drawing.Size(201, 22)
        Me.mnuFileActivity.Text = "Course Design Activities"
        '
        'mnuReportsDropDown
        '
        Me.mnuReportsDropDown.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOutcomeSummary, Me.mnuOutcomeSummaryNotes, Me.mnuLearningPlans, Me.mnuAnalyzeCurriculum})
        Me.mnuReportsDropDown.Name = "mnuReportsDropDown"
        Me.mnuReportsDropDown.Size = New System.Drawing.Size(59, 20)
        Me.mnuReportsDropDown.Text = "Reports"
        '
        'mnuOutcomeSummary
        '
        Me.mnuOutcomeSummary.Name = "mnuOutcomeSummary"
        Me.mnuOutcomeSummary.Size = New System.Drawing.Size(207, 22)
        Me.mnuOutcomeSummary.Text = "Course Summary"
        '
        'mnuLearningPlans
        '
        Me.mnuLearningPlans.Name = "mnuLearningPlans"
        Me.mnuLearningPlans.Size = New System.Drawing.Size(207, 22)
        Me.mnuLearningPlans.Text = "Lesson Report"
        '
        'mnuOutcomeSummaryNotes
        '
        Me.mnuOutcomeSummaryNotes.Name = "mnuOutcomeSummaryNotes"
        Me.mnuOutcomeSummaryNotes.Size = New System.Drawing.Size(207, 22)
        Me.mnuOutcomeSummaryNotes.Text = "Course Summary - Notes"
        '
        'mnuAnalyzeCurriculum
        '
        Me.mnuAnalyzeCurriculum.Name = "mnuAnalyzeCurriculum"
        Me.mnuAnalyzeCurriculum.Size = New System.Drawing.Size(207, 22)
        Me.mnuAnalyzeCurriculum.Text = "Analyze Curriculum"
        '
        'mdiMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(632, 453)
        Me.Controls.Add(Me.MenuStrip)
        Me.DoubleBuffered = True
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "mdiMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "mdiMain"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuCourseDropDown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCourseStandards As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCourseInformation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBackgroundDropDown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExternalGroups As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInstructor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LearningPlansToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuActivityDropDown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileActivity As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReportsDropDown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOutcomeSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLearningPlans As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOutcomeSummaryNotes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInstitution As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAnalyzeCurriculum As System.Windows.Forms.ToolStripMenuItem

End Class
