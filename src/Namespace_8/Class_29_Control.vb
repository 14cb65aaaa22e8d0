Imports System.Windows.Forms
Imports System.ComponentModel

Namespace Namespace_8
''' <summary>
''' Base for a radio-style control: a click leaves at most one instance checked within the same
''' parent.
''' </summary>
Public MustInherit Class Class_29_Control : Inherits Control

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
        Field_1 = Namespace_1.Class_12_Object.Enumeration_1.Member_2
        Invalidate()
        'do: Action déclenchée au relachement du bouton
        If Me.Property_0 = True Then
            ' Clearing every Class_29_Control under the same parent, this one included, then
            ' checking it below leaves a single checked item. Parent must be set. Other control
            ' types and other containers are untouched.
            If Me.Property_2 = False Then
                For Each ctrl As Control In Me.Parent.Controls
                    If TypeOf ctrl Is Class_29_Control Then DirectCast(ctrl, Class_29_Control).Property_2 = False
                Next
            End If
            ' Clicking an already checked item keeps it checked and still raises Event_0.
            Me.Property_2 = True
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
