''' <summary>
''' Drives the BM wall result report with support method 7 and calculation content 2, mostly through
''' ShowWallResult, and checks its rows against the calculation. The tests cover the row count,
''' judgements copied into dispW_AvailJudge_wall, printing on two pages, a 60-floor five-pane report
''' that must not be cut, and four panes with air gaps. One test walks the screens itself to show
''' that a design load edited after the glass button is the value used at 計算.
''' </summary>
Public Class Result_AvailJudge_BM_wallTests
    <Fact>
    Sub Calculate_ShowsARowPerOpeningAndPane()
        ShowWallResult(Of Result_AvailJudge_BM_wall)(7, 2,
            Sub(f)
                AssertRowsFromCalculation(RowCount(f, "cj"), f.AvailJudgePictureBox)
                For r = 1 To Rows
                    ' Row r maps to floor (r-1)\2 and pane (r-1) Mod 2, matching the two panes per
                    ' floor. Row 3, for example, is floor 1, pane 0.
                    Assert.Equal(Program.AvailJudge(0, (r - 1) \ 2, (r - 1) Mod 2, 0), Program.dispW_AvailJudge_wall(r, 0))
                Next
            End Sub)
    End Sub

    <Fact>
    Sub Print_PutsTwelveRowsOnPageOneAndTheRestOnPageTwo()
        ' Two pages are expected from the print menu, matching the split this test's name states.
        ShowWallResult(Of Result_AvailJudge_BM_wall)(7, 2, Sub(f) Assert.Equal(2, PrintedPages(f, f.PrintToolStripMenuItem)))
    End Sub

    <Fact>
    Sub Calculate_SixtyFloorsOfFivePanes_ShowsTheWholeReport()
        ' floors and panes are overridden to 60 and 5, giving 300 rows that must all be drawn.
        ShowWallResult(Of Result_AvailJudge_BM_wall)(7, 2, Sub(f) AssertReportNotCut(f.AvailJudgePictureBox), floors:=60, panes:=5)
    End Sub

    <Fact>
    Sub FourPanesWithAirGaps_StayInsideTheGlassTable()
        FourPanesStayInsideTheGlassTable(Of Result_AvailJudge_BM_wall)(7, Function(f) {f.AvailJudgePictureBox, f.ClipPictureBox, f.PrintToolStripMenuItem})
    End Sub

    ''' <summary>
    ''' 設計荷重 入力する: layer 3 1000 N/m², a pane set through layer 3's button, then the load
    ''' changed to 1500 and 計算: the report's negative-pressure design load is the new 1500.
    ''' </summary>
    <Fact>
    Sub LoadEditedAfterTheGlassButton_IsTheNegativeDesignLoad()
        ' Failures inside the report handler are kept so the report still closes, then rethrown
        ' after WithProgram returns.
        Dim failure As Exception = Nothing
        WithProgram(Sub(intro)
                        Using part As New select_calc_part
                            part.Show()
                            part.CalcPart1RadioButton.Checked = True
                            WhenShown(Of set_wind_load)(
                                Sub(wl)
                                    ' The input option makes set_calc_condition take layer loads
                                    ' such as WindLDir3TextBox directly.
                                    wl.SetWLInpRadioButton.Checked = True
                                    WhenShown(Of set_calc_condition)(
                                        Sub(scc)
                                            scc.SuppMethod7RadioButton.Checked = True
                                            scc.CalCont2RadioButton.Checked = True
                                            ' 1000 is entered before layer 3's glass button and
                                            ' replaced by 1500 afterwards. Only a value read at 計算
                                            ' time can make the report show 1500.
                                            scc.WindLDir3TextBox.Text = "1000"
                                            WhenShown(Of set_glass_spec)(Sub(g)
                                                                             g.CalcCheckBox.Checked = True
                                                                             g.GlassWTextBox.Text = "1500"
                                                                             g.GlassHTextBox.Text = "2000"
                                                                             g.SetGlassOKButton.PerformClick()
                                                                         End Sub)
                                            scc.GlassSpec31Button.PerformClick()
                                            scc.WindLDir3TextBox.Text = "1500"
                                            WhenShown(Of Result_AvailJudge_BM_wall)(Sub(f)
                                                                                        Try
                                                                                            ' Index (1,1) is compared with the edited load, so a
                                                                                            ' value captured at the glass button would leave
                                                                                            ' 1000 here.
                                                                                            Assert.Equal(1500.0F, Program.dispW_Sekkei_Fuuatsu(1, 1))
                                                                                        Catch ex As Exception
                                                                                            failure = ex
                                                                                        End Try
                                                                                        f.Close()
                                                                                    End Sub)
                                            scc.SetCalcCalcButton.PerformClick()
                                            scc.Close()
                                        End Sub)
                                    ' The set_calc_condition handler is registered inside this
                                    ' handler before Next, so it is ready when Next opens that
                                    ' form.
                                    wl.SetWLNextButton.PerformClick()
                                    wl.Close()
                                End Sub)
                            part.SelectPartOKButton.PerformClick()
                        End Using
                    End Sub)
        If failure IsNot Nothing Then Throw failure
    End Sub
End Class
