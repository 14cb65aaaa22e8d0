''' <summary>
''' Drives the main form's StrafeTabControl the way a user would. Clicking a header's centre must
''' select its page and make it visible. With tab 2 hovered and tab 0 selected, sampled header
''' pixels must show three different faces (selected, hovered and idle), and each header's middle
''' row must hold pixels unlike its face, which shows its text was drawn.
''' </summary>
Public Class TabStripTests

    <Fact>
    Public Sub AClickOnAHeaderShowsItsPage()
        Using main As Namespace_1.MainForm = ShowMain()
            Dim strip As Namespace_1.StrafeTabControl = Find(Of Namespace_1.StrafeTabControl)(main, "StrafeTabControl1")
            ' Index 3 and then index 1 are chosen so that neither is the page already selected
            ' when it is clicked.
            For Each index As Integer In {3, 1}
                Dim header As Rectangle = strip.GetTabRect(index)
                ClickAt(strip, New Point(header.X + header.Width \ 2, header.Y + header.Height \ 2))
                Assert.Equal(index, strip.SelectedIndex)
                Assert.True(strip.TabPages(index).Visible)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub TheHeadersShowTheirTextWithTheSelectedAndTheHoveredOneToldApart()
        Using main As Namespace_1.MainForm = ShowMain()
            Dim strip As Namespace_1.StrafeTabControl = Find(Of Namespace_1.StrafeTabControl)(main, "StrafeTabControl1")
            Dim hovered As Rectangle = strip.GetTabRect(2)
            ' (10, 5) lies inside header 2, which is not selected, so the strip records it as
            ' hovered.
            MoveTo(strip, New Point(hovered.X + 10, hovered.Y + 5))
            Assert.Equal(2, strip.HoverIndex)

            Using picture As Bitmap = Snapshot(strip)
                Dim selected As Rectangle = strip.GetTabRect(0)
                Dim idle As Rectangle = strip.GetTabRect(3)
                ' Each face is sampled 10 pixels in and 3 down, near the top edge and away from
                ' the text.
                Dim selectedFace As Color = picture.GetPixel(selected.X + 10, selected.Y + 3)
                Dim hoveredFace As Color = picture.GetPixel(hovered.X + 10, hovered.Y + 3)
                Dim idleFace As Color = picture.GetPixel(idle.X + 10, idle.Y + 3)
                Assert.NotEqual(selectedFace, hoveredFace)
                Assert.NotEqual(hoveredFace, idleFace)
                Assert.NotEqual(selectedFace, idleFace)
                ' Each header holds its text: pixels unlike its face near its middle.
                For index As Integer = 0 To 3
                    Dim header As Rectangle = strip.GetTabRect(index)
                    Dim face As Color = picture.GetPixel(header.X + 10, header.Y + 3)
                    Dim inked As Integer = 0
                    ' The middle row is scanned 20 pixels in from each side: a 100-wide header
                    ' checks 61 pixels, and more than 2 that differ from the face count as text.
                    For x As Integer = header.X + 20 To header.Right - 20
                        If picture.GetPixel(x, header.Y + header.Height \ 2).ToArgb() <> face.ToArgb() Then inked += 1
                    Next
                    Assert.True(inked > 2, "header " & index & " shows no text")
                Next
            End Using
        End Using
    End Sub

End Class
