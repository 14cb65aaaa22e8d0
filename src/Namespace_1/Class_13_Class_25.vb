Namespace Namespace_1
''' <summary>
''' The main window's tab strip: a header for each page down the left, the selected one marked
''' in blue and the hovered one shaded.
''' </summary>
Public Class Class_13_Class_25 : Inherits Namespace_8.Class_25_TabControl

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim G As Graphics = e.Graphics
        G.Clear(Class_12_Object.Function_Color_2("#ECEFF3"))

        For i As Integer = 0 To TabPages.Count - 1
            Dim header As Rectangle = GetTabRect(i)
            Dim textColor As Color = Class_12_Object.Function_Color_2("#72778D")
            If i = SelectedIndex Then
                G.FillRectangle(Brushes.White, header)
                Using accent As New SolidBrush(Class_12_Object.Function_Color_2("#40B1D0"))
                    G.FillRectangle(accent, New Rectangle(header.X, header.Y, 4, header.Height))
                End Using
                textColor = Class_12_Object.Function_Color_2("#4E5260")
            ElseIf Property_0 AndAlso i = Property_1 Then
                Using hover As New SolidBrush(Class_12_Object.Function_Color_2("#E8E8E8"))
                    G.FillRectangle(hover, header)
                End Using
            End If
            Class_12_Object.Procedure_1(G, TabPages(i).Text, Font, textColor, header)
        Next

        MyBase.OnPaint(e)
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        Dim before As Integer = Property_1
        MyBase.OnMouseMove(e)
        If Property_1 <> before Then Invalidate()
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        MyBase.OnMouseLeave(e)
        Invalidate()
    End Sub

End Class
End Namespace
