' A Windows Forms front end that lists, creates and extracts zip archives through a ZipfileClass
' instance, and uses a shared utilities object for file and folder pickers. Each button handler
' reads paths from the text boxes and passes them to a private method. That method checks that the
' input file or folder exists, calls zipfile45, then replaces ListBox1's items with the result.
' Any failure is wrapped in a new Exception whose message is prefixed with the form and method
' name and keeps the original as the inner exception. The exception is rethrown, not shown to the
' user.
Imports System.IO
Imports System.IO.Compression
Imports System.Windows.Forms
Imports CommonUtilities

Public Class frmFramework45
    ''' <summary>
    ''' One instance, created with the form, serves the list, create and extract operations.
    ''' </summary>
    Private zipfile45 As New ZipfileClass
    Private utils As New CommonUtilities.CommonUtilities

#Region " Show Zip File's Content "

#Region "Button Methods"

    Private Sub btnShowContents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowContents.Click
        ShowContents(txtZipFile.Text)
    End Sub
#End Region

    Private Sub ShowContents(ByVal ZipFullFilename As String)
        Try
            ' A missing archive raises FileNotFoundException with the path as its FileName, but
            ' the catch below rewraps it, so callers only see a plain Exception.
            If File.Exists(ZipFullFilename) = False Then
                Throw New FileNotFoundException("ZipViaFramework45: frmFramework45: ShowContents: Error: ", ZipFullFilename)
            End If

            Dim zipContentList As List(Of String) = zipfile45.GetZipDirectory(ZipFullFilename)
            ' The list is cleared only after GetZipDirectory returns, so a failed read leaves the
            ' previous contents on screen.
            Me.ListBox1.Items.Clear()

            For Each ZipEntry As String In zipContentList
                Me.ListBox1.Items.Add(ZipEntry)
            Next
        Catch ex As Exception
            Throw New Exception("ZipViaFramework45: frmFramework45: ShowContents: Error: " & ex.Message, ex)
        End Try
    End Sub
#End Region

#Region " Form and Button Events "
    Private Sub frmFramework45_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtExtractFolder.Text = "C:\temp\Win8Zip\Extract45"
        Me.txtSourceFolder.Text = "C:\temp\Win8Zip\Source45"
        ' Appending the current tick count gives each form load a fresh default archive name.
        Me.txtZipFile.Text = "C:\temp\Win8Zip\Sample45_" & Now.Ticks.ToString & ".zip"
    End Sub

#Region "Button Methods"

#Region " Create Zip File "
    Private Sub btnCreateZipFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateZipFile.Click
        CreateZipFile(txtZipFile.Text, txtSourceFolder.Text)
    End Sub
#End Region

#Region " Extract Zip File "
    Private Sub btnExtractZipFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExtractZipFile.Click
        ExtractZipFile(txtZipFile.Text, txtExtractFolder.Text)
    End Sub

#End Region

#End Region

#Region " Menu Item Events "
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        MessageBox.Show("Visual Studio Magazine On VB article by Dana Whitfield")
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Application.Exit closes every open form of the application, not just this one.
        Windows.Forms.Application.Exit()
    End Sub
#End Region

#End Region

#Region " Support Methods "

#Region " Create Zip File from source folder "
    Private Sub CreateZipFile(ByVal ZipFullFilename As String, ByVal FolderPath As String)
        Try
            If Directory.Exists(FolderPath) = False Then
                Throw New DirectoryNotFoundException("ZipViaFramework45: frmFramework45: CreateZipFile: Error: " & FolderPath)
            End If

            ' Fastest is the fallback when neither other option is checked. The two checks run in
            ' order, so NoCompression would win if both were checked.
            Dim mycompressionlevel As CompressionLevel = CompressionLevel.Fastest
            If Me.rbLeastSize.Checked Then
                mycompressionlevel = CompressionLevel.Optimal
            End If
            If Me.rbNoCompression.Checked Then
                mycompressionlevel = CompressionLevel.NoCompression
            End If

            ' The returned message, not the archive's entries, becomes the single list item below.
            Dim strResp As String = zipfile45.CreateZipFromFolder(ZipFullFilename, FolderPath, mycompressionlevel)

            Me.ListBox1.Items.Clear()
            Me.ListBox1.Items.Add(strResp)
        Catch ex As Exception
            ' The inner exception keeps the original type and stack, such as the
            ' DirectoryNotFoundException thrown above.
            Throw New Exception("ZipViaFramework45: frmFramework45: CreateZipFile: Error: " & ex.Message, ex)
        End Try
    End Sub
#End Region

#Region " Extract Zip File Contents to Specified Folder "

    Private Sub ExtractZipFile(ByVal ZipFullFilename As String, ByVal FolderPath As String)
        Try
            ' Only the archive is checked here; the extract folder is passed to ExtractZipToFolder
            ' as typed.
            If File.Exists(ZipFullFilename) = False Then
                Throw New FileNotFoundException("ZipViaFramework45: frmFramework45: ExtractZipFile: Error: ", ZipFullFilename)
            End If

            ' The list shows the message that ExtractZipToFolder returns, not the extracted files.
            Dim strResp As String = zipfile45.ExtractZipToFolder(ZipFullFilename, FolderPath)
            Me.ListBox1.Items.Clear()
            Me.ListBox1.Items.Add(strResp)
        Catch ex As Exception
            Throw New Exception("ZipViaFramework45: frmFramework45: ExtractZipFile: Error: " & ex.Message, ex)
        End Try
    End Sub
#End Region

#End Region

#Region "Browse for Files and Folders to use"

    Private Sub btnBrowseForZip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseForZip.Click
        ' Whatever the picker returns replaces the text box, and the next button click uses that
        ' value.
        Me.txtZipFile.Text = utils.BrowseForZipFile
    End Sub

    Private Sub btnBrowseForSourceFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseForSourceFolder.Click
        Me.txtSourceFolder.Text = utils.BrowseForSourceFolder
    End Sub

    Private Sub btnBrowseForExtractFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseForExtractFolder.Click
        Me.txtExtractFolder.Text = utils.BrowseForExtractFolder
    End Sub

#End Region

End Class
