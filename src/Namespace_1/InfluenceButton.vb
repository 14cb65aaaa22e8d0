' Draws a custom WinForms push button with a rounded outline whose shading follows the pointer.
' The mouse overrides record Idle, Hovered or Pressed in mouseState and call Invalidate, and
' OnPaint reads that state to pick one of three layer stacks. Each paint renders into a fresh
' off-screen bitmap cleared with BackColor, then copies it to the screen, so the Transparent
' default lets the parent show around the rounded corners. Changes to Text and TextAlignment also
' invalidate, and the caption is drawn last, over the shading.
Imports System.Drawing.Drawing2D

Namespace Namespace_1
Public Class InfluenceButton
    Inherits Control

    ''' <summary>
    ''' UserPaint hands all drawing to OnPaint, and SupportsTransparentBackColor is what allows the
    ''' Transparent BackColor set next. The default 115 by 30 size gives a rounded fill area 114
    ''' wide and 28 tall.
    ''' </summary>
    Sub New()
        MyBase.New()
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor, True)
        Me.BackColor = Color.Transparent
        Me.Font = New Font("Verdana", 8.25)
        Me.DoubleBuffered = True
        Me.Size = New Size(115, 30)
    End Sub


    ''' <summary>
    ''' Selects the branch OnPaint takes. It starts Idle, so a new button shows its resting look
    ''' until the pointer enters.
    ''' </summary>
    Private mouseState As MouseState = MouseState.Idle

    ''' <summary>
    ''' Every mouse override calls the base first, so the Control event still fires, then
    ''' invalidates so the next paint uses the new state.
    ''' </summary>
    Protected Overrides Sub OnMouseEnter(ByVal e As System.EventArgs)
        MyBase.OnMouseEnter(e)
        mouseState = MouseState.Hovered
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseDown(e)
        mouseState = MouseState.Pressed
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As System.EventArgs)
        MyBase.OnMouseLeave(e)
        mouseState = MouseState.Idle
        Invalidate()
    End Sub

    ''' <summary>
    ''' Releasing the mouse goes back to Hovered rather than Idle; only OnMouseLeave returns the
    ''' face to Idle.
    ''' </summary>
    Protected Overrides Sub OnMouseUp(ByVal e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseUp(e)
        mouseState = MouseState.Hovered
        Invalidate()
    End Sub

    ''' <summary>
    ''' Text is read only in OnPaint, so a new caption needs this repaint before it appears.
    ''' </summary>
    Protected Overrides Sub OnTextChanged(ByVal e As System.EventArgs)
        MyBase.OnTextChanged(e)
        Invalidate()
    End Sub


    Private alignmentValue As StringAlignment = StringAlignment.Near
    ''' <summary>
    ''' Sets only the horizontal placement of the caption; OnPaint always centres it vertically.
    ''' </summary>
    Property TextAlignment() As StringAlignment
        Get
            Return alignmentValue
        End Get
        Set(ByVal value As StringAlignment)
            alignmentValue = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Layers are painted bottom to top in the order below; drawing the outer border earlier would
    ''' let the later fills cover it.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim background As New Bitmap(Width, Height)
        Dim canvas As Graphics = Graphics.FromImage(background)

        ' One pixel smaller than the client size, so right and bottom border strokes land inside
        ' the bitmap; at 115 by 30 it spans 0..114 by 0..29.
        Dim area As New Rectangle(0, 0, (Width - 1), (Height - 1))
        Dim path As New RoundedOutline

        canvas.SmoothingMode = SmoothingMode.HighQuality
        canvas.Clear(Me.BackColor)

        Select Case mouseState
            Case MouseState.Idle
                ' Only the Idle face gets this opaque dark base under the translucent gradient.
                ' The resting button therefore looks more solid than the Hovered and Pressed
                ' faces, whose gradient blends with whatever lies behind.
                canvas.FillPath(New SolidBrush(Color.FromArgb(20, 20, 20)), path.GetRoundedPath(New Rectangle(0, 0, (Width - 1), (Height - 2)), 2))

                Dim normal As New LinearGradientBrush(area, Color.FromArgb(125, 78, 75, 73), Color.FromArgb(125, 61, 59, 55), 90)
                canvas.FillPath(normal, path.GetRoundedPath(New Rectangle(0, 0, (Width - 1), (Height - 2)), 2))

                Dim topHatch As New HatchBrush(HatchStyle.DarkUpwardDiagonal, Color.FromArgb(100, 31, 31, 31), Color.FromArgb(100, 36, 36, 36))
                canvas.FillPath(topHatch, path.GetRoundedPath(New Rectangle(0, 0, (Width - 1), (Height - 2)), 2))

                ' The shine covers the top half only and fades from faint white to clear going
                ' down. At the default height 30 the brush spans CInt(30 / 2) = 15 rows and the
                ' filled path CInt(15 - 1) = 14.
                Dim topShine As New LinearGradientBrush(New Rectangle(0, 0, (Width - 1), CInt((Height / 2))), Color.FromArgb(35, Color.White), Color.FromArgb(0, Color.White), 90)
                canvas.FillPath(topShine, path.GetRoundedPath(New Rectangle(0, 0, (Width - 1), CInt(((Height / 2) - 1))), 2))

                ' The inner highlight starts one row down with height Height - 3, and then the
                ' black outline traces the full area, so the highlight sits just inside the dark
                ' edge.
                canvas.DrawPath(New Pen(Color.FromArgb(150, 97, 94, 90)), path.GetRoundedPath(New Rectangle(0, 1, (Width - 1), (Height - 3)), 2))
                canvas.DrawPath(New Pen(Color.FromArgb(0, 0, 0)), path.GetRoundedPath(New Rectangle(0, 0, (Width - 1), (Height - 1)), 2))

            Case MouseState.Hovered
                Dim normal As New LinearGradientBrush(area, Color.FromArgb(125, 78, 75, 73), Color.FromArgb(125, 61, 59, 55), 90)
                canvas.FillPath(normal, path.GetRoundedPath(New Rectangle(0, 0, (Width - 1), (Height - 2)), 2))

                Dim topHatch As New HatchBrush(HatchStyle.DarkUpwardDiagonal, Color.FromArgb(100, 31, 31, 31), Color.FromArgb(100, 36, 36, 36))
                canvas.FillPath(topHatch, path.GetRoundedPath(New Rectangle(0, 0, (Width - 1), (Height - 2)), 2))

                Dim topShine As New LinearGradientBrush(New Rectangle(0, 0, (Width - 1), CInt((Height / 2))), Color.FromArgb(35, Color.White), Color.FromArgb(0, Color.White), 90)
                canvas.FillPath(topShine, path.GetRoundedPath(New Rectangle(0, 0, (Width - 1), CInt(((Height / 2) - 1))), 2))

                ' This overlay is the only difference from Pressed: white at alpha 15 lightens the
                ' whole face here, while Pressed uses black at alpha 15 to darken it.
                canvas.FillPath(New SolidBrush(Color.FromArgb(15, Color.White)), path.GetRoundedPath(area, 2))

                canvas.DrawPath(New Pen(Color.FromArgb(150, 97, 94, 90)), path.GetRoundedPath(New Rectangle(0, 1, (Width - 1), (Height - 3)), 2))
                canvas.DrawPath(New Pen(Color.FromArgb(0, 0, 0)), path.GetRoundedPath(New Rectangle(0, 0, (Width - 1), (Height - 1)), 2))

            Case MouseState.Pressed
                Dim normal As New LinearGradientBrush(area, Color.FromArgb(125, 78, 75, 73), Color.FromArgb(125, 61, 59, 55), 90)
                canvas.FillPath(normal, path.GetRoundedPath(New Rectangle(0, 0, (Width - 1), (Height - 2)), 2))

                Dim topHatch As New HatchBrush(HatchStyle.DarkUpwardDiagonal, Color.FromArgb(100, 31, 31, 31), Color.FromArgb(100, 36, 36, 36))
                canvas.FillPath(topHatch, path.GetRoundedPath(New Rectangle(0, 0, (Width - 1), (Height - 2)), 2))

                Dim topShine As New LinearGradientBrush(New Rectangle(0, 0, (Width - 1), CInt((Height / 2))), Color.FromArgb(35, Color.White), Color.FromArgb(0, Color.White), 90)
                canvas.FillPath(topShine, path.GetRoundedPath(New Rectangle(0, 0, (Width - 1), CInt(((Height / 2) - 1))), 2))

                canvas.FillPath(New SolidBrush(Color.FromArgb(15, Color.Black)), path.GetRoundedPath(area, 2))

                canvas.DrawPath(New Pen(Color.FromArgb(150, 97, 94, 90)), path.GetRoundedPath(New Rectangle(0, 1, (Width - 1), (Height - 3)), 2))
                canvas.DrawPath(New Pen(Color.FromArgb(0, 0, 0)), path.GetRoundedPath(New Rectangle(0, 0, (Width - 1), (Height - 1)), 2))
        End Select

        ' The caption is drawn twice, black at y 0 and white one pixel lower, so a dark edge shows
        ' above the white text. Both rectangles start at x 5, which keeps Near-aligned text off
        ' the left edge.
        canvas.DrawString(Text, Font, Brushes.Black, New Rectangle(5, 0, (Width - 1), (Height - 1)), New StringFormat With {.LineAlignment = StringAlignment.Center, .Alignment = alignmentValue})
        canvas.DrawString(Text, Font, Brushes.White, New Rectangle(5, 1, (Width - 1), (Height - 1)), New StringFormat With {.LineAlignment = StringAlignment.Center, .Alignment = alignmentValue})

        ' The finished bitmap is cloned and the clone is drawn at 0,0. The canvas and the original
        ' bitmap are then disposed, so each paint allocates and releases its own buffers.
        Using copy As Image = background.Clone
            e.Graphics.DrawImage(copy, 0, 0)
        End Using
        canvas.Dispose() : background.Dispose()
    End Sub


#Region " String Decoding "

    ''' <summary>
    ''' Turns Base64 into bytes and reads them as ASCII. Malformed input throws FormatException, a
    ''' null argument throws ArgumentNullException, and bytes above 127 come back as question marks.
    ''' </summary>
    Shared Function DecodeBase64Ascii(ByVal encoded As String) As String
        Return System.Text.Encoding.ASCII.GetString(Convert.FromBase64String(encoded))
    End Function

#End Region

End Class
End Namespace
