''' <summary>
''' The jobs that end the whole program (End) run in a process of their own, as the program itself runs:
''' BootAnimationCreator.Tests.exe offer|about.
''' </summary>
Module Driver
    Sub Main(args As String())
        If args(0) = "offer" Then
            Ui.AnswerMessage("An update is available!", "OK")
            Application.Run(Boot_Animation_Creator.My.Forms.Wizard)
        Else
            Ui.Answer(Function(f) TypeOf f Is AboutBox1 AndAlso DirectCast(f, AboutBox1).Button1.Enabled,
                      Sub(f) DirectCast(f, AboutBox1).Button1.PerformClick())
            Application.Run(Boot_Animation_Creator.My.Forms.AboutBox1)
        End If
    End Sub

    ''' <summary>Runs the job, waits for the program to end, and gives what the Software Manager stand-in in dir recorded.</summary>
    Public Function Run(job As String, dir As String) As String
        Dim log = NewLog(dir)
        Using child = Process.Start(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BootAnimationCreator.Tests.exe"), job)
            Assert.True(child.WaitForExit(60000))
        End Using
        Return WaitFor(log)
    End Function
End Module
