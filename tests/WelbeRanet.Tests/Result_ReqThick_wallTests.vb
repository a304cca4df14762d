''' <summary>
''' Tests the plain curtain-wall thickness summary. It checks rows that match the calculation with
''' positive thicknesses, two-page printing under 2辺支持, and a sixty-floor, five-pane report drawn to
''' its foot.
''' </summary>
Public Class Result_ReqThick_wallTests
    <Fact>
    Sub Calculate_ShowsARowPerOpeningAndPane()
        ShowWallResult(Of Result_ReqThick_wall)(0, 0,
            Sub(f)
                AssertRowsFromCalculation(RowCount(f, "ct"), f.ReqThickPictureBox)
                For r = 1 To Rows
                    ' Besides matching the report, every row's thickness must be above zero.
                    Assert.True(Program.ReqThick(0, (r - 1) \ 2, (r - 1) Mod 2, 0, 0) > 0)
                    Assert.Equal(Program.ReqThick(0, (r - 1) \ 2, (r - 1) Mod 2, 0, 0), Program.dispW_ReqThick_wall(r, 0, 0))
                Next
            End Sub)
    End Sub

    <Fact>
    Sub Print_PutsTwelveRowsOnPageOneAndTheRestOnPageTwo()
        ' 2辺支持 opens the same summary; the last page prints rows 13 to 20.
        ShowWallResult(Of Result_ReqThick_wall)(2, 0,
            Sub(f)
                ' PrintedPages calls pd_PrintPage until HasMorePages ends, so ns and ne are read
                ' as the last page left them.
                Assert.Equal(2, PrintedPages(f, f.PrintToolStripMenuItem))
                Assert.Equal(13, RowCount(f, "ns"))
                Assert.Equal(Rows, RowCount(f, "ne"))
            End Sub)
    End Sub

    <Fact>
    Sub Calculate_SixtyFloorsOfFivePanes_ShowsTheWholeReport()
        ShowWallResult(Of Result_ReqThick_wall)(0, 0, Sub(f) AssertReportNotCut(f.ReqThickPictureBox, f.ClipPictureBox), floors:=60, panes:=5)
    End Sub
End Class
