<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLearningPlanSort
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
        Me.lstLearningPlans = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnSortDown = New System.Windows.Forms.LinkLabel()
        Me.btnSortUp = New System.Windows.Forms.LinkLabel()
        Me.btnClose = New System.Windows.Forms.LinkLabel()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstLearningPlans
        '
        Me.lstLearningPlans.FormattingEnabled = True
        Me.lstLearningPlans.Location = New System.Drawing.Point(13, 13)
        Me.lstLearningPlans.Name = "lstLearningPlans"
        Me.lstLearningPlans.Size = New System.Drawing.Size(301, 212)
        Me.lstLearningPlans.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 228)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "sort:"
        '
        'btnSortDown
        '
        Me.btnSortDown.AutoSize = True
        Me.btnSortDown.Location = New System.Drawing.Point(62, 228)
        Me.btnSortDown.Name = "btnSortDown"
        Me.btnSortDown.Size = New System.Drawing.Size(33, 13)
        Me.btnSortDown.TabIndex = 14
        Me.btnSortDown.TabStop = True
        Me.btnSortDown.Text = "down"
        '
        'btnSortUp
        '
        Me.btnSortUp.AutoSize = True
        Me.btnSortUp.Location = New System.Drawing.Point(40, 228)
        Me.btnSortUp.Name = "btnSortUp"
        Me.btnSortUp.Size = New System.Drawing.Size(19, 13)
        Me.btnSortUp.TabIndex = 13
        Me.btnSortUp.TabStop = True
        Me.btnSortUp.Text = "up"
        '
        'btnClose
        '
        Me.btnClose.AutoSize = True
        Me.btnClose.Location = New System.Drawing.Point(281, 228)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(33, 13)
        Me.btnClose.TabIndex = 16
        Me.btnClose.TabStop = True
        Me.btnClose.Text = "Close"
        '
        'picLogo
        '
        Me.picLogo.Image = My.Resources.Resources.GALSARENLogo
        Me.picLogo.Location = New System.Drawing.Point(116, 252)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(200, 72)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLogo.TabIndex = 17
        Me.picLogo.TabStop = False
        '
        'frmLearningPlanSort
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(328, 336)
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnSortDown)
        Me.Controls.Add(Me.btnSortUp)
        Me.Controls.Add(Me.lstLearningPlans)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(344, 375)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(344, 375)
        Me.Name = "frmLearningPlanSort"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sort Activities"
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstLearningPlans As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnSortDown As System.Windows.Forms.LinkLabel
    Friend WithEvents btnSortUp As System.Windows.Forms.LinkLabel
    Friend WithEvents btnClose As System.Windows.Forms.LinkLabel
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
End Class
