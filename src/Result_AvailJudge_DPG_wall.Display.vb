Partial Public Class Result_AvailJudge_DPG_wall
    Inherits Form

    '---------------------------------------------------------------
    '   許容応力度判定　結果表示
    '---------------------------------------------------------------
    Private Sub Result_display()

        '----------------------------------------------------------------------
        ' 結果画像作成
        '----------------------------------------------------------------------
        Dim imageDestination As New Bitmap(AvailJudgePictureBox.Width, AvailJudgePictureBox.Height)
        ' All drawing goes to this off-screen bitmap through graphicsDestination, and nothing
        ' reaches the screen until the bitmap is put into AvailJudgePictureBox.Image at the end.
        ' The bitmap's size comes from the picture box as it stands on entry, so it can be smaller
        ' than the finished sheet. The size check near the end handles that case by drawing again.
        Dim graphicsDestination As Graphics = Graphics.FromImage(imageDestination)
        '背景の塗りつぶし
        Dim myRgn As Region
        ' PicBox_W and PicBox_bottom are read here before this call assigns them, so the fill uses
        ' the values left by the previous pass. On the redraw after a resize they are exactly the
        ' new sheet size. Pixels outside the filled area keep the new bitmap's fully transparent
        ' starting colour.
        myRgn = New Region(New Rectangle(0, 0, PicBox_W, PicBox_bottom))
        ' The sheet background is an opaque light grey (alpha 255, each channel 242), so the black
        ' text and rules stand out. This brush and region are used for this single fill only.
        Dim sb20 As New SolidBrush(Color.FromArgb(255, 242, 242, 242))
        graphicsDestination.FillRegion(sb20, myRgn)

        '-----------------------------
        ' フォントを中央(書き込み位置中心）によせる
        '-----------------------------
        stringFormat1.Alignment = StringAlignment.Center
        ' stringFormat1 is a shared field, so these settings stay in force for every later
        ' DrawString call that passes it. With both alignments centred, the x and y given are the
        ' centre of the text, which is why table cells pass the halved sum of two edges. Calls
        ' that omit it, as in the summary block, put the text's top-left corner at the point
        ' instead.
        stringFormat1.LineAlignment = StringAlignment.Center

        '-----------------------------
        '   出力タイトル
        '-----------------------------
        'フォントサイズとレイアウト条件
        Dim Honbun_font_size As Single = 10.0
        ' If "MS UI Gothic" is not installed, the Font constructor falls back to a default family,
        ' and the centred cells may no longer fit their widths.
        Dim Title_font_size As Single = 8.5
        ' The 8 pt size is used for every note caption and note line at the bottom of the sheet.
        ' Table text uses Honbun_font_size (10 pt), and Title_font_size is used only for roughness
        ' category 1.
        Dim TumomariTitle_font_size As Single = 8
        Dim Font_name As String = "MS UI Gothic"
        Dim Title_font_super As Single = 7
        Dim Tumomari_font_super As Single = 4
        Dim Tumomari_font_super_y As Single = -3
        Dim max_num_Styear As Single = 20
        ' The sheet width is fixed at 1110 and does not depend on the column count. With Siji_No 0
        ' the glass table ends at s = 930, and the result table ends at 960.
        PicBox_W = 1110
        ' Rect_left_start_a is the left margin (x 10) shared by every block. Rect_left_start_b
        ' serves as the top y of the summary (0). The widths c, d and e place the summary's x
        ' positions at 90, 290 and 630.
        Dim Rect_left_start_a As Single = 10
        Dim Rect_left_start_b As Single = 0
        Dim Rect_left_start_c As Single = 80
        Dim Rect_left_start_d As Single = 200
        Dim Rect_left_start_e As Single = 340
        ' Rect_h is the height of each summary row. Honbun_y_a to Honbun_y_end below are multiples
        ' of it, from 20 to 240.
        Dim Rect_h As Single = 20
        ' Summary text is drawn from its top-left corner, so this offset drops each string 5 into
        ' its 20-high row. Example: the 検討部位 row spans y 20 to 40, and its text starts at y 25.
        Dim Suusiki_y_d As Single = 5
        ' Zuhyou_y_start is zero and is added to the glass table's x positions, so that table
        ' starts at the same left margin (x 10) as the summary.
        Dim Zuhyou_y_start As Single = 0
        ' Zuhyou_h is the gap between the summary bottom (240) and the glass table top (260).
        ' Ganren_h is the height of each of the glass table's three header rows, and Zuhyou_h_head
        ' is the height of each glass body row.
        Dim Zuhyou_h As Single = 20
        Dim Ganren_h As Single = 20
        Dim Zuhyou_h_head As Single = 50
        Dim Zuhyou_h_med As Single = 5
        Dim Zuhyou_h_med_x As Single = 5
        ' These are the widths of the first glass-table columns: row number, floor, height from
        ' ground, then pane width, height and area. Chained from x 10 they give d = 220 and e =
        ' 270, between the positions already listed for a, b, c and f.
        Dim Zuhyou_d_a As Single = 50.0
        Dim Zuhyou_d_b As Single = 50.0
        Dim Zuhyou_d_c As Single = 60.0
        Dim Zuhyou_d_d As Single = 50.0
        Dim Zuhyou_d_e As Single = 50.0
        Dim Zuhyou_d_f As Single = 50.0
        ' From f the widths alternate 70 and 30. The outdoor pane text sits in the first 70 (f to
        ' g), the gap text in the 30-wide i to j, and the indoor pane in j to k. The header groups
        ' f to i, i to j and j to m are drawn around them.
        Dim Zuhyou_2nd_Fuuatsu_x As Single = 70.0
        Dim Zuhyou_2nd_Fuuatsu_y As Single = 30.0
        Dim Zuhyou_2nd_Fuuatsu_b_x As Single = 70.0
        Dim Zuhyou_2nd_Fuuatsu_b_y As Single = 30.0
        Dim Zuhyou_2nd_Fuuatsu_e_x As Single = 70.0
        Dim Zuhyou_2nd_Fuuatsu_e_y As Single = 30.0
        Dim Zuhyou_2nd_Fuuatsu_c_x As Single = 70.0
        Dim Zuhyou_2nd_Fuuatsu_c_y As Single = 30.0
        Dim Zuhyou_2nd_Fuuatsu_c_c_x As Single = 70.0
        Dim Zuhyou_2nd_Fuuatsu_c_c_y As Single = 30.0
        Dim Zuhyou_2nd_Fuuatsu_d_x As Single = 70.0
        ' Zuhyou_d_h is the width of the support-points column and stays zero unless it is raised
        ' below. Zuhyou_d_i is the 40-wide per-row note column at the right end.
        Dim Zuhyou_d_h As Single = 0.0
        Dim Zuhyou_d_i As Single = 40.0

        ' Any support method other than index 0 widens the outdoor, gap and indoor columns from
        ' 70/30 to 80/40. It also sets the four widths after Zuhyou_2nd_Fuuatsu_c_x to zero, so
        ' columns n, o, p and q fall onto m. Example: for Siji_No 0 the columns give f=320, m=690,
        ' q=890; for Siji_No 1 they give f=320, m=760, q=760.
        If My.Forms.WelbeRa.Siji_No <> 0 Then
            ' With the wider values the positions become g 400, h 440, i 520, j 560, k 640, l 680
            ' and m 760. The pane, gap and indoor columns keep their roles at these new x
            ' positions.
            Zuhyou_2nd_Fuuatsu_x = 80.0
            Zuhyou_2nd_Fuuatsu_y = 40.0
            Zuhyou_2nd_Fuuatsu_b_x = 80.0
            Zuhyou_2nd_Fuuatsu_b_y = 40.0
            Zuhyou_2nd_Fuuatsu_e_x = 80.0
            Zuhyou_2nd_Fuuatsu_e_y = 40.0
            Zuhyou_2nd_Fuuatsu_c_x = 80.0
            Zuhyou_2nd_Fuuatsu_c_y = 0.0
            Zuhyou_2nd_Fuuatsu_c_c_x = 0.0
            Zuhyou_2nd_Fuuatsu_c_c_y = 0.0
            Zuhyou_2nd_Fuuatsu_d_x = 0.0

        End If

        ' Only support methods 3 to 6 give the support-points column (q to r) a width of 50. For
        ' every other index q and r coincide, and the header and values for that column are
        ' centred on a line of zero width.
        If My.Forms.WelbeRa.Siji_No = 3 Or My.Forms.WelbeRa.Siji_No = 4 Or My.Forms.WelbeRa.Siji_No = 5 Or My.Forms.WelbeRa.Siji_No = 6 Then
            ' With this width, r sits 50 right of q. Example for Siji_No 3: q = 760, r = 810 and s
            ' = 850, so the wall and abbreviation images move right to x 870.
            Zuhyou_d_h = 50.0
        End If
        ' These set the geometry of the second table. Zuhyou_h_head_2 is a zero left offset, so
        ' this table also starts at x 10. Zuhyou_h_med_2 is the gap above the table,
        ' Zuhyou_h_med_x_2 is the height of its four header rows, and Zuhyou_h_med_c_2 is the
        ' 40-high body row.
        Dim Zuhyou_h_head_2 As Single = 0
        Dim Zuhyou_h_med_2 As Single = 20
        Dim Zuhyou_h_med_x_2 As Single = 20
        Dim Zuhyou_h_med_c_2 As Single = 40
        Dim Zuhyou_d_a_2 As Single = 5
        Dim Zuhyou_d_b_2 As Single = 5
        ' The widths run # 50, floor 50, pane width 50 and pane height 50. Three identical
        ' 250-wide groups follow, each made of load 60, hole stress 50, edge stress 50, deflection
        ' 50 and judgement 40. The positions come to a 60, b 110, c 160, d 210, i 460, n 710 and s
        ' 960.
        Dim Zuhyou_d_c_2 As Single = 50
        Dim Zuhyou_d_d_2 As Single = 50
        Dim Zuhyou_d_e_2 As Single = 50
        Dim Zuhyou_d_f_2 As Single = 50
        Dim Zuhyou_d_g_2 As Single = 60
        Dim Zuhyou_d_h_2 As Single = 50
        Dim Zuhyou_d_i_2 As Single = 50
        Dim Zuhyou_d_j_2 As Single = 50
        Dim Zuhyou_d_k_2 As Single = 40
        Dim Zuhyou_d_l_2 As Single = 60
        Dim Zuhyou_d_m_2 As Single = 50
        Dim Zuhyou_d_n_2 As Single = 50
        Dim Zuhyou_d_o_2 As Single = 50
        Dim Zuhyou_d_p_2 As Single = 40
        Dim Zuhyou_d_q_2 As Single = 60
        Dim Zuhyou_d_r_2 As Single = 50
        Dim Zuhyou_d_s_2 As Single = 50
        Dim Zuhyou_d_t_2 As Single = 50
        Dim Zuhyou_d_u_2 As Single = 40
        ' Note_h_med_2 is the 20-pixel gap between a table's right edge and the images drawn
        ' beside it.
        Dim Note_h_med_2 As Single = 20

        ' These six values are not used as colours. They are passed as width and height to the
        ' three DrawImage calls near the end: Z_R × Z_G, Z_B × W_R and W_G × W_B.
        Dim Z_R As Integer = &H95
        Dim Z_G As Integer = &H94
        Dim Z_B As Integer = &HD2
        Dim W_R As Integer = &H94
        Dim W_G As Integer = &HB4
        Dim W_B As Integer = &HF0

        ' Zuhyou_y_start_c is the zero x offset of the notes block. Honbun_top_space is the gap
        ' between the result table and the first note line, Note_Line is the line pitch, and
        ' Note_Kugiri is the indent from each caption to its text.
        Dim Zuhyou_y_start_c As Single = 0
        Dim Honbun_top_space As Single = 20.0
        Dim Note_Line As Single = 20
        Dim Note_Kugiri As Single = 70

        '-----------------------------
        '   各表の上端
        '-----------------------------
        Dim Honbun_y_a As Single = Rect_left_start_b + 1 * Rect_h
        Dim Honbun_y_b As Single = Rect_left_start_b + 2 * Rect_h
        Dim Honbun_y_c As Single = Rect_left_start_b + 3 * Rect_h
        Dim Honbun_y_d As Single = Rect_left_start_b + 4 * Rect_h
        Dim Honbun_y_e As Single = Rect_left_start_b + 5 * Rect_h
        Dim Honbun_y_f As Single = Rect_left_start_b + 6 * Rect_h
        Dim Honbun_y_g As Single = Rect_left_start_b + 7 * Rect_h
        Dim Honbun_y_h As Single = Rect_left_start_b + 8 * Rect_h
        Dim Honbun_y_i As Single = Rect_left_start_b + 9 * Rect_h
        Dim Honbun_y_j As Single = Rect_left_start_b + 10 * Rect_h
        Dim Honbun_y_k As Single = Rect_left_start_b + 11 * Rect_h

        Dim Honbun_y_end As Single = Rect_left_start_b + 12 * Rect_h

        '各表のx座標
        Dim Basyo_x_b As Single = Rect_left_start_a + Rect_left_start_c
        Dim Basyo_x_c As Single = Basyo_x_b + Rect_left_start_d
        Dim Basyo_x_d As Single = Basyo_x_c + Rect_left_start_e

        '----------------------------------------------------------------------
        '  建物概要
        '----------------------------------------------------------------------
        '表題
        graphicsDestination.DrawString("板ガラスの耐風圧検討" + My.Forms.WelbeRa.Bldg_name, New Font(Font_name, Honbun_font_size), Brushes.Black, Rect_left_start_a, Rect_left_start_b + Suusiki_y_d)
        'タイトル
        graphicsDestination.DrawString("検討部位", New Font(Font_name, Honbun_font_size), Brushes.Black, Rect_left_start_a, Honbun_y_a + Suusiki_y_d)
        ' Labels and values in the summary use the point form of DrawString without stringFormat1.
        ' Each string starts at its x and at its row top plus 5.
        graphicsDestination.DrawString("支持方法", New Font(Font_name, Honbun_font_size), Brushes.Black, Rect_left_start_a, Honbun_y_b + Suusiki_y_d)
        graphicsDestination.DrawString("計算内容", New Font(Font_name, Honbun_font_size), Brushes.Black, Rect_left_start_a, Honbun_y_c + Suusiki_y_d)
        graphicsDestination.DrawString("設計荷重", New Font(Font_name, Honbun_font_size), Brushes.Black, Rect_left_start_a, Honbun_y_d + Suusiki_y_d)
        '1段目
        graphicsDestination.DrawString("建設予定地", New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_b, Honbun_y_d + Suusiki_y_d)
        '2段目
        graphicsDestination.DrawString("基準風速", New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_b, Honbun_y_e + Suusiki_y_d)
        '3段目
        graphicsDestination.DrawString("建物の型", New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_b, Honbun_y_f + Suusiki_y_d)
        '4段目
        graphicsDestination.DrawString("建物の高さと軒の高さとの平均H", New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_b, Honbun_y_g + Suusiki_y_d)
        graphicsDestination.DrawString("建物の短辺長さb", New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_b, Honbun_y_h + Suusiki_y_d)
        graphicsDestination.DrawString("隅角部のコーナーからの幅a'", New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_b, Honbun_y_i + Suusiki_y_d)
        graphicsDestination.DrawString("地表面粗度区分", New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_b, Honbun_y_j + Suusiki_y_d)
        graphicsDestination.DrawString("再現期間", New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_b, Honbun_y_k + Suusiki_y_d)

        '部位表示＆幅と高さについて適正値以外2Hが採用されている場合、2Ｈで代表値を記載する。

        Dim Honbun_h_2H_chk As Single = 2 * My.Forms.WelbeRa.Hi

        ' a' takes the smaller of 2H and the short side b, then ×0.1. Example: Hi = 15, Haba = 20
        ' gives 2H = 30, min 20, a' = 2.0. It is formatted with Format1, while H and b use
        ' Format2.
        If My.Forms.WelbeRa.Haba < Honbun_h_2H_chk Then
            ' Honbun_h_2H_chk is reused to hold the smaller value. When Haba equals 2H, the 2H
            ' value stays, which is the same number.
            Honbun_h_2H_chk = My.Forms.WelbeRa.Haba
        End If

        Dim Honbun_a As String
        Honbun_a = Format(Honbun_h_2H_chk * 0.1, My.Forms.WelbeRa.Format1)

        Dim Honbun_h_str As String
        Dim Honbun_w_str As String

        ' H and b are both formatted with the Format2 pattern held on WelbeRa, so they print in
        ' the same style. a' uses Format1 instead.
        Honbun_h_str = Format(My.Forms.WelbeRa.Hi, My.Forms.WelbeRa.Format2)
        Honbun_w_str = Format(My.Forms.WelbeRa.Haba, My.Forms.WelbeRa.Format2)

        ' Each of these three lookups indexes a name table on WelbeRa by its current selection
        ' number. That number must lie within the table's bounds, or the array access throws and
        ' Result_display stops.
        graphicsDestination.DrawString(My.Forms.WelbeRa.OptSelected_Name(My.Forms.WelbeRa.OptSelected_No), New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_b, Honbun_y_a + Suusiki_y_d)
        graphicsDestination.DrawString(My.Forms.WelbeRa.Siji_Houhou(My.Forms.WelbeRa.Siji_No), New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_b, Honbun_y_b + Suusiki_y_d)
        graphicsDestination.DrawString(My.Forms.WelbeRa.Cal_Name(My.Forms.WelbeRa.Cal_No), New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_b, Honbun_y_c + Suusiki_y_d)
        ' When the wind-load flag is set, every site and building value in the summary is replaced
        ' by "-". Only the row labels stay.
        If My.Forms.WelbeRa.Wind_load_set_Flag = False Then
            ' The prefecture and city are shown only when V0 came from the site setting. Otherwise
            ' the site cell shows "-", while V0 itself is still printed.
            If My.Forms.WelbeRa.V0_set_Flag = True Then
                graphicsDestination.DrawString(My.Forms.WelbeRa.disp_pref + " " + My.Forms.WelbeRa.disp_city, New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_c, Honbun_y_d + Suusiki_y_d)
            Else
                graphicsDestination.DrawString("-", New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_c, Honbun_y_d + Suusiki_y_d)
            End If
            ' V0 is turned into text by the & operator, so it prints with default number
            ' formatting. It does not use the Format1 or Format2 patterns applied to H, b and a'.
            graphicsDestination.DrawString(My.Forms.WelbeRa.V0 & "  [m/sec]", New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_c, Honbun_y_e + Suusiki_y_d)
            graphicsDestination.DrawString(My.Forms.WelbeRa.Tmono_Name(My.Forms.WelbeRa.Tmono_No), New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_c, Honbun_y_f + Suusiki_y_d)
            graphicsDestination.DrawString(Honbun_h_str + "  [m]", New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_c, Honbun_y_g + Suusiki_y_d)
            graphicsDestination.DrawString(Honbun_w_str + "  [m]", New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_c, Honbun_y_h + Suusiki_y_d)
            ' a' is the value computed above from the current Hi and Haba. It is not a stored
            ' field of WelbeRa.
            graphicsDestination.DrawString(Honbun_a + "  [m]", New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_c, Honbun_y_i + Suusiki_y_d)
            ' Roughness category 1 is drawn at 8.5 pt instead of 10 pt. All other categories use
            ' the body size.
            If My.Forms.WelbeRa.Sodo_No = 1 Then
                graphicsDestination.DrawString(My.Forms.WelbeRa.Sodo_Name(My.Forms.WelbeRa.Sodo_No), New Font(Font_name, Title_font_size), Brushes.Black, Basyo_x_c, Honbun_y_j + Suusiki_y_d)
            Else
                graphicsDestination.DrawString(My.Forms.WelbeRa.Sodo_Name(My.Forms.WelbeRa.Sodo_No), New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_c, Honbun_y_j + Suusiki_y_d)
            End If
            ' With RepPer_Flag the return period comes from the name table through Sai_No.
            ' Otherwise the number sai_dir is printed as it is.
            If My.Forms.WelbeRa.RepPer_Flag = True Then
                graphicsDestination.DrawString(My.Forms.WelbeRa.Sai_Name(My.Forms.WelbeRa.Sai_No), New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_c, Honbun_y_k + Suusiki_y_d)
            Else
                ' CStr converts sai_dir with default formatting, and no unit is appended here,
                ' unlike the V0, H, b and a' rows.
                graphicsDestination.DrawString(CStr(My.Forms.WelbeRa.sai_dir), New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_c, Honbun_y_k + Suusiki_y_d)
            End If

        ElseIf My.Forms.WelbeRa.Wind_load_set_Flag = True Then

            ' These eight dashes fill the same eight value rows, d to k, that the False branch
            ' fills, so the ruled grid below looks the same in both cases.
            graphicsDestination.DrawString("-", New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_c, Honbun_y_d + Suusiki_y_d)

            graphicsDestination.DrawString("-", New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_c, Honbun_y_e + Suusiki_y_d)
            graphicsDestination.DrawString("-", New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_c, Honbun_y_f + Suusiki_y_d)
            graphicsDestination.DrawString("-", New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_c, Honbun_y_g + Suusiki_y_d)
            graphicsDestination.DrawString("-", New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_c, Honbun_y_h + Suusiki_y_d)
            graphicsDestination.DrawString("-", New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_c, Honbun_y_i + Suusiki_y_d)
            graphicsDestination.DrawString("-", New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_c, Honbun_y_j + Suusiki_y_d)
            graphicsDestination.DrawString("-", New Font(Font_name, Honbun_font_size), Brushes.Black, Basyo_x_c, Honbun_y_k + Suusiki_y_d)

        End If

        '----------------------------
        '建物概要 罫線
        '----------------------------

        graphicsDestination.DrawLine(New Pen(Color.Black, 2), Rect_left_start_a, Honbun_y_a, Basyo_x_d, Honbun_y_a)
        ' The rules at y 40 and 60 start from the left margin, so they separate the three
        ' single-row items.
        graphicsDestination.DrawLine(New Pen(Color.Black), Rect_left_start_a, Honbun_y_b, Basyo_x_d, Honbun_y_b)
        graphicsDestination.DrawLine(New Pen(Color.Black), Rect_left_start_a, Honbun_y_c, Basyo_x_d, Honbun_y_c)

        graphicsDestination.DrawLine(New Pen(Color.Black, 2), Rect_left_start_a, Honbun_y_d, Basyo_x_d, Honbun_y_d)

        ' Inside the design-load block the rules start at x 90. The 設計荷重 label column on the left
        ' therefore stays one open cell from y 80 to 240.
        graphicsDestination.DrawLine(New Pen(Color.Black), Basyo_x_b, Honbun_y_e, Basyo_x_d, Honbun_y_e) '1段目下段
        graphicsDestination.DrawLine(New Pen(Color.Black), Basyo_x_b, Honbun_y_f, Basyo_x_d, Honbun_y_f)
        graphicsDestination.DrawLine(New Pen(Color.Black), Basyo_x_b, Honbun_y_g, Basyo_x_d, Honbun_y_g)
        graphicsDestination.DrawLine(New Pen(Color.Black), Basyo_x_b, Honbun_y_h, Basyo_x_d, Honbun_y_h)
        graphicsDestination.DrawLine(New Pen(Color.Black), Basyo_x_b, Honbun_y_i, Basyo_x_d, Honbun_y_i)
        graphicsDestination.DrawLine(New Pen(Color.Black), Basyo_x_b, Honbun_y_j, Basyo_x_d, Honbun_y_j)
        graphicsDestination.DrawLine(New Pen(Color.Black), Basyo_x_b, Honbun_y_k, Basyo_x_d, Honbun_y_k)

        graphicsDestination.DrawLine(New Pen(Color.Black, 2), Rect_left_start_a, Honbun_y_end, Basyo_x_d, Honbun_y_end)

        '----------------------------------------------------------------------
        '  各ガラス状況
        '----------------------------------------------------------------------
        '表題
        Dim Honbun_y_1_start As Single = Honbun_y_end + Zuhyou_h
        Dim Honbun_y_1_a As Single = Honbun_y_1_start + 1 * Ganren_h
        Dim Honbun_y_1_b As Single = Honbun_y_1_start + 2 * Ganren_h
        Dim Honbun_y_1_c As Single = Honbun_y_1_start + 3 * Ganren_h

        ' Zuhyou_y_start is added to x here. Example with Siji_No 0 and the flag False: a=60,
        ' b=110, c=170, f=320, i=490, j=520, m=690, r=890, s=930.
        Dim basyo_x_1st_start As Single = Rect_left_start_a + Zuhyou_y_start '1段目
        ' Each x is the previous x plus one width, so changing any width moves every column to its
        ' right.
        Dim basyo_x_1st_a As Single = basyo_x_1st_start + Zuhyou_d_a
        Dim basyo_x_1st_b As Single = basyo_x_1st_a + Zuhyou_d_b
        Dim basyo_x_1st_c As Single
        ' When Wind_load_set_Flag is set, the height-from-ground column (b to c) gets zero width.
        ' Its header and values are not drawn, and every later x shifts left by 60.
        If My.Forms.WelbeRa.Wind_load_set_Flag = False Then
            basyo_x_1st_c = basyo_x_1st_b + Zuhyou_d_c
        Else
            basyo_x_1st_c = basyo_x_1st_b
        End If
        Dim basyo_x_1st_d As Single = basyo_x_1st_c + Zuhyou_d_d
        Dim basyo_x_1st_e As Single = basyo_x_1st_d + Zuhyou_d_e
        Dim basyo_x_1st_f As Single = basyo_x_1st_e + Zuhyou_d_f
        Dim basyo_x_1st_g As Single = basyo_x_1st_f + Zuhyou_2nd_Fuuatsu_x
        Dim basyo_x_1st_h As Single = basyo_x_1st_g + Zuhyou_2nd_Fuuatsu_y
        Dim basyo_x_1st_i As Single = basyo_x_1st_h + Zuhyou_2nd_Fuuatsu_b_x
        Dim basyo_x_1st_j As Single = basyo_x_1st_i + Zuhyou_2nd_Fuuatsu_b_y
        Dim basyo_x_1st_k As Single = basyo_x_1st_j + Zuhyou_2nd_Fuuatsu_e_x
        Dim basyo_x_1st_l As Single = basyo_x_1st_k + Zuhyou_2nd_Fuuatsu_e_y
        Dim basyo_x_1st_m As Single = basyo_x_1st_l + Zuhyou_2nd_Fuuatsu_c_x
        Dim basyo_x_1st_n As Single = basyo_x_1st_m + Zuhyou_2nd_Fuuatsu_c_y
        Dim basyo_x_1st_o As Single = basyo_x_1st_n + Zuhyou_2nd_Fuuatsu_c_c_x
        Dim basyo_x_1st_p As Single = basyo_x_1st_o + Zuhyou_2nd_Fuuatsu_c_c_y
        Dim basyo_x_1st_q As Single = basyo_x_1st_p + Zuhyou_2nd_Fuuatsu_d_x
        ' Zuhyou_d_h adds the support-points width between q and r. Zuhyou_d_i then adds the note
        ' column after r.
        Dim basyo_x_1st_r As Single = basyo_x_1st_q + Zuhyou_d_h
        Dim basyo_x_1st_s As Single = basyo_x_1st_r + Zuhyou_d_i

        ' The # caption is centred across all three header rows (y 290) in the 50-wide column from
        ' x 10 to 60. That column lies left of every rule in this table, because the rules start
        ' at basyo_x_1st_a.
        graphicsDestination.DrawString("＃", New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_start + basyo_x_1st_a) / 2, (Honbun_y_1_start + Honbun_y_1_c) / 2, stringFormat1)

        If My.Forms.WelbeRa.Wind_load_set_Flag = False Then

            ' With the flag False, the floor column is headed 階数, and the height column gets a
            ' caption of three lines, one per header row (y 270, 290, 310). With the flag set, the
            ' floor column is headed 層 and nothing is drawn over the zero-width height column.
            graphicsDestination.DrawString("階数", New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_a + basyo_x_1st_b) / 2, (Honbun_y_1_start + Honbun_y_1_c) / 2, stringFormat1)
            graphicsDestination.DrawString("地盤面か", New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_b + basyo_x_1st_c) / 2, (Honbun_y_1_start + Honbun_y_1_a) / 2, stringFormat1)
            graphicsDestination.DrawString("らの高さ", New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_b + basyo_x_1st_c) / 2, (Honbun_y_1_a + Honbun_y_1_b) / 2, stringFormat1)
            graphicsDestination.DrawString("[m]", New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_b + basyo_x_1st_c) / 2, (Honbun_y_1_b + Honbun_y_1_c) / 2, stringFormat1)
        Else
            graphicsDestination.DrawString("層", New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_a + basyo_x_1st_b) / 2, (Honbun_y_1_start + Honbun_y_1_c) / 2, stringFormat1)
        End If

        ' ガラス寸法 spans c to f in the first header row. 幅, 高さ and 面積 take the second row, and their
        ' units take the third.
        graphicsDestination.DrawString("ガラス寸法", New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_c + basyo_x_1st_f) / 2, (Honbun_y_1_start + Honbun_y_1_a) / 2, stringFormat1)
        graphicsDestination.DrawString("幅", New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_c + basyo_x_1st_d) / 2, (Honbun_y_1_a + Honbun_y_1_b) / 2, stringFormat1)
        graphicsDestination.DrawString("高さ", New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_d + basyo_x_1st_e) / 2, (Honbun_y_1_a + Honbun_y_1_b) / 2, stringFormat1)
        graphicsDestination.DrawString("面積", New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_e + basyo_x_1st_f) / 2, (Honbun_y_1_a + Honbun_y_1_b) / 2, stringFormat1)
        graphicsDestination.DrawString("[mm]", New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_c + basyo_x_1st_d) / 2, (Honbun_y_1_b + Honbun_y_1_c) / 2, stringFormat1)
        graphicsDestination.DrawString("[mm]", New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_d + basyo_x_1st_e) / 2, (Honbun_y_1_b + Honbun_y_1_c) / 2, stringFormat1)
        graphicsDestination.DrawString("[m  ]", New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_e + basyo_x_1st_f) / 2, (Honbun_y_1_b + Honbun_y_1_c) / 2, stringFormat1)
        ' The superscript "2" is 7 pt, drawn 4 right and 3 up from the unit centre. The two spaces
        ' in "[m  ]" leave room for it.
        graphicsDestination.DrawString("2", New Font(Font_name, Title_font_super), Brushes.Black, (basyo_x_1st_e + basyo_x_1st_f) / 2 + Tumomari_font_super, (Honbun_y_1_b + Honbun_y_1_c) / 2 + Tumomari_font_super_y, stringFormat1)

        ' The composition caption and its explanation fill the first two header rows over f to m.
        ' The third row splits into outdoor (f to i), separator (i to j) and indoor (j to m). The
        ' pane values below are centred in narrower columns: f to g, i to j and j to k.
        graphicsDestination.DrawString("ガラス構成", New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_f + basyo_x_1st_m) / 2, (Honbun_y_1_start + Honbun_y_1_a) / 2, stringFormat1)
        graphicsDestination.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_f + basyo_x_1st_m) / 2, (Honbun_y_1_a + Honbun_y_1_b) / 2, stringFormat1)

        graphicsDestination.DrawString("室外側", New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_f + basyo_x_1st_i) / 2, (Honbun_y_1_b + Honbun_y_1_c) / 2, stringFormat1)
        graphicsDestination.DrawString("-", New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_i + basyo_x_1st_j) / 2, (Honbun_y_1_b + Honbun_y_1_c) / 2, stringFormat1)
        graphicsDestination.DrawString("室内側", New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_j + basyo_x_1st_m) / 2, (Honbun_y_1_b + Honbun_y_1_c) / 2, stringFormat1)

        ' The support caption is stacked over three rows, like the height caption. When q equals
        ' r, all three lines centre on that single x.
        graphicsDestination.DrawString("支持", New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_q + basyo_x_1st_r) / 2, (Honbun_y_1_start + Honbun_y_1_a) / 2, stringFormat1)
        graphicsDestination.DrawString("点数", New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_q + basyo_x_1st_r) / 2, (Honbun_y_1_a + Honbun_y_1_b) / 2, stringFormat1)
        graphicsDestination.DrawString("[点]", New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_q + basyo_x_1st_r) / 2, (Honbun_y_1_b + Honbun_y_1_c) / 2, stringFormat1)

        '----------------------------
        '各ガラス状況 罫線
        '----------------------------

        graphicsDestination.DrawLine(New Pen(Color.Black), basyo_x_1st_a, Honbun_y_1_start, basyo_x_1st_r, Honbun_y_1_start)
        graphicsDestination.DrawLine(New Pen(Color.Black), basyo_x_1st_c, Honbun_y_1_a, basyo_x_1st_f, Honbun_y_1_a)
        ' The rule under the composition caption spans f to q, so the glass columns and the
        ' collapsed n to q columns share one header row.
        graphicsDestination.DrawLine(New Pen(Color.Black), basyo_x_1st_f, Honbun_y_1_b, basyo_x_1st_q, Honbun_y_1_b)
        graphicsDestination.DrawLine(New Pen(Color.Black), basyo_x_1st_a, Honbun_y_1_c, basyo_x_1st_r, Honbun_y_1_c)

        '----------------------------
        '各ガラス状況 計算値
        '----------------------------
        Dim Honbun_y_end_1 As Single
        Dim Honbun_y_end_2 As Single
        ' i is declared outside the loop. The loop sets it to each row number from 1 to cj in
        ' turn.
        Dim i As Integer
        ' Rows are read from index 1 up to cj; index 0 of these arrays is not read here. Row i
        ' spans y 320 + 50(i−1) to 320 + 50i, so it is centred at 320 + 50i − 25.
        For i = 1 To cj
            ' The printed row number is the loop index itself. The next column shows dispW_kaisuu
            ' for that row, converted with CStr.
            graphicsDestination.DrawString(CStr(i), New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_start + basyo_x_1st_a) / 2, (Honbun_y_1_c + (i - 1) * Zuhyou_h_head + Honbun_y_1_c + i * Zuhyou_h_head) / 2, stringFormat1)
            ' dispW_kaisuu is read the same way whatever the flag. Only its header changes between
            ' 階数 and 層.
            graphicsDestination.DrawString(CStr(My.Forms.WelbeRa.dispW_kaisuu(i)), New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_a + basyo_x_1st_b) / 2, (Honbun_y_1_c + (i - 1) * Zuhyou_h_head + Honbun_y_1_c + i * Zuhyou_h_head) / 2, stringFormat1)
            If My.Forms.WelbeRa.Wind_load_set_Flag = False Then
                ' The height-from-ground value is skipped when the flag is set, to match the
                ' zero-width column.
                graphicsDestination.DrawString(CStr(My.Forms.WelbeRa.dispW_Grnd_GlsTop_h(i)), New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_b + basyo_x_1st_c) / 2, (Honbun_y_1_c + (i - 1) * Zuhyou_h_head + Honbun_y_1_c + i * Zuhyou_h_head) / 2, stringFormat1)
            End If
            ' In dispW_K_G_size, second index 0, 1 and 2 are width, height and area, in the same
            ' order as the header columns c to d, d to e and e to f. The result table reuses
            ' indexes 0 and 1 only.
            graphicsDestination.DrawString(My.Forms.WelbeRa.dispW_K_G_size(i, 0), New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_c + basyo_x_1st_d) / 2, (Honbun_y_1_c + (i - 1) * Zuhyou_h_head + Honbun_y_1_c + i * Zuhyou_h_head) / 2, stringFormat1)
            graphicsDestination.DrawString(My.Forms.WelbeRa.dispW_K_G_size(i, 1), New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_d + basyo_x_1st_e) / 2, (Honbun_y_1_c + (i - 1) * Zuhyou_h_head + Honbun_y_1_c + i * Zuhyou_h_head) / 2, stringFormat1)
            graphicsDestination.DrawString(My.Forms.WelbeRa.dispW_K_G_size(i, 2), New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_e + basyo_x_1st_f) / 2, (Honbun_y_1_c + (i - 1) * Zuhyou_h_head + Honbun_y_1_c + i * Zuhyou_h_head) / 2, stringFormat1)
            ' With disp_Num_glass = 0 only the outdoor pane is drawn. With 1, the gap (i to j) and
            ' the indoor pane (j to k) are drawn as well. Any other value leaves all composition
            ' cells empty.
            If My.Forms.WelbeRa.disp_Num_glass(i) = 0 Then
                ' Each glass row is 50 high, and three text lines are stacked in it. Subtracting
                ' or adding 2/3 × 50 inside the halved sum moves the text 16.7 above or below the
                ' row centre. VB "/" always divides as floating point, so 2/3 here is 0.667 and
                ' not 0.
                graphicsDestination.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_f + basyo_x_1st_g) / 2, (Honbun_y_1_c + (i - 1) * Zuhyou_h_head + Honbun_y_1_c + i * Zuhyou_h_head - 2 / 3 * Zuhyou_h_head) / 2, stringFormat1)
                ' The middle line's offset is 0/3 × 50, which is 0, so the line sits at the row
                ' centre. For row 1 the three lines fall at y 328.3, 345 and 361.7.
                graphicsDestination.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_f + basyo_x_1st_g) / 2, (Honbun_y_1_c + (i - 1) * Zuhyou_h_head + Honbun_y_1_c + i * Zuhyou_h_head - 0 / 3 * Zuhyou_h_head) / 2, stringFormat1)
                ' Thickness goes on the bottom line, as the composition header's explanation
                ' states. The two name entries above it fill the top and middle lines.
                graphicsDestination.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_f + basyo_x_1st_g) / 2, (Honbun_y_1_c + (i - 1) * Zuhyou_h_head + Honbun_y_1_c + i * Zuhyou_h_head + 2 / 3 * Zuhyou_h_head) / 2, stringFormat1)
            End If
            ' This is a separate If, not an ElseIf. A value cannot be both 0 and 1, so at most one
            ' of the two blocks runs for a row.
            If My.Forms.WelbeRa.disp_Num_glass(i) = 1 Then
                ' Once any row is two-pane, the flag makes the notes add Notes(16). Nothing in
                ' this method sets it back to 0.
                notes_Flag = 1
                ' The outdoor pane is drawn here with the same three lines as the single-pane
                ' block. Both blocks must stay identical for that column.
                graphicsDestination.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_f + basyo_x_1st_g) / 2, (Honbun_y_1_c + (i - 1) * Zuhyou_h_head + Honbun_y_1_c + i * Zuhyou_h_head - 2 / 3 * Zuhyou_h_head) / 2, stringFormat1)
                graphicsDestination.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_f + basyo_x_1st_g) / 2, (Honbun_y_1_c + (i - 1) * Zuhyou_h_head + Honbun_y_1_c + i * Zuhyou_h_head - 0 / 3 * Zuhyou_h_head) / 2, stringFormat1)
                graphicsDestination.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_f + basyo_x_1st_g) / 2, (Honbun_y_1_c + (i - 1) * Zuhyou_h_head + Honbun_y_1_c + i * Zuhyou_h_head + 2 / 3 * Zuhyou_h_head) / 2, stringFormat1)
                ' The gap column holds two lines, top and bottom, and leaves its centre empty:
                ' dispW_G_G_gap above and dispW_G_G_gapL below.
                graphicsDestination.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_i + basyo_x_1st_j) / 2, (Honbun_y_1_c + (i - 1) * Zuhyou_h_head + Honbun_y_1_c + i * Zuhyou_h_head - 2 / 3 * Zuhyou_h_head) / 2, stringFormat1)
                graphicsDestination.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_i + basyo_x_1st_j) / 2, (Honbun_y_1_c + (i - 1) * Zuhyou_h_head + Honbun_y_1_c + i * Zuhyou_h_head + 2 / 3 * Zuhyou_h_head) / 2, stringFormat1)
                ' The indoor pane reads pane index 1 of dispW_G_name2 and dispW_G_NomThick. It is
                ' drawn in j to k with the same three line offsets as the outdoor pane.
                graphicsDestination.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_j + basyo_x_1st_k) / 2, (Honbun_y_1_c + (i - 1) * Zuhyou_h_head + Honbun_y_1_c + i * Zuhyou_h_head - 2 / 3 * Zuhyou_h_head) / 2, stringFormat1)
                graphicsDestination.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_j + basyo_x_1st_k) / 2, (Honbun_y_1_c + (i - 1) * Zuhyou_h_head + Honbun_y_1_c + i * Zuhyou_h_head - 0 / 3 * Zuhyou_h_head) / 2, stringFormat1)
                graphicsDestination.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_j + basyo_x_1st_k) / 2, (Honbun_y_1_c + (i - 1) * Zuhyou_h_head + Honbun_y_1_c + i * Zuhyou_h_head + 2 / 3 * Zuhyou_h_head) / 2, stringFormat1)
            End If
            ' The support count is drawn for every row, even when q to r has zero width.
            graphicsDestination.DrawString(My.Forms.WelbeRa.dispW_K_G_Siji(i), New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_q + basyo_x_1st_r) / 2, (Honbun_y_1_c + (i - 1) * Zuhyou_h_head + Honbun_y_1_c + i * Zuhyou_h_head) / 2, stringFormat1)
            ' The per-row note is centred in column r to s (40 wide). That column gets no vertical
            ' rule at s.
            graphicsDestination.DrawString(DPG_notes(i), New Font(Font_name, Honbun_font_size), Brushes.Black, (basyo_x_1st_r + basyo_x_1st_s) / 2, (Honbun_y_1_c + (i - 1) * Zuhyou_h_head + Honbun_y_1_c + i * Zuhyou_h_head) / 2, stringFormat1)
            ' Each row's bottom rule runs from a to r, so the note column (r to s) and the #
            ' column have no horizontal rules.
            graphicsDestination.DrawLine(New Pen(Color.Black), basyo_x_1st_a, Honbun_y_1_c + i * Zuhyou_h_head, basyo_x_1st_r, Honbun_y_1_c + i * Zuhyou_h_head)
            ' This ends as the bottom of the last row. It is used as the lower end of the vertical
            ' rules and as the base for the second table.
            Honbun_y_end_1 = Honbun_y_1_c + i * Zuhyou_h_head
        Next

        ' The size sub-columns (d, e) start at the second header row, and the gap column (i, j)
        ' starts at the third. They match where their captions begin.
        graphicsDestination.DrawLine(New Pen(Color.Black), basyo_x_1st_a, Honbun_y_1_start, basyo_x_1st_a, Honbun_y_end_1)
        graphicsDestination.DrawLine(New Pen(Color.Black), basyo_x_1st_b, Honbun_y_1_start, basyo_x_1st_b, Honbun_y_end_1)
        ' With the flag set, c equals b, so this rule lies on top of the b rule.
        graphicsDestination.DrawLine(New Pen(Color.Black), basyo_x_1st_c, Honbun_y_1_start, basyo_x_1st_c, Honbun_y_end_1)
        graphicsDestination.DrawLine(New Pen(Color.Black), basyo_x_1st_d, Honbun_y_1_a, basyo_x_1st_d, Honbun_y_end_1)
        graphicsDestination.DrawLine(New Pen(Color.Black), basyo_x_1st_e, Honbun_y_1_a, basyo_x_1st_e, Honbun_y_end_1)
        graphicsDestination.DrawLine(New Pen(Color.Black), basyo_x_1st_f, Honbun_y_1_start, basyo_x_1st_f, Honbun_y_end_1)
        graphicsDestination.DrawLine(New Pen(Color.Black), basyo_x_1st_i, Honbun_y_1_b, basyo_x_1st_i, Honbun_y_end_1)
        graphicsDestination.DrawLine(New Pen(Color.Black), basyo_x_1st_j, Honbun_y_1_b, basyo_x_1st_j, Honbun_y_end_1)
        graphicsDestination.DrawLine(New Pen(Color.Black), basyo_x_1st_m, Honbun_y_1_start, basyo_x_1st_m, Honbun_y_end_1)
        ' When Siji_No is not 0, n equals m, so this rule lies on top of the m rule.
        graphicsDestination.DrawLine(New Pen(Color.Black), basyo_x_1st_n, Honbun_y_1_start, basyo_x_1st_n, Honbun_y_end_1)
        graphicsDestination.DrawLine(New Pen(Color.Black), basyo_x_1st_q, Honbun_y_1_start, basyo_x_1st_q, Honbun_y_end_1)
        graphicsDestination.DrawLine(New Pen(Color.Black), basyo_x_1st_r, Honbun_y_1_start, basyo_x_1st_r, Honbun_y_end_1)

        '----------------------------------------------------------------------
        '  許容応力度・判定 計算値
        '----------------------------------------------------------------------
        If Honbun_y_end_1 < 500.0 Then
            Honbun_y_end_1 = 500.0
        End If
        'タイトル
        Dim Honbun_y_2_start As Single = Honbun_y_end_1 + Zuhyou_h_med_2
        Dim Honbun_y_2_a As Single = Honbun_y_2_start + 1 * Zuhyou_h_med_x_2
        Dim Honbun_y_2_b As Single = Honbun_y_2_start + 2 * Zuhyou_h_med_x_2
        Dim Honbun_y_2_c As Single = Honbun_y_2_start + 3 * Zuhyou_h_med_x_2
        Dim Honbun_y_2_d As Single = Honbun_y_2_start + 4 * Zuhyou_h_med_x_2 '罫線用

        'X座標

        Dim Zuhyou_A_x_start As Single = Rect_left_start_a + Zuhyou_h_head_2
        Dim Zuhyou_A_x_a As Single = Zuhyou_A_x_start + Zuhyou_d_c_2
        Dim Zuhyou_A_x_b As Single = Zuhyou_A_x_a + Zuhyou_d_d_2
        Dim Zuhyou_A_x_c As Single = Zuhyou_A_x_b + Zuhyou_d_e_2
        Dim Zuhyou_A_x_d As Single = Zuhyou_A_x_c + Zuhyou_d_f_2
        Dim Zuhyou_A_x_e As Single = Zuhyou_A_x_d + Zuhyou_d_g_2
        Dim Zuhyou_A_x_f As Single = Zuhyou_A_x_e + Zuhyou_d_h_2
        Dim Zuhyou_A_x_g As Single = Zuhyou_A_x_f + Zuhyou_d_i_2
        Dim Zuhyou_A_x_h As Single = Zuhyou_A_x_g + Zuhyou_d_j_2
        Dim Zuhyou_A_x_i As Single = Zuhyou_A_x_h + Zuhyou_d_k_2
        Dim Zuhyou_A_x_j As Single = Zuhyou_A_x_i + Zuhyou_d_l_2
        Dim Zuhyou_A_x_k As Single = Zuhyou_A_x_j + Zuhyou_d_m_2
        Dim Zuhyou_A_x_l As Single = Zuhyou_A_x_k + Zuhyou_d_n_2
        Dim Zuhyou_A_x_m As Single = Zuhyou_A_x_l + Zuhyou_d_o_2
        Dim Zuhyou_A_x_n As Single = Zuhyou_A_x_m + Zuhyou_d_p_2
        Dim Zuhyou_A_x_o As Single = Zuhyou_A_x_n + Zuhyou_d_q_2
        Dim Zuhyou_A_x_p As Single = Zuhyou_A_x_o + Zuhyou_d_r_2
        Dim Zuhyou_A_x_q As Single = Zuhyou_A_x_p + Zuhyou_d_s_2
        Dim Zuhyou_A_x_r As Single = Zuhyou_A_x_q + Zuhyou_d_t_2
        Dim Zuhyou_A_x_s As Single = Zuhyou_A_x_r + Zuhyou_d_u_2

        ' When the flag is set, all columns after i fall onto i, so the table stops after the
        ' first load group. The header and row code below still draws the negative-pressure cells
        ' only when the flag is False, so these branches must stay in step.
        If My.Forms.WelbeRa.Wind_load_set_Flag = True Then
            Zuhyou_A_x_j = Zuhyou_A_x_i
            Zuhyou_A_x_k = Zuhyou_A_x_i
            Zuhyou_A_x_l = Zuhyou_A_x_i
            Zuhyou_A_x_m = Zuhyou_A_x_i
            Zuhyou_A_x_n = Zuhyou_A_x_i
            Zuhyou_A_x_o = Zuhyou_A_x_i
            Zuhyou_A_x_p = Zuhyou_A_x_i
            Zuhyou_A_x_q = Zuhyou_A_x_i
            Zuhyou_A_x_r = Zuhyou_A_x_i
            Zuhyou_A_x_s = Zuhyou_A_x_i
        End If

        ' The # and 階数/層 captions are centred over the first three header rows (y 550). The fourth
        ' row holds units only, for the size and result columns.
        graphicsDestination.DrawString("＃", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_start + Zuhyou_A_x_a) / 2, (Honbun_y_2_start + Honbun_y_2_c) / 2, stringFormat1)
        If My.Forms.WelbeRa.Wind_load_set_Flag = False Then
            graphicsDestination.DrawString("階数", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_a + Zuhyou_A_x_b) / 2, (Honbun_y_2_start + Honbun_y_2_c) / 2, stringFormat1)
        Else
            graphicsDestination.DrawString("層", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_a + Zuhyou_A_x_b) / 2, (Honbun_y_2_start + Honbun_y_2_c) / 2, stringFormat1)
        End If

        ' Here ガラス寸法 spans b to d only, because this table has no area column. Its units go in the
        ' fourth row, so the third row stays empty over these columns.
        graphicsDestination.DrawString("ガラス寸法", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_b + Zuhyou_A_x_d) / 2, (Honbun_y_2_start + Honbun_y_2_a) / 2, stringFormat1)
        graphicsDestination.DrawString("幅", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_b + Zuhyou_A_x_c) / 2, (Honbun_y_2_a + Honbun_y_2_b) / 2, stringFormat1)
        graphicsDestination.DrawString("高さ", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_c + Zuhyou_A_x_d) / 2, (Honbun_y_2_a + Honbun_y_2_b) / 2, stringFormat1)
        graphicsDestination.DrawString("[mm]", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_b + Zuhyou_A_x_c) / 2, (Honbun_y_2_c + Honbun_y_2_d) / 2, stringFormat1)
        graphicsDestination.DrawString("[mm]", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_c + Zuhyou_A_x_d) / 2, (Honbun_y_2_c + Honbun_y_2_d) / 2, stringFormat1)

        If My.Forms.WelbeRa.Wind_load_set_Flag = False Then
            ' The positive-pressure header over d to i has its group caption in row 1 and its item
            ' captions in row 2. 穴部 and エッジ go in row 3 under 最大応力, and the units go in row 4. The
            ' two negative-pressure groups repeat this with the same offsets over i to n and n to
            ' s.
            graphicsDestination.DrawString("正圧", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_d + Zuhyou_A_x_i) / 2, (Honbun_y_2_start + Honbun_y_2_a) / 2, stringFormat1)
            graphicsDestination.DrawString("設計荷重", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_d + Zuhyou_A_x_e) / 2, (Honbun_y_2_a + Honbun_y_2_b) / 2, stringFormat1)
            graphicsDestination.DrawString("最大応力", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_e + Zuhyou_A_x_g) / 2, (Honbun_y_2_a + Honbun_y_2_b) / 2, stringFormat1)
            graphicsDestination.DrawString("たわみ", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_g + Zuhyou_A_x_h) / 2, (Honbun_y_2_a + Honbun_y_2_b) / 2, stringFormat1)
            graphicsDestination.DrawString("判定", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_h + Zuhyou_A_x_i) / 2, (Honbun_y_2_a + Honbun_y_2_b) / 2, stringFormat1)
            graphicsDestination.DrawString("穴部", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_e + Zuhyou_A_x_f) / 2, (Honbun_y_2_b + Honbun_y_2_c) / 2, stringFormat1)
            graphicsDestination.DrawString("エッジ", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_f + Zuhyou_A_x_g) / 2, (Honbun_y_2_b + Honbun_y_2_c) / 2, stringFormat1)
            graphicsDestination.DrawString("[N/m  ]", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_d + Zuhyou_A_x_e) / 2, (Honbun_y_2_c + Honbun_y_2_d) / 2, stringFormat1)
            ' The longer "[N/m  ]" unit needs the superscript 3 × 4 = 12 right of the cell centre
            ' instead of 4.
            graphicsDestination.DrawString("2", New Font(Font_name, Title_font_super), Brushes.Black, (Zuhyou_A_x_d + Zuhyou_A_x_e) / 2 + 3 * Tumomari_font_super, (Honbun_y_2_c + Honbun_y_2_d) / 2 + Tumomari_font_super_y, stringFormat1)
            graphicsDestination.DrawString("[MPa]", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_e + Zuhyou_A_x_f) / 2, (Honbun_y_2_c + Honbun_y_2_d) / 2, stringFormat1)
            graphicsDestination.DrawString("[MPa]", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_f + Zuhyou_A_x_g) / 2, (Honbun_y_2_c + Honbun_y_2_d) / 2, stringFormat1)
            graphicsDestination.DrawString("[mm]", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_g + Zuhyou_A_x_h) / 2, (Honbun_y_2_c + Honbun_y_2_d) / 2, stringFormat1)

            graphicsDestination.DrawString("負圧（一般部）", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_i + Zuhyou_A_x_n) / 2, (Honbun_y_2_start + Honbun_y_2_a) / 2, stringFormat1)
            graphicsDestination.DrawString("設計荷重", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_i + Zuhyou_A_x_j) / 2, (Honbun_y_2_a + Honbun_y_2_b) / 2, stringFormat1)
            graphicsDestination.DrawString("最大応力", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_j + Zuhyou_A_x_l) / 2, (Honbun_y_2_a + Honbun_y_2_b) / 2, stringFormat1)
            graphicsDestination.DrawString("たわみ", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_l + Zuhyou_A_x_m) / 2, (Honbun_y_2_a + Honbun_y_2_b) / 2, stringFormat1)
            graphicsDestination.DrawString("判定", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_m + Zuhyou_A_x_n) / 2, (Honbun_y_2_a + Honbun_y_2_b) / 2, stringFormat1)
            graphicsDestination.DrawString("穴部", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_j + Zuhyou_A_x_k) / 2, (Honbun_y_2_b + Honbun_y_2_c) / 2, stringFormat1)
            graphicsDestination.DrawString("エッジ", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_k + Zuhyou_A_x_l) / 2, (Honbun_y_2_b + Honbun_y_2_c) / 2, stringFormat1)
            graphicsDestination.DrawString("[N/m  ]", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_i + Zuhyou_A_x_j) / 2, (Honbun_y_2_c + Honbun_y_2_d) / 2, stringFormat1)
            graphicsDestination.DrawString("2", New Font(Font_name, Title_font_super), Brushes.Black, (Zuhyou_A_x_i + Zuhyou_A_x_j) / 2 + 3 * Tumomari_font_super, (Honbun_y_2_c + Honbun_y_2_d) / 2 + Tumomari_font_super_y, stringFormat1)
            graphicsDestination.DrawString("[MPa]", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_j + Zuhyou_A_x_k) / 2, (Honbun_y_2_c + Honbun_y_2_d) / 2, stringFormat1)
            graphicsDestination.DrawString("[MPa]", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_k + Zuhyou_A_x_l) / 2, (Honbun_y_2_c + Honbun_y_2_d) / 2, stringFormat1)
            graphicsDestination.DrawString("[mm]", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_l + Zuhyou_A_x_m) / 2, (Honbun_y_2_c + Honbun_y_2_d) / 2, stringFormat1)

            ' The corner group uses columns n to s, the last 250 pixels of the table, ending at x
            ' 960.
            graphicsDestination.DrawString("負圧（隅角部）", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_n + Zuhyou_A_x_s) / 2, (Honbun_y_2_start + Honbun_y_2_a) / 2, stringFormat1)
            graphicsDestination.DrawString("設計荷重", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_n + Zuhyou_A_x_o) / 2, (Honbun_y_2_a + Honbun_y_2_b) / 2, stringFormat1)
            graphicsDestination.DrawString("最大応力", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_o + Zuhyou_A_x_q) / 2, (Honbun_y_2_a + Honbun_y_2_b) / 2, stringFormat1)
            graphicsDestination.DrawString("たわみ", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_q + Zuhyou_A_x_r) / 2, (Honbun_y_2_a + Honbun_y_2_b) / 2, stringFormat1)
            graphicsDestination.DrawString("判定", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_r + Zuhyou_A_x_s) / 2, (Honbun_y_2_a + Honbun_y_2_b) / 2, stringFormat1)
            graphicsDestination.DrawString("穴部", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_o + Zuhyou_A_x_p) / 2, (Honbun_y_2_b + Honbun_y_2_c) / 2, stringFormat1)
            graphicsDestination.DrawString("エッジ", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_p + Zuhyou_A_x_q) / 2, (Honbun_y_2_b + Honbun_y_2_c) / 2, stringFormat1)
            graphicsDestination.DrawString("[N/m  ]", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_n + Zuhyou_A_x_o) / 2, (Honbun_y_2_c + Honbun_y_2_d) / 2, stringFormat1)
            graphicsDestination.DrawString("2", New Font(Font_name, Title_font_super), Brushes.Black, (Zuhyou_A_x_n + Zuhyou_A_x_o) / 2 + 3 * Tumomari_font_super, (Honbun_y_2_c + Honbun_y_2_d) / 2 + Tumomari_font_super_y, stringFormat1)
            graphicsDestination.DrawString("[MPa]", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_o + Zuhyou_A_x_p) / 2, (Honbun_y_2_c + Honbun_y_2_d) / 2, stringFormat1)
            graphicsDestination.DrawString("[MPa]", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_p + Zuhyou_A_x_q) / 2, (Honbun_y_2_c + Honbun_y_2_d) / 2, stringFormat1)
            graphicsDestination.DrawString("[mm]", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_q + Zuhyou_A_x_r) / 2, (Honbun_y_2_c + Honbun_y_2_d) / 2, stringFormat1)

        Else
            ' When the flag is set, the group caption over d to i is blank.
            graphicsDestination.DrawString("", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_d + Zuhyou_A_x_i) / 2, (Honbun_y_2_start + Honbun_y_2_a) / 2, stringFormat1)
            graphicsDestination.DrawString("設計荷重", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_d + Zuhyou_A_x_e) / 2, (Honbun_y_2_a + Honbun_y_2_b) / 2, stringFormat1)
            graphicsDestination.DrawString("最大応力", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_e + Zuhyou_A_x_g) / 2, (Honbun_y_2_a + Honbun_y_2_b) / 2, stringFormat1)
            graphicsDestination.DrawString("たわみ", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_g + Zuhyou_A_x_h) / 2, (Honbun_y_2_a + Honbun_y_2_b) / 2, stringFormat1)
            graphicsDestination.DrawString("判定", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_h + Zuhyou_A_x_i) / 2, (Honbun_y_2_a + Honbun_y_2_b) / 2, stringFormat1)
            graphicsDestination.DrawString("穴部", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_e + Zuhyou_A_x_f) / 2, (Honbun_y_2_b + Honbun_y_2_c) / 2, stringFormat1)
            graphicsDestination.DrawString("エッジ", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_f + Zuhyou_A_x_g) / 2, (Honbun_y_2_b + Honbun_y_2_c) / 2, stringFormat1)
            graphicsDestination.DrawString("[N/m  ]", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_d + Zuhyou_A_x_e) / 2, (Honbun_y_2_c + Honbun_y_2_d) / 2, stringFormat1)
            graphicsDestination.DrawString("2", New Font(Font_name, Title_font_super), Brushes.Black, (Zuhyou_A_x_d + Zuhyou_A_x_e) / 2 + 3 * Tumomari_font_super, (Honbun_y_2_c + Honbun_y_2_d) / 2 + Tumomari_font_super_y, stringFormat1)
            graphicsDestination.DrawString("[MPa]", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_e + Zuhyou_A_x_f) / 2, (Honbun_y_2_c + Honbun_y_2_d) / 2, stringFormat1)
            graphicsDestination.DrawString("[MPa]", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_f + Zuhyou_A_x_g) / 2, (Honbun_y_2_c + Honbun_y_2_d) / 2, stringFormat1)
            graphicsDestination.DrawString("[mm]", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_g + Zuhyou_A_x_h) / 2, (Honbun_y_2_c + Honbun_y_2_d) / 2, stringFormat1)

        End If

        '----------------------------
        ' 許容応力度・判定　罫線
        '----------------------------

        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_a, Honbun_y_2_start, Zuhyou_A_x_s, Honbun_y_2_start)
        ' The rule at 540 starts at b, which leaves 階数/層 as one open cell through all four header
        ' rows.
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_b, Honbun_y_2_a, Zuhyou_A_x_s, Honbun_y_2_a)
        ' The rule under 最大応力 is drawn only across each stress pair, so the 穴部 and エッジ sub-headers
        ' appear below it. When the flag is set, the last two of these lines have zero length.
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_e, Honbun_y_2_b, Zuhyou_A_x_g, Honbun_y_2_b)
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_j, Honbun_y_2_b, Zuhyou_A_x_l, Honbun_y_2_b)
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_o, Honbun_y_2_b, Zuhyou_A_x_q, Honbun_y_2_b)
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_a, Honbun_y_2_d, Zuhyou_A_x_s, Honbun_y_2_d) 'ヘッダー終端

        ' Body rows start at Honbun_y_2_d and are 40 high. Example: with cj = 2 and the 500 floor,
        ' the header runs 520 to 600 and the rows end at 680.
        For j As Integer = 1 To cj
            graphicsDestination.DrawString(CStr(j), New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_start + Zuhyou_A_x_a) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2) / 2, stringFormat1)
            ' Columns a to d repeat the floor, width and height shown for the same row in the
            ' glass table.
            graphicsDestination.DrawString(CStr(My.Forms.WelbeRa.dispW_kaisuu(j)), New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_a + Zuhyou_A_x_b) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2) / 2, stringFormat1)
            graphicsDestination.DrawString(My.Forms.WelbeRa.dispW_K_G_size(j, 0), New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_b + Zuhyou_A_x_c) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2) / 2, stringFormat1)
            graphicsDestination.DrawString(My.Forms.WelbeRa.dispW_K_G_size(j, 1), New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_c + Zuhyou_A_x_d) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2) / 2, stringFormat1)
            ' The load is converted with CStr, so it prints with default formatting. Second index
            ' 0 is the positive-pressure load. For row 1 the cell spans y 600 to 640, and this
            ' single-line value is centred at 620.
            graphicsDestination.DrawString(CStr(My.Forms.WelbeRa.dispW_Sekkei_Fuuatsu(j, 0)), New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_d + Zuhyou_A_x_e) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2) / 2, stringFormat1)
            ' Each result row is 40 high. The computed value sits 10 above the row centre and the
            ' bracketed KY value sits 10 below it. The same pair of offsets is used for stress,
            ' edge stress and deflection.
            graphicsDestination.DrawString(CStr(My.Forms.WelbeRa.dispW_Strs_DPG(j, 0, 0, 0)), New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_e + Zuhyou_A_x_f) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2 - Zuhyou_h_med_c_2 / 2) / 2, stringFormat1)
            ' The bracketed value is joined with &, so it also gets default text formatting. For
            ' row 1 the two lines fall at y 610 and 630.
            graphicsDestination.DrawString("(" & My.Forms.WelbeRa.dispW_Strs_KY_DPG(j, 0, 0, 0) & ")", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_e + Zuhyou_A_x_f) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Zuhyou_h_med_c_2 / 2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2) / 2, stringFormat1)
            ' An edge stress of exactly 0 is shown as "-" and its bracketed value is left out. Any
            ' non-zero value, negative ones included, is printed with its bracket.
            If My.Forms.WelbeRa.dispW_Strs_DPG(j, 0, 1, 0) = 0 Then
                graphicsDestination.DrawString("-", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_f + Zuhyou_A_x_g) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2 - Zuhyou_h_med_c_2 / 2) / 2, stringFormat1)
                ' Drawing an empty string leaves the lower half of the cell blank.
                graphicsDestination.DrawString("", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_f + Zuhyou_A_x_g) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Zuhyou_h_med_c_2 / 2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2) / 2, stringFormat1)
            Else
                graphicsDestination.DrawString(CStr(My.Forms.WelbeRa.dispW_Strs_DPG(j, 0, 1, 0)), New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_f + Zuhyou_A_x_g) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2 - Zuhyou_h_med_c_2 / 2) / 2, stringFormat1)
                graphicsDestination.DrawString("(" & My.Forms.WelbeRa.dispW_Strs_KY_DPG(j, 0, 1, 0) & ")", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_f + Zuhyou_A_x_g) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Zuhyou_h_med_c_2 / 2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2) / 2, stringFormat1)
            End If
            ' Deflection uses the same two-line layout but has no zero test, so a zero deflection
            ' prints as a number.
            graphicsDestination.DrawString(CStr(My.Forms.WelbeRa.dispW_Disp_DPG(j, 0)), New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_g + Zuhyou_A_x_h) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2 - Zuhyou_h_med_c_2 / 2) / 2, stringFormat1)
            graphicsDestination.DrawString("(" & My.Forms.WelbeRa.dispW_Disp_KY_DPG(j, 0) & ")", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_g + Zuhyou_A_x_h) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Zuhyou_h_med_c_2 / 2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2) / 2, stringFormat1)
            ' The judgement string is drawn as it is, centred on a single line in the 40-wide
            ' column h to i.
            graphicsDestination.DrawString(My.Forms.WelbeRa.dispW_AvailJudgeDPG(j, 0, 0), New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_h + Zuhyou_A_x_i) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2) / 2, stringFormat1)
            ' Index 1 of the load and result arrays fills the general negative-pressure group (i
            ' to n). Index 2 fills the corner group (n to s). Index 0, drawn above, fills the
            ' positive group (d to i).
            If My.Forms.WelbeRa.Wind_load_set_Flag = False Then
                graphicsDestination.DrawString(CStr(My.Forms.WelbeRa.dispW_Sekkei_Fuuatsu(j, 1)), New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_i + Zuhyou_A_x_j) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2) / 2, stringFormat1)
                graphicsDestination.DrawString(CStr(My.Forms.WelbeRa.dispW_Strs_DPG(j, 1, 0, 0)), New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_j + Zuhyou_A_x_k) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2 - Zuhyou_h_med_c_2 / 2) / 2, stringFormat1)
                graphicsDestination.DrawString("(" & My.Forms.WelbeRa.dispW_Strs_KY_DPG(j, 1, 0, 0) & ")", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_j + Zuhyou_A_x_k) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Zuhyou_h_med_c_2 / 2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2) / 2, stringFormat1)
                ' This is the same zero test as in the positive group, applied here to the general
                ' negative-pressure edge stress.
                If My.Forms.WelbeRa.dispW_Strs_DPG(j, 1, 1, 0) = 0 Then
                    graphicsDestination.DrawString("-", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_k + Zuhyou_A_x_l) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2 - Zuhyou_h_med_c_2 / 2) / 2, stringFormat1)
                    graphicsDestination.DrawString("", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_k + Zuhyou_A_x_l) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Zuhyou_h_med_c_2 / 2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2) / 2, stringFormat1)
                Else
                    graphicsDestination.DrawString(CStr(My.Forms.WelbeRa.dispW_Strs_DPG(j, 1, 1, 0)), New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_k + Zuhyou_A_x_l) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2 - Zuhyou_h_med_c_2 / 2) / 2, stringFormat1)
                    graphicsDestination.DrawString("(" & My.Forms.WelbeRa.dispW_Strs_KY_DPG(j, 1, 1, 0) & ")", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_k + Zuhyou_A_x_l) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Zuhyou_h_med_c_2 / 2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2) / 2, stringFormat1)
                End If
                graphicsDestination.DrawString(CStr(My.Forms.WelbeRa.dispW_Disp_DPG(j, 1)), New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_l + Zuhyou_A_x_m) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2 - Zuhyou_h_med_c_2 / 2) / 2, stringFormat1)
                graphicsDestination.DrawString("(" & My.Forms.WelbeRa.dispW_Disp_KY_DPG(j, 1) & ")", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_l + Zuhyou_A_x_m) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Zuhyou_h_med_c_2 / 2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2) / 2, stringFormat1)
                graphicsDestination.DrawString(My.Forms.WelbeRa.dispW_AvailJudgeDPG(j, 1, 0), New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_m + Zuhyou_A_x_n) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2) / 2, stringFormat1)
                ' The corner group reads index 2 of the same arrays, with its columns 250 to the
                ' right of the general group's.
                graphicsDestination.DrawString(CStr(My.Forms.WelbeRa.dispW_Sekkei_Fuuatsu(j, 2)), New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_n + Zuhyou_A_x_o) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2) / 2, stringFormat1)
                graphicsDestination.DrawString(CStr(My.Forms.WelbeRa.dispW_Strs_DPG(j, 2, 0, 0)), New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_o + Zuhyou_A_x_p) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2 - Zuhyou_h_med_c_2 / 2) / 2, stringFormat1)
                graphicsDestination.DrawString("(" & My.Forms.WelbeRa.dispW_Strs_KY_DPG(j, 2, 0, 0) & ")", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_o + Zuhyou_A_x_p) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Zuhyou_h_med_c_2 / 2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2) / 2, stringFormat1)
                If My.Forms.WelbeRa.dispW_Strs_DPG(j, 2, 1, 0) = 0 Then
                    graphicsDestination.DrawString("-", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_p + Zuhyou_A_x_q) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2 - Zuhyou_h_med_c_2 / 2) / 2, stringFormat1)
                    graphicsDestination.DrawString("", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_p + Zuhyou_A_x_q) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Zuhyou_h_med_c_2 / 2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2) / 2, stringFormat1)
                Else
                    graphicsDestination.DrawString(CStr(My.Forms.WelbeRa.dispW_Strs_DPG(j, 2, 1, 0)), New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_p + Zuhyou_A_x_q) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2 - Zuhyou_h_med_c_2 / 2) / 2, stringFormat1)
                    graphicsDestination.DrawString("(" & My.Forms.WelbeRa.dispW_Strs_KY_DPG(j, 2, 1, 0) & ")", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_p + Zuhyou_A_x_q) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Zuhyou_h_med_c_2 / 2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2) / 2, stringFormat1)
                End If
                graphicsDestination.DrawString(CStr(My.Forms.WelbeRa.dispW_Disp_DPG(j, 2)), New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_q + Zuhyou_A_x_r) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2 - Zuhyou_h_med_c_2 / 2) / 2, stringFormat1)
                graphicsDestination.DrawString("(" & My.Forms.WelbeRa.dispW_Disp_KY_DPG(j, 2) & ")", New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_q + Zuhyou_A_x_r) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Zuhyou_h_med_c_2 / 2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2) / 2, stringFormat1)
                graphicsDestination.DrawString(My.Forms.WelbeRa.dispW_AvailJudgeDPG(j, 2, 0), New Font(Font_name, Honbun_font_size), Brushes.Black, (Zuhyou_A_x_r + Zuhyou_A_x_s) / 2, (Honbun_y_2_d + (j - 1) * Zuhyou_h_med_c_2 + Honbun_y_2_d + j * Zuhyou_h_med_c_2) / 2, stringFormat1)
            End If
            ' Each row's bottom rule runs from a to s. With the flag set, s equals i, so the rule
            ' stops after the single group.
            graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_a, Honbun_y_2_d + j * Zuhyou_h_med_c_2, Zuhyou_A_x_s, Honbun_y_2_d + j * Zuhyou_h_med_c_2)
            ' After the loop this holds the bottom of the last row, for example 680 for cj = 2
            ' with the 500 floor. It anchors both the vertical rules and the notes. With cj = 0 it
            ' keeps its default of 0.
            Honbun_y_end_2 = Honbun_y_2_d + j * Zuhyou_h_med_c_2
        Next

        ' The f, k and p rules start at the third header row, under the stress captions. The group
        ' borders d, i, n and s run the full header height.
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_a, Honbun_y_2_start, Zuhyou_A_x_a, Honbun_y_end_2)
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_b, Honbun_y_2_start, Zuhyou_A_x_b, Honbun_y_end_2)
        ' The c rule starts at 540, as do the rules at e, g, h, j, l, m, o, q and r. Captions in
        ' the first header row can therefore span across them.
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_c, Honbun_y_2_a, Zuhyou_A_x_c, Honbun_y_end_2)
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_d, Honbun_y_2_start, Zuhyou_A_x_d, Honbun_y_end_2)
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_e, Honbun_y_2_a, Zuhyou_A_x_e, Honbun_y_end_2)
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_f, Honbun_y_2_b, Zuhyou_A_x_f, Honbun_y_end_2)
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_g, Honbun_y_2_a, Zuhyou_A_x_g, Honbun_y_end_2)
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_h, Honbun_y_2_a, Zuhyou_A_x_h, Honbun_y_end_2)
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_i, Honbun_y_2_start, Zuhyou_A_x_i, Honbun_y_end_2)
        ' With the flag set, every rule from j to s lies on top of the i rule.
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_j, Honbun_y_2_a, Zuhyou_A_x_j, Honbun_y_end_2)
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_k, Honbun_y_2_b, Zuhyou_A_x_k, Honbun_y_end_2)
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_l, Honbun_y_2_a, Zuhyou_A_x_l, Honbun_y_end_2)
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_m, Honbun_y_2_a, Zuhyou_A_x_m, Honbun_y_end_2)
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_n, Honbun_y_2_start, Zuhyou_A_x_n, Honbun_y_end_2)
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_o, Honbun_y_2_a, Zuhyou_A_x_o, Honbun_y_end_2)
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_p, Honbun_y_2_b, Zuhyou_A_x_p, Honbun_y_end_2)
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_q, Honbun_y_2_a, Zuhyou_A_x_q, Honbun_y_end_2)
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_r, Honbun_y_2_a, Zuhyou_A_x_r, Honbun_y_end_2)
        graphicsDestination.DrawLine(New Pen(Color.Black), Zuhyou_A_x_s, Honbun_y_2_start, Zuhyou_A_x_s, Honbun_y_end_2)

        '----------------------------------------------------------------------
        '  図
        '----------------------------------------------------------------------
        Dim Image_x_start As Single = basyo_x_1st_s
        ' This image is drawn only for support method 0, at m + 20 beside the summary. For that
        ' method the composition columns end at m = 690.
        If My.Forms.WelbeRa.Siji_No = 0 Then
            ' The images come from picture boxes on the Result_image default form instance.
            ' DrawImage throws ArgumentNullException if a box holds no image, so those boxes must
            ' be filled before this method runs.
            Dim TLG_image As Image = My.Forms.Result_image.TLGPictureBox.Image
            ' This image is drawn at x 710 and y 20, right of the summary (which ends at 630), and
            ' scaled to the width and height given by Z_R and Z_G.
            graphicsDestination.DrawImage(TLG_image, basyo_x_1st_m + Note_h_med_2, Honbun_y_a, Z_R, Z_G)
        End If
        Dim Wall_image As Image = My.Forms.Result_image.WallPictureBox.Image
        ' The wall image aligns with the top of the summary (y 20). The glass-abbreviation image
        ' aligns with the top of the glass table (y 260).
        graphicsDestination.DrawImage(Wall_image, Image_x_start + Note_h_med_2, Honbun_y_a, Z_B, W_R)
        Dim GlassAbbr_image As Image = My.Forms.Result_image.GlassAbbrGPictureBox.Image
        ' This image shares the wall image's x and sits one table lower. It is scaled to W_G by
        ' W_B.
        graphicsDestination.DrawImage(GlassAbbr_image, Image_x_start + Note_h_med_2, Honbun_y_1_start, W_G, W_B)

        '----------------------------------------------------------------------
        '  注記
        '----------------------------------------------------------------------

        '計算方法
        Dim Note_Y_Start1 As Single = Honbun_top_space + Honbun_y_end_2
        Dim Note_X_Start1 As Single = Rect_left_start_a + Zuhyou_y_start_c
        ' Note_Y_Space1 counts the note lines drawn so far. Each line's y is the start plus 20
        ' times this count, and the final count sets the sheet height.
        Dim Note_Y_Space1 As Integer

        Note_Y_Space1 = 0
        ' Each section caption sits at x 10 on the same line as its first text line. That text is
        ' indented to x 80 by Note_Kugiri.
        graphicsDestination.DrawString("計算方法", New Font(Font_name, TumomariTitle_font_size), Brushes.Black, Note_X_Start1, Note_Y_Start1 + Note_Y_Space1 * Note_Line)
        ' Notes(2) and Notes(5) form the calculation-method section. This method reads only
        ' indexes 2, 5, 12, 15, 16, 18 and 19 of Notes.
        graphicsDestination.DrawString(My.Forms.WelbeRa.Notes(2), New Font(Font_name, TumomariTitle_font_size), Brushes.Black, Note_X_Start1 + Note_Kugiri, Note_Y_Start1 + Note_Y_Space1 * Note_Line)
        Note_Y_Space1 = Note_Y_Space1 + 1
        graphicsDestination.DrawString(My.Forms.WelbeRa.Notes(5), New Font(Font_name, TumomariTitle_font_size), Brushes.Black, Note_X_Start1 + Note_Kugiri, Note_Y_Start1 + Note_Y_Space1 * Note_Line)
        Note_Y_Space1 = Note_Y_Space1 + 1

        '表の見方
        graphicsDestination.DrawString("表の見方", New Font(Font_name, TumomariTitle_font_size), Brushes.Black, Note_X_Start1, Note_Y_Start1 + Note_Y_Space1 * Note_Line)
        graphicsDestination.DrawString(My.Forms.WelbeRa.Notes(12), New Font(Font_name, TumomariTitle_font_size), Brushes.Black, Note_X_Start1 + Note_Kugiri, Note_Y_Start1 + Note_Y_Space1 * Note_Line)
        Note_Y_Space1 = Note_Y_Space1 + 1
        graphicsDestination.DrawString(My.Forms.WelbeRa.Notes(15), New Font(Font_name, TumomariTitle_font_size), Brushes.Black, Note_X_Start1 + Note_Kugiri, Note_Y_Start1 + Note_Y_Space1 * Note_Line)
        Note_Y_Space1 = Note_Y_Space1 + 1
        ' This line is added only when some row drew a two-pane composition.
        If notes_Flag = 1 Then
            graphicsDestination.DrawString(My.Forms.WelbeRa.Notes(16), New Font(Font_name, TumomariTitle_font_size), Brushes.Black, Note_X_Start1 + Note_Kugiri, Note_Y_Start1 + Note_Y_Space1 * Note_Line)
            Note_Y_Space1 = Note_Y_Space1 + 1
        End If

        'ご注意
        graphicsDestination.DrawString("ご注意", New Font(Font_name, TumomariTitle_font_size), Brushes.Black, Note_X_Start1, Note_Y_Start1 + Note_Y_Space1 * Note_Line)
        ' The caution section always adds two lines, so the notes take 6 lines, or 7 when
        ' Notes(16) is shown.
        graphicsDestination.DrawString(My.Forms.WelbeRa.Notes(18), New Font(Font_name, TumomariTitle_font_size), Brushes.Black, Note_X_Start1 + Note_Kugiri, Note_Y_Start1 + Note_Y_Space1 * Note_Line)
        Note_Y_Space1 = Note_Y_Space1 + 1
        graphicsDestination.DrawString(My.Forms.WelbeRa.Notes(19), New Font(Font_name, TumomariTitle_font_size), Brushes.Black, Note_X_Start1 + Note_Kugiri, Note_Y_Start1 + Note_Y_Space1 * Note_Line)
        Note_Y_Space1 = Note_Y_Space1 + 1
        '----------------------------
        '最終座標
        '----------------------------

        PicBox_bottom = CInt(Note_Y_Start1 + Note_Y_Space1 * Note_Line)

        '----------------------------------------------------------------------
        AvailJudgePictureBox.Size = New Size(PicBox_W, PicBox_bottom)

        ' A report taller than the box it started from is drawn again at the new size.
        If imageDestination.Width < PicBox_W Or imageDestination.Height < PicBox_bottom Then
            ' The unfinished bitmap and its Graphics are released before drawing again. The
            ' recursive call creates new ones, and this pass's image is never shown.
            graphicsDestination.Dispose()
            imageDestination.Dispose()
            ' Example: a box of 1000 × 600 on entry gives a 1000 × 600 bitmap, but the sheet needs
            ' 1110 × 820. The box becomes 1110 × 820, and the second call draws on a bitmap of
            ' that size. Nothing it reads has changed, notes_Flag included, so it computes the
            ' same sheet size and passes this check.
            Result_display()
            Exit Sub
        End If

        '----------------------------------------------------------------------
        ' grapixをdispose
        '----------------------------------------------------------------------
        graphicsDestination.Dispose()

        '----------------------------------------------------------------------
        ' 結果set
        '----------------------------------------------------------------------
        Dim oldImage As Image = AvailJudgePictureBox.Image
        AvailJudgePictureBox.Image = imageDestination
        If oldImage IsNot Nothing Then
            oldImage.Dispose()
        End If

    End Sub

End Class
