''' <summary>
''' What RALVIRIO Software Manager reads of the program, serialized by Wizard.Save.
''' </summary>
Public Class ProgramInfo
    Public appName As String
    Public dir As String
    Public exe As String
    Public updateFile As String
    Public version As String
    Public versionFile As String
    Public guid As String
End Class
