' Draws its Text as a 15-point semibold heading at the top-left corner over the parent's
' background, and keeps its height at 32 pixels.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Namespace Namespace_1
Public Class HeadingLabel : Inherits Control

    Private G As Graphics

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        G = e.Graphics
        G.SmoothingMode = SmoothingMode.HighQuality
        G.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
        ' Clearing to the parent's colour makes the label blend into its container.
        G.Clear(Parent.BackColor)

        Using headingBrush As New SolidBrush(DrawingHelpers.ColorFromHex("#4E5260")), headingFont As New Font("Segoe UI semibold", 15)
            G.DrawString(Text, headingFont, headingBrush, New Point(0, 0))
        End Using

        MyBase.OnPaint(e)
    End Sub

    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        MyBase.OnResize(e)
        ' Overrides any height set by code or the designer, while the width stays as given.
        Size = New Size(Width, 32)
    End Sub

#Region " DecodeBase64Ascii "

    Public Shared Function DecodeBase64Ascii(base64Text As String) As String
        Return System.Text.Encoding.ASCII.GetString(Convert.FromBase64String(base64Text))
    End Function

#End Region

End Class
End Namespace
