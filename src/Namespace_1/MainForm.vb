Imports System.Text
Imports System.Drawing
Imports System.IO

Namespace Namespace_1
Partial Public Class MainForm
    ''' <summary>
    ''' Passes the decoded text straight to MsgBox, so it appears as plain text in an OK-only box
    ''' titled with the application name. Nothing is opened or launched from this button.
    ''' </summary>
    Private Sub InfluenceButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfluenceButton1.Click
        ' DiscordInvite runs again on each click. If decoding throws, the exception leaves this
        ' handler before any box is shown.
        MsgBox(DiscordInvite)
    End Sub

    ''' <summary>
    ''' Unlike buttons 1 and 3, this handler acts on the decoded text instead of showing it to the
    ''' user.
    ''' </summary>
    Private Sub InfluenceButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfluenceButton2.Click
        ' Process.Start(String) starts whatever the string names. The returned Process is
        ' discarded, so nothing waits for it or checks that anything opened.
        System.Diagnostics.Process.Start(SiteAddress)
    End Sub

    ''' <summary>
    ''' Same pattern as button 1: TeamspeakAddress is decoded and displayed in a plain message box,
    ''' not opened.
    ''' </summary>
    Private Sub InfluenceButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfluenceButton3.Click
        MsgBox(TeamspeakAddress)
    End Sub

    ''' <summary>
    ''' Scans one text file chosen by staff for the client signatures below. Only the first matching
    ''' signature is reported, and PictureBox5 shows okay2 on a match or okay3 when nothing matches.
    ''' </summary>
    Private Sub InfluenceButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfluenceButton4.Click
        ' A new dialog is built on every click, so its filter and title come from
        ' JavawDialogFilter and JavawDialogTitle each time.
        Dim logsDialog As New OpenFileDialog
        ' Both properties are set before ShowDialog because the dialog reads them only when it
        ' opens. Filter also decides which files the dialog lists by default.
        logsDialog.Filter = JavawDialogFilter
        ' JavawDialogTitle replaces the default caption of the open dialog, so staff can tell this
        ' scan's dialog from others only by this text.
        logsDialog.Title = JavawDialogTitle

        ' Cancel or close skips the whole scan, so PictureBox5 keeps whatever it showed before.
        ' That is okay1 from the designer, or the result of an earlier scan.
        If logsDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' StreamReader with a path detects the encoding from a byte order mark and otherwise
            ' reads UTF-8. Bytes that are not valid UTF-8 become replacement characters, but plain
            ' ASCII signatures still match. A missing, locked or unreadable file throws here, and
            ' the exception leaves this handler.
            Dim reader As New StreamReader(logsDialog.FileName)
            ' Declared here and filled on the next line. It holds the whole file for every
            ' Contains test below.
            Dim logText As String
            ' The whole file goes into one string. A signature can therefore match across line
            ' breaks, and a very large dump needs that much memory at once.
            logText = reader.ReadToEnd
            ' Closing before any test releases the file before the message boxes below wait for
            ' staff, so the log can be moved or reopened while a result is on screen.
            reader.Close()

            ' String.Contains compares ordinally and is case-sensitive, so a signature must match
            ' the file byte for byte in case and punctuation. The chain stops at the first hit. If
            ' a file holds several signatures, only the earliest one in this order is named, so
            ' moving a branch changes which message staff see.
            If logText.Contains(Function_String_88) = True Then
                ' okay2 marks a detection and is set before the message box. The picture is
                ' therefore already changed while the dialog is open.
                PictureBox5.Image = My.Resources.okay2
                ' MsgBox blocks until staff dismiss it. Nothing follows the If chain, so the
                ' handler ends right after this box, and every later branch keeps the same order
                ' of picture first, then message.
                MsgBox(Function_String_89, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_90) = True Then
                ' Tested only when Function_String_88 did not match, so a file containing both
                ' signatures is reported with Function_String_89, not with this message.
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_91, MsgBoxStyle.Critical)


            ElseIf logText.Contains("net/kohi/tcpnodelaymod/D") = True Then
                ' Editing this literal needs no Base64 step, unlike the encoded signatures. The
                ' slash-separated form matches only that exact spelling, so for example
                ' net.kohi.tcpnodelaymod.D written with dots is not found.
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_92, MsgBoxStyle.Critical)

            ElseIf logText.Contains("me/aristhena/client/AVIX") = True Then
                ' The literal 'me/aristhena/client/AVIX' must appear exactly, case included, so
                ' 'me/aristhena/client/avix' does not count.
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_93, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_94) = True Then
                ' Function_String_94 and Function_String_95 are this branch's signature and
                ' message. Every encoded branch down to Function_String_198 pairs signature N with
                ' message N+1.
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_95, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_96) = True Then
                ' Contains finds a signature anywhere, even inside a longer word or path, so a
                ' short signature matches more text than a long one. Placed earlier, it takes
                ' files that a later, more specific branch would otherwise report.
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_97, MsgBoxStyle.Critical)

            ElseIf logText.Contains("children/Gui") = True Then
                ' 'children/Gui' is a fragment, so any longer text containing it, such as
                ' 'my/children/GuiScreen', matches too. Function_String_98 supplies the message.
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_98, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_99) = True Then
                ' Function_String_99 pairs with Function_String_100. Like every encoded signature,
                ' it is decoded again on each scan that reaches this test.
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_100, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_101) = True Then
                ' ElseIf conditions are evaluated only until one is True. A hit at the k-th
                ' encoded branch therefore decodes at most k signatures and one message, while a
                ' file with no match decodes every signature plus JavawCleanMessage.
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_102, MsgBoxStyle.Critical)


            ElseIf logText.Contains(Function_String_103) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_104, MsgBoxStyle.Critical)


            ElseIf logText.Contains(Function_String_105) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_106, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_107) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_108, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_109) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_110, MsgBoxStyle.Critical)

            ElseIf logText.Contains("gorilla/gui/GuiContainer") = True Then
                ' Only the literal 'gorilla/gui/GuiContainer' is tested here, and
                ' Function_String_111 carries its message. No encoded signature exists for this
                ' branch.
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_111, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_112) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_113, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_114) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_115, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_116) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_117, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_118) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_119, MsgBoxStyle.Critical)

            ElseIf logText.Contains("10/10/40") = True Then
                ' '10/10/40' is matched as raw text, so it is also found inside longer runs:
                ' '110/10/400' contains it starting at its second character.
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_120, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_121) = True Then
                ' Function_String_121 is tested only after the literal above fails, so a file
                ' containing both is reported with Function_String_120.
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_122, MsgBoxStyle.Critical)

            ElseIf logText.Contains("JNativesHook") = True Then
                PictureBox5.Image = My.Resources.okay2
                ' Case-sensitive as well: 'JNativesHook' matches, while 'jnativeshook' or
                ' 'JNATIVESHOOK' does not. InfluenceButton5_Click keeps its own signature list and
                ' does not reuse this one.
                MsgBox(Function_String_123, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_124) = True Then
                PictureBox5.Image = My.Resources.okay2
                ' Function_String_124 is the signature and Function_String_125 the message for
                ' this branch.
                MsgBox(Function_String_125, MsgBoxStyle.Critical)

            ElseIf logText.Contains("me/stoud/merge/HWIDUtils") = True Then
                PictureBox5.Image = My.Resources.okay2
                ' Staff cannot tell from the message alone whether this branch or the second
                ' branch fired, because both show the same text.
                MsgBox(Function_String_126, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_127) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_128, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_129) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_130, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_131) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_132, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_133) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_134, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_135) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_136, MsgBoxStyle.Critical)

            ElseIf logText.Contains("partyman") = True Then
                PictureBox5.Image = My.Resources.okay2
                ' 'partyman' is all lower case, so a file that spells it with any capital letter
                ' does not match here. Its message is Function_String_137.
                MsgBox(Function_String_137, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_138) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_139, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_140) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_141, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_142) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_143, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_144) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_145, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_146) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_147, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_148) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_149, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_150) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_151, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_152) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_153, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_154) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_155, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_156) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_157, MsgBoxStyle.Critical)

            ElseIf logText.Contains("getYawChange") = True Then
                PictureBox5.Image = My.Resources.okay2
                ' 'getYawChange' counts wherever it occurs, including inside longer identifiers
                ' such as 'getYawChangeRate'. The next branch shows the same message text for its
                ' own signature.
                MsgBox(Function_String_158, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_159) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_160, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_161) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_162, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_163) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_164, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_165) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_166, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_167) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_168, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_169) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_170, MsgBoxStyle.Critical)

            ElseIf logText.Contains("me/veylkar/pepe/modes/ModeSprint") = True Then
                PictureBox5.Image = My.Resources.okay2
                ' A full-path literal: the file must contain 'me/veylkar/pepe/modes/ModeSprint'
                ' exactly, so other names under the same path do not trigger this branch.
                ' Function_String_171 is its message.
                MsgBox(Function_String_171, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_172) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_173, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_174) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_175, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_176) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_177, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_178) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_179, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_180) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_181, MsgBoxStyle.Critical)

            ElseIf logText.Contains("rebellion/tcpnod") = True Then
                PictureBox5.Image = My.Resources.okay2
                ' 'rebellion/tcpnod' is a prefix fragment, so it also matches longer names that
                ' begin with it, such as 'rebellion/tcpnodelay'.
                MsgBox(Function_String_182, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_183) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_184, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_185) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_186, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_187) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_188, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_189) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_190, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_191) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_192, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_193) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_194, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_195) = True Then
                PictureBox5.Image = My.Resources.okay2
                MsgBox(Function_String_196, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_197) = True Then
                PictureBox5.Image = My.Resources.okay2
                ' Last signature in the chain, reached only when every earlier test found nothing.
                ' A new signature added after this branch would be tried last and would lose to
                ' any earlier match.
                MsgBox(Function_String_198, MsgBoxStyle.Critical)

            Else
                ' okay3 is the no-match picture, and the message box uses the default style
                ' instead of Critical.
                PictureBox5.Image = My.Resources.okay3
                ' Replaces any okay2 left by an earlier scan on this button, so PictureBox5 shows
                ' the result of the most recent scan that got past the dialog.
                MsgBox(JavawCleanMessage)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same scan pattern as InfluenceButton4_Click, but with three signatures and its own picture
    ''' box. A result here never changes PictureBox5, and a result there never changes PictureBox8.
    ''' </summary>
    Private Sub InfluenceButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfluenceButton5.Click
        ' A separate dialog from the one in InfluenceButton4_Click. Its filter and title come from
        ' ExplorerDialogFilter and ExplorerDialogTitle, so this scan's dialog can change without
        ' touching the first scan.
        Dim logsDialog As New OpenFileDialog
        logsDialog.Filter = ExplorerDialogFilter
        logsDialog.Title = ExplorerDialogTitle

        ' Cancel skips everything below and leaves PictureBox8 as it was, either its designer
        ' image or an earlier result.
        If logsDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The same encoding and read-failure rules apply as in InfluenceButton4_Click.
            Dim reader As New StreamReader(logsDialog.FileName)
            Dim logText As String
            ' The whole file is read at once, as in the first scan, so these signatures may also
            ' match across line breaks.
            logText = reader.ReadToEnd
            ' Closed before any message box, so the file is free while staff read the result.
            reader.Close()

            ' Checked in this order, and the first match wins. A file holding two of these
            ' signatures reports only the earlier one.
            If logText.Contains(Function_String_202) = True Then
                ' okay2 on PictureBox8 means one of this scan's three signatures was found, and it
                ' is set before the blocking message box.
                PictureBox8.Image = My.Resources.okay2
                MsgBox(Function_String_203, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_204) = True Then
                PictureBox8.Image = My.Resources.okay2
                MsgBox(Function_String_205, MsgBoxStyle.Critical)

            ElseIf logText.Contains(Function_String_206) = True Then
                PictureBox8.Image = My.Resources.okay2
                MsgBox(Function_String_207, MsgBoxStyle.Critical)
            Else
                ' okay3 with a plain message box means none of the three signatures was found.
                PictureBox8.Image = My.Resources.okay3
                ' Replaces any okay2 left on PictureBox8 by an earlier scan of this button.
                MsgBox(ExplorerCleanMessage)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The four credit buttons only show text, each from the function named after its caption.
    ''' </summary>
    Private Sub InfluenceButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfluenceButton7.Click
        ' Button 7's handler is listed before button 6's. Each handler is tied to its button by
        ' its Handles clause, so the order in the source has no effect.
        MsgBox(SeltetraDiscord)
    End Sub

    Private Sub InfluenceButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfluenceButton6.Click
        ' Shows GarritroDiscord's decoded text in a plain OK-only box.
        MsgBox(GarritroDiscord)
    End Sub

    Private Sub InfluenceButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfluenceButton8.Click
        ' Shows PritavikDiscord's decoded text in a plain OK-only box.
        MsgBox(PritavikDiscord)
    End Sub

    Private Sub InfluenceButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfluenceButton9.Click
        ' Shows TalsatiaDiscord's decoded text in a plain OK-only box.
        MsgBox(TalsatiaDiscord)
    End Sub

#Region " FromBase64 "

    ''' <summary>
    ''' Turns Base64 text back into a string, byte for byte, through ASCII.
    ''' </summary>
    Public Shared Function DecodeBase64Ascii(ByVal value As String) As String
        ' Throws FormatException when the input is not valid Base64, such as a length that is not
        ' a multiple of four or an illegal character. Throws ArgumentNullException for Nothing.
        Dim Base64EncodedBytes As Byte() = System.Convert.FromBase64String(value)
        ' ASCII decoding maps every byte above 0x7F to "?". For example, the UTF-8 bytes C3 A9
        ' come back as "??", so only 7-bit text survives this step.
        Return System.Text.Encoding.ASCII.GetString(Base64EncodedBytes)
    End Function


