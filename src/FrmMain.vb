' Runs the main shipping window. It connects to a core service, shows the connection and
' authentication state, and builds a grid of load-sheet items that is checked against scan
' responses. OnLoad sets up logging, binds the grid to uData, creates and starts core, and wires
' its callbacks. Item_ShippedHandler runs on the UI thread. On the first "Ship" response after a
' clear it pulls the load sheet once, then updates, adds or deletes rows by tag id and calls
' CalculateTotals to recolour the count labels. The password-protected options dialog can replace
' core, and closing the form stops it.
Imports RenleTro
Imports RenleTro.Logger
Imports RenleTro.Utility
Imports RenleTro.DorreLio.Core

Public Class FrmMain


    ''' <summary>
    ''' Replaced whenever the endpoint changes in options, and set to Nothing by
    ''' StopCoreThreadAndChildThreads; the status callbacks and the report form read it directly.
    ''' </summary>
    Private core As CoreClientControl

    ''' <summary>
    ''' Set by the connection callback; the authentication callback reads it to decide whether to
    ''' append the verbose-logging hint.
    ''' </summary>
    Private blnConnected As Boolean
    Private blnAuthenticated As Boolean
    Private blnAlertIssued As Boolean

    Private strStatusTextCore As String
    Private strStatusTextModem As String
    Private sngProgresLineLength As Single

    ''' <summary>
    ''' Set only when an authentication succeeds while core is connected, and passed to the barcode
    ''' form.
    ''' </summary>
    Private strAuthenticatedName As String

    ''' <summary>
    ''' Used as the event log source; the same text is the process name searched for in
    ''' OnFormClosing.
    ''' </summary>
    Public Const EVENTLOGGER_SOURCE As String = "DorreLio.ShippingTents"
    Public Const EVENTLOGGER_LOGNAME As String = "DorreLio"

    Public elog As System.Diagnostics.EventLog

    Private uTable As dsTagData.TagDataDataTable
    ''' <summary>
    ''' Dataset bound to the grid; its TagData rows are the grid rows that the scan handler locates
    ''' by _Id.
    ''' </summary>
    Private uData As dsTagData
    ''' <summary>
    ''' Grid row handle from the last LocateByValue, negative when no row matched.
    ''' </summary>
    Private rowIndex As Integer
    ''' <summary>
    ''' This count and the next are recomputed from the grid by CalculateTotals and count only rows
    ''' whose ShippedSuccess is "Success".
    ''' </summary>
    Private intNbrExpected As Integer
    Private intNbrNotExpected As Integer
    ''' <summary>
    ''' True once the load sheet has been pulled; btnClear resets it, so the next "Ship" response
    ''' pulls again.
    ''' </summary>
    Private bShipReadCheck As Boolean
    ''' <summary>
    ''' Running count of rows added from load-sheet pulls; while it is zero the total label falls
    ''' back to the grid row count.
    ''' </summary>
    Private intNbrLoaded As Integer
    Private blnShuttingDown As Boolean

#Region "Overrides"
    ''' <summary>
    ''' Everything runs inside one Try, so if a step fails the rest are skipped (core may stay
    ''' Nothing), the error is logged, and the form still shows.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        ' Set up logging
        Try

            ' The verbose setting lowers the file log threshold to Info; otherwise only warnings
            ' and above are written.
            If App.Configuration.VerboseLoggingEnabled Then
                AppLogger.Add(New FileLogger(LogLevel.Info))
            Else
                AppLogger.Add(New FileLogger(LogLevel.Warning))
            End If
            ' The base OnLoad raises the Load event only after the first loggers exist, so Load
            ' handlers can log.
            MyBase.OnLoad(e)

            ' Restore control settings
            RestoreWindowState()

            AppLogger.Add(New WindowsEventLogLogger(LogLevel.Info, ProcessClientName, EVENTLOGGER_SOURCE))
            If App.Configuration.VerboseLoggingEnabled Then
                AppLogger.Add(New FileLogger(LogLevel.DebugInfo))
            Else
                AppLogger.Add(New FileLogger(LogLevel.Warning))
            End If


            ' Created before binding; DataMember "TagData" picks the table that the grid shows.
            uData = New dsTagData

            gcTags.DataSource = uData
            gcTags.DataMember = "TagData"

            ' Called before core.Start, so it has run before any scan callback converts a tag.
            CabineTRACK.DorreLio.TagStructure.DorreLio128Factory.Register()
            Dim MyDeviceId As String
            ' Called with the same fixed flags as in the options restart, so a recreated core is
            ' given an id built the same way.
            MyDeviceId = IntelliLock.Licensing.HardwareID.CF48eoh3ED(True, True, True, True, True, False)
            core = New CoreClientControl(App.Configuration.CoreEndPointName, MyDeviceId)

            AppLogger.LogMsg(LogLevel.Warning, "CoreClientControl Instantiated for  Device Id: {0}", MyDeviceId)
            ' Attached in code rather than with Handles; the handler colours each row from its
            ' Expected and ShippedSuccess cells.
            AddHandler gvTags.RowStyle, AddressOf gvTags_RowStyle

            ' Start the thread that handles data retrieval
            AddHandler core.AuthenticationChanged, AddressOf CoreClientAuthenticationChanged
            AddHandler core.ConnectionStatusChanged, AddressOf CoreClientConnectionStatusChanged
            ' Subscribed on CoreCallbackHandler rather than on core, so it stays attached when
            ' options replace core; it is removed only in OnFormClosing.
            AddHandler CoreCallbackHandler.Item_ShippedEvent, AddressOf Item_ShippedHandler
            ' Started after all handlers are attached, so the first status changes reach the form.
            core.Start()

        Catch ex As Exception
            AppLogger.LogMsg(LogLevel.ErrorMessage, "MainForm.OnFormLoad() -  ", ex.Message & vbCrLf & ex.ToString)
        End Try
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' The base handler runs first. The core shutdown then blocks this thread for about 4.5 seconds
    ''' before the process sweep.
    ''' </summary>
    Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
        MyBase.OnFormClosing(e)

        ' Stop the core thread
        StopCoreThreadAndChildThreads()

        RemoveHandler CoreCallbackHandler.Item_ShippedEvent, AddressOf Item_ShippedHandler


        Dim Procs As Array
        ' Every process with this name whose MainWindowTitle is empty is ended; any process with a
        ' window title is left running.
        Procs = Process.GetProcessesByName("DorreLio.ShippingTents")
        For Each p As Process In Procs
            If p.MainWindowTitle = "" Then
                p.Kill()

            End If
        Next
    End Sub

    Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
        MyBase.OnFormClosed(e)
    End Sub

    ''' <summary>
    ''' When the window is maximized or minimized, RestoreBounds holds its normal-size rectangle, so
    ''' the stored Bounds is always the normal size. The configuration is written after the window
    ''' state and time are set.
    ''' </summary>
    Protected Sub SaveWindowState()

        If Me.WindowState = FormWindowState.Normal Then
            App.Configuration.Bounds = Me.Bounds
        Else
            App.Configuration.Bounds = Me.RestoreBounds
        End If
        App.Configuration.WindowState = Me.WindowState

        App.Configuration.Previous_Time_Interval = DateTime.Now
        App.Configuration.Write()
    End Sub
#End Region

#Region "Validation"

    Private Sub btnMenu_Click(sender As Object, e As EventArgs) Handles btnMenu.Click
        ' PointToScreen(0,0) is the button's top-left corner, so the menu opens upward and to the
        ' right from there.
        cmsMenu.Show(btnMenu.PointToScreen(New Point(0, 0)), ToolStripDropDownDirection.AboveRight)
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ' AcceptChanges after Clear leaves the table with no pending deletions.
        uData.TagData.Clear()
        uData.TagData.AcceptChanges()
        ' Resetting this flag makes the next "Ship" response pull the load sheet again.
        bShipReadCheck = False
        intNbrExpected = 0
        intNbrNotExpected = 0
        intNbrLoaded = 0
        lblExpectedScans.Text = String.Format(lblExpectedScans.Tag.ToString, intNbrExpected)
        ' RowCount is zero after the clear, so the total label shows 0.
        lblTotalItems.Text = String.Format(lblTotalItems.Tag.ToString, gvTags.RowCount)
        lblExpectedScans.BackColor = SystemColors.Control
        lblTotalItems.BackColor = SystemColors.Control
    End Sub

#End Region

#Region "Options Menu"


    ''' <summary>
    ''' Handle the users commands.
    ''' </summary>
    Private Sub mnuOptions_Click(sender As Object, e As EventArgs) Handles mnuOptions.Click
        Try


            ' The stored value is compared with the SHA-256 form of the typed password inside
            ' CheckPasswordEntry.
            Dim VerifyPassword As String = App.Configuration.InstalledResourceCode
            Dim PasswordResult As Boolean
            Dim cancelled As Boolean = False
            PasswordResult = CheckPasswordEntry(VerifyPassword, cancelled)

            ' A cancelled dialog or a wrong password both leave PasswordResult False, so the
            ' options never open.
            If Not PasswordResult Then Exit Sub

            ' PasswordResult is True here, so FrmOptions is constructed with False.
            Using optionsForm As New FrmOptions(Not PasswordResult)

                ' These values are captured before the dialog, so changes it makes to
                ' App.Configuration can be detected afterwards.
                Dim strOldCoreEndPoint As String = App.Configuration.CoreEndPointName
                Dim strOldStationName As String = App.Configuration.StationName
                Dim intOldMaxTagsOnScreen As Integer = App.Configuration.Max_Tags_On_Screen

                optionsForm.ShowDialog()

                ' A new endpoint means the old core is stopped and a new one is built and started.
                ' Only the authentication and connection handlers are reattached, because the
                ' shipped event is not on core.
                If strOldCoreEndPoint <> App.Configuration.CoreEndPointName Then
                    ' Restart the core connection
                    If Not core Is Nothing Then StopCoreThreadAndChildThreads()

                    Dim MyDeviceId As String
                    MyDeviceId = IntelliLock.Licensing.HardwareID.CF48eoh3ED(True, True, True, True, True, False)
                    core = New CoreClientControl(App.Configuration.CoreEndPointName, MyDeviceId)

                    AppLogger.LogMsg(LogLevel.Warning, "CoreClientControl Instantiated for  Device Id: {0}", MyDeviceId)
                    ' Start the thread that handles data retrieval
                    AddHandler core.AuthenticationChanged, AddressOf CoreClientAuthenticationChanged
                    AddHandler core.ConnectionStatusChanged, AddressOf CoreClientConnectionStatusChanged
                    core.Start()

                End If


                If strOldStationName <> App.Configuration.StationName Then
                    lblStationName.Text = App.Configuration.StationName
                    ' Centres the label. For example, a form width of 800 and a label width of 200
                    ' give Left = 400 - 100 = 300.
                    lblStationName.Left = (Me.Width / 2) - (lblStationName.Width / 2)
                End If


            End Using

        Catch ex As Exception

            ' After a failure, the status shows disconnected and the authenticated name is
            ' cleared, but only if core exists and is not connected.
            If Not core Is Nothing AndAlso Not core.IsConnected Then

                strAuthenticatedName = ""

                lblCoreStatus.Text = String.Format(lblCoreStatus.Tag.ToString, "Not Connected")
                lblCoreStatus.BackColor = Color.Red
                lblCoreStatus.ForeColor = Color.Black
            End If
            AppLogger.LogMsg(LogLevel.ErrorMessage, "mnuOptions - exception occurred ", ex)

        End Try

    End Sub


