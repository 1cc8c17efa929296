<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLearningPlan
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstLessons = New System.Windows.Forms.ListBox()
        Me.btnAdd = New System.Windows.Forms.LinkLabel()
        Me.btnRemove = New System.Windows.Forms.LinkLabel()
        Me.btnSort = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtOverview = New System.Windows.Forms.TextBox()
        Me.lblCompetencies = New System.Windows.Forms.Label()
        Me.clbCompetencies = New System.Windows.Forms.CheckedListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dgvActivities = New System.Windows.Forms.DataGridView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dgvAssessments = New System.Windows.Forms.DataGridView()
        Me.btnSave = New System.Windows.Forms.LinkLabel()
        Me.btnClose = New System.Windows.Forms.LinkLabel()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.ActivityName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActivityNotes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AssessmentName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AssessmentScale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AssessmentNotes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvActivities, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvAssessments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Lessons:"
        '
        'lstLessons
        '
        Me.lstLessons.FormattingEnabled = True
        Me.lstLessons.Location = New System.Drawing.Point(12, 25)
        Me.lstLessons.Name = "lstLessons"
        Me.lstLessons.Size = New System.Drawing.Size(250, 355)
        Me.lstLessons.TabIndex = 1
        '
        'btnAdd
        '
        Me.btnAdd.AutoSize = True
        Me.btnAdd.Location = New System.Drawing.Point(12, 383)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(26, 13)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.TabStop = True
        Me.btnAdd.Text = "Add"
        '
        'btnRemove
        '
        Me.btnRemove.AutoSize = True
        Me.btnRemove.Location = New System.Drawing.Point(44, 383)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(47, 13)
        Me.btnRemove.TabIndex = 3
        Me.btnRemove.TabStop = True
        Me.btnRemove.Text = "Remove"
        '
        'btnSort
        '
        Me.btnSort.AutoSize = True
        Me.btnSort.Location = New System.Drawing.Point(97, 383)
        Me.btnSort.Name = "btnSort"
        Me.btnSort.Size = New System.Drawing.Size(26, 13)
        Me.btnSort.TabIndex = 4
        Me.btnSort.TabStop = True
        Me.btnSort.Text = "Sort"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(275, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Name:"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(355, 6)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(435, 20)
        Me.txtName.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(275, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Overview:"
        '
        'txtOverview
        '
        Me.txtOverview.Location = New System.Drawing.Point(355, 32)
        Me.txtOverview.Multiline = True
        Me.txtOverview.Name = "txtOverview"
        Me.txtOverview.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOverview.Size = New System.Drawing.Size(435, 50)
        Me.txtOverview.TabIndex = 6
        '
        'lblCompetencies
        '
        Me.lblCompetencies.AutoSize = True
        Me.lblCompetencies.Location = New System.Drawing.Point(275, 88)
        Me.lblCompetencies.Name = "lblCompetencies"
        Me.lblCompetencies.Size = New System.Drawing.Size(64, 13)
        Me.lblCompetencies.TabIndex = 22
        Me.lblCompetencies.Text = "Competencies:"
        '
        'clbCompetencies
        '
        Me.clbCompetencies.CheckOnClick = True
        Me.clbCompetencies.FormattingEnabled = True
        Me.clbCompetencies.Location = New System.Drawing.Point(355, 88)
        Me.clbCompetencies.Name = "clbCompetencies"
        Me.clbCompetencies.Size = New System.Drawing.Size(435, 64)
        Me.clbCompetencies.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(275, 158)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Activities:"
        '
        'dgvActivities
        '
        Me.dgvActivities.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvActivities.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ActivityName, Me.ActivityNotes})
        Me.dgvActivities.Location = New System.Drawing.Point(355, 158)
        Me.dgvActivities.Name = "dgvActivities"
        Me.dgvActivities.Size = New System.Drawing.Size(435, 100)
        Me.dgvActivities.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(275, 264)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 13)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Assessments:"
        '
        'dgvAssessments
        '
        Me.dgvAssessments.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAssessments.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AssessmentName, Me.AssessmentScale, Me.AssessmentNotes})
        Me.dgvAssessments.Location = New System.Drawing.Point(355, 264)
        Me.dgvAssessments.Name = "dgvAssessments"
        Me.dgvAssessments.Size = New System.Drawing.Size(435, 100)
        Me.dgvAssessments.TabIndex = 9
        '
        'btnSave
        '
        Me.btnSave.AutoSize = True
        Me.btnSave.Location = New System.Drawing.Point(706, 370)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(42, 13)
        Me.btnSave.TabIndex = 10
        Me.btnSave.TabStop = True
        Me.btnSave.Text = "Update"
        '
        'btnClose
        '
        Me.btnClose.AutoSize = True
        Me.btnClose.Location = New System.Drawing.Point(757, 370)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(33, 13)
        Me.btnClose.TabIndex = 11
        Me.btnClose.TabStop = True
        Me.btnClose.Text = "Close"
        '
        'picLogo
        '
        Me.picLogo.Image = My.Resources.Resources.GALSARENLogo
        Me.picLogo.Location = New System.Drawing.Point(590, 400)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(200, 72)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLogo.TabIndex = 25
        Me.picLogo.TabStop = False
        '
        'ActivityName
        '
        Me.ActivityName.HeaderText = "Activity"
        Me.ActivityName.Name = "ActivityName"
        Me.ActivityName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ActivityName.Width = 150
        '
        'ActivityNotes
        '
        Me.ActivityNotes.HeaderText = "Notes"
        Me.ActivityNotes.Name = "ActivityNotes"
        Me.ActivityNotes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ActivityNotes.Width = 250
        '
        'AssessmentName
        '
        Me.AssessmentName.HeaderText = "Assessment"
        Me.AssessmentName.Name = "AssessmentName"
        Me.AssessmentName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AssessmentName.Width = 150
        '
        'AssessmentScale
        '
        Me.AssessmentScale.HeaderText = "Scale"
        Me.AssessmentScale.Name = "AssessmentScale"
        Me.AssessmentScale.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AssessmentScale.Width = 100
        '
        'AssessmentNotes
        '
        Me.AssessmentNotes.HeaderText = "Notes"
        Me.AssessmentNotes.Name = "AssessmentNotes"
        Me.AssessmentNotes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AssessmentNotes.Width = 150
        '
        'frmLearningPlan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(802, 484)
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.dgvAssessments)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dgvActivities)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.clbCompetencies)
        Me.Controls.Add(Me.lblCompetencies)
        Me.Controls.Add(Me.txtOverview)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnSort)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.lstLessons)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(818, 523)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(818, 523)
        Me.Name = "frmLearningPlan"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Course Lessons"
        CType(Me.dgvActivities, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvAssessments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstLessons As System.Windows.Forms.ListBox
    Friend WithEvents btnAdd As System.Windows.Forms.LinkLabel
    Friend WithEvents btnRemove As System.Windows.Forms.LinkLabel
    Friend WithEvents btnSort As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtOverview As System.Windows.Forms.TextBox
    Friend WithEvents lblCompetencies As System.Windows.Forms.Label
    Friend WithEvents clbCompetencies As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dgvActivities As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dgvAssessments As System.Windows.Forms.DataGridView
    Friend WithEvents btnSave As System.Windows.Forms.LinkLabel
    Friend WithEvents btnClose As System.Windows.Forms.LinkLabel
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents ActivityName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ActivityNotes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AssessmentName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AssessmentScale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AssessmentNotes As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

