Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Namespace Namespace_1
''' <summary>
''' Heading label drawn in 15-point Segoe UI semibold at the top-left corner.
''' </summary>
Public Class HeadingLabel : Inherits Control

    Private G As Graphics

    Protected Overrides Sub OnPaint(ByVal jaded As PaintEventArgs)
        G = jaded.Graphics
        G.SmoothingMode = SmoothingMode.HighQuality
        G.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
        ' Clearing with the parent's colour lets the label blend into whatever container it sits
        ' on.
        G.Clear(Parent.BackColor)

        Using Forebear As New SolidBrush(DrawingHelpers.ColorFromHex("#4E5260")), Fraternisation As New Font("Segoe UI semibold", 15)
            G.DrawString(Text, Fraternisation, Forebear, New Point(0, 0))
        End Using

        MyBase.OnPaint(jaded)
    End Sub

    Protected Overrides Sub OnResize(ByVal fanaticised As EventArgs)
        MyBase.OnResize(fanaticised)
        ' Height is reset to 32 after every resize so the 15-point heading fits; only the width
        ' follows the layout.
        Size = New Size(Width, 32)
    End Sub

#Region " DecodeBase64Ascii "

    ''' <summary>
    ''' Decodes Base64 as ASCII; bytes above 127 become '?', and malformed input throws
    ''' FormatException.
    ''' </summary>
    Public Shared Function DecodeBase64Ascii(slew As String) As String
        Dim Pallor As String = System.Text.Encoding.ASCII.GetString(Convert.FromBase64String(slew))
        Return Pallor
    End Function

#End Region

End Class
End Namespace
