Imports System.IO
Imports System.IO.Packaging
Imports CommonUtilities
Imports System.Windows.Forms


Public Class ZipfileClass

    ' This class uses Microsoft DLL System.IO.Packaging  


    Private utils As New CommonUtilities.CommonUtilities


    ''' <summary>
    ''' Returns one formatted line per part. Any failure is rethrown with the method name, and the
    ''' original error is kept as the inner exception.
    ''' </summary>
    Public Function GetZipDirectory(ZipFullFilename As String) As List(Of String)

        Dim zipContentList As New List(Of String)

        Try

            ' This is the line format to load 
            Dim lineFormat As String = "Filename: {0}, Content Type: {1}, Compression Option: {2}, Path: {3}"

            ' Open a Zip Package
            Using package As Package = ZipPackage.Open(ZipFullFilename, FileMode.Open, FileAccess.Read)

                ' Enumerate over each part. This is the only way to retrieve parts and
                ' other items from Open XML files.
                Dim part As PackagePart
                For Each part In package.GetParts()
                    Dim filepath As String = FilenameFromUri(part.Uri)
                    zipContentList.Add(String.Format(lineFormat, filepath, part.ContentType, part.CompressionOption, part.Uri.ToString))
                Next

            End Using


        Catch ex As Exception
            Throw New Exception("ZipViaFramework40: ZipfileClass: GetZipDirectory: Error: " & ex.Message, ex)
        End Try

        Return zipContentList
    End Function

    Public Function ExtractZipToFolder(ZipFullFilename As String, FolderPath As String) As String
        Dim strResp As String

        Try

            ' The existence check runs before the target folder is created, so a missing archive
            ' leaves no new folder behind.
            If Not File.Exists(ZipFullFilename) Then
                Throw New FileNotFoundException("ZipViaFramework40: ZipfileClass: ExtractZipToFolder: Error: ", ZipFullFilename)
            End If

            If Not Directory.Exists(FolderPath) Then
                Directory.CreateDirectory(FolderPath)
            End If
            Dim IntDirFileCount As Integer = New DirectoryInfo(FolderPath).GetFiles().Count + New DirectoryInfo(FolderPath).GetDirectories().Count
            If IntDirFileCount > 0 Then
                ' Already exists what to do
            End If

            ExtractToDirectory(ZipFullFilename, FolderPath)

        Catch ex As Exception
            Throw New Exception("ZipViaFramework40: ZipfileClass: ExtractZipToFolder: Error: " & ex.Message, ex)
        End Try

        ' Built after the Try, so this message is only returned on success.
        strResp = String.Format("Extracted zip file: {0} to folder {1}", ZipFullFilename, FolderPath)
        Return strResp
    End Function

    Public Function CreateZipFromFolder(ZipFullFilename As String, FolderPath As String, Optimization As CompressionOption) As String
        Dim strResp As String

        Try

            ' Test for fully qualifed path -- needed
            Dim IntIsFullyQualified As Integer
            ' Requires a drive letter and at least four characters. "C:\a" passes, while "C:\"
            ' (three characters) and UNC paths such as "\\server\share" fail. A value of 0 means
            ' the path passed.
            If FolderPath.Trim.Length >= 4 AndAlso FolderPath.Substring(1, 1) = ":" Then
                IntIsFullyQualified = 0
            Else
                IntIsFullyQualified = 1
            End If
            If IntIsFullyQualified <> 0 Then
                Throw New DirectoryNotFoundException("ZipViaFramework40: ZipfileClass: CreateZipFromFolder: Error: Not Absolute Folder Path: " & FolderPath)
            End If
            If Not Directory.Exists(FolderPath) Then
                Throw New DirectoryNotFoundException("ZipViaFramework40: ZipfileClass: CreateZipFromFolder: Error: " & FolderPath)
            End If

            ' If the zip file already exists, delete it
            If File.Exists(ZipFullFilename) Then
                ' The old archive is removed so that OpenOrCreate below always starts an empty
                ' package and no parts are left over from the earlier file.
                File.Delete(ZipFullFilename)
            End If

            ' Get all files in the directory
            Dim filesAva() As String = Directory.GetFiles(FolderPath, "*.*", SearchOption.AllDirectories)

            ' Remove trailing \ if exist
            If FolderPath.EndsWith("\") Then FolderPath = FolderPath.Substring(0, FolderPath.Length - 1)

            ' Create the Package
            ' (If the package file already exists, ZipPackage.Open should open it.)
            Using Zip As Package = ZipPackage.Open(ZipFullFilename, FileMode.OpenOrCreate, FileAccess.ReadWrite)
                For Each strFileName As String In filesAva
                    ' FolderPath has already lost its trailing "\", so each relative name keeps a
                    ' leading one. For example, "C:\data\" and "C:\data\x\y.txt" give "\x\y.txt".
                    Dim RelativeFileName As String = strFileName.Substring(FolderPath.Length)
                    AddFileToZip(Zip, strFileName, RelativeFileName, Optimization)
                Next
            End Using

        Catch ex As Exception
            Throw New Exception("ZipViaFramework40: ZipfileClass: CreateZipFromFolder: Error: " & ex.Message, ex)
        End Try

        ' FolderPath appears here without its trailing "\".
        strResp = String.Format("Created zip file: {0} from folder {1}", ZipFullFilename, FolderPath)
        Return strResp
    End Function


    Private Sub AddFileToZip(Zip As Package, FullFilename As String, RelativeFileName As String, Optimization As CompressionOption)
        If Not System.IO.File.Exists(FullFilename) Then
            Throw New FileNotFoundException("ZipViaFramework40: ZipfileClass: AddFileToZip: Error: " & FullFilename)
        End If

        Dim zipUri As String = UriFromFilename(RelativeFileName)

        ' Create the PackagePart to which we will add the content an 
        ' specify its Uri and content type
        Dim partUri As New Uri(zipUri, UriKind.Relative)
        ' Every part gets this content type, whatever the file holds.
        Dim contentType As String = "application/zip"

        ' The Create method adds a part to the package.
        ' CreatePart parses and validates the content type string.
        Dim part As PackagePart = Zip.CreatePart(partUri, contentType, Optimization)

        ' Copy the data to the PackagePart.
        Dim fileBuffer As Byte() = File.ReadAllBytes(FullFilename)
        part.GetStream.Write(fileBuffer, 0, fileBuffer.Length)

    End Sub

    Private Sub ExtractToDirectory(ZipFullFilename As String, FolderPath As String)
        ' Open a Zip Package
        Using package As Package = ZipPackage.Open(ZipFullFilename, FileMode.Open, FileAccess.Read)

            ' Enumerate over each part. This is the only way to retrieve parts and
            ' other items from Open XML files.
            For Each part As PackagePart In package.GetParts()
                ' The path is resolved before any folder is created, so nothing is written outside
                ' FolderPath.
                Dim extractFilepath As String = ResolveExtractPath(FolderPath, FilenameFromUri(part.Uri))
                CreateDirectoryPathIfNeeded(extractFilepath)

                ' Use a File Stream to pull out the current zip content
                Using partStream As Stream = part.GetStream(FileMode.Open, FileAccess.Read)
                    Using extractFile As FileStream = File.Create(extractFilepath)
                        ' A VB array bound is the upper index, so this buffer holds 10001 bytes.
                        Dim buffer(10000) As Byte
                        Dim bytesRead As Integer
                        bytesRead = partStream.Read(buffer, 0, buffer.Length)
                        Do While bytesRead > 0
                            extractFile.Write(buffer, 0, bytesRead)
                            bytesRead = partStream.Read(buffer, 0, buffer.Length)
                        Loop
                    End Using
                End Using
            Next

        End Using
    End Sub

    ''' <summary>
    ''' Resolves a relative entry path under FolderPath and throws an IOException when the
    ''' normalized result lands outside it, for example an entry of "..\x.txt". An empty or null
    ''' FolderPath means the current directory.
    ''' </summary>
    Private Shared Function ResolveExtractPath(ByVal FolderPath As String, ByVal RelativePath As String) As String
        Dim basePath As String = System.IO.Path.GetFullPath(If(String.IsNullOrEmpty(FolderPath), ".", FolderPath))
        ' The trailing separator keeps the prefix test below from accepting a sibling folder, so
        ' "C:\out" does not match an entry resolved to "C:\outside\a.txt".
        If Not basePath.EndsWith(System.IO.Path.DirectorySeparatorChar.ToString()) Then basePath &= System.IO.Path.DirectorySeparatorChar
        Dim fullPath As String = System.IO.Path.GetFullPath(System.IO.Path.Combine(basePath, RelativePath))
        ' The comparison ignores case, as Windows paths do.
        If Not fullPath.StartsWith(basePath, StringComparison.OrdinalIgnoreCase) Then
            Throw New IOException("ZipViaFramework40: ZipfileClass: ResolveExtractPath: Error: Entry outside target folder: " & RelativePath)
        End If
        Return fullPath
    End Function

    ''' <summary>
    ''' Turns "/a/b.txt" into "a\b.txt". A lone "/" stays "\".
    ''' </summary>
    Private Shared Function FilenameFromUri(ByVal URI As Uri) As String
        Dim justFilePath As String = URI.OriginalString.Replace("/", "\")
        If justFilePath.StartsWith("\") AndAlso justFilePath.Length > 1 Then justFilePath = justFilePath.Substring(1)
        Return justFilePath
    End Function

    ''' <summary>
    ''' Spaces become underscores, so extracted names can differ from the source names. For example,
    ''' "\my file.txt" gives "/my_file.txt". A drive-qualified name keeps only its file name.
    ''' </summary>
    Private Function UriFromFilename(ByVal FileName As String) As String
        FileName = FileName.Replace(" "c, "_"c)

        ' Zip packages don't like colons.
        Dim IsPathNotFullyQualified = True
        ' Treats a name as drive-qualified when its second character is a colon.
        If FileName.Length > 2 AndAlso FileName.Substring(1, 1) = ":" Then
            IsPathNotFullyQualified = False
        End If

        If Not IsPathNotFullyQualified Then
            FileName = "/" & System.IO.Path.GetFileName(FileName)
        Else
            FileName = FileName.Replace("\", "/")   ' Make sure no backslashes for URI
            If Not FileName.StartsWith("/") Then FileName = "/" & FileName
        End If

        Return FileName
    End Function

    ''' <summary>
    ''' Creates the folder that will hold FullFilename, including any missing parent folders.
    ''' </summary>
    Public Sub CreateDirectoryPathIfNeeded(FullFilename As String)
        Dim strFolderpath As String = System.IO.Path.GetDirectoryName(FullFilename)
        If Not Directory.Exists(strFolderpath) Then
            Directory.CreateDirectory(strFolderpath)
        End If
    End Sub

    ''' <summary>
    ''' Unlike CreateZipFromFolder, this does not check the path and does not delete an existing
    ''' archive.
    ''' </summary>
    Public Sub ArticleSampleCodeListing2(ZipFullFilename As String, FolderPath As String, Optimization As CompressionOption)

        ' Get all files in the directory
        Dim filesAva() As String = Directory.GetFiles(FolderPath, "*.*", SearchOption.AllDirectories)
        ' This trim comes after the file list is built, so the relative names below start with
        ' "\".
        If FolderPath.EndsWith("\") Then FolderPath = FolderPath.Substring(0, FolderPath.Length - 1)

        ' Create the Package
        ' (If the package file already exists, ZipPackage.Open should open it.)
        Using Zip As Package = ZipPackage.Open(ZipFullFilename, FileMode.OpenOrCreate, FileAccess.ReadWrite)
            For Each strFileName As String In filesAva

                Dim RelativeFileName As String = strFileName.Substring(FolderPath.Length)

                RelativeFileName = RelativeFileName.Replace(" "c, "_"c).Replace("\", "/")
                If Not RelativeFileName.StartsWith("/") Then RelativeFileName = "/" & RelativeFileName

                ' Create the PackagePart to which we will add the content and 
                ' specify its Uri and content type
                Dim partUri As New Uri(RelativeFileName, UriKind.Relative)
                Dim contentType As String = "application/zip"

                ' The Create method adds a part to the package.
                ' CreatePart parses and validates the content type string.
                Dim part As PackagePart = Zip.CreatePart(partUri, contentType, Optimization)

                ' Copy the data to the PackagePart.
                Dim fileBuffer As Byte() = File.ReadAllBytes(strFileName)
                part.GetStream.Write(fileBuffer, 0, fileBuffer.Length)

            Next
        End Using
    End Sub

    Public Sub ArticleSampleCodeListing3(ZipFullFilename As String, FolderPath As String)
        ' Open a Zip Package
        Using package As Package = ZipPackage.Open(ZipFullFilename, FileMode.Open, FileAccess.Read)

            ' Enumerate over each part. This is the only way to retrieve parts and
            ' other items from Open XML files.
            For Each part As PackagePart In package.GetParts()
                ' Substring(1) always drops the first character, which is the leading "\" that the
                ' part URI's "/" becomes.
                Dim extractFilepath As String = ResolveExtractPath(FolderPath, part.Uri.OriginalString.Replace("/", "\").Substring(1))
                Dim directoryName As String = Path.GetDirectoryName(extractFilepath)
                If Not Directory.Exists(directoryName) Then
                    Directory.CreateDirectory(directoryName)
                End If

                ' Use a File Stream to pull out the current zip content
                Using partStream As Stream = part.GetStream(FileMode.Open, FileAccess.Read)
                    Using extractFile As FileStream = File.Create(extractFilepath)
                        Dim buffer(10000) As Byte
                        Dim bytesRead As Integer
                        bytesRead = partStream.Read(buffer, 0, buffer.Length)
                        Do While bytesRead > 0
                            extractFile.Write(buffer, 0, bytesRead)
                            bytesRead = partStream.Read(buffer, 0, buffer.Length)
                        Loop
                    End Using
                End Using
            Next

        End Using
    End Sub

End Class
