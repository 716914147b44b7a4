Imports System.Reflection

''' <summary>
''' The Tags Shipped report as the station screen's menu opens it, over the job StationScreenTests
''' writes into the Core.
''' </summary>
Public Class ReportTests

    ''' <summary>Opens the report from the station screen's menu and hands it to the test.</summary>
    Private Shared Sub WithReport(test As Action(Of FrmReport))
        ' WriteJob fills assets.csv before the station screen opens, so the report has job 12345
        ' to search.
        Using core As New TempCore
            StationScreenTests.WriteJob(core)
            RunUi(Sub()
                      Using main As FrmMain = core.OpenMain()
                          ' The test runs inside this handler once mnuTags opens the report. The
                          ' Finally closes the report even when an assert fails, and RunUi then
                          ' rethrows that failure.
                          WhenShown(Of FrmReport)(Sub(report)
                                                      Try
                                                          test(report)
                                                      Finally
                                                          report.btnClose.PerformClick()
                                                      End Try
                                                  End Sub)
                          main.mnuTags.PerformClick()
                          main.Close()
                      End Using
                  End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub SearchAndEnterFillTheGridForAJobAndClearEmptiesIt()
        WithReport(Sub(report)
                       Dim grid = report.gvReportList
                       ' Looks a cell up through the row whose Assembly matches, so the asserts do
                       ' not depend on the grid's row order.
                       Dim cell = Function(assembly As String, field As String) grid.GetRowCellValue(grid.LocateByValue("Assembly", assembly), field)
                       report.txtJobNum.Text = "12345"
                       report.btnSearch.PerformClick()

                       ' All seven rows of job 12345 are listed, including the shipped ones and
                       ' 11A.
                       Assert.Equal(7, grid.RowCount)
                       ' Short types come from the assembly's letter, and a named type stays; tubes
                       ' keep their component and size.
                       Assert.Equal({"Unknown", "U-Channel", "Angle", "Tube", "Gusset"}, {"12C", "15D", "11A", "16B", "D"}.Select(Function(a) cell(a, "Type")))
                       ' 12C shows Component 12 and Height 0 although assets.csv holds 1 and
                       ' 24.25, while the tube 16B keeps its stored 2 and 72.0625; D, with no
                       ' digits, shows 0.
                       Assert.Equal("12", cell("12C", "Component"))
                       Assert.Equal("0", cell("D", "Component"))
                       Assert.Equal(0D, cell("12C", "Height"))
                       Assert.Equal("2", cell("16B", "Component"))
                       Assert.Equal(72.0625D, cell("16B", "Height"))
                       ' YES follows 16B's SHIPPED load status, while 13C's Ship gives NO.
                       Assert.Equal("YES", cell("16B", "ShippedSuccess"))
                       Assert.Equal("NO", cell("13C", "ShippedSuccess"))
                       ' LastSeen shows the LastSeenStation column, and Timestamp shows the
                       ' LastSeen column as a Date.
                       Assert.Equal("Mobile 1", cell("16B", "LastSeen"))
                       Assert.Equal(New Date(2024, 5, 13, 16, 45, 0), cell("16B", "Timestamp"))

                       ' Clear empties both the grid and the job box.
                       report.btnClearScreen.PerformClick()
                       Assert.Equal(0, grid.RowCount)
                       Assert.Equal("", report.txtJobNum.Text)

                       report.txtJobNum.Text = "12345"
                       ' OnKeyPress is protected, so reflection raises KeyPress with Enter on the
                       ' job box. Enter alone runs the search and brings back the same seven rows.
                       GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(report.txtJobNum, {New KeyPressEventArgs(ChrW(13))})
                       Assert.Equal(7, grid.RowCount)

                       report.txtJobNum.Text = "99999"
                       ' A job with no rows leaves the grid empty rather than keeping the previous
                       ' search.
                       report.btnSearch.PerformClick()
                       Assert.Equal(0, grid.RowCount)
                   End Sub)
    End Sub

    <Fact>
    Public Sub TagDetailShowsTheSelectedRow()
        WithReport(Sub(report)
                       Dim shown As String() = Nothing
                       report.txtJobNum.Text = "12345"
                       report.btnSearch.PerformClick()
                       ' Focusing the 16B row decides what Tag Detail shows.
                       report.gvReportList.FocusedRowHandle = report.gvReportList.LocateByValue("Assembly", "16B")
                       ' Registered before the click because the detail form is answered from a
                       ' timer; the labels are copied before its Close button is pressed.
                       WhenShown(Of FrmReportDetail)(Sub(detail)
                                                         shown = {detail.lblTagId.Text, detail.lblJobNbr.Text, detail.lblAssembly.Text, detail.lblComponent.Text, detail.lblType.Text}
                                                         detail.btnClose.PerformClick()
                                                     End Sub)
                       report.btnTagDetail.PerformClick()

                       ' The tag label shows 16B's full RFIDEPC from assets.csv, and the type
                       ' reads Tube, as in the grid.
                       Assert.Equal({"Tag: E3012345001642000002072020303000", "Job #: 12345", "Assembly: 16B", "Component: 2", "Type: Tube"}, shown)
                   End Sub)
    End Sub

End Class
