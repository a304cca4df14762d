Partial Public Class Result_AvailJudge_wall
    Inherits Form

    ''' <summary>
    ''' Builds the whole report as one bitmap and shows it in ClipPictureBox. Table 1 holds the
    ''' project conditions. Table 2 holds glass size and build-up per row, and table 3 holds
    ''' loads and judgment per row. The wall and glass pictures go to the right and the notes go
    ''' below. Each table starts from the bottom of the one before it, so every y position
    ''' depends on the row count cj. All values are read from WelbeRa and from the fields cj,
    ''' PicBox_W and PicBox_bottom.
    ''' </summary>
    Private Sub Result_display_clip()

        '------- Clip --------------------------------------------
        Dim ClipBmp As New Bitmap(PicBox_W, PicBox_bottom)
        ' ClipBmp above is sized from PicBox_W and PicBox_bottom as they stand when this
        ' method is entered. This method assigns PicBox_W further down and PicBox_bottom only
        ' at the very end. So those new values reach the picture box size on this call, and
        ' reach the bitmap size only on the next call. GDI+ clips anything drawn past the
        ' bitmap edges.
        Dim ClipG As Graphics = Graphics.FromImage(ClipBmp)
        ' The region and its rectangle use the same PicBox_W and PicBox_bottom values as ClipBmp,
        ' read before PicBox_W is reassigned further down, so the white fill covers the bitmap
        ' exactly. Example: entering with 1130 and 650 gives a 1130 by 650 bitmap and a fill
        ' rectangle of the same size from (0, 0).
        Dim rgn As Region
        Dim rect As New Rectangle(0, 0, PicBox_W, PicBox_bottom)
        rgn = New Region(rect)
        ' Color.FromArgb(255, 255, 255, 255) is alpha 255 with full red, green and blue, which is
        ' opaque white. All later text is drawn with Brushes.Black on top of it.
        Dim brushW As New SolidBrush(Color.FromArgb(255, 255, 255, 255))
        ' A new Bitmap starts with every pixel at ARGB 0, which is transparent. Filling the
        ' whole rectangle with opaque white gives the report a solid background before
        ' anything is drawn on it.
        ClipG.FillRegion(brushW, rgn)
        ' The brush and region are released as soon as the fill is done, because nothing later
        ' draws with them. Later text uses Brushes.Black, and every line builds its own Pen.
        brushW.Dispose()
        rgn.Dispose()

        ' stringFormat1 centres text both ways on the point given, so every call that passes
        ' it supplies a cell centre rather than a corner. These are class-level objects, so
        ' the alignment set here stays on them after this method returns.
        stringFormat1.Alignment = StringAlignment.Center
        ' With LineAlignment centred as well, the y passed with stringFormat1 is the middle of the
        ' text height. That is why every table y below is computed as (top + bottom) / 2 of a row
        ' band rather than as the top of a cell.
        stringFormat1.LineAlignment = StringAlignment.Center
        ' stringFormat2 is given horizontal centring only. Its vertical alignment stays as it
        ' already is on that shared object.
        stringFormat2.Alignment = StringAlignment.Center

        ' Font sizes are in points. FontSize_M is used for all table text, FontSize_S only for
        ' one roughness name, FontSize_Min for the notes, and FontSize_SS for the raised "2".
        Dim FontSize_M As Single
        ' FontSize_S is used in one place only: the 地表面粗度区分 value when Sodo_No is 1.
        Dim FontSize_S As Single
        Dim FontSize_Min As Single
        Dim Font_Name As String
        ' FontSize_SS (7 points) is smaller than FontSize_M (10 points), so the separately drawn 2
        ' after "m" reads as an exponent rather than as a full-size digit.
        Dim FontSize_SS As Single
        ' These offsets are added to the centre point of the unit text, not to a corner. The
        ' raised 2 is also drawn with stringFormat1, so it is centred on the shifted point.
        Dim _subscript_Large_X As Single
        Dim _subscript_Large_Y As Single
        Dim line_space As Single

        ' FontSize_M is the size for every table string. The 20-high header rows and the 50- and
        ' 40-high data rows are laid out around this one size.
        FontSize_M = 10.0
        FontSize_S = 8.5
        FontSize_Min = 8.0
        ' Font_Name is the single family for every string in the report, Japanese labels and data
        ' alike. Each DrawString call builds a new Font from it with one of the sizes above.
        Font_Name = "MS UI Gothic"
        FontSize_SS = 7
        ' The small "2" of m² and N/m² is drawn as its own string over the blank spaces left
        ' inside "[m  ]" and "[N/m  ]". The X value moves it right and the negative Y raises
        ' it. "[m  ]" uses the offset once (4 right, 3 up). The wider "[N/m  ]" uses three
        ' times X, which is 12 right.
        _subscript_Large_X = 4
        _subscript_Large_Y = -3
        line_space = 20.0

        ' Width is fixed at 1130. The widest layout (Siji_No 0, flag off) puts the right edge
        ' of the wall picture at 1129.
        PicBox_W = 1130

        '--- layout values ---------------------------------------
        Dim lost_l1 As Single = 10.0
        ' Table 1 starts at the top of the bitmap; its title row covers y 0 to 20.
        Dim table1_t As Single = 0.0
        ' table1_w1 to table1_w3 are the only inputs to the table 1 column positions. Widening one
        ' shifts every column to its right. Table 1 has to stay left of x 716, where the TLG
        ' picture starts for Siji_No 0 with the flag off.
        Dim table1_w1 As Single = 80.0
        Dim table1_w2 As Single = 200.0
        Dim table1_w3 As Single = 340.0
        ' One height serves all 12 rows of table 1, so the table ends at 12 × 20 = 240. Every
        ' later y (tables 2 and 3, notes and the picture height) builds on that value.
        Dim table1_h As Single = 20.0
        ' lost_t moves top-left-aligned text 5 down from the row line above it, inside a
        ' 20-high row.
        Dim lost_t As Single = 5.0
        ' lost_l2 is added to lost_l1 to give table2_l. At 0, the "＃" column of table 2 starts at
        ' the same x 10 as table 1.
        Dim lost_l2 As Single = 0.0
        ' Vertical gaps of 20 separate the tables. Data rows are 50 high in table 2 to fit
        ' three text lines and 40 high in table 3 for one line.
        Dim table2_gap As Single = 20.0
        ' table2_h is the height of each of the three header rows of table 2. Together they make a
        ' 60-high header, from table2_t to table2_t3.
        Dim table2_h As Single = 20.0
        Dim table2_row_h As Single = 50.0
        Dim lost_l3 As Single = 5.0
        Dim lost_l4 As Single = 5.0
        ' table2_w1 to table2_w6 set the six columns left of the glass composition. From x 10 they
        ' reach table2_m6 = 10 + 50 + 50 + 60 + 50 + 50 + 50 = 320 with the ground-height column,
        ' or 260 without it.
        Dim table2_w1 As Single = 50.0
        Dim table2_w2 As Single = 50.0
        Dim table2_w3 As Single = 60.0
        Dim table2_w4 As Single = 50.0
        Dim table2_w5 As Single = 50.0
        Dim table2_w6 As Single = 50.0

        ' red_line_h1 to red_line_h12 are added to x positions in table 2, so they act as the
        ' column widths of the glass-composition area, read from the outdoor side. With the
        ' defaults (Siji_No 0) they form three groups of pane 75, gap 26, pane 72, joined by
        ' 30-wide columns. The total is 75+26+72+30+75+26+72+30+75+26+72 = 579.
        Dim red_line_h1 As Single = 75.0
        ' Group 1 of the Siji_No 0 layout is red_line_h1 to red_line_h3, 75 + 26 + 72 = 173 wide,
        ' running from table2_m6 = 320 to table2_m9 = 493 with the flag off.
        Dim red_line_h2 As Single = 26.0
        Dim red_line_h3 As Single = 72.0
        ' red_line_h4 and red_line_h8 are the 30-wide between-group columns, m9 to m10 and m13 to
        ' m14. A gap that the gap letters move between groups is written there, centred 15 in from
        ' each edge.
        Dim red_line_h4 As Single = 30.0
        Dim red_line_h5 As Single = 75.0
        Dim red_line_h6 As Single = 26.0
        Dim red_line_h7 As Single = 72.0
        Dim red_line_h8 As Single = 30.0
        Dim red_line_h9 As Single = 75.0
        Dim red_line_h10 As Single = 26.0
        Dim red_line_h11 As Single = 72.0
        ' red_line_h12 starts at 0, so table2_r equals table2_m17 unless the Siji_No 3 to 6 test
        ' below raises it.
        Dim red_line_h12 As Single = 0.0

        ' For any nonzero Siji_No the composition area has only two groups. The widths run
        ' 80/40/80, then 40, then 80/40/80, for a total of 440. red_line_h8 to red_line_h11
        ' become 0, so table2_m13 to table2_m17 all fall on one x, and table2_m13 is the right
        ' edge that branch uses.
        If WelbeRa.Siji_No <> 0 Then
            ' In this layout each side is pane 80, gap 40, pane 80, so 200 wide. Outdoor runs from
            ' table2_m6 = 320 to table2_m9 = 520, the middle column is 520 to 560, and indoor runs
            ' from 560 to table2_m13 = 760 with the flag off.
            red_line_h1 = 80.0
            red_line_h2 = 40.0
            red_line_h3 = 80.0
            red_line_h4 = 40.0
            red_line_h5 = 80.0
            red_line_h6 = 40.0
            red_line_h7 = 80.0
            red_line_h8 = 0.0
            red_line_h9 = 0.0
            red_line_h10 = 0.0
            red_line_h11 = 0.0
        End If

        ' red_line_h12 is not a drawn column. It only pads table2_r by 50 for Siji_No 3 to 6,
        ' and it matters only through image_l, where the pictures are placed.
        If WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Or WelbeRa.Siji_No = 6 Then red_line_h12 = 50.0

        ' lost_l5 offsets table 3 from lost_l1 the same way lost_l2 offsets table 2. Both are 0,
        ' so tables 1 to 3 and the notes share the left x 10.
        Dim lost_l5 As Single = 0.0
        ' table3_gap is the space between the bottom row line of table 2 and the top line of table
        ' 3. Changing it moves table 3, the notes and the final picture height by the same amount.
        Dim table3_gap As Single = 20.0
        Dim table3_h As Single = 20.0
        ' Each table 3 data row is 40 high, so cj rows add 40·cj to the picture height, on top of
        ' 50·cj from table 2. Example: cj 3 adds 150 + 120 = 270.
        Dim table3_row_h As Single = 40.0
        Dim lost_l6 As Single = 5.0
        Dim lost_l7 As Single = 5.0
        ' Table 3 widths are ＃ 50, floor 50 and two size columns of 50. Then come three load
        ' groups, each of design load 60, allowable load 60, judgment 45 and deflection 50, so
        ' each group is 215 wide, or 165 when the deflection width is 0.
        Dim table3_w1 As Single = 50.0
        Dim table3_w2 As Single = 50.0
        Dim table3_w3 As Single = 50.0
        Dim table3_w4 As Single = 50.0
        Dim table3_w5 As Single = 60.0
        Dim table3_w6 As Single = 60.0
        Dim table3_w7 As Single = 45.0
        Dim table3_w8 As Single = 50.0
        Dim table3_w9 As Single = 60.0
        Dim table3_w10 As Single = 60.0
        Dim table3_w11 As Single = 45.0
        Dim table3_w12 As Single = 50.0
        Dim table3_w13 As Single = 60.0
        Dim table3_w14 As Single = 60.0
        Dim table3_w15 As Single = 45.0
        Dim table3_w16 As Single = 50.0

        ' With Siji_No 0 the three deflection columns get zero width, so each boundary falls
        ' on the one before. Example: table3_m8 equals table3_m7 at 375. Deflection values are
        ' written only for Siji_No 1 or 2.
        If WelbeRa.Siji_No = 0 Then
            ' The deflection headers and values are gated on Siji_No 1 or 2, not on these widths.
            ' For Siji_No 3 to 6 the three deflection columns keep their width of 50 and nothing
            ' is written in them.
            table3_w8 = 0.0
            table3_w12 = 0.0
            table3_w16 = 0.0
        End If

        ' The pictures are stretched to these fixed sizes, whatever size the source images
        ' have.
        Dim image_margin As Single = 20.0
        ' Both the TLG and wall pictures are 148 high and are placed with their tops at table1_m1
        ' = 20. Both therefore end at y 168, above table 2, which starts at 260.
        Dim TLGImage_W As Integer = 149
        Dim TLGImage_H As Integer = 148
        Dim WallImage_W As Integer = 210
        Dim WallImage_H As Integer = 148
        ' The abbreviation picture, placed at table2_t = 260, ends at y 500. The picture height is
        ' set only from the notes, so a short report can end above 500. Example: cj 0 with Siji_No
        ' 0 puts the notes at 20, and 7 lines give a height of 160.
        Dim GlasAbbrImage_W As Integer = 180
        Dim GlasAbbrImage_H As Integer = 240
        ' These two offsets place the first note line relative to the left margin shared with the
        ' tables, and relative to the bottom line of table 3.
        Dim NotesMargin_l_plus As Single = 0.0
        Dim NotesMargin_t_plus As Single = 20.0
        ' Notes run on a 20 spacing. Note texts are indented 70 from the section titles.
        Dim notes_line_space As Single = 20.0
        ' Note texts start at x 10 + 70 = 80, and section titles start at x 10. A section title
        ' wider than 70 at FontSize_Min would run under its own text.
        Dim notes_indent As Single = 70.0

        '--- table 1 rows and columns ----------------------------
        Dim table1_m1 As Single = table1_t + 1 * table1_h
        ' table1_m1 above and these values are the y positions of the row lines, 20 apart from
        ' table1_t: m1 = 20 up to m12 = 240.
        Dim table1_m2 As Single = table1_t + 2 * table1_h
        Dim table1_m3 As Single = table1_t + 3 * table1_h
        Dim table1_m4 As Single = table1_t + 4 * table1_h
        Dim table1_m5 As Single = table1_t + 5 * table1_h
        Dim table1_m6 As Single = table1_t + 6 * table1_h
        Dim table1_m7 As Single = table1_t + 7 * table1_h
        Dim table1_m8 As Single = table1_t + 8 * table1_h
        Dim table1_m9 As Single = table1_t + 9 * table1_h
        Dim table1_m10 As Single = table1_t + 10 * table1_h
        Dim table1_m11 As Single = table1_t + 11 * table1_h
        ' table1_m12 = 240 is the bottom line of table 1 and the base from which table2_t is
        ' measured. Adding a row here would push tables 2 and 3, the abbreviation picture and the
        ' notes down.
        Dim table1_m12 As Single = table1_t + 12 * table1_h

        ' Table 1 columns: row titles at x 10, sub-titles at table1_c1 = 90, values at
        ' table1_c2 = 290, right edge table1_r = 630.
        Dim table1_c1 As Single = lost_l1 + table1_w1
        ' table1_c2 = 290 is the x where every table 1 value starts, including the "-"
        ' placeholders when Wind_load_set_Flag is set.
        Dim table1_c2 As Single = table1_c1 + table1_w2
        ' table1_r = 630 is used only as the right end of the table 1 row lines. Text is drawn at
        ' a point with no clipping rectangle, so a long value can run past x 630.
        Dim table1_r As Single = table1_c2 + table1_w3

        ' The building name is appended straight after the title with no separator.
        ClipG.DrawString("板ガラスの耐風圧検討" & WelbeRa.Bldg_name, New Font(Font_Name, FontSize_M), Brushes.Black, lost_l1, table1_t + lost_t)

        ' These calls pass no StringFormat, so the point is the top-left corner of the text.
        ClipG.DrawString("検討部位", New Font(Font_Name, FontSize_M), Brushes.Black, lost_l1, table1_m1 + lost_t)
        ' The value in this 支持方法 row comes from Siji_Houhou(Siji_No). The same Siji_No picks the
        ' table 2 layout, the table 3 deflection columns and the note lines further down.
        ClipG.DrawString("支持方法", New Font(Font_Name, FontSize_M), Brushes.Black, lost_l1, table1_m2 + lost_t)
        ClipG.DrawString("計算内容", New Font(Font_Name, FontSize_M), Brushes.Black, lost_l1, table1_m3 + lost_t)
        ' 設計荷重 is the left title for the block from table1_m4 to table1_m12. Its eight sub-titles
        ' go in the middle column just below.
        ClipG.DrawString("設計荷重", New Font(Font_Name, FontSize_M), Brushes.Black, lost_l1, table1_m4 + lost_t)

        ' The rows of the "設計荷重" block carry their own sub-titles in the middle column. Its
        ' left cell in row 4 heads all rows 4 to 11.
        ClipG.DrawString("建設予定地", New Font(Font_Name, FontSize_M), Brushes.Black, table1_c1, table1_m4 + lost_t)
        ClipG.DrawString("基準風速", New Font(Font_Name, FontSize_M), Brushes.Black, table1_c1, table1_m5 + lost_t)
        ClipG.DrawString("建物の型", New Font(Font_Name, FontSize_M), Brushes.Black, table1_c1, table1_m6 + lost_t)
        ' The value for H is Hi passed through Format2. The same Hi also enters the a' calculation
        ' below.
        ClipG.DrawString("建物の高さと軒の高さとの平均H", New Font(Font_Name, FontSize_M), Brushes.Black, table1_c1, table1_m7 + lost_t)
        ClipG.DrawString("建物の短辺長さb", New Font(Font_Name, FontSize_M), Brushes.Black, table1_c1, table1_m8 + lost_t)
        ' The a' row shows Haba2, which is computed just below from both Hi and Haba. Its value
        ' therefore depends on the inputs of the H and b rows.
        ClipG.DrawString("隅角部のコーナーからの幅a'", New Font(Font_Name, FontSize_M), Brushes.Black, table1_c1, table1_m9 + lost_t)
        ClipG.DrawString("地表面粗度区分", New Font(Font_Name, FontSize_M), Brushes.Black, table1_c1, table1_m10 + lost_t)
        ClipG.DrawString("再現期間", New Font(Font_Name, FontSize_M), Brushes.Black, table1_c1, table1_m11 + lost_t)

        ' a' is one tenth of the smaller of Haba and 2·Hi. Example: Haba 30 and Hi 12 give
        ' min(30, 24) = 24, so a' is 2.4.
        Dim Side_short As Single = 2 * WelbeRa.Hi
        ' When Haba equals 2·Hi the test fails and 2·Hi is kept, which is the same number.
        ' Example: Haba 20 and Hi 8 give 2·Hi = 16, which is less than 20, so Side_short stays 16
        ' and a' is 1.6.
        If WelbeRa.Haba < Side_short Then Side_short = WelbeRa.Haba

        ' The 0.1 factor applies to a' only; Hi2 and Haba3 show Hi and Haba unscaled, each
        ' through the format string WelbeRa gives.
        Dim Haba2 As String = Format(Side_short * 0.1, WelbeRa.Format1)
        ' Format here is the VB Format function, so the digits shown come from the WelbeRa.Format1
        ' pattern. Format1 is used only for a', while Format2 serves both H and b.
        Dim Hi2 As String = Format(WelbeRa.Hi, WelbeRa.Format2)
        Dim Haba3 As String = Format(WelbeRa.Haba, WelbeRa.Format2)

        ' The three names are looked up by the selected index numbers, which must lie inside
        ' each list.
        ClipG.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(Font_Name, FontSize_M), Brushes.Black, table1_c1, table1_m1 + lost_t)
        ' Siji_No is read here as an index into Siji_Houhou. Below it acts as a switch for the
        ' table 2 layout, the table 3 header height, the deflection columns and the notes.
        ClipG.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(Font_Name, FontSize_M), Brushes.Black, table1_c1, table1_m2 + lost_t)
        ' Cal_Name is indexed by Cal_No, which is read only here in this method.
        ClipG.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(Font_Name, FontSize_M), Brushes.Black, table1_c1, table1_m3 + lost_t)

        ' With Wind_load_set_Flag set, all eight condition rows show "-"; the ElseIf is simply
        ' the opposite case.
        If Not WelbeRa.Wind_load_set_Flag Then
            ' The site, prefecture and city, is shown only when V0_set_Flag is set. V0 itself
            ' is printed in both cases.
            If WelbeRa.V0_set_Flag Then
                ' Prefecture and city are joined with a single space into one string at table1_c2.
                ClipG.DrawString(WelbeRa.disp_pref & " " & WelbeRa.disp_city, New Font(Font_Name, FontSize_M), Brushes.Black, table1_c2, table1_m4 + lost_t)
            Else
                ClipG.DrawString("-", New Font(Font_Name, FontSize_M), Brushes.Black, table1_c2, table1_m4 + lost_t)
            End If
            ' V0 is joined by string concatenation, so it prints in VB's default text form for its
            ' type, followed by two spaces and the unit.
            ClipG.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(Font_Name, FontSize_M), Brushes.Black, table1_c2, table1_m5 + lost_t)

            ' The 建物の型 row takes its text from Tmono_Name(Tmono_No). Tmono_No must be a valid
            ' index whenever the flag is off.
            ClipG.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(Font_Name, FontSize_M), Brushes.Black, table1_c2, table1_m6 + lost_t)

            ' Hi2, Haba3 and Haba2 are each followed by two spaces and "[m]", the same layout as
            ' the V0 row above.
            ClipG.DrawString(Hi2 & "  [m]", New Font(Font_Name, FontSize_M), Brushes.Black, table1_c2, table1_m7 + lost_t)

            ClipG.DrawString(Haba3 & "  [m]", New Font(Font_Name, FontSize_M), Brushes.Black, table1_c2, table1_m8 + lost_t)

            ClipG.DrawString(Haba2 & "  [m]", New Font(Font_Name, FontSize_M), Brushes.Black, table1_c2, table1_m9 + lost_t)

            ' Only roughness class 1 is drawn at FontSize_S (8.5); all other classes use
            ' FontSize_M.
            If WelbeRa.Sodo_No = 1 Then
                ClipG.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(Font_Name, FontSize_S), Brushes.Black, table1_c2, table1_m10 + lost_t)
            Else
                ClipG.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(Font_Name, FontSize_M), Brushes.Black, table1_c2, table1_m10 + lost_t)
            End If

            ' With RepPer_Flag the return period is a name from Sai_Name. Without it, sai_dir
            ' is printed as CStr converts it.
            If WelbeRa.RepPer_Flag Then
                ' Sai_No is read only when RepPer_Flag is set. Otherwise the cell shows sai_dir.
                ClipG.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(Font_Name, FontSize_M), Brushes.Black, table1_c2, table1_m11 + lost_t)
            Else
                ' CStr of sai_dir prints the value with no unit after it, unlike the V0, H, b and
                ' a' rows above.
                ClipG.DrawString(CStr(WelbeRa.sai_dir), New Font(Font_Name, FontSize_M), Brushes.Black, table1_c2, table1_m11 + lost_t)
            End If

        ElseIf WelbeRa.Wind_load_set_Flag Then
            ' These eight "-" cells fill rows 4 to 11, the same cells the other branch fills with
            ' values. The middle-column titles for those rows are drawn before the If, so they
            ' appear in both cases.
            ClipG.DrawString("-", New Font(Font_Name, FontSize_M), Brushes.Black, table1_c2, table1_m4 + lost_t)
            ClipG.DrawString("-", New Font(Font_Name, FontSize_M), Brushes.Black, table1_c2, table1_m5 + lost_t)
            ClipG.DrawString("-", New Font(Font_Name, FontSize_M), Brushes.Black, table1_c2, table1_m6 + lost_t)
            ClipG.DrawString("-", New Font(Font_Name, FontSize_M), Brushes.Black, table1_c2, table1_m7 + lost_t)
            ClipG.DrawString("-", New Font(Font_Name, FontSize_M), Brushes.Black, table1_c2, table1_m8 + lost_t)
            ClipG.DrawString("-", New Font(Font_Name, FontSize_M), Brushes.Black, table1_c2, table1_m9 + lost_t)
            ClipG.DrawString("-", New Font(Font_Name, FontSize_M), Brushes.Black, table1_c2, table1_m10 + lost_t)
            ClipG.DrawString("-", New Font(Font_Name, FontSize_M), Brushes.Black, table1_c2, table1_m11 + lost_t)
        End If

        ' Lines of 2 pixels at table1_m1, table1_m4 and table1_m12 frame the title and the two
        ' groups. The inner lines for rows 5 to 11 start at table1_c1, so the left "設計荷重" cell
        ' stays one merged cell over rows 4 to 11. Table 1 has no vertical lines.
        ClipG.DrawLine(New Pen(Color.Black, 2), lost_l1, table1_m1, table1_r, table1_m1)
        ClipG.DrawLine(New Pen(Color.Black), lost_l1, table1_m2, table1_r, table1_m2)
        ClipG.DrawLine(New Pen(Color.Black), lost_l1, table1_m3, table1_r, table1_m3)
        ClipG.DrawLine(New Pen(Color.Black, 2), lost_l1, table1_m4, table1_r, table1_m4)
        ClipG.DrawLine(New Pen(Color.Black), table1_c1, table1_m5, table1_r, table1_m5)
        ClipG.DrawLine(New Pen(Color.Black), table1_c1, table1_m6, table1_r, table1_m6)
        ClipG.DrawLine(New Pen(Color.Black), table1_c1, table1_m7, table1_r, table1_m7)
        ClipG.DrawLine(New Pen(Color.Black), table1_c1, table1_m8, table1_r, table1_m8)
        ClipG.DrawLine(New Pen(Color.Black), table1_c1, table1_m9, table1_r, table1_m9)
        ClipG.DrawLine(New Pen(Color.Black), table1_c1, table1_m10, table1_r, table1_m10)
        ClipG.DrawLine(New Pen(Color.Black), table1_c1, table1_m11, table1_r, table1_m11)
        ' The width-2 pen is centred on y 240, so this bottom line covers about 239 to 241. Table
        ' 2 starts 20 lower, at 260.
        ClipG.DrawLine(New Pen(Color.Black, 2), lost_l1, table1_m12, table1_r, table1_m12)

        '--- table 2 : glass build-up ----------------------------
        Dim table2_t As Single = table1_m12 + table2_gap
        ' table2_t is 240 + 20 = 260. The header rows start at 260, 280 and 300, and data rows
        ' start at table2_t3 = 320.
        Dim table2_t1 As Single = table2_t + 1 * table2_h
        ' table2_t1 = 280 and table2_t2 = 300 are the internal header lines. Titles spanning all
        ' three header rows are centred at (table2_t + table2_t3) / 2 = 290.
        Dim table2_t2 As Single = table2_t + 2 * table2_h
        Dim table2_t3 As Single = table2_t + 3 * table2_h

        ' Table 2 columns for Siji_No 0 with the flag off: m1 60, m2 110, m3 170, m4 220, m5
        ' 270, m6 320, m7 395, m9 493, m10 523, m13 696, m14 726 and m17 899.
        Dim table2_l As Single = lost_l1 + lost_l2
        ' table2_m1 to table2_m6 are running sums of the widths above. A change to one width moves
        ' every later boundary, and the pictures whose x is taken from them.
        Dim table2_m1 As Single = table2_l + table2_w1
        Dim table2_m2 As Single = table2_m1 + table2_w2
        ' table2_m3 is declared without a value and is set by the If just below.
        Dim table2_m3 As Single
        ' With Wind_load_set_Flag the ground-height column gets zero width. Every column from
        ' table2_m3 on moves 60 left, and height values are not written.
        If Not WelbeRa.Wind_load_set_Flag Then
            table2_m3 = table2_m2 + table2_w3
        Else
            ' With the flag set, table2_m3 equals table2_m2 = 110, so table2_m6 is 260 and, for
            ' Siji_No 0, table2_m17 is 839.
            table2_m3 = table2_m2
        End If
        Dim table2_m4 As Single = table2_m3 + table2_w4
        Dim table2_m5 As Single = table2_m4 + table2_w5
        ' table2_m6 (320 with the flag off) is where the glass composition area starts in both
        ' layouts.
        Dim table2_m6 As Single = table2_m5 + table2_w6
        ' From table2_m6 on, the boundaries add the red_line_h widths chosen by Siji_No. For
        ' Siji_No 0 with the flag off they are 395, 421, 493, 523, 598, 624, 696, 726, 801, 827
        ' and 899.
        Dim table2_m7 As Single = table2_m6 + red_line_h1
        Dim table2_m8 As Single = table2_m7 + red_line_h2
        Dim table2_m9 As Single = table2_m8 + red_line_h3
        Dim table2_m10 As Single = table2_m9 + red_line_h4
        Dim table2_m11 As Single = table2_m10 + red_line_h5
        Dim table2_m12 As Single = table2_m11 + red_line_h6
        Dim table2_m13 As Single = table2_m12 + red_line_h7
        Dim table2_m14 As Single = table2_m13 + red_line_h8
        Dim table2_m15 As Single = table2_m14 + red_line_h9
        Dim table2_m16 As Single = table2_m15 + red_line_h10
        Dim table2_m17 As Single = table2_m16 + red_line_h11
        ' table2_r ends no line and no text. It is read only when image_l is worked out, for the
        ' picture placement.
        Dim table2_r As Single = table2_m17 + red_line_h12

        ' table2_b is assigned only inside the two row loops. After the If block it holds the
        ' bottom of row cj, which table 3 starts from.
        Dim table2_b As Single

        ' Two layouts. Siji_No 0 has three glass groups headed 層1, 層2 and 層3 between table2_m6
        ' and table2_m17. Every other Siji_No has an outdoor group and an indoor group between
        ' table2_m6 and table2_m13.
        If WelbeRa.Siji_No = 0 Then
            ' The "＃" and floor titles are centred over all three header rows. The
            ' ground-height title is split into one line per header row.
            ClipG.DrawString("＃", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_l + table2_m1) / 2, (table2_t + table2_t3) / 2, stringFormat1)
            ' With the flag off, the second column is titled 階数 and a three-line title sits over
            ' the height column. With the flag on, the second column is titled 層 and no height
            ' title is drawn, because that column then has zero width.
            If Not WelbeRa.Wind_load_set_Flag Then
                ClipG.DrawString("階数", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m1 + table2_m2) / 2, (table2_t + table2_t3) / 2, stringFormat1)
                ' The three parts of the height title are centred in the three 20-high header
                ' rows, at y 270, 290 and 310, and at x (110 + 170) / 2 = 140.
                ClipG.DrawString("地盤面か", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m2 + table2_m3) / 2, (table2_t + table2_t1) / 2, stringFormat1)
                ClipG.DrawString("らの高さ", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m2 + table2_m3) / 2, (table2_t1 + table2_t2) / 2, stringFormat1)
                ClipG.DrawString("[m]", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m2 + table2_m3) / 2, (table2_t2 + table2_t3) / 2, stringFormat1)
            Else
                ' 層 takes the place of 階数, centred over all three header rows at y 290 and x (60 +
                ' 110) / 2 = 85.
                ClipG.DrawString("層", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m1 + table2_m2) / 2, (table2_t + table2_t3) / 2, stringFormat1)
            End If

            ' Header row 1 holds group titles, row 2 sub-titles, and row 3 units and group
            ' labels. Size values use dispW_K_G_size index 0, 1 and 2 for width, height and
            ' area.
            ClipG.DrawString("ガラス寸法", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m3 + table2_m6) / 2, (table2_t + table2_t1) / 2, stringFormat1)
            ' ガラス寸法 spans m3 to m6 on the first header row. 幅, 高さ and 面積 each get one 50-wide cell
            ' on the second row.
            ClipG.DrawString("幅", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m3 + table2_m4) / 2, (table2_t1 + table2_t2) / 2, stringFormat1)
            ClipG.DrawString("高さ", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m4 + table2_m5) / 2, (table2_t1 + table2_t2) / 2, stringFormat1)
            ClipG.DrawString("面積", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m5 + table2_m6) / 2, (table2_t1 + table2_t2) / 2, stringFormat1)
            ' The unit labels sit on the third header row, at y (300 + 320) / 2 = 310.
            ClipG.DrawString("[mm]", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m3 + table2_m4) / 2, (table2_t2 + table2_t3) / 2, stringFormat1)
            ClipG.DrawString("[mm]", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m4 + table2_m5) / 2, (table2_t2 + table2_t3) / 2, stringFormat1)
            ' The two spaces in "[m  ]" are where the raised "2" is drawn next.
            ClipG.DrawString("[m  ]", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m5 + table2_m6) / 2, (table2_t2 + table2_t3) / 2, stringFormat1)
            ' The raised 2 is centred at (m5 + m6) / 2 + 4 and 310 − 3. With the flag off that is
            ' x (270 + 320) / 2 + 4 = 299 and y 307.
            ClipG.DrawString("2", New Font(Font_Name, FontSize_SS), Brushes.Black, (table2_m5 + table2_m6) / 2 + _subscript_Large_X, (table2_t2 + table2_t3) / 2 + _subscript_Large_Y, stringFormat1)
            ' The composition title spans m6 to m17. On the second row, the outdoor arrow sits
            ' over m6 to m8 and the note over m8 to m15 (upper lines are glass kind, lower
            ' line is thickness in mm). The indoor arrow sits over m15 to m17.
            ClipG.DrawString("ガラス構成", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m17) / 2, (table2_t + table2_t1) / 2, stringFormat1)
            ' ←室外側 is centred over the first pane and gap columns of group 1, at x (320 + 421) / 2
            ' = 370.5 with the flag off. The long note beside it is centred at (421 + 801) / 2 =
            ' 611.
            ClipG.DrawString("←室外側", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m8) / 2, (table2_t1 + table2_t2) / 2, stringFormat1)
            ClipG.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m15) / 2, (table2_t1 + table2_t2) / 2, stringFormat1)
            ' 室内側→ is centred over the last gap and pane of group 3, at x (801 + 899) / 2 = 850
            ' with the flag off.
            ClipG.DrawString("室内側→", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m15 + table2_m17) / 2, (table2_t1 + table2_t2) / 2, stringFormat1)
            ' 層1 spans m6 to m9, 層2 spans m10 to m13 and 層3 spans m14 to m17. The 30-wide
            ' columns m9 to m10 and m13 to m14 hold "-" here and the between-group gaps in
            ' data rows.
            ClipG.DrawString("層1", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m9) / 2, (table2_t2 + table2_t3) / 2, stringFormat1)
            ClipG.DrawString("-", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t2 + table2_t3) / 2, stringFormat1)
            ClipG.DrawString("層2", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m13) / 2, (table2_t2 + table2_t3) / 2, stringFormat1)
            ClipG.DrawString("-", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m13 + table2_m14) / 2, (table2_t2 + table2_t3) / 2, stringFormat1)
            ClipG.DrawString("層3", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m17) / 2, (table2_t2 + table2_t3) / 2, stringFormat1)

            ' The grid starts at table2_m1, so the "＃" column has no border. The line at
            ' table2_t1 runs only under the size title, and the line at table2_t2 only under
            ' the composition title.
            ClipG.DrawLine(New Pen(Color.Black), table2_m1, table2_t, table2_m17, table2_t)
            ClipG.DrawLine(New Pen(Color.Black), table2_m3, table2_t1, table2_m6, table2_t1)
            ' The line at table2_t2 = 300 starts at m6. Under the size titles, the sub-title row
            ' and the unit row therefore share one cell with no border between them.
            ClipG.DrawLine(New Pen(Color.Black), table2_m6, table2_t2, table2_m17, table2_t2)
            ' The line at table2_t3 = 320 closes the header from m1 to m17, and the data rows
            ' follow below it.
            ClipG.DrawLine(New Pen(Color.Black), table2_m1, table2_t3, table2_m17, table2_t3)

            ' Rows run from 1 to cj, so every per-row array must hold entries 1..cj in its
            ' first index. When cj is below 1 the body never runs and table2_b keeps its
            ' initial 0. In that case table 3 starts at y 20, inside table 1.
            For i As Integer = 1 To cj
                ' Row i is centred at table2_t3 + (i - 0.5)·table2_row_h; row 1 is centred at
                ' 320 + 25 = 345.
                ClipG.DrawString(CStr(i), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_l + table2_m1) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h) / 2, stringFormat1)
                ' dispW_kaisuu(i) goes through CStr, so it prints in VB's default text form for
                ' its type. The sizes and glass names further on arrive already as strings.
                ClipG.DrawString(CStr(WelbeRa.dispW_kaisuu(i)), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m1 + table2_m2) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h) / 2, stringFormat1)
                ' Height values are written only with the flag off, which matches the zero-width
                ' height column when the flag is set.
                If Not WelbeRa.Wind_load_set_Flag Then ClipG.DrawString(CStr(WelbeRa.dispW_Grnd_GlsTop_h(i)), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m2 + table2_m3) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h) / 2, stringFormat1)
                ' Sizes are taken as prepared strings from dispW_K_G_size; nothing is
                ' formatted here.
                ClipG.DrawString(WelbeRa.dispW_K_G_size(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m3 + table2_m4) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h) / 2, stringFormat1)
                ClipG.DrawString(WelbeRa.dispW_K_G_size(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m4 + table2_m5) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h) / 2, stringFormat1)
                ' Index 2 is the area, centred in the 面積 column at x (270 + 320) / 2 = 295 with
                ' the flag off.
                ClipG.DrawString(WelbeRa.dispW_K_G_size(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m5 + table2_m6) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h) / 2, stringFormat1)

                ' disp_Num_glass(i) = n means panes 0..n and gaps 0..n-1 are written, so n+1
                ' panes. A pane cell has three lines: dispW_G_name2(i, k, 0), dispW_G_name2(i,
                ' k, 1) and dispW_G_NomThick(i, k). They sit at row centre - row_h/3, row
                ' centre and row centre + row_h/3. With table2_row_h 50 in row 1 that is
                ' 328.3, 345 and 361.7. A gap cell has two lines, dispW_G_G_gap above and
                ' dispW_G_G_gapL below, at the outer two positions. n = 0 writes a single pane
                ' in the first column.
                If WelbeRa.disp_Num_glass(i) = 0 Then
                    ' For every pane count, pane 0 is written in the m6 to m7 column. That column
                    ' is centred at x (320 + 395) / 2 = 357.5 with the flag off, and at 297.5 with
                    ' it on.
                    ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                    ' The 0.0 term puts this middle line on the row centre: 345 in row 1, 395 in
                    ' row 2.
                    ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                    ' Thickness is the third line of the pane cell, at 361.7 in row 1.
                    ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                End If
                '-------------------------------
                If WelbeRa.disp_Num_glass(i) = 1 Then
                    ' With one gap, the value "A" or "L" puts the gap into the between-group
                    ' column m9-m10, and the second pane opens group 2 at m10-m11. Any other
                    ' value keeps both panes in group 1, with the gap at m7-m8 and the second
                    ' pane at m8-m9.
                    If WelbeRa.dispW_G_G_gap(i, 0) = "A" Or WelbeRa.dispW_G_G_gap(i, 0) = "L" Then
                        ' Pane 0 is in the same place in both branches; only the gap and the
                        ' second pane move.
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ' Gap text goes in the 30-wide column from m9 to m10, centred at x (493 +
                        ' 523) / 2 = 508 with the flag off. Only the upper and lower line
                        ' positions are used, so the middle of the gap cell stays empty.
                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ' Pane 1 opens group 2 at m10 to m11, centred at x (523 + 598) / 2 = 560.5
                        ' with the flag off.
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                    Else
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ' Here gap 0 stays inside group 1 at m7 to m8, centred at x (395 + 421) /
                        ' 2 = 408 with the flag off.
                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m7 + table2_m8) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m7 + table2_m8) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ' Pane 1 closes group 1 at m8 to m9, centred at x (421 + 493) / 2 = 457,
                        ' and groups 2 and 3 stay empty.
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                    End If
                End If

                '---------------------
                If WelbeRa.disp_Num_glass(i) = 2 Then
                    ' Two gaps. When gap 0 is "A", pane 0 stands alone in group 1, gap 0 goes
                    ' between groups and pane 1 opens group 2 at m10-m11. If gap 1 is also
                    ' "A", pane 2 moves on to group 3 (gap at m13-m14, pane at m14-m15).
                    ' Otherwise pane 2 joins group 2 (gap at m11-m12, pane at m12-m13). Here
                    ' only "A" moves a pane; "L" is tested only in the one-gap case.
                    If WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                        ' Example with gap letters A and A: pane 0 at x 357.5, pane 1 at 560.5 and
                        ' pane 2 at (726 + 801) / 2 = 763.5, one pane in each group. Gaps 0 and 1
                        ' are at 508 and (696 + 726) / 2 = 711.
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ' Only the letter of gap 1 is read here. The between-group position of gap
                        ' 0 is already fixed by the outer test.
                        If WelbeRa.dispW_G_G_gap(i, 1) = "A" Then
                            ' Gap 1 goes to the second between-group column, m13 to m14, centred
                            ' at x 711 with the flag off.
                            ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m13 + table2_m14) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m13 + table2_m14) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ' Pane 2 opens group 3 at m14 to m15, centred at x 763.5 with the flag
                            ' off.
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        Else
                            ' Gap 1 stays inside group 2 at m11 to m12, centred at x (598 + 624) /
                            ' 2 = 611.
                            ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m11 + table2_m12) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m11 + table2_m12) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ' Pane 2 closes group 2 at m12 to m13, centred at x (624 + 696) / 2 =
                            ' 660, so group 3 stays empty.
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        End If
                    Else
                        ' When gap 0 is not "A", panes 0 and 1 fill group 1 and gap 1 is
                        ' written in the between-group column m9-m10. Pane 2 then opens group
                        ' 2 whatever gap 1 holds.
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ' Gap 0 sits inside group 1 at m7 to m8, at x 408 with the flag off.
                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m7 + table2_m8) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m7 + table2_m8) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ' Gap 1 takes the between column m9 to m10 whatever it holds;
                        ' dispW_G_G_gap(i, 1) is not tested on this path.
                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ' Pane 2 opens group 2 at m10 to m11 (x 560.5), and group 3 stays empty.
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                    End If
                End If
                '------------------------------------
                If WelbeRa.disp_Num_glass(i) = 3 Then
                    ' Three gaps, with gap 0 "A", so pane 0 stands alone in group 1. If gap 1
                    ' is "A" too, pane 1 stands alone in group 2 and panes 2 and 3 fill group
                    ' 3, with gap 2 at m15-m16. Otherwise panes 1 and 2 share group 2, gap 2
                    ' goes between groups 2 and 3, and pane 3 opens group 3 at m14-m15.
                    If WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                        ' Example with gap letters A, A and anything: panes 0 to 3 at x 357.5,
                        ' 560.5, 763.5 and (827 + 899) / 2 = 863. Gaps 0 to 2 are at 508, 711 and
                        ' (801 + 827) / 2 = 814.
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ' Only gap 1 is tested here. The letter of gap 2 is not read on this path,
                        ' whatever it holds.
                        If WelbeRa.dispW_G_G_gap(i, 1) = "A" Then
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m13 + table2_m14) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m13 + table2_m14) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m15 + table2_m16) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m15 + table2_m16) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ' Pane 3 closes group 3 at m16 to m17, centred at x 863, the last
                            ' column of the table.
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m16 + table2_m17) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m16 + table2_m17) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m16 + table2_m17) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        Else
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m11 + table2_m12) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m11 + table2_m12) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m13 + table2_m14) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m13 + table2_m14) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ' Pane 3 stands alone in group 3 at m14 to m15 (x 763.5), and the m15
                            ' to m17 columns stay empty.
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        End If
                    Else
                        ' When gap 0 is not "A", panes 0 and 1 fill group 1 and gap 1 always
                        ' goes between groups 1 and 2. Gap 2 "A" then sends pane 3 to group 3.
                        ' Any other value keeps panes 2 and 3 together in group 2.
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m7 + table2_m8) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m7 + table2_m8) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ' Only gap 2 is read on this path; the letter of gap 1 does not change
                        ' where anything goes.
                        If WelbeRa.dispW_G_G_gap(i, 2) = "A" Then
                            ' With gap 2 "A", pane 2 stands alone in group 2 at x 560.5, and pane
                            ' 3 alone in group 3 at x 763.5.
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m13 + table2_m14) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m13 + table2_m14) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        Else
                            ' Panes 2 and 3 go at x 560.5 and 660 with gap 2 at 611 between them.
                            ' Nothing is written from m13 to m17 for this row.
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m11 + table2_m12) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m11 + table2_m12) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        End If
                    End If
                End If '3
                '-----------------------------------------------------
                If WelbeRa.disp_Num_glass(i) = 4 Then
                    ' Four gaps, five panes. Each group holds at most two panes, so one group
                    ' gets a single pane and the gap letters decide which one. Gaps 0 and 2
                    ' "A" leave group 1 single. Gaps 1 and 2 "A" leave group 2 single. Gaps 1
                    ' and 3 "A" leave group 3 single, with pane 4 at m14-m15.
                    If WelbeRa.dispW_G_G_gap(i, 0) = "A" And WelbeRa.dispW_G_G_gap(i, 2) = "A" Then
                        ' Example for this first case: panes 0 to 4 at x 357.5, 560.5, 660, 763.5
                        ' and 863. The three cases are tested in order, so gaps 0, 1 and 2 all "A"
                        ' match this one.
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ' In this case gap 1 stays inside group 2, at m11 to m12 (x 611).
                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m11 + table2_m12) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m11 + table2_m12) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ' Gap 2 moves between groups 2 and 3, at m13 to m14 (x 711).
                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m13 + table2_m14) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m13 + table2_m14) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ' Gap 3 stays inside group 3, at m15 to m16 (x 814).
                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 3), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m15 + table2_m16) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 3), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m15 + table2_m16) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 4, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m16 + table2_m17) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 4, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m16 + table2_m17) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 4), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m16 + table2_m17) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                    ElseIf WelbeRa.dispW_G_G_gap(i, 1) = "A" And WelbeRa.dispW_G_G_gap(i, 2) = "A" Then
                        ' Second case: gap 0 stays in group 1 at m7 to m8 and gap 1 moves between
                        ' groups. Group 1 holds panes 0 and 1, and group 2 holds only pane 2.
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m7 + table2_m8) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m7 + table2_m8) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ' Gap 2 takes the second between column m13 to m14 (x 711), closing group
                        ' 2 after one pane at m10 to m11. The m11 to m13 columns stay empty.
                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m13 + table2_m14) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m13 + table2_m14) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 3), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m15 + table2_m16) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 3), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m15 + table2_m16) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 4, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m16 + table2_m17) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 4, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m16 + table2_m17) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 4), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m16 + table2_m17) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                    ElseIf WelbeRa.dispW_G_G_gap(i, 1) = "A" And WelbeRa.dispW_G_G_gap(i, 3) = "A" Then
                        ' Third case: groups 1 and 2 are full, gap 3 moves between groups 2 and 3,
                        ' and pane 4 alone opens group 3. If none of the three cases match, the
                        ' row gets its number, floor and sizes but no composition text.
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m7 + table2_m8) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m7 + table2_m8) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m11 + table2_m12) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m11 + table2_m12) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ' Gap 3 goes in the second between column, m13 to m14, at x 711.
                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 3), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m13 + table2_m14) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 3), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m13 + table2_m14) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ' Pane 4 goes at m14 to m15 (x 763.5), and the m15 to m17 columns stay
                        ' empty in this case.
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 4, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 4, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 4), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                    End If
                End If '4
                '-----------------------------------------------------
                If WelbeRa.disp_Num_glass(i) = 5 Then
                    ' Five gaps, six panes. Every column from m6 to m17 is filled in order
                    ' (pane, gap, pane and so on), and the gap letters are not looked at.
                    ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                    ' Pane k sits in columns m(6+2k) to m(7+2k) and gap k in m(7+2k) to m(8+2k).
                    ' The between-group columns m9 to m10 and m13 to m14 therefore hold gaps 1 and
                    ' 3.
                    ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                    ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                    ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m7 + table2_m8) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                    ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m7 + table2_m8) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                    ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                    ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                    ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                    ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                    ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                    ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                    ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                    ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                    ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m11 + table2_m12) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                    ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m11 + table2_m12) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                    ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                    ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                    ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                    ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 3), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m13 + table2_m14) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                    ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 3), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m13 + table2_m14) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                    ClipG.DrawString(WelbeRa.dispW_G_name2(i, 4, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                    ClipG.DrawString(WelbeRa.dispW_G_name2(i, 4, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                    ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 4), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                    ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 4), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m15 + table2_m16) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                    ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 4), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m15 + table2_m16) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                    ' Pane 5 at m16 to m17 (x 863) is the last column. A disp_Num_glass value
                    ' outside 0 to 5 matches no branch and writes no composition text.
                    ClipG.DrawString(WelbeRa.dispW_G_name2(i, 5, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m16 + table2_m17) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                    ClipG.DrawString(WelbeRa.dispW_G_name2(i, 5, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m16 + table2_m17) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                    ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 5), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m16 + table2_m17) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                End If

                ' Closes row i at its bottom edge, from table2_m1 to table2_m17.
                ClipG.DrawLine(New Pen(Color.Black), table2_m1, table2_t3 + i * table2_row_h, table2_m17, table2_t3 + i * table2_row_h)

                ' Only the value left after the last pass is used: the bottom of row cj. It
                ' sets the length of the vertical lines below and the top of table 3.
                table2_b = table2_t3 + i * table2_row_h
            Next

            ' Vertical lines come after the loop because their length needs table2_b. They run
            ' full height at m1, m2, m3, m6 and m17, and from table2_t1 at m4 and m5. From
            ' table2_t2 they mark only the group edges m9, m10, m13 and m14, so pane and gap
            ' columns inside a group share one cell.
            ClipG.DrawLine(New Pen(Color.Black), table2_m1, table2_t, table2_m1, table2_b)
            ' The m2 line also runs from y 260. With the flag set, m2 and m3 coincide and their
            ' two full-height lines overlap.
            ClipG.DrawLine(New Pen(Color.Black), table2_m2, table2_t, table2_m2, table2_b)
            ClipG.DrawLine(New Pen(Color.Black), table2_m3, table2_t, table2_m3, table2_b)
            ' The m4 and m5 lines start at table2_t1 = 280, so 幅, 高さ and 面積 share the ガラス寸法 title
            ' above them.
            ClipG.DrawLine(New Pen(Color.Black), table2_m4, table2_t1, table2_m4, table2_b)
            ClipG.DrawLine(New Pen(Color.Black), table2_m5, table2_t1, table2_m5, table2_b)
            ' The m6 line runs the full height and separates the size columns from the composition
            ' area.
            ClipG.DrawLine(New Pen(Color.Black), table2_m6, table2_t, table2_m6, table2_b)
            ' The m9 and m10 lines bound the between-group column on both sides, from y 300 down
            ' to table2_b.
            ClipG.DrawLine(New Pen(Color.Black), table2_m9, table2_t2, table2_m9, table2_b)
            ClipG.DrawLine(New Pen(Color.Black), table2_m10, table2_t2, table2_m10, table2_b)
            ClipG.DrawLine(New Pen(Color.Black), table2_m13, table2_t2, table2_m13, table2_b)
            ClipG.DrawLine(New Pen(Color.Black), table2_m14, table2_t2, table2_m14, table2_b)
            ClipG.DrawLine(New Pen(Color.Black), table2_m17, table2_t, table2_m17, table2_b)

        Else
            ' Same header as the Siji_No 0 layout, but the sizes are titled 支持辺 and フリー辺. The
            ' composition part ends at table2_m13, with 室外側 over m6 to m9 and 室内側 over m10 to
            ' m13. Positions: m7 400, m8 440, m9 520, m10 560, m11 640, m12 680 and m13 760.
            ClipG.DrawString("＃", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_l + table2_m1) / 2, (table2_t + table2_t3) / 2, stringFormat1)
            If Not WelbeRa.Wind_load_set_Flag Then
                ClipG.DrawString("階数", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m1 + table2_m2) / 2, (table2_t + table2_t3) / 2, stringFormat1)
                ClipG.DrawString("地盤面か", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m2 + table2_m3) / 2, (table2_t + table2_t1) / 2, stringFormat1)
                ClipG.DrawString("らの高さ", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m2 + table2_m3) / 2, (table2_t1 + table2_t2) / 2, stringFormat1)
                ClipG.DrawString("[m]", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m2 + table2_m3) / 2, (table2_t2 + table2_t3) / 2, stringFormat1)
            Else
                ClipG.DrawString("層", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m1 + table2_m2) / 2, (table2_t + table2_t3) / 2, stringFormat1)
            End If

            ClipG.DrawString("ガラス寸法", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m3 + table2_m6) / 2, (table2_t + table2_t1) / 2, stringFormat1)
            ' 支持辺 and フリー辺 head the two size columns for every nonzero Siji_No, but the data rows
            ' swap index 0 and 1 only for Siji_No 1 or 2.
            ClipG.DrawString("支持辺", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m3 + table2_m4) / 2, (table2_t1 + table2_t2) / 2, stringFormat1)
            ClipG.DrawString("フリー辺", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m4 + table2_m5) / 2, (table2_t1 + table2_t2) / 2, stringFormat1)
            ClipG.DrawString("面積", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m5 + table2_m6) / 2, (table2_t1 + table2_t2) / 2, stringFormat1)
            ClipG.DrawString("[mm]", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m3 + table2_m4) / 2, (table2_t2 + table2_t3) / 2, stringFormat1)
            ClipG.DrawString("[mm]", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m4 + table2_m5) / 2, (table2_t2 + table2_t3) / 2, stringFormat1)
            ClipG.DrawString("[m  ]", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m5 + table2_m6) / 2, (table2_t2 + table2_t3) / 2, stringFormat1)
            ClipG.DrawString("2", New Font(Font_Name, FontSize_SS), Brushes.Black, (table2_m5 + table2_m6) / 2 + _subscript_Large_X, (table2_t2 + table2_t3) / 2 + _subscript_Large_Y, stringFormat1)
            ' The composition title and the note both span m6 to m13, centred at x (320 + 760) / 2
            ' = 540 with the flag off. This layout has no arrows.
            ClipG.DrawString("ガラス構成", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m13) / 2, (table2_t + table2_t1) / 2, stringFormat1)
            ClipG.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m13) / 2, (table2_t1 + table2_t2) / 2, stringFormat1)
            ' 室外側 is centred at x (320 + 520) / 2 = 420 and 室内側 at (560 + 760) / 2 = 660, with the
            ' flag off.
            ClipG.DrawString("室外側", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m9) / 2, (table2_t2 + table2_t3) / 2, stringFormat1)
            ' The "-" marks the 40-wide middle column, m9 to m10, centred at x 540.
            ClipG.DrawString("-", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t2 + table2_t3) / 2, stringFormat1)
            ClipG.DrawString("室内側", New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m13) / 2, (table2_t2 + table2_t3) / 2, stringFormat1)

            ' Header lines in this layout stop at table2_m13.
            ClipG.DrawLine(New Pen(Color.Black), table2_m1, table2_t, table2_m13, table2_t)
            ClipG.DrawLine(New Pen(Color.Black), table2_m3, table2_t1, table2_m6, table2_t1)
            ClipG.DrawLine(New Pen(Color.Black), table2_m6, table2_t2, table2_m13, table2_t2)
            ClipG.DrawLine(New Pen(Color.Black), table2_m1, table2_t3, table2_m13, table2_t3)

            ' The row loop works as in the Siji_No 0 branch: rows 1 to cj, 50 high each, with
            ' table2_b left as the bottom of row cj.
            For i As Integer = 1 To cj
                ClipG.DrawString(CStr(i), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_l + table2_m1) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h) / 2, stringFormat1)
                ClipG.DrawString(CStr(WelbeRa.dispW_kaisuu(i)), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m1 + table2_m2) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h) / 2, stringFormat1)
                If Not WelbeRa.Wind_load_set_Flag Then ClipG.DrawString(CStr(WelbeRa.dispW_Grnd_GlsTop_h(i)), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m2 + table2_m3) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h) / 2, stringFormat1)
                ' For Siji_No 1 or 2, the supported-side column shows dispW_K_G_size index 1
                ' and the free-side column index 0. For other nonzero values the order is 0
                ' then 1. The area, index 2, is the same in every case.
                If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                    ' Example for Siji_No 1 with the flag off: the 支持辺 column at x (170 + 220) / 2
                    ' = 195 shows dispW_K_G_size(i, 1), and the フリー辺 column at 245 shows index 0.
                    ClipG.DrawString(WelbeRa.dispW_K_G_size(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m3 + table2_m4) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h) / 2, stringFormat1)
                    ClipG.DrawString(WelbeRa.dispW_K_G_size(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m4 + table2_m5) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h) / 2, stringFormat1)
                Else
                    ClipG.DrawString(WelbeRa.dispW_K_G_size(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m3 + table2_m4) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h) / 2, stringFormat1)
                    ClipG.DrawString(WelbeRa.dispW_K_G_size(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m4 + table2_m5) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h) / 2, stringFormat1)
                End If
                ClipG.DrawString(WelbeRa.dispW_K_G_size(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m5 + table2_m6) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h) / 2, stringFormat1)

                ' The placement rules match the Siji_No 0 layout. Group 1 is the outdoor side
                ' (m6 to m9), group 2 the indoor side (m10 to m13), and a gap moved between
                ' them sits at m9 to m10.
                If WelbeRa.disp_Num_glass(i) = 0 Then
                    ' Pane 0 is always at m6 to m7, centred at x (320 + 400) / 2 = 360 with the
                    ' flag off.
                    ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                    ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                    ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                End If
                ' One gap: "A" or "L" moves it to the middle column (x 540) and pane 1 to the
                ' indoor side at m10 to m11 (x 600). Any other letter keeps both panes outdoors,
                ' with the gap at x 420 and pane 1 at 480.
                If WelbeRa.disp_Num_glass(i) = 1 Then
                    If WelbeRa.dispW_G_G_gap(i, 0) = "A" Or WelbeRa.dispW_G_G_gap(i, 0) = "L" Then
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                    Else
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m7 + table2_m8) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m7 + table2_m8) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                    End If
                End If
                '----------------
                If WelbeRa.disp_Num_glass(i) = 2 Then
                    ' Two gaps with gap 0 "A": pane 0 is alone outdoors, gap 0 sits in the middle
                    ' column at x 540, and pane 1 opens the indoor side at x 600.
                    If WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ' Gap 1 "A" uses the m13 to m14 and m14 to m15 columns of the three-group
                        ' layout. Here red_line_h8 to red_line_h11 are 0, so m13, m14 and m15 are
                        ' one x (760 with the flag off), and both texts are centred on that right
                        ' edge line.
                        If WelbeRa.dispW_G_G_gap(i, 1) = "A" Then
                            ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m13 + table2_m14) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m13 + table2_m14) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m14 + table2_m15) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        Else
                            ' Otherwise gap 1 and pane 2 follow pane 1 on the indoor side: gap at
                            ' x (640 + 680) / 2 = 660, pane 2 at (680 + 760) / 2 = 720.
                            ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m11 + table2_m12) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m11 + table2_m12) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        End If
                    Else
                        ' Gap 0 not "A": panes 0 and 1 fill the outdoor side, gap 1 sits in the
                        ' middle column at x 540, and pane 2 opens the indoor side at 600. The
                        ' letter of gap 1 is not read here.
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m7 + table2_m8) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m7 + table2_m8) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                    End If
                End If
                '--------------------------
                If WelbeRa.disp_Num_glass(i) = 3 Then
                    ' Counts 4 and 5, which the Siji_No 0 layout handles, have no branch in this
                    ' loop. Such rows get their number, floor and sizes but no composition text.
                    If WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m7 + table2_m8) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m7 + table2_m8) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        If WelbeRa.dispW_G_G_gap(i, 1) = "A" Then
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m11 + table2_m12) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m11 + table2_m12) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        Else
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m11 + table2_m12) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m11 + table2_m12) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        End If
                    Else
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m6 + table2_m7) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m7 + table2_m8) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m7 + table2_m8) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m8 + table2_m9) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m9 + table2_m10) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                        If WelbeRa.dispW_G_G_gap(i, 2) = "A" Then
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m11 + table2_m12) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m11 + table2_m12) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        Else
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m10 + table2_m11) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m11 + table2_m12) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_G_gapL(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m11 + table2_m12) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)

                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h - 0.0 * table2_row_h) / 2, stringFormat1)
                            ClipG.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_Name, FontSize_M), Brushes.Black, (table2_m12 + table2_m13) / 2, (table2_t3 + (i - 1) * table2_row_h + table2_t3 + i * table2_row_h + 2.0 / 3.0 * table2_row_h) / 2, stringFormat1)
                        End If
                    End If
                End If '3

                ' Row lines in this layout end at table2_m13.
                ClipG.DrawLine(New Pen(Color.Black), table2_m1, table2_t3 + i * table2_row_h, table2_m13, table2_t3 + i * table2_row_h)

                ' As in the other branch, only the last pass counts. After cj rows, table2_b is
                ' 320 + 50·cj, for example 420 for cj 2.
                table2_b = table2_t3 + i * table2_row_h
            Next

            ' Only m9 and m10 split the composition area, separating the outdoor side from the
            ' indoor side.
            ClipG.DrawLine(New Pen(Color.Black), table2_m1, table2_t, table2_m1, table2_b)
            ClipG.DrawLine(New Pen(Color.Black), table2_m2, table2_t, table2_m2, table2_b)
            ClipG.DrawLine(New Pen(Color.Black), table2_m3, table2_t, table2_m3, table2_b)
            ClipG.DrawLine(New Pen(Color.Black), table2_m4, table2_t1, table2_m4, table2_b)
            ClipG.DrawLine(New Pen(Color.Black), table2_m5, table2_t1, table2_m5, table2_b)
            ClipG.DrawLine(New Pen(Color.Black), table2_m6, table2_t, table2_m6, table2_b)
            ClipG.DrawLine(New Pen(Color.Black), table2_m9, table2_t2, table2_m9, table2_b)
            ClipG.DrawLine(New Pen(Color.Black), table2_m10, table2_t2, table2_m10, table2_b)
            ' The right edge of this layout is m13, and it runs the full height. The red_line_h12
            ' padding adds no line; it only widens table2_r.
            ClipG.DrawLine(New Pen(Color.Black), table2_m13, table2_t, table2_m13, table2_b)
        End If

        '--- table 3 : loads and judgment ------------------------
        Dim table3_t As Single = table2_b + table3_gap
        ' Table 3 starts 20 below the last row of table 2. Example: cj 1 gives table2_b = 320
        ' + 50 = 370, so table3_t is 390.
        Dim table3_t1 As Single = table3_t + 1 * table3_h
        Dim table3_t2 As Single
        Dim table3_t3 As Single
        ' With Siji_No 0 the header is three rows of 20, so table3_t3 is table3_t + 60.
        ' Otherwise the middle band from table3_t1 to table3_t2 is 40 high, so the two-line
        ' "参考）/たわみ" label fits, and table3_t3 is table3_t + 80.
        If WelbeRa.Siji_No = 0 Then
            ' Siji_No 0 example with cj 1: table3_t is 390, t1 410, t2 430 and t3 450, and data
            ' rows start at 450.
            table3_t2 = table3_t + 2 * table3_h
            table3_t3 = table3_t + 3 * table3_h
        Else
            ' Nonzero Siji_No with cj 1: t1 410, t2 450 and t3 470. Data rows, the notes and the
            ' picture height all end up 20 lower than for Siji_No 0.
            table3_t2 = table3_t + 3 * table3_h
            table3_t3 = table3_t + 4 * table3_h
        End If

        ' Table 3 columns for nonzero Siji_No: m1 60, m2 110, m3 160, m4 210, m5 270, m6 330,
        ' m7 375, m8 425, m9 485, m10 545, m11 590, m12 640, m13 700, m14 760, m15 805 and r
        ' 855. With Siji_No 0, m8 is 375 and r is 705.
        Dim table3_l As Single = lost_l1 + lost_l5
        ' table3_m1 to table3_r are running sums of table3_w1 to table3_w16, starting from x 10.
        Dim table3_m1 As Single = table3_l + table3_w1
        Dim table3_m2 As Single = table3_m1 + table3_w2
        Dim table3_m3 As Single = table3_m2 + table3_w3
        Dim table3_m4 As Single = table3_m3 + table3_w4
        Dim table3_m5 As Single = table3_m4 + table3_w5
        Dim table3_m6 As Single = table3_m5 + table3_w6
        Dim table3_m7 As Single = table3_m6 + table3_w7
        ' For Siji_No 0, table3_w8 is 0, so table3_m8 = table3_m7 = 375 and the positive-pressure
        ' group ends at its judgment column.
        Dim table3_m8 As Single = table3_m7 + table3_w8
        Dim table3_m9 As Single = table3_m8 + table3_w9
        Dim table3_m10 As Single = table3_m9 + table3_w10
        Dim table3_m11 As Single = table3_m10 + table3_w11
        Dim table3_m12 As Single = table3_m11 + table3_w12
        Dim table3_m13 As Single = table3_m12 + table3_w13
        Dim table3_m14 As Single = table3_m13 + table3_w14
        Dim table3_m15 As Single = table3_m14 + table3_w15
        ' table3_r is the right end of every table 3 horizontal line, and it is also one of the
        ' two inputs to image_l.
        Dim table3_r As Single = table3_m15 + table3_w16

        ' With Wind_load_set_Flag only load group 0 is shown. Every boundary after table3_m8
        ' collapses onto it, so the two negative-pressure groups take no width and their lines
        ' overlap at table3_m8.
        If WelbeRa.Wind_load_set_Flag Then
            ' Example: Siji_No 1 with the flag set gives table3_m8 = 425, so table3_r is 425.
            ' image_l then comes from table2_r instead, which is 700.
            table3_m9 = table3_m8
            table3_m10 = table3_m8
            table3_m11 = table3_m8
            table3_m12 = table3_m8
            table3_m13 = table3_m8
            table3_m14 = table3_m8
            table3_m15 = table3_m8
            table3_r = table3_m8
        End If

        ' Load groups: index 0 is 正圧 over m4 to m8, index 1 is 負圧（一般部） over m8 to m12, and
        ' index 2 is 負圧（隅角部） over m12 to r. Each group holds design load, allowable load and
        ' judgment, plus deflection for Siji_No 1 or 2.
        ClipG.DrawString("＃", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_l + table3_m1) / 2, (table3_t + table3_t3) / 2, stringFormat1)
        ' Table 3 has no ground-height column, so only this floor title depends on the flag: 階数
        ' without it, 層 with it, as in table 2.
        If Not WelbeRa.Wind_load_set_Flag Then
            ClipG.DrawString("階数", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m1 + table3_m2) / 2, (table3_t + table3_t3) / 2, stringFormat1)
        Else
            ClipG.DrawString("層", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m1 + table3_m2) / 2, (table3_t + table3_t3) / 2, stringFormat1)
        End If

        ' The size title spans m2 to m4 (110 to 210) on the first header row. Table 3 carries no
        ' area column.
        ClipG.DrawString("ガラス寸法", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m2 + table3_m4) / 2, (table3_t + table3_t1) / 2, stringFormat1)
        ' The size titles follow the same index swap as the data rows: for Siji_No 1 or 2,
        ' index 1 sits under 支持辺 and index 0 under フリー辺.
        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
            ClipG.DrawString("支持辺", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m2 + table3_m3) / 2, (table3_t1 + table3_t2) / 2, stringFormat1)
            ClipG.DrawString("フリー辺", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m3 + table3_m4) / 2, (table3_t1 + table3_t2) / 2, stringFormat1)
        Else
            ' For Siji_No 0 and 3 to 6 these titles read 幅 and 高さ. Table 2 uses 支持辺 and フリー辺 for
            ' every nonzero Siji_No, so the two tables label the same columns differently for 3 to
            ' 6.
            ClipG.DrawString("幅", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m2 + table3_m3) / 2, (table3_t1 + table3_t2) / 2, stringFormat1)
            ClipG.DrawString("高さ", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m3 + table3_m4) / 2, (table3_t1 + table3_t2) / 2, stringFormat1)
        End If
        ' The units sit in the last header band, centred at (t2 + t3) / 2. With table3_t 390 that
        ' is 440 for Siji_No 0 and 460 otherwise.
        ClipG.DrawString("[mm]", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m2 + table3_m3) / 2, (table3_t2 + table3_t3) / 2, stringFormat1)
        ClipG.DrawString("[mm]", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m3 + table3_m4) / 2, (table3_t2 + table3_t3) / 2, stringFormat1)

        ' With the flag off, all three load groups get titles. With it set, only the sub-titles of
        ' the first group are drawn, in the else branch.
        If Not WelbeRa.Wind_load_set_Flag Then
            ' 正圧 is centred over m4 to m8: for Siji_No 0 that is 210 to 375, centre 292.5, and for
            ' nonzero Siji_No 210 to 425, centre 317.5.
            ClipG.DrawString("正圧", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m4 + table3_m8) / 2, (table3_t + table3_t1) / 2, stringFormat1)
            ' Sub-titles sit in the middle band, centred at (t1 + t2) / 2. With table3_t 390 that
            ' is 420 for Siji_No 0 and 430 otherwise.
            ClipG.DrawString("設計荷重", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m4 + table3_m5) / 2, (table3_t1 + table3_t2) / 2, stringFormat1)
            ClipG.DrawString("許容荷重", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m5 + table3_m6) / 2, (table3_t1 + table3_t2) / 2, stringFormat1)
            ClipG.DrawString("判定", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m6 + table3_m7) / 2, (table3_t1 + table3_t2) / 2, stringFormat1)
            ' For Siji_No 0 the deflection column has zero width and this test skips its label.
            ' For Siji_No 3 to 6 the column keeps its width of 50, but the label is still skipped.
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                ' The two label lines sit at the band centre minus and plus table3_row_h/4,
                ' which is 10. Example with table3_t 390: band 410 to 450, centre 430, lines
                ' at 420 and 440.
                ClipG.DrawString("参考）", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m7 + table3_m8) / 2, (table3_t1 + table3_t2 - table3_row_h / 2) / 2, stringFormat1)
                ClipG.DrawString("たわみ", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m7 + table3_m8) / 2, (table3_t1 + table3_t2 + table3_row_h / 2) / 2, stringFormat1)
            End If
            ' Unit strings are centred in their cells. The raised "2" is then placed 12 right
            ' and 3 up from that centre, over the blanks.
            ClipG.DrawString("[N/m  ]", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m4 + table3_m5) / 2, (table3_t2 + table3_t3) / 2, stringFormat1)
            ' Example: [N/m  ] in the design-load cell is centred at x (210 + 270) / 2 = 240, and
            ' its 2 at 240 + 12 = 252, 3 above the unit row centre (437 for Siji_No 0 with
            ' table3_t 390).
            ClipG.DrawString("2", New Font(Font_Name, FontSize_SS), Brushes.Black, (table3_m4 + table3_m5) / 2 + 3 * _subscript_Large_X, (table3_t2 + table3_t3) / 2 + _subscript_Large_Y, stringFormat1)
            ClipG.DrawString("[N/m  ]", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m5 + table3_m6) / 2, (table3_t2 + table3_t3) / 2, stringFormat1)
            ClipG.DrawString("2", New Font(Font_Name, FontSize_SS), Brushes.Black, (table3_m5 + table3_m6) / 2 + 3 * _subscript_Large_X, (table3_t2 + table3_t3) / 2 + _subscript_Large_Y, stringFormat1)
            ' The [mm] unit under たわみ is drawn only for Siji_No 1 or 2, like the label above it.
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then ClipG.DrawString("[mm]", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m7 + table3_m8) / 2, (table3_t2 + table3_t3) / 2, stringFormat1)

            ' 負圧（一般部） spans m8 to m12: 425 to 640 for nonzero Siji_No (centre 532.5), and 375 to
            ' 540 for Siji_No 0 (centre 457.5).
            ClipG.DrawString("負圧（一般部）", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m8 + table3_m12) / 2, (table3_t + table3_t1) / 2, stringFormat1)
            ClipG.DrawString("設計荷重", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m8 + table3_m9) / 2, (table3_t1 + table3_t2) / 2, stringFormat1)
            ClipG.DrawString("許容荷重", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m9 + table3_m10) / 2, (table3_t1 + table3_t2) / 2, stringFormat1)
            ClipG.DrawString("判定", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m10 + table3_m11) / 2, (table3_t1 + table3_t2) / 2, stringFormat1)
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                ClipG.DrawString("参考）", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m11 + table3_m12) / 2, (table3_t1 + table3_t2 - table3_row_h / 2) / 2, stringFormat1)
                ClipG.DrawString("たわみ", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m11 + table3_m12) / 2, (table3_t1 + table3_t2 + table3_row_h / 2) / 2, stringFormat1)
            End If
            ClipG.DrawString("[N/m  ]", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m8 + table3_m9) / 2, (table3_t2 + table3_t3) / 2, stringFormat1)
            ClipG.DrawString("2", New Font(Font_Name, FontSize_SS), Brushes.Black, (table3_m8 + table3_m9) / 2 + 3 * _subscript_Large_X, (table3_t2 + table3_t3) / 2 + _subscript_Large_Y, stringFormat1)
            ClipG.DrawString("[N/m  ]", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m9 + table3_m10) / 2, (table3_t2 + table3_t3) / 2, stringFormat1)
            ClipG.DrawString("2", New Font(Font_Name, FontSize_SS), Brushes.Black, (table3_m9 + table3_m10) / 2 + 3 * _subscript_Large_X, (table3_t2 + table3_t3) / 2 + _subscript_Large_Y, stringFormat1)
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then ClipG.DrawString("[mm]", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m11 + table3_m12) / 2, (table3_t2 + table3_t3) / 2, stringFormat1)

            ' 負圧（隅角部） spans m12 to r: 640 to 855 for nonzero Siji_No (centre 747.5), and 540 to
            ' 705 for Siji_No 0 (centre 622.5).
            ClipG.DrawString("負圧（隅角部）", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m12 + table3_r) / 2, (table3_t + table3_t1) / 2, stringFormat1)
            ClipG.DrawString("設計荷重", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m12 + table3_m13) / 2, (table3_t1 + table3_t2) / 2, stringFormat1)
            ClipG.DrawString("許容荷重", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m13 + table3_m14) / 2, (table3_t1 + table3_t2) / 2, stringFormat1)
            ClipG.DrawString("判定", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m14 + table3_m15) / 2, (table3_t1 + table3_t2) / 2, stringFormat1)
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                ' The last deflection label sits in the m15 to r column, 805 to 855, centred at x
                ' 830.
                ClipG.DrawString("参考）", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m15 + table3_r) / 2, (table3_t1 + table3_t2 - table3_row_h / 2) / 2, stringFormat1)
                ClipG.DrawString("たわみ", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m15 + table3_r) / 2, (table3_t1 + table3_t2 + table3_row_h / 2) / 2, stringFormat1)
            End If
            ClipG.DrawString("[N/m  ]", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m12 + table3_m13) / 2, (table3_t2 + table3_t3) / 2, stringFormat1)
            ClipG.DrawString("2", New Font(Font_Name, FontSize_SS), Brushes.Black, (table3_m12 + table3_m13) / 2 + 3 * _subscript_Large_X, (table3_t2 + table3_t3) / 2 + _subscript_Large_Y, stringFormat1)
            ClipG.DrawString("[N/m  ]", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m13 + table3_m14) / 2, (table3_t2 + table3_t3) / 2, stringFormat1)
            ClipG.DrawString("2", New Font(Font_Name, FontSize_SS), Brushes.Black, (table3_m13 + table3_m14) / 2 + 3 * _subscript_Large_X, (table3_t2 + table3_t3) / 2 + _subscript_Large_Y, stringFormat1)
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then ClipG.DrawString("[mm]", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m15 + table3_r) / 2, (table3_t2 + table3_t3) / 2, stringFormat1)
        Else
            ClipG.DrawString("", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m4 + table3_m8) / 2, (table3_t + table3_t1) / 2, stringFormat1)
            ' With the flag set, these sub-titles and units take the same columns, m4 to m8, as
            ' the positive-pressure group of the other branch.
            ClipG.DrawString("設計荷重", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m4 + table3_m5) / 2, (table3_t1 + table3_t2) / 2, stringFormat1)
            ClipG.DrawString("許容荷重", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m5 + table3_m6) / 2, (table3_t1 + table3_t2) / 2, stringFormat1)
            ClipG.DrawString("判定", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m6 + table3_m7) / 2, (table3_t1 + table3_t2) / 2, stringFormat1)
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                ClipG.DrawString("参考）", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m7 + table3_m8) / 2, (table3_t1 + table3_t2 - table3_row_h / 2) / 2, stringFormat1)
                ClipG.DrawString("たわみ", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m7 + table3_m8) / 2, (table3_t1 + table3_t2 + table3_row_h / 2) / 2, stringFormat1)
            End If
            ClipG.DrawString("[N/m  ]", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m4 + table3_m5) / 2, (table3_t2 + table3_t3) / 2, stringFormat1)
            ClipG.DrawString("2", New Font(Font_Name, FontSize_SS), Brushes.Black, (table3_m4 + table3_m5) / 2 + 3 * _subscript_Large_X, (table3_t2 + table3_t3) / 2 + _subscript_Large_Y, stringFormat1)
            ClipG.DrawString("[N/m  ]", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m5 + table3_m6) / 2, (table3_t2 + table3_t3) / 2, stringFormat1)
            ClipG.DrawString("2", New Font(Font_Name, FontSize_SS), Brushes.Black, (table3_m5 + table3_m6) / 2 + 3 * _subscript_Large_X, (table3_t2 + table3_t3) / 2 + _subscript_Large_Y, stringFormat1)
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then ClipG.DrawString("[mm]", New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m7 + table3_m8) / 2, (table3_t2 + table3_t3) / 2, stringFormat1)
        End If

        ' The line at table3_t1 starts at table3_m2, so the "＃" and floor cells stay merged
        ' through the whole header.
        ClipG.DrawLine(New Pen(Color.Black), table3_m1, table3_t, table3_r, table3_t)
        ClipG.DrawLine(New Pen(Color.Black), table3_m2, table3_t1, table3_r, table3_t1)
        ' The line at table3_t3 closes the header. Each data row then draws its own bottom line
        ' inside the loop.
        ClipG.DrawLine(New Pen(Color.Black), table3_m1, table3_t3, table3_r, table3_t3)

        ' table3_b is assigned only inside the loop. It sets the length of the vertical lines and
        ' the top of the notes.
        Dim table3_b As Single

        ' Rows 1 to cj, as in table 2. table3_b ends as the bottom of row cj and stays 0 when
        ' cj is below 1.
        For i As Integer = 1 To cj
            ' Row i is centred at table3_t3 + (i - 0.5)·40. For Siji_No 0, row 1 is centred at
            ' 450 + 20 = 470.
            ClipG.DrawString(CStr(i), New Font(Font_Name, FontSize_M), Brushes.Black, (table3_l + table3_m1) / 2, (table3_t3 + (i - 1) * table3_row_h + table3_t3 + i * table3_row_h) / 2, stringFormat1)
            ' The floor numbers repeat those of table 2 for the same row i, from dispW_kaisuu.
            ClipG.DrawString(CStr(WelbeRa.dispW_kaisuu(i)), New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m1 + table3_m2) / 2, (table3_t3 + (i - 1) * table3_row_h + table3_t3 + i * table3_row_h) / 2, stringFormat1)

            ' This is the same index swap as in table 2 for Siji_No 1 or 2. Table 3 shows only the
            ' two side lengths, not the area.
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                ClipG.DrawString(WelbeRa.dispW_K_G_size(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m2 + table3_m3) / 2, (table3_t3 + (i - 1) * table3_row_h + table3_t3 + i * table3_row_h) / 2, stringFormat1)
                ClipG.DrawString(WelbeRa.dispW_K_G_size(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m3 + table3_m4) / 2, (table3_t3 + (i - 1) * table3_row_h + table3_t3 + i * table3_row_h) / 2, stringFormat1)
            Else
                ClipG.DrawString(WelbeRa.dispW_K_G_size(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m2 + table3_m3) / 2, (table3_t3 + (i - 1) * table3_row_h + table3_t3 + i * table3_row_h) / 2, stringFormat1)
                ClipG.DrawString(WelbeRa.dispW_K_G_size(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m3 + table3_m4) / 2, (table3_t3 + (i - 1) * table3_row_h + table3_t3 + i * table3_row_h) / 2, stringFormat1)
            End If

            ' The second index picks the load group: 0 positive, 1 general negative, 2 corner
            ' negative. Numbers go through CStr, so they print as CStr renders the stored
            ' type.
            ClipG.DrawString(CStr(WelbeRa.dispW_Sekkei_Fuuatsu(i, 0)), New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m4 + table3_m5) / 2, (table3_t3 + (i - 1) * table3_row_h + table3_t3 + i * table3_row_h) / 2, stringFormat1)
            ' Allowable load for the same group goes in the 許容荷重 column, m5 to m6, centred at x
            ' 300.
            ClipG.DrawString(CStr(WelbeRa.dispW_KyoyoKajyu_wall(i, 0)), New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m5 + table3_m6) / 2, (table3_t3 + (i - 1) * table3_row_h + table3_t3 + i * table3_row_h) / 2, stringFormat1)
            ' The judgment is passed straight to DrawString without CStr, unlike the load values
            ' around it.
            ClipG.DrawString(WelbeRa.dispW_AvailJudge_wall(i, 0), New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m6 + table3_m7) / 2, (table3_t3 + (i - 1) * table3_row_h + table3_t3 + i * table3_row_h) / 2, stringFormat1)
            ' Deflection values are written only for Siji_No 1 or 2, matching the header.
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then ClipG.DrawString(CStr(WelbeRa.dispW_DISP_max(i, 0)), New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m7 + table3_m8) / 2, (table3_t3 + (i - 1) * table3_row_h + table3_t3 + i * table3_row_h) / 2, stringFormat1)

            ' Groups 1 and 2 are written only without Wind_load_set_Flag, matching the columns
            ' collapsed above.
            If Not WelbeRa.Wind_load_set_Flag Then
                ' Group 1 values start at m8, the same x that every later column collapses onto
                ' when the flag is set.
                ClipG.DrawString(CStr(WelbeRa.dispW_Sekkei_Fuuatsu(i, 1)), New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m8 + table3_m9) / 2, (table3_t3 + (i - 1) * table3_row_h + table3_t3 + i * table3_row_h) / 2, stringFormat1)
                ClipG.DrawString(CStr(WelbeRa.dispW_KyoyoKajyu_wall(i, 1)), New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m9 + table3_m10) / 2, (table3_t3 + (i - 1) * table3_row_h + table3_t3 + i * table3_row_h) / 2, stringFormat1)
                ClipG.DrawString(WelbeRa.dispW_AvailJudge_wall(i, 1), New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m10 + table3_m11) / 2, (table3_t3 + (i - 1) * table3_row_h + table3_t3 + i * table3_row_h) / 2, stringFormat1)
                If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then ClipG.DrawString(CStr(WelbeRa.dispW_DISP_max(i, 1)), New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m11 + table3_m12) / 2, (table3_t3 + (i - 1) * table3_row_h + table3_t3 + i * table3_row_h) / 2, stringFormat1)
                ' Group 2, headed 負圧（隅角部）, fills m12 to r.
                ClipG.DrawString(CStr(WelbeRa.dispW_Sekkei_Fuuatsu(i, 2)), New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m12 + table3_m13) / 2, (table3_t3 + (i - 1) * table3_row_h + table3_t3 + i * table3_row_h) / 2, stringFormat1)
                ClipG.DrawString(CStr(WelbeRa.dispW_KyoyoKajyu_wall(i, 2)), New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m13 + table3_m14) / 2, (table3_t3 + (i - 1) * table3_row_h + table3_t3 + i * table3_row_h) / 2, stringFormat1)
                ClipG.DrawString(WelbeRa.dispW_AvailJudge_wall(i, 2), New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m14 + table3_m15) / 2, (table3_t3 + (i - 1) * table3_row_h + table3_t3 + i * table3_row_h) / 2, stringFormat1)
                If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then ClipG.DrawString(CStr(WelbeRa.dispW_DISP_max(i, 2)), New Font(Font_Name, FontSize_M), Brushes.Black, (table3_m15 + table3_r) / 2, (table3_t3 + (i - 1) * table3_row_h + table3_t3 + i * table3_row_h) / 2, stringFormat1)
            End If

            ' The row bottom line runs from m1 to r. With the flag set r equals m8, so the line
            ' stops after the positive-pressure group.
            ClipG.DrawLine(New Pen(Color.Black), table3_m1, table3_t3 + i * table3_row_h, table3_r, table3_t3 + i * table3_row_h)

            ' After cj passes, table3_b is table3_t3 + 40·cj. With Siji_No 0 and cj 2 that is 450
            ' + 80 = 530.
            table3_b = table3_t3 + i * table3_row_h
        Next

        ' Full-height lines mark m1, m2 and the group edges m4, m8, m12 and r. The rest start
        ' at table3_t1, under the group titles.
        ClipG.DrawLine(New Pen(Color.Black), table3_m1, table3_t, table3_m1, table3_b)
        ClipG.DrawLine(New Pen(Color.Black), table3_m2, table3_t, table3_m2, table3_b)
        ' The m3 line starts at table3_t1, so it separates the two size columns only below the
        ' ガラス寸法 title.
        ClipG.DrawLine(New Pen(Color.Black), table3_m3, table3_t1, table3_m3, table3_b)
        ClipG.DrawLine(New Pen(Color.Black), table3_m4, table3_t, table3_m4, table3_b)
        ClipG.DrawLine(New Pen(Color.Black), table3_m5, table3_t1, table3_m5, table3_b)
        ClipG.DrawLine(New Pen(Color.Black), table3_m6, table3_t1, table3_m6, table3_b)
        ClipG.DrawLine(New Pen(Color.Black), table3_m7, table3_t1, table3_m7, table3_b)
        ' The m8 and m12 lines are group edges and run from table3_t, like m4 and r.
        ClipG.DrawLine(New Pen(Color.Black), table3_m8, table3_t, table3_m8, table3_b)
        ClipG.DrawLine(New Pen(Color.Black), table3_m9, table3_t1, table3_m9, table3_b)
        ClipG.DrawLine(New Pen(Color.Black), table3_m10, table3_t1, table3_m10, table3_b)
        ClipG.DrawLine(New Pen(Color.Black), table3_m11, table3_t1, table3_m11, table3_b)
        ClipG.DrawLine(New Pen(Color.Black), table3_m12, table3_t, table3_m12, table3_b)
        ClipG.DrawLine(New Pen(Color.Black), table3_m13, table3_t1, table3_m13, table3_b)
        ClipG.DrawLine(New Pen(Color.Black), table3_m14, table3_t1, table3_m14, table3_b)
        ClipG.DrawLine(New Pen(Color.Black), table3_m15, table3_t1, table3_m15, table3_b)
        ClipG.DrawLine(New Pen(Color.Black), table3_r, table3_t, table3_r, table3_b)

        '--- images ----------------------------------------------
        Dim image_l As Single = table2_r
        ' The pictures go to the right of whichever table reaches further. Siji_No 0, flag
        ' off: max(899, 705) = 899, so the wall image spans x 919 to 1129, just inside the
        ' width of 1130. Siji_No 1, flag off: max(760, 855) = 855, so the image spans 875 to
        ' 1085.
        If image_l < table3_r Then image_l = table3_r

        ' The TLG picture is placed from table2_m13, not from image_l. It clears the tables
        ' only because table 1 ends at x 630 and table 2 starts at y 260. Siji_No 0, flag off:
        ' the picture spans x 716 to 865 and y 20 to 168. With the flag set, table2_m13 is 636
        ' and the picture spans 656 to 805.
        If WelbeRa.Siji_No = 0 Then
            Dim TLGImage As Image = Result_image.TLGPictureBox.Image
            ClipG.DrawImage(TLGImage, table2_m13 + image_margin, table1_m1, CSng(TLGImage_W), CSng(TLGImage_H))
        End If

        ' The picture boxes on Result_image must already hold images, because DrawImage throws
        ' ArgumentNullException for Nothing.
        Dim WallImage As Image = Result_image.WallPictureBox.Image
        ' The wall picture has the same top (y 20) as the TLG picture. For Siji_No 0 with the flag
        ' off the two sit side by side: TLG at 716 to 865, wall at 919 to 1129, with 54 pixels
        ' between them.
        ClipG.DrawImage(WallImage, image_l + image_margin, table1_m1, CSng(WallImage_W), CSng(WallImage_H))

        ' The abbreviation picture goes at the same x as the wall picture, image_l + 20, below it
        ' from y 260.
        Dim GlassAbbrImage As Image = Result_image.GlassAbbrWPictureBox.Image
        ' The abbreviation picture starts at table2_t, level with table 2, and is 240 high
        ' (260 to 500).
        ClipG.DrawImage(GlassAbbrImage, image_l + image_margin, table2_t, CSng(GlasAbbrImage_W), CSng(GlasAbbrImage_H))

        '--- notes -----------------------------------------------
        Dim NotesMargin_t As Single
        Dim NotesMargin_l As Single
        ' Notes_No counts the note lines drawn so far. Each line's y is NotesMargin_t +
        ' 20·Notes_No.
        Dim Notes_No As Integer

        ' Notes start 20 below table 3, and each following line is 20 lower, counted by
        ' Notes_No.
        NotesMargin_t = NotesMargin_t_plus + table3_b
        ' Section titles start at x 10, level with the tables, and note texts start at x 80.
        NotesMargin_l = lost_l1 + NotesMargin_l_plus

        Notes_No = 0

        ' Section titles sit at the left margin on the same line as the first text of their
        ' section.
        ClipG.DrawString("計算方法", New Font(Font_Name, FontSize_Min), Brushes.Black, NotesMargin_l, NotesMargin_t + Notes_No * notes_line_space)
        ' Notes(2) goes on the first line, beside 計算方法. Notes is indexed directly by these fixed
        ' numbers, so each index must exist.
        ClipG.DrawString(WelbeRa.Notes(2), New Font(Font_Name, FontSize_Min), Brushes.Black, NotesMargin_l + notes_indent, NotesMargin_t + Notes_No * notes_line_space)

        ' Notes_No must rise after every text line, because the final count sets the picture
        ' height.
        Notes_No = Notes_No + 1

        ' Siji_No 0 adds Notes(4) and Notes(9), 1 or 2 adds Notes(5), and other values add
        ' none. That gives 7, 6 or 5 note lines in total.
        If WelbeRa.Siji_No = 0 Then
            ' Siji_No 0 example with table3_b 490: Notes(2) at y 510, Notes(4) at 530 and Notes(9)
            ' at 550.
            ClipG.DrawString(WelbeRa.Notes(4), New Font(Font_Name, FontSize_Min), Brushes.Black, NotesMargin_l + notes_indent, NotesMargin_t + Notes_No * notes_line_space)
            Notes_No = Notes_No + 1
            ClipG.DrawString(WelbeRa.Notes(9), New Font(Font_Name, FontSize_Min), Brushes.Black, NotesMargin_l + notes_indent, NotesMargin_t + Notes_No * notes_line_space)
            Notes_No = Notes_No + 1
        ElseIf WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
            ' For Siji_No 1 or 2, Notes(5) takes the second line, so Notes(10) and everything
            ' after it sit one line higher than for Siji_No 0.
            ClipG.DrawString(WelbeRa.Notes(5), New Font(Font_Name, FontSize_Min), Brushes.Black, NotesMargin_l + notes_indent, NotesMargin_t + Notes_No * notes_line_space)
            Notes_No = Notes_No + 1
        End If

        ' Notes(10) is written for every Siji_No, on line index 3, 2 or 1 depending on how many
        ' lines came before it.
        ClipG.DrawString(WelbeRa.Notes(10), New Font(Font_Name, FontSize_Min), Brushes.Black, NotesMargin_l + notes_indent, NotesMargin_t + Notes_No * notes_line_space)
        Notes_No = Notes_No + 1

        ' 表の見方 opens a new section on the same line as Notes(14).
        ClipG.DrawString("表の見方", New Font(Font_Name, FontSize_Min), Brushes.Black, NotesMargin_l, NotesMargin_t + Notes_No * notes_line_space)
        ClipG.DrawString(WelbeRa.Notes(14), New Font(Font_Name, FontSize_Min), Brushes.Black, NotesMargin_l + notes_indent, NotesMargin_t + Notes_No * notes_line_space)

        Notes_No = Notes_No + 1

        ' ご注意 and Notes(18) share one line. Notes(19) follows on the next line with no title of
        ' its own.
        ClipG.DrawString("ご注意", New Font(Font_Name, FontSize_Min), Brushes.Black, NotesMargin_l, NotesMargin_t + Notes_No * notes_line_space)
        ClipG.DrawString(WelbeRa.Notes(18), New Font(Font_Name, FontSize_Min), Brushes.Black, NotesMargin_l + notes_indent, NotesMargin_t + Notes_No * notes_line_space)

        Notes_No = Notes_No + 1

        ClipG.DrawString(WelbeRa.Notes(19), New Font(Font_Name, FontSize_Min), Brushes.Black, NotesMargin_l + notes_indent, NotesMargin_t + Notes_No * notes_line_space)
        ' After this increment Notes_No is 7, 6 or 5, one past the index of the last line drawn.
        ' Every term of NotesMargin_t is a whole number, so the CInt below converts an exact value
        ' and no rounding occurs.
        Notes_No = Notes_No + 1

        ' The height ends one note spacing below the top of the last note line. Example:
        ' Siji_No 0, cj 1, flag off gives table3_b 490, notes starting at 510, 7 lines, and
        ' 510 + 140 = 650.
        PicBox_bottom = CInt(NotesMargin_t + Notes_No * notes_line_space)

        ' The box takes the new height at once, even though ClipBmp keeps the size it was
        ' created with.
        ClipPictureBox.Size = New Size(PicBox_W, PicBox_bottom)

        ' The Graphics is no longer needed; disposing it leaves ClipBmp intact for display.
        ClipG.Dispose()
        ClipPictureBox.Image = ClipBmp
    End Sub
End Class
