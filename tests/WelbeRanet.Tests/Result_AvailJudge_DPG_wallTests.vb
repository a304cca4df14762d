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
    Sub PlusEdition_Print_PutsTwelveRowsOnPageOneAndTheRestOnPageTwo()
        ShowWallResult(Of Result_AvailJudge_DPG_wall)(3, 2, Sub(f) Assert.Equal(2, PrintedPages(f, f.PrintToolStripMenuItem)), AddressOf PlusEdition)
        IO.File.Delete("DG_file1.dat")
    End Sub
End Class
