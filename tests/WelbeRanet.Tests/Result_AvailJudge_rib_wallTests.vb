Public Class Result_AvailJudge_rib_wallTests
    <Fact>
    Sub Calculate_ShowsARowPerOpeningAndPane()
        ShowWallResult(Of Result_AvailJudge_rib_wall)(6, 2,
            Sub(f)
                AssertRowsFromCalculation(RowCount(f, "cj"), f.AvailJudgePictureBox)
                For r = 1 To Rows
                    Assert.Equal(Program.AvailJudge(0, (r - 1) \ 2, (r - 1) Mod 2, 0), Program.dispW_AvailJudge_wall(r, 0))
                    Assert.Equal(15.0!, Program.dispR_STFN_Thick(r))
                Next
            End Sub)
    End Sub

    <Fact>
    Sub Print_PutsTwelveRowsOnPageOneAndTheRestOnPageTwo()
        ShowWallResult(Of Result_AvailJudge_rib_wall)(6, 2, Sub(f) Assert.Equal(2, PrintedPages(f, f.PrintToolStripMenuItem)))
    End Sub

    <Fact>
    Sub Calculate_SixtyFloorsOfFivePanes_ShowsTheWholeReport()
        ShowWallResult(Of Result_AvailJudge_rib_wall)(6, 2, Sub(f) AssertReportNotCut(f.AvailJudgePictureBox), floors:=60, panes:=5)
    End Sub
End Class
