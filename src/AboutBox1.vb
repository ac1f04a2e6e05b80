''' <summary>
''' Shows the running version and decides whether to offer an update. On Shown, a downloaded version
''' text is compared with the assembly version: Button1 is enabled only if they differ, and disabled
''' if the check fails. Button1 launches an external updater when it is installed and then exits;
''' otherwise it offers a download page.
''' </summary>
Public NotInheritable Class AboutBox1
    Private Sub AboutBox1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        lblVersion.Text = My.Application.Info.Version.ToString
        lblVersion.Parent = Me.PictureBox1 'make transparent on image
        Label1.Parent = Me.PictureBox1 'make transparent on image
    End Sub
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Close()
    End Sub
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim d01sm As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) & "\RALVIRIO BelveZa\RALVIRIO Software Manager\RALVIRIO Software Manager.exe"
        If My.Computer.FileSystem.FileExists(d01sm) Then
            ' Quoting keeps the path as one argument despite its spaces; End then stops the
            ' process at once without form closing events.
            Process.Start(d01sm, """" & Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\RALVIRIO Software Manager\XML\Boot Animation Creator.xml""")
            End
        Else
            If MessageBox.Show("RALVIRIO Software Manager is not installed. You must install it, in order to update Boot Animation Creator. Do you want to get it now?", "Boot Animation Creator", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                Process.Start("http://d01belveza.example/Downloads/install_d01softwaremanager.msi")
            End If
        End If

    End Sub
    Sub CheckForUpdates()
        If Me.InvokeRequired Then

            ' Invoke reruns this method on the UI thread, so Button1 is only changed there.
            Me.Invoke(New MethodInvoker(AddressOf CheckForUpdates))


        Else
            Try
                Dim versionPath As String = Wizard.AppDataPath & "\RALVIRIO Software Manager\Temp\version.txt"
                Dim newVersion As String
                Dim curVersion As String = My.Application.Info.Version.ToString

                If My.Computer.FileSystem.FileExists(versionPath) Then
                    ' DownloadFile without an overwrite flag throws if the target exists, so a
                    ' stale copy is deleted first.
                    My.Computer.FileSystem.DeleteFile(versionPath)
                End If

                My.Computer.FileSystem.CreateDirectory(Wizard.AppDataPath & "\RALVIRIO Software Manager\Temp")
                My.Computer.Network.DownloadFile("http://d01belveza.example/Downloads/BootAnimationCreator/version.txt", versionPath)
                newVersion = My.Computer.FileSystem.ReadAllText(versionPath).Trim
                ' This is a plain string comparison, so any other version enables Update.
                If curVersion = newVersion Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If
            Catch
                ' Any exception from the folder, the download or the read ends here and leaves
                ' Update disabled.
                MessageBox.Show("I couldn't check for updates. Please check your Internet connection.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Button1.Enabled = False
            End Try
        End If
    End Sub
    Private Sub AboutBox1_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        CheckForUpdates()
    End Sub
End Class
