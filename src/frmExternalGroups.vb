''' <summary>
''' Maintains the shared ExternalStandards array as a list of groups and, for the selected group, a
''' grid of its standards. Adding and editing happen in the modal frmExternalGroupModify and
''' frmExternalStandardModify forms, which are told which group or standard to work on before
''' ShowDialog. Afterwards this form rebuilds its list or grid from the array and reselects the
''' item. Removals shift the later elements down, shrink the array and call SaveData, and the
''' selected group is kept in LastViewedExternalStandard so the form reopens on it.
''' </summary>
Public Class frmExternalGroups

    Private Sub frmExternalGroups_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        picLogo.Visible = mdlSettings.Logo
        LoadGroups()
        ' A remembered index that is -1 or no longer in range leaves no group selected, and the
        ' grid is cleared instead.
        SelectGroup(LastViewedExternalStandard)
        TopMost = True
    End Sub

#Region "Groups"
    ''' <summary>
    ''' The list index is the group's index in ExternalStandards.
    ''' </summary>
    Private Sub LoadGroups()
        lstGroups.Items.Clear()
        For i = 0 To ExternalStandards.Length - 1
            lstGroups.Items.Add(ExternalStandards(i).ExternalGroup)
        Next i
    End Sub

    Private Sub SelectGroup(GroupIndex As Integer)
        ' Setting SelectedIndex raises SelectedIndexChanged, which loads the grid; the Else branch
        ' does that itself because no event fires.
        If GroupIndex > -1 AndAlso GroupIndex < lstGroups.Items.Count Then
            lstGroups.SelectedIndex = GroupIndex
        Else
            LoadStandards()
        End If
    End Sub

    Private Sub lstGroups_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstGroups.SelectedIndexChanged
        LastViewedExternalStandard = lstGroups.SelectedIndex
        LoadStandards()
    End Sub

    Private Sub btnAddGroup_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnAddGroup.LinkClicked
        Dim PreviousTotal As Integer = ExternalStandards.Length
        ' -1 is passed here, where no existing group is being edited, whereas ModifyGroup passes
        ' the selected index.
        frmExternalGroupModify.LoadGroup(-1)
        frmExternalGroupModify.ShowDialog()
        ' A new group is appended at the end, so its index equals the old length.
        If ExternalStandards.Length > PreviousTotal Then
            LoadGroups()
            SelectGroup(PreviousTotal)
        End If
        ' Disposing the default instance makes the next use of frmExternalGroupModify create a
        ' fresh form.
        frmExternalGroupModify.Dispose()
    End Sub

    Private Sub ModifyGroup(sender As Object, e As EventArgs) Handles btnModifyGroup.LinkClicked, lstGroups.DoubleClick
        Dim GroupIndex As Integer = lstGroups.SelectedIndex
        If GroupIndex > -1 Then
            frmExternalGroupModify.LoadGroup(GroupIndex)
            frmExternalGroupModify.ShowDialog()
            ' The list is rebuilt because the dialog may have renamed the group; reselecting the
            ' same index reloads its standards.
            LoadGroups()
            SelectGroup(GroupIndex)
            frmExternalGroupModify.Dispose()
        End If
    End Sub

    Private Sub btnRemoveGroup_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnRemoveGroup.LinkClicked
        Dim GroupIndex As Integer = lstGroups.SelectedIndex
        If GroupIndex > -1 Then
            If MessageBox.Show("Are you sure you want to delete this group?", "Delete?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Example with groups A, B and C when B is removed: C moves to index 1, then ReDim
                ' keeps indexes 0 to 1. With one group the loop is skipped and the array becomes
                ' empty.
                For i = GroupIndex To ExternalStandards.Length - 2
                    ExternalStandards(i) = ExternalStandards(i + 1)
                Next i
                ReDim Preserve ExternalStandards(ExternalStandards.Length - 2)
                SaveData()
                LoadGroups()
                ' When no groups remain, index 0 is out of range and SelectGroup only clears the
                ' grid.
                SelectGroup(0)
            End If
        End If
    End Sub
#End Region

#Region "Standards"
    ''' <summary>
    ''' The columns cannot be sorted, so a row index is the standard's index in the group's array.
    ''' </summary>
    Private Sub LoadStandards()
        dgvStandards.Rows.Clear()
        ' A group whose Standard array is Nothing shows an empty grid.
        If lstGroups.SelectedIndex > -1 AndAlso Not IsNothing(ExternalStandards(lstGroups.SelectedIndex).Standard) Then
            With ExternalStandards(lstGroups.SelectedIndex)
                For i = 0 To .Standard.Length - 1
                    ' The fourth column carries StandardID, which SelectStandard and
                    ' ModifyStandard read back from the row.
                    dgvStandards.Rows.Add(.Standard(i).Standard, .Standard(i).Description, .Standard(i).Include, .Standard(i).StandardID)
                Next i
            End With
        End If
    End Sub

    Private Sub SelectStandard(StandardID As Long)
        For i = 0 To dgvStandards.Rows.Count - 1
            If StandardID = dgvStandards.Rows(i).Cells(3).Value Then
                dgvStandards.CurrentCell = dgvStandards.Rows(i).Cells(0)
                Exit For
            End If
        Next
    End Sub

    Private Sub btnAddStandard_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnAddStandard.LinkClicked
        Dim GroupIndex As Integer = lstGroups.SelectedIndex
        If GroupIndex = -1 Then
            MessageBox.Show("Please select a group first", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' The row count taken before the dialog is used afterwards as the array index of the
            ' added standard, whose ID is then reselected.
            Dim PreviousTotal As Integer = dgvStandards.Rows.Count
            frmExternalStandardModify.LoadStandard(GroupIndex, -1)
            frmExternalStandardModify.ShowDialog()
            LoadStandards()
            If dgvStandards.Rows.Count > PreviousTotal Then
                SelectStandard(ExternalStandards(GroupIndex).Standard(PreviousTotal).StandardID)
            End If
            frmExternalStandardModify.Dispose()
        End If
    End Sub

    Private Sub ModifyStandard(sender As Object, e As EventArgs) Handles btnModifyStandard.LinkClicked, dgvStandards.CellDoubleClick
        If lstGroups.SelectedIndex > -1 AndAlso dgvStandards.CurrentRow IsNot Nothing Then
            ' The standard is identified by ID rather than by row, so it can be found again after
            ' the grid is rebuilt.
            Dim StandardID As Integer = CInt(dgvStandards.CurrentRow.Cells(3).Value)
            frmExternalStandardModify.LoadStandard(lstGroups.SelectedIndex, StandardID)
            frmExternalStandardModify.ShowDialog()
            LoadStandards()
            SelectStandard(StandardID)
            frmExternalStandardModify.Dispose()
        End If
    End Sub

    Private Sub btnRemoveStandard_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnRemoveStandard.LinkClicked
        If lstGroups.SelectedIndex > -1 AndAlso dgvStandards.CurrentRow IsNot Nothing Then
            If MessageBox.Show("Are you sure you want to delete this standard?", "Delete?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                With ExternalStandards(lstGroups.SelectedIndex)
                    ' Relies on the row index equalling the array index; the later standards shift
                    ' down one place and the last slot is dropped.
                    For i = dgvStandards.CurrentRow.Index To .Standard.Length - 2
                        .Standard(i) = .Standard(i + 1)
                    Next i
                    ReDim Preserve .Standard(.Standard.Length - 2)
                End With
                SaveData()
                LoadStandards()
            End If
        End If
    End Sub
#End Region

    Private Sub btnClose_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnClose.LinkClicked
        Close()
    End Sub
End Class
