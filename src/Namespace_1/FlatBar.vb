' Draws a flat horizontal progress bar: a bordered grey track with a blue fill whose width is
' Value's share of Maximum. The setters store their input and invalidate, and OnPaint recomputes
' the fill from the current fields each time.
Imports System.Drawing.Drawing2D

Namespace Namespace_1
Public Class FlatBar : Inherits Control

    Private G As Graphics
    Private CurrentValue As Integer = 0
    Private MinimumValue As Integer = 0
    Private MaximumValue As Integer = 100

    Public Sub New()
        DoubleBuffered = True
        ' Each assignment goes through its property setter, so each one also queues a repaint.
        Maximum = 100
        Minimum = 0
        Value = 0
    End Sub

    Public Property Value As Integer
        Get
            Return CurrentValue
        End Get
        Set(ByVal value As Integer)
            CurrentValue = value
            Invalidate()
        End Set
    End Property

    Public Property Minimum As Integer
        Get
            Return MinimumValue
        End Get
        Set(ByVal value As Integer)
            MinimumValue = value
            Invalidate()
        End Set
    End Property

    Public Property Maximum As Integer
        Get
            Return MaximumValue
        End Get
        Set(ByVal value As Integer)
            MaximumValue = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        G = e.Graphics
        G.SmoothingMode = SmoothingMode.HighQuality
        G.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        G.Clear(Parent.BackColor)

        Using borderPen As New Pen(DrawingHelpers.ColorFromHex("#D0D5D9"))
            G.DrawRectangle(borderPen, DrawingHelpers.ControlRectangle(Size, True))
        End Using

        Using fillBrush As New SolidBrush(DrawingHelpers.ColorFromHex("#40B1D0")), trackBrush As New SolidBrush(DrawingHelpers.ColorFromHex("#E8E8E8"))
            G.FillRectangle(trackBrush, DrawingHelpers.ControlRectangle(Size, True))
            ' VB's / operator yields a Double even for Integer operands, so the ratio is not
            ' truncated; for example, Value 50, Maximum 100 and Width 200 give CInt(99) = 99
            ' pixels. Minimum takes no part in the width.
            G.FillRectangle(fillBrush, New Rectangle(0, 0, CInt(Value / Maximum * Width - 1), Height - 1))
        End Using

        MyBase.OnPaint(e)
    End Sub

#Region " DecodeBase64Ascii "

    ''' <summary>
    ''' Converts Base64 text to bytes and reads them as ASCII; Convert.FromBase64String throws
    ''' FormatException on malformed input.
    ''' </summary>
    Public Shared Function DecodeBase64Ascii(base64Text As String) As String
        Return System.Text.Encoding.ASCII.GetString(Convert.FromBase64String(base64Text))
    End Function

#End Region

End Class
End Namespace
