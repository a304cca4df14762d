''' <summary>
''' Runs the Result_ReqThick report for two panes, a 1500 x 2000 one and a tempered 1500 x 1100 one
''' over a 12 air gap. It then checks the drawn T0, KT and T1 cells against the calculation's
''' arrays, case by case.
''' </summary>
Public Class Result_ReqThickTests
    <Fact>
    Sub Calc_DrawsRequiredThicknessesAndCrossesWhereNoneWasFound()
        WithProgram(Sub(intro)
                        Run_report(Of Result_ReqThick)(1, 1, 0, {Spec_pane("1500", "2000"), Spec_pane("1500", "1100", "KindComboBox2=強　化", "GlassThickComboBox2=6", "GapKind1ComboBox=空気層", "GapThickTextBox1=12")},
                            Sub(r)
                                Assert.NotNull(r.ReqThickPictureBox.Image)
                                ' Cases 0, 1, 3 and 4 are checked; case 2 is left out.
                                For Each iin In {0, 1, 3, 4}
                                    For k = 0 To 1
                                        ' Thicknesses found by the calculation; ×× (and an ×× allowable load) where none was.
                                        Dim found = Program.CalThickFlag(0, 0, k, iin) = 1
                                        Assert.Equal(If(found, CStr(Program.ReqThick(0, 0, k, iin, 0)), "××"), Load_cell("T0", k, iin))
                                        Assert.Equal(If(found, CStr(Program.ReqThick_KaJyu_KY(0, 0, k, iin, 0)), "××"), Load_cell("KT", k, iin))
                                    Next
                                    ' The T1 cell for k 1 echoes the GlassThickComboBox2 value 6
                                    ' given in the second Spec_pane, whatever the case.
                                    Assert.Equal("6", Load_cell("T1", 1, iin))
                                Next
                            End Sub)
                    End Sub)
    End Sub
End Class
