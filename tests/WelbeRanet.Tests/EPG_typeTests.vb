''' <summary>
''' EPG_type as set_glass_spec's 図から選択 joins it, tried from behind the edition check (EPG,
''' Siji_No 4, is a plus-edition support method).
''' </summary>
Public Class EPG_typeTests
    <Fact>
    Sub EpgType_OkSetsTheComboAndCancelKeepsIt()
        WithProgram(Sub(intro)
                        Program.Lorsanor_Flag = 0
                        Program.Siji_No = 4
                        Using f As New set_glass_spec
                            f.Show()
                            ' Index 2 here should come back as the dialog's preselected row, which
                            ' the handler asserts.
                            f.SupTypeComboBox.SelectedIndex = 2
                            ' The handler is registered before the EPGButton click below, so it
                            ' acts on the EPG_type dialog that the click opens.
                            WhenShown(Of EPG_type)(Sub(d)
                                                       Assert.Equal(14, d.TypeListBox.Items.Count)
                                                       Assert.Equal(2, d.TypeListBox.SelectedIndex)
                                                       d.TypeListBox.SelectedIndex = 5
                                                       ' OK with row 5 picked should write that type back,
                                                       ' and the assertion after the click expects the
                                                       ' combo to read D1.
                                                       d.OKButton.PerformClick()
                                                   End Sub)
                            f.EPGButton.PerformClick()
                            Assert.Equal("D1", f.SupTypeComboBox.Text)
                            WhenShown(Of EPG_type)(Sub(d)
                                                       d.TypeListBox.SelectedIndex = 0
                                                       ' Cancel after moving to row 0 must leave the combo
                                                       ' as the last OK set it, so D1 is asserted a second
                                                       ' time.
                                                       d.CancelButton.PerformClick()
                                                   End Sub)
                            f.EPGButton.PerformClick()
                            Assert.Equal("D1", f.SupTypeComboBox.Text)
                        End Using
                    End Sub)
    End Sub
End Class
