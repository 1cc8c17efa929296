' Builds a read-only checklist in the grid dgvAnalyze when the form loads, one row per item of the
' course data held in mdlData. Each of the seven text fields is marked Entered or Missing, and the
' row is colored green or red. The last row is headed by the label in mdlSettings.Level1Standard.
' It counts the entries in mdlData.CourseLevel1 and adds a middle, orange grade for too few
' entries. The grid is filled once, from whatever mdlData holds at load time.
Imports System.ComponentModel

Public Class frmAnalyze

    ''' <summary>
    ''' Each row gets one of these three colors, and both cells of that row always get the same one.
    ''' </summary>
    Private ColorGood As Color = Color.Green
    Private ColorMedium As Color = Color.Orange
    Private ColorBad As Color = Color.Red

    ''' <summary>
    ''' Appends rows to the grid without clearing it, so calling this again would add a second set
    ''' of rows below the first.
    ''' </summary>
    Private Sub AnalyzeFile()

        ' Every block follows the same pattern: it adds a row, then reaches it as the last row by
        ' index, and fills column 0 with the item's label and column 1 with its status.
        dgvAnalyze.Rows.Add()
        With dgvAnalyze.Rows(dgvAnalyze.Rows.Count - 1)
            .Cells(0).Value = "Course Name"
            ' VB string comparison treats Nothing as equal to "", so an unset field counts as
            ' Missing, while text made only of spaces counts as Entered.
            If mdlData.Course.CourseName <> "" Then
                .Cells(1).Value = "Entered"
                .Cells(1).Style.BackColor = ColorGood
                .Cells(0).Style.BackColor = ColorGood
            Else
                .Cells(1).Value = "Missing"
                .Cells(1).Style.BackColor = ColorBad
                .Cells(0).Style.BackColor = ColorBad
            End If
        End With

        dgvAnalyze.Rows.Add()
        With dgvAnalyze.Rows(dgvAnalyze.Rows.Count - 1)
            .Cells(0).Value = "Course Number"
            If mdlData.Course.CourseNumber <> "" Then
                .Cells(1).Value = "Entered"
                .Cells(1).Style.BackColor = ColorGood
                .Cells(0).Style.BackColor = ColorGood
            Else
                .Cells(1).Value = "Missing"
                .Cells(1).Style.BackColor = ColorBad
                .Cells(0).Style.BackColor = ColorBad
            End If
        End With

        dgvAnalyze.Rows.Add()
        With dgvAnalyze.Rows(dgvAnalyze.Rows.Count - 1)
            .Cells(0).Value = "Course Description"
            If mdlData.Course.Description <> "" Then
                .Cells(1).Value = "Entered"
                .Cells(1).Style.BackColor = ColorGood
                .Cells(0).Style.BackColor = ColorGood
            Else
                .Cells(1).Value = "Missing"
                .Cells(1).Style.BackColor = ColorBad
                .Cells(0).Style.BackColor = ColorBad
            End If
        End With


        dgvAnalyze.Rows.Add()
        With dgvAnalyze.Rows(dgvAnalyze.Rows.Count - 1)
            .Cells(0).Value = "Institution Name"
            If mdlData.Institution.InstitutionName <> "" Then
                .Cells(1).Value = "Entered"
                .Cells(1).Style.BackColor = ColorGood
                .Cells(0).Style.BackColor = ColorGood
            Else
                .Cells(1).Value = "Missing"
                .Cells(1).Style.BackColor = ColorBad
                .Cells(0).Style.BackColor = ColorBad
            End If
        End With

        dgvAnalyze.Rows.Add()
        With dgvAnalyze.Rows(dgvAnalyze.Rows.Count - 1)
            .Cells(0).Value = "Instructor Name"
            If mdlData.Instructor.Name <> "" Then
                .Cells(1).Value = "Entered"
                .Cells(1).Style.BackColor = ColorGood
                .Cells(0).Style.BackColor = ColorGood
            Else
                .Cells(1).Value = "Missing"
                .Cells(1).Style.BackColor = ColorBad
                .Cells(0).Style.BackColor = ColorBad
            End If
        End With

        dgvAnalyze.Rows.Add()
        With dgvAnalyze.Rows(dgvAnalyze.Rows.Count - 1)
            .Cells(0).Value = "Instructor Telephone"
            If mdlData.Instructor.Telephone <> "" Then
                .Cells(1).Value = "Entered"
                .Cells(1).Style.BackColor = ColorGood
                .Cells(0).Style.BackColor = ColorGood
            Else
                .Cells(1).Value = "Missing"
                .Cells(1).Style.BackColor = ColorBad
                .Cells(0).Style.BackColor = ColorBad
            End If
        End With

        dgvAnalyze.Rows.Add()
        With dgvAnalyze.Rows(dgvAnalyze.Rows.Count - 1)
            .Cells(0).Value = "Instructor Email"
            If mdlData.Instructor.Email <> "" Then
                .Cells(1).Value = "Entered"
                .Cells(1).Style.BackColor = ColorGood
                .Cells(0).Style.BackColor = ColorGood
            Else
                .Cells(1).Value = "Missing"
                .Cells(1).Style.BackColor = ColorBad
                .Cells(0).Style.BackColor = ColorBad
            End If
        End With

        dgvAnalyze.Rows.Add()
        With dgvAnalyze.Rows(dgvAnalyze.Rows.Count - 1)
            ' This row's label comes from settings rather than fixed text, unlike the rows above
            ' it.
            .Cells(0).Value = mdlSettings.Level1Standard
            ' Zero entries is the only case that is red; any non-zero count is shown with the
            ' number prepended.
            If mdlData.CourseLevel1.Length = 0 Then
                .Cells(1).Value = "Missing"
                .Cells(1).Style.BackColor = ColorBad
                .Cells(0).Style.BackColor = ColorBad
            ElseIf mdlData.CourseLevel1.Length < 3 OrElse mdlData.CourseLevel1.Length < (mdlData.Course.CreditHours * 3) Then
                .Cells(1).Value = mdlData.CourseLevel1.Length & " Entered"
                .Cells(1).Style.BackColor = ColorMedium
                .Cells(0).Style.BackColor = ColorMedium
            Else
                .Cells(1).Value = mdlData.CourseLevel1.Length & " Entered"
                .Cells(1).Style.BackColor = ColorGood
                .Cells(0).Style.BackColor = ColorGood
            End If
        End With

    End Sub


    ''' <summary>
    ''' The analysis runs only here, so later changes to mdlData are not reflected until the form is
    ''' opened again.
    ''' </summary>
    Private Sub frmAnalyze_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AnalyzeFile()
        ' TopMost keeps this summary above other windows, including the main form.
        Me.TopMost = True
    End Sub

End Class
