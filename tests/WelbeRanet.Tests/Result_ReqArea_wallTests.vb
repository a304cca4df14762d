''' <summary>
''' Tests the wall usable-area report. ShowWallResult runs the calculation with the given support
''' and glass and opens Result_ReqArea_wall, whose display arrays and pictures are checked.
''' ShowCopiedGlass builds a multi-layer glass, copies it into the second glass slot and shows the
''' sheet. The pixel checks then require blank space right of the glass table on the screen picture,
''' the clipboard copy and the printed page.
''' </summary>
Public Class Result_ReqArea_wallTests
    <Fact>
    Sub Calculate_ShowsUsableAreaPerOpeningAndPane()
        ShowWallResult(Of Result_ReqArea_wall)(0, 1,
            Sub(f)
                Assert.Equal(Rows, RowCount(f, "ca"))
                For r = 1 To Rows
                    ' Two rows per opening: row 3 is opening 1, pane 0, and is shown as floor 2.
                    Dim opening = (r - 1) \ 2
                    Assert.Equal(opening + 1, CInt(Program.dispW_kaisuu(r)))
                    ' Each row carries three load cases, compared one by one.
                    For load = 0 To 2
                        Assert.Equal(Program.Sekkei_Fuuatsu(0, opening, load), Program.dispW_Sekkei_Fuuatsu(r, load))
                        Assert.True(Program.ReqArea(0, opening, (r - 1) Mod 2, load) > 0)
                        Assert.Equal(Program.ReqArea(0, opening, (r - 1) Mod 2, load), Program.dispW_ReqArea_wall(r, load))
                    Next
                Next
                ' Each row needs more than 60 pixels of report height, so a shorter picture means
                ' rows were left out.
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
        ' Gap kinds {2, 2} make three panes with two air gaps.
        ShowCopiedGlass({2, 2},
            Sub(f)
                Assert.Equal(3, RowCount(f, "ca"))
                For r = 1 To 3
                    Assert.Equal("A", Program.dispW_G_G_gap(r, 0))
                    Assert.Equal("A", Program.dispW_G_G_gap(r, 1))
                Next
                ' The glass table's right border is at x 610 and its three rows span y 320 to 470
                ' (x 434 and y 250 to 346 on the printed page); the section picture starts further
                ' right. Text of the second gap or third pane there would lie across the border.
                AssertNoInk({f.ReqAreaPictureBox.Image, f.ClipPictureBox.Image}, 614, 700, 322, 468)
                ' The printed page is drawn at a smaller scale, so the same blank strip sits at
                ' smaller coordinates.
                PrintedPages(f, f.PrintToolStripMenuItem, Sub(page) AssertNoInk({page}, 437, 520, 252, 344))
            End Sub)
    End Sub

    <Theory>
    <InlineData(2, 2, 1)>
    <InlineData(2, 1, 2)>
    <InlineData(1, 2, 2)>
    Sub Calculate_FourPanesWithAirGaps_DrawsNothingRightOfTheGlassTable(gap1 As Integer, gap2 As Integer, gap3 As Integer)
        ShowCopiedGlass({gap1, gap2, gap3},
            Sub(f)
                Assert.Equal(3, RowCount(f, "ca"))
                For r = 1 To 3
                    Assert.Equal(3, Program.disp_Num_glass(r))
                    ' Kind 2 must show as "A" and kind 1 as "L", in gap order, on every row.
                    Assert.Equal({gap1, gap2, gap3}.Select(Function(g) If(g = 2, "A", "L")), Enumerable.Range(0, 3).Select(Function(n) Program.dispW_G_G_gap(r, n)))
                Next
                ' The same places as for three panes: panes or gaps on the border would lie across it.
                AssertNoInk({f.ReqAreaPictureBox.Image, f.ClipPictureBox.Image}, 614, 700, 322, 468)
                PrintedPages(f, f.PrintToolStripMenuItem, Sub(page) AssertNoInk({page}, 437, 520, 252, 344))
            End Sub)
    End Sub

    ''' <summary>
    ''' Glass 1 with the given gap kinds (every pane like the first, air widths 12) is set under
    ''' ガラス使用可否判定, which allows it, copied, and pasted as glass 2 under 使用可能面積.
    ''' </summary>
    Private Sub ShowCopiedGlass(gapKinds As Integer(), act As Action(Of Result_ReqArea_wall))
        ' Only glass 1 is specified here; glass 2 comes from the copy in setUp.
        ShowWallResult(Of Result_ReqArea_wall)(0, 2, act, floors:=3,
            glass:={Sub(g)
                        Dim kinds = {g.KindComboBox2, g.KindComboBox3, g.KindComboBox4}
                        Dim thicks = {g.GlassThickComboBox2, g.GlassThickComboBox3, g.GlassThickComboBox4}
                        Dim gaps = {g.GapKind1ComboBox, g.GapKind2ComboBox, g.GapKind3ComboBox}
                        For n = 0 To gapKinds.Length - 1
                            ' As many extra layers as there are gaps copy the first layer's kind
                            ' and thickness, so four panes use layers 2 to 4.
                            kinds(n).SelectedIndex = g.KindComboBox1.SelectedIndex
                            thicks(n).SelectedIndex = g.GlassThickComboBox1.SelectedIndex
                        Next
                        Dim widths = {g.GapThickTextBox1, g.GapThickTextBox2, g.GapThickTextBox3}
                        For n = 0 To gapKinds.Length - 1
                            gaps(n).SelectedIndex = gapKinds(n)
                        Next
                        For n = 0 To gapKinds.Length - 1
                            ' Only air gaps get a width of 12; other gap kinds keep their own.
                            If gapKinds(n) = 2 Then widths(n).Text = "12"
                        Next
                    End Sub},
            setUp:=Sub(scc)
                       ' The order matters. Copy starts the copy, glass 1 is chosen as the source,
                       ' CalCont1 switches the calculation, glass 2 is chosen as the target, and
                       ' OK completes it.
                       scc.CopyButton.PerformClick()
                       scc.GlassSpec11Button.PerformClick()
                       scc.CalCont1RadioButton.Checked = True
                       scc.GlassSpec12Button.PerformClick()
                       scc.CopyOKButton.PerformClick()
                   End Sub)
    End Sub

    Private Sub AssertNoInk(images As Image(), x1 As Integer, x2 As Integer, y1 As Integer, y2 As Integer)
        ' Each Image is cast to Bitmap as the loop takes it, so a non-bitmap image fails with a
        ' cast error instead of an assertion.
        For Each img As Bitmap In images
            For x = x1 To x2
                For y = y1 To y2
                    ' A red channel above 128 counts as blank; any darker pixel fails with its
                    ' coordinates in the message.
                    Assert.True(img.GetPixel(x, y).R > 128, "ink at " & x & "," & y)
                Next
            Next
        Next
    End Sub
End Class
