' The program hides its display strings, tags, font and resource names behind this call, and
' none of them is in these sources (every first argument is ""). This is no decoder: it returns
' the value as it stands, so every hidden text stays empty.
Public Class StringDecryptor

    Public Shared Function Decrypt(ByVal value As String, ByVal key As Integer) As String
        Return value
    End Function

End Class
