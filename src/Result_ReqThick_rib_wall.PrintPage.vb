Imports System.Drawing.Printing

Partial Public Class Result_ReqThick_rib_wall
    Inherits Form

    ''' <summary>
    ''' Only pd_EndPrint sets this flag, and only the top of pd_PrintPage reads and clears it, so it
    ''' carries the end of one job into the next PrintPage call. It starts False. The first job a
    ''' form instance prints or previews therefore begins from the Static counter's own initial
    ''' value of 1, with no reset needed.
    ''' </summary>
    Private pd_JobEnded As Boolean = False

    ''' <summary>
    ''' Runs once per page. Each call reads the Static page counter and lays out every coordinate
    ''' again from the scale factor. It draws the heading block on page 1 only, then tables 1 and 2
    ''' for the same slice of rows, then the two images and the notes on page 1, and last it sets
    ''' HasMorePages and advances the counter. Its data comes from WelbeRa and from the members ns,
    ''' ne, nnn, c1, c2, ct, np, dispThickFlag and dispCalThickFlag, so their values at print time
    ''' decide what appears.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' A Static local in an instance method keeps its value between calls for this form
        ' instance. That is how the page number carries over from one PrintPage event to the
        ' next. The end of the method resets it, so the next print or preview starts again at
        ' page 1.
        Static ページ数 As Integer = 1 '  1ページ目を始点として設定

        ' EndPrint is raised however a job ends, also when it stops before its last page, so
        ' the first page of the next job always starts again at page 1.
        Dim pdoc As PrintDocument = TryCast(sender, PrintDocument)
        ' The handler is hooked from inside the page event, so no separate setup call is needed;
        ' the sender is the document being printed. When the sender is not a PrintDocument,
        ' nothing is hooked and pd_JobEnded is never set this way. Only the reset at the end of
        ' the method then brings the counter back to 1.
        If pdoc IsNot Nothing Then
            ' Removing before adding stops this subscription from growing even though the code
            ' runs on every page. Removing a handler that was never added does nothing, so the
            ' first page needs no special case. Without the RemoveHandler, a ten-page job would
            ' attach pd_EndPrint ten times.
            RemoveHandler pdoc.EndPrint, AddressOf pd_EndPrint
            AddHandler pdoc.EndPrint, AddressOf pd_EndPrint
        End If
        ' The counter is reset here rather than inside pd_EndPrint because a Static local can only
        ' be read or written inside its own method. The flag is the only way the end of a job
        ' reaches the counter.
        If pd_JobEnded Then
            ページ数 = 1
            ' The flag is cleared at once, so the reset applies only to the first page of a job.
            ' The later pages of the same job keep counting up from it.
            pd_JobEnded = False
        End If

        ' stringFormat1 centres text on the given point in both directions. That is why every
        ' call that passes it gives a cell midpoint, written as (left + right) / 2 and (top +
        ' bottom) / 2. Calls without it anchor the text at its top-left corner, as in the
        ' heading block and the notes.
        stringFormat1.Alignment = StringAlignment.Center
        ' stringFormat1 is not declared in this method and keeps its settings between calls.
        ' Setting both alignments on every page means the centred layout never depends on what was
        ' stored in it before.
        stringFormat1.LineAlignment = StringAlignment.Center

        ' Every distance and font size below is a design value multiplied by this factor, so
        ' changing it rescales the whole page. For example, Row_H = 50 × 0.64 = 32 and font_M
        ' = 10 × 0.64 = 6.4 points. k_h only feeds the fonts and OY; everything else uses k_w.
        Dim k_w As Single = 0.64
        Dim k_h As Single = 0.64

        Dim font_S As Single
        Dim font_M As Single
        Dim font_M_M As Single

        ' font_M (6.4) is the body size. font_S (5.12) is used for the "××" markers and the
        ' notes. font_M_M (5.248) is used only for roughness category 1.
        font_M = 10 * k_h
        font_M_M = 8.2 * k_h
        font_S = 8 * k_h

        ' Every Font in the method uses this family name at the sizes derived above. If the family
        ' is not installed, the Font constructor falls back to a default family with different
        ' glyph widths. No text is measured anywhere: every column width is a fixed design value
        ' times k_w.
        Dim MJGothic As String = "MS UI Gothic"

        ' These place the superscript "2" of m² and N/m². OY (4.48) is its font size, My_S
        ' (2.56) shifts it right, and My_L (−1.92) raises it.
        Dim OY, My_S, My_L, My_LL As Single '個別に設定
        OY = 7 * k_h
        My_S = 4 * k_w
        My_L = -3 * k_w
        My_LL = 20 * k_w

        ' This is the only size here stored on the form rather than in a local, so 1110 × 0.64 =
        ' 710.4 stays there after the page is drawn.
        PicBox_W = 1110 * k_w

        Dim top_m, left_m As Single
        ' top_m (50) is the x where every heading and table starts. left_m (45) is the y where
        ' the heading block starts.
        top_m = 50
        left_m = 45

        Dim offset_y As Single
        Dim offset_x As Single
        Dim offset_x1 As Single

        ' These three values are added to x positions. offset_y (51.2) is the label column
        ' measured from top_m, offset_x (128) is the next column, and offset_x1 (217.6) is the
        ' building-value column.
        offset_y = 80 * k_w
        offset_x = 200 * k_w
        offset_x1 = 340 * k_w

        Dim Moji_y As Single
        Dim Moji_x As Single

        ' Moji_y (12.8) is the heading row pitch. Moji_x (3.2) drops each heading text
        ' slightly below the rule of its row.
        Moji_y = 20 * k_w
        Moji_x = 5 * k_w

        Dim Moji_y_rb As Single
        Dim Moji_x_rb As Single

        Moji_y_rb = 0 * k_w
        ' Moji_x_rb (12.8) is the gap between the last heading rule and the top of table 1.
        ' Moji_y_rb shifts table 1 to the right of top_m and is 0 here.
        Moji_x_rb = 20 * k_w

        '表1（ガラス構成）の行と列
        Dim MojiY_T, Row_H, MojiY1_TS_k, MojiY2_TS_k As Single
        ' The table 1 header has three sub-rows of MojiY_T (12.8). Each data row is Row_H (32)
        ' tall, enough for two text lines.
        MojiY_T = 20 * k_w
        Row_H = 50 * k_w
        MojiY1_TS_k = 5 * k_w
        MojiY2_TS_k = 5 * k_w

        Dim No_Col_W, Kaisuu_Col_W, Takasa_Col_W, GW_Col_W, GH_Col_W, AREA_Col_W As Single
        ' These are table 1's first six column widths, in order: row number 32, floor 32, height
        ' above ground 38.4, then width, height and area at 32 each. They are read only in the x
        ' chain that starts at No_col, where each left edge is the sum of the widths before it.
        No_Col_W = 50 * k_w
        Kaisuu_Col_W = 50 * k_w
        Takasa_Col_W = 60 * k_w
        GW_Col_W = 50 * k_w
        GH_Col_W = 50 * k_w
        AREA_Col_W = 50 * k_w

        Dim GK_W1, GK_W2, GK_W3, GK_W4, GK_W5, GK_W6, GK_W7, GK_W8, GK_W9, GK_W10, GK_W11, Rib_Col_W As Single
        GK_W1 = 70 * k_w
        GK_W2 = 30 * k_w
        GK_W3 = 70 * k_w
        GK_W4 = 30 * k_w
        GK_W5 = 70 * k_w
        GK_W6 = 30 * k_w
        GK_W7 = 70 * k_w
        GK_W8 = 30 * k_w
        GK_W9 = 70 * k_w
        GK_W10 = 30 * k_w
        GK_W11 = 70 * k_w
        ' The rib column starts with no width. Only the support methods tested further down give
        ' it one, and every x position from Rib_col rightward is computed after that test.
        Rib_Col_W = 0 * k_w

        ' These widths lay out the make-up area as pane, gap, pane, gap, pane, gap, pane:
        ' 80-40-80-40-80-40-80 × 0.64, 281.6 in total. GK_W8 to GK_W11 are 0, so GK_col7 to
        ' GK_col10 and Rib_col share one x.
        GK_W1 = 80 * k_w
        GK_W2 = 40 * k_w
        GK_W3 = 80 * k_w
        GK_W4 = 40 * k_w
        GK_W5 = 80 * k_w
        GK_W6 = 40 * k_w
        GK_W7 = 80 * k_w
        GK_W8 = 0 * k_w
        GK_W9 = 0 * k_w
        GK_W10 = 0 * k_w
        GK_W11 = 0 * k_w

        ' Only Siji_No 3 to 6 give the rib column a width, 50 × 0.64 = 32. For any other
        ' support method Rib_end_col equals Rib_col, and the images placed from Rib_end_col
        ' move 32 to the left.
        If WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Or WelbeRa.Siji_No = 6 Then
            Rib_Col_W = 50 * k_w
        End If

        '表2（必要厚さ）の行と列
        Dim Left2_Offset, Top2_Offset, Head2_H, Row2_H, Row2_TS1, Row2_TS2 As Single
        ' With Left2_Offset at 0, table 2 starts at x = top_m = 50. The row-number and floor
        ' columns of both tables therefore share their edges at 50, 82 and 114.
        Left2_Offset = 0 * k_w
        ' Top2_Offset (12.8) is the gap above table 2. Its header has four sub-rows of Head2_H
        ' (12.8), and each data row is Row2_H (12.8), a single text line.
        Top2_Offset = 20 * k_w
        Head2_H = 20 * k_w
        Row2_H = 20 * k_w
        Row2_TS1 = 5 * k_w
        Row2_TS2 = 5 * k_w

        Dim No2_W, Kai2_W, W2_W, H2_W As Single
        Dim P_Ld_W, P_Al_W, P_T_W1, P_T_W2, P_T_W3, P_T_W4, P_T_W5, P_T_W6, P_Rb_W As Single
        Dim N_Ld_W, N_Al_W, N_T_W1, N_T_W2, N_T_W3, N_T_W4, N_T_W5, N_T_W6, N_Rb_W As Single
        Dim C_Ld_W, C_Al_W, C_T_W1, C_T_W2, C_T_W3, C_T_W4, C_T_W5, C_T_W6, C_Rb_W As Single
        Dim Pic_Offset As Single

        ' Each pressure block contains load 38.4, allowable 38.4, six thickness sub-columns
        ' (12.8, 6.4, 12.8, 12.8, 6.4, 12.8) and rib width 32, for 172.8 in total. The 6.4
        ' sub-columns hold the "-" separators.
        No2_W = 50 * k_w
        ' Table 2 has no height-above-ground or area column. After the row number and floor come
        ' only width and height, each 32 wide, so the first pressure block starts at 50 + 4 × 32 =
        ' 178.
        Kai2_W = 50 * k_w
        W2_W = 50 * k_w
        H2_W = 50 * k_w
        P_Ld_W = 60 * k_w
        P_Al_W = 60 * k_w
        P_T_W1 = 20 * k_w
        P_T_W2 = 10 * k_w
        P_T_W3 = 20 * k_w
        P_T_W4 = 20 * k_w
        P_T_W5 = 10 * k_w
        P_T_W6 = 20 * k_w
        P_Rb_W = 50 * k_w
        ' The negative general (N_) and corner (C_) sets repeat the positive block's widths value
        ' for value. Each block centres its cells between its own positions. Changing one set
        ' alone would keep its text inside its cells, but the three blocks would no longer be the
        ' same width.
        N_Ld_W = 60 * k_w
        N_Al_W = 60 * k_w
        N_T_W1 = 20 * k_w
        N_T_W2 = 10 * k_w
        N_T_W3 = 20 * k_w
        N_T_W4 = 20 * k_w
        N_T_W5 = 10 * k_w
        N_T_W6 = 20 * k_w
        N_Rb_W = 50 * k_w
        C_Ld_W = 60 * k_w
        C_Al_W = 60 * k_w
        C_T_W1 = 20 * k_w
        C_T_W2 = 10 * k_w
        C_T_W3 = 20 * k_w
        C_T_W4 = 20 * k_w
        C_T_W5 = 10 * k_w
        C_T_W6 = 20 * k_w
        C_Rb_W = 50 * k_w
        ' Pic_Offset (12.8) is the gap between the right edge of table 1 and the two images on
        ' page 1.
        Pic_Offset = 20 * k_w

        ' These are Integer, so each product is rounded when stored. For example, 210 × 0.64 =
        ' 134.4 becomes 134, and 240 × 0.64 = 153.6 becomes 154. Ge_Col_W × Kami_Col2_W (134 ×
        ' 95) sizes the wall image, and Shita_Col_W × Moji_Col_W (115 × 154) sizes the
        ' abbreviation image.
        Dim Kaisuu_col2_W, K_G_Size_Col_W, Ge_Col_W, Kami_Col2_W, Shita_Col_W, Moji_Col_W As Integer

        Kaisuu_col2_W = 149 * k_w
        K_G_Size_Col_W = 148 * k_w
        ' Assigning a Single product to an Integer rounds to the nearest whole number, and an
        ' exact half goes to the even neighbour. The image sizes can therefore differ from the
        ' unrounded products: 148 × 0.64 = 94.72 gives 95, and 180 × 0.64 = 115.2 gives 115.
        Ge_Col_W = 210 * k_w
        Kami_Col2_W = 148 * k_w
        Shita_Col_W = 180 * k_w
        Moji_Col_W = 240 * k_w

        Dim Note_Left, Note_Top, De_Line, Note_Indent As Single
        ' Notes start Note_Top (12.8) below table 2 and advance one De_Line (12.8) per line.
        ' Each text starts Note_Indent (44.8) to the right of its label.
        Note_Left = 0 * k_w
        Note_Top = 20 * k_w
        De_Line = 20 * k_w
        Note_Indent = 70 * k_w

        ' Later pages do not draw the heading block, so its row pitch and text drop are
        ' zeroed. All MojiY*_K then equal left_m (45), and table 1 starts at 45 + 12.8 = 57.8
        ' instead of under the heading.
        If ページ数 = 1 Then
            Moji_y = Moji_y
            Moji_x = Moji_x
        Else
            Moji_y = 0
            Moji_x = 0
        End If

        Dim MojiY1_K, MojiY2_K, MojiY3_K, MojiY4_K, MojiY5_K, MojiY6_K As Single
        Dim MojiY7_K, MojiY8_K, MojiY9_K, MojiY10_K, MojiY11_K, MojiY12_K As Single

        ' Heading row n sits at left_m + n × 12.8 on page 1, so MojiY1_K = 57.8 and MojiY12_K
        ' = 198.6. Table 1 hangs from MojiY12_K, so these values are needed on every page even
        ' though only page 1 draws the heading.
        MojiY1_K = left_m + 1 * Moji_y
        MojiY2_K = left_m + 2 * Moji_y
        MojiY3_K = left_m + 3 * Moji_y
        MojiY4_K = left_m + 4 * Moji_y
        MojiY5_K = left_m + 5 * Moji_y
        MojiY6_K = left_m + 6 * Moji_y
        MojiY7_K = left_m + 7 * Moji_y
        MojiY8_K = left_m + 8 * Moji_y
        MojiY9_K = left_m + 9 * Moji_y
        MojiY10_K = left_m + 10 * Moji_y
        MojiY11_K = left_m + 11 * Moji_y
        MojiY12_K = left_m + 12 * Moji_y

        Dim MojiX0_K, MojiX1_K, MojiX2_K As Single

        ' MojiX0_K = 50 + 51.2 = 101.2 holds the values of rows 1 to 3 and the labels of rows
        ' 4 to 11. MojiX1_K = 229.2 holds the building values. Every heading rule ends at
        ' MojiX2_K = 446.8.
        MojiX0_K = top_m + offset_y
        MojiX1_K = MojiX0_K + offset_x
        MojiX2_K = MojiX1_K + offset_x1

        ' The page counter alone decides whether the heading block is drawn; the rows this page
        ' prints play no part. Page 1 therefore shows the heading even when c1 is 0 and no data
        ' row fits under it.
        If ページ数 = 1 Then

            ' The building name is appended directly after the fixed title, at y = 45 + 3.2 =
            ' 48.2.
            e.Graphics.DrawString("板ガラスの耐風圧検討" & WelbeRa.Bldg_name, New Font(MJGothic, font_M), Brushes.Black, top_m, left_m + Moji_x)

            ' Row 4 carries two labels: "設計荷重" at top_m and "建設予定地" at MojiX0_K.
            e.Graphics.DrawString("検討部位", New Font(MJGothic, font_M), Brushes.Black, top_m, MojiY1_K + Moji_x)
            ' Rows 1 to 3 put the label at top_m and the value at MojiX0_K, 51.2 to the right. A
            ' label longer than that column runs into its value, because no width or clipping is
            ' given to DrawString.
            e.Graphics.DrawString("支持方法", New Font(MJGothic, font_M), Brushes.Black, top_m, MojiY2_K + Moji_x)
            e.Graphics.DrawString("計算内容", New Font(MJGothic, font_M), Brushes.Black, top_m, MojiY3_K + Moji_x)
            e.Graphics.DrawString("設計荷重", New Font(MJGothic, font_M), Brushes.Black, top_m, MojiY4_K + Moji_x)

            ' For rows 4 to 11 the label column moves to MojiX0_K and the value column to
            ' MojiX1_K, 128 further right. This gives the longer labels, such as the one for H,
            ' room before their values.
            e.Graphics.DrawString("建設予定地", New Font(MJGothic, font_M), Brushes.Black, MojiX0_K, MojiY4_K + Moji_x)
            e.Graphics.DrawString("基準風速", New Font(MJGothic, font_M), Brushes.Black, MojiX0_K, MojiY5_K + Moji_x)
            e.Graphics.DrawString("建物の型", New Font(MJGothic, font_M), Brushes.Black, MojiX0_K, MojiY6_K + Moji_x)
            e.Graphics.DrawString("建物の高さと軒の高さとの平均H", New Font(MJGothic, font_M), Brushes.Black, MojiX0_K, MojiY7_K + Moji_x)
            e.Graphics.DrawString("建物の短辺長さb", New Font(MJGothic, font_M), Brushes.Black, MojiX0_K, MojiY8_K + Moji_x)
            e.Graphics.DrawString("隅角部のコーナーからの幅a'", New Font(MJGothic, font_M), Brushes.Black, MojiX0_K, MojiY9_K + Moji_x)
            e.Graphics.DrawString("地表面粗度区分", New Font(MJGothic, font_M), Brushes.Black, MojiX0_K, MojiY10_K + Moji_x)
            e.Graphics.DrawString("再現期間", New Font(MJGothic, font_M), Brushes.Black, MojiX0_K, MojiY11_K + Moji_x)

            ' a_hh is the only heading value computed on this page. Every other heading cell
            ' prints a stored string, a number, or an entry picked from a WelbeRa list by index.
            Dim a_hh As Single      '隅角部のコーナーからの幅a’
            Dim disp_a_dash As String
            Dim disp_H As String
            Dim disp_b As String

            ' a_hh is the smaller of 2 × Hi and Haba, and a tenth of it is shown as a'. For
            ' example, with Hi = 20 and Haba = 30, 2 × 20 = 40 exceeds 30, so a_hh = 30 and
            ' a_hh × 0.1 = 3 is shown in Format1.
            a_hh = 2 * WelbeRa.Hi
            ' The test is strictly less-than, so Haba replaces 2 × Hi only when it is smaller.
            ' With Hi = 10 and Haba = 30, 2 × 10 = 20 stays, and 20 × 0.1 = 2 is printed as a'.
            If WelbeRa.Haba < a_hh Then
                a_hh = WelbeRa.Haba
            End If

            ' Only a' is scaled by 0.1 before display. H and b are shown as stored, in
            ' Format2.
            disp_a_dash = Format(a_hh * 0.1, WelbeRa.Format1)
            disp_H = Format(WelbeRa.Hi, WelbeRa.Format2)
            disp_b = Format(WelbeRa.Haba, WelbeRa.Format2)

            ' Each of these rows prints the entry at the current index of a WelbeRa name list, so
            ' the page shows the selections as they stand when it is drawn. They come before the
            ' wind-load test because rows 1 to 3 look the same in both cases.
            e.Graphics.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(MJGothic, font_M), Brushes.Black, MojiX0_K, MojiY1_K + Moji_x)
            e.Graphics.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(MJGothic, font_M), Brushes.Black, MojiX0_K, MojiY2_K + Moji_x)
            e.Graphics.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(MJGothic, font_M), Brushes.Black, MojiX0_K, MojiY3_K + Moji_x)

            ' When the wind load was set directly, rows 4 to 11 print "-". The labels at
            ' MojiX0_K are drawn in both cases.
            If WelbeRa.Wind_load_set_Flag = False Then

                ' Prefecture and city are shown only when V0_set_Flag is True; otherwise "-"
                ' is shown. V0 is printed on the next row either way.
                If WelbeRa.V0_set_Flag = True Then
                    e.Graphics.DrawString(WelbeRa.disp_pref & " " & WelbeRa.disp_city, New Font(MJGothic, font_M), Brushes.Black, MojiX1_K, MojiY4_K + Moji_x)
                Else
                    e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, MojiX1_K, MojiY4_K + Moji_x)
                End If

                ' V0 is joined with & and appears in its default text form, not through Format1 or
                ' Format2 like H, b and a'. Two spaces separate each value from its unit bracket.
                e.Graphics.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(MJGothic, font_M), Brushes.Black, MojiX1_K, MojiY5_K + Moji_x)
                ' The building type is also an entry chosen by index, Tmono_Name at Tmono_No, like
                ' the three values at the top of the block.
                e.Graphics.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(MJGothic, font_M), Brushes.Black, MojiX1_K, MojiY6_K + Moji_x)
                e.Graphics.DrawString(disp_H & "  [m]", New Font(MJGothic, font_M), Brushes.Black, MojiX1_K, MojiY7_K + Moji_x)
                e.Graphics.DrawString(disp_b & "  [m]", New Font(MJGothic, font_M), Brushes.Black, MojiX1_K, MojiY8_K + Moji_x)
                e.Graphics.DrawString(disp_a_dash & "  [m]", New Font(MJGothic, font_M), Brushes.Black, MojiX1_K, MojiY9_K + Moji_x)
                ' Roughness category 1 is printed in font_M_M (5.248). Every other category
                ' uses font_M.
                If WelbeRa.Sodo_No = 1 Then
                    e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(MJGothic, font_M_M), Brushes.Black, MojiX1_K, MojiY10_K + Moji_x)
                Else
                    e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(MJGothic, font_M), Brushes.Black, MojiX1_K, MojiY10_K + Moji_x)
                End If
                ' When RepPer_Flag is True, the return period is looked up in Sai_Name by
                ' Sai_No. Otherwise the text in sai_dir is printed unchanged.
                If WelbeRa.RepPer_Flag = True Then
                    e.Graphics.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(MJGothic, font_M), Brushes.Black, MojiX1_K, MojiY11_K + Moji_x)
                Else
                    e.Graphics.DrawString(WelbeRa.sai_dir, New Font(MJGothic, font_M), Brushes.Black, MojiX1_K, MojiY11_K + Moji_x)
                End If
            Else

                If WelbeRa.Wind_load_set_Flag = True Then
                    ' There is one dash per row for rows 4 to 11. No value cell in the ruled block
                    ' is left empty when the wind load was set directly.
                    e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, MojiX1_K, MojiY4_K + Moji_x)
                    e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, MojiX1_K, MojiY5_K + Moji_x)
                    e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, MojiX1_K, MojiY6_K + Moji_x)
                    e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, MojiX1_K, MojiY7_K + Moji_x)
                    e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, MojiX1_K, MojiY8_K + Moji_x)
                    e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, MojiX1_K, MojiY9_K + Moji_x)
                    e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, MojiX1_K, MojiY10_K + Moji_x)
                    e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, MojiX1_K, MojiY11_K + Moji_x)
                End If
            End If

            ' Rules of weight 1 go above row 1, above row 4 and at MojiY12_K, and rules of 0.5
            ' go elsewhere. Rows 4 to 11 are ruled only from MojiX0_K, so "設計荷重" stands in one
            ' unruled cell at the left.
            e.Graphics.DrawLine(New Pen(Color.Black, 1), top_m, MojiY1_K, MojiX2_K, MojiY1_K)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), top_m, MojiY2_K, MojiX2_K, MojiY2_K)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), top_m, MojiY3_K, MojiX2_K, MojiY3_K)
            e.Graphics.DrawLine(New Pen(Color.Black, 1), top_m, MojiY4_K, MojiX2_K, MojiY4_K)

            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), MojiX0_K, MojiY5_K, MojiX2_K, MojiY5_K)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), MojiX0_K, MojiY6_K, MojiX2_K, MojiY6_K)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), MojiX0_K, MojiY7_K, MojiX2_K, MojiY7_K)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), MojiX0_K, MojiY8_K, MojiX2_K, MojiY8_K)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), MojiX0_K, MojiY9_K, MojiX2_K, MojiY9_K)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), MojiX0_K, MojiY10_K, MojiX2_K, MojiY10_K)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), MojiX0_K, MojiY11_K, MojiX2_K, MojiY11_K)

            e.Graphics.DrawLine(New Pen(Color.Black, 1), top_m, MojiY12_K, MojiX2_K, MojiY12_K)

        Else
        End If

        Dim Koumoku_row As Single
        Dim Bango_row As Single
        Dim for_row As Single
        Dim Size_row As Single

        ' Koumoku_row is the top of the table 1 header, and Bango_row, for_row and Size_row
        ' follow at 12.8 steps. On page 1 these are 211.4, 224.2, 237.0 and 249.8. On later
        ' pages they are 57.8 to 96.2.
        Koumoku_row = MojiY12_K + Moji_x_rb
        Bango_row = Koumoku_row + 1 * MojiY_T
        for_row = Koumoku_row + 2 * MojiY_T
        Size_row = Koumoku_row + 3 * MojiY_T

        Dim No_col, Kaisuu_col, Takasa_col, W_col, H_col, AREA_col As Single
        Dim GK_col0, GK_col1, GK_col2, GK_col3, GK_col4, GK_col5, GK_col6, GK_col7, GK_col8, GK_col9, GK_col10 As Single
        Dim Rib_col, Rib_end_col As Single

        ' Table 1 x positions: No_col 50, Kaisuu_col 82, Takasa_col 114, and W_col 152.4 when
        ' the height column is shown. Each column starts where the previous one ends, so
        ' widening one shifts everything to its right, including the images.
        No_col = top_m + Moji_y_rb
        ' Moji_y_rb is 0, so table 1 starts at top_m, on the same left edge as the heading block
        ' above it.
        Kaisuu_col = No_col + No_Col_W
        Takasa_col = Kaisuu_col + Kaisuu_Col_W
        ' With a directly set wind load, the height-above-ground column gets no width and
        ' W_col equals Takasa_col. The header then shows "層" instead of the three-line height
        ' title, and the row loop skips the height value.
        If WelbeRa.Wind_load_set_Flag = False Then
            W_col = Takasa_col + Takasa_Col_W
        Else
            W_col = Takasa_col
        End If
        ' H_col and AREA_col follow W_col. Dropping the height column therefore moves every later
        ' column 38.4 to the left: H_col goes from 184.4 to 146, and AREA_col from 216.4 to 178.
        H_col = W_col + GW_Col_W
        AREA_col = H_col + GH_Col_W
        ' GK_col0 is 248.4, or 210 without the height column. GK_col7 lies 281.6 further
        ' right.
        GK_col0 = AREA_col + AREA_Col_W
        ' With the height column, the make-up edges fall at GK_col1 299.6, GK_col2 325.2, GK_col3
        ' 376.4, GK_col4 402, GK_col5 453.2, GK_col6 478.8 and GK_col7 530. The 51.2-wide columns
        ' hold panes and the 25.6-wide ones hold gap marks.
        GK_col1 = GK_col0 + GK_W1
        GK_col2 = GK_col1 + GK_W2
        GK_col3 = GK_col2 + GK_W3
        GK_col4 = GK_col3 + GK_W4
        GK_col5 = GK_col4 + GK_W5
        GK_col6 = GK_col5 + GK_W6
        GK_col7 = GK_col6 + GK_W7
        GK_col8 = GK_col7 + GK_W8
        GK_col9 = GK_col8 + GK_W9
        GK_col10 = GK_col9 + GK_W10
        Rib_col = GK_col10 + GK_W11
        ' Rib_end_col is the right edge of table 1: its horizontal rules stop here and the images
        ' are placed from it. With the height and rib columns it is 530 + 32 = 562; with neither
        ' it is 210 + 281.6 = 491.6.
        Rib_end_col = Rib_col + Rib_Col_W

        ' The "＃" header is centred over all three header sub-rows, at (211.4 + 249.8) / 2 = 230.6
        ' on page 1, so it reads as one tall cell.
        e.Graphics.DrawString("＃", New Font(MJGothic, font_M), Brushes.Black, (No_col + Kaisuu_col) / 2, (Koumoku_row + Size_row) / 2, stringFormat1)

        If WelbeRa.Wind_load_set_Flag = False Then
            ' The height title is drawn as three separate strings, one per header sub-row, each
            ' centred in the 38.4-wide column between Takasa_col and W_col.
            e.Graphics.DrawString("階数", New Font(MJGothic, font_M), Brushes.Black, (Kaisuu_col + Takasa_col) / 2, (Koumoku_row + Size_row) / 2, stringFormat1)
            e.Graphics.DrawString("地盤面か", New Font(MJGothic, font_M), Brushes.Black, (Takasa_col + W_col) / 2, (Koumoku_row + Bango_row) / 2, stringFormat1)
            e.Graphics.DrawString("らの高さ", New Font(MJGothic, font_M), Brushes.Black, (Takasa_col + W_col) / 2, (Bango_row + for_row) / 2, stringFormat1)
            e.Graphics.DrawString("[m]", New Font(MJGothic, font_M), Brushes.Black, (Takasa_col + W_col) / 2, (for_row + Size_row) / 2, stringFormat1)
        Else
            ' With the height column gone, "層" replaces "階数" over the floor column. The data rows
            ' still print dispW_kaisuu in that cell.
            e.Graphics.DrawString("層", New Font(MJGothic, font_M), Brushes.Black, (Kaisuu_col + Takasa_col) / 2, (Koumoku_row + Size_row) / 2, stringFormat1)
        End If

        ' ガラス寸法 is centred across the three size columns, W_col to GK_col0, on the first sub-row.
        ' The rule at Bango_row below it then splits this span into 幅, 高さ and 面積.
        e.Graphics.DrawString("ガラス寸法", New Font(MJGothic, font_M), Brushes.Black, (W_col + GK_col0) / 2, (Koumoku_row + Bango_row) / 2, stringFormat1)
        e.Graphics.DrawString("幅", New Font(MJGothic, font_M), Brushes.Black, (W_col + H_col) / 2, (Bango_row + for_row) / 2, stringFormat1)
        e.Graphics.DrawString("高さ", New Font(MJGothic, font_M), Brushes.Black, (H_col + AREA_col) / 2, (Bango_row + for_row) / 2, stringFormat1)
        e.Graphics.DrawString("面積", New Font(MJGothic, font_M), Brushes.Black, (AREA_col + GK_col0) / 2, (Bango_row + for_row) / 2, stringFormat1)

        ' The third sub-row holds the units: width and height are in millimetres, and area uses
        ' the m² construction drawn just below.
        e.Graphics.DrawString("[mm]", New Font(MJGothic, font_M), Brushes.Black, (W_col + H_col) / 2, (for_row + Size_row) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New Font(MJGothic, font_M), Brushes.Black, (H_col + AREA_col) / 2, (for_row + Size_row) / 2, stringFormat1)

        e.Graphics.DrawString("[m  ]", New Font(MJGothic, font_M), Brushes.Black, (AREA_col + GK_col0) / 2, (for_row + Size_row) / 2, stringFormat1)
        ' The unit is drawn as "[m  ]" with blank room, and a smaller "2" is laid over that
        ' room to read as m². It is placed 2.56 right of and 1.92 above the cell centre.
        ' Changing the unit text or font_M means rechecking these offsets.
        e.Graphics.DrawString("2", New Font(MJGothic, OY), Brushes.Black, (AREA_col + GK_col0) / 2 + My_S, (for_row + Size_row) / 2 + My_L, stringFormat1)
        ' The make-up title and its explanation span GK_col0 to GK_col7 over the first two
        ' sub-rows. The rib column to the right has its own three-line header.
        e.Graphics.DrawString("ガラス構成", New Font(MJGothic, font_M), Brushes.Black, (GK_col0 + GK_col7) / 2, (Koumoku_row + Bango_row) / 2, stringFormat1)
        e.Graphics.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(MJGothic, font_M), Brushes.Black, (GK_col0 + GK_col7) / 2, (Bango_row + for_row) / 2, stringFormat1)

        ' The make-up header splits at the gap column GK_col3 to GK_col4. The outdoor side is
        ' to its left and the indoor side to its right, with "-" above the gap column.
        e.Graphics.DrawString("室外側", New Font(MJGothic, font_M), Brushes.Black, (GK_col0 + GK_col3) / 2, (for_row + Size_row) / 2, stringFormat1)
        e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (GK_col3 + GK_col4) / 2, (for_row + Size_row) / 2, stringFormat1)
        e.Graphics.DrawString("室内側", New Font(MJGothic, font_M), Brushes.Black, (GK_col4 + GK_col7) / 2, (for_row + Size_row) / 2, stringFormat1)

        ' The rib header is centred between Rib_col and Rib_end_col, one line per sub-row. These
        ' are 32 apart when the support method gives the column a width.
        e.Graphics.DrawString("リブ", New Font(MJGothic, font_M), Brushes.Black, (Rib_col + Rib_end_col) / 2, (Koumoku_row + Bango_row) / 2, stringFormat1)
        e.Graphics.DrawString("タイプ", New Font(MJGothic, font_M), Brushes.Black, (Rib_col + Rib_end_col) / 2, (Bango_row + for_row) / 2, stringFormat1)
        e.Graphics.DrawString("[ミリ]", New Font(MJGothic, font_M), Brushes.Black, (Rib_col + Rib_end_col) / 2, (for_row + Size_row) / 2, stringFormat1)

        ' Every table 1 rule starts at Kaisuu_col, so the "＃" column has no border. The rule
        ' at Bango_row spans only the size columns, and the rule at for_row spans only the
        ' make-up columns.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Kaisuu_col, Koumoku_row, Rib_end_col, Koumoku_row)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), W_col, Bango_row, GK_col0, Bango_row)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), GK_col0, for_row, Rib_col, for_row)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Kaisuu_col, Size_row, Rib_end_col, Size_row)

        '最大列数をオーバーした場合に次ページへ
        ns = c1 + c2 * (ページ数 - 2) + 1
        ' Page 1 holds rows 1 to c1, and each later page holds c2 more. Page p
        ' therefore shows c1 + c2 × (p − 2) + 1 through c1 + c2 × (p − 1).
        ' For example, with c1 = 10 and c2 = 15, page 2 shows rows 11 to 25 and page
        ' 3 shows 26 to 40. Both tables use this same slice.
        ne = c1 + c2 * (ページ数 - 1)

        ' On page 1 the start formula gives 10 − 15 + 1 = −4 for the example above, so page 1
        ' is pinned to start at row 1.
        If ページ数 = 1 Then
            ns = 1
        End If

        ' The last page is cut at ct, the total row count. If ns ends above ne,
        ' neither row loop runs and Koumoku_row_nn and Koumoku_row2_nn keep their initial 0.
        If ne >= ct Then   'ct までに設定
            ' For example, with c1 = 10, c2 = 15 and ct = 18, page 2 first gets ne = 25, which is
            ' cut to 18, so it prints rows 11 to 18.
            ne = ct
        End If

        Dim Koumoku_row_nn As Single
        Dim kaiLL_num As Integer

        ' kaiLL_num indexes every per-row WelbeRa list directly, from ns to ne inclusive. For ns =
        ' 11 and ne = 18 the loop draws eight rows, with nnn running from 1 to 8.
        For kaiLL_num = ns To ne

            ' nnn is the 1-based position on this page, so row ns is always drawn directly
            ' under the header whatever its number. The cell centre is Size_row + (nnn − 0.5)
            ' × Row_H, for example 249.8 + 16 = 265.8 for the first row on page 1.
            nnn = kaiLL_num - ns + 1

            ' The absolute row number kaiLL_num is printed, while nnn only sets the y. The
            ' Integer is converted to text implicitly.
            e.Graphics.DrawString(kaiLL_num, New Font(MJGothic, font_M), Brushes.Black, (No_col + Kaisuu_col) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H) / 2, stringFormat1)
            ' The floor text is drawn in every row whatever the wind-load flag. Under the "層"
            ' header it fills the same cell.
            e.Graphics.DrawString(WelbeRa.dispW_kaisuu(kaiLL_num), New Font(MJGothic, font_M), Brushes.Black, (Kaisuu_col + Takasa_col) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H) / 2, stringFormat1)

            If WelbeRa.Wind_load_set_Flag = False Then
                ' The height is printed only when its column has width.
                e.Graphics.DrawString(WelbeRa.dispW_Grnd_GlsTop_h(kaiLL_num), New Font(MJGothic, font_M), Brushes.Black, (Takasa_col + W_col) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H) / 2, stringFormat1)
            End If

            ' Width, height and area come from dispW_K_G_size(row, 0 to 2). Table 2 reads the
            ' same entries 0 and 1.
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(kaiLL_num, 0), New Font(MJGothic, font_M), Brushes.Black, (W_col + H_col) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(kaiLL_num, 1), New Font(MJGothic, font_M), Brushes.Black, (H_col + AREA_col) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(kaiLL_num, 2), New Font(MJGothic, font_M), Brushes.Black, (AREA_col + GK_col0) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H) / 2, stringFormat1)

            ' With pane count 0, only the first entry is drawn in the outdoor cell. Counts
            ' other than 0 to 3 leave every make-up cell empty.
            If WelbeRa.disp_Num_glass(kaiLL_num) = 0 Then
                ' In two-line cells the "− 2 / 3 × Row_H" term lifts the upper line (glass
                ' type) a third of Row_H, about 10.7, above the cell centre. The lower line
                ' (thickness) sits at the centre. For the first row on page 1 that gives 255.1
                ' and 265.8.
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 0, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col0 + GK_col1) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                ' The − 0 / 3 × Row_H term adds nothing, so the thickness line is centred on the
                ' row. Every lower line of the make-up cells uses this form.
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 0, 1), New Font(MJGothic, font_M), Brushes.Black, (GK_col0 + GK_col1) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 0 / 3 * Row_H) / 2, stringFormat1)
            End If

            ' Value 1 draws two panes and one gap mark, just as value 3 draws four panes and three
            ' gaps. Which cells receive them depends on the text of the first gap.
            If WelbeRa.disp_Num_glass(kaiLL_num) = 1 Then         '1枚ガラス

                ' A first gap of "A" or "L" selects the spread layout. The first pane goes in
                ' GK_col0–GK_col1, the gap mark goes in the middle column GK_col3–GK_col4, and
                ' the second pane goes on the indoor side at GK_col4–GK_col5. Any other gap
                ' packs the three items into GK_col0–GK_col3. Table 2 makes the same test for
                ' the same row, so the two must change together.
                If WelbeRa.dispW_G_G_gap(kaiLL_num, 0) = "A" Or WelbeRa.dispW_G_G_gap(kaiLL_num, 0) = "L" Then
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 0, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col0 + GK_col1) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 0, 1), New Font(MJGothic, font_M), Brushes.Black, (GK_col0 + GK_col1) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 0 / 3 * Row_H) / 2, stringFormat1)
                    ' Gap marks have one line, drawn at the upper glass-type height. The thickness
                    ' line of a gap column stays blank in every layout.
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(kaiLL_num, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col3 + GK_col4) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 1, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col4 + GK_col5) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 1, 1), New Font(MJGothic, font_M), Brushes.Black, (GK_col4 + GK_col5) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 0 / 3 * Row_H) / 2, stringFormat1)
                Else
                    ' In the packed layout with the height column, pane 0 is centred at 274, the
                    ' gap mark at 312.4 and pane 1 at 350.8, all on the outdoor side. The indoor
                    ' cells stay empty.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 0, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col0 + GK_col1) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 0, 1), New Font(MJGothic, font_M), Brushes.Black, (GK_col0 + GK_col1) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 0 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(kaiLL_num, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col1 + GK_col2) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 1, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col2 + GK_col3) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 1, 1), New Font(MJGothic, font_M), Brushes.Black, (GK_col2 + GK_col3) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 0 / 3 * Row_H) / 2, stringFormat1)
                End If

            End If

            ' Value 2 draws three panes and two gap marks. The "A" branch and the "L"/"V" branch
            ' below draw the same cells at the same positions; only the tests that select them
            ' differ.
            If WelbeRa.disp_Num_glass(kaiLL_num) = 2 Then         '２枚複層ガラス

                ' The spread layout with two gaps applies when the first gap is "A", or when
                ' it is "L" followed by "V". Panes then land at GK_col0, GK_col4 and GK_col6,
                ' with gap marks at GK_col3 and GK_col5. VB's And evaluates both sides, so
                ' dispW_G_G_gap(row, 1) is read even when the first gap is not "L". Table 2
                ' repeats these conditions.
                If WelbeRa.dispW_G_G_gap(kaiLL_num, 0) = "A" Then
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 0, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col0 + GK_col1) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 0, 1), New Font(MJGothic, font_M), Brushes.Black, (GK_col0 + GK_col1) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 0 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(kaiLL_num, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col3 + GK_col4) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 1, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col4 + GK_col5) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 1, 1), New Font(MJGothic, font_M), Brushes.Black, (GK_col4 + GK_col5) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 0 / 3 * Row_H) / 2, stringFormat1)
                    ' The second gap mark sits between GK_col5 and GK_col6, at 466 with the height
                    ' column. The third pane then fills GK_col6 to GK_col7, centred at 504.4.
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(kaiLL_num, 1), New Font(MJGothic, font_M), Brushes.Black, (GK_col5 + GK_col6) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 2, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col6 + GK_col7) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 2, 1), New Font(MJGothic, font_M), Brushes.Black, (GK_col6 + GK_col7) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 0 / 3 * Row_H) / 2, stringFormat1)

                ElseIf WelbeRa.dispW_G_G_gap(kaiLL_num, 0) = "L" And WelbeRa.dispW_G_G_gap(kaiLL_num, 1) = "V" Then
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 0, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col0 + GK_col1) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 0, 1), New Font(MJGothic, font_M), Brushes.Black, (GK_col0 + GK_col1) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 0 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(kaiLL_num, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col3 + GK_col4) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 1, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col4 + GK_col5) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 1, 1), New Font(MJGothic, font_M), Brushes.Black, (GK_col4 + GK_col5) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 0 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(kaiLL_num, 1), New Font(MJGothic, font_M), Brushes.Black, (GK_col5 + GK_col6) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 2, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col6 + GK_col7) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 2, 1), New Font(MJGothic, font_M), Brushes.Black, (GK_col6 + GK_col7) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 0 / 3 * Row_H) / 2, stringFormat1)

                Else
                    ' In the packed layout with two gaps, the panes sit at GK_col0–1, GK_col2–3
                    ' and GK_col4–5, and the gap marks at GK_col1–2 and GK_col3–4. The third pane
                    ' crosses to the indoor side, and the GK_col5 to GK_col7 cells stay empty.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 0, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col0 + GK_col1) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 0, 1), New Font(MJGothic, font_M), Brushes.Black, (GK_col0 + GK_col1) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 0 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(kaiLL_num, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col1 + GK_col2) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 1, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col2 + GK_col3) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 1, 1), New Font(MJGothic, font_M), Brushes.Black, (GK_col2 + GK_col3) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 0 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(kaiLL_num, 1), New Font(MJGothic, font_M), Brushes.Black, (GK_col3 + GK_col4) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 2, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col4 + GK_col5) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 2, 1), New Font(MJGothic, font_M), Brushes.Black, (GK_col4 + GK_col5) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 0 / 3 * Row_H) / 2, stringFormat1)
                End If
            End If

            ' Four panes and three gaps fill all seven make-up cells in order, from outdoor to
            ' indoor.
            If WelbeRa.disp_Num_glass(kaiLL_num) = 3 Then '３枚複層ガラス
                ' With the height column, the pane centres are 274, 350.8, 427.6 and 504.4, and
                ' the gap centres are 312.4, 389.2 and 466.
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 0, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col0 + GK_col1) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 0, 1), New Font(MJGothic, font_M), Brushes.Black, (GK_col0 + GK_col1) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 0 / 3 * Row_H) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(kaiLL_num, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col1 + GK_col2) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 1, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col2 + GK_col3) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 1, 1), New Font(MJGothic, font_M), Brushes.Black, (GK_col2 + GK_col3) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 0 / 3 * Row_H) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(kaiLL_num, 1), New Font(MJGothic, font_M), Brushes.Black, (GK_col3 + GK_col4) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 2, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col4 + GK_col5) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 2, 1), New Font(MJGothic, font_M), Brushes.Black, (GK_col4 + GK_col5) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 0 / 3 * Row_H) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(kaiLL_num, 2), New Font(MJGothic, font_M), Brushes.Black, (GK_col5 + GK_col6) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 3, 0), New Font(MJGothic, font_M), Brushes.Black, (GK_col6 + GK_col7) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(kaiLL_num, 3, 1), New Font(MJGothic, font_M), Brushes.Black, (GK_col6 + GK_col7) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 0 / 3 * Row_H) / 2, stringFormat1)
            End If

            ' The rib type sits a third of Row_H above the cell centre, and the rib thickness
            ' sits a third below it through the "+ 2 / 3 × Row_H" term. This differs from the
            ' make-up cells, whose lower line is at the centre.
            e.Graphics.DrawString(WelbeRa.dispR_STFN_Type(kaiLL_num), New Font(MJGothic, font_M), Brushes.Black, (Rib_col + Rib_end_col) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H - 2 / 3 * Row_H) / 2, stringFormat1)
            ' For the first row on page 1 the thickness sits at (531.6 + 21.3) / 2 = 276.5 and the
            ' type at 255.1, each 10.7 from the 265.8 centre.
            e.Graphics.DrawString(WelbeRa.dispR_STFN_Thick(kaiLL_num), New Font(MJGothic, font_M), Brushes.Black, (Rib_col + Rib_end_col) / 2, (Size_row + (nnn - 1) * Row_H + Size_row + nnn * Row_H + 2 / 3 * Row_H) / 2, stringFormat1)

            ' Each row ends with its bottom rule. Koumoku_row_nn keeps the last one, which is
            ' where the vertical rules stop and table 2 begins.
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Kaisuu_col, Size_row + nnn * Row_H, Rib_end_col, Size_row + nnn * Row_H)

            Koumoku_row_nn = Size_row + nnn * Row_H

        Next

        ' The vertical rules are drawn after the loop because their length depends on the last
        ' row. H_col and AREA_col start at Bango_row so that "ガラス寸法" spans all three size
        ' columns. GK_col3 and GK_col4 start at for_row and frame the gap column.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Kaisuu_col, Koumoku_row, Kaisuu_col, Koumoku_row_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Takasa_col, Koumoku_row, Takasa_col, Koumoku_row_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), W_col, Koumoku_row, W_col, Koumoku_row_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), H_col, Bango_row, H_col, Koumoku_row_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), AREA_col, Bango_row, AREA_col, Koumoku_row_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), GK_col0, Koumoku_row, GK_col0, Koumoku_row_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), GK_col3, for_row, GK_col3, Koumoku_row_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), GK_col4, for_row, GK_col4, Koumoku_row_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), GK_col7, Koumoku_row, GK_col7, Koumoku_row_nn)
        ' GK_col8 has the same x as GK_col7 while GK_W8 is 0, so this rule marks the left edge
        ' of the rib column.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), GK_col8, Koumoku_row, GK_col8, Koumoku_row_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Rib_end_col, Koumoku_row, Rib_end_col, Koumoku_row_nn)

        ' On page 1, table 2 never starts above 400 + 12.8 = 412.8, however few rows table 1
        ' has. This floor is applied after the vertical rules of table 1, so those rules still
        ' end at the real last row.
        If ページ数 = 1 Then
            If Koumoku_row_nn < 400 Then
                Koumoku_row_nn = 400
            End If
        End If

        Dim Row2_0, Row2_1, Row2_2, Row2_3, Row2_4 As Single

        ' Row2_0 to Row2_4 bound the block titles, the item names, 室外側 / 室内側 and the units, in
        ' that order. With the page 1 floor, Row2_0 = 412.8 and Row2_4 = 464.0.
        Row2_0 = Koumoku_row_nn + Top2_Offset
        Row2_1 = Row2_0 + 1 * Head2_H
        Row2_2 = Row2_0 + 2 * Head2_H
        Row2_3 = Row2_0 + 3 * Head2_H
        Row2_4 = Row2_0 + 4 * Head2_H

        Dim No2_x, Kai2_x, W2_x, H2_x As Single
        Dim P_Ld, P_Al, P_T0, P_T1, P_T2, P_T3, P_T4, P_T5, P_Rb As Single
        Dim N_Ld, N_Al, N_T0, N_T1, N_T2, N_T3, N_T4, N_T5, N_Rb As Single
        Dim C_Ld, C_Al, C_T0, C_T1, C_T2, C_T3, C_T4, C_T5, C_Rb, C_End As Single

        ' Table 2 x positions: Kai2_x 82, W2_x 114, H2_x 146, P_Ld 178, N_Ld 350.8, C_Ld 523.6
        ' and C_End 696.4. Within a block, the outdoor thickness spans T0 to T3 and the indoor
        ' thickness spans T3 to Rb.
        No2_x = top_m + Left2_Offset
        Kai2_x = No2_x + No2_W
        W2_x = Kai2_x + Kai2_W
        H2_x = W2_x + W2_W
        P_Ld = H2_x + H2_W
        P_Al = P_Ld + P_Ld_W
        ' In the positive block, P_Al is 216.4, P_T0 254.8, P_T1 267.6, P_T2 274, P_T3 286.8, P_T4
        ' 299.6, P_T5 306 and P_Rb 318.8. The same offsets from N_Ld and C_Ld give the other two
        ' blocks.
        P_T0 = P_Al + P_Al_W
        P_T1 = P_T0 + P_T_W1
        P_T2 = P_T1 + P_T_W2
        P_T3 = P_T2 + P_T_W3
        P_T4 = P_T3 + P_T_W4
        P_T5 = P_T4 + P_T_W5
        P_Rb = P_T5 + P_T_W6
        N_Ld = P_Rb + P_Rb_W
        N_Al = N_Ld + N_Ld_W
        N_T0 = N_Al + N_Al_W
        N_T1 = N_T0 + N_T_W1
        N_T2 = N_T1 + N_T_W2
        N_T3 = N_T2 + N_T_W3
        N_T4 = N_T3 + N_T_W4
        N_T5 = N_T4 + N_T_W5
        N_Rb = N_T5 + N_T_W6
        C_Ld = N_Rb + N_Rb_W
        C_Al = C_Ld + C_Ld_W
        C_T0 = C_Al + C_Al_W
        C_T1 = C_T0 + C_T_W1
        C_T2 = C_T1 + C_T_W2
        C_T3 = C_T2 + C_T_W3
        C_T4 = C_T3 + C_T_W4
        C_T5 = C_T4 + C_T_W5
        C_Rb = C_T5 + C_T_W6
        ' C_End is the right edge of table 2 and the end of all its horizontal rules. It is
        ' computed here and then replaced by N_Ld when the wind load was set directly.
        C_End = C_Rb + C_Rb_W

        ' With a directly set wind load, only the positive block is printed. Moving every
        ' negative and corner position onto N_Ld gives those blocks no width. The horizontal
        ' rules, which end at C_End, then stop right after the positive block, and all the
        ' vertical rules of the collapsed blocks fall on the same x.
        If WelbeRa.Wind_load_set_Flag = True Then
            N_Al = N_Ld
            N_T0 = N_Ld
            N_T1 = N_Ld
            N_T2 = N_Ld
            N_T3 = N_Ld
            N_T4 = N_Ld
            N_T5 = N_Ld
            N_Rb = N_Ld
            C_Ld = N_Ld
            C_Al = N_Ld
            C_T0 = N_Ld
            C_T1 = N_Ld
            C_T2 = N_Ld
            C_T3 = N_Ld
            C_T4 = N_Ld
            C_T5 = N_Ld
            C_Rb = N_Ld
            C_End = N_Ld
        End If

        ' The "＃" header spans Row2_0 to Row2_3 only. With the page 1 floor it is centred at 412.8
        ' + 19.2 = 432, and the unit row below it stays empty in this column.
        e.Graphics.DrawString("＃", New Font(MJGothic, font_M), Brushes.Black, (No2_x + Kai2_x) / 2, (Row2_0 + Row2_3) / 2, stringFormat1)

        If WelbeRa.Wind_load_set_Flag = False Then
            ' Table 2 makes the same "階数" / "層" choice as table 1, and its data rows print
            ' dispW_kaisuu under either header.
            e.Graphics.DrawString("階数", New Font(MJGothic, font_M), Brushes.Black, (Kai2_x + W2_x) / 2, (Row2_0 + Row2_3) / 2, stringFormat1)
        Else
            e.Graphics.DrawString("層", New Font(MJGothic, font_M), Brushes.Black, (Kai2_x + W2_x) / 2, (Row2_0 + Row2_3) / 2, stringFormat1)
        End If

        ' The size title sits on the first sub-row over W2_x to P_Ld, with 幅 and 高さ on the second,
        ' nothing on the third and the units on the fourth. The rule at Row2_1 starts at W2_x, so
        ' the title cell is closed underneath.
        e.Graphics.DrawString("ガラス寸法", New Font(MJGothic, font_M), Brushes.Black, (W2_x + P_Ld) / 2, (Row2_0 + Row2_1) / 2, stringFormat1)
        e.Graphics.DrawString("幅", New Font(MJGothic, font_M), Brushes.Black, (W2_x + H2_x) / 2, (Row2_1 + Row2_2) / 2, stringFormat1)
        e.Graphics.DrawString("高さ", New Font(MJGothic, font_M), Brushes.Black, (H2_x + P_Ld) / 2, (Row2_1 + Row2_2) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New Font(MJGothic, font_M), Brushes.Black, (W2_x + H2_x) / 2, (Row2_3 + Row2_4) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New Font(MJGothic, font_M), Brushes.Black, (H2_x + P_Ld) / 2, (Row2_3 + Row2_4) / 2, stringFormat1)

        If WelbeRa.Wind_load_set_Flag = False Then
            '正圧
            e.Graphics.DrawString("正圧", New Font(MJGothic, font_M), Brushes.Black, (P_Ld + N_Ld) / 2, (Row2_0 + Row2_1) / 2, stringFormat1)
            ' The block title spans the whole block, P_Ld to N_Ld, on the first sub-row. 設計荷重 and
            ' 許容荷重 fill the second sub-row, and their units sit on the fourth, leaving the third
            ' empty in these two columns.
            e.Graphics.DrawString("設計荷重", New Font(MJGothic, font_M), Brushes.Black, (P_Ld + P_Al) / 2, (Row2_1 + Row2_2) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New Font(MJGothic, font_M), Brushes.Black, (P_Al + P_T0) / 2, (Row2_1 + Row2_2) / 2, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(MJGothic, font_M), Brushes.Black, (P_Ld + P_Al) / 2, (Row2_3 + Row2_4) / 2, stringFormat1)
            ' For "[N/m  ]" the superscript sits 3 × My_S = 7.68 right of the cell centre,
            ' against 2.56 for "[m  ]". The same offset is used in every load column.
            e.Graphics.DrawString("2", New Font(MJGothic, OY), Brushes.Black, (P_Ld + P_Al) / 2 + 3 * My_S, (Row2_3 + Row2_4) / 2 + My_L, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(MJGothic, font_M), Brushes.Black, (P_Al + P_T0) / 2, (Row2_3 + Row2_4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(MJGothic, OY), Brushes.Black, (P_Al + P_T0) / 2 + 3 * My_S, (Row2_3 + Row2_4) / 2 + My_L, stringFormat1)
            ' 板厚 spans T0 to Rb on the second sub-row. The third sub-row splits it at T3 into 室外側
            ' and 室内側, and the Row2_2 rule of each block runs over this same T0 to Rb span.
            e.Graphics.DrawString("板厚", New Font(MJGothic, font_M), Brushes.Black, (P_T0 + P_Rb) / 2, (Row2_1 + Row2_2) / 2, stringFormat1)
            e.Graphics.DrawString("室外側", New Font(MJGothic, font_M), Brushes.Black, (P_T0 + P_T3) / 2, (Row2_2 + Row2_3) / 2, stringFormat1)
            e.Graphics.DrawString("室内側", New Font(MJGothic, font_M), Brushes.Black, (P_T3 + P_Rb) / 2, (Row2_2 + Row2_3) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(MJGothic, font_M), Brushes.Black, (P_T0 + P_T3) / 2, (Row2_3 + Row2_4) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(MJGothic, font_M), Brushes.Black, (P_T3 + P_Rb) / 2, (Row2_3 + Row2_4) / 2, stringFormat1)
            ' The rib width column lies between P_Rb and N_Ld, 32 wide. Its title is on the second
            ' sub-row and its unit on the fourth.
            e.Graphics.DrawString("リブ幅", New Font(MJGothic, font_M), Brushes.Black, (P_Rb + N_Ld) / 2, (Row2_1 + Row2_2) / 2, stringFormat1)
            ' An empty string draws nothing, so the third sub-row of the rib width column stays
            ' blank.
            e.Graphics.DrawString("", New Font(MJGothic, font_M), Brushes.Black, (P_Rb + N_Ld) / 2, (Row2_2 + Row2_3) / 2, stringFormat1)
            e.Graphics.DrawString("[mm]", New Font(MJGothic, font_M), Brushes.Black, (P_Rb + N_Ld) / 2, (Row2_3 + Row2_4) / 2, stringFormat1)

            '負圧（一般部）
            e.Graphics.DrawString("負圧（一般部）", New Font(MJGothic, font_M), Brushes.Black, (N_Ld + C_Ld) / 2, (Row2_0 + Row2_1) / 2, stringFormat1)
            ' The negative general header repeats the positive one position for position, shifted
            ' to start at N_Ld. Its title cell spans N_Ld to C_Ld.
            e.Graphics.DrawString("設計荷重", New Font(MJGothic, font_M), Brushes.Black, (N_Ld + N_Al) / 2, (Row2_1 + Row2_2) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New Font(MJGothic, font_M), Brushes.Black, (N_Al + N_T0) / 2, (Row2_1 + Row2_2) / 2, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(MJGothic, font_M), Brushes.Black, (N_Ld + N_Al) / 2, (Row2_3 + Row2_4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(MJGothic, OY), Brushes.Black, (N_Ld + N_Al) / 2 + 3 * My_S, (Row2_3 + Row2_4) / 2 + My_L, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(MJGothic, font_M), Brushes.Black, (N_Al + N_T0) / 2, (Row2_3 + Row2_4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(MJGothic, OY), Brushes.Black, (N_Al + N_T0) / 2 + 3 * My_S, (Row2_3 + Row2_4) / 2 + My_L, stringFormat1)
            e.Graphics.DrawString("板厚", New Font(MJGothic, font_M), Brushes.Black, (N_T0 + N_Rb) / 2, (Row2_1 + Row2_2) / 2, stringFormat1)
            e.Graphics.DrawString("室外側", New Font(MJGothic, font_M), Brushes.Black, (N_T0 + N_T3) / 2, (Row2_2 + Row2_3) / 2, stringFormat1)
            e.Graphics.DrawString("室内側", New Font(MJGothic, font_M), Brushes.Black, (N_T3 + N_Rb) / 2, (Row2_2 + Row2_3) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(MJGothic, font_M), Brushes.Black, (N_T0 + N_T3) / 2, (Row2_3 + Row2_4) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(MJGothic, font_M), Brushes.Black, (N_T3 + N_Rb) / 2, (Row2_3 + Row2_4) / 2, stringFormat1)
            e.Graphics.DrawString("リブ幅", New Font(MJGothic, font_M), Brushes.Black, (N_Rb + C_Ld) / 2, (Row2_1 + Row2_2) / 2, stringFormat1)
            e.Graphics.DrawString("", New Font(MJGothic, font_M), Brushes.Black, (N_Rb + C_Ld) / 2, (Row2_2 + Row2_3) / 2, stringFormat1)
            e.Graphics.DrawString("[mm]", New Font(MJGothic, font_M), Brushes.Black, (N_Rb + C_Ld) / 2, (Row2_3 + Row2_4) / 2, stringFormat1)

            '負圧（隅角部）
            e.Graphics.DrawString("負圧（隅角部）", New Font(MJGothic, font_M), Brushes.Black, (C_Ld + C_End) / 2, (Row2_0 + Row2_1) / 2, stringFormat1)
            ' The corner header repeats the same layout from C_Ld. Its rib width cell runs to
            ' C_End, the right edge of the table at 696.4.
            e.Graphics.DrawString("設計荷重", New Font(MJGothic, font_M), Brushes.Black, (C_Ld + C_Al) / 2, (Row2_1 + Row2_2) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New Font(MJGothic, font_M), Brushes.Black, (C_Al + C_T0) / 2, (Row2_1 + Row2_2) / 2, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(MJGothic, font_M), Brushes.Black, (C_Ld + C_Al) / 2, (Row2_3 + Row2_4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(MJGothic, OY), Brushes.Black, (C_Ld + C_Al) / 2 + 3 * My_S, (Row2_3 + Row2_4) / 2 + My_L, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(MJGothic, font_M), Brushes.Black, (C_Al + C_T0) / 2, (Row2_3 + Row2_4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(MJGothic, OY), Brushes.Black, (C_Al + C_T0) / 2 + 3 * My_S, (Row2_3 + Row2_4) / 2 + My_L, stringFormat1)
            e.Graphics.DrawString("板厚", New Font(MJGothic, font_M), Brushes.Black, (C_T0 + C_Rb) / 2, (Row2_1 + Row2_2) / 2, stringFormat1)
            e.Graphics.DrawString("室外側", New Font(MJGothic, font_M), Brushes.Black, (C_T0 + C_T3) / 2, (Row2_2 + Row2_3) / 2, stringFormat1)
            e.Graphics.DrawString("室内側", New Font(MJGothic, font_M), Brushes.Black, (C_T3 + C_Rb) / 2, (Row2_2 + Row2_3) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(MJGothic, font_M), Brushes.Black, (C_T0 + C_T3) / 2, (Row2_3 + Row2_4) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(MJGothic, font_M), Brushes.Black, (C_T3 + C_Rb) / 2, (Row2_3 + Row2_4) / 2, stringFormat1)
            e.Graphics.DrawString("リブ幅", New Font(MJGothic, font_M), Brushes.Black, (C_Rb + C_End) / 2, (Row2_1 + Row2_2) / 2, stringFormat1)
            e.Graphics.DrawString("", New Font(MJGothic, font_M), Brushes.Black, (C_Rb + C_End) / 2, (Row2_2 + Row2_3) / 2, stringFormat1)
            e.Graphics.DrawString("[mm]", New Font(MJGothic, font_M), Brushes.Black, (C_Rb + C_End) / 2, (Row2_3 + Row2_4) / 2, stringFormat1)
        Else
            ' The title row of the single block is drawn as an empty string and stays blank.
            e.Graphics.DrawString("", New Font(MJGothic, font_M), Brushes.Black, (P_Ld + N_Ld) / 2, (Row2_0 + Row2_1) / 2, stringFormat1)
            ' With a directly set wind load only this block is drawn, under the same column titles
            ' as the positive block. Its rib width cell runs from P_Rb to N_Ld, which after the
            ' collapse is also C_End.
            e.Graphics.DrawString("設計荷重", New Font(MJGothic, font_M), Brushes.Black, (P_Ld + P_Al) / 2, (Row2_1 + Row2_2) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New Font(MJGothic, font_M), Brushes.Black, (P_Al + P_T0) / 2, (Row2_1 + Row2_2) / 2, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(MJGothic, font_M), Brushes.Black, (P_Ld + P_Al) / 2, (Row2_3 + Row2_4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(MJGothic, OY), Brushes.Black, (P_Ld + P_Al) / 2 + 3 * My_S, (Row2_3 + Row2_4) / 2 + My_L, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(MJGothic, font_M), Brushes.Black, (P_Al + P_T0) / 2, (Row2_3 + Row2_4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(MJGothic, OY), Brushes.Black, (P_Al + P_T0) / 2 + 3 * My_S, (Row2_3 + Row2_4) / 2 + My_L, stringFormat1)
            e.Graphics.DrawString("板厚", New Font(MJGothic, font_M), Brushes.Black, (P_T0 + P_Rb) / 2, (Row2_1 + Row2_2) / 2, stringFormat1)
            e.Graphics.DrawString("室外側", New Font(MJGothic, font_M), Brushes.Black, (P_T0 + P_T3) / 2, (Row2_2 + Row2_3) / 2, stringFormat1)
            e.Graphics.DrawString("室内側", New Font(MJGothic, font_M), Brushes.Black, (P_T3 + P_Rb) / 2, (Row2_2 + Row2_3) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(MJGothic, font_M), Brushes.Black, (P_T0 + P_T3) / 2, (Row2_3 + Row2_4) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(MJGothic, font_M), Brushes.Black, (P_T3 + P_Rb) / 2, (Row2_3 + Row2_4) / 2, stringFormat1)
            e.Graphics.DrawString("リブ幅", New Font(MJGothic, font_M), Brushes.Black, (P_Rb + N_Ld) / 2, (Row2_1 + Row2_2) / 2, stringFormat1)
            e.Graphics.DrawString("", New Font(MJGothic, font_M), Brushes.Black, (P_Rb + N_Ld) / 2, (Row2_2 + Row2_3) / 2, stringFormat1)
            e.Graphics.DrawString("[mm]", New Font(MJGothic, font_M), Brushes.Black, (P_Rb + N_Ld) / 2, (Row2_3 + Row2_4) / 2, stringFormat1)
        End If

        ' Row2_1 is ruled from W2_x, and Row2_2 only under each block's thickness sub-columns.
        ' Row2_3 has no rule, and Row2_4 closes the header. As in table 1, the "＃" column has
        ' no border.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Kai2_x, Row2_0, C_End, Row2_0)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), W2_x, Row2_1, C_End, Row2_1)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), P_T0, Row2_2, P_Rb, Row2_2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), N_T0, Row2_2, N_Rb, Row2_2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), C_T0, Row2_2, C_Rb, Row2_2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Kai2_x, Row2_4, C_End, Row2_4)

        ' Koumoku_row2_nn works like Koumoku_row_nn. The loop sets it to the bottom of each row in
        ' turn, so afterwards it holds the last row's bottom, where table 2's vertical rules stop
        ' and the notes begin.
        Dim Koumoku_row2_nn As Single

        ' This loop covers the same slice ns to ne as table 1. The row centre is Row2_4 + (nnn
        ' − 0.5) × Row2_H, for example 464.0 + 6.4 = 470.4 for the first row on page 1 when
        ' table 1 is short.
        For u As Integer = ns To ne

            nnn = u - ns + 1
            ' Table 2 prints the row number and floor again, so it can be read on its own. Its
            ' rows are Row2_H = 12.8 tall, one text line each, against 32 in table 1.
            e.Graphics.DrawString(u, New Font(MJGothic, font_M), Brushes.Black, (No2_x + Kai2_x) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_kaisuu(u), New Font(MJGothic, font_M), Brushes.Black, (Kai2_x + W2_x) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(u, 0), New Font(MJGothic, font_M), Brushes.Black, (W2_x + H2_x) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
            ' Only width and height are repeated here; the area appears in table 1 alone.
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(u, 1), New Font(MJGothic, font_M), Brushes.Black, (H2_x + P_Ld) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

            '正圧
            dispThickFlag = 1
            ' dispThickFlag is set to 1 at the start of each pressure block, and any pane
            ' printed as "××" clears it. The block's allowable load is drawn only after all
            ' its panes, because it reads that flag. The second index here and in
            ' dispW_ReqThick_wall, dispR_STFN_W and dispW_ReqThick_KaJyu_KY_wall selects the
            ' block: 0 positive, 1 negative general, 2 negative corner.
            e.Graphics.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(u, 0), New Font(MJGothic, font_M), Brushes.Black, (P_Ld + P_Al) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

            ' With no pane count, one thickness spans the whole outdoor half and the indoor
            ' half prints "-". Only dispCalThickFlag is tested here, not disp_K_G_Thick_No.
            If WelbeRa.disp_Num_glass(u) = 0 Then
                If dispCalThickFlag(u) = 1 Then
                    ' dispCalThickFlag is indexed by row only. One row's flag therefore decides
                    ' between the value and "××" for every pane of every block in that row.
                    e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 0), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (P_T0 + P_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (P_T0 + P_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    dispThickFlag = 0
                End If
                e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (P_T3 + P_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
            End If

            If WelbeRa.disp_Num_glass(u) = 1 Then         '1枚ガラス
                ' Same layout test as table 1. With gap "A" or "L", the first pane fills the
                ' outdoor half (T0 to T3) and the second pane fills the indoor half (T3 to
                ' Rb). Otherwise both panes sit in the outdoor half, split by "-" at T1 to T2,
                ' and the indoor half prints "-".
                If WelbeRa.dispW_G_G_gap(u, 0) = "A" Or WelbeRa.dispW_G_G_gap(u, 0) = "L" Then
                    ' Rule for each pane, repeated for every pane of all three blocks. When
                    ' disp_K_G_Thick_No is -2 and dispCalThickFlag(u) is 1, the computed
                    ' thickness prints in bold. When it is -2 and the flag is not 1, "××"
                    ' prints in bold font_S and dispThickFlag is cleared. Any other value
                    ' prints the thickness in regular weight and leaves the flag unchanged.
                    If WelbeRa.disp_K_G_Thick_No(u, 0) = -2 Then
                        If dispCalThickFlag(u) = 1 Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 0), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (P_T0 + P_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (P_T0 + P_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 0), New Font(MJGothic, font_M), Brushes.Black, (P_T0 + P_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    End If

                    ' disp_K_G_Thick_No is indexed by row and pane, not by block. The choice
                    ' between bold, "××" and plain for a pane is the same in all three blocks;
                    ' only the printed value changes with the block index.
                    If WelbeRa.disp_K_G_Thick_No(u, 1) = -2 Then
                        If dispCalThickFlag(u) = 1 Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 1), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (P_T3 + P_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (P_T3 + P_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 1), New Font(MJGothic, font_M), Brushes.Black, (P_T3 + P_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    End If
                Else
                    ' In the packed layout of the positive block, pane 0 is centred at 261.2, the
                    ' "-" at 270.8 and pane 1 at 280.4. The indoor "-" follows at 302.8.
                    If WelbeRa.disp_K_G_Thick_No(u, 0) = -2 Then
                        If dispCalThickFlag(u) = 1 Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 0), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (P_T0 + P_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (P_T0 + P_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 0), New Font(MJGothic, font_M), Brushes.Black, (P_T0 + P_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    End If

                    ' This dash separates the two panes inside the 6.4-wide sub-column. The dash
                    ' after the second pane marks the empty indoor half instead.
                    e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (P_T1 + P_T2) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

                    If WelbeRa.disp_K_G_Thick_No(u, 1) = -2 Then
                        If dispCalThickFlag(u) = 1 Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 1), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (P_T2 + P_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (P_T2 + P_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 1), New Font(MJGothic, font_M), Brushes.Black, (P_T2 + P_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    End If

                    e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (P_T3 + P_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                End If
            End If

            If WelbeRa.disp_Num_glass(u) = 2 Then         '２枚複層ガラス
                ' Spread layout with two gaps: pane 0 fills the outdoor half, pane 1 sits at
                ' T3 to T4, "-" at T4 to T5, and pane 2 at T5 to Rb. The condition matches the
                ' table 1 test for the same row.
                If WelbeRa.dispW_G_G_gap(u, 0) = "A" Then
                    If WelbeRa.disp_K_G_Thick_No(u, 0) = -2 Then
                        If dispCalThickFlag(u) = 1 Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 0), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (P_T0 + P_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (P_T0 + P_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 0), New Font(MJGothic, font_M), Brushes.Black, (P_T0 + P_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    End If

                    ' Pane 1 is centred at (286.8 + 299.6) / 2 = 293.2 in the positive block, the
                    ' first cell of the indoor half.
                    If WelbeRa.disp_K_G_Thick_No(u, 1) = -2 Then
                        If dispCalThickFlag(u) = 1 Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 1), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (P_T3 + P_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (P_T3 + P_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 1), New Font(MJGothic, font_M), Brushes.Black, (P_T3 + P_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    End If

                    e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (P_T4 + P_T5) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

                    ' Pane 2 is centred at (306 + 318.8) / 2 = 312.4, after the "-" at 302.8.
                    If WelbeRa.disp_K_G_Thick_No(u, 2) = -2 Then
                        If dispCalThickFlag(u) = 1 Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 2), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (P_T5 + P_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (P_T5 + P_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 2), New Font(MJGothic, font_M), Brushes.Black, (P_T5 + P_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    End If

                ElseIf WelbeRa.dispW_G_G_gap(u, 0) = "L" And WelbeRa.dispW_G_G_gap(u, 1) = "V" Then
                    ' This branch prints exactly the same cells, with the same indices, as the "A"
                    ' branch above. Only its selecting test differs, and that test matches table
                    ' 1's second condition for value 2.
                    If WelbeRa.disp_K_G_Thick_No(u, 0) = -2 Then
                        If dispCalThickFlag(u) = 1 Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 0), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (P_T0 + P_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (P_T0 + P_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 0), New Font(MJGothic, font_M), Brushes.Black, (P_T0 + P_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    End If

                    If WelbeRa.disp_K_G_Thick_No(u, 1) = -2 Then
                        If dispCalThickFlag(u) = 1 Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 1), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (P_T3 + P_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (P_T3 + P_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 1), New Font(MJGothic, font_M), Brushes.Black, (P_T3 + P_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    End If

                    e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (P_T4 + P_T5) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

                    If WelbeRa.disp_K_G_Thick_No(u, 2) = -2 Then
                        If dispCalThickFlag(u) = 1 Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 2), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (P_T5 + P_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (P_T5 + P_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 2), New Font(MJGothic, font_M), Brushes.Black, (P_T5 + P_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    End If

                Else
                    ' Packed layout with two gaps: pane 0 at T0 to T1, "-" at T1 to T2, pane 1
                    ' at T2 to T3, and pane 2 across the indoor half at T3 to Rb with no
                    ' separator before it.
                    If WelbeRa.disp_K_G_Thick_No(u, 0) = -2 Then
                        If dispCalThickFlag(u) = 1 Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 0), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (P_T0 + P_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (P_T0 + P_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 0), New Font(MJGothic, font_M), Brushes.Black, (P_T0 + P_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    End If

                    e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (P_T1 + P_T2) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

                    If WelbeRa.disp_K_G_Thick_No(u, 1) = -2 Then
                        If dispCalThickFlag(u) = 1 Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 1), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (P_T2 + P_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (P_T2 + P_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 1), New Font(MJGothic, font_M), Brushes.Black, (P_T2 + P_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    End If

                    ' Pane 2 takes the whole indoor half, centred at 302.8. The one-pane packed
                    ' layout prints "-" in that same cell.
                    If WelbeRa.disp_K_G_Thick_No(u, 2) = -2 Then
                        If dispCalThickFlag(u) = 1 Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 2), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (P_T3 + P_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (P_T3 + P_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 2), New Font(MJGothic, font_M), Brushes.Black, (P_T3 + P_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    End If
                End If
            End If

            ' Four panes: T0 to T1, "-", T2 to T3 on the outdoor side, and T3 to T4, "-", T5
            ' to Rb on the indoor side. Each pane follows the bold or "××" rule.
            If WelbeRa.disp_Num_glass(u) = 3 Then  '３枚複層ガラス
                ' The four pane centres in the positive block are 261.2, 280.4, 293.2 and 312.4,
                ' with dashes at 270.8 and 302.8. Panes 1 and 2 meet at T3 with no dash, and the
                ' T3 rule divides them.
                If WelbeRa.disp_K_G_Thick_No(u, 0) = -2 Then
                    If dispCalThickFlag(u) = 1 Then
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 0), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (P_T0 + P_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (P_T0 + P_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 0), New Font(MJGothic, font_M), Brushes.Black, (P_T0 + P_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                End If

                e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (P_T1 + P_T2) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

                If WelbeRa.disp_K_G_Thick_No(u, 1) = -2 Then
                    If dispCalThickFlag(u) = 1 Then
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 1), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (P_T2 + P_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (P_T2 + P_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 1), New Font(MJGothic, font_M), Brushes.Black, (P_T2 + P_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                End If

                If WelbeRa.disp_K_G_Thick_No(u, 2) = -2 Then
                    If dispCalThickFlag(u) = 1 Then
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 2), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (P_T3 + P_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (P_T3 + P_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 2), New Font(MJGothic, font_M), Brushes.Black, (P_T3 + P_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                End If

                e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (P_T4 + P_T5) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

                ' Index 3, the fourth pane, is read only in this layout; every other layout stops
                ' at pane index 2.
                If WelbeRa.disp_K_G_Thick_No(u, 3) = -2 Then
                    If dispCalThickFlag(u) = 1 Then
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 3), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (P_T5 + P_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (P_T5 + P_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 0, 3), New Font(MJGothic, font_M), Brushes.Black, (P_T5 + P_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                End If
            End If

            'リブ幅
            e.Graphics.DrawString(WelbeRa.dispR_STFN_W(u, 0), New Font(MJGothic, font_M), Brushes.Black, (P_Rb + N_Ld) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

            '許容荷重
            If dispThickFlag = 1 Then
                ' The allowable load is drawn last, although its column lies left of the
                ' thickness columns. A single "××" pane in this block replaces the load with
                ' "××" in regular-weight font_S, unlike the bold markers in the pane cells.
                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(u, 0, 0), New Font(MJGothic, font_M), Brushes.Black, (P_Al + P_T0) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
            Else
                e.Graphics.DrawString("××", New Font(MJGothic, font_S), Brushes.Black, (P_Al + P_T0) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
            End If

            ' The negative general and corner blocks are computed and drawn only when the wind
            ' load was not set directly. This matches the columns collapsed onto N_Ld above.
            If WelbeRa.Wind_load_set_Flag = False Then

                '負圧（一般部）
                dispThickFlag = 1
                ' The negative general block repeats the positive block's pane layout and flag
                ' rule with block index 1. dispThickFlag is set to 1 just above, so a "××" in
                ' the positive block does not carry over.
                e.Graphics.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(u, 1), New Font(MJGothic, font_M), Brushes.Black, (N_Ld + N_Al) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

                ' In this block the cells centre on the N_T positions: N_T0 427.6, N_T1 440.4,
                ' N_T2 446.8, N_T3 459.6, N_T4 472.4, N_T5 478.8 and N_Rb 491.6. The single
                ' thickness here is centred at 443.6.
                If WelbeRa.disp_Num_glass(u) = 0 Then
                    If dispCalThickFlag(u) = 1 Then
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 0), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (N_T0 + N_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (N_T0 + N_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                    ' The indoor half of the negative general block prints "-" at (459.6 + 491.6)
                    ' / 2 = 475.6.
                    e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (N_T3 + N_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                End If

                ' The layout test reads dispW_G_G_gap(u, 0) again in each block, and the gaps are
                ' indexed by row only. All three blocks of one row therefore always take the same
                ' layout.
                If WelbeRa.disp_Num_glass(u) = 1 Then         '1枚ガラス
                    If WelbeRa.dispW_G_G_gap(u, 0) = "A" Or WelbeRa.dispW_G_G_gap(u, 0) = "L" Then
                        If WelbeRa.disp_K_G_Thick_No(u, 0) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 0), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (N_T0 + N_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (N_T0 + N_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 0), New Font(MJGothic, font_M), Brushes.Black, (N_T0 + N_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If

                        If WelbeRa.disp_K_G_Thick_No(u, 1) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 1), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (N_T3 + N_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (N_T3 + N_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 1), New Font(MJGothic, font_M), Brushes.Black, (N_T3 + N_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If
                    Else
                        If WelbeRa.disp_K_G_Thick_No(u, 0) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 0), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (N_T0 + N_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (N_T0 + N_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 0), New Font(MJGothic, font_M), Brushes.Black, (N_T0 + N_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If

                        e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (N_T1 + N_T2) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(u, 1) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 1), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (N_T2 + N_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (N_T2 + N_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 1), New Font(MJGothic, font_M), Brushes.Black, (N_T2 + N_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If

                        e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (N_T3 + N_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    End If
                End If

                ' For value 2 the same three-way test is made again on this row's gaps. The order
                ' of its branches, with "A" first, is the same here as in the positive block, the
                ' corner block and table 1.
                If WelbeRa.disp_Num_glass(u) = 2 Then         '２枚複層ガラス
                    If WelbeRa.dispW_G_G_gap(u, 0) = "A" Then
                        If WelbeRa.disp_K_G_Thick_No(u, 0) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 0), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (N_T0 + N_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (N_T0 + N_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 0), New Font(MJGothic, font_M), Brushes.Black, (N_T0 + N_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If

                        If WelbeRa.disp_K_G_Thick_No(u, 1) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 1), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (N_T3 + N_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (N_T3 + N_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 1), New Font(MJGothic, font_M), Brushes.Black, (N_T3 + N_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If

                        e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (N_T4 + N_T5) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(u, 2) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 2), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (N_T5 + N_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (N_T5 + N_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 2), New Font(MJGothic, font_M), Brushes.Black, (N_T5 + N_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If

                    ElseIf WelbeRa.dispW_G_G_gap(u, 0) = "L" And WelbeRa.dispW_G_G_gap(u, 1) = "V" Then
                        If WelbeRa.disp_K_G_Thick_No(u, 0) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 0), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (N_T0 + N_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (N_T0 + N_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 0), New Font(MJGothic, font_M), Brushes.Black, (N_T0 + N_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If

                        If WelbeRa.disp_K_G_Thick_No(u, 1) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 1), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (N_T3 + N_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (N_T3 + N_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 1), New Font(MJGothic, font_M), Brushes.Black, (N_T3 + N_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If

                        e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (N_T4 + N_T5) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(u, 2) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 2), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (N_T5 + N_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (N_T5 + N_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 2), New Font(MJGothic, font_M), Brushes.Black, (N_T5 + N_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If
                    Else
                        If WelbeRa.disp_K_G_Thick_No(u, 0) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 0), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (N_T0 + N_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (N_T0 + N_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 0), New Font(MJGothic, font_M), Brushes.Black, (N_T0 + N_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If

                        e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (N_T1 + N_T2) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(u, 1) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 1), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (N_T2 + N_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (N_T2 + N_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 1), New Font(MJGothic, font_M), Brushes.Black, (N_T2 + N_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If

                        If WelbeRa.disp_K_G_Thick_No(u, 2) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 2), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (N_T3 + N_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (N_T3 + N_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 2), New Font(MJGothic, font_M), Brushes.Black, (N_T3 + N_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If
                    End If
                End If

                ' In the four-pane layout of this block, the pane centres are 434, 453.2, 466 and
                ' 485.2, and the dashes sit at 443.6 and 475.6.
                If WelbeRa.disp_Num_glass(u) = 3 Then  '３枚複層ガラス
                    If WelbeRa.disp_K_G_Thick_No(u, 0) = -2 Then
                        If dispCalThickFlag(u) = 1 Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 0), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (N_T0 + N_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (N_T0 + N_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 0), New Font(MJGothic, font_M), Brushes.Black, (N_T0 + N_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    End If

                    e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (N_T1 + N_T2) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

                    If WelbeRa.disp_K_G_Thick_No(u, 1) = -2 Then
                        If dispCalThickFlag(u) = 1 Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 1), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (N_T2 + N_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (N_T2 + N_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 1), New Font(MJGothic, font_M), Brushes.Black, (N_T2 + N_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    End If

                    If WelbeRa.disp_K_G_Thick_No(u, 2) = -2 Then
                        If dispCalThickFlag(u) = 1 Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 2), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (N_T3 + N_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (N_T3 + N_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 2), New Font(MJGothic, font_M), Brushes.Black, (N_T3 + N_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    End If

                    e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (N_T4 + N_T5) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

                    If WelbeRa.disp_K_G_Thick_No(u, 3) = -2 Then
                        If dispCalThickFlag(u) = 1 Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 3), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (N_T5 + N_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (N_T5 + N_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 1, 3), New Font(MJGothic, font_M), Brushes.Black, (N_T5 + N_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    End If
                End If

                'リブ幅
                e.Graphics.DrawString(WelbeRa.dispR_STFN_W(u, 1), New Font(MJGothic, font_M), Brushes.Black, (N_Rb + C_Ld) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

                '許容荷重
                If dispThickFlag = 1 Then
                    ' The allowable load reads dispThickFlag as left by this block's panes only,
                    ' because the flag was set back to 1 before this block's first pane was drawn.
                    e.Graphics.DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(u, 1, 0), New Font(MJGothic, font_M), Brushes.Black, (N_Al + N_T0) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString("××", New Font(MJGothic, font_S), Brushes.Black, (N_Al + N_T0) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                End If

                '負圧（隅角部）
                dispThickFlag = 1
                ' The corner block repeats the same layout and rule with block index 2. It
                ' again starts from dispThickFlag = 1.
                e.Graphics.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(u, 2), New Font(MJGothic, font_M), Brushes.Black, (C_Ld + C_Al) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

                ' The corner block centres its cells on the C_T positions: C_T0 600.4, C_T1 613.2,
                ' C_T2 619.6, C_T3 632.4, C_T4 645.2, C_T5 651.6 and C_Rb 664.4. The single
                ' thickness here is centred at 616.4.
                If WelbeRa.disp_Num_glass(u) = 0 Then
                    If dispCalThickFlag(u) = 1 Then
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 0), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (C_T0 + C_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (C_T0 + C_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                    e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (C_T3 + C_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                End If

                ' For value 1 in the corner block, the spread layout puts the panes at 616.4 and
                ' 648.4. The packed layout puts them at 606.8 and 626, with dashes at 616.4 and
                ' 648.4.
                If WelbeRa.disp_Num_glass(u) = 1 Then         '1枚ガラス
                    If WelbeRa.dispW_G_G_gap(u, 0) = "A" Or WelbeRa.dispW_G_G_gap(u, 0) = "L" Then
                        If WelbeRa.disp_K_G_Thick_No(u, 0) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 0), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (C_T0 + C_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (C_T0 + C_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 0), New Font(MJGothic, font_M), Brushes.Black, (C_T0 + C_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If

                        If WelbeRa.disp_K_G_Thick_No(u, 1) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 1), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (C_T3 + C_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (C_T3 + C_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 1), New Font(MJGothic, font_M), Brushes.Black, (C_T3 + C_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If
                    Else
                        If WelbeRa.disp_K_G_Thick_No(u, 0) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 0), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (C_T0 + C_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (C_T0 + C_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 0), New Font(MJGothic, font_M), Brushes.Black, (C_T0 + C_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If

                        e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (C_T1 + C_T2) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(u, 1) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 1), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (C_T2 + C_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (C_T2 + C_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 1), New Font(MJGothic, font_M), Brushes.Black, (C_T2 + C_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If

                        e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (C_T3 + C_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    End If
                End If

                ' For value 2 in the corner block, the spread layout puts the panes at 616.4,
                ' 638.8 and 658, with the dash at 648.4.
                If WelbeRa.disp_Num_glass(u) = 2 Then         '２枚複層ガラス
                    If WelbeRa.dispW_G_G_gap(u, 0) = "A" Then
                        If WelbeRa.disp_K_G_Thick_No(u, 0) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 0), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (C_T0 + C_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (C_T0 + C_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 0), New Font(MJGothic, font_M), Brushes.Black, (C_T0 + C_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If

                        If WelbeRa.disp_K_G_Thick_No(u, 1) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 1), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (C_T3 + C_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (C_T3 + C_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 1), New Font(MJGothic, font_M), Brushes.Black, (C_T3 + C_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If

                        e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (C_T4 + C_T5) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(u, 2) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 2), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (C_T5 + C_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (C_T5 + C_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 2), New Font(MJGothic, font_M), Brushes.Black, (C_T5 + C_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If

                    ElseIf WelbeRa.dispW_G_G_gap(u, 0) = "L" And WelbeRa.dispW_G_G_gap(u, 1) = "V" Then
                        If WelbeRa.disp_K_G_Thick_No(u, 0) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 0), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (C_T0 + C_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (C_T0 + C_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 0), New Font(MJGothic, font_M), Brushes.Black, (C_T0 + C_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If

                        If WelbeRa.disp_K_G_Thick_No(u, 1) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 1), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (C_T3 + C_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (C_T3 + C_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 1), New Font(MJGothic, font_M), Brushes.Black, (C_T3 + C_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If

                        e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (C_T4 + C_T5) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(u, 2) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 2), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (C_T5 + C_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (C_T5 + C_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 2), New Font(MJGothic, font_M), Brushes.Black, (C_T5 + C_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If
                    Else
                        If WelbeRa.disp_K_G_Thick_No(u, 0) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 0), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (C_T0 + C_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (C_T0 + C_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 0), New Font(MJGothic, font_M), Brushes.Black, (C_T0 + C_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If

                        e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (C_T1 + C_T2) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(u, 1) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 1), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (C_T2 + C_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (C_T2 + C_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 1), New Font(MJGothic, font_M), Brushes.Black, (C_T2 + C_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If

                        If WelbeRa.disp_K_G_Thick_No(u, 2) = -2 Then
                            If dispCalThickFlag(u) = 1 Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 2), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (C_T3 + C_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (C_T3 + C_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 2), New Font(MJGothic, font_M), Brushes.Black, (C_T3 + C_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        End If
                    End If
                End If

                ' The four-pane centres in the corner block are 606.8, 626, 638.8 and 658, with
                ' dashes at 616.4 and 648.4.
                If WelbeRa.disp_Num_glass(u) = 3 Then   '３枚複層ガラス
                    If WelbeRa.disp_K_G_Thick_No(u, 0) = -2 Then
                        If dispCalThickFlag(u) = 1 Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 0), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (C_T0 + C_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (C_T0 + C_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 0), New Font(MJGothic, font_M), Brushes.Black, (C_T0 + C_T1) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    End If

                    e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (C_T1 + C_T2) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

                    If WelbeRa.disp_K_G_Thick_No(u, 1) = -2 Then
                        If dispCalThickFlag(u) = 1 Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 1), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (C_T2 + C_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (C_T2 + C_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 1), New Font(MJGothic, font_M), Brushes.Black, (C_T2 + C_T3) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    End If

                    If WelbeRa.disp_K_G_Thick_No(u, 2) = -2 Then
                        If dispCalThickFlag(u) = 1 Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 2), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (C_T3 + C_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (C_T3 + C_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 2), New Font(MJGothic, font_M), Brushes.Black, (C_T3 + C_T4) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    End If

                    e.Graphics.DrawString("-", New Font(MJGothic, font_M), Brushes.Black, (C_T4 + C_T5) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

                    If WelbeRa.disp_K_G_Thick_No(u, 3) = -2 Then
                        If dispCalThickFlag(u) = 1 Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 3), New Font(MJGothic, font_M, FontStyle.Bold), Brushes.Black, (C_T5 + C_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(MJGothic, font_S, FontStyle.Bold), Brushes.Black, (C_T5 + C_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(u, 2, 3), New Font(MJGothic, font_M), Brushes.Black, (C_T5 + C_Rb) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                    End If
                End If

                'リブ幅
                e.Graphics.DrawString(WelbeRa.dispR_STFN_W(u, 2), New Font(MJGothic, font_M), Brushes.Black, (C_Rb + C_End) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)

                '許容荷重
                If dispThickFlag = 1 Then
                    ' If any corner pane printed "××", this cell at (562 + 600.4) / 2 = 581.2
                    ' prints "××" in place of the allowable load.
                    e.Graphics.DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(u, 2, 0), New Font(MJGothic, font_M), Brushes.Black, (C_Al + C_T0) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString("××", New Font(MJGothic, font_S), Brushes.Black, (C_Al + C_T0) / 2, (Row2_4 + (nnn - 1) * Row2_H + Row2_4 + nnn * Row2_H) / 2, stringFormat1)
                End If

            End If

            ' Each row's bottom rule ends at C_End. When the negative blocks are collapsed,
            ' that is right after the positive block.
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Kai2_x, Row2_4 + nnn * Row2_H, C_End, Row2_4 + nnn * Row2_H)

            Koumoku_row2_nn = Row2_4 + nnn * Row2_H
        Next u

        ' Block borders (P_Ld, N_Ld, C_Ld, C_End) run from Row2_0. Column borders inside a
        ' block run from Row2_1. Each T3 divider runs from Row2_2. T1, T2, T4 and T5 get no
        ' rule.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), Kai2_x, Row2_0, Kai2_x, Koumoku_row2_nn)
        ' The Kai2_x and W2_x rules start at Row2_0, so 階数 and ガラス寸法 are boxed from the top. H2_x
        ' starts at Row2_1 and divides only 幅 from 高さ.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), W2_x, Row2_0, W2_x, Koumoku_row2_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), H2_x, Row2_1, H2_x, Koumoku_row2_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), P_Ld, Row2_0, P_Ld, Koumoku_row2_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), P_Al, Row2_1, P_Al, Koumoku_row2_nn)
        ' P_T0 starts at Row2_1 and separates 許容荷重 from 板厚, which share the second sub-row. The
        ' block title above them stays one undivided cell.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), P_T0, Row2_1, P_T0, Koumoku_row2_nn)
        ' Each T3 rule starts at Row2_2, under the 板厚 title. The title spans both halves, and only
        ' 室外側 / 室内側 and the data rows are divided.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), P_T3, Row2_2, P_T3, Koumoku_row2_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), P_Rb, Row2_1, P_Rb, Koumoku_row2_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), N_Ld, Row2_0, N_Ld, Koumoku_row2_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), N_Al, Row2_1, N_Al, Koumoku_row2_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), N_T0, Row2_1, N_T0, Koumoku_row2_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), N_T3, Row2_2, N_T3, Koumoku_row2_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), N_Rb, Row2_1, N_Rb, Koumoku_row2_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), C_Ld, Row2_0, C_Ld, Koumoku_row2_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), C_Al, Row2_1, C_Al, Koumoku_row2_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), C_T0, Row2_1, C_T0, Koumoku_row2_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), C_T3, Row2_2, C_T3, Koumoku_row2_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), C_Rb, Row2_1, C_Rb, Koumoku_row2_nn)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), C_End, Row2_0, C_End, Koumoku_row2_nn)

        If ページ数 = 1 Then
            ' The images are placed Pic_Offset to the right of table 1, so their x moves with
            ' the height and rib columns. With both columns present, x = 562 + 12.8 = 574.8.
            ' The wall image tops out at MojiY1_K (57.8) and the abbreviation image at
            ' Koumoku_row (211.4).
            Dim Pic_X As Single = Rib_end_col
            ' Both images are read from Result_image's picture boxes, which must already hold
            ' an image. Graphics.DrawImage throws ArgumentNullException when the image is
            ' Nothing.
            Dim Wall_Img As Image = Result_image.WallPictureBox.Image
            ' The wall image is scaled to a fixed 134 × 95 box whatever its own size. With both
            ' extra columns it covers x 574.8 to 708.8 and y 57.8 to 152.8 on page 1.
            e.Graphics.DrawImage(Wall_Img, Pic_X + Pic_Offset, MojiY1_K, Ge_Col_W, Kami_Col2_W)
            Dim Abbr_Img As Image = Result_image.GlassAbbrWPictureBox.Image
            ' The abbreviation image runs from y 211.4 to 211.4 + 154 = 365.4 and from x 574.8 to
            ' 689.8. Table 2 reaches x 696.4, and the 400 floor on page 1 puts its header,
            ' starting at 412.8, below this image when table 1 is short.
            e.Graphics.DrawImage(Abbr_Img, Pic_X + Pic_Offset, Koumoku_row, Shita_Col_W, Moji_Col_W)
        End If

        If ページ数 = 1 Then
            ' The notes hang below table 2 on page 1, so their y follows the number of rows
            ' printed there. The nine lines take 9 × 12.8 = 115.2. The Notes entries 2, 7, 9,
            ' 10, 13, 18, 19, 27 and 28 are printed in that order under three labels.
            Dim Note_Y As Single = Note_Top + Koumoku_row2_nn
            ' The notes share the tables' left edge at x = 50. Each text starts 44.8 further
            ' right, at 94.8, so the labels have a column of their own.
            Dim Note_X As Single = top_m + Note_Left
            ' gyousuu is the index of the note line. Each text is drawn at Note_Y + gyousuu × 12.8
            ' and the index advances after each line, so a label shares the line of the first note
            ' under it.
            Dim gyousuu As Integer = 0

            ' On page 1 with one row in table 2 and the floor applied, Note_Y is 12.8 + 476.8 =
            ' 489.6.
            e.Graphics.DrawString("計算方法", New Font(MJGothic, font_S), Brushes.Black, Note_X, Note_Y + gyousuu * De_Line)
            e.Graphics.DrawString(WelbeRa.Notes(2), New Font(MJGothic, font_S), Brushes.Black, Note_X + Note_Indent, Note_Y + gyousuu * De_Line)
            gyousuu += 1
            e.Graphics.DrawString(WelbeRa.Notes(7), New Font(MJGothic, font_S), Brushes.Black, Note_X + Note_Indent, Note_Y + gyousuu * De_Line)
            gyousuu += 1
            e.Graphics.DrawString(WelbeRa.Notes(9), New Font(MJGothic, font_S), Brushes.Black, Note_X + Note_Indent, Note_Y + gyousuu * De_Line)
            gyousuu += 1
            e.Graphics.DrawString(WelbeRa.Notes(10), New Font(MJGothic, font_S), Brushes.Black, Note_X + Note_Indent, Note_Y + gyousuu * De_Line)
            gyousuu += 1
            ' 表の見方 sits on the fifth note line, at Note_Y + 4 × 12.8, beside Notes(13), which is
            ' its only note.
            e.Graphics.DrawString("表の見方", New Font(MJGothic, font_S), Brushes.Black, Note_X, Note_Y + gyousuu * De_Line)
            e.Graphics.DrawString(WelbeRa.Notes(13), New Font(MJGothic, font_S), Brushes.Black, Note_X + Note_Indent, Note_Y + gyousuu * De_Line)
            gyousuu += 1
            ' ご注意 starts the sixth line, at Note_Y + 5 × 12.8, and heads the four notes that
            ' follow.
            e.Graphics.DrawString("ご注意", New Font(MJGothic, font_S), Brushes.Black, Note_X, Note_Y + gyousuu * De_Line)
            e.Graphics.DrawString(WelbeRa.Notes(18), New Font(MJGothic, font_S), Brushes.Black, Note_X + Note_Indent, Note_Y + gyousuu * De_Line)
            gyousuu += 1
            e.Graphics.DrawString(WelbeRa.Notes(19), New Font(MJGothic, font_S), Brushes.Black, Note_X + Note_Indent, Note_Y + gyousuu * De_Line)
            gyousuu += 1
            e.Graphics.DrawString(WelbeRa.Notes(27), New Font(MJGothic, font_S), Brushes.Black, Note_X + Note_Indent, Note_Y + gyousuu * De_Line)
            gyousuu += 1
            e.Graphics.DrawString(WelbeRa.Notes(28), New Font(MJGothic, font_S), Brushes.Black, Note_X + Note_Indent, Note_Y + gyousuu * De_Line)
            gyousuu += 1
        End If

        ' HasMorePages stays True until this counter reaches np, whether or not
        ' all ct rows are already printed. On the last page the counter is set to 0,
        ' and the increment below turns it into 1 for the next job. The increment must stay
        ' last because every page test above reads the current number.
        If ページ数 < np Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            ページ数 = 0 '初期化
        End If
        ページ数 += 1

    End Sub

    ''' <summary>
    ''' The PrintDocument raises this when a job ends. It resets nothing itself; it only records the
    ''' end, and the next pd_PrintPage call, which owns the Static counter, resets it.
    ''' </summary>
    Private Sub pd_EndPrint(ByVal sender As Object, ByVal e As PrintEventArgs)
        pd_JobEnded = True
    End Sub

End Class
