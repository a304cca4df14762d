''' <summary>
''' Runs the DPG wall result report with support method 3 and content 2, passing PlusEdition as
''' setup so every test has the plus flags and a DG_file1.dat. Rows are checked against Strs_DPG,
''' Disp_DPG and AvailJudgeDPG, along with an uncut 60-floor five-pane report and two printed pages.
''' One test checks that the glass figures drawn on a row leave its notes column clear. Each test
''' deletes DG_file1.dat after ShowWallResult returns.
''' </summary>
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
                    ' Two panes per floor: row 3 is floor 1, glass 0.
                    Dim floor = (r - 1) \ 2, glass = (r - 1) Mod 2
                    ' A positive stress guards against both arrays still being zero, which would
                    ' make the equality below pass without any calculation.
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
        ' The positional 60 and 5 set floors and panes, as the named arguments do in the BM wall
        ' test.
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
        Dim ri As Result_image = Nothing
        Dim kept As Image() = Nothing
        ShowWallResult(Of Result_AvailJudge_DPG_wall)(3, 2,
            Sub(f)
                Try
                    For Each img As Bitmap In {f.AvailJudgePictureBox.Image, f.ClipPictureBox.Image}
                        Dim noteInk As Boolean = False
                        ' The ranges stay one pixel inside the column edges 810 and 850. A pure
                        ' magenta pixel can only come from the figures the setup paints, and a
                        ' pixel darker than 100 in every channel counts as note ink.
                        For x = 811 To 849
                            For y = 321 To 369
                                Dim c = img.GetPixel(x, y)
                                Assert.False(c.R = 255 AndAlso c.G = 0 AndAlso c.B = 255, "a figure covers the notes column at " & x & "," & y)
                                If c.R < 100 AndAlso c.G < 100 AndAlso c.B < 100 Then noteInk = True
                            Next
                        Next
                        Assert.True(noteInk, "row 1 shows no note")
                    Next
                Finally
                    ' Result_image is the My.Forms default instance, so its original figures are
                    ' put back in Finally even when an assertion fails.
                    ri.GlassAbbrGPictureBox.Image = kept(0)
                    ri.GlassAbbrWPictureBox.Image = kept(1)
                End Try
            End Sub,
            Sub()
                PlusEdition()
                ri = Global.WelbeRa.net.My.MyProject.Forms.Result_image
                ' The original images are kept before the magenta bitmaps replace them, so they
                ' can be restored afterwards.
                kept = {ri.GlassAbbrGPictureBox.Image, ri.GlassAbbrWPictureBox.Image}
                For Each box In {ri.GlassAbbrGPictureBox, ri.GlassAbbrWPictureBox}
                    ' 20×20 bitmaps filled with Color.Magenta give a colour the pixel scan can
                    ' tell apart from note ink.
                    box.Image = New Bitmap(20, 20)
                    Using g = Graphics.FromImage(box.Image)
                        g.Clear(Color.Magenta)
                    End Using
                Next
            End Sub,
            glass:={Sub(gs)
                        Result_AvailJudge_Top_DPGTests.DpgPanes(gs, 1)
                        gs.GapThickTextBox1.Text = "12"
                    End Sub})
        IO.File.Delete("DG_file1.dat")
    End Sub
End Class
