<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms as a user would: LinkLabel clicks, and answers to the modal
''' dialogs and message boxes that a click opens.
''' </summary>
Friend Module Helpers
    ''' <summary>
    ''' The text of each message box answered through Answer, in order.
    ''' </summary>
    Friend Messages As New List(Of String)

    ''' <summary>
    ''' Starts a new course in a new temporary file, with every array empty.
    ''' </summary>
    Friend Function NewCourse() As String
        mdlSettings.XMLFileName = IO.Path.GetTempFileName()
        Institution = Nothing
        Instructor = Nothing
        Course = Nothing
        ExternalStandards = New ExternalStandardInformation() {}
        ActivityLog = New ActivityLogInformation() {}
        CourseLevel1 = New Competency() {}
        CourseLevel2 = New Competency() {}
        CourseLevel3 = New Competency() {}
        LearningPlan = New LearningPlanInformation() {}
        Messages.Clear()
        Return mdlSettings.XMLFileName
    End Function

    ''' <summary>
    ''' Clears the data and reads the course file back through clsXML.GetData.
    ''' </summary>
    Friend Sub ReadBack()
        Dim FileName As String = mdlSettings.XMLFileName
        NewCourse()
        IO.File.Delete(mdlSettings.XMLFileName)
        mdlSettings.XMLFileName = FileName
        Call New clsXML().GetData()
    End Sub

    Friend Sub Click(Link As LinkLabel)
        Dim OnLinkClicked = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        OnLinkClicked.Invoke(Link, New Object() {New LinkLabelLinkClickedEventArgs(Link.Links(0))})
    End Sub

    ''' <summary>
    ''' Answers the next modal form to open (a dialog or a message box) from inside its modal loop;
    ''' the last opened is found first, so a message box over a dialog is answered, not the dialog.
    ''' </summary>
    Friend Sub Answer(Handler As Action(Of Form))
        Dim Tick As New Timer With {.Interval = 20}
        AddHandler Tick.Tick, Sub()
                                  For Each OpenForm As Form In Application.OpenForms.Cast(Of Form).Reverse()
                                      If OpenForm.Modal AndAlso OpenForm.Visible Then
                                          Tick.Dispose()
                                          Dim Text = OpenForm.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                          If Text IsNot Nothing Then Messages.Add(Text.GetValue(OpenForm))
                                          Handler(OpenForm)
                                          Exit For
                                      End If
                                  Next
                              End Sub
        Tick.Start()
    End Sub

    ''' <summary>
    ''' Answers the next message box with the given button.
    ''' </summary>
    Friend Sub Answer(Result As DialogResult)
        Answer(Sub(Box) Box.DialogResult = Result)
    End Sub
End Module
