''' <summary>
''' Tests printing from the 帳壁 wind-load screen. ShowWallWindLoad takes the program through
''' select_calc_part, set_wind_load, Set_glass_top_height and then show_wind_load_wall. It arms a
''' handler for each form before the click that opens it, and it runs act while the last screen is
''' open. The first test checks the page count and that printing leaves the screen's table height
''' unchanged. The second test checks that regulation heights give their own page count.
''' </summary>
Public Class show_wind_load_wallTests
    ''' <summary>
    ''' Picks 帳壁 in select_calc_part, enters H 180, b 20 and 60 floors of 3 m (数値入力), sets the
    ''' heights mode with pick (when given) and presses 設計風荷重表示; act sees the wind-load screen.
    ''' </summary>
    Private Sub ShowWallWindLoad(act As Action(Of show_wind_load_wall), Optional pick As Action(Of set_wind_load) = Nothing)
        ' Each call gets its own WithProgram run, so the tests share no Program state.
        WithProgram(
            Sub(intro)
                Using p As New select_calc_part
                    p.Show()
                    p.CalcPart1RadioButton.Checked = True
                    WhenShown(Of set_wind_load)(Sub(f)
                                                    f.TxtInput0.Text = "180"
                                                    f.TxtInput1.Text = "20"
                                                    ' 60 floors of 3 m each give 60 × 3 = 180 m, which
                                                    ' matches the H typed above.
                                                    WhenShown(Of Set_glass_top_height)(Sub(h)
                                                                                           h.Flr1tTextBox.Text = "60"
                                                                                           h.Kaidaka1TextBox.Text = "3"
                                                                                           h.OKButton.PerformClick()
                                                                                       End Sub)
                                                    f.WallGlassHButton.PerformClick()
                                                    ' pick runs after the floor heights are stored, so
                                                    ' any mode it sets is applied on top of those 60
                                                    ' floors.
                                                    If pick IsNot Nothing Then pick(f)
                                                    WhenShown(Of show_wind_load_wall)(Sub(s)
                                                                                          act(s)
                                                                                          s.Close()
                                                                                      End Sub)
                                                    ' The show_wind_load_wall handler is armed just
                                                    ' before this click, so act sees that screen.
                                                    f.SetWLShowButton.PerformClick()
                                                    f.Close()
                                                End Sub)
                    p.SelectPartOKButton.PerformClick()
                End Using
            End Sub)
    End Sub

    <Fact>
    Sub PrintTwoPages_KeepsTheScreenTableWhole()
        ' act runs inside the form handler, so its results are passed out through these locals.
        Dim before, after, pages As Integer
        ShowWallWindLoad(Sub(s)
                             before = s.WindLoadPictureBox.Height
                             ' The height is read before and after printing, so any resize caused
                             ' by printing would show up.
                             pages = PrintedPages(s, s.PrintToolStripMenuItem)
                             after = s.WindLoadPictureBox.Height
                         End Sub)
        ' The 63-row table is expected to fill two printed pages.
        Assert.Equal(2, pages)
        ' 60 floor rows + 3 header rows of 18 px below the 370 px summary.
        Assert.Equal(63 * 18 + 370, before)
        ' Printing must leave the picture box at its screen height.
        Assert.Equal(before, after)
    End Sub

    <Fact>
    Sub PrintRegulationHeights_TakesItsPagesFromTheHeights()
        Dim pages As Integer
        ' The 60 floors entered first stay stored; the table lists the P_Cal_Cnt heights only.
        ShowWallWindLoad(Sub(s) pages = PrintedPages(s, s.PrintToolStripMenuItem),
                         Sub(f) f.WallGlaHRegRadioButton.Checked = True)
        ' The count is added to the failure message so that a wrong number of heights shows
        ' directly.
        Assert.True(Program.P_Cal_Cnt <= 35, "heights " & Program.P_Cal_Cnt)
        ' With 35 or fewer heights the table is expected to fit on one page, where the 60-floor
        ' table needs two.
        Assert.Equal(1, pages)
    End Sub
End Class
