''' <summary>
''' The main window's jobs, started as the program starts it: Load shows the evaluation dialog,
''' which is answered Yes. Runs on an X display (Xvfb); xdotool moves and presses a real pointer.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' The libc calls dup and dup2 copy file descriptors; the help test uses them to point standard
    ''' error, descriptor 2, at a file and back.
    ''' </summary>
    Private Declare Function dup Lib "libc" (ByVal fd As Integer) As Integer
    Private Declare Function dup2 Lib "libc" (ByVal oldfd As Integer, ByVal newfd As Integer) As Integer

    ''' <summary>
    ''' The answer is armed before Show because showing the main form opens the evaluation dialog
    ''' modally and Show returns only after it closes; answered proves the dialog came up during
    ''' Show.
    ''' </summary>
    Private Shared Function Start() As frmMain
        Dim answered As Boolean
        WhenShown("frmEvaluation", Sub(dialog)
                                       answered = True
                                       CType(dialog.AcceptButton, Button).PerformClick()
                                   End Sub)
        Dim main As New frmMain
        main.Show()
        Assert.True(answered)
        ' The form starts on white, so its hex field reads #ffffff once loading is done.
        WaitFor(Function() main.Controls("txtValue").Text = "#ffffff")
        Return main
    End Function

    ' Once the named dialog shows, hands it to answer; ShowDialog waits on it meanwhile.
    Private Shared Sub WhenShown(ByVal name As String, ByVal answer As Action(Of Form))
        ' A Windows Forms timer ticks on the UI thread, and the modal dialog's message loop keeps
        ' those ticks coming while ShowDialog waits.
        Dim poll As New Timer With {.Interval = 50}
        AddHandler poll.Tick, Sub()
                                  Dim dialog As Form = Application.OpenForms(name)
                                  If dialog IsNot Nothing AndAlso dialog.Visible Then
                                      ' Disposing before answering stops further ticks, so the
                                      ' answer runs once even if it starts a message loop of its
                                      ' own.
                                      poll.Dispose()
                                      answer(dialog)
                                  End If
                              End Sub
        poll.Start()
    End Sub

    ''' <summary>
    ''' Pumps messages until the condition holds or ten seconds pass, then asserts it, so a timeout
    ''' fails the test instead of hanging it.
    ''' </summary>
    Private Shared Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim until As Date = Now.AddSeconds(10)
        Do Until condition() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Assert.True(condition())
    End Sub

    ' Runs xdotool at a point of the window, then lets the window handle what it did.
    Private Shared Sub Pointer(ByVal control As Control, ByVal at As Point, ByVal commands As String)
        ' xdotool works in screen coordinates; commands such as mousedown 1 follow the move, and
        ' an empty string only moves.
        Dim onScreen As Point = control.PointToScreen(at)
        Process.Start("xdotool", String.Format("mousemove {0} {1} {2}", onScreen.X, onScreen.Y, commands)).WaitForExit()
        Dim until As Date = Now.AddMilliseconds(300)
        ' A clock condition makes WaitFor pump messages for 300 ms, so the form has handled the X
        ' events before any field is read.
        WaitFor(Function() Now >= until)
    End Sub

    Private Shared Function Fields(ByVal main As Form, ByVal ParamArray names() As String) As Integer()
        Return Array.ConvertAll(names, Function(name) CInt(CType(main.Controls(name), NumericUpDown).Value))
    End Function

    Private Shared Function MenuItem(ByVal main As Form, ByVal menu As String, ByVal item As String) As ToolStripItem
        Return CType(main.MainMenuStrip.Items(menu), ToolStripMenuItem).DropDownItems(item)
    End Function

    Private Shared Function ScreenPixel(ByVal main As Form, ByVal at As Point) As Color
        Using shot As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(shot)
            ' Reads what actually reached the screen at one client point, not any control's state.
            g.CopyFromScreen(main.PointToScreen(at), Point.Empty, New Size(1, 1))
            Return shot.GetPixel(0, 0)
        End Using
    End Function

    <Fact>
    Public Sub StartsBehindTheEvaluationDialogOnWhite()
        Dim main As frmMain = Start()
        Try
            Assert.Equal({255, 255, 255}, Fields(main, "nudRed", "nudGreen", "nudBlue"))
            Assert.Equal({0, 0, 255}, Fields(main, "nudHue", "nudSaturation", "nudBrightness"))
            ' The wheel: white at its centre, red at its right rim; the bar grey to white, the swatch white.
            Dim wheel As Rectangle = main.Controls("pnlColor").Bounds
            Dim centre As New Point(wheel.Left + wheel.Width \ 2, wheel.Top + wheel.Height \ 2)
            Assert.Equal(Color.White.ToArgb, ScreenPixel(main, centre).ToArgb)
            ' Right of centre is angle 0, hue 0, and near the rim saturation is almost full, so
            ' the pixel reads close to pure red.
            Dim rim As Color = ScreenPixel(main, New Point(wheel.Right - 3, centre.Y))
            Assert.True(rim.R = 255 AndAlso rim.G < 32 AndAlso rim.B < 32, rim.ToString)
            Dim barTop As Color = ScreenPixel(main, main.Controls("pnlBrightness").Location + New Size(10, 2))
            ' Saturation 0 makes the bar a grey ramp, so its top reads near white with equal
            ' channels.
            Assert.True(barTop.R > 240 AndAlso barTop.R = barTop.G AndAlso barTop.G = barTop.B, barTop.ToString)
            Assert.Equal(Color.White.ToArgb, ScreenPixel(main, main.Controls("pnlSelectedColor").Location + New Size(5, 5)).ToArgb)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DraggingOnTheWheelAndTheBarPicksTheColour()
        Dim main As frmMain = Start()
        Try
            Dim wheel As Rectangle = main.Controls("pnlColor").Bounds
            Dim centre As New Point(wheel.Left + wheel.Width \ 2, wheel.Top + wheel.Height \ 2)
            ' Pressed inside the wheel, the drag is held to its rim when it goes beyond.
            Pointer(main, centre + New Size(20, 0), "mousedown 1")
            ' Beyond the rim the distance is held to the radius, so saturation stays 255, and
            ' straight right of centre keeps hue 0.
            Pointer(main, centre + New Size(wheel.Width, 0), "")
            Assert.Equal({0, 255, 255}, Fields(main, "nudHue", "nudSaturation", "nudBrightness"))
            ' A quarter of the width is half the radius of a square wheel: 0.5 × 255 = 127.5,
            ' which CInt rounds to even, 128.
            Pointer(main, centre + New Size(wheel.Width \ 4, 0), "")
            ' Releasing where the last move ended keeps that position as the chosen colour.
            Pointer(main, centre + New Size(wheel.Width \ 4, 0), "mouseup 1")
            Assert.Equal({0, 128, 255}, Fields(main, "nudHue", "nudSaturation", "nudBrightness"))
            ' With s = 128/255 and f = 0, p = t = 255 × 127/255 = 127 for green and blue.
            Assert.Equal({255, 127, 127}, Fields(main, "nudRed", "nudGreen", "nudBlue"))
            WaitFor(Function() main.Controls("txtValue").Text = "#ff7f7f")

            ' The bar sets brightness alone: a third of the way up gives a third of 255.
            Dim bar As Rectangle = main.Controls("pnlBrightness").Bounds
            ' The press starts inside the bar, so the whole drag sets brightness only.
            Pointer(main, New Point(bar.Left + 5, bar.Top + 5), "mousedown 1")
            Pointer(main, New Point(bar.Left + 5, bar.Bottom - 1 - (bar.Height - 1) \ 3), "")
            Pointer(main, New Point(bar.Left + 5, bar.Bottom - 1 - (bar.Height - 1) \ 3), "mouseup 1")
            Assert.Equal({0, 128, 85}, Fields(main, "nudHue", "nudSaturation", "nudBrightness"))
            ' Hue and saturation carry over; 85 × 127/255 is 42.33, which rounds to 42.
            Assert.Equal({85, 42, 42}, Fields(main, "nudRed", "nudGreen", "nudBlue"))

            ' A press away from both and a later repaint keep the colour.
            Pointer(main, New Point(5, main.ClientSize.Height - 5), "click 1")
            main.Invalidate()
            WaitFor(Function() main.Controls("txtValue").Text = "#552a2a")
            Assert.Equal(Color.FromArgb(85, 42, 42).ToArgb, main.Color.ToArgb)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TypingRedGreenBlueMovesTheWheel()
        Dim main As frmMain = Start()
        Try
            ' Setting Text types into the NumericUpDown controls; white with green and blue at 0
            ' is pure red.
            main.Controls("nudGreen").Text = "0"
            main.Controls("nudBlue").Text = "0"
            WaitFor(Function() main.Controls("txtValue").Text = "#ff0000")
            Assert.Equal({0, 255, 255}, Fields(main, "nudHue", "nudSaturation", "nudBrightness"))
            WaitFor(Function() main.Color.ToArgb = Color.Red.ToArgb)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TypingHueSaturationBrightnessMovesTheWheel()
        Dim main As frmMain = Start()
        Try
            ' Hue 85 gives sixths = 85 × 6 / 255 = 2 exactly, sector 2 with f = 0, so green is the
            ' value 128 and red and blue are 0.
            main.Controls("nudHue").Text = "85"
            main.Controls("nudSaturation").Text = "255"
            main.Controls("nudBrightness").Text = "128"
            WaitFor(Function() main.Controls("txtValue").Text = "#008000")
            Assert.Equal({0, 128, 0}, Fields(main, "nudRed", "nudGreen", "nudBlue"))
            WaitFor(Function() main.Color.ToArgb = Color.FromArgb(0, 128, 0).ToArgb)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub PickingFromThePaletteTakesTheCellsColour()
        Dim main As frmMain = Start()
        Try
            Dim palette As PictureBox = main.Controls("picWebSafe")
            ' One cell near the top-left and one near the bottom-right; the expected colour is
            ' read from the palette's own image.
            For Each cell As Point In {New Point(18, 18), New Point(palette.Width - 30, palette.Height - 20)}
                Dim expected As Color = CType(palette.Image, Bitmap).GetPixel(cell.X, cell.Y)
                Pointer(palette, cell, "click 1")
                ' Fields are converted to Byte because Color channels are Byte, so both arrays
                ' share an element type.
                Assert.Equal({expected.R, expected.G, expected.B}, Array.ConvertAll(Fields(main, "nudRed", "nudGreen", "nudBlue"), Function(level) CByte(level)))
                ' A multiple of 51 is one of the six levels 0, 51, 102, 153, 204, 255.
                Assert.All({expected.R, expected.G, expected.B}, Sub(level) Assert.Equal(0, level Mod 51))
                Dim RGB As ColorHandler.RGB
                RGB.Red = expected.R : RGB.Green = expected.G : RGB.Blue = expected.B
                Dim HSV As ColorHandler.HSV = ColorHandler.RGBtoHSV(RGB)
                Assert.Equal({HSV.Hue, HSV.Saturation, HSV.Value}, Fields(main, "nudHue", "nudSaturation", "nudBrightness"))
                WaitFor(Function() main.Controls("txtValue").Text = String.Format("#{0:x2}{1:x2}{2:x2}", expected.R, expected.G, expected.B))
                WaitFor(Function() main.Color.ToArgb = expected.ToArgb)
            Next
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub OKAndCopyPutTheColourValueOnTheClipboard()
        Dim main As frmMain = Start()
        Try
            CType(main.AcceptButton, Button).PerformClick()
            Assert.Equal("#ffffff", Clipboard.GetText())
            main.Controls("nudRed").Text = "0"
            WaitFor(Function() main.Controls("txtValue").Text = "#00ffff")
            MenuItem(main, "mnuColour", "mnuCopyColourValue").PerformClick()
            Assert.Equal("#00ffff", Clipboard.GetText())
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CancelClosesTheWindow()
        Dim main As frmMain = Start()
        ' No Finally here: Cancel must leave the form disposed, which the assertion checks.
        CType(main.CancelButton, Button).PerformClick()
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndOKClosesIt()
        Dim main As frmMain = Start()
        Try
            Dim version As String = Nothing
            ' Armed before the click because PerformClick does not return while About is shown
            ' modally; the label is read before OK closes it.
            WhenShown("About", Sub(about)
                                   version = about.Controls("lblProductVersion").Text
                                   CType(about.AcceptButton, Button).PerformClick()
                               End Sub)
            ' Returns once OK has closed the dialog.
            MenuItem(main, "mnuHelp", "mnuAbout").PerformClick()
            Assert.Equal("Version " & GetType(frmMain).Assembly.GetName().Version.ToString(), version)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub HelpContentsAsksTheViewerForTheHelpTopic()
        Dim main As frmMain = Start()
        Dim log As String = IO.Path.GetTempFileName()
        Try
            ' The viewer's stand-in reports the request on standard error, caught here in a file.
            Using file As New IO.FileStream(log, IO.FileMode.Create)
                ' Keeps a copy of descriptor 2 so standard error can be restored.
                Dim saved As Integer = dup(2)
                ' Makes descriptor 2 refer to the log file, passing the stream's handle as the
                ' descriptor.
                dup2(file.SafeFileHandle.DangerousGetHandle().ToInt32(), 2)
                MenuItem(main, "mnuHelp", "mnuContents").PerformClick()
                ' Restored before the stream closes, so later error output no longer goes to the
                ' log.
                dup2(saved, 2)
            End Using
            ' The request must name the help file, the topic page and command 0.
            Assert.Contains("Web Palette Pro.chm::Topic Files/index.html (command 0", IO.File.ReadAllText(log))
        Finally
            main.Dispose()
            IO.File.Delete(log)
        End Try
    End Sub

End Class
