<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmActivityLog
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnModify = New System.Windows.Forms.LinkLabel()
        Me.btnRemove = New System.Windows.Forms.LinkLabel()
        Me.btnAdd = New System.Windows.Forms.LinkLabel()
        Me.dgvActivities = New System.Windows.Forms.DataGridView()
        Me.ActivityDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActivityName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActivityNotes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActivityID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.LinkLabel()
        CType(Me.dgvActivities, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Course Activity Log:"
        '
        'btnModify
        '
        Me.btnModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnModify.AutoSize = True
        Me.btnModify.Location = New System.Drawing.Point(637, 291)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(38, 13)
        Me.btnModify.TabIndex = 18
        Me.btnModify.TabStop = True
        Me.btnModify.Text = "Modify"
        '
        'btnRemove
        '
        Me.btnRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemove.AutoSize = True
        Me.btnRemove.Location = New System.Drawing.Point(692, 291)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(47, 13)
        Me.btnRemove.TabIndex = 17
        Me.btnRemove.TabStop = True
        Me.btnRemove.Text = "Remove"
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.AutoSize = True
        Me.btnAdd.Location = New System.Drawing.Point(594, 291)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(26, 13)
        Me.btnAdd.TabIndex = 16
        Me.btnAdd.TabStop = True
        Me.btnAdd.Text = "Add"
        '
        'dgvActivities
        '
        Me.dgvActivities.AllowUserToAddRows = False
        Me.dgvActivities.AllowUserToDeleteRows = False
        Me.dgvActivities.AllowUserToOrderColumns = True
        Me.dgvActivities.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvActivities.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvActivities.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ActivityDate, Me.ActivityName, Me.ActivityNotes, Me.ActivityID})
        Me.dgvActivities.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvActivities.Location = New System.Drawing.Point(12, 25)
        Me.dgvActivities.MultiSelect = False
        Me.dgvActivities.Name = "dgvActivities"
        Me.dgvActivities.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvActivities.Size = New System.Drawing.Size(778, 263)
        Me.dgvActivities.TabIndex = 12
        '
        'ActivityDate
        '
        Me.ActivityDate.HeaderText = "Date"
        Me.ActivityDate.Name = "ActivityDate"
        '
        'ActivityName
        '
        Me.ActivityName.HeaderText = "Activity"
        Me.ActivityName.Name = "ActivityName"
        Me.ActivityName.Width = 200
        '
        'ActivityNotes
        '
        Me.ActivityNotes.HeaderText = "Activity Notes"
        Me.ActivityNotes.Name = "ActivityNotes"
        Me.ActivityNotes.Width = 600
        '
        'ActivityID
        '
        Me.ActivityID.HeaderText = "ActivityID"
        Me.ActivityID.Name = "ActivityID"
        Me.ActivityID.Visible = False
        '
        'picLogo
        '
        Me.picLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picLogo.Image = My.Resources.Resources.GALSARENLogo
        Me.picLogo.Location = New System.Drawing.Point(590, 321)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(200, 72)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLogo.TabIndex = 20
        Me.picLogo.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 294)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(372, 99)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Activity Log"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(6, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(360, 83)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Activity log assists with documenting the process for creating or modifying a cou" &
    "rse or workshop.  Records could document the entire creation process or simply a" &
    "ctions taken by related committees."
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoSize = True
        Me.btnClose.Location = New System.Drawing.Point(756, 291)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(33, 13)
        Me.btnClose.TabIndex = 31
        Me.btnClose.TabStop = True
        Me.btnClose.Text = "Close"
        '
        'frmActivityLog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(802, 405)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnModify)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.dgvActivities)
        Me.Controls.Add(Me.picLogo)
        Me.MinimumSize = New System.Drawing.Size(818, 444)
        Me.Name = "frmActivityLog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Activity Log"
        CType(Me.dgvActivities, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As Label
    Friend WithEvents btnModify As LinkLabel
    Friend WithEvents btnRemove As LinkLabel
    Friend WithEvents btnAdd As LinkLabel
    Friend WithEvents dgvActivities As DataGridView
    Friend WithEvents ActivityDate As DataGridViewTextBoxColumn
    Friend WithEvents ActivityName As DataGridViewTextBoxColumn
    Friend WithEvents ActivityNotes As DataGridViewTextBoxColumn
    Friend WithEvents ActivityID As DataGridViewTextBoxColumn
    Friend WithEvents picLogo As PictureBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label5 As Label
    Friend WithEvents btnClose As LinkLabel
End Class
