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

    <Fact>
    Sub Calculate_SixtyFloorsOfFivePanes_ShowsTheWholeSheet()
        ShowWallResult(Of Result_ReqArea_wall)(0, 1, Sub(f) AssertReportNotCut(f.ReqAreaPictureBox, f.ClipPictureBox), floors:=60, panes:=5)
    End Sub

    <Fact>
    Sub Calculate_ThreePanesWithTwoAirGaps_DrawsNothingRightOfTheGlassTable()
        ' A three-pane glass with air gaps (A) on both sides is set under ガラス使用可否判定, which
        ' allows it, copied, and pasted as glass 2 under 使用可能面積.
        ShowWallResult(Of Result_ReqArea_wall)(0, 2,
            Sub(f)
                Assert.Equal(3, RowCount(f, "ca"))
                For r = 1 To 3
                    Assert.Equal("A", Program.dispW_G_G_gap(r, 0))
                    Assert.Equal("A", Program.dispW_G_G_gap(r, 1))
                Next
                ' The glass table's right border is at x 610 and its three rows span y 320 to 470;
                ' the section picture starts further right. Text of the second gap or third pane
                ' there would lie across the border.
                For Each img As Bitmap In {f.ReqAreaPictureBox.Image, f.ClipPictureBox.Image}
                    For x = 614 To 700
                        For y = 322 To 468
                            Assert.True(img.GetPixel(x, y).R > 128, "ink at " & x & "," & y)
                        Next
                    Next
                Next
            End Sub, floors:=3,
            glass:={Sub(g)
                        g.KindComboBox2.SelectedIndex = g.KindComboBox1.SelectedIndex
                        g.KindComboBox3.SelectedIndex = g.KindComboBox1.SelectedIndex
                        g.GlassThickComboBox2.SelectedIndex = g.GlassThickComboBox1.SelectedIndex
                        g.GlassThickComboBox3.SelectedIndex = g.GlassThickComboBox1.SelectedIndex
                        g.GapKind1ComboBox.SelectedIndex = 2
                        g.GapKind2ComboBox.SelectedIndex = 2
                        g.GapThickTextBox1.Text = "12"
                        g.GapThickTextBox2.Text = "12"
                    End Sub},
            setUp:=Sub(scc)
                       scc.CopyButton.PerformClick()
                       scc.GlassSpec11Button.PerformClick()
                       scc.CalCont1RadioButton.Checked = True
                       scc.GlassSpec12Button.PerformClick()
                       scc.CopyOKButton.PerformClick()
                   End Sub)
    End Sub

    <Fact>
    Sub Calculate_FourPanesWithTwoAirGaps_DrawsNothingRightOfTheGlassTable()
        ' A four-pane glass with air gaps (A) first and second and an interlayer (L) third is set
        ' under ガラス使用可否判定, copied, and pasted as glass 2 under 使用可能面積.
        ShowWallResult(Of Result_ReqArea_wall)(0, 2,
            Sub(f)
                Assert.Equal(3, RowCount(f, "ca"))
                For r = 1 To 3
                    Assert.Equal(3, Program.disp_Num_glass(r))
                    Assert.Equal("A", Program.dispW_G_G_gap(r, 0))
                    Assert.Equal("A", Program.dispW_G_G_gap(r, 1))
                    Assert.Equal("L", Program.dispW_G_G_gap(r, 2))
                Next
                ' The glass table's right border is at x 610 on the screen and clip copy, and at x
                ' 434 on the printed page, whose rows span y 250 to 346. Panes or gaps drawn on
                ' the border would lie across it.
                For Each img As Bitmap In {f.ReqAreaPictureBox.Image, f.ClipPictureBox.Image}
                    For x = 614 To 700
                        For y = 322 To 468
                            Assert.True(img.GetPixel(x, y).R > 128, "ink at " & x & "," & y)
                        Next
                    Next
                Next
                PrintedPages(f, f.PrintToolStripMenuItem,
                             Sub(page)
                                 For x = 437 To 520
                                     For y = 252 To 344
                                         Assert.True(page.GetPixel(x, y).R > 128, "printed ink at " & x & "," & y)
                                     Next
                                 Next
                             End Sub)
            End Sub, floors:=3,
            glass:={Sub(g)
                        g.KindComboBox2.SelectedIndex = g.KindComboBox1.SelectedIndex
                        g.KindComboBox3.SelectedIndex = g.KindComboBox1.SelectedIndex
                        g.KindComboBox4.SelectedIndex = g.KindComboBox1.SelectedIndex
                        g.GlassThickComboBox2.SelectedIndex = g.GlassThickComboBox1.SelectedIndex
                        g.GlassThickComboBox3.SelectedIndex = g.GlassThickComboBox1.SelectedIndex
                        g.GlassThickComboBox4.SelectedIndex = g.GlassThickComboBox1.SelectedIndex
                        g.GapKind1ComboBox.SelectedIndex = 2
                        g.GapKind2ComboBox.SelectedIndex = 2
                        g.GapKind3ComboBox.SelectedIndex = 1
                        g.GapThickTextBox1.Text = "12"
                        g.GapThickTextBox2.Text = "12"
                    End Sub},
            setUp:=Sub(scc)
                       scc.CopyButton.PerformClick()
                       scc.GlassSpec11Button.PerformClick()
                       scc.CalCont1RadioButton.Checked = True
                       scc.GlassSpec12Button.PerformClick()
                       scc.CopyOKButton.PerformClick()
                   End Sub)
    End Sub
End Class
