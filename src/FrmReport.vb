' Looks up assets by job number through the core client and fills a grid bound to a typed dataset,
' one row per asset. Pressing Enter in the job number box and clicking search both run
' HandleJobNumberSubmission, wrapped in the JobActive flag, while LoadRunning guards the load
' itself against re-entry. For each asset a missing or short type code is inferred from the
' assembly's last letter, then turned into a display name that decides how Component, Height and
' Width are filled. Clicking a grid row can enable a detail button that opens FrmReportDetail for
' the first selected row.
Imports CabineTRACK.DorreLio.TagStructure
Imports DevExpress.XtraGrid.Views.Grid
Imports RenleTro.Logger
Imports RenleTro.DorreLio.Core
Imports RenleTro.Windows.Forms

Public Class FrmReport
    Private TagDataTable As dsTagData.TagDataDataTable

    Private TagData As dsTagData
    ''' <summary>
    ''' Set by both entry points around the load call, so a search started while another is marked
    ''' active is skipped.
    ''' </summary>
    Private JobActive As Boolean = False
    ''' <summary>
    ''' Set only inside HandleJobNumberSubmission and reset after its Try block, so an exception
    ''' still leaves it False.
    ''' </summary>
    Private LoadRunning As Boolean = False

    Dim CoreApp As RenleTro.DorreLio.Core.CoreClientControl

    Private selectedLoc As String = "Any"

    Private Track As Boolean = False

    Public Sub New(CoreCtrl As CoreClientControl)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CoreApp = CoreCtrl

        ' The grid stays bound to this one dataset instance, so the loader and the clear button
        ' refill or empty its TagData table without rebinding.
        TagData = New dsTagData
        Me.gcReportList.DataSource = TagData
        Me.gcReportList.DataMember = "TagData"


    End Sub

    Protected Overrides Sub OnLoad(e As EventArgs)

        MyBase.OnLoad(e)
        ControlApp.ConfigureFullScreenForm(Me)
    End Sub


    Private Sub txtJobNum_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtJobNum.KeyPress

        Try


            ' Only the Enter key starts a search; other keys are typed normally.
            If e.KeyChar = ControlChars.Cr Then
                If JobActive = False Then
                    JobActive = True

                    HandleJobNumberSubmission()
                    JobActive = False

                End If

            End If

        Catch ex As Exception
            AppLogger.LogMsg(LogLevel.Error, "Form: {0}, Exception: {1}", Me.Text, ex.Message + ": " + ex.ToString)

        End Try

    End Sub


    Protected Sub HandleJobNumberSubmission()

        Const PROCMTHD As String = "HandleJobNumberSubmission"


        Try

            If Me.LoadRunning = False Then

                ' Without a running core client, nothing is loaded and the user gets a message
                ' instead.
                If (Me.CoreApp IsNot Nothing) AndAlso Me.CoreApp.IsRunning Then

                    LoadRunning = True

                    ' Old results are removed before the lookup, so a failed or empty lookup
                    ' leaves the grid empty rather than stale.
                    TagData.TagData.Clear()
                    TagData.TagData.AcceptChanges()

                    Dim JobNum As String = Me.txtJobNum.Text

                    Dim AssetListResp As AssetMstrListResponse = Nothing
                    ' When the lookup returns False, the grid stays empty and no message is shown.
                    If Me.CoreApp.AssetMaster_GetByJobNbr(JobNum, AssetListResp) Then

                        Dim AssetMstrAry As List(Of AssetMaster) = AssetListResp.AssetList
                        For Each AssetRow As AssetMaster In AssetMstrAry

                            ' An empty Assembly makes Substring throw, which ends the loop and is
                            ' logged by the handler below.
                            Dim lastchar As String = AssetRow.Assembly.Substring(AssetRow.Assembly.Length - 1)

                            ' A type of up to two characters is always replaced, even a valid one:
                            ' an existing "3" on assembly "X12A" becomes 1, Angle.
                            If AssetRow.Type = "" OrElse AssetRow.Type.Length <= 2 Then
                                If lastchar = "A" Then
                                    AssetRow.Type = 1
                                ElseIf lastchar = "B" Then
                                    AssetRow.Type = 3
                                ElseIf lastchar = "D" Then
                                    AssetRow.Type = 2
                                Else
                                    AssetRow.Type = 15
                                End If
                            End If


                            ' For example, type 3 becomes "Tube", which selects the tube branches
                            ' below.
                            Dim switchType = Convert_Type_Sort(AssetRow.Type)

                            Dim newAssetRow As dsTagData.TagDataRow = TagData.TagData.NewTagDataRow()
                            newAssetRow._Id = AssetRow.RFIDEPC
                            newAssetRow.JobNbr = AssetRow.JobNbr   '<----JobNumber- from asset master
                            newAssetRow._Assembly = AssetRow.Assembly

                            If switchType = "Tube" Then
                                newAssetRow.Component = AssetRow.Component
                            Else
                                Dim sNum As String = ""
                                ' For non-tube parts the component is all digits of the assembly
                                ' joined together. For example, "A12B3" gives 123. An assembly
                                ' with no digits gives 0.
                                For Each c As Char In AssetRow.Assembly
                                    If Char.IsDigit(c) Then
                                        sNum += c
                                    End If
                                Next


                                ' A digit run too long for Integer makes Parse throw and stops the
                                ' load.
                                newAssetRow.Component = Integer.Parse("0" & sNum)
                            End If
                            newAssetRow.Type = switchType

                            If switchType = "Tube" Then
                                newAssetRow.Height = AssetRow.Height
                                ' Tube sizes are kept to four decimal places; other types get zero
                                ' sizes.
                                newAssetRow.Height = Math.Round(newAssetRow.Height, 4)
                                newAssetRow.Width = AssetRow.Width
                                newAssetRow.Width = Math.Round(newAssetRow.Width, 4)

                            Else
                                newAssetRow.Height = 0
                                newAssetRow.Width = 0
                            End If


                            newAssetRow.LastSeen = AssetRow.LastSeenStation
                            ' Formatting with "g" drops the seconds before parsing back, so
                            ' 14:05:37 is stored as 14:05.
                            newAssetRow.Timestamp = CDate(AssetRow.LastSeen.ToString("g"))
                            ' Both a shipped asset and one marked as missing its tag count as
                            ' shipped.
                            newAssetRow.ShippedSuccess = If(AssetRow.LoadStatus = "MISSING-TAG" Or AssetRow.LoadStatus = "SHIPPED", "YES", "NO")
                            newAssetRow.EndEdit()
                            TagData.TagData.AddTagDataRow(newAssetRow)

                        Next

                    End If

                    ' Marks the new rows as unchanged, so the table holds no pending additions.
                    TagData.TagData.AcceptChanges()

                Else

                    BigMessageBox.Show("The Service is currently not available to handle the request." + vbCrLf +
                                       "Please try again later.", "System Status", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions))

                End If

            End If

        Catch ex As Exception
            AppLogger.LogMsg(LogLevel.Warn, PROCMTHD & " Exception: {0}", ex)

        End Try


        LoadRunning = False
    End Sub
    ''' <summary>
    ''' Codes 1, 2, 3, 4 and 15 become display names, and any other value is returned unchanged as
    ''' its own sort text.
    ''' </summary>
    Private Function Convert_Type_Sort(typeId As String) As String


        Dim retType As String = ""

        'Convert type for sorting
        Select Case typeId
            Case 1 'Angle
                retType = "Angle"
            Case 2 'U-Channel
                retType = "U-Channel"
            Case 3 'Tube
                retType = "Tube"
            Case 4
                retType = "Cross Brace"
            Case 15
                retType = "Unknown"
            Case Else
                retType = typeId
        End Select
        Return retType
    End Function
    Private Sub gvReportList_RowClick(sender As Object, e As RowClickEventArgs) Handles gvReportList.RowClick

        ' Any row handle other than -1 enables the detail button.
        If e.RowHandle <> -1 Then
            Me.btnTagDetail.Enabled = True
        Else
            Me.btnTagDetail.Enabled = False
        End If

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Setting DialogResult closes the form when it was shown modally and returns OK to the
        ' caller.
        Me.DialogResult = DialogResult.OK
    End Sub


    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ' Same guard as the Enter key path, so a click during an active search does nothing.
        If JobActive = True Then
            Exit Sub
        End If

        JobActive = True


        HandleJobNumberSubmission()

        JobActive = False

    End Sub

    Private Sub btnClearScreen_Click(sender As Object, e As EventArgs) Handles btnClearScreen.Click
        ' Empties the bound table, which clears the grid, and resets the job number box.
        TagData.TagData.Clear()
        TagData.TagData.AcceptChanges()

        txtJobNum.Text = ""
    End Sub

    Private Sub btnTagDetail_Click(sender As Object, e As EventArgs) Handles btnTagDetail.Click


        Try
            Dim gviewRowCount As Integer = Me.gvReportList.RowCount


            ' Only the first selected row is used; if rows exist but none is selected, the index
            ' below throws and is logged.
            If gviewRowCount > 0 Then
                Dim selectedRowIndexAry() As Integer = Me.gvReportList.GetSelectedRows()
                ' The underlying typed row supplies JobNbr, while the other values are read from
                ' grid cells.
                Dim selectedRowData As dsTagData.TagDataRow = CType(CType(Me.gvReportList.GetRow(selectedRowIndexAry(0)), DataRowView).Row, dsTagData.TagDataRow)

                Dim selectedTagId As String = Me.gvReportList.GetRowCellValue(selectedRowIndexAry(0), Me.col_Id)
                Dim selectedJobNum As String = selectedRowData.JobNbr
                Dim selectedAssembly As String = Me.gvReportList.GetRowCellValue(selectedRowIndexAry(0), Me.colAssembly)
                Dim selectedComponent As String = Me.gvReportList.GetRowCellValue(selectedRowIndexAry(0), Me.colComponent)
                Dim selectedType As String = Me.gvReportList.GetRowCellValue(selectedRowIndexAry(0), Me.colType)


                ' The detail form is shown modally and disposed when it closes.
                Using FrmTagDetail As New FrmReportDetail(CoreApp, selectedTagId, selectedJobNum, selectedAssembly, selectedComponent, selectedType)
                    FrmTagDetail.ShowDialog()
                End Using

            End If

        Catch ex As Exception
            AppLogger.LogMsg(LogLevel.Error, "Form: {0}, Exception: {1}", Me.Text, ex.Message + ": " + ex.ToString)
        End Try


    End Sub


End Class
