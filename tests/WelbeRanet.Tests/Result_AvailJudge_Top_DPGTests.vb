''' <summary>
''' Tests the top-light DPG report in the plus edition. DpgPanes fills each pane's glass dialog, and
''' RunTopLight walks the dialogs with the DPG support choice. The printed page's text must then
''' contain every checked case row of both panes, built from the Program display arrays.
''' </summary>
Public Class Result_AvailJudge_Top_DPGTests

    ''' <summary>1500 × 1100 at 4 points: pane 1 one sheet of the first DPG glass and thickness, pane 2 two such sheets with an air gap.</summary>
    Shared Sub DpgPanes(gs As set_glass_spec, pane As Integer)
        gs.GlassWTextBox.Text = "1500"
        gs.GlassHTextBox.Text = "1100"
        ' Index 0 selects the first support count, the 4 points of the summary.
        gs.NumSupComboBox.SelectedIndex = 0
        If pane = 1 Then
            ' Only pane 2 gets an air gap and a second sheet of the first kind and thickness.
            gs.GapKind1ComboBox.SelectedIndex = 2
            gs.KindComboBox2.SelectedIndex = 0
            gs.GlassThickComboBox2.SelectedIndex = 0
        End If
    End Sub

    <Fact>
    Sub AvailJudgeTopDpg_ShowsEachPanesHoleAndEdgeFiguresAsCalculated()
        Result_AvailJudge_TopTests.RunTopLight(Of Result_AvailJudge_Top_DPG)(
            Function(c) c.SuppMethod3RadioButton, Function(c) c.CalCont2RadioButton, AddressOf DpgPanes,
            Sub(f)
                Dim text As String = Result_AvailJudge_TopTests.PrintedText(f)
                Dim P = Program
                For k = 0 To 1
                    For j = 0 To 4
                        ' Step 2 on case 0 checks sub-cases 0 and 2 and skips 1; the other cases
                        ' check only sub-case 0.
                        For jj = 0 To If(j = 0, 2, 0) Step 2
                            ' Each row holds the stress of both sheets (third index 0 and 1), then
                            ' the deflection and, in parentheses, the limit from Disp_KY_DPG.
                            Assert.Contains(Top_Case_Name(j, jj) & Format(P.disp_SHG_PP(k, j), "0") & Format(P.disp_SHG_PT(k, j, 0, jj), "0") &
                                Format(P.disp_SHG_ST(k, j, 0, jj), "0.0") & "(" & Format(P.disp_SHG_SYT(k, j, 0, jj), "0.0") & ")" &
                                Format(P.disp_SHG_ST(k, j, 1, jj), "0.0") & "(" & Format(P.disp_SHG_SYT(k, j, 1, jj), "0.0") & ")" &
                                Format(P.disp_SHG_DISPT(k, j, 0, jj), "0.0") & "(" & Format(P.Disp_KY_DPG(0, 0, k, j), "0.0") & ")", text)
                        Next
                    Next
                Next
            End Sub, plus:=True)
    End Sub

End Class
