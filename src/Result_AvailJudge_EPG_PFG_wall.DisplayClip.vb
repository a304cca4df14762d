Partial Class Result_AvailJudge_EPG_PFG_wall
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the whole report for one glass check into a new bitmap and shows it in ClipPictureBox.
    ''' It reads all values from the WelbeRa members, the row count cj and three images on
    ''' Result_image. It draws four parts from top to bottom: the conditions block, the glass size
    ''' and build-up table, the stress table and the notes. Each part takes its top from the bottom
    ''' of the part before it, so their order cannot change. The method also leaves PicBox_W at
    ''' 1110, PicBox_bottom at the drawn height, and stringFormat1 set to centring.
    ''' </summary>
    Private Sub Result_display_Clip()

        ' The bitmap is sized from PicBox_W and PicBox_bottom as they hold on entry. Both fields
        ' are reassigned further down, and those new values do not resize this bitmap. Anything
        ' drawn past its edges is not rendered.
        Dim Clip_Bmp As New Bitmap(PicBox_W, PicBox_bottom)
        ' All drawing below goes through this Graphics, so everything lands in Clip_Bmp. It is
        ' disposed only after the last drawing call.
        Dim Clip_Grf As Graphics = Graphics.FromImage(Clip_Bmp)

        ' The region covers the bitmap exactly, with origin 0, 0 and the same width and height. It
        ' is used once, for the white background fill.
        Dim ClipRegion As Region  ' 描画をクリッピングする領域
        Dim rect1 As New Rectangle(0, 0, PicBox_W, PicBox_bottom)     ' 長方形
        ClipRegion = New Region(rect1)      ' Regionのインスタンスを作成する

        ' Alpha 255 with full red, green and blue gives opaque white.
        Dim bBrush As New SolidBrush(Color.FromArgb(255, 255, 255, 255))
        ' A new 32-bit ARGB bitmap starts transparent; the white fill gives the report an opaque
        ' background.
        Clip_Grf.FillRegion(bBrush, ClipRegion)

        ' stringFormat1 is a field, so this setting stays on it after the method returns. Every
        ' DrawString that passes it centres the text on the given point. Calls without it put the
        ' text's top-left corner at the point.
        stringFormat1.Alignment = StringAlignment.Center        '文字のセンタリング指示
        stringFormat1.LineAlignment = StringAlignment.Center

        ' fontsiz_L (10) is the body size of all three tables. fontsiz_chn (8.5) is used for one
        ' roughness entry only, fontsiz_M (8) for the notes at the bottom, and fontsiz_SS (7) for
        ' the small exponent digits.
        Dim fontsiz_L As Single = 10     'フォントサイズ
        Dim fontsiz_chn As Single = 8.5     'フォントサイズ
        Dim fontsiz_M As Single = 8    'フォントサイズ
        ' Each DrawString call builds a new Font from this face name and one of the sizes above,
        ' so changing the name here changes every string in the report.
        Dim fontname As String = "MS UI Gothic"    'フォント
        Dim fontsiz_SS As Single = 7     'フォントサイズ
        ' These are offsets for exponents drawn as separate small strings. dK2 is negative because
        ' GDI+ y grows downward, so the exponent moves up.
        Dim dS2 As Single = 4.0F      '指数用移動量
        Dim dK2 As Single = -3.0F      '指数用移動量

        Dim dY_B As Single = 20.0F
        ' PicBox_W is fixed at 1110 here, after the bitmap above was already created from the
        ' earlier value.
        PicBox_W = 1110
        ' dX0 = 10 is the left edge that all three tables share. The conditions block starts at
        ' it, and the two grids start at dX0 + dY02 and dX0 + dY11, both offsets being 0.
        Dim dX0 As Single = 10.0F     'タイトル左余白
        Dim dY0 As Single = 0.0F     'タイトル上余白
        ' src_wid_a is the label column, src_wid_b the column for the wind-item names, and
        ' src_wid_c the value column. Rows 1 to 3 put their value at x1, because they have no item
        ' name. Rows 4 to 11 put the item name at x1 and the value at x2.
        Dim src_wid_a As Single = 80.0F     'データ欄タイトル部幅
        Dim src_wid_b As Single = 200.0F    'データ欄タイトル部幅
        Dim src_wid_c As Single = 340.0F    'データ欄タイトル部幅
        Dim src_hi As Single = 20.0F     'データ欄データ部高さ
        Dim dY01 As Single = 5.0F     'データ欄データ部上部隙間
        Dim dY02 As Single = 0.0F
        ' subtitle1_L = 20 separates the conditions block, which ends at h12 = 240, from the size
        ' table, whose top rule R_P_H0 is at 260. subtitle1_hi = 20 then places the three header
        ' rows at 260, 280 and 300, and closes them at R_P_H3 = 320.
        Dim subtitle1_L As Single = 20.0F    '副見出し１タイトルラインLH 
        Dim subtitle1_hi As Single = 20.0F    '副見出し１小部分 
        ' subtitle2_L = 50 is the height of each data row of the size table. It has to hold three
        ' stacked text lines in a build-up cell: two name lines and a thickness.
        Dim subtitle2_L As Single = 50.0F    '副見出し２タイトルラインLH
        Dim subtitle2_hi As Single = 5.0F    '副見出し２ 
        Dim subtitle3_hi As Single = 5.0F    '副見出し３ 
        ' These are the widths of the size table's fixed columns from the left: ＃ (dL1_2), floor
        ' (dL1_3), ground height (dL1_4 = 60), glass width (dL1_5), glass height (dL1_6) and area
        ' (dL2_1). For computed wind the edges run 10, 60, 110, 170, 220, 270, 320.
        Dim dL1_2 As Single = 50.0F
        Dim dL1_3 As Single = 50.0F
        Dim dL1_4 As Single = 60.0F
        Dim dL1_5 As Single = 50.0F
        Dim dL1_6 As Single = 50.0F
        Dim dL2_1 As Single = 50.0F
        ' The build-up block alternates ply cells (dL_w1 to dL_w6) and gap cells (dL_h1 to dL_h5),
        ' and dL_h6 is the last column after them. With method 0 the edges from x7 = 320 are x8 =
        ' 390, x9 = 420, x10 = 490, x11 = 520, x12 = 590, x13 = 620, x14 = 690, x15 = 720, x16 =
        ' 790, x17 = 820 and x18 = 890.
        Dim dL_w1 As Single = 70.0F
        Dim dL_h1 As Single = 30.0F
        Dim dL_w2 As Single = 70.0F
        Dim dL_h2 As Single = 30.0F
        Dim dL_w3 As Single = 70.0F
        Dim dL_h3 As Single = 30.0F
        Dim dL_w4 As Single = 70.0F
        Dim dL_h4 As Single = 30.0F
        Dim dL_w5 As Single = 70.0F
        Dim dL_h5 As Single = 30.0F
        Dim dL_w6 As Single = 70.0F
        Dim dL_h6 As Single = 0.0F

        ' Any support method other than 0 widens the build-up cells to 80 and 40 px instead of 70
        ' and 30. It also zeroes dL_h4 through dL_w6, so x14 to x18 fall on one x. The build-up
        ' block x7 to x14 grows from 370 to 440 px. Cells placed from x14 onward then have zero
        ' width and are centred on x14.
        If WelbeRa.Siji_No <> 0 Then
            dL_w1 = 80.0F
            dL_h1 = 40.0F
            dL_w2 = 80.0F
            dL_h2 = 40.0F
            dL_w3 = 80.0F
            dL_h3 = 40.0F
            dL_w4 = 80.0F
            dL_h4 = 0.0F
            dL_w5 = 0.0F
            dL_h5 = 0.0F
            dL_w6 = 0.0F
        End If
        ' Only methods 3 to 6 get a 50 px last column from x18 to x19. With method 0 that column
        ' is also zero wide, because dL_h6 stays 0. Its header and values are written only for 4
        ' and 5, so for 3 and 6 it stays blank.
        If WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Or WelbeRa.Siji_No = 6 Then
            ' With methods 3 to 6 and computed wind, the edges become x7 = 320, x14 through x18 =
            ' 760, and x19 = 810. Methods 1 and 2 keep dL_h6 at 0 and stop at x19 = 760.
            dL_h6 = 50.0F
        End If

        ' dY11 is used as an x offset: the stress table's left edge is dX0 + dY11 = 10. dY12 = 20
        ' is the gap above that table, dY13 = 20 its header row height and dY14 = 40 its data row
        ' height.
        Dim dY11 As Single = 0.0F
        Dim dY12 As Single = 20.0F
        Dim dY13 As Single = 20.0F
        Dim dY14 As Single = 40.0F

        Dim dL11 As Single = 5.0F
        Dim dL12 As Single = 5.0F

        ' These are the stress table widths from x1. ＃, floor, width and height are 50 each, and
        ' there is no area column here. Each load case then has five columns: design load 60,
        ' outdoor stress 50, indoor stress 50, deflection 50 and judgement 40. Each case is
        ' therefore 250 px wide.
        Dim dL12_1 As Single = 50.0F
        Dim dL12_2 As Single = 50.0F
        Dim dL12_3 As Single = 50.0F
        Dim dL12_4 As Single = 50.0F
        Dim dL13_1 As Single = 60.0F
        Dim dL13_2 As Single = 50.0F
        Dim dL13_3 As Single = 50.0F
        Dim dL13_4 As Single = 50.0F
        Dim dL14_1 As Single = 40.0F
        Dim dL_w11 As Single = 60.0F
        Dim dL_h12 As Single = 50.0F
        Dim dL_w14 As Single = 50.0F
        Dim dL15_1 As Single = 50.0F
        Dim dL15_2 As Single = 40.0F
        Dim dL16_1 As Single = 60.0F
        Dim dL16_2 As Single = 50.0F
        Dim dL16_3 As Single = 50.0F
        Dim dL16_4 As Single = 50.0F
        Dim dL16_5 As Single = 40.0F

        ' rid_x1 = 20 is the gap to the left of each image. The wid/hei pairs are the boxes the
        ' three images are scaled into: 149 by 148, 210 by 148 and 180 by 240. DrawImage with a
        ' width and height stretches the image to that box.
        Dim rid_x1 As Single = 20.0F
        Dim wid1_D As Integer = 149
        Dim hei1_D As Integer = 148
        Dim wid2_D As Integer = 210
        Dim hei2_D As Integer = 148
        Dim wid3_D As Integer = 180
        Dim hei3_D As Integer = 240

        Dim dX_E As Single = 0.0F
        Dim dy_E As Single = 20.0F
        Dim dy_NB As Single = 20.0F
        ' dX1 = 70 indents each note's text from its heading. Headings sit at x = 10 and note
        ' lines at x = 80.
        Dim dX1 As Single = 70.0F

        ' Rows of the conditions block are src_hi = 20 px apart from dY0 = 0: h1 = 20 through h12
        ' = 240. Text sits dY01 = 5 px below each rule.
        Dim R_G_size_h1 As Single = dY0 + 1 * src_hi
        Dim R_G_size_h2 As Single = dY0 + 2 * src_hi
        Dim R_G_size_h3 As Single = dY0 + 3 * src_hi
        Dim R_G_size_h4 As Single = dY0 + 4 * src_hi
        Dim R_G_size_h5 As Single = dY0 + 5 * src_hi
        Dim R_G_size_h6 As Single = dY0 + 6 * src_hi
        Dim R_G_size_h7 As Single = dY0 + 7 * src_hi
        Dim R_G_size_h8 As Single = dY0 + 8 * src_hi
        Dim R_G_size_h9 As Single = dY0 + 9 * src_hi
        Dim R_G_size_h10 As Single = dY0 + 10 * src_hi
        Dim R_G_size_h11 As Single = dY0 + 11 * src_hi
        Dim R_G_size_h12 As Single = dY0 + 12 * src_hi


        ' Column edges of the conditions block: x1 = 90, x2 = 290, x3 = 630.
        Dim R_G_size_x1 As Single = dX0 + src_wid_a
        Dim R_G_size_x2 As Single = R_G_size_x1 + src_wid_b
        Dim R_G_size_x3 As Single = R_G_size_x2 + src_wid_c

        ''''''''-----------------------------------------------------------

        Clip_Grf.DrawString("板ガラスの耐風圧検討" & WelbeRa.Bldg_name, New Font(fontname, fontsiz_L), Brushes.Black, dX0, dY0 + dY01)
        ' Labels in this block are drawn without stringFormat1, so each one is anchored at its
        ' top-left corner, 5 px below the rule of its row. The block has no vertical rules, so its
        ' columns show only through these x positions.
        Clip_Grf.DrawString("検討部位", New Font(fontname, fontsiz_L), Brushes.Black, dX0, R_G_size_h1 + dY01)
        Clip_Grf.DrawString("支持方法", New Font(fontname, fontsiz_L), Brushes.Black, dX0, R_G_size_h2 + dY01)
        Clip_Grf.DrawString("計算内容", New Font(fontname, fontsiz_L), Brushes.Black, dX0, R_G_size_h3 + dY01)
        Clip_Grf.DrawString("設計荷重", New Font(fontname, fontsiz_L), Brushes.Black, dX0, R_G_size_h4 + dY01)

        ' From row 4 to row 11 the item name sits at x1 = 90 and its value at x2 = 290, one row
        ' per wind condition.
        Clip_Grf.DrawString("建設予定地", New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x1, R_G_size_h4 + dY01)
        Clip_Grf.DrawString("基準風速", New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x1, R_G_size_h5 + dY01)
        Clip_Grf.DrawString("建物の型", New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x1, R_G_size_h6 + dY01)
        Clip_Grf.DrawString("建物の高さと軒の高さとの平均H", New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x1, R_G_size_h7 + dY01)
        Clip_Grf.DrawString("建物の短辺長さb", New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x1, R_G_size_h8 + dY01)
        Clip_Grf.DrawString("隅角部のコーナーからの幅a'", New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x1, R_G_size_h9 + dY01)
        Clip_Grf.DrawString("地表面粗度区分", New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x1, R_G_size_h10 + dY01)
        Clip_Grf.DrawString("再現期間", New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x1, R_G_size_h11 + dY01)

        ' The smaller of 2 * Hi and Haba, printed times 0.1. For example, Hi = 12 and Haba = 40
        ' give 24, shown as 2.4 in Format1.
        Dim W_abbr As Single = 2 * WelbeRa.Hi
        If WelbeRa.Haba < W_abbr Then
            W_abbr = WelbeRa.Haba
        End If

        ' All three strings are formatted before the branch below, but they are drawn only when
        ' the wind conditions are computed.
        Dim Stxt_W_abbr As String = Format(W_abbr * 0.1, WelbeRa.Format1)
        Dim Stxt_Hei As String = Format(WelbeRa.Hi, WelbeRa.Format2)
        Dim Stxt_Haba As String = Format(WelbeRa.Haba, WelbeRa.Format2)

        ' Each of these indexes must lie inside its name array, or the lookup throws before
        ' anything more is drawn.
        Clip_Grf.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x1, R_G_size_h1 + dY01)
        Clip_Grf.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x1, R_G_size_h2 + dY01)
        Clip_Grf.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x1, R_G_size_h3 + dY01)
        ' When the wind load is entered directly, every wind-condition cell shows "-".
        If WelbeRa.Wind_load_set_Flag = False Then
            ' The location text appears only when V0_set_Flag is True; otherwise it shows "-". V0
            ' itself is printed either way.
            If WelbeRa.V0_set_Flag = True Then
                ' The location is the prefecture and city text joined by one space.
                Clip_Grf.DrawString(WelbeRa.disp_pref & " " & WelbeRa.disp_city, New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x2, R_G_size_h4 + dY01)
            Else
                Clip_Grf.DrawString("-", New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x2, R_G_size_h4 + dY01)
            End If

            ' CStr prints V0 in its default form, not through Format1 or Format2, so the digits
            ' shown follow the stored value.
            Clip_Grf.DrawString(CStr(WelbeRa.V0) & "  [m/sec]", New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x2, R_G_size_h5 + dY01)

            Clip_Grf.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x2, R_G_size_h6 + dY01)
            Clip_Grf.DrawString(Stxt_Hei & "  [m]", New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x2, R_G_size_h7 + dY01)
            Clip_Grf.DrawString(Stxt_Haba & "  [m]", New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x2, R_G_size_h8 + dY01)
            Clip_Grf.DrawString(Stxt_W_abbr & "  [m]", New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x2, R_G_size_h9 + dY01)
            ' Entry 1 of the roughness names is drawn at 8.5 pt instead of 10 pt. Every other
            ' index uses the body size.
            If WelbeRa.Sodo_No = 1 Then
                Clip_Grf.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(fontname, fontsiz_chn), Brushes.Black, R_G_size_x2, R_G_size_h10 + dY01)
            Else
                Clip_Grf.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x2, R_G_size_h10 + dY01)
            End If
            ' RepPer_Flag picks the named entry Sai_Name(Sai_No); otherwise the value of sai_dir
            ' is printed as it is.
            If WelbeRa.RepPer_Flag = True Then
                ' Sai_No must lie within Sai_Name for this lookup.
                Clip_Grf.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x2, R_G_size_h11 + dY01)
            Else
                ' CStr gives the default text of sai_dir, with no unit appended, unlike the other
                ' rows.
                Clip_Grf.DrawString(CStr(WelbeRa.sai_dir), New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x2, R_G_size_h11 + dY01)
            End If
        ElseIf WelbeRa.Wind_load_set_Flag = True Then
            Clip_Grf.DrawString("-", New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x2, R_G_size_h4 + dY01)
            Clip_Grf.DrawString("-", New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x2, R_G_size_h5 + dY01)
            Clip_Grf.DrawString("-", New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x2, R_G_size_h6 + dY01)
            Clip_Grf.DrawString("-", New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x2, R_G_size_h7 + dY01)
            Clip_Grf.DrawString("-", New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x2, R_G_size_h8 + dY01)
            Clip_Grf.DrawString("-", New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x2, R_G_size_h9 + dY01)
            Clip_Grf.DrawString("-", New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x2, R_G_size_h10 + dY01)
            Clip_Grf.DrawString("-", New Font(fontname, fontsiz_L), Brushes.Black, R_G_size_x2, R_G_size_h11 + dY01)
        End If

        ' Width-2 rules at h1, h4 and h12 bound the three blocks. The thin rules from h5 to h11
        ' start at x1, which leaves the 設計荷重 label cell open from row 4 to row 11.
        Clip_Grf.DrawLine(New Pen(Color.Black, 2), dX0, R_G_size_h1, R_G_size_x3, R_G_size_h1)
        ' The rules at h2 and h3 are 1 px wide but run the full width from 10 to 630, like the
        ' heavy rules.
        Clip_Grf.DrawLine(New Pen(Color.Black), dX0, R_G_size_h2, R_G_size_x3, R_G_size_h2)
        Clip_Grf.DrawLine(New Pen(Color.Black), dX0, R_G_size_h3, R_G_size_x3, R_G_size_h3)
        Clip_Grf.DrawLine(New Pen(Color.Black, 2), dX0, R_G_size_h4, R_G_size_x3, R_G_size_h4)

        Clip_Grf.DrawLine(New Pen(Color.Black), R_G_size_x1, R_G_size_h5, R_G_size_x3, R_G_size_h5)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_G_size_x1, R_G_size_h6, R_G_size_x3, R_G_size_h6)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_G_size_x1, R_G_size_h7, R_G_size_x3, R_G_size_h7)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_G_size_x1, R_G_size_h8, R_G_size_x3, R_G_size_h8)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_G_size_x1, R_G_size_h9, R_G_size_x3, R_G_size_h9)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_G_size_x1, R_G_size_h10, R_G_size_x3, R_G_size_h10)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_G_size_x1, R_G_size_h11, R_G_size_x3, R_G_size_h11)
        ' h12 = 240 closes the block. The size table below measures its top from this row.
        Clip_Grf.DrawLine(New Pen(Color.Black, 2), dX0, R_G_size_h12, R_G_size_x3, R_G_size_h12)
        '-----------------------------------------------------------------------------------------------
        Dim R_P_H0 As Single = R_G_size_h12 + subtitle1_L
        Dim R_P_H1 As Single = R_P_H0 + 1 * subtitle1_hi
        Dim R_P_H2 As Single = R_P_H0 + 2 * subtitle1_hi
        Dim R_P_H3 As Single = R_P_H0 + 3 * subtitle1_hi

        ' R_P_x1 = 10, the same left edge as the conditions block.
        Dim R_P_x1 As Single = dX0 + dY02
        Dim R_P_x2 As Single = R_P_x1 + dL1_2
        Dim R_P_x3 As Single = R_P_x2 + dL1_3
        Dim R_P_x4 As Single
        ' When the wind load is entered directly, the ground-height column collapses to x4 = x3.
        ' Every column to its right moves 60 px left. The header and values for that column are
        ' skipped under the same flag.
        If WelbeRa.Wind_load_set_Flag = False Then
            R_P_x4 = R_P_x3 + dL1_4
        Else
            R_P_x4 = R_P_x3
        End If
        ' With directly entered wind the edges shift 60 px left: x4 = 110, x5 = 160, x6 = 210 and
        ' x7 = 260. With method 0 this gives x14 = 630 and x19 = 830.
        Dim R_P_x5 As Single = R_P_x4 + dL1_5
        Dim R_P_x6 As Single = R_P_x5 + dL1_6
        Dim R_P_x7 As Single = R_P_x6 + dL2_1
        ' Worked edges for method 0 with computed wind: x2 = 60, x3 = 110, x4 = 170, x5 = 220, x6
        ' = 270, x7 = 320, x14 = 690 and x19 = 890.
        Dim R_P_x8 As Single = R_P_x7 + dL_w1
        Dim R_P_x9 As Single = R_P_x8 + dL_h1
        Dim R_P_x10 As Single = R_P_x9 + dL_w2
        Dim R_P_x11 As Single = R_P_x10 + dL_h2
        Dim R_P_x12 As Single = R_P_x11 + dL_w3
        Dim R_P_x13 As Single = R_P_x12 + dL_h3
        Dim R_P_x14 As Single = R_P_x13 + dL_w4
        Dim R_P_x15 As Single = R_P_x14 + dL_h4
        Dim R_P_x16 As Single = R_P_x15 + dL_w5
        Dim R_P_x17 As Single = R_P_x16 + dL_h5
        Dim R_P_x18 As Single = R_P_x17 + dL_w6
        Dim R_P_x19 As Single = R_P_x18 + dL_h6


        ' ＃ and the floor column span all three header rows, centred between R_P_H0 and R_P_H3.
        Clip_Grf.DrawString("＃", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x1 + R_P_x2) / 2, (R_P_H0 + R_P_H3) / 2, stringFormat1)
        ' The flag also picks the floor column's title: 階数 for computed wind and 層 for directly
        ' entered wind. The ground-height title is split into three strings, one centred in each
        ' header row of its 60 px cell.
        If WelbeRa.Wind_load_set_Flag = False Then
            Clip_Grf.DrawString("階数", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x2 + R_P_x3) / 2, (R_P_H0 + R_P_H3) / 2, stringFormat1)
            Clip_Grf.DrawString("地盤面か", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x3 + R_P_x4) / 2, (R_P_H0 + R_P_H1) / 2, stringFormat1)
            Clip_Grf.DrawString("らの高さ", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x3 + R_P_x4) / 2, (R_P_H1 + R_P_H2) / 2, stringFormat1)
            Clip_Grf.DrawString("[m]", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x3 + R_P_x4) / 2, (R_P_H2 + R_P_H3) / 2, stringFormat1)
        Else
            Clip_Grf.DrawString("層", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x2 + R_P_x3) / 2, (R_P_H0 + R_P_H3) / 2, stringFormat1)

        End If

        ' The group title is centred over x4 to x7 on the first header row. With method 0 and
        ' computed wind that is x = (170 + 320) / 2 = 245, y = 270.
        Clip_Grf.DrawString("ガラス寸法", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x4 + R_P_x7) / 2, (R_P_H0 + R_P_H1) / 2, stringFormat1)
        ' Width, height and area are named on the second header row, and their units on the third.
        Clip_Grf.DrawString("幅", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x4 + R_P_x5) / 2, (R_P_H1 + R_P_H2) / 2, stringFormat1)
        Clip_Grf.DrawString("高さ", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x5 + R_P_x6) / 2, (R_P_H1 + R_P_H2) / 2, stringFormat1)
        Clip_Grf.DrawString("面積", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x6 + R_P_x7) / 2, (R_P_H1 + R_P_H2) / 2, stringFormat1)
        Clip_Grf.DrawString("[mm]", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x4 + R_P_x5) / 2, (R_P_H2 + R_P_H3) / 2, stringFormat1)
        Clip_Grf.DrawString("[mm]", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x5 + R_P_x6) / 2, (R_P_H2 + R_P_H3) / 2, stringFormat1)
        ' The spaces in "[m  ]" leave room for the exponent. It is drawn next, dS2 = 4 px right of
        ' and 3 px above the cell centre.
        Clip_Grf.DrawString("[m  ]", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x6 + R_P_x7) / 2, (R_P_H2 + R_P_H3) / 2, stringFormat1)
        Clip_Grf.DrawString("2", New Font(fontname, fontsiz_SS), Brushes.Black, (R_P_x6 + R_P_x7) / 2 + dS2, (R_P_H2 + R_P_H3) / 2 + dK2, stringFormat1)

        ' The build-up title spans x7 to x14. Cells placed from x14 onward fall outside it.
        Clip_Grf.DrawString("ガラス構成", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x14) / 2, (R_P_H0 + R_P_H1) / 2, stringFormat1)
        ' The second header row of the build-up block holds this explanatory line, centred over
        ' the same x7 to x14 span as the title.
        Clip_Grf.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x14) / 2, (R_P_H1 + R_P_H2) / 2, stringFormat1)
        ' 室外側 spans x7 to x10, the "-" column x10 to x11 separates it, and 室内側 spans x11 to x14.
        ' Which span a ply's cell falls in decides the side it appears under.
        Clip_Grf.DrawString("室外側", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x10) / 2, (R_P_H2 + R_P_H3) / 2, stringFormat1)
        ' The "-" marks the x10 to x11 column, which is ruled on both sides from R_P_H2 down.
        Clip_Grf.DrawString("-", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x10 + R_P_x11) / 2, (R_P_H2 + R_P_H3) / 2, stringFormat1)
        Clip_Grf.DrawString("室内側", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x11 + R_P_x14) / 2, (R_P_H2 + R_P_H3) / 2, stringFormat1)
        ' The last column gets a header only for methods 4 and 5. Method 4 writes two lines and an
        ' empty third row; method 5 uses [mm] as the third line.
        If WelbeRa.Siji_No = 4 Then
            Clip_Grf.DrawString("支持", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x18 + R_P_x19) / 2, (R_P_H0 + R_P_H1) / 2, stringFormat1)
            Clip_Grf.DrawString("タイプ", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x18 + R_P_x19) / 2, (R_P_H1 + R_P_H2) / 2, stringFormat1)
            Clip_Grf.DrawString("", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x18 + R_P_x19) / 2, (R_P_H2 + R_P_H3) / 2, stringFormat1)
        ElseIf WelbeRa.Siji_No = 5 Then
            Clip_Grf.DrawString("支持", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x18 + R_P_x19) / 2, (R_P_H0 + R_P_H1) / 2, stringFormat1)
            Clip_Grf.DrawString("長さ", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x18 + R_P_x19) / 2, (R_P_H1 + R_P_H2) / 2, stringFormat1)
            Clip_Grf.DrawString("[mm]", New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x18 + R_P_x19) / 2, (R_P_H2 + R_P_H3) / 2, stringFormat1)
        End If


        ' Horizontal rules start at x2, so the ＃ column is outside the grid. R_P_H1 spans only the
        ' size block and R_P_H2 only the build-up columns.
        Clip_Grf.DrawLine(New Pen(Color.Black), R_P_x2, R_P_H0, R_P_x19, R_P_H0)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_P_x4, R_P_H1, R_P_x7, R_P_H1)
        ' The R_P_H2 rule stops at x18, so it does not cross the last column, whose header uses
        ' all three rows.
        Clip_Grf.DrawLine(New Pen(Color.Black), R_P_x7, R_P_H2, R_P_x18, R_P_H2)
        ' The R_P_H3 rule closes the header from x2 to x19. Each data row then adds its own rule
        ' below.
        Clip_Grf.DrawLine(New Pen(Color.Black), R_P_x2, R_P_H3, R_P_x19, R_P_H3)
        '00000000000000000000000000000000000000000000000000000000000000000000000

        Dim R_P_H As Single

        ' Rows run from 1 to cj, so every per-row array read below uses k between 1 and cj. Row k
        ' of the size table spans R_P_H3 + (k - 1) * 50 to R_P_H3 + k * 50, which is 320 to 370
        ' for k = 1.
        For k = 1 To cj

            ' Row k is centred at R_P_H3 + (k - 0.5) * subtitle2_L; for example, k = 1 gives 320 +
            ' 25 = 345.
            Clip_Grf.DrawString(CStr(k), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x1 + R_P_x2) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L) / 2, stringFormat1)
            ' The floor value is converted with CStr and centred in the floor column.
            Clip_Grf.DrawString(CStr(WelbeRa.dispW_kaisuu(k)), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x2 + R_P_x3) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L) / 2, stringFormat1)

            ' For directly entered wind the ground-height value is skipped. Its column is then
            ' zero wide anyway, since x4 = x3.
            If WelbeRa.Wind_load_set_Flag = False Then
                Clip_Grf.DrawString(CStr(WelbeRa.dispW_Grnd_GlsTop_h(k)), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x3 + R_P_x4) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L) / 2, stringFormat1)
            End If
            ' Index 0 is the width, 1 the height and 2 the area. The three values fill the size
            ' columns from x4 to x7 in that order.
            Clip_Grf.DrawString(WelbeRa.dispW_K_G_size(k, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x4 + R_P_x5) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L) / 2, stringFormat1)
            Clip_Grf.DrawString(WelbeRa.dispW_K_G_size(k, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x5 + R_P_x6) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L) / 2, stringFormat1)
            Clip_Grf.DrawString(WelbeRa.dispW_K_G_size(k, 2), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x6 + R_P_x7) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L) / 2, stringFormat1)

            ' disp_Num_glass(k) is the highest ply index shown in the row. 0 draws ply 0 only, and
            ' 3 draws plies 0 to 3. Gap i lies between ply i and ply i + 1. A value outside 0 to 3
            ' matches none of these blocks and leaves the build-up cells empty.
            If WelbeRa.disp_Num_glass(k) = 0 Then
                ' Each cell holds three text lines centred 2 / 3 * 50 / 2, about 16.7 px, above,
                ' on and below the row centre: two name lines from dispW_G_name2, then the
                ' thickness. In VB / is floating division, so 2 / 3 is 0.667 here, not 0.
                Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 0, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x8) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                ' For k = 1 the three lines of a ply cell sit at y of about 328.3, 345 and 361.7.
                ' These are (690 - 33.3) / 2, 690 / 2 and (690 + 33.3) / 2, with 320 + 370 = 690.
                Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 0, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x8) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x8) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
            End If
            If WelbeRa.disp_Num_glass(k) = 1 Then

                ' With plies 0 and 1, a gap coded "A" or "L" goes into the x10 to x11 separator
                ' column, so ply 1 lands under 室内側. Any other code keeps both plies and the gap
                ' inside the outdoor half, x7 to x10.
                If WelbeRa.dispW_G_G_gap(k, 0) = "A" Or WelbeRa.dispW_G_G_gap(k, 0) = "L" Then
                    ' Ply 0 is drawn at x7 to x8 in every branch. Only the cells after it move
                    ' with the gap codes.
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 0, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x8) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 0, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x8) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x8) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    ' A gap cell uses only the top and bottom line positions: the code from
                    ' dispW_G_G_gap above and dispW_G_G_gapL below, with the middle left empty.
                    Clip_Grf.DrawString(WelbeRa.dispW_G_G_gap(k, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x10 + R_P_x11) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_G_gapL(k, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x10 + R_P_x11) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 1, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x11 + R_P_x12) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 1, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x11 + R_P_x12) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x11 + R_P_x12) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                Else
                    ' In this branch ply 0, gap 0 and ply 1 fill x7 to x8, x8 to x9 and x9 to x10,
                    ' all under 室外側. The x10 to x11 separator stays empty.
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 0, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x8) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 0, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x8) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x8) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_G_gap(k, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x8 + R_P_x9) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_G_gapL(k, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x8 + R_P_x9) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 1, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x9 + R_P_x10) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 1, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x9 + R_P_x10) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x9 + R_P_x10) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                End If
            End If

            ' With three plies there are two gaps. Gap 0 is tested first, and its code decides
            ' where gap 1 and ply 2 can go.
            If WelbeRa.disp_Num_glass(k) = 2 Then

                ' With three plies, only an "A" first gap moves to the separator column. Unlike
                ' the two-ply case, an "L" takes the Else branch.
                If WelbeRa.dispW_G_G_gap(k, 0) = "A" Then
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 0, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x8) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 0, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x8) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x8) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    ' Gap 0 takes the separator column, and ply 1 opens the indoor half at x11 to
                    ' x12.
                    Clip_Grf.DrawString(WelbeRa.dispW_G_G_gap(k, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x10 + R_P_x11) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_G_gapL(k, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x10 + R_P_x11) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 1, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x11 + R_P_x12) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 1, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x11 + R_P_x12) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x11 + R_P_x12) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)

                    ' A second "A" gap puts gap 1 and ply 2 at x14 to x16, right of the x14 end of
                    ' the build-up title. With a support method other than 0, those cells have
                    ' zero width.
                    If WelbeRa.dispW_G_G_gap(k, 1) = "A" Then
                        Clip_Grf.DrawString(WelbeRa.dispW_G_G_gap(k, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x14 + R_P_x15) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_G_gapL(k, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x14 + R_P_x15) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 2, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x15 + R_P_x16) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 2, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x15 + R_P_x16) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 2), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x15 + R_P_x16) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Else
                        ' If gap 1 is not "A", gap 1 and ply 2 stay inside the indoor half at x12
                        ' to x13 and x13 to x14. The row then ends at the title's right edge.
                        Clip_Grf.DrawString(WelbeRa.dispW_G_G_gap(k, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x12 + R_P_x13) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_G_gapL(k, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x12 + R_P_x13) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 2, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x13 + R_P_x14) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 2, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x13 + R_P_x14) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 2), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x13 + R_P_x14) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)

                    End If
                Else
                    ' When the first gap is not "A", plies 0 and 1 stay in the outdoor half. Gap 1
                    ' then takes the separator column whatever its code, so ply 2 sits under 室内側.
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 0, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x8) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 0, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x8) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x8) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_G_gap(k, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x8 + R_P_x9) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_G_gapL(k, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x8 + R_P_x9) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 1, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x9 + R_P_x10) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 1, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x9 + R_P_x10) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x9 + R_P_x10) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    ' Gap 1 takes the separator whatever its code, and ply 2 lands at x11 to x12.
                    Clip_Grf.DrawString(WelbeRa.dispW_G_G_gap(k, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x10 + R_P_x11) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_G_gapL(k, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x10 + R_P_x11) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 2, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x11 + R_P_x12) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 2, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x11 + R_P_x12) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 2), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x11 + R_P_x12) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)

                End If
            End If

            ' With four plies there are three gaps. Gap 0 is tested first, and it decides whether
            ' gap 1 or gap 2 is tested next.
            If WelbeRa.disp_Num_glass(k) = 3 Then

                If WelbeRa.dispW_G_G_gap(k, 0) = "A" Then
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 0, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x8) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 0, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x8) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x8) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_G_gap(k, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x10 + R_P_x11) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_G_gapL(k, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x10 + R_P_x11) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)

                    ' If gap 1 is also "A", gap 1, ply 2, gap 2 and ply 3 occupy x14 to x18, all
                    ' past the end of the build-up title.
                    If WelbeRa.dispW_G_G_gap(k, 1) = "A" Then
                        ' In this branch ply 1 opens the indoor half at x11 to x12, whatever gap 1
                        ' holds.
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 1, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x11 + R_P_x12) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 1, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x11 + R_P_x12) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x11 + R_P_x12) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_G_gap(k, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x14 + R_P_x15) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_G_gapL(k, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x14 + R_P_x15) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 2, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x15 + R_P_x16) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 2, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x15 + R_P_x16) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 2), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x15 + R_P_x16) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_G_gap(k, 2), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x16 + R_P_x17) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_G_gapL(k, 2), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x16 + R_P_x17) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 3, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x17 + R_P_x18) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 3, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x17 + R_P_x18) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 3), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x17 + R_P_x18) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Else
                        ' If gap 1 is not "A", ply 1, gap 1 and ply 2 fill x11 to x14. Gap 2 and
                        ' ply 3 still fall at x14 to x16, past the title, whatever gap 2's code
                        ' is.
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 1, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x11 + R_P_x12) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 1, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x11 + R_P_x12) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x11 + R_P_x12) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_G_gap(k, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x12 + R_P_x13) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_G_gapL(k, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x12 + R_P_x13) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 2, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x13 + R_P_x14) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 2, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x13 + R_P_x14) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 2), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x13 + R_P_x14) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_G_gap(k, 2), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x14 + R_P_x15) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_G_gapL(k, 2), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x14 + R_P_x15) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 3, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x15 + R_P_x16) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 3, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x15 + R_P_x16) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 3), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x15 + R_P_x16) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    End If
                Else
                    ' When the first gap is not "A", plies 0 and 1 fill the outdoor half and gap 1
                    ' takes the separator column. An "A" at gap 2 then pushes gap 2 and ply 3 to
                    ' x14 to x16.
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 0, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x8) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 0, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x8) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x7 + R_P_x8) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_G_gap(k, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x8 + R_P_x9) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_G_gapL(k, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x8 + R_P_x9) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 1, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x9 + R_P_x10) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 1, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x9 + R_P_x10) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x9 + R_P_x10) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    ' Gap 1 takes the separator column, so plies 2 and 3 are both under 室内側.
                    Clip_Grf.DrawString(WelbeRa.dispW_G_G_gap(k, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x10 + R_P_x11) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Clip_Grf.DrawString(WelbeRa.dispW_G_G_gapL(k, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x10 + R_P_x11) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)

                    If WelbeRa.dispW_G_G_gap(k, 2) = "A" Then
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 2, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x11 + R_P_x12) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 2, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x11 + R_P_x12) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 2), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x11 + R_P_x12) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_G_gap(k, 2), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x14 + R_P_x15) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_G_gapL(k, 2), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x14 + R_P_x15) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 3, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x15 + R_P_x16) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 3, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x15 + R_P_x16) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 3), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x15 + R_P_x16) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    Else
                        ' Without an "A" at gap 2, ply 2, gap 2 and ply 3 fill x11 to x14, so the
                        ' whole row fits under the title.
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 2, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x11 + R_P_x12) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 2, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x11 + R_P_x12) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 2), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x11 + R_P_x12) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_G_gap(k, 2), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x12 + R_P_x13) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_G_gapL(k, 2), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x12 + R_P_x13) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 3, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x13 + R_P_x14) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 2 / 3 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_name2(k, 3, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x13 + R_P_x14) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L - 0.0 * subtitle2_L) / 2, stringFormat1)
                        Clip_Grf.DrawString(WelbeRa.dispW_G_NomThick(k, 3), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x13 + R_P_x14) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L + 2 / 3 * subtitle2_L) / 2, stringFormat1)
                    End If
                End If
            End If
            ' Last-column values appear only for methods 4 and 5, matching the headers drawn for
            ' them.
            If WelbeRa.Siji_No = 4 Then
                ' For method 4 the text value is drawn on the row's centre line in the last
                ' column.
                Clip_Grf.DrawString(WelbeRa.dispW_EPG_type(k), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x18 + R_P_x19) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L) / 2, stringFormat1)
            ElseIf WelbeRa.Siji_No = 5 Then
                ' For method 5 the value is converted with CStr and drawn in the same place.
                Clip_Grf.DrawString(CStr(WelbeRa.dispW_K_G_Rib_T(k)), New Font(fontname, fontsiz_L), Brushes.Black, (R_P_x18 + R_P_x19) / 2, (R_P_H3 + (k - 1) * subtitle2_L + R_P_H3 + k * subtitle2_L) / 2, stringFormat1)
            End If

            ' Each row closes with its own rule from x2 to x19, at y = 370 for k = 1. The ＃ column
            ' is left outside, as in the header.
            Clip_Grf.DrawLine(New Pen(Color.Black), R_P_x2, R_P_H3 + k * subtitle2_L, R_P_x19, R_P_H3 + k * subtitle2_L)

            ' R_P_H ends as the bottom of the last row, R_P_H3 + cj * 50. If cj is below 1 the
            ' loop does not run and R_P_H keeps 0.
            R_P_H = R_P_H3 + k * subtitle2_L

        Next k
        ' The vertical rules run from the header top down to R_P_H, so they must follow the row
        ' loop. x5 and x6 start at R_P_H1 because ガラス寸法 spans x4 to x7 on the first header row.
        ' x10 and x11 start at R_P_H2, below the two-row build-up title. x8, x9, x12, x13, x16 and
        ' x17 get no rule, so ply and gap cells on one side are not divided.
        Clip_Grf.DrawLine(New Pen(Color.Black), R_P_x2, R_P_H0, R_P_x2, R_P_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_P_x3, R_P_H0, R_P_x3, R_P_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_P_x4, R_P_H0, R_P_x4, R_P_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_P_x5, R_P_H1, R_P_x5, R_P_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_P_x6, R_P_H1, R_P_x6, R_P_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_P_x7, R_P_H0, R_P_x7, R_P_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_P_x10, R_P_H2, R_P_x10, R_P_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_P_x11, R_P_H2, R_P_x11, R_P_H)
        ' The rules at x14 and x15 run the full height from R_P_H0. With a method other than 0,
        ' both fall on the same x.
        Clip_Grf.DrawLine(New Pen(Color.Black), R_P_x14, R_P_H0, R_P_x14, R_P_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_P_x15, R_P_H0, R_P_x15, R_P_H)
        ' x18 and x19 frame the last column. When dL_h6 is 0, both rules fall on one x.
        Clip_Grf.DrawLine(New Pen(Color.Black), R_P_x18, R_P_H0, R_P_x18, R_P_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_P_x19, R_P_H0, R_P_x19, R_P_H)


        '-----------------------------------------------------------------------------------------------

        If R_P_H < 500.0F Then
            ' A size table ending above 500 is padded to 500. That is also where the 240 px image
            ' drawn from R_P_H0 = 260 ends. cj up to 3 gives 470 or less and is raised; cj = 4
            ' gives 520 and is kept. With cj = 0 the loop never set R_P_H, so it is 0 and is
            ' raised too.
            R_P_H = 500.0F
        End If

        ' With R_P_H = 500, the wind-table header rules fall at 520, 540, 560, 580 and 600.
        Dim R_W_H0 As Single = R_P_H + dY12
        Dim R_W_H1 As Single = R_W_H0 + 1 * dY13
        Dim R_W_H2 As Single = R_W_H0 + 2 * dY13
        Dim R_W_H3 As Single = R_W_H0 + 3 * dY13
        Dim R_W_H4 As Single = R_W_H0 + 4 * dY13


        ' With computed wind the edges run x1 = 10, x2 = 60, x3 = 110, x4 = 160 and x5 = 210. Case
        ' 0 then reaches x10 = 460, case 1 x15 = 710 and case 2 x20 = 960.
        Dim R_W_x1 As Single = dX0 + dY11
        Dim R_W_x2 As Single = R_W_x1 + dL12_1
        Dim R_W_x3 As Single = R_W_x2 + dL12_2
        Dim R_W_x4 As Single = R_W_x3 + dL12_3
        Dim R_W_x5 As Single = R_W_x4 + dL12_4
        Dim R_W_x6 As Single = R_W_x5 + dL13_1
        Dim R_W_x7 As Single = R_W_x6 + dL13_2
        Dim R_W_x8 As Single = R_W_x7 + dL13_3
        Dim R_W_x9 As Single = R_W_x8 + dL13_4
        Dim R_W_x10 As Single = R_W_x9 + dL14_1
        Dim R_W_x11 As Single = R_W_x10 + dL_w11
        Dim R_W_x12 As Single = R_W_x11 + dL_h12
        Dim R_W_x13 As Single = R_W_x12 + dL_w14
        Dim R_W_x14 As Single = R_W_x13 + dL15_1
        Dim R_W_x15 As Single = R_W_x14 + dL15_2
        Dim R_W_x16 As Single = R_W_x15 + dL16_1
        Dim R_W_x17 As Single = R_W_x16 + dL16_2
        Dim R_W_x18 As Single = R_W_x17 + dL16_3
        Dim R_W_x19 As Single = R_W_x18 + dL16_4
        Dim R_W_x20 As Single = R_W_x19 + dL16_5

        ' When the wind load is entered directly, only load case 0 is shown, so x11 to x20 are all
        ' set to x10. The later rules and vertical lines still use these x values, so they land on
        ' x10 or have zero length.
        If WelbeRa.Wind_load_set_Flag = True Then
            ' With these collapsed, the table ends at x10 = 460.
            R_W_x11 = R_W_x10
            R_W_x12 = R_W_x10
            R_W_x13 = R_W_x10
            R_W_x14 = R_W_x10
            R_W_x15 = R_W_x10
            R_W_x16 = R_W_x10
            R_W_x17 = R_W_x10
            R_W_x18 = R_W_x10
            R_W_x19 = R_W_x10
            R_W_x20 = R_W_x10

        End If


        ' ＃ and the floor title are centred over the first three header rows, from R_W_H0 to
        ' R_W_H3. The fourth row under them stays blank.
        Clip_Grf.DrawString("＃", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x1 + R_W_x2) / 2, (R_W_H0 + R_W_H3) / 2, stringFormat1)
        ' The floor title follows the same flag rule as in the size table.
        If WelbeRa.Wind_load_set_Flag = False Then
            Clip_Grf.DrawString("階数", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x2 + R_W_x3) / 2, (R_W_H0 + R_W_H3) / 2, stringFormat1)
        Else
            Clip_Grf.DrawString("層", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x2 + R_W_x3) / 2, (R_W_H0 + R_W_H3) / 2, stringFormat1)
        End If


        ' Only width and height appear here; the area column of the size table is not repeated.
        Clip_Grf.DrawString("ガラス寸法", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x3 + R_W_x5) / 2, (R_W_H0 + R_W_H1) / 2, stringFormat1)
        Clip_Grf.DrawString("幅", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x3 + R_W_x4) / 2, (R_W_H1 + R_W_H2) / 2, stringFormat1)
        Clip_Grf.DrawString("高さ", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x4 + R_W_x5) / 2, (R_W_H1 + R_W_H2) / 2, stringFormat1)
        ' Units go on the fourth header row, and the third row stays empty in the size columns.
        Clip_Grf.DrawString("[mm]", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x3 + R_W_x4) / 2, (R_W_H3 + R_W_H4) / 2, stringFormat1)
        Clip_Grf.DrawString("[mm]", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x4 + R_W_x5) / 2, (R_W_H3 + R_W_H4) / 2, stringFormat1)

        If WelbeRa.Wind_load_set_Flag = False Then
            ' Under each case title, 最大応力 spans its two stress columns on the second row, and 室外側
            ' and 室内側 split them on the third.
            Clip_Grf.DrawString("正圧", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x5 + R_W_x10) / 2, (R_W_H0 + R_W_H1) / 2, stringFormat1)
            Clip_Grf.DrawString("設計荷重", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x5 + R_W_x6) / 2, (R_W_H1 + R_W_H2) / 2, stringFormat1)
            Clip_Grf.DrawString("最大応力", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x6 + R_W_x8) / 2, (R_W_H1 + R_W_H2) / 2, stringFormat1)
            Clip_Grf.DrawString("たわみ", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x8 + R_W_x9) / 2, (R_W_H1 + R_W_H2) / 2, stringFormat1)
            Clip_Grf.DrawString("判定", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x9 + R_W_x10) / 2, (R_W_H1 + R_W_H2) / 2, stringFormat1)

            Clip_Grf.DrawString("室外側", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x6 + R_W_x7) / 2, (R_W_H2 + R_W_H3) / 2, stringFormat1)
            Clip_Grf.DrawString("室内側", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x7 + R_W_x8) / 2, (R_W_H2 + R_W_H3) / 2, stringFormat1)

            Clip_Grf.DrawString("[N/m  ]", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x5 + R_W_x6) / 2, (R_W_H3 + R_W_H4) / 2, stringFormat1)
            ' "[N/m  ]" is wider than "[m  ]", so the exponent is shifted 3 * dS2 = 12 px instead
            ' of 4 px to land in its spaces.
            Clip_Grf.DrawString("2", New Font(fontname, fontsiz_SS), Brushes.Black, (R_W_x5 + R_W_x6) / 2 + 3 * dS2, (R_W_H3 + R_W_H4) / 2 + dK2, stringFormat1)
            ' Stresses are labelled in MPa and deflection in mm, on the fourth header row.
            Clip_Grf.DrawString("[MPa]", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x6 + R_W_x7) / 2, (R_W_H3 + R_W_H4) / 2, stringFormat1)
            Clip_Grf.DrawString("[MPa]", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x7 + R_W_x8) / 2, (R_W_H3 + R_W_H4) / 2, stringFormat1)
            Clip_Grf.DrawString("[mm]", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x8 + R_W_x9) / 2, (R_W_H3 + R_W_H4) / 2, stringFormat1)

            ' Case 1 spans x10 to x15 and case 2 spans x15 to x20. Each is laid out like case 0,
            ' shifted 250 px.
            Clip_Grf.DrawString("負圧（一般部）", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x10 + R_W_x15) / 2, (R_W_H0 + R_W_H1) / 2, stringFormat1)
            Clip_Grf.DrawString("設計荷重", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x10 + R_W_x11) / 2, (R_W_H1 + R_W_H2) / 2, stringFormat1)
            Clip_Grf.DrawString("最大応力", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x11 + R_W_x13) / 2, (R_W_H1 + R_W_H2) / 2, stringFormat1)
            Clip_Grf.DrawString("たわみ", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x13 + R_W_x14) / 2, (R_W_H1 + R_W_H2) / 2, stringFormat1)
            Clip_Grf.DrawString("判定", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x14 + R_W_x15) / 2, (R_W_H1 + R_W_H2) / 2, stringFormat1)
            Clip_Grf.DrawString("室外側", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x11 + R_W_x12) / 2, (R_W_H2 + R_W_H3) / 2, stringFormat1)
            Clip_Grf.DrawString("室内側", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x12 + R_W_x13) / 2, (R_W_H2 + R_W_H3) / 2, stringFormat1)

            Clip_Grf.DrawString("[N/m  ]", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x10 + R_W_x11) / 2, (R_W_H3 + R_W_H4) / 2, stringFormat1)
            Clip_Grf.DrawString("2", New Font(fontname, fontsiz_SS), Brushes.Black, (R_W_x10 + R_W_x11) / 2 + 3 * dS2, (R_W_H3 + R_W_H4) / 2 + dK2, stringFormat1)
            Clip_Grf.DrawString("[MPa]", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x11 + R_W_x12) / 2, (R_W_H3 + R_W_H4) / 2, stringFormat1)
            Clip_Grf.DrawString("[MPa]", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x12 + R_W_x13) / 2, (R_W_H3 + R_W_H4) / 2, stringFormat1)
            Clip_Grf.DrawString("[mm]", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x13 + R_W_x14) / 2, (R_W_H3 + R_W_H4) / 2, stringFormat1)

            Clip_Grf.DrawString("負圧（隅角部）", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x15 + R_W_x20) / 2, (R_W_H0 + R_W_H1) / 2, stringFormat1)
            Clip_Grf.DrawString("設計荷重", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x15 + R_W_x16) / 2, (R_W_H1 + R_W_H2) / 2, stringFormat1)
            Clip_Grf.DrawString("最大応力", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x16 + R_W_x18) / 2, (R_W_H1 + R_W_H2) / 2, stringFormat1)
            Clip_Grf.DrawString("たわみ", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x18 + R_W_x19) / 2, (R_W_H1 + R_W_H2) / 2, stringFormat1)
            Clip_Grf.DrawString("判定", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x19 + R_W_x20) / 2, (R_W_H1 + R_W_H2) / 2, stringFormat1)
            Clip_Grf.DrawString("室外側", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x16 + R_W_x17) / 2, (R_W_H2 + R_W_H3) / 2, stringFormat1)
            Clip_Grf.DrawString("室内側", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x17 + R_W_x18) / 2, (R_W_H2 + R_W_H3) / 2, stringFormat1)

            Clip_Grf.DrawString("[N/m  ]", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x15 + R_W_x16) / 2, (R_W_H3 + R_W_H4) / 2, stringFormat1)
            Clip_Grf.DrawString("2", New Font(fontname, fontsiz_SS), Brushes.Black, (R_W_x15 + R_W_x16) / 2 + 3 * dS2, (R_W_H3 + R_W_H4) / 2 + dK2, stringFormat1)
            Clip_Grf.DrawString("[MPa]", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x16 + R_W_x17) / 2, (R_W_H3 + R_W_H4) / 2, stringFormat1)
            Clip_Grf.DrawString("[MPa]", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x17 + R_W_x18) / 2, (R_W_H3 + R_W_H4) / 2, stringFormat1)
            Clip_Grf.DrawString("[mm]", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x18 + R_W_x19) / 2, (R_W_H3 + R_W_H4) / 2, stringFormat1)
        Else
            ' An empty string draws nothing, so the case title cell stays blank.
            Clip_Grf.DrawString("", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x5 + R_W_x10) / 2, (R_W_H0 + R_W_H1) / 2, stringFormat1)

            ' With directly entered wind only the case 0 columns get headings. The same
            ' sub-headings and units are drawn with no case name above them.
            Clip_Grf.DrawString("設計荷重", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x5 + R_W_x6) / 2, (R_W_H1 + R_W_H2) / 2, stringFormat1)
            Clip_Grf.DrawString("最大応力", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x6 + R_W_x8) / 2, (R_W_H1 + R_W_H2) / 2, stringFormat1)
            Clip_Grf.DrawString("たわみ", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x8 + R_W_x9) / 2, (R_W_H1 + R_W_H2) / 2, stringFormat1)
            Clip_Grf.DrawString("判定", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x9 + R_W_x10) / 2, (R_W_H1 + R_W_H2) / 2, stringFormat1)

            Clip_Grf.DrawString("室外側", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x6 + R_W_x7) / 2, (R_W_H2 + R_W_H3) / 2, stringFormat1)
            Clip_Grf.DrawString("室内側", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x7 + R_W_x8) / 2, (R_W_H2 + R_W_H3) / 2, stringFormat1)

            Clip_Grf.DrawString("[N/m  ]", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x5 + R_W_x6) / 2, (R_W_H3 + R_W_H4) / 2, stringFormat1)
            Clip_Grf.DrawString("2", New Font(fontname, fontsiz_SS), Brushes.Black, (R_W_x5 + R_W_x6) / 2 + 3 * dS2, (R_W_H3 + R_W_H4) / 2 + dK2, stringFormat1)
            Clip_Grf.DrawString("[MPa]", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x6 + R_W_x7) / 2, (R_W_H3 + R_W_H4) / 2, stringFormat1)
            Clip_Grf.DrawString("[MPa]", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x7 + R_W_x8) / 2, (R_W_H3 + R_W_H4) / 2, stringFormat1)
            Clip_Grf.DrawString("[mm]", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x8 + R_W_x9) / 2, (R_W_H3 + R_W_H4) / 2, stringFormat1)
        End If

        ' The top rule starts at x2, leaving the ＃ column outside the grid, as in the size table.
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x2, R_W_H0, R_W_x20, R_W_H0)

        ' The R_W_H1 rule starts at x3, so the floor column stays one cell over all four header
        ' rows.
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x3, R_W_H1, R_W_x20, R_W_H1)
        ' R_W_H2 rules appear only under the two stress columns of each case, below the 最大応力
        ' title.
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x6, R_W_H2, R_W_x8, R_W_H2)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x11, R_W_H2, R_W_x13, R_W_H2)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x16, R_W_H2, R_W_x18, R_W_H2)

        ' The R_W_H4 rule closes the header. Data rows begin below it, at 600 when R_P_H was
        ' raised to 500.
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x2, R_W_H4, R_W_x20, R_W_H4)

        Dim R_W_H As Single

        ' Rows here are dY14 = 40 px high, and row k spans R_W_H4 + (k - 1) * 40 to R_W_H4 + k *
        ' 40.
        For k = 1 To cj

            ' Row k here matches row k of the size table above; both loops run over the same cj.
            Clip_Grf.DrawString(CStr(k), New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x1 + R_W_x2) / 2, (R_W_H4 + (k - 1) * dY14 + R_W_H4 + k * dY14) / 2, stringFormat1)
            ' The floor and size values are the same ones shown in the size table, drawn again
            ' here for the same k.
            Clip_Grf.DrawString(CStr(WelbeRa.dispW_kaisuu(k)), New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x2 + R_W_x3) / 2, (R_W_H4 + (k - 1) * dY14 + R_W_H4 + k * dY14) / 2, stringFormat1)
            Clip_Grf.DrawString(WelbeRa.dispW_K_G_size(k, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x3 + R_W_x4) / 2, (R_W_H4 + (k - 1) * dY14 + R_W_H4 + k * dY14) / 2, stringFormat1)
            Clip_Grf.DrawString(WelbeRa.dispW_K_G_size(k, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x4 + R_W_x5) / 2, (R_W_H4 + (k - 1) * dY14 + R_W_H4 + k * dY14) / 2, stringFormat1)

            ' Row labels, design load and judgement sit on the row centre, which is 620 for k = 1
            ' when R_W_H4 = 600. Stress and deflection cells use two lines instead.
            Clip_Grf.DrawString(CStr(WelbeRa.dispW_Sekkei_Fuuatsu(k, 0)), New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x5 + R_W_x6) / 2, (R_W_H4 + (k - 1) * dY14 + R_W_H4 + k * dY14) / 2, stringFormat1)

            ' The second index selects the load case (0 正圧, 1 負圧（一般部）, 2 負圧（隅角部）, as in the
            ' headers). The third index selects the side (0 室外側, 1 室内側). The plain value sits 10
            ' px above the row centre and the _KY_ value, in brackets, 10 px below: (± dY14 / 2) /
            ' 2 = ±10 with dY14 = 40.
            Clip_Grf.DrawString(CStr(WelbeRa.dispW_Strs_EPG_PFG(k, 0, 0, 0)), New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x6 + R_W_x7) / 2, (R_W_H4 + (k - 1) * dY14 + R_W_H4 + k * dY14 - dY14 / 2) / 2, stringFormat1)
            ' For k = 1 with R_W_H4 = 600, the plain value is centred at 610 and the bracketed one
            ' at 630.
            Clip_Grf.DrawString("(" & CStr(WelbeRa.dispW_Strs_KY_EPG_PFG(k, 0, 0, 0)) & ")", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x6 + R_W_x7) / 2, (R_W_H4 + (k - 1) * dY14 + dY14 / 2 + R_W_H4 + k * dY14) / 2, stringFormat1)
            ' An indoor-side stress of exactly 0.0 is shown as "-", and its bracketed value is
            ' left out. Any other value, negative included, is printed with its bracket. The
            ' outdoor side is always printed.
            If WelbeRa.dispW_Strs_EPG_PFG(k, 0, 1, 0) = 0.0F Then
                Clip_Grf.DrawString("-", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x7 + R_W_x8) / 2, (R_W_H4 + (k - 1) * dY14 + R_W_H4 + k * dY14 - dY14 / 2) / 2, stringFormat1)
                Clip_Grf.DrawString("", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x7 + R_W_x8) / 2, (R_W_H4 + (k - 1) * dY14 + dY14 / 2 + R_W_H4 + k * dY14) / 2, stringFormat1)
            Else
                Clip_Grf.DrawString(CStr(WelbeRa.dispW_Strs_EPG_PFG(k, 0, 1, 0)), New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x7 + R_W_x8) / 2, (R_W_H4 + (k - 1) * dY14 + R_W_H4 + k * dY14 - dY14 / 2) / 2, stringFormat1)
                Clip_Grf.DrawString("(" & CStr(WelbeRa.dispW_Strs_KY_EPG_PFG(k, 0, 1, 0)) & ")", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x7 + R_W_x8) / 2, (R_W_H4 + (k - 1) * dY14 + dY14 / 2 + R_W_H4 + k * dY14) / 2, stringFormat1)
            End If

            ' Deflection has no zero test: both its plain and bracketed values are printed for
            ' every row.
            Clip_Grf.DrawString(CStr(WelbeRa.dispW_Disp_EPG_PFG(k, 0)), New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x8 + R_W_x9) / 2, (R_W_H4 + (k - 1) * dY14 + R_W_H4 + k * dY14 - dY14 / 2) / 2, stringFormat1)
            Clip_Grf.DrawString("(" & CStr(WelbeRa.dispW_Disp_KY_EPG_PFG(k, 0)) & ")", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x8 + R_W_x9) / 2, (R_W_H4 + (k - 1) * dY14 + dY14 / 2 + R_W_H4 + k * dY14) / 2, stringFormat1)

            ' The judgement text is drawn as given, on the row's centre line.
            Clip_Grf.DrawString(WelbeRa.dispW_AvailJudgeEPG_PFG(k, 0), New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x9 + R_W_x10) / 2, (R_W_H4 + (k - 1) * dY14 + R_W_H4 + k * dY14) / 2, stringFormat1)

            ' Cases 1 and 2 are drawn only when the wind conditions were computed, which matches
            ' the columns collapsed above for the other case.
            If WelbeRa.Wind_load_set_Flag = False Then
                ' Cases 1 and 2 use the same index pattern as case 0, with the second index set to
                ' 1 or 2.
                Clip_Grf.DrawString(CStr(WelbeRa.dispW_Sekkei_Fuuatsu(k, 1)), New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x10 + R_W_x11) / 2, (R_W_H4 + (k - 1) * dY14 + R_W_H4 + k * dY14) / 2, stringFormat1)

                Clip_Grf.DrawString(CStr(WelbeRa.dispW_Strs_EPG_PFG(k, 1, 0, 0)), New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x11 + R_W_x12) / 2, (R_W_H4 + (k - 1) * dY14 + R_W_H4 + k * dY14 - dY14 / 2) / 2, stringFormat1)
                Clip_Grf.DrawString("(" & CStr(WelbeRa.dispW_Strs_KY_EPG_PFG(k, 1, 0, 0)) & ")", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x11 + R_W_x12) / 2, (R_W_H4 + (k - 1) * dY14 + dY14 / 2 + R_W_H4 + k * dY14) / 2, stringFormat1)
                ' The zero test on the indoor stress works the same way for case 1 as for case 0.
                If WelbeRa.dispW_Strs_EPG_PFG(k, 1, 1, 0) = 0.0F Then
                    Clip_Grf.DrawString("-", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x12 + R_W_x13) / 2, (R_W_H4 + (k - 1) * dY14 + R_W_H4 + k * dY14 - dY14 / 2) / 2, stringFormat1)
                    Clip_Grf.DrawString("", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x12 + R_W_x13) / 2, (R_W_H4 + (k - 1) * dY14 + dY14 / 2 + R_W_H4 + k * dY14) / 2, stringFormat1)
                Else
                    Clip_Grf.DrawString(CStr(WelbeRa.dispW_Strs_EPG_PFG(k, 1, 1, 0)), New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x12 + R_W_x13) / 2, (R_W_H4 + (k - 1) * dY14 + R_W_H4 + k * dY14 - dY14 / 2) / 2, stringFormat1)
                    Clip_Grf.DrawString("(" & CStr(WelbeRa.dispW_Strs_KY_EPG_PFG(k, 1, 1, 0)) & ")", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x12 + R_W_x13) / 2, (R_W_H4 + (k - 1) * dY14 + dY14 / 2 + R_W_H4 + k * dY14) / 2, stringFormat1)
                End If

                Clip_Grf.DrawString(CStr(WelbeRa.dispW_Disp_EPG_PFG(k, 1)), New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x13 + R_W_x14) / 2, (R_W_H4 + (k - 1) * dY14 + R_W_H4 + k * dY14 - dY14 / 2) / 2, stringFormat1)
                Clip_Grf.DrawString("(" & CStr(WelbeRa.dispW_Disp_KY_EPG_PFG(k, 1)) & ")", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x13 + R_W_x14) / 2, (R_W_H4 + (k - 1) * dY14 + dY14 / 2 + R_W_H4 + k * dY14) / 2, stringFormat1)
                Clip_Grf.DrawString(WelbeRa.dispW_AvailJudgeEPG_PFG(k, 1), New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x14 + R_W_x15) / 2, (R_W_H4 + (k - 1) * dY14 + R_W_H4 + k * dY14) / 2, stringFormat1)

                Clip_Grf.DrawString(CStr(WelbeRa.dispW_Sekkei_Fuuatsu(k, 2)), New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x15 + R_W_x16) / 2, (R_W_H4 + (k - 1) * dY14 + R_W_H4 + k * dY14) / 2, stringFormat1)

                Clip_Grf.DrawString(CStr(WelbeRa.dispW_Strs_EPG_PFG(k, 2, 0, 0)), New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x16 + R_W_x17) / 2, (R_W_H4 + (k - 1) * dY14 + R_W_H4 + k * dY14 - dY14 / 2) / 2, stringFormat1)
                Clip_Grf.DrawString("(" & CStr(WelbeRa.dispW_Strs_KY_EPG_PFG(k, 2, 0, 0)) & ")", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x16 + R_W_x17) / 2, (R_W_H4 + (k - 1) * dY14 + dY14 / 2 + R_W_H4 + k * dY14) / 2, stringFormat1)
                If WelbeRa.dispW_Strs_EPG_PFG(k, 2, 1, 0) = 0.0F Then
                    Clip_Grf.DrawString("-", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x17 + R_W_x18) / 2, (R_W_H4 + (k - 1) * dY14 + R_W_H4 + k * dY14 - dY14 / 2) / 2, stringFormat1)
                    Clip_Grf.DrawString("", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x17 + R_W_x18) / 2, (R_W_H4 + (k - 1) * dY14 + dY14 / 2 + R_W_H4 + k * dY14) / 2, stringFormat1)
                Else
                    Clip_Grf.DrawString(CStr(WelbeRa.dispW_Strs_EPG_PFG(k, 2, 1, 0)), New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x17 + R_W_x18) / 2, (R_W_H4 + (k - 1) * dY14 + R_W_H4 + k * dY14 - dY14 / 2) / 2, stringFormat1)
                    Clip_Grf.DrawString("(" & CStr(WelbeRa.dispW_Strs_KY_EPG_PFG(k, 2, 1, 0)) & ")", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x17 + R_W_x18) / 2, (R_W_H4 + (k - 1) * dY14 + dY14 / 2 + R_W_H4 + k * dY14) / 2, stringFormat1)
                End If

                Clip_Grf.DrawString(CStr(WelbeRa.dispW_Disp_EPG_PFG(k, 2)), New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x18 + R_W_x19) / 2, (R_W_H4 + (k - 1) * dY14 + R_W_H4 + k * dY14 - dY14 / 2) / 2, stringFormat1)
                Clip_Grf.DrawString("(" & CStr(WelbeRa.dispW_Disp_KY_EPG_PFG(k, 2)) & ")", New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x18 + R_W_x19) / 2, (R_W_H4 + (k - 1) * dY14 + dY14 / 2 + R_W_H4 + k * dY14) / 2, stringFormat1)

                Clip_Grf.DrawString(WelbeRa.dispW_AvailJudgeEPG_PFG(k, 2), New Font(fontname, fontsiz_L), Brushes.Black, (R_W_x19 + R_W_x20) / 2, (R_W_H4 + (k - 1) * dY14 + R_W_H4 + k * dY14) / 2, stringFormat1)
            End If

            ' Each row closes with a rule from x2 to x20, at 640 for k = 1. With directly entered
            ' wind, x20 is x10, so the rule ends at 460.
            Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x2, R_W_H4 + k * dY14, R_W_x20, R_W_H4 + k * dY14)

            ' R_W_H = R_W_H4 + cj * 40. If cj is below 1 it stays 0.
            R_W_H = R_W_H4 + k * dY14
        Next k

        ' x4 starts at R_W_H1, under the ガラス寸法 title. x7, x12 and x17 start at R_W_H2 and split
        ' only 室外側 from 室内側.
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x2, R_W_H0, R_W_x2, R_W_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x3, R_W_H0, R_W_x3, R_W_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x4, R_W_H1, R_W_x4, R_W_H)
        ' x5, x10, x15 and x20 run from R_W_H0, so they separate the load cases through their
        ' title row. With directly entered wind, x11 to x20 all equal x10, so those rules fall on
        ' one line.
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x5, R_W_H0, R_W_x5, R_W_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x6, R_W_H1, R_W_x6, R_W_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x7, R_W_H2, R_W_x7, R_W_H)
        ' x6, x8 and x9, and their matches in cases 1 and 2, start at R_W_H1, below the case
        ' title.
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x8, R_W_H1, R_W_x8, R_W_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x9, R_W_H1, R_W_x9, R_W_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x10, R_W_H0, R_W_x10, R_W_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x11, R_W_H1, R_W_x11, R_W_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x12, R_W_H2, R_W_x12, R_W_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x13, R_W_H1, R_W_x13, R_W_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x14, R_W_H1, R_W_x14, R_W_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x15, R_W_H0, R_W_x15, R_W_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x16, R_W_H1, R_W_x16, R_W_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x17, R_W_H2, R_W_x17, R_W_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x18, R_W_H1, R_W_x18, R_W_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x19, R_W_H1, R_W_x19, R_W_H)
        Clip_Grf.DrawLine(New Pen(Color.Black), R_W_x20, R_W_H0, R_W_x20, R_W_H)

        '00000000000000000000000000000000000000000000000000000000000000000000000
        Dim R_S As Single = R_P_x19

        ' Only support method 0 gets this image. It sits at R_P_x14 + 20 in the 149 by 148 box
        ' from y = 20, beside the conditions block, which ends at x = 630.
        If WelbeRa.Siji_No = 0 Then
            Clip_Grf.DrawImage(Result_image.TLGPictureBox.Image, R_P_x14 + rid_x1, R_G_size_h1, wid1_D, hei1_D)
        End If

        ' R_S is R_P_x19, so the two right-hand images follow the size table's right edge as the
        ' method and flag move it. For method 0 with computed wind, this image is drawn from x =
        ' 910, at y = 20 to 168.
        Clip_Grf.DrawImage(Result_image.WallPictureBox.Image, R_S + rid_x1, R_G_size_h1, wid2_D, hei2_D)
        ' This image spans y = 260 to 500, beside the size table.
        Clip_Grf.DrawImage(Result_image.GlassAbbrWPictureBox.Image, R_S + rid_x1, R_P_H0, wid3_D, hei3_D)

        ' The notes start dy_E = 20 px below the wind table, and each line is dy_NB = 20 px.
        Dim adj_y_NB As Single = dy_E + R_W_H
        ' adj_x_NB = 10, the same left edge as the tables.
        Dim adj_x_NB As Single = dX0 + dX_E
        ' This counts the note lines drawn so far. It places each line and also sets the final
        ' image height.
        Dim ncの最大行数 As Integer = 0

        '-----------------------------------------------
        Clip_Grf.DrawString("計算方法", New Font(fontname, fontsiz_M), Brushes.Black, adj_x_NB, adj_y_NB + ncの最大行数 * dy_NB)
        ' The heading and its first note share one y, because the counter is raised only after
        ' both are drawn.
        Clip_Grf.DrawString(WelbeRa.Notes(2), New Font(fontname, fontsiz_M), Brushes.Black, adj_x_NB + dX1, adj_y_NB + ncの最大行数 * dy_NB)
        ncの最大行数 += 1
        Clip_Grf.DrawString(WelbeRa.Notes(5), New Font(fontname, fontsiz_M), Brushes.Black, adj_x_NB + dX1, adj_y_NB + ncの最大行数 * dy_NB)
        ' Each later note line moves down dy_NB = 20 px from the one before.
        ncの最大行数 += 1
        ' Notes(11) is drawn only for method 5, which adds one line and 20 px of height.
        If WelbeRa.Siji_No = 5 Then
            Clip_Grf.DrawString(WelbeRa.Notes(11), New Font(fontname, fontsiz_M), Brushes.Black, adj_x_NB + dX1, adj_y_NB + ncの最大行数 * dy_NB)
            ncの最大行数 += 1

        End If

        ' This heading starts on the next free line, which is one line lower for method 5.
        Clip_Grf.DrawString("表の見方", New Font(fontname, fontsiz_M), Brushes.Black, adj_x_NB, adj_y_NB + ncの最大行数 * dy_NB)
        Clip_Grf.DrawString(WelbeRa.Notes(12), New Font(fontname, fontsiz_M), Brushes.Black, adj_x_NB + dX1, adj_y_NB + ncの最大行数 * dy_NB)
        ncの最大行数 += 1
        Clip_Grf.DrawString(WelbeRa.Notes(15), New Font(fontname, fontsiz_M), Brushes.Black, adj_x_NB + dX1, adj_y_NB + ncの最大行数 * dy_NB)
        ncの最大行数 += 1

        ' The last heading follows the same pattern: heading and first note on one line, then one
        ' more note line.
        Clip_Grf.DrawString("ご注意", New Font(fontname, fontsiz_M), Brushes.Black, adj_x_NB, adj_y_NB + ncの最大行数 * dy_NB)
        Clip_Grf.DrawString(WelbeRa.Notes(18), New Font(fontname, fontsiz_M), Brushes.Black, adj_x_NB + dX1, adj_y_NB + ncの最大行数 * dy_NB)
        ncの最大行数 += 1
        Clip_Grf.DrawString(WelbeRa.Notes(19), New Font(fontname, fontsiz_M), Brushes.Black, adj_x_NB + dX1, adj_y_NB + ncの最大行数 * dy_NB)
        ncの最大行数 += 1

        ' The final height is the notes start plus 20 px per note line. With cj = 3: R_P_H is
        ' raised to 500, R_W_H0 = 520, R_W_H4 = 600, R_W_H = 720, and the notes start at 740. Six
        ' lines give 860, or 880 with method 5.
        PicBox_bottom = CInt(adj_y_NB + ncの最大行数 * dy_NB)
        ' Only the picture box takes the new height; Clip_Bmp keeps the size it was created with
        ' at the top.
        ClipPictureBox.Size = New Size(PicBox_W, PicBox_bottom)

        ' The Graphics is released before the bitmap is handed over. The picture box keeps using
        ' the bitmap, so the bitmap is not disposed here.
        Clip_Grf.Dispose()
        ClipPictureBox.Image = Clip_Bmp

    End Sub

End Class
