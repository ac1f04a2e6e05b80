Public Class UpdateTests
    Private ReadOnly versionFile As String = Path.Combine(AppData, "RALVIRIO Software Manager", "Temp", "version.txt")
    Private ReadOnly xml As String = Path.Combine(AppData, "RALVIRIO Software Manager", "XML", "Boot Animation Creator.xml")

    Public Sub New()
        ' Serving the program's own version means no update is offered unless a test calls Start
        ' with another. Once the listener runs, Start only rewrites version.txt.
        Server.Start(Server.CurrentVersion())
        Boot_Animation_Creator.My.Settings.AutoUpdateChecked = False
    End Sub

    <Fact>
    Public Sub StartRemovesTheOldFolderAndChecksForUpdates()
        Boot_Animation_Creator.My.Settings.AutoUpdateChecked = True
        Dim old = Path.Combine(AppData, "Boot Animation Creator")
        Directory.CreateDirectory(old)
        ' The file is deleted first, so that WaitFor returns only the version this startup check
        ' fetched.
        If File.Exists(versionFile) Then File.Delete(versionFile)
        Dim w = Open()
        Assert.Equal(Server.CurrentVersion(), WaitFor(versionFile))
        Assert.False(Directory.Exists(old))
        ' This gives the check time to show a message; equal versions must show none.
        Threading.Thread.Sleep(500)
        Assert.Empty(Application.OpenForms.OfType(Of Form).Select(Function(f) Ui.MessageText(f)).Where(Function(t) t IsNot Nothing))
        w.Close()

        Server.Stop()
        ' Once the listener is stopped the check fails. The answer is armed before Open, as the
        ' message can appear while the Wizard opens.
        Dim told = Ui.AnswerMessage("I couldn't check for updates.", "OK")
        w = Open()
        told.Wait()
        w.Close()
    End Sub

    <Fact>
    Public Sub UpdateOfferStartsTheSoftwareManagerAndEnds()
        Server.Start("9.9.9.9")
        Dim log = Driver.Run("offer", "/RALVIRIO MicroApps/RALVIRIO Software Manager")
        Assert.StartsWith("RALVIRIO Software Manager.exe " & AppData & "\RALVIRIO Software Manager\XML\Boot Animation Creator.xml" & vbLf & "Boot Animation Creator ", log.Replace(vbCrLf, vbLf))
    End Sub

    <Fact>
    Public Sub AutomaticCheckTickIsKeptAcrossRestarts()
        Dim w = Open()
        Assert.False(w.AutomaticallyCheckForUpdatesOnStartupToolStripMenuItem.Checked)
        w.AutomaticallyCheckForUpdatesOnStartupToolStripMenuItem.PerformClick()
        w.Close()
        ' Reload rereads the saved settings, standing in for a restart, so the tick must come back
        ' from what the click saved.
        Boot_Animation_Creator.My.Settings.Reload()
        If File.Exists(versionFile) Then File.Delete(versionFile)
        w = Open()
        Assert.True(w.AutomaticallyCheckForUpdatesOnStartupToolStripMenuItem.Checked)
        ' With the tick on, opening runs the check; waiting for its file lets it finish before
        ' Close.
        WaitFor(versionFile)
        w.Close()
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndOffersUpdateOnlyForAnother()
        Dim w = Open()
        ' The asserts run on the About box's own thread. With equal versions, the update button
        ' stays disabled.
        Dim seen = Ui.Answer(Function(f) TypeOf f Is AboutBox1,
                             Sub(f)
                                 Dim about = DirectCast(f, AboutBox1)
                                 Assert.Equal(Server.CurrentVersion(), about.lblVersion.Text)
                                 Assert.False(about.Button1.Enabled)
                                 about.Close()
                             End Sub)
        w.AboutBootAnimationCreatorToolStripMenuItem.PerformClick()
        seen.Wait()
        w.Close()

        Server.Start("9.9.9.9")
        Assert.Contains("Boot Animation Creator.xml", Driver.Run("about", "/RALVIRIO BelveZa/RALVIRIO Software Manager"))
    End Sub

    <Fact>
    Public Sub GetBootAnimationPreviewerDownloadsOrLaunchesIt()
        Dim msi = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".msi")
        ' With the previewer moved away, the menu offers a download. Server.Start put an empty
        ' install_bootanimationpreviewer.msi on the server, so the download to msi succeeds, and
        ' No declines the follow-up.
        WithoutPreviewer(
            Sub()
                Dim w = Open()
                Assert.Equal("Get Boot Animation Previewer", w.GetBootAnimationPreviewerToolStripMenuItem.Text)
                Dim picked = Ui.AnswerDialog(msi)
                Dim offered = Ui.AnswerMessage("Download successful!", "No")
                w.GetBootAnimationPreviewerToolStripMenuItem.PerformClick()
                picked.Wait()
                offered.Wait()
                Assert.True(File.Exists(msi))
                w.Close()
            End Sub)

        ' Once the previewer is back in place, the same item launches it.
        Dim log = NewLog(Previewer)
        Dim launched = Open()
        Assert.Equal("Launch Boot Animation Previewer", launched.GetBootAnimationPreviewerToolStripMenuItem.Text)
        launched.GetBootAnimationPreviewerToolStripMenuItem.PerformClick()
        Assert.StartsWith("Boot Animation Previewer.exe", WaitFor(log))
        launched.Close()
    End Sub

    <Fact>
    Public Sub PreviewExtractsTheZipAndStartsThePreviewer()
        Dim w = ToStep2(MakeFolder())
        Save(w)
        ' Step 3 with no previewer leaves btnPreview disabled. Selecting tab 3 and then 4 again
        ' enables it now that the previewer is back.
        WithoutPreviewer(Sub() w.btnNext.PerformClick())
        Assert.False(w.btnPreview.Enabled)
        w.TabControl1.SelectTab(3)
        w.TabControl1.SelectTab(4)
        Assert.True(w.btnPreview.Enabled)

        Dim log = NewLog(Previewer)
        w.btnPreview.PerformClick()
        Assert.Equal({"epreviewer.exe externalbootanimationpreviewer", "8 6 30", "p 0 5 part1", "part1: 0.png 1.png"}, WaitFor(log).Replace(vbCr, "").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries))
        w.Close()
    End Sub
End Class
