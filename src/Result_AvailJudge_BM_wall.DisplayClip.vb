Partial Public Class Result_AvailJudge_BM_wall
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Renders the whole report into a new bitmap: the top data block, the per-floor glass build-up
    ''' table, the load check table, the images and the notes. It then sizes ClipPictureBox and
    ''' shows the bitmap there. It reads WelbeRa and cj, and it overwrites PicBox_W, PicBox_bottom
    ''' and the alignment of stringFormat1.
    ''' </summary>
    Private Sub Result_display_Clip()
        ' Bmp takes the width and height held in PicBox_W and PicBox_bottom when this method
        ' starts. Both fields are reassigned further down, after Bmp already exists, so they
        ' affect only the box size and the next call's bitmap.
        Dim Bmp As New Bitmap(PicBox_W, PicBox_bottom)
        Dim g As Graphics = Graphics.FromImage(Bmp)
        Dim Reg As Region
        ' The fill region starts at (0, 0) and uses the same pre-call PicBox_W and PicBox_bottom
        ' as Bmp, so it covers the whole bitmap.
        Dim Rect_obj1 As New Rectangle(0, 0, PicBox_W, PicBox_bottom)
        Reg = New Region(Rect_obj1)
        ' Alpha 255 makes the fill opaque, so the bitmap starts as solid white under everything
        ' drawn later.
        Dim Solid_br As New SolidBrush(Color.FromArgb(255, 255, 255, 255)) ' 透明度, red, green, blue
        g.FillRegion(Solid_br, Reg)

        ' stringFormat1 is shared. Setting both alignments to Center makes every later DrawString
        ' that passes it treat the given point as the text center rather than its top-left corner.
        ' Calls without it, such as the top data block and the notes, still place text by its
        ' top-left corner.
        stringFormat1.Alignment = StringAlignment.Center
        stringFormat1.LineAlignment = StringAlignment.Center

        ' Three text sizes are used: 10 for most text, 8.5 only for roughness category 1 in the
        ' top block, and 8 for the notes block at the bottom.
        Dim Basic_font_size As Single = 10 ' ﾌｫﾝﾄのサイズ
        Dim Basic_font_size_midium As Single = 8.5 ' ﾌｫﾝﾄのサイズ
        Dim Basic_font_size_small As Single = 8 ' ﾌｫﾝﾄのサイズ
        ' Every string on the sheet is drawn in this one font family.
        Dim Font_type1 As String = "MS UI Gothic" ' ﾌｫﾝﾄの種類を指定（"MS 明朝"や"Arial"）
        ' These three values are used only for the small superscript "2" after square-metre units
        ' in the two table headers.
        Dim font_size_num_sub As Single = 7
        Dim num_f_sub_posi_x As Single = 4
        Dim num_f_sub_posi_y As Single = -3
        Dim i_1characters As Single = 20

        ' Fixed report width, used when ClipPictureBox is sized at the end.
        PicBox_W = 1110

        ' Nearly every x on the sheet is an offset from s_base_x = 10, and nearly every y from
        ' y_base = 0, so moving either shifts the tables, images and notes together.
        Dim s_base_x As Single = 10 ' drawing origin x
        Dim y_base As Single = 0 ' drawing origin y
        Dim name_panel_w As Single = 80 ' 左端の検討部位や計算内容などを書く部分の幅(mm)
        Dim name_data_panel_w As Single = 200 ' 検討部位や計算内容などの結果を書く部分の幅(mm)
        ' short_wall_w only decides where the top block's row rules stop; no text is placed by it.
        Dim short_wall_w As Single = 340 ' 建物の短辺長さを書く部分の幅(mm)
        ' Row pitch of the top block. h_small_y01 to h_small_y12 below are its multiples, 20 to
        ' 240.
        Dim h_small_1line As Single = 20
        ' Top-block strings are drawn without stringFormat1, so they are placed by their top-left
        ' corner. y_offset moves each one 5 below its row line so the text sits inside the row.
        Dim y_offset As Single = 5
        Dim ref_y As Single = 0
        ' Gap between the top block's last rule at 240 and the build-up table's header, which
        ' therefore starts at 260.
        Dim h_name_data As Single = 20
        ' Height of each of the build-up table's three header rows; with h_N_S_y = 260 the rows
        ' begin at 260, 280 and 300, and the body starts at 320.
        Dim h_1word As Single = 20
        ' Body row height of the build-up table. Each row holds three stacked lines of text, so it
        ' is taller than a load table row.
        Dim h_K_G As Single = 50
        Dim num_w As Single = 5
        Dim num_d As Single = 5
        ' K_G_w and K_G_h set the widths of the "＃" and floor columns, 50 each, and K_G_seki sets
        ' the ground-height column to 60.
        Dim K_G_w As Single = 50
        Dim K_G_h As Single = 50
        Dim K_G_seki As Single = 60
        ' Widths of the glass width, height and area columns, 50 each.
        Dim comp_K_G_w As Single = 50
        Dim comp_K_G_h As Single = 50
        Dim comp_K_G_Menseki As Single = 50
        ' Build-up columns alternate a pane column (the h_G_ values) with a narrower gap column
        ' (the G_ values), starting with a pane column at num_G_A_x.
        Dim h_G_x As Single = 70
        Dim G_x As Single = 30
        Dim h_G_y As Single = 70
        Dim G_y As Single = 30
        Dim h_G_A As Single = 70
        Dim G_A As Single = 30
        Dim h_G_B As Single = 70
        Dim G_B As Single = 30
        Dim h_G_C As Single = 70
        Dim G_C As Single = 30
        Dim h_G_D As Single = 70
        Dim h_Emp As Single = 0
        ' Any support method other than 0 widens the first seven build-up columns from 70/30 to
        ' 80/40 and sets G_B, h_G_C, G_C and h_G_D to 0. num_G_8 through num_G_11 then all equal
        ' num_G_7, and the span from num_G_A_x to num_G_7 grows from 370 to 440.
        If WelbeRa.Siji_No <> 0 Then
            h_G_x = 80
            G_x = 40
            h_G_y = 80
            G_y = 40
            h_G_A = 80
            G_A = 40
            h_G_B = 80
            G_B = 0
            h_G_C = 0
            G_C = 0
            h_G_D = 0
        End If
        ' Support methods 3 to 6 add 50 after num_G_11, and that only enters num_emp_w. It moves
        ' the right-hand images only when num_emp_w comes out larger than w_table_end.
        If WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Or WelbeRa.Siji_No = 6 Then
            h_Emp = 50
        End If
        ' kihon_h is 0, so the load table's first column starts at s_base_x, the same as the
        ' build-up table's.
        Dim kihon_h As Single = 0
        ' The load table header has three rows of 20, and each body row is 40 high because every
        ' load cell holds a single line.
        Dim h_N_S As Single = 20
        Dim h_N_L As Single = 20
        Dim h_N_D As Single = 40
        Dim num_w_N As Single = 5
        Dim num_d_N As Single = 5
        ' Load table column widths: "＃" 50, floor 50, glass width 50 and height 50. Each load
        ' group then has design 60, allowable 60, judgment 45 and a 50 spacer.
        Dim no_col_w As Single = 50
        Dim kai_col_w As Single = 50
        Dim G_w_col_w As Single = 50
        Dim G_h_col_w As Single = 50
        Dim sekkei_pos_w As Single = 60
        Dim kyoyoKajyu_pos_w As Single = 60
        Dim judge_pos_w As Single = 45
        Dim space_pos_w As Single = 50
        Dim sekkei_neg_general_w As Single = 60
        Dim kyoyoKajyu_neg_general_w As Single = 60
        Dim judge_neg_general_w As Single = 45
        Dim space_neg_general_w As Single = 50
        Dim sekkei_neg_sumi_w As Single = 60
        Dim kyoyoKajyu_neg_sumi_w As Single = 60
        Dim judge_neg_sumi_w As Single = 45
        Dim space_neg_sumi_w As Single = 50

        ' Support method 7 removes the 50-wide spacer after each judgment column, so each load
        ' group starts at the previous group's separator. For example, the general negative group
        ' starts at 375 instead of 425, and w_table_end becomes 705 instead of 855.
        If WelbeRa.Siji_No = 7 Then
            space_pos_w = 0
            space_neg_general_w = 0
            space_neg_sumi_w = 0
        End If

        ' Horizontal gap of 20 between a table's right edge and the image drawn after it.
        Dim h_NoteSpace As Single = 20
        ' These are the drawn sizes. DrawImage scales each picture-box image to them, whatever its
        ' own pixel size.
        Dim w_glass_img As Integer = 149
        Dim h_glass_img As Integer = 148
        Dim w_wall_img As Integer = 210
        Dim h_wall_img As Integer = 148
        Dim w_note_img As Integer = 180
        Dim h_note_img As Integer = 260
        ' Notes block layout: x indent 0 from s_base_x, start 20 below the load table, line pitch
        ' 20, and note text 70 to the right of its section label.
        Dim w_note_space As Single = 0
        Dim y_note_space As Single = 20
        Dim h_note_line As Single = 20
        Dim chara_w_note As Single = 70
        ' Row lines of the top block, each 20 apart: y01 = 20 up to y12 = 240. Rules and text rows
        ' are both keyed to them.
        Dim h_small_y01 As Single = y_base + 1 * h_small_1line
        Dim h_small_y02 As Single = y_base + 2 * h_small_1line
        Dim h_small_y03 As Single = y_base + 3 * h_small_1line
        Dim h_small_y04 As Single = y_base + 4 * h_small_1line
        Dim h_small_y05 As Single = y_base + 5 * h_small_1line
        Dim h_small_y06 As Single = y_base + 6 * h_small_1line
        Dim h_small_y07 As Single = y_base + 7 * h_small_1line
        Dim h_small_y08 As Single = y_base + 8 * h_small_1line
        Dim h_small_y09 As Single = y_base + 9 * h_small_1line
        Dim h_small_y10 As Single = y_base + 10 * h_small_1line
        Dim h_small_y11 As Single = y_base + 11 * h_small_1line
        Dim h_small_y12 As Single = y_base + 12 * h_small_1line
        ' Top block x positions: labels at 10, the first value column or sub-label column at 90,
        ' the second value column at 290, and row rules end at 630.
        Dim w_wall_posi As Single = s_base_x + name_panel_w
        Dim x_out_wall_end As Single = w_wall_posi + name_data_panel_w
        Dim windward_wall_end As Single = x_out_wall_end + short_wall_w

        ' 1段目 検討部位 ～ 建物の短辺長さb
        g.DrawString("板ガラスの耐風圧検討" + WelbeRa.Bldg_name, New Font(Font_type1, Basic_font_size), Brushes.Black, s_base_x, y_base + y_offset)
        ' Rows 1 to 3 have their labels in the first column. Rows 4 to 11 share the single 設計荷重
        ' label at y 65, because their rules begin at w_wall_posi and leave the first column open.
        g.DrawString("検討部位", New Font(Font_type1, Basic_font_size), Brushes.Black, s_base_x, h_small_y01 + y_offset)
        g.DrawString("支持方法", New Font(Font_type1, Basic_font_size), Brushes.Black, s_base_x, h_small_y02 + y_offset)
        g.DrawString("計算内容", New Font(Font_type1, Basic_font_size), Brushes.Black, s_base_x, h_small_y03 + y_offset)
        g.DrawString("設計荷重", New Font(Font_type1, Basic_font_size), Brushes.Black, s_base_x, h_small_y04 + y_offset)
        ' Sub-labels of the design-load rows go in the second column at x 90. Their values go in
        ' the third column at x 290.
        g.DrawString("建設予定地", New Font(Font_type1, Basic_font_size), Brushes.Black, w_wall_posi, h_small_y04 + y_offset)
        g.DrawString("基準風速", New Font(Font_type1, Basic_font_size), Brushes.Black, w_wall_posi, h_small_y05 + y_offset)
        g.DrawString("建物の型", New Font(Font_type1, Basic_font_size), Brushes.Black, w_wall_posi, h_small_y06 + y_offset)
        g.DrawString("建物の高さと軒の高さとの平均H", New Font(Font_type1, Basic_font_size), Brushes.Black, w_wall_posi, h_small_y07 + y_offset)
        g.DrawString("建物の短辺長さb", New Font(Font_type1, Basic_font_size), Brushes.Black, w_wall_posi, h_small_y08 + y_offset)
        g.DrawString("隅角部のコーナーからの幅a'", New Font(Font_type1, Basic_font_size), Brushes.Black, w_wall_posi, h_small_y09 + y_offset)
        g.DrawString("地表面粗度区分", New Font(Font_type1, Basic_font_size), Brushes.Black, w_wall_posi, h_small_y10 + y_offset)
        g.DrawString("再現期間", New Font(Font_type1, Basic_font_size), Brushes.Black, w_wall_posi, h_small_y11 + y_offset)
        ' データ表示部分
        Dim a_ As Single = 2 * WelbeRa.Hi
        If WelbeRa.Haba < a_ Then
            a_ = WelbeRa.Haba
        End If
        ' These three strings are formatted whatever the wind-load flag is, but they are drawn
        ' only on the site-derived branch.
        Dim a_buf As String = Format(a_ * 0.1, WelbeRa.Format1)
        Dim H_buf As String = Format(WelbeRa.Hi, WelbeRa.Format2)
        Dim short_Wall_buf As String = Format(WelbeRa.Haba, WelbeRa.Format2)
        ' Rows 1 to 3 show the name picked from each array by its selected index, at x 90 beside
        ' the labels. They are drawn under both wind-load modes.
        g.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(Font_type1, Basic_font_size), Brushes.Black, w_wall_posi, h_small_y01 + y_offset)
        g.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(Font_type1, Basic_font_size), Brushes.Black, w_wall_posi, h_small_y02 + y_offset)
        g.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(Font_type1, Basic_font_size), Brushes.Black, w_wall_posi, h_small_y03 + y_offset)
        ' With wind loads entered directly, none of the site-derived values apply, and every value
        ' row from site to return period shows "-". The ElseIf covers every case the If does not,
        ' because the flag is Boolean.
        If WelbeRa.Wind_load_set_Flag = False Then
            ' The site row shows the prefecture and city only when V0_set_Flag is set, and "-"
            ' otherwise. V0 is printed in both cases.
            If WelbeRa.V0_set_Flag = True Then
                g.DrawString(WelbeRa.disp_pref + " " + WelbeRa.disp_city, New Font(Font_type1, Basic_font_size), Brushes.Black, x_out_wall_end, h_small_y04 + y_offset)
            Else
                g.DrawString("-", New Font(Font_type1, Basic_font_size), Brushes.Black, x_out_wall_end, h_small_y04 + y_offset)
            End If
            ' The & joins V0 to its unit as text, without a format string, so the number appears
            ' exactly as its default string conversion gives it.
            g.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(Font_type1, Basic_font_size), Brushes.Black, x_out_wall_end, h_small_y05 + y_offset)
            ' Building type is looked up by Tmono_No. H, b and a' on the next rows use the strings
            ' formatted above, each followed by [m].
            g.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(Font_type1, Basic_font_size), Brushes.Black, x_out_wall_end, h_small_y06 + y_offset)
            g.DrawString(H_buf & "  [m]", New Font(Font_type1, Basic_font_size), Brushes.Black, x_out_wall_end, h_small_y07 + y_offset)
            g.DrawString(short_Wall_buf & "  [m]", New Font(Font_type1, Basic_font_size), Brushes.Black, x_out_wall_end, h_small_y08 + y_offset)
            g.DrawString(a_buf & "  [m]", New Font(Font_type1, Basic_font_size), Brushes.Black, x_out_wall_end, h_small_y09 + y_offset)
            ' Roughness category 1 is drawn at 8.5 points; every other category uses 10.
            If WelbeRa.Sodo_No = 1 Then
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(Font_type1, Basic_font_size_midium), Brushes.Black, x_out_wall_end, h_small_y10 + y_offset)
            Else
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(Font_type1, Basic_font_size), Brushes.Black, x_out_wall_end, h_small_y10 + y_offset)
            End If
            ' When RepPer_Flag is set, a named return period comes from Sai_Name by Sai_No.
            ' Otherwise the text in sai_dir is printed as it is.
            If WelbeRa.RepPer_Flag = True Then
                g.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(Font_type1, Basic_font_size), Brushes.Black, x_out_wall_end, h_small_y11 + y_offset)
            Else
                g.DrawString(WelbeRa.sai_dir, New Font(Font_type1, Basic_font_size), Brushes.Black, x_out_wall_end, h_small_y11 + y_offset)
            End If
        ElseIf WelbeRa.Wind_load_set_Flag = True Then
            g.DrawString("-", New Font(Font_type1, Basic_font_size), Brushes.Black, x_out_wall_end, h_small_y04 + y_offset)
            g.DrawString("-", New Font(Font_type1, Basic_font_size), Brushes.Black, x_out_wall_end, h_small_y05 + y_offset)
            g.DrawString("-", New Font(Font_type1, Basic_font_size), Brushes.Black, x_out_wall_end, h_small_y06 + y_offset)
            g.DrawString("-", New Font(Font_type1, Basic_font_size), Brushes.Black, x_out_wall_end, h_small_y07 + y_offset)
            g.DrawString("-", New Font(Font_type1, Basic_font_size), Brushes.Black, x_out_wall_end, h_small_y08 + y_offset)
            g.DrawString("-", New Font(Font_type1, Basic_font_size), Brushes.Black, x_out_wall_end, h_small_y09 + y_offset)
            g.DrawString("-", New Font(Font_type1, Basic_font_size), Brushes.Black, x_out_wall_end, h_small_y10 + y_offset)
            g.DrawString("-", New Font(Font_type1, Basic_font_size), Brushes.Black, x_out_wall_end, h_small_y11 + y_offset)
        End If

        ' Rules at y01, y04 and y12 use a 2-pixel pen and split the block into its title, the
        ' three selection rows, and the design-load rows. The other rules are 1 pixel.
        g.DrawLine(New Pen(Color.Black, 2), s_base_x, h_small_y01, windward_wall_end, h_small_y01)
        g.DrawLine(New Pen(Color.Black), s_base_x, h_small_y02, windward_wall_end, h_small_y02)
        g.DrawLine(New Pen(Color.Black), s_base_x, h_small_y03, windward_wall_end, h_small_y03)
        g.DrawLine(New Pen(Color.Black, 2), s_base_x, h_small_y04, windward_wall_end, h_small_y04)
        ' From y05 to y11 the rules start at w_wall_posi instead of s_base_x, so the first column
        ' stays one merged cell under the 設計荷重 label.
        g.DrawLine(New Pen(Color.Black), w_wall_posi, h_small_y05, windward_wall_end, h_small_y05)
        g.DrawLine(New Pen(Color.Black), w_wall_posi, h_small_y06, windward_wall_end, h_small_y06)
        g.DrawLine(New Pen(Color.Black), w_wall_posi, h_small_y07, windward_wall_end, h_small_y07)
        g.DrawLine(New Pen(Color.Black), w_wall_posi, h_small_y08, windward_wall_end, h_small_y08)
        g.DrawLine(New Pen(Color.Black), w_wall_posi, h_small_y09, windward_wall_end, h_small_y09)
        g.DrawLine(New Pen(Color.Black), w_wall_posi, h_small_y10, windward_wall_end, h_small_y10)
        g.DrawLine(New Pen(Color.Black), w_wall_posi, h_small_y11, windward_wall_end, h_small_y11)

        ' Closing thick rule at 240. It spans the full block width from 10 to 630.
        g.DrawLine(New Pen(Color.Black, 2), s_base_x, h_small_y12, windward_wall_end, h_small_y12)

        ' 2段目 表
        Dim h_N_S_y As Single = h_small_y12 + h_name_data
        ' Header row boundaries of the build-up table: S = 260, L = 280, D = 300, and E = 320,
        ' where the body begins.
        Dim h_N_L_y As Single = h_N_S_y + 1 * h_1word
        Dim h_N_D_y As Single = h_N_S_y + 2 * h_1word
        Dim h_N_E_y As Single = h_N_S_y + 3 * h_1word

        ' ref_y is 0, so the first column starts at s_base_x.
        Dim num_w_x As Single = s_base_x + ref_y
        Dim num_d_x As Single = num_w_x + K_G_w
        Dim num_h_x As Single = num_d_x + K_G_h
        Dim num_Grnd_h_x As Single
        ' With entered wind loads the ground-height column gets zero width. Every later column
        ' shifts 60 to the left, and that column's header and cells are skipped. Default x
        ' positions: # 10-60, floor 60-110, height above ground 110-170, width 170-220, height
        ' 220-270, area 270-320, build-up from 320.
        If WelbeRa.Wind_load_set_Flag = False Then
            num_Grnd_h_x = num_h_x + K_G_seki
        Else
            num_Grnd_h_x = num_h_x
        End If
        Dim num_G_w_x As Single = num_Grnd_h_x + comp_K_G_w
        Dim num_G_h_x As Single = num_G_w_x + comp_K_G_h
        Dim num_G_A_x As Single = num_G_h_x + comp_K_G_Menseki
        ' Build-up columns are chained: each boundary is the previous one plus a width. A zero
        ' width therefore makes two boundaries coincide, and cells between them are centered on
        ' one x. The default widths from num_G_A_x are 70, 30, 70, 30, 70, 30, 70, 30, 70, 30, 70.
        ' That gives num_G_7 = num_G_A_x + 370 and num_G_11 = num_G_A_x + 570.
        Dim num_G_1 As Single = num_G_A_x + h_G_x
        Dim num_G_2 As Single = num_G_1 + G_x
        Dim num_G_3 As Single = num_G_2 + h_G_y
        Dim num_G_4 As Single = num_G_3 + G_y
        Dim num_G_5 As Single = num_G_4 + h_G_A
        Dim num_G_6 As Single = num_G_5 + G_A
        Dim num_G_7 As Single = num_G_6 + h_G_B
        Dim num_G_8 As Single = num_G_7 + G_B
        Dim num_G_9 As Single = num_G_8 + h_G_C
        Dim num_G_10 As Single = num_G_9 + G_C
        Dim num_G_11 As Single = num_G_10 + h_G_D
        ' num_emp_w only competes with w_table_end for the x where the right-hand images start.
        ' With site-derived loads its default is 890 for support method 0, 810 for methods 3 to 6
        ' and 760 for any other method.
        Dim num_emp_w As Single = num_G_11 + h_Emp

        ' The "＃" column gets no border rules; every horizontal and vertical rule of this table
        ' starts at num_d_x or to its right.
        g.DrawString("＃", New Font(Font_type1, Basic_font_size), Brushes.Black, (num_w_x + num_d_x) / 2, (h_N_S_y + h_N_E_y) / 2, stringFormat1)
        If WelbeRa.Wind_load_set_Flag = False Then
            ' The floor heading also spans all three header rows. The ground-height heading next
            ' to it is split into one line per header row, at 270, 290 and 310.
            g.DrawString("階数", New Font(Font_type1, Basic_font_size), Brushes.Black, (num_d_x + num_h_x) / 2, (h_N_S_y + h_N_E_y) / 2, stringFormat1)
            g.DrawString("地盤面か", New Font(Font_type1, Basic_font_size), Brushes.Black, (num_h_x + num_Grnd_h_x) / 2, (h_N_S_y + h_N_L_y) / 2, stringFormat1)
            g.DrawString("らの高さ", New Font(Font_type1, Basic_font_size), Brushes.Black, (num_h_x + num_Grnd_h_x) / 2, (h_N_L_y + h_N_D_y) / 2, stringFormat1)
            g.DrawString("[m]", New Font(Font_type1, Basic_font_size), Brushes.Black, (num_h_x + num_Grnd_h_x) / 2, (h_N_D_y + h_N_E_y) / 2, stringFormat1)
        Else
            ' With entered wind loads only the layer heading is drawn here, because the
            ' ground-height column has no width.
            g.DrawString("層", New Font(Font_type1, Basic_font_size), Brushes.Black, (num_d_x + num_h_x) / 2, (h_N_S_y + h_N_E_y) / 2, stringFormat1)
        End If
        ' ガラス寸法 spans the width, height and area columns in the top header row. With site-derived
        ' loads its center is (170 + 320) / 2 = 245.
        g.DrawString("ガラス寸法", New Font(Font_type1, Basic_font_size), Brushes.Black, (num_Grnd_h_x + num_G_A_x) / 2, (h_N_S_y + h_N_L_y) / 2, stringFormat1)
        ' Subheadings go in the second header row and units in the third, each centered on its own
        ' 50-wide column.
        g.DrawString("幅", New Font(Font_type1, Basic_font_size), Brushes.Black, (num_Grnd_h_x + num_G_w_x) / 2, (h_N_L_y + h_N_D_y) / 2, stringFormat1)
        g.DrawString("高さ", New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_w_x + num_G_h_x) / 2, (h_N_L_y + h_N_D_y) / 2, stringFormat1)
        g.DrawString("面積", New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_h_x + num_G_A_x) / 2, (h_N_L_y + h_N_D_y) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(Font_type1, Basic_font_size), Brushes.Black, (num_Grnd_h_x + num_G_w_x) / 2, (h_N_D_y + h_N_E_y) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_w_x + num_G_h_x) / 2, (h_N_D_y + h_N_E_y) / 2, stringFormat1)
        ' The spaces in "[m  ]" leave room for the superscript "2", drawn next in the 7-point font
        ' 4 right and 3 up from the same center point.
        g.DrawString("[m  ]", New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_h_x + num_G_A_x) / 2, (h_N_D_y + h_N_E_y) / 2, stringFormat1)
        g.DrawString("2", New Font(Font_type1, font_size_num_sub), Brushes.Black, (num_G_h_x + num_G_A_x) / 2 + num_f_sub_posi_x, (h_N_D_y + h_N_E_y) / 2 + num_f_sub_posi_y, stringFormat1)
        ' The build-up heading spans num_G_A_x to num_G_7. Its last header row splits into outdoor
        ' (to num_G_3), the "-" divider (num_G_3 to num_G_4) and indoor (num_G_4 to num_G_7).
        g.DrawString("ガラス構成", New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_7) / 2, (h_N_S_y + h_N_L_y) / 2, stringFormat1)
        g.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_7) / 2, (h_N_L_y + h_N_D_y) / 2, stringFormat1)
        ' With the default widths, 室外側 centers at (320 + 490) / 2 = 405, the divider "-" at 505
        ' and 室内側 at (520 + 690) / 2 = 605.
        g.DrawString("室外側", New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_3) / 2, (h_N_D_y + h_N_E_y) / 2, stringFormat1)
        g.DrawString("-", New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_3 + num_G_4) / 2, (h_N_D_y + h_N_E_y) / 2, stringFormat1)
        g.DrawString("室内側", New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_4 + num_G_7) / 2, (h_N_D_y + h_N_E_y) / 2, stringFormat1)

        ' Only the grouped headings get inner rules: L under the glass-size group and D under the
        ' build-up group.
        g.DrawLine(New Pen(Color.Black), num_d_x, h_N_S_y, num_G_7, h_N_S_y)
        ' The rule at L runs only under the ガラス寸法 heading, from num_Grnd_h_x to num_G_A_x. The
        ' floor and ground-height headings keep their full height.
        g.DrawLine(New Pen(Color.Black), num_Grnd_h_x, h_N_L_y, num_G_A_x, h_N_L_y)
        ' The rule at D closes the two build-up heading lines. Only the outdoor, divider and
        ' indoor labels sit below it.
        g.DrawLine(New Pen(Color.Black), num_G_A_x, h_N_D_y, num_G_7, h_N_D_y)
        ' This rule closes the header at E = 320 and is the top edge of the first body row.
        g.DrawLine(New Pen(Color.Black), num_d_x, h_N_E_y, num_G_7, h_N_E_y)
        ' データ表示部分
        Dim y_space1 As Single
        ' The loop is 1-based and runs cj times, so every per-row display array is read at
        ' indices 1 to cj. If cj is below 1 the body never runs and y_space1 stays 0. The column
        ' rules then run from h_N_S_y up to 0, and the load table starts near the top of the
        ' image.
        For kai_ As Integer = 1 To cj
            ' 枠と列名
            g.DrawString(CStr(kai_), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_w_x + num_d_x) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G) / 2, stringFormat1)
            ' Both layouts print dispW_kaisuu here; only the header changes between floors and
            ' layers.
            g.DrawString(WelbeRa.dispW_kaisuu(kai_), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_d_x + num_h_x) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G) / 2, stringFormat1)
            If WelbeRa.Wind_load_set_Flag = False Then
                ' The ground-height cell is drawn only when its column exists. With entered loads,
                ' its array is not read at all.
                g.DrawString(WelbeRa.dispW_Grnd_GlsTop_h(kai_), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_h_x + num_Grnd_h_x) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G) / 2, stringFormat1)
            End If
            ' Size index 0 is the width, 1 the height and 2 the area, in the same order as the
            ' three columns they fill.
            g.DrawString(WelbeRa.dispW_K_G_size(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_Grnd_h_x + num_G_w_x) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_K_G_size(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_w_x + num_G_h_x) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_K_G_size(kai_, 2), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_h_x + num_G_A_x) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G) / 2, stringFormat1)
            ' ガラス1枚
            If WelbeRa.disp_Num_glass(kai_) = 0 Then ' ガラス枚数
                ' Each build-up cell stacks three text lines around the row center. Adding -2/3, 0
                ' and +2/3 of h_K_G inside the halved sum moves the text by -h_K_G/3, 0 and
                ' +h_K_G/3. Row 1 with the defaults spans 320 to 370, with its center at 345, so
                ' the lines sit at about 328.3, 345 and 361.7. Name parts 0 and 1 take the upper
                ' two lines and the nominal thickness takes the lowest.
                g.DrawString(WelbeRa.dispW_G_name2(kai_, 0, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_1) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                ' 0 / 3 × h_K_G is zero, so this middle line sits exactly on the row center.
                g.DrawString(WelbeRa.dispW_G_name2(kai_, 0, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_1) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_1) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
            End If
            ' ガラス2枚
            If WelbeRa.disp_Num_glass(kai_) = 1 Then ' ガラス枚数
                ' A gap code of "A" or "L" puts the gap on the divider column num_G_3..num_G_4,
                ' under the "-" heading between the outdoor and indoor headings. The second pane
                ' then lands in the first indoor column, num_G_4..num_G_5. Any other code keeps
                ' the first pane, the gap and the second pane in adjacent columns from num_G_A_x
                ' to num_G_3, all on the outdoor side.
                If WelbeRa.dispW_G_G_gap(kai_, 0) = "A" Or WelbeRa.dispW_G_G_gap(kai_, 0) = "L" Then
                    ' Default x centers in this case: first pane 355, gap 505 on the divider,
                    ' second pane 555 in the first indoor column.
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 0, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_1) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 0, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_1) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_1) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                    ' Gap cells use only the upper and lower of the three lines: the gap code
                    ' above and its length below.
                    g.DrawString(WelbeRa.dispW_G_G_gap(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_3 + num_G_4) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_3 + num_G_4) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 1, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_4 + num_G_5) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 1, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_4 + num_G_5) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_4 + num_G_5) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                Else
                    ' Default x centers here: first pane 355, gap 405, second pane 455. Everything
                    ' from num_G_4 to the right stays empty.
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 0, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_1) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 0, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_1) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_1) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_1 + num_G_2) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_1 + num_G_2) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 1, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_2 + num_G_3) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 1, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_2 + num_G_3) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_2 + num_G_3) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                End If
            End If
            ' ガラス3枚
            If WelbeRa.disp_Num_glass(kai_) = 2 Then ' ガラス枚数
                ' With three panes only "A" is tested, so "L" takes the Else path here, unlike the
                ' two-pane case.
                If WelbeRa.dispW_G_G_gap(kai_, 0) = "A" Then
                    ' Default x centers: first pane 355, first gap 505 on the divider, and second
                    ' pane 555. The second gap's code then decides where the third pane goes.
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 0, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_1) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 0, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_1) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_1) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_3 + num_G_4) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_3 + num_G_4) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 1, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_4 + num_G_5) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 1, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_4 + num_G_5) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_4 + num_G_5) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                    ' After a first "A" on the divider, a second "A" starts at num_G_7: the gap
                    ' goes in num_G_7..num_G_8 and the third pane in num_G_8..num_G_9, right of
                    ' the indoor heading span. Any other code keeps the second gap and the third
                    ' pane in num_G_5..num_G_7.
                    If WelbeRa.dispW_G_G_gap(kai_, 1) = "A" Then
                        ' With default widths, this gap centers at (690 + 720) / 2 = 705 and the
                        ' third pane at 755, past the right border at 690. With any support method
                        ' other than 0, num_G_7, num_G_8 and num_G_9 are all 760, so both are
                        ' centered at 760, on the border itself.
                        g.DrawString(WelbeRa.dispW_G_G_gap(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_7 + num_G_8) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gapL(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_7 + num_G_8) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 2, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_8 + num_G_9) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 2, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_8 + num_G_9) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 2), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_8 + num_G_9) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                    Else
                        ' Default centers: second gap 605 and third pane 655, the last two columns
                        ' before num_G_7.
                        g.DrawString(WelbeRa.dispW_G_G_gap(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_5 + num_G_6) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gapL(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_5 + num_G_6) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 2, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_6 + num_G_7) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 2, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_6 + num_G_7) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 2), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_6 + num_G_7) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                    End If
                Else
                    ' When the first gap is not "A", the first two panes stay on the outdoor side.
                    ' The second gap goes on the divider whatever its code, and the third pane
                    ' opens the indoor side at num_G_4.
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 0, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_1) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 0, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_1) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_1) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_1 + num_G_2) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_1 + num_G_2) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 1, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_2 + num_G_3) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 1, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_2 + num_G_3) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_2 + num_G_3) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_3 + num_G_4) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_3 + num_G_4) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 2, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_4 + num_G_5) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 2, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_4 + num_G_5) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 2), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_4 + num_G_5) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                End If
            End If
            ' ガラス4枚
            If WelbeRa.disp_Num_glass(kai_) = 3 Then ' ガラス枚数
                ' Four panes run in sequence from num_G_A_x to num_G_7 whatever the gap letters:
                ' num_G_8 to num_G_11 fall on num_G_7 here, so nothing is placed past it.
                If WelbeRa.dispW_G_G_gap(kai_, 0) = "A" Then
                    ' Default x centers for four panes: panes at 355, 455, 555 and 655, and gaps
                    ' at 405, 505 and 605. With support methods other than 0 the wider columns
                    ' give panes at 360, 480, 600 and 720 and gaps at 420, 540 and 660.
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 0, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_1) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 0, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_1) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_1) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_1 + num_G_2) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_1 + num_G_2) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                    ' Both sides of this test, and both sides of the later test on gap 2, set the
                    ' same x for every cell. A change to the four-pane layout therefore has to be
                    ' repeated in all four blocks.
                    If WelbeRa.dispW_G_G_gap(kai_, 1) = "A" Then
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 1, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_2 + num_G_3) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 1, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_2 + num_G_3) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_2 + num_G_3) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gap(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_3 + num_G_4) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gapL(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_3 + num_G_4) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 2, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_4 + num_G_5) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 2, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_4 + num_G_5) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 2), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_4 + num_G_5) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gap(kai_, 2), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_5 + num_G_6) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gapL(kai_, 2), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_5 + num_G_6) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 3, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_6 + num_G_7) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 3, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_6 + num_G_7) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 3), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_6 + num_G_7) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                    Else
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 1, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_2 + num_G_3) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 1, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_2 + num_G_3) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_2 + num_G_3) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gap(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_3 + num_G_4) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gapL(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_3 + num_G_4) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 2, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_4 + num_G_5) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 2, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_4 + num_G_5) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 2), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_4 + num_G_5) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gap(kai_, 2), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_5 + num_G_6) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gapL(kai_, 2), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_5 + num_G_6) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 3, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_6 + num_G_7) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 3, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_6 + num_G_7) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 3), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_6 + num_G_7) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                    End If
                Else
                    ' When the first gap is not "A", the first two panes stay on the outdoor side
                    ' and the second gap always takes the divider.
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 0, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_1) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 0, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_1) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_A_x + num_G_1) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_1 + num_G_2) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_1 + num_G_2) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 1, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_2 + num_G_3) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(kai_, 1, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_2 + num_G_3) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_2 + num_G_3) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_3 + num_G_4) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_3 + num_G_4) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                    ' Either side of this test draws pane 2 at num_G_4 to num_G_5, gap 2 at
                    ' num_G_5 to num_G_6 and pane 3 at num_G_6 to num_G_7.
                    If WelbeRa.dispW_G_G_gap(kai_, 2) = "A" Then
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 2, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_4 + num_G_5) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 2, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_4 + num_G_5) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 2), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_4 + num_G_5) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gap(kai_, 2), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_5 + num_G_6) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gapL(kai_, 2), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_5 + num_G_6) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 3, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_6 + num_G_7) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 3, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_6 + num_G_7) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 3), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_6 + num_G_7) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                    Else
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 2, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_4 + num_G_5) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 2, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_4 + num_G_5) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 2), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_4 + num_G_5) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gap(kai_, 2), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_5 + num_G_6) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gapL(kai_, 2), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_5 + num_G_6) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 3, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_6 + num_G_7) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 2 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(kai_, 3, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_6 + num_G_7) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G - 0 / 3 * h_K_G) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(kai_, 3), New Font(Font_type1, Basic_font_size), Brushes.Black, (num_G_6 + num_G_7) / 2, (h_N_E_y + (kai_ - 1) * h_K_G + h_N_E_y + kai_ * h_K_G + 2 / 3 * h_K_G) / 2, stringFormat1)
                    End If
                End If
            End If
            ' After the loop y_space1 is the bottom of the last row, h_N_E_y + cj × h_K_G. For
            ' three rows that is 320 + 3 × 50 = 470. The vertical rules and the load table
            ' position depend on it.
            g.DrawLine(New Pen(Color.Black), num_d_x, h_N_E_y + kai_ * h_K_G, num_G_7, h_N_E_y + kai_ * h_K_G)
            y_space1 = h_N_E_y + kai_ * h_K_G
        Next

        ' Each vertical rule starts at the header row where its column begins and ends at
        ' y_space1, so group headings stay unsplit. Inside the build-up area only num_G_3 and
        ' num_G_4 get rules, and panes share one undivided cell region.
        g.DrawLine(New Pen(Color.Black), num_d_x, h_N_S_y, num_d_x, y_space1)
        ' With entered wind loads num_Grnd_h_x equals num_h_x, so this rule and the next fall on
        ' the same x.
        g.DrawLine(New Pen(Color.Black), num_h_x, h_N_S_y, num_h_x, y_space1)
        g.DrawLine(New Pen(Color.Black), num_Grnd_h_x, h_N_S_y, num_Grnd_h_x, y_space1)
        ' The width and height column rules start at h_N_L_y, below the ガラス寸法 heading that spans
        ' them.
        g.DrawLine(New Pen(Color.Black), num_G_w_x, h_N_L_y, num_G_w_x, y_space1)
        g.DrawLine(New Pen(Color.Black), num_G_h_x, h_N_L_y, num_G_h_x, y_space1)
        ' num_G_A_x starts at h_N_S_y, so it separates the glass-size group from the build-up
        ' group across the full header height.
        g.DrawLine(New Pen(Color.Black), num_G_A_x, h_N_S_y, num_G_A_x, y_space1)
        ' Together with the rule at num_G_4, this marks the 30-wide divider column. It begins at
        ' h_N_D_y, below the two full-width build-up heading lines.
        g.DrawLine(New Pen(Color.Black), num_G_3, h_N_D_y, num_G_3, y_space1)
        g.DrawLine(New Pen(Color.Black), num_G_4, h_N_D_y, num_G_4, y_space1)
        ' Right border of the build-up table. A three-pane row that takes the second-"A" path
        ' draws text beyond it.
        g.DrawLine(New Pen(Color.Black), num_G_7, h_N_S_y, num_G_7, y_space1)


        ' 3段目 ヘッダー
        Dim h_S_y As Single = y_space1 + h_N_S
        Dim h_L_y As Single = h_S_y + 1 * h_N_L
        Dim h_D_y As Single = h_S_y + 2 * h_N_L
        Dim h_E_y As Single = h_S_y + 3 * h_N_L
        ' Default load-table x positions: # 10, floor 60, width 110, height 160, positive
        ' 210/270/330 to 375, general negative 425/485/545 to 590, corner negative 640/700/760 to
        ' 805, end 855.
        Dim w_no_x As Single = s_base_x + kihon_h
        ' Each boundary is the previous one plus a width. Zero widths, whether set above for
        ' support method 7 or below for entered loads, make neighbouring boundaries coincide.
        Dim w_kai_x As Single = w_no_x + no_col_w
        Dim w_G_w_x As Single = w_kai_x + kai_col_w
        Dim w_G_h_x As Single = w_G_w_x + G_w_col_w
        Dim w_sekkei_pos As Single = w_G_h_x + G_h_col_w
        Dim w_kyoyoKajyu_pos As Single = w_sekkei_pos + sekkei_pos_w
        Dim w_AvailJudge_pos As Single = w_kyoyoKajyu_pos + kyoyoKajyu_pos_w
        Dim w_sepaLine_pos As Single = w_AvailJudge_pos + judge_pos_w
        Dim w_sekkei_neg_general As Single = w_sepaLine_pos + space_pos_w
        Dim w_kyoyoKajyu_neg_general As Single = w_sekkei_neg_general + sekkei_neg_general_w
        Dim w_AvailJudge_neg_general As Single = w_kyoyoKajyu_neg_general + kyoyoKajyu_neg_general_w
        Dim w_sepaLine_neg_general As Single = w_AvailJudge_neg_general + judge_neg_general_w
        Dim w_sekkei_neg_sumi As Single = w_sepaLine_neg_general + space_neg_general_w
        Dim w_kyoyoKajyu_neg_sumi As Single = w_sekkei_neg_sumi + sekkei_neg_sumi_w
        Dim w_AvailJudge_neg_sumi As Single = w_kyoyoKajyu_neg_sumi + kyoyoKajyu_neg_sumi_w
        Dim w_sepaLine_neg_sumi As Single = w_AvailJudge_neg_sumi + judge_neg_sumi_w
        ' w_table_end is the load table's right edge. It also takes part in choosing where the
        ' right-hand images go.
        Dim w_table_end As Single = w_sepaLine_neg_sumi + space_neg_sumi_w

        ' With entered wind loads the corner-negative group collapses. The general-negative group
        ' starts right at the positive separator with no spacer. All corner positions and
        ' w_table_end equal w_sepaLine_neg_general, so the corner column rules below are drawn on
        ' one x. Example: positive ends at 375, negative spans 375 to 540 and the table ends at
        ' 540.
        If WelbeRa.Wind_load_set_Flag = True Then
            w_sekkei_neg_general = w_sepaLine_pos
            w_kyoyoKajyu_neg_general = w_sekkei_neg_general + sekkei_neg_general_w
            w_AvailJudge_neg_general = w_kyoyoKajyu_neg_general + kyoyoKajyu_neg_general_w
            w_sepaLine_neg_general = w_AvailJudge_neg_general + judge_neg_general_w
            w_sekkei_neg_sumi = w_sepaLine_neg_general
            w_kyoyoKajyu_neg_sumi = w_sekkei_neg_sumi
            w_AvailJudge_neg_sumi = w_kyoyoKajyu_neg_sumi
            w_sepaLine_neg_sumi = w_AvailJudge_neg_sumi
            w_table_end = w_sepaLine_neg_sumi
        End If

        ' As in the build-up table, "＃" is centered over all header rows, at x (10 + 60) / 2 = 35.
        g.DrawString("＃", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_no_x + w_kai_x) / 2, (h_S_y + h_E_y) / 2, stringFormat1)
        If WelbeRa.Wind_load_set_Flag = False Then
            g.DrawString("階数", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_kai_x + w_G_w_x) / 2, (h_S_y + h_E_y) / 2, stringFormat1)
        Else
            g.DrawString("層", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_kai_x + w_G_w_x) / 2, (h_S_y + h_E_y) / 2, stringFormat1)
        End If

        ' ガラス寸法 here spans only the width and height columns, 110 to 210, centered at 160. This
        ' table has no area column.
        g.DrawString("ガラス寸法", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_G_w_x + w_sekkei_pos) / 2, (h_S_y + h_L_y) / 2, stringFormat1)
        g.DrawString("幅", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_G_w_x + w_G_h_x) / 2, (h_L_y + h_D_y) / 2, stringFormat1)
        g.DrawString("高さ", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_G_h_x + w_sekkei_pos) / 2, (h_L_y + h_D_y) / 2, stringFormat1)

        g.DrawString("[mm]", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_G_w_x + w_G_h_x) / 2, (h_D_y + h_E_y) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_G_h_x + w_sekkei_pos) / 2, (h_D_y + h_E_y) / 2, stringFormat1)

        ' The header set follows the flag. Site-derived loads get three groups: positive, general
        ' negative and corner negative. Entered loads get two: positive and plain negative. In the
        ' three-group layout "正圧" is centered from w_sekkei_pos to w_sekkei_neg_general, which
        ' includes the spacer.
        If WelbeRa.Wind_load_set_Flag = False Then
            g.DrawString("正圧", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_sekkei_pos + w_sekkei_neg_general) / 2, (h_S_y + h_L_y) / 2, stringFormat1)
            ' Subheadings sit in the second header row and units in the third. The judgment column
            ' gets a subheading but no unit.
            g.DrawString("設計荷重", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_sekkei_pos + w_kyoyoKajyu_pos) / 2, (h_L_y + h_D_y) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_kyoyoKajyu_pos + w_AvailJudge_pos) / 2, (h_L_y + h_D_y) / 2, stringFormat1)
            g.DrawString("判定", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_AvailJudge_pos + w_sepaLine_pos) / 2, (h_L_y + h_D_y) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_sekkei_pos + w_kyoyoKajyu_pos) / 2, (h_D_y + h_E_y) / 2, stringFormat1)
            ' "[N/m  ]" is wider than "[m  ]", so its superscript is pushed 3 × num_f_sub_posi_x =
            ' 12 to the right instead of 4.
            g.DrawString("2", New Font(Font_type1, font_size_num_sub), Brushes.Black, (w_sekkei_pos + w_kyoyoKajyu_pos) / 2 + 3 * num_f_sub_posi_x, (h_D_y + h_E_y) / 2 + num_f_sub_posi_y, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_kyoyoKajyu_pos + w_AvailJudge_pos) / 2, (h_D_y + h_E_y) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_type1, font_size_num_sub), Brushes.Black, (w_kyoyoKajyu_pos + w_AvailJudge_pos) / 2 + 3 * num_f_sub_posi_x, (h_D_y + h_E_y) / 2 + num_f_sub_posi_y, stringFormat1)

            ' In the three-group layout this heading is centered from w_sekkei_neg_general to
            ' w_sekkei_neg_sumi, 425 to 640, which includes its spacer. Its center is 532.5.
            g.DrawString("負圧（一般部）", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_sekkei_neg_general + w_sekkei_neg_sumi) / 2, (h_S_y + h_L_y) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_sekkei_neg_general + w_kyoyoKajyu_neg_general) / 2, (h_L_y + h_D_y) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_kyoyoKajyu_neg_general + w_AvailJudge_neg_general) / 2, (h_L_y + h_D_y) / 2, stringFormat1)
            g.DrawString("判定", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_AvailJudge_neg_general + w_sepaLine_neg_general) / 2, (h_L_y + h_D_y) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_sekkei_neg_general + w_kyoyoKajyu_neg_general) / 2, (h_D_y + h_E_y) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_type1, font_size_num_sub), Brushes.Black, (w_sekkei_neg_general + w_kyoyoKajyu_neg_general) / 2 + 3 * num_f_sub_posi_x, (h_D_y + h_E_y) / 2 + num_f_sub_posi_y, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_kyoyoKajyu_neg_general + w_AvailJudge_neg_general) / 2, (h_D_y + h_E_y) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_type1, font_size_num_sub), Brushes.Black, (w_kyoyoKajyu_neg_general + w_AvailJudge_neg_general) / 2 + 3 * num_f_sub_posi_x, (h_D_y + h_E_y) / 2 + num_f_sub_posi_y, stringFormat1)

            ' The corner heading spans w_sekkei_neg_sumi to w_table_end, 640 to 855, so it
            ' includes the last spacer. Its center is 747.5.
            g.DrawString("負圧（隅角部）", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_sekkei_neg_sumi + w_table_end) / 2, (h_S_y + h_L_y) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_sekkei_neg_sumi + w_kyoyoKajyu_neg_sumi) / 2, (h_L_y + h_D_y) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_kyoyoKajyu_neg_sumi + w_AvailJudge_neg_sumi) / 2, (h_L_y + h_D_y) / 2, stringFormat1)
            g.DrawString("判定", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_AvailJudge_neg_sumi + w_sepaLine_neg_sumi) / 2, (h_L_y + h_D_y) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_sekkei_neg_sumi + w_kyoyoKajyu_neg_sumi) / 2, (h_D_y + h_E_y) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_type1, font_size_num_sub), Brushes.Black, (w_sekkei_neg_sumi + w_kyoyoKajyu_neg_sumi) / 2 + 3 * num_f_sub_posi_x, (h_D_y + h_E_y) / 2 + num_f_sub_posi_y, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_kyoyoKajyu_neg_sumi + w_AvailJudge_neg_sumi) / 2, (h_D_y + h_E_y) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_type1, font_size_num_sub), Brushes.Black, (w_kyoyoKajyu_neg_sumi + w_AvailJudge_neg_sumi) / 2 + 3 * num_f_sub_posi_x, (h_D_y + h_E_y) / 2 + num_f_sub_posi_y, stringFormat1)
        Else
            ' In the two-group layout each heading spans only its own three columns. 正圧 runs from
            ' 210 to 375, centered at 292.5, and 負圧 from 375 to 540, centered at 457.5.
            g.DrawString("正圧", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_sekkei_pos + w_sepaLine_pos) / 2, (h_S_y + h_L_y) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_sekkei_pos + w_kyoyoKajyu_pos) / 2, (h_L_y + h_D_y) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_kyoyoKajyu_pos + w_AvailJudge_pos) / 2, (h_L_y + h_D_y) / 2, stringFormat1)
            g.DrawString("判定", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_AvailJudge_pos + w_sepaLine_pos) / 2, (h_L_y + h_D_y) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_sekkei_pos + w_kyoyoKajyu_pos) / 2, (h_D_y + h_E_y) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_type1, font_size_num_sub), Brushes.Black, (w_sekkei_pos + w_kyoyoKajyu_pos) / 2 + 3 * num_f_sub_posi_x, (h_D_y + h_E_y) / 2 + num_f_sub_posi_y, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_kyoyoKajyu_pos + w_AvailJudge_pos) / 2, (h_D_y + h_E_y) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_type1, font_size_num_sub), Brushes.Black, (w_kyoyoKajyu_pos + w_AvailJudge_pos) / 2 + 3 * num_f_sub_posi_x, (h_D_y + h_E_y) / 2 + num_f_sub_posi_y, stringFormat1)
            g.DrawString("負圧", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_sekkei_neg_general + w_sepaLine_neg_general) / 2, (h_S_y + h_L_y) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_sekkei_neg_general + w_kyoyoKajyu_neg_general) / 2, (h_L_y + h_D_y) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_kyoyoKajyu_neg_general + w_AvailJudge_neg_general) / 2, (h_L_y + h_D_y) / 2, stringFormat1)
            g.DrawString("判定", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_AvailJudge_neg_general + w_sepaLine_neg_general) / 2, (h_L_y + h_D_y) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_sekkei_neg_general + w_kyoyoKajyu_neg_general) / 2, (h_D_y + h_E_y) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_type1, font_size_num_sub), Brushes.Black, (w_sekkei_neg_general + w_kyoyoKajyu_neg_general) / 2 + 3 * num_f_sub_posi_x, (h_D_y + h_E_y) / 2 + num_f_sub_posi_y, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_type1, Basic_font_size), Brushes.Black, (w_kyoyoKajyu_neg_general + w_AvailJudge_neg_general) / 2, (h_D_y + h_E_y) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_type1, font_size_num_sub), Brushes.Black, (w_kyoyoKajyu_neg_general + w_AvailJudge_neg_general) / 2 + 3 * num_f_sub_posi_x, (h_D_y + h_E_y) / 2 + num_f_sub_posi_y, stringFormat1)
        End If

        ' The top rule starts at w_kai_x, so "＃" is left unframed here as well.
        g.DrawLine(New Pen(Color.Black), w_kai_x, h_S_y, w_table_end, h_S_y)
        ' This rule starts at w_G_w_x because the floor column spans all header rows. No rule is
        ' drawn at h_D_y, so each subheading and the unit below it share one cell.
        g.DrawLine(New Pen(Color.Black), w_G_w_x, h_L_y, w_table_end, h_L_y)
        g.DrawLine(New Pen(Color.Black), w_kai_x, h_E_y, w_table_end, h_E_y)

        Dim y_space2 As Single
        For kai_ As Integer = 1 To cj
            ' A load row's center is h_E_y + (kai_ - 0.5) × h_N_D. With three build-up rows, row 1
            ' is centered at 550 + 20 = 570.
            g.DrawString(CStr(kai_), New Font(Font_type1, Basic_font_size), Brushes.Black, (w_no_x + w_kai_x) / 2, (h_E_y + (kai_ - 1) * h_N_D + h_E_y + kai_ * h_N_D) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_kaisuu(kai_), New Font(Font_type1, Basic_font_size), Brushes.Black, (w_kai_x + w_G_w_x) / 2, (h_E_y + (kai_ - 1) * h_N_D + h_E_y + kai_ * h_N_D) / 2, stringFormat1)
            ' Width and height come from the same dispW_K_G_size entries the build-up table shows.
            ' The area, index 2, is not repeated in this table.
            g.DrawString(WelbeRa.dispW_K_G_size(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (w_G_w_x + w_G_h_x) / 2, (h_E_y + (kai_ - 1) * h_N_D + h_E_y + kai_ * h_N_D) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_K_G_size(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (w_G_h_x + w_sekkei_pos) / 2, (h_E_y + (kai_ - 1) * h_N_D + h_E_y + kai_ * h_N_D) / 2, stringFormat1)

            ' The second index of the load arrays is 0 for positive, 1 for general negative and 2
            ' for corner negative. Index 2 is drawn only for site-derived loads.
            g.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (w_sekkei_pos + w_kyoyoKajyu_pos) / 2, (h_E_y + (kai_ - 1) * h_N_D + h_E_y + kai_ * h_N_D) / 2, stringFormat1)
            ' Values are drawn as WelbeRa holds them. No comparison or arithmetic happens here,
            ' and the judgment text comes straight from dispW_AvailJudge_wall.
            g.DrawString(WelbeRa.dispW_KyoyoKajyu_wall(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (w_kyoyoKajyu_pos + w_AvailJudge_pos) / 2, (h_E_y + (kai_ - 1) * h_N_D + h_E_y + kai_ * h_N_D) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_AvailJudge_wall(kai_, 0), New Font(Font_type1, Basic_font_size), Brushes.Black, (w_AvailJudge_pos + w_sepaLine_pos) / 2, (h_E_y + (kai_ - 1) * h_N_D + h_E_y + kai_ * h_N_D) / 2, stringFormat1)
            ' With entered loads these index 1 cells fall in the plain negative group, 375 to 540.
            g.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (w_sekkei_neg_general + w_kyoyoKajyu_neg_general) / 2, (h_E_y + (kai_ - 1) * h_N_D + h_E_y + kai_ * h_N_D) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_KyoyoKajyu_wall(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (w_kyoyoKajyu_neg_general + w_AvailJudge_neg_general) / 2, (h_E_y + (kai_ - 1) * h_N_D + h_E_y + kai_ * h_N_D) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_AvailJudge_wall(kai_, 1), New Font(Font_type1, Basic_font_size), Brushes.Black, (w_AvailJudge_neg_general + w_sepaLine_neg_general) / 2, (h_E_y + (kai_ - 1) * h_N_D + h_E_y + kai_ * h_N_D) / 2, stringFormat1)
            If WelbeRa.Wind_load_set_Flag = False Then
                g.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(kai_, 2), New Font(Font_type1, Basic_font_size), Brushes.Black, (w_sekkei_neg_sumi + w_kyoyoKajyu_neg_sumi) / 2, (h_E_y + (kai_ - 1) * h_N_D + h_E_y + kai_ * h_N_D) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_KyoyoKajyu_wall(kai_, 2), New Font(Font_type1, Basic_font_size), Brushes.Black, (w_kyoyoKajyu_neg_sumi + w_AvailJudge_neg_sumi) / 2, (h_E_y + (kai_ - 1) * h_N_D + h_E_y + kai_ * h_N_D) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_AvailJudge_wall(kai_, 2), New Font(Font_type1, Basic_font_size), Brushes.Black, (w_AvailJudge_neg_sumi + w_sepaLine_neg_sumi) / 2, (h_E_y + (kai_ - 1) * h_N_D + h_E_y + kai_ * h_N_D) / 2, stringFormat1)
            End If
            ' Each row's bottom rule spans from w_kai_x to w_table_end, so its length follows the
            ' layout the flag chose.
            g.DrawLine(New Pen(Color.Black), w_kai_x, h_E_y + kai_ * h_N_D, w_table_end, h_E_y + kai_ * h_N_D)
            ' After the loop y_space2 is h_E_y + cj × h_N_D, for example 550 + 120 = 670 with
            ' three rows. The notes are placed from it. It stays 0 when cj is below 1.
            y_space2 = h_E_y + kai_ * h_N_D
        Next

        ' Group boundaries and outer columns start at h_S_y. Columns inside a heading's span start
        ' at h_L_y, so the heading above them stays unsplit.
        g.DrawLine(New Pen(Color.Black), w_kai_x, h_S_y, w_kai_x, y_space2)
        g.DrawLine(New Pen(Color.Black), w_G_w_x, h_S_y, w_G_w_x, y_space2)
        g.DrawLine(New Pen(Color.Black), w_G_h_x, h_L_y, w_G_h_x, y_space2)
        g.DrawLine(New Pen(Color.Black), w_sekkei_pos, h_S_y, w_sekkei_pos, y_space2)
        g.DrawLine(New Pen(Color.Black), w_kyoyoKajyu_pos, h_L_y, w_kyoyoKajyu_pos, y_space2)
        g.DrawLine(New Pen(Color.Black), w_AvailJudge_pos, h_L_y, w_AvailJudge_pos, y_space2)
        ' Each separator after a judgment column starts at h_L_y. This leaves the 50-wide spacer
        ' open under its group heading. With support method 7 the spacer is 0, and this rule falls
        ' on the next group's start.
        g.DrawLine(New Pen(Color.Black), w_sepaLine_pos, h_L_y, w_sepaLine_pos, y_space2)
        g.DrawLine(New Pen(Color.Black), w_sekkei_neg_general, h_S_y, w_sekkei_neg_general, y_space2)
        g.DrawLine(New Pen(Color.Black), w_kyoyoKajyu_neg_general, h_L_y, w_kyoyoKajyu_neg_general, y_space2)
        g.DrawLine(New Pen(Color.Black), w_AvailJudge_neg_general, h_L_y, w_AvailJudge_neg_general, y_space2)
        g.DrawLine(New Pen(Color.Black), w_sepaLine_neg_general, h_L_y, w_sepaLine_neg_general, y_space2)
        ' With entered loads all five x values from here to w_table_end equal
        ' w_sepaLine_neg_general, 540, so these rules are drawn on top of the negative group's
        ' border.
        g.DrawLine(New Pen(Color.Black), w_sekkei_neg_sumi, h_S_y, w_sekkei_neg_sumi, y_space2)
        g.DrawLine(New Pen(Color.Black), w_kyoyoKajyu_neg_sumi, h_L_y, w_kyoyoKajyu_neg_sumi, y_space2)
        g.DrawLine(New Pen(Color.Black), w_AvailJudge_neg_sumi, h_L_y, w_AvailJudge_neg_sumi, y_space2)
        g.DrawLine(New Pen(Color.Black), w_sepaLine_neg_sumi, h_L_y, w_sepaLine_neg_sumi, y_space2)
        g.DrawLine(New Pen(Color.Black), w_table_end, h_S_y, w_table_end, y_space2)

        ' 表 外枠
        Dim PicBox_h_buf As Single = num_emp_w ' 画像の表と他の要素の大きいほうをとる
        ' The images start after whichever is wider, the build-up area or the load table. With
        ' site-derived loads: support 0 gives max(890, 855) = 890, support 7 gives max(760, 705) =
        ' 760, and support 3 gives max(810, 855) = 855.
        If PicBox_h_buf < w_table_end Then
            PicBox_h_buf = w_table_end
        End If

        ' 建物図
        If WelbeRa.Siji_No = 0 Then
            ' Only support method 0 draws this image. It goes to the right of the build-up table
            ' at num_G_7 + 20, which is 710 by default, top-aligned with the first top-block rule
            ' at 20.
            Dim TLGImg2 As Image = Result_image.TLGPictureBox.Image
            g.DrawImage(TLGImg2, num_G_7 + h_NoteSpace, h_small_y01, w_glass_img, h_glass_img)
        End If

        ' Images are read from the Result_image picture boxes at draw time. DrawImage throws
        ' ArgumentNullException if a box holds no image.
        Dim wallImg As Image = Result_image.WallPictureBox.Image
        ' The wall image sits at PicBox_h_buf + 20, for example 910 with support method 0 and
        ' site-derived loads. Its top is aligned at y 20.
        g.DrawImage(wallImg, PicBox_h_buf + h_NoteSpace, h_small_y01, w_wall_img, h_wall_img)
        Dim AbbrImg As Image = Result_image.GlassAbbrWPictureBox.Image
        ' The abbreviation image starts at h_N_S_y (260), under the wall image, which spans 20 to
        ' 168.
        g.DrawImage(AbbrImg, PicBox_h_buf + h_NoteSpace, h_N_S_y, w_note_img, h_note_img)

        ' Note
        Dim y_note As Single = y_note_space + y_space2
        Dim x_note As Single = s_base_x + w_note_space
        Dim i_note As Integer = 0
        ' Section labels go at x_note = 10, and note text at x_note + 70 = 80. Both use the
        ' 8-point font.
        g.DrawString("計算方法", New Font(Font_type1, Basic_font_size_small), Brushes.Black, x_note, y_note + i_note * h_note_line)
        ' Only Notes entries 2, 6, 9, 10, 14, 18 and 19 are drawn, in that order, one per line.
        g.DrawString(WelbeRa.Notes(2), New Font(Font_type1, Basic_font_size_small), Brushes.Black, x_note + chara_w_note, y_note + i_note * h_note_line)

        ' i_note must be advanced after every printed line, because the final height is taken from
        ' it.
        i_note = i_note + 1
        ' Continuation lines get no section label. They belong to the label above them.
        g.DrawString(WelbeRa.Notes(6), New Font(Font_type1, Basic_font_size_small), Brushes.Black, x_note + chara_w_note, y_note + i_note * h_note_line)
        i_note = i_note + 1
        g.DrawString(WelbeRa.Notes(9), New Font(Font_type1, Basic_font_size_small), Brushes.Black, x_note + chara_w_note, y_note + i_note * h_note_line)
        i_note = i_note + 1
        g.DrawString(WelbeRa.Notes(10), New Font(Font_type1, Basic_font_size_small), Brushes.Black, x_note + chara_w_note, y_note + i_note * h_note_line)
        i_note = i_note + 1
        ' Each new section label shares its line with the first note text of that section.
        g.DrawString("表の見方", New Font(Font_type1, Basic_font_size_small), Brushes.Black, x_note, y_note + i_note * h_note_line)
        g.DrawString(WelbeRa.Notes(14), New Font(Font_type1, Basic_font_size_small), Brushes.Black, x_note + chara_w_note, y_note + i_note * h_note_line)
        i_note = i_note + 1
        g.DrawString("ご注意", New Font(Font_type1, Basic_font_size_small), Brushes.Black, x_note, y_note + i_note * h_note_line)
        g.DrawString(WelbeRa.Notes(18), New Font(Font_type1, Basic_font_size_small), Brushes.Black, x_note + chara_w_note, y_note + i_note * h_note_line)
        i_note = i_note + 1
        g.DrawString(WelbeRa.Notes(19), New Font(Font_type1, Basic_font_size_small), Brushes.Black, x_note + chara_w_note, y_note + i_note * h_note_line)
        i_note = i_note + 1

        ' The final height is the bottom of the notes block: y_space2 + 20 + 7 × 20. For three
        ' rows that is 670 + 20 + 140 = 830. CInt rounds .5 to even, but every term here is a
        ' whole number with the current constants.
        PicBox_bottom = CInt(y_note + i_note * h_note_line)
        ' The box gets the fixed width of 1110 and the height just computed, for example 1110 ×
        ' 830 with three rows.
        ClipPictureBox.Size = New Size(PicBox_W, PicBox_bottom)

        ' The Graphics is released before the bitmap is handed over. Bmp itself must stay
        ' undisposed, because the picture box keeps drawing from it.
        g.Dispose()

        ' The previous image is held in oldImg so it is disposed only after the box already shows
        ' Bmp. On the first call it is Nothing, and nothing is disposed.
        Dim oldImg As Image = ClipPictureBox.Image
        ClipPictureBox.Image = Bmp
        If oldImg IsNot Nothing Then oldImg.Dispose()
    End Sub

End Class
