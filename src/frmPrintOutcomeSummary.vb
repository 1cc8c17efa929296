' Builds course reports as HTML and shows them in the wbReport browser control for printing.
' ReportType, set before the form loads, chooses a course summary, a course summary with notes, or
' the course lessons report. Each report is a string joined from an opening piece (html, body,
' course table), body pieces and LearningPlanComplete's closing tags, then assigned to
' DocumentText. On load, the Internet Explorer page-setup header and footer in the current user's
' registry are saved into fields and then blanked so printouts carry neither. Leaving or closing
' the form writes the saved values back. Printing goes through the browser's own print dialog.
Imports Microsoft.Win32
Imports System.IO.Directory

Public Class frmPrintOutcomeSummary
    ''' <summary>
    ''' Holds the user's previous print header and footer between load and leave or close, so they can be
    ''' written back.
    ''' </summary>
    Private header, footer As String

    ''' <summary>
    ''' Recognised values are "COS", "COS-N" and "LP"; with any other value the browser stays empty,
    ''' but the header and footer are still blanked.
    ''' </summary>
    Public ReportType As String
    ''' <summary>
    ''' Handling both Leave and FormClosed restores the page setup whichever event fires; if both
    ''' fire, the same saved values are simply written twice.
    ''' </summary>
    Private Sub frmPrintOutcomeSummary_Leave(sender As Object, e As EventArgs) Handles Me.Leave, Me.FormClosed
        ResetHeaderFooter()

    End Sub

    Private Sub frmPrintOutcomeSummary_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.picLogo.Visible = mdlSettings.Logo
        If ReportType = "COS" Then
            CreateCOS()
            Me.Text = "Course Summary"

        ElseIf ReportType = "COS-N" Then
            'This Prints standards with the notes
            CreateCOSNotes()
            Me.Text = "Course Summary with Notes"

        ElseIf ReportType = "LP" Then
            CreateLearningPlan()
            Me.Text = "Course Lessons"
        End If
        ' Must run on load before any restore, because ResetHeaderFooter writes back whatever
        ' these fields hold.
        RemoveHeaderFooter()
        Me.TopMost = True
    End Sub
    Private Sub CreateLearningPlan()

        ' Plans appear in array order, which is the order set on the sort form. A rule goes
        ' between plans but not after the last one, so three plans give detail, rule, detail,
        ' rule, detail.
        Dim reportString As String = LearningPlanHeader()
        'Loop through each learning plan to get the detail and strip out anything that would mess up the printing
        For i = 0 To mdlData.LearningPlan.Length - 1
            reportString = reportString & CreateLearningPlanDetail(mdlData.LearningPlan(i).PlanID)
            If i < mdlData.LearningPlan.Length - 1 Then

                reportString = reportString & "<hr/>"
            End If
        Next
        reportString = reportString & LearningPlanComplete()
        Me.wbReport.DocumentText = reportString
    End Sub

    ''' <summary>
    ''' Scans the plan array for the first plan whose PlanID matches and writes its name, overview,
    ''' linked level-1 standards, activities and assessments; an unmatched ID returns an empty
    ''' string. Names and overview text go in as raw HTML without escaping.
    ''' </summary>
    Public Function CreateLearningPlanDetail(ByVal PlanID As Long) As String
        'This loops through the entire details portion of a single learning plan
        Dim newReportString As String = ""
        For i = 0 To mdlData.LearningPlan.Length - 1
            If mdlData.LearningPlan(i).PlanID = PlanID Then
                newReportString = newReportString & "<h3>" & mdlData.LearningPlan(i).Name & "</h3>"
                newReportString = newReportString & mdlData.LearningPlan(i).Overview
                newReportString = newReportString & "<br/><br/>"
                newReportString = newReportString & "<strong>" & mdlSettings.Level1Standard & "</strong>"
                newReportString = newReportString & "<br/>"
                newReportString = newReportString & "<ul>"
                'Add standards and then substandards
                For j = 0 To mdlData.LearningPlan(i).StandardLinks.Length - 1
                    ' Each StandardLinks value is looked up by LevelID in CourseLevel1; the first
                    ' match adds its name and a link with no match adds nothing.
                    For x = 0 To mdlData.CourseLevel1.Length - 1
                        If mdlData.CourseLevel1(x).LevelID = mdlData.LearningPlan(i).StandardLinks(j) Then
                            newReportString = newReportString & "<li>" & mdlData.CourseLevel1(x).Name & "</li>"
                            Exit For
                        End If
                    Next
                Next
                newReportString = newReportString & "</ul>"

                newReportString = newReportString & "<br/>"
                newReportString = newReportString & "<h3>Lesson Activities</h3>"
                newReportString = newReportString & "<br/>"

                newReportString = newReportString & "<ul>"
                For j = 0 To mdlData.LearningPlan(i).Activities.Length - 1
                    newReportString = newReportString & "<li>" & mdlData.LearningPlan(i).Activities(j).Name & "</li>"
                Next
                newReportString = newReportString & "</ul>"
                newReportString = newReportString & "<br/>"
                newReportString = newReportString & "<h3>Assessment</h3>"
                ' Two-column table with the assessment name in a 500-wide cell and its scale
                ' filling the rest of the 700 width.
                newReportString = newReportString & "<table width='700'>"
                For j = 0 To mdlData.LearningPlan(i).Assessments.Length - 1
                    newReportString = newReportString & "<tr>"
                    newReportString = newReportString & "<td width='500' valign='top'>" & mdlData.LearningPlan(i).Assessments(j).Name & "</td>"
                    Dim scale As String = ""
                    ' Replaces each space with &nbsp; so HTML does not collapse or wrap the scale.
                    ' For example, "1  -  4" keeps both double spaces.
                    For x = 0 To mdlData.LearningPlan(i).Assessments(j).Scale.Length - 1
                        If mdlData.LearningPlan(i).Assessments(j).Scale.Substring(x, 1) = " " Then
                            scale = scale & "&nbsp;"
                        Else
                            scale = scale & mdlData.LearningPlan(i).Assessments(j).Scale.Substring(x, 1)
                        End If

                    Next
                    newReportString = newReportString & "<td  valign='top'>" & scale & "</td>"
                    newReportString = newReportString & "</tr>"
                Next
                newReportString = newReportString & "</table>"
                newReportString = newReportString & "<br/>"
                ' Stops after the first matching plan, so later plans with the same PlanID are not
                ' read.
                Exit For
            End If
        Next
        Return newReportString
    End Function

    ''' <summary>
    ''' Opens the html and body tags and adds the course table; LearningPlanComplete must be
    ''' appended later to close them.
    ''' </summary>
    Public Function LearningPlanHeader() As String
        'Builds the table of contents
        Dim newReportString As String

        newReportString = "<html>"
        newReportString = newReportString & "<head>"
        newReportString = newReportString & "<title>Course Lesson</title>"
        newReportString = newReportString & "</head>"
        newReportString = newReportString & "<body style='padding: 20px;'>"
        newReportString = newReportString & "<h1>Course Lesson</h1>"
        newReportString = newReportString & "<hr/>"
        newReportString = newReportString & "<br/>"
        newReportString = newReportString & "<table width='700' border='0'>"
        newReportString = newReportString & "<tr>"
        newReportString = newReportString & "<td width='200px' valign='top'><strong>Course Name:</strong></td>"
        newReportString = newReportString & "<td valign='top'>" & mdlData.Course.CourseName & "</td>"
        newReportString = newReportString & "</tr>"
        newReportString = newReportString & "<tr>"
        newReportString = newReportString & "<td width='200px' valign='top'><strong>Course Number:</strong></td>"
        newReportString = newReportString & "<td valign='top'>" & mdlData.Course.CourseNumber & "</td>"
        newReportString = newReportString & "</tr>"
        newReportString = newReportString & "<tr>"
        newReportString = newReportString & "<td width='200px' valign='top'><strong>Instructor:</strong></td>"
        newReportString = newReportString & "<td valign='top'>" & mdlData.Instructor.Name & "</td>"
        newReportString = newReportString & "</tr>"
        newReportString = newReportString & "</table>"
        newReportString = newReportString & "<br/>"

        Return newReportString

    End Function

    Private Sub CreateCOS()
        ' Header, external standards, competency tree, closing tags, in that order; the notes
        ' variant below differs only in passing True so notes are included.
        Me.wbReport.DocumentText = CourseSummaryHeader(False) & CourseSummaryExternalStandards() & CourseSummaryStandards(False) & LearningPlanComplete()
    End Sub

    Private Sub CreateCOSNotes()
        Me.wbReport.DocumentText = CourseSummaryHeader(True) & CourseSummaryExternalStandards() & CourseSummaryStandards(True) & LearningPlanComplete()
    End Sub

    Private Function CourseSummaryRow(ByVal Caption As String, ByVal Value As String) As String
        ' Bold caption in a 200px left column, value in the right column, matching the layout of
        ' the lesson report header.
        Return "<tr><td width='200px' valign='top'><strong>" & Caption & "</strong></td><td valign='top'>" & Value & "</td></tr>"
    End Function

    ''' <summary>
    ''' The Course Summary header: the course table and description, and with Notes the course
    ''' notes. Text is added as raw HTML, as in the lesson report.
    ''' </summary>
    Public Function CourseSummaryHeader(ByVal Notes As Boolean) As String
        Dim newReportString As String

        newReportString = "<html>"
        newReportString = newReportString & "<head>"
        newReportString = newReportString & "<title>Course Summary</title>"
        newReportString = newReportString & "</head>"
        newReportString = newReportString & "<body style='padding: 20px;'>"
        newReportString = newReportString & "<h1>Course Summary</h1>"
        newReportString = newReportString & "<hr/>"
        newReportString = newReportString & "<br/>"
        newReportString = newReportString & "<table width='700' border='0'>"
        newReportString = newReportString & CourseSummaryRow("Institution:", mdlData.Institution.InstitutionName)
        newReportString = newReportString & CourseSummaryRow("Course Name:", mdlData.Course.CourseName)
        newReportString = newReportString & CourseSummaryRow("Course Number:", mdlData.Course.CourseNumber)
        newReportString = newReportString & CourseSummaryRow("Instructor:", mdlData.Instructor.Name)
        newReportString = newReportString & CourseSummaryRow("Credit Hours:", mdlData.Course.CreditHours)
        newReportString = newReportString & CourseSummaryRow("Contact Hours:", mdlData.Course.ContactHours)
        newReportString = newReportString & CourseSummaryRow("Prerequisite:", mdlData.Course.PreRequisite)
        newReportString = newReportString & "</table>"
        newReportString = newReportString & "<br/>"
        newReportString = newReportString & "<strong>Course Description:</strong><br/>" & mdlData.Course.Description & "<br/><br/>"
        If Notes Then
            ' Course notes appear only in the "COS-N" report.
            newReportString = newReportString & "<strong>Course Notes:</strong><br/>" & mdlData.Course.Notes & "<br/><br/>"
        End If

        Return newReportString
    End Function

    ''' <summary>
    ''' Lists each group that has at least one included standard, with those standards only.
    ''' </summary>
    Public Function CourseSummaryExternalStandards() As String
        Dim newReportString As String = ""
        For i = 0 To mdlData.ExternalStandards.Length - 1
            Dim standardList As String = ""
            ' Groups whose Standard array is Nothing are skipped, the same as groups that have no
            ' included standards.
            If Not IsNothing(mdlData.ExternalStandards(i).Standard) Then
                For Each Standard In mdlData.ExternalStandards(i).Standard
                    If Standard.Include Then
                        standardList = standardList & "<li>" & Standard.Standard & ": " & Standard.Description & "</li>"
                    End If
                Next
            End If
            If standardList <> "" Then
                newReportString = newReportString & "<h3>" & mdlData.ExternalStandards(i).ExternalGroup & "</h3><ul>" & standardList & "</ul>"
            End If
        Next
        ' The section heading is added only when at least one group produced a list, so a course
        ' with no included standards shows no External Standards section.
        If newReportString <> "" Then
            newReportString = "<h2>External Standards</h2>" & newReportString
        End If
        Return newReportString
    End Function

    ''' <summary>
    ''' Nests each competency's learning objectives (Link = its LevelID) and each objective's
    ''' performance standards beneath it; with Notes each item's notes follow its name.
    ''' </summary>
    Public Function CourseSummaryStandards(ByVal Notes As Boolean) As String
        ' Section heading and sub-headings use the labels configured in mdlSettings rather than
        ' fixed text.
        Dim newReportString As String = "<h2>" & mdlSettings.Level1Standard & "</h2><ul>"
        For Each Level1 In mdlData.CourseLevel1
            Dim level2List As String = ""
            For Each Level2 In mdlData.CourseLevel2
                ' Link is a string compared with the parent's LevelID converted by CStr, so
                ' LevelID 5 matches Link "5". Level-2 items whose Link matches no level-1 item
                ' never appear, and each level-1 item scans the whole level-2 array.
                If Level2.Link = CStr(Level1.LevelID) Then
                    Dim level3List As String = ""
                    For Each Level3 In mdlData.CourseLevel3
                        If Level3.Link = CStr(Level2.LevelID) Then
                            level3List = level3List & "<li>" & CourseSummaryItem(Level3, Notes) & "</li>"
                        End If
                    Next
                    ' The level-3 sub-heading and list are added only when this objective has at
                    ' least one child, so items without children get no empty list.
                    level2List = level2List & "<li>" & CourseSummaryItem(Level2, Notes)
                    If level3List <> "" Then
                        level2List = level2List & "<br/><strong>" & mdlSettings.Level3Standard & "</strong><ul>" & level3List & "</ul>"
                    End If
                    level2List = level2List & "</li>"
                End If
            Next
            newReportString = newReportString & "<li>" & CourseSummaryItem(Level1, Notes)
            ' Likewise, the Level2Standard sub-heading appears only under a competency that has
            ' objectives.
            If level2List <> "" Then
                newReportString = newReportString & "<br/><strong>" & mdlSettings.Level2Standard & "</strong><ul>" & level2List & "</ul>"
            End If
            newReportString = newReportString & "</li>"
        Next
        Return newReportString & "</ul>"
    End Function

    ''' <summary>
    ''' Used for all three levels, which are each passed as Competency; with Notes the item's notes
    ''' follow its name on a new line in italics.
    ''' </summary>
    Private Function CourseSummaryItem(ByVal Item As Competency, ByVal Notes As Boolean) As String
        If Notes Then
            Return Item.Name & "<br/><em>" & Item.Notes & "</em>"
        End If
        Return Item.Name
    End Function

    ''' <summary>
    ''' Closes the body and html tags opened by LearningPlanHeader or CourseSummaryHeader, so each
    ''' report ends with this.
    ''' </summary>
    Public Function LearningPlanComplete() As String
        'Returns the footer
        Dim newReportString As String

        newReportString = ""
        newReportString = newReportString & "</body>"
        newReportString = newReportString & "</html>"

        Return newReportString

    End Function

    ''' <summary>
    ''' Opens the page-setup key for writing and saves the current values before blanking them, so
    ''' the restore can put them back. Any failure, such as a missing key leaving regKey Nothing, is
    ''' caught and ignored, and the report still shows.
    ''' </summary>
    Private Sub RemoveHeaderFooter()
        Try
            Dim regKey As RegistryKey
            regKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\PageSetup", True)
            Me.footer = regKey.GetValue("footer", 0)
            Me.header = regKey.GetValue("header", 0)
            regKey.SetValue("footer", "")
            regKey.SetValue("header", "")
            regKey.Close()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Writes the values saved on load back to the same key; errors are caught and ignored, as when
    ''' blanking them.
    ''' </summary>
    Private Sub ResetHeaderFooter()
        Try
            Dim regKey As RegistryKey
            regKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\PageSetup", True)
            regKey.SetValue("footer", Me.footer)
            regKey.SetValue("header", Me.header)
            regKey.Close()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnPrint_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnPrint.LinkClicked
        ' Printing uses the browser's print dialog, so the output picks up the blanked page-setup
        ' header and footer.
        Me.wbReport.ShowPrintDialog()
    End Sub
End Class
