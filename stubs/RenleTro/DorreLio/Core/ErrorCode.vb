' Stand-in for the RenleTro.DorreLio.Core client library and the Core server it talks to.

Namespace RenleTro.DorreLio.Core

    ''' <summary>Result codes carried by Core responses.</summary>
    Public Enum ErrorCode
        None = 0
        Unknown = 1
        NotConnected = 2
    End Enum

End Namespace
