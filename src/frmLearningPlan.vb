''' <summary>
''' Edits the lessons in the shared LearningPlan array. The list shows the lessons in array order.
''' Selecting one fills the name and overview boxes, the activities and assessments grids, and a
''' checklist of every level-1 competency from CourseLevel1, checked according to the lesson's
''' StandardLinks. Save rebuilds the selected lesson's links, activities and assessments from the
''' controls; Add appends a lesson with the next free PlanID; Remove closes the gap; and Sort hands
''' ordering to frmLearningPlanSort. Each change calls SaveData and reloads the list.
''' </summary>
Public Class frmLearningPlan

    Private Sub frmLearningPlan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        picLogo.Visible = mdlSettings.Logo
        ' The competency label takes the configured level-1 name.
        lblCompetencies.Text = Level1Standard & ":"
        LoadLessons()
        ShowLesson()
        TopMost = True
    End Sub

#Region "Form Controls"
    ''' <summary>
    ''' The list holds the lessons themselves in array order, so a list index is an array index.
    ''' </summary>
    Private Sub LoadLessons()
        lstLessons.Items.Clear()
        For i = 0 To LearningPlan.Length - 1
            ' Each entry shows the lesson's ToString text.
            lstLessons.Items.Add(LearningPlan(i))
        Next i
    End Sub

    ''' <summary>
    ''' Shows the selected lesson, or empty boxes when none is selected. Every competency is listed,
    ''' checked when the lesson links to it.
    ''' </summary>
    Private Sub ShowLesson()
        Dim Index As Integer = lstLessons.SelectedIndex
        txtName.Clear()
        txtOverview.Clear()
        dgvActivities.Rows.Clear()
        dgvAssessments.Rows.Clear()
        clbCompetencies.Items.Clear()
        For i = 0 To CourseLevel1.Length - 1
            clbCompetencies.Items.Add(CourseLevel1(i))
            ' Item i is CourseLevel1(i). Example: with LevelIDs 1, 2 and 5 and StandardLinks {1,
            ' 5}, items 0 and 2 are checked; with no selection all stay unchecked.
            clbCompetencies.SetItemChecked(i, Index > -1 AndAlso Array.IndexOf(LearningPlan(Index).StandardLinks, CourseLevel1(i).LevelID) > -1)
        Next i
        If Index > -1 Then
            With LearningPlan(Index)
                txtName.Text = .Name
                txtOverview.Text = .Overview
                For Each Activity In .Activities
                    dgvActivities.Rows.Add(Activity.Name, Activity.Notes)
                Next
                For Each Assessment In .Assessments
                    dgvAssessments.Rows.Add(Assessment.Name, Assessment.Scale, Assessment.Notes)
                Next
            End With
        End If
    End Sub

    Private Sub lstLessons_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstLessons.SelectedIndexChanged
        ShowLesson()
    End Sub
#End Region

#Region "Button Clicks"
    Private Sub btnSave_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnSave.LinkClicked
        Dim Index As Integer = lstLessons.SelectedIndex
        If txtName.Text = "" Then
            MessageBox.Show("Please enter a lesson name", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtName.Focus()
        ElseIf Index > -1 Then
            With LearningPlan(Index)
                .Name = txtName.Text
                .Overview = txtOverview.Text
                ' The links are rebuilt from scratch, one LevelID per checked item in checklist
                ' order, so unchecked competencies drop out.
                ReDim .StandardLinks(-1)
                For Each Item As Competency In clbCompetencies.CheckedItems
                    ReDim Preserve .StandardLinks(.StandardLinks.Length)
                    .StandardLinks(.StandardLinks.Length - 1) = Item.LevelID
                Next
                ' IDs are numbered from 1 and Order is the row's position.
                ReDim .Activities(-1)
                For Each Row As DataGridViewRow In dgvActivities.Rows
                    ' The grid's placeholder row for new entries is skipped.
                    If Not Row.IsNewRow Then
                        Dim n As Integer = .Activities.Length
                        ReDim Preserve .Activities(n)
                        .Activities(n).ActivityID = n + 1
                        ' Appending an empty string turns an empty cell's Nothing into an empty
                        ' string.
                        .Activities(n).Name = Row.Cells(0).Value & ""
                        .Activities(n).Notes = Row.Cells(1).Value & ""
                        .Activities(n).Order = n + 1
                    End If
                Next
                ReDim .Assessments(-1)
                For Each Row As DataGridViewRow In dgvAssessments.Rows
                    If Not Row.IsNewRow Then
                        Dim n As Integer = .Assessments.Length
                        ReDim Preserve .Assessments(n)
                        .Assessments(n).AssessmentID = n + 1
                        .Assessments(n).Name = Row.Cells(0).Value & ""
                        .Assessments(n).Scale = Row.Cells(1).Value & ""
                        .Assessments(n).Notes = Row.Cells(2).Value & ""
                        .Assessments(n).Order = n + 1
                    End If
                Next
            End With
            ' LoadLessons clears the list, so setting the index back raises SelectedIndexChanged
            ' and redisplays the saved lesson.
            SaveData()
            LoadLessons()
            lstLessons.SelectedIndex = Index
        End If
    End Sub

    Private Sub btnAdd_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnAdd.LinkClicked
        If txtName.Text = "" Then
            MessageBox.Show("Please enter a lesson name", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtName.Focus()
        Else
            ' NewID ends one above the highest PlanID, or 1 when there are none; for example,
            ' PlanIDs {4} give 5, and with {1, 3} the gap at 2 is not reused.
            Dim NewID As Long = 1
            For i = 0 To LearningPlan.Length - 1
                If LearningPlan(i).PlanID >= NewID Then
                    NewID = LearningPlan(i).PlanID + 1
                End If
            Next i
            ReDim Preserve LearningPlan(LearningPlan.Length)
            With LearningPlan(LearningPlan.Length - 1)
                .PlanID = NewID
                .Name = txtName.Text
                ' Order is the lesson's 1-based position, which equals the new array length.
                .Order = LearningPlan.Length
                ' Empty rather than Nothing, so ShowLesson's IndexOf and For Each loops can run on
                ' the new lesson.
                ReDim .StandardLinks(-1)
                ReDim .Activities(-1)
                ReDim .Assessments(-1)
            End With
            SaveData()
            LoadLessons()
            ' Selecting the last entry shows the new lesson for further editing.
            lstLessons.SelectedIndex = lstLessons.Items.Count - 1
        End If
    End Sub

    Private Sub btnRemove_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnRemove.LinkClicked
        Dim Index As Integer = lstLessons.SelectedIndex
        If Index > -1 Then
            If MessageBox.Show("Are you sure you want to delete this lesson?", "Delete?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Later lessons move down one place and the last slot is dropped, keeping the rest
                ' in order; removing the only lesson leaves an empty array.
                For i = Index To LearningPlan.Length - 2
                    LearningPlan(i) = LearningPlan(i + 1)
                Next i
                ReDim Preserve LearningPlan(LearningPlan.Length - 2)
                SaveData()
                LoadLessons()
            End If
        End If
    End Sub

    Private Sub btnSort_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnSort.LinkClicked
        ' The sort dialog reorders LearningPlan itself, so only the list needs rebuilding
        ' afterwards.
        frmLearningPlanSort.ShowDialog()
        LoadLessons()
        frmLearningPlanSort.Dispose()
    End Sub

    Private Sub btnClose_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnClose.LinkClicked
        Close()
    End Sub
#End Region
End Class
