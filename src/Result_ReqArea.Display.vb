' Draws a wind-pressure glass check sheet into an off-screen bitmap and shows it in
' ReqAreaPictureBox. The sheet has a table of design conditions, a table of up to five glass
' makeups, positive- and negative-pressure tables of design load and required area, a peak
' wind-force coefficient table with images, and a block of notes. Every value is read from
' WelbeRa. Each position is the sum of fixed pixel widths and heights, so moving a table means
' changing its base offset rather than each drawing call. The method sets i, j, k, iin,
' stringFormat1 and stringFormat2 itself and resizes the picture box only after all drawing is
' done.
Partial Public Class Result_ReqArea
    Inherits Form

    '------------------------------------------------------------------------------------------------
    '   所要面積結果表示（サイズ調整のみ）
    '------------------------------------------------------------------------------------------------
    Private Sub Result_display()

        '--Graphicオブジェクトの作成
        Dim myBitmap As New Bitmap(ReqAreaPictureBox.Width, ReqAreaPictureBox.Height)
        ' myBitmap takes its size from ReqAreaPictureBox at the moment of the call. The box is
        ' resized only at the very end, so the height computed there shapes the canvas of the next
        ' call, not this one. Bitmap's constructor throws ArgumentException when either dimension
        ' is zero, so the box must already have a nonzero size.
        Dim myGraphics As Graphics = Graphics.FromImage(myBitmap)
        Dim Canvas As Region
        ' The region covers the whole bitmap from (0,0). Filling it paints every pixel, so areas
        ' that no table reaches show gray instead of the transparent pixels a new 32-bit ARGB
        ' bitmap starts with.
        Dim CanvasRect As New Rectangle(0, 0, ReqAreaPictureBox.Width, ReqAreaPictureBox.Height)
        Canvas = New Region(CanvasRect)
        ' Opaque gray: alpha 255 and R = G = B = 242. Text, rules and images below are all drawn
        ' over this fill, so it must come first.
        Dim backBrush As New SolidBrush(Color.FromArgb(255, 242, 242, 242))  ' RGB値
        myGraphics.FillRegion(backBrush, Canvas)

        ' stringFormat1 centres text both ways on the point passed to DrawString. That is why
        ' every table cell below passes the midpoint of its two bounding column edges and row
        ' edges. Calls made without a format, as in the heading table, anchor the text's top-left
        ' corner at the point instead.
        stringFormat1.Alignment = StringAlignment.Center
        stringFormat1.LineAlignment = StringAlignment.Center
        stringFormat2.Alignment = StringAlignment.Center

        ' Sizes are in points. txm_m (10) is the body size for almost every string, txm_m1 (8.5)
        ' is used only for one roughness label, and txm_m2 (8) is used for the notes at the
        ' bottom. Every font below is built from the face name in print_str_font.
        Dim txm_m As Single = 10
        Dim txm_m1 As Single = 8.5
        Dim txm_m2 As Single = 8
        Dim print_str_font As String = "MS UI Gothic"
        ' fontsize2, txm2_3V and txm2_3H place the small "2" after "[N/m  ]" and "[m  ]". The
        ' digit is drawn in 7-point type, shifted right by a multiple of 4 px and up by 3 px from
        ' the unit's centre point. The two spaces inside each unit string leave the gap the digit
        ' lands in.
        Dim fontsize2 As Single = 7
        Dim txm2_3V As Single = 4
        Dim txm2_3H As Single = -3
        Dim txm4 As Single = 20
        ' pw_A4 is the fixed sheet width in pixels given to ReqAreaPictureBox at the end; only the
        ' height depends on the content.
        Dim pw_A4 As Single = 1030

        '版ガラスの計算書
        Dim txm As Single = 10
        ' txm and tym are the left and top margins that every table builds on. With tym at 0 the
        ' title line sits lm1 = 5 px below the bitmap's top edge.
        Dim tym As Single = 0
        ' clm1, clm2 and clm3 are the widths of the heading table's three columns: main label,
        ' then sub-label or value, then value. Added to txm they give column edges at 90, 290 and
        ' 630.
        Dim clm1 As Single = 80
        Dim clm2 As Single = 200
        Dim clm3 As Single = 340
        ' rwm1 is the heading table's row height; rw15 to rw26 step by it from tym.
        Dim rwm1 As Single = 20
        Dim lm1 As Single = 5
        Dim cym As Single = 0
        Dim rwm2 As Single = 20
        Dim rwm3 As Single = 20
        ' rwm4 is the width of the glass table's "No." column, from x 10 to 40.
        Dim rwm4 As Single = 30
        ' clm_n, clm_S and clm_min are zero, so the three columns they size have no width. As a
        ' result clm15 through clm18 all fall on x = 40, and the rules drawn at clm16 and clm17
        ' lie on top of the one at clm15.
        Dim clm_n As Single = 0
        Dim clm_S As Single = 0
        Dim clm_min As Single = 0
        ' The widths from clm_p_m to clm_n_t alternate between 80 px and 40 px. The wide steps
        ' hold pane names and thicknesses and the narrow ones hold gap codes, giving edges at 120,
        ' 160, 240, 280, 360, 400 and 480. The 40-px step from 240 to 280 is the middle column
        ' between the outdoor and indoor halves.
        Dim clm_p_m As Single = 80
        Dim clm_p_a As Single = 40
        Dim clm_m_m As Single = 80
        Dim clm_m_a As Single = 40
        Dim clm_n_d As Single = 80
        Dim clm_n_t As Single = 40
        Dim clm_n_L As Single = 80
        ' clm_n_W and clm_n_E are zero, so clm25, clm25a and clm25b coincide at 480. The glass
        ' table's right border and its last column rule therefore overlay each other.
        Dim clm_n_W As Single = 0
        Dim clm_n_E As Single = 0
        Dim clm_left As Single = 0
        ' rwm5 is the gap between the glass table and the load tables, and rwm6 is the row height
        ' of the load tables.
        Dim rwm5 As Single = 20
        Dim rwm6 As Single = 20
        Dim lm2 As Single = 5
        Dim lm3 As Single = 5
        ' rwm_std is the width of the load tables' "No." column. Each 60-px rwm_*_P width is one
        ' column, paired as design load and area for the centre zone, the first zone and the
        ' second zone. Added to clm26 (10) they give edges at 40, 100, 160, 220, 280, 340 and 400.
        Dim rwm_std As Single = 30
        Dim rwm_SC_P As Single = 60
        Dim rwm_S1_P As Single = 60
        Dim rwm_S2_P As Single = 60
        Dim rwm_HC_P As Single = 60
        Dim rwm_H1_P As Single = 60
        Dim rwm_H2_P As Single = 60
        '風圧時ガラス構成表
        Dim txm_glass As Single = 635
        ' rwm_notes_R sets the top of the peak-coefficient table, 180 px below tym. rwm_notes_C is
        ' that table's row height and also the unit step used to place the images around it.
        ' txm_glass (635) pushes the table to the right of the heading table, which ends at x 630.
        Dim rwm_notes_R As Single = 180
        Dim rwm_notes_C As Single = 20
        Dim lm_notes As Single = 5
        '風圧時ピーク風力係数
        Dim clm_peak1 As Single = 100
        ' clm_peak1 is the width of the peak table's label column. rwm_peak1 to rwm_peak3 are its
        ' three value columns, giving edges at 645, 745, 805, 865 and 925.
        Dim rwm_peak1 As Single = 60
        Dim rwm_peak2 As Single = 60
        Dim rwm_peak3 As Single = 60

        ' These are the pixel sizes at which the three images near the peak table are drawn.
        ' DrawImage scales each source image to exactly these sizes, whatever its own dimensions
        ' are. SCpic sizes the BlindPictureBox image, S1pic the BalconyPictureBox image and S2pic
        ' the GlassAbbrGPictureBox image.
        Dim SCpic_w As Integer = 96
        Dim SCpic_h As Integer = 160
        Dim S1pic_w As Integer = 292
        Dim S1pic_h As Integer = 132
        Dim S2pic_w As Integer = 240
        Dim S2pic_h As Integer = 360

        '計算条件
        Dim txm_conditions As Single = 0
        ' tym_conditions is the gap between the negative-pressure table and the notes.
        ' clm_conditions is used as the vertical step between note lines, and pitch_conditions is
        ' the indent of each note's text from its label at the left margin.
        Dim tym_conditions As Single = 20
        Dim clm_conditions As Single = 20
        Dim pitch_conditions As Single = 70

        ' Worked values: rw15 = 0 + 1 × 20 = 20, rising by 20 up to rw26 = 240. Rules are drawn
        ' exactly at these heights, and each label sits lm1 = 5 px below its rule, top-left
        ' anchored.
        Dim rw15 As Single = tym + 1 * rwm1
        Dim rw16 As Single = tym + 2 * rwm1
        Dim rw17 As Single = tym + 3 * rwm1
        Dim rw18 As Single = tym + 4 * rwm1
        Dim rw19 As Single = tym + 5 * rwm1
        Dim rw20 As Single = tym + 6 * rwm1
        Dim rw21 As Single = tym + 7 * rwm1
        Dim rw22 As Single = tym + 8 * rwm1
        Dim rw23 As Single = tym + 9 * rwm1
        Dim rw24 As Single = tym + 10 * rwm1
        Dim rw25 As Single = tym + 11 * rwm1
        Dim rw26 As Single = tym + 12 * rwm1
        ' clm11 = 10 + 80 = 90, clm12 = 290 and clm13 = 630. Every heading rule ends at clm13.
        Dim clm11 As Single = txm + clm1
        Dim clm12 As Single = clm11 + clm2
        Dim clm13 As Single = clm12 + clm3


        '検討結果
        myGraphics.DrawString("板ガラスの耐風圧検討" & WelbeRa.Bldg_name, New Font(print_str_font, txm_m), Brushes.Black, txm, tym + lm1)
        ' Main labels go at x = txm (10), so "検討部位" sits at y 20 + 5 = 25. Rows 15 to 17 each have
        ' one label and one value, the value drawn in the second column at x 90 further down.
        myGraphics.DrawString("検討部位", New Font(print_str_font, txm_m), Brushes.Black, txm, rw15 + lm1)
        myGraphics.DrawString("支持方法", New Font(print_str_font, txm_m), Brushes.Black, txm, rw16 + lm1)
        myGraphics.DrawString("計算内容", New Font(print_str_font, txm_m), Brushes.Black, txm, rw17 + lm1)
        myGraphics.DrawString("設計荷重", New Font(print_str_font, txm_m), Brushes.Black, txm, rw18 + lm1)
        ' The 設計荷重 block uses the second column (x 90) for sub-labels at y 85, 105 and so on up to
        ' 225, with the matching values in the third column at x 290.
        myGraphics.DrawString("建設予定地", New Font(print_str_font, txm_m), Brushes.Black, clm11, rw18 + lm1)
        myGraphics.DrawString("基準風速", New Font(print_str_font, txm_m), Brushes.Black, clm11, rw19 + lm1)
        myGraphics.DrawString("建物の型", New Font(print_str_font, txm_m), Brushes.Black, clm11, rw20 + lm1)
        myGraphics.DrawString("建物の高さと軒の高さとの平均H", New Font(print_str_font, txm_m), Brushes.Black, clm11, rw21 + lm1)
        myGraphics.DrawString("建物の短辺長さb", New Font(print_str_font, txm_m), Brushes.Black, clm11, rw22 + lm1)
        ' The rw23 row gets an empty string in both columns, so it shows as a blank ruled row
        ' between the short-side length and the ground roughness.
        myGraphics.DrawString("", New Font(print_str_font, txm_m), Brushes.Black, clm11, rw23 + lm1)
        myGraphics.DrawString("地表面粗度区分", New Font(print_str_font, txm_m), Brushes.Black, clm11, rw24 + lm1)
        myGraphics.DrawString("再現期間", New Font(print_str_font, txm_m), Brushes.Black, clm11, rw25 + lm1)
        ' The three values for rows 15 to 17 are looked up in WelbeRa name arrays by the matching
        ' selection number, for example Siji_Houhou(Siji_No). An index outside an array's bounds
        ' throws IndexOutOfRangeException and stops the whole drawing before the sheet is shown.
        myGraphics.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(print_str_font, txm_m), Brushes.Black, clm11, rw15 + lm1)
        myGraphics.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(print_str_font, txm_m), Brushes.Black, clm11, rw16 + lm1)
        myGraphics.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(print_str_font, txm_m), Brushes.Black, clm11, rw17 + lm1)

        ' Hi and Haba are both formatted with the pattern in WelbeRa.Format2 before "  [m]" is
        ' appended, so the two lengths follow the same pattern. V0 is concatenated in its default
        ' string form.
        Dim strHi As String = Format(WelbeRa.Hi, WelbeRa.Format2)
        Dim strHaba As String = Format(WelbeRa.Haba, WelbeRa.Format2)

        '建設予定地：都道府県、市区町村
        If WelbeRa.V0_set_Flag = True Then
            ' When V0_set_Flag is true the site cell shows the prefecture and city joined by a
            ' space; otherwise it shows "-". The basic wind speed on the next row is printed in
            ' either case.
            myGraphics.DrawString(WelbeRa.disp_pref & " " & WelbeRa.disp_city, New Font(print_str_font, txm_m), Brushes.Black, clm12, rw18 + lm1)
        Else
            myGraphics.DrawString("-", New Font(print_str_font, txm_m), Brushes.Black, clm12, rw18 + lm1)
        End If

        ' Rows 19 to 22 print the wind speed with its unit, the building type name chosen by
        ' Tmono_No, and the two formatted lengths, each at x 290.
        myGraphics.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(print_str_font, txm_m), Brushes.Black, clm12, rw19 + lm1)
        myGraphics.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(print_str_font, txm_m), Brushes.Black, clm12, rw20 + lm1)
        myGraphics.DrawString(strHi & "  [m]", New Font(print_str_font, txm_m), Brushes.Black, clm12, rw21 + lm1)
        myGraphics.DrawString(strHaba & "  [m]", New Font(print_str_font, txm_m), Brushes.Black, clm12, rw22 + lm1)
        myGraphics.DrawString("", New Font(print_str_font, txm_m), Brushes.Black, clm12, rw23 + lm1)

        ' Only roughness index 1 is drawn in the smaller 8.5-point txm_m1; every other index uses
        ' the 10-point body size at the same spot.
        If WelbeRa.Sodo_No = 1 Then
            myGraphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(print_str_font, txm_m1), Brushes.Black, clm12, rw24 + lm1)
        Else
            myGraphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(print_str_font, txm_m), Brushes.Black, clm12, rw24 + lm1)
        End If

        ' RepPer_Flag chooses between a named return period, Sai_Name(Sai_No), and the value
        ' sai_dir converted to text with CStr.
        If WelbeRa.RepPer_Flag = True Then
            myGraphics.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(print_str_font, txm_m), Brushes.Black, clm12, rw25 + lm1)
        Else
            myGraphics.DrawString(CStr(WelbeRa.sai_dir), New Font(print_str_font, txm_m), Brushes.Black, clm12, rw25 + lm1)
        End If

        '罫線
        myGraphics.DrawLine(New Pen(Color.Black, 2), txm, rw15, clm13, rw15)
        ' 2-px rules at rw15, rw18 and rw26 frame the table and set off the 設計荷重 block; thin rules
        ' at rw16 and rw17 divide the top rows. The table has no vertical rules, so column
        ' positions come only from where the text starts.
        myGraphics.DrawLine(New Pen(Color.Black), txm, rw16, clm13, rw16)
        myGraphics.DrawLine(New Pen(Color.Black), txm, rw17, clm13, rw17)
        myGraphics.DrawLine(New Pen(Color.Black, 2), txm, rw18, clm13, rw18)
        myGraphics.DrawLine(New Pen(Color.Black), clm11, rw19, clm13, rw19)
        myGraphics.DrawLine(New Pen(Color.Black), clm11, rw20, clm13, rw20)
        myGraphics.DrawLine(New Pen(Color.Black), clm11, rw21, clm13, rw21)
        myGraphics.DrawLine(New Pen(Color.Black), clm11, rw22, clm13, rw22)
        myGraphics.DrawLine(New Pen(Color.Black), clm11, rw23, clm13, rw23)
        myGraphics.DrawLine(New Pen(Color.Black), clm11, rw24, clm13, rw24)
        myGraphics.DrawLine(New Pen(Color.Black), clm11, rw25, clm13, rw25)
        ' Starting the block's thin rules from rw19 to rw25 at clm11 leaves the first column open
        ' from rw18 to rw26. The single 設計荷重 label therefore reads as a heading for all eight
        ' sub-rows.
        myGraphics.DrawLine(New Pen(Color.Black, 2), txm, rw26, clm13, rw26)

        '版ガラスの計算書
        Dim rw27 As Single = rw26 + rwm2
        ' rw27 = 240 + 20 = 260 is the glass table's top. rw28 (280) and rw29 (300) split the
        ' header into title, subtitle and side labels, and rw30 (320) starts the data. Each glass
        ' row spans three rwm3 steps (60 px) and is split after two steps by rw31, rw33, rw35,
        ' rw37 or rw39. The rows are therefore 320–380, 380–440, 440–500, 500–560 and 560–620.
        Dim rw28 As Single = rw27 + 1 * rwm3
        Dim rw29 As Single = rw27 + 2 * rwm3
        Dim rw30 As Single = rw27 + 3 * rwm3
        Dim rw31 As Single = rw27 + 5 * rwm3
        Dim rw32 As Single = rw27 + 6 * rwm3
        Dim rw33 As Single = rw27 + 8 * rwm3
        Dim rw34 As Single = rw27 + 9 * rwm3
        Dim rw35 As Single = rw27 + 11 * rwm3
        Dim rw36 As Single = rw27 + 12 * rwm3
        Dim rw37 As Single = rw27 + 14 * rwm3
        Dim rw38 As Single = rw27 + 15 * rwm3
        Dim rw39 As Single = rw27 + 17 * rwm3
        Dim rw40 As Single = rw27 + 18 * rwm3
        ' cym is zero, so clm14 equals txm (10).
        Dim clm14 As Single = txm + cym
        ' Each column edge is the previous edge plus one width: 10, 40, 40, 40, 40, 120, 160, 240,
        ' 280, 360, 400, 480, 480, 480.
        Dim clm15 As Single = clm14 + rwm4
        Dim clm16 As Single = clm15 + clm_n
        Dim clm17 As Single = clm16 + clm_S
        Dim clm18 As Single = clm17 + clm_min
        Dim clm19 As Single = clm18 + clm_p_m
        Dim clm20 As Single = clm19 + clm_p_a
        Dim clm21 As Single = clm20 + clm_m_m
        Dim clm22 As Single = clm21 + clm_m_a
        Dim clm23 As Single = clm22 + clm_n_d
        Dim clm24 As Single = clm23 + clm_n_t
        Dim clm25 As Single = clm24 + clm_n_L
        Dim clm25a As Single = clm25 + clm_n_W
        Dim clm25b As Single = clm25a + clm_n_E

        ' "No." is centred over the three header rows at x (10 + 40) / 2 = 25, y (260 + 320) / 2 =
        ' 290. Row numbers 1 to 5 sit at each row's mid-height: 350, 410, 470, 530 and 590.
        myGraphics.DrawString("No.", New Font(print_str_font, txm_m), Brushes.Black, (clm14 + clm15) / 2, (rw27 + rw30) / 2, stringFormat1)
        myGraphics.DrawString("1", New Font(print_str_font, txm_m), Brushes.Black, (clm14 + clm15) / 2, (rw30 + rw32) / 2, stringFormat1)
        myGraphics.DrawString("2", New Font(print_str_font, txm_m), Brushes.Black, (clm14 + clm15) / 2, (rw32 + rw34) / 2, stringFormat1)
        myGraphics.DrawString("3", New Font(print_str_font, txm_m), Brushes.Black, (clm14 + clm15) / 2, (rw34 + rw36) / 2, stringFormat1)
        myGraphics.DrawString("4", New Font(print_str_font, txm_m), Brushes.Black, (clm14 + clm15) / 2, (rw36 + rw38) / 2, stringFormat1)
        myGraphics.DrawString("5", New Font(print_str_font, txm_m), Brushes.Black, (clm14 + clm15) / 2, (rw38 + rw40) / 2, stringFormat1)

        ' The title and subtitle are centred at x (40 + 480) / 2 = 260. 室外側 is centred over 40–240
        ' (x 140), "－" over the 40-px middle column 240–280, and 室内側 over 280–480 (x 380). Gap
        ' codes placed in the middle column sit between the two halves.
        myGraphics.DrawString("ガラス構成", New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm25) / 2, (rw27 + rw28) / 2, stringFormat1)
        myGraphics.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm25) / 2, (rw28 + rw29) / 2, stringFormat1)
        myGraphics.DrawString("室外側", New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm21) / 2, (rw29 + rw30) / 2, stringFormat1)
        myGraphics.DrawString("－", New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw29 + rw30) / 2, stringFormat1)
        myGraphics.DrawString("室内側", New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm25) / 2, (rw29 + rw30) / 2, stringFormat1)

        ' Each of the five blocks below fills one glass row. k picks the row (0 to 4) in WelbeRa's
        ' arrays, and i is fixed at 0. A block draws only when Calc_Flag(i, k) is 1; otherwise its
        ' row stays empty, though the rules drawn later still outline it. Num_glass holds the pane
        ' count minus one (0 for one pane up to 3 for four), and any other value draws nothing in
        ' that row.
        i = 0 : j = 0 : k = 0
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            '入力時ガラス構成
            If WelbeRa.Num_glass(i, k) = 0 Then '1枚

                ' Each pane cell stacks three centred lines. disp_G_name2(..., 0) and
                ' disp_G_name2(..., 1) are the two halves of the pane name, and disp_G_NomThick is
                ' the thickness. For row 1 these sit at y (320 + 360 − 20) / 2 = 330, (320 + 20 +
                ' 360) / 2 = 350 and (360 + 380) / 2 = 370, all at x (40 + 120) / 2 = 80.
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw30 + rwm3 + rw31) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw31 + rw32) / 2, stringFormat1)

            ElseIf WelbeRa.Num_glass(i, k) = 1 Then '2枚

                ' Two panes with gap code "A" or "L" are split across the halves. Pane 0 goes in
                ' the first outdoor cell, the gap code in the middle column at x 260, and pane 1
                ' in the first indoor cell at x (280 + 360) / 2 = 320. The third index of
                ' disp_G_name2 and disp_G_NomThick is the pane number.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw30 + rwm3 + rw31) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw31 + rw32) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)
                    If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                        ' The air-layer value K_G_Air_m is printed under the gap code only when
                        ' the code is "A" and Siji_No is 1 or 2. With "L", or with any other
                        ' support number, the middle cell shows just the code.
                        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then   '上辺支持、上下辺支持
                            myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw31 + rw32) / 2, stringFormat1)
                        End If
                    End If
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw30 + rwm3 + rw31) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw31 + rw32) / 2, stringFormat1)

                Else
                    ' Any other two-pane gap code keeps the whole makeup in the outdoor half. Pane
                    ' 0 is at x 80, the gap at (120 + 160) / 2 = 140, and pane 1 at (160 + 240) /
                    ' 2 = 200, leaving the middle and indoor cells empty.
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw30 + rwm3 + rw31) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw31 + rw32) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm19 + clm20) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)
                    ' In this layout the air-layer value is printed under the gap code with no
                    ' check of Siji_No, unlike the middle-column cases.
                    myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm19 + clm20) / 2, (rw31 + rw32) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw30 + rwm3 + rw31) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw31 + rw32) / 2, stringFormat1)
                End If

            ElseIf WelbeRa.Num_glass(i, k) = 2 Then '3枚
                ' For three panes only gap 0's code decides the split. With "A", pane 0 is
                ' outdoor, gap 0 takes the middle column, and panes 1 and 2, with gap 1 between
                ' them, fill the indoor half at x 320, 380 and 440.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw30 + rwm3 + rw31) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw31 + rw32) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)
                    If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then  '上辺支持、上下辺支持
                        ' The air-layer value shown here is entry 0 of K_G_Air_m and follows the
                        ' same rule as the two-pane case: Siji_No must be 1 or 2.
                        myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw31 + rw32) / 2, stringFormat1)
                    End If

                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw30 + rwm3 + rw31) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw31 + rw32) / 2, stringFormat1)
                    ' Gap 1 shows only its code, at x (360 + 400) / 2 = 380 on the name line; no
                    ' air-layer value is printed for it.
                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm23 + clm24) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw30 + rwm3 + rw31) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw31 + rw32) / 2, stringFormat1)
                Else
                    ' With any other first gap code, panes 0 and 1 fill the outdoor half with gap
                    ' 0 between them at x 140. Gap 1 takes the middle column, and pane 2 sits
                    ' alone in the first indoor cell at x 320.
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw30 + rwm3 + rw31) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw31 + rw32) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm19 + clm20) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw30 + rwm3 + rw31) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw31 + rw32) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)
                    If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then  '上辺支持、上下辺支持
                        ' Under the middle gap this prints K_G_Air_m(i, k, 0), the first air-layer
                        ' entry, and it still requires Siji_No to be 1 or 2.
                        myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw31 + rw32) / 2, stringFormat1)
                    End If

                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw30 + rwm3 + rw31) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw31 + rw32) / 2, stringFormat1)
                End If

            ElseIf WelbeRa.Num_glass(i, k) = 3 Then   '4枚
                ' Four panes use one fixed layout with no gap-code test: two panes per half. Gap 0
                ' at x 140 and gap 2 at x 380 show codes only, while gap 1 in the middle column
                ' also carries an air-layer value when Siji_No is 1 or 2.
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw30 + rwm3 + rw31) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw31 + rw32) / 2, stringFormat1)

                myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm19 + clm20) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw30 + rwm3 + rw31) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw31 + rw32) / 2, stringFormat1)

                myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)
                If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then  '上辺支持、上下辺支持
                    myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw31 + rw32) / 2, stringFormat1)
                End If

                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw30 + rwm3 + rw31) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw31 + rw32) / 2, stringFormat1)

                ' The last pane, index 3, lands in the cell 400–480 at x 440, so four panes use
                ' every pane and gap position in the row.
                myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(print_str_font, txm_m), Brushes.Black, (clm23 + clm24) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw30 + rw31 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw30 + rwm3 + rw31) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw31 + rw32) / 2, stringFormat1)
            End If
        End If

        ' Row 2 (k = 1) repeats the row-1 layout 60 px lower, between rw32 (380) and rw34 (440).
        ' Name lines are at (380 + 420 − 20) / 2 = 390 and 410, and the thickness at (420 + 440) /
        ' 2 = 430.
        i = 0 : j = 0 : k = 1
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            '入力時ガラス構成
            If WelbeRa.Num_glass(i, k) = 0 Then '1枚
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw32 + rwm3 + rw33) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw33 + rw34) / 2, stringFormat1)

            ElseIf WelbeRa.Num_glass(i, k) = 1 Then '2枚
                ' For row 2, pane 1 of an "A" or "L" pair lands at x 320, y 390, 410 and 430, and
                ' the middle-column code at x 260, y 390.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw32 + rwm3 + rw33) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw33 + rw34) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)
                    If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then   '上辺支持、上下辺支持
                            myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw33 + rw34) / 2, stringFormat1)
                        End If
                    End If
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw32 + rwm3 + rw33) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw33 + rw34) / 2, stringFormat1)

                Else
                    ' For row 2, the outdoor-only pair puts the gap code at (140, 390) and the
                    ' air-layer value below it at (140, 430).
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw32 + rwm3 + rw33) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw33 + rw34) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm19 + clm20) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm19 + clm20) / 2, (rw33 + rw34) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw32 + rwm3 + rw33) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw33 + rw34) / 2, stringFormat1)
                End If
            ElseIf WelbeRa.Num_glass(i, k) = 2 Then '3枚
                ' For row 2, an "A" first gap in a three-pane makeup fills indoor cells at x 320,
                ' 380 and 440 on the 390 line.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw32 + rwm3 + rw33) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw33 + rw34) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)
                    If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then  '上辺支持、上下辺支持
                        myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw33 + rw34) / 2, stringFormat1)
                    End If

                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw32 + rwm3 + rw33) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw33 + rw34) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm23 + clm24) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw32 + rwm3 + rw33) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw33 + rw34) / 2, stringFormat1)

                Else
                    ' For row 2, the other three-pane layout puts the middle gap code at (260,
                    ' 390) and the lone indoor pane at x 320.
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw32 + rwm3 + rw33) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw33 + rw34) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm19 + clm20) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw32 + rwm3 + rw33) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw33 + rw34) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)
                    If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then  '上辺支持、上下辺支持
                        myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw33 + rw34) / 2, stringFormat1)
                    End If

                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw32 + rwm3 + rw33) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw33 + rw34) / 2, stringFormat1)
                End If

            ElseIf WelbeRa.Num_glass(i, k) = 3 Then   '4枚
                ' For row 2, the four-pane layout uses x 80, 140, 200, 260, 320, 380 and 440
                ' across the 390 line.
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw32 + rwm3 + rw33) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw33 + rw34) / 2, stringFormat1)

                myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm19 + clm20) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw32 + rwm3 + rw33) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw33 + rw34) / 2, stringFormat1)

                myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)
                If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then  '上辺支持、上下辺支持
                    myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw33 + rw34) / 2, stringFormat1)
                End If

                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw32 + rwm3 + rw33) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw33 + rw34) / 2, stringFormat1)

                myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(print_str_font, txm_m), Brushes.Black, (clm23 + clm24) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw32 + rw33 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw32 + rwm3 + rw33) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw33 + rw34) / 2, stringFormat1)

            End If
        End If

        ' Row 3 (k = 2) spans rw34 (440) to rw36 (500). Name lines are at 450 and 470, and the
        ' thickness at (480 + 500) / 2 = 490.
        i = 0 : j = 0 : k = 2
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            '入力時ガラス構成
            If WelbeRa.Num_glass(i, k) = 0 Then '1枚
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw34 + rwm3 + rw35) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw35 + rw36) / 2, stringFormat1)

            ElseIf WelbeRa.Num_glass(i, k) = 1 Then '2枚
                ' For row 3, a middle-column gap code prints at (260, 450), with its air-layer
                ' value at (260, 490) when the support test passes.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw34 + rwm3 + rw35) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw35 + rw36) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)
                    If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then   '上辺支持、上下辺支持
                            myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw35 + rw36) / 2, stringFormat1)
                        End If
                    End If
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw34 + rwm3 + rw35) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw35 + rw36) / 2, stringFormat1)

                Else
                    ' For row 3, the outdoor-only pair prints its gap code at (140, 450) and the
                    ' air-layer value at (140, 490).
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw34 + rwm3 + rw35) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw35 + rw36) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm19 + clm20) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm19 + clm20) / 2, (rw35 + rw36) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw34 + rwm3 + rw35) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw35 + rw36) / 2, stringFormat1)
                End If
            ElseIf WelbeRa.Num_glass(i, k) = 2 Then '3枚
                ' For row 3, the "A" three-pane layout places pane 2's thickness at (440, 490).
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw34 + rwm3 + rw35) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw35 + rw36) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)
                    If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then  '上辺支持、上下辺支持
                        myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw35 + rw36) / 2, stringFormat1)
                    End If

                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw34 + rwm3 + rw35) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw35 + rw36) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm23 + clm24) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw34 + rwm3 + rw35) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw35 + rw36) / 2, stringFormat1)

                Else
                    ' For row 3, the lone indoor pane of the other three-pane layout prints its
                    ' name lines at (320, 450) and (320, 470).
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw34 + rwm3 + rw35) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw35 + rw36) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm19 + clm20) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw34 + rwm3 + rw35) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw35 + rw36) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)
                    If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then  '上辺支持、上下辺支持
                        myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw35 + rw36) / 2, stringFormat1)
                    End If

                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw34 + rwm3 + rw35) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw35 + rw36) / 2, stringFormat1)
                End If

            ElseIf WelbeRa.Num_glass(i, k) = 3 Then   '4枚
                ' For row 3, all four panes appear, the last at (440, 450), (440, 470) and (440,
                ' 490).
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw34 + rwm3 + rw35) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw35 + rw36) / 2, stringFormat1)

                myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm19 + clm20) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw34 + rwm3 + rw35) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw35 + rw36) / 2, stringFormat1)

                myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)
                If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then  '上辺支持、上下辺支持
                    myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw35 + rw36) / 2, stringFormat1)
                End If

                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw34 + rwm3 + rw35) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw35 + rw36) / 2, stringFormat1)

                myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(print_str_font, txm_m), Brushes.Black, (clm23 + clm24) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw34 + rw35 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw34 + rwm3 + rw35) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw35 + rw36) / 2, stringFormat1)

            End If
        End If

        ' Row 4 (k = 3) spans rw36 (500) to rw38 (560). Name lines are at 510 and 530, and the
        ' thickness at (540 + 560) / 2 = 550.
        i = 0 : j = 0 : k = 3
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            '入力時ガラス構成
            If WelbeRa.Num_glass(i, k) = 0 Then '1枚
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw36 + rwm3 + rw37) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw37 + rw38) / 2, stringFormat1)

            ElseIf WelbeRa.Num_glass(i, k) = 1 Then '2枚
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw36 + rwm3 + rw37) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw37 + rw38) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)
                    If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then   '上辺支持、上下辺支持
                            myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw37 + rw38) / 2, stringFormat1)
                        End If
                    End If
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw36 + rwm3 + rw37) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw37 + rw38) / 2, stringFormat1)

                Else
                    ' For row 4, the outdoor-only pair ends with pane 1 at x 200 and leaves x 260
                    ' onward empty.
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw36 + rwm3 + rw37) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw37 + rw38) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm19 + clm20) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm19 + clm20) / 2, (rw37 + rw38) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw36 + rwm3 + rw37) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw37 + rw38) / 2, stringFormat1)
                End If
            ElseIf WelbeRa.Num_glass(i, k) = 2 Then '3枚
                ' For row 4, the "A" three-pane layout puts gap 1's code at (380, 510).
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw36 + rwm3 + rw37) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw37 + rw38) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)
                    If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then  '上辺支持、上下辺支持
                        myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw37 + rw38) / 2, stringFormat1)
                    End If

                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw36 + rwm3 + rw37) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw37 + rw38) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm23 + clm24) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw36 + rwm3 + rw37) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw37 + rw38) / 2, stringFormat1)

                Else
                    ' For row 4, the other three-pane layout prints the middle gap code at (260,
                    ' 510) and its air value, if any, at (260, 550).
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw36 + rwm3 + rw37) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw37 + rw38) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm19 + clm20) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw36 + rwm3 + rw37) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw37 + rw38) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)
                    If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then  '上辺支持、上下辺支持
                        myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw37 + rw38) / 2, stringFormat1)
                    End If

                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw36 + rwm3 + rw37) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw37 + rw38) / 2, stringFormat1)
                End If

            ElseIf WelbeRa.Num_glass(i, k) = 3 Then   '4枚
                ' For row 4, the four-pane layout prints gap codes at 140, 260 and 380 on the 510
                ' line.
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw36 + rwm3 + rw37) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw37 + rw38) / 2, stringFormat1)

                myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm19 + clm20) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw36 + rwm3 + rw37) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw37 + rw38) / 2, stringFormat1)

                myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)
                If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then  '上辺支持、上下辺支持
                    myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw37 + rw38) / 2, stringFormat1)
                End If

                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw36 + rwm3 + rw37) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw37 + rw38) / 2, stringFormat1)

                myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(print_str_font, txm_m), Brushes.Black, (clm23 + clm24) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw36 + rw37 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw36 + rwm3 + rw37) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw37 + rw38) / 2, stringFormat1)

            End If
        End If

        ' Row 5 (k = 4) spans rw38 (560) to rw40 (620), the table's bottom rule. Name lines are at
        ' 570 and 590, and the thickness at (600 + 620) / 2 = 610.
        i = 0 : j = 0 : k = 4
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            '入力時ガラス構成
            If WelbeRa.Num_glass(i, k) = 0 Then '1枚
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw38 + rwm3 + rw39) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw39 + rw40) / 2, stringFormat1)

            ElseIf WelbeRa.Num_glass(i, k) = 1 Then '2枚
                ' For row 5, a split pair puts the middle gap code at (260, 570) and pane 1 at x
                ' 320.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw38 + rwm3 + rw39) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw39 + rw40) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)
                    If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then   '上辺支持、上下辺支持
                            myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw39 + rw40) / 2, stringFormat1)
                        End If
                    End If
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw38 + rwm3 + rw39) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw39 + rw40) / 2, stringFormat1)

                Else
                    ' For row 5, the outdoor-only pair puts its air-layer value at (140, 610) with
                    ' no support check.
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw38 + rwm3 + rw39) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw39 + rw40) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm19 + clm20) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm19 + clm20) / 2, (rw39 + rw40) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw38 + rwm3 + rw39) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw39 + rw40) / 2, stringFormat1)
                End If
            ElseIf WelbeRa.Num_glass(i, k) = 2 Then '3枚
                ' For row 5, the "A" three-pane layout fills indoor cells at x 320, 380 and 440 on
                ' the 570 line.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw38 + rwm3 + rw39) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw39 + rw40) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)
                    If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then  '上辺支持、上下辺支持
                        myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw39 + rw40) / 2, stringFormat1)
                    End If

                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw38 + rwm3 + rw39) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw39 + rw40) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm23 + clm24) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw38 + rwm3 + rw39) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw39 + rw40) / 2, stringFormat1)

                Else
                    ' For row 5, the other three-pane layout ends with pane 2's thickness at (320,
                    ' 610).
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw38 + rwm3 + rw39) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw39 + rw40) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm19 + clm20) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw38 + rwm3 + rw39) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw39 + rw40) / 2, stringFormat1)

                    myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)
                    If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then  '上辺支持、上下辺支持
                        myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw39 + rw40) / 2, stringFormat1)
                    End If

                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw38 + rwm3 + rw39) / 2, stringFormat1)
                    myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw39 + rw40) / 2, stringFormat1)
                End If

            ElseIf WelbeRa.Num_glass(i, k) = 3 Then   '4枚
                ' For row 5, the four-pane layout's last pane prints its thickness at (440, 610),
                ' just above the bottom rule at 620.
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw38 + rwm3 + rw39) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm18 + clm19) / 2, (rw39 + rw40) / 2, stringFormat1)

                myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm19 + clm20) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw38 + rwm3 + rw39) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm20 + clm21) / 2, (rw39 + rw40) / 2, stringFormat1)

                myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)
                If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then  '上辺支持、上下辺支持
                    myGraphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm21 + clm22) / 2, (rw39 + rw40) / 2, stringFormat1)
                End If

                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw38 + rwm3 + rw39) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(print_str_font, txm_m), Brushes.Black, (clm22 + clm23) / 2, (rw39 + rw40) / 2, stringFormat1)

                myGraphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(print_str_font, txm_m), Brushes.Black, (clm23 + clm24) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw38 + rw39 - rwm3) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw38 + rwm3 + rw39) / 2, stringFormat1)
                myGraphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(print_str_font, txm_m), Brushes.Black, (clm24 + clm25) / 2, (rw39 + rw40) / 2, stringFormat1)

            End If
        End If


        '版ガラスの計算書罫線
        myGraphics.DrawLine(New Pen(Color.Black), clm14, rw27, clm25a, rw27)
        myGraphics.DrawLine(New Pen(Color.Black), clm15, rw28, clm18, rw28)
        myGraphics.DrawLine(New Pen(Color.Black), clm18, rw29, clm25, rw29)
        ' Rules at rw30 through rw40, every 60 px, close the header and separate the five rows.
        ' There are no rules at rw31, rw33 and so on, so each row's name lines and thickness share
        ' one cell.
        myGraphics.DrawLine(New Pen(Color.Black), clm14, rw30, clm25a, rw30)
        myGraphics.DrawLine(New Pen(Color.Black), clm14, rw32, clm25a, rw32)
        myGraphics.DrawLine(New Pen(Color.Black), clm14, rw34, clm25a, rw34)
        myGraphics.DrawLine(New Pen(Color.Black), clm14, rw36, clm25a, rw36)
        myGraphics.DrawLine(New Pen(Color.Black), clm14, rw38, clm25a, rw38)
        myGraphics.DrawLine(New Pen(Color.Black), clm14, rw40, clm25a, rw40)
        ' clm14 and clm25a frame the table from rw27 to rw40. clm15, with clm16 and clm17 on the
        ' same x, closes the No. column, and clm18 opens the makeup area.
        myGraphics.DrawLine(New Pen(Color.Black), clm14, rw27, clm14, rw40)
        myGraphics.DrawLine(New Pen(Color.Black), clm15, rw27, clm15, rw40)
        myGraphics.DrawLine(New Pen(Color.Black), clm16, rw28, clm16, rw40)
        myGraphics.DrawLine(New Pen(Color.Black), clm17, rw28, clm17, rw40)
        myGraphics.DrawLine(New Pen(Color.Black), clm18, rw27, clm18, rw40)
        ' clm21 and clm22 start at rw29, below the title and subtitle, so those header lines span
        ' the full makeup width. The pane and gap edges at 120, 160, 360 and 400 get no rules, so
        ' everything in one half reads as a single cell.
        myGraphics.DrawLine(New Pen(Color.Black), clm21, rw29, clm21, rw40)
        myGraphics.DrawLine(New Pen(Color.Black), clm22, rw29, clm22, rw40)
        myGraphics.DrawLine(New Pen(Color.Black), clm25, rw27, clm25, rw40)
        myGraphics.DrawLine(New Pen(Color.Black), clm25a, rw27, clm25a, rw40)

        ' rw41 = 620 + 20 = 640, and each following row is 20 px lower. The positive table spans
        ' rw41 to rw55 (640–920) and the negative table rw56 to rw70 (940–1220), with one empty
        ' step between them.
        Dim rw41 As Single = rw40 + rwm5
        Dim rw42 As Single = rw41 + 1 * rwm6
        Dim rw43 As Single = rw41 + 2 * rwm6
        Dim rw44 As Single = rw41 + 3 * rwm6
        Dim rw45 As Single = rw41 + 4 * rwm6
        Dim rw46 As Single = rw41 + 5 * rwm6
        Dim rw47 As Single = rw41 + 6 * rwm6
        Dim rw48 As Single = rw41 + 7 * rwm6
        Dim rw49 As Single = rw41 + 8 * rwm6
        Dim rw50 As Single = rw41 + 9 * rwm6
        Dim rw51 As Single = rw41 + 10 * rwm6
        Dim rw52 As Single = rw41 + 11 * rwm6
        Dim rw53 As Single = rw41 + 12 * rwm6
        Dim rw54 As Single = rw41 + 13 * rwm6
        Dim rw55 As Single = rw41 + 14 * rwm6
        Dim rw56 As Single = rw41 + 15 * rwm6
        Dim rw57 As Single = rw41 + 16 * rwm6
        Dim rw58 As Single = rw41 + 17 * rwm6
        Dim rw59 As Single = rw41 + 18 * rwm6
        Dim rw60 As Single = rw41 + 19 * rwm6
        Dim rw61 As Single = rw41 + 20 * rwm6
        Dim rw62 As Single = rw41 + 21 * rwm6
        Dim rw63 As Single = rw41 + 22 * rwm6
        Dim rw64 As Single = rw41 + 23 * rwm6
        Dim rw65 As Single = rw41 + 24 * rwm6
        Dim rw66 As Single = rw41 + 25 * rwm6
        Dim rw67 As Single = rw41 + 26 * rwm6
        Dim rw68 As Single = rw41 + 27 * rwm6
        Dim rw69 As Single = rw41 + 28 * rwm6
        Dim rw70 As Single = rw41 + 29 * rwm6
        ' clm_left is zero, so clm26 = txm = 10, and the chain gives 10, 40, 100, 160, 220, 280,
        ' 340 and 400.
        Dim clm26 As Single = txm + clm_left
        Dim clm27 As Single = clm26 + rwm_std
        Dim clm28 As Single = clm27 + rwm_SC_P
        Dim clm29 As Single = clm28 + rwm_S1_P
        Dim clm30 As Single = clm29 + rwm_S2_P
        Dim clm31 As Single = clm30 + rwm_HC_P
        Dim clm32 As Single = clm31 + rwm_H1_P
        Dim clm33 As Single = clm32 + rwm_H2_P

        ' Both the load tables and the peak table are drawn only for OptSelected_No 1 or 2. For
        ' any other value they are skipped, but the notes still start below rw70, so that band of
        ' the sheet stays gray.
        Select Case WelbeRa.OptSelected_No
            ' Options 1 and 2 share one layout; the If tests inside add the second zone's columns
            ' only for option 2. Option 1 therefore fills two load/area pairs per table and option
            ' 2 fills three.
            Case 1, 2

                ' The header spans rw41 to rw45, so "No." sits at (25, (640 + 720) / 2 = 680).
                ' Each data row is two steps tall, so the numbers 1 to 5 sit at y 740, 780, 820,
                ' 860 and 900.
                myGraphics.DrawString("No.", New Font(print_str_font, txm_m), Brushes.Black, (clm26 + clm27) / 2, (rw41 + rw45) / 2, stringFormat1)
                myGraphics.DrawString("1", New Font(print_str_font, txm_m), Brushes.Black, (clm26 + clm27) / 2, (rw45 + rw47) / 2, stringFormat1)
                myGraphics.DrawString("2", New Font(print_str_font, txm_m), Brushes.Black, (clm26 + clm27) / 2, (rw47 + rw49) / 2, stringFormat1)
                myGraphics.DrawString("3", New Font(print_str_font, txm_m), Brushes.Black, (clm26 + clm27) / 2, (rw49 + rw51) / 2, stringFormat1)
                myGraphics.DrawString("4", New Font(print_str_font, txm_m), Brushes.Black, (clm26 + clm27) / 2, (rw51 + rw53) / 2, stringFormat1)
                myGraphics.DrawString("5", New Font(print_str_font, txm_m), Brushes.Black, (clm26 + clm27) / 2, (rw53 + rw55) / 2, stringFormat1)

                ' The negative table repeats the numbering from rw56, putting "No." at y 980 and
                ' the rows at 1040, 1080, 1120, 1160 and 1200.
                myGraphics.DrawString("No.", New Font(print_str_font, txm_m), Brushes.Black, (clm26 + clm27) / 2, (rw56 + rw60) / 2, stringFormat1)
                myGraphics.DrawString("1", New Font(print_str_font, txm_m), Brushes.Black, (clm26 + clm27) / 2, (rw60 + rw62) / 2, stringFormat1)
                myGraphics.DrawString("2", New Font(print_str_font, txm_m), Brushes.Black, (clm26 + clm27) / 2, (rw62 + rw64) / 2, stringFormat1)
                myGraphics.DrawString("3", New Font(print_str_font, txm_m), Brushes.Black, (clm26 + clm27) / 2, (rw64 + rw66) / 2, stringFormat1)
                myGraphics.DrawString("4", New Font(print_str_font, txm_m), Brushes.Black, (clm26 + clm27) / 2, (rw66 + rw68) / 2, stringFormat1)
                myGraphics.DrawString("5", New Font(print_str_font, txm_m), Brushes.Black, (clm26 + clm27) / 2, (rw68 + rw70) / 2, stringFormat1)

                ' The title row is rw41 to rw42 (y 650). The central zone spans the first pair
                ' 40–160 (x 100); the second pair 160–280 (x 220) is titled according to the
                ' option, and only option 2 titles the third pair 280–400 (x 340).
                myGraphics.DrawString("正圧（中央部）", New Font(print_str_font, txm_m), Brushes.Black, (clm27 + clm29) / 2, (rw41 + rw42) / 2, stringFormat1)

                If WelbeRa.OptSelected_No = 1 Then 'バルコニー開放
                    myGraphics.DrawString("正圧（隅角部）", New Font(print_str_font, txm_m), Brushes.Black, (clm29 + clm31) / 2, (rw41 + rw42) / 2, stringFormat1)
                ElseIf WelbeRa.OptSelected_No = 2 Then
                    myGraphics.DrawString("正圧（部位I）", New Font(print_str_font, txm_m), Brushes.Black, (clm29 + clm31) / 2, (rw41 + rw42) / 2, stringFormat1)
                    myGraphics.DrawString("正圧（部位II）", New Font(print_str_font, txm_m), Brushes.Black, (clm31 + clm33) / 2, (rw41 + rw42) / 2, stringFormat1)
                End If
                ' At y (660 + 680) / 2 = 670 each pair is split into a load column and an area
                ' column. Load cells are centred at x 70, 190 and 310, and area cells at 130, 250
                ' and 370.
                myGraphics.DrawString("設計荷重", New Font(print_str_font, txm_m), Brushes.Black, (clm27 + clm28) / 2, (rw42 + rw43) / 2, stringFormat1)
                myGraphics.DrawString("面積", New Font(print_str_font, txm_m), Brushes.Black, (clm28 + clm29) / 2, (rw42 + rw43) / 2, stringFormat1)
                myGraphics.DrawString("設計荷重", New Font(print_str_font, txm_m), Brushes.Black, (clm29 + clm30) / 2, (rw42 + rw43) / 2, stringFormat1)
                myGraphics.DrawString("面積", New Font(print_str_font, txm_m), Brushes.Black, (clm30 + clm31) / 2, (rw42 + rw43) / 2, stringFormat1)
                If WelbeRa.OptSelected_No = 2 Then '開放ではない部位
                    myGraphics.DrawString("設計荷重", New Font(print_str_font, txm_m), Brushes.Black, (clm31 + clm32) / 2, (rw42 + rw43) / 2, stringFormat1)
                    myGraphics.DrawString("面積", New Font(print_str_font, txm_m), Brushes.Black, (clm32 + clm33) / 2, (rw42 + rw43) / 2, stringFormat1)
                End If

                ' The unit row is centred at y (700 + 720) / 2 = 710. In the first load cell "[N/m
                ' ]" is centred at x 70 and its "2" at 70 + 3 × 4 = 82, y 710 − 3 = 707. Area
                ' units use a 1 × 4 shift instead, for example x 130 + 4 = 134.
                myGraphics.DrawString("[N/m  ]", New Font(print_str_font, txm_m), Brushes.Black, (clm27 + clm28) / 2, (rw44 + rw45) / 2, stringFormat1)
                myGraphics.DrawString("2", New Font(print_str_font, fontsize2), Brushes.Black, (clm27 + clm28) / 2 + 3 * txm2_3V, (rw44 + rw45) / 2 + txm2_3H, stringFormat1)
                myGraphics.DrawString("[m  ]", New Font(print_str_font, txm_m), Brushes.Black, (clm28 + clm29) / 2, (rw44 + rw45) / 2, stringFormat1)
                myGraphics.DrawString("2", New Font(print_str_font, fontsize2), Brushes.Black, (clm28 + clm29) / 2 + 1 * txm2_3V, (rw44 + rw45) / 2 + txm2_3H, stringFormat1)
                myGraphics.DrawString("[N/m  ]", New Font(print_str_font, txm_m), Brushes.Black, (clm29 + clm30) / 2, (rw44 + rw45) / 2, stringFormat1)
                myGraphics.DrawString("2", New Font(print_str_font, fontsize2), Brushes.Black, (clm29 + clm30) / 2 + 3 * txm2_3V, (rw44 + rw45) / 2 + txm2_3H, stringFormat1)
                myGraphics.DrawString("[m  ]", New Font(print_str_font, txm_m), Brushes.Black, (clm30 + clm31) / 2, (rw44 + rw45) / 2, stringFormat1)
                myGraphics.DrawString("2", New Font(print_str_font, fontsize2), Brushes.Black, (clm30 + clm31) / 2 + 1 * txm2_3V, (rw44 + rw45) / 2 + txm2_3H, stringFormat1)
                If WelbeRa.OptSelected_No = 2 Then '開放ではない部位
                    myGraphics.DrawString("[N/m  ]", New Font(print_str_font, txm_m), Brushes.Black, (clm31 + clm32) / 2, (rw44 + rw45) / 2, stringFormat1)
                    myGraphics.DrawString("2", New Font(print_str_font, fontsize2), Brushes.Black, (clm31 + clm32) / 2 + 3 * txm2_3V, (rw44 + rw45) / 2 + txm2_3H, stringFormat1)
                    myGraphics.DrawString("[m  ]", New Font(print_str_font, txm_m), Brushes.Black, (clm32 + clm33) / 2, (rw44 + rw45) / 2, stringFormat1)
                    myGraphics.DrawString("2", New Font(print_str_font, fontsize2), Brushes.Black, (clm32 + clm33) / 2 + 1 * txm2_3V, (rw44 + rw45) / 2 + txm2_3H, stringFormat1)
                End If


                ' The negative header mirrors the positive one exactly 300 px lower (rw56 − rw41 =
                ' 940 − 640). The titles are drawn at y 950, the sub-header at 970 and the units
                ' at 1010.
                myGraphics.DrawString("負圧（中央部）", New Font(print_str_font, txm_m), Brushes.Black, (clm27 + clm29) / 2, (rw56 + rw57) / 2, stringFormat1)

                If WelbeRa.OptSelected_No = 1 Then '開放
                    myGraphics.DrawString("負圧（隅角部I）", New Font(print_str_font, txm_m), Brushes.Black, (clm29 + clm31) / 2, (rw56 + rw57) / 2, stringFormat1)
                ElseIf WelbeRa.OptSelected_No = 2 Then
                    myGraphics.DrawString("負圧（部位I）", New Font(print_str_font, txm_m), Brushes.Black, (clm29 + clm31) / 2, (rw56 + rw57) / 2, stringFormat1)
                    myGraphics.DrawString("負圧（部位II）", New Font(print_str_font, txm_m), Brushes.Black, (clm31 + clm33) / 2, (rw56 + rw57) / 2, stringFormat1)
                End If

                myGraphics.DrawString("設計荷重", New Font(print_str_font, txm_m), Brushes.Black, (clm27 + clm28) / 2, (rw57 + rw58) / 2, stringFormat1)
                myGraphics.DrawString("面積", New Font(print_str_font, txm_m), Brushes.Black, (clm28 + clm29) / 2, (rw57 + rw58) / 2, stringFormat1)
                myGraphics.DrawString("設計荷重", New Font(print_str_font, txm_m), Brushes.Black, (clm29 + clm30) / 2, (rw57 + rw58) / 2, stringFormat1)
                myGraphics.DrawString("面積", New Font(print_str_font, txm_m), Brushes.Black, (clm30 + clm31) / 2, (rw57 + rw58) / 2, stringFormat1)
                If WelbeRa.OptSelected_No = 2 Then '開放ではない部位
                    myGraphics.DrawString("設計荷重", New Font(print_str_font, txm_m), Brushes.Black, (clm31 + clm32) / 2, (rw57 + rw58) / 2, stringFormat1)
                    myGraphics.DrawString("面積", New Font(print_str_font, txm_m), Brushes.Black, (clm32 + clm33) / 2, (rw57 + rw58) / 2, stringFormat1)

                End If

                ' The same 3 × 4 and 1 × 4 shifts put each unit's "2" at y 1010 − 3 = 1007.
                myGraphics.DrawString("[N/m  ]", New Font(print_str_font, txm_m), Brushes.Black, (clm27 + clm28) / 2, (rw59 + rw60) / 2, stringFormat1)
                myGraphics.DrawString("2", New Font(print_str_font, fontsize2), Brushes.Black, (clm27 + clm28) / 2 + 3 * txm2_3V, (rw59 + rw60) / 2 + txm2_3H, stringFormat1)
                myGraphics.DrawString("[m  ]", New Font(print_str_font, txm_m), Brushes.Black, (clm28 + clm29) / 2, (rw59 + rw60) / 2, stringFormat1)
                myGraphics.DrawString("2", New Font(print_str_font, fontsize2), Brushes.Black, (clm28 + clm29) / 2 + 1 * txm2_3V, (rw59 + rw60) / 2 + txm2_3H, stringFormat1)
                myGraphics.DrawString("[N/m  ]", New Font(print_str_font, txm_m), Brushes.Black, (clm29 + clm30) / 2, (rw59 + rw60) / 2, stringFormat1)
                myGraphics.DrawString("2", New Font(print_str_font, fontsize2), Brushes.Black, (clm29 + clm30) / 2 + 3 * txm2_3V, (rw59 + rw60) / 2 + txm2_3H, stringFormat1)
                myGraphics.DrawString("[m  ]", New Font(print_str_font, txm_m), Brushes.Black, (clm30 + clm31) / 2, (rw59 + rw60) / 2, stringFormat1)
                myGraphics.DrawString("2", New Font(print_str_font, fontsize2), Brushes.Black, (clm30 + clm31) / 2 + 1 * txm2_3V, (rw59 + rw60) / 2 + txm2_3H, stringFormat1)
                If WelbeRa.OptSelected_No = 2 Then '開放ではない部位
                    myGraphics.DrawString("[N/m  ]", New Font(print_str_font, txm_m), Brushes.Black, (clm31 + clm32) / 2, (rw59 + rw60) / 2, stringFormat1)
                    myGraphics.DrawString("2", New Font(print_str_font, fontsize2), Brushes.Black, (clm31 + clm32) / 2 + 3 * txm2_3V, (rw59 + rw60) / 2 + txm2_3H, stringFormat1)
                    myGraphics.DrawString("[m  ]", New Font(print_str_font, txm_m), Brushes.Black, (clm32 + clm33) / 2, (rw59 + rw60) / 2, stringFormat1)
                    myGraphics.DrawString("2", New Font(print_str_font, fontsize2), Brushes.Black, (clm32 + clm33) / 2 + 1 * txm2_3V, (rw59 + rw60) / 2 + txm2_3H, stringFormat1)
                End If

                ' iin selects the pressure case in ReqArea's last index: 0 to 2 are positive (SC,
                ' S1, S2) and 3 to 5 negative (HC, H1, H2). k picks the glass row, and i and the
                ' second index are 0. SC_P and the other loads are single values, so each drawn
                ' row repeats the same loads while the required areas change with the makeup.
                i = 0 : j = 0 : k = 0
                ' A row is filled only when Calc_Flag(0, k) is 1, the same flag that gated glass
                ' row k. A blank makeup row above therefore leaves a blank load row here.
                If WelbeRa.Calc_Flag(0, 0) = 1 Then

                    iin = 0
                    ' CStr converts with the current culture's default number formatting, so loads
                    ' and areas show whatever digits the stored values carry.
                    myGraphics.DrawString(CStr(WelbeRa.SC_P), New Font(print_str_font, txm_m), Brushes.Black, (clm27 + clm28) / 2, (rw45 + rw47) / 2, stringFormat1)         '設計荷重
                    myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm28 + clm29) / 2, (rw45 + rw47) / 2, stringFormat1) '所要面積
                    iin = 1
                    myGraphics.DrawString(CStr(WelbeRa.S1_P), New Font(print_str_font, txm_m), Brushes.Black, (clm29 + clm30) / 2, (rw45 + rw47) / 2, stringFormat1)          '設計荷重
                    myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm30 + clm31) / 2, (rw45 + rw47) / 2, stringFormat1) '所要面積
                    ' The S2 and H2 cells are filled only for option 2, matching the third-pair
                    ' headers that only option 2 writes.
                    If WelbeRa.OptSelected_No = 2 Then '開放ではない部位
                        iin = 2
                        myGraphics.DrawString(CStr(WelbeRa.S2_P), New Font(print_str_font, txm_m), Brushes.Black, (clm31 + clm32) / 2, (rw45 + rw47) / 2, stringFormat1)          '設計荷重
                        myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm32 + clm33) / 2, (rw45 + rw47) / 2, stringFormat1) '所要面積
                    End If

                    iin = 3
                    ' Negative values for row 1 sit at y (1020 + 1060) / 2 = 1040, directly below
                    ' the positive ones at 740.
                    myGraphics.DrawString(CStr(WelbeRa.HC_P), New Font(print_str_font, txm_m), Brushes.Black, (clm27 + clm28) / 2, (rw60 + rw62) / 2, stringFormat1)         '設計荷重
                    myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm28 + clm29) / 2, (rw60 + rw62) / 2, stringFormat1) '所要面積
                    iin = 4
                    myGraphics.DrawString(CStr(WelbeRa.H1_P), New Font(print_str_font, txm_m), Brushes.Black, (clm29 + clm30) / 2, (rw60 + rw62) / 2, stringFormat1)         '設計荷重
                    myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm30 + clm31) / 2, (rw60 + rw62) / 2, stringFormat1) '所要面積
                    If WelbeRa.OptSelected_No = 2 Then '開放ではない部位
                        iin = 5
                        myGraphics.DrawString(CStr(WelbeRa.H2_P), New Font(print_str_font, txm_m), Brushes.Black, (clm31 + clm32) / 2, (rw60 + rw62) / 2, stringFormat1)         '設計荷重
                        myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm32 + clm33) / 2, (rw60 + rw62) / 2, stringFormat1) '所要面積
                    End If

                End If

                ' Row 2 (k = 1) fills y 780 in the positive table and y 1080 in the negative
                ' table.
                i = 0 : j = 0 : k = 1
                If WelbeRa.Calc_Flag(0, 1) = 1 Then
                    iin = 0
                    myGraphics.DrawString(CStr(WelbeRa.SC_P), New Font(print_str_font, txm_m), Brushes.Black, (clm27 + clm28) / 2, (rw47 + rw49) / 2, stringFormat1)         '設計荷重
                    myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm28 + clm29) / 2, (rw47 + rw49) / 2, stringFormat1) '所要面積
                    iin = 1
                    myGraphics.DrawString(CStr(WelbeRa.S1_P), New Font(print_str_font, txm_m), Brushes.Black, (clm29 + clm30) / 2, (rw47 + rw49) / 2, stringFormat1)          '設計荷重
                    myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm30 + clm31) / 2, (rw47 + rw49) / 2, stringFormat1) '所要面積
                    If WelbeRa.OptSelected_No = 2 Then '開放ではない部位
                        iin = 2
                        myGraphics.DrawString(CStr(WelbeRa.S2_P), New Font(print_str_font, txm_m), Brushes.Black, (clm31 + clm32) / 2, (rw47 + rw49) / 2, stringFormat1)          '設計荷重
                        myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm32 + clm33) / 2, (rw47 + rw49) / 2, stringFormat1) '所要面積
                    End If

                    iin = 3
                    myGraphics.DrawString(CStr(WelbeRa.HC_P), New Font(print_str_font, txm_m), Brushes.Black, (clm27 + clm28) / 2, (rw62 + rw64) / 2, stringFormat1)         '設計荷重
                    myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm28 + clm29) / 2, (rw62 + rw64) / 2, stringFormat1) '所要面積
                    iin = 4
                    myGraphics.DrawString(CStr(WelbeRa.H1_P), New Font(print_str_font, txm_m), Brushes.Black, (clm29 + clm30) / 2, (rw62 + rw64) / 2, stringFormat1)         '設計荷重
                    myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm30 + clm31) / 2, (rw62 + rw64) / 2, stringFormat1) '所要面積
                    If WelbeRa.OptSelected_No = 2 Then '開放ではない部位
                        iin = 5
                        myGraphics.DrawString(CStr(WelbeRa.H2_P), New Font(print_str_font, txm_m), Brushes.Black, (clm31 + clm32) / 2, (rw62 + rw64) / 2, stringFormat1)         '設計荷重
                        myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm32 + clm33) / 2, (rw62 + rw64) / 2, stringFormat1) '所要面積
                    End If
                End If

                ' Row 3 (k = 2) fills y 820 and 1120.
                i = 0 : j = 0 : k = 2

                If WelbeRa.Calc_Flag(0, 2) = 1 Then
                    iin = 0
                    myGraphics.DrawString(CStr(WelbeRa.SC_P), New Font(print_str_font, txm_m), Brushes.Black, (clm27 + clm28) / 2, (rw49 + rw51) / 2, stringFormat1)         '設計荷重
                    myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm28 + clm29) / 2, (rw49 + rw51) / 2, stringFormat1) '所要面積
                    iin = 1
                    myGraphics.DrawString(CStr(WelbeRa.S1_P), New Font(print_str_font, txm_m), Brushes.Black, (clm29 + clm30) / 2, (rw49 + rw51) / 2, stringFormat1)          '設計荷重
                    myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm30 + clm31) / 2, (rw49 + rw51) / 2, stringFormat1) '所要面積
                    If WelbeRa.OptSelected_No = 2 Then '開放ではない部位
                        iin = 2
                        myGraphics.DrawString(CStr(WelbeRa.S2_P), New Font(print_str_font, txm_m), Brushes.Black, (clm31 + clm32) / 2, (rw49 + rw51) / 2, stringFormat1)          '設計荷重
                        myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm32 + clm33) / 2, (rw49 + rw51) / 2, stringFormat1) '所要面積
                    End If

                    iin = 3
                    myGraphics.DrawString(CStr(WelbeRa.HC_P), New Font(print_str_font, txm_m), Brushes.Black, (clm27 + clm28) / 2, (rw64 + rw66) / 2, stringFormat1)         '設計荷重
                    myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm28 + clm29) / 2, (rw64 + rw66) / 2, stringFormat1) '所要面積
                    iin = 4
                    myGraphics.DrawString(CStr(WelbeRa.H1_P), New Font(print_str_font, txm_m), Brushes.Black, (clm29 + clm30) / 2, (rw64 + rw66) / 2, stringFormat1)         '設計荷重
                    myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm30 + clm31) / 2, (rw64 + rw66) / 2, stringFormat1) '所要面積
                    If WelbeRa.OptSelected_No = 2 Then '開放ではない部位
                        iin = 5
                        myGraphics.DrawString(CStr(WelbeRa.H2_P), New Font(print_str_font, txm_m), Brushes.Black, (clm31 + clm32) / 2, (rw64 + rw66) / 2, stringFormat1)         '設計荷重
                        myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm32 + clm33) / 2, (rw64 + rw66) / 2, stringFormat1) '所要面積
                    End If
                End If

                ' Row 4 (k = 3) fills y 860 and 1160.
                i = 0 : j = 0 : k = 3
                If WelbeRa.Calc_Flag(0, 3) = 1 Then
                    iin = 0
                    myGraphics.DrawString(CStr(WelbeRa.SC_P), New Font(print_str_font, txm_m), Brushes.Black, (clm27 + clm28) / 2, (rw51 + rw53) / 2, stringFormat1)         '設計荷重
                    myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm28 + clm29) / 2, (rw51 + rw53) / 2, stringFormat1) '所要面積
                    iin = 1
                    myGraphics.DrawString(CStr(WelbeRa.S1_P), New Font(print_str_font, txm_m), Brushes.Black, (clm29 + clm30) / 2, (rw51 + rw53) / 2, stringFormat1)          '設計荷重
                    myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm30 + clm31) / 2, (rw51 + rw53) / 2, stringFormat1) '所要面積
                    If WelbeRa.OptSelected_No = 2 Then '開放ではない部位
                        iin = 2
                        myGraphics.DrawString(CStr(WelbeRa.S2_P), New Font(print_str_font, txm_m), Brushes.Black, (clm31 + clm32) / 2, (rw51 + rw53) / 2, stringFormat1)          '設計荷重
                        myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm32 + clm33) / 2, (rw51 + rw53) / 2, stringFormat1) '所要面積
                    End If

                    iin = 3
                    myGraphics.DrawString(CStr(WelbeRa.HC_P), New Font(print_str_font, txm_m), Brushes.Black, (clm27 + clm28) / 2, (rw66 + rw68) / 2, stringFormat1)         '設計荷重
                    myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm28 + clm29) / 2, (rw66 + rw68) / 2, stringFormat1) '所要面積
                    iin = 4
                    myGraphics.DrawString(CStr(WelbeRa.H1_P), New Font(print_str_font, txm_m), Brushes.Black, (clm29 + clm30) / 2, (rw66 + rw68) / 2, stringFormat1)         '設計荷重
                    myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm30 + clm31) / 2, (rw66 + rw68) / 2, stringFormat1) '所要面積
                    If WelbeRa.OptSelected_No = 2 Then '開放ではない部位
                        iin = 5
                        myGraphics.DrawString(CStr(WelbeRa.H2_P), New Font(print_str_font, txm_m), Brushes.Black, (clm31 + clm32) / 2, (rw66 + rw68) / 2, stringFormat1)         '設計荷重
                        myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm32 + clm33) / 2, (rw66 + rw68) / 2, stringFormat1) '所要面積
                    End If
                End If
                ' Row 5 (k = 4) fills y 900 and 1200, the last rows before the bottom rules at 920
                ' and 1220.
                i = 0 : j = 0 : k = 4
                If WelbeRa.Calc_Flag(0, 4) = 1 Then
                    iin = 0
                    myGraphics.DrawString(CStr(WelbeRa.SC_P), New Font(print_str_font, txm_m), Brushes.Black, (clm27 + clm28) / 2, (rw53 + rw55) / 2, stringFormat1)         '設計荷重
                    myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm28 + clm29) / 2, (rw53 + rw55) / 2, stringFormat1) '所要面積
                    iin = 1
                    myGraphics.DrawString(CStr(WelbeRa.S1_P), New Font(print_str_font, txm_m), Brushes.Black, (clm29 + clm30) / 2, (rw53 + rw55) / 2, stringFormat1)          '設計荷重
                    myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm30 + clm31) / 2, (rw53 + rw55) / 2, stringFormat1) '所要面積
                    If WelbeRa.OptSelected_No = 2 Then '開放ではない部位
                        iin = 2
                        myGraphics.DrawString(CStr(WelbeRa.S2_P), New Font(print_str_font, txm_m), Brushes.Black, (clm31 + clm32) / 2, (rw53 + rw55) / 2, stringFormat1)          '設計荷重
                        myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm32 + clm33) / 2, (rw53 + rw55) / 2, stringFormat1) '所要面積
                    End If

                    iin = 3
                    myGraphics.DrawString(CStr(WelbeRa.HC_P), New Font(print_str_font, txm_m), Brushes.Black, (clm27 + clm28) / 2, (rw68 + rw70) / 2, stringFormat1)         '設計荷重
                    myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm28 + clm29) / 2, (rw68 + rw70) / 2, stringFormat1) '所要面積
                    iin = 4
                    myGraphics.DrawString(CStr(WelbeRa.H1_P), New Font(print_str_font, txm_m), Brushes.Black, (clm29 + clm30) / 2, (rw68 + rw70) / 2, stringFormat1)         '設計荷重
                    myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm30 + clm31) / 2, (rw68 + rw70) / 2, stringFormat1) '所要面積
                    If WelbeRa.OptSelected_No = 2 Then '開放ではない部位
                        iin = 5
                        myGraphics.DrawString(CStr(WelbeRa.H2_P), New Font(print_str_font, txm_m), Brushes.Black, (clm31 + clm32) / 2, (rw68 + rw70) / 2, stringFormat1)         '設計荷重
                        myGraphics.DrawString(CStr(WelbeRa.ReqArea(i, 0, k, iin)), New Font(print_str_font, txm_m), Brushes.Black, (clm32 + clm33) / 2, (rw68 + rw70) / 2, stringFormat1) '所要面積
                    End If
                End If

                '罫線
                myGraphics.DrawLine(New Pen(Color.Black), clm26, rw41, clm33, rw41)
                ' The rw42 and rw57 rules start at clm27, leaving the "No." header cell unbroken.
                ' There is no rule at rw43, rw44, rw58 or rw59, so sub-header and units share one
                ' header cell; data rules follow every two steps.
                myGraphics.DrawLine(New Pen(Color.Black), clm27, rw42, clm33, rw42)
                myGraphics.DrawLine(New Pen(Color.Black), clm26, rw45, clm33, rw45)
                myGraphics.DrawLine(New Pen(Color.Black), clm26, rw47, clm33, rw47)
                myGraphics.DrawLine(New Pen(Color.Black), clm26, rw49, clm33, rw49)
                myGraphics.DrawLine(New Pen(Color.Black), clm26, rw51, clm33, rw51)
                myGraphics.DrawLine(New Pen(Color.Black), clm26, rw53, clm33, rw53)
                myGraphics.DrawLine(New Pen(Color.Black), clm26, rw55, clm33, rw55)
                myGraphics.DrawLine(New Pen(Color.Black), clm26, rw56, clm33, rw56)
                myGraphics.DrawLine(New Pen(Color.Black), clm27, rw57, clm33, rw57)
                myGraphics.DrawLine(New Pen(Color.Black), clm26, rw60, clm33, rw60)
                myGraphics.DrawLine(New Pen(Color.Black), clm26, rw62, clm33, rw62)
                myGraphics.DrawLine(New Pen(Color.Black), clm26, rw64, clm33, rw64)
                myGraphics.DrawLine(New Pen(Color.Black), clm26, rw66, clm33, rw66)
                myGraphics.DrawLine(New Pen(Color.Black), clm26, rw68, clm33, rw68)
                myGraphics.DrawLine(New Pen(Color.Black), clm26, rw70, clm33, rw70)
                ' Vertical rules for the positive table run from rw41 to rw55 only, leaving the
                ' 20-px band to rw56 open. The group edges clm27, clm29, clm31 and clm33 start at
                ' the title row, and the load/area dividers clm28, clm30 and clm32 start at rw42,
                ' below each group title. The third pair is ruled for option 1 as well, where it
                ' stays empty.
                myGraphics.DrawLine(New Pen(Color.Black), clm26, rw41, clm26, rw55)
                myGraphics.DrawLine(New Pen(Color.Black), clm27, rw41, clm27, rw55)
                myGraphics.DrawLine(New Pen(Color.Black), clm28, rw42, clm28, rw55)
                myGraphics.DrawLine(New Pen(Color.Black), clm29, rw41, clm29, rw55)
                myGraphics.DrawLine(New Pen(Color.Black), clm30, rw42, clm30, rw55)
                myGraphics.DrawLine(New Pen(Color.Black), clm31, rw41, clm31, rw55)
                myGraphics.DrawLine(New Pen(Color.Black), clm32, rw42, clm32, rw55)
                myGraphics.DrawLine(New Pen(Color.Black), clm33, rw41, clm33, rw55)

                ' The negative table gets the same set of verticals, shifted to run from rw56 to
                ' rw70.
                myGraphics.DrawLine(New Pen(Color.Black), clm26, rw56, clm26, rw70)
                myGraphics.DrawLine(New Pen(Color.Black), clm27, rw56, clm27, rw70)
                myGraphics.DrawLine(New Pen(Color.Black), clm28, rw57, clm28, rw70)
                myGraphics.DrawLine(New Pen(Color.Black), clm29, rw56, clm29, rw70)
                myGraphics.DrawLine(New Pen(Color.Black), clm30, rw57, clm30, rw70)
                myGraphics.DrawLine(New Pen(Color.Black), clm31, rw56, clm31, rw70)
                myGraphics.DrawLine(New Pen(Color.Black), clm32, rw57, clm32, rw70)
                myGraphics.DrawLine(New Pen(Color.Black), clm33, rw56, clm33, rw70)
        End Select

        ' The peak table's rows run from rw101 = 0 + 180 = 180 to rw104 = 240. Its bottom rule
        ' therefore lines up with the heading table's bottom at rw26 = 240.
        Dim rw101 As Single = tym + rwm_notes_R
        Dim rw102 As Single = rw101 + 1 * rwm_notes_C
        Dim rw103 As Single = rw101 + 2 * rwm_notes_C
        Dim rw104 As Single = rw101 + 3 * rwm_notes_C
        ' The columns come out at 645, 745, 805, 865 and 925, starting 15 px right of the heading
        ' table's edge at 630.
        Dim clm42 As Single = txm + txm_glass
        Dim clm43 As Single = clm42 + clm_peak1
        Dim clm44 As Single = clm43 + rwm_peak1
        Dim clm45 As Single = clm44 + rwm_peak2
        Dim clm46 As Single = clm45 + rwm_peak3
        Select Case WelbeRa.OptSelected_No
            Case 1, 2

                myGraphics.DrawString("ピーク風力係数", New Font(print_str_font, txm_m), Brushes.Black, (clm42 + clm43) / 2, (rw101 + rw102) / 2, stringFormat1)
                myGraphics.DrawString("中央部", New Font(print_str_font, txm_m), Brushes.Black, (clm43 + clm44) / 2, (rw101 + rw102) / 2, stringFormat1)

                If WelbeRa.OptSelected_No = 1 Then
                    myGraphics.DrawString("隅角部", New Font(print_str_font, txm_m), Brushes.Black, (clm44 + clm45) / 2, (rw101 + rw102) / 2, stringFormat1)
                ElseIf WelbeRa.OptSelected_No = 2 Then
                    myGraphics.DrawString("部位 I", New Font(print_str_font, txm_m), Brushes.Black, (clm44 + clm45) / 2, (rw101 + rw102) / 2, stringFormat1)
                    myGraphics.DrawString("部位 II", New Font(print_str_font, txm_m), Brushes.Black, (clm45 + clm46) / 2, (rw101 + rw102) / 2, stringFormat1)
                End If

                ' The positive row is centred at y 210 and the negative row at 230.
                myGraphics.DrawString("正圧時", New Font(print_str_font, txm_m), Brushes.Black, (clm42 + clm43) / 2, (rw102 + rw103) / 2, stringFormat1)
                myGraphics.DrawString("負圧時", New Font(print_str_font, txm_m), Brushes.Black, (clm42 + clm43) / 2, (rw103 + rw104) / 2, stringFormat1)

                ' The coefficients come from prebuilt text fields (*_CGpeak_txt) and are drawn
                ' exactly as stored; this method does no number formatting for them.
                myGraphics.DrawString(WelbeRa.SC_CGpeak_txt, New Font(print_str_font, txm_m), Brushes.Black, (clm43 + clm44) / 2, (rw102 + rw103) / 2, stringFormat1)
                myGraphics.DrawString(CStr(WelbeRa.S1_CGpeak_txt), New Font(print_str_font, txm_m), Brushes.Black, (clm44 + clm45) / 2, (rw102 + rw103) / 2, stringFormat1)
                If WelbeRa.OptSelected_No = 2 Then '開放ではない部位
                    myGraphics.DrawString(CStr(WelbeRa.S2_CGpeak_txt), New Font(print_str_font, txm_m), Brushes.Black, (clm45 + clm46) / 2, (rw102 + rw103) / 2, stringFormat1)
                End If

                myGraphics.DrawString(WelbeRa.HC_CGpeak_txt, New Font(print_str_font, txm_m), Brushes.Black, (clm43 + clm44) / 2, (rw103 + rw104) / 2, stringFormat1)
                myGraphics.DrawString(CStr(WelbeRa.H1_CGpeak_txt), New Font(print_str_font, txm_m), Brushes.Black, (clm44 + clm45) / 2, (rw103 + rw104) / 2, stringFormat1)
                If WelbeRa.OptSelected_No = 2 Then '開放ではない部位
                    myGraphics.DrawString(CStr(WelbeRa.H2_CGpeak_txt), New Font(print_str_font, txm_m), Brushes.Black, (clm45 + clm46) / 2, (rw103 + rw104) / 2, stringFormat1)
                End If

                '罫線
                myGraphics.DrawLine(New Pen(Color.Black, 2), clm42, rw101, clm46, rw101)
                ' 2-px rules at rw101 and rw104 frame the top and bottom, with thin rules between
                ' the header and the two rows.
                myGraphics.DrawLine(New Pen(Color.Black), clm42, rw102, clm46, rw102)
                myGraphics.DrawLine(New Pen(Color.Black), clm42, rw103, clm46, rw103)
                myGraphics.DrawLine(New Pen(Color.Black, 2), clm42, rw104, clm46, rw104)

                ' Verticals are drawn only at clm43, clm44 and clm45, so the table has no left or
                ' right border line and the clm45–clm46 column is open for option 1.
                myGraphics.DrawLine(New Pen(Color.Black), clm43, rw101, clm43, rw104)
                myGraphics.DrawLine(New Pen(Color.Black), clm44, rw101, clm44, rw104)
                myGraphics.DrawLine(New Pen(Color.Black), clm45, rw101, clm45, rw104)

                'ピーク風力係数の画像挿入
                If WelbeRa.OptSelected_No = 1 Then
                    ' For option 1 the image goes at x 645 + 2 × 20 = 685, y 200 − 9 × 20 = 20,
                    ' scaled to 96 × 160, so its bottom edge meets the table's top at 180.
                    ' Graphics.DrawImage throws ArgumentNullException for a Nothing image, so the
                    ' picture box must already hold one.
                    Dim imgsc As Image = Result_image.BlindPictureBox.Image
                    myGraphics.DrawImage(imgsc, clm42 + 2 * rwm_notes_C, rw102 - 9 * rwm_notes_C, SCpic_w, SCpic_h)
                ElseIf WelbeRa.OptSelected_No = 2 Then
                    ' For option 2 the image goes at x 645, y 180 − 180 = 0, scaled to 292 × 132,
                    ' so it fills y 0–132 above the table.
                    Dim img As Image = Result_image.BalconyPictureBox.Image
                    myGraphics.DrawImage(img, clm42, rw101 - 9 * rwm_notes_C, S1pic_w, S1pic_h)
                End If

                '注記事項の枠組み
                Dim img_GAbbrG As Image = Result_image.GlassAbbrGPictureBox.Image
                ' The third image is drawn for both options at x 645 + 20 = 665, y 180 + 4 × 20 =
                ' 260, scaled to 240 × 360. That puts it over y 260–620, level with the glass
                ' table from its top rule rw27 to its bottom rule rw40.
                myGraphics.DrawImage(img_GAbbrG, clm42 + rwm_notes_C, rw101 + 4 * rwm_notes_C, S2pic_w, S2pic_h)

        End Select

        ' The notes start at rw105 = 1220 + 20 = 1240, measured from rw70 whether or not the load
        ' tables were drawn; clm47 = 10.
        Dim rw105 As Single = rw70 + tym_conditions
        Dim clm47 As Single = txm + txm_conditions

        ' i1 counts note lines, and line n sits at y 1240 + n × 20. Labels go at x 10 and note
        ' text at 10 + 70 = 80, so 計算方法 shares its line with Notes(1). The indices are read in the
        ' order 1, 0, 4, 9, 10.
        Dim i1 As Integer = 0
        myGraphics.DrawString("計算方法", New Font(print_str_font, txm_m2), Brushes.Black, clm47, rw105 + i1 * clm_conditions)
        myGraphics.DrawString(WelbeRa.Notes(1), New Font(print_str_font, txm_m2), Brushes.Black, clm47 + pitch_conditions, rw105 + i1 * clm_conditions)

        i1 += 1
        myGraphics.DrawString(WelbeRa.Notes(0), New Font(print_str_font, txm_m2), Brushes.Black, clm47 + pitch_conditions, rw105 + i1 * clm_conditions)
        i1 += 1
        myGraphics.DrawString(WelbeRa.Notes(4), New Font(print_str_font, txm_m2), Brushes.Black, clm47 + pitch_conditions, rw105 + i1 * clm_conditions)
        i1 += 1
        myGraphics.DrawString(WelbeRa.Notes(9), New Font(print_str_font, txm_m2), Brushes.Black, clm47 + pitch_conditions, rw105 + i1 * clm_conditions)
        i1 += 1
        myGraphics.DrawString(WelbeRa.Notes(10), New Font(print_str_font, txm_m2), Brushes.Black, clm47 + pitch_conditions, rw105 + i1 * clm_conditions)
        i1 += 1
        ' ご注意 is drawn at i1 = 5 (y 1340) and shares that line with the first caution text:
        ' Notes(20) for option 2, or Notes(17) for any other option.
        myGraphics.DrawString("ご注意", New Font(print_str_font, txm_m2), Brushes.Black, clm47, rw105 + i1 * clm_conditions)
        If WelbeRa.OptSelected_No = 2 Then
            ' Option 2 inserts Notes(20) and Notes(21) first, pushing Notes(17) to Notes(19) down
            ' two lines.
            myGraphics.DrawString(WelbeRa.Notes(20), New Font(print_str_font, txm_m2), Brushes.Black, clm47 + pitch_conditions, rw105 + i1 * clm_conditions)
            i1 += 1
            myGraphics.DrawString(WelbeRa.Notes(21), New Font(print_str_font, txm_m2), Brushes.Black, clm47 + pitch_conditions, rw105 + i1 * clm_conditions)
            i1 += 1
        End If
        myGraphics.DrawString(WelbeRa.Notes(17), New Font(print_str_font, txm_m2), Brushes.Black, clm47 + pitch_conditions, rw105 + i1 * clm_conditions)
        i1 += 1
        myGraphics.DrawString(WelbeRa.Notes(18), New Font(print_str_font, txm_m2), Brushes.Black, clm47 + pitch_conditions, rw105 + i1 * clm_conditions)
        i1 += 1
        myGraphics.DrawString(WelbeRa.Notes(19), New Font(print_str_font, txm_m2), Brushes.Black, clm47 + pitch_conditions, rw105 + i1 * clm_conditions)
        i1 += 1


        ' After the last increment, i1 counts every drawn line, so sheet_h is the bottom of the
        ' last note's line. Option 2 ends with i1 = 10, giving 1240 + 200 = 1440; any other option
        ' ends with i1 = 8, giving 1400.
        Dim sheet_h As Single = rw105 + i1 * clm_conditions

        ' The box becomes 1030 × 1440 or 1030 × 1400; both values are whole numbers, so CInt
        ' changes nothing. Resizing the box leaves myBitmap at the size read at the start.
        ReqAreaPictureBox.Size = New Size(CInt(pw_A4), CInt(sheet_h))


        ' The Graphics is disposed before the bitmap is handed over, so all drawing is finished.
        ' The bitmap itself stays alive because the box displays it from here on.
        myGraphics.Dispose()        'ｸﾞﾗﾌｨｯｸｽ オブジェクトを解放


        ' Assigning the finished bitmap last means the box never shows a partly drawn sheet, and
        ' each call replaces the previous image as a whole.
        ReqAreaPictureBox.Image = myBitmap     '画像表示

    End Sub

End Class
