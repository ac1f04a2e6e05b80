Public NotInheritable Class ImageLoader
    Private Sub New()
    End Sub

    Public Shared Function FromFileNoLock(ByVal path As String) As Image
        ' Reading all bytes first releases the file handle, so the file stays editable.
        Dim imageBytes As Byte() = IO.File.ReadAllBytes(path)
        ' GDI+ reads the stream for as long as the image lives, so the stream is left open.
        Return Image.FromStream(New IO.MemoryStream(imageBytes))
    End Function
End Class
