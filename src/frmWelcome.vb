''' <summary>
''' Start screen that picks the data file. New records the chosen path in XMLFileName and sets
''' NewFile. Open records the path and then calls clsXML.GetData. Both close the form, and
''' cancelling either file dialog leaves it open.
''' </summary>
Public Class frmWelcome
    ''' <summary>
    ''' True once New has chosen a file name; mdiMain_Load then opens the course information form.
    ''' </summary>
    Public NewFile As Boolean

    Private Sub frmWelcome_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        picLogo.Visible = mdlSettings.Logo
        TopMost = True
    End Sub

    Private Sub btnNew_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnNew.LinkClicked
        Dim SaveFileDialog As New SaveFileDialog()
        SaveFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ' Both dialogs show only .mcd files and start in the user's Documents folder.
        SaveFileDialog.Filter = "Velrerel Curriculum Development (*.mcd)|*.mcd"
        If SaveFileDialog.ShowDialog(Me) = DialogResult.OK Then
            ' The file need not exist yet, and nothing is loaded for a new file.
            XMLFileName = SaveFileDialog.FileName
            NewFile = True
            Close()
        End If
    End Sub

    Private Sub btnOpen_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnOpen.LinkClicked
        Dim OpenFileDialog As New OpenFileDialog
        OpenFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog.Filter = "Velrerel Curriculum Development (*.mcd)|*.mcd"
        If OpenFileDialog.ShowDialog(Me) = DialogResult.OK Then
            XMLFileName = OpenFileDialog.FileName
            ' NewFile stays False on this path.
            Dim xml As New clsXML()
            xml.GetData()
            Close()
        End If
    End Sub

    Private Sub btnClose_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnClose.LinkClicked
        Close()
    End Sub
End Class
