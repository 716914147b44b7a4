' Stand-in for the RenleTro library's GlobalData module (not available here): the client name
' the program reports to the event log.
Imports System.Diagnostics

Namespace RenleTro

    Public Module GlobalData

        ''' <summary>The running program's process name.</summary>
        Public ReadOnly Property ProcessClientName As String
            Get
                Using p As Process = Process.GetCurrentProcess()
                    Return p.ProcessName
                End Using
            End Get
        End Property
    End Module

End Namespace
