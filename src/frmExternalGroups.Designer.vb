<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExternalGroups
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
        Me.lstGroups = New System.Windows.Forms.ListBox()
        Me.btnAddGroup = New System.Windows.Forms.LinkLabel()
        Me.btnModifyGroup = New System.Windows.Forms.LinkLabel()
        Me.btnRemoveGroup = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgvStandards = New System.Windows.Forms.DataGridView()
        Me.btnAddStandard = New System.Windows.Forms.LinkLabel()
        Me.btnModifyStandard = New System.Windows.Forms.LinkLabel()
        Me.btnRemoveStandard = New System.Windows.Forms.LinkLabel()
        Me.btnClose = New System.Windows.Forms.LinkLabel()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.StandardName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StandardDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StandardInclude = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.StandardID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvStandards, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "External Groups:"
        '
        'lstGroups
        '
        Me.lstGroups.FormattingEnabled = True
        Me.lstGroups.Location = New System.Drawing.Point(12, 25)
        Me.lstGroups.Name = "lstGroups"
        Me.lstGroups.Size = New System.Drawing.Size(250, 264)
        Me.lstGroups.TabIndex = 1
        '
        'btnAddGroup
        '
        Me.btnAddGroup.AutoSize = True
        Me.btnAddGroup.Location = New System.Drawing.Point(12, 291)
        Me.btnAddGroup.Name = "btnAddGroup"
        Me.btnAddGroup.Size = New System.Drawing.Size(26, 13)
        Me.btnAddGroup.TabIndex = 2
        Me.btnAddGroup.TabStop = True
        Me.btnAddGroup.Text = "Add"
        '
        'btnModifyGroup
        '
        Me.btnModifyGroup.AutoSize = True
        Me.btnModifyGroup.Location = New System.Drawing.Point(44, 291)
        Me.btnModifyGroup.Name = "btnModifyGroup"
        Me.btnModifyGroup.Size = New System.Drawing.Size(38, 13)
        Me.btnModifyGroup.TabIndex = 3
        Me.btnModifyGroup.TabStop = True
        Me.btnModifyGroup.Text = "Modify"
        '
        'btnRemoveGroup
        '
        Me.btnRemoveGroup.AutoSize = True
        Me.btnRemoveGroup.Location = New System.Drawing.Point(88, 291)
        Me.btnRemoveGroup.Name = "btnRemoveGroup"
        Me.btnRemoveGroup.Size = New System.Drawing.Size(47, 13)
        Me.btnRemoveGroup.TabIndex = 4
        Me.btnRemoveGroup.TabStop = True
        Me.btnRemoveGroup.Text = "Remove"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(275, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Standards:"
        '
        'dgvStandards
        '
        Me.dgvStandards.AllowUserToAddRows = False
        Me.dgvStandards.AllowUserToDeleteRows = False
        Me.dgvStandards.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvStandards.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvStandards.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StandardName, Me.StandardDescription, Me.StandardInclude, Me.StandardID})
        Me.dgvStandards.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvStandards.Location = New System.Drawing.Point(275, 25)
        Me.dgvStandards.MultiSelect = False
        Me.dgvStandards.Name = "dgvStandards"
        Me.dgvStandards.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvStandards.Size = New System.Drawing.Size(515, 263)
        Me.dgvStandards.TabIndex = 6
        '
        'btnAddStandard
        '
        Me.btnAddStandard.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddStandard.AutoSize = True
        Me.btnAddStandard.Location = New System.Drawing.Point(594, 291)
        Me.btnAddStandard.Name = "btnAddStandard"
        Me.btnAddStandard.Size = New System.Drawing.Size(26, 13)
        Me.btnAddStandard.TabIndex = 7
        Me.btnAddStandard.TabStop = True
        Me.btnAddStandard.Text = "Add"
        '
        'btnModifyStandard
        '
        Me.btnModifyStandard.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnModifyStandard.AutoSize = True
        Me.btnModifyStandard.Location = New System.Drawing.Point(637, 291)
        Me.btnModifyStandard.Name = "btnModifyStandard"
        Me.btnModifyStandard.Size = New System.Drawing.Size(38, 13)
        Me.btnModifyStandard.TabIndex = 8
        Me.btnModifyStandard.TabStop = True
        Me.btnModifyStandard.Text = "Modify"
        '
        'btnRemoveStandard
        '
        Me.btnRemoveStandard.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveStandard.AutoSize = True
        Me.btnRemoveStandard.Location = New System.Drawing.Point(692, 291)
        Me.btnRemoveStandard.Name = "btnRemoveStandard"
        Me.btnRemoveStandard.Size = New System.Drawing.Size(47, 13)
        Me.btnRemoveStandard.TabIndex = 9
        Me.btnRemoveStandard.TabStop = True
        Me.btnRemoveStandard.Text = "Remove"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoSize = True
        Me.btnClose.Location = New System.Drawing.Point(756, 291)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(33, 13)
        Me.btnClose.TabIndex = 10
        Me.btnClose.TabStop = True
        Me.btnClose.Text = "Close"
        '
        'picLogo
        '
        Me.picLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picLogo.Image = My.Resources.Resources.GALSARENLogo
        Me.picLogo.Location = New System.Drawing.Point(590, 321)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(200, 72)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLogo.TabIndex = 11
        Me.picLogo.TabStop = False
        '
        'StandardName
        '
        Me.StandardName.HeaderText = "Standard"
        Me.StandardName.Name = "StandardName"
        Me.StandardName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.StandardName.Width = 150
        '
        'StandardDescription
        '
        Me.StandardDescription.HeaderText = "Description"
        Me.StandardDescription.Name = "StandardDescription"
        Me.StandardDescription.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.StandardDescription.Width = 300
        '
        'StandardInclude
        '
        Me.StandardInclude.HeaderText = "Include"
        Me.StandardInclude.Name = "StandardInclude"
        Me.StandardInclude.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.StandardInclude.Width = 60
        '
        'StandardID
        '
        Me.StandardID.HeaderText = "StandardID"
        Me.StandardID.Name = "StandardID"
        Me.StandardID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.StandardID.Visible = False
        '
        'frmExternalGroups
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(802, 405)
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnRemoveStandard)
        Me.Controls.Add(Me.btnModifyStandard)
        Me.Controls.Add(Me.btnAddStandard)
        Me.Controls.Add(Me.dgvStandards)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnRemoveGroup)
        Me.Controls.Add(Me.btnModifyGroup)
        Me.Controls.Add(Me.btnAddGroup)
        Me.Controls.Add(Me.lstGroups)
        Me.Controls.Add(Me.Label1)
        Me.MinimumSize = New System.Drawing.Size(818, 444)
        Me.Name = "frmExternalGroups"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "External Groups"
        CType(Me.dgvStandards, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstGroups As System.Windows.Forms.ListBox
    Friend WithEvents btnAddGroup As System.Windows.Forms.LinkLabel
    Friend WithEvents btnModifyGroup As System.Windows.Forms.LinkLabel
    Friend WithEvents btnRemoveGroup As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgvStandards As System.Windows.Forms.DataGridView
    Friend WithEvents btnAddStandard As System.Windows.Forms.LinkLabel
    Friend WithEvents btnModifyStandard As System.Windows.Forms.LinkLabel
    Friend WithEvents btnRemoveStandard As System.Windows.Forms.LinkLabel
    Friend WithEvents btnClose As System.Windows.Forms.LinkLabel
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents StandardName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StandardDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StandardInclude As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents StandardID As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

