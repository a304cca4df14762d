Public Class set_roof_conditionTests

    ''' <summary>
    ''' 屋根形状設定 OK with 切妻屋根 at 20°, then opened again, 陸屋根 picked and Cancel: the roof
    ''' type that the report names and that 次へ's snow load uses is still 切妻屋根.
    ''' </summary>
    <Fact>
    Sub Cancel_KeepsTheRoofTypeSetWithOK()
        WithProgram(Sub(intro)
                        Using part As New select_calc_part
                            part.default_condition()
                        End Using
                        WhenShown(Of set_roof_condition)(Sub(f)
                                                             f.thetaTextBox.Text = "20"
                                                             f.OKButton.PerformClick()
                                                         End Sub)
                        Using f As New set_roof_condition
                            f.ShowDialog()
                        End Using
                        WhenShown(Of set_roof_condition)(Sub(f)
                                                             f.RoofKindComboBox.SelectedIndex = 1
                                                             f.CancelButton.PerformClick()
                                                         End Sub)
                        Using f As New set_roof_condition
                            f.ShowDialog()
                        End Using
                        Assert.Equal(0S, Program.Yane_No)
                    End Sub)
    End Sub

End Class
