' Draws a round gauge: a blue arc sweeps clockwise from the top in proportion to Value over
' Maximum, and a grey arc closes the circle. The value is printed in the centre, with Maximum in a
' smaller font below it when DisplayMaximum is set. Every setter invalidates, so OnPaint always
' redraws from the stored fields.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Namespace Namespace_1
Public Class CircularIndicator : Inherits Control

    Private G As Graphics
    Private ValueAngle, RestAngle As Single
    Private CurrentValue As Single
    Private MaximumValue As Single = 100
    Private MinimumValue As Single = 0
    Private ShowMaximum As Boolean

    Public Sub New()
        DoubleBuffered = True
    End Sub

    Public Property DisplayMaximum As Boolean
        Get
            Return ShowMaximum
        End Get
        Set(ByVal newValue As Boolean)
            ShowMaximum = newValue
        End Set
    End Property

    Public Property Value As Single
        Get
            Return CurrentValue
        End Get
        Set(newValue As Single)
            ' Out-of-range input is clamped rather than rejected; for example, 150 with Maximum
            ' 100 is stored as 100.
            Select Case newValue
                Case Is > Maximum
                    newValue = Maximum
                    Me.Invalidate()
                Case Is < Minimum
                    newValue = Minimum
                    Me.Invalidate()
            End Select
            CurrentValue = newValue
            Me.Invalidate()
        End Set
    End Property

    Public Property Maximum As Single
        Get
            Return MaximumValue
        End Get
        Set(newValue As Single)
            ' Lowering the bound below the current value pulls the value down with it, so Value
            ' never reads above Maximum.
            If newValue < CurrentValue Then
                CurrentValue = newValue
            End If
            MaximumValue = newValue
            Me.Invalidate()
        End Set
    End Property

    Public Property Minimum As Single
        Get
            Return MinimumValue
        End Get
        Set(newValue As Single)
            ' Raising the bound above the current value lifts the value up to it.
            If newValue > CurrentValue Then
                CurrentValue = newValue
            End If
            MinimumValue = newValue
            Me.Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        G = e.Graphics
        G.SmoothingMode = SmoothingMode.HighQuality
        G.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
        ' The sweep is a share of Maximum alone, so Minimum does not shift it; with Maximum 100
        ' and Value 25, the value arc spans 90 degrees and the rest arc 270.
        ValueAngle = 360 / Maximum * Value
        RestAngle = 360 - ValueAngle

        Using valuePen As Pen = New Pen(DrawingHelpers.ColorFromHex("#40B1D0"), 4), restPen As Pen = New Pen(DrawingHelpers.ColorFromHex("#E8E8E8"), 4)
            ' GDI+ measures angles clockwise from three o'clock, so -90 starts at twelve; the
            ' 2-pixel inset keeps the 4-pixel pen inside the control.
            G.DrawArc(valuePen, New Rectangle(2, 2, Width - 5, Height - 5), -90, ValueAngle)
            ' Starts where the value arc ends, so the two arcs together make a full circle.
            G.DrawArc(restPen, New Rectangle(2, 2, Width - 5, Height - 5), ValueAngle - 90, RestAngle)
        End Using

        Using textFont As Font = New Font("Segoe UI", 9, FontStyle.Bold), textBrush As SolidBrush = New SolidBrush(DrawingHelpers.ColorFromHex("#4E5260"))
            DrawingHelpers.DrawCenteredText(G, CStr(Value), textFont, textBrush.Color, New Rectangle(1, 1, Width, Height + 1))
        End Using

        If DisplayMaximum Then
            Using textFont As Font = New Font("Segoe UI", 7, FontStyle.Bold), textBrush As SolidBrush = New SolidBrush(DrawingHelpers.ColorFromHex("#B8BDC9"))
                DrawingHelpers.DrawCenteredText(G, CStr(Maximum), textFont, textBrush.Color, New Rectangle(0, 11, Width, Height + 1))
            End Using
        End If
        MyBase.OnPaint(e)
    End Sub

#Region " DecodeBase64Ascii "

    Public Shared Function DecodeBase64Ascii(base64Text As String) As String
        Return System.Text.Encoding.ASCII.GetString(Convert.FromBase64String(base64Text))
    End Function

#End Region

End Class
End Namespace
