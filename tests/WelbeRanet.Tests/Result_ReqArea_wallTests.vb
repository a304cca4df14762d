Public Class Result_ReqArea_wallTests
    <Fact>
    Sub Calculate_ShowsUsableAreaPerOpeningAndPane()
        ShowWallResult(Of Result_ReqArea_wall)(0, 1,
            Sub(f)
                Assert.Equal(Rows, RowCount(f, "ca"))
                For r = 1 To Rows
                    Dim opening = (r - 1) \ 2
                    Assert.Equal(opening + 1, CInt(Program.dispW_kaisuu(r)))
                    For load = 0 To 2
                        Assert.Equal(Program.Sekkei_Fuuatsu(0, opening, load), Program.dispW_Sekkei_Fuuatsu(r, load))
                        Assert.True(Program.ReqArea(0, opening, (r - 1) Mod 2, load) > 0)
                        Assert.Equal(Program.ReqArea(0, opening, (r - 1) Mod 2, load), Program.dispW_ReqArea_wall(r, load))
                    Next
                Next
                Assert.True(f.ReqAreaPictureBox.Height > Rows * 60, "report height " & f.ReqAreaPictureBox.Height)
            End Sub)
    End Sub

    <Fact>
    Sub Print_PutsTwelveRowsOnPageOneAndTheRestOnPageTwo()
        ShowWallResult(Of Result_ReqArea_wall)(0, 1, Sub(f) Assert.Equal(2, PrintedPages(f, f.PrintToolStripMenuItem)))
    End Sub
End Class
