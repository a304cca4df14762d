''' <summary>
''' Runs Result_ReqThick_rib for two panes with rib thicknesses 19 and 15. For each k and all six
''' iin cases, it checks the T0, R and P cells against ReqThick, STFN_W and that case's pressure.
''' </summary>
Public Class Result_ReqThick_ribTests
    <Fact>
    Sub Calc_DrawsThicknessesAndRibWidthsForEveryBalconyZone()
        WithProgram(Sub(intro)
                        Run_report(Of Result_ReqThick_rib)(2, 6, 0, {Spec_pane("1500", "2000", "RibThickTextBox=19"), Spec_pane("1500", "1100", "RibThickTextBox=15")},
                            Sub(r)
                                Assert.NotNull(r.ReqThickPictureBox.Image)
                                For k = 0 To 1
                                    For iin = 0 To 5
                                        Assert.Equal(CStr(Program.ReqThick(0, 0, k, iin, 0)), Load_cell("T0", k, iin))
                                        Assert.Equal(CStr(Program.STFN_W(0, 0, k, iin)), Load_cell("R", k, iin))
                                        ' iin picks the pressure from SC_P, S1_P, S2_P, HC_P,
                                        ' H1_P, H2_P in that order, so iin 3 reads HC_P.
                                        Assert.Equal(CStr({Program.SC_P, Program.S1_P, Program.S2_P, Program.HC_P, Program.H1_P, Program.H2_P}(iin)), Load_cell("P", k, iin))
                                    Next
                                Next
                            End Sub)
                    End Sub)
    End Sub
End Class
