''' <summary>
''' One "p count pause folder" line of desc.txt.
''' </summary>
Public Class LoopItem
    Public folderName As String
    Public loopNumber As Integer
    Public loopDelay As Integer
End Class
