Public Class Result_AvailJudge_Top_EPG_PFGTests

    ''' <summary>The two panes of Result_AvailJudge_TopTests, held by EPG fittings of the first type.</summary>
    Shared Sub EpgPanes(gs As set_glass_spec, pane As Integer)
        Result_AvailJudge_TopTests.TwoPanes(gs, pane)
        gs.SupTypeComboBox.SelectedIndex = 0
    End Sub

    ''' <summary>Pane 2 is marked ○ in a case only where its shown deflection is within the limit.</summary>
    Shared Sub MarksFollowTheShownDeflection(f As Result_AvailJudge_Top_EPG_PFG)
        Dim P = Program
        For c = 0 To 4
            For n = 0 To If(c = 0, 2, 0) Step 2
                Dim over As Boolean = P.disp_SHG_DISPT(1, c, 0, n) > P.Disp_KY_EPG_PFG(0, 0, 1, 0)
                Assert.NotEqual(If(over, "○", "△"), P.disp_K_G_KahiT(1, c, 0, n))
            Next
        Next
    End Sub

    <Fact>
    Sub AvailJudgeTopEpg_ShowsEachPanesCasesAsCalculated()
        Result_AvailJudge_TopTests.RunTopLight(Of Result_AvailJudge_Top_EPG_PFG)(
            Function(c) c.SuppMethod4RadioButton, Function(c) c.CalCont2RadioButton, AddressOf EpgPanes,
            Sub(f)
                Dim text As String = Result_AvailJudge_TopTests.PrintedText(f)
                Dim P = Program
                For k = 0 To 1
                    Assert.Contains(P.disp_EPG_type(0, k), text)
                    For c = 0 To 4
                        For n = 0 To If(c = 0, 2, 0) Step 2
                            Assert.Contains(Top_Case_Name(c, n) & Format(P.disp_SHG_PP(k, c), "0") & Format(P.disp_SHG_PT(k, c, 0, n), "0") &
                                Format(P.disp_SHG_ST(k, c, 0, n), "0.0") & "(" & Format(P.disp_SHG_SYT(k, c, 0, n), "0.0") & ")" &
                                Format(P.disp_SHG_DISPT(k, c, 0, n), "0.0") & "(" & Format(P.Disp_KY_EPG_PFG(0, 0, k, 0), "0.0") & ")", text)
                        Next
                    Next
                Next
            End Sub, plus:=True)
    End Sub

    <Fact>
    Sub AvailJudgeTopEpg_JudgesEachCaseOnItsOwnDeflection()
        ' No snow and panes 1500 × 3000: the insulated pane bends within its limit under case 0,
        ' beyond it under the negative pressures of cases 1 to 3.
        Result_AvailJudge_TopTests.RunTopLight(Of Result_AvailJudge_Top_EPG_PFG)(
            Function(c) c.SuppMethod4RadioButton, Function(c) c.CalCont2RadioButton,
            Sub(gs, pane)
                EpgPanes(gs, pane)
                gs.GlassHTextBox.Text = "3000"
            End Sub,
            AddressOf MarksFollowTheShownDeflection, plus:=True, snow:=Sub(s)
                                           s.SetsndInpRadioButton.Checked = True
                                           s.calcsndTextBox.Text = "0"
                                       End Sub)
    End Sub

    <Fact>
    Sub AvailJudgeTopEpg_ShowsTheInsulatedPanesLargerLayerDeflection()
        ' Pane 2 of float 6 + air + tempered 5, 1500 × 1140: under case 0 the thinner inner sheet
        ' bends beyond the limit, the outer one within it.
        Result_AvailJudge_TopTests.RunTopLight(Of Result_AvailJudge_Top_EPG_PFG)(
            Function(c) c.SuppMethod4RadioButton, Function(c) c.CalCont2RadioButton,
            Sub(gs, pane)
                EpgPanes(gs, pane)
                gs.GlassHTextBox.Text = "1140"
                If pane = 1 Then gs.GlassThickComboBox1.SelectedIndex = 5
            End Sub,
            AddressOf MarksFollowTheShownDeflection, plus:=True)
    End Sub

    <Fact>
    Sub AvailJudgeTopEpg_LaminatedPaneAfterAnInsulatedOne_ShowsItsOwnLoad()
        ' The same two sheets, insulated in pane 1 and laminated in pane 2, carry the same load.
        Result_AvailJudge_TopTests.RunTopLight(Of Result_AvailJudge_Top_EPG_PFG)(
            Function(c) c.SuppMethod4RadioButton, Function(c) c.CalCont2RadioButton,
            Sub(gs, pane)
                EpgPanes(gs, 1)
                If pane = 1 Then gs.GapKind1ComboBox.SelectedIndex = 1
            End Sub,
            Sub(f)
                Dim P = Program
                For c = 0 To 4
                    For n = 0 To If(c = 0, 2, 0) Step 2
                        Assert.Equal(P.disp_SHG_PT(0, c, 0, n), P.disp_SHG_PT(1, c, 0, n))
                    Next
                Next
            End Sub, plus:=True)
    End Sub

End Class
