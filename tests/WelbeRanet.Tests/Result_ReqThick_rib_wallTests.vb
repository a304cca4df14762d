Public Class Result_ReqThick_rib_wallTests
    <Fact>
    Sub Calculate_ShowsARowPerOpeningAndPane()
        ShowWallResult(Of Result_ReqThick_rib_wall)(6, 0,
            Sub(f)
                AssertRowsFromCalculation(RowCount(f, "ct"), f.ReqThickPictureBox)
                For r = 1 To Rows
                    Assert.Equal(Program.ReqThick(0, (r - 1) \ 2, (r - 1) Mod 2, 0, 0), Program.dispW_ReqThick_wall(r, 0, 0))
                Next
            End Sub)
    End Sub

    <Fact>
    Sub Print_PutsTwelveRowsOnPageOneAndTheRestOnPageTwo()
        ShowWallResult(Of Result_ReqThick_rib_wall)(6, 0, Sub(f) Assert.Equal(2, PrintedPages(f, f.PrintToolStripMenuItem)))
    End Sub

    ' A print job stopped after its first page (the user cancels it) leaves the next job's page
    ' count where the stopped one left off; the next 印刷 must print both pages again.
    <Fact>
    Sub Print_AfterAJobStoppedAtPageOne_PrintsBothPagesAgain()
        ShowWallResult(Of Result_ReqThick_rib_wall)(6, 0, Sub(f) Assert.Equal({1, 2}, {PrintJob(f, f.PrintToolStripMenuItem, True), PrintJob(f, f.PrintToolStripMenuItem, False)}))
    End Sub

    <Fact>
    Sub Calculate_SixtyFloorsOfFivePanes_ShowsTheWholeReport()
        ShowWallResult(Of Result_ReqThick_rib_wall)(6, 0, Sub(f) AssertReportNotCut(f.ReqThickPictureBox, f.ClipPictureBox), floors:=60, panes:=5)
    End Sub
End Class
