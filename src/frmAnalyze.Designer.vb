<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAnalyze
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
        Me.dgvAnalyze = New System.Windows.Forms.DataGridView()
        Me.Task = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvAnalyze, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvAnalyze
        '
        Me.dgvAnalyze.AllowUserToAddRows = False
        Me.dgvAnalyze.AllowUserToDeleteRows = False
        Me.dgvAnalyze.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAnalyze.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Task, Me.Status})
        Me.dgvAnalyze.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvAnalyze.Location = New System.Drawing.Point(13, 13)
        Me.dgvAnalyze.MultiSelect = False
        Me.dgvAnalyze.Name = "dgvAnalyze"
        Me.dgvAnalyze.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAnalyze.Size = New System.Drawing.Size(616, 244)
        Me.dgvAnalyze.TabIndex = 0
        '
        'Task
        '
        Me.Task.HeaderText = "Task"
        Me.Task.Name = "Task"
        Me.Task.Width = 300
        '
        'Status
        '
        Me.Status.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.Width = 62
        '
        'frmAnalyze
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(641, 291)
        Me.Controls.Add(Me.dgvAnalyze)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAnalyze"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Analyze Curriculum Design"
        CType(Me.dgvAnalyze, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvAnalyze As System.Windows.Forms.DataGridView
    Friend WithEvents Task As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
