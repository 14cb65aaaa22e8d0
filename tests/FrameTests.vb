Imports System.Diagnostics

Public Class FrameTests

    Private Shared Function Frame(ByVal owner As Form) As Namespace_1.InfluenceTheme
        ' The frame is found by its designer name anywhere under the form; Find indexes the first
        ' match, so a missing name throws instead of returning Nothing.
        Return Find(Of Namespace_1.InfluenceTheme)(owner, "InfluenceTheme1")
    End Function

    Private Shared Function TitleButton(ByVal owner As Control, ByVal kind As Namespace_1.InfluenceControlBox.ControlBoxButton) As Namespace_1.InfluenceControlBox
        ' Only direct children of the frame are searched, and Nothing comes back when no button of
        ' that kind exists; the minimize test depends on that Nothing.
        For Each child As Control In owner.Controls
            If TypeOf child Is Namespace_1.InfluenceControlBox AndAlso DirectCast(child, Namespace_1.InfluenceControlBox).ButtonType = kind Then Return DirectCast(child, Namespace_1.InfluenceControlBox)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The screen position of the middle of the close button, 52 pixels in from the right of the
    ''' shown window of that name, once it has settled.
    ''' </summary>
    Private Shared Function CloseButtonOf(ByVal title As String) As String
        ' The first search only waits for the window to appear; after settling, the search is
        ' repeated so the positions read are current.
        WaitForWindows(title)
        Pump(1500)
        For Each window As String In WaitForWindows(title)
            Dim area As Rectangle = WindowArea(window)
            ' The close button sits 52 pixels in from the right with a width of 43, covering Right
            ' - 52 to Right - 9, so Right - 30 and Y + 10 land inside it. The result is "X Y" for
            ' xdotool's mousemove.
            If Not area.IsEmpty Then Return String.Format("{0} {1}", area.Right - 30, area.Y + 10)
        Next
        Throw New Xunit.Sdk.XunitException("no window " & title)
    End Function

    <Fact>
    Public Sub TheFramePaintsItsHeaderAndCaptionAndGivesTheFormItsTitle()
        Using main As Namespace_1.MainForm = ShowMain()
            Dim theme As Namespace_1.InfluenceTheme = Frame(main)
            ' The frame replaces the form's own border and copies its caption into the form's
            ' title.
            Assert.Equal(FormBorderStyle.None, main.FormBorderStyle)
            Assert.Equal(theme.Text, main.Text)
            Dim close As Namespace_1.InfluenceControlBox = TitleButton(theme, Namespace_1.InfluenceControlBox.ControlBoxButton.Close)
            Assert.Equal(New Point(theme.Width - 52, 0), close.Location)

            Using picture As Bitmap = Snapshot(theme)
                ' A dark header band with light caption text in it.
                Assert.True(picture.GetPixel(theme.Width \ 2, 15).GetBrightness() < 0.25)
                Dim light As Integer = 0
                ' This box covers 143 by 13 pixels of the header; more than 20 pixels brighter
                ' than 0.6 counts as caption text.
                For x As Integer = 8 To 150
                    For y As Integer = 8 To 20
                        If picture.GetPixel(x, y).GetBrightness() > 0.6 Then light += 1
                    Next
                Next
                Assert.True(light > 20, "no caption in the header")
            End Using
            ' Each repaint releases what it draws with: two hundred of them leave the memory as it was.
            Assert.True(GrowthOfRepaints(theme, 200) < 40, "the repaints kept their memory")

            ' A caption changed after showing must reach the form's title within the next pump.
            theme.Text = "Another caption"
            Pump()
            Assert.Equal("Another caption", main.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheCloseButtonClosesTheWindowAndEndsTheProgram()
        Dim exe As String = GetType(Namespace_1.MainForm).Assembly.Location
        ' The real program runs in its own process under mono; the path is quoted so that spaces
        ' in it survive.
        Using program As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            Run("xdotool", "mousemove " & CloseButtonOf(MainText("")) & " click 1")
            Dim ended As Boolean = program.WaitForExit(15000)
            ' A program still running after 15 seconds is killed, so a failure does not leave it
            ' open.
            If Not ended Then program.Kill()
            Assert.True(ended, "the program still runs")
        End Using
    End Sub

    <Fact>
    Public Sub WithProperty0TheCloseButtonEndsTheProcessAndWithoutItOnlyTheWindow()
        Dim probe As String = GetType(FrameTests).Assembly.Location
        ' With True the process must end within 5 seconds; with False the keeper window keeps it
        ' alive, so WaitForExit returns False. In both cases the probe window must be gone.
        For Each exits As Boolean In {True, False}
            Using program As Process = Process.Start(New ProcessStartInfo("mono", """" & probe & """ " & exits) With {.UseShellExecute = False})
                Try
                    Run("xdotool", "mousemove " & CloseButtonOf("^probe$") & " click 1")
                    Assert.Equal(exits, program.WaitForExit(5000))
                    Assert.Empty(WaitForWindows("^probe$", 0))
                Finally
                    ' In the False case the process is still running, so it is killed here.
                    If Not program.HasExited Then program.Kill()
                End Try
            End Using
        Next
    End Sub

    <Fact>
    Public Sub TheMinimizeButtonFollowsProperty1AndMinimizesTheWindow()
        Using main As Namespace_1.MainForm = ShowMain()
            Dim theme As Namespace_1.InfluenceTheme = Frame(main)
            ' Without ShowMinimize set, only the close button is present.
            Assert.Null(TitleButton(theme, Namespace_1.InfluenceControlBox.ControlBoxButton.Minimize))

            theme.ShowMinimize = True
            Pump()
            Dim minimize As Namespace_1.InfluenceControlBox = TitleButton(theme, Namespace_1.InfluenceControlBox.ControlBoxButton.Minimize)
            Assert.NotNull(minimize)
            Assert.True(minimize.Left < TitleButton(theme, Namespace_1.InfluenceControlBox.ControlBoxButton.Close).Left)
            ClickAt(minimize, New Point(10, 10))
            Assert.Equal(FormWindowState.Minimized, main.WindowState)

            ' The window is restored before the button is hidden, so the last check runs on a
            ' normal window.
            main.WindowState = FormWindowState.Normal
            theme.ShowMinimize = False
            Pump()
            Assert.Null(TitleButton(theme, Namespace_1.InfluenceControlBox.ControlBoxButton.Minimize))
        End Using
    End Sub

    ''' <summary>
    ''' The left edge is pressed at "from", then moved by (30, 20) and by (60, 40) before release.
    ''' The result is how far the form moved: (60, 40) when it follows the mouse, (0, 0) when it
    ''' does not. Button 1 is left and 3 is right.
    ''' </summary>
    Private Shared Function Drag(ByVal target As Control, ByVal from As Point, ByVal button As Integer) As Point
        Dim start As Point = target.FindForm().Location
        Dim screen As Point = target.PointToScreen(from)
        Run("xdotool", String.Format("mousemove {0} {1} mousedown {2}", screen.X, screen.Y, button))
        Pump()
        Run("xdotool", String.Format("mousemove {0} {1}", screen.X + 30, screen.Y + 20))
        Pump()
        Run("xdotool", String.Format("mousemove {0} {1} mouseup {2}", screen.X + 60, screen.Y + 40, button))
        Pump()
        Dim finish As Point = target.FindForm().Location
        Return New Point(finish.X - start.X, finish.Y - start.Y)
    End Function

    <Fact>
    Public Sub DraggingTheHeaderWithTheLeftButtonMovesTheWindow()
        Using main As Namespace_1.MainForm = ShowMain()
            ' y = 12 lies in the header band, so a left drag moves the window by the full 60 by
            ' 40.
            Assert.Equal(New Point(60, 40), Drag(Frame(main), New Point(200, 12), 1))
            ' The right button does not drag.
            Assert.Equal(Point.Empty, Drag(Frame(main), New Point(200, 12), 3))
        End Using
        ' Below the header band the left button does not drag either.
        Using plain As New Form With {.Size = New Size(300, 200)}
            Dim theme As New Namespace_1.InfluenceTheme With {.Dock = DockStyle.Fill, .Text = "plain"}
            plain.Controls.Add(theme)
            plain.Show()
            Pump(600)
            ' (150, 100) in a 300 by 200 window lies below the header, so the same left drag
            ' leaves the window in place.
            Assert.Equal(Point.Empty, Drag(theme, New Point(150, 100), 1))
        End Using
    End Sub

End Class
