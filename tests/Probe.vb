''' <summary>
''' Started by FrameTests in a process of its own: a framed window beside a second window that
''' keeps the message loop going, so closing the framed one ends the process only through
''' Environment.Exit. The argument sets the frame's ExitOnClose.
''' </summary>
Module Probe

    Sub Main(ByVal args As String())
        Dim keeper As New Form With {.Text = "keeper", .StartPosition = FormStartPosition.Manual, .Location = New Point(700, 500)}
        Dim framed As New Form With {.Text = "probe", .Size = New Size(300, 200)}
        framed.Controls.Add(New Namespace_1.InfluenceTheme With {.Dock = DockStyle.Fill, .Text = "probe", .ExitOnClose = Boolean.Parse(args(0))})
        AddHandler keeper.Shown, Sub() framed.Show()
        Application.Run(keeper)
    End Sub

End Module
