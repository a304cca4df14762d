''' <summary>
''' set_glass_spec as set_calc_condition's glass button opens it for 帳壁, 4辺支持 (使用可否判定 is
''' the one case with six layers and five gaps).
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

    ''' <summary>
    ''' 必要板厚 with four float layers, 5 | 5 + calculated + calculated over gaps air, air,
    ''' interlayer: 4辺支持 keeps the air width boxes locked and empty, and OK stores the pane.
    ''' </summary>
    <Fact>
    Sub RequiredThickness_TwoAirGapsWithoutWidths_OKStoresThePane()
        WithProgram(Sub(intro)
                        Program.OptSelected_No = 0
                        Program.Siji_No = 0
                        Program.Cal_No = 0
                        Program.Kaidaka_No = 0
                        Program.K_Shurui(0) = 0
                        Using gs As New set_glass_spec
                            gs.Show()
                            gs.GlassWTextBox.Text = "1500"
                            gs.GlassHTextBox.Text = "2000"
                            For Each kind In {gs.KindComboBox1, gs.KindComboBox2, gs.KindComboBox3, gs.KindComboBox4}
                                kind.SelectedIndex = 0
                            Next
                            gs.GlassThickComboBox1.SelectedIndex = 4
                            gs.GlassThickComboBox2.SelectedIndex = 4
                            gs.GapKind1ComboBox.SelectedIndex = 2
                            gs.GapKind2ComboBox.SelectedIndex = 2
                            gs.GapKind3ComboBox.SelectedIndex = 1
                            Assert.Equal({False, False}, {gs.GapThickTextBox1.Enabled, gs.GapThickTextBox2.Enabled})
                            gs.SetGlassOKButton.PerformClick()
                            Assert.Equal(1S, Program.glass_chk(0, 0))
                            Assert.False(gs.Visible)
                        End Using
                    End Sub)
    End Sub
End Class