#Region "  Url  "

    ''' <summary>
    ''' Every function in these regions hands one fixed literal to
    ''' DecodeBase64Ascii and returns its result. Nothing is cached, so each call
    ''' repeats the work.
    ''' </summary>
    Public Shared Function DiscordInvite() As String
        ' Four Base64 characters carry three bytes, with one byte less for each trailing '=' pad.
        ' For example, 'QUJD' gives the bytes 41 42 43, which ASCII reads as 'ABC'.
        Return DecodeBase64Ascii("aHR0cHM6Ly9kaXNjb3JkLmdnL1RYOTk5Ylk=")
    End Function

    ''' <summary>
    ''' The result is passed to Process.Start in InfluenceButton2_Click, which hands it to the
    ''' Windows shell. If it cannot be opened, the exception leaves that handler.
    ''' </summary>
    Public Shared Function SiteAddress() As String
        ' Changing the target means encoding the new text as Base64 and replacing this literal.
        ' Any character outside 7-bit ASCII would reach Process.Start as '?'.
        Return DecodeBase64Ascii("aHR0cDovL3d3dy5nLWNvbW11bml0eS5mci9mb3J1bXMvZy1jb21tdW5pdHkvaW5kZXgucGhw")
    End Function

    Public Shared Function TeamspeakAddress() As String
        ' InfluenceButton3_Click only displays this text, so its format matters only to the person
        ' reading it.
        Return DecodeBase64Ascii("dHMuZy1jb21tdW5pdHkuY29tOjkxMDA=")
    End Function

    Public Shared Function JavawDialogFilter() As String
        ' Used as OpenFileDialog.Filter. The value must follow the "description|pattern" pair
        ' format, or setting the filter throws ArgumentException.
        Return DecodeBase64Ascii("TG9ncyBmaWxlfCoudHh0")
    End Function

    ''' <summary>
    ''' Supplies the caption of the open dialog in InfluenceButton4_Click and is decoded again each
    ''' time that dialog is built.
    ''' </summary>
    Public Shared Function JavawDialogTitle() As String
        ' ExplorerDialogTitle has the same argument, so both scan dialogs show the same caption
        ' until one of them is edited.
        Return DecodeBase64Ascii("U2VsZWN0IGxvZ3MgZmlsZQ==")
    End Function


#End Region

#Region "  Cheat minecraft File  "

    ''' <summary>
    ''' From here on, functions mostly come in pairs: a signature searched for in
    ''' InfluenceButton4_Click, then the message shown when that signature matches.
    ''' </summary>
    Public Shared Function Function_String_88() As String
        ' First test in the chain, so whenever this signature is present it is the one reported,
        ' whatever else the file holds.
        Return DecodeBase64Ascii("X25ldC5taW5lY3JhZnQuY2xpZW50LkJsb2NrQnJlYWthYmxl")
    End Function

    Public Shared Function Function_String_89() As String
        ' Message for Function_String_88, shown with the Critical icon after PictureBox5 switches
        ' to okay2.
        Return DecodeBase64Ascii("Q2hlYXQgRm91bmQgOiBJbmNvZ25pdG8=")
    End Function

    Public Shared Function Function_String_90() As String
        Return DecodeBase64Ascii("bWUvc3RvdWQvbWVyZ2UvVVJMVXRpbHM=")
    End Function

    Public Shared Function Function_String_91() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBNZXJnZQ==")
    End Function

    ''' <summary>
    ''' Message only. The signature for this branch is written as a literal in
    ''' InfluenceButton4_Click.
    ''' </summary>
    Public Shared Function Function_String_92() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBWZWEgdjE=")
    End Function

    Public Shared Function Function_String_93() As String
        ' Message for the 'me/aristhena/client/AVIX' literal branch. No encoded signature goes
        ' with it.
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBBVklY")
    End Function

    Public Shared Function Function_String_94() As String
        Return DecodeBase64Ascii("KDMyKTogdHJ1bXBjbGllbnRmdHdfYmFwZV9nZ2QyLmNsYXNzUEs=")
    End Function

    Public Shared Function Function_String_95() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBCYXBl")
    End Function

    Public Shared Function Function_String_96() As String
        Return DecodeBase64Ascii("Yl8uY2xhc3M=")
    End Function

    Public Shared Function Function_String_97() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBCaXRDbGllbnQ=")
    End Function

    Public Shared Function Function_String_98() As String
        ' Message for the 'children/Gui' literal branch.
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBDaGlsZHJlbg==")
    End Function

    Public Shared Function Function_String_99() As String
        Return DecodeBase64Ascii("aW8uY29uY2VhbC51aS5Db25jZWFsV2luZG93TGlzdGVuZXI=")
    End Function

    Public Shared Function Function_String_100() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBDb25jZWFs")
    End Function

    Public Shared Function Function_String_101() As String
        Return DecodeBase64Ascii("dXMvY3Vjay9jb3JlL21vZHVsZS9tb2R1bGVzL2NvbWJhdC8=")
    End Function

    Public Shared Function Function_String_102() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBDeWFuaWRl")
    End Function

    Public Shared Function Function_String_103() As String
        Return DecodeBase64Ascii("KDE0KTogQmxhdGFudA==")
    End Function

    Public Shared Function Function_String_104() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBEZW1vbiBjcmFja2Vk")
    End Function

    Public Shared Function Function_String_105() As String
        Return DecodeBase64Ascii("WktNOS4wLjI=")
    End Function

    Public Shared Function Function_String_106() As String
        Return DecodeBase64Ascii("T2JmdXNjYXRvciA6IFpLTS4wLjI=")
    End Function

    Public Shared Function Function_String_107() As String
        Return DecodeBase64Ascii("TXdTdlok")
    End Function

    Public Shared Function Function_String_108() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBPbGQgVmVyc2lvbiBEcmVr")
    End Function

    Public Shared Function Function_String_109() As String
        Return DecodeBase64Ascii("KDEpOiBRWHJNV15Q")
    End Function

    Public Shared Function Function_String_110() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBGdXNr")
    End Function

    Public Shared Function Function_String_111() As String
        ' Message for the 'gorilla/gui/GuiContainer' literal. This number sits between encoded
        ' pairs, so from Function_String_112 on, signatures take even numbers and messages odd
        ' ones.
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBHb3JpbGxh")
    End Function

    Public Shared Function Function_String_112() As String
        Return DecodeBase64Ascii("KDExKTogR3VjY2kuamF2YQ==")
    End Function

    Public Shared Function Function_String_113() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBHdWNjaQ==")
    End Function

    Public Shared Function Function_String_114() As String
        Return DecodeBase64Ascii("aGFyYW1iZS5wbmc=")
    End Function

    Public Shared Function Function_String_115() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBIYXJhbWJl")
    End Function

    Public Shared Function Function_String_116() As String
        Return DecodeBase64Ascii("KDMpIDNDZHFsVDUkdWlwcw==")
    End Function

    Public Shared Function Function_String_117() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBIaWxsYXJ5IHJvZGhhbSBjbGludG9u")
    End Function

    Public Shared Function Function_String_118() As String
        Return DecodeBase64Ascii("cjM0Y2g=")
    End Function

    Public Shared Function Function_String_119() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBLb3VwYWg=")
    End Function

    ''' <summary>
    ''' Message only, used by the branch whose literal signature sits just before
    ''' Function_String_121.
    ''' </summary>
    Public Shared Function Function_String_120() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBLdXJpdW0=")
    End Function

    Public Shared Function Function_String_121() As String
        ' Signature for the branch after the '10/10/40' literal. Its message is
        ' Function_String_122.
        Return DecodeBase64Ascii("NDEvNDEvNDEvOC80MQ==")
    End Function

    Public Shared Function Function_String_122() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBNYWdlbnRh")
    End Function

    ''' <summary>
    ''' Message only, shown for the literal signature checked just before Function_String_124.
    ''' </summary>
    Public Shared Function Function_String_123() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBBdXRvY2xpY2s=")
    End Function

    Public Shared Function Function_String_124() As String
        ' Signature tested just after the 'JNativesHook' literal. A file holding both is reported
        ' with Function_String_123.
        Return DecodeBase64Ascii("KDcpOiBwdy9jaW5xdWUvbW90aW9uYmx1ci9jb21tYW5kcy9DUmVzZXRU")
    End Function

    Public Shared Function Function_String_125() As String
        ' Takes the same argument as Function_String_117, so two different signatures lead to this
        ' text. Editing one function leaves the other as it is.
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBIaWxsYXJ5IHJvZGhhbSBjbGludG9u")
    End Function

    Public Shared Function Function_String_126() As String
        ' Same argument as Function_String_91. This pairs with a literal signature, while
        ' Function_String_91 pairs with Function_String_90.
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBNZXJnZQ==")
    End Function

    Public Shared Function Function_String_127() As String
        Return DecodeBase64Ascii("UGhhbnRvbWNsaWVudC5qYXZh")
    End Function

    Public Shared Function Function_String_128() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBQaGFudG9t")
    End Function

    Public Shared Function Function_String_129() As String
        Return DecodeBase64Ascii("bWllL2FyaXN0aGVuYS9HeXUkMi5jbGFzc1BL")
    End Function

    Public Shared Function Function_String_130() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBQbGFjZWJv")
    End Function

    Public Shared Function Function_String_131() As String
        Return DecodeBase64Ascii("bGVtb24vdGhlL3B2cGVy")
    End Function

    Public Shared Function Function_String_132() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBTaGFkb3c=")
    End Function

    Public Shared Function Function_String_133() As String
        Return DecodeBase64Ascii("OGVzZ2h5KQ==")
    End Function

    Public Shared Function Function_String_134() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBUcnlvbWU=")
    End Function

    Public Shared Function Function_String_135() As String
        Return DecodeBase64Ascii("Y29tL3N1bi9qbmEvei9hL2IvYQ==")
    End Function

    Public Shared Function Function_String_136() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBWYXBlIDIuMDYgY3JhY2s=")
    End Function

    Public Shared Function Function_String_137() As String
        ' Message for the 'partyman' literal branch.
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBWYXBlIDIuNDcgY3JhY2tlZA==")
    End Function

    Public Shared Function Function_String_138() As String
        Return DecodeBase64Ascii("dUxEO2QkMHU=")
    End Function

    Public Shared Function Function_String_139() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBWYXBlIDIuNDcgcHJlbWl1bQ==")
    End Function

    Public Shared Function Function_String_140() As String
        Return DecodeBase64Ascii("aGkuYTA=")
    End Function

    Public Shared Function Function_String_141() As String
        ' Same argument as Function_String_110, so two separate branches share this text.
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBGdXNr")
    End Function

    Public Shared Function Function_String_142() As String
        Return DecodeBase64Ascii("WGVyeGVz")
    End Function

    Public Shared Function Function_String_143() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBYZXJ4ZXM=")
    End Function

    Public Shared Function Function_String_144() As String
        Return DecodeBase64Ascii("QVNNIGJzcGtyc2NvcmU=")
    End Function

    Public Shared Function Function_String_145() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBadWl5IEJzcGtyc2NvcmU=")
    End Function

    Public Shared Function Function_String_146() As String
        Return DecodeBase64Ascii("QT8oMDAwMDAwMDE=")
    End Function

    Public Shared Function Function_String_147() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBCY3ogbmV3IGNsaWVudA==")
    End Function

    Public Shared Function Function_String_148() As String
        Return DecodeBase64Ascii("eGVuaXR6dQ==")
    End Function

    Public Shared Function Function_String_149() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBQb2xza2Vo")
    End Function

    Public Shared Function Function_String_150() As String
        Return DecodeBase64Ascii("UmVhY2ggTW9kIEJ5IFN3b3JseQ==")
    End Function

    Public Shared Function Function_String_151() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBSZWFjaCBNb2QgMS45LjQ=")
    End Function

    Public Shared Function Function_String_152() As String
        Return DecodeBase64Ascii("eGRAXj82bTp4MG1Dcw==")
    End Function

    Public Shared Function Function_String_153() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBWYXBlIHYzLjEx")
    End Function

    Public Shared Function Function_String_154() As String
        Return DecodeBase64Ascii("RSQkaiRq")
    End Function

    Public Shared Function Function_String_155() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBWYXBlIHYzLjA4")
    End Function

    Public Shared Function Function_String_156() As String
        Return DecodeBase64Ascii("ZS9lL28vbw==")
    End Function

    Public Shared Function Function_String_157() As String
        ' Same argument as Function_String_102, shown for a different signature.
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBDeWFuaWRl")
    End Function

    ''' <summary>
    ''' Message only, for a literal signature. Function_String_160 takes the same argument for the
    ''' neighbouring branch.
    ''' </summary>
    Public Shared Function Function_String_158() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBYYW5hcmNoeSBvdSBWZW56eQ==")
    End Function

    Public Shared Function Function_String_159() As String
        Return DecodeBase64Ascii("Z2V0UGl0Y2hDaGFuZ2U=")
    End Function

    Public Shared Function Function_String_160() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBYYW5hcmNoeSBvdSBWZW56eQ==")
    End Function

    Public Shared Function Function_String_161() As String
        Return DecodeBase64Ascii("XFxKZXNzaWNhXFx0ZW1wYmluZHMudHh0")
    End Function

    Public Shared Function Function_String_162() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBKZXNzaWNh")
    End Function

    Public Shared Function Function_String_163() As String
        Return DecodeBase64Ascii("bmV0L21pbmVjcmFmdC9hamRoanNhaGFzamtkaGFrc2pkaGFzamRoYXNrZA==")
    End Function

    Public Shared Function Function_String_164() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBIaXZlU0c=")
    End Function

    Public Shared Function Function_String_165() As String
        Return DecodeBase64Ascii("ZGVlei90b2dnbGVzbmVhay9lcmEvbW9kL21vZHMvSFVE")
    End Function

    Public Shared Function Function_String_166() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBFcmE=")
    End Function

    Public Shared Function Function_String_167() As String
        Return DecodeBase64Ascii("bmV0L2Zyb3plbm9yYi9oMmMvUGxheWVyVGlja2Vy")
    End Function

    Public Shared Function Function_String_168() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBFdGh5bGVuZQ==")
    End Function

    Public Shared Function Function_String_169() As String
        Return DecodeBase64Ascii("bmV0L2F6dXJld2Vic2l0ZXMvdGhlaGVuMTAxL2djL21vZC9BaW1ib3Q=")
    End Function

    Public Shared Function Function_String_170() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBDcmluZ2Vk")
    End Function

    Public Shared Function Function_String_171() As String
        ' Message for the 'me/veylkar/pepe/modes/ModeSprint' literal branch.
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBQZXBl")
    End Function

    Public Shared Function Function_String_172() As String
        Return DecodeBase64Ascii("S3lwcmFrLmphcg==")
    End Function

    Public Shared Function Function_String_173() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBLeXByYWs=")
    End Function

    Public Shared Function Function_String_174() As String
        Return DecodeBase64Ascii("VmVpdiBDbGllbnQgLSBXQVRFUk1BUks=")
    End Function

    Public Shared Function Function_String_175() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBWZWl2")
    End Function

    Public Shared Function Function_String_176() As String
        Return DecodeBase64Ascii("cGFydGljbGVtb2QvUGFydGljbGVNb2QkMS5jbGFzcw==")
    End Function

    Public Shared Function Function_String_177() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBQYXJ0aWNsZU1vZCBDbGllbnQ=")
    End Function

    Public Shared Function Function_String_178() As String
        Return DecodeBase64Ascii("Z1xXaWxseQ==")
    End Function

    Public Shared Function Function_String_179() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBXaWxseQ==")
    End Function

    Public Shared Function Function_String_180() As String
        Return DecodeBase64Ascii("aHR0cHM6Ly95Z28ucmUvc2hpdC9jbGllbnQuamFy")
    End Function

    Public Shared Function Function_String_181() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBUcnVtcCBDbGllbnQ=")
    End Function

    Public Shared Function Function_String_182() As String
        ' Message for the 'rebellion/tcpnod' literal branch. The next encoded pair starts at
        ' Function_String_183.
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBSZWJlbGxpb24gQ2xpZW50")
    End Function

    Public Shared Function Function_String_183() As String
        Return DecodeBase64Ascii("bmV0L2Vyb3VheC9pbnN0YXZhcGUvSW5zdGFWYXBlTW9k")
    End Function

    Public Shared Function Function_String_184() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBFcm91YXggbW9kdWxl")
    End Function

    Public Shared Function Function_String_185() As String
        Return DecodeBase64Ascii("bWUvcm93aW4vZGVzdHJ1Y3Q=")
    End Function

    Public Shared Function Function_String_186() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBJbVJvd2luIG1vZHVsZQ==")
    End Function

    Public Shared Function Function_String_187() As String
        Return DecodeBase64Ascii("SW5nYW1lQWNjb3VudFN3aXRjaGVyJDEuY2xhc3M=")
    End Function

    Public Shared Function Function_String_188() As String
        Return DecodeBase64Ascii("UG9zc2libGUgY2hlYXQgOiBJbkdhbWVBY2NvdW50U3dpdGNoZXIgQ2xpZW50")
    End Function

    Public Shared Function Function_String_189() As String
        Return DecodeBase64Ascii("QXdoaFNoaXRIZUZ1Y2tlZFVwLmphdmE=")
    End Function

    Public Shared Function Function_String_190() As String
        Return DecodeBase64Ascii("UG9zc2libGUgY2hlYXQgZm91bmQgOiBBd2hTaGl0SGVGdWNrZWRVcC5KYXZh")
    End Function

    Public Shared Function Function_String_191() As String
        Return DecodeBase64Ascii("Y29tL2N6YWFyZWs5OS9pbmplY3RjbGllbnQvaW5qZWN0aW9uLw==")
    End Function

    Public Shared Function Function_String_192() As String
        Return DecodeBase64Ascii("Q2hlYXQgZm91bmQgOiBjemFhcmVrOTk=")
    End Function

    Public Shared Function Function_String_193() As String
        Return DecodeBase64Ascii("RmFrZURlc3RydWN0ZWxzZkNsYXNzMTIzNDU2")
    End Function

    Public Shared Function Function_String_194() As String
        Return DecodeBase64Ascii("UG9zc2libGUgY2hlYXQgZm91bmQgOiBEZXN0cnVjdCBNb2R1bGU=")
    End Function

    Public Shared Function Function_String_195() As String
        Return DecodeBase64Ascii("ZHVydGFvZy9jbGllbnQv")
    End Function

    Public Shared Function Function_String_196() As String
        Return DecodeBase64Ascii("UG9zc2libGUgY2hlYXQgZm91bmQgOiBEdXJ0YW9n")
    End Function

    Public Shared Function Function_String_197() As String
        Return DecodeBase64Ascii("cGFja2FnZS4vY2FkZW4v")
    End Function

    Public Shared Function Function_String_198() As String
        ' Message for Function_String_197, the last branch of the chain before the clean case.
        Return DecodeBase64Ascii("UG9zc2libGUgY2hlYXQgZm91bmQgOiBQYWNrYWdlQ2FkZW4=")
    End Function

    ''' <summary>
    ''' Shown only when none of the signatures in InfluenceButton4_Click match. ExplorerCleanMessage
    ''' takes the same argument for the other scan.
    ''' </summary>
    Public Shared Function JavawCleanMessage() As String
        Return DecodeBase64Ascii("TGVnaXQgIQ==")
    End Function

