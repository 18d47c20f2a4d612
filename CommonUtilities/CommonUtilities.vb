''' <summary>
''' Browse dialogs that both zip programs use to pick the zip file and the folders.
''' </summary>
Public Class CommonUtilities

    ''' <summary>
    ''' Shows a file dialog for zip files and returns the chosen path, or an empty string when the
    ''' dialog is cancelled.
    ''' </summary>
    Public Function BrowseForZipFile() As String
        Using dialog As New OpenFileDialog
            dialog.Title = "Select the zip file"
            dialog.Filter = "Zip files (*.zip)|*.zip|All files (*.*)|*.*"
            ' The zip file of Create may not exist yet.
            dialog.CheckFileExists = False
            If dialog.ShowDialog() = DialogResult.OK Then Return dialog.FileName
        End Using
        Return String.Empty
    End Function

    Public Function BrowseForSourceFolder() As String
        Return BrowseForFolder("Select the folder to zip")
    End Function

    Public Function BrowseForExtractFolder() As String
        Return BrowseForFolder("Select the folder to extract into")
    End Function

    ''' <summary>
    ''' Shows a folder dialog and returns the chosen folder, or an empty string when the dialog is
    ''' cancelled.
    ''' </summary>
    Private Function BrowseForFolder(Description As String) As String
        Using dialog As New FolderBrowserDialog
            dialog.Description = Description
            If dialog.ShowDialog() = DialogResult.OK Then Return dialog.SelectedPath
        End Using
        Return String.Empty
    End Function

End Class
