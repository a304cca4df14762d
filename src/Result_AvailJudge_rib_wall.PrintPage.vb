Partial Class Result_AvailJudge_rib_wall
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles one PrintPage call and draws one page. Page 1 holds the site and wind table, the
    ''' images and the notes. Every page holds the glass build-up table and the judgement table for
    ''' its own rows.
    ''' </summary>
    Private Sub pd_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)

        ' Static keeps Page between PrintPage calls, so it is the number of the page being
        ' drawn, starting at 1. PrintForm sets print_restart before each job, so Page starts
        ' every job at page 1, also after a job that stopped before its last page.
        Static Page As Integer = 1    'ページ数のカウント用
        ' print_restart is cleared as soon as it is read, so only the first PrintPage call of a
        ' job resets the counter and the later pages of the same job keep counting up from it.
        If print_restart Then
            Page = 1
            print_restart = False
        End If

        '======================================================
        '           印刷のための基本単位
        '=======================================================
        stringFormat1.Alignment = StringAlignment.Center
        ' Centring on both axes is what lets every later call that passes stringFormat1 give a
        ' cell's centre point rather than its corner.
        stringFormat1.LineAlignment = StringAlignment.Center

        Dim K_Ppic As Single
        Dim k As Single
        Dim Lbig As Single
        Dim Lsize As Single
        Dim Lsmall As Single
        Dim Lsmo As Single
        Dim Ltiny As Single
        Dim Lup As Single

        ' K_Ppic scales every layout size below. The values are written at full size and
        ' multiplied by 0.64, for example x0 = 50 * 0.64 = 32. Positions are in the page units of
        ' e.Graphics, and font sizes are in points, so Lbig is 6.4 pt.
        K_Ppic = 0.64
        ' k scales only the font sizes and K_Ppic only the positions. Both are 0.64, but changing
        ' one leaves the other unchanged.
        k = 0.64
        ' Lbig = 6.4 pt is used for every table text and image-free label. Lsize = 5.248 pt is
        ' used only for one roughness label, Lsmall = 5.12 pt for the notes under the tables, and
        ' Lsmo = 4.48 pt for the raised "2" in the unit labels.
        Lbig = 10 * k
        Lsize = 8.2 * k
        Lsmall = 8 * k
        ' Every DrawString in this method builds a new Font from this one family name, so only the
        ' size argument differs between texts.
        Dim FontName As String = "MS UI Gothic"
        Lsmo = 7 * k
        ' Ltiny and Lup move the smaller "2" that is overprinted into the blank in "[m  ]" to form
        ' a squared unit: 2.56 to the right and 1.92 up from the label centre.
        Ltiny = 4 * K_Ppic     '添え字「2」の横方向のずれ
        Lup = -3 * K_Ppic      '添え字「2」の縦方向のずれ

        ' CInt rounds to nearest with ties to even: 1110 * 0.64 = 710.4 gives 710.
        PicBox_W = CInt(1110 * K_Ppic)

        '==========================================================================
        '　　　表の端からの位置・幅を設定
        '==========================================================================
        Dim x0 As Single
        Dim y0 As Single
        Dim x1 As Single
        Dim x2 As Single
        Dim x3 As Single
        Dim W2 As Single
        Dim W3 As Single

        ' x0 and y0 are the top-left corner shared by all three areas: the site table, the glass
        ' table and the judgement table all start at x = 32. On page 1 the site table starts at y
        ' = 28.8.
        x0 = 50 * K_Ppic    '左端
        y0 = 45 * K_Ppic    '上端
        ' x1, x2 and x3 are column widths, not positions: 51.2 for the heading column, 128 for the
        ' item names and 217.6 for the values. The running sums X2_2 to X2_4 turn them into edges.
        x1 = 80 * K_Ppic    '見出し列の幅
        x2 = 200 * K_Ppic   '項目名の幅
        x3 = 340 * K_Ppic   '値の幅
        ' W2 is the row pitch of the site table, 12.8. Each of its twelve rows is this high, so
        ' the table is 153.6 tall on page 1.
        W2 = 20 * K_Ppic    '行の高さ
        W3 = 5 * K_Ppic     '行内の文字の位置

        'ガラス構成の表
        Dim Wm0, Wm1, Wm2, Wm3, Wm4, Wm5, Wm6, Wm7, Wm8, Wm9, Wm10, Wm11, Wm12, Wm13, Wm14, Wm15, Wm16, Wm17, Wm18 As Single
        Dim Hn0, Hn As Single
        Dim Kakudai_kyori As Single

        ' Wm0 is zero, so the first glass-table edge Xm1 is x0 itself. Wr0 does the same for Xr1
        ' in the judgement table.
        Wm0 = 0 * K_Ppic
        Hn0 = 20 * K_Ppic       '上のテーブルとの間隔
        Hn = 20 * K_Ppic        '見出し行の高さ
        ' Kakudai_kyori = 32 is the height of one glass-table data row. Each build-up cell stacks
        ' three text lines in it, which is why it is taller than the 12.8 header rows.
        Kakudai_kyori = 50 * K_Ppic    'データ行の高さ
        Wm1 = 50 * K_Ppic
        Wm2 = 50 * K_Ppic
        Wm3 = 60 * K_Ppic
        Wm4 = 50 * K_Ppic
        Wm5 = 50 * K_Ppic
        Wm6 = 50 * K_Ppic
        ' By default a pane column is 44.8 wide and a gap column 19.2, alternating from Wm7 to
        ' Wm17. That gives six pane cells and five gap cells, 364.8 in all, from Xm7 = 230.4 to
        ' Xm18 = 595.2 when the height column is shown.
        Wm7 = 70 * K_Ppic
        Wm8 = 30 * K_Ppic
        Wm9 = 70 * K_Ppic
        Wm10 = 30 * K_Ppic
        Wm11 = 70 * K_Ppic
        Wm12 = 30 * K_Ppic
        Wm13 = 70 * K_Ppic
        Wm14 = 30 * K_Ppic
        Wm15 = 70 * K_Ppic
        Wm16 = 30 * K_Ppic
        Wm17 = 70 * K_Ppic
        Wm18 = 0 * K_Ppic
        ' When Siji_No is not 0, the first seven build-up columns become 80 and 40 wide instead of
        ' 70 and 30. Wm14 to Wm17 get zero width, so Xm14 through Xm18 coincide.
        If WelbeRa.Siji_No <> 0 Then
            ' With these widths the seven remaining cells are four panes of 51.2 and three gaps of
            ' 25.6, 281.6 in all. With the height column shown they run from Xm7 = 230.4 to Xm14 =
            ' 512.
            Wm7 = 80 * K_Ppic
            Wm8 = 40 * K_Ppic
            Wm9 = 80 * K_Ppic
            Wm10 = 40 * K_Ppic
            Wm11 = 80 * K_Ppic
            Wm12 = 40 * K_Ppic
            Wm13 = 80 * K_Ppic
            Wm14 = 0 * K_Ppic
            Wm15 = 0 * K_Ppic
            Wm16 = 0 * K_Ppic
            Wm17 = 0 * K_Ppic
        End If
        ' The rib column Xm18–Xm19 has width only for Siji_No 3, 4, 5 or 6. For any other value
        ' Xm19 equals Xm18.
        If WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Or WelbeRa.Siji_No = 6 Then Wm18 = 50 * K_Ppic

        '判定の表
        Dim Wr0, Wr1, Wr2, Wr3, Wr4, Wr5, Wr6, Wr7, Wr8, Wr9, Wr10, Wr11, Wr12, Wr13, Wr14, Wr15, Wr16 As Single
        Dim Hr0, Hr, Hr_data As Single

        Wr0 = 0 * K_Ppic
        Hr0 = 20 * K_Ppic       '上のテーブルとの間隔
        Hr = 20 * K_Ppic        '見出し行の高さ
        ' Hr_data = 25.6 is lower than the 32 of a glass row because each judgement cell holds a
        ' single line of text.
        Hr_data = 40 * K_Ppic   'データ行の高さ
        ' Wr1 to Wr4 make the "＃", floor, width and height columns 32 each, so Xr5 = 160. Each of
        ' the three load groups then has design load 38.4, allowable load 38.4, judgement 28.8 and
        ' rib width 32.
        Wr1 = 50 * K_Ppic
        Wr2 = 50 * K_Ppic
        Wr3 = 50 * K_Ppic
        Wr4 = 50 * K_Ppic
        Wr5 = 60 * K_Ppic
        Wr6 = 60 * K_Ppic
        Wr7 = 45 * K_Ppic
        Wr8 = 50 * K_Ppic
        Wr9 = 60 * K_Ppic
        Wr10 = 60 * K_Ppic
        Wr11 = 45 * K_Ppic
        Wr12 = 50 * K_Ppic
        Wr13 = 60 * K_Ppic
        Wr14 = 60 * K_Ppic
        Wr15 = 45 * K_Ppic
        Wr16 = 50 * K_Ppic
        ' With Siji_No = 0 the three rib-width columns get zero width, so each load group is three
        ' columns wide instead of four.
        If WelbeRa.Siji_No = 0 Then
            Wr8 = 0 * K_Ppic
            Wr12 = 0 * K_Ppic
            Wr16 = 0 * K_Ppic
        End If

        '図の位置と大きさ
        Dim K_R_CS As Single
        Dim L_TLG_W, L_TLG_H, L_WW, L_HH, L_HB_WW, L_HB_HH As Integer

        ' K_R_CS = 12.8 is the horizontal gap between the right edge of the tables and the images
        ' drawn to their right on page 1.
        K_R_CS = 20 * K_Ppic    '表の右端から図までの距離
        ' Image sizes are rounded to whole units, for example 149 * 0.64 = 95.36 gives 95 and 240
        ' * 0.64 = 153.6 gives 154.
        L_TLG_W = CInt(149 * K_Ppic)
        L_TLG_H = CInt(148 * K_Ppic)
        ' The wall image box is 134 by 95 (210 * 0.64 = 134.4 and 148 * 0.64 = 94.72). The TLG box
        ' above is 95 by 95. DrawImage scales each image to fill its box.
        L_WW = CInt(210 * K_Ppic)
        L_HH = CInt(148 * K_Ppic)
        ' The glass-abbreviation image box is 115 by 154, taller than wide. It is placed level
        ' with the top of the glass table.
        L_HB_WW = CInt(180 * K_Ppic)
        L_HB_HH = CInt(240 * K_Ppic)

        '注釈の位置
        Dim Note_x_off, Note_y_gap, abc_a2, Note_indent As Single

        Note_x_off = 0 * K_Ppic
        ' Note_y_gap = 12.8 separates the last judgement row from the first note. abc_a2 = 12.8 is
        ' the pitch between note lines, and Note_indent = 44.8 moves each note text right of its
        ' heading.
        Note_y_gap = 20 * K_Ppic
        abc_a2 = 20 * K_Ppic
        Note_indent = 70 * K_Ppic

        '2ページ目以降は上の表を描かない
        If Page <> 1 Then
            ' Zeroing W2 makes X1_2 through X1_13 all equal y0. The glass table then starts at Xn1
            ' = 28.8 + 12.8 = 41.6 instead of 28.8 + 12 * 12.8 + 12.8 = 195.2 on page 1.
            W2 = 0
            W3 = 0
        End If

        Dim X1_2, X1_3, X1_4, X1_5, X1_6, X1_7, X1_8, X1_9, X1_10, X1_11, X1_12, X1_13 As Single
        ' Despite the X in their names, X1_2 to X1_13 are vertical positions: row tops 12.8 apart.
        ' That gives X1_2 = 41.6 and X1_13 = 182.4 on page 1.
        X1_2 = y0 + 1 * W2
        X1_3 = y0 + 2 * W2
        X1_4 = y0 + 3 * W2
        X1_5 = y0 + 4 * W2
        X1_6 = y0 + 5 * W2
        X1_7 = y0 + 6 * W2
        X1_8 = y0 + 7 * W2
        X1_9 = y0 + 8 * W2
        X1_10 = y0 + 9 * W2
        X1_11 = y0 + 10 * W2
        X1_12 = y0 + 11 * W2
        X1_13 = y0 + 12 * W2

        Dim X2_2, X2_3, X2_4 As Single
        ' X2_2 to X2_4 are horizontal edges. On every page the heading column ends at 83.2, the
        ' item-name column at 211.2 and the value column at 428.8.
        X2_2 = x0 + x1
        X2_3 = X2_2 + x2
        X2_4 = X2_3 + x3

        Dim h As Single
        Dim Str1, Str2, Str3 As String

        ' The title row spans y0 to X1_2 and has no rule above it. Bldg_name is appended straight
        ' after the fixed heading text with no separator.
        If Page = 1 Then
            ' These calls pass no StringFormat, so the point is the text's top-left corner. W3 =
            ' 3.2 drops each text just below its row line. The tables further down use
            ' stringFormat1 and pass cell centres instead.
            e.Graphics.DrawString("板ガラスの耐風圧検討" & WelbeRa.Bldg_name, New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, x0, y0 + W3)
            '1.検討部位の印刷
            e.Graphics.DrawString("検討部位", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, x0, X1_2 + W3)
            ' The first three rows put their heading at x0 and their value at X2_2, so those
            ' values use both the item and the value columns. From the design-load row on, item
            ' names go to X2_2 and values to X2_3.
            e.Graphics.DrawString("支持方法", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, x0, X1_3 + W3)
            e.Graphics.DrawString("計算内容", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, x0, X1_4 + W3)
            e.Graphics.DrawString("設計荷重", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, x0, X1_5 + W3)
            e.Graphics.DrawString("建設予定地", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_2, X1_5 + W3)
            e.Graphics.DrawString("基準風速", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_2, X1_6 + W3)
            e.Graphics.DrawString("建物の型", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_2, X1_7 + W3)
            ' The labels for H, b and a' are printed as fixed text. Their values below come from
            ' Hi, Haba and the smaller of 2 * Hi and Haba, in that order.
            e.Graphics.DrawString("建物の高さと軒の高さとの平均H", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_2, X1_8 + W3)
            e.Graphics.DrawString("建物の短辺長さb", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_2, X1_9 + W3)
            e.Graphics.DrawString("隅角部のコーナーからの幅a'", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_2, X1_10 + W3)
            e.Graphics.DrawString("地表面粗度区分", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_2, X1_11 + W3)
            e.Graphics.DrawString("再現期間", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_2, X1_12 + W3)

            ' h is the smaller of 2 * Hi and Haba, and a' is printed as one tenth of h. For
            ' example, Hi = 12 and Haba = 50 give h = 24, printed as 2.4 before Format1 is
            ' applied.
            h = 2 * WelbeRa.Hi
            If (WelbeRa.Haba < h) Then h = WelbeRa.Haba
            ' a' uses Format1, while H and b use Format2, so the derived width can be shown with a
            ' different number of decimals from the two inputs.
            Str1 = Format(h * 0.1, WelbeRa.Format1)
            Str2 = Format(WelbeRa.Hi, WelbeRa.Format2)
            Str3 = Format(WelbeRa.Haba, WelbeRa.Format2)

            ' Each label is looked up by the stored index, so OptSelected_No, Siji_No and Cal_No
            ' must be valid for their lookups.
            e.Graphics.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_2, X1_2 + W3)
            ' Siji_No picks this label and also decides several layout widths. The same number
            ' drives the build-up column widths, the rib column, the rib-width columns of the
            ' judgement table and whether the TLG image is drawn.
            e.Graphics.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_2, X1_3 + W3)
            e.Graphics.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_2, X1_4 + W3)

            ' With Wind_load_set_Flag True, every site and wind row shows "-" instead of the
            ' values above.
            If WelbeRa.Wind_load_set_Flag = False Then
                ' Without V0_set_Flag the site cell shows "-", but V0 is still printed on the next
                ' row.
                If WelbeRa.V0_set_Flag = True Then
                    ' Prefecture and city are joined with a single space into one cell.
                    e.Graphics.DrawString(WelbeRa.disp_pref & " " & WelbeRa.disp_city, New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_3, X1_5 + W3)
                Else
                    e.Graphics.DrawString("-", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_3, X1_5 + W3)
                End If
                ' V0 is joined with & and not passed through a format string, so it prints in its
                ' default string form, unlike H, b and a'.
                e.Graphics.DrawString(WelbeRa.V0 & "  [m/sec]", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_3, X1_6 + W3)
                ' The building type is looked up by Tmono_No in Tmono_Name, so Tmono_No must be a
                ' valid index for that array.
                e.Graphics.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_3, X1_7 + W3)
                e.Graphics.DrawString(Str2 & "  [m]", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_3, X1_8 + W3)
                e.Graphics.DrawString(Str3 & "  [m]", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_3, X1_9 + W3)
                e.Graphics.DrawString(Str1 & "  [m]", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_3, X1_10 + W3)

                ' Only Sodo_No = 1 is printed in the smaller Lsize font (about 5.2 pt instead of
                ' 6.4).
                If WelbeRa.Sodo_No = 1 Then
                    e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New System.Drawing.Font(FontName, Lsize), System.Drawing.Brushes.Black, X2_3, X1_11 + W3)
                Else
                    e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_3, X1_11 + W3)
                End If
                ' With RepPer_Flag the label is looked up from Sai_No; otherwise sai_dir is
                ' printed directly.
                If WelbeRa.RepPer_Flag = True Then   '再現期間
                    e.Graphics.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_3, X1_12 + W3)
                Else
                    e.Graphics.DrawString(WelbeRa.sai_dir, New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_3, X1_12 + W3)
                End If
            ElseIf WelbeRa.Wind_load_set_Flag = True Then
                ' This fills all eight value cells from X1_5 to X1_12 with "-". The item names at
                ' X2_2 are still printed, so the rows keep their labels.
                e.Graphics.DrawString("-", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_3, X1_5 + W3)
                e.Graphics.DrawString("-", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_3, X1_6 + W3)
                e.Graphics.DrawString("-", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_3, X1_7 + W3)
                e.Graphics.DrawString("-", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_3, X1_8 + W3)
                e.Graphics.DrawString("-", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_3, X1_9 + W3)
                e.Graphics.DrawString("-", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_3, X1_10 + W3)
                e.Graphics.DrawString("-", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_3, X1_11 + W3)
                e.Graphics.DrawString("-", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, X2_3, X1_12 + W3)
            End If

            '========================================================
            '横線の入力
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 1), x0, X1_2, X2_4, X1_2)
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), x0, X1_3, X2_4, X1_3)
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), x0, X1_4, X2_4, X1_4)
            ' The thin lines from X1_6 on start at X2_2, so the heading 設計荷重 at x0 forms one cell
            ' spanning X1_5 to X1_13. The width-1 lines mark section borders.
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 1), x0, X1_5, X2_4, X1_5)
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), X2_2, X1_6, X2_4, X1_6)
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), X2_2, X1_7, X2_4, X1_7)
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), X2_2, X1_8, X2_4, X1_8)
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), X2_2, X1_9, X2_4, X1_9)
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), X2_2, X1_10, X2_4, X1_10)
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), X2_2, X1_11, X2_4, X1_11)
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), X2_2, X1_12, X2_4, X1_12)
            ' The bottom rule at X1_13 is drawn with width 1, the same as the rules at X1_2 and
            ' X1_5, closing the block.
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 1), x0, X1_13, X2_4, X1_13)
        End If

        '================================================================================================================================================
        '2.使用ガラス品種の表
        Dim Xn1, Xn2, Xn3, Xn4 As Single
        Dim Xm1, Xm2, Xm3, Xm4, Xm5, Xm6, Xm7, Xm8, Xm9, Xm10, Xm11, Xm12, Xm13, Xm14, Xm15, Xm16, Xm17, Xm18, Xm19 As Single
        Dim Xk As Single

        ' Xn1 to Xn4 bound the three header rows of the glass table, each Hn = 12.8 high, starting
        ' Hn0 below the site table.
        Xn1 = X1_13 + Hn0
        ' On page 1 this gives Xn1 = 195.2, Xn2 = 208, Xn3 = 220.8 and Xn4 = 233.6. Data rows
        ' start at Xn4.
        Xn2 = Xn1 + 1 * Hn
        Xn3 = Xn1 + 2 * Hn
        Xn4 = Xn1 + 3 * Hn

        ' Column edges are running sums. A zero width makes two edges coincide, which is how
        ' columns are hidden here.
        Xm1 = x0 + Wm0
        ' Xm2 = 64 and Xm3 = 96 bound the floor column. The "＃" column from Xm1 = 32 to Xm2
        ' carries no lines.
        Xm2 = Xm1 + Wm1
        Xm3 = Xm2 + Wm2
        ' With Wind_load_set_Flag the height-above-ground column is dropped by making Xm4 equal
        ' Xm3. Its header and cell text are drawn only when the flag is False.
        If WelbeRa.Wind_load_set_Flag = False Then
            ' The height column is 38.4 wide, so Xm4 = 134.4 when shown and 96 when hidden. Every
            ' edge to its right shifts by the same 38.4.
            Xm4 = Xm3 + Wm3
        Else
            Xm4 = Xm3
        End If
        Xm5 = Xm4 + Wm4
        Xm6 = Xm5 + Wm5
        Xm7 = Xm6 + Wm6
        ' For Siji_No = 0 with the height column shown: Xm7 = 230.4, Xm8 = 275.2, Xm10 = 339.2,
        ' Xm11 = 358.4, Xm14 = 467.2, Xm15 = 486.4 and Xm18 = 595.2.
        Xm8 = Xm7 + Wm7
        Xm9 = Xm8 + Wm8
        Xm10 = Xm9 + Wm9
        Xm11 = Xm10 + Wm10
        Xm12 = Xm11 + Wm11
        Xm13 = Xm12 + Wm12
        Xm14 = Xm13 + Wm13
        Xm15 = Xm14 + Wm14
        Xm16 = Xm15 + Wm15
        Xm17 = Xm16 + Wm16
        Xm18 = Xm17 + Wm17
        ' Xm19 is Xm18 + 32 for Siji_No 3 to 6, for example 512 + 32 = 544. For every other
        ' Siji_No it equals Xm18.
        Xm19 = Xm18 + Wm18

        '==========================================================================
        '　　表という文字の表示　ここから
        '==========================================================================
        e.Graphics.DrawString("＃", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm1 + Xm2) / 2, (Xn1 + Xn4) / 2, stringFormat1)
        If WelbeRa.Wind_load_set_Flag = False Then
            ' The height heading is split over the three header rows: two halves of the word and
            ' then the unit, each centred in its own 12.8 row.
            e.Graphics.DrawString("階数", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm2 + Xm3) / 2, (Xn1 + Xn4) / 2, stringFormat1)
            e.Graphics.DrawString("地盤面か", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm3 + Xm4) / 2, (Xn1 + Xn2) / 2, stringFormat1)
            e.Graphics.DrawString("らの高さ", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm3 + Xm4) / 2, (Xn2 + Xn3) / 2, stringFormat1)
            e.Graphics.DrawString("[m]", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm3 + Xm4) / 2, (Xn3 + Xn4) / 2, stringFormat1)
        Else
            ' With the height column at zero width only "層" is shown. No height label is drawn,
            ' since its centre would fall on the shared edge Xm3 = Xm4.
            e.Graphics.DrawString("層", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm2 + Xm3) / 2, (Xn1 + Xn4) / 2, stringFormat1)
        End If

        ' The size title is centred over Xm4 to Xm7, the three columns width, height and area. The
        ' rule at Xn2 under it spans exactly those columns.
        e.Graphics.DrawString("ガラス寸法", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm4 + Xm7) / 2, (Xn1 + Xn2) / 2, stringFormat1)
        e.Graphics.DrawString("幅", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm4 + Xm5) / 2, (Xn2 + Xn3) / 2, stringFormat1)
        e.Graphics.DrawString("高さ", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm5 + Xm6) / 2, (Xn2 + Xn3) / 2, stringFormat1)
        e.Graphics.DrawString("面積", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm6 + Xm7) / 2, (Xn2 + Xn3) / 2, stringFormat1)

        e.Graphics.DrawString("[mm]", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm4 + Xm5) / 2, (Xn3 + Xn4) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm5 + Xm6) / 2, (Xn3 + Xn4) / 2, stringFormat1)
        ' The two spaces are left open for the "2" drawn on the next line.
        e.Graphics.DrawString("[m  ]", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm6 + Xm7) / 2, (Xn3 + Xn4) / 2, stringFormat1)
        e.Graphics.DrawString("2", New System.Drawing.Font(FontName, Lsmo), System.Drawing.Brushes.Black, (Xm6 + Xm7) / 2 + Ltiny, (Xn3 + Xn4) / 2 + Lup, stringFormat1)

        ' The title and its explanatory note are centred on Xm7 to Xm14, the span of the seven
        ' cells that Siji_No other than 0 keeps.
        e.Graphics.DrawString("ガラス構成", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm14) / 2, (Xn1 + Xn2) / 2, stringFormat1)
        e.Graphics.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm14) / 2, (Xn2 + Xn3) / 2, stringFormat1)
        ' "室外側" is centred over Xm7 to Xm10: pane, gap and pane cells on the outdoor side of the
        ' centre column.
        e.Graphics.DrawString("室外側", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm10) / 2, (Xn3 + Xn4) / 2, stringFormat1)
        ' The "-" heads the centre column Xm10–Xm11, which divides outdoor panes from indoor
        ' panes. Per row it may hold a gap label.
        e.Graphics.DrawString("-", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm10 + Xm11) / 2, (Xn3 + Xn4) / 2, stringFormat1)
        ' "室内側" is centred over Xm11 to Xm14, the three cells on the indoor side of the centre
        ' column.
        e.Graphics.DrawString("室内側", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm11 + Xm14) / 2, (Xn3 + Xn4) / 2, stringFormat1)

        ' The rib heading takes one word per header row. No line divides them, because the Xn3
        ' rule stops at Xm18.
        e.Graphics.DrawString("リブ", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm18 + Xm19) / 2, (Xn1 + Xn2) / 2, stringFormat1)
        e.Graphics.DrawString("タイプ", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm18 + Xm19) / 2, (Xn2 + Xn3) / 2, stringFormat1)
        e.Graphics.DrawString("[ミリ]", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm18 + Xm19) / 2, (Xn3 + Xn4) / 2, stringFormat1)

        ' Header and row lines start at Xm2, so the "＃" column has no borders. The judgement table
        ' does the same from Xr2.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xm2, Xn1, Xm19, Xn1)
        ' The Xn2 rule covers only the size columns. The floor and height headings therefore stay
        ' one cell through all header rows, and the build-up title shares one cell with its note
        ' line.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xm4, Xn2, Xm7, Xn2)
        ' Only the build-up header has a third line. It runs from Xm7 to Xm18, over the pane
        ' columns but not the rib column.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xm7, Xn3, Xm18, Xn3)
        ' The bottom header rule at Xn4 is also the top edge of the first data row.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xm2, Xn4, Xm19, Xn4)

        '==========================================================================
        '　　表の行を描く　ここから
        '==========================================================================
        ns = c1 + c2 * (Page - 2) + 1
        ne = c1 + c2 * (Page - 1)    '2ページ目以降
        ' On page 1 the formula would give ns = c1 - c2 + 1, so it is replaced by 1. ne from the
        ' formula is already c1.
        If Page = 1 Then ns = 1

        ' ne is clamped so the last page stops at row cj. ns is not checked, so when ns > ne
        ' neither row loop below runs.
        If ne >= cj Then
            ne = cj
        End If

        For k1 As Integer = ns To ne
            ' nnn = 1 for the first row on the page whatever k1 is. On page 2 of the example
            ' above, k1 = 6 is drawn at nnn = 1.
            nnn = k1 - ns + 1
            ' "＃" prints k1, the row number across the whole report. nnn restarts at 1 on each
            ' page and only sets the vertical position. Row nnn is centred at Xn4 + (nnn - 0.5) *
            ' 32, so row 1 centres 16 below Xn4.
            e.Graphics.DrawString(CStr(k1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm1 + Xm2) / 2, (Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori) / 2, stringFormat1)
            ' All row arrays are indexed by k1, the row number across the whole report. Every
            ' array used here must therefore hold entries up to cj.
            e.Graphics.DrawString(WelbeRa.dispW_kaisuu(k1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm2 + Xm3) / 2, (Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori) / 2, stringFormat1)
            If WelbeRa.Wind_load_set_Flag = False Then
                ' The height cell is skipped when the column has zero width, matching the header,
                ' which also leaves it out.
                e.Graphics.DrawString(WelbeRa.dispW_Grnd_GlsTop_h(k1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm3 + Xm4) / 2, (Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori) / 2, stringFormat1)
            End If

            'ガラス寸法
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(k1, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm4 + Xm5) / 2, (Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(k1, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm5 + Xm6) / 2, (Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(k1, 2), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm6 + Xm7) / 2, (Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori) / 2, stringFormat1)

            'ガラス構成
            If (WelbeRa.disp_Num_glass(k1) = 0) Then
                ' 0.6666… * Kakudai_kyori / 2 is a third of the row height. The three lines of a
                ' cell (name2 part 0, name2 part 1, nominal thickness) therefore sit at -K/3, 0
                ' and +K/3 from the row centre, about 10.7 apart when K = 32.
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 0, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm8) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 0, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm8) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm8) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
            End If

            ' disp_Num_glass is one less than the number of panes drawn: 0 draws pane 0 only, 1
            ' draws two panes with one gap, 2 three panes and 3 four panes. Any other value leaves
            ' the build-up cells of that row empty.
            If (WelbeRa.disp_Num_glass(k1) = 1) Then
                ' When gap 0 is "A" or "L", the gap label goes in the centre column Xm10–Xm11 and
                ' the second pane in Xm11–Xm12, on the indoor side. Any other value puts the gap
                ' in Xm8–Xm9 and the second pane in Xm9–Xm10, still on the outdoor side.
                If (WelbeRa.dispW_G_G_gap(k1, 0) = "A") Or (WelbeRa.dispW_G_G_gap(k1, 0) = "L") Then
                    ' Pane 0 is always drawn in the first cell, Xm7 to Xm8, whatever the gap
                    ' letter.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 0, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm8) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 0, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm8) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm8) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)

                    ' Gap labels take only the top text line of a row, at one third of the row
                    ' height above its centre. The other two lines of a gap cell stay empty.
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(k1, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm10 + Xm11) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)

                    ' Pane 1 goes to the first indoor cell, Xm11 to Xm12, right after the centre
                    ' column.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 1, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm11 + Xm12) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 1, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm11 + Xm12) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm11 + Xm12) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                Else
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 0, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm8) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 0, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm8) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm8) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)

                    ' Only this two-pane case also tests for "L". The three- and four-pane cases
                    ' test gap letters against "A" alone.
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(k1, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm8 + Xm9) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)

                    ' Pane 1 stays on the outdoor side, in the third outdoor cell, Xm9 to Xm10,
                    ' next to the centre column.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 1, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm9 + Xm10) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 1, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm9 + Xm10) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm9 + Xm10) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                End If
            End If

            If (WelbeRa.disp_Num_glass(k1) = 2) Then
                ' For three panes with gap 0 = "A", pane 0 is outdoors, gap 0 is in the centre
                ' column, and pane 1 is at Xm11–Xm12. Gap 1 = "A" then sends gap 1 to Xm14–Xm15
                ' and pane 2 to Xm15–Xm16; otherwise pane 2 sits at Xm13–Xm14.
                If (WelbeRa.dispW_G_G_gap(k1, 0) = "A") Then
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 0, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm8) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 0, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm8) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm8) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)

                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(k1, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm10 + Xm11) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)

                    ' Pane 1 is on the indoor side here, so the third pane is placed further right
                    ' by the gap 1 test below.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 1, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm11 + Xm12) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 1, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm11 + Xm12) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm11 + Xm12) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)

                    ' When Siji_No is not 0, Xm14 through Xm16 coincide at one edge. This branch
                    ' then centres gap 1 and pane 2 on that edge.
                    If WelbeRa.dispW_G_G_gap(k1, 1) = "A" Then
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(k1, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm14 + Xm15) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)

                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 2, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm15 + Xm16) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 2, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm15 + Xm16) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 2), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm15 + Xm16) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                    Else
                        ' Gap 1 goes into the second indoor cell, Xm12 to Xm13, so the indoor side
                        ' reads pane, gap, pane like the outdoor side.
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(k1, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm12 + Xm13) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)

                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 2, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm13 + Xm14) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 2, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm13 + Xm14) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 2), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm13 + Xm14) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                    End If
                Else
                    ' When gap 0 is not "A", panes 0 and 1 stay on the outdoor side, gap 1 takes
                    ' the centre column and pane 2 goes to Xm11–Xm12.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 0, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm8) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 0, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm8) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm8) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)

                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(k1, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm8 + Xm9) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 1, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm9 + Xm10) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 1, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm9 + Xm10) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm9 + Xm10) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                    ' In this branch gap 1 is not tested. It always takes the centre column,
                    ' dividing two outdoor panes from one indoor pane.
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(k1, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm10 + Xm11) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)

                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 2, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm11 + Xm12) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 2, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm11 + Xm12) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 2), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm11 + Xm12) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                End If
            End If          'If (Num_glass = 2) Thenはここまでの全て

            If (WelbeRa.disp_Num_glass(k1) = 3) Then
                ' Four panes fill the seven cells Xm7 to Xm14 in order, whatever the gap
                ' letters: Xm14 to Xm18 coincide here, so nothing is placed past Xm14.
                If (WelbeRa.dispW_G_G_gap(k1, 0) = "A") Then
                    ' With four panes, gap 0 stays in Xm8 to Xm9 even when it is "A". Only the
                    ' two- and three-pane cases move an "A" gap into the centre column.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 0, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm8) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 0, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm8) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm8) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(k1, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm8 + Xm9) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)

                    If WelbeRa.dispW_G_G_gap(k1, 1) = "A" Then
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 1, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm9 + Xm10) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 1, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm9 + Xm10) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm9 + Xm10) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                        ' Gap 1 always takes the centre column with four panes, so two panes sit
                        ' on each side.
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(k1, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm10 + Xm11) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)

                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 2, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm11 + Xm12) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 2, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm11 + Xm12) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 2), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm11 + Xm12) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                        ' Gap 2 goes into the second indoor cell, Xm12 to Xm13.
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(k1, 2), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm12 + Xm13) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)

                        ' Pane 3 fills the last of the seven cells, Xm13 to Xm14.
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 3, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm13 + Xm14) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 3, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm13 + Xm14) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 3), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm13 + Xm14) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 1, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm9 + Xm10) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 1, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm9 + Xm10) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm9 + Xm10) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(k1, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm10 + Xm11) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)

                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 2, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm11 + Xm12) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 2, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm11 + Xm12) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 2), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm11 + Xm12) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(k1, 2), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm12 + Xm13) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)

                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 3, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm13 + Xm14) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 3, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm13 + Xm14) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 3), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm13 + Xm14) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                    End If
                Else
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 0, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm8) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 0, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm8) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm7 + Xm8) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(k1, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm8 + Xm9) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)

                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 1, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm9 + Xm10) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 1, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm9 + Xm10) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm9 + Xm10) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(k1, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm10 + Xm11) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)

                    If WelbeRa.dispW_G_G_gap(k1, 2) = "A" Then
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 2, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm11 + Xm12) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 2, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm11 + Xm12) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 2), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm11 + Xm12) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(k1, 2), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm12 + Xm13) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)

                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 3, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm13 + Xm14) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 3, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm13 + Xm14) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 3), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm13 + Xm14) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 2, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm11 + Xm12) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 2, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm11 + Xm12) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 2), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm11 + Xm12) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(k1, 2), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm12 + Xm13) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)

                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 3, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm13 + Xm14) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(k1, 3, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm13 + Xm14) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0 * Kakudai_kyori) / 2), stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(k1, 3), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm13 + Xm14) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
                    End If
                End If
            End If

            'リブのタイプ
            e.Graphics.DrawString(WelbeRa.dispR_STFN_Type(k1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm18 + Xm19) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori - 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)
            ' The rib type is on the top line and the rib thickness on the bottom line, each a
            ' third of the row height from the centre. The middle line of the rib cell stays
            ' empty. Both are drawn for every Siji_No.
            e.Graphics.DrawString(WelbeRa.dispR_STFN_Thick(k1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xm18 + Xm19) / 2, CSng((Xn4 + (nnn - 1) * Kakudai_kyori + Xn4 + nnn * Kakudai_kyori + 0.6666666666666666 * Kakudai_kyori) / 2), stringFormat1)

            ' Xk keeps the bottom of the last row drawn. It is set only inside the loop, so with
            ' no rows it stays 0, and the vertical lines and the judgement table below are placed
            ' from that.
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xm2, Xn4 + nnn * Kakudai_kyori, Xm19, Xn4 + nnn * Kakudai_kyori)       '行の一本線
            Xk = Xn4 + nnn * Kakudai_kyori
        Next k1

        '縦の線
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xm2, Xn1, Xm2, Xk)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xm3, Xn1, Xm3, Xk)
        ' When the height column is hidden, Xm4 equals Xm3 and this line falls on the previous
        ' one.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xm4, Xn1, Xm4, Xk)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xm5, Xn2, Xm5, Xk)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xm6, Xn2, Xm6, Xk)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xm7, Xn1, Xm7, Xk)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xm10, Xn3, Xm10, Xk)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xm11, Xn3, Xm11, Xk)
        ' With Siji_No 0 the span Xm15 to Xm18 has no inner line and forms one open cell. With
        ' Siji_No other than 0, Xm14, Xm15 and Xm18 coincide at 512, so these three lines overlap.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xm14, Xn1, Xm14, Xk)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xm15, Xn1, Xm15, Xk)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xm18, Xn1, Xm18, Xk)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xm19, Xn1, Xm19, Xk)

        '==========================================================================
        '　　判定の表
        '==========================================================================
        Dim Yr1, Yr2, Yr3, Yr4 As Single
        Dim Xr1, Xr2, Xr3, Xr4, Xr5, Xr6, Xr7, Xr8, Xr9, Xr10, Xr11, Xr12, Xr13, Xr14, Xr15, Xr16, Xr17 As Single
        Dim Yr_kk As Single

        ' The judgement table starts Hr0 below the last glass row, so its position depends on how
        ' many rows this page holds.
        Yr1 = Xk + Hr0
        ' With one row on page 1, Xk = 233.6 + 32 = 265.6. That gives Yr1 = 278.4, Yr2 = 291.2,
        ' Yr3 = 304 and Yr4 = 316.8.
        Yr2 = Yr1 + 1 * Hr
        Yr3 = Yr1 + 2 * Hr
        Yr4 = Yr1 + 3 * Hr

        ' Worked edges for Siji_No = 0: Xr5 = 160, Xr6 = 198.4, Xr7 = 236.8, and Xr8 = Xr9 = 265.6
        ' because the rib-width column has zero width.
        Xr1 = x0 + Wr0
        Xr2 = Xr1 + Wr1
        Xr3 = Xr2 + Wr2
        Xr4 = Xr3 + Wr3
        Xr5 = Xr4 + Wr4
        Xr6 = Xr5 + Wr5
        Xr7 = Xr6 + Wr6
        Xr8 = Xr7 + Wr7
        Xr9 = Xr8 + Wr8
        Xr10 = Xr9 + Wr9
        Xr11 = Xr10 + Wr10
        Xr12 = Xr11 + Wr11
        Xr13 = Xr12 + Wr12
        Xr14 = Xr13 + Wr13
        Xr15 = Xr14 + Wr14
        Xr16 = Xr15 + Wr15
        ' For Siji_No 0 this gives Xr17 = 476.8. For any other Siji_No the rib-width columns add
        ' 96, so Xr17 = 572.8.
        Xr17 = Xr16 + Wr16
        ' This must come after the running sums above. With Wind_load_set_Flag only the first load
        ' group is kept: every edge from Xr10 on is pulled back to Xr9. The lines drawn to Xr17
        ' then stop at Xr9, and the other edges' vertical lines all fall on Xr9.
        If WelbeRa.Wind_load_set_Flag = True Then
            Xr10 = Xr9
            Xr11 = Xr9
            Xr12 = Xr9
            Xr13 = Xr9
            Xr14 = Xr9
            Xr15 = Xr9
            Xr16 = Xr9
            Xr17 = Xr9
        End If

        ' The headers use three rows: group title from Yr1 to Yr2, item from Yr2 to Yr3, and unit
        ' from Yr3 to Yr4.
        e.Graphics.DrawString("＃", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr1 + Xr2) / 2, (Yr1 + Yr4) / 2, stringFormat1)
        ' The floor heading spans all three header rows, because the Yr2 rule starts at Xr3 and
        ' there is no Yr3 rule.
        If WelbeRa.Wind_load_set_Flag = False Then
            e.Graphics.DrawString("階数", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr2 + Xr3) / 2, (Yr1 + Yr4) / 2, stringFormat1)
        Else
            e.Graphics.DrawString("層", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr2 + Xr3) / 2, (Yr1 + Yr4) / 2, stringFormat1)
        End If
        ' Only width and height are shown here. The judgement table has no area column, so Xr5
        ' directly follows the height column.
        e.Graphics.DrawString("ガラス寸法", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr3 + Xr5) / 2, (Yr1 + Yr2) / 2, stringFormat1)
        e.Graphics.DrawString("幅", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr3 + Xr4) / 2, (Yr2 + Yr3) / 2, stringFormat1)
        e.Graphics.DrawString("高さ", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr4 + Xr5) / 2, (Yr2 + Yr3) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr3 + Xr4) / 2, (Yr3 + Yr4) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr4 + Xr5) / 2, (Yr3 + Yr4) / 2, stringFormat1)

        If WelbeRa.Wind_load_set_Flag = False Then
            ' The positive-pressure group runs from Xr5 to Xr9: design load, allowable load,
            ' judgement and rib width.
            e.Graphics.DrawString("正圧", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr5 + Xr9) / 2, (Yr1 + Yr2) / 2, stringFormat1)
            e.Graphics.DrawString("設計荷重", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr5 + Xr6) / 2, (Yr2 + Yr3) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr6 + Xr7) / 2, (Yr2 + Yr3) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr7 + Xr8) / 2, (Yr2 + Yr3) / 2, stringFormat1)
            e.Graphics.DrawString("リブ幅", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr8 + Xr9) / 2, (Yr2 + Yr3) / 2, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr5 + Xr6) / 2, (Yr3 + Yr4) / 2, stringFormat1)
            ' "[N/m  ]" is wider than "[m  ]", so here the superscript moves 3 * Ltiny = 7.68
            ' right of the centre to reach the blank.
            e.Graphics.DrawString("2", New System.Drawing.Font(FontName, Lsmo), System.Drawing.Brushes.Black, (Xr5 + Xr6) / 2 + 3 * Ltiny, (Yr3 + Yr4) / 2 + Lup, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr6 + Xr7) / 2, (Yr3 + Yr4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New System.Drawing.Font(FontName, Lsmo), System.Drawing.Brushes.Black, (Xr6 + Xr7) / 2 + 3 * Ltiny, (Yr3 + Yr4) / 2 + Lup, stringFormat1)
            e.Graphics.DrawString("[mm]", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr8 + Xr9) / 2, (Yr3 + Yr4) / 2, stringFormat1)

            ' The general negative-pressure group runs from Xr9 to Xr13, laid out the same way as
            ' the positive group.
            e.Graphics.DrawString("負圧（一般部）", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr9 + Xr13) / 2, (Yr1 + Yr2) / 2, stringFormat1)
            e.Graphics.DrawString("設計荷重", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr9 + Xr10) / 2, (Yr2 + Yr3) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr10 + Xr11) / 2, (Yr2 + Yr3) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr11 + Xr12) / 2, (Yr2 + Yr3) / 2, stringFormat1)
            e.Graphics.DrawString("リブ幅", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr12 + Xr13) / 2, (Yr2 + Yr3) / 2, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr9 + Xr10) / 2, (Yr3 + Yr4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New System.Drawing.Font(FontName, Lsmo), System.Drawing.Brushes.Black, (Xr9 + Xr10) / 2 + 3 * Ltiny, (Yr3 + Yr4) / 2 + Lup, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr10 + Xr11) / 2, (Yr3 + Yr4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New System.Drawing.Font(FontName, Lsmo), System.Drawing.Brushes.Black, (Xr10 + Xr11) / 2 + 3 * Ltiny, (Yr3 + Yr4) / 2 + Lup, stringFormat1)
            e.Graphics.DrawString("[mm]", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr12 + Xr13) / 2, (Yr3 + Yr4) / 2, stringFormat1)

            ' The corner negative-pressure group runs from Xr13 to Xr17 and is the last group of
            ' the table.
            e.Graphics.DrawString("負圧（隅角部）", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr13 + Xr17) / 2, (Yr1 + Yr2) / 2, stringFormat1)
            e.Graphics.DrawString("設計荷重", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr13 + Xr14) / 2, (Yr2 + Yr3) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr14 + Xr15) / 2, (Yr2 + Yr3) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr15 + Xr16) / 2, (Yr2 + Yr3) / 2, stringFormat1)
            e.Graphics.DrawString("リブ幅", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr16 + Xr17) / 2, (Yr2 + Yr3) / 2, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr13 + Xr14) / 2, (Yr3 + Yr4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New System.Drawing.Font(FontName, Lsmo), System.Drawing.Brushes.Black, (Xr13 + Xr14) / 2 + 3 * Ltiny, (Yr3 + Yr4) / 2 + Lup, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr14 + Xr15) / 2, (Yr3 + Yr4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New System.Drawing.Font(FontName, Lsmo), System.Drawing.Brushes.Black, (Xr14 + Xr15) / 2 + 3 * Ltiny, (Yr3 + Yr4) / 2 + Lup, stringFormat1)
            e.Graphics.DrawString("[mm]", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr16 + Xr17) / 2, (Yr3 + Yr4) / 2, stringFormat1)
        Else
            ' With a single load group, the group title cell is left empty.
            e.Graphics.DrawString("", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr5 + Xr9) / 2, (Yr1 + Yr2) / 2, stringFormat1)
            e.Graphics.DrawString("設計荷重", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr5 + Xr6) / 2, (Yr2 + Yr3) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr6 + Xr7) / 2, (Yr2 + Yr3) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr7 + Xr8) / 2, (Yr2 + Yr3) / 2, stringFormat1)
            e.Graphics.DrawString("リブ幅", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr8 + Xr9) / 2, (Yr2 + Yr3) / 2, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr5 + Xr6) / 2, (Yr3 + Yr4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New System.Drawing.Font(FontName, Lsmo), System.Drawing.Brushes.Black, (Xr5 + Xr6) / 2 + 3 * Ltiny, (Yr3 + Yr4) / 2 + Lup, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr6 + Xr7) / 2, (Yr3 + Yr4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New System.Drawing.Font(FontName, Lsmo), System.Drawing.Brushes.Black, (Xr6 + Xr7) / 2 + 3 * Ltiny, (Yr3 + Yr4) / 2 + Lup, stringFormat1)
            e.Graphics.DrawString("[mm]", New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr8 + Xr9) / 2, (Yr3 + Yr4) / 2, stringFormat1)
        End If

        ' The top rule starts at Xr2, so the "＃" column has no border. It ends at Xr17, which is
        ' Xr9 when only one group is kept.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xr2, Yr1, Xr17, Yr1)
        ' The Yr2 rule starts at Xr3, so the floor cell stays whole down to Yr4. No rule is drawn
        ' at Yr3, so each item name and its unit share one cell.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xr3, Yr2, Xr17, Yr2)
        ' The rule at Yr4 closes the header and is also the top edge of the first data row.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xr2, Yr4, Xr17, Yr4)

        ' Same rows ns to ne as the glass table, but each row is Hr_data = 25.6 high instead of
        ' 32.
        For k2 As Integer = ns To ne
            nnn = k2 - ns + 1
            ' Row nnn is centred at Yr4 + (nnn - 0.5) * 25.6. In the example above, row 1 is
            ' centred at 316.8 + 12.8 = 329.6.
            e.Graphics.DrawString(CStr(k2), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr1 + Xr2) / 2, (Yr4 + (nnn - 1) * Hr_data + Yr4 + nnn * Hr_data) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_kaisuu(k2), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr2 + Xr3) / 2, (Yr4 + (nnn - 1) * Hr_data + Yr4 + nnn * Hr_data) / 2, stringFormat1)
            ' Only size indices 0 and 1 are printed here, the same width and height strings as in
            ' the glass table.
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(k2, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr3 + Xr4) / 2, (Yr4 + (nnn - 1) * Hr_data + Yr4 + nnn * Hr_data) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(k2, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr4 + Xr5) / 2, (Yr4 + (nnn - 1) * Hr_data + Yr4 + nnn * Hr_data) / 2, stringFormat1)
            '正圧
            e.Graphics.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(k2, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr5 + Xr6) / 2, (Yr4 + (nnn - 1) * Hr_data + Yr4 + nnn * Hr_data) / 2, stringFormat1)
            ' The second index is the load case, matching the header groups: 0 positive, 1 general
            ' negative and 2 corner negative. The third index is always 0 in this report.
            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(k2, 0, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr6 + Xr7) / 2, (Yr4 + (nnn - 1) * Hr_data + Yr4 + nnn * Hr_data) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_AvailJudge_wall(k2, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr7 + Xr8) / 2, (Yr4 + (nnn - 1) * Hr_data + Yr4 + nnn * Hr_data) / 2, stringFormat1)
            ' The rib width has its own value for each load case and is printed even when its
            ' column has zero width.
            e.Graphics.DrawString(WelbeRa.dispR_STFN_W(k2, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr8 + Xr9) / 2, (Yr4 + (nnn - 1) * Hr_data + Yr4 + nnn * Hr_data) / 2, stringFormat1)
            ' When only one group is kept, load cases 1 and 2 are not printed, matching the
            ' header, which also shows one group.
            If WelbeRa.Wind_load_set_Flag = False Then
                '負圧（一般部）
                e.Graphics.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(k2, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr9 + Xr10) / 2, (Yr4 + (nnn - 1) * Hr_data + Yr4 + nnn * Hr_data) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(k2, 1, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr10 + Xr11) / 2, (Yr4 + (nnn - 1) * Hr_data + Yr4 + nnn * Hr_data) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_AvailJudge_wall(k2, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr11 + Xr12) / 2, (Yr4 + (nnn - 1) * Hr_data + Yr4 + nnn * Hr_data) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispR_STFN_W(k2, 1), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr12 + Xr13) / 2, (Yr4 + (nnn - 1) * Hr_data + Yr4 + nnn * Hr_data) / 2, stringFormat1)
                '負圧（隅角部）
                e.Graphics.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(k2, 2), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr13 + Xr14) / 2, (Yr4 + (nnn - 1) * Hr_data + Yr4 + nnn * Hr_data) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(k2, 2, 0), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr14 + Xr15) / 2, (Yr4 + (nnn - 1) * Hr_data + Yr4 + nnn * Hr_data) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_AvailJudge_wall(k2, 2), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr15 + Xr16) / 2, (Yr4 + (nnn - 1) * Hr_data + Yr4 + nnn * Hr_data) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispR_STFN_W(k2, 2), New System.Drawing.Font(FontName, Lbig), System.Drawing.Brushes.Black, (Xr16 + Xr17) / 2, (Yr4 + (nnn - 1) * Hr_data + Yr4 + nnn * Hr_data) / 2, stringFormat1)
            End If
            ' Each row rule spans Xr2 to Xr17, the same span as the header rules.
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xr2, Yr4 + nnn * Hr_data, Xr17, Yr4 + nnn * Hr_data)       '行の一本線
            ' Yr_kk is the bottom of the last judgement row, and the page-1 notes start Note_y_gap
            ' below it. Like Xk, it gets a value only inside the loop.
            Yr_kk = Yr4 + nnn * Hr_data
        Next k2

        '縦の線
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xr2, Yr1, Xr2, Yr_kk)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xr3, Yr1, Xr3, Yr_kk)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xr4, Yr2, Xr4, Yr_kk)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xr5, Yr1, Xr5, Yr_kk)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xr6, Yr2, Xr6, Yr_kk)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xr7, Yr2, Xr7, Yr_kk)
        ' With Siji_No 0, Xr8 equals Xr9, so this line falls on the group border drawn next.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xr8, Yr2, Xr8, Yr_kk)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xr9, Yr1, Xr9, Yr_kk)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xr10, Yr2, Xr10, Yr_kk)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xr11, Yr2, Xr11, Yr_kk)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xr12, Yr2, Xr12, Yr_kk)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xr13, Yr1, Xr13, Yr_kk)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xr14, Yr2, Xr14, Yr_kk)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xr15, Yr2, Xr15, Yr_kk)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xr16, Yr2, Xr16, Yr_kk)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5), Xr17, Yr1, Xr17, Yr_kk)

        '==========================================================================
        '　　　図を印刷する
        '==========================================================================
        If Page = 1 Then
            ' The wall and glass-abbreviation images go K_R_CS to the right of whichever table
            ' reaches further right, so they sit clear of both tables.
            Dim Ximg As Single = Xm19    '表の右端
            ' For example, with Siji_No 3 and the height column shown, Xm19 = 544 but Xr17 =
            ' 572.8. The images then start at 585.6.
            If Ximg < Xr17 Then Ximg = Xr17
            Dim WallPictureBoxImage, GlassAbbrWPictureBoxImage As Image
            ' The TLG image is drawn only for Siji_No = 0 and is placed from Xm14, beside the site
            ' table. For example, with Wind_load_set_Flag False, Xm14 = 467.2, so it spans 480 to
            ' 575. The site table ends at 428.8 and the wall image starts at Xm19 + 12.8 = 608.
            If WelbeRa.Siji_No = 0 Then
                ' The images are read from the picture boxes on Result_image. Graphics.DrawImage
                ' throws ArgumentNullException when a box holds no image.
                Dim TLGPictureBoxImage As Image = Result_image.TLGPictureBox.Image
                ' The TLG image shares its top edge X1_2 = 41.6 with the wall image, so both start
                ' level with the first rule of the site table.
                e.Graphics.DrawImage(TLGPictureBoxImage, Xm14 + K_R_CS, X1_2, L_TLG_W, L_TLG_H)
            End If
            WallPictureBoxImage = Result_image.WallPictureBox.Image
            ' The wall image spans 134 by 95 from X1_2, ending at about 136.6, above where the
            ' glass table starts at Xn1 = 195.2.
            e.Graphics.DrawImage(WallPictureBoxImage, Ximg + K_R_CS, X1_2, L_WW, L_HH)
            GlassAbbrWPictureBoxImage = Result_image.GlassAbbrWPictureBox.Image
            ' The abbreviation image starts at Xn1, level with the top of the glass table, and
            ' reaches 154 down from there.
            e.Graphics.DrawImage(GlassAbbrWPictureBoxImage, Ximg + K_R_CS, Xn1, L_HB_WW, L_HB_HH)
        End If

        '==========================================================================
        '　　　計算結果の下に表示する注釈
        '==========================================================================
        If Page = 1 Then
            ' Notes are printed on page 1 only, one every abc_a2 = 12.8. sho counts the lines, and
            ' each heading shares the line of its first note.
            Dim y_my As Single = Note_y_gap + Yr_kk
            ' x_my is x0 because Note_x_off is zero. Headings start at the table's left edge and
            ' note texts at 32 + 44.8 = 76.8.
            Dim x_my As Single = x0 + Note_x_off
            Dim sho As Integer = 0

            ' The notes use Lsmall and no StringFormat, so each point is the top-left corner of
            ' its text. In the example above, Yr_kk = 342.4 and the first line starts at 355.2.
            e.Graphics.DrawString("計算方法", New System.Drawing.Font(FontName, Lsmall), System.Drawing.Brushes.Black, x_my, y_my + sho * abc_a2)
            ' Only Notes entries 2, 7, 9, 10, 14, 18, 19, 27 and 28 appear in this report. Each is
            ' indented Note_indent = 44.8 from its heading.
            e.Graphics.DrawString(WelbeRa.Notes(2), New System.Drawing.Font(FontName, Lsmall), System.Drawing.Brushes.Black, x_my + Note_indent, y_my + sho * abc_a2)
            ' sho is raised after each note and not after a heading. A heading and its first note
            ' share one line, and nine note lines take 115.2 in all.
            sho = sho + 1
            e.Graphics.DrawString(WelbeRa.Notes(7), New System.Drawing.Font(FontName, Lsmall), System.Drawing.Brushes.Black, x_my + Note_indent, y_my + sho * abc_a2)
            sho = sho + 1
            e.Graphics.DrawString(WelbeRa.Notes(9), New System.Drawing.Font(FontName, Lsmall), System.Drawing.Brushes.Black, x_my + Note_indent, y_my + sho * abc_a2)
            sho = sho + 1
            e.Graphics.DrawString(WelbeRa.Notes(10), New System.Drawing.Font(FontName, Lsmall), System.Drawing.Brushes.Black, x_my + Note_indent, y_my + sho * abc_a2)
            sho = sho + 1

            ' This heading sits at sho = 4, 51.2 below the first line, beside the only note it
            ' covers.
            e.Graphics.DrawString("表の見方", New System.Drawing.Font(FontName, Lsmall), System.Drawing.Brushes.Black, x_my, y_my + sho * abc_a2)
            e.Graphics.DrawString(WelbeRa.Notes(14), New System.Drawing.Font(FontName, Lsmall), System.Drawing.Brushes.Black, x_my + Note_indent, y_my + sho * abc_a2)
            sho = sho + 1
            e.Graphics.DrawString("ご注意", New System.Drawing.Font(FontName, Lsmall), System.Drawing.Brushes.Black, x_my, y_my + sho * abc_a2)
            e.Graphics.DrawString(WelbeRa.Notes(18), New System.Drawing.Font(FontName, Lsmall), System.Drawing.Brushes.Black, x_my + Note_indent, y_my + sho * abc_a2)
            sho = sho + 1
            e.Graphics.DrawString(WelbeRa.Notes(19), New System.Drawing.Font(FontName, Lsmall), System.Drawing.Brushes.Black, x_my + Note_indent, y_my + sho * abc_a2)
            sho = sho + 1
            e.Graphics.DrawString(WelbeRa.Notes(27), New System.Drawing.Font(FontName, Lsmall), System.Drawing.Brushes.Black, x_my + Note_indent, y_my + sho * abc_a2)
            sho = sho + 1
            ' The last note is drawn at y_my + 8 * 12.8 = y_my + 102.4.
            e.Graphics.DrawString(WelbeRa.Notes(28), New System.Drawing.Font(FontName, Lsmall), System.Drawing.Brushes.Black, x_my + Note_indent, y_my + sho * abc_a2)
            sho = sho + 1
        End If

        '==========================================================================
        '　次ページありの場合の処理
        '==========================================================================
        If Page < np Then
            ' HasMorePages = True makes the print document raise PrintPage again for the next
            ' page. With np = 3, pages 1 and 2 set it True and page 3 sets it False.
            e.HasMorePages = True
        Else
            ' False ends the job after this page, so PrintPage is not called again until a new
            ' print job starts.
            e.HasMorePages = False
            ' Setting 0 here and adding 1 just after leaves Page at 1, so the next print job
            ' starts again at page 1.
            Page = 0
        End If
        ' This runs after the HasMorePages test on every page, so that test always compares the
        ' number of the page just drawn.
        Page = Page + 1
    End Sub

End Class
