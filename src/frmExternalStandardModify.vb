''' <summary>
''' Edits an existing standard, or adds a new one, inside one group of the shared ExternalStandards
''' data. Callers run LoadStandard before showing the form. It records the group and, for an
''' existing ID, the standard's array index, which the save handler later writes back to. Changes to
''' the fields set a flag, and the cancel link uses that flag to ask before discarding edits. Saving
''' with no index appends a slot, gives it a fresh ID, copies the fields in, then calls SaveData and
''' closes.
''' </summary>
Public Class frmExternalStandardModify
#Region "Global Variables:"
    Dim bolChanged As Boolean = False
    Dim StandardNumber As Integer = -1
    Dim GroupNumber As Integer = -1
#End Region

    Public Sub LoadStandard(ByVal GroupID As Integer, ByVal StandardID As Integer)
        ' GroupNumber must be set before RecordPosition runs, because that search reads the group
        ' it names.
        GroupNumber = GroupID
        ' An ID of -1 or lower means a new standard, so StandardNumber stays -1 and the save
        ' handler appends.
        If StandardID > -1 Then
            With ExternalStandards(GroupID)
                StandardNumber = RecordPosition(StandardID)
                txtStandard.Text = .Standard(StandardNumber).Standard
                chkInclude.Checked = .Standard(StandardNumber).Include
                txtDetail.Text = .Standard(StandardNumber).Description
            End With
        Else
            txtStandard.Clear()
            txtDetail.Clear()
            chkInclude.Checked = True
        End If

        txtExternalGroup.Text = ExternalStandards(GroupID).ExternalGroup
        ' Filling the text boxes and check box fires the change handlers, so the flag is cleared
        ' only after loading.
        bolChanged = False
    End Sub

    Private Sub FormValueChange(sender As Object, e As EventArgs) Handles txtStandard.TextChanged, txtDetail.TextChanged, chkInclude.CheckedChanged
        bolChanged = True
    End Sub

    Private Sub btnCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        ' The confirmation appears only after a field was edited; an untouched form closes at
        ' once.
        If bolChanged Then
            If MessageBox.Show("You have made changes to this information, are you sure you want to exit without saving?", "Save?", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub
    Private Sub btnSave_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnSave.LinkClicked
        If txtStandard.Text = "" Then
            MessageBox.Show("Please enter a standard", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtStandard.Focus()
        Else
            'Check for edits:
            If StandardNumber = -1 Then
                'New standard:
                If ExternalStandards(GroupNumber).Standard Is Nothing Then
                    ' A Nothing array is given zero length here so the Length reads below work.
                    ReDim Preserve ExternalStandards(GroupNumber).Standard(-1)
                End If
                ' Grows the array by one slot; for example, length 3 becomes indexes 0 to 3.
                ReDim Preserve ExternalStandards(GroupNumber).Standard(ExternalStandards(GroupNumber).Standard.Length)
                ExternalStandards(GroupNumber).Standard(ExternalStandards(GroupNumber).Standard.Length - 1).StandardID = Nothing
                ' The new slot holds ID 0 during the scan, so the first ID in an empty group is 1.
                ExternalStandards(GroupNumber).Standard(ExternalStandards(GroupNumber).Standard.Length - 1).StandardID = CreateNewID()
                ' Points the field copy below at the appended slot.
                StandardNumber = ExternalStandards(GroupNumber).Standard.Length - 1
            End If
            With ExternalStandards(GroupNumber).Standard(StandardNumber)
                .Standard = txtStandard.Text
                .Include = chkInclude.Checked
                .Description = txtDetail.Text
            End With

            'Save Data back:
            SaveData()
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Linear search of the current group that returns -1 when no standard has the ID.
    ''' </summary>
    Public Function RecordPosition(ByVal StandardID As Long) As Integer
        For x = 0 To ExternalStandards(GroupNumber).Standard.Length - 1
            If ExternalStandards(GroupNumber).Standard(x).StandardID = StandardID Then
                Return x
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Returns one more than the highest ID in the group, whatever the order; for example, IDs 2, 5
    ''' and the new slot's 0 give 6.
    ''' </summary>
    Public Function CreateNewID() As Long
        'Load a new ID and return it for proper tagging
        Dim l_id As Long = -1
        With ExternalStandards(GroupNumber)
            For x = 0 To .Standard.Length - 1
                If .Standard(x).StandardID >= l_id Then
                    l_id = .Standard(x).StandardID + 1
                End If
            Next
        End With
        Return l_id
    End Function
    Private Sub frmExternalStandardModify_Load(sender As Object, e As EventArgs) Handles Me.Load
        picLogo.Visible = Logo
        ' Keeps the dialog above other windows while it is open.
        Me.TopMost = True
    End Sub
End Class
