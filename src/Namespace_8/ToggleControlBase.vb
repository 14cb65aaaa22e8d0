Imports System.Windows.Forms
Imports System.ComponentModel

Namespace Namespace_8
''' <summary>
''' Base for a toggle control: each release while enabled flips the checked state and raises
''' CheckedChanged.
''' </summary>
Public MustInherit Class ToggleControlBase : Inherits Control

    'Class d'un control simple et rapide a faire 
    'le control est la de base
    Sub New()
        ' Starts enabled, which also sets the hand cursor.
        Me.Active = True
        Me.DoubleBuffered = True

    End Sub

    'Modification du curseur de la souris si enabled ou pas

    'Definitions des évent utilisés

    'Changement de la variable checked
    Public Event CheckedChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    'Changement Etat de la souris (permet de changer Eau)
    Public State As Namespace_1.DrawingHelpers.MouseState
    ''' <summary>
    ''' actif backs both Active and IsEnabled, so the two always read the same value.
    ''' </summary>
    Private actif As Boolean, coche As Boolean

    'Creer un proprieté Enable pour changer le curseur de la souris en main 
    Public Property Active() As Boolean
        Get
            Return IsEnabled
        End Get
        Set(ByVal Value As Boolean)
            ' Stored first, because the test below reads it back through IsEnabled to pick the
            ' cursor.
            actif = Value
            If Me.Active Then
                Me.Cursor = Cursors.Hand
            Else
                Me.Cursor = Cursors.Default
            End If
            Invalidate()
        End Set
    End Property

    'Hide the real "Enabled" property since we are reusing it.
    <DisplayName("Enabled")> _
    Public Property IsEnabled() As Boolean
        Get
            Return actif
        End Get
        Set(ByVal Value As Boolean)
            ' Goes through Active so the cursor follows the new state.
            Me.Active = Value
            Invalidate()
        End Set
    End Property

    'Property Checked 
    Public Property Checked() As Boolean
        Get
            Return coche
        End Get
        Set(ByVal Value As Boolean)
            coche = Value
            Invalidate()
        End Set
    End Property

    'procedure associé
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

    'boucle action :
    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        ' Release returns to Hovered, not Idle, since the pointer is taken to still be over
        ' the control.
        State = Namespace_1.DrawingHelpers.MouseState.Hovered
        Invalidate()
        'do: Action déclenchée au relachement du bouton
        If Me.Active = True Then
            ' Flipped before raising, so handlers see the new checked state; when disabled neither
            ' happens.
            Me.Checked = Not Me.Checked
            RaiseEvent CheckedChanged(Me, e)
        End If
    End Sub

    'evenement appuie de la souris:
    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        State = Namespace_1.DrawingHelpers.MouseState.Pressed
        Invalidate()
    End Sub

End Class
End Namespace
