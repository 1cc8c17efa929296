''' <summary>
''' Edits one entry of the shared ActivityLog array, or adds a new one, using a date picker and two
''' text boxes. LoadActivity must be called first to choose the entry (-1 for new) and fill the
''' controls. Any later edit sets a changed flag, which the cancel link checks before discarding.
''' Saving needs a non-empty activity, writes the controls back into the array and calls SaveData
''' before closing.
''' </summary>
Public Class frmActivityLogModify
#Region "Variable Declaration"
    Private bolChanged As Boolean = False
    ''' <summary>
    ''' -1 marks a new entry until saving appends a slot and stores its index here.
    ''' </summary>
    Private ActivityNumber As Int32 = -1
#End Region
#Region "Form Loading and Closing"
    Sub LoadActivity(ByVal ActivityID As Int32)
        ActivityNumber = ActivityID
        If ActivityID > -1 Then
            With ActivityLog(ActivityID)
                dteDate.Value = .ActivityDate
                txtActivity.Text = .Activity
                txtNotes.Text = .Notes
            End With
        Else
            dteDate.Value = Today
            txtActivity.Clear()
            txtNotes.Clear()
        End If
        ' Filling the controls above raises the change handlers, so the flag is cleared afterwards
        ' or every freshly loaded entry would count as edited.
        bolChanged = False
    End Sub
    Private Sub FormValueChange(sender As Object, e As EventArgs) Handles txtActivity.TextChanged, txtNotes.TextChanged, dteDate.ValueChanged
        bolChanged = True
    End Sub

#End Region
#Region "Button Clicks"
    Private Sub btnCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        If bolChanged = True Then
            If MessageBox.Show("You have made changes to this information, are you sure you want to exit without saving?", "Save?", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                Close()
            End If
        Else
            Close()
        End If
    End Sub

    Private Sub btnSave_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnSave.LinkClicked
        If txtActivity.Text = "" Then
            MessageBox.Show("Please enter an activity", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtActivity.Focus()
            Exit Sub
        End If

        If ActivityNumber = -1 Then
            ' The new upper bound equals the old length, so the array grows by one; with 3 entries
            ' it becomes 4, and index 3 is the new slot.
            ReDim Preserve ActivityLog(ActivityLog.Length)
            ActivityNumber = ActivityLog.Length - 1
        End If

        With ActivityLog(ActivityNumber)
            .Activity = txtActivity.Text
            .Notes = txtNotes.Text
            .ActivityDate = dteDate.Value
        End With
        SaveData()
        Close()
    End Sub

#End Region
    Private Sub frmActivityLogModify_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Centres the panel horizontally and places it 20 pixels above the vertical centre.
        pnlActivity.Left = Width / 2 - pnlActivity.Width / 2
        pnlActivity.Top = Height / 2 - pnlActivity.Height / 2 - 20
    End Sub

    Private Sub frmActivityLogModify_Load(sender As Object, e As EventArgs) Handles Me.Load
        picLogo.Visible = Logo
        TopMost = True
    End Sub

    Private Sub btnClose_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnClose.LinkClicked
        Close()
    End Sub
End Class
