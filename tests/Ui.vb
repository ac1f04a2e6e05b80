''' <summary>
''' Answers the windows that the program opens (message boxes and Mono's managed file and folder
''' dialogs, which block the thread that opened them), as a user would: on that window's own thread.
''' </summary>
Module Ui
    Private Function Field(Of T)(o As Object, name As String, type As Type) As T
        Return CType(type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o), T)
    End Function

    ''' <summary>Runs act on the first shown form that fits, once; the task fails when none shows up.</summary>
    Public Function Answer(fits As Func(Of Form, Boolean), act As Action(Of Form)) As Tasks.Task
        Return Tasks.Task.Run(
            Sub()
                For i = 1 To 300
                    Thread.Sleep(100)
                    Dim forms() As Form = {}
                    Try
                        forms = Application.OpenForms.Cast(Of Form).ToArray()
                    Catch ex As InvalidOperationException
                    End Try
                    Dim f = forms.FirstOrDefault(Function(x) x.IsHandleCreated AndAlso x.Visible AndAlso fits(x))
                    If f IsNot Nothing Then
                        f.Invoke(Sub() act(f))
                        Return
                    End If
                Next
                Throw New TimeoutException("No window to answer showed up.")
            End Sub)
    End Function

    Public Function MessageText(f As Form) As String
        If f.GetType().Name <> "MessageBoxForm" Then Return Nothing
        Return Field(Of String)(f, "msgbox_text", f.GetType())
    End Function

    ''' <summary>Clicks the button of the message box whose text starts so; the task gives the whole text.</summary>
    Public Function AnswerMessage(start As String, button As String) As Tasks.Task(Of String)
        Dim text As String = Nothing
        Dim answered = Answer(Function(f) If(MessageText(f), "").StartsWith(start),
                              Sub(f)
                                  text = MessageText(f)
                                  f.Controls.OfType(Of Button).First(Function(b) b.Text = button).PerformClick()
                              End Sub)
        Return answered.ContinueWith(Function(t)
                                         t.Wait()
                                         Return text
                                     End Function)
    End Function

    ''' <summary>Picks a path in the next folder or file dialog.</summary>
    Public Function AnswerDialog(path As String) As Tasks.Task
        Return Answer(Function(f) f.GetType().Name = "DialogForm",
                      Sub(f)
                          Dim dialog = Field(Of CommonDialog)(f, "owner", f.GetType())
                          If TypeOf dialog Is FileDialog Then
                              Field(Of ComboBox)(dialog, "fileNameComboBox", GetType(FileDialog)).Text = path
                              Field(Of Button)(dialog, "openSaveButton", GetType(FileDialog)).PerformClick()
                          Else
                              CType(dialog, FolderBrowserDialog).SelectedPath = path
                              f.DialogResult = DialogResult.OK
                          End If
                      End Sub)
    End Function
End Module