#Region "Tag Commands"

    Private Sub BarCode_Click(sender As Object, e As EventArgs) Handles mnuBarcode.Click
        ' strAuthenticatedName stays empty until an authentication succeeds. It is cleared when
        ' options fail while disconnected.
        Using barcodeForm As New FrmDisplayBarcode(strAuthenticatedName)
            barcodeForm.ShowDialog()
        End Using
    End Sub

    Private Sub TagReport_Click(sender As Object, e As EventArgs) Handles mnuTags.Click
        ' core is passed as it stands, which can be Nothing after a failed restart.
        Using reportForm As New FrmReport(core)
            reportForm.ShowDialog()
        End Using
    End Sub

    Private Sub Exit_Click(sender As Object, e As EventArgs) Handles mnuExit.Click
        ' Close goes through OnFormClosing, which stops core and runs the process sweep.
        Me.Close()
    End Sub
#End Region
#End Region

#Region "Callbacks for the Agent and Core Tag Action"


    ''' <summary>
    ''' Handles each scan response. It pulls the load sheet once, then decides from ShipType and
    ''' whether the tag is already in the grid how the grid changes.
    ''' </summary>
    Private Sub Item_ShippedHandler(response As ItemShippedResponse)
        Try
            ' Check to see if we're on the ui thread. If not, hit it up again.

            If Me.InvokeRequired Then
                ' BeginInvoke queues this same method on the UI thread and returns at once; the
                ' queued call does the work.
                Me.BeginInvoke(New ItemShippedDelegate(AddressOf Item_ShippedHandler), response)
                Exit Sub
            End If

            Dim strTagType As String = ""
            Dim Mtag As CabineTRACK.DorreLio.TagStructure.DorreLio128 = CabineTRACK.DorreLio.TagStructure.DorreLio128.TryConvertTagHexToDorreLio128(response.RFIDEPC)
            ' The tag id is everything after the first "E" in the EPC. For example, "30E1234"
            ' gives "1234"; with no "E", IndexOf is -1, so the whole string is kept.
            Dim tagID As String = response.RFIDEPC.Substring(response.RFIDEPC.IndexOf("E") + 1)
            ' Known type codes 1, 2, 3 and 15 map to labels; any other code is shown as its
            ' number.
            Select Case Mtag.TagType
                Case 1
                    strTagType = "180"
                Case 2
                    strTagType = "256"
                Case 3
                    strTagType = "360"
                Case 15
                    strTagType = "Mfg"
                Case Else
                    strTagType = Mtag.TagType.ToString
            End Select







            ' The load sheet is pulled only on a "Ship" response while no pull has happened since
            ' the last clear; other response types before that do not trigger it.
            If Not bShipReadCheck And response.ShipType = "Ship" Then
                Dim varSuffixes() As String = Nothing
                Dim strRoleSuffixes As String = App.Configuration.Assembly_Suffixes


                ' With commas, spaces are removed and the text is split on commas, so "AT, BA"
                ' gives {"AT","BA"}. Without commas it is split on single spaces, so a double
                ' space yields an empty suffix that is still queried.
                If strRoleSuffixes.Contains(",") Then
                    strRoleSuffixes = strRoleSuffixes.Replace(" ", "")
                    varSuffixes = strRoleSuffixes.Split(","c)
                Else
                    varSuffixes = strRoleSuffixes.Split(" "c)
                End If

                'now pull all items on Load Sheet
                Dim lstRows As New List(Of dsTagData.TagDataRow)
                For Each suffix As String In varSuffixes
                    Dim LR As AssetMstrListResponse = Nothing
                    ' Returns success and fills LR by reference; a False result skips that suffix
                    ' without error.
                    If core.Ship_LoadItem(Mtag.JobNbr, suffix, LR) Then
                        Dim assets As List(Of AssetMaster) = LR.AssetList
                        assets = Sort(assets)
                        For Each asset As AssetMaster In assets
                            ' An asset with an empty or "Unassigned" type gets a default from its
                            ' suffix: AT and CM give 256, BA gives 360, anything else gives Mfg.
                            If asset.Type = "" Or asset.Type = "Unassigned" Then
                                If suffix = "AT" Then
                                    asset.Type = "256"
                                ElseIf suffix = "BA" Then
                                    asset.Type = "360"
                                ElseIf suffix = "CM" Then
                                    asset.Type = "256"
                                Else
                                    asset.Type = "Mfg"
                                End If
                            End If
                            Dim row As dsTagData.TagDataRow
                            row = uData.TagData.NewTagDataRow
                            ' _Id is shortened as tagID is, so scans locate the row.
                            row._Id = asset.RFIDEPC.Substring(asset.RFIDEPC.IndexOf("E") + 1)
                            row.JobNbr = asset.JobNbr
                            row._Assembly = asset.Assembly
                            row.Component = asset.Component
                            row.Type = asset.Type
                            row.Height = asset.Height
                            ' Height and width are stored rounded to 4 decimal places, the same as
                            ' for tags added from scans below.
                            row.Height = Decimal.Round(row.Height, 4)
                            row.Width = asset.Width
                            row.Width = Decimal.Round(row.Width, 4)
                            ' A load status of "Ship" marks the row Success; any other status
                            ' marks it Corrected.
                            row.ShippedSuccess = If(asset.LoadStatus = "Ship", "Success", "Corrected")
                            ' Expected True marks a load-sheet row. CalculateTotals and the row
                            ' style both split on this flag.
                            row.Expected = True
                            row.EndEdit()
                            lstRows.Add(row)

                        Next
                    End If

                Next
                ' Rows are buffered, then added and counted together, so an exception while
                ' fetching or sorting adds and counts none of them.
                For Each row In lstRows
                    uData.TagData.AddTagDataRow(row)
                Next
                ' Accumulates across pulls and is reset only by btnClear.
                intNbrLoaded = intNbrLoaded + lstRows.Count
                uData.TagData.AcceptChanges()
                ' Set even when every suffix returned nothing, so no further pull happens until
                ' the grid is cleared.
                bShipReadCheck = True

            End If

            'Now search the tag data after loading Loaded Sheet
            rowIndex = gvTags.LocateByValue("_Id", tagID)
            If rowIndex >= 0 Then
                'Expected Item
                If response.ShipType = "Ship" Then
                    gvTags.SetRowCellValue(rowIndex, "ShippedSuccess", "Success")
                    gvTags.SetRowCellValue(rowIndex, "MobileStation", response.StationId)
                ElseIf response.ShipType = "Load Sheet" Then
                    ' A "Load Sheet" response marks an expected row Corrected, but removes a row
                    ' that was added as not expected.
                    If gvTags.GetRowCellValue(rowIndex, "Expected") = True Then
                        gvTags.SetRowCellValue(rowIndex, "ShippedSuccess", "Corrected")
                        gvTags.SetRowCellValue(rowIndex, "MobileStation", response.StationId)
                    Else
                        gvTags.DeleteRow(rowIndex)
                        uData.TagData.AcceptChanges()
                    End If
                ElseIf response.ShipType = "Report Not On Load Sheet" Then

                    ' A "Report Not On Load Sheet" response for a row already present deletes it,
                    ' expected or not; a later identical response would add it back as not
                    ' expected.
                    gvTags.DeleteRow(rowIndex)
                    uData.TagData.AcceptChanges()
                End If

                'If Not in the List Already
            Else
                ' Only "Report Not On Load Sheet" adds an unknown tag; "Ship" and "Load Sheet"
                ' responses for tags not in the grid change nothing.
                If response.ShipType = "Report Not On Load Sheet" Then


                    Dim row As dsTagData.TagDataRow
                    row = uData.TagData.NewTagDataRow

                    row._Id = tagID
                    row.JobNbr = Mtag.JobNbr
                    row._Assembly = Mtag.AssemblyPrefix.ToString & Mtag.AssemblySuffix
                    row.Component = Mtag.Component
                    row.Type = strTagType
                    ' Inches plus 32nds. For example, HeightIN 24 and Height32nd 8 give 24 + 8/32
                    ' = 24.25.
                    row.Height = Mtag.HeightIN + Mtag.Height32nd / 32
                    row.Height = Decimal.Round(row.Height, 4)
                    row.Width = Mtag.WidthIN + Mtag.Width32nd / 32
                    row.Width = Decimal.Round(row.Width, 4)
                    row.MobileStation = response.StationId
                    row.ShippedSuccess = "Success"
                    ' Marked not expected, so it is drawn pink and counted in intNbrNotExpected
                    ' when it is a Success.
                    row.Expected = False
                    row.EndEdit()
                    uData.TagData.AddTagDataRow(row)
                    uData.TagData.AcceptChanges()
                End If

            End If


            ' The grid is refreshed before totals, because CalculateTotals reads cell values
            ' through the grid.
            gvTags.RefreshData()
            CalculateTotals()

        Catch ex As Exception
            AppLogger.LogMsg(LogLevel.ErrorMessage, "Arrival.Tag_ReadHandler - exception occurred processing last read", ex.Message & vbCrLf & ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Sorts the passed list in place by the digits in Assembly and returns that same list.
    ''' </summary>
    Private Function Sort(assets As List(Of AssetMaster)) As List(Of AssetMaster)
        assets.Sort(Function(elementA As AssetMaster, elementB As AssetMaster)
                        '
                        ' Parse the strings as integers and compare numerically
                        ' Don't trap errors here. Just let the runtime generate the exception
                        '
                        ' We also strip out extra leading characters since the sorting is going
                        '   to be numeric and we don't want the letters to interfere.
                        '
                        Dim strValue As String = ""

                        ' Only digit characters are kept. For example, "A12B3" gives "123", which
                        ' compares as 123.
                        For Each character As Char In elementA.Assembly
                            If Char.IsDigit(character) = True Then
                                strValue = strValue & character
                            End If
                        Next character

                        ' An Assembly with no digits sorts as 0. One with more digits than fit in
                        ' Integer throws here and ends the whole load-sheet pull.
                        Dim elementAVal As Integer = Integer.Parse("0" & strValue)
                        strValue = ""

                        For Each character As Char In elementB.Assembly
                            If Char.IsDigit(character) = True Then
                                strValue = strValue & character
                            End If
                        Next character


                        Dim elementBVal As Integer = Integer.Parse("0" & strValue)

                        ' Equal numbers compare as 0, and List.Sort is not stable, so assemblies
                        ' with the same digits may come back in any order.
                        Return elementAVal.CompareTo(elementBVal)
                    End Function)
        Return assets
    End Function
    ''' <summary>
    ''' Counts Success rows, split into expected and not expected; Corrected rows and rows not yet
    ''' scanned count in neither.
    ''' </summary>
    Protected Sub CalculateTotals()
        intNbrExpected = 0
        intNbrNotExpected = 0
        For intRow As Integer = 0 To gvTags.RowCount - 1
            If gvTags.GetRowCellValue(intRow, "ShippedSuccess") = "Success" Then
                If gvTags.GetRowCellValue(intRow, "Expected") = True Then
                    intNbrExpected += 1
                Else
                    intNbrNotExpected += 1
                End If
            End If

        Next intRow

        ' The total shows the loaded count when there is one. With no load sheet it shows the grid
        ' row count.
        lblTotalItems.Text = String.Format(lblTotalItems.Tag.ToString, If(intNbrLoaded = 0, gvTags.RowCount, intNbrLoaded))
        ' The scan label shows every Success row, both expected and not expected.
        lblExpectedScans.Text = String.Format(lblExpectedScans.Tag.ToString, intNbrExpected + intNbrNotExpected)
        ' Check if the total scans is equal to the total tags.
        If intNbrExpected = gvTags.RowCount And intNbrNotExpected = 0 Then
            lblExpectedScans.BackColor = Color.LimeGreen
            lblTotalItems.BackColor = Color.LimeGreen
        Else
            lblExpectedScans.BackColor = Color.Red
            lblTotalItems.BackColor = Color.Red

        End If
    End Sub

    ''' <summary>
    ''' Colours each data row: an expected Success is green, other expected rows are left plain, and
    ''' not-expected rows are pink. Each uses a darker shade when focused.
    ''' </summary>
    Private Sub gvTags_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs)
        ' If we're in a row, set the text for the color.
        If e.RowHandle >= 0 Then

            ' Check if this is an expected tag.
            Dim expected As Boolean = gvTags.GetRowCellValue(e.RowHandle, "Expected")
            Dim state As String = gvTags.GetRowCellValue(e.RowHandle, "ShippedSuccess")

            If expected Then
                ' Only set the background green if the tag was shipped successfully.
                If state = "Success" Then
                    If gvTags.FocusedRowHandle = e.RowHandle Then
                        e.Appearance.BackColor = Color.Green
                    Else
                        e.Appearance.BackColor = Color.LightGreen
                    End If
                Else
                    ' ' Handle the other condition.
                    e.Appearance.BackColor = Color.Transparent
                End If
            Else
                ' ' Handle the other condition.
                If gvTags.FocusedRowHandle = e.RowHandle Then
                    e.Appearance.BackColor = Color.Red
                Else
                    e.Appearance.BackColor = Color.LightPink
                End If

            End If
            ' HighPriority makes these colours take precedence over the grid's own appearance
            ' settings.
            e.HighPriority = True

        End If
    End Sub

    ''' <summary>
    ''' Sets and centres the station label from configuration and writes the configuration back; no
    ''' bounds or window state are applied here.
    ''' </summary>
    Protected Sub RestoreWindowState()

        lblStationName.Text = App.Configuration.StationName
        lblStationName.Left = (Me.Width / 2) - (lblStationName.Width / 2)

        ' Save the new config settings
        App.Configuration.Write()
    End Sub


#End Region


    ''' <summary>
    ''' Hashes the typed password with SHA-256 and compares it to the stored value. It returns True
    ''' only on a match. Cancelled is set only to True, when the dialog is not OK, and never reset,
    ''' so the caller must start it False.
    ''' </summary>
    Protected Function CheckPasswordEntry(ByVal EncryptedValidPassword As String, Optional ByRef Cancelled As Boolean = False) As Boolean
        ' Set the return value from the function - assume password is not valid
        Dim RtnValue As Boolean = False

        Try
            Using PasswordForm As New FrmEnterPassword

                Dim PasswordResult As DialogResult = PasswordForm.ShowDialog()
                ' Verify password was entered correctly
                If PasswordResult = DialogResult.OK Then
                    ' Verify password is correct compared to the saved password
                    If (Security.EncryptStringSHA256(PasswordForm.Password) = EncryptedValidPassword) Then
                        RtnValue = True
                    Else
                        MessageBox.Show("Incorrect Password.  Please try again", "Invalid Password", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Else
                    Cancelled = True
                End If
            End Using

        Catch ex As Exception
            ' An exception is logged and leaves the result False, so a failure counts as a wrong
            ' password.
            AppLogger.LogMsg(LogLevel.ErrorMessage, "Condition happened while checking password. {0}", ex)

        End Try

        Return RtnValue

    End Function

#Region "Attaching Property"

    ''' <summary>
    ''' Stops the core communications thread
    ''' </summary>
    Private Sub StopCoreThreadAndChildThreads()

        Try
            If Not core Is Nothing Then
                RemoveHandler core.ConnectionStatusChanged, AddressOf CoreClientConnectionStatusChanged
                RemoveHandler core.AuthenticationChanged, AddressOf CoreClientAuthenticationChanged

                core.ShutdownWithWait(2000)
                System.Threading.Thread.Sleep(2500)
                core.Shutdown()


            End If

            ' Cleared and shown as disconnected even when core was already Nothing; an exception
            ' during shutdown skips this and keeps the old reference.
            core = Nothing
            lblCoreStatus.Text = String.Format(lblCoreStatus.Tag.ToString, "Not Connected")
            lblCoreStatus.BackColor = Color.Red
            lblCoreStatus.ForeColor = Color.Black
        Catch ex As Exception
            AppLogger.LogMsg(LogLevel.ErrorMessage, "MainForm.StopCoreThread() -  ", ex.Message & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Callback handler for when the authentication status of the user changes
    ''' Responsible for displaying status in popup when there are problems
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="status"></param>
    Private Sub CoreClientAuthenticationChanged(sender As Object, status As CoreAuthResponse)
        ' Marshals to the UI thread, then sets the status label from the authentication result and
        ' core's connection state.
        Try

            ' Check to see if we're on the ui thread. If not, hit it up again.
            If Me.InvokeRequired Then
                BeginInvoke(New CoreClientControl.AuthenticationChangedDelegate(AddressOf CoreClientAuthenticationChanged), sender, status)
                Exit Sub
            End If

            ' A missing status is treated as an "Invalid Session" error, so the label goes red.
            If status Is Nothing Then status = New CoreAuthResponse(ErrorCode.Unknown, "Invalid Session")
            AppLogger.LogMsg(LogLevel.Info, "MainForm.CoreClientAuthenticationChanged() -  newState :'{0}'", status.ErrMsg.ToString())

            If Not blnConnected Then
                ' The Contains check keeps the hint from being appended twice to the same message.
                If Not status.ErrMsg.Contains(" Please enable the Verbose logging mode in Options for more information") Then
                    status.ErrMsg += " Please enable the Verbose logging mode in Options for more information"
                End If
            End If

            ' Success needs both a non-error status and a connected core; only then is the user's
            ' name stored.
            blnAuthenticated = Not status.IsError

            ' Update the connection status on the ui
            If blnAuthenticated And core.IsConnected Then
                lblCoreStatus.Text = String.Format(lblCoreStatus.Tag.ToString, "Auth Succeeded")
                lblCoreStatus.BackColor = Color.LimeGreen
                lblCoreStatus.ForeColor = Color.Black
                strAuthenticatedName = status.Name
            Else
                lblCoreStatus.Text = String.Format(lblCoreStatus.Tag.ToString, "Not Connected")
                lblCoreStatus.BackColor = Color.Red
                lblCoreStatus.ForeColor = Color.Black
            End If
        Catch ex As Exception
            AppLogger.LogMsg(LogLevel.ErrorMessage, "MainForm.CoreClientAuthenticationChanged() -  ", ex.Message & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Callback handler for when the connection status to the Server changes
    ''' Responsible for displaying status in popup when there are problems
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="connected"></param>
    Private Sub CoreClientConnectionStatusChanged(sender As Object, connected As Boolean)
        ' Marshals to the UI thread and records the flag. A connection only turns the label green;
        ' a disconnect leaves it unchanged here, and red comes from the authentication callback or
        ' from stopping core.
        Try

            ' Check to see if we're on the ui thread. If not, hit it up again.
            If Me.InvokeRequired Then
                BeginInvoke(New CoreClientControl.ConnectionStatusChangedDelegate(AddressOf CoreClientConnectionStatusChanged), sender, connected)
                Exit Sub
            End If

            AppLogger.LogMsg(LogLevel.Info, "MainForm.CoreClientConnectionStatusChanged() -  connected: '{0}'", connected.ToString())
            blnConnected = connected

            ' Update the connection status on the ui
            If blnConnected And core.IsConnected Then
                lblCoreStatus.Text = String.Format(lblCoreStatus.Tag.ToString, "Auth Succeeded")
                lblCoreStatus.BackColor = Color.LimeGreen
                lblCoreStatus.ForeColor = Color.Black
            End If

        Catch ex As Exception
            AppLogger.LogMsg(LogLevel.ErrorMessage, "CoreClientConnectionStatusChanged - ", ex.Message & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

End Class
