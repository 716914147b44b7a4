' Stand-in for the RenleTro.DorreLio.Core client library and the Core server it talks to.

Namespace RenleTro.DorreLio.Core

    Public Delegate Sub ItemShippedDelegate(q As ItemShippedResponse)

    ''' <summary>One scan reported by a mobile station.</summary>
    Public Class ItemShippedResponse

        Public Property RFIDEPC As String = ""

        Public Property ShipType As String = ""

        Public Property StationId As String = ""

    End Class

End Namespace
