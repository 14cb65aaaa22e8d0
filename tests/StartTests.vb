Imports System.Diagnostics

Public Class StartTests

    <Fact>
    Public Sub TheProgramOpensItsWindowOnTheMainPageWithItsLabelsDrawn()
        Dim exe As String = GetType(Namespace_1.MainForm).Assembly.Location
        Using program As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            Try
                ' Mono makes an X window for each control, named after its text; a page gets one
                ' when it is first shown.
                Assert.NotEmpty(WaitForWindows(MainText("")))
                Assert.NotEmpty(WaitForWindows("^Main$"))
                ' The label's text must be drawn, not only set: its inside holds dark pixels.
                Pump(1500)
                Dim label As String = WaitForWindows(MainText("Label1"))(0)
                Using picture As Bitmap = ScreenShot(WindowArea(label))
                    Dim dark As Integer = 0
                    For x As Integer = 3 To picture.Width - 4
                        For y As Integer = 3 To picture.Height - 4
                            If picture.GetPixel(x, y).GetBrightness() < 0.5 Then dark += 1
                        Next
                    Next
                    Assert.True(dark > 20, "the label's text is not drawn")
                End Using
            Finally
                program.Kill()
            End Try
        End Using
    End Sub

End Class
