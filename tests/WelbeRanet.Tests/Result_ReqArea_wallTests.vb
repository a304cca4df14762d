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
        ShowReqArea(Sub(scc, spec)
                             scc.CalCont2RadioButton.Checked = True
                             spec(Sub(g)
                                      g.KindComboBox2.SelectedIndex = g.KindComboBox1.SelectedIndex
                                      g.KindComboBox3.SelectedIndex = g.KindComboBox1.SelectedIndex
                                      g.GlassThickComboBox2.SelectedIndex = g.GlassThickComboBox1.SelectedIndex
                                      g.GlassThickComboBox3.SelectedIndex = g.GlassThickComboBox1.SelectedIndex
                                      g.GapKind1ComboBox.SelectedIndex = 2
                                      g.GapKind2ComboBox.SelectedIndex = 2
                                      g.GapThickTextBox1.Text = "12"
                                      g.GapThickTextBox2.Text = "12"
                                  End Sub)
                             scc.GlassSpec11Button.PerformClick()
                             scc.CopyButton.PerformClick()
                             scc.GlassSpec11Button.PerformClick()
                             scc.CalCont1RadioButton.Checked = True
                             scc.GlassSpec12Button.PerformClick()
                             scc.CopyOKButton.PerformClick()
                         End Sub,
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
            End Sub)
    End Sub

    ''' <summary>
    ''' The user's way to 帳壁's 使用可能面積 (4辺支持): H 30, b 20, floors 1〜3 of 3 m, then setUp
    ''' picks the glass in set_calc_condition; spec(fill) answers the next set_glass_spec (1500 x
    ''' 2000, then fill) before 計算 opens the report.
    ''' </summary>
    Private Sub ShowReqArea(setUp As Action(Of set_calc_condition, Action(Of Action(Of set_glass_spec))),
                            act As Action(Of Result_ReqArea_wall))
        Dim failure As Exception = Nothing
        Dim shown As Boolean
        Dim guard = Sub(a As Action)
                        Try
                            a()
                        Catch ex As Exception
                            If failure Is Nothing Then failure = ex
                        End Try
                    End Sub
        Dim spec = Sub(fill As Action(Of set_glass_spec))
                       WhenShown(Of set_glass_spec)(Sub(g) guard(Sub()
                                                                     g.CalcCheckBox.Checked = True
                                                                     g.GlassWTextBox.Text = "1500"
                                                                     g.GlassHTextBox.Text = "2000"
                                                                     If fill IsNot Nothing Then fill(g)
                                                                     g.SetGlassOKButton.PerformClick()
                                                                     If g.Visible Then
                                                                         g.Close()
                                                                         Throw New Exception("set_glass_spec refused the glass")
                                                                     End If
                                                                 End Sub))
                   End Sub
        WithProgram(
            Sub(intro)
                Using part As New select_calc_part
                    part.Show()
                    part.CalcPart1RadioButton.Checked = True
                    WhenShown(Of set_wind_load)(
                        Sub(wl) guard(
                            Sub()
                                wl.TxtInput0.Text = "30"
                                wl.TxtInput1.Text = "20"
                                WhenShown(Of Set_glass_top_height)(Sub(h) guard(Sub()
                                                                                   h.Flr1tTextBox.Text = "3"
                                                                                   h.Kaidaka1TextBox.Text = "3"
                                                                                   h.OKButton.PerformClick()
                                                                               End Sub))
                                wl.WallGlassHButton.PerformClick()
                                WhenShown(Of set_calc_condition)(Sub(scc) guard(
                                    Sub()
                                        scc.SuppMethod0RadioButton.Checked = True
                                        scc.CalCont1RadioButton.Checked = True
                                        setUp(scc, spec)
                                        WhenShown(Of Result_ReqArea_wall)(Sub(f)
                                                                              shown = True
                                                                              guard(Sub() act(f))
                                                                              f.Close()
                                                                          End Sub)
                                        scc.SetCalcCalcButton.PerformClick()
                                        scc.Close()
                                    End Sub))
                                wl.SetWLNextButton.PerformClick()
                                wl.Close()
                            End Sub))
                    part.SelectPartOKButton.PerformClick()
                End Using
            End Sub)
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        Assert.True(shown, "Result_ReqArea_wall did not open")
    End Sub
End Class
