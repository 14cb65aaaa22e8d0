' Draws a dark, borderless window frame as a container control placed on a form. It removes the
' form's border, paints a rounded body with a gradient header and title text, and hosts a close
' button and an optional minimize button. A left press inside the header starts a drag that moves
' the parent until the mouse is released. Each text change triggers a repaint, and each
' invalidation copies the text to the owning form's title. The buttons minimize or close the form,
' or end the process when ExitOnClose is set.
Imports System.Drawing.Drawing2D

Namespace Namespace_1
    Public Class InfluenceTheme
        Inherits ContainerControl

        '''''''''' Global Declaration ''''''''''

        '##################################################
        '###################### XCore #####################
        '##################################################
        Private xClickPoint As Point
        ''' <summary>
        ''' True only between a left press inside the header and the next mouse-up; while it holds,
        ''' OnMouseMove moves the parent.
        ''' </summary>
        Private xCanDrag As Boolean
        Private xHeader As Integer
        Private xCurvature As Integer
        Private xExit As Boolean
        Private xMinim As Boolean
        ''' <summary>
        ''' Declared WithEvents so that its Click reaches xMinimize below; closeBtn's Click reaches
        ''' xClose the same way.
        ''' </summary>
        Private WithEvents minimBtn As InfluenceControlBox ' Button minimize
        Private WithEvents closeBtn As InfluenceControlBox ' Button close

        Public Sub New()
            ' The close button is always shown; the minimize button is added and removed while
            ' painting, as ShowMinimize says.
            minimBtn = New InfluenceControlBox With {.ButtonType = InfluenceControlBox.ControlBoxButton.Minimize}
            closeBtn = New InfluenceControlBox With {.ButtonType = InfluenceControlBox.ControlBoxButton.Close}
            Controls.Add(closeBtn)
            ' The header band that OnPaint draws ends at y = 27; only a press above it drags.
            xHeader = 27
        End Sub

        '''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''''''''' Overridable Sub Initialization '''''''''''
        '''''''''''''''''''''''''''''''''''''''''''''''''''''
        Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
            MyBase.OnMouseDown(e)
            Dim Left = e.Button = Windows.Forms.MouseButtons.Left
            If Left And New Rectangle(0, 0, Width, xHeader).Contains(e.Location) Then
                xCanDrag = True
                ' The press point is stored in this control's coordinates and used as the drag
                ' offset.
                xClickPoint = e.Location
            End If
        End Sub
        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            xCanDrag = False
        End Sub
        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            ' Subtracts the stored offset from the cursor's screen position, so the parent follows
            ' the cursor. For example, pressing at (40, 10) and moving the cursor to (500, 300)
            ' puts the parent at (460, 290).
            If xCanDrag Then Parent.Location = MousePosition - xClickPoint
        End Sub
        Protected Overrides Sub OnInvalidated(ByVal e As InvalidateEventArgs)
            MyBase.OnInvalidated(e)
            ' Keeps the form's own title, as used outside the window, equal to this control's Text
            ' each time the control is invalidated.
            Me.ParentForm.FindForm.Text = Me.Text
        End Sub
        ''' <summary>
        ''' Left empty because OnPaint fills the whole surface itself, starting from a clear to the
        ''' transparency key.
        ''' </summary>
        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)

        End Sub
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            ' The repaint shows the new title, and the resulting invalidation also copies it to
            ' the form through OnInvalidated.
            Invalidate()
        End Sub
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ' Removes the form's own frame so that this control's header takes the place of the
            ' title bar.
            Me.ParentForm.FormBorderStyle = FormBorderStyle.None
        End Sub
        Protected Overrides Sub CreateHandle()
            MyBase.CreateHandle()
        End Sub
        Public Property ExitOnClose() As Boolean
            Get
                Return xExit
            End Get
            Set(ByVal Value As Boolean)
                xExit = Value
                ' The repaint is requested on each property change, since OnPaint reads the
                ' current settings.
                Invalidate()
            End Set
        End Property
        Public Property ShowMinimize() As Boolean
            Get
                Return xMinim
            End Get
            Set(ByVal Value As Boolean)
                xMinim = Value
                Invalidate()
            End Set
        End Property
        Private Sub MinimizeForm()
            Me.ParentForm.FindForm.WindowState = FormWindowState.Minimized
        End Sub
        Private Sub CloseForm()
            ' When ExitOnClose is set the whole process ends with exit code 0, otherwise only the
            ' parent form closes.
            If ExitOnClose Then Environment.Exit(0) Else Me.ParentForm.FindForm.Close()
        End Sub
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim Bit As New Bitmap(Width, Height)
            Dim G As Graphics = Graphics.FromImage(Bit)

            ' The minimize button is added or removed on every paint, so a change to ShowMinimize
            ' takes effect on the next repaint.
            If xMinim Then
                Controls.Add(minimBtn)
            Else
                Controls.Remove(minimBtn)
            End If

            With minimBtn
                ' Both buttons are anchored from the right edge. With a width of 400, minimize
                ' sits at x = 319 and close at x = 348.
                .Location = New Point(Width - 81, 0)
            End With

            With closeBtn
                .Location = New Point(Width - 52, 0)
            End With

            G.SmoothingMode = SmoothingMode.HighSpeed

            Dim Rect As New Rectangle(0, 0, Width - 1, Height - 1)
            ' Clearing to the form's TransparencyKey leaves the pixels outside the rounded outline
            ' in that colour.
            Dim Color As Color = ParentForm.TransparencyKey
            Dim R As New RoundedOutline
            Dim HatchBrush As HatchBrush
            Dim LinearGradientBrush As LinearGradientBrush

            MyBase.OnPaint(e)
            G.Clear(Color)

            '########################################
            '###################### Background #####
            '########################################

            G.FillPath(New SolidBrush(Color.FromArgb(20, 20, 20)), R.GetRoundedPath(Rect, 2))

            '########################################
            '###################### Gradient #######
            '########################################

            HatchBrush = New HatchBrush(HatchStyle.DarkUpwardDiagonal, Color.FromArgb(100, 31, 31, 31), Color.FromArgb(100, 36, 36, 36))
            ' The header band runs from y = 2 to y = 27 and fades from lighter to darker top to
            ' bottom; the hatch drawn next lays a diagonal texture over it.
            LinearGradientBrush = New LinearGradientBrush(New Rectangle(0, 2, Width - 1, 25), Color.FromArgb(40, 40, 40), Color.FromArgb(29, 29, 29), 90.0F)

            G.FillPath(LinearGradientBrush, R.GetRoundedPath(New Rectangle(0, 2, Width - 1, 25), 2))
            G.FillPath(HatchBrush, R.GetRoundedPath(New Rectangle(0, 2, Width - 1, 25), 2))

            '#########################################################
            '###################### Glow ############################
            '#########################################################

            LinearGradientBrush = New LinearGradientBrush(LinearGradientBrush.Rectangle, Color.FromArgb(15, Color.White), Color.FromArgb(0, Color.White), 90.0F)

            G.FillRectangle(LinearGradientBrush, New Rectangle(1, 1, Width - 1, 13))

            '#########################################################
            '###################### Borders #######################
            '#########################################################

            G.DrawLine(New Pen(Color.FromArgb(75, Color.White)), 1, 1, Width - 1, 1)
            ' The dark line at y = 26 separates the header from the body, whose inner border
            ' starts at y = 27.
            G.DrawLine(New Pen(Color.FromArgb(18, 18, 18)), 1, 26, Width - 1, 26)
            G.DrawRectangle(New Pen(Color.FromArgb(37, 37, 37)), New Rectangle(1, 27, Width - 3, Height - 29))
            G.DrawPath(Pens.Black, R.GetRoundedPath(Rect, 2))
            ' The black copy is drawn one pixel above the white copy that follows, which gives the
            ' title a shadow.
            G.DrawString(Text, Font, Brushes.Black, New Rectangle(8, 8, Width - 1, 10), New StringFormat With {
                         .LineAlignment = StringAlignment.Center,
                         .Alignment = StringAlignment.Near})
            G.DrawString(Text, Font, Brushes.White, New Rectangle(8, 9, Width - 1, 11), New StringFormat With {
                         .LineAlignment = StringAlignment.Center,
                         .Alignment = StringAlignment.Near})

            ' The finished bitmap is copied to the screen in a single draw.
            Using Copy As Image = Bit.Clone()
                e.Graphics.DrawImage(Copy, 0, 0)
            End Using

            '#########################################################
            '###################### Dispose #########################
            '#########################################################

            G.Dispose()
            Bit.Dispose()

        End Sub

        '#########################################################
        '###################### Events ##########################
        '#########################################################
        Private Sub xMinimize() Handles minimBtn.Click
            MinimizeForm()
        End Sub
        Private Sub xClose() Handles closeBtn.Click
            CloseForm()
        End Sub

        '###############################################################
        '###################### String Decoding ########################
        '###############################################################

        Public Shared Function DecodeBase64Ascii(ByVal base64Text As String) As String

            ' The decoded bytes are read as ASCII. Input that is not valid Base64 makes
            ' Convert.FromBase64String throw a FormatException.
            Return System.Text.Encoding.ASCII.GetString(Convert.FromBase64String(base64Text))

        End Function

    End Class

End Namespace
