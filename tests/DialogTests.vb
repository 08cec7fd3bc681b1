Imports System.IO

Public Class DialogTests
    Inherits FormTest

    ''' <summary>
    ''' FormTest's defaults make the dialog show update off, topmost off, copy-domain on and
    ''' Esc-close off. The ticks changed here must reach the stored settings, while main's TopMost
    ''' drops to the stored false.
    ''' </summary>
    <Fact> Public Sub Settings_ShowsTheStoredValuesAndOkStoresAndSavesThem()
        Dim main As frmMain = Forms.frmMain
        main.Show()
        main.TopMost = True
        ' The answer is registered before the menu click because the click blocks inside
        ' ShowDialog; the answer's timer then fires from within that modal loop.
        UI.Answer(Sub(f)
                      Dim options As frmOptions = DirectCast(f, frmOptions)
                      Assert.True(options.TopMost)
                      Assert.Equal({False, False, True, False}, {options.chkUpd.Checked, options.chkTopMost.Checked, options.chkCopyDomainToo.Checked, options.chkCloseWithEsc.Checked})
                      options.chkUpd.Checked = True
                      options.chkCopyDomainToo.Checked = False
                      options.chkCloseWithEsc.Checked = True
                      options.OK_Button.PerformClick()
                  End Sub)
        main.OptionsToolStripMenuItem.PerformClick()
        ' Reload throws away in-memory values and reads the saved ones, so this check proves that
        ' OK saved the settings rather than only setting them.
        Settings.Reload()
        Assert.Equal({True, False, False, True}, {Settings.CheckForUpdates, Settings.TopMost, Settings.CopyDomain, Settings.CloseWithEsc})
        Assert.False(main.TopMost)
    End Sub

    <Fact> Public Sub Settings_CancelOrEscStoresNothing()
        Dim main As frmMain = Forms.frmMain
        main.Show()
        ' Both ways out run the same checks. Main is made topmost again on each round, so the
        ' false at the end shows that the ticked boxes reached neither Settings nor main.
        For Each leave As Action(Of frmOptions) In {Sub(o As frmOptions) o.Cancel_Button.PerformClick(), Sub(o As frmOptions) PressEsc(o)}
            main.TopMost = True
            UI.Answer(Sub(f)
                          Dim options As frmOptions = DirectCast(f, frmOptions)
                          options.chkTopMost.Checked = True
                          options.chkCloseWithEsc.Checked = True
                          leave(options)
                      End Sub)
            main.OptionsToolStripMenuItem.PerformClick()
            Assert.False(Settings.TopMost)
            Assert.False(Settings.CloseWithEsc)
            Assert.False(main.TopMost)
        Next
    End Sub

    <Fact> Public Sub Download_SavesTheUpdateWhereChosenAndHidesTheLink()
        ' A fresh, empty folder for each run, so the saved file compared below can come only from
        ' this download.
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Settings.CheckForUpdates = True
        Start(Sub(main)
                  ' The update check runs in the background; WaitFor keeps pumping messages until
                  ' the link to the new version appears.
                  Assert.True(WaitFor(Function() main.lblStatus2.Visible))
                  ' Three windows are answered in the order they open: the update window, then the
                  ' save dialog accepted with its default name, then the information box.
                  UI.Answer(Sub(f)
                                Dim update As frmUpdateApp = DirectCast(f, frmUpdateApp)
                                Assert.Equal("You're using FyadThisURL 1.0.0.0", update.lblVersioneInUso.Text)
                                Assert.Equal("A new version is available: " & SomeConst.strVersioneOnline, update.lblVersioneOnline.Text)
                                update.btnDownload.PerformClick()
                            End Sub,
                            Sub(save) save.AcceptButton.PerformClick(),
                            Sub(box)
                                Assert.Equal("Information", box.Text)
                                box.Close()
                            End Sub)
                  ' This is set before the link is clicked, so the accepted save dialog writes
                  ' into the test folder.
                  Forms.frmUpdateApp.SaveFileDialog.InitialDirectory = folder
                  main.lblStatus2.PerformClick()
                  Assert.False(main.lblStatus2.Visible)
                  main.Close()
              End Sub)
        Dim served As String = Path.Combine(UpdatesFolder, Path.GetFileName(SomeConst.strUrlVersioneOnline))
        Dim saved As String = Path.Combine(folder, "FyadThisURL-" & SomeConst.strVersioneOnline & ".zip")
        Assert.Equal(File.ReadAllBytes(served), File.ReadAllBytes(saved))
    End Sub

    <Fact> Public Sub Download_ReportsAnErrorAndSavesNothingWhenCancelled()
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        ' The update server has no file at this address, so the first download fails.
        SomeConst.strVersioneOnline = "9.9.9.9"
        SomeConst.strUrlVersioneOnline = "http://updates.example/bin/FyadThisURL/missing.zip"
        Forms.frmUpdateApp.SaveFileDialog.InitialDirectory = folder
        ' The answers run in order: the update window, the accepted save dialog, the error box,
        ' then the second save dialog, which is cancelled.
        UI.Answer(Sub(f)
                      Dim update As frmUpdateApp = DirectCast(f, frmUpdateApp)
                      update.btnDownload.PerformClick()
                      ' A second click after the error shows the button still works. Cancelling
                      ' its save dialog leaves the update window open.
                      update.btnDownload.PerformClick()
                      Assert.True(update.Visible)
                      update.Close()
                  End Sub,
                  Sub(save) save.AcceptButton.PerformClick(),
                  Sub(box)
                      Assert.Equal("Error", box.Text)
                      box.Close()
                  End Sub,
                  Sub(save) save.CancelButton.PerformClick())
        ' This blocks until the answer closes the update window.
        Forms.frmUpdateApp.ShowDialog()
        ' Neither the failed download nor the cancelled one may leave a file, not even a partial
        ' one.
        Assert.Empty(Directory.GetFiles(folder))
    End Sub

    <Fact> Public Sub About_ShowsTitleVersionAuthorAndYearAndClosesWithOkOrEsc()
        Dim main As frmMain = Forms.frmMain
        main.Show()
        ' Each way out must close the dialog; a modal window still open after five seconds fails
        ' the test through FailIfStillOpen.
        For Each leave As Action(Of frmAbout) In {Sub(a As frmAbout) a.OK_Button.PerformClick(), Sub(a As frmAbout) PressEsc(a)}
            UI.Answer(Sub(f)
                          Dim about As frmAbout = DirectCast(f, frmAbout)
                          Assert.Equal("FyadThisURL 1.0.0.0", about.lblTitle.Text)
                          Assert.Equal("(C) 2008 Sam Ridley", about.lblAuthor.Text)
                          leave(about)
                      End Sub)
            main.cmdAbout.PerformClick()
        Next
    End Sub
End Class
