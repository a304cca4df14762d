''' <summary>
''' Checks that 次へ on set_wind_load opens set_calc_condition and stores the values typed into it.
''' NextOpensCalcCondition arms a handler for set_wind_load before select_calc_part's OK click opens
''' it. Inside that handler it arms a second handler for set_calc_condition before pressing 次へ. Each
''' handler is armed before the click that opens its form. An exception from 次へ is held and thrown
''' only after the select form has been disposed.
''' </summary>
Public Class set_wind_loadTests
    ''' <summary>
    ''' Picks the part in select_calc_part, fills set_wind_load with fill and presses 次へ; returns
    ''' whether set_calc_condition opened. An exception from the click fails the test.
    ''' </summary>
    Private Function NextOpensCalcCondition(part As Integer, fill As Action(Of set_wind_load)) As Boolean
        ' The handlers set these locals through their closures, since the forms run inside
        ' PerformClick calls.
        Dim opened As Boolean = False
        Dim failure As Exception = Nothing
        WhenShown(Of set_wind_load)(Sub(w)
                                        fill(w)
                                        ' Closing set_calc_condition at once makes reaching this
                                        ' line proof that it opened, and it does not stay open.
                                        WhenShown(Of set_calc_condition)(Sub(scc)
                                                                             opened = True
                                                                             scc.Close()
                                                                         End Sub)
                                        Try
                                            w.SetWLNextButton.PerformClick()
                                        Catch ex As Exception
                                            failure = ex
                                        End Try
                                        ' w is closed whether or not the click threw, so the
                                        ' select form's OK click can finish.
                                        w.Close()
                                    End Sub)
        Using sel As New select_calc_part
            sel.Show()
            ' The search takes in nested controls. part is zero-based, so part 2 finds
            ' "CalcPart3RadioButton".
            CType(sel.Controls.Find("CalcPart" & (part + 1) & "RadioButton", True)(0), RadioButton).Checked = True
            sel.SelectPartOKButton.PerformClick()
        End Using
        ' The held exception is thrown here, outside the form handlers, so the test fails on it.
        If failure IsNot Nothing Then Throw failure
        Return opened
    End Function

    <Fact>
    Sub TypedReturnPeriod_NextOpensCalcCondition()
        WithProgram(Sub(intro)
                        ' バルコニー手摺, H 30, b 20, return period typed as 100 years.
                        Assert.True(NextOpensCalcCondition(2, Sub(w)
                                                                  w.TxtInput0.Text = "30"
                                                                  w.TxtInput1.Text = "20"
                                                                  ' The typed return period only counts when this
                                                                  ' radio button is checked.
                                                                  w.RepPerValueRadioButton.Checked = True
                                                                  w.RepPerTextBox.Text = "100"
                                                              End Sub))
                        ' The typed 100 years must reach Program.sai_dir as a Single.
                        Assert.Equal(100.0F, Program.sai_dir)
                    End Sub)
    End Sub

    <Fact>
    Sub HeightWithTwoPoints_NextDoesNotCrash()
        WithProgram(Sub(intro)
                        ' 屋上目隠し壁, H typed "30..", which the key filter lets through; read as 30.
                        Assert.True(NextOpensCalcCondition(1, Sub(w)
                                                                  w.TxtInput0.Text = "30.."
                                                                  w.TxtInput1.Text = "20"
                                                                  w.TxtInput2.Text = "45"
                                                              End Sub))
                        ' The test expects the doubled point to be dropped, so the height is
                        ' stored as 30.
                        Assert.Equal(30.0F, Program.Hi)
                    End Sub)
    End Sub
End Class
