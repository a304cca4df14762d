Imports System.Drawing.Printing
Imports System.Reflection

''' <summary>
''' Shared path for the curtain-wall summary forms of the glass-rib and back-mullion supports: a
''' new user's way from select_calc_part (帳壁) through the wind load (H 30, b 20, floors 1〜10 of
''' 3 m) to set_calc_condition with two panes (1500 x 2000 and 1500 x 1100), whose 計算 opens the
''' summary form; 10 openings x 2 panes give 20 report rows.
''' </summary>
Friend Module WallSummaryRun
    Friend Const Rows As Integer = 20

    ''' <summary>
    ''' Runs the path with the given support and calculation content; act sees the open result form.
    ''' edition, if given, runs first behind the edition check (plus-edition flags and tables).
    ''' floors and panes, if given, change the building (H 30 m, or 3 m a floor above 10 floors)
    ''' and the number of panes (up to five). glass, if given, fills each pane's set_glass_spec
    ''' after the default size; setUp, if given, acts on set_calc_condition before 計算.
    ''' </summary>
    Sub ShowWallResult(Of T As Form)(suppMethod As Integer, calcContent As Integer, act As Action(Of T), Optional edition As Action = Nothing,
                                     Optional floors As Integer = 10, Optional panes As Integer = 2,
                                     Optional glass As Action(Of set_glass_spec)() = Nothing, Optional setUp As Action(Of set_calc_condition) = Nothing)
        Dim failure As Exception = Nothing
        Dim shown As Boolean
        ' Exceptions inside the nested dialogs are kept and thrown once every dialog has closed.
        Dim guard = Sub(a As Action)
                        Try
                            a()
                        Catch ex As Exception
                            If failure Is Nothing Then failure = ex
                        End Try
                    End Sub
        WithProgram(
            Sub(intro)
                If edition IsNot Nothing Then edition()
                Using part As New select_calc_part
                    part.Show()
                    part.CalcPart1RadioButton.Checked = True
                    WhenShown(Of set_wind_load)(
                        Sub(wl) guard(
                            Sub()
                                wl.TxtInput0.Text = CStr(Math.Max(30, floors * 3))
                                wl.TxtInput1.Text = "20"
                                WhenShown(Of Set_glass_top_height)(Sub(h) guard(Sub()
                                                                                   h.Flr1tTextBox.Text = CStr(floors)
                                                                                   h.Kaidaka1TextBox.Text = "3"
                                                                                   h.OKButton.PerformClick()
                                                                               End Sub))
                                wl.WallGlassHButton.PerformClick()
                                WhenShown(Of set_calc_condition)(Sub(scc) guard(Sub() SetConditionAndCalculate(scc, suppMethod, calcContent, If(glass, New Action(Of set_glass_spec)(panes - 1) {}), setUp, act, guard, shown)))
                                wl.SetWLNextButton.PerformClick()
                                wl.Close()
                            End Sub))
                    part.SelectPartOKButton.PerformClick()
                End Using
            End Sub)
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        Assert.True(shown, GetType(T).Name & " did not open")
    End Sub

    Private Sub SetConditionAndCalculate(Of T As Form)(scc As set_calc_condition, suppMethod As Integer, calcContent As Integer,
                                                       glass As Action(Of set_glass_spec)(), setUp As Action(Of set_calc_condition),
                                                       act As Action(Of T), guard As Action(Of Action), ByRef shown As Boolean)
        Dim opened As Boolean
        CType(scc.Controls.Find("SuppMethod" & suppMethod & "RadioButton", True)(0), RadioButton).Checked = True
        CType(scc.Controls.Find("CalCont" & calcContent & "RadioButton", True)(0), RadioButton).Checked = True
        For n = 0 To glass.Length - 1
            Dim h = {"2000", "1100", "1500", "1800", "1200"}(n), fill = glass(n)
            WhenShown(Of set_glass_spec)(Sub(g) guard(Sub()
                                                          g.CalcCheckBox.Checked = True
                                                          g.GlassWTextBox.Text = "1500"
                                                          g.GlassHTextBox.Text = h
                                                          g.RibThickTextBox.Text = "15"
                                                          If fill IsNot Nothing Then fill(g)
                                                          g.SetGlassOKButton.PerformClick()
                                                          If g.Visible Then g.Close()
                                                      End Sub))
            CType(scc.Controls.Find("GlassSpec1" & (n + 1) & "Button", True)(0), Button).PerformClick()
        Next
        If setUp IsNot Nothing Then setUp(scc)
        WhenShown(Of T)(Sub(f)
                            opened = True
                            guard(Sub() act(f))
                            f.Close()
                        End Sub)
        scc.SetCalcCalcButton.PerformClick()
        shown = opened
        scc.Close()
    End Sub

    ''' <summary>The form's private row counter (cj or ct), as wall_kekka_matome left it.</summary>
    Function RowCount(f As Form, name As String) As Integer
        Return CInt(f.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
    End Function

    ''' <summary>
    ''' Checks the rows that wall_kekka_matome wrote for the report against the calculation: one
    ''' row per opening and pane, in opening order.
    ''' </summary>
    Sub AssertRowsFromCalculation(rowCount As Integer, box As PictureBox)
        Assert.Equal(Rows, rowCount)
        For r = 1 To Rows
            Dim opening = (r - 1) \ 2
            Assert.Equal(opening + 1, CInt(Program.dispW_kaisuu(r)))
            Assert.Equal(Program.Sekkei_Fuuatsu(0, opening, 0), Program.dispW_Sekkei_Fuuatsu(r, 0))
            Assert.Equal(If(r Mod 2 = 1, "2000", "1100"), CStr(Program.dispW_K_G_size(r, 1)))
        Next
        ' The report grows with its rows (well over 60 px per row across its tables).
        Assert.True(box.Height > Rows * 60, "report height " & box.Height)
    End Sub

    ''' <summary>
    ''' 印刷 as the user clicks it (its print dialog is cancelled once it opens), then the form's
    ''' pd_PrintPage page by page on a bitmap until HasMorePages ends (page1, if given, sees the first
    ''' page); returns the page count.
    ''' </summary>
    Function PrintedPages(f As Form, print As ToolStripMenuItem, Optional page1 As Action(Of Bitmap) = Nothing) As Integer
        WhenShown(Of Form)(Sub(d) d.Close(), Function(x) x.GetType().Assembly IsNot f.GetType().Assembly)
        print.PerformClick()
        Dim printPage = CType([Delegate].CreateDelegate(GetType(PrintPageEventHandler), f,
            f.GetType().GetMethod("pd_PrintPage", BindingFlags.NonPublic Or BindingFlags.Instance)), PrintPageEventHandler)
        Dim pages As Integer
        Using bmp As New Bitmap(827, 1169), g = Graphics.FromImage(bmp)
            Dim e As PrintPageEventArgs
            Do
                g.Clear(Color.White)
                e = New PrintPageEventArgs(g, New Rectangle(40, 40, 747, 1089), New Rectangle(0, 0, 827, 1169), Nothing)
                printPage(f, e)
                pages += 1
                If pages = 1 AndAlso page1 IsNot Nothing Then page1(bmp)
            Loop While e.HasMorePages AndAlso pages < 10
        End Using
        Return pages
    End Function

    ''' <summary>
    ''' 印刷 → OK as the user clicks it, with the dialog's document sent to a preview controller (no
    ''' printer); stopFirst cancels the job after its first page. Returns the pages printed. Mono's
    ''' print dialog form keeps its PrintDialog in the field "owner".
    ''' </summary>
    Function PrintJob(f As Form, print As ToolStripMenuItem, stopFirst As Boolean) As Integer
        Dim pages = 0
        WhenShown(Of Form)(Sub(d)
                               Dim pd = CType(d.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d), PrintDialog).Document
                               pd.PrintController = New PreviewPrintController()
                               AddHandler pd.PrintPage, Sub(s, e)
                                                            pages += 1
                                                            e.Cancel = stopFirst
                                                        End Sub
                               d.AcceptButton.PerformClick()
                           End Sub, Function(x) x.GetType().Assembly IsNot f.GetType().Assembly)
        print.PerformClick()
        Return pages
    End Function

    ''' <summary>
    ''' Each box is sized to its report; its bitmap must cover the box, with the notes drawn at the
    ''' report's foot on it.
    ''' </summary>
    Sub AssertReportNotCut(ParamArray boxes As PictureBox())
        For Each box In boxes
            Assert.True(box.Height > 20000, box.Name & " height " & box.Height)
            Dim bmp = CType(box.Image, Bitmap)
            Assert.True(bmp.Height >= box.Height, box.Name & " bitmap " & bmp.Size.ToString() & " box " & box.Size.ToString())
            Dim ink As Boolean
            For y = box.Height - 60 To box.Height - 1
                For x = 0 To 600
                    Dim c = bmp.GetPixel(x, y)
                    If c.A > 0 AndAlso c.R < 128 Then ink = True
                Next
            Next
            Assert.True(ink, box.Name & ": no note text at the foot of the report")
        Next
    End Sub
End Module
