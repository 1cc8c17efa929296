''' <summary>
''' Checks that course data held in the module-level variables survives a write to the course file
''' and a read back, that the two escaping helpers undo each other, and that saving, whether asked
''' for directly or prompted on exit, writes to the file named in mdlSettings.XMLFileName. Each test
''' starts from NewCourse, which points that name at a fresh temporary file and empties every array.
''' ReadBack clears memory again and reloads through clsXML.GetData, so assertions after it see only
''' what reached the file.
''' </summary>
Public Class CourseFileTests
    <Fact>
    Public Sub WriteDataThenGetDataKeepsEverySection()
        NewCourse()
        Institution.InstitutionName = "Tech College"
        Institution.ZipCode = "12345"
        Instructor.Name = "Ann Lee"
        Instructor.Email = "ann@example.com"
        ' The course name holds all five XML special characters (&, <, >, ' and "), so this round
        ' trip fails unless writing escapes them and reading restores them.
        Course.CourseName = "R&D <1> 'a' ""b"""
        ' Fractional decimals check that neither hours value is rounded or truncated through the
        ' file.
        Course.CreditHours = 3.5D
        Course.ContactHours = 45.5D
        Course.Notes = "notes"
        ActivityLog = {New ActivityLogInformation With {.ActivityDate = #3/4/2026#, .Activity = "Met", .Notes = "n"}}
        ' One standard is included and one excluded, so the Include flag is checked in both states
        ' and the two details must keep their order.
        ExternalStandards = {New ExternalStandardInformation With {.GroupID = 4, .ExternalGroup = "ABET", .ExternalGroupDescription = "Accreditation",
            .Standard = {New ExternalStandardInformationDetail With {.StandardID = 1, .Standard = "S1", .Description = "D1", .Include = True},
                         New ExternalStandardInformationDetail With {.StandardID = 2, .Standard = "S2", .Description = "D2", .Include = False}}}}
        CourseLevel1 = {New Competency With {.LevelID = 1, .Name = "C1", .Notes = "c", .Link = "x"}}
        CourseLevel2 = {New Competency With {.LevelID = 2, .Name = "O1", .Link = "1"}}
        CourseLevel3 = {New Competency With {.LevelID = 3, .Name = "P1", .Link = "2"}}
        LearningPlan = {New LearningPlanInformation With {.PlanID = 7, .Name = "L1", .Overview = "o", .Order = 1, .StandardLinks = {1L},
            .Activities = {New ActivityInformation With {.ActivityID = 1, .Name = "A1", .Notes = "an", .Order = 1}},
            .Assessments = {New AssessmentInformation With {.AssessmentID = 1, .Name = "Q1", .Scale = "1 - 4", .Notes = "qn", .Order = 1}}}}

        ' WriteData saves to the current XMLFileName. ReadBack then empties every array and
        ' reloads from that same file, so a field that is not written comes back empty and fails
        ' its assertion.
        Call New clsXML().WriteData()
        ReadBack()

        Assert.Equal("Tech College", Institution.InstitutionName)
        Assert.Equal("12345", Institution.ZipCode)
        Assert.Equal("ann@example.com", Instructor.Email)
        Assert.Equal("R&D <1> 'a' ""b""", Course.CourseName)
        Assert.Equal(3.5D, Course.CreditHours)
        Assert.Equal(45.5D, Course.ContactHours)
        Assert.Equal(#3/4/2026#, ActivityLog.Single().ActivityDate)
        Assert.Equal("Met", ActivityLog.Single().Activity)
        With ExternalStandards.Single()
            Assert.Equal(4, .GroupID)
            Assert.Equal("Accreditation", .ExternalGroupDescription)
            ' Assert.Equal compares the sequences element by element, so this also checks that S1
            ' still comes before S2.
            Assert.Equal({"S1", "S2"}, .Standard.Select(Function(s) s.Standard))
            Assert.Equal({True, False}, .Standard.Select(Function(s) s.Include))
        End With
        Assert.Equal("x", CourseLevel1.Single().Link)
        Assert.Equal("1", CourseLevel2.Single().Link)
        Assert.Equal("O1", CourseLevel2.Single().Name)
        Assert.Equal("2", CourseLevel3.Single().Link)
        With LearningPlan.Single()
            Assert.Equal(7, .PlanID)
            Assert.Equal({1L}, .StandardLinks)
            Assert.Equal("an", .Activities.Single().Notes)
            Assert.Equal("1 - 4", .Assessments.Single().Scale)
        End With
    End Sub

    <Fact>
    Public Sub EscapingPairRoundTripsTheFiveSpecialCharacters()
        Dim Xml As New clsXML()
        Dim Text As String = "a & b < c > d ' e "" f &lt;"
        ' Every special character becomes its entity, including the & inside the existing "&lt;",
        ' which becomes "&amp;lt;". Text that is already escaped is therefore escaped again, and
        ' Nothing gives an empty string.
        Assert.Equal("a &amp; b &lt; c &gt; d &apos; e &quot; f &amp;lt;", Xml.RemoveIllegalCharacters(Text))
        Assert.Equal("", Xml.RemoveIllegalCharacters(Nothing))
        ' The reverse must turn "&amp;lt;" back into the literal "&lt;" and not on into "<", or
        ' the round trip would differ from the original.
        Assert.Equal(Text, Xml.ReplaceIllegalCharacters(Xml.RemoveIllegalCharacters(Text)))
    End Sub

    <Fact>
    Public Sub SaveDataWritesTheChosenFile()
        Dim FileName As String = NewCourse()
        ' GetTempFileName has already created an empty file, so deleting it means the Contains
        ' check can pass only if SaveData writes the file again.
        IO.File.Delete(FileName)
        Course.CourseName = "Saved"
        SaveData()
        Assert.Contains("<name>Saved</name>", IO.File.ReadAllText(FileName))
    End Sub

    <Fact>
    Public Sub ExitAsksToSaveAndWritesTheFile()
        Dim FileName As String = NewCourse()
        Course.CourseName = "Kept on exit"
        Dim Main As New mdiMain
        ' Queued before Show because showing mdiMain opens a modal frmWelcome; the handler closes
        ' it through its btnClose link so that Show can return.
        Answer(Sub(Welcome) Click(DirectCast(Welcome, frmWelcome).btnClose))
        Main.Show()
        Answer(DialogResult.Yes)
        Main.mnuExit.PerformClick()
        ' Exactly one message box appears on exit, and the Yes answer queued above goes to it.
        Assert.Equal({"Would you like to save any changes?"}, Messages)
        Assert.Contains("<name>Kept on exit</name>", IO.File.ReadAllText(FileName))
    End Sub
End Class