#End Region

#Region "  Bypass  "

    ''' <summary>
    ''' Same arguments as JavawDialogFilter and JavawDialogTitle, so both file dialogs look
    ''' alike. They are separate functions, though, and must be edited together to stay alike.
    ''' </summary>
    Public Shared Function ExplorerDialogFilter() As String
        Return DecodeBase64Ascii("TG9ncyBmaWxlfCoudHh0")
    End Function

    Public Shared Function ExplorerDialogTitle() As String
        Return DecodeBase64Ascii("U2VsZWN0IGxvZ3MgZmlsZQ==")
    End Function


    ''' <summary>
    ''' Signature and message pairs for InfluenceButton5_Click, checked in the order they appear
    ''' here.
    ''' </summary>
    Public Shared Function Function_String_202() As String
        Return DecodeBase64Ascii("Sm5hdGl2ZUhvb2st")
    End Function

    Public Shared Function Function_String_203() As String
        ' Shown with the Critical icon when Function_String_202 is found in the second scan.
        Return DecodeBase64Ascii("Sk5hdGl2ZUhvb2sgZm91bmQgIQ==")
    End Function

    Public Shared Function Function_String_204() As String
        ' Tested only when Function_String_202 was not found. Its message is Function_String_205.
        Return DecodeBase64Ascii("TGVhbmVyMjYuZGxs")
    End Function

    Public Shared Function Function_String_205() As String
        Return DecodeBase64Ascii("QnlwYXNzIGZvdW5kIDogQ2xlYW5lcg==")
    End Function

    Public Shared Function Function_String_206() As String
        ' Third and last test of the second scan, reached only when neither Function_String_202
        ' nor Function_String_204 matched.
        Return DecodeBase64Ascii("TFNxdWFkLmRsbA==")
    End Function

    Public Shared Function Function_String_207() As String
        Return DecodeBase64Ascii("QnlwYXNzIGZvdW5kIDogTFNxdWFk")
    End Function

    Public Shared Function ExplorerCleanMessage() As String
        ' Editing this function changes only the second scan's clean message and leaves the first
        ' scan's wording as it is.
        Return DecodeBase64Ascii("TGVnaXQgIQ==")
    End Function

#End Region

    Public Shared Function SeltetraDiscord() As String
        ' Each credit function is called from its button handler above and decodes its literal on
        ' every click.
        Return DecodeBase64Ascii("R2VvcGhhc3QgIzc5NTc=")
    End Function

    Public Shared Function GarritroDiscord() As String
        ' Called from InfluenceButton6_Click. Any change to the text means encoding it as Base64
        ' again.
        Return DecodeBase64Ascii("U2F5bmVzcyAjMTIzNA==")
    End Function

    Public Shared Function PritavikDiscord() As String
        ' Called from InfluenceButton8_Click. Like every function here, it returns only 7-bit
        ' ASCII text.
        Return DecodeBase64Ascii("Q29udHJvdmVyc2VkICM4NzU0")
    End Function

    Public Shared Function TalsatiaDiscord() As String
        ' Called from InfluenceButton9_Click. A malformed literal would throw a FormatException
        ' inside that click handler.
        Return DecodeBase64Ascii("UGlnbm91dWYgIzUxOTE=")
    End Function

#End Region

End Class
End Namespace
