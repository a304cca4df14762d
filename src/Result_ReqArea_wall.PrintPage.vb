Option Strict Off
Option Explicit On

Partial Public Class Result_ReqArea_wall
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one page per call. Page 1 carries the title, Table 1, both pictures and the notes.
    ''' Every page carries Tables 2 and 3 for its own range of rows.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Page is Static, so it keeps its value between PrintPage calls and counts pages across the
        ' whole job. Every page-1-only branch below depends on it. PrintForm sets print_restart
        ' before each job, so Page starts every job at page 1.
        Static Page As Integer = 1
        ' The flag is cleared on the same call that reads it. Only the first PrintPage call after
        ' the flag is raised resets the counter, and every later call of that job keeps counting
        ' from there. Nothing else in this method changes print_restart.
        If print_restart Then
            Page = 1
            print_restart = False
        End If

        ' Font_w and Font_h are the two scale factors. The Font_h_ values and Font_w_sub are point
        ' sizes, because each one is passed as the size in New Font(name, size), and that
        ' constructor measures in points.
        Dim Font_h As Single
        Dim Font_w As Single
        Dim Font_h_Main As Single
        Dim Font_h_sub As Single
        Dim Font_h_title As Single
        Dim Font_name As String
        Dim Font_w_sub As Single
        ' PicWid and PicSft_Y are read only as small nudges for the superscript "2" in the Table 3
        ' unit headings. No picture position uses them, despite the names.
        Dim PicWid As Single
        Dim PicSft_Y As Single
        Dim PicWid_sub As Single

        '全体
        Dim Print_X As Single
        ' Print_X and Print_Y are the left and top origin of the whole layout. They are not
        ' multiplied by the scale, so rescaling grows or shrinks the content while it stays
        ' anchored at (50, 45).
        Dim Print_Y As Single

        '表１
        Dim PrintTbl1_c1_w As Single      '項目
        ' Table 1 has three columns. Row headings sit at Print_X, item names at ha_x1 and values
        ' at ha_x2, and ha_x3 is the right end of every rule. PrintTbl1_txt_h is the drop from a
        ' rule to the top of the text under it.
        Dim PrintTbl1_c2_w As Single
        Dim PrintTbl1_c3_w As Single
        Dim PrintTbl1_row_h As Single     '1 行の高さ
        Dim PrintTbl1_txt_h As Single

        '表２
        Dim PrintTbl2_X_sft As Single
        Dim PrintTbl2_Y_sft As Single
        ' Table 2's header is three bands of Tbl2_head_h each, 3 × 12.8 = 38.4 in all at scale
        ' 0.64. The data rows start under the third band, at Tbl2_Y3.
        Dim Tbl2_head_h As Single
        Dim Tbl2_row_h As Single          '1 行の高さ
        Dim PrintTbl2_h2 As Single
        Dim PrintTbl2_h3 As Single
        ' Each edge Tbl2_Xn is the previous edge plus width n. A zero width therefore makes two
        ' edges coincide and hides that column without any change to the drawing code, which still
        ' draws into the zero-width cell.
        Dim PrintTbl2_c1_w0 As Single     '＃
        Dim PrintTbl2_c2_w0 As Single     '階数
        Dim PrintTbl2_c3_w0 As Single     '地盤面からの高さ
        Dim PrintTbl2_c4_w0 As Single
        Dim PrintTbl2_c5_w0 As Single
        Dim PrintTbl2_c6_w0 As Single
        Dim PrintTbl2_c7_w0 As Single
        Dim PrintTbl2_c8_w0 As Single
        Dim PrintTbl2_c9_w0 As Single
        Dim PrintTbl2_c10_w0 As Single
        Dim PrintTbl2_c11_w0 As Single
        Dim PrintTbl2_c12_w0 As Single
        Dim PrintTbl2_c13_w0 As Single
        Dim PrintTbl2_c14_w0 As Single
        Dim PrintTbl2_c15_w0 As Single
        Dim PrintTbl2_c16_w0 As Single
        Dim PrintTbl2_c17_w0 As Single
        Dim PrintTbl2_c18_w0 As Single

        '表３
        Dim PrintTbl3_X_sft As Single
        ' PrintTbl3_Y_sft is the gap from the last Table 2 row drawn on this page to the top of
        ' Table 3. Table 3 therefore moves down by one Table 2 row height for every row that Table
        ' 2 draws.
        Dim PrintTbl3_Y_sft As Single
        ' Table 3 uses the same three header bands but a shorter row, 40 × 0.64 = 25.6. Each of
        ' its cells holds a single line of text, while a glass cell in Table 2 holds three.
        Dim Tbl3_head_h As Single
        Dim Tbl3_row_h As Single          '1 行の高さ
        Dim PrintTbl3_h2 As Single
        Dim PrintTbl3_h3 As Single
        Dim PrintTbl3_c1_w0 As Single
        Dim PrintTbl3_c2_w0 As Single
        Dim PrintTbl3_c3_w0 As Single
        Dim PrintTbl3_c4_w0 As Single
        Dim PrintTbl3_c5_w0 As Single
        Dim PrintTbl3_c6_w0 As Single
        Dim PrintTbl3_c7_w0 As Single
        Dim PrintTbl3_c8_w0 As Single

        '図
        Dim Pic_sft_X As Single
        ' The picture sizes are rounded to whole numbers with CInt. At scale 0.64 this gives 134 ×
        ' 95 for the wall picture (from 134.4 × 94.72) and 115 × 154 for the glass picture (from
        ' 115.2 × 153.6).
        Dim Pic0_W As Integer
        Dim Pic0_H As Integer
        Dim PicWall_W As Integer
        Dim PicWall_H As Integer
        Dim PicGlass_W As Integer
        Dim PicGlass_H As Integer

        '注記
        Dim Notes_X_sft As Single
        ' Notes_ten is the line pitch of the notes, and Notes_space is the indent from a group
        ' heading to its note text. Both are scaled, so they shrink with the rest of the report.
        Dim Notes_Y_sft As Single
        Dim Notes_ten As Single
        Dim Notes_space As Single

        ' ha_c to ha_7 are the horizontal rules of Table 1, one row height apart and starting one
        ' row below Print_Y. The title occupies the band between Print_Y and ha_c.
        Dim ha_c, ha_h, ha_b, ha_r As Single
        Dim ha_0, ha_1, ha_2, ha_3, ha_4, ha_5, ha_6, ha_7 As Single
        Dim ha_x1, ha_x2, ha_x3 As Single

        ' Tbl2_Y0 is the top of Table 2, and Tbl2_Y1 to Tbl2_Y3 are the bottoms of its three
        ' header bands. The X values are the running column edges built from the widths above.
        Dim Tbl2_Y0, Tbl2_Y1, Tbl2_Y2, Tbl2_Y3 As Single
        Dim Tbl2_X0, Tbl2_X1, Tbl2_X2, Tbl2_X3, Tbl2_X4, Tbl2_X5, Tbl2_X6, Tbl2_X7, Tbl2_X8, Tbl2_X9 As Single
        Dim Tbl2_X10, Tbl2_X11, Tbl2_X12, Tbl2_X13, Tbl2_X14, Tbl2_X15, Tbl2_X16, Tbl2_X17, Tbl2_X18 As Single
        ' En_Y_Table2 is a local declared with no initial value, so it is 0 at the start of every
        ' call. It takes a real position only once the row loop draws a row.
        Dim En_Y_Table2 As Single

        Dim Tbl3_Y0, Tbl3_Y1, Tbl3_Y2, Tbl3_Y3 As Single
        Dim Tbl3_X0, Tbl3_X1, Tbl3_X2, Tbl3_X3, Tbl3_X4, Tbl3_X5, Tbl3_X6, Tbl3_X7, Tbl3_X8 As Single
        ' En_Y_Table3 likewise starts each call at 0 and follows the bottom of the last Table 3
        ' row. The closing verticals and the page-1 notes are both placed from it.
        Dim En_Y_Table3 As Single

        ' z indexes the per-row display arrays in WelbeRa. It is also printed as the row number in
        ' the ＃ column of both tables, so that number is the absolute row, not the position on the
        ' page.
        Dim z As Integer   '階数

        ' stringFormat1 centres text both ways. Every table cell drawn with it is positioned by
        ' the midpoint of its two grid lines, not by its corner.
        stringFormat1.Alignment = StringAlignment.Center
        ' stringFormat1 is not declared in this method. Its alignment is set again on every call,
        ' before any table cell is drawn with it.
        stringFormat1.LineAlignment = StringAlignment.Center

        ' Every width, height, offset and font size below is multiplied by these factors. Changing
        ' 0.64 rescales the whole report, and the worked numbers in these comments assume 0.64.
        Font_w = 0.64 * 1.0    'レポート全体の拡大率
        ' Font_w scales widths and offsets, and Font_h scales font sizes. Both hold the same value
        ' here, so changing only one of them would grow the text against its cells, or the cells
        ' against their text.
        Font_h = 0.64 * 1.0    'レポート全体の拡大率

        '文字サイズ
        Font_h_Main = 10 * Font_h
        ' At scale 0.64 the sizes are 6.4, 5.248, 5.12 and 4.48 pt. Font_h_Main is used for nearly
        ' all text. Font_h_sub is used only for Sodo_No 1, Font_h_title only for the notes, and
        ' Font_w_sub only for the superscript 2 in Table 3.
        Font_h_sub = 8.2 * Font_h
        Font_h_title = 8 * Font_h
        ' Every Font in this method is built from this one family name. Changing it changes all
        ' the text, including the metrics that the hand-tuned superscript offsets in Table 3
        ' depend on.
        Font_name = "MS UI Gothic"
        Font_w_sub = 7 * Font_h

        PicWid = 4 * Font_w
        PicSft_Y = -3 * Font_w
        PicWid_sub = 20 * Font_w
        ' PicBox_W is not declared in this method. It is given CInt(1110 × 0.64) = 710 on every
        ' call, whatever the page.
        PicBox_W = CInt(1110 * Font_w)

        '全体
        Print_X = 50
        ' Both origin values stay fixed whatever the page. Every table, picture and note position
        ' below is derived from these two numbers plus scaled offsets.
        Print_Y = 45

        '表１
        PrintTbl1_c1_w = 80 * Font_w
        ' The scaled Table 1 widths are 51.2, 128 and 217.6. Added to Print_X, they give the
        ' column edges worked out under the ha_x comment.
        PrintTbl1_c2_w = 200 * Font_w
        PrintTbl1_c3_w = 340 * Font_w
        ' A row height of 12.8 fits one line of 6.4 pt text. PrintTbl1_txt_h = 3.2 places that
        ' line slightly below the rule above it rather than on it.
        PrintTbl1_row_h = 20 * Font_w
        PrintTbl1_txt_h = 5 * Font_w

        '表２
        PrintTbl2_X_sft = 0 * Font_w
        ' PrintTbl2_Y_sft is the 12.8 gap between the bottom rule of Table 1 and the top of Table
        ' 2. On pages after the first, ha_7 equals Print_Y, so the same gap is measured from the
        ' top margin.
        PrintTbl2_Y_sft = 20 * Font_w
        Tbl2_head_h = 20 * Font_w
        ' 50 × 0.64 = 32 per row gives room for the three stacked lines of a glass cell, each one
        ' third of a row apart.
        Tbl2_row_h = 50 * Font_w
        PrintTbl2_h2 = 5 * Font_w
        PrintTbl2_h3 = 5 * Font_w
        ' To change the glass columns, edit the override block further down, not these lines.
        ' Columns 4 to 17 are all reassigned before any edge is summed.
        PrintTbl2_c1_w0 = 50 * Font_w
        PrintTbl2_c2_w0 = 50 * Font_w
        PrintTbl2_c3_w0 = 60 * Font_w
        PrintTbl2_c4_w0 = 50 * Font_w
        PrintTbl2_c5_w0 = 50 * Font_w
        PrintTbl2_c6_w0 = 50 * Font_w
        PrintTbl2_c7_w0 = 70 * Font_w
        PrintTbl2_c8_w0 = 30 * Font_w
        PrintTbl2_c9_w0 = 70 * Font_w
        PrintTbl2_c10_w0 = 30 * Font_w
        PrintTbl2_c11_w0 = 70 * Font_w
        PrintTbl2_c12_w0 = 30 * Font_w
        PrintTbl2_c13_w0 = 70 * Font_w
        PrintTbl2_c14_w0 = 30 * Font_w
        PrintTbl2_c15_w0 = 70 * Font_w
        PrintTbl2_c16_w0 = 30 * Font_w
        PrintTbl2_c17_w0 = 70 * Font_w
        PrintTbl2_c18_w0 = 0 * Font_w

        ' These lines override the widths just set. Columns 4–6 and 14–17 become zero, so X4, X5
        ' and X6 equal X3, and X14 through X17 equal X13. The glass block X6–X13 is then
        ' 80/40/80/40/80/40/80 × 0.64 wide.
        PrintTbl2_c4_w0 = 0 * Font_w
        PrintTbl2_c5_w0 = 0 * Font_w
        PrintTbl2_c6_w0 = 0 * Font_w
        PrintTbl2_c7_w0 = 80 * Font_w
        PrintTbl2_c8_w0 = 40 * Font_w
        PrintTbl2_c9_w0 = 80 * Font_w
        PrintTbl2_c10_w0 = 40 * Font_w
        PrintTbl2_c11_w0 = 80 * Font_w
        PrintTbl2_c12_w0 = 40 * Font_w
        PrintTbl2_c13_w0 = 80 * Font_w
        PrintTbl2_c14_w0 = 0 * Font_w
        PrintTbl2_c15_w0 = 0 * Font_w
        PrintTbl2_c16_w0 = 0 * Font_w
        PrintTbl2_c17_w0 = 0 * Font_w

        ' Only Siji_No 3 to 6 give column 18 a width, which is 32 at scale 0.64. Tbl2_X18 is read
        ' only when placing the pictures on page 1, so this widens the space before the pictures,
        ' not the ruled table.
        If (WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Or WelbeRa.Siji_No = 6) Then
            PrintTbl2_c18_w0 = 50 * Font_w
        End If

        '表３
        PrintTbl3_X_sft = 0 * Font_w
        ' Summed from Print_X at scale 0.64, the Table 3 edges X0 to X8 are 50, 82, 114, 152.4,
        ' 190.8, 229.2, 267.6, 306 and 344.4.
        PrintTbl3_Y_sft = 20 * Font_w
        Tbl3_head_h = 20 * Font_w
        ' Table 3 has six data columns of equal width, 38.4 each. They form three pairs of load
        ' and area, one pair for each pressure group heading.
        Tbl3_row_h = 40 * Font_w
        PrintTbl3_h2 = 5 * Font_w
        PrintTbl3_h3 = 5 * Font_w
        PrintTbl3_c1_w0 = 50 * Font_w
        PrintTbl3_c2_w0 = 50 * Font_w
        PrintTbl3_c3_w0 = 60 * Font_w
        PrintTbl3_c4_w0 = 60 * Font_w
        PrintTbl3_c5_w0 = 60 * Font_w
        PrintTbl3_c6_w0 = 60 * Font_w
        PrintTbl3_c7_w0 = 60 * Font_w
        PrintTbl3_c8_w0 = 60 * Font_w

        '図
        Pic_sft_X = 50 * Font_w
        ' Pic_sft_X (32) is the gap between the right edge of the wider table and the left edge of
        ' both pictures on page 1.
        Pic0_W = CInt(149 * Font_w)
        Pic0_H = CInt(148 * Font_w)
        PicWall_W = CInt(210 * Font_w)
        PicWall_H = CInt(148 * Font_w)
        PicGlass_W = CInt(180 * Font_w)
        PicGlass_H = CInt(240 * Font_w)

        '注記
        Notes_X_sft = 0 * Font_w
        Notes_Y_sft = 20 * Font_w
        Notes_ten = 20 * Font_w
        Notes_space = 70 * Font_w

        ' Table 1 appears only on page 1. On later pages its row and text heights are zeroed,
        ' which collapses every ha_ row position to Print_Y, so Table 2 starts right under the top
        ' margin instead of below an empty block.
        If (Page = 1) Then
            PrintTbl1_row_h = PrintTbl1_row_h
            PrintTbl1_txt_h = PrintTbl1_txt_h
        Else
            ' Zeroing the heights moves only the vertical positions. ha_x1 to ha_x3 keep their
            ' values, and no Table 1 text or rule is drawn on these pages anyway.
            PrintTbl1_row_h = 0
            PrintTbl1_txt_h = 0
        End If

        ' Worked values on page 1: row height 20 × 0.64 = 12.8, so ha_c = 57.8 and ha_7 = 45 + 12
        ' × 12.8 = 198.6. On later pages all of them equal 45.
        ha_c = Print_Y + (1 * PrintTbl1_row_h)
        ha_h = Print_Y + (2 * PrintTbl1_row_h)
        ha_b = Print_Y + (3 * PrintTbl1_row_h)
        ha_r = Print_Y + (4 * PrintTbl1_row_h)
        ha_0 = Print_Y + (5 * PrintTbl1_row_h)
        ha_1 = Print_Y + (6 * PrintTbl1_row_h)
        ha_2 = Print_Y + (7 * PrintTbl1_row_h)
        ha_3 = Print_Y + (8 * PrintTbl1_row_h)
        ha_4 = Print_Y + (9 * PrintTbl1_row_h)
        ha_5 = Print_Y + (10 * PrintTbl1_row_h)
        ha_6 = Print_Y + (11 * PrintTbl1_row_h)
        ha_7 = Print_Y + (12 * PrintTbl1_row_h)
        ' Column edges at scale 0.64 are ha_x1 = 101.2, ha_x2 = 229.2 and ha_x3 = 446.8.
        ha_x1 = Print_X + PrintTbl1_c1_w
        ha_x2 = ha_x1 + PrintTbl1_c2_w
        ha_x3 = ha_x2 + PrintTbl1_c3_w

        ' The ha_ rows are computed on every page because Table 2 is positioned from ha_7. Table
        ' 1's text and rules are drawn only inside this block.
        If (Page = 1) Then

            ' Table 1 strings use no StringFormat, so x and y give the top-left corner.
            ' PrintTbl1_txt_h (3.2) drops the text just below each row line. The building name is
            ' appended with no separator.
            e.Graphics.DrawString("板ガラスの耐風圧検討" & WelbeRa.Bldg_name, New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, Print_X, Print_Y + PrintTbl1_txt_h)

            ' The three upper rows put their label at Print_X and their value at ha_x1. From ha_r
            ' down, labels move to ha_x1 and values to ha_x2, because the first column there holds
            ' only the 設計荷重 heading.
            e.Graphics.DrawString("検討部位", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, Print_X, ha_c + PrintTbl1_txt_h)
            e.Graphics.DrawString("支持方法", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, Print_X, ha_h + PrintTbl1_txt_h)
            e.Graphics.DrawString("計算内容", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, Print_X, ha_b + PrintTbl1_txt_h)
            e.Graphics.DrawString("設計荷重", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, Print_X, ha_r + PrintTbl1_txt_h)
            e.Graphics.DrawString("建設予定地", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x1, ha_r + PrintTbl1_txt_h)
            e.Graphics.DrawString("基準風速", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x1, ha_0 + PrintTbl1_txt_h)
            e.Graphics.DrawString("建物の型", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x1, ha_1 + PrintTbl1_txt_h)

            e.Graphics.DrawString("建物の高さと軒の高さとの平均H", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x1, ha_2 + PrintTbl1_txt_h)
            e.Graphics.DrawString("建物の短辺長さb", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x1, ha_3 + PrintTbl1_txt_h)
            e.Graphics.DrawString("隅角部のコーナーからの幅a'", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x1, ha_4 + PrintTbl1_txt_h)
            e.Graphics.DrawString("地表面粗度区分", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x1, ha_5 + PrintTbl1_txt_h)
            e.Graphics.DrawString("再現期間", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x1, ha_6 + PrintTbl1_txt_h)

            ' H2 is the smaller of 2 × Hi and Haba, and one tenth of it is printed in the a' row.
            ' With Hi = 20 and Haba = 30, 2 × Hi = 40, H2 = 30 and the printed a' is 3, formatted
            ' with Format1.
            Dim H2 As Single = 2 * WelbeRa.Hi
            If (WelbeRa.Haba < H2) Then
                H2 = WelbeRa.Haba
            End If

            ' H2 × 0.1 goes through Format1, while Hi and Haba go through Format2, so the a' row
            ' may be formatted differently from the two rows above it. The local strings Hi and
            ' Haba hold text, and WelbeRa.Hi and WelbeRa.Haba keep their numbers.
            Dim H2dm As String = Format(H2 * (0.1), WelbeRa.Format1)
            Dim Hi As String = Format(WelbeRa.Hi, WelbeRa.Format2)
            Dim Haba As String = Format(WelbeRa.Haba, WelbeRa.Format2)

            ' Each of these texts is looked up in its name list by the matching selected index:
            ' OptSelected_No, Siji_No and Cal_No. That index must be valid for its list by the
            ' time page 1 is drawn.
            e.Graphics.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x1, ha_c + PrintTbl1_txt_h)
            e.Graphics.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x1, ha_h + PrintTbl1_txt_h)
            e.Graphics.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x1, ha_b + PrintTbl1_txt_h)

            ' The building and site rows get values only when Wind_load_set_Flag is False.
            ' Otherwise every value cell from 建設予定地 to 再現期間 shows "-".
            If (WelbeRa.Wind_load_set_Flag = False) Then

                ' Without V0_set_Flag only the location cell shows "-". V0 is still printed in the
                ' next row.
                If (WelbeRa.V0_set_Flag = True) Then
                    e.Graphics.DrawString(WelbeRa.disp_pref & " " & WelbeRa.disp_city, New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x2, ha_r + PrintTbl1_txt_h)
                Else
                    e.Graphics.DrawString("-", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x2, ha_r + PrintTbl1_txt_h)
                End If
                ' V0 is joined with & and is therefore printed with its default string conversion.
                ' Unlike the heights below, it does not go through Format1 or Format2.
                e.Graphics.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x2, ha_0 + PrintTbl1_txt_h)
                ' The building type follows the same lookup pattern, a name list read by its
                ' selected index, as Sodo_Name and Sai_Name do further down.
                e.Graphics.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x2, ha_1 + PrintTbl1_txt_h)
                ' Hi and Haba here are the local formatted strings from above, with the unit
                ' appended after two spaces.
                e.Graphics.DrawString((Hi) & "  [m]", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x2, ha_2 + PrintTbl1_txt_h)
                e.Graphics.DrawString((Haba) & "  [m]", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x2, ha_3 + PrintTbl1_txt_h)
                e.Graphics.DrawString(H2dm & "  [m]", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x2, ha_4 + PrintTbl1_txt_h)
                ' Only Sodo_No 1 is drawn in the smaller Font_h_sub size, about 5.2 pt instead of
                ' 6.4 pt.
                If (WelbeRa.Sodo_No = 1) Then
                    e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(Font_name, Font_h_sub), System.Drawing.Brushes.Black, ha_x2, ha_5 + PrintTbl1_txt_h)
                Else
                    e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x2, ha_5 + PrintTbl1_txt_h)
                End If

                ' With RepPer_Flag True the period comes from Sai_Name by Sai_No. Otherwise the
                ' text in sai_dir is printed as it stands.
                If (WelbeRa.RepPer_Flag = True) Then '再現期間
                    e.Graphics.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x2, ha_6 + PrintTbl1_txt_h)
                Else
                    e.Graphics.DrawString(WelbeRa.sai_dir, New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x2, ha_6 + PrintTbl1_txt_h)
                End If
            Else
                If (WelbeRa.Wind_load_set_Flag = True) Then
                    e.Graphics.DrawString("-", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x2, ha_r + PrintTbl1_txt_h)
                    e.Graphics.DrawString("-", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x2, ha_0 + PrintTbl1_txt_h)
                    e.Graphics.DrawString("-", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x2, ha_1 + PrintTbl1_txt_h)
                    e.Graphics.DrawString("-", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x2, ha_2 + PrintTbl1_txt_h)
                    e.Graphics.DrawString("-", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x2, ha_3 + PrintTbl1_txt_h)
                    e.Graphics.DrawString("-", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x2, ha_4 + PrintTbl1_txt_h)
                    e.Graphics.DrawString("-", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x2, ha_5 + PrintTbl1_txt_h)
                    e.Graphics.DrawString("-", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, ha_x2, ha_6 + PrintTbl1_txt_h)
                End If
            End If

            '計算内容までの表
            e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 1), Print_X, ha_c, ha_x3, ha_c)
            ' Table 1 has no vertical rules and no rule above the title. The 1-unit lines under
            ' the title, above the load block and at the bottom frame its sections, and the 0.5
            ' lines separate rows within them.
            e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Print_X, ha_h, ha_x3, ha_h)
            e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Print_X, ha_b, ha_x3, ha_b)
            e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 1), Print_X, ha_r, ha_x3, ha_r)

            ' From ha_0 down the lines start at ha_x1. This leaves the 設計荷重 cell in the first
            ' column unbroken from ha_r to ha_7.
            e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), ha_x1, ha_0, ha_x3, ha_0)
            e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), ha_x1, ha_1, ha_x3, ha_1)
            e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), ha_x1, ha_2, ha_x3, ha_2)
            e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), ha_x1, ha_3, ha_x3, ha_3)
            e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), ha_x1, ha_4, ha_x3, ha_4)
            e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), ha_x1, ha_5, ha_x3, ha_5)
            e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), ha_x1, ha_6, ha_x3, ha_6)

            ' This bottom rule at ha_7 closes Table 1. ha_7 is also the anchor for Table 2, since
            ' Tbl2_Y0 is measured from it on every page.
            e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 1), Print_X, ha_7, ha_x3, ha_7)

        End If

        '表２（ガラス構成）
        Tbl2_Y0 = ha_7 + PrintTbl2_Y_sft
        ' On page 1, Tbl2_Y0 = 198.6 + 12.8 = 211.4 and Tbl2_Y3 = 211.4 + 38.4 = 249.8. On later
        ' pages ha_7 = 45, so these become 57.8 and 96.2.
        Tbl2_Y1 = Tbl2_Y0 + 1 * Tbl2_head_h
        Tbl2_Y2 = Tbl2_Y0 + 2 * Tbl2_head_h
        Tbl2_Y3 = Tbl2_Y0 + 3 * Tbl2_head_h

        ' At scale 0.64 with Wind_load_set_Flag False, the edges are X1 = 82, X2 = 114 and X3 to
        ' X6 = 152.4. The rest are X7 = 203.6, X8 = 229.2, X9 = 280.4, X10 = 306, X11 = 357.2, X12
        ' = 382.8 and X13 to X17 = 434.
        Tbl2_X0 = Print_X + PrintTbl2_X_sft
        Tbl2_X1 = Tbl2_X0 + PrintTbl2_c1_w0
        Tbl2_X2 = Tbl2_X1 + PrintTbl2_c2_w0
        ' When Wind_load_set_Flag is True the height-from-ground column is given zero width, so X3
        ' equals X2 and every later edge shifts left by 38.4. The floor heading also changes to 層.
        If (WelbeRa.Wind_load_set_Flag = False) Then
            Tbl2_X3 = Tbl2_X2 + PrintTbl2_c3_w0
        Else
            Tbl2_X3 = Tbl2_X2
        End If
        Tbl2_X4 = Tbl2_X3 + PrintTbl2_c4_w0
        Tbl2_X5 = Tbl2_X4 + PrintTbl2_c5_w0
        Tbl2_X6 = Tbl2_X5 + PrintTbl2_c6_w0
        ' The glass block from X6 to X13 is 281.6 wide at scale 0.64. It alternates four pane
        ' columns of 51.2 with three gap columns of 25.6, in the order the row loop fills them.
        Tbl2_X7 = Tbl2_X6 + PrintTbl2_c7_w0
        Tbl2_X8 = Tbl2_X7 + PrintTbl2_c8_w0
        Tbl2_X9 = Tbl2_X8 + PrintTbl2_c9_w0
        Tbl2_X10 = Tbl2_X9 + PrintTbl2_c10_w0
        Tbl2_X11 = Tbl2_X10 + PrintTbl2_c11_w0
        Tbl2_X12 = Tbl2_X11 + PrintTbl2_c12_w0
        Tbl2_X13 = Tbl2_X12 + PrintTbl2_c13_w0
        Tbl2_X14 = Tbl2_X13 + PrintTbl2_c14_w0
        Tbl2_X15 = Tbl2_X14 + PrintTbl2_c15_w0
        Tbl2_X16 = Tbl2_X15 + PrintTbl2_c16_w0
        Tbl2_X17 = Tbl2_X16 + PrintTbl2_c17_w0
        Tbl2_X18 = Tbl2_X17 + PrintTbl2_c18_w0

        ' The ＃ heading, and the floor heading next to it, are centred over all three header bands
        ' at once. Each therefore reads as a single tall cell.
        e.Graphics.DrawString("＃", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X0 + Tbl2_X1) / 2, (Tbl2_Y0 + Tbl2_Y3) / 2, stringFormat1)
        If (WelbeRa.Wind_load_set_Flag = False) Then
            ' The height heading is split over the three header bands, one line per 12.8 band.
            e.Graphics.DrawString("階数", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X1 + Tbl2_X2) / 2, (Tbl2_Y0 + Tbl2_Y3) / 2, stringFormat1)
            e.Graphics.DrawString("地盤面か", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X2 + Tbl2_X3) / 2, (Tbl2_Y0 + Tbl2_Y1) / 2, stringFormat1)
            e.Graphics.DrawString("らの高さ", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X2 + Tbl2_X3) / 2, (Tbl2_Y1 + Tbl2_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("[m]", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X2 + Tbl2_X3) / 2, (Tbl2_Y2 + Tbl2_Y3) / 2, stringFormat1)
        Else
            ' With the flag True the height column has no width. 層 is then the only heading to the
            ' left of the glass block.
            e.Graphics.DrawString("層", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X1 + Tbl2_X2) / 2, (Tbl2_Y0 + Tbl2_Y3) / 2, stringFormat1)
        End If

        ' The glass heading spans X6–X13. The bottom header band divides it into the outdoor side
        ' X6–X9, the gap column X9–X10 and the room side X10–X13.
        e.Graphics.DrawString("ガラス構成", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X13) / 2, (Tbl2_Y0 + Tbl2_Y1) / 2, stringFormat1)
        ' The second band carries the note that a glass cell shows the kind of glass above and its
        ' thickness in millimetres below. This matches the order in which the row loop stacks
        ' name2 and NomThick.
        e.Graphics.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X13) / 2, (Tbl2_Y1 + Tbl2_Y2) / 2, stringFormat1)
        e.Graphics.DrawString("室外側", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X9) / 2, (Tbl2_Y2 + Tbl2_Y3) / 2, stringFormat1)
        ' The dash heads the 25.6-wide X9–X10 column between the two sides. In the rows, that
        ' column holds a gap code.
        e.Graphics.DrawString("-", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X9 + Tbl2_X10) / 2, (Tbl2_Y2 + Tbl2_Y3) / 2, stringFormat1)
        e.Graphics.DrawString("室内側", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X10 + Tbl2_X13) / 2, (Tbl2_Y2 + Tbl2_Y3) / 2, stringFormat1)

        ' Borders start at X1, so the ＃ column is never ruled, in the header or in the rows.
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl2_X1, Tbl2_Y0, Tbl2_X13, Tbl2_Y0)
        ' At the current widths X3 and X6 coincide, so this Y1 rule has no length. It shows only
        ' if columns 4 to 6 are given width again.
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl2_X3, Tbl2_Y1, Tbl2_X6, Tbl2_Y1)
        ' The Y2 rule runs across the glass block only. It separates the heading text above from
        ' the 室外側, dash and 室内側 cells below.
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl2_X6, Tbl2_Y2, Tbl2_X13, Tbl2_Y2)
        ' The Y3 rule closes the header across the whole ruled width. Each data row then adds its
        ' own bottom rule inside the loop.
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl2_X1, Tbl2_Y3, Tbl2_X13, Tbl2_Y3)

        '計算表項目
        ns = c1 + (c2 * (Page - 2)) + 1
        ' ns and ne are not declared here; they bound both row loops below. Worked example with c1
        ' = 8 and c2 = 12: page 2 gives ns = 8 + 0 + 1 = 9 and ne = 8 + 12 = 20, page 3 gives 21
        ' and 32, and page 1 gives ne = 8.
        ne = c1 + (c2 * (Page - 1))
        ' For Page = 1 the formula above gives c1 − c2 + 1, which is not row 1 unless c2 equals c1,
        ' so the start is forced to 1.
        If (Page = 1) Then
            ns = 1
        End If

        ' The last page is cut off at ca. If ns ends up above ne, neither row loop draws
        ' anything. En_Y_Table2 and En_Y_Table3 then stay at 0, so the closing vertical lines and
        ' Table 3 are placed from the top of the page.
        If Not (ne < ca) Then
            ' Continuing the example with ca = 25, page 3's ne falls from 32 to 25, so that page
            ' draws rows 21 to 25.
            ne = ca
        End If

        ' Table 3 later loops over the same ns to ne. Both tables on a page therefore list the
        ' same rows in the same order.
        For z = ns To ne
            ' nnn is the 1-based position on this page, so each page lays out its rows from the
            ' top of the table whatever z is.
            nnn = z - ns + 1
            ' Every cell is centred on the middle of its row band, Tbl2_Y3 + (nnn − 0.5) ×
            ' Tbl2_row_h. At row height 32, row 1 is centred 16 below Tbl2_Y3. z is passed as a
            ' number and turned into text implicitly because Option Strict is Off.
            e.Graphics.DrawString(z, New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X0 + Tbl2_X1) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h)) / 2, stringFormat1)
            ' The display arrays are read by the absolute row z, while the vertical position uses
            ' nnn. A row therefore keeps its data whichever page it lands on.
            e.Graphics.DrawString(WelbeRa.dispW_kaisuu(z), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X1 + Tbl2_X2) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h)) / 2, stringFormat1)
            If (WelbeRa.Wind_load_set_Flag = False) Then
                ' The height text is drawn only when its column has width. With the flag True it
                ' is skipped, which matches X3 = X2.
                e.Graphics.DrawString(WelbeRa.dispW_Grnd_GlsTop_h(z), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X2 + Tbl2_X3) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h)) / 2, stringFormat1)
            End If

            ' disp_Num_glass decides which panes are read: indexes 0 through disp_Num_glass of
            ' name2, NomThick and the gap arrays. So 0 means one pane and 3 means four panes. Any
            ' other value leaves the glass cells of that row empty.
            If (WelbeRa.disp_Num_glass(z) = 0) Then
                ' Each glass cell holds three lines: the two name2 entries and the nominal
                ' thickness. Subtracting or adding two thirds of the row height before halving
                ' moves the upper and lower lines one third of a row from the centre, about 10.7
                ' at row height 32.
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 0, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X7) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 0, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X7) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X7) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
            End If

            If (WelbeRa.disp_Num_glass(z) = 1) Then
                ' A first gap code of exactly "A" moves the second pane to the room-side block at
                ' X10–X11. The code itself goes in the X9–X10 column under the "-" heading, with
                ' no gapL line. Any other code keeps both panes side by side in the outdoor block,
                ' with gap and gapL in X7–X8.
                If (WelbeRa.dispW_G_G_gap(z, 0) = "A") Then
                    ' Pane 0 is drawn the same way in every branch, at X6–X7 and centred on x =
                    ' 178 at the current widths. Only the layout to its right depends on the pane
                    ' count and the gap codes.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 0, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X7) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 0, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X7) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X7) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)

                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(z, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X9 + Tbl2_X10) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    ' The room-side pane gets the same three-line layout as pane 0, centred in
                    ' X10–X11 at x = 331.6.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 1, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X10 + Tbl2_X11) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 1, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X10 + Tbl2_X11) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X10 + Tbl2_X11) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 0, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X7) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 0, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X7) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X7) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)

                    ' The gap code goes on the upper line and gapL on the lower line of the narrow
                    ' X7–X8 cell. The middle line stays empty.
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(z, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X7 + Tbl2_X8) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(z, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X7 + Tbl2_X8) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    ' Pane 1 then takes the next pane column, X8–X9, centred at 254.8. This keeps
                    ' both panes and their gap inside the outdoor side, left of the X9 rule.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 1, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X8 + Tbl2_X9) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 1, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X8 + Tbl2_X9) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X8 + Tbl2_X9) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                End If
            End If

            If (WelbeRa.disp_Num_glass(z) = 2) Then
                ' With three panes and "A" on the first gap, only pane 0 stays on the outdoor
                ' side. Gap 0 takes the X9–X10 column, and panes 1 and 2 fill the room side with
                ' gap 1 between them.
                If (WelbeRa.dispW_G_G_gap(z, 0) = "A") Then
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 0, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X7) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 0, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X7) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X7) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)

                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(z, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X9 + Tbl2_X10) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 1, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X10 + Tbl2_X11) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 1, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X10 + Tbl2_X11) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X10 + Tbl2_X11) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    ' X14 to X17 equal X13, the right border, so whatever the second gap code the
                    ' third pane continues at X12–X13 with the code and gapL at X11–X12.
                    If (WelbeRa.dispW_G_G_gap(z, 1) = "A") Then
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(z, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X11 + Tbl2_X12) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(z, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X11 + Tbl2_X12) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 2, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X12 + Tbl2_X13) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 2, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X12 + Tbl2_X13) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 2), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X12 + Tbl2_X13) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(z, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X11 + Tbl2_X12) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(z, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X11 + Tbl2_X12) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 2, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X12 + Tbl2_X13) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 2, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X12 + Tbl2_X13) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 2), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X12 + Tbl2_X13) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    End If
                Else
                    ' Without "A" on the first gap, panes 0 and 1 fill the outdoor block. The
                    ' second gap code goes into the X9–X10 column whatever its value, with no
                    ' gapL, and pane 2 follows at X10–X11.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 0, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X7) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 0, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X7) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X7) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)

                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(z, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X7 + Tbl2_X8) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(z, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X7 + Tbl2_X8) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 1, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X8 + Tbl2_X9) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 1, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X8 + Tbl2_X9) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X8 + Tbl2_X9) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    ' Here the second gap code goes in the X9–X10 column, centred at x = 293.2,
                    ' with only its upper line filled.
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(z, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X9 + Tbl2_X10) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 2, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X10 + Tbl2_X11) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 2, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X10 + Tbl2_X11) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 2), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X10 + Tbl2_X11) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                End If
            End If

            If (WelbeRa.disp_Num_glass(z) = 3) Then
                ' With four panes, the first gap always sits at X7–X8. The first gap code decides
                ' only whether gapL(z, 0) appears under it; for "A" it does not.
                If (WelbeRa.dispW_G_G_gap(z, 0) = "A") Then
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 0, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X7) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 0, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X7) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X7) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)

                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(z, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X7 + Tbl2_X8) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    ' Four panes and three gaps fill the seven columns X6–X13 in order, so gap 1
                    ' is always in the X9–X10 column; X14 to X17 equal X13, the right border. A
                    ' second "A" shows gapL for gap 2; otherwise gapL is shown for gap 1.
                    If (WelbeRa.dispW_G_G_gap(z, 1) = "A") Then
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 1, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X8 + Tbl2_X9) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 1, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X8 + Tbl2_X9) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X8 + Tbl2_X9) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(z, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X9 + Tbl2_X10) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 2, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X10 + Tbl2_X11) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 2, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X10 + Tbl2_X11) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 2), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X10 + Tbl2_X11) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(z, 2), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X11 + Tbl2_X12) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(z, 2), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X11 + Tbl2_X12) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)

                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 3, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X12 + Tbl2_X13) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 3, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X12 + Tbl2_X13) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 3), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X12 + Tbl2_X13) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 1, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X8 + Tbl2_X9) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 1, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X8 + Tbl2_X9) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X8 + Tbl2_X9) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)

                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(z, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X9 + Tbl2_X10) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(z, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X9 + Tbl2_X10) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 2, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X10 + Tbl2_X11) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 2, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X10 + Tbl2_X11) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 2), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X10 + Tbl2_X11) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)

                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(z, 2), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X11 + Tbl2_X12) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 3, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X12 + Tbl2_X13) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 3, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X12 + Tbl2_X13) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 3), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X12 + Tbl2_X13) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    End If
                Else
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 0, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X7) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 0, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X7) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X6 + Tbl2_X7) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)

                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(z, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X7 + Tbl2_X8) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(z, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X7 + Tbl2_X8) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 1, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X8 + Tbl2_X9) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 1, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X8 + Tbl2_X9) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X8 + Tbl2_X9) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(z, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X9 + Tbl2_X10) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    ' In this branch panes 0 and 1 stay on the outdoor side and gap(z,1) takes the
                    ' X9–X10 column. Pane 2, gap 2 and pane 3 follow at X10–X13; the third gap code
                    ' decides only whether gap 2 shows gapL (not for "A").
                    If (WelbeRa.dispW_G_G_gap(z, 2) = "A") Then
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 2, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X10 + Tbl2_X11) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 2, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X10 + Tbl2_X11) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 2), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X10 + Tbl2_X11) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(z, 2), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X11 + Tbl2_X12) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 3, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X12 + Tbl2_X13) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 3, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X12 + Tbl2_X13) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 3), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X12 + Tbl2_X13) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 2, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X10 + Tbl2_X11) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 2, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X10 + Tbl2_X11) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 2), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X10 + Tbl2_X11) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(z, 2), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X11 + Tbl2_X12) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(z, 2), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X11 + Tbl2_X12) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 3, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X12 + Tbl2_X13) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(z, 3, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X12 + Tbl2_X13) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) - (0.0 * Tbl2_row_h)) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(z, 3), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl2_X12 + Tbl2_X13) / 2, (Tbl2_Y3 + ((nnn - 1) * Tbl2_row_h) + Tbl2_Y3 + (nnn * Tbl2_row_h) + ((2 / 3) * Tbl2_row_h)) / 2, stringFormat1)
                    End If
                End If
            End If

            ' Each row draws its own bottom border, and En_Y_Table2 keeps the last one. The
            ' vertical lines after the loop therefore end at the last row drawn on this page.
            e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl2_X1, Tbl2_Y3 + (nnn * Tbl2_row_h), Tbl2_X13, Tbl2_Y3 + (nnn * Tbl2_row_h))
            En_Y_Table2 = Tbl2_Y3 + (nnn * Tbl2_row_h)
        Next z

        ' The lines at X4 and X5 start at Y1, and those at X9 and X10 start at Y2, to match the
        ' split header cells. At the current widths some of them fall on neighbouring lines.
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl2_X1, Tbl2_Y0, Tbl2_X1, En_Y_Table2)
        ' Inside the glass block only X9 and X10 are ruled. On each side, the pane, gap and pane
        ' columns therefore share one ruled cell per row.
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl2_X2, Tbl2_Y0, Tbl2_X2, En_Y_Table2)
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl2_X3, Tbl2_Y0, Tbl2_X3, En_Y_Table2)
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl2_X4, Tbl2_Y1, Tbl2_X4, En_Y_Table2)
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl2_X5, Tbl2_Y1, Tbl2_X5, En_Y_Table2)
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl2_X6, Tbl2_Y0, Tbl2_X6, En_Y_Table2)
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl2_X9, Tbl2_Y2, Tbl2_X9, En_Y_Table2)
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl2_X10, Tbl2_Y2, Tbl2_X10, En_Y_Table2)
        ' X13 is the right border of Table 2. With columns 14 to 17 at zero width, it is also X14
        ' to X17.
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl2_X13, Tbl2_Y0, Tbl2_X13, En_Y_Table2)

        '表３。
        Tbl3_Y0 = En_Y_Table2 + PrintTbl3_Y_sft
        ' Worked example on page 1 with five rows: En_Y_Table2 = 249.8 + 5 × 32 = 409.8, so
        ' Tbl3_Y0 = 422.6 and Tbl3_Y3 = 461. The Table 3 rows then end at 461 + 5 × 25.6 = 589.
        Tbl3_Y1 = Tbl3_Y0 + 1 * Tbl3_head_h
        Tbl3_Y2 = Tbl3_Y0 + 2 * Tbl3_head_h
        Tbl3_Y3 = Tbl3_Y0 + 3 * Tbl3_head_h

        ' Table 3 starts at the same left origin as Table 2, and its first two columns have the
        ' same widths. The ＃ and floor columns of the two tables therefore line up.
        Tbl3_X0 = Print_X + PrintTbl3_X_sft
        Tbl3_X1 = Tbl3_X0 + PrintTbl3_c1_w0
        Tbl3_X2 = Tbl3_X1 + PrintTbl3_c2_w0
        Tbl3_X3 = Tbl3_X2 + PrintTbl3_c3_w0
        Tbl3_X4 = Tbl3_X3 + PrintTbl3_c4_w0
        Tbl3_X5 = Tbl3_X4 + PrintTbl3_c5_w0
        Tbl3_X6 = Tbl3_X5 + PrintTbl3_c6_w0
        Tbl3_X7 = Tbl3_X6 + PrintTbl3_c7_w0
        Tbl3_X8 = Tbl3_X7 + PrintTbl3_c8_w0
        ' With Wind_load_set_Flag True only the first load/area pair is kept. X5 to X8 are pulled
        ' back to X4, so the header and row lines that end at X8 stop at X4, and the extra
        ' vertical lines fall on top of it.
        If (WelbeRa.Wind_load_set_Flag = True) Then
            Tbl3_X5 = Tbl3_X4
            Tbl3_X6 = Tbl3_X4
            Tbl3_X7 = Tbl3_X4
            Tbl3_X8 = Tbl3_X4
        End If

        ' The ＃ and floor headings span all three header bands, as in Table 2. They switch to 層
        ' under the same Wind_load_set_Flag condition.
        e.Graphics.DrawString("＃", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X0 + Tbl3_X1) / 2, (Tbl3_Y0 + Tbl3_Y3) / 2, stringFormat1)
        If (WelbeRa.Wind_load_set_Flag = False) Then
            e.Graphics.DrawString("階数", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X1 + Tbl3_X2) / 2, (Tbl3_Y0 + Tbl3_Y3) / 2, stringFormat1)
        Else
            e.Graphics.DrawString("層", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X1 + Tbl3_X2) / 2, (Tbl3_Y0 + Tbl3_Y3) / 2, stringFormat1)
        End If
        If (WelbeRa.Wind_load_set_Flag = False) Then

            ' Each pressure group heading spans its two columns in the top band. The second band
            ' names the load and area columns, and the third gives their units.
            e.Graphics.DrawString("正圧", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X2 + Tbl3_X4) / 2, (Tbl3_Y0 + Tbl3_Y1) / 2, stringFormat1)
            e.Graphics.DrawString("設計荷重", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X2 + Tbl3_X3) / 2, (Tbl3_Y1 + Tbl3_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("面積", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X3 + Tbl3_X4) / 2, (Tbl3_Y1 + Tbl3_Y2) / 2, stringFormat1)
            ' The spaces inside "[N/m  ]" leave room for the exponent. The exponent is drawn
            ' separately in the smaller Font_w_sub size, shifted right by 3 × PicWid (7.68) and up
            ' by PicSft_Y (1.92). "[m  ]" is narrower, so its exponent shifts by PicWid alone.
            ' Changing the font or these strings means retuning both offsets.
            e.Graphics.DrawString("[N/m  ]", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X2 + Tbl3_X3) / 2, (Tbl3_Y2 + Tbl3_Y3) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(Font_name, Font_w_sub), System.Drawing.Brushes.Black, ((Tbl3_X2 + Tbl3_X3) / 2) + (3 * PicWid), ((Tbl3_Y2 + Tbl3_Y3) / 2) + PicSft_Y, stringFormat1)
            e.Graphics.DrawString("[m  ]", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X3 + Tbl3_X4) / 2, (Tbl3_Y2 + Tbl3_Y3) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(Font_name, Font_w_sub), System.Drawing.Brushes.Black, ((Tbl3_X3 + Tbl3_X4) / 2) + PicWid, ((Tbl3_Y2 + Tbl3_Y3) / 2) + PicSft_Y, stringFormat1)

            ' The two negative-pressure groups repeat the same three-band layout, at X4–X6 and
            ' X6–X8.
            e.Graphics.DrawString("負圧（一般部）", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X4 + Tbl3_X6) / 2, (Tbl3_Y0 + Tbl3_Y1) / 2, stringFormat1)
            e.Graphics.DrawString("設計荷重", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X4 + Tbl3_X5) / 2, (Tbl3_Y1 + Tbl3_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("面積", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X5 + Tbl3_X6) / 2, (Tbl3_Y1 + Tbl3_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X4 + Tbl3_X5) / 2, (Tbl3_Y2 + Tbl3_Y3) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(Font_name, Font_w_sub), System.Drawing.Brushes.Black, ((Tbl3_X4 + Tbl3_X5) / 2) + (3 * PicWid), ((Tbl3_Y2 + Tbl3_Y3) / 2) + PicSft_Y, stringFormat1)
            e.Graphics.DrawString("[m  ]", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X5 + Tbl3_X6) / 2, (Tbl3_Y2 + Tbl3_Y3) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(Font_name, Font_w_sub), System.Drawing.Brushes.Black, ((Tbl3_X5 + Tbl3_X6) / 2) + PicWid, ((Tbl3_Y2 + Tbl3_Y3) / 2) + PicSft_Y, stringFormat1)

            e.Graphics.DrawString("負圧（隅角部）", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X6 + Tbl3_X8) / 2, (Tbl3_Y0 + Tbl3_Y1) / 2, stringFormat1)
            e.Graphics.DrawString("設計荷重", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X6 + Tbl3_X7) / 2, (Tbl3_Y1 + Tbl3_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("面積", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X7 + Tbl3_X8) / 2, (Tbl3_Y1 + Tbl3_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X6 + Tbl3_X7) / 2, (Tbl3_Y2 + Tbl3_Y3) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(Font_name, Font_w_sub), System.Drawing.Brushes.Black, ((Tbl3_X6 + Tbl3_X7) / 2) + (3 * PicWid), ((Tbl3_Y2 + Tbl3_Y3) / 2) + PicSft_Y, stringFormat1)
            e.Graphics.DrawString("[m  ]", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X7 + Tbl3_X8) / 2, (Tbl3_Y2 + Tbl3_Y3) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(Font_name, Font_w_sub), System.Drawing.Brushes.Black, ((Tbl3_X7 + Tbl3_X8) / 2) + PicWid, ((Tbl3_Y2 + Tbl3_Y3) / 2) + PicSft_Y, stringFormat1)
        Else
            '外部には正負圧が無い場合　かぶい　でも仕方なし

            e.Graphics.DrawString("", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X2 + Tbl3_X4) / 2, (Tbl3_Y0 + Tbl3_Y1) / 2, stringFormat1)
            ' With the flag True, the top band is drawn with an empty string. The single load and
            ' area pair therefore has sub-headings and units but no group heading.
            e.Graphics.DrawString("設計荷重", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X2 + Tbl3_X3) / 2, (Tbl3_Y1 + Tbl3_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("面積", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X3 + Tbl3_X4) / 2, (Tbl3_Y1 + Tbl3_Y2) / 2, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X2 + Tbl3_X3) / 2, (Tbl3_Y2 + Tbl3_Y3) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(Font_name, Font_w_sub), System.Drawing.Brushes.Black, ((Tbl3_X2 + Tbl3_X3) / 2) + (3 * PicWid), ((Tbl3_Y2 + Tbl3_Y3) / 2) + PicSft_Y, stringFormat1)
            e.Graphics.DrawString("[m  ]", New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X3 + Tbl3_X4) / 2, (Tbl3_Y2 + Tbl3_Y3) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(Font_name, Font_w_sub), System.Drawing.Brushes.Black, ((Tbl3_X3 + Tbl3_X4) / 2) + PicWid, ((Tbl3_Y2 + Tbl3_Y3) / 2) + PicSft_Y, stringFormat1)
        End If

        ' The Y0 rule spans X1 to X8, and the Y1 rule starts at X2 so the ＃ and floor cells stay
        ' undivided. The Y3 rule closes the header, and no rule is drawn at Y2, so each
        ' sub-heading shares a cell with its unit.
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl3_X1, Tbl3_Y0, Tbl3_X8, Tbl3_Y0)
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl3_X2, Tbl3_Y1, Tbl3_X8, Tbl3_Y1)
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl3_X1, Tbl3_Y3, Tbl3_X8, Tbl3_Y3)

        '計算表項目
        For z = ns To ne
            ' nnn restarts at 1 here, so Table 3's rows are laid out from its own Tbl3_Y3 with its
            ' own row height, independent of Table 2.
            nnn = z - ns + 1
            e.Graphics.DrawString(z, New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X0 + Tbl3_X1) / 2, (Tbl3_Y3 + ((nnn - 1) * Tbl3_row_h) + Tbl3_Y3 + (nnn * Tbl3_row_h)) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_kaisuu(z), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X1 + Tbl3_X2) / 2, (Tbl3_Y3 + ((nnn - 1) * Tbl3_row_h) + Tbl3_Y3 + (nnn * Tbl3_row_h)) / 2, stringFormat1)
            ' The second index of both arrays matches the header groups: 0 is positive, 1 is
            ' general negative and 2 is corner negative.
            e.Graphics.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(z, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X2 + Tbl3_X3) / 2, (Tbl3_Y3 + ((nnn - 1) * Tbl3_row_h) + Tbl3_Y3 + (nnn * Tbl3_row_h)) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_ReqArea_wall(z, 0), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X3 + Tbl3_X4) / 2, (Tbl3_Y3 + ((nnn - 1) * Tbl3_row_h) + Tbl3_Y3 + (nnn * Tbl3_row_h)) / 2, stringFormat1)

            ' Indexes 1 and 2 are skipped when Wind_load_set_Flag is True, matching the columns
            ' collapsed above.
            If (WelbeRa.Wind_load_set_Flag = False) Then
                e.Graphics.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(z, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X4 + Tbl3_X5) / 2, (Tbl3_Y3 + ((nnn - 1) * Tbl3_row_h) + Tbl3_Y3 + (nnn * Tbl3_row_h)) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_ReqArea_wall(z, 1), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X5 + Tbl3_X6) / 2, (Tbl3_Y3 + ((nnn - 1) * Tbl3_row_h) + Tbl3_Y3 + (nnn * Tbl3_row_h)) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(z, 2), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X6 + Tbl3_X7) / 2, (Tbl3_Y3 + ((nnn - 1) * Tbl3_row_h) + Tbl3_Y3 + (nnn * Tbl3_row_h)) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_ReqArea_wall(z, 2), New Font(Font_name, Font_h_Main), System.Drawing.Brushes.Black, (Tbl3_X7 + Tbl3_X8) / 2, (Tbl3_Y3 + ((nnn - 1) * Tbl3_row_h) + Tbl3_Y3 + (nnn * Tbl3_row_h)) / 2, stringFormat1)
            End If
            ' Each row adds its bottom rule from X1 to X8. With the flag True, X8 equals X4, so
            ' the rule stops after the area column.
            e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl3_X1, Tbl3_Y3 + (nnn * Tbl3_row_h), Tbl3_X8, Tbl3_Y3 + (nnn * Tbl3_row_h))

            ' Only the last row's value survives the loop. The verticals below and the page-1
            ' notes both hang from it.
            En_Y_Table3 = Tbl3_Y3 + (nnn * Tbl3_row_h)

        Next z

        ' The group borders X1, X2, X4, X6 and X8 run from Y0. The load/area dividers X3, X5 and
        ' X7 start at Y1, so they do not cut through the group headings. With the flag True, X5 to
        ' X8 all lie on X4.
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl3_X1, Tbl3_Y0, Tbl3_X1, En_Y_Table3)
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl3_X2, Tbl3_Y0, Tbl3_X2, En_Y_Table3)
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl3_X3, Tbl3_Y1, Tbl3_X3, En_Y_Table3)
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl3_X4, Tbl3_Y0, Tbl3_X4, En_Y_Table3)
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl3_X5, Tbl3_Y1, Tbl3_X5, En_Y_Table3)
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl3_X6, Tbl3_Y0, Tbl3_X6, En_Y_Table3)
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl3_X7, Tbl3_Y1, Tbl3_X7, En_Y_Table3)
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.5), Tbl3_X8, Tbl3_Y0, Tbl3_X8, En_Y_Table3)

        '最後
        If (Page = 1) Then
            ' Y_H is used as an x position: the larger of the right edge of Table 2 (including
            ' column 18) and of Table 3. With Wind_load_set_Flag False and column 18 at zero,
            ' Tbl2_X18 = 50 + 384 = 434 and Tbl3_X8 = 344.4, so the pictures start at 434 + 32 =
            ' 466.
            Dim Y_H As Single = Tbl2_X18
            ' Tbl3_X8 is compared in case Table 3 is the wider table. At the current widths Table
            ' 2 is wider in both flag states: 434 against 344.4, or 395.6 against 190.8.
            If (Y_H < Tbl3_X8) Then
                Y_H = Tbl3_X8
            End If

            ' Both images are read straight from picture boxes on the Result_image form, so both
            ' must hold an image before page 1 is drawn. Graphics.DrawImage throws
            ' ArgumentNullException when it is given Nothing.
            Dim img As System.Drawing.Image

            '図を表示する（画像回転の向き：なし）
            img = Result_image.WallPictureBox.Image
            ' The wall picture is aligned with the top of Table 1's first data row, and the glass
            ' picture with the top of Table 2. Both are stretched to the fixed sizes set above,
            ' whatever the source image proportions.
            e.Graphics.DrawImage(img, Y_H + Pic_sft_X, ha_c, PicWall_W, PicWall_H)

            'PictureBox.Imageプロパティを解放してはならない
            '図を表示する（画像回転の向き：なし）
            img = Result_image.GlassAbbrWPictureBox.Image
            ' Both pictures share the same x, so they stack in one column to the right of the
            ' tables. In the worked layout the wall picture spans 466 to 600 across and 57.8 to
            ' 152.8 down. The glass picture then runs from 211.4 to 365.4.
            e.Graphics.DrawImage(img, Y_H + Pic_sft_X, Tbl2_Y0, PicGlass_W, PicGlass_H)

        End If

        ' The notes appear on page 1 only. They start 12.8 below Table 3, one line every 12.8,
        ' with the text indented 44.8 from the headings. Each heading shares a line with the first
        ' note of its group, and the Notes indexes are fixed.
        If (Page = 1) Then
            ' Continuing the worked example, Table 3 ends at 589, so the notes start at 601.8. The
            ' sixth and last note line sits at 601.8 + 5 × 12.8 = 665.8.
            Dim Notes_Y As Single = Notes_Y_sft + En_Y_Table3
            Dim Notes_X As Single = Print_X + Notes_X_sft
            ' ha_Notes counts note lines. It is raised only after a note text, so each heading
            ' lands on the same line as the first note that follows it.
            Dim ha_Notes As Integer

            ha_Notes = 0

            e.Graphics.DrawString("計算方法", New Font(Font_name, Font_h_title), System.Drawing.Brushes.Black, Notes_X, Notes_Y + (ha_Notes * Notes_ten))
            e.Graphics.DrawString(WelbeRa.Notes(2), New Font(Font_name, Font_h_title), System.Drawing.Brushes.Black, Notes_X + Notes_space, Notes_Y + (ha_Notes * Notes_ten))
            ha_Notes = ha_Notes + 1
            e.Graphics.DrawString(WelbeRa.Notes(4), New Font(Font_name, Font_h_title), System.Drawing.Brushes.Black, Notes_X + Notes_space, Notes_Y + (ha_Notes * Notes_ten))
            ha_Notes = ha_Notes + 1
            e.Graphics.DrawString(WelbeRa.Notes(9), New Font(Font_name, Font_h_title), System.Drawing.Brushes.Black, Notes_X + Notes_space, Notes_Y + (ha_Notes * Notes_ten))
            ha_Notes = ha_Notes + 1
            e.Graphics.DrawString(WelbeRa.Notes(10), New Font(Font_name, Font_h_title), System.Drawing.Brushes.Black, Notes_X + Notes_space, Notes_Y + (ha_Notes * Notes_ten))
            ha_Notes = ha_Notes + 1

            e.Graphics.DrawString("ご注意", New Font(Font_name, Font_h_title), System.Drawing.Brushes.Black, Notes_X, Notes_Y + (ha_Notes * Notes_ten))
            e.Graphics.DrawString(WelbeRa.Notes(18), New Font(Font_name, Font_h_title), System.Drawing.Brushes.Black, Notes_X + Notes_space, Notes_Y + (ha_Notes * Notes_ten))
            ha_Notes = ha_Notes + 1
            e.Graphics.DrawString(WelbeRa.Notes(19), New Font(Font_name, Font_h_title), System.Drawing.Brushes.Black, Notes_X + Notes_space, Notes_Y + (ha_Notes * Notes_ten))
            ha_Notes = ha_Notes + 1

        End If

        ' HasMorePages asks the print system for another call. On the final page the counter is set to 0, so
        ' the increment below leaves it at 1 and the next print job starts again at page 1.
        If (Page < np) Then
            ' Worked example with np = 3: the three calls see Page 1, 2 and 3, and the third call
            ' finds 3 not below np, so it ends the job and resets the counter. With np at 1 or
            ' less, the first call is also the last.
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            Page = 0
        End If
        Page = Page + 1

    End Sub
End Class
