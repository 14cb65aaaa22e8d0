Imports System.Drawing.Drawing2D

Namespace Namespace_1
    Class RoundedOutline

        '#########################################################
        '###################### GetPath #######################
        '#########################################################
        Function GetRoundedPath(ByVal rect As Rectangle, _
        ByVal cornerRadius As Integer) As GraphicsPath

            ' Builds a rounded outline where cornerRadius is the corner radius, so each corner arc
            ' sits in a square twice that size. For (0,0,100,30) with radius 2 the arc squares are
            ' 4 by 4 at (0,0), (96,0), (96,26) and (0,26).
            Dim path As New GraphicsPath()
            Dim curveSize As Integer = cornerRadius * 2

            ' Arcs go clockwise from the top-left corner, and AddArc joins each arc to the
            ' previous one with a straight edge.
            path.AddArc(New Rectangle(rect.X, rect.Y, curveSize, curveSize), -180, 90)
            path.AddArc(New Rectangle(rect.Width - curveSize + rect.X, rect.Y, curveSize, curveSize), -90, 90)
            path.AddArc(New Rectangle(rect.Width - curveSize + rect.X, rect.Height - curveSize + rect.Y, curveSize, curveSize), 0, 90)
            path.AddArc(New Rectangle(rect.X, rect.Height - curveSize + rect.Y, curveSize, curveSize), 90, 90)
            ' The left edge ends at (X, Y + cornerRadius), exactly where the first arc starts, so the
            ' outline has no gap even though the figure is left open.
            path.AddLine(New Point(rect.X, rect.Height - curveSize + rect.Y), New Point(rect.X, cornerRadius + rect.Y))

            Return path

        End Function

        Function GetRoundedPath(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal cornerRadius As Integer) As GraphicsPath

            ' Same outline as GetRoundedPath, with the rectangle given as X, Y, width and
            ' height and the radius last.
            Dim Rectangle As New Rectangle(x, y, width, height)
            Dim Path As New GraphicsPath()
            Dim CurveSize As Integer = cornerRadius * 2

            Path.AddArc(New Rectangle(Rectangle.X, Rectangle.Y, CurveSize, CurveSize), -180, 90)
            Path.AddArc(New Rectangle(Rectangle.Width - CurveSize + Rectangle.X, Rectangle.Y, CurveSize, CurveSize), -90, 90)
            Path.AddArc(New Rectangle(Rectangle.Width - CurveSize + Rectangle.X, Rectangle.Height - CurveSize + Rectangle.Y, CurveSize, CurveSize), 0, 90)
            Path.AddArc(New Rectangle(Rectangle.X, Rectangle.Height - CurveSize + Rectangle.Y, CurveSize, CurveSize), 90, 90)
            Path.AddLine(New Point(Rectangle.X, Rectangle.Height - CurveSize + Rectangle.Y), New Point(Rectangle.X, cornerRadius + Rectangle.Y))

            Return Path

        End Function

        '#########################################################
        '###################### Decoded #######################
        '#########################################################
        Shared Function DecodeBase64Ascii(ByVal base64Text As String) As String

            ' Throws FormatException when the input is not valid Base64, and any byte above 127
            ' decodes to '?' under ASCII.
            Return System.Text.Encoding.ASCII.GetString(Convert.FromBase64String(base64Text))

        End Function


    End Class
End Namespace
