' Stand-in for the RenleTro utility library's Security class (not available here): the SHA-256
' hash used for the stored password.
Imports System.Security.Cryptography
Imports System.Text

Namespace RenleTro.Utility

    Public NotInheritable Class Security

        Private Sub New()
        End Sub

        ''' <summary>Lowercase hex SHA-256 of the UTF-8 bytes of the text.</summary>
        Public Shared Function EncryptStringSHA256(ByVal text As String) As String
            Using sha As SHA256 = SHA256.Create()
                Dim hash() As Byte = sha.ComputeHash(Encoding.UTF8.GetBytes(If(text, "")))
                Dim sb As New StringBuilder(hash.Length * 2)
                For Each b As Byte In hash
                    sb.Append(b.ToString("x2"))
                Next
                Return sb.ToString()
            End Using
        End Function
    End Class

End Namespace
