' Stand-in for the RenleTro.DorreLio.Core client library and the Core server it talks to.

Namespace RenleTro.DorreLio.Core

    ''' <summary>One row of the Core's asset master.</summary>
    Public Class AssetMaster

        Public Property RFIDEPC As String = ""

        Public Property JobNbr As String = ""

        Public Property Assembly As String = ""

        Public Property Component As String = ""

        Public Property Type As String = ""

        Public Property Height As Decimal

        Public Property Width As Decimal

        Public Property LoadStatus As String = ""

        Public Property LastSeenStation As String = ""

        Public Property LastSeen As Date

    End Class

    ''' <summary>A list of asset master rows.</summary>
    Public Class AssetMstrListResponse

        Public Property AssetList As New List(Of AssetMaster)

    End Class

End Namespace
