Imports System.Diagnostics
Imports System.Threading
Imports System.Threading.Tasks
Imports System.Linq

''' <summary>
''' Drives the program's windows under Mono on the test display as a user would: the mouse and
''' keys go through xdotool, and pictures of the screen come from ImageMagick's import.
''' </summary>
Module Ui

    Sub Pump(Optional ByVal milliseconds As Integer = 300)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Date.Now < until
    End Sub

    Function Run(ByVal program As String, ByVal arguments As String) As String
        Dim info As New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p As Process = Process.Start(info)
            Dim output As Task(Of String) = p.StandardOutput.ReadToEndAsync()
            If Not p.WaitForExit(30000) Then p.Kill()
            Return output.Result
        End Using
    End Function

    ''' <summary>
    ''' Clicks a point given in the control's own coordinates, then lets the form handle it.
    ''' </summary>
    Sub ClickAt(ByVal target As Control, ByVal where As Point)
        Dim screen As Point = target.PointToScreen(where)
        Run("xdotool", String.Format("mousemove {0} {1} click 1", screen.X, screen.Y))
        Pump()
    End Sub

    Sub MoveTo(ByVal target As Control, ByVal where As Point)
        Dim screen As Point = target.PointToScreen(where)
        Run("xdotool", String.Format("mousemove {0} {1}", screen.X, screen.Y))
        Pump()
    End Sub

    ''' <summary>
    ''' The X windows whose name matches the pattern, waiting up to the given seconds for one.
    ''' </summary>
    Function WaitForWindows(ByVal pattern As String, Optional ByVal seconds As Integer = 20) As String()
        Dim until As Date = Date.Now.AddSeconds(seconds)
        Do
            Dim found As String() = Run("xdotool", "search --name """ & pattern & """").Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            If found.Length > 0 OrElse Date.Now > until Then Return found
            Pump(200)
        Loop
    End Function

    ''' <summary>
    ''' Where a shown X window lies on the screen, as xwininfo tells; empty when it is not shown.
    ''' </summary>
    Function WindowArea(ByVal window As String) As Rectangle
        Dim place As New Dictionary(Of String, String)
        For Each line As String In Run("xwininfo", "-id " & window).Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            Dim parts As String() = line.Split(":"c)
            If parts.Length = 2 Then place(parts(0).Trim()) = parts(1).Trim()
        Next
        If Not place.ContainsKey("Map State") OrElse place("Map State") <> "IsViewable" Then Return Rectangle.Empty
        Return New Rectangle(CInt(place("Absolute upper-left X")), CInt(place("Absolute upper-left Y")), CInt(place("Width")), CInt(place("Height")))
    End Function

    ''' <summary>
    ''' A picture of a part of the screen.
    ''' </summary>
    Function ScreenShot(ByVal area As Rectangle) As Bitmap
        Dim file As String = IO.Path.GetTempFileName() & ".png"
        Run("import", String.Format("-window root -crop {0}x{1}+{2}+{3} {4}", area.Width, area.Height, area.X, area.Y, file))
        Using loaded As New Bitmap(file)
            Return New Bitmap(loaded)
        End Using
    End Function

    ''' <summary>
    ''' A picture of the part of the screen that the control covers.
    ''' </summary>
    Function Snapshot(ByVal target As Control) As Bitmap
        Pump()
        Return ScreenShot(target.RectangleToScreen(target.ClientRectangle))
    End Function

    ''' <summary>
    ''' How many megabytes the process grows by while the control repaints itself the given number
    ''' of times.
    ''' </summary>
    Function GrowthOfRepaints(ByVal target As Control, ByVal times As Integer) As Long
        Dim before As Long = Process.GetCurrentProcess().WorkingSet64
        For i As Integer = 1 To times
            target.Refresh()
        Next
        Return (Process.GetCurrentProcess().WorkingSet64 - before) \ (1024 * 1024)
    End Function

    Function Find(Of T As Control)(ByVal owner As Control, ByVal name As String) As T
        Return DirectCast(owner.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' The text of a control on the main form as the designer sets it, as a window name to
    ''' search for.
    ''' </summary>
    Function MainText(ByVal name As String) As String
        Using main As New Namespace_1.MainForm()
            Dim control As Control = If(name = "", main, main.Controls.Find(name, True)(0))
            Return "^" & Text.RegularExpressions.Regex.Escape(control.Text) & "$"
        End Using
    End Function

    Function ShowMain() As Namespace_1.MainForm
        Dim main As New Namespace_1.MainForm()
        main.Show()
        Pump(600)
        Return main
    End Function

End Module

''' <summary>
''' Answers the dialogs that an action opens, as a user would, and notes what they showed: a file
''' dialog gets the given file typed into its file-name box (or its Cancel button when there is
''' none), and each message box is read and closed with its OK button.
''' </summary>
Class User
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Alerts As New List(Of String)
    Public DialogTitle, DialogFilter As String
    Private ReadOnly answered As New HashSet(Of Form)
    Private ReadOnly file As String

    Sub New(ByVal action As Action, Optional ByVal file As String = Nothing)
        Me.file = file
        Using watcher As New System.Windows.Forms.Timer With {.Interval = 400}
            AddHandler watcher.Tick, AddressOf Answer
            watcher.Start()
            action()
            Pump(800)
        End Using
    End Sub

    Private Shared Function Field(ByVal owner As Object, ByVal name As String) As Object
        Dim type As Type = owner.GetType()
        Do While type.GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) Is Nothing
            type = type.BaseType
        Loop
        Return type.GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(owner)
    End Function

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If answered.Contains(open) OrElse Not open.Visible Then Continue For
            Select Case open.GetType().Name
                Case "MessageBoxForm"
                    answered.Add(open)
                    Messages.Add(CStr(Field(open, "msgbox_text")))
                    Alerts.Add(Field(open, "alert_type").ToString())
                    ClickAt(DirectCast(Field(open, "buttons"), Button())(0), New Point(10, 10))
                Case "DialogForm"
                    answered.Add(open)
                    Dim dialog As FileDialog = DirectCast(Field(open, "owner"), FileDialog)
                    DialogTitle = dialog.Title
                    DialogFilter = dialog.Filter
                    If file Is Nothing Then
                        ClickAt(DirectCast(Field(dialog, "cancelButton"), Button), New Point(10, 10))
                    Else
                        ClickAt(DirectCast(Field(dialog, "fileNameComboBox"), ComboBox), New Point(20, 10))
                        Run("xdotool", "type --delay 5 """ & file & """")
                        Run("xdotool", "key Return")
                    End If
            End Select
        Next
    End Sub
End Class
