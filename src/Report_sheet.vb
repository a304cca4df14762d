''' <summary>
''' 屋上目隠し壁・バルコニー手摺（OptSelected_No 1, 2）の計算書一枚。Result_AvailJudge,
''' Result_ReqThick, Result_ReqThick_rib, Result_AvailJudge_EPG_PFG の画面（灰色）、クリップボード用
''' （白）と印刷が同じこの図を描く。どの計算書かは、それらを開く set_calc_condition と同じく支持方法
''' と計算内容で決まる。座標は画面の画素で、印刷では 0.64 倍して用紙に置く。
''' </summary>
Module Report_sheet

    ''' <summary>
    ''' Both alignments are centered, so every Txt call treats its x, y as the middle of the text
    ''' rather than its top-left corner.
    ''' </summary>
    Private sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
    '描く倍率（画面は 1 倍）
    Private sc As Single

    ''' <summary>計算書を w×h、背景色 back のビットマップに描く。sheet_h に計算書の高さを返す。</summary>
    Function Sheet_Bitmap(ByVal w As Integer, ByVal h As Integer, ByVal back As Color, ByRef sheet_h As Single) As Bitmap
        ' The bitmap belongs to the caller; only the Graphics made from it is disposed here.
        Dim bm As New Bitmap(w, h)
        Dim g As Graphics = Graphics.FromImage(bm)
        g.Clear(back)
        ' Scale 1 means one sheet unit is one bitmap pixel. sheet_h receives the y just below the
        ' last note, so the caller can learn how tall the drawn sheet is.
        sheet_h = Draw_Sheet(g, 1)
        g.Dispose()
        Return bm
    End Function

    '印刷ページ：画面の 0.64 倍（1/100 インチ単位）で左端 50、上端 45 に置く。罫線・文字・図が同じ単位に
    'なるよう、ページの単位はポイント（1/100 インチ = 0.72 ポイント）にして描く
    Sub Print_Sheet(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' With the page in points, the offsets and the scale below are hundredths of an inch times
        ' 0.72.
        e.Graphics.PageUnit = GraphicsUnit.Point
        ' The sheet's left rule sits at x = 10, which becomes 6.4 hundredths at 0.64, so it is
        ' taken off here. 10 × 0.4608 = 4.608 points plus (50 − 6.4) × 0.72 = 31.392 points gives
        ' 36 points, which is 50 hundredths from the left. The top stays at 45 hundredths because
        ' the sheet starts drawing at y = 5.
        e.Graphics.TranslateTransform((50 - 10 * 0.64) * 0.72, 45 * 0.72)
        Draw_Sheet(e.Graphics, 0.64 * 0.72)
    End Sub

    '中央揃えの文字（x, y はセルの中心）
    Private Sub Txt(ByVal g As Graphics, ByVal s As String, ByVal x As Single, ByVal y As Single, Optional ByVal size As Single = 10, Optional ByVal style As FontStyle = FontStyle.Regular)
        ' The font size is multiplied by sc as well, so text shrinks with the rules when printed.
        ' A new Font is made on every call.
        g.DrawString(s, New Font("MS UI Gothic", size * sc, style), Brushes.Black, x * sc, y * sc, sf)
    End Sub

    '左上揃えの文字
    Private Sub TxtL(ByVal g As Graphics, ByVal s As String, ByVal x As Single, ByVal y As Single, Optional ByVal size As Single = 10)
        ' With no StringFormat, (x, y) is the top-left of the text.
        g.DrawString(s, New Font("MS UI Gothic", size * sc), Brushes.Black, x * sc, y * sc)
    End Sub

    Private Sub Rule(ByVal g As Graphics, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, Optional ByVal w As Single = 1)
        ' The pen width is scaled too, so width-2 rules stay twice as heavy as width-1 rules at
        ' any scale.
        g.DrawLine(New Pen(Color.Black, w * sc), x1 * sc, y1 * sc, x2 * sc, y2 * sc)
    End Sub

    Private Sub Img(ByVal g As Graphics, ByVal image As Image, ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal h As Single)
        ' The image is stretched to w × h sheet units after scaling, whatever its own pixel size.
        g.DrawImage(image, x * sc, y * sc, w * sc, h * sc)
    End Sub

    ''' <summary>室外側に並ぶガラスの枚数（残りは室内側）。中空層 A・L で室外と室内に分かれる。</summary>
    Private Function Outdoor_num(ByVal k As Integer) As Integer
        ' Num_glass(0, k) is the index of the last pane (Draw_Sheet loops 0 To it), so 1 means two
        ' panes and 2 means three. Only the first gap decides the split, plus the second gap when
        ' there are three panes.
        Dim gap0 As String = WelbeRa.disp_G_G_gap(0, k, 0)
        Select Case WelbeRa.Num_glass(0, k)
            Case 1 : Return If(gap0 = "A" Or gap0 = "L", 1, 2)
            ' Example with three panes and gaps "L", "V": one outdoor pane and two indoor. With
            ' gaps "L", "A" the answer is 2.
            Case 2 : Return If(gap0 = "A" Or (gap0 = "L" And WelbeRa.disp_G_G_gap(0, k, 1) = "V"), 1, 2)
            Case 3 : Return 2
        End Select
        ' A single pane (Num_glass 0) and any count not listed above land here and count as one
        ' outdoor pane.
        Return 1
    End Function

    '計算で求めた板厚（単板、または K_G_Thick_No が -2 の板）は太字
    Private Function Calc_pane(ByVal k As Integer, ByVal j As Integer) As Boolean
        ' Uses Or, not OrElse, so K_G_Thick_No(0, k, j) is read even for a single pane.
        Return WelbeRa.Num_glass(0, k) = 0 Or WelbeRa.K_G_Thick_No(0, k, j) = -2
    End Function

    ''' <summary>
    ''' 荷重表のセル：ガラス k、荷重ケース iin（0 正圧中央部, 1 正圧隅角部・部位I, 2 正圧部位II,
    ''' 3〜5 負圧の同じ順）の列 code の値。板厚が求められなかった時は ××。
    ''' </summary>
    Function Load_cell(ByVal code As String, ByVal k As Integer, ByVal iin As Integer) As String
        ' ng is true when the thickness calculation did not give 1 for this glass and load case.
        ' Only the D, KT and T cells turn into ×× because of it.
        Dim ng As Boolean = WelbeRa.CalThickFlag(0, 0, k, iin) <> 1
        Dim j As Integer
        Select Case code
            Case "P" '設計荷重
                ' For the roof blind wall the array has five entries, with 0 at index 2.
                ' Draw_Sheet uses only two zones there and passes r*3 + zone, so the cases are 0,
                ' 1, 3 and 4. The numbers become text through the String return type.
                If WelbeRa.OptSelected_No = 1 Then Return {WelbeRa.pC_P(k), WelbeRa.p1_P(k), 0, WelbeRa.nC_P(k), WelbeRa.n1_P(k)}(iin)
                Return {WelbeRa.SC_P, WelbeRa.S1_P, WelbeRa.S2_P, WelbeRa.HC_P, WelbeRa.H1_P, WelbeRa.H2_P}(iin)
            Case "K" : Return WelbeRa.KyoyoKajyu_wall(0, 0, k, iin)
            Case "J" : Return WelbeRa.AvailJudge(0, 0, k, iin)
            ' Deflection shows ×× only in thickness-calculation mode (Cal_No 0).
            Case "D" : Return If(WelbeRa.Cal_No = 0 And ng, "××", CStr(WelbeRa.SHG_DISP_max(0, 0, k, iin)))
            Case "R" : Return WelbeRa.STFN_W(0, 0, k, iin)
            Case "KT" '板厚に××があれば許容荷重も××
                ' One failed pane whose thickness was computed (Calc_pane) blanks the allowable
                ' load for the whole glass. Nominal panes alone never cause ××.
                For j = 0 To WelbeRa.Num_glass(0, k)
                    If ng And Calc_pane(k, j) Then Return "××"
                Next
                Return WelbeRa.ReqThick_KaJyu_KY(0, 0, k, iin, 0)
            Case "S0", "S1" '最大応力と（許容値）。単板、または室内側の応力が 0 なら室内側は -
                j = Val(code.Substring(1))
                ' "S1" is the indoor stress. It shows "-" for a single pane, or when the indoor
                ' stress is exactly 0.
                If j = 1 And (WelbeRa.Num_glass(0, k) = 0 Or WelbeRa.Strs_EPG_PFG(0, 0, k, iin, 1, 0) = 0) Then Return "-"
                ' Stress and its allowable value are joined by vbCrLf; Draw_Sheet splits them into
                ' two stacked lines.
                Return WelbeRa.Strs_EPG_PFG(0, 0, k, iin, j, 0) & vbCrLf & "(" & WelbeRa.Strs_KY_EPG_PFG(0, 0, k, iin, j, 0) & ")"
            Case "DE" : Return WelbeRa.Disp_EPG_PFG(0, 0, k, iin) & vbCrLf & "(" & WelbeRa.Disp_KY_EPG_PFG(0, 0, k, iin) & ")"
            Case "JE" : Return WelbeRa.AvailJudgeEPG_PFG(0, 0, k, iin)
        End Select
        '"T0"〜"T3"：板 j の必要板厚
        j = Val(code.Substring(1))
        ' For any code not matched above, the digit after the first character is the pane index,
        ' e.g. "T2" → Val("2") = 2.
        Return If(ng And Calc_pane(k, j), "××", CStr(WelbeRa.ReqThick(0, 0, k, iin, j)))
    End Function

    ''' <summary>計算書を g の (0, 0) から scale 倍で描き、その高さ（1 倍の画素）を返す。</summary>
    Function Draw_Sheet(ByVal g As Graphics, ByVal scale As Single) As Single
        ' Every drawing helper reads this module-level sc, so it must be set before anything is
        ' drawn.
        sc = scale
        Dim opt As Integer = WelbeRa.OptSelected_No
        Dim epg As Boolean = WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5
        Dim rib As Boolean = WelbeRa.Siji_No = 6
        Dim thick As Boolean = WelbeRa.Cal_No = 0
        Dim k, j, r, iin As Integer
        Dim x, y As Single

        '(1) 検討条件
        TxtL(g, "板ガラスの耐風圧検討" & WelbeRa.Bldg_name, 10, 5)
        ' There are four headings but three values: the design-load row has a heading only, hence
        ' the r < 3 guard below.
        Dim heads() As String = {"検討部位", "支持方法", "計算内容", "設計荷重"}
        Dim vals() As String = {WelbeRa.OptSelected_Name(opt), WelbeRa.Siji_Houhou(WelbeRa.Siji_No), WelbeRa.Cal_Name(WelbeRa.Cal_No)}
        For r = 0 To 3
            TxtL(g, heads(r), 10, 25 + 20 * r)
            If r < 3 Then TxtL(g, vals(r), 90, 25 + 20 * r)
        Next
        ' For a balcony (opt 2) the b' row stays as an empty string, so the following rows keep
        ' their 20-pixel steps.
        heads = {"建設予定地", "基準風速", "建物の型", "建物の高さと軒の高さとの平均H", "建物の短辺長さb", If(opt = 1, "建物の長辺長さb'", ""), "地表面粗度区分", "再現期間"}
        vals = {If(WelbeRa.V0_set_Flag, WelbeRa.disp_pref & " " & WelbeRa.disp_city, "-"), WelbeRa.V0 & "  [m/sec]", WelbeRa.Tmono_Name(WelbeRa.Tmono_No), Format(WelbeRa.Hi, WelbeRa.Format2) & "  [m]", Format(WelbeRa.Haba, WelbeRa.Format2) & "  [m]", If(opt = 1, Format(WelbeRa.Haba2, WelbeRa.Format2) & "  [m]", ""), WelbeRa.Sodo_Name(WelbeRa.Sodo_No), If(WelbeRa.RepPer_Flag, WelbeRa.Sai_Name(WelbeRa.Sai_No), WelbeRa.sai_dir)}
        For r = 0 To 7
            TxtL(g, heads(r), 90, 85 + 20 * r)
            TxtL(g, vals(r), 300, 85 + 20 * r, If(r = 6 And WelbeRa.Sodo_No = 1, 8.5, 10))
            ' The first rule spans from x = 10 at width 2; the others start at x = 90, under the
            ' headings' column. Rows r = 0…7 give rules at y = 80…220, and the heavy rule at 240
            ' closes the block.
            Rule(g, If(r = 0, 10, 90), 80 + 20 * r, 630, 80 + 20 * r, If(r = 0, 2, 1))
        Next
        Rule(g, 10, 20, 630, 20, 2)
        Rule(g, 10, 40, 630, 40)
        Rule(g, 10, 60, 630, 60)
        Rule(g, 10, 240, 630, 240, 2)

        '(2) ガラス寸法・ガラス構成の表（260〜620、ガラス1枚につき 60）。ガラスの略図はその右（注記の印が上に乗る）
        Img(g, My.Forms.Result_image.GlassAbbrGPictureBox.Image, 700, 260, 240, 360)
        Dim side As Boolean = rib Or epg
        ' The extra column from 630 to 680 exists only for rib or point-support (Siji 4/5) glass.
        Dim right_w As Single = If(side, 680, 630)
        Dim notes_Flag As Integer = 0
        Txt(g, "No.", 25, 290)
        Txt(g, "ガラス寸法", 115, 270)
        ' For 3- and 2-edge support (Siji 1, 2) the two size columns become free edge and
        ' supported edge instead of width and height.
        Txt(g, If(WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2, "フリー辺", "幅"), 65, 290)
        Txt(g, If(WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2, "支持辺", "高さ"), 115, 290)
        Txt(g, "面積", 165, 290)
        Txt(g, "[mm]", 65, 310)
        Txt(g, "[mm]", 115, 310)
        Txt(g, "[m  ]", 165, 310)
        ' A small "2" placed up and to the right of "[m  ]" acts as the superscript of square
        ' metres.
        Txt(g, "2", 169, 307, 7)
        Txt(g, "ガラス構成", 410, 270)
        Txt(g, "（上段はガラス品種、下段は厚さ[ミリ]を示す）", 410, 290)
        Txt(g, "室外側", 290, 310)
        Txt(g, "－", 410, 310)
        Txt(g, "室内側", 530, 310)
        ' side is true only for Siji 4, 5 or 6, so heads is always reset by one of these lines
        ' before the loop below reads it.
        If rib Then heads = {"リブ", "タイプ", "[ミリ]"}
        If WelbeRa.Siji_No = 4 Then heads = {"支持", "タイプ", ""}
        If WelbeRa.Siji_No = 5 Then heads = {"支持", "長さ", "[mm]"}
        For r = 0 To 2
            If side Then Txt(g, heads(r), 655, 270 + 20 * r)
        Next
        For k = 0 To 4
            ' Rows are 60 high from 320, so glass 5 (k = 4) fills 560–620.
            y = 320 + 60 * k
            Txt(g, k + 1, 25, y + 30)
            If WelbeRa.Calc_Flag(0, k) = 1 Then
                Txt(g, WelbeRa.K_G_Size(0, k, 0), 65, y + 30)
                Txt(g, WelbeRa.K_G_Size(0, k, 1), 115, y + 30)
                ' Area is divided by 1,000,000, turning mm² into m².
                Txt(g, Format(WelbeRa.K_G_Size(0, k, 2) / 1000000, WelbeRa.Format3), 165, y + 30)
                '室外側の板は 230, 350、室内側の板は 470, 590。中空層などは板の間（室外と室内の境は 410）
                Dim n_out As Integer = Outdoor_num(k)
                For j = 0 To WelbeRa.Num_glass(0, k)
                    ' Example with n_out 1 and three panes: j = 0 → 230, j = 1 → 470, j = 2 → 590.
                    x = If(j < n_out, 230 + 120 * j, 470 + 120 * (j - n_out))
                    Txt(g, WelbeRa.disp_G_name2(0, k, j, 0), x, y + 10)
                    Txt(g, WelbeRa.disp_G_name2(0, k, j, 1), x, y + 30)
                    '厚さを計算で求める板（0）は空欄
                    Txt(g, If(WelbeRa.disp_G_NomThick(0, k, j) = 0, "", CStr(WelbeRa.disp_G_NomThick(0, k, j))), x, y + 50)
                    If j < WelbeRa.Num_glass(0, k) Then
                        ' The gap after pane j goes between the two outdoor panes (290), on the
                        ' outdoor/indoor border (410), or between the indoor panes (530). With
                        ' n_out 2 and four panes, the gaps land at 290, 410, 530.
                        x = If(j < n_out - 1, 290, If(j = n_out - 1, 410, 530))
                        Txt(g, WelbeRa.disp_G_G_gap(0, k, j), x, y + 10)
                        ' Point-support glass shows K_G_Air_m under an "A" gap.
                        If epg And WelbeRa.disp_G_G_gap(0, k, j) = "A" Then Txt(g, WelbeRa.K_G_Air_m(0, k, j), x, y + 50)
                    End If
                Next
                If rib Then
                    Txt(g, WelbeRa.disp_STFN_Type(0, k), 655, y + 20)
                    Txt(g, WelbeRa.K_G_Rib_T(0, k), 655, y + 50)
                End If
                If epg Then
                    Txt(g, If(WelbeRa.Siji_No = 4, WelbeRa.disp_EPG_type(0, k), CStr(WelbeRa.K_G_Rib_T(0, k))), 655, y + 30)
                    '複層の注記（*1 特殊受注申請、*2 同時割れ）
                    If WelbeRa.Num_glass(0, k) = 1 Then notes_Flag = 1
                    If WelbeRa.disp_G_G_gap(0, k, 0) = "A" Then Txt(g, "*1*2", 700, y + 30)
                    If WelbeRa.disp_G_G_gap(0, k, 0) = "L" Then Txt(g, "*1", 700, y + 30)
                End If
            End If
            ' This rule is the top of row k; the bottom of the last row is drawn at 620 below.
            Rule(g, 10, y, right_w, y)
        Next
        Rule(g, 10, 260, right_w, 260)
        Rule(g, 40, 280, 190, 280)
        Rule(g, 190, 300, 630, 300)
        Rule(g, 10, 620, right_w, 620)
        For Each x In {10, 40, 190, 630, right_w}
            Rule(g, x, 260, x, 620)
        Next
        For Each x In {90, 140}
            Rule(g, x, 280, x, 620)
        Next
        For Each x In {390, 430}
            Rule(g, x, 300, x, 620)
        Next

        '(3) 荷重の表：正圧 640〜920、負圧 940〜1220。ガラス1枚につき 40
        Dim cols As New List(Of String) From {"P", "K", "J"}
        ' Thickness mode replaces the list. The rib column is added to whichever list is current,
        ' and point support then replaces everything. Deflection is appended last.
        If thick Then cols = New List(Of String) From {"P", "T0", "T1", "KT"}
        If rib Then cols.Add("R")
        If epg Then cols = New List(Of String) From {"P", "S0", "S1", "DE", "JE"}
        '（参考）たわみは 3辺・2辺支持の時だけ
        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then cols.Add("D")
        Dim zones() As String = If(opt = 1, {"（中央部）", "（隅角部）"}, {"（中央部）", "（部位I）", "（部位II）"})
        Dim top, w, x0 As Single
        Dim c As String
        For r = 0 To 1
            ' Positive pressure uses 640–920 and negative pressure 940–1220; each block is 280
            ' high.
            top = 640 + 300 * r
            Txt(g, "No.", 25, top + 40)
            x = 40
            For iin = 0 To zones.Length - 1
                ' x0 keeps the zone's left edge, used to centre the zone title and to run that
                ' edge's rule full height.
                x0 = x
                For Each c In cols
                    '列の幅と見出し（名称・室外側などの小見出し・単位）
                    w = If(c = "JE", 40, If(c.StartsWith("T"), 50, 60))
                    Select Case c
                        Case "P" : heads = {"設計荷重", "", "[N/m  ]"}
                        Case "K", "KT" : heads = {"許容荷重", "", "[N/m  ]"}
                        Case "J", "JE" : heads = {"判定", "", ""}
                        Case "D" : heads = {"参考）", "たわみ", "[mm]"}
                        Case "R" : heads = {"リブ幅", "", "[mm]"}
                        Case "T0" : heads = {"板厚", "室外側", "[ミリ]"}
                        Case "T1" : heads = {"", "室内側", "[ミリ]"}
                        Case "S0" : heads = {"最大応力", "室外側", "[MPa]"}
                        Case "S1" : heads = {"", "室内側", "[MPa]"}
                        Case "DE" : heads = {"たわみ", "", "[mm]"}
                    End Select
                    ' T0/S0 centre their heading on x + w so it spans this column and the next,
                    ' whose heading is empty. The rule under that shared heading is drawn over 2 ×
                    ' w.
                    Txt(g, heads(0), If(c = "T0" Or c = "S0", x + w, x + w / 2), top + 30)
                    Txt(g, heads(1), x + w / 2, top + 50)
                    Txt(g, heads(2), x + w / 2, top + 70)
                    If heads(2) = "[N/m  ]" Then Txt(g, "2", x + w / 2 + 12, top + 67, 7)
                    If c = "T0" Or c = "S0" Then Rule(g, x, top + 40, x + 2 * w, top + 40)
                    ' At a zone's left edge the rule runs from the top. T1/S1 rules start below
                    ' the shared heading (top + 40); others start below the zone title (top + 20).
                    Rule(g, x, If(x = x0, top, If(c = "T1" Or c = "S1", top + 40, top + 20)), x, top + 280)
                    For k = 0 To 4
                        ' Rows are 40 high with centres at top + 100 + 40k, between the rules at
                        ' top + 80 + 40k.
                        y = top + 100 + 40 * k
                        If WelbeRa.Calc_Flag(0, k) = 1 And c = "T0" Then
                            '板厚：室外側・室内側のセルに、その側の板を並べる（2枚なら「-」でつなぐ）
                            Dim n_out As Integer = Outdoor_num(k)
                            For j = 0 To 1
                                Dim first As Integer = If(j = 0, 0, n_out)
                                ' The T0 cell draws both sides, and the T1 column is skipped
                                ' below. Example with n_out 2 and four panes: outdoor panes 0–1,
                                ' indoor panes 2–3. With n_out 2 and two panes, the indoor num is
                                ' 0, so only "-" appears.
                                Dim num As Integer = If(j = 0, n_out, WelbeRa.Num_glass(0, k) + 1 - n_out)
                                Dim xc As Single = x + w / 2 + j * w
                                If num <> 1 Then Txt(g, "-", xc, y)
                                For p As Integer = first To first + num - 1
                                    Dim s As String = Load_cell("T" & p, k, r * 3 + iin)
                                    ' Two panes on one side sit at xc − 15 and xc + 15 around the
                                    ' "-". The load case index is r*3 + zone, as in Load_cell.
                                    Txt(g, s, If(num = 1, xc, xc + (p - first) * 30 - 15), y, If(s = "××", 8, 10), If(Calc_pane(k, p), FontStyle.Bold, FontStyle.Regular))
                                Next
                            Next
                        ElseIf WelbeRa.Calc_Flag(0, k) = 1 And c <> "T1" Then
                            '（許容値）付きのセルは 2 行
                            Dim s() As String = Split(Load_cell(c, k, r * 3 + iin), vbCrLf)
                            For j = 0 To s.Length - 1
                                ' Two lines are centred at y − 10 and y + 10; a single line stays
                                ' at y. ×× is drawn at size 8 to fit.
                                Txt(g, s(j), x + w / 2, y + 20 * j - 10 * (s.Length - 1), If(s(j) = "××", 8, 10))
                            Next
                        End If
                    Next
                    x += w
                Next
                ' After the column loop, x is the zone's right edge, so the title is centred over
                ' the zone.
                Txt(g, If(r = 0, "正圧", "負圧") & zones(iin), (x0 + x) / 2, top + 10)
            Next
            Rule(g, x, top, x, top + 280)
            For Each y In {top, top + 20, top + 80, top + 120, top + 160, top + 200, top + 240, top + 280}
                ' The line at top + 20 starts at x = 40, leaving the No. cell merged through the
                ' header.
                Rule(g, If(y = top + 20, 40, 10), y, x, y)
            Next
            Rule(g, 10, top, 10, top + 280)
            Rule(g, 40, top, 40, top + 280)
            For k = 0 To 4
                Txt(g, k + 1, 25, top + 100 + 40 * k)
            Next
        Next

        '(4) ピーク風力係数の表と図
        If opt = 1 Then
            Txt(g, "ピーク風力係数", 750, 110)
            Txt(g, "No.", 730, 130)
            Txt(g, "中央部", 790, 130)
            Txt(g, "隅角部", 850, 130)
            For k = 0 To 4
                Txt(g, k + 1, 730, 150 + 20 * k)
                If WelbeRa.Calc_Flag(0, k) = 1 Then
                    Txt(g, Format(WelbeRa.SC_CGpeak, WelbeRa.Format1), 790, 150 + 20 * k)
                    Txt(g, WelbeRa.pGpeak_txt(k), 850, 150 + 20 * k)
                End If
            Next
            For Each y In {120, 140, 160, 180, 200, 220, 240}
                Rule(g, 700, y, 880, y, If(y = 120 Or y = 240, 2, 1))
            Next
            Rule(g, 760, 120, 760, 240)
            Rule(g, 820, 120, 820, 240)
            '目隠し壁の図は荷重表の右
            Img(g, My.Forms.Result_image.BlindPictureBox.Image, Math.Min(x + 20, 1030 - 338), 640, 338, 200)
        Else
            heads = {"ピーク風力係数", "中央部", "部位 I", "部位 II", "正圧時", WelbeRa.SC_CGpeak_txt, WelbeRa.S1_CGpeak_txt, WelbeRa.S2_CGpeak_txt, "負圧時", WelbeRa.HC_CGpeak_txt, WelbeRa.H1_CGpeak_txt, WelbeRa.H2_CGpeak_txt}
            For r = 0 To 11
                ' Twelve entries form three rows of four. Column 0 (the label) sits at 750; the
                ' others sit at 830, 890 and 950. The rows sit at y 190, 210 and 230.
                Txt(g, heads(r), If(r Mod 4 = 0, 750, 770 + 60 * (r Mod 4)), 190 + 20 * (r \ 4))
            Next
            For Each y In {180, 200, 220, 240}
                Rule(g, 700, y, 980, y, If(y = 200 Or y = 220, 1, 2))
            Next
            For Each x In {800, 860, 920}
                Rule(g, x, 180, x, 240)
            Next
            Img(g, My.Forms.Result_image.BalconyPictureBox.Image, 700, 0, 292, 132)
        End If

        '(5) 注記
        Dim method As New List(Of Integer) From {1, 0}
        Dim view As New List(Of Integer)
        Dim caution As New List(Of Integer)
        If epg Then
            method.Add(5)
            If WelbeRa.Siji_No = 5 Then method.Add(11)
            view.AddRange({12, 15})
            If notes_Flag = 1 Then view.Add(16)
        ElseIf rib Then
            method.AddRange({7, 9, 10})
            view.Add(13)
        Else
            method.AddRange(If(WelbeRa.Siji_No = 0, {4, 9}, {5}))
            method.Add(10)
            view.Add(If(thick, 13, 14))
        End If
        If opt = 2 Then caution.AddRange({20, 21})
        caution.AddRange({17, 18, 19})
        If rib Then caution.AddRange({27, 28})
        ' Notes start just under the negative-pressure table, which ends at 1220.
        y = 1240
        For Each grp In {Tuple.Create("計算方法", method), Tuple.Create("表の見方", view), Tuple.Create("ご注意", caution)}
            ' The group title shares a line with its first note. Every list here gets at least one
            ' entry, so no title stands alone.
            TxtL(g, grp.Item1, 10, y, 8)
            For Each r In grp.Item2
                TxtL(g, WelbeRa.Notes(r), 80, y, 8)
                y += 20
            Next
        Next
        ' Example: opt 1, Siji 1, thickness mode gives four method notes, one view note and three
        ' cautions, so 1240 + 8 × 20 = 1400.
        Return y
    End Function

End Module
