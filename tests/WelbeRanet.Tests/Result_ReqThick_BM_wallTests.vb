Public Class Result_ReqThick_BM_wallTests
    <Fact>
    Sub Calculate_ShowsARowPerOpeningAndPane()
        ShowWallResult(Of Result_ReqThick_BM_wall)(7, 0,
            Sub(f)
                AssertRowsFromCalculation(RowCount(f, "ct"), f.ReqThickPictureBox)
                For r = 1 To Rows
                    Assert.Equal(Program.ReqThick(0, (r - 1) \ 2, (r - 1) Mod 2, 0, 0), Program.dispW_ReqThick_wall(r, 0, 0))
                Next
            End Sub)
    End Sub

    <Fact>
    Sub Print_PutsTwelveRowsOnPageOneAndTheRestOnPageTwo()
        ShowWallResult(Of Result_ReqThick_BM_wall)(7, 0, Sub(f) Assert.Equal(2, PrintedPages(f, f.PrintToolStripMenuItem)))
    End Sub

    ''' <summary>
    ''' 帳壁 (H 30, b 20, floor 1 of 3 m) with バックマリオン and 必要板厚; panes are
    ''' "width,height,kind" entered on glass buttons 1.. ; act sees the open result form.
    ''' </summary>
    Private Shared Sub ShowBackMullion(panes As String(), act As Action(Of Result_ReqThick_BM_wall))
        Dim failure As Exception = Nothing
        Dim guard = Sub(a As Action)
                        Try
                            a()
                        Catch ex As Exception
                            If failure Is Nothing Then failure = ex
                        End Try
                    End Sub
        Dim shown As Boolean
        WithProgram(Sub(intro)
                        Using part As New select_calc_part
                            part.Show()
                            part.CalcPart1RadioButton.Checked = True
                            WhenShown(Of set_wind_load)(Sub(wl) guard(Sub()
                                wl.TxtInput0.Text = "30"
                                wl.TxtInput1.Text = "20"
                                WhenShown(Of Set_glass_top_height)(Sub(h) guard(Sub()
                                    h.Flr1tTextBox.Text = "1"
                                    h.Kaidaka1TextBox.Text = "3"
                                    h.OKButton.PerformClick()
                                End Sub))
                                wl.WallGlassHButton.PerformClick()
                                WhenShown(Of set_calc_condition)(Sub(scc) guard(Sub()
                                    scc.SuppMethod7RadioButton.Checked = True
                                    scc.CalCont0RadioButton.Checked = True
                                    For n = 0 To panes.Length - 1
                                        Dim p = panes(n).Split(","c)
                                        WhenShown(Of set_glass_spec)(Sub(gs) guard(Sub()
                                            gs.CalcCheckBox.Checked = True
                                            gs.GlassWTextBox.Text = p(0)
                                            gs.GlassHTextBox.Text = p(1)
                                            gs.KindComboBox1.SelectedIndex = gs.KindComboBox1.FindStringExact(p(2))
                                            gs.SetGlassOKButton.PerformClick()
                                            If gs.Visible Then gs.Close()
                                        End Sub))
                                        CType(scc.Controls.Find("GlassSpec1" & (n + 1) & "Button", True)(0), Button).PerformClick()
                                    Next
                                    WhenShown(Of Result_ReqThick_BM_wall)(Sub(f)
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
        Assert.True(shown, "Result_ReqThick_BM_wall did not open")
    End Sub

    <Fact>
    Sub Print_ShowsCrossesForTheAllowableLoadsOfASinglePaneWithNoThicknessFound()
        ' Figured glass 1500 x 2000 finds no thickness in any case: every thickness and every
        ' allowable load of the row prints ××, the positive case's as well.
        ShowBackMullion({"1500,2000,型　板"},
            Sub(f)
                Assert.Equal(0, Program.CalThickFlag(0, 0, 0, 0))
                Assert.Equal(1, PrintedPages(f, f.PrintToolStripMenuItem))
                Dim text As String = Result_AvailJudge_TopTests.PrintedText(f)
                For Wind = 0 To 2
                    Assert.Contains(Program.dispW_Sekkei_Fuuatsu(1, Wind) & "××××-", text)
                Next
            End Sub)
    End Sub

    <Fact>
    Sub Calculate_SixtyFloorsOfFivePanes_ShowsTheWholeSheet()
        ShowWallResult(Of Result_ReqThick_BM_wall)(7, 0, Sub(f) AssertReportNotCut(f.ReqThickPictureBox, f.ClipPictureBox), floors:=60, panes:=5)
    End Sub
End Class
