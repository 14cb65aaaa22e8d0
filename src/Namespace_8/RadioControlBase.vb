Imports System.Windows.Forms
Imports System.ComponentModel

Namespace Namespace_8
''' <summary>
''' Base for a radio-style control: a click leaves at most one instance checked within the same
''' parent.
''' </summary>
Public MustInherit Class RadioControlBase : Inherits Control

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
        State = Namespace_1.DrawingHelpers.MouseState.Hovered
        Invalidate()
        'do: Action déclenchée au relachement du bouton
        If Me.Active = True Then
            ' Clearing every RadioControlBase under the same parent, this one included, then
            ' checking it below leaves a single checked item. Parent must be set. Other control
            ' types and other containers are untouched.
            If Me.Checked = False Then
                For Each ctrl As Control In Me.Parent.Controls
                    If TypeOf ctrl Is RadioControlBase Then DirectCast(ctrl, RadioControlBase).Checked = False
                Next
            End If
            ' Clicking an already checked item keeps it checked and still raises CheckedChanged.
            Me.Checked = True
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
