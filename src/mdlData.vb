''' <summary>
''' Keeps the program's working data in module-level variables that any form can reach, and defines
''' the structures that make it up. SaveData picks the target: it reuses XMLFileName from
''' mdlSettings or asks the user for one, then calls WriteData on a new clsXML with no arguments, so
''' the data is not passed in. A cancelled dialog leaves XMLFileName empty and nothing is written.
''' </summary>
Module mdlData
    'Variables that hold the data
    Public Institution As InstitutionInformation
    Public Instructor As InstructorInformation
    Public Course As CourseInformation
    ''' <summary>
    ''' A bound of -1 makes each of these a zero-length array rather than Nothing, so UBound gives
    ''' -1 and For loops over them run zero times on a new document.
    ''' </summary>
    Public ExternalStandards(-1) As ExternalStandardInformation
    Public ActivityLog(-1) As ActivityLogInformation
    Public CourseLevel1(-1) As Competency
    Public CourseLevel2(-1) As Competency
    Public CourseLevel3(-1) As Competency
    Public LearningPlan(-1) As LearningPlanInformation

    Public Sub SaveData()
        ' An empty name means no file has been chosen yet; once a name is set here, later saves go
        ' straight to that file without asking again.
        If XMLFileName = "" Then
            Dim SaveDialog As New SaveFileDialog
            SaveDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            SaveDialog.Filter = "Velrerel Curriculum Development (*.mcd)|*.mcd"
            If SaveDialog.ShowDialog() = DialogResult.OK Then
                XMLFileName = SaveDialog.FileName
            End If
        End If
        If XMLFileName <> "" Then
            Dim XMLWriter As New clsXML
            XMLWriter.WriteData()
        End If
    End Sub

    'Struct definitions
    Structure InstitutionInformation
        Public InstitutionName As String
        Public StreetAddress As String
        Public City As String
        Public State As String
        Public ZipCode As String
    End Structure
    Structure InstructorInformation
        Public Name As String
        Public Title As String
        Public Telephone As String
        Public Fax As String
        Public Email As String
    End Structure
    Structure CourseInformation
        Public CourseName As String
        Public CourseNumber As String
        Public Description As String
        Public CreditHours As Decimal
        Public ContactHours As Decimal
        Public PreRequisite As String
        Public Notes As String
    End Structure
    ''' <summary>
    ''' Because this is a Structure, an element copied out of ExternalStandards into a variable is a
    ''' copy, so changes last only when written back through the array index.
    ''' </summary>
    Structure ExternalStandardInformation
        Public GroupID As Long
        Public ExternalGroup As String
        Public ExternalGroupDescription As String
        ''' <summary>
        ''' This starts as Nothing in a new value, so reading its Length before it is assigned
        ''' throws.
        ''' </summary>
        Public Standard() As ExternalStandardInformationDetail
    End Structure
    Structure ExternalStandardInformationDetail
        Public StandardID As Long
        Public Standard As String
        Public Description As String
        Public Include As Boolean
    End Structure
    Structure ActivityLogInformation
        Public ActivityDate As DateTime
        Public Activity As String
        Public Notes As String
    End Structure
    Structure Competency
        Public LevelID As Long
        Public Name As String
        Public Notes As String
        Public Link As String
        ''' <summary>
        ''' ListBox and ComboBox items display ToString, so a Competency added to one of those lists
        ''' shows its Name.
        ''' </summary>
        Public Overrides Function ToString() As String
            ToString = Name
        End Function
    End Structure
    Structure LearningPlanInformation
        Public PlanID As Long
        Public Name As String
        Public Overview As String
        Public Order As Long
        ''' <summary>
        ''' Like the other array fields in these structures, these start as Nothing, not as empty
        ''' arrays.
        ''' </summary>
        Public StandardLinks() As Long
        Public Activities() As ActivityInformation
        Public Assessments() As AssessmentInformation
        Public Overrides Function ToString() As String
            ToString = Name
        End Function
    End Structure
    Structure ActivityInformation
        Public ActivityID As Long
        Public Name As String
        Public Notes As String
        Public Order As Long
    End Structure
    Structure AssessmentInformation
        Public AssessmentID As Long
        Public Name As String
        Public Scale As String
        Public Notes As String
        Public Order As Long
    End Structure
End Module
