''' <summary>
''' set_glass_spec as set_calc_condition's glass button opens it for 帳壁, 4辺支持, 使用可否判定
''' (the one case with six layers and five gaps).
''' </summary>
Public Class set_glass_specTests
    ''' <summary>
    ''' Five float 3 layers, air in gaps 1 and 4 (interlayer and vacuum between): 3 | 3 + 3 + 3 | 3
    ''' gives a thickness ratio of 3, over the 2.5 limit, so OK says so and leaves the pane unset.
    ''' </summary>
    <Fact>
    Sub FiveLayersAirInGapsOneAndFour_ThicknessRatioIsChecked()
        WithProgram(Sub(intro)
                        Program.OptSelected_No = 0
                        Program.Siji_No = 0
                        Program.Cal_No = 2
                        Program.Kaidaka_No = 0
                        Program.K_Shurui(0) = 0
                        Dim said = MessagesSaid(Sub()
                                                    Using gs As New set_glass_spec
                                                        gs.Show()
                                                        gs.GlassWTextBox.Text = "1500"
                                                        gs.GlassHTextBox.Text = "2000"
                                                        Wall_pane({2, 2, 2, 2, 2}, {2, 1, 3, 2})(gs)
                                                        gs.SetGlassOKButton.PerformClick()
                                                    End Using
                                                End Sub)
                        Assert.Equal({"複層ガラスの板厚比（厚板/薄板）が2.5を超えています"}, said)
                        Assert.Equal(0S, Program.glass_chk(0, 0))
                    End Sub)
    End Sub
End Class
