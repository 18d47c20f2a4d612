''' <summary>
''' Drives the Framework40 form through its buttons, then checks the listbox messages and the
''' archives and folders that result. Each test starts from a source folder holding only a.txt and
''' "sub dir/b file.txt", so the expected counts and names follow from those two files. The zip
''' class is also called directly, both to read back what the form wrote and to run the two sample
''' listings.
''' </summary>
Public Class Framework40Tests
    Inherits ZipFormTest(Of ZipViaFramework40.frmFramework40)

    Public Sub New()
        ' Drive-letter paths are needed because CreateZipFromFolder rejects a folder unless its
        ' second character is a colon and it is at least four characters long; "C:/src" passes.
        MyBase.New("C:/out.zip", "C:/src", "C:/extract")
    End Sub

    <Fact>
    Public Sub Start_OpensTheFormWithDefaultPaths()
        Using started As ZipViaFramework40.frmFramework40 = MainFormOf(New ZipViaFramework40.My.MyApplication)
            started.Show()
            Assert.Equal("C:\temp\Win8Zip\Source40", started.txtSourceFolder.Text)
            Assert.Equal("C:\temp\Win8Zip\Extract40", started.txtExtractFolder.Text)
            ' The zip name carries a varying number, so it is matched by pattern.
            Assert.Matches("^C:\\temp\\Win8Zip\\Sample40_\d+\.zip$", started.txtZipFile.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CreateZipFile_UsesCheckedOption()
        form.rbNotCompressed.Checked = True
        form.btnCreateZipFile.PerformClick()

        Assert.Equal("Created zip file: C:/out.zip from folder C:/src", form.ListBox1.Items(0))
        Dim lines As List(Of String) = New ZipViaFramework40.ZipfileClass().GetZipDirectory("C:/out.zip")
        ' One part for each of the two source files.
        Assert.Equal(2, lines.Count)
        Assert.All(lines, Sub(line) Assert.Contains("Compression Option: NotCompressed", line))
    End Sub

    <Fact>
    Public Sub ShowContents_ListsOnePartALine()
        form.rbMaximum.Checked = True
        form.btnCreateZipFile.PerformClick()
        form.btnShowContents.PerformClick()

        ' Sorted because nothing here fixes the order in which parts are listed.
        Dim lines As List(Of String) = form.ListBox1.Items.Cast(Of String).OrderBy(Function(line) line).ToList()
        ' The relative name "\sub dir\b file.txt" is stored as the part "/sub_dir/b_file.txt",
        ' with spaces turned into underscores, and is listed back with backslashes and no leading
        ' separator.
        Assert.Equal({"Filename: a.txt, Content Type: application/zip, Compression Option: Maximum, Path: /a.txt",
                      "Filename: sub_dir\b_file.txt, Content Type: application/zip, Compression Option: Maximum, Path: /sub_dir/b_file.txt"}, lines)
    End Sub

    <Fact>
    Public Sub ExtractZipFile_WritesSubFolders()
        form.btnCreateZipFile.PerformClick()
        ' An older, longer file of an entry's name is replaced, not overwritten in part.
        Directory.CreateDirectory("C:/extract")
        File.WriteAllText("C:/extract/a.txt", "an older and longer file")
        form.btnExtractZipFile.PerformClick()

        Assert.Equal("Extracted zip file: C:/out.zip to folder C:/extract", form.ListBox1.Items(0))
        ' File.Create truncates the older file, so only the entry's ten characters remain.
        Assert.Equal("first file", File.ReadAllText("C:/extract/a.txt"))
        ' The extracted name keeps the underscores, so it differs from the source name.
        Assert.Equal(File.ReadAllText("C:/src/sub dir/b file.txt"), File.ReadAllText("C:/extract/sub_dir/b_file.txt"))
    End Sub

    <Fact>
    Public Sub MissingInputs_ThrowTheCodesOwnErrors()
        form.txtZipFile.Text = "C:/missing.zip"
        ' Assert.Throws matches the exact type, so this checks that the class rethrows a plain
        ' Exception that wraps the real error.
        Dim shown As Exception = Assert.Throws(Of Exception)(Sub() form.btnShowContents.PerformClick())
        Assert.Equal("C:/missing.zip", Assert.IsType(Of FileNotFoundException)(shown.InnerException).FileName)
        Dim extracted As Exception = Assert.Throws(Of Exception)(Sub() form.btnExtractZipFile.PerformClick())
        Assert.IsType(Of FileNotFoundException)(extracted.InnerException)
        ' The archive is checked before the target folder is made, so no folder is left behind.
        Assert.False(Directory.Exists("C:/extract"))

        form.txtSourceFolder.Text = "C:/nowhere"
        ' "C:/nowhere" passes the drive-letter test and fails only the existence check.
        Dim created As Exception = Assert.Throws(Of Exception)(Sub() form.btnCreateZipFile.PerformClick())
        Assert.IsType(Of DirectoryNotFoundException)(created.InnerException)

        ' An existing folder without a drive letter fails the zip class's own path rule.
        form.txtSourceFolder.Text = Path.GetFullPath("C:/src")
        created = Assert.Throws(Of Exception)(Sub() form.btnCreateZipFile.PerformClick())
        Assert.Contains("Not Absolute Folder Path", Assert.IsType(Of DirectoryNotFoundException)(created.InnerException.InnerException).Message)
        ' Both failures happen before any package is opened, so no archive is created.
        Assert.False(File.Exists("C:/missing.zip"))
    End Sub

    <Fact>
    Public Sub ArticleSampleListings_RoundTrip()
        Dim zip As New ZipViaFramework40.ZipfileClass
        zip.ArticleSampleCodeListing2("sample.zip", "C:/src", CompressionOption.Normal)
        Directory.CreateDirectory("back")
        File.WriteAllText("back/a.txt", "an older and longer file")
        zip.ArticleSampleCodeListing3("sample.zip", "back")

        Assert.Equal("first file", File.ReadAllText("back/a.txt"))
        Assert.Equal(File.ReadAllText("C:/src/sub dir/b file.txt"), File.ReadAllText("back/sub_dir/b_file.txt"))
    End Sub

End Class
