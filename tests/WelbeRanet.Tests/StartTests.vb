''' <summary>
''' Checks the state the program opens in, once the main form has loaded and Intro is up. Flags and
''' roof names must be set, Intro must offer agree and disagree without OK, and set_calc_condition
''' must show support 0 but hide supports 3 to 5.
''' </summary>
Public Class StartTests
    <Fact>
    Sub Start_OpensIntroWithLicenceTerms()
        WithProgram(Sub(intro)
                        Assert.Equal(2, Program.Lorsanor_Flag)
                        Assert.Equal("切妻屋根", Program.Yane_Name(0))
                        Assert.True(intro.AgreeButton.Visible)
                        Assert.True(intro.DisagreeButton.Visible)
                        Assert.False(intro.OKButton.Visible)
                    End Sub)
    End Sub

    <Fact>
    Sub PublicEdition_HidesPlusSupportMethods()
        WithProgram(Sub(intro)
                        Using f As New set_calc_condition
                            f.Show()
                            Assert.True(f.SuppMethod0RadioButton.Visible)
                            Assert.False(f.SuppMethod3RadioButton.Visible)
                            Assert.False(f.SuppMethod4RadioButton.Visible)
                            Assert.False(f.SuppMethod5RadioButton.Visible)
                        End Using
                    End Sub)
    End Sub
End Class
