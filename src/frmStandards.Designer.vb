<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStandards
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
        Me.lblLevel1 = New System.Windows.Forms.Label()
        Me.lstLevel1 = New System.Windows.Forms.ListBox()
        Me.btnAddLevel1 = New System.Windows.Forms.LinkLabel()
        Me.btnRemoveLevel1 = New System.Windows.Forms.LinkLabel()
        Me.lblLevel2 = New System.Windows.Forms.Label()
        Me.lstLevel2 = New System.Windows.Forms.ListBox()
        Me.btnAddLevel2 = New System.Windows.Forms.LinkLabel()
        Me.btnRemoveLevel2 = New System.Windows.Forms.LinkLabel()
        Me.lblLevel3 = New System.Windows.Forms.Label()
        Me.lstLevel3 = New System.Windows.Forms.ListBox()
        Me.btnAddLevel3 = New System.Windows.Forms.LinkLabel()
        Me.btnRemoveLevel3 = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.LinkLabel()
        Me.btnClose = New System.Windows.Forms.LinkLabel()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblLevel1
        '
        Me.lblLevel1.AutoSize = True
        Me.lblLevel1.Location = New System.Drawing.Point(12, 9)
        Me.lblLevel1.Name = "lblLevel1"
        Me.lblLevel1.Size = New System.Drawing.Size(50, 13)
        Me.lblLevel1.TabIndex = 0
        Me.lblLevel1.Text = "Level 1:"
        '
        'lstLevel1
        '
        Me.lstLevel1.FormattingEnabled = True
        Me.lstLevel1.Location = New System.Drawing.Point(12, 25)
        Me.lstLevel1.Name = "lstLevel1"
        Me.lstLevel1.Size = New System.Drawing.Size(252, 212)
        Me.lstLevel1.TabIndex = 1
        '
        'btnAddLevel1
        '
        Me.btnAddLevel1.AutoSize = True
        Me.btnAddLevel1.Location = New System.Drawing.Point(12, 240)
        Me.btnAddLevel1.Name = "btnAddLevel1"
        Me.btnAddLevel1.Size = New System.Drawing.Size(26, 13)
        Me.btnAddLevel1.TabIndex = 2
        Me.btnAddLevel1.TabStop = True
        Me.btnAddLevel1.Text = "Add"
        '
        'btnRemoveLevel1
        '
        Me.btnRemoveLevel1.AutoSize = True
        Me.btnRemoveLevel1.Location = New System.Drawing.Point(44, 240)
        Me.btnRemoveLevel1.Name = "btnRemoveLevel1"
        Me.btnRemoveLevel1.Size = New System.Drawing.Size(47, 13)
        Me.btnRemoveLevel1.TabIndex = 3
        Me.btnRemoveLevel1.TabStop = True
        Me.btnRemoveLevel1.Text = "Remove"
        '
        'lblLevel2
        '
        Me.lblLevel2.AutoSize = True
        Me.lblLevel2.Location = New System.Drawing.Point(275, 9)
        Me.lblLevel2.Name = "lblLevel2"
        Me.lblLevel2.Size = New System.Drawing.Size(50, 13)
        Me.lblLevel2.TabIndex = 4
        Me.lblLevel2.Text = "Level 2:"
        '
        'lstLevel2
        '
        Me.lstLevel2.FormattingEnabled = True
        Me.lstLevel2.Location = New System.Drawing.Point(275, 25)
        Me.lstLevel2.Name = "lstLevel2"
        Me.lstLevel2.Size = New System.Drawing.Size(252, 212)
        Me.lstLevel2.TabIndex = 5
        '
        'btnAddLevel2
        '
        Me.btnAddLevel2.AutoSize = True
        Me.btnAddLevel2.Location = New System.Drawing.Point(275, 240)
        Me.btnAddLevel2.Name = "btnAddLevel2"
        Me.btnAddLevel2.Size = New System.Drawing.Size(26, 13)
        Me.btnAddLevel2.TabIndex = 6
        Me.btnAddLevel2.TabStop = True
        Me.btnAddLevel2.Text = "Add"
        '
        'btnRemoveLevel2
        '
        Me.btnRemoveLevel2.AutoSize = True
        Me.btnRemoveLevel2.Location = New System.Drawing.Point(307, 240)
        Me.btnRemoveLevel2.Name = "btnRemoveLevel2"
        Me.btnRemoveLevel2.Size = New System.Drawing.Size(47, 13)
        Me.btnRemoveLevel2.TabIndex = 7
        Me.btnRemoveLevel2.TabStop = True
        Me.btnRemoveLevel2.Text = "Remove"
        '
        'lblLevel3
        '
        Me.lblLevel3.AutoSize = True
        Me.lblLevel3.Location = New System.Drawing.Point(538, 9)
        Me.lblLevel3.Name = "lblLevel3"
        Me.lblLevel3.Size = New System.Drawing.Size(50, 13)
        Me.lblLevel3.TabIndex = 8
        Me.lblLevel3.Text = "Level 3:"
        '
        'lstLevel3
        '
        Me.lstLevel3.FormattingEnabled = True
        Me.lstLevel3.Location = New System.Drawing.Point(538, 25)
        Me.lstLevel3.Name = "lstLevel3"
        Me.lstLevel3.Size = New System.Drawing.Size(252, 212)
        Me.lstLevel3.TabIndex = 9
        '
        'btnAddLevel3
        '
        Me.btnAddLevel3.AutoSize = True
        Me.btnAddLevel3.Location = New System.Drawing.Point(538, 240)
        Me.btnAddLevel3.Name = "btnAddLevel3"
        Me.btnAddLevel3.Size = New System.Drawing.Size(26, 13)
        Me.btnAddLevel3.TabIndex = 10
        Me.btnAddLevel3.TabStop = True
        Me.btnAddLevel3.Text = "Add"
        '
        'btnRemoveLevel3
        '
        Me.btnRemoveLevel3.AutoSize = True
        Me.btnRemoveLevel3.Location = New System.Drawing.Point(570, 240)
        Me.btnRemoveLevel3.Name = "btnRemoveLevel3"
        Me.btnRemoveLevel3.Size = New System.Drawing.Size(47, 13)
        Me.btnRemoveLevel3.TabIndex = 11
        Me.btnRemoveLevel3.TabStop = True
        Me.btnRemoveLevel3.Text = "Remove"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 270)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Name:"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(60, 267)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(730, 20)
        Me.txtName.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 296)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Notes:"
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(60, 293)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(730, 80)
        Me.txtNotes.TabIndex = 15
        '
        'btnSave
        '
        Me.btnSave.AutoSize = True
        Me.btnSave.Location = New System.Drawing.Point(706, 380)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(42, 13)
        Me.btnSave.TabIndex = 16
        Me.btnSave.TabStop = True
        Me.btnSave.Text = "Update"
        '
        'btnClose
        '
        Me.btnClose.AutoSize = True
        Me.btnClose.Location = New System.Drawing.Point(757, 380)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(33, 13)
        Me.btnClose.TabIndex = 17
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
        Me.picLogo.TabIndex = 18
        Me.picLogo.TabStop = False
        '
        'frmStandards
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(802, 484)
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnRemoveLevel3)
        Me.Controls.Add(Me.btnAddLevel3)
        Me.Controls.Add(Me.lstLevel3)
        Me.Controls.Add(Me.lblLevel3)
        Me.Controls.Add(Me.btnRemoveLevel2)
        Me.Controls.Add(Me.btnAddLevel2)
        Me.Controls.Add(Me.lstLevel2)
        Me.Controls.Add(Me.lblLevel2)
        Me.Controls.Add(Me.btnRemoveLevel1)
        Me.Controls.Add(Me.btnAddLevel1)
        Me.Controls.Add(Me.lstLevel1)
        Me.Controls.Add(Me.lblLevel1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(818, 523)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(818, 523)
        Me.Name = "frmStandards"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Course Competencies, Learning Objectives, and Performance Standards"
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblLevel1 As System.Windows.Forms.Label
    Friend WithEvents lstLevel1 As System.Windows.Forms.ListBox
    Friend WithEvents btnAddLevel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnRemoveLevel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblLevel2 As System.Windows.Forms.Label
    Friend WithEvents lstLevel2 As System.Windows.Forms.ListBox
    Friend WithEvents btnAddLevel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnRemoveLevel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblLevel3 As System.Windows.Forms.Label
    Friend WithEvents lstLevel3 As System.Windows.Forms.ListBox
    Friend WithEvents btnAddLevel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnRemoveLevel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.LinkLabel
    Friend WithEvents btnClose As System.Windows.Forms.LinkLabel
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
End Class

