' Drives the main form through its own event handlers, as the arrow buttons and the centre tile do.
Public Class ConnecTiedTests

    ' Under the test host, Application.StartupPath is the host's folder, so IO lives there.
    Private ReadOnly ioFile As String = Path.Combine(Application.StartupPath, "IO", "IO.txt")

    Public Sub New()
        ' xUnit builds a new instance for each test, so the IO folder exists before any test
        ' writes or reads IO.txt; CreateDirectory does nothing when the folder is already there.
        Directory.CreateDirectory(Path.GetDirectoryName(ioFile))
    End Sub

    ' Raises a control's event the way a user's click does, through its protected On... method.
    Private Shared Sub Raise(target As Control, onMethod As String, args As EventArgs)
        ' The protected On... methods are virtual, so Invoke runs the target's override and raises
        ' the event to the form's handlers; a misspelt name makes GetMethod return Nothing and
        ' Invoke throw.
        GetType(Control).GetMethod(onMethod, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {args})
    End Sub

    Private Shared Sub RotateLeft(form As ConnecTied)
        Raise(form.LButton, "OnClick", EventArgs.Empty)
    End Sub

    Private Shared Sub RotateRight(form As ConnecTied)
        ' OnMouseClick raises only MouseClick, not Click, so this reaches handlers bound to the
        ' right arrow's MouseClick event, here a single left click at 0,0.
        Raise(form.RButton, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    Private Function ClickCenter(form As ConnecTied) As String
        Raise(form.Center, "OnClick", EventArgs.Empty)
        ' ReadAllText reads the whole file and throws if it is missing, so a test that expects no
        ' write must create the file first.
        Return File.ReadAllText(ioFile)
    End Function

    ' Each tile's image and mode, in the order Center, Left, Lup, Rup, Right.
    Private Shared Function Tiles(form As ConnecTied) As Tuple(Of Drawing.Image, String)()
        ' Tuple equality compares images by reference, since Image does not override Equals, and
        ' modes by string value, so array comparisons prove the same image objects moved.
        Return {form.Center, form.Left, form.Lup, form.Rup, form.Right}.Select(Function(tile) Tuple.Create(tile.BackgroundImage, tile.AccessibleDescription)).ToArray()
    End Function

    <Fact>
    Public Sub StartOpensConnecTiedWithItsImagesAndLabel()
        Dim app As New Global.WindowsApplication2.My.MyApplication()
        Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic
        ' OnCreateMainForm and MainForm are protected, hence NonPublic; this builds the start form
        ' without running a message loop.
        app.GetType().GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Dim form As ConnecTied = Assert.IsType(Of ConnecTied)(app.GetType().GetProperty("MainForm", flags).GetValue(app))
        Assert.NotNull(form.BackgroundImage)
        Assert.NotNull(form.LButton.BackgroundImage)
        Assert.NotNull(form.RButton.BackgroundImage)
        Assert.All(Tiles(form), Sub(tile) Assert.NotNull(tile.Item1))
        Assert.Equal("Access Web", form.Label.Text)
        Assert.Equal("Web", form.Center.AccessibleDescription)
    End Sub

    <Fact>
    Public Sub RotateLeftMovesEveryImageAndModeOneStep()
        Using form As New ConnecTied()
            Dim before = Tiles(form)
            RotateLeft(form)
            ' Left to Center, Lup to Left, Rup to Lup, Right to Rup, Center to Right.
            Assert.Equal({before(1), before(2), before(3), before(4), before(0)}, Tiles(form))
            ' The label shows the bare mode after a rotation, not the "Access Web" form of the
            ' start.
            Assert.Equal("Photo", form.Center.AccessibleDescription)
            Assert.Equal("Photo", form.Label.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RotateRightBringsPaintAndOnePressOfEachReturnsToTheStart()
        Using form As New ConnecTied()
            Dim before = Tiles(form)
            RotateRight(form)
            Assert.Same(before(4).Item1, form.Center.BackgroundImage)
            Assert.Equal("Paint", form.Center.AccessibleDescription)
            Assert.Equal("Paint", form.Label.Text)
            RotateLeft(form)
            ' One right press then one left press restores every tile's image and mode.
            Assert.Equal(before, Tiles(form))
        End Using
    End Sub

    <Fact>
    Public Sub CenterClickShowsBackOnTopAndWritesOnlyTheLatestMode()
        Using form As New ConnecTied()
            RotateLeft(form)
            Assert.Equal("PicMode", ClickCenter(form))
            Assert.False(form.TopMost)
            ' My.Forms keeps one default instance, so this is the Back window the click showed.
            Dim back = Global.WindowsApplication2.My.MyProject.Forms.Back
            Assert.True(back.Visible)
            Assert.True(back.TopMost)
            RotateLeft(form)
            ' An exact match after the earlier PicMode shows the file is overwritten, not appended
            ' to.
            Assert.Equal("ShopMode", ClickCenter(form))
            RotateLeft(form)
            Assert.Equal("BarCodeMode", ClickCenter(form))
            back.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CenterDescriptionThatMatchesNoCaseWritesNothing()
        File.WriteAllText(ioFile, "unchanged")
        Using form As New ConnecTied()
            ' The lowercase "photo" matches no case, so the earlier contents must survive.
            form.Center.AccessibleDescription = "photo"
            Assert.Equal("unchanged", ClickCenter(form))
            Global.WindowsApplication2.My.MyProject.Forms.Back.Close()
        End Using
    End Sub

    ' The paint program writes to the standard output (descriptor 1) that it inherits.
    Private Declare Function creat Lib "libc" (path As String, mode As Integer) As Integer
    Private Declare Function dup Lib "libc" (descriptor As Integer) As Integer
    Private Declare Function dup2 Lib "libc" (descriptor As Integer, target As Integer) As Integer
    Private Declare Function close Lib "libc" (descriptor As Integer) As Integer

    <Fact>
    Public Sub PaintRunsThePaintProgramBesideTheProgramFromAnyFolderAndThenWritesPaintMode()
        File.Copy("hello.jar", Path.Combine(Application.StartupPath, "hello.jar"), True)
        File.WriteAllText(ioFile, "")
        Dim output As String = Path.GetTempFileName()
        Dim folder As String = Environment.CurrentDirectory
        Dim saved As Integer = dup(1)
        ' Octal 644 is 420 decimal: read and write for the owner, read for others.
        Dim captured As Integer = creat(output, &O644)
        ' Descriptor 1 now points at the temp file; dup(1) kept the real output in saved.
        dup2(captured, 1)
        ' From the temp folder, a lookup relative to the current directory would miss hello.jar.
        Environment.CurrentDirectory = Path.GetTempPath()
        Try
            Using form As New ConnecTied()
                RotateRight(form)
                Assert.Equal("PaintMode", ClickCenter(form))
                Global.WindowsApplication2.My.MyProject.Forms.Back.Close()
            End Using
        Finally
            Environment.CurrentDirectory = folder
            ' Standard output is restored before the descriptors are closed, even when an
            ' assertion fails.
            dup2(saved, 1)
            close(saved)
            close(captured)
        End Try
        ' The child process inherits descriptor 1, so its output lands in the temp file.
        Assert.Contains("paint program stand-in ran", File.ReadAllText(output))
    End Sub
End Class
