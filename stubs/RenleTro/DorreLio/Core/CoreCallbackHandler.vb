' Stand-in for the RenleTro.DorreLio.Core client library and the Core server it talks to.

Namespace RenleTro.DorreLio.Core

    ''' <summary>Passes the Core's scan reports on to whoever listens.</summary>
    Public Class CoreCallbackHandler

        Public Shared Event Item_ShippedEvent As ItemShippedDelegate

        Friend Shared Sub RaiseItemShipped(q As ItemShippedResponse)
            RaiseEvent Item_ShippedEvent(q)
        End Sub

    End Class

End Namespace
