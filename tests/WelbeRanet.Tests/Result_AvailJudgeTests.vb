''' <summary>
''' Drives the program as a user does for the rooftop screen wall / balcony railing reports:
''' select_calc_part picks the part, the wind-load screen (H 30, b 20, b' 40) opens set_calc_condition, which gets a support method, a
''' calculation content and glass panes 1.. before 計算 opens the report form T.
''' </summary>
Friend Module ReportFlow
    ''' <summary>
    ''' Handlers are registered before the clicks that show their forms, in this order:
    ''' set_calc_condition, then set_wind_load, then select_calc_part is opened and OK is pressed.
    ''' Opening select_calc_part starts the chain, and everything else runs inside the handlers. An
    ''' exception thrown by check is kept rather than thrown at once. This lets the report and the
    ''' forms be closed, and the exception is rethrown at the end.
    ''' </summary>
    Sub Run_report(Of T As Form)(part As Integer, siji As Integer, cal As Integer, panes As Action(Of set_glass_spec)(), check As Action(Of T))
        Dim failure As Exception = Nothing
        Dim ran As Boolean = False
        WhenShown(Of set_calc_condition)(
            Sub(scc)
                ' Find searches child controls, and the (0) index throws if no control has the
                ' built name. For example, siji 1 looks for SuppMethod1RadioButton.
                CType(scc.Controls.Find("SuppMethod" & siji & "RadioButton", True)(0), RadioButton).Checked = True
                CType(scc.Controls.Find("CalCont" & cal & "RadioButton", True)(0), RadioButton).Checked = True
                ' panes is zero-based but the buttons are numbered from 1. So panes(0) fills
                ' through GlassSpec11Button and panes(1) through GlassSpec12Button, each with its
                ' own handler registered just before its click.
                For n = 0 To panes.Length - 1
                    Dim fill = panes(n)
                    WhenShown(Of set_glass_spec)(Sub(gs)
                                                     fill(gs)
                                                     gs.CalcCheckBox.Checked = True
                                                     gs.SetGlassOKButton.PerformClick()
                                                 End Sub)
                    CType(scc.Controls.Find("GlassSpec1" & (n + 1) & "Button", True)(0), Button).PerformClick()
                Next
                ' The report is closed whether check passes or throws, so the 計算 click can return
                ' and set_calc_condition can be closed.
                WhenShown(Of T)(Sub(r)
                                    Try
                                        ran = True
                                        check(r)
                                    Catch ex As Exception
                                        failure = ex
                                    End Try
                                    r.Close()
                                End Sub)
                scc.SetCalcCalcButton.PerformClick()
                scc.Close()
            End Sub)
        WhenShown(Of set_wind_load)(Sub(w)
                                        w.TxtInput0.Text = "30"
                                        w.TxtInput1.Text = "20"
                                        w.TxtInput2.Text = "40"
                                        w.SetWLNextButton.PerformClick()
                                        w.Close()
                                    End Sub)
        Using sel As New select_calc_part
            sel.Show()
            ' part is zero-based: part 1 picks CalcPart2RadioButton.
            CType(sel.Controls.Find("CalcPart" & (part + 1) & "RadioButton", True)(0), RadioButton).Checked = True
            sel.SelectPartOKButton.PerformClick()
        End Using
        ' The failure is rethrown only after every form is closed and select_calc_part is
        ' disposed.
        If failure IsNot Nothing Then Throw failure
        ' ran stays False if 計算 never showed a form of type T, and that case fails here.
        Assert.True(ran, "the report did not open")
    End Sub

    ''' <summary>A glass-spec filler: size w x h, then "ControlName=item or text" choices.</summary>
    Function Spec_pane(w As String, h As String, ParamArray choices() As String) As Action(Of set_glass_spec)
        ' Each choice is split at "=", and only the text between the first and the second "=" is
        ' used as the value. A ComboBox gets the index of the exact item match, so an unmatched
        ' item sets SelectedIndex to -1. Any other control gets the value as its Text.
        Return Sub(gs)
                   gs.GlassWTextBox.Text = w
                   gs.GlassHTextBox.Text = h
                   For Each c In choices
                       Dim box = gs.Controls.Find(c.Split("="c)(0), True)(0)
                       If TypeOf box Is ComboBox Then CType(box, ComboBox).SelectedIndex = CType(box, ComboBox).FindStringExact(c.Split("="c)(1)) Else box.Text = c.Split("="c)(1)
                   Next
               End Sub
    End Function
End Module

Public Class Result_AvailJudgeTests
    <Fact>
    Sub Calc_DrawsEachPanesLoadsOnTheReport()
        WithProgram(Sub(intro)
                        ' part 1, siji 1, cal 2 select CalcPart2, SuppMethod1 and CalCont2. The
                        ' two panes are 1500×2000 and 1500×1100.
                        Run_report(Of Result_AvailJudge)(1, 1, 2, {Spec_pane("1500", "2000"), Spec_pane("1500", "1100")},
                            Sub(r)
                                Assert.NotNull(r.AvailJudgePictureBox.Image)
                                Assert.Equal(r.AvailJudgePictureBox.Height, r.ClipPictureBox.Height)
                                For k = 0 To 1
                                    ' For each pane k, the report's P cell in row 1 must equal
                                    ' p1_P(k) as text.
                                    Assert.Equal(CStr(Program.p1_P(k)), Load_cell("P", k, 1))
                                    ' Load cases 0, 1, 3 and 4 are compared, and case 2 is not
                                    ' checked.
                                    For Each iin In {0, 1, 3, 4}
                                        Assert.Equal(CStr(Program.KyoyoKajyu_wall(0, 0, k, iin)), Load_cell("K", k, iin))
                                        Assert.Equal(Program.AvailJudge(0, 0, k, iin), Load_cell("J", k, iin))
                                        Assert.Equal(CStr(Program.SHG_DISP_max(0, 0, k, iin)), Load_cell("D", k, iin))
                                    Next
                                Next
                            End Sub)
                    End Sub)
    End Sub
End Class
