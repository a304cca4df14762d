''' <summary>
''' Opens the version dialog from the Title form's help menu and checks its name, version and
''' caption.
''' </summary>
Public Class VerInfoTests
    <Fact>
    Sub TitleHelpMenu_OpensVersionDialog()
        WithProgram(Sub(intro)
                        ' The handler copies the texts out, so the asserts run after both the
                        ' dialog and the Title form are gone.
                        Dim name = "", ver = "", caption = ""
                        Using t As New Title
                            t.Show()
                            ' Armed before the click because the dialog is modal: PerformClick
                            ' returns only once VerOKButton has closed it.
                            WhenShown(Of VerInfo)(Sub(v)
                                                      name = v.NameLabel.Text
                                                      ver = v.VerLabel.Text
                                                      caption = v.Text
                                                      v.VerOKButton.PerformClick()
                                                  End Sub)
                            t.VerToolStripMenuItem.PerformClick()
                        End Using
                        Assert.Equal("welbeRa", name)
                        Assert.Equal("Ver. 4.15", ver)
                        Assert.Equal("LORSANOR Design of Glass", caption)
                    End Sub)
    End Sub
End Class
