''' <summary>
''' Lets the user reorder the shared mdlData.LearningPlan array by moving the selected plan up or
''' down one place. The list box is filled from the array in index order, so the list's selected
''' index is also the array index of the plan. Each move swaps two array elements, then
''' LoadLearningPlans rebuilds the list from the array and the selection is set again on the moved
''' plan.
''' </summary>
Public Class frmLearningPlanSort

    Private Sub btnClose_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnClose.LinkClicked
        Me.Close()

    End Sub

    Private Sub LoadLearningPlans()

        ' Clearing first keeps list positions equal to array indexes, which both move handlers
        ' rely on.
        Me.lstLearningPlans.Items.Clear()
        For x = 0 To mdlData.LearningPlan.Length - 1
            Me.lstLearningPlans.Items.Add(mdlData.LearningPlan(x).Name)
        Next x

    End Sub
    Private Sub btnSortUp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSortUp.LinkClicked

        Dim sidxPlace As Integer = lstLearningPlans.SelectedIndex

        ' Needs at least two items and a selection; index 0 is already first and cannot move up.
        If lstLearningPlans.Items.Count > 1 AndAlso lstLearningPlans.SelectedIndex > -1 AndAlso lstLearningPlans.SelectedIndex <> 0 Then
            ' Grows the array by one slot to hold a value during the swap; the ReDim after the
            ' swap trims it back. For example, with length 3 and index 2 selected, the array grows
            ' to 4, slot 3 takes element 1, element 1 takes element 2, element 2 takes slot 3, and
            ' the array shrinks to 3.
            ReDim Preserve mdlData.LearningPlan(mdlData.LearningPlan.Length)
            mdlData.LearningPlan(mdlData.LearningPlan.Length - 1) = mdlData.LearningPlan(sidxPlace - 1)
            mdlData.LearningPlan(sidxPlace - 1) = mdlData.LearningPlan(sidxPlace)
            mdlData.LearningPlan(sidxPlace) = mdlData.LearningPlan(mdlData.LearningPlan.Length - 1)
            ReDim Preserve mdlData.LearningPlan(mdlData.LearningPlan.Length - 2)

            ' Rebuilding the list clears the selection, so it is set again at the plan's new
            ' position and repeated clicks keep moving the same plan.
            LoadLearningPlans()
            lstLearningPlans.SelectedIndex = sidxPlace - 1

        End If

    End Sub

    Private Sub frmLearningPlanSort_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.picLogo.Visible = mdlSettings.Logo

        'Loads the sort lessons form
        LoadLearningPlans()
        ' Selects the first plan so the move buttons have a selection to act on straight away.
        If Me.lstLearningPlans.Items.Count > 0 Then
            Me.lstLearningPlans.SelectedIndex = 0

        End If
        Me.TopMost = True

    End Sub

    Private Sub btnSortDown_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSortDown.LinkClicked

        Dim sidxPlace As Integer = lstLearningPlans.SelectedIndex

        ' The last item cannot move down; the swap below mirrors the move-up case using the
        ' element at the next index.
        If lstLearningPlans.Items.Count > 1 AndAlso lstLearningPlans.SelectedIndex > -1 AndAlso lstLearningPlans.SelectedIndex <> lstLearningPlans.Items.Count - 1 Then
            ReDim Preserve mdlData.LearningPlan(mdlData.LearningPlan.Length)
            mdlData.LearningPlan(mdlData.LearningPlan.Length - 1) = mdlData.LearningPlan(sidxPlace + 1)
            mdlData.LearningPlan(sidxPlace + 1) = mdlData.LearningPlan(sidxPlace)
            mdlData.LearningPlan(sidxPlace) = mdlData.LearningPlan(mdlData.LearningPlan.Length - 1)
            ReDim Preserve mdlData.LearningPlan(mdlData.LearningPlan.Length - 2)

            LoadLearningPlans()
            lstLearningPlans.SelectedIndex = sidxPlace + 1

        End If

    End Sub
End Class
