Public NotInheritable Class ImageLoader
    Private Sub New()
    End Sub

    Public Shared Function FromFileNoLock(ByVal path As String) As Image
        ' Reading all bytes first releases the file handle, so the file stays editable.
        Dim imageBytes As Byte() = IO.File.ReadAllBytes(path)
        Dim image As Image
        Using ms As New IO.MemoryStream(imageBytes)
            image = Image.FromStream(ms)
        End Using
        Return image
    End Function
End Class
