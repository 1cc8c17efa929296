''' <summary>
''' xUnit tests that drive the forms through their controls and check the shared course data. Each
''' test starts with NewCourse. Answer is called before a click that opens a message box or dialog,
''' and Messages holds the texts shown. Stored values are asserted after ReadBack.
''' </summary>
Public Class CourseDesignTests
    Private Function Lesson(PlanID As Long, Name As String) As LearningPlanInformation
        ' The lesson arrays are empty rather than Nothing, so the form can loop over them.
        Return New LearningPlanInformation With {.PlanID = PlanID, .Name = Name, .StandardLinks = {}, .Activities = {}, .Assessments = {}}
    End Function

    Private Function Names(Items As ListBox.ObjectCollection) As String()
        ' Gives each list entry's display text for comparison.
        Return Items.Cast(Of Object).Select(Function(Item) Item.ToString()).ToArray()
    End Function

    <Fact>
    Public Sub CourseInformationSaveStoresTheSevenFieldsAndRefusesAnEmptyName()
        NewCourse()
        ' A prior value shows that the refused save leaves Course untouched.
        Course.CourseNumber = "OLD"
        Dim Form As New frmCourseInformation
        Form.Show()
        Answer(DialogResult.OK)
        Click(Form.btnSave)
        Assert.Equal({"Please enter a course name"}, Messages)
        Assert.Equal("OLD", Course.CourseNumber)
        Form.txtCourseName.Text = "Welding I"
        Form.txtCourseNumber.Text = "WLD101"
        Form.txtDescription.Text = "Basics" & vbCrLf & "of welding"
        ' Fractional hours check that the decimals survive the round trip.
        Form.nudCreditHours.Value = 3.5D
        Form.nudContactHours.Value = 45.5D
        Form.txtPreRequisite.Text = "None"
        Form.txtNotes.Text = "Notes"
        Click(Form.btnSave)
        ReadBack()
        With Course
            Assert.Equal({"Welding I", "WLD101", "None", "Notes"}, {.CourseName, .CourseNumber, .PreRequisite, .Notes})
            ' Line endings are normalised before comparing: LF becomes CRLF and a doubled CR
            ' collapses to one, so text stored with either LF or CRLF endings compares equal.
            Assert.Equal("Basics" & vbCrLf & "of welding", .Description.Replace(vbLf, vbCrLf).Replace(vbCr & vbCr, vbCr))
            Assert.Equal({3.5D, 45.5D}, {.CreditHours, .ContactHours})
        End With
    End Sub

    <Fact>
    Public Sub StandardsNestByLinkShowOnlyChildrenAndRemoveDescendants()
        NewCourse()
        Dim Form As New frmStandards
        Form.Show()
        Form.txtName.Text = "Orphan"
        Answer(DialogResult.OK)
        ' No level-1 item is selected yet, so the add is refused with the level-1 name in the
        ' message.
        Click(Form.btnAddLevel2)
        Assert.Equal({"Please select one of the Competencies first"}, Messages)
        Assert.Empty(CourseLevel2)

        ' Each add selects the new item, so the next lower add links to it: C1 (ID 1) gets O0 with
        ' Link "1", C2 (ID 2) gets O1 with Link "2", and P1 links to O1's ID 2.
        Form.txtName.Text = "C1"
        Click(Form.btnAddLevel1)
        Form.txtName.Text = "O0"
        Click(Form.btnAddLevel2)
        Form.txtName.Text = "C2"
        Click(Form.btnAddLevel1)
        Form.txtName.Text = "O1"
        Click(Form.btnAddLevel2)
        Form.txtName.Text = "P1"
        Form.txtNotes.Text = "pn"
        Click(Form.btnAddLevel3)
        ReadBack()
        Assert.Equal({1L, 2L}, CourseLevel1.Select(Function(c) c.LevelID))
        Assert.Equal({"", ""}, CourseLevel1.Select(Function(c) c.Link))
        Assert.Equal({"1", "2"}, CourseLevel2.Select(Function(c) c.Link))
        Assert.Equal({1L, 2L}, CourseLevel2.Select(Function(c) c.LevelID))
        Assert.Equal("2", CourseLevel3.Single().Link)
        Assert.Equal("pn", CourseLevel3.Single().Notes)

        ' Selecting C1 shows only its child O0, and level 3 is empty because no level-2 item is
        ' selected.
        Form.lstLevel1.SelectedIndex = 0
        Assert.Equal({"O0"}, Names(Form.lstLevel2.Items))
        Assert.Empty(Form.lstLevel3.Items)
        Form.txtName.Text = "C1 renamed"
        Click(Form.btnSave)
        Assert.Equal("C1 renamed", CourseLevel1(0).Name)

        Form.lstLevel1.SelectedIndex = 1
        Assert.Equal({"O1"}, Names(Form.lstLevel2.Items))
        Answer(DialogResult.Yes)
        ' Removing C2 takes its child O1 and, through it, the grandchild P1.
        Click(Form.btnRemoveLevel1)
        Assert.Equal({"C1 renamed"}, CourseLevel1.Select(Function(c) c.Name))
        Assert.Equal({"O0"}, CourseLevel2.Select(Function(c) c.Name))
        Assert.Empty(CourseLevel3)
    End Sub

    <Fact>
    Public Sub LessonAddedAndSavedKeepsItsLinksActivitiesAndAssessments()
        NewCourse()
        ' The gap in LevelIDs (1, 2, 5) shows that links store IDs, not checklist positions:
        ' checking items 0 and 2 gives {1, 5}.
        CourseLevel1 = {New Competency With {.LevelID = 1, .Name = "C1"}, New Competency With {.LevelID = 2, .Name = "C2"}, New Competency With {.LevelID = 5, .Name = "C5"}}
        LearningPlan = {Lesson(4, "Intro")}
        Dim Form As New frmLearningPlan
        Form.Show()
        Form.txtName.Text = ""
        Answer(DialogResult.OK)
        Click(Form.btnAdd)
        Assert.Equal({"Please enter a lesson name"}, Messages)
        Assert.Single(LearningPlan)

        Form.txtName.Text = "Safety"
        Click(Form.btnAdd)
        ' The new lesson is appended and selected; its PlanID is 5, one above the existing 4.
        Assert.Equal(1, Form.lstLessons.SelectedIndex)
        Form.txtOverview.Text = "Shop safety"
        Form.clbCompetencies.SetItemChecked(0, True)
        Form.clbCompetencies.SetItemChecked(2, True)
        Form.dgvActivities.Rows.Add("Demo", "d")
        Form.dgvActivities.Rows.Add("Lab", "l")
        Form.dgvAssessments.Rows.Add("Quiz", "1 - 4", "q")
        Click(Form.btnSave)
        ReadBack()
        With LearningPlan(1)
            Assert.Equal(5, .PlanID)
            Assert.Equal({"Safety", "Shop safety"}, {.Name, .Overview})
            Assert.Equal({1L, 5L}, .StandardLinks)
            Assert.Equal({"Demo", "Lab"}, .Activities.Select(Function(a) a.Name))
            ' Activity IDs are renumbered from 1 in row order.
            Assert.Equal({1L, 2L}, .Activities.Select(Function(a) a.ActivityID))
            Assert.Equal({"Quiz", "1 - 4", "q"}, {.Assessments.Single().Name, .Assessments.Single().Scale, .Assessments.Single().Notes})
        End With
    End Sub

    <Fact>
    Public Sub RemovingALessonKeepsTheOthersInOrder()
        NewCourse()
        LearningPlan = {Lesson(1, "A"), Lesson(2, "B"), Lesson(3, "C")}
        Dim Form As New frmLearningPlan
        Form.Show()
        Form.lstLessons.SelectedIndex = 1
        Answer(DialogResult.Yes)
        Click(Form.btnRemove)
        Assert.Equal({"A", "C"}, LearningPlan.Select(Function(l) l.Name))
        Assert.Equal({"A", "C"}, Names(Form.lstLessons.Items))
    End Sub

    <Fact>
    Public Sub LessonSortSwapsNeighboursButNotPastTheEnds()
        NewCourse()
        LearningPlan = {Lesson(1, "A"), Lesson(2, "B"), Lesson(3, "C")}
        Dim Form As New frmLearningPlan
        Form.Show()
        Dim Orders As New List(Of String)
        ' The callback runs while the sort dialog is modal. The first up leaves ABC, the first
        ' down gives BAC, down on the last item changes nothing, and the final up gives BCA.
        Answer(Sub(Dialog)
                   With DirectCast(Dialog, frmLearningPlanSort)
                       Click(.btnSortUp)
                       Orders.Add(String.Concat(LearningPlan.Select(Function(l) l.Name)))
                       Click(.btnSortDown)
                       Orders.Add(String.Concat(LearningPlan.Select(Function(l) l.Name)))
                       .lstLearningPlans.SelectedIndex = 2
                       Click(.btnSortDown)
                       Orders.Add(String.Concat(LearningPlan.Select(Function(l) l.Name)))
                       Click(.btnSortUp)
                       Click(.btnClose)
                   End With
               End Sub)
        Click(Form.btnSort)
        Assert.Equal({"ABC", "BAC", "BAC"}, Orders)
        Assert.Equal({"B", "C", "A"}, LearningPlan.Select(Function(l) l.Name))
        ' After the dialog closes, the lesson list is rebuilt in the new order.
        Assert.Equal({"B", "C", "A"}, Names(Form.lstLessons.Items))
    End Sub
End Class
