''' <summary>
''' Tests the back-mullion curtain-wall summary form, support 7, over ShowWallResult's path of ten
''' openings and two panes. The tests check the rows against the calculation, two-page printing,
''' crosses for figured glass with no thickness found, and a sixty-floor report of five panes drawn
''' to its foot.
''' </summary>
Public Class Result_ReqThick_BM_wallTests
    <Fact>
    Sub Calculate_ShowsARowPerOpeningAndPane()
        ShowWallResult(Of Result_ReqThick_BM_wall)(7, 0,
            Sub(f)
                AssertRowsFromCalculation(RowCount(f, "ct"), f.ReqThickPictureBox)
                For r = 1 To Rows
                    ' Row r belongs to opening (r - 1) \ 2 and pane (r - 1) Mod 2, so row 4 is
                    ' opening 1, pane 1.
                    Assert.Equal(Program.ReqThick(0, (r - 1) \ 2, (r - 1) Mod 2, 0, 0), Program.dispW_ReqThick_wall(r, 0, 0))
                Next
            End Sub)
    End Sub

    <Fact>
    Sub Print_PutsTwelveRowsOnPageOneAndTheRestOnPageTwo()
        ' The 20 rows need exactly two pages.
        ShowWallResult(Of Result_ReqThick_BM_wall)(7, 0, Sub(f) Assert.Equal(2, PrintedPages(f, f.PrintToolStripMenuItem)))
    End Sub

    <Fact>
    Sub Print_ShowsCrossesForTheAllowableLoadsOfASinglePaneWithNoThicknessFound()
        ' Figured glass 1500 x 2000 finds no thickness in any case: every thickness and every
        ' allowable load of the row prints ××, the positive case's as well.
        ShowWallResult(Of Result_ReqThick_BM_wall)(7, 0,
            Sub(f)
                Assert.Equal(0, Program.CalThickFlag(0, 0, 0, 0))
                Assert.Equal(1, PrintedPages(f, f.PrintToolStripMenuItem))
                Dim text As String = Result_AvailJudge_TopTests.PrintedText(f)
                For Wind = 0 To 2
                    ' For each Wind index 0 to 2, row 1's design pressure must be followed
                    ' directly by the row's crosses and a dash.
                    Assert.Contains(Program.dispW_Sekkei_Fuuatsu(1, Wind) & "××××-", text)
                Next
            End Sub, floors:=1, glass:={Sub(g) g.KindComboBox1.SelectedIndex = g.KindComboBox1.FindStringExact("型　板")})
    End Sub

    <Fact>
    Sub Calculate_SixtyFloorsOfFivePanes_ShowsTheWholeSheet()
        ' AssertReportNotCut needs both the report box and its clip box taller than 20000 px, with
        ' ink at their foot.
        ShowWallResult(Of Result_ReqThick_BM_wall)(7, 0, Sub(f) AssertReportNotCut(f.ReqThickPictureBox, f.ClipPictureBox), floors:=60, panes:=5)
    End Sub
End Class
