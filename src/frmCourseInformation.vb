''' <summary>
''' Edits the fields of the shared Course record. Load copies the record into the controls and then
''' clears the change flag that each control's change event sets, so the flag reflects only the
''' user's edits. Cancel asks for confirmation only when that flag is set. Save refuses an empty
''' course name; otherwise it copies all seven controls back into Course, calls SaveData and closes.
''' </summary>
Public Class frmCourseInformation
    'Form closing vars
    Private bolChanged As Boolean = False

    Private Sub FormValueChange(sender As Object, e As EventArgs) Handles txtCourseName.TextChanged, txtCourseNumber.TextChanged, txtDescription.TextChanged, nudCreditHours.ValueChanged, nudContactHours.ValueChanged, txtPreRequisite.TextChanged, txtNotes.TextChanged
        bolChanged = True
    End Sub

    Private Sub LoadCourseInformation()
        With Course
            txtCourseName.Text = .CourseName
            txtCourseNumber.Text = .CourseNumber
            txtDescription.Text = .Description
            ' Setting a NumericUpDown Value outside its Minimum and Maximum throws, so the stored
            ' hours must fit each control's range.
            nudCreditHours.Value = .CreditHours
            nudContactHours.Value = .ContactHours
            txtPreRequisite.Text = .PreRequisite
            txtNotes.Text = .Notes
        End With
        ' Filling the controls raises their change events, so the flag is cleared afterwards.
        bolChanged = False
    End Sub

    Private Sub frmCourseInformation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        picLogo.Visible = mdlSettings.Logo
        LoadCourseInformation()
        TopMost = True
    End Sub

    Private Sub btnCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        If bolChanged Then
            ' Answering No keeps the form open with its edits.
            If MessageBox.Show("You have made changes to this information, are you sure you want to exit without saving?", "Save?", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Close()
            End If
        Else
            Close()
        End If
    End Sub

    Private Sub btnSave_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnSave.LinkClicked
        ' With an empty name nothing is copied to Course and the form stays open.
        If txtCourseName.Text = "" Then
            MessageBox.Show("Please enter a course name", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCourseName.Focus()
        Else
            With Course
                .CourseName = txtCourseName.Text
                .CourseNumber = txtCourseNumber.Text
                .Description = txtDescription.Text
                .CreditHours = nudCreditHours.Value
                .ContactHours = nudContactHours.Value
                .PreRequisite = txtPreRequisite.Text
                .Notes = txtNotes.Text
            End With
            ' SaveData runs only after every field has been copied back, and the form then closes
            ' without the change prompt.
            SaveData()
            Close()
        End If
    End Sub
End Class
