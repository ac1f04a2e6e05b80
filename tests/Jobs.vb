''' <summary>The steps that the jobs' tests share, each done through the program's own controls.</summary>
Module Jobs
    Public ReadOnly AppData As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
    Public Const Previewer As String = "/RALVIRIO MicroApps/Boot Animation Previewer"

    ''' <summary>Runs act with Boot Animation Previewer (the stand-in that stubs/install.sh put there) moved away.</summary>
    Public Sub WithoutPreviewer(act As Action)
        Directory.Move(Previewer, Previewer & ".away")
        Try
            act()
        Finally
            Directory.Move(Previewer & ".away", Previewer)
        End Try
    End Sub

    ''' <summary>The started.log that the stand-in in dir writes, cleared before it is started.</summary>
    Public Function NewLog(dir As String) As String
        Dim log = Path.Combine(dir, "started.log")
        If IO.File.Exists(log) Then IO.File.Delete(log)
        Return log
    End Function

    ''' <summary>Waits for a file that another thread or process writes, and reads it.</summary>
    Public Function WaitFor(file As String) As String
        For i = 1 To 100
            Threading.Thread.Sleep(300)
            Try
                If IO.File.Exists(file) Then Return IO.File.ReadAllText(file)
            Catch ex As IOException
            End Try
        Next
        Return IO.File.ReadAllText(file)
    End Function

    ''' <summary>A boot animation folder: part0 and part1, each with two 8 x 6 frames.</summary>
    Public Function MakeFolder(Optional format As Imaging.ImageFormat = Nothing) As String
        Dim dir = Path.Combine(Path.GetTempPath(), "bac-" & Guid.NewGuid().ToString("N"))
        For Each part In {"part0", "part1"}
            Directory.CreateDirectory(Path.Combine(dir, part))
            For i = 0 To 1
                Using frame As New Bitmap(8, 6)
                    frame.Save(Path.Combine(dir, part, i & ".png"), If(format, Imaging.ImageFormat.Png))
                End Using
            Next
        Next
        Return dir
    End Function

    ''' <summary>The Wizard as My.Forms makes it, shown.</summary>
    Public Function Open() As Wizard
        Boot_Animation_Creator.My.Forms.Wizard = Nothing
        Dim w = Boot_Animation_Creator.My.Forms.Wizard
        w.Show()
        Return w
    End Function

    Public Sub ChooseFolder(w As Wizard, dir As String)
        Dim picked = Ui.AnswerDialog(dir)
        w.btnChooseFolder.PerformClick()
        picked.Wait()
    End Sub

    Public Sub FillLoop(f As Form, folder As String, count As Integer, pause As Integer)
        Dim a = DirectCast(f, AddLoopForm)
        a.cboFolder.SelectedItem = folder
        a.nudCount.Value = count
        a.nudPause.Value = pause
        a.btnOK.PerformClick()
    End Sub

    ''' <summary>From the Wizard's start: the folder chosen and one loop of part1 added, on Step 2.</summary>
    Public Function ToStep2(dir As String) As Wizard
        Dim w = Open()
        w.btnNext.PerformClick()
        ChooseFolder(w, dir)
        w.btnNext.PerformClick()
        Dim added = Ui.Answer(Function(f) TypeOf f Is AddLoopForm, Sub(f) FillLoop(f, "part1", 0, 5))
        w.btnAddLoop.PerformClick()
        added.Wait()
        Return w
    End Function

    ''' <summary>On to Step 3, and the boot animation saved to out.zip in its folder, whose path it gives.</summary>
    Public Function Save(w As Wizard) As String
        Dim zip = Path.Combine(w.bootAnimationDir, "out.zip")
        w.btnNext.PerformClick()
        Dim saved = Ui.AnswerDialog(zip)
        w.btnSave.PerformClick()
        saved.Wait()
        Return zip
    End Function
End Module
