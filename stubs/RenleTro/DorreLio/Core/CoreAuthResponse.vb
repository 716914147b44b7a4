' Stand-in for the RenleTro.DorreLio.Core client library and the Core server it talks to.

Namespace RenleTro.DorreLio.Core

    ''' <summary>The Core's answer to the device's log-in.</summary>
    Public Class CoreAuthResponse

        Private ReadOnly m_code As ErrorCode

        Public Sub New(code As ErrorCode, errMsg As String)
            m_code = code
            Me.ErrMsg = errMsg
        End Sub

        Public Property ErrMsg As String

        ''' <summary>The device name the Core knows this client by.</summary>
        Public Property Name As String = ""

        Public ReadOnly Property IsError As Boolean
            Get
                Return m_code <> ErrorCode.None
            End Get
        End Property

    End Class

End Namespace
