Imports Namespace_1
Imports Namespace_8

Public Class ControlsTests

    ''' <summary>
    ''' Each base class is given an empty subclass so the tests can create one; TopTabControlBase is
    ''' MustInherit, so it cannot be created directly.
    ''' </summary>
    Private Class SideStrip : Inherits SideTabControlBase : End Class
    Private Class TopStrip : Inherits TopTabControlBase : End Class
    Private Class Toggle : Inherits ToggleControlBase : End Class
    Private Class Radio : Inherits RadioControlBase : End Class
    Private Class Push : Inherits PushControlBase : End Class

    ''' <summary>
    ''' A white window holding the controls, shown on the test display.
    ''' </summary>
    Private Shared Function Host(ByVal ParamArray controls As Control()) As Form
        ' The window sits at a fixed screen place with a fixed client size on white, so control
        ' coordinates map to known screen pixels, and white never passes IsBlue or IsGrey.
        Dim window As New Form With {.BackColor = Color.White, .ClientSize = New Size(320, 240), .StartPosition = FormStartPosition.Manual, .Location = New Point(50, 50)}
        window.Controls.AddRange(controls)
        window.Show()
        ' Snapshot copies the real screen, so the window has to be mapped and painted before any
        ' picture is taken; 600 ms of pumping gives it that time.
        Pump(600)
        Return window
    End Function

    ''' <summary>
    ''' Blue means a strong blue channel with little red: (40, 120, 220) passes, while white (255,
    ''' 255, 255) fails on red.
    ''' </summary>
    Private Shared Function IsBlue(ByVal pixel As Color) As Boolean
        Return pixel.B > 150 AndAlso pixel.R < 120
    End Function

    Private Shared Function IsGrey(ByVal pixel As Color) As Boolean
        ' Grey means red between 200 and 245, with blue within 10 of red; green is not checked.
        ' (230, 230, 232) passes, but white fails because 255 is not below 245.
        Return pixel.R > 200 AndAlso pixel.R < 245 AndAlso Math.Abs(CInt(pixel.R) - pixel.B) < 10
    End Function

    <Fact>
    Public Sub TheHeadingAndTheSeparatorKeepTheirHeightsAfterAResize()
        Dim heading As New HeadingLabel With {.Text = "Heading", .Location = New Point(0, 0)}
        Dim separator As New Separator With {.Location = New Point(0, 100)}
        Using window As Form = Host(heading, separator)
            ' The sizes are set after the window is shown, so this tests the controls' own resize
            ' handling: the width of 200 stays, but the heights snap back to 32 and 6.
            heading.Size = New Size(200, 80)
            separator.Size = New Size(200, 80)
            Assert.Equal(New Size(200, 32), heading.Size)
            Assert.Equal(New Size(200, 6), separator.Size)
            Using picture As Bitmap = Snapshot(separator)
                ' Row 0 must be darker than row 3 at the middle column, which shows a line drawn
                ' along the separator's top edge.
                Assert.True(picture.GetPixel(100, 0).GetBrightness() < picture.GetPixel(100, 3).GetBrightness(), "no line along the top")
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TheIndicatorClampsItsValueToItsRange()
        Dim indicator As New CircularIndicator
        ' The default range is 0 to 100 here: 150 is pulled down to 100 and -5 is pulled up to 0.
        indicator.Value = 150
        Assert.Equal(100.0F, indicator.Value)
        indicator.Value = -5
        Assert.Equal(0.0F, indicator.Value)
        indicator.Value = 80
        ' Changing a bound clamps the current value again: Maximum 60 pulls 80 down to 60, then
        ' Minimum 70 pushes 60 up to 70.
        indicator.Maximum = 60
        Assert.Equal(60.0F, indicator.Value)
        indicator.Minimum = 70
        Assert.Equal(70.0F, indicator.Value)
    End Sub

    <Fact>
    Public Sub TheIndicatorPaintsItsValuesShareOfTheCircle()
        Dim indicator As New CircularIndicator With {.Size = New Size(100, 100), .Value = 25}
        Using window As Form = Host(indicator), picture As Bitmap = Snapshot(indicator)
            ' A quarter turn from the top: the upper right is blue, the lower right grey.
            Assert.True(IsBlue(picture.GetPixel(83, 16)), "no value arc")
            Assert.True(IsGrey(picture.GetPixel(83, 83)), "no rest arc")
        End Using
    End Sub

    <Fact>
    Public Sub TheBarFillsItsValuesShareOfItsWidth()
        Dim bar As New FlatBar With {.Size = New Size(200, 10), .Value = 30}
        Using window As Form = Host(bar), picture As Bitmap = Snapshot(bar)
            ' With a 0 to 100 range, a value of 30 fills about 60 of the 200 pixels, so x = 50
            ' falls in the fill and x = 70 falls in the track, both on the middle row.
            Assert.True(IsBlue(picture.GetPixel(50, 5)))
            Assert.True(IsGrey(picture.GetPixel(70, 5)))
        End Using
    End Sub

    <Fact>
    Public Sub TheButtonHasIdleHoverAndPressedFacesAndPlacesItsCaption()
        Dim button As New InfluenceButton With {.Text = "OK", .Location = New Point(20, 20)}
        Using window As Form = Host(button)
            ' The cursor is parked on the window far from the button first, so the first picture
            ' shows the idle face.
            MoveTo(window, New Point(300, 200))
            Dim idle As Bitmap = Snapshot(button)
            ' (60, 8) is in the button's own coordinates, and the same point is read from all
            ' three pictures.
            MoveTo(button, New Point(60, 8))
            Dim hover As Bitmap = Snapshot(button)
            ' The button is held down while the pressed face is captured, then released so later
            ' steps do not start with it pressed.
            Run("xdotool", "mousedown 1")
            Dim pressed As Bitmap = Snapshot(button)
            Run("xdotool", "mouseup 1")
            Dim point As New Point(60, 8)
            ' All three pairs are compared, so each face must differ from both of the others.
            Assert.NotEqual(idle.GetPixel(point.X, point.Y), hover.GetPixel(point.X, point.Y))
            Assert.NotEqual(hover.GetPixel(point.X, point.Y), pressed.GetPixel(point.X, point.Y))
            Assert.NotEqual(idle.GetPixel(point.X, point.Y), pressed.GetPixel(point.X, point.Y))

            ' The caption's white text lies on the side its alignment names.
            MoveTo(window, New Point(300, 200))
            ' The mouse was moved away first, so the light hover face cannot add bright pixels to
            ' either half.
            For Each alignment As StringAlignment In {StringAlignment.Near, StringAlignment.Far}
                button.TextAlignment = alignment
                Using picture As Bitmap = Snapshot(button)
                    Dim left As Integer = 0, right As Integer = 0
                    For x As Integer = 0 To picture.Width - 1
                        For y As Integer = 0 To picture.Height - 1
                            ' Pixels brighter than 0.8 count as caption text and are split at half
                            ' the width: in a 100-wide picture, x 0 to 49 counts as left.
                            If picture.GetPixel(x, y).GetBrightness() > 0.8 Then
                                If x < picture.Width \ 2 Then left += 1 Else right += 1
                            End If
                        Next
                    Next
                    ' Near must put more text on the left and Far more on the right; centring is
                    ' not checked.
                    Assert.True(If(alignment = StringAlignment.Near, left > right, right > left), "caption on the wrong side")
                End Using
            Next

            ' Each repaint releases what it draws with.
            button.Size = New Size(400, 300)
            ' GrowthOfRepaints reports whole megabytes of working-set growth, so up to 39 MB over
            ' 200 repaints of the enlarged button is allowed as noise.
            Assert.True(GrowthOfRepaints(button, 200) < 40, "the repaints kept their memory")
        End Using
    End Sub

    <Fact>
    Public Sub TheTitleButtonTakesTheSizeOfItsType()
        ' Both buttons ask for 60 by 40, but the type decides the size: Close becomes 43 by 21 and
        ' Minimize 30 by 21.
        Dim close As New InfluenceControlBox With {.ButtonType = InfluenceControlBox.ControlBoxButton.Close, .Size = New Size(60, 40)}
        Dim minimize As New InfluenceControlBox With {.ButtonType = InfluenceControlBox.ControlBoxButton.Minimize, .Size = New Size(60, 40), .Location = New Point(100, 0)}
        Using window As Form = Host(close, minimize)
            Assert.Equal(New Size(43, 21), close.Size)
            Assert.Equal(New Size(30, 21), minimize.Size)
        End Using
    End Sub

    <Fact>
    Public Sub TheTabBasesTrackTheHoveredUnselectedTabAndStyleTheirPages()
        ' The DirectCast gives the array literal the element type TabControl, so it can hold both
        ' strips.
        For Each strip As TabControl In {DirectCast(New SideStrip(), TabControl), New TopStrip()}
            strip.Size = New Size(300, 200)
            strip.TabPages.AddRange({New TabPage("a"), New TabPage("b"), New TabPage("c")})
            Using window As Form = Host(strip)
                ' HoverIndex is read by late binding because the loop variable is typed
                ' TabControl, which has no such member; this works on either strip that exposes a
                ' readable HoverIndex.
                Dim hover As Func(Of Integer) = Function() CInt(CallByName(strip, "HoverIndex", CallType.Get))
                ' This is the centre of a tab's rectangle: a tab at x 2 with width 15 gives x = 2
                ' + 7 = 9.
                Dim middle As Func(Of Integer, Point) = Function(index) New Point(strip.GetTabRect(index).X + strip.GetTabRect(index).Width \ 2, strip.GetTabRect(index).Y + strip.GetTabRect(index).Height \ 2)
                MoveTo(strip, middle(1))
                ' Tab 1 is not the selected tab (SelectedIndex is 0 after the pages are added), so
                ' hovering it records 1.
                Assert.Equal(1, hover())
                MoveTo(strip, middle(0))
                ' The selected tab never counts as hovered: the mouse-move loop leaves HoverIndex
                ' at -1.
                Assert.Equal(-1, hover())
                MoveTo(strip, middle(2))
                ' The window's corner lies outside the 300 by 200 strip, so leaving tab 2 this way
                ' goes through OnMouseLeave, which clears the index.
                MoveTo(window, New Point(310, 230))
                Assert.Equal(-1, hover())

                ' The pages were added before the window was shown, and OnControlAdded restyled
                ' each one then.
                Dim page As TabPage = strip.TabPages(2)
                Assert.Equal(Color.White, page.BackColor)
                Assert.Equal(Color.FromArgb(&H72, &H77, &H8D), page.ForeColor)
                Assert.Equal(New Font("Segoe UI", 9.0!), page.Font)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub TheToggleFlipsAndRaisesItsEventOnlyWhileEnabled()
        ' CheckedChanged is raised on each flip, so two clicks should leave raised at 2.
        Dim toggle As New Toggle With {.Size = New Size(40, 20)}
        Dim raised As Integer = 0
        AddHandler toggle.CheckedChanged, Sub() raised += 1
        Using window As Form = Host(toggle)
            Assert.Equal(Cursors.Hand, toggle.Cursor)
            ClickAt(toggle, New Point(10, 10))
            Assert.True(toggle.Checked)
            ClickAt(toggle, New Point(10, 10))
            Assert.False(toggle.Checked)
            Assert.Equal(2, raised)

            ' Once disabled, the cursor returns to Default, and clicks neither flip Checked nor
            ' raise the event.
            toggle.IsEnabled = False
            Assert.Equal(Cursors.Default, toggle.Cursor)
            ClickAt(toggle, New Point(10, 10))
            Assert.False(toggle.Checked)
            Assert.Equal(2, raised)
        End Using
    End Sub

    <Fact>
    Public Sub TheRadioLeavesOneCheckedAmongItsSiblings()
        Dim first As New Radio With {.Size = New Size(40, 20)}
        Dim second As New Radio With {.Size = New Size(40, 20), .Location = New Point(50, 0)}
        ' This radio starts checked in another panel, so it must stay checked: exclusion reaches
        ' only controls with the same parent.
        Dim elsewhere As New Radio With {.Size = New Size(40, 20), .Checked = True}
        Dim group As New Panel With {.Size = New Size(100, 30)}
        Dim other As New Panel With {.Size = New Size(100, 30), .Location = New Point(0, 100)}
        group.Controls.AddRange({first, second})
        other.Controls.Add(elsewhere)
        Dim raised As Integer = 0
        AddHandler second.CheckedChanged, Sub() raised += 1
        Using window As Form = Host(group, other)
            ClickAt(first, New Point(10, 10))
            ClickAt(second, New Point(10, 10))
            Assert.False(first.Checked)
            Assert.True(second.Checked)
            Assert.True(elsewhere.Checked)
            ' The handler is on second only, and first's click did not change it because it was
            ' unchecked then; so it counts once, when second itself became checked.
            Assert.Equal(1, raised)

            ' An inactive radio ignores the click, so first stays unchecked and second keeps its
            ' check.
            first.Active = False
            ClickAt(first, New Point(10, 10))
            Assert.False(first.Checked)
            Assert.True(second.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub ThePushRaisesItsEventOnlyWhileEnabled()
        Dim push As New Push With {.Size = New Size(40, 20)}
        Dim raised As Integer = 0
        AddHandler push.Clicked, Sub() raised += 1
        Using window As Form = Host(push)
            ClickAt(push, New Point(10, 10))
            Assert.Equal(1, raised)
            ' After Active is set to False, a click must not raise Clicked, so the count stays at
            ' 1.
            push.Active = False
            ClickAt(push, New Point(10, 10))
            Assert.Equal(1, raised)
        End Using
    End Sub

    <Fact>
    Public Sub TheBase64HelpersDecodeAsciiAlikeAndRefuseMalformedText()
        Dim helpers As Func(Of String, String)() = {
            AddressOf MainForm.DecodeBase64Ascii, AddressOf HeadingLabel.DecodeBase64Ascii,
            AddressOf Separator.DecodeBase64Ascii, AddressOf CircularIndicator.DecodeBase64Ascii,
            AddressOf FlatBar.DecodeBase64Ascii, AddressOf InfluenceTheme.DecodeBase64Ascii,
            AddressOf InfluenceButton.DecodeBase64Ascii, AddressOf InfluenceControlBox.DecodeBase64Ascii}
        ' The bytes decode as ASCII to "A", "b" and, because 200 is above 127, the replacement
        ' "?", which gives "Ab?" for every helper.
        Dim encoded As String = Convert.ToBase64String({CByte(65), CByte(98), CByte(200)})
        For Each helper As Func(Of String, String) In helpers
            Assert.Equal("Ab?", helper(encoded))
            ' "abc" is 3 characters, not a multiple of 4, so Convert.FromBase64String fails; each
            ' helper must let the FormatException out rather than return text.
            Assert.Throws(Of FormatException)(Function() helper("abc"))
        Next
    End Sub

End Class
