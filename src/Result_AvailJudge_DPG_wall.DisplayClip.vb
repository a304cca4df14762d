' Draws the wind-pressure check result for point-supported wall glass into one bitmap and shows it
' in ClipPictureBox. The bitmap holds, from top to bottom, a building-condition table, a glass
' list table with one row per item, a stress and deflection result table, and notes, with three
' figures copied from the picture boxes of Result_image placed on the right. All values come from
' WelbeRa's display arrays and flags. Every coordinate is a running sum of fixed widths and
' heights, so the tables are laid out before anything is drawn. The method reads and writes the
' shared fields stringFormat1, notes_Flag, PicBox_W and PicBox_bottom, and reads cj and DPG_notes.
Partial Public Class Result_AvailJudge_DPG_wall
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the whole image in one pass. It works out each table's row and column edges, writes
    ''' centred text at the midpoints between those edges, draws the grid lines, then places the
    ''' figures and notes. The height it reaches is stored in PicBox_bottom and used to resize the
    ''' picture box. The finished bitmap replaces the box's previous image. Rows are read from index
    ''' 1 up to cj in every per-row WelbeRa array and in DPG_notes, so those arrays must be filled
    ''' for that range before this runs.
    ''' </summary>
    Private Sub Result_display_Clip()

        ' The size is read before PicBox_W is set to 1110 and before PicBox_bottom is recomputed
        ' at the end. The bitmap therefore takes whatever values those fields hold when the method
        ' starts, such as the ones left by the previous call.
        Dim Bmp_Fig As New Bitmap(PicBox_W, PicBox_bottom) '表示用Bitmapオブジェクト作成　ピクチャーサイズ指定
        ' Here e is a Graphics object, not event arguments. All drawing goes into Bmp_Fig through
        ' it, and it is disposed before the bitmap is handed to the picture box.
        Dim e As Graphics = Graphics.FromImage(Bmp_Fig)  '表示用Bitmapオブジェクト->描画オブジェクト生成

        '-----------------------------------------------------------
        '   表全体の描画（背景）
        '-----------------------------------------------------------

        Dim TableBG_AvailJudge_DPG As Region
        Dim rect_TableBG_AvailJudge_DPG As New Rectangle(0, 0, PicBox_W, PicBox_bottom)
        ' The region covers the full bitmap, so the opaque white fill gives every pixel a white
        ' background before any text or line is drawn.
        TableBG_AvailJudge_DPG = New Region(rect_TableBG_AvailJudge_DPG)
        ' An alpha of 255 makes the fill fully opaque, so no transparent pixels remain in the
        ' saved or displayed image.
        Dim MyBrush_TableBG_AvailJudge_DPG As New SolidBrush(Color.FromArgb(255, 255, 255, 255))
        e.FillRegion(MyBrush_TableBG_AvailJudge_DPG, TableBG_AvailJudge_DPG)
        ' pen_Line is one pixel wide and draws every grid line. pen_Bold, at two pixels, is used
        ' only for the upper table's top, middle and bottom borders.
        Dim pen_Line As New Pen(Color.Black)
        Dim pen_Bold As New Pen(Color.Black, 2)

        '-----------------------------------------------------------
        '   文字列表示用
        '-----------------------------------------------------------

        '文字列の書式（センタリング指定）
        stringFormat1.Alignment = StringAlignment.Center
        ' stringFormat1 is a class field. With both axes centred, the point passed to DrawString
        ' becomes the centre of the text. That is how every lower-table cell is placed at the
        ' midpoint of two edges. Upper-table calls omit this format, so their point is the text's
        ' top-left corner.
        stringFormat1.LineAlignment = StringAlignment.Center

        '-----------------------------------------------------------
        '   各項目のデータ幅指定
        '-----------------------------------------------------------
        'マージン・フォント関係
        Dim fnt1 As Single = 10.0!    ' 通常の文字
        ' fnt2 is used only for the ground-roughness name when Sodo_No is 1. fnt3 is used only for
        ' the notes under the tables.
        Dim fnt2 As Single = 8.5!    ' 小さくしたい文字
        Dim fnt3 As Single = 8.0!    ' 注記表示用文字
        Dim fontName As String = "MS UI Gothic"

        ' These settings place a small raised "2" after a unit label. It is 7 points, shifted 4
        ' right and 3 up from the label's centre. For the area label "[m  ]", the two spaces leave
        ' room for it. For "[N/m  ]", the shift is 3 * 4 = 12 to clear the wider text.
        Dim font_Bmark As Single = 7.0
        Dim font_Bmark_gap_w As Single = 4.0
        Dim font_Bmark_gap_h As Single = -3.0

        Dim line_h_offset As Single = 20.0

        '出力サイズと数量
        PicBox_W = 1110
        ' Although named as a margin, top_margin is used as an x position. Both lower tables start
        ' at x = 10, and the upper table's label column also starts there.
        Dim top_margin As Single = 10.0
        ' x_offset is the y origin of the upper table. Each row edge TLn is x_offset + n * 20.
        Dim x_offset As Single = 0 '表の起点位置（垂直方向）

        '*************************************************************************************
        '*** 建物の概要
        '*************************************************************************************
        Dim bldg_spec1_w As Single = 80.0   '建物の概要：項目　幅
        ' The three widths give the upper table's column edges: TL01_base = 10 + 80 = 90,
        ' TL02_base = 90 + 200 = 290 and TL03_base = 290 + 340 = 630.
        Dim bldg_spec2_w As Single = 200.0   '建物の概要：区分　幅
        Dim bldg_spec3_w As Single = 340.0  '建物の概要：内容　幅

        ' This is the upper table's row height. It produces row edges at y = 20, 40, … 240.
        Dim bldg_spec1_margin As Single = 20.0   '各行の高さ
        ' Each upper-table text is drawn 5 below its row's top edge. For example, the first label
        ' sits at y = 20 + 5 = 25.
        Dim bldg_spec2_margin As Single = 5.0   '文字の余白
        ' This is added to top_margin to give TG0_base, so with 0 the glass list table starts at x
        ' = 10.
        Dim bldg_spec_h As Single = 0    '下段の表の開始位置（水平方向）
        ' This is the vertical gap between the upper table and the glass list: TGt1_base =
        ' TL12_base + 20 = 240 + 20 = 260.
        Dim bldg_spec_height As Single = 20    '上段の表と下段の表の間隔

        '*************************************************************************************
        '*** 下段の表（ガラス寸法、ガラス構成）
        '*************************************************************************************
        Dim cond1_h As Single = 20    'タイトル各行の高さ
        ' cond1_h is the height of each of the three header rows of the glass list. cond_h is the
        ' data row height, which has room for the three stacked lines of the glass-composition
        ' cells.
        Dim cond_h As Single = 50    'データ各行の高さ

        Dim cond1_w_margin As Single = 5   '余白
        Dim cond2_w_margin As Single = 5   '余白
        '*** 各列の幅
        Dim cond1_com_class_w As Single = 50
        Dim cond1_inka_class_w As Single = 50
        Dim cond1_boutai_class_w As Single = 60
        Dim cond1_Zlyr_class_w As Single = 50
        Dim cond1_Hb_class_w As Single = 50
        Dim cond1_astar_class_w As Single = 50
        Dim cond1_roug_class_w As Single = 70
        Dim cond1_return_w As Single = 30
        Dim cond_SaibanInput_w As Single = 70
        Dim cond_Combi_A_w As Single = 30
        Dim cond_Combi_B_w As Single = 70
        Dim cond_Combi_C_w As Single = 30
        Dim cond_Combi_D_w As Single = 70
        Dim cond_Crack_w As Single = 30
        Dim cond_KabeSyou_w As Single = 70
        Dim cond_AshiSyou_w As Single = 30
        Dim cond_TenganKeisyu_w As Single = 70
        ' This width stays 0 unless Siji_No is 3 to 6. At 0, TG18_base equals TG17_base and the
        ' support-count column has no width.
        Dim cond1_win_gai_youso_w As Single = 0   '追加項目
        ' The notes column lies between TG18_base and TG19_base. It gets no grid lines, and
        ' TG19_base also anchors the figures on the right.
        Dim cond_notes_w As Single = 40   '備考欄　幅

        ' For any support method other than 0, the composition columns widen and the four columns
        ' from cond_Crack_w to cond_TenganKeisyu_w drop to 0. TG13_base through TG17_base then
        ' coincide. For example, TG13_base moves from 690 to 760.
        If WelbeRa.Siji_No <> 0 Then
            cond1_roug_class_w = 80
            cond1_return_w = 40
            cond_SaibanInput_w = 80
            cond_Combi_A_w = 40
            cond_Combi_B_w = 80
            cond_Combi_C_w = 40
            cond_Combi_D_w = 80
            cond_Crack_w = 0
            cond_KabeSyou_w = 0
            cond_AshiSyou_w = 0
            cond_TenganKeisyu_w = 0
        End If
        ' Support methods 3, 4, 5 and 6 open the support-count column at 50 wide. With the widths
        ' set above, TG18_base becomes 760 + 50 = 810.
        If WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Or WelbeRa.Siji_No = 6 Then
            cond1_win_gai_youso_w = 50   '追加項目
        End If

        '*************************************************************************************
        '*** 下段2番目の表（設計荷重、最大応力、たわみ、判定）
        '*************************************************************************************

        Dim cond2_com_no_w As Single = 0   '表の開始位置
        ' Despite its name, cond2_kaisu_w is the vertical gap above the result table: Gt1_base =
        ' TG_l + 20. cond2_kairyu_level_w is the height of each of its four header rows.
        ' cond2_gdo_h_w is the data row height. Each data row is split into an upper line for the
        ' value and a lower line for the bracketed value.
        Dim cond2_kaisu_w As Single = 20   '上の表との間隔
        Dim cond2_kairyu_level_w As Single = 20   'タイトル各行の高さ
        Dim cond2_gdo_h_w As Single = 40   'データ各行の高さ
        Dim cond2_g_margin_lr_w As Single = 5  '枠内左右マージン
        Dim cond2_g_margin_r_id_w As Single = 5

        '*** 各列の幅
        Dim cond_kt_w As Single = 50
        ' The column edges of the result table add up from G0_base = 10 as 60, 110, 160, 210, 270,
        ' 320, 370, 420, 460, 520, 570, 620, 670, 710, 770, 820, 870, 920 and 960. These give
        ' three groups of five columns (load, hole stress, edge stress, deflection, judgement)
        ' after the # column, the storey column and the two size columns.
        Dim cond_gdo_w1 As Single = 50
        Dim cond_gdo_w2 As Single = 50
        Dim cond_gdo_w3 As Single = 50
        Dim cond_gdo_w4 As Single = 60
        Dim cond_gdo_w5 As Single = 50
        Dim cond_gdo_w6 As Single = 50
        Dim cond_gdo_w7 As Single = 50
        Dim cond_gdo_w8 As Single = 40
        Dim cond_gdo_w9 As Single = 60
        Dim cond_gdo_w10 As Single = 50
        Dim cond_gdo_w11 As Single = 50
        Dim cond_gdo_w12 As Single = 50
        Dim cond_gdo_w13 As Single = 40
        Dim cond_gdo_w14 As Single = 60
        Dim cond_gdo_w15 As Single = 50
        Dim cond_gdo_w16 As Single = 50
        Dim cond_gdo_w17 As Single = 50
        Dim cond_gdo_w18 As Single = 40

        '***************************************************************
        '   図の配置
        '***************************************************************
        Dim pic_gap_w As Single = 20   '図の左側の間隔
        ' pic1_h and pic2_h give the width and height of the support-method image. pic1_w and
        ' pic2_w give those of the main figure. pic3_w and pic3_h give those of the summary
        ' figure.
        Dim pic1_h As Integer = 149
        Dim pic2_h As Integer = 148
        Dim pic1_w As Integer = 210
        Dim pic2_w As Integer = 148
        Dim pic3_w As Integer = 180
        Dim pic3_h As Integer = 240

        '---------------------------------------------------------------
        '   注記の表示位置
        '---------------------------------------------------------------

        Dim title_l_margin As Single = 0
        ' The notes start 20 below the result table's last line and each line is 20 apart. The
        ' note texts start 70 to the right of the headings, at x = 10 + 70 = 80.
        Dim title_r_margin As Single = 20   '表と注記の間隔
        Dim info_line_gap As Single = 20   '注記の行間
        Dim title_goukei_w As Single = 70   '注記の見出し幅

        '-----------------------------------------------------------------------------------
        '   上段の表：各行の位置
        '-----------------------------------------------------------------------------------

        Dim TL1_base As Single
        ' With x_offset 0 and a row height of 20, the edges TL1_base to TL12_base are 20, 40, …
        ' 240. Row n of the upper table lies between TLn and TL(n+1).
        TL1_base = x_offset + 1 * bldg_spec1_margin
        Dim TL2_base As Single
        TL2_base = x_offset + 2 * bldg_spec1_margin
        Dim TL3_base As Single
        TL3_base = x_offset + 3 * bldg_spec1_margin
        Dim TL4_base As Single
        TL4_base = x_offset + 4 * bldg_spec1_margin
        Dim TL5_base As Single
        TL5_base = x_offset + 5 * bldg_spec1_margin
        Dim TL6_base As Single
        TL6_base = x_offset + 6 * bldg_spec1_margin
        Dim TL7_base As Single
        TL7_base = x_offset + 7 * bldg_spec1_margin
        Dim TL8_base As Single
        TL8_base = x_offset + 8 * bldg_spec1_margin
        Dim TL9_base As Single
        TL9_base = x_offset + 9 * bldg_spec1_margin
        Dim TL10_base As Single
        TL10_base = x_offset + 10 * bldg_spec1_margin
        Dim TL11_base As Single
        TL11_base = x_offset + 11 * bldg_spec1_margin
        Dim TL12_base As Single
        TL12_base = x_offset + 12 * bldg_spec1_margin

        '   水平位置：区分・内容

        Dim TL01_base As Single
        ' TL01_base (90) is where the category column starts. TL02_base (290) is where the value
        ' column starts. TL03_base (630) is the right end of every upper-table line.
        TL01_base = top_margin + bldg_spec1_w
        Dim TL02_base As Single
        TL02_base = TL01_base + bldg_spec2_w
        Dim TL03_base As Single
        TL03_base = TL02_base + bldg_spec3_w


        '====================================================================================================================
        '*** 上段の表（１段表）を作成するコード

        e.DrawString("板ガラスの耐風圧検討" & WelbeRa.Bldg_name, New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, top_margin, x_offset + bldg_spec2_margin)

        '-----------------------------------------------------------------------------------
        ' 表の上段：項目
        '-----------------------------------------------------------------------------------

        '項目
        e.DrawString("検討部位", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, top_margin, TL1_base + bldg_spec2_margin)
        ' The first three labels each fill one row across both left columns. Their values are
        ' drawn at TL01_base in the same rows further below.
        e.DrawString("支持方法", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, top_margin, TL2_base + bldg_spec2_margin)
        e.DrawString("計算内容", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, top_margin, TL3_base + bldg_spec2_margin)

        '  表の上段：内容

        e.DrawString("設計荷重", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, top_margin, TL4_base + bldg_spec2_margin)
        ' From row 4 on, the left column holds only the one heading drawn at TL4_base. The
        ' category names sit in the middle column and their values at TL02_base, row for row from
        ' TL4 to TL11.
        e.DrawString("建設予定地", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL01_base, TL4_base + bldg_spec2_margin)
        e.DrawString("基準風速", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL01_base, TL5_base + bldg_spec2_margin)
        e.DrawString("建物の型", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL01_base, TL6_base + bldg_spec2_margin)
        e.DrawString("建物の高さと軒の高さとの平均H", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL01_base, TL7_base + bldg_spec2_margin)
        e.DrawString("建物の短辺長さb", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL01_base, TL8_base + bldg_spec2_margin)
        e.DrawString("隅角部のコーナーからの幅a'", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL01_base, TL9_base + bldg_spec2_margin)
        e.DrawString("地表面粗度区分", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL01_base, TL10_base + bldg_spec2_margin)
        e.DrawString("再現期間", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL01_base, TL11_base + bldg_spec2_margin)


        '  表の上段へのデータ出力

        Dim dispW_min_HB As Single

        ' This takes the smaller of twice Hi and Haba. For example, with Hi = 15 and Haba = 20, 2
        ' * Hi = 30 and Haba is smaller, so the value is 20.
        dispW_min_HB = 2 * WelbeRa.Hi
        If WelbeRa.Haba < dispW_min_HB Then
            dispW_min_HB = WelbeRa.Haba
        End If

        ' The minimum is scaled by 0.1 before formatting with WelbeRa.Format1. The example above
        ' gives 20 * 0.1 = 2, which shows as the width a'. Hi and Haba are formatted with Format2
        ' unchanged.
        Dim dispW_Hb01 As String = Format(dispW_min_HB * 0.1, WelbeRa.Format1)
        Dim dispHi As String = Format(WelbeRa.Hi, WelbeRa.Format2)
        Dim dispHaba As String = Format(WelbeRa.Haba, WelbeRa.Format2)

        ' Each name list is indexed by its matching selection number, so the number must be a
        ' valid index into its list.
        e.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL01_base, TL1_base + bldg_spec2_margin)
        e.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL01_base, TL2_base + bldg_spec2_margin)
        e.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL01_base, TL3_base + bldg_spec2_margin)

        ' When no wind load is given directly, rows 4 to 11 show the site and building inputs.
        ' When one is given, every value cell in those rows shows "-".
        If WelbeRa.Wind_load_set_Flag = False Then  '風荷重の指定がない場合
            ' The prefecture and city are shown only when V0_set_Flag is True. Otherwise the site
            ' cell shows "-", while the remaining rows still show their values.
            If WelbeRa.V0_set_Flag = True Then
                e.DrawString(WelbeRa.disp_pref & " " & WelbeRa.disp_city, New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL02_base, TL4_base + bldg_spec2_margin)
            Else  '都道府県考慮なしの場合
                e.DrawString("-", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL02_base, TL4_base + bldg_spec2_margin)

            End If
            ' V0 is joined to its unit by string concatenation, so it prints in its default text
            ' form without the formats used for H and b.
            e.DrawString(WelbeRa.V0 & "  [m/sec]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL02_base, TL5_base + bldg_spec2_margin)
            e.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL02_base, TL6_base + bldg_spec2_margin)
            e.DrawString(dispHi & "  [m]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL02_base, TL7_base + bldg_spec2_margin)
            e.DrawString(dispHaba & "  [m]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL02_base, TL8_base + bldg_spec2_margin)
            e.DrawString(dispW_Hb01 & "  [m]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL02_base, TL9_base + bldg_spec2_margin)
            ' The roughness name is drawn at 8.5 points when Sodo_No is 1, and at the normal 10
            ' points for every other number.
            If WelbeRa.Sodo_No = 1 Then
                e.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New System.Drawing.Font(fontName, fnt2), System.Drawing.Brushes.Black, TL02_base, TL10_base + bldg_spec2_margin)
            Else
                e.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL02_base, TL10_base + bldg_spec2_margin)
            End If
            ' With RepPer_Flag True, the return period comes from the name list by Sai_No.
            ' Otherwise the text held in sai_dir is shown as it stands.
            If WelbeRa.RepPer_Flag = True Then
                e.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL02_base, TL11_base + bldg_spec2_margin)
            Else
                e.DrawString(WelbeRa.sai_dir, New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL02_base, TL11_base + bldg_spec2_margin)
            End If

        ElseIf WelbeRa.Wind_load_set_Flag = True Then
            ' With a directly given wind load, all eight value cells from TL4 to TL11 show "-", so
            ' the row labels stay visible while the computed inputs are left out.
            e.DrawString("-", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL02_base, TL4_base + bldg_spec2_margin)
            e.DrawString("-", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL02_base, TL5_base + bldg_spec2_margin)
            e.DrawString("-", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL02_base, TL6_base + bldg_spec2_margin)
            e.DrawString("-", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL02_base, TL7_base + bldg_spec2_margin)
            e.DrawString("-", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL02_base, TL8_base + bldg_spec2_margin)
            e.DrawString("-", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL02_base, TL9_base + bldg_spec2_margin)
            e.DrawString("-", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL02_base, TL10_base + bldg_spec2_margin)
            e.DrawString("-", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, TL02_base, TL11_base + bldg_spec2_margin)

        End If


        '   表の上段：直線

        e.DrawLine(pen_Bold, top_margin, TL1_base, TL03_base, TL1_base)

        ' The top border at TL1 is drawn bold. The lines at TL2 and TL3 are thin and span the full
        ' width from x = 10 to 630.
        e.DrawLine(pen_Line, top_margin, TL2_base, TL03_base, TL2_base)

        e.DrawLine(pen_Line, top_margin, TL3_base, TL03_base, TL3_base)


        ' This bold line at TL4 separates the first three label rows from the load-condition
        ' block.
        e.DrawLine(pen_Bold, top_margin, TL4_base, TL03_base, TL4_base)


        ' The thin lines from TL5 to TL11 start at TL01_base (90), not at 10. As a result, the
        ' heading drawn at TL4 occupies one uninterrupted cell spanning rows 4 to 11 in the left
        ' column.
        e.DrawLine(pen_Line, TL01_base, TL5_base, TL03_base, TL5_base)
        e.DrawLine(pen_Line, TL01_base, TL6_base, TL03_base, TL6_base)
        e.DrawLine(pen_Line, TL01_base, TL7_base, TL03_base, TL7_base)
        e.DrawLine(pen_Line, TL01_base, TL8_base, TL03_base, TL8_base)
        e.DrawLine(pen_Line, TL01_base, TL9_base, TL03_base, TL9_base)
        e.DrawLine(pen_Line, TL01_base, TL10_base, TL03_base, TL10_base)
        e.DrawLine(pen_Line, TL01_base, TL11_base, TL03_base, TL11_base)
        ' This bold line closes the upper table at y = 240. No vertical lines are drawn in this
        ' table.
        e.DrawLine(pen_Bold, top_margin, TL12_base, TL03_base, TL12_base)

        '***************************************************************************************************************
        'タイトルの2段目

        '-----------------------------------------------------------------------------------
        ' 表の下段：タイトル行の表示
        '-----------------------------------------------------------------------------------

        '--------------------------------------------------------
        '下段ヘッダ：各行の位置

        Dim TGt1_base As Single
        ' The header rows of the glass list are at TGt1 = 260, TGt2 = 280, TGt3 = 300 and TGt4 =
        ' 320. Data rows start at TGt4.
        TGt1_base = TL12_base + bldg_spec_height
        Dim TGt2_base As Single
        TGt2_base = TGt1_base + 1 * cond1_h
        Dim TGt3_base As Single
        TGt3_base = TGt1_base + 2 * cond1_h
        Dim TGt4_base As Single
        TGt4_base = TGt1_base + 3 * cond1_h

        '--------------------------------------------------------
        '下段ヘッダ：各列の位置

        Dim TG0_base As Single
        ' For support method 0 with no direct wind load, the column edges come out as TG0 = 10,
        ' TG1 = 60, TG2 = 110, TG3 = 170, TG4 = 220, TG5 = 270, TG6 = 320, TG7 = 390, TG8 = 420,
        ' TG9 = 490, TG10 = 520, TG11 = 590, TG12 = 620, TG13 = 690, TG14 = 720, TG15 = 790, TG16
        ' = 820, TG17 = 890, TG18 = 890 and TG19 = 930.
        TG0_base = top_margin + bldg_spec_h
        Dim TG1_base As Single
        TG1_base = TG0_base + cond1_com_class_w
        Dim TG2_base As Single
        TG2_base = TG1_base + cond1_inka_class_w
        Dim TG3_base As Single
        ' With a direct wind load, the height column has zero width: TG3_base equals TG2_base, and
        ' every column to the right moves 60 to the left.
        If WelbeRa.Wind_load_set_Flag = False Then
            TG3_base = TG2_base + cond1_boutai_class_w
        Else
            TG3_base = TG2_base
        End If
        Dim TG4_base As Single
        TG4_base = TG3_base + cond1_Zlyr_class_w
        Dim TG5_base As Single
        TG5_base = TG4_base + cond1_Hb_class_w
        Dim TG6_base As Single
        TG6_base = TG5_base + cond1_astar_class_w
        Dim TG7_base As Single
        TG7_base = TG6_base + cond1_roug_class_w
        Dim TG8_base As Single
        TG8_base = TG7_base + cond1_return_w
        Dim TG9_base As Single
        TG9_base = TG8_base + cond_SaibanInput_w
        Dim TG10_base As Single
        TG10_base = TG9_base + cond_Combi_A_w
        Dim TG11_base As Single
        TG11_base = TG10_base + cond_Combi_B_w
        Dim TG12_base As Single
        TG12_base = TG11_base + cond_Combi_C_w
        Dim TG13_base As Single
        TG13_base = TG12_base + cond_Combi_D_w
        Dim TG14_base As Single
        TG14_base = TG13_base + cond_Crack_w
        Dim TG15_base As Single
        TG15_base = TG14_base + cond_KabeSyou_w
        Dim TG16_base As Single
        TG16_base = TG15_base + cond_AshiSyou_w
        Dim TG17_base As Single
        TG17_base = TG16_base + cond_TenganKeisyu_w
        Dim TG18_base As Single
        TG18_base = TG17_base + cond1_win_gai_youso_w
        Dim TG19_base As Single
        TG19_base = TG18_base + cond_notes_w

        '  検討対象リスト：タイトル

        e.DrawString("＃", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG0_base + TG1_base) / 2, (TGt1_base + TGt4_base) / 2, stringFormat1)

        '   表示位置　中央に配置

        If WelbeRa.Wind_load_set_Flag = False Then
            ' Each header text is centred between its two column edges and its row edges. A label
            ' spanning TGt1 to TGt4 is centred on all three header rows: (260 + 320) / 2 = 290.
            e.DrawString("階数", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG1_base + TG2_base) / 2, (TGt1_base + TGt4_base) / 2, stringFormat1)
            ' The height heading is split over three header rows: two text lines and the unit, one
            ' per row.
            e.DrawString("地盤面か", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG2_base + TG3_base) / 2, (TGt1_base + TGt2_base) / 2, stringFormat1)
            e.DrawString("らの高さ", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG2_base + TG3_base) / 2, (TGt2_base + TGt3_base) / 2, stringFormat1)
            e.DrawString("[m]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG2_base + TG3_base) / 2, (TGt3_base + TGt4_base) / 2, stringFormat1)
        Else
            ' With a direct wind load, the storey column keeps its place and shows a single-word
            ' heading. The height column beside it has already been given zero width.
            e.DrawString("層", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG1_base + TG2_base) / 2, (TGt1_base + TGt4_base) / 2, stringFormat1)
        End If

        ' The size heading spans TG3 to TG6 in the top header row. The three sub-headings and
        ' their units fill rows two and three of each single column.
        e.DrawString("ガラス寸法", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG3_base + TG6_base) / 2, (TGt1_base + TGt2_base) / 2, stringFormat1)
        e.DrawString("幅", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG3_base + TG4_base) / 2, (TGt2_base + TGt3_base) / 2, stringFormat1)
        e.DrawString("高さ", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG4_base + TG5_base) / 2, (TGt2_base + TGt3_base) / 2, stringFormat1)
        e.DrawString("面積", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG5_base + TG6_base) / 2, (TGt2_base + TGt3_base) / 2, stringFormat1)
        e.DrawString("[mm]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG3_base + TG4_base) / 2, (TGt3_base + TGt4_base) / 2, stringFormat1)
        e.DrawString("[mm]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG4_base + TG5_base) / 2, (TGt3_base + TGt4_base) / 2, stringFormat1)
        ' The spaces inside the brackets leave room for the raised "2" drawn next, which is offset
        ' from the same centre point.
        e.DrawString("[m  ]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG5_base + TG6_base) / 2, (TGt3_base + TGt4_base) / 2, stringFormat1)
        e.DrawString("2", New System.Drawing.Font(fontName, font_Bmark), System.Drawing.Brushes.Black, (TG5_base + TG6_base) / 2 + font_Bmark_gap_w, (TGt3_base + TGt4_base) / 2 + font_Bmark_gap_h, stringFormat1)

        ' The composition heading and its explanation span TG6 to TG13 in the first two header
        ' rows. The third row is split into an outdoor part, a gap part and an indoor part.
        e.DrawString("ガラス構成", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG6_base + TG13_base) / 2, (TGt1_base + TGt2_base) / 2, stringFormat1)
        e.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG6_base + TG13_base) / 2, (TGt2_base + TGt3_base) / 2, stringFormat1)

        ' The outdoor side spans TG6 to TG9, the gap column TG9 to TG10, and the indoor side TG10
        ' to TG13. The data cells use only the first column of each side: TG6–TG7 and TG10–TG11.
        e.DrawString("室外側", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG6_base + TG9_base) / 2, (TGt3_base + TGt4_base) / 2, stringFormat1)
        e.DrawString("-", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG9_base + TG10_base) / 2, (TGt3_base + TGt4_base) / 2, stringFormat1)
        e.DrawString("室内側", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG10_base + TG13_base) / 2, (TGt3_base + TGt4_base) / 2, stringFormat1)

        ' The support-count heading is centred on the column between TG17_base and TG18_base. For
        ' support methods outside 3 to 6 that column has zero width, so the text is centred on a
        ' single x position.
        e.DrawString("支持", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG17_base + TG18_base) / 2, (TGt1_base + TGt2_base) / 2, stringFormat1)
        e.DrawString("点数", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG17_base + TG18_base) / 2, (TGt2_base + TGt3_base) / 2, stringFormat1)
        e.DrawString("[点]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG17_base + TG18_base) / 2, (TGt3_base + TGt4_base) / 2, stringFormat1)

        '   タイトル部の横線

        e.DrawLine(pen_Line, TG1_base, TGt1_base, TG18_base, TGt1_base)
        ' These header lines run from TG1_base, so the # column at the left has no grid. The line
        ' at TGt2 lies only under the size heading. The line at TGt3 lies only under the
        ' composition explanation, from TG6 to TG17.
        e.DrawLine(pen_Line, TG3_base, TGt2_base, TG6_base, TGt2_base)
        e.DrawLine(pen_Line, TG6_base, TGt3_base, TG17_base, TGt3_base)
        ' The TGt4 line closes the header. Each data row later adds its own bottom line over the
        ' same span, TG1 to TG18.
        e.DrawLine(pen_Line, TG1_base, TGt4_base, TG18_base, TGt4_base)

        '    検討対象の数だけ繰り返し　行単位

        Dim TG_l As Single
        ' Rows are numbered from 1, so every per-row array is read from index 1 up to
        ' cj. With zero rows the loop body does not run.
        For j As Integer = 1 To cj Step 1
            'ここから行末までが繰り返しの処理

            e.DrawString(j, New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG0_base + TG1_base) / 2, (TGt4_base + (j - 1) * cond_h + TGt4_base + j * cond_h) / 2, stringFormat1)

            ' The vertical centre of row j is TGt4 + (j − 0.5) * 50. For row 1 this is (320 + 370)
            ' / 2 = 345, and for row 2 it is 395. The storey value is shown in both wind-load
            ' modes under either heading.
            e.DrawString(WelbeRa.dispW_kaisuu(j), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG1_base + TG2_base) / 2, (TGt4_base + (j - 1) * cond_h + TGt4_base + j * cond_h) / 2, stringFormat1)

            ' The height cell is filled only without a direct wind load, matching the zero-width
            ' column used otherwise.
            If WelbeRa.Wind_load_set_Flag = False Then '外力指定がある場合は非表示
                e.DrawString(WelbeRa.dispW_Grnd_GlsTop_h(j), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG2_base + TG3_base) / 2, (TGt4_base + (j - 1) * cond_h + TGt4_base + j * cond_h) / 2, stringFormat1)
            End If
            ' The three size cells read the second index 0, 1 and 2 for width, height and area.
            e.DrawString(WelbeRa.dispW_K_G_size(j, 0), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG3_base + TG4_base) / 2, (TGt4_base + (j - 1) * cond_h + TGt4_base + j * cond_h) / 2, stringFormat1)
            e.DrawString(WelbeRa.dispW_K_G_size(j, 1), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG4_base + TG5_base) / 2, (TGt4_base + (j - 1) * cond_h + TGt4_base + j * cond_h) / 2, stringFormat1)
            e.DrawString(WelbeRa.dispW_K_G_size(j, 2), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG5_base + TG6_base) / 2, (TGt4_base + (j - 1) * cond_h + TGt4_base + j * cond_h) / 2, stringFormat1)

            'ガラス構成部

            '単板
            If WelbeRa.disp_Num_glass(j) = 0 Then
                ' A single pane uses three stacked lines, offset by a third of the row height from
                ' the centre. For row 1 they fall at 345 − 16.7 ≈ 328, 345 and 345 + 16.7 ≈ 362.
                ' They hold two name parts and the nominal thickness.
                e.DrawString(WelbeRa.dispW_G_name2(j, 0, 0), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG6_base + TG7_base) / 2, (TGt4_base + (j - 1) * cond_h + TGt4_base + j * cond_h - 2 / 3 * cond_h) / 2, stringFormat1)

                e.DrawString(WelbeRa.dispW_G_name2(j, 0, 1), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG6_base + TG7_base) / 2, (TGt4_base + (j - 1) * cond_h + TGt4_base + j * cond_h - 0 / 3 * cond_h) / 2, stringFormat1)

                e.DrawString(WelbeRa.dispW_G_NomThick(j, 0), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG6_base + TG7_base) / 2, (TGt4_base + (j - 1) * cond_h + TGt4_base + j * cond_h + 2 / 3 * cond_h) / 2, stringFormat1)

            End If

            '複層
            If WelbeRa.disp_Num_glass(j) = 1 Then
                ' Any row with a multi-layer unit sets this class field. That adds one more note
                ' line at the end. This method sets the field to 1 but never clears it.
                notes_Flag = 1


                e.DrawString(WelbeRa.dispW_G_name2(j, 0, 0), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG6_base + TG7_base) / 2, (TGt4_base + (j - 1) * cond_h + TGt4_base + j * cond_h - 2 / 3 * cond_h) / 2, stringFormat1)

                e.DrawString(WelbeRa.dispW_G_name2(j, 0, 1), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG6_base + TG7_base) / 2, (TGt4_base + (j - 1) * cond_h + TGt4_base + j * cond_h - 0 / 3 * cond_h) / 2, stringFormat1)

                e.DrawString(WelbeRa.dispW_G_NomThick(j, 0), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG6_base + TG7_base) / 2, (TGt4_base + (j - 1) * cond_h + TGt4_base + j * cond_h + 2 / 3 * cond_h) / 2, stringFormat1)

                ' The gap value is drawn on the upper line and the gap's second value on the lower
                ' line, both centred in the narrow gap column TG9–TG10.
                e.DrawString(WelbeRa.dispW_G_G_gap(j, 0), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG9_base + TG10_base) / 2, (TGt4_base + (j - 1) * cond_h + TGt4_base + j * cond_h - 2 / 3 * cond_h) / 2, stringFormat1)

                e.DrawString(WelbeRa.dispW_G_G_gapL(j, 0), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG9_base + TG10_base) / 2, (TGt4_base + (j - 1) * cond_h + TGt4_base + j * cond_h + 2 / 3 * cond_h) / 2, stringFormat1)

                ' Index 1 of the second subscript selects the indoor pane. It uses the same
                ' three-line layout as the outdoor pane, drawn in column TG10–TG11.
                e.DrawString(WelbeRa.dispW_G_name2(j, 1, 0), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG10_base + TG11_base) / 2, (TGt4_base + (j - 1) * cond_h + TGt4_base + j * cond_h - 2 / 3 * cond_h) / 2, stringFormat1)

                e.DrawString(WelbeRa.dispW_G_name2(j, 1, 1), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG10_base + TG11_base) / 2, (TGt4_base + (j - 1) * cond_h + TGt4_base + j * cond_h - 0 / 3 * cond_h) / 2, stringFormat1)

                e.DrawString(WelbeRa.dispW_G_NomThick(j, 1), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG10_base + TG11_base) / 2, (TGt4_base + (j - 1) * cond_h + TGt4_base + j * cond_h + 2 / 3 * cond_h) / 2, stringFormat1)

            End If



            '   支持点数
            e.DrawString(WelbeRa.dispW_K_G_Siji(j), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG17_base + TG18_base) / 2, (TGt4_base + (j - 1) * cond_h + TGt4_base + j * cond_h) / 2, stringFormat1)

            '   備考（留意事項等の表示）
            e.DrawString(DPG_notes(j), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (TG18_base + TG19_base) / 2, (TGt4_base + (j - 1) * cond_h + TGt4_base + j * cond_h) / 2, stringFormat1)

            ' Each row's bottom line runs from TG1 to TG18, leaving the notes column open like the
            ' # column.
            e.DrawLine(pen_Line, TG1_base, TGt4_base + j * cond_h, TG18_base, TGt4_base + j * cond_h)

            ' TG_l ends as the bottom of the last row. For example, with cj = 2 it is 320 + 2 * 50
            ' = 420. The vertical lines below and the start of the next table depend on it.
            TG_l = TGt4_base + j * cond_h
        Next j

        '   縦線

        e.DrawLine(pen_Line, TG1_base, TGt1_base, TG1_base, TG_l)
        ' The column lines run from the header down to TG_l. Only column edges are drawn, so the
        ' inner composition edges TG7, TG8, TG11, TG12, TG15 and TG16 stay open and the three-line
        ' cell texts can cross them.
        e.DrawLine(pen_Line, TG2_base, TGt1_base, TG2_base, TG_l)
        e.DrawLine(pen_Line, TG3_base, TGt1_base, TG3_base, TG_l)
        ' The lines at TG4 and TG5 start at TGt2, so the size heading above them spans all three
        ' size columns.
        e.DrawLine(pen_Line, TG4_base, TGt2_base, TG4_base, TG_l)
        e.DrawLine(pen_Line, TG5_base, TGt2_base, TG5_base, TG_l)
        e.DrawLine(pen_Line, TG6_base, TGt1_base, TG6_base, TG_l)
        ' The lines at TG9 and TG10 start at TGt3, so the two composition heading rows above them
        ' stay unbroken.
        e.DrawLine(pen_Line, TG9_base, TGt3_base, TG9_base, TG_l)
        e.DrawLine(pen_Line, TG10_base, TGt3_base, TG10_base, TG_l)
        e.DrawLine(pen_Line, TG13_base, TGt1_base, TG13_base, TG_l)
        e.DrawLine(pen_Line, TG14_base, TGt1_base, TG14_base, TG_l)
        e.DrawLine(pen_Line, TG17_base, TGt1_base, TG17_base, TG_l)
        e.DrawLine(pen_Line, TG18_base, TGt1_base, TG18_base, TG_l)

        '下段1番目の表が短い場合の、次の表の開始位置指定
        If TG_l < 500 Then
            ' The value 500 equals TGt1_base (260) plus the summary figure's height (240). This
            ' keeps the result table from starting above the bottom of that figure. For example,
            ' with cj = 2, TG_l is raised from 420 to 500. With cj = 4, TG_l is already 520 and
            ' stays.
            TG_l = 500
        End If

        ' 下段2番目の表
        '*************************************************************************************************

        Dim Gt1_base As Single
        ' With TG_l at 500, the header row edges are Gt1 = 520, Gt2 = 540, Gt3 = 560, Gt4 = 580
        ' and Gt5 = 600. Data rows begin at Gt5.
        Gt1_base = TG_l + cond2_kaisu_w
        Dim Gt2_base As Single
        Gt2_base = Gt1_base + 1 * cond2_kairyu_level_w
        Dim Gt3_base As Single
        Gt3_base = Gt1_base + 2 * cond2_kairyu_level_w
        Dim Gt4_base As Single
        Gt4_base = Gt1_base + 3 * cond2_kairyu_level_w
        Dim Gt5_base As Single
        Gt5_base = Gt1_base + 4 * cond2_kairyu_level_w

        Dim G0_base As Single
        ' The result table starts at x = 10 like the other tables. Its columns are summed one by
        ' one from the width list above.
        G0_base = top_margin + cond2_com_no_w
        Dim G1_base As Single
        G1_base = G0_base + cond_kt_w
        Dim G2_base As Single
        G2_base = G1_base + cond_gdo_w1
        Dim G3_base As Single
        G3_base = G2_base + cond_gdo_w2
        Dim G4_base As Single
        G4_base = G3_base + cond_gdo_w3
        Dim G5_base As Single
        G5_base = G4_base + cond_gdo_w4
        Dim G6_base As Single
        G6_base = G5_base + cond_gdo_w5
        Dim G7_base As Single
        G7_base = G6_base + cond_gdo_w6
        Dim G8_base As Single
        G8_base = G7_base + cond_gdo_w7
        Dim G9_base As Single
        G9_base = G8_base + cond_gdo_w8
        Dim G10_base As Single
        G10_base = G9_base + cond_gdo_w9
        Dim G11_base As Single
        G11_base = G10_base + cond_gdo_w10
        Dim G12_base As Single
        G12_base = G11_base + cond_gdo_w11
        Dim G13_base As Single
        G13_base = G12_base + cond_gdo_w12

        Dim G14_base As Single
        G14_base = G13_base + cond_gdo_w13
        Dim G15_base As Single
        G15_base = G14_base + cond_gdo_w14
        Dim G16_base As Single
        G16_base = G15_base + cond_gdo_w15

        Dim G17_base As Single
        G17_base = G16_base + cond_gdo_w16
        Dim G18_base As Single
        G18_base = G17_base + cond_gdo_w17
        Dim G19_base As Single
        G19_base = G18_base + cond_gdo_w18

        '外力指定がある場合の処理 

        If WelbeRa.Wind_load_set_Flag = True Then
            ' With a direct wind load, every edge from G10 onward is set to G9 (460). Both
            ' negative-pressure groups then have zero width, and all lines ending at G19 stop at
            ' 460.
            G10_base = G9_base
            G11_base = G9_base
            G12_base = G9_base
            G13_base = G9_base
            G14_base = G9_base
            G15_base = G9_base
            G16_base = G9_base
            G17_base = G9_base
            G18_base = G9_base
            G19_base = G9_base

        End If
        '  検討対象リスト：タイトル

        e.DrawString("＃", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G0_base + G1_base) / 2, (Gt1_base + Gt4_base) / 2, stringFormat1)

        '----------------------------------------------------------------------------------------------------------
        ' 外力指定の有無によりタイトル表示の対応を行う．
        If WelbeRa.Wind_load_set_Flag = False Then
            ' The storey heading spans all four header rows, centred at Gt1 + 40, which gives 560
            ' in the example.
            e.DrawString("階数", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G1_base + G2_base) / 2, (Gt1_base + Gt4_base) / 2, stringFormat1)
        Else
            e.DrawString("層", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G1_base + G2_base) / 2, (Gt1_base + Gt4_base) / 2, stringFormat1)
        End If

        'タイトル中枠の表示

        e.DrawString("ガラス寸法", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G2_base + G4_base) / 2, (Gt1_base + Gt2_base) / 2, stringFormat1)
        ' The width and height headings sit in the second header row, and their units in the
        ' fourth. The third row is left empty for these two columns.
        e.DrawString("幅", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G2_base + G3_base) / 2, (Gt2_base + Gt3_base) / 2, stringFormat1)
        e.DrawString("高さ", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G3_base + G4_base) / 2, (Gt2_base + Gt3_base) / 2, stringFormat1)
        e.DrawString("[mm]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G2_base + G3_base) / 2, (Gt4_base + Gt5_base) / 2, stringFormat1)
        e.DrawString("[mm]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G3_base + G4_base) / 2, (Gt4_base + Gt5_base) / 2, stringFormat1)

        If WelbeRa.Wind_load_set_Flag = False Then

            '正圧
            e.DrawString("正圧", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G4_base + G9_base) / 2, (Gt1_base + Gt2_base) / 2, stringFormat1)
            ' The positive-pressure group uses the five columns from G4 to G9. The maximum-stress
            ' heading spans G5–G7 and is split in the third row into hole and edge stress.
            e.DrawString("設計荷重", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G4_base + G5_base) / 2, (Gt2_base + Gt3_base) / 2, stringFormat1)
            e.DrawString("最大応力", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G5_base + G7_base) / 2, (Gt2_base + Gt3_base) / 2, stringFormat1)
            e.DrawString("たわみ", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G7_base + G8_base) / 2, (Gt2_base + Gt3_base) / 2, stringFormat1)
            e.DrawString("判定", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G8_base + G9_base) / 2, (Gt2_base + Gt3_base) / 2, stringFormat1)
            e.DrawString("穴部", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G5_base + G6_base) / 2, (Gt3_base + Gt4_base) / 2, stringFormat1)
            e.DrawString("エッジ", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G6_base + G7_base) / 2, (Gt3_base + Gt4_base) / 2, stringFormat1)

            e.DrawString("[N/m  ]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G4_base + G5_base) / 2, (Gt4_base + Gt5_base) / 2, stringFormat1)
            ' The raised "2" is shifted 12 right of the centre of "[N/m  ]" and 3 up, filling the
            ' spaces left inside the brackets.
            e.DrawString("2", New System.Drawing.Font(fontName, font_Bmark), System.Drawing.Brushes.Black, (G4_base + G5_base) / 2 + 3 * font_Bmark_gap_w, (Gt4_base + Gt5_base) / 2 + font_Bmark_gap_h, stringFormat1)


            e.DrawString("[MPa]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G5_base + G6_base) / 2, (Gt4_base + Gt5_base) / 2, stringFormat1)
            e.DrawString("[MPa]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G6_base + G7_base) / 2, (Gt4_base + Gt5_base) / 2, stringFormat1)
            e.DrawString("[mm]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G7_base + G8_base) / 2, (Gt4_base + Gt5_base) / 2, stringFormat1)

            '一般部負圧
            e.DrawString("負圧（一般部）", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G9_base + G14_base) / 2, (Gt1_base + Gt2_base) / 2, stringFormat1)

            ' The general-area negative-pressure group repeats the same five-column layout over G9
            ' to G14, with its stress split over G10–G12.
            e.DrawString("設計荷重", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G9_base + G10_base) / 2, (Gt2_base + Gt3_base) / 2, stringFormat1)
            e.DrawString("最大応力", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G10_base + G12_base) / 2, (Gt2_base + Gt3_base) / 2, stringFormat1)
            e.DrawString("たわみ", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G12_base + G13_base) / 2, (Gt2_base + Gt3_base) / 2, stringFormat1)
            e.DrawString("判定", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G13_base + G14_base) / 2, (Gt2_base + Gt3_base) / 2, stringFormat1)
            e.DrawString("穴部", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G10_base + G11_base) / 2, (Gt3_base + Gt4_base) / 2, stringFormat1)
            e.DrawString("エッジ", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G11_base + G12_base) / 2, (Gt3_base + Gt4_base) / 2, stringFormat1)

            e.DrawString("[N/m  ]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G9_base + G10_base) / 2, (Gt4_base + Gt5_base) / 2, stringFormat1)
            e.DrawString("2", New System.Drawing.Font(fontName, font_Bmark), System.Drawing.Brushes.Black, (G9_base + G10_base) / 2 + 3 * font_Bmark_gap_w, (Gt4_base + Gt5_base) / 2 + font_Bmark_gap_h, stringFormat1)


            e.DrawString("[MPa]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G10_base + G11_base) / 2, (Gt4_base + Gt5_base) / 2, stringFormat1)
            e.DrawString("[MPa]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G11_base + G12_base) / 2, (Gt4_base + Gt5_base) / 2, stringFormat1)
            e.DrawString("[mm]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G12_base + G13_base) / 2, (Gt4_base + Gt5_base) / 2, stringFormat1)

            '隅角部負圧
            e.DrawString("負圧（隅角部）", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G14_base + G19_base) / 2, (Gt1_base + Gt2_base) / 2, stringFormat1)

            ' The corner negative-pressure group repeats the layout over G14 to G19, with its
            ' stress split over G15–G17.
            e.DrawString("設計荷重", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G14_base + G15_base) / 2, (Gt2_base + Gt3_base) / 2, stringFormat1)
            e.DrawString("最大応力", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G15_base + G17_base) / 2, (Gt2_base + Gt3_base) / 2, stringFormat1)
            e.DrawString("たわみ", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G17_base + G18_base) / 2, (Gt2_base + Gt3_base) / 2, stringFormat1)
            e.DrawString("判定", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G18_base + G19_base) / 2, (Gt2_base + Gt3_base) / 2, stringFormat1)
            e.DrawString("穴部", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G15_base + G16_base) / 2, (Gt3_base + Gt4_base) / 2, stringFormat1)
            e.DrawString("エッジ", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G16_base + G17_base) / 2, (Gt3_base + Gt4_base) / 2, stringFormat1)

            e.DrawString("[N/m  ]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G14_base + G15_base) / 2, (Gt4_base + Gt5_base) / 2, stringFormat1)
            e.DrawString("2", New System.Drawing.Font(fontName, font_Bmark), System.Drawing.Brushes.Black, (G14_base + G15_base) / 2 + 3 * font_Bmark_gap_w, (Gt4_base + Gt5_base) / 2 + font_Bmark_gap_h, stringFormat1)


            e.DrawString("[MPa]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G15_base + G16_base) / 2, (Gt4_base + Gt5_base) / 2, stringFormat1)
            e.DrawString("[MPa]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G16_base + G17_base) / 2, (Gt4_base + Gt5_base) / 2, stringFormat1)
            e.DrawString("[mm]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G17_base + G18_base) / 2, (Gt4_base + Gt5_base) / 2, stringFormat1)
        Else
            '外力指定がある場合は「正圧」の見出しを表示しない．
            e.DrawString("", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G4_base + G9_base) / 2, (Gt1_base + Gt2_base) / 2, stringFormat1)

            ' With a direct wind load, only the positive-pressure group's headings are drawn,
            ' without its group title. The negative-pressure columns have zero width.
            e.DrawString("設計荷重", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G4_base + G5_base) / 2, (Gt2_base + Gt3_base) / 2, stringFormat1)
            e.DrawString("最大応力", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G5_base + G7_base) / 2, (Gt2_base + Gt3_base) / 2, stringFormat1)
            e.DrawString("たわみ", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G7_base + G8_base) / 2, (Gt2_base + Gt3_base) / 2, stringFormat1)
            e.DrawString("判定", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G8_base + G9_base) / 2, (Gt2_base + Gt3_base) / 2, stringFormat1)
            e.DrawString("穴部", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G5_base + G6_base) / 2, (Gt3_base + Gt4_base) / 2, stringFormat1)
            e.DrawString("エッジ", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G6_base + G7_base) / 2, (Gt3_base + Gt4_base) / 2, stringFormat1)

            e.DrawString("[N/m  ]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G4_base + G5_base) / 2, (Gt4_base + Gt5_base) / 2, stringFormat1)
            e.DrawString("2", New System.Drawing.Font(fontName, font_Bmark), System.Drawing.Brushes.Black, (G4_base + G5_base) / 2 + 3 * font_Bmark_gap_w, (Gt4_base + Gt5_base) / 2 + font_Bmark_gap_h, stringFormat1)


            e.DrawString("[MPa]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G5_base + G6_base) / 2, (Gt4_base + Gt5_base) / 2, stringFormat1)
            e.DrawString("[MPa]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G6_base + G7_base) / 2, (Gt4_base + Gt5_base) / 2, stringFormat1)
            e.DrawString("[mm]", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G7_base + G8_base) / 2, (Gt4_base + Gt5_base) / 2, stringFormat1)
        End If

        '   タイトル部の横線

        e.DrawLine(pen_Line, G1_base, Gt1_base, G19_base, Gt1_base)
        ' The Gt2 line starts at G2 and lies under the group titles. The three short Gt3 lines lie
        ' only under each maximum-stress heading, where hole and edge stress divide.
        e.DrawLine(pen_Line, G2_base, Gt2_base, G19_base, Gt2_base)
        e.DrawLine(pen_Line, G5_base, Gt3_base, G7_base, Gt3_base)
        e.DrawLine(pen_Line, G10_base, Gt3_base, G12_base, Gt3_base)
        e.DrawLine(pen_Line, G15_base, Gt3_base, G17_base, Gt3_base)
        ' The Gt5 line closes the four header rows from G1 to G19.
        e.DrawLine(pen_Line, G1_base, Gt5_base, G19_base, Gt5_base)

        '   検討対象の数だけ繰り返し　行単位

        Dim G_l As Single = 0

        For j As Integer = 1 To cj Step 1
            'ここから行末までが繰り返しの処理

            e.DrawString(j, New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G0_base + G1_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + Gt5_base + j * cond2_gdo_h_w) / 2, stringFormat1)
            e.DrawString(WelbeRa.dispW_kaisuu(j), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G1_base + G2_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + Gt5_base + j * cond2_gdo_h_w) / 2, stringFormat1)

            e.DrawString(WelbeRa.dispW_K_G_size(j, 0), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G2_base + G3_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + Gt5_base + j * cond2_gdo_h_w) / 2, stringFormat1)
            e.DrawString(WelbeRa.dispW_K_G_size(j, 1), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G3_base + G4_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + Gt5_base + j * cond2_gdo_h_w) / 2, stringFormat1)

            '正圧
            e.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(j, 0), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G4_base + G5_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + Gt5_base + j * cond2_gdo_h_w) / 2, stringFormat1)
            '穴部
            e.DrawString(WelbeRa.dispW_Strs_DPG(j, 0, 0, 0), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G5_base + G6_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + Gt5_base + j * cond2_gdo_h_w - cond2_gdo_h_w / 2) / 2, stringFormat1)
            ' The upper line holds the stress value. The lower line holds the bracketed value of
            ' the matching array, which shares the same indices.
            e.DrawString("(" & WelbeRa.dispW_Strs_KY_DPG(j, 0, 0, 0) & ")", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G5_base + G6_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + cond2_gdo_h_w / 2 + Gt5_base + j * cond2_gdo_h_w) / 2, stringFormat1)
            'エッジ
            If WelbeRa.dispW_Strs_DPG(j, 0, 1, 0) = 0 Then
                ' When the edge stress compares equal to 0, the cell shows "-" on the upper line
                ' and nothing on the lower line, instead of a value and its bracketed partner.
                e.DrawString("-", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G6_base + G7_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + Gt5_base + j * cond2_gdo_h_w - cond2_gdo_h_w / 2) / 2, stringFormat1)
                e.DrawString("", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G6_base + G7_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + cond2_gdo_h_w / 2 + Gt5_base + j * cond2_gdo_h_w) / 2, stringFormat1)
            Else
                e.DrawString(WelbeRa.dispW_Strs_DPG(j, 0, 1, 0), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G6_base + G7_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + Gt5_base + j * cond2_gdo_h_w - cond2_gdo_h_w / 2) / 2, stringFormat1)
                e.DrawString("(" & WelbeRa.dispW_Strs_KY_DPG(j, 0, 1, 0) & ")", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G6_base + G7_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + cond2_gdo_h_w / 2 + Gt5_base + j * cond2_gdo_h_w) / 2, stringFormat1)
            End If

            ' The deflection cell uses the same two-line pattern: the value above and the
            ' bracketed value below.
            e.DrawString(WelbeRa.dispW_Disp_DPG(j, 0), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G7_base + G8_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + Gt5_base + j * cond2_gdo_h_w - cond2_gdo_h_w / 2) / 2, stringFormat1)
            e.DrawString("(" & WelbeRa.dispW_Disp_KY_DPG(j, 0) & ")", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G7_base + G8_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + cond2_gdo_h_w / 2 + Gt5_base + j * cond2_gdo_h_w) / 2, stringFormat1)

            ' The judgement text is centred on the full row height, not on one half.
            e.DrawString(WelbeRa.dispW_AvailJudgeDPG(j, 0, 0), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G8_base + G9_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + Gt5_base + j * cond2_gdo_h_w) / 2, stringFormat1)

            ' The negative-pressure values are drawn only when no wind load is given directly. In
            ' that case their columns have zero width.
            If WelbeRa.Wind_load_set_Flag = False Then
                '負圧
                '一般部

                e.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(j, 1), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G9_base + G10_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + Gt5_base + j * cond2_gdo_h_w) / 2, stringFormat1)

                '穴部
                e.DrawString(WelbeRa.dispW_Strs_DPG(j, 1, 0, 0), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G10_base + G11_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + Gt5_base + j * cond2_gdo_h_w - cond2_gdo_h_w / 2) / 2, stringFormat1)
                e.DrawString("(" & WelbeRa.dispW_Strs_KY_DPG(j, 1, 0, 0) & ")", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G10_base + G11_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + cond2_gdo_h_w / 2 + Gt5_base + j * cond2_gdo_h_w) / 2, stringFormat1)

                ' The general-area edge stress gets the same 0 test as the positive-pressure edge
                ' cell.
                If WelbeRa.dispW_Strs_DPG(j, 1, 1, 0) = 0 Then 'エッジ

                    e.DrawString("-", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G11_base + G12_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + Gt5_base + j * cond2_gdo_h_w - cond2_gdo_h_w / 2) / 2, stringFormat1)
                    e.DrawString("", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G11_base + G12_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + cond2_gdo_h_w / 2 + Gt5_base + j * cond2_gdo_h_w) / 2, stringFormat1)

                Else

                    e.DrawString(WelbeRa.dispW_Strs_DPG(j, 1, 1, 0), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G11_base + G12_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + Gt5_base + j * cond2_gdo_h_w - cond2_gdo_h_w / 2) / 2, stringFormat1)
                    e.DrawString("(" & WelbeRa.dispW_Strs_KY_DPG(j, 1, 1, 0) & ")", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G11_base + G12_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + cond2_gdo_h_w / 2 + Gt5_base + j * cond2_gdo_h_w) / 2, stringFormat1)
                End If


                e.DrawString(WelbeRa.dispW_Disp_DPG(j, 1), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G12_base + G13_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + Gt5_base + j * cond2_gdo_h_w - cond2_gdo_h_w / 2) / 2, stringFormat1)
                e.DrawString("(" & WelbeRa.dispW_Disp_KY_DPG(j, 1) & ")", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G12_base + G13_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + cond2_gdo_h_w / 2 + Gt5_base + j * cond2_gdo_h_w) / 2, stringFormat1)

                ' The third index 0 of the judgement array is read in each group, with the first
                ' index selecting positive, general-area or corner pressure.
                e.DrawString(WelbeRa.dispW_AvailJudgeDPG(j, 1, 0), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G13_base + G14_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + Gt5_base + j * cond2_gdo_h_w) / 2, stringFormat1)

                '負圧
                '隅角部

                e.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(j, 2), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G14_base + G15_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + Gt5_base + j * cond2_gdo_h_w) / 2, stringFormat1)

                '穴部
                e.DrawString(WelbeRa.dispW_Strs_DPG(j, 2, 0, 0), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G15_base + G16_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + Gt5_base + j * cond2_gdo_h_w - cond2_gdo_h_w / 2) / 2, stringFormat1)
                e.DrawString("(" & WelbeRa.dispW_Strs_KY_DPG(j, 2, 0, 0) & ")", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G15_base + G16_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + cond2_gdo_h_w / 2 + Gt5_base + j * cond2_gdo_h_w) / 2, stringFormat1)

                If WelbeRa.dispW_Strs_DPG(j, 2, 1, 0) = 0 Then 'エッジ

                    e.DrawString("-", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G16_base + G17_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + Gt5_base + j * cond2_gdo_h_w - cond2_gdo_h_w / 2) / 2, stringFormat1)
                    e.DrawString("", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G16_base + G17_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + cond2_gdo_h_w / 2 + Gt5_base + j * cond2_gdo_h_w) / 2, stringFormat1)
                Else
                    e.DrawString(WelbeRa.dispW_Strs_DPG(j, 2, 1, 0), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G16_base + G17_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + Gt5_base + j * cond2_gdo_h_w - cond2_gdo_h_w / 2) / 2, stringFormat1)
                    e.DrawString("(" & WelbeRa.dispW_Strs_KY_DPG(j, 2, 1, 0) & ")", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G16_base + G17_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + cond2_gdo_h_w / 2 + Gt5_base + j * cond2_gdo_h_w) / 2, stringFormat1)
                End If

                e.DrawString(WelbeRa.dispW_Disp_DPG(j, 2), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G17_base + G18_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + Gt5_base + j * cond2_gdo_h_w - cond2_gdo_h_w / 2) / 2, stringFormat1)
                e.DrawString("(" & WelbeRa.dispW_Disp_KY_DPG(j, 2) & ")", New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G17_base + G18_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + cond2_gdo_h_w / 2 + Gt5_base + j * cond2_gdo_h_w) / 2, stringFormat1)

                e.DrawString(WelbeRa.dispW_AvailJudgeDPG(j, 2, 0), New System.Drawing.Font(fontName, fnt1), System.Drawing.Brushes.Black, (G18_base + G19_base) / 2, (Gt5_base + (j - 1) * cond2_gdo_h_w + Gt5_base + j * cond2_gdo_h_w) / 2, stringFormat1)

            End If


            ' Each row's bottom line spans G1 to G19, so the # column on the left has no grid, as
            ' in the glass list.
            e.DrawLine(pen_Line, G1_base, Gt5_base + j * cond2_gdo_h_w, G19_base, Gt5_base + j * cond2_gdo_h_w)

            ' G_l ends at the last row's bottom and is the y origin for the notes. With cj = 2 and
            ' Gt5 = 600, it is 680. With cj = 0 it stays 0.
            G_l = Gt5_base + j * cond2_gdo_h_w
        Next j

        ' The vertical lines start at different header rows so that group titles stay unbroken.
        ' Group edges (G4, G9, G14, G19) start at Gt1. Item edges start at Gt2, and the hole/edge
        ' dividers at Gt3.
        e.DrawLine(pen_Line, G1_base, Gt1_base, G1_base, G_l)
        e.DrawLine(pen_Line, G2_base, Gt1_base, G2_base, G_l)
        ' The line at G3 starts at Gt2, leaving the size heading above width and height as one
        ' cell.
        e.DrawLine(pen_Line, G3_base, Gt2_base, G3_base, G_l)
        e.DrawLine(pen_Line, G4_base, Gt1_base, G4_base, G_l)

        e.DrawLine(pen_Line, G5_base, Gt2_base, G5_base, G_l)
        ' The lines at G6, G11 and G16 start at Gt3, splitting only the hole and edge stress
        ' columns below their shared heading.
        e.DrawLine(pen_Line, G6_base, Gt3_base, G6_base, G_l)
        e.DrawLine(pen_Line, G7_base, Gt2_base, G7_base, G_l)
        e.DrawLine(pen_Line, G8_base, Gt2_base, G8_base, G_l)
        e.DrawLine(pen_Line, G9_base, Gt1_base, G9_base, G_l)
        e.DrawLine(pen_Line, G10_base, Gt2_base, G10_base, G_l)
        e.DrawLine(pen_Line, G11_base, Gt3_base, G11_base, G_l)
        e.DrawLine(pen_Line, G12_base, Gt2_base, G12_base, G_l)
        e.DrawLine(pen_Line, G13_base, Gt2_base, G13_base, G_l)
        e.DrawLine(pen_Line, G14_base, Gt1_base, G14_base, G_l)
        e.DrawLine(pen_Line, G15_base, Gt2_base, G15_base, G_l)
        e.DrawLine(pen_Line, G16_base, Gt3_base, G16_base, G_l)
        e.DrawLine(pen_Line, G17_base, Gt2_base, G17_base, G_l)
        e.DrawLine(pen_Line, G18_base, Gt2_base, G18_base, G_l)
        e.DrawLine(pen_Line, G19_base, Gt1_base, G19_base, G_l)

        '****************************************************************************************************************************************************


        Dim picTL_v_pos As Single
        ' Despite its name, this is an x position. The main and summary figures start 20 right of
        ' TG19_base, past the notes column.
        picTL_v_pos = TG19_base

        '図形の配置コード
        If WelbeRa.Siji_No = 0 Then
            ' With support method 0, this image goes at TG13_base + 20 = 710, left of the main
            ' figure at TG19_base + 20 = 950. For other methods, TG13_base is 760 and TG18_base is
            ' 760 or 810, so this image (149 wide) would start at 780 and run into the main
            ' figure.
            Dim Bmp_Fig_kt As Image
            ' DrawImage throws when the image is Nothing, so each of the three source picture
            ' boxes must already hold an image when this runs.
            Bmp_Fig_kt = Result_image.TLGPictureBox.Image
            ' The image is placed at y = TL1_base (20), beside the upper table. It uses pic1_h
            ' (149) as its width and pic2_h (148) as its height.
            e.DrawImage(Bmp_Fig_kt, TG13_base + pic_gap_w, TL1_base, pic1_h, pic2_h)
        End If

        Dim Bmp_Fig_Main_kt As Image
        Bmp_Fig_Main_kt = Result_image.WallPictureBox.Image
        ' The main figure takes the top-right position at TG19_base + 20, which is 950 for support
        ' method 0. Its size is 210 by 148.
        e.DrawImage(Bmp_Fig_Main_kt, picTL_v_pos + pic_gap_w, TL1_base, pic1_w, pic2_w)

        Dim Bmp_Fig_Summary_kt As Image
        Bmp_Fig_Summary_kt = Result_image.GlassAbbrWPictureBox.Image
        ' The summary figure is aligned with the top of the glass list, at y = 260. At 240 high
        ' its bottom edge is at 500, the least start height the result table is given.
        e.DrawImage(Bmp_Fig_Summary_kt, picTL_v_pos + pic_gap_w, TGt1_base, pic3_w, pic3_h)

        '***********************************************************************************
        '   表の下に注記を出力
        '***********************************************************************************

        Dim info_nw_l As Single
        ' The notes start 20 below the result table: with G_l = 680 the first line is at y = 700.
        info_nw_l = title_r_margin + G_l
        Dim info_nw_w As Single
        ' Headings are placed at x = 10 and their texts at x = 80, with title_goukei_w setting the
        ' gap.
        info_nw_w = top_margin + title_l_margin
        Dim figNum As Integer

        ' figNum counts the note lines already written. Each line's y is the start plus figNum *
        ' 20, so incrementing after every line stacks them.
        figNum = 0

        ' A heading shares the line of its first note text. The following texts of the same
        ' heading go on later lines with no heading.
        e.DrawString("計算方法", New System.Drawing.Font(fontName, fnt3), System.Drawing.Brushes.Black, info_nw_w, info_nw_l + figNum * info_line_gap)
        e.DrawString(WelbeRa.Notes(2), New System.Drawing.Font(fontName, fnt3), System.Drawing.Brushes.Black, info_nw_w + title_goukei_w, info_nw_l + figNum * info_line_gap)
        figNum = figNum + 1
        e.DrawString(WelbeRa.Notes(5), New System.Drawing.Font(fontName, fnt3), System.Drawing.Brushes.Black, info_nw_w + title_goukei_w, info_nw_l + figNum * info_line_gap)
        figNum = figNum + 1

        e.DrawString("表の見方", New System.Drawing.Font(fontName, fnt3), System.Drawing.Brushes.Black, info_nw_w, info_nw_l + figNum * info_line_gap)
        e.DrawString(WelbeRa.Notes(12), New System.Drawing.Font(fontName, fnt3), System.Drawing.Brushes.Black, info_nw_w + title_goukei_w, info_nw_l + figNum * info_line_gap)
        figNum = figNum + 1
        e.DrawString(WelbeRa.Notes(15), New System.Drawing.Font(fontName, fnt3), System.Drawing.Brushes.Black, info_nw_w + title_goukei_w, info_nw_l + figNum * info_line_gap)
        figNum = figNum + 1

        ' The extra note line is written only when a multi-layer unit appeared in some row, or
        ' when notes_Flag was already 1 from an earlier call. It pushes the remaining lines down
        ' by 20.
        If notes_Flag = 1 Then
            e.DrawString(WelbeRa.Notes(16), New System.Drawing.Font(fontName, fnt3), System.Drawing.Brushes.Black, info_nw_w + title_goukei_w, info_nw_l + figNum * info_line_gap)
            figNum = figNum + 1
        End If

        ' The heading of the last group follows on the next free line: the fifth line without the
        ' extra note and the sixth with it.
        e.DrawString("ご注意", New System.Drawing.Font(fontName, fnt3), System.Drawing.Brushes.Black, info_nw_w, info_nw_l + figNum * info_line_gap)
        e.DrawString(WelbeRa.Notes(18), New System.Drawing.Font(fontName, fnt3), System.Drawing.Brushes.Black, info_nw_w + title_goukei_w, info_nw_l + figNum * info_line_gap)
        figNum = figNum + 1

        e.DrawString(WelbeRa.Notes(19), New System.Drawing.Font(fontName, fnt3), System.Drawing.Brushes.Black, info_nw_w + title_goukei_w, info_nw_l + figNum * info_line_gap)
        figNum = figNum + 1
        ' The final height is the y below the last note. For cj = 2 with no multi-layer row this
        ' is 700 + 6 * 20 = 820. With the extra note it is 840. The next call creates its bitmap
        ' at this height.
        PicBox_bottom = info_nw_l + figNum * info_line_gap
        '再度ピクチャーサイズの変更
        ClipPictureBox.Size = New Size(PicBox_W, PicBox_bottom)

        ' The graphics, pens, brush and region are disposed only after all drawing is done. The
        ' graphics object has to be released before the bitmap is shown.
        e.Dispose()
        pen_Line.Dispose()
        pen_Bold.Dispose()
        MyBrush_TableBG_AvailJudge_DPG.Dispose()
        TableBG_AvailJudge_DPG.Dispose()

        '描画したビットマップを表示
        Dim old_Image As Image = ClipPictureBox.Image
        ' The new bitmap is assigned before the old one is disposed, so the picture box never
        ' holds a disposed image.
        ClipPictureBox.Image = Bmp_Fig
        ' On the first call the picture box has no image, so there is nothing to dispose.
        If old_Image IsNot Nothing Then old_Image.Dispose()
    End Sub

End Class
