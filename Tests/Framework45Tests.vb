''' <summary>
''' Drives the Framework45 form, whose zip class uses System.IO.Compression.ZipFile, and checks the
''' messages, the listed entries and the extracted files against the base class's two-file fixture.
''' Plain relative paths are enough here because this class has no drive-letter rule.
''' </summary>
Public Class Framework45Tests
    Inherits ZipFormTest(Of ZipViaFramework45.frmFramework45)

    Public Sub New()
        MyBase.New("out.zip", "src", "extract")
    End Sub

    <Fact>
    Public Sub Start_OpensTheFormWithDefaultPaths()
        Using started As ZipViaFramework45.frmFramework45 = MainFormOf(New ZipViaFramework45.My.MyApplication)
            started.Show()
            Assert.Equal("C:\temp\Win8Zip\Source45", started.txtSourceFolder.Text)
            Assert.Equal("C:\temp\Win8Zip\Extract45", started.txtExtractFolder.Text)
            Assert.Matches("^C:\\temp\\Win8Zip\\Sample45_\d+\.zip$", started.txtZipFile.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CreateZipFile_StoresEntriesRelativeToTheFolder()
        form.rbNoCompression.Checked = True
        form.btnCreateZipFile.PerformClick()

        Assert.Equal("Created zip file: out.zip from folder src", form.ListBox1.Items(0))
        Dim lines As List(Of String) = New ZipViaFramework45.ZipfileClass().GetZipDirectory("out.zip")
        Assert.Equal(2, lines.Count)
        ' Entries are stored relative to the folder with "/" separators, and their spaces are
        ' kept, unlike the Framework40 parts.
        Assert.Contains(lines, Function(line) line.EndsWith("FullName: sub dir/b file.txt"))
    End Sub

    <Fact>
    Public Sub ShowContents_ListsOneEntryALine()
        form.btnCreateZipFile.PerformClick()
        form.btnShowContents.PerformClick()

        ' Sorting puts "a.txt" before "b file.txt", so each line can be checked by index.
        Dim lines As List(Of String) = form.ListBox1.Items.Cast(Of String).OrderBy(Function(line) line).ToList()
        Assert.Equal(2, lines.Count)
        ' Size is the compressed length and varies, so it is matched by pattern. Original Size 10
        ' is the byte length of "first file" as written by File.WriteAllText, and the 5000 in the
        ' next line is the count of "b" characters.
        Assert.Matches("^Name: a\.txt, Size: \d+, Original Size: 10, Last Updated: .+, FullName: a\.txt$", lines(0))
        Assert.Matches("^Name: b file\.txt, Size: \d+, Original Size: 5000, Last Updated: .+, FullName: sub dir/b file\.txt$", lines(1))
    End Sub

    <Fact>
    Public Sub ExtractZipFile_WritesFilesAndRefusesToOverwrite()
        form.btnCreateZipFile.PerformClick()
        form.btnExtractZipFile.PerformClick()

        Assert.Equal("Extracted zip file: out.zip to folder extract", form.ListBox1.Items(0))
        Assert.Equal("first file", File.ReadAllText("extract/a.txt"))
        Assert.Equal(File.ReadAllText("src/sub dir/b file.txt"), File.ReadAllText("extract/sub dir/b file.txt"))

        ' A second extraction into the same folder fails because the entries' files already exist
        ' there.
        Dim again As Exception = Assert.Throws(Of Exception)(Sub() form.btnExtractZipFile.PerformClick())
        Assert.IsAssignableFrom(Of IOException)(again.InnerException.InnerException)
    End Sub

    <Fact>
    Public Sub MissingInputs_ThrowTheCodesOwnErrors()
        form.txtZipFile.Text = "missing.zip"
        Dim shown As Exception = Assert.Throws(Of Exception)(Sub() form.btnShowContents.PerformClick())
        Assert.Equal("missing.zip", Assert.IsType(Of FileNotFoundException)(shown.InnerException).FileName)
        Dim extracted As Exception = Assert.Throws(Of Exception)(Sub() form.btnExtractZipFile.PerformClick())
        Assert.IsType(Of FileNotFoundException)(extracted.InnerException)
        ' No extract folder is made when the archive is missing.
        Assert.False(Directory.Exists("extract"))

        form.txtSourceFolder.Text = "nowhere"
        Dim created As Exception = Assert.Throws(Of Exception)(Sub() form.btnCreateZipFile.PerformClick())
        Assert.IsType(Of DirectoryNotFoundException)(created.InnerException)
        ' The folder check fails before any archive is written, so "missing.zip" is still absent.
        Assert.False(File.Exists("missing.zip"))
    End Sub

End Class
