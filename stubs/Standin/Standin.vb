' Stand-in for Boot Animation Previewer (Boot Animation Previewer.exe, epreviewer.exe) and RALVIRIO Software
' Manager, which this machine lacks; stubs/install.sh puts it under their names where the program looks for
' them. It records what it was started with, on the console and in started.log beside itself: as the
' previewer, the boot animation in AppData's Boot Animation Previewer\Temp; as the Software Manager, the
' appName and version of the XML file that it is given.

Module Standin
    Sub Main(args As String())
        Dim exe = Reflection.Assembly.GetEntryAssembly().Location
        ' Started by a path with backslashes, as the program starts it, Mono puts the working folder before it.
        If exe.Contains("\") Then exe = exe.Substring(exe.IndexOf("\"c)).Replace("\", "/")
        Dim given = String.Join(" ", args)
        Dim lines As New List(Of String) From {Path.GetFileName(exe) & " " & given}
        Dim temp = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Boot Animation Previewer", "Temp")
        If Path.GetFileName(exe) = "RALVIRIO Software Manager.exe" Then
            Dim info = XDocument.Load(File.OpenRead(given)).Root
            lines.Add(info.Element("appName").Value & " " & info.Element("version").Value)
        ElseIf Directory.Exists(temp) Then
            lines.Add(File.ReadAllText(Path.Combine(temp, "desc.txt")).TrimEnd())
            For Each part In Directory.GetDirectories(temp).OrderBy(Function(d) d)
                lines.Add(Path.GetFileName(part) & ": " & String.Join(" ", Directory.GetFiles(part).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f)))
            Next
        End If
        Console.WriteLine(String.Join(Environment.NewLine, lines))
        File.AppendAllLines(Path.Combine(Path.GetDirectoryName(exe), "started.log"), lines)
    End Sub
End Module
