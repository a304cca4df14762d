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
    Sub FourPanesWithAirGaps_StayInsideTheGlassTable()
        ' Two floors, panes float 3 ×4 with gaps L-A-A and A-A-L: rows 1 to 4, each laid out pane,
        ' gap, pane, gap, pane, gap, pane left of the glass table's right rule (x 760 on screen,
        ' 512 on the printed page), which the rib column follows. Text on that rule would reach
        ' into the strip between the rule and the rib type. Screen and clipboard copy: rows of 50
        ' from y 320; printed page 1: rows of 32 from y 234.
        ShowWallResult(Of Result_AvailJudge_rib_wall)(6, 2,
            Sub(f)
                Assert.Equal(4, RowCount(f, "cj"))
                ' Four rows of height h from y top, each without its rules.
                Dim strip = Sub(img As Bitmap, x0 As Integer, x1 As Integer, top As Integer, h As Integer)
                                For x = x0 To x1
                                    For y = top + 2 To top + 4 * h - 2
                                        If (y - top) Mod h > 1 AndAlso (y - top) Mod h < h - 1 Then Assert.True(img.GetPixel(x, y).R > 128, "ink at " & x & "," & y)
                                    Next
                                Next
                            End Sub
                strip(CType(f.AvailJudgePictureBox.Image, Bitmap), 762, 768, 320, 50)
                strip(CType(f.ClipPictureBox.Image, Bitmap), 762, 768, 320, 50)
                PrintedPages(f, f.PrintToolStripMenuItem, Sub(page) strip(page, 514, 518, 234, 32))
            End Sub, floors:=2, glass:={Wall_pane({2, 2, 2, 2}, {1, 2, 2}), Wall_pane({2, 2, 2, 2}, {2, 2, 1})})
    End Sub

    <Fact>
    Sub Calculate_SixtyFloorsOfFivePanes_ShowsTheWholeReport()
        ShowWallResult(Of Result_AvailJudge_rib_wall)(6, 2, Sub(f) AssertReportNotCut(f.AvailJudgePictureBox), floors:=60, panes:=5)
    End Sub
End Class
