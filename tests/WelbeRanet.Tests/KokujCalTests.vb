''' <summary>
''' KokujCal, the allowable pressure and area of the notification's formula, as set_calc_condition's
''' 計算 reaches it for the balcony railing's 使用可能面積 (Result_ReqArea, 4辺支持).
''' </summary>
Public Class KokujCalTests
    ''' <summary>フロート 3 + フロート 3 laminated, 12 mm air, 型板 6: the figured ply (K1 0.6) governs.</summary>
    Private Shared ReadOnly Triple As Action(Of set_glass_spec) =
        Spec_pane("1500", "1100", "KindComboBox1=フロート", "GlassThickComboBox1=3", "GapKind1ComboBox=中間膜",
                  "KindComboBox2=フロート", "GlassThickComboBox2=3", "GapKind2ComboBox=空気層", "GapThickTextBox2=12",
                  "KindComboBox3=型　板", "GlassThickComboBox3=6")

    ''' <summary>The triple pane's areas per load case, calculated as pane 1 or pane 2 beside a single pane.</summary>
    Private Shared Function TripleArea(pane As Integer) As Single()
        Dim areas(4) As Single
        WithProgram(Sub(intro)
                        ' KokujCal is first used in this run, as in a program just started.
                        GetType(Global.WelbeRa.net.KokujCal).TypeInitializer.Invoke(Nothing, Nothing)
                        Dim panes = {Spec_pane("1500", "1100"), Spec_pane("1500", "1100")}
                        panes(pane) = Triple
                        Run_report(Of Result_ReqArea)(2, 0, 1, panes,
                            Sub(r)
                                Assert.Equal(2S, Program.Num_glass(0, pane))
                                For m = 0 To 4
                                    areas(m) = Program.ReqArea(0, 0, pane, m)
                                Next
                            End Sub)
                    End Sub)
        Return areas
    End Function

    ''' <summary>
    ''' The area of a pane follows its own layers, not those of the pane calculated first: the
    ''' figured ply (K1 0.6) sets it wherever the pane stands.
    ''' </summary>
    <Fact>
    Sub UsableArea_OfATriplePane_DoesNotDependOnThePaneCalculatedFirst()
        Dim first = TripleArea(0), second = TripleArea(1)
        Assert.True(first(0) > 0)
        Assert.Equal(first, second)
    End Sub
End Class
