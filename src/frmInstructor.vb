''' <summary>
''' Edits the shared Instructor record's name, telephone, fax and email in four text boxes. Loading
''' copies the record in and clears the unsaved-changes flag, which any text edit sets again; Cancel
''' asks for confirmation only while it is set, and Save needs a name before copying the fields back
''' and calling SaveData.
''' </summary>
Public Class frmInstructor
    'Form closing vars
    Private bolChanged As Boolean = False


    Private Sub FormValueChange(sender As Object, e As EventArgs) Handles txtName.TextChanged, txtTelephone.TextChanged, txtFax.TextChanged, txtEmail.TextChanged
        bolChanged = True
    End Sub

    Private Sub LoadInstructorInformation()
        With Instructor
            txtName.Text = .Name
            txtTelephone.Text = .Telephone
            txtFax.Text = .Fax
            txtEmail.Text = .Email
        End With
        ' Reset after filling because setting each Text fires FormValueChange, which would
        ' otherwise mark freshly loaded data as changed.
        bolChanged = False
    End Sub

    Private Sub frmInstructor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        picLogo.Visible = mdlSettings.Logo
        LoadInstructorInformation()
        TopMost = True
    End Sub
    'Handles the closing of the form
    Private Sub btnCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        If bolChanged Then
            ' Answering No leaves the form open with the edits kept.
            If MessageBox.Show("You have made changes to this information, are you sure you want to exit without saving?", "Save?", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Close()
            End If
        Else
            Close()
        End If
    End Sub

    Private Sub btnSave_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnSave.LinkClicked
        ' Only an empty name blocks saving; the other fields may be blank.
        If txtName.Text = "" Then
            MessageBox.Show("Please enter an instructor name", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtName.Focus()
        Else
            With Instructor
                .Name = txtName.Text
                .Telephone = txtTelephone.Text
                .Fax = txtFax.Text
                .Email = txtEmail.Text
                SaveData()
                Close()
            End With
        End If
    End Sub

    Private Sub frmInstructor_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' Centres the panel horizontally: form width 600 and panel width 200 give Left = 300 - 100
        ' = 200.
        pnlInstructor.Left = ((Width / 2) - (pnlInstructor.Width / 2))
    End Sub
End Class
