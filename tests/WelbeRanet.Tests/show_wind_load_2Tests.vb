Public Class show_wind_load_2Tests
    ''' <summary>
    ''' Picks 屋上目隠し壁 in select_calc_part, enters a building of height H, b 20 and b' 45 in the
    ''' set_wind_load it opens and presses 設計風荷重表示; act sees the wind-load screen that opens.
    ''' </summary>
    Private Sub ShowWindLoad(H As String, act As Action(Of show_wind_load))
        Using p As New select_calc_part
            p.Show()
            p.CalcPart2RadioButton.Checked = True
            WhenShown(Of set_wind_load)(Sub(f)
                                            f.TxtInput0.Text = H
                                            f.TxtInput1.Text = "20"
                                            f.TxtInput2.Text = "45"
                                            ' Armed for the base type, so that a wrong screen is closed too.
                                            WhenShown(Of show_wind_load)(Sub(s)
                                                                             act(s)
                                                                             s.Close()
                                                                         End Sub)
                                            f.SetWLShowButton.PerformClick()
                                            f.Close()
                                        End Sub)
            p.SelectPartOKButton.PerformClick()
        End Using
    End Sub

    <Fact>
    Sub LowCompactBuilding_ShowsCornerPressuresReducedByArea()
        WithProgram(Sub(intro)
                        Dim rows As String(,) = Nothing
                        ShowWindLoad("30", Sub(s) rows = TryCast(s, show_wind_load_2)?.Kc_row)
                        ' H / √(b·b') = 30 / 30 = 1, so the corner coefficient is 7.5. Defaults: 札幌 V0 32, roughness
                        ' III, Y 1.07: q 688, corner W = q × 7.5 = 5161; kc = A^-0.18 gives 0.88 and 4556 for A = 2 m².
                        Assert.Equal(7.5F, Program.S1_CGpeak)
                        Assert.Equal({"1.0", "1.00", "7.5", "5161", "5161"}, Enumerable.Range(0, 5).Select(Function(c) rows(0, c)))
                        Assert.Equal({"2.0", "0.88", "6.6", "4556", "4556"}, Enumerable.Range(0, 5).Select(Function(c) rows(1, c)))
                    End Sub)
    End Sub

    <Fact>
    Sub Building60mOrMore_OpensShowWindLoad()
        WithProgram(Sub(intro)
                        Dim shown As Type = Nothing
                        ShowWindLoad("60", Sub(s) shown = s.GetType())
                        Assert.Equal(GetType(show_wind_load), shown)
                        Assert.Equal(3.5F, Program.S1_CGpeak)
                    End Sub)
    End Sub
End Class
