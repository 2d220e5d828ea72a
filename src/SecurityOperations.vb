Public Module SecurityOperations

    ''' <summary>
    ''' SHA-256 of the file's bytes, so a caller can tell whether the file changed.
    ''' </summary>
    Public Function GetFileHash(FileName As String) As Byte()
        Using Sha As Security.Cryptography.SHA256 = Security.Cryptography.SHA256.Create(), Stream As IO.FileStream = IO.File.OpenRead(FileName)
            Return Sha.ComputeHash(Stream)
        End Using
    End Function

End Module
