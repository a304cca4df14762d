''' <summary>
''' Panes and the table's right rule for Result_AvailJudge_wall (使用可否判定 of 帳壁).
''' </summary>
Friend Module AvailJudgeWallRun
    ''' <summary>A pane's layers: their thickness indexes, then the gap kinds (1 L, 2 A, 3 V) between them.</summary>
    Function Wall_pane(thick As Integer(), gaps As Integer()) As Action(Of set_glass_spec)
        Return Sub(gs)
                   For n = 0 To thick.Length - 1
                       CType(gs.Controls.Find("KindComboBox" & (n + 1), True)(0), ComboBox).SelectedIndex = 0
                       CType(gs.Controls.Find("GlassThickComboBox" & (n + 1), True)(0), ComboBox).SelectedIndex = thick(n)
                   Next
                   For n = 1 To thick.Length - 1
                       CType(gs.Controls.Find("GapKind" & n & "ComboBox", True)(0), ComboBox).SelectedIndex = gaps(n - 1)
                       gs.Controls.Find("GapThickTextBox" & n, True)(0).Text = "6"
                   Next
               End Sub
    End Function

    ''' <summary>
    ''' Columns right of the glass table's right rule in rows top..bottom that hold ink: the rule is the
    ''' rightmost column that is dark down the whole band.
    ''' </summary>
    Function InkRightOfTable(bmp As Bitmap, top As Integer, bottom As Integer) As Integer
        Dim dark = Function(x As Integer, y As Integer) bmp.GetPixel(x, y).R < 128
        Dim rule As Integer = -1
        For x = 0 To bmp.Width - 1
            Dim n As Integer
            n = 0
            For y = top To bottom
                If dark(x, y) Then n += 1
            Next
            If n = bottom - top + 1 Then rule = x
        Next
        Assert.True(rule > 0, "no table rule found")
        Dim ink As Integer
        For x = rule + 2 To Math.Min(rule + 60, bmp.Width - 1)
            For y = top To bottom
                If dark(x, y) Then ink += 1 : Exit For
            Next
        Next
        Return ink
    End Function

    ''' <summary>
    ''' Two floors, panes float 3 ×4 with gaps L-A-A and A-A-L under the given support: rows 1 to 4,
    ''' each laid out pane, gap, pane, gap, pane, gap, pane between the table's rules. parts gives the
    ''' report picture, the clipboard copy and the print command. Screen and clipboard copy: rows of
    ''' 50 from y 320; printed page 1: rows of 32 from y 249.8.
    ''' </summary>
    Sub FourPanesStayInsideTheGlassTable(Of T As Form)(suppMethod As Integer, parts As Func(Of T, Object()))
        ShowWallResult(Of T)(suppMethod, 2,
            Sub(f)
                Dim p = parts(f)
                Assert.Equal(4, RowCount(f, "cj"))
                Assert.Equal(0, InkRightOfTable(CType(p(0).Image, Bitmap), 323, 517))
                Assert.Equal(0, InkRightOfTable(CType(p(1).Image, Bitmap), 323, 517))
                Dim printedInk = -1
                PrintedPages(f, p(2), Sub(page) printedInk = InkRightOfTable(page, 252, 376))
                Assert.Equal(0, printedInk)
            End Sub, floors:=2, glass:={Wall_pane({2, 2, 2, 2}, {1, 2, 2}), Wall_pane({2, 2, 2, 2}, {2, 2, 1})})
    End Sub
End Module

Public Class Result_AvailJudge_wallTests
    <Fact>
    Sub FourPanesWithAirThirdGap_StayInsideTheGlassTable()
        ' 3辺支持.
        FourPanesStayInsideTheGlassTable(Of Result_AvailJudge_wall)(1, Function(f) {f.AvailJudgePictureBox, f.ClipPictureBox, f.PrintToolStripMenuItem})
    End Sub

    <Fact>
    Sub Calculate_SixtyFloorsOfFivePanes_ShowsTheWholeReport()
        ShowWallResult(Of Result_AvailJudge_wall)(0, 2, Sub(f) AssertReportNotCut(f.AvailJudgePictureBox, f.ClipPictureBox), floors:=60, panes:=5)
    End Sub

    ' A print job that stops after page 1 (cancelled, or the printer fails) must not make the next
    ' 印刷 start at page 2, without the heading and the first twelve rows.
    <Fact>
    Sub Print_AfterAJobStoppedAtPageOne_PrintsBothPagesAgain()
        ShowWallResult(Of Result_AvailJudge_wall)(0, 2, Sub(f) Assert.Equal({1, 2}, {PrintJob(f, f.PrintToolStripMenuItem, True), PrintJob(f, f.PrintToolStripMenuItem, False)}))
    End Sub
End Class
