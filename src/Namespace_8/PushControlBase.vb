Imports System.Windows.Forms
Imports System.ComponentModel

Namespace Namespace_8
''' <summary>
''' Base for a push button: no checked state, and Clicked is raised on every release while enabled.
''' </summary>
Public MustInherit Class PushControlBase : Inherits Control

    Sub New()
        Me.DoubleBuffered = True
        ' Starts enabled, which also sets the hand cursor.
        Me.Active = True
    End Sub

    Public Event Clicked(ByVal sender As Object, ByVal e As MouseEventArgs)
    Public State As Namespace_1.DrawingHelpers.MouseState
    Private actif As Boolean

    Public Property Active() As Boolean
        Get
            Return IsEnabled
        End Get
        Set(ByVal Value As Boolean)
            ' actif is also what IsEnabled returns, so both properties share one value.
            actif = Value
            If Active Then
                Me.Cursor = Cursors.Hand
            Else
                Me.Cursor = Cursors.Default
            End If
            Invalidate()
        End Set
    End Property
    <DisplayName("Enabled")> _
    Public Property IsEnabled() As Boolean
        Get
            Return actif
        End Get
        Set(ByVal Value As Boolean)
            Active = Value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
        MyBase.OnMouseEnter(e)
        State = Namespace_1.DrawingHelpers.MouseState.Hovered
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        MyBase.OnMouseLeave(e)
        State = Namespace_1.DrawingHelpers.MouseState.Idle
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        ' Release goes back to the hover state, Hovered, until the pointer leaves.
        State = Namespace_1.DrawingHelpers.MouseState.Hovered
        Invalidate()
        If Active = True Then
            RaiseEvent Clicked(Me, e)
        End If
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        State = Namespace_1.DrawingHelpers.MouseState.Pressed
        Invalidate()
    End Sub

End Class
End Namespace
