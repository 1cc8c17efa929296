''' <summary>
''' Holds program-wide settings with their defaults, including XMLFileName, which starts empty so
''' the first SaveData call prompts for a file. AssignInstitutionInformation overwrites all five
''' fields of mdlData's Institution with fixed values.
''' </summary>
Module mdlSettings
    Public XMLDataLocation As String = "SampleXML.xml"
    Public XMLFileName As String = ""
    ''' <summary>
    ''' -1 is below any valid array index, so at startup this matches no existing external standard.
    ''' </summary>
    Public LastViewedExternalStandard As Int32 = -1
    Public ApplicationName As String = "Velrerel Curriculum Design"
    Public Level1Standard As String = "Competencies"
    Public Level2Standard As String = "Learning Objectives"
    Public Level3Standard As String = "Performance Standards"
    Public PrintFontHeader As Font = New Font("MS Sans Serif", 20, FontStyle.Bold)
    Public PrintFontSubHeader As Font = New Font("MS Sans Serif", 14, FontStyle.Bold)
    Public PrintFontBodyText As Font = New Font("MS Sans Serif", 12, FontStyle.Regular)
    Public Logo As Boolean = True
    Public HideButtons As Boolean = True

    Public Sub AssignInstitutionInformation()
        With Institution
            .InstitutionName = "Velrerel Community College"
            .StreetAddress = "100 Example Avenue"
            .City = "Sampletown"
            .State = "ST"
            .ZipCode = "00000"
        End With
    End Sub
End Module
