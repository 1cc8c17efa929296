''' <summary>
''' Checks the HTML that frmPrintOutcomeSummary builds, and the status grid of frmAnalyze, against a
''' small sample course. SampleCourse gives two items at each competency level, each Link equal to
''' the LevelID of the matching item one level up, plus one ABET group with one included and one
''' excluded standard. AssertInOrder requires each fragment to appear exactly once and in the given
''' order, so it tests nesting and not just presence.
''' </summary>
Public Class ReportTests
    Private Sub SampleCourse()
        NewCourse()
        Course.CourseName = "Welding I"
        Course.Notes = "course notes"
        CourseLevel1 = {New Competency With {.LevelID = 1, .Name = "C-one", .Notes = "c1 note"}, New Competency With {.LevelID = 2, .Name = "C-two", .Notes = "c2 note"}}
        CourseLevel2 = {New Competency With {.LevelID = 1, .Name = "O-one", .Link = "1", .Notes = "o1 note"}, New Competency With {.LevelID = 2, .Name = "O-two", .Link = "2", .Notes = "o2 note"}}
        CourseLevel3 = {New Competency With {.LevelID = 1, .Name = "P-one", .Link = "1", .Notes = "p1 note"}, New Competency With {.LevelID = 2, .Name = "P-two", .Link = "2", .Notes = "p2 note"}}
        ExternalStandards = {New ExternalStandardInformation With {.GroupID = 1, .ExternalGroup = "ABET", .Standard = {
            New ExternalStandardInformationDetail With {.StandardID = 1, .Standard = "In-std", .Description = "applies", .Include = True},
            New ExternalStandardInformationDetail With {.StandardID = 2, .Standard = "Out-std", .Description = "excluded", .Include = False}}}}
    End Sub

    Private Function CourseSummary(Notes As Boolean) As String
        Dim Report As New frmPrintOutcomeSummary
        ' The four sections are joined in this order, and one test expects "</html>" to come last,
        ' so LearningPlanComplete must close the document.
        Return Report.CourseSummaryHeader(Notes) & Report.CourseSummaryExternalStandards() & Report.CourseSummaryStandards(Notes) & Report.LearningPlanComplete()
    End Function

    Private Sub AssertInOrder(Html As String, ParamArray Parts() As String)
        ' IndexOf gives -1 for a missing fragment, and comparing the positions with their sorted
        ' copy checks the order. Matching first and last positions then rules out repeats; a
        ' fragment appearing at 10 and 50, for example, fails.
        Dim Positions = Parts.Select(Function(Part) Html.IndexOf(Part)).ToArray()
        Assert.DoesNotContain(-1, Positions)
        Assert.Equal(Positions.OrderBy(Function(p) p), Positions)
        For Each Part In Parts
            Assert.Equal(Html.IndexOf(Part), Html.LastIndexOf(Part))
        Next
    End Sub

    <Fact>
    Public Sub CourseSummaryNestsTheStandardsAndLeavesOutExcludedAndNotes()
        SampleCourse()
        Dim Html As String = CourseSummary(False)
        ' The sequence C-one, O-one, P-one before C-two expects each level-2 and level-3 item to
        ' appear under the item its Link names, not grouped by level.
        AssertInOrder(Html, "<h1>Course Summary</h1>", "Welding I", "ABET", "In-std", "<h2>Competencies</h2>", "C-one", "O-one", "P-one", "C-two", "O-two", "P-two", "</html>")
        Assert.DoesNotContain("Out-std", Html)
        ' Every notes value in the sample contains "note", so this single check shows that no
        ' notes at all are printed when Notes is False.
        Assert.DoesNotContain("note", Html)
    End Sub

    <Fact>
    Public Sub CourseSummaryWithNotesAddsEachItemsNotes()
        SampleCourse()
        AssertInOrder(CourseSummary(True), "course notes", "C-one", "c1 note", "O-one", "o1 note", "P-one", "p1 note", "C-two", "c2 note", "O-two", "o2 note", "P-two", "p2 note")
    End Sub

    <Fact>
    Public Sub LessonReportListsLinkedCompetencyActivityAndAssessmentScale()
        SampleCourse()
        ' StandardLinks {2L} points at the competency with LevelID 2, so the lesson must list
        ' C-two and leave out C-one.
        LearningPlan = {New LearningPlanInformation With {.PlanID = 3, .Name = "Safety", .StandardLinks = {2L},
            .Activities = {New ActivityInformation With {.Name = "Demo"}},
            .Assessments = {New AssessmentInformation With {.Name = "Quiz", .Scale = "1  -  4"}}}}
        Dim Html As String = New frmPrintOutcomeSummary().CreateLearningPlanDetail(3)
        ' Each space in the scale becomes its own &nbsp;, so "1  -  4" turns into
        ' "1&nbsp;&nbsp;-&nbsp;&nbsp;4".
        AssertInOrder(Html, "<h3>Safety</h3>", "<li>C-two</li>", "<li>Demo</li>", "Quiz", "1&nbsp;&nbsp;-&nbsp;&nbsp;4")
        Assert.DoesNotContain("C-one", Html)
    End Sub

    <Fact>
    Public Sub ReportBlanksThePrintHeaderAndFooterUntilItCloses()
        SampleCourse()
        Const PageSetup As String = "Software\Microsoft\Internet Explorer\PageSetup"
        ' Known header and footer values are stored first, so the test can see both the blanking
        ' while the report is open and the restore after it closes.
        With Microsoft.Win32.Registry.CurrentUser.CreateSubKey(PageSetup)
            .SetValue("header", "&w")
            .SetValue("footer", "&u")
            .Close()
        End With
        Dim Value = Function(Name As String) Microsoft.Win32.Registry.CurrentUser.OpenSubKey(PageSetup).GetValue(Name)
        Dim Main As New Form With {.IsMdiContainer = True}
        Main.Show()
        Dim Report As New frmPrintOutcomeSummary With {.ReportType = "COS", .MdiParent = Main}
        Report.Show()
        Assert.Equal("", Value("header"))
        Report.Close()
        Assert.Equal({"&w", "&u"}, {Value("header"), Value("footer")})
    End Sub

    <Fact>
    Public Sub AnalyzeMarksAMissingCourseNameAndCountsCompetencies()
        NewCourse()
        ' The course name is never set, so Analyze must report it as Missing, and the three
        ' competencies must be counted as "3 Entered".
        CourseLevel1 = {New Competency With {.Name = "a"}, New Competency With {.Name = "b"}, New Competency With {.Name = "c"}}
        Dim Form As New frmAnalyze
        Form.Show()
        ' Each grid row maps its label in the first cell to its status in the second.
        Dim Status = Form.dgvAnalyze.Rows.Cast(Of DataGridViewRow).ToDictionary(Function(r) CStr(r.Cells(0).Value), Function(r) CStr(r.Cells(1).Value))
        Assert.Equal("Missing", Status("Course Name"))
        Assert.Equal("3 Entered", Status("Competencies"))
    End Sub
End Class
