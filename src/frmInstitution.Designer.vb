<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInstitution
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
        Me.pnlInstitution = New System.Windows.Forms.Panel()
        Me.txtInstitutionName = New System.Windows.Forms.TextBox()
        Me.txtStreetAddress = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.txtZipCode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.LinkLabel()
        Me.btnCancel = New System.Windows.Forms.LinkLabel()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.pnlInstitution.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlInstitution
        '
        Me.pnlInstitution.Location = New System.Drawing.Point(12, 12)
        Me.pnlInstitution.Name = "pnlInstitution"
        Me.pnlInstitution.Size = New System.Drawing.Size(373, 168)
        Me.pnlInstitution.TabIndex = 17
        Me.pnlInstitution.Controls.Add(Me.btnCancel)
        Me.pnlInstitution.Controls.Add(Me.btnSave)
        Me.pnlInstitution.Controls.Add(Me.Label5)
        Me.pnlInstitution.Controls.Add(Me.Label4)
        Me.pnlInstitution.Controls.Add(Me.Label3)
        Me.pnlInstitution.Controls.Add(Me.Label2)
        Me.pnlInstitution.Controls.Add(Me.Label1)
        Me.pnlInstitution.Controls.Add(Me.txtZipCode)
        Me.pnlInstitution.Controls.Add(Me.txtState)
        Me.pnlInstitution.Controls.Add(Me.txtCity)
        Me.pnlInstitution.Controls.Add(Me.txtStreetAddress)
        Me.pnlInstitution.Controls.Add(Me.txtInstitutionName)
        '
        'txtInstitutionName
        '
        Me.txtInstitutionName.Location = New System.Drawing.Point(89, 12)
        Me.txtInstitutionName.Name = "txtInstitutionName"
        Me.txtInstitutionName.Size = New System.Drawing.Size(266, 20)
        Me.txtInstitutionName.TabIndex = 0
        '
        'txtStreetAddress
        '
        Me.txtStreetAddress.Location = New System.Drawing.Point(89, 38)
        Me.txtStreetAddress.Name = "txtStreetAddress"
        Me.txtStreetAddress.Size = New System.Drawing.Size(266, 20)
        Me.txtStreetAddress.TabIndex = 1
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(89, 64)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(266, 20)
        Me.txtCity.TabIndex = 2
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(89, 90)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(266, 20)
        Me.txtState.TabIndex = 3
        '
        'txtZipCode
        '
        Me.txtZipCode.Location = New System.Drawing.Point(89, 116)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(266, 20)
        Me.txtZipCode.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Name:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Street Address:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "City:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "State:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 119)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 13)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Zip Code:"
        '
        'btnSave
        '
        Me.btnSave.AutoSize = True
        Me.btnSave.Location = New System.Drawing.Point(275, 146)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(42, 13)
        Me.btnSave.TabIndex = 5
        Me.btnSave.TabStop = True
        Me.btnSave.Text = "Update"
        '
        'btnCancel
        '
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Location = New System.Drawing.Point(322, 146)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(33, 13)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.TabStop = True
        Me.btnCancel.Text = "Close"
        '
        'picLogo
        '
        Me.picLogo.Image = My.Resources.Resources.GALSARENLogo
        Me.picLogo.Location = New System.Drawing.Point(204, 182)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(200, 72)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLogo.TabIndex = 41
        Me.picLogo.TabStop = False
        '
        'frmInstitution
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.AcceptButton = Me.btnSave
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(416, 266)
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.pnlInstitution)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(432, 305)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(432, 305)
        Me.Name = "frmInstitution"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Institution Information"
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInstitution.ResumeLayout(False)
        Me.pnlInstitution.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlInstitution As System.Windows.Forms.Panel
    Friend WithEvents txtInstitutionName As System.Windows.Forms.TextBox
    Friend WithEvents txtStreetAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents txtZipCode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.LinkLabel
    Friend WithEvents btnCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
End Class

