' Renders the wall-area calculation result as a single bitmap and shows it in ClipPictureBox.
' Result_display_Clip reads values already prepared in WelbeRa and the row count ca. It draws from
' the top down: a title with a condition summary table, a glass build-up table with one 50-pixel
' row per entry, a design-load and required-area table with one 40-pixel row per entry, two images
' copied from Result_image beside the tables, and a block of note lines. Each block's top is
' derived from the bottom of the block above, so ca pushes everything below it down.
' Wind_load_set_Flag switches between a full layout and a reduced one, where site values become
' dashes and the height and negative-pressure columns collapse to zero width. At the end the
' method stores the computed width and height in PicBox_W and PicBox_bottom, sizes ClipPictureBox
' from them and hands it the bitmap.
Partial Public Class Result_ReqArea_wall
    Inherits Form

#Region "結果画面の更新ーサッシ面積に関わる変数"

    ''' <summary>
    ''' Draws the whole result sheet in a fixed order, because every block below the summary table
    ''' takes its y from the bottom of the block before it. Preconditions: PicBox_W and
    ''' PicBox_bottom must be positive on entry, since the Bitmap constructor rejects a zero size;
    ''' both Result_image picture boxes must hold an image; and the WelbeRa display arrays must be
    ''' filled for row indices 1 to ca.
    ''' </summary>
    Private Sub Result_display_Clip()

        ' The canvas takes the values PicBox_W and PicBox_bottom hold on entry. Both fields are
        ' reassigned further down (to 1110 and to the bottom of the note block), so each call
        ' after the first reuses the size computed at the end of the call before it. Content that
        ' runs past the canvas is clipped, and a shorter layout leaves white space below.
        Dim bmp1 = New Bitmap(PicBox_W, PicBox_bottom)
        ' graph1 is the only drawing surface for every block below. It is disposed just before
        ' bmp1 is handed to the picture box.
        Dim graph1 = Graphics.FromImage(bmp1)
        Dim region1 As Region
        ' The rectangle covers the whole canvas, from (0, 0) to the entry width and height.
        Dim rect1 As Rectangle = New Rectangle(0, 0, PicBox_W, PicBox_bottom)

        ' A new Bitmap starts with transparent pixels, so the whole area is filled with opaque
        ' white first, giving the text and lines a white background.
        region1 = New Region(rect1)
        Dim brush1 As SolidBrush = New SolidBrush(Color.FromArgb(255, 255, 255, 255))
        graph1.FillRegion(brush1, region1)
        ' The brush and region are needed only for the background fill and are released right
        ' after it.
        brush1.Dispose()
        region1.Dispose()

        '文字の書き方ー中央ぞろえ
        stringFormat1.Alignment = StringAlignment.Center
        ' stringFormat1 is a field, not a local, so this centring also stays in effect for any
        ' other code that later uses it. Calls that pass it treat the given point as the centre of
        ' the text; calls without it treat the point as the text's top-left corner.
        stringFormat1.LineAlignment = StringAlignment.Center

        '文字関連の設定
        Dim Font_size_Title As Single = 10.0
        ' Most text uses the 10-point title size. The 8.5-point size is used only for roughness
        ' index 1, the 8-point size only for the note block, and the 7-point size only for the
        ' superscript "2" in the unit headings.
        Dim Font_size_Sub As Single = 8.5
        Dim Font_size_Note As Single = 8.0
        ' Every Font created in this method uses this family name together with one of the sizes
        ' above.
        Dim Font_name_Ko As String = "MS UI Gothic"
        Dim Font_size_suberScript2 As Single = 7.0

        ' These offsets place the superscript "2" relative to the centre of its unit text: x moves
        ' right by 3 * ss_suber (12) for "[N/m  ]" or by ss_suber (4) for "[m  ]", and sh_suber
        ' lifts it 3 pixels. Example: "[m  ]" centred at x 200 puts the "2" at x 204, 3 pixels
        ' higher.
        Dim ss_suber As Single = 4
        Dim sh_suber As Single = -3


        Dim shift_hashi As Single = 20

        ' This width is set only after bmp1 was created. It sizes ClipPictureBox at the end and
        ' the bitmap of the next call. At 1110 it holds the rightmost image: with the widest
        ' layout the first image ends at 660 + 50 + 210 = 920.
        PicBox_W = 1110

        ' Origin of the layout: every table starts at x 10, and the summary rows are measured from
        ' y 0.
        Dim Pict_axis_x As Single = 10
        Dim Pict_axis_y As Single = 0
        ' Summary-table columns: a group-label column 80 wide, an item column 200 wide and a value
        ' column 340 wide. This gives x positions 10, 90, 290 and 630.
        Dim shift_y_title_side As Single = 80   ' 検討部位の項目（左）の幅
        Dim shift_item_t_w As Single = 200  ' 検討部位の項目（上段・左右）の幅
        Dim shift_x_into_w As Single = 340 ' 計算書内容の幅
        ' shift_y_h is the summary row pitch. shift_y_sep places each row's text 5 pixels below
        ' that row's top line.
        Dim shift_y_h As Single = 20
        Dim shift_y_sep As Single = 5
        Dim shift_y_t_ten As Single = 0
        ' Vertical gap between the bottom of the summary table and the top of the glass table.
        Dim shift_y_Title_sep As Single = 20

        ' Height of each of the three header bands in the glass table.
        Dim shift_y_kaisuu_h As Single = 20

        ' Height of each data row in the glass table, tall enough for three text lines spaced a
        ' third of the row apart.
        Dim shift_kaisou_h As Single = 50

        Dim shift_sash_line_h As Single = 5
        Dim shift_wall_line_w As Single = 5

        'ーガラス構成の表の列幅ー
        Dim shift_bangou_w As Single = 50
        Dim shift_kaisuu_w As Single = 50
        Dim shift_takasa_w As Single = 60
        Dim shift_sash_w As Single = 50
        Dim shift_kabe_w As Single = 50
        Dim shift_kouzou_w As Single = 50
        Dim shift_glass1_w As Single = 70
        Dim shift_gap1_w As Single = 30
        Dim shift_glass2_w As Single = 70
        Dim shift_gap2_w As Single = 30
        Dim shift_glass3_w As Single = 70
        Dim shift_gap3_w As Single = 30
        Dim shift_glass4_w As Single = 70
        Dim shift_gap4_w As Single = 30
        Dim shift_glass5_w As Single = 70
        Dim shift_gap5_w As Single = 30
        Dim shift_glass6_w As Single = 70
        ' Starts at 0 and widens only for the support methods tested just below.
        Dim shift_kakan_w As Single = 0

        ' These reassigned widths are the ones the layout uses. The sash, wall and structure
        ' columns get width 0, so disp_w4 to disp_w7 fall on one x. Four pane columns of 80 and
        ' three gap columns of 40 fill disp_w7 to disp_w14, which is 440 pixels. The fifth and
        ' later columns are 0 wide. Example in the full layout: disp_w7 = 170 and disp_w14 = 610.
        shift_sash_w = 0
        shift_kabe_w = 0
        shift_kouzou_w = 0
        shift_glass1_w = 80
        shift_gap1_w = 40
        shift_glass2_w = 80
        shift_gap2_w = 40
        shift_glass3_w = 80
        shift_gap3_w = 40
        shift_glass4_w = 80
        shift_gap4_w = 0
        shift_glass5_w = 0
        shift_gap5_w = 0
        shift_glass6_w = 0

        ' shift_kakan_w feeds only disp_w19, which only moves the images right. Example: Siji_No 4
        ' turns disp_w19 from 610 into 660, and the images start at x 710 instead of 660.
        If WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Or WelbeRa.Siji_No = 6 Then
            shift_kakan_w = 50
        End If

        'ー壁面積の表の列幅ー
        Dim shift_t_w As Single = 0
        ' Gap of 20 above the wall table, 20 for each of its three header bands, and 40 for each
        ' data row.
        Dim shift_y_kabe_h As Single = 20
        Dim shift_wall_head_h As Single = 20
        Dim shift_wall_row_h As Single = 40
        Dim shift_wall_sep_w As Single = 5
        Dim shift_wall_sep_h As Single = 5

        ' Number and floor columns of 50 each, then three load/area pairs of 60 each. This gives x
        ' positions 10, 60, 110, 170, 230, 290, 350, 410 and 470.
        Dim shift_wall_bangou_w As Single = 50
        Dim shift_wall_kaisuu_w As Single = 50
        Dim shift_Max_Area_Wperson_w As Single = 60
        Dim shift_Max_Area_Wall_w As Single = 60

        Dim shift_Wperson_Minus_w As Single = 60
        Dim shift_Wperson_Minus_Ippan_w As Single = 60
        Dim shift_Wperson_Minus_Sumikaku_w As Single = 60
        Dim shift_Wall_Minus_w As Single = 60

        ' Horizontal gap between the wider of the two tables and the left edge of both images.
        Dim rectHashi_x_address As Single = 50


        ' B is read below as the drawn width of the first image (210), not as a colour component.
        Dim R As Integer = 149
        Dim G As Integer = 148
        Dim B As Integer = 210

        ' R_Photo is read as the first image's height (148); G_Photo and B_Photo are the second
        ' image's width and height (180 and 240).
        Dim R_Photo As Integer = 148
        Dim G_Photo As Integer = 180
        Dim B_Photo As Integer = 240

        'ー注意事項ー
        Dim Pict_T_xshift As Single = 0
        Dim shift_note_y As Single = 20
        Dim shift_h_i_caution As Single = 20
        Dim Note_Item_w As Single = 70


        'ー計算書一覧ー
        Dim disp_h1 As Single = Pict_axis_y + 1.0F * shift_y_h
        Dim disp_h2 As Single = Pict_axis_y + 2.0F * shift_y_h
        Dim disp_h3 As Single = Pict_axis_y + 3.0F * shift_y_h

        'ー敷地、風速ー
        Dim disp_h4 As Single = Pict_axis_y + 4.0F * shift_y_h
        Dim disp_h5 As Single = Pict_axis_y + 5.0F * shift_y_h
        Dim disp_h6 As Single = Pict_axis_y + 6.0F * shift_y_h
        Dim disp_h7 As Single = Pict_axis_y + 7.0F * shift_y_h
        Dim disp_h8 As Single = Pict_axis_y + 8.0F * shift_y_h
        Dim disp_h9 As Single = Pict_axis_y + 9.0F * shift_y_h
        Dim disp_h10 As Single = Pict_axis_y + 10.0F * shift_y_h
        Dim disp_h11 As Single = Pict_axis_y + 11.0F * shift_y_h
        Dim disp_h12 As Single = Pict_axis_y + 12.0F * shift_y_h

        ' disp_item_x = 90, disp_value_x = 290 and disp_end_x = 630; every horizontal rule of the
        ' summary table ends at disp_end_x.
        Dim disp_item_x As Single = Pict_axis_x + shift_y_title_side
        Dim disp_value_x As Single = disp_item_x + shift_item_t_w
        Dim disp_end_x As Single = disp_value_x + shift_x_into_w

        'ー計算書一覧ー
        graph1.DrawString(("板ガラスの耐風圧検討" + WelbeRa.Bldg_name), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, Pict_axis_x, Pict_axis_y + shift_y_sep)

        ' The first three rows have a group label at x 10, and their values (drawn below) start at
        ' disp_item_x, not at disp_value_x, because these rows have no separate item label.
        graph1.DrawString("検討部位", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, Pict_axis_x, disp_h1 + shift_y_sep)
        graph1.DrawString("支持方法", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, Pict_axis_x, disp_h2 + shift_y_sep)
        graph1.DrawString("計算内容", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, Pict_axis_x, disp_h3 + shift_y_sep)

        'ー敷地、風速ー
        graph1.DrawString("設計荷重", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, Pict_axis_x, disp_h4 + shift_y_sep)
        ' The group label "設計荷重" sits only on row 4. The rules for rows 5 to 11 start at
        ' disp_item_x, so the left cell of rows 4 to 11 stays undivided.
        graph1.DrawString("建設予定地", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_item_x, disp_h4 + shift_y_sep)

        ' Item labels for rows 5 to 11 go in the item column. Their values go in the value column
        ' only in the Wind_load_set_Flag = False branch; otherwise each value cell is a dash.
        graph1.DrawString("基準風速", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_item_x, disp_h5 + shift_y_sep)
        graph1.DrawString("建物の型", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_item_x, disp_h6 + shift_y_sep)
        graph1.DrawString("建物の高さと軒の高さとの平均H", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_item_x, disp_h7 + shift_y_sep)
        graph1.DrawString("建物の短辺長さb", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_item_x, disp_h8 + shift_y_sep)
        graph1.DrawString("隅角部のコーナーからの幅a'", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_item_x, disp_h9 + shift_y_sep)
        graph1.DrawString("地表面粗度区分", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_item_x, disp_h10 + shift_y_sep)
        graph1.DrawString("再現期間", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_item_x, disp_h11 + shift_y_sep)

        ' The value shown in the a' row is a tenth of the smaller of 2 * Hi and Haba. Example: Hi
        ' = 20 and Haba = 30 give 2 * Hi = 40, which is capped to 30, so 3.0 is shown in
        ' WelbeRa.Format1.
        Dim sideMin As Single = 2 * WelbeRa.Hi
        If sideMin > WelbeRa.Haba Then
            sideMin = WelbeRa.Haba
        End If

        Dim call_a_dash1 As String = Format(sideMin * 0.1, WelbeRa.Format1)
        ' H and b are formatted with Format2 and a' with Format1. All three strings are built
        ' before the flag test, but they are drawn only in the Wind_load_set_Flag = False branch.
        Dim call_hi1 As String = Format(WelbeRa.Hi, WelbeRa.Format2)
        Dim call_haba1 As String = Format(WelbeRa.Haba, WelbeRa.Format2)

        ' OptSelected_Name, Siji_Houhou and Cal_Name are indexed by the current selection numbers;
        ' an index outside an array's bounds raises IndexOutOfRangeException here.
        graph1.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_item_x, disp_h1 + shift_y_sep)
        graph1.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_item_x, disp_h2 + shift_y_sep)
        graph1.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_item_x, disp_h3 + shift_y_sep)
        ' In the full layout, rows 4 to 11 show the site-based conditions; in the reduced layout
        ' each of these value cells shows "-".
        If WelbeRa.Wind_load_set_Flag = False Then
            ' The site text, disp_pref and disp_city joined by a space, appears only when
            ' V0_set_Flag is True. Otherwise row 4 shows "-" while V0 is still printed on row 5.
            If WelbeRa.V0_set_Flag = True Then
                graph1.DrawString(WelbeRa.disp_pref + " " + WelbeRa.disp_city, New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_value_x, disp_h4 + shift_y_sep)
            Else
                graph1.DrawString("-", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_value_x, disp_h4 + shift_y_sep)
            End If
            ' V0 is joined with & and so shows in its default text form, unlike H, b and a', which
            ' go through Format1 or Format2.
            graph1.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_value_x, disp_h5 + shift_y_sep)
            graph1.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_value_x, disp_h6 + shift_y_sep)
            graph1.DrawString(call_hi1 + "  [m]", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_value_x, disp_h7 + shift_y_sep)
            graph1.DrawString(call_haba1 + "  [m]", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_value_x, disp_h8 + shift_y_sep)
            graph1.DrawString(call_a_dash1 + "  [m]", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_value_x, disp_h9 + shift_y_sep)
            ' Roughness index 1 is printed in the 8.5-point font; every other index uses the
            ' 10-point font.
            If WelbeRa.Sodo_No = 1 Then
                graph1.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(Font_name_Ko, Font_size_Sub), Brushes.Black, disp_value_x, disp_h10 + shift_y_sep)
            Else
                graph1.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_value_x, disp_h10 + shift_y_sep)
            End If

            ' When RepPer_Flag is True the return period is a name looked up by Sai_No; otherwise
            ' the free text in sai_dir is printed.
            If WelbeRa.RepPer_Flag = True Then
                graph1.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_value_x, disp_h11 + shift_y_sep)
            Else
                graph1.DrawString(WelbeRa.sai_dir, New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_value_x, disp_h11 + shift_y_sep)
            End If

        Else
            ' Reached only when Wind_load_set_Flag is not False. It fills the value cells of rows
            ' 4 to 11 with "-", leaving the item labels above in place.
            If WelbeRa.Wind_load_set_Flag = True Then
                graph1.DrawString("-", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_value_x, disp_h4 + shift_y_sep)
                graph1.DrawString("-", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_value_x, disp_h5 + shift_y_sep)
                graph1.DrawString("-", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_value_x, disp_h6 + shift_y_sep)
                graph1.DrawString("-", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_value_x, disp_h7 + shift_y_sep)
                graph1.DrawString("-", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_value_x, disp_h8 + shift_y_sep)
                graph1.DrawString("-", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_value_x, disp_h9 + shift_y_sep)
                graph1.DrawString("-", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_value_x, disp_h10 + shift_y_sep)
                graph1.DrawString("-", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, disp_value_x, disp_h11 + shift_y_sep)
            End If

        End If

        ' 座標指定の直線
        graph1.DrawLine(New Pen(System.Drawing.Color.Black, 2), Pict_axis_x, disp_h1, disp_end_x, disp_h1)
        ' The summary table has no vertical rules. The 2-pixel lines at disp_h1, disp_h4 and
        ' disp_h12 frame the two groups. Rows 2 and 3 are ruled across the full width, and rows 5
        ' to 11 from disp_item_x.
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), Pict_axis_x, disp_h2, disp_end_x, disp_h2)
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), Pict_axis_x, disp_h3, disp_end_x, disp_h3)

        ' The heavy line at y 80 separates the three setting rows from the design-load group.
        graph1.DrawLine(New Pen(System.Drawing.Color.Black, 2), Pict_axis_x, disp_h4, disp_end_x, disp_h4)
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_item_x, disp_h5, disp_end_x, disp_h5)
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_item_x, disp_h6, disp_end_x, disp_h6)
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_item_x, disp_h7, disp_end_x, disp_h7)
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_item_x, disp_h8, disp_end_x, disp_h8)
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_item_x, disp_h9, disp_end_x, disp_h9)
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_item_x, disp_h10, disp_end_x, disp_h10)
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_item_x, disp_h11, disp_end_x, disp_h11)

        ' Bottom edge of the summary table at y 240; the glass table is measured down from this
        ' line.
        graph1.DrawLine(New Pen(System.Drawing.Color.Black, 2), Pict_axis_x, disp_h12, disp_end_x, disp_h12)


        'ーガラス構成ー
        Dim disp_h13 As Single = disp_h12 + shift_y_Title_sep
        ' Example: disp_h13 = 260, and the three header bands end at 280, 300 and 320. disp_h16 is
        ' the top of the first data row.
        Dim disp_h14 As Single = disp_h13 + 1.0F * shift_y_kaisuu_h
        Dim disp_h15 As Single = disp_h13 + 2.0F * shift_y_kaisuu_h
        Dim disp_h16 As Single = disp_h13 + 3.0F * shift_y_kaisuu_h

        ' disp_w1 = 10, the number column ends at 60 and the floor column at 110. The height
        ' column reaches 170 only in the full layout. With Wind_load_set_Flag True it has zero
        ' width and every column to its right moves 60 left, so disp_w14 becomes 550 instead of
        ' 610.
        Dim disp_w1 As Single = Pict_axis_x + shift_y_t_ten
        Dim disp_w2 As Single = disp_w1 + shift_bangou_w
        Dim disp_w3 As Single = disp_w2 + shift_kaisuu_w
        Dim disp_w4 As Single
        If WelbeRa.Wind_load_set_Flag = False Then
            disp_w4 = disp_w3 + shift_takasa_w
        Else
            disp_w4 = disp_w3
        End If
        ' With the widths set above, disp_w5 to disp_w7 equal disp_w4, disp_w15 to disp_w18 equal
        ' disp_w14, and disp_w19 differs from disp_w14 only by shift_kakan_w.
        Dim disp_w5 As Single = disp_w4 + shift_sash_w
        Dim disp_w6 As Single = disp_w5 + shift_kabe_w
        Dim disp_w7 As Single = disp_w6 + shift_kouzou_w
        Dim disp_w8 As Single = disp_w7 + shift_glass1_w
        Dim disp_w9 As Single = disp_w8 + shift_gap1_w
        Dim disp_w10 As Single = disp_w9 + shift_glass2_w
        Dim disp_w11 As Single = disp_w10 + shift_gap2_w
        Dim disp_w12 As Single = disp_w11 + shift_glass3_w
        Dim disp_w13 As Single = disp_w12 + shift_gap3_w
        Dim disp_w14 As Single = disp_w13 + shift_glass4_w
        Dim disp_w15 As Single = disp_w14 + shift_gap4_w
        Dim disp_w16 As Single = disp_w15 + shift_glass5_w
        Dim disp_w17 As Single = disp_w16 + shift_gap5_w
        Dim disp_w18 As Single = disp_w17 + shift_glass6_w
        Dim disp_w19 As Single = disp_w18 + shift_kakan_w


        ' "＃" is centred over the number column across all three header bands, at y (260 + 320) /
        ' 2 = 290.
        graph1.DrawString(("＃"), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w1 + disp_w2) / 2, (disp_h13 + disp_h16) / 2, stringFormat1)
        ' The full layout heads the floor column with "階数" and splits the height heading over the
        ' three bands, one line each. The reduced layout heads the floor column with "層" and draws
        ' no height heading, since that column has zero width.
        If WelbeRa.Wind_load_set_Flag = False Then
            graph1.DrawString(("階数"), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w2 + disp_w3) / 2, (disp_h13 + disp_h16) / 2, stringFormat1)
            graph1.DrawString(("地盤面か"), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w3 + disp_w4) / 2, (disp_h13 + disp_h14) / 2, stringFormat1)
            graph1.DrawString(("らの高さ"), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w3 + disp_w4) / 2, (disp_h14 + disp_h15) / 2, stringFormat1)
            graph1.DrawString("[m]", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w3 + disp_w4) / 2, (disp_h15 + disp_h16) / 2, stringFormat1)
        Else
            graph1.DrawString(("層"), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w2 + disp_w3) / 2, (disp_h13 + disp_h16) / 2, stringFormat1)
        End If
        ' The build-up heading spans disp_w7 to disp_w14 in the first two bands. The third band
        ' splits into the outdoor side (disp_w7 to disp_w10), a centre gap column marked "-"
        ' (disp_w10 to disp_w11) and the indoor side (disp_w11 to disp_w14). The cell choices
        ' below therefore decide on which side each pane appears.
        graph1.DrawString(("ガラス構成"), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w14) / 2, (disp_h13 + disp_h14) / 2, stringFormat1)
        graph1.DrawString(("（上段はガラス品種、下段は厚さ[ミリ]を示す）"), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w14) / 2, (disp_h14 + disp_h15) / 2, stringFormat1)
        graph1.DrawString(("室外側"), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w10) / 2, (disp_h15 + disp_h16) / 2, stringFormat1)
        graph1.DrawString(("-"), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w10 + disp_w11) / 2, (disp_h15 + disp_h16) / 2, stringFormat1)
        graph1.DrawString(("室内側"), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w11 + disp_w14) / 2, (disp_h15 + disp_h16) / 2, stringFormat1)

        ' 横
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w2, disp_h13, disp_w14, disp_h13)
        ' 横
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w4, disp_h14, disp_w7, disp_h14)
        ' 横
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w7, disp_h15, disp_w14, disp_h15)
        ' 横
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w2, disp_h16, disp_w14, disp_h16)

        ' 階数
        Dim disp_h17 As Single

        ' disp_h17 is set only inside this loop. If ca is below 1, no rows are drawn and
        ' disp_h17 stays 0. The vertical lines below then run up to the top edge, and every later
        ' block is placed from y = 0.
        For i = 1 To ca
            ' Row i is centred at disp_h16 + (i - 0.5) * shift_kaisou_h. For i = 1 that is 320 +
            ' 25 = 345. The arrays are read from index 1 up to ca.
            graph1.DrawString(i, New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w1 + disp_w2) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h) / 2, stringFormat1)
            ' The floor label for row i. In the reduced layout this column is headed "層".
            graph1.DrawString(WelbeRa.dispW_kaisuu(i), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w2 + disp_w3) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h) / 2, stringFormat1)
            If WelbeRa.Wind_load_set_Flag = False Then
                ' Height values are written only in the full layout, because the column has zero
                ' width otherwise.
                graph1.DrawString(WelbeRa.dispW_Grnd_GlsTop_h(i), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w3 + disp_w4) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h) / 2, stringFormat1)
            End If

            ' disp_Num_glass(i) picks the pane layout. 0 draws one pane (index 0), 1 draws two, 2
            ' draws three and 3 draws four. Any other value leaves the build-up cells of that row
            ' empty. Each pane cell shows dispW_G_name2(i, k, 0), dispW_G_name2(i, k, 1) and
            ' dispW_G_NomThick(i, k) on three lines.
            If WelbeRa.disp_Num_glass(i) = 0 Then
                ' The y term (top + bottom - 2/3 * h) / 2 equals the row centre minus h / 3. With
                ' h = 50, the three lines of row 1 land at 328.3, 345 and 361.7.
                graph1.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w8) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                graph1.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w8) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w8) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
            End If

            ' Two panes. If the gap code is "A", it goes in the centre column without a gapL line,
            ' and the second pane goes on the indoor side (disp_w11 to disp_w12). Any other code
            ' puts the gap at disp_w8 to disp_w9 with its gapL line below it, and both panes stay
            ' left of the centre column.
            If WelbeRa.disp_Num_glass(i) = 1 Then ' 複層
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Then

                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w8) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w8) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w8) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    ' The "A" code takes the top line of the centre column; the lower lines of
                    ' that cell stay empty.
                    graph1.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w10 + disp_w11) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w11 + disp_w12) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w11 + disp_w12) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w11 + disp_w12) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)

                Else

                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w8) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w8) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w8) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    ' The gap code takes the top line and dispW_G_G_gapL takes the bottom line
                    ' (centre + h / 3) of the same narrow cell.
                    graph1.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w8 + disp_w9) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w8 + disp_w9) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w9 + disp_w10) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w9 + disp_w10) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w9 + disp_w10) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)

                End If
            End If

            ' Three panes with a first gap of "A": pane 0 at disp_w7, gap 0 in the centre column,
            ' pane 1 at disp_w11, gap 1 at disp_w12 with its gapL line, and pane 2 at disp_w13.
            If WelbeRa.disp_Num_glass(i) = 2 Then ' 複層
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Then

                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w8) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w8) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w8) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w10 + disp_w11) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)

                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w11 + disp_w12) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w11 + disp_w12) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w11 + disp_w12) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    ' Only in this path is gapL printed for a gap labelled "A". Here it is the
                    ' second gap, drawn in the disp_w12 to disp_w13 column.
                    If WelbeRa.dispW_G_G_gap(i, 1) = "A" Then
                        graph1.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w12 + disp_w13) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w12 + disp_w13) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)

                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w13 + disp_w14) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w13 + disp_w14) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w13 + disp_w14) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)

                    Else
                        ' Draws the same cells with the same values as the branch above, so with a
                        ' first gap of "A" the second gap's code does not change this row's
                        ' output.
                        graph1.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w12 + disp_w13) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w12 + disp_w13) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w13 + disp_w14) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w13 + disp_w14) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w13 + disp_w14) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)

                    End If

                Else

                    ' Three panes with any other first gap. Gap 0 sits at disp_w8 with its gapL
                    ' line and pane 1 at disp_w9. Gap 1 goes in the centre column without gapL,
                    ' and pane 2 at disp_w11. The cells from disp_w12 to disp_w14 stay empty.
                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w8) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w8) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w8) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w8 + disp_w9) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w8 + disp_w9) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w9 + disp_w10) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w9 + disp_w10) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w9 + disp_w10) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w10 + disp_w11) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w11 + disp_w12) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w11 + disp_w12) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w11 + disp_w12) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)

                End If
            End If

            If WelbeRa.disp_Num_glass(i) = 3 Then ' 複層
                ' Four panes and three gaps fill the seven columns from disp_w7 to disp_w14 in
                ' order, so the second gap is always in the centre column; disp_w14 to disp_w18
                ' are one x, the right border. The gap codes decide only which gaps show gapL.
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Then

                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w8) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w8) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w8) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    ' With a first gap of "A", gap 0 is shown here without a gapL line.
                    graph1.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w8 + disp_w9) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    ' With a second gap of "A", that gap goes in the centre column without gapL,
                    ' and gap 2 at disp_w12 shows its gapL line. The Else branch shows gapL for
                    ' gap 1 instead and leaves gap 2 without it.
                    If WelbeRa.dispW_G_G_gap(i, 1) = "A" Then
                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w9 + disp_w10) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w9 + disp_w10) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w9 + disp_w10) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w10 + disp_w11) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w11 + disp_w12) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w11 + disp_w12) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w11 + disp_w12) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w12 + disp_w13) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_G_gapL(i, 2), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w12 + disp_w13) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w13 + disp_w14) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w13 + disp_w14) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w13 + disp_w14) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)

                    Else
                        ' Gap 1 in the centre column gets its gapL line on the bottom line of that
                        ' cell.
                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w9 + disp_w10) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w9 + disp_w10) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w9 + disp_w10) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w10 + disp_w11) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w10 + disp_w11) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w11 + disp_w12) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w11 + disp_w12) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w11 + disp_w12) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w12 + disp_w13) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w13 + disp_w14) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w13 + disp_w14) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w13 + disp_w14) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)

                    End If

                Else

                    ' With any other first gap, gap 0 shows its gapL line and gap 1 in the centre
                    ' column never does.
                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w8) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w8) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w7 + disp_w8) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w8 + disp_w9) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w8 + disp_w9) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w9 + disp_w10) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w9 + disp_w10) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w9 + disp_w10) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    graph1.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w10 + disp_w11) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                    ' An "A" third gap is drawn without gapL; either way the fourth pane follows at
                    ' disp_w13.
                    If WelbeRa.dispW_G_G_gap(i, 2) = "A" Then
                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w11 + disp_w12) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w11 + disp_w12) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w11 + disp_w12) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w12 + disp_w13) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w13 + disp_w14) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w13 + disp_w14) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w13 + disp_w14) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)

                    Else
                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w11 + disp_w12) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w11 + disp_w12) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w11 + disp_w12) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w12 + disp_w13) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_G_gapL(i, 2), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w12 + disp_w13) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w13 + disp_w14) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w13 + disp_w14) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h - 0.0 * shift_kaisou_h) / 2, stringFormat1)
                        graph1.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w13 + disp_w14) / 2, (disp_h16 + (i - 1) * shift_kaisou_h + disp_h16 + i * shift_kaisou_h + 0.6666666666666666 * shift_kaisou_h) / 2, stringFormat1)

                    End If

                End If
            End If

            ' Each row's bottom rule runs from disp_w2 to disp_w14, so the number column is not
            ' ruled.
            graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w2, disp_h16 + i * shift_kaisou_h, disp_w14, disp_h16 + i * shift_kaisou_h)
            ' disp_h17 ends as the bottom of the last row. Example: ca = 3 gives 320 + 3 * 50 =
            ' 470.
            disp_h17 = disp_h16 + i * shift_kaisou_h
        Next

        ' The vertical rules are drawn after the loop so that they reach disp_h17. Rules at
        ' disp_w2, disp_w3, disp_w4, disp_w7 and disp_w14 start at the top of the header. The
        ' rules at disp_w5 and disp_w6 start one band lower but fall on disp_w4 and disp_w7. Only
        ' disp_w10 and disp_w11 enclose the centre column, and the pane and gap columns between
        ' them are not separated.
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w2, disp_h13, disp_w2, disp_h17)
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w3, disp_h13, disp_w3, disp_h17)
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w4, disp_h13, disp_w4, disp_h17)
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w5, disp_h14, disp_w5, disp_h17)
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w6, disp_h14, disp_w6, disp_h17)
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w7, disp_h13, disp_w7, disp_h17)
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w10, disp_h15, disp_w10, disp_h17)
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w11, disp_h15, disp_w11, disp_h17)
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w14, disp_h13, disp_w14, disp_h17)

        'ー設計荷重と面積ー
        Dim disp_h18 As Single = disp_h17 + shift_y_kabe_h
        ' The wall table starts 20 below the glass table. Example with ca = 3: header bands at
        ' 490, 510, 530 and 550, and the first data row starts at 550.
        Dim disp_h19 As Single = disp_h18 + 1.0F * shift_wall_head_h
        Dim disp_h20 As Single = disp_h18 + 2.0F * shift_wall_head_h
        Dim disp_h21 As Single = disp_h18 + 3.0F * shift_wall_head_h

        ' Column x positions follow the widths set earlier: 10, 60, 110, 170, 230, 290, 350, 410
        ' and 470.
        Dim disp_w20 As Single = Pict_axis_x + shift_t_w
        Dim disp_w21 As Single = disp_w20 + shift_wall_bangou_w
        Dim disp_w22 As Single = disp_w21 + shift_wall_kaisuu_w
        Dim disp_w23 As Single = disp_w22 + shift_Max_Area_Wperson_w
        Dim disp_w24 As Single = disp_w23 + shift_Max_Area_Wall_w
        Dim disp_w25 As Single = disp_w24 + shift_Wperson_Minus_w
        Dim disp_w26 As Single = disp_w25 + shift_Wperson_Minus_Ippan_w
        Dim disp_w27 As Single = disp_w26 + shift_Wperson_Minus_Sumikaku_w
        Dim disp_w28 As Single = disp_w27 + shift_Wall_Minus_w

        ' In the reduced layout, both negative-pressure pairs collapse onto disp_w24 = 230. The
        ' rules and header text of the table then end there.
        If WelbeRa.Wind_load_set_Flag = True Then
            disp_w25 = disp_w24
            disp_w26 = disp_w24
            disp_w27 = disp_w24
            disp_w28 = disp_w24
        End If

        ' "＃" is centred over the number column across all three header bands.
        graph1.DrawString(("＃"), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w20 + disp_w21) / 2, (disp_h18 + disp_h21) / 2, stringFormat1)
        If WelbeRa.Wind_load_set_Flag = False Then
            graph1.DrawString((("階数")), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w21 + disp_w22) / 2, (disp_h18 + disp_h21) / 2, stringFormat1)
        Else
            graph1.DrawString((("層")), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w21 + disp_w22) / 2, (disp_h18 + disp_h21) / 2, stringFormat1)
        End If
        ' In the full layout there are three groups, each with a load column and an area column:
        ' positive pressure (disp_w22 to disp_w24), negative general (disp_w24 to disp_w26) and
        ' negative corner (disp_w26 to disp_w28).
        If WelbeRa.Wind_load_set_Flag = False Then
            graph1.DrawString((("正圧")), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w22 + disp_w24) / 2, (disp_h18 + disp_h19) / 2, stringFormat1)
            graph1.DrawString((("設計荷重")), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w22 + disp_w23) / 2, (disp_h19 + disp_h20) / 2, stringFormat1)
            graph1.DrawString((("面積")), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w23 + disp_w24) / 2, (disp_h19 + disp_h20) / 2, stringFormat1)
            ' The two spaces in "[N/m  ]" leave room for the superscript "2", drawn next at 12
            ' pixels right of centre and 3 pixels up.
            graph1.DrawString(("[N/m  ]"), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w22 + disp_w23) / 2, (disp_h20 + disp_h21) / 2, stringFormat1)
            ' Example: the load column is centred at x 140, so its "2" is drawn at x 152.
            graph1.DrawString(("2"), New Font(Font_name_Ko, Font_size_suberScript2), Brushes.Black, (disp_w22 + disp_w23) / 2 + 3 * ss_suber, (disp_h20 + disp_h21) / 2 + sh_suber, stringFormat1)
            graph1.DrawString(("[m  ]"), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w23 + disp_w24) / 2, (disp_h20 + disp_h21) / 2, stringFormat1)
            graph1.DrawString("2", New Font(Font_name_Ko, Font_size_suberScript2), Brushes.Black, (disp_w23 + disp_w24) / 2 + ss_suber, (disp_h20 + disp_h21) / 2 + sh_suber, stringFormat1)

            graph1.DrawString((("負圧（一般部）")), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w24 + disp_w26) / 2, (disp_h18 + disp_h19) / 2, stringFormat1)
            graph1.DrawString((("設計荷重")), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w24 + disp_w25) / 2, (disp_h19 + disp_h20) / 2, stringFormat1)
            graph1.DrawString((("面積")), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w25 + disp_w26) / 2, (disp_h19 + disp_h20) / 2, stringFormat1)
            graph1.DrawString(("[N/m  ]"), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w24 + disp_w25) / 2, (disp_h20 + disp_h21) / 2, stringFormat1)
            graph1.DrawString(("2"), New Font(Font_name_Ko, Font_size_suberScript2), Brushes.Black, (disp_w24 + disp_w25) / 2 + 3 * ss_suber, (disp_h20 + disp_h21) / 2 + sh_suber, stringFormat1)
            graph1.DrawString(("[m  ]"), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w25 + disp_w26) / 2, (disp_h20 + disp_h21) / 2, stringFormat1)
            graph1.DrawString("2", New Font(Font_name_Ko, Font_size_suberScript2), Brushes.Black, (disp_w25 + disp_w26) / 2 + ss_suber, (disp_h20 + disp_h21) / 2 + sh_suber, stringFormat1)

            graph1.DrawString((("負圧（隅角部）")), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w26 + disp_w28) / 2, (disp_h18 + disp_h19) / 2, stringFormat1)
            graph1.DrawString((("設計荷重")), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w26 + disp_w27) / 2, (disp_h19 + disp_h20) / 2, stringFormat1)
            graph1.DrawString((("面積")), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w27 + disp_w28) / 2, (disp_h19 + disp_h20) / 2, stringFormat1)
            graph1.DrawString(("[N/m  ]"), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w26 + disp_w27) / 2, (disp_h20 + disp_h21) / 2, stringFormat1)
            graph1.DrawString(("2"), New Font(Font_name_Ko, Font_size_suberScript2), Brushes.Black, (disp_w26 + disp_w27) / 2 + 3 * ss_suber, (disp_h20 + disp_h21) / 2 + sh_suber, stringFormat1)
            graph1.DrawString(("[m  ]"), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w27 + disp_w28) / 2, (disp_h20 + disp_h21) / 2, stringFormat1)
            graph1.DrawString("2", New Font(Font_name_Ko, Font_size_suberScript2), Brushes.Black, (disp_w27 + disp_w28) / 2 + ss_suber, (disp_h20 + disp_h21) / 2 + sh_suber, stringFormat1)

        Else
            ' In the reduced layout the group heading band above the single load/area pair draws
            ' an empty string, so the band stays blank.
            graph1.DrawString(("") + "", New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w22 + disp_w24) / 2, (disp_h18 + disp_h19) / 2, stringFormat1)
            graph1.DrawString((("設計荷重")), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w22 + disp_w23) / 2, (disp_h19 + disp_h20) / 2, stringFormat1)
            graph1.DrawString((("面積")), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w23 + disp_w24) / 2, (disp_h19 + disp_h20) / 2, stringFormat1)
            graph1.DrawString(("[N/m  ]"), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w22 + disp_w23) / 2, (disp_h20 + disp_h21) / 2, stringFormat1)
            graph1.DrawString(("2"), New Font(Font_name_Ko, Font_size_suberScript2), Brushes.Black, (disp_w22 + disp_w23) / 2 + 3 * ss_suber, (disp_h20 + disp_h21) / 2 + sh_suber, stringFormat1)
            graph1.DrawString(("[m  ]"), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w23 + disp_w24) / 2, (disp_h20 + disp_h21) / 2, stringFormat1)
            graph1.DrawString("2", New Font(Font_name_Ko, Font_size_suberScript2), Brushes.Black, (disp_w23 + disp_w24) / 2 + ss_suber, (disp_h20 + disp_h21) / 2 + sh_suber, stringFormat1)

        End If

        ' 横
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w21, disp_h18, disp_w28, disp_h18)
        ' 横
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w22, disp_h19, disp_w28, disp_h19)
        ' 横
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w21, disp_h21, disp_w28, disp_h21)

        ' 階数
        Dim disp_h22 As Single

        ' The row count is the same ca as in the glass table, but each row is 40 high. For the two
        ' arrays read here, the second index selects the column group drawn above: 0 for positive,
        ' 1 for negative general and 2 for negative corner.
        For i = 1 To ca
            ' Row i is centred at disp_h21 + (i - 0.5) * 40. Example with ca = 3: row 1 is centred
            ' at 570.
            graph1.DrawString(i, New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w20 + disp_w21) / 2, (disp_h21 + (i - 1) * shift_wall_row_h + disp_h21 + i * shift_wall_row_h) / 2, stringFormat1)
            graph1.DrawString(WelbeRa.dispW_kaisuu(i), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w21 + disp_w22) / 2, (disp_h21 + (i - 1) * shift_wall_row_h + disp_h21 + i * shift_wall_row_h) / 2, stringFormat1)
            graph1.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(i, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w22 + disp_w23) / 2, (disp_h21 + (i - 1) * shift_wall_row_h + disp_h21 + i * shift_wall_row_h) / 2, stringFormat1)
            graph1.DrawString(WelbeRa.dispW_ReqArea_wall(i, 0), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w23 + disp_w24) / 2, (disp_h21 + (i - 1) * shift_wall_row_h + disp_h21 + i * shift_wall_row_h) / 2, stringFormat1)
            ' Indices 1 and 2 are read only in the full layout, where their columns have width.
            If WelbeRa.Wind_load_set_Flag = False Then
                graph1.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(i, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w24 + disp_w25) / 2, (disp_h21 + (i - 1) * shift_wall_row_h + disp_h21 + i * shift_wall_row_h) / 2, stringFormat1)
                graph1.DrawString(WelbeRa.dispW_ReqArea_wall(i, 1), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w25 + disp_w26) / 2, (disp_h21 + (i - 1) * shift_wall_row_h + disp_h21 + i * shift_wall_row_h) / 2, stringFormat1)
                graph1.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(i, 2), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w26 + disp_w27) / 2, (disp_h21 + (i - 1) * shift_wall_row_h + disp_h21 + i * shift_wall_row_h) / 2, stringFormat1)
                graph1.DrawString(WelbeRa.dispW_ReqArea_wall(i, 2), New Font(Font_name_Ko, Font_size_Title), Brushes.Black, (disp_w27 + disp_w28) / 2, (disp_h21 + (i - 1) * shift_wall_row_h + disp_h21 + i * shift_wall_row_h) / 2, stringFormat1)
            End If

            ' disp_h22 ends as the bottom of the last row: 550 + 3 * 40 = 670 for ca = 3. When ca
            ' is below 1 it stays 0, and the note block then starts at y 20, over the summary
            ' table.
            graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w21, disp_h21 + i * shift_wall_row_h, disp_w28, disp_h21 + i * shift_wall_row_h)
            disp_h22 = disp_h21 + i * shift_wall_row_h
        Next

        ' The rules at disp_w21, disp_w22, disp_w24, disp_w26 and disp_w28 span the whole table.
        ' The rules at disp_w23, disp_w25 and disp_w27 start one band lower, splitting each pair
        ' under its group heading. In the reduced layout the last five rules all fall on x 230.
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w21, disp_h18, disp_w21, disp_h22)
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w22, disp_h18, disp_w22, disp_h22)
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w23, disp_h19, disp_w23, disp_h22)
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w24, disp_h18, disp_w24, disp_h22)
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w25, disp_h19, disp_w25, disp_h22)
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w26, disp_h18, disp_w26, disp_h22)
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w27, disp_h19, disp_w27, disp_h22)
        graph1.DrawLine(New Pen(System.Drawing.Color.Black), disp_w28, disp_h18, disp_w28, disp_h22)

        ' 表の右に画像の貼り付け

        Dim shuturyoku_w As Single = disp_w19

        ' The images start right of the wider table. With the widths set here disp_w19 (550 to
        ' 660) is always larger than disp_w28 (230 or 470), so this check changes the result only
        ' if column widths are edited.
        If shuturyoku_w < disp_w28 Then
            shuturyoku_w = disp_w28
        End If

        ' The first image is scaled to 210 by 148 at (shuturyoku_w + 50, 20), beside the summary
        ' table; DrawImage throws if the picture box holds no image. Example: shuturyoku_w = 610
        ' places it at x 660.
        Dim image1 As Image = Result_image.WallPictureBox.Image
        graph1.DrawImage(image1, shuturyoku_w + rectHashi_x_address, disp_h1, B, R_Photo)

        ' The second image is scaled to 180 by 240 and placed at y 260, level with the glass
        ' table, in the same x column as the first.
        Dim image2 As Image = Result_image.GlassAbbrWPictureBox.Image
        graph1.DrawImage(image2, shuturyoku_w + rectHashi_x_address, disp_h13, G_Photo, B_Photo)

        'ー注意事項ー
        Dim ppp As Single = shift_note_y + disp_h22
        Dim qqq As Single = Pict_axis_x + Pict_T_xshift

        ' jj is the note line index: each line is drawn at ppp + jj * 20, and jj is raised after
        ' every line, so its final value is the number of lines drawn (6).
        Dim jj As Integer = 0
        ' ー計算方法ー
        graph1.DrawString("計算方法", New Font(Font_name_Ko, Font_size_Note), Brushes.Black, qqq, ppp + jj * shift_h_i_caution)
        ' The heading is drawn at qqq and its text 70 further right on the same line. Notes is
        ' read at fixed indices 2, 4, 9, 10, 18 and 19.
        graph1.DrawString(WelbeRa.Notes(2), New Font(Font_name_Ko, Font_size_Note), Brushes.Black, qqq + Note_Item_w, ppp + jj * shift_h_i_caution)

        jj = jj + 1

        'ー詳細ー
        graph1.DrawString(WelbeRa.Notes(4), New Font(Font_name_Ko, Font_size_Note), Brushes.Black, qqq + Note_Item_w, ppp + jj * shift_h_i_caution)

        jj = jj + 1
        graph1.DrawString(WelbeRa.Notes(9), New Font(Font_name_Ko, Font_size_Note), Brushes.Black, qqq + Note_Item_w, ppp + jj * shift_h_i_caution)

        jj = jj + 1
        graph1.DrawString(WelbeRa.Notes(10), New Font(Font_name_Ko, Font_size_Note), Brushes.Black, qqq + Note_Item_w, ppp + jj * shift_h_i_caution)
        jj = jj + 1

        ' ーご注意ー
        graph1.DrawString("ご注意", New Font(Font_name_Ko, Font_size_Note), Brushes.Black, qqq, ppp + jj * shift_h_i_caution)
        graph1.DrawString(WelbeRa.Notes(18), New Font(Font_name_Ko, Font_size_Note), Brushes.Black, qqq + Note_Item_w, ppp + jj * shift_h_i_caution)
        jj = jj + 1
        graph1.DrawString(WelbeRa.Notes(19), New Font(Font_name_Ko, Font_size_Note), Brushes.Black, qqq + Note_Item_w, ppp + jj * shift_h_i_caution)
        jj = jj + 1


        ' The sheet height is the bottom of the last note line. Example with ca = 3: 690 + 6 * 20
        ' = 810.
        PicBox_bottom = ppp + jj * shift_h_i_caution

        ' The control takes the newly computed size at once, while bmp1 keeps the size it was
        ' created with at the top of this method.
        ClipPictureBox.Size = New Size(PicBox_W, PicBox_bottom)

        ' graph1 is released before the bitmap is handed over; bmp1 stays alive as the picture
        ' box's image.
        graph1.Dispose()
        ' The new bitmap replaces whatever image the picture box held before.
        ClipPictureBox.Image = bmp1

    End Sub

#End Region

End Class
