''' <summary>
''' Drives the setup forms as a user would, then checks both the in-memory course data and, after
''' ReadBack, what reached the course file. An answer is queued with Answer before the click that
''' opens a dialog or message box, because the click blocks inside that modal loop until the queued
''' handler responds. Messages then holds the text of each box answered, in order. The forms must
''' save to the file themselves, since ReadBack discards memory before reloading.
''' </summary>
Public Class CourseSetupTests
    <Fact>
    Public Sub InstructorSaveStoresTheFourFieldsAndRefusesAnEmptyName()
        NewCourse()
        Dim Form As New frmInstructor
        Form.Show()
        ' Answers the warning raised when Save is clicked with the name box still empty.
        Answer(DialogResult.OK)
        Click(Form.btnSave)
        Assert.Equal({"Please enter an instructor name"}, Messages)
        ' A refused save leaves Instructor.Name as Nothing, which shows that no partial record was
        ' stored.
        Assert.Null(Instructor.Name)
        Form.txtName.Text = "Ann Lee"
        Form.txtTelephone.Text = "555-1234"
        Form.txtFax.Text = "555-9999"
        Form.txtEmail.Text = "ann@example.com"
        Click(Form.btnSave)
        ' A valid save closes and disposes the form, and ReadBack then shows that the four fields
        ' reached the file, not only memory.
        Assert.True(Form.IsDisposed)
        ReadBack()
        Assert.Equal({"Ann Lee", "555-1234", "555-9999", "ann@example.com"}, {Instructor.Name, Instructor.Telephone, Instructor.Fax, Instructor.Email})
    End Sub

    <Fact>
    Public Sub InstitutionSaveStoresTheFiveFieldsAndRefusesAnEmptyName()
        NewCourse()
        Dim Form As New frmInstitution
        Form.Show()
        Answer(DialogResult.OK)
        Click(Form.btnSave)
        Assert.Equal({"Please enter an institution name"}, Messages)
        Assert.Null(Institution.InstitutionName)
        Form.txtInstitutionName.Text = "Tech College"
        Form.txtStreetAddress.Text = "1 Main St"
        Form.txtCity.Text = "Springfield"
        Form.txtState.Text = "IL"
        Form.txtZipCode.Text = "62701"
        Click(Form.btnSave)
        ReadBack()
        With Institution
            Assert.Equal({"Tech College", "1 Main St", "Springfield", "IL", "62701"}, {.InstitutionName, .StreetAddress, .City, .State, .ZipCode})
        End With
    End Sub

    <Fact>
    Public Sub ActivityLogAddsModifiesAndRemovesEntries()
        NewCourse()
        Dim Log As New frmActivityLog
        Log.Show()
        ' One handler drives the whole Add dialog. The nested Answer is queued inside it so that
        ' the message box opened over the dialog gets the OK; the first Save is refused for the
        ' empty activity, and the dialog stays open for the second, valid Save.
        Answer(Sub(Dialog)
                   With DirectCast(Dialog, frmActivityLogModify)
                       Answer(DialogResult.OK)
                       Click(.btnSave)
                       .txtActivity.Text = "Kickoff"
                       Click(.btnSave)
                   End With
               End Sub)
        Click(Log.btnAdd)
        Assert.Equal({"Please enter an activity"}, Messages)
        ' Only one entry exists after two Save clicks, so the refused save added nothing.
        Assert.Equal("Kickoff", ActivityLog.Single().Activity)

        ' Modify acts on the grid's current row, so row 0 must be selected before it is clicked.
        Log.dgvActivities.CurrentCell = Log.dgvActivities.Rows(0).Cells(0)
        Dim Shown As String = ""
        Answer(Sub(Dialog)
                   With DirectCast(Dialog, frmActivityLogModify)
                       Shown = .txtActivity.Text
                       .txtActivity.Text = "Kickoff meeting"
                       Click(.btnSave)
                   End With
               End Sub)
        Click(Log.btnModify)
        ' The Modify dialog must open filled with the selected entry's text and not with a blank
        ' one.
        Assert.Equal("Kickoff", Shown)
        ReadBack()
        Assert.Equal("Kickoff meeting", ActivityLog.Single().Activity)

        Answer(Sub(Dialog)
                   With DirectCast(Dialog, frmActivityLogModify)
                       ' A second entry is added, dated a day later. Remove is then clicked
                       ' without choosing a row, and the entry expected to go is this new one,
                       ' Review.
                       .dteDate.Value = Today.AddDays(1)
                       .txtActivity.Text = "Review"
                       Click(.btnSave)
                   End With
               End Sub)
        Click(Log.btnAdd)
        ' Yes answers the confirmation that Remove asks before deleting.
        Answer(DialogResult.Yes)
        Click(Log.btnRemove)
        Assert.Equal("Kickoff meeting", ActivityLog.Single().Activity)
        ' After ReadBack only the first entry remains, so the removal was also written to the
        ' file.
        ReadBack()
        Assert.Equal("Kickoff meeting", ActivityLog.Single().Activity)

        Log.dgvActivities.CurrentCell = Log.dgvActivities.Rows(0).Cells(0)
        Answer(DialogResult.Yes)
        Click(Log.btnRemove)
        ' Removing the last entry must leave both the array and the grid empty.
        Assert.Empty(ActivityLog)
        Assert.Equal(0, Log.dgvActivities.Rows.Count)
    End Sub

    <Fact>
    Public Sub ExternalGroupAddGetsTheNextIDAndRefusesATakenName()
        NewCourse()
        ' The IDs are out of order (7, then 3), so the expected new ID of 8 is the largest ID plus
        ' one, 7 + 1. Using the count plus one would give 3, and using the last ID plus one would
        ' give 4.
        ExternalStandards = {New ExternalStandardInformation With {.GroupID = 7, .ExternalGroup = "ABET"}, New ExternalStandardInformation With {.GroupID = 3, .ExternalGroup = "NCCER"}}
        Dim Groups As New frmExternalGroups
        Groups.Show()
        Answer(Sub(Dialog)
                   With DirectCast(Dialog, frmExternalGroupModify)
                       ' NCCER is already taken, so the first Save shows the duplicate warning and
                       ' keeps the dialog open for the second try with AWS.
                       .txtName.Text = "NCCER"
                       Answer(DialogResult.OK)
                       Click(.btnSave)
                       .txtName.Text = "AWS"
                       .txtDetail.Text = "Welding society"
                       Click(.btnSave)
                   End With
               End Sub)
        Click(Groups.btnAddGroup)
        Assert.Equal({"A group with this name already exists"}, Messages)
        Assert.Equal(3, ExternalStandards.Length)
        ' The new group is appended after the two existing ones, at index 2, with the description
        ' typed in the dialog.
        Assert.Equal(8, ExternalStandards(2).GroupID)
        Assert.Equal("Welding society", ExternalStandards(2).ExternalGroupDescription)
        ' After an add, LastViewedExternalStandard holds the array index of the new group (2), not
        ' its GroupID (8).
        Assert.Equal(2, LastViewedExternalStandard)
    End Sub

    <Fact>
    Public Sub ExternalStandardsAreNumberedFromOneAndModifiedByID()
        NewCourse()
        ExternalStandards = {New ExternalStandardInformation With {.GroupID = 1, .ExternalGroup = "Empty"},
                             New ExternalStandardInformation With {.GroupID = 2, .ExternalGroup = "ABET", .Standard = {
                                 New ExternalStandardInformationDetail With {.StandardID = 5, .Standard = "S5", .Include = True},
                                 New ExternalStandardInformationDetail With {.StandardID = 2, .Standard = "S2", .Include = True}}}}
        ' With -1 no group is selected, so Add Standard must refuse and warn instead of opening
        ' its dialog.
        LastViewedExternalStandard = -1
        Dim Groups As New frmExternalGroups
        Groups.Show()
        Answer(DialogResult.OK)
        Click(Groups.btnAddStandard)
        Assert.Equal({"Please select a group first"}, Messages)

        ' Group 0 has no standards yet, so the two standards added to it are expected to get IDs 1
        ' and then 2.
        Groups.lstGroups.SelectedIndex = 0
        For Each Name In {"First", "Second"}
            Answer(Sub(Dialog)
                       With DirectCast(Dialog, frmExternalStandardModify)
                           .txtStandard.Text = Name
                           Click(.btnSave)
                       End With
                   End Sub)
            Click(Groups.btnAddStandard)
        Next
        Assert.Equal({1L, 2L}, ExternalStandards(0).Standard.Select(Function(s) s.StandardID))
        Assert.Equal(2, Groups.dgvStandards.Rows.Count)

        Groups.lstGroups.SelectedIndex = 1
        ' Row 1 of the second group holds StandardID 2, while the first standard there has ID 5.
        ' Editing must therefore change the standard whose ID matches that row, and leave S5 and
        ' the order of both untouched.
        Groups.dgvStandards.CurrentCell = Groups.dgvStandards.Rows(1).Cells(0)
        Answer(Sub(Dialog)
                   With DirectCast(Dialog, frmExternalStandardModify)
                       .txtStandard.Text = "S2 changed"
                       .chkInclude.Checked = False
                       Click(.btnSave)
                   End With
               End Sub)
        Click(Groups.btnModifyStandard)
        ReadBack()
        With ExternalStandards(1)
            Assert.Equal({"S5", "S2 changed"}, .Standard.Select(Function(s) s.Standard))
            ' ReadBack shows that the new text and the cleared Include flag were both written to
            ' the file.
            Assert.Equal({True, False}, .Standard.Select(Function(s) s.Include))
        End With
    End Sub
End Class
