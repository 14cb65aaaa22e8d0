' Draws a one-pixel horizontal line in light grey along the top edge and keeps the control 6
' pixels tall.
Namespace Namespace_1
Public Class Separator : Inherits Control

    Private G As Graphics

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        G = e.Graphics
        G.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        G.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        G.Clear(Parent.BackColor)

        Using linePen As New Pen(DrawingHelpers.ColorFromHex("#ECEFF3"))
            G.DrawLine(linePen, 0, 0, Width, 0)
        End Using
        MyBase.OnPaint(e)
    End Sub

    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        MyBase.OnResize(e)
        ' Fixes the height after every resize but leaves the width free, so the line spans
        ' whatever width the layout gives.
        Size = New Size(Width, 6)
    End Sub

#Region " DecodeBase64Ascii "

    Public Shared Function DecodeBase64Ascii(base64Text As String) As String
        Return System.Text.Encoding.ASCII.GetString(Convert.FromBase64String(base64Text))
    End Function

#End Region

End Class
End Namespace
