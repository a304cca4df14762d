''' <summary>
''' トップライト（OptSelected_No 3）の計算結果シートの共通部分。Result_AvailJudge_Top,
''' Result_ReqThick_Top, Result_AvailJudge_Top_DPG, Result_AvailJudge_Top_EPG_PFG の
''' 画面（灰色の地）、クリップボード用（白の地）、印刷の3つが同じ作図を使う。
''' 座標は画面のピクセルで書き、印刷では Top_Print が縮尺 0.64、原点 (50, 45) で用紙に置く。
''' </summary>
Module Result_Top_Sheet

    ''' <summary>
    ''' Cell passes this format so the text is centred on the point given, both across and down,
    ''' instead of hanging from that point as its top-left corner.
    ''' </summary>
    Dim sfC As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
    ''' <summary>
    ''' x_org is the left margin of the header and glass tables, and x_end is both the bitmap width
    ''' and the PictureBox width. Most y positions are multiples of dy; for example, the glass table
    ''' starts at 15 * dy = 300.
    ''' </summary>
    Const x_org As Single = 10, x_end As Integer = 1030, dy As Single = 20
    ''' <summary>
    ''' Fnt, Txt, Cell, Ln and the DrawImage in Top_Head all map a sheet x to Ox + x * Sc. Top_Sheet
    ''' and Top_Print set these before calling draw, and after printing they keep the print values
    ''' until the next Top_Sheet.
    ''' </summary>
    Dim Sc As Single = 1, Ox As Single = 0, Oy As Single = 0   '縮尺と原点

    ''' <summary>シートを地の色 back の Bitmap に描き、pic を内容の高さにしてその Bitmap を返す。</summary>
    Function Top_Sheet(pic As PictureBox, back As Color, draw As Func(Of Graphics, Single)) As Bitmap
        ' The content height is unknown before drawing, so the bitmap starts 2000 pixels tall and
        ' is cropped to the bottom that draw returns.
        Dim bmp As New Bitmap(x_end, 2000)
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.Clear(back)
        ' Restores the 1:1 screen mapping, which a preceding Top_Print leaves changed in the
        ' shared fields.
        Sc = 1 : Ox = 0 : Oy = 0
        ' draw returns the sheet's bottom y in sheet pixels, and that height is used for both the
        ' PictureBox and the crop.
        Dim h As Integer = CInt(draw(g))
        g.Dispose()
        pic.Size = New Size(x_end, h)
        ' Copies only the top h rows, so the returned image has no empty band below the content.
        Return bmp.Clone(New Rectangle(0, 0, x_end, h), bmp.PixelFormat)
    End Function

    ''' <summary>
    ''' 印刷: 画面の 1 ピクセルを 0.64/100 インチとして、用紙の左 0.5、上 0.45 インチから1ページに描く。
    ''' 単位はポイント（1/72 インチ）に揃える（Mono の印刷では文字と線の既定の単位が食い違うため）。
    ''' 文字の大きさも座標と同じ単位（GraphicsUnit.World）で渡すので、画面と同じ割合で縮む。
    ''' </summary>
    Sub Top_Print(e As System.Drawing.Printing.PrintPageEventArgs, draw As Func(Of Graphics, Single))
        e.Graphics.PageUnit = GraphicsUnit.Point
        ' One screen pixel becomes 0.64 / 100 inch = 0.4608 point, and the origin is 36 pt = 0.5
        ' inch and 32.4 pt = 0.45 inch. For example, x_end 1030 ends at 36 + 1030 * 0.4608 ≈ 510.6
        ' pt.
        Sc = 0.64! * 0.72! : Ox = 36 : Oy = 32.4!
        draw(e.Graphics)
    End Sub

    ''' <summary>size ポイント（画面の 96 dpi で size * 96 / 72 ピクセル）の文字を今の縮尺で作る。</summary>
    Private Function Fnt(size As Single, style As FontStyle) As Font
        ' For example, size 10 gives 13.33 units on screen and 13.33 * 0.4608 ≈ 6.1 points when
        ' printed.
        Return New Font("MS UI Gothic", size * 96 / 72 * Sc, style, GraphicsUnit.World)
    End Function

    ''' <summary>(x, y) を左上にして文字を書く。</summary>
    Private Sub Txt(g As Graphics, s As String, x As Single, y As Single, Optional size As Single = 10)
        g.DrawString(s, Fnt(size, FontStyle.Regular), Brushes.Black, Ox + x * Sc, Oy + y * Sc)
    End Sub

    ''' <summary>x0～x1, y0～y1 の枠の中央に文字を書く。</summary>
    Private Sub Cell(g As Graphics, s As String, x0 As Single, x1 As Single, y0 As Single, y1 As Single, Optional style As FontStyle = FontStyle.Regular)
        g.DrawString(s, Fnt(10, style), Brushes.Black, Ox + (x0 + x1) / 2 * Sc, Oy + (y0 + y1) / 2 * Sc, sfC)
    End Sub

    Private Sub Ln(g As Graphics, x0 As Single, y0 As Single, x1 As Single, y1 As Single, Optional w As Single = 1)
        ' The pen width w is not multiplied by Sc. It is 2 pixels on screen but 2 points on paper,
        ' because page units are points when printing.
        g.DrawLine(New Pen(Color.Black, w), Ox + x0 * Sc, Oy + y0 * Sc, Ox + x1 * Sc, Oy + y1 * Sc)
    End Sub

    ''' <summary>左端 x0、幅 w() の列で、見出し head(段, 列) と行 rows を罫線付きで描く。戻り値は表の下端。</summary>
    Function Top_Table(g As Graphics, x0 As Single, y0 As Single, w() As Single, head(,) As String, rows As List(Of String()), Optional bold As List(Of Boolean()) = Nothing) As Single
        ' Holds w.Length + 1 column edges. For example, x0 650 with widths {100, 70, 70, 60, 70}
        ' gives 650, 750, 820, 890, 950, 1020.
        Dim xs(w.Length) As Single
        xs(0) = x0
        For c As Integer = 0 To w.Length - 1
            xs(c + 1) = xs(c) + w(c)
        Next
        Dim y As Single = y0
        ' Every row of head and every entry of rows must have w.Length columns. Header rows get no
        ' rules between them.
        For r As Integer = 0 To head.GetUpperBound(0)
            For c As Integer = 0 To w.Length - 1
                Cell(g, head(r, c), xs(c), xs(c + 1), y, y + dy)
            Next
            y = y + dy
        Next
        Ln(g, xs(0), y0, xs(w.Length), y0, 2)
        For r As Integer = 0 To rows.Count - 1
            ' 空欄の No. は前の行の続き（同じガラス）なので細線、No. のある行の上は太線
            Ln(g, xs(If(rows(r)(0) = "", 1, 0)), y, xs(w.Length), y, If(rows(r)(0) = "", 1, 2))
            For c As Integer = 0 To w.Length - 1
                ' When bold is given, it must have an entry for every row and column of rows.
                Cell(g, rows(r)(c), xs(c), xs(c + 1), y, y + dy, If(bold IsNot Nothing AndAlso bold(r)(c), FontStyle.Bold, FontStyle.Regular))
            Next
            y = y + dy
        Next
        Ln(g, xs(0), y, xs(w.Length), y, 2)
        ' Vertical rules are drawn last, from the table top down to the final bottom, so they
        ' cross the header and body in one stroke.
        For c As Integer = 0 To w.Length
            Ln(g, xs(c), y0, xs(c), y)
        Next
        Return y
    End Function

    ''' <summary>荷重ケース Wi（0 正圧、1～4 負圧の部位）と副ケース j（0 短期、1 積雪の短期、2 積雪の長期）の名前。</summary>
    Function Top_Case_Name(Wi As Integer, j As Integer) As String
        ' A negative-pressure case ignores j.
        If Wi > 0 Then Return "負圧（部位" & Wi & "）"
        ' A j outside 0 to 2 throws an index exception.
        Return {"正圧・短期", "積雪・短期", "積雪・長期"}(j)
    End Function

    ''' <summary>
    ''' 表題・建物と建設地の条件・ピーク風力係数・図・ガラス構成の表を描く。sup_h は支持欄の
    ''' 見出し（無ければ Nothing）、sup(k) はガラス k の支持欄。戻り値はガラス構成の表の下端。
    ''' </summary>
    Function Top_Head(g As Graphics, sup_h() As String, sup As Func(Of Integer, String)) As Single
        Dim lab() As String = {"建設予定地", "基準風速", "建物の型", "建物の高さと軒の高さとの平均H", "建物の短辺長さb", "地表面粗度区分", "再現期間", "屋根の種類", "屋根の傾斜", "積雪荷重"}
        ' The location is shown only when V0_set_Flag is set. The return period comes from the
        ' name table when RepPer_Flag is set, and otherwise from sai_dir text. val must stay
        ' parallel to lab.
        Dim val() As String = {If(WelbeRa.V0_set_Flag, WelbeRa.disp_pref & " " & WelbeRa.disp_city, "-"), WelbeRa.V0 & "  [m/sec]", WelbeRa.Tmono_Name(WelbeRa.Tmono_No),
            Format(WelbeRa.Hi, WelbeRa.Format2) & "  [m]", Format(WelbeRa.Haba, WelbeRa.Format2) & "  [m]", WelbeRa.Sodo_Name(WelbeRa.Sodo_No),
            If(WelbeRa.RepPer_Flag, WelbeRa.Sai_Name(WelbeRa.Sai_No), WelbeRa.sai_dir), WelbeRa.Yane_Name(WelbeRa.Yane_No), Format(WelbeRa.Y_Kei, WelbeRa.Format1) & "  [度]", Format(WelbeRa.Snow_P, WelbeRa.Format0) & "  [N/m2]"}
        Txt(g, "板ガラスの耐風圧検討" + WelbeRa.Bldg_name, x_org, 5)
        Dim top() As String = {"検討部位", WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), "支持方法", WelbeRa.Siji_Houhou(WelbeRa.Siji_No), "計算内容", WelbeRa.Cal_Name(WelbeRa.Cal_No)}
        For r As Integer = 0 To 2
            Txt(g, top(2 * r), x_org, (r + 1) * dy + 5)
            Txt(g, top(2 * r + 1), 90, (r + 1) * dy + 5)
            Ln(g, x_org, (r + 1) * dy, 630, (r + 1) * dy, If(r = 0, 2, 1))
        Next
        Txt(g, "設計荷重", x_org, 4 * dy + 5)
        For r As Integer = 0 To lab.Length - 1
            Txt(g, lab(r), 90, (r + 4) * dy + 5)
            Txt(g, val(r), 300, (r + 4) * dy + 5)
            ' Rules after the first start at x = 90, leaving the "設計荷重" label column as one block.
            ' The rule at 14 * dy = 280 closes it.
            Ln(g, If(r = 0, x_org, 90), (r + 4) * dy, 630, (r + 4) * dy, If(r = 0, 2, 1))
        Next
        Ln(g, x_org, 14 * dy, 630, 14 * dy, 2)

        ' ピーク風力係数: 荷重ケースごとの外圧・内圧係数、ピーク風力係数、設計風圧力
        Dim peak As New List(Of String())
        For Wi As Integer = 0 To 4
            ' For positive pressure the first coefficient is Cpe multiplied by Gpe. For parts 1 to
            ' 4 it is Cpe alone.
            peak.Add({If(Wi = 0, "正圧", "負圧（部位" & Wi & "）"), Format(If(Wi = 0, WelbeRa.SHG_Cpe(0) * WelbeRa.SHG_Gpe(0), WelbeRa.SHG_Cpe(Wi)), WelbeRa.Format2), Format(WelbeRa.SHG_CGpi(Wi), WelbeRa.Format2), Format(WelbeRa.SHG_Cf(Wi), WelbeRa.Format2), Format(WelbeRa.SHG_PP(Wi), WelbeRa.Format0)})
        Next
        ' With 2 header rows and 5 cases starting at y = 20, the returned bottom is 20 + 7 * 20 =
        ' 160.
        Dim y As Single = Top_Table(g, 650, dy, {100, 70, 70, 60, 70}, {{"ピーク風力係数", "Cpe・Gpe", "Cpi・Gpi", "Cf", "風圧力"}, {"", "", "", "", "[N/m2]"}}, peak)
        ' DrawImage does not go through the helpers, so Sc, Ox and Oy are applied here directly.
        ' The image sits one row below the coefficient table, for example at y = 180.
        g.DrawImage(Result_image.TLGPictureBox.Image, Ox + 660 * Sc, Oy + (y + dy) * Sc, 160 * Sc, 120 * Sc)

        ' ガラス構成: 計算するガラス（Calc_Flag 1）ごとに3段、上2段は品種、下段は厚さ[ミリ]と中間層
        Dim w() As Single = {30, 50, 50, 50, 90, 40, 90, 40, 90, 70}
        ' An 11th column is added only when there is a support column, giving 12 edges.
        If sup_h IsNot Nothing Then w = w.Concat({60.0!}).ToArray()
        Dim xs As Single = x_org
        Dim x(w.Length) As Single
        For c As Integer = 0 To w.Length
            x(c) = xs
            ' The edges are 10, 40, 90, 140, 190, 280, 320, 410, 450, 540, 610, and 670 when the
            ' support column is present.
            If c < w.Length Then xs = xs + w(c)
        Next
        y = 15 * dy
        ' For Siji_No 1 or 2, the size columns are labelled by free and supported edge instead of
        ' width and height.
        Dim hd() As String = {"No.", If(WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2, "フリー辺", "幅"), If(WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2, "支持辺", "高さ"), "面積"}
        Dim un() As String = {"", "[mm]", "[mm]", "[m2]"}
        For c As Integer = 0 To 3
            Cell(g, hd(c), x(c), x(c + 1), y, y + 2 * dy)
            Cell(g, un(c), x(c), x(c + 1), y + 2 * dy, y + 3 * dy)
        Next
        Cell(g, "ガラス構成（上段はガラス品種、下段は厚さ[ミリ]を示す）", x(4), x(9), y, y + dy)
        Cell(g, "室外側 － 室内側", x(4), x(9), y + dy, y + 2 * dy)
        Cell(g, "自重", x(9), x(10), y, y + 2 * dy)
        Cell(g, "[N/m2]", x(9), x(10), y + 2 * dy, y + 3 * dy)
        If sup_h IsNot Nothing Then
            For r As Integer = 0 To 2
                Cell(g, sup_h(r), x(10), x(11), y + r * dy, y + (r + 1) * dy)
            Next
        End If
        Ln(g, x(0), y, x(w.Length), y, 2)
        Ln(g, x(4), y + dy, x(9), y + dy)
        y = y + 3 * dy
        For k As Integer = 0 To 4
            ' Unflagged glasses are skipped but keep their numbers. For example, if only k = 0 and
            ' 2 are flagged, the No. column shows 1 and 3. Each glass takes 3 * dy.
            If WelbeRa.Calc_Flag(0, k) = 1 Then
                Ln(g, x(0), y, x(w.Length), y)
                Cell(g, CStr(k + 1), x(0), x(1), y, y + 3 * dy)
                Cell(g, WelbeRa.K_G_Size(0, k, 0), x(1), x(2), y, y + 3 * dy)
                Cell(g, WelbeRa.K_G_Size(0, k, 1), x(2), x(3), y, y + 3 * dy)
                ' Dividing by 1,000,000 turns mm² into m²; for example, 1,500,000 shows as 1.5.
                Cell(g, Format(WelbeRa.K_G_Size(0, k, 2) / 1000000, WelbeRa.Format3), x(3), x(4), y, y + 3 * dy)
                ' Panes go in columns 4, 6 and 8, and the count is capped at three. Num_glass 1
                ' draws panes 0 and 1.
                For p As Integer = 0 To Math.Min(CInt(WelbeRa.Num_glass(0, k)), 2)
                    Cell(g, WelbeRa.disp_G_name2(0, k, p, 0), x(4 + 2 * p), x(5 + 2 * p), y, y + dy)
                    Cell(g, WelbeRa.disp_G_name2(0, k, p, 1), x(4 + 2 * p), x(5 + 2 * p), y + dy, y + 2 * dy)
                    Cell(g, If(WelbeRa.K_G_Thick_No(0, k, p) = -2, "計算", CStr(WelbeRa.disp_G_NomThick(0, k, p))), x(4 + 2 * p), x(5 + 2 * p), y + 2 * dy, y + 3 * dy)
                    ' A gap column is filled only between a pane and the next one. The air
                    ' thickness goes under it only when the gap label is "A".
                    If p < WelbeRa.Num_glass(0, k) Then
                        Cell(g, WelbeRa.disp_G_G_gap(0, k, p), x(5 + 2 * p), x(6 + 2 * p), y, y + 2 * dy)
                        If WelbeRa.disp_G_G_gap(0, k, p) = "A" Then Cell(g, WelbeRa.K_G_Air_m(0, k, p), x(5 + 2 * p), x(6 + 2 * p), y + 2 * dy, y + 3 * dy)
                    End If
                Next
                ' 必要板厚（Cal_No 0）の自重は荷重ケースごとに違うので、荷重の表の方に出す
                If WelbeRa.Cal_No <> 0 Then Cell(g, Format(WelbeRa.G_mass(k, 0), WelbeRa.Format0) & If(WelbeRa.Num_glass(0, k) > 0, " / " & Format(WelbeRa.G_mass(k, 1), WelbeRa.Format0), ""), x(9), x(10), y, y + 3 * dy)
                ' sup is called only when sup_h exists, so callers without a support column may
                ' pass Nothing.
                If sup_h IsNot Nothing Then Cell(g, sup(k), x(10), x(11), y, y + 3 * dy)
                y = y + 3 * dy
            End If
        Next
        Ln(g, x(0), y, x(w.Length), y, 2)
        For c As Integer = 0 To w.Length
            ' Edges 5 to 8 start one row lower at 320, so the first heading row spans x(4) to x(9)
            ' as one merged cell.
            Ln(g, x(c), 15 * dy + If(c > 4 And c < 9, dy, 0), x(c), y)
        Next
        Return y
    End Function

    ''' <summary>y の下に注釈を描く。calc は計算方法、view は表の見方の Notes の番号。戻り値はシートの下端。</summary>
    Function Top_Notes(g As Graphics, y As Single, calc() As Integer, view() As Integer) As Single
        ' n counts every note line drawn so far. Each heading is drawn on the line of its group's
        ' first note.
        Dim n As Integer = 0
        Dim heads() As String = {"計算方法", "表の見方", "ご注意"}
        Dim lists()() As Integer = {calc, view, New Integer() {22, 23, 24, 25, 18, 19}}
        For h As Integer = 0 To 2
            Txt(g, heads(h), x_org, y + dy + n * dy, 8)
            For Each i As Integer In lists(h)
                Txt(g, WelbeRa.Notes(i), x_org + 70, y + dy + n * dy, 8)
                n = n + 1
            Next
        Next
        ' For example, y = 500 with 3 + 2 + 6 notes returns 500 + 20 + 11 * 20 = 740.
        Return y + dy + n * dy
    End Function

End Module
