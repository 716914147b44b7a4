' Stand-in for the IntelliLock licensing library's HardwareID (not available here): this
' machine's device id, a SHA-256 hash of the machine's own properties shown as upper-case hex
' groups. The member keeps the library's name, CF48eoh3ED.
Imports System.Security.Cryptography
Imports System.Text

Namespace IntelliLock.Licensing

    Public NotInheritable Class HardwareID

        Private Sub New()
        End Sub

        ''' <summary>
        ''' The device id, the same on every call. Each flag puts one property into the hash:
        ''' machine name, user domain name, OS version, processor count, 64-bit OS, user name.
        ''' Gives five groups of four hex digits, e.g. "1A2B-3C4D-5E6F-7A8B-9C0D".
        ''' </summary>
        Public Shared Function CF48eoh3ED(ByVal useMachineName As Boolean, ByVal useDomainName As Boolean,
                                          ByVal useOSVersion As Boolean, ByVal useProcessorCount As Boolean,
                                          ByVal use64Bit As Boolean, ByVal useUserName As Boolean) As String
            Dim parts As New List(Of String)
            If useMachineName Then parts.Add(Environment.MachineName)
            If useDomainName Then parts.Add(Environment.UserDomainName)
            If useOSVersion Then parts.Add(Environment.OSVersion.ToString())
            If useProcessorCount Then parts.Add(Environment.ProcessorCount.ToString())
            If use64Bit Then parts.Add(Environment.Is64BitOperatingSystem.ToString())
            If useUserName Then parts.Add(Environment.UserName)

            Dim hash() As Byte
            Using sha As SHA256 = SHA256.Create()
                hash = sha.ComputeHash(Encoding.UTF8.GetBytes(String.Join("|", parts)))
            End Using

            Dim groups As New List(Of String)
            For i As Integer = 0 To 9 Step 2
                groups.Add(hash(i).ToString("X2") & hash(i + 1).ToString("X2"))
            Next
            Return String.Join("-", groups)
        End Function
    End Class

End Namespace
