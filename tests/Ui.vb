Imports System.Diagnostics
Imports System.Threading
Imports System.Threading.Tasks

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
    ''' A picture of the part of the screen that the control covers.
    ''' </summary>
    Function Snapshot(ByVal target As Control) As Bitmap
        Pump()
        Dim file As String = IO.Path.GetTempFileName() & ".png"
        Dim area As Rectangle = target.RectangleToScreen(target.ClientRectangle)
        Run("import", String.Format("-window root -crop {0}x{1}+{2}+{3} {4}", area.Width, area.Height, area.X, area.Y, file))
        Using loaded As New Bitmap(file)
            Return New Bitmap(loaded)
        End Using
    End Function

    Function Find(Of T As Control)(ByVal owner As Control, ByVal name As String) As T
        Return DirectCast(owner.Controls.Find(name, True)(0), T)
    End Function

    Function ShowMain() As Namespace_1.Class_8_Form
        Dim main As New Namespace_1.Class_8_Form()
        main.Show()
        Pump(600)
        Return main
    End Function

End Module
