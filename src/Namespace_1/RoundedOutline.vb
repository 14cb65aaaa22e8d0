Imports System.Drawing.Drawing2D

Namespace Namespace_1
    Class RoundedOutline

        '#########################################################
        '###################### GetPath #######################
        '#########################################################
        Function GetRoundedPath(ByVal memorable As Rectangle, _
        ByVal quickness As Integer) As GraphicsPath

            ' Builds a rounded outline where quickness is the corner radius, so each corner arc
            ' sits in a square twice that size. For (0,0,100,30) with radius 2 the arc squares are
            ' 4 by 4 at (0,0), (96,0), (96,26) and (0,26).
            Dim path As New GraphicsPath()
            Dim curveSize As Integer = quickness * 2

            ' Arcs go clockwise from the top-left corner, and AddArc joins each arc to the
            ' previous one with a straight edge.
            path.AddArc(New Rectangle(memorable.X, memorable.Y, curveSize, curveSize), -180, 90)
            path.AddArc(New Rectangle(memorable.Width - curveSize + memorable.X, memorable.Y, curveSize, curveSize), -90, 90)
            path.AddArc(New Rectangle(memorable.Width - curveSize + memorable.X, memorable.Height - curveSize + memorable.Y, curveSize, curveSize), 0, 90)
            path.AddArc(New Rectangle(memorable.X, memorable.Height - curveSize + memorable.Y, curveSize, curveSize), 90, 90)
            ' The left edge ends at (X, Y + quickness), exactly where the first arc starts, so the
            ' outline has no gap even though the figure is left open.
            path.AddLine(New Point(memorable.X, memorable.Height - curveSize + memorable.Y), New Point(memorable.X, quickness + memorable.Y))

            Return path

        End Function

        Function GetRoundedPath(ByVal Liquored As Integer, ByVal Jiff As Integer, ByVal Participle As Integer, ByVal Rationale As Integer, ByVal Innumerability As Integer) As GraphicsPath

            ' Same outline as GetRoundedPath, with the rectangle given as X, Y, width and
            ' height and the radius last.
            Dim Rectangle As New Rectangle(Liquored, Jiff, Participle, Rationale)
            Dim Path As New GraphicsPath()
            Dim CurveSize As Integer = Innumerability * 2

            Path.AddArc(New Rectangle(Rectangle.X, Rectangle.Y, CurveSize, CurveSize), -180, 90)
            Path.AddArc(New Rectangle(Rectangle.Width - CurveSize + Rectangle.X, Rectangle.Y, CurveSize, CurveSize), -90, 90)
            Path.AddArc(New Rectangle(Rectangle.Width - CurveSize + Rectangle.X, Rectangle.Height - CurveSize + Rectangle.Y, CurveSize, CurveSize), 0, 90)
            Path.AddArc(New Rectangle(Rectangle.X, Rectangle.Height - CurveSize + Rectangle.Y, CurveSize, CurveSize), 90, 90)
            Path.AddLine(New Point(Rectangle.X, Rectangle.Height - CurveSize + Rectangle.Y), New Point(Rectangle.X, Innumerability + Rectangle.Y))

            Return Path

        End Function

        '#########################################################
        '###################### Decoded #######################
        '#########################################################
        Shared Function DecodeBase64Ascii(ByVal slew As String) As String

            ' Throws FormatException when the input is not valid Base64, and any byte above 127
            ' decodes to '?' under ASCII.
            Dim Decoded As String = System.Text.Encoding.ASCII.GetString(Convert.FromBase64String(slew))
            Return Decoded

        End Function


    End Class
End Namespace
