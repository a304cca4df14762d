Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Partial Public Class Result_AvailJudge_DPG_wall
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Print handler called once per page of the report. The static counter Page tracks which page is
    ''' being drawn. Page 1 carries the project header, the drawings and the notes. Every page
    ''' carries the two tables for its own share of rows. Coordinates are page units scaled by d.
    ''' </summary>
    Private Sub pd_PrintPage(sender As Object, e As PrintPageEventArgs)

        ' Page number of the current call. Being Static, it keeps its value between calls;
        ' PrintForm sets print_restart before each job, so Page starts every job at page 1.
        Static Page As Integer = 1
        ' Clearing the flag at once matters because the handler runs once per page. If it stayed
        ' set, every later page of the same job would be drawn as page 1 again.
        If print_restart Then
            Page = 1
            print_restart = False
        End If
        ' Every coordinate below is a local Single that starts at 0 on each call. Only Page keeps
        ' its value from one page to the next; the row range, nnn and notes_Flag are not declared
        ' in this method.
        Dim x1, dy, y1, y2, y3, x_W, y_H, y1_bai As Single
        Dim y4, y5, y6, y7, y8, y9, y10, y11, y12, y13 As Single
        Dim X2, X3, X4 As Single
        Dim d As Single
        Dim mm As Single
        Dim Picture_Y As Single

        Dim Siji_Cnt As Single
        Dim Siji As Single

        ' Widths of the first table's columns. X5 to X24 are a running sum that starts at index 3,
        ' so Retu_Wid(n) is the gap from X(n+2) to X(n+3). For example, Retu_Wid(21) spans X23 to
        ' X24, the notes column. Indexes 1 and 2 do not enter that sum.
        Dim Retu_Wid(21) As Single
        Dim Retu_No As Single

        Dim Retu_No_sub, y15, y16, y17, y19 As Single
        Dim X5, X6, X7, X8, X9, X10, X11, X12, X13, X14 As Single
        Dim X15, X16, X17, X18, X19, X20, X21, X22, X23, X24 As Single

        Dim Retu_No_sub_2, y20, y21, y22, y23, y25 As Single
        Dim Y2_X1, Y2_X2, Y2_X3, Y2_X4, Y2_X5, Y2_X6, Y2_X7, Y2_X8, Y2_X9, Y2_X10 As Single
        Dim Y2_X11, Y2_X12, Y2_X13, Y2_X14, Y2_X15, Y2_X16, Y2_X17, Y2_X18, Y2_X19, Y2_X20 As Single

        Dim Waku_X0 As Single
        Dim Waku_X1, Waku_X2, Waku_X3 As Single
        Dim Waku_X4, Waku_X5, Waku_X6, Waku_X7 As Single
        Dim Waku_X8, Waku_X9, Waku_X10, Waku_X11, Waku_X12, Waku_X13, Waku_X14, Waku_X15, Waku_X16 As Single
        Dim Waku_X17, Waku_X18, Waku_X19, Waku_X20, Waku_X21, Waku_X22, Waku_X23, Waku_X24, Waku_X25 As Single

        ' Picture_W is Integer, so assigning the scaled Single values rounds them. Each pair of
        ' indexes gives the width and height of one drawing.
        Dim Picture_W(10) As Integer

        Dim Picture_X As Single
        ' Offsets for the page 1 notes block: index 0 is the extra left indent, 1 the gap under
        ' the second table, 2 the line pitch and 3 the indent of note text past its heading.
        Dim Picture_xx(10) As Single

        ' Row index shared by both tables' loops. Both loops run over the same ns to ne range, so
        ' each record gets one row in the first table and one in the second on the same page.
        Dim i_W As Integer

        '文字の設定
        stringFormat1.Alignment = StringAlignment.Center
        ' With both alignments centred, every DrawString that passes stringFormat1 treats its
        ' point as the centre of the text. That is why table cells are placed at the midpoint of
        ' two column edges and two row edges. Calls without it, as in the page 1 header, use the
        ' point as the top-left corner.
        stringFormat1.LineAlignment = StringAlignment.Center

        'd = 印刷時の拡大率/縮小率
        d = 0.64

        Dim i As Single
        ' Fonts scale with i while geometry scales with d. Both are 0.64; changing one alone makes
        ' text grow or shrink against the cell sizes.
        i = 0.64

        ' Font sizes are in points: j = 6.4 for body text, k = 5.248 for the ground-roughness name
        ' when Sodo_No is 1, and l = 5.12 for the notes.
        Dim j As Single
        j = 10 * i
        Dim k As Single
        k = 8.2 * i
        Dim l As Single
        l = 8 * i

        Dim m As String
        ' Every string on the page uses this font family. Only the size changes, picking j, k, l
        ' or Font_Size.
        m = "MS UI Gothic"

        '上付き、下付きの文字サイズ
        Dim Font_Size As Single
        ' 4.48 points, used only for the superscript "2" after "m" in area and pressure units.
        Font_Size = 7 * i
        Dim Font_x, Font_y As Single
        ' Offsets for the small "2" drawn as a superscript after "m" in unit labels: 2.56 to the
        ' right and 1.92 up.
        Font_x = 4 * d
        Font_y = -3 * d

        mm = 20 * d

        ' PicBox_W is not declared in this method, so this stores 710.4 in a member of the form.
        PicBox_W = 1110 * d

        ' The margins x1 = 50 and y1 = 45 are not multiplied by d. The page therefore starts at
        ' the same place while every width and height below shrinks to 64%.
        x1 = 50
        y1 = 45
        ' These three are used as horizontal widths of the page 1 header: 51.2 for the left label
        ' column, 128 for item names and 217.6 for values.
        x_W = 80 * d
        y_H = 200 * d
        y1_bai = 340 * d
        ' Row pitch of the page 1 header, 12.8. Later pages set it to 0 below.
        dy = 20 * d

        ' Header text is drawn Picture_Y (3.2) below the y that its rule uses, so each label sits
        ' just under its line rather than on it.
        Picture_Y = 5 * d
        Waku_X0 = 0 * d

        ' Siji is the gap between the header block and the first table. Siji_Cnt is the height of
        ' each of the table's three header lines. Both are 12.8.
        Siji = 20 * d
        Siji_Cnt = 20 * d
        ' Row height of the first table, 32. Each pane occupies one row of this height.
        Retu_No = 50 * d

        ' With these default widths and loads taken from wind conditions, the edges fall at X6 82,
        ' X7 114, X8 152.4, X11 248.4, X18 485.2, X22 and X23 613.2, and X24 638.8.
        Retu_Wid(1) = 5 * d
        Retu_Wid(2) = 5 * d
        Retu_Wid(3) = 50 * d

        Retu_Wid(4) = 50 * d
        Retu_Wid(5) = 60 * d
        Retu_Wid(6) = 50 * d
        Retu_Wid(7) = 50 * d
        Retu_Wid(8) = 50 * d
        Retu_Wid(9) = 70 * d
        Retu_Wid(10) = 30 * d

        Retu_Wid(11) = 70 * d
        Retu_Wid(12) = 30 * d

        Retu_Wid(13) = 70 * d
        Retu_Wid(14) = 30 * d
        Retu_Wid(15) = 70 * d
        Retu_Wid(16) = 30 * d
        Retu_Wid(17) = 70 * d
        Retu_Wid(18) = 30 * d
        Retu_Wid(19) = 70 * d
        Retu_Wid(20) = 0 * d

        Retu_Wid(21) = 40 * d

        ' With a nonzero Siji_No the build-up columns widen to 51.2/25.6, and columns 16 to 19
        ' become zero-width, so X18 through X22 fall on the same x.
        If WelbeRa.Siji_No <> 0 Then
            ' This runs after the defaults, so only the listed columns change; Retu_Wid(20) and
            ' Retu_Wid(21) keep their values. With these widths X18 moves to 530. That shifts the
            ' support column and, through X24, the page 1 drawings that are placed from X24.
            Retu_Wid(9) = 80 * d
            Retu_Wid(10) = 40 * d

            Retu_Wid(11) = 80 * d
            Retu_Wid(12) = 40 * d

            Retu_Wid(13) = 80 * d
            Retu_Wid(14) = 40 * d

            Retu_Wid(15) = 80 * d
            Retu_Wid(16) = 0 * d

            Retu_Wid(17) = 0 * d
            Retu_Wid(18) = 0 * d
            Retu_Wid(19) = 0 * d
        End If

        ' The support-point column (X22 to X23) only gets a width, 32, for Siji_No 3 to 6.
        ' Otherwise it is zero-wide and its header and values print over a single line.
        If WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Or WelbeRa.Siji_No = 6 Then
            Retu_Wid(20) = 50 * d
        End If

        ' Waku_X2 is the gap above the second table, Waku_X3 its header line height and Waku_X4
        ' its row height (25.6). Waku_X7 to Waku_X25 are its column widths.
        Waku_X1 = 0 * d
        Waku_X2 = 20 * d
        Waku_X3 = 20 * d
        Waku_X4 = 40 * d

        Waku_X5 = 5 * d
        Waku_X6 = 5 * d
        Waku_X7 = 50 * d

        Waku_X8 = 50 * d
        Waku_X9 = 50 * d
        Waku_X10 = 50 * d
        ' Waku_X11 to 15, Waku_X16 to 20 and Waku_X21 to 25 are the same five widths: 38.4, 32,
        ' 32, 32 and 25.6. Each pressure block is therefore 160 wide: positive from Y2_X5 178 to
        ' Y2_X10 338, general negative to 498 and corner negative to 658.
        Waku_X11 = 60 * d
        Waku_X12 = 50 * d
        Waku_X13 = 50 * d
        Waku_X14 = 50 * d
        Waku_X15 = 40 * d
        Waku_X16 = 60 * d
        Waku_X17 = 50 * d
        Waku_X18 = 50 * d
        Waku_X19 = 50 * d
        Waku_X20 = 40 * d
        Waku_X21 = 60 * d
        Waku_X22 = 50 * d
        Waku_X23 = 50 * d
        Waku_X24 = 50 * d
        Waku_X25 = 40 * d

        ' A 12.8 gap between a table's right edge and the drawing placed beside it.
        Picture_X = 20 * d

        ' Picture_W is Integer, so each scaled size is rounded. For example, 149 × 0.64 = 95.36
        ' becomes 95, and 240 × 0.64 = 153.6 becomes 154.
        Picture_W(1) = 149 * d
        Picture_W(2) = 148 * d
        ' The pairs are the top drawing (95 × 95), the wall drawing (134 × 95) and the glass
        ' drawing (115 × 154). For example, 210 × 0.64 = 134.4 becomes 134.
        Picture_W(3) = 210 * d
        Picture_W(4) = 148 * d
        Picture_W(5) = 180 * d
        Picture_W(6) = 240 * d

        ' Picture_xx values are 0, 12.8, 12.8 and 44.8.
        Picture_xx(0) = 0 * d
        Picture_xx(1) = 20 * d
        Picture_xx(2) = 20 * d
        Picture_xx(3) = 70 * d

        '仮定義
        If Page = 1 Then
            ' On page 1, dy and Picture_Y keep their values; these self-assignments change
            ' nothing.
            dy = dy
            Picture_Y = Picture_Y
        Else
            ' On later pages all header rows collapse onto y1 = 45 and text gets no offset. The
            ' first table then begins at 57.8 instead of 211.4.
            dy = 0
            Picture_Y = 0
        End If

        ' Header rows are dy apart. On page 1, y13 = 45 + 12 × 12.8 = 198.6. On later pages every
        ' one of them is 45.
        y2 = y1 + 1 * dy
        y3 = y1 + 2 * dy
        y4 = y1 + 3 * dy
        y5 = y1 + 4 * dy
        y6 = y1 + 5 * dy
        y7 = y1 + 6 * dy
        y8 = y1 + 7 * dy
        y9 = y1 + 8 * dy
        y10 = y1 + 9 * dy
        y11 = y1 + 10 * dy
        y12 = y1 + 11 * dy
        y13 = y1 + 12 * dy

        ' Header columns. On page 1 these give X2 = 101.2 for the item names, X3 = 229.2 for the
        ' values and X4 = 446.8 for the right end of the rules.
        X2 = x1 + x_W
        X3 = X2 + y_H
        X4 = X3 + y1_bai

        '出力頁
        If Page = 1 Then

            ' The building name is appended directly after the title with no separator.
            e.Graphics.DrawString("板ガラスの耐風圧検討" & WelbeRa.Bldg_name, New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, x1, y1 + Picture_Y)

            ' The left column holds four labels at x1 on rows y2 to y5. Each of the first three
            ' has its value at X2 on the same row. The fourth, 設計荷重, heads the block of wind
            ' inputs whose names start at X2.
            e.Graphics.DrawString("検討部位", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, x1, y2 + Picture_Y)
            e.Graphics.DrawString("支持方法", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, x1, y3 + Picture_Y)
            e.Graphics.DrawString("計算内容", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, x1, y4 + Picture_Y)
            e.Graphics.DrawString("設計荷重", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, x1, y5 + Picture_Y)

            ' Item names of the wind-input block, one per row from y5 to y12. Their values go at
            ' X3.
            e.Graphics.DrawString("建設予定地", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X2, y5 + Picture_Y)
            e.Graphics.DrawString("基準風速", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X2, y6 + Picture_Y)
            e.Graphics.DrawString("建物の型", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X2, y7 + Picture_Y)
            e.Graphics.DrawString("建物の高さと軒の高さとの平均H", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X2, y8 + Picture_Y)
            e.Graphics.DrawString("建物の短辺長さb", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X2, y9 + Picture_Y)
            e.Graphics.DrawString("隅角部のコーナーからの幅a'", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X2, y10 + Picture_Y)
            e.Graphics.DrawString("地表面粗度区分", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X2, y11 + Picture_Y)
            e.Graphics.DrawString("再現期間", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X2, y12 + Picture_Y)

            Dim min_2H_b As Single
            ' The value printed as a' is 10% of the smaller of 2 × Hi and Haba. For example, Hi 20
            ' and Haba 30 give min(40, 30) × 0.1 = 3.0, formatted with Format1.
            min_2H_b = 2 * WelbeRa.Hi
            If WelbeRa.Haba < min_2H_b Then
                min_2H_b = WelbeRa.Haba
            End If
            Dim disp_a_dash As String = Format(min_2H_b * 0.1, WelbeRa.Format1)
            ' Hi and Haba use Format2 while a' uses Format1, so the two can show different numbers
            ' of decimals. The format strings come from WelbeRa.
            Dim disp_H As String = Format(WelbeRa.Hi, WelbeRa.Format2)
            Dim disp_B As String = Format(WelbeRa.Haba, WelbeRa.Format2)

            ' The name arrays are indexed by the selected numbers. Each number must be inside its
            ' array's bounds, or the lookup throws.
            e.Graphics.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X2, y2 + Picture_Y)
            e.Graphics.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X2, y3 + Picture_Y)
            e.Graphics.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X2, y4 + Picture_Y)

            ' When Wind_load_set_Flag is False the site and wind inputs are listed. When it is
            ' True the loads were set directly, so every wind-condition value prints as "-".
            If WelbeRa.Wind_load_set_Flag = False Then
                ' The site line is only shown when V0 came from a prefecture and city choice.
                ' Otherwise it shows "-".
                If WelbeRa.V0_set_Flag = True Then
                    e.Graphics.DrawString(WelbeRa.disp_pref & " " & WelbeRa.disp_city, New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X3, y5 + Picture_Y)
                Else
                    e.Graphics.DrawString("-", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X3, y5 + Picture_Y)
                End If
                ' V0 is turned into text with CStr rather than a format string, so it prints in
                ' its default number form.
                e.Graphics.DrawString(CStr(WelbeRa.V0) & "  [m/sec]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X3, y6 + Picture_Y)
                e.Graphics.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X3, y7 + Picture_Y)
                e.Graphics.DrawString(disp_H & "  [m]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X3, y8 + Picture_Y)
                e.Graphics.DrawString(disp_B & "  [m]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X3, y9 + Picture_Y)
                e.Graphics.DrawString(disp_a_dash & "  [m]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X3, y10 + Picture_Y)

                ' Roughness category 1 uses the smaller font k, so that its name fits the column.
                If WelbeRa.Sodo_No = 1 Then
                    e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New System.Drawing.Font(m, k), System.Drawing.Brushes.Black, X3, y11 + Picture_Y)
                Else
                    e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X3, y11 + Picture_Y)
                End If

                ' RepPer_Flag chooses between a named return period from Sai_Name and the free
                ' text in sai_dir.
                If WelbeRa.RepPer_Flag = True Then
                    e.Graphics.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X3, y12 + Picture_Y)
                Else
                    e.Graphics.DrawString(WelbeRa.sai_dir, New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X3, y12 + Picture_Y)
                End If
            Else
                If WelbeRa.Wind_load_set_Flag = True Then
                    ' Every value row of the wind block gets "-" at X3. The item names at X2 are
                    ' still printed above.
                    e.Graphics.DrawString("-", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X3, y5 + Picture_Y)
                    e.Graphics.DrawString("-", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X3, y6 + Picture_Y)
                    e.Graphics.DrawString("-", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X3, y7 + Picture_Y)
                    e.Graphics.DrawString("-", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X3, y8 + Picture_Y)
                    e.Graphics.DrawString("-", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X3, y9 + Picture_Y)
                    e.Graphics.DrawString("-", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X3, y10 + Picture_Y)
                    e.Graphics.DrawString("-", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X3, y11 + Picture_Y)
                    e.Graphics.DrawString("-", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, X3, y12 + Picture_Y)
                End If
            End If

            'ライン
            e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 1), x1, y2, X4, y2)
            ' Rules use the plain row y, without Picture_Y. Pens of width 1 at y2, y5 and y13 mark
            ' the block edges. The 0.5 rules at y3 and y4 run the full width from x1 to X4.
            e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), x1, y3, X4, y3)
            e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), x1, y4, X4, y4)
            e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 1), x1, y5, X4, y5)

            ' From y6 to y12 the rules start at X2. This leaves the left column open, so 設計荷重 at
            ' y5 labels the whole wind-input block.
            e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X2, y6, X4, y6)
            e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X2, y7, X4, y7)
            e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X2, y8, X4, y8)
            e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X2, y9, X4, y9)
            e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X2, y10, X4, y10)
            e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X2, y11, X4, y11)
            e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X2, y12, X4, y12)

            ' Closing rule of the header block, at y13 = 198.6 on page 1.
            e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 1), x1, y13, X4, y13)

        End If

        ' The first table starts one Siji (12.8) below the header block. Its three header lines
        ' end at y17.
        Retu_No_sub = y13 + Siji

        ' Three header lines, each 12.8 tall. On page 1, y15, y16 and y17 are 224.2, 237 and
        ' 249.8. On later pages they are 70.6, 83.4 and 96.2.
        y15 = Retu_No_sub + 1 * Siji_Cnt
        y16 = Retu_No_sub + 2 * Siji_Cnt
        y17 = Retu_No_sub + 3 * Siji_Cnt

        ' Waku_X0 is 0, so X5 is x1. The row-number column X5 to X6 sits outside the ruled grid,
        ' because every horizontal rule of this table starts at X6.
        X5 = x1 + Waku_X0
        X6 = X5 + Retu_Wid(3)
        X7 = X6 + Retu_Wid(4)

        ' With directly set loads the height-above-ground column is given zero width, so X8 equals
        ' X7 and everything to the right shifts left.
        If WelbeRa.Wind_load_set_Flag = False Then
            X8 = X7 + Retu_Wid(5)
        Else
            X8 = X7
        End If

        X9 = X8 + Retu_Wid(6)
        X10 = X9 + Retu_Wid(7)
        X11 = X10 + Retu_Wid(8)
        X12 = X11 + Retu_Wid(9)
        X13 = X12 + Retu_Wid(10)
        X14 = X13 + Retu_Wid(11)
        X15 = X14 + Retu_Wid(12)
        X16 = X15 + Retu_Wid(13)
        X17 = X16 + Retu_Wid(14)
        X18 = X17 + Retu_Wid(15)
        X19 = X18 + Retu_Wid(16)
        X20 = X19 + Retu_Wid(17)
        X21 = X20 + Retu_Wid(18)
        ' The row loop writes nothing between X12 and X14 or between X16 and X22. Build-up values
        ' go only to X11–X12, X14–X15 and X15–X16, and the support value goes to X22–X23.
        X22 = X21 + Retu_Wid(19)
        X23 = X22 + Retu_Wid(20)
        X24 = X23 + Retu_Wid(21)

        ' Labels that span all three header lines are centred between Retu_No_sub and y17. Split
        ' labels use one line each.
        e.Graphics.DrawString("＃", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X5 + X6) / 2, (Retu_No_sub + y17) / 2, stringFormat1)
        ' When the loads come from wind conditions, the floor column is headed 階数 and the height
        ' column gets a label split over all three header lines. With directly set loads the floor
        ' column reads 層, and no height header is drawn because that column has no width.
        If WelbeRa.Wind_load_set_Flag = False Then
            e.Graphics.DrawString("階数", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X6 + X7) / 2, (Retu_No_sub + y17) / 2, stringFormat1)
            e.Graphics.DrawString("地盤面か", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X7 + X8) / 2, (Retu_No_sub + y15) / 2, stringFormat1)
            e.Graphics.DrawString("らの高さ", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X7 + X8) / 2, (y15 + y16) / 2, stringFormat1)
            e.Graphics.DrawString("[m]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X7 + X8) / 2, (y16 + y17) / 2, stringFormat1)
        Else
            e.Graphics.DrawString("層", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X6 + X7) / 2, (Retu_No_sub + y17) / 2, stringFormat1)
        End If
        ' Group header on the top line across X8 to X11. Width, height and area sit below it, with
        ' their units on the third line.
        e.Graphics.DrawString("ガラス寸法", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X8 + X11) / 2, (Retu_No_sub + y15) / 2, stringFormat1)
        e.Graphics.DrawString("幅", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X8 + X9) / 2, (y15 + y16) / 2, stringFormat1)
        e.Graphics.DrawString("高さ", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X9 + X10) / 2, (y15 + y16) / 2, stringFormat1)
        e.Graphics.DrawString("面積", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X10 + X11) / 2, (y15 + y16) / 2, stringFormat1)

        e.Graphics.DrawString("[mm]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X8 + X9) / 2, (y16 + y17) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X9 + X10) / 2, (y16 + y17) / 2, stringFormat1)
        ' The spaces in "[m  ]" leave room for the superscript "2" drawn next.
        e.Graphics.DrawString("[m  ]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X10 + X11) / 2, (y16 + y17) / 2, stringFormat1)
        e.Graphics.DrawString("2", New System.Drawing.Font(m, Font_Size), System.Drawing.Brushes.Black, (X10 + X11) / 2 + Font_x, (y16 + y17) / 2 + Font_y, stringFormat1)

        ' The build-up group spans X11 to X18. Its explanatory line sits on the second header
        ' line; the outdoor, gap ("-") and indoor captions sit on the third.
        e.Graphics.DrawString("ガラス構成", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X11 + X18) / 2, (Retu_No_sub + y15) / 2, stringFormat1)
        e.Graphics.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X11 + X18) / 2, (y15 + y16) / 2, stringFormat1)
        e.Graphics.DrawString("室外側", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X11 + X14) / 2, (y16 + y17) / 2, stringFormat1)
        e.Graphics.DrawString("-", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X14 + X15) / 2, (y16 + y17) / 2, stringFormat1)
        e.Graphics.DrawString("室内側", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X15 + X18) / 2, (y16 + y17) / 2, stringFormat1)

        e.Graphics.DrawString("支持", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X22 + X23) / 2, (Retu_No_sub + y15) / 2, stringFormat1)
        e.Graphics.DrawString("点数", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X22 + X23) / 2, (y15 + y16) / 2, stringFormat1)
        e.Graphics.DrawString("[点]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X22 + X23) / 2, (y16 + y17) / 2, stringFormat1)

        ' Header rules: the top edge and y17 run from X6 to X23. y15 underlines only the size
        ' group, and y16 only the build-up group up to X22. Labels that span several lines are
        ' therefore not crossed.
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X6, Retu_No_sub, X23, Retu_No_sub)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X8, y15, X11, y15)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X11, y16, X22, y16)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X6, y17, X23, y17)

        'ここからの描画を
        ns = c1 + c2 * (Page - 2) + 1
        ne = c1 + c2 * (Page - 1)

        ' On page 1 the formula would give c1 − c2 + 1, so the start is forced to 1. Page 1
        ' therefore holds c1 rows and later pages hold c2 rows.
        If Page = 1 Then
            ns = 1
        End If

        ' The last page stops at cj even when c2 rows would fit.
        If ne >= cj Then
            ' If cj is below ns, the For loops below do not run. The page then gets the table
            ' headers but no rows.
            ne = cj
        End If

        For i_W = ns To ne
            ' nnn is the 1-based row on this page. The row centre is y17 + (nnn − 0.5) × Retu_No.
            nnn = i_W - ns + 1
            ' With Option Strict Off, the integer row number is converted to text for DrawString.
            e.Graphics.DrawString(i_W, New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X5 + X6) / 2, (y17 + (nnn - 1) * Retu_No + y17 + nnn * Retu_No) / 2, stringFormat1)
            ' Shown under 階数 or 層, whichever header was chosen above.
            e.Graphics.DrawString(WelbeRa.dispW_kaisuu(i_W), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X6 + X7) / 2, (y17 + (nnn - 1) * Retu_No + y17 + nnn * Retu_No) / 2, stringFormat1)

            If WelbeRa.Wind_load_set_Flag = False Then
                ' The height value is skipped with directly set loads, because X7 and X8 coincide
                ' there.
                e.Graphics.DrawString(WelbeRa.dispW_Grnd_GlsTop_h(i_W), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X7 + X8) / 2, (y17 + (nnn - 1) * Retu_No + y17 + nnn * Retu_No) / 2, stringFormat1)
            End If

            ' The second index picks width, height and area for the three size columns, in that
            ' order. The second table reuses only indexes 0 and 1.
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(i_W, 0), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X8 + X9) / 2, (y17 + (nnn - 1) * Retu_No + y17 + nnn * Retu_No) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(i_W, 1), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X9 + X10) / 2, (y17 + (nnn - 1) * Retu_No + y17 + nnn * Retu_No) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(i_W, 2), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X10 + X11) / 2, (y17 + (nnn - 1) * Retu_No + y17 + nnn * Retu_No) / 2, stringFormat1)

            ' Build-up value 0 prints one glass in the outdoor column. Value 1 also prints the gap
            ' and the indoor glass. Any other value leaves the build-up cells empty.
            If WelbeRa.disp_Num_glass(i_W) = 0 Then
                ' Three lines per cell, set 1/3 of the row height apart. With Retu_No 32, the
                ' lines sit 10.67 above the centre, at the centre and 10.67 below it.
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(i_W, 0, 0), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X11 + X12) / 2, (y17 + (nnn - 1) * Retu_No + y17 + nnn * Retu_No - (2 / 3) * Retu_No) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(i_W, 0, 1), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X11 + X12) / 2, (y17 + (nnn - 1) * Retu_No + y17 + nnn * Retu_No - (0 / 3) * Retu_No) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i_W, 0), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X11 + X12) / 2, (y17 + (nnn - 1) * Retu_No + y17 + nnn * Retu_No + (2 / 3) * Retu_No) / 2, stringFormat1)
            End If

            If WelbeRa.disp_Num_glass(i_W) = 1 Then
                ' Marks that a two-layer build-up appeared, which enables note 16. This must
                ' happen before the notes block below. The flag is not cleared anywhere in this
                ' method.
                notes_Flag = 1

                ' The outdoor pane repeats the single-glass layout in X11 to X12 with layer index
                ' 0. The indoor pane below uses layer index 1 in X15 to X16.
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(i_W, 0, 0), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X11 + X12) / 2, (y17 + (nnn - 1) * Retu_No + y17 + nnn * Retu_No - (2 / 3) * Retu_No) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(i_W, 0, 1), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X11 + X12) / 2, (y17 + (nnn - 1) * Retu_No + y17 + nnn * Retu_No - (0 / 3) * Retu_No) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i_W, 0), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X11 + X12) / 2, (y17 + (nnn - 1) * Retu_No + y17 + nnn * Retu_No + (2 / 3) * Retu_No) / 2, stringFormat1)

                ' The gap column under "-" gets only a top line and a bottom line, with nothing at
                ' the row centre.
                e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(i_W, 0), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X14 + X15) / 2, (y17 + (nnn - 1) * Retu_No + y17 + nnn * Retu_No - (2 / 3) * Retu_No) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(i_W, 0), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X14 + X15) / 2, (y17 + (nnn - 1) * Retu_No + y17 + nnn * Retu_No + (2 / 3) * Retu_No) / 2, stringFormat1)

                e.Graphics.DrawString(WelbeRa.dispW_G_name2(i_W, 1, 0), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X15 + X16) / 2, (y17 + (nnn - 1) * Retu_No + y17 + nnn * Retu_No - (2 / 3) * Retu_No) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(i_W, 1, 1), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X15 + X16) / 2, (y17 + (nnn - 1) * Retu_No + y17 + nnn * Retu_No - (0 / 3) * Retu_No) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i_W, 1), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X15 + X16) / 2, (y17 + (nnn - 1) * Retu_No + y17 + nnn * Retu_No + (2 / 3) * Retu_No) / 2, stringFormat1)

            End If

            ' The support count and the row note are single centred lines. DPG_notes belongs to
            ' this form and is indexed by the same row number. Its column, X23 to X24, lies right
            ' of the last vertical rule.
            e.Graphics.DrawString(WelbeRa.dispW_K_G_Siji(i_W), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X22 + X23) / 2, (y17 + (nnn - 1) * Retu_No + y17 + nnn * Retu_No) / 2, stringFormat1)
            e.Graphics.DrawString(DPG_notes(i_W), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (X23 + X24) / 2, (y17 + (nnn - 1) * Retu_No + y17 + nnn * Retu_No) / 2, stringFormat1)

            ' Each row's bottom rule spans X6 to X23, like the header rules.
            e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X6, y17 + nnn * Retu_No, X23, y17 + nnn * Retu_No)

            ' y19 ends as the bottom of the last row drawn. The vertical rules below stretch down
            ' to it. It is a local that starts at 0, so with no rows on the page they end at 0.
            y19 = y17 + nnn * Retu_No

        Next i_W

        ' Vertical rules run from the header down to y19. X6, X7, X8, X11, X18, X19, X22 and X23
        ' start at the table top. X9 and X10 start at y15 under the size group, and X14 and X15
        ' start at y16 around the gap column, matching the header rules. The build-up cells X11 to
        ' X14 and X15 to X18 are not split.
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X6, Retu_No_sub, X6, y19)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X7, Retu_No_sub, X7, y19)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X8, Retu_No_sub, X8, y19)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X9, y15, X9, y19)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X10, y15, X10, y19)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X11, Retu_No_sub, X11, y19)

        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X14, y16, X14, y19)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X15, y16, X15, y19)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X18, Retu_No_sub, X18, y19)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X19, Retu_No_sub, X19, y19)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X22, Retu_No_sub, X22, y19)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), X23, Retu_No_sub, X23, y19)

        ' On page 1 the second table starts at least at y = 400. The glass drawing at Retu_No_sub
        ' (211.4) is 154 tall and ends near 365.4.
        If Page = 1 Then
            If y19 < 400 Then
                ' Later pages have no drawings, so there the second table follows the first
                ' directly.
                y19 = 400
            End If
        End If

        ' The second table starts Waku_X2 (12.8) below the first table.
        Retu_No_sub_2 = y19 + Waku_X2

        ' Four header lines of 12.8 make a 51.2 header. Continuing the page 1 floor case, y19 =
        ' 400 gives Retu_No_sub_2 = 412.8 and y23 = 464.
        y20 = Retu_No_sub_2 + 1 * Waku_X3
        y21 = Retu_No_sub_2 + 2 * Waku_X3
        y22 = Retu_No_sub_2 + 3 * Waku_X3
        y23 = Retu_No_sub_2 + 4 * Waku_X3

        ' Waku_X1 is 0, so this table also starts at x1. Its edges fall at 50, 82, 114, 146 and
        ' 178 for the number, floor, width and height columns, and the three pressure blocks
        ' follow from Y2_X5.
        Y2_X1 = x1 + Waku_X1
        Y2_X2 = Y2_X1 + Waku_X7
        Y2_X3 = Y2_X2 + Waku_X8
        Y2_X4 = Y2_X3 + Waku_X9
        Y2_X5 = Y2_X4 + Waku_X10
        Y2_X6 = Y2_X5 + Waku_X11
        Y2_X7 = Y2_X6 + Waku_X12
        Y2_X8 = Y2_X7 + Waku_X13
        Y2_X9 = Y2_X8 + Waku_X14
        Y2_X10 = Y2_X9 + Waku_X15
        Y2_X11 = Y2_X10 + Waku_X16
        Y2_X12 = Y2_X11 + Waku_X17
        Y2_X13 = Y2_X12 + Waku_X18
        Y2_X14 = Y2_X13 + Waku_X19
        Y2_X15 = Y2_X14 + Waku_X20
        Y2_X16 = Y2_X15 + Waku_X21
        Y2_X17 = Y2_X16 + Waku_X22
        Y2_X18 = Y2_X17 + Waku_X23
        Y2_X19 = Y2_X18 + Waku_X24
        Y2_X20 = Y2_X19 + Waku_X25

        ' With directly set loads only the positive-pressure block is kept. Collapsing X11 to X20
        ' onto X10 makes the horizontal rules stop at X10 and stacks the later vertical rules on
        ' X10.
        If WelbeRa.Wind_load_set_Flag = True Then
            Y2_X11 = Y2_X10
            Y2_X12 = Y2_X10
            Y2_X13 = Y2_X10
            Y2_X14 = Y2_X10
            Y2_X15 = Y2_X10
            Y2_X16 = Y2_X10
            Y2_X17 = Y2_X10
            Y2_X18 = Y2_X10
            Y2_X19 = Y2_X10
            Y2_X20 = Y2_X10
        End If

        ' Spanning labels in this table are centred between the top and y22, which leaves the
        ' fourth line for units. The row-number and floor columns have no units line.
        e.Graphics.DrawString("＃", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X1 + Y2_X2) / 2, (Retu_No_sub_2 + y22) / 2, stringFormat1)

        If WelbeRa.Wind_load_set_Flag = False Then
            e.Graphics.DrawString("階数", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X2 + Y2_X3) / 2, (Retu_No_sub_2 + y22) / 2, stringFormat1)
        Else
            e.Graphics.DrawString("層", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X2 + Y2_X3) / 2, (Retu_No_sub_2 + y22) / 2, stringFormat1)
        End If

        ' The size group title is on the first line, width and height are on the second, and their
        ' units are on the fourth. The third line is empty here.
        e.Graphics.DrawString("ガラス寸法", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X3 + Y2_X5) / 2, (Retu_No_sub_2 + y20) / 2, stringFormat1)
        e.Graphics.DrawString("幅", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X3 + Y2_X4) / 2, (y20 + y21) / 2, stringFormat1)
        e.Graphics.DrawString("高さ", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X4 + Y2_X5) / 2, (y20 + y21) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X3 + Y2_X4) / 2, (y22 + y23) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X4 + Y2_X5) / 2, (y22 + y23) / 2, stringFormat1)

        If WelbeRa.Wind_load_set_Flag = False Then

            ' Each pressure block follows the same pattern: block title on the first header line;
            ' load, stress, deflection and judgement on the second; hole and edge under stress on
            ' the third; units on the fourth.
            e.Graphics.DrawString("正圧", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X5 + Y2_X10) / 2, (Retu_No_sub_2 + y20) / 2, stringFormat1)
            e.Graphics.DrawString("設計荷重", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X5 + Y2_X6) / 2, (y20 + y21) / 2, stringFormat1)
            e.Graphics.DrawString("最大応力", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X6 + Y2_X8) / 2, (y20 + y21) / 2, stringFormat1)
            e.Graphics.DrawString("たわみ", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X8 + Y2_X9) / 2, (y20 + y21) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X9 + Y2_X10) / 2, (y20 + y21) / 2, stringFormat1)
            e.Graphics.DrawString("穴部", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X6 + Y2_X7) / 2, (y21 + y22) / 2, stringFormat1)
            e.Graphics.DrawString("エッジ", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X7 + Y2_X8) / 2, (y21 + y22) / 2, stringFormat1)

            e.Graphics.DrawString("[N/m  ]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X5 + Y2_X6) / 2, (y22 + y23) / 2, stringFormat1)
            ' The offset is three times Font_x, 7.68, because "[N/m  ]" is wider than "[m  ]" and
            ' the "2" must land after its "m".
            e.Graphics.DrawString("2", New System.Drawing.Font(m, Font_Size), System.Drawing.Brushes.Black, (Y2_X5 + Y2_X6) / 2 + (3 * Font_x), (y22 + y23) / 2 + Font_y, stringFormat1)
            e.Graphics.DrawString("[MPa]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X6 + Y2_X7) / 2, (y22 + y23) / 2, stringFormat1)
            e.Graphics.DrawString("[MPa]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X7 + Y2_X8) / 2, (y22 + y23) / 2, stringFormat1)
            e.Graphics.DrawString("[mm]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X8 + Y2_X9) / 2, (y22 + y23) / 2, stringFormat1)

            ' The general block repeats the positive block 160 further right, starting at Y2_X10.
            ' The corner block repeats it again from Y2_X15.
            e.Graphics.DrawString("負圧（一般部）", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X10 + Y2_X15) / 2, (Retu_No_sub_2 + y20) / 2, stringFormat1)
            e.Graphics.DrawString("設計荷重", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X10 + Y2_X11) / 2, (y20 + y21) / 2, stringFormat1)
            e.Graphics.DrawString("最大応力", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X11 + Y2_X13) / 2, (y20 + y21) / 2, stringFormat1)
            e.Graphics.DrawString("たわみ", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X13 + Y2_X14) / 2, (y20 + y21) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X14 + Y2_X15) / 2, (y20 + y21) / 2, stringFormat1)
            e.Graphics.DrawString("穴部", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X11 + Y2_X12) / 2, (y21 + y22) / 2, stringFormat1)
            e.Graphics.DrawString("エッジ", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X12 + Y2_X13) / 2, (y21 + y22) / 2, stringFormat1)

            e.Graphics.DrawString("[N/m  ]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X10 + Y2_X11) / 2, (y22 + y23) / 2, stringFormat1)
            e.Graphics.DrawString("2", New System.Drawing.Font(m, Font_Size), System.Drawing.Brushes.Black, (Y2_X10 + Y2_X11) / 2 + (3 * Font_x), (y22 + y23) / 2 + Font_y, stringFormat1)
            e.Graphics.DrawString("[MPa]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X11 + Y2_X12) / 2, (y22 + y23) / 2, stringFormat1)
            e.Graphics.DrawString("[MPa]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X12 + Y2_X13) / 2, (y22 + y23) / 2, stringFormat1)
            e.Graphics.DrawString("[mm]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X13 + Y2_X14) / 2, (y22 + y23) / 2, stringFormat1)

            e.Graphics.DrawString("負圧（隅角部）", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X15 + Y2_X20) / 2, (Retu_No_sub_2 + y20) / 2, stringFormat1)
            e.Graphics.DrawString("設計荷重", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X15 + Y2_X16) / 2, (y20 + y21) / 2, stringFormat1)
            e.Graphics.DrawString("最大応力", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X16 + Y2_X18) / 2, (y20 + y21) / 2, stringFormat1)
            e.Graphics.DrawString("たわみ", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X18 + Y2_X19) / 2, (y20 + y21) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X19 + Y2_X20) / 2, (y20 + y21) / 2, stringFormat1)
            e.Graphics.DrawString("穴部", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X16 + Y2_X17) / 2, (y21 + y22) / 2, stringFormat1)
            e.Graphics.DrawString("エッジ", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X17 + Y2_X18) / 2, (y21 + y22) / 2, stringFormat1)

            e.Graphics.DrawString("[N/m  ]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X15 + Y2_X16) / 2, (y22 + y23) / 2, stringFormat1)
            e.Graphics.DrawString("2", New System.Drawing.Font(m, Font_Size), System.Drawing.Brushes.Black, (Y2_X15 + Y2_X16) / 2 + (3 * Font_x), (y22 + y23) / 2 + Font_y, stringFormat1)
            e.Graphics.DrawString("[MPa]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X16 + Y2_X17) / 2, (y22 + y23) / 2, stringFormat1)
            e.Graphics.DrawString("[MPa]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X17 + Y2_X18) / 2, (y22 + y23) / 2, stringFormat1)
            e.Graphics.DrawString("[mm]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X18 + Y2_X19) / 2, (y22 + y23) / 2, stringFormat1)
        Else
            ' The group title is empty because with directly set loads the single block has no
            ' pressure-side label.
            e.Graphics.DrawString("", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X5 + Y2_X10) / 2, (Retu_No_sub_2 + y20) / 2, stringFormat1)
            ' Same labels on the same columns as the positive block, so only X5 to X10 carry a
            ' pressure header.
            e.Graphics.DrawString("設計荷重", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X5 + Y2_X6) / 2, (y20 + y21) / 2, stringFormat1)
            e.Graphics.DrawString("最大応力", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X6 + Y2_X8) / 2, (y20 + y21) / 2, stringFormat1)
            e.Graphics.DrawString("たわみ", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X8 + Y2_X9) / 2, (y20 + y21) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X9 + Y2_X10) / 2, (y20 + y21) / 2, stringFormat1)
            e.Graphics.DrawString("穴部", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X6 + Y2_X7) / 2, (y21 + y22) / 2, stringFormat1)
            e.Graphics.DrawString("エッジ", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X7 + Y2_X8) / 2, (y21 + y22) / 2, stringFormat1)

            e.Graphics.DrawString("[N/m  ]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X5 + Y2_X6) / 2, (y22 + y23) / 2, stringFormat1)
            e.Graphics.DrawString("2", New System.Drawing.Font(m, Font_Size), System.Drawing.Brushes.Black, (Y2_X5 + Y2_X6) / 2 + (3 * Font_x), (y22 + y23) / 2 + Font_y, stringFormat1)
            e.Graphics.DrawString("[MPa]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X6 + Y2_X7) / 2, (y22 + y23) / 2, stringFormat1)
            e.Graphics.DrawString("[MPa]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X7 + Y2_X8) / 2, (y22 + y23) / 2, stringFormat1)
            e.Graphics.DrawString("[mm]", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X8 + Y2_X9) / 2, (y22 + y23) / 2, stringFormat1)
        End If

        ' The top edge starts at Y2_X2, and y20 starts at Y2_X3 so the floor label below stays
        ' unbroken. y21 runs only under each block's hole and edge pair, and y23 closes the
        ' header. With directly set loads the second and third y21 rules have zero length at 338.
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X2, Retu_No_sub_2, Y2_X20, Retu_No_sub_2)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X3, y20, Y2_X20, y20)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X6, y21, Y2_X8, y21)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X11, y21, Y2_X13, y21)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X16, y21, Y2_X18, y21)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X2, y23, Y2_X20, y23)

        For i_W = ns To ne
            nnn = i_W - ns + 1

            ' Rows here are Waku_X4 (25.6) tall. Two-line cells place the value 6.4 above the row
            ' centre and its bracketed companion 6.4 below it.
            e.Graphics.DrawString(i_W, New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X1 + Y2_X2) / 2, (y23 + (nnn - 1) * Waku_X4 + y23 + nnn * Waku_X4) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_kaisuu(i_W), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X2 + Y2_X3) / 2, (y23 + (nnn - 1) * Waku_X4 + y23 + nnn * Waku_X4) / 2, stringFormat1)

            ' Only width and height appear here. The area shown in the first table has no column
            ' in this one.
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(i_W, 0), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X3 + Y2_X4) / 2, (y23 + (nnn - 1) * Waku_X4 + y23 + nnn * Waku_X4) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(i_W, 1), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X4 + Y2_X5) / 2, (y23 + (nnn - 1) * Waku_X4 + y23 + nnn * Waku_X4) / 2, stringFormat1)

            '正圧（設計荷重）
            e.Graphics.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(i_W, 0), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X5 + Y2_X6) / 2, (y23 + (nnn - 1) * Waku_X4 + y23 + nnn * Waku_X4) / 2, stringFormat1)

            '正圧(最大応力)['0' = 正圧　'0' = 面内　'0' = 穴部]
            e.Graphics.DrawString(WelbeRa.dispW_Strs_DPG(i_W, 0, 0, 0), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X6 + Y2_X7) / 2, (y23 + (nnn - 1) * Waku_X4 + y23 + nnn * Waku_X4 - (Waku_X4 / 2)) / 2, stringFormat1)
            ' The bracketed companion comes from the matching _KY_ array with the same four
            ' indexes. The hole stress has no "-" case and prints both lines.
            e.Graphics.DrawString("(" & WelbeRa.dispW_Strs_KY_DPG(i_W, 0, 0, 0) & ")", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X6 + Y2_X7) / 2, (y23 + (nnn - 1) * Waku_X4 + (Waku_X4 / 2) + y23 + nnn * Waku_X4) / 2, stringFormat1)

            '正圧(最大応力)['0' = 正圧　'0' = 面内　'1' = Edge]
            If WelbeRa.dispW_Strs_DPG(i_W, 0, 1, 0) = 0 Then
                ' An edge stress equal to 0 prints "-" on the upper line and an empty string
                ' below, so no empty "()" appears.
                e.Graphics.DrawString("-", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X7 + Y2_X8) / 2, (y23 + (nnn - 1) * Waku_X4 + y23 + nnn * Waku_X4 - (Waku_X4 / 2)) / 2, stringFormat1)
                e.Graphics.DrawString("", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X7 + Y2_X8) / 2, (y23 + (nnn - 1) * Waku_X4 + (Waku_X4 / 2) + y23 + nnn * Waku_X4) / 2, stringFormat1)
            Else
                e.Graphics.DrawString(WelbeRa.dispW_Strs_DPG(i_W, 0, 1, 0), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X7 + Y2_X8) / 2, (y23 + (nnn - 1) * Waku_X4 + y23 + nnn * Waku_X4 - (Waku_X4 / 2)) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.dispW_Strs_KY_DPG(i_W, 0, 1, 0) & ")", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X7 + Y2_X8) / 2, (y23 + (nnn - 1) * Waku_X4 + (Waku_X4 / 2) + y23 + nnn * Waku_X4) / 2, stringFormat1)
            End If

            '正圧(たわみ)
            e.Graphics.DrawString(WelbeRa.dispW_Disp_DPG(i_W, 0), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X8 + Y2_X9) / 2, (y23 + (nnn - 1) * Waku_X4 + y23 + nnn * Waku_X4 - (Waku_X4 / 2)) / 2, stringFormat1)
            ' Deflection uses the same two-line layout: the value above and the bracketed
            ' companion below.
            e.Graphics.DrawString("(" & WelbeRa.dispW_Disp_KY_DPG(i_W, 0) & ")", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X8 + Y2_X9) / 2, (y23 + (nnn - 1) * Waku_X4 + (Waku_X4 / 2) + y23 + nnn * Waku_X4) / 2, stringFormat1)

            '正圧(判定)
            e.Graphics.DrawString(WelbeRa.dispW_AvailJudgeDPG(i_W, 0, 0), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X9 + Y2_X10) / 2, (y23 + (nnn - 1) * Waku_X4 + y23 + nnn * Waku_X4) / 2, stringFormat1)

            ' Both negative-pressure blocks, general and corner, are drawn only when the loads
            ' come from the wind conditions. Otherwise their columns have zero width.
            If WelbeRa.Wind_load_set_Flag = False Then
                ' The first index of the load, stress, deflection and judgement arrays matches the
                ' blocks: 0 fills the 正圧 block, 1 the general negative block and 2 the corner
                ' block.
                e.Graphics.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(i_W, 1), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X10 + Y2_X11) / 2, (y23 + (nnn - 1) * Waku_X4 + y23 + nnn * Waku_X4) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_Strs_DPG(i_W, 1, 0, 0), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X11 + Y2_X12) / 2, (y23 + (nnn - 1) * Waku_X4 + y23 + nnn * Waku_X4 - (Waku_X4 / 2)) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.dispW_Strs_KY_DPG(i_W, 1, 0, 0) & ")", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X11 + Y2_X12) / 2, (y23 + (nnn - 1) * Waku_X4 + (Waku_X4 / 2) + y23 + nnn * Waku_X4) / 2, stringFormat1)

                '負圧(最大応力)['1' = 負圧　'0' = 面内　'1' = Edge]
                If WelbeRa.dispW_Strs_DPG(i_W, 1, 1, 0) = 0 Then
                    ' Same "-" rule as in the positive block, applied to the general block's edge
                    ' stress.
                    e.Graphics.DrawString("-", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X12 + Y2_X13) / 2, (y23 + (nnn - 1) * Waku_X4 + y23 + nnn * Waku_X4 - (Waku_X4 / 2)) / 2, stringFormat1)
                    e.Graphics.DrawString("", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X12 + Y2_X13) / 2, (y23 + (nnn - 1) * Waku_X4 + (Waku_X4 / 2) + y23 + nnn * Waku_X4) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString(WelbeRa.dispW_Strs_DPG(i_W, 1, 1, 0), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X12 + Y2_X13) / 2, (y23 + (nnn - 1) * Waku_X4 + y23 + nnn * Waku_X4 - (Waku_X4 / 2)) / 2, stringFormat1)
                    e.Graphics.DrawString("(" & WelbeRa.dispW_Strs_KY_DPG(i_W, 1, 1, 0) & ")", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X12 + Y2_X13) / 2, (y23 + (nnn - 1) * Waku_X4 + (Waku_X4 / 2) + y23 + nnn * Waku_X4) / 2, stringFormat1)

                End If

                '負圧(たわみ)
                e.Graphics.DrawString(WelbeRa.dispW_Disp_DPG(i_W, 1), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X13 + Y2_X14) / 2, (y23 + (nnn - 1) * Waku_X4 + y23 + nnn * Waku_X4 - (Waku_X4 / 2)) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.dispW_Disp_KY_DPG(i_W, 1) & ")", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X13 + Y2_X14) / 2, (y23 + (nnn - 1) * Waku_X4 + (Waku_X4 / 2) + y23 + nnn * Waku_X4) / 2, stringFormat1)

                '負圧(判定)
                e.Graphics.DrawString(WelbeRa.dispW_AvailJudgeDPG(i_W, 1, 0), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X14 + Y2_X15) / 2, (y23 + (nnn - 1) * Waku_X4 + y23 + nnn * Waku_X4) / 2, stringFormat1)

                '負圧（隅角部）（設計荷重）
                e.Graphics.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(i_W, 2), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X15 + Y2_X16) / 2, (y23 + (nnn - 1) * Waku_X4 + y23 + nnn * Waku_X4) / 2, stringFormat1)

                '負圧(最大応力)['2' = 負圧　'0' = 面内　'0' = 穴部]
                e.Graphics.DrawString(WelbeRa.dispW_Strs_DPG(i_W, 2, 0, 0), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X16 + Y2_X17) / 2, (y23 + (nnn - 1) * Waku_X4 + y23 + nnn * Waku_X4 - (Waku_X4 / 2)) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.dispW_Strs_KY_DPG(i_W, 2, 0, 0) & ")", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X16 + Y2_X17) / 2, (y23 + (nnn - 1) * Waku_X4 + (Waku_X4 / 2) + y23 + nnn * Waku_X4) / 2, stringFormat1)

                '負圧(最大応力)['2' = 負圧　'0' = 面内　'1' = Edge]
                If WelbeRa.dispW_Strs_DPG(i_W, 2, 1, 0) = 0 Then
                    ' Same "-" rule again, for the corner block's edge stress.
                    e.Graphics.DrawString("-", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X17 + Y2_X18) / 2, (y23 + (nnn - 1) * Waku_X4 + y23 + nnn * Waku_X4 - (Waku_X4 / 2)) / 2, stringFormat1)
                    e.Graphics.DrawString("", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X17 + Y2_X18) / 2, (y23 + (nnn - 1) * Waku_X4 + (Waku_X4 / 2) + y23 + nnn * Waku_X4) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString(WelbeRa.dispW_Strs_DPG(i_W, 2, 1, 0), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X17 + Y2_X18) / 2, (y23 + (nnn - 1) * Waku_X4 + y23 + nnn * Waku_X4 - (Waku_X4 / 2)) / 2, stringFormat1)
                    e.Graphics.DrawString("(" & WelbeRa.dispW_Strs_KY_DPG(i_W, 2, 1, 0) & ")", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X17 + Y2_X18) / 2, (y23 + (nnn - 1) * Waku_X4 + (Waku_X4 / 2) + y23 + nnn * Waku_X4) / 2, stringFormat1)

                End If

                '負圧(たわみ)
                e.Graphics.DrawString(WelbeRa.dispW_Disp_DPG(i_W, 2), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X18 + Y2_X19) / 2, (y23 + (nnn - 1) * Waku_X4 + y23 + nnn * Waku_X4 - (Waku_X4 / 2)) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.dispW_Disp_KY_DPG(i_W, 2) & ")", New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X18 + Y2_X19) / 2, (y23 + (nnn - 1) * Waku_X4 + (Waku_X4 / 2) + y23 + nnn * Waku_X4) / 2, stringFormat1)

                '負圧(判定)
                e.Graphics.DrawString(WelbeRa.dispW_AvailJudgeDPG(i_W, 2, 0), New System.Drawing.Font(m, j), System.Drawing.Brushes.Black, (Y2_X19 + Y2_X20) / 2, (y23 + (nnn - 1) * Waku_X4 + y23 + nnn * Waku_X4) / 2, stringFormat1)
            End If

            ' Row rules span Y2_X2 to Y2_X20, so the # column stays outside here too. With
            ' directly set loads they stop at 338.
            e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X2, y23 + nnn * Waku_X4, Y2_X20, y23 + nnn * Waku_X4)
            ' y25 is the bottom of the last result row. The notes on page 1 are placed from it.
            y25 = y23 + nnn * Waku_X4
        Next i_W

        ' Block edges (X2, X3, X5, X10, X15, X20) start at the table top, sub-column edges start
        ' at y20, and the hole/edge dividers (X7, X12, X17) start at y21, so header labels are not
        ' crossed. With directly set loads, X11 to X20 all sit at 338 and those rules stack on
        ' X10's.
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X2, Retu_No_sub_2, Y2_X2, y25)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X3, Retu_No_sub_2, Y2_X3, y25)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X4, y20, Y2_X4, y25)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X5, Retu_No_sub_2, Y2_X5, y25)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X6, y20, Y2_X6, y25)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X7, y21, Y2_X7, y25)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X8, y20, Y2_X8, y25)

        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X9, y20, Y2_X9, y25)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X10, Retu_No_sub_2, Y2_X10, y25)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X11, y20, Y2_X11, y25)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X12, y21, Y2_X12, y25)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X13, y20, Y2_X13, y25)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X14, y20, Y2_X14, y25)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X15, Retu_No_sub_2, Y2_X15, y25)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X16, y20, Y2_X16, y25)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X17, y21, Y2_X17, y25)

        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X18, y20, Y2_X18, y25)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X19, y20, Y2_X19, y25)
        e.Graphics.DrawLine(New System.Drawing.Pen(Color.Black, 0.5), Y2_X20, Retu_No_sub_2, Y2_X20, y25)

        '２. 外観図
        If Page = 1 Then
            ' The wall and glass drawings are placed from X24, the first table's right edge, so
            ' changes to column widths move them. With the default widths they start at 638.8 +
            ' 12.8 = 651.6.
            Dim x_wk As Single = X24

            Dim imw As System.Drawing.Image
            Dim img2 As System.Drawing.Image

            'picturebox に描かれている内容を得る
            If WelbeRa.Siji_No = 0 Then
                Dim img As System.Drawing.Image
                ' This image is drawn only for Siji_No 0. Result_image's picture boxes must
                ' already hold images, because Graphics.DrawImage throws on Nothing.
                img = Result_image.TLGPictureBox.Image

                ' The top drawing sits 12.8 right of X18 on the header rows from y2, at 95 by 95.
                ' With Siji_No 0 the build-up widths are the defaults, so X18 is 485.2. The
                ' drawing therefore starts at 498, past the header's right end at 446.8.
                e.Graphics.DrawImage(img, X18 + Picture_X, y2, Picture_W(1), Picture_W(2))

            End If

            imw = Result_image.WallPictureBox.Image
            ' The wall drawing shares the header rows' top, y2 = 57.8, and sits to the right of
            ' the top drawing.
            e.Graphics.DrawImage(imw, x_wk + Picture_X, y2, Picture_W(3), Picture_W(4))

            img2 = Result_image.GlassAbbrWPictureBox.Image
            ' The glass drawing is aligned with the top of the first table. The 400 floor above
            ' keeps the second table below its 154-unit height.
            e.Graphics.DrawImage(img2, x_wk + Picture_X, Retu_No_sub, Picture_W(5), Picture_W(6))

        End If

        '注記
        '======================================
        If Page = 1 Then
            '======================================
            Dim y_jun As Single = Picture_xx(1) + y25
            ' Notes start Picture_xx(1) = 12.8 below the second table's last row. Headings go at x
            ' 50, note text goes 44.8 further right, and lines are 12.8 apart.
            Dim x_jun_retu As Single = x1 + Picture_xx(0)
            Dim Space_node As Integer = 0

            ' Each heading shares its line with the first note of its group. Space_node is
            ' advanced after each note line, so the next group starts one line lower.
            e.Graphics.DrawString("計算方法", New System.Drawing.Font(m, l), System.Drawing.Brushes.Black, x_jun_retu, y_jun + Space_node * Picture_xx(2))

            e.Graphics.DrawString(WelbeRa.Notes(2), New System.Drawing.Font(m, l), System.Drawing.Brushes.Black, x_jun_retu + Picture_xx(3), y_jun + Space_node * Picture_xx(2))
            Space_node = Space_node + 1

            e.Graphics.DrawString(WelbeRa.Notes(5), New System.Drawing.Font(m, l), System.Drawing.Brushes.Black, x_jun_retu + Picture_xx(3), y_jun + Space_node * Picture_xx(2))
            Space_node = Space_node + 1

            e.Graphics.DrawString("表の見方", New System.Drawing.Font(m, l), System.Drawing.Brushes.Black, x_jun_retu, y_jun + Space_node * Picture_xx(2))
            e.Graphics.DrawString(WelbeRa.Notes(12), New System.Drawing.Font(m, l), System.Drawing.Brushes.Black, x_jun_retu + Picture_xx(3), y_jun + Space_node * Picture_xx(2))
            Space_node = Space_node + 1
            e.Graphics.DrawString(WelbeRa.Notes(15), New System.Drawing.Font(m, l), System.Drawing.Brushes.Black, x_jun_retu + Picture_xx(3), y_jun + Space_node * Picture_xx(2))
            Space_node = Space_node + 1

            ' Note 16 is added only when a two-layer build-up was printed, so the notes after it
            ' move down a line.
            If notes_Flag = 1 Then
                ' Notes are drawn only on page 1, after page 1's rows. So only a two-layer row on
                ' page 1, or a value left from an earlier call, can have set notes_Flag here.
                e.Graphics.DrawString(WelbeRa.Notes(16), New System.Drawing.Font(m, l), System.Drawing.Brushes.Black, x_jun_retu + Picture_xx(3), y_jun + Space_node * Picture_xx(2))
                Space_node = Space_node + 1
            End If

            ' With note 16 the last note line lands 6 × 12.8 = 76.8 below y_jun; without it, 64.
            e.Graphics.DrawString("ご注意", New System.Drawing.Font(m, l), System.Drawing.Brushes.Black, x_jun_retu, y_jun + Space_node * Picture_xx(2))
            e.Graphics.DrawString(WelbeRa.Notes(18), New System.Drawing.Font(m, l), System.Drawing.Brushes.Black, x_jun_retu + Picture_xx(3), y_jun + Space_node * Picture_xx(2))
            Space_node = Space_node + 1
            e.Graphics.DrawString(WelbeRa.Notes(19), New System.Drawing.Font(m, l), System.Drawing.Brushes.Black, x_jun_retu + Picture_xx(3), y_jun + Space_node * Picture_xx(2))
            Space_node = Space_node + 1


            '======================================
        End If

        ' Release the fonts and pens created while drawing this page.
        System.GC.Collect()
        ' Every Font and Pen above is created inline and not kept, so its handle is freed only by
        ' finalization. Waiting here lets that finish before the handler returns.
        System.GC.WaitForPendingFinalizers()

        '改ページ
        '======================================
        If Page < np Then
            ' Asks the print system to call this handler again for the next page, with Page
            ' already advanced below.
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            ' On the last page Page is set to 0, so the increment below leaves it at 1 for the
            ' next job even without print_restart. For example, with np = 3 the third call ends
            ' the job and leaves Page at 1.
            Page = 0
        End If

        ' After any page but the last, this moves Page on by one for the next call.
        Page = Page + 1
    End Sub
End Class
