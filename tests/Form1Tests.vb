''' <summary>
''' Tests Form1 in two ways. Most tests build the form in-process and click its menu items directly,
''' using ClickWithAnswer to answer the modal dialogs those items open. The others run the built
''' assembly under mono and drive the real display with xdotool, first waiting for a window titled
''' "Screenshot Backdrop".
''' </summary>
Public Class Form1Tests

    ' Clicks the buttons with these texts, in turn, on the modal dialogs that the menu item opens,
    ' from a timer that runs in each dialog's own message loop, and returns the text that the last
    ' dialog showed.
    ' Mono's file dialog hangs when Open is clicked before it has listed its folder: hence a second.
    Private Shared Function ClickWithAnswer(item As ToolStripMenuItem, ParamArray buttonTexts As String()) As String
        ' Stays Nothing if no dialog was ever answered.
        Dim shown As String = Nothing
        Dim answered = 0
        Dim timer As New Timer With {.Interval = 1000}
        AddHandler timer.Tick,
            Sub()
                ' Searches every open form and answers the first one that holds a button with the
                ' next expected text.
                For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToArray()
                    Dim button = FindButton(dialog, buttonTexts(answered))
                    If button IsNot Nothing Then
                        answered += 1
                        ' Stops before the last click, because a later tick would index
                        ' buttonTexts one past its end.
                        If answered = buttonTexts.Length Then timer.Stop()
                        ' Read before the click, while the dialog and its controls still exist.
                        shown = String.Join(" ", dialog.Controls.Cast(Of Control).Select(Function(c) c.Text))
                        button.PerformClick()
                        Exit Sub
                    End If
                Next
            End Sub
        timer.Start()
        Try
            ' Returns only after the menu handler's modal dialogs have closed; Finally disposes
            ' the timer even if the handler throws.
            item.PerformClick()
        Finally
            timer.Dispose()
        End Try
        ' Fails when fewer dialogs appeared than answers were given.
        Assert.Equal(buttonTexts.Length, answered)
        Return shown
    End Function

    Private Shared Function FindButton(parent As Control, text As String) As Button
        For Each child As Control In parent.Controls
            ' Depth-first, so buttons nested inside container controls are found too.
            If TypeOf child Is Button AndAlso child.Text = text Then Return DirectCast(child, Button)
            Dim found = FindButton(child, text)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    Private Shared Function NewForm() As Form1
        Dim form As New Form1
        ' Shown so the form is on screen, which the About test checks with Visible.
        form.Show()
        Return form
    End Function

    Private Shared Function StartProgram() As Process
        ' Quotes the assembly path so a path with spaces stays one argument.
        Dim program = Process.Start("mono", """" & GetType(Form1).Assembly.Location & """")
        ' --sync waits for the window to appear, and ^ anchors the title at its start.
        Xdotool("search --sync --onlyvisible --name ""^Screenshot Backdrop""")
        Return program
    End Function

    ' Drives the display from outside; a search that finds no window fails, and so does one that
    ' waits for it longer than 20 seconds.
    Private Shared Sub Xdotool(arguments As String)
        ' Output is redirected so the window ids that xdotool prints stay out of the test log.
        Using tool = Process.Start(New ProcessStartInfo("timeout", "20 xdotool " & arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            tool.WaitForExit()
            Assert.Equal(0, tool.ExitCode)
        End Using
    End Sub

    <Fact>
    Public Sub StartOpensTheWindowAndKeepsRunning()
        Using program = StartProgram()
            ' False means the program was still running after two seconds.
            Assert.False(program.WaitForExit(2000))
            program.Kill()
        End Using
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgramWithCodeZero()
        Using program = StartProgram()
            ' %1 is the first window that the search found.
            Xdotool("search --onlyvisible --name ""^Screenshot Backdrop"" mousemove --window %1 100 100")
            ' Right-clicks to open the context menu; Up from the fresh menu selects its last item,
            ' which Return then chooses.
            Xdotool("sleep 1 click 3 sleep 1 key Up Return")
            Assert.True(program.WaitForExit(10000))
            Assert.Equal(0, program.ExitCode)
        End Using
    End Sub

    <Fact>
    Public Sub ChangeColorTakesTheChosenColourAndCancelKeepsIt()
        Using form = NewForm()
            ' Preset so that OK returns blue. Cancel must leave the White default, and ToArgb is
            ' compared because Color equality also compares named-colour state.
            form.ColorDialog1.Color = Color.Blue
            ClickWithAnswer(form.ChangeColorToolStripMenuItem, "Cancel")
            Assert.Equal(Color.White, form.BackColor)
            ClickWithAnswer(form.ChangeColorToolStripMenuItem, "OK")
            Assert.Equal(Color.Blue.ToArgb(), form.BackColor.ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub ChooseImageTakesTheChosenPictureAndCancelOrAFileThatIsNoPictureKeepsIt()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "backdrop-test.png")
        ' A 30 by 20 size lets the loaded picture be recognised afterwards.
        Using picture As New Bitmap(30, 20)
            picture.Save(path)
        End Using
        Using form = NewForm()
            form.OpenFileDialog1.FileName = path
            ClickWithAnswer(form.ChooseImageToolStripMenuItem, "Open")
            Assert.Equal(New Size(30, 20), form.BackgroundImage.Size)
            Dim chosen = form.BackgroundImage
            ClickWithAnswer(form.ChooseImageToolStripMenuItem, "Cancel")
            ' Same instance, so Cancel neither reloaded nor replaced it.
            Assert.Same(chosen, form.BackgroundImage)
            form.OpenFileDialog1.FileName = IO.Path.ChangeExtension(path, ".broken.png")
            ' Writes text to backdrop-test.broken.png; the message box that opens after Open is
            ' answered with OK.
            IO.File.WriteAllText(form.OpenFileDialog1.FileName, "not a picture")
            ClickWithAnswer(form.ChooseImageToolStripMenuItem, "Open", "OK")
            Assert.Same(chosen, form.BackgroundImage)
        End Using
    End Sub

    <Fact>
    Public Sub DisplayTypeSetsTheLayout()
        Using form = NewForm()
            For Each choice In {(form.StretchToolStripMenuItem, ImageLayout.Stretch), (form.TileToolStripMenuItem, ImageLayout.Tile),
                                (form.ZoomToolStripMenuItem, ImageLayout.Zoom), (form.CenterToolStripMenuItem, ImageLayout.Center),
                                (form.NoneToolStripMenuItem, ImageLayout.None)}
                choice.Item1.PerformClick()
                Assert.Equal(choice.Item2, form.BackgroundImageLayout)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ClearRemovesThePictureAndKeepsTheColour()
        Using form = NewForm()
            ' Set first so the test can show that Clear leaves the colour alone.
            form.BackColor = Color.Red
            form.BackgroundImage = New Bitmap(4, 4)
            form.ClearToolStripMenuItem.PerformClick()
            Assert.Null(form.BackgroundImage)
            Assert.Equal(Color.Red, form.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTheNameAndVersionAndOkLeavesTheWindowOpen()
        Using form = NewForm()
            Dim shown = ClickWithAnswer(form.AboutToolStripMenuItem, "OK")
            Assert.Contains("Screenshot Backdrop", shown)
            ' The same version that the About dialog puts in its label.
            Assert.Contains(GetType(Form1).Assembly.GetName().Version.ToString(), shown)
            Assert.True(form.Visible)
        End Using
    End Sub

End Class
