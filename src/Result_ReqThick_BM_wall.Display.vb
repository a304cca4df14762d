Partial Public Class Result_ReqThick_BM_wall
    Inherits Form

    ''' <summary>
    ''' Redraws the whole result sheet into a new bitmap and sets it as ReqThickPictureBox's image.
    ''' The sheet holds the project and wind block, the makeup table, the thickness and load table,
    ''' two images and the notes. Each block's position depends on the one above: the first table's
    ''' bottom places the thickness table, and that table's bottom places the notes and the final
    ''' height. Data comes from WelbeRa and from this form's ct, dispCalThickFlag and stringFormat1,
    ''' with rows numbered 1 to ct.
    ''' </summary>
    Private Sub Result_display()
        '-----------------------------------------------------------------
        'Picture_Boxに書く
        '-----------------------------------------------------------------
        Dim dest As Bitmap
        ' Every element of the sheet is drawn through this single Graphics on dest, from the grey
        ' fill to the notes. It has to stay open until the images and the last note are drawn, so
        ' it is disposed only after the final sheet size is known at the end of the method.
        Dim g As Graphics
        ' r1 is built only for the single FillRegion call below. No text or rule is clipped to it,
        ' so anything drawn outside it still lands on the bitmap.
        Dim r1 As Region
        Dim rect1 As Rectangle

        'Picture_Box１(PictureBox1)の作成
        dest = New Bitmap(ReqThickPictureBox.Width, ReqThickPictureBox.Height)
        ' dest takes the picture box's current size, not the size this method computes further
        ' down. The size test at the end compares the two. When the finished sheet is taller or
        ' wider than this bitmap, the method starts over with a bitmap of the new size.
        g = Graphics.FromImage(dest)

        'Picture_Box１を作成する範囲（Region１）
        rect1 = New Rectangle(0, 0, PicBox_W, PicBox_bottom)
        ' rect1 reads PicBox_W and PicBox_bottom before this call assigns them further down, so
        ' the grey area follows the layout of the previous call. On the redraw started at the end,
        ' both fields already hold the values just computed, and the fill then covers the whole
        ' sheet. Pixels of dest outside this rectangle are not filled here.
        r1 = New Region(rect1)

        ' The used area is filled light grey before anything is drawn.
        Dim sb As SolidBrush = New SolidBrush(Color.FromArgb(255, 242, 242, 242))
        ' The fill has to come before any text or rule, because everything after it is painted on
        ' top of the grey. Moving it later would cover what was already drawn.
        g.FillRegion(sb, r1)
        '文字配置の中心
        stringFormat1.Alignment = StringAlignment.Center
        ' stringFormat1 is a field of the form, not a local, so these settings stay on it after
        ' this method returns. Every DrawString that passes stringFormat1 centres its text on the
        ' given point in both directions. Calls without it, such as the project-block labels and
        ' the notes, put the text's top-left corner at the point instead.
        stringFormat1.LineAlignment = StringAlignment.Center
        '----------------------------
        '基本文字設定
        '----------------------------
        Dim Gojiooki As Single = 10
        ' Gojiooki (10) is the size used for nearly all text. FontSize1 (8.5) appears only for the
        ' roughness-class-1 name. FontSize2 (8) is used for every ×× mark and for the notes block
        ' at the bottom.
        Dim FontSize1 As Single = 8.5
        Dim FontSize2 As Single = 8

        Dim FontName As String = "MS UI Gothic"
        Dim FontSizeS As Single = 7

        ' FontSizeS (7) is the size of the small '2' in the m² units. FontSizeSubScript is not a
        ' font size: it is the 4 px x offset of that '2', tripled to 12 px in the N/m² headers.
        ' LocalSubScriptY lifts the '2' by 3 px.
        Dim FontSizeSubScript As Single = 4
        Dim LocalSubScriptY As Single = -3

        Dim W_Font_HH As Single = 20

        ' This is the width the picture box is resized to at the end of this method.
        PicBox_W = 1110
        '----------------------------
        'この文書の基本部分の設定(座標)
        '----------------------------
        Dim LeftMargin As Single = 10, Kiso_Top As Single = 0

        ' Despite their names, these three values are used below as x offsets for the label
        ' columns. The labels sit at 10 and 90, the values at 290, and the rules end at 630.
        Dim Y_Item_Bottom As Single = 80, Y_Coef_Waku_Bottom As Single = 200, Y_Coef_KaJyu_KY_Bottom As Single = 340

        ' Hskip is the 20 px row pitch of the project block. Row k's top rule is at k * 20, so
        ' rows 1 to 11 hold the items and the rule at Y_Item12_Top (240) closes the block.
        Dim Hskip As Single = 20
        ' Vskip puts each label 5 px below its row's top rule. These labels are drawn by their
        ' top-left corner, not centred, so without this offset the text would touch the rule.
        Dim Vskip As Single = 5

        ' Kiso_Left and Kiso_Left2 shift the first and second tables right of LeftMargin. Both are
        ' 0, so both tables, like the project block, start at x = 10.
        Dim Kiso_Left As Single = 0

        ' Y_Pic_skip is the 20 px gap from the project block's closing rule (240) to the first
        ' table's header top (260). Below it, W_Font_W gives three 20 px header rows, and Row_H
        ' makes each data row 50 px tall, enough for a kind line and a thickness line.
        Dim Y_Pic_skip As Single = 20
        '表の見出しの高さ
        Dim W_Font_W As Single = 20
        '表の行の高さ
        Dim Row_H As Single = 50

        '-----------------------------------------------------------------
        '「＃」「ガラス寸法」欄関連
        '-----------------------------------------------------------------
        Dim Gurass_V_size_W As Single = 5
        Dim Gurass_H_size_W As Single = 5
        ' No_W, Kaisuu_W, Jiban_Takasa_W, G_Haba_W, G_Takasa_W and G_Menseki_W are added one after
        ' another from x = 10 to give the first table's column edges. Changing one moves every
        ' edge to its right, including the makeup block, and through _Kousei_x12 both images as
        ' well.
        Dim No_W As Single = 50
        Dim Kaisuu_W As Single = 50
        Dim Jiban_Takasa_W As Single = 60
        Dim G_Haba_W As Single = 50
        Dim G_Takasa_W As Single = 50
        Dim G_Menseki_W As Single = 50

        '-----------------------------------------------------------------
        'ガラス構成欄関連
        '-----------------------------------------------------------------
        Dim Kousei1_W As Single = 70
        ' All eleven makeup widths and kako_qD_W get starting values here, but the Kousei widths
        ' are assigned again just below before any of them is read. Only those later assignments
        ' decide the drawing.
        Dim Kousei2_W As Single = 30
        Dim Kousei3_W As Single = 70
        Dim Kousei4_W As Single = 30
        Dim Kousei5_W As Single = 70
        Dim Kousei6_W As Single = 30
        Dim Kousei7_W As Single = 70
        Dim Kousei8_W As Single = 30
        Dim Kousei9_W As Single = 70
        Dim Kousei10_W As Single = 30
        Dim Kousei11_W As Single = 70
        Dim kako_qD_W As Single = 0

        ' These assignments set the makeup widths in use: four pane columns of 80 and three gap
        ' columns of 40. That makes x0 to x7 span 4 * 80 + 3 * 40 = 440 px (320 to 760). Columns 8
        ' to 11 have zero width, so x7 to x11 coincide.
        Kousei1_W = 80
        Kousei2_W = 40
        Kousei3_W = 80
        Kousei4_W = 40
        Kousei5_W = 80
        Kousei6_W = 40
        Kousei7_W = 80
        Kousei8_W = 0
        Kousei9_W = 0
        Kousei10_W = 0
        Kousei11_W = 0

        ' Support methods 3 to 6 add a 50 px column after x11. Nothing is written in it here; it
        ' only moves both images 50 px to the right.
        If WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Or WelbeRa.Siji_No = 6 Then
            ' With Siji_No 3 to 6 the images start at x = 760 + 50 + 20 = 830; otherwise they
            ' start at 780. The wall image then ends at 830 + 210 = 1040, still inside the 1110 px
            ' sheet width.
            kako_qD_W = 50
        End If

        '-----------------------------------------------------------------
        '板厚の表関連
        '-----------------------------------------------------------------
        Dim Kiso_Left2 As Single = 0
        ' Y_Pic_skip2 is the 20 px gap between the first table's bottom (or the 500 floor) and the
        ' thickness table's header. W_Font_W2 gives that header four 20 px rows, and Row2_H makes
        ' each data row 20 px, since this table prints one line per cell.
        Dim Y_Pic_skip2 As Single = 20
        Dim W_Font_W2 As Single = 20
        Dim Row2_H As Single = 20
        Dim Gurass_V_size2_W As Single = 5
        Dim Gurass_H_size2_W As Single = 5
        ' The second table's first four columns are 50 px each, so the pressure blocks start at x
        ' = 210. This table has no height-above-ground column, so these edges stay the same in
        ' both load modes. Only the corner block collapses when the load is set directly.
        Dim No2_W As Single = 50
        Dim Kaisuu2_W As Single = 50
        Dim Haba2_W As Single = 50
        Dim Takasa2_W As Single = 50

        '-----------------------------------------------------------------
        '正圧部分関連
        '-----------------------------------------------------------------
        Dim Sei_Sekkei_W As Single = 60
        ' Each pressure block is design load 60, allowable 60 and six thickness slots totalling
        ' 100, followed by a 50 px space: 270 px per block. Three blocks starting at 210 end at
        ' 210 + 3 * 270 = 1020, which is the table's right border.
        Dim Sei_Kyoyou_W As Single = 60
        Dim Sei_Thick1_W As Single = 20
        Dim Sei_Bar1_W As Single = 10
        Dim Sei_Thick2_W As Single = 20
        Dim Sei_Thick3_W As Single = 20
        Dim Sei_Bar2_W As Single = 10
        Dim Sei_Thick4_W As Single = 20
        Dim Sei_Space_W As Single = 50

        '-----------------------------------------------------------------
        '負圧（一般部）部分関連
        '-----------------------------------------------------------------
        Dim Fu_Sekkei_W As Single = 60
        Dim Fu_Kyoyou_W As Single = 60
        Dim Fu_Thick1_W As Single = 20
        Dim Fu_Bar1_W As Single = 10
        Dim Fu_Thick2_W As Single = 20
        Dim Fu_Thick3_W As Single = 20
        Dim Fu_Bar2_W As Single = 10
        Dim Fu_Thick4_W As Single = 20
        Dim Fu_Space_W As Single = 50

        '-----------------------------------------------------------------
        '負圧（隅角部）部分関連
        '-----------------------------------------------------------------
        Dim Gu_Sekkei_W As Single = 60
        Dim Gu_Kyoyou_W As Single = 60
        Dim Gu_Thick1_W As Single = 20
        Dim Gu_Bar1_W As Single = 10
        Dim Gu_Thick2_W As Single = 20
        Dim Gu_Thick3_W As Single = 20
        Dim Gu_Bar2_W As Single = 10
        Dim Gu_Thick4_W As Single = 20
        Dim Gu_Space_W As Single = 50
        ' Support method 7 removes the 50 px spaces between the three pressure blocks, so they
        ' touch. The right edge then falls at 870 instead of 1020.
        If WelbeRa.Siji_No = 7 Then
            ' With these widths at 0, _FuS_L equals _SeiT_R and _GuS_L equals _FuT_R. Each pair of
            ' vertical rules then falls on the same x, and each block title is centred over its
            ' own columns only, without a trailing space.
            Sei_Space_W = 0
            Fu_Space_W = 0
            Gu_Space_W = 0
        End If

        ' Pic_Skip_W is the 20 px gap between _Kousei_x12 and the left edge of both images, so the
        ' images never touch the makeup block's right border.
        Dim Pic_Skip_W As Single = 20

        '-----------------------------------------------------------------
        '画像の大きさ
        '-----------------------------------------------------------------
        Dim K_G_size_x = 149
        Dim K_G_size_y = 148
        ' K_G_size2 (210 by 148) is the drawn size of the wall image, and K_G_szie_d2 (180 by 240)
        ' that of the abbreviation image. DrawImage scales each source image to these sizes
        ' whatever its own pixel size, so replacing an image file does not move anything else on
        ' the sheet.
        Dim K_G_size2_x = 210
        Dim K_G_size2_y = 148

        Dim K_G_szie_d2_x = 180
        Dim K_G_szie_d2_y = 240

        '計算方法の座標指定
        Dim KeisanHouhou_X As Single = 0.0
        ' The notes start 20 px below the thickness table's last rule. Each further note line is
        ' 20 px lower than the one before, and the note text is indented 70 px past the section
        ' labels, to x = 80.
        Dim Y_Notes_Pic_Skip As Single = 20
        Dim Y_Notes_Indent_Pic_Skip As Single = 20
        Dim X_Notes_Indent As Single = 70

        '-----------------------------------------------------------------
        '左側の文字（検討部位等)
        '-----------------------------------------------------------------
        Dim Y_Item1_Top As Single = Kiso_Top + 1 * Hskip
        ' With Kiso_Top = 0, Y_ItemN_Top is N * 20: 20 for the part row, 80 for the design-load
        ' row and 240 for the closing rule. Text for row N is drawn at Y_ItemN_Top + 5.
        Dim Y_Item2_Top As Single = Kiso_Top + 2 * Hskip
        Dim Y_Item3_Top As Single = Kiso_Top + 3 * Hskip
        Dim Y_Item4_Top As Single = Kiso_Top + 4 * Hskip
        Dim Y_Item5_Top As Single = Kiso_Top + 5 * Hskip
        Dim Y_Item6_Top As Single = Kiso_Top + 6 * Hskip
        Dim Y_Item7_Top As Single = Kiso_Top + 7 * Hskip
        Dim Y_Item8_Top As Single = Kiso_Top + 8 * Hskip
        Dim Y_Item9_Top As Single = Kiso_Top + 9 * Hskip
        Dim Y_Item10_Top As Single = Kiso_Top + 10 * Hskip
        Dim Y_Item11_Top As Single = Kiso_Top + 11 * Hskip
        Dim Y_Item12_Top As Single = Kiso_Top + 12 * Hskip

        '-----------------------------------------------------------------
        '左側の文字（検討部位等)の数値項目位置
        '-----------------------------------------------------------------
        Dim LeftMarginRoot_x As Single = LeftMargin + Y_Item_Bottom
        ' The three x positions are running sums, so widening LeftMargin or the first offset also
        ' moves the value column and the right end of every project-block rule.
        Dim LeftMarginRoot2_x As Single = LeftMarginRoot_x + Y_Coef_Waku_Bottom
        Dim LeftMarginRoot3_x As Single = LeftMarginRoot2_x + Y_Coef_KaJyu_KY_Bottom


        'Picture_Box１に文字を書く
        g.DrawString("板ガラスの耐風圧検討" + WelbeRa.Bldg_name, New Font(FontName, Gojiooki), Brushes.Black, LeftMargin, Kiso_Top + Vskip)

        ' Rows 1 to 3 hold the part, support method and calculation. Their values are drawn
        ' further down at x = 90, the same column the load sub-labels use.
        g.DrawString("検討部位", New Font(FontName, Gojiooki), Brushes.Black, LeftMargin, Y_Item1_Top + Vskip)
        g.DrawString("支持方法", New Font(FontName, Gojiooki), Brushes.Black, LeftMargin, Y_Item2_Top + Vskip)
        g.DrawString("計算内容", New Font(FontName, Gojiooki), Brushes.Black, LeftMargin, Y_Item3_Top + Vskip)

        ' The design-load heading sits in the left column of row 4. Its eight sub-labels run down
        ' the x = 90 column from row 4 to row 11, next to that heading.
        g.DrawString("設計荷重", New Font(FontName, Gojiooki), Brushes.Black, LeftMargin, Y_Item4_Top + Vskip)
        ' The sub-labels are drawn in both load modes. Only their values at x = 290 switch to '-'
        ' when the wind load is set directly.
        g.DrawString("建設予定地", New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot_x, Y_Item4_Top + Vskip)
        g.DrawString("基準風速", New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot_x, Y_Item5_Top + Vskip)

        g.DrawString("建物の型", New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot_x, Y_Item6_Top + Vskip)
        g.DrawString("建物の高さと軒の高さとの平均H", New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot_x, Y_Item7_Top + Vskip)
        g.DrawString("建物の短辺長さb", New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot_x, Y_Item8_Top + Vskip)
        ' This label is paired with a_dash_With, which is derived from H and b just below rather
        ' than read from WelbeRa.
        g.DrawString("隅角部のコーナーからの幅a'", New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot_x, Y_Item9_Top + Vskip)
        g.DrawString("地表面粗度区分", New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot_x, Y_Item10_Top + Vskip)
        g.DrawString("再現期間", New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot_x, Y_Item11_Top + Vskip)

        ' a' is a tenth of the smaller of 2H and b. For example, H = 15 and b = 20 give 2H = 30,
        ' so 20 is used and a' = 2.0. It is formatted with Format1, while H and b use Format2.
        Dim WW As Single = 2 * WelbeRa.Hi
        ' When Haba is not smaller than 2H, 2H is kept. For example, H = 12 and b = 30 give 2H =
        ' 24, so a' = 2.4. A tie gives the same value either way.
        If WelbeRa.Haba < WW Then
            WW = WelbeRa.Haba
        End If

        ' Format uses the pattern strings held in WelbeRa.Format1 and WelbeRa.Format2. a' uses
        ' Format1 while H and b use Format2, so a' can show a different number of decimals from
        ' the two values it is derived from.
        Dim a_dash_With As String = Format(WW * 0.1, WelbeRa.Format1)
        Dim HiStr As String = Format(WelbeRa.Hi, WelbeRa.Format2)
        Dim HabaStr As String = Format(WelbeRa.Haba, WelbeRa.Format2)
        '-----------------------------------------------------------------
        '検討部位/支持方法/計算内容の文字を書く
        '-----------------------------------------------------------------

        g.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot_x, Y_Item1_Top + Vskip)
        g.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot_x, Y_Item2_Top + Vskip)
        ' The part, support method and calculation names are looked up in WelbeRa's arrays by the
        ' selected index. The same Siji_No also widens the image column and, for 7, removes the
        ' spaces between pressure blocks.
        g.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot_x, Y_Item3_Top + Vskip)


        '-----------------------------------------------------------------
        '設計荷重の値を1行目は建設予定地を2行目は基準風速値を書く
        '-----------------------------------------------------------------
        If WelbeRa.Wind_load_set_Flag = False Then
            ' Without a chosen prefecture and city the site cell shows '-'. V0 is still printed
            ' below.
            If WelbeRa.V0_set_Flag = True Then
                ' The prefecture and city are joined with one space into the single site cell at x
                ' = 290, row 4.
                g.DrawString(WelbeRa.disp_pref + " " + WelbeRa.disp_city, New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot2_x, Y_Item4_Top + Vskip)
            Else
                g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot2_x, Y_Item4_Top + Vskip)
            End If
            ' & converts V0 to text by VB's usual rules before the unit is appended, so V0 prints
            ' in its default string form and is not passed through Format1 or Format2.
            g.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot2_x, Y_Item5_Top + Vskip)

            g.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot2_x, Y_Item6_Top + Vskip)
            ' HiStr, HabaStr and a_dash_With are formatted before this branch, so they are
            ' computed even when the directly set branch prints only '-'.
            g.DrawString(HiStr + "  [m]", New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot2_x, Y_Item7_Top + Vskip)
            g.DrawString(HabaStr + "  [m]", New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot2_x, Y_Item8_Top + Vskip)
            g.DrawString(a_dash_With + "  [m]", New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot2_x, Y_Item9_Top + Vskip)

            ' Roughness class 1 is drawn at FontSize1 (8.5); every other class uses the 10-point
            ' font.
            If WelbeRa.Sodo_No = 1 Then
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName, FontSize1), Brushes.Black, LeftMarginRoot2_x, Y_Item10_Top + Vskip)
            Else
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot2_x, Y_Item10_Top + Vskip)
            End If

            ' RepPer_Flag picks a named return period from Sai_Name. Otherwise the raw sai_dir
            ' value is printed through CStr.
            If WelbeRa.RepPer_Flag = True Then
                g.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot2_x, Y_Item11_Top + Vskip)

            Else
                g.DrawString(CStr(WelbeRa.sai_dir), New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot2_x, Y_Item11_Top + Vskip)
            End If

        ElseIf WelbeRa.Wind_load_set_Flag = True Then

            ' With a directly set wind load, all eight value cells show '-', while the labels on
            ' the left stay in place.
            g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot2_x, Y_Item4_Top + Vskip)
            g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot2_x, Y_Item5_Top + Vskip)
            g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot2_x, Y_Item6_Top + Vskip)
            g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot2_x, Y_Item7_Top + Vskip)
            g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot2_x, Y_Item8_Top + Vskip)
            g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot2_x, Y_Item9_Top + Vskip)
            g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot2_x, Y_Item10_Top + Vskip)
            g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, LeftMarginRoot2_x, Y_Item11_Top + Vskip)

        End If


        '-----------------------------------------------------------------
        'この文書の部分の罫線を書く
        '-----------------------------------------------------------------

        g.DrawLine(New Pen(Color.Black, 2), LeftMargin, Y_Item1_Top, LeftMarginRoot3_x, Y_Item1_Top)
        ' The pen widths mark the structure: width 2 at rows 1, 4 and 12 separates the title, the
        ' three selection rows and the load block, and width 1 divides the rows inside them.
        g.DrawLine(New Pen(Color.Black), LeftMargin, Y_Item2_Top, LeftMarginRoot3_x, Y_Item2_Top)
        g.DrawLine(New Pen(Color.Black), LeftMargin, Y_Item3_Top, LeftMarginRoot3_x, Y_Item3_Top)
        g.DrawLine(New Pen(Color.Black, 2), LeftMargin, Y_Item4_Top, LeftMarginRoot3_x, Y_Item4_Top)
        ' From row 5 on, the rules start at x = 90 instead of 10. This leaves the design-load
        ' heading's left cell unbroken from the thick rule at 80 to the thick rule at 240.
        g.DrawLine(New Pen(Color.Black), LeftMarginRoot_x, Y_Item5_Top, LeftMarginRoot3_x, Y_Item5_Top)

        '-----------------------------------------------------------------
        g.DrawLine(New Pen(Color.Black), LeftMarginRoot_x, Y_Item6_Top, LeftMarginRoot3_x, Y_Item6_Top)
        g.DrawLine(New Pen(Color.Black), LeftMarginRoot_x, Y_Item7_Top, LeftMarginRoot3_x, Y_Item7_Top)
        g.DrawLine(New Pen(Color.Black), LeftMarginRoot_x, Y_Item8_Top, LeftMarginRoot3_x, Y_Item8_Top)
        g.DrawLine(New Pen(Color.Black), LeftMarginRoot_x, Y_Item9_Top, LeftMarginRoot3_x, Y_Item9_Top)
        g.DrawLine(New Pen(Color.Black), LeftMarginRoot_x, Y_Item10_Top, LeftMarginRoot3_x, Y_Item10_Top)
        g.DrawLine(New Pen(Color.Black), LeftMarginRoot_x, Y_Item11_Top, LeftMarginRoot3_x, Y_Item11_Top)

        ' This closing rule at y = 240 is also the reference for the first table:
        ' _WaritsukeYoriY_H is Y_Item12_Top + 20. Adding project rows here moves both tables and
        ' everything below them.
        g.DrawLine(New Pen(Color.Black, 2), LeftMargin, Y_Item12_Top, LeftMarginRoot3_x, Y_Item12_Top)
        '-----------------------------------------------------------------


        '-----------------------------------------------------------------
        '表の左上の部分に「#」「ガラス寸法」などの文字を書く
        '-----------------------------------------------------------------
        Dim _WaritsukeYoriY_H As Single = Y_Item12_Top + Y_Pic_skip
        ' The first table's header has three 20 px rows: 260-280, 280-300 and 300-320. The data
        ' rows start at _WaritsukeYoriY2 (320).
        Dim _WaritsukeYoriY1_1 As Single = _WaritsukeYoriY_H + 1 * W_Font_W
        Dim _WaritsukeYoriY1_2 As Single = _WaritsukeYoriY_H + 2 * W_Font_W
        Dim _WaritsukeYoriY2 As Single = _WaritsukeYoriY_H + 3 * W_Font_W

        ' Default column edges are # 10, floor 60, height 110, width 170, height 220, area 270 and
        ' makeup start 320.
        Dim _No_Waku_Left As Single = LeftMargin + Kiso_Left
        Dim _Kaisuu_Waku_Left As Single = _No_Waku_Left + No_W
        Dim _Jiban_Waku_Left As Single = _Kaisuu_Waku_Left + Kaisuu_W
        Dim _G_Haba_Waku_Left As Single
        ' With a directly set wind load the height-above-ground column is dropped:
        ' _G_Haba_Waku_Left equals _Jiban_Waku_Left, and everything to the right moves 60 px left.
        If WelbeRa.Wind_load_set_Flag = False Then
            _G_Haba_Waku_Left = _Jiban_Waku_Left + Jiban_Takasa_W
        Else
            _G_Haba_Waku_Left = _Jiban_Waku_Left
        End If
        ' Everything from here on is measured from _G_Haba_Waku_Left. In the direct-load case the
        ' glass size, the makeup and both images move 60 px left: x0 = 260, x7 = 700, and the
        ' images start at 720.
        Dim _G_Takasa_Waku_Left As Single = _G_Haba_Waku_Left + G_Haba_W
        Dim _G_Menseki_Waku_Left As Single = _G_Takasa_Waku_Left + G_Takasa_W
        Dim _Kousei_x0 As Single = _G_Menseki_Waku_Left + G_Menseki_W
        Dim _Kousei_x1 As Single = _Kousei_x0 + Kousei1_W
        Dim _Kousei_x2 As Single = _Kousei_x1 + Kousei2_W
        Dim _Kousei_x3 As Single = _Kousei_x2 + Kousei3_W
        Dim _Kousei_x4 As Single = _Kousei_x3 + Kousei4_W
        Dim _Kousei_x5 As Single = _Kousei_x4 + Kousei5_W
        Dim _Kousei_x6 As Single = _Kousei_x5 + Kousei6_W
        Dim _Kousei_x7 As Single = _Kousei_x6 + Kousei7_W
        Dim _Kousei_x8 As Single = _Kousei_x7 + Kousei8_W
        Dim _Kousei_x9 As Single = _Kousei_x8 + Kousei9_W
        Dim _Kousei_x10 As Single = _Kousei_x9 + Kousei10_W
        Dim _Kousei_x11 As Single = _Kousei_x10 + Kousei11_W
        ' _Kousei_x12 is the only edge here that no table column ends on. It marks where the image
        ' column begins: 760 by default, 810 with kako_qD_W = 50, or 60 less in the direct-load
        ' case.
        Dim _Kousei_x12 As Single = _Kousei_x11 + kako_qD_W

        ' '#' and the floor label are centred over all three header rows, since no header rule
        ' crosses their columns.
        g.DrawString("＃", New Font(FontName, Gojiooki), Brushes.Black, (_No_Waku_Left + _Kaisuu_Waku_Left) / 2, (_WaritsukeYoriY_H + _WaritsukeYoriY2) / 2, stringFormat1)
        If WelbeRa.Wind_load_set_Flag = False Then
            ' '階数' is centred over all three header rows, at x = 85, y = 290 by default. The
            ' height heading beside it is split into three pieces, one per 20 px header row, each
            ' centred on the column middle at x = 140.
            g.DrawString("階数", New Font(FontName, Gojiooki), Brushes.Black, (_Kaisuu_Waku_Left + _Jiban_Waku_Left) / 2, (_WaritsukeYoriY_H + _WaritsukeYoriY2) / 2, stringFormat1)
            g.DrawString("地盤面か", New Font(FontName, Gojiooki), Brushes.Black, (_Jiban_Waku_Left + _G_Haba_Waku_Left) / 2, (_WaritsukeYoriY_H + _WaritsukeYoriY1_1) / 2, stringFormat1)
            g.DrawString("らの高さ", New Font(FontName, Gojiooki), Brushes.Black, (_Jiban_Waku_Left + _G_Haba_Waku_Left) / 2, (_WaritsukeYoriY1_1 + _WaritsukeYoriY1_2) / 2, stringFormat1)
            g.DrawString("[m]", New Font(FontName, Gojiooki), Brushes.Black, (_Jiban_Waku_Left + _G_Haba_Waku_Left) / 2, (_WaritsukeYoriY1_2 + _WaritsukeYoriY2) / 2, stringFormat1)
        Else
            ' In the direct-load case this column is headed '層'. No height heading is drawn,
            ' because _Jiban_Waku_Left and _G_Haba_Waku_Left coincide and the column has zero
            ' width.
            g.DrawString("層", New Font(FontName, Gojiooki), Brushes.Black, (_Kaisuu_Waku_Left + _Jiban_Waku_Left) / 2, (_WaritsukeYoriY_H + _WaritsukeYoriY2) / 2, stringFormat1)
        End If
        ' 'ガラス寸法' spans the width, height and area columns in header row 1. The rule at
        ' _WaritsukeYoriY1_1, drawn only across these columns, separates it from the three names
        ' in row 2.
        g.DrawString("ガラス寸法", New Font(FontName, Gojiooki), Brushes.Black, (_G_Haba_Waku_Left + _Kousei_x0) / 2, (_WaritsukeYoriY_H + _WaritsukeYoriY1_1) / 2, stringFormat1)
        ' The width and height names are in header row 2, and their [mm] units in row 3, all under
        ' the 'ガラス寸法' title.
        g.DrawString("幅", New Font(FontName, Gojiooki), Brushes.Black, (_G_Haba_Waku_Left + _G_Takasa_Waku_Left) / 2, (_WaritsukeYoriY1_1 + _WaritsukeYoriY1_2) / 2, stringFormat1)
        g.DrawString("高さ", New Font(FontName, Gojiooki), Brushes.Black, (_G_Takasa_Waku_Left + _G_Menseki_Waku_Left) / 2, (_WaritsukeYoriY1_1 + _WaritsukeYoriY1_2) / 2, stringFormat1)
        g.DrawString("面積", New Font(FontName, Gojiooki), Brushes.Black, (_G_Menseki_Waku_Left + _Kousei_x0) / 2, (_WaritsukeYoriY1_1 + _WaritsukeYoriY1_2) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(FontName, Gojiooki), Brushes.Black, (_G_Haba_Waku_Left + _G_Takasa_Waku_Left) / 2, (_WaritsukeYoriY1_2 + _WaritsukeYoriY2) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(FontName, Gojiooki), Brushes.Black, (_G_Takasa_Waku_Left + _G_Menseki_Waku_Left) / 2, (_WaritsukeYoriY1_2 + _WaritsukeYoriY2) / 2, stringFormat1)
        ' The spaces in '[m  ]' leave room for the small '2' drawn next. It is offset 4 px right
        ' and 3 px up from the same centre to form m².
        g.DrawString("[m  ]", New Font(FontName, Gojiooki), Brushes.Black, (_G_Menseki_Waku_Left + _Kousei_x0) / 2, (_WaritsukeYoriY1_2 + _WaritsukeYoriY2) / 2, stringFormat1)
        g.DrawString("2", New Font(FontName, FontSizeS), Brushes.Black, (_G_Menseki_Waku_Left + _Kousei_x0) / 2 + FontSizeSubScript, (_WaritsukeYoriY1_2 + _WaritsukeYoriY2) / 2 + LocalSubScriptY, stringFormat1)
        ' 'ガラス構成' and its note fill header rows 1 and 2 over x0 to x7, with no rule between them,
        ' and the side labels fill row 3. The note says the upper line of each cell is the glass
        ' kind and the lower the thickness, which is the order the data loop draws them in.
        g.DrawString("ガラス構成", New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x0 + _Kousei_x7) / 2, (_WaritsukeYoriY_H + _WaritsukeYoriY1_1) / 2, stringFormat1)
        g.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x0 + _Kousei_x7) / 2, (_WaritsukeYoriY1_1 + _WaritsukeYoriY1_2) / 2, stringFormat1)
        ' Outdoor spans x0 to x3 and indoor x4 to x7. The '-' in x3 to x4 marks the column where a
        ' gap between the two sides is printed.
        g.DrawString("室外側", New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x0 + _Kousei_x3) / 2, (_WaritsukeYoriY1_2 + _WaritsukeYoriY2) / 2, stringFormat1)
        g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x3 + _Kousei_x4) / 2, (_WaritsukeYoriY1_2 + _WaritsukeYoriY2) / 2, stringFormat1)
        g.DrawString("室内側", New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x4 + _Kousei_x7) / 2, (_WaritsukeYoriY1_2 + _WaritsukeYoriY2) / 2, stringFormat1)

        '-----------------------------------------------------------------
        '「＃」「ガラス寸法」欄の罫線を書く
        '-----------------------------------------------------------------
        g.DrawLine(New Pen(Color.Black), _Kaisuu_Waku_Left, _WaritsukeYoriY_H, _Kousei_x7, _WaritsukeYoriY_H)
        ' This rule runs only under 'ガラス寸法'. Over the makeup columns the title and its note stay
        ' in one unbroken cell across header rows 1 and 2.
        g.DrawLine(New Pen(Color.Black), _G_Haba_Waku_Left, _WaritsukeYoriY1_1, _Kousei_x0, _WaritsukeYoriY1_1)
        ' The rule under the note, from x0 to x7, sets off the outdoor, '-' and indoor labels. The
        ' x3 and x4 vertical rules start at this same y, so the middle column is boxed only in
        ' this row and below.
        g.DrawLine(New Pen(Color.Black), _Kousei_x0, _WaritsukeYoriY1_2, _Kousei_x7, _WaritsukeYoriY1_2)
        ' The rule at y = 320 closes the header across every column except '#', and it is also the
        ' top edge of data row 1.
        g.DrawLine(New Pen(Color.Black), _Kaisuu_Waku_Left, _WaritsukeYoriY2, _Kousei_x7, _WaritsukeYoriY2)

        '-----------------------------------------------------------------
        '表のデータを書く
        '-----------------------------------------------------------------
        Dim i As Integer
        Dim _Waku_H_Buttom As Single

        ' Row i fills 320 + (i - 1) * 50 to 320 + i * 50. Each centre is the average of those two
        ' edges, which is 345 for row 1.
        For i = 1 To ct
            ' The row centre (320 + (i - 1) * 50 + 320 + i * 50) / 2 reduces to 320 + (i - 0.5) *
            ' 50. Row 3, for example, is centred at 445. Every cell in the row uses this centre,
            ' shifted up or down for two-line cells.
            g.DrawString(CStr(i), New Font(FontName, Gojiooki), Brushes.Black, (_No_Waku_Left + _Kaisuu_Waku_Left) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H) / 2, stringFormat1)
            ' The floor column prints dispW_kaisuu in both load modes; only its heading switches
            ' between '階数' and '層'.
            g.DrawString(CStr(WelbeRa.dispW_kaisuu(i)), New Font(FontName, Gojiooki), Brushes.Black, (_Kaisuu_Waku_Left + _Jiban_Waku_Left) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H) / 2, stringFormat1)
            If WelbeRa.Wind_load_set_Flag = False Then
                ' The height value is drawn only when the load comes from site data, matching the
                ' dropped column.
                g.DrawString(CStr(WelbeRa.dispW_Grnd_GlsTop_h(i)), New Font(FontName, Gojiooki), Brushes.Black, (_Jiban_Waku_Left + _G_Haba_Waku_Left) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H) / 2, stringFormat1)
            End If
            ' Size index 0 is the width, 1 the height and 2 the area, matching the three
            ' sub-headings in header row 2.
            g.DrawString(WelbeRa.dispW_K_G_size(i, 0), New Font(FontName, Gojiooki), Brushes.Black, (_G_Haba_Waku_Left + _G_Takasa_Waku_Left) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_K_G_size(i, 1), New Font(FontName, Gojiooki), Brushes.Black, (_G_Takasa_Waku_Left + _G_Menseki_Waku_Left) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_K_G_size(i, 2), New Font(FontName, Gojiooki), Brushes.Black, (_G_Menseki_Waku_Left + _Kousei_x0) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H) / 2, stringFormat1)

            ' disp_Num_glass counts the gaps drawn: 0 draws one pane, and 3 draws four panes and
            ' three gaps. Pane k reads dispW_G_name2(i, k, 0) for the kind line and (i, k, 1) for
            ' the thickness line, as the header text states.
            If WelbeRa.disp_Num_glass(i) = 0 Then
                ' Subtracting 2/3 of Row_H inside the halving puts the upper line Row_H/3 above
                ' the row centre; the '- 0.0' form is the centre itself. For row 1 the top is 320,
                ' the bottom 370 and the centre 345, so the upper line sits at 328.3.
                g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x0 + _Kousei_x1) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                ' For row 1 this thickness line sits at 345, about 16.7 px below the kind line at
                ' 328.3. Gap cells use the same spacing: the code is level with the kind line at
                ' 328.3, and the gapL value is 16.7 px below the centre, at 361.7.
                g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x0 + _Kousei_x1) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.0 * Row_H) / 2, stringFormat1)
            End If

            ' Cases 0 to 3 are separate If tests, not ElseIf. A disp_Num_glass value outside 0 to
            ' 3 draws no makeup cells for that row, while its number, floor, size cells and row
            ' rule are still drawn.
            If WelbeRa.disp_Num_glass(i) = 1 Then
                ' Codes A and L keep one pane per side. The gap code goes in the middle column
                ' (_Kousei_x3 to _Kousei_x4, under the '-' header between outdoor and indoor), and
                ' the second pane goes in the first indoor column.
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Or WelbeRa.dispW_G_G_gap(i, 0) = "L" Then
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x0 + _Kousei_x1) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x0 + _Kousei_x1) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.0 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x3 + _Kousei_x4) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    ' The gapL value sits Row_H/3 below the centre, under its gap code. Row 1 puts
                    ' it at 361.7.
                    g.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x3 + _Kousei_x4) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H + 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    ' Pane 1 goes in x4-x5, the first indoor slot (560-640 by default). x5 to x7
                    ' stay empty for this row.
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x4 + _Kousei_x5) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x4 + _Kousei_x5) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.0 * Row_H) / 2, stringFormat1)
                Else
                    ' Other codes keep both panes outdoors, with the gap in the narrow column
                    ' between them and the indoor half left blank.
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x0 + _Kousei_x1) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x0 + _Kousei_x1) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.0 * Row_H) / 2, stringFormat1)
                    ' In this layout the gap code sits in the 40 px column x1-x2 (400-440),
                    ' between the outdoor panes in x0-x1 and x2-x3. The middle column under '-'
                    ' stays empty.
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x1 + _Kousei_x2) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x1 + _Kousei_x2) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H + 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x2 + _Kousei_x3) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x2 + _Kousei_x3) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.0 * Row_H) / 2, stringFormat1)
                End If
            End If
            ' For two gaps, gap 0 is first tested for 'A', then the exact pair 'L' then 'V' is
            ' tested. Any other pair, including 'L' followed by anything other than 'V', takes the
            ' last layout.
            If WelbeRa.disp_Num_glass(i) = 2 Then
                ' Two gaps with the first coded A put pane 0 outdoors and gap 0 in the middle
                ' column. Panes 1 and 2 go indoors with gap 1 between them.
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                    '第一列目を書く
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x0 + _Kousei_x1) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x0 + _Kousei_x1) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.0 * Row_H) / 2, stringFormat1)

                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x3 + _Kousei_x4) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x3 + _Kousei_x4) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H + 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x4 + _Kousei_x5) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x4 + _Kousei_x5) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.0 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x5 + _Kousei_x6) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x5 + _Kousei_x6) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H + 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    ' Pane 2 fills x6-x7, the last indoor slot (680-760). With gap 0 in the middle
                    ' column and gap 1 in x5-x6, this row uses every makeup column.
                    g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x6 + _Kousei_x7) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x6 + _Kousei_x7) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.0 * Row_H) / 2, stringFormat1)

                ElseIf WelbeRa.dispW_G_G_gap(i, 0) = "L" And WelbeRa.dispW_G_G_gap(i, 1) = "V" Then
                    ' For the L-then-V pair only the code of gap 0 is printed in the middle
                    ' column, without its gapL line. The indoor side matches the A case.
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x0 + _Kousei_x1) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x0 + _Kousei_x1) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.0 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x3 + _Kousei_x4) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)

                    '２列目を書く
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x4 + _Kousei_x5) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x4 + _Kousei_x5) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.0 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x5 + _Kousei_x6) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x5 + _Kousei_x6) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H + 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x6 + _Kousei_x7) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x6 + _Kousei_x7) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.0 * Row_H) / 2, stringFormat1)

                Else

                    '第一列目を書く
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x0 + _Kousei_x1) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x0 + _Kousei_x1) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.0 * Row_H) / 2, stringFormat1)
                    ' In this layout panes 0 and 1 are outdoors with gap 0 between them, and gap 1
                    ' falls on the middle column. Pane 2 takes the first indoor slot x4-x5, so x5
                    ' to x7 stay empty.
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x1 + _Kousei_x2) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x1 + _Kousei_x2) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H + 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x2 + _Kousei_x3) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x2 + _Kousei_x3) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.0 * Row_H) / 2, stringFormat1)

                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x3 + _Kousei_x4) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x3 + _Kousei_x4) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H + 0.6666666666666666 * Row_H) / 2, stringFormat1)

                    g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x4 + _Kousei_x5) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x4 + _Kousei_x5) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.0 * Row_H) / 2, stringFormat1)
                End If
            End If


            ' Four panes fill columns 0-1, 2-3, 4-5 and 6-7, with gaps in 1-2, 3-4 and 5-6. Gap 1
            ' therefore lands on the middle column.
            If WelbeRa.disp_Num_glass(i) = 3 Then
                g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x0 + _Kousei_x1) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x0 + _Kousei_x1) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.0 * Row_H) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x1 + _Kousei_x2) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x1 + _Kousei_x2) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H + 0.6666666666666666 * Row_H) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x2 + _Kousei_x3) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x2 + _Kousei_x3) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.0 * Row_H) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x3 + _Kousei_x4) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x3 + _Kousei_x4) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H + 0.6666666666666666 * Row_H) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x4 + _Kousei_x5) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x4 + _Kousei_x5) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.0 * Row_H) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x5 + _Kousei_x6) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_G_gapL(i, 2), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x5 + _Kousei_x6) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H + 0.6666666666666666 * Row_H) / 2, stringFormat1)
                ' Pane 3 fills x6-x7. This case reads gap indices 0 to 2 and pane indices 0 to 3,
                ' the highest indices the makeup table reads.
                g.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x6 + _Kousei_x7) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.6666666666666666 * Row_H) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Kousei_x6 + _Kousei_x7) / 2, (_WaritsukeYoriY2 + (i - 1) * Row_H + _WaritsukeYoriY2 + i * Row_H - 0.0 * Row_H) / 2, stringFormat1)
            End If

            ' Row rules start at the floor column, not at _No_Waku_Left, so the '#' numbers stand
            ' outside the ruled frame.
            g.DrawLine(New Pen(Color.Black), _Kaisuu_Waku_Left, _WaritsukeYoriY2 + i * Row_H, _Kousei_x7, _WaritsukeYoriY2 + i * Row_H)

            ' This holds the bottom of the last row. A local Single starts at 0, so with ct below
            ' 1 the loop does not run and the value stays 0 until the clamp below.
            _Waku_H_Buttom = _WaritsukeYoriY2 + i * Row_H
        Next

        '-----------------------------------------------------------------
        '縦線の罫線を書く
        '-----------------------------------------------------------------
        g.DrawLine(New Pen(Color.Black), _Kaisuu_Waku_Left, _WaritsukeYoriY_H, _Kaisuu_Waku_Left, _Waku_H_Buttom)
        ' Every vertical rule of the first table ends at _Waku_H_Buttom before the clamp below
        ' raises it. The rules therefore stop at the last data row even when the table ends above
        ' 500.
        g.DrawLine(New Pen(Color.Black), _Jiban_Waku_Left, _WaritsukeYoriY_H, _Jiban_Waku_Left, _Waku_H_Buttom)
        ' In the direct-load case _G_Haba_Waku_Left equals _Jiban_Waku_Left, so this rule is drawn
        ' over the previous one.
        g.DrawLine(New Pen(Color.Black), _G_Haba_Waku_Left, _WaritsukeYoriY_H, _G_Haba_Waku_Left, _Waku_H_Buttom)
        ' Width-height and height-area rules start one header row down so that the glass-size
        ' title spans all three columns unbroken.
        g.DrawLine(New Pen(Color.Black), _G_Takasa_Waku_Left, _WaritsukeYoriY1_1, _G_Takasa_Waku_Left, _Waku_H_Buttom)
        g.DrawLine(New Pen(Color.Black), _G_Menseki_Waku_Left, _WaritsukeYoriY1_1, _G_Menseki_Waku_Left, _Waku_H_Buttom)
        g.DrawLine(New Pen(Color.Black), _Kousei_x0, _WaritsukeYoriY_H, _Kousei_x0, _Waku_H_Buttom)
        ' The x3 and x4 rules start at the third header row, so they border only the '-' middle
        ' column. The makeup's other inner edges, x1, x2, x5 and x6, get no rules, and panes and
        ' gaps on one side share one open cell.
        g.DrawLine(New Pen(Color.Black), _Kousei_x3, _WaritsukeYoriY1_2, _Kousei_x3, _Waku_H_Buttom)
        g.DrawLine(New Pen(Color.Black), _Kousei_x4, _WaritsukeYoriY1_2, _Kousei_x4, _Waku_H_Buttom)
        ' The right border is at _Kousei_x7. The image column up to _Kousei_x12 is left open.
        g.DrawLine(New Pen(Color.Black), _Kousei_x7, _WaritsukeYoriY_H, _Kousei_x7, _Waku_H_Buttom)

        ' The thickness table never starts above y = 520. With one row, the first table ends at
        ' 320 + 50 = 370 and is lifted to 500. 500 is also the bottom of the abbreviation image
        ' drawn later at y = 260 with height 240, so the thickness table, which runs under that
        ' image's x range, starts below it.
        If _Waku_H_Buttom < 500 Then
            _Waku_H_Buttom = 500
        End If

        '-----------------------------------------------------------------
        '板厚の表の座標
        '-----------------------------------------------------------------
        Dim _Y2_H As Single = _Waku_H_Buttom + Y_Pic_skip2
        ' The thickness header runs from _Y2_H to _Y2_4, four 20 px rows. With the 500 floor these
        ' rows span 520 to 600, and data row 1 starts at 600.
        Dim _Y2_1 As Single = _Y2_H + 1 * W_Font_W2
        Dim _Y2_2 As Single = _Y2_H + 2 * W_Font_W2
        Dim _Y2_3 As Single = _Y2_H + 3 * W_Font_W2
        Dim _Y2_4 As Single = _Y2_H + 4 * W_Font_W2

        ' Default x edges are # 10, floor 60, width 110, height 160, and positive design 210,
        ' allowable 270, thickness 330 to 430. Negative spans 480 to 700, corner 750 to 970, and
        ' the right edge is 1020.
        Dim _No2_L As Single = LeftMargin + Kiso_Left2
        ' The second table's row columns: '#' 10-60, floor 60-110, width 110-160 and height
        ' 160-210. The positive block begins at _SeiS_L, 210.
        Dim _Kaisuu2_L As Single = _No2_L + No2_W
        Dim _Haba2_L As Single = _Kaisuu2_L + Kaisuu2_W
        Dim _Takasa2_L As Single = _Haba2_L + Haba2_W
        Dim _SeiS_L As Single = _Takasa2_L + Takasa2_W
        Dim _SeiK_L As Single = _SeiS_L + Sei_Sekkei_W
        Dim _SeiT_L As Single = _SeiK_L + Sei_Kyoyou_W
        ' Each thickness block is six slots: pane 20, bar 10, pane 20, pane 20, bar 10, pane 20.
        ' Outdoor covers _T_L to _T_3 and indoor _T_3 to _T_R.
        Dim _SeiT_1 As Single = _SeiT_L + Sei_Thick1_W
        ' _SeiT_1 to _SeiT_2 and _SeiT_4 to _SeiT_5 are the 10 px bar slots where '-' separates
        ' paired panes. _SeiT_3 is the outdoor/indoor split, at 380 by default.
        Dim _SeiT_2 As Single = _SeiT_1 + Sei_Bar1_W
        Dim _SeiT_3 As Single = _SeiT_2 + Sei_Thick2_W
        Dim _SeiT_4 As Single = _SeiT_3 + Sei_Thick3_W
        Dim _SeiT_5 As Single = _SeiT_4 + Sei_Bar2_W
        Dim _SeiT_R As Single = _SeiT_5 + Sei_Thick4_W
        ' Spaces come between the blocks: the positive block ends at _SeiT_R (430) and the
        ' negative block starts at _FuS_L (480).
        Dim _FuS_L As Single = _SeiT_R + Sei_Space_W
        Dim _FuK_L As Single = _FuS_L + Fu_Sekkei_W
        Dim _FuT_L As Single = _FuK_L + Fu_Kyoyou_W
        Dim _FuT_1 As Single = _FuT_L + Fu_Thick1_W
        Dim _FuT_2 As Single = _FuT_1 + Fu_Bar1_W
        Dim _FuT_3 As Single = _FuT_2 + Fu_Thick2_W
        Dim _FuT_4 As Single = _FuT_3 + Fu_Thick3_W
        Dim _FuT_5 As Single = _FuT_4 + Fu_Bar2_W
        Dim _FuT_R As Single = _FuT_5 + Fu_Thick4_W
        ' The negative block ends at _FuT_R (700), and the corner block starts one space later at
        ' _GuS_L (750).
        Dim _GuS_L As Single = _FuT_R + Fu_Space_W
        Dim _GuK_L As Single = _GuS_L + Gu_Sekkei_W
        Dim _GuT_L As Single = _GuK_L + Gu_Kyoyou_W
        Dim _GuT_1 As Single = _GuT_L + Gu_Thick1_W
        Dim _GuT_2 As Single = _GuT_1 + Gu_Bar1_W
        Dim _GuT_3 As Single = _GuT_2 + Gu_Thick2_W
        Dim _GuT_4 As Single = _GuT_3 + Gu_Thick3_W
        Dim _GuT_5 As Single = _GuT_4 + Gu_Bar2_W
        Dim _GuT_R As Single = _GuT_5 + Gu_Thick4_W
        ' _Waku2_R lies one space after the corner block, so the frame's right edge is 970 + 50 =
        ' 1020 by default. The 50 px strip after each block lies inside the frame and holds no
        ' data.
        Dim _Waku2_R As Single = _GuT_R + Gu_Space_W

        ' A directly set wind load has no corner case, so every corner column collapses onto
        ' _GuS_L and the table ends one space after the negative block. With default widths,
        ' _FuT_R = 700 and _GuS_L = _Waku2_R = 750. The _Fu lines here repeat the formulas above,
        ' so both sets must be changed together.
        If WelbeRa.Wind_load_set_Flag = True Then
            _FuK_L = _FuS_L + Fu_Sekkei_W
            _FuT_L = _FuK_L + Fu_Kyoyou_W
            _FuT_1 = _FuT_L + Fu_Thick1_W
            _FuT_2 = _FuT_1 + Fu_Bar1_W
            _FuT_3 = _FuT_2 + Fu_Thick2_W
            _FuT_4 = _FuT_3 + Fu_Thick3_W
            _FuT_5 = _FuT_4 + Fu_Bar2_W
            _FuT_R = _FuT_5 + Fu_Thick4_W
            _GuS_L = _FuT_R + Fu_Space_W
            ' From here on every corner edge equals _GuS_L, so all corner widths become 0 whatever
            ' the Gu_ widths are.
            _GuK_L = _GuS_L
            _GuT_L = _GuK_L
            _GuT_1 = _GuT_L
            _GuT_2 = _GuT_1
            _GuT_3 = _GuT_2
            _GuT_4 = _GuT_3
            _GuT_5 = _GuT_4
            _GuT_R = _GuT_5
            _Waku2_R = _GuT_R
        End If

        '-----------------------------------------------------------------
        '板厚の表の項目を書く
        '-----------------------------------------------------------------
        g.DrawString("＃", New Font(FontName, Gojiooki), Brushes.Black, (_No2_L + _Kaisuu2_L) / 2, (_Y2_H + _Y2_3) / 2, stringFormat1)
        ' The directly set case labels the second column as a layer rather than a floor. The rows
        ' use the same dispW_kaisuu values.
        If WelbeRa.Wind_load_set_Flag = False Then
            ' '#' and the floor label are centred over header rows 1 to 3, at y = 550 with the 500
            ' floor. The units row below them stays blank in these two columns.
            g.DrawString("階数", New Font(FontName, Gojiooki), Brushes.Black, (_Kaisuu2_L + _Haba2_L) / 2, (_Y2_H + _Y2_3) / 2, stringFormat1)
        Else
            g.DrawString("層", New Font(FontName, Gojiooki), Brushes.Black, (_Kaisuu2_L + _Haba2_L) / 2, (_Y2_H + _Y2_3) / 2, stringFormat1)
        End If
        ' The glass-size title sits in header row 1 over width and height. The names go in row 2
        ' and the [mm] units in row 4, so row 3 is empty in these columns.
        g.DrawString("ガラス寸法", New Font(FontName, Gojiooki), Brushes.Black, (_Haba2_L + _SeiS_L) / 2, (_Y2_H + _Y2_1) / 2, stringFormat1)
        g.DrawString("幅", New Font(FontName, Gojiooki), Brushes.Black, (_Haba2_L + _Takasa2_L) / 2, (_Y2_1 + _Y2_2) / 2, stringFormat1)
        g.DrawString("高さ", New Font(FontName, Gojiooki), Brushes.Black, (_Takasa2_L + _SeiS_L) / 2, (_Y2_1 + _Y2_2) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(FontName, Gojiooki), Brushes.Black, (_Haba2_L + _Takasa2_L) / 2, (_Y2_3 + _Y2_4) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(FontName, Gojiooki), Brushes.Black, (_Takasa2_L + _SeiS_L) / 2, (_Y2_3 + _Y2_4) / 2, stringFormat1)
        ' Site-data loads get three headed blocks. The directly set case, below, heads only
        ' positive and a plain negative block, since the corner columns have zero width.
        If WelbeRa.Wind_load_set_Flag = False Then
            ' Each block title is centred from its block's start to the next block's start, so it
            ' also spans the 50 px space after the block. The positive title, for example, is
            ' centred at (210 + 480) / 2 = 345.
            g.DrawString("正圧", New Font(FontName, Gojiooki), Brushes.Black, (_SeiS_L + _FuS_L) / 2, (_Y2_H + _Y2_1) / 2, stringFormat1)
            ' The design and allowable names are in header row 2 and their units in row 4, with no
            ' rule between them. The thickness heading is also in row 2, the outdoor and indoor
            ' labels in row 3 under the rule at _Y2_2, and the [ミリ] units in row 4.
            g.DrawString("設計荷重", New Font(FontName, Gojiooki), Brushes.Black, (_SeiS_L + _SeiK_L) / 2, (_Y2_1 + _Y2_2) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(FontName, Gojiooki), Brushes.Black, (_SeiK_L + _SeiT_L) / 2, (_Y2_1 + _Y2_2) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName, Gojiooki), Brushes.Black, (_SeiS_L + _SeiK_L) / 2, (_Y2_3 + _Y2_4) / 2, stringFormat1)
            ' '[N/m  ]' is wider than '[m  ]', so the superscript moves 3 * 4 = 12 px right of the
            ' centre instead of 4.
            g.DrawString("2", New Font(FontName, FontSizeS), Brushes.Black, (_SeiS_L + _SeiK_L) / 2 + 3 * FontSizeSubScript, (_Y2_3 + _Y2_4) / 2 + LocalSubScriptY, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName, Gojiooki), Brushes.Black, (_SeiK_L + _SeiT_L) / 2, (_Y2_3 + _Y2_4) / 2, stringFormat1)
            g.DrawString("2", New Font(FontName, FontSizeS), Brushes.Black, (_SeiK_L + _SeiT_L) / 2 + 3 * FontSizeSubScript, (_Y2_3 + _Y2_4) / 2 + LocalSubScriptY, stringFormat1)
            g.DrawString("板厚", New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_L + _SeiT_R) / 2, (_Y2_1 + _Y2_2) / 2, stringFormat1)
            g.DrawString("室外側", New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_L + _SeiT_3) / 2, (_Y2_2 + _Y2_3) / 2, stringFormat1)
            g.DrawString("室内側", New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_3 + _SeiT_R) / 2, (_Y2_2 + _Y2_3) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_L + _SeiT_3) / 2, (_Y2_3 + _Y2_4) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_3 + _SeiT_R) / 2, (_Y2_3 + _Y2_4) / 2, stringFormat1)
            ' By default the negative title is centred at (480 + 750) / 2 = 615.
            g.DrawString("負圧（一般部）", New Font(FontName, Gojiooki), Brushes.Black, (_FuS_L + _GuS_L) / 2, (_Y2_H + _Y2_1) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(FontName, Gojiooki), Brushes.Black, (_FuS_L + _FuK_L) / 2, (_Y2_1 + _Y2_2) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(FontName, Gojiooki), Brushes.Black, (_FuK_L + _FuT_L) / 2, (_Y2_1 + _Y2_2) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName, Gojiooki), Brushes.Black, (_FuS_L + _FuK_L) / 2, (_Y2_3 + _Y2_4) / 2, stringFormat1)
            g.DrawString("2", New Font(FontName, FontSizeS), Brushes.Black, (_FuS_L + _FuK_L) / 2 + 3 * FontSizeSubScript, (_Y2_3 + _Y2_4) / 2 + LocalSubScriptY, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName, Gojiooki), Brushes.Black, (_FuK_L + _FuT_L) / 2, (_Y2_3 + _Y2_4) / 2, stringFormat1)
            g.DrawString("2", New Font(FontName, FontSizeS), Brushes.Black, (_FuK_L + _FuT_L) / 2 + 3 * FontSizeSubScript, (_Y2_3 + _Y2_4) / 2 + LocalSubScriptY, stringFormat1)
            g.DrawString("板厚", New Font(FontName, Gojiooki), Brushes.Black, (_FuT_L + _FuT_R) / 2, (_Y2_1 + _Y2_2) / 2, stringFormat1)
            g.DrawString("室外側", New Font(FontName, Gojiooki), Brushes.Black, (_FuT_L + _FuT_3) / 2, (_Y2_2 + _Y2_3) / 2, stringFormat1)
            g.DrawString("室内側", New Font(FontName, Gojiooki), Brushes.Black, (_FuT_3 + _FuT_R) / 2, (_Y2_2 + _Y2_3) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(FontName, Gojiooki), Brushes.Black, (_FuT_L + _FuT_3) / 2, (_Y2_3 + _Y2_4) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(FontName, Gojiooki), Brushes.Black, (_FuT_3 + _FuT_R) / 2, (_Y2_3 + _Y2_4) / 2, stringFormat1)
            ' The corner title spans _GuS_L to _Waku2_R, 750 to 1020, and is centred at 885.
            g.DrawString("負圧（隅角部）", New Font(FontName, Gojiooki), Brushes.Black, (_GuS_L + _Waku2_R) / 2, (_Y2_H + _Y2_1) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(FontName, Gojiooki), Brushes.Black, (_GuS_L + _GuK_L) / 2, (_Y2_1 + _Y2_2) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(FontName, Gojiooki), Brushes.Black, (_GuK_L + _GuT_L) / 2, (_Y2_1 + _Y2_2) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName, Gojiooki), Brushes.Black, (_GuS_L + _GuK_L) / 2, (_Y2_3 + _Y2_4) / 2, stringFormat1)
            g.DrawString("2", New Font(FontName, FontSizeS), Brushes.Black, (_GuS_L + _GuK_L) / 2 + 3 * FontSizeSubScript, (_Y2_3 + _Y2_4) / 2 + LocalSubScriptY, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName, Gojiooki), Brushes.Black, (_GuK_L + _GuT_L) / 2, (_Y2_3 + _Y2_4) / 2, stringFormat1)
            g.DrawString("2", New Font(FontName, FontSizeS), Brushes.Black, (_GuK_L + _GuT_L) / 2 + 3 * FontSizeSubScript, (_Y2_3 + _Y2_4) / 2 + LocalSubScriptY, stringFormat1)
            g.DrawString("板厚", New Font(FontName, Gojiooki), Brushes.Black, (_GuT_L + _GuT_R) / 2, (_Y2_1 + _Y2_2) / 2, stringFormat1)
            g.DrawString("室外側", New Font(FontName, Gojiooki), Brushes.Black, (_GuT_L + _GuT_3) / 2, (_Y2_2 + _Y2_3) / 2, stringFormat1)
            g.DrawString("室内側", New Font(FontName, Gojiooki), Brushes.Black, (_GuT_3 + _GuT_R) / 2, (_Y2_2 + _Y2_3) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(FontName, Gojiooki), Brushes.Black, (_GuT_L + _GuT_3) / 2, (_Y2_3 + _Y2_4) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(FontName, Gojiooki), Brushes.Black, (_GuT_3 + _GuT_R) / 2, (_Y2_3 + _Y2_4) / 2, stringFormat1)
        Else
            ' The positive headings in this branch match the other branch line for line. Only the
            ' negative title differs, and no corner headings are drawn.
            g.DrawString("正圧", New Font(FontName, Gojiooki), Brushes.Black, (_SeiS_L + _FuS_L) / 2, (_Y2_H + _Y2_1) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(FontName, Gojiooki), Brushes.Black, (_SeiS_L + _SeiK_L) / 2, (_Y2_1 + _Y2_2) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(FontName, Gojiooki), Brushes.Black, (_SeiK_L + _SeiT_L) / 2, (_Y2_1 + _Y2_2) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName, Gojiooki), Brushes.Black, (_SeiS_L + _SeiK_L) / 2, (_Y2_3 + _Y2_4) / 2, stringFormat1)
            g.DrawString("2", New Font(FontName, FontSizeS), Brushes.Black, (_SeiS_L + _SeiK_L) / 2 + 3 * FontSizeSubScript, (_Y2_3 + _Y2_4) / 2 + LocalSubScriptY, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName, Gojiooki), Brushes.Black, (_SeiK_L + _SeiT_L) / 2, (_Y2_3 + _Y2_4) / 2, stringFormat1)
            g.DrawString("2", New Font(FontName, FontSizeS), Brushes.Black, (_SeiK_L + _SeiT_L) / 2 + 3 * FontSizeSubScript, (_Y2_3 + _Y2_4) / 2 + LocalSubScriptY, stringFormat1)
            g.DrawString("板厚", New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_L + _SeiT_R) / 2, (_Y2_1 + _Y2_2) / 2, stringFormat1)
            g.DrawString("室外側", New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_L + _SeiT_3) / 2, (_Y2_2 + _Y2_3) / 2, stringFormat1)
            g.DrawString("室内側", New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_3 + _SeiT_R) / 2, (_Y2_2 + _Y2_3) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_L + _SeiT_3) / 2, (_Y2_3 + _Y2_4) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_3 + _SeiT_R) / 2, (_Y2_3 + _Y2_4) / 2, stringFormat1)
            ' '負圧' is centred from _FuS_L to _GuS_L, which here is 480 to 750: the negative block
            ' plus its trailing space.
            g.DrawString("負圧", New Font(FontName, Gojiooki), Brushes.Black, (_FuS_L + _GuS_L) / 2, (_Y2_H + _Y2_1) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(FontName, Gojiooki), Brushes.Black, (_FuS_L + _FuK_L) / 2, (_Y2_1 + _Y2_2) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(FontName, Gojiooki), Brushes.Black, (_FuK_L + _FuT_L) / 2, (_Y2_1 + _Y2_2) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName, Gojiooki), Brushes.Black, (_FuS_L + _FuK_L) / 2, (_Y2_3 + _Y2_4) / 2, stringFormat1)
            g.DrawString("2", New Font(FontName, FontSizeS), Brushes.Black, (_FuS_L + _FuK_L) / 2 + 3 * FontSizeSubScript, (_Y2_3 + _Y2_4) / 2 + LocalSubScriptY, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName, Gojiooki), Brushes.Black, (_FuK_L + _FuT_L) / 2, (_Y2_3 + _Y2_4) / 2, stringFormat1)
            g.DrawString("2", New Font(FontName, FontSizeS), Brushes.Black, (_FuK_L + _FuT_L) / 2 + 3 * FontSizeSubScript, (_Y2_3 + _Y2_4) / 2 + LocalSubScriptY, stringFormat1)
            g.DrawString("板厚", New Font(FontName, Gojiooki), Brushes.Black, (_FuT_L + _FuT_R) / 2, (_Y2_1 + _Y2_2) / 2, stringFormat1)
            g.DrawString("室外側", New Font(FontName, Gojiooki), Brushes.Black, (_FuT_L + _FuT_3) / 2, (_Y2_2 + _Y2_3) / 2, stringFormat1)
            g.DrawString("室内側", New Font(FontName, Gojiooki), Brushes.Black, (_FuT_3 + _FuT_R) / 2, (_Y2_2 + _Y2_3) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(FontName, Gojiooki), Brushes.Black, (_FuT_L + _FuT_3) / 2, (_Y2_3 + _Y2_4) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(FontName, Gojiooki), Brushes.Black, (_FuT_3 + _FuT_R) / 2, (_Y2_3 + _Y2_4) / 2, stringFormat1)
        End If

        '-----------------------------------------------------------------
        '板厚の表の横罫線を書く
        '-----------------------------------------------------------------
        g.DrawLine(New Pen(Color.Black), _Kaisuu2_L, _Y2_H, _Waku2_R, _Y2_H)
        ' The _Y2_1 rule starts at _Haba2_L, so '#' and the floor label keep one cell over the
        ' first three header rows.
        g.DrawLine(New Pen(Color.Black), _Haba2_L, _Y2_1, _Waku2_R, _Y2_1)
        ' Only the thickness parts get a rule at _Y2_2, separating the '板厚' heading from the
        ' outdoor and indoor labels. In the direct-load case the corner rule has zero length.
        g.DrawLine(New Pen(Color.Black), _SeiT_L, _Y2_2, _SeiT_R, _Y2_2)
        g.DrawLine(New Pen(Color.Black), _FuT_L, _Y2_2, _FuT_R, _Y2_2)
        g.DrawLine(New Pen(Color.Black), _GuT_L, _Y2_2, _GuT_R, _Y2_2)
        ' No rule is drawn at _Y2_3, so each name and its units share one cell. The rule at _Y2_4
        ' closes the header and is the top edge of data row 1.
        g.DrawLine(New Pen(Color.Black), _Kaisuu2_L, _Y2_4, _Waku2_R, _Y2_4)

        '-----------------------------------------------------------------
        '板厚の表のデータを書く
        '-----------------------------------------------------------------
        Dim _Waku2_Buttom As Single

        ' Thickness rows are 20 px tall. Row n spans _Y2_4 + (n - 1) * 20 to _Y2_4 + n * 20, and
        ' text sits at the centre.
        For n As Integer = 1 To ct
            ' Row n is centred at _Y2_4 + (n - 0.5) * 20. With _Y2_4 = 600, row 2 is centred at
            ' 630.
            g.DrawString(CStr(n), New Font(FontName, Gojiooki), Brushes.Black, (_No2_L + _Kaisuu2_L) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
            ' The floor value comes from the same dispW_kaisuu(n) as the first table, so both
            ' tables number and label their rows the same way.
            g.DrawString(CStr(WelbeRa.dispW_kaisuu(n)), New Font(FontName, Gojiooki), Brushes.Black, (_Kaisuu2_L + _Haba2_L) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
            ' This table repeats only width and height; the area stays in the first table.
            g.DrawString(WelbeRa.dispW_K_G_size(n, 0), New Font(FontName, Gojiooki), Brushes.Black, (_Haba2_L + _Takasa2_L) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_K_G_size(n, 1), New Font(FontName, Gojiooki), Brushes.Black, (_Takasa2_L + _SeiS_L) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)

            '-----------------------------------------------------------------
            '正圧
            '-----------------------------------------------------------------
            dispThickFlag = 1
            ' The second index of dispW_Sekkei_Fuuatsu, dispCalThickFlag, dispW_ReqThick_wall and
            ' dispW_ReqThick_KaJyu_KY_wall selects the case: 0 here, 1 for the negative block and
            ' 2 for the corner block. dispThickFlag was reset to 1 just before this cell. Any ××
            ' below clears it, and the allowable cell reads it only after every thickness cell of
            ' the case, so that cell has to stay last.
            g.DrawString(CStr(WelbeRa.dispW_Sekkei_Fuuatsu(n, 0)), New Font(FontName, Gojiooki), Brushes.Black, (_SeiS_L + _SeiK_L) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
            If WelbeRa.disp_Num_glass(n) = 0 Then
                ' A single pane checks dispCalThickFlag(n, 0) without the disp_K_G_Thick_No test
                ' used for rows with more panes. A value of 1 prints the required thickness in
                ' bold; anything else prints ×× and marks the case. The value spans the whole
                ' outdoor half (_SeiT_L to _SeiT_3, 330 to 380), and the indoor half shows '-'.
                If dispCalThickFlag(n, 0) = 1 Then
                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_SeiT_L + _SeiT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                Else
                    ' This ×× uses FontSize2 (8) in bold, smaller than the 10-point numbers.
                    ' Clearing dispThickFlag here is what later turns the allowable cell into ××
                    ' as well.
                    g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_SeiT_L + _SeiT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    dispThickFlag = 0
                End If
                g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_3 + _SeiT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
            End If
            If WelbeRa.disp_Num_glass(n) = 1 Then
                ' Gap code A or L puts the two panes on opposite sides, as in the makeup table
                ' where that gap sits in the middle column. Pane 0 fills the outdoor half and pane
                ' 1 the indoor half.
                If WelbeRa.dispW_G_G_gap(n, 0) = "A" Or WelbeRa.dispW_G_G_gap(n, 0) = "L" Then
                    ' A thickness number of -2 is the only case that looks at dispCalThickFlag. It
                    ' prints bold when the flag is 1 and ×× otherwise. Any other number prints the
                    ' stored thickness in regular weight and never clears dispThickFlag.
                    If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                        ' Every thickness cell of one case tests the same flag,
                        ' dispCalThickFlag(n, 0). The pane index only chooses which thickness
                        ' value is shown.
                        If dispCalThickFlag(n, 0) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_SeiT_L + _SeiT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_SeiT_L + _SeiT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        ' Bold numbers therefore appear only where the thickness number is -2 and
                        ' the flag is 1, or in a single-pane row whose flag is 1.
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_L + _SeiT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                    ' Pane 1 goes to the indoor half, _SeiT_3 to _SeiT_R (380-430), centred at
                    ' 405.
                    If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_SeiT_3 + _SeiT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_SeiT_3 + _SeiT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_3 + _SeiT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                Else
                    ' Any other one-gap code keeps both panes outdoors: pane 0 at _SeiT_L to
                    ' _SeiT_1, a '-' bar, and pane 1 at _SeiT_2 to _SeiT_3. The indoor half then
                    ' shows a single '-'.
                    If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_SeiT_L + _SeiT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_SeiT_L + _SeiT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_L + _SeiT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                    ' The bar is centred in its 10 px slot at 355. With pane 0 at 340 and pane 1
                    ' at 370, the outdoor half reads 'a - b'.
                    g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_1 + _SeiT_2) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_SeiT_2 + _SeiT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_SeiT_2 + _SeiT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_2 + _SeiT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                    g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_3 + _SeiT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                End If
            End If
            If WelbeRa.disp_Num_glass(n) = 2 Then
                ' With two gaps and the first coded A, pane 0 fills the outdoor half. Panes 1 and
                ' 2 share the indoor half either side of the bar (_SeiT_3 to _SeiT_4 and _SeiT_5
                ' to _SeiT_R).
                If WelbeRa.dispW_G_G_gap(n, 0) = "A" Then
                    If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_SeiT_L + _SeiT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_SeiT_L + _SeiT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_L + _SeiT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                    If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            ' Pane 1 takes the 20 px slot 380-400, centred at 390.
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_SeiT_3 + _SeiT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_SeiT_3 + _SeiT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_3 + _SeiT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                    ' The indoor bar sits at 400-410 (centre 405), and pane 2 at 410-430 (centre
                    ' 420).
                    g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_4 + _SeiT_5) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 2)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_SeiT_5 + _SeiT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_SeiT_5 + _SeiT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 2)), New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_5 + _SeiT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                ElseIf WelbeRa.dispW_G_G_gap(n, 0) = "L" And WelbeRa.dispW_G_G_gap(n, 1) = "V" Then
                    ' The L-then-V pair uses the same cell positions as the A case. The difference
                    ' between them shows only in the makeup table above, which omits the first
                    ' gapL value here.
                    If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_SeiT_L + _SeiT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_SeiT_L + _SeiT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_L + _SeiT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                    If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_SeiT_3 + _SeiT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_SeiT_3 + _SeiT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_3 + _SeiT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                    g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_4 + _SeiT_5) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 2)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_SeiT_5 + _SeiT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_SeiT_5 + _SeiT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 2)), New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_5 + _SeiT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                Else
                    ' Remaining two-gap codes put panes 0 and 1 outdoors either side of a bar.
                    ' Pane 2 fills the whole indoor half with no bar.
                    If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_SeiT_L + _SeiT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_SeiT_L + _SeiT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_L + _SeiT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                    ' The bar between outdoor panes 0 and 1 sits at 350-360, centre 355.
                    g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_1 + _SeiT_2) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_SeiT_2 + _SeiT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_SeiT_2 + _SeiT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_2 + _SeiT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                    If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            ' Pane 2 spans the whole indoor half, centred at (380 + 430) / 2 =
                            ' 405, with no bar on that side.
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 2)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_SeiT_3 + _SeiT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_SeiT_3 + _SeiT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 2)), New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_3 + _SeiT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                End If
            End If
            If WelbeRa.disp_Num_glass(n) = 3 Then
                ' Four panes place two per side, each pair split by a '-' bar. Each slot is 20 px
                ' wide: 330-350, 360-380, 380-400, 410-430 with default widths.
                If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                    If dispCalThickFlag(n, 0) = 1 Then
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_SeiT_L + _SeiT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_SeiT_L + _SeiT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_L + _SeiT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                End If
                ' Bars at 355 and 405 separate the two outdoor panes and the two indoor panes.
                g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_1 + _SeiT_2) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                    If dispCalThickFlag(n, 0) = 1 Then
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_SeiT_2 + _SeiT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_SeiT_2 + _SeiT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_2 + _SeiT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                End If
                If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                    If dispCalThickFlag(n, 0) = 1 Then
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 2)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_SeiT_3 + _SeiT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_SeiT_3 + _SeiT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 2)), New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_3 + _SeiT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                End If
                g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_4 + _SeiT_5) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                If WelbeRa.disp_K_G_Thick_No(n, 3) = -2 Then
                    If dispCalThickFlag(n, 0) = 1 Then
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 3)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_SeiT_5 + _SeiT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_SeiT_5 + _SeiT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 3)), New Font(FontName, Gojiooki), Brushes.Black, (_SeiT_5 + _SeiT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                End If
            End If
            ' The allowable-load cell shows ×× if any thickness cell of this case did; otherwise
            ' it shows dispW_ReqThick_KaJyu_KY_wall(n, 0, 0). The design load to its left is
            ' printed either way.
            If dispThickFlag = 1 Then
                ' The allowable load is read at third index 0 only. Each case has one allowable
                ' value, unlike the per-pane thickness values.
                g.DrawString(CStr(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(n, 0, 0)), New Font(FontName, Gojiooki), Brushes.Black, (_SeiK_L + _SeiT_L) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
            Else
                ' This ×× uses regular FontSize2, while the ×× marks in thickness cells are bold.
                g.DrawString("××", New Font(FontName, FontSize2), Brushes.Black, (_SeiK_L + _SeiT_L) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
            End If

            '-----------------------------------------------------------------
            '負圧（一般部）
            '-----------------------------------------------------------------
            dispThickFlag = 1
            ' The negative block repeats the positive logic with case index 1 and the _FuT_ edges.
            ' By default each of its cells sits 270 px right of the matching positive cell; the
            ' design load, for example, is centred at (480 + 540) / 2 = 510.
            g.DrawString(CStr(WelbeRa.dispW_Sekkei_Fuuatsu(n, 1)), New Font(FontName, Gojiooki), Brushes.Black, (_FuS_L + _FuK_L) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
            If WelbeRa.disp_Num_glass(n) = 0 Then
                ' For a single pane the thickness fills _FuT_L to _FuT_3 (600-650), centred at
                ' 625, and '-' fills the indoor half, centred at 675.
                If dispCalThickFlag(n, 1) = 1 Then
                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_FuT_L + _FuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                Else
                    ' A ×× here clears dispThickFlag for the negative case only. The positive
                    ' case's allowable cell has already been drawn from its own flag.
                    g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_FuT_L + _FuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    dispThickFlag = 0
                End If
                g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_FuT_3 + _FuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
            End If
            If WelbeRa.disp_Num_glass(n) = 1 Then
                ' The same gap-code test appears in the makeup table and in all three pressure
                ' blocks. Each copy decides its own layout, so changing the accepted codes in one
                ' place leaves the others as they were.
                If WelbeRa.dispW_G_G_gap(n, 0) = "A" Or WelbeRa.dispW_G_G_gap(n, 0) = "L" Then
                    If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                        If dispCalThickFlag(n, 1) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_FuT_L + _FuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_FuT_L + _FuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(FontName, Gojiooki), Brushes.Black, (_FuT_L + _FuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                    If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                        If dispCalThickFlag(n, 1) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_FuT_3 + _FuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_FuT_3 + _FuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(FontName, Gojiooki), Brushes.Black, (_FuT_3 + _FuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                Else
                    ' For other one-gap codes both panes go outdoors, at 600-620 and 630-650, with
                    ' '-' between them at 620-630.
                    If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                        If dispCalThickFlag(n, 1) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_FuT_L + _FuT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_FuT_L + _FuT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(FontName, Gojiooki), Brushes.Black, (_FuT_L + _FuT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                    g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_FuT_1 + _FuT_2) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                        If dispCalThickFlag(n, 1) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_FuT_2 + _FuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_FuT_2 + _FuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(FontName, Gojiooki), Brushes.Black, (_FuT_2 + _FuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                    ' The indoor half, 650-700, shows a single '-' centred at 675.
                    g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_FuT_3 + _FuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                End If
            End If
            If WelbeRa.disp_Num_glass(n) = 2 Then
                If WelbeRa.dispW_G_G_gap(n, 0) = "A" Then
                    If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                        If dispCalThickFlag(n, 1) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_FuT_L + _FuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_FuT_L + _FuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(FontName, Gojiooki), Brushes.Black, (_FuT_L + _FuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                    If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                        If dispCalThickFlag(n, 1) = 1 Then
                            ' Pane 1 of this layout takes 650-670, the first indoor slot, centred
                            ' at 660.
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_FuT_3 + _FuT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_FuT_3 + _FuT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(FontName, Gojiooki), Brushes.Black, (_FuT_3 + _FuT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                    ' The indoor bar sits at 670-680 (centre 675), between pane 1 at 650-670 and
                    ' pane 2 at 680-700.
                    g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_FuT_4 + _FuT_5) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                        If dispCalThickFlag(n, 1) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 2)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_FuT_5 + _FuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_FuT_5 + _FuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 2)), New Font(FontName, Gojiooki), Brushes.Black, (_FuT_5 + _FuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                ElseIf WelbeRa.dispW_G_G_gap(n, 0) = "L" And WelbeRa.dispW_G_G_gap(n, 1) = "V" Then
                    If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                        If dispCalThickFlag(n, 1) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_FuT_L + _FuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_FuT_L + _FuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(FontName, Gojiooki), Brushes.Black, (_FuT_L + _FuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                    If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                        If dispCalThickFlag(n, 1) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_FuT_3 + _FuT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_FuT_3 + _FuT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(FontName, Gojiooki), Brushes.Black, (_FuT_3 + _FuT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                    g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_FuT_4 + _FuT_5) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                        If dispCalThickFlag(n, 1) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 2)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_FuT_5 + _FuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_FuT_5 + _FuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 2)), New Font(FontName, Gojiooki), Brushes.Black, (_FuT_5 + _FuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                Else
                    If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                        If dispCalThickFlag(n, 1) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_FuT_L + _FuT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_FuT_L + _FuT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(FontName, Gojiooki), Brushes.Black, (_FuT_L + _FuT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                    g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_FuT_1 + _FuT_2) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                        If dispCalThickFlag(n, 1) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_FuT_2 + _FuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_FuT_2 + _FuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(FontName, Gojiooki), Brushes.Black, (_FuT_2 + _FuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                    ' Pane 2 fills the whole indoor half, 650 to 700, centred at 675.
                    If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                        If dispCalThickFlag(n, 1) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 2)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_FuT_3 + _FuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_FuT_3 + _FuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 2)), New Font(FontName, Gojiooki), Brushes.Black, (_FuT_3 + _FuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                End If
            End If
            ' Four panes in the negative block are centred at 610, 640, 660 and 690, with bars at
            ' 625 and 675.
            If WelbeRa.disp_Num_glass(n) = 3 Then
                If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                    If dispCalThickFlag(n, 1) = 1 Then
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_FuT_L + _FuT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_FuT_L + _FuT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(FontName, Gojiooki), Brushes.Black, (_FuT_L + _FuT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                End If
                g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_FuT_1 + _FuT_2) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                    If dispCalThickFlag(n, 1) = 1 Then
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_FuT_2 + _FuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_FuT_2 + _FuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(FontName, Gojiooki), Brushes.Black, (_FuT_2 + _FuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                End If
                If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                    If dispCalThickFlag(n, 1) = 1 Then
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 2)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_FuT_3 + _FuT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_FuT_3 + _FuT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 2)), New Font(FontName, Gojiooki), Brushes.Black, (_FuT_3 + _FuT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                End If
                g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_FuT_4 + _FuT_5) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                If WelbeRa.disp_K_G_Thick_No(n, 3) = -2 Then
                    If dispCalThickFlag(n, 1) = 1 Then
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 3)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_FuT_5 + _FuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_FuT_5 + _FuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 3)), New Font(FontName, Gojiooki), Brushes.Black, (_FuT_5 + _FuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                End If
            End If
            ' Same rule as the positive case: one ×× in this case's thicknesses replaces the
            ' allowable load with ××.
            If dispThickFlag = 1 Then
                ' The negative allowable load is centred at (540 + 600) / 2 = 570 by default.
                g.DrawString(CStr(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(n, 1, 0)), New Font(FontName, Gojiooki), Brushes.Black, (_FuK_L + _FuT_L) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
            Else
                g.DrawString("××", New Font(FontName, FontSize2), Brushes.Black, (_FuK_L + _FuT_L) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
            End If

            '-----------------------------------------------------------------
            '負圧（隅角部）
            '-----------------------------------------------------------------
            If WelbeRa.Wind_load_set_Flag = False Then
                ' The corner case is drawn only for site-data loads. With a directly set load,
                ' nothing is written in its zero-width columns, and dispThickFlag keeps the
                ' negative block's value, which this method does not read again before resetting
                ' it.
                dispThickFlag = 1
                ' Corner cells sit 270 px right of the negative ones; the design load is centred
                ' at (750 + 810) / 2 = 780.
                g.DrawString(CStr(WelbeRa.dispW_Sekkei_Fuuatsu(n, 2)), New Font(FontName, Gojiooki), Brushes.Black, (_GuS_L + _GuK_L) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                If WelbeRa.disp_Num_glass(n) = 0 Then
                    ' Index 2 of dispCalThickFlag governs every corner thickness cell.
                    If dispCalThickFlag(n, 2) = 1 Then
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_GuT_L + _GuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    Else
                        ' A ×× in the corner block clears dispThickFlag for the corner allowable
                        ' cell only.
                        g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_GuT_L + _GuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                    g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_GuT_3 + _GuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                End If
                If WelbeRa.disp_Num_glass(n) = 1 Then
                    If WelbeRa.dispW_G_G_gap(n, 0) = "A" Or WelbeRa.dispW_G_G_gap(n, 0) = "L" Then
                        If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_GuT_L + _GuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_GuT_L + _GuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(FontName, Gojiooki), Brushes.Black, (_GuT_L + _GuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_GuT_3 + _GuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_GuT_3 + _GuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(FontName, Gojiooki), Brushes.Black, (_GuT_3 + _GuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        End If
                    Else
                        ' For other one-gap codes both corner panes go outdoors, at 870-890 and
                        ' 900-920, with the bar at 890-900 (centre 895).
                        If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_GuT_L + _GuT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_GuT_L + _GuT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(FontName, Gojiooki), Brushes.Black, (_GuT_L + _GuT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_GuT_1 + _GuT_2) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_GuT_2 + _GuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_GuT_2 + _GuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(FontName, Gojiooki), Brushes.Black, (_GuT_2 + _GuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        End If
                        ' The corner indoor half, 920-970, shows a single '-' centred at 945.
                        g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_GuT_3 + _GuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                End If
                If WelbeRa.disp_Num_glass(n) = 2 Then
                    ' In the two-gap 'A' layout, pane 0 spans 870-920 (centre 895), and panes 1
                    ' and 2 sit at 920-940 and 950-970.
                    If WelbeRa.dispW_G_G_gap(n, 0) = "A" Then
                        If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_GuT_L + _GuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_GuT_L + _GuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(FontName, Gojiooki), Brushes.Black, (_GuT_L + _GuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_GuT_3 + _GuT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_GuT_3 + _GuT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(FontName, Gojiooki), Brushes.Black, (_GuT_3 + _GuT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        End If
                        ' The indoor bar sits at 940-950, centre 945.
                        g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_GuT_4 + _GuT_5) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 2)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_GuT_5 + _GuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_GuT_5 + _GuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 2)), New Font(FontName, Gojiooki), Brushes.Black, (_GuT_5 + _GuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        End If
                    ElseIf WelbeRa.dispW_G_G_gap(n, 0) = "L" And WelbeRa.dispW_G_G_gap(n, 1) = "V" Then
                        If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_GuT_L + _GuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_GuT_L + _GuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(FontName, Gojiooki), Brushes.Black, (_GuT_L + _GuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_GuT_3 + _GuT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_GuT_3 + _GuT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(FontName, Gojiooki), Brushes.Black, (_GuT_3 + _GuT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_GuT_4 + _GuT_5) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 2)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_GuT_5 + _GuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_GuT_5 + _GuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 2)), New Font(FontName, Gojiooki), Brushes.Black, (_GuT_5 + _GuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        End If
                    Else
                        ' For the remaining two-gap codes, panes 0 and 1 go outdoors, centred at
                        ' 880 and 910, and pane 2 spans the indoor half, centred at 945.
                        If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_GuT_L + _GuT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_GuT_L + _GuT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(FontName, Gojiooki), Brushes.Black, (_GuT_L + _GuT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_GuT_1 + _GuT_2) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_GuT_2 + _GuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_GuT_2 + _GuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(FontName, Gojiooki), Brushes.Black, (_GuT_2 + _GuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 2)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_GuT_3 + _GuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_GuT_3 + _GuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 2)), New Font(FontName, Gojiooki), Brushes.Black, (_GuT_3 + _GuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        End If
                    End If
                End If
                If WelbeRa.disp_Num_glass(n) = 3 Then
                    ' Four corner panes are centred at 880, 910, 930 and 960, with bars at 895 and
                    ' 945.
                    If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                        If dispCalThickFlag(n, 2) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_GuT_L + _GuT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_GuT_L + _GuT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(FontName, Gojiooki), Brushes.Black, (_GuT_L + _GuT_1) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                    g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_GuT_1 + _GuT_2) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                        If dispCalThickFlag(n, 2) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_GuT_2 + _GuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_GuT_2 + _GuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(FontName, Gojiooki), Brushes.Black, (_GuT_2 + _GuT_3) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                    If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                        If dispCalThickFlag(n, 2) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 2)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_GuT_3 + _GuT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_GuT_3 + _GuT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 2)), New Font(FontName, Gojiooki), Brushes.Black, (_GuT_3 + _GuT_4) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                    g.DrawString("-", New Font(FontName, Gojiooki), Brushes.Black, (_GuT_4 + _GuT_5) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(n, 3) = -2 Then
                        If dispCalThickFlag(n, 2) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 3)), New Font(FontName, Gojiooki, FontStyle.Bold), Brushes.Black, (_GuT_5 + _GuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(FontName, FontSize2, FontStyle.Bold), Brushes.Black, (_GuT_5 + _GuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 3)), New Font(FontName, Gojiooki), Brushes.Black, (_GuT_5 + _GuT_R) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                    End If
                End If
                ' The allowable load follows the same ×× rule as the other two cases, using index
                ' 2.
                If dispThickFlag = 1 Then
                    ' The corner allowable load is centred at (810 + 870) / 2 = 840 by default.
                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(n, 2, 0)), New Font(FontName, Gojiooki), Brushes.Black, (_GuK_L + _GuT_L) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                Else
                    g.DrawString("××", New Font(FontName, FontSize2), Brushes.Black, (_GuK_L + _GuT_L) / 2, (_Y2_4 + (n - 1) * Row2_H + _Y2_4 + n * Row2_H) / 2, stringFormat1)
                End If
            End If

            ' The last row's bottom becomes _Waku2_Buttom, which places the notes below.
            g.DrawLine(New Pen(Color.Black), _Kaisuu2_L, _Y2_4 + n * Row2_H, _Waku2_R, _Y2_4 + n * Row2_H)
            _Waku2_Buttom = _Y2_4 + n * Row2_H
        Next

        '-----------------------------------------------------------------
        '板厚の表の縦罫線を書く
        '-----------------------------------------------------------------
        g.DrawLine(New Pen(Color.Black), _Kaisuu2_L, _Y2_H, _Kaisuu2_L, _Waku2_Buttom)
        ' Vertical rules reach _Waku2_Buttom, the last data row's bottom, and the y where each
        ' rule starts decides which header cells it cuts. Rules from _Y2_H run through all four
        ' header rows. Rules from _Y2_1 leave header row 1 as one title cell. Rules from _Y2_2
        ' split only the outdoor and indoor labels.
        g.DrawLine(New Pen(Color.Black), _Haba2_L, _Y2_H, _Haba2_L, _Waku2_Buttom)
        ' _Takasa2_L starts at _Y2_1, so 'ガラス寸法' spans both width and height in header row 1.
        g.DrawLine(New Pen(Color.Black), _Takasa2_L, _Y2_1, _Takasa2_L, _Waku2_Buttom)
        g.DrawLine(New Pen(Color.Black), _SeiS_L, _Y2_H, _SeiS_L, _Waku2_Buttom)
        g.DrawLine(New Pen(Color.Black), _SeiK_L, _Y2_1, _SeiK_L, _Waku2_Buttom)
        g.DrawLine(New Pen(Color.Black), _SeiT_L, _Y2_1, _SeiT_L, _Waku2_Buttom)
        g.DrawLine(New Pen(Color.Black), _SeiT_3, _Y2_2, _SeiT_3, _Waku2_Buttom)
        g.DrawLine(New Pen(Color.Black), _SeiT_R, _Y2_1, _SeiT_R, _Waku2_Buttom)
        ' With Siji_No 7, _FuS_L equals _SeiT_R, so this rule lies on the one just drawn.
        g.DrawLine(New Pen(Color.Black), _FuS_L, _Y2_H, _FuS_L, _Waku2_Buttom)
        g.DrawLine(New Pen(Color.Black), _FuK_L, _Y2_1, _FuK_L, _Waku2_Buttom)
        g.DrawLine(New Pen(Color.Black), _FuT_L, _Y2_1, _FuT_L, _Waku2_Buttom)
        g.DrawLine(New Pen(Color.Black), _FuT_3, _Y2_2, _FuT_3, _Waku2_Buttom)
        g.DrawLine(New Pen(Color.Black), _FuT_R, _Y2_1, _FuT_R, _Waku2_Buttom)
        ' In the direct-load case _GuS_L to _Waku2_R all share one x (750). The corner rules and
        ' the right border are then drawn on top of each other, and the rule at _GuS_L closes the
        ' frame.
        g.DrawLine(New Pen(Color.Black), _GuS_L, _Y2_H, _GuS_L, _Waku2_Buttom)
        g.DrawLine(New Pen(Color.Black), _GuK_L, _Y2_1, _GuK_L, _Waku2_Buttom)
        g.DrawLine(New Pen(Color.Black), _GuT_L, _Y2_1, _GuT_L, _Waku2_Buttom)
        g.DrawLine(New Pen(Color.Black), _GuT_3, _Y2_2, _GuT_3, _Waku2_Buttom)
        g.DrawLine(New Pen(Color.Black), _GuT_R, _Y2_1, _GuT_R, _Waku2_Buttom)
        ' _Waku2_R starts at _Y2_H, so the right border runs the full height of the table.
        g.DrawLine(New Pen(Color.Black), _Waku2_R, _Y2_H, _Waku2_R, _Waku2_Buttom)

        '-----------------------------------------------------------------
        '画像を貼る
        '-----------------------------------------------------------------
        Dim _Pic_x As Single = _Kousei_x12
        ' The images are read from Result_image's picture boxes at this point and scaled to the
        ' given sizes. Both boxes must hold an image, since Graphics.DrawImage throws on Nothing.
        Dim WallImage As Image = Result_image.WallPictureBox.Image
        ' The wall image spans y 20 to 168, inside the project block, which ends at 240.
        g.DrawImage(WallImage, _Pic_x + Pic_Skip_W, Y_Item1_Top, K_G_size2_x, K_G_size2_y)
        Dim AbbrImage As Image = Result_image.GlassAbbrGPictureBox.Image
        ' The abbreviation image is 180 by 240, placed at the top of the first table's header.
        g.DrawImage(AbbrImage, _Pic_x + Pic_Skip_W, _WaritsukeYoriY_H, K_G_szie_d2_x, K_G_szie_d2_y)

        '-----------------------------------------------------------------
        '計算方法・注記を書く
        '-----------------------------------------------------------------
        Dim Notes_Y As Single = Y_Notes_Pic_Skip + _Waku2_Buttom
        ' The notes start at x = 10, the same left edge as both tables, because KeisanHouhou_X is
        ' 0.
        Dim Notes_X As Single = LeftMargin + KeisanHouhou_X
        Dim Notes_Line As Integer = 0
        ' The first note shares the line of its section label. The same holds for the two later
        ' sections.
        g.DrawString("計算方法", New Font(FontName, FontSize2), Brushes.Black, Notes_X, Notes_Y + Notes_Line * Y_Notes_Indent_Pic_Skip)
        g.DrawString(WelbeRa.Notes(2), New Font(FontName, FontSize2), Brushes.Black, Notes_X + X_Notes_Indent, Notes_Y + Notes_Line * Y_Notes_Indent_Pic_Skip)
        Notes_Line += 1
        g.DrawString(WelbeRa.Notes(6), New Font(FontName, FontSize2), Brushes.Black, Notes_X + X_Notes_Indent, Notes_Y + Notes_Line * Y_Notes_Indent_Pic_Skip)
        Notes_Line += 1
        g.DrawString(WelbeRa.Notes(9), New Font(FontName, FontSize2), Brushes.Black, Notes_X + X_Notes_Indent, Notes_Y + Notes_Line * Y_Notes_Indent_Pic_Skip)
        Notes_Line += 1
        g.DrawString(WelbeRa.Notes(10), New Font(FontName, FontSize2), Brushes.Black, Notes_X + X_Notes_Indent, Notes_Y + Notes_Line * Y_Notes_Indent_Pic_Skip)
        Notes_Line += 1
        g.DrawString("表の見方", New Font(FontName, FontSize2), Brushes.Black, Notes_X, Notes_Y + Notes_Line * Y_Notes_Indent_Pic_Skip)
        g.DrawString(WelbeRa.Notes(13), New Font(FontName, FontSize2), Brushes.Black, Notes_X + X_Notes_Indent, Notes_Y + Notes_Line * Y_Notes_Indent_Pic_Skip)
        Notes_Line += 1
        g.DrawString("ご注意", New Font(FontName, FontSize2), Brushes.Black, Notes_X, Notes_Y + Notes_Line * Y_Notes_Indent_Pic_Skip)
        g.DrawString(WelbeRa.Notes(18), New Font(FontName, FontSize2), Brushes.Black, Notes_X + X_Notes_Indent, Notes_Y + Notes_Line * Y_Notes_Indent_Pic_Skip)
        Notes_Line += 1
        g.DrawString(WelbeRa.Notes(19), New Font(FontName, FontSize2), Brushes.Black, Notes_X + X_Notes_Indent, Notes_Y + Notes_Line * Y_Notes_Indent_Pic_Skip)
        ' After this increment Notes_Line is 7, one more than the last line written, so the sheet
        ' ends 20 px below the last note's top.
        Notes_Line += 1

        ' Seven note lines are written, so the drawing ends 140 px below Notes_Y. With one row and
        ' B = 500 that gives 640 + 140 = 780, so the box becomes 1110 by 780.
        PicBox_bottom = CInt(Notes_Y + Notes_Line * Y_Notes_Indent_Pic_Skip)
        ' PicBox_W and PicBox_bottom are fields, so the next call's grey fill starts from these
        ' values. The box is resized before the image is assigned, and the size test below reads
        ' the two fields, not the box.
        ReqThickPictureBox.Size = New Size(PicBox_W, PicBox_bottom)
        ' The Graphics object is released before the bitmap is handed over. From then on the
        ' bitmap belongs to ReqThickPictureBox as its Image.
        g.Dispose()
        ' A sheet taller than the box it was drawn for is drawn again at the size just set.
        If dest.Width < PicBox_W OrElse dest.Height < PicBox_bottom Then
            ' The undersized bitmap is released before the recursive call, which creates a new one
            ' from ReqThickPictureBox's new size. If the box took that size, the second pass's
            ' bitmap passes this test and is kept.
            dest.Dispose()
            ' The second pass repeats every step from the start, including the reads from WelbeRa
            ' and Result_image, and the grey fill then uses the PicBox_W and PicBox_bottom set in
            ' this pass.
            Result_display()
            ' Return skips the assignment below, because the recursive call has already set the
            ' image.
            Return
        End If
        ' This is reached when dest is at least as large as the sheet. A bitmap larger than the
        ' sheet is kept at its own size.
        ReqThickPictureBox.Image = dest

    End Sub

End Class
