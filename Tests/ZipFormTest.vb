' The tests share the current folder and the forms, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test in a new empty current folder, so that relative paths such as "C:/src" (the
''' drive-letter form that ZipViaFramework40 asks for) land there. The source folder holds a.txt and
''' "sub dir/b file.txt", and the form is shown, so that its Load has run, with the three paths
''' typed in. Afterwards the form is closed and the folder removed.
''' </summary>
Public MustInherit Class ZipFormTest(Of TForm As {Form, New})
    Implements IDisposable

    Protected ReadOnly form As New TForm
    Private ReadOnly previousFolder As String = Environment.CurrentDirectory
    Private ReadOnly testFolder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Protected Sub New(ZipFile As String, SourceFolder As String, ExtractFolder As String)
        Directory.CreateDirectory(testFolder)
        Environment.CurrentDirectory = testFolder
        Directory.CreateDirectory(Path.Combine(SourceFolder, "sub dir"))
        File.WriteAllText(Path.Combine(SourceFolder, "a.txt"), "first file")
        File.WriteAllText(Path.Combine(SourceFolder, "sub dir", "b file.txt"), New String("b"c, 5000))

        form.Show()
        form.Controls("txtZipFile").Text = ZipFile
        form.Controls("txtSourceFolder").Text = SourceFolder
        form.Controls("txtExtractFolder").Text = ExtractFolder
    End Sub

    ''' <summary>
    ''' Returns the main form that the program's start creates through its My.Application.
    ''' </summary>
    Protected Shared Function MainFormOf(App As Object) As TForm
        Const flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        App.GetType().GetMethod("OnCreateMainForm", flags).Invoke(App, Nothing)
        Return App.GetType().GetProperty("MainForm", flags).GetValue(App)
    End Function

    <Fact>
    Public Sub ExitMenu_ClosesTheForm()
        Dim fileMenu As ToolStripMenuItem = CType(form.Controls("MenuStrip1"), MenuStrip).Items("FileToolStripMenuItem")
        fileMenu.DropDownItems("ExitToolStripMenuItem").PerformClick()
        Assert.False(form.Visible)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Environment.CurrentDirectory = previousFolder
        Directory.Delete(testFolder, True)
    End Sub

End Class
