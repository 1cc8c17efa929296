' Shows the shared ActivityLog array in a date-sorted grid and lets the user add, edit or delete
' entries, with add and edit done through the frmActivityLogModify dialog. Each grid row stores
' its array index in column 3, which links a row back to its entry after sorting. After every
' change the grid is rebuilt from the array and the affected entry is reselected by that index.
Imports System.ComponentModel

Public Class frmActivityLog

    Private Sub frmActivityLog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Background
        picLogo.Visible = mdlSettings.Logo
        'Load
        LoadActivityLog()
        TopMost = True
    End Sub
#Region "Form Controls"
    Private Sub LoadActivityLog()
        dgvActivities.Rows.Clear()
        dgvActivities.Columns(0).DefaultCellStyle.Format = "d"
        ' Rows are added in array order, so row i matches entry i only until the sort below runs.
        For i = 0 To ActivityLog.Length - 1
            With dgvActivities
                .Rows.Add()
                .Rows(i).Cells(0).Value = ActivityLog(i).ActivityDate
                .Rows(i).Cells(1).Value = ActivityLog(i).Activity
                .Rows(i).Cells(2).Value = ActivityLog(i).Notes
                .Rows(i).Cells(3).Value = i
            End With
        Next i
        ' Sorting reorders the rows, so from here on column 3 is the only way back to the array
        ' entry.
        dgvActivities.Sort(dgvActivities.Columns(0), ListSortDirection.Ascending)
    End Sub

    Private Sub ModifyActivity(sender As Object, e As DataGridViewCellEventArgs) Handles dgvActivities.CellDoubleClick
        ModifyActivity()
    End Sub
    Private Sub ModifyActivity()
        If dgvActivities.Rows.Count > 0 Then
            If dgvActivities.CurrentRow.Index > -1 Then
                ' Reads the stored array index rather than the row position, because the sort
                ' changed the row order.
                Dim ActivityID As Integer = CInt(dgvActivities.Rows(dgvActivities.CurrentRow.Index).Cells(3).Value)
                frmActivityLogModify.LoadActivity(ActivityID)
                frmActivityLogModify.ShowDialog()
                ' The dialog may change the date and move the row, so the grid is rebuilt and the
                ' entry is found again by its index.
                LoadActivityLog()
                SelectCell(ActivityID)
                frmActivityLogModify.Dispose()
            End If
        End If
    End Sub
    Private Sub SelectCell(ActivityID As Integer)
        For i = 0 To dgvActivities.Rows.Count - 1
            If ActivityID = dgvActivities.Rows(i).Cells(3).Value Then
                dgvActivities.CurrentCell = dgvActivities.Rows(i).Cells(0)
                dgvActivities.Rows(i).Selected = True
                Exit For
            End If
        Next
    End Sub

    Private Sub btnModify_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnModify.LinkClicked
        ModifyActivity()
    End Sub

    Private Sub btnAdd_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnAdd.LinkClicked
        ' If the dialog saved a new entry, the array grows, and the entry at index PreviousTotal
        ' is selected. For example, with 5 entries before, index 5 is selected.
        Dim PreviousTotal As Integer = ActivityLog.Length
        frmActivityLogModify.LoadActivity(-1)
        frmActivityLogModify.ShowDialog()
        If ActivityLog.Length > PreviousTotal Then
            LoadActivityLog()
            SelectCell(PreviousTotal)
        End If
        frmActivityLogModify.Dispose()
    End Sub

    Private Sub btnRemove_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnRemove.LinkClicked
        If dgvActivities.Rows.Count > 0 Then
            If dgvActivities.CurrentRow.Index > -1 Then
                If MessageBox.Show("Are you sure you want to delete this activity?", "Delete?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim ActivityID As Integer = CInt(dgvActivities.Rows(dgvActivities.CurrentRow.Index).Cells(3).Value)
                    ' Shifts later entries down by one. Removing index 2 of 5 copies 3 into 2 and
                    ' 4 into 3, and then ReDim drops the last slot. Later indices change, so the
                    ' grid must be reloaded.
                    For i2 = ActivityID To ActivityLog.Length - 2
                        ActivityLog(i2) = ActivityLog(i2 + 1)
                    Next i2
                    ReDim Preserve ActivityLog(0 To ActivityLog.Length - 2)
                    SaveData()
                    LoadActivityLog()
                    If ActivityLog.Length > 0 Then
                        ' Selects array index 0, not the position of the removed entry.
                        SelectCell(0)
                    End If
                End If
            End If
        End If
    End Sub
#End Region

    Private Sub btnClose_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnClose.LinkClicked
        Close()
    End Sub
End Class
