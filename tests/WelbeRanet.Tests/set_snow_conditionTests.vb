Public Class set_snow_conditionTests

    ''' <summary>
    ''' 積雪条件設定 OK at a low height, then opened again, the height raised (depth 1 m or more,
    ''' so the heavy-snow class is picked) and Cancel: 次へ's snow load is the one set with OK.
    ''' </summary>
    <Fact>
    Sub Cancel_LeavesTheSnowLoadSetWithOK()
        WithProgram(Sub(intro)
                        Dim P = Program
                        Using part As New select_calc_part
                            part.default_condition()
                        End Using
                        P.Ken_No = 13
                        WhenShown(Of set_snow_condition)(Sub(f)
                                                             f.HeightTextBox.Text = "10"
                                                             f.OKButton.PerformClick()
                                                         End Sub)
                        Using f As New set_snow_condition
                            f.ShowDialog()
                        End Using
                        tkei_cal.T_Get_Snow_P()
                        Dim snowP As Single = P.Snow_P
                        WhenShown(Of set_snow_condition)(Sub(f)
                                                             f.HeightTextBox.Text = "3000"
                                                             f.CancelButton.PerformClick()
                                                         End Sub)
                        Using f As New set_snow_condition
                            f.ShowDialog()
                        End Using
                        tkei_cal.T_Get_Snow_P()
                        Assert.Equal(snowP, P.Snow_P)
                    End Sub)
    End Sub

End Class
