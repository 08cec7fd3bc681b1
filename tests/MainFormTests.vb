Imports System.IO
Imports System.Net

Public Class MainFormTests
    Inherits FormTest

    ''' <summary>
    ''' TopMost on and CopyDomain off are stored before start, and the main window must apply them.
    ''' The status link stays hidden because FormTest turns the update check off.
    ''' </summary>
    <Fact> Public Sub Start_OpensTheMainWindowAsTheSettingsSay()
        Settings.TopMost = True
        Settings.CopyDomain = False
        Start(Sub(main)
                  Assert.Equal("FyadThisURL", main.Text)
                  Assert.Equal("About FyadThisURL", main.cmdAbout.Text)
                  Assert.False(main.Check1.Checked)
                  Assert.True(main.TopMost)
                  Assert.False(main.lblStatus2.Visible)
                  main.Close()
              End Sub)
    End Sub

    ''' <summary>
    ''' The second paste, made with an empty clipboard, must leave the earlier text in place rather
    ''' than clear the box.
    ''' </summary>
    <Fact> Public Sub Paste_PutsTheClipboardTextInTheLongUrlBoxAndNothingElse()
        Dim main As frmMain = Forms.frmMain
        main.Show()
        Clipboard.SetText("http://www.example.com/pasted")
        main.PasteBTN.PerformClick()
        Assert.Equal("http://www.example.com/pasted", main.LongURLBox.Text)
        Clipboard.Clear()
        main.PasteBTN.PerformClick()
        Assert.Equal("http://www.example.com/pasted", main.LongURLBox.Text)
    End Sub

    <Fact> Public Sub MakeItShort_ShowsAndCopiesTheServiceAnswerWithOrWithoutTheDomain()
        Dim main As frmMain = Forms.frmMain
        main.Show()
        main.Check1.Checked = True
        main.LongURLBox.Text = "http://www.example.com/a/long/path?with=query"
        main.SnipBTN.PerformClick()
        ' The service answers the same short URL for a long URL it has already shortened, so
        ' asking it again with the same escaped text gives the expected value.
        Dim answer As String = New WebClient().DownloadString("http://is.gd/api.php?longurl=" & Uri.EscapeDataString(main.LongURLBox.Text))
        Assert.Equal(answer, main.ShortURLBox.Text)
        Assert.Equal(answer & "  [www_example_com]", Clipboard.GetText())
        Assert.Equal("The short URL was copied to the clipboard.", main.Status1.Text)

        main.Check1.Checked = False
        main.LongURLBox.Text = "https://www.example.org/another"
        main.SnipBTN.PerformClick()
        ' Only the prefix is checked, because the code for a URL not seen before is not known in
        ' advance.
        Assert.StartsWith("http://is.gd/", main.ShortURLBox.Text)
        Assert.Equal(main.ShortURLBox.Text, Clipboard.GetText())

        ' A partly typed address goes to the service as it stands.
        main.LongURLBox.Text = "http:/"
        main.SnipBTN.PerformClick()
        Assert.StartsWith("http://is.gd/", main.ShortURLBox.Text)

        ' Without the service an error is shown, and the buttons work again.
        Dim caption As String = Nothing
        ' Every request goes to a proxy where nothing answers, so the call fails. The answer is
        ' registered inside so that the error box is closed.
        Unreachable(Sub()
                        UI.Answer(Sub(box)
                                      caption = box.Text
                                      box.Close()
                                  End Sub)
                        main.SnipBTN.PerformClick()
                    End Sub)
        ' After the failure, the short box is cleared and both buttons are enabled again.
        Assert.Equal("Error", caption)
        Assert.Equal("", main.ShortURLBox.Text)
        Assert.True(main.SnipBTN.Enabled AndAlso main.PasteBTN.Enabled)
    End Sub

    <Fact> Public Sub MakeItShort_WarnsAndCallsNothingForAMissingOrUnfitUrl()
        Dim main As frmMain = Forms.frmMain
        main.Show()
        main.ShortURLBox.Text = "unchanged"
        Dim captions As New List(Of String)
        ' An empty box gives an Error box. A non-HTTP scheme and an address that is already short
        ' give a Warning. No request is made in any of these cases, so the short box keeps its
        ' text.
        For Each longUrl As String In {"", "ftp://www.example.com/", "http://is.gd/1"}
            main.LongURLBox.Text = longUrl
            UI.Answer(Sub(box)
                          captions.Add(box.Text)
                          box.Close()
                      End Sub)
            main.SnipBTN.PerformClick()
        Next
        Assert.Equal({"Error", "Warning", "Warning"}, captions)
        Assert.Equal("unchanged", main.ShortURLBox.Text)
    End Sub

    <Fact> Public Sub IncludeDomain_IsStoredSavedOnExitAndReReadOnActivation()
        ' This writes FormTest's defaults, with CopyDomain on, to the saved settings before the
        ' program starts.
        Settings.Save() ' CopyDomain on, as stored before the program starts
        Start(Sub(main)
                  main.Check1.Checked = False
                  ' Unticking the box writes to Settings at once, before any save.
                  Assert.False(Settings.CopyDomain)
                  Settings.CopyDomain = True
                  ' A WM_ACTIVATE with wParam 1 marks the window as activated; main rereads the
                  ' stored value and ticks the box again.
                  Send(main, WM_ACTIVATE, 1)
                  Assert.True(main.Check1.Checked)
                  main.Check1.Checked = False
                  main.Close()
              End Sub)
        ' Reload reads back what was saved on exit, so false proves the unticked state was written
        ' when the program closed.
        Settings.Reload()
        Assert.False(Settings.CopyDomain)
    End Sub

    <Fact> Public Sub UpdateCheck_ShowsTheLinkWhenTheServerNamesAnotherVersion()
        Settings.CheckForUpdates = True
        Start(Sub(main)
                  Assert.True(WaitFor(Function() main.lblStatus2.Visible))
                  main.Close()
              End Sub)
        ' The server's currentvers.txt holds the version and the download URL joined by "/////",
        ' and the check splits it into the two SomeConst fields.
        Assert.Equal(File.ReadAllText(Path.Combine(UpdatesFolder, "currentvers.txt")), SomeConst.strVersioneOnline & "/////" & SomeConst.strUrlVersioneOnline)
    End Sub

    <Fact> Public Sub UpdateCheck_KeepsTheLinkHiddenWhenTheServerCannotBeReached()
        Settings.CheckForUpdates = True
        ' Cleared beforehand so the final Null check shows the failed check stored no version.
        SomeConst.strVersioneOnline = Nothing
        Unreachable(Sub()
                        Start(Sub(main)
                                  ' The link never appears here, so the wait is for the background
                                  ' worker to finish.
                                  Assert.True(WaitFor(Function() Not main.BWupd.IsBusy))
                                  Assert.False(main.lblStatus2.Visible)
                                  main.Close()
                              End Sub)
                    End Sub)
        Assert.Null(SomeConst.strVersioneOnline)
    End Sub

    <Fact> Public Sub Exit_ClosesTheProgramAndEscDoesOnlyWhenSet()
        Start(Sub(main)
                  ' With CloseWithEsc off, Esc leaves the window open and the exit menu item must
                  ' end the run. The second run turns the setting on, and Esc alone closes it.
                  PressEsc(main)
                  Assert.False(main.IsDisposed)
                  main.FileMenuItem1.PerformClick()
              End Sub)
        Settings.CloseWithEsc = True
        Start(Sub(main)
                  PressEsc(main)
                  Assert.True(main.IsDisposed)
              End Sub)
    End Sub
End Class
