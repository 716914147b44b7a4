' Stand-in for the RenleTro logging library (not available here): severity levels, a shared
' AppLogger that hands each message to the loggers added to it, a logger that appends to a dated
' file in a "Logs" folder beside the program, and an event log logger that writes to standard
' error because there is no Windows event log here.
Imports System.IO
Imports System.Reflection

Namespace RenleTro.Logger

    ''' <summary>
    ''' Message severity. Synonyms share one value, so Debug = DebugInfo, Warning = Warn and
    ''' Error = ErrorMessage.
    ''' </summary>
    Public Enum LogLevel
        Debug = 0
        DebugInfo = 0
        Info = 1
        Warning = 2
        Warn = 2
        [Error] = 3
        ErrorMessage = 3
    End Enum

    ''' <summary>
    ''' A destination for log lines. Two loggers of the same type and level are the same logger.
    ''' </summary>
    Public MustInherit Class LoggerBase
        Private ReadOnly m_Level As LogLevel

        Protected Sub New(ByVal level As LogLevel)
            m_Level = level
        End Sub

        ''' <summary>The lowest severity this logger writes.</summary>
        Public ReadOnly Property Level As LogLevel
            Get
                Return m_Level
            End Get
        End Property

        ''' <summary>Writes one message of the given severity.</summary>
        Public MustOverride Sub WriteLine(ByVal level As LogLevel, ByVal message As String)

        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return obj IsNot Nothing AndAlso obj.GetType() Is Me.GetType() AndAlso
                   DirectCast(obj, LoggerBase).Level = m_Level
        End Function

        Public Overrides Function GetHashCode() As Integer
            Return Me.GetType().GetHashCode() Xor CInt(m_Level)
        End Function

        ''' <summary>
        ''' Timestamp, severity and message on one line. The severity is named by value, so
        ''' synonyms print the same name.
        ''' </summary>
        Protected Shared Function FormatLine(ByVal level As LogLevel, ByVal message As String) As String
            Dim name As String
            Select Case level
                Case LogLevel.Debug
                    name = "Debug"
                Case LogLevel.Info
                    name = "Info"
                Case LogLevel.Warning
                    name = "Warning"
                Case LogLevel.Error
                    name = "Error"
                Case Else
                    name = CInt(level).ToString()
            End Select
            Return String.Format("{0:yyyy-MM-dd HH:mm:ss.fff} [{1}] {2}", DateTime.Now, name, message)
        End Function
    End Class

    ''' <summary>
    ''' The loggers in use. Safe to call from any thread.
    ''' </summary>
    Public NotInheritable Class AppLogger
        Private Shared ReadOnly SyncRoot As New Object()
        Private Shared ReadOnly Loggers As New List(Of LoggerBase)

        Private Sub New()
        End Sub

        ''' <summary>Adds a logger unless an equal one (same type and level) is already added.</summary>
        Public Shared Sub Add(ByVal logger As LoggerBase)
            If logger Is Nothing Then Return
            SyncLock SyncRoot
                If Not Loggers.Contains(logger) Then Loggers.Add(logger)
            End SyncLock
        End Sub

        ''' <summary>Removes the added logger equal to this one (same type and level), if any.</summary>
        Public Shared Sub Remove(ByVal logger As LoggerBase)
            If logger Is Nothing Then Return
            SyncLock SyncRoot
                Loggers.Remove(logger)
            End SyncLock
        End Sub

        ''' <summary>
        ''' Writes String.Format(format, args) to each logger whose level admits the message.
        ''' When the format has no placeholders, the args follow it on the line.
        ''' </summary>
        Public Shared Sub LogMsg(ByVal level As LogLevel, ByVal format As String, ByVal ParamArray args() As Object)
            Write(level, format, args, False)
        End Sub

        ''' <summary>Writes String.Format(format, args) to every logger, whatever its level.</summary>
        Public Shared Sub LogMsgUncond(ByVal level As LogLevel, ByVal format As String, ByVal ParamArray args() As Object)
            Write(level, format, args, True)
        End Sub

        Private Shared Sub Write(ByVal level As LogLevel, ByVal format As String, ByVal args() As Object, ByVal unconditional As Boolean)
            Dim message As String
            Try
                message = String.Format(If(format, ""), If(args, New Object() {}))
                If args IsNot Nothing AndAlso args.Length > 0 AndAlso Not message.Contains("{") AndAlso message = format Then
                    message &= " " & String.Join(" ", args)
                End If
            Catch ex As FormatException
                ' A bad format string must not stop the message, so it is written as given.
                message = format
            End Try

            SyncLock SyncRoot
                For Each logger As LoggerBase In Loggers
                    If unconditional OrElse level >= logger.Level Then
                        Try
                            logger.WriteLine(level, message)
                        Catch ex As Exception
                            ' Logging never throws into the caller. The failure goes to standard error.
                            Console.Error.WriteLine("Logger {0} failed: {1}", logger.GetType().Name, ex.Message)
                        End Try
                    End If
                Next
            End SyncLock
        End Sub
    End Class

    ''' <summary>
    ''' Appends lines to Logs\yyyy-MM-dd.log in the program's folder, creating the folder.
    ''' </summary>
    Public Class FileLogger
        Inherits LoggerBase

        Public Sub New(ByVal level As LogLevel)
            MyBase.New(level)
        End Sub

        Public Overrides Sub WriteLine(ByVal level As LogLevel, ByVal message As String)
            Dim folder As String = Path.Combine(ProgramFolder(), "Logs")
            Directory.CreateDirectory(folder)
            Dim file As String = Path.Combine(folder, DateTime.Now.ToString("yyyy-MM-dd") & ".log")
            System.IO.File.AppendAllText(file, FormatLine(level, message) & Environment.NewLine)
        End Sub

        ''' <summary>The entry assembly's folder, or the app domain's base folder when there is none.</summary>
        Private Shared Function ProgramFolder() As String
            Dim entry As Assembly = Assembly.GetEntryAssembly()
            If entry IsNot Nothing AndAlso Not String.IsNullOrEmpty(entry.Location) Then
                Return Path.GetDirectoryName(entry.Location)
            End If
            Return AppDomain.CurrentDomain.BaseDirectory
        End Function
    End Class

    ''' <summary>
    ''' There is no Windows event log here, so the lines go to standard error with the source and
    ''' client name.
    ''' </summary>
    Public Class WindowsEventLogLogger
        Inherits LoggerBase

        Private ReadOnly m_ClientName As String
        Private ReadOnly m_Source As String

        Public Sub New(ByVal level As LogLevel, ByVal clientName As String, ByVal source As String)
            MyBase.New(level)
            m_ClientName = clientName
            m_Source = source
        End Sub

        Public Overrides Sub WriteLine(ByVal level As LogLevel, ByVal message As String)
            Console.Error.WriteLine("{0} ({1}): {2}", m_Source, m_ClientName, FormatLine(level, message))
        End Sub
    End Class

End Namespace
