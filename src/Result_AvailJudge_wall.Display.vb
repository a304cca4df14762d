Partial Public Class Result_AvailJudge_wall
    Inherits System.Windows.Forms.Form

#Region "出力関数"

    ''' <summary>
    ''' Builds the whole result sheet as one bitmap: the conditions block at the top, the
    ''' per-row glass table, the load table below it, legend images to the right and notes at
    ''' the bottom. It then hands the bitmap to AvailJudgePictureBox and resizes the box. Every
    ''' position derives from the layout values declared first, so changing one width or height
    ''' moves everything after it. Rows come from indices 1 to cj of the WelbeRa display arrays
    ''' and index 0 is never read; cj above an array's upper bound throws
    ''' IndexOutOfRangeException at the first out-of-range row.
    ''' </summary>
    Private Sub Result_display()
        'DoubleBufferで新しく描く
        Dim canvas As New Bitmap(AvailJudgePictureBox.Width, AvailJudgePictureBox.Height)
        ' All drawing goes through this Graphics into the off-screen bitmap. Nothing reaches
        ' the screen until the bitmap is assigned to the box at the end, so the box never
        ' shows a half-drawn sheet.
        Dim myGraphics As Graphics = Graphics.FromImage(canvas)

        ' A new Bitmap starts fully transparent, so the whole canvas is filled first; without
        ' the fill the background would be whatever the box or printout sits on. A Region
        ' built from the full rectangle covers the same area as a plain rectangle fill.
        Dim myRectangle As Rectangle = New Rectangle(0, 0, AvailJudgePictureBox.Width, AvailJudgePictureBox.Height)
        ' myRectangle, and so the region, take the box's size as it stands when this method
        ' starts. That is the size the previous run set at its end. On a first run it is whatever
        ' size the form gave the box, and the height check at the end of this method redraws when
        ' the finished sheet needs more room.
        Dim myRegion As Region = New Region(myRectangle)
        ' Alpha 255 makes the fill fully opaque, so it replaces the bitmap's transparent pixels
        ' outright instead of blending with them. The tables, notes and legend images are all
        ' drawn over this light gray later, so the fill has to stay ahead of every other drawing
        ' call.
        Dim gray As SolidBrush = New SolidBrush(Color.FromArgb(255, 242, 242, 242))      '粗い印刷を考慮して着色（集計表用）
        ' FillRegion paints the region's interior with the brush. Because the region equals the
        ' full canvas rectangle, no strip along any border is left transparent.
        myGraphics.FillRegion(gray, myRegion)

        '表示書式
        stringFormat1.Alignment = StringAlignment.Center
        ' stringFormat1 centers text on both axes, so every DrawString that passes it takes
        ' the cell center, not the top-left corner. That is why table positions are written as
        ' the average of two edges. The field belongs to the class, so these settings also
        ' hold for any other use of it.
        stringFormat1.LineAlignment = StringAlignment.Center       '文字列の中央

        stringFormat2.Alignment = StringAlignment.Center       '文字列の真ん中

        ' Sizes are in points. Size a is used for nearly all text, b for one entry of the
        ' conditions block, c for the notes, and Font_size_small for the superscript "2" in
        ' the unit labels. Every DrawString builds its own Font from these values.
        Dim Font_size_a = 10.0F 'フォントサイズ
        Dim Font_size_b = 8.5F 'フォントサイズ
        ' Every heading and text line in the notes block at the bottom uses this size. The note
        ' line pitch is a separate value, Note_heignt, so a larger size here without a larger
        ' pitch makes the note lines crowd each other.
        Dim Font_size_c = 8.0F 'フォントサイズ
        ' If this family is absent, GDI+ substitutes another, and the fixed column widths do
        ' not adapt to the different text widths.
        Dim Font_name = "MS UI Gothic" 'フォントの種類

        ' One small size serves every superscript: the one in the glass table's area heading and
        ' those in all the load-unit headings of the lower table. A change here moves all of them
        ' together.
        Dim Font_size_small = 7.0F 'フォントサイズ（集計比較用）

        ' These offsets place the superscript "2" in "[m  ]" and "[N/m  ]". Because
        ' stringFormat1 centers the "2" on its point, they move it right from the cell center
        ' into the blank spaces left in the unit text, and 3 up. The area label uses 4 to the
        ' right; the load labels use three times that, 12, because their text is longer.
        ' Changing the unit text, its spaces or the font sizes means retuning these.
        Dim Offset_2_x = 4.0F '小さい字用のオフセット
        ' GDI+ y values grow downward, so this negative value lifts the small "2" above the
        ' vertical center of its unit text.
        Dim Offset_2_y = -3.0F '小さい字用のオフセット　上下方向

        Dim Separator_width = 20.0F '隔て幅

        ' This is the width the box gets at the end, and it must cover the rightmost legend
        ' image. With the default widths the widest case is Right_side_max 899 + Notes_width
        ' 20 + Wallpic_w 210 = 1129, one pixel inside 1130. Widening any table column, or the
        ' wall image, pushes that image past the box width.
        PicBox_W = 1130    '写真ボックス更新　横幅

        '前段エリア（概要記述）
        Dim upper_area_x_start = 10.0F '開始座標　左
        ' The left start of 10 above is also the left origin of both tables and of the notes,
        ' so changing it shifts the whole sheet sideways. A top of 0 puts the title row at the
        ' top edge of the canvas.
        Dim upper_area_y_start = 0.0F '開始座標　上

        ' These are the widths of the three zones of the conditions block. Labels start at 10,
        ' second-level labels at 10 + 80 = 90, values at 90 + 200 = 290, and the rules end at
        ' 290 + 340 = 630.
        Dim upper_section_1 = 80.0F
        Dim upper_section_2 = 200.0F
        ' Only Upper_col_3_x is derived from this width, and that value serves only as the right
        ' end of the conditions rules. Text in the value zone is not clipped there, so a long
        ' value simply runs past the ends of the rules.
        Dim upper_section_3 = 340.0F

        ' This is the row pitch of the conditions block: rule k sits at k times this value. The
        ' glass table is measured from the twelfth rule, so changing this moves the glass table,
        ' the lower table, the notes and the final box height by twelve times the change.
        Dim Sub_separator_width = 20.0F '前段の行の高さ

        ' Text in the conditions block is drawn without stringFormat1, so its point is the
        ' top-left of the text. The 5 drops each label below its rule line.
        Dim Noset_height = 5.0F '前段の行間オフセット

        '中段左：ガラス構成表
        Dim mid_left_area_x_start = 0.0F '開始座標　左
        ' This is the gap between the last conditions rule (240) and the top of the glass
        ' table, giving Table_start_down_y = 260.
        Dim mid_left_area_y_start = 20.0F '開始座標　上
        ' Each of the three heading rows is 20 high, so data rows start at 260 + 60 = 320.
        Dim mid_left_header_height = 20.0F '見出し行の高さ

        ' mid_left_section_1 is not a column width. It is used only as the height of each
        ' glass data row, 50 here, which leaves room for three stacked text lines one third of
        ' a row apart.
        Dim mid_left_section_1 = 50.0F
        Dim mid_left_section_2 = 5.0F
        Dim mid_left_section_3 = 5.0F
        ' These are the widths of the first table columns in order: 50 for the row number, 50
        ' for the floor, 60 for the height above ground, then 50 each for the two glass sizes
        ' and the area. The height column is dropped when WelbeRa.Wind_load_set_Flag is set.
        Dim mid_left_section_4 = 50.0F
        ' This floor column runs from 60 to 110, and so does the lower table's floor column, which
        ' is set separately as mid_right_section_2. The two tables line up there only while both
        ' widths stay 50.
        Dim mid_left_section_5 = 50.0F
        ' This is the only column of the glass table that can disappear. Under
        ' WelbeRa.Wind_load_set_Flag the width is not set to 0; the edge calculation below just
        ' skips adding it.
        Dim mid_left_section_6 = 60.0F
        ' This is the first size column. In the layout for non-zero WelbeRa.Siji_No it is headed
        ' 支持辺 instead of 幅.
        Dim mid_left_section_7 = 50.0F
        ' This is the second size column, headed 高さ or フリー辺 depending on which layout branch runs.
        Dim mid_left_section_8 = 50.0F
        ' The area column holds the third size value. Its heading unit is built from "[m  ]" plus
        ' a small "2".
        Dim mid_left_section_9 = 50.0F
        ' Sections 10 to 20 are the composition columns, running from outdoor to indoor. They
        ' repeat as pane 75, narrow gap 26, pane 72, separator 30, so each group of up to two
        ' panes and their inner gap sits between separators. With the defaults the composition
        ' spans x 320 to 899.
        Dim mid_left_section_10 = 75.0F
        ' The narrow column between the two panes of a group holds the gap between them: the gap
        ' code on the upper text line and, where one is set, the thickness text on the lower line.
        Dim mid_left_section_11 = 26.0F
        ' This is the second pane of group 1. It is 3 narrower than the first pane column, which
        ' is why edge 9 lands at 493 rather than 496.
        Dim mid_left_section_12 = 72.0F
        ' This first separator column, 30 wide, lies between group 1 and group 2. It takes a gap
        ' that starts a new group, and its heading cell shows "-".
        Dim mid_left_section_13 = 30.0F
        ' This is the first pane column of group 2. Pane 1 lands here whenever the first gap
        ' starts a new group.
        Dim mid_left_section_14 = 75.0F
        ' This is group 2's narrow gap column, centered at 611 with the defaults.
        Dim mid_left_section_15 = 26.0F
        ' This is group 2's second pane column, centered at 660 with the defaults.
        Dim mid_left_section_16 = 72.0F
        ' The second separator, between group 2 and group 3, also has a "-" heading cell.
        Dim mid_left_section_17 = 30.0F
        ' This is the first pane column of group 3. It is filled only when the panes and the gaps
        ' that start new groups reach a third group.
        Dim mid_left_section_18 = 75.0F
        ' This is group 3's narrow gap column. A gap at index 2, 3 or 4 lands here, depending on
        ' the pane count and the gap codes.
        Dim mid_left_section_19 = 26.0F
        ' This is the last pane column. Its right edge, edge 17 (899 by default), is the right
        ' frame of the layout for WelbeRa.Siji_No 0 and the end of every row rule there.
        Dim mid_left_section_20 = 72.0F
        ' Section 21 adds no table column. It only widens edge 18, which feeds Right_side_max
        ' and so can move the legend images right.
        Dim mid_left_section_21 = 0.0F

        '計算内容なしで幅を詰める
        If WelbeRa.Siji_No <> 0 Then
            ' When WelbeRa.Siji_No is not 0, the composition keeps two groups with wider cells
            ' (80 and 40). Sections 17 to 20 become 0, so edges 14 to 17 all coincide with
            ' edge 13 at 760, and that branch of the table ends at edge 13.
            mid_left_section_10 = 80.0F
            ' With these values the narrow gap columns and the one remaining separator all become
            ' 40 wide.
            mid_left_section_11 = 40.0F
            ' The second outdoor pane is now 80, the same as the first.
            mid_left_section_12 = 80.0F
            ' This is the single separator between the outdoor and indoor groups, centered at 540
            ' by default.
            mid_left_section_13 = 40.0F
            ' This is the first indoor pane column, centered at 600.
            mid_left_section_14 = 80.0F
            ' This is the indoor group's narrow gap column, centered at 660.
            mid_left_section_15 = 40.0F
            ' This is the second indoor pane, centered at 720. Its right edge, edge 13 at 760, is
            ' the right frame of this layout.
            mid_left_section_16 = 80.0F
            ' A zero second separator, together with the three zero widths below it, removes the
            ' third group entirely.
            mid_left_section_17 = 0.0F
            mid_left_section_18 = 0.0F
            mid_left_section_19 = 0.0F
            mid_left_section_20 = 0.0F
        End If

        ' For WelbeRa.Siji_No 3 to 6, edge 18 moves 50 right of edge 17. With the defaults
        ' this changes the image position only when WelbeRa.Wind_load_set_Flag is set: 750
        ' then beats the lower table's 425. Without the flag the lower table's 855 still beats
        ' 810.
        If WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Or WelbeRa.Siji_No = 6 Then
            ' Among non-zero values of WelbeRa.Siji_No, this is the only width in the glass table
            ' that differs for 3 to 6.
            mid_left_section_21 = 50.0F
        End If

        '中段右：判定表
        Dim mid_right_x_offset = 0.0F '開始座標　左オフセット
        ' The lower table starts 20 below the last glass row.
        Dim mid_right_y_offset = 20.0F '開始座標　上オフセット

        ' This is the heading row pitch of the lower table. With WelbeRa.Siji_No 0 there are
        ' three heading rows, 60 in all. Other values double the middle row to 40 to hold the
        ' two-line deflection heading, making 80.
        Dim mid_right_1st_width = 20.0F '見出し行の高さ
        ' This is the height of each lower-table data row: row n spans Table_left_3rd_y + (n −
        ' 1) × 40 to Table_left_3rd_y + n × 40. The same value also spaces the two lines of
        ' the deflection heading, 20 apart.
        Dim Pressure_width = 40.0F '行の高さ

        Dim mid_right_1st_offset = 5.0F
        Dim mid_right_2nd_offset = 5.0F

        ' These are the lower table widths in order: number 50, floor 50, two glass sizes of
        ' 50 each. Then come three blocks of design load 60, allowable load 60, result 45 and
        ' deflection 50, for positive, general negative and corner negative pressure, matching
        ' the headings drawn later.
        Dim mid_right_section_1 = 50.0F
        ' This is the floor column of the lower table, 60 to 110 by default, matching the glass
        ' table's floor column.
        Dim mid_right_section_2 = 50.0F
        ' This is the first size column of the lower table. It holds index 0, or index 1 for
        ' WelbeRa.Siji_No 1 and 2.
        Dim mid_right_section_3 = 50.0F
        ' This is the second size column, ending at edge 4 (210). The first pressure block begins
        ' at that edge.
        Dim mid_right_section_4 = 50.0F
        ' This is the positive design load column. Its unit heading puts the superscript 12 right
        ' of the cell center, which is 18 inside the cell's right edge.
        Dim mid_right_section_5 = 60.0F
        ' This is the positive allowable load column, 270 to 330 by default.
        Dim mid_right_section_6 = 60.0F
        ' This is the positive result column, the narrowest at 45, centered at 352.5.
        Dim mid_right_section_7 = 45.0F
        ' This is the positive deflection column. It is set to 0 for WelbeRa.Siji_No 0, which
        ' moves every later edge 50 left.
        Dim mid_right_section_8 = 50.0F
        ' This is the general negative design load, the first column of the second block. Under
        ' the flag this column and every one after it collapse onto edge 8.
        Dim mid_right_section_9 = 60.0F
        ' This is the general negative allowable load, centered at 515 for WelbeRa.Siji_No 1 and
        ' 2.
        Dim mid_right_section_10 = 60.0F
        ' This is the general negative result, 45 wide like the positive one.
        Dim mid_right_section_11 = 45.0F
        ' This is the general negative deflection, zeroed for WelbeRa.Siji_No 0.
        Dim mid_right_section_12 = 50.0F
        ' This is the corner negative design load, which starts the third block at edge 12.
        Dim mid_right_section_13 = 60.0F
        ' This is the corner negative allowable load, centered at 730 for WelbeRa.Siji_No 1 and 2.
        Dim mid_right_section_14 = 60.0F
        ' This is the corner negative result, centered at 782.5 for WelbeRa.Siji_No 1 and 2.
        Dim mid_right_section_15 = 45.0F
        ' This is the corner deflection, the last column. Its right edge, edge 16, ends the row
        ' rules, and together with the glass table it decides where the legend images go.
        Dim mid_right_section_16 = 50.0F

        'たわみ欄なし
        If WelbeRa.Siji_No = 0 Then
            ' With WelbeRa.Siji_No 0 the three deflection columns get zero width, so their
            ' edges coincide with the next edge and no empty column appears. For values 3 to 6
            ' these columns keep 50, but deflection headings and values are drawn only for 1
            ' and 2.
            mid_right_section_8 = 0.0F
            mid_right_section_12 = 0.0F
            ' Removing three 50-wide columns takes edge 16 from 855 to 705.
            mid_right_section_16 = 0.0F
        End If

        ' This is the gap between the rightmost table edge and the legend images.
        Dim Notes_width = 20.0F '凡例図の隔て幅

        '凡例図の大きさ
        Dim TLGP_W = 149
        ' These are drawn sizes in pixels; DrawImage with a width and height scales each image
        ' to them whatever its source size.
        Dim TLGP_H = 148
        ' The wall image's left edge is Right_side_max plus 20, so this width, added to that edge,
        ' has to stay within PicBox_W (1130) for the image to fit the box.
        Dim Wallpic_w = 210
        ' Starting at y 20, the wall image ends at 168, above the glass table's top at 260, so the
        ' two never overlap.
        Dim Wallpic_h = 148
        ' The glass abbreviation image is 30 narrower than the wall image and shares its left
        ' edge, so the wall image sets the sheet's right extent.
        Dim AbbrGlassPic_w = 180
        ' From the glass table's top at 260 this image reaches 500. With one glass row the lower
        ' table's rows also fall in that band, but they end at 705 or 855, left of the image,
        ' which starts at Right_side_max plus 20.
        Dim AbbrGlassPic_h = 240

        'ご留意事項の配置
        Dim Note_Separater = 0.0F
        ' This is the gap between the bottom of the lower table and the first note line.
        Dim Pic_bar = 20.0F
        ' This is the pitch of the note lines; each note gets exactly one line.
        Dim Note_heignt As Single = 20.0F
        ' Note text starts 70 right of its heading, so a heading wider than 70 would run into
        ' the text.
        Dim Note_spacing As Single = 70.0F

        '前段の行位置
        Dim Upper_line_1_y = upper_area_y_start + 1.0F * Sub_separator_width
        ' Line k sits at k × 20: 20 under the title, 80 above the load conditions and 240
        ' closing the block.
        Dim Upper_line_2_y = upper_area_y_start + 2.0F * Sub_separator_width
        ' Rule 3 at 60 heads the calculation-content row; that row's label and value sit 5 below
        ' it, at 65.
        Dim Upper_line_3_y = upper_area_y_start + 3.0F * Sub_separator_width
        ' Rule 4 at 80 heads the first load-condition row, the location, and is one of the 2-wide
        ' rules.
        Dim Upper_line_4_y = upper_area_y_start + 4.0F * Sub_separator_width
        ' Rule 5 at 100 is the first that starts at Upper_col_1_x, leaving the left zone open
        ' under the 設計荷重 label.
        Dim Upper_line_5_y = upper_area_y_start + 5.0F * Sub_separator_width
        ' Rule 6 at 120 heads the building type row.
        Dim Upper_line_6_y = upper_area_y_start + 6.0F * Sub_separator_width
        ' Rule 7 at 140 heads the H row.
        Dim Upper_line_7_y = upper_area_y_start + 7.0F * Sub_separator_width
        ' Rule 8 at 160 heads the b row.
        Dim Upper_line_8_y = upper_area_y_start + 8.0F * Sub_separator_width
        ' Rule 9 at 180 heads the a' row, whose value is derived below from H and b.
        Dim Upper_line_9_y = upper_area_y_start + 9.0F * Sub_separator_width
        ' Rule 10 at 200 heads the terrain roughness row, the one row whose text may be drawn
        ' smaller.
        Dim Upper_line_10_y = upper_area_y_start + 10.0F * Sub_separator_width
        ' Rule 11 at 220 heads the return period row, the last condition row.
        Dim Upper_line_11_y = upper_area_y_start + 11.0F * Sub_separator_width
        ' Rule 12 at 240 closes the block with a 2-wide rule, and the glass table's position is
        ' measured from it.
        Dim Upper_line_12_y = upper_area_y_start + 12.0F * Sub_separator_width

        ' Upper_col_1_x (90) holds both the values of rows 1 to 3 and the labels of rows 4 to
        ' 11. Upper_col_2_x (290) holds the values of rows 4 to 11.
        Dim Upper_col_1_x = upper_area_x_start + upper_section_1
        ' Upper_col_2_x is 290 by default. Every condition value from row 4 down, and every "-"
        ' placeholder, starts here.
        Dim Upper_col_2_x = Upper_col_1_x + upper_section_2
        ' Upper_col_3_x, 630 by default, is used only as the right end of the rules; no text is
        ' positioned from it.
        Dim Upper_col_3_x = Upper_col_2_x + upper_section_3

        ' The building name is joined straight onto the fixed title with no separator. The title
        ' is drawn 5 below the canvas top, above the first rule at 20.
        myGraphics.DrawString("板ガラスの耐風圧検討" & WelbeRa.Bldg_name, New Font(Font_name, Font_size_a), Brushes.Black, upper_area_x_start, upper_area_y_start + Noset_height)
        ' Rows 1 to 3 keep their labels at the left edge and their values at Upper_col_1_x, one
        ' zone further left than the values of the load conditions.
        myGraphics.DrawString("検討部位", New Font(Font_name, Font_size_a), Brushes.Black, upper_area_x_start, Upper_line_1_y + Noset_height)
        myGraphics.DrawString("支持方法", New Font(Font_name, Font_size_a), Brushes.Black, upper_area_x_start, Upper_line_2_y + Noset_height)
        myGraphics.DrawString("計算内容", New Font(Font_name, Font_size_a), Brushes.Black, upper_area_x_start, Upper_line_3_y + Noset_height)
        ' This label is drawn once in the left zone of row 4. The rules for rows 5 to 11 start
        ' at Upper_col_1_x, so it heads all eight condition rows as one tall cell.
        myGraphics.DrawString("設計荷重", New Font(Font_name, Font_size_a), Brushes.Black, upper_area_x_start, Upper_line_4_y + Noset_height)
        ' The value in this row depends on two flags, checked in order: WelbeRa.Wind_load_set_Flag
        ' first, then WelbeRa.V0_set_Flag.
        myGraphics.DrawString("建設予定地", New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_1_x, Upper_line_4_y + Noset_height)
        ' Unless the flag replaces it, the value in this row is drawn with the unit "[m/sec]"
        ' attached.
        myGraphics.DrawString("基準風速", New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_1_x, Upper_line_5_y + Noset_height)
        myGraphics.DrawString("建物の型", New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_1_x, Upper_line_6_y + Noset_height)
        ' Labels are drawn at a point without a layout box, so a label wider than 200 would run
        ' under the value drawn at Upper_col_2_x.
        myGraphics.DrawString("建物の高さと軒の高さとの平均H", New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_1_x, Upper_line_7_y + Noset_height)
        myGraphics.DrawString("建物の短辺長さb", New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_1_x, Upper_line_8_y + Noset_height)
        ' The a' value is not read from WelbeRa; it is computed just below from WelbeRa.Hi and
        ' WelbeRa.Haba.
        myGraphics.DrawString("隅角部のコーナーからの幅a'", New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_1_x, Upper_line_9_y + Noset_height)
        ' The roughness name is the one value in this block that can be drawn at a smaller size.
        myGraphics.DrawString("地表面粗度区分", New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_1_x, Upper_line_10_y + Noset_height)
        ' The value in this row is either a listed name or the free string WelbeRa.sai_dir, chosen
        ' by WelbeRa.RepPer_Flag.
        myGraphics.DrawString("再現期間", New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_1_x, Upper_line_11_y + Noset_height)

        ' The value shown for a' is 0.1 × min(b, 2H), taking H and b as the values drawn in
        ' the rows labelled with them (WelbeRa.Hi and WelbeRa.Haba). For example, H 12 and b
        ' 30 give min(30, 24) = 24, so a' = 2.4; with b 20 the result is 2.0. It is computed
        ' even when the flag below replaces every value with "-".
        Dim Sai_height = 2.0F * WelbeRa.Hi

        ' The test is strictly less than. When b equals 2H the value keeps 2H, which is the same
        ' number.
        If WelbeRa.Haba < Sai_height Then
            ' Sai_height now holds min(b, 2H). It is scaled by 0.1 only when it is formatted.
            Sai_height = WelbeRa.Haba
        End If
        ' Format1 is used for a' and Format2 for H and b. Both are format strings held in
        ' WelbeRa, so the digits shown follow whatever they contain.
        Dim Haba_disp = Format(Sai_height * 0.1, WelbeRa.Format1)
        ' H is formatted once here and reused in its row; the unit "  [m]" is appended when it is
        ' drawn.
        Dim Hi_disp = Format(WelbeRa.Hi, WelbeRa.Format2)
        ' Despite its similar name, this is the b value. Haba_disp above holds a', not b.
        Dim Haba_dosu_disp = Format(WelbeRa.Haba, WelbeRa.Format2)

        ' Each name list is indexed by the current selection number; a number beyond the
        ' list's upper bound throws IndexOutOfRangeException here.
        myGraphics.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_1_x, Upper_line_1_y + Noset_height)
        ' The support method text is looked up with the same WelbeRa.Siji_No that picks both table
        ' layouts, so the printed method name matches the shape of the tables below.
        myGraphics.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_1_x, Upper_line_2_y + Noset_height)
        ' WelbeRa.Cal_No picks the calculation content name; nothing else in this method reads it.
        myGraphics.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_1_x, Upper_line_3_y + Noset_height)

        ' When WelbeRa.Wind_load_set_Flag is set, every condition value shows "-". The same
        ' flag later removes the height column and the negative-pressure blocks.
        If WelbeRa.Wind_load_set_Flag <> True Then
            ' The location is printed only when WelbeRa.V0_set_Flag is set; otherwise the cell
            ' shows "-", while WelbeRa.V0 below is still printed.
            If WelbeRa.V0_set_Flag = True Then
                ' The prefecture and city are joined with a single space and start at
                ' Upper_col_2_x, like every condition value.
                myGraphics.DrawString(WelbeRa.disp_pref + " " + WelbeRa.disp_city, New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_2_x, Upper_line_4_y + Noset_height)
            Else
                ' The "-" marks the location as not set.
                myGraphics.DrawString("-", New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_2_x, Upper_line_4_y + Noset_height)
            End If

            ' WelbeRa.V0 is joined with &, so it is converted with the current culture's
            ' default text form, not through a format string.
            myGraphics.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_2_x, Upper_line_5_y + Noset_height)
            ' The building type is drawn without a unit, unlike the three length rows that follow
            ' it.
            myGraphics.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_2_x, Upper_line_6_y + Noset_height)
            ' H is shown with Format2, followed by two spaces and its unit.
            myGraphics.DrawString(Hi_disp & "  [m]", New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_2_x, Upper_line_7_y + Noset_height)
            ' b uses the same Format2 and unit as H, so the two rows line up in digits and suffix.
            myGraphics.DrawString(Haba_dosu_disp & "  [m]", New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_2_x, Upper_line_8_y + Noset_height)
            ' a' is 0.1 × min(b, 2H) formatted with Format1, so its digits may differ from those
            ' shown for H and b.
            myGraphics.DrawString(Haba_disp & "  [m]", New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_2_x, Upper_line_9_y + Noset_height)

            ' Entry 1 of WelbeRa.Sodo_Name is drawn at Font_size_b (8.5) and every other entry
            ' at 10, so reordering that list changes which text is shrunk.
            If WelbeRa.Sodo_No = 1 Then
                ' This is the only place in the sheet where the middle size, Font_size_b, is used.
                myGraphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(Font_name, Font_size_b), Brushes.Black, Upper_col_2_x, Upper_line_10_y + Noset_height)
            Else
                ' Every roughness entry other than 1 uses the normal 10-point size.
                myGraphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_2_x, Upper_line_10_y + Noset_height)
            End If

            ' WelbeRa.RepPer_Flag selects the listed name for WelbeRa.Sai_No; otherwise the
            ' string WelbeRa.sai_dir is shown as it stands.
            If WelbeRa.RepPer_Flag = True Then
                ' With WelbeRa.RepPer_Flag set, the return period comes from the name list,
                ' indexed by WelbeRa.Sai_No.
                myGraphics.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_2_x, Upper_line_11_y + Noset_height)
            Else
                ' Otherwise WelbeRa.sai_dir is drawn without any formatting or lookup, so it must
                ' already read as the text to show.
                myGraphics.DrawString(WelbeRa.sai_dir, New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_2_x, Upper_line_11_y + Noset_height)
            End If

        ElseIf WelbeRa.Wind_load_set_Flag = True Then
            ' There is one "-" for each of rows 4 to 11, and the labels stay, so the block
            ' keeps its shape.
            myGraphics.DrawString("-", New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_2_x, Upper_line_4_y + Noset_height)
            myGraphics.DrawString("-", New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_2_x, Upper_line_5_y + Noset_height)
            myGraphics.DrawString("-", New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_2_x, Upper_line_6_y + Noset_height)
            myGraphics.DrawString("-", New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_2_x, Upper_line_7_y + Noset_height)
            myGraphics.DrawString("-", New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_2_x, Upper_line_8_y + Noset_height)
            myGraphics.DrawString("-", New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_2_x, Upper_line_9_y + Noset_height)
            myGraphics.DrawString("-", New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_2_x, Upper_line_10_y + Noset_height)
            ' The last dash fills the return period row, just above the closing rule at 240.
            myGraphics.DrawString("-", New Font(Font_name, Font_size_a), Brushes.Black, Upper_col_2_x, Upper_line_11_y + Noset_height)
        End If

        ' This 2-wide rule at 20 separates the title from the first row and spans the full block
        ' width, 10 to 630.
        myGraphics.DrawLine(New Pen(Color.Black, 2), upper_area_x_start, Upper_line_1_y, Upper_col_3_x, Upper_line_1_y)
        ' The thin rules at 40 and 60 divide the three general rows, and both run the full width
        ' from the left edge.
        myGraphics.DrawLine(New Pen(Color.Black), upper_area_x_start, Upper_line_2_y, Upper_col_3_x, Upper_line_2_y)
        myGraphics.DrawLine(New Pen(Color.Black), upper_area_x_start, Upper_line_3_y, Upper_col_3_x, Upper_line_3_y)
        ' Rule 4 is 2 wide like the title rule and marks where the load conditions begin.
        myGraphics.DrawLine(New Pen(Color.Black, 2), upper_area_x_start, Upper_line_4_y, Upper_col_3_x, Upper_line_4_y)

        ' Rules 5 to 11 run from 90 to 630.
        myGraphics.DrawLine(New Pen(Color.Black), Upper_col_1_x, Upper_line_5_y, Upper_col_3_x, Upper_line_5_y)
        myGraphics.DrawLine(New Pen(Color.Black), Upper_col_1_x, Upper_line_6_y, Upper_col_3_x, Upper_line_6_y)
        myGraphics.DrawLine(New Pen(Color.Black), Upper_col_1_x, Upper_line_7_y, Upper_col_3_x, Upper_line_7_y)
        myGraphics.DrawLine(New Pen(Color.Black), Upper_col_1_x, Upper_line_8_y, Upper_col_3_x, Upper_line_8_y)
        myGraphics.DrawLine(New Pen(Color.Black), Upper_col_1_x, Upper_line_9_y, Upper_col_3_x, Upper_line_9_y)
        myGraphics.DrawLine(New Pen(Color.Black), Upper_col_1_x, Upper_line_10_y, Upper_col_3_x, Upper_line_10_y)
        myGraphics.DrawLine(New Pen(Color.Black), Upper_col_1_x, Upper_line_11_y, Upper_col_3_x, Upper_line_11_y)

        ' The closing rule at 240 is 2 wide. The block has no vertical rules, so its zones are set
        ' apart only by spacing.
        myGraphics.DrawLine(New Pen(Color.Black, 2), upper_area_x_start, Upper_line_12_y, Upper_col_3_x, Upper_line_12_y)

        '中段：ガラス構成表
        Dim Table_start_down_y = Upper_line_12_y + mid_left_area_y_start
        ' With the defaults the heading row edges are 260, 280, 300 and 320.
        Dim Table_start_down_1st_y = Table_start_down_y + 1.0F * mid_left_header_height
        ' The second heading row edge is 300 by default.
        Dim Table_start_down_2nd_y = Table_start_down_y + 2.0F * mid_left_header_height
        ' The data area starts here, at 320 by default; the top of row n is this plus (n − 1) ×
        ' 50.
        Dim Table_start_down_3rd_y = Table_start_down_y + 3.0F * mid_left_header_height

        ' Column edges are running sums of the widths, so each edge depends on every earlier
        ' width. The defaults for WelbeRa.Siji_No 0 without the flag are 10, 60, 110, 170,
        ' 220, 270, 320, 395, 421, 493, 523, 598, 624, 696, 726, 801, 827, 899, 899.
        Dim Table_start_left_x = upper_area_x_start + mid_left_area_x_start
        ' Edge 1 (60 by default) is where every heading rule and row rule of this table starts.
        Dim Table_start_left_1st_x = Table_start_left_x + mid_left_section_4
        ' Edge 2 (110) closes the floor column.
        Dim Table_start_left_2nd_x = Table_start_left_1st_x + mid_left_section_5
        ' This edge is declared without a value because its value depends on the flag tested
        ' below.
        Dim Table_start_left_3rd_x As Single
        ' With the flag set, the height column is removed by making edge 3 equal to edge 2
        ' (110), so every later edge moves 60 left. The height heading and values are skipped
        ' to match.
        If WelbeRa.Wind_load_set_Flag <> True Then
            ' Without the flag, edge 3 is 170 and the height column spans 110 to 170.
            Table_start_left_3rd_x = Table_start_left_2nd_x + mid_left_section_6
        Else
            ' With the flag, edge 3 is 110 and every later edge is 60 smaller: edge 6 becomes 260
            ' and edge 17 becomes 839.
            Table_start_left_3rd_x = Table_start_left_2nd_x
        End If
        ' Edge 4 (220 by default) ends the first size column.
        Dim Table_start_left_4th_x = Table_start_left_3rd_x + mid_left_section_7
        ' Edge 5 (270) ends the second size column and starts the area column.
        Dim Table_start_left_5th_x = Table_start_left_4th_x + mid_left_section_8
        ' Edge 6 (320) ends the area column and starts the composition. Both layouts share this
        ' value because their widths differ only from section 10 on.
        Dim Table_start_left_6th_x = Table_start_left_5th_x + mid_left_section_9
        ' Edge 7, 395 for WelbeRa.Siji_No 0 and 400 otherwise, ends the first pane column.
        Dim Table_start_left_7th_x = Table_start_left_6th_x + mid_left_section_10
        ' Edge 8, 421 or 440, ends the first narrow gap column.
        Dim Table_start_left_8th_x = Table_start_left_7th_x + mid_left_section_11
        ' Edge 9, 493 or 520, ends group 1 and gets a vertical rule.
        Dim Table_start_left_9th_x = Table_start_left_8th_x + mid_left_section_12
        ' Edge 10, 523 or 560, ends the first separator and starts the next group.
        Dim Table_start_left_10th_x = Table_start_left_9th_x + mid_left_section_13
        ' Edge 11 is 598 for WelbeRa.Siji_No 0 and 640 otherwise.
        Dim Table_start_left_11th_x = Table_start_left_10th_x + mid_left_section_14
        ' Edge 12 is 624 or 680.
        Dim Table_start_left_12th_x = Table_start_left_11th_x + mid_left_section_15
        ' Edge 13, 696 or 760, is the right frame of the two-group layout and also the left
        ' reference for the first legend image.
        Dim Table_start_left_13th_x = Table_start_left_12th_x + mid_left_section_16
        ' Edge 14 is 726 for WelbeRa.Siji_No 0. For other values it equals edge 13, because
        ' section 17 is 0.
        Dim Table_start_left_14th_x = Table_start_left_13th_x + mid_left_section_17
        ' Edge 15 is 801, or equal to edge 13 in the two-group layout.
        Dim Table_start_left_15th_x = Table_start_left_14th_x + mid_left_section_18
        ' Edge 16 is 827, or equal to edge 13 in the two-group layout.
        Dim Table_start_left_16th_x = Table_start_left_15th_x + mid_left_section_19
        ' Edge 17, 899 for WelbeRa.Siji_No 0, is the right frame of that layout.
        Dim Table_start_left_17th_x = Table_start_left_16th_x + mid_left_section_20
        ' Edge 18 is read only for Right_side_max; no text or rule of the table uses it.
        Dim Table_start_left_18th_x = Table_start_left_17th_x + mid_left_section_21

        ' This is set inside the row loop to the bottom of the last row. If cj is below 1 the
        ' loop never runs and the value stays 0, so the lower table is placed from y 20, near
        ' the top of the canvas.
        Dim Table_bottom_y As Single

        ' Both branches below draw the same heading pattern and the same row loop with different
        ' column sets, so a change to one row layout usually needs a matching change in the other
        ' branch.
        If WelbeRa.Siji_No = 0 Then

            ' The row-number and floor headings are centered across all three heading rows,
            ' 260 to 320, center 290.
            myGraphics.DrawString("＃", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_x + Table_start_left_1st_x) / 2.0F, (Table_start_down_y + Table_start_down_3rd_y) / 2.0F, stringFormat1)

            ' Under the flag, the floor heading changes, and the three-piece height heading is
            ' dropped along with its column.
            If WelbeRa.Wind_load_set_Flag <> True Then
                ' 階数 is centered over all three heading rows, at (85, 290) by default.
                myGraphics.DrawString("階数", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_1st_x + Table_start_left_2nd_x) / 2.0F, (Table_start_down_y + Table_start_down_3rd_y) / 2.0F, stringFormat1)

                ' The height heading is split into three pieces, one per heading row, because
                ' text drawn at a point does not wrap to fit a cell.
                myGraphics.DrawString("地盤面か", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_2nd_x + Table_start_left_3rd_x) / 2.0F, (Table_start_down_y + Table_start_down_1st_y) / 2.0F, stringFormat1)  '地盤面からの高さ
                ' The middle piece sits at y 290, centered in heading row 2.
                myGraphics.DrawString("らの高さ", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_2nd_x + Table_start_left_3rd_x) / 2.0F, (Table_start_down_1st_y + Table_start_down_2nd_y) / 2.0F, stringFormat1)  '地盤面からの高さ
                ' The unit sits in heading row 3 at y 310, the same row as the size units.
                myGraphics.DrawString("[m]", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_2nd_x + Table_start_left_3rd_x) / 2.0F, (Table_start_down_2nd_y + Table_start_down_3rd_y) / 2.0F, stringFormat1)  '地盤面からの高さ
            Else
                ' With the flag set the floor column is headed "層" instead of "階数", and the
                ' same dispW_kaisuu values fill it.
                myGraphics.DrawString("層", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_1st_x + Table_start_left_2nd_x) / 2.0F, (Table_start_down_y + Table_start_down_3rd_y) / 2.0F, stringFormat1)
            End If

            ' "ガラス寸法" spans edges 3 to 6 in the first heading row; the three sub-headings and
            ' their units fill rows 2 and 3 of the same span.
            myGraphics.DrawString("ガラス寸法", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_3rd_x + Table_start_left_6th_x) / 2.0F, (Table_start_down_y + Table_start_down_1st_y) / 2.0F, stringFormat1)
            ' 幅 is centered over edges 3 to 4 in heading row 2, at (195, 290) by default.
            myGraphics.DrawString("幅", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_3rd_x + Table_start_left_4th_x) / 2.0F, (Table_start_down_1st_y + Table_start_down_2nd_y) / 2.0F, stringFormat1)
            ' 高さ is centered over edges 4 to 5, at x 245.
            myGraphics.DrawString("高さ", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_4th_x + Table_start_left_5th_x) / 2.0F, (Table_start_down_1st_y + Table_start_down_2nd_y) / 2.0F, stringFormat1)
            ' 面積 is centered over edges 5 to 6, at x 295, directly above the area unit.
            myGraphics.DrawString("面積", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_5th_x + Table_start_left_6th_x) / 2.0F, (Table_start_down_1st_y + Table_start_down_2nd_y) / 2.0F, stringFormat1)

            ' This is the [mm] unit for the first size column, at y 310.
            myGraphics.DrawString("[mm]", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_3rd_x + Table_start_left_4th_x) / 2.0F, (Table_start_down_2nd_y + Table_start_down_3rd_y) / 2.0F, stringFormat1)
            ' This is the [mm] unit for the second size column.
            myGraphics.DrawString("[mm]", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_4th_x + Table_start_left_5th_x) / 2.0F, (Table_start_down_2nd_y + Table_start_down_3rd_y) / 2.0F, stringFormat1)
            ' The spaces in "[m  ]" leave room for the superscript "2" drawn next, and the two
            ' together read as square metres. With the defaults the cell center is (295, 310)
            ' and the "2" is centered at (299, 307).
            myGraphics.DrawString("[m  ]", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_5th_x + Table_start_left_6th_x) / 2.0F, (Table_start_down_2nd_y + Table_start_down_3rd_y) / 2.0F, stringFormat1)
            myGraphics.DrawString("2", New Font(Font_name, Font_size_small), Brushes.Black, (Table_start_left_5th_x + Table_start_left_6th_x) / 2.0F + Offset_2_x, (Table_start_down_2nd_y + Table_start_down_3rd_y) / 2.0F + Offset_2_y, stringFormat1)

            ' The composition heading spans edges 6 to 17 (320 to 899). Heading row 2 gives
            ' the outdoor-to-indoor direction and explains the text lines of each pane; row 3
            ' names the three groups.
            myGraphics.DrawString("ガラス構成", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_17th_x) / 2.0F, (Table_start_down_y + Table_start_down_1st_y) / 2.0F, stringFormat1)

            ' The arrows put the outdoor side on the left (edges 6–8) and the indoor side on
            ' the right (15–17), which is the order in which panes are drawn.
            myGraphics.DrawString("←室外側", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_8th_x) / 2.0F, (Table_start_down_1st_y + Table_start_down_2nd_y) / 2.0F, stringFormat1)
            ' The explanation over edges 8 to 15 is centered at 611 by default, between the two
            ' arrow labels.
            myGraphics.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_1st_y + Table_start_down_2nd_y) / 2.0F, stringFormat1)
            ' 室内側→ is centered over edges 15 to 17, at 850 by default.
            myGraphics.DrawString("室内側→", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_15th_x + Table_start_left_17th_x) / 2.0F, (Table_start_down_1st_y + Table_start_down_2nd_y) / 2.0F, stringFormat1)

            ' "層1", "層2" and "層3" head edges 6–9, 10–13 and 14–17. The "-" cells over 9–10 and
            ' 13–14 are the separator columns that take gaps between groups.
            myGraphics.DrawString("層1", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_2nd_y + Table_start_down_3rd_y) / 2.0F, stringFormat1)
            ' The first "-" sits at 508, over the first separator column.
            myGraphics.DrawString("-", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_2nd_y + Table_start_down_3rd_y) / 2.0F, stringFormat1)
            ' 層2 is centered over edges 10 to 13, at 609.5.
            myGraphics.DrawString("層2", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_2nd_y + Table_start_down_3rd_y) / 2.0F, stringFormat1)
            ' The second "-" sits at 711, over the second separator.
            myGraphics.DrawString("-", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_13th_x + Table_start_left_14th_x) / 2.0F, (Table_start_down_2nd_y + Table_start_down_3rd_y) / 2.0F, stringFormat1)
            ' 層3 is centered over edges 14 to 17, at 812.5.
            myGraphics.DrawString("層3", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_17th_x) / 2.0F, (Table_start_down_2nd_y + Table_start_down_3rd_y) / 2.0F, stringFormat1)

            ' Partial rules build merged heading cells. The top rule runs from edge 1, the
            ' rule under row 1 covers only the size block (edges 3 to 6), the rule under row 2
            ' covers only the composition (6 to 17), and the rule under row 3 closes the
            ' heading.
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_1st_x, Table_start_down_y, Table_start_left_17th_x, Table_start_down_y)
            ' The rule under heading row 1 is at 280 and runs from 170 to 320, so only the size
            ' block is split below its title.
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_3rd_x, Table_start_down_1st_y, Table_start_left_6th_x, Table_start_down_1st_y)
            ' The rule under heading row 2 is at 300 and runs from 320 to 899.
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_6th_x, Table_start_down_2nd_y, Table_start_left_17th_x, Table_start_down_2nd_y)
            ' The rule under heading row 3 is at 320 and runs the full width from 60 to 899; data
            ' rows start below it.
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_1st_x, Table_start_down_3rd_y, Table_start_left_17th_x, Table_start_down_3rd_y)

            ' Rows run from 1 to cj inclusive; with the defaults row n spans 320 + (n − 1) ×
            ' 50 to 320 + n × 50.
            Dim count1 As Integer = cj
            ' The row index count2 reads the same position in every dispW and disp array, so row n
            ' here and row n of the lower table describe the same entry.
            For count2 = 1 To count1

                ' The y expression is the midpoint of row count2, (top + bottom) / 2; for row
                ' 2 that is (370 + 420) / 2 = 395. The Integer row number is passed where a
                ' String is expected, which compiles only while Option Strict is off.
                myGraphics.DrawString(count2, New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_x + Table_start_left_1st_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1) / 2.0F, stringFormat1)
                ' dispW_kaisuu fills the floor column whether it is headed "階数" or "層".
                myGraphics.DrawString(WelbeRa.dispW_kaisuu(count2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_1st_x + Table_start_left_2nd_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1) / 2.0F, stringFormat1)
                If WelbeRa.Wind_load_set_Flag <> True Then
                    ' The height value is skipped under the flag so that nothing lands in the
                    ' removed column, which now has zero width.
                    myGraphics.DrawString(WelbeRa.dispW_Grnd_GlsTop_h(count2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_2nd_x + Table_start_left_3rd_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1) / 2.0F, stringFormat1)
                End If
                ' In this branch indices 0, 1 and 2 of dispW_K_G_size go to the width, height
                ' and area columns in that order.
                myGraphics.DrawString(WelbeRa.dispW_K_G_size(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_3rd_x + Table_start_left_4th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1) / 2.0F, stringFormat1)
                ' Index 1 goes to the second size column, centered at 245.
                myGraphics.DrawString(WelbeRa.dispW_K_G_size(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_4th_x + Table_start_left_5th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1) / 2.0F, stringFormat1)
                ' Index 2, the area, is centered at 295 and drawn as stored, so its digits follow
                ' whatever format was applied when it was stored.
                myGraphics.DrawString(WelbeRa.dispW_K_G_size(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_5th_x + Table_start_left_6th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1) / 2.0F, stringFormat1)

                ' The value of disp_Num_glass is the highest pane index drawn. 0 draws pane 0
                ' only, 1 draws panes 0 and 1 with gap 0, and so on up to 5, which draws panes
                ' 0 to 5 with gaps 0 to 4. Values outside 0 to 5 match no block below and
                ' leave the composition cells of the row empty, while the number, floor and
                ' size columns are still drawn.
                If WelbeRa.disp_Num_glass(count2) = 0 Then
                    '単板
                    myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    ' The second name line sits at the row's midpoint (345 for row 1). The first
                    ' name line sits a third of the row higher (328.3), and the thickness a third
                    ' lower (361.7).
                    myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    ' A single pane needs no gap text, so only the first pane column, centered at
                    ' 357.5, is filled.
                    myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                End If

                ' For two panes the single gap decides the layout. "A" or "L" puts the gap in
                ' separator column 9–10 and pane 1 at the start of group 2 (10–11). Any other
                ' code keeps both panes in group 1, with the gap in the narrow column 7–8 and
                ' pane 1 in 8–9. The general rule for every count is that a group holds at
                ' most two panes with their inner gap, and a gap between groups goes into a
                ' 30-wide separator column.
                If WelbeRa.disp_Num_glass(count2) = 1 Then
                    '2層複層
                    If WelbeRa.dispW_G_G_gap(count2, 0) = "A" Or WelbeRa.dispW_G_G_gap(count2, 0) = "L" Then
                        '隙間が空気またはAL
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        ' Pane 0 takes its usual three lines in the first pane column, centered at
                        ' 357.5.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' When the gap leads to a new group its text goes in the 30-wide
                        ' separator column; the pane after it then starts at edge 10.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        ' Gap cells use only the top and bottom lines: the gap code on top and the
                        ' dispW_G_G_gapL text below, with the middle line left empty. With the
                        ' defaults this gap sits at x 508.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Pane 1 opens group 2, centered at 560.5 by default.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    Else
                        '隙間が空気またはAL以外
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        ' Pane 0 is drawn the same way in both cases; only the gap and pane 1
                        ' move.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' The gap stays inside group 1, in the narrow column centered at 408.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_7th_x + Table_start_left_8th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_7th_x + Table_start_left_8th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Pane 1 completes group 1, centered at 457.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    End If
                End If

                ' For three panes, an "A" first gap puts pane 1 in group 2. Then an "A" second
                ' gap sends pane 2 to group 3 (gap in 13–14, pane in 14–15), and any other
                ' code keeps it in group 2 (gap in 11–12, pane in 12–13). If the first gap is
                ' not "A", panes 0 and 1 share group 1, and the second gap goes to separator
                ' 9–10 whatever its code, with pane 2 starting group 2. Only "A" is tested at
                ' this count, so "L" gets the narrow-column placement.
                If WelbeRa.disp_Num_glass(count2) = 2 Then
                    '組数ごとの空気層
                    If WelbeRa.dispW_G_G_gap(count2, 0) = "A" Then
                        '第一層は空気
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        ' In both branches pane 0 is drawn in the first pane column.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' An "A" first gap goes to the first separator, at x 508.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Pane 1 then opens group 2, at 560.5.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Only the second gap decides whether pane 2 shares group 2 or opens group
                        ' 3.
                        If WelbeRa.dispW_G_G_gap(count2, 1) = "A" Then
                            '第二層は空気
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_13th_x + Table_start_left_14th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            ' The second separator, centered at 711, holds this gap's thickness
                            ' text under its code.
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_13th_x + Table_start_left_14th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                            ' Pane 2 opens group 3 at 763.5, so group 2 holds pane 1 alone.
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        Else
                            '第二層は空気以外
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_11th_x + Table_start_left_12th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            ' Kept inside group 2, the second gap sits in the narrow column at
                            ' 611.
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_11th_x + Table_start_left_12th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                            ' Pane 2 completes group 2, at 660.
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        End If

                    Else
                        '第一層は空気以外
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' The first gap stays in group 1's narrow column, at 408.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_7th_x + Table_start_left_8th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_7th_x + Table_start_left_8th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Pane 1 completes group 1, at 457.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' The second gap goes to the first separator at 508 without its code being
                        ' checked.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Pane 2 opens group 2 at 560.5, and group 3 stays empty for this row.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    End If

                End If

                ' For four panes, with at most two per group: if the first gap is "A", pane 0
                ' stands alone and gap 0 goes to 9–10. A second "A" then gives groups (1) and
                ' (2, 3), with gap 2 placed in the narrow column 15–16 without being tested.
                ' Otherwise the groups are (1, 2) and (3), with gap 2 in separator 13–14, also
                ' untested. If the first gap is not "A", panes 0 and 1 form group 1 and gap 1
                ' goes to 9–10 untested. A third gap of "A" then gives groups (2) and (3);
                ' otherwise panes 2 and 3 share group 2.
                If WelbeRa.disp_Num_glass(count2) = 3 Then

                    ' The first gap code splits the four-pane layouts into two families: pane 0
                    ' alone, or panes 0 and 1 together.
                    If WelbeRa.dispW_G_G_gap(count2, 0) = "A" Then
                        '第一層は空気
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Pane 0 alone forms group 1, and the gap after it goes to the first
                        ' separator at 508.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' The second gap decides where the second separator falls: right after
                        ' pane 1, or after pane 2.
                        If WelbeRa.dispW_G_G_gap(count2, 1) = "A" Then
                            '第二層は空気
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            ' Pane 1 opens group 2, at 560.5.
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            ' Gap 1 goes to the second separator at 711, so pane 1 stands alone in
                            ' group 2.
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_13th_x + Table_start_left_14th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_13th_x + Table_start_left_14th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                            ' Panes 2 and 3 share group 3; pane 2 is centered at 763.5.
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            ' Gap 2 is placed in group 3's narrow column at 814 without its code
                            ' being tested.
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_15th_x + Table_start_left_16th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_15th_x + Table_start_left_16th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                            ' Pane 3 ends the row at 863, in the last pane column.
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_16th_x + Table_start_left_17th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_16th_x + Table_start_left_17th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 3), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_16th_x + Table_start_left_17th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        Else
                            '第二層は空気以外
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            ' On this path panes 1 and 2 share group 2; pane 1 is centered at
                            ' 560.5.
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            ' Gap 1 stays in group 2's narrow column, at 611.
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_11th_x + Table_start_left_12th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_11th_x + Table_start_left_12th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                            ' Pane 2 completes group 2, at 660.
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            ' Gap 2 goes to the second separator at 711 without its code being
                            ' tested.
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_13th_x + Table_start_left_14th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_13th_x + Table_start_left_14th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                            ' Pane 3 stands alone in group 3, at 763.5.
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 3), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        End If

                    Else
                        '第一層は空気以外
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Panes 0 and 1 share group 1, with gap 0 between them at 408.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_7th_x + Table_start_left_8th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_7th_x + Table_start_left_8th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Pane 1 completes group 1, at 457.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Gap 1 closes group 1 from the first separator, at 508.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' On this path only the third gap is tested.
                        If WelbeRa.dispW_G_G_gap(count2, 2) = "A" Then
                            '第三層は空気
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            ' Pane 2 opens group 2, at 560.5.
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            ' An "A" third gap goes to the second separator at 711, leaving pane 2
                            ' alone in group 2.
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_13th_x + Table_start_left_14th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_13th_x + Table_start_left_14th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                            ' Pane 3 opens group 3, at 763.5.
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 3), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        Else
                            '第三層は空気以外
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            ' On this path pane 2 shares group 2 with pane 3.
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            ' Gap 2 sits in group 2's narrow column, at 611.
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_11th_x + Table_start_left_12th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_11th_x + Table_start_left_12th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                            ' Pane 3 completes group 2 at 660, and group 3 stays empty for this
                            ' row.
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 3), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        End If

                    End If

                End If

                ' Five panes need exactly two separator gaps, so only three placements are
                ' drawn, tested in this order with the first match winning. "A" at gaps 0 and
                ' 2 gives groups (0), (1, 2), (3, 4). "A" at gaps 1 and 2 gives (0, 1), (2),
                ' (3, 4). "A" at gaps 1 and 3 gives (0, 1), (2, 3), (4). Any other pattern
                ' matches none of them and leaves the row's composition cells empty. The
                ' remaining gaps go to whichever column their position calls for, without
                ' their codes being tested.
                If WelbeRa.disp_Num_glass(count2) = 4 Then
                    ' Each condition uses And, so both named gaps must be "A". The order of the
                    ' tests matters only when a row matches more than one, as with "A" at gaps 0,
                    ' 1 and 2, which takes this first placement.
                    If WelbeRa.dispW_G_G_gap(count2, 0) = "A" And WelbeRa.dispW_G_G_gap(count2, 2) = "A" Then
                        ' In this placement group 1 holds pane 0 alone, at 357.5.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Gap 0 fills the first separator, at 508.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Pane 1 opens group 2, at 560.5.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Gap 1 sits in group 2's narrow column at 611; its code is not tested.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_11th_x + Table_start_left_12th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_11th_x + Table_start_left_12th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Pane 2 completes group 2, at 660.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Gap 2, an "A" here, fills the second separator at 711.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_13th_x + Table_start_left_14th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_13th_x + Table_start_left_14th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Pane 3 opens group 3, at 763.5.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 3), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Gap 3 sits in group 3's narrow column, at 814.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 3), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_15th_x + Table_start_left_16th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 3), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_15th_x + Table_start_left_16th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Pane 4 ends the row, at 863.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 4, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_16th_x + Table_start_left_17th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 4, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_16th_x + Table_start_left_17th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 4), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_16th_x + Table_start_left_17th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                    ElseIf WelbeRa.dispW_G_G_gap(count2, 1) = "A" And WelbeRa.dispW_G_G_gap(count2, 2) = "A" Then
                        ' In the second placement panes 0 and 1 share group 1.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Gap 0 sits in group 1's narrow column, at 408.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_7th_x + Table_start_left_8th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_7th_x + Table_start_left_8th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Pane 1 completes group 1, at 457.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Gap 1, an "A", fills the first separator at 508.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Pane 2 stands alone in group 2, at 560.5.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Gap 2, also "A", goes straight to the second separator at 711, and group
                        ' 2's narrow column stays empty.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_13th_x + Table_start_left_14th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_13th_x + Table_start_left_14th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Pane 3 opens group 3, at 763.5.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 3), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Gap 3 sits in group 3's narrow column, at 814.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 3), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_15th_x + Table_start_left_16th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 3), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_15th_x + Table_start_left_16th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Pane 4 completes group 3, at 863.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 4, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_16th_x + Table_start_left_17th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 4, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_16th_x + Table_start_left_17th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 4), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_16th_x + Table_start_left_17th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                    ElseIf WelbeRa.dispW_G_G_gap(count2, 1) = "A" And WelbeRa.dispW_G_G_gap(count2, 3) = "A" Then
                        ' In the third placement panes 0 and 1 again share group 1.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Gap 0 sits in group 1's narrow column, at 408.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_7th_x + Table_start_left_8th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_7th_x + Table_start_left_8th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Pane 1 completes group 1, at 457.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Gap 1, an "A", fills the first separator at 508.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Pane 2 opens group 2, at 560.5.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Gap 2 stays in group 2's narrow column, at 611.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_11th_x + Table_start_left_12th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_11th_x + Table_start_left_12th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Pane 3 completes group 2, at 660.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 3), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Gap 3, an "A", fills the second separator at 711.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 3), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_13th_x + Table_start_left_14th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 3), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_13th_x + Table_start_left_14th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Pane 4 stands alone in group 3 at 763.5, and the last narrow column and
                        ' pane column stay empty.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 4, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 4, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 4), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                    End If

                End If

                ' Six panes fill all three groups two by two: (0, 1), (2, 3), (4, 5). Gaps 1
                ' and 3 always go to the separator columns and gaps 0, 2 and 4 to the narrow
                ' ones; no gap code is tested at this count.
                If WelbeRa.disp_Num_glass(count2) = 5 Then
                    ' Six panes fill all six pane columns from left to right, 357.5 to 863 by
                    ' default.
                    myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                    ' Gap 0 sits in group 1's narrow column, at 408.
                    myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_7th_x + Table_start_left_8th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_7th_x + Table_start_left_8th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                    ' Pane 1 completes group 1, at 457.
                    myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                    ' Gap 1 fills the first separator, at 508.
                    myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                    ' Pane 2 opens group 2, at 560.5.
                    myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                    ' Gap 2 sits in group 2's narrow column, at 611.
                    myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_11th_x + Table_start_left_12th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_11th_x + Table_start_left_12th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                    ' Pane 3 completes group 2, at 660.
                    myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 3), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                    ' Gap 3 fills the second separator, at 711.
                    myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 3), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_13th_x + Table_start_left_14th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 3), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_13th_x + Table_start_left_14th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                    ' Pane 4 opens group 3, at 763.5.
                    myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 4, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 4, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 4), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                    ' Gap 4 sits in group 3's narrow column, at 814.
                    myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 4), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_15th_x + Table_start_left_16th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 4), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_15th_x + Table_start_left_16th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                    ' Pane 5, the highest pane index read, ends the row at 863.
                    myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 5, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_16th_x + Table_start_left_17th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 5, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_16th_x + Table_start_left_17th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 5), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_16th_x + Table_start_left_17th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                End If

                ' Each row ends with a rule across edges 1 to 17; Table_bottom_y keeps the
                ' last row's bottom for the vertical lines and for placing the lower table.
                myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_1st_x, Table_start_down_3rd_y + count2 * mid_left_section_1, Table_start_left_17th_x, Table_start_down_3rd_y + count2 * mid_left_section_1)

                ' This is assigned on every pass, so after the loop it holds 320 + 50 × cj with
                ' the defaults.
                Table_bottom_y = Table_start_down_3rd_y + count2 * mid_left_section_1

            Next count2

            ' The vertical lines are drawn once, after the loop, from the heading down to
            ' Table_bottom_y. Edges 4 and 5 start at the second heading row so that "ガラス寸法"
            ' spans its block, and edges 9, 10, 13 and 14 start at the third row so that the
            ' composition heading spans all of them. Edges 7, 8, 11, 12, 15 and 16 get no
            ' line, so the panes and inner gap of a group read as one cell. No rule reaches
            ' the row-number column (10 to 60), so it stays outside the frame.
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_1st_x, Table_start_down_y, Table_start_left_1st_x, Table_bottom_y)
            ' Edge 2 at 110 closes the floor column from the table top down.
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_2nd_x, Table_start_down_y, Table_start_left_2nd_x, Table_bottom_y)
            ' With the flag, edges 2 and 3 coincide, so this line lies on top of the one before
            ' it.
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_3rd_x, Table_start_down_y, Table_start_left_3rd_x, Table_bottom_y)
            ' Edge 4 starts at 280, below the ガラス寸法 title.
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_4th_x, Table_start_down_1st_y, Table_start_left_4th_x, Table_bottom_y)
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_5th_x, Table_start_down_1st_y, Table_start_left_5th_x, Table_bottom_y)
            ' Edge 6 runs from the top and divides the size block from the composition.
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_6th_x, Table_start_down_y, Table_start_left_6th_x, Table_bottom_y)
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_9th_x, Table_start_down_2nd_y, Table_start_left_9th_x, Table_bottom_y)
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_10th_x, Table_start_down_2nd_y, Table_start_left_10th_x, Table_bottom_y)
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_13th_x, Table_start_down_2nd_y, Table_start_left_13th_x, Table_bottom_y)
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_14th_x, Table_start_down_2nd_y, Table_start_left_14th_x, Table_bottom_y)
            ' Edge 17, drawn from the top, is the right frame.
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_17th_x, Table_start_down_y, Table_start_left_17th_x, Table_bottom_y)

        Else

            ' This branch serves every WelbeRa.Siji_No other than 0. It uses the same heading
            ' scheme but ends at edge 13 (760 by default), with the outdoor group over 6–9 and
            ' the indoor group over 10–13.
            myGraphics.DrawString("＃", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_x + Table_start_left_1st_x) / 2.0F, (Table_start_down_y + Table_start_down_3rd_y) / 2.0F, stringFormat1)

            If WelbeRa.Wind_load_set_Flag <> True Then
                ' The floor heading and its position are the same as in the other branch.
                myGraphics.DrawString("階数", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_1st_x + Table_start_left_2nd_x) / 2.0F, (Table_start_down_y + Table_start_down_3rd_y) / 2.0F, stringFormat1)

                myGraphics.DrawString("地盤面か", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_2nd_x + Table_start_left_3rd_x) / 2.0F, (Table_start_down_y + Table_start_down_1st_y) / 2.0F, stringFormat1)  '地盤面からの高さ
                myGraphics.DrawString("らの高さ", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_2nd_x + Table_start_left_3rd_x) / 2.0F, (Table_start_down_1st_y + Table_start_down_2nd_y) / 2.0F, stringFormat1)  '地盤面からの高さ
                myGraphics.DrawString("[m]", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_2nd_x + Table_start_left_3rd_x) / 2.0F, (Table_start_down_2nd_y + Table_start_down_3rd_y) / 2.0F, stringFormat1)  '地盤面からの高さ
            Else
                myGraphics.DrawString("層", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_1st_x + Table_start_left_2nd_x) / 2.0F, (Table_start_down_y + Table_start_down_3rd_y) / 2.0F, stringFormat1)
            End If

            ' The size block title spans edges 3 to 6 (170 to 320 without the flag), as in the
            ' other branch.
            myGraphics.DrawString("ガラス寸法", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_3rd_x + Table_start_left_6th_x) / 2.0F, (Table_start_down_y + Table_start_down_1st_y) / 2.0F, stringFormat1)
            ' The headings "支持辺" and "フリー辺" take the place of width and height here. For
            ' WelbeRa.Siji_No 1 and 2 the row values swap size indices 0 and 1 to match.
            myGraphics.DrawString("支持辺", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_3rd_x + Table_start_left_4th_x) / 2.0F, (Table_start_down_1st_y + Table_start_down_2nd_y) / 2.0F, stringFormat1)
            ' フリー辺 is the second size heading, over edges 4 to 5.
            myGraphics.DrawString("フリー辺", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_4th_x + Table_start_left_5th_x) / 2.0F, (Table_start_down_1st_y + Table_start_down_2nd_y) / 2.0F, stringFormat1)
            ' The area heading and its unit sit in the same cells as in the other branch.
            myGraphics.DrawString("面積", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_5th_x + Table_start_left_6th_x) / 2.0F, (Table_start_down_1st_y + Table_start_down_2nd_y) / 2.0F, stringFormat1)

            myGraphics.DrawString("[mm]", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_3rd_x + Table_start_left_4th_x) / 2.0F, (Table_start_down_2nd_y + Table_start_down_3rd_y) / 2.0F, stringFormat1)
            myGraphics.DrawString("[mm]", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_4th_x + Table_start_left_5th_x) / 2.0F, (Table_start_down_2nd_y + Table_start_down_3rd_y) / 2.0F, stringFormat1)
            myGraphics.DrawString("[m  ]", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_5th_x + Table_start_left_6th_x) / 2.0F, (Table_start_down_2nd_y + Table_start_down_3rd_y) / 2.0F, stringFormat1)
            ' The superscript uses the same offsets as in the other branch, so the unit text and
            ' its spaces here must stay identical to that branch's.
            myGraphics.DrawString("2", New Font(Font_name, Font_size_small), Brushes.Black, (Table_start_left_5th_x + Table_start_left_6th_x) / 2.0F + Offset_2_x, (Table_start_down_2nd_y + Table_start_down_3rd_y) / 2.0F + Offset_2_y, stringFormat1)

            ' The composition heading and its explanation sit over edges 6 to 13; the third
            ' heading row labels only the outdoor and indoor groups.
            myGraphics.DrawString("ガラス構成", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_y + Table_start_down_1st_y) / 2.0F, stringFormat1)
            ' The explanation spans the whole composition, 320 to 760, centered at 540 by default
            ' and one row below the title.
            myGraphics.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_1st_y + Table_start_down_2nd_y) / 2.0F, stringFormat1)
            ' 室外側 is centered over the outdoor group, edges 6 to 9, at 420.
            myGraphics.DrawString("室外側", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_2nd_y + Table_start_down_3rd_y) / 2.0F, stringFormat1)
            ' The "-" sits over the single separator, at 540.
            myGraphics.DrawString("-", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_2nd_y + Table_start_down_3rd_y) / 2.0F, stringFormat1)
            ' 室内側 is centered over edges 10 to 13, at 660.
            myGraphics.DrawString("室内側", New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_2nd_y + Table_start_down_3rd_y) / 2.0F, stringFormat1)

            ' In this branch the heading rules end at edge 13 instead of 17.
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_1st_x, Table_start_down_y, Table_start_left_13th_x, Table_start_down_y)
            ' The rule under heading row 1 covers only the size block, as in the other branch.
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_3rd_x, Table_start_down_1st_y, Table_start_left_6th_x, Table_start_down_1st_y)
            ' The rule under heading row 2 runs at 300 from 320 to 760.
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_6th_x, Table_start_down_2nd_y, Table_start_left_13th_x, Table_start_down_2nd_y)
            ' This rule closes the heading at 320, from 60 to 760.
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_1st_x, Table_start_down_3rd_y, Table_start_left_13th_x, Table_start_down_3rd_y)

            ' The row count is read from cj once, when the loop starts.
            Dim count1 As Integer = cj
            For count2 = 1 To count1

                ' The row number and the floor, height and area values sit at the same positions
                ' as in the other branch; only the composition columns differ.
                myGraphics.DrawString(count2, New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_x + Table_start_left_1st_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1) / 2.0F, stringFormat1)
                myGraphics.DrawString(WelbeRa.dispW_kaisuu(count2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_1st_x + Table_start_left_2nd_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1) / 2.0F, stringFormat1)
                If WelbeRa.Wind_load_set_Flag <> True Then
                    myGraphics.DrawString(WelbeRa.dispW_Grnd_GlsTop_h(count2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_2nd_x + Table_start_left_3rd_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1) / 2.0F, stringFormat1)
                End If

                ' For WelbeRa.Siji_No 1 and 2, index 1 of dispW_K_G_size goes under the first
                ' size heading and index 0 under the second; other values keep the order 0, 1.
                ' The lower table repeats this swap, so a change here needs the same change
                ' there.
                If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                    '辺割り
                    myGraphics.DrawString(WelbeRa.dispW_K_G_size(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_3rd_x + Table_start_left_4th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1) / 2.0F, stringFormat1)
                    ' For 1 and 2, the second size value goes under 支持辺 at 195 and the first under
                    ' フリー辺 at 245.
                    myGraphics.DrawString(WelbeRa.dispW_K_G_size(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_4th_x + Table_start_left_5th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1) / 2.0F, stringFormat1)
                Else
                    ' For WelbeRa.Siji_No 3 to 6, this table keeps the 支持辺 and フリー辺 headings but
                    ' fills them with index 0 then 1. The lower table heads the same two values 幅
                    ' and 高さ.
                    myGraphics.DrawString(WelbeRa.dispW_K_G_size(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_3rd_x + Table_start_left_4th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1) / 2.0F, stringFormat1)
                    myGraphics.DrawString(WelbeRa.dispW_K_G_size(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_4th_x + Table_start_left_5th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1) / 2.0F, stringFormat1)
                End If

                ' The area value is not affected by the swap.
                myGraphics.DrawString(WelbeRa.dispW_K_G_size(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_5th_x + Table_start_left_6th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1) / 2.0F, stringFormat1)

                ' Pane and gap placement follows the matching blocks of the first branch. Only
                ' disp_Num_glass 0 to 3 are handled here, so rows with a higher value show no
                ' composition text.
                If WelbeRa.disp_Num_glass(count2) = 0 Then
                    '単板
                    myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    ' In this layout the first pane column is centered at 360, and its text lines
                    ' sit at the same heights as in the other branch.
                    myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                End If

                ' For two panes the "A" or "L" test matches the other branch; only the x positions
                ' change with this layout's widths.
                If WelbeRa.disp_Num_glass(count2) = 1 Then
                    '2層複層
                    If WelbeRa.dispW_G_G_gap(count2, 0) = "A" Or WelbeRa.dispW_G_G_gap(count2, 0) = "L" Then
                        '隙間が空気またはAL
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' With an "A" or "L" gap, the gap goes to the single separator at 540.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Pane 1 then opens the indoor group, at 600.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    Else
                        '隙間が空気またはAL以外
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Otherwise both panes stay in the outdoor group: the gap at 420 and pane
                        ' 1 at 480.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_7th_x + Table_start_left_8th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_7th_x + Table_start_left_8th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Pane 1 completes the outdoor group, at 480.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    End If
                End If

                ' For three panes, the first and second gap codes pick placements the same way as
                ' in the other branch.
                If WelbeRa.disp_Num_glass(count2) = 2 Then
                    '組数ごとの空気層
                    If WelbeRa.dispW_G_G_gap(count2, 0) = "A" Then
                        '第一層は空気
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' An "A" first gap goes to the separator at 540, and pane 1 opens the
                        ' indoor group at 600.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' The second gap is tested only after an "A" first gap.
                        If WelbeRa.dispW_G_G_gap(count2, 1) = "A" Then
                            '第二層は空気
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_13th_x + Table_start_left_14th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_13th_x + Table_start_left_14th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_14th_x + Table_start_left_15th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        Else
                            '第二層は空気以外
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_11th_x + Table_start_left_12th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            ' Kept inside the indoor group, the second gap sits in its narrow
                            ' column at 660.
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_11th_x + Table_start_left_12th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                            ' Pane 2 completes the indoor group, at 720.
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        End If

                    Else
                        '第一層は空気以外
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' With a first gap other than "A", gap 0 stays in the outdoor narrow
                        ' column, at 420.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_7th_x + Table_start_left_8th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_7th_x + Table_start_left_8th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Pane 1 completes the outdoor group, at 480.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' The second gap fills the separator, at 540.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Pane 2 opens the indoor group at 600, and its second pane column stays
                        ' empty.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                    End If

                End If

                ' Every path through this block places four panes the same way: panes 0 and 1
                ' outdoors, panes 2 and 3 indoors, gaps 0 and 2 in the narrow columns and gap 1 in
                ' the separator. The gap tests below choose between blocks that draw identical
                ' cells.
                If WelbeRa.disp_Num_glass(count2) = 3 Then

                    If WelbeRa.dispW_G_G_gap(count2, 0) = "A" Then
                        '第一層は空気
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        ' Pane 0 is in the outdoor group, at 360.
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' Even with an "A" first gap, this layout puts gap 0 in the outdoor narrow
                        ' column at 420, not in the separator.
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_7th_x + Table_start_left_8th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_7th_x + Table_start_left_8th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        If WelbeRa.dispW_G_G_gap(count2, 1) = "A" Then
                            '第二層は空気
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            ' Gap 1 fills the separator, at 540.
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                            ' Pane 2 opens the indoor group, at 600.
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            ' Gap 2 sits in the indoor narrow column, at 660.
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_11th_x + Table_start_left_12th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_11th_x + Table_start_left_12th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                            ' Pane 3 completes the indoor group, at 720.
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 3), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        Else
                            '第二層は空気以外
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_11th_x + Table_start_left_12th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_11th_x + Table_start_left_12th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 3), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        End If

                    Else
                        '第一層は空気以外
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 0, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_6th_x + Table_start_left_7th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_7th_x + Table_start_left_8th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_7th_x + Table_start_left_8th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 1, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_8th_x + Table_start_left_9th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_9th_x + Table_start_left_10th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                        ' The third gap test likewise leads to two blocks with identical
                        ' placements.
                        If WelbeRa.dispW_G_G_gap(count2, 2) = "A" Then
                            '第三層は空気
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_11th_x + Table_start_left_12th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_11th_x + Table_start_left_12th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 3), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        Else
                            '第三層は空気以外
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 2, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_10th_x + Table_start_left_11th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gap(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_11th_x + Table_start_left_12th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_G_gapL(count2, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_11th_x + Table_start_left_12th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)

                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_name2(count2, 3, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 - 0.0 * mid_left_section_1) / 2.0F, stringFormat1)
                            myGraphics.DrawString(WelbeRa.dispW_G_NomThick(count2, 3), New Font(Font_name, Font_size_a), Brushes.Black, (Table_start_left_12th_x + Table_start_left_13th_x) / 2.0F, (Table_start_down_3rd_y + (count2 - 1) * mid_left_section_1 + Table_start_down_3rd_y + count2 * mid_left_section_1 + 2.0 / 3.0 * mid_left_section_1) / 2.0F, stringFormat1)
                        End If

                    End If

                End If

                ' In this branch the row rule runs across edges 1 to 13.
                myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_1st_x, Table_start_down_3rd_y + count2 * mid_left_section_1, Table_start_left_13th_x, Table_start_down_3rd_y + count2 * mid_left_section_1)

                ' After the loop this is 320 + 50 × cj, the same as in the other branch, because
                ' the row height does not depend on the layout.
                Table_bottom_y = Table_start_down_3rd_y + count2 * mid_left_section_1

            Next count2

            ' These vertical lines follow the first branch, with edge 13 drawn from the top as
            ' the right frame.
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_1st_x, Table_start_down_y, Table_start_left_1st_x, Table_bottom_y)
            ' Edge 2 closes the floor column from the top.
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_2nd_x, Table_start_down_y, Table_start_left_2nd_x, Table_bottom_y)
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_3rd_x, Table_start_down_y, Table_start_left_3rd_x, Table_bottom_y)
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_4th_x, Table_start_down_1st_y, Table_start_left_4th_x, Table_bottom_y)
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_5th_x, Table_start_down_1st_y, Table_start_left_5th_x, Table_bottom_y)
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_6th_x, Table_start_down_y, Table_start_left_6th_x, Table_bottom_y)
            ' Edges 9 and 10 bound the single separator, 520 and 560 by default, from heading row
            ' 3 down.
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_9th_x, Table_start_down_2nd_y, Table_start_left_9th_x, Table_bottom_y)
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_10th_x, Table_start_down_2nd_y, Table_start_left_10th_x, Table_bottom_y)
            ' Edge 13, at 760, is the right frame. No lines are drawn at edges 7, 8, 11 or 12, so
            ' each group reads as one cell.
            myGraphics.DrawLine(New Pen(Color.Black), Table_start_left_13th_x, Table_start_down_y, Table_start_left_13th_x, Table_bottom_y)

        End If

        '下段：判定表
        Dim Table_left_y = Table_bottom_y + mid_right_y_offset
        ' Table_left_y is Table_bottom_y + 20; with one glass row that is 370 + 20 = 390.
        Dim Table_left_1st_y = Table_left_y + 1.0F * mid_right_1st_width
        ' These two edges are declared without values because the heading height depends on
        ' WelbeRa.Siji_No just below.
        Dim Table_left_2nd_y As Single
        Dim Table_left_3rd_y As Single

        ' With WelbeRa.Siji_No 0 the heading row edges are 390, 410, 430 and 450. Other values
        ' double the middle row, giving 390, 410, 450 and 470. Data rows start at
        ' Table_left_3rd_y.
        If WelbeRa.Siji_No = 0 Then
            ' For WelbeRa.Siji_No 0 the middle heading row keeps the 20 pitch; this layout never
            ' draws the two-line deflection heading.
            Table_left_2nd_y = Table_left_y + 2.0F * mid_right_1st_width
            ' Data rows start 60 below the table top.
            Table_left_3rd_y = Table_left_y + 3.0F * mid_right_1st_width
        Else
            ' Every other value gets a 40-high middle row. That includes 3 to 6, which draw no
            ' deflection heading but still get the taller row.
            Table_left_2nd_y = Table_left_y + 3.0F * mid_right_1st_width
            ' Data rows start 80 below the table top.
            Table_left_3rd_y = Table_left_y + 4.0F * mid_right_1st_width
        End If

        ' These edges lay out the table below the glass table; it starts at the same x (10).
        Dim Table_right_x_offset = upper_area_x_start + mid_right_x_offset

        ' These are running sums. The defaults for WelbeRa.Siji_No 1 or 2 are 60, 110, 160,
        ' 210, 270, 330, 375, 425, 485, 545, 590, 640, 700, 760, 805, 855. With
        ' WelbeRa.Siji_No 0 the deflection columns are 0, giving edge 8 at 375, edge 12 at 540
        ' and edge 16 at 705.
        Dim Table_right_1st_x = Table_right_x_offset + mid_right_section_1
        ' Edge 1, at 60, is the left frame. As in the glass table, the row-number column lies
        ' outside the rules.
        Dim Table_right_2nd_x = Table_right_1st_x + mid_right_section_2
        ' Edge 2, at 110, closes the floor column.
        Dim Table_right_3rd_x = Table_right_2nd_x + mid_right_section_3
        ' Edge 3, at 160, separates the two size columns.
        Dim Table_right_4th_x = Table_right_3rd_x + mid_right_section_4
        ' Edge 4, at 210, starts the first pressure block.
        Dim Table_right_5th_x = Table_right_4th_x + mid_right_section_5
        ' Edge 5, at 270, separates design load from allowable load.
        Dim Table_right_6th_x = Table_right_5th_x + mid_right_section_6
        ' Edge 6, at 330, starts the result column.
        Dim Table_right_7th_x = Table_right_6th_x + mid_right_section_7
        ' Edge 7, at 375, ends the result column.
        Dim Table_right_8th_x = Table_right_7th_x + mid_right_section_8
        ' Edge 8 ends the positive block: 425 with a deflection column, 375 without.
        Dim Table_right_9th_x = Table_right_8th_x + mid_right_section_9
        Dim Table_right_10th_x = Table_right_9th_x + mid_right_section_10
        Dim Table_right_11th_x = Table_right_10th_x + mid_right_section_11
        Dim Table_right_12th_x = Table_right_11th_x + mid_right_section_12
        ' Edge 12 ends the general negative block, at 640 or 540.
        Dim Table_right_13th_x = Table_right_12th_x + mid_right_section_13
        Dim Table_right_14th_x = Table_right_13th_x + mid_right_section_14
        Dim Table_right_15th_x = Table_right_14th_x + mid_right_section_15
        ' Edge 16 is the lower table's right frame, 855 or 705 before any collapse.
        Dim Table_right_16th_x = Table_right_15th_x + mid_right_section_16

        '負圧欄なし
        If WelbeRa.Wind_load_set_Flag Then
            ' With WelbeRa.Wind_load_set_Flag set, edges 9 to 16 are moved onto edge 8, so the
            ' table ends after the positive-pressure block (425 with WelbeRa.Siji_No 1 or 2,
            ' 375 with 0). The row rules and vertical lines always run to edge 16 and so end
            ' there too; the lines for edges 9 to 16 are drawn on top of each other at that x.
            ' This has to come after the running sums, which it overrides.
            Table_right_9th_x = Table_right_8th_x
            ' With these edges all equal to edge 8, the negative-pressure cells would have zero
            ' width. Their headings and values are both skipped under the same flag.
            Table_right_10th_x = Table_right_8th_x
            Table_right_11th_x = Table_right_8th_x
            Table_right_12th_x = Table_right_8th_x
            Table_right_13th_x = Table_right_8th_x
            Table_right_14th_x = Table_right_8th_x
            Table_right_15th_x = Table_right_8th_x
            ' After this, edge 16 equals edge 8, so with the default widths Right_side_max comes
            ' from the glass table in every flagged case.
            Table_right_16th_x = Table_right_8th_x
        End If

        ' The row-number heading is centered between Table_left_y and Table_left_3rd_y,
        ' spanning every heading row.
        myGraphics.DrawString("＃", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_x_offset + Table_right_1st_x) / 2.0F, (Table_left_y + Table_left_3rd_y) / 2.0F, stringFormat1)

        If WelbeRa.Wind_load_set_Flag <> True Then
            ' 階数 is centered over all heading rows at x 85, as in the glass table.
            myGraphics.DrawString("階数", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_1st_x + Table_right_2nd_x) / 2.0F, (Table_left_y + Table_left_3rd_y) / 2.0F, stringFormat1)
        Else
            ' Under the flag the floor column is headed 層 here too.
            myGraphics.DrawString("層", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_1st_x + Table_right_2nd_x) / 2.0F, (Table_left_y + Table_left_3rd_y) / 2.0F, stringFormat1)
        End If
        ' "ガラス寸法" spans edges 2 to 4 in the top heading row.
        myGraphics.DrawString("ガラス寸法", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_2nd_x + Table_right_4th_x) / 2.0F, (Table_left_y + Table_left_1st_y) / 2.0F, stringFormat1)

        ' The sub-headings use the same WelbeRa.Siji_No 1 or 2 test as the value swap in the
        ' row loop, which keeps heading order and value order paired.
        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
            '辺割り
            myGraphics.DrawString("支持辺", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_2nd_x + Table_right_3rd_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y) / 2.0F, stringFormat1)
            myGraphics.DrawString("フリー辺", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_3rd_x + Table_right_4th_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y) / 2.0F, stringFormat1)
        Else
            ' Every other value, including 0 and 3 to 6, gets the headings 幅 and 高さ.
            myGraphics.DrawString("幅", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_2nd_x + Table_right_3rd_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y) / 2.0F, stringFormat1)
            myGraphics.DrawString("高さ", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_3rd_x + Table_right_4th_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y) / 2.0F, stringFormat1)
        End If
        ' The units sit between Table_left_2nd_y and Table_left_3rd_y, the bottom heading row.
        myGraphics.DrawString("[mm]", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_2nd_x + Table_right_3rd_x) / 2.0F, (Table_left_2nd_y + Table_left_3rd_y) / 2.0F, stringFormat1)
        myGraphics.DrawString("[mm]", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_3rd_x + Table_right_4th_x) / 2.0F, (Table_left_2nd_y + Table_left_3rd_y) / 2.0F, stringFormat1)

        ' Without the flag all three pressure blocks get headings; under it only the first block's
        ' column headings are drawn.
        If WelbeRa.Wind_load_set_Flag <> True Then
            ' The block headings are positive pressure over edges 4–8, general negative over
            ' 8–12 and corner negative over 12–16. Each has design load, allowable load and
            ' result, plus deflection for WelbeRa.Siji_No 1 and 2 only.
            myGraphics.DrawString("正圧", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_4th_x + Table_right_8th_x) / 2.0F, (Table_left_y + Table_left_1st_y) / 2.0F, stringFormat1)
            ' Column headings sit in the middle heading row: at y 420 for WelbeRa.Siji_No 0 and
            ' 430 for other values.
            myGraphics.DrawString("設計荷重", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_4th_x + Table_right_5th_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y) / 2.0F, stringFormat1)
            ' The allowable load heading is centered over edges 5 to 6, at 300.
            myGraphics.DrawString("許容荷重", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_5th_x + Table_right_6th_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y) / 2.0F, stringFormat1)
            ' The result heading is centered over edges 6 to 7, at 352.5.
            myGraphics.DrawString("判定", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_6th_x + Table_right_7th_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y) / 2.0F, stringFormat1)

            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                ' The two-line deflection heading sits 10 above and 10 below the center of the
                ' middle heading row: (Table_left_1st_y + Table_left_2nd_y ∓ 20) / 2. It fits
                ' only because that row is 40 high whenever this is drawn, since
                ' WelbeRa.Siji_No 1 and 2 take the doubled-row branch.
                myGraphics.DrawString("参考）", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_7th_x + Table_right_8th_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y - Pressure_width / 2.0F) / 2.0F, stringFormat1)
                ' With the default heading, 参考） lands at 420 and たわみ at 440, inside the row from
                ' 410 to 450.
                myGraphics.DrawString("たわみ", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_7th_x + Table_right_8th_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y + Pressure_width / 2.0F) / 2.0F, stringFormat1)
            End If
            ' The unit row is centered at 440 for WelbeRa.Siji_No 0 and at 460 for other values.
            myGraphics.DrawString("[N/m  ]", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_4th_x + Table_right_5th_x) / 2.0F, (Table_left_2nd_y + Table_left_3rd_y) / 2.0F, stringFormat1)
            ' The superscript is 12 (3 × Offset_2_x) right of the cell center because "[N/m
            ' ]" is wider than "[m  ]". For WelbeRa.Siji_No 0 the design load cell is centered
            ' at (240, 440), so the "2" lands at (252, 437).
            myGraphics.DrawString("2", New Font(Font_name, Font_size_small), Brushes.Black, (Table_right_4th_x + Table_right_5th_x) / 2.0F + 3 * Offset_2_x, (Table_left_2nd_y + Table_left_3rd_y) / 2.0F + Offset_2_y, stringFormat1)

            ' The allowable load uses the same unit and the same superscript offset as the design
            ' load.
            myGraphics.DrawString("[N/m  ]", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_5th_x + Table_right_6th_x) / 2.0F, (Table_left_2nd_y + Table_left_3rd_y) / 2.0F, stringFormat1)
            myGraphics.DrawString("2", New Font(Font_name, Font_size_small), Brushes.Black, (Table_right_5th_x + Table_right_6th_x) / 2.0F + 3 * Offset_2_x, (Table_left_2nd_y + Table_left_3rd_y) / 2.0F + Offset_2_y, stringFormat1)

            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                ' [mm] is drawn under the deflection heading, and only when that heading is drawn.
                myGraphics.DrawString("[mm]", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_7th_x + Table_right_8th_x) / 2.0F, (Table_left_2nd_y + Table_left_3rd_y) / 2.0F, stringFormat1)
            End If

            ' The general negative block title is centered at 532.5 for 1 and 2, and at 457.5 for
            ' 0.
            myGraphics.DrawString("負圧（一般部）", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_8th_x + Table_right_12th_x) / 2.0F, (Table_left_y + Table_left_1st_y) / 2.0F, stringFormat1)
            ' The block's columns repeat the positive block's order, shifted to edges 8 to 11.
            myGraphics.DrawString("設計荷重", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_8th_x + Table_right_9th_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y) / 2.0F, stringFormat1)
            myGraphics.DrawString("許容荷重", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_9th_x + Table_right_10th_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y) / 2.0F, stringFormat1)
            myGraphics.DrawString("判定", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_10th_x + Table_right_11th_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y) / 2.0F, stringFormat1)

            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                myGraphics.DrawString("参考）", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_11th_x + Table_right_12th_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y - Pressure_width / 2.0F) / 2.0F, stringFormat1)
                myGraphics.DrawString("たわみ", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_11th_x + Table_right_12th_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y + Pressure_width / 2.0F) / 2.0F, stringFormat1)
            End If
            myGraphics.DrawString("[N/m  ]", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_8th_x + Table_right_9th_x) / 2.0F, (Table_left_2nd_y + Table_left_3rd_y) / 2.0F, stringFormat1)
            myGraphics.DrawString("2", New Font(Font_name, Font_size_small), Brushes.Black, (Table_right_8th_x + Table_right_9th_x) / 2.0F + 3 * Offset_2_x, (Table_left_2nd_y + Table_left_3rd_y) / 2.0F + Offset_2_y, stringFormat1)
            myGraphics.DrawString("[N/m  ]", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_9th_x + Table_right_10th_x) / 2.0F, (Table_left_2nd_y + Table_left_3rd_y) / 2.0F, stringFormat1)
            myGraphics.DrawString("2", New Font(Font_name, Font_size_small), Brushes.Black, (Table_right_9th_x + Table_right_10th_x) / 2.0F + 3 * Offset_2_x, (Table_left_2nd_y + Table_left_3rd_y) / 2.0F + Offset_2_y, stringFormat1)

            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                myGraphics.DrawString("[mm]", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_11th_x + Table_right_12th_x) / 2.0F, (Table_left_2nd_y + Table_left_3rd_y) / 2.0F, stringFormat1)
            End If

            ' The corner block title is centered at 747.5 for 1 and 2, and at 622.5 for 0.
            myGraphics.DrawString("負圧（隅角部）", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_12th_x + Table_right_16th_x) / 2.0F, (Table_left_y + Table_left_1st_y) / 2.0F, stringFormat1)
            ' The columns repeat again, over edges 12 to 15.
            myGraphics.DrawString("設計荷重", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_12th_x + Table_right_13th_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y) / 2.0F, stringFormat1)
            myGraphics.DrawString("許容荷重", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_13th_x + Table_right_14th_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y) / 2.0F, stringFormat1)
            myGraphics.DrawString("判定", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_14th_x + Table_right_15th_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y) / 2.0F, stringFormat1)

            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                myGraphics.DrawString("参考）", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_15th_x + Table_right_16th_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y - Pressure_width / 2.0F) / 2.0F, stringFormat1)
                myGraphics.DrawString("たわみ", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_15th_x + Table_right_16th_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y + Pressure_width / 2.0F) / 2.0F, stringFormat1)
            End If
            myGraphics.DrawString("[N/m  ]", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_12th_x + Table_right_13th_x) / 2.0F, (Table_left_2nd_y + Table_left_3rd_y) / 2.0F, stringFormat1)
            myGraphics.DrawString("2", New Font(Font_name, Font_size_small), Brushes.Black, (Table_right_12th_x + Table_right_13th_x) / 2.0F + 3 * Offset_2_x, (Table_left_2nd_y + Table_left_3rd_y) / 2.0F + Offset_2_y, stringFormat1)
            myGraphics.DrawString("[N/m  ]", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_13th_x + Table_right_14th_x) / 2.0F, (Table_left_2nd_y + Table_left_3rd_y) / 2.0F, stringFormat1)
            myGraphics.DrawString("2", New Font(Font_name, Font_size_small), Brushes.Black, (Table_right_13th_x + Table_right_14th_x) / 2.0F + 3 * Offset_2_x, (Table_left_2nd_y + Table_left_3rd_y) / 2.0F + Offset_2_y, stringFormat1)

            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                myGraphics.DrawString("[mm]", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_15th_x + Table_right_16th_x) / 2.0F, (Table_left_2nd_y + Table_left_3rd_y) / 2.0F, stringFormat1)
            End If

        Else
            ' Under the flag only one load block is headed, with no block title, because the
            ' negative blocks have been collapsed to zero width.
            myGraphics.DrawString("", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_4th_x + Table_right_8th_x) / 2.0F, (Table_left_y + Table_left_1st_y) / 2.0F, stringFormat1)
            ' DrawString with an empty string draws nothing, so the title cell above the remaining
            ' block stays blank.
            myGraphics.DrawString("設計荷重", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_4th_x + Table_right_5th_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y) / 2.0F, stringFormat1)
            ' The flagged headings use the same edges, 4 to 8, as the positive block, which under
            ' the flag is the table's last block.
            myGraphics.DrawString("許容荷重", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_5th_x + Table_right_6th_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y) / 2.0F, stringFormat1)
            myGraphics.DrawString("判定", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_6th_x + Table_right_7th_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y) / 2.0F, stringFormat1)

            ' The deflection headings use the same WelbeRa.Siji_No test whether or not the flag is
            ' set.
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                myGraphics.DrawString("参考）", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_7th_x + Table_right_8th_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y - Pressure_width / 2.0F) / 2.0F, stringFormat1)
                myGraphics.DrawString("たわみ", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_7th_x + Table_right_8th_x) / 2.0F, (Table_left_1st_y + Table_left_2nd_y + Pressure_width / 2.0F) / 2.0F, stringFormat1)
            End If
            myGraphics.DrawString("[N/m  ]", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_4th_x + Table_right_5th_x) / 2.0F, (Table_left_2nd_y + Table_left_3rd_y) / 2.0F, stringFormat1)
            myGraphics.DrawString("2", New Font(Font_name, Font_size_small), Brushes.Black, (Table_right_4th_x + Table_right_5th_x) / 2.0F + 3 * Offset_2_x, (Table_left_2nd_y + Table_left_3rd_y) / 2.0F + Offset_2_y, stringFormat1)
            myGraphics.DrawString("[N/m  ]", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_5th_x + Table_right_6th_x) / 2.0F, (Table_left_2nd_y + Table_left_3rd_y) / 2.0F, stringFormat1)
            myGraphics.DrawString("2", New Font(Font_name, Font_size_small), Brushes.Black, (Table_right_5th_x + Table_right_6th_x) / 2.0F + 3 * Offset_2_x, (Table_left_2nd_y + Table_left_3rd_y) / 2.0F + Offset_2_y, stringFormat1)

            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                myGraphics.DrawString("[mm]", New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_7th_x + Table_right_8th_x) / 2.0F, (Table_left_2nd_y + Table_left_3rd_y) / 2.0F, stringFormat1)
            End If
        End If

        ' The top rule spans edges 1 to 16. The rule under the first heading row starts at
        ' edge 2, so the floor cell stays merged over all heading rows. No rule separates the
        ' second and third heading rows, so names and units share one cell.
        myGraphics.DrawLine(New Pen(Color.Black), Table_right_1st_x, Table_left_y, Table_right_16th_x, Table_left_y)
        myGraphics.DrawLine(New Pen(Color.Black), Table_right_2nd_x, Table_left_1st_y, Table_right_16th_x, Table_left_1st_y)
        ' This rule under the heading sits at Table_left_3rd_y, and the first data row starts
        ' below it.
        myGraphics.DrawLine(New Pen(Color.Black), Table_right_1st_x, Table_left_3rd_y, Table_right_16th_x, Table_left_3rd_y)

        ' Declared as Single, it starts at 0 and is set only inside the row loop.
        Dim d7_top As Single

        ' The row count is the same cj as in the glass table, and a row here matches the row
        ' with the same index there. d7_top stays 0 when cj is below 1.
        For count5 = 1 To cj

            ' Row n is centered at Table_left_3rd_y + (n − 0.5) × 40; with the heading ending
            ' at 450, row 1 is centered at 470.
            myGraphics.DrawString(count5, New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_x_offset + Table_right_1st_x) / 2.0F, (Table_left_3rd_y + (count5 - 1) * Pressure_width + Table_left_3rd_y + count5 * Pressure_width) / 2.0F, stringFormat1)
            ' The floor value sits at x 85, the same x as in the glass table.
            myGraphics.DrawString(WelbeRa.dispW_kaisuu(count5), New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_1st_x + Table_right_2nd_x) / 2.0F, (Table_left_3rd_y + (count5 - 1) * Pressure_width + Table_left_3rd_y + count5 * Pressure_width) / 2.0F, stringFormat1)
            ' This is the same size swap as in the glass table for WelbeRa.Siji_No 1 and 2,
            ' and the headings above use the same test.
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                ' For 1 and 2, index 1 goes under 支持辺 at 135 and index 0 under フリー辺 at 185.
                myGraphics.DrawString(WelbeRa.dispW_K_G_size(count5, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_2nd_x + Table_right_3rd_x) / 2.0F, (Table_left_3rd_y + (count5 - 1) * Pressure_width + Table_left_3rd_y + count5 * Pressure_width) / 2.0F, stringFormat1)
                myGraphics.DrawString(WelbeRa.dispW_K_G_size(count5, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_3rd_x + Table_right_4th_x) / 2.0F, (Table_left_3rd_y + (count5 - 1) * Pressure_width + Table_left_3rd_y + count5 * Pressure_width) / 2.0F, stringFormat1)
            Else
                ' Other values keep index 0 then 1, under 幅 and 高さ.
                myGraphics.DrawString(WelbeRa.dispW_K_G_size(count5, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_2nd_x + Table_right_3rd_x) / 2.0F, (Table_left_3rd_y + (count5 - 1) * Pressure_width + Table_left_3rd_y + count5 * Pressure_width) / 2.0F, stringFormat1)
                myGraphics.DrawString(WelbeRa.dispW_K_G_size(count5, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_3rd_x + Table_right_4th_x) / 2.0F, (Table_left_3rd_y + (count5 - 1) * Pressure_width + Table_left_3rd_y + count5 * Pressure_width) / 2.0F, stringFormat1)
            End If

            '正圧
            myGraphics.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(count5, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_4th_x + Table_right_5th_x) / 2.0F, (Table_left_3rd_y + (count5 - 1) * Pressure_width + Table_left_3rd_y + count5 * Pressure_width) / 2.0F, stringFormat1)
            ' The second index of dispW_Sekkei_Fuuatsu, dispW_KyoyoKajyu_wall,
            ' dispW_AvailJudge_wall and dispW_DISP_max selects the block: 0 is positive
            ' pressure, 1 is general negative and 2 is corner negative. All four are drawn as
            ' they stand; no load is compared here, and the result column shows whatever
            ' dispW_AvailJudge_wall holds.
            myGraphics.DrawString(WelbeRa.dispW_KyoyoKajyu_wall(count5, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_5th_x + Table_right_6th_x) / 2.0F, (Table_left_3rd_y + (count5 - 1) * Pressure_width + Table_left_3rd_y + count5 * Pressure_width) / 2.0F, stringFormat1)
            ' The positive result is centered at 352.5 for every WelbeRa.Siji_No, since the edges
            ' up to 7 do not change.
            myGraphics.DrawString(WelbeRa.dispW_AvailJudge_wall(count5, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_6th_x + Table_right_7th_x) / 2.0F, (Table_left_3rd_y + (count5 - 1) * Pressure_width + Table_left_3rd_y + count5 * Pressure_width) / 2.0F, stringFormat1)
            ' Deflection values are drawn only for WelbeRa.Siji_No 1 and 2, the same test as
            ' their headings.
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                ' The positive deflection is centered at 400 for 1 and 2, in the 50-wide column
                ' between 375 and 425.
                myGraphics.DrawString(WelbeRa.dispW_DISP_max(count5, 0), New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_7th_x + Table_right_8th_x) / 2.0F, (Table_left_3rd_y + (count5 - 1) * Pressure_width + Table_left_3rd_y + count5 * Pressure_width) / 2.0F, stringFormat1)
            End If
            ' Under the flag the negative-pressure values are skipped, which keeps them out of
            ' the columns collapsed onto edge 8.
            If WelbeRa.Wind_load_set_Flag <> True Then
                '負圧　一般部
                myGraphics.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(count5, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_8th_x + Table_right_9th_x) / 2.0F, (Table_left_3rd_y + (count5 - 1) * Pressure_width + Table_left_3rd_y + count5 * Pressure_width) / 2.0F, stringFormat1)
                ' The general negative allowable load is centered at 515 for 1 and 2, and at 465
                ' for 0.
                myGraphics.DrawString(WelbeRa.dispW_KyoyoKajyu_wall(count5, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_9th_x + Table_right_10th_x) / 2.0F, (Table_left_3rd_y + (count5 - 1) * Pressure_width + Table_left_3rd_y + count5 * Pressure_width) / 2.0F, stringFormat1)
                ' The general negative result is centered at 567.5 for 1 and 2.
                myGraphics.DrawString(WelbeRa.dispW_AvailJudge_wall(count5, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_10th_x + Table_right_11th_x) / 2.0F, (Table_left_3rd_y + (count5 - 1) * Pressure_width + Table_left_3rd_y + count5 * Pressure_width) / 2.0F, stringFormat1)
                If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                    ' The general negative deflection is centered at 615, between 590 and 640.
                    myGraphics.DrawString(WelbeRa.dispW_DISP_max(count5, 1), New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_11th_x + Table_right_12th_x) / 2.0F, (Table_left_3rd_y + (count5 - 1) * Pressure_width + Table_left_3rd_y + count5 * Pressure_width) / 2.0F, stringFormat1)
                End If
                '負圧　隅角部
                myGraphics.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(count5, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_12th_x + Table_right_13th_x) / 2.0F, (Table_left_3rd_y + (count5 - 1) * Pressure_width + Table_left_3rd_y + count5 * Pressure_width) / 2.0F, stringFormat1)
                ' The corner allowable load is centered at 730 for 1 and 2.
                myGraphics.DrawString(WelbeRa.dispW_KyoyoKajyu_wall(count5, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_13th_x + Table_right_14th_x) / 2.0F, (Table_left_3rd_y + (count5 - 1) * Pressure_width + Table_left_3rd_y + count5 * Pressure_width) / 2.0F, stringFormat1)
                ' The corner result is centered at 782.5 for 1 and 2.
                myGraphics.DrawString(WelbeRa.dispW_AvailJudge_wall(count5, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_14th_x + Table_right_15th_x) / 2.0F, (Table_left_3rd_y + (count5 - 1) * Pressure_width + Table_left_3rd_y + count5 * Pressure_width) / 2.0F, stringFormat1)
                If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                    ' The corner deflection is centered at 830, in the last column before 855.
                    myGraphics.DrawString(WelbeRa.dispW_DISP_max(count5, 2), New Font(Font_name, Font_size_a), Brushes.Black, (Table_right_15th_x + Table_right_16th_x) / 2.0F, (Table_left_3rd_y + (count5 - 1) * Pressure_width + Table_left_3rd_y + count5 * Pressure_width) / 2.0F, stringFormat1)
                End If
            End If
            ' The row rule runs from edge 1 to edge 16, wherever edge 16 ends up after the
            ' collapse.
            myGraphics.DrawLine(New Pen(Color.Black), Table_right_1st_x, Table_left_3rd_y + count5 * Pressure_width, Table_right_16th_x, Table_left_3rd_y + count5 * Pressure_width)

            ' d7_top keeps the bottom of the last row; the vertical lines and the notes start
            ' from it.
            d7_top = Table_left_3rd_y + count5 * Pressure_width

        Next count5

        ' Edges 1, 2, 4, 8, 12 and 16 start at the table top and bound the blocks. The inner
        ' edges start under the first heading row so that block titles span their columns.
        ' With WelbeRa.Siji_No 0 the deflection edges coincide in pairs, so each of those
        ' lines is drawn twice at one x.
        myGraphics.DrawLine(New Pen(Color.Black), Table_right_1st_x, Table_left_y, Table_right_1st_x, d7_top)
        ' Edge 2 runs from the top, so the floor cell is merged over all heading rows.
        myGraphics.DrawLine(New Pen(Color.Black), Table_right_2nd_x, Table_left_y, Table_right_2nd_x, d7_top)
        ' Edge 3 starts below the ガラス寸法 title, so that title spans both size columns.
        myGraphics.DrawLine(New Pen(Color.Black), Table_right_3rd_x, Table_left_1st_y, Table_right_3rd_x, d7_top)
        ' Edge 4 runs from the top as the left bound of the first pressure block.
        myGraphics.DrawLine(New Pen(Color.Black), Table_right_4th_x, Table_left_y, Table_right_4th_x, d7_top)
        myGraphics.DrawLine(New Pen(Color.Black), Table_right_5th_x, Table_left_1st_y, Table_right_5th_x, d7_top)
        myGraphics.DrawLine(New Pen(Color.Black), Table_right_6th_x, Table_left_1st_y, Table_right_6th_x, d7_top)
        ' Edge 7 separates the result from the deflection; for WelbeRa.Siji_No 0 it coincides with
        ' edge 8.
        myGraphics.DrawLine(New Pen(Color.Black), Table_right_7th_x, Table_left_1st_y, Table_right_7th_x, d7_top)
        ' Edge 8 runs from the top, bounding the positive block.
        myGraphics.DrawLine(New Pen(Color.Black), Table_right_8th_x, Table_left_y, Table_right_8th_x, d7_top)
        myGraphics.DrawLine(New Pen(Color.Black), Table_right_9th_x, Table_left_1st_y, Table_right_9th_x, d7_top)
        myGraphics.DrawLine(New Pen(Color.Black), Table_right_10th_x, Table_left_1st_y, Table_right_10th_x, d7_top)
        myGraphics.DrawLine(New Pen(Color.Black), Table_right_11th_x, Table_left_1st_y, Table_right_11th_x, d7_top)
        ' Edge 12 runs from the top, bounding the general negative block.
        myGraphics.DrawLine(New Pen(Color.Black), Table_right_12th_x, Table_left_y, Table_right_12th_x, d7_top)
        myGraphics.DrawLine(New Pen(Color.Black), Table_right_13th_x, Table_left_1st_y, Table_right_13th_x, d7_top)
        myGraphics.DrawLine(New Pen(Color.Black), Table_right_14th_x, Table_left_1st_y, Table_right_14th_x, d7_top)
        myGraphics.DrawLine(New Pen(Color.Black), Table_right_15th_x, Table_left_1st_y, Table_right_15th_x, d7_top)
        ' Edge 16, the right frame, runs from the top.
        myGraphics.DrawLine(New Pen(Color.Black), Table_right_16th_x, Table_left_y, Table_right_16th_x, d7_top)

        ' The legend images go to the right of whichever table reaches further: edge 18 of the
        ' glass table or edge 16 of the lower table. With the defaults and no flag that is 899
        ' against 705 for WelbeRa.Siji_No 0, and 760 against 855 for 1 and 2.
        Dim Right_side_max As Single = Table_start_left_18th_x

        '右と左の最大値を求める
        If Right_side_max < Table_right_16th_x Then
            ' Right_side_max becomes the lower table's edge 16 when that lies further right; for
            ' WelbeRa.Siji_No 1 and 2 without the flag that is 855.
            Right_side_max = Table_right_16th_x
        End If

        '凡例図
        If WelbeRa.Siji_No = 0 Then
            ' This image appears only for WelbeRa.Siji_No 0. It sits beside the conditions
            ' block, 20 right of edge 13 (716 by default, ending at 865), not at
            ' Right_side_max. At that position it clears the block's rules, which end at 630,
            ' and the wall image, which starts at 919.
            myGraphics.DrawImage(Result_image.TLGPictureBox.Image, Table_start_left_13th_x + Notes_width, Upper_line_1_y, TLGP_W, TLGP_H)
        End If

        ' DrawImage throws ArgumentNullException for a Nothing image, so the three picture
        ' boxes on Result_image must hold images before this runs.
        Dim ParaGPic = Result_image.WallPictureBox.Image
        ' The wall image is top-aligned with the first conditions rule at 20. For
        ' WelbeRa.Siji_No 0 it spans 919 to 1129, the widest case PicBox_W has to cover.
        myGraphics.DrawImage(ParaGPic, Right_side_max + Notes_width, Upper_line_1_y, Wallpic_w, Wallpic_h)

        ' Both legend images share the x Right_side_max + 20, so they stack in one column: the
        ' wall image from 20 to 168, and this one from 260.
        Dim AbbrGlassPic = Result_image.GlassAbbrGPictureBox.Image
        ' This image is top-aligned with the glass table and runs 240 down, to 500 by default.
        ' Its bottom is not part of PicBox_bottom, which comes from the notes alone.
        myGraphics.DrawImage(AbbrGlassPic, Right_side_max + Notes_width, Table_start_down_y, AbbrGlassPic_w, AbbrGlassPic_h)
        '凡例図ここまで

        'ご留意事項
        Dim Note_top_y = Pic_bar + d7_top
        ' Notes start 20 below the lower table; with one row and WelbeRa.Siji_No 0, d7_top 490
        ' gives 510. Headings sit at x 10 because Note_Separater is 0, and the note text sits
        ' at 80.
        Dim Note_left_x = upper_area_x_start + Note_Separater
        ' Note_count is the line index. Every DrawString uses Note_top_y + Note_count × 20,
        ' and every line increments it, so adding a note means drawing it and incrementing
        ' before the next. Headings share the line of their first note.
        Dim Note_count As Integer = 0
        myGraphics.DrawString("計算方法", New Font(Font_name, Font_size_c), Brushes.Black, Note_left_x, Note_top_y + Note_count * Note_heignt)
        ' Notes are drawn from a point without a layout box, so they never wrap, and an
        ' embedded line break would run into the next line. The indices are fixed here: 2,
        ' then 4 and 9 or 5 depending on WelbeRa.Siji_No, then 10, 14, 18 and 19.
        myGraphics.DrawString(WelbeRa.Notes(2), New Font(Font_name, Font_size_c), Brushes.Black, Note_left_x + Note_spacing, Note_top_y + Note_count * Note_heignt)
        ' Each increment moves the next note 20 down; without it, two notes would be drawn over
        ' each other.
        Note_count += 1

        ' WelbeRa.Siji_No 0 adds two lines, 1 and 2 add one and other values add none, so the
        ' notes take 7, 6 or 5 lines.
        If WelbeRa.Siji_No = 0 Then
            myGraphics.DrawString(WelbeRa.Notes(4), New Font(Font_name, Font_size_c), Brushes.Black, Note_left_x + Note_spacing, Note_top_y + Note_count * Note_heignt)
            Note_count += 1
            myGraphics.DrawString(WelbeRa.Notes(9), New Font(Font_name, Font_size_c), Brushes.Black, Note_left_x + Note_spacing, Note_top_y + Note_count * Note_heignt)
            Note_count += 1

        ElseIf WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
            myGraphics.DrawString(WelbeRa.Notes(5), New Font(Font_name, Font_size_c), Brushes.Black, Note_left_x + Note_spacing, Note_top_y + Note_count * Note_heignt)
            Note_count += 1
        End If
        myGraphics.DrawString(WelbeRa.Notes(10), New Font(Font_name, Font_size_c), Brushes.Black, Note_left_x + Note_spacing, Note_top_y + Note_count * Note_heignt)
        Note_count += 1
        ' The second heading shares its line with Notes(14).
        myGraphics.DrawString("表の見方", New Font(Font_name, Font_size_c), Brushes.Black, Note_left_x, Note_top_y + Note_count * Note_heignt)
        myGraphics.DrawString(WelbeRa.Notes(14), New Font(Font_name, Font_size_c), Brushes.Black, Note_left_x + Note_spacing, Note_top_y + Note_count * Note_heignt)
        Note_count += 1

        ' The last heading shares its line with Notes(18), and Notes(19) follows on the next line
        ' without a heading.
        myGraphics.DrawString("ご注意", New Font(Font_name, Font_size_c), Brushes.Black, Note_left_x, Note_top_y + Note_count * Note_heignt)
        myGraphics.DrawString(WelbeRa.Notes(18), New Font(Font_name, Font_size_c), Brushes.Black, Note_left_x + Note_spacing, Note_top_y + Note_count * Note_heignt)
        Note_count += 1
        myGraphics.DrawString(WelbeRa.Notes(19), New Font(Font_name, Font_size_c), Brushes.Black, Note_left_x + Note_spacing, Note_top_y + Note_count * Note_heignt)
        ' This final increment makes Note_count the number of lines drawn, which PicBox_bottom
        ' needs.
        Note_count += 1

        ' PicBox_bottom is the y just below the last note line. For example, with one row and
        ' WelbeRa.Siji_No 0 it is 510 + 7 × 20 = 650, so the box becomes 1130 × 650. The box
        ' changes size here; if it is now taller than the canvas, the sheet is drawn again at
        ' the new size.
        PicBox_bottom = Note_top_y + Note_count * Note_heignt
        '写真ボックス更新
        AvailJudgePictureBox.Size = New Size(PicBox_W, PicBox_bottom)

        ' The Graphics is released before the canvas is either thrown away or handed to the box,
        ' since it draws into that bitmap.
        myGraphics.Dispose() 'Graphics オブジェクトによって使用されているリソースを解放する

        ' The nested run creates its canvas at the new box size, so its height equals
        ' PicBox_bottom and this test fails, ending the recursion as long as the data has not
        ' changed between the runs. Only a taller box triggers a redraw; a shorter one keeps the
        ' taller canvas.
        If canvas.Height < AvailJudgePictureBox.Height Then
            ' The first canvas is disposed here because the nested call creates its replacement.
            canvas.Dispose()
            ' The nested call repeats the whole layout on a canvas of the new height. With the
            ' default values and cj of 1 or more, that height is 560 + 90 × cj for WelbeRa.Siji_No
            ' 0, 1 and 2, and 540 + 90 × cj for other values.
            Result_display()
            ' Return keeps this run from assigning the disposed canvas to the box; the nested call
            ' has already set the image.
            Return
        End If

        ' canvas is not disposed here because it stays in use as the box's image.
        AvailJudgePictureBox.Image = canvas

    End Sub

#End Region

End Class
