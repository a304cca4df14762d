''' <summary>
''' 帳壁 → 数値入力 (Set_glass_top_height), opened from set_wind_load after select_calc_part's
''' defaults; OK stores the heights and sets glass_H_Flag 1.
''' </summary>
Public Class Set_glass_top_heightTests
    ''' <summary>
    ''' WithHeights first runs set_glass_top_height_default on a throwaway dialog, so the stored
    ''' heights start from the defaults, and then opens a fresh dialog for act. With directStored,
    ''' gls_height_Flag and GTopHCheckBoxFlag are cleared in between, so the second dialog starts
    ''' from stored direct entry with the glass-top box unticked.
    ''' </summary>
    Private Shared Sub WithHeights(act As Action(Of Set_glass_top_height), Optional directStored As Boolean = False)
        WithProgram(Sub(intro)
                        Using d As New Set_glass_top_height
                            d.set_glass_top_height_default()
                        End Using
                        If directStored Then
                            Program.gls_height_Flag = False
                            Program.GTopHCheckBoxFlag = False
                        End If
                        Using h As New Set_glass_top_height
                            ' Show, not ShowDialog, so each OK click returns to the test; Using
                            ' disposes the dialog even when OK left it open.
                            h.Show()
                            act(h)
                        End Using
                    End Sub)
    End Sub

    <Fact>
    Sub PointAloneInAHeightBox_IsRefused()
        ' The key filters let "." through; OK must keep the form open instead of throwing.
        WithHeights(Sub(h)
                        h.Flr1tTextBox.Text = "5"
                        h.Kaidaka1TextBox.Text = "."
                        h.OKButton.PerformClick()
                        ' A refused OK leaves glass_H_Flag at 0.
                        Assert.Equal(0, Program.glass_H_Flag)
                        h.Kaidaka1TextBox.Text = "3"
                        h.Flr2tTextBox.Text = "10"
                        ' Two points are refused just as one is.
                        h.Kaidaka2TextBox.Text = ".."
                        h.OKButton.PerformClick()
                        Assert.Equal(0, Program.glass_H_Flag)
                        ' After switching to direct entry, a lone point in FlrDir1TextBox is
                        ' refused the same way.
                        h.DirRadioButton.Checked = True
                        h.FlrDir1TextBox.Text = "."
                        h.OKButton.PerformClick()
                        Assert.Equal(0, Program.glass_H_Flag)
                        h.FlrDir1TextBox.Text = "3.5"
                        ' Only a number in the direct box lets OK store the heights and set the
                        ' flag.
                        h.OKButton.PerformClick()
                        Assert.Equal(1, Program.glass_H_Flag)
                    End Sub)
    End Sub

    <Fact>
    Sub GlassTopTickedAfterLeavingDirectEntry_TakesTheFloorHeight()
        ' Stored mode is direct entry; the user picks floor heights, types one, then ticks the box.
        WithHeights(Sub(h)
                        ' Leaving direct entry before ticking GTopHCheckBox is the order under
                        ' test.
                        h.FlrHRadioButton.Checked = True
                        h.Flr1tTextBox.Text = "10"
                        h.Kaidaka1TextBox.Text = "3.5"
                        h.GTopHCheckBox.Checked = True
                        h.OKButton.PerformClick()
                        Assert.Equal(1, Program.glass_H_Flag)
                        ' With the box ticked, Flr_GlsTop_h(0) takes the typed floor height 3.5.
                        Assert.Equal(3.5F, Program.Flr_GlsTop_h(0))
                    End Sub, directStored:=True)
    End Sub
End Class
