Partial Public Class Result_ReqThick_wall
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This draws the whole results sheet into a new bitmap. It contains a title and site block, a
    ''' configuration table with one row per storey, a results table with up to three pressure cases
    ''' per storey, two pictures from Result_image, and fixed note lines. It then shows the bitmap
    ''' in ReqThickPictureBox and sizes the box to it. ct, dispThickFlag, dispCalThickFlag,
    ''' stringFormat1 and the PicBox fields belong to the form.
    ''' </summary>
    Private Sub Result_display()
        ' The bitmap takes the size ReqThickPictureBox has on entry. The box is resized to the
        ' drawn height only at the end of this method, after all drawing into this bitmap is done.
        ' Anything drawn beyond the bitmap's width or height does not appear in it.
        Dim bmp As New Bitmap(ReqThickPictureBox.Width, ReqThickPictureBox.Height)
        ' Everything below draws into bmp through g: DrawString, DrawLine, FillRegion and
        ' DrawImage. Nothing reaches the screen until bmp becomes ReqThickPictureBox.Image at the
        ' end. Later drawing covers earlier drawing, so the background fill has to come before any
        ' text or rule.
        Dim g As Graphics = Graphics.FromImage(bmp)
        '背景に四角を描く
        Dim regions As Region
        ' The grey rectangle uses PicBox_W and PicBox_bottom as they stand on entry. PicBox_W is
        ' set to 1110 only a few steps later, and PicBox_bottom is computed near the end of this
        ' call. On the redraw that follows an undersized bitmap, both fields already hold the new
        ' sheet size, so the fill then covers the whole sheet. Any part of bmp outside the
        ' rectangle keeps the new bitmap's initial transparent pixels.
        regions = New Region(New Rectangle(0, 0, PicBox_W, PicBox_bottom))
        ' FromArgb(255, 242, 242, 242) is a fully opaque light grey with equal red, green and
        ' blue. All table text, rules and marks are drawn in black on top of it.
        Dim backgroundBrush As New SolidBrush(Color.FromArgb(255, 242, 242, 242))
        g.FillRegion(backgroundBrush, regions)

        ' With centred alignment on both axes, every DrawString that passes stringFormat1 treats
        ' its x and y as the centre of the text. That is why the table cells are placed at the
        ' midpoint of two column edges, such as (Glass_w3 + Glass_w4) / 2. Calls without
        ' stringFormat1 place the top-left corner of the text instead.
        stringFormat1.Alignment = StringAlignment.Center
        ' stringFormat1 is a form field, not a local. These two settings stay on that object after
        ' this method returns, and every centred cell below depends on them being set before the
        ' first centred DrawString.
        stringFormat1.LineAlignment = StringAlignment.Center

        ' Three text sizes are used. 10 pt is for headings and table values. 8.5 pt is only for
        ' the roughness name when Sodo_No is 1. 8 pt is for every ×× mark and every note line.
        Dim FontSize10 As Single = 10
        Dim FontSize8_5 As Single = 8.5
        Dim FontSize8 As Single = 8

        ' Every string on the sheet uses this one family. Each DrawString call builds its own Font
        ' object from it and one of the sizes above, so changing the family here changes the whole
        ' sheet.
        Dim StrFont As String = "MS UI Gothic"
        ' This 7 pt size is read only by the superscript "2" drawn after the area unit and after
        ' each N/m unit label.
        Dim KarawFontSize As Single = 7

        ' S_R_S_L moves a superscript right of its label's centre: 4 px after "[m  ]" and 3 × 4 =
        ' 12 px after the longer "[N/m  ]". S_R_S_L_5 lifts it 3 px in both cases. Because
        ' stringFormat1 centres the "2" as well, both offsets are centre-to-centre distances. For
        ' example, a label centred at (240, 590) gets its "2" at (252, 587).
        Dim S_R_S_L As Single = 4
        Dim S_R_S_L_5 As Single = -3

        Dim KJ_step2 As Single = 20

        ' This is a fixed sheet width. Everything drawn stays inside it: the widest results table
        ' ends at x = 1020, and the farthest picture edge at 1040.
        PicBox_W = 1110

        ' S_L is the 10 px left margin. The title, the site block, the # column of both tables and
        ' the note headings all start from it. Row1_y = 0 puts the title's top-left corner 5 px
        ' below the top edge of the bitmap.
        Dim S_L As Single = 10
        Dim Row1_y As Single = 0

        ' KotoTitle1_w, KotoTitle2_w and KotoTitle3_w are the widths of the three site-block
        ' columns: 80, 200 and 340 px. Summed from S_L they give the edges Row1_Glass_w0 to
        ' Row1_Glass_w2. KotoTitle_h is the 20 px pitch shared by all twelve horizontal edges of
        ' the block.
        Dim KotoTitle1_w As Single = 80
        Dim KotoTitle2_w As Single = 200
        Dim KotoTitle3_w As Single = 340
        Dim KotoTitle_h As Single = 20
        ' KotoTitle_ysen is the drop from a row's rule to the top-left corner of its text. In a 20
        ' px row, a 5 px drop leaves 15 px below the text's top edge before the next rule.
        Dim KotoTitle_ysen As Single = 5

        ' Glass_head_w is added to S_L to give Glass_w0, the left edge of the configuration
        ' table's # column. At 0 that column starts right at the margin, x = 10.
        Dim Glass_head_w As Single = 0

        ' Glass_head_h1 is the 20 px gap between the site block's bottom rule and the
        ' configuration table. Glass_head_h2 is the height of each of its three header rows.
        ' Glass_head_h3 is the 50 px height of each storey row, which leaves room for the two text
        ' lines of a composition cell plus a gap length under the middle.
        Dim Glass_head_h1 As Single = 20
        Dim Glass_head_h2 As Single = 20
        Dim Glass_head_h3 As Single = 50
        Dim Glass_head_h4 As Single = 5
        Dim Glass_head_h5 As Single = 5
        ' Glass_head_h6 to Glass_head_h11 are the widths of the six columns left of the
        ' composition: # 50, storey 50, ground height 60, then the two glass sizes and the area at
        ' 50 px each.
        Dim Glass_head_h6 As Single = 50
        Dim Glass_head_h7 As Single = 50
        Dim Glass_head_h8 As Single = 60
        Dim Glass_head_h9 As Single = 50
        Dim Glass_head_h10 As Single = 50
        Dim Glass_head_h11 As Single = 50
        ' Glass_head_h12 to Glass_head_h22 alternate ply and gap slots across the composition
        ' area. Their declared 70 and 30 px values never reach an edge, because each one is
        ' reassigned below before Glass_w7 to Glass_w17 are computed.
        Dim Glass_head_h12 As Single = 70
        Dim Glass_head_h13 As Single = 30
        Dim Glass_head_h14 As Single = 70
        Dim Glass_head_h15 As Single = 30
        Dim Glass_head_h16 As Single = 70
        Dim Glass_head_h17 As Single = 30
        Dim Glass_head_h18 As Single = 70
        Dim Glass_head_h19 As Single = 30
        Dim Glass_head_h20 As Single = 70
        Dim Glass_head_h21 As Single = 30
        Dim Glass_head_h22 As Single = 70

        ' Glass_head_h23 is an extra strip right of Glass_w17. It stays 0 unless Siji_No is 3 to
        ' 6, as set just below.
        Dim Glass_head_h23 As Single = 0

        ' These assignments replace the values declared above. The composition slots become 80 px
        ' for a ply and 40 px for a gap. Columns Glass_head_h19 to Glass_head_h22 are set to 0, so
        ' Glass_w14 to Glass_w17 all equal Glass_w13 and the table ends there.
        Glass_head_h12 = 80
        Glass_head_h13 = 40
        Glass_head_h14 = 80
        Glass_head_h15 = 40
        Glass_head_h16 = 80
        Glass_head_h17 = 40
        Glass_head_h18 = 80
        ' The four ply slots and three gap slots left active total 4 × 80 + 3 × 40 = 440 px. That
        ' fits four plies, the most that the composition loop lays out in one row.
        Glass_head_h19 = 0
        Glass_head_h20 = 0
        Glass_head_h21 = 0
        Glass_head_h22 = 0

        ' For Siji_No 3 to 6 only, Glass_w18 lies 50 px right of Glass_w13. The header rules reach
        ' Glass_w18 while the row rules stop at Glass_w13. NextIn_x is Glass_w18, so both pictures
        ' move 50 px further right for these values.
        If WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Or WelbeRa.Siji_No = 6 Then
            ' Example: Siji_No = 4 with Wind_load_set_Flag clear gives Glass_w18 = 760 + 50 = 810.
            ' The header rules then reach 810, and both pictures start at x = 830 instead of 780.
            Glass_head_h23 = 50
        End If

        ' Glass_head2_h00 offsets the results table's # column from S_L. At 0, Glass_w20 equals
        ' S_L = 10, so both tables share the same left edge.
        Dim Glass_head2_h00 As Single = 0

        ' Glass_head2_h0 is the 20 px gap between the configuration area and the results header.
        ' Glass_head2_h1 is the height of each of the four header rows. Glass_head2_h2 is the 20
        ' px height of each storey row, which holds a single line of text, unlike the 50 px
        ' configuration rows.
        Dim Glass_head2_h0 As Single = 20
        Dim Glass_head2_h1 As Single = 20
        Dim Glass_head2_h2 As Single = 20
        Dim Glass_head2_h3 As Single = 5
        Dim Glass_head2_h4 As Single = 5

        ' These six widths build the left part of the results table. # and storey are 50 px each,
        ' and the two glass sizes are 50 px each. The positive-pressure design load and allowable
        ' load are 60 px each.
        Dim Glass_head2_h5 As Single = 50
        Dim Glass_head2_h6 As Single = 50
        Dim Glass_head2_h7 As Single = 50
        Dim Glass_head2_h8 As Single = 50
        Dim Glass_head2_h9 As Single = 60
        Dim Glass_head2_h10 As Single = 60

        ' The six thickness slots of the positive case are 20 + 10 + 20 px for the outdoor half
        ' and 20 + 10 + 20 px for the indoor half, 100 px in all. The 10 px slots hold the "-"
        ' between two plies on the same side.
        Dim Glass_head2_h11 As Single = 20
        Dim Glass_head2_h12 As Single = 10
        Dim Glass_head2_h13 As Single = 20
        Dim Glass_head2_h14 As Single = 20
        Dim Glass_head2_h15 As Single = 10
        Dim Glass_head2_h16 As Single = 20

        ' Glass_head2_h17 is the positive case's deflection column. Glass_head2_h18 and
        ' Glass_head2_h19 are the design and allowable loads of the negative general case, whose
        ' six thickness slots repeat the 20/10/20 pattern.
        Dim Glass_head2_h17 As Single = 50
        Dim Glass_head2_h18 As Single = 60
        Dim Glass_head2_h19 As Single = 60

        Dim Glass_head2_h20 As Single = 20
        Dim Glass_head2_h21 As Single = 10
        Dim Glass_head2_h22 As Single = 20
        Dim Glass_head2_h23 As Single = 20
        Dim Glass_head2_h24 As Single = 10
        Dim Glass_head2_h25 As Single = 20

        ' Glass_head2_h26 is the general case's deflection column, and Glass_head2_h27 and
        ' Glass_head2_h28 are the corner case's two load columns. The corner thickness slots
        ' follow, and Glass_head2_h35 is the corner deflection column.
        Dim Glass_head2_h26 As Single = 50
        Dim Glass_head2_h27 As Single = 60
        Dim Glass_head2_h28 As Single = 60

        Dim Glass_head2_h29 As Single = 20
        Dim Glass_head2_h30 As Single = 10
        Dim Glass_head2_h31 As Single = 20
        Dim Glass_head2_h32 As Single = 20
        Dim Glass_head2_h33 As Single = 10
        Dim Glass_head2_h34 As Single = 20

        Dim Glass_head2_h35 As Single = 50

        ' With Siji_No 0, the three deflection columns of the results table get zero width, so for
        ' example Glass_w33 becomes 430 instead of 480. For Siji_No 3 to 6 the columns keep their
        ' 50 px, but their headings and values are drawn only for Siji_No 1 and 2.
        If WelbeRa.Siji_No = 0 Then
            ' Example: with Siji_No 0, Glass_w32 and Glass_w33 both equal 430. The negative
            ' general group then starts right after the positive thickness cell, and the table's
            ' right edge Glass_w51 falls at 870 instead of 1020.
            Glass_head2_h17 = 0
            Glass_head2_h26 = 0
            Glass_head2_h35 = 0
        End If

        ' Glass_head2_h36 is the 20 px horizontal gap between Glass_w18, the right edge of the
        ' configuration table, and the left edge of both pictures.
        Dim Glass_head2_h36 As Single = 20
        Dim Img_ReqThickW1 As Integer = 149
        Dim Img_ReqThickW2 As Integer = 148
        ' The wall picture uses W3 × W4, and the glass picture uses W5 × W6.
        Dim Img_ReqThickW3 As Integer = 210
        Dim Img_ReqThickW4 As Integer = 148
        Dim Img_ReqThickW5 As Integer = 180
        Dim Img_ReqThickW6 As Integer = 240

        ' Note layout values: a 0 px left offset, a 20 px gap below the results table, 20 px per
        ' line, and a 70 px indent for note bodies.
        Dim Glass_head2_h00_ysen As Single = 0
        Dim Glass_head2_h0_ysen As Single = 20
        Dim Glass_head2_h1_ysen As Single = 20
        Dim Glass_head2_h2_ysen As Single = 70

        ' The site block uses 20 px rows: Row1_Glass_h00 = 20 and each following edge adds 20, up
        ' to Row1_Glass_h10 = 240. The title sits above the first rule.
        Dim Row1_Glass_h00 As Single = Row1_y + 1 * KotoTitle_h
        Dim Row1_Glass_h0 As Single = Row1_y + 2 * KotoTitle_h
        Dim Row1_Glass_h1 As Single = Row1_y + 3 * KotoTitle_h
        Dim Row1_Glass_h2 As Single = Row1_y + 4 * KotoTitle_h
        Dim Row1_Glass_h3 As Single = Row1_y + 5 * KotoTitle_h
        Dim Row1_Glass_h4 As Single = Row1_y + 6 * KotoTitle_h
        Dim Row1_Glass_h5 As Single = Row1_y + 7 * KotoTitle_h
        Dim Row1_Glass_h6 As Single = Row1_y + 8 * KotoTitle_h
        Dim Row1_Glass_h7 As Single = Row1_y + 9 * KotoTitle_h
        Dim Row1_Glass_h8 As Single = Row1_y + 10 * KotoTitle_h
        Dim Row1_Glass_h9 As Single = Row1_y + 11 * KotoTitle_h
        ' Row1_Glass_h10 = 240 is where the site block's 2 px bottom rule is drawn. The
        ' configuration table, and through it every later part of the sheet, is measured from this
        ' value.
        Dim Row1_Glass_h10 As Single = Row1_y + 12 * KotoTitle_h
        ' The site block has three columns: labels from x = 10, sub-labels from 90, values from
        ' 290, and the rules end at 630.
        Dim Row1_Glass_w0 As Single = S_L + KotoTitle1_w
        Dim Row1_Glass_w1 As Single = Row1_Glass_w0 + KotoTitle2_w
        Dim Row1_Glass_w2 As Single = Row1_Glass_w1 + KotoTitle3_w

        ' Text in the site block is placed by its top-left corner, 5 px (KotoTitle_ysen) below the
        ' rule of its row, not centred.
        g.DrawString("板ガラスの耐風圧検討" + WelbeRa.Bldg_name, New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, S_L, Row1_y + KotoTitle_ysen)

        ' The four row labels sit in the first column at x = 10, each 5 px under its own rule.
        ' 検討部位 has its top-left corner at (10, 25), 支持方法 at (10, 45), 計算内容 at (10, 65) and 設計荷重 at
        ' (10, 85).
        g.DrawString("検討部位", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, S_L, Row1_Glass_h00 + KotoTitle_ysen)
        g.DrawString("支持方法", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, S_L, Row1_Glass_h0 + KotoTitle_ysen)
        g.DrawString("計算内容", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, S_L, Row1_Glass_h1 + KotoTitle_ysen)

        ' 設計荷重 is drawn once, in the row that starts at Row1_Glass_h2 = 80. The rules under it
        ' begin at Row1_Glass_w0, so this label stands alone in a first-column cell that runs down
        ' to y = 240.
        g.DrawString("設計荷重", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, S_L, Row1_Glass_h2 + KotoTitle_ysen)

        ' The eight site sub-labels go in the second column at x = 90, one per 20 px row, with top
        ' edges from y = 85 down to y = 225.
        g.DrawString("建設予定地", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w0, Row1_Glass_h2 + KotoTitle_ysen)
        g.DrawString("基準風速", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w0, Row1_Glass_h3 + KotoTitle_ysen)
        g.DrawString("建物の型", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w0, Row1_Glass_h4 + KotoTitle_ysen)
        g.DrawString("建物の高さと軒の高さとの平均H", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w0, Row1_Glass_h5 + KotoTitle_ysen)
        g.DrawString("建物の短辺長さb", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w0, Row1_Glass_h6 + KotoTitle_ysen)

        g.DrawString("隅角部のコーナーからの幅a'", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w0, Row1_Glass_h7 + KotoTitle_ysen)
        g.DrawString("地表面粗度区分", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w0, Row1_Glass_h8 + KotoTitle_ysen)
        g.DrawString("再現期間", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w0, Row1_Glass_h9 + KotoTitle_ysen)

        ' The corner-zone width a' is 0.1 times the smaller of 2 * Hi and Haba. Example: Hi = 30
        ' and Haba = 20 give min(60, 20) * 0.1 = 2.0. Hi = 5 and Haba = 20 give min(10, 20) * 0.1
        ' = 1.0. The result is formatted with Format1, the other two with Format2.
        Dim H_min_HanaheiHaba As Single = 2 * WelbeRa.Hi
        ' If Haba equals 2 * Hi, no replacement is made, and the result is the same either way.
        ' Only the comparison picks the value, so zero or negative inputs pass straight into the
        ' minimum.
        If WelbeRa.Haba < H_min_HanaheiHaba Then H_min_HanaheiHaba = WelbeRa.Haba

        ' The 0.1 factor is applied after the minimum is taken. The only conversion to text is the
        ' one Format call with the pattern in WelbeRa.Format1. dispADash is built even when
        ' Wind_load_set_Flag is set and the value is never shown.
        Dim dispADash As String = Format(H_min_HanaheiHaba * 0.1, WelbeRa.Format1)
        ' Hi and Haba use WelbeRa.Format2, a separate pattern from a'. Changing one pattern leaves
        ' the other two values unchanged.
        Dim dispHi As String = Format(WelbeRa.Hi, WelbeRa.Format2)
        Dim dispHaba As String = Format(WelbeRa.Haba, WelbeRa.Format2)


        ' The first three rows have no sub-label, so their values start in the sub-label column at
        ' Row1_Glass_w0 rather than at Row1_Glass_w1.
        g.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w0, Row1_Glass_h00 + KotoTitle_ysen)
        ' These three rows are filled in every mode, and Wind_load_set_Flag does not affect them.
        ' The stored selection numbers OptSelected_No, Siji_No and Cal_No each pick the displayed
        ' text from the matching WelbeRa member.
        g.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w0, Row1_Glass_h0 + KotoTitle_ysen)
        g.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w0, Row1_Glass_h1 + KotoTitle_ysen)

        ' When Wind_load_set_Flag is set, every site row shows "-" and the stored site values are
        ' not read at all.
        If Not WelbeRa.Wind_load_set_Flag Then
            ' The prefecture and city are shown only when V0_set_Flag is set. Otherwise the
            ' location row shows "-", while the other site rows still show their values.
            If WelbeRa.V0_set_Flag Then
                ' The location shows the two WelbeRa texts joined by one space, starting at x =
                ' 290 in the row whose top is y = 85.
                g.DrawString(WelbeRa.disp_pref + " " + WelbeRa.disp_city, New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w1, Row1_Glass_h2 + KotoTitle_ysen)
            Else
                ' V0_set_Flag changes only this row. Wind speed, building type, heights, roughness
                ' and period are still printed from their stored values in this branch.
                g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w1, Row1_Glass_h2 + KotoTitle_ysen)
            End If
            ' The & operator converts V0 to text whatever its type, and two spaces and the unit
            ' follow. Unlike Hi and Haba, V0 is not passed through a format pattern, so its text
            ' is whatever that conversion produces.
            g.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w1, Row1_Glass_h3 + KotoTitle_ysen)
            ' Tmono_No picks the building-type text, drawn without a unit.
            g.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w1, Row1_Glass_h4 + KotoTitle_ysen)

            ' The three lengths use the strings prepared above, each followed by two spaces and
            ' [m]. Example: Hi = 30 and Haba = 20 print the Format2 texts of 30 and 20 in rows 140
            ' and 160, and a' prints the Format1 text of 2 in row 180.
            g.DrawString(dispHi + "  [m]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w1, Row1_Glass_h5 + KotoTitle_ysen)
            g.DrawString(dispHaba + "  [m]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w1, Row1_Glass_h6 + KotoTitle_ysen)
            g.DrawString(dispADash + "  [m]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w1, Row1_Glass_h7 + KotoTitle_ysen)

            ' Only Sodo_No 1 is drawn at 8.5 pt; every other value uses 10 pt in the same cell.
            If WelbeRa.Sodo_No = 1 Then
                ' The two branches differ only in font size. The cell position must be edited in
                ' both to stay consistent.
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(StrFont, FontSize8_5), System.Drawing.Brushes.Black, Row1_Glass_w1, Row1_Glass_h8 + KotoTitle_ysen)
            Else
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w1, Row1_Glass_h8 + KotoTitle_ysen)
            End If

            ' RepPer_Flag selects between a name looked up by Sai_No and the free text in sai_dir.
            If WelbeRa.RepPer_Flag Then
                ' With RepPer_Flag set, the period row shows the name that Sai_No selects.
                ' Otherwise it shows the text held in sai_dir as it stands.
                g.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w1, Row1_Glass_h9 + KotoTitle_ysen)
            Else
                g.DrawString(WelbeRa.sai_dir, New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w1, Row1_Glass_h9 + KotoTitle_ysen)
            End If
        ElseIf WelbeRa.Wind_load_set_Flag Then
            ' This branch is the exact complement of the one above, so each of the eight value
            ' rows receives exactly one string: either a value or "-".
            g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w1, Row1_Glass_h2 + KotoTitle_ysen)
            g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w1, Row1_Glass_h3 + KotoTitle_ysen)
            g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w1, Row1_Glass_h4 + KotoTitle_ysen)
            g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w1, Row1_Glass_h5 + KotoTitle_ysen)
            g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w1, Row1_Glass_h6 + KotoTitle_ysen)
            g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w1, Row1_Glass_h7 + KotoTitle_ysen)
            g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w1, Row1_Glass_h8 + KotoTitle_ysen)
            g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, Row1_Glass_w1, Row1_Glass_h9 + KotoTitle_ysen)
        End If

        ' The 2 px rules frame the top of the block, the start of the design-load group and the
        ' bottom of the block. The other rules are 1 px.
        g.DrawLine(New Pen(Color.Black, 2), S_L, Row1_Glass_h00, Row1_Glass_w2, Row1_Glass_h00)
        ' The rules are drawn after the text. Each lies on a row boundary 5 px above the text of
        ' the row below, so none crosses a label. A Pen built without a width draws a 1 px line.
        g.DrawLine(New Pen(Color.Black), S_L, Row1_Glass_h0, Row1_Glass_w2, Row1_Glass_h0)
        g.DrawLine(New Pen(Color.Black), S_L, Row1_Glass_h1, Row1_Glass_w2, Row1_Glass_h1)

        ' This 2 px rule at y = 80 separates the three selection rows above it from the eight
        ' design-load rows below it.
        g.DrawLine(New Pen(Color.Black, 2), S_L, Row1_Glass_h2, Row1_Glass_w2, Row1_Glass_h2)

        ' These rules start at Row1_Glass_w0, not at S_L. This leaves the design-load label cell
        ' open across all eight site rows, so the label reads as spanning them.
        g.DrawLine(New Pen(Color.Black), Row1_Glass_w0, Row1_Glass_h3, Row1_Glass_w2, Row1_Glass_h3)
        ' Like the rule above it, this rule and the five after it stop at Row1_Glass_w0 = 90 on
        ' the left, and every one runs to 630.
        g.DrawLine(New Pen(Color.Black), Row1_Glass_w0, Row1_Glass_h4, Row1_Glass_w2, Row1_Glass_h4)
        g.DrawLine(New Pen(Color.Black), Row1_Glass_w0, Row1_Glass_h5, Row1_Glass_w2, Row1_Glass_h5)
        g.DrawLine(New Pen(Color.Black), Row1_Glass_w0, Row1_Glass_h6, Row1_Glass_w2, Row1_Glass_h6)
        g.DrawLine(New Pen(Color.Black), Row1_Glass_w0, Row1_Glass_h7, Row1_Glass_w2, Row1_Glass_h7)
        g.DrawLine(New Pen(Color.Black), Row1_Glass_w0, Row1_Glass_h8, Row1_Glass_w2, Row1_Glass_h8)
        g.DrawLine(New Pen(Color.Black), Row1_Glass_w0, Row1_Glass_h9, Row1_Glass_w2, Row1_Glass_h9)

        ' The 2 px rule at y = 240 closes the block. No vertical rule is drawn anywhere in the
        ' site block, so the three columns are separated only by where their text starts.
        g.DrawLine(New Pen(Color.Black, 2), S_L, Row1_Glass_h10, Row1_Glass_w2, Row1_Glass_h10)

        ' The configuration table starts 20 px below the site block. It has three 20 px header
        ' rows, Glass_h0 = 260 to Glass_h3 = 320, and then 50 px storey rows.
        Dim Glass_h0 As Single = Row1_Glass_h10 + Glass_head_h1
        Dim Glass_h1 As Single = Glass_h0 + 1 * Glass_head_h2
        Dim Glass_h2 As Single = Glass_h0 + 2 * Glass_head_h2
        ' Glass_h3 = 320 is the top of the first storey row. Every y in the configuration loop is
        ' an offset from it in steps of Glass_head_h3.
        Dim Glass_h3 As Single = Glass_h0 + 3 * Glass_head_h2

        ' Column edges from the left: # at 10–60, storey at 60–110, height at 110–170, width
        ' 170–220, height 220–270, area 270–320, then composition from 320 to 760.
        Dim Glass_w0 As Single = S_L + Glass_head_w
        ' Example: Glass_w0 = 10 + 0 = 10, Glass_w1 = 10 + 50 = 60 and Glass_w2 = 60 + 50 = 110.
        Dim Glass_w1 As Single = Glass_w0 + Glass_head_h6
        Dim Glass_w2 As Single = Glass_w1 + Glass_head_h7
        Dim Glass_w3 As Single
        ' When Wind_load_set_Flag is set, the height-above-ground column gets zero width, and
        ' every later edge shifts 60 px left.
        If Not WelbeRa.Wind_load_set_Flag Then
            ' With Wind_load_set_Flag clear, Glass_w3 = 110 + 60 = 170.
            Glass_w3 = Glass_w2 + Glass_head_h8
        Else
            ' With Wind_load_set_Flag set, Glass_w3 = 110. The size columns then start at 110, the
            ' composition area spans 260 to 700, and Glass_w18 becomes 700, or 750 for Siji_No 3
            ' to 6.
            Glass_w3 = Glass_w2
        End If
        Dim Glass_w4 As Single = Glass_w3 + Glass_head_h9
        Dim Glass_w5 As Single = Glass_w4 + Glass_head_h10
        Dim Glass_w6 As Single = Glass_w5 + Glass_head_h11
        ' Example with Wind_load_set_Flag clear: Glass_w6 = 320. The ply and gap edges follow at
        ' 400, 440, 520, 560, 640 and 680, and Glass_w13 = 760. The middle "-" column is 520 to
        ' 560.
        Dim Glass_w7 As Single = Glass_w6 + Glass_head_h12
        Dim Glass_w8 As Single = Glass_w7 + Glass_head_h13
        Dim Glass_w9 As Single = Glass_w8 + Glass_head_h14
        Dim Glass_w10 As Single = Glass_w9 + Glass_head_h15
        Dim Glass_w11 As Single = Glass_w10 + Glass_head_h16
        Dim Glass_w12 As Single = Glass_w11 + Glass_head_h17
        Dim Glass_w13 As Single = Glass_w12 + Glass_head_h18
        Dim Glass_w14 As Single = Glass_w13 + Glass_head_h19
        Dim Glass_w15 As Single = Glass_w14 + Glass_head_h20
        Dim Glass_w16 As Single = Glass_w15 + Glass_head_h21
        Dim Glass_w17 As Single = Glass_w16 + Glass_head_h22
        ' Glass_w18 equals Glass_w13 unless the extra 50 px strip applies. It is read only by the
        ' header rules and as NextIn_x for placing the pictures.
        Dim Glass_w18 As Single = Glass_w17 + Glass_head_h23

        ' The # heading and the storey heading are centred across all three header rows.
        g.DrawString("＃", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w0 + Glass_w1) / 2, (Glass_h0 + Glass_h3) / 2, stringFormat1)

        ' Only this mode has a ground-height column. The other mode heads the storey column 層
        ' instead of 階数 and draws no height values.
        If Not WelbeRa.Wind_load_set_Flag Then
            ' The storey heading, like #, is centred across the three header rows, at y = (260 +
            ' 320) / 2 = 290.
            g.DrawString("階数", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w1 + Glass_w2) / 2, (Glass_h0 + Glass_h3) / 2, stringFormat1)
            ' The ground-height heading is split over three lines, one per 20 px header row. Each
            ' line is centred in its own row, at y = 270, 290 and 310.
            g.DrawString("地盤面か", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w2 + Glass_w3) / 2, (Glass_h0 + Glass_h1) / 2, stringFormat1)
            g.DrawString("らの高さ", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w2 + Glass_w3) / 2, (Glass_h1 + Glass_h2) / 2, stringFormat1)
            g.DrawString("[m]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w2 + Glass_w3) / 2, (Glass_h2 + Glass_h3) / 2, stringFormat1)
        Else
            g.DrawString("層", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w1 + Glass_w2) / 2, (Glass_h0 + Glass_h3) / 2, stringFormat1)
        End If

        ' The size heading is centred over the two size columns and the area column. With
        ' Wind_load_set_Flag clear that is x = (170 + 320) / 2 = 245, in the top header row at y =
        ' 270.
        g.DrawString("ガラス寸法", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w3 + Glass_w6) / 2, (Glass_h0 + Glass_h1) / 2, stringFormat1)
        ' For Siji_No 1 and 2 the two size columns are headed as supported edge and free edge.
        ' dispW_K_G_size(i, 1) is shown first and (i, 0) second. For every other Siji_No the order
        ' is (i, 0) then (i, 1), under width and height. (i, 2) is always the area. The results
        ' table repeats this swap.
        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
            ' These headings go in the second header row, at y = 290, each centred over its own 50
            ' px column: x = 195 and x = 245 with Wind_load_set_Flag clear.
            g.DrawString("支持辺", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w3 + Glass_w4) / 2, (Glass_h1 + Glass_h2) / 2, stringFormat1)
            g.DrawString("フリー辺", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w4 + Glass_w5) / 2, (Glass_h1 + Glass_h2) / 2, stringFormat1)
        Else
            g.DrawString("幅", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w3 + Glass_w4) / 2, (Glass_h1 + Glass_h2) / 2, stringFormat1)
            g.DrawString("高さ", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w4 + Glass_w5) / 2, (Glass_h1 + Glass_h2) / 2, stringFormat1)
        End If

        ' The area column keeps the same heading for every Siji_No.
        g.DrawString("面積", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w5 + Glass_w6) / 2, (Glass_h1 + Glass_h2) / 2, stringFormat1)

        ' Units sit in the third header row, at y = 310. No rule separates them from the headings
        ' above, as the rules below show.
        g.DrawString("[mm]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w3 + Glass_w4) / 2, (Glass_h2 + Glass_h3) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w4 + Glass_w5) / 2, (Glass_h2 + Glass_h3) / 2, stringFormat1)
        g.DrawString("[m  ]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w5 + Glass_w6) / 2, (Glass_h2 + Glass_h3) / 2, stringFormat1)

        ' The unit text "[m  ]" keeps two spaces where this 7 pt "2" is drawn as a superscript. It
        ' is shifted S_R_S_L = 4 px right and 3 px up from the label centre. Changing the label
        ' text, its font or its size moves the gap away from the "2". The N/m² labels below use
        ' the same trick with a 3 * S_R_S_L = 12 px shift.
        g.DrawString("2", New Font(StrFont, KarawFontSize), System.Drawing.Brushes.Black, (Glass_w5 + Glass_w6) / 2 + S_R_S_L, (Glass_h2 + Glass_h3) / 2 + S_R_S_L_5, stringFormat1)

        ' The composition heading spans Glass_w6 to Glass_w13. The outdoor side is
        ' Glass_w6–Glass_w9, the "-" middle column is Glass_w9–Glass_w10, and the indoor side is
        ' Glass_w10–Glass_w13.
        g.DrawString("ガラス構成", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w6 + Glass_w13) / 2, (Glass_h0 + Glass_h1) / 2, stringFormat1)
        ' This subtitle spans the whole composition width in the second header row. It says that
        ' the upper line of each cell is the glass type and the lower line its thickness, matching
        ' the two dispW_G_name2 lines drawn for each ply.
        g.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w6 + Glass_w13) / 2, (Glass_h1 + Glass_h2) / 2, stringFormat1)

        ' Outdoor and indoor headings are centred over their 200 px sides, at x = 420 and x = 660
        ' with Wind_load_set_Flag clear. The "-" heading sits over the 40 px middle column at x =
        ' 540.
        g.DrawString("室外側", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w6 + Glass_w9) / 2, (Glass_h2 + Glass_h3) / 2, stringFormat1)
        g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w9 + Glass_w10) / 2, (Glass_h2 + Glass_h3) / 2, stringFormat1)

        g.DrawString("室内側", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w10 + Glass_w13) / 2, (Glass_h2 + Glass_h3) / 2, stringFormat1)

        ' The header rules run to Glass_w18, but the row rules run only to Glass_w13. They differ
        ' only when Glass_head_h23 is non-zero.
        g.DrawLine(New Pen(Color.Black), Glass_w1, Glass_h0, Glass_w18, Glass_h0)
        ' This rule sits only under the size heading, which spans three columns. That is why the
        ' vertical rules at Glass_w4 and Glass_w5 start at Glass_h1.
        g.DrawLine(New Pen(Color.Black), Glass_w3, Glass_h1, Glass_w6, Glass_h1)
        ' No rule is drawn at Glass_h2 left of Glass_w6, so each size heading and its unit read as
        ' one cell. The rule at Glass_h3 closes the header for every column except #, which has no
        ' horizontal rule at all.
        g.DrawLine(New Pen(Color.Black), Glass_w6, Glass_h2, Glass_w18, Glass_h2)
        g.DrawLine(New Pen(Color.Black), Glass_w1, Glass_h3, Glass_w18, Glass_h3)

        ' Img_dispTaiTo is set only inside the results loop. If ct is below 1 it stays 0, so the
        ' results table's vertical rules end at y = 0 and the notes start at y = 20.
        Dim Img_dispTaiTo As Single
        Dim Disp_conf_Row_H1 As Single
        ' There is one 50 px row per storey, for i from 1 to ct. The WelbeRa display arrays are
        ' read from index 1. If ct is below 1, no row is drawn and Disp_conf_Row_H1 stays 0, so
        ' the vertical rules below end at y = 0.
        For i = 1 To ct

            ' i is an Integer passed as the text, so it relies on the implicit number-to-string
            ' conversion that VB allows with Option Strict Off.
            g.DrawString(i, New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w0 + Glass_w1) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3) / 2, stringFormat1)
            ' Every plain cell in a row shares one y, the row centre 320 + (i - 0.5) * 50. Row 1
            ' is centred at 345 and row 2 at 395. Only the composition lines move above or below
            ' it.
            g.DrawString(WelbeRa.dispW_kaisuu(i), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w1 + Glass_w2) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3) / 2, stringFormat1)

            ' In the other mode the value is skipped rather than replaced by "-". The zero-width
            ' column's centre falls on the shared rule at x = 110, where a string would overlap
            ' the neighbouring column.
            If Not WelbeRa.Wind_load_set_Flag Then g.DrawString(WelbeRa.dispW_Grnd_GlsTop_h(i), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w2 + Glass_w3) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3) / 2, stringFormat1)

            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                g.DrawString(WelbeRa.dispW_K_G_size(i, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w3 + Glass_w4) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_K_G_size(i, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w4 + Glass_w5) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3) / 2, stringFormat1)
            Else
                g.DrawString(WelbeRa.dispW_K_G_size(i, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w3 + Glass_w4) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_K_G_size(i, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w4 + Glass_w5) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3) / 2, stringFormat1)
            End If

            g.DrawString(WelbeRa.dispW_K_G_size(i, 2), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w5 + Glass_w6) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3) / 2, stringFormat1)

            ' disp_Num_glass counts the plies minus one: 0 draws ply 0 only, and 3 draws plies 0
            ' to 3. dispW_G_name2(i, ply, 0) is the upper text line of a ply and (i, ply, 1) the
            ' lower.
            If WelbeRa.disp_Num_glass(i) = 0 Then
                ' Each composition cell holds two lines within a 50 px row. The row centre is
                ' Glass_h3 + (i - 0.5) * 50. Subtracting 0.666… * Glass_head_h3 inside the halved
                ' sum moves the first line up by a third of the row, 16.7 px. The "- 0.0" line
                ' sits on the centre, and gap lengths use "+ 0.666…" to sit 16.7 px below it.
                ' Example: row 1 has its centre at 345, first line at 328.3 and gap length at
                ' 361.7.
                g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w6 + Glass_w7) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                ' With a single ply, only the first outdoor slot is used, at x = 360 with
                ' Wind_load_set_Flag clear. The other six slots of the row stay empty, and no gap
                ' code or length is drawn.
                g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w6 + Glass_w7) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.0 * Glass_head_h3) / 2, stringFormat1)
            End If

            ' With two plies, only dispW_G_G_gap(i, 0) decides the layout. dispW_G_G_gap(i, 1) is
            ' not read in this branch.
            If WelbeRa.disp_Num_glass(i) = 1 Then
                ' The gap codes "A" and "L" put gap 0 in the 40 px middle column between Glass_w9
                ' and Glass_w10, under the "-" heading, and the second ply on the indoor side. Any
                ' other code keeps the gap and second ply on the outdoor side, in the 40 px slot
                ' Glass_w7–Glass_w8 and the 80 px slot Glass_w8–Glass_w9. The results table
                ' applies the same code test, so a change here needs the matching change there.
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Or WelbeRa.dispW_G_G_gap(i, 0) = "L" Then
                    ' Example for "A" or "L" with Wind_load_set_Flag clear: ply 0 at x = 360, the
                    ' gap code and any length at 540, and ply 1 at 600, the first indoor slot. The
                    ' slots at 420, 480, 660 and 720 stay empty.
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w6 + Glass_w7) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w6 + Glass_w7) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.0 * Glass_head_h3) / 2, stringFormat1)
                    ' The gap code is drawn on the upper text line, level with the ply names. Only
                    ' its length, when drawn, sits on the lower third of the row.
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w9 + Glass_w10) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    ' Throughout this loop, a gap length placed in the middle column is drawn only
                    ' when Siji_No is not 0. A gap length placed inside the outdoor or indoor side
                    ' is always drawn. The one exception is the "L"/"V" case, which never draws
                    ' the length of gap 0.
                    If WelbeRa.Siji_No <> 0 Then
                        g.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w9 + Glass_w10) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 + 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    End If
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w10 + Glass_w11) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w10 + Glass_w11) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.0 * Glass_head_h3) / 2, stringFormat1)
                Else
                    ' With any other code, everything stays on the outdoor side. Ply 0 is at x =
                    ' 360, the gap 0 code and length at 420, and ply 1 at 480. The middle column
                    ' and the indoor side stay empty.
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w6 + Glass_w7) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w6 + Glass_w7) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.0 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w7 + Glass_w8) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w7 + Glass_w8) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 + 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w8 + Glass_w9) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w8 + Glass_w9) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.0 * Glass_head_h3) / 2, stringFormat1)
                End If
            End If

            If WelbeRa.disp_Num_glass(i) = 2 Then
                ' With disp_Num_glass = 2 there are three plies, indexed 0 to 2. Under "A", ply 0
                ' is outdoor, the middle column holds gap 0, and plies 1 and 2 are indoor at
                ' Glass_w10–Glass_w11 and Glass_w12–Glass_w13, with gap 1 between them.
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                    ' Example with Wind_load_set_Flag clear: ply 0 at 360, gap 0 at 540, ply 1 at
                    ' 600, gap 1 at 660 and ply 2 at 720.
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w6 + Glass_w7) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w6 + Glass_w7) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.0 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w9 + Glass_w10) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    If WelbeRa.Siji_No <> 0 Then
                        g.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w9 + Glass_w10) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 + 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    End If
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w10 + Glass_w11) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w10 + Glass_w11) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.0 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w11 + Glass_w12) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w11 + Glass_w12) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 + 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w12 + Glass_w13) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w12 + Glass_w13) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.0 * Glass_head_h3) / 2, stringFormat1)
                ElseIf WelbeRa.dispW_G_G_gap(i, 0) = "L" And WelbeRa.dispW_G_G_gap(i, 1) = "V" Then
                    ' This branch requires gap 0 to be "L" and gap 1 to be "V". "L" followed by
                    ' any other gap 1 code falls to the outdoor layout below. Placement matches
                    ' the "A" branch, except that gap 0 shows only its code.
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w6 + Glass_w7) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w6 + Glass_w7) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.0 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w9 + Glass_w10) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w10 + Glass_w11) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w10 + Glass_w11) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.0 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w11 + Glass_w12) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w11 + Glass_w12) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 + 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w12 + Glass_w13) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w12 + Glass_w13) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.0 * Glass_head_h3) / 2, stringFormat1)
                Else
                    ' Fallback layout: ply 0 at 360, gap 0 at 420 and ply 1 at 480 on the outdoor
                    ' side, gap 1 in the middle column at 540, and ply 2 at 600 as the first
                    ' indoor slot. Both gap lengths use the same Siji_No rule as other gaps in
                    ' their columns.
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w6 + Glass_w7) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w6 + Glass_w7) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.0 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w7 + Glass_w8) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w7 + Glass_w8) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 + 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w8 + Glass_w9) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w8 + Glass_w9) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.0 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w9 + Glass_w10) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    If WelbeRa.Siji_No <> 0 Then
                        g.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w9 + Glass_w10) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 + 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    End If
                    g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w10 + Glass_w11) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w10 + Glass_w11) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.0 * Glass_head_h3) / 2, stringFormat1)
                End If
            End If

            ' With four plies, two sit on each side. Gap 0 and gap 2 are inside the outdoor and
            ' indoor sides, and gap 1 is in the middle column. No gap-code test is made for this
            ' count.
            If WelbeRa.disp_Num_glass(i) = 3 Then
                ' Example positions with Wind_load_set_Flag clear: plies at 360, 480, 600 and 720,
                ' gap 0 at 420, gap 1 at 540 and gap 2 at 660. All four plies and three gaps are
                ' read, indexes 0 to 3 and 0 to 2.
                g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w6 + Glass_w7) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w6 + Glass_w7) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.0 * Glass_head_h3) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w7 + Glass_w8) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w7 + Glass_w8) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 + 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w8 + Glass_w9) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w8 + Glass_w9) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.0 * Glass_head_h3) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w9 + Glass_w10) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                If WelbeRa.Siji_No <> 0 Then
                    g.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w9 + Glass_w10) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 + 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                End If
                g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w10 + Glass_w11) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w10 + Glass_w11) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.0 * Glass_head_h3) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w11 + Glass_w12) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_G_gapL(i, 2), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w11 + Glass_w12) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 + 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w12 + Glass_w13) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.6666666666666666 * Glass_head_h3) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w12 + Glass_w13) / 2, (Glass_h3 + (i - 1) * Glass_head_h3 + Glass_h3 + i * Glass_head_h3 - 0.0 * Glass_head_h3) / 2, stringFormat1)
            End If

            ' Each row rule also records the running bottom of the table, which the vertical rules
            ' and the results table use.
            g.DrawLine(New Pen(Color.Black), Glass_w1, Glass_h3 + i * Glass_head_h3, Glass_w13, Glass_h3 + i * Glass_head_h3)
            ' After the loop, Disp_conf_Row_H1 equals Glass_h3 + ct * 50. Example: ct = 5 gives
            ' 570.
            Disp_conf_Row_H1 = (Glass_h3 + i * Glass_head_h3)
        Next

        ' No rule is drawn at Glass_w0, or between ply and gap slots inside a side. The # column
        ' and the slots are unframed on purpose, so only the side edges Glass_w9 and Glass_w10 are
        ' ruled, starting from Glass_h2.
        g.DrawLine(New Pen(Color.Black), Glass_w1, Glass_h0, Glass_w1, Disp_conf_Row_H1)
        g.DrawLine(New Pen(Color.Black), Glass_w2, Glass_h0, Glass_w2, Disp_conf_Row_H1)
        g.DrawLine(New Pen(Color.Black), Glass_w3, Glass_h0, Glass_w3, Disp_conf_Row_H1)
        g.DrawLine(New Pen(Color.Black), Glass_w4, Glass_h1, Glass_w4, Disp_conf_Row_H1)
        g.DrawLine(New Pen(Color.Black), Glass_w5, Glass_h1, Glass_w5, Disp_conf_Row_H1)
        g.DrawLine(New Pen(Color.Black), Glass_w6, Glass_h0, Glass_w6, Disp_conf_Row_H1)
        ' These two rules bound the 40 px middle column on both sides, from the outdoor/indoor
        ' header row to the last storey row.
        g.DrawLine(New Pen(Color.Black), Glass_w9, Glass_h2, Glass_w9, Disp_conf_Row_H1)
        g.DrawLine(New Pen(Color.Black), Glass_w10, Glass_h2, Glass_w10, Disp_conf_Row_H1)
        g.DrawLine(New Pen(Color.Black), Glass_w13, Glass_h0, Glass_w13, Disp_conf_Row_H1)

        ' The floor of 500 keeps the results table below the glass picture on the right. That
        ' picture starts at Glass_h0 = 260 and is 240 high, so it ends at 500. The vertical rules
        ' of the configuration table were drawn before this point, so they still stop at the last
        ' real row. Example: ct = 3 ends the rows at 320 + 3 * 50 = 470, which is raised to 500.
        ' ct = 4 ends at 520 and is kept.
        If Disp_conf_Row_H1 < 500 Then
            ' Only the start of the results table moves. The glass picture's position is fixed at
            ' Glass_h0 and does not depend on this value.
            Disp_conf_Row_H1 = 500
        End If

        ' The results header has four 20 px rows: group titles, column titles, outdoor/indoor, and
        ' units. Example: with the 500 floor, Glass_h00 = 520 and Glass_h04 = 600.
        Dim Glass_h00 As Single = Disp_conf_Row_H1 + Glass_head2_h0
        Dim Glass_h01 As Single = Glass_h00 + 1 * Glass_head2_h1
        Dim Glass_h02 As Single = Glass_h00 + 2 * Glass_head2_h1
        Dim Glass_h03 As Single = Glass_h00 + 3 * Glass_head2_h1
        Dim Glass_h04 As Single = Glass_h00 + 4 * Glass_head2_h1

        ' For each pressure group the columns are: design load 60, allowable load 60, thickness
        ' 100 and deflection 50. Example: the positive group spans Glass_w24 = 210 to Glass_w33 =
        ' 480, and the sheet ends at Glass_w51 = 1020.
        Dim Glass_w20 As Single = S_L + Glass_head2_h00
        ' Example with Siji_No 1: Glass_w20 = 10, Glass_w21 = 60, Glass_w22 = 110, Glass_w23 =
        ' 160, Glass_w24 = 210, Glass_w25 = 270 and Glass_w26 = 330. None of these depends on
        ' Wind_load_set_Flag.
        Dim Glass_w21 As Single = Glass_w20 + Glass_head2_h5
        Dim Glass_w22 As Single = Glass_w21 + Glass_head2_h6
        Dim Glass_w23 As Single = Glass_w22 + Glass_head2_h7
        Dim Glass_w24 As Single = Glass_w23 + Glass_head2_h8
        Dim Glass_w25 As Single = Glass_w24 + Glass_head2_h9
        Dim Glass_w26 As Single = Glass_w25 + Glass_head2_h10
        ' Positive thickness slots: 330–350, 350–360 and 360–380 outdoor, then 380–400, 400–410
        ' and 410–430 indoor. Glass_w29 = 380 is the boundary between the two halves, and
        ' Glass_w32 = 430 ends the cell.
        Dim Glass_w27 As Single = Glass_w26 + Glass_head2_h11
        Dim Glass_w28 As Single = Glass_w27 + Glass_head2_h12
        Dim Glass_w29 As Single = Glass_w28 + Glass_head2_h13
        Dim Glass_w30 As Single = Glass_w29 + Glass_head2_h14
        Dim Glass_w31 As Single = Glass_w30 + Glass_head2_h15
        Dim Glass_w32 As Single = Glass_w31 + Glass_head2_h16
        ' Glass_w33 is 480 with the 50 px deflection column, or 430 when Siji_No is 0.
        Dim Glass_w33 As Single = Glass_w32 + Glass_head2_h17
        Dim Glass_w34 As Single = Glass_w33 + Glass_head2_h18
        Dim Glass_w35 As Single = Glass_w34 + Glass_head2_h19
        Dim Glass_w36 As Single = Glass_w35 + Glass_head2_h20
        Dim Glass_w37 As Single = Glass_w36 + Glass_head2_h21
        Dim Glass_w38 As Single = Glass_w37 + Glass_head2_h22
        ' With Siji_No 1 the negative general group has design load 480–540, allowable load
        ' 540–600, thickness 600–700 with Glass_w38 = 650 as the half boundary, and deflection
        ' 700–750.
        Dim Glass_w39 As Single = Glass_w38 + Glass_head2_h23
        Dim Glass_w40 As Single = Glass_w39 + Glass_head2_h24
        Dim Glass_w41 As Single = Glass_w40 + Glass_head2_h25
        Dim Glass_w42 As Single = Glass_w41 + Glass_head2_h26
        Dim Glass_w43 As Single = Glass_w42 + Glass_head2_h27
        Dim Glass_w44 As Single = Glass_w43 + Glass_head2_h28
        ' With Siji_No 1 the corner group has design load 750–810, allowable load 810–870,
        ' thickness 870–970 with Glass_w47 = 920 as the half boundary, and deflection 970–1020.
        Dim Glass_w45 As Single = Glass_w44 + Glass_head2_h29
        Dim Glass_w46 As Single = Glass_w45 + Glass_head2_h30
        Dim Glass_w47 As Single = Glass_w46 + Glass_head2_h31
        Dim Glass_w48 As Single = Glass_w47 + Glass_head2_h32
        Dim Glass_w49 As Single = Glass_w48 + Glass_head2_h33
        Dim Glass_w50 As Single = Glass_w49 + Glass_head2_h34
        Dim Glass_w51 As Single = Glass_w50 + Glass_head2_h35

        ' When Wind_load_set_Flag is set, every edge after Glass_w33 is pulled back onto
        ' Glass_w33, so both negative-pressure groups take zero width. The horizontal rules then
        ' end at Glass_w33, and the vertical rules meant for those groups are all drawn on
        ' Glass_w33. This must run after Glass_w34 to Glass_w51 are computed and before any of
        ' them is used.
        If WelbeRa.Wind_load_set_Flag Then
            ' Example: with Siji_No 1, every edge from Glass_w34 to Glass_w51 becomes 480, and the
            ' results table ends at x = 480.
            Glass_w34 = Glass_w33
            Glass_w35 = Glass_w33
            Glass_w36 = Glass_w33
            Glass_w37 = Glass_w33
            Glass_w38 = Glass_w33
            Glass_w39 = Glass_w33
            Glass_w40 = Glass_w33
            Glass_w41 = Glass_w33
            Glass_w42 = Glass_w33
            Glass_w43 = Glass_w33
            Glass_w44 = Glass_w33
            Glass_w45 = Glass_w33
            Glass_w46 = Glass_w33
            Glass_w47 = Glass_w33
            Glass_w48 = Glass_w33
            Glass_w49 = Glass_w33
            Glass_w50 = Glass_w33
            Glass_w51 = Glass_w33
        End If

        ' The # and storey headings span all four header rows here, Glass_h00 to Glass_h03. The
        ' unit row is not covered by them.
        g.DrawString("＃", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w20 + Glass_w21) / 2, (Glass_h00 + Glass_h03) / 2, stringFormat1)

        If Not WelbeRa.Wind_load_set_Flag Then
            ' The storey heading text changes with the mode exactly as in the configuration table
            ' above.
            g.DrawString("階数", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w21 + Glass_w22) / 2, (Glass_h00 + Glass_h03) / 2, stringFormat1)
        Else
            g.DrawString("層", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w21 + Glass_w22) / 2, (Glass_h00 + Glass_h03) / 2, stringFormat1)
        End If

        ' The size columns use the same headings and index swap as the configuration table, but
        ' with 50 px columns.
        g.DrawString("ガラス寸法", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w22 + Glass_w24) / 2, (Glass_h00 + Glass_h01) / 2, stringFormat1)
        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
            g.DrawString("支持辺", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w22 + Glass_w23) / 2, (Glass_h01 + Glass_h02) / 2, stringFormat1)
            g.DrawString("フリー辺", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w23 + Glass_w24) / 2, (Glass_h01 + Glass_h02) / 2, stringFormat1)
        Else
            g.DrawString("幅", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w22 + Glass_w23) / 2, (Glass_h01 + Glass_h02) / 2, stringFormat1)
            g.DrawString("高さ", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w23 + Glass_w24) / 2, (Glass_h01 + Glass_h02) / 2, stringFormat1)
        End If
        ' The size units go in the fourth header row, at y = 590 with the 500 floor. The third row
        ' stays empty in the size columns, and no rule divides it from the rows around it.
        g.DrawString("[mm]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w22 + Glass_w23) / 2, (Glass_h03 + Glass_h04) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w23 + Glass_w24) / 2, (Glass_h03 + Glass_h04) / 2, stringFormat1)

        ' All three groups repeat the same header layout, each shifted by its own column edges. A
        ' change to one group's headings needs the same change in the other two.
        If Not WelbeRa.Wind_load_set_Flag Then
            ' The positive group title is centred over Glass_w24 to Glass_w33, at x = (210 + 480)
            ' / 2 = 345 with Siji_No 1, in the first header row.
            g.DrawString("正圧", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w24 + Glass_w33) / 2, (Glass_h00 + Glass_h01) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w24 + Glass_w25) / 2, (Glass_h01 + Glass_h02) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w25 + Glass_w26) / 2, (Glass_h01 + Glass_h02) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w24 + Glass_w25) / 2, (Glass_h03 + Glass_h04) / 2, stringFormat1)
            ' Example: the design-load unit is centred at (210 + 270) / 2 = 240. Its "2" is at 240
            ' + 12 = 252 and 3 px higher.
            g.DrawString("2", New Font(StrFont, KarawFontSize), System.Drawing.Brushes.Black, (Glass_w24 + Glass_w25) / 2 + 3 * S_R_S_L, (Glass_h03 + Glass_h04) / 2 + S_R_S_L_5, stringFormat1)
            g.DrawString("[N/m  ]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w25 + Glass_w26) / 2, (Glass_h03 + Glass_h04) / 2, stringFormat1)
            g.DrawString("2", New Font(StrFont, KarawFontSize), System.Drawing.Brushes.Black, (Glass_w25 + Glass_w26) / 2 + 3 * S_R_S_L, (Glass_h03 + Glass_h04) / 2 + S_R_S_L_5, stringFormat1)
            ' The thickness heading spans both halves, at x = (330 + 430) / 2 = 380. The outdoor
            ' and indoor sub-headings below it are centred on each 50 px half, at 355 and 405.
            g.DrawString("板厚", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w32) / 2, (Glass_h01 + Glass_h02) / 2, stringFormat1)
            g.DrawString("室外側", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w29) / 2, (Glass_h02 + Glass_h03) / 2, stringFormat1)
            g.DrawString("室内側", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w29 + Glass_w32) / 2, (Glass_h02 + Glass_h03) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w29) / 2, (Glass_h03 + Glass_h04) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w29 + Glass_w32) / 2, (Glass_h03 + Glass_h04) / 2, stringFormat1)

            ' The deflection heading appears only for Siji_No 1 and 2. For other values the column
            ' is either zero width (Siji_No 0) or left blank.
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                ' The deflection heading is split over the second and third header rows, with its
                ' unit in the fourth. With Siji_No 3 to 6, the 50 px column is ruled but stays
                ' empty.
                g.DrawString("参考）", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w32 + Glass_w33) / 2, (Glass_h01 + Glass_h02) / 2, stringFormat1)
                g.DrawString("たわみ", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w32 + Glass_w33) / 2, (Glass_h02 + Glass_h03) / 2, stringFormat1)
                g.DrawString("[mm]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w32 + Glass_w33) / 2, (Glass_h03 + Glass_h04) / 2, stringFormat1)
            End If
            ' The negative general title is centred over 480–750, at x = 615 with Siji_No 1. Its
            ' headings repeat the positive ones, shifted right by 270 px.
            g.DrawString("負圧（一般部）", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w33 + Glass_w42) / 2, (Glass_h00 + Glass_h01) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w33 + Glass_w34) / 2, (Glass_h01 + Glass_h02) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w34 + Glass_w35) / 2, (Glass_h01 + Glass_h02) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w33 + Glass_w34) / 2, (Glass_h03 + Glass_h04) / 2, stringFormat1)
            g.DrawString("2", New Font(StrFont, KarawFontSize), System.Drawing.Brushes.Black, (Glass_w33 + Glass_w34) / 2 + 3 * S_R_S_L, (Glass_h03 + Glass_h04) / 2 + S_R_S_L_5, stringFormat1)
            g.DrawString("[N/m  ]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w34 + Glass_w35) / 2, (Glass_h03 + Glass_h04) / 2, stringFormat1)
            g.DrawString("2", New Font(StrFont, KarawFontSize), System.Drawing.Brushes.Black, (Glass_w34 + Glass_w35) / 2 + 3 * S_R_S_L, (Glass_h03 + Glass_h04) / 2 + S_R_S_L_5, stringFormat1)
            g.DrawString("板厚", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w35 + Glass_w41) / 2, (Glass_h01 + Glass_h02) / 2, stringFormat1)
            g.DrawString("室外側", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w35 + Glass_w38) / 2, (Glass_h02 + Glass_h03) / 2, stringFormat1)
            g.DrawString("室内側", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w38 + Glass_w41) / 2, (Glass_h02 + Glass_h03) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w35 + Glass_w38) / 2, (Glass_h03 + Glass_h04) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w38 + Glass_w41) / 2, (Glass_h03 + Glass_h04) / 2, stringFormat1)

            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                g.DrawString("参考）", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w41 + Glass_w42) / 2, (Glass_h01 + Glass_h02) / 2, stringFormat1)
                g.DrawString("たわみ", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w41 + Glass_w42) / 2, (Glass_h02 + Glass_h03) / 2, stringFormat1)
                g.DrawString("[mm]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w41 + Glass_w42) / 2, (Glass_h03 + Glass_h04) / 2, stringFormat1)
            End If
            ' The corner title is centred over 750–1020, at x = 885 with Siji_No 1. Again this is
            ' a 270 px shift from the general group.
            g.DrawString("負圧（隅角部）", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w42 + Glass_w51) / 2, (Glass_h00 + Glass_h01) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w42 + Glass_w43) / 2, (Glass_h01 + Glass_h02) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w43 + Glass_w44) / 2, (Glass_h01 + Glass_h02) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w42 + Glass_w43) / 2, (Glass_h03 + Glass_h04) / 2, stringFormat1)
            g.DrawString("2", New Font(StrFont, KarawFontSize), System.Drawing.Brushes.Black, (Glass_w42 + Glass_w43) / 2 + 3 * S_R_S_L, (Glass_h03 + Glass_h04) / 2 + S_R_S_L_5, stringFormat1)
            g.DrawString("[N/m  ]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w43 + Glass_w44) / 2, (Glass_h03 + Glass_h04) / 2, stringFormat1)
            g.DrawString("2", New Font(StrFont, KarawFontSize), System.Drawing.Brushes.Black, (Glass_w43 + Glass_w44) / 2 + 3 * S_R_S_L, (Glass_h03 + Glass_h04) / 2 + S_R_S_L_5, stringFormat1)
            g.DrawString("板厚", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w44 + Glass_w50) / 2, (Glass_h01 + Glass_h02) / 2, stringFormat1)
            g.DrawString("室外側", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w44 + Glass_w47) / 2, (Glass_h02 + Glass_h03) / 2, stringFormat1)
            g.DrawString("室内側", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w47 + Glass_w50) / 2, (Glass_h02 + Glass_h03) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w44 + Glass_w47) / 2, (Glass_h03 + Glass_h04) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w47 + Glass_w50) / 2, (Glass_h03 + Glass_h04) / 2, stringFormat1)
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                g.DrawString("参考）", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w50 + Glass_w51) / 2, (Glass_h01 + Glass_h02) / 2, stringFormat1)
                g.DrawString("たわみ", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w50 + Glass_w51) / 2, (Glass_h02 + Glass_h03) / 2, stringFormat1)
                g.DrawString("[mm]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w50 + Glass_w51) / 2, (Glass_h03 + Glass_h04) / 2, stringFormat1)
            End If
        Else
            g.DrawString("", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w24 + Glass_w33) / 2, (Glass_h00 + Glass_h01) / 2, stringFormat1)
            ' In this mode there is no pressure-sign title, and only the first group's column
            ' headings are drawn.
            g.DrawString("設計荷重", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w24 + Glass_w25) / 2, (Glass_h01 + Glass_h02) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w25 + Glass_w26) / 2, (Glass_h01 + Glass_h02) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w24 + Glass_w25) / 2, (Glass_h03 + Glass_h04) / 2, stringFormat1)
            g.DrawString("2", New Font(StrFont, KarawFontSize), System.Drawing.Brushes.Black, (Glass_w24 + Glass_w25) / 2 + 3 * S_R_S_L, (Glass_h03 + Glass_h04) / 2 + S_R_S_L_5, stringFormat1)
            g.DrawString("[N/m  ]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w25 + Glass_w26) / 2, (Glass_h03 + Glass_h04) / 2, stringFormat1)
            g.DrawString("2", New Font(StrFont, KarawFontSize), System.Drawing.Brushes.Black, (Glass_w25 + Glass_w26) / 2 + 3 * S_R_S_L, (Glass_h03 + Glass_h04) / 2 + S_R_S_L_5, stringFormat1)
            g.DrawString("板厚", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w32) / 2, (Glass_h01 + Glass_h02) / 2, stringFormat1)
            g.DrawString("室外側", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w29) / 2, (Glass_h02 + Glass_h03) / 2, stringFormat1)
            g.DrawString("室内側", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w29 + Glass_w32) / 2, (Glass_h02 + Glass_h03) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w29) / 2, (Glass_h03 + Glass_h04) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w29 + Glass_w32) / 2, (Glass_h03 + Glass_h04) / 2, stringFormat1)
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                g.DrawString("参考）", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w32 + Glass_w33) / 2, (Glass_h01 + Glass_h02) / 2, stringFormat1)
                g.DrawString("たわみ", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w32 + Glass_w33) / 2, (Glass_h02 + Glass_h03) / 2, stringFormat1)
                g.DrawString("[mm]", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w32 + Glass_w33) / 2, (Glass_h03 + Glass_h04) / 2, stringFormat1)
            End If
        End If

        ' These rules span all groups up to Glass_w51. When Wind_load_set_Flag is set, that edge
        ' equals Glass_w33.
        g.DrawLine(New Pen(Color.Black), Glass_w21, Glass_h00, Glass_w51, Glass_h00)
        g.DrawLine(New Pen(Color.Black), Glass_w22, Glass_h01, Glass_w51, Glass_h01)
        ' The outdoor/indoor rule is drawn only under each thickness heading, so the design and
        ' allowable load headings span two header rows.
        g.DrawLine(New Pen(Color.Black), Glass_w26, Glass_h02, Glass_w32, Glass_h02)
        g.DrawLine(New Pen(Color.Black), Glass_w35, Glass_h02, Glass_w41, Glass_h02)
        g.DrawLine(New Pen(Color.Black), Glass_w44, Glass_h02, Glass_w50, Glass_h02)
        ' The rule at Glass_h04 closes the header. No rule is drawn at Glass_h03, so each unit
        ' shares a cell with the heading above it.
        g.DrawLine(New Pen(Color.Black), Glass_w21, Glass_h04, Glass_w51, Glass_h04)

        ' The results table has one 20 px row per storey, using the same 1-to-ct indexing as the
        ' configuration table. The row centre is Glass_h04 + (i - 0.5) * Glass_head2_h2.
        For i = 1 To ct

            ' Each results row is centred at Glass_h04 + (i - 0.5) * 20. With the 500 floor, row 1
            ' is at y = 610 and row 3 at 650. The storey number and storey name come from the same
            ' sources as in the configuration table.
            g.DrawString(i, New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w20 + Glass_w21) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_kaisuu(i), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w21 + Glass_w22) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)

            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                ' The size values use the same swap as the configuration table, at x = 135 and 185
                ' in this table.
                g.DrawString(WelbeRa.dispW_K_G_size(i, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w22 + Glass_w23) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_K_G_size(i, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w23 + Glass_w24) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
            Else
                g.DrawString(WelbeRa.dispW_K_G_size(i, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w22 + Glass_w23) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_K_G_size(i, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w23 + Glass_w24) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
            End If


            ' dispThickFlag is a form-level field, not a local. It is set back to 1 at the start
            ' of each pressure case in each row, so a ×× in one case or storey never carries into
            ' the next.
            dispThickFlag = 1
            ' The positive design load is printed in every mode, from dispW_Sekkei_Fuuatsu(i, 0),
            ' at x = 240. It never changes to ××.
            g.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(i, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w24 + Glass_w25) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
            ' The single-ply case does not test disp_K_G_Thick_No. Its one ply is always bold and
            ' follows dispCalThickFlag directly. The indoor half shows "-".
            If WelbeRa.disp_Num_glass(i) = 0 Then
                ' dispCalThickFlag is a form-level array read as (storey, case). Only the value 1
                ' prints a thickness; any other value prints ××.
                If dispCalThickFlag(i, 0) = 1 Then
                    g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w29) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                Else
                    ' The ×× mark is 8 pt bold, smaller than the 10 pt value it replaces, and
                    ' drawn at the same centre.
                    g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w29) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    dispThickFlag = 0
                End If
                ' With one ply, the indoor half holds a lone "-" at (380 + 430) / 2 = 405.
                g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w29 + Glass_w32) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
            End If

            ' In the results table the thickness cell is 100 px wide: 50 px outdoor
            ' (Glass_w26–Glass_w29) and 50 px indoor (Glass_w29–Glass_w32). A side with one ply
            ' centres it across the whole half. A side with two plies uses 20 px slots with a 10
            ' px "-" slot between, for example Glass_w26–Glass_w27, Glass_w27–Glass_w28 and
            ' Glass_w28–Glass_w29.
            If WelbeRa.disp_Num_glass(i) = 1 Then
                ' The test uses the same two codes as the composition table. A ply that sits
                ' beside the middle column there fills a whole half here.
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Or WelbeRa.dispW_G_G_gap(i, 0) = "L" Then
                    ' Only plies whose disp_K_G_Thick_No is -2 are drawn bold, and only they can
                    ' turn into ×× when dispCalThickFlag for this case is not 1. Any other ply
                    ' prints its value in the regular font, whatever the flag.
                    If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            ' Example: ply 0 is centred on the outdoor half at (330 + 380) / 2 =
                            ' 355.
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w29) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w29) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w29) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                    ' Each ply tests its own disp_K_G_Thick_No entry, but every ply of this case
                    ' shares dispCalThickFlag(i, 0). When that flag is not 1, every ply numbered
                    ' -2 turns into ×× together. Ply 1 here is centred at 405.
                    If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w29 + Glass_w32) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w29 + Glass_w32) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w29 + Glass_w32) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                Else
                    ' This case mirrors the composition table: both plies are on the outdoor side,
                    ' joined by "-", and the indoor half holds a lone "-".
                    If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            ' Outdoor layout: ply 0 at (330 + 350) / 2 = 340, the "-" at 355 and
                            ' ply 1 at 370, all inside the outdoor half.
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w27) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w27) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w27) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                    g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w27 + Glass_w28) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w28 + Glass_w29) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w28 + Glass_w29) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w28 + Glass_w29) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                    ' The indoor half at x = 405 holds only "-" in this layout.
                    g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w29 + Glass_w32) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                End If
            End If

            ' Under "A", and under "L" with "V", ply 0 fills the outdoor half and plies 1 and 2
            ' split the indoor half. In the other case, plies 0 and 1 split the outdoor half and
            ' ply 2 fills the indoor half.
            If WelbeRa.disp_Num_glass(i) = 2 Then
                ' Example under "A": ply 0 at 355 fills the outdoor half. Ply 1 at 390, the "-" at
                ' 405 and ply 2 at 420 share the indoor half. Only gap 0 is tested for "A".
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                    If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w29) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w29) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w29) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                    If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w29 + Glass_w30) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w29 + Glass_w30) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w29 + Glass_w30) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                    ' The "-" in the 10 px indoor slot separates plies 1 and 2.
                    g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w30 + Glass_w31) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 2), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w31 + Glass_w32) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w31 + Glass_w32) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 2), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w31 + Glass_w32) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                ElseIf WelbeRa.dispW_G_G_gap(i, 0) = "L" And WelbeRa.dispW_G_G_gap(i, 1) = "V" Then
                    ' Every cell in this branch has the same x as in the "A" branch above. Only
                    ' the condition that selects the branch differs.
                    If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w29) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w29) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w29) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                    If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w29 + Glass_w30) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w29 + Glass_w30) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w29 + Glass_w30) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                    g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w30 + Glass_w31) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 2), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w31 + Glass_w32) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w31 + Glass_w32) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 2), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w31 + Glass_w32) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                Else
                    ' Fallback: ply 0 at 340, the "-" at 355 and ply 1 at 370 in the outdoor half,
                    ' with ply 2 alone at 405 in the indoor half. "L" followed by a gap 1 code
                    ' other than "V" also lands here.
                    If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w27) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w27) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w27) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                    g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w27 + Glass_w28) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w28 + Glass_w29) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w28 + Glass_w29) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w28 + Glass_w29) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                    If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 2), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w29 + Glass_w32) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w29 + Glass_w32) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 2), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w29 + Glass_w32) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                End If
            End If

            ' Four plies fill all four 20 px slots, with one "-" inside each half.
            If WelbeRa.disp_Num_glass(i) = 3 Then
                ' Four plies fill the cell at 340 and 370 outdoor and at 390 and 420 indoor, with
                ' a "-" at 355 and 405. Indexes 0 to 3 of both dispW_ReqThick_wall and
                ' disp_K_G_Thick_No are read.
                If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                    If dispCalThickFlag(i, 0) = 1 Then
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w27) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w27) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w26 + Glass_w27) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                End If
                g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w27 + Glass_w28) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                    If dispCalThickFlag(i, 0) = 1 Then
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w28 + Glass_w29) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w28 + Glass_w29) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w28 + Glass_w29) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                End If
                If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                    If dispCalThickFlag(i, 0) = 1 Then
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 2), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w29 + Glass_w30) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w29 + Glass_w30) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 2), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w29 + Glass_w30) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                End If
                g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w30 + Glass_w31) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                If WelbeRa.disp_K_G_Thick_No(i, 3) = -2 Then
                    If dispCalThickFlag(i, 0) = 1 Then
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 3), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w31 + Glass_w32) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w31 + Glass_w32) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 3), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w31 + Glass_w32) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                End If
            End If


            ' Deflection is shown only for Siji_No 1 and 2. Its ×× follows dispCalThickFlag alone
            ' and does not clear dispThickFlag, so it never affects the allowable-load cell.
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                ' The deflection value comes from dispW_DISP_max(i, 0), at x = (430 + 480) / 2 =
                ' 455. With Siji_No 3 to 6, the column keeps its width but gets no value.
                If dispCalThickFlag(i, 0) = 1 Then
                    g.DrawString(WelbeRa.dispW_DISP_max(i, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w32 + Glass_w33) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                Else
                    ' This ×× is 8 pt regular, not bold, like the allowable-load mark.
                    g.DrawString("××", New Font(StrFont, FontSize8), System.Drawing.Brushes.Black, (Glass_w32 + Glass_w33) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                End If
            End If

            ' This must stay after every ply cell of the positive-pressure case. Any ply shown as
            ' ×× has already cleared dispThickFlag, and the allowable load is then also replaced
            ' by ××. The design load in the previous column is printed either way. Example: with
            ' two plies, ply 1 has thickness number -2 and dispCalThickFlag(i, 0) is not 1. Ply 1
            ' shows ××, and so does the allowable load. A disp_Num_glass outside 0 to 3 draws no
            ' ply cell and leaves the flag at 1, so the allowable load is printed.
            If dispThickFlag = 1 Then
                ' The allowable load is centred at (270 + 330) / 2 = 300 and reads
                ' dispW_ReqThick_KaJyu_KY_wall(i, 0, 0). The last index is 0 whatever the number
                ' of plies.
                g.DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(i, 0, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w25 + Glass_w26) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
            Else
                g.DrawString("××", New Font(StrFont, FontSize8), System.Drawing.Brushes.Black, (Glass_w25 + Glass_w26) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
            End If


            ' Only the positive-pressure case, index 0, is drawn in every mode. The negative
            ' general case (1) and negative corner case (2) are drawn only when Wind_load_set_Flag
            ' is clear, matching the zero-width columns set above. In all arrays taking a case
            ' index, 0, 1 and 2 mean these three cases.
            If Not WelbeRa.Wind_load_set_Flag Then

                dispThickFlag = 1
                ' The negative general design load is centred at (480 + 540) / 2 = 510 with
                ' Siji_No 1.
                g.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(i, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w33 + Glass_w34) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)

                ' The general case repeats the positive layout shifted right by 270 px with
                ' Siji_No 1, and reads case index 1 of dispW_ReqThick_wall and dispCalThickFlag.
                ' Example: a single ply is centred at (600 + 650) / 2 = 625.
                If WelbeRa.disp_Num_glass(i) = 0 Then
                    If dispCalThickFlag(i, 1) = 1 Then
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w35 + Glass_w38) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w35 + Glass_w38) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                    ' The indoor "-" is at (650 + 700) / 2 = 675.
                    g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w38 + Glass_w41) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                End If


                If WelbeRa.disp_Num_glass(i) = 1 Then
                    ' Same code test as the positive case. Under "A" or "L", ply 0 is centred at
                    ' 625 and ply 1 at 675.
                    If WelbeRa.dispW_G_G_gap(i, 0) = "A" Or WelbeRa.dispW_G_G_gap(i, 0) = "L" Then
                        If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w35 + Glass_w38) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w35 + Glass_w38) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w35 + Glass_w38) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w38 + Glass_w41) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w38 + Glass_w41) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w38 + Glass_w41) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If
                    Else
                        ' Outdoor layout: ply 0 at 610, the "-" at 625 and ply 1 at 640. The
                        ' indoor "-" follows at 675.
                        If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w35 + Glass_w36) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w35 + Glass_w36) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w35 + Glass_w36) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w36 + Glass_w37) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w37 + Glass_w38) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w37 + Glass_w38) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w37 + Glass_w38) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w38 + Glass_w41) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                End If

                If WelbeRa.disp_Num_glass(i) = 2 Then
                    ' Under "A", the general case puts ply 0 at 625, ply 1 at 660, the "-" at 675
                    ' and ply 2 at 690.
                    If WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                        '-------------------------------------------------
                        '追加 2014.9.2
                        '-------------------------------------------------
                        If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w35 + Glass_w38) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w35 + Glass_w38) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w35 + Glass_w38) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If

                        If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w38 + Glass_w39) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w38 + Glass_w39) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w38 + Glass_w39) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w39 + Glass_w40) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 2), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w40 + Glass_w41) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w40 + Glass_w41) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 2), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w40 + Glass_w41) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If
                    ElseIf WelbeRa.dispW_G_G_gap(i, 0) = "L" And WelbeRa.dispW_G_G_gap(i, 1) = "V" Then
                        '-------------------------------------------------
                        '追加 2014.9.2
                        '-------------------------------------------------
                        If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                            ' Positions match the "A" branch above. The branch additionally
                            ' requires gap 1 to be "V".
                            If dispCalThickFlag(i, 1) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w35 + Glass_w38) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w35 + Glass_w38) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w35 + Glass_w38) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If

                        If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w38 + Glass_w39) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w38 + Glass_w39) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w38 + Glass_w39) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w39 + Glass_w40) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 2), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w40 + Glass_w41) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w40 + Glass_w41) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 2), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w40 + Glass_w41) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If

                    Else
                        ' Fallback: plies 0 and 1 at 610 and 640 with a "-" at 625, and ply 2
                        ' alone in the indoor half at 675.
                        If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w35 + Glass_w36) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w35 + Glass_w36) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w35 + Glass_w36) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w36 + Glass_w37) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w37 + Glass_w38) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w37 + Glass_w38) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w37 + Glass_w38) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If

                        If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 2), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w38 + Glass_w41) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w38 + Glass_w41) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 2), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w38 + Glass_w41) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If
                    End If
                End If

                If WelbeRa.disp_Num_glass(i) = 3 Then
                    ' Four plies at 610, 640, 660 and 690, with a "-" at 625 and at 675.
                    If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                        If dispCalThickFlag(i, 1) = 1 Then
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w35 + Glass_w36) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w35 + Glass_w36) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w35 + Glass_w36) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                    g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w36 + Glass_w37) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                        If dispCalThickFlag(i, 1) = 1 Then
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w37 + Glass_w38) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w37 + Glass_w38) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w37 + Glass_w38) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                    If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                        If dispCalThickFlag(i, 1) = 1 Then
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 2), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w38 + Glass_w39) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w38 + Glass_w39) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 2), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w38 + Glass_w39) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                    g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w39 + Glass_w40) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(i, 3) = -2 Then
                        If dispCalThickFlag(i, 1) = 1 Then
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 3), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w40 + Glass_w41) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w40 + Glass_w41) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 3), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w40 + Glass_w41) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                End If

                ' This is the deflection for the negative general case, with the same rule as the
                ' positive case.
                If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                    ' The deflection is centred at (700 + 750) / 2 = 725 and read from
                    ' dispW_DISP_max(i, 1). It does not clear dispThickFlag.
                    If dispCalThickFlag(i, 1) = 1 Then
                        g.DrawString(WelbeRa.dispW_DISP_max(i, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w41 + Glass_w42) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(StrFont, FontSize8), System.Drawing.Brushes.Black, (Glass_w41 + Glass_w42) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                End If

                ' This is the allowable load for the negative general case. It must be drawn after
                ' all ply cells of case 1, for the same reason as in the positive case.
                If dispThickFlag = 1 Then
                    ' The allowable load is centred at (540 + 600) / 2 = 570 and read from
                    ' dispW_ReqThick_KaJyu_KY_wall(i, 1, 0).
                    g.DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(i, 1, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w34 + Glass_w35) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                Else
                    g.DrawString("××", New Font(StrFont, FontSize8), System.Drawing.Brushes.Black, (Glass_w34 + Glass_w35) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                End If

                ' The corner case starts again from dispThickFlag = 1, so a ×× in the general case
                ' does not carry over.
                dispThickFlag = 1
                ' The corner design load is centred at (750 + 810) / 2 = 780. The corner case is
                ' the general case shifted a further 270 px with Siji_No 1, and it reads case
                ' index 2.
                g.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(i, 2), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w42 + Glass_w43) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)

                If WelbeRa.disp_Num_glass(i) = 0 Then
                    If dispCalThickFlag(i, 2) = 1 Then
                        ' Single ply: the value at (870 + 920) / 2 = 895, and the indoor "-" at
                        ' 945.
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w44 + Glass_w47) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w44 + Glass_w47) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                    g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w47 + Glass_w50) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                End If

                If WelbeRa.disp_Num_glass(i) = 1 Then
                    ' Under "A" or "L", ply 0 is at 895 and ply 1 at 945, each filling a half.
                    If WelbeRa.dispW_G_G_gap(i, 0) = "A" Or WelbeRa.dispW_G_G_gap(i, 0) = "L" Then
                        If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w44 + Glass_w47) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w44 + Glass_w47) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w44 + Glass_w47) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w47 + Glass_w50) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w47 + Glass_w50) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w47 + Glass_w50) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If
                    Else
                        ' Outdoor layout: ply 0 at 880, the "-" at 895 and ply 1 at 910. The
                        ' indoor "-" follows at 945.
                        If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w44 + Glass_w45) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w44 + Glass_w45) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w44 + Glass_w45) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w45 + Glass_w46) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w46 + Glass_w47) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w46 + Glass_w47) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w46 + Glass_w47) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w47 + Glass_w50) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                End If

                If WelbeRa.disp_Num_glass(i) = 2 Then
                    ' Under "A": ply 0 at 895, ply 1 at 930, the "-" at 945 and ply 2 at 960.
                    If WelbeRa.dispW_G_G_gap(i, 0) = "A" Then

                        If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w44 + Glass_w47) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w44 + Glass_w47) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w44 + Glass_w47) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If

                        If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w47 + Glass_w48) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w47 + Glass_w48) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w47 + Glass_w48) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w48 + Glass_w49) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 2), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w49 + Glass_w50) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w49 + Glass_w50) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 2), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w49 + Glass_w50) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If

                    ElseIf WelbeRa.dispW_G_G_gap(i, 0) = "L" And WelbeRa.dispW_G_G_gap(i, 1) = "V" Then
                        ' Same positions as the "A" branch above, selected only when gap 0 is "L"
                        ' and gap 1 is "V".
                        If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w44 + Glass_w47) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w44 + Glass_w47) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w44 + Glass_w47) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w47 + Glass_w48) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w47 + Glass_w48) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w47 + Glass_w48) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w48 + Glass_w49) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 2), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w49 + Glass_w50) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w49 + Glass_w50) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 2), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w49 + Glass_w50) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If
                    Else
                        ' Fallback: plies 0 and 1 at 880 and 910 with a "-" at 895, and ply 2
                        ' alone at 945.
                        If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w44 + Glass_w45) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w44 + Glass_w45) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w44 + Glass_w45) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w45 + Glass_w46) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w46 + Glass_w47) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w46 + Glass_w47) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w46 + Glass_w47) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If

                        If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 2), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w47 + Glass_w50) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w47 + Glass_w50) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 2), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w47 + Glass_w50) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        End If
                    End If
                End If

                If WelbeRa.disp_Num_glass(i) = 3 Then
                    ' Four plies at 880, 910, 930 and 960, with a "-" at 895 and at 945.
                    If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                        If dispCalThickFlag(i, 2) = 1 Then
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w44 + Glass_w45) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w44 + Glass_w45) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w44 + Glass_w45) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                    g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w45 + Glass_w46) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                        If dispCalThickFlag(i, 2) = 1 Then
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w46 + Glass_w47) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w46 + Glass_w47) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w46 + Glass_w47) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If

                    If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                        If dispCalThickFlag(i, 2) = 1 Then
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 2), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w47 + Glass_w48) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w47 + Glass_w48) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 2), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w47 + Glass_w48) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                    g.DrawString("-", New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w48 + Glass_w49) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)

                    If WelbeRa.disp_K_G_Thick_No(i, 3) = -2 Then
                        If dispCalThickFlag(i, 2) = 1 Then
                            g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 3), New Font(StrFont, FontSize10, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w49 + Glass_w50) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(StrFont, FontSize8, FontStyle.Bold), System.Drawing.Brushes.Black, (Glass_w49 + Glass_w50) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 3), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w49 + Glass_w50) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                End If

                ' This is the deflection for the corner case, using dispCalThickFlag(i, 2).
                If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                    ' The corner deflection is centred at (970 + 1020) / 2 = 995 and read from
                    ' dispW_DISP_max(i, 2).
                    If dispCalThickFlag(i, 2) = 1 Then
                        g.DrawString(WelbeRa.dispW_DISP_max(i, 2), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w50 + Glass_w51) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(StrFont, FontSize8), System.Drawing.Brushes.Black, (Glass_w50 + Glass_w51) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                    End If
                End If

                ' This is the allowable load for the corner case, drawn last so that every corner
                ' ply has had its chance to clear dispThickFlag.
                If dispThickFlag = 1 Then
                    ' The corner allowable load is centred at (810 + 870) / 2 = 840 and read from
                    ' dispW_ReqThick_KaJyu_KY_wall(i, 2, 0).
                    g.DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(i, 2, 0), New Font(StrFont, FontSize10), System.Drawing.Brushes.Black, (Glass_w43 + Glass_w44) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                Else
                    g.DrawString("××", New Font(StrFont, FontSize8), System.Drawing.Brushes.Black, (Glass_w43 + Glass_w44) / 2, (Glass_h04 + (i - 1) * Glass_head2_h2 + Glass_h04 + i * Glass_head2_h2) / 2, stringFormat1)
                End If
            End If
            ' The row rule also updates Img_dispTaiTo, the bottom of the results table. The
            ' vertical rules and the notes are placed from it.
            g.DrawLine(New Pen(Color.Black), Glass_w21, Glass_h04 + i * Glass_head2_h2, Glass_w51, Glass_h04 + i * Glass_head2_h2)
            ' After the loop, Img_dispTaiTo equals Glass_h04 + ct * 20. Example: ct = 3 with the
            ' 500 floor gives 600 + 60 = 660.
            Img_dispTaiTo = Glass_h04 + i * Glass_head2_h2
        Next

        ' As in the first table, Glass_w20 is not ruled, and slot edges inside a thickness half
        ' are left open. Only the half edges, such as Glass_w29, are ruled, starting from
        ' Glass_h02.
        g.DrawLine(New Pen(Color.Black), Glass_w21, Glass_h00, Glass_w21, Img_dispTaiTo)
        g.DrawLine(New Pen(Color.Black), Glass_w22, Glass_h00, Glass_w22, Img_dispTaiTo)
        g.DrawLine(New Pen(Color.Black), Glass_w23, Glass_h01, Glass_w23, Img_dispTaiTo)
        g.DrawLine(New Pen(Color.Black), Glass_w24, Glass_h00, Glass_w24, Img_dispTaiTo)
        g.DrawLine(New Pen(Color.Black), Glass_w25, Glass_h01, Glass_w25, Img_dispTaiTo)
        g.DrawLine(New Pen(Color.Black), Glass_w26, Glass_h01, Glass_w26, Img_dispTaiTo)
        ' Half boundaries start at Glass_h02, below the thickness heading, so the heading spans
        ' both halves in its own row.
        g.DrawLine(New Pen(Color.Black), Glass_w29, Glass_h02, Glass_w29, Img_dispTaiTo)
        g.DrawLine(New Pen(Color.Black), Glass_w32, Glass_h01, Glass_w32, Img_dispTaiTo)
        g.DrawLine(New Pen(Color.Black), Glass_w33, Glass_h00, Glass_w33, Img_dispTaiTo)
        ' When Wind_load_set_Flag is set, Glass_w34 to Glass_w51 all equal Glass_w33. Each of
        ' these rules is then drawn again on that one x, each from its own starting row.
        g.DrawLine(New Pen(Color.Black), Glass_w34, Glass_h01, Glass_w34, Img_dispTaiTo)
        g.DrawLine(New Pen(Color.Black), Glass_w35, Glass_h01, Glass_w35, Img_dispTaiTo)
        g.DrawLine(New Pen(Color.Black), Glass_w38, Glass_h02, Glass_w38, Img_dispTaiTo)
        g.DrawLine(New Pen(Color.Black), Glass_w41, Glass_h01, Glass_w41, Img_dispTaiTo)
        g.DrawLine(New Pen(Color.Black), Glass_w42, Glass_h00, Glass_w42, Img_dispTaiTo)
        g.DrawLine(New Pen(Color.Black), Glass_w43, Glass_h01, Glass_w43, Img_dispTaiTo)
        g.DrawLine(New Pen(Color.Black), Glass_w44, Glass_h01, Glass_w44, Img_dispTaiTo)
        g.DrawLine(New Pen(Color.Black), Glass_w47, Glass_h02, Glass_w47, Img_dispTaiTo)
        g.DrawLine(New Pen(Color.Black), Glass_w50, Glass_h01, Glass_w50, Img_dispTaiTo)
        g.DrawLine(New Pen(Color.Black), Glass_w51, Glass_h00, Glass_w51, Img_dispTaiTo)

        ' The pictures are positioned from the right edge of the configuration table, not from
        ' PicBox_W.
        Dim NextIn_x As Single = Glass_w18

        ' Result_image is read through its default form instance. Both picture boxes must already
        ' hold an image, since Graphics.DrawImage throws ArgumentNullException when given Nothing.
        ' Each picture is scaled into its fixed box: the wall picture to 210 × 148 and the glass
        ' picture to 180 × 240.
        Dim wallImage As System.Drawing.Image = Result_image.WallPictureBox.Image
        ' The wall picture is placed 20 px (Glass_head2_h36) right of the configuration table,
        ' level with the top of the site block. Example: with Glass_w18 = 760 it spans x 780 to
        ' 990 and y 20 to 168.
        g.DrawImage(wallImage, NextIn_x + Glass_head2_h36, Row1_Glass_h00, Img_ReqThickW3, Img_ReqThickW4)

        ' The glass picture sits below the wall picture: the wall picture ends at y = 168, and
        ' this one starts at 260, beside the configuration header.
        Dim glassImage As System.Drawing.Image = Result_image.GlassAbbrGPictureBox.Image
        ' The glass picture starts level with the configuration-table header at Glass_h0 = 260 and
        ' ends at 500. This bottom is what the 500 px floor for the results table protects.
        g.DrawImage(glassImage, NextIn_x + Glass_head2_h36, Glass_h0, Img_ReqThickW5, Img_ReqThickW6)

        ' The notes start 20 px below the last results row. Each line then takes
        ' Glass_head2_h1_ysen = 20 px. Headings are drawn at x = 10 and note bodies 70 px further
        ' right, at x = 80.
        Dim KJ_StartY As Single = Glass_head2_h0_ysen + Img_dispTaiTo
        ' KJ_StartX = 10 + 0 = 10. Example with ct = 3: the last results row ends at 660, so
        ' KJ_StartY = 680.
        Dim KJ_StartX As Single = S_L + Glass_head2_h00_ysen

        Dim KJ_Cnt As Integer '行数カウント
        KJ_Cnt = 0
        ' Each heading shares its line with the first note body under it, so KJ_Cnt is not
        ' advanced between the two.
        g.DrawString("計算方法", New Font(StrFont, FontSize8), System.Drawing.Brushes.Black, KJ_StartX, KJ_StartY + KJ_Cnt * Glass_head2_h1_ysen)
        ' Notes(2) shares the first note line with the 計算方法 heading, at x = 80.
        g.DrawString(WelbeRa.Notes(2), New Font(StrFont, FontSize8), System.Drawing.Brushes.Black, KJ_StartX + Glass_head2_h2_ysen, KJ_StartY + KJ_Cnt * Glass_head2_h1_ysen)
        KJ_Cnt = KJ_Cnt + 1

        ' Siji_No 0 adds two note lines, Notes(4) and Notes(9). Every other value adds only
        ' Notes(5). The sheet height below depends on this count.
        If WelbeRa.Siji_No = 0 Then
            ' Siji_No 0 adds two lines here, Notes(4) and then Notes(9), each 20 px below the
            ' previous one.
            g.DrawString(WelbeRa.Notes(4), New Font(StrFont, FontSize8), System.Drawing.Brushes.Black, KJ_StartX + Glass_head2_h2_ysen, KJ_StartY + KJ_Cnt * Glass_head2_h1_ysen)
            KJ_Cnt = KJ_Cnt + 1
            g.DrawString(WelbeRa.Notes(9), New Font(StrFont, FontSize8), System.Drawing.Brushes.Black, KJ_StartX + Glass_head2_h2_ysen, KJ_StartY + KJ_Cnt * Glass_head2_h1_ysen)
            KJ_Cnt = KJ_Cnt + 1
        Else
            ' For every other Siji_No, the single line Notes(5) stands where those two lines would
            ' go.
            g.DrawString(WelbeRa.Notes(5), New Font(StrFont, FontSize8), System.Drawing.Brushes.Black, KJ_StartX + Glass_head2_h2_ysen, KJ_StartY + KJ_Cnt * Glass_head2_h1_ysen)
            KJ_Cnt = KJ_Cnt + 1
        End If

        ' Notes(10) closes the 計算方法 block in both branches. Its y depends on how many lines the
        ' branch above added: 740 or 720 in the ct = 3 example.
        g.DrawString(WelbeRa.Notes(10), New Font(StrFont, FontSize8), System.Drawing.Brushes.Black, KJ_StartX + Glass_head2_h2_ysen, KJ_StartY + KJ_Cnt * Glass_head2_h1_ysen)
        KJ_Cnt = KJ_Cnt + 1

        ' This heading and its one body line share KJ_Cnt with the previous block, so adding a
        ' note above pushes everything below down by 20 px.
        g.DrawString("表の見方", New Font(StrFont, FontSize8), System.Drawing.Brushes.Black, KJ_StartX, KJ_StartY + KJ_Cnt * Glass_head2_h1_ysen)
        ' Notes(13) is the only line under the 表の見方 heading and shares its line.
        g.DrawString(WelbeRa.Notes(13), New Font(StrFont, FontSize8), System.Drawing.Brushes.Black, KJ_StartX + Glass_head2_h2_ysen, KJ_StartY + KJ_Cnt * Glass_head2_h1_ysen)

        KJ_Cnt = KJ_Cnt + 1
        ' ご注意 has two lines: Notes(18) on the heading's own line and Notes(19) on the line below.
        g.DrawString("ご注意", New Font(StrFont, FontSize8), System.Drawing.Brushes.Black, KJ_StartX, KJ_StartY + KJ_Cnt * Glass_head2_h1_ysen)
        g.DrawString(WelbeRa.Notes(18), New Font(StrFont, FontSize8), System.Drawing.Brushes.Black, KJ_StartX + Glass_head2_h2_ysen, KJ_StartY + KJ_Cnt * Glass_head2_h1_ysen)
        KJ_Cnt = KJ_Cnt + 1

        g.DrawString(WelbeRa.Notes(19), New Font(StrFont, FontSize8), System.Drawing.Brushes.Black, KJ_StartX + Glass_head2_h2_ysen, KJ_StartY + KJ_Cnt * Glass_head2_h1_ysen)
        KJ_Cnt = KJ_Cnt + 1

        ' KJ_Cnt now equals the number of note lines drawn: 7 for Siji_No 0 and 6 otherwise.
        ' Example: ct = 2 and Siji_No = 1 give a results table ending at 640, notes from 660, and
        ' PicBox_bottom = 660 + 6 * 20 = 780.
        PicBox_bottom = KJ_StartY + KJ_Cnt * Glass_head2_h1_ysen

        ' The width is always the fixed PicBox_W, and the height comes from the notes just drawn.
        ReqThickPictureBox.Size = New Size(PicBox_W, PicBox_bottom)

        ' A report taller than the box it started from is drawn again at the new size.
        If bmp.Width < PicBox_W Or bmp.Height < PicBox_bottom Then
            ' The undersized bitmap and its Graphics are released before the redraw. On re-entry
            ' the new bitmap takes the box size just set, and the background fill uses the
            ' PicBox_W and PicBox_bottom just computed.
            g.Dispose()
            bmp.Dispose()
            ' The recursive call repeats all the drawing on a fresh bitmap and assigns that bitmap
            ' to the box itself. This call therefore exits without touching the disposed bmp
            ' again.
            Result_display()
            Exit Sub
        End If
        ' The Graphics is released before the bitmap is handed over. The bitmap then lives on as
        ' the box's image.
        g.Dispose()

        ' The box now holds the finished sheet as its image, sized PicBox_W by PicBox_bottom or
        ' larger when the box started out larger.
        ReqThickPictureBox.Image = bmp

    End Sub
End Class
