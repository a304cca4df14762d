''' <summary>
''' Tests the wall-edition EPG/PFG report in the plus edition. PlusEdition sets the plus flags and
''' loads the plate table written by the other test class, and ShowWallResult runs it as setup
''' before the calculation. The tests check each displayed row against the calculation, the two-page
''' print, and that a 60-floor, five-pane report is drawn whole. Each test deletes the table
''' afterwards.
''' </summary>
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
                    ' Each floor has two rows, one per pane. Row 1 is floor 0 pane 0, row 2 is
                    ' floor 0 pane 1, and row 3 is floor 1 pane 0.
                    Dim floor = (r - 1) \ 2, glass = (r - 1) Mod 2
                    ' A positive stress shows that the plate table was read and used, rather than
                    ' left empty.
                    Assert.True(Program.Strs_EPG_PFG(0, floor, glass, 0, 0, 0) > 0)
                    Assert.Equal(Program.Strs_EPG_PFG(0, floor, glass, 0, 0, 0), Program.dispW_Strs_EPG_PFG(r, 0, 0, 0))
                    Assert.Equal(Program.Disp_EPG_PFG(0, floor, glass, 0), Program.dispW_Disp_EPG_PFG(r, 0))
                    Assert.Equal(Program.AvailJudgeEPG_PFG(0, floor, glass, 0), Program.dispW_AvailJudgeEPG_PFG(r, 0))
                Next
            End Sub, AddressOf PlusEdition)
        ' PlusEdition wrote the table into the working directory, so it is removed once the form
        ' has been checked.
        IO.File.Delete("Dg_file3.dat")
    End Sub

    <Fact>
    Sub PlusEdition_Print_PutsTwelveRowsOnPageOneAndTheRestOnPageTwo()
        ' 必要板厚 with EPG opens the same summary.
        ShowWallResult(Of Result_AvailJudge_EPG_PFG_wall)(4, 0, Sub(f) Assert.Equal(2, PrintedPages(f, f.PrintToolStripMenuItem)), AddressOf PlusEdition)
        IO.File.Delete("Dg_file3.dat")
    End Sub

    <Fact>
    Sub PlusEdition_SixtyFloorsOfFivePanes_ShowsTheWholeReport()
        ShowWallResult(Of Result_AvailJudge_EPG_PFG_wall)(4, 2, Sub(f) AssertReportNotCut(f.AvailJudgePictureBox, f.ClipPictureBox), AddressOf PlusEdition, 60, 5)
        IO.File.Delete("Dg_file3.dat")
    End Sub
End Class
