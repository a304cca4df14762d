Public Class Result_ReqArea_wallTests
    <Fact>
    Sub Calculate_ShowsUsableAreaPerFloorAndOpening()
        WithProgram(Sub(intro)
                        CalculateWall(Of Result_ReqArea_wall)(2, Sub(c) c.CalCont1RadioButton.Checked = True,
                                      Sub(f)
                                          Assert.Equal(4, Field(f, "ca"))
                                          For floor = 0 To 1
                                              For opening = 0 To 1
                                                  Dim row = floor * 2 + opening + 1
                                                  Assert.Equal(floor + 1, Program.dispW_kaisuu(row))
                                                  Assert.Equal(Program.disp_G_NomThick(0, opening, 0), Program.dispW_G_NomThick(row, 0))
                                                  For load = 0 To 2
                                                      Assert.Equal(Program.Sekkei_Fuuatsu(0, floor, load), Program.dispW_Sekkei_Fuuatsu(row, load))
                                                      Assert.True(Program.ReqArea(0, floor, opening, load) > 0)
                                                      Assert.Equal(Program.ReqArea(0, floor, opening, load), Program.dispW_ReqArea_wall(row, load))
                                                  Next
                                              Next
                                          Next
                                          Assert.NotNull(f.ReqAreaPictureBox.Image)
                                          Assert.NotNull(f.ClipPictureBox.Image)
                                      End Sub)
                    End Sub)
    End Sub

    <Fact>
    Sub Print_SplitsRowsOverPages()
        ' 7 floors × 2 openings = 14 rows: 12 on the first page, 2 on the second.
        WithProgram(Sub(intro)
                        CalculateWall(Of Result_ReqArea_wall)(7, Sub(c) c.CalCont1RadioButton.Checked = True,
                                      Sub(f)
                                          Assert.Equal(2, PrintedPages(f, f.PrintToolStripMenuItem))
                                          Assert.Equal(13, Field(f, "ns"))
                                          Assert.Equal(14, Field(f, "ne"))
                                      End Sub)
                    End Sub)
    End Sub
End Class
