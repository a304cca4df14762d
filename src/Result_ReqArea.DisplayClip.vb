Partial Public Class Result_ReqArea
    Inherits System.Windows.Forms.Form

#Region "板ガラスの耐風圧検討（必要な板厚の検討）結果の表示（クリップ時の設定）"
    'クリップ時の設定
    Private Sub Result_display_Clip()

        '------------------------------------------------------------
        '  ClipPictureBoxにディスプレイ内容を作成（ファイル保存用画像）
        '------------------------------------------------------------
        Dim bmp As New Bitmap(ReqAreaPictureBox.Width, ReqAreaPictureBox.Height)
        ' Draws the whole result sheet onto a bitmap the size of ReqAreaPictureBox and gives it to
        ' ClipPictureBox for saving or copying. All text and numbers come from WelbeRa, so the
        ' calculation has to have filled it first.
        Dim g As Graphics = Graphics.FromImage(bmp)

        '塗りつぶしと背景色で使うブラシを作成（背景色）
        Dim region1 As Region
        ' Both bmp and this rectangle read the current width and height of ReqAreaPictureBox and
        ' start at (0, 0), so the region is exactly the bitmap and the white fill reaches every
        ' pixel. Anything drawn later outside this size falls off the bitmap, which is why the
        ' finished sheet can be taller than what the bitmap keeps.
        Dim Cliprect1 As New Rectangle(0, 0, ReqAreaPictureBox.Width, ReqAreaPictureBox.Height)
        region1 = New Region(Cliprect1)
        ' Color.FromArgb(255, 255, 255, 255) is alpha 255 with full red, green and blue, which is
        ' opaque white. A smaller first argument would leave the fill partly transparent, and the
        ' saved or copied image would then take on whatever background the viewer puts behind it.
        Dim brush1 As New SolidBrush(Color.FromArgb(255, 255, 255, 255))
        ' A new Bitmap starts out fully transparent. This white fill gives the saved or copied
        ' image a white background, so it must run before any other drawing.
        g.FillRegion(brush1, region1)
        ' The brush and region are used for this one fill only and are released at once. Every
        ' later drawing call uses the shared Brushes.Black or a new Pen, so nothing below depends
        ' on brush1 or region1 still being alive.
        brush1.Dispose()
        region1.Dispose()

        '中央揃えの文字列で使う StringFormat オブジェクトを設定
        stringFormat1.Alignment = StringAlignment.Center
        ' stringFormat1 centres text both ways on the point passed in, so every (a + b) / 2
        ' coordinate drawn with it is the centre of a cell. Both StringFormat objects belong to
        ' the class, so these settings remain after this method returns.
        stringFormat1.LineAlignment = StringAlignment.Center

        stringFormat2.Alignment = StringAlignment.Center

        ' フォントサイズの設定
        Dim Size_List As Single = 10.0
        Dim Size_List2 As Single = 8.5
        ' Size_Note (8 points) is used for both note headings and for every note line at the
        ' bottom of the sheet. All table text uses Size_List, apart from the one Sodo_Name case
        ' that uses Size_List2, so changing Size_Note affects only the notes.
        Dim Size_Note As Single = 8.0  'ご注意（個別）
        ' フォント名の設定
        Dim font_name_all As String = "MS UI Gothic"
        ' font_size_all (7 points) is used only for the small "2" exponents in the unit headings
        ' of the load tables. Changing it alters nothing else on the sheet, but it changes how
        ' well the exponent fits into the gap left in the unit text.
        Dim font_size_all As Single = 7
        ' Dif_x and Dif_y only position the small "2" relative to the centre of the unit text.
        Dim Dif_x As Single = 4
        Dim Dif_y As Single = -3
        Dim h_ini As Single = 20
        ' w_title is used only as the width of ClipPictureBox.
        Dim w_title As Single = 1030
        ' margin_x is the shared left edge of the sheet. The title, the site-table labels and
        ' rules, the glass table through pos_col00, the load table through pos_col100 and the
        ' notes through pos_col_note all start at x = 10. The coefficient block is measured from
        ' it as well, at 10 + 635 = 645, so changing margin_x shifts every part of the sheet
        ' sideways together.
        Dim margin_x As Single = 10
        ' Every y position derives from Start_y. Some use it directly, like the site rows and
        ' pos_row10. Others reach it through a chain: the glass table hangs from pos_rowC120, the
        ' load table from pos_row181, and the notes from the load table's last rule. Raising
        ' Start_y therefore moves the whole sheet down and adds the same amount to h_total, while
        ' bmp keeps the size of ReqAreaPictureBox.
        Dim Start_y As Single = 0  ' 開始位置
        ' block_h, block_h2 and block_h3 are added along x, not y. They give the site table its
        ' label column (10 to 90), sub-label column (90 to 290) and value column (290 to 630). All
        ' text in these columns is anchored at its left edge and drawn without a layout rectangle,
        ' so a long entry is neither wrapped nor clipped and simply runs on past its column.
        Dim block_h As Single = 80
        Dim block_h2 As Single = 200
        Dim block_h3 As Single = 340
        ' h is the row pitch of the site table. Each of the twelve row positions is a multiple of
        ' it, so the title occupies the band from 0 to 20 above the first rule, and the twelfth
        ' row ends at 12 * 20 = 240, where the thick bottom rule is drawn.
        Dim h As Single = 20

        ' Site-table text is drawn without a StringFormat, so it is anchored at its top-left
        ' corner, 5 pixels below the row line.
        Dim h_offset As Single = 5
        ' h_size is 0, so pos_col00 equals margin_x. The glass table's left border therefore lines
        ' up with the site table's left edge at x = 10.
        Dim h_size As Single = 0

        Dim col00W As Single = 20
        Dim col01W As Single = 20
        ' col02W (30) is the width of the "No." column, from 10 to 40. The "No." heading and the
        ' build-up numbers 1 to 5 are all centred at x = (10 + 40) / 2 = 25.
        Dim col02W As Single = 30
        ' col03W to col05W are all zero, and pos_col02 to pos_col04 each add one of them. Giving
        ' any of them a width would open a column between the "No." column and the outdoor panes.
        ' Every pane and gap centre, and the rules at pos_col13, pos_col14, pos_col17 and
        ' pos_col18, would move right by that amount.
        Dim col03W As Single = 0
        Dim col04W As Single = 0
        Dim col05W As Single = 0

        ' The seven widths 80, 40, 80, 40, 80, 40 and 80 alternate pane and gap columns. They give
        ' an outdoor pane at 40–120, a gap at 120–160, a pane at 160–240, the middle column at
        ' 240–280, an indoor pane at 280–360, a gap at 360–400 and a pane at 400–480. Their
        ' centres, 80, 140, 200, 260, 320, 380 and 440, are the only x positions at which pane and
        ' gap text is drawn.
        Dim col10W As Single = 80
        Dim col11W As Single = 40
        Dim col12W As Single = 80
        Dim col13W As Single = 40
        Dim col14W As Single = 80
        Dim col15W As Single = 40
        Dim col16W As Single = 80
        Dim col17W As Single = 0
        Dim col18W As Single = 0
        ' w_margin2 is 0, so the load table's left edge pos_col100 equals margin_x (10), the same
        ' left edge as the glass table above it.
        Dim w_margin2 As Single = 0

        Dim h_ini2 As Single = 20
        Dim h_row2 As Single = 20
        Dim Margin_2 As Single = 5
        Dim Margin_3 As Single = 5
        ' col20W (30) makes the load table's "No." column 10 to 40, matching the glass table. The
        ' six 60-pixel columns after it are used in pairs, a design load followed by its area, one
        ' pair per pressure case. A wall fills two pairs and a balcony three.
        Dim col20W As Single = 30
        Dim col21W As Single = 60
        Dim col22W As Single = 60
        Dim col23W As Single = 60
        Dim col24W As Single = 60
        Dim col25W As Single = 60
        Dim col26W As Single = 60

        ' 635 puts the coefficient block at x = 645, just right of the site table that ends at
        ' 630.
        Dim w_title2 As Single = 635
        ' h_title (180) is the top of the coefficient block. A balcony uses all three rows from
        ' 180 to 240. A wall leaves the band from 180 to 200 empty and starts its headings at 200.
        ' In both cases the block ends at 240, the y of the site table's thick bottom rule.
        Dim h_title As Single = 180
        ' h_col0 is the row pitch of the coefficient block, and it is also the step used to place
        ' all three images. The blind image goes 2 * 20 to the right of pos_colP0, the glass image
        ' 1 * 20 to the right, and the images are lifted by 9 * 20 above their reference rows.
        ' Changing h_col0 therefore moves the table rows and every image position together.
        Dim h_col0 As Single = 20
        Dim Margin_1 As Single = 5
        ' W_NoCol00 (100) is the label column of the coefficient block, from 645 to 745. h_col1 to
        ' h_col3 are added along x as three 60-pixel value columns: 745–805, 805–865 and 865–925.
        ' A wall uses only the first two value columns, and a balcony uses all three.
        Dim W_NoCol00 As Single = 100
        Dim h_col1 As Single = 60
        Dim h_col2 As Single = 60
        Dim h_col3 As Single = 60
        Dim XP_offset As Integer = 96
        Dim YP_offset As Integer = 160
        Dim XP_size As Integer = 292        '鳥瞰図の x座標方向サイズ
        Dim YP_size As Integer = 132        '鳥瞰図の y座標方向サイズ
        ' XP_size2 by YP_size2 (240 by 360) is the box for the GlassAbbrWPictureBox image for both
        ' a wall and a balcony. DrawImage with a width and height scales the image into exactly
        ' that box, so a source image with a different aspect ratio is stretched, not letterboxed.
        Dim XP_size2 As Integer = 240
        Dim YP_size2 As Integer = 360

        '注意事項の開始位置
        Dim w_note_Margin As Single = 0
        ' h_dif_note is the gap between the last load-table rule and the first note line. h_note
        ' is the pitch of the note lines, so each note advances the text by 20 pixels and adds 20
        ' to h_total.
        Dim h_dif_note As Single = 20
        Dim h_note As Single = 20
        Dim w_note_indent As Single = 70

        ' Site-table rows are 20 pixels apart, from rowC10 = 20 to rowC120 = 240. Labels start at
        ' 10, the load sub-labels at pos_col10 = 90, and values at pos_col20 = 290. Lines end at
        ' pos_col30 = 630.
        Dim pos_rowC10 As Single = Start_y + 1 * h
        Dim pos_rowC20 As Single = Start_y + 2 * h
        Dim pos_rowC30 As Single = Start_y + 3 * h
        Dim pos_rowC40 As Single = Start_y + 4 * h
        Dim pos_rowC50 As Single = Start_y + 5 * h
        Dim pos_rowC60 As Single = Start_y + 6 * h
        Dim pos_rowC70 As Single = Start_y + 7 * h
        Dim pos_rowC80 As Single = Start_y + 8 * h
        Dim pos_rowC90 As Single = Start_y + 9 * h
        Dim pos_rowC100 As Single = Start_y + 10 * h
        Dim pos_rowC110 As Single = Start_y + 11 * h
        Dim pos_rowC120 As Single = Start_y + 12 * h
        Dim pos_col10 As Single = margin_x + block_h
        Dim pos_col20 As Single = pos_col10 + block_h2
        Dim pos_col30 As Single = pos_col20 + block_h3

        ' The title and Bldg_name are joined with + and no separator, and drawn at (10, 5) in the
        ' band above the first rule. For a balcony, the image drawn later at (645, 0) covers the
        ' top band from x = 645. A name long enough to run past that point ends up under the
        ' picture.
        g.DrawString("板ガラスの耐風圧検討" + WelbeRa.Bldg_name, New Font(font_name_all, Size_List), Brushes.Black, margin_x, Start_y + h_offset)
        ' The first three rows pair a label at x = 10 with its value at pos_col10 (90). From the
        ' fourth row on, pos_col10 holds a sub-label instead and the value moves to pos_col20
        ' (290), so the site table switches from two text columns to three at y = 80.
        g.DrawString("検討部位", New Font(font_name_all, Size_List), Brushes.Black, margin_x, pos_rowC10 + h_offset)
        g.DrawString("支持方法", New Font(font_name_all, Size_List), Brushes.Black, margin_x, pos_rowC20 + h_offset)
        g.DrawString("計算内容", New Font(font_name_all, Size_List), Brushes.Black, margin_x, pos_rowC30 + h_offset)
        ' 設計荷重 is drawn once, in the first load row at y = 85. The group it names continues down
        ' to 240, and its sub-labels fill the middle column through that whole range.
        g.DrawString("設計荷重", New Font(font_name_all, Size_List), Brushes.Black, margin_x, pos_rowC40 + h_offset)
        g.DrawString("建設予定地", New Font(font_name_all, Size_List), Brushes.Black, pos_col10, pos_rowC40 + h_offset)
        g.DrawString("基準風速", New Font(font_name_all, Size_List), Brushes.Black, pos_col10, pos_rowC50 + h_offset)
        g.DrawString("建物の型", New Font(font_name_all, Size_List), Brushes.Black, pos_col10, pos_rowC60 + h_offset)
        g.DrawString("建物の高さと軒の高さとの平均H", New Font(font_name_all, Size_List), Brushes.Black, pos_col10, pos_rowC70 + h_offset)
        g.DrawString("建物の短辺長さb", New Font(font_name_all, Size_List), Brushes.Black, pos_col10, pos_rowC80 + h_offset)
        ' Row 9 (180 to 200) holds no text in either column, but its border lines are still drawn.
        g.DrawString("", New Font(font_name_all, Size_List), Brushes.Black, pos_col10, pos_rowC90 + h_offset)
        g.DrawString("地表面粗度区分", New Font(font_name_all, Size_List), Brushes.Black, pos_col10, pos_rowC100 + h_offset)
        g.DrawString("再現期間", New Font(font_name_all, Size_List), Brushes.Black, pos_col10, pos_rowC110 + h_offset)
        ' The same OptSelected_No that picks this row's text also decides, further down, whether
        ' the wall or the balcony load table, coefficient block, images and extra notes are drawn.
        ' This label and those parts therefore always describe the same case.
        g.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(font_name_all, Size_List), Brushes.Black, pos_col10, pos_rowC10 + h_offset)

        ' Siji_No picks the support text shown here. In the glass table it also decides whether
        ' the value under a middle-column gap is shown, which happens only for 1 or 2.
        g.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(font_name_all, Size_List), Brushes.Black, pos_col10, pos_rowC20 + h_offset)
        ' Cal_No is read only to pick this label. Nothing else drawn on the sheet depends on it.
        g.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(font_name_all, Size_List), Brushes.Black, pos_col10, pos_rowC30 + h_offset)
        ' Hi and Haba are formatted with WelbeRa.Format2, while V0 is joined as it is with &.
        Dim Hi_str As String = Format(WelbeRa.Hi, WelbeRa.Format2)
        Dim Haba_str As String = Format(WelbeRa.Haba, WelbeRa.Format2)
        ' When V0_set_Flag is false only "-" is shown as the site. V0 on the next row is shown
        ' either way.
        If WelbeRa.V0_set_Flag = True Then
            ' The prefecture and city texts are joined with a single space. When V0_set_Flag is
            ' false neither is read, and "-" takes the same position at (290, 85).
            g.DrawString(WelbeRa.disp_pref + " " + WelbeRa.disp_city, New Font(font_name_all, Size_List), Brushes.Black, pos_col20, pos_rowC40 + h_offset)
        Else
            g.DrawString("-", New Font(font_name_all, Size_List), Brushes.Black, pos_col20, pos_rowC40 + h_offset)
        End If
        g.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(font_name_all, Size_List), Brushes.Black, pos_col20, pos_rowC50 + h_offset)
        g.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(font_name_all, Size_List), Brushes.Black, pos_col20, pos_rowC60 + h_offset)
        ' Hi and Haba are drawn at (290, 145) and (290, 165). The unit follows after two spaces,
        ' the same spacing used for V0 on the row above.
        g.DrawString(Hi_str & "  [m]", New Font(font_name_all, Size_List), Brushes.Black, pos_col20, pos_rowC70 + h_offset)
        g.DrawString(Haba_str & "  [m]", New Font(font_name_all, Size_List), Brushes.Black, pos_col20, pos_rowC80 + h_offset)
        g.DrawString("", New Font(font_name_all, Size_List), Brushes.Black, pos_col20, pos_rowC90 + h_offset)
        ' Sodo_No 1 is drawn at Size_List2 (8.5) and every other value at Size_List (10), in a
        ' value column 340 pixels wide.
        If (WelbeRa.Sodo_No = 1) Then
            g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(font_name_all, Size_List2), Brushes.Black, pos_col20, pos_rowC100 + h_offset)  '項目名
        Else
            g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(font_name_all, Size_List), Brushes.Black, pos_col20, pos_rowC100 + h_offset)  '項目名
        End If
        ' When RepPer_Flag is false, this row shows the text in sai_dir instead of a Sai_Name
        ' entry.
        If (WelbeRa.RepPer_Flag = True) Then
            g.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(font_name_all, Size_List), Brushes.Black, pos_col20, pos_rowC110 + h_offset)  '項目名
        Else
            g.DrawString(WelbeRa.sai_dir, New Font(font_name_all, Size_List), Brushes.Black, pos_col20, pos_rowC110 + h_offset)  '項目名
        End If

        ' Width-2 lines at 20, 80 and 240 close off the groups; the lines between them are width
        ' 1.
        g.DrawLine(New Pen(Color.Black, 2), margin_x, pos_rowC10, pos_col30, pos_rowC10)
        ' The site table is built from horizontal rules only. No vertical line is drawn anywhere
        ' in it, so its three columns show only through the text positions 10, 90 and 290.
        g.DrawLine(New Pen(Color.Black), margin_x, pos_rowC20, pos_col30, pos_rowC20)
        g.DrawLine(New Pen(Color.Black), margin_x, pos_rowC30, pos_col30, pos_rowC30)
        g.DrawLine(New Pen(Color.Black, 2), margin_x, pos_rowC40, pos_col30, pos_rowC40)

        ' These lines start at pos_col10 instead of margin_x, so the 設計荷重 label cell spans rows 80
        ' to 240 as one cell.
        g.DrawLine(New Pen(Color.Black), pos_col10, pos_rowC50, pos_col30, pos_rowC50)
        g.DrawLine(New Pen(Color.Black), pos_col10, pos_rowC60, pos_col30, pos_rowC60)
        g.DrawLine(New Pen(Color.Black), pos_col10, pos_rowC70, pos_col30, pos_rowC70)
        g.DrawLine(New Pen(Color.Black), pos_col10, pos_rowC80, pos_col30, pos_rowC80)
        g.DrawLine(New Pen(Color.Black), pos_col10, pos_rowC90, pos_col30, pos_rowC90)
        g.DrawLine(New Pen(Color.Black), pos_col10, pos_rowC100, pos_col30, pos_rowC100)
        g.DrawLine(New Pen(Color.Black), pos_col10, pos_rowC110, pos_col30, pos_rowC110)
        ' This thick rule at 240 starts from margin_x, like the top rules, and so closes the
        ' merged 設計荷重 cell along its bottom. The coefficient block's thick bottom rule is at the
        ' same y = 240, so the two tables end on one line.
        g.DrawLine(New Pen(Color.Black, 2), margin_x, pos_rowC120, pos_col30, pos_rowC120)

        ' The glass table starts one 20-pixel gap below the site table: 240 + 20 = 260.
        Dim pos_row1 As Single = pos_rowC120 + col00W
        ' pos_row11 (280) and pos_row21 (300) split the header into three 20-pixel rows. They hold
        ' the ガラス構成 title (260–280), its explanatory line (280–300) and the 室外側/室内側 row (300–320).
        ' Build-up 1 begins at pos_row31 = 320.
        Dim pos_row11 As Single = pos_row1 + 1 * col01W
        Dim pos_row21 As Single = pos_row1 + 2 * col01W
        Dim pos_row31 As Single = pos_row1 + 3 * col01W
        Dim pos_row51 As Single = pos_row1 + 5 * col01W
        Dim pos_row61 As Single = pos_row1 + 6 * col01W
        Dim pos_row81 As Single = pos_row1 + 8 * col01W
        Dim pos_row91 As Single = pos_row1 + 9 * col01W
        ' The numbers in these names are not row counts. Each build-up block is three 20-pixel
        ' rows, and for each block these names mark its top, the start of its third row, and its
        ' bottom. Row 101 is 11 steps down (480) because the third block runs from 440 to 500.
        ' Rows 141 (540) and 171 (600) follow the same pattern.
        Dim pos_row101 As Single = pos_row1 + 11 * col01W
        ' pos_row111 (500) is both the bottom of build-up 3 and the top of build-up 4. The same
        ' shared edge occurs at 320, 380, 440 and 560, so one rule serves as the bottom of one
        ' block and the top of the next.
        Dim pos_row111 As Single = pos_row1 + 12 * col01W
        Dim pos_row141 As Single = pos_row1 + 14 * col01W
        Dim pos_row151 As Single = pos_row1 + 15 * col01W
        Dim pos_row171 As Single = pos_row1 + 17 * col01W
        ' pos_row181 (620) is the bottom rule of the glass table. It is also the base from which
        ' the load table's top, pos_row100, is measured, so moving it moves everything below.
        Dim pos_row181 As Single = pos_row1 + 18 * col01W

        ' h_size and col03W to col05W are zero, so pos_col01 to pos_col04 all sit at 40. col17W
        ' and col18W are zero, so pos_col17 to pos_col19 all sit at 480. The remaining columns are
        ' 120, 160, 240, 280, 360 and 400.
        Dim pos_col00 As Single = margin_x + h_size
        Dim pos_col01 As Single = pos_col00 + col02W
        Dim pos_col02 As Single = pos_col01 + col03W
        Dim pos_col03 As Single = pos_col02 + col04W
        Dim pos_col04 As Single = pos_col03 + col05W
        Dim pos_col11 As Single = pos_col04 + col10W
        Dim pos_col12 As Single = pos_col11 + col11W
        Dim pos_col13 As Single = pos_col12 + col12W
        Dim pos_col14 As Single = pos_col13 + col13W
        Dim pos_col15 As Single = pos_col14 + col14W
        Dim pos_col16 As Single = pos_col15 + col15W
        Dim pos_col17 As Single = pos_col16 + col16W
        Dim pos_col18 As Single = pos_col17 + col17W
        Dim pos_col19 As Single = pos_col18 + col18W

        '項目として表示(1列目)
        g.DrawString("No.", New Font(font_name_all, Size_List), Brushes.Black, (pos_col00 + pos_col01) / 2, (pos_row1 + pos_row31) / 2, stringFormat1)
        ' Each build-up number is centred in its 60-pixel block, at 350, 410, 470, 530 and 590.
        g.DrawString("1", New Font(font_name_all, Size_List), Brushes.Black, (pos_col00 + pos_col01) / 2, (pos_row31 + pos_row61) / 2, stringFormat1)
        g.DrawString("2", New Font(font_name_all, Size_List), Brushes.Black, (pos_col00 + pos_col01) / 2, (pos_row61 + pos_row91) / 2, stringFormat1)
        g.DrawString("3", New Font(font_name_all, Size_List), Brushes.Black, (pos_col00 + pos_col01) / 2, (pos_row91 + pos_row111) / 2, stringFormat1)
        g.DrawString("4", New Font(font_name_all, Size_List), Brushes.Black, (pos_col00 + pos_col01) / 2, (pos_row111 + pos_row151) / 2, stringFormat1)
        g.DrawString("5", New Font(font_name_all, Size_List), Brushes.Black, (pos_col00 + pos_col01) / 2, (pos_row151 + pos_row181) / 2, stringFormat1)

        ' ガラス構成 and its explanatory line are centred at x = (40 + 480) / 2 = 260, the middle of
        ' the whole glass area, at y = 270 and 290.
        g.DrawString("ガラス構成", New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col17) / 2, (pos_row1 + pos_row11) / 2, stringFormat1)
        g.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col17) / 2, (pos_row11 + pos_row21) / 2, stringFormat1)

        ' "室外側" is centred over 40 to 240 and "室内側" over 280 to 480. The 40-pixel column between
        ' them holds the middle gap.
        g.DrawString("室外側", New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col13) / 2, (pos_row21 + pos_row31) / 2, stringFormat1)
        ' "－" at (260, 310) heads the middle column between the outdoor and indoor sides. A single
        ' pane leaves nothing below it. In the split layouts, the gap code that separates the two
        ' sides is drawn under it at the same x.
        g.DrawString("－", New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row21 + pos_row31) / 2, stringFormat1)
        g.DrawString("室内側", New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col17) / 2, (pos_row21 + pos_row31) / 2, stringFormat1)

        ' i, j and k are not declared in this method, so these assignments overwrite values the
        ' rest of the class can see. k selects the build-up (0 to 4), and i is always 0 here.
        i = 0
        j = 0
        k = 0
        ' Num_glass = n draws panes 0 to n with gaps 0 to n-1. Only 0 to 3 are handled, so any
        ' other value, or a Calc_Flag other than 1, leaves the block empty apart from its number.
        ' For build-up 1 the first line of the pane name is at (320 + 360 - 20) / 2 = 330, the
        ' second at 350 and the thickness at 370. The x centres are 80 and 200 for outdoor panes
        ' with their gap at 140, 260 for the middle gap under "－", and 320 and 440 for indoor
        ' panes with their gap at 380.
        If (WelbeRa.Calc_Flag(i, k) = 1) Then
            ' Num_glass 0 draws a single pane in the first outdoor column at x = 80. With no gap
            ' codes, the columns from 120 to 480 stay empty for this build-up.
            If (WelbeRa.Num_glass(i, k) = 0) Then
                ' The third index of disp_G_name2 selects the pane and the fourth selects the name
                ' line: 0 for the upper line, 1 for the lower. disp_G_NomThick takes only the pane
                ' index and supplies the thickness drawn on the block's third row.
                g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row31 + col01W + pos_row51) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row51 + pos_row61) / 2, stringFormat1)
            End If
            If (WelbeRa.Num_glass(i, k) = 1) Then
                ' With gap "A" or "L" the gap code goes to the middle column at 260 and pane 1
                ' moves to the indoor side at 320. Any other code keeps both panes outdoors at 80
                ' and 200, with the gap at 140.
                If (WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L") Then     '空気層の場合、ガラス-ガラスの中間欄を中央に
                    ' Pane 0 is drawn identically in both branches, at x = 80. Only the positions
                    ' of gap 0 and pane 1 depend on the gap code.
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row31 + col01W + pos_row51) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row51 + pos_row61) / 2, stringFormat1)
                    ' With gap code A or L, the code goes to (260, 330), on the first name line
                    ' under the "－" heading. Pane 1 moves to x = 320 on the indoor side, so a
                    ' two-pane unit straddles the middle column.
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                    If (WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                        ' The value under a middle-column gap appears only for gap "A" with
                        ' Siji_No 1 or 2. Gap "L" never shows it.
                        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                            ' The value sits at (260, 370), on the block's thickness row, directly
                            ' under the gap code.
                            g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row51 + pos_row61) / 2, stringFormat1)
                        End If
                    End If
                    ' In this branch pane 1 takes the first indoor column, 280 to 360, so its
                    ' centre is (280 + 360) / 2 = 320.
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row31 + col01W + pos_row51) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row51 + pos_row61) / 2, stringFormat1)
                Else                                            '空気層以外の場合、ガラス-ガラスの中間欄は左詰め
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row31 + col01W + pos_row51) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row51 + pos_row61) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col11 + pos_col12) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                    ' In the outdoor-side layout, the value under the gap is drawn for every
                    ' Siji_No.
                    g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col11 + pos_col12) / 2, (pos_row51 + pos_row61) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row31 + col01W + pos_row51) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row51 + pos_row61) / 2, stringFormat1)
                End If
            End If
            If (WelbeRa.Num_glass(i, k) = 2) Then
                ' For three panes only "A" selects the layout with gap 0 in the middle column. "L"
                ' and every other code fall to the layout where panes 0 and 1 stay outdoors and
                ' gap 1 takes the middle column.
                If (WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                    ' In the A layout, pane 0 stands alone on the outdoor side at 80 and gap 0
                    ' sits in the middle column at 260. Panes 1 and 2 fill the indoor side at 320
                    ' and 440, with gap 1 between them at 380.
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row31 + col01W + pos_row51) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row51 + pos_row61) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                    If (WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2) Then
                        g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row51 + pos_row61) / 2, stringFormat1)
                    End If
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row31 + col01W + pos_row51) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row51 + pos_row61) / 2, stringFormat1)
                    ' Gap 1 at (380, 330) gets only its code. In three- and four-pane layouts a
                    ' value under a gap is drawn only in the middle column, never under an outer
                    ' gap.
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col15 + pos_col16) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row31 + col01W + pos_row51) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row51 + pos_row61) / 2, stringFormat1)
                Else                                            '空気層以外の場合、ガラス-ガラスの中間欄は左詰め
                    ' This layout mirrors the A layout. Panes 0 and 1 are at 80 and 200 with gap 0
                    ' between them at 140 on the outdoor side, gap 1 sits under "－" at 260, and
                    ' pane 2 stands alone indoors at 320.
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row31 + col01W + pos_row51) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row51 + pos_row61) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col11 + pos_col12) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row31 + col01W + pos_row51) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row51 + pos_row61) / 2, stringFormat1)
                    ' Here gap 1 takes the middle column at (260, 330). The value below it at
                    ' (260, 370) again appears only for Siji_No 1 or 2, and the outer gap at 140
                    ' gets no value at all.
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                    If (WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2) Then
                        g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row51 + pos_row61) / 2, stringFormat1)
                    End If
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row31 + col01W + pos_row51) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row51 + pos_row61) / 2, stringFormat1)
                End If
            End If
            If (WelbeRa.Num_glass(i, k) = 3) Then
                ' Four panes always split two and two: panes 0 and 1 outdoors, gap 1 in the middle
                ' column, panes 2 and 3 indoors.
                g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row31 + col01W + pos_row51) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row51 + pos_row61) / 2, stringFormat1)
                ' All seven x centres are used in order: pane 0 at 80, gap 0 at 140, pane 1 at
                ' 200, gap 1 at 260, pane 2 at 320, gap 2 at 380 and pane 3 at 440. No gap code is
                ' tested, so "A" and "L" make no difference to a four-pane layout.
                g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col11 + pos_col12) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row31 + col01W + pos_row51) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row51 + pos_row61) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                If (WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2) Then
                    g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row51 + pos_row61) / 2, stringFormat1)
                End If
                g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row31 + col01W + pos_row51) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row51 + pos_row61) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(font_name_all, Size_List), Brushes.Black, (pos_col15 + pos_col16) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row31 + pos_row51 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row31 + col01W + pos_row51) / 2, stringFormat1)
                ' Pane 3 always lands at x = 440, the last indoor column, the only place a fourth
                ' pane can appear.
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row51 + pos_row61) / 2, stringFormat1)
            End If
        End If

        ' Build-up 2 repeats the same layout in the block from 380 to 440, with text lines at 390,
        ' 410 and 430.
        i = 0
        j = 0
        ' k = 1 selects the second build-up in every WelbeRa array read below. Only k and the row
        ' bounds (pos_row61, pos_row81 and pos_row91) differ from build-up 1, so a change to the
        ' layout has to be made the same way in all five blocks.
        k = 1
        ' When Calc_Flag(0, 1) is not 1, the whole block is skipped. Build-up 2's row then shows
        ' only its number "2" and its border rules, which are drawn afterwards regardless of the
        ' flag.
        If (WelbeRa.Calc_Flag(i, k) = 1) Then
            If (WelbeRa.Num_glass(i, k) = 0) Then
                g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row61 + col01W + pos_row81) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row81 + pos_row91) / 2, stringFormat1)
            End If
            If (WelbeRa.Num_glass(i, k) = 1) Then
                ' For build-up 2, gap A or L puts the gap code at (260, 390) and pane 1 at (320,
                ' 390). The value, when shown, goes to (260, 430), on the thickness row.
                If (WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L") Then     '空気層の場合、ガラス-ガラスの中間欄を中央に
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row61 + col01W + pos_row81) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row81 + pos_row91) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                    If (WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                        If (WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2) Then
                            g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row81 + pos_row91) / 2, stringFormat1)
                        End If
                    End If
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row61 + col01W + pos_row81) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row81 + pos_row91) / 2, stringFormat1)
                Else                                              '空気層以外の場合、ガラス-ガラスの中間欄は左詰め
                    ' Any other gap code puts gap 0 at (140, 390) and its value at (140, 430)
                    ' whatever Siji_No is, with pane 1 at (200, 390).
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row61 + col01W + pos_row81) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row81 + pos_row91) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col11 + pos_col12) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col11 + pos_col12) / 2, (pos_row81 + pos_row91) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row61 + col01W + pos_row81) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row81 + pos_row91) / 2, stringFormat1)
                End If
            End If
            If (WelbeRa.Num_glass(i, k) = 2) Then
                ' With three panes in build-up 2, gap 0 = "A" puts gap 0 in the middle column at
                ' (260, 390). Otherwise gap 1 takes that spot, and gap 0 moves to (140, 390).
                If (WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row61 + col01W + pos_row81) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row81 + pos_row91) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                    If (WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2) Then
                        g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row81 + pos_row91) / 2, stringFormat1)
                    End If
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row61 + col01W + pos_row81) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row81 + pos_row91) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col15 + pos_col16) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row61 + col01W + pos_row81) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row81 + pos_row91) / 2, stringFormat1)
                Else                                              '空気層以外の場合、ガラス-ガラスの中間欄は左詰め
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row61 + col01W + pos_row81) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row81 + pos_row91) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col11 + pos_col12) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row61 + col01W + pos_row81) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row81 + pos_row91) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                    If (WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2) Then
                        g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row81 + pos_row91) / 2, stringFormat1)
                    End If
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row61 + col01W + pos_row81) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row81 + pos_row91) / 2, stringFormat1)
                End If
            End If
            ' Four panes fill all seven columns in the band from 380 to 440, in the same order as
            ' for build-up 1.
            If (WelbeRa.Num_glass(i, k) = 3) Then
                g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row61 + col01W + pos_row81) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row81 + pos_row91) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col11 + pos_col12) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row61 + col01W + pos_row81) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row81 + pos_row91) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                If (WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2) Then
                    g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row81 + pos_row91) / 2, stringFormat1)
                End If
                g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row61 + col01W + pos_row81) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row81 + pos_row91) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(font_name_all, Size_List), Brushes.Black, (pos_col15 + pos_col16) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row61 + pos_row81 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row61 + col01W + pos_row81) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row81 + pos_row91) / 2, stringFormat1)
            End If
        End If

        ' Build-up 3 uses the block from 440 to 500, with text lines at 450, 470 and 490.
        i = 0
        j = 0
        ' k = 2 is the third build-up. Its block lies between pos_row91 (440) and pos_row111
        ' (500), and pos_row101 (480) is the top of its thickness row.
        k = 2
        ' The load table further down guards each build-up's values with the same Calc_Flag(0, k)
        ' test. A build-up skipped here therefore also shows no loads or areas, only its number.
        If (WelbeRa.Calc_Flag(i, k) = 1) Then
            ' A single pane in build-up 3 is drawn at (80, 450), (80, 470) and (80, 490): the two
            ' name lines and then the thickness.
            If (WelbeRa.Num_glass(i, k) = 0) Then
                g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row91 + col01W + pos_row101) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row101 + pos_row111) / 2, stringFormat1)
            End If
            If (WelbeRa.Num_glass(i, k) = 1) Then
                ' The gap codes are compared as whole strings. A value such as "A " with a
                ' trailing space does not equal "A" and falls through to the outdoor layout.
                If (WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L") Then     '空気層の場合、ガラス-ガラスの中間欄を中央に
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row91 + col01W + pos_row101) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row101 + pos_row111) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                    If (WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                        If (WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2) Then
                            g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row101 + pos_row111) / 2, stringFormat1)
                        End If
                    End If
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row91 + col01W + pos_row101) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row101 + pos_row111) / 2, stringFormat1)
                Else                                              '空気層以外の場合、ガラス-ガラスの中間欄は左詰め
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row91 + col01W + pos_row101) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row101 + pos_row111) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col11 + pos_col12) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                    ' In this outdoor layout the value under gap 0 is drawn at (140, 490) with no
                    ' Siji_No test, unlike the middle-column layout just above it.
                    g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col11 + pos_col12) / 2, (pos_row101 + pos_row111) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row91 + col01W + pos_row101) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row101 + pos_row111) / 2, stringFormat1)
                End If
            End If
            If (WelbeRa.Num_glass(i, k) = 2) Then
                ' With gap 0 = "A", build-up 3 shows gap 0 at (260, 450) and gap 1 at (380, 450).
                ' The other layout shows them at (140, 450) and (260, 450).
                If (WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row91 + col01W + pos_row101) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row101 + pos_row111) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                    If (WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2) Then
                        g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row101 + pos_row111) / 2, stringFormat1)
                    End If
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row91 + col01W + pos_row101) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row101 + pos_row111) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col15 + pos_col16) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row91 + col01W + pos_row101) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row101 + pos_row111) / 2, stringFormat1)
                Else                                              '空気層以外の場合、ガラス-ガラスの中間欄は左詰め
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row91 + col01W + pos_row101) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row101 + pos_row111) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col11 + pos_col12) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row91 + col01W + pos_row101) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row101 + pos_row111) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                    If (WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2) Then
                        g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row101 + pos_row111) / 2, stringFormat1)
                    End If
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row91 + col01W + pos_row101) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row101 + pos_row111) / 2, stringFormat1)
                End If
            End If
            If (WelbeRa.Num_glass(i, k) = 3) Then
                g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row91 + col01W + pos_row101) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row101 + pos_row111) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col11 + pos_col12) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row91 + col01W + pos_row101) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row101 + pos_row111) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                If (WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2) Then
                    g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row101 + pos_row111) / 2, stringFormat1)
                End If
                g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row91 + col01W + pos_row101) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row101 + pos_row111) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(font_name_all, Size_List), Brushes.Black, (pos_col15 + pos_col16) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row91 + pos_row101 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row91 + col01W + pos_row101) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row101 + pos_row111) / 2, stringFormat1)
            End If
        End If

        ' Build-up 4 uses the block from 500 to 560, with text lines at 510, 530 and 550.
        i = 0
        j = 0
        ' k = 3 places the fourth build-up between pos_row111 (500) and pos_row151 (560).
        ' pos_row141 (540) is the top of its thickness row.
        k = 3
        ' The four Num_glass tests are separate If blocks, not one Select Case. Each compares
        ' against a different value, so for a given Num_glass at most one of them draws.
        If (WelbeRa.Calc_Flag(i, k) = 1) Then
            If (WelbeRa.Num_glass(i, k) = 0) Then
                ' A single pane in build-up 4 is drawn at (80, 510), (80, 530) and (80, 550).
                g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row111 + col01W + pos_row141) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row141 + pos_row151) / 2, stringFormat1)
            End If
            If (WelbeRa.Num_glass(i, k) = 1) Then
                ' Here gap A or L lands at (260, 510), and its value, when shown, at (260, 550).
                If (WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L") Then     '空気層の場合、ガラス-ガラスの中間欄を中央に
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row111 + col01W + pos_row141) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row141 + pos_row151) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                    If (WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                        If (WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2) Then
                            g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row141 + pos_row151) / 2, stringFormat1)
                        End If
                    End If
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row111 + col01W + pos_row141) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row141 + pos_row151) / 2, stringFormat1)
                Else                                              '空気層以外の場合、ガラス-ガラスの中間欄は左詰め
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row111 + col01W + pos_row141) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row141 + pos_row151) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col11 + pos_col12) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col11 + pos_col12) / 2, (pos_row141 + pos_row151) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row111 + col01W + pos_row141) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row141 + pos_row151) / 2, stringFormat1)
                End If
            End If
            If (WelbeRa.Num_glass(i, k) = 2) Then
                ' For three panes in build-up 4, the A layout puts gap 0 at (260, 510) and panes 1
                ' and 2 at 320 and 440. The other layout keeps panes 0 and 1 at 80 and 200 and
                ' puts gap 1 at (260, 510).
                If (WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row111 + col01W + pos_row141) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row141 + pos_row151) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                    If (WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2) Then
                        g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row141 + pos_row151) / 2, stringFormat1)
                    End If
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row111 + col01W + pos_row141) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row141 + pos_row151) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col15 + pos_col16) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row111 + col01W + pos_row141) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row141 + pos_row151) / 2, stringFormat1)
                Else                                              '空気層以外の場合、ガラス-ガラスの中間欄は左詰め
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row111 + col01W + pos_row141) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row141 + pos_row151) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col11 + pos_col12) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row111 + col01W + pos_row141) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row141 + pos_row151) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                    If (WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2) Then
                        g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row141 + pos_row151) / 2, stringFormat1)
                    End If
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row111 + col01W + pos_row141) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row141 + pos_row151) / 2, stringFormat1)
                End If
            End If
            If (WelbeRa.Num_glass(i, k) = 3) Then
                g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row111 + col01W + pos_row141) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row141 + pos_row151) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col11 + pos_col12) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row111 + col01W + pos_row141) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row141 + pos_row151) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                If (WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2) Then
                    g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row141 + pos_row151) / 2, stringFormat1)
                End If
                g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row111 + col01W + pos_row141) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row141 + pos_row151) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(font_name_all, Size_List), Brushes.Black, (pos_col15 + pos_col16) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row111 + pos_row141 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row111 + col01W + pos_row141) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row141 + pos_row151) / 2, stringFormat1)
            End If
        End If

        ' Build-up 5 uses the block from 560 to 620, with text lines at 570, 590 and 610.
        i = 0
        j = 0
        ' k = 4 is the last build-up. Its block runs from pos_row151 (560) to pos_row181 (620),
        ' and 620 is also the glass table's bottom rule.
        k = 4
        ' Every path through the rest of the method ends with a k = 4 block or sets nothing
        ' further. The shared k therefore holds 4 when the method returns, whichever
        ' OptSelected_No was shown.
        If (WelbeRa.Calc_Flag(i, k) = 1) Then
            If (WelbeRa.Num_glass(i, k) = 0) Then
                ' A single pane in build-up 5 is drawn at (80, 570), (80, 590) and (80, 610).
                g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row151 + col01W + pos_row171) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row171 + pos_row181) / 2, stringFormat1)
            End If
            If (WelbeRa.Num_glass(i, k) = 1) Then
                ' In build-up 5, gap A or L lands at (260, 570), with its value at (260, 610) when
                ' Siji_No is 1 or 2.
                If (WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L") Then     '空気層の場合、ガラス-ガラスの中間欄を中央に
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row151 + col01W + pos_row171) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row171 + pos_row181) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                    If (WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                        If (WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2) Then
                            g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row171 + pos_row181) / 2, stringFormat1)
                        End If
                    End If
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row151 + col01W + pos_row171) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row171 + pos_row181) / 2, stringFormat1)
                Else                                              '空気層以外の場合、ガラス-ガラスの中間欄は左詰め
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row151 + col01W + pos_row171) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row171 + pos_row181) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col11 + pos_col12) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                    ' In the outdoor layout of build-up 5, the value under gap 0 goes to (140,
                    ' 610) for every Siji_No.
                    g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col11 + pos_col12) / 2, (pos_row171 + pos_row181) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row151 + col01W + pos_row171) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row171 + pos_row181) / 2, stringFormat1)
                End If
            End If
            If (WelbeRa.Num_glass(i, k) = 2) Then
                ' Three panes in build-up 5 follow the same two layouts, on the rows 570, 590 and
                ' 610.
                If (WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row151 + col01W + pos_row171) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row171 + pos_row181) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                    If (WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2) Then
                        g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row171 + pos_row181) / 2, stringFormat1)
                    End If
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row151 + col01W + pos_row171) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row171 + pos_row181) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col15 + pos_col16) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row151 + col01W + pos_row171) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row171 + pos_row181) / 2, stringFormat1)
                Else                                              '空気層以外の場合、ガラス-ガラスの中間欄は左詰め
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row151 + col01W + pos_row171) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row171 + pos_row181) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col11 + pos_col12) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row151 + col01W + pos_row171) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row171 + pos_row181) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                    If (WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2) Then
                        g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row171 + pos_row181) / 2, stringFormat1)
                    End If
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row151 + col01W + pos_row171) / 2, stringFormat1)
                    g.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row171 + pos_row181) / 2, stringFormat1)
                End If
            End If
            ' Four panes in build-up 5 occupy x = 80 to 440 across the band from 560 to 620,
            ' ending on the table's bottom rule.
            If (WelbeRa.Num_glass(i, k) = 3) Then
                g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row151 + col01W + pos_row171) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col04 + pos_col11) / 2, (pos_row171 + pos_row181) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col11 + pos_col12) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row151 + col01W + pos_row171) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col12 + pos_col13) / 2, (pos_row171 + pos_row181) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                If (WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2) Then
                    g.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col13 + pos_col14) / 2, (pos_row171 + pos_row181) / 2, stringFormat1)
                End If
                g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row151 + col01W + pos_row171) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_name_all, Size_List), Brushes.Black, (pos_col14 + pos_col15) / 2, (pos_row171 + pos_row181) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(font_name_all, Size_List), Brushes.Black, (pos_col15 + pos_col16) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row151 + pos_row171 - col01W) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row151 + col01W + pos_row171) / 2, stringFormat1)
                g.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(font_name_all, Size_List), Brushes.Black, (pos_col16 + pos_col17) / 2, (pos_row171 + pos_row181) / 2, stringFormat1)
            End If
        End If

        '外枠
        g.DrawLine(New Pen(Color.Black), pos_col00, pos_row1, pos_col18, pos_row1)
        g.DrawLine(New Pen(Color.Black), pos_col01, pos_row11, pos_col04, pos_row11)
        ' The rule at 300 runs from 40 to 480. It separates the explanatory line from the 室外側/室内側
        ' row but leaves the "No." column open.
        g.DrawLine(New Pen(Color.Black), pos_col04, pos_row21, pos_col17, pos_row21)
        ' The rules are drawn after all the pane text, so they sit on top of any text that reaches
        ' a line. Full-width rules appear only at block edges (320, 380, 440, 500, 560 and 620);
        ' the rows inside a build-up block have none.
        g.DrawLine(New Pen(Color.Black), pos_col00, pos_row31, pos_col18, pos_row31)
        g.DrawLine(New Pen(Color.Black), pos_col00, pos_row61, pos_col18, pos_row61)
        g.DrawLine(New Pen(Color.Black), pos_col00, pos_row91, pos_col18, pos_row91)
        g.DrawLine(New Pen(Color.Black), pos_col00, pos_row111, pos_col18, pos_row111)
        g.DrawLine(New Pen(Color.Black), pos_col00, pos_row151, pos_col18, pos_row151)
        g.DrawLine(New Pen(Color.Black), pos_col00, pos_row181, pos_col18, pos_row181)

        '列グループの縦線
        g.DrawLine(New Pen(Color.Black), pos_col00, pos_row1, pos_col00, pos_row181)
        ' Vertical rules exist only at 10, 40, 240, 280 and 480. The pane and outer-gap boundaries
        ' at 120, 160, 360 and 400 get no line, so each side of the middle column reads as one
        ' open cell.
        g.DrawLine(New Pen(Color.Black), pos_col01, pos_row1, pos_col01, pos_row181)
        ' With zero column widths, these two lines fall at x = 40, on the line drawn at pos_col01.
        g.DrawLine(New Pen(Color.Black), pos_col02, pos_row11, pos_col02, pos_row181)
        g.DrawLine(New Pen(Color.Black), pos_col03, pos_row11, pos_col03, pos_row181)
        g.DrawLine(New Pen(Color.Black), pos_col04, pos_row1, pos_col04, pos_row181)
        ' The lines at pos_col13 and pos_col14 start at 300, so the header rows above them stay
        ' one merged cell.
        g.DrawLine(New Pen(Color.Black), pos_col13, pos_row21, pos_col13, pos_row181)
        g.DrawLine(New Pen(Color.Black), pos_col14, pos_row21, pos_col14, pos_row181)
        ' pos_col17 and pos_col18 are both 480, so these two lines coincide.
        g.DrawLine(New Pen(Color.Black), pos_col17, pos_row1, pos_col17, pos_row181)
        g.DrawLine(New Pen(Color.Black), pos_col18, pos_row1, pos_col18, pos_row181)

        ' The load table starts 20 below the glass table: 620 + 20 = 640. With rows 20 apart,
        ' pos_row240 = 920 and pos_row390 = 1220.
        Dim pos_row100 As Single = pos_row181 + h_ini2
        Dim pos_row110 As Single = pos_row100 + 1 * h_row2
        Dim pos_row120 As Single = pos_row100 + 2 * h_row2
        Dim pos_row130 As Single = pos_row100 + 3 * h_row2
        Dim pos_row140 As Single = pos_row100 + 4 * h_row2
        Dim pos_row150 As Single = pos_row100 + 5 * h_row2
        Dim pos_row160 As Single = pos_row100 + 6 * h_row2
        Dim pos_row170 As Single = pos_row100 + 7 * h_row2
        Dim pos_row180 As Single = pos_row100 + 8 * h_row2
        Dim pos_row190 As Single = pos_row100 + 9 * h_row2
        Dim pos_row200 As Single = pos_row100 + 10 * h_row2
        Dim pos_row210 As Single = pos_row100 + 11 * h_row2
        Dim pos_row220 As Single = pos_row100 + 12 * h_row2
        Dim pos_row230 As Single = pos_row100 + 13 * h_row2
        Dim pos_row240 As Single = pos_row100 + 14 * h_row2
        Dim pos_row250 As Single = pos_row100 + 15 * h_row2
        Dim pos_row260 As Single = pos_row100 + 16 * h_row2
        Dim pos_row270 As Single = pos_row100 + 17 * h_row2
        Dim pos_row280 As Single = pos_row100 + 18 * h_row2
        Dim pos_row290 As Single = pos_row100 + 19 * h_row2
        Dim pos_row300 As Single = pos_row100 + 20 * h_row2
        Dim pos_row310 As Single = pos_row100 + 21 * h_row2
        Dim pos_row320 As Single = pos_row100 + 22 * h_row2
        Dim pos_row330 As Single = pos_row100 + 23 * h_row2
        Dim pos_row340 As Single = pos_row100 + 24 * h_row2
        Dim pos_row350 As Single = pos_row100 + 25 * h_row2
        Dim pos_row360 As Single = pos_row100 + 26 * h_row2
        Dim pos_row370 As Single = pos_row100 + 27 * h_row2
        Dim pos_row380 As Single = pos_row100 + 28 * h_row2
        Dim pos_row390 As Single = pos_row100 + 29 * h_row2

        ' Columns are at 10, 40, 100, 160, 220, 280, 340 and 400. A wall uses them up to 280 and a
        ' balcony up to 400.
        Dim pos_col100 As Single = margin_x + w_margin2
        Dim pos_col110 As Single = pos_col100 + col20W
        Dim pos_col120 As Single = pos_col110 + col21W
        Dim pos_col130 As Single = pos_col120 + col22W
        Dim pos_col140 As Single = pos_col130 + col23W
        Dim pos_col150 As Single = pos_col140 + col24W
        Dim pos_col160 As Single = pos_col150 + col25W
        Dim pos_col170 As Single = pos_col160 + col26W

        ' Only OptSelected_No 1 (wall) and 2 (balcony) draw a load table. Any other value leaves
        ' the area below the glass table empty.
        Select Case WelbeRa.OptSelected_No
            Case 1 ' 壁
                '項目として表示(1列目)
                g.DrawString("No.", New Font(font_name_all, Size_List), Brushes.Black, (pos_col100 + pos_col110) / 2, (pos_row100 + pos_row140) / 2, stringFormat1)
                ' "No." is centred at (25, 680), across the four header rows from 640 to 720. The
                ' build-up numbers sit at 740, 780, 820, 860 and 900, each centred in a row two
                ' h_row2 steps tall.
                g.DrawString("1", New Font(font_name_all, Size_List), Brushes.Black, (pos_col100 + pos_col110) / 2, (pos_row140 + pos_row160) / 2, stringFormat1)
                g.DrawString("2", New Font(font_name_all, Size_List), Brushes.Black, (pos_col100 + pos_col110) / 2, (pos_row160 + pos_row180) / 2, stringFormat1)
                g.DrawString("3", New Font(font_name_all, Size_List), Brushes.Black, (pos_col100 + pos_col110) / 2, (pos_row180 + pos_row200) / 2, stringFormat1)
                g.DrawString("4", New Font(font_name_all, Size_List), Brushes.Black, (pos_col100 + pos_col110) / 2, (pos_row200 + pos_row220) / 2, stringFormat1)
                g.DrawString("5", New Font(font_name_all, Size_List), Brushes.Black, (pos_col100 + pos_col110) / 2, (pos_row220 + pos_row240) / 2, stringFormat1)

                ' Each pressure heading spans a load-and-area pair of columns. 正圧 is centred over
                ' 40 to 160 at x = 100, and 負圧 over 160 to 280 at x = 220, both at y = 650 in the
                ' first header row.
                g.DrawString("正圧", New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col130) / 2, (pos_row100 + pos_row110) / 2, stringFormat1)
                g.DrawString("負圧", New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col150) / 2, (pos_row100 + pos_row110) / 2, stringFormat1)
                ' The column labels sit at y = 670 and the units at y = 710. The band from 680 to
                ' 700 has neither text nor a rule, so each label and its unit read as one cell
                ' from 660 to 720.
                g.DrawString("設計荷重", New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col120) / 2, (pos_row110 + pos_row120) / 2, stringFormat1)
                g.DrawString("面積", New Font(font_name_all, Size_List), Brushes.Black, (pos_col120 + pos_col130) / 2, (pos_row110 + pos_row120) / 2, stringFormat1)
                g.DrawString("設計荷重", New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col140) / 2, (pos_row110 + pos_row120) / 2, stringFormat1)
                g.DrawString("面積", New Font(font_name_all, Size_List), Brushes.Black, (pos_col140 + pos_col150) / 2, (pos_row110 + pos_row120) / 2, stringFormat1)

                g.DrawString("[N/m  ]", New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col120) / 2, (pos_row130 + pos_row140) / 2, stringFormat1)
                ' The small "2" is placed by an offset from the centre of the unit text, into the
                ' two spaces left in "[N/m  ]": 3 * Dif_x = 12 pixels right and Dif_y = 3 pixels
                ' up. For "[m  ]" the offset is 4 pixels. Changing the unit string, Size_List or
                ' font_size_all moves it off those spaces.
                g.DrawString("2", New Font(font_name_all, font_size_all), Brushes.Black, (pos_col110 + pos_col120) / 2 + 3 * Dif_x, (pos_row130 + pos_row140) / 2 + Dif_y, stringFormat1)
                g.DrawString("[m  ]", New Font(font_name_all, Size_List), Brushes.Black, (pos_col120 + pos_col130) / 2, (pos_row130 + pos_row140) / 2, stringFormat1)
                g.DrawString("2", New Font(font_name_all, font_size_all), Brushes.Black, (pos_col120 + pos_col130) / 2 + 1 * Dif_x, (pos_row130 + pos_row140) / 2 + Dif_y, stringFormat1)

                g.DrawString("[N/m  ]", New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col140) / 2, (pos_row130 + pos_row140) / 2, stringFormat1)
                g.DrawString("2", New Font(font_name_all, font_size_all), Brushes.Black, (pos_col130 + pos_col140) / 2 + 3 * Dif_x, (pos_row130 + pos_row140) / 2 + Dif_y, stringFormat1)
                g.DrawString("[m  ]", New Font(font_name_all, Size_List), Brushes.Black, (pos_col140 + pos_col150) / 2, (pos_row130 + pos_row140) / 2, stringFormat1)
                g.DrawString("2", New Font(font_name_all, font_size_all), Brushes.Black, (pos_col140 + pos_col150) / 2 + 1 * Dif_x, (pos_row130 + pos_row140) / 2 + Dif_y, stringFormat1)

                ' These assignments reset k to 0 after the glass table left it at 4. Without them,
                ' the first row here would read the fifth build-up's areas.
                i = 0
                j = 0
                k = 0
                ' The last index of ReqArea is the load case: 0 for positive and 1 for negative
                ' pressure on a wall. The second index is always 0 here, and k picks the build-up
                ' row, centred at 740 for k = 0 and 40 lower for each next one.
                If (WelbeRa.Calc_Flag(0, 0) = 1) Then
                    ' iin is not declared in this method either, so, like i, j and k, it is shared
                    ' with the rest of the class. Each calculated row leaves it at 1 for a wall.
                    iin = 0
                    ' S_P and H_P are the same on every calculated row; only the area changes with
                    ' the build-up.
                    g.DrawString(WelbeRa.S_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col120) / 2, (pos_row140 + pos_row160) / 2, stringFormat1)
                    ' The positive-pressure area goes to x = 130, centred in the 100–160 column,
                    ' beside its design load at x = 70. Both sit at y = 740, in the row for
                    ' build-up 1.
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col120 + pos_col130) / 2, (pos_row140 + pos_row160) / 2, stringFormat1)
                    iin = 1
                    ' The negative-pressure load and area for the same row go to x = 190 and 250,
                    ' in the pair under 負圧.
                    g.DrawString(WelbeRa.H_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col140) / 2, (pos_row140 + pos_row160) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col140 + pos_col150) / 2, (pos_row140 + pos_row160) / 2, stringFormat1)
                End If
                i = 0
                j = 0
                k = 1
                ' The second build-up's load row is centred at (760 + 800) / 2 = 780.
                If (WelbeRa.Calc_Flag(i, k) = 1) Then
                    iin = 0
                    g.DrawString(WelbeRa.S_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col120) / 2, (pos_row160 + pos_row180) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col120 + pos_col130) / 2, (pos_row160 + pos_row180) / 2, stringFormat1)
                    iin = 1
                    g.DrawString(WelbeRa.H_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col140) / 2, (pos_row160 + pos_row180) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col140 + pos_col150) / 2, (pos_row160 + pos_row180) / 2, stringFormat1)
                End If
                i = 0
                j = 0
                k = 2
                If (WelbeRa.Calc_Flag(i, k) = 1) Then
                    iin = 0
                    g.DrawString(WelbeRa.S_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col120) / 2, (pos_row180 + pos_row200) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col120 + pos_col130) / 2, (pos_row180 + pos_row200) / 2, stringFormat1)
                    iin = 1
                    g.DrawString(WelbeRa.H_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col140) / 2, (pos_row180 + pos_row200) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col140 + pos_col150) / 2, (pos_row180 + pos_row200) / 2, stringFormat1)
                End If
                i = 0
                j = 0
                k = 3
                If (WelbeRa.Calc_Flag(i, k) = 1) Then
                    iin = 0
                    g.DrawString(WelbeRa.S_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col120) / 2, (pos_row200 + pos_row220) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col120 + pos_col130) / 2, (pos_row200 + pos_row220) / 2, stringFormat1)
                    iin = 1
                    g.DrawString(WelbeRa.H_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col140) / 2, (pos_row200 + pos_row220) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col140 + pos_col150) / 2, (pos_row200 + pos_row220) / 2, stringFormat1)
                End If
                i = 0
                j = 0
                k = 4
                ' The fifth row is centred at (880 + 920) / 2 = 900, just above the bottom rule at
                ' 920 that the wall's notes are measured from.
                If (WelbeRa.Calc_Flag(i, k) = 1) Then
                    iin = 0
                    g.DrawString(WelbeRa.S_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col120) / 2, (pos_row220 + pos_row240) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col120 + pos_col130) / 2, (pos_row220 + pos_row240) / 2, stringFormat1)
                    iin = 1
                    g.DrawString(WelbeRa.H_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col140) / 2, (pos_row220 + pos_row240) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col140 + pos_col150) / 2, (pos_row220 + pos_row240) / 2, stringFormat1)
                End If

                '外枠
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row100, pos_col150, pos_row100)
                ' The line at 660 starts at pos_col110, so the No. cell spans 640 to 720 as one
                ' cell.
                g.DrawLine(New Pen(Color.Black), pos_col110, pos_row110, pos_col150, pos_row110)
                ' From 720 down, a rule every 40 pixels closes one build-up row, and the last one
                ' is at 920. The header has rules only at 640 and 660, none at 680 or 700.
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row140, pos_col150, pos_row140)
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row160, pos_col150, pos_row160)
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row180, pos_col150, pos_row180)
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row200, pos_col150, pos_row200)
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row220, pos_col150, pos_row220)
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row240, pos_col150, pos_row240)

                '列グループの縦線
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row100, pos_col100, pos_row240)
                g.DrawLine(New Pen(Color.Black), pos_col110, pos_row100, pos_col110, pos_row240)
                ' The lines at pos_col120 and pos_col140 start at 660, so each pressure title
                ' spans both its load and area columns.
                g.DrawLine(New Pen(Color.Black), pos_col120, pos_row110, pos_col120, pos_row240)
                g.DrawLine(New Pen(Color.Black), pos_col130, pos_row100, pos_col130, pos_row240)
                g.DrawLine(New Pen(Color.Black), pos_col140, pos_row110, pos_col140, pos_row240)
                g.DrawLine(New Pen(Color.Black), pos_col150, pos_row100, pos_col150, pos_row240)

            ' A balcony gets two stacked tables of the same shape. Positive pressure runs from 640
            ' to 920 and negative pressure from 940 to 1220, each with three load-and-area pairs
            ' across 40 to 400.
            Case 2 ' 手すり、バルコニー
                '項目として表示(1列目)
                g.DrawString("No.", New Font(font_name_all, Size_List), Brushes.Black, (pos_col100 + pos_col110) / 2, (pos_row100 + pos_row140) / 2, stringFormat1)
                g.DrawString("1", New Font(font_name_all, Size_List), Brushes.Black, (pos_col100 + pos_col110) / 2, (pos_row140 + pos_row160) / 2, stringFormat1)
                g.DrawString("2", New Font(font_name_all, Size_List), Brushes.Black, (pos_col100 + pos_col110) / 2, (pos_row160 + pos_row180) / 2, stringFormat1)
                g.DrawString("3", New Font(font_name_all, Size_List), Brushes.Black, (pos_col100 + pos_col110) / 2, (pos_row180 + pos_row200) / 2, stringFormat1)
                g.DrawString("4", New Font(font_name_all, Size_List), Brushes.Black, (pos_col100 + pos_col110) / 2, (pos_row200 + pos_row220) / 2, stringFormat1)
                g.DrawString("5", New Font(font_name_all, Size_List), Brushes.Black, (pos_col100 + pos_col110) / 2, (pos_row220 + pos_row240) / 2, stringFormat1)

                ' The lower table repeats the No. column for the same five build-ups, from 1020 to
                ' 1220.
                g.DrawString("No.", New Font(font_name_all, Size_List), Brushes.Black, (pos_col100 + pos_col110) / 2, (pos_row250 + pos_row290) / 2, stringFormat1)
                g.DrawString("1", New Font(font_name_all, Size_List), Brushes.Black, (pos_col100 + pos_col110) / 2, (pos_row290 + pos_row310) / 2, stringFormat1)
                g.DrawString("2", New Font(font_name_all, Size_List), Brushes.Black, (pos_col100 + pos_col110) / 2, (pos_row310 + pos_row330) / 2, stringFormat1)
                g.DrawString("3", New Font(font_name_all, Size_List), Brushes.Black, (pos_col100 + pos_col110) / 2, (pos_row330 + pos_row350) / 2, stringFormat1)
                g.DrawString("4", New Font(font_name_all, Size_List), Brushes.Black, (pos_col100 + pos_col110) / 2, (pos_row350 + pos_row370) / 2, stringFormat1)
                g.DrawString("5", New Font(font_name_all, Size_List), Brushes.Black, (pos_col100 + pos_col110) / 2, (pos_row370 + pos_row390) / 2, stringFormat1)

                ' The three positive headings are centred at x = 100, 220 and 340, over the pairs
                ' 40–160, 160–280 and 280–400, all at y = 650.
                g.DrawString("正圧（中央部）", New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col130) / 2, (pos_row100 + pos_row110) / 2, stringFormat1)
                g.DrawString("正圧（部位I）", New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col150) / 2, (pos_row100 + pos_row110) / 2, stringFormat1)
                g.DrawString("正圧（部位II）", New Font(font_name_all, Size_List), Brushes.Black, (pos_col150 + pos_col170) / 2, (pos_row100 + pos_row110) / 2, stringFormat1)

                g.DrawString("設計荷重", New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col120) / 2, (pos_row110 + pos_row120) / 2, stringFormat1)
                g.DrawString("面積", New Font(font_name_all, Size_List), Brushes.Black, (pos_col120 + pos_col130) / 2, (pos_row110 + pos_row120) / 2, stringFormat1)
                g.DrawString("設計荷重", New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col140) / 2, (pos_row110 + pos_row120) / 2, stringFormat1)
                g.DrawString("面積", New Font(font_name_all, Size_List), Brushes.Black, (pos_col140 + pos_col150) / 2, (pos_row110 + pos_row120) / 2, stringFormat1)
                g.DrawString("設計荷重", New Font(font_name_all, Size_List), Brushes.Black, (pos_col150 + pos_col160) / 2, (pos_row110 + pos_row120) / 2, stringFormat1)
                g.DrawString("面積", New Font(font_name_all, Size_List), Brushes.Black, (pos_col160 + pos_col170) / 2, (pos_row110 + pos_row120) / 2, stringFormat1)

                ' The exponent offsets match the wall case. In the upper table the small "2" lands
                ' at x = 82, 134, 202, 254, 322 and 374, at y = 707, three pixels above the unit
                ' line at 710.
                g.DrawString("[N/m  ]", New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col120) / 2, (pos_row130 + pos_row140) / 2, stringFormat1)
                g.DrawString("2", New Font(font_name_all, font_size_all), Brushes.Black, (pos_col110 + pos_col120) / 2 + 3 * Dif_x, (pos_row130 + pos_row140) / 2 + Dif_y, stringFormat1)
                g.DrawString("[m  ]", New Font(font_name_all, Size_List), Brushes.Black, (pos_col120 + pos_col130) / 2, (pos_row130 + pos_row140) / 2, stringFormat1)
                g.DrawString("2", New Font(font_name_all, font_size_all), Brushes.Black, (pos_col120 + pos_col130) / 2 + 1 * Dif_x, (pos_row130 + pos_row140) / 2 + Dif_y, stringFormat1)

                g.DrawString("[N/m  ]", New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col140) / 2, (pos_row130 + pos_row140) / 2, stringFormat1)
                g.DrawString("2", New Font(font_name_all, font_size_all), Brushes.Black, (pos_col130 + pos_col140) / 2 + 3 * Dif_x, (pos_row130 + pos_row140) / 2 + Dif_y, stringFormat1)
                g.DrawString("[m  ]", New Font(font_name_all, Size_List), Brushes.Black, (pos_col140 + pos_col150) / 2, (pos_row130 + pos_row140) / 2, stringFormat1)
                g.DrawString("2", New Font(font_name_all, font_size_all), Brushes.Black, (pos_col140 + pos_col150) / 2 + 1 * Dif_x, (pos_row130 + pos_row140) / 2 + Dif_y, stringFormat1)

                g.DrawString("[N/m  ]", New Font(font_name_all, Size_List), Brushes.Black, (pos_col150 + pos_col160) / 2, (pos_row130 + pos_row140) / 2, stringFormat1)
                g.DrawString("2", New Font(font_name_all, font_size_all), Brushes.Black, (pos_col150 + pos_col160) / 2 + 3 * Dif_x, (pos_row130 + pos_row140) / 2 + Dif_y, stringFormat1)
                g.DrawString("[m  ]", New Font(font_name_all, Size_List), Brushes.Black, (pos_col160 + pos_col170) / 2, (pos_row130 + pos_row140) / 2, stringFormat1)
                g.DrawString("2", New Font(font_name_all, font_size_all), Brushes.Black, (pos_col160 + pos_col170) / 2 + 1 * Dif_x, (pos_row130 + pos_row140) / 2 + Dif_y, stringFormat1)

                '-------------------------------------2段目-------------------------------------

                g.DrawString("負圧（中央部）", New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col130) / 2, (pos_row250 + pos_row260) / 2, stringFormat1)
                ' The lower table repeats the upper header 300 pixels lower. The negative headings
                ' are at y = 950, the column labels at 970, the units at 1010, and the exponents
                ' at 1007.
                g.DrawString("負圧（部位I）", New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col150) / 2, (pos_row250 + pos_row260) / 2, stringFormat1)
                g.DrawString("負圧（部位II）", New Font(font_name_all, Size_List), Brushes.Black, (pos_col150 + pos_col170) / 2, (pos_row250 + pos_row260) / 2, stringFormat1)

                g.DrawString("設計荷重", New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col120) / 2, (pos_row260 + pos_row270) / 2, stringFormat1)
                g.DrawString("面積", New Font(font_name_all, Size_List), Brushes.Black, (pos_col120 + pos_col130) / 2, (pos_row260 + pos_row270) / 2, stringFormat1)
                g.DrawString("設計荷重", New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col140) / 2, (pos_row260 + pos_row270) / 2, stringFormat1)
                g.DrawString("面積", New Font(font_name_all, Size_List), Brushes.Black, (pos_col140 + pos_col150) / 2, (pos_row260 + pos_row270) / 2, stringFormat1)
                g.DrawString("設計荷重", New Font(font_name_all, Size_List), Brushes.Black, (pos_col150 + pos_col160) / 2, (pos_row260 + pos_row270) / 2, stringFormat1)
                g.DrawString("面積", New Font(font_name_all, Size_List), Brushes.Black, (pos_col160 + pos_col170) / 2, (pos_row260 + pos_row270) / 2, stringFormat1)

                g.DrawString("[N/m  ]", New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col120) / 2, (pos_row280 + pos_row290) / 2, stringFormat1)
                g.DrawString("2", New Font(font_name_all, font_size_all), Brushes.Black, (pos_col110 + pos_col120) / 2 + 3 * Dif_x, (pos_row280 + pos_row290) / 2 + Dif_y, stringFormat1)
                g.DrawString("[m  ]", New Font(font_name_all, Size_List), Brushes.Black, (pos_col120 + pos_col130) / 2, (pos_row280 + pos_row290) / 2, stringFormat1)
                g.DrawString("2", New Font(font_name_all, font_size_all), Brushes.Black, (pos_col120 + pos_col130) / 2 + 1 * Dif_x, (pos_row280 + pos_row290) / 2 + Dif_y, stringFormat1)

                g.DrawString("[N/m  ]", New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col140) / 2, (pos_row280 + pos_row290) / 2, stringFormat1)
                g.DrawString("2", New Font(font_name_all, font_size_all), Brushes.Black, (pos_col130 + pos_col140) / 2 + 3 * Dif_x, (pos_row280 + pos_row290) / 2 + Dif_y, stringFormat1)
                g.DrawString("[m  ]", New Font(font_name_all, Size_List), Brushes.Black, (pos_col140 + pos_col150) / 2, (pos_row280 + pos_row290) / 2, stringFormat1)
                g.DrawString("2", New Font(font_name_all, font_size_all), Brushes.Black, (pos_col140 + pos_col150) / 2 + 1 * Dif_x, (pos_row280 + pos_row290) / 2 + Dif_y, stringFormat1)

                g.DrawString("[N/m  ]", New Font(font_name_all, Size_List), Brushes.Black, (pos_col150 + pos_col160) / 2, (pos_row280 + pos_row290) / 2, stringFormat1)
                g.DrawString("2", New Font(font_name_all, font_size_all), Brushes.Black, (pos_col150 + pos_col160) / 2 + 3 * Dif_x, (pos_row280 + pos_row290) / 2 + Dif_y, stringFormat1)
                g.DrawString("[m  ]", New Font(font_name_all, Size_List), Brushes.Black, (pos_col160 + pos_col170) / 2, (pos_row280 + pos_row290) / 2, stringFormat1)
                g.DrawString("2", New Font(font_name_all, font_size_all), Brushes.Black, (pos_col160 + pos_col170) / 2 + 1 * Dif_x, (pos_row280 + pos_row290) / 2 + Dif_y, stringFormat1)

                i = 0
                j = 0
                k = 0
                ' For a balcony, iin 0 to 2 are the positive cases (centre, part I, part II) in
                ' the upper table. iin 3 to 5 are the negative cases in the lower table, whose
                ' data rows start at 1020.
                If (WelbeRa.Calc_Flag(0, 0) = 1) Then
                    iin = 0
                    ' Build-up 1's positive values sit at y = 740 in the upper table: SC_P at 70,
                    ' S1_P at 190 and S2_P at 310, with their areas at 130, 250 and 370.
                    g.DrawString(WelbeRa.SC_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col120) / 2, (pos_row140 + pos_row160) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col120 + pos_col130) / 2, (pos_row140 + pos_row160) / 2, stringFormat1)
                    iin = 1
                    g.DrawString(WelbeRa.S1_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col140) / 2, (pos_row140 + pos_row160) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col140 + pos_col150) / 2, (pos_row140 + pos_row160) / 2, stringFormat1)
                    iin = 2
                    g.DrawString(WelbeRa.S2_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col150 + pos_col160) / 2, (pos_row140 + pos_row160) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col160 + pos_col170) / 2, (pos_row140 + pos_row160) / 2, stringFormat1)
                    iin = 3
                    ' The negative values for the same build-up go to y = (1020 + 1060) / 2 = 1040
                    ' in the lower table, at the same x positions as the positive ones above.
                    g.DrawString(WelbeRa.HC_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col120) / 2, (pos_row290 + pos_row310) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col120 + pos_col130) / 2, (pos_row290 + pos_row310) / 2, stringFormat1)
                    iin = 4
                    g.DrawString(WelbeRa.H1_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col140) / 2, (pos_row290 + pos_row310) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col140 + pos_col150) / 2, (pos_row290 + pos_row310) / 2, stringFormat1)
                    iin = 5
                    g.DrawString(WelbeRa.H2_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col150 + pos_col160) / 2, (pos_row290 + pos_row310) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col160 + pos_col170) / 2, (pos_row290 + pos_row310) / 2, stringFormat1)
                End If
                i = 0
                j = 0
                k = 1
                ' Unlike the wall case, these tests name Calc_Flag(0, 1) and so on directly
                ' instead of Calc_Flag(i, k). With i = 0 and k set just before, they read the same
                ' element.
                If (WelbeRa.Calc_Flag(0, 1) = 1) Then
                    iin = 0
                    g.DrawString(WelbeRa.SC_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col120) / 2, (pos_row160 + pos_row180) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col120 + pos_col130) / 2, (pos_row160 + pos_row180) / 2, stringFormat1)
                    iin = 1
                    g.DrawString(WelbeRa.S1_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col140) / 2, (pos_row160 + pos_row180) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col140 + pos_col150) / 2, (pos_row160 + pos_row180) / 2, stringFormat1)
                    iin = 2
                    g.DrawString(WelbeRa.S2_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col150 + pos_col160) / 2, (pos_row160 + pos_row180) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col160 + pos_col170) / 2, (pos_row160 + pos_row180) / 2, stringFormat1)
                    iin = 3
                    ' Build-up 2's negative row is centred at (1060 + 1100) / 2 = 1080.
                    g.DrawString(WelbeRa.HC_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col120) / 2, (pos_row310 + pos_row330) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col120 + pos_col130) / 2, (pos_row310 + pos_row330) / 2, stringFormat1)
                    iin = 4
                    g.DrawString(WelbeRa.H1_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col140) / 2, (pos_row310 + pos_row330) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col140 + pos_col150) / 2, (pos_row310 + pos_row330) / 2, stringFormat1)
                    iin = 5
                    g.DrawString(WelbeRa.H2_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col150 + pos_col160) / 2, (pos_row310 + pos_row330) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col160 + pos_col170) / 2, (pos_row310 + pos_row330) / 2, stringFormat1)
                End If
                i = 0
                j = 0
                k = 2
                If (WelbeRa.Calc_Flag(0, 2) = 1) Then
                    iin = 0
                    g.DrawString(WelbeRa.SC_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col120) / 2, (pos_row180 + pos_row200) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col120 + pos_col130) / 2, (pos_row180 + pos_row200) / 2, stringFormat1)
                    iin = 1
                    g.DrawString(WelbeRa.S1_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col140) / 2, (pos_row180 + pos_row200) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col140 + pos_col150) / 2, (pos_row180 + pos_row200) / 2, stringFormat1)
                    iin = 2
                    g.DrawString(WelbeRa.S2_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col150 + pos_col160) / 2, (pos_row180 + pos_row200) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col160 + pos_col170) / 2, (pos_row180 + pos_row200) / 2, stringFormat1)
                    iin = 3
                    ' Build-up 3 uses y = 820 in the upper table and (1100 + 1140) / 2 = 1120 in
                    ' the lower.
                    g.DrawString(WelbeRa.HC_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col120) / 2, (pos_row330 + pos_row350) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col120 + pos_col130) / 2, (pos_row330 + pos_row350) / 2, stringFormat1)
                    iin = 4
                    g.DrawString(WelbeRa.H1_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col140) / 2, (pos_row330 + pos_row350) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col140 + pos_col150) / 2, (pos_row330 + pos_row350) / 2, stringFormat1)
                    iin = 5
                    g.DrawString(WelbeRa.H2_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col150 + pos_col160) / 2, (pos_row330 + pos_row350) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col160 + pos_col170) / 2, (pos_row330 + pos_row350) / 2, stringFormat1)
                End If
                i = 0
                j = 0
                k = 3
                If (WelbeRa.Calc_Flag(0, 3) = 1) Then
                    iin = 0
                    g.DrawString(WelbeRa.SC_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col120) / 2, (pos_row200 + pos_row220) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col120 + pos_col130) / 2, (pos_row200 + pos_row220) / 2, stringFormat1)
                    iin = 1
                    g.DrawString(WelbeRa.S1_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col140) / 2, (pos_row200 + pos_row220) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col140 + pos_col150) / 2, (pos_row200 + pos_row220) / 2, stringFormat1)
                    iin = 2
                    g.DrawString(WelbeRa.S2_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col150 + pos_col160) / 2, (pos_row200 + pos_row220) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col160 + pos_col170) / 2, (pos_row200 + pos_row220) / 2, stringFormat1)
                    iin = 3
                    ' Build-up 4 uses y = 860 above and 1160 below.
                    g.DrawString(WelbeRa.HC_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col120) / 2, (pos_row350 + pos_row370) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col120 + pos_col130) / 2, (pos_row350 + pos_row370) / 2, stringFormat1)
                    iin = 4
                    g.DrawString(WelbeRa.H1_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col140) / 2, (pos_row350 + pos_row370) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col140 + pos_col150) / 2, (pos_row350 + pos_row370) / 2, stringFormat1)
                    iin = 5
                    g.DrawString(WelbeRa.H2_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col150 + pos_col160) / 2, (pos_row350 + pos_row370) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col160 + pos_col170) / 2, (pos_row350 + pos_row370) / 2, stringFormat1)
                End If
                i = 0
                j = 0
                k = 4
                If (WelbeRa.Calc_Flag(0, 4) = 1) Then
                    iin = 0
                    g.DrawString(WelbeRa.SC_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col120) / 2, (pos_row220 + pos_row240) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col120 + pos_col130) / 2, (pos_row220 + pos_row240) / 2, stringFormat1)
                    iin = 1
                    g.DrawString(WelbeRa.S1_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col140) / 2, (pos_row220 + pos_row240) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col140 + pos_col150) / 2, (pos_row220 + pos_row240) / 2, stringFormat1)
                    iin = 2
                    g.DrawString(WelbeRa.S2_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col150 + pos_col160) / 2, (pos_row220 + pos_row240) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col160 + pos_col170) / 2, (pos_row220 + pos_row240) / 2, stringFormat1)
                    iin = 3
                    ' Build-up 5 uses y = 900 above and 1200 below. The lower table's bottom rule
                    ' at 1220 is the line the balcony's notes are measured from.
                    g.DrawString(WelbeRa.HC_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col110 + pos_col120) / 2, (pos_row370 + pos_row390) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col120 + pos_col130) / 2, (pos_row370 + pos_row390) / 2, stringFormat1)
                    iin = 4
                    g.DrawString(WelbeRa.H1_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col130 + pos_col140) / 2, (pos_row370 + pos_row390) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col140 + pos_col150) / 2, (pos_row370 + pos_row390) / 2, stringFormat1)
                    iin = 5
                    g.DrawString(WelbeRa.H2_P, New Font(font_name_all, Size_List), Brushes.Black, (pos_col150 + pos_col160) / 2, (pos_row370 + pos_row390) / 2, stringFormat1)
                    g.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(font_name_all, Size_List), Brushes.Black, (pos_col160 + pos_col170) / 2, (pos_row370 + pos_row390) / 2, stringFormat1)
                End If

                '外枠
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row100, pos_col170, pos_row100)
                g.DrawLine(New Pen(Color.Black), pos_col110, pos_row110, pos_col170, pos_row110)
                ' The rules of the balcony tables reach pos_col170 (400) instead of the wall's
                ' 280, to cover the third load-and-area pair.
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row140, pos_col170, pos_row140)
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row160, pos_col170, pos_row160)
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row180, pos_col170, pos_row180)
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row200, pos_col170, pos_row200)
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row220, pos_col170, pos_row220)
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row240, pos_col170, pos_row240)

                '-----------------------2段目-----------------------
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row250, pos_col170, pos_row250)
                ' As in the upper table, the line at 960 starts at pos_col110, so the lower No.
                ' cell spans 940 to 1020.
                g.DrawLine(New Pen(Color.Black), pos_col110, pos_row260, pos_col170, pos_row260)
                ' The lower table's rules mirror the upper table's, shifted down by 300 pixels:
                ' 940 for 640, 1020 for 720, and 1060 to 1220 for the build-up rows.
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row290, pos_col170, pos_row290)
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row310, pos_col170, pos_row310)
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row330, pos_col170, pos_row330)
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row350, pos_col170, pos_row350)
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row370, pos_col170, pos_row370)
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row390, pos_col170, pos_row390)

                '列グループの縦線
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row100, pos_col100, pos_row240)
                g.DrawLine(New Pen(Color.Black), pos_col110, pos_row100, pos_col110, pos_row240)
                g.DrawLine(New Pen(Color.Black), pos_col120, pos_row110, pos_col120, pos_row240)
                g.DrawLine(New Pen(Color.Black), pos_col130, pos_row100, pos_col130, pos_row240)
                g.DrawLine(New Pen(Color.Black), pos_col140, pos_row110, pos_col140, pos_row240)
                g.DrawLine(New Pen(Color.Black), pos_col150, pos_row100, pos_col150, pos_row240)
                ' pos_col160 (340) also starts one row down, at 660, so 部位II spans both of its
                ' columns from 280 to 400.
                g.DrawLine(New Pen(Color.Black), pos_col160, pos_row110, pos_col160, pos_row240)
                g.DrawLine(New Pen(Color.Black), pos_col170, pos_row100, pos_col170, pos_row240)

                '-----------------------2段目-----------------------
                g.DrawLine(New Pen(Color.Black), pos_col100, pos_row250, pos_col100, pos_row390)
                ' The lower vertical rules run from 940, or from 960 for the splits inside each
                ' pair, down to 1220. The 20-pixel strip from 920 to 940 between the two tables
                ' has no lines.
                g.DrawLine(New Pen(Color.Black), pos_col110, pos_row250, pos_col110, pos_row390)
                g.DrawLine(New Pen(Color.Black), pos_col120, pos_row260, pos_col120, pos_row390)
                g.DrawLine(New Pen(Color.Black), pos_col130, pos_row250, pos_col130, pos_row390)
                g.DrawLine(New Pen(Color.Black), pos_col140, pos_row260, pos_col140, pos_row390)
                g.DrawLine(New Pen(Color.Black), pos_col150, pos_row250, pos_col150, pos_row390)
                g.DrawLine(New Pen(Color.Black), pos_col160, pos_row260, pos_col160, pos_row390)
                g.DrawLine(New Pen(Color.Black), pos_col170, pos_row250, pos_col170, pos_row390)

        End Select

        ' The coefficient block sits right of the site table, which ends at 630: pos_colP0 = 10 +
        ' 635 = 645. Its rows are at 180, 200, 220 and 240, and its columns at 745, 805, 865 and
        ' 925.
        Dim pos_row10 As Single = Start_y + h_title
        ' pos_row20 to pos_row40 are chained from pos_row10 by h_col0. Changing h_title therefore
        ' moves the whole coefficient block and, through pos_row10 and pos_row20, every image
        ' position as well.
        Dim pos_row20 As Single = pos_row10 + 1 * h_col0
        Dim pos_row30 As Single = pos_row10 + 2 * h_col0
        Dim pos_row40 As Single = pos_row10 + 3 * h_col0
        Dim pos_colP0 As Single = margin_x + w_title2
        Dim pos_colP1 As Single = pos_colP0 + W_NoCol00
        Dim pos_colP2 As Single = pos_colP1 + h_col1
        Dim pos_colP3 As Single = pos_colP2 + h_col2
        ' pos_colP4 (925) is used only by the balcony table. The wall's table ends at pos_colP3
        ' (865).
        Dim pos_colP4 As Single = pos_colP3 + h_col3
        ' h_ini_note is set only for OptSelected_No 1 and 2. For any other value it stays 0, and
        ' the notes are drawn from the top of the sheet, over the site table.
        Dim h_ini_note As Single

        ' For values other than 1 or 2, nothing is drawn to the right of the site table: no
        ' coefficient block and no images.
        Select Case WelbeRa.OptSelected_No
            Case 1 '  壁
                '/------------ピーク風力係数----------------//
                g.DrawString("正圧時", New Font(font_name_all, Size_List), Brushes.Black, (pos_colP1 + pos_colP2) / 2, (pos_row20 + pos_row30) / 2, stringFormat1)
                ' A wall's table has two rows. 正圧時 and 負圧時 are column headings at y = 210, centred
                ' at x = 775 and 835, and the two peak values sit beneath them at y = 230.
                g.DrawString("負圧時", New Font(font_name_all, Size_List), Brushes.Black, (pos_colP2 + pos_colP3) / 2, (pos_row20 + pos_row30) / 2, stringFormat1)

                ' The row label sits in the first column at (695, 230), on the value row only. The
                ' heading row has nothing in the label column.
                g.DrawString("ピーク風力係数", New Font(font_name_all, Size_List), Brushes.Black, (pos_colP0 + pos_colP1) / 2, (pos_row30 + pos_row40) / 2, stringFormat1)

                g.DrawString(WelbeRa.S_CGpeak, New Font(font_name_all, Size_List), Brushes.Black, (pos_colP1 + pos_colP2) / 2, (pos_row30 + pos_row40) / 2, stringFormat1)
                g.DrawString(WelbeRa.H_CGpeak, New Font(font_name_all, Size_List), Brushes.Black, (pos_colP2 + pos_colP3) / 2, (pos_row30 + pos_row40) / 2, stringFormat1)

                ' Thick rules at 200 and 240 frame the table from 645 to 865. No rule closes its
                ' left or right edge; the only verticals are the splits at 745 and 805.
                g.DrawLine(New Pen(Color.Black, 2), pos_colP0, pos_row20, pos_colP3, pos_row20)
                g.DrawLine(New Pen(Color.Black), pos_colP0, pos_row30, pos_colP3, pos_row30)
                g.DrawLine(New Pen(Color.Black, 2), pos_colP0, pos_row40, pos_colP3, pos_row40)

                g.DrawLine(New Pen(Color.Black), pos_colP1, pos_row20, pos_colP1, pos_row40)
                g.DrawLine(New Pen(Color.Black), pos_colP2, pos_row20, pos_colP2, pos_row40)

                '画像BlindPictureBoxの表示
                Dim img1 As System.Drawing.Image
                ' The image is read from Result_image.BlindPictureBox at the moment of drawing, so
                ' whatever that box holds then is what appears on the sheet.
                img1 = Result_image.BlindPictureBox.Image
                ' XP_offset and YP_offset serve as this image's width and height. It is drawn at
                ' (685, 20) at 96 by 160, ending at y = 180, above the coefficient table.
                ' Result_image's picture boxes must hold an image, because DrawImage throws on
                ' Nothing.
                g.DrawImage(img1, pos_colP0 + 2 * h_col0, pos_row20 - 9 * h_col0, XP_offset, YP_offset)

                '画像GlassAbbrWPictureBoxの表示
                Dim img2 As System.Drawing.Image
                img2 = Result_image.GlassAbbrWPictureBox.Image
                ' Drawn at (665, 260) at 240 by 360, so its bottom at 620 lines up with the bottom
                ' of the glass table.
                g.DrawImage(img2, pos_colP0 + h_col0, pos_row20 + 3 * h_col0, XP_size2, YP_size2)

            ' A balcony's table turns the layout around. The part names become column headings in
            ' the row from 180 to 200, and 正圧時 and 負圧時 become row labels in the first column.
            Case 2 '  手すり、バルコニー
                '/------------ピーク風力係数----------------//
                g.DrawString("ピーク風力係数", New Font(font_name_all, Size_List), Brushes.Black, (pos_colP0 + pos_colP1) / 2, (pos_row10 + pos_row20) / 2, stringFormat1)

                g.DrawString("中央部", New Font(font_name_all, Size_List), Brushes.Black, (pos_colP1 + pos_colP2) / 2, (pos_row10 + pos_row20) / 2, stringFormat1)
                g.DrawString("部位 I", New Font(font_name_all, Size_List), Brushes.Black, (pos_colP2 + pos_colP3) / 2, (pos_row10 + pos_row20) / 2, stringFormat1)
                g.DrawString("部位 II", New Font(font_name_all, Size_List), Brushes.Black, (pos_colP3 + pos_colP4) / 2, (pos_row10 + pos_row20) / 2, stringFormat1)

                g.DrawString("正圧時", New Font(font_name_all, Size_List), Brushes.Black, (pos_colP0 + pos_colP1) / 2, (pos_row20 + pos_row30) / 2, stringFormat1)
                g.DrawString("負圧時", New Font(font_name_all, Size_List), Brushes.Black, (pos_colP0 + pos_colP1) / 2, (pos_row30 + pos_row40) / 2, stringFormat1)

                g.DrawString(WelbeRa.SC_CGpeak_txt, New Font(font_name_all, Size_List), Brushes.Black, (pos_colP1 + pos_colP2) / 2, (pos_row20 + pos_row30) / 2, stringFormat1)
                g.DrawString(WelbeRa.S1_CGpeak_txt, New Font(font_name_all, Size_List), Brushes.Black, (pos_colP2 + pos_colP3) / 2, (pos_row20 + pos_row30) / 2, stringFormat1)
                g.DrawString(WelbeRa.S2_CGpeak_txt, New Font(font_name_all, Size_List), Brushes.Black, (pos_colP3 + pos_colP4) / 2, (pos_row20 + pos_row30) / 2, stringFormat1)
                g.DrawString(WelbeRa.HC_CGpeak_txt, New Font(font_name_all, Size_List), Brushes.Black, (pos_colP1 + pos_colP2) / 2, (pos_row30 + pos_row40) / 2, stringFormat1)
                g.DrawString(WelbeRa.H1_CGpeak_txt, New Font(font_name_all, Size_List), Brushes.Black, (pos_colP2 + pos_colP3) / 2, (pos_row30 + pos_row40) / 2, stringFormat1)
                g.DrawString(WelbeRa.H2_CGpeak_txt, New Font(font_name_all, Size_List), Brushes.Black, (pos_colP3 + pos_colP4) / 2, (pos_row30 + pos_row40) / 2, stringFormat1)

                ' Here the thick rules are at 180 and 240 and reach pos_colP4 (925), one column
                ' wider than the wall table.
                g.DrawLine(New Pen(Color.Black, 2), pos_colP0, pos_row10, pos_colP4, pos_row10)
                g.DrawLine(New Pen(Color.Black), pos_colP0, pos_row20, pos_colP4, pos_row20)
                g.DrawLine(New Pen(Color.Black), pos_colP0, pos_row30, pos_colP4, pos_row30)
                g.DrawLine(New Pen(Color.Black, 2), pos_colP0, pos_row40, pos_colP4, pos_row40)

                ' The vertical splits at 745, 805 and 865 run the full table height from 180 to
                ' 240. As for a wall, no rule closes the left or right edge.
                g.DrawLine(New Pen(Color.Black), pos_colP1, pos_row10, pos_colP1, pos_row40)
                g.DrawLine(New Pen(Color.Black), pos_colP2, pos_row10, pos_colP2, pos_row40)
                g.DrawLine(New Pen(Color.Black), pos_colP3, pos_row10, pos_colP3, pos_row40)

                Dim img1 As System.Drawing.Image
                img1 = Result_image.BalconyPictureBox.Image
                ' Drawn at (645, 0) at 292 by 132. Its right edge at 937 is the widest content on
                ' the sheet and lies inside the 1030 width.
                g.DrawImage(img1, pos_colP0, pos_row10 - 9 * h_col0, XP_size, YP_size)

                '画像GlassAbbrWPictureBoxの表示
                Dim img2 As System.Drawing.Image
                img2 = Result_image.GlassAbbrWPictureBox.Image
                ' 180 + 4 * 20 = 260, the same position as for a wall.
                g.DrawImage(img2, pos_colP0 + h_col0, pos_row10 + 4 * h_col0, XP_size2, YP_size2)
        End Select

        ' This choice has to match the load table drawn above, since the notes start just below
        ' its last line.
        Select Case WelbeRa.OptSelected_No
            Case 1 '  壁
                ' Notes begin 20 below the last load-table line: 920 + 20 = 940.
                h_ini_note = pos_row240 + h_dif_note
            Case 2 '  手すり、バルコニー
                ' 1220 + 20 = 1240.
                h_ini_note = pos_row390 + h_dif_note
        End Select

        ' pos_col_note is margin_x plus w_note_Margin (0), so the headings start at x = 10 and the
        ' note text at 10 + 70 = 80. Both are anchored at their top-left corner because no
        ' StringFormat is passed.
        Dim pos_col_note As Single = margin_x + w_note_Margin
        ' i_note counts the note lines used so far. A heading reuses the current line and each
        ' note advances it by one, so the final count equals the number of notes drawn: 8 for a
        ' wall and 10 for a balcony.
        Dim i_note As Integer = 0

        '計算方法
        g.DrawString("計算方法", New Font(font_name_all, Size_Note), Brushes.Black, pos_col_note, h_ini_note + i_note * h_note)
        ' A heading and its first note share a line because i_note advances only after each note.
        ' The heading column is w_note_indent (70 pixels) wide.
        g.DrawString(WelbeRa.Notes(1), New Font(font_name_all, Size_Note), Brushes.Black, pos_col_note + w_note_indent, h_ini_note + i_note * h_note)
        i_note += 1
        ' Under 計算方法 the notes are printed in the order 1, 0, 4, 9 and 10, so the index in
        ' WelbeRa.Notes does not follow the printed order. For a wall they land at y = 940, 960,
        ' 980, 1000 and 1020.
        g.DrawString(WelbeRa.Notes(0), New Font(font_name_all, Size_Note), Brushes.Black, pos_col_note + w_note_indent, h_ini_note + i_note * h_note)
        i_note += 1
        g.DrawString(WelbeRa.Notes(4), New Font(font_name_all, Size_Note), Brushes.Black, pos_col_note + w_note_indent, h_ini_note + i_note * h_note)
        i_note += 1
        g.DrawString(WelbeRa.Notes(9), New Font(font_name_all, Size_Note), Brushes.Black, pos_col_note + w_note_indent, h_ini_note + i_note * h_note)
        i_note += 1
        g.DrawString(WelbeRa.Notes(10), New Font(font_name_all, Size_Note), Brushes.Black, pos_col_note + w_note_indent, h_ini_note + i_note * h_note)
        i_note += 1

        'ご注意
        g.DrawString("ご注意", New Font(font_name_all, Size_Note), Brushes.Black, pos_col_note, h_ini_note + i_note * h_note)
        ' A balcony inserts Notes 20 and 21 ahead of 17 to 19 under the same heading, adding two
        ' lines to h_total.
        If (WelbeRa.OptSelected_No = 2) Then
            ' The ご注意 heading shares its line with the first note under it. For a balcony that is
            ' Notes(20), at y = 1240 + 5 * 20 = 1340; for a wall it is Notes(17), at 940 + 100 =
            ' 1040.
            g.DrawString(WelbeRa.Notes(20), New Font(font_name_all, Size_Note), Brushes.Black, pos_col_note + w_note_indent, h_ini_note + i_note * h_note)
            i_note += 1
            g.DrawString(WelbeRa.Notes(21), New Font(font_name_all, Size_Note), Brushes.Black, pos_col_note + w_note_indent, h_ini_note + i_note * h_note)
            i_note += 1
        End If
        ' For a wall, Notes 17, 18 and 19 land at 1040, 1060 and 1080. For a balcony they follow
        ' the two extra notes, at 1380, 1400 and 1420.
        g.DrawString(WelbeRa.Notes(17), New Font(font_name_all, Size_Note), Brushes.Black, pos_col_note + w_note_indent, h_ini_note + i_note * h_note)
        i_note += 1
        g.DrawString(WelbeRa.Notes(18), New Font(font_name_all, Size_Note), Brushes.Black, pos_col_note + w_note_indent, h_ini_note + i_note * h_note)
        i_note += 1
        g.DrawString(WelbeRa.Notes(19), New Font(font_name_all, Size_Note), Brushes.Black, pos_col_note + w_note_indent, h_ini_note + i_note * h_note)
        i_note += 1

        ' For a wall the notes start at 940 and take 8 lines, so h_total = 940 + 8 * 20 = 1100.
        ' For a balcony they start at 1240 and take 10 lines, giving 1440. ClipPictureBox gets
        ' this height and a width of 1030, but bmp keeps the size of ReqAreaPictureBox, so
        ' anything drawn outside that size is not in the image.
        Dim h_total As Single = h_ini_note + i_note * h_note

        'クリップ時のサイズを設定する
        ClipPictureBox.Size = New Size(w_title, h_total)

        ' g is disposed before bmp is assigned, so all drawing on the bitmap is finished by the
        ' time ClipPictureBox receives it. Any further drawing on this image would need a new
        ' Graphics object.
        g.Dispose()
        ' bmp is handed to ClipPictureBox and stays in use there, so only the Graphics that drew
        ' on it is disposed, not the bitmap itself.
        ClipPictureBox.Image = bmp

    End Sub
#End Region

End Class
