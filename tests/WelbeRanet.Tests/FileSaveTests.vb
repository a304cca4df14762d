Public Class FileSaveTests
    <Fact>
    Sub WindLoadScreen_WritesReportAsBmp()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "welbera_file_save_test.bmp")
        IO.File.Delete(path)
        WithProgram(Sub(intro)
                        Using f As New show_wind_load
                            f.Show()
                            Clipboard.SetText("copied by the user")
                            WhenSaveDialogShown(path)
                            f.File2ToolStripMenuItem.PerformClick()
                            Assert.Equal("copied by the user", Clipboard.GetText())
                            Assert.True(IO.File.Exists(path))
                            Using bmp As New Bitmap(path)
                                Assert.Equal(f.ClipPictureBox.Image.Size, bmp.Size)
                                Assert.Equal(DirectCast(f.ClipPictureBox.Image, Bitmap).GetPixel(20, 20), bmp.GetPixel(20, 20))
                            End Using
                        End Using
                    End Sub)
        IO.File.Delete(path)
    End Sub

    ' Mono shows SaveFileDialog as an internal form (CommonDialog+DialogForm): it is answered
    ' through WhenShown by typing the path into its file name box and pressing Save.
    Private Sub WhenSaveDialogShown(path As String)
        Dim dialogType = GetType(CommonDialog).Assembly.GetType("System.Windows.Forms.CommonDialog+DialogForm")
        Dim answer As Action(Of Form) = Sub(d)
                                            d.Controls.OfType(Of ComboBox)().First(Function(c) c.Text.EndsWith(".bmp")).Text = path
                                            d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                                        End Sub
        GetType(TestUi).GetMethod("WhenShown").MakeGenericMethod(dialogType).Invoke(Nothing, {answer})
    End Sub
End Class
