Public Class Result_AvailJudge_EPG_PFG_wallTests
    ''' <summary>Behind the edition check: the plus edition's flags and a small Dg_file3.dat.</summary>
    Private Shared Sub PlusEdition()
        Program.Lorsanor_Flag = 0
        Program.Nsg_Flag = 1
        Result_AvailJudge_EPG_PFGTests.Write_plate_table()
        Program.EpgPfg_Data_File = "Dg_file3.dat"
        EP_out.EpgPfg_DTREAD()
    End Sub

    <Fact>
    Sub PlusEdition_Calculate_ShowsStressDeflectionAndJudgementPerRow()
        ShowWallResult(Of Result_AvailJudge_EPG_PFG_wall)(4, 2,
            Sub(f)
                AssertRowsFromCalculation(RowCount(f, "cj"), f.AvailJudgePictureBox)
                For r = 1 To Rows
                    Dim floor = (r - 1) \ 2, glass = (r - 1) Mod 2
                    Assert.True(Program.Strs_EPG_PFG(0, floor, glass, 0, 0, 0) > 0)
                    Assert.Equal(Program.Strs_EPG_PFG(0, floor, glass, 0, 0, 0), Program.dispW_Strs_EPG_PFG(r, 0, 0, 0))
                    Assert.Equal(Program.Disp_EPG_PFG(0, floor, glass, 0), Program.dispW_Disp_EPG_PFG(r, 0))
                    Assert.Equal(Program.AvailJudgeEPG_PFG(0, floor, glass, 0), Program.dispW_AvailJudgeEPG_PFG(r, 0))
                Next
            End Sub, AddressOf PlusEdition)
        IO.File.Delete("Dg_file3.dat")
    End Sub

    <Fact>
    Sub PlusEdition_Print_PutsTwelveRowsOnPageOneAndTheRestOnPageTwo()
        ' 必要板厚 with EPG opens the same summary.
        ShowWallResult(Of Result_AvailJudge_EPG_PFG_wall)(4, 0, Sub(f) Assert.Equal(2, PrintedPages(f, f.PrintToolStripMenuItem)), AddressOf PlusEdition)
        IO.File.Delete("Dg_file3.dat")
    End Sub

    <Fact>
    Sub PlusEdition_HundredFloorsThreePanes_DrawsTheWholeReport()
        ' H 300, floors 1〜100 of 3 m, three panes: 300 rows, a report taller than the box's first
        ' 20000 pixels; the bitmap must cover all of it, down to the last note line.
        Dim failure As Exception = Nothing, shown As Boolean
        WithProgram(Sub(intro)
                        PlusEdition()
                        Using part As New select_calc_part
                            part.Show()
                            part.CalcPart1RadioButton.Checked = True
                            WhenShown(Of set_wind_load)(
                                Sub(wl)
                                    wl.TxtInput0.Text = "300"
                                    wl.TxtInput1.Text = "20"
                                    WhenShown(Of Set_glass_top_height)(Sub(h)
                                                                           h.Flr1tTextBox.Text = "100"
                                                                           h.Kaidaka1TextBox.Text = "3"
                                                                           h.OKButton.PerformClick()
                                                                       End Sub)
                                    wl.WallGlassHButton.PerformClick()
                                    WhenShown(Of set_calc_condition)(
                                        Sub(scc)
                                            scc.SuppMethod4RadioButton.Checked = True
                                            scc.CalCont2RadioButton.Checked = True
                                            For Each b In {scc.GlassSpec11Button, scc.GlassSpec12Button, scc.GlassSpec13Button}
                                                WhenShown(Of set_glass_spec)(Sub(g)
                                                                                 g.CalcCheckBox.Checked = True
                                                                                 g.GlassWTextBox.Text = "1500"
                                                                                 g.GlassHTextBox.Text = "2000"
                                                                                 g.SetGlassOKButton.PerformClick()
                                                                                 If g.Visible Then g.Close()
                                                                             End Sub)
                                                b.PerformClick()
                                            Next
                                            WhenShown(Of Result_AvailJudge_EPG_PFG_wall)(Sub(f)
                                                                                             shown = True
                                                                                             Try
                                                                                                 Assert.Equal(300, RowCount(f, "cj"))
                                                                                                 Assert.True(f.AvailJudgePictureBox.Height > 20000)
                                                                                                 Assert.Equal(f.AvailJudgePictureBox.Size, f.AvailJudgePictureBox.Image.Size)
                                                                                             Catch ex As Exception
                                                                                                 failure = ex
                                                                                             End Try
                                                                                             f.Close()
                                                                                         End Sub)
                                            scc.SetCalcCalcButton.PerformClick()
                                            scc.Close()
                                        End Sub)
                                    wl.SetWLNextButton.PerformClick()
                                    wl.Close()
                                End Sub)
                            part.SelectPartOKButton.PerformClick()
                        End Using
                    End Sub)
        IO.File.Delete("Dg_file3.dat")
        If failure IsNot Nothing Then Throw failure
        Assert.True(shown)
    End Sub
End Class
