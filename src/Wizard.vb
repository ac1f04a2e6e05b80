Imports System.IO

''' <summary>
''' Wizard form that takes the user through its tab pages in order: pick a folder of frame
''' subfolders, set the base size and speed and the loop entries, write desc.txt, save a zip, then
''' preview. The pages share state through bootAnimationDir, lstFolders, lstLoopCollection,
''' BaseProperties and saveFile, so each later step depends on an earlier handler having filled
''' these in.
''' </summary>
Public Class Wizard

    ''' <summary>
    ''' Index of the tab page that the Next and Back buttons last selected; each click moves it by
    ''' exactly one and TabControl1.SelectTab follows it.
    ''' </summary>
    Public intIndex As Integer = 0
    ''' <summary>
    ''' Full paths of the chosen folder's immediate subfolders, rebuilt on every valid folder
    ''' choice; btnSave_Click zips from this list, keeping only folders named by a loop entry.
    ''' </summary>
    Public lstFolders As New List(Of String)
    ''' <summary>
    ''' Stays empty until a folder is picked, and btnNext_Click keeps Next disabled while it is
    ''' empty; desc.txt is written into this folder and zipped from it.
    ''' </summary>
    Public bootAnimationDir As String = String.Empty
    Public AppDataPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData)
    ''' <summary>
    ''' Installer save path, set on the UI thread before the download thread starts, because
    ''' GetBootAnimationPreviewer takes no parameters and reads it from here.
    ''' </summary>
    Dim fileName As String
    ''' <summary>
    ''' Loop entries in display order; entry i is shown at lstProperties row i + 1, since row 0
    ''' always holds the base properties.
    ''' </summary>
    Public lstLoopCollection As New List(Of LoopItem)
    Private Sub btnNext_Click(sender As System.Object, e As System.EventArgs) Handles btnNext.Click
        intIndex = intIndex + 1
        ' Index 3 is the fourth page, where Next is turned off; btnSave_Click turns it back on
        ' once the zip is saved.
        If intIndex = 3 Then
            btnNext.Enabled = False
        End If
        TabControl1.SelectTab(intIndex)
        btnBack.Enabled = True
        ' Checked after the move, so Next stays off on the new page while no folder is chosen or
        ' the folder status is red from a failed probe.
        If lblFolderStatus.ForeColor = Color.Red Or bootAnimationDir = String.Empty Then
            btnNext.Enabled = False
        End If

    End Sub

    Private Sub btnBack_Click(sender As System.Object, e As System.EventArgs) Handles btnBack.Click
        ' On the first page nothing moves; Back is turned off as soon as the index returns to 0.
        If intIndex <> 0 Then
            intIndex = intIndex - 1
            TabControl1.SelectTab(intIndex)
            If intIndex = 0 Then
                btnBack.Enabled = False
            End If
        End If

        ' Going back always re-enables Next, because the page being returned to has already been
        ' passed once.
        btnNext.Enabled = True
    End Sub

    Private Sub btnChooseFolder_Click(sender As System.Object, e As System.EventArgs) Handles btnChooseFolder.Click
        Dim fbd As New FolderBrowserDialog
        With fbd
            .Description = "Select the folder in which your 'part' folders are."
        End With
        Dim fi As FileInfo
        If fbd.ShowDialog(Me) <> Windows.Forms.DialogResult.Cancel Then
            bootAnimationDir = fbd.SelectedPath
            Dim isBootAnimation As Boolean

            Try
                ' Probe: the first file of the first subfolder must load as an image. Having no
                ' subfolder, an empty subfolder or a file that is not an image throws, and the
                ' Catch marks the folder invalid. The size read is used only to force the load.
                fi = New FileInfo(My.Computer.FileSystem.GetFiles(My.Computer.FileSystem.GetDirectories(bootAnimationDir)(0))(0))
                Dim sz As Size
                sz.Width = ImageLoader.FromFileNoLock(fi.FullName).Width
                sz.Height = ImageLoader.FromFileNoLock(fi.FullName).Height
                isBootAnimation = True
            Catch ex As Exception
                isBootAnimation = False
            End Try

            ' bootAnimationDir already holds the rejected path at this point, so the red status
            ' colour is what keeps btnNext_Click from enabling Next.
            If isBootAnimation = False Then
                lblFolderStatus.ForeColor = Color.Red
                lblFolderStatus.Text = "Please select a folder with a boot animation!"
                btnNext.Enabled = False
                Exit Sub
            End If

            ' Cleared first so that choosing another folder replaces the earlier subfolders
            ' instead of adding to them.
            lstFolders.Clear()
            For Each dir As String In My.Computer.FileSystem.GetDirectories(fbd.SelectedPath)
                lstFolders.Add(dir)
            Next

            'Validate the folders!
            Dim img As Image
            ' Only one frame is checked for an indexed pixel format: the first file of the first
            ' listed subfolder.
            img = ImageLoader.FromFileNoLock(My.Computer.FileSystem.GetFiles(lstFolders(0))(0))

            ' Any of the four indexed formats triggers the warning. Answering No returns before
            ' Next is enabled and before the base properties are set; answering Yes goes on as for
            ' a good folder.
            If img.PixelFormat = Imaging.PixelFormat.Indexed Or img.PixelFormat = Imaging.PixelFormat.Format1bppIndexed Or _
                img.PixelFormat = Imaging.PixelFormat.Format4bppIndexed Or img.PixelFormat = Imaging.PixelFormat.Format8bppIndexed Then
                lblFolderStatus.ForeColor = Color.OrangeRed
                lblFolderStatus.Text = "Your boot animation contains images with indexed colors."
                If MessageBox.Show("Your boot animation contains frames that have indexed colors. Your boot animation won't work on your Android device. Do you want to continue anyway?", "Boot Animation Creator", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            Else
                lblFolderStatus.ForeColor = Color.Green
                lblFolderStatus.Text = "Your boot animation is good!"
            End If

            btnNext.Enabled = True
            ' Clearing and then adding one row puts the base properties at row 0, which
            ' btnEdit_Click and lstProperties_SelectedIndexChanged treat differently from loop
            ' rows.
            lstProperties.Items.Clear()
            'Calculate image size and speed.
            Dim fi2 As New FileInfo(My.Computer.FileSystem.GetFiles(My.Computer.FileSystem.GetDirectories(bootAnimationDir)(0))(0))
            ' The base size comes from the first frame and the speed starts at 30. For example, a
            ' 480×800 frame gives the row "480, 800, 30".
            BaseProperties.size = ImageLoader.FromFileNoLock(fi2.FullName).Size
            BaseProperties.speed = 30
            lstProperties.Items.Add(BaseProperties.size.Width & ", " & BaseProperties.size.Height & ", " & BaseProperties.speed)
        Else
            'Do nothing
        End If
    End Sub
    ''' <summary>
    ''' Path of the last saved zip; Preview extracts from it, so it has a value only after
    ''' btnSave_Click has succeeded.
    ''' </summary>
    Dim saveFile As String
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        Dim sfd As New SaveFileDialog
        With sfd
            .Filter = "Android Boot Animations(*.zip)|*.zip"
            .InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments)
        End With

        If sfd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            'Delete the *.db files
            For Each txt As String In My.Computer.FileSystem.GetFiles(bootAnimationDir, FileIO.SearchOption.SearchAllSubDirectories, "*.db")
                My.Computer.FileSystem.DeleteFile(txt)
            Next

            Using zip = New Ionic.Zip.ZipFile
                ' Entries are stored without compression.
                zip.CompressionLevel = Ionic.Zlib.CompressionLevel.None
                For Each dir As String In lstFolders
                    Dim di As New System.IO.DirectoryInfo(dir)
                    ' A folder goes into the zip only if a loop entry's folderName equals the
                    ' folder's own name exactly. For example, an entry "part0" includes ...\part0,
                    ' while a "part1" with no entry is left out.
                    Dim isFolderIncluded As Boolean
                    For Each item In lstLoopCollection
                        If item.folderName = di.Name Then
                            isFolderIncluded = True
                            Exit For
                        Else
                            isFolderIncluded = False
                        End If
                    Next
                    If isFolderIncluded = True Then
                        ' Passing di.Name as the archive path puts the folder's files under a
                        ' top-level folder of the same name.
                        zip.AddDirectory(dir, di.Name)
                    End If
                Next
                ' desc.txt, written by TabPage4_Enter, goes at the archive root because the
                ' archive directory given is empty.
                zip.AddFile(bootAnimationDir & "\desc.txt", "")
                zip.Save(sfd.FileName)
            End Using
            ' A non-empty Label16 also serves as the "saved" flag that TabPage4_Enter checks
            ' before enabling Next.
            Label16.Text = "Your boot animation is saved!"
            saveFile = sfd.FileName
            btnNext.Enabled = True
        End If
    End Sub

    Private Sub TabPage4_Enter(sender As System.Object, e As System.EventArgs) Handles TabPage4.Enter
        ' The TextBox is never shown; it only collects the file text line by line.
        Dim txtBox As New TextBox
        txtBox.Multiline = True
        ' desc.txt is deleted and rewritten on every entry to this page, so changes to the base
        ' properties or loops made since the last visit are picked up.
        If My.Computer.FileSystem.FileExists(bootAnimationDir & "\desc.txt") Then
            My.Computer.FileSystem.DeleteFile(bootAnimationDir & "\desc.txt")
        End If
        ' The first line is "width height speed", followed by one "p count delay folder" line per
        ' loop entry in list order. For example, base 480×800 at 30 with loop part0, count 1 and
        ' delay 0 gives "480 800 30" and then "p 1 0 part0".
        txtBox.Text = BaseProperties.size.Width & " " & BaseProperties.size.Height & " " & BaseProperties.speed & Environment.NewLine
        For Each item As LoopItem In lstLoopCollection
            Dim str As String = "p " & item.loopNumber & " " & item.loopDelay & " " & item.folderName
            txtBox.Text += str & Environment.NewLine
        Next
        Dim writer As StreamWriter
        writer = New StreamWriter(bootAnimationDir & "\desc.txt")
        writer.Write(txtBox.Text)
        writer.Dispose()
        writer.Close()
        ' Next is enabled here only after a save in this session has set Label16.
        If Label16.Text = String.Empty Then
            btnNext.Enabled = False
        Else
            btnNext.Enabled = True
        End If

    End Sub

    Private Sub btnFinish_Click(sender As System.Object, e As System.EventArgs) Handles btnFinish.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The final page swaps Back and Next for Finish. Preview is enabled only when both previewer
    ''' executables exist under the 32-bit Program Files folder; otherwise the tooltip picture is
    ''' shown.
    ''' </summary>
    Private Sub TabPage5_Enter(sender As Object, e As System.EventArgs) Handles TabPage5.Enter
        btnBack.Visible = False
        btnNext.Visible = False
        btnFinish.Visible = True
        Dim rootFolder As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFilesX86)
        If Not My.Computer.FileSystem.FileExists(rootFolder & "\RALVIRIO MicroApps\Boot Animation Previewer\Boot Animation Previewer.exe") Or _
            Not My.Computer.FileSystem.FileExists(rootFolder & "\RALVIRIO MicroApps\Boot Animation Previewer\epreviewer.exe") Then
            btnPreview.Enabled = False
            picToolTip.Visible = True
        Else
            btnPreview.Enabled = True
            picToolTip.Visible = False
        End If
    End Sub

    Private Sub btnPreview_Click(sender As Object, e As System.EventArgs) Handles btnPreview.Click
        Preview()
    End Sub

    Private Sub picBannerTop_Click(sender As Object, e As System.EventArgs) Handles picBannerTop.Click
        ' The banner acts as a menu button, opening the context menu at the cursor.
        cmsMenu.Show(MousePosition)
    End Sub

    Private Sub AutomaticallyCheckForUpdatesOnStartupToolStripMenuItem_CheckStateChanged(sender As Object, e As System.EventArgs) Handles AutomaticallyCheckForUpdatesOnStartupToolStripMenuItem.CheckStateChanged
        ' The setting is saved at once, so the choice holds on the next start even if the wizard
        ' is not finished.
        If AutomaticallyCheckForUpdatesOnStartupToolStripMenuItem.Checked Then
            My.Settings.AutoUpdateChecked = True
        Else
            My.Settings.AutoUpdateChecked = False
        End If
        My.Settings.Save()
    End Sub

    Private Sub Wizard_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The thread is always created but started only when automatic checking is on;
        ' CheckForUpdates then shows its message boxes from that background thread.
        Dim threadCheck As New System.Threading.Thread(AddressOf CheckForUpdates)
        If My.Settings.AutoUpdateChecked Then
            threadCheck.Start()
        End If
        AutomaticallyCheckForUpdatesOnStartupToolStripMenuItem.Checked = My.Settings.AutoUpdateChecked

        ' The menu text follows the same directory check that
        ' GetBootAnimationPreviewerToolStripMenuItem_Click uses to choose between launching and
        ' downloading.
        If My.Computer.FileSystem.DirectoryExists(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) & "\RALVIRIO MicroApps\Boot Animation Previewer") Then
            GetBootAnimationPreviewerToolStripMenuItem.Text = "Launch Boot Animation Previewer"
        Else
            GetBootAnimationPreviewerToolStripMenuItem.Text = "Get Boot Animation Previewer"
        End If


        ' The program-info XML is written on a background thread that nothing waits for; SaveXML
        ' ignores any failure.
        Dim threadSaveXML = New Threading.Thread(AddressOf SaveXML)
        threadSaveXML.Start()

        ' Any leftover folder with the app's name under AppData is removed, with its contents, at
        ' every start.
        If My.Computer.FileSystem.DirectoryExists(AppDataPath & "\Boot Animation Creator") Then
            My.Computer.FileSystem.DeleteDirectory(AppDataPath & "\Boot Animation Creator", FileIO.DeleteDirectoryOption.DeleteAllContents)
        End If
    End Sub


    Public Sub CheckForUpdates()
        Try
            Dim updateFilePath = AppDataPath & "\RALVIRIO Software Manager\Temp\version.txt"
            Dim currentAppVersion = My.Application.Info.Version.ToString
            ' The download call used here does not overwrite, so an existing version file is
            ' removed first.
            If My.Computer.FileSystem.FileExists(updateFilePath) Then
                My.Computer.FileSystem.DeleteFile(updateFilePath)
            End If

            'Download the version.txt file (Mono's DownloadFile doesn't create its folder)
            My.Computer.FileSystem.CreateDirectory(AppDataPath & "\RALVIRIO Software Manager\Temp")
            My.Computer.Network.DownloadFile("http://updates.example/Downloads/BootAnimationCreator/version.txt", updateFilePath)
            Dim updateAppVersion = My.Computer.FileSystem.ReadAllText(updateFilePath).Trim
            If currentAppVersion <> updateAppVersion Then
                If MessageBox.Show("An update is available! Click OK to open RALVIRIO Software Manager and update your program!", "Boot Animation Creator", MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.OK Then
                    Dim d01Path As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) & "\RALVIRIO MicroApps\RALVIRIO Software Manager\RALVIRIO Software Manager.exe"
                    If My.Computer.FileSystem.FileExists(d01Path) Then
                        ' The manager is started with the quoted path of the XML file that SaveXML
                        ' writes, and End then ends this program at once.
                        Process.Start(d01Path, """" & Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\RALVIRIO Software Manager\XML\Boot Animation Creator.xml""")
                        End
                    Else
                        If MessageBox.Show("RALVIRIO Software Manager is not installed. You must install it, in order to update Boot Animation Creator. Do you want to get it now?", "Boot Animation Creator", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                            Process.Start("http://updates.example/Downloads/install_d01softwaremanager.msi")
                        End If
                    End If
                End If
            Else
                Exit Sub
            End If
        Catch
            MessageBox.Show("I couldn't check for updates. Please check your Internet connection.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub Preview()

        'If a folder is already created, delete it before proceeding
        Dim tempDirectory As String = AppDataPath & "\Boot Animation Previewer\Temp"
        ' The temp folder is wiped and recreated so that frames from an earlier preview do not mix
        ' with the current archive.
        If My.Computer.FileSystem.DirectoryExists(tempDirectory) Then
            IO.Directory.Delete(tempDirectory, True)
        End If

        'Create the directory again
        My.Computer.FileSystem.CreateDirectory(tempDirectory)

        Try
            ' Extracts the zip at saveFile; if nothing was saved or the archive can't be read, the
            ' error is shown and the previewer is not started.
            Using zip = Ionic.Zip.ZipFile.Read(saveFile)
                zip.ExtractAll(tempDirectory)
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        Try
            ' Started with a fixed argument; any failure to launch is reported in a message box
            ' and not raised further.
            Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) & "\RALVIRIO MicroApps\Boot Animation Previewer\epreviewer.exe", "externalbootanimationpreviewer")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Private Sub AboutBootAnimationCreatorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutBootAnimationCreatorToolStripMenuItem.Click
        AboutBox1.ShowDialog(Me)
    End Sub

    Private Sub ViewChangelogToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ViewChangelogToolStripMenuItem.Click
        Changelog.Show(Me)
    End Sub

    Private Sub GetBootAnimationPreviewerToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GetBootAnimationPreviewerToolStripMenuItem.Click
        'Get Boot Animation Previewer
        If My.Computer.FileSystem.DirectoryExists(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) & "\RALVIRIO MicroApps\Boot Animation Previewer") Then
            ' Launches the previewer when its folder exists; otherwise the user picks where to
            ' save the installer, and the download runs on a background thread.
            Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) & "\RALVIRIO MicroApps\Boot Animation Previewer\Boot Animation Previewer.exe")
        Else
            Dim sfd As New SaveFileDialog
            sfd.Title = "Download Boot Animation Previewer"
            sfd.Filter = "Windows Installer(*.msi)|*.msi"
            If sfd.ShowDialog(Me) = DialogResult.OK Then
                fileName = sfd.FileName
                Dim threadGetBootAnimationPreviewer As New System.Threading.Thread(AddressOf GetBootAnimationPreviewer)
                threadGetBootAnimationPreviewer.Start()
            End If
        End If
    End Sub


    Private Sub WatchTheVideoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles WatchTheVideoToolStripMenuItem.Click
        Process.Start("http://www.youtube.com/watch?v=JnuTKTW56VQ")
    End Sub

    Private Sub ReadTheTutorialOnXDADevelopersToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReadTheTutorialOnXDADevelopersToolStripMenuItem.Click
        Process.Start("http://forum.xda-developers.com/showthread.php?p=16981372")
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on a background thread and reads the target path from the fileName field; any download
    ''' or launch failure shows one message.
    ''' </summary>
    Private Sub GetBootAnimationPreviewer()
        Try
            My.Computer.Network.DownloadFile("http://updates.example/Downloads/install_bootanimationpreviewer.msi", fileName)
            If MessageBox.Show("Download successful! Do you want to launch the Boot Animation Previewer setup now?", "Boot Animation Creator", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                Process.Start(fileName)
            End If
        Catch
            MessageBox.Show("I couldn't get Boot Animation Previewer. Please check your Internet connection!", "Boot Animation Creator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#Region "XML"
    ''' <summary>
    ''' Writes to filename.tmp first and then copies it over the target with overwrite, so the
    ''' target is replaced only after serialization has finished; the temp file is deleted
    ''' afterwards.
    ''' </summary>
    Public Sub Save(ByVal filename As String)
        Dim AutoUpdateTempFile As String
        AutoUpdateTempFile = filename & ".tmp"
        Dim fa As New FileInfo(AutoUpdateTempFile)
        If fa.Exists Then fa.Delete()
        Dim s As New FileStream(AutoUpdateTempFile, FileMode.Create, FileAccess.ReadWrite)
        Me.Save(s)
        s.Close()
        fa.CopyTo(filename, True)
        fa.Delete()
    End Sub
    ''' <summary>
    ''' Serializes one ProgramInfo holding the app's name, install folder, exe path, current
    ''' version, update-file and version-file locations and a fixed GUID.
    ''' </summary>
    Public Sub Save(ByVal stream As Stream)
        Dim Serial As New System.Xml.Serialization.XmlSerializer(GetType(ProgramInfo))
        Dim info As New ProgramInfo
        info.appName = "Boot Animation Creator"
        info.dir = My.Application.Info.DirectoryPath
        info.exe = My.Application.Info.DirectoryPath & "\Boot Animation Creator.exe"
        info.updateFile = "http://updates.example/Downloads/BootAnimationCreator/UpdateFiles/update.zip"
        info.version = My.Application.Info.Version.ToString
        info.versionFile = "http://updates.example/Downloads/BootAnimationCreator/version.txt"
        info.guid = "{1B5CD3FA-DC33-4600-BD0F-1598CF4C296C}"
        Serial.Serialize(stream, info)
    End Sub

    ''' <summary>
    ''' Makes sure the XML folder exists, then writes the file that CheckForUpdates passes to the
    ''' update manager. Errors are swallowed, so a failure here never reaches the user.
    ''' </summary>
    Private Sub SaveXML()
        Try
            If Not My.Computer.FileSystem.DirectoryExists(AppDataPath & "\RALVIRIO Software Manager\XML") Then
                My.Computer.FileSystem.CreateDirectory(AppDataPath & "\RALVIRIO Software Manager\XML")
            End If
            Me.Save(AppDataPath & "\RALVIRIO Software Manager\XML\Boot Animation Creator.xml")
        Catch
            'Do nothing
        End Try
    End Sub
#End Region

    Private Sub btnAddLoop_Click(sender As System.Object, e As System.EventArgs) Handles btnAddLoop.Click
        Dim frmAddLoop As New AddLoopForm
        If frmAddLoop.ShowDialog(Me) = DialogResult.OK Then
            ' The loop is added to lstLoopCollection and to lstProperties together, which keeps
            ' row = loop index + 1.
            lstLoopCollection.Add(frmAddLoop.loopItem)
            lstProperties.Items.Add(frmAddLoop.loopItem.folderName & ", " & frmAddLoop.loopItem.loopNumber & ", " & frmAddLoop.loopItem.loopDelay)
            If lstLoopCollection.Count > 0 Then
                btnNext.Enabled = True
            End If
        End If
    End Sub

    Private Sub btnEdit_Click(sender As System.Object, e As System.EventArgs) Handles btnEdit.Click
        ' No selection does nothing, row 0 opens the base-properties editor, and any later row
        ' edits the matching loop entry.
        If lstProperties.SelectedIndex = -1 Then
            Exit Sub
        ElseIf lstProperties.SelectedIndex = 0 Then
            btnRemoveLoop.Enabled = False
            Dim frmBaseProperties As New BasePropertiesEditor
            If frmBaseProperties.ShowDialog(Me) = DialogResult.OK Then
                Dim baseSize As New Size
                baseSize.Width = frmBaseProperties.propWidth
                baseSize.Height = frmBaseProperties.propHeight
                ' Size is a structure, so a new one is built and assigned whole instead of
                ' changing the fields of BaseProperties.size.
                BaseProperties.size = baseSize
                BaseProperties.speed = frmBaseProperties.propSpeed
                lstProperties.Items(0) = BaseProperties.size.Width & ", " & BaseProperties.size.Height & ", " & BaseProperties.speed
            End If
        ElseIf lstProperties.SelectedIndex > 0 Then
            Dim formAddLoop As New AddLoopForm
            formAddLoop.propMode = 1
            If formAddLoop.ShowDialog(Me) = DialogResult.OK Then
                ' The list row is mapped to the loop index by subtracting 1; for example, row 2
                ' replaces lstLoopCollection(1).
                lstLoopCollection(lstProperties.SelectedIndex - 1) = formAddLoop.loopItem
                lstProperties.Items(lstProperties.SelectedIndex) = formAddLoop.loopItem.folderName & ", " & formAddLoop.loopItem.loopNumber & ", " & formAddLoop.loopItem.loopDelay
            End If
        End If
    End Sub

    Private Sub lstProperties_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lstProperties.SelectedIndexChanged
        ' The base row can be edited but not removed; loop rows allow both, and no selection
        ' allows neither.
        If lstProperties.SelectedIndex = 0 Then
            btnEdit.Enabled = True
            btnRemoveLoop.Enabled = False
        ElseIf lstProperties.SelectedIndex > 0 Then
            btnEdit.Enabled = True
            btnRemoveLoop.Enabled = True
        Else
            btnEdit.Enabled = False
            btnRemoveLoop.Enabled = False
        End If
    End Sub

    Private Sub btnRemoveLoop_Click(sender As System.Object, e As System.EventArgs) Handles btnRemoveLoop.Click
        ' The loop entry is removed before the list row because both removals use SelectedIndex,
        ' which changes once the row is gone.
        lstLoopCollection.RemoveAt(lstProperties.SelectedIndex - 1)
        lstProperties.Items.RemoveAt(lstProperties.SelectedIndex)
        If lstLoopCollection.Count = 0 Then
            ' With no loops left, Next is turned off, matching the rule TabPage3_Enter applies.
            btnNext.Enabled = False
        End If
    End Sub

    Private Sub TabPage3_Enter(sender As System.Object, e As System.EventArgs) Handles TabPage3.Enter
        ' This page needs at least one loop entry before moving on, since only folders named by a
        ' loop entry are zipped.
        If lstLoopCollection.Count = 0 Then
            btnNext.Enabled = False
        Else
            btnNext.Enabled = True
        End If
    End Sub

End Class
