Partial Class Result_AvailJudge_rib_wall
    Inherits Form

    ''' <summary>
    ''' Paints the whole result sheet onto a fresh bitmap and hands it to AvailJudgePictureBox.
    ''' Every table edge is a running sum of the widths before it, so changing one width shifts
    ''' every column to its right. The result table and the notes each start where the previous
    ''' block ended.
    ''' </summary>
    Private Sub Result_display()
        ' The bitmap takes the box's size as it stands when the method starts. The box is
        ' resized only at the end, and that resize does not change this bitmap, so anything
        ' drawn past the old size is cut off on this pass.
        Dim dispPicture As New Bitmap(AvailJudgePictureBox.Width, AvailJudgePictureBox.Height) '（2）表示用のBitmapクラスのインスタンスを生成（描画先確保）
        ' The Graphics object writes into the new bitmap, not onto the screen. Nothing becomes
        ' visible until the bitmap is handed to AvailJudgePictureBox at the end. A pass that stops
        ' early to redraw at a larger size therefore leaves the box's current image untouched.
        Dim g As Graphics = Graphics.FromImage(dispPicture) '（3）表示用Bitmapから、Graphicsオブジェクトを作成
        Dim gRegion As Region '（6）ImageオブジェクトのRegion列挙体を生成
        ' PicBox_W and PicBox_bottom here still hold the values from the previous pass. This
        ' pass sets PicBox_W after the fill and PicBox_bottom after the notes.
        Dim gRect As New Rectangle(0, 0, PicBox_W, PicBox_bottom) '（7）表示範囲のRectangle構造体を生成
        ' The region spans (0, 0) to (PicBox_W, PicBox_bottom). If either field is zero the region
        ' is empty and the fill paints nothing. Pixels outside the region stay as the bitmap was
        ' created. On a second, resized pass both fields already hold this pass's values, so the
        ' fill covers the whole sheet.
        gRegion = New Region(gRect) '（8）表示範囲のRegionオブジェクトを生成
        ' ARGB (255, 242, 242, 242) is an opaque light grey. It is the only background fill on the
        ' sheet, so every table, rule and note is drawn over it.
        Dim myBrush As New SolidBrush(Color.FromArgb(255, 242, 242, 242)) '（9）表示用元データのImageオブジェクトの周りを塗りつぶすブラシを生成
        ' The fill comes before any text or rule. Everything drawn afterwards lands on top of the
        ' grey rather than being hidden by it.
        g.FillRegion(myBrush, gRegion) '（10）元データ周りを塗りつぶし
        '文字列の位置合わせ
        stringFormat1.Alignment = StringAlignment.Center
        ' With both alignments centred, every x,y given with stringFormat1 below is the centre
        ' of a cell. That is why the positions are written as (left + right) / 2 and (top +
        ' bottom) / 2.
        stringFormat1.LineAlignment = StringAlignment.Center

        'フォント設定
        Dim Font_s1 As Single = 10.0!
        ' Font_s2 (8.5 pt) is used only for the ground roughness name when Sodo_No is 1. Every
        ' other header and table text uses the 10 pt Font_s1.
        Dim Font_s2 As Single = 8.5!
        ' Font_s3 (8 pt) sets the whole notes block, both the three headings and the note entries.
        ' Changing it changes only the notes, not their line pitch, which comes from Yntv1.
        Dim Font_s3 As Single = 8.0!
        ' Each DrawString call below builds its own Font from this family name and one of the
        ' sizes above. Changing the family here changes every text on the sheet at once.
        Dim Font_s = "MS UI Gothic"
        ' Font_su, Font_sy and Font_si draw the small superscript "2" of the area and pressure
        ' units: 7 pt, shifted 4 right and 3 up from the unit's centre. The blanks inside "[m
        ' ]" and "[N/m  ]" leave room for it.
        Dim Font_su As Single = 7.0!
        Dim Font_sy As Single = 4.0!
        Dim Font_si As Single = -3.0!

        '区間変数
        Dim Intval_x1 As Single = 20.0!

        'タイトル
        PicBox_W = 1110
        ' PicBox_W is fixed at 1110 on every pass, so the sheet's width never follows the tables
        ' or images. Only PicBox_bottom varies with the number of rows. TitleX = 10 is the shared
        ' left margin of the title, the header labels, both tables (through Inputc_EachWallX0 and
        ' Inputc_Kka_X0) and the note headings.
        Dim TitleX As Single = 10.0!
        ' TitleY = 0 is the base from which every LsN_line_X is counted. The title text itself
        ' sits InputLineY = 5 below it, above the first thick rule at y 20.
        Dim TitleY As Single = 0.0!

        '入力情報欄
        Dim InputY0 As Single = 80.0!
        ' InputY1 = 200 is the width of the label column in the load block (Ls1 = 90 to Ls2 =
        ' 290). InputY2 = 340 is the width of the value column (290 to 630). Widening either moves
        ' Ls3, the right end of every header rule.
        Dim InputY1 As Single = 200.0!
        Dim InputY2 As Single = 340.0!
        ' InputX_intv = 20 is the height of each header-block row. It spaces the twelve LsN_line_X
        ' values 20 apart, from 20 down to 240.
        Dim InputX_intv As Single = 20.0!
        ' InputLineY = 5 drops each header text 5 below the rule above it. These texts are drawn
        ' without stringFormat1, so x, y is their top-left corner; the offset keeps the glyphs off
        ' the line.
        Dim InputLineY = 5.0!
        ' InputSpace = 0 starts the glass table at TitleX, level with the header block's left
        ' edge.
        Dim InputSpace = 0.0!

        '立面の区間
        Dim Inputc_Intvx1 As Single = 20.0!
        ' EL_m_x1 = 20 is the height of each of the glass table's three header rows. With Ls12 =
        ' 240 and the 20 gap, those rows run 260–280, 280–300 and 300–320. EL_m_x0 = 50 is the
        ' height of every data row.
        Dim EL_m_x1 As Single = 20.0!
        Dim EL_m_x0 As Single = 50.0!
        Dim EL_m_x3 As Single = 5.0!
        Dim EL_m_x4 As Single = 5.0!
        ' The widths are added left to right in this order: EL_m_x5 (#, X0–X1), x6 (storey,
        ' X1–X2), x7 (height from ground, X2–X3), x8 (width, X3–X4), x9 (height, X4–X5), x10
        ' (area, X5–X6), then x11 (first pane, X6–X7).
        Dim EL_m_x5 As Single = 50.0!
        Dim EL_m_x6 As Single = 50.0!
        ' EL_m_x7 = 60 is the one glass-table width that direct wind load removes. The X3 choice
        ' below skips it instead of setting it to zero.
        Dim EL_m_x7 As Single = 60.0!
        Dim EL_m_x8 As Single = 50.0!
        Dim EL_m_x9 As Single = 50.0!
        Dim EL_m_x10 As Single = 50.0!
        Dim EL_m_x11 As Single = 70.0!
        ' The composition area uses these widths in (gap, pane) pairs. Lt_m_x0 is the first gap
        ' X7–X8 and Lt_m_x1 the second pane X8–X9. F_m_x0 is the middle column X9–X10 and F_m_x1
        ' the pane X10–X11. A_m gives X11–X13, B_m gives X13–X15 and Gn_m gives X15–X17.
        Dim Lt_m_x0 As Single = 30.0!
        Dim Lt_m_x1 As Single = 70.0!
        Dim F_m_x0 As Single = 30.0!
        Dim F_m_x1 As Single = 70.0!
        Dim A_m_x0 As Single = 30.0!
        Dim A_m_x1 As Single = 70.0!
        ' Under support method 0 with computed wind load, B_m gives the gap 690–720 and pane
        ' 720–790. Gn_m then adds 790–890 before the rib column, so X17 = 890.
        Dim B_m_x0 As Single = 30.0!
        Dim B_m_x1 As Single = 70.0!
        Dim Gn_m_x0 As Single = 30.0!
        Dim Gn_m_x1 As Single = 70.0!
        ' LK_m_x0 is the width of the rib type column X17–X18. It starts at 0 and is widened only
        ' by the support-method test below.
        Dim LK_m_x0 As Single = 0.0!
        ' Any support method other than 0 widens the pane name and thickness cells to 40/80.
        ' It also gives the fourth-pane columns (B_m, Gn_m) zero width, so Inputc_EachWallX13
        ' through X17 fall on one line.
        If WelbeRa.Siji_No <> 0 Then
            ' With the pane cells at 80 and the gap cells at 40, the composition area X6–X13 grows
            ' from 370 (support method 0) to 440. This holds in both wind-load modes.
            EL_m_x11 = 80.0!

            Lt_m_x0 = 40.0!
            Lt_m_x1 = 80.0!
            F_m_x0 = 40.0!
            F_m_x1 = 80.0!
            A_m_x0 = 40.0!
            A_m_x1 = 80.0!
            B_m_x0 = 0.0!
            B_m_x1 = 0.0!

            Gn_m_x0 = 0.0!
            Gn_m_x1 = 0.0!
        End If
        ' Only support methods 3 to 6 get a 50-wide rib type column. For the others X18 equals
        ' X17, and the rib header and values are drawn into a zero-width cell.
        If WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Or WelbeRa.Siji_No = 6 Then
            ' With computed wind load this moves X18 from 760 to 810. Under direct wind load it
            ' moves from 700 to 750.
            LK_m_x0 = 50.0!
        End If
        ' Inputc_G_x0 = 0 starts the result table at TitleX = 10, the same left edge as the glass
        ' table. Both tables' "#" columns therefore line up.
        Dim Inputc_G_x0 As Single = 0.0!
        ' Inputc_G_y1 = 20 is the gap between the glass table's last row and the result table.
        ' Inputc_G_y2 = 20 is the height of each of the three result header rows. Inputc_G_y3 = 40
        ' is the height of each result row.
        Dim Inputc_G_y1 As Single = 20.0!
        Dim Inputc_G_y2 As Single = 20.0!
        Dim Inputc_G_y3 As Single = 40.0!
        Dim Inputc_G_x1 As Single = 5.0!
        Dim Inputc_G_x2 As Single = 5.0
        ' The Glass_size0 widths (50 each) give the result table's #, storey, width and height
        ' columns. Summed onto X0 = 10 they end at X4 = 210.
        Dim Glass_size0_x0 As Single = 50.0!
        Dim Glass_size0_x1 As Single = 50.0!
        Dim Glass_size0_x2 As Single = 50.0!
        Dim Glass_size0_x3 As Single = 50.0!
        ' From X4 each pressure block takes four widths in order: design load, allowable load,
        ' judgement and rib width. Glass_size1 and Glass_size2 form the first block, Glass_size3
        ' and Glass_size4 the second, and Glass_size5 and Glass_size6 the third. Each block is 60
        ' + 60 + 45 + 50 = 215 wide, or 165 when the rib width is zero.
        Dim Glass_size1_x0 As Single = 60.0!
        Dim Glass_size1_x1 As Single = 60.0!
        Dim Glass_size2_x0 As Single = 45.0!
        Dim Glass_size2_x1 As Single = 50.0!
        Dim Glass_size3_x0 As Single = 60.0!
        Dim Glass_size3_x1 As Single = 60.0!
        Dim Glass_size4_x0 As Single = 45.0!
        Dim Glass_size4_x1 As Single = 50.0!
        Dim Glass_size5_x0 As Single = 60.0!
        Dim Glass_size5_x1 As Single = 60.0!
        ' Wall_count takes cj as it stands and bounds both row loops, the glass rows and the
        ' result rows, to the same count. A value below 1 runs neither loop.
        Dim Wall_count As Integer = cj
        Dim Glass_size6_x0 As Single = 45.0!
        Dim Glass_size6_x1 As Single = 50.0!
        ' Under support method 0 the three rib width columns of the result table get zero
        ' width, so each pressure block shows only design load, allowable load and judgement.
        If WelbeRa.Siji_No = 0 Then
            Glass_size2_x1 = 0.0!
            Glass_size4_x1 = 0.0!
            Glass_size6_x1 = 0.0!
        End If
        ' Inputc_STFN_x0 = 20 is the horizontal gap between the tables and the reference images
        ' drawn to their right. It is also the TLG image's offset from X13.
        Dim Inputc_STFN_x0 As Single = 20.0!


        '設定値
        Dim Tile_s1 As Integer = 149
        ' DrawImage with a width and height scales each image to that box, whatever its own size.
        ' The boxes are 149×148 for the TLG image, 210×148 for the wall image and 180×240 for the
        ' glass abbreviation image.
        Dim Tile_s1_h As Integer = 148
        Dim Tile_s2 As Integer = 210
        Dim Tile_s2_h As Integer = 148
        Dim Tile_s3 As Integer = 180
        Dim Tile_s3_h As Integer = 240

        '応力図の区間
        Dim ImgeX As Single = 0.0

        '空白Y
        Dim Yntv0 As Single = 20.0!
        ' Yntv0 = 20 is the gap above the notes, Yntv1 = 20 the pitch of each note line, and Yntv2
        ' = 70 the indent of the note text from its heading. Headings therefore start at x 10 and
        ' note text at x 80.
        Dim Yntv1 As Single = 20.0!
        Dim Yntv2 As Single = 70.0!


        '表の開始位置
        Dim Ls1_line_X As Single = TitleY + 1.0! * InputX_intv
        ' Despite the _X suffix these are y positions of the header-block rules: k × 20 below
        ' TitleY, giving 20, 40, … 240. The text of row k sits at LsN_line_X + 5.
        Dim Ls2_line_X As Single = TitleY + 2.0! * InputX_intv
        Dim Ls3_line_X As Single = TitleY + 3.0! * InputX_intv
        Dim Ls4_line_X As Single = TitleY + 4.0! * InputX_intv
        Dim Ls5_line_X As Single = TitleY + 5.0! * InputX_intv
        Dim Ls6_line_X As Single = TitleY + 6.0! * InputX_intv
        Dim Ls7_line_X As Single = TitleY + 7.0! * InputX_intv
        Dim Ls8_line_X As Single = TitleY + 8.0! * InputX_intv
        Dim Ls9_line_X As Single = TitleY + 9.0! * InputX_intv
        Dim Ls10_line_X As Single = TitleY + 10.0! * InputX_intv
        Dim Ls11_line_X As Single = TitleY + 11.0! * InputX_intv
        Dim Ls12_line_X As Single = TitleY + 12.0! * InputX_intv

        ' These are X positions despite the InputY names: Ls1 = 90 starts the item labels, Ls2
        ' = 290 starts the values, and Ls3 = 630 is the right end of every header rule.
        Dim Ls1 As Single = TitleX + InputY0
        ' Ls2 is where the load block's values start; in rows 1–3 the values start at Ls1 instead.
        Dim Ls2 As Single = Ls1 + InputY1
        Dim Ls3 As Single = Ls2 + InputY2

        ' The title is the only text above the first thick rule at y 20. Bldg_name is joined
        ' straight onto the fixed wording, with no separator.
        g.DrawString("板ガラスの耐風圧検討" & WelbeRa.Bldg_name, New Font(Font_s, Font_s1), Brushes.Black, TitleX, TitleY + InputLineY)

        ' The left labels mark rows 1 to 4. Rows 1–3 (y 20–80) each hold one label and one value.
        ' The fourth label is level with the first load row.
        g.DrawString("検討部位", New Font(Font_s, Font_s1), Brushes.Black, TitleX, Ls1_line_X + InputLineY)
        g.DrawString("支持方法", New Font(Font_s, Font_s1), Brushes.Black, TitleX, Ls2_line_X + InputLineY)
        g.DrawString("計算内容", New Font(Font_s, Font_s1), Brushes.Black, TitleX, Ls3_line_X + InputLineY)
        g.DrawString("設計荷重", New Font(Font_s, Font_s1), Brushes.Black, TitleX, Ls4_line_X + InputLineY)

        ' In the load block, labels sit at Ls1 = 90 and values at Ls2 = 290, one row per 20, from
        ' y 80 to 240. Rows 1–3 instead put their values at Ls1, next to the left label.
        g.DrawString("建設予定地", New Font(Font_s, Font_s1), Brushes.Black, Ls1, Ls4_line_X + InputLineY)
        g.DrawString("基準風速", New Font(Font_s, Font_s1), Brushes.Black, Ls1, Ls5_line_X + InputLineY)
        g.DrawString("建物の型", New Font(Font_s, Font_s1), Brushes.Black, Ls1, Ls6_line_X + InputLineY)
        g.DrawString("建物の高さと軒の高さとの平均H", New Font(Font_s, Font_s1), Brushes.Black, Ls1, Ls7_line_X + InputLineY)
        g.DrawString("建物の短辺長さb", New Font(Font_s, Font_s1), Brushes.Black, Ls1, Ls8_line_X + InputLineY)
        g.DrawString("隅角部のコーナーからの幅a'", New Font(Font_s, Font_s1), Brushes.Black, Ls1, Ls9_line_X + InputLineY)
        g.DrawString("地表面粗度区分", New Font(Font_s, Font_s1), Brushes.Black, Ls1, Ls10_line_X + InputLineY)
        g.DrawString("再現期間", New Font(Font_s, Font_s1), Brushes.Black, Ls1, Ls11_line_X + InputLineY)
        ' a' is the smaller of 2H and b. With H = 10 and b = 30, min_2H_b becomes 20 and the sheet
        ' shows 20 × 0.1 = 2 in Format1.
        Dim min_2H_b As Single = 2.0! * WelbeRa.Hi 'a'
        ' The comparison is strict, so when b equals 2H the 2H value is kept; the displayed a' is
        ' the same either way.
        If WelbeRa.Haba < min_2H_b Then
            min_2H_b = WelbeRa.Haba
        End If
        ' Only a' gets the 0.1 factor and Format1. H and b are shown through Format2 as stored.
        Dim a_dash_dsp As String = Format(min_2H_b * 0.1, WelbeRa.Format1)
        Dim hi_dsp As String = Format(WelbeRa.Hi, WelbeRa.Format2) 'H
        Dim haba_dsp As String = Format(WelbeRa.Haba, WelbeRa.Format2) 'b

        ' OptSelected_No, Siji_No and Cal_No index their name arrays directly, so each must
        ' lie within its array's bounds or the lookup throws.
        g.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(Font_s, Font_s1), Brushes.Black, Ls1, Ls1_line_X + InputLineY)
        ' These three rows are drawn in both wind-load modes; only the load block below switches
        ' to "-". The header block's value strings are drawn at their top-left corner, so long
        ' names run rightward from Ls1 and are not clipped to the column.
        g.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(Font_s, Font_s1), Brushes.Black, Ls1, Ls2_line_X + InputLineY)
        g.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(Font_s, Font_s1), Brushes.Black, Ls1, Ls3_line_X + InputLineY)
        ' When the wind pressure is entered directly, every site and building value cell gets
        ' "-" instead of a value.
        If WelbeRa.Wind_load_set_Flag = False Then
            ' V0_set_Flag decides only the site row. When it is set, the prefecture and city are
            ' joined with one space; otherwise the row shows "-". The V0 and building rows below
            ' are drawn in either case.
            If WelbeRa.V0_set_Flag Then
                g.DrawString(WelbeRa.disp_pref & " " & WelbeRa.disp_city, New Font(Font_s, Font_s1), Brushes.Black, Ls2, Ls4_line_X + InputLineY)
            Else
                g.DrawString("-", New Font(Font_s, Font_s1), Brushes.Black, Ls2, Ls4_line_X + InputLineY)
            End If
            ' V0 is joined as it stands, with no format applied, unlike H, b and a'.
            g.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(Font_s, Font_s1), Brushes.Black, Ls2, Ls5_line_X + InputLineY)
            ' Tmono_No indexes Tmono_Name directly and is read only in computed mode. Under direct
            ' wind load it is not touched.
            g.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(Font_s, Font_s1), Brushes.Black, Ls2, Ls6_line_X + InputLineY)
            ' Units are appended after two spaces to the formatted number. Because these strings
            ' are anchored top-left at Ls2, the number starts at the same x whatever its length.
            g.DrawString(hi_dsp & "  [m]", New Font(Font_s, Font_s1), Brushes.Black, Ls2, Ls7_line_X + InputLineY)
            g.DrawString(haba_dsp & "  [m]", New Font(Font_s, Font_s1), Brushes.Black, Ls2, Ls8_line_X + InputLineY)
            g.DrawString(a_dash_dsp & "  [m]", New Font(Font_s, Font_s1), Brushes.Black, Ls2, Ls9_line_X + InputLineY)

            ' Both branches index Sodo_Name with the same number; they differ only in font size.
            ' Index 1 alone is drawn at 8.5 pt and every other index at 10 pt.
            If WelbeRa.Sodo_No = 1 Then
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(Font_s, Font_s2), Brushes.Black, Ls2, Ls10_line_X + InputLineY)
            Else
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(Font_s, Font_s1), Brushes.Black, Ls2, Ls10_line_X + InputLineY)
            End If


            ' RepPer_Flag picks between a named return period from Sai_Name and the free text
            ' in sai_dir.
            If WelbeRa.RepPer_Flag = True Then
                ' Sai_No is read only when RepPer_Flag is True. With the flag False, sai_dir is
                ' shown and Sai_No is never used here.
                g.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(Font_s, Font_s1), Brushes.Black, Ls2, Ls11_line_X + InputLineY)
            Else
                g.DrawString(WelbeRa.sai_dir, New Font(Font_s, Font_s1), Brushes.Black, Ls2, Ls11_line_X + InputLineY)
            End If
        ElseIf WelbeRa.Wind_load_set_Flag Then '風圧力直入力　8/21追加
            ' The eight "-" cells fill exactly the eight rows of the computed branch. The load
            ' block keeps the same height and rules in both modes.
            g.DrawString("-", New Font(Font_s, Font_s1), Brushes.Black, Ls2, Ls4_line_X + InputLineY)
            g.DrawString("-", New Font(Font_s, Font_s1), Brushes.Black, Ls2, Ls5_line_X + InputLineY)
            g.DrawString("-", New Font(Font_s, Font_s1), Brushes.Black, Ls2, Ls6_line_X + InputLineY)
            g.DrawString("-", New Font(Font_s, Font_s1), Brushes.Black, Ls2, Ls7_line_X + InputLineY)
            g.DrawString("-", New Font(Font_s, Font_s1), Brushes.Black, Ls2, Ls8_line_X + InputLineY)
            g.DrawString("-", New Font(Font_s, Font_s1), Brushes.Black, Ls2, Ls9_line_X + InputLineY)
            g.DrawString("-", New Font(Font_s, Font_s1), Brushes.Black, Ls2, Ls10_line_X + InputLineY)
            g.DrawString("-", New Font(Font_s, Font_s1), Brushes.Black, Ls2, Ls11_line_X + InputLineY)
        End If


        ' The 2-pt rules mark block edges (under the title, above the load block and at the
        ' bottom); the thin rules divide rows within a block.
        g.DrawLine(New Pen(Color.Black, 2.0!), TitleX, Ls1_line_X, Ls3, Ls1_line_X) 'タイトル

        ' The thin rules at y 40 and 60 separate rows 1–3. Like every header rule they end at Ls3
        ' = 630, so the header block's width does not follow the tables below it.
        g.DrawLine(New Pen(Color.Black), TitleX, Ls2_line_X, Ls3, Ls2_line_X) '仕様

        g.DrawLine(New Pen(Color.Black), TitleX, Ls3_line_X, Ls3, Ls3_line_X) '計算方法

        ' The thick rule at y 80 closes row 3 and opens the load block. Because it starts at
        ' TitleX, it spans under both the left label column and the load rows.
        g.DrawLine(New Pen(Color.Black, 2.0!), TitleX, Ls4_line_X, Ls3, Ls4_line_X) '荷重
        ' The load block's inner rules start at Ls1 rather than TitleX, so the "設計荷重" label on
        ' the left spans all its rows.
        g.DrawLine(New Pen(Color.Black), Ls1, Ls5_line_X, Ls3, Ls5_line_X) '建設予定地
        ' Each thin load rule closes the row above it: the one at Ls6 ends the V0 row, and so on
        ' down to Ls11.
        g.DrawLine(New Pen(Color.Black), Ls1, Ls6_line_X, Ls3, Ls6_line_X) '風速
        g.DrawLine(New Pen(Color.Black), Ls1, Ls7_line_X, Ls3, Ls7_line_X) '建物の型
        g.DrawLine(New Pen(Color.Black), Ls1, Ls8_line_X, Ls3, Ls8_line_X) '建物の高さと軒の高さとの平均H
        g.DrawLine(New Pen(Color.Black), Ls1, Ls9_line_X, Ls3, Ls9_line_X) '建物の短辺長さb
        g.DrawLine(New Pen(Color.Black), Ls1, Ls10_line_X, Ls3, Ls10_line_X) '隅角部のコーナーからの幅a'
        g.DrawLine(New Pen(Color.Black), Ls1, Ls11_line_X, Ls3, Ls11_line_X) '地表面粗度区分

        ' The thick rule at Ls12 = 240 closes the header block. The glass table begins
        ' Inputc_Intvx1 = 20 below it, at y 260.
        g.DrawLine(New Pen(Color.Black, 2.0!), TitleX, Ls12_line_X, Ls3, Ls12_line_X)


        'ガラス情報４行
        Dim Inputc_EachWallY1 As Single = Ls12_line_X + Inputc_Intvx1
        ' With Ls12 = 240 these give Y1 = 260, Y2 = 280, Y3 = 300 and Y4 = 320. The first data row
        ' runs from 320 to 370.
        Dim Inputc_EachWallY2 As Single = Inputc_EachWallY1 + 1.0! * EL_m_x1
        Dim Inputc_EachWallY3 As Single = Inputc_EachWallY1 + 2.0! * EL_m_x1
        Dim Inputc_EachWallY4 As Single = Inputc_EachWallY1 + 3.0! * EL_m_x1

        ' X0 = 10. Each later edge adds one column width in the order listed above, so a width
        ' change moves that edge and every edge to its right.
        Dim Inputc_EachWallX0 As Single = TitleX + InputSpace
        Dim Inputc_EachWallX1 As Single = Inputc_EachWallX0 + EL_m_x5
        Dim Inputc_EachWallX2 As Single = Inputc_EachWallX1 + EL_m_x6
        Dim Inputc_EachWallX3 As Single
        ' Under direct wind load the height-from-ground column gets no width, so X3 equals X2
        ' and every column to its right moves 60 left.
        If WelbeRa.Wind_load_set_Flag = False Then
            ' In computed mode X3 = 110 + 60 = 170. Under direct wind load X3 stays at 110, and
            ' the width, height and area columns start there instead.
            Inputc_EachWallX3 = Inputc_EachWallX2 + EL_m_x7
        Else
            Inputc_EachWallX3 = Inputc_EachWallX2
        End If
        ' With computed wind load X4, X5 and X6 come to 220, 270 and 320. Under direct wind load
        ' they are 160, 210 and 260.
        Dim Inputc_EachWallX4 As Single = Inputc_EachWallX3 + EL_m_x8
        Dim Inputc_EachWallX5 As Single = Inputc_EachWallX4 + EL_m_x9
        Dim Inputc_EachWallX6 As Single = Inputc_EachWallX5 + EL_m_x10
        Dim Inputc_EachWallX7 As Single = Inputc_EachWallX6 + EL_m_x11
        Dim Inputc_EachWallX8 As Single = Inputc_EachWallX7 + Lt_m_x0
        Dim Inputc_EachWallX9 As Single = Inputc_EachWallX8 + Lt_m_x1
        Dim Inputc_EachWallX10 As Single = Inputc_EachWallX9 + F_m_x0
        Dim Inputc_EachWallX11 As Single = Inputc_EachWallX10 + F_m_x1
        Dim Inputc_EachWallX12 As Single = Inputc_EachWallX11 + A_m_x0
        Dim Inputc_EachWallX13 As Single = Inputc_EachWallX12 + A_m_x1
        Dim Inputc_EachWallX14 As Single = Inputc_EachWallX13 + B_m_x0
        Dim Inputc_EachWallX15 As Single = Inputc_EachWallX14 + B_m_x1
        Dim Inputc_EachWallX16 As Single = Inputc_EachWallX15 + Gn_m_x0
        Dim Inputc_EachWallX17 As Single = Inputc_EachWallX16 + Gn_m_x1
        ' With support method 0 and computed wind load the edges run X6 = 320, X7 = 390, X8 =
        ' 420, X9 = 490, X10 = 520, X13 = 690, X17 = X18 = 890. For other methods X7 = 400, X9
        ' = 520, X10 = 560, and X13 to X17 = 760.
        Dim Inputc_EachWallX18 As Single = Inputc_EachWallX17 + LK_m_x0

        ' "#" and the storey label are centred over all three header rows (Y1 to Y4), so no
        ' horizontal rule crosses those columns inside the header.
        g.DrawString("＃", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX0 + Inputc_EachWallX1) / 2, (Inputc_EachWallY1 + Inputc_EachWallY4) / 2, stringFormat1)

        ' In computed mode the 60-wide height-from-ground header is split over the three header
        ' rows, one fragment per row. The storey label spans all three.
        If WelbeRa.Wind_load_set_Flag = False Then
            g.DrawString("階数", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX1 + Inputc_EachWallX2) / 2, (Inputc_EachWallY1 + Inputc_EachWallY4) / 2, stringFormat1)
            g.DrawString("地盤面か", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX2 + Inputc_EachWallX3) / 2, (Inputc_EachWallY1 + Inputc_EachWallY2) / 2, stringFormat1)
            g.DrawString("らの高さ", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX2 + Inputc_EachWallX3) / 2, (Inputc_EachWallY2 + Inputc_EachWallY3) / 2, stringFormat1)
            g.DrawString("[m]", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX2 + Inputc_EachWallX3) / 2, (Inputc_EachWallY3 + Inputc_EachWallY4) / 2, stringFormat1)
        Else
            ' Under direct wind load the storey column is headed "層" instead. The zero-width
            ' height column gets no header at all, so nothing is drawn on the X2 = X3 line.
            g.DrawString("層", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX1 + Inputc_EachWallX2) / 2, (Inputc_EachWallY1 + Inputc_EachWallY4) / 2, stringFormat1)
        End If
        ' ガラス寸法 spans width, height and area (X3–X6) on the top header row only. Its subheadings
        ' and units fill rows 2 and 3 of each column.
        g.DrawString("ガラス寸法", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX3 + Inputc_EachWallX6) / 2, (Inputc_EachWallY1 + Inputc_EachWallY2) / 2, stringFormat1)
        g.DrawString("幅", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX3 + Inputc_EachWallX4) / 2, (Inputc_EachWallY2 + Inputc_EachWallY3) / 2, stringFormat1)
        g.DrawString("高さ", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX4 + Inputc_EachWallX5) / 2, (Inputc_EachWallY2 + Inputc_EachWallY3) / 2, stringFormat1)
        g.DrawString("面積", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX5 + Inputc_EachWallX6) / 2, (Inputc_EachWallY2 + Inputc_EachWallY3) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX3 + Inputc_EachWallX4) / 2, (Inputc_EachWallY3 + Inputc_EachWallY4) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX4 + Inputc_EachWallX5) / 2, (Inputc_EachWallY3 + Inputc_EachWallY4) / 2, stringFormat1)
        g.DrawString("[m  ]", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX5 + Inputc_EachWallX6) / 2, (Inputc_EachWallY3 + Inputc_EachWallY4) / 2, stringFormat1)
        ' The superscript is placed relative to the area cell's centre. Moving or resizing the
        ' area column moves the unit and its "2" together.
        g.DrawString("2", New Font(Font_s, Font_su), Brushes.Black, (Inputc_EachWallX5 + Inputc_EachWallX6) / 2 + Font_sy, (Inputc_EachWallY3 + Inputc_EachWallY4) / 2 + Font_si, stringFormat1)

        ' ガラス構成 and its explanatory line are centred over X6–X13 on rows 1 and 2. Row 3 splits
        ' into the outdoor side (X6–X9), the middle "-" (X9–X10) and the indoor side (X10–X13).
        ' Under support methods other than 0, X13 equals X17, so this span covers the whole
        ' composition area.
        g.DrawString("ガラス構成", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX13) / 2, (Inputc_EachWallY1 + Inputc_EachWallY2) / 2, stringFormat1)
        g.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX13) / 2, (Inputc_EachWallY2 + Inputc_EachWallY3) / 2, stringFormat1)
        g.DrawString("室外側", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX9) / 2, (Inputc_EachWallY3 + Inputc_EachWallY4) / 2, stringFormat1)
        g.DrawString("-", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX9 + Inputc_EachWallX10) / 2, (Inputc_EachWallY3 + Inputc_EachWallY4) / 2, stringFormat1)
        g.DrawString("室内側", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX10 + Inputc_EachWallX13) / 2, (Inputc_EachWallY3 + Inputc_EachWallY4) / 2, stringFormat1)
        ' The three rib header words use rows 1, 2 and 3 in turn. Their cell edges X17 and X18 are
        ' the same ones the rib values use in each data row.
        g.DrawString("リブ", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX17 + Inputc_EachWallX18) / 2, (Inputc_EachWallY1 + Inputc_EachWallY2) / 2, stringFormat1)
        g.DrawString("タイプ", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX17 + Inputc_EachWallX18) / 2, (Inputc_EachWallY2 + Inputc_EachWallY3) / 2, stringFormat1)
        g.DrawString("[ミリ]", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX17 + Inputc_EachWallX18) / 2, (Inputc_EachWallY3 + Inputc_EachWallY4) / 2, stringFormat1)


        ' The first header rule starts at X1, leaving the "#" column open at the left and top.
        g.DrawLine(New Pen(Color.Black), Inputc_EachWallX1, Inputc_EachWallY1, Inputc_EachWallX18, Inputc_EachWallY1) '1行目

        ' The Y2 rule closes only the size group under "ガラス寸法", and the Y3 rule closes only
        ' the composition group.
        g.DrawLine(New Pen(Color.Black), Inputc_EachWallX3, Inputc_EachWallY2, Inputc_EachWallX6, Inputc_EachWallY2) '2行目
        ' The Y3 rule stops at X17, so the rib column's three header words are not separated from
        ' one another.
        g.DrawLine(New Pen(Color.Black), Inputc_EachWallX6, Inputc_EachWallY3, Inputc_EachWallX17, Inputc_EachWallY3) '3行目

        ' The Y4 rule closes the header across X1–X18, like the Y1 rule. The Y2 and Y3 rules
        ' between them are partial.
        g.DrawLine(New Pen(Color.Black), Inputc_EachWallX1, Inputc_EachWallY4, Inputc_EachWallX18, Inputc_EachWallY4)
        '==============================
        'ループ入るガラス内容　各項目出す
        'ループ数
        Dim i As Integer
        ' EachWallY2 is declared outside the loop so it keeps the last row's bottom after Next. As
        ' a Single local it starts at 0 and stays 0 if the loop never runs.
        Dim EachWallY2 As Single

        ' Rows are numbered from 1, matching the 1-based first index of the dispW_ and dispR_
        ' arrays. Each row is 50 high and centred at Y4 + (i − 0.5) × 50, e.g. 345 for the
        ' first row.
        For i = 1 To Wall_count
            ' Every cell in a row uses the same centre y, (Y4 + (i − 1) × 50 + Y4 + i × 50) / 2.
            ' For i = 2 that is (370 + 420) / 2 = 395. The Integer i reaches DrawString through
            ' implicit conversion to text, so it prints as plain digits.
            g.DrawString(i, New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX0 + Inputc_EachWallX1) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0) / 2, stringFormat1)
            ' The dispW_ and dispR_ values go straight to DrawString, so each appears exactly as
            ' its array holds it. Every array read in this loop must have a row for each index
            ' from 1 to Wall_count.
            g.DrawString(WelbeRa.dispW_kaisuu(i), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX1 + Inputc_EachWallX2) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0) / 2, stringFormat1)
            ' This test matches the header test above, so a height value is drawn only where its
            ' column has width.
            If WelbeRa.Wind_load_set_Flag = False Then
                g.DrawString(WelbeRa.dispW_Grnd_GlsTop_h(i), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX2 + Inputc_EachWallX3) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0) / 2, stringFormat1)
            End If

            ' dispW_K_G_size(i, 0), (i, 1) and (i, 2) fill width, height and area. The first two
            ' are drawn again in the result table; the area is not.
            g.DrawString(WelbeRa.dispW_K_G_size(i, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX3 + Inputc_EachWallX4) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_K_G_size(i, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX4 + Inputc_EachWallX5) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_K_G_size(i, 2), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX5 + Inputc_EachWallX6) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0) / 2, stringFormat1)


            ' disp_Num_glass(i) selects the composition layout. 0 draws pane 0 alone, 1 draws
            ' panes 0–1 with gap 0, 2 draws panes 0–2 with gaps 0–1, and 3 draws panes 0–3 with
            ' gaps 0–2. For any other value no composition is drawn for that row, while the rest
            ' of the row still is.
            If WelbeRa.disp_Num_glass(i) = 0 Then ' 1行目
                'ガラス品番とガラス厚さ出す
                g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX7) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                ' Each pane fills its cell on three lines: dispW_G_name2(i, k, 0) on top,
                ' dispW_G_name2(i, k, 1) in the middle and dispW_G_NomThick(i, k) at the bottom.
                ' The middle line's "− 0.0 × EL_m_x0" term adds nothing, so that line sits on the
                ' row centre.
                g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX7) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                ' The ±2 / 3 × 50 inside the halved sum shifts a line by 50 / 3 ≈ 16.7. In row 1
                ' (centre 345) the three lines sit at about 328.3, 345 and 361.7. In VB "/"
                ' divides as floating point, so 2 / 3 is 0.667, not 0.
                g.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX7) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)

            End If

            ' With two panes the first pane always stays at X6–X7. Only the gap letter decides
            ' where the gap and the second pane go.
            If WelbeRa.disp_Num_glass(i) = 1 Then
                ' A gap of "A" or "L" after the first pane is drawn in the middle column (X9
                ' to X10), between the outdoor and indoor headings, and the second pane moves
                ' to the indoor side at X10. Any other gap keeps the panes packed from X6,
                ' with the gap at X7 to X8 and the second pane at X8 to X9.
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Or WelbeRa.dispW_G_G_gap(i, 0) = "L" Then
                    ' The first pane's three lines are the same here as in every layout: the
                    ' outdoor-most cell X6–X7.
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX7) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX7) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX7) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    ' Gap letters are drawn only on the top line of the row, level with the pane
                    ' names. The middle and bottom lines of a gap cell stay empty.
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX9 + Inputc_EachWallX10) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX10 + Inputc_EachWallX11) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX10 + Inputc_EachWallX11) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX10 + Inputc_EachWallX11) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1) 'ガラスの構成 ガラス品番とガラス厚さ出す
                Else
                    ' In the packed layout both panes sit on the outdoor side (X6–X9), and the
                    ' indoor side X10–X13 is left empty.
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX7) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX7) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX7) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    ' The packed gap cell X7–X8 has no vertical rule on either side. Pane, gap and
                    ' pane read as one run under the outdoor heading.
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX7 + Inputc_EachWallX8) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX8 + Inputc_EachWallX9) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX8 + Inputc_EachWallX9) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX8 + Inputc_EachWallX9) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)
                End If
            End If

            ' With three panes the first letter is tested against "A" only. The second letter
            ' matters only inside the "A" branch.
            If WelbeRa.disp_Num_glass(i) = 2 Then
                ' With two or more gaps only "A" moves the next pane across the middle column;
                ' "L" is packed here like any other letter.
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                    ' The first two panes are laid out as in the two-pane "A" case: pane 0
                    ' outdoors, gap 0 in the middle column, and pane 1 starting the indoor side at
                    ' X10–X11.
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX7) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX7) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX7) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX9 + Inputc_EachWallX10) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX10 + Inputc_EachWallX11) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX10 + Inputc_EachWallX11) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX10 + Inputc_EachWallX11) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    ' After a first-gap split, a second "A" puts the second gap at X13 to X14
                    ' and the third pane at X14 to X15. Any other letter packs them right
                    ' after the second pane, at X11 to X13.
                    If WelbeRa.dispW_G_G_gap(i, 1) = "A" Then
                        ' Under support method 0 with computed wind load this puts the second gap
                        ' at 690–720 and the third pane at 720–790, to the right of the indoor
                        ' heading's span X10–X13.
                        g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX13 + Inputc_EachWallX14) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX14 + Inputc_EachWallX15) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX14 + Inputc_EachWallX15) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX14 + Inputc_EachWallX15) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    Else
                        ' The second gap takes X11–X12 and the third pane X12–X13, so the indoor
                        ' side holds panes 1 and 2 with their gap between them.
                        g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX11 + Inputc_EachWallX12) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX12 + Inputc_EachWallX13) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX12 + Inputc_EachWallX13) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX12 + Inputc_EachWallX13) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    End If
                Else
                    ' When the first gap is not "A", panes 0 and 1 stay outdoors with gap 0 packed
                    ' between them. The second gap takes the middle column and pane 2 starts the
                    ' indoor side at X10–X11.
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX7) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX7) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX7) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX7 + Inputc_EachWallX8) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX8 + Inputc_EachWallX9) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX8 + Inputc_EachWallX9) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX8 + Inputc_EachWallX9) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX9 + Inputc_EachWallX10) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX10 + Inputc_EachWallX11) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX10 + Inputc_EachWallX11) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX10 + Inputc_EachWallX11) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)
                End If
            End If

            ' Four panes use all seven cells from X6 to X13: pane, gap, pane, middle gap, pane,
            ' gap, pane.
            If WelbeRa.disp_Num_glass(i) = 3 Then
                ' Four panes fill the seven cells X6 to X13 in order, whatever the gap letters:
                ' X14 to X17 have no width here, so nothing is placed past X13.
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                    ' Unlike the two- and three-pane cases, a first gap of "A" stays in the packed
                    ' cell X7–X8 here, because the middle column is needed for the second gap.
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX7) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX7) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX7) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX7 + Inputc_EachWallX8) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)

                    If WelbeRa.dispW_G_G_gap(i, 1) = "A" Then
                        g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX8 + Inputc_EachWallX9) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX8 + Inputc_EachWallX9) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX8 + Inputc_EachWallX9) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX9 + Inputc_EachWallX10) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX10 + Inputc_EachWallX11) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX10 + Inputc_EachWallX11) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX10 + Inputc_EachWallX11) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        ' The third gap takes X11–X12 and pane 3 takes X12–X13, the last cell of
                        ' the indoor side.
                        g.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX11 + Inputc_EachWallX12) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX12 + Inputc_EachWallX13) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX12 + Inputc_EachWallX13) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX12 + Inputc_EachWallX13) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    Else ' ●3段目がAではないとき
                        g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX8 + Inputc_EachWallX9) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX8 + Inputc_EachWallX9) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX8 + Inputc_EachWallX9) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX9 + Inputc_EachWallX10) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX10 + Inputc_EachWallX11) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX10 + Inputc_EachWallX11) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX10 + Inputc_EachWallX11) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX11 + Inputc_EachWallX12) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX12 + Inputc_EachWallX13) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX12 + Inputc_EachWallX13) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX12 + Inputc_EachWallX13) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    End If
                Else ' ●2段目がAではないとき
                    ' This branch draws the same cells as the "A" branch above: panes 0 and 1
                    ' outdoors with gap 0 at X7–X8.
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX7) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX7) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX6 + Inputc_EachWallX7) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX7 + Inputc_EachWallX8) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX8 + Inputc_EachWallX9) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX8 + Inputc_EachWallX9) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX8 + Inputc_EachWallX9) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    ' When the first gap is not "A", the second gap always lands in the middle
                    ' column X9 to X10, whatever its letter, and the third pane starts the
                    ' indoor side at X10.
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX9 + Inputc_EachWallX10) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    If WelbeRa.dispW_G_G_gap(i, 2) = "A" Then
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX10 + Inputc_EachWallX11) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX10 + Inputc_EachWallX11) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX10 + Inputc_EachWallX11) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX11 + Inputc_EachWallX12) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX12 + Inputc_EachWallX13) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX12 + Inputc_EachWallX13) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX12 + Inputc_EachWallX13) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    Else
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX10 + Inputc_EachWallX11) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX10 + Inputc_EachWallX11) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX10 + Inputc_EachWallX11) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX11 + Inputc_EachWallX12) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX12 + Inputc_EachWallX13) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX12 + Inputc_EachWallX13) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 0.0 * EL_m_x0) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX12 + Inputc_EachWallX13) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)
                    End If
                End If
            End If
            ' Rib type goes on the upper line of the row and rib thickness on the lower,
            ' matching the "タイプ" and "[ミリ]" header lines.
            g.DrawString(WelbeRa.dispR_STFN_Type(i), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX17 + Inputc_EachWallX18) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 - 2 / 3 * EL_m_x0) / 2, stringFormat1) 'リブ
            ' dispR_STFN_Type and dispR_STFN_Thick take only the row index. dispR_STFN_W in the
            ' result table also takes a pressure index (0, 1 or 2).
            g.DrawString(WelbeRa.dispR_STFN_Thick(i), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_EachWallX17 + Inputc_EachWallX18) / 2, (Inputc_EachWallY4 + (i - 1) * EL_m_x0 + Inputc_EachWallY4 + i * EL_m_x0 + 2 / 3 * EL_m_x0) / 2, stringFormat1)

            ' Each row closes with its own bottom rule, so no extra rule is drawn after the
            ' loop.
            g.DrawLine(New Pen(Color.Black), Inputc_EachWallX1, Inputc_EachWallY4 + (i * EL_m_x0), Inputc_EachWallX18, Inputc_EachWallY4 + (i * EL_m_x0)) '行ごとの区分
            '最後のiの値＋1をよぶ
            EachWallY2 = Inputc_EachWallY4 + (i * EL_m_x0) '次の行のY

        Next i
        '縦線
        g.DrawLine(New Pen(Color.Black), Inputc_EachWallX1, Inputc_EachWallY1, Inputc_EachWallX1, EachWallY2)
        ' The vertical rules run from the header down to EachWallY2, the last row's bottom. X1–X3,
        ' X6, X13, X14, X17 and X18 start at Y1. X4 and X5 start at Y2, under ガラス寸法. X9 and X10
        ' start at Y3, under the composition note. X7, X8, X11, X12, X15 and X16 get no rule, so
        ' panes and gaps on each side are not boxed off.
        g.DrawLine(New Pen(Color.Black), Inputc_EachWallX2, Inputc_EachWallY1, Inputc_EachWallX2, EachWallY2)
        g.DrawLine(New Pen(Color.Black), Inputc_EachWallX3, Inputc_EachWallY1, Inputc_EachWallX3, EachWallY2)
        ' Starting X4 and X5 at Y2 leaves the top header cell open across width, height and area,
        ' so ガラス寸法 reads as one heading.
        g.DrawLine(New Pen(Color.Black), Inputc_EachWallX4, Inputc_EachWallY2, Inputc_EachWallX4, EachWallY2)
        g.DrawLine(New Pen(Color.Black), Inputc_EachWallX5, Inputc_EachWallY2, Inputc_EachWallX5, EachWallY2)
        g.DrawLine(New Pen(Color.Black), Inputc_EachWallX6, Inputc_EachWallY1, Inputc_EachWallX6, EachWallY2)
        ' X9 and X10 bound the middle column, which separates the outdoor and indoor panes in
        ' every row. Starting at Y3 keeps the composition heading and its note unbroken.
        g.DrawLine(New Pen(Color.Black), Inputc_EachWallX9, Inputc_EachWallY3, Inputc_EachWallX9, EachWallY2)
        g.DrawLine(New Pen(Color.Black), Inputc_EachWallX10, Inputc_EachWallY3, Inputc_EachWallX10, EachWallY2)
        ' X13 and X14 bound the fourth-pane gap column. Under support methods other than 0 both
        ' equal X17, so the rules at X13, X14 and X17 fall on one line.
        g.DrawLine(New Pen(Color.Black), Inputc_EachWallX13, Inputc_EachWallY1, Inputc_EachWallX13, EachWallY2)
        g.DrawLine(New Pen(Color.Black), Inputc_EachWallX14, Inputc_EachWallY1, Inputc_EachWallX14, EachWallY2)
        g.DrawLine(New Pen(Color.Black), Inputc_EachWallX17, Inputc_EachWallY1, Inputc_EachWallX17, EachWallY2)
        g.DrawLine(New Pen(Color.Black), Inputc_EachWallX18, Inputc_EachWallY1, Inputc_EachWallX18, EachWallY2)

        '==================================================
        'ガラスが終わった後に検定結果の表

        Dim Inputc_Kka_Y1 As Single = EachWallY2 + Inputc_G_y1
        ' With one glass row EachWallY2 = 370, so Y1 = 390, Y2 = 410, Y3 = 430 and Y4 = 450. The
        ' first result row runs 450–490.
        Dim Inputc_Kka_Y2 As Single = Inputc_Kka_Y1 + 1.0! * Inputc_G_y2
        Dim Inputc_Kka_Y3 As Single = Inputc_Kka_Y1 + 2.0! * Inputc_G_y2
        Dim Inputc_Kka_Y4 As Single = Inputc_Kka_Y1 + 3.0! * Inputc_G_y2
        ' X0 = 10 matches the glass table's X0. Each result edge below adds one width onto it.
        Dim Inputc_Kka_X0 As Single = TitleX + Inputc_G_x0

        ' Edges with every width in use: X1 = 60, X4 = 210, X8 = 425, X12 = 640, X16 = 855.
        ' Under support method 0 the rib width columns drop, giving X8 = 375, X12 = 540, X16 =
        ' 705.
        Dim Inputc_Kka_X1 As Single = Inputc_Kka_X0 + Glass_size0_x0
        ' X2 = 110, X3 = 160 and X4 = 210, in both wind-load modes and for every support method.
        Dim Inputc_Kka_X2 As Single = Inputc_Kka_X1 + Glass_size0_x1
        Dim Inputc_Kka_X3 As Single = Inputc_Kka_X2 + Glass_size0_x2
        Dim Inputc_Kka_X4 As Single = Inputc_Kka_X3 + Glass_size0_x3
        ' X5 and X6 bound the positive block's design and allowable load cells. X7 and X8 follow
        ' with the judgement and rib width.
        Dim Inputc_Kka_X5 As Single = Inputc_Kka_X4 + Glass_size1_x0
        Dim Inputc_Kka_X6 As Single = Inputc_Kka_X5 + Glass_size1_x1
        Dim Inputc_Kka_X7 As Single = Inputc_Kka_X6 + Glass_size2_x0
        Dim Inputc_Kka_X8 As Single = Inputc_Kka_X7 + Glass_size2_x1
        Dim Inputc_Kka_X9 As Single = Inputc_Kka_X8 + Glass_size3_x0
        Dim Inputc_Kka_X10 As Single = Inputc_Kka_X9 + Glass_size3_x1
        Dim Inputc_Kka_X11 As Single = Inputc_Kka_X10 + Glass_size4_x0
        Dim Inputc_Kka_X12 As Single = Inputc_Kka_X11 + Glass_size4_x1
        Dim Inputc_Kka_X13 As Single = Inputc_Kka_X12 + Glass_size5_x0
        Dim Inputc_Kka_X14 As Single = Inputc_Kka_X13 + Glass_size5_x1
        Dim Inputc_Kka_X15 As Single = Inputc_Kka_X14 + Glass_size6_x0
        Dim Inputc_Kka_X16 As Single = Inputc_Kka_X15 + Glass_size6_x1
        ' Under direct wind load only the first block (index 0) is shown. Both
        ' negative-pressure blocks collapse onto X8, their labels and row values are not
        ' drawn, and every horizontal rule ends at X8.
        If WelbeRa.Wind_load_set_Flag = True Then
            ' Under direct wind load X16 = X8 = 425, or 375 under support method 0. Every
            ' horizontal rule of this table ends there, and MaxMTMX is taken from this edge and
            ' the glass table's X18.
            Inputc_Kka_X9 = Inputc_Kka_X8
            Inputc_Kka_X10 = Inputc_Kka_X8
            Inputc_Kka_X11 = Inputc_Kka_X8
            Inputc_Kka_X12 = Inputc_Kka_X8
            Inputc_Kka_X13 = Inputc_Kka_X8
            Inputc_Kka_X14 = Inputc_Kka_X8
            Inputc_Kka_X15 = Inputc_Kka_X8
            Inputc_Kka_X16 = Inputc_Kka_X8
        End If

        ' "#" and the storey label are centred over all three header rows. The Y1 rule starts at
        ' X1 and the Y2 rule at X2, so the "#" column stays open at the top and the storey column
        ' has no rule inside the header.
        g.DrawString("＃", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X0 + Inputc_Kka_X1) / 2, (Inputc_Kka_Y1 + Inputc_Kka_Y4) / 2, stringFormat1)

        ' The storey heading follows the same choice as in the glass table: "階数" when computed,
        ' "層" under direct wind load.
        If WelbeRa.Wind_load_set_Flag = False Then
            g.DrawString("階数", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X1 + Inputc_Kka_X2) / 2, (Inputc_Kka_Y1 + Inputc_Kka_Y4) / 2, stringFormat1)
        Else
            g.DrawString("層", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X1 + Inputc_Kka_X2) / 2, (Inputc_Kka_Y1 + Inputc_Kka_Y4) / 2, stringFormat1)

        End If

        ' ガラス寸法 spans X2–X4 on the top row only. Width and height get their own labels and "[mm]"
        ' units in rows 2 and 3.
        g.DrawString("ガラス寸法", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X2 + Inputc_Kka_X4) / 2, (Inputc_Kka_Y1 + Inputc_Kka_Y2) / 2, stringFormat1)
        g.DrawString("幅", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X2 + Inputc_Kka_X3) / 2, (Inputc_Kka_Y2 + Inputc_Kka_Y3) / 2, stringFormat1)
        g.DrawString("高さ", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X3 + Inputc_Kka_X4) / 2, (Inputc_Kka_Y2 + Inputc_Kka_Y3) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X2 + Inputc_Kka_X3) / 2, (Inputc_Kka_Y3 + Inputc_Kka_Y4) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X3 + Inputc_Kka_X4) / 2, (Inputc_Kka_Y3 + Inputc_Kka_Y4) / 2, stringFormat1)
        ' The first block is positive pressure, the second negative in the general zone and
        ' the third negative at corners. Index 0, 1 and 2 of the load, allowable load,
        ' judgement and rib width arrays follow the same order.
        If WelbeRa.Wind_load_set_Flag = False Then
            ' 正圧 spans the positive block X4–X8 (210–425) on the top row.
            g.DrawString("正圧", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X4 + Inputc_Kka_X8) / 2, (Inputc_Kka_Y1 + Inputc_Kka_Y2) / 2, stringFormat1)
            ' The label row Y2–Y3 and the unit row Y3–Y4 have no rule between them, because this
            ' table draws no horizontal rule at Y3. Each label and its unit read as one cell.
            g.DrawString("設計荷重", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X4 + Inputc_Kka_X5) / 2, (Inputc_Kka_Y2 + Inputc_Kka_Y3) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X5 + Inputc_Kka_X6) / 2, (Inputc_Kka_Y2 + Inputc_Kka_Y3) / 2, stringFormat1)
            g.DrawString("判定", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X6 + Inputc_Kka_X7) / 2, (Inputc_Kka_Y2 + Inputc_Kka_Y3) / 2, stringFormat1)
            g.DrawString("リブ幅", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X7 + Inputc_Kka_X8) / 2, (Inputc_Kka_Y2 + Inputc_Kka_Y3) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X4 + Inputc_Kka_X5) / 2, (Inputc_Kka_Y3 + Inputc_Kka_Y4) / 2, stringFormat1)
            ' The superscript sits 3 × Font_sy = 12 right of centre here, further than in the
            ' area unit, because "[N/m  ]" is wider than "[m  ]".
            g.DrawString("2", New Font(Font_s, Font_su), Brushes.Black, (Inputc_Kka_X4 + Inputc_Kka_X5) / 2 + 3 * Font_sy, (Inputc_Kka_Y3 + Inputc_Kka_Y4) / 2 + Font_si, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X5 + Inputc_Kka_X6) / 2, (Inputc_Kka_Y3 + Inputc_Kka_Y4) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_s, Font_su), Brushes.Black, (Inputc_Kka_X5 + Inputc_Kka_X6) / 2 + 3 * Font_sy, (Inputc_Kka_Y3 + Inputc_Kka_Y4) / 2 + Font_si, stringFormat1)
            g.DrawString("[mm]", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X7 + Inputc_Kka_X8) / 2, (Inputc_Kka_Y3 + Inputc_Kka_Y4) / 2, stringFormat1)
            ' 負圧（一般部）spans X8–X12: 425–640 with every width in use.
            g.DrawString("負圧（一般部）", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X8 + Inputc_Kka_X12) / 2, (Inputc_Kka_Y1 + Inputc_Kka_Y2) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X8 + Inputc_Kka_X9) / 2, (Inputc_Kka_Y2 + Inputc_Kka_Y3) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X9 + Inputc_Kka_X10) / 2, (Inputc_Kka_Y2 + Inputc_Kka_Y3) / 2, stringFormat1)
            g.DrawString("判定", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X10 + Inputc_Kka_X11) / 2, (Inputc_Kka_Y2 + Inputc_Kka_Y3) / 2, stringFormat1)
            g.DrawString("リブ幅", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X11 + Inputc_Kka_X12) / 2, (Inputc_Kka_Y2 + Inputc_Kka_Y3) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X8 + Inputc_Kka_X9) / 2, (Inputc_Kka_Y3 + Inputc_Kka_Y4) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_s, Font_su), Brushes.Black, (Inputc_Kka_X8 + Inputc_Kka_X9) / 2 + 3 * Font_sy, (Inputc_Kka_Y3 + Inputc_Kka_Y4) / 2 + Font_si, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X9 + Inputc_Kka_X10) / 2, (Inputc_Kka_Y3 + Inputc_Kka_Y4) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_s, Font_su), Brushes.Black, (Inputc_Kka_X9 + Inputc_Kka_X10) / 2 + 3 * Font_sy, (Inputc_Kka_Y3 + Inputc_Kka_Y4) / 2 + Font_si, stringFormat1)
            g.DrawString("[mm]", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X11 + Inputc_Kka_X12) / 2, (Inputc_Kka_Y3 + Inputc_Kka_Y4) / 2, stringFormat1)
            ' 負圧（隅角部）spans X12–X16: 640–855 with every width in use.
            g.DrawString("負圧（隅角部）", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X12 + Inputc_Kka_X16) / 2, (Inputc_Kka_Y1 + Inputc_Kka_Y2) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X12 + Inputc_Kka_X13) / 2, (Inputc_Kka_Y2 + Inputc_Kka_Y3) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X13 + Inputc_Kka_X14) / 2, (Inputc_Kka_Y2 + Inputc_Kka_Y3) / 2, stringFormat1)
            g.DrawString("判定", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X14 + Inputc_Kka_X15) / 2, (Inputc_Kka_Y2 + Inputc_Kka_Y3) / 2, stringFormat1)
            g.DrawString("リブ幅", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X15 + Inputc_Kka_X16) / 2, (Inputc_Kka_Y2 + Inputc_Kka_Y3) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X12 + Inputc_Kka_X13) / 2, (Inputc_Kka_Y3 + Inputc_Kka_Y4) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_s, Font_su), Brushes.Black, (Inputc_Kka_X12 + Inputc_Kka_X13) / 2 + 3 * Font_sy, (Inputc_Kka_Y3 + Inputc_Kka_Y4) / 2 + Font_si, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X13 + Inputc_Kka_X14) / 2, (Inputc_Kka_Y3 + Inputc_Kka_Y4) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_s, Font_su), Brushes.Black, (Inputc_Kka_X13 + Inputc_Kka_X14) / 2 + 3 * Font_sy, (Inputc_Kka_Y3 + Inputc_Kka_Y4) / 2 + Font_si, stringFormat1)
            g.DrawString("[mm]", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X15 + Inputc_Kka_X16) / 2, (Inputc_Kka_Y3 + Inputc_Kka_Y4) / 2, stringFormat1)
        Else
            ' The top header over the single block is left blank under direct wind load.
            g.DrawString("", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X4 + Inputc_Kka_X8) / 2, (Inputc_Kka_Y1 + Inputc_Kka_Y2) / 2, stringFormat1)
            ' Under direct wind load the single block uses the same four headings and units as the
            ' positive block, over the index 0 values.
            g.DrawString("設計荷重", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X4 + Inputc_Kka_X5) / 2, (Inputc_Kka_Y2 + Inputc_Kka_Y3) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X5 + Inputc_Kka_X6) / 2, (Inputc_Kka_Y2 + Inputc_Kka_Y3) / 2, stringFormat1)
            g.DrawString("判定", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X6 + Inputc_Kka_X7) / 2, (Inputc_Kka_Y2 + Inputc_Kka_Y3) / 2, stringFormat1)
            g.DrawString("リブ幅", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X7 + Inputc_Kka_X8) / 2, (Inputc_Kka_Y2 + Inputc_Kka_Y3) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X4 + Inputc_Kka_X5) / 2, (Inputc_Kka_Y3 + Inputc_Kka_Y4) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_s, Font_su), Brushes.Black, (Inputc_Kka_X4 + Inputc_Kka_X5) / 2 + 3 * Font_sy, (Inputc_Kka_Y3 + Inputc_Kka_Y4) / 2 + Font_si, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X5 + Inputc_Kka_X6) / 2, (Inputc_Kka_Y3 + Inputc_Kka_Y4) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_s, Font_su), Brushes.Black, (Inputc_Kka_X5 + Inputc_Kka_X6) / 2 + 3 * Font_sy, (Inputc_Kka_Y3 + Inputc_Kka_Y4) / 2 + Font_si, stringFormat1)
            g.DrawString("[mm]", New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X7 + Inputc_Kka_X8) / 2, (Inputc_Kka_Y3 + Inputc_Kka_Y4) / 2, stringFormat1)
        End If


        '横線
        g.DrawLine(New Pen(Color.Black), Inputc_Kka_X1, Inputc_Kka_Y1, Inputc_Kka_X16, Inputc_Kka_Y1)
        ' The Y2 rule starts at X2, leaving the storey column open across the header. It runs to
        ' X16 over every block, under the block titles.
        g.DrawLine(New Pen(Color.Black), Inputc_Kka_X2, Inputc_Kka_Y2, Inputc_Kka_X16, Inputc_Kka_Y2)
        g.DrawLine(New Pen(Color.Black), Inputc_Kka_X1, Inputc_Kka_Y4, Inputc_Kka_X16, Inputc_Kka_Y4)

        ' j and Inputc_Kka_Y5 are declared outside the loop. As a Single local, Inputc_Kka_Y5
        ' starts at 0 and stays 0 if the loop never runs.
        Dim j As Integer
        Dim Inputc_Kka_Y5 As Single
        ' Numbered like the glass table, but rows are 40 high: row j is centred at Y4 + (j −
        ' 0.5) × 40.
        For j = 1 To Wall_count
            ' Row j's centre is (Y4 + (j − 1) × 40 + Y4 + j × 40) / 2. With one glass row and j =
            ' 1 that is (450 + 490) / 2 = 470.
            g.DrawString(j, New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X0 + Inputc_Kka_X1) / 2, (Inputc_Kka_Y4 + (j - 1) * Inputc_G_y3 + Inputc_Kka_Y4 + j * Inputc_G_y3) / 2, stringFormat1)
            ' The storey and the first two size values repeat the glass table's row for the same
            ' index.
            g.DrawString(WelbeRa.dispW_kaisuu(j), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X1 + Inputc_Kka_X2) / 2, (Inputc_Kka_Y4 + (j - 1) * Inputc_G_y3 + Inputc_Kka_Y4 + j * Inputc_G_y3) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_K_G_size(j, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X2 + Inputc_Kka_X3) / 2, (Inputc_Kka_Y4 + (j - 1) * Inputc_G_y3 + Inputc_Kka_Y4 + j * Inputc_G_y3) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_K_G_size(j, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X3 + Inputc_Kka_X4) / 2, (Inputc_Kka_Y4 + (j - 1) * Inputc_G_y3 + Inputc_Kka_Y4 + j * Inputc_G_y3) / 2, stringFormat1)

            ' Index 0 of each result array, the positive block, is drawn in both wind-load modes.
            ' It is the only block shown under direct wind load.
            g.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(j, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X4 + Inputc_Kka_X5) / 2, (Inputc_Kka_Y4 + (j - 1) * Inputc_G_y3 + Inputc_Kka_Y4 + j * Inputc_G_y3) / 2, stringFormat1) '正圧設計荷重
            ' dispW_ReqThick_KaJyu_KY_wall takes a third index, which is 0 in every call here.
            g.DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(j, 0, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X5 + Inputc_Kka_X6) / 2, (Inputc_Kka_Y4 + (j - 1) * Inputc_G_y3 + Inputc_Kka_Y4 + j * Inputc_G_y3) / 2, stringFormat1) '正圧許容荷重
            g.DrawString(WelbeRa.dispW_AvailJudge_wall(j, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X6 + Inputc_Kka_X7) / 2, (Inputc_Kka_Y4 + (j - 1) * Inputc_G_y3 + Inputc_Kka_Y4 + j * Inputc_G_y3) / 2, stringFormat1) '正圧判定
            g.DrawString(WelbeRa.dispR_STFN_W(j, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X7 + Inputc_Kka_X8) / 2, (Inputc_Kka_Y4 + (j - 1) * Inputc_G_y3 + Inputc_Kka_Y4 + j * Inputc_G_y3) / 2, stringFormat1) '正圧リブ幅
            If WelbeRa.Wind_load_set_Flag = False Then
                ' The two negative-pressure blocks read index 1 and index 2 of the same four
                ' arrays. They are drawn only in computed mode.
                g.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(j, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X8 + Inputc_Kka_X9) / 2, (Inputc_Kka_Y4 + (j - 1) * Inputc_G_y3 + Inputc_Kka_Y4 + j * Inputc_G_y3) / 2, stringFormat1) '負圧A設計荷重
                g.DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(j, 1, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X9 + Inputc_Kka_X10) / 2, (Inputc_Kka_Y4 + (j - 1) * Inputc_G_y3 + Inputc_Kka_Y4 + j * Inputc_G_y3) / 2, stringFormat1) '負圧A許容荷重
                g.DrawString(WelbeRa.dispW_AvailJudge_wall(j, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X10 + Inputc_Kka_X11) / 2, (Inputc_Kka_Y4 + (j - 1) * Inputc_G_y3 + Inputc_Kka_Y4 + j * Inputc_G_y3) / 2, stringFormat1) '負圧A判定
                g.DrawString(WelbeRa.dispR_STFN_W(j, 1), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X11 + Inputc_Kka_X12) / 2, (Inputc_Kka_Y4 + (j - 1) * Inputc_G_y3 + Inputc_Kka_Y4 + j * Inputc_G_y3) / 2, stringFormat1) '負圧Aリブ幅
                g.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(j, 2), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X12 + Inputc_Kka_X13) / 2, (Inputc_Kka_Y4 + (j - 1) * Inputc_G_y3 + Inputc_Kka_Y4 + j * Inputc_G_y3) / 2, stringFormat1) '負圧B設計荷重
                g.DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(j, 2, 0), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X13 + Inputc_Kka_X14) / 2, (Inputc_Kka_Y4 + (j - 1) * Inputc_G_y3 + Inputc_Kka_Y4 + j * Inputc_G_y3) / 2, stringFormat1) '負圧B許容荷重
                g.DrawString(WelbeRa.dispW_AvailJudge_wall(j, 2), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X14 + Inputc_Kka_X15) / 2, (Inputc_Kka_Y4 + (j - 1) * Inputc_G_y3 + Inputc_Kka_Y4 + j * Inputc_G_y3) / 2, stringFormat1) '負圧B判定
                g.DrawString(WelbeRa.dispR_STFN_W(j, 2), New Font(Font_s, Font_s1), Brushes.Black, (Inputc_Kka_X15 + Inputc_Kka_X16) / 2, (Inputc_Kka_Y4 + (j - 1) * Inputc_G_y3 + Inputc_Kka_Y4 + j * Inputc_G_y3) / 2, stringFormat1) '負圧Bリブ幅
            End If


            ' Each result row closes with its own rule from X1 to X16, as the glass table does. No
            ' extra rule is drawn after the loop.
            g.DrawLine(New Pen(Color.Black), Inputc_Kka_X1, Inputc_Kka_Y4 + (j * Inputc_G_y3), Inputc_Kka_X16, Inputc_Kka_Y4 + (j * Inputc_G_y3))
            ' Inputc_Kka_Y5 ends as the bottom of the last result row. The vertical rules and
            ' the notes block are measured from it.
            Inputc_Kka_Y5 = Inputc_Kka_Y4 + (j * Inputc_G_y3)
        Next j
        '縦線
        g.DrawLine(New Pen(Color.Black), Inputc_Kka_X1, Inputc_Kka_Y1, Inputc_Kka_X1, Inputc_Kka_Y5)
        ' Block edges X1, X2, X4, X8, X12 and X16 start at Y1. The inner columns of each block
        ' start at Y2, under the block title. X3 also starts at Y2, so ガラス寸法 spans width and
        ' height.
        g.DrawLine(New Pen(Color.Black), Inputc_Kka_X2, Inputc_Kka_Y1, Inputc_Kka_X2, Inputc_Kka_Y5)
        g.DrawLine(New Pen(Color.Black), Inputc_Kka_X3, Inputc_Kka_Y2, Inputc_Kka_X3, Inputc_Kka_Y5)
        g.DrawLine(New Pen(Color.Black), Inputc_Kka_X4, Inputc_Kka_Y1, Inputc_Kka_X4, Inputc_Kka_Y5)
        g.DrawLine(New Pen(Color.Black), Inputc_Kka_X5, Inputc_Kka_Y2, Inputc_Kka_X5, Inputc_Kka_Y5)
        g.DrawLine(New Pen(Color.Black), Inputc_Kka_X6, Inputc_Kka_Y2, Inputc_Kka_X6, Inputc_Kka_Y5)
        g.DrawLine(New Pen(Color.Black), Inputc_Kka_X7, Inputc_Kka_Y2, Inputc_Kka_X7, Inputc_Kka_Y5)
        ' Under direct wind load X9 to X16 all equal X8, so the rules for those edges are drawn on
        ' top of one another at X8.
        g.DrawLine(New Pen(Color.Black), Inputc_Kka_X8, Inputc_Kka_Y1, Inputc_Kka_X8, Inputc_Kka_Y5)
        g.DrawLine(New Pen(Color.Black), Inputc_Kka_X9, Inputc_Kka_Y2, Inputc_Kka_X9, Inputc_Kka_Y5)
        g.DrawLine(New Pen(Color.Black), Inputc_Kka_X10, Inputc_Kka_Y2, Inputc_Kka_X10, Inputc_Kka_Y5)
        g.DrawLine(New Pen(Color.Black), Inputc_Kka_X11, Inputc_Kka_Y2, Inputc_Kka_X11, Inputc_Kka_Y5)
        g.DrawLine(New Pen(Color.Black), Inputc_Kka_X12, Inputc_Kka_Y1, Inputc_Kka_X12, Inputc_Kka_Y5)
        g.DrawLine(New Pen(Color.Black), Inputc_Kka_X13, Inputc_Kka_Y2, Inputc_Kka_X13, Inputc_Kka_Y5)
        g.DrawLine(New Pen(Color.Black), Inputc_Kka_X14, Inputc_Kka_Y2, Inputc_Kka_X14, Inputc_Kka_Y5)
        g.DrawLine(New Pen(Color.Black), Inputc_Kka_X15, Inputc_Kka_Y2, Inputc_Kka_X15, Inputc_Kka_Y5)
        g.DrawLine(New Pen(Color.Black), Inputc_Kka_X16, Inputc_Kka_Y1, Inputc_Kka_X16, Inputc_Kka_Y5)

        ' Reference images go 20 right of whichever table reaches further right. Under support
        ' method 0 with computed wind load that is the glass table at 890, so the wall image
        ' starts at 910.
        Dim MaxMTMX As Single
        ' Computed-wind-load examples: under support method 0 the glass table's 890 beats the
        ' result table's 705. Under other methods the result table's 855 beats X18 (760 or 810).
        ' Under direct wind load the result table ends at 425 or 375, so the glass table's X18
        ' (700, 750 or 830) is taken.
        MaxMTMX = Inputc_EachWallX18
        If MaxMTMX < Inputc_Kka_X16 Then
            MaxMTMX = Inputc_Kka_X16
        End If
        ' The TLG image appears only for support method 0, beside the header block at X13 + 20
        ' and level with the first header row.
        If WelbeRa.Siji_No = 0 Then
            ' Under support method 0 the TLG image sits at X13 + 20, which is 710 computed or 650
            ' direct, with its top at y 20. Scaled to 149×148 it ends at y 168, above the glass
            ' table's first header row at 260.
            Dim imgTLG As Image = Result_image.TLGPictureBox.Image

            g.DrawImage(imgTLG, Inputc_EachWallX13 + Inputc_STFN_x0, Ls1_line_X, Tile_s1, Tile_s1_h)
        End If
        ' Result_image's picture boxes must already hold images, because DrawImage throws on
        ' Nothing. The glass abbreviation image below starts level with the glass table's
        ' first header row.
        Dim imgWall As Image = Result_image.WallPictureBox.Image
        ' The wall image is placed at (MaxMTMX + 20, 20) and scaled to 210×148, ending at y 168
        ' like the TLG image. For support methods other than 0 with computed wind load it starts
        ' at x 875.
        g.DrawImage(imgWall, MaxMTMX + Inputc_STFN_x0, Ls1_line_X, Tile_s2, Tile_s2_h)

        Dim imgglass As Image = Result_image.GlassAbbrGPictureBox.Image

        ' The glass abbreviation image uses the same x as the wall image, starts at y 260 and is
        ' scaled to 180×240, ending at y 500. Neither image affects PicBox_bottom, which is
        ' measured only from the notes.
        g.DrawImage(imgglass, MaxMTMX + Inputc_STFN_x0, Inputc_EachWallY1, Tile_s3, Tile_s3_h)

        '計算方法

        Dim Notes_y As Single = Yntv0 + Inputc_Kka_Y5
        ' Notes_y is 20 below the last result row; with one glass row Inputc_Kka_Y5 = 490, so
        ' Notes_y = 510. Notes_x = 10 because ImgeX is 0, and note text is indented to x 80.
        Dim Notes_x As Single = TitleX + ImgeX
        ' Notes_v counts lines used so far. A heading and its first note share a line, so only
        ' note lines advance it.
        Dim Notes_v As Integer = 0
        ' Which entries of WelbeRa.Notes appear is fixed by index: 2, 7, 9 and 10 under
        ' calculation method, 14 under how to read the table, and 18, 19, 27 and 28 under
        ' cautions.
        g.DrawString("計算方法", New Font(Font_s, Font_s3), Brushes.Black, Notes_x, Notes_y + Notes_v * Yntv1)
        ' Headings and notes are drawn without stringFormat1, so y is the top of each text line.
        ' The heading and its first note share the line at Notes_y.
        g.DrawString(WelbeRa.Notes(2), New Font(Font_s, Font_s3), Brushes.Black, Notes_x + Yntv2, Notes_y + Notes_v * Yntv1)
        Notes_v = Notes_v + 1
        g.DrawString(WelbeRa.Notes(7), New Font(Font_s, Font_s3), Brushes.Black, Notes_x + Yntv2, Notes_y + Notes_v * Yntv1)
        Notes_v = Notes_v + 1
        g.DrawString(WelbeRa.Notes(9), New Font(Font_s, Font_s3), Brushes.Black, Notes_x + Yntv2, Notes_y + Notes_v * Yntv1)
        Notes_v = Notes_v + 1
        g.DrawString(WelbeRa.Notes(10), New Font(Font_s, Font_s3), Brushes.Black, Notes_x + Yntv2, Notes_y + Notes_v * Yntv1)

        Notes_v = Notes_v + 1
        g.DrawString("表の見方", New Font(Font_s, Font_s3), Brushes.Black, Notes_x, Notes_y + Notes_v * Yntv1)
        g.DrawString(WelbeRa.Notes(14), New Font(Font_s, Font_s3), Brushes.Black, Notes_x + Yntv2, Notes_y + Notes_v * Yntv1)
        Notes_v = Notes_v + 1
        g.DrawString("ご注意", New Font(Font_s, Font_s3), Brushes.Black, Notes_x, Notes_y + Notes_v * Yntv1)
        g.DrawString(WelbeRa.Notes(18), New Font(Font_s, Font_s3), Brushes.Black, Notes_x + Yntv2, Notes_y + Notes_v * Yntv1)
        Notes_v = Notes_v + 1
        g.DrawString(WelbeRa.Notes(19), New Font(Font_s, Font_s3), Brushes.Black, Notes_x + Yntv2, Notes_y + Notes_v * Yntv1)
        Notes_v = Notes_v + 1
        g.DrawString(WelbeRa.Notes(27), New Font(Font_s, Font_s3), Brushes.Black, Notes_x + Yntv2, Notes_y + Notes_v * Yntv1)
        Notes_v = Notes_v + 1
        g.DrawString(WelbeRa.Notes(28), New Font(Font_s, Font_s3), Brushes.Black, Notes_x + Yntv2, Notes_y + Notes_v * Yntv1)

        ' This last step leaves Notes_v at 9, one past the last note line, so the bottom below
        ' leaves a 20-high blank line under the notes.
        Notes_v = Notes_v + 1

        'PicBoxの一番下の項目
        PicBox_bottom = Notes_y + Notes_v * Yntv1
        ' With one glass row PicBox_bottom = 510 + 9 × 20 = 690. Each extra glass row adds 50 to
        ' the glass table and 40 to the result table, so n rows give 600 + 90n. The box is set to
        ' 1110 × that height.
        AvailJudgePictureBox.Size = New Size(PicBox_W, PicBox_bottom)

        ' A report taller than the box it started from is drawn again at the new size.
        If dispPicture.Width < PicBox_W Or dispPicture.Height < PicBox_bottom Then
            ' The Graphics is released before the bitmap it draws into. Exit Sub after the second
            ' call keeps this undersized bitmap from ever reaching the box.
            g.Dispose()
            dispPicture.Dispose()
            ' The second call builds its bitmap at the size just set. Its own check passes when it
            ' computes the same PicBox_W and PicBox_bottom, and it assigns the image itself.
            Result_display()
            Exit Sub
        End If

        '（13）Graphicsオブジェクトのリソースを解放
        g.Dispose()
        '（14）Graphicsオブジェクトを破棄することを宣言した後、メソッドを抜ける前にかならずGraphicsオブジェクトに対し、Disposeメソッドを呼び出す
        '（15）PictureBox1にBitmapオブジェクトを表示
        Dim oldPicture As Image = AvailJudgePictureBox.Image
        ' The new bitmap is assigned before the old one is disposed. The box never holds a
        ' disposed image while it repaints.
        AvailJudgePictureBox.Image = dispPicture
        ' On the first display the box may hold no image, so the old one is disposed only when
        ' there is one.
        If oldPicture IsNot Nothing Then oldPicture.Dispose()
    End Sub


End Class
