''' <summary>
''' Wraps the framework's System.IO.Compression ZipFile API to list, extract and create zip archives
''' by path. Each public method opens and closes its own archive, so calls share no state and may
''' come in any order. Any failure is rethrown as a general Exception whose message starts with the
''' method name, with the original kept as InnerException. Extraction and creation return a summary
''' string on success.
''' </summary>
Public Class ZipfileClass
    Private utils As New CommonUtilities.CommonUtilities
    Sub New()
    End Sub
    Public Function GetZipDirectory(ZipFullFilename As String) As List(Of String)
        Dim zipContentList As New List(Of String)
        Try
            Dim dirListFormat As String = "Name: {0}, Size: {1}, Original Size: {2}, Last Updated: {3}, FullName: {4}"
            ' Using disposes the read-only archive even if formatting an entry throws, so the file
            ' handle is released.
            Using myZipfile As IO.Compression.ZipArchive = IO.Compression.ZipFile.OpenRead(ZipFullFilename)
                For Each onezipfileentry As System.IO.Compression.ZipArchiveEntry In myZipfile.Entries
                    ' {1} is CompressedLength and {2} is Length, so "Size" is the packed size and
                    ' "Original Size" the unpacked one. Name is empty for directory entries, while
                    ' FullName keeps the path inside the archive.
                    zipContentList.Add(String.Format(dirListFormat,
                                       onezipfileentry.Name,
                                       onezipfileentry.CompressedLength,
                                       onezipfileentry.Length,
                                       onezipfileentry.LastWriteTime,
                                       onezipfileentry.FullName))
                Next
            End Using
        Catch ex As Exception
            ' Callers see System.Exception here, with the specific IO exception only as
            ' InnerException.
            Throw New System.Exception("ZipViaFramework45: ZipfileClass: GetZipDirectory: Error: " & ex.Message, ex)
        End Try
        ' An archive with no entries gives an empty list.
        Return zipContentList
    End Function
    Public Function ExtractZipToFolder(ZipFullFilename As String, FolderPath As String) As String
        Try
            If Not System.IO.File.Exists(ZipFullFilename) Then
                Throw New IO.FileNotFoundException("ZipViaFramework45: ZipfileClass: ExtractZipToFolder: Error: ", ZipFullFilename)
            End If
            If Not System.IO.Directory.Exists(FolderPath) Then
                ' CreateDirectory also creates any missing parent folders.
                System.IO.Directory.CreateDirectory(FolderPath)
            End If
            Dim fcount As Integer = New System.IO.DirectoryInfo(FolderPath).GetFiles.Count + New System.IO.DirectoryInfo(FolderPath).GetDirectories.Count
            If fcount > 0 Then
            End If
            ' Extraction throws, and is wrapped below, if an entry would overwrite a file already
            ' in the folder.
            IO.Compression.ZipFile.ExtractToDirectory(ZipFullFilename, FolderPath)
        Catch ex As Exception
            Throw New System.Exception("ZipViaFramework45: ZipfileClass: ExtractZipToFolder: Error: " & ex.Message, ex)
        End Try
        Return String.Format("Extracted zip file: {0} to folder {1}", ZipFullFilename, FolderPath)
    End Function
    Public Function CreateZipFromFolder(ZipFullFilename As String, FolderPath As String, Optimization As System.IO.Compression.CompressionLevel) As String
        Try
            If Not System.IO.Directory.Exists(FolderPath) Then
                Throw New System.IO.DirectoryNotFoundException("ZipViaFramework45: ZipfileClass: CreateZipFromFolder: Error: " & FolderPath)
            End If
            If System.IO.File.Exists(ZipFullFilename) Then
                ' CreateFromDirectory throws if the destination exists, so an existing zip is
                ' removed first.
                System.IO.File.Delete(ZipFullFilename)
            End If
            ' False keeps the folder's own name out of entry paths, so C:\data\a.txt is stored as
            ' "a.txt", not "data/a.txt".
            IO.Compression.ZipFile.CreateFromDirectory(FolderPath, ZipFullFilename, Optimization, False)
        Catch ex As Exception
            Throw New System.Exception("ZipViaFramework45: ZipfileClass: CreateZipFromFolder: Error: " & ex.Message, ex)
        End Try
        Return String.Format("Created zip file: {0} from folder {1}", ZipFullFilename, FolderPath)
    End Function
End Class
