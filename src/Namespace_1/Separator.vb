Namespace Namespace_1
Public Class Separator : Inherits Control

    Private G As Graphics

    Protected Overrides Sub OnPaint(ByVal succession As PaintEventArgs)
        G = succession.Graphics
        G.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        G.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        G.Clear(Parent.BackColor)

        Using Forebear As New Pen(DrawingHelpers.ColorFromHex("#ECEFF3"))
            ' A one-pixel line along the top edge; the rest of the control shows only the parent's
            ' colour.
            G.DrawLine(Forebear, 0, 0, Width, 0)
        End Using
        MyBase.OnPaint(succession)
    End Sub

    Protected Overrides Sub OnResize(ByVal typewriters As EventArgs)
        MyBase.OnResize(typewriters)
        ' Height is pinned at 6 pixels whatever the layout asks for, so the separator keeps its
        ' spacing.
        Size = New Size(Width, 6)
    End Sub

#Region " DecodeBase64Ascii "

    ''' <summary>
    ''' Base64 decoded as ASCII; malformed input throws FormatException.
    ''' </summary>
    Public Shared Function DecodeBase64Ascii(slew As String) As String
        Dim Pallor As String = System.Text.Encoding.ASCII.GetString(Convert.FromBase64String(slew))
        Return Pallor
    End Function

#End Region

End Class
End Namespace
