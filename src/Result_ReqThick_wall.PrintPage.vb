Imports System.Drawing.Printing

Partial Public Class Result_ReqThick_wall
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles one PrintPage event and draws one page. Page 1 holds, from top to bottom, the title
    ''' and calculation conditions, the glass table, the required-thickness table and the notes,
    ''' with two images to the right of the tables. Later pages carry only the two tables with their
    ''' headers. The row data is read through WelbeRa, the row range of the page comes from ns and
    ''' ne, and np decides whether another page follows. sender is never read.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' Static keeps the page number between PrintPage calls of one print run. Because the
        ' procedure is not Shared, each instance of this form has its own counter. PrintForm
        ' sets print_restart before each job, so the counter starts every job at page 1.
        ' Every page-dependent choice below depends on it: the conditions block, the drawings,
        ' the notes, the row range and the 400 floor.
        Static nowPageCnt As Integer = 1
        ' The reset is checked before nowPageCnt is read anywhere else. The first call of a new
        ' job therefore takes every page-1 branch, even if an earlier job stopped before reaching
        ' its last page and left the counter mid-run.
        If print_restart Then
            nowPageCnt = 1
            ' The flag is cleared at once so the later PrintPage calls of the same job keep
            ' counting. If it stayed set, every call would reset the counter to 1, and with np
            ' above 1 the run would keep printing page 1.
            print_restart = False
        End If

        ' stringFormat1 is a class field, centred both ways and set again on every page. Every
        ' table DrawString passes it, so the X and Y given are cell centres, computed as (left
        ' + right) / 2 and (top + bottom) / 2. Calls without it (the conditions block and the
        ' notes) place text by its top-left corner.
        stringFormat1.Alignment = StringAlignment.Center
        ' Both alignments are written on every call rather than once. Each page therefore starts
        ' from centred text even if stringFormat1 was changed between calls.
        stringFormat1.LineAlignment = StringAlignment.Center

        '------------------------------------------------------
        '印刷するときのフォント設定
        '------------------------------------------------------
        Dim kugiri As Single = 0.64
        ' Every layout length below except Rec_set_Ui, Rec_top_Ui and the 400 floor is
        ' multiplied by kugiri, and the font sizes by thumbSize. Both are 0.64, so tables and
        ' text scale together. Coordinates are in e.Graphics page units, which are hundredths
        ' of an inch with the default print page unit; font sizes are points.
        Dim thumbSize As Single = 0.64
        ' Sizes after scaling: FontHi 6.4, FontHi05 5.44, FontHi15 5.12 and fontKai 4.48.
        ' FontHi15 is used for "××" and for the notes, and fontKai for the superscript "2".
        Dim FontHi As Single = 10 * thumbSize
        ' FontHi05 has a single use: the value in the 地表面粗度区分 row when Sodo_No is 1.
        Dim FontHi05 As Single = 8.5 * thumbSize
        ' FontHi15, at 5.12, is smaller than both FontHi and FontHi05. It is used for the bold
        ' "××" in thickness cells, the regular "××" in allowable-load and deflection cells, and
        ' every note line and note heading.
        Dim FontHi15 As Single = 8 * thumbSize
        ' Every Font in this method is built from this one family name, so changing it changes the
        ' whole printout. A new Font object is created for each DrawString call.
        Dim fontName As String = "MS UI Gothic"
        ' fontKai (4.48) serves only the superscript 2 in the m2 and N/m2 unit labels.
        Dim fontKai As Single = 7 * thumbSize
        ' fontT = 2.56 and fontT_top = -1.92 are the x and y nudges of the superscript "2"
        ' from the centre of its unit label.
        Dim fontT As Single = 4 * kugiri
        ' fontT and fontT_top scale with kugiri, while the font sizes scale with thumbSize. Both
        ' factors are 0.64 here. The superscript keeps its place relative to its label only while
        ' the two factors stay equal.
        Dim fontT_top As Single = -3 * kugiri

        ' PicBox_W is a class field; here it is set to CInt(1110 * 0.64) = 710.
        PicBox_W = CInt(1110 * kugiri)

        '------------------------------------------------------
        '上段（計算条件）の大きさ
        '------------------------------------------------------
        Dim Rec_set_Ui As Single = 50
        ' The left margin (50) and top margin (45) are not scaled by kugiri, unlike the widths
        ' and heights around them.
        Dim Rec_top_Ui As Single = 45
        ' Width of the group-heading column of the conditions block, 51.2. Item names begin at its
        ' right edge.
        Dim Rec_kaisuu_w As Single = 80 * kugiri
        ' Width of the item-name column, 128. Longer item names are not wrapped or clipped,
        ' because DrawString is given only a starting point.
        Dim Rec_sekkei_fuuatsu_w As Single = 200 * kugiri
        ' Width of the value column, 217.6. It decides only where the conditions rules end
        ' (446.8). Values are drawn from a point and are not limited to this width.
        Dim Rec_Dmax_w As Single = 340 * kugiri
        ' Row pitch of the conditions block, 12.8 on page 1. It is set to 0 on later pages.
        Dim Rec_Y_w As Single = 20 * kugiri
        ' Offset of condition text below its row rule, 3.2. It is zeroed together with Rec_Y_w on
        ' later pages, where no condition text is drawn.
        Dim Rec_Y_top_Ui As Single = 5 * kugiri
        ' Zero width, so the "#" column starts right at the left margin.
        Dim Rec_hyousuu_w As Single = 0 * kugiri
        ' Gap between the bottom rule of the conditions block and the top of the glass table,
        ' 12.8. It is added on every page, so on later pages the glass table starts at 45 + 12.8 =
        ' 57.8.
        Dim Rec_Y_top As Single = 20 * kugiri
        Dim Rec1_hh As Single = 20 * kugiri
        ' Header rows are Rec1_hh = 12.8 high and glass rows Rec1_h = 32. A glass row has room
        ' for the two-line layer text placed about 10.7 above and below its centre.
        Dim Rec1_h As Single = 50 * kugiri

        '------------------------------------------------------
        'ガラス構成表の列幅
        '------------------------------------------------------
        Dim Rec1_w1 As Single = 50 * kugiri
        Dim Rec1_w2 As Single = 50 * kugiri
        ' Ground-height column, 38.4. This is the width removed from the table when
        ' Wind_load_set_Flag is True.
        Dim Rec1_w3 As Single = 60 * kugiri
        ' The two dimension columns and the area column (w6) are 32 each, so ガラス寸法 spans 96.
        Dim Rec1_w4 As Single = 50 * kugiri
        Dim Rec1_w5 As Single = 50 * kugiri
        Dim Rec1_w6 As Single = 50 * kugiri
        Dim Rec1_w7 As Single = 70 * kugiri
        Dim Rec1_w8 As Single = 30 * kugiri
        Dim Rec1_w9 As Single = 70 * kugiri
        Dim Rec1_w10 As Single = 30 * kugiri
        Dim Rec1_w11 As Single = 70 * kugiri
        Dim Rec1_w12 As Single = 30 * kugiri
        Dim Rec1_w13 As Single = 70 * kugiri
        Dim Rec1_w14 As Single = 30 * kugiri
        Dim Rec1_w15 As Single = 70 * kugiri
        Dim Rec1_w16 As Single = 30 * kugiri
        Dim Rec1_w17 As Single = 70 * kugiri
        ' Zero by default, so Rec1_X18 equals Rec1_X13 (530) unless Siji_No is 3 to 6.
        Dim Rec1_w18 As Single = 0 * kugiri
        ' These overrides replace the widths declared just above. The layer area becomes four
        ' pane slots of 51.2 (X6-X7, X8-X9, X10-X11, X12-X13) alternating with three gap slots
        ' of 25.6. Widths w14 to w17 are zero, so Rec1_X13 through Rec1_X17 coincide.
        Rec1_w7 = 80 * kugiri
        Rec1_w8 = 40 * kugiri
        Rec1_w9 = 80 * kugiri
        Rec1_w10 = 40 * kugiri
        Rec1_w11 = 80 * kugiri
        Rec1_w12 = 40 * kugiri
        Rec1_w13 = 80 * kugiri
        Rec1_w14 = 0 * kugiri
        Rec1_w15 = 0 * kugiri
        Rec1_w16 = 0 * kugiri
        Rec1_w17 = 0 * kugiri

        ' Siji_No 3 to 6 widen only the strip after Rec1_X17, by 32. Nothing is written in
        ' that strip. The header rules run to Rec1_X18 and both drawings are placed from
        ' Rec1_X18, so these values push the drawings 32 units right.
        If WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Or WelbeRa.Siji_No = 6 Then
            Rec1_w18 = 50 * kugiri
        End If

        '------------------------------------------------------
        '板厚表の列幅
        '------------------------------------------------------
        Dim Rec2_w0 As Single = 0 * kugiri
        ' Gap of 12.8 between the bottom of the glass table (or the 400 floor on page 1) and the
        ' top of the thickness table.
        Dim Rec2_top As Single = 20 * kugiri
        ' Header rows and data rows are both 12.8 high. The header has four rows, and each data
        ' row holds a single line of text.
        Dim Rec2_hh As Single = 20 * kugiri
        Dim Rec2_h As Single = 20 * kugiri
        ' The # column, floor column and two size columns are 32 each, so the first pressure group
        ' begins at X4 = 178.
        Dim Rec2_w1 As Single = 50 * kugiri
        Dim Rec2_w2 As Single = 50 * kugiri
        Dim Rec2_w3 As Single = 50 * kugiri
        Dim Rec2_w4 As Single = 50 * kugiri
        ' Each pressure group has these columns: design load 38.4 and allowable load 38.4, then
        ' six thickness slots of 12.8, 6.4, 12.8, 12.8, 6.4 and 12.8, then the deflection column
        ' of 32. The 6.4 slots hold the "-" between two panes that share a zone, which makes each
        ' zone 32 wide.
        Dim Rec2_w5 As Single = 60 * kugiri
        Dim Rec2_w6 As Single = 60 * kugiri
        Dim Rec2_w7 As Single = 20 * kugiri
        Dim Rec2_w8 As Single = 10 * kugiri
        Dim Rec2_w9 As Single = 20 * kugiri
        Dim Rec2_w10 As Single = 20 * kugiri
        Dim Rec2_w11 As Single = 10 * kugiri
        Dim Rec2_w12 As Single = 20 * kugiri
        ' Deflection column of the positive group. w22 and w31 are the matching columns of the two
        ' negative groups.
        Dim Rec2_w13 As Single = 50 * kugiri
        Dim Rec2_w14 As Single = 60 * kugiri
        Dim Rec2_w15 As Single = 60 * kugiri
        Dim Rec2_w16 As Single = 20 * kugiri
        Dim Rec2_w17 As Single = 10 * kugiri
        Dim Rec2_w18 As Single = 20 * kugiri
        Dim Rec2_w19 As Single = 20 * kugiri
        Dim Rec2_w20 As Single = 10 * kugiri
        Dim Rec2_w21 As Single = 20 * kugiri
        Dim Rec2_w22 As Single = 50 * kugiri
        Dim Rec2_w23 As Single = 60 * kugiri
        Dim Rec2_w24 As Single = 60 * kugiri
        Dim Rec2_w25 As Single = 20 * kugiri
        Dim Rec2_w26 As Single = 10 * kugiri
        Dim Rec2_w27 As Single = 20 * kugiri
        Dim Rec2_w28 As Single = 20 * kugiri
        Dim Rec2_w29 As Single = 10 * kugiri
        Dim Rec2_w30 As Single = 20 * kugiri
        Dim Rec2_w31 As Single = 50 * kugiri

        ' With Siji_No 0 the three deflection columns (w13, w22, w31) shrink to zero. They are
        ' filled only for Siji_No 1 or 2; for other non-zero values they keep their 32 width
        ' and stay blank.
        If WelbeRa.Siji_No = 0 Then
            Rec2_w13 = 0 * kugiri
            Rec2_w22 = 0 * kugiri
            Rec2_w31 = 0 * kugiri
        End If

        ' Drawing sizes after CInt: the wall drawing is 134 x 95 and the glass drawing 115 x
        ' 154. Rec_Image_space (12.8) separates them from the glass table.
        Dim Rec_Image_space As Single = 20 * kugiri
        Dim PicBox_Image_W As Integer = CInt(210 * kugiri) 'サムネイル幅
        Dim PicBox_Image_H As Integer = CInt(148 * kugiri)
        Dim PicBox_Image_W2 As Integer = CInt(180 * kugiri) 'サムネイル幅
        Dim PicBox_Image_H2 As Integer = CInt(240 * kugiri)

        ' Notes start 12.8 below the thickness table at the left margin. Each note line is
        ' 12.8 high, and note text is indented 44.8 past its heading.
        Dim a1_sign_Yoko_Ui As Single = 0 * kugiri
        Dim a1_sign_Tate_Ui As Single = 20 * kugiri
        Dim Rec_Notes_h As Single = 20 * kugiri
        Dim Rec_Notes_w As Single = 70 * kugiri

        '------------------------------------------------------
        '一段目と二段目
        '------------------------------------------------------
        If nowPageCnt = 1 Then
            Rec_Y_w = Rec_Y_w
            Rec_Y_top_Ui = Rec_Y_top_Ui
        Else
            ' Zeroing Rec_Y_top_Ui has no layout effect on later pages, because only the page-1
            ' conditions block reads it.
            Rec_Y_w = 0
            Rec_Y_top_Ui = 0
        End If

        ' Each conditions row is 12.8 high. dispMaxB_Y, the bottom rule of the block, lands at
        ' 45 + 12 * 12.8 = 198.6 on page 1.
        Dim Rec_Part_Y As Single = Rec_top_Ui + 1 * Rec_Y_w
        ' Rows are stacked in the order printed: part, support, calculation, site, V0, building
        ' type, height, short side, corner width, roughness and return period. Row 0, above
        ' Rec_Part_Y, holds the title.
        Dim Rec_Siji_Y As Single = Rec_top_Ui + 2 * Rec_Y_w
        Dim Rec_Cal_Y As Single = Rec_top_Ui + 3 * Rec_Y_w
        Dim Rec_Site_Y As Single = Rec_top_Ui + 4 * Rec_Y_w
        Dim Rec_V0_Y As Single = Rec_top_Ui + 5 * Rec_Y_w
        Dim Rec_Tmono_Y As Single = Rec_top_Ui + 6 * Rec_Y_w
        Dim Rec_Height_Y As Single = Rec_top_Ui + 7 * Rec_Y_w
        Dim Rec_Haba_Y As Single = Rec_top_Ui + 8 * Rec_Y_w
        Dim Rec_Corner_Y As Single = Rec_top_Ui + 9 * Rec_Y_w
        Dim Rec_Sodo_Y As Single = Rec_top_Ui + 10 * Rec_Y_w
        Dim Rec_Sai_Y As Single = Rec_top_Ui + 11 * Rec_Y_w
        Dim dispMaxB_Y As Single = Rec_top_Ui + 12 * Rec_Y_w

        ' Column edges of the conditions block are 50, 101.2, 229.2 and 446.8. Group headings
        ' sit at 50, item names at 101.2 and values at 229.2.
        Dim Rec_TopLeft_W As Single = Rec_set_Ui + Rec_kaisuu_w
        ' Right edge of the item-name column, 229.2. Condition values start here.
        Dim Rec_TopRight_W As Single = Rec_TopLeft_W + Rec_sekkei_fuuatsu_w
        ' Right end of every rule in the conditions block, 446.8.
        Dim Rec_end_right As Single = Rec_TopRight_W + Rec_Dmax_w

        '------------------------------------------------------
        '計算条件
        '------------------------------------------------------
        If nowPageCnt = 1 Then

            ' The title sits in row 0, 3.2 below Rec_top_Ui (y 48.2). Bldg_name is appended with
            ' no separator, so any spacing has to be part of Bldg_name itself.
            e.Graphics.DrawString("板ガラスの耐風圧検討" & WelbeRa.Bldg_name, New Font(fontName, FontHi), Brushes.Black, Rec_set_Ui, Rec_top_Ui + Rec_Y_top_Ui)

            ' Group headings go at the left margin. Rec_Y_top_Ui (3.2) lowers each text a
            ' little below its row rule.
            e.Graphics.DrawString("検討部位", New Font(fontName, FontHi), Brushes.Black, Rec_set_Ui, Rec_Part_Y + Rec_Y_top_Ui)
            e.Graphics.DrawString("支持方法", New Font(fontName, FontHi), Brushes.Black, Rec_set_Ui, Rec_Siji_Y + Rec_Y_top_Ui)
            e.Graphics.DrawString("計算内容", New Font(fontName, FontHi), Brushes.Black, Rec_set_Ui, Rec_Cal_Y + Rec_Y_top_Ui)
            e.Graphics.DrawString("設計荷重", New Font(fontName, FontHi), Brushes.Black, Rec_set_Ui, Rec_Site_Y + Rec_Y_top_Ui)

            ' Item names of the load group start at Rec_TopLeft_W, one per row from the site row
            ' to the return-period row. They are printed whatever Wind_load_set_Flag holds; only
            ' their values depend on the flag.
            e.Graphics.DrawString("建設予定地", New Font(fontName, FontHi), Brushes.Black, Rec_TopLeft_W, Rec_Site_Y + Rec_Y_top_Ui)
            e.Graphics.DrawString("基準風速", New Font(fontName, FontHi), Brushes.Black, Rec_TopLeft_W, Rec_V0_Y + Rec_Y_top_Ui)
            e.Graphics.DrawString("建物の型", New Font(fontName, FontHi), Brushes.Black, Rec_TopLeft_W, Rec_Tmono_Y + Rec_Y_top_Ui)
            e.Graphics.DrawString("建物の高さと軒の高さとの平均H", New Font(fontName, FontHi), Brushes.Black, Rec_TopLeft_W, Rec_Height_Y + Rec_Y_top_Ui)
            e.Graphics.DrawString("建物の短辺長さb", New Font(fontName, FontHi), Brushes.Black, Rec_TopLeft_W, Rec_Haba_Y + Rec_Y_top_Ui)
            e.Graphics.DrawString("隅角部のコーナーからの幅a'", New Font(fontName, FontHi), Brushes.Black, Rec_TopLeft_W, Rec_Corner_Y + Rec_Y_top_Ui)
            e.Graphics.DrawString("地表面粗度区分", New Font(fontName, FontHi), Brushes.Black, Rec_TopLeft_W, Rec_Sodo_Y + Rec_Y_top_Ui)
            e.Graphics.DrawString("再現期間", New Font(fontName, FontHi), Brushes.Black, Rec_TopLeft_W, Rec_Sai_Y + Rec_Y_top_Ui)

            ' The corner width a' is one tenth of the smaller of 2 * Hi and Haba. Example: Hi
            ' = 20 and Haba = 30 give min(40, 30) = 30, so a' = 3. It is computed on every
            ' first page but printed only when Wind_load_set_Flag is False.
            Dim sideMin As Single = 2 * WelbeRa.Hi
            If WelbeRa.Haba < sideMin Then
                sideMin = WelbeRa.Haba
            End If
            ' s_min is formatted with Format1, while Hi and Haba use Format2. The corner width can
            ' therefore show a different number of decimals from the two values it is derived
            ' from.
            Dim s_min As String = Format(sideMin * 0.1, WelbeRa.Format1)
            Dim Hi_F As String = Format(WelbeRa.Hi, WelbeRa.Format2)
            Dim Haba_F As String = Format(WelbeRa.Haba, WelbeRa.Format2)

            ' Each of these three rows looks up a name by number in its array. OptSelected_No,
            ' Siji_No and Cal_No must be valid indexes of OptSelected_Name, Siji_Houhou and
            ' Cal_Name, or the lookup throws. These rows are printed whatever Wind_load_set_Flag
            ' holds.
            e.Graphics.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(fontName, FontHi), Brushes.Black, Rec_TopLeft_W, Rec_Part_Y + Rec_Y_top_Ui)
            e.Graphics.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(fontName, FontHi), Brushes.Black, Rec_TopLeft_W, Rec_Siji_Y + Rec_Y_top_Ui)
            e.Graphics.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(fontName, FontHi), Brushes.Black, Rec_TopLeft_W, Rec_Cal_Y + Rec_Y_top_Ui)

            ' With Wind_load_set_Flag False the site conditions are printed; when True, every
            ' value cell shows "-". The same flag also removes the height column of the glass
            ' table and the negative-pressure groups of the thickness table. It has to hold
            ' one value for all pages of a run, or the pages will disagree.
            If WelbeRa.Wind_load_set_Flag = False Then

                ' The site name is printed only when V0_set_Flag is True and is replaced by
                ' "-" otherwise; V0 itself is printed either way.
                If WelbeRa.V0_set_Flag = True Then
                    ' disp_pref and disp_city are joined with one space.
                    e.Graphics.DrawString(WelbeRa.disp_pref & " " & WelbeRa.disp_city, New Font(fontName, FontHi), Brushes.Black, Rec_TopRight_W, Rec_Site_Y + Rec_Y_top_Ui)
                Else
                    e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, Rec_TopRight_W, Rec_Site_Y + Rec_Y_top_Ui)
                End If
                ' V0 is concatenated directly, so it prints in its default string form, with no
                ' format string unlike Hi and Haba.
                e.Graphics.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(fontName, FontHi), Brushes.Black, Rec_TopRight_W, Rec_V0_Y + Rec_Y_top_Ui)
                ' Tmono_No indexes Tmono_Name and, like the other name lookups, must be in range.
                e.Graphics.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(fontName, FontHi), Brushes.Black, Rec_TopRight_W, Rec_Tmono_Y + Rec_Y_top_Ui)
                e.Graphics.DrawString(Hi_F & "  [m]", New Font(fontName, FontHi), Brushes.Black, Rec_TopRight_W, Rec_Height_Y + Rec_Y_top_Ui)
                e.Graphics.DrawString(Haba_F & "  [m]", New Font(fontName, FontHi), Brushes.Black, Rec_TopRight_W, Rec_Haba_Y + Rec_Y_top_Ui)
                e.Graphics.DrawString(s_min & "  [m]", New Font(fontName, FontHi), Brushes.Black, Rec_TopRight_W, Rec_Corner_Y + Rec_Y_top_Ui)
                ' Only Sodo_No 1 prints its name in the smaller FontHi05 (5.44 pt).
                If WelbeRa.Sodo_No = 1 Then
                    e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(fontName, FontHi05), Brushes.Black, Rec_TopRight_W, Rec_Sodo_Y + Rec_Y_top_Ui)
                Else
                    e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(fontName, FontHi), Brushes.Black, Rec_TopRight_W, Rec_Sodo_Y + Rec_Y_top_Ui)
                End If
                ' With RepPer_Flag True the return period comes from the Sai_Name table;
                ' otherwise sai_dir is printed through CStr.
                If WelbeRa.RepPer_Flag = True Then
                    ' Sai_No is read only in this branch. When RepPer_Flag is False its value does
                    ' not matter.
                    e.Graphics.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(fontName, FontHi), Brushes.Black, Rec_TopRight_W, Rec_Sai_Y + Rec_Y_top_Ui)
                Else
                    ' sai_dir is printed bare, with no unit text after it.
                    e.Graphics.DrawString(CStr(WelbeRa.sai_dir), New Font(fontName, FontHi), Brushes.Black, Rec_TopRight_W, Rec_Sai_Y + Rec_Y_top_Ui)
                End If

            ElseIf WelbeRa.Wind_load_set_Flag = True Then
                ' The item names above are still printed in this case. Only the value column
                ' becomes eight "-" cells, one for each row from the site row to the return-period
                ' row.
                e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, Rec_TopRight_W, Rec_Site_Y + Rec_Y_top_Ui)
                e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, Rec_TopRight_W, Rec_V0_Y + Rec_Y_top_Ui)
                e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, Rec_TopRight_W, Rec_Tmono_Y + Rec_Y_top_Ui)
                e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, Rec_TopRight_W, Rec_Height_Y + Rec_Y_top_Ui)
                e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, Rec_TopRight_W, Rec_Haba_Y + Rec_Y_top_Ui)
                e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, Rec_TopRight_W, Rec_Corner_Y + Rec_Y_top_Ui)
                e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, Rec_TopRight_W, Rec_Sodo_Y + Rec_Y_top_Ui)
                e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, Rec_TopRight_W, Rec_Sai_Y + Rec_Y_top_Ui)
            End If

            ' One-point rules separate the heading groups: the top, above 設計荷重 and the bottom.
            ' Half-point rules separate items. Rules from the V0 row down start at
            ' Rec_TopLeft_W, leaving the 設計荷重 heading cell open across its rows.
            e.Graphics.DrawLine(New Pen(Color.Black, 1), Rec_set_Ui, Rec_Part_Y, Rec_end_right, Rec_Part_Y)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec_set_Ui, Rec_Siji_Y, Rec_end_right, Rec_Siji_Y)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec_set_Ui, Rec_Cal_Y, Rec_end_right, Rec_Cal_Y)
            e.Graphics.DrawLine(New Pen(Color.Black, 1), Rec_set_Ui, Rec_Site_Y, Rec_end_right, Rec_Site_Y)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec_TopLeft_W, Rec_V0_Y, Rec_end_right, Rec_V0_Y)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec_TopLeft_W, Rec_Tmono_Y, Rec_end_right, Rec_Tmono_Y)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec_TopLeft_W, Rec_Height_Y, Rec_end_right, Rec_Height_Y)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec_TopLeft_W, Rec_Haba_Y, Rec_end_right, Rec_Haba_Y)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec_TopLeft_W, Rec_Corner_Y, Rec_end_right, Rec_Corner_Y)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec_TopLeft_W, Rec_Sodo_Y, Rec_end_right, Rec_Sodo_Y)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec_TopLeft_W, Rec_Sai_Y, Rec_end_right, Rec_Sai_Y)
            ' The closing rule lies at dispMaxB_Y (198.6 on page 1). The glass table begins one
            ' Rec_Y_top (12.8) below it.
            e.Graphics.DrawLine(New Pen(Color.Black, 1), Rec_set_Ui, dispMaxB_Y, Rec_end_right, dispMaxB_Y)
        End If

        '------------------------------------------------------
        'ガラス構成表
        '------------------------------------------------------
        Dim Rec1_Y0 As Single = dispMaxB_Y + Rec_Y_top
        ' The header has three rows: group titles in the first, column names in the second and
        ' units in the third. Data rows start at Rec1_Y3.
        Dim Rec1_Y1 As Single = Rec1_Y0 + 1 * Rec1_hh
        Dim Rec1_Y2 As Single = Rec1_Y0 + 2 * Rec1_hh
        Dim Rec1_Y3 As Single = Rec1_Y0 + 3 * Rec1_hh
        ' Rec_hyousuu_w is zero, so X0 is the left margin, 50.
        Dim Rec1_X0 As Single = Rec_set_Ui + Rec_hyousuu_w
        Dim Rec1_X1 As Single = Rec1_X0 + Rec1_w1
        Dim Rec1_X2 As Single = Rec1_X1 + Rec1_w2
        ' With Wind_load_set_Flag True the ground-height column gets zero width by making X3
        ' equal X2. Everything to its right shifts left by 38.4.
        Dim Rec1_X3 As Single
        If WelbeRa.Wind_load_set_Flag = False Then
            Rec1_X3 = Rec1_X2 + Rec1_w3
        Else
            Rec1_X3 = Rec1_X2
        End If
        ' With Wind_load_set_Flag False the edges are X3 152.4, X4 184.4, X5 216.4 and X6 248.4.
        ' The layer slots then end at X7 299.6, X8 325.2, X9 376.4, X10 402, X11 453.2, X12 478.8
        ' and X13 530.
        Dim Rec1_X4 As Single = Rec1_X3 + Rec1_w4
        Dim Rec1_X5 As Single = Rec1_X4 + Rec1_w5
        Dim Rec1_X6 As Single = Rec1_X5 + Rec1_w6
        Dim Rec1_X7 As Single = Rec1_X6 + Rec1_w7
        Dim Rec1_X8 As Single = Rec1_X7 + Rec1_w8
        Dim Rec1_X9 As Single = Rec1_X8 + Rec1_w9
        Dim Rec1_X10 As Single = Rec1_X9 + Rec1_w10
        Dim Rec1_X11 As Single = Rec1_X10 + Rec1_w11
        Dim Rec1_X12 As Single = Rec1_X11 + Rec1_w12
        Dim Rec1_X13 As Single = Rec1_X12 + Rec1_w13
        Dim Rec1_X14 As Single = Rec1_X13 + Rec1_w14
        Dim Rec1_X15 As Single = Rec1_X14 + Rec1_w15
        Dim Rec1_X16 As Single = Rec1_X15 + Rec1_w16
        Dim Rec1_X17 As Single = Rec1_X16 + Rec1_w17
        ' Rec1_X18 is the right end of the header rules and the left edge from which both images
        ' are placed on page 1.
        Dim Rec1_X18 As Single = Rec1_X17 + Rec1_w18

        ' The # label is centred over all three header rows (Y0 to Y3), since no header rule
        ' crosses that column.
        e.Graphics.DrawString("＃", New Font(fontName, FontHi), Brushes.Black, (Rec1_X0 + Rec1_X1) / 2, (Rec1_Y0 + Rec1_Y3) / 2, stringFormat1)
        ' The floor column reads 階数 and is followed by a three-line height heading. With the
        ' flag True the same column reads 層 and no height heading is drawn.
        If WelbeRa.Wind_load_set_Flag = False Then
            ' 階数 also spans all three header rows. The rules under the first two header rows start
            ' at X3, so nothing divides this cell.
            e.Graphics.DrawString("階数", New Font(fontName, FontHi), Brushes.Black, (Rec1_X1 + Rec1_X2) / 2, (Rec1_Y0 + Rec1_Y3) / 2, stringFormat1)
            ' The height heading is split into three pieces, one per header row, each centred
            ' between X2 and X3. No header rule crosses the column, so the three read as one
            ' label.
            e.Graphics.DrawString("地盤面か", New Font(fontName, FontHi), Brushes.Black, (Rec1_X2 + Rec1_X3) / 2, (Rec1_Y0 + Rec1_Y1) / 2, stringFormat1)
            e.Graphics.DrawString("らの高さ", New Font(fontName, FontHi), Brushes.Black, (Rec1_X2 + Rec1_X3) / 2, (Rec1_Y1 + Rec1_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("[m]", New Font(fontName, FontHi), Brushes.Black, (Rec1_X2 + Rec1_X3) / 2, (Rec1_Y2 + Rec1_Y3) / 2, stringFormat1)
        Else
            e.Graphics.DrawString("層", New Font(fontName, FontHi), Brushes.Black, (Rec1_X1 + Rec1_X2) / 2, (Rec1_Y0 + Rec1_Y3) / 2, stringFormat1)
        End If

        ' ガラス寸法 spans the three size columns from X3 to X6, so it follows X3 when the height
        ' column is dropped.
        e.Graphics.DrawString("ガラス寸法", New Font(fontName, FontHi), Brushes.Black, (Rec1_X3 + Rec1_X6) / 2, (Rec1_Y0 + Rec1_Y1) / 2, stringFormat1)

        ' Siji_No 1 or 2 label the two size columns 支持辺 and フリー辺 instead of 幅 and 高さ. Under
        ' the same condition the rows swap dispW_K_G_size indexes 1 and 0, in this table and
        ' in the thickness table, so headers and rows have to change together.
        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
            e.Graphics.DrawString("支持辺", New Font(fontName, FontHi), Brushes.Black, (Rec1_X3 + Rec1_X4) / 2, (Rec1_Y1 + Rec1_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("フリー辺", New Font(fontName, FontHi), Brushes.Black, (Rec1_X4 + Rec1_X5) / 2, (Rec1_Y1 + Rec1_Y2) / 2, stringFormat1)
        Else
            e.Graphics.DrawString("幅", New Font(fontName, FontHi), Brushes.Black, (Rec1_X3 + Rec1_X4) / 2, (Rec1_Y1 + Rec1_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("高さ", New Font(fontName, FontHi), Brushes.Black, (Rec1_X4 + Rec1_X5) / 2, (Rec1_Y1 + Rec1_Y2) / 2, stringFormat1)
        End If
        ' Area column; its rows read dispW_K_G_size index 2.
        e.Graphics.DrawString("面積", New Font(fontName, FontHi), Brushes.Black, (Rec1_X5 + Rec1_X6) / 2, (Rec1_Y1 + Rec1_Y2) / 2, stringFormat1)

        e.Graphics.DrawString("[mm]", New Font(fontName, FontHi), Brushes.Black, (Rec1_X3 + Rec1_X4) / 2, (Rec1_Y2 + Rec1_Y3) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New Font(fontName, FontHi), Brushes.Black, (Rec1_X4 + Rec1_X5) / 2, (Rec1_Y2 + Rec1_Y3) / 2, stringFormat1)
        e.Graphics.DrawString("[m  ]", New Font(fontName, FontHi), Brushes.Black, (Rec1_X5 + Rec1_X6) / 2, (Rec1_Y2 + Rec1_Y3) / 2, stringFormat1)
        ' Superscript for m2. The "[m  ]" label keeps two spaces where this smaller "2" is
        ' drawn, fontT (2.56) right and fontT_top (-1.92) up from the label centre. Changing
        ' the label text, FontHi or kugiri means adjusting both offsets by hand.
        e.Graphics.DrawString("2", New Font(fontName, fontKai), Brushes.Black, (Rec1_X5 + Rec1_X6) / 2 + fontT, (Rec1_Y2 + Rec1_Y3) / 2 + fontT_top, stringFormat1)
        ' The layer header spans X6 to X13, the four pane slots. 室外側 covers X6-X9, the centre
        ' "-" covers the X9-X10 gap slot, and 室内側 covers X10-X13. The row layouts below place
        ' panes in these three zones.
        e.Graphics.DrawString("ガラス構成", New Font(fontName, FontHi), Brushes.Black, (Rec1_X6 + Rec1_X13) / 2, (Rec1_Y0 + Rec1_Y1) / 2, stringFormat1)
        e.Graphics.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(fontName, FontHi), Brushes.Black, (Rec1_X6 + Rec1_X13) / 2, (Rec1_Y1 + Rec1_Y2) / 2, stringFormat1)
        e.Graphics.DrawString("室外側", New Font(fontName, FontHi), Brushes.Black, (Rec1_X6 + Rec1_X9) / 2, (Rec1_Y2 + Rec1_Y3) / 2, stringFormat1)
        e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec1_X9 + Rec1_X10) / 2, (Rec1_Y2 + Rec1_Y3) / 2, stringFormat1)
        e.Graphics.DrawString("室内側", New Font(fontName, FontHi), Brushes.Black, (Rec1_X10 + Rec1_X13) / 2, (Rec1_Y2 + Rec1_Y3) / 2, stringFormat1)

        ' Header rules start at Rec1_X1, so the "#" column is never ruled. Under the first
        ' header row only the size columns are ruled (X3-X6), and under the second row only
        ' the layer columns (X6-X18). The column names and their units therefore share one
        ' cell.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec1_X1, Rec1_Y0, Rec1_X18, Rec1_Y0)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec1_X3, Rec1_Y1, Rec1_X6, Rec1_Y1)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec1_X6, Rec1_Y2, Rec1_X18, Rec1_Y2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec1_X1, Rec1_Y3, Rec1_X18, Rec1_Y3)

        '------------------------------------------------------
        'このページに印刷する行の範囲
        '------------------------------------------------------
        ns = c1 + c2 * (nowPageCnt - 2) + 1
        ' On the last page this end can pass ct, and the clamp below cuts it back. With ct = 15 in
        ' the example above, page 3 prints rows 13 to 15.
        ne = c1 + c2 * (nowPageCnt - 1)
        ' For page 1 the start formula gives c1 - c2 + 1, which is below 1 whenever c2 exceeds c1
        ' (2 - 10 + 1 = -7 in the example). The start is therefore forced to 1.
        If nowPageCnt = 1 Then ns = 1
        ' The end is clamped to ct so the last page stops at the final row. The start is not
        ' clamped; when ns is past ne, both For loops below draw no rows and the page shows
        ' only headers.
        If ne >= ct Then ne = ct

        ' As a Single local, Rec1_bottom_Y starts at 0 and takes a row position only inside the
        ' loop.
        Dim Rec1_bottom_Y As Single
        ' Rows run over n from ns to ne. nnn is the 1-based position on this page and sets the
        ' Y position, while n selects the data. Row nnn spans Rec1_Y3 + (nnn - 1) * 32 to
        ' Rec1_Y3 + nnn * 32; on page 1 the first row runs from 249.8 to 281.8. nnn is a class
        ' field that the thickness table loop reuses.
        For n As Integer = ns To ne
            ' nnn restarts at 1 on every page, so the first row of each page sits directly under
            ' the header whatever n is. In the example, n = 13 on page 3 is drawn with nnn = 1.
            nnn = n - ns + 1

            ' The number printed is n, the row's index in the whole list, so numbering
            ' continues across pages.
            e.Graphics.DrawString(CStr(n), New Font(fontName, FontHi), Brushes.Black, (Rec1_X0 + Rec1_X1) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h) / 2, stringFormat1)
            ' The floor value is printed through CStr. The same dispW_kaisuu entry fills the floor
            ' column of the thickness table.
            e.Graphics.DrawString(CStr(WelbeRa.dispW_kaisuu(n)), New Font(fontName, FontHi), Brushes.Black, (Rec1_X1 + Rec1_X2) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h) / 2, stringFormat1)

            If WelbeRa.Wind_load_set_Flag = False Then
                ' Ground height is printed only while the height column has width, that is
                ' when Wind_load_set_Flag is False.
                e.Graphics.DrawString(CStr(WelbeRa.dispW_Grnd_GlsTop_h(n)), New Font(fontName, FontHi), Brushes.Black, (Rec1_X2 + Rec1_X3) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h) / 2, stringFormat1)
            End If

            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                ' In the swapped order, index 1 goes under 支持辺 and index 0 under フリー辺.
                e.Graphics.DrawString(WelbeRa.dispW_K_G_size(n, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X3 + Rec1_X4) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_K_G_size(n, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X4 + Rec1_X5) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h) / 2, stringFormat1)
            Else
                ' For every other Siji_No, index 0 is printed under 幅 and index 1 under 高さ.
                e.Graphics.DrawString(WelbeRa.dispW_K_G_size(n, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X3 + Rec1_X4) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_K_G_size(n, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X4 + Rec1_X5) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h) / 2, stringFormat1)
            End If

            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(n, 2), New Font(fontName, FontHi), Brushes.Black, (Rec1_X5 + Rec1_X6) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h) / 2, stringFormat1)

            ' disp_Num_glass 0 is a single pane: one name pair in the first outer slot and no
            ' gap.
            If WelbeRa.disp_Num_glass(n) = 0 Then
                ' Each layer cell holds two lines. Subtracting 2/3 of the row height before
                ' halving lifts the text by Rec1_h / 3: with Rec1_h = 32, the upper line sits
                ' about 10.7 above the row centre and the lower line on the centre. The upper
                ' line is dispW_G_name2(..., 0) and the lower is (..., 1), which matches the
                ' header note that the upper line is the glass kind and the lower the
                ' thickness. Gap codes use the same upward offset, and dispW_G_G_gapL uses + h
                ' / 3, about 10.7 below the centre.
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 0, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X6 + Rec1_X7) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                ' The lower line lands on the row centre, 265.8 for the first row of page 1, while
                ' the upper line sits at about 255.1.
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 0, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X6 + Rec1_X7) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (0 * Rec1_h)) / 2, stringFormat1)
            End If

            ' disp_Num_glass 1 is two panes with one gap. When the gap code is "A" or "L", the
            ' outer pane takes the first outer slot, the gap the centre slot (X9-X10) and the
            ' inner pane the first inner slot. With any other code, both panes and the gap
            ' stay in the outer zone (X6-X9).
            If WelbeRa.disp_Num_glass(n) = 1 Then
                ' For two panes the layout depends only on gap 0. Both "A" and "L" split the unit
                ' across the two zones.
                If WelbeRa.dispW_G_G_gap(n, 0) = "A" Or WelbeRa.dispW_G_G_gap(n, 0) = "L" Then
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 0, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X6 + Rec1_X7) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 0, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X6 + Rec1_X7) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (0 * Rec1_h)) / 2, stringFormat1)
                    ' Gap 0 goes in the centre slot X9-X10, 25.6 wide, between the 室外側 and 室内側
                    ' zones.
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(n, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X9 + Rec1_X10) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    ' In the centre-slot layouts the gap's second line, dispW_G_G_gapL, is
                    ' left out for Siji_No 0. In the outer-zone layouts it is always printed.
                    If WelbeRa.Siji_No <> 0 Then
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(n, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X9 + Rec1_X10) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h + (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    End If
                    ' Pane 1 takes the first inner slot, X10-X11, and the other inner slots stay
                    ' empty.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 1, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X10 + Rec1_X11) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 1, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X10 + Rec1_X11) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (0 * Rec1_h)) / 2, stringFormat1)
                Else
                    ' Fallback layout: pane 0 in X6-X7, gap 0 with both its lines in X7-X8, and
                    ' pane 1 in X8-X9. The whole unit prints under 室外側, and the inner zone is
                    ' empty.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 0, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X6 + Rec1_X7) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 0, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X6 + Rec1_X7) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (0 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(n, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X7 + Rec1_X8) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(n, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X7 + Rec1_X8) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h + (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 1, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X8 + Rec1_X9) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 1, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X8 + Rec1_X9) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (0 * Rec1_h)) / 2, stringFormat1)
                End If
            End If

            ' disp_Num_glass 2 is three panes with two gaps. Gap code "A" puts pane 0 in the
            ' first outer slot, gap 0 in the centre slot, and panes 1 and 2 with gap 1 in the
            ' inner zone.
            If WelbeRa.disp_Num_glass(n) = 2 Then
                ' Gap code "A" on gap 0 alone chooses this layout. "L" also needs gap 1 to be "V",
                ' and "L" with any other second code falls through to the last branch.
                If WelbeRa.dispW_G_G_gap(n, 0) = "A" Then
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 0, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X6 + Rec1_X7) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 0, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X6 + Rec1_X7) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (0 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(n, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X9 + Rec1_X10) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    If WelbeRa.Siji_No <> 0 Then
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(n, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X9 + Rec1_X10) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h + (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 1, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X10 + Rec1_X11) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 1, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X10 + Rec1_X11) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (0 * Rec1_h)) / 2, stringFormat1)
                    ' Gap 1 sits in the inner gap slot X11-X12. Its second line is printed for
                    ' every Siji_No, unlike a gap in the centre slot.
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(n, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X11 + Rec1_X12) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(n, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X11 + Rec1_X12) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h + (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    ' Pane 2 takes the last pane slot, X12-X13.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 2, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X12 + Rec1_X13) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 2, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X12 + Rec1_X13) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (0 * Rec1_h)) / 2, stringFormat1)

                ElseIf WelbeRa.dispW_G_G_gap(n, 0) = "L" And WelbeRa.dispW_G_G_gap(n, 1) = "V" Then
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 0, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X6 + Rec1_X7) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 0, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X6 + Rec1_X7) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (0 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(n, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X9 + Rec1_X10) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 1, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X10 + Rec1_X11) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 1, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X10 + Rec1_X11) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (0 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(n, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X11 + Rec1_X12) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(n, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X11 + Rec1_X12) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h + (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 2, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X12 + Rec1_X13) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 2, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X12 + Rec1_X13) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (0 * Rec1_h)) / 2, stringFormat1)

                Else
                    ' Any other code pair: panes 0 and 1 with gap 0 fill the outer zone, gap 1
                    ' takes the centre slot, and pane 2 takes the first inner slot X10-X11.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 0, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X6 + Rec1_X7) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 0, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X6 + Rec1_X7) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (0 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(n, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X7 + Rec1_X8) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(n, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X7 + Rec1_X8) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h + (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 1, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X8 + Rec1_X9) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 1, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X8 + Rec1_X9) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (0 * Rec1_h)) / 2, stringFormat1)
                    ' In this layout it is gap 1, not gap 0, that sits in the centre slot and
                    ' loses its second line for Siji_No 0.
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(n, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X9 + Rec1_X10) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    If WelbeRa.Siji_No <> 0 Then
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(n, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X9 + Rec1_X10) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h + (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 2, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X10 + Rec1_X11) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 2, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X10 + Rec1_X11) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (0 * Rec1_h)) / 2, stringFormat1)
                End If
            End If

            ' disp_Num_glass 3 is four panes and uses every pane slot and gap slot. Gap 1 in
            ' the centre slot again drops its second line for Siji_No 0. A value outside 0 to
            ' 3 draws no layer text at all.
            If WelbeRa.disp_Num_glass(n) = 3 Then
                ' Slots from left: pane 0, gap 0 and pane 1 in the outer zone; gap 1 in the
                ' centre; pane 2, gap 2 and pane 3 in the inner zone.
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 0, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X6 + Rec1_X7) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 0, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X6 + Rec1_X7) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (0 * Rec1_h)) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(n, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X7 + Rec1_X8) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(n, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X7 + Rec1_X8) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h + (2 / 3 * Rec1_h)) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 1, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X8 + Rec1_X9) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 1, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X8 + Rec1_X9) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (0 * Rec1_h)) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(n, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X9 + Rec1_X10) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                If WelbeRa.Siji_No <> 0 Then
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(n, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X9 + Rec1_X10) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h + (2 / 3 * Rec1_h)) / 2, stringFormat1)
                End If
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 2, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X10 + Rec1_X11) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 2, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X10 + Rec1_X11) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (0 * Rec1_h)) / 2, stringFormat1)
                ' Gap 2 uses the inner gap slot and keeps both of its lines for every Siji_No.
                e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(n, 2), New Font(fontName, FontHi), Brushes.Black, (Rec1_X11 + Rec1_X12) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(n, 2), New Font(fontName, FontHi), Brushes.Black, (Rec1_X11 + Rec1_X12) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h + (2 / 3 * Rec1_h)) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 3, 0), New Font(fontName, FontHi), Brushes.Black, (Rec1_X12 + Rec1_X13) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (2 / 3 * Rec1_h)) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(n, 3, 1), New Font(fontName, FontHi), Brushes.Black, (Rec1_X12 + Rec1_X13) / 2, (Rec1_Y3 + (nnn - 1) * Rec1_h + Rec1_Y3 + nnn * Rec1_h - (0 * Rec1_h)) / 2, stringFormat1)
            End If

            ' Row rules stop at Rec1_X13, the last layer slot, while the header rules run on
            ' to Rec1_X18.
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec1_X1, Rec1_Y3 + nnn * Rec1_h, Rec1_X13, Rec1_Y3 + nnn * Rec1_h)
            ' Rec1_bottom_Y holds the bottom of the last row drawn. The vertical rules and the
            ' top of the thickness table both depend on it, so both have to stay after the
            ' loop.
            Rec1_bottom_Y = Rec1_Y3 + nnn * Rec1_h
        Next

        ' Vertical rules are drawn once per page, after the rows, from the header top down to
        ' the last row. Inside the layer area only the zone borders X9 and X10 are ruled, so
        ' slots within a zone read as one cell. X4 and X5 start at the second header row,
        ' under the merged size title.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec1_X1, Rec1_Y0, Rec1_X1, Rec1_bottom_Y)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec1_X2, Rec1_Y0, Rec1_X2, Rec1_bottom_Y)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec1_X3, Rec1_Y0, Rec1_X3, Rec1_bottom_Y)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec1_X4, Rec1_Y1, Rec1_X4, Rec1_bottom_Y)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec1_X5, Rec1_Y1, Rec1_X5, Rec1_bottom_Y)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec1_X6, Rec1_Y0, Rec1_X6, Rec1_bottom_Y)
        ' X9 and X10 start at Y2, below the ガラス構成 title and its note. Those two header rows
        ' therefore read straight across the whole layer area.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec1_X9, Rec1_Y2, Rec1_X9, Rec1_bottom_Y)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec1_X10, Rec1_Y2, Rec1_X10, Rec1_bottom_Y)
        ' The table's right border is X13. Only the four header rules reach on to X18.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec1_X13, Rec1_Y0, Rec1_X13, Rec1_bottom_Y)

        ' Only on page 1, the thickness table starts no higher than y 400 + Rec2_top; the 400
        ' is not scaled by kugiri. On page 1 the glass drawing occupies about y 211 to 365,
        ' from x about 543, and the thickness table reaches x 696.4. Two glass rows end at
        ' about 314, so without this floor the table would start inside the drawing. Later
        ' pages have no drawings, so their table follows the glass table directly.
        If nowPageCnt = 1 Then
            ' Example: with two rows on page 1 the glass table ends at 249.8 + 2 * 32 = 313.8.
            ' That is raised to 400, so the thickness table starts at 412.8. From five rows on
            ' (249.8 + 5 * 32 = 409.8) the floor has no effect.
            If Rec1_bottom_Y < 400 Then
                Rec1_bottom_Y = 400
            End If
        End If

        '------------------------------------------------------
        '必要板厚表
        '------------------------------------------------------
        Dim Rec2_Y0 As Single = Rec1_bottom_Y + Rec2_top
        Dim Rec2_Y1 As Single = Rec2_Y0 + 1 * Rec2_hh
        Dim Rec2_Y2 As Single = Rec2_Y0 + 2 * Rec2_hh
        Dim Rec2_Y3 As Single = Rec2_Y0 + 3 * Rec2_hh
        Dim Rec2_Y4 As Single = Rec2_Y0 + 4 * Rec2_hh

        ' Columns: X0-X1 is #, X1-X2 the floor, X2-X4 the sizes. Then come three pressure
        ' groups of nine columns starting at X4, X13 and X22: design load, allowable load,
        ' three outer thickness slots, three inner thickness slots and deflection. With every
        ' width present the table is 1010 * 0.64 = 646.4 wide and ends at x 696.4.
        Dim Rec2_X0 As Single = Rec_set_Ui + Rec2_w0
        Dim Rec2_X1 As Single = Rec2_X0 + Rec2_w1
        Dim Rec2_X2 As Single = Rec2_X1 + Rec2_w2
        Dim Rec2_X3 As Single = Rec2_X2 + Rec2_w3
        Dim Rec2_X4 As Single = Rec2_X3 + Rec2_w4
        Dim Rec2_X5 As Single = Rec2_X4 + Rec2_w5
        ' Inside the positive group, X5 is 216.4 and X6 is 254.8. The outer thickness zone X6-X9
        ' runs from 254.8 to 286.8, and the inner zone X9-X12 from 286.8 to 318.8, each 32 wide.
        Dim Rec2_X6 As Single = Rec2_X5 + Rec2_w6
        Dim Rec2_X7 As Single = Rec2_X6 + Rec2_w7
        Dim Rec2_X8 As Single = Rec2_X7 + Rec2_w8
        Dim Rec2_X9 As Single = Rec2_X8 + Rec2_w9
        Dim Rec2_X10 As Single = Rec2_X9 + Rec2_w10
        Dim Rec2_X11 As Single = Rec2_X10 + Rec2_w11
        Dim Rec2_X12 As Single = Rec2_X11 + Rec2_w12
        ' For Siji_No 0, w13 is 0, so X13 equals X12 (318.8). Each group shrinks to 140.8, and X31
        ' becomes 600.4.
        Dim Rec2_X13 As Single = Rec2_X12 + Rec2_w13
        Dim Rec2_X14 As Single = Rec2_X13 + Rec2_w14
        Dim Rec2_X15 As Single = Rec2_X14 + Rec2_w15
        Dim Rec2_X16 As Single = Rec2_X15 + Rec2_w16
        Dim Rec2_X17 As Single = Rec2_X16 + Rec2_w17
        Dim Rec2_X18 As Single = Rec2_X17 + Rec2_w18
        Dim Rec2_X19 As Single = Rec2_X18 + Rec2_w19
        Dim Rec2_X20 As Single = Rec2_X19 + Rec2_w20
        Dim Rec2_X21 As Single = Rec2_X20 + Rec2_w21
        Dim Rec2_X22 As Single = Rec2_X21 + Rec2_w22
        Dim Rec2_X23 As Single = Rec2_X22 + Rec2_w23
        Dim Rec2_X24 As Single = Rec2_X23 + Rec2_w24
        Dim Rec2_X25 As Single = Rec2_X24 + Rec2_w25
        Dim Rec2_X26 As Single = Rec2_X25 + Rec2_w26
        Dim Rec2_X27 As Single = Rec2_X26 + Rec2_w27
        Dim Rec2_X28 As Single = Rec2_X27 + Rec2_w28
        Dim Rec2_X29 As Single = Rec2_X28 + Rec2_w29
        Dim Rec2_X30 As Single = Rec2_X29 + Rec2_w30
        Dim Rec2_X31 As Single = Rec2_X30 + Rec2_w31

        ' With Wind_load_set_Flag True only the positive-pressure group is printed. Every
        ' column edge from X14 to X31 is moved onto X13, so the rules that run to Rec2_X31
        ' stop at X13 and the vertical rules of the negative groups all fall on the X13 line.
        ' This overwrite has to follow the summed positions above, since those are built edge
        ' on edge.
        If WelbeRa.Wind_load_set_Flag = True Then
            Rec2_X14 = Rec2_X13
            Rec2_X15 = Rec2_X13
            Rec2_X16 = Rec2_X13
            Rec2_X17 = Rec2_X13
            Rec2_X18 = Rec2_X13
            Rec2_X19 = Rec2_X13
            Rec2_X20 = Rec2_X13
            Rec2_X21 = Rec2_X13
            Rec2_X22 = Rec2_X13
            Rec2_X23 = Rec2_X13
            Rec2_X24 = Rec2_X13
            Rec2_X25 = Rec2_X13
            Rec2_X26 = Rec2_X13
            Rec2_X27 = Rec2_X13
            Rec2_X28 = Rec2_X13
            Rec2_X29 = Rec2_X13
            Rec2_X30 = Rec2_X13
            Rec2_X31 = Rec2_X13
        End If

        ' The floor heading follows the same flag rule as the glass table: 階数 normally and 層
        ' when Wind_load_set_Flag is True. This table has no height column.
        e.Graphics.DrawString("＃", New Font(fontName, FontHi), Brushes.Black, (Rec2_X0 + Rec2_X1) / 2, (Rec2_Y0 + Rec2_Y3) / 2, stringFormat1)
        If WelbeRa.Wind_load_set_Flag = False Then
            e.Graphics.DrawString("階数", New Font(fontName, FontHi), Brushes.Black, (Rec2_X1 + Rec2_X2) / 2, (Rec2_Y0 + Rec2_Y3) / 2, stringFormat1)
        Else
            e.Graphics.DrawString("層", New Font(fontName, FontHi), Brushes.Black, (Rec2_X1 + Rec2_X2) / 2, (Rec2_Y0 + Rec2_Y3) / 2, stringFormat1)
        End If
        ' ガラス寸法 spans the two size columns X2-X4 in the first header row.
        e.Graphics.DrawString("ガラス寸法", New Font(fontName, FontHi), Brushes.Black, (Rec2_X2 + Rec2_X4) / 2, (Rec2_Y0 + Rec2_Y1) / 2, stringFormat1)
        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
            e.Graphics.DrawString("支持辺", New Font(fontName, FontHi), Brushes.Black, (Rec2_X2 + Rec2_X3) / 2, (Rec2_Y1 + Rec2_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("フリー辺", New Font(fontName, FontHi), Brushes.Black, (Rec2_X3 + Rec2_X4) / 2, (Rec2_Y1 + Rec2_Y2) / 2, stringFormat1)
        Else
            e.Graphics.DrawString("幅", New Font(fontName, FontHi), Brushes.Black, (Rec2_X2 + Rec2_X3) / 2, (Rec2_Y1 + Rec2_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("高さ", New Font(fontName, FontHi), Brushes.Black, (Rec2_X3 + Rec2_X4) / 2, (Rec2_Y1 + Rec2_Y2) / 2, stringFormat1)
        End If

        ' Size units go in the fourth header row, and the third row of the size columns stays
        ' blank.
        e.Graphics.DrawString("[mm]", New Font(fontName, FontHi), Brushes.Black, (Rec2_X2 + Rec2_X3) / 2, (Rec2_Y3 + Rec2_Y4) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New Font(fontName, FontHi), Brushes.Black, (Rec2_X3 + Rec2_X4) / 2, (Rec2_Y3 + Rec2_Y4) / 2, stringFormat1)

        ' Group titles are 正圧 over X4-X13, 負圧（一般部） over X13-X22 and 負圧（隅角部） over X22-X31. The
        ' second index of dispW_Sekkei_Fuuatsu, dispCalThickFlag, dispW_ReqThick_wall,
        ' dispW_DISP_max and dispW_ReqThick_KaJyu_KY_wall follows the same order: 0, 1 and 2.
        If WelbeRa.Wind_load_set_Flag = False Then
            ' Group titles go in the first header row. The column names 設計荷重, 許容荷重 and 板厚 go in
            ' the second, and units in the fourth.
            e.Graphics.DrawString("正圧", New Font(fontName, FontHi), Brushes.Black, (Rec2_X4 + Rec2_X13) / 2, (Rec2_Y0 + Rec2_Y1) / 2, stringFormat1)
            e.Graphics.DrawString("設計荷重", New Font(fontName, FontHi), Brushes.Black, (Rec2_X4 + Rec2_X5) / 2, (Rec2_Y1 + Rec2_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New Font(fontName, FontHi), Brushes.Black, (Rec2_X5 + Rec2_X6) / 2, (Rec2_Y1 + Rec2_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(fontName, FontHi), Brushes.Black, (Rec2_X4 + Rec2_X5) / 2, (Rec2_Y3 + Rec2_Y4) / 2, stringFormat1)
            ' Same superscript method for "[N/m  ]". The label is wider, so the "2" goes 3 *
            ' fontT = 7.68 right of the centre. Every N/m2 label below repeats this pair, and
            ' each pair has to move together.
            e.Graphics.DrawString("2", New Font(fontName, fontKai), Brushes.Black, (Rec2_X4 + Rec2_X5) / 2 + 3 * fontT, (Rec2_Y3 + Rec2_Y4) / 2 + fontT_top, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(fontName, FontHi), Brushes.Black, (Rec2_X5 + Rec2_X6) / 2, (Rec2_Y3 + Rec2_Y4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(fontName, fontKai), Brushes.Black, (Rec2_X5 + Rec2_X6) / 2 + 3 * fontT, (Rec2_Y3 + Rec2_Y4) / 2 + fontT_top, stringFormat1)
            ' 板厚 spans the six thickness slots X6-X12 in the second row. 室外側 and 室内側 split it at
            ' X9 in the third row, and the [ミリ] units fill the fourth.
            e.Graphics.DrawString("板厚", New Font(fontName, FontHi), Brushes.Black, (Rec2_X6 + Rec2_X12) / 2, (Rec2_Y1 + Rec2_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("室外側", New Font(fontName, FontHi), Brushes.Black, (Rec2_X6 + Rec2_X9) / 2, (Rec2_Y2 + Rec2_Y3) / 2, stringFormat1)
            e.Graphics.DrawString("室内側", New Font(fontName, FontHi), Brushes.Black, (Rec2_X9 + Rec2_X12) / 2, (Rec2_Y2 + Rec2_Y3) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(fontName, FontHi), Brushes.Black, (Rec2_X6 + Rec2_X9) / 2, (Rec2_Y3 + Rec2_Y4) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(fontName, FontHi), Brushes.Black, (Rec2_X9 + Rec2_X12) / 2, (Rec2_Y3 + Rec2_Y4) / 2, stringFormat1)
            ' The deflection heading is drawn only for Siji_No 1 or 2, the same condition that
            ' fills the column in the rows.
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                e.Graphics.DrawString("参考）", New Font(fontName, FontHi), Brushes.Black, (Rec2_X12 + Rec2_X13) / 2, (Rec2_Y1 + Rec2_Y2) / 2, stringFormat1)
                e.Graphics.DrawString("たわみ", New Font(fontName, FontHi), Brushes.Black, (Rec2_X12 + Rec2_X13) / 2, (Rec2_Y2 + Rec2_Y3) / 2, stringFormat1)
                e.Graphics.DrawString("[mm]", New Font(fontName, FontHi), Brushes.Black, (Rec2_X12 + Rec2_X13) / 2, (Rec2_Y3 + Rec2_Y4) / 2, stringFormat1)
            End If

            ' The general-area group repeats the positive headings with every edge index raised by
            ' nine: X4 becomes X13, X5 becomes X14, and so on. Its thickness zones are X15-X18 and
            ' X18-X21.
            e.Graphics.DrawString("負圧（一般部）", New Font(fontName, FontHi), Brushes.Black, (Rec2_X13 + Rec2_X22) / 2, (Rec2_Y0 + Rec2_Y1) / 2, stringFormat1)
            e.Graphics.DrawString("設計荷重", New Font(fontName, FontHi), Brushes.Black, (Rec2_X13 + Rec2_X14) / 2, (Rec2_Y1 + Rec2_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New Font(fontName, FontHi), Brushes.Black, (Rec2_X14 + Rec2_X15) / 2, (Rec2_Y1 + Rec2_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(fontName, FontHi), Brushes.Black, (Rec2_X13 + Rec2_X14) / 2, (Rec2_Y3 + Rec2_Y4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(fontName, fontKai), Brushes.Black, (Rec2_X13 + Rec2_X14) / 2 + 3 * fontT, (Rec2_Y3 + Rec2_Y4) / 2 + fontT_top, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(fontName, FontHi), Brushes.Black, (Rec2_X14 + Rec2_X15) / 2, (Rec2_Y3 + Rec2_Y4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(fontName, fontKai), Brushes.Black, (Rec2_X14 + Rec2_X15) / 2 + 3 * fontT, (Rec2_Y3 + Rec2_Y4) / 2 + fontT_top, stringFormat1)
            e.Graphics.DrawString("板厚", New Font(fontName, FontHi), Brushes.Black, (Rec2_X15 + Rec2_X21) / 2, (Rec2_Y1 + Rec2_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("室外側", New Font(fontName, FontHi), Brushes.Black, (Rec2_X15 + Rec2_X18) / 2, (Rec2_Y2 + Rec2_Y3) / 2, stringFormat1)
            e.Graphics.DrawString("室内側", New Font(fontName, FontHi), Brushes.Black, (Rec2_X18 + Rec2_X21) / 2, (Rec2_Y2 + Rec2_Y3) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(fontName, FontHi), Brushes.Black, (Rec2_X15 + Rec2_X18) / 2, (Rec2_Y3 + Rec2_Y4) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(fontName, FontHi), Brushes.Black, (Rec2_X18 + Rec2_X21) / 2, (Rec2_Y3 + Rec2_Y4) / 2, stringFormat1)
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                e.Graphics.DrawString("参考）", New Font(fontName, FontHi), Brushes.Black, (Rec2_X21 + Rec2_X22) / 2, (Rec2_Y1 + Rec2_Y2) / 2, stringFormat1)
                e.Graphics.DrawString("たわみ", New Font(fontName, FontHi), Brushes.Black, (Rec2_X21 + Rec2_X22) / 2, (Rec2_Y2 + Rec2_Y3) / 2, stringFormat1)
                e.Graphics.DrawString("[mm]", New Font(fontName, FontHi), Brushes.Black, (Rec2_X21 + Rec2_X22) / 2, (Rec2_Y3 + Rec2_Y4) / 2, stringFormat1)
            End If

            ' The corner group is shifted nine edges further, starting at X22, with thickness
            ' zones X24-X27 and X27-X30.
            e.Graphics.DrawString("負圧（隅角部）", New Font(fontName, FontHi), Brushes.Black, (Rec2_X22 + Rec2_X31) / 2, (Rec2_Y0 + Rec2_Y1) / 2, stringFormat1)
            e.Graphics.DrawString("設計荷重", New Font(fontName, FontHi), Brushes.Black, (Rec2_X22 + Rec2_X23) / 2, (Rec2_Y1 + Rec2_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New Font(fontName, FontHi), Brushes.Black, (Rec2_X23 + Rec2_X24) / 2, (Rec2_Y1 + Rec2_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(fontName, FontHi), Brushes.Black, (Rec2_X22 + Rec2_X23) / 2, (Rec2_Y3 + Rec2_Y4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(fontName, fontKai), Brushes.Black, (Rec2_X22 + Rec2_X23) / 2 + 3 * fontT, (Rec2_Y3 + Rec2_Y4) / 2 + fontT_top, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(fontName, FontHi), Brushes.Black, (Rec2_X23 + Rec2_X24) / 2, (Rec2_Y3 + Rec2_Y4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(fontName, fontKai), Brushes.Black, (Rec2_X23 + Rec2_X24) / 2 + 3 * fontT, (Rec2_Y3 + Rec2_Y4) / 2 + fontT_top, stringFormat1)
            e.Graphics.DrawString("板厚", New Font(fontName, FontHi), Brushes.Black, (Rec2_X24 + Rec2_X30) / 2, (Rec2_Y1 + Rec2_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("室外側", New Font(fontName, FontHi), Brushes.Black, (Rec2_X24 + Rec2_X27) / 2, (Rec2_Y2 + Rec2_Y3) / 2, stringFormat1)
            e.Graphics.DrawString("室内側", New Font(fontName, FontHi), Brushes.Black, (Rec2_X27 + Rec2_X30) / 2, (Rec2_Y2 + Rec2_Y3) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(fontName, FontHi), Brushes.Black, (Rec2_X24 + Rec2_X27) / 2, (Rec2_Y3 + Rec2_Y4) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(fontName, FontHi), Brushes.Black, (Rec2_X27 + Rec2_X30) / 2, (Rec2_Y3 + Rec2_Y4) / 2, stringFormat1)
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                e.Graphics.DrawString("参考）", New Font(fontName, FontHi), Brushes.Black, (Rec2_X30 + Rec2_X31) / 2, (Rec2_Y1 + Rec2_Y2) / 2, stringFormat1)
                e.Graphics.DrawString("たわみ", New Font(fontName, FontHi), Brushes.Black, (Rec2_X30 + Rec2_X31) / 2, (Rec2_Y2 + Rec2_Y3) / 2, stringFormat1)
                e.Graphics.DrawString("[mm]", New Font(fontName, FontHi), Brushes.Black, (Rec2_X30 + Rec2_X31) / 2, (Rec2_Y3 + Rec2_Y4) / 2, stringFormat1)
            End If
        Else
            ' With Wind_load_set_Flag True the single group keeps the positive-pressure
            ' columns but has an empty title; its rows still read index 0 of each array.
            e.Graphics.DrawString("", New Font(fontName, FontHi), Brushes.Black, (Rec2_X4 + Rec2_X13) / 2, (Rec2_Y0 + Rec2_Y1) / 2, stringFormat1)
            e.Graphics.DrawString("設計荷重", New Font(fontName, FontHi), Brushes.Black, (Rec2_X4 + Rec2_X5) / 2, (Rec2_Y1 + Rec2_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New Font(fontName, FontHi), Brushes.Black, (Rec2_X5 + Rec2_X6) / 2, (Rec2_Y1 + Rec2_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(fontName, FontHi), Brushes.Black, (Rec2_X4 + Rec2_X5) / 2, (Rec2_Y3 + Rec2_Y4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(fontName, fontKai), Brushes.Black, (Rec2_X4 + Rec2_X5) / 2 + 3 * fontT, (Rec2_Y3 + Rec2_Y4) / 2 + fontT_top, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(fontName, FontHi), Brushes.Black, (Rec2_X5 + Rec2_X6) / 2, (Rec2_Y3 + Rec2_Y4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(fontName, fontKai), Brushes.Black, (Rec2_X5 + Rec2_X6) / 2 + 3 * fontT, (Rec2_Y3 + Rec2_Y4) / 2 + fontT_top, stringFormat1)
            e.Graphics.DrawString("板厚", New Font(fontName, FontHi), Brushes.Black, (Rec2_X6 + Rec2_X12) / 2, (Rec2_Y1 + Rec2_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("室外側", New Font(fontName, FontHi), Brushes.Black, (Rec2_X6 + Rec2_X9) / 2, (Rec2_Y2 + Rec2_Y3) / 2, stringFormat1)
            e.Graphics.DrawString("室内側", New Font(fontName, FontHi), Brushes.Black, (Rec2_X9 + Rec2_X12) / 2, (Rec2_Y2 + Rec2_Y3) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(fontName, FontHi), Brushes.Black, (Rec2_X6 + Rec2_X9) / 2, (Rec2_Y3 + Rec2_Y4) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(fontName, FontHi), Brushes.Black, (Rec2_X9 + Rec2_X12) / 2, (Rec2_Y3 + Rec2_Y4) / 2, stringFormat1)
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                e.Graphics.DrawString("参考）", New Font(fontName, FontHi), Brushes.Black, (Rec2_X12 + Rec2_X13) / 2, (Rec2_Y1 + Rec2_Y2) / 2, stringFormat1)
                e.Graphics.DrawString("たわみ", New Font(fontName, FontHi), Brushes.Black, (Rec2_X12 + Rec2_X13) / 2, (Rec2_Y2 + Rec2_Y3) / 2, stringFormat1)
                e.Graphics.DrawString("[mm]", New Font(fontName, FontHi), Brushes.Black, (Rec2_X12 + Rec2_X13) / 2, (Rec2_Y3 + Rec2_Y4) / 2, stringFormat1)
            End If
        End If

        ' Header rules: the first spans the whole table, the second starts at the sizes, the
        ' third lies only under the three 板厚 titles and the fourth closes the header. All
        ' start at X1, so the # column stays open as in the glass table.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X1, Rec2_Y0, Rec2_X31, Rec2_Y0)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X2, Rec2_Y1, Rec2_X31, Rec2_Y1)
        ' This rule stops at X12. The deflection column therefore has no rule between its second
        ' and third rows, and 参考） and たわみ read as one two-line heading. The load columns likewise
        ' keep their name and unit in one cell.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X6, Rec2_Y2, Rec2_X12, Rec2_Y2)
        ' When Wind_load_set_Flag is True, both ends of this rule and of the next one equal X13,
        ' so each has zero length.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X15, Rec2_Y2, Rec2_X21, Rec2_Y2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X24, Rec2_Y2, Rec2_X30, Rec2_Y2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X1, Rec2_Y4, Rec2_X31, Rec2_Y4)

        ' Like Rec1_bottom_Y, this Single local starts at 0. After the loop it holds the bottom of
        ' the last thickness row and places the notes.
        Dim Rec2_bottom_Y As Single
        ' Same row range and nnn rule as the glass table, with single-line rows of Rec2_h.
        For n As Integer = ns To ne
            nnn = n - ns + 1

            ' The row centre is Rec2_Y4 + (nnn - 0.5) * 12.8. With the page-1 floor, the first row
            ' centre is 470.4.
            e.Graphics.DrawString(CStr(n), New Font(fontName, FontHi), Brushes.Black, (Rec2_X0 + Rec2_X1) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
            e.Graphics.DrawString(CStr(WelbeRa.dispW_kaisuu(n)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X1 + Rec2_X2) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)

            ' Sizes use the same Siji_No swap of indexes 1 and 0 as the glass table.
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                e.Graphics.DrawString(WelbeRa.dispW_K_G_size(n, 1), New Font(fontName, FontHi), Brushes.Black, (Rec2_X2 + Rec2_X3) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_K_G_size(n, 0), New Font(fontName, FontHi), Brushes.Black, (Rec2_X3 + Rec2_X4) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
            Else
                e.Graphics.DrawString(WelbeRa.dispW_K_G_size(n, 0), New Font(fontName, FontHi), Brushes.Black, (Rec2_X2 + Rec2_X3) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_K_G_size(n, 1), New Font(fontName, FontHi), Brushes.Black, (Rec2_X3 + Rec2_X4) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
            End If

            ' dispThickFlag is a class field used here as a latch for one pressure group. It
            ' is set to 1 before the group, and any thickness cell that prints "××" clears it.
            ' The allowable-load cell reads it afterwards. Each of the three groups resets it,
            ' so a "××" in one group never marks another.
            dispThickFlag = 1
            ' 正圧の設計荷重
            e.Graphics.DrawString(CStr(WelbeRa.dispW_Sekkei_Fuuatsu(n, 0)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X4 + Rec2_X5) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)

            ' Example of the latch: a three-pane row whose panes 0 and 2 are -2, with
            ' dispCalThickFlag(n, 0) at 0, prints "××" in both those cells. That clears
            ' dispThickFlag, so the allowable load prints "××" too. If no pane of the row is -2,
            ' every thickness prints in regular weight and the allowable load is printed.
            If WelbeRa.disp_Num_glass(n) = 0 Then
                ' Single pane: whatever disp_K_G_Thick_No holds, the value goes through
                ' dispCalThickFlag. It prints bold when the flag is 1 and as "××" otherwise.
                ' It fills the whole outer zone (X6-X9), and the inner zone gets "-".
                If dispCalThickFlag(n, 0) = 1 Then
                    ' A pane whose dispCalThickFlag is 1 prints its thickness in bold FontHi
                    ' across the whole 32-wide outer zone.
                    e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X6 + Rec2_X9) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                Else
                    ' On failure a bold "××" in FontHi15 takes the same place. The latch is
                    ' cleared so the allowable load of this group shows "××" as well.
                    e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X6 + Rec2_X9) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    dispThickFlag = 0
                End If
                ' The inner zone of a single pane always shows "-", with no flag check.
                e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X9 + Rec2_X12) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
            End If

            ' Two panes: with gap code "A" or "L" each pane fills a whole zone. Otherwise both
            ' use the outer narrow slots with "-" between them, and the inner zone shows "-".
            ' These layouts match the slots the same codes chose in the glass table.
            If WelbeRa.disp_Num_glass(n) = 1 Then
                If WelbeRa.dispW_G_G_gap(n, 0) = "A" Or WelbeRa.dispW_G_G_gap(n, 0) = "L" Then
                    ' For layered glass, only panes whose disp_K_G_Thick_No is -2 consult
                    ' dispCalThickFlag. Those panes print bold, or "××" when the flag is not
                    ' 1, and can clear dispThickFlag. Any other pane prints its value in
                    ' regular weight without checking the flag and never clears dispThickFlag.
                    If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                        ' dispCalThickFlag is kept per row and per group, not per pane, so every
                        ' -2 pane in a row reads the same value. Either all of them print bold or
                        ' all of them print "××".
                        If dispCalThickFlag(n, 0) = 1 Then
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X6 + Rec2_X9) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X6 + Rec2_X9) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X6 + Rec2_X9) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                    ' In this layout pane 1 fills the whole inner zone, X9-X12.
                    If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X9 + Rec2_X12) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X9 + Rec2_X12) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X9 + Rec2_X12) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                Else
                    ' Fallback for two panes: pane 0 in slot X6-X7 (12.8 wide), "-" in X7-X8
                    ' (6.4), and pane 1 in X8-X9, all inside the outer zone.
                    If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X6 + Rec2_X7) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X6 + Rec2_X7) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X6 + Rec2_X7) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X7 + Rec2_X8) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X8 + Rec2_X9) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X8 + Rec2_X9) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X8 + Rec2_X9) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                    ' In this layout the inner zone holds only "-", matching the empty inner zone
                    ' of the glass table.
                    e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X9 + Rec2_X12) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                End If
            End If

            ' Three panes: with "A", or "L" followed by "V", pane 0 fills the outer zone and
            ' panes 1 and 2 share the inner zone around a "-". Otherwise panes 0 and 1 share
            ' the outer zone and pane 2 fills the inner zone.
            If WelbeRa.disp_Num_glass(n) = 2 Then
                ' Pane 0 fills the outer zone. Pane 1 goes in X9-X10 and pane 2 in X11-X12, with
                ' "-" between them in X10-X11.
                If WelbeRa.dispW_G_G_gap(n, 0) = "A" Then
                    If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X6 + Rec2_X9) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X6 + Rec2_X9) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X6 + Rec2_X9) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                    If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X9 + Rec2_X10) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X9 + Rec2_X10) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X9 + Rec2_X10) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X10 + Rec2_X11) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 2)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X11 + Rec2_X12) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X11 + Rec2_X12) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 2)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X11 + Rec2_X12) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                ElseIf WelbeRa.dispW_G_G_gap(n, 0) = "L" And WelbeRa.dispW_G_G_gap(n, 1) = "V" Then
                    If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X6 + Rec2_X9) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X6 + Rec2_X9) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X6 + Rec2_X9) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                    If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X9 + Rec2_X10) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X9 + Rec2_X10) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X9 + Rec2_X10) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X10 + Rec2_X11) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 2)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X11 + Rec2_X12) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X11 + Rec2_X12) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 2)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X11 + Rec2_X12) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                Else
                    ' For any other code pair: pane 0 in X6-X7, "-" in X7-X8, pane 1 in X8-X9, and
                    ' pane 2 alone across the inner zone X9-X12.
                    If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X6 + Rec2_X7) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X6 + Rec2_X7) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X6 + Rec2_X7) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X7 + Rec2_X8) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X8 + Rec2_X9) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X8 + Rec2_X9) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X8 + Rec2_X9) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                    If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                        If dispCalThickFlag(n, 0) = 1 Then
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 2)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X9 + Rec2_X12) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X9 + Rec2_X12) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 2)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X9 + Rec2_X12) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                End If
            End If

            ' Four panes: two in each zone, each pair separated by "-".
            If WelbeRa.disp_Num_glass(n) = 3 Then
                If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                    If dispCalThickFlag(n, 0) = 1 Then
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X6 + Rec2_X7) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X6 + Rec2_X7) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 0)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X6 + Rec2_X7) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                End If
                e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X7 + Rec2_X8) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                    If dispCalThickFlag(n, 0) = 1 Then
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X8 + Rec2_X9) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X8 + Rec2_X9) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 1)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X8 + Rec2_X9) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                End If
                If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                    If dispCalThickFlag(n, 0) = 1 Then
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 2)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X9 + Rec2_X10) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X9 + Rec2_X10) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 2)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X9 + Rec2_X10) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                End If
                e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X10 + Rec2_X11) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                If WelbeRa.disp_K_G_Thick_No(n, 3) = -2 Then
                    If dispCalThickFlag(n, 0) = 1 Then
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 3)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X11 + Rec2_X12) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X11 + Rec2_X12) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 0, 3)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X11 + Rec2_X12) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                End If
            End If

            ' The deflection cell depends only on dispCalThickFlag, not on dispThickFlag.
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                ' Deflection reads dispW_DISP_max(n, 0). It is drawn only for Siji_No 1 or 2, the
                ' cases whose header names the column.
                If dispCalThickFlag(n, 0) = 1 Then
                    e.Graphics.DrawString(CStr(WelbeRa.dispW_DISP_max(n, 0)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X12 + Rec2_X13) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                Else
                    ' This "××" is regular weight, unlike the bold marks in thickness cells.
                    e.Graphics.DrawString("××", New Font(fontName, FontHi15), Brushes.Black, (Rec2_X12 + Rec2_X13) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                End If
            End If
            ' This cell must stay after all thickness cells of the positive group. It reads
            ' dispThickFlag, which those cells may have cleared. The allowable load is printed
            ' only if none of them showed "××"; otherwise this cell shows "××" as well.
            If dispThickFlag = 1 Then
                ' The third index of dispW_ReqThick_KaJyu_KY_wall is always 0 here, whatever the
                ' number of panes.
                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(n, 0, 0)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X5 + Rec2_X6) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
            Else
                e.Graphics.DrawString("××", New Font(fontName, FontHi15), Brushes.Black, (Rec2_X5 + Rec2_X6) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
            End If

            ' The two negative-pressure groups are drawn only when Wind_load_set_Flag is
            ' False, the only case in which their columns have width. Each repeats the
            ' positive group's rules with group index 1 or 2, and with X13 or X22 in place of
            ' X4.
            If WelbeRa.Wind_load_set_Flag = False Then

                ' Reset before the general-area group so that a "××" in the positive group
                ' does not carry over.
                dispThickFlag = 1
                ' 負圧（一般部）の設計荷重
                e.Graphics.DrawString(CStr(WelbeRa.dispW_Sekkei_Fuuatsu(n, 1)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X13 + Rec2_X14) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)

                ' General-area group: the outer zone is X15-X18 and the inner zone X18-X21.
                If WelbeRa.disp_Num_glass(n) = 0 Then
                    ' This group reads index 1 throughout: its design load comes from
                    ' dispW_Sekkei_Fuuatsu(n, 1) in X13-X14, and these cells from
                    ' dispCalThickFlag(n, 1) and dispW_ReqThick_wall(n, 1, ...). The positive
                    ' group's rules apply otherwise.
                    If dispCalThickFlag(n, 1) = 1 Then
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X15 + Rec2_X18) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X15 + Rec2_X18) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                    e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X18 + Rec2_X21) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                End If

                ' Two-pane slots map one to one onto the positive group's. "A" or "L" uses the
                ' whole zones X15-X18 and X18-X21. Any other code uses X15-X16, "-" in X16-X17,
                ' then X17-X18, with "-" in the inner zone.
                If WelbeRa.disp_Num_glass(n) = 1 Then
                    If WelbeRa.dispW_G_G_gap(n, 0) = "A" Or WelbeRa.dispW_G_G_gap(n, 0) = "L" Then
                        If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                            If dispCalThickFlag(n, 1) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X15 + Rec2_X18) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X15 + Rec2_X18) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X15 + Rec2_X18) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                            If dispCalThickFlag(n, 1) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X18 + Rec2_X21) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X18 + Rec2_X21) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X18 + Rec2_X21) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                    Else
                        If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                            If dispCalThickFlag(n, 1) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X15 + Rec2_X16) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X15 + Rec2_X16) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X15 + Rec2_X16) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                        e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X16 + Rec2_X17) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                            If dispCalThickFlag(n, 1) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X17 + Rec2_X18) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X17 + Rec2_X18) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X17 + Rec2_X18) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                        e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X18 + Rec2_X21) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                End If

                ' Three panes: with "A", or "L" then "V", pane 0 fills X15-X18 and panes 1 and 2
                ' use X18-X19 and X20-X21. Otherwise panes 0 and 1 use X15-X16 and X17-X18, and
                ' pane 2 fills X18-X21.
                If WelbeRa.disp_Num_glass(n) = 2 Then
                    If WelbeRa.dispW_G_G_gap(n, 0) = "A" Then
                        If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                            If dispCalThickFlag(n, 1) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X15 + Rec2_X18) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X15 + Rec2_X18) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X15 + Rec2_X18) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                            If dispCalThickFlag(n, 1) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X18 + Rec2_X19) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X18 + Rec2_X19) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X18 + Rec2_X19) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                        e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X19 + Rec2_X20) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                            If dispCalThickFlag(n, 1) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 2)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X20 + Rec2_X21) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X20 + Rec2_X21) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 2)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X20 + Rec2_X21) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                    ElseIf WelbeRa.dispW_G_G_gap(n, 0) = "L" And WelbeRa.dispW_G_G_gap(n, 1) = "V" Then
                        If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                            If dispCalThickFlag(n, 1) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X15 + Rec2_X18) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X15 + Rec2_X18) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X15 + Rec2_X18) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                            If dispCalThickFlag(n, 1) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X18 + Rec2_X19) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X18 + Rec2_X19) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X18 + Rec2_X19) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                        e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X19 + Rec2_X20) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                            If dispCalThickFlag(n, 1) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 2)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X20 + Rec2_X21) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X20 + Rec2_X21) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 2)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X20 + Rec2_X21) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                    Else
                        If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                            If dispCalThickFlag(n, 1) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X15 + Rec2_X16) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X15 + Rec2_X16) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X15 + Rec2_X16) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                        e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X16 + Rec2_X17) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                            If dispCalThickFlag(n, 1) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X17 + Rec2_X18) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X17 + Rec2_X18) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X17 + Rec2_X18) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                            If dispCalThickFlag(n, 1) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 2)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X18 + Rec2_X21) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X18 + Rec2_X21) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 2)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X18 + Rec2_X21) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                    End If
                End If

                ' Four panes use X15-X16, X17-X18, X18-X19 and X20-X21, with "-" in X16-X17 and
                ' X19-X20.
                If WelbeRa.disp_Num_glass(n) = 3 Then
                    If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                        If dispCalThickFlag(n, 1) = 1 Then
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X15 + Rec2_X16) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X15 + Rec2_X16) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 0)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X15 + Rec2_X16) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X16 + Rec2_X17) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                        If dispCalThickFlag(n, 1) = 1 Then
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X17 + Rec2_X18) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X17 + Rec2_X18) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 1)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X17 + Rec2_X18) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                    If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                        If dispCalThickFlag(n, 1) = 1 Then
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 2)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X18 + Rec2_X19) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X18 + Rec2_X19) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 2)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X18 + Rec2_X19) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X19 + Rec2_X20) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(n, 3) = -2 Then
                        If dispCalThickFlag(n, 1) = 1 Then
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 3)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X20 + Rec2_X21) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X20 + Rec2_X21) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 1, 3)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X20 + Rec2_X21) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                End If

                ' Deflection for the general-area group, under the same Siji_No and
                ' dispCalThickFlag rule as the positive group.
                If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                    If dispCalThickFlag(n, 1) = 1 Then
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_DISP_max(n, 1)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X21 + Rec2_X22) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString("××", New Font(fontName, FontHi15), Brushes.Black, (Rec2_X21 + Rec2_X22) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                End If
                ' As in the positive group, this cell must follow the thickness cells of its
                ' group because it reads dispThickFlag.
                If dispThickFlag = 1 Then
                    ' Allowable load of the general-area group, in X14-X15, read with index (n, 1,
                    ' 0).
                    e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(n, 1, 0)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X14 + Rec2_X15) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString("××", New Font(fontName, FontHi15), Brushes.Black, (Rec2_X14 + Rec2_X15) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                End If

                ' Reset again before the corner group.
                dispThickFlag = 1
                ' 負圧（隅角部）の設計荷重
                e.Graphics.DrawString(CStr(WelbeRa.dispW_Sekkei_Fuuatsu(n, 2)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X22 + Rec2_X23) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)

                ' Corner group: the outer zone is X24-X27 and the inner zone X27-X30.
                If WelbeRa.disp_Num_glass(n) = 0 Then
                    ' Corner cells read index 2: the design load above comes from
                    ' dispW_Sekkei_Fuuatsu(n, 2) in X22-X23, and these cells from
                    ' dispCalThickFlag(n, 2) and dispW_ReqThick_wall(n, 2, ...).
                    If dispCalThickFlag(n, 2) = 1 Then
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X24 + Rec2_X27) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X24 + Rec2_X27) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                    e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X27 + Rec2_X30) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                End If

                ' Slots as in the other groups, shifted to the corner zones. "A" or "L" uses
                ' X24-X27 and X27-X30. Any other code uses X24-X25, "-" in X25-X26, and X26-X27.
                If WelbeRa.disp_Num_glass(n) = 1 Then
                    If WelbeRa.dispW_G_G_gap(n, 0) = "A" Or WelbeRa.dispW_G_G_gap(n, 0) = "L" Then
                        If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X24 + Rec2_X27) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X24 + Rec2_X27) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X24 + Rec2_X27) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X27 + Rec2_X30) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X27 + Rec2_X30) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X27 + Rec2_X30) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                    Else
                        If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X24 + Rec2_X25) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X24 + Rec2_X25) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X24 + Rec2_X25) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                        e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X25 + Rec2_X26) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X26 + Rec2_X27) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X26 + Rec2_X27) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X26 + Rec2_X27) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                        e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X27 + Rec2_X30) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                End If

                ' Three-pane corner layouts follow the same two cases. One uses X24-X27, X27-X28
                ' and X29-X30; the other uses X24-X25, X26-X27 and X27-X30.
                If WelbeRa.disp_Num_glass(n) = 2 Then
                    If WelbeRa.dispW_G_G_gap(n, 0) = "A" Then
                        If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X24 + Rec2_X27) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X24 + Rec2_X27) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X24 + Rec2_X27) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X27 + Rec2_X28) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X27 + Rec2_X28) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X27 + Rec2_X28) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                        e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X28 + Rec2_X29) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 2)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X29 + Rec2_X30) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X29 + Rec2_X30) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 2)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X29 + Rec2_X30) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                    ElseIf WelbeRa.dispW_G_G_gap(n, 0) = "L" And WelbeRa.dispW_G_G_gap(n, 1) = "V" Then
                        If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X24 + Rec2_X27) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X24 + Rec2_X27) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X24 + Rec2_X27) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X27 + Rec2_X28) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X27 + Rec2_X28) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X27 + Rec2_X28) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                        e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X28 + Rec2_X29) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 2)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X29 + Rec2_X30) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X29 + Rec2_X30) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 2)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X29 + Rec2_X30) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                    Else
                        If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X24 + Rec2_X25) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X24 + Rec2_X25) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X24 + Rec2_X25) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                        e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X25 + Rec2_X26) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X26 + Rec2_X27) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X26 + Rec2_X27) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X26 + Rec2_X27) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                            If dispCalThickFlag(n, 2) = 1 Then
                                e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 2)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X27 + Rec2_X30) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X27 + Rec2_X30) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 2)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X27 + Rec2_X30) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        End If
                    End If
                End If

                ' Four corner panes use X24-X25, X26-X27, X27-X28 and X29-X30.
                If WelbeRa.disp_Num_glass(n) = 3 Then
                    If WelbeRa.disp_K_G_Thick_No(n, 0) = -2 Then
                        If dispCalThickFlag(n, 2) = 1 Then
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X24 + Rec2_X25) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X24 + Rec2_X25) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 0)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X24 + Rec2_X25) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X25 + Rec2_X26) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(n, 1) = -2 Then
                        If dispCalThickFlag(n, 2) = 1 Then
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X26 + Rec2_X27) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X26 + Rec2_X27) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 1)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X26 + Rec2_X27) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                    If WelbeRa.disp_K_G_Thick_No(n, 2) = -2 Then
                        If dispCalThickFlag(n, 2) = 1 Then
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 2)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X27 + Rec2_X28) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X27 + Rec2_X28) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 2)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X27 + Rec2_X28) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString("-", New Font(fontName, FontHi), Brushes.Black, (Rec2_X28 + Rec2_X29) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(n, 3) = -2 Then
                        If dispCalThickFlag(n, 2) = 1 Then
                            e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 3)), New Font(fontName, FontHi, FontStyle.Bold), Brushes.Black, (Rec2_X29 + Rec2_X30) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(fontName, FontHi15, FontStyle.Bold), Brushes.Black, (Rec2_X29 + Rec2_X30) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(n, 2, 3)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X29 + Rec2_X30) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                End If

                ' Corner deflection reads dispW_DISP_max(n, 2) into X30-X31.
                If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                    If dispCalThickFlag(n, 2) = 1 Then
                        e.Graphics.DrawString(CStr(WelbeRa.dispW_DISP_max(n, 2)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X30 + Rec2_X31) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString("××", New Font(fontName, FontHi15), Brushes.Black, (Rec2_X30 + Rec2_X31) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                    End If
                End If
                ' Reads the latch left by the corner-group thickness cells just above.
                If dispThickFlag = 1 Then
                    ' The allowable load of the corner group sits in X23-X24.
                    e.Graphics.DrawString(CStr(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(n, 2, 0)), New Font(fontName, FontHi), Brushes.Black, (Rec2_X23 + Rec2_X24) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString("××", New Font(fontName, FontHi15), Brushes.Black, (Rec2_X23 + Rec2_X24) / 2, (Rec2_Y4 + (nnn - 1) * Rec2_h + Rec2_Y4 + nnn * Rec2_h) / 2, stringFormat1)
                End If
            End If

            ' Row rules span the table to Rec2_X31, which equals Rec2_X13 when only the
            ' positive group is printed.
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X1, Rec2_Y4 + nnn * Rec2_h, Rec2_X31, Rec2_Y4 + nnn * Rec2_h)
            ' Rewritten on every row, so after the loop it holds the bottom of this page's last
            ' row.
            Rec2_bottom_Y = Rec2_Y4 + nnn * Rec2_h
        Next

        ' Vertical rules cover zone borders only. X7, X8, X10 and X11, and their counterparts
        ' in the other groups, are not ruled, so a zone's narrow slots and its "-" read as one
        ' cell. The 板厚 title row stays unbroken because X9 starts at Y2.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X1, Rec2_Y0, Rec2_X1, Rec2_bottom_Y)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X2, Rec2_Y0, Rec2_X2, Rec2_bottom_Y)
        ' X3 starts at Y1, below ガラス寸法, so that title spans both size columns.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X3, Rec2_Y1, Rec2_X3, Rec2_bottom_Y)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X4, Rec2_Y0, Rec2_X4, Rec2_bottom_Y)
        ' X5 and X6 start at Y1, which leaves the 正圧 title row open across the group. X12 also
        ' starts at Y1, so the deflection heading stands apart from 板厚 from the second row down.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X5, Rec2_Y1, Rec2_X5, Rec2_bottom_Y)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X6, Rec2_Y1, Rec2_X6, Rec2_bottom_Y)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X9, Rec2_Y2, Rec2_X9, Rec2_bottom_Y)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X12, Rec2_Y1, Rec2_X12, Rec2_bottom_Y)
        ' The group borders X13, X22 and X31 run from Y0, through the title row.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X13, Rec2_Y0, Rec2_X13, Rec2_bottom_Y)
        ' With Wind_load_set_Flag True, this rule and every later one has both ends at X13, so
        ' they all draw over the X13 border.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X14, Rec2_Y1, Rec2_X14, Rec2_bottom_Y)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X15, Rec2_Y1, Rec2_X15, Rec2_bottom_Y)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X18, Rec2_Y2, Rec2_X18, Rec2_bottom_Y)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X21, Rec2_Y1, Rec2_X21, Rec2_bottom_Y)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X22, Rec2_Y0, Rec2_X22, Rec2_bottom_Y)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X23, Rec2_Y1, Rec2_X23, Rec2_bottom_Y)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X24, Rec2_Y1, Rec2_X24, Rec2_bottom_Y)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X27, Rec2_Y2, Rec2_X27, Rec2_bottom_Y)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X30, Rec2_Y1, Rec2_X30, Rec2_bottom_Y)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rec2_X31, Rec2_Y0, Rec2_X31, Rec2_bottom_Y)

        '------------------------------------------------------
        '添付図
        '------------------------------------------------------
        If nowPageCnt = 1 Then
            ' The drawing X follows Rec1_X18: 530 normally, 562 for Siji_No 3 to 6, and 38.4
            ' less when the height column is dropped. Rec_Image_space is added on top.
            Dim imageX As Single = Rec1_X18

            ' Both images come from picture boxes on Result_image and are scaled to the fixed
            ' sizes above. Graphics.DrawImage throws ArgumentNullException if either Image is
            ' Nothing.
            Dim wallImage As Image = Result_image.WallPictureBox.Image
            ' The wall image is placed at x 530 + 12.8 = 542.8 and y Rec_Part_Y (57.8). At 134 x
            ' 95 it reaches x 676.8 and y 152.8, to the right of the conditions rules, which end
            ' at 446.8.
            e.Graphics.DrawImage(wallImage, imageX + Rec_Image_space, Rec_Part_Y, PicBox_Image_W, PicBox_Image_H)

            ' The glass image starts at Rec1_Y0 (211.4), level with the top of the glass table,
            ' and is 115 x 154.
            Dim glassImage As Image = Result_image.GlassAbbrWPictureBox.Image
            e.Graphics.DrawImage(glassImage, imageX + Rec_Image_space, Rec1_Y0, PicBox_Image_W2, PicBox_Image_H2)
        End If

        '------------------------------------------------------
        '備考
        '------------------------------------------------------
        If nowPageCnt = 1 Then
            ' Notes begin 12.8 below the last thickness row. With one row under the page-1 floor
            ' that is 476.8 + 12.8 = 489.6.
            Dim rec_Notes_Y As Single = a1_sign_Tate_Ui + Rec2_bottom_Y
            ' rec_Notes_fr is 50, the left margin, so note text starts at 50 + 44.8 = 94.8.
            Dim rec_Notes_fr As Single = Rec_set_Ui + a1_sign_Yoko_Ui
            ' Each note line is drawn at rec_Notes_Y + noteCnt * 12.8, so the counter alone sets
            ' the vertical order of the notes.
            Dim noteCnt As Integer = 0

            ' noteCnt counts lines, and each note goes one Rec_Notes_h lower. The headings
            ' 計算方法, 表の見方 and ご注意 share the line of their first note.
            e.Graphics.DrawString("計算方法", New Font(fontName, FontHi15), Brushes.Black, rec_Notes_fr, rec_Notes_Y + noteCnt * Rec_Notes_h)
            ' Each note is drawn at a point and advances exactly one Rec_Notes_h, so each
            ' Notes entry has to fit on one line.
            e.Graphics.DrawString(WelbeRa.Notes(2), New Font(fontName, FontHi15), Brushes.Black, rec_Notes_fr + Rec_Notes_w, rec_Notes_Y + noteCnt * Rec_Notes_h)
            noteCnt = noteCnt + 1
            ' Siji_No 0 prints Notes 4 and 9 in the 計算方法 block, while other supports print
            ' Notes 5 only. The block therefore has four lines or three, and the whole notes
            ' area seven or six.
            If WelbeRa.Siji_No = 0 Then
                e.Graphics.DrawString(WelbeRa.Notes(4), New Font(fontName, FontHi15), Brushes.Black, rec_Notes_fr + Rec_Notes_w, rec_Notes_Y + noteCnt * Rec_Notes_h)
                noteCnt = noteCnt + 1
                e.Graphics.DrawString(WelbeRa.Notes(9), New Font(fontName, FontHi15), Brushes.Black, rec_Notes_fr + Rec_Notes_w, rec_Notes_Y + noteCnt * Rec_Notes_h)
                noteCnt = noteCnt + 1
            Else
                e.Graphics.DrawString(WelbeRa.Notes(5), New Font(fontName, FontHi15), Brushes.Black, rec_Notes_fr + Rec_Notes_w, rec_Notes_Y + noteCnt * Rec_Notes_h)
                noteCnt = noteCnt + 1
            End If
            ' Notes(10) closes the 計算方法 block for every Siji_No.
            e.Graphics.DrawString(WelbeRa.Notes(10), New Font(fontName, FontHi15), Brushes.Black, rec_Notes_fr + Rec_Notes_w, rec_Notes_Y + noteCnt * Rec_Notes_h)
            noteCnt = noteCnt + 1

            ' With Siji_No 0, 表の見方 lands on the fifth note line, 489.6 + 4 * 12.8 = 540.8 in the
            ' one-row example. With other supports it is one line higher.
            e.Graphics.DrawString("表の見方", New Font(fontName, FontHi15), Brushes.Black, rec_Notes_fr, rec_Notes_Y + noteCnt * Rec_Notes_h)
            e.Graphics.DrawString(WelbeRa.Notes(13), New Font(fontName, FontHi15), Brushes.Black, rec_Notes_fr + Rec_Notes_w, rec_Notes_Y + noteCnt * Rec_Notes_h)
            noteCnt = noteCnt + 1

            ' ご注意 takes two lines, Notes(18) and Notes(19). For Siji_No 0 the notes area therefore
            ' ends at rec_Notes_Y + 7 * 12.8, which is 579.2 in the example.
            e.Graphics.DrawString("ご注意", New Font(fontName, FontHi15), Brushes.Black, rec_Notes_fr, rec_Notes_Y + noteCnt * Rec_Notes_h)
            e.Graphics.DrawString(WelbeRa.Notes(18), New Font(fontName, FontHi15), Brushes.Black, rec_Notes_fr + Rec_Notes_w, rec_Notes_Y + noteCnt * Rec_Notes_h)
            noteCnt = noteCnt + 1
            e.Graphics.DrawString(WelbeRa.Notes(19), New Font(fontName, FontHi15), Brushes.Black, rec_Notes_fr + Rec_Notes_w, rec_Notes_Y + noteCnt * Rec_Notes_h)
            noteCnt = noteCnt + 1
        End If

        ' np is compared with the page just drawn. While it is larger, the framework raises
        ' PrintPage again for the next page. np has to agree with the ns/ne formula: if np is
        ' more than the row formula needs, the extra pages carry table headers but no rows.
        If nowPageCnt < np Then
            ' HasMorePages is the only signal that another page follows. The increment below makes
            ' the next call draw page nowPageCnt + 1.
            e.HasMorePages = True
        Else
            ' On the last page the counter is set to 0 so that the increment below leaves it
            ' at 1, ready for the next print or preview run.
            e.HasMorePages = False
            nowPageCnt = 0
        End If
        ' Example with np = 3: page 1 leaves the counter at 2 and page 2 at 3. Page 3 sets it to
        ' 0, and this line then makes it 1.
        nowPageCnt = nowPageCnt + 1
    End Sub
End Class
