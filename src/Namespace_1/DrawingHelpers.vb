Namespace Namespace_1
''' <summary>
''' Shared drawing helpers for the flat controls: the mouse states, colours from "#RRGGBB" text,
''' centred text and the control's rectangle.
''' </summary>
Public Class DrawingHelpers

    ''' <summary>
    ''' Idle, hover and pressed, in that order.
    ''' </summary>
    Public Enum MouseState As Byte
        Idle
        Hovered
        Pressed
    End Enum

    Public Shared Function ColorFromHex(ByVal hex As String) As Color
        Return ColorTranslator.FromHtml(hex)
    End Function

    ''' <summary>
    ''' Draws the text centred both ways inside the rectangle.
    ''' </summary>
    Public Shared Sub DrawCenteredText(ByVal G As Graphics, ByVal text As String, ByVal font As Font, ByVal color As Color, ByVal area As Rectangle)
        Using brush As New SolidBrush(color), format As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            G.DrawString(text, font, brush, area, format)
        End Using
    End Sub

    ''' <summary>
    ''' The control's rectangle from its size; one pixel smaller each way when inner is set, so a
    ''' one-pixel outline stays inside the control.
    ''' </summary>
    Public Shared Function ControlRectangle(ByVal size As Size, ByVal inner As Boolean) As Rectangle
        If inner Then Return New Rectangle(0, 0, size.Width - 1, size.Height - 1)
        Return New Rectangle(Point.Empty, size)
    End Function

End Class
End Namespace
