Partial Class Result_ReqThick_Top
    Inherits System.Windows.Forms.Form

    '計算結果を画面に表示（灰色の地）
    Private Sub Result_display()
        ' The screen, clipboard and printer paths all pass the same Draw_Sheet drawer, so a change
        ' to the sheet shows in all three; here only the background colour differs.
        ReqThickPictureBox.Image = Top_Sheet(ReqThickPictureBox, Color.FromArgb(255, 242, 242, 242), AddressOf Draw_Sheet)
    End Sub

    'クリップボード・ファイル用（白の地）
    Private Sub Result_display_Clip()
        ClipPictureBox.Image = Top_Sheet(ClipPictureBox, Color.White, AddressOf Draw_Sheet)
    End Sub

    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Top_Print(e, AddressOf Draw_Sheet)
    End Sub

    ''' <summary>
    ''' 必要板厚のシート。ガラス k ごとに荷重ケース ii 0～4、ii 0 は副ケース j 0～2（複層ガラス
    ''' K_G_kousei 2 は j 0 と 2 だけ）の行で、T_ItaAtu_CalT の結果を描く。計算で求めた板厚
    ''' （K_G_Thick_No -2 の層）は太字、求められなかったとき（CalThickTopFlag 0）は××で、
    ''' そのときは許容荷重・応力・たわみも××にする。たわみは複層ガラスだけ。
    ''' </summary>
    Private Function Draw_Sheet(g As Graphics) As Single
        Dim y As Single = Top_Head(g, Nothing, Nothing)
        Dim rows As New List(Of String())
        Dim bold As New List(Of Boolean())
        For k = 0 To 4
            If WelbeRa.Calc_Flag(0, k) = 1 Then
                For ii As Integer = 0 To 4
                    ' When K_G_kousei is 2 the step is 2, so ii = 0 yields j = 0 and 2, and other
                    ' ii still yield just j = 0.
                    For j = 0 To If(ii = 0, 2, 0) Step If(WelbeRa.K_G_kousei(0, k) = 2, 2, 1)
                        dispThickFlag(j) = WelbeRa.CalThickTopFlag(0, 0, k, ii, j)
                        ' The glass number appears only on each glass's first row (ii + j = 0).
                        ' Columns 5 to 7 start blank and are filled by the thickness loop below.
                        Dim r As String() = {If(ii + j = 0, CStr(k + 1), ""), Top_Case_Name(ii, j), Format(WelbeRa.disp_SHG_PP(k, ii), WelbeRa.Format0),
                            Format(WelbeRa.disp_SHG_PT(k, ii, 0, j), WelbeRa.Format0), If(dispThickFlag(j) = 1, Format(WelbeRa.disp_SHG_K_PT(k, ii, 0, j), WelbeRa.Format0), "××"), "", "", "",
                            Format(WelbeRa.G_mass_reqTop(k, ii, 0, j), WelbeRa.Format0) & If(WelbeRa.K_G_kousei(0, k) > 0, " / " & Format(WelbeRa.G_mass_reqTop(k, ii, 1, j), WelbeRa.Format0), ""),
                            If(dispThickFlag(j) = 1, Format(WelbeRa.disp_SHG_ST(k, ii, 0, j), WelbeRa.Format1) & " (" & Format(WelbeRa.disp_SHG_SYT(k, ii, 0, j), WelbeRa.Format1) & ")", "××"),
                            If(WelbeRa.K_G_kousei(0, k) <> 2, "-", If(dispThickFlag(j) = 1, Format(WelbeRa.disp_SHG_DISPT(k, ii, 0, j), WelbeRa.Format1), "××"))}
                        ' One flag per column, all False, so only thickness cells can turn bold.
                        Dim b(r.Length - 1) As Boolean
                        ' Fills at most three thickness columns. For example, Num_glass 1 fills
                        ' columns 5 and 6 and leaves 7 blank.
                        For m = 0 To Math.Min(CInt(WelbeRa.Num_glass(0, k)), 2)
                            b(5 + m) = WelbeRa.K_G_Thick_No(0, k, m) = -2
                            r(5 + m) = If(b(5 + m) And dispThickFlag(j) = 0, "××", CStr(WelbeRa.ReqThick_Top(k, ii, j, m)))
                        Next
                        ' rows and bold grow together, so each flag array matches its row by
                        ' index.
                        rows.Add(r)
                        bold.Add(b)
                    Next
                Next
            End If
        Next
        ' Eleven widths match the eleven cells of each header line and each data row. The table
        ' starts 20 below the heading.
        y = Top_Table(g, 10, y + 20, {30, 90, 60, 60, 60, 50, 50, 50, 80, 100, 60},
                  {{"No.", "荷重ケース", "風圧力", "設計荷重", "許容荷重", "板厚1", "板厚2", "板厚3", "自重", "応力（許容値）", "たわみ"},
                   {"", "", "", "", "", "室外側", "", "室内側", "", "", ""},
                   {"", "", "[N/m2]", "[N/m2]", "[N/m2]", "[ミリ]", "[ミリ]", "[ミリ]", "[N/m2]", "[MPa]", "[mm]"}}, rows, bold)
        ' Top_Notes starts at the y left by Top_Table, and its result becomes this function's
        ' return value.
        Return Top_Notes(g, y, If(WelbeRa.Siji_No = 0, {2, 3, 4, 9, 10}, {2, 3, 5, 10}), {13, 26})
    End Function

End Class
