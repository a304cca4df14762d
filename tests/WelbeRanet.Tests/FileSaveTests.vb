''' <summary>
''' Checks that File2 on the wind-load screen saves the report picture as a BMP at the path the save
''' dialog returns. The text the user had on the clipboard must survive. The saved file must match
''' ClipPictureBox.Image in size and in its pixel at 20,20.
''' </summary>
Public Class FileSaveTests
    <Fact>
    Sub WindLoadScreen_WritesReportAsBmp()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "welbera_file_save_test.bmp")
        ' Deleting first means the existence check can only pass for a file written during this
        ' run.
        IO.File.Delete(path)
        WithProgram(Sub(intro)
                        Using f As New show_wind_load
                            f.Show()
                            Clipboard.SetText("copied by the user")
                            WhenFileDialogShown("Save", path)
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
End Class
