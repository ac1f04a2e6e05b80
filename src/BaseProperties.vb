''' <summary>
''' Holds one program-wide size and speed that any code can read or overwrite.
''' </summary>
Module BaseProperties
    Public size As Size
    Public speed As Integer
End Module
