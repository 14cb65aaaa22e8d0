Namespace Namespace_1
''' <summary>
''' The main window's tab strip: a header for each page down the left, the selected one marked
''' in blue and the hovered one shaded.
''' </summary>
Public Class StrafeTabControl : Inherits Namespace_8.SideTabControlBase

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim G As Graphics = e.Graphics
        ' Clearing to the strip colour first leaves tabs that are neither selected nor hovered
        ' with only their text.
        G.Clear(DrawingHelpers.ColorFromHex("#ECEFF3"))

        For i As Integer = 0 To TabPages.Count - 1
            Dim header As Rectangle = GetTabRect(i)
            Dim textColor As Color = DrawingHelpers.ColorFromHex("#72778D")
            If i = SelectedIndex Then
                G.FillRectangle(Brushes.White, header)
                Using accent As New SolidBrush(DrawingHelpers.ColorFromHex("#40B1D0"))
                    ' A 4-pixel accent bar along the left edge of the selected header, drawn over
                    ' the white fill.
                    G.FillRectangle(accent, New Rectangle(header.X, header.Y, 4, header.Height))
                End Using
                textColor = DrawingHelpers.ColorFromHex("#4E5260")
            ElseIf IsHovering AndAlso i = HoverIndex Then
                ' Only unselected tabs reach this branch, and the base never puts the selected tab
                ' in HoverIndex.
                Using hover As New SolidBrush(DrawingHelpers.ColorFromHex("#E8E8E8"))
                    G.FillRectangle(hover, header)
                End Using
            End If
            DrawingHelpers.DrawCenteredText(G, TabPages(i).Text, Font, textColor, header)
        Next

        MyBase.OnPaint(e)
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        ' Read before the base recomputes it, so a repaint happens only when the hovered tab
        ' changes, not on every move.
        Dim before As Integer = HoverIndex
        MyBase.OnMouseMove(e)
        If HoverIndex <> before Then Invalidate()
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        MyBase.OnMouseLeave(e)
        ' The base has already set HoverIndex to -1, so this repaint removes the hover shading.
        Invalidate()
    End Sub

End Class
End Namespace
