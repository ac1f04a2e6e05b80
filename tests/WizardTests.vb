<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class WizardTests
    Public Sub New()
        ' The program's own version is served and the startup check is off, so no update message
        ' covers the pages.
        Server.Start(Server.CurrentVersion())
        Boot_Animation_Creator.My.Settings.AutoUpdateChecked = False
    End Sub

    <Fact>
    Public Sub WizardOpensAndWritesTheSoftwareManagerXml()
        Dim xml = Path.Combine(AppData, "RALVIRIO Software Manager", "XML", "Boot Animation Creator.xml")
        ' Deleting the XML first means WaitFor only returns the file this Open writes.
        If File.Exists(xml) Then File.Delete(xml)
        Dim w = Open()
        Assert.Contains("<appName>Boot Animation Creator</appName>", WaitFor(xml))
        w.Close()
    End Sub

    <Fact>
    Public Sub NextAndBackMoveThroughThePagesAndNextWaitsForAFolder()
        Dim w = Open()
        ' On page 1, Next stays disabled until a folder is chosen; on page 0, Back is disabled.
        w.btnNext.PerformClick()
        Assert.Equal(1, w.TabControl1.SelectedIndex)
        Assert.False(w.btnNext.Enabled)
        w.btnBack.PerformClick()
        Assert.Equal(0, w.TabControl1.SelectedIndex)
        Assert.False(w.btnBack.Enabled)
        w.btnNext.PerformClick()
        ' ChooseFolder arms the folder dialog's answer before clicking, because the dialog blocks
        ' the thread that opens it.
        ChooseFolder(w, MakeFolder())
        Assert.True(w.btnNext.Enabled)
        w.btnNext.PerformClick()
        Assert.Equal(2, w.TabControl1.SelectedIndex)
        w.Close()
    End Sub

    <Fact>
    Public Sub ChooseFolderJudgesTheFrames()
        Dim w = Open()
        w.btnNext.PerformClick()
        ChooseFolder(w, MakeFolder())
        Assert.Equal(Color.Green, w.lblFolderStatus.ForeColor)
        Assert.Equal("Your boot animation is good!", w.lblFolderStatus.Text)
        ' The base line is width, height and speed: 8 and 6 come from MakeFolder's bitmaps, and 30
        ' is the speed the program sets.
        Assert.Equal("8, 6, 30", w.lstProperties.Items(0))

        Dim empty = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        ' A part folder holding no frames is judged not to be a boot animation: the status turns
        ' red and Next stays off.
        Directory.CreateDirectory(Path.Combine(empty, "part0"))
        ChooseFolder(w, empty)
        Assert.Equal(Color.Red, w.lblFolderStatus.ForeColor)
        Assert.Equal("Please select a folder with a boot animation!", w.lblFolderStatus.Text)
        Assert.False(w.btnNext.Enabled)

        ' GIF frames have indexed colors, so the program asks about them. Answering No leaves the
        ' status orange-red and Next disabled.
        Dim asked = Ui.AnswerMessage("Your boot animation contains frames that have indexed colors.", "No")
        ChooseFolder(w, MakeFolder(Imaging.ImageFormat.Gif))
        asked.Wait()
        Assert.Equal(Color.OrangeRed, w.lblFolderStatus.ForeColor)
        Assert.False(w.btnNext.Enabled)
        w.Close()
    End Sub

    <Fact>
    Public Sub Step2AddsEditsAndRemovesLoops()
        Dim w = ToStep2(MakeFolder())
        ' ToStep2 added part1 with count 0 and pause 5, which lstProperties shows as folder,
        ' count, pause.
        Assert.Equal({"8, 6, 30", "part1, 0, 5"}, w.lstProperties.Items.Cast(Of String))
        Assert.True(w.btnNext.Enabled)

        Dim refused = Ui.Answer(Function(f) TypeOf f Is AddLoopForm,
                                Sub(f)
                                    ' The message answer is armed before the click, as the message
                                    ' box blocks this form's thread until it is answered; the
                                    ' dialog must still be open afterwards.
                                    Dim needed = Ui.AnswerMessage("Please choose a folder", "OK")
                                    DirectCast(f, AddLoopForm).btnOK.PerformClick()
                                    needed.Wait()
                                    Assert.True(f.Visible)
                                    DirectCast(f, AddLoopForm).btnCancel.PerformClick()
                                End Sub)
        w.btnAddLoop.PerformClick()
        refused.Wait()
        Assert.Equal(2, w.lstProperties.Items.Count)

        w.lstProperties.SelectedIndex = 0
        Dim based = Ui.Answer(Function(f) TypeOf f Is BasePropertiesEditor,
                              Sub(f)
                                  Dim b = DirectCast(f, BasePropertiesEditor)
                                  Assert.Equal(8D, b.nudWidth.Value)
                                  b.nudWidth.Value = 10
                                  b.nudHeight.Value = 12
                                  b.nudSpeed.Value = 25
                                  b.btnOK.PerformClick()
                              End Sub)
        w.btnEdit.PerformClick()
        based.Wait()
        Assert.Equal("10, 12, 25", w.lstProperties.Items(0))

        w.lstProperties.SelectedIndex = 1
        Dim edited = Ui.Answer(Function(f) f.Text = "Edit loop", Sub(f) FillLoop(f, "part0", 2, 1))
        w.btnEdit.PerformClick()
        edited.Wait()
        Assert.Equal("part0, 2, 1", w.lstProperties.Items(1))
        Assert.Equal("part0", w.lstLoopCollection(0).folderName)

        w.lstProperties.SelectedIndex = 1
        ' Removing the only loop leaves just the base line, and Next turns off.
        w.btnRemoveLoop.PerformClick()
        Assert.Equal(1, w.lstProperties.Items.Count)
        Assert.Empty(w.lstLoopCollection)
        Assert.False(w.btnNext.Enabled)
        w.Close()
    End Sub

    <Fact>
    Public Sub Step3WritesDescAndSavesTheZip()
        Dim dir = MakeFolder()
        ' The Thumbs.db must be deleted from the folder on save and kept out of the zip.
        File.WriteAllText(Path.Combine(dir, "Thumbs.db"), "")
        Dim w = ToStep2(dir)
        w.btnNext.PerformClick()
        ' The text is normalized before comparing: LF becomes CRLF, and the CR CRLF that this
        ' makes from an existing CRLF collapses back, so LF and CRLF files compare alike.
        Assert.Equal("8 6 30" & vbCrLf & "p 0 5 part1" & vbCrLf, File.ReadAllText(Path.Combine(dir, "desc.txt")).Replace(vbLf, vbCrLf).Replace(vbCr & vbCrLf, vbCrLf))
        ' Next stays off on Step 3 until the zip is saved.
        Assert.False(w.btnNext.Enabled)
        w.btnBack.PerformClick()

        Dim zip = Save(w)
        Assert.False(File.Exists(Path.Combine(dir, "Thumbs.db")))
        Using saved = Ionic.Zip.ZipFile.Read(zip)
            Assert.Equal({"desc.txt", "part1/0.png", "part1/1.png"}, saved.Entries.Where(Function(e) Not e.IsDirectory).Select(Function(e) e.FileName).OrderBy(Function(n) n))
            ' Only part1 is packed, as no loop uses part0, and every entry is stored without
            ' compression.
            Assert.All(saved.Entries, Sub(e) Assert.Equal(Ionic.Zip.CompressionMethod.None, e.CompressionMethod))
        End Using
        Assert.Equal("Your boot animation is saved!", w.Label16.Text)
        Assert.True(w.btnNext.Enabled)
        w.Close()
    End Sub

    <Fact>
    Public Sub FinishPageFinishesAndTheMenuOpensFromThePicture()
        Dim w = ToStep2(MakeFolder())
        Save(w)
        w.btnNext.PerformClick()
        Assert.True(w.btnFinish.Visible)
        Assert.False(w.btnNext.Visible)
        w.btnFinish.PerformClick()
        ' Finish closes and disposes the Wizard.
        Assert.True(w.IsDisposed)

        w = Open()
        ' The banner picture has no public click, so Control.OnClick is invoked by reflection;
        ' this should open cmsMenu.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(w.picBannerTop, {EventArgs.Empty})
        Assert.True(w.cmsMenu.Visible)
        Assert.Equal({"Options", "Help", "Exit"}, w.cmsMenu.Items.OfType(Of ToolStripMenuItem).Select(Function(i) i.Text))
        w.ExitToolStripMenuItem.PerformClick()
        Assert.True(w.IsDisposed)
    End Sub

    <Fact>
    Public Sub ChangelogOpensFromTheHelpMenu()
        Dim w = Open()
        w.ViewChangelogToolStripMenuItem.PerformClick()
        ' My.Forms gives the Changelog instance that the menu item showed.
        Dim shown = Boot_Animation_Creator.My.Forms.Changelog
        Assert.True(shown.Visible)
        Assert.True(shown.txtChangelog.ReadOnly)
        Assert.StartsWith("Version ", shown.txtChangelog.Text)
        w.Close()
    End Sub
End Class
