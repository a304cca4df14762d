Imports System.Drawing.Printing
Imports System.Reflection

''' <summary>
''' Inputs for the curtain wall summaries (帳壁), entered through the program's own screens:
''' select_calc_part (帳壁), set_wind_load (H 30, b 20, wind pressure calculated), Set_glass_top_height (layer 1, floors
''' 1 to the given top, floor height 3) and set_calc_condition with two openings: 1500 × 2000
''' single float and 1500 × 1100 float + air + float. Then 計算 opens the summary form.
''' </summary>
Friend Module SummaryWallInputs
    Sub CalculateWall(Of T As Form)(floors As Integer, setup As Action(Of set_calc_condition), check As Action(Of T))
        Dim shown = False
        Dim failure As Exception = Nothing
        Using s As New select_calc_part
            s.Show()
            s.CalcPart1RadioButton.Checked = True
            WhenShown(Of set_wind_load)(
                Sub(w)
                    w.TxtInput0.Text = "30"
                    w.TxtInput1.Text = "20"
                    WhenShown(Of Set_glass_top_height)(Sub(d)
                                                           d.Flr1tTextBox.Text = CStr(floors)
                                                           d.Kaidaka1TextBox.Text = "3"
                                                           d.OKButton.PerformClick()
                                                           If d.Visible Then d.Close()
                                                       End Sub)
                    w.WallGlassHButton.PerformClick()
                    WhenShown(Of set_calc_condition)(Sub(c)
                                                         setup(c)
                                                         Pane(c.GlassSpec11Button, "2000", False)
                                                         Pane(c.GlassSpec12Button, "1100", True)
                                                         WhenShown(Of T)(Sub(r)
                                                                             shown = True
                                                                             Try
                                                                                 check(r)
                                                                             Catch ex As Exception
                                                                                 failure = ex
                                                                             End Try
                                                                             r.Close()
                                                                         End Sub)
                                                         c.SetCalcCalcButton.PerformClick()
                                                         c.Close()
                                                     End Sub)
                    w.SetWLNextButton.PerformClick()
                    w.Close()
                End Sub)
            s.SelectPartOKButton.PerformClick()
        End Using
        Assert.True(shown)
        If failure IsNot Nothing Then Throw failure
    End Sub

    Private Sub Pane(button As Button, height As String, twoPanes As Boolean)
        WhenShown(Of set_glass_spec)(Sub(d)
                                         d.GlassWTextBox.Text = "1500"
                                         d.GlassHTextBox.Text = height
                                         If twoPanes Then
                                             d.KindComboBox2.SelectedIndex = 0
                                             d.GapKind1ComboBox.SelectedIndex = 2
                                         End If
                                         d.CalcCheckBox.Checked = True
                                         d.SetGlassOKButton.PerformClick()
                                         If d.Visible Then d.Close()
                                     End Sub)
        button.PerformClick()
    End Sub

    Function Field(f As Object, name As String) As Object
        Return f.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    ''' <summary>
    ''' 印刷 as the form joins it, with the print dialog cancelled (Mono shows it as an internal
    ''' CommonDialog form); then pd_PrintPage is run onto a bitmap page after page, as
    ''' PrintDocument would. Returns the number of pages printed.
    ''' </summary>
    Function PrintedPages(f As Form, print As ToolStripMenuItem) As Integer
        Dim dialogType = GetType(CommonDialog).Assembly.GetType("System.Windows.Forms.CommonDialog+DialogForm")
        Dim cancel As Action(Of Form) = Sub(d) d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Cancel").PerformClick()
        GetType(TestUi).GetMethod("WhenShown").MakeGenericMethod(dialogType).Invoke(Nothing, {cancel})
        print.PerformClick()
        Dim printPage = f.GetType().GetMethod("pd_PrintPage", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim pages = 0
        Using bmp As New Bitmap(850, 1100), g = Graphics.FromImage(bmp)
            Dim e As PrintPageEventArgs
            Do
                e = New PrintPageEventArgs(g, New Rectangle(50, 50, 750, 1000), New Rectangle(0, 0, 850, 1100), New PageSettings())
                printPage.Invoke(f, {Nothing, e})
                pages += 1
            Loop While e.HasMorePages AndAlso pages < 100
        End Using
        Return pages
    End Function
End Module

Public Class Result_ReqThick_wallTests
    <Fact>
    Sub Calculate_ShowsRequiredThicknessPerFloorAndOpening()
        WithProgram(Sub(intro)
                        CalculateWall(Of Result_ReqThick_wall)(2, Sub(c)
                                             c.SuppMethod0RadioButton.Checked = True
                                             c.CalCont0RadioButton.Checked = True
                                         End Sub,
                                      Sub(f)
                                          Assert.Equal(4, Field(f, "ct"))
                                          For floor = 0 To 1
                                              For opening = 0 To 1
                                                  Dim row = floor * 2 + opening + 1
                                                  Assert.Equal(floor + 1, Program.dispW_kaisuu(row))
                                                  Assert.Equal(If(opening = 0, "2000", "1100"), Program.dispW_K_G_size(row, 1))
                                                  Assert.Equal(Program.Sekkei_Fuuatsu(0, floor, 0), Program.dispW_Sekkei_Fuuatsu(row, 0))
                                                  Assert.True(Program.ReqThick(0, floor, opening, 0, 0) > 0)
                                                  Assert.Equal(Program.ReqThick(0, floor, opening, 0, 0), Program.dispW_ReqThick_wall(row, 0, 0))
                                              Next
                                          Next
                                          Assert.NotNull(f.ReqThickPictureBox.Image)
                                          Assert.NotNull(f.ClipPictureBox.Image)
                                      End Sub)
                    End Sub)
    End Sub

    <Fact>
    Sub Print_SplitsRowsOverPages()
        ' 15 floors × 2 openings = 30 rows: 12 on the first page, 16 on the second, 2 on the third.
        WithProgram(Sub(intro)
                        CalculateWall(Of Result_ReqThick_wall)(15, Sub(c) c.CalCont0RadioButton.Checked = True,
                                      Sub(f)
                                          Assert.Equal(3, PrintedPages(f, f.PrintToolStripMenuItem))
                                          Assert.Equal(29, Field(f, "ns"))
                                          Assert.Equal(30, Field(f, "ne"))
                                          Assert.Equal(3, PrintedPages(f, f.PrintToolStripMenuItem))
                                      End Sub)
                    End Sub)
    End Sub
End Class
