' Windows form that lists, builds and extracts zip archives by passing the paths typed in its text
' boxes to one shared ZipfileClass instance and showing the results in a list box. Each button
' handler reads the text boxes and calls a private helper. The helper checks that the input file
' or folder exists, calls the archive class, then replaces the list box contents with what it
' returns. Any failure is rethrown with a method-named prefix. The load handler sets default
' paths, and the browse buttons overwrite them.
Imports System.IO.Packaging

Public Class frmFramework40
    ''' <summary>
    ''' A single instance serves listing, creating and extracting for the whole life of the form.
    ''' </summary>
    Dim zipfile40 As New ZipfileClass
    Dim utils As New CommonUtilities.CommonUtilities

    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        MessageBox.Show("Visual Studio Magazine On VB article by Sam Porter")
    End Sub

    Private Sub btnShowContents_Click(sender As System.Object, e As System.EventArgs) Handles btnShowContents.Click
        ShowContents(txtZipFile.Text)
    End Sub

    Private Sub ShowContents(ZipFullFilename As String)
        Dim zipContentList As List(Of String)
        Try
            ' Checking first makes a missing archive fail with a FileNotFoundException that
            ' carries the path, before GetZipDirectory is called.
            If Not System.IO.File.Exists(ZipFullFilename) Then
                Throw New System.IO.FileNotFoundException("ZipViaFramework40: frmFramework40: ShowContents: Error: ", ZipFullFilename)
            End If

            zipContentList = zipfile40.GetZipDirectory(ZipFullFilename)
            ' The list is cleared only after GetZipDirectory returns, so a failed read leaves the
            ' previous listing on screen.
            ListBox1.Items.Clear()
            For Each ZipEntry As String In zipContentList
                ListBox1.Items.Add(ZipEntry)
            Next

        Catch ex As Exception
            ' The original exception is kept as InnerException, including the one thrown above.
            ' Nothing catches the new one, so it leaves the click handler.
            Throw New System.Exception("ZipViaFramework40: frmFramework40: ShowContents: Error: " & ex.Message, ex)
        End Try
    End Sub

    Private Sub btnCreateZipFile_Click(sender As System.Object, e As System.EventArgs) Handles btnCreateZipFile.Click
        ' Fast stays the choice when no radio button is checked. The If lines run in order, so a
        ' later true check overrides an earlier one.
        Dim optimize As CompressionOption = CompressionOption.Fast
        If Me.rbMaximum.Checked Then optimize = CompressionOption.Maximum
        If Me.rbNormal.Checked Then optimize = CompressionOption.Normal
        If Me.rbNotCompressed.Checked Then optimize = CompressionOption.NotCompressed
        If Me.rbSuperFast.Checked Then optimize = CompressionOption.SuperFast
        CreateZipFile(txtZipFile.Text, txtSourceFolder.Text, optimize)
    End Sub

    Private Sub CreateZipFile(ZipFullFilename As String, FolderPath As String, Optimization As CompressionOption)
        Try
            ' Only the source folder is checked here; the zip file path is passed on as typed.
            If Not System.IO.Directory.Exists(FolderPath) Then
                Throw New System.IO.DirectoryNotFoundException("ZipViaFramework40: frmFramework40: CreateZipFile: Error: " & FolderPath)
            End If
            Dim strResp As String = zipfile40.CreateZipFromFolder(ZipFullFilename, FolderPath, Optimization)
            ListBox1.Items.Clear()
            ' The returned string is shown as one list entry.
            ListBox1.Items.Add(strResp)

        Catch ex As Exception
            Throw New System.Exception("ZipViaFramework40: frmFramework40: CreateZipFile: Error: " & ex.Message, ex)
        End Try
    End Sub

    Private Sub btnExtractZipFile_Click(sender As System.Object, e As System.EventArgs) Handles btnExtractZipFile.Click
        ExtractZipFile(txtZipFile.Text, txtExtractFolder.Text)
    End Sub

    Private Sub ExtractZipFile(ZipFullFilename As String, FolderPath As String)
        Try
            If Not System.IO.File.Exists(ZipFullFilename) Then
                Throw New System.IO.FileNotFoundException("ZipViaFramework40: frmFramework40: ExtractZipFile: Error: ", ZipFullFilename)
            End If

            ' Unlike the archive path, the extract folder path is not checked here.
            Dim strResp As String = zipfile40.ExtractZipToFolder(ZipFullFilename, FolderPath)
            ListBox1.Items.Clear()
            ListBox1.Items.Add(strResp)

        Catch ex As Exception
            Throw New System.Exception("ZipViaFramework40: frmFramework40: ExtractZipFile: Error: " & ex.Message, ex)
        End Try
    End Sub

    Private Sub frmFramework40_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        txtExtractFolder.Text = "C:\temp\Win8Zip\Extract40"
        txtSourceFolder.Text = "C:\temp\Win8Zip\Source40"
        ' Appending the current tick count gives a new default archive name each time the form
        ' loads.
        txtZipFile.Text = "C:\temp\Win8Zip\Sample40_" & Now.Ticks.ToString & ".zip"
    End Sub

    Private Sub btnBrowseForZip_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowseForZip.Click
        ' Whatever the browse helper returns replaces the text box contents outright.
        txtZipFile.Text = utils.BrowseForZipFile()
    End Sub

    Private Sub btnBrowseForSourceFolder_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowseForSourceFolder.Click
        txtSourceFolder.Text = utils.BrowseForSourceFolder()
    End Sub

    Private Sub btnBrowseForExtractFolder_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowseForExtractFolder.Click
        txtExtractFolder.Text = utils.BrowseForExtractFolder()
    End Sub


End Class
