' Draws a wind-pressure check report for wall glass into one bitmap and shows it in
' AvailJudgePictureBox. The report has a header table of project and wind conditions, a
' glass-composition table, a load-versus-allowance table, three images copied from Result_image,
' and fixed notes. Both tables get one row per pass of iRow from 1 to cj. Every value comes from
' shared WelbeRa fields, which the method only reads. Layout is chained: each column edge is the
' previous edge plus a width, and each block starts below the last, so widths chosen by Siji_No
' and Wind_load_set_Flag shift everything after them. PicBox_W and PicBox_bottom carry the
' computed size from one call to the next, and Result_display calls itself when the bitmap proves
' smaller than that size.
Partial Public Class Result_AvailJudge_BM_wall
    Inherits System.Windows.Forms.Form


    '############################################################
    '############################################################
    '             Result_AvailJudge_BM_wall : Result_Display()
    '############################################################
    '############################################################

    Private Sub Result_display()

        ' The bitmap takes the box's size as it stands before this pass. The size this pass needs
        ' is known only at the end, where a bitmap that is too small is thrown away and the
        ' drawing repeated.
        Dim Bmp As Bitmap = New Bitmap(AvailJudgePictureBox.Width, AvailJudgePictureBox.Height)
        Dim g As Graphics = Graphics.FromImage(Bmp)

        Dim reg10 As Region
        ' The grey background covers PicBox_W by PicBox_bottom as these fields stand on entry,
        ' which is the size the previous call computed, because both are assigned only further
        ' down. On the repeat call that follows a resize, the two values match the freshly
        ' allocated bitmap.
        reg10 = New Region(New Rectangle(0, 0, PicBox_W, PicBox_bottom))

        Dim cBrush As New SolidBrush(Color.FromArgb(255, 242, 242, 242))
        g.FillRegion(cBrush, reg10)

        ' stringFormat1 is a shared field. Centring it both ways makes every DrawString call that
        ' passes it centre the text on the given point, which is why table cells are placed at the
        ' midpoints of their edges, such as (B_col0 + B_col1) / 2. Calls without it, like the
        ' header-table text, treat the point as the text's top-left corner.
        stringFormat1.Alignment = StringAlignment.Center
        stringFormat1.LineAlignment = StringAlignment.Center

        ' FontA (10) is used for nearly all table text, FontB (8.5) only for the
        ' roughness-category name when Sodo_No is 1, and FontC (8) for the notes block.
        Dim FontA As Single = 10
        Dim FontB As Single = 8.5F
        Dim FontC As Single = 8.0F
        Dim FontName As String = "MS UI Gothic"

        ' These place a small superscript "2": a Font_F (7) glyph drawn over a unit string that
        ' leaves two spaces for it, moved right by a multiple of Font_sup and up by 3. The glass
        ' header shifts it 4 to the right, and the load headers shift it 3 × Font_sup = 12 to the
        ' right, so it lands inside "[m  ]" and "[N/m  ]" respectively.
        Dim Font_F As Single = 7
        Dim Font_sup As Single = 4
        Dim Font_dwn As Single = -3


        Dim Font_y As Single = 20

        ' Fixed report width. It sizes the box at the end and, through the field, sets the width
        ' of the next call's background fill.
        PicBox_W = 1110

        ' Header-table geometry: left margin 10 and top 0, three column offsets of 80, 200 and 340
        ' that add up cumulatively, and a row pitch of 20.
        Dim title_x As Single = 10
        Dim title_y As Single = 0

        Dim item_x As Single = 80
        Dim cont_x As Single = 200
        Dim dir_x As Single = 340

        Dim line_y As Single = 20

        ' paper_title_x (5) is used as a vertical drop, so header-table text sits 5 below its
        ' row's rule. paper_title_y (0) is added to the glass table's left edge. paper_item_x (20)
        ' is the gap between Line_y12 and the glass table, paper_item_y (20) is the pitch of its
        ' three header bands, and paper_cont_y (50) is the height of each data row.
        Dim paper_title_x As Single = 5
        Dim paper_title_y As Single = 0

        Dim paper_item_x As Single = 20
        Dim paper_item_y As Single = 20

        Dim paper_cont_y As Single = 50
        Dim paper_dir_y As Single = 5
        Dim paper_eqtab_y As Single = 5

        ' Glass-table column widths from B_col0 to B_col6: the "#" column, the floor column, the
        ' 60-wide ground-height column (dropped when Wind_load_set_Flag is True), then width,
        ' height and area at 50 each.
        Dim B_part_CnT_y As Single = 50
        Dim B_part_B_KFout_y As Single = 50
        Dim B_part_B_K2wg_y As Single = 60
        Dim B_part_B_kyo_y As Single = 50
        Dim B_part_B_Sd_y As Single = 50
        Dim B_part_B_kf_y As Single = 50

        ' Composition widths from B_col6 rightwards, alternating pane cells (70) and gap cells
        ' (30) out to B_col17 when Siji_No is 0. Example with Wind_load_set_Flag False: B_col6 =
        ' 320, so B_col7 to B_col13 are 390, 420, 490, 520, 590, 620 and 690, and B_col17 is 890.
        Dim P_1_1_2d_1_G_abbr_x As Single = 70
        Dim P_1_1_2d_1_G_size_x As Single = 30
        Dim P_1_1_2d_1_1_G_x As Single = 70
        Dim P_1_1_2d_1_1_A_x As Single = 30
        Dim P_1_1_2d_1_2_G_x As Single = 70
        Dim P_1_1_2d_1_2_A_x As Single = 30
        Dim P_1_1_2d_1_3_G_x As Single = 70
        Dim P_1_1_2d_1_3_A_x As Single = 30
        Dim P_1_1_2d_1_4_G_x As Single = 70
        Dim P_1_1_2d_1_4_A_x As Single = 30
        Dim P_1_1_2d_1_5_G_x As Single = 70
        Dim B_part_Bnum_KFout_x As Single = 0

        ' Any non-zero Siji_No widens the first seven cells to 80 and 40 and sets the last four
        ' widths to 0, so B_col13 to B_col17 share one x. Example with the flag False: B_col13 =
        ' 320 + 4 × 80 + 3 × 40 = 760.
        If WelbeRa.Siji_No <> 0 Then
            P_1_1_2d_1_G_abbr_x = 80
            P_1_1_2d_1_G_size_x = 40
            P_1_1_2d_1_1_G_x = 80
            P_1_1_2d_1_1_A_x = 40
            P_1_1_2d_1_2_G_x = 80
            P_1_1_2d_1_2_A_x = 40
            P_1_1_2d_1_3_G_x = 80
            P_1_1_2d_1_3_A_x = 0
            P_1_1_2d_1_4_G_x = 0
            P_1_1_2d_1_4_A_x = 0
            P_1_1_2d_1_5_G_x = 0
        End If

        ' Siji_No 3 to 6 adds 50 past B_col17. This width reaches only B_col18, which feeds the x
        ' of the images on the right, so it moves them 50 further out only when B_col18 is the
        ' larger of the two table edges compared further down.
        If WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Or WelbeRa.Siji_No = 6 Then
            B_part_Bnum_KFout_x = 50
        End If


        ' B_part_G_siyou_x (0) is added to the load table's left edge, and B_part_G_siyou_y (20)
        ' is the gap between the glass table's last row and F_row0.
        Dim B_part_G_siyou_x As Single = 0
        Dim B_part_G_siyou_y As Single = 20

        Dim B_part_G_G_W_x As Single = 20
        Dim B_part_G_G_A_x As Single = 40

        Dim B_part_G_G_W_y As Single = 5
        Dim B_part_G_G_H_y As Single = 5

        ' Load-table column widths, chained into F_col1 to F_col16; with every default width,
        ' F_col16 reaches 855. The 50-wide cells kf, kfd and cfd follow each judgement column and
        ' receive no data, so they act as spacers between the positive, general-negative and
        ' corner groups.
        Dim B_part_G_G_W_y_fuatsu As Single = 50
        Dim B_part_G_G_H_y_fuatsu As Single = 50
        Dim B_part_CnT_y_fuatsu As Single = 50
        Dim B_part_B_KFout_y_fuatsu As Single = 50
        Dim B_part_B_K2wg_y_fuatsu As Single = 60
        Dim B_part_B_kyo_y_fuatsu As Single = 60
        Dim B_part_B_Sd_y_fuatsu As Single = 45
        Dim B_part_B_kf_y_fuatsu As Single = 50
        Dim B_part_B_d1_y_fuatsu As Single = 60
        Dim B_part_B_d2_y_fuatsu As Single = 60
        Dim B_part_B_wsd_y_fuatsu As Single = 45
        Dim B_part_B_kfd_y_fuatsu As Single = 50
        Dim B_part_B_cd1_y_fuatsu As Single = 60
        Dim B_part_B_cd2_y_fuatsu As Single = 60
        Dim B_part_B_csd_y_fuatsu As Single = 45
        Dim B_part_B_cfd_y_fuatsu As Single = 50

        ' Siji_No 7 removes the three spacer widths. F_col8 then meets F_col7, and the table ends
        ' at F_col16 = 705 instead of 855.
        If WelbeRa.Siji_No = 7 Then
            B_part_B_kf_y_fuatsu = 0
            B_part_B_kfd_y_fuatsu = 0
            B_part_B_cfd_y_fuatsu = 0
        End If

        ' Horizontal gap of 20 between a table's right edge and each image placed beside it.
        Dim R3_kf_img_Gap_x As Single = 20

        ' Drawn sizes of the three images, width then height: 149 × 148 for the TLG image, 210 ×
        ' 148 for the wall drawing and 180 × 260 for the abbreviation drawing. DrawImage scales
        ' each source image to these sizes.
        Dim B_part_R1_G_C_C As Integer = 149
        Dim B_part_R1_G_C_B As Integer = 148

        Dim B_part_R3_w_C_C As Integer = 210
        Dim B_part_R3_w_C_B As Integer = 148

        Dim B_part_R2_AG_C_C As Integer = 180
        Dim B_part_R2_AG_C_B As Integer = 260

        ' Notes layout: notes start at the left margin, 20 below the load table, with 20 per line,
        ' and the note text sits 70 to the right of the section headings.
        Dim Note_title_x As Single = 0
        Dim Note_gap_y As Single = 20
        Dim Note_line_y As Single = 20
        Dim Note_text_x As Single = 70

        ' Twelve rule positions 20 apart, from Line_y1 = 20 to Line_y12 = 240. The bands below
        ' Line_y1 to Line_y3 hold the part, support and calculation rows, the bands from Line_y4
        ' to Line_y11 hold the design-load conditions, and Line_y12 closes the header table and
        ' anchors the glass table.
        Dim Line_y1 As Single = title_y + 1 * line_y
        Dim Line_y2 As Single = title_y + 2 * line_y
        Dim Line_y3 As Single = title_y + 3 * line_y
        Dim Line_y4 As Single = title_y + 4 * line_y
        Dim Line_y5 As Single = title_y + 5 * line_y
        Dim Line_y6 As Single = title_y + 6 * line_y
        Dim Line_y7 As Single = title_y + 7 * line_y
        Dim Line_y8 As Single = title_y + 8 * line_y
        Dim Line_y9 As Single = title_y + 9 * line_y
        Dim Line_y10 As Single = title_y + 10 * line_y
        Dim Line_y11 As Single = title_y + 11 * line_y
        Dim Line_y12 As Single = title_y + 12 * line_y

        ' Header columns: labels at title_x = 10, sub-labels and the values of the first three
        ' rows at StrX_1_1 = 90, and the remaining values at StrX_1_2 = 290. The rules end at
        ' StrX_1_3 = 630.
        Dim StrX_1_1 As Single = title_x + item_x
        Dim StrX_1_2 As Single = StrX_1_1 + cont_x
        Dim StrX_1_3 As Single = StrX_1_2 + dir_x


        ' The report heading with Bldg_name appended, drawn at y = 5 above the first rule.
        g.DrawString("板ガラスの耐風圧検討" & WelbeRa.Bldg_name, New Font(FontName, FontA), Brushes.Black, title_x, title_y + paper_title_x)
        ' Row labels sit 5 below each rule; for example, the support-method label is at y =
        ' Line_y2 + 5 = 45. The design-load rows share one left-column label and carry their own
        ' sub-labels at StrX_1_1.
        g.DrawString("検討部位", New Font(FontName, FontA), Brushes.Black, title_x, Line_y1 + paper_title_x)
        g.DrawString("支持方法", New Font(FontName, FontA), Brushes.Black, title_x, Line_y2 + paper_title_x)
        g.DrawString("計算内容", New Font(FontName, FontA), Brushes.Black, title_x, Line_y3 + paper_title_x)
        g.DrawString("設計荷重", New Font(FontName, FontA), Brushes.Black, title_x, Line_y4 + paper_title_x)
        g.DrawString("建設予定地", New Font(FontName, FontA), Brushes.Black, StrX_1_1, Line_y4 + paper_title_x)
        g.DrawString("基準風速", New Font(FontName, FontA), Brushes.Black, StrX_1_1, Line_y5 + paper_title_x)
        g.DrawString("建物の型", New Font(FontName, FontA), Brushes.Black, StrX_1_1, Line_y6 + paper_title_x)

        g.DrawString("建物の高さと軒の高さとの平均H", New Font(FontName, FontA), Brushes.Black, StrX_1_1, Line_y7 + paper_title_x)

        g.DrawString("建物の短辺長さb", New Font(FontName, FontA), Brushes.Black, StrX_1_1, Line_y8 + paper_title_x)
        g.DrawString("隅角部のコーナーからの幅a'", New Font(FontName, FontA), Brushes.Black, StrX_1_1, Line_y9 + paper_title_x)

        g.DrawString("地表面粗度区分", New Font(FontName, FontA), Brushes.Black, StrX_1_1, Line_y10 + paper_title_x)
        g.DrawString("再現期間", New Font(FontName, FontA), Brushes.Black, StrX_1_1, Line_y11 + paper_title_x)

        ' The corner width a' shown in its row is one tenth of the smaller of 2H and b. Example:
        ' Hi = 12 and Haba = 18 give 2H = 24, a minimum of 18, and 1.8 before Format1 is applied.
        ' Hi = 6 gives 12 and so 1.2.
        Dim min_2H_b As Single = 2 * WelbeRa.Hi
        If WelbeRa.Haba < min_2H_b Then min_2H_b = WelbeRa.Haba

        Dim strA As String = Format(min_2H_b * 0.1, WelbeRa.Format1)
        Dim strN As String = Format(WelbeRa.Hi, WelbeRa.Format2)
        Dim strD As String = Format(WelbeRa.Haba, WelbeRa.Format2)

        ' The first three values are names looked up by index: each name array is indexed by its
        ' matching number field, so those numbers must be valid indexes into their arrays.
        g.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(FontName, FontA), Brushes.Black, StrX_1_1, Line_y1 + paper_title_x)
        g.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(FontName, FontA), Brushes.Black, StrX_1_1, Line_y2 + paper_title_x)
        g.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(FontName, FontA), Brushes.Black, StrX_1_1, Line_y3 + paper_title_x)

        ' When Wind_load_set_Flag is False, the design-load rows show the site, wind speed and
        ' building data. When it is True, each of those eight value cells shows "-" instead.
        If WelbeRa.Wind_load_set_Flag = False Then

            ' The site line shows disp_pref and disp_city joined by a space only when V0_set_Flag
            ' is True. Otherwise it shows "-", while V0 itself is still printed on the next row.
            If WelbeRa.V0_set_Flag = True Then
                g.DrawString(WelbeRa.disp_pref & " " & WelbeRa.disp_city, New Font(FontName, FontA), Brushes.Black, StrX_1_2, Line_y4 + paper_title_x)
            Else
                g.DrawString("-", New Font(FontName, FontA), Brushes.Black, StrX_1_2, Line_y4 + paper_title_x)
            End If

            ' V0 is concatenated unformatted, so its own string form decides the digits shown. H,
            ' b and a' go through Format2 and Format1 instead.
            g.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(FontName, FontA), Brushes.Black, StrX_1_2, Line_y5 + paper_title_x)
            g.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(FontName, FontA), Brushes.Black, StrX_1_2, Line_y6 + paper_title_x)
            g.DrawString(strN & "  [m]", New Font(FontName, FontA), Brushes.Black, StrX_1_2, Line_y7 + paper_title_x)
            g.DrawString(strD & "  [m]", New Font(FontName, FontA), Brushes.Black, StrX_1_2, Line_y8 + paper_title_x)
            g.DrawString(strA & "  [m]", New Font(FontName, FontA), Brushes.Black, StrX_1_2, Line_y9 + paper_title_x)

            ' Sodo_No 1 selects the smaller FontB for its name, and every other category uses
            ' FontA.
            If WelbeRa.Sodo_No = 1 Then
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName, FontB), Brushes.Black, StrX_1_2, Line_y10 + paper_title_x)
            Else
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName, FontA), Brushes.Black, StrX_1_2, Line_y10 + paper_title_x)
            End If

            ' When RepPer_Flag is True, the cell shows the name from Sai_Name at Sai_No. When it
            ' is False, it shows sai_dir converted with CStr.
            If WelbeRa.RepPer_Flag = True Then
                g.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(FontName, FontA), Brushes.Black, StrX_1_2, Line_y11 + paper_title_x)
            Else
                g.DrawString(CStr(WelbeRa.sai_dir), New Font(FontName, FontA), Brushes.Black, StrX_1_2, Line_y11 + paper_title_x)
            End If

        ElseIf WelbeRa.Wind_load_set_Flag = True Then

            g.DrawString("-", New Font(FontName, FontA), Brushes.Black, StrX_1_2, Line_y4 + paper_title_x)
            g.DrawString("-", New Font(FontName, FontA), Brushes.Black, StrX_1_2, Line_y5 + paper_title_x)
            g.DrawString("-", New Font(FontName, FontA), Brushes.Black, StrX_1_2, Line_y6 + paper_title_x)
            g.DrawString("-", New Font(FontName, FontA), Brushes.Black, StrX_1_2, Line_y7 + paper_title_x)
            g.DrawString("-", New Font(FontName, FontA), Brushes.Black, StrX_1_2, Line_y8 + paper_title_x)
            g.DrawString("-", New Font(FontName, FontA), Brushes.Black, StrX_1_2, Line_y9 + paper_title_x)

            g.DrawString("-", New Font(FontName, FontA), Brushes.Black, StrX_1_2, Line_y10 + paper_title_x)

            g.DrawString("-", New Font(FontName, FontA), Brushes.Black, StrX_1_2, Line_y11 + paper_title_x)

        End If

        ' Thick rules (2 px) at Line_y1 = 20, Line_y4 = 80 and Line_y12 = 240 mark the block
        ' edges. Rows 2 and 3 get full-width thin rules from x = 10, while rules 5 to 11 start at
        ' StrX_1_1 = 90, so the design-load label column stays open.
        g.DrawLine(New Pen(Color.Black, 2), title_x, Line_y1, StrX_1_3, Line_y1)
        g.DrawLine(New Pen(Color.Black), title_x, Line_y2, StrX_1_3, Line_y2)
        g.DrawLine(New Pen(Color.Black), title_x, Line_y3, StrX_1_3, Line_y3)

        g.DrawLine(New Pen(Color.Black, 2), title_x, Line_y4, StrX_1_3, Line_y4)
        g.DrawLine(New Pen(Color.Black), StrX_1_1, Line_y5, StrX_1_3, Line_y5)
        g.DrawLine(New Pen(Color.Black), StrX_1_1, Line_y6, StrX_1_3, Line_y6)
        g.DrawLine(New Pen(Color.Black), StrX_1_1, Line_y7, StrX_1_3, Line_y7)
        g.DrawLine(New Pen(Color.Black), StrX_1_1, Line_y8, StrX_1_3, Line_y8)
        g.DrawLine(New Pen(Color.Black), StrX_1_1, Line_y9, StrX_1_3, Line_y9)
        g.DrawLine(New Pen(Color.Black), StrX_1_1, Line_y10, StrX_1_3, Line_y10)
        g.DrawLine(New Pen(Color.Black), StrX_1_1, Line_y11, StrX_1_3, Line_y11)

        g.DrawLine(New Pen(Color.Black, 2), title_x, Line_y12, StrX_1_3, Line_y12)




        '****************************************************
        '****************************************************
        ' ＃	階数	地盤面からの高さ	ガラス寸法		ガラス構成
        '					幅	高さ	面積
        '					mm	mm	m^2

        Dim B_row0 As Single = Line_y12 + paper_item_x
        ' Glass header bands: B_row0 = 240 + 20 = 260, and B_row1 to B_row3 are at 280, 300 and
        ' 320. Data rows start at B_row3.
        Dim B_row1 As Single = B_row0 + 1 * paper_item_y
        Dim B_row2 As Single = B_row0 + 2 * paper_item_y
        Dim B_row3 As Single = B_row0 + 3 * paper_item_y

        ' Column edges start at B_col0 = 10. With Wind_load_set_Flag False: B_col1 = 60, B_col2 =
        ' 110, B_col3 = 170, B_col4 = 220, B_col5 = 270 and B_col6 = 320.
        Dim B_col0 As Single = title_x + paper_title_y
        Dim B_col1 As Single = B_col0 + B_part_CnT_y
        Dim B_col2 As Single = B_col1 + B_part_B_KFout_y
        Dim B_col3 As Single
        ' With the flag True, the ground-height column gets zero width: B_col3 equals B_col2
        ' (110), its heading and values are not drawn, and every later column moves 60 to the
        ' left, so B_col6 becomes 260.
        If WelbeRa.Wind_load_set_Flag = False Then
            B_col3 = B_col2 + B_part_B_K2wg_y
        Else
            B_col3 = B_col2
        End If
        Dim B_col4 As Single = B_col3 + B_part_B_kyo_y
        Dim B_col5 As Single = B_col4 + B_part_B_Sd_y
        Dim B_col6 As Single = B_col5 + B_part_B_kf_y
        Dim B_col7 As Single = B_col6 + P_1_1_2d_1_G_abbr_x
        Dim B_col8 As Single = B_col7 + P_1_1_2d_1_G_size_x
        Dim B_col9 As Single = B_col8 + P_1_1_2d_1_1_G_x
        Dim B_col10 As Single = B_col9 + P_1_1_2d_1_1_A_x
        Dim B_col11 As Single = B_col10 + P_1_1_2d_1_2_G_x
        Dim B_col12 As Single = B_col11 + P_1_1_2d_1_2_A_x
        Dim B_col13 As Single = B_col12 + P_1_1_2d_1_3_G_x
        Dim B_col14 As Single = B_col13 + P_1_1_2d_1_3_A_x
        Dim B_col15 As Single = B_col14 + P_1_1_2d_1_4_G_x
        Dim B_col16 As Single = B_col15 + P_1_1_2d_1_4_A_x
        Dim B_col17 As Single = B_col16 + P_1_1_2d_1_5_G_x
        Dim B_col18 As Single = B_col17 + B_part_Bnum_KFout_x

        ' "#" is centred over all three header bands, at x = (10 + 60) / 2 = 35 and y = (260 +
        ' 320) / 2 = 290.
        g.DrawString("＃", New Font(FontName, FontA), Brushes.Black, (B_col0 + B_col1) / 2, (B_row0 + B_row3) / 2, stringFormat1)

        If WelbeRa.Wind_load_set_Flag = False Then

            ' The ground-height heading is split into three pieces, one per header band, all
            ' centred in the B_col2–B_col3 column.
            g.DrawString("階数", New Font(FontName, FontA), Brushes.Black, (B_col1 + B_col2) / 2, (B_row0 + B_row3) / 2, stringFormat1)
            g.DrawString("地盤面か", New Font(FontName, FontA), Brushes.Black, (B_col2 + B_col3) / 2, (B_row0 + B_row1) / 2, stringFormat1)
            g.DrawString("らの高さ", New Font(FontName, FontA), Brushes.Black, (B_col2 + B_col3) / 2, (B_row1 + B_row2) / 2, stringFormat1)
            g.DrawString("[m]", New Font(FontName, FontA), Brushes.Black, (B_col2 + B_col3) / 2, (B_row2 + B_row3) / 2, stringFormat1)

        Else
            ' With the flag True, the floor column gets a different heading and no height heading
            ' is drawn, which matches B_col3 = B_col2.
            g.DrawString("層", New Font(FontName, FontA), Brushes.Black, (B_col1 + B_col2) / 2, (B_row0 + B_row3) / 2, stringFormat1)

        End If

        ' The glass-size heading spans width, height and area in the top band. The sub-headings
        ' and units sit in the two bands below it.
        g.DrawString("ガラス寸法", New Font(FontName, FontA), Brushes.Black, (B_col3 + B_col6) / 2, (B_row0 + B_row1) / 2, stringFormat1)
        g.DrawString("幅", New Font(FontName, FontA), Brushes.Black, (B_col3 + B_col4) / 2, (B_row1 + B_row2) / 2, stringFormat1)
        g.DrawString("高さ", New Font(FontName, FontA), Brushes.Black, (B_col4 + B_col5) / 2, (B_row1 + B_row2) / 2, stringFormat1)
        g.DrawString("面積", New Font(FontName, FontA), Brushes.Black, (B_col5 + B_col6) / 2, (B_row1 + B_row2) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(FontName, FontA), Brushes.Black, (B_col3 + B_col4) / 2, (B_row2 + B_row3) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(FontName, FontA), Brushes.Black, (B_col4 + B_col5) / 2, (B_row2 + B_row3) / 2, stringFormat1)
        g.DrawString("[m  ]", New Font(FontName, FontA), Brushes.Black, (B_col5 + B_col6) / 2, (B_row2 + B_row3) / 2, stringFormat1)

        ' Superscript for "[m  ]": with the flag False, the unit is centred at (295, 310) and the
        ' "2" at (299, 307).
        g.DrawString("2", New Font(FontName, Font_F), Brushes.Black, (B_col5 + B_col6) / 2 + Font_sup, (B_row2 + B_row3) / 2 + Font_dwn, stringFormat1)


        ' The composition heading spans B_col6 to B_col13. The third band splits it into an
        ' outdoor side (B_col6–B_col9), a "-" divider cell (B_col9–B_col10) and an indoor side
        ' (B_col10–B_col13).
        g.DrawString("ガラス構成", New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col13) / 2, (B_row0 + B_row1) / 2, stringFormat1)
        g.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col13) / 2, (B_row1 + B_row2) / 2, stringFormat1)
        g.DrawString("室外側", New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col9) / 2, (B_row2 + B_row3) / 2, stringFormat1)
        g.DrawString("-", New Font(FontName, FontA), Brushes.Black, (B_col9 + B_col10) / 2, (B_row2 + B_row3) / 2, stringFormat1)
        g.DrawString("室内側", New Font(FontName, FontA), Brushes.Black, (B_col10 + B_col13) / 2, (B_row2 + B_row3) / 2, stringFormat1)

        'guide line
        g.DrawLine(New Pen(Color.Black), B_col1, B_row0, B_col13, B_row0)
        ' B_row1 is ruled only under the glass-size heading and B_row2 only under the composition
        ' heading. B_row0 and B_row3 span B_col1 to B_col13, which leaves the "#" column unruled.
        g.DrawLine(New Pen(Color.Black), B_col3, B_row1, B_col6, B_row1)
        g.DrawLine(New Pen(Color.Black), B_col6, B_row2, B_col13, B_row2)
        g.DrawLine(New Pen(Color.Black), B_col1, B_row3, B_col13, B_row3)


        ' Bottom edge of the glass table's last row. Both the vertical rules below and the load
        ' table's F_row0 depend on it.
        Dim B_rowAreaEnd_y As Single

        '------------------------------------------------------------------


        For iRow As Integer = 1 To cj

            ' iRow is an Integer passed where a string is expected, so VB converts it
            ' implicitly. The per-floor arrays are read from index 1 to cj; index 0 is
            ' not shown.
            g.DrawString(iRow, New Font(FontName, FontA), Brushes.Black, (B_col0 + B_col1) / 2, (B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y) / 2, stringFormat1)
            ' Each row's cells are centred at B_row3 + (iRow − 0.5) × paper_cont_y, written as the
            ' mean of the row's top and bottom: iRow = 1 gives 345 and iRow = 2 gives 395.
            g.DrawString(WelbeRa.dispW_kaisuu(iRow), New Font(FontName, FontA), Brushes.Black, (B_col1 + B_col2) / 2, (B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y) / 2, stringFormat1)


            If WelbeRa.Wind_load_set_Flag = False Then

                ' Ground height is printed only when the flag is False, the only case in which its
                ' column has width.
                g.DrawString(WelbeRa.dispW_Grnd_GlsTop_h(iRow), New Font(FontName, FontA), Brushes.Black, (B_col2 + B_col3) / 2, (B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y) / 2, stringFormat1)
            End If

            ' Second index 0, 1 and 2 of dispW_K_G_size feed the width, height and area cells.
            g.DrawString(WelbeRa.dispW_K_G_size(iRow, 0), New Font(FontName, FontA), Brushes.Black, (B_col3 + B_col4) / 2, (B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_K_G_size(iRow, 1), New Font(FontName, FontA), Brushes.Black, (B_col4 + B_col5) / 2, (B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_K_G_size(iRow, 2), New Font(FontName, FontA), Brushes.Black, (B_col5 + B_col6) / 2, (B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y) / 2, stringFormat1)

            ' One pane: three stacked lines in the first outdoor cell, namely two name lines from
            ' dispW_G_name2 and the thickness. Each offset is ± paper_cont_y / 3 from the row
            ' centre, so for iRow = 1 the lines sit at about 328.3, 345 and 361.7. 2 / 3 is
            ' floating-point division in VB, so the offset is not truncated to 0.
            If WelbeRa.disp_Num_glass(iRow) = 0 Then
                g.DrawString(WelbeRa.dispW_G_name2(iRow, 0, 0), New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col7) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                g.DrawString(WelbeRa.dispW_G_name2(iRow, 0, 1), New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col7) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)

                g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 0), New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col7) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)


            End If

            ' Two panes: a gap letter of "A" or "L" puts gap 0 in the divider cell
            ' (B_col9–B_col10) and pane 1 at the start of the indoor side (B_col10–B_col11). Any
            ' other letter packs the gap and pane 1 into B_col7–B_col9 on the outdoor side.
            ' Example with Siji_No 0 and the flag False: the inner pane is centred at x = 555 in
            ' the first case and at 455 in the second.
            If WelbeRa.disp_Num_glass(iRow) = 1 Then

                If WelbeRa.dispW_G_G_gap(iRow, 0) = "A" Or WelbeRa.dispW_G_G_gap(iRow, 0) = "L" Then

                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 0, 0), New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col7) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 0, 1), New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col7) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 0), New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col7) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)


                    ' A gap cell carries its letter on the upper line and dispW_G_G_gapL on the
                    ' lower line, leaving the middle line empty.
                    g.DrawString(WelbeRa.dispW_G_G_gap(iRow, 0), New Font(FontName, FontA), Brushes.Black, (B_col9 + B_col10) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(iRow, 0), New Font(FontName, FontA), Brushes.Black, (B_col9 + B_col10) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 1, 0), New Font(FontName, FontA), Brushes.Black, (B_col10 + B_col11) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 1, 1), New Font(FontName, FontA), Brushes.Black, (B_col10 + B_col11) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 1), New Font(FontName, FontA), Brushes.Black, (B_col10 + B_col11) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                Else

                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 0, 0), New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col7) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 0, 1), New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col7) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 0), New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col7) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)


                    ' Packed case: gap 0 sits at B_col7–B_col8 and pane 1 at B_col8–B_col9, so the
                    ' divider and indoor cells stay empty.
                    g.DrawString(WelbeRa.dispW_G_G_gap(iRow, 0), New Font(FontName, FontA), Brushes.Black, (B_col7 + B_col8) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(iRow, 0), New Font(FontName, FontA), Brushes.Black, (B_col7 + B_col8) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 1, 0), New Font(FontName, FontA), Brushes.Black, (B_col8 + B_col9) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 1, 1), New Font(FontName, FontA), Brushes.Black, (B_col8 + B_col9) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 1), New Font(FontName, FontA), Brushes.Black, (B_col8 + B_col9) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                End If

            End If


            ' Three panes: only the letter "A" in gap 0 moves it to the divider cell here, unlike
            ' the two-pane case, which also accepts "L". Gap 1 is then tested separately.
            If WelbeRa.disp_Num_glass(iRow) = 2 Then

                If WelbeRa.dispW_G_G_gap(iRow, 0) = "A" Then

                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 0, 0), New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col7) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 0, 1), New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col7) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 0), New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col7) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                    g.DrawString(WelbeRa.dispW_G_G_gap(iRow, 0), New Font(FontName, FontA), Brushes.Black, (B_col9 + B_col10) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(iRow, 0), New Font(FontName, FontA), Brushes.Black, (B_col9 + B_col10) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 1, 0), New Font(FontName, FontA), Brushes.Black, (B_col10 + B_col11) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 1, 1), New Font(FontName, FontA), Brushes.Black, (B_col10 + B_col11) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 1), New Font(FontName, FontA), Brushes.Black, (B_col10 + B_col11) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                    ' When gap 1 is also "A", gap 1 and pane 2 go in the B_col13–B_col14 and
                    ' B_col14–B_col15 cells. Otherwise they fill the rest of the indoor side, from
                    ' B_col11 to B_col13, after pane 1.
                    If WelbeRa.dispW_G_G_gap(iRow, 1) = "A" Then

                        g.DrawString(WelbeRa.dispW_G_G_gap(iRow, 1), New Font(FontName, FontA), Brushes.Black, (B_col13 + B_col14) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gapL(iRow, 1), New Font(FontName, FontA), Brushes.Black, (B_col13 + B_col14) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 2, 0), New Font(FontName, FontA), Brushes.Black, (B_col14 + B_col15) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 2, 1), New Font(FontName, FontA), Brushes.Black, (B_col14 + B_col15) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 2), New Font(FontName, FontA), Brushes.Black, (B_col14 + B_col15) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                    Else

                        g.DrawString(WelbeRa.dispW_G_G_gap(iRow, 1), New Font(FontName, FontA), Brushes.Black, (B_col11 + B_col12) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gapL(iRow, 1), New Font(FontName, FontA), Brushes.Black, (B_col11 + B_col12) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 2, 0), New Font(FontName, FontA), Brushes.Black, (B_col12 + B_col13) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 2, 1), New Font(FontName, FontA), Brushes.Black, (B_col12 + B_col13) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 2), New Font(FontName, FontA), Brushes.Black, (B_col12 + B_col13) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                    End If

                Else

                    ' When gap 0 is not "A", panes and gaps run left to right through
                    ' B_col6–B_col11 with gap 1 in the divider cell, whatever gap 1's letter is.
                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 0, 0), New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col7) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 0, 1), New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col7) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 0), New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col7) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                    g.DrawString(WelbeRa.dispW_G_G_gap(iRow, 0), New Font(FontName, FontA), Brushes.Black, (B_col7 + B_col8) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(iRow, 0), New Font(FontName, FontA), Brushes.Black, (B_col7 + B_col8) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 1, 0), New Font(FontName, FontA), Brushes.Black, (B_col8 + B_col9) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 1, 1), New Font(FontName, FontA), Brushes.Black, (B_col8 + B_col9) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 1), New Font(FontName, FontA), Brushes.Black, (B_col8 + B_col9) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(iRow, 1), New Font(FontName, FontA), Brushes.Black, (B_col9 + B_col10) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(iRow, 1), New Font(FontName, FontA), Brushes.Black, (B_col9 + B_col10) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 2, 0), New Font(FontName, FontA), Brushes.Black, (B_col10 + B_col11) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 2, 1), New Font(FontName, FontA), Brushes.Black, (B_col10 + B_col11) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 2), New Font(FontName, FontA), Brushes.Black, (B_col10 + B_col11) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                End If

            End If


            If WelbeRa.disp_Num_glass(iRow) = 3 Then

                ' Four panes run in sequence from B_col6 to B_col13 whatever the gap letters:
                ' B_col14 to B_col17 fall on B_col13 here, so nothing is placed past it.
                If WelbeRa.dispW_G_G_gap(iRow, 0) = "A" Then


                    ' Unlike the two- and three-pane cases, a gap 0 of "A" sends nothing to the
                    ' divider cell here: gap 0 still goes at B_col7–B_col8.
                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 0, 0), New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col7) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 0, 1), New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col7) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 0), New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col7) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                    g.DrawString(WelbeRa.dispW_G_G_gap(iRow, 0), New Font(FontName, FontA), Brushes.Black, (B_col7 + B_col8) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(iRow, 0), New Font(FontName, FontA), Brushes.Black, (B_col7 + B_col8) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                    If WelbeRa.dispW_G_G_gap(iRow, 1) = "A" Then

                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 1, 0), New Font(FontName, FontA), Brushes.Black, (B_col8 + B_col9) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 1, 1), New Font(FontName, FontA), Brushes.Black, (B_col8 + B_col9) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 1), New Font(FontName, FontA), Brushes.Black, (B_col8 + B_col9) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                        g.DrawString(WelbeRa.dispW_G_G_gap(iRow, 1), New Font(FontName, FontA), Brushes.Black, (B_col9 + B_col10) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gapL(iRow, 1), New Font(FontName, FontA), Brushes.Black, (B_col9 + B_col10) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 2, 0), New Font(FontName, FontA), Brushes.Black, (B_col10 + B_col11) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 2, 1), New Font(FontName, FontA), Brushes.Black, (B_col10 + B_col11) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 2), New Font(FontName, FontA), Brushes.Black, (B_col10 + B_col11) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                        g.DrawString(WelbeRa.dispW_G_G_gap(iRow, 2), New Font(FontName, FontA), Brushes.Black, (B_col11 + B_col12) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gapL(iRow, 2), New Font(FontName, FontA), Brushes.Black, (B_col11 + B_col12) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 3, 0), New Font(FontName, FontA), Brushes.Black, (B_col12 + B_col13) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 3, 1), New Font(FontName, FontA), Brushes.Black, (B_col12 + B_col13) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 3), New Font(FontName, FontA), Brushes.Black, (B_col12 + B_col13) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                    Else

                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 1, 0), New Font(FontName, FontA), Brushes.Black, (B_col8 + B_col9) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 1, 1), New Font(FontName, FontA), Brushes.Black, (B_col8 + B_col9) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 1), New Font(FontName, FontA), Brushes.Black, (B_col8 + B_col9) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                        g.DrawString(WelbeRa.dispW_G_G_gap(iRow, 1), New Font(FontName, FontA), Brushes.Black, (B_col9 + B_col10) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gapL(iRow, 1), New Font(FontName, FontA), Brushes.Black, (B_col9 + B_col10) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 2, 0), New Font(FontName, FontA), Brushes.Black, (B_col10 + B_col11) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 2, 1), New Font(FontName, FontA), Brushes.Black, (B_col10 + B_col11) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 2), New Font(FontName, FontA), Brushes.Black, (B_col10 + B_col11) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                        g.DrawString(WelbeRa.dispW_G_G_gap(iRow, 2), New Font(FontName, FontA), Brushes.Black, (B_col11 + B_col12) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gapL(iRow, 2), New Font(FontName, FontA), Brushes.Black, (B_col11 + B_col12) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 3, 0), New Font(FontName, FontA), Brushes.Black, (B_col12 + B_col13) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 3, 1), New Font(FontName, FontA), Brushes.Black, (B_col12 + B_col13) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 3), New Font(FontName, FontA), Brushes.Black, (B_col12 + B_col13) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                    End If

                Else

                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 0, 0), New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col7) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 0, 1), New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col7) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 0), New Font(FontName, FontA), Brushes.Black, (B_col6 + B_col7) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                    g.DrawString(WelbeRa.dispW_G_G_gap(iRow, 0), New Font(FontName, FontA), Brushes.Black, (B_col7 + B_col8) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(iRow, 0), New Font(FontName, FontA), Brushes.Black, (B_col7 + B_col8) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 1, 0), New Font(FontName, FontA), Brushes.Black, (B_col8 + B_col9) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(iRow, 1, 1), New Font(FontName, FontA), Brushes.Black, (B_col8 + B_col9) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 1), New Font(FontName, FontA), Brushes.Black, (B_col8 + B_col9) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                    g.DrawString(WelbeRa.dispW_G_G_gap(iRow, 1), New Font(FontName, FontA), Brushes.Black, (B_col9 + B_col10) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gapL(iRow, 1), New Font(FontName, FontA), Brushes.Black, (B_col9 + B_col10) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                    ' Here gap 0 was not "A", so panes 0 and 1 and gaps 0 and 1 are packed
                    ' into B_col6–B_col10, and gap 2 and pane 3 follow at B_col11–13.
                    If WelbeRa.dispW_G_G_gap(iRow, 2) = "A" Then

                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 2, 0), New Font(FontName, FontA), Brushes.Black, (B_col10 + B_col11) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 2, 1), New Font(FontName, FontA), Brushes.Black, (B_col10 + B_col11) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 2), New Font(FontName, FontA), Brushes.Black, (B_col10 + B_col11) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                        g.DrawString(WelbeRa.dispW_G_G_gap(iRow, 2), New Font(FontName, FontA), Brushes.Black, (B_col11 + B_col12) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gapL(iRow, 2), New Font(FontName, FontA), Brushes.Black, (B_col11 + B_col12) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 3, 0), New Font(FontName, FontA), Brushes.Black, (B_col12 + B_col13) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 3, 1), New Font(FontName, FontA), Brushes.Black, (B_col12 + B_col13) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 3), New Font(FontName, FontA), Brushes.Black, (B_col12 + B_col13) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                    Else

                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 2, 0), New Font(FontName, FontA), Brushes.Black, (B_col10 + B_col11) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 2, 1), New Font(FontName, FontA), Brushes.Black, (B_col10 + B_col11) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 2), New Font(FontName, FontA), Brushes.Black, (B_col10 + B_col11) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                        g.DrawString(WelbeRa.dispW_G_G_gap(iRow, 2), New Font(FontName, FontA), Brushes.Black, (B_col11 + B_col12) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gapL(iRow, 2), New Font(FontName, FontA), Brushes.Black, (B_col11 + B_col12) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 3, 0), New Font(FontName, FontA), Brushes.Black, (B_col12 + B_col13) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 2 / 3 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(iRow, 3, 1), New Font(FontName, FontA), Brushes.Black, (B_col12 + B_col13) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y - 0 * paper_cont_y) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(iRow, 3), New Font(FontName, FontA), Brushes.Black, (B_col12 + B_col13) / 2, CSng((B_row3 + (iRow - 1) * paper_cont_y + B_row3 + iRow * paper_cont_y + 2 / 3 * paper_cont_y) / 2), stringFormat1)

                    End If

                End If

            End If


            ' Each row is closed by a rule from B_col1 to B_col13 at its bottom edge; for iRow = 1
            ' that is y = 370.
            g.DrawLine(New Pen(Color.Black), B_col1, B_row3 + iRow * paper_cont_y, B_col13, B_row3 + iRow * paper_cont_y)

            ' Only the last pass leaves its value here. If cj is below 1 the loop body
            ' never runs and this stays 0. The vertical rules then run from B_row0 up to y =
            ' 0, and the load table starts at y = 20.
            B_rowAreaEnd_y = B_row3 + iRow * paper_cont_y

        Next

        ' Vertical rules run down to the last row's bottom. The left block's edges start at
        ' B_row0, except the inner edges B_col4 and B_col5, which start at B_row1 under the
        ' glass-size heading. With the flag True, B_col2 and B_col3 coincide, so two rules
        ' overlap.
        g.DrawLine(New Pen(Color.Black), B_col1, B_row0, B_col1, B_rowAreaEnd_y)
        g.DrawLine(New Pen(Color.Black), B_col2, B_row0, B_col2, B_rowAreaEnd_y)
        g.DrawLine(New Pen(Color.Black), B_col3, B_row0, B_col3, B_rowAreaEnd_y)
        g.DrawLine(New Pen(Color.Black), B_col4, B_row1, B_col4, B_rowAreaEnd_y)
        g.DrawLine(New Pen(Color.Black), B_col5, B_row1, B_col5, B_rowAreaEnd_y)
        g.DrawLine(New Pen(Color.Black), B_col6, B_row0, B_col6, B_rowAreaEnd_y)

        ' Inside the composition block, only the divider cell is ruled, from B_row2 down. B_col7,
        ' B_col8, B_col11 and B_col12 get no rules, so the panes and gaps on each side share one
        ' open area.
        g.DrawLine(New Pen(Color.Black), B_col9, B_row2, B_col9, B_rowAreaEnd_y)
        g.DrawLine(New Pen(Color.Black), B_col10, B_row2, B_col10, B_rowAreaEnd_y)
        g.DrawLine(New Pen(Color.Black), B_col13, B_row0, B_col13, B_rowAreaEnd_y)

        ' The load table starts B_part_G_G_W_x... its header rows are B_part_G_G_W_x (20)
        ' apart, and each floor row is B_part_G_G_A_x (40) high. Example: with cj = 3,
        ' B_rowAreaEnd_y = 470, so F_row0 = 490, F_row3 = 550 and the last row ends at 670.
        Dim F_row0 As Single = B_rowAreaEnd_y + B_part_G_siyou_y
        Dim F_row1 As Single = F_row0 + 1 * B_part_G_G_W_x
        Dim F_row2 As Single = F_row0 + 2 * B_part_G_G_W_x
        Dim F_row3 As Single = F_row0 + 3 * B_part_G_G_W_x

        ' Load-table column edges with the defaults: F_col0 = 10, F_col1 = 60, F_col2 = 110,
        ' F_col3 = 160 and F_col4 = 210, then 270, 330 and 375 for the positive group and 425 at
        ' the end of its spacer.
        Dim F_col0 As Single = title_x + B_part_G_siyou_x
        Dim F_col1 As Single = F_col0 + B_part_G_G_W_y_fuatsu
        Dim F_col2 As Single = F_col1 + B_part_G_G_H_y_fuatsu
        Dim F_col3 As Single = F_col2 + B_part_CnT_y_fuatsu
        Dim F_col4 As Single = F_col3 + B_part_B_KFout_y_fuatsu
        Dim F_col5 As Single = F_col4 + B_part_B_K2wg_y_fuatsu
        Dim F_col6 As Single = F_col5 + B_part_B_kyo_y_fuatsu
        Dim F_col7 As Single = F_col6 + B_part_B_Sd_y_fuatsu
        Dim F_col8 As Single = F_col7 + B_part_B_kf_y_fuatsu
        Dim F_col9 As Single = F_col8 + B_part_B_d1_y_fuatsu
        Dim F_col10 As Single = F_col9 + B_part_B_d2_y_fuatsu
        Dim F_col11 As Single = F_col10 + B_part_B_wsd_y_fuatsu
        Dim F_col12 As Single = F_col11 + B_part_B_kfd_y_fuatsu
        Dim F_col13 As Single = F_col12 + B_part_B_cd1_y_fuatsu
        Dim F_col14 As Single = F_col13 + B_part_B_cd2_y_fuatsu
        Dim F_col15 As Single = F_col14 + B_part_B_csd_y_fuatsu
        Dim F_col16 As Single = F_col15 + B_part_B_cfd_y_fuatsu


        ' With the flag True, the positive spacer closes (F_col8 = F_col7) and the corner group
        ' vanishes, because F_col12 to F_col16 all equal F_col11. The general-negative edges are
        ' recomputed because their earlier values were chained from the old F_col8. With default
        ' widths this gives F_col8 = 375, F_col11 = 540 and a table that ends at 540.
        If WelbeRa.Wind_load_set_Flag = True Then
            F_col8 = F_col7
            F_col9 = F_col8 + B_part_B_d1_y_fuatsu
            F_col10 = F_col9 + B_part_B_d2_y_fuatsu
            F_col11 = F_col10 + B_part_B_wsd_y_fuatsu
            F_col12 = F_col11
            F_col13 = F_col12
            F_col14 = F_col13
            F_col15 = F_col14
            F_col16 = F_col15
        End If

        ' "#" is centred over the three header bands, at y = (F_row0 + F_row3) / 2, which is 30
        ' below F_row0.
        g.DrawString("＃", New Font(FontName, FontA), Brushes.Black, (F_col0 + F_col1) / 2, (F_row0 + F_row3) / 2, stringFormat1)

        If WelbeRa.Wind_load_set_Flag = False Then
            g.DrawString("階数", New Font(FontName, FontA), Brushes.Black, (F_col1 + F_col2) / 2, (F_row0 + F_row3) / 2, stringFormat1)
        Else
            g.DrawString("層", New Font(FontName, FontA), Brushes.Black, (F_col1 + F_col2) / 2, (F_row0 + F_row3) / 2, stringFormat1)
        End If

        g.DrawString("ガラス寸法", New Font(FontName, FontA), Brushes.Black, (F_col2 + F_col4) / 2, (F_row0 + F_row1) / 2, stringFormat1)
        g.DrawString("幅", New Font(FontName, FontA), Brushes.Black, (F_col2 + F_col3) / 2, (F_row1 + F_row2) / 2, stringFormat1)
        g.DrawString("高さ", New Font(FontName, FontA), Brushes.Black, (F_col3 + F_col4) / 2, (F_row1 + F_row2) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(FontName, FontA), Brushes.Black, (F_col2 + F_col3) / 2, (F_row2 + F_row3) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(FontName, FontA), Brushes.Black, (F_col3 + F_col4) / 2, (F_row2 + F_row3) / 2, stringFormat1)

        If WelbeRa.Wind_load_set_Flag = False Then


            ' Flag False: three groups, namely positive (F_col4–F_col8), general negative
            ' (F_col8–F_col12) and corner negative (F_col12–F_col16). Each group heading also
            ' spans its spacer cell, so with default widths it is centred 25 to the right of the
            ' centre of its three data columns; for example, 317.5 against 292.5 for the positive
            ' group.
            g.DrawString("正圧", New Font(FontName, FontA), Brushes.Black, (F_col4 + F_col8) / 2, (F_row0 + F_row1) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(FontName, FontA), Brushes.Black, (F_col4 + F_col5) / 2, (F_row1 + F_row2) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(FontName, FontA), Brushes.Black, (F_col5 + F_col6) / 2, (F_row1 + F_row2) / 2, stringFormat1)
            g.DrawString("判定", New Font(FontName, FontA), Brushes.Black, (F_col6 + F_col7) / 2, (F_row1 + F_row2) / 2, stringFormat1)

            g.DrawString("[N/m  ]", New Font(FontName, FontA), Brushes.Black, (F_col4 + F_col5) / 2, (F_row2 + F_row3) / 2, stringFormat1)
            ' Each unit's superscript sits 3 × Font_sup = 12 to the right of and 3 above the
            ' unit's centre; for the positive design load that is (252, F_row2 + 7).
            g.DrawString("2", New Font(FontName, Font_F), Brushes.Black, (F_col4 + F_col5) / 2 + 3 * Font_sup, (F_row2 + F_row3) / 2 + Font_dwn, stringFormat1)

            g.DrawString("[N/m  ]", New Font(FontName, FontA), Brushes.Black, (F_col5 + F_col6) / 2, (F_row2 + F_row3) / 2, stringFormat1)
            g.DrawString("2", New Font(FontName, Font_F), Brushes.Black, (F_col5 + F_col6) / 2 + 3 * Font_sup, (F_row2 + F_row3) / 2 + Font_dwn, stringFormat1)


            g.DrawString("負圧（一般部）", New Font(FontName, FontA), Brushes.Black, (F_col8 + F_col12) / 2, (F_row0 + F_row1) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(FontName, FontA), Brushes.Black, (F_col8 + F_col9) / 2, (F_row1 + F_row2) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(FontName, FontA), Brushes.Black, (F_col9 + F_col10) / 2, (F_row1 + F_row2) / 2, stringFormat1)
            g.DrawString("判定", New Font(FontName, FontA), Brushes.Black, (F_col10 + F_col11) / 2, (F_row1 + F_row2) / 2, stringFormat1)

            g.DrawString("[N/m  ]", New Font(FontName, FontA), Brushes.Black, (F_col8 + F_col9) / 2, (F_row2 + F_row3) / 2, stringFormat1)
            g.DrawString("2", New Font(FontName, Font_F), Brushes.Black, (F_col8 + F_col9) / 2 + 3 * Font_sup, (F_row2 + F_row3) / 2 + Font_dwn, stringFormat1)

            g.DrawString("[N/m  ]", New Font(FontName, FontA), Brushes.Black, (F_col9 + F_col10) / 2, (F_row2 + F_row3) / 2, stringFormat1)
            g.DrawString("2", New Font(FontName, Font_F), Brushes.Black, (F_col9 + F_col10) / 2 + 3 * Font_sup, (F_row2 + F_row3) / 2 + Font_dwn, stringFormat1)

            g.DrawString("負圧（隅角部）", New Font(FontName, FontA), Brushes.Black, (F_col12 + F_col16) / 2, (F_row0 + F_row1) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(FontName, FontA), Brushes.Black, (F_col12 + F_col13) / 2, (F_row1 + F_row2) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(FontName, FontA), Brushes.Black, (F_col13 + F_col14) / 2, (F_row1 + F_row2) / 2, stringFormat1)
            g.DrawString("判定", New Font(FontName, FontA), Brushes.Black, (F_col14 + F_col15) / 2, (F_row1 + F_row2) / 2, stringFormat1)

            g.DrawString("[N/m  ]", New Font(FontName, FontA), Brushes.Black, (F_col12 + F_col13) / 2, (F_row2 + F_row3) / 2, stringFormat1)
            g.DrawString("2", New Font(FontName, Font_F), Brushes.Black, (F_col12 + F_col13) / 2 + 3 * Font_sup, (F_row2 + F_row3) / 2 + Font_dwn, stringFormat1)

            g.DrawString("[N/m  ]", New Font(FontName, FontA), Brushes.Black, (F_col13 + F_col14) / 2, (F_row2 + F_row3) / 2, stringFormat1)
            g.DrawString("2", New Font(FontName, Font_F), Brushes.Black, (F_col13 + F_col14) / 2 + 3 * Font_sup, (F_row2 + F_row3) / 2 + Font_dwn, stringFormat1)

        Else

            ' Flag True: the positive heading spans F_col4–F_col7 and the single negative group
            ' spans F_col8–F_col11. No corner heading is drawn, which matches the zero-width
            ' corner columns.
            g.DrawString("正圧", New Font(FontName, FontA), Brushes.Black, (F_col4 + F_col7) / 2, (F_row0 + F_row1) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(FontName, FontA), Brushes.Black, (F_col4 + F_col5) / 2, (F_row1 + F_row2) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(FontName, FontA), Brushes.Black, (F_col5 + F_col6) / 2, (F_row1 + F_row2) / 2, stringFormat1)
            g.DrawString("判定", New Font(FontName, FontA), Brushes.Black, (F_col6 + F_col7) / 2, (F_row1 + F_row2) / 2, stringFormat1)

            g.DrawString("[N/m  ]", New Font(FontName, FontA), Brushes.Black, (F_col4 + F_col5) / 2, (F_row2 + F_row3) / 2, stringFormat1)
            g.DrawString("2", New Font(FontName, Font_F), Brushes.Black, (F_col4 + F_col5) / 2 + 3 * Font_sup, (F_row2 + F_row3) / 2 + Font_dwn, stringFormat1)

            g.DrawString("[N/m  ]", New Font(FontName, FontA), Brushes.Black, (F_col5 + F_col6) / 2, (F_row2 + F_row3) / 2, stringFormat1)
            g.DrawString("2", New Font(FontName, Font_F), Brushes.Black, (F_col5 + F_col6) / 2 + 3 * Font_sup, (F_row2 + F_row3) / 2 + Font_dwn, stringFormat1)

            g.DrawString("負圧", New Font(FontName, FontA), Brushes.Black, (F_col8 + F_col11) / 2, (F_row0 + F_row1) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(FontName, FontA), Brushes.Black, (F_col8 + F_col9) / 2, (F_row1 + F_row2) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(FontName, FontA), Brushes.Black, (F_col9 + F_col10) / 2, (F_row1 + F_row2) / 2, stringFormat1)
            g.DrawString("判定", New Font(FontName, FontA), Brushes.Black, (F_col10 + F_col11) / 2, (F_row1 + F_row2) / 2, stringFormat1)

            g.DrawString("[N/m  ]", New Font(FontName, FontA), Brushes.Black, (F_col8 + F_col9) / 2, (F_row2 + F_row3) / 2, stringFormat1)
            g.DrawString("2", New Font(FontName, Font_F), Brushes.Black, (F_col8 + F_col9) / 2 + 3 * Font_sup, (F_row2 + F_row3) / 2 + Font_dwn, stringFormat1)

            g.DrawString("[N/m  ]", New Font(FontName, FontA), Brushes.Black, (F_col9 + F_col10) / 2, (F_row2 + F_row3) / 2, stringFormat1)
            g.DrawString("2", New Font(FontName, Font_F), Brushes.Black, (F_col9 + F_col10) / 2 + 3 * Font_sup, (F_row2 + F_row3) / 2 + Font_dwn, stringFormat1)

        End If

        ' F_row0 and F_row3 span F_col1 to F_col16, and F_row1 starts at F_col2. F_row2 is not
        ' ruled, so the unit band joins the band above it.
        g.DrawLine(New Pen(Color.Black), F_col1, F_row0, F_col16, F_row0)
        g.DrawLine(New Pen(Color.Black), F_col2, F_row1, F_col16, F_row1)
        g.DrawLine(New Pen(Color.Black), F_col1, F_row3, F_col16, F_row3)


        Dim end_B_row_y_fuatsu As Single

        For iRow As Integer = 1 To cj

            ' Each row's cells are centred at F_row3 + (iRow − 0.5) × 40; with cj = 3 that gives
            ' 570, 610 and 650.
            g.DrawString(iRow, New Font(FontName, FontA), Brushes.Black, (F_col0 + F_col1) / 2, (F_row3 + (iRow - 1) * B_part_G_G_A_x + F_row3 + iRow * B_part_G_G_A_x) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_kaisuu(iRow), New Font(FontName, FontA), Brushes.Black, (F_col1 + F_col2) / 2, (F_row3 + (iRow - 1) * B_part_G_G_A_x + F_row3 + iRow * B_part_G_G_A_x) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_K_G_size(iRow, 0), New Font(FontName, FontA), Brushes.Black, (F_col2 + F_col3) / 2, (F_row3 + (iRow - 1) * B_part_G_G_A_x + F_row3 + iRow * B_part_G_G_A_x) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_K_G_size(iRow, 1), New Font(FontName, FontA), Brushes.Black, (F_col3 + F_col4) / 2, (F_row3 + (iRow - 1) * B_part_G_G_A_x + F_row3 + iRow * B_part_G_G_A_x) / 2, stringFormat1)
            ' The second index of dispW_Sekkei_Fuuatsu, dispW_KyoyoKajyu_wall and
            ' dispW_AvailJudge_wall selects the group: 0 for positive, 1 for general negative and
            ' 2 for corner.
            g.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(iRow, 0), New Font(FontName, FontA), Brushes.Black, (F_col4 + F_col5) / 2, (F_row3 + (iRow - 1) * B_part_G_G_A_x + F_row3 + iRow * B_part_G_G_A_x) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_KyoyoKajyu_wall(iRow, 0), New Font(FontName, FontA), Brushes.Black, (F_col5 + F_col6) / 2, (F_row3 + (iRow - 1) * B_part_G_G_A_x + F_row3 + iRow * B_part_G_G_A_x) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_AvailJudge_wall(iRow, 0), New Font(FontName, FontA), Brushes.Black, (F_col6 + F_col7) / 2, (F_row3 + (iRow - 1) * B_part_G_G_A_x + F_row3 + iRow * B_part_G_G_A_x) / 2, stringFormat1)

            g.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(iRow, 1), New Font(FontName, FontA), Brushes.Black, (F_col8 + F_col9) / 2, (F_row3 + (iRow - 1) * B_part_G_G_A_x + F_row3 + iRow * B_part_G_G_A_x) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_KyoyoKajyu_wall(iRow, 1), New Font(FontName, FontA), Brushes.Black, (F_col9 + F_col10) / 2, (F_row3 + (iRow - 1) * B_part_G_G_A_x + F_row3 + iRow * B_part_G_G_A_x) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_AvailJudge_wall(iRow, 1), New Font(FontName, FontA), Brushes.Black, (F_col10 + F_col11) / 2, (F_row3 + (iRow - 1) * B_part_G_G_A_x + F_row3 + iRow * B_part_G_G_A_x) / 2, stringFormat1)

            ' Corner values are drawn only when the flag is False; otherwise their columns have
            ' zero width.
            If WelbeRa.Wind_load_set_Flag = False Then

                g.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(iRow, 2), New Font(FontName, FontA), Brushes.Black, (F_col12 + F_col13) / 2, (F_row3 + (iRow - 1) * B_part_G_G_A_x + F_row3 + iRow * B_part_G_G_A_x) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_KyoyoKajyu_wall(iRow, 2), New Font(FontName, FontA), Brushes.Black, (F_col13 + F_col14) / 2, (F_row3 + (iRow - 1) * B_part_G_G_A_x + F_row3 + iRow * B_part_G_G_A_x) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_AvailJudge_wall(iRow, 2), New Font(FontName, FontA), Brushes.Black, (F_col14 + F_col15) / 2, (F_row3 + (iRow - 1) * B_part_G_G_A_x + F_row3 + iRow * B_part_G_G_A_x) / 2, stringFormat1)
            End If


            ' Row rule from F_col1 to F_col16. With the flag True, F_col16 equals F_col11, so the
            ' rule stops at the edge of the general-negative group.
            g.DrawLine(New Pen(Color.Black), F_col1, F_row3 + iRow * B_part_G_G_A_x, F_col16, F_row3 + iRow * B_part_G_G_A_x)

            ' Same rule as the glass table: if cj is below 1 this stays 0, and the notes
            ' start at y = 20.
            end_B_row_y_fuatsu = F_row3 + iRow * B_part_G_G_A_x

        Next


        ' Vertical rules run down to the last row. The group boundaries F_col1, F_col2, F_col4,
        ' F_col8, F_col12 and F_col16 start at F_row0, and the inner edges start at F_row1 under
        ' their group headings. Collapsed columns draw their rules on top of each other.
        g.DrawLine(New Pen(Color.Black), F_col1, F_row0, F_col1, end_B_row_y_fuatsu)
        g.DrawLine(New Pen(Color.Black), F_col2, F_row0, F_col2, end_B_row_y_fuatsu)
        g.DrawLine(New Pen(Color.Black), F_col3, F_row1, F_col3, end_B_row_y_fuatsu)
        g.DrawLine(New Pen(Color.Black), F_col4, F_row0, F_col4, end_B_row_y_fuatsu)

        g.DrawLine(New Pen(Color.Black), F_col5, F_row1, F_col5, end_B_row_y_fuatsu)
        g.DrawLine(New Pen(Color.Black), F_col6, F_row1, F_col6, end_B_row_y_fuatsu)
        g.DrawLine(New Pen(Color.Black), F_col7, F_row1, F_col7, end_B_row_y_fuatsu)
        g.DrawLine(New Pen(Color.Black), F_col8, F_row0, F_col8, end_B_row_y_fuatsu)
        g.DrawLine(New Pen(Color.Black), F_col9, F_row1, F_col9, end_B_row_y_fuatsu)
        g.DrawLine(New Pen(Color.Black), F_col10, F_row1, F_col10, end_B_row_y_fuatsu)
        g.DrawLine(New Pen(Color.Black), F_col11, F_row1, F_col11, end_B_row_y_fuatsu)

        g.DrawLine(New Pen(Color.Black), F_col12, F_row0, F_col12, end_B_row_y_fuatsu)
        g.DrawLine(New Pen(Color.Black), F_col13, F_row1, F_col13, end_B_row_y_fuatsu)
        g.DrawLine(New Pen(Color.Black), F_col14, F_row1, F_col14, end_B_row_y_fuatsu)
        g.DrawLine(New Pen(Color.Black), F_col15, F_row1, F_col15, end_B_row_y_fuatsu)
        g.DrawLine(New Pen(Color.Black), F_col16, F_row0, F_col16, end_B_row_y_fuatsu)

        Dim end_B_part_y_finalize As Single

        ' The images go to the right of whichever table is wider. Siji_No 0 with the flag False
        ' gives max(890, 855) = 890, Siji_No 1 with the flag False gives max(760, 855) = 855, and
        ' Siji_No 0 with the flag True gives max(830, 540) = 830.
        end_B_part_y_finalize = B_col18

        If end_B_part_y_finalize < F_col16 Then end_B_part_y_finalize = F_col16

        '立面図（TLG)
        If WelbeRa.Siji_No = 0 Then


            ' Drawn only when Siji_No is 0, 20 to the right of B_col13 at y = Line_y1: that is x =
            ' 710 with the flag False, or 650 with it True, beside the header table.
            Dim imgTLG As Image = Result_image.TLGPictureBox.Image
            g.DrawImage(imgTLG, B_col13 + R3_kf_img_Gap_x, Line_y1, B_part_R1_G_C_C, B_part_R1_G_C_B)

        End If

        '壁図面
        Dim imgWall As Image = Result_image.WallPictureBox.Image
        ' The wall drawing has the same top as the TLG image and sits 20 to the right of
        ' end_B_part_y_finalize; for Siji_No 0 with the flag False, that is x = 910.
        g.DrawImage(imgWall, end_B_part_y_finalize + R3_kf_img_Gap_x, Line_y1, B_part_R3_w_C_C, B_part_R3_w_C_B)

        '略号図
        Dim imgGlassG As Image = Result_image.GlassAbbrGPictureBox.Image
        ' The abbreviation drawing's top aligns with the glass table's B_row0 = 260, and its left
        ' edge matches the wall drawing's.
        g.DrawImage(imgGlassG, end_B_part_y_finalize + R3_kf_img_Gap_x, B_row0, B_part_R2_AG_C_C, B_part_R2_AG_C_B)

        ' Notes start 20 below the load table's last row, at the left margin. i_Note counts lines,
        ' which are 20 apart.
        Dim NoteX As Single = title_x + Note_title_x
        Dim NoteY As Single = Note_gap_y + end_B_row_y_fuatsu
        Dim i_Note As Integer = 0

        ' A section heading shares the y of its first note because i_Note is advanced only after
        ' each note line, so headings take no extra line.
        g.DrawString("計算方法", New Font(FontName, FontC), Brushes.Black, NoteX, NoteY + i_Note * Note_line_y)
        g.DrawString(WelbeRa.Notes(2), New Font(FontName, FontC), Brushes.Black, NoteX + Note_text_x, NoteY + i_Note * Note_line_y) : i_Note += 1
        g.DrawString(WelbeRa.Notes(6), New Font(FontName, FontC), Brushes.Black, NoteX + Note_text_x, NoteY + i_Note * Note_line_y) : i_Note += 1
        g.DrawString(WelbeRa.Notes(9), New Font(FontName, FontC), Brushes.Black, NoteX + Note_text_x, NoteY + i_Note * Note_line_y) : i_Note += 1
        g.DrawString(WelbeRa.Notes(10), New Font(FontName, FontC), Brushes.Black, NoteX + Note_text_x, NoteY + i_Note * Note_line_y) : i_Note += 1

        g.DrawString("表の見方", New Font(FontName, FontC), Brushes.Black, NoteX, NoteY + i_Note * Note_line_y)
        g.DrawString(WelbeRa.Notes(14), New Font(FontName, FontC), Brushes.Black, NoteX + Note_text_x, NoteY + i_Note * Note_line_y) : i_Note += 1

        g.DrawString("ご注意", New Font(FontName, FontC), Brushes.Black, NoteX, NoteY + i_Note * Note_line_y)
        g.DrawString(WelbeRa.Notes(18), New Font(FontName, FontC), Brushes.Black, NoteX + Note_text_x, NoteY + i_Note * Note_line_y) : i_Note += 1
        g.DrawString(WelbeRa.Notes(19), New Font(FontName, FontC), Brushes.Black, NoteX + Note_text_x, NoteY + i_Note * Note_line_y) : i_Note += 1

        ' The bottom is the y of the line after the last note, seven note lines below NoteY.
        ' Example: with cj = 3, the load table ends at 670, the notes start at 690, and
        ' the bottom is 690 + 7 × 20 = 830.
        PicBox_bottom = CInt(NoteY + i_Note * Note_line_y)
        ' The box takes the fixed width and the computed height. PicBox_bottom stays set and sizes
        ' the next call's background fill.
        AvailJudgePictureBox.Size = New Size(PicBox_W, PicBox_bottom)

        ' The Graphics is disposed here. The bitmap stays alive because the picture box
        ' displays it; the bitmap it replaces is disposed.
        g.Dispose()
        ' Font and Pen objects are created inline for almost every call above. Forcing a
        ' collection and waiting for pending finalizers lets their finalizers run before the
        ' bitmap is handed to the box.
        GC.Collect()
        GC.WaitForPendingFinalizers()

        ' If the bitmap was allocated from a box smaller than the one just set, the drawing is
        ' dropped and the method calls itself. That pass allocates at the new size and fills the
        ' background using the PicBox_W and PicBox_bottom set here, so with the same data it
        ' computes the same bottom and passes this test. A bitmap at least as large in both
        ' dimensions is kept even if it is larger than the box.
        If Bmp.Width < AvailJudgePictureBox.Width Or Bmp.Height < AvailJudgePictureBox.Height Then
            Bmp.Dispose()
            Result_display()
            Return
        End If

        ' The previous image is read before the new one is assigned, so it can be disposed once
        ' the box no longer shows it. The IsNot Bmp test keeps the new bitmap alive if the box
        ' already held that same object.
        Dim oldImage As Image = AvailJudgePictureBox.Image
        AvailJudgePictureBox.Image = Bmp
        If oldImage IsNot Nothing AndAlso oldImage IsNot Bmp Then oldImage.Dispose()

    End Sub

End Class
