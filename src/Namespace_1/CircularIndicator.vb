Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Namespace Namespace_1
''' <summary>
''' Circular indicator: a blue arc for the value, a grey arc for the remainder, the value as text
''' and, optionally, the maximum below it.
''' </summary>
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
        Set(ByVal jaded As Boolean)
            ShowMaximum = jaded
        End Set
    End Property

    Public Property Value As Single
        Get
            Return CurrentValue
        End Get
        Set(jaded As Single)
            ' Values outside the minimum to maximum range are clamped to the nearest bound before
            ' being stored.
            Select Case jaded
                Case Is > Maximum
                    jaded = Maximum
                    Me.Invalidate()
                Case Is < Minimum
                    jaded = Minimum
                    Me.Invalidate()
            End Select
            CurrentValue = jaded
            Me.Invalidate()
        End Set
    End Property

    Public Property Maximum As Single
        Get
            Return MaximumValue
        End Get
        Set(jaded As Single)
            ' Lowering the maximum below the current value pulls the value down with it.
            If jaded < CurrentValue Then
                CurrentValue = jaded
            End If
            MaximumValue = jaded
            Me.Invalidate()
        End Set
    End Property

    Public Property Minimum As Single
        Get
            Return MinimumValue
        End Get
        Set(jaded As Single)
            ' Raising the minimum above the current value lifts the value with it.
            If jaded > CurrentValue Then
                CurrentValue = jaded
            End If
            MinimumValue = jaded
            Me.Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal eeriness As PaintEventArgs)
        G = eeriness.Graphics
        G.SmoothingMode = SmoothingMode.HighQuality
        G.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
        ' The value's share of a full turn, e.g. 25 of 100 gives 90 degrees and leaves a
        ' 270-degree remainder; the maximum must be nonzero.
        ValueAngle = 360 / Maximum * Value
        RestAngle = 360 - ValueAngle

        Using bar As Pen = New Pen(DrawingHelpers.ColorFromHex("#40B1D0"), 4), foo As Pen = New Pen(DrawingHelpers.ColorFromHex("#E8E8E8"), 4)
            ' -90 degrees is the top; the grey arc starts where the blue one ends. The 2-pixel
            ' inset and -5 size keep the 4-pixel pen inside the bounds.
            G.DrawArc(bar, New Rectangle(2, 2, Width - 5, Height - 5), -90, ValueAngle)
            G.DrawArc(foo, New Rectangle(2, 2, Width - 5, Height - 5), ValueAngle - 90, RestAngle)
        End Using

        Using sum As Font = New Font("Segoe UI", 9, FontStyle.Bold), Brod As SolidBrush = New SolidBrush(DrawingHelpers.ColorFromHex("#4E5260"))
            ' CStr formats the Single with the current culture, so 42.5 may show as 42,5.
            DrawingHelpers.DrawCenteredText(G, CStr(Value), sum, Brod.Color, New Rectangle(1, 1, Width, Height + 1))
        End Using

        If DisplayMaximum Then
            Using sum As Font = New Font("Segoe UI", 7, FontStyle.Bold), Brod As SolidBrush = New SolidBrush(DrawingHelpers.ColorFromHex("#B8BDC9"))
                DrawingHelpers.DrawCenteredText(G, CStr(Maximum), sum, Brod.Color, New Rectangle(0, 11, Width, Height + 1))
            End Using
        End If
        MyBase.OnPaint(eeriness)
    End Sub

#Region " DecodeBase64Ascii "

    Public Shared Function DecodeBase64Ascii(slew As String) As String
        Dim Pallor As String = System.Text.Encoding.ASCII.GetString(Convert.FromBase64String(slew))
        Return Pallor
    End Function

#End Region

End Class
End Namespace
