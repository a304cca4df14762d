Public Class Result_AvailJudge_DPG_wallTests
    ''' <summary>Behind the edition check: the plus edition's flags and a small DG_file1.dat.</summary>
    Private Shared Sub PlusEdition()
        Program.Lorsanor_Flag = 0
        Program.Nsg_Flag = 1
        PlanarCalTests.WriteTable()
        Program.Plan_Data_File = "DG_file1.dat"
    End Sub

    <Fact>
    Sub PlusEdition_Calculate_ShowsStressDeflectionAndJudgementPerRow()
        ShowWallResult(Of Result_AvailJudge_DPG_wall)(3, 2,
            Sub(f)
                AssertRowsFromCalculation(RowCount(f, "cj"), f.AvailJudgePictureBox)
                For r = 1 To Rows
                    Dim floor = (r - 1) \ 2, glass = (r - 1) Mod 2
                    Assert.True(Program.Strs_DPG(0, floor, glass, 0, 0, 0) > 0)
                    Assert.Equal(Program.Strs_DPG(0, floor, glass, 0, 0, 0), Program.dispW_Strs_DPG(r, 0, 0, 0))
                    Assert.Equal(Program.Disp_DPG(0, floor, glass, 0), Program.dispW_Disp_DPG(r, 0))
                    Assert.Equal(Program.AvailJudgeDPG(0, floor, glass, 0, 0), Program.dispW_AvailJudgeDPG(r, 0, 0))
                Next
            End Sub, AddressOf PlusEdition)
        IO.File.Delete("DG_file1.dat")
    End Sub

    <Fact>
    Sub PlusEdition_SixtyFloorsOfFivePanes_ShowsTheWholeReport()
        ShowWallResult(Of Result_AvailJudge_DPG_wall)(3, 2, Sub(f) AssertReportNotCut(f.AvailJudgePictureBox, f.ClipPictureBox), AddressOf PlusEdition, 60, 5)
        IO.File.Delete("DG_file1.dat")
    End Sub

    <Fact>
    Sub PlusEdition_Print_PutsTwelveRowsOnPageOneAndTheRestOnPageTwo()
        ShowWallResult(Of Result_AvailJudge_DPG_wall)(3, 2, Sub(f) Assert.Equal(2, PrintedPages(f, f.PrintToolStripMenuItem)), AddressOf PlusEdition)
        IO.File.Delete("DG_file1.dat")
    End Sub

    ''' <summary>
    ''' 帳壁 DPG (floors 1〜10) with pane 1 two sheets and an air gap, so each row carries the note
    ''' "*1*2" in the column right of 支持点数 (x 810 to 850). The glass figures (opaque stand-ins for
    ''' the maker's images) go beside that column, on the screen and on the clipboard/file copy.
    ''' </summary>
    <Fact>
    Sub PlusEdition_DoubleGlazing_FiguresLeaveTheRowNotesUncovered()
        Dim failure As Exception = Nothing
        WithProgram(
            Sub(intro)
                PlusEdition()
                Dim ri = Global.WelbeRa.net.My.MyProject.Forms.Result_image
                Dim kept = {ri.GlassAbbrGPictureBox.Image, ri.GlassAbbrWPictureBox.Image}
                For Each box In {ri.GlassAbbrGPictureBox, ri.GlassAbbrWPictureBox}
                    box.Image = New Bitmap(20, 20)
                    Using g = Graphics.FromImage(box.Image)
                        g.Clear(Color.Magenta)
                    End Using
                Next
                Using part As New select_calc_part
                    part.Show()
                    part.CalcPart1RadioButton.Checked = True
                    WhenShown(Of set_wind_load)(
                        Sub(wl)
                            wl.TxtInput0.Text = "30"
                            wl.TxtInput1.Text = "20"
                            WhenShown(Of Set_glass_top_height)(Sub(h)
                                                                   h.Flr1tTextBox.Text = "10"
                                                                   h.Kaidaka1TextBox.Text = "3"
                                                                   h.OKButton.PerformClick()
                                                               End Sub)
                            wl.WallGlassHButton.PerformClick()
                            WhenShown(Of set_calc_condition)(Sub(scc) DoubleGlazedReport(scc, failure))
                            wl.SetWLNextButton.PerformClick()
                            wl.Close()
                        End Sub)
                    part.SelectPartOKButton.PerformClick()
                End Using
                ri.GlassAbbrGPictureBox.Image = kept(0)
                ri.GlassAbbrWPictureBox.Image = kept(1)
            End Sub)
        IO.File.Delete("DG_file1.dat")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private Shared Sub DoubleGlazedReport(scc As set_calc_condition, ByRef failure As Exception)
        Dim fail As Exception = Nothing
        Dim shown As Boolean
        scc.SuppMethod3RadioButton.Checked = True
        scc.CalCont2RadioButton.Checked = True
        WhenShown(Of set_glass_spec)(Sub(gs)
                                         Result_AvailJudge_Top_DPGTests.DpgPanes(gs, 1)
                                         gs.GapThickTextBox1.Text = "12"
                                         gs.CalcCheckBox.Checked = True
                                         gs.SetGlassOKButton.PerformClick()
                                     End Sub)
        scc.GlassSpec11Button.PerformClick()
        WhenShown(Of Result_AvailJudge_DPG_wall)(
            Sub(f)
                shown = True
                Try
                    For Each img As Bitmap In {f.AvailJudgePictureBox.Image, f.ClipPictureBox.Image}
                        Dim noteInk As Boolean = False
                        For x = 811 To 849
                            For y = 321 To 369
                                Dim c = img.GetPixel(x, y)
                                Assert.False(c.R = 255 AndAlso c.G = 0 AndAlso c.B = 255, "a figure covers the notes column at " & x & "," & y)
                                If c.R < 100 AndAlso c.G < 100 AndAlso c.B < 100 Then noteInk = True
                            Next
                        Next
                        Assert.True(noteInk, "row 1 shows no note")
                    Next
                Catch ex As Exception
                    fail = ex
                End Try
                f.Close()
            End Sub)
        scc.SetCalcCalcButton.PerformClick()
        scc.Close()
        failure = If(fail, If(shown, Nothing, New Exception("Result_AvailJudge_DPG_wall did not open")))
    End Sub
End Class
