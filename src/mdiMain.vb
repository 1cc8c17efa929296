''' <summary>
''' Main MDI window that manages the current curriculum file and opens the app's child forms. A
''' shared XMLFileName is set from the Open, Save As and New dialogs or during the welcome step, and
''' is checked on close; clsXML is created fresh for each load or write. The file-related menus stay
''' hidden until a file name is chosen. Most menu items reuse one default instance of a child form,
''' but each report menu item creates a new report window.
''' </summary>
Public Class mdiMain
    Private m_ChildFormNumber As Integer

    Private Sub OpenFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Dim OpenFileDialog As New OpenFileDialog
        ' The dialog starts in the user's Documents folder. The filter uses the "label|pattern"
        ' form, so only files ending in .mcd are listed.
        OpenFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog.Filter = "Velrerel Curriculum Development (*.mcd)|*.mcd"
        If OpenFileDialog.ShowDialog(Me) = DialogResult.OK Then
            ' The chosen path is stored before clsXML is created, and no path is passed to
            ' GetData, so this order must be kept.
            XMLFileName = OpenFileDialog.FileName
            Dim xml As New clsXML()
            xml.GetData()
            ' Menus are shown only after GetData returns, so an exception while loading leaves
            ' them hidden.
            Call MenuVisible(True)
        End If
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim SaveFileDialog As New SaveFileDialog()
        SaveFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialog.Filter = "Velrerel Curriculum Development (*.mcd)|*.mcd"
        If SaveFileDialog.ShowDialog(Me) = DialogResult.OK Then
            ' A cancelled dialog leaves XMLFileName and the data unchanged.
            XMLFileName = SaveFileDialog.FileName
            Dim xml As New clsXML()
            xml.WriteData()
        End If
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    Private Sub btnStandards_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' frmStandards is the default form instance, so repeated clicks reuse and refocus one
        ' window. Fill docking makes it take the whole MDI client area.
        frmStandards.MdiParent = Me
        frmStandards.Dock = DockStyle.Fill
        frmStandards.Show()
        frmStandards.BringToFront()

    End Sub

    Private Sub btnCourseStandards_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        frmStandards.MdiParent = Me
        frmStandards.Dock = DockStyle.Fill
        frmStandards.Show()
        frmStandards.BringToFront()
    End Sub
    Private Sub mnuInstructor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInstructor.Click
        ' Show on an already open default instance does not open a second copy. BringToFront moves
        ' it above the other child windows.
        frmInstructor.MdiParent = Me
        frmInstructor.Show()
        frmInstructor.BringToFront()
    End Sub
    Private Sub mnuInstitution_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInstitution.Click
        frmInstitution.MdiParent = Me
        frmInstitution.Show()
        frmInstitution.BringToFront()
    End Sub

    Private Sub mnuExternalGroups_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExternalGroups.Click
        frmExternalGroups.MdiParent = Me
        frmExternalGroups.Show()
        frmExternalGroups.BringToFront()
    End Sub

    Private Sub mnuFileActivity_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFileActivity.Click
        frmActivityLog.MdiParent = Me
        frmActivityLog.Show()
        frmActivityLog.BringToFront()
    End Sub

    Private Sub mnuCourseInformation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCourseInformation.Click
        frmCourseInformation.MdiParent = Me
        frmCourseInformation.Show()
        frmCourseInformation.BringToFront()
    End Sub

    Private Sub mnuCourseStandards_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCourseStandards.Click
        frmStandards.MdiParent = Me
        frmStandards.Show()
        frmStandards.BringToFront()
    End Sub

    Private Sub LearningPlansToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LearningPlansToolStripMenuItem.Click
        frmLearningPlan.MdiParent = Me
        frmLearningPlan.Show()
        frmLearningPlan.BringToFront()
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        ' Only a target path is chosen here and nothing is written yet. The file is first written
        ' when Save, Save As or the closing prompt calls WriteData.
        Dim SaveFileDialog As New SaveFileDialog()
        SaveFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialog.Filter = "Velrerel Curriculum Development (*.mcd)|*.mcd"
        If SaveFileDialog.ShowDialog(Me) = DialogResult.OK Then
            XMLFileName = SaveFileDialog.FileName
            Call MenuVisible(True)
            frmCourseInformation.MdiParent = Me
            frmCourseInformation.Show()
            frmCourseInformation.BringToFront()
        End If

    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Call SaveData()
    End Sub

    Private Sub mdiMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If XMLFileName <> "" Then
            ' Any non-empty file name triggers the prompt, even if nothing was edited. The close
            ' cannot be cancelled here, so choosing No discards unsaved changes.
            If MessageBox.Show("Would you like to save any changes?", "Save?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = _
               Windows.Forms.DialogResult.Yes Then
                Dim xml As New clsXML()
                xml.WriteData()
            End If
        End If
    End Sub

    Private Sub mdiMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The file menus start hidden so that no data form can open before a file is chosen.
        Call MenuVisible(False)
        Call AssignInstitutionInformation()
        Me.Text = ApplicationName
        ' ShowDialog blocks until the welcome form closes. The checks below therefore see any file
        ' name or NewFile flag it set.
        frmWelcome.ShowDialog()

        ' Menus are revealed only if the welcome step left a file name set.
        If XMLFileName <> "" Then
            Call MenuVisible(True)
        End If

        If frmWelcome.NewFile Then
            'if new file then show course information form
            frmCourseInformation.MdiParent = Me
            frmCourseInformation.Show()
            frmCourseInformation.BringToFront()
        End If
        ' With no file chosen, the title ends in a bare " - ". For example, a file named C:\a.mcd
        ' gives "<ApplicationName> - C:\a.mcd".
        Me.Text = ApplicationName & " - " & XMLFileName
        'dispose of the welcome form
        frmWelcome.Dispose()
    End Sub

    ''' <summary>
    ''' Save and Save As are switched together with the data and report menus, so saving is offered
    ''' only while a file name exists.
    ''' </summary>
    Private Sub MenuVisible(ByVal IsVisible As Boolean)
        mnuCourseDropDown.Visible = IsVisible
        mnuBackgroundDropDown.Visible = IsVisible
        mnuActivityDropDown.Visible = IsVisible
        SaveAsToolStripMenuItem.Visible = IsVisible
        SaveToolStripMenuItem.Visible = IsVisible
        ToolStripSeparator3.Visible = IsVisible
        mnuReportsDropDown.Visible = IsVisible
    End Sub

    Private Sub mnuAnalyzeCurriculum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAnalyzeCurriculum.Click
        frmAnalyze.MdiParent = Me
        frmAnalyze.Show()
        frmAnalyze.BringToFront()
    End Sub

    Private Sub mnuOutcomeSummary_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOutcomeSummary.Click
        ' A new report form is created on each click, so several reports can be open at once.
        ' Before Show, ReportType selects the variant: "COS", "LP" or "COS-N".
        Dim frmReport As New frmPrintOutcomeSummary
        frmReport.ReportType = "COS"
        frmReport.MdiParent = Me
        frmReport.Show()
    End Sub

    Private Sub mnuLearningPlans_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuLearningPlans.Click
        Dim frmReport As New frmPrintOutcomeSummary
        frmReport.ReportType = "LP"
        frmReport.MdiParent = Me
        frmReport.Show()
    End Sub

    Private Sub mnuOutcomeSummaryNotes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOutcomeSummaryNotes.Click
        Dim frmReport As New frmPrintOutcomeSummary
        frmReport.ReportType = "COS-N"
        frmReport.MdiParent = Me
        frmReport.Show()
    End Sub
End Class
