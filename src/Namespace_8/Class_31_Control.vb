Imports System.Windows.Forms
Imports System.ComponentModel

Namespace Namespace_8
''' <summary>
''' Base for a push button: no checked state, and Event_0 is raised on every release while enabled.
''' </summary>
Public MustInherit Class Class_31_Control : Inherits Control

    Sub New()
        Me.DoubleBuffered = True
        ' Starts enabled, which also sets the hand cursor.
        Me.Property_0 = True
    End Sub

    Public Event Event_0(ByVal sender As Object, ByVal e As MouseEventArgs)
    Public Field_1 As Namespace_1.Class_12_Object.Enumeration_1
    Private actif As Boolean

    Public Property Property_0() As Boolean
        Get
            Return Property_1
        End Get
        Set(ByVal Value As Boolean)
            ' actif is also what Property_1 returns, so both properties share one value.
            actif = Value
            If Property_0 Then
                Me.Cursor = Cursors.Hand
            Else
                Me.Cursor = Cursors.Default
            End If
            Invalidate()
        End Set
    End Property
    <DisplayName("Enabled")> _
    Public Property Property_1() As Boolean
        Get
            Return actif
        End Get
        Set(ByVal Value As Boolean)
            Property_0 = Value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
        MyBase.OnMouseEnter(e)
        Field_1 = Namespace_1.Class_12_Object.Enumeration_1.Member_2
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        MyBase.OnMouseLeave(e)
        Field_1 = Namespace_1.Class_12_Object.Enumeration_1.Member_1
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        ' Release goes back to the hover state, Member_2, until the pointer leaves.
        Field_1 = Namespace_1.Class_12_Object.Enumeration_1.Member_2
        Invalidate()
        If Property_0 = True Then
            RaiseEvent Event_0(Me, e)
        End If
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        Field_1 = Namespace_1.Class_12_Object.Enumeration_1.Member_3
        Invalidate()
    End Sub

End Class
End Namespace
