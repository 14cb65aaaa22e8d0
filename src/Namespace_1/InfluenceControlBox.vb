' Draws a flat rectangular title-bar button whose face reacts to the pointer and whose symbol and
' size follow ButtonType. The mouse overrides update mouseState and invalidate, and ButtonType's
' setter stores the choice and invalidates as well. OnPaint builds the face in a bitmap cleared
' with BackColor, adds the symbol for Close or Minimize, and copies the bitmap to the screen.
Imports System.Drawing.Drawing2D

Namespace Namespace_1
''' <summary>
''' Title-bar button drawn as a plain rectangle with the same layered shading as InfluenceButton,
''' plus a symbol chosen by ButtonType.
''' </summary>
Public Class InfluenceControlBox
    Inherits Control

    ''' <summary>
    ''' Starts at the Close size of 43 by 21 with the None type, so no symbol is drawn until
    ''' ButtonType is set.
    ''' </summary>
    Sub New()
        MyBase.New()
        ' ResizeRedraw repaints the whole face after OnPaint fixes the size for the ButtonType.
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw, True)

        Me.BackColor = Color.Transparent
        Me.Font = New Font("Verdana", 8.25)
        Me.Size = New Size(43, 21)
        Me.DoubleBuffered = True
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Selects the shading branch in OnPaint; only the four mouse overrides change it.
    ''' </summary>
    Private mouseState As MouseState = MouseState.Idle
    Private buttonTypeValue As ControlBoxButton = ControlBoxButton.None

    ''' <summary>
    ''' Stored as a Byte. None leaves the face without a symbol and leaves Size as it is, while the
    ''' other two values each fix a size in OnPaint.
    ''' </summary>
    Public Enum ControlBoxButton As Byte
        None = 0
        Close = 1
        Minimize = 2
    End Enum

    Property ButtonType() As ControlBoxButton
        Get
            Return buttonTypeValue
        End Get
        Set(ByVal value As ControlBoxButton)
            buttonTypeValue = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' The base handler runs first, so the Control event still fires before the repaint is queued.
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
    ''' Releasing the button returns to Hovered; only leaving the control restores Idle.
    ''' </summary>
    Protected Overrides Sub OnMouseUp(ByVal e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseUp(e)
        mouseState = MouseState.Hovered
        Invalidate()
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As System.EventArgs)
        MyBase.OnTextChanged(e)
        Invalidate()
    End Sub

    ''' <summary>
    ''' Unlike the rounded button, every layer here is an axis-aligned rectangle. There is no opaque
    ''' base in the Idle face, so all three states blend the translucent gradient with what lies
    ''' behind.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim closed As New Bitmap(Width, Height)
        Dim canvas As Graphics = Graphics.FromImage(closed)
        Dim path As New RoundedOutline
        Dim area As New Rectangle(0, 0, (Width - 1), (Height - 1))

        canvas.Clear(Me.BackColor)
        Select Case mouseState
            Case MouseState.Idle
                Dim normal As New LinearGradientBrush(area, Color.FromArgb(125, 78, 75, 73), Color.FromArgb(125, 61, 59, 55), 90)
                ' normal.Rectangle is the rectangle the gradient brush was built from, which is
                ' area. The gradient and the hatch over it therefore cover the same 0..Width-1 by
                ' 0..Height-1 block.
                canvas.FillRectangle(normal, normal.Rectangle)

                Dim topHatch As New HatchBrush(HatchStyle.DarkUpwardDiagonal, Color.FromArgb(100, 31, 31, 31), Color.FromArgb(100, 36, 36, 36))
                canvas.FillRectangle(topHatch, normal.Rectangle)

                ' At the default height 21 the shine is CInt(21 / 2) = CInt(10.5) = 10 rows tall,
                ' because Visual Basic rounds halves to the even integer. Filling
                ' topShine.Rectangle keeps the fill and the gradient the same size.
                Dim topShine As New LinearGradientBrush(New Rectangle(0, 0, (Width - 1), CInt((Height / 2))), Color.FromArgb(35, Color.White), Color.FromArgb(0, Color.White), 90)
                canvas.FillRectangle(topShine, topShine.Rectangle)

                canvas.DrawRectangle(New Pen(Color.FromArgb(150, 97, 94, 90)), New Rectangle(0, 1, (Width - 1), (Height - 3)))
                ' The outer border here is dark grey 20,20,20 rather than black. It is drawn after
                ' the inner highlight so it stays on top.
                canvas.DrawRectangle(New Pen(Color.FromArgb(20, 20, 20)), New Rectangle(0, 0, (Width - 1), (Height - 1)))

            Case MouseState.Hovered
                Dim normal As New LinearGradientBrush(area, Color.FromArgb(125, 78, 75, 73), Color.FromArgb(125, 61, 59, 55), 90)
                canvas.FillRectangle(normal, normal.Rectangle)

                Dim topHatch As New HatchBrush(HatchStyle.DarkUpwardDiagonal, Color.FromArgb(100, 31, 31, 31), Color.FromArgb(100, 36, 36, 36))
                canvas.FillRectangle(topHatch, normal.Rectangle)

                Dim topShine As New LinearGradientBrush(New Rectangle(0, 0, (Width - 1), CInt((Height / 2))), Color.FromArgb(35, Color.White), Color.FromArgb(0, Color.White), 90)
                canvas.FillRectangle(topShine, topShine.Rectangle)

                ' White at alpha 15 lightens the hovered face; the Pressed branch uses black at
                ' the same alpha to darken it.
                canvas.FillRectangle(New SolidBrush(Color.FromArgb(15, Color.White)), New Rectangle(0, 0, (Width - 1), (Height - 1)))

                canvas.DrawRectangle(New Pen(Color.FromArgb(150, 97, 94, 90)), New Rectangle(0, 1, (Width - 1), (Height - 3)))
                canvas.DrawRectangle(New Pen(Color.FromArgb(20, 20, 20)), New Rectangle(0, 0, (Width - 1), (Height - 1)))

            Case MouseState.Pressed
                Dim normal As New LinearGradientBrush(area, Color.FromArgb(125, 78, 75, 73), Color.FromArgb(125, 61, 59, 55), 90)
                canvas.FillRectangle(normal, normal.Rectangle)

                Dim topHatch As New HatchBrush(HatchStyle.DarkUpwardDiagonal, Color.FromArgb(100, 31, 31, 31), Color.FromArgb(100, 36, 36, 36))
                canvas.FillRectangle(topHatch, normal.Rectangle)

                Dim topShine As New LinearGradientBrush(New Rectangle(0, 0, (Width - 1), CInt((Height / 2))), Color.FromArgb(35, Color.White), Color.FromArgb(0, Color.White), 90)
                canvas.FillRectangle(topShine, topShine.Rectangle)

                canvas.FillRectangle(New SolidBrush(Color.FromArgb(15, Color.Black)), New Rectangle(0, 0, (Width - 1), (Height - 1)))

                canvas.DrawRectangle(New Pen(Color.FromArgb(150, 97, 94, 90)), New Rectangle(0, 1, (Width - 1), (Height - 3)))
                canvas.DrawRectangle(New Pen(Color.FromArgb(20, 20, 20)), New Rectangle(0, 0, (Width - 1), (Height - 1)))
        End Select

        ' Each symbol case also sets Size, so for Close or Minimize any size assigned from outside
        ' is replaced at the next paint. The symbol is a Marlett glyph in white at alpha 220,
        ' centred both ways.
        Select Case buttonTypeValue
            Case ControlBoxButton.Close
                Me.Size = New Size(43, 21)
                canvas.DrawString("r", New Font("Marlett", 8.75), New SolidBrush(Color.FromArgb(220, Color.White)), New Rectangle(0, 0, (Width - 1), (Height - 1)), New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center})
            Case ControlBoxButton.Minimize
                Me.Size = New Size(30, 21)
                ' The Minimize glyph's box starts at x 2, shifting its centred position two pixels
                ' right of where a box at x 0 would put it.
                canvas.DrawString("0", New Font("Marlett", 8.75), New SolidBrush(Color.FromArgb(220, Color.White)), New Rectangle(2, 0, (Width - 1), (Height - 1)), New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center})
        End Select

        ' As in the rounded button, the clone is what reaches the screen, and the canvas and
        ' source bitmap are disposed after each paint.
        Using copy As Image = closed.Clone
            e.Graphics.DrawImage(copy, 0, 0)
        End Using
        canvas.Dispose() : closed.Dispose()
    End Sub


#Region " String Decoding "

    ''' <summary>
    ''' Same helper as in InfluenceButton: malformed Base64 throws FormatException, and bytes above
    ''' 127 decode to question marks.
    ''' </summary>
    Shared Function DecodeBase64Ascii(ByVal encoded As String) As String
        ' Shared, so it can be called without an instance. A null argument makes
        ' Convert.FromBase64String throw ArgumentNullException.
        Return System.Text.Encoding.ASCII.GetString(Convert.FromBase64String(encoded))
    End Function

#End Region

End Class
End Namespace
