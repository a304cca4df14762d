Public Class Result_ReqThick_wallTests
    <Fact>
    Sub Calculate_ShowsARowPerOpeningAndPane()
        ShowWallResult(Of Result_ReqThick_wall)(0, 0,
            Sub(f)
                AssertRowsFromCalculation(RowCount(f, "ct"), f.ReqThickPictureBox)
                For r = 1 To Rows
                    Assert.True(Program.ReqThick(0, (r - 1) \ 2, (r - 1) Mod 2, 0, 0) > 0)
                    Assert.Equal(Program.ReqThick(0, (r - 1) \ 2, (r - 1) Mod 2, 0, 0), Program.dispW_ReqThick_wall(r, 0, 0))
                Next
            End Sub)
    End Sub

    <Fact>
    Sub Print_PutsTwelveRowsOnPageOneAndTheRestOnPageTwo()
        ' 2辺支持 opens the same summary; the last page prints rows 13 to 20.
        ShowWallResult(Of Result_ReqThick_wall)(2, 0,
            Sub(f)
                Assert.Equal(2, PrintedPages(f, f.PrintToolStripMenuItem))
                Assert.Equal(13, RowCount(f, "ns"))
                Assert.Equal(Rows, RowCount(f, "ne"))
            End Sub)
    End Sub

    <Fact>
    Sub Calculate_SixtyFloorsOfFivePanes_ShowsTheWholeReport()
        ShowSixtyFloorResult(Of Result_ReqThick_wall)(0, 0, Sub(f) AssertReportNotCut(f.ReqThickPictureBox, f.ClipPictureBox))
    End Sub
End Class

''' <summary>
''' WallSummaryRun's path for a tall building: H 180, floors 1〜60 of 3 m and five panes, so the
''' report's 300 rows run past the 20000-pixel box the designer gives.
''' </summary>
Friend Module SixtyFloorRun
    Sub ShowSixtyFloorResult(Of T As Form)(suppMethod As Integer, calcContent As Integer, act As Action(Of T), Optional edition As Action = Nothing)
        Dim failure As Exception = Nothing
        Dim shown As Boolean
        Dim guard = Sub(a As Action)
                        Try
                            a()
                        Catch ex As Exception
                            If failure Is Nothing Then failure = ex
                        End Try
                    End Sub
        WithProgram(
            Sub(intro)
                If edition IsNot Nothing Then edition()
                Using part As New select_calc_part
                    part.Show()
                    part.CalcPart1RadioButton.Checked = True
                    WhenShown(Of set_wind_load)(
                        Sub(wl) guard(
                            Sub()
                                wl.TxtInput0.Text = "180"
                                wl.TxtInput1.Text = "20"
                                WhenShown(Of Set_glass_top_height)(Sub(h) guard(Sub()
                                                                                   h.Flr1tTextBox.Text = "60"
                                                                                   h.Kaidaka1TextBox.Text = "3"
                                                                                   h.OKButton.PerformClick()
                                                                               End Sub))
                                wl.WallGlassHButton.PerformClick()
                                WhenShown(Of set_calc_condition)(Sub(scc) guard(
                                    Sub()
                                        CType(scc.Controls.Find("SuppMethod" & suppMethod & "RadioButton", True)(0), RadioButton).Checked = True
                                        CType(scc.Controls.Find("CalCont" & calcContent & "RadioButton", True)(0), RadioButton).Checked = True
                                        For Each pane In {New With {.Button = scc.GlassSpec11Button, .H = "2000"}, New With {.Button = scc.GlassSpec12Button, .H = "1100"},
                                                          New With {.Button = scc.GlassSpec13Button, .H = "1500"}, New With {.Button = scc.GlassSpec14Button, .H = "1800"},
                                                          New With {.Button = scc.GlassSpec15Button, .H = "1200"}}
                                            Dim h = pane.H
                                            WhenShown(Of set_glass_spec)(Sub(g) guard(Sub()
                                                                                          g.CalcCheckBox.Checked = True
                                                                                          g.GlassWTextBox.Text = "1500"
                                                                                          g.GlassHTextBox.Text = h
                                                                                          g.RibThickTextBox.Text = "15"
                                                                                          g.SetGlassOKButton.PerformClick()
                                                                                          If g.Visible Then g.Close()
                                                                                      End Sub))
                                            pane.Button.PerformClick()
                                        Next
                                        WhenShown(Of T)(Sub(f)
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
        Assert.True(shown, GetType(T).Name & " did not open")
    End Sub

    ''' <summary>
    ''' Each box is sized to its report; its bitmap must cover the box, with the notes drawn at the
    ''' report's foot on it.
    ''' </summary>
    Sub AssertReportNotCut(ParamArray boxes As PictureBox())
        For Each box In boxes
            Assert.True(box.Height > 20000, box.Name & " height " & box.Height)
            Dim bmp = CType(box.Image, Bitmap)
            Assert.True(bmp.Height >= box.Height, box.Name & " bitmap " & bmp.Size.ToString() & " box " & box.Size.ToString())
            Dim ink As Boolean
            For y = box.Height - 60 To box.Height - 1
                For x = 0 To 600
                    Dim c = bmp.GetPixel(x, y)
                    If c.A > 0 AndAlso c.R < 128 Then ink = True
                Next
            Next
            Assert.True(ink, box.Name & ": no note text at the foot of the report")
        Next
    End Sub
End Module
