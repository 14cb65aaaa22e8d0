Imports System.Windows.Forms
Imports System.ComponentModel

Namespace Namespace_8
''' <summary>
''' Base for a toggle control: each release while enabled flips the checked state and raises
''' Event_0.
''' </summary>
Public MustInherit Class Class_27_Control : Inherits Control

    'Class d'un control simple et rapide a faire 
    'le control est la de base
    Sub New()
        ' Starts enabled, which also sets the hand cursor.
        Me.Property_0 = True
        Me.DoubleBuffered = True

    End Sub

    'Modification du curseur de la souris si enabled ou pas

    'Definitions des évent utilisés

    'Changement de la variable checked
    Public Event Event_0(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    'Changement Etat de la souris (permet de changer Eau)
    Public Field_1 As Namespace_1.Class_12_Object.Enumeration_1
    ''' <summary>
    ''' actif backs both Property_0 and Property_1, so the two always read the same value.
    ''' </summary>
    Private actif As Boolean, coche As Boolean

    'Creer un proprieté Enable pour changer le curseur de la souris en main 
    Public Property Property_0() As Boolean
        Get
            Return Property_1
        End Get
        Set(ByVal Value As Boolean)
            ' Stored first, because the test below reads it back through Property_1 to pick the
            ' cursor.
            actif = Value
            If Me.Property_0 Then
                Me.Cursor = Cursors.Hand
            Else
                Me.Cursor = Cursors.Default
            End If
            Invalidate()
        End Set
    End Property

    'Hide the real "Enabled" property since we are reusing it.
    <DisplayName("Enabled")> _
    Public Property Property_1() As Boolean
        Get
            Return actif
        End Get
        Set(ByVal Value As Boolean)
            ' Goes through Property_0 so the cursor follows the new state.
            Me.Property_0 = Value
            Invalidate()
        End Set
    End Property

    'Property Checked 
    Public Property Property_2() As Boolean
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
        Field_1 = Namespace_1.Class_12_Object.Enumeration_1.Member_2
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        MyBase.OnMouseLeave(e)
        Field_1 = Namespace_1.Class_12_Object.Enumeration_1.Member_1
        Invalidate()
    End Sub

    'boucle action :
    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        ' Release returns to Member_2, not Member_1, since the pointer is taken to still be over
        ' the control.
        Field_1 = Namespace_1.Class_12_Object.Enumeration_1.Member_2
        Invalidate()
        'do: Action déclenchée au relachement du bouton
        If Me.Property_0 = True Then
            ' Flipped before raising, so handlers see the new checked state; when disabled neither
            ' happens.
            Me.Property_2 = Not Me.Property_2
            RaiseEvent Event_0(Me, e)
        End If
    End Sub

    'evenement appuie de la souris:
    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        Field_1 = Namespace_1.Class_12_Object.Enumeration_1.Member_3
        Invalidate()
    End Sub

End Class
End Namespace
