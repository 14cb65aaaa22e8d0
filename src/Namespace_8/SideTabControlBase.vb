Namespace Namespace_8
''' <summary>
''' Base for a left-aligned tab strip that tracks which unselected tab the pointer is over.
''' </summary>
Public MustInherit Class SideTabControlBase : Inherits System.Windows.Forms.TabControl

    Sub New()
        Me.DoubleBuffered = True
        Me.Alignment = Windows.Forms.TabAlignment.Left
        ' HeaderWidth already holds 180 here, because field initializers run before the constructor
        ' body; changing it later does not resize the tabs.
        Me.ItemSize = New Size(40, HeaderWidth)
        Me.SizeMode = Windows.Forms.TabSizeMode.Fixed
        Me.Font = New Font("Segoe UI", 9.0!)
    End Sub

    ''' <summary>
    ''' -1 means no tab is hovered.
    ''' </summary>
    Dim indexSurvol As Integer = -1
    Public Field_0 As Rectangle, Field_1 As Rectangle, HeaderWidth As Integer = 180

    'Pour ne pas avoir à contrôler le style utiliser et la localisation.
    ReadOnly Property IsHovering() As Boolean
        Get
            Return HoverIndex <> -1
        End Get
    End Property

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
        ' Every added page gets these colours and font, replacing any set before it was added.
        e.Control.BackColor = Color.White
        e.Control.ForeColor = Namespace_1.DrawingHelpers.ColorFromHex("#72778D")
        e.Control.Font = New Font("Segoe UI", 9.0!)
    End Sub

    'Contrôle de la position de la souris.
    Protected Overrides Sub OnMouseMove(ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Leaves the first unselected tab under the cursor, or -1; hovering the selected tab also
        ' gives -1.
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

    'Contrôle de la position de la souris
    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        MyBase.OnMouseLeave(e)
        HoverIndex = -1
    End Sub

End Class
End Namespace
