''' <summary>
''' The station screen as ControlApp opens it: its Core status, the load sheet that scans pull and
''' mark, and the counters.
''' </summary>
Public Class StationScreenTests

    ' Job 12345: 12C and 14C are not yet shipped, 13C and D (no digits, a named type) already are,
    ' 15D is on the D suffix and 11A on a suffix this tent doesn't load. The rows are out of
    ' assembly order, and the Core holds the codes as the tags carry them.
    Private Const Tag12C As String = "E1012345001243000001024080121600"
    Private Const Tag13C As String = "E2012345001343000001036040180000"
    Private Const Tag14C As String = "E3012345001443000001048240200800"
    Private Const Tag15D As String = "E2012345001544000001060000240000"
    ''' <summary>
    ''' TagOtherJob matches no row that WriteJob writes, so scanning it gives the station screen a
    ''' tag outside the load sheet.
    ''' </summary>
    Private Const TagOtherJob As String = "E1099999000141000001024080120000"

    ''' <summary>
    ''' Friend Shared so that ReportTests writes the same job. Each row follows the header in
    ''' TempCore.WriteAssets, and 16B has the only SHIPPED status and the earliest LastSeen.
    ''' </summary>
    Friend Shared Sub WriteJob(core As TempCore)
        core.WriteAssets("E3012345001443000001048240200800,12345,14C,1,,48.75,20.25,Loaded,Mobile 2,2024-05-14 10:02",
                         "E1012345001243000001024080121600,12345,12C,1,1,24.25,12.5,Loaded,Mobile 1,2024-05-14 09:30",
                         "E2012345001343000001036040180000,12345,13C,1,2,36.125,18,Ship,Mobile 1,2024-05-14 09:35",
                         "E2012345001544000001060000240000,12345,15D,1,2,60,24,Loaded,Mobile 2,2024-05-14 10:05",
                         "E4012345000044000001000000000000,12345,D,1,Gusset,0,0,Ship,Mobile 2,2024-05-14 10:06",
                         "E1012345001141000001010000100000,12345,11A,1,1,10,10,Loaded,Mobile 2,2024-05-14 10:07",
                         "E3012345001642000002072020303000,12345,16B,2,,72.0625,30.9375,SHIPPED,Mobile 1,2024-05-13 16:45")
    End Sub

    <Fact>
    Public Sub StatusLabelFollowsTheCoreFolder()
        ' create:=False leaves the Core folder absent, so the screen starts with no Core. FrmMain
        ' is shown directly because OpenMain waits for a connected Core.
        Using core As New TempCore(create:=False)
            RunUi(Sub()
                      Using main As New FrmMain
                          main.Show()
                          ' The status changes without any call from the test, so WaitFor pumps
                          ' messages until the text appears; the label's current text becomes the
                          ' failure message.
                          Assert.True(WaitFor(Function() main.lblCoreStatus.Text = "Core Status: Not Connected"), main.lblCoreStatus.Text)
                          Assert.Equal(Color.Red, main.lblCoreStatus.BackColor)

                          ' Creating the folder alone is enough for the label to reach Auth
                          ' Succeeded, and deleting it takes the label back to Not Connected.
                          Directory.CreateDirectory(core.Folder)
                          Assert.True(WaitFor(Function() main.lblCoreStatus.Text = "Core Status: Auth Succeeded"), main.lblCoreStatus.Text)
                          Assert.Equal(Color.LimeGreen, main.lblCoreStatus.BackColor)

                          Directory.Delete(core.Folder)
                          Assert.True(WaitFor(Function() main.lblCoreStatus.Text = "Core Status: Not Connected"), main.lblCoreStatus.Text)
                          Assert.Equal(Color.Red, main.lblCoreStatus.BackColor)
                          main.Close()
                      End Using
                  End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ScansPullAndMarkTheLoadSheet()
        Using core As New TempCore
            WriteJob(core)
            RunUi(Sub()
                      Using main As FrmMain = core.OpenMain()
                          Dim grid = main.gvTags
                          ' The grid's _Id column holds a tag without its first character, so the
                          ' lookup drops that character from the constant.
                          Dim cell = Function(tag As String, field As String) grid.GetRowCellValue(grid.LocateByValue("_Id", tag.Substring(1)), field)

                          ' The first Ship scan of job 12345 pulls its load sheet: five rows, with
                          ' 11A and 16B left out.
                          core.Scan("Ship", Tag12C, "Mobile 3")
                          Assert.True(WaitFor(Function() grid.RowCount = 5))
                          ' The order differs from assets.csv (14C, 12C, 13C, 15D, D): the C rows
                          ' come in number order, then the D-suffix rows with D ahead of 15D.
                          Assert.Equal({"12C", "13C", "14C", "D", "15D"}, Enumerable.Range(0, 5).Select(Function(i) grid.GetRowCellValue(i, "Assembly")))
                          ' 14C's empty Type cell shows as Mfg.
                          Assert.Equal("Mfg", cell(Tag14C, "Type"))
                          Assert.Equal("Success", cell(Tag12C, "ShippedSuccess"))
                          ' MobileStation comes from the scan's third field, here Mobile 3.
                          Assert.Equal("Mobile 3", cell(Tag12C, "MobileStation"))
                          ' 14C is loaded but not yet scanned, and it already reads Corrected.
                          Assert.Equal("Corrected", cell(Tag14C, "ShippedSuccess"))
                          ' 12C scanned, 13C and D already shipped, of five expected.
                          Assert.Equal("Scans Expected: 5", main.lblTotalItems.Text)
                          ' lblExpectedScans carries the Total Items text and is red while only
                          ' three of the five expected are done.
                          Assert.Equal("Total Items: 3", main.lblExpectedScans.Text)
                          Assert.Equal(Color.Red, main.lblExpectedScans.BackColor)

                          ' A Load Sheet scan turns the already-shipped 13C to Corrected and takes
                          ' it out of the count, from 3 down to 2.
                          core.Scan("Load Sheet", Tag13C)
                          Assert.True(WaitFor(Function() cell(Tag13C, "ShippedSuccess") = "Corrected"))
                          Assert.Equal("Total Items: 2", main.lblExpectedScans.Text)

                          ' A tag from another job adds a sixth row marked not expected. Its job,
                          ' assembly and height come from the tag alone, since assets.csv has no
                          ' row for it, and the count goes 2 + 1 = 3.
                          core.Scan("Report Not On Load Sheet", TagOtherJob, "Mobile 2")
                          Assert.True(WaitFor(Function() grid.RowCount = 6))
                          Assert.Equal(False, cell(TagOtherJob, "Expected"))
                          Assert.Equal("99999", cell(TagOtherJob, "JobNbr"))
                          Assert.Equal("1A", cell(TagOtherJob, "Assembly"))
                          Assert.Equal(24.25D, CDec(cell(TagOtherJob, "Height")))
                          Assert.Equal("Total Items: 3", main.lblExpectedScans.Text)
                          ' A second Report Not On Load Sheet scan of the same tag removes the row
                          ' again.
                          core.Scan("Report Not On Load Sheet", TagOtherJob)
                          Assert.True(WaitFor(Function() grid.RowCount = 5))

                          ' Shipping 13C and 14C makes four of five, so the Scans Expected label
                          ' stays red until 15D is scanned.
                          For Each tag As String In {Tag13C, Tag14C}
                              core.Scan("Ship", tag)
                          Next
                          Assert.True(WaitFor(Function() cell(Tag14C, "ShippedSuccess") = "Success"))
                          Assert.Equal(Color.Red, main.lblTotalItems.BackColor)
                          core.Scan("Ship", Tag15D)
                          ' The fifth scan turns both labels green and Total Items to 5.
                          Assert.True(WaitFor(Function() main.lblTotalItems.BackColor = Color.LimeGreen))
                          Assert.Equal(Color.LimeGreen, main.lblExpectedScans.BackColor)
                          Assert.Equal("Total Items: 5", main.lblExpectedScans.Text)

                          ' An unexpected tag after the load is complete turns the Scans Expected
                          ' label red again.
                          core.Scan("Report Not On Load Sheet", TagOtherJob)
                          Assert.True(WaitFor(Function() grid.RowCount = 6))
                          Assert.Equal(Color.Red, main.lblTotalItems.BackColor)
                          main.Close()
                      End Using
                  End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ClearTagsEmptiesTheGridAndResetsTheCounters()
        ' No WriteJob here: the one scan is of a tag outside any load sheet, so it is the only
        ' row.
        Using core As New TempCore
            RunUi(Sub()
                      Using main As FrmMain = core.OpenMain()
                          core.Scan("Report Not On Load Sheet", TagOtherJob)
                          Assert.True(WaitFor(Function() main.gvTags.RowCount = 1))
                          ' One unexpected tag is enough to make Total Items red.
                          Assert.Equal(Color.Red, main.lblExpectedScans.BackColor)

                          ' Clear resets both counters to 0 and both label colors to
                          ' SystemColors.Control.
                          main.btnClear.PerformClick()

                          Assert.Equal(0, main.gvTags.RowCount)
                          Assert.Equal("Total Items: 0", main.lblExpectedScans.Text)
                          Assert.Equal("Scans Expected: 0", main.lblTotalItems.Text)
                          Assert.Equal(SystemColors.Control, main.lblExpectedScans.BackColor)
                          Assert.Equal(SystemColors.Control, main.lblTotalItems.BackColor)
                          main.Close()
                      End Using
                  End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub DisplayBarcodeShowsTheAuthenticatedName()
        Using core As New TempCore
            RunUi(Sub()
                      Using main As FrmMain = core.OpenMain()
                          Dim shownText As String = Nothing
                          Dim decoded As ZXing.Result = Nothing
                          ' Registered before mnuBarcode opens the barcode form, which is read and
                          ' closed from this handler.
                          WhenShown(Of FrmDisplayBarcode)(Sub(barcode)
                                                              shownText = barcode.lblBarcodeText.Text
                                                              ' Read the bars off the screen, as drawn.
                                                              barcode.Refresh()
                                                              ' CopyFromScreen captures the picture box's client
                                                              ' area in screen coordinates, so the form must be
                                                              ' visible and drawn there.
                                                              Dim box As Rectangle = barcode.picBarcode.RectangleToScreen(barcode.picBarcode.ClientRectangle)
                                                              Using shown As New Bitmap(box.Width, box.Height)
                                                                  Using screen As Graphics = Graphics.FromImage(shown)
                                                                      screen.CopyFromScreen(box.Location, Point.Empty, box.Size)
                                                                  End Using
                                                                  ' ZXing's reader returns Nothing when no barcode
                                                                  ' decodes, which the NotNull assert below catches.
                                                                  decoded = New ZXing.BarcodeReader().Decode(shown)
                                                              End Using
                                                              barcode.btnClose.PerformClick()
                                                          End Sub)
                          main.mnuBarcode.PerformClick()

                          Assert.False(String.IsNullOrEmpty(shownText))
                          Assert.NotNull(decoded)
                          Assert.Equal(ZXing.BarcodeFormat.CODE_128, decoded.BarcodeFormat)
                          ' The bars must be Code 128 and carry the same text as the label under
                          ' them.
                          Assert.Equal(shownText, decoded.Text)
                          main.Close()
                      End Using
                  End Sub)
        End Using
        ' Built outside RunUi and never shown: with an empty name, the form creates no barcode
        ' image.
        Using notAuthenticated As New FrmDisplayBarcode("")
            Assert.Null(notAuthenticated.picBarcode.Image)
        End Using
    End Sub

End Class
