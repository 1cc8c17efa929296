''' <summary>
''' Edits a three-level hierarchy of competencies kept in CourseLevel1, CourseLevel2 and
''' CourseLevel3. Each level-2 or level-3 item's Link holds, as a string, the LevelID of its parent
''' one level up. Each list below level 1 shows only the children of the parent list's selection.
''' Selecting an item reloads the lists beneath it and shows it in the Name and Notes boxes, which
''' Save writes back. Add attaches a new item to the parent selection, and Remove also deletes
''' everything linked beneath the item.
''' </summary>
Public Class frmStandards
    ''' <summary>
    ''' The list whose selected item the Name and Notes boxes show; Nothing until an item is
    ''' selected.
    ''' </summary>
    Private CurrentList As ListBox

    Private Sub frmStandards_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        picLogo.Visible = mdlSettings.Logo
        lblLevel1.Text = Level1Standard
        lblLevel2.Text = Level2Standard
        lblLevel3.Text = Level3Standard
        ' Only level 1 is filled here; the lower lists stay empty until a parent is selected.
        LoadList(lstLevel1)
        TopMost = True
    End Sub

#Region "Lists"
    ''' <summary>
    ''' Any list other than level 1 or level 2 is treated as level 3.
    ''' </summary>
    Private Function LevelItems(List As ListBox) As Competency()
        If List Is lstLevel1 Then Return CourseLevel1
        If List Is lstLevel2 Then Return CourseLevel2
        Return CourseLevel3
    End Function

    Private Function ParentOf(List As ListBox) As ListBox
        If List Is lstLevel2 Then Return lstLevel1
        If List Is lstLevel3 Then Return lstLevel2
        Return Nothing
    End Function

    ''' <summary>
    ''' Fills a list with the structures themselves (ToString gives the name): all of level 1, or
    ''' at levels 2 and 3 the items whose Link is the LevelID of the parent list's selected item.
    ''' </summary>
    Private Sub LoadList(List As ListBox)
        Dim Items() As Competency = LevelItems(List)
        Dim ParentList As ListBox = ParentOf(List)
        List.Items.Clear()
        For i = 0 To Items.Length - 1
            ' Example: a selected parent with LevelID 2 admits the items whose Link is "2"; with
            ' no parent selection the list stays empty.
            If ParentList Is Nothing OrElse (ParentList.SelectedIndex > -1 AndAlso Items(i).Link = CStr(ParentList.SelectedItem.LevelID)) Then
                List.Items.Add(Items(i))
            End If
        Next i
    End Sub

    Private Sub ShowItem(List As ListBox)
        If List.SelectedIndex > -1 Then
            ' Makes this list the one that Save edits.
            CurrentList = List
            txtName.Text = List.SelectedItem.Name
            txtNotes.Text = List.SelectedItem.Notes
        End If
    End Sub

    Private Sub lstLevel1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstLevel1.SelectedIndexChanged
        LoadList(lstLevel2)
        ' Level 3 is reloaded too; level 2 has just been refilled with nothing selected in it, so
        ' level 3 ends up empty.
        LoadList(lstLevel3)
        ShowItem(lstLevel1)
    End Sub

    Private Sub lstLevel2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstLevel2.SelectedIndexChanged
        LoadList(lstLevel3)
        ShowItem(lstLevel2)
    End Sub

    Private Sub lstLevel3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstLevel3.SelectedIndexChanged
        ShowItem(lstLevel3)
    End Sub
#End Region

#Region "Button Clicks"
    Private Sub btnSave_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnSave.LinkClicked
        If txtName.Text = "" Then
            MessageBox.Show("Please enter a name", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtName.Focus()
        ElseIf CurrentList IsNot Nothing AndAlso CurrentList.SelectedIndex > -1 Then
            ' The array is the module's own, so its elements are changed in place.
            Dim Items() As Competency = LevelItems(CurrentList)
            ' The position is kept so the selection can be restored after the list is rebuilt.
            Dim Index As Integer = CurrentList.SelectedIndex
            For i = 0 To Items.Length - 1
                ' Matched by LevelID because at levels 2 and 3 the list is filtered, so its index
                ' is not an array index.
                If Items(i).LevelID = CurrentList.SelectedItem.LevelID Then
                    Items(i).Name = txtName.Text
                    Items(i).Notes = txtNotes.Text
                End If
            Next i
            SaveData()
            LoadList(CurrentList)
            ' Restoring the selection fires the list's SelectedIndexChanged handler, which refills
            ' the boxes through ShowItem.
            CurrentList.SelectedIndex = Index
        End If
    End Sub

    ''' <summary>
    ''' Appends an item with the typed name and notes. Its LevelID is one more than the highest
    ''' at its level (1 when empty) and its Link is the LevelID of the parent list's selection.
    ''' </summary>
    Private Sub AddItem(ByRef Items() As Competency, List As ListBox, ParentName As String)
        Dim ParentList As ListBox = ParentOf(List)
        If txtName.Text = "" Then
            MessageBox.Show("Please enter a name", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtName.Focus()
        ElseIf ParentList IsNot Nothing AndAlso ParentList.SelectedIndex = -1 Then
            MessageBox.Show("Please select one of the " & ParentName & " first", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' Example: LevelIDs 1 and 2 give 3. IDs are unique within a level only, since each
            ' level has its own array.
            Dim NewID As Long = 1
            For i = 0 To Items.Length - 1
                If Items(i).LevelID >= NewID Then
                    NewID = Items(i).LevelID + 1
                End If
            Next i
            ' Items is ByRef so the resized array replaces the module array that was passed in.
            ReDim Preserve Items(Items.Length)
            With Items(Items.Length - 1)
                .LevelID = NewID
                .Name = txtName.Text
                .Notes = txtNotes.Text
                .Link = If(ParentList Is Nothing, "", CStr(ParentList.SelectedItem.LevelID))
            End With
            SaveData()
            LoadList(List)
            ' The new item is last in the filtered list because it is last in the array and
            ' carries the parent's link.
            List.SelectedIndex = List.Items.Count - 1
        End If
    End Sub

    Private Sub btnAddLevel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnAddLevel1.LinkClicked
        AddItem(CourseLevel1, lstLevel1, "")
    End Sub

    Private Sub btnAddLevel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnAddLevel2.LinkClicked
        AddItem(CourseLevel2, lstLevel2, Level1Standard)
    End Sub

    Private Sub btnAddLevel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnAddLevel3.LinkClicked
        AddItem(CourseLevel3, lstLevel3, Level2Standard)
    End Sub

    ''' <summary>
    ''' Removes the items whose LevelID (or, with ByLink, whose Link) equals LevelID, and returns the
    ''' LevelIDs of those removed.
    ''' </summary>
    Private Function RemoveItems(ByRef Items() As Competency, LevelID As Long, ByLink As Boolean) As List(Of Long)
        Dim Removed As New List(Of Long)
        Dim Kept(-1) As Competency
        For i = 0 To Items.Length - 1
            If If(ByLink, Items(i).Link = CStr(LevelID), Items(i).LevelID = LevelID) Then
                Removed.Add(Items(i).LevelID)
            Else
                ' Survivors are copied into a new array in their original order.
                ReDim Preserve Kept(Kept.Length)
                Kept(Kept.Length - 1) = Items(i)
            End If
        Next i
        ' Assigning through the ByRef parameter replaces the caller's array.
        Items = Kept
        Return Removed
    End Function

    ''' <summary>
    ''' Removes the selected item and the items linked beneath it.
    ''' </summary>
    Private Sub RemoveItem(ByRef Items() As Competency, List As ListBox)
        If List.SelectedIndex > -1 Then
            If MessageBox.Show("Are you sure you want to delete this item?", "Delete?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim LevelID As Long = List.SelectedItem.LevelID
                ' Example: removing level-1 item 2 removes the level-2 items linked to "2", then
                ' every level-3 item linked to one of their LevelIDs.
                If List Is lstLevel1 Then
                    For Each ChildID In RemoveItems(CourseLevel2, LevelID, True)
                        RemoveItems(CourseLevel3, ChildID, True)
                    Next
                ElseIf List Is lstLevel2 Then
                    RemoveItems(CourseLevel3, LevelID, True)
                End If
                ' The item itself is removed last; its array is passed ByRef so the module array
                ' shrinks.
                RemoveItems(Items, LevelID, False)
                SaveData()
                LoadList(List)
                ' With no current list, Save does nothing until another item is selected.
                CurrentList = Nothing
                txtName.Clear()
                txtNotes.Clear()
            End If
        End If
    End Sub

    Private Sub btnRemoveLevel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnRemoveLevel1.LinkClicked
        RemoveItem(CourseLevel1, lstLevel1)
    End Sub

    Private Sub btnRemoveLevel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnRemoveLevel2.LinkClicked
        RemoveItem(CourseLevel2, lstLevel2)
    End Sub

    Private Sub btnRemoveLevel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnRemoveLevel3.LinkClicked
        RemoveItem(CourseLevel3, lstLevel3)
    End Sub

    Private Sub btnClose_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnClose.LinkClicked
        Close()
    End Sub
#End Region
End Class
