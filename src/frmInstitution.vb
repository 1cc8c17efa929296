''' <summary>
''' Edits the shared Institution record in the same way as the course form. Load fills the five
''' boxes and clears the change flag that their TextChanged events set, and Cancel confirms only
''' when that flag is set. Save requires an institution name before copying the boxes back, calling
''' SaveData and closing.
''' </summary>
Public Class frmInstitution
    'Form closing vars
    Private bolChanged As Boolean = False

    Private Sub FormValueChange(sender As Object, e As EventArgs) Handles txtInstitutionName.TextChanged, txtStreetAddress.TextChanged, txtCity.TextChanged, txtState.TextChanged, txtZipCode.TextChanged
        bolChanged = True
    End Sub

    Private Sub LoadInstitutionInformation()
        With Institution
            txtInstitutionName.Text = .InstitutionName
            txtStreetAddress.Text = .StreetAddress
            txtCity.Text = .City
            txtState.Text = .State
            txtZipCode.Text = .ZipCode
        End With
        ' Filling the boxes raises TextChanged, so the flag is cleared afterwards.
        bolChanged = False
    End Sub

    Private Sub frmInstitution_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        picLogo.Visible = mdlSettings.Logo
        LoadInstitutionInformation()
        TopMost = True
    End Sub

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
        ' An empty name saves nothing and returns focus to the name box; the other fields may stay
        ' empty.
        If txtInstitutionName.Text = "" Then
            MessageBox.Show("Please enter an institution name", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtInstitutionName.Focus()
        Else
            With Institution
                .InstitutionName = txtInstitutionName.Text
                .StreetAddress = txtStreetAddress.Text
                .City = txtCity.Text
                .State = txtState.Text
                .ZipCode = txtZipCode.Text
            End With
            ' SaveData is called only after all five fields are copied, and the form closes
            ' without the change prompt.
            SaveData()
            Close()
        End If
    End Sub
End Class
