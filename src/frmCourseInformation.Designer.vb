<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCourseInformation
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
        Me.pnlCourse = New System.Windows.Forms.Panel()
        Me.txtCourseName = New System.Windows.Forms.TextBox()
        Me.txtCourseNumber = New System.Windows.Forms.TextBox()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.nudCreditHours = New System.Windows.Forms.NumericUpDown()
        Me.nudContactHours = New System.Windows.Forms.NumericUpDown()
        Me.txtPreRequisite = New System.Windows.Forms.TextBox()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.LinkLabel()
        Me.btnCancel = New System.Windows.Forms.LinkLabel()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.pnlCourse.SuspendLayout()
        CType(Me.nudCreditHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudContactHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlCourse
        '
        Me.pnlCourse.Location = New System.Drawing.Point(12, 12)
        Me.pnlCourse.Name = "pnlCourse"
        Me.pnlCourse.Size = New System.Drawing.Size(470, 300)
        Me.pnlCourse.TabIndex = 30
        Me.pnlCourse.Controls.Add(Me.btnCancel)
        Me.pnlCourse.Controls.Add(Me.btnSave)
        Me.pnlCourse.Controls.Add(Me.Label7)
        Me.pnlCourse.Controls.Add(Me.Label6)
        Me.pnlCourse.Controls.Add(Me.Label5)
        Me.pnlCourse.Controls.Add(Me.Label4)
        Me.pnlCourse.Controls.Add(Me.Label3)
        Me.pnlCourse.Controls.Add(Me.Label2)
        Me.pnlCourse.Controls.Add(Me.Label1)
        Me.pnlCourse.Controls.Add(Me.txtNotes)
        Me.pnlCourse.Controls.Add(Me.txtPreRequisite)
        Me.pnlCourse.Controls.Add(Me.nudContactHours)
        Me.pnlCourse.Controls.Add(Me.nudCreditHours)
        Me.pnlCourse.Controls.Add(Me.txtDescription)
        Me.pnlCourse.Controls.Add(Me.txtCourseNumber)
        Me.pnlCourse.Controls.Add(Me.txtCourseName)
        '
        'txtCourseName
        '
        Me.txtCourseName.Location = New System.Drawing.Point(105, 12)
        Me.txtCourseName.Name = "txtCourseName"
        Me.txtCourseName.Size = New System.Drawing.Size(350, 20)
        Me.txtCourseName.TabIndex = 0
        '
        'txtCourseNumber
        '
        Me.txtCourseNumber.Location = New System.Drawing.Point(105, 38)
        Me.txtCourseNumber.Name = "txtCourseNumber"
        Me.txtCourseNumber.Size = New System.Drawing.Size(350, 20)
        Me.txtCourseNumber.TabIndex = 1
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(105, 64)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(350, 60)
        Me.txtDescription.TabIndex = 2
        '
        'nudCreditHours
        '
        Me.nudCreditHours.DecimalPlaces = 1
        Me.nudCreditHours.Location = New System.Drawing.Point(105, 130)
        Me.nudCreditHours.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudCreditHours.Name = "nudCreditHours"
        Me.nudCreditHours.Size = New System.Drawing.Size(80, 20)
        Me.nudCreditHours.TabIndex = 3
        '
        'nudContactHours
        '
        Me.nudContactHours.DecimalPlaces = 1
        Me.nudContactHours.Location = New System.Drawing.Point(105, 156)
        Me.nudContactHours.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudContactHours.Name = "nudContactHours"
        Me.nudContactHours.Size = New System.Drawing.Size(80, 20)
        Me.nudContactHours.TabIndex = 4
        '
        'txtPreRequisite
        '
        Me.txtPreRequisite.Location = New System.Drawing.Point(105, 182)
        Me.txtPreRequisite.Name = "txtPreRequisite"
        Me.txtPreRequisite.Size = New System.Drawing.Size(350, 20)
        Me.txtPreRequisite.TabIndex = 5
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(105, 208)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(350, 60)
        Me.txtNotes.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Course Name:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Course Number:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Description:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 133)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Credit Hours:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 159)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 13)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Contact Hours:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 185)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Prerequisite:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 211)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 13)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Notes:"
        '
        'btnSave
        '
        Me.btnSave.AutoSize = True
        Me.btnSave.Location = New System.Drawing.Point(375, 278)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(42, 13)
        Me.btnSave.TabIndex = 7
        Me.btnSave.TabStop = True
        Me.btnSave.Text = "Update"
        '
        'btnCancel
        '
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Location = New System.Drawing.Point(422, 278)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(33, 13)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.TabStop = True
        Me.btnCancel.Text = "Close"
        '
        'picLogo
        '
        Me.picLogo.Image = My.Resources.Resources.GALSARENLogo
        Me.picLogo.Location = New System.Drawing.Point(282, 314)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(200, 72)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLogo.TabIndex = 31
        Me.picLogo.TabStop = False
        '
        'frmCourseInformation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(494, 398)
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.pnlCourse)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(510, 437)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(510, 437)
        Me.Name = "frmCourseInformation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Course Information"
        CType(Me.nudCreditHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudContactHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCourse.ResumeLayout(False)
        Me.pnlCourse.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlCourse As System.Windows.Forms.Panel
    Friend WithEvents txtCourseName As System.Windows.Forms.TextBox
    Friend WithEvents txtCourseNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents nudCreditHours As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudContactHours As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtPreRequisite As System.Windows.Forms.TextBox
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.LinkLabel
    Friend WithEvents btnCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
End Class

