' Renders the wall-glass wind-pressure result as one bitmap. Every position is a running sum of
' fixed pixel widths and heights, so each block's place depends on the blocks above it or to its
' left, and both tables grow downward by ct rows each. The values come from the shared WelbeRa
' fields and arrays and from dispCalThickFlag, and are drawn as the text they hold; only H, b and
' a' are formatted here. Table 2 starts below table 1, but never higher than the bottom of the
' lower right-hand picture, and the notes follow table 2. The final height goes to PicBox_bottom,
' while the bitmap itself is created from PicBox_W and PicBox_bottom as they stand on entry, so
' each call's sheet is sized by the values the previous call left.
Partial Public Class Result_ReqThick_wall
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the whole result sheet for the wall check into a new bitmap and shows it in
    ''' ClipPictureBox. From top to bottom the sheet holds a title, a condition table, a glass
    ''' build-up table (table 1), a load and thickness table (table 2) and note lines, with two
    ''' reference pictures to the right of table 1. It reads WelbeRa and the members ct,
    ''' dispCalThickFlag and stringFormat1. It writes PicBox_W, PicBox_bottom, dispThickFlag,
    ''' the alignment of stringFormat1 and ClipPictureBox. Coordinates are bitmap pixels, with y
    ''' growing downwards.
    ''' </summary>
    Private Sub Result_display_Clip()
        'ClipImageをクリア
        Dim ClipImage As New Bitmap(PicBox_W, PicBox_bottom)

        ' samg draws into the bitmap made just above, whose size comes from PicBox_W and
        ' PicBox_bottom as they are on entry. Both fields are reassigned further down, but only
        ' for ClipPictureBox and the next call. The Bitmap constructor throws if either value is
        ' zero or negative, so both need positive values before the first call. samg is disposed
        ' near the end, before the bitmap is handed to ClipPictureBox.
        Dim samg As Graphics = Graphics.FromImage(ClipImage)

        '雑巾掛け
        Dim rgn As Region
        ' A new Bitmap starts fully transparent, so the whole sheet is painted opaque white (alpha
        ' 255) before anything else. Without this step the lines and text would sit on a
        ' transparent background. The rectangle covers the same PicBox_W by PicBox_bottom area as
        ' the bitmap.
        Dim rct As New Rectangle(0, 0, PicBox_W, PicBox_bottom)
        rgn = New Region(rct)
        Dim b2 As New SolidBrush(Color.FromArgb(255, 255, 255, 255))
        samg.FillRegion(b2, rgn)

        ' arg8 and GraphicsStr are scratch strings reused for one DrawString call after another;
        ' neither value is needed once it has been drawn.
        Dim arg8 As String
        Dim mg_m As Single

        '文字列描画の書式設定
        '中央揃えにする
        stringFormat1.Alignment = StringAlignment.Center
        '上下中央揃え
        stringFormat1.LineAlignment = StringAlignment.Center

        ' Font sizes are in points, the unit Font uses when none is given. Almost all text uses 10
        ' points. The terrain class name uses 8.5 points only when Sodo_No is 1, and 8 points is
        ' used for the "××" marks and the note block.
        Dim size_mg2 As Single = 10
        Dim size_mg1_5 As Single = 8.5
        Dim size_mg1 As Single = 8

        Dim FontName1 As String = "MS UI Gothic"
        ' A superscript 2 in the m² units is made by drawing a second, 7-point "2" beside a unit
        ' string that leaves two blanks for it. sub_size is a sideways step: 4 px in table 1 and 3
        ' × 4 = 12 px in table 2. sub_dy lifts the "2" 3 px above the unit's centre.
        Dim sup_size As Single = 7
        Dim sub_size As Single = 4
        Dim sub_dy As Single = -3

        mg_m = 20
        ' The sheet width is fixed at 1110 px. Table 2's right border reaches at most 1020. The
        ' upper picture ends at most at 810 + 20 + 210 = 1040. Both therefore fit. The new width
        ' reaches ClipPictureBox at the end of this call and sizes the bitmap of the next call.
        PicBox_W = 1110

        ' Horizontal layout of the condition table. Text starts at the left margin mg_x2 = 10. The
        ' three column widths 80, 200 and 340 are summed further down into W_C1_KY, W_C2_KY and
        ' W_C3_KY. mg_x acts as the vertical origin of the condition-table rows, not as an x
        ' offset.
        Dim mg_x2 As Single = 10
        Dim mg_x As Single = 0
        Dim W_C1 As Single = 80
        Dim W_C2 As Single = 200
        Dim W_C3 As Single = 340

        ' mg_y is the height of each condition-table row (20 px). mg_yt is the gap from a row's
        ' top line to its text (5 px), because those strings are drawn from their top-left corner
        ' instead of being centred.
        Dim mg_y As Single = 20
        Dim mg_yt As Single = 5
        Dim mg_x_start As Single = 0
        ' Haba_W (20) is the gap between the condition table's closing line and table 1.
        ' Haba_W_start (20) is the height of each of table 1's three header sub-rows.
        Dim Haba_W As Single = 20
        Dim Haba_W_start As Single = 20
        ' Each body row of table 1 is 50 px tall. This lets a build-up cell hold two stacked
        ' lines, the name above and the thickness at the centre, plus a lower line for the second
        ' gap value. The loop places these lines with its ±2/3 offsets.
        Dim Haba_H_01 As Single = 50
        Dim mg_ynext As Single = 5
        Dim mg_yd As Single = 5

        ' Widths of table 1's first three columns: 50 for the row number, 50 for the floor label
        ' and 60 for the height above ground. The 60 px column is left out entirely when
        ' Wind_load_set_Flag is True.
        Dim Haba_H_WS_p As Single = 50
        Dim Haba_H_WS_n As Single = 50
        Dim Haba_H_WS_k As Single = 60

        ' Widths of table 1's two size columns and its area column, 50 px each. They are added in
        ' that order after W_gazou_p.
        Dim Haba_H_0 As Single = 50
        Dim Haba_H_B1 As Single = 50
        Dim Haba_H_WG As Single = 50

        Dim Haba_H_Sekkei_p As Single = 70
        Dim Haba_H_Sekkei_1 As Single = 30
        Dim Haba_H_Sekkei_2 As Single = 70
        Dim Haba_H_Sekkei_3 As Single = 30
        Dim Haba_H_Sekkei_4 As Single = 70
        Dim Haba_H_Sekkei_5 As Single = 30
        Dim Haba_H_Sekkei_6 As Single = 70
        Dim Haba_H_Sekkei_7 As Single = 30
        Dim Haba_H_Sekkei_8 As Single = 70
        Dim Haba_H_Sekkei_9 As Single = 30
        Dim Haba_H_Sekkei_10 As Single = 70
        Dim Haba_H_Sekkei_end As Single = 0

        'だんかく対応
        Haba_H_Sekkei_p = 80
        Haba_H_Sekkei_1 = 40
        Haba_H_Sekkei_2 = 80
        Haba_H_Sekkei_3 = 40
        Haba_H_Sekkei_4 = 80
        Haba_H_Sekkei_5 = 40
        Haba_H_Sekkei_6 = 80
        Haba_H_Sekkei_7 = 0
        Haba_H_Sekkei_8 = 0
        Haba_H_Sekkei_9 = 0
        Haba_H_Sekkei_10 = 0

        '供試体方法受圧面が円形の場合は
        If WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Or WelbeRa.Siji_No = 6 Then
            ' For Siji_No 3 to 6, table 1's header rules run 50 px past its last vertical border.
            ' The pictures are placed from W_S1_end, so they also move 50 px to the right in that
            ' case.
            Haba_H_Sekkei_end = 50
        End If

        ' Table 2 spacing. Haba_W_Sec0 (0) offsets its left edge from the margin. Haba_W_Sekkei_00
        ' (20) is the gap above it. Haba_H_Sekkei_00 (20) is the height of each of its four header
        ' sub-rows. Haba_H_02 (20) is its body row height, one text line per row.
        Dim Haba_W_Sec0 As Single = 0
        Dim Haba_W_Sekkei_00 As Single = 20
        Dim Haba_H_Sekkei_00 As Single = 20
        Dim Haba_H_02 As Single = 20
        Dim mg_ynext2 As Single = 5
        Dim mg_yd2 As Single = 5

        ' Table 2's leading column widths, by what is drawn in them: row number, floor label, the
        ' two size values (50 each), then the design load and the allowable load (60 each). These
        ' six widths produce the borders W_S2_1 to W_S2_6.
        Dim Haba_W_k_G_P As Single = 50
        Dim Haba_W_k_G_1 As Single = 50
        Dim Haba_W_k_G_2 As Single = 50 '面積m2
        Dim Haba_W_k_G_3 As Single = 50
        Dim Haba_W_k_G_4 As Single = 60 '正圧(設計荷重)
        Dim Haba_W_k_G_5 As Single = 60 '正圧(許容荷重)

        'Thick
        Dim Haba_W_k_G_Thick_p As Single = 20
        ' Thickness block of the positive-pressure group: six columns of 20, 10, 20, 20, 10 and 20
        ' px, from W_S2_6 to W_S2_12. The 10 px columns only ever hold the "-" between two
        ' thicknesses. These widths are followed by 50 px for deflection, then 60 + 60 px for the
        ' general negative group's design and allowable loads.
        Dim Haba_W_k_G_Thick_1 As Single = 10
        Dim Haba_W_k_G_Thick_2 As Single = 20
        Dim Haba_W_k_G_Thick_3 As Single = 20
        Dim Haba_W_k_G_Thick_4 As Single = 10
        Dim Haba_W_k_G_Thick_5 As Single = 20
        Dim Haba_W_k_G_Thick_6 As Single = 50
        Dim Haba_W_k_G_Thick_7 As Single = 60 '負圧（一般部）
        Dim Haba_W_k_G_Thick_8 As Single = 60

        'DISP
        Dim Haba_W_k_G_Thick_DISP_p As Single = 20
        ' The same six thickness widths for the general negative group (W_S2_15 to W_S2_21), then
        ' its 50 px deflection column. The two 60 px widths that follow are the corner group's
        ' design and allowable loads.
        Dim Haba_W_k_G_Thick_DISP_1 As Single = 10
        Dim Haba_W_k_G_Thick_DISP_2 As Single = 20
        Dim Haba_W_k_G_Thick_DISP_3 As Single = 20
        Dim Haba_W_k_G_Thick_DISP_4 As Single = 10
        Dim Haba_W_k_G_Thick_DISP_5 As Single = 20
        Dim Haba_W_k_G_Thick_DISP_6 As Single = 50
        Dim Haba_W_k_G_Thick_DISP_7 As Single = 60 '負圧（隅角部）
        Dim Haba_W_k_G_Thick_DISP_8 As Single = 60

        'Thick for Wall
        Dim Haba_W_k_KaJyu_KY_Thick_p As Single = 20
        ' The corner group's thickness columns, W_S2_24 to W_S2_30, and its deflection column,
        ' which ends at W_S2_31.
        Dim Haba_W_k_KaJyu_KY_Thick_1 As Single = 10
        Dim Haba_W_k_KaJyu_KY_Thick_2 As Single = 20
        Dim Haba_W_k_KaJyu_KY_Thick_3 As Single = 20
        Dim Haba_W_k_KaJyu_KY_Thick_4 As Single = 10
        Dim Haba_W_k_KaJyu_KY_Thick_5 As Single = 20
        Dim Haba_W_k_KaJyu_KY_Thick_6 As Single = 50

        If WelbeRa.Siji_No = 0 Then
            ' Siji_No 0 removes the three deflection columns by giving them zero width. Deflection
            ' headers and values are drawn only for Siji_No 1 or 2, so for Siji_No 3 to 6 these 50
            ' px columns are present but stay blank.
            Haba_W_k_G_Thick_6 = 0
            Haba_W_k_G_Thick_DISP_6 = 0
            Haba_W_k_KaJyu_KY_Thick_6 = 0
        End If

        'object
        Dim Haba_W_obj As Single = 20
        ' Boxes the two pictures are scaled into. The first is 210 × 148 px, beside the condition
        ' table. The second is 180 × 240 px, beside table 1. Haba_W_obj (20) is their gap from
        ' W_S1_end.
        Dim Haba_W_clm1_up As Integer = 149
        Dim Haba_W_clm1_down As Integer = 148
        Dim Haba_W_clm2_up As Integer = 210
        Dim Haba_W_clm2_down As Integer = 148
        Dim Haba_W_clm3_up As Integer = 180
        Dim Haba_W_clm3_down As Integer = 240

        ' Note block spacing. Down_next (0) shifts the labels from the left margin. Down_next1
        ' (20) is the gap below table 2. Down_next2 (20) is the line pitch. Down_next3 (70)
        ' indents each note's text from its label.
        Dim Down_next As Single = 0
        Dim Down_next1 As Single = 20
        Dim Down_next2 As Single = 20
        Dim Down_next3 As Single = 70

        ' Top edges of the condition-table rows, despite the mg_x prefix. Row k starts at mg_x + k
        ' × mg_y, giving 20, 40, … 220 for the eleven text rows and 240 for the closing line.
        Dim mg_x_Kaisuu_startR As Single = mg_x + 1 * mg_y
        Dim mg_x_Kaisuu_startL As Single = mg_x + 2 * mg_y
        Dim mg_x_Kaisuu_shiji As Single = mg_x + 3 * mg_y
        Dim mg_x_Kaisuu_sodo As Single = mg_x + 4 * mg_y
        Dim mg_x_Kaisuu_tatehaba As Single = mg_x + 5 * mg_y
        Dim mg_x_Kaisuu_yokohaba As Single = mg_x + 6 * mg_y
        Dim mg_x_Kaisuu_h_01 As Single = mg_x + 7 * mg_y
        Dim mg_x_Kaisuu_h_02 As Single = mg_x + 8 * mg_y
        Dim mg_x_Kaisuu_W_KADOMAE As Single = mg_x + 9 * mg_y
        Dim mg_x_Kaisuu_sekkeisodo As Single = mg_x + 10 * mg_y
        Dim mg_x_Kaisuu_sekkeisuuatsu_shiji As Single = mg_x + 11 * mg_y
        Dim mg_x_Kaisuu_reqThick As Single = mg_x + 12 * mg_y

        ' Column x positions: 10 + 80 = 90 for the sub-labels and the first three values, 90 + 200
        ' = 290 for the design-load values, and 290 + 340 = 630 as the right end of every rule in
        ' this table.
        Dim W_C1_KY As Single = mg_x2 + W_C1
        Dim W_C2_KY As Single = W_C1_KY + W_C2
        Dim W_C3_KY As Single = W_C2_KY + W_C3
        'For Wall
        Dim GraphicsStr As String

        ' Title at y = 5, with the building name appended directly after the fixed text.
        GraphicsStr = "板ガラスの耐風圧検討" & WelbeRa.Bldg_name
        samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, mg_x2, mg_x + mg_yt)   'x,yの位置に文字描画

        GraphicsStr = "検討部位"
        ' Left-column labels are drawn without stringFormat1, so each string starts at its point
        ' (top-left) instead of being centred: x = 10 and y = row top + 5. 設計荷重 sits in the row
        ' starting at 80 and visually covers the eight sub-rows down to 240, because only the
        ' right part of those rows gets dividing lines.
        samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, mg_x2, mg_x_Kaisuu_startR + mg_yt)

        GraphicsStr = "支持方法"
        samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, mg_x2, mg_x_Kaisuu_startL + mg_yt)

        GraphicsStr = "計算内容"
        samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, mg_x2, mg_x_Kaisuu_shiji + mg_yt)

        GraphicsStr = "設計荷重"
        samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, mg_x2, mg_x_Kaisuu_sodo + mg_yt)

        GraphicsStr = "建設予定地"
        ' Sub-labels of the design-load block, all at x = 90, one per 20 px row from 80 to 220.
        samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C1_KY, mg_x_Kaisuu_sodo + mg_yt)

        GraphicsStr = "基準風速"
        samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C1_KY, mg_x_Kaisuu_tatehaba + mg_yt)

        GraphicsStr = "建物の型"
        samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C1_KY, mg_x_Kaisuu_yokohaba + mg_yt)

        GraphicsStr = "建物の高さと軒の高さとの平均H"
        samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C1_KY, mg_x_Kaisuu_h_01 + mg_yt)

        GraphicsStr = "建物の短辺長さb"
        samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C1_KY, mg_x_Kaisuu_h_02 + mg_yt)

        GraphicsStr = "隅角部のコーナーからの幅a'"
        samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C1_KY, mg_x_Kaisuu_W_KADOMAE + mg_yt)

        GraphicsStr = "地表面粗度区分"
        samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C1_KY, mg_x_Kaisuu_sekkeisodo + mg_yt)

        GraphicsStr = "再現期間"
        samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C1_KY, mg_x_Kaisuu_sekkeisuuatsu_shiji + mg_yt)

        ' a' is shown as one tenth of the smaller of 2 * Hi and Haba, which are the H and b
        ' shown two rows above it. Example: Hi 12 and Haba 30 give min(24, 30) = 24, shown as
        ' 2.4; Haba 15 gives 1.5. The decimals of all three values come from the format
        ' strings WelbeRa.Format1 and WelbeRa.Format2.
        Dim Hhw As Single = 2 * WelbeRa.Hi
        If WelbeRa.Haba < Hhw Then
            Hhw = WelbeRa.Haba
        End If
        Dim dispADash As String = Format((Hhw * 0.1), WelbeRa.Format1)

        Dim dispHi As String = Format(WelbeRa.Hi, WelbeRa.Format2)
        Dim dispHaba As String = Format(WelbeRa.Haba, WelbeRa.Format2)

        GraphicsStr = WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No)
        ' The first three values share the x = 90 column that the sub-labels use further down,
        ' because these rows have no sub-label. Each value is a name looked up by an index held in
        ' WelbeRa.
        samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C1_KY, mg_x_Kaisuu_startR + mg_yt)

        GraphicsStr = WelbeRa.Siji_Houhou(WelbeRa.Siji_No)
        samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C1_KY, mg_x_Kaisuu_startL + mg_yt)

        GraphicsStr = WelbeRa.Cal_Name(WelbeRa.Cal_No)
        samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C1_KY, mg_x_Kaisuu_shiji + mg_yt)

        ' With Wind_load_set_Flag False, the eight design-load values are drawn at x = 290. With
        ' it True, every one of them is replaced by "-". The same flag also drops table 1's height
        ' column and table 2's two negative-pressure groups further down.
        If WelbeRa.Wind_load_set_Flag = False Then
            If WelbeRa.V0_set_Flag = True Then
                ' V0_set_Flag chooses between the prefecture and city joined by one space, and a
                ' "-". The wind speed, building type and dimension rows below are drawn in either
                ' case.
                GraphicsStr = WelbeRa.disp_pref & " " & WelbeRa.disp_city
                samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C2_KY, mg_x_Kaisuu_sodo + mg_yt)
            Else
                GraphicsStr = "-"
                samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C2_KY, mg_x_Kaisuu_sodo + mg_yt)
            End If

            ' V0 is joined to its unit as it stands, with no Format string, unlike H, b and a'.
            arg8 = WelbeRa.V0 & "  [m/sec]"
            samg.DrawString(arg8, New Font(FontName1, size_mg2), Brushes.Black, W_C2_KY, mg_x_Kaisuu_tatehaba + mg_yt)

            GraphicsStr = WelbeRa.Tmono_Name(WelbeRa.Tmono_No)
            samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C2_KY, mg_x_Kaisuu_yokohaba + mg_yt)

            ' dispHi and dispHaba hold Hi and Haba formatted with WelbeRa.Format2; they are
            ' computed before the branch.
            arg8 = dispHi & "  [m]"
            samg.DrawString(arg8, New Font(FontName1, size_mg2), Brushes.Black, W_C2_KY, mg_x_Kaisuu_h_01 + mg_yt)

            arg8 = dispHaba & "  [m]"
            samg.DrawString(arg8, New Font(FontName1, size_mg2), Brushes.Black, W_C2_KY, mg_x_Kaisuu_h_02 + mg_yt)

            arg8 = dispADash & "  [m]"
            samg.DrawString(arg8, New Font(FontName1, size_mg2), Brushes.Black, W_C2_KY, mg_x_Kaisuu_W_KADOMAE + mg_yt)

            ' Both branches draw the same Sodo_Name entry. Only the font size differs: 8.5 points
            ' for Sodo_No 1 and 10 points otherwise.
            If WelbeRa.Sodo_No = 1 Then
                GraphicsStr = WelbeRa.Sodo_Name(WelbeRa.Sodo_No)
                samg.DrawString(GraphicsStr, New Font(FontName1, size_mg1_5), Brushes.Black, W_C2_KY, mg_x_Kaisuu_sekkeisodo + mg_yt)
            Else
                GraphicsStr = WelbeRa.Sodo_Name(WelbeRa.Sodo_No)
                samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C2_KY, mg_x_Kaisuu_sekkeisodo + mg_yt)
            End If

            ' RepPer_Flag chooses the listed period name Sai_Name(Sai_No) or the free value
            ' sai_dir for the last design-load row.
            If WelbeRa.RepPer_Flag = True Then
                GraphicsStr = WelbeRa.Sai_Name(WelbeRa.Sai_No)
                samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C2_KY, mg_x_Kaisuu_sekkeisuuatsu_shiji + mg_yt)
            Else
                arg8 = WelbeRa.sai_dir
                samg.DrawString(arg8, New Font(FontName1, size_mg2), Brushes.Black, W_C2_KY, mg_x_Kaisuu_sekkeisuuatsu_shiji + mg_yt)
            End If
        ElseIf WelbeRa.Wind_load_set_Flag = True Then
            ' Eight "-" marks at the value positions of rows 80 to 220. The top three rows keep
            ' their values because they are drawn before this branch.
            GraphicsStr = "-"
            samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C2_KY, mg_x_Kaisuu_sodo + mg_yt)
            samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C2_KY, mg_x_Kaisuu_tatehaba + mg_yt)
            samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C2_KY, mg_x_Kaisuu_yokohaba + mg_yt)
            samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C2_KY, mg_x_Kaisuu_h_01 + mg_yt)
            samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C2_KY, mg_x_Kaisuu_h_02 + mg_yt)
            samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C2_KY, mg_x_Kaisuu_W_KADOMAE + mg_yt)
            samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C2_KY, mg_x_Kaisuu_sekkeisodo + mg_yt)
            samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, W_C2_KY, mg_x_Kaisuu_sekkeisuuatsu_shiji + mg_yt)
        End If

        ' Rules of the condition table. The 2 px lines at y 20 and 80 open the table and the
        ' design-load block. The 1 px lines at 40 and 60 separate the first three rows. All of
        ' them run from x 10 to 630.
        samg.DrawLine(New Pen(Color.Black, 2), mg_x2, mg_x_Kaisuu_startR, W_C3_KY, mg_x_Kaisuu_startR)
        samg.DrawLine(New Pen(Color.Black), mg_x2, mg_x_Kaisuu_startL, W_C3_KY, mg_x_Kaisuu_startL)
        samg.DrawLine(New Pen(Color.Black), mg_x2, mg_x_Kaisuu_shiji, W_C3_KY, mg_x_Kaisuu_shiji)
        samg.DrawLine(New Pen(Color.Black, 2), mg_x2, mg_x_Kaisuu_sodo, W_C3_KY, mg_x_Kaisuu_sodo)

        ' Inside the design-load block the separators at 100, 120, … 220 start at x 90. This
        ' leaves the 設計荷重 label cell undivided on the left.
        samg.DrawLine(New Pen(Color.Black), W_C1_KY, mg_x_Kaisuu_tatehaba, W_C3_KY, mg_x_Kaisuu_tatehaba)
        samg.DrawLine(New Pen(Color.Black), W_C1_KY, mg_x_Kaisuu_yokohaba, W_C3_KY, mg_x_Kaisuu_yokohaba)
        samg.DrawLine(New Pen(Color.Black), W_C1_KY, mg_x_Kaisuu_h_01, W_C3_KY, mg_x_Kaisuu_h_01)
        samg.DrawLine(New Pen(Color.Black), W_C1_KY, mg_x_Kaisuu_h_02, W_C3_KY, mg_x_Kaisuu_h_02)
        samg.DrawLine(New Pen(Color.Black), W_C1_KY, mg_x_Kaisuu_W_KADOMAE, W_C3_KY, mg_x_Kaisuu_W_KADOMAE)
        samg.DrawLine(New Pen(Color.Black), W_C1_KY, mg_x_Kaisuu_sekkeisodo, W_C3_KY, mg_x_Kaisuu_sekkeisodo)
        samg.DrawLine(New Pen(Color.Black), W_C1_KY, mg_x_Kaisuu_sekkeisuuatsu_shiji, W_C3_KY, mg_x_Kaisuu_sekkeisuuatsu_shiji)

        ' 2 px closing line at y 240. Table 1 is positioned from this y.
        samg.DrawLine(New Pen(Color.Black, 2), mg_x2, mg_x_Kaisuu_reqThick, W_C3_KY, mg_x_Kaisuu_reqThick)

        '１段目の表
        Dim mg_S1_no As Single = mg_x_Kaisuu_reqThick + Haba_W

        ' Table 1 header: it starts 20 px below the closing line, at 260, and has three 20 px
        ' sub-rows with borders at 280, 300 and 320. The body rows begin at 320
        ' (mg_S1_sekkei_haba).
        Dim mg_S1R As Single = mg_S1_no + 1 * Haba_W_start
        Dim mg_S1L As Single = mg_S1_no + 2 * Haba_W_start
        Dim mg_S1_sekkei_haba As Single = mg_S1_no + 3 * Haba_W_start

        ' Table 1 column borders, summed left to right: 10 for the row number, 60 for the floor
        ' label, then 110 for the start of the height column.
        Dim W_S1_no As Single = mg_x2 + mg_x_start
        Dim W_S1_budomari As Single = W_S1_no + Haba_H_WS_p
        Dim W_S1_Glass_ookisa As Single = W_S1_budomari + Haba_H_WS_n
        Dim W_gazou_p As Single
        ' When the wind load is given directly, W_gazou_p equals W_S1_Glass_ookisa. The height
        ' column then has zero width, everything to its right moves 60 px left, and its header and
        ' values are not drawn.
        If WelbeRa.Wind_load_set_Flag = False Then
            W_gazou_p = W_S1_Glass_ookisa + Haba_H_WS_k
        Else
            W_gazou_p = W_S1_Glass_ookisa
        End If

        ' With the height column present, the size columns are 170–220 and 220–270 and the area
        ' column is 270–320. The build-up borders are 320, 400, 440, 520, 560, 640, 680 and 760
        ' (W_S1_sekkei_2 to 9).
        Dim W_S1_sekkei_p As Single = W_gazou_p + Haba_H_0
        Dim W_S1_sekkei_1 As Single = W_S1_sekkei_p + Haba_H_B1
        Dim W_S1_sekkei_2 As Single = W_S1_sekkei_1 + Haba_H_WG
        Dim W_S1_sekkei_3 As Single = W_S1_sekkei_2 + Haba_H_Sekkei_p
        Dim W_S1_sekkei_4 As Single = W_S1_sekkei_3 + Haba_H_Sekkei_1
        Dim W_S1_sekkei_5 As Single = W_S1_sekkei_4 + Haba_H_Sekkei_2
        Dim W_S1_sekkei_6 As Single = W_S1_sekkei_5 + Haba_H_Sekkei_3
        Dim W_S1_sekkei_7 As Single = W_S1_sekkei_6 + Haba_H_Sekkei_4
        Dim W_S1_sekkei_8 As Single = W_S1_sekkei_7 + Haba_H_Sekkei_5
        Dim W_S1_sekkei_9 As Single = W_S1_sekkei_8 + Haba_H_Sekkei_6
        Dim W_S1_sekkei_10 As Single = W_S1_sekkei_9 + Haba_H_Sekkei_7
        Dim W_S1_sekkei_11 As Single = W_S1_sekkei_10 + Haba_H_Sekkei_8
        Dim W_S1_sekkei_12 As Single = W_S1_sekkei_11 + Haba_H_Sekkei_9
        Dim W_S1_sekkei_13 As Single = W_S1_sekkei_12 + Haba_H_Sekkei_10
        ' Right end of table 1's header rules: W_S1_sekkei_13 (760 with the widths above) plus 0,
        ' or plus 50 for Siji_No 3 to 6. The pictures are also placed from this x.
        Dim W_S1_end As Single = W_S1_sekkei_13 + Haba_H_Sekkei_end

        ' stringFormat1 centres text both ways, so each cell's text is drawn at the midpoint of
        ' its borders. Here the "#" sits in the middle of the whole 60 px header band, at y (260 +
        ' 320) / 2 = 290.
        samg.DrawString("＃", New Font(FontName1, size_mg2), Brushes.Black, (W_S1_no + W_S1_budomari) / 2, (mg_S1_no + mg_S1_sekkei_haba) / 2, stringFormat1)

        ' The floor column is titled 階数 when a height is shown and 層 when the wind load is given
        ' directly. Either title is centred over all three header sub-rows.
        If WelbeRa.Wind_load_set_Flag = False Then
            GraphicsStr = "階数"
            samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, (W_S1_budomari + W_S1_Glass_ookisa) / 2, (mg_S1_no + mg_S1_sekkei_haba) / 2, stringFormat1)   '.中央表示

            GraphicsStr = "地盤面か"
            ' The height heading and its unit are split over the three sub-rows as three separate
            ' strings, one per 20 px band, because each centred DrawString call places a single
            ' line on one point.
            samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, (W_S1_Glass_ookisa + W_gazou_p) / 2, (mg_S1_no + mg_S1R) / 2, stringFormat1)
            samg.DrawString("らの高さ", New Font(FontName1, size_mg2), Brushes.Black, (W_S1_Glass_ookisa + W_gazou_p) / 2, (mg_S1R + mg_S1L) / 2, stringFormat1)
            samg.DrawString("[m]", New Font(FontName1, size_mg2), Brushes.Black, (W_S1_Glass_ookisa + W_gazou_p) / 2, (mg_S1L + mg_S1_sekkei_haba) / 2, stringFormat1)
        Else
            GraphicsStr = "層"
            samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, (W_S1_budomari + W_S1_Glass_ookisa) / 2, (mg_S1_no + mg_S1_sekkei_haba) / 2, stringFormat1)
        End If

        ' ガラス寸法 is centred over the two size columns and the area column together, in the top
        ' sub-row only. The vertical borders between those columns start at mg_S1R, just under
        ' this label.
        GraphicsStr = "ガラス寸法"
        samg.DrawString(GraphicsStr, New Font(FontName1, size_mg2), Brushes.Black, (W_gazou_p + W_S1_sekkei_2) / 2, (mg_S1_no + mg_S1R) / 2, stringFormat1)

        ' For Siji_No 1 or 2 the size columns are titled 支持辺 and フリー辺, and the body loop swaps the
        ' two size values to match. For other values they are titled 幅 and 高さ and the values are
        ' drawn in index order.
        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
            samg.DrawString("支持辺", New Font(FontName1, size_mg2), Brushes.Black, (W_gazou_p + W_S1_sekkei_p) / 2, (mg_S1R + mg_S1L) / 2, stringFormat1)
            samg.DrawString("フリー辺", New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_p + W_S1_sekkei_1) / 2, (mg_S1R + mg_S1L) / 2, stringFormat1)
        Else
            samg.DrawString("幅", New Font(FontName1, size_mg2), Brushes.Black, (W_gazou_p + W_S1_sekkei_p) / 2, (mg_S1R + mg_S1L) / 2, stringFormat1)
            samg.DrawString("高さ", New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_p + W_S1_sekkei_1) / 2, (mg_S1R + mg_S1L) / 2, stringFormat1)
        End If

        samg.DrawString("面積", New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_1 + W_S1_sekkei_2) / 2, (mg_S1R + mg_S1L) / 2, stringFormat1)
        '上段の下に表示するTEXT
        samg.DrawString("[mm]", New Font(FontName1, size_mg2), Brushes.Black, (W_gazou_p + W_S1_sekkei_p) / 2, (mg_S1L + mg_S1_sekkei_haba) / 2, stringFormat1)
        ' Units go in the third sub-row of each size column and the area column.
        samg.DrawString("[mm]", New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_p + W_S1_sekkei_1) / 2, (mg_S1L + mg_S1_sekkei_haba) / 2, stringFormat1)
        ' m² is built from "[m  ]" plus a 7-point "2" drawn 4 px right of and 3 px above the cell
        ' centre. The "2" lands in the space the two blanks leave after the m.
        samg.DrawString("[m" & " " & " " & "]", New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_1 + W_S1_sekkei_2) / 2, (mg_S1L + mg_S1_sekkei_haba) / 2, stringFormat1)
        samg.DrawString("2", New Font(FontName1, sup_size), Brushes.Black, (W_S1_sekkei_1 + W_S1_sekkei_2) / 2 + sub_size, (mg_S1L + mg_S1_sekkei_haba) / 2 + sub_dy, stringFormat1)

        ' ガラス構成 and its explanatory line are centred over all seven build-up columns (320–760), on
        ' the first and second sub-rows.
        samg.DrawString("ガラス構成", New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_2 + W_S1_sekkei_9) / 2, (mg_S1_no + mg_S1R) / 2, stringFormat1)
        samg.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_2 + W_S1_sekkei_9) / 2, (mg_S1R + mg_S1L) / 2, stringFormat1)

        ' Third sub-row: 室外側 over 320–520, "-" over the middle 40 px column 520–560, and 室内側 over
        ' 560–760. In the body, a gap code drawn in this middle column is the one separating the
        ' outdoor panes from the indoor panes.
        samg.DrawString("室外側", New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_2 + W_S1_sekkei_5) / 2, (mg_S1L + mg_S1_sekkei_haba) / 2, stringFormat1)
        samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_5 + W_S1_sekkei_6) / 2, (mg_S1L + mg_S1_sekkei_haba) / 2, stringFormat1)
        samg.DrawString("室内側", New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_6 + W_S1_sekkei_9) / 2, (mg_S1L + mg_S1_sekkei_haba) / 2, stringFormat1)

        ' Header rules begin at W_S1_budomari, not at the left margin, and no border is drawn at x
        ' 10, so the row-number column stands outside the grid. The rules at mg_S1_no, mg_S1L and
        ' mg_S1_sekkei_haba run to W_S1_end. The rule at mg_S1R spans only the size and area
        ' columns.
        samg.DrawLine(New Pen(Color.Black), W_S1_budomari, mg_S1_no, W_S1_end, mg_S1_no)
        samg.DrawLine(New Pen(Color.Black), W_gazou_p, mg_S1R, W_S1_sekkei_2, mg_S1R)
        samg.DrawLine(New Pen(Color.Black), W_S1_sekkei_2, mg_S1L, W_S1_end, mg_S1L)
        samg.DrawLine(New Pen(Color.Black), W_S1_budomari, mg_S1_sekkei_haba, W_S1_end, mg_S1_sekkei_haba)

        Dim mg_S1_no_shita_1 As Single

        ' One body row per entry, with i running from 1 to ct. Every array is read at index i, so
        ' index 0 is never shown. If ct is below 1, no row is drawn and mg_S1_no_shita_1 keeps its
        ' initial 0.
        Dim kaisuu_loop = ct

        For i = 1 To kaisuu_loop

            ' Row i spans y = 320 + 50(i − 1) to 320 + 50i. Halving the sum of both edges gives
            ' its centre: row 1 runs 320–370 with its centre at 345. The row number i is passed
            ' where a string is expected and is drawn as its decimal text.
            samg.DrawString(i, New Font(FontName1, size_mg2), Brushes.Black, (W_S1_no + W_S1_budomari) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01) / 2, stringFormat1) '.中央表示
            ' The floor label dispW_kaisuu(i) goes in the 60–110 column. The same array labels the
            ' rows of table 2.
            samg.DrawString(WelbeRa.dispW_kaisuu(i), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_budomari + W_S1_Glass_ookisa) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01) / 2, stringFormat1)

            If WelbeRa.Wind_load_set_Flag = False Then
                ' The height value is drawn only when its column exists. Otherwise its column has
                ' zero width.
                samg.DrawString(WelbeRa.dispW_Grnd_GlsTop_h(i), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_Glass_ookisa + W_gazou_p) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01) / 2, stringFormat1)
            End If

            ' For Siji_No 1 or 2, size index 1 goes under 支持辺 and index 0 under フリー辺. Otherwise
            ' index 0 is the width and index 1 the height.
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                samg.DrawString(WelbeRa.dispW_K_G_size(i, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_gazou_p + W_S1_sekkei_p) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01) / 2, stringFormat1)
                samg.DrawString(WelbeRa.dispW_K_G_size(i, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_p + W_S1_sekkei_1) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01) / 2, stringFormat1)
            Else
                samg.DrawString(WelbeRa.dispW_K_G_size(i, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_gazou_p + W_S1_sekkei_p) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01) / 2, stringFormat1)
                samg.DrawString(WelbeRa.dispW_K_G_size(i, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_p + W_S1_sekkei_1) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01) / 2, stringFormat1)
            End If
            ' Size index 2 is drawn in the area column.
            samg.DrawString(WelbeRa.dispW_K_G_size(i, 2), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_1 + W_S1_sekkei_2) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01) / 2, stringFormat1)

            ' A row with disp_Num_glass 0 shows one pane, in the first build-up column (320–400).
            ' Its index-0 text sits one third of a row above centre and its index-1 text sits at
            ' the centre. Subtracting 2/3 of the row height inside the sum and halving moves the
            ' point up by 50/3 ≈ 16.7 px, so in row 1 the two lines land at about 328.3 and 345.
            If WelbeRa.disp_Num_glass(i) = 0 Then
                samg.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_2 + W_S1_sekkei_3) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                samg.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_2 + W_S1_sekkei_3) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 0 * Haba_H_01) / 2, stringFormat1)
            End If

            ' disp_Num_glass 1 means two panes (indices 0 and 1) with one gap, and their placement
            ' depends on the first gap code. With "A" or "L", the gap goes in the middle column
            ' 520–560 and the second pane in 560–640, putting the two panes on opposite sides of
            ' the outdoor/indoor split.
            If WelbeRa.disp_Num_glass(i) = 1 Then
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Or WelbeRa.dispW_G_G_gap(i, 0) = "L" Then
                    samg.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_2 + W_S1_sekkei_3) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    samg.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_2 + W_S1_sekkei_3) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 0 * Haba_H_01) / 2, stringFormat1)

                    samg.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_5 + W_S1_sekkei_6) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    ' The second line of a gap cell, dispW_G_G_gapL, sits 16.7 px below centre
                    ' because of the +2/3 term. In the middle column it is drawn only when Siji_No
                    ' is not 0, and never for the "L" then "V" case. In the other gap columns it
                    ' is always drawn.
                    If WelbeRa.Siji_No <> 0 Then
                        samg.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_5 + W_S1_sekkei_6) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 + 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    End If
                    samg.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_6 + W_S1_sekkei_7) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    samg.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_6 + W_S1_sekkei_7) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 0 * Haba_H_01) / 2, stringFormat1)
                Else
                    ' Any other first gap code keeps both panes on the outdoor side: pane 0 in
                    ' 320–400, the gap in 400–440 and pane 1 in 440–520. The indoor columns stay
                    ' empty for this row.
                    samg.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_2 + W_S1_sekkei_3) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    samg.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_2 + W_S1_sekkei_3) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 0 * Haba_H_01) / 2, stringFormat1)

                    samg.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_3 + W_S1_sekkei_4) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    samg.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_3 + W_S1_sekkei_4) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 + 2 / 3 * Haba_H_01) / 2, stringFormat1)

                    samg.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_4 + W_S1_sekkei_5) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    samg.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_4 + W_S1_sekkei_5) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 0 * Haba_H_01) / 2, stringFormat1)
                End If
            End If

            If WelbeRa.disp_Num_glass(i) = 2 Then
                ' disp_Num_glass 2 means three panes and two gaps. With first gap "A": pane 0 is
                ' outdoors (320–400) and gap 0 is in the middle column. Pane 1, gap 1 and pane 2
                ' then fill the indoor columns 560–640, 640–680 and 680–760.
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                    samg.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_2 + W_S1_sekkei_3) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    samg.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_2 + W_S1_sekkei_3) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 0 * Haba_H_01) / 2, stringFormat1)

                    samg.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_5 + W_S1_sekkei_6) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    If WelbeRa.Siji_No <> 0 Then
                        samg.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_5 + W_S1_sekkei_6) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 + 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    End If

                    samg.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_6 + W_S1_sekkei_7) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    samg.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_6 + W_S1_sekkei_7) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 0 * Haba_H_01) / 2, stringFormat1)

                    samg.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_7 + W_S1_sekkei_8) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    samg.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_7 + W_S1_sekkei_8) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 + 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    samg.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_8 + W_S1_sekkei_9) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    samg.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_8 + W_S1_sekkei_9) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 0 * Haba_H_01) / 2, stringFormat1)
                ElseIf WelbeRa.dispW_G_G_gap(i, 0) = "L" And WelbeRa.dispW_G_G_gap(i, 1) = "V" Then
                    ' First gap "L" with second gap "V" uses the same positions as the "A" case,
                    ' but gap 0 is drawn with its code only, never with its second line.
                    samg.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_2 + W_S1_sekkei_3) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    samg.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_2 + W_S1_sekkei_3) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 0 * Haba_H_01) / 2, stringFormat1)

                    samg.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_5 + W_S1_sekkei_6) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    samg.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_6 + W_S1_sekkei_7) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    samg.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_6 + W_S1_sekkei_7) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 0 * Haba_H_01) / 2, stringFormat1)

                    samg.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_7 + W_S1_sekkei_8) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    samg.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_7 + W_S1_sekkei_8) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 + 2 / 3 * Haba_H_01) / 2, stringFormat1)

                    samg.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_8 + W_S1_sekkei_9) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    samg.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_8 + W_S1_sekkei_9) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 0 * Haba_H_01) / 2, stringFormat1)
                Else
                    ' Any other gap combination puts panes 0 and 1 with gap 0 on the outdoor side
                    ' and gap 1 in the middle column, with its second line only when Siji_No is
                    ' not 0. Pane 2 goes in 560–640, and the last two indoor columns stay empty.
                    samg.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_2 + W_S1_sekkei_3) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    samg.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_2 + W_S1_sekkei_3) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 0 * Haba_H_01) / 2, stringFormat1)

                    samg.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_3 + W_S1_sekkei_4) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    samg.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_3 + W_S1_sekkei_4) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 + 2 / 3 * Haba_H_01) / 2, stringFormat1)

                    samg.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_4 + W_S1_sekkei_5) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    samg.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_4 + W_S1_sekkei_5) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 0 * Haba_H_01) / 2, stringFormat1)

                    samg.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_5 + W_S1_sekkei_6) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    If WelbeRa.Siji_No <> 0 Then
                        samg.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_5 + W_S1_sekkei_6) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 + 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    End If

                    samg.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_6 + W_S1_sekkei_7) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                    samg.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_6 + W_S1_sekkei_7) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 0 * Haba_H_01) / 2, stringFormat1)
                End If
            End If

            ' disp_Num_glass 3 means four panes and three gaps, filling all seven columns left to
            ' right: pane, gap, pane, middle gap, pane, gap, pane. A disp_Num_glass value outside
            ' 0 to 3 matches none of the four blocks, so that row's build-up cells stay empty.
            If WelbeRa.disp_Num_glass(i) = 3 Then
                samg.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_2 + W_S1_sekkei_3) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                samg.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_2 + W_S1_sekkei_3) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 0 * Haba_H_01) / 2, stringFormat1)

                samg.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_3 + W_S1_sekkei_4) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                samg.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_3 + W_S1_sekkei_4) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 + 2 / 3 * Haba_H_01) / 2, stringFormat1)

                samg.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_4 + W_S1_sekkei_5) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                samg.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_4 + W_S1_sekkei_5) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 0 * Haba_H_01) / 2, stringFormat1)

                samg.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_5 + W_S1_sekkei_6) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                If WelbeRa.Siji_No <> 0 Then
                    samg.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_5 + W_S1_sekkei_6) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 + 2 / 3 * Haba_H_01) / 2, stringFormat1)
                End If
                samg.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_6 + W_S1_sekkei_7) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                samg.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_6 + W_S1_sekkei_7) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 0 * Haba_H_01) / 2, stringFormat1)
                samg.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_7 + W_S1_sekkei_8) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                samg.DrawString(WelbeRa.dispW_G_G_gapL(i, 2), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_7 + W_S1_sekkei_8) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 + 2 / 3 * Haba_H_01) / 2, stringFormat1)
                samg.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_8 + W_S1_sekkei_9) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 2 / 3 * Haba_H_01) / 2, stringFormat1)
                samg.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S1_sekkei_8 + W_S1_sekkei_9) / 2, (mg_S1_sekkei_haba + (i - 1) * Haba_H_01 + mg_S1_sekkei_haba + i * Haba_H_01 - 0 * Haba_H_01) / 2, stringFormat1)
            End If
            ' Each row's rule runs along its bottom edge, from the floor column to the last
            ' build-up border. mg_S1_no_shita_1 ends as the bottom of row ct, e.g. 320 + 3 × 50 =
            ' 470 for ct = 3, and the vertical borders below stop there.
            samg.DrawLine(New Pen(Color.Black), W_S1_budomari, mg_S1_sekkei_haba + i * Haba_H_01, W_S1_sekkei_9, mg_S1_sekkei_haba + i * Haba_H_01)
            mg_S1_no_shita_1 = mg_S1_sekkei_haba + i * Haba_H_01
        Next

        ' Vertical borders are drawn once, after the loop. Those at the floor, height and size
        ' columns, at the start of the build-up, and at its end begin at the header top. The two
        ' inside ガラス寸法 start at mg_S1R, below that label.
        samg.DrawLine(New Pen(Color.Black), W_S1_budomari, mg_S1_no, W_S1_budomari, mg_S1_no_shita_1)
        samg.DrawLine(New Pen(Color.Black), W_S1_Glass_ookisa, mg_S1_no, W_S1_Glass_ookisa, mg_S1_no_shita_1)
        samg.DrawLine(New Pen(Color.Black), W_gazou_p, mg_S1_no, W_gazou_p, mg_S1_no_shita_1)
        samg.DrawLine(New Pen(Color.Black), W_S1_sekkei_p, mg_S1R, W_S1_sekkei_p, mg_S1_no_shita_1)
        samg.DrawLine(New Pen(Color.Black), W_S1_sekkei_1, mg_S1R, W_S1_sekkei_1, mg_S1_no_shita_1)
        samg.DrawLine(New Pen(Color.Black), W_S1_sekkei_2, mg_S1_no, W_S1_sekkei_2, mg_S1_no_shita_1)
        ' The middle build-up column is bordered only from mg_S1L, below the ガラス構成 lines. No other
        ' build-up column gets a border, so the outdoor/indoor split is the only rule inside the
        ' build-up.
        samg.DrawLine(New Pen(Color.Black), W_S1_sekkei_5, mg_S1L, W_S1_sekkei_5, mg_S1_no_shita_1)
        samg.DrawLine(New Pen(Color.Black), W_S1_sekkei_6, mg_S1L, W_S1_sekkei_6, mg_S1_no_shita_1)
        samg.DrawLine(New Pen(Color.Black), W_S1_sekkei_9, mg_S1_no, W_S1_sekkei_9, mg_S1_no_shita_1)

        '条件によっては、書く場合の最低限を設ける。
        If mg_S1_no_shita_1 < 500 Then
            ' Table 2 never starts above y 520. The value 500 is the bottom of the lower picture,
            ' which is drawn from mg_S1_no = 260 with a height of 240. A table 1 of three rows or
            ' fewer (320 + 3 × 50 = 470) therefore cannot let table 2 run into the picture. With
            ' four rows the bottom is already 520.
            mg_S1_no_shita_1 = 500
        End If

        '２段のY標準値設定
        Dim mg_S2_no As Single = mg_S1_no_shita_1 + Haba_W_Sekkei_00
        ' Table 2 header: four 20 px sub-rows, with borders at mg_S2R, mg_S2L, mg_S2_sekkei_haba
        ' and mg_S2_no_shita. For a start of 520 (table 1 at or above the 500 floor) these are
        ' 540, 560, 580 and 600.
        Dim mg_S2R As Single = mg_S2_no + 1 * Haba_H_Sekkei_00
        Dim mg_S2L As Single = mg_S2_no + 2 * Haba_H_Sekkei_00
        Dim mg_S2_sekkei_haba As Single = mg_S2_no + 3 * Haba_H_Sekkei_00
        Dim mg_S2_no_shita As Single = mg_S2_no + 4 * Haba_H_Sekkei_00

        '２段のX標準値設定
        Dim W_S2_0 As Single = mg_x2 + Haba_W_Sec0
        ' Table 2 borders: 10 (row number), 60, 110, 160 and 210 (floor and the two sizes), 270
        ' (design load) and 330 (allowable load).
        Dim W_S2_1 As Single = W_S2_0 + Haba_W_k_G_P
        Dim W_S2_2 As Single = W_S2_1 + Haba_W_k_G_1
        Dim W_S2_3 As Single = W_S2_2 + Haba_W_k_G_2
        Dim W_S2_4 As Single = W_S2_3 + Haba_W_k_G_3
        Dim W_S2_5 As Single = W_S2_4 + Haba_W_k_G_4
        Dim W_S2_6 As Single = W_S2_5 + Haba_W_k_G_5
        'thickness
        Dim W_S2_7 As Single = W_S2_6 + Haba_W_k_G_Thick_p
        ' Positive-pressure thickness borders: 330, 350, 360 and 380 on the outdoor side, then
        ' 400, 410 and 430 on the indoor side. W_S2_9 at 380 is the split, and W_S2_13 closes the
        ' group: 480, or 430 when Siji_No is 0.
        Dim W_S2_8 As Single = W_S2_7 + Haba_W_k_G_Thick_1
        Dim W_S2_9 As Single = W_S2_8 + Haba_W_k_G_Thick_2
        Dim W_S2_10 As Single = W_S2_9 + Haba_W_k_G_Thick_3
        Dim W_S2_11 As Single = W_S2_10 + Haba_W_k_G_Thick_4
        Dim W_S2_12 As Single = W_S2_11 + Haba_W_k_G_Thick_5
        Dim W_S2_13 As Single = W_S2_12 + Haba_W_k_G_Thick_6
        Dim W_S2_14 As Single = W_S2_13 + Haba_W_k_G_Thick_7
        Dim W_S2_15 As Single = W_S2_14 + Haba_W_k_G_Thick_8
        ' With Siji_No not 0, the general negative group has loads at 480–540 and 540–600,
        ' thicknesses from 600 to 700 split at 650, and deflection at 700–750.
        Dim W_S2_16 As Single = W_S2_15 + Haba_W_k_G_Thick_DISP_p
        Dim W_S2_17 As Single = W_S2_16 + Haba_W_k_G_Thick_DISP_1
        Dim W_S2_18 As Single = W_S2_17 + Haba_W_k_G_Thick_DISP_2
        Dim W_S2_19 As Single = W_S2_18 + Haba_W_k_G_Thick_DISP_3
        Dim W_S2_20 As Single = W_S2_19 + Haba_W_k_G_Thick_DISP_4
        Dim W_S2_21 As Single = W_S2_20 + Haba_W_k_G_Thick_DISP_5
        Dim W_S2_22 As Single = W_S2_21 + Haba_W_k_G_Thick_DISP_6
        Dim W_S2_23 As Single = W_S2_22 + Haba_W_k_G_Thick_DISP_7
        Dim W_S2_24 As Single = W_S2_23 + Haba_W_k_G_Thick_DISP_8
        ' Likewise the corner group has loads at 750–810 and 810–870, thicknesses from 870 to 970
        ' split at 920, and deflection at 970–1020 (W_S2_31).
        Dim W_S2_25 As Single = W_S2_24 + Haba_W_k_KaJyu_KY_Thick_p
        Dim W_S2_26 As Single = W_S2_25 + Haba_W_k_KaJyu_KY_Thick_1
        Dim W_S2_27 As Single = W_S2_26 + Haba_W_k_KaJyu_KY_Thick_2
        Dim W_S2_28 As Single = W_S2_27 + Haba_W_k_KaJyu_KY_Thick_3
        Dim W_S2_29 As Single = W_S2_28 + Haba_W_k_KaJyu_KY_Thick_4
        Dim W_S2_30 As Single = W_S2_29 + Haba_W_k_KaJyu_KY_Thick_5
        Dim W_S2_31 As Single = W_S2_30 + Haba_W_k_KaJyu_KY_Thick_6

        If WelbeRa.Wind_load_set_Flag Then
            ' When the wind load is given directly, only the positive group is kept. Every border
            ' from W_S2_14 onward is moved onto W_S2_13, so all later rules collapse onto the
            ' positive group's right edge and the negative headers and values are skipped below.
            W_S2_14 = W_S2_13
            W_S2_15 = W_S2_13
            W_S2_16 = W_S2_13
            W_S2_17 = W_S2_13
            W_S2_18 = W_S2_13
            W_S2_19 = W_S2_13
            W_S2_20 = W_S2_13
            W_S2_21 = W_S2_13
            W_S2_22 = W_S2_13
            W_S2_23 = W_S2_13
            W_S2_24 = W_S2_13
            W_S2_25 = W_S2_13
            W_S2_26 = W_S2_13
            W_S2_27 = W_S2_13
            W_S2_28 = W_S2_13
            W_S2_29 = W_S2_13
            W_S2_30 = W_S2_13
            W_S2_31 = W_S2_13
        End If

        ' The "#" is centred on the first three header sub-rows (y 550 for a start of 520), not on
        ' all four.
        samg.DrawString("＃", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_0 + W_S2_1) / 2, (mg_S2_no + mg_S2_sekkei_haba) / 2, stringFormat1)   '.中央表示

        If WelbeRa.Wind_load_set_Flag = False Then
            samg.DrawString("階数", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_1 + W_S2_2) / 2, (mg_S2_no + mg_S2_sekkei_haba) / 2, stringFormat1)
        Else
            samg.DrawString("層", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_1 + W_S2_2) / 2, (mg_S2_no + mg_S2_sekkei_haba) / 2, stringFormat1)
        End If

        arg8 = "ガラス寸法"
        ' Table 2 has no area column, so ガラス寸法 spans only the two size columns (110–210).
        samg.DrawString(arg8, New Font(FontName1, size_mg2), Brushes.Black, (W_S2_2 + W_S2_4) / 2, (mg_S2_no + mg_S2R) / 2, stringFormat1)

        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
            samg.DrawString("支持辺", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_2 + W_S2_3) / 2, (mg_S2R + mg_S2L) / 2, stringFormat1)
            samg.DrawString("フリー辺", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_3 + W_S2_4) / 2, (mg_S2R + mg_S2L) / 2, stringFormat1)
        Else
            samg.DrawString("幅", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_2 + W_S2_3) / 2, (mg_S2R + mg_S2L) / 2, stringFormat1)
            samg.DrawString("高さ", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_3 + W_S2_4) / 2, (mg_S2R + mg_S2L) / 2, stringFormat1)
        End If

        ' The size units sit on the fourth sub-row. The third sub-row of those columns stays
        ' empty.
        samg.DrawString("[mm]", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_2 + W_S2_3) / 2, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2, stringFormat1)
        samg.DrawString("[mm]", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_3 + W_S2_4) / 2, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2, stringFormat1)

        If WelbeRa.Wind_load_set_Flag = False Then
            arg8 = "正圧"
            ' 正圧 spans the whole positive group: loads, thicknesses and deflection (210–480).
            samg.DrawString(arg8, New Font(FontName1, size_mg2), Brushes.Black, (W_S2_4 + W_S2_13) / 2, (mg_S2_no + mg_S2R) / 2, stringFormat1)

            samg.DrawString("設計荷重", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_4 + W_S2_5) / 2, (mg_S2R + mg_S2L) / 2, stringFormat1)
            samg.DrawString("許容荷重", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_5 + W_S2_6) / 2, (mg_S2R + mg_S2L) / 2, stringFormat1)

            ' The "2" of N/m² goes 3 × sub_size = 12 px right of centre. That is further than in
            ' table 1 because "[N/m" is longer than "[m".
            arg8 = "[N/m" & " " & " " & "]"
            samg.DrawString(arg8, New Font(FontName1, size_mg2), Brushes.Black, (W_S2_4 + W_S2_5) / 2, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2, stringFormat1)
            samg.DrawString("2", New Font(FontName1, sup_size), Brushes.Black, (W_S2_4 + W_S2_5) / 2 + 3 * sub_size, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2 + sub_dy, stringFormat1)
            samg.DrawString(arg8, New Font(FontName1, size_mg2), Brushes.Black, (W_S2_5 + W_S2_6) / 2, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2, stringFormat1)
            samg.DrawString("2", New Font(FontName1, sup_size), Brushes.Black, (W_S2_5 + W_S2_6) / 2 + 3 * sub_size, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2 + sub_dy, stringFormat1)

            ' 板厚 spans the six thickness columns on the second sub-row. 室外側 and 室内側 are split at
            ' W_S2_9 on the third sub-row, matching the vertical rule drawn at W_S2_9 from mg_S2L.
            samg.DrawString("板厚", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_6 + W_S2_12) / 2, (mg_S2R + mg_S2L) / 2, stringFormat1)
            samg.DrawString("室外側", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_6 + W_S2_9) / 2, (mg_S2L + mg_S2_sekkei_haba) / 2, stringFormat1)
            samg.DrawString("室内側", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_9 + W_S2_12) / 2, (mg_S2L + mg_S2_sekkei_haba) / 2, stringFormat1)
            samg.DrawString("[ミリ]", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_6 + W_S2_9) / 2, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2, stringFormat1)
            samg.DrawString("[ミリ]", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_9 + W_S2_12) / 2, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2, stringFormat1)
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                ' The deflection column is labelled only for Siji_No 1 or 2, the same condition
                ' under which the body fills it.
                samg.DrawString("参考）", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_12 + W_S2_13) / 2, (mg_S2R + mg_S2L) / 2, stringFormat1)
                samg.DrawString("たわみ", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_12 + W_S2_13) / 2, (mg_S2L + mg_S2_sekkei_haba) / 2, stringFormat1)
                samg.DrawString("[mm]", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_12 + W_S2_13) / 2, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2, stringFormat1)
            End If

            arg8 = "負圧（一般部）"
            ' The general negative group's title spans W_S2_13 to W_S2_22, and its sub-headings
            ' repeat the positive ones nine borders further right.
            samg.DrawString(arg8, New Font(FontName1, size_mg2), Brushes.Black, (W_S2_13 + W_S2_22) / 2, (mg_S2_no + mg_S2R) / 2, stringFormat1)

            samg.DrawString("設計荷重", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_13 + W_S2_14) / 2, (mg_S2R + mg_S2L) / 2, stringFormat1)
            samg.DrawString("許容荷重", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_14 + W_S2_15) / 2, (mg_S2R + mg_S2L) / 2, stringFormat1)

            arg8 = "[N/m" & " " & " " & "]"
            samg.DrawString(arg8, New Font(FontName1, size_mg2), Brushes.Black, (W_S2_13 + W_S2_14) / 2, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2, stringFormat1)
            samg.DrawString("2", New Font(FontName1, sup_size), Brushes.Black, (W_S2_13 + W_S2_14) / 2 + 3 * sub_size, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2 + sub_dy, stringFormat1)
            samg.DrawString(arg8, New Font(FontName1, size_mg2), Brushes.Black, (W_S2_14 + W_S2_15) / 2, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2, stringFormat1)
            samg.DrawString("2", New Font(FontName1, sup_size), Brushes.Black, (W_S2_14 + W_S2_15) / 2 + 3 * sub_size, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2 + sub_dy, stringFormat1)

            samg.DrawString("板厚", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_15 + W_S2_21) / 2, (mg_S2R + mg_S2L) / 2, stringFormat1)
            samg.DrawString("室外側", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_15 + W_S2_18) / 2, (mg_S2L + mg_S2_sekkei_haba) / 2, stringFormat1)
            samg.DrawString("室内側", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_18 + W_S2_21) / 2, (mg_S2L + mg_S2_sekkei_haba) / 2, stringFormat1)
            samg.DrawString("[ミリ]", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_15 + W_S2_18) / 2, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2, stringFormat1)
            samg.DrawString("[ミリ]", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_18 + W_S2_21) / 2, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2, stringFormat1)
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                samg.DrawString("参考）", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_21 + W_S2_22) / 2, (mg_S2R + mg_S2L) / 2, stringFormat1)
                samg.DrawString("たわみ", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_21 + W_S2_22) / 2, (mg_S2L + mg_S2_sekkei_haba) / 2, stringFormat1)
                samg.DrawString("[mm]", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_21 + W_S2_22) / 2, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2, stringFormat1)
            End If

            arg8 = "負圧（隅角部）"
            ' The corner group's title spans W_S2_22 to W_S2_31, with the same sub-headings
            ' shifted nine more borders.
            samg.DrawString(arg8, New Font(FontName1, size_mg2), Brushes.Black, (W_S2_22 + W_S2_31) / 2, (mg_S2_no + mg_S2R) / 2, stringFormat1)

            samg.DrawString("設計荷重", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_22 + W_S2_23) / 2, (mg_S2R + mg_S2L) / 2, stringFormat1)
            samg.DrawString("許容荷重", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_23 + W_S2_24) / 2, (mg_S2R + mg_S2L) / 2, stringFormat1)

            arg8 = "[N/m" & " " & " " & "]"
            samg.DrawString(arg8, New Font(FontName1, size_mg2), Brushes.Black, (W_S2_22 + W_S2_23) / 2, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2, stringFormat1)
            samg.DrawString("2", New Font(FontName1, sup_size), Brushes.Black, (W_S2_22 + W_S2_23) / 2 + 3 * sub_size, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2 + sub_dy, stringFormat1)
            samg.DrawString(arg8, New Font(FontName1, size_mg2), Brushes.Black, (W_S2_23 + W_S2_24) / 2, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2, stringFormat1)
            samg.DrawString("2", New Font(FontName1, sup_size), Brushes.Black, (W_S2_23 + W_S2_24) / 2 + 3 * sub_size, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2 + sub_dy, stringFormat1)

            samg.DrawString("板厚", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_24 + W_S2_30) / 2, (mg_S2R + mg_S2L) / 2, stringFormat1)
            samg.DrawString("室外側", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_24 + W_S2_27) / 2, (mg_S2L + mg_S2_sekkei_haba) / 2, stringFormat1)
            samg.DrawString("室内側", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_27 + W_S2_30) / 2, (mg_S2L + mg_S2_sekkei_haba) / 2, stringFormat1)
            samg.DrawString("[ミリ]", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_24 + W_S2_27) / 2, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2, stringFormat1)
            samg.DrawString("[ミリ]", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_27 + W_S2_30) / 2, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2, stringFormat1)
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                samg.DrawString("参考）", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_30 + W_S2_31) / 2, (mg_S2R + mg_S2L) / 2, stringFormat1)
                samg.DrawString("たわみ", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_30 + W_S2_31) / 2, (mg_S2L + mg_S2_sekkei_haba) / 2, stringFormat1)
                samg.DrawString("[mm]", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_30 + W_S2_31) / 2, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2, stringFormat1)
            End If
        Else
            arg8 = ""
            ' With the wind load given directly, the group title is an empty string and only the
            ' positive layout is labelled. The sub-headings below match the positive ones drawn in
            ' the other branch.
            samg.DrawString(arg8, New Font(FontName1, size_mg2), Brushes.Black, (W_S2_4 + W_S2_13) / 2, (mg_S2_no + mg_S2R) / 2, stringFormat1)

            samg.DrawString("設計荷重", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_4 + W_S2_5) / 2, (mg_S2R + mg_S2L) / 2, stringFormat1)
            samg.DrawString("許容荷重", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_5 + W_S2_6) / 2, (mg_S2R + mg_S2L) / 2, stringFormat1)

            arg8 = "[N/m" & " " & " " & "]"
            samg.DrawString(arg8, New Font(FontName1, size_mg2), Brushes.Black, (W_S2_4 + W_S2_5) / 2, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2, stringFormat1)
            samg.DrawString("2", New Font(FontName1, sup_size), Brushes.Black, (W_S2_4 + W_S2_5) / 2 + 3 * sub_size, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2 + sub_dy, stringFormat1)
            samg.DrawString(arg8, New Font(FontName1, size_mg2), Brushes.Black, (W_S2_5 + W_S2_6) / 2, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2, stringFormat1)
            samg.DrawString("2", New Font(FontName1, sup_size), Brushes.Black, (W_S2_5 + W_S2_6) / 2 + 3 * sub_size, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2 + sub_dy, stringFormat1)

            samg.DrawString("板厚", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_6 + W_S2_12) / 2, (mg_S2R + mg_S2L) / 2, stringFormat1)
            samg.DrawString("室外側", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_6 + W_S2_9) / 2, (mg_S2L + mg_S2_sekkei_haba) / 2, stringFormat1)
            samg.DrawString("室内側", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_9 + W_S2_12) / 2, (mg_S2L + mg_S2_sekkei_haba) / 2, stringFormat1)
            samg.DrawString("[ミリ]", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_6 + W_S2_9) / 2, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2, stringFormat1)
            samg.DrawString("[ミリ]", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_9 + W_S2_12) / 2, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2, stringFormat1)
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                samg.DrawString("参考）", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_12 + W_S2_13) / 2, (mg_S2R + mg_S2L) / 2, stringFormat1)
                samg.DrawString("たわみ", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_12 + W_S2_13) / 2, (mg_S2L + mg_S2_sekkei_haba) / 2, stringFormat1)
                samg.DrawString("[mm]", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_12 + W_S2_13) / 2, (mg_S2_sekkei_haba + mg_S2_no_shita) / 2, stringFormat1)
            End If
        End If

        ' The top header rule starts at W_S2_1, leaving the row-number column outside the grid as
        ' in table 1. The rule at mg_S2R starts at W_S2_2, so the floor heading is not cut. The
        ' rule at mg_S2_no_shita closes the header.
        samg.DrawLine(New Pen(Color.Black), W_S2_1, mg_S2_no, W_S2_31, mg_S2_no)
        samg.DrawLine(New Pen(Color.Black), W_S2_2, mg_S2R, W_S2_31, mg_S2R)
        ' Rules at mg_S2L appear only under the three 板厚 headings, separating them from 室外側/室内側.
        ' When the wind load is given directly, the last two collapse to zero length at W_S2_13.
        samg.DrawLine(New Pen(Color.Black), W_S2_6, mg_S2L, W_S2_12, mg_S2L)
        samg.DrawLine(New Pen(Color.Black), W_S2_15, mg_S2L, W_S2_21, mg_S2L)
        samg.DrawLine(New Pen(Color.Black), W_S2_24, mg_S2L, W_S2_30, mg_S2L)
        samg.DrawLine(New Pen(Color.Black), W_S2_1, mg_S2_no_shita, W_S2_31, mg_S2_no_shita)

        Dim mg_S2_bottom As Single

        ' Table 2 shows the same ct rows as table 1. If ct is below 1, mg_S2_bottom keeps its
        ' initial 0.
        Dim kaisuu_loop2 = ct

        For i = 1 To kaisuu_loop2
            ' Body rows are 20 px with one text line each. Row i is centred at mg_S2_no_shita +
            ' 20i − 10, e.g. 610 for row 1 when the header ends at 600.
            samg.DrawString(i, New Font(FontName1, size_mg2), Brushes.Black, (W_S2_0 + W_S2_1) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
            samg.DrawString(WelbeRa.dispW_kaisuu(i), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_1 + W_S2_2) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)

            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                ' The size values are swapped for Siji_No 1 or 2 exactly as in table 1, to match
                ' the 支持辺/フリー辺 headings.
                samg.DrawString(WelbeRa.dispW_K_G_size(i, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_2 + W_S2_3) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                samg.DrawString(WelbeRa.dispW_K_G_size(i, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_3 + W_S2_4) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
            Else
                samg.DrawString(WelbeRa.dispW_K_G_size(i, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_2 + W_S2_3) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                samg.DrawString(WelbeRa.dispW_K_G_size(i, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_3 + W_S2_4) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
            End If

            '正圧
            dispThickFlag = 1
            ' dispThickFlag is set to 1 just before this point, at the start of each load group.
            ' Any thickness cell of the group that shows "××" clears it. After the thickness
            ' cells, it decides whether the group's allowable-load cell shows its value or "××".
            ' It is a member field, so the value from the last group drawn remains after the
            ' method returns.
            samg.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(i, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_4 + W_S2_5) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
            ' A single pane always follows dispCalThickFlag(i, 0). When that flag is 1 the value
            ' is drawn in bold; otherwise an 8-point bold "××" is drawn. The cell is centred
            ' across the outdoor columns 330–380, and the indoor side gets "-".
            If WelbeRa.disp_Num_glass(i) = 0 Then
                If dispCalThickFlag(i, 0) = 1 Then
                    samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_6 + W_S2_9) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                Else
                    samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_6 + W_S2_9) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    dispThickFlag = 0
                End If
                samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_9 + W_S2_12) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
            End If

            If WelbeRa.disp_Num_glass(i) = 1 Then
                ' Two panes split by an "A" or "L" gap: pane 0 spans the outdoor columns and pane
                ' 1 the indoor columns, following the split used in table 1.
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Or WelbeRa.dispW_G_G_gap(i, 0) = "L" Then
                    '必要板厚　室外側
                    If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                        ' Only a pane whose disp_K_G_Thick_No is -2 follows dispCalThickFlag(i,
                        ' 0): 1 draws the value in bold, and any other value draws "××" and clears
                        ' dispThickFlag. A pane with any other number is drawn in regular weight
                        ' and never affects dispThickFlag.
                        If dispCalThickFlag(i, 0) = 1 Then
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_6 + W_S2_9) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        Else
                            samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_6 + W_S2_9) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_6 + W_S2_9) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                    '必要板厚　室内側
                    If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_9 + W_S2_12) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        Else
                            samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_9 + W_S2_12) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_9 + W_S2_12) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                Else
                    ' Both panes on the outdoor side: pane 0 in 330–350, "-" in 350–360 and pane 1
                    ' in 360–380. The indoor side gets a "-". The narrow cells have no vertical
                    ' rules, so the pair reads as one "a-b" entry.
                    If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_6 + W_S2_7) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        Else
                            samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_6 + W_S2_7) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_6 + W_S2_7) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                    samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_7 + W_S2_8) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_8 + W_S2_9) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        Else
                            samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_8 + W_S2_9) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_8 + W_S2_9) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                    samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_9 + W_S2_12) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                End If
            End If

            If WelbeRa.disp_Num_glass(i) = 2 Then
                ' Three panes with first gap "A": pane 0 spans the outdoor side, then panes 1 and
                ' 2 form "b-c" in the indoor columns 380–400, 400–410 and 410–430.
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                    If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_6 + W_S2_9) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        Else
                            samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_6 + W_S2_9) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_6 + W_S2_9) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                    If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_9 + W_S2_10) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        Else
                            samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_9 + W_S2_10) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_9 + W_S2_10) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                    samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_10 + W_S2_11) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 2), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_11 + W_S2_12) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        Else
                            samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_11 + W_S2_12) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 2), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_11 + W_S2_12) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                ElseIf WelbeRa.dispW_G_G_gap(i, 0) = "L" And WelbeRa.dispW_G_G_gap(i, 1) = "V" Then
                    ' First gap "L" with second gap "V" lays out the thicknesses exactly like the
                    ' "A" case. Only table 1 treats this case differently.
                    If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_6 + W_S2_9) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        Else
                            samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_6 + W_S2_9) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_6 + W_S2_9) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                    If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_9 + W_S2_10) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        Else
                            samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_9 + W_S2_10) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_9 + W_S2_10) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                    samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_10 + W_S2_11) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 2), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_11 + W_S2_12) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        Else
                            samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_11 + W_S2_12) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 2), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_11 + W_S2_12) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                Else
                    ' Otherwise panes 0 and 1 form "a-b" on the outdoor side, and pane 2 fills the
                    ' indoor side 380–430 with no "-".
                    If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_6 + W_S2_7) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        Else
                            samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_6 + W_S2_7) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_6 + W_S2_7) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                    samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_7 + W_S2_8) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_8 + W_S2_9) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        Else
                            samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_8 + W_S2_9) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_8 + W_S2_9) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                    If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                        If dispCalThickFlag(i, 0) = 1 Then
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 2), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_9 + W_S2_12) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        Else
                            samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_9 + W_S2_12) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 2), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_9 + W_S2_12) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                End If
            End If

            '３枚の場合
            If WelbeRa.disp_Num_glass(i) = 3 Then
                ' Four panes: "a-b" on the outdoor side and "c-d" on the indoor side, using
                ' indices 0 to 3 of the third array dimension.
                If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                    If dispCalThickFlag(i, 0) = 1 Then
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_6 + W_S2_7) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    Else
                        samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_6 + W_S2_7) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_6 + W_S2_7) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                End If
                samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_7 + W_S2_8) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                    If dispCalThickFlag(i, 0) = 1 Then
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_8 + W_S2_9) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    Else
                        samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_8 + W_S2_9) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_8 + W_S2_9) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                End If
                If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                    If dispCalThickFlag(i, 0) = 1 Then
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 2), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_9 + W_S2_10) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    Else
                        samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_9 + W_S2_10) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 2), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_9 + W_S2_10) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                End If
                samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_10 + W_S2_11) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                If WelbeRa.disp_K_G_Thick_No(i, 3) = -2 Then
                    If dispCalThickFlag(i, 0) = 1 Then
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 3), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_11 + W_S2_12) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    Else
                        samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_11 + W_S2_12) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 0, 3), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_11 + W_S2_12) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                End If
            End If

            ' Deflection is shown for Siji_No 1 or 2 and depends only on dispCalThickFlag(i, 0).
            ' Its "××" is regular weight and does not clear dispThickFlag.
            If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                '最大たわみ
                If dispCalThickFlag(i, 0) = 1 Then
                    samg.DrawString(WelbeRa.dispW_DISP_max(i, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_12 + W_S2_13) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                Else
                    samg.DrawString("××", New Font(FontName1, size_mg1), Brushes.Black, (W_S2_12 + W_S2_13) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                End If
            End If

            ' The allowable positive load is drawn after the thickness cells because it needs
            ' their outcome. A single "××" among them turns this cell (270–330) into "××" as well.
            ' The value is taken from dispW_ReqThick_KaJyu_KY_wall at (i, 0, 0).
            If dispThickFlag = 1 Then
                samg.DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(i, 0, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_5 + W_S2_6) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)   '.中央表示
            Else
                samg.DrawString("××", New Font(FontName1, size_mg1), Brushes.Black, (W_S2_5 + W_S2_6) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)   '.中央表示
            End If

            ' The negative groups are drawn only when the wind load is not given directly.
            ' Otherwise the row carries only the positive group.
            If WelbeRa.Wind_load_set_Flag = False Then
                '負圧（一般部）
                dispThickFlag = 1
                ' General negative pressure repeats the positive logic column for column, shifted
                ' by nine borders (W_S2_13 to 22). It uses load index 1 in dispW_Sekkei_Fuuatsu,
                ' dispW_ReqThick_wall, dispCalThickFlag and dispW_DISP_max. The pane layout rules
                ' are the same as for positive pressure.
                samg.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(i, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_13 + W_S2_14) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)

                ' A single pane follows dispCalThickFlag(i, 1) without any disp_K_G_Thick_No check
                ' and spans the outdoor columns 600–650. The indoor side gets "-".
                If WelbeRa.disp_Num_glass(i) = 0 Then
                    If dispCalThickFlag(i, 1) = 1 Then
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_15 + W_S2_18) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    Else
                        samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_15 + W_S2_18) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                    samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_18 + W_S2_21) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                End If

                If WelbeRa.disp_Num_glass(i) = 1 Then
                    If WelbeRa.dispW_G_G_gap(i, 0) = "A" Or WelbeRa.dispW_G_G_gap(i, 0) = "L" Then
                        ' The -2 rule is the same as for positive pressure, but it is gated by
                        ' dispCalThickFlag(i, 1).
                        If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_15 + W_S2_18) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_15 + W_S2_18) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_15 + W_S2_18) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_18 + W_S2_21) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_18 + W_S2_21) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_18 + W_S2_21) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                    Else
                        ' Both panes on the outdoor side as "a-b" (600–620, 620–630, 630–650),
                        ' with "-" filling the indoor side.
                        If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_15 + W_S2_16) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_15 + W_S2_16) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_15 + W_S2_16) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                        samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_16 + W_S2_17) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_17 + W_S2_18) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_17 + W_S2_18) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_17 + W_S2_18) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                        samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_18 + W_S2_21) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                End If

                ' Three panes, placed as for positive pressure: "A" and "L"/"V" put pane 0
                ' outdoors and "b-c" indoors. Any other code puts "a-b" outdoors and pane 2 across
                ' the indoor side.
                If WelbeRa.disp_Num_glass(i) = 2 Then
                    If WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                        If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_15 + W_S2_18) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_15 + W_S2_18) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_15 + W_S2_18) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_18 + W_S2_19) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_18 + W_S2_19) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_18 + W_S2_19) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                        samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_19 + W_S2_20) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 2), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_20 + W_S2_21) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_20 + W_S2_21) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 2), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_20 + W_S2_21) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                    ElseIf WelbeRa.dispW_G_G_gap(i, 0) = "L" And WelbeRa.dispW_G_G_gap(i, 1) = "V" Then
                        If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_15 + W_S2_18) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_15 + W_S2_18) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_15 + W_S2_18) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_18 + W_S2_19) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_18 + W_S2_19) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_18 + W_S2_19) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                        samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_19 + W_S2_20) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 2), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_20 + W_S2_21) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_20 + W_S2_21) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 2), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_20 + W_S2_21) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                    Else
                        If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_15 + W_S2_16) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_15 + W_S2_16) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_15 + W_S2_16) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                        samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_16 + W_S2_17) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_17 + W_S2_18) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_17 + W_S2_18) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_17 + W_S2_18) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                            If dispCalThickFlag(i, 1) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 2), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_18 + W_S2_21) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_18 + W_S2_21) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 2), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_18 + W_S2_21) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                    End If
                End If

                '３枚の場合
                If WelbeRa.disp_Num_glass(i) = 3 Then
                    ' Four panes: "a-b" across 600–650 and "c-d" across 650–700.
                    If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                        If dispCalThickFlag(i, 1) = 1 Then
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_15 + W_S2_16) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        Else
                            samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_15 + W_S2_16) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_15 + W_S2_16) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                    samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_16 + W_S2_17) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                        If dispCalThickFlag(i, 1) = 1 Then
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_17 + W_S2_18) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        Else
                            samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_17 + W_S2_18) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_17 + W_S2_18) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                    If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                        If dispCalThickFlag(i, 1) = 1 Then
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 2), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_18 + W_S2_19) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        Else
                            samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_18 + W_S2_19) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 2), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_18 + W_S2_19) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                    samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_19 + W_S2_20) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(i, 3) = -2 Then
                        If dispCalThickFlag(i, 1) = 1 Then
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 3), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_20 + W_S2_21) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        Else
                            samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_20 + W_S2_21) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 1, 3), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_20 + W_S2_21) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                End If

                ' Deflection for this group is gated by dispCalThickFlag(i, 1) alone and drawn at
                ' 700–750.
                If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                    If dispCalThickFlag(i, 1) = 1 Then
                        samg.DrawString(WelbeRa.dispW_DISP_max(i, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_21 + W_S2_22) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    Else
                        samg.DrawString("××", New Font(FontName1, size_mg1), Brushes.Black, (W_S2_21 + W_S2_22) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                End If

                ' The general negative allowable load goes in 540–600, using index (i, 1, 0). It
                ' shows "××" if any of this group's thickness cells did.
                If dispThickFlag = 1 Then
                    samg.DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(i, 1, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_14 + W_S2_15) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)   '.中央表示
                Else
                    samg.DrawString("××", New Font(FontName1, size_mg1), Brushes.Black, (W_S2_14 + W_S2_15) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)   '.中央表示
                End If

                '負圧（隅角部）
                dispThickFlag = 1
                ' Corner pressure repeats the same logic shifted by another nine borders (W_S2_22
                ' to 31), with load index 2 throughout. dispThickFlag was reset just before, so
                ' the general group's result does not carry over.
                samg.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(i, 2), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_22 + W_S2_23) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)

                ' A single pane follows dispCalThickFlag(i, 2) and spans the outdoor columns
                ' 870–920. The indoor side gets "-".
                If WelbeRa.disp_Num_glass(i) = 0 Then
                    If dispCalThickFlag(i, 2) = 1 Then
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_24 + W_S2_27) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    Else
                        samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_24 + W_S2_27) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                    samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_27 + W_S2_30) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                End If

                If WelbeRa.disp_Num_glass(i) = 1 Then
                    ' Two panes split by an "A" or "L" gap go to opposite sides. Otherwise they
                    ' form "a-b" on the outdoor side, as in the other groups.
                    If WelbeRa.dispW_G_G_gap(i, 0) = "A" Or WelbeRa.dispW_G_G_gap(i, 0) = "L" Then
                        If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_24 + W_S2_27) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_24 + W_S2_27) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_24 + W_S2_27) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_27 + W_S2_30) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_27 + W_S2_30) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_27 + W_S2_30) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                    Else
                        If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_24 + W_S2_25) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_24 + W_S2_25) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_24 + W_S2_25) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                        samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_25 + W_S2_26) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_26 + W_S2_27) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_26 + W_S2_27) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_26 + W_S2_27) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                        samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_27 + W_S2_30) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                End If

                ' Three panes use the same three layouts as the other groups, in the corner
                ' thickness columns 870–970.
                If WelbeRa.disp_Num_glass(i) = 2 Then
                    If WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                        If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_24 + W_S2_27) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_24 + W_S2_27) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_24 + W_S2_27) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_27 + W_S2_28) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_27 + W_S2_28) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_27 + W_S2_28) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                        samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_28 + W_S2_29) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 2), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_29 + W_S2_30) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_29 + W_S2_30) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 2), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_29 + W_S2_30) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                    ElseIf WelbeRa.dispW_G_G_gap(i, 0) = "L" And WelbeRa.dispW_G_G_gap(i, 1) = "V" Then
                        If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_24 + W_S2_27) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_24 + W_S2_27) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_24 + W_S2_27) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_27 + W_S2_28) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_27 + W_S2_28) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_27 + W_S2_28) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                        samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_28 + W_S2_29) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 2), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_29 + W_S2_30) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_29 + W_S2_30) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 2), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_29 + W_S2_30) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                    Else
                        If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_24 + W_S2_25) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_24 + W_S2_25) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_24 + W_S2_25) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                        samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_25 + W_S2_26) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_26 + W_S2_27) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_26 + W_S2_27) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_26 + W_S2_27) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                        If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                            If dispCalThickFlag(i, 2) = 1 Then
                                samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 2), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_27 + W_S2_30) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            Else
                                samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_27 + W_S2_30) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 2), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_27 + W_S2_30) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        End If
                    End If
                End If

                ' Four panes: "a-b" across 870–920 and "c-d" across 920–970.
                If WelbeRa.disp_Num_glass(i) = 3 Then
                    If WelbeRa.disp_K_G_Thick_No(i, 0) = -2 Then
                        If dispCalThickFlag(i, 2) = 1 Then
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_24 + W_S2_25) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        Else
                            samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_24 + W_S2_25) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_24 + W_S2_25) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                    samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_25 + W_S2_26) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(i, 1) = -2 Then
                        If dispCalThickFlag(i, 2) = 1 Then
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_26 + W_S2_27) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        Else
                            samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_26 + W_S2_27) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 1), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_26 + W_S2_27) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                    If WelbeRa.disp_K_G_Thick_No(i, 2) = -2 Then
                        If dispCalThickFlag(i, 2) = 1 Then
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 2), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_27 + W_S2_28) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        Else
                            samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_27 + W_S2_28) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 2), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_27 + W_S2_28) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                    samg.DrawString("-", New Font(FontName1, size_mg2), Brushes.Black, (W_S2_28 + W_S2_29) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(i, 3) = -2 Then
                        If dispCalThickFlag(i, 2) = 1 Then
                            samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 3), New Font(FontName1, size_mg2, FontStyle.Bold), Brushes.Black, (W_S2_29 + W_S2_30) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                        Else
                            samg.DrawString("××", New Font(FontName1, size_mg1, FontStyle.Bold), Brushes.Black, (W_S2_29 + W_S2_30) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        samg.DrawString(WelbeRa.dispW_ReqThick_wall(i, 2, 3), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_29 + W_S2_30) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                End If

                ' Corner deflection is gated by dispCalThickFlag(i, 2) and drawn at 970–1020.
                If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                    If dispCalThickFlag(i, 2) = 1 Then
                        samg.DrawString(WelbeRa.dispW_DISP_max(i, 2), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_30 + W_S2_31) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    Else
                        samg.DrawString("××", New Font(FontName1, size_mg1), Brushes.Black, (W_S2_30 + W_S2_31) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)
                    End If
                End If

                ' The corner allowable load goes in 810–870, using index (i, 2, 0). It becomes
                ' "××" if any corner thickness cell did.
                If dispThickFlag = 1 Then
                    samg.DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(i, 2, 0), New Font(FontName1, size_mg2), Brushes.Black, (W_S2_23 + W_S2_24) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)   '.中央表示
                Else
                    samg.DrawString("××", New Font(FontName1, size_mg1), Brushes.Black, (W_S2_23 + W_S2_24) / 2, (mg_S2_no_shita + (i - 1) * Haba_H_02 + mg_S2_no_shita + i * Haba_H_02) / 2, stringFormat1)   '.中央表示
                End If
            End If

            ' The row rule spans the whole table to W_S2_31, which is W_S2_13 when the wind load
            ' is given directly.
            samg.DrawLine(New Pen(Color.Black), W_S2_1, mg_S2_no_shita + i * Haba_H_02, W_S2_31, mg_S2_no_shita + i * Haba_H_02)

            ' mg_S2_bottom ends as the bottom of row ct, e.g. 600 + 3 × 20 = 660. The vertical
            ' rules and the note block below are placed from it.
            mg_S2_bottom = mg_S2_no_shita + i * Haba_H_02
        Next
        '縦の罫
        samg.DrawLine(New Pen(Color.Black), W_S2_1, mg_S2_no, W_S2_1, mg_S2_bottom)
        ' Vertical rules are drawn once, after the loop, and start at three heights. The group
        ' edges and the first columns start at the header top. The borders inside a group start at
        ' mg_S2R, below the group title.
        samg.DrawLine(New Pen(Color.Black), W_S2_2, mg_S2_no, W_S2_2, mg_S2_bottom)
        samg.DrawLine(New Pen(Color.Black), W_S2_3, mg_S2R, W_S2_3, mg_S2_bottom)
        samg.DrawLine(New Pen(Color.Black), W_S2_4, mg_S2_no, W_S2_4, mg_S2_bottom)
        samg.DrawLine(New Pen(Color.Black), W_S2_5, mg_S2R, W_S2_5, mg_S2_bottom)
        samg.DrawLine(New Pen(Color.Black), W_S2_6, mg_S2R, W_S2_6, mg_S2_bottom)
        ' The outdoor/indoor splits at W_S2_9, 18 and 27 start at mg_S2L, below the 板厚 headings.
        ' The narrow thickness columns get no rules.
        samg.DrawLine(New Pen(Color.Black), W_S2_9, mg_S2L, W_S2_9, mg_S2_bottom)
        samg.DrawLine(New Pen(Color.Black), W_S2_12, mg_S2R, W_S2_12, mg_S2_bottom)
        ' W_S2_13, 22 and 31 are the group edges and run the full height. When the wind load is
        ' given directly, the 22 and 31 rules fall on W_S2_13.
        samg.DrawLine(New Pen(Color.Black), W_S2_13, mg_S2_no, W_S2_13, mg_S2_bottom)
        samg.DrawLine(New Pen(Color.Black), W_S2_14, mg_S2R, W_S2_14, mg_S2_bottom)
        samg.DrawLine(New Pen(Color.Black), W_S2_15, mg_S2R, W_S2_15, mg_S2_bottom)
        samg.DrawLine(New Pen(Color.Black), W_S2_18, mg_S2L, W_S2_18, mg_S2_bottom)
        samg.DrawLine(New Pen(Color.Black), W_S2_21, mg_S2R, W_S2_21, mg_S2_bottom)
        samg.DrawLine(New Pen(Color.Black), W_S2_22, mg_S2_no, W_S2_22, mg_S2_bottom)
        samg.DrawLine(New Pen(Color.Black), W_S2_23, mg_S2R, W_S2_23, mg_S2_bottom)
        samg.DrawLine(New Pen(Color.Black), W_S2_24, mg_S2R, W_S2_24, mg_S2_bottom)
        samg.DrawLine(New Pen(Color.Black), W_S2_27, mg_S2L, W_S2_27, mg_S2_bottom)
        samg.DrawLine(New Pen(Color.Black), W_S2_30, mg_S2R, W_S2_30, mg_S2_bottom)
        samg.DrawLine(New Pen(Color.Black), W_S2_31, mg_S2_no, W_S2_31, mg_S2_bottom)

        ' The pictures are placed from W_S1_end, so their x depends on both Wind_load_set_Flag and
        ' Siji_No.
        Dim Sousa_W As Single = W_S1_end
        Dim M_Img1 As System.Drawing.Image
        Dim M_Img111 As System.Drawing.Image

        ' The upper picture is the WallPictureBox image of Result_image, scaled into 210 × 148 px
        ' at x W_S1_end + 20 and y 20, level with the first condition row. DrawImage throws if the
        ' image is Nothing.
        M_Img1 = Result_image.WallPictureBox.Image
        samg.DrawImage(M_Img1, Sousa_W + Haba_W_obj, mg_x_Kaisuu_startR, Haba_W_clm2_up, Haba_W_clm2_down)

        ' The lower picture is the GlassAbbrWPictureBox image, scaled into 180 × 240 px at y 260,
        ' level with table 1's header. Its bottom at 500 is the floor applied before table 2.
        M_Img111 = Result_image.GlassAbbrWPictureBox.Image
        samg.DrawImage(M_Img111, Sousa_W + Haba_W_obj, mg_S1_no, Haba_W_clm3_up, Haba_W_clm3_down)

        'Note
        Dim mg_y_01 As Single = Down_next1 + mg_S2_bottom
        ' The notes start 20 px below table 2. Labels go at x 10 and note texts at x 80.
        Dim mg_x_01 As Single = mg_x2 + Down_next

        Dim Note_Calculation_No As Integer

        ' The counter is the index of the current note line. Each line is drawn at mg_y_01 + 20 ×
        ' counter, and the counter is increased after every text.
        Note_Calculation_No = 0

        samg.DrawString("計算方法", New Font(FontName1, size_mg1), Brushes.Black, mg_x_01, mg_y_01 + Note_Calculation_No * Down_next2)
        samg.DrawString(WelbeRa.Notes(2), New Font(FontName1, size_mg1), Brushes.Black, mg_x_01 + Down_next3, mg_y_01 + Note_Calculation_No * Down_next2)
        Note_Calculation_No = Note_Calculation_No + 1
        ' Siji_No 0 adds two lines, Notes(4) and Notes(9). Any other value adds only Notes(5). The
        ' block therefore has 7 lines for Siji_No 0 and 6 otherwise.
        If WelbeRa.Siji_No = 0 Then
            samg.DrawString(WelbeRa.Notes(4), New Font(FontName1, size_mg1), Brushes.Black, mg_x_01 + Down_next3, mg_y_01 + Note_Calculation_No * Down_next2)
            Note_Calculation_No = Note_Calculation_No + 1

            samg.DrawString(WelbeRa.Notes(9), New Font(FontName1, size_mg1), Brushes.Black, mg_x_01 + Down_next3, mg_y_01 + Note_Calculation_No * Down_next2)
            Note_Calculation_No = Note_Calculation_No + 1
        Else
            samg.DrawString(WelbeRa.Notes(5), New Font(FontName1, size_mg1), Brushes.Black, mg_x_01 + Down_next3, mg_y_01 + Note_Calculation_No * Down_next2)
            Note_Calculation_No = Note_Calculation_No + 1
        End If

        ' Notes(10) is the last line of the calculation-method group, with no label.
        samg.DrawString(WelbeRa.Notes(10), New Font(FontName1, size_mg1), Brushes.Black, mg_x_01 + Down_next3, mg_y_01 + Note_Calculation_No * Down_next2)
        Note_Calculation_No = Note_Calculation_No + 1

        ' The 表の見方 label and Notes(13) share one line.
        samg.DrawString("表の見方", New Font(FontName1, size_mg1), Brushes.Black, mg_x_01, mg_y_01 + Note_Calculation_No * Down_next2)
        samg.DrawString(WelbeRa.Notes(13), New Font(FontName1, size_mg1), Brushes.Black, mg_x_01 + Down_next3, mg_y_01 + Note_Calculation_No * Down_next2)
        Note_Calculation_No = Note_Calculation_No + 1

        ' The ご注意 label and Notes(18) share one line, and Notes(19) follows on the next line
        ' without a label.
        samg.DrawString("ご注意", New Font(FontName1, size_mg1), Brushes.Black, mg_x_01, mg_y_01 + Note_Calculation_No * Down_next2)
        samg.DrawString(WelbeRa.Notes(18), New Font(FontName1, size_mg1), Brushes.Black, mg_x_01 + Down_next3, mg_y_01 + Note_Calculation_No * Down_next2)
        Note_Calculation_No = Note_Calculation_No + 1

        samg.DrawString(WelbeRa.Notes(19), New Font(FontName1, size_mg1), Brushes.Black, mg_x_01 + Down_next3, mg_y_01 + Note_Calculation_No * Down_next2)
        Note_Calculation_No = Note_Calculation_No + 1

        ' The counter now equals the number of note lines, so this is the bottom of the last
        ' line's 20 px slot. With ct = 3 and Siji_No 1: 660 + 20 + 6 × 20 = 800. CInt rounds to
        ' the nearest integer, and all terms here are whole numbers.
        PicBox_bottom = CInt(mg_y_01 + Note_Calculation_No * Down_next2)

        ' The control is resized to the new 1110 × PicBox_bottom, which can differ from the size
        ' of the bitmap drawn in this call. The same values size the bitmap of the next call.
        ClipPictureBox.Size = New Size(PicBox_W, PicBox_bottom)

        '描画オブジェクトは使用後に破棄する
        samg.Dispose()

        ' The old image is taken before the new one is assigned, so it can be disposed once the
        ' PictureBox no longer refers to it. Disposing it first would leave the control holding a
        ' disposed image. The new bitmap stays in use by ClipPictureBox and is disposed here on a
        ' later call.
        Dim oldClipImage As System.Drawing.Image = ClipPictureBox.Image
        ClipPictureBox.Image = ClipImage
        ' The check skips disposal when the box had no image, and when it already held this same
        ' bitmap object.
        If oldClipImage IsNot Nothing AndAlso oldClipImage IsNot ClipImage Then
            oldClipImage.Dispose()
        End If
    End Sub
End Class
