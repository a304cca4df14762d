' Draws a wind-pressure check sheet for glass panes with ribs ("板ガラスの耐風圧検討") onto a bitmap and
' shows it in ReqThickPictureBox. The input is text already prepared in WelbeRa's fields and
' arrays, the per-row flags in dispCalThickFlag, and two images held by Result_image. The sheet
' runs top to bottom in four parts: a block of design conditions, a glass-composition table, a
' required-thickness table with one column group per pressure case, and a block of notes. Each
' part is placed below the computed bottom of the part before it. The only state the code changes
' is stringFormat1's alignment, the shared variables dispThickFlag, PicBox_W and PicBox_bottom,
' and the picture box's size and image. When the finished sheet does not fit the bitmap it was
' drawn on, the routine resizes the box and runs again.
Partial Public Class Result_ReqThick_rib_wall
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the whole sheet in one pass, using absolute pixel coordinates built from fixed widths
    ''' and heights, so changing one width shifts every column to its right. Preconditions: ct holds
    ''' the number of table rows; every per-row WelbeRa display array and dispCalThickFlag have
    ''' entries from 1 to ct; stringFormat1 already exists; and both Result_image picture boxes hold
    ''' an image, because Graphics.DrawImage throws on Nothing.
    ''' </summary>
    Private Sub Result_display()

        ' The bitmap takes the box's current size, not the size the sheet will need. That size is
        ' known only after the notes are placed at the end, which is why the routine may start
        ' over there.
        Dim Bmp As New Bitmap(ReqThickPictureBox.Width, ReqThickPictureBox.Height)
        Dim Gr As Graphics = Graphics.FromImage(Bmp)

        ' PicBox_W and PicBox_bottom still hold the values from the previous pass here, because
        ' this routine sets them only further down. On a repeat call after a resize they equal the
        ' new box size, so the grey fill then covers the whole sheet. Any part of the bitmap
        ' outside this rectangle keeps the bitmap's initial pixels.
        Dim Rec As New Rectangle(0, 0, PicBox_W, PicBox_bottom)
        Dim Rgn As New Region(Rec)
        ' Opaque light grey (242, 242, 242) used as the sheet background behind all text and
        ' rules.
        Dim bBrush As New SolidBrush(Color.FromArgb(255, 242, 242, 242))
        Gr.FillRegion(bBrush, Rgn)

        ' Centring both ways makes each DrawString call that passes stringFormat1 treat its (x, y)
        ' as the centre of the text, which is why table cells are addressed as midpoints such as
        ' (B4_1 + B5_1) / 2. Calls made without it, as in the conditions block, place text by its
        ' top-left corner.
        stringFormat1.Alignment = StringAlignment.Center
        stringFormat1.LineAlignment = StringAlignment.Center
        ' Text sizes in points: 10 for headings and most cells, 8.5 for one condition name, 8 for
        ' notes and for the cross marks, and 7 for the small 2 that turns units into squared
        ' units.
        Dim title_font_size As Single = 10.0
        Dim disp_font_size As Single = 8.5
        Dim note_font_size As Single = 8.0

        Dim disp_font_name As String = "MS UI Gothic"


        Dim note_font_size2 As Single = 7.0
        ' Despite its name, bar_Y_shift is added to x and bar_size to y. The small 2 moves 4
        ' pixels right (12 in the pressure headers) and 3 pixels up from the unit label's centre,
        ' landing on the blank spaces left inside "[m  ]" and "[N/m  ]".
        Dim bar_Y_shift As Single = 4.0
        Dim bar_size As Single = -3.0
        ' Several of the values declared in this run are declared only and are not read further
        ' down; changing them has no effect on the sheet.
        Dim line_dy As Single = 20.0
        ' Fixed sheet width in pixels. The widest table ends at B32_2 = 1020 and the images end at
        ' most at 1040, so everything fits inside 1110.
        PicBox_W = 1110
        Dim Left As Single = 10.0
        Dim Top As Single = 0.0

        ' Column offsets of the conditions block: labels at Left = 10, sub-labels at BB1 = 90,
        ' values at BB2 = 290, and the horizontal rules end at BB3 = 630.
        Dim wid1 As Single = 80.0
        Dim wid2 As Single = 200.0
        Dim wid3 As Single = 340.0

        ' Row pitch of the conditions block; with Top = 0, the rows A1 to A12 below fall at 20, 40
        ' and so on down to 240 pixels.
        Dim dy1 As Single = 20.0

        ' Conditions-block text is anchored at its top-left corner, so this 5-pixel drop keeps it
        ' off the rule drawn at the top of its row.
        Dim Y_shift1 As Single = 5.0

        Dim wall_X0 As Single = 0

        ' Gap between the bottom rule of the conditions block (A12 = 240) and the top of the
        ' composition table header (A13 = 260).
        Dim glass_table_dy0 As Single = 20.0
        ' Height of each of the composition table's three header rows, giving A14 = 280, A15 = 300
        ' and A16 = 320.
        Dim peak_wall_table_dy0 As Single = 20.0
        ' Height of one composition body row. Each row holds two stacked text lines (pane type
        ' above thickness), so it is taller than the 20-pixel rows of the thickness table.
        Dim wall_table_dy0 As Single = 50.0

        Dim X_shift_for_note As Single = 5.0
        Dim Y_shift_for_note_after_table As Single = 5.0

        ' Widths of the first table's leading columns: row number, floor, height above ground, and
        ' glass width, height and area, 50 to 60 pixels each.
        Dim d_No_1 As Single = 50.0
        Dim d_kaisuu_1 As Single = 50.0
        Dim d_Grnd_h_1 As Single = 60.0
        Dim d_G_W_1 As Single = 50.0
        Dim d_G_H_1 As Single = 50.0
        Dim d_G_Area_1 As Single = 50.0

        ' First widths for the composition sub-columns; they are replaced a few lines below before
        ' any use.
        Dim d_G_Row0 As Single = 70.0
        Dim d_G_Row1 As Single = 30.0
        Dim d_G_Row2 As Single = 70.0
        Dim d_G_Row3 As Single = 30.0
        Dim d_G_Row4 As Single = 70.0
        Dim d_G_Row5 As Single = 30.0
        Dim d_G_Row6 As Single = 70.0
        Dim d_G_Row7 As Single = 30.0
        Dim d_G_Row8 As Single = 70.0
        Dim d_G_Row9 As Single = 30.0
        Dim d_G_Row10 As Single = 70.0


        ' Width of the rib column at the right end of the composition table. It stays 0 unless the
        ' support method sets it below.
        Dim wall_Tmono_dy As Single = 0.0
        ' These values replace the ones set above. Alternating 80 and 40 widths give pane cells
        ' and narrower gap cells: B7_1 = 320, B8_1 = 400, B9_1 = 440, B10_1 = 520, B11_1 = 560,
        ' B12_1 = 640, B13_1 = 680, B14_1 = 760. Rows 7 to 10 are set to 0, so B15_1 to B18_1 all
        ' equal B14_1 and the rib column starts right where the composition ends.
        d_G_Row0 = 80
        d_G_Row1 = 40
        d_G_Row2 = 80
        d_G_Row3 = 40
        d_G_Row4 = 80
        d_G_Row5 = 40
        d_G_Row6 = 80
        d_G_Row7 = 0
        d_G_Row8 = 0
        d_G_Row9 = 0
        d_G_Row10 = 0

        ' Only support methods 3 to 6 give the rib column a width of 50 pixels, so B19_1 = 810.
        ' For any other Siji_No, B19_1 equals B18_1 = 760; the rib header and cells are still
        ' drawn, but centred on a column of zero width.
        If WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Or WelbeRa.Siji_No = 6 Then
            wall_Tmono_dy = 50.0
        End If

        ' Thickness-table sizes: d_BI is the gap above the table, d_CI its header row height and
        ' d_DI its body row height. The rest are column widths. d_GI to d_JI hold the number,
        ' floor, glass width and height columns, and d_KI and d_LI the positive-pressure loads.
        ' Then three runs repeat one pattern: thickness cells 20, 10, 20, 20, 10, 20, a 50-pixel
        ' rib width, and, for the first two runs, 60 and 60 for the next group's loads.
        Dim d_AI As Single = 0.0
        Dim d_BI As Single = 20.0
        Dim d_CI As Single = 20.0
        Dim d_DI As Single = 20.0
        Dim d_EI As Single = 5.0
        Dim d_FI As Single = 5.0
        Dim d_GI As Single = 50.0
        Dim d_HI As Single = 50.0
        Dim d_II As Single = 50.0
        Dim d_JI As Single = 50.0
        Dim d_KI As Single = 60.0
        Dim d_LI As Single = 60.0

        Dim d_NI As Single = 20.0
        Dim d_OI As Single = 10.0
        Dim d_PI As Single = 20.0
        Dim d_QI As Single = 20.0
        Dim d_RI As Single = 10.0
        Dim d_SI As Single = 20.0
        Dim d_TI As Single = 50.0
        Dim d_UI As Single = 60.0
        Dim d_VI As Single = 60.0

        Dim d_WI As Single = 20.0
        Dim d_XI As Single = 10.0
        Dim d_YI As Single = 20.0
        Dim d_ZI As Single = 20.0
        Dim d_AJ As Single = 10.0
        Dim d_BJ As Single = 20.0
        Dim d_CJ As Single = 50.0
        Dim d_DJ As Single = 60.0
        Dim d_EJ As Single = 60.0

        Dim d_FJ As Single = 20.0
        Dim d_GJ As Single = 10.0
        Dim d_HJ As Single = 20.0
        Dim d_IJ As Single = 20.0
        Dim d_JJ As Single = 10.0
        Dim d_KJ As Single = 20.0
        Dim d_LJ As Single = 50.0
        Dim d_MJ As Single = 20.0




        Dim R As Integer = 149
        Dim G As Integer = 148
        ' Pixel sizes at which the two images from Result_image are drawn; DrawImage scales each
        ' image to these sizes whatever its own size is.
        Dim wall_abbreviation_w As Integer = 210
        Dim wall_abbreviation_h As Integer = 148
        Dim wall_Abbr_G_w As Integer = 180
        Dim wall_Abbr_G_h As Integer = 240

        Dim wall_Top_X0 As Single = 0.0

        ' dy_Line1 is the gap between the thickness table and the notes, dy_Line2 the pitch of
        ' note lines, and dy_InLine the x indent at which note text starts after its section
        ' label.
        Dim dy_Line1 As Single = 20.0
        Dim dy_Line2 As Single = 20.0
        Dim dy_InLine As Single = 70.0
        ' Top of each conditions row; A1 = 20, A4 = 80, A12 = 240. A12 is used only for the
        ' closing rule.
        Dim A1 = Top + 1 * dy1
        Dim A2 = Top + 2 * dy1
        Dim A3 = Top + 3 * dy1
        Dim A4 = Top + 4 * dy1
        Dim A5 = Top + 5 * dy1
        Dim A6 = Top + 6 * dy1
        Dim A7 = Top + 7 * dy1
        Dim A8 = Top + 8 * dy1
        Dim A9 = Top + 9 * dy1
        Dim A10 = Top + 10 * dy1
        Dim A11 = Top + 11 * dy1
        Dim A12 = Top + 12 * dy1
        ' Column edges of the conditions block: BB1 = 90, BB2 = 290, BB3 = 630.
        Dim BB1 = Left + wid1
        Dim BB2 = BB1 + wid2
        Dim BB3 = BB2 + wid3

        ' The building name is appended straight after the fixed title with no separator, so any
        ' spacing has to come from Bldg_name itself.
        Gr.DrawString("板ガラスの耐風圧検討" & WelbeRa.Bldg_name, New Font(disp_font_name, title_font_size), Brushes.Black, Left, Top + Y_shift1)
        ' Main labels for the first four rows. From row A4 down, the label 設計荷重 stands alone,
        ' because the rules for A5 to A11 start at BB1 and leave its cell open over the whole
        ' design-load section.
        Gr.DrawString("検討部位", New Font(disp_font_name, title_font_size), Brushes.Black, Left, A1 + Y_shift1)
        Gr.DrawString("支持方法", New Font(disp_font_name, title_font_size), Brushes.Black, Left, A2 + Y_shift1)
        Gr.DrawString("計算内容", New Font(disp_font_name, title_font_size), Brushes.Black, Left, A3 + Y_shift1)
        Gr.DrawString("設計荷重", New Font(disp_font_name, title_font_size), Brushes.Black, Left, A4 + Y_shift1)

        ' Sub-labels of the design-load section, one per row from A4 to A11, in column BB1. Their
        ' values are drawn in column BB2 further down.
        Gr.DrawString("建設予定地", New Font(disp_font_name, title_font_size), Brushes.Black, BB1, A4 + Y_shift1)
        Gr.DrawString("基準風速", New Font(disp_font_name, title_font_size), Brushes.Black, BB1, A5 + Y_shift1)
        Gr.DrawString("建物の型", New Font(disp_font_name, title_font_size), Brushes.Black, BB1, A6 + Y_shift1)
        Gr.DrawString("建物の高さと軒の高さとの平均H", New Font(disp_font_name, title_font_size), Brushes.Black, BB1, A7 + Y_shift1)
        Gr.DrawString("建物の短辺長さb", New Font(disp_font_name, title_font_size), Brushes.Black, BB1, A8 + Y_shift1)
        Gr.DrawString("隅角部のコーナーからの幅a'", New Font(disp_font_name, title_font_size), Brushes.Black, BB1, A9 + Y_shift1)

        Gr.DrawString("地表面粗度区分", New Font(disp_font_name, title_font_size), Brushes.Black, BB1, A10 + Y_shift1)
        Gr.DrawString("再現期間", New Font(disp_font_name, title_font_size), Brushes.Black, BB1, A11 + Y_shift1)

        'メッセージのみを、得られたデータから算定する
        Dim I_a_dash As Single = 2 * WelbeRa.Hi
        ' a' is the smaller of twice Hi and Haba, scaled by 0.1 for display. Example: Hi = 12 and
        ' Haba = 30 give 24, which stays because 30 is not smaller, so 2.4 goes to Format. Hi = 20
        ' and Haba = 30 give 40, which is replaced by 30, so 3.0 goes to Format.
        If WelbeRa.Haba < I_a_dash Then I_a_dash = WelbeRa.Haba
        Dim disp_a_dash As String = Format(I_a_dash * 0.1, WelbeRa.Format1)

        ' Unlike a', H and b are shown unscaled, through Format2.
        Dim disp_H As String = Format(WelbeRa.Hi, WelbeRa.Format2)

        Dim disp_b As String = Format(WelbeRa.Haba, WelbeRa.Format2)

        ' The three selection indexes pick names from WelbeRa's name tables, so each index must
        ' lie inside its table's bounds.
        Gr.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(disp_font_name, title_font_size), Brushes.Black, BB1, A1 + Y_shift1)
        Gr.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(disp_font_name, title_font_size), Brushes.Black, BB1, A2 + Y_shift1)
        Gr.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(disp_font_name, title_font_size), Brushes.Black, BB1, A3 + Y_shift1)

        ' When Wind_load_set_Flag is True, the condition rows show only dashes, and both tables
        ' below drop the height-above-ground column; the thickness table also drops its
        ' negative-pressure groups. When it is False, site, wind speed, building type, dimensions,
        ' roughness and return period are filled in.
        If WelbeRa.Wind_load_set_Flag = False Then
            ' Without V0_set_Flag, the location row shows a dash, but the wind speed V0 below is
            ' still printed.
            If WelbeRa.V0_set_Flag = True Then
                Gr.DrawString(WelbeRa.disp_pref & " " & WelbeRa.disp_city, New Font(disp_font_name, title_font_size), Brushes.Black, BB2, A4 + Y_shift1)


            Else
                Gr.DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, BB2, A4 + Y_shift1)

            End If
            ' V0 is joined to its unit with &, so a numeric V0 appears in its default text form
            ' rather than through Format1 or Format2.
            Gr.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(disp_font_name, title_font_size), Brushes.Black, BB2, A5 + Y_shift1)
            Gr.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(disp_font_name, title_font_size), Brushes.Black, BB2, A6 + Y_shift1)
            Gr.DrawString(disp_H & "  [m]", New Font(disp_font_name, title_font_size), Brushes.Black, BB2, A7 + Y_shift1)
            Gr.DrawString(disp_b & "  [m]", New Font(disp_font_name, title_font_size), Brushes.Black, BB2, A8 + Y_shift1)

            Gr.DrawString(disp_a_dash & "  [m]", New Font(disp_font_name, title_font_size), Brushes.Black, BB2, A9 + Y_shift1)

            ' Roughness category 1 is drawn at 8.5 points; every other category is drawn at 10
            ' points.
            If WelbeRa.Sodo_No = 1 Then
                Gr.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(disp_font_name, disp_font_size), Brushes.Black, BB2, A10 + Y_shift1)

            Else
                Gr.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(disp_font_name, title_font_size), Brushes.Black, BB2, A10 + Y_shift1)

            End If


            ' With RepPer_Flag True, the return period comes from the Sai_Name table by Sai_No;
            ' otherwise the text in sai_dir is printed as it is.
            If WelbeRa.RepPer_Flag = True Then
                Gr.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(disp_font_name, title_font_size), Brushes.Black, BB2, A11 + Y_shift1)

            Else
                Gr.DrawString(WelbeRa.sai_dir, New Font(disp_font_name, title_font_size), Brushes.Black, BB2, A11 + Y_shift1)

            End If
        ElseIf WelbeRa.Wind_load_set_Flag = True Then

            ' One dash for each value row from A4 to A11, matching the eight rows filled in the
            ' other branch.
            Gr.DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, BB2, A4 + Y_shift1)
            Gr.DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, BB2, A5 + Y_shift1)
            Gr.DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, BB2, A6 + Y_shift1)
            Gr.DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, BB2, A7 + Y_shift1)
            Gr.DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, BB2, A8 + Y_shift1)
            Gr.DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, BB2, A9 + Y_shift1)
            Gr.DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, BB2, A10 + Y_shift1)
            Gr.DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, BB2, A11 + Y_shift1)

        End If

        ' The rules at A1, A4 and A12 are 2 pixels wide and mark the block's sections. A2 and A3
        ' run the full width from Left, while A5 to A11 start at BB1 so the 設計荷重 label cell stays
        ' merged from A4 to A12.
        With Gr
            .DrawLine(New Pen(Color.Black, 2.0), Left, A1, BB3, A1)


            .DrawLine(New Pen(Color.Black), Left, A2, BB3, A2)


            .DrawLine(New Pen(Color.Black), Left, A3, BB3, A3)

            .DrawLine(New Pen(Color.Black, 2.0), Left, A4, BB3, A4)

            .DrawLine(New Pen(Color.Black), BB1, A5, BB3, A5)

            .DrawLine(New Pen(Color.Black), BB1, A6, BB3, A6)

            .DrawLine(New Pen(Color.Black), BB1, A7, BB3, A7)

            .DrawLine(New Pen(Color.Black), BB1, A8, BB3, A8)

            .DrawLine(New Pen(Color.Black), BB1, A9, BB3, A9)

            .DrawLine(New Pen(Color.Black), BB1, A10, BB3, A10)

            .DrawLine(New Pen(Color.Black), BB1, A11, BB3, A11)

            .DrawLine(New Pen(Color.Black, 2.0), Left, A12, BB3, A12)
        End With
        ' The composition table starts 20 pixels below the conditions block: A13 = 260, and the
        ' header rows end at A16 = 320, where the body rows begin.
        Dim A13 As Single = A12 + glass_table_dy0

        Dim A14 As Single = A13 + 1 * peak_wall_table_dy0
        Dim A15 As Single = A13 + 2 * peak_wall_table_dy0
        Dim A16 As Single = A13 + 3 * peak_wall_table_dy0


        ' Column edges of the composition table, each the previous edge plus a width. With the
        ' widths above: B1_1 = 10, B2_1 = 60, B3_1 = 110, B4_1 = 170, B5_1 = 220, B6_1 = 270, B7_1
        ' = 320.
        Dim B1_1 As Single = Left + wall_X0
        Dim B2_1 As Single = B1_1 + d_No_1
        Dim B3_1 As Single = B2_1 + d_kaisuu_1
        Dim B4_1 As Single
        ' With Wind_load_set_Flag True, the height column gets zero width (B4_1 = B3_1 = 110), so
        ' every edge to its right moves 60 pixels left, and the header and body skip that column's
        ' text.
        If WelbeRa.Wind_load_set_Flag = False Then
            B4_1 = B3_1 + d_Grnd_h_1
        Else
            B4_1 = B3_1
        End If
        Dim B5_1 As Single = B4_1 + d_G_W_1
        Dim B6_1 As Single = B5_1 + d_G_H_1
        Dim B7_1 As Single = B6_1 + d_G_Area_1
        Dim B8_1 As Single = B7_1 + d_G_Row0
        Dim B9_1 As Single = B8_1 + d_G_Row1
        Dim B10_1 As Single = B9_1 + d_G_Row2
        Dim B11_1 As Single = B10_1 + d_G_Row3
        Dim B12_1 As Single = B11_1 + d_G_Row4
        Dim B13_1 As Single = B12_1 + d_G_Row5
        Dim B14_1 As Single = B13_1 + d_G_Row6
        Dim B15_1 As Single = B14_1 + d_G_Row7
        Dim B16_1 As Single = B15_1 + d_G_Row8
        Dim B17_1 As Single = B16_1 + d_G_Row9
        Dim B18_1 As Single = B17_1 + d_G_Row10
        ' B19_1 is the right edge of the table, the end point of its horizontal rules, and the x
        ' from which the images are placed.
        Dim B19_1 As Single = B18_1 + wall_Tmono_dy

        ' Centred between A13 and A16, so the row-number heading spans all three header rows.
        Gr.DrawString("＃", New Font(disp_font_name, title_font_size), Brushes.Black, (B1_1 + B2_1) / 2, (A13 + A16) / 2, stringFormat1)

        If WelbeRa.Wind_load_set_Flag = False Then
            Gr.DrawString("階数", New Font(disp_font_name, title_font_size), Brushes.Black, (B2_1 + B3_1) / 2, (A13 + A16) / 2, stringFormat1)
            ' The height heading is split over two text lines, one per header row, with its unit
            ' in the third row.
            Gr.DrawString("地盤面か", New Font(disp_font_name, title_font_size), Brushes.Black, (B3_1 + B4_1) / 2, (A13 + A14) / 2, stringFormat1)
            Gr.DrawString("らの高さ", New Font(disp_font_name, title_font_size), Brushes.Black, (B3_1 + B4_1) / 2, (A14 + A15) / 2, stringFormat1)

            Gr.DrawString("[m]", New Font(disp_font_name, title_font_size), Brushes.Black, (B3_1 + B4_1) / 2, (A15 + A16) / 2, stringFormat1)

        Else
            ' When loads are given directly, the second column is headed 層 instead of 階数. Its body
            ' cells still come from dispW_kaisuu.
            Gr.DrawString("層", New Font(disp_font_name, title_font_size), Brushes.Black, (B2_1 + B3_1) / 2, (A13 + A16) / 2, stringFormat1)


        End If
        ' Spans B4_1 to B7_1 in the top header row. The width, height and area sub-headings sit in
        ' the second row and their units in the third.
        Gr.DrawString("ガラス寸法", New Font(disp_font_name, title_font_size), Brushes.Black, (B4_1 + B7_1) / 2, (A13 + A14) / 2, stringFormat1)

        Gr.DrawString("幅", New Font(disp_font_name, title_font_size), Brushes.Black, (B4_1 + B5_1) / 2, (A14 + A15) / 2, stringFormat1)
        Gr.DrawString("高さ", New Font(disp_font_name, title_font_size), Brushes.Black, (B5_1 + B6_1) / 2, (A14 + A15) / 2, stringFormat1)
        Gr.DrawString("面積", New Font(disp_font_name, title_font_size), Brushes.Black, (B6_1 + B7_1) / 2, (A14 + A15) / 2, stringFormat1)
        Gr.DrawString("[mm]", New Font(disp_font_name, title_font_size), Brushes.Black, (B4_1 + B5_1) / 2, (A15 + A16) / 2, stringFormat1)
        Gr.DrawString("[mm]", New Font(disp_font_name, title_font_size), Brushes.Black, (B5_1 + B6_1) / 2, (A15 + A16) / 2, stringFormat1)
        ' The two spaces inside the bracket leave room for the small 2 drawn next, so the unit
        ' reads as square metres.
        Gr.DrawString("[m  ]", New Font(disp_font_name, title_font_size), Brushes.Black, (B6_1 + B7_1) / 2, (A15 + A16) / 2, stringFormat1)

        Gr.DrawString("2", New Font(disp_font_name, note_font_size2), Brushes.Black, (B6_1 + B7_1) / 2 + bar_Y_shift, (A15 + A16) / 2 + bar_size, stringFormat1)

        ' The composition heading spans B7_1 to B14_1. In the third row the outdoor side covers
        ' B7_1 to B10_1, a dash heads the gap column from B10_1 to B11_1, and the indoor side
        ' covers B11_1 to B14_1. The body cells drawn in the loop are placed to fall under these
        ' spans.
        Gr.DrawString("ガラス構成", New Font(disp_font_name, title_font_size), Brushes.Black, (B7_1 + B14_1) / 2, (A13 + A14) / 2, stringFormat1)

        Gr.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(disp_font_name, title_font_size), Brushes.Black, (B7_1 + B14_1) / 2, (A14 + A15) / 2, stringFormat1)
        Gr.DrawString("室外側", New Font(disp_font_name, title_font_size), Brushes.Black, (B7_1 + B10_1) / 2, (A15 + A16) / 2, stringFormat1)
        Gr.DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B10_1 + B11_1) / 2, (A15 + A16) / 2, stringFormat1)
        Gr.DrawString("室内側", New Font(disp_font_name, title_font_size), Brushes.Black, (B11_1 + B14_1) / 2, (A15 + A16) / 2, stringFormat1)

        ' Rib heading centred on the rib column, which has zero width unless Siji_No is 3 to 6.
        Gr.DrawString("リブ", New Font(disp_font_name, title_font_size), Brushes.Black, (B18_1 + B19_1) / 2, (A13 + A14) / 2, stringFormat1)
        Gr.DrawString("タイプ", New Font(disp_font_name, title_font_size), Brushes.Black, (B18_1 + B19_1) / 2, (A14 + A15) / 2, stringFormat1)
        Gr.DrawString("[ミリ]", New Font(disp_font_name, title_font_size), Brushes.Black, (B18_1 + B19_1) / 2, (A15 + A16) / 2, stringFormat1)


        With Gr
            ' Horizontal rules start at B2_1, not B1_1, so the row-number column lies outside the
            ' grid. A14 is drawn only under the glass-size heading and A15 only under the
            ' composition heading, which leaves the other header cells merged vertically.
            .DrawLine(New Pen(Color.Black), B2_1, A13, B19_1, A13)

            .DrawLine(New Pen(Color.Black), B4_1, A14, B7_1, A14)

            .DrawLine(New Pen(Color.Black), B7_1, A15, B18_1, A15)

            .DrawLine(New Pen(Color.Black), B2_1, A16, B19_1, A16)

        End With

        ' Holds the y of the last body row's bottom rule. It is read after the loop for the
        ' vertical rules and for the start of the next table.
        Dim A_wall_KGbottom As Single
        ' Rows are numbered from 1 to ct, so every per-row WelbeRa array is read from index 1 up
        ' to ct and must hold at least ct + 1 slots.
        For wall_No = 1 To ct

            With Gr
                ' Each row's cells are centred on A16 + (wall_No - 0.5) * 50, which is 345 for row
                ' 1. The integer wall_No is passed where DrawString expects text, which relies on
                ' VB's implicit conversion to String.
                .DrawString(wall_No, New Font(disp_font_name, title_font_size), Brushes.Black, (B1_1 + B2_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0) / 2, stringFormat1)

                .DrawString(WelbeRa.dispW_kaisuu(wall_No), New Font(disp_font_name, title_font_size), Brushes.Black, (B2_1 + B3_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0) / 2, stringFormat1)

                If WelbeRa.Wind_load_set_Flag = False Then
                    ' Height above ground is printed only when the height column exists, matching
                    ' the zero width given to that column otherwise.
                    .DrawString(WelbeRa.dispW_Grnd_GlsTop_h(wall_No), New Font(disp_font_name, title_font_size), Brushes.Black, (B3_1 + B4_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0) / 2, stringFormat1)

                End If

                ' The second index of dispW_K_G_size selects the column: 0 for width, 1 for height
                ' and 2 for area.
                .DrawString(WelbeRa.dispW_K_G_size(wall_No, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B4_1 + B5_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0) / 2, stringFormat1)

                .DrawString(WelbeRa.dispW_K_G_size(wall_No, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B5_1 + B6_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0) / 2, stringFormat1)

                .DrawString(WelbeRa.dispW_K_G_size(wall_No, 2), New Font(disp_font_name, title_font_size), Brushes.Black, (B6_1 + B7_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0) / 2, stringFormat1)


                If WelbeRa.disp_Num_glass(wall_No) = 0 Then

                    .DrawString(WelbeRa.dispW_G_name2(wall_No, 0, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B7_1 + B8_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                    .DrawString(WelbeRa.dispW_G_name2(wall_No, 0, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B7_1 + B8_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 0.0 * wall_table_dy0) / 2, stringFormat1)

                End If
                ' With 1, the layout depends on the first gap code. A or L moves the second pane
                ' to the indoor side: the gap text goes at B10_1 to B11_1 under the dash heading
                ' and pane 1 at B11_1 to B12_1. Any other code keeps both panes outdoors.
                If WelbeRa.disp_Num_glass(wall_No) = 1 Then

                    If WelbeRa.dispW_G_G_gap(wall_No, 0) = "A" Or WelbeRa.dispW_G_G_gap(wall_No, 0) = "L" Then
                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 0, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B7_1 + B8_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 0, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B7_1 + B8_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 0.0 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_G_gap(wall_No, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B10_1 + B11_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 1, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B11_1 + B12_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 1, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B11_1 + B12_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 0.0 * wall_table_dy0) / 2, stringFormat1)

                    Else


                        ' Both panes stay under the outdoor heading: pane 0 at B7_1 to B8_1, the
                        ' gap at B8_1 to B9_1 and pane 1 at B9_1 to B10_1; the indoor side is left
                        ' empty.
                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 0, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B7_1 + B8_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 0, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B7_1 + B8_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 0.0 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_G_gap(wall_No, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B8_1 + B9_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 1, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B9_1 + B10_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 1, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B9_1 + B10_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 0.0 * wall_table_dy0) / 2, stringFormat1)

                    End If
                End If

                ' With 2, gap code A on the first gap, or L on the first with V on the second,
                ' puts pane 0 alone on the outdoor side. Panes 1 and 2 go on the indoor side, with
                ' the gaps at B10_1 to B11_1 and B12_1 to B13_1.
                If WelbeRa.disp_Num_glass(wall_No) = 2 Then
                    If WelbeRa.dispW_G_G_gap(wall_No, 0) = "A" Then
                        ' Pane 0 alone under the outdoor heading; the first gap fills the dash
                        ' column between the two sides.
                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 0, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B7_1 + B8_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 0, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B7_1 + B8_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 0.0 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_G_gap(wall_No, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B10_1 + B11_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 1, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B11_1 + B12_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 1, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B11_1 + B12_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 0.0 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_G_gap(wall_No, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B12_1 + B13_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 2, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B13_1 + B14_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 2, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B13_1 + B14_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 0.0 * wall_table_dy0) / 2, stringFormat1)

                    ElseIf WelbeRa.dispW_G_G_gap(wall_No, 0) = "L" And WelbeRa.dispW_G_G_gap(wall_No, 1) = "V" Then   'この場合、とても小さい値しか許容面圧から算定できない。

                        ' Same cell positions as the A case, so the two combinations can only be
                        ' told apart by the gap texts printed in their cells.
                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 0, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B7_1 + B8_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 0, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B7_1 + B8_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 0.0 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_G_gap(wall_No, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B10_1 + B11_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 1, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B11_1 + B12_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 1, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B11_1 + B12_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 0.0 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_G_gap(wall_No, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B12_1 + B13_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 2, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B13_1 + B14_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 2, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B13_1 + B14_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 0.0 * wall_table_dy0) / 2, stringFormat1)
                    Else
                        ' Fallback for other gap-code pairs: pane 0, gap 0, pane 1, gap 1 and pane
                        ' 2 are packed left to right from B7_1 to B12_1, so pane 2 falls under the
                        ' indoor heading and B12_1 to B14_1 stay empty.
                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 0, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B7_1 + B8_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 0, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B7_1 + B8_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 0.0 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_G_gap(wall_No, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B8_1 + B9_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 1, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B9_1 + B10_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 1, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B9_1 + B10_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 0.0 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_G_gap(wall_No, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B10_1 + B11_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 2, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B11_1 + B12_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                        .DrawString(WelbeRa.dispW_G_name2(wall_No, 2, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B11_1 + B12_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 0.0 * wall_table_dy0) / 2, stringFormat1)

                    End If

                End If
                ' With 3, four panes and three gaps fill every sub-column from B7_1 to B14_1 in
                ' order, with no gap-code test. A disp_Num_glass value outside 0 to 3 draws no
                ' composition cells for the row, though the row's other columns are still drawn.
                If WelbeRa.disp_Num_glass(wall_No) = 3 Then

                    .DrawString(WelbeRa.dispW_G_name2(wall_No, 0, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B7_1 + B8_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                    .DrawString(WelbeRa.dispW_G_name2(wall_No, 0, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B7_1 + B8_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 0.0 * wall_table_dy0) / 2, stringFormat1)

                    .DrawString(WelbeRa.dispW_G_G_gap(wall_No, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B8_1 + B9_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                    .DrawString(WelbeRa.dispW_G_name2(wall_No, 1, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B9_1 + B10_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                    .DrawString(WelbeRa.dispW_G_name2(wall_No, 1, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B9_1 + B10_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 0.0 * wall_table_dy0) / 2, stringFormat1)

                    .DrawString(WelbeRa.dispW_G_G_gap(wall_No, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B10_1 + B11_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                    .DrawString(WelbeRa.dispW_G_name2(wall_No, 2, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B11_1 + B12_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                    .DrawString(WelbeRa.dispW_G_name2(wall_No, 2, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B11_1 + B12_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 0.0 * wall_table_dy0) / 2, stringFormat1)

                    .DrawString(WelbeRa.dispW_G_G_gap(wall_No, 2), New Font(disp_font_name, title_font_size), Brushes.Black, (B12_1 + B13_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                    .DrawString(WelbeRa.dispW_G_name2(wall_No, 3, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B13_1 + B14_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                    .DrawString(WelbeRa.dispW_G_name2(wall_No, 3, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B13_1 + B14_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 0.0 * wall_table_dy0) / 2, stringFormat1)

                End If

                '物件リブは必ず入力している。従って、物件リブの入力が無いケースは考えても意味が無い。リブタイプが無い(0)の場合は、逆に自動選択が可能である。ただし、自動選択をさせる必要は無い。
                .DrawString(WelbeRa.dispR_STFN_Type(wall_No), New Font(disp_font_name, title_font_size), Brushes.Black, (B18_1 + B19_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 - 2 / 3 * wall_table_dy0) / 2, stringFormat1)
                ' The rib thickness sits about 16.7 pixels below the row centre, mirroring the rib
                ' type the same distance above it, so both lines share the 50-pixel row.
                .DrawString(WelbeRa.dispR_STFN_Thick(wall_No), New Font(disp_font_name, title_font_size), Brushes.Black, (B18_1 + B19_1) / 2, (A16 + (wall_No - 1) * wall_table_dy0 + A16 + wall_No * wall_table_dy0 + 2 / 3 * wall_table_dy0) / 2, stringFormat1)

                ' Bottom rule of the row, from B2_1 to the table's right edge, which is also the
                ' top of the next row.
                .DrawLine(New Pen(Color.Black), B2_1, A16 + wall_No * wall_table_dy0, B19_1, A16 + wall_No * wall_table_dy0)

                ' Overwritten on each pass, so after the loop it holds the bottom of row ct: A16 +
                ' ct * 50, which is 420 for ct = 2. If ct is below 1, the loop body never runs and
                ' the value stays at its default 0, so the rules below run from the header up to
                ' the top edge.
                A_wall_KGbottom = A16 + wall_No * wall_table_dy0

            End With
        Next
        With Gr
            ' Each vertical rule starts in the row where its column's heading begins: A13 for
            ' columns spanning all header rows, A14 for the width, height and area dividers, and
            ' A15 for the two edges of the gap column under the dash heading. No rules are drawn
            ' at B8_1, B9_1, B12_1 or B13_1, so a pane and its neighbouring gap share one cell.
            .DrawLine(New Pen(Color.Black), B2_1, A13, B2_1, A_wall_KGbottom)

            .DrawLine(New Pen(Color.Black), B3_1, A13, B3_1, A_wall_KGbottom)

            .DrawLine(New Pen(Color.Black), B4_1, A13, B4_1, A_wall_KGbottom)

            .DrawLine(New Pen(Color.Black), B5_1, A14, B5_1, A_wall_KGbottom)

            .DrawLine(New Pen(Color.Black), B6_1, A14, B6_1, A_wall_KGbottom)

            .DrawLine(New Pen(Color.Black), B7_1, A13, B7_1, A_wall_KGbottom)

            .DrawLine(New Pen(Color.Black), B10_1, A15, B10_1, A_wall_KGbottom)

            .DrawLine(New Pen(Color.Black), B11_1, A15, B11_1, A_wall_KGbottom)

            .DrawLine(New Pen(Color.Black), B14_1, A13, B14_1, A_wall_KGbottom)

            ' With the current widths B15_1 equals B14_1, so this rule lands on the previous one.
            ' B19_1 closes the table after the rib column.
            .DrawLine(New Pen(Color.Black), B15_1, A13, B15_1, A_wall_KGbottom)

            .DrawLine(New Pen(Color.Black), B19_1, A13, B19_1, A_wall_KGbottom)

        End With
        ' The floor is applied after the rules above, so it moves only what follows. 500 equals
        ' A13 (260) plus wall_Abbr_G_h (240), the bottom of the glass image drawn at A13 beside
        ' the table, so the thickness table never starts above that image's lower edge. Example:
        ' ct = 2 gives 420, raised to 500; ct = 5 gives 570, which is kept.
        If A_wall_KGbottom < 500 Then A_wall_KGbottom = 500

        ' Header rows of the thickness table. At the floor of 500: A17 = 520, A18 = 540, A19 =
        ' 560, A20 = 580, and the body starts at A21 = 600.
        Dim A17 As Single = A_wall_KGbottom + d_BI
        Dim A18 As Single = A17 + 1 * d_CI
        Dim A19 As Single = A17 + 2 * d_CI
        Dim A20 As Single = A17 + 3 * d_CI
        Dim A21 As Single = A17 + 4 * d_CI


        ' Column edges of the thickness table. With these widths: B2_2 = 60, B3_2 = 110, B5_2 =
        ' 210, B7_2 = 330, B10_2 = 380, B13_2 = 430, and B14_2 = 480 at the end of the
        ' positive-pressure group. The general negative group ends at B23_2 = 750 and the corner
        ' negative group at B32_2 = 1020.
        Dim B1_2 As Single = Left + d_AI
        Dim B2_2 As Single = B1_2 + d_GI
        Dim B3_2 As Single = B2_2 + d_HI
        Dim B4_2 As Single = B3_2 + d_II
        Dim B5_2 As Single = B4_2 + d_JI
        Dim B6_2 As Single = B5_2 + d_KI
        Dim B7_2 As Single = B6_2 + d_LI
        ' Each group's thickness area has six sub-columns of 20, 10, 20, 20, 10 and 20 pixels:
        ' outdoor pane, dash, outdoor pane, indoor pane, dash, indoor pane. A single value per
        ' side spans three of them, for example B7_2 to B10_2.
        Dim B8_2 As Single = B7_2 + d_NI
        Dim B9_2 As Single = B8_2 + d_OI
        Dim B10_2 As Single = B9_2 + d_PI
        Dim B11_2 As Single = B10_2 + d_QI
        Dim B12_2 As Single = B11_2 + d_RI
        Dim B13_2 As Single = B12_2 + d_SI
        Dim B14_2 As Single = B13_2 + d_TI
        Dim B15_2 As Single = B14_2 + d_UI
        Dim B16_2 As Single = B15_2 + d_VI
        Dim B17_2 As Single = B16_2 + d_WI
        Dim B18_2 As Single = B17_2 + d_XI
        Dim B19_2 As Single = B18_2 + d_YI
        Dim B20_2 As Single = B19_2 + d_ZI
        Dim B21_2 As Single = B20_2 + d_AJ
        Dim B22_2 As Single = B21_2 + d_BJ
        Dim B23_2 As Single = B22_2 + d_CJ
        Dim B24_2 As Single = B23_2 + d_DJ
        Dim B25_2 As Single = B24_2 + d_EJ
        Dim B26_2 As Single = B25_2 + d_FJ
        Dim B27_2 As Single = B26_2 + d_GJ
        Dim B28_2 As Single = B27_2 + d_HJ
        Dim B29_2 As Single = B28_2 + d_IJ
        Dim B30_2 As Single = B29_2 + d_JJ
        Dim B31_2 As Single = B30_2 + d_KJ
        Dim B32_2 As Single = B31_2 + d_LJ

        ' With loads given directly, only the positive group is drawn, so every edge after B14_2
        ' collapses onto it. Headers, rules and vertical lines that refer to B15_2 to B32_2 then
        ' end at, or overlap, x = 480.
        If WelbeRa.Wind_load_set_Flag = True Then
            B15_2 = B14_2
            B16_2 = B14_2
            B17_2 = B14_2
            B18_2 = B14_2
            B19_2 = B14_2
            B20_2 = B14_2
            B21_2 = B14_2
            B22_2 = B14_2
            B23_2 = B14_2
            B24_2 = B14_2
            B25_2 = B14_2
            B26_2 = B14_2
            B27_2 = B14_2
            B28_2 = B14_2
            B29_2 = B14_2
            B30_2 = B14_2
            B31_2 = B14_2
            B32_2 = B14_2
        End If


        ' Same row-number and floor headings as the composition table, centred over A17 to A20.
        ' This table has no height or area column.
        Gr.DrawString("＃", New Font(disp_font_name, title_font_size), Brushes.Black, (B1_2 + B2_2) / 2, (A17 + A20) / 2, stringFormat1)

        If WelbeRa.Wind_load_set_Flag = False Then
            Gr.DrawString("階数", New Font(disp_font_name, title_font_size), Brushes.Black, (B2_2 + B3_2) / 2, (A17 + A20) / 2, stringFormat1)
        Else
            Gr.DrawString("層", New Font(disp_font_name, title_font_size), Brushes.Black, (B2_2 + B3_2) / 2, (A17 + A20) / 2, stringFormat1)
        End If
        ' The glass-size heading spans the width and height columns in the top row; the
        ' sub-headings sit in the second row and the units in the fourth.
        Gr.DrawString("ガラス寸法", New Font(disp_font_name, title_font_size), Brushes.Black, (B3_2 + B5_2) / 2, (A17 + A18) / 2, stringFormat1)


        Gr.DrawString("幅", New Font(disp_font_name, title_font_size), Brushes.Black, (B3_2 + B4_2) / 2, (A18 + A19) / 2, stringFormat1)
        Gr.DrawString("高さ", New Font(disp_font_name, title_font_size), Brushes.Black, (B4_2 + B5_2) / 2, (A18 + A19) / 2, stringFormat1)

        Gr.DrawString("[mm]", New Font(disp_font_name, title_font_size), Brushes.Black, (B3_2 + B4_2) / 2, (A20 + A21) / 2, stringFormat1)
        Gr.DrawString("[mm]", New Font(disp_font_name, title_font_size), Brushes.Black, (B4_2 + B5_2) / 2, (A20 + A21) / 2, stringFormat1)

        ' Three column groups follow, one per pressure case: positive pressure, negative pressure
        ' on the general area, and negative pressure on the corner area. Each holds design load,
        ' allowable load, outdoor and indoor thickness, and rib width. Their body cells read the
        ' dispW arrays with second index 0, 1 and 2 respectively.
        If WelbeRa.Wind_load_set_Flag = False Then
            Gr.DrawString("正圧", New Font(disp_font_name, title_font_size), Brushes.Black, (B5_2 + B14_2) / 2, (A17 + A18) / 2, stringFormat1)

            Gr.DrawString("設計荷重", New Font(disp_font_name, title_font_size), Brushes.Black, (B5_2 + B6_2) / 2, (A18 + A19) / 2, stringFormat1)
            Gr.DrawString("許容荷重", New Font(disp_font_name, title_font_size), Brushes.Black, (B6_2 + B7_2) / 2, (A18 + A19) / 2, stringFormat1)

            ' As with the area unit, the blank spaces inside the bracket and the small 2 drawn 12
            ' pixels right and 3 up combine into a squared unit.
            Gr.DrawString("[N/m  ]", New Font(disp_font_name, title_font_size), Brushes.Black, (B5_2 + B6_2) / 2, (A20 + A21) / 2, stringFormat1)
            Gr.DrawString("2", New Font(disp_font_name, note_font_size2), Brushes.Black, (B5_2 + B6_2) / 2 + 3 * bar_Y_shift, (A20 + A21) / 2 + bar_size, stringFormat1)

            Gr.DrawString("[N/m  ]", New Font(disp_font_name, title_font_size), Brushes.Black, (B6_2 + B7_2) / 2, (A20 + A21) / 2, stringFormat1)
            Gr.DrawString("2", New Font(disp_font_name, note_font_size2), Brushes.Black, (B6_2 + B7_2) / 2 + 3 * bar_Y_shift, (A20 + A21) / 2 + bar_size, stringFormat1)

            ' The thickness heading spans the outdoor and indoor areas, and the third header row
            ' splits it at B10_2, matching the rule drawn at A19 only under B7_2 to B13_2.
            Gr.DrawString("板厚", New Font(disp_font_name, title_font_size), Brushes.Black, (B7_2 + B13_2) / 2, (A18 + A19) / 2, stringFormat1)
            Gr.DrawString("室外側", New Font(disp_font_name, title_font_size), Brushes.Black, (B7_2 + B10_2) / 2, (A19 + A20) / 2, stringFormat1)
            Gr.DrawString("室内側", New Font(disp_font_name, title_font_size), Brushes.Black, (B10_2 + B13_2) / 2, (A19 + A20) / 2, stringFormat1)
            Gr.DrawString("[ミリ]", New Font(disp_font_name, title_font_size), Brushes.Black, (B7_2 + B10_2) / 2, (A20 + A21) / 2, stringFormat1)
            Gr.DrawString("[ミリ]", New Font(disp_font_name, title_font_size), Brushes.Black, (B10_2 + B13_2) / 2, (A20 + A21) / 2, stringFormat1)
            ' Rib width heading for this group. The middle header cell is given an empty string,
            ' which draws nothing, so that cell stays blank.
            Gr.DrawString("リブ幅", New Font(disp_font_name, title_font_size), Brushes.Black, (B13_2 + B14_2) / 2, (A18 + A19) / 2, stringFormat1)
            Gr.DrawString("", New Font(disp_font_name, title_font_size), Brushes.Black, (B13_2 + B14_2) / 2, (A19 + A20) / 2, stringFormat1)
            Gr.DrawString("[mm]", New Font(disp_font_name, title_font_size), Brushes.Black, (B13_2 + B14_2) / 2, (A20 + A21) / 2, stringFormat1)
            ' The general negative group repeats the positive group's headings 270 pixels further
            ' right, between B14_2 and B23_2.
            Gr.DrawString("負圧（一般部）", New Font(disp_font_name, title_font_size), Brushes.Black, (B14_2 + B23_2) / 2, (A17 + A18) / 2, stringFormat1)
            Gr.DrawString("設計荷重", New Font(disp_font_name, title_font_size), Brushes.Black, (B14_2 + B15_2) / 2, (A18 + A19) / 2, stringFormat1)
            Gr.DrawString("許容荷重", New Font(disp_font_name, title_font_size), Brushes.Black, (B15_2 + B16_2) / 2, (A18 + A19) / 2, stringFormat1)
            Gr.DrawString("[N/m  ]", New Font(disp_font_name, title_font_size), Brushes.Black, (B14_2 + B15_2) / 2, (A20 + A21) / 2, stringFormat1)
            Gr.DrawString("2", New Font(disp_font_name, note_font_size2), Brushes.Black, (B14_2 + B15_2) / 2 + 3 * bar_Y_shift, (A20 + A21) / 2 + bar_size, stringFormat1)
            Gr.DrawString("[N/m  ]", New Font(disp_font_name, title_font_size), Brushes.Black, (B15_2 + B16_2) / 2, (A20 + A21) / 2, stringFormat1)
            Gr.DrawString("2", New Font(disp_font_name, note_font_size2), Brushes.Black, (B15_2 + B16_2) / 2 + 3 * bar_Y_shift, (A20 + A21) / 2 + bar_size, stringFormat1)

            Gr.DrawString("板厚", New Font(disp_font_name, title_font_size), Brushes.Black, (B16_2 + B22_2) / 2, (A18 + A19) / 2, stringFormat1)
            Gr.DrawString("室外側", New Font(disp_font_name, title_font_size), Brushes.Black, (B16_2 + B19_2) / 2, (A19 + A20) / 2, stringFormat1)
            Gr.DrawString("室内側", New Font(disp_font_name, title_font_size), Brushes.Black, (B19_2 + B22_2) / 2, (A19 + A20) / 2, stringFormat1)
            Gr.DrawString("[ミリ]", New Font(disp_font_name, title_font_size), Brushes.Black, (B16_2 + B19_2) / 2, (A20 + A21) / 2, stringFormat1)
            Gr.DrawString("[ミリ]", New Font(disp_font_name, title_font_size), Brushes.Black, (B19_2 + B22_2) / 2, (A20 + A21) / 2, stringFormat1)
            Gr.DrawString("リブ幅", New Font(disp_font_name, title_font_size), Brushes.Black, (B22_2 + B23_2) / 2, (A18 + A19) / 2, stringFormat1)
            Gr.DrawString("", New Font(disp_font_name, title_font_size), Brushes.Black, (B22_2 + B23_2) / 2, (A19 + A20) / 2, stringFormat1)
            Gr.DrawString("[mm]", New Font(disp_font_name, title_font_size), Brushes.Black, (B22_2 + B23_2) / 2, (A20 + A21) / 2, stringFormat1)

            ' The corner negative group repeats them again, another 270 pixels right, between
            ' B23_2 and B32_2.
            Gr.DrawString("負圧（隅角部）", New Font(disp_font_name, title_font_size), Brushes.Black, (B23_2 + B32_2) / 2, (A17 + A18) / 2, stringFormat1)
            Gr.DrawString("設計荷重", New Font(disp_font_name, title_font_size), Brushes.Black, (B23_2 + B24_2) / 2, (A18 + A19) / 2, stringFormat1)
            Gr.DrawString("許容荷重", New Font(disp_font_name, title_font_size), Brushes.Black, (B24_2 + B25_2) / 2, (A18 + A19) / 2, stringFormat1)
            Gr.DrawString("[N/m  ]", New Font(disp_font_name, title_font_size), Brushes.Black, (B23_2 + B24_2) / 2, (A20 + A21) / 2, stringFormat1)
            Gr.DrawString("2", New Font(disp_font_name, note_font_size2), Brushes.Black, (B23_2 + B24_2) / 2 + 3 * bar_Y_shift, (A20 + A21) / 2 + bar_size, stringFormat1)
            Gr.DrawString("[N/m  ]", New Font(disp_font_name, title_font_size), Brushes.Black, (B24_2 + B25_2) / 2, (A20 + A21) / 2, stringFormat1)
            Gr.DrawString("2", New Font(disp_font_name, note_font_size2), Brushes.Black, (B24_2 + B25_2) / 2 + 3 * bar_Y_shift, (A20 + A21) / 2 + bar_size, stringFormat1)

            Gr.DrawString("板厚", New Font(disp_font_name, title_font_size), Brushes.Black, (B25_2 + B31_2) / 2, (A18 + A19) / 2, stringFormat1)
            Gr.DrawString("室外側", New Font(disp_font_name, title_font_size), Brushes.Black, (B25_2 + B28_2) / 2, (A19 + A20) / 2, stringFormat1)
            Gr.DrawString("室内側", New Font(disp_font_name, title_font_size), Brushes.Black, (B28_2 + B31_2) / 2, (A19 + A20) / 2, stringFormat1)
            Gr.DrawString("[ミリ]", New Font(disp_font_name, title_font_size), Brushes.Black, (B25_2 + B28_2) / 2, (A20 + A21) / 2, stringFormat1)
            Gr.DrawString("[ミリ]", New Font(disp_font_name, title_font_size), Brushes.Black, (B28_2 + B31_2) / 2, (A20 + A21) / 2, stringFormat1)
            Gr.DrawString("リブ幅", New Font(disp_font_name, title_font_size), Brushes.Black, (B31_2 + B32_2) / 2, (A18 + A19) / 2, stringFormat1)
            Gr.DrawString("", New Font(disp_font_name, title_font_size), Brushes.Black, (B31_2 + B32_2) / 2, (A19 + A20) / 2, stringFormat1)
            Gr.DrawString("[mm]", New Font(disp_font_name, title_font_size), Brushes.Black, (B31_2 + B32_2) / 2, (A20 + A21) / 2, stringFormat1)

        Else

            '風圧力からも逆算している。従って、（許容）風力係数の逆算ができたことにはならない。
            Gr.DrawString("", New Font(disp_font_name, title_font_size), Brushes.Black, (B5_2 + B14_2) / 2, (A17 + A18) / 2, stringFormat1)

            ' With loads given directly, the single group keeps the same design load, allowable
            ' load, thickness and rib width columns but has no group title.
            Gr.DrawString("設計荷重", New Font(disp_font_name, title_font_size), Brushes.Black, (B5_2 + B6_2) / 2, (A18 + A19) / 2, stringFormat1)
            Gr.DrawString("許容荷重", New Font(disp_font_name, title_font_size), Brushes.Black, (B6_2 + B7_2) / 2, (A18 + A19) / 2, stringFormat1)

            Gr.DrawString("[N/m  ]", New Font(disp_font_name, title_font_size), Brushes.Black, (B5_2 + B6_2) / 2, (A20 + A21) / 2, stringFormat1)
            Gr.DrawString("2", New Font(disp_font_name, note_font_size2), Brushes.Black, (B5_2 + B6_2) / 2 + 3 * bar_Y_shift, (A20 + A21) / 2 + bar_size, stringFormat1)
            Gr.DrawString("[N/m  ]", New Font(disp_font_name, title_font_size), Brushes.Black, (B6_2 + B7_2) / 2, (A20 + A21) / 2, stringFormat1)
            Gr.DrawString("2", New Font(disp_font_name, note_font_size2), Brushes.Black, (B6_2 + B7_2) / 2 + 3 * bar_Y_shift, (A20 + A21) / 2 + bar_size, stringFormat1)

            Gr.DrawString("板厚", New Font(disp_font_name, title_font_size), Brushes.Black, (B7_2 + B13_2) / 2, (A18 + A19) / 2, stringFormat1)
            Gr.DrawString("室外側", New Font(disp_font_name, title_font_size), Brushes.Black, (B7_2 + B10_2) / 2, (A19 + A20) / 2, stringFormat1)
            Gr.DrawString("室内側", New Font(disp_font_name, title_font_size), Brushes.Black, (B10_2 + B13_2) / 2, (A19 + A20) / 2, stringFormat1)
            Gr.DrawString("[ミリ]", New Font(disp_font_name, title_font_size), Brushes.Black, (B7_2 + B10_2) / 2, (A20 + A21) / 2, stringFormat1)
            Gr.DrawString("[ミリ]", New Font(disp_font_name, title_font_size), Brushes.Black, (B10_2 + B13_2) / 2, (A20 + A21) / 2, stringFormat1)
            Gr.DrawString("リブ幅", New Font(disp_font_name, title_font_size), Brushes.Black, (B13_2 + B14_2) / 2, (A18 + A19) / 2, stringFormat1)
            Gr.DrawString("", New Font(disp_font_name, title_font_size), Brushes.Black, (B13_2 + B14_2) / 2, (A19 + A20) / 2, stringFormat1)
            Gr.DrawString("[mm]", New Font(disp_font_name, title_font_size), Brushes.Black, (B13_2 + B14_2) / 2, (A20 + A21) / 2, stringFormat1)
        End If
        With Gr

            ' A17 and A21 run the full width from B2_2. A18 starts at B3_2, so the number and
            ' floor headings span all header rows. A19 is drawn only inside the three thickness
            ' areas to separate their outdoor and indoor sub-headings. A20 gets no rule, so each
            ' unit shares a cell with the text above it.
            .DrawLine(New Pen(Color.Black), B2_2, A17, B32_2, A17)


            .DrawLine(New Pen(Color.Black), B3_2, A18, B32_2, A18)



            .DrawLine(New Pen(Color.Black), B7_2, A19, B13_2, A19)

            .DrawLine(New Pen(Color.Black), B16_2, A19, B22_2, A19)
            .DrawLine(New Pen(Color.Black), B25_2, A19, B31_2, A19)

            .DrawLine(New Pen(Color.Black), B2_2, A21, B32_2, A21)

        End With

        ' Bottom y of the last thickness row, read after the loop for the vertical rules and for
        ' the position of the notes.
        Dim wall_Table_c_bottom As Single
        For wall_No = 1 To ct

            With Gr
                ' Each row is 20 pixels tall and centred on A21 + (wall_No - 0.5) * 20. With A21 =
                ' 600, row 1 is centred at 610 and row 2 at 630.
                .DrawString(wall_No, New Font(disp_font_name, title_font_size), Brushes.Black, (B1_2 + B2_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)

                .DrawString(WelbeRa.dispW_kaisuu(wall_No), New Font(disp_font_name, title_font_size), Brushes.Black, (B2_2 + B3_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)

                .DrawString(WelbeRa.dispW_K_G_size(wall_No, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B3_2 + B4_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                .DrawString(WelbeRa.dispW_K_G_size(wall_No, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B4_2 + B5_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)


                ' dispThickFlag starts each pressure group at 1 and is cleared by any of the
                ' group's thickness cells shown as a cross mark. The group's allowable load is
                ' drawn after its thickness cells and printed only while the flag is still 1. It
                ' is reset at the start of each of the three groups, so a cross in one group does
                ' not affect another.
                dispThickFlag = 1
                ' Design load of the positive group, read with second index 0.
                .DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(wall_No, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B5_2 + B6_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)

                ' The thickness cells follow the pane layouts of the composition table. With
                ' disp_Num_glass = 0, the single value spans the whole outdoor area, B7_2 to
                ' B10_2, and dispCalThickFlag alone decides between the bold value and a cross;
                ' disp_K_G_Thick_No is not consulted. The indoor area gets a dash.
                If WelbeRa.disp_Num_glass(wall_No) = 0 Then
                    If (dispCalThickFlag(wall_No)) = 1 Then
                        .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 0), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B7_2 + B10_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                    Else '1つでもゼロガラスなら必要厚さは計算できない。2018/9/28
                        .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B7_2 + B10_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                    .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B10_2 + B13_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                End If
                ' For one gap, each pane follows this rule: when disp_K_G_Thick_No for the pane is
                ' -2, the cell depends on dispCalThickFlag(wall_No) and shows a bold value if it
                ' is 1, or a cross that clears dispThickFlag if not. Any other value prints the
                ' stored thickness in the normal font and leaves dispThickFlag as it is.
                If WelbeRa.disp_Num_glass(wall_No) = 1 Then

                    If WelbeRa.dispW_G_G_gap(wall_No, 0) = "A" Or WelbeRa.dispW_G_G_gap(wall_No, 0) = "L" Then
                        ' Gap code A or L puts pane 0 across the outdoor area here and pane 1
                        ' across the indoor area below, the same split as in the composition
                        ' table.
                        If WelbeRa.disp_K_G_Thick_No(wall_No, 0) = -2 Then
                            If (dispCalThickFlag(wall_No)) = 1 Then
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 0), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B7_2 + B10_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            Else
                                .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B7_2 + B10_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B7_2 + B10_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        End If

                        If WelbeRa.disp_K_G_Thick_No(wall_No, 1) = -2 Then
                            If (dispCalThickFlag(wall_No)) = 1 Then
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 1), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B10_2 + B13_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            Else
                                .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B10_2 + B13_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B10_2 + B13_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        End If
                    Else


                        ' Any other gap code keeps both panes outdoors: pane 0 at B7_2 to B8_2, a
                        ' dash, pane 1 at B9_2 to B10_2, then one dash across the whole indoor
                        ' area.
                        If WelbeRa.disp_K_G_Thick_No(wall_No, 0) = -2 Then
                            If (dispCalThickFlag(wall_No)) = 1 Then
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 0), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B7_2 + B8_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            Else
                                .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B7_2 + B8_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B7_2 + B8_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        End If
                        .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B8_2 + B9_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(wall_No, 1) = -2 Then
                            If (dispCalThickFlag(wall_No)) = 1 Then
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 1), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B9_2 + B10_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            Else
                                .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B9_2 + B10_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B9_2 + B10_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        End If
                        .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B10_2 + B13_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)

                    End If
                End If
                ' For two gaps, code A, or L followed by V, puts pane 0 across the outdoor area
                ' and panes 1 and 2 in the indoor sub-cells with a dash between them, matching the
                ' split in the composition table.
                If WelbeRa.disp_Num_glass(wall_No) = 2 Then
                    If WelbeRa.dispW_G_G_gap(wall_No, 0) = "A" Then
                        If WelbeRa.disp_K_G_Thick_No(wall_No, 0) = -2 Then
                            If (dispCalThickFlag(wall_No)) = 1 Then
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 0), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B7_2 + B10_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            Else
                                .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B7_2 + B10_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B7_2 + B10_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        End If

                        If WelbeRa.disp_K_G_Thick_No(wall_No, 1) = -2 Then
                            If (dispCalThickFlag(wall_No)) = 1 Then
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 1), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B10_2 + B11_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            Else
                                .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B10_2 + B11_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B10_2 + B11_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        End If
                        .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B11_2 + B12_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(wall_No, 2) = -2 Then
                            If (dispCalThickFlag(wall_No)) = 1 Then
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 2), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B12_2 + B13_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            Else
                                .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B12_2 + B13_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 2), New Font(disp_font_name, title_font_size), Brushes.Black, (B12_2 + B13_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        End If

                    ElseIf WelbeRa.dispW_G_G_gap(wall_No, 0) = "L" And WelbeRa.dispW_G_G_gap(wall_No, 1) = "V" Then

                        If WelbeRa.disp_K_G_Thick_No(wall_No, 0) = -2 Then
                            If (dispCalThickFlag(wall_No)) = 1 Then
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 0), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B7_2 + B10_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            Else
                                .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B7_2 + B10_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B7_2 + B10_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        End If

                        If WelbeRa.disp_K_G_Thick_No(wall_No, 1) = -2 Then
                            If (dispCalThickFlag(wall_No)) = 1 Then
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 1), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B10_2 + B11_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            Else
                                .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B10_2 + B11_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B10_2 + B11_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        End If
                        .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B11_2 + B12_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(wall_No, 2) = -2 Then
                            If (dispCalThickFlag(wall_No)) = 1 Then
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 2), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B12_2 + B13_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            Else
                                .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B12_2 + B13_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 2), New Font(disp_font_name, title_font_size), Brushes.Black, (B12_2 + B13_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        End If
                    Else
                        ' Other two-gap codes place panes 0 and 1 in the outdoor sub-cells and
                        ' pane 2 across the whole indoor area. No dash separates the two sides;
                        ' the vertical rule at B10_2 does.
                        If WelbeRa.disp_K_G_Thick_No(wall_No, 0) = -2 Then
                            If (dispCalThickFlag(wall_No)) = 1 Then
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 0), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B7_2 + B8_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            Else
                                .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B7_2 + B8_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B7_2 + B8_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        End If
                        .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B8_2 + B9_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(wall_No, 1) = -2 Then
                            If (dispCalThickFlag(wall_No)) = 1 Then
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 1), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B9_2 + B10_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            Else
                                .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B9_2 + B10_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B9_2 + B10_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(wall_No, 2) = -2 Then
                            If (dispCalThickFlag(wall_No)) = 1 Then
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 2), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B10_2 + B13_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            Else
                                .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B10_2 + B13_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 2), New Font(disp_font_name, title_font_size), Brushes.Black, (B10_2 + B13_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        End If
                    End If

                End If
                ' For three gaps, the four panes fill the four narrow sub-cells, two outdoors and
                ' two indoors, each pair split by a dash. As in the composition table, no gap code
                ' is checked.
                If WelbeRa.disp_Num_glass(wall_No) = 3 Then

                    If WelbeRa.disp_K_G_Thick_No(wall_No, 0) = -2 Then
                        If (dispCalThickFlag(wall_No)) = 1 Then
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 0), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B7_2 + B8_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        Else
                            .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B7_2 + B8_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B7_2 + B8_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                    End If
                    .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B8_2 + B9_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)

                    If WelbeRa.disp_K_G_Thick_No(wall_No, 1) = -2 Then
                        If (dispCalThickFlag(wall_No)) = 1 Then
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 1), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B9_2 + B10_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        Else
                            .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B9_2 + B10_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B9_2 + B10_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                    End If

                    If WelbeRa.disp_K_G_Thick_No(wall_No, 2) = -2 Then
                        If (dispCalThickFlag(wall_No)) = 1 Then
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 2), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B10_2 + B11_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        Else
                            .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B10_2 + B11_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 2), New Font(disp_font_name, title_font_size), Brushes.Black, (B10_2 + B11_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                    End If
                    .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B11_2 + B12_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)

                    If WelbeRa.disp_K_G_Thick_No(wall_No, 3) = -2 Then
                        If (dispCalThickFlag(wall_No)) = 1 Then
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 3), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B12_2 + B13_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        Else
                            .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B12_2 + B13_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 0, 3), New Font(disp_font_name, title_font_size), Brushes.Black, (B12_2 + B13_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                    End If

                End If

                ' Rib width for the positive group; it is printed whatever dispThickFlag holds.
                .DrawString(WelbeRa.dispR_STFN_W(wall_No, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B13_2 + B14_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)

                ' The allowable-load column lies left of the thickness cells but is drawn after
                ' them, because it depends on whether any of them was crossed out. Its value comes
                ' from dispW_ReqThick_KaJyu_KY_wall with group index 0 and pane index 0.
                If dispThickFlag = 1 Then
                    .DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(wall_No, 0, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B6_2 + B7_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                Else
                    .DrawString("××", New Font(disp_font_name, note_font_size), Brushes.Black, (B6_2 + B7_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                End If
                ' The two negative groups are drawn only when loads are not given directly. Their
                ' code repeats the positive group with group index 1 (general area, B14_2 to
                ' B23_2) and 2 (corner area, B23_2 to B32_2), so a change to the layout rules has
                ' to be made in all three copies.
                If WelbeRa.Wind_load_set_Flag = False Then

                    ' Reset so the general group's allowable load depends only on its own
                    ' thickness cells.
                    dispThickFlag = 1
                    ' Design load of the general negative group, read with second index 1.
                    .DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(wall_No, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B14_2 + B15_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)

                    ' Same cases as the positive group, shifted 270 pixels right (B16_2 = 600
                    ' against B7_2 = 330) and read with group index 1.
                    If WelbeRa.disp_Num_glass(wall_No) = 0 Then
                        If (dispCalThickFlag(wall_No)) = 1 Then
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 0), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B16_2 + B19_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        Else '1つでもゼロガラスなら必要厚さは計算できない。2018/9/28
                            .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B16_2 + B19_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                        .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B19_2 + B22_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                    End If
                    If WelbeRa.disp_Num_glass(wall_No) = 1 Then

                        ' Gap code A or L splits the two panes between the outdoor area (B16_2 to
                        ' B19_2) and the indoor area (B19_2 to B22_2).
                        If WelbeRa.dispW_G_G_gap(wall_No, 0) = "A" Or WelbeRa.dispW_G_G_gap(wall_No, 0) = "L" Then
                            If WelbeRa.disp_K_G_Thick_No(wall_No, 0) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 0), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B16_2 + B19_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B16_2 + B19_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B16_2 + B19_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If

                            If WelbeRa.disp_K_G_Thick_No(wall_No, 1) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 1), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B19_2 + B22_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B19_2 + B22_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B19_2 + B22_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If
                        Else
                            If WelbeRa.disp_K_G_Thick_No(wall_No, 0) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 0), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B16_2 + B17_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B16_2 + B17_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B16_2 + B17_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If
                            .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B17_2 + B18_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            If WelbeRa.disp_K_G_Thick_No(wall_No, 1) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 1), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B18_2 + B19_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B18_2 + B19_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B18_2 + B19_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If
                            .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B19_2 + B22_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        End If
                    End If
                    ' Two-gap layouts for the general group, with the same code tests as the
                    ' positive group at the same relative positions.
                    If WelbeRa.disp_Num_glass(wall_No) = 2 Then
                        If WelbeRa.dispW_G_G_gap(wall_No, 0) = "A" Then
                            If WelbeRa.disp_K_G_Thick_No(wall_No, 0) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 0), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B16_2 + B19_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B16_2 + B19_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B16_2 + B19_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If

                            If WelbeRa.disp_K_G_Thick_No(wall_No, 1) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 1), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B19_2 + B20_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B19_2 + B20_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B19_2 + B20_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If
                            .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B20_2 + B21_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            If WelbeRa.disp_K_G_Thick_No(wall_No, 2) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 2), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B21_2 + B22_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B21_2 + B22_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 2), New Font(disp_font_name, title_font_size), Brushes.Black, (B21_2 + B22_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If

                        ElseIf WelbeRa.dispW_G_G_gap(wall_No, 0) = "L" And WelbeRa.dispW_G_G_gap(wall_No, 1) = "V" Then

                            If WelbeRa.disp_K_G_Thick_No(wall_No, 0) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 0), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B16_2 + B19_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B16_2 + B19_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B16_2 + B19_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If

                            If WelbeRa.disp_K_G_Thick_No(wall_No, 1) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 1), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B19_2 + B20_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B19_2 + B20_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B19_2 + B20_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If
                            .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B20_2 + B21_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            If WelbeRa.disp_K_G_Thick_No(wall_No, 2) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 2), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B21_2 + B22_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B21_2 + B22_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 2), New Font(disp_font_name, title_font_size), Brushes.Black, (B21_2 + B22_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If
                        Else
                            If WelbeRa.disp_K_G_Thick_No(wall_No, 0) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 0), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B16_2 + B17_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B16_2 + B17_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B16_2 + B17_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If
                            .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B17_2 + B18_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            If WelbeRa.disp_K_G_Thick_No(wall_No, 1) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 1), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B18_2 + B19_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B18_2 + B19_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B18_2 + B19_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If
                            If WelbeRa.disp_K_G_Thick_No(wall_No, 2) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 2), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B19_2 + B22_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B19_2 + B22_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 2), New Font(disp_font_name, title_font_size), Brushes.Black, (B19_2 + B22_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If
                        End If

                    End If
                    ' Four panes in the four narrow sub-cells of the general group, two per side.
                    If WelbeRa.disp_Num_glass(wall_No) = 3 Then
                        If WelbeRa.disp_K_G_Thick_No(wall_No, 0) = -2 Then
                            If (dispCalThickFlag(wall_No)) = 1 Then
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 0), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B16_2 + B17_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            Else
                                .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B16_2 + B17_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B16_2 + B17_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        End If
                        .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B17_2 + B18_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(wall_No, 1) = -2 Then
                            If (dispCalThickFlag(wall_No)) = 1 Then
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 1), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B18_2 + B19_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            Else
                                .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B18_2 + B19_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B18_2 + B19_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        End If

                        If WelbeRa.disp_K_G_Thick_No(wall_No, 2) = -2 Then
                            If (dispCalThickFlag(wall_No)) = 1 Then
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 2), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B19_2 + B20_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            Else
                                .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B19_2 + B20_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 2), New Font(disp_font_name, title_font_size), Brushes.Black, (B19_2 + B20_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        End If
                        .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B20_2 + B21_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(wall_No, 3) = -2 Then
                            If (dispCalThickFlag(wall_No)) = 1 Then
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 3), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B21_2 + B22_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            Else
                                .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B21_2 + B22_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 1, 3), New Font(disp_font_name, title_font_size), Brushes.Black, (B21_2 + B22_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        End If

                    End If

                    ' Rib width of the general negative group, from dispR_STFN_W with second index
                    ' 1.
                    .DrawString(WelbeRa.dispR_STFN_W(wall_No, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B22_2 + B23_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)

                    ' Allowable load of the general group, shown only when none of its thickness
                    ' cells became a cross.
                    If dispThickFlag = 1 Then
                        .DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(wall_No, 1, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B15_2 + B16_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                    Else
                        .DrawString("××", New Font(disp_font_name, note_font_size), Brushes.Black, (B15_2 + B16_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                    End If


                    ' Reset again so the corner group is judged on its own cells alone.
                    dispThickFlag = 1
                    ' Design load of the corner negative group, read with second index 2.
                    .DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(wall_No, 2), New Font(disp_font_name, title_font_size), Brushes.Black, (B23_2 + B24_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)

                    ' Corner group: another 270 pixels to the right (B25_2 = 870), read with group
                    ' index 2; the cases match the two groups before it.
                    If WelbeRa.disp_Num_glass(wall_No) = 0 Then
                        If (dispCalThickFlag(wall_No)) = 1 Then
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 0), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B25_2 + B28_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        Else
                            .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B25_2 + B28_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                        .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B28_2 + B31_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                    End If
                    If WelbeRa.disp_Num_glass(wall_No) = 1 Then


                        ' Gap code A or L splits the two panes between B25_2 to B28_2 outdoors and
                        ' B28_2 to B31_2 indoors.
                        If WelbeRa.dispW_G_G_gap(wall_No, 0) = "A" Or WelbeRa.dispW_G_G_gap(wall_No, 0) = "L" Then
                            If WelbeRa.disp_K_G_Thick_No(wall_No, 0) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 0), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B25_2 + B28_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B25_2 + B28_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B25_2 + B28_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If

                            If WelbeRa.disp_K_G_Thick_No(wall_No, 1) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 1), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B28_2 + B31_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B28_2 + B31_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B28_2 + B31_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If
                        Else
                            If WelbeRa.disp_K_G_Thick_No(wall_No, 0) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 0), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B25_2 + B26_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B25_2 + B26_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B25_2 + B26_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If
                            .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B26_2 + B27_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            If WelbeRa.disp_K_G_Thick_No(wall_No, 1) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 1), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B27_2 + B28_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B27_2 + B28_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B27_2 + B28_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If
                            .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B28_2 + B31_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        End If
                    End If
                    ' Two-gap layouts for the corner group, with the same code tests and relative
                    ' positions as the other groups.
                    If WelbeRa.disp_Num_glass(wall_No) = 2 Then
                        If WelbeRa.dispW_G_G_gap(wall_No, 0) = "A" Then
                            If WelbeRa.disp_K_G_Thick_No(wall_No, 0) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 0), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B25_2 + B28_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B25_2 + B28_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B25_2 + B28_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If

                            If WelbeRa.disp_K_G_Thick_No(wall_No, 1) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 1), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B28_2 + B29_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B28_2 + B29_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B28_2 + B29_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If
                            .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B29_2 + B30_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            If WelbeRa.disp_K_G_Thick_No(wall_No, 2) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 2), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B30_2 + B31_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B30_2 + B31_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 2), New Font(disp_font_name, title_font_size), Brushes.Black, (B30_2 + B31_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If

                        ElseIf WelbeRa.dispW_G_G_gap(wall_No, 0) = "L" And WelbeRa.dispW_G_G_gap(wall_No, 1) = "V" Then

                            If WelbeRa.disp_K_G_Thick_No(wall_No, 0) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 0), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B25_2 + B28_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B25_2 + B28_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B25_2 + B28_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If

                            If WelbeRa.disp_K_G_Thick_No(wall_No, 1) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 1), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B28_2 + B29_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B28_2 + B29_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B28_2 + B29_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If
                            .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B29_2 + B30_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            If WelbeRa.disp_K_G_Thick_No(wall_No, 2) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 2), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B30_2 + B31_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B30_2 + B31_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 2), New Font(disp_font_name, title_font_size), Brushes.Black, (B30_2 + B31_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If
                        Else
                            If WelbeRa.disp_K_G_Thick_No(wall_No, 0) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 0), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B25_2 + B26_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B25_2 + B26_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B25_2 + B26_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If
                            .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B26_2 + B27_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            If WelbeRa.disp_K_G_Thick_No(wall_No, 1) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 1), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B27_2 + B28_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B27_2 + B28_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B27_2 + B28_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If
                            If WelbeRa.disp_K_G_Thick_No(wall_No, 2) = -2 Then
                                If (dispCalThickFlag(wall_No)) = 1 Then
                                    .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 2), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B28_2 + B31_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                Else
                                    .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B28_2 + B31_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 2), New Font(disp_font_name, title_font_size), Brushes.Black, (B28_2 + B31_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            End If
                        End If


                    End If

                    ' Four panes in the corner group's four narrow sub-cells.
                    If WelbeRa.disp_Num_glass(wall_No) = 3 Then
                        If WelbeRa.disp_K_G_Thick_No(wall_No, 0) = -2 Then
                            If (dispCalThickFlag(wall_No)) = 1 Then
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 0), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B25_2 + B26_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            Else
                                .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B25_2 + B26_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B25_2 + B26_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        End If
                        .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B26_2 + B27_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(wall_No, 1) = -2 Then
                            If (dispCalThickFlag(wall_No)) = 1 Then
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 1), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B27_2 + B28_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            Else
                                .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B27_2 + B28_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 1), New Font(disp_font_name, title_font_size), Brushes.Black, (B27_2 + B28_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(wall_No, 2) = -2 Then
                            If (dispCalThickFlag(wall_No)) = 1 Then
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 2), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B28_2 + B29_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            Else
                                .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B28_2 + B29_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 2), New Font(disp_font_name, title_font_size), Brushes.Black, (B28_2 + B29_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        End If
                        .DrawString("-", New Font(disp_font_name, title_font_size), Brushes.Black, (B29_2 + B30_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(wall_No, 3) = -2 Then
                            If (dispCalThickFlag(wall_No)) = 1 Then
                                .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 3), New Font(disp_font_name, title_font_size, FontStyle.Bold), Brushes.Black, (B30_2 + B31_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                            Else
                                .DrawString("××", New Font(disp_font_name, note_font_size, FontStyle.Bold), Brushes.Black, (B30_2 + B31_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            .DrawString(WelbeRa.dispW_ReqThick_wall(wall_No, 2, 3), New Font(disp_font_name, title_font_size), Brushes.Black, (B30_2 + B31_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                        End If

                    End If


                    ' Rib width of the corner group, from dispR_STFN_W with second index 2.
                    .DrawString(WelbeRa.dispR_STFN_W(wall_No, 2), New Font(disp_font_name, title_font_size), Brushes.Black, (B31_2 + B32_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)

                    ' Allowable load of the corner group, shown only when none of its thickness
                    ' cells became a cross.
                    If dispThickFlag = 1 Then
                        .DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(wall_No, 2, 0), New Font(disp_font_name, title_font_size), Brushes.Black, (B24_2 + B25_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                    Else
                        .DrawString("××", New Font(disp_font_name, note_font_size), Brushes.Black, (B24_2 + B25_2) / 2, (A21 + (wall_No - 1) * d_DI + A21 + wall_No * d_DI) / 2, stringFormat1)
                    End If
                End If

                ' Bottom rule of the row across the full table width. With loads given directly,
                ' B32_2 equals B14_2 and the rule stops at 480.
                .DrawLine(New Pen(Color.Black), B2_2, A21 + wall_No * d_DI, B32_2, A21 + wall_No * d_DI)
                ' After the loop this holds A21 + ct * 20, which is 640 for ct = 2 with A21 = 600.
                ' With ct below 1 it stays 0.
                wall_Table_c_bottom = A21 + wall_No * d_DI
            End With
        Next
        With Gr
            ' Vertical rules start at A17 for group and table boundaries, at A18 for column
            ' dividers under a group title, and at A19 for the outdoor/indoor split (B10_2, B19_2,
            ' B28_2). Sub-cell edges such as B8_2 or B11_2 get no rule, so the panes and dashes on
            ' one side share a cell.
            .DrawLine(New Pen(Color.Black), B2_2, A17, B2_2, wall_Table_c_bottom)


            .DrawLine(New Pen(Color.Black), B3_2, A17, B3_2, wall_Table_c_bottom)


            .DrawLine(New Pen(Color.Black), B4_2, A18, B4_2, wall_Table_c_bottom)


            .DrawLine(New Pen(Color.Black), B5_2, A17, B5_2, wall_Table_c_bottom)


            .DrawLine(New Pen(Color.Black), B6_2, A18, B6_2, wall_Table_c_bottom)


            .DrawLine(New Pen(Color.Black), B7_2, A18, B7_2, wall_Table_c_bottom)

            .DrawLine(New Pen(Color.Black), B10_2, A19, B10_2, wall_Table_c_bottom)
            .DrawLine(New Pen(Color.Black), B13_2, A18, B13_2, wall_Table_c_bottom)
            .DrawLine(New Pen(Color.Black), B14_2, A17, B14_2, wall_Table_c_bottom)
            .DrawLine(New Pen(Color.Black), B15_2, A18, B15_2, wall_Table_c_bottom)
            .DrawLine(New Pen(Color.Black), B16_2, A18, B16_2, wall_Table_c_bottom)
            .DrawLine(New Pen(Color.Black), B19_2, A19, B19_2, wall_Table_c_bottom)
            .DrawLine(New Pen(Color.Black), B22_2, A18, B22_2, wall_Table_c_bottom)
            .DrawLine(New Pen(Color.Black), B23_2, A17, B23_2, wall_Table_c_bottom)
            .DrawLine(New Pen(Color.Black), B24_2, A18, B24_2, wall_Table_c_bottom)
            .DrawLine(New Pen(Color.Black), B25_2, A18, B25_2, wall_Table_c_bottom)
            .DrawLine(New Pen(Color.Black), B28_2, A19, B28_2, wall_Table_c_bottom)
            .DrawLine(New Pen(Color.Black), B31_2, A18, B31_2, wall_Table_c_bottom)
            .DrawLine(New Pen(Color.Black), B32_2, A17, B32_2, wall_Table_c_bottom)
        End With


        ' The images go to the right of the composition table, 20 pixels (d_MJ) past its right
        ' edge: x = 830 when the rib column is shown, 780 when it is not.
        Dim wall_abbr_X As Single = B19_1
        Dim pic_wall_abbr As System.Drawing.Image
        ' This image is scaled to 210 by 148 with its top at A1 = 20, beside the conditions block.
        ' Graphics.DrawImage throws ArgumentNullException if WallPictureBox has no image.
        pic_wall_abbr = Result_image.WallPictureBox.Image
        Gr.DrawImage(pic_wall_abbr, wall_abbr_X + d_MJ, A1, wall_abbreviation_w, wall_abbreviation_h)

        Dim pic_wall_abbrG As System.Drawing.Image
        ' This image is scaled to 180 by 240 with its top at A13 = 260, so its bottom is at 500,
        ' the floor applied earlier to the thickness table's start.
        pic_wall_abbrG = Result_image.GlassAbbrGPictureBox.Image
        Gr.DrawImage(pic_wall_abbrG, wall_abbr_X + d_MJ, A13, wall_Abbr_G_w, wall_Abbr_G_h)


        ' Notes start 20 pixels under the thickness table; with wall_Table_c_bottom = 640, the
        ' first note line is at 660.
        Dim D_b1 As Single = dy_Line1 + wall_Table_c_bottom
        Dim X_D_b1 As Single = Left + wall_Top_X0
        ' Counts the note lines drawn so far. Each section label shares the line of its first
        ' note, and each increment moves the next line down by dy_Line2.
        Dim Count_Row1 As Integer = 0
        ' Only the fixed WelbeRa.Notes slots shown here are printed: 2, 7, 9 and 10 under the
        ' calculation method, 13 under how to read the table, and 18, 19, 27 and 28 under the
        ' cautions. Other slots do not appear on this sheet.
        Gr.DrawString("計算方法", New Font(disp_font_name, note_font_size), Brushes.Black, X_D_b1, D_b1 + Count_Row1 * dy_Line2)
        ' Note text is indented by dy_InLine = 70 pixels so it lines up after the section labels.
        Gr.DrawString(WelbeRa.Notes(2), New Font(disp_font_name, note_font_size), Brushes.Black, X_D_b1 + dy_InLine, D_b1 + Count_Row1 * dy_Line2)
        Count_Row1 += 1

        Gr.DrawString(WelbeRa.Notes(7), New Font(disp_font_name, note_font_size), Brushes.Black, X_D_b1 + dy_InLine, D_b1 + Count_Row1 * dy_Line2)
        Count_Row1 += 1

        Gr.DrawString(WelbeRa.Notes(9), New Font(disp_font_name, note_font_size), Brushes.Black, X_D_b1 + dy_InLine, D_b1 + Count_Row1 * dy_Line2)
        Count_Row1 += 1

        Gr.DrawString(WelbeRa.Notes(10), New Font(disp_font_name, note_font_size), Brushes.Black, X_D_b1 + dy_InLine, D_b1 + Count_Row1 * dy_Line2)
        Count_Row1 += 1

        ' The second section label has a single note line.
        Gr.DrawString("表の見方", New Font(disp_font_name, note_font_size), Brushes.Black, X_D_b1, D_b1 + Count_Row1 * dy_Line2)
        Gr.DrawString(WelbeRa.Notes(13), New Font(disp_font_name, note_font_size), Brushes.Black, X_D_b1 + dy_InLine, D_b1 + Count_Row1 * dy_Line2)
        Count_Row1 += 1

        ' The last section has four note lines, drawn on consecutive rows under one label.
        Gr.DrawString("ご注意", New Font(disp_font_name, note_font_size), Brushes.Black, X_D_b1, D_b1 + Count_Row1 * dy_Line2)
        Gr.DrawString(WelbeRa.Notes(18), New Font(disp_font_name, note_font_size), Brushes.Black, X_D_b1 + dy_InLine, D_b1 + Count_Row1 * dy_Line2)

        Count_Row1 += 1
        Gr.DrawString(WelbeRa.Notes(19), New Font(disp_font_name, note_font_size), Brushes.Black, X_D_b1 + dy_InLine, D_b1 + Count_Row1 * dy_Line2)
        Count_Row1 += 1
        Gr.DrawString(WelbeRa.Notes(27), New Font(disp_font_name, note_font_size), Brushes.Black, X_D_b1 + dy_InLine, D_b1 + Count_Row1 * dy_Line2)
        Count_Row1 += 1

        Gr.DrawString(WelbeRa.Notes(28), New Font(disp_font_name, note_font_size), Brushes.Black, X_D_b1 + dy_InLine, D_b1 + Count_Row1 * dy_Line2)
        Count_Row1 += 1

        ' Nine note lines are drawn, so Count_Row1 ends at 9 and the sheet height is D_b1 + 180;
        ' with D_b1 = 660 that is 840. No margin is added below the last line.
        PicBox_bottom = D_b1 + Count_Row1 * dy_Line2
        ' The size set here is the one a repeat call reads when it creates its bitmap at the top
        ' of the routine.
        ReqThickPictureBox.Size = New Size(PicBox_W, PicBox_bottom)

        ' A report taller than the box it started from is drawn again at the new size.
        If Bmp.Width < PicBox_W Or Bmp.Height < PicBox_bottom Then
            ' Both drawing objects are released before the repeat call, so each pass frees what it
            ' created. The repeat call starts from a bitmap of the new box size and recomputes the
            ' same PicBox_W and PicBox_bottom from unchanged data.
            Gr.Dispose()
            Bmp.Dispose()
            ' The current pass ends at Exit Sub. The repeat call does not recurse again once its
            ' bitmap is at least PicBox_W by PicBox_bottom, which holds when the box really took
            ' the size set above.
            Result_display()
            Exit Sub
        End If

        ' Only the drawing surface is released here; the bitmap itself becomes the box's image and
        ' has to stay alive.
        Gr.Dispose()
        ' The previous image is disposed only after the new one is assigned, so the box never
        ' refers to a disposed image while it may repaint.
        Dim oldImage As System.Drawing.Image = ReqThickPictureBox.Image
        ReqThickPictureBox.Image = Bmp
        If oldImage IsNot Nothing Then oldImage.Dispose()

    End Sub


End Class
