''' <summary>
''' Runs a five-tile carousel (Center, Left, Lup, Rup, Right) in which the arrow buttons rotate each
''' tile's background image and AccessibleDescription together. The label always shows the centre
''' tile's description. Clicking the centre tile uses that description to choose a mode, writes the
''' mode name to IO\IO.txt beside the program, and for some modes first starts other work. tempImage
''' and tempDescription are scratch slots that hold one value during a rotation.
''' </summary>
Public Class ConnecTied

    Private Sub ConnecTied_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)


    End Sub

    Private Sub Center_Click(sender As Object, e As EventArgs) Handles Center.Click

        ' The file is overwritten rather than appended to, so it holds only the most recent mode.
        Dim ioFile As String = Application.StartupPath + "\IO\IO.txt"
        Dim jarPath As String = Application.StartupPath + "\hello.jar"
        TopMost = False
        Back.TopMost = True
        Back.Show()
        Console.WriteLine(jarPath)
        ' The match is on exact, case-sensitive strings. An unmatched description takes Case Else,
        ' which writes nothing, so the file keeps the previous mode.
        Select Case Center.AccessibleDescription
            Case "Web"
                Console.WriteLine("Web")
                System.Diagnostics.Process.Start("http://www.tiles.example/home/")
                ' The F12 keystroke goes to whichever window has focus once the page has been
                ' opened, and True waits until the keystroke is processed.
                My.Computer.Keyboard.SendKeys("{F12}", True)
                My.Computer.FileSystem.WriteAllText(ioFile, "WebMode", False)
            Case "Photo"
                Console.WriteLine("Pic")
                My.Computer.FileSystem.WriteAllText(ioFile, "PicMode", False)
            Case "Barcode"
                Console.WriteLine("Barcode")
                My.Computer.FileSystem.WriteAllText(ioFile, "BarCodeMode", False)
            Case "Paint"

                Console.WriteLine(jarPath)
                ' Style 0 hides the window, and True blocks the UI thread until java exits, so
                ' PaintMode is written only afterwards. The jar is found by its full path beside
                ' the program, whatever the current directory.
                CreateObject("wscript.shell").RUN("java -jar """ + jarPath + """", 0, True)
                My.Computer.FileSystem.WriteAllText(ioFile, "PaintMode", False)
            Case "Shopping"
                Console.WriteLine("Shopping")
                My.Computer.FileSystem.WriteAllText(ioFile, "ShopMode", False)
            Case Else
        End Select

    End Sub
    Private Property tempDescription As String
    Private Property tempImage As Image
    Private Sub LButton_Click(sender As Object, e As EventArgs) Handles LButton.Click

        ' Rotates the tiles toward the centre. For example, with Center=A, Left=B, Lup=C, Rup=D
        ' and Right=E, the result is Center=B, Left=C, Lup=D, Rup=E and Right=A.
        tempImage = Center.BackgroundImage
        Center.BackgroundImage = Left.BackgroundImage
        Left.BackgroundImage = Lup.BackgroundImage
        Lup.BackgroundImage = Rup.BackgroundImage
        Rup.BackgroundImage = Right.BackgroundImage
        Right.BackgroundImage = tempImage

        ' Descriptions follow the same order as the images so that each image stays paired with
        ' its mode. Changing one order without the other would break that pairing.
        tempDescription = Center.AccessibleDescription
        Center.AccessibleDescription = Left.AccessibleDescription
        Left.AccessibleDescription = Lup.AccessibleDescription
        Lup.AccessibleDescription = Rup.AccessibleDescription
        Rup.AccessibleDescription = Right.AccessibleDescription
        Right.AccessibleDescription = tempDescription

        Label.Text = Center.AccessibleDescription

    End Sub

    Private Sub Label_Click(sender As Object, e As EventArgs) Handles Label.Click

    End Sub

    Private Sub Center_Paint(sender As Object, e As PaintEventArgs) Handles Center.Paint

    End Sub

    Private Sub RButton_MouseClick(sender As Object, e As MouseEventArgs) Handles RButton.MouseClick

        ' Reverse rotation: the same A–E start gives Center=E, Right=D, Rup=C, Lup=B and Left=A,
        ' which undoes one LButton click.
        tempImage = Center.BackgroundImage
        Center.BackgroundImage = Right.BackgroundImage
        Right.BackgroundImage = Rup.BackgroundImage
        Rup.BackgroundImage = Lup.BackgroundImage
        Lup.BackgroundImage = Left.BackgroundImage
        Left.BackgroundImage = tempImage

        tempDescription = Center.AccessibleDescription
        Center.AccessibleDescription = Right.AccessibleDescription
        Right.AccessibleDescription = Rup.AccessibleDescription
        Rup.AccessibleDescription = Lup.AccessibleDescription
        Lup.AccessibleDescription = Left.AccessibleDescription
        Left.AccessibleDescription = tempDescription

        Label.Text = Center.AccessibleDescription
    End Sub

    Private Sub RButton_MouseUp(sender As Object, e As MouseEventArgs) Handles RButton.MouseUp


    End Sub
End Class
