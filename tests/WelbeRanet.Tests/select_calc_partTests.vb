''' <summary>
''' Checks that reading a second saved input file replaces what the first one set. Two files are
''' written with different parts and heights, the part choice is cleared, and select_calc_part's
''' read menu item is then used on each file in turn. The radio button and Program.Hi must then
''' match the second file.
''' </summary>
Public Class select_calc_partTests
    <Fact>
    Sub ReadDataTwice_KeepsTheSecondFilesInputs()
        Dim fileA = IO.Path.Combine(IO.Path.GetTempPath(), "welbera_read_a.csv")
        Dim fileB = IO.Path.Combine(IO.Path.GetTempPath(), "welbera_read_b.csv")
        WithProgram(Sub(intro)
                        ' Two saved inputs: 屋上目隠し壁 at H 30, then バルコニー手摺 at H 45.
                        Program.OptSelected_No = 1 : Program.Hi = 30
                        WhenFileDialogShown("Save", fileA)
                        Save_Load_Data.OutputData()
                        Program.OptSelected_No = 2 : Program.Hi = 45
                        WhenFileDialogShown("Save", fileB)
                        Save_Load_Data.OutputData()
                        ' Clearing the part choice here means a checked radio button after reading
                        ' can only come from the files.
                        Program.OptSelected_No = 0
                        Using p As New select_calc_part
                            p.Show()
                            WhenFileDialogShown("Open", fileA)
                            p.ReadDataToolStripMenuItem.PerformClick()
                            ' The dialog is armed again before the second click, so the second
                            ' read gets fileB.
                            WhenFileDialogShown("Open", fileB)
                            p.ReadDataToolStripMenuItem.PerformClick()
                            ' OptSelected_No 2 from fileB maps to the third button, because button
                            ' numbers run one above the stored index.
                            Assert.True(p.CalcPart3RadioButton.Checked)
                            Assert.Equal(45.0F, Program.Hi)
                        End Using
                    End Sub)
        IO.File.Delete(fileA)
        IO.File.Delete(fileB)
    End Sub
End Class
