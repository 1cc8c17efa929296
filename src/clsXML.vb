''' <summary>
''' Moves the data in mdlData to and from the XML file named in mdlSettings.XMLFileName. WriteData
''' and the Read routines must agree on every element name and its nesting.
''' </summary>
Public Class clsXML
    ''' <summary>
    ''' Each reader loads the file itself, so the calls do not depend on each other's results. If
    ''' one throws, the sections read before it hold the file's data and the later ones keep their
    ''' previous values.
    ''' </summary>
    Public Sub GetData()
        'Purpose: Wrapper to get the XML data into the local mdlData
        '         variables

        Call ReadInstitution()
        Call ReadInstructor()
        Call ReadActivityLog()
        Call ReadCourseInformation()
        Call ReadExternalStandards()
        Call ReadLevel1Standards()
        Call ReadLevel2Standards()
        Call ReadLevel3Standards()
        Call ReadLearningPlans()
    End Sub 'GetData

    ''' <summary>
    ''' Escapes the five XML special characters so that free text cannot break the hand-built
    ''' markup. For example, "R&amp;D &lt;1&gt;" becomes "R&amp;amp;D &amp;lt;1&amp;gt;".
    ''' </summary>
    Public Function RemoveIllegalCharacters(ByVal myString As String) As String
        'Purpose: Identifies and removes illegal XML characters 
        '         from the passed string

        If myString = vbNullString Then myString = ""
        ' Ampersands must be escaped first. If this ran after the others, the & in "&lt;" would be
        ' escaped again, and "<" would be written as "&amp;lt;".
        If myString.Contains("&") = True Then myString = myString.Replace("&", "&amp;")
        If myString.Contains("<") = True Then myString = myString.Replace("<", "&lt;")
        If myString.Contains(">") = True Then myString = myString.Replace(">", "&gt;")
        If myString.Contains("'") = True Then myString = myString.Replace("'", "&apos;")
        If myString.Contains(Chr(34)) = True Then myString = myString.Replace(Chr(34), "&quot;")

        Return myString
    End Function 'RemoveIllegalCharacters

    ''' <summary>
    ''' There is no Nothing check here, unlike RemoveIllegalCharacters. A Nothing argument throws at
    ''' the first Contains.
    ''' </summary>
    Public Function ReplaceIllegalCharacters(ByVal myString As String) As String
        'Purpose: Identifies and replaces illegal XML characters 
        '         with legal character equivalents

        If myString.Contains("&lt;") Then myString = myString.Replace("&lt;", "<")
        If myString.Contains("&gt;") Then myString = myString.Replace("&gt;", ">")
        ' &amp; is decoded after &lt; and &gt;, so the text "&amp;lt;" comes back as "&lt;" rather
        ' than "<".
        If myString.Contains("&amp;") Then myString = myString.Replace("&amp;", "&")
        If myString.Contains("&apos;") Then myString = myString.Replace("&apos;", "'")
        If myString.Contains("&quot;") Then myString = myString.Replace("&quot;", Chr(34))

        Return myString
    End Function 'ReplaceIllegalCharacters

    Public Sub WriteData()
        'Purpose: Creates a string to represent the entire XML file
        '         that is then written to the file

        'Declare local variables
        Dim myOutput As String = ""
        Dim myWriter As System.IO.StreamWriter

        'Set the XML header and document element
        myOutput = "<?xml version='1.0' encoding='us-ascii'?>" & vbNewLine
        ' The readers never check for this root element, because they search the whole document by
        ' tag name.
        myOutput = myOutput & "<coreinformation>" & vbNewLine

        'Set the institution information
        myOutput = myOutput & "<institution>" & vbNewLine
        myOutput = myOutput & "<name>" & RemoveIllegalCharacters(mdlData.Institution.InstitutionName) & "</name>" & vbNewLine
        myOutput = myOutput & "<streetaddress>" & RemoveIllegalCharacters(mdlData.Institution.StreetAddress) & "</streetaddress>" & vbNewLine
        myOutput = myOutput & "<city>" & RemoveIllegalCharacters(mdlData.Institution.City) & "</city>" & vbNewLine
        myOutput = myOutput & "<state>" & RemoveIllegalCharacters(mdlData.Institution.State) & "</state>" & vbNewLine
        myOutput = myOutput & "<zipcode>" & RemoveIllegalCharacters(mdlData.Institution.ZipCode) & "</zipcode>" & vbNewLine
        myOutput = myOutput & "</institution>" & vbNewLine

        'Set the instructor information
        myOutput = myOutput & "<instructor>" & vbNewLine
        myOutput = myOutput & "<name>" & RemoveIllegalCharacters(mdlData.Instructor.Name) & "</name>" & vbNewLine
        myOutput = myOutput & "<telephone>" & RemoveIllegalCharacters(mdlData.Instructor.Telephone) & "</telephone>" & vbNewLine
        myOutput = myOutput & "<fax>" & RemoveIllegalCharacters(mdlData.Instructor.Fax) & "</fax>" & vbNewLine
        myOutput = myOutput & "<email>" & RemoveIllegalCharacters(mdlData.Instructor.Email) & "</email>" & vbNewLine
        myOutput = myOutput & "</instructor>" & vbNewLine

        'Set the course information
        myOutput = myOutput & "<course>" & vbNewLine
        myOutput = myOutput & "<name>" & RemoveIllegalCharacters(mdlData.Course.CourseName) & "</name>" & vbNewLine
        myOutput = myOutput & "<number>" & RemoveIllegalCharacters(mdlData.Course.CourseNumber) & "</number>" & vbNewLine
        myOutput = myOutput & "<description>" & RemoveIllegalCharacters(mdlData.Course.Description) & "</description>" & vbNewLine
        ' The same culture rule applies to the decimal hours. 3.5 is written as "3.5" or "3,5"
        ' depending on the decimal separator, and CDec in ReadCourseInformation reads it back with
        ' that separator.
        myOutput = myOutput & "<credithours>" & RemoveIllegalCharacters(CStr(mdlData.Course.CreditHours)) & "</credithours>" & vbNewLine
        myOutput = myOutput & "<contacthours>" & RemoveIllegalCharacters(CStr(mdlData.Course.ContactHours)) & "</contacthours>" & vbNewLine
        myOutput = myOutput & "<prerequisite>" & RemoveIllegalCharacters(mdlData.Course.PreRequisite) & "</prerequisite>" & vbNewLine
        myOutput = myOutput & "<notes>" & RemoveIllegalCharacters(mdlData.Course.Notes) & "</notes>" & vbNewLine
        myOutput = myOutput & "</course>" & vbNewLine

        'Set the activity log information
        myOutput = myOutput & "<activitylog>" & vbNewLine
        ' ActivityLog, ExternalStandards, CourseLevel1 to 3 and LearningPlan must not be Nothing.
        ' An empty array writes only the opening and closing container tags.
        For i As Integer = 0 To mdlData.ActivityLog.Length - 1
            myOutput = myOutput & "<activities>" & vbNewLine
            ' CStr of a Date and the CDate in ReadActivityLog both use the current culture. A file
            ' reads back only under regional settings that parse the same date format. A date
            ' whose time is midnight is written without a time part.
            myOutput = myOutput & "<activitydate>" & RemoveIllegalCharacters(CStr(mdlData.ActivityLog(i).ActivityDate)) & "</activitydate>" & vbNewLine
            myOutput = myOutput & "<activity>" & RemoveIllegalCharacters(mdlData.ActivityLog(i).Activity) & "</activity>" & vbNewLine
            myOutput = myOutput & "<notes>" & RemoveIllegalCharacters(mdlData.ActivityLog(i).Notes) & "</notes>" & vbNewLine
            myOutput = myOutput & "</activities>" & vbNewLine
        Next i
        myOutput = myOutput & "</activitylog>" & vbNewLine

        'Set the external program standards information
        myOutput = myOutput & "<externalstandards>" & vbNewLine
        For i As Integer = 0 To mdlData.ExternalStandards.Length - 1
            myOutput = myOutput & "<externalgroup>" & vbNewLine

            myOutput = myOutput & "<groupid>" & RemoveIllegalCharacters(CStr(mdlData.ExternalStandards(i).GroupID)) & "</groupid>" & vbNewLine
            myOutput = myOutput & "<name>" & RemoveIllegalCharacters(mdlData.ExternalStandards(i).ExternalGroup) & "</name>" & vbNewLine
            myOutput = myOutput & "<description>" & RemoveIllegalCharacters(mdlData.ExternalStandards(i).ExternalGroupDescription) & "</description>" & vbNewLine

            ' A group whose Standard array is Nothing is written with no standards elements. It
            ' reads back with an empty array.
            If Not IsNothing(mdlData.ExternalStandards(i).Standard) Then
                For j As Integer = 0 To mdlData.ExternalStandards(i).Standard.Length - 1
                    myOutput = myOutput & "<standards>" & vbNewLine
                    myOutput = myOutput & "<standardid>" & RemoveIllegalCharacters(CStr(mdlData.ExternalStandards(i).Standard(j).StandardID)) & "</standardid>" & vbNewLine
                    myOutput = myOutput & "<standard>" & RemoveIllegalCharacters(mdlData.ExternalStandards(i).Standard(j).Standard) & "</standard>" & vbNewLine
                    myOutput = myOutput & "<description>" & RemoveIllegalCharacters(mdlData.ExternalStandards(i).Standard(j).Description) & "</description>" & vbNewLine
                    ' CStr of a Boolean writes "True" or "False", which CBool in
                    ' ReadExternalStandards turns back into the same value.
                    myOutput = myOutput & "<include>" & RemoveIllegalCharacters(CStr(mdlData.ExternalStandards(i).Standard(j).Include)) & "</include>" & vbNewLine
                    myOutput = myOutput & "</standards>" & vbNewLine
                Next j
            End If

            myOutput = myOutput & "</externalgroup>" & vbNewLine
        Next i
        myOutput = myOutput & "</externalstandards>" & vbNewLine

        'Set the level 1 standards information
        myOutput = myOutput & "<level1>" & vbNewLine
        For i As Integer = 0 To mdlData.CourseLevel1.Length - 1
            myOutput = myOutput & "<level1standards>" & vbNewLine
            myOutput = myOutput & "<standardid>" & RemoveIllegalCharacters(CStr(mdlData.CourseLevel1(i).LevelID)) & "</standardid>" & vbNewLine
            myOutput = myOutput & "<standard>" & RemoveIllegalCharacters(mdlData.CourseLevel1(i).Name) & "</standard>" & vbNewLine
            myOutput = myOutput & "<notes>" & RemoveIllegalCharacters(mdlData.CourseLevel1(i).Notes) & "</notes>" & vbNewLine
            myOutput = myOutput & "<link>" & RemoveIllegalCharacters(mdlData.CourseLevel1(i).Link) & "</link>" & vbNewLine
            myOutput = myOutput & "</level1standards>" & vbNewLine
        Next i
        myOutput = myOutput & "</level1>" & vbNewLine

        'Set the level 2 standards information
        myOutput = myOutput & "<level2>" & vbNewLine
        For i As Integer = 0 To mdlData.CourseLevel2.Length - 1
            myOutput = myOutput & "<level2standards>" & vbNewLine
            myOutput = myOutput & "<standardid>" & RemoveIllegalCharacters(CStr(mdlData.CourseLevel2(i).LevelID)) & "</standardid>" & vbNewLine
            myOutput = myOutput & "<standard>" & RemoveIllegalCharacters(mdlData.CourseLevel2(i).Name) & "</standard>" & vbNewLine
            myOutput = myOutput & "<notes>" & RemoveIllegalCharacters(mdlData.CourseLevel2(i).Notes) & "</notes>" & vbNewLine
            myOutput = myOutput & "<link>" & RemoveIllegalCharacters(mdlData.CourseLevel2(i).Link) & "</link>" & vbNewLine
            myOutput = myOutput & "</level2standards>" & vbNewLine
        Next i
        myOutput = myOutput & "</level2>" & vbNewLine

        'Set the level 3 standards information
        myOutput = myOutput & "<level3>" & vbNewLine
        For i As Integer = 0 To mdlData.CourseLevel3.Length - 1
            myOutput = myOutput & "<level3standards>" & vbNewLine
            myOutput = myOutput & "<standardid>" & RemoveIllegalCharacters(CStr(mdlData.CourseLevel3(i).LevelID)) & "</standardid>" & vbNewLine
            myOutput = myOutput & "<standard>" & RemoveIllegalCharacters(mdlData.CourseLevel3(i).Name) & "</standard>" & vbNewLine
            myOutput = myOutput & "<notes>" & RemoveIllegalCharacters(mdlData.CourseLevel3(i).Notes) & "</notes>" & vbNewLine
            myOutput = myOutput & "<link>" & RemoveIllegalCharacters(mdlData.CourseLevel3(i).Link) & "</link>" & vbNewLine
            myOutput = myOutput & "</level3standards>" & vbNewLine
        Next i
        myOutput = myOutput & "</level3>" & vbNewLine

        'Set the learning plan information
        myOutput = myOutput & "<learningplans>" & vbNewLine

        For i As Integer = 0 To mdlData.LearningPlan.Length - 1
            myOutput = myOutput & "<learningplan>" & vbNewLine

            myOutput = myOutput & "<planid>" & RemoveIllegalCharacters(CStr(mdlData.LearningPlan(i).PlanID)) & "</planid>" & vbNewLine
            myOutput = myOutput & "<name>" & RemoveIllegalCharacters(mdlData.LearningPlan(i).Name) & "</name>" & vbNewLine
            myOutput = myOutput & "<overview>" & RemoveIllegalCharacters(mdlData.LearningPlan(i).Overview) & "</overview>" & vbNewLine
            myOutput = myOutput & "<order>" & RemoveIllegalCharacters(CStr(mdlData.LearningPlan(i).Order)) & "</order>" & vbNewLine

            ' StandardLinks, Activities and Assessments must not be Nothing here, because Length
            ' would throw. Unlike Standard above, no Nothing check is made. ReadLearningPlans
            ' always leaves them as arrays, at least empty ones.
            If mdlData.LearningPlan(i).StandardLinks.Length > 0 Then
                For j As Integer = 0 To mdlData.LearningPlan(i).StandardLinks.Length - 1
                    myOutput = myOutput & "<linkedstandard>" & vbNewLine

                    myOutput = myOutput & "<id>" & RemoveIllegalCharacters(CStr(mdlData.LearningPlan(i).StandardLinks(j))) & "</id>" & vbNewLine

                    myOutput = myOutput & "</linkedstandard>" & vbNewLine
                Next j
            End If

            If mdlData.LearningPlan(i).Activities.Length > 0 Then
                For j As Integer = 0 To mdlData.LearningPlan(i).Activities.Length - 1
                    myOutput = myOutput & "<learningactivities>" & vbNewLine

                    myOutput = myOutput & "<id>" & RemoveIllegalCharacters(CStr(mdlData.LearningPlan(i).Activities(j).ActivityID)) & "</id>" & vbNewLine
                    myOutput = myOutput & "<name>" & RemoveIllegalCharacters(mdlData.LearningPlan(i).Activities(j).Name) & "</name>" & vbNewLine
                    myOutput = myOutput & "<notes>" & RemoveIllegalCharacters(mdlData.LearningPlan(i).Activities(j).Notes) & "</notes>" & vbNewLine
                    myOutput = myOutput & "<order>" & RemoveIllegalCharacters(CStr(mdlData.LearningPlan(i).Activities(j).Order)) & "</order>" & vbNewLine

                    myOutput = myOutput & "</learningactivities>" & vbNewLine
                Next j

            End If

            If mdlData.LearningPlan(i).Assessments.Length > 0 Then
                For j As Integer = 0 To mdlData.LearningPlan(i).Assessments.Length - 1
                    myOutput = myOutput & "<assessments>" & vbNewLine

                    myOutput = myOutput & "<id>" & RemoveIllegalCharacters(CStr(mdlData.LearningPlan(i).Assessments(j).AssessmentID)) & "</id>" & vbNewLine
                    myOutput = myOutput & "<name>" & RemoveIllegalCharacters(mdlData.LearningPlan(i).Assessments(j).Name) & "</name>" & vbNewLine
                    myOutput = myOutput & "<notes>" & RemoveIllegalCharacters(mdlData.LearningPlan(i).Assessments(j).Notes) & "</notes>" & vbNewLine
                    myOutput = myOutput & "<scale>" & RemoveIllegalCharacters(mdlData.LearningPlan(i).Assessments(j).Scale) & "</scale>" & vbNewLine
                    myOutput = myOutput & "<order>" & RemoveIllegalCharacters(CStr(mdlData.LearningPlan(i).Assessments(j).Order)) & "</order>" & vbNewLine

                    myOutput = myOutput & "</assessments>" & vbNewLine
                Next j
            End If

            myOutput = myOutput & "</learningplan>" & vbNewLine
        Next i

        myOutput = myOutput & "</learningplans>" & vbNewLine

        'Set the document element end tag
        myOutput = myOutput & "</coreinformation>"

        'Write the myOutput string to the file
        myWriter = My.Computer.FileSystem.OpenTextFileWriter(mdlSettings.XMLFileName, False)
        ' False overwrites the whole file rather than appending to it.
        Try
            myWriter.Write(myOutput)
        Finally
            myWriter.Close()
        End Try

        'update the form title
        mdiMain.Text = mdlSettings.ApplicationName & " - " & mdlSettings.XMLFileName
    End Sub 'WriteData

    Private Sub ReadExternalStandards()
        'Purpose: Reads the XML file to get the external program information

        'Initialize the externam standards array
        Erase mdlData.ExternalStandards
        ' ReDim to -1 leaves a zero-length array, not Nothing. WriteData and the Length-based
        ' growth below can then use it even when the file holds no groups.
        ReDim mdlData.ExternalStandards(-1)

        'declare local variables
        Dim myDoc As New System.Xml.XmlDocument
        'load the XML document
        myDoc.XmlResolver = Nothing
        myDoc.Load(mdlSettings.XMLFileName)

        'select the XML nodes
        ' GetElementsByTagName matches at any depth, not only under externalstandards. The tag
        ' names that mark records (externalgroup, learningplan, activities, institution, course,
        ' instructor, level1standards and the rest) must therefore stay unique in the whole file.
        Dim myNodeList As System.Xml.XmlNodeList = myDoc.GetElementsByTagName("externalgroup")

        'loop through the XML nodes and populate the array
        For Each myElement As System.Xml.XmlElement In myNodeList

            ' Each record grows the array by one, and the old Length is the new last index. For
            ' example, Length 2 becomes 3 and the record goes into index 2.
            ReDim Preserve mdlData.ExternalStandards(mdlData.ExternalStandards.Length)
            With mdlData.ExternalStandards(mdlData.ExternalStandards.Length - 1)
                'Get the external group information
                .GroupID = CLng(ReplaceIllegalCharacters(myElement.Item("groupid").InnerText))
                .ExternalGroup = ReplaceIllegalCharacters(myElement.Item("name").InnerText)
                .ExternalGroupDescription = ReplaceIllegalCharacters(myElement.Item("description").InnerText)

                'Get the standards sub-nodes
                Dim standardNodes As System.Xml.XmlNodeList = myElement.SelectNodes("standards")

                'reset the standards lists
                ReDim .Standard(-1)

                'loop and populate the standards
                For Each StandardNode In standardNodes
                    ' StandardNode, LinkNode, ActivityNode and AssessmentNode are untyped, so
                    ' StandardNode("standardid").innertext is a late-bound call on an XmlElement.
                    ' This needs Option Strict Off, and a misspelt member fails only at run time.
                    ReDim Preserve .Standard(.Standard.Length)
                    .Standard(.Standard.Length - 1).StandardID = CLng(ReplaceIllegalCharacters(StandardNode("standardid").innertext))
                    .Standard(.Standard.Length - 1).Standard = ReplaceIllegalCharacters(StandardNode("standard").innertext)
                    .Standard(.Standard.Length - 1).Description = ReplaceIllegalCharacters(StandardNode("description").innertext)
                    .Standard(.Standard.Length - 1).Include = CBool(ReplaceIllegalCharacters(StandardNode("include").innertext))
                Next
            End With
        Next myElement

    End Sub 'ReadExternalStandards

    Private Sub ReadLearningPlans()
        'Purpose: Reads the learning plan information from the XML file

        'Re-initialize the learning plan array
        Erase mdlData.LearningPlan
        ReDim mdlData.LearningPlan(-1)

        'Declare local variables
        Dim myDoc As New System.Xml.XmlDocument
        'load the xml document
        myDoc.XmlResolver = Nothing
        myDoc.Load(mdlSettings.XMLFileName)

        'select the xml nodes
        ' learningplans is a different tag name, so only the individual plans match here.
        Dim myNodeList As System.Xml.XmlNodeList = myDoc.GetElementsByTagName("learningplan")

        'loop through the xml nodes and populate the array
        For Each X As System.Xml.XmlElement In myNodeList
            'resize the array
            ReDim Preserve mdlData.LearningPlan(mdlData.LearningPlan.Length)
            With mdlData.LearningPlan(mdlData.LearningPlan.Length - 1)
                'get the plan information
                .PlanID = CLng(ReplaceIllegalCharacters(X.Item("planid").InnerText))
                .Name = ReplaceIllegalCharacters(X.Item("name").InnerText)
                .Overview = ReplaceIllegalCharacters(X.Item("overview").InnerText)
                ' Order goes through Val, so a blank value reads as 0 and "3rd" reads as 3 instead
                ' of throwing. PlanID above must be a valid number or CLng throws.
                .Order = CLng(Val(X.Item("order").InnerText))

                'get the linked standards
                Dim myStandardLinksNode As System.Xml.XmlNodeList = X.SelectNodes("linkedstandard")
                'resize the child array
                ReDim .StandardLinks(-1)
                'loop through the nodelist
                For Each LinkNode In myStandardLinksNode
                    'resize the child array
                    ReDim Preserve .StandardLinks(.StandardLinks.Length)

                    'get the linked standard information
                    .StandardLinks(.StandardLinks.Length - 1) = CLng(LinkNode("id").innerText)
                Next
                'get the learning activities
                Dim myActivitiesNode As System.Xml.XmlNodeList = X.SelectNodes("learningactivities")
                'resize the child array
                ReDim .Activities(-1)
                'loop through the nodelist
                For Each ActivityNode In myActivitiesNode
                    'resize the child array
                    ReDim Preserve .Activities(.Activities.Length)

                    'get the activity information
                    .Activities(.Activities.Length - 1).ActivityID = CLng(ActivityNode("id").innerText)
                    .Activities(.Activities.Length - 1).Name = ReplaceIllegalCharacters(ActivityNode("name").innerText)
                    .Activities(.Activities.Length - 1).Notes = ReplaceIllegalCharacters(ActivityNode("notes").innerText)
                    .Activities(.Activities.Length - 1).Order = CLng(Val(ActivityNode("order").innerText))
                Next
                'get the assessments
                Dim myAssessmentsNode As System.Xml.XmlNodeList = X.SelectNodes("assessments")
                'resize the child array
                ReDim .Assessments(-1)
                'loop through the nodelist
                For Each AssessmentNode In myAssessmentsNode
                    'resize the child array
                    ReDim Preserve .Assessments(.Assessments.Length)

                    'get the assessment information
                    .Assessments(.Assessments.Length - 1).AssessmentID = CLng(AssessmentNode("id").innerText)
                    .Assessments(.Assessments.Length - 1).Name = ReplaceIllegalCharacters(AssessmentNode("name").innerText)
                    .Assessments(.Assessments.Length - 1).Notes = ReplaceIllegalCharacters(AssessmentNode("notes").innerText)
                    .Assessments(.Assessments.Length - 1).Scale = ReplaceIllegalCharacters(AssessmentNode("scale").innerText)
                    .Assessments(.Assessments.Length - 1).Order = CLng(Val(AssessmentNode("order").innerText))
                Next
            End With
        Next
    End Sub 'ReadLearningPlans

    Private Sub ReadActivityLog()
        'Purpose: Reads the activity log information from the XML file

        'Re-initialize the activity log array
        Erase mdlData.ActivityLog
        ReDim mdlData.ActivityLog(-1)

        'Declare local variables
        Dim myDoc As New System.Xml.XmlDocument
        'load the xml document
        myDoc.XmlResolver = Nothing
        myDoc.Load(mdlSettings.XMLFileName)

        'select the xml nodes
        ' Only the activity log uses the tag activities. The activities inside a learning plan are
        ' written as learningactivities, so they are not counted here.
        Dim myNodeList As System.Xml.XmlNodeList = myDoc.GetElementsByTagName("activities")

        'loop through the xml nodes and populate the array
        For Each X As System.Xml.XmlElement In myNodeList
            'resize the array
            ReDim Preserve mdlData.ActivityLog(mdlData.ActivityLog.Length)

            'get the activity log information
            With mdlData.ActivityLog(mdlData.ActivityLog.Length - 1)
                .ActivityDate = CDate(X.Item("activitydate").innertext)
                .Activity = ReplaceIllegalCharacters(X.Item("activity").InnerText)
                .Notes = ReplaceIllegalCharacters(X.Item("notes").InnerText)
            End With
        Next X
    End Sub 'ReadActivityLog

    Private Sub ReadInstitution()
        'Purpose: Reads the institution information from the XML file

        'Declare local variables
        Dim myDoc As New System.Xml.XmlDocument
        'load the xml document
        myDoc.XmlResolver = Nothing
        myDoc.Load(mdlSettings.XMLFileName)

        'select the xml nodes
        Dim myNodeList As System.Xml.XmlNodeList = myDoc.GetElementsByTagName("institution")

        'loop through the xml nodes and populate the institution information
        For Each X As System.Xml.XmlElement In myNodeList
            ' This record is not cleared first, so a file with no institution element leaves the
            ' previous values in place. If there are several institution elements, the last one
            ' wins.
            With mdlData.Institution
                .InstitutionName = ReplaceIllegalCharacters(X.Item("name").innertext)
                .StreetAddress = ReplaceIllegalCharacters(X.Item("streetaddress").innertext)
                .City = ReplaceIllegalCharacters(X.Item("city").innertext)
                .State = ReplaceIllegalCharacters(X.Item("state").innertext)
                .ZipCode = ReplaceIllegalCharacters(X.Item("zipcode").innertext)
            End With
        Next X
    End Sub 'ReadInstitution

    Private Sub ReadCourseInformation()
        'Purpose: Reads the course information from the XML file

        'Declare local variables
        Dim myDoc As New System.Xml.XmlDocument
        'load the xml document
        myDoc.XmlResolver = Nothing
        myDoc.Load(mdlSettings.XMLFileName)

        'select the xml nodes
        Dim myNodeList As System.Xml.XmlNodeList = myDoc.GetElementsByTagName("course")

        'loop through the xml nodes and populate the course information
        For Each X As System.Xml.XmlElement In myNodeList
            ' As with the institution, a missing course element leaves the previous course values,
            ' and the last of several wins.
            With mdlData.Course
                .CourseName = ReplaceIllegalCharacters(X.Item("name").innertext)
                .CourseNumber = ReplaceIllegalCharacters(X.Item("number").innertext)
                .Description = ReplaceIllegalCharacters(X.Item("description").innertext)
                .CreditHours = CDec(ReplaceIllegalCharacters(X.Item("credithours").innertext))
                .ContactHours = CDec(ReplaceIllegalCharacters(X.Item("contacthours").innertext))
                .PreRequisite = ReplaceIllegalCharacters(X.Item("prerequisite").innertext)
                .Notes = ReplaceIllegalCharacters(X.Item("notes").innertext)
            End With
        Next X
    End Sub 'ReadCourseInformation

    Private Sub ReadInstructor()
        'Purpose: Reads the instructor information from the XML file

        'Declare local variables
        Dim myDoc As New System.Xml.XmlDocument
        'load the xml document
        myDoc.XmlResolver = Nothing
        myDoc.Load(mdlSettings.XMLFileName)

        'select the xml nodes
        Dim myNodeList As System.Xml.XmlNodeList = myDoc.GetElementsByTagName("instructor")

        'loop through the xml nodes and populate the instructor information
        For Each X As System.Xml.XmlElement In myNodeList
            ' As with the institution, a missing instructor element leaves the previous values,
            ' and the last of several wins.
            With mdlData.Instructor
                .Name = ReplaceIllegalCharacters(X.Item("name").innertext)
                .Telephone = ReplaceIllegalCharacters(X.Item("telephone").innertext)
                .Fax = ReplaceIllegalCharacters(X.Item("fax").innertext)
                .Email = ReplaceIllegalCharacters(X.Item("email").innertext)
            End With
        Next X
    End Sub 'ReadInstructor

    Private Sub ReadLevel1Standards()
        'Purpose: Reads the level 1 standards information from
        '         the XML file

        'Re-initialize the Level 1 array
        Erase mdlData.CourseLevel1
        ReDim mdlData.CourseLevel1(-1)

        'Declare local variables
        Dim myDoc As New System.Xml.XmlDocument
        'load the XML document
        myDoc.XmlResolver = Nothing
        myDoc.Load(mdlSettings.XMLFileName)

        'select the XML nodes
        Dim myNodeList As System.Xml.XmlNodeList = myDoc.GetElementsByTagName("level1standards")

        'loop through the nodes and populate the array
        For Each L1 As System.Xml.XmlElement In myNodeList
            'resize the array
            ReDim Preserve mdlData.CourseLevel1(mdlData.CourseLevel1.Length)

            'get the standard information
            With mdlData.CourseLevel1(mdlData.CourseLevel1.Length - 1)
                ' The id is not passed through ReplaceIllegalCharacters. CLng throws if the text
                ' is not numeric.
                .LevelID = CLng(L1.Item("standardid").InnerText)
                .Name = ReplaceIllegalCharacters(L1.Item("standard").innertext)
                .Notes = ReplaceIllegalCharacters(L1.Item("notes").innertext)
                .Link = ReplaceIllegalCharacters(L1.Item("link").innertext)
            End With

        Next L1
    End Sub 'ReadLevel1Standards

    Private Sub ReadLevel2Standards()
        'Purpose: Reads the level 2 standards information from
        '         the XML file

        'Re-initialize the Level 2 array
        Erase mdlData.CourseLevel2
        ReDim mdlData.CourseLevel2(-1)

        'Declare local variables
        Dim myDoc As New System.Xml.XmlDocument
        'load the xml document
        myDoc.XmlResolver = Nothing
        myDoc.Load(mdlSettings.XMLFileName)

        'select the XML nodes
        Dim myNodeList As System.Xml.XmlNodeList = myDoc.GetElementsByTagName("level2standards")

        'loop through the nodes and populate the array
        For Each L2 As System.Xml.XmlElement In myNodeList
            'resize the array
            ReDim Preserve mdlData.CourseLevel2(mdlData.CourseLevel2.Length)

            'get the standard information
            With mdlData.CourseLevel2(mdlData.CourseLevel2.Length - 1)
                .LevelID = CLng(L2.Item("standardid").InnerText)
                .Name = ReplaceIllegalCharacters(L2.Item("standard").innertext)
                .Notes = ReplaceIllegalCharacters(L2.Item("notes").innertext)
                ' Link in levels 2 and 3 is read as a number and turned back into text. "04"
                ' becomes "4" and non-numeric text becomes "0". Level 1 keeps the link text as
                ' written.
                .Link = CStr(Val(L2.Item("link").InnerText))
            End With
        Next L2
    End Sub 'ReadLevel2Standards

    Private Sub ReadLevel3Standards()
        'Purpose: Reads the level 3 standards information from
        '         the XML file

        'Re-initialize the Level 3 array
        Erase mdlData.CourseLevel3
        ReDim mdlData.CourseLevel3(-1)

        'Declare local variables
        Dim myDoc As New System.Xml.XmlDocument
        'load the xml document
        myDoc.XmlResolver = Nothing
        myDoc.Load(mdlSettings.XMLFileName)

        'select the XML nodes
        Dim myNodeList As System.Xml.XmlNodeList = myDoc.GetElementsByTagName("level3standards")

        'loop through the nodes and populate the array
        For Each L3 As System.Xml.XmlElement In myNodeList
            'resize the array
            ReDim Preserve mdlData.CourseLevel3(mdlData.CourseLevel3.Length)

            'get the standard information
            With mdlData.CourseLevel3(mdlData.CourseLevel3.Length - 1)
                .LevelID = CLng(L3.Item("standardid").InnerText)
                .Name = ReplaceIllegalCharacters(L3.Item("standard").innertext)
                .Notes = ReplaceIllegalCharacters(L3.Item("notes").innertext)
                .Link = CStr(Val(L3.Item("link").InnerText))
            End With
        Next L3
    End Sub 'ReadLevel3Standards
End Class 'clsXML
