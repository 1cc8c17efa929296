''' <summary>
''' Edits an existing entry of the shared ExternalStandards array, or creates a new one, through a
''' name and description dialog. LoadGroup must be called first to choose the index (-1 for a new
''' group) and fill the text boxes. Text edits raise a changed flag that the cancel link checks
''' before closing. Saving rejects an empty or duplicate name, appends an element with a fresh
''' GroupID when creating, writes both fields, calls SaveData and closes.
''' </summary>
Public Class frmExternalGroupModify
    Dim bolChanged As Boolean = False
    ''' <summary>
    ''' Index into ExternalStandards, or -1 while the group is not yet stored.
    ''' </summary>
    Dim GroupNumber As Integer = -1

    Public Sub LoadGroup(GroupID As Integer)
        GroupNumber = GroupID
        If GroupID > -1 Then
            With ExternalStandards(GroupID)
                txtName.Text = .ExternalGroup
                txtDetail.Text = .ExternalGroupDescription
            End With
        Else
            txtName.Clear()
            txtDetail.Clear()
        End If
        ' Reset here because filling the text boxes above raises TextChanged, which sets the flag.
        bolChanged = False
    End Sub

    Private Sub FormValueChange(sender As Object, e As EventArgs) Handles txtName.TextChanged, txtDetail.TextChanged
        bolChanged = True
    End Sub

    Private Sub btnCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        If bolChanged Then
            If MessageBox.Show("You have made changes to this information, are you sure you want to exit without saving?", "Save?", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    Private Sub btnSave_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnSave.LinkClicked
        If txtName.Text = "" Then
            MessageBox.Show("Please enter a group name", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtName.Focus()
        ElseIf ValidateExists(GroupNumber) Then
            MessageBox.Show("A group with this name already exists", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtName.Focus()
            txtName.SelectAll()
        Else
            If GroupNumber = -1 Then
                Dim NewID As Long = CreateNewID()
                ' Grows the array by exactly one element, so the new slot's index is the old
                ' Length.
                ReDim Preserve ExternalStandards(ExternalStandards.Length)
                GroupNumber = ExternalStandards.Length - 1
                ExternalStandards(GroupNumber).GroupID = NewID
            End If
            With ExternalStandards(GroupNumber)
                .ExternalGroup = txtName.Text
                .ExternalGroupDescription = txtDetail.Text
            End With
            SaveData()
            Me.Close()
        End If
    End Sub

    Public Function ValidateExists(GroupNumber As Long) As Boolean
        For a = 0 To ExternalStandards.Length - 1
            ' Skipping the group's own index lets it be saved under its unchanged name; with -1,
            ' every entry is checked.
            If ExternalStandards(a).ExternalGroup = txtName.Text And a <> GroupNumber Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Returns one more than the largest GroupID, or 1 when the array is empty; for IDs 3, 7 and 5
    ''' it returns 8.
    ''' </summary>
    Public Function CreateNewID() As Long
        Dim FindID As Long = 1
        For a = 0 To ExternalStandards.Length - 1
            If ExternalStandards(a).GroupID >= FindID Then
                FindID = ExternalStandards(a).GroupID + 1
            End If
        Next
        Return FindID
    End Function

    Private Sub frmExternalGroupModify_Load(sender As Object, e As EventArgs) Handles Me.Load
        picLogo.Visible = Logo
        Me.TopMost = True
    End Sub

    Private Sub btnClose_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Me.Close()
    End Sub
End Class
