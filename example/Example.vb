''' <summary>
''' One short example of the library's controls: a heading, a separator, a circular indicator
''' showing its maximum, and a flat bar.
''' </summary>
Module Example

    Sub Main()
        Dim window As New Form With {.Text = "Controls", .BackColor = Color.White, .ClientSize = New Size(320, 170)}
        window.Controls.Add(New Namespace_1.HeadingLabel With {.Text = "Heading", .Location = New Point(12, 12), .Width = 296})
        window.Controls.Add(New Namespace_1.Separator With {.Location = New Point(12, 50), .Width = 296})
        window.Controls.Add(New Namespace_1.CircularIndicator With {.Location = New Point(12, 66), .Size = New Size(90, 90), .DisplayMaximum = True, .Value = 65})
        window.Controls.Add(New Namespace_1.FlatBar With {.Location = New Point(120, 104), .Size = New Size(188, 14), .Value = 40})
        Application.Run(window)
    End Sub

End Module
