' Draws the results page for the glass wind-pressure check into an off-screen bitmap and installs
' that bitmap as ClipPictureBox's image. Every text and number comes from the WelbeRa form, and
' the two pictures come from the Result_image form. The class members stringFormat1,
' dispThickFlag, PicBox_W and PicBox_bottom are written as well as read. The page runs top to
' bottom: a condition block, a glass make-up table, a required-thickness table and a notes block,
' with the pictures to the right. Each block's top edge comes from where the block before it
' ended, so the drawing steps must keep this order. Wind_load_set_Flag turns columns and values
' off throughout the page.
Option Strict Off
Option Explicit On

Partial Public Class Result_ReqThick_BM_wall
    Inherits System.Windows.Forms.Form

    '-テキスト表示（クリップボード用）
    Private Sub Result_display_Clip()

        ' The canvas takes its size from PicBox_W and PicBox_bottom as they stand when the method
        ' starts. This method assigns both later: PicBox_W becomes 1110 below, and PicBox_bottom
        ' is set from the end of the notes. Those values are therefore what the next call starts
        ' from. Anything drawn past the canvas edges is clipped without error. A width or height
        ' of zero or less makes the Bitmap constructor throw ArgumentException before anything is
        ' drawn.
        Dim ClipboardBitmap As New Bitmap(PicBox_W, PicBox_bottom)
        ' g is the only drawing surface here. Every coordinate below is a pixel offset in the
        ' canvas, with the origin at the top-left and y growing downward. g is disposed near the
        ' end, before the bitmap goes to the picture box, so any new drawing has to be added
        ' before that point.
        Dim g As Graphics = Graphics.FromImage(ClipboardBitmap)
        ' Shared pens for every line drawn below; released at the end together with g.
        Dim ThinPen As New Pen(Color.Black)
        ' ThickPen is 2 px wide and draws only the three heavy rules of the condition block, at y
        ' 20, 80 and 240. Every table rule uses ThinPen. GDI+ centres a wide pen on its line by
        ' default, so each heavy rule spreads about one pixel either side of its y value.
        Dim ThickPen As New Pen(Color.Black, 2)

        'クリップイメージを背景色に塗る
        Dim Regn As Region
        ' A new Bitmap starts fully transparent, so the whole canvas is painted opaque white
        ' first. Without this fill, the black text and rules would sit on a transparent background
        ' wherever the image is later shown or pasted. The rectangle is built from the same entry
        ' values as the bitmap, so it covers the canvas exactly.
        Dim Wnd As Rectangle = New Rectangle(0, 0, PicBox_W, PicBox_bottom)
        Regn = New Region(Wnd)

        Dim MySolidBrush As SolidBrush
        MySolidBrush = New SolidBrush(System.Drawing.Color.FromArgb(255, 255, 255, 255))
        g.FillRegion(MySolidBrush, Regn)
        ' The brush and the region exist only for this fill. Everything later draws with the stock
        ' Brushes.Black, so nothing else is created for filling and nothing more needs releasing
        ' until g and the pens at the end.
        MySolidBrush.Dispose()
        Regn.Dispose()

        '文字列を書画する際の文字列方向
        stringFormat1.Alignment = StringAlignment.Center
        ' stringFormat1 is not local, so these two settings stay on it after the method returns.
        ' Any call that passes it treats (x, y) as the centre of the text, which is why the table
        ' cells below pass midpoints such as (left + right) / 2. The condition block passes no
        ' format, so there (x, y) is the top-left corner of the text instead.
        stringFormat1.LineAlignment = StringAlignment.Center

        '文字サイズを設定
        Dim Font_size1 As Single = 10.0
        ' Font_size1 (10 points) is the general size. Font_size1_5 (8.5) is used only for the
        ' 地表面粗度区分 value when Sodo_No is 1. Font_size2 (8) is used for every ×× marker and for the
        ' whole notes block. Each DrawString call creates its own Font from these sizes and the
        ' family name below.
        Dim Font_size1_5 As Single = 8.5
        Dim Font_size2 As Single = 8.0
        ' Every Font in this method uses this family name. If that family is not installed, GDI+
        ' substitutes a default family. The column widths below are fixed numbers and do not adapt
        ' to whatever glyph widths result.
        Dim Font_style_mgothic_B As String = "MS UI Gothic"

        '上付き文字サイズ
        Dim Font_size_a3 As Single = 7.0
        ' Despite their names, Font_size_sita and Font_size_ue are pixel offsets, not font sizes.
        ' A superscript "2" in 7-point type is centred Font_size_sita to the right of, and 3 px
        ' above, the centre of its unit text. Unit strings such as "[m  ]" hold blanks where the 2
        ' lands. In the glass table the area unit is centred at (295, 310), so its 2 is centred at
        ' (299, 307).
        Dim Font_size_sita As Single = 4.0      '上付き文字用（横に）
        Dim Font_size_ue As Single = -3.0       '上付き文字用（上に）

        Dim Head_spaceY As Single = 20.0

        ' PicBox_W is fixed at 1110 here, after the canvas already exists. This value therefore
        ' reaches only the ClipPictureBox size set at the end and the canvas of the next call. The
        ' rightmost content computed below is the wall picture when Siji_No is 3 to 6, which ends
        ' at x 1040, inside this width.
        PicBox_W = 1110
        '表の基準座標(枠の座標)
        Dim LetO_hs As Single = 10.0
        ' This is the condition block's origin: LetO_hs is the left margin (10) and LetO_ms is the
        ' top (0). The widths LetO_ks, LetO_nt and LetO_ss add up to the column edges computed
        ' further down: 10 + 80 = 90 for the sub-labels, 90 + 200 = 290 for the values, and 290 +
        ' 340 = 630 for the right end of every rule in the block.
        Dim LetO_ms As Single = 0.0
        Dim LetO_ks As Single = 80.0
        Dim LetO_nt As Single = 200.0
        Dim LetO_ss As Single = 340.0

        ' Each row of the condition block is 20 px tall, so the top edge of row n is at 20 × n.
        ' Rows 0 to 11 hold text (row 0 is the title), and the bottom rule sits at row edge 12, y
        ' 240.
        Dim LetO_th As Single = 20.0            '行高さ

        ' Text in the condition block is anchored at its top-left corner because no stringFormat1
        ' is passed. This 5 px drop places a 10-point line inside its 20 px row instead of against
        ' the rule above it.
        Dim TeO_th As Single = 5.0              '文字の縦位置調整

        '一覧表(ガラス構成)
        Dim HyoO_hs As Single = 0.0             '表横の始めスペース
        ' HyoO_ms leaves a 20 px gap between the condition block's bottom rule (240) and the glass
        ' table's top (260). The header then takes three rows of HyoO_w_h, 20 px each, so data
        ' rows start at y 320.
        Dim HyoO_ms As Single = 20.0            '表上のスペース
        Dim HyoO_w_h As Single = 20.0           '表の項目高さ
        ' Each glass-table data row is 50 px tall because it stacks text at three heights: a glass
        ' name a third of a row above the centre, a thickness at the centre, and, in gap cells, a
        ' second gap line a third below. For row 1 these are y 328.3, 345 and 361.7.
        Dim Hr0_ms As Single = 50.0             '表のデータ行高さ
        Dim Hr1_ms As Single = 5.0
        Dim Hr2_ms As Single = 5.0
        ' Hr3_ms to Hr20_ms are the glass table's column widths from left to right. Each
        ' LetO_ms_box3_n edge below is the previous edge plus the next width, so changing one
        ' width shifts every column to its right.
        Dim Hr3_ms As Single = 50.0             '＃
        Dim Hr4_ms As Single = 50.0             '階数
        ' The 60 px ground-height column is added into the edges only when Wind_load_set_Flag is
        ' False. Otherwise its two edges coincide and the column has no width.
        Dim Hr5_ms As Single = 60.0             '地盤面からの高さ
        Dim Hr6_ms As Single = 50.0             '幅
        Dim Hr7_ms As Single = 50.0             '高さ
        Dim Hr8_ms As Single = 50.0             '面積
        Dim Hr9_ms As Single = 70.0             'ガラス構成
        Dim Hr10_ms As Single = 30.0
        Dim Hr11_ms As Single = 70.0
        Dim Hr12_ms As Single = 30.0
        Dim Hr13_ms As Single = 70.0
        Dim Hr14_ms As Single = 30.0
        Dim Hr15_ms As Single = 70.0
        Dim Hr16_ms As Single = 30.0
        Dim Hr17_ms As Single = 70.0
        Dim Hr18_ms As Single = 30.0
        Dim Hr19_ms As Single = 70.0
        Dim Hr20_ms As Single = 0.0

        '表の列幅を変更
        Hr9_ms = 80.0
        ' These assignments override the defaults above before any edge is summed. The make-up
        ' area becomes four 80 px glass cells separated by three 40 px gap cells, from x 320 to
        ' 760. Hr16_ms to Hr19_ms drop to zero, so edges 15 to 18 all coincide with edge 14, the
        ' table's right end. Only the values set from here on reach the layout.
        Hr10_ms = 40.0
        Hr11_ms = 80.0
        Hr12_ms = 40.0
        Hr13_ms = 80.0
        Hr14_ms = 40.0
        Hr15_ms = 80.0
        Hr16_ms = 0.0
        Hr17_ms = 0.0
        Hr18_ms = 0.0
        Hr19_ms = 0.0

        ' Hr20_ms is the last width in the chain and only adds space after the table's right edge.
        ' A Siji_No of 3, 4, 5 or 6 therefore pushes both pictures 50 px further right, from x 780
        ' to 830 when the ground-height column is present. It changes nothing inside the table
        ' itself.
        If My.Forms.WelbeRa.Siji_No = 3 Or My.Forms.WelbeRa.Siji_No = 4 Or My.Forms.WelbeRa.Siji_No = 5 Or My.Forms.WelbeRa.Siji_No = 6 Then
            Hr20_ms = 50
        End If

        '一覧表(板厚)
        Dim Hr21_ms As Single = 0.0             '表横の始めスペース
        ' These are the thickness table's vertical measures. Hr22_ms is the gap above the table,
        ' Hr23_ms is the height of each of its four header rows, and Hr24_ms is the height of each
        ' data row. A data row is only 20 px because it holds a single line of text.
        Dim Hr22_ms As Single = 20.0            '表上のスペース
        Dim Hr23_ms As Single = 20.0            '表の項目高さ
        Dim Hr24_ms As Single = 20.0            '表のデータ行高さ
        Dim Hr25_ms As Single = 5.0
        Dim Hr26_ms As Single = 5.0
        ' These are the widths of the #, floor, glass width and glass height columns, giving edges
        ' at x 10, 60, 110, 160 and 210.
        Dim Hr27_ms As Single = 50.0            '＃
        Dim Hr28_ms As Single = 50.0            '階数
        Dim Hr29_ms As Single = 50.0            '幅
        Dim Hr30_ms As Single = 50.0            '高さ
        '正圧
        Dim Hr31_ms As Single = 60.0
        ' Together with Hr31_ms above, each pressure section has nine columns: design load 60,
        ' allowable load 60, six thickness sub-cells of 20, 10, 20, 20, 10 and 20, then a blank
        ' 50. The 10 px sub-cells hold '-' separators, and the six cells form a 50 px 室外側 half and
        ' a 50 px 室内側 half. The two negative sections repeat this pattern, so the same cell in the
        ' next section sits 270 px further right (220 px when Siji_No is 7).
        Dim Hr32_ms As Single = 60.0
        Dim Hr33_ms As Single = 20.0
        Dim Hr34_ms As Single = 10.0
        Dim Hr35_ms As Single = 20.0
        Dim Hr36_ms As Single = 20.0
        Dim Hr37_ms As Single = 10.0
        Dim Hr38_ms As Single = 20.0
        ' Hr39_ms is the blank closing column of the 正圧 section, between edges 13 and 14. No data
        ' is drawn in it, but the 正圧 title is centred across the section including this column.
        Dim Hr39_ms As Single = 50.0
        '負圧（一般部）
        Dim Hr40_ms As Single = 60.0
        ' These are the same nine widths as the 正圧 section, in the same order. The code that fills
        ' this section uses edges 14 to 23 exactly as the 正圧 code uses edges 5 to 14.
        Dim Hr41_ms As Single = 60.0
        Dim Hr42_ms As Single = 20.0
        Dim Hr43_ms As Single = 10.0
        Dim Hr44_ms As Single = 20.0
        Dim Hr45_ms As Single = 20.0
        Dim Hr46_ms As Single = 10.0
        Dim Hr47_ms As Single = 20.0
        Dim Hr48_ms As Single = 50.0
        '負圧（隅角部）
        Dim Hr49_ms As Single = 60.0
        ' The corner section repeats the nine widths again, spanning edges 23 to 32. Edge 32 is
        ' the right end of every horizontal rule in the thickness table.
        Dim Hr50_ms As Single = 60.0
        Dim Hr51_ms As Single = 20.0
        Dim Hr52_ms As Single = 10.0
        Dim Hr53_ms As Single = 20.0
        Dim Hr54_ms As Single = 20.0
        Dim Hr55_ms As Single = 10.0
        Dim Hr56_ms As Single = 20.0
        Dim Hr57_ms As Single = 50.0

        ' With Siji_No 7 the three blank closing columns shrink to zero. Each later section moves
        ' 50 px further left than the one before, and the table's right edge moves from x 1020 to
        ' 870. The vertical rules at edges 13 and 14, 22 and 23, and 31 and 32 then fall on the
        ' same x.
        If My.Forms.WelbeRa.Siji_No = 7 Then
            Hr39_ms = 0.0
            Hr48_ms = 0.0
            Hr57_ms = 0.0
        End If

        ' This is the gap between LetO_ms_box3_19 (the glass table's right end plus Hr20_ms) and
        ' the left edge of both pictures.
        Dim Siji_Houhoupos2 As Single = 20.0    '画像位置スペース

        '画像サイズ
        Dim LetO_hs2_1 As Integer = 149
        Dim LetO_hs2_2 As Integer = 148
        ' The wall picture is scaled to LetO_hs2_3 by LetO_hs2_4 (210 × 148), and the glass
        ' abbreviation picture to LetO_hs3_1 by LetO_hs3_2 (180 × 240). DrawImage stretches each
        ' source image to these sizes whatever its own size is.
        Dim LetO_hs2_3 As Integer = 210
        Dim LetO_hs2_4 As Integer = 148

        Dim LetO_hs3_1 As Integer = 180
        Dim LetO_hs3_2 As Integer = 240

        Dim LetO_hs4 As Single = 0.0            '注記の横位置スペース
        ' The notes block starts 20 px below the thickness table's last row and takes 20 px per
        ' line. Each note's text sits 70 px to the right of the section labels, which are at x 10
        ' (LetO_hs plus a zero LetO_hs4).
        Dim LetO_th4 As Single = 20.0           '表下のスペース
        Dim LetO_th2 As Single = 20.0           '注記の行高さ
        Dim LetO_hs5 As Single = 70.0           '注記本文の横位置

        '項目の縦座標
        Dim Let1O_ms1 As Single = LetO_ms + 1 * LetO_th
        ' These are the row edges of the condition block, 20 px apart. Let1O_ms1 is 20, Let1O_ms4
        ' is 80, and Let1O_ms12 is 240, the block's bottom rule.
        Dim Let1O_ms2 As Single = LetO_ms + 2 * LetO_th
        Dim Let1O_ms3 As Single = LetO_ms + 3 * LetO_th
        Dim Let1O_ms4 As Single = LetO_ms + 4 * LetO_th
        Dim Let1O_ms5 As Single = LetO_ms + 5 * LetO_th
        Dim Let1O_ms6 As Single = LetO_ms + 6 * LetO_th
        Dim Let1O_ms7 As Single = LetO_ms + 7 * LetO_th
        Dim Let1O_ms8 As Single = LetO_ms + 8 * LetO_th
        Dim Let1O_ms9 As Single = LetO_ms + 9 * LetO_th
        Dim Let1O_ms10 As Single = LetO_ms + 10 * LetO_th
        Dim Let1O_ms11 As Single = LetO_ms + 11 * LetO_th
        Dim Let1O_ms12 As Single = LetO_ms + 12 * LetO_th

        '項目の横座標
        Dim LetO1_h2_ss As Single = LetO_hs + LetO_ks
        ' The sub-label column starts at x 90, the value column at 290, and every rule in the
        ' block ends at 630.
        Dim LetO1_h3_ss As Single = LetO1_h2_ss + LetO_nt
        Dim LetO1_h4_ss As Single = LetO1_h3_ss + LetO_ss

        'タイトルを書く建物名入り
        g.DrawString("板ガラスの耐風圧検討" + My.Forms.WelbeRa.Bldg_name, New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO_hs, LetO_ms + TeO_th)

        '項目文字出力
        g.DrawString("検討部位", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO_hs, Let1O_ms1 + TeO_th)
        ' The left labels fill rows 1 to 4. 設計荷重 shares row 4 with the first sub-label, and rows 5
        ' to 11 of the left column stay empty, so the label heads one tall cell running from y 80
        ' to 240.
        g.DrawString("支持方法", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO_hs, Let1O_ms2 + TeO_th)
        g.DrawString("計算内容", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO_hs, Let1O_ms3 + TeO_th)
        g.DrawString("設計荷重", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO_hs, Let1O_ms4 + TeO_th)

        ' Eight sub-labels fill rows 4 to 11 at x 90. The branches below draw each matching value
        ' in the same row at x 290.
        g.DrawString("建設予定地", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h2_ss, Let1O_ms4 + TeO_th)
        g.DrawString("基準風速", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h2_ss, Let1O_ms5 + TeO_th)
        g.DrawString("建物の型", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h2_ss, Let1O_ms6 + TeO_th)
        g.DrawString("建物の高さと軒の高さとの平均H", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h2_ss, Let1O_ms7 + TeO_th)
        g.DrawString("建物の短辺長さb", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h2_ss, Let1O_ms8 + TeO_th)
        g.DrawString("隅角部のコーナーからの幅a'", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h2_ss, Let1O_ms9 + TeO_th)
        g.DrawString("地表面粗度区分", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h2_ss, Let1O_ms10 + TeO_th)
        g.DrawString("再現期間", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h2_ss, Let1O_ms11 + TeO_th)

        ' mayokoAB becomes the smaller of 2 × Hi and Haba. A tie keeps 2 × Hi because the test is
        ' strict. With Hi 12 and Haba 18, 18 is below 24, so the result is 18, scaled to 1.8 below
        ' before formatting. With Hi 6 and Haba 18, 18 is not below 12, so the result stays 12 and
        ' is shown as 1.2.
        Dim mayokoAB As Single = 2.0F * My.Forms.WelbeRa.Hi
        If My.Forms.WelbeRa.Haba < mayokoAB Then
            mayokoAB = My.Forms.WelbeRa.Haba
        End If

        ' a' is formatted with Format1, and H and b with Format2; both format strings belong to
        ' WelbeRa.
        Dim mayokoAB_txt As String = Format(mayokoAB * 0.1, My.Forms.WelbeRa.Format1)
        ' These texts are built whether or not the branch below prints them. When
        ' Wind_load_set_Flag is True they are never drawn.
        Dim Hi_txt As String = Format(My.Forms.WelbeRa.Hi, My.Forms.WelbeRa.Format2)
        Dim Haba_txt As String = Format(My.Forms.WelbeRa.Haba, My.Forms.WelbeRa.Format2)

        '検討部位
        g.DrawString(My.Forms.WelbeRa.OptSelected_Name(My.Forms.WelbeRa.OptSelected_No), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h2_ss, Let1O_ms1 + TeO_th)
        '支持方法
        g.DrawString(My.Forms.WelbeRa.Siji_Houhou(My.Forms.WelbeRa.Siji_No), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h2_ss, Let1O_ms2 + TeO_th)
        '計算内容
        g.DrawString(My.Forms.WelbeRa.Cal_Name(My.Forms.WelbeRa.Cal_No), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h2_ss, Let1O_ms3 + TeO_th)

        ' When Wind_load_set_Flag is False the values come from site and building data, so all
        ' eight condition values are printed. The other branch puts '-' in each of those value
        ' cells. Rows 1 to 3, drawn just above, appear in both cases. The same flag later removes
        ' the ground-height column from the glass table and both negative-pressure sections from
        ' the thickness table.
        If My.Forms.WelbeRa.Wind_load_set_Flag = False Then
            '建設予定地
            If My.Forms.WelbeRa.V0_set_Flag = True Then
                ' With V0_set_Flag True the site is shown as disp_pref and disp_city joined by one
                ' space. Otherwise that cell shows '-'. The wind speed V0 in the next row is
                ' printed either way.
                g.DrawString(My.Forms.WelbeRa.disp_pref & " " & My.Forms.WelbeRa.disp_city, New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h3_ss, Let1O_ms4 + TeO_th)
            Else
                g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h3_ss, Let1O_ms4 + TeO_th)
            End If

            '基準風速
            g.DrawString(My.Forms.WelbeRa.V0 & "  [m/sec]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h3_ss, Let1O_ms5 + TeO_th)
            '建物の型
            g.DrawString(My.Forms.WelbeRa.Tmono_Name(My.Forms.WelbeRa.Tmono_No), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h3_ss, Let1O_ms6 + TeO_th)
            '建物の高さと軒の高さとの平均
            g.DrawString(Hi_txt & "  [m]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h3_ss, Let1O_ms7 + TeO_th)
            '建物の短辺長さ
            g.DrawString(Haba_txt & "  [m]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h3_ss, Let1O_ms8 + TeO_th)
            '隅角部のコーナーからの幅　1/10 * [MIN:(2*H)<->(短辺長さ)]
            g.DrawString(mayokoAB_txt & "  [m]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h3_ss, Let1O_ms9 + TeO_th)
            '地表面粗度区分
            If My.Forms.WelbeRa.Sodo_No = 1 Then
                ' Only Sodo_No 1 is drawn at 8.5 points; every other index uses the normal 10.
                ' Both calls index Sodo_Name by Sodo_No, so Sodo_No has to be a valid index of
                ' that array in either case.
                g.DrawString(My.Forms.WelbeRa.Sodo_Name(My.Forms.WelbeRa.Sodo_No), New Font(Font_style_mgothic_B, Font_size1_5), Brushes.Black, LetO1_h3_ss, Let1O_ms10 + TeO_th)
            Else
                g.DrawString(My.Forms.WelbeRa.Sodo_Name(My.Forms.WelbeRa.Sodo_No), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h3_ss, Let1O_ms10 + TeO_th)
            End If
            '再現期間
            If My.Forms.WelbeRa.RepPer_Flag Then
                ' With RepPer_Flag True the 再現期間 value is the Sai_Name entry picked by Sai_No.
                ' Otherwise the text in sai_dir is printed as it stands.
                g.DrawString(My.Forms.WelbeRa.Sai_Name(My.Forms.WelbeRa.Sai_No), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h3_ss, Let1O_ms11 + TeO_th)
            Else
                ' sai_dir gets no unit appended, unlike the wind speed and length rows above.
                g.DrawString(My.Forms.WelbeRa.sai_dir, New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h3_ss, Let1O_ms11 + TeO_th)
            End If
        Else
            ' This branch puts '-' in every one of the eight value cells, rows 4 to 11, at the
            ' same positions the other branch uses, so the block keeps its shape.
            If My.Forms.WelbeRa.Wind_load_set_Flag = True Then
                '建設予定地
                g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h3_ss, Let1O_ms4 + TeO_th)
                '基準風速
                g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h3_ss, Let1O_ms5 + TeO_th)
                '建物の型
                g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h3_ss, Let1O_ms6 + TeO_th)
                '建物の高さと軒の高さとの平均
                g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h3_ss, Let1O_ms7 + TeO_th)
                '建物の短辺長さ
                g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h3_ss, Let1O_ms8 + TeO_th)
                '隅角部のコーナーからの幅
                g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h3_ss, Let1O_ms9 + TeO_th)
                '地表面粗度区分
                g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h3_ss, Let1O_ms10 + TeO_th)
                '再現期間
                g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, LetO1_h3_ss, Let1O_ms11 + TeO_th)
            End If
        End If

        '線を書く
        g.DrawLine(ThickPen, LetO_hs, Let1O_ms1, LetO1_h4_ss, Let1O_ms1)
        ' Full-width rules from x 10 to 630 close rows 1 to 3 and the block's bottom, heavy at y
        ' 20, 80 and 240. Rows 5 to 11 get thin rules that start at x 90, so the 設計荷重 label column
        ' stays one open cell from y 80 to 240. The block has no vertical rules at all.
        g.DrawLine(ThinPen, LetO_hs, Let1O_ms2, LetO1_h4_ss, Let1O_ms2)
        g.DrawLine(ThinPen, LetO_hs, Let1O_ms3, LetO1_h4_ss, Let1O_ms3)
        g.DrawLine(ThickPen, LetO_hs, Let1O_ms4, LetO1_h4_ss, Let1O_ms4)
        g.DrawLine(ThinPen, LetO1_h2_ss, Let1O_ms5, LetO1_h4_ss, Let1O_ms5)
        g.DrawLine(ThinPen, LetO1_h2_ss, Let1O_ms6, LetO1_h4_ss, Let1O_ms6)
        g.DrawLine(ThinPen, LetO1_h2_ss, Let1O_ms7, LetO1_h4_ss, Let1O_ms7)
        g.DrawLine(ThinPen, LetO1_h2_ss, Let1O_ms8, LetO1_h4_ss, Let1O_ms8)
        g.DrawLine(ThinPen, LetO1_h2_ss, Let1O_ms9, LetO1_h4_ss, Let1O_ms9)
        g.DrawLine(ThinPen, LetO1_h2_ss, Let1O_ms10, LetO1_h4_ss, Let1O_ms10)
        g.DrawLine(ThinPen, LetO1_h2_ss, Let1O_ms11, LetO1_h4_ss, Let1O_ms11)
        ' This is the heavy bottom rule at y 240. The glass table's top is measured from this same
        ' row edge.
        g.DrawLine(ThickPen, LetO_hs, Let1O_ms12, LetO1_h4_ss, Let1O_ms12)

        '一覧表(ガラス構成)の縦座標
        Dim LetO_ms_box_5 As Single = Let1O_ms12 + HyoO_ms
        ' These are the glass table's header row edges, y 260, 280, 300 and 320. Data row i spans
        ' 320 + 50 × (i − 1) to 320 + 50 × i.
        Dim LetO_ms_box_6 As Single = LetO_ms_box_5 + 1 * HyoO_w_h
        Dim LetO_ms_box_7 As Single = LetO_ms_box_5 + 2 * HyoO_w_h
        Dim LetO_ms_box_8 As Single = LetO_ms_box_5 + 3 * HyoO_w_h

        '一覧表(ガラス構成)の横座標
        Dim LetO_ms_box3_1 As Single = LetO_hs + HyoO_hs
        ' Column edges build up from x 10: 10, 60, 110, then 170, 220, 270, 320, 400, 440, 520,
        ' 560, 640, 680 and 760 when the ground-height column is present. Without that column,
        ' every edge from box3_4 onward is 60 px smaller and the table ends at 700.
        Dim LetO_ms_box3_2 As Single = LetO_ms_box3_1 + Hr3_ms
        Dim LetO_ms_box3_3 As Single = LetO_ms_box3_2 + Hr4_ms
        Dim LetO_ms_box3_4 As Single
        If My.Forms.WelbeRa.Wind_load_set_Flag = False Then
            LetO_ms_box3_4 = LetO_ms_box3_3 + Hr5_ms
        Else
            ' This makes a zero-width column: edges 3 and 4 coincide, the vertical rule at edge 4
            ' overlaps the one at edge 3, and the height header and values are skipped below.
            LetO_ms_box3_4 = LetO_ms_box3_3
        End If
        Dim LetO_ms_box3_5 As Single = LetO_ms_box3_4 + Hr6_ms
        Dim LetO_ms_box3_6 As Single = LetO_ms_box3_5 + Hr7_ms
        Dim LetO_ms_box3_7 As Single = LetO_ms_box3_6 + Hr8_ms
        Dim LetO_ms_box3_8 As Single = LetO_ms_box3_7 + Hr9_ms
        Dim LetO_ms_box3_9 As Single = LetO_ms_box3_8 + Hr10_ms
        Dim LetO_ms_box3_10 As Single = LetO_ms_box3_9 + Hr11_ms
        Dim LetO_ms_box3_11 As Single = LetO_ms_box3_10 + Hr12_ms
        Dim LetO_ms_box3_12 As Single = LetO_ms_box3_11 + Hr13_ms
        Dim LetO_ms_box3_13 As Single = LetO_ms_box3_12 + Hr14_ms
        Dim LetO_ms_box3_14 As Single = LetO_ms_box3_13 + Hr15_ms
        Dim LetO_ms_box3_15 As Single = LetO_ms_box3_14 + Hr16_ms
        Dim LetO_ms_box3_16 As Single = LetO_ms_box3_15 + Hr17_ms
        Dim LetO_ms_box3_17 As Single = LetO_ms_box3_16 + Hr18_ms
        Dim LetO_ms_box3_18 As Single = LetO_ms_box3_17 + Hr19_ms
        ' LetO_ms_box3_19 is the table's right end plus Hr20_ms. It is not a table edge and is
        ' used only to place the pictures.
        Dim LetO_ms_box3_19 As Single = LetO_ms_box3_18 + Hr20_ms

        '表の項目文字
        g.DrawString("＃", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_1 + LetO_ms_box3_2) / 2, (LetO_ms_box_5 + LetO_ms_box_8) / 2, stringFormat1)
        ' The floor header reads 階数 when values come from building data and 層 when
        ' Wind_load_set_Flag is True. The thickness table makes the same choice.
        If My.Forms.WelbeRa.Wind_load_set_Flag = False Then
            g.DrawString("階数", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_2 + LetO_ms_box3_3) / 2, (LetO_ms_box_5 + LetO_ms_box_8) / 2, stringFormat1)
            ' The ground-height header is split over the three header rows because its column is
            ' only 60 px wide. Each piece is centred in its own 20 px row.
            g.DrawString("地盤面か", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_3 + LetO_ms_box3_4) / 2, (LetO_ms_box_5 + LetO_ms_box_6) / 2, stringFormat1)
            g.DrawString("らの高さ", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_3 + LetO_ms_box3_4) / 2, (LetO_ms_box_6 + LetO_ms_box_7) / 2, stringFormat1)
            g.DrawString("[m]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_3 + LetO_ms_box3_4) / 2, (LetO_ms_box_7 + LetO_ms_box_8) / 2, stringFormat1)
        Else
            g.DrawString("層", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_2 + LetO_ms_box3_3) / 2, (LetO_ms_box_5 + LetO_ms_box_8) / 2, stringFormat1)
        End If
        ' ガラス寸法 is centred across the width, height and area columns (x 170 to 320 with the height
        ' column present) in the top header row. The rule under it at y 280 spans only those three
        ' columns.
        g.DrawString("ガラス寸法", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_4 + LetO_ms_box3_7) / 2, (LetO_ms_box_5 + LetO_ms_box_6) / 2, stringFormat1)
        g.DrawString("幅", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_4 + LetO_ms_box3_5) / 2, (LetO_ms_box_6 + LetO_ms_box_7) / 2, stringFormat1)
        g.DrawString("高さ", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_5 + LetO_ms_box3_6) / 2, (LetO_ms_box_6 + LetO_ms_box_7) / 2, stringFormat1)
        g.DrawString("面積", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_6 + LetO_ms_box3_7) / 2, (LetO_ms_box_6 + LetO_ms_box_7) / 2, stringFormat1)
        ' Units sit in the third header row under each size column: [mm] for width and height, and
        ' [m  ] with a superscript 2 for the area.
        g.DrawString("[mm]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_4 + LetO_ms_box3_5) / 2, (LetO_ms_box_7 + LetO_ms_box_8) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_5 + LetO_ms_box3_6) / 2, (LetO_ms_box_7 + LetO_ms_box_8) / 2, stringFormat1)
        g.DrawString("[m  ]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_6 + LetO_ms_box3_7) / 2, (LetO_ms_box_7 + LetO_ms_box_8) / 2, stringFormat1)
        g.DrawString("2", New Font(Font_style_mgothic_B, Font_size_a3), Brushes.Black, (LetO_ms_box3_6 + LetO_ms_box3_7) / 2 + Font_size_sita, (LetO_ms_box_7 + LetO_ms_box_8) / 2 + Font_size_ue, stringFormat1)

        ' The make-up title and its explanation span all seven cells, x 320 to 760. In the third
        ' header row, 室外側 covers cells 7 to 10, '-' sits in the middle gap cell 10 to 11, and 室内側
        ' covers cells 11 to 14. Only edges 7, 10, 11 and 14 get vertical rules, so the narrower
        ' cells inside each half are not framed.
        g.DrawString("ガラス構成", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_7 + LetO_ms_box3_14) / 2, (LetO_ms_box_5 + LetO_ms_box_6) / 2, stringFormat1)
        g.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_7 + LetO_ms_box3_14) / 2, (LetO_ms_box_6 + LetO_ms_box_7) / 2, stringFormat1)
        g.DrawString("室外側", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_7 + LetO_ms_box3_10) / 2, (LetO_ms_box_7 + LetO_ms_box_8) / 2, stringFormat1)
        g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_10 + LetO_ms_box3_11) / 2, (LetO_ms_box_7 + LetO_ms_box_8) / 2, stringFormat1)
        g.DrawString("室内側", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_11 + LetO_ms_box3_14) / 2, (LetO_ms_box_7 + LetO_ms_box_8) / 2, stringFormat1)

        '項目の横線
        g.DrawLine(ThinPen, LetO_ms_box3_2, LetO_ms_box_5, LetO_ms_box3_14, LetO_ms_box_5)
        ' The header rules start at edge 2, not at the left margin, and so do the vertical rules
        ' and row lines, which leaves the # column unframed. The y 280 rule spans only the size
        ' columns and the y 300 rule only the make-up columns, so headers elsewhere span several
        ' header rows.
        g.DrawLine(ThinPen, LetO_ms_box3_4, LetO_ms_box_6, LetO_ms_box3_7, LetO_ms_box_6)
        g.DrawLine(ThinPen, LetO_ms_box3_7, LetO_ms_box_7, LetO_ms_box3_14, LetO_ms_box_7)
        g.DrawLine(ThinPen, LetO_ms_box3_2, LetO_ms_box_8, LetO_ms_box3_14, LetO_ms_box_8)

        '一覧表の表示
        Dim LetO__W As Single

        ' The vertical centre of row i is the average of its top and bottom, 320 + 50 × (i − 0.5):
        ' 345 for i = 1 and 395 for i = 2. The row number i is an Integer passed where DrawString
        ' expects text, which Option Strict Off allows through implicit conversion. If ct is below
        ' 1, the body never runs and LetO__W stays 0 until the clamp below.
        For i As Integer = 1 To ct
            'データNo.
            g.DrawString(i, New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_1 + LetO_ms_box3_2) / 2, (LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms) / 2, stringFormat1)
            '階数
            g.DrawString(My.Forms.WelbeRa.dispW_kaisuu(i), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_2 + LetO_ms_box3_3) / 2, (LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms) / 2, stringFormat1)

            '地盤面からの高さ[m]
            If My.Forms.WelbeRa.Wind_load_set_Flag = False Then
                ' Ground height is printed only when its header and column were laid out. With
                ' Wind_load_set_Flag True the column has zero width and this cell is skipped.
                g.DrawString(My.Forms.WelbeRa.dispW_Grnd_GlsTop_h(i), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_3 + LetO_ms_box3_4) / 2, (LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms) / 2, stringFormat1)
            End If

            'ガラス寸法幅
            g.DrawString(My.Forms.WelbeRa.dispW_K_G_size(i, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_4 + LetO_ms_box3_5) / 2, (LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms) / 2, stringFormat1)
            'ガラス寸法高さ
            g.DrawString(My.Forms.WelbeRa.dispW_K_G_size(i, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_5 + LetO_ms_box3_6) / 2, (LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms) / 2, stringFormat1)
            'ガラス寸法面積
            g.DrawString(My.Forms.WelbeRa.dispW_K_G_size(i, 2), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_6 + LetO_ms_box3_7) / 2, (LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms) / 2, stringFormat1)

            'ガラス構成:１枚ガラス
            If My.Forms.WelbeRa.disp_Num_glass(i) = 0 Then
                ' A glass cell holds two lines: dispW_G_name2(i, pane, 0) a third of a row above
                ' the centre, and (i, pane, 1) at the centre. VB's / is floating-point division,
                ' so 2 / 3 is 0.667 here, not 0. A disp_Num_glass value of n draws panes 0 to n,
                ' so 0 means one pane. Values outside 0 to 3 leave the make-up cells empty.
                g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_7 + LetO_ms_box3_8) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                ' The second line sits exactly at the row centre, 345 for i = 1, the same height
                ' as the row number and the size values.
                g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_7 + LetO_ms_box3_8) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 0.0 * Hr0_ms) / 2), stringFormat1)
            End If

            '２枚ガラス
            If My.Forms.WelbeRa.disp_Num_glass(i) = 1 Then
                ' For two panes, a first gap code of "A" or "L" puts the gap in the middle cell 10
                ' to 11, under the '-' header, and the second pane in cell 11 to 12 on the 室内側
                ' side. Any other code keeps pane, gap and pane in cells 7 to 10, all under 室外側.
                If My.Forms.WelbeRa.dispW_G_G_gap(i, 0) = "A" Or My.Forms.WelbeRa.dispW_G_G_gap(i, 0) = "L" Then
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_7 + LetO_ms_box3_8) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_7 + LetO_ms_box3_8) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 0.0 * Hr0_ms) / 2), stringFormat1)
                    '隙間記号
                    g.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_10 + LetO_ms_box3_11) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    ' dispW_G_G_gapL goes a third of a row below the centre (y 361.7 for i = 1),
                    ' under the gap letter drawn a third above it.
                    g.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_10 + LetO_ms_box3_11) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms + 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    '２枚目
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_11 + LetO_ms_box3_12) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_11 + LetO_ms_box3_12) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 0.0 * Hr0_ms) / 2), stringFormat1)
                Else
                    ' For other gap codes, pane 1 is in cell 7 to 8, the gap letter and gap line
                    ' are in cell 8 to 9, and pane 2 is in cell 9 to 10. The 室内側 cells stay empty.
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_7 + LetO_ms_box3_8) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_7 + LetO_ms_box3_8) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 0.0 * Hr0_ms) / 2), stringFormat1)
                    '隙間記号
                    g.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_8 + LetO_ms_box3_9) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    ' This is the gap line under the gap letter, in the narrow cell 8 to 9.
                    g.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_8 + LetO_ms_box3_9) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms + 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    '２枚目
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_9 + LetO_ms_box3_10) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_9 + LetO_ms_box3_10) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 0.0 * Hr0_ms) / 2), stringFormat1)
                End If
            End If

            '３枚ガラス
            If My.Forms.WelbeRa.disp_Num_glass(i) = 2 Then
                ' Three panes with first gap "A": pane 1 goes in cell 7 to 8 and the first gap in
                ' the middle cell 10 to 11. Pane 2, the second gap and pane 3 follow in cells 11
                ' to 14, and cells 8 to 10 stay empty.
                If My.Forms.WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_7 + LetO_ms_box3_8) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_7 + LetO_ms_box3_8) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 0.0 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_10 + LetO_ms_box3_11) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_10 + LetO_ms_box3_11) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms + 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_11 + LetO_ms_box3_12) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_11 + LetO_ms_box3_12) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 0.0 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_12 + LetO_ms_box3_13) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_12 + LetO_ms_box3_13) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms + 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_13 + LetO_ms_box3_14) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_13 + LetO_ms_box3_14) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 0.0 * Hr0_ms) / 2), stringFormat1)

                ElseIf My.Forms.WelbeRa.dispW_G_G_gap(i, 0) = "L" And My.Forms.WelbeRa.dispW_G_G_gap(i, 1) = "V" Then
                    ' First gap "L" with second gap "V" uses the same cells as the "A" case. Here
                    ' the first gap shows only its letter, because dispW_G_G_gapL(i, 0) is not
                    ' drawn, while the second gap gets both its lines.
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_7 + LetO_ms_box3_8) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_7 + LetO_ms_box3_8) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 0.0 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_10 + LetO_ms_box3_11) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_11 + LetO_ms_box3_12) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_11 + LetO_ms_box3_12) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 0.0 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_12 + LetO_ms_box3_13) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_12 + LetO_ms_box3_13) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms + 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_13 + LetO_ms_box3_14) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_13 + LetO_ms_box3_14) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 0.0 * Hr0_ms) / 2), stringFormat1)

                Else
                    ' Any other three-pane combination fills cells 7 to 12 from the left: pane,
                    ' gap and pane on the 室外側 side, the second gap in the middle cell 10 to 11,
                    ' then pane 3 in 11 to 12. Cells 12 to 14 stay empty.
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_7 + LetO_ms_box3_8) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_7 + LetO_ms_box3_8) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 0.0 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_8 + LetO_ms_box3_9) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_8 + LetO_ms_box3_9) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms + 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_9 + LetO_ms_box3_10) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_9 + LetO_ms_box3_10) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 0.0 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_10 + LetO_ms_box3_11) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_10 + LetO_ms_box3_11) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms + 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_11 + LetO_ms_box3_12) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                    g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_11 + LetO_ms_box3_12) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 0.0 * Hr0_ms) / 2), stringFormat1)
                End If
            End If

            '４枚ガラス
            If My.Forms.WelbeRa.disp_Num_glass(i) = 3 Then
                ' Four panes fill all seven cells from the left: panes in 7 to 8, 9 to 10, 11 to
                ' 12 and 13 to 14, with gaps 0 to 2 between them. No test is made on the gap
                ' codes.
                g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_7 + LetO_ms_box3_8) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_7 + LetO_ms_box3_8) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 0.0 * Hr0_ms) / 2), stringFormat1)
                g.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_8 + LetO_ms_box3_9) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                g.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_8 + LetO_ms_box3_9) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms + 2 / 3 * Hr0_ms) / 2), stringFormat1)
                g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_9 + LetO_ms_box3_10) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_9 + LetO_ms_box3_10) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 0.0 * Hr0_ms) / 2), stringFormat1)
                g.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_10 + LetO_ms_box3_11) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                g.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_10 + LetO_ms_box3_11) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms + 2 / 3 * Hr0_ms) / 2), stringFormat1)
                g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_11 + LetO_ms_box3_12) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_11 + LetO_ms_box3_12) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 0.0 * Hr0_ms) / 2), stringFormat1)
                g.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_12 + LetO_ms_box3_13) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                g.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 2), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_12 + LetO_ms_box3_13) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms + 2 / 3 * Hr0_ms) / 2), stringFormat1)
                g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_13 + LetO_ms_box3_14) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 2 / 3 * Hr0_ms) / 2), stringFormat1)
                g.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box3_13 + LetO_ms_box3_14) / 2, ((LetO_ms_box_8 + (i - 1) * Hr0_ms + LetO_ms_box_8 + i * Hr0_ms - 0.0 * Hr0_ms) / 2), stringFormat1)
            End If

            'データ行の下線
            g.DrawLine(ThinPen, LetO_ms_box3_2, LetO_ms_box_8 + i * Hr0_ms, LetO_ms_box3_14, LetO_ms_box_8 + i * Hr0_ms)

            ' LetO__W ends as the bottom of the last row, 320 + 50 × ct, for example 420 for two
            ' rows. The vertical rules and the thickness table's position are both derived from
            ' it.
            LetO__W = LetO_ms_box_8 + i * Hr0_ms
        Next 'i

        '表の縦罫線
        g.DrawLine(ThinPen, LetO_ms_box3_2, LetO_ms_box_5, LetO_ms_box3_2, LetO__W)
        ' The vertical rules are drawn after the loop because their length depends on LetO__W.
        ' Each starts at the header row where its column division begins: y 260 for edges 2, 3, 4,
        ' 7 and 14, y 280 for edges 5 and 6 inside ガラス寸法, and y 300 for edges 10 and 11 inside the
        ' make-up area.
        g.DrawLine(ThinPen, LetO_ms_box3_3, LetO_ms_box_5, LetO_ms_box3_3, LetO__W)
        g.DrawLine(ThinPen, LetO_ms_box3_4, LetO_ms_box_5, LetO_ms_box3_4, LetO__W)
        g.DrawLine(ThinPen, LetO_ms_box3_5, LetO_ms_box_6, LetO_ms_box3_5, LetO__W)
        g.DrawLine(ThinPen, LetO_ms_box3_6, LetO_ms_box_6, LetO_ms_box3_6, LetO__W)
        g.DrawLine(ThinPen, LetO_ms_box3_7, LetO_ms_box_5, LetO_ms_box3_7, LetO__W)
        g.DrawLine(ThinPen, LetO_ms_box3_10, LetO_ms_box_7, LetO_ms_box3_10, LetO__W)
        g.DrawLine(ThinPen, LetO_ms_box3_11, LetO_ms_box_7, LetO_ms_box3_11, LetO__W)
        ' The right frame at edge 14 runs the full height of the table, at x 760, or 700 without
        ' the ground-height column.
        g.DrawLine(ThinPen, LetO_ms_box3_14, LetO_ms_box_5, LetO_ms_box3_14, LetO__W)

        '-高さが短い場合は強制的に拡大する
        If LetO__W < 500 Then
            ' The clamp only sets where the thickness table starts; the glass table's rules above
            ' already stop at the unclamped bottom. With the fixed sizes here, 500 is also the
            ' bottom of the glass abbreviation picture (y 260 plus height 240), so the thickness
            ' table cannot start above that picture's bottom. Two rows give 420, raised to 500;
            ' five rows give 570, which is kept.
            LetO__W = 500
        End If

        '一覧表(板厚)の縦座標
        Dim LetO_ms_box5_1 As Single = LetO__W + Hr22_ms
        ' These are the thickness table's header edges, 20 px apart. With LetO__W at 500 they are
        ' y 520, 540, 560, 580 and 600.
        Dim LetO_ms_box5_2 As Single = LetO_ms_box5_1 + 1 * Hr23_ms
        Dim LetO_ms_box5_3 As Single = LetO_ms_box5_1 + 2 * Hr23_ms
        Dim LetO_ms_box5_4 As Single = LetO_ms_box5_1 + 3 * Hr23_ms
        ' LetO_ms_box5_5 is the header's last rule and the top of data row 1; every data position
        ' in the loop is an offset from it.
        Dim LetO_ms_box5_5 As Single = LetO_ms_box5_1 + 4 * Hr23_ms

        '一覧表(板厚)の横座標
        Dim LetO_ms_box6_1 As Single = LetO_hs + Hr21_ms
        ' Edges build up from x 10: 60, 110, 160 and 210 for the fixed columns. The 正圧 section
        ' then runs from 210 to 480: design load 210 to 270, allowable load 270 to 330, thickness
        ' 330 to 430, and the blank column 430 to 480. The general negative section runs from 480
        ' to 750 and the corner section from 750 to 1020.
        Dim LetO_ms_box6_2 As Single = LetO_ms_box6_1 + Hr27_ms
        Dim LetO_ms_box6_3 As Single = LetO_ms_box6_2 + Hr28_ms
        Dim LetO_ms_box6_4 As Single = LetO_ms_box6_3 + Hr29_ms
        Dim LetO_ms_box6_5 As Single = LetO_ms_box6_4 + Hr30_ms
        Dim LetO_ms_box6_6 As Single = LetO_ms_box6_5 + Hr31_ms
        Dim LetO_ms_box6_7 As Single = LetO_ms_box6_6 + Hr32_ms
        Dim LetO_ms_box6_8 As Single = LetO_ms_box6_7 + Hr33_ms
        Dim LetO_ms_box6_9 As Single = LetO_ms_box6_8 + Hr34_ms
        Dim LetO_ms_box6_10 As Single = LetO_ms_box6_9 + Hr35_ms
        Dim LetO_ms_box6_11 As Single = LetO_ms_box6_10 + Hr36_ms
        Dim LetO_ms_box6_12 As Single = LetO_ms_box6_11 + Hr37_ms
        Dim LetO_ms_box6_13 As Single = LetO_ms_box6_12 + Hr38_ms
        ' Edge 14 closes the 正圧 section. With Siji_No 7 it equals edge 13, at x 430.
        Dim LetO_ms_box6_14 As Single = LetO_ms_box6_13 + Hr39_ms
        Dim LetO_ms_box6_15 As Single = LetO_ms_box6_14 + Hr40_ms
        Dim LetO_ms_box6_16 As Single = LetO_ms_box6_15 + Hr41_ms
        Dim LetO_ms_box6_17 As Single = LetO_ms_box6_16 + Hr42_ms
        Dim LetO_ms_box6_18 As Single = LetO_ms_box6_17 + Hr43_ms
        Dim LetO_ms_box6_19 As Single = LetO_ms_box6_18 + Hr44_ms
        Dim LetO_ms_box6_20 As Single = LetO_ms_box6_19 + Hr45_ms
        Dim LetO_ms_box6_21 As Single = LetO_ms_box6_20 + Hr46_ms
        Dim LetO_ms_box6_22 As Single = LetO_ms_box6_21 + Hr47_ms
        Dim LetO_ms_box6_23 As Single = LetO_ms_box6_22 + Hr48_ms
        Dim LetO_ms_box6_24 As Single = LetO_ms_box6_23 + Hr49_ms
        Dim LetO_ms_box6_25 As Single = LetO_ms_box6_24 + Hr50_ms
        Dim LetO_ms_box6_26 As Single = LetO_ms_box6_25 + Hr51_ms
        Dim LetO_ms_box6_27 As Single = LetO_ms_box6_26 + Hr52_ms
        Dim LetO_ms_box6_28 As Single = LetO_ms_box6_27 + Hr53_ms
        Dim LetO_ms_box6_29 As Single = LetO_ms_box6_28 + Hr54_ms
        Dim LetO_ms_box6_30 As Single = LetO_ms_box6_29 + Hr55_ms
        Dim LetO_ms_box6_31 As Single = LetO_ms_box6_30 + Hr56_ms
        ' Edge 32 is the table's right end: x 1020 by default and 870 with Siji_No 7. After the
        ' collapse below it moves to edge 14's x when loads are entered directly.
        Dim LetO_ms_box6_32 As Single = LetO_ms_box6_31 + Hr57_ms

        '設計荷重直接入力時は負圧の列を表示しない
        If My.Forms.WelbeRa.Wind_load_set_Flag Then
            ' With direct load input only the 正圧 section remains. Setting edges 15 to 32 equal to
            ' edge 14 gives every negative column zero width. Rules that end at edge 32 then stop
            ' at edge 14, and the vertical rules at those edges all land on one x.
            LetO_ms_box6_15 = LetO_ms_box6_14
            LetO_ms_box6_16 = LetO_ms_box6_14
            LetO_ms_box6_17 = LetO_ms_box6_14
            LetO_ms_box6_18 = LetO_ms_box6_14
            LetO_ms_box6_19 = LetO_ms_box6_14
            LetO_ms_box6_20 = LetO_ms_box6_14
            LetO_ms_box6_21 = LetO_ms_box6_14
            LetO_ms_box6_22 = LetO_ms_box6_14
            LetO_ms_box6_23 = LetO_ms_box6_14
            LetO_ms_box6_24 = LetO_ms_box6_14
            LetO_ms_box6_25 = LetO_ms_box6_14
            LetO_ms_box6_26 = LetO_ms_box6_14
            LetO_ms_box6_27 = LetO_ms_box6_14
            LetO_ms_box6_28 = LetO_ms_box6_14
            LetO_ms_box6_29 = LetO_ms_box6_14
            LetO_ms_box6_30 = LetO_ms_box6_14
            LetO_ms_box6_31 = LetO_ms_box6_14
            LetO_ms_box6_32 = LetO_ms_box6_14
        End If

        'タイトル
        g.DrawString("＃", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_1 + LetO_ms_box6_2) / 2, (LetO_ms_box5_1 + LetO_ms_box5_4) / 2, stringFormat1)

        ' This is the same 階数/層 switch as in the glass table. The # and floor labels are centred
        ' over header rows 1 to 3 (y 520 to 580 in the example), not over all four rows.
        If My.Forms.WelbeRa.Wind_load_set_Flag = False Then
            g.DrawString("階数", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_2 + LetO_ms_box6_3) / 2, (LetO_ms_box5_1 + LetO_ms_box5_4) / 2, stringFormat1)
        Else
            g.DrawString("層", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_2 + LetO_ms_box6_3) / 2, (LetO_ms_box5_1 + LetO_ms_box5_4) / 2, stringFormat1)
        End If
        ' Unlike the glass table, this table has no area column. ガラス寸法 spans only the width and
        ' height columns, x 110 to 210, with [mm] units in the fourth header row.
        g.DrawString("ガラス寸法", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_3 + LetO_ms_box6_5) / 2, (LetO_ms_box5_1 + LetO_ms_box5_2) / 2, stringFormat1)
        g.DrawString("幅", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_3 + LetO_ms_box6_4) / 2, (LetO_ms_box5_2 + LetO_ms_box5_3) / 2, stringFormat1)
        g.DrawString("高さ", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_4 + LetO_ms_box6_5) / 2, (LetO_ms_box5_2 + LetO_ms_box5_3) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_3 + LetO_ms_box6_4) / 2, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_4 + LetO_ms_box6_5) / 2, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2, stringFormat1)

        '正圧・負圧
        If My.Forms.WelbeRa.Wind_load_set_Flag = False Then
            ' 正圧 is centred over its whole section including the blank closing column, x 210 to
            ' 480, so its centre is at x 345.
            g.DrawString("正圧", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_5 + LetO_ms_box6_14) / 2, (LetO_ms_box5_1 + LetO_ms_box5_2) / 2, stringFormat1)
            ' Row 2 names the load columns and row 4 holds their units. No rule is drawn between
            ' rows 2 and 3 over the load columns, so each load label sits in a cell two rows tall.
            g.DrawString("設計荷重", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_5 + LetO_ms_box6_6) / 2, (LetO_ms_box5_2 + LetO_ms_box5_3) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_6 + LetO_ms_box6_7) / 2, (LetO_ms_box5_2 + LetO_ms_box5_3) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_5 + LetO_ms_box6_6) / 2, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2, stringFormat1)
            ' Here the superscript goes 12 px right (3 × Font_size_sita) of the unit's centre
            ' because "[N/m  ]" is wider than "[m  ]". With the design-load column centred at x
            ' 240, the 2 lands at 252.
            g.DrawString("2", New Font(Font_style_mgothic_B, Font_size_a3), Brushes.Black, (LetO_ms_box6_5 + LetO_ms_box6_6) / 2 + 3 * Font_size_sita, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2 + Font_size_ue, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_6 + LetO_ms_box6_7) / 2, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_style_mgothic_B, Font_size_a3), Brushes.Black, (LetO_ms_box6_6 + LetO_ms_box6_7) / 2 + 3 * Font_size_sita, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2 + Font_size_ue, stringFormat1)

            ' 板厚 spans the six thickness cells (x 330 to 430) in row 2. Row 3 splits them into 室外側
            ' (330 to 380) and 室内側 (380 to 430), each with a [ミリ] unit in row 4.
            g.DrawString("板厚", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_13) / 2, (LetO_ms_box5_2 + LetO_ms_box5_3) / 2, stringFormat1)
            g.DrawString("室外側", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_10) / 2, (LetO_ms_box5_3 + LetO_ms_box5_4) / 2, stringFormat1)
            g.DrawString("室内側", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_10 + LetO_ms_box6_13) / 2, (LetO_ms_box5_3 + LetO_ms_box5_4) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_10) / 2, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_10 + LetO_ms_box6_13) / 2, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2, stringFormat1)
            ' The general negative section repeats the 正圧 headers at edges 14 to 23, which is 270
            ' px further right.
            g.DrawString("負圧（一般部）", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_14 + LetO_ms_box6_23) / 2, (LetO_ms_box5_1 + LetO_ms_box5_2) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_14 + LetO_ms_box6_15) / 2, (LetO_ms_box5_2 + LetO_ms_box5_3) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_15 + LetO_ms_box6_16) / 2, (LetO_ms_box5_2 + LetO_ms_box5_3) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_14 + LetO_ms_box6_15) / 2, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_style_mgothic_B, Font_size_a3), Brushes.Black, (LetO_ms_box6_14 + LetO_ms_box6_15) / 2 + 3 * Font_size_sita, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2 + Font_size_ue, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_15 + LetO_ms_box6_16) / 2, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_style_mgothic_B, Font_size_a3), Brushes.Black, (LetO_ms_box6_15 + LetO_ms_box6_16) / 2 + 3 * Font_size_sita, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2 + Font_size_ue, stringFormat1)

            g.DrawString("板厚", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_16 + LetO_ms_box6_22) / 2, (LetO_ms_box5_2 + LetO_ms_box5_3) / 2, stringFormat1)
            g.DrawString("室外側", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_16 + LetO_ms_box6_19) / 2, (LetO_ms_box5_3 + LetO_ms_box5_4) / 2, stringFormat1)
            g.DrawString("室内側", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_19 + LetO_ms_box6_22) / 2, (LetO_ms_box5_3 + LetO_ms_box5_4) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_16 + LetO_ms_box6_19) / 2, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_19 + LetO_ms_box6_22) / 2, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2, stringFormat1)

            ' The corner section repeats the headers again at edges 23 to 32.
            g.DrawString("負圧（隅角部）", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_23 + LetO_ms_box6_32) / 2, (LetO_ms_box5_1 + LetO_ms_box5_2) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_23 + LetO_ms_box6_24) / 2, (LetO_ms_box5_2 + LetO_ms_box5_3) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_24 + LetO_ms_box6_25) / 2, (LetO_ms_box5_2 + LetO_ms_box5_3) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_23 + LetO_ms_box6_24) / 2, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_style_mgothic_B, Font_size_a3), Brushes.Black, (LetO_ms_box6_23 + LetO_ms_box6_24) / 2 + 3 * Font_size_sita, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2 + Font_size_ue, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_24 + LetO_ms_box6_25) / 2, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_style_mgothic_B, Font_size_a3), Brushes.Black, (LetO_ms_box6_24 + LetO_ms_box6_25) / 2 + 3 * Font_size_sita, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2 + Font_size_ue, stringFormat1)

            g.DrawString("板厚", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_25 + LetO_ms_box6_31) / 2, (LetO_ms_box5_2 + LetO_ms_box5_3) / 2, stringFormat1)
            g.DrawString("室外側", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_25 + LetO_ms_box6_28) / 2, (LetO_ms_box5_3 + LetO_ms_box5_4) / 2, stringFormat1)
            g.DrawString("室内側", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_28 + LetO_ms_box6_31) / 2, (LetO_ms_box5_3 + LetO_ms_box5_4) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_25 + LetO_ms_box6_28) / 2, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_28 + LetO_ms_box6_31) / 2, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2, stringFormat1)
        Else
            ' With direct load input the section title is an empty string, so the top header row
            ' over the only remaining section stays blank. The other headers repeat the 正圧 ones.
            g.DrawString("", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_5 + LetO_ms_box6_14) / 2, (LetO_ms_box5_1 + LetO_ms_box5_2) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_5 + LetO_ms_box6_6) / 2, (LetO_ms_box5_2 + LetO_ms_box5_3) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_6 + LetO_ms_box6_7) / 2, (LetO_ms_box5_2 + LetO_ms_box5_3) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_5 + LetO_ms_box6_6) / 2, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_style_mgothic_B, Font_size_a3), Brushes.Black, (LetO_ms_box6_5 + LetO_ms_box6_6) / 2 + 3 * Font_size_sita, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2 + Font_size_ue, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_6 + LetO_ms_box6_7) / 2, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_style_mgothic_B, Font_size_a3), Brushes.Black, (LetO_ms_box6_6 + LetO_ms_box6_7) / 2 + 3 * Font_size_sita, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2 + Font_size_ue, stringFormat1)
            g.DrawString("板厚", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_13) / 2, (LetO_ms_box5_2 + LetO_ms_box5_3) / 2, stringFormat1)
            g.DrawString("室外側", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_10) / 2, (LetO_ms_box5_3 + LetO_ms_box5_4) / 2, stringFormat1)
            g.DrawString("室内側", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_10 + LetO_ms_box6_13) / 2, (LetO_ms_box5_3 + LetO_ms_box5_4) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_10) / 2, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_10 + LetO_ms_box6_13) / 2, (LetO_ms_box5_4 + LetO_ms_box5_5) / 2, stringFormat1)
        End If

        '項目の横線
        g.DrawLine(ThinPen, LetO_ms_box6_2, LetO_ms_box5_1, LetO_ms_box6_32, LetO_ms_box5_1)
        ' The top rule starts at edge 2, leaving the # column unframed as in the glass table. The
        ' row 2 rule starts at edge 3, so the floor column is one tall header cell. The row 3
        ' rules run only under each section's 板厚 cells, and the last header rule closes the
        ' header. With direct input the two negative-section 板厚 rules have zero length.
        g.DrawLine(ThinPen, LetO_ms_box6_3, LetO_ms_box5_2, LetO_ms_box6_32, LetO_ms_box5_2)
        g.DrawLine(ThinPen, LetO_ms_box6_7, LetO_ms_box5_3, LetO_ms_box6_13, LetO_ms_box5_3)
        g.DrawLine(ThinPen, LetO_ms_box6_16, LetO_ms_box5_3, LetO_ms_box6_22, LetO_ms_box5_3)
        g.DrawLine(ThinPen, LetO_ms_box6_25, LetO_ms_box5_3, LetO_ms_box6_31, LetO_ms_box5_3)
        g.DrawLine(ThinPen, LetO_ms_box6_2, LetO_ms_box5_5, LetO_ms_box6_32, LetO_ms_box5_5)

        ' LetO__W2 becomes the thickness table's bottom edge. It sets the length of the vertical
        ' rules and the top of the notes.
        Dim LetO__W2 As Single

        ' The centre of row j is box5_5 + 20 × (j − 0.5), for example 610 for j = 1 when data
        ' starts at 600. This loop has the same bound as the glass table and reads the same index
        ' j of WelbeRa's arrays, so row j here matches row j there.
        For j As Integer = 1 To ct
            'データNo.
            g.DrawString(j, New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_1 + LetO_ms_box6_2) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
            '階数
            g.DrawString(My.Forms.WelbeRa.dispW_kaisuu(j), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_2 + LetO_ms_box6_3) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
            'ガラス寸法
            g.DrawString(My.Forms.WelbeRa.dispW_K_G_size(j, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_3 + LetO_ms_box6_4) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
            ' Width and height come from the same dispW_K_G_size entries as the glass table. The
            ' area at index 2 is not shown in this table.
            g.DrawString(My.Forms.WelbeRa.dispW_K_G_size(j, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_4 + LetO_ms_box6_5) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)

            '正圧
            dispThickFlag = 1
            ' dispThickFlag is set to 1 at the start of each pressure section and cleared by any
            ' ×× drawn in that section. After the panes are drawn, it alone decides whether the
            ' section's allowable load is printed or replaced by ××.
            g.DrawString(My.Forms.WelbeRa.dispW_Sekkei_Fuuatsu(j, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_5 + LetO_ms_box6_6) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)

            ' One pane: no disp_K_G_Thick_No test is made. A dispCalThickFlag(j, 0) of 1 prints
            ' the thickness in bold across the whole 室外側 half. Any other value prints ×× and
            ' clears dispThickFlag.
            If My.Forms.WelbeRa.disp_Num_glass(j) = 0 Then
                If dispCalThickFlag(j, 0) = 1 Then
                    g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 0), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_10) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                Else
                    ' The ×× marker uses the smaller 8-point bold font. Clearing dispThickFlag
                    ' here is what turns this section's 許容荷重 cell into ×× as well.
                    g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_10) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    dispThickFlag = 0
                End If
                ' A single pane has nothing on the 室内側 side, so that half shows '-'.
                g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_10 + LetO_ms_box6_13) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
            End If

            If My.Forms.WelbeRa.disp_Num_glass(j) = 1 Then
                ' Two panes split by gap "A" or "L": pane 1 fills the 室外側 half and pane 2 the 室内側
                ' half. This matches the glass table, where such a gap sits in the middle cell.
                If My.Forms.WelbeRa.dispW_G_G_gap(j, 0) = "A" Or My.Forms.WelbeRa.dispW_G_G_gap(j, 0) = "L" Then
                    ' Every pane in this loop follows one rule. A disp_K_G_Thick_No of -2 makes
                    ' the cell depend on the section's dispCalThickFlag: a bold value when it is
                    ' 1, otherwise an 8-point ×× and a cleared dispThickFlag. Any other
                    ' disp_K_G_Thick_No prints dispW_ReqThick_wall in normal weight and never
                    ' produces ××.
                    If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 0) = -2 Then
                        If dispCalThickFlag(j, 0) = 1 Then
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 0), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_10) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_10) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        ' This pane's disp_K_G_Thick_No is not -2, so the value is printed in
                        ' normal weight whatever dispCalThickFlag holds.
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_10) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    End If
                    If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 1) = -2 Then
                        If dispCalThickFlag(j, 0) = 1 Then
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 1), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_10 + LetO_ms_box6_13) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_10 + LetO_ms_box6_13) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_10 + LetO_ms_box6_13) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    End If
                Else
                    ' Other gap codes keep both panes on the 室外側 side, written as "pane 1 - pane
                    ' 2" in cells 7 to 8, 8 to 9 and 9 to 10.
                    If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 0) = -2 Then
                        If dispCalThickFlag(j, 0) = 1 Then
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 0), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_8) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_8) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_8) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    End If
                    ' The 10 px middle sub-cell holds the '-' that separates the two panes inside
                    ' one half.
                    g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_8 + LetO_ms_box6_9) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 1) = -2 Then
                        If dispCalThickFlag(j, 0) = 1 Then
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 1), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_9 + LetO_ms_box6_10) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_9 + LetO_ms_box6_10) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_9 + LetO_ms_box6_10) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    End If
                    ' Both panes are on the 室外側 side here, so the 室内側 half shows '-'.
                    g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_10 + LetO_ms_box6_13) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                End If
            End If

            ' Three panes use the same three layouts as the glass table. Gap "A" and the "L"/"V"
            ' pair both put pane 1 across the 室外側 half and pane 2, '-', pane 3 in cells 10 to 13.
            ' Every other combination puts pane 1, '-', pane 2 in cells 7 to 10 and pane 3 across
            ' the 室内側 half.
            If My.Forms.WelbeRa.disp_Num_glass(j) = 2 Then
                If My.Forms.WelbeRa.dispW_G_G_gap(j, 0) = "A" Then
                    If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 0) = -2 Then
                        If dispCalThickFlag(j, 0) = 1 Then
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 0), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_10) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_10) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_10) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    End If
                    If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 1) = -2 Then
                        If dispCalThickFlag(j, 0) = 1 Then
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 1), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_10 + LetO_ms_box6_11) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_10 + LetO_ms_box6_11) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_10 + LetO_ms_box6_11) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    End If
                    ' The '-' in cell 11 to 12 separates panes 2 and 3 inside the 室内側 half.
                    g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_11 + LetO_ms_box6_12) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 2) = -2 Then
                        If dispCalThickFlag(j, 0) = 1 Then
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 2), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_12 + LetO_ms_box6_13) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_12 + LetO_ms_box6_13) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 2), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_12 + LetO_ms_box6_13) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    End If
                ElseIf My.Forms.WelbeRa.dispW_G_G_gap(j, 0) = "L" And My.Forms.WelbeRa.dispW_G_G_gap(j, 1) = "V" Then
                    If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 0) = -2 Then
                        If dispCalThickFlag(j, 0) = 1 Then
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 0), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_10) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_10) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_10) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    End If
                    If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 1) = -2 Then
                        If dispCalThickFlag(j, 0) = 1 Then
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 1), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_10 + LetO_ms_box6_11) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_10 + LetO_ms_box6_11) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_10 + LetO_ms_box6_11) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    End If
                    g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_11 + LetO_ms_box6_12) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 2) = -2 Then
                        If dispCalThickFlag(j, 0) = 1 Then
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 2), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_12 + LetO_ms_box6_13) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_12 + LetO_ms_box6_13) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 2), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_12 + LetO_ms_box6_13) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    End If
                Else
                    ' This is the fallback three-pane layout. Panes 1 and 2 share the 室外側 half,
                    ' and pane 3 takes the whole 室内側 half with no separator.
                    If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 0) = -2 Then
                        If dispCalThickFlag(j, 0) = 1 Then
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 0), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_8) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_8) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_8) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    End If
                    g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_8 + LetO_ms_box6_9) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 1) = -2 Then
                        If dispCalThickFlag(j, 0) = 1 Then
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 1), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_9 + LetO_ms_box6_10) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_9 + LetO_ms_box6_10) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_9 + LetO_ms_box6_10) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    End If
                    If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 2) = -2 Then
                        If dispCalThickFlag(j, 0) = 1 Then
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 2), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_10 + LetO_ms_box6_13) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_10 + LetO_ms_box6_13) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 2), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_10 + LetO_ms_box6_13) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    End If
                End If
            End If

            ' Four panes: two per half, each half written as "pane - pane" in its 20, 10, 20
            ' cells. No test is made on the gap codes.
            If My.Forms.WelbeRa.disp_Num_glass(j) = 3 Then
                If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 0) = -2 Then
                    If dispCalThickFlag(j, 0) = 1 Then
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 0), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_8) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_8) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_7 + LetO_ms_box6_8) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                End If
                ' The '-' in cell 8 to 9 separates panes 1 and 2; the one at 11 to 12 further down
                ' separates panes 3 and 4.
                g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_8 + LetO_ms_box6_9) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 1) = -2 Then
                    If dispCalThickFlag(j, 0) = 1 Then
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 1), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_9 + LetO_ms_box6_10) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_9 + LetO_ms_box6_10) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_9 + LetO_ms_box6_10) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                End If
                If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 2) = -2 Then
                    If dispCalThickFlag(j, 0) = 1 Then
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 2), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_10 + LetO_ms_box6_11) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_10 + LetO_ms_box6_11) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 2), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_10 + LetO_ms_box6_11) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                End If
                g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_11 + LetO_ms_box6_12) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 3) = -2 Then
                    If dispCalThickFlag(j, 0) = 1 Then
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 3), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_12 + LetO_ms_box6_13) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_12 + LetO_ms_box6_13) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 0, 3), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_12 + LetO_ms_box6_13) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                End If
            End If

            '許容荷重
            If dispThickFlag = 1 Then
                ' The allowable load shown is dispW_ReqThick_KaJyu_KY_wall(j, section, 0), one
                ' value per section. It is printed only when no pane cell of the section produced
                ' ××.
                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_KaJyu_KY_wall(j, 0, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_6 + LetO_ms_box6_7) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
            Else
                ' The ×× for allowable load uses Font_size2 without bold, unlike the ×× in the
                ' pane cells.
                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2), Brushes.Black, (LetO_ms_box6_6 + LetO_ms_box6_7) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
            End If

            ' The two negative sections are filled only when loads are computed. With direct input
            ' their columns already have zero width, and nothing is drawn in them.
            If My.Forms.WelbeRa.Wind_load_set_Flag = False Then
                '負圧（一般部）
                dispThickFlag = 1
                ' Index 1 of dispW_Sekkei_Fuuatsu and dispCalThickFlag, and section index 1 of
                ' dispW_ReqThick_wall, select the general negative section. Every cell uses the 正圧
                ' logic with edges shifted by nine (5 becomes 14, 7 becomes 16), which is 270 px
                ' further right by default.
                g.DrawString(My.Forms.WelbeRa.dispW_Sekkei_Fuuatsu(j, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_14 + LetO_ms_box6_15) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)

                ' Single pane in the general negative section: bold or ×× decided by
                ' dispCalThickFlag(j, 1) across cells 16 to 19, and '-' across 19 to 22.
                If My.Forms.WelbeRa.disp_Num_glass(j) = 0 Then
                    If dispCalThickFlag(j, 1) = 1 Then
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 0), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_16 + LetO_ms_box6_19) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_16 + LetO_ms_box6_19) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                    g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_19 + LetO_ms_box6_22) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                End If

                ' Two panes: same placement and ×× rule as in the 正圧 section, shifted by nine
                ' edges.
                If My.Forms.WelbeRa.disp_Num_glass(j) = 1 Then
                    If My.Forms.WelbeRa.dispW_G_G_gap(j, 0) = "A" Or My.Forms.WelbeRa.dispW_G_G_gap(j, 0) = "L" Then
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 0) = -2 Then
                            If dispCalThickFlag(j, 1) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 0), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_16 + LetO_ms_box6_19) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_16 + LetO_ms_box6_19) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_16 + LetO_ms_box6_19) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 1) = -2 Then
                            If dispCalThickFlag(j, 1) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 1), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_19 + LetO_ms_box6_22) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_19 + LetO_ms_box6_22) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_19 + LetO_ms_box6_22) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                    Else
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 0) = -2 Then
                            If dispCalThickFlag(j, 1) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 0), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_16 + LetO_ms_box6_17) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_16 + LetO_ms_box6_17) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_16 + LetO_ms_box6_17) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_17 + LetO_ms_box6_18) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 1) = -2 Then
                            If dispCalThickFlag(j, 1) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 1), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_18 + LetO_ms_box6_19) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_18 + LetO_ms_box6_19) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_18 + LetO_ms_box6_19) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_19 + LetO_ms_box6_22) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    End If
                End If

                ' Three panes: the same three layouts as in the 正圧 section, shifted by nine edges.
                If My.Forms.WelbeRa.disp_Num_glass(j) = 2 Then
                    If My.Forms.WelbeRa.dispW_G_G_gap(j, 0) = "A" Then
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 0) = -2 Then
                            If dispCalThickFlag(j, 1) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 0), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_16 + LetO_ms_box6_19) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_16 + LetO_ms_box6_19) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_16 + LetO_ms_box6_19) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 1) = -2 Then
                            If dispCalThickFlag(j, 1) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 1), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_19 + LetO_ms_box6_20) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_19 + LetO_ms_box6_20) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_19 + LetO_ms_box6_20) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_20 + LetO_ms_box6_21) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 2) = -2 Then
                            If dispCalThickFlag(j, 1) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 2), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_21 + LetO_ms_box6_22) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_21 + LetO_ms_box6_22) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 2), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_21 + LetO_ms_box6_22) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                    ElseIf My.Forms.WelbeRa.dispW_G_G_gap(j, 0) = "L" And My.Forms.WelbeRa.dispW_G_G_gap(j, 1) = "V" Then
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 0) = -2 Then
                            If dispCalThickFlag(j, 1) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 0), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_16 + LetO_ms_box6_19) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_16 + LetO_ms_box6_19) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_16 + LetO_ms_box6_19) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 1) = -2 Then
                            If dispCalThickFlag(j, 1) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 1), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_19 + LetO_ms_box6_20) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_19 + LetO_ms_box6_20) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_19 + LetO_ms_box6_20) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_20 + LetO_ms_box6_21) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 2) = -2 Then
                            If dispCalThickFlag(j, 1) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 2), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_21 + LetO_ms_box6_22) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_21 + LetO_ms_box6_22) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 2), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_21 + LetO_ms_box6_22) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                    Else
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 0) = -2 Then
                            If dispCalThickFlag(j, 1) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 0), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_16 + LetO_ms_box6_17) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_16 + LetO_ms_box6_17) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_16 + LetO_ms_box6_17) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_17 + LetO_ms_box6_18) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 1) = -2 Then
                            If dispCalThickFlag(j, 1) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 1), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_18 + LetO_ms_box6_19) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_18 + LetO_ms_box6_19) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_18 + LetO_ms_box6_19) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 2) = -2 Then
                            If dispCalThickFlag(j, 1) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 2), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_19 + LetO_ms_box6_22) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_19 + LetO_ms_box6_22) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 2), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_19 + LetO_ms_box6_22) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                    End If
                End If

                ' Four panes: two per half as in the 正圧 section, shifted by nine edges, with
                ' separators at 17 to 18 and 20 to 21.
                If My.Forms.WelbeRa.disp_Num_glass(j) = 3 Then
                    If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 0) = -2 Then
                        If dispCalThickFlag(j, 1) = 1 Then
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 0), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_16 + LetO_ms_box6_17) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_16 + LetO_ms_box6_17) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_16 + LetO_ms_box6_17) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    End If
                    g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_17 + LetO_ms_box6_18) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 1) = -2 Then
                        If dispCalThickFlag(j, 1) = 1 Then
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 1), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_18 + LetO_ms_box6_19) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_18 + LetO_ms_box6_19) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_18 + LetO_ms_box6_19) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    End If
                    If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 2) = -2 Then
                        If dispCalThickFlag(j, 1) = 1 Then
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 2), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_19 + LetO_ms_box6_20) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_19 + LetO_ms_box6_20) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 2), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_19 + LetO_ms_box6_20) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    End If
                    g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_20 + LetO_ms_box6_21) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 3) = -2 Then
                        If dispCalThickFlag(j, 1) = 1 Then
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 3), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_21 + LetO_ms_box6_22) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_21 + LetO_ms_box6_22) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 1, 3), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_21 + LetO_ms_box6_22) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    End If
                End If

                If dispThickFlag = 1 Then
                    ' Allowable load of the general negative section, in cell 15 to 16, using the
                    ' same dispThickFlag rule.
                    g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_KaJyu_KY_wall(j, 1, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_15 + LetO_ms_box6_16) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                Else
                    g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2), Brushes.Black, (LetO_ms_box6_15 + LetO_ms_box6_16) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                End If

                '負圧（隅角部）
                dispThickFlag = 1
                ' Index 2 selects the corner section. It is drawn with the same logic again, with
                ' edges shifted by eighteen from the 正圧 section.
                g.DrawString(My.Forms.WelbeRa.dispW_Sekkei_Fuuatsu(j, 2), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_23 + LetO_ms_box6_24) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)

                ' Single pane in the corner section: cells 25 to 28 and 28 to 31, decided by
                ' dispCalThickFlag(j, 2).
                If My.Forms.WelbeRa.disp_Num_glass(j) = 0 Then
                    If dispCalThickFlag(j, 2) = 1 Then
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 0), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_25 + LetO_ms_box6_28) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_25 + LetO_ms_box6_28) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                    g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_28 + LetO_ms_box6_31) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                End If

                ' Two panes in the corner section: same placement as in the 正圧 section, shifted by
                ' eighteen edges.
                If My.Forms.WelbeRa.disp_Num_glass(j) = 1 Then
                    If My.Forms.WelbeRa.dispW_G_G_gap(j, 0) = "A" Or My.Forms.WelbeRa.dispW_G_G_gap(j, 0) = "L" Then
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 0) = -2 Then
                            If dispCalThickFlag(j, 2) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 0), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_25 + LetO_ms_box6_28) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_25 + LetO_ms_box6_28) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_25 + LetO_ms_box6_28) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 1) = -2 Then
                            If dispCalThickFlag(j, 2) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 1), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_28 + LetO_ms_box6_31) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_28 + LetO_ms_box6_31) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_28 + LetO_ms_box6_31) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                    Else
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 0) = -2 Then
                            If dispCalThickFlag(j, 2) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 0), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_25 + LetO_ms_box6_26) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_25 + LetO_ms_box6_26) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_25 + LetO_ms_box6_26) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_26 + LetO_ms_box6_27) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 1) = -2 Then
                            If dispCalThickFlag(j, 2) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 1), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_27 + LetO_ms_box6_28) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_27 + LetO_ms_box6_28) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_27 + LetO_ms_box6_28) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_28 + LetO_ms_box6_31) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    End If
                End If

                ' Three panes in the corner section: the same three layouts, shifted by eighteen
                ' edges.
                If My.Forms.WelbeRa.disp_Num_glass(j) = 2 Then
                    If My.Forms.WelbeRa.dispW_G_G_gap(j, 0) = "A" Then
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 0) = -2 Then
                            If dispCalThickFlag(j, 2) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 0), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_25 + LetO_ms_box6_28) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_25 + LetO_ms_box6_28) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_25 + LetO_ms_box6_28) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 1) = -2 Then
                            If dispCalThickFlag(j, 2) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 1), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_28 + LetO_ms_box6_29) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_28 + LetO_ms_box6_29) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_28 + LetO_ms_box6_29) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_29 + LetO_ms_box6_30) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 2) = -2 Then
                            If dispCalThickFlag(j, 2) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 2), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_30 + LetO_ms_box6_31) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_30 + LetO_ms_box6_31) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 2), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_30 + LetO_ms_box6_31) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                    ElseIf My.Forms.WelbeRa.dispW_G_G_gap(j, 0) = "L" And My.Forms.WelbeRa.dispW_G_G_gap(j, 1) = "V" Then
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 0) = -2 Then
                            If dispCalThickFlag(j, 2) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 0), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_25 + LetO_ms_box6_28) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_25 + LetO_ms_box6_28) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_25 + LetO_ms_box6_28) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 1) = -2 Then
                            If dispCalThickFlag(j, 2) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 1), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_28 + LetO_ms_box6_29) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_28 + LetO_ms_box6_29) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_28 + LetO_ms_box6_29) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_29 + LetO_ms_box6_30) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 2) = -2 Then
                            If dispCalThickFlag(j, 2) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 2), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_30 + LetO_ms_box6_31) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_30 + LetO_ms_box6_31) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 2), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_30 + LetO_ms_box6_31) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                    Else
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 0) = -2 Then
                            If dispCalThickFlag(j, 2) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 0), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_25 + LetO_ms_box6_26) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_25 + LetO_ms_box6_26) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_25 + LetO_ms_box6_26) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_26 + LetO_ms_box6_27) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 1) = -2 Then
                            If dispCalThickFlag(j, 2) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 1), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_27 + LetO_ms_box6_28) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_27 + LetO_ms_box6_28) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_27 + LetO_ms_box6_28) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                        If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 2) = -2 Then
                            If dispCalThickFlag(j, 2) = 1 Then
                                g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 2), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_28 + LetO_ms_box6_31) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_28 + LetO_ms_box6_31) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 2), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_28 + LetO_ms_box6_31) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        End If
                    End If
                End If

                ' Four panes in the corner section, shifted by eighteen edges.
                If My.Forms.WelbeRa.disp_Num_glass(j) = 3 Then
                    If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 0) = -2 Then
                        If dispCalThickFlag(j, 2) = 1 Then
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 0), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_25 + LetO_ms_box6_26) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_25 + LetO_ms_box6_26) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_25 + LetO_ms_box6_26) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    End If
                    g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_26 + LetO_ms_box6_27) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 1) = -2 Then
                        If dispCalThickFlag(j, 2) = 1 Then
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 1), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_27 + LetO_ms_box6_28) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_27 + LetO_ms_box6_28) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 1), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_27 + LetO_ms_box6_28) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    End If
                    If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 2) = -2 Then
                        If dispCalThickFlag(j, 2) = 1 Then
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 2), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_28 + LetO_ms_box6_29) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_28 + LetO_ms_box6_29) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 2), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_28 + LetO_ms_box6_29) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    End If
                    g.DrawString("-", New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_29 + LetO_ms_box6_30) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    If My.Forms.WelbeRa.disp_K_G_Thick_No(j, 3) = -2 Then
                        If dispCalThickFlag(j, 2) = 1 Then
                            g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 3), New Font(Font_style_mgothic_B, Font_size1, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_30 + LetO_ms_box6_31) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2, FontStyle.Bold), Brushes.Black, (LetO_ms_box6_30 + LetO_ms_box6_31) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_wall(j, 2, 3), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_30 + LetO_ms_box6_31) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                    End If
                End If

                If dispThickFlag = 1 Then
                    ' Allowable corner load, in cell 24 to 25, using the same ×× rule.
                    g.DrawString(My.Forms.WelbeRa.dispW_ReqThick_KaJyu_KY_wall(j, 2, 0), New Font(Font_style_mgothic_B, Font_size1), Brushes.Black, (LetO_ms_box6_24 + LetO_ms_box6_25) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                Else
                    g.DrawString("××", New Font(Font_style_mgothic_B, Font_size2), Brushes.Black, (LetO_ms_box6_24 + LetO_ms_box6_25) / 2, (LetO_ms_box5_5 + (j - 1) * Hr24_ms + LetO_ms_box5_5 + j * Hr24_ms) / 2, stringFormat1)
                End If
            End If

            'データ行の下線
            g.DrawLine(ThinPen, LetO_ms_box6_2, LetO_ms_box5_5 + j * Hr24_ms, LetO_ms_box6_32, LetO_ms_box5_5 + j * Hr24_ms)
            ' After the loop LetO__W2 is box5_5 + 20 × ct, so 600 + 40 = 640 in the two-row
            ' example. If the loop never runs it stays 0, and the vertical rules and notes then
            ' use 0 as the table's bottom.
            LetO__W2 = LetO_ms_box5_5 + j * Hr24_ms
        Next 'j

        '表の縦罫線
        g.DrawLine(ThinPen, LetO_ms_box6_2, LetO_ms_box5_1, LetO_ms_box6_2, LetO__W2)
        ' Edges 2, 3, 5, 14, 23 and 32 run from the top header row. Edges inside a section (4, 6,
        ' 7, 13 and their shifted copies) start at row 2, so titles such as ガラス寸法 and 正圧 span.
        ' Edges 10, 19 and 28 start at row 3 so 板厚 stays one cell. The narrow cells around the '-'
        ' separators get no rules. With direct input, the rules at edges 15 to 32 coincide with
        ' edge 14.
        g.DrawLine(ThinPen, LetO_ms_box6_3, LetO_ms_box5_1, LetO_ms_box6_3, LetO__W2)
        g.DrawLine(ThinPen, LetO_ms_box6_4, LetO_ms_box5_2, LetO_ms_box6_4, LetO__W2)
        g.DrawLine(ThinPen, LetO_ms_box6_5, LetO_ms_box5_1, LetO_ms_box6_5, LetO__W2)
        g.DrawLine(ThinPen, LetO_ms_box6_6, LetO_ms_box5_2, LetO_ms_box6_6, LetO__W2)
        g.DrawLine(ThinPen, LetO_ms_box6_7, LetO_ms_box5_2, LetO_ms_box6_7, LetO__W2)
        g.DrawLine(ThinPen, LetO_ms_box6_10, LetO_ms_box5_3, LetO_ms_box6_10, LetO__W2)
        g.DrawLine(ThinPen, LetO_ms_box6_13, LetO_ms_box5_2, LetO_ms_box6_13, LetO__W2)
        g.DrawLine(ThinPen, LetO_ms_box6_14, LetO_ms_box5_1, LetO_ms_box6_14, LetO__W2)
        g.DrawLine(ThinPen, LetO_ms_box6_15, LetO_ms_box5_2, LetO_ms_box6_15, LetO__W2)
        g.DrawLine(ThinPen, LetO_ms_box6_16, LetO_ms_box5_2, LetO_ms_box6_16, LetO__W2)
        g.DrawLine(ThinPen, LetO_ms_box6_19, LetO_ms_box5_3, LetO_ms_box6_19, LetO__W2)
        g.DrawLine(ThinPen, LetO_ms_box6_22, LetO_ms_box5_2, LetO_ms_box6_22, LetO__W2)
        g.DrawLine(ThinPen, LetO_ms_box6_23, LetO_ms_box5_1, LetO_ms_box6_23, LetO__W2)
        g.DrawLine(ThinPen, LetO_ms_box6_24, LetO_ms_box5_2, LetO_ms_box6_24, LetO__W2)
        g.DrawLine(ThinPen, LetO_ms_box6_25, LetO_ms_box5_2, LetO_ms_box6_25, LetO__W2)
        g.DrawLine(ThinPen, LetO_ms_box6_28, LetO_ms_box5_3, LetO_ms_box6_28, LetO__W2)
        g.DrawLine(ThinPen, LetO_ms_box6_31, LetO_ms_box5_2, LetO_ms_box6_31, LetO__W2)
        ' Edge 32 closes the table on the right, from the top header row down to the last data
        ' row.
        g.DrawLine(ThinPen, LetO_ms_box6_32, LetO_ms_box5_1, LetO_ms_box6_32, LetO__W2)

        '画像の表示
        Dim CSFrame_st As Single = LetO_ms_box3_19
        ' Both pictures are read from Result_image's picture boxes at draw time and scaled to
        ' fixed sizes. DrawImage throws ArgumentNullException if either box holds no image. The
        ' wall picture sits beside the condition block from y 20, at x LetO_ms_box3_19 + 20, which
        ' is 780 by default.
        Dim Wall_img As Image = My.Forms.Result_image.WallPictureBox.Image
        g.DrawImage(Wall_img, CSFrame_st + Siji_Houhoupos2, Let1O_ms1, LetO_hs2_3, LetO_hs2_4)
        Dim GlassAbbr_img As Image = My.Forms.Result_image.GlassAbbrWPictureBox.Image
        ' The glass abbreviation picture shares the wall picture's left edge. Its top, y 260,
        ' lines up with the glass table's top header rule, and its bottom at 500 matches the clamp
        ' above.
        g.DrawImage(GlassAbbr_img, CSFrame_st + Siji_Houhoupos2, LetO_ms_box_5, LetO_hs3_1, LetO_hs3_2)

        '注記の表示
        Dim LetO_ms_yUP As Single = LetO_th4 + LetO__W2

        ' Notes start 20 px below the thickness table (y 660 in the two-row example) at x 10.
        ' Labels go at that x, and note text goes 70 px further right.
        Dim LetO_ms_xUP As Single = LetO_hs + LetO_hs4

        ' This is the line counter for the notes. Each label or note line sits at LetO_ms_yUP + 20
        ' × LetO_ms_UPman, and the counter's final value also sets the page height.
        Dim LetO_ms_UPman As Integer = 0

        ' Row 0 carries the 計算方法 label and its first note on the same line. The next three notes
        ' follow on rows 1 to 3 with no label.
        g.DrawString("計算方法", New Font(Font_style_mgothic_B, Font_size2), Brushes.Black, LetO_ms_xUP, LetO_ms_yUP + LetO_ms_UPman * LetO_th2)
        ' Notes 2, 6, 9 and 10 of WelbeRa.Notes go under 計算方法, 13 under 表の見方, and 18 and 19 under
        ' ご注意; other entries of Notes are not printed here.
        g.DrawString(My.Forms.WelbeRa.Notes(2), New Font(Font_style_mgothic_B, Font_size2), Brushes.Black, LetO_ms_xUP + LetO_hs5, LetO_ms_yUP + LetO_ms_UPman * LetO_th2)

        ' Each increment moves down one 20 px line. The increments must stay in step with the
        ' draws, or lines overlap or leave gaps.
        LetO_ms_UPman = LetO_ms_UPman + 1
        g.DrawString(My.Forms.WelbeRa.Notes(6), New Font(Font_style_mgothic_B, Font_size2), Brushes.Black, LetO_ms_xUP + LetO_hs5, LetO_ms_yUP + LetO_ms_UPman * LetO_th2)

        LetO_ms_UPman = LetO_ms_UPman + 1
        g.DrawString(My.Forms.WelbeRa.Notes(9), New Font(Font_style_mgothic_B, Font_size2), Brushes.Black, LetO_ms_xUP + LetO_hs5, LetO_ms_yUP + LetO_ms_UPman * LetO_th2)

        LetO_ms_UPman = LetO_ms_UPman + 1
        g.DrawString(My.Forms.WelbeRa.Notes(10), New Font(Font_style_mgothic_B, Font_size2), Brushes.Black, LetO_ms_xUP + LetO_hs5, LetO_ms_yUP + LetO_ms_UPman * LetO_th2)

        LetO_ms_UPman = LetO_ms_UPman + 1
        ' Row 4 holds the 表の見方 label with its single note.
        g.DrawString("表の見方", New Font(Font_style_mgothic_B, Font_size2), Brushes.Black, LetO_ms_xUP, LetO_ms_yUP + LetO_ms_UPman * LetO_th2)
        g.DrawString(My.Forms.WelbeRa.Notes(13), New Font(Font_style_mgothic_B, Font_size2), Brushes.Black, LetO_ms_xUP + LetO_hs5, LetO_ms_yUP + LetO_ms_UPman * LetO_th2)

        LetO_ms_UPman = LetO_ms_UPman + 1
        ' Rows 5 and 6 hold the ご注意 label and its two notes.
        g.DrawString("ご注意", New Font(Font_style_mgothic_B, Font_size2), Brushes.Black, LetO_ms_xUP, LetO_ms_yUP + LetO_ms_UPman * LetO_th2)
        g.DrawString(My.Forms.WelbeRa.Notes(18), New Font(Font_style_mgothic_B, Font_size2), Brushes.Black, LetO_ms_xUP + LetO_hs5, LetO_ms_yUP + LetO_ms_UPman * LetO_th2)

        LetO_ms_UPman = LetO_ms_UPman + 1
        g.DrawString(My.Forms.WelbeRa.Notes(19), New Font(Font_style_mgothic_B, Font_size2), Brushes.Black, LetO_ms_xUP + LetO_hs5, LetO_ms_yUP + LetO_ms_UPman * LetO_th2)

        ' This final increment counts row 6 itself, so the counter reads 7 and the height below
        ' includes the last line.
        LetO_ms_UPman = LetO_ms_UPman + 1

        ' PicBox_bottom is the notes' top plus 7 × 20, so 660 + 140 = 800 in the two-row example.
        ' The value sets the picture box height below and the canvas height of the next call.
        PicBox_bottom = LetO_ms_yUP + LetO_ms_UPman * LetO_th2

        ' The box takes the width and height computed in this call. The bitmap assigned below
        ' keeps the dimensions read when the method started.
        ClipPictureBox.Size = New System.Drawing.Size(PicBox_W, PicBox_bottom)

        ' Only the Graphics and pens are released here; the bitmap stays in use as the picture box
        ' image.
        g.Dispose()
        ThinPen.Dispose()
        ThickPen.Dispose()
        ' The bitmap is handed over last, after g has been disposed, so the picture box receives
        ' the page only once drawing is complete.
        ClipPictureBox.Image = ClipboardBitmap

    End Sub
End Class 'Result_ReqThick_BM_wall
