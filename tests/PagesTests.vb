Imports Namespace_1

Public Class PagesTests

    Private Shared Function Resource(ByVal name As String) As Bitmap
        ' The bitmap is loaded from the program assembly's "Resources" set; the tests compare only
        ' its size with the picture box's image.
        Return DirectCast(New Resources.ResourceManager("Resources", GetType(MainForm).Assembly).GetObject(name), Bitmap)
    End Function

    Private Shared Function ShowPage(ByVal index As Integer) As MainForm
        Dim main As MainForm = ShowMain()
        ' The page is picked by setting SelectedIndex directly, and the pump lets it be shown
        ' before any button is looked up.
        Find(Of TabControl)(main, "StrafeTabControl1").SelectedIndex = index
        Pump()
        Return main
    End Function

    Private Shared Function Press(ByVal main As Form, ByVal button As String, Optional ByVal file As String = Nothing) As User
        ' The button is clicked at (20, 10) inside it, while User answers the dialogs; with no
        ' file given, the file dialog is cancelled.
        Return New User(Sub() ClickAt(Find(Of Control)(main, button), New Point(20, 10)), file)
    End Function

    ''' <summary>
    ''' The user saw exactly this one message. Compared here, so that a failure does not print
    ''' the program's hidden strings.
    ''' </summary>
    Private Shared Sub Shows(ByVal seen As User, ByVal message As String)
        Assert.True(seen.Messages.Count = 1 AndAlso seen.Messages(0) = message, "another message, or none, was shown")
    End Sub

    Private Shared Function LogFile(ByVal ParamArray lines As String()) As String
        ' A GUID name keeps each log apart from others, and each argument becomes one line of the
        ' file.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".txt")
        IO.File.WriteAllLines(path, lines)
        Return path
    End Function

    <Fact>
    Public Sub DiscordAndTeamspeakShowTheirMessages()
        Using main As MainForm = ShowPage(0)
            ' The expected texts come from MainForm's own functions, so the strings never appear
            ' in the test.
            Shows(Press(main, "InfluenceButton1"), MainForm.DiscordInvite())
            Shows(Press(main, "InfluenceButton3"), MainForm.TeamspeakAddress())
        End Using
    End Sub

    <Fact>
    Public Sub EachCreditButtonShowsItsMessage()
        Using main As MainForm = ShowPage(3)
            Shows(Press(main, "InfluenceButton6"), MainForm.GarritroDiscord())
            Shows(Press(main, "InfluenceButton7"), MainForm.SeltetraDiscord())
            Shows(Press(main, "InfluenceButton8"), MainForm.PritavikDiscord())
            Shows(Press(main, "InfluenceButton9"), MainForm.TalsatiaDiscord())
        End Using
    End Sub

    <Fact>
    Public Sub TheJavawScanNamesTheFirstSignatureInTheCodesOrder()
        Using main As MainForm = ShowPage(1)
            Dim picture As PictureBox = Find(Of PictureBox)(main, "PictureBox5")
            ' The file holds a late signature before an earlier one; the code's order decides.
            Dim seen As User = Press(main, "InfluenceButton4", LogFile(MainForm.Function_String_197(), "JNativesHook"))
            ' The file dialog the scan opened must carry the scan's own title and filter.
            Assert.True(seen.DialogTitle = MainForm.JavawDialogTitle() AndAlso seen.DialogFilter = MainForm.JavawDialogFilter(), "another dialog")
            Shows(seen, MainForm.Function_String_123())
            ' Alerts holds the message box's alert type, which is "Error" when a signature is
            ' found.
            Assert.Equal({"Error"}, seen.Alerts)
            ' A detection switches the picture to the okay2 resource, checked by its size.
            Assert.Equal(Resource("okay2").Size, picture.Image.Size)

            ' The signature sits inside a line, between other text, and is still found: the match
            ' is not against whole lines.
            seen = Press(main, "InfluenceButton4", LogFile("x " & MainForm.Function_String_88() & " y"))
            Shows(seen, MainForm.Function_String_89())
        End Using
    End Sub

    <Fact>
    Public Sub TheJavawScanWithoutASignatureGivesTheAllClearAndCancellingChangesNothing()
        Using main As MainForm = ShowPage(1)
            Dim picture As PictureBox = Find(Of PictureBox)(main, "PictureBox5")
            Dim before As Image = picture.Image
            ' With no file, Cancel is clicked: no message appears and the very same image object
            ' stays.
            Assert.Empty(Press(main, "InfluenceButton4").Messages)
            Assert.Same(before, picture.Image)

            Dim seen As User = Press(main, "InfluenceButton4", LogFile("a clean log", "nothing to see"))
            Shows(seen, MainForm.JavawCleanMessage())
            Assert.Equal({"Default"}, seen.Alerts)
            Assert.Equal(Resource("okay3").Size, picture.Image.Size)
        End Using
    End Sub

    <Fact>
    Public Sub TheExplorerScanFindsItsBypassSignaturesInOrderOrGivesTheAllClear()
        Using main As MainForm = ShowPage(2)
            Dim picture As PictureBox = Find(Of PictureBox)(main, "PictureBox8")
            ' The file holds two signatures, and the message names the one the scan checks first.
            Dim seen As User = Press(main, "InfluenceButton5", LogFile(MainForm.Function_String_206(), MainForm.Function_String_202()))
            Assert.True(seen.DialogTitle = MainForm.ExplorerDialogTitle() AndAlso seen.DialogFilter = MainForm.ExplorerDialogFilter(), "another dialog")
            Shows(seen, MainForm.Function_String_203())
            Assert.Equal({"Error"}, seen.Alerts)
            Assert.Equal(Resource("okay2").Size, picture.Image.Size)

            ' A log with no signature gives the all-clear and switches the picture to okay3.
            seen = Press(main, "InfluenceButton5", LogFile("a clean log"))
            Shows(seen, MainForm.ExplorerCleanMessage())
            Assert.Equal(Resource("okay3").Size, picture.Image.Size)
        End Using
    End Sub

End Class
