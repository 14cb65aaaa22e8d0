Imports System.Windows.Forms

Namespace Namespace_8
''' <summary>
''' Same hover tracking as SideTabControlBase, for small fixed tabs along the top.
''' </summary>
Public MustInherit Class TopTabControlBase : Inherits TabControl


    'Pour ne pas avoir à contrôler le style utiliser et la localisation.
    ReadOnly Property IsHovering() As Boolean
        Get
            Return HoverIndex <> -1
        End Get
    End Property

    Sub New()
        Me.DoubleBuffered = True
        Me.Alignment = Windows.Forms.TabAlignment.Top
        ' Fixed 15 by 15 tabs; HeaderWidth plays no part in this size.
        Me.ItemSize = New Size(15, 15)
        Me.SizeMode = Windows.Forms.TabSizeMode.Fixed
        Me.Font = New Font("Segoe UI", 9.0!)
    End Sub

    ''' <summary>
    ''' -1 means no tab is hovered.
    ''' </summary>
    Dim indexSurvol As Integer = -1
    Public Field_0 As Rectangle, Field_1 As Rectangle, HeaderWidth As Integer = 20

    'Pour contrôler la position de la souris
    Property HoverIndex() As Integer
        Get
            Return indexSurvol
        End Get
        Set(ByVal value As Integer)
            indexSurvol = value
        End Set
    End Property


    'Mise à jour de l'affichage
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' UserPaint is switched on once the control exists, so drawing goes through OnPaint.
        MyBase.SetStyle(ControlStyles.UserPaint, True)
    End Sub

    'Contrôle des nouveaux controles.
    Protected Overrides Sub OnControlAdded(ByVal e As System.Windows.Forms.ControlEventArgs)
        MyBase.OnControlAdded(e)
        ' Every added page gets these colours and font, replacing any set beforehand.
        e.Control.BackColor = Color.White
        e.Control.ForeColor = Namespace_1.DrawingHelpers.ColorFromHex("#72778D")
        e.Control.Font = New Font("Segoe UI", 9.0!)
    End Sub


    Protected Overrides Sub OnMouseMove(ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Ends on the first unselected tab under the cursor, or -1 when only the selected tab or
        ' none is hovered.
        For i As Integer = 0 To TabPages.Count - 1
            If GetTabRect(i).Contains(e.Location) And Not (SelectedIndex = i) Then
                HoverIndex = i
                Exit For
            Else
                HoverIndex = -1
            End If
        Next
        MyBase.OnMouseMove(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        MyBase.OnMouseLeave(e)
        HoverIndex = -1
    End Sub

End Class
End Namespace
