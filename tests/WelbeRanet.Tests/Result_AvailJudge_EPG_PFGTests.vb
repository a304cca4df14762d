Public Class Result_AvailJudge_EPG_PFGTests
    ''' <summary>A small Dg_file3.dat in EP_out.EpgPfg_DTREAD's order: edge positions 0..38, curves rising with them, weights 1.</summary>
    Private Sub Write_plate_table()
        Using w As New IO.BinaryWriter(IO.File.Create("Dg_file3.dat"))
            For Each part In {New Integer() {21, 20 * 6, 21 * 6 * 20 * 9 * 6}, New Integer() {13, 7 * 7, 6 * 13 * 9 * 7 * 7}}
                For i = 0 To 38 : w.Write(CSng(i)) : Next
                For n = 1 To part(0) : For i = 0 To 38 : For m = 1 To part(1) : w.Write(CSng(i)) : Next : Next : Next
                For n = 1 To part(2) : w.Write(1.0F) : Next
            Next
        End Using
    End Sub

    <Fact>
    Sub PlusEdition_Calc_DrawsStressesDeflectionsAndJudgements()
        WithProgram(Sub(intro)
                        Program.Lorsanor_Flag = 0
                        Program.Nsg_Flag = 1
                        Write_plate_table()
                        Program.EpgPfg_Data_File = "Dg_file3.dat"
                        EP_out.EpgPfg_DTREAD()
                        Run_report(Of Result_AvailJudge_EPG_PFG)(1, 4, 2, {Spec_pane("1500", "2000", "GlassThickComboBox1=8", "SupTypeComboBox=B1"), Spec_pane("1500", "1100", "GlassThickComboBox1=6", "KindComboBox2=強　化", "GlassThickComboBox2=6", "GapKind1ComboBox=空気層", "GapThickTextBox1=12", "SupTypeComboBox=B1")},
                            Sub(r)
                                Assert.NotNull(r.AvailJudgePictureBox.Image)
                                For k = 0 To 1
                                    For Each iin In {0, 1, 3, 4}
                                        Assert.Equal(Program.Strs_EPG_PFG(0, 0, k, iin, 0, 0) & vbCrLf & "(" & Program.Strs_KY_EPG_PFG(0, 0, k, iin, 0, 0) & ")", Load_cell("S0", k, iin))
                                        Assert.Equal(Program.Disp_EPG_PFG(0, 0, k, iin) & vbCrLf & "(" & Program.Disp_KY_EPG_PFG(0, 0, k, iin) & ")", Load_cell("DE", k, iin))
                                        Assert.Equal(Program.AvailJudgeEPG_PFG(0, 0, k, iin), Load_cell("JE", k, iin))
                                    Next
                                Next
                                ' The single pane has no inner stress: "-".
                                Assert.Equal("-", Load_cell("S1", 0, 0))
                                Assert.Equal(Program.Strs_EPG_PFG(0, 0, 1, 0, 1, 0) & vbCrLf & "(" & Program.Strs_KY_EPG_PFG(0, 0, 1, 0, 1, 0) & ")", Load_cell("S1", 1, 0))
                            End Sub)
                        IO.File.Delete("Dg_file3.dat")
                    End Sub)
    End Sub
End Class
