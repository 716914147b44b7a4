' Stand-in for the RenleTro.DorreLio.Core client library and the Core server it talks to.
' The Core is a folder: the endpoint name is its path (relative to the current directory,
' or absolute). It is reached while the folder exists. Its assets.csv is the asset master,
' and each file in its scans\ subfolder is a mobile station's report, one scan a line:
' ShipType,RFIDEPC,StationId.

Imports System.Globalization
Imports System.IO
Imports System.Threading

Namespace RenleTro.DorreLio.Core

    ''' <summary>
    ''' Imitates the Core client by watching a folder instead of a server. Start runs a background
    ''' thread that checks once a second whether the folder exists. It raises
    ''' ConnectionStatusChanged and AuthenticationChanged on the first check and on each change.
    ''' While the folder is reached, it reads and deletes each scans file and reports every
    ''' non-blank line through CoreCallbackHandler's Item_ShippedEvent, all on the worker thread.
    ''' Ship_LoadItem and AssetMaster_GetByJobNbr reread assets.csv on each call, skip rows with
    ''' fewer than ten fields, and return False when the folder is missing or reading fails with an
    ''' I/O or access error. A missing assets.csv gives True with an empty list. Shutdown only
    ''' signals the thread, and IsRunning turns False once the loop ends.
    ''' </summary>
    Public Class CoreClientControl

        Public Delegate Sub AuthenticationChangedDelegate(sender As Object, status As CoreAuthResponse)

        Public Delegate Sub ConnectionStatusChangedDelegate(sender As Object, connected As Boolean)

        Public Event AuthenticationChanged As AuthenticationChangedDelegate

        Public Event ConnectionStatusChanged As ConnectionStatusChangedDelegate

        Private Const ASSETS_FILE As String = "assets.csv"
        Private Const SCANS_FOLDER As String = "scans"
        Private Const CHECK_INTERVAL_MS As Integer = 1000
        Private Const LAST_SEEN_FORMAT As String = "yyyy-MM-dd HH:mm"

        Private ReadOnly m_corePath As String
        Private ReadOnly m_deviceId As String
        Private m_thread As Thread
        Private m_stopSignal As ManualResetEvent
        Private m_isConnected As Boolean
        Private m_isRunning As Boolean

        Public Sub New(endpointName As String, deviceId As String)
            m_corePath = ResolveCorePath(endpointName)
            m_deviceId = If(deviceId, "")
        End Sub

        Public ReadOnly Property IsConnected As Boolean
            Get
                Return m_isConnected
            End Get
        End Property

        Public ReadOnly Property IsRunning As Boolean
            Get
                Return m_isRunning
            End Get
        End Property

        ''' <summary>Starts the background thread that watches the Core folder.</summary>
        Public Sub Start()
            If m_isRunning Then Exit Sub
            m_stopSignal = New ManualResetEvent(False)
            m_thread = New Thread(AddressOf Run)
            m_thread.IsBackground = True
            m_thread.Name = "CoreClientControl"
            m_isRunning = True
            m_thread.Start()
        End Sub

        ''' <summary>Asks the thread to stop and returns at once.</summary>
        Public Sub Shutdown()
            If m_stopSignal IsNot Nothing Then m_stopSignal.Set()
        End Sub

        ''' <summary>Asks the thread to stop and waits up to ms milliseconds for it to end.</summary>
        Public Sub ShutdownWithWait(ms As Integer)
            Shutdown()
            Dim worker As Thread = m_thread
            If worker IsNot Nothing AndAlso worker IsNot Thread.CurrentThread Then worker.Join(Math.Max(ms, 0))
        End Sub

        ''' <summary>The job's load sheet rows whose assembly suffix is suffix.</summary>
        Public Function Ship_LoadItem(jobNbr As Integer, suffix As String, ByRef resp As AssetMstrListResponse) As Boolean
            Dim rows As List(Of AssetMaster) = Nothing
            resp = New AssetMstrListResponse()
            If Not ReadAssets(rows) Then Return False

            Dim job As String = jobNbr.ToString(CultureInfo.InvariantCulture)
            Dim wanted As String = If(suffix, "").Trim()
            For Each row As AssetMaster In rows
                If row.JobNbr = job AndAlso AssemblySuffix(row.Assembly) = wanted Then resp.AssetList.Add(row)
            Next
            Return True
        End Function

        ''' <summary>All of the job's asset master rows.</summary>
        Public Function AssetMaster_GetByJobNbr(jobNbr As String, ByRef resp As AssetMstrListResponse) As Boolean
            Dim rows As List(Of AssetMaster) = Nothing
            resp = New AssetMstrListResponse()
            If Not ReadAssets(rows) Then Return False

            Dim job As String = If(jobNbr, "").Trim()
            For Each row As AssetMaster In rows
                If row.JobNbr = job Then resp.AssetList.Add(row)
            Next
            Return True
        End Function

        Private Sub Run()
            Try
                Dim firstCheck As Boolean = True
                Do
                    Try
                        CheckCore(firstCheck)
                    Catch ex As Exception
                        Diagnostics.Debug.WriteLine("CoreClientControl: " & ex.Message)
                    End Try
                    firstCheck = False
                Loop Until m_stopSignal.WaitOne(CHECK_INTERVAL_MS)
            Finally
                m_isConnected = False
                m_isRunning = False
            End Try
        End Sub

        Private Sub CheckCore(firstCheck As Boolean)
            Dim reached As Boolean = Directory.Exists(m_corePath)
            If firstCheck OrElse reached <> m_isConnected Then
                m_isConnected = reached
                RaiseEvent ConnectionStatusChanged(Me, reached)
                If reached Then
                    Dim status As New CoreAuthResponse(ErrorCode.None, "")
                    status.Name = m_deviceId
                    RaiseEvent AuthenticationChanged(Me, status)
                Else
                    RaiseEvent AuthenticationChanged(Me, New CoreAuthResponse(ErrorCode.NotConnected, NotReachedMessage()))
                End If
            End If
            If reached Then ReadScans()
        End Sub

        ''' <summary>Raises Item_ShippedEvent for each line of each scan file, in file name order.</summary>
        Private Sub ReadScans()
            Dim scansPath As String = Path.Combine(m_corePath, SCANS_FOLDER)
            If Not Directory.Exists(scansPath) Then Exit Sub

            Dim files As String() = Directory.GetFiles(scansPath)
            Array.Sort(files, StringComparer.Ordinal)
            For Each scanFile As String In files
                If m_stopSignal.WaitOne(0) Then Exit Sub
                Dim lines As List(Of String) = TakeScanFile(scanFile)
                If lines Is Nothing Then Continue For
                For Each line As String In lines
                    If line.Trim() = "" Then Continue For
                    Dim parts As String() = line.Split(New Char() {","c}, 3)
                    Dim q As New ItemShippedResponse()
                    q.ShipType = parts(0).Trim()
                    If parts.Length > 1 Then q.RFIDEPC = parts(1).Trim()
                    If parts.Length > 2 Then q.StationId = parts(2).Trim()
                    Try
                        CoreCallbackHandler.RaiseItemShipped(q)
                    Catch ex As Exception
                        Diagnostics.Debug.WriteLine("CoreClientControl: " & ex.Message)
                    End Try
                Next
            Next
        End Sub

        ''' <summary>Reads and deletes a scan file. Nothing when it is still in use.</summary>
        Private Function TakeScanFile(scanFile As String) As List(Of String)
            Dim lines As New List(Of String)
            Try
                Using stream As New FileStream(scanFile, FileMode.Open, FileAccess.Read, FileShare.None)
                    Using reader As New StreamReader(stream)
                        Dim line As String = reader.ReadLine()
                        Do While line IsNot Nothing
                            lines.Add(line)
                            line = reader.ReadLine()
                        Loop
                    End Using
                End Using
                File.Delete(scanFile)
            Catch ex As IOException
                Return Nothing
            Catch ex As UnauthorizedAccessException
                Return Nothing
            End Try
            Return lines
        End Function

        ''' <summary>Reads assets.csv. False when the Core is not reached or the file can't be read.</summary>
        Private Function ReadAssets(ByRef rows As List(Of AssetMaster)) As Boolean
            rows = New List(Of AssetMaster)
            If Not Directory.Exists(m_corePath) Then Return False

            Dim assetsFile As String = Path.Combine(m_corePath, ASSETS_FILE)
            If Not File.Exists(assetsFile) Then Return True

            Dim lines As String()
            Try
                lines = File.ReadAllLines(assetsFile)
            Catch ex As IOException
                Return False
            Catch ex As UnauthorizedAccessException
                Return False
            End Try

            ' The first line is the header.
            For i As Integer = 1 To lines.Length - 1
                If lines(i).Trim() = "" Then Continue For
                Dim fields As String() = lines(i).Split(","c)
                If fields.Length < 10 Then Continue For
                For f As Integer = 0 To fields.Length - 1
                    fields(f) = fields(f).Trim()
                Next

                Dim row As New AssetMaster()
                row.RFIDEPC = fields(0)
                row.JobNbr = fields(1)
                row.Assembly = fields(2)
                row.Component = fields(3)
                row.Type = fields(4)
                row.Height = ParseDecimal(fields(5))
                row.Width = ParseDecimal(fields(6))
                row.LoadStatus = fields(7)
                row.LastSeenStation = fields(8)
                row.LastSeen = ParseDate(fields(9))
                rows.Add(row)
            Next
            Return True
        End Function

        Private Function NotReachedMessage() As String
            Return String.Format("The Core was not reached: folder '{0}' was not found.", m_corePath)
        End Function

        ''' <summary>The text after the assembly's last digit, so "12C" gives "C".</summary>
        Private Shared Function AssemblySuffix(assembly As String) As String
            Dim text As String = If(assembly, "")
            Dim i As Integer = text.Length - 1
            Do While i >= 0 AndAlso Not Char.IsDigit(text(i))
                i -= 1
            Loop
            Return text.Substring(i + 1)
        End Function

        Private Shared Function ParseDecimal(text As String) As Decimal
            Dim value As Decimal
            Decimal.TryParse(text, NumberStyles.Number, CultureInfo.InvariantCulture, value)
            Return value
        End Function

        Private Shared Function ParseDate(text As String) As Date
            Dim value As Date
            Date.TryParseExact(text, LAST_SEEN_FORMAT, CultureInfo.InvariantCulture, DateTimeStyles.None, value)
            Return value
        End Function

        Private Shared Function ResolveCorePath(endpointName As String) As String
            Dim name As String = If(endpointName, "").Trim()
            If name = "" Then Return ""
            Try
                Return Path.GetFullPath(name)
            Catch ex As Exception
                Return name
            End Try
        End Function

    End Class

End Namespace
