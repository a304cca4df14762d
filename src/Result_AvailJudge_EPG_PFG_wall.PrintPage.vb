Partial Public Class Result_AvailJudge_EPG_PFG_wall
    Inherits System.Windows.Forms.Form

    '印刷----------------------------------------------------
    Private Sub pd_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)

        ' Page is Static, so it survives between PrintPage calls and serves as the 1-based page
        ' counter for the whole job. PrintForm sets print_restart before each job, so Page starts
        ' every job at page 1.
        Static Page As Integer = 1
        ' ns, ne and nnn are Static too, but each is recomputed on every call before it is read,
        ' so only Page carries state from one page to the next.
        Static ns As Integer
        Static ne As Integer
        Static nnn As Integer
        ' print_restart is checked before any drawing, so the reset happens on the first call of a
        ' job. It is cleared straight away so that Page can advance afterwards. If it stayed True,
        ' every call would set Page back to 1 and the condition block would print on every sheet.
        ' Rows 1 to c1 would also repeat, and while np is above 1 the job would never reach its
        ' last page.
        If print_restart Then
            Page = 1
            print_restart = False
        End If

        '文字列の中央
        stringFormat1.Alignment = StringAlignment.Center
        ' stringFormat1 centres text on the point passed in, so each table cell's text is drawn at
        ' the midpoint of its cell. Calls without it use the point as the text's top-left corner.
        stringFormat1.LineAlignment = StringAlignment.Center

        '係数------------------
        Dim k1 As Single = 0.64 'スケールファクター
        ' k1 scales every length and position on the sheet, and k2 scales only the font sizes, so
        ' the two can be tuned separately. Both are 0.64 here. Raising k2 alone enlarges the text
        ' without widening the fixed-width cells it must sit in. Raising k1 alone spreads the grid
        ' and leaves the text size unchanged.
        Dim k2 As Single = 0.64 'スケールファクター

        ' 10 * 0.64 = 6.4, the size in points (the unit the Font(String, Single) constructor uses)
        ' for nearly all text on the sheet.
        Dim gaku_fu_siz As Single = 10 * k2

        ' 8.2 * 0.64 = 5.248. Used only for the surface-roughness name when Sodo_No = 1.
        Dim Font_size As Single = 8.2 * k2
        ' 8 * 0.64 = 5.12. Used for the notes block at the end of page 1.
        Dim font_size_ As Single = 8 * k2

        ' Every Font built in this handler uses this one family name. Changing it changes the
        ' width of all printed text at once, including the centred cell text that has to stay
        ' inside columns as narrow as 19.2 units.
        Dim font As String = "MS UI Gothic"

        ' 7 * 0.64 = 4.48. The small font for the superscript "2" in the unit labels.
        Dim y_font_size As Single = 7 * k2

        ' dot moves the superscript right by 2.56 and dot_size lifts it by 1.92 from the centre of
        ' its unit label. The labels "[m  ]" and "[N/m  ]" keep two blanks where the "2" lands, so
        ' those spaces must stay.
        Dim dot As Single = 4 * k1
        ' Page coordinates grow downwards, so the negative dot_size lifts the superscript above
        ' the label's centre line. Both offsets are multiples of k1, so they stay in proportion to
        ' the column widths if the scale changes.
        Dim dot_size As Single = -3 * k1

        Dim y_font_pos As Single = 20 * k1

        ' CInt(1110 * 0.64) = CInt(710.4) = 710.
        PicBox_W = CInt(1110 * k1)

        ' Left margin (x) and top margin (y) of the sheet. These are not scaled by k1.
        Dim a_1st As Single = 50
        ' b_1st is the base of each page's vertical layout. The condition-block rules, the
        ' glass-table header and the page-1 figures are all measured from it through
        ' y_title_size_07_ and y_title_size_0819_. Changing it moves the whole sheet down without
        ' changing any spacing.
        Dim b_1st As Single = 45


        ' Condition-block column widths: 51.2 for the left labels, 128 for the second-level labels
        ' and 217.6 for the values.
        Dim Hyoujun_waku_size As Single = 80 * k1
        Dim Hyoujun_waku_size1 As Single = 200 * k1
        Dim Hyoujun_waku_size2 As Single = 340 * k1
        ' Row pitch of the condition block (12.8) and text drop below each ruled line (3.2). Both
        ' become 0 from page 2 on.
        Dim Hyoujun_waku_delta_L As Single = 20 * k1
        Dim Hyoujun_waku_delta As Single = 5 * k1
        ' Zero, so the glass table's first column starts exactly at a_1st.
        Dim Hyoujun_waku_delta_ As Single = 0 * k1
        ' Gap between the condition block and the glass table, and the glass-table header row
        ' pitch, each 12.8.
        Dim Hyoujun_waku_delta_L_ As Single = 20 * k1
        Dim Hyoujun_waku_title_waku_delta_L_ As Single = 20 * k1

        ' Data row height of the glass table, 32. Each cell holds up to three text lines.
        Dim Hyoujun_waku_title_waku_delta_L_11 As Single = 50 * k1

        Dim title_size_cont As Single = 5 * k1
        Dim title_size_cont_ As Single = 5 * k1
        ' Width of the row-number column of the glass table, 32.
        Dim y_title_size As Single = 50 * k1

        'Ｙ*********************************
        Dim y_title_size_07 As Single = 50 * k1
        ' Width of the height-above-ground column, 38.4. It is skipped when Wind_load_set_Flag is
        ' True.
        Dim y_title_size_08 As Single = 60 * k1
        ' Three glass-size columns of 32 each: width, height and area.
        Dim y_title_size_081 As Single = 50 * k1
        Dim y_title_size_082 As Single = 50 * k1
        Dim y_title_size_083 As Single = 50 * k1
        ' Alternating layer and gap widths: 44.8 for a layer and 19.2 for a gap. Odd suffixes are
        ' layers and even suffixes are gaps. y_title_size_4 is the middle gap column between the
        ' outdoor and indoor groups.
        Dim y_title_size_1 As Single = 70 * k1
        Dim y_title_size_2 As Single = 30 * k1
        Dim y_title_size_3 As Single = 70 * k1
        Dim y_title_size_4 As Single = 30 * k1
        Dim y_title_size_5 As Single = 70 * k1
        Dim y_title_size_6 As Single = 30 * k1
        Dim y_title_size_7 As Single = 70 * k1
        Dim y_title_size_8 As Single = 30 * k1
        Dim y_title_size_9 As Single = 70 * k1
        Dim y_title_size_10 As Single = 30 * k1
        ' With Siji_No = 0 the eleven widths give six layers of 44.8 (268.8) and five gaps of 19.2
        ' (96), 364.8 in all. Added to the build-up start of 248.4, this puts the build-up's right
        ' edge at 613.2.
        Dim y_title_size_11 As Single = 70 * k1

        ' Width of the extra support column. It stays 0 unless Siji_No is 3 to 6.
        Dim x_title_size_11 As Single = 0 * k1

        ' For any support method other than 0, layer columns 1 to 7 widen to 51.2 and gap columns
        ' to 25.6. Columns 8 to 11 get zero width, so z_title_size_092_ to 095_ all fall on
        ' z_title_size_091_ and the build-up ends at the indoor group.
        If WelbeRa.Siji_No <> 0 Then
            ' In this branch the widths add up to four layers of 51.2 (204.8) and three gaps of
            ' 25.6 (76.8), 281.6 in all, so the build-up ends at 248.4 + 281.6 = 530. Only the
            ' widths change here. The layout code further down uses the same column variables for
            ' every Siji_No.
            y_title_size_1 = 80 * k1
            y_title_size_2 = 40 * k1
            y_title_size_3 = 80 * k1
            y_title_size_4 = 40 * k1
            y_title_size_5 = 80 * k1
            y_title_size_6 = 40 * k1
            y_title_size_7 = 80 * k1
            y_title_size_8 = 0 * k1

            y_title_size_9 = 0 * k1
            y_title_size_10 = 0 * k1
            y_title_size_11 = 0 * k1
        End If

        ' Adds a 32-wide column at the right end. Header and cell text are drawn in it only for
        ' Siji_No 4 (type) and 5 (length in mm). For 3 and 6 the column is ruled and left empty.
        If (WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Or WelbeRa.Siji_No = 6) Then
            ' 32 is 50 * 0.64. This test reads Siji_No again rather than sitting inside the branch
            ' above, so the two adjustments add up. For Siji_No 3 to 6 the narrower seven-column
            ' build-up is followed by this extra column, and the glass table ends at 530 + 32 =
            ' 562.
            x_title_size_11 = 50 * k1
        End If


        ' The load table's left edge z_title_size_010 is a_1st plus this offset. With zero it
        ' lines up at x = 50 with the glass table's row-number column.
        Dim Hyoujun_waku_size_sub As Single = 0 * k1

        ' Gap above the load table (12.8) and its header row pitch (12.8).
        Dim Hyoujun_waku_size_sub1 As Single = 20 * k1
        Dim Hyoujun_waku_size_sub2 As Single = 20 * k1
        ' Data row height of the load table, 25.6. Each result cell holds two lines.
        Dim Hyoujun_waku_size_sub3 As Single = 40 * k1

        Dim y_pos_07_sub As Single = 5 * k1
        Dim y_pos_08_sub As Single = 5 * k1

        ' Load-table widths of 32 each for the row number, floor and the two glass sizes, so
        ' z_title_size_014 = 178.
        Dim y_title_size_061 As Single = 50 * k1
        Dim y_title_size_062 As Single = 50 * k1
        Dim y_title_size_063 As Single = 50 * k1
        Dim y_title_size_0631 As Single = 50 * k1

        ' Per load case: design load 38.4, outdoor stress 32, indoor stress 32, deflection 32 and
        ' judgement 25.6, for 160 in all. The set repeats three times, so z_title_size_019 = 338,
        ' 024 = 498 and 029 = 658.
        Dim y_title_size_081_ As Single = 60 * k1
        Dim y_title_size_082_ As Single = 50 * k1
        Dim y_title_size_083_ As Single = 50 * k1
        Dim y_title_size_0831 As Single = 50 * k1
        Dim y_title_size_0832 As Single = 40 * k1

        Dim y_title_size_091 As Single = 60 * k1
        Dim y_title_size_0911 As Single = 50 * k1
        Dim y_title_size_092 As Single = 50 * k1
        Dim y_title_size_0921 As Single = 50 * k1
        Dim y_title_size_093 As Single = 40 * k1
        ' The corner widths are declared in the order 0941, 095, 0955, 0961, 094, not in suffix
        ' order. The running sum further down adds them in this declared order, so the 25.6
        ' judgement column (094) comes last, as in the other two groups.
        Dim y_title_size_0941 As Single = 60 * k1
        Dim y_title_size_095 As Single = 50 * k1
        Dim y_title_size_0955 As Single = 50 * k1
        Dim y_title_size_0961 As Single = 50 * k1
        Dim y_title_size_094 As Single = 40 * k1

        ' Horizontal gap (12.8) between the glass table and the figures to its right.
        Dim y_title_size_096 As Single = 20 * k1

        'X*********************************
        Dim x_title_size_07_1 As Integer = CInt(149 * k1)
        ' Together with the line above, these give the support figure's size. CInt rounds to the
        ' nearest whole number: 149 * 0.64 = 95.36 becomes 95 wide and 148 * 0.64 = 94.72 becomes
        ' 95 high. The image is therefore drawn at whole-unit size even though the column edges it
        ' sits beside are fractional.
        Dim x_title_size_07_2 As Integer = CInt(148 * k1)

        ' Wall figure size: 210 * 0.64 = 134.4 rounds to 134 wide, and 148 * 0.64 = 94.72 rounds
        ' to 95 high. That is the same height as the support figure, so the two figures that start
        ' at y_title_size_07_ end on the same line.
        Dim x_title_size_08_1 As Integer = CInt(210 * k1)
        Dim x_title_size_08_2 As Integer = CInt(148 * k1)
        ' Legend figure size: 180 * 0.64 = 115.2 rounds to 115 wide, and 240 * 0.64 = 153.6 rounds
        ' to 154 high. With its top at the glass-table header (211.4 on page 1), this height sets
        ' where the legend ends.
        Dim x_title_size_08_3 As Integer = CInt(180 * k1)
        Dim x_title_size_08_4 As Integer = CInt(240 * k1)

        ' Notes block: it starts 12.8 below the load table, lines are 12.8 apart, and text is
        ' indented 44.8 from its heading.
        Dim x_title_size_flag As Single = 0 * k1
        Dim y_title_size_flag As Single = 20 * k1
        Dim y_title_size_flag_1 As Single = 20 * k1
        Dim x_title_size_flag_1 As Single = 70 * k1


        ' From page 2 on, the building-condition block is not printed, so its row pitch and text
        ' drop become 0. Every y_title_size_07_ to y_title_size_0819_ then collapses to b_1st, and
        ' the glass table starts near the top margin. The If branch keeps the page-1 values
        ' unchanged.
        If Page = 1 Then
            Hyoujun_waku_delta_L = Hyoujun_waku_delta_L
            Hyoujun_waku_delta = Hyoujun_waku_delta
        Else
            Hyoujun_waku_delta_L = 0
            Hyoujun_waku_delta = 0
        End If

        ' Each rule is b_1st plus a whole number of 12.8 pitches. On page 1 the first four rules
        ' fall at 57.8, 70.6, 83.4 and 96.2, the design-load sub-rows at 109 to 185.8, and 0819_
        ' at 198.6. On later pages every one of them equals 45.
        Dim y_title_size_07_ As Single = b_1st + 1 * Hyoujun_waku_delta_L
        Dim y_title_size_08_ As Single = b_1st + 2 * Hyoujun_waku_delta_L
        Dim y_title_size_09_ As Single = b_1st + 3 * Hyoujun_waku_delta_L
        Dim y_title_size_0811_ As Single = b_1st + 4 * Hyoujun_waku_delta_L
        Dim y_title_size_0812_ As Single = b_1st + 5 * Hyoujun_waku_delta_L
        Dim y_title_size_0813_ As Single = b_1st + 6 * Hyoujun_waku_delta_L
        Dim y_title_size_0814_ As Single = b_1st + 7 * Hyoujun_waku_delta_L
        Dim y_title_size_0815_ As Single = b_1st + 8 * Hyoujun_waku_delta_L

        Dim y_title_size_0816_ As Single = b_1st + 9 * Hyoujun_waku_delta_L
        Dim y_title_size_0817_ As Single = b_1st + 10 * Hyoujun_waku_delta_L
        Dim y_title_size_0818_ As Single = b_1st + 11 * Hyoujun_waku_delta_L
        ' y_title_size_0819_ is the block's closing rule, and the glass table is placed a fixed
        ' 12.8 below it. That is how leaving out the block on later pages lifts the glass table by
        ' 198.6 - 45 = 153.6. y_title_size_07_ is also used again later, as the top of the page-1
        ' figures.
        Dim y_title_size_0819_ As Single = b_1st + 12 * Hyoujun_waku_delta_L

        ' Condition-block x positions: labels at 50, second-level labels and values at 101.2, the
        ' values beside them at 229.2, and ruled lines ending at 446.8.
        Dim x_title_size_07 As Single = a_1st + Hyoujun_waku_size

        Dim x_title_size_08 As Single = x_title_size_07 + Hyoujun_waku_size1
        Dim x_title_size_09 As Single = x_title_size_08 + Hyoujun_waku_size2

        '----------------------------------------
        If Page = 1 Then
            'タイトル
            e.Graphics.DrawString("板ガラスの耐風圧検討" + WelbeRa.Bldg_name, New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, a_1st, b_1st + Hyoujun_waku_delta)

            ' Condition labels are drawn top-left at 3.2 below each ruled line, not centred like
            ' the table cells.
            e.Graphics.DrawString("検討部位", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, a_1st, y_title_size_07_ + Hyoujun_waku_delta)
            ' Labels for the first four rows sit at x = 50, each 3.2 below its rule: 61, 73.8,
            ' 86.6 and 99.4 on page 1. The fourth label shares its row with the first second-level
            ' label at x_title_size_07. The rows beneath it have no label in this column, so it
            ' heads all eight design-load rows.
            e.Graphics.DrawString("支持方法", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, a_1st, y_title_size_08_ + Hyoujun_waku_delta)
            e.Graphics.DrawString("計算内容", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, a_1st, y_title_size_09_ + Hyoujun_waku_delta)
            e.Graphics.DrawString("設計荷重", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, a_1st, y_title_size_0811_ + Hyoujun_waku_delta)

            ' The eight second-level labels fill rows 0811_ to 0818_ at x = 101.2. Each value for
            ' the same row is drawn further down at x = 229.2. A row's label and its value must
            ' use the same y_title_size_08xx_ variable to stay on one line.
            e.Graphics.DrawString("建設予定地", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_07, y_title_size_0811_ + Hyoujun_waku_delta)
            e.Graphics.DrawString("基準風速", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_07, y_title_size_0812_ + Hyoujun_waku_delta)
            e.Graphics.DrawString("建物の型", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_07, y_title_size_0813_ + Hyoujun_waku_delta)
            e.Graphics.DrawString("建物の高さと軒の高さとの平均H", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_07, y_title_size_0814_ + Hyoujun_waku_delta)
            e.Graphics.DrawString("建物の短辺長さb", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_07, y_title_size_0815_ + Hyoujun_waku_delta)
            e.Graphics.DrawString("隅角部のコーナーからの幅a'", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_07, y_title_size_0816_ + Hyoujun_waku_delta)
            e.Graphics.DrawString("地表面粗度区分", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_07, y_title_size_0817_ + Hyoujun_waku_delta)
            ' The return period is the last labelled row. Its rule at 185.8 is followed by the
            ' closing rule at 198.6, which forms the row's lower edge.
            e.Graphics.DrawString("再現期間", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_07, y_title_size_0818_ + Hyoujun_waku_delta)

            ' min_2H_b is the width a' printed below, one tenth of the smaller of Haba and 2 * Hi.
            ' Example: Hi = 20 and Haba = 30 gives 2 * 20 = 40, the smaller value is 30, and 3.0
            ' is printed through Format1.
            Dim min_2H_b As Single = 2 * WelbeRa.Hi
            ' The comparison is strict. When Haba equals 2 * Hi the doubled height is kept, which
            ' is the same number either way. Only the smaller value is kept in min_2H_b; Hi and
            ' Haba themselves are printed unchanged below.
            If (WelbeRa.Haba < min_2H_b) Then
                min_2H_b = WelbeRa.Haba
            End If

            ' a' is printed with Format1, while H and b use Format2, so the three values can show
            ' different numbers of decimal places. Format is the Visual Basic runtime function,
            ' which lays the number out according to the format string held in WelbeRa.
            Dim disp_a_dash As String = Format(min_2H_b * 0.1, WelbeRa.Format1)
            Dim disp_Hi As String = Format(WelbeRa.Hi, WelbeRa.Format2)
            Dim disp_Haba As String = Format(WelbeRa.Haba, WelbeRa.Format2)


            ' Each name list is indexed by the current selection number, which must lie within
            ' that list's bounds.
            e.Graphics.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_07, y_title_size_07_ + Hyoujun_waku_delta)
            ' Siji_No indexes the support-method names here. In this same call it also chose the
            ' column widths, so the printed method name and the build-up layout come from the same
            ' value.
            e.Graphics.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_07, y_title_size_08_ + Hyoujun_waku_delta)
            ' Cal_No only selects the calculation name printed here. Unlike Siji_No and
            ' Wind_load_set_Flag, it has no effect on the layout anywhere in this handler.
            e.Graphics.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_07, y_title_size_09_ + Hyoujun_waku_delta)

            ' With Wind_load_set_Flag True every building-condition value prints as "-". Otherwise
            ' location, V0, building type, H, b, a', roughness and return period are printed.
            If WelbeRa.Wind_load_set_Flag = False Then
                ' Only the location depends on V0_set_Flag. V0 itself is printed in either case.
                If WelbeRa.V0_set_Flag = True Then
                    ' disp_pref and disp_city are joined with a single space and drawn as one
                    ' string starting at x = 229.2, in the design-load row's value cell.
                    e.Graphics.DrawString(WelbeRa.disp_pref + " " + WelbeRa.disp_city, New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_08, y_title_size_0811_ + Hyoujun_waku_delta)
                Else
                    e.Graphics.DrawString("-", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_08, y_title_size_0811_ + Hyoujun_waku_delta)
                End If
                ' V0 is joined with & rather than +, so a numeric V0 is converted to text instead
                ' of being added. No Format call is applied, so V0 prints in its default text
                ' form, unlike H, b and a'.
                e.Graphics.DrawString(WelbeRa.V0 & "  [m/sec]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_08, y_title_size_0812_ + Hyoujun_waku_delta)
                ' Tmono_No must be a valid index into Tmono_Name, in the same way as the selection
                ' lists for the first three rows.
                e.Graphics.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_08, y_title_size_0813_ + Hyoujun_waku_delta)
                ' The two spaces between value and unit are part of the literal. H, b and a' all
                ' use the same pattern, so their units start at matching offsets after each value.
                e.Graphics.DrawString(disp_Hi + "  [m]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_08, y_title_size_0814_ + Hyoujun_waku_delta)
                e.Graphics.DrawString(disp_Haba + "  [m]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_08, y_title_size_0815_ + Hyoujun_waku_delta)
                e.Graphics.DrawString(disp_a_dash + "  [m]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_08, y_title_size_0816_ + Hyoujun_waku_delta)

                ' Only Sodo_No = 1 uses the smaller Font_size (5.248 instead of 6.4).
                If WelbeRa.Sodo_No = 1 Then
                    e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New System.Drawing.Font(font, Font_size), System.Drawing.Brushes.Black, x_title_size_08, y_title_size_0817_ + Hyoujun_waku_delta)
                Else
                    e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_08, y_title_size_0817_ + Hyoujun_waku_delta)
                End If

                ' RepPer_Flag picks between the list entry Sai_Name(Sai_No) and the free text
                ' sai_dir.
                If WelbeRa.RepPer_Flag = True Then
                    e.Graphics.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_08, y_title_size_0818_ + Hyoujun_waku_delta)
                Else
                    e.Graphics.DrawString(WelbeRa.sai_dir, New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_08, y_title_size_0818_ + Hyoujun_waku_delta)
                End If
            Else
                ' This test is always True here because the outer If already handled False.
                If WelbeRa.Wind_load_set_Flag = True Then
                    ' The eight dashes fill value rows 0811_ to 0818_ one for one. The design-load
                    ' rows therefore keep a visible entry in every cell even when no building
                    ' conditions are printed.
                    e.Graphics.DrawString("-", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_08, y_title_size_0811_ + Hyoujun_waku_delta) '設計荷重
                    e.Graphics.DrawString("-", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_08, y_title_size_0812_ + Hyoujun_waku_delta)

                    e.Graphics.DrawString("-", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_08, y_title_size_0813_ + Hyoujun_waku_delta)
                    e.Graphics.DrawString("-", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_08, y_title_size_0814_ + Hyoujun_waku_delta)


                    e.Graphics.DrawString("-", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_08, y_title_size_0815_ + Hyoujun_waku_delta)
                    e.Graphics.DrawString("-", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_08, y_title_size_0816_ + Hyoujun_waku_delta)
                    e.Graphics.DrawString("-", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_08, y_title_size_0817_ + Hyoujun_waku_delta)

                    e.Graphics.DrawString("-", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, x_title_size_08, y_title_size_0818_ + Hyoujun_waku_delta)
                End If
            End If


            ' The 1-unit pen is used for the block's top rule, the rule above the design-load rows
            ' and the closing rule, each running the full width from x = 50 to 446.8. Inner rules
            ' use 0.5. Each DrawLine call creates a new Pen.
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 1), a_1st, y_title_size_07_, x_title_size_09, y_title_size_07_)
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), a_1st, y_title_size_08_, x_title_size_09, y_title_size_08_)
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), a_1st, y_title_size_09_, x_title_size_09, y_title_size_09_)
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 1), a_1st, y_title_size_0811_, x_title_size_09, y_title_size_0811_)
            ' Rules 0812_ to 0818_ start at x_title_size_07 (101.2) instead of a_1st. The left
            ' column therefore has no rule through the design-load rows, and its single label
            ' reads as one tall cell over all eight sub-rows.
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), x_title_size_07, y_title_size_0812_, x_title_size_09, y_title_size_0812_)
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), x_title_size_07, y_title_size_0813_, x_title_size_09, y_title_size_0813_)
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), x_title_size_07, y_title_size_0814_, x_title_size_09, y_title_size_0814_)
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), x_title_size_07, y_title_size_0815_, x_title_size_09, y_title_size_0815_)
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), x_title_size_07, y_title_size_0816_, x_title_size_09, y_title_size_0816_)
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), x_title_size_07, y_title_size_0817_, x_title_size_09, y_title_size_0817_)
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), x_title_size_07, y_title_size_0818_, x_title_size_09, y_title_size_0818_)
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 1), a_1st, y_title_size_0819_, x_title_size_09, y_title_size_0819_)
        Else


        End If

        ' Glass-table header: three rows 12.8 high from y_title_size_0834, which is 211.4 on page
        ' 1 and 57.8 on later pages.
        Dim y_title_size_0834 As Single = y_title_size_0819_ + Hyoujun_waku_delta_L_

        ' On page 1 these three rules sit at 224.2, 237 and 249.8; on later pages they sit at
        ' 70.6, 83.4 and 96.2. The last one, y_title_size_0837, is also the top edge of the first
        ' data row.
        Dim y_title_size_0835 As Single = y_title_size_0834 + 1 * Hyoujun_waku_title_waku_delta_L_
        Dim y_title_size_0836 As Single = y_title_size_0834 + 2 * Hyoujun_waku_title_waku_delta_L_
        Dim y_title_size_0837 As Single = y_title_size_0834 + 3 * Hyoujun_waku_title_waku_delta_L_

        ' Column edges are a running sum, so widening or zeroing one width shifts every column to
        ' its right. Example with computed loads: z_title_size_07_ = 50, 08_ = 82, 09_ = 114, 081_
        ' = 152.4, 084_ = 248.4.
        Dim z_title_size_07_ As Single = a_1st + Hyoujun_waku_delta_
        Dim z_title_size_08_ As Single = z_title_size_07_ + y_title_size
        Dim z_title_size_09_ As Single = z_title_size_08_ + y_title_size_07

        ' Declared without a value and set in both branches below, so it always holds either 09_
        ' plus the height width or 09_ itself before any column edge is built from it.
        Dim z_title_size_081_ As Single
        ' With Wind_load_set_Flag True the height-above-ground column gets zero width
        ' (z_title_size_081_ equals 09_), its header is replaced, and its cells are skipped in the
        ' row loop.
        If WelbeRa.Wind_load_set_Flag = False Then
            z_title_size_081_ = z_title_size_09_ + y_title_size_08
        Else
            z_title_size_081_ = z_title_size_09_
        End If

        ' With Wind_load_set_Flag True the size columns shift left by 38.4: 081_ = 114, 082_ =
        ' 146, 083_ = 178 and 084_ = 210. Every build-up edge after them moves left by the same
        ' amount.
        Dim z_title_size_082_ As Single = z_title_size_081_ + y_title_size_081
        Dim z_title_size_083_ As Single = z_title_size_082_ + y_title_size_082
        ' With Siji_No = 0, layers are 44.8 and gaps 19.2 wide, so the build-up runs 248.4 to
        ' 613.2 (091_ = 485.2). With another Siji_No it runs 248.4 to 530 (091_ = 530), plus 32
        ' for Siji_No 3 to 6.
        Dim z_title_size_084_ As Single = z_title_size_083_ + y_title_size_083
        Dim z_title_size_085_ As Single = z_title_size_084_ + y_title_size_1
        Dim z_title_size_086_ As Single = z_title_size_085_ + y_title_size_2
        Dim z_title_size_087_ As Single = z_title_size_086_ + y_title_size_3
        Dim z_title_size_088_ As Single = z_title_size_087_ + y_title_size_4
        Dim z_title_size_089_ As Single = z_title_size_088_ + y_title_size_5
        Dim z_title_size_090_ As Single = z_title_size_089_ + y_title_size_6

        Dim z_title_size_091_ As Single = z_title_size_090_ + y_title_size_7
        ' For Siji_No = 0 the columns right of the indoor group fall at 092_ = 504.4, 093_ =
        ' 549.2, 094_ = 568.4 and 095_ = 613.2. That gives two gap columns and two layer columns.
        ' Text reaches them only through branches entered by an "A" gap test in the row loop.
        Dim z_title_size_092_ As Single = z_title_size_091_ + y_title_size_8
        Dim z_title_size_093_ As Single = z_title_size_092_ + y_title_size_9
        Dim z_title_size_094_ As Single = z_title_size_093_ + y_title_size_10
        Dim z_title_size_095_ As Single = z_title_size_094_ + y_title_size_11
        ' z_title_size_096_ is the table's right edge: 613.2 for Siji_No = 0, 562 for Siji_No 3 to
        ' 6, and 530 for any other support method. The header rules, row rules and the right-hand
        ' figures on page 1 are all placed from it.
        Dim z_title_size_096_ As Single = z_title_size_095_ + x_title_size_11
        '-------------------------------------------------------------

        e.Graphics.DrawString("＃", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_07_ + z_title_size_08_) / 2, (y_title_size_0834 + y_title_size_0837) / 2, stringFormat1)

        If WelbeRa.Wind_load_set_Flag = False Then
            ' The "＃" heading just above spans all three header rows, centred at (66, 230.6) on
            ' page 1. The floor heading uses the same vertical span in the next column, while the
            ' height heading below is split over the three rows.
            e.Graphics.DrawString("階数", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_08_ + z_title_size_09_) / 2, (y_title_size_0834 + y_title_size_0837) / 2, stringFormat1)

            ' The height heading is drawn as two strings on rows 1 and 2, with its unit on row 3.
            ' Each is centred in the 114 to 152.4 column at x = 133.2.
            e.Graphics.DrawString("地盤面か", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_09_ + z_title_size_081_) / 2, (y_title_size_0834 + y_title_size_0835) / 2, stringFormat1)
            e.Graphics.DrawString("らの高さ", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_09_ + z_title_size_081_) / 2, (y_title_size_0835 + y_title_size_0836) / 2, stringFormat1)


            e.Graphics.DrawString("[m]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_09_ + z_title_size_081_) / 2, (y_title_size_0836 + y_title_size_0837) / 2, stringFormat1)
        Else
            ' With Wind_load_set_Flag True this heading takes the floor column. The height column
            ' then has zero width, so no height heading or unit is drawn at all.
            e.Graphics.DrawString("層", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_08_ + z_title_size_09_) / 2, (y_title_size_0834 + y_title_size_0837) / 2, stringFormat1)
        End If

        ' The size heading spans all three size columns. Rules 347, 540 and 541 start one header
        ' row lower, so this top cell stays merged.
        e.Graphics.DrawString("ガラス寸法", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_081_ + z_title_size_084_) / 2, (y_title_size_0834 + y_title_size_0835) / 2, stringFormat1)

        ' 幅, 高さ and 面積 sit on the second header row under the shared size heading. When
        ' Wind_load_set_Flag is False they are centred at x = 168.4, 200.4 and 232.4.
        e.Graphics.DrawString("幅", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_081_ + z_title_size_082_) / 2, (y_title_size_0835 + y_title_size_0836) / 2, stringFormat1)
        e.Graphics.DrawString("高さ", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_082_ + z_title_size_083_) / 2, (y_title_size_0835 + y_title_size_0836) / 2, stringFormat1)
        e.Graphics.DrawString("面積", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_083_ + z_title_size_084_) / 2, (y_title_size_0835 + y_title_size_0836) / 2, stringFormat1)

        ' Width and height carry [mm] here. The area unit is drawn separately below, because its
        ' superscript needs a second, smaller font.
        e.Graphics.DrawString("[mm]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_081_ + z_title_size_082_) / 2, (y_title_size_0836 + y_title_size_0837) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_082_ + z_title_size_083_) / 2, (y_title_size_0836 + y_title_size_0837) / 2, stringFormat1)

        ' Worked position with Wind_load_set_Flag False on page 1: the label is centred on (232.4,
        ' 243.4) and the "2" below on (234.96, 241.48). That is 2.56 right and 1.92 up, where the
        ' blanks in the label leave room.
        e.Graphics.DrawString("[m  ]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_083_ + z_title_size_084_) / 2, (y_title_size_0836 + y_title_size_0837) / 2, stringFormat1)

        e.Graphics.DrawString("2", New System.Drawing.Font(font, y_font_size), System.Drawing.Brushes.Black, (z_title_size_083_ + z_title_size_084_) / 2 + dot, (y_title_size_0836 + y_title_size_0837) / 2 + dot_size, stringFormat1)

        ' The build-up heading and its note span 084_ to 091_, covering the outdoor, middle and
        ' indoor columns only, not the columns from 091_ to 095_. For Siji_No = 0 both are centred
        ' at x = 366.8, on header rows 1 and 2.
        e.Graphics.DrawString("ガラス構成", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_091_) / 2, (y_title_size_0834 + y_title_size_0835) / 2, stringFormat1)
        e.Graphics.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_091_) / 2, (y_title_size_0835 + y_title_size_0836) / 2, stringFormat1)
        ' The outdoor group spans 084_ to 087_, the middle gap column 087_ to 088_ shows "-", and
        ' the indoor group spans 088_ to 091_.
        e.Graphics.DrawString("室外側", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_087_) / 2, (y_title_size_0836 + y_title_size_0837) / 2, stringFormat1)
        e.Graphics.DrawString("-", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_087_ + z_title_size_088_) / 2, (y_title_size_0836 + y_title_size_0837) / 2, stringFormat1)
        e.Graphics.DrawString("室内側", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_088_ + z_title_size_091_) / 2, (y_title_size_0836 + y_title_size_0837) / 2, stringFormat1)

        ' Both branches draw into the 095_ to 096_ column. For Siji_No 4 and 5 that column runs
        ' from 530 to 562, so the headings are centred at x = 546.
        If WelbeRa.Siji_No = 4 Then

            e.Graphics.DrawString("支持", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_095_ + z_title_size_096_) / 2, (y_title_size_0834 + y_title_size_0835) / 2, stringFormat1)
            e.Graphics.DrawString("タイプ", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_095_ + z_title_size_096_) / 2, (y_title_size_0835 + y_title_size_0836) / 2, stringFormat1)
            ' For Siji_No 4 the third row is an empty string, so nothing visible is drawn there.
            ' For Siji_No 5 the third row carries [mm].
            e.Graphics.DrawString("", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_095_ + z_title_size_096_) / 2, (y_title_size_0836 + y_title_size_0837) / 2, stringFormat1)

        ElseIf WelbeRa.Siji_No = 5 Then
            e.Graphics.DrawString("支持", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_095_ + z_title_size_096_) / 2, (y_title_size_0834 + y_title_size_0835) / 2, stringFormat1)
            e.Graphics.DrawString("長さ", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_095_ + z_title_size_096_) / 2, (y_title_size_0835 + y_title_size_0836) / 2, stringFormat1)
            e.Graphics.DrawString("[mm]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_095_ + z_title_size_096_) / 2, (y_title_size_0836 + y_title_size_0837) / 2, stringFormat1)
        End If

        ' Header rules begin at z_title_size_08_, so the row-number column left of it is not
        ' ruled. Rule 347 runs only under the size columns and 348 only under the build-up.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_08_, y_title_size_0834, z_title_size_096_, y_title_size_0834)
        ' Ending at 084_ leaves the build-up heading and its note with no rule between header rows
        ' 1 and 2, so they read as two lines of one heading. Under the size columns the rule
        ' separates the shared heading from 幅, 高さ and 面積.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_081_, y_title_size_0835, z_title_size_084_, y_title_size_0835)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_084_, y_title_size_0836, z_title_size_095_, y_title_size_0836)
        ' This rule at y_title_size_0837 closes the header and is also the top edge of data row 1.
        ' Each data row then draws only its own bottom rule inside the loop.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_08_, y_title_size_0837, z_title_size_096_, y_title_size_0837)


        ' Row range for pages after the first. Page 1 holds c1 rows and each later page holds c2
        ' rows. Example with c1 = 10 and c2 = 15: page 2 shows rows 11 to 25, and page 3 shows
        ' rows 26 to 40.
        ns = c1 + c2 * (Page - 2) + 1
        ' For Page = 1 this gives ne = c1, while the formula above would give ns = c1 - c2 + 1. That
        ' is why ns is forced to 1 below.
        ne = c1 + c2 * (Page - 1)

        If Page = 1 Then
            ' Example with c1 = 10 and c2 = 15: the formula above gives ns = 10 - 15 + 1 = -4,
            ' below the lower bound of every array, so page 1 must be reset to start at row 1.
            ns = 1
        End If
        ' The last page is cut at cj. If ns is already past cj, ns > ne and both row loops
        ' run zero times.
        If (ne >= cj) Then
            ' Example with c1 = 10, c2 = 15 and cj = 18: page 1 prints rows 1 to 10, and page 2
            ' computes ne = 25, which is cut to 18. After this step ne never exceeds cj, so the
            ' row arrays must reach index cj.
            ne = cj
        End If

        ' Keeps its default of 0 when the loop below runs zero times, so the closing vertical
        ' rules then end at y = 0.
        Dim lengh_title_Y As Single

        '表示--------------------------------------------------------------------------
        For ii As Integer = ns To ne
            ' nnn is the 1-based row position on this page and sets the row's y position. ii stays
            ' the global row index, used for every array lookup and for the printed row number.
            nnn = ii - ns + 1
            '--------------------------------------------
            e.Graphics.DrawString(ii, New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_07_ + z_title_size_08_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
            ' Row centre: the y argument averages the row's top, 0837 + (nnn - 1) * 32, and its
            ' bottom, 0837 + nnn * 32. For nnn = 1 on page 1 this is (249.8 + 281.8) / 2 = 265.8.
            ' The Integer ii drawn just above is converted to text implicitly when it is passed to
            ' DrawString.
            e.Graphics.DrawString(WelbeRa.dispW_kaisuu(ii), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_08_ + z_title_size_09_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
            If WelbeRa.Wind_load_set_Flag = False Then
                ' Drawn only when the height column exists. With Wind_load_set_Flag True that
                ' column has zero width, and dispW_Grnd_GlsTop_h is not read anywhere in this
                ' handler.
                e.Graphics.DrawString(WelbeRa.dispW_Grnd_GlsTop_h(ii), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_09_ + z_title_size_081_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
            End If
            ' Indices 0, 1 and 2 of the second dimension feed the width, height and area columns,
            ' in that order. The load table further down reuses only 0 and 1.
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_081_ + z_title_size_082_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_082_ + z_title_size_083_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(ii, 2), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_083_ + z_title_size_084_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
            ' disp_Num_glass counts the gaps, so the layer count is one more: 0 draws one layer, 1
            ' draws two, 2 draws three and 3 draws four. Each layer takes three lines
            ' (name2(..,0), name2(..,1), nominal thickness), and each gap takes two (gap, gap
            ' length).
            If WelbeRa.disp_Num_glass(ii) = 0 Then
                ' In this three-line cell, subtracting 2 / 3 * 32 inside the halving moves the
                ' line up by 10.67, 0 / 3 leaves it at the centre, and adding moves it down by
                ' 10.67. For row 1 on page 1 the lines fall at about 255.1, 265.8 and 276.5. In
                ' Visual Basic the / operator gives a floating result, so 2 / 3 is not truncated
                ' to 0.
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 0, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_085_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 0, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_085_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                ' The nominal thickness takes the third line of the layer cell, under the two
                ' parts of the glass name.
                e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_085_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
            End If
            ' The disp_Num_glass tests are separate If blocks rather than ElseIf. Their values
            ' exclude each other, so at most one block runs for a row. A value outside 0 to 3
            ' leaves the row's build-up cells blank, while the row number, sizes and rules still
            ' print.
            If WelbeRa.disp_Num_glass(ii) = 1 Then
                ' A gap of "A" or "L" goes in the middle column (z_title_size_087_ to 088_), and
                ' the second layer goes in 088_ to 089_, the first indoor column. Any other gap
                ' value packs both layers and the gap into the outdoor group, 084_ to 087_.
                If WelbeRa.dispW_G_G_gap(ii, 0) = "A" Or WelbeRa.dispW_G_G_gap(ii, 0) = "L" Then
                    ' Worked x positions with Siji_No = 0: layer 1 is centred at 270.8, the gap at
                    ' 366.8 in the middle column, and layer 2 at 398.8. The two panes therefore
                    ' print on either side of the outdoor/indoor divide.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 0, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_085_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 0, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_085_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_085_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    ' A gap cell has only two lines: the gap code on the upper line and the gap
                    ' length on the lower line. The centre line is left empty.
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_087_ + z_title_size_088_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_087_ + z_title_size_088_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 1, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_088_ + z_title_size_089_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 1, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_088_ + z_title_size_089_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_088_ + z_title_size_089_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)

                Else


                    ' Packed layout with Siji_No = 0: layer 1 at 270.8, gap 0 at 302.8 and layer 2
                    ' at 334.8, all left of the middle column at 357.2. The middle column and the
                    ' indoor group stay empty for this row.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 0, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_085_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 0, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_085_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_085_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_085_ + z_title_size_086_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_085_ + z_title_size_086_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 1, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_086_ + z_title_size_087_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 1, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_086_ + z_title_size_087_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_086_ + z_title_size_087_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)

                End If
            End If
            ' Three layers and two gaps: gap indices 0 and 1 and layer indices 0 to 2 are read, so
            ' each row's arrays need at least those entries.
            If WelbeRa.disp_Num_glass(ii) = 2 Then
                ' With three layers only "A" is tested for gap 0, so "L" here takes the packed
                ' layout below.
                If WelbeRa.dispW_G_G_gap(ii, 0) = "A" Then
                    ' Layer 1, gap 0 and layer 2 take the same columns as the two-layer "A"
                    ' layout: 270.8, 366.8 and 398.8 for Siji_No = 0.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 0, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_085_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 0, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_085_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_085_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_087_ + z_title_size_088_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_087_ + z_title_size_088_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 1, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_088_ + z_title_size_089_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 1, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_088_ + z_title_size_089_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_088_ + z_title_size_089_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)

                    ' With gap 1 also "A", the second gap goes to 091_ to 092_ and the third layer
                    ' to 092_ to 093_, right of the indoor group. Otherwise they stay inside the
                    ' indoor group at 089_ to 091_.
                    If WelbeRa.dispW_G_G_gap(ii, 1) = "A" Then
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_091_ + z_title_size_092_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_091_ + z_title_size_092_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)

                        ' Positions for Siji_No = 0 in this branch: gap 1 is centred at 494.8 and
                        ' layer 3 at 526.8, both right of the indoor group's edge at 485.2.
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 2, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_092_ + z_title_size_093_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 2, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_092_ + z_title_size_093_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 2), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_092_ + z_title_size_093_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    Else
                        ' Inside the indoor group with Siji_No = 0: gap 1 at 430.8 and layer 3 at
                        ' 462.8, next to layer 2 at 398.8.
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_089_ + z_title_size_090_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_089_ + z_title_size_090_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)

                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 2, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_090_ + z_title_size_091_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 2, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_090_ + z_title_size_091_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 2), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_090_ + z_title_size_091_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    End If
                Else
                    ' Gap 0 not "A": layers 1 and 2 and gap 0 sit in the outdoor group, and gap 1
                    ' takes the middle column 087_ to 088_, so the third layer becomes the first
                    ' indoor layer.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 0, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_085_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 0, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_085_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_085_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_085_ + z_title_size_086_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_085_ + z_title_size_086_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 1, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_086_ + z_title_size_087_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 1, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_086_ + z_title_size_087_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_086_ + z_title_size_087_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    ' Gap 1 goes in the middle column at 366.8 for Siji_No = 0, and layer 3
                    ' follows at 398.8. The outdoor group thus holds two panes and the indoor
                    ' group one.
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_087_ + z_title_size_088_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_087_ + z_title_size_088_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 2, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_088_ + z_title_size_089_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 2, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_088_ + z_title_size_089_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 2), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_088_ + z_title_size_089_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                End If
            End If
            ' Four layers and three gaps: layer indices 0 to 3 and gap indices 0 to 2 are read, so
            ' each row's arrays need at least those entries.
            If WelbeRa.disp_Num_glass(ii) = 3 Then
                ' Four layers with gap 0 "A": gap 0 takes the middle column. Gap 1 then decides
                ' whether the remaining gaps and layers run past the indoor group (from 091_) or
                ' stay inside it.
                If WelbeRa.dispW_G_G_gap(ii, 0) = "A" Then
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 0, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_085_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 0, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_085_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_085_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_087_ + z_title_size_088_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_087_ + z_title_size_088_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    If WelbeRa.dispW_G_G_gap(ii, 1) = "A" Then
                        ' Gap 1 "A" branch: layer 2 stays first in the indoor group (398.8 with
                        ' Siji_No = 0). Gap 1, layer 3, gap 2 and layer 4 then fill the four
                        ' columns from 091_ to 095_, at 494.8, 526.8, 558.8 and 590.8.
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 1, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_088_ + z_title_size_089_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 1, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_088_ + z_title_size_089_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_088_ + z_title_size_089_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_091_ + z_title_size_092_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_091_ + z_title_size_092_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 2, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_092_ + z_title_size_093_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 2, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_092_ + z_title_size_093_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 2), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_092_ + z_title_size_093_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(ii, 2), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_093_ + z_title_size_094_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(ii, 2), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_093_ + z_title_size_094_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)


                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 3, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_094_ + z_title_size_095_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 3, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_094_ + z_title_size_095_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 3), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_094_ + z_title_size_095_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    Else
                        ' Gap 1 not "A": layer 2, gap 1 and layer 3 fill the indoor group at
                        ' 398.8, 430.8 and 462.8 with Siji_No = 0. Gap 2 and layer 4 still
                        ' continue to the right, at 494.8 and 526.8.
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 1, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_088_ + z_title_size_089_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 1, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_088_ + z_title_size_089_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_088_ + z_title_size_089_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_089_ + z_title_size_090_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_089_ + z_title_size_090_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)

                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 2, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_090_ + z_title_size_091_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 2, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_090_ + z_title_size_091_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 2), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_090_ + z_title_size_091_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(ii, 2), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_091_ + z_title_size_092_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(ii, 2), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_091_ + z_title_size_092_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)

                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 3, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_092_ + z_title_size_093_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 3, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_092_ + z_title_size_093_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 3), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_092_ + z_title_size_093_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)

                    End If
                Else
                    ' Gap 0 not "A": the first two panes and gap 0 are packed into the outdoor
                    ' group, and gap 1 is drawn in the middle column, as in the three-layer packed
                    ' layout. Gap 2 then decides where the last pane goes.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 0, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_085_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 0, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_085_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_084_ + z_title_size_085_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_085_ + z_title_size_086_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_085_ + z_title_size_086_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 1, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_086_ + z_title_size_087_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 1, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_086_ + z_title_size_087_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_086_ + z_title_size_087_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_087_ + z_title_size_088_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_087_ + z_title_size_088_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                    ' Here the first two layers are outdoor and gap 1 takes the middle column. Gap
                    ' 2 "A" moves gap 2 to 091_ to 092_ and layer 4 to 092_ to 093_.
                    If WelbeRa.dispW_G_G_gap(ii, 2) = "A" Then
                        ' Gap 2 "A": layer 3 is the first indoor pane at 398.8, gap 2 goes to
                        ' 494.8 and layer 4 to 526.8 for Siji_No = 0. Columns 089_ to 091_ are
                        ' left empty.
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 2, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_088_ + z_title_size_089_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 2, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_088_ + z_title_size_089_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 2), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_088_ + z_title_size_089_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(ii, 2), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_091_ + z_title_size_092_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(ii, 2), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_091_ + z_title_size_092_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 3, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_092_ + z_title_size_093_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 3, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_092_ + z_title_size_093_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 3), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_092_ + z_title_size_093_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)

                    Else
                        ' Gap 2 not "A": layer 3, gap 2 and layer 4 fill the indoor group at
                        ' 398.8, 430.8 and 462.8, so nothing is drawn right of 091_ for this row.
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 2, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_088_ + z_title_size_089_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 2, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_088_ + z_title_size_089_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 2), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_088_ + z_title_size_089_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(ii, 2), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_089_ + z_title_size_090_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(ii, 2), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_089_ + z_title_size_090_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 3, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_090_ + z_title_size_091_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(ii, 3, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_090_ + z_title_size_091_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 - 0 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(ii, 3), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_090_ + z_title_size_091_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11 + 2 / 3 * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)

                    End If

                End If
            End If


            ' Only Siji_No 4 and 5 fill the extra support column.
            If WelbeRa.Siji_No = 4 Then
                ' Single-line cells centred at x = 546 on the row centre. dispW_EPG_type is read
                ' only when Siji_No is 4, and dispW_K_G_Rib_T only when it is 5.
                e.Graphics.DrawString(WelbeRa.dispW_EPG_type(ii), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_095_ + z_title_size_096_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
            ElseIf WelbeRa.Siji_No = 5 Then
                e.Graphics.DrawString(WelbeRa.dispW_K_G_Rib_T(ii), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_095_ + z_title_size_096_) / 2, (y_title_size_0837 + (nnn - 1) * Hyoujun_waku_title_waku_delta_L_11 + y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11) / 2, stringFormat1)
            End If

            ' Bottom rule of this row. lengh_title_Y keeps the last one so the vertical rules
            ' below stop there.
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_08_, y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11, z_title_size_096_, y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11)
            lengh_title_Y = y_title_size_0837 + nnn * Hyoujun_waku_title_waku_delta_L_11
        Next
        '------------------------------------------------------------
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_08_, y_title_size_0834, z_title_size_08_, lengh_title_Y)

        ' Vertical rules are drawn only on group edges. Layer columns inside the groups (085_,
        ' 086_, 089_, 090_) and 093_, 094_ stay unruled. 082_ and 083_ start at 0835, one header
        ' row down, so the size heading stays one cell.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_09_, y_title_size_0834, z_title_size_09_, lengh_title_Y)
        ' Each vertical rule is drawn once per page, from where it starts in the header down to
        ' lengh_title_Y, so the grid stops at the last printed row rather than at a fixed depth.
        ' When Wind_load_set_Flag is True, 081_ equals 09_, so this rule lands on the previous
        ' one.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_081_, y_title_size_0834, z_title_size_081_, lengh_title_Y)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_082_, y_title_size_0835, z_title_size_082_, lengh_title_Y)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_083_, y_title_size_0835, z_title_size_083_, lengh_title_Y)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_084_, y_title_size_0834, z_title_size_084_, lengh_title_Y)
        ' 087_ and 088_ start at y_title_size_0836, because header rows 1 and 2 of the build-up
        ' heading run across the middle column. Only the caption row and the data rows are split
        ' there.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_087_, y_title_size_0836, z_title_size_087_, lengh_title_Y)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_088_, y_title_size_0836, z_title_size_088_, lengh_title_Y)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_091_, y_title_size_0834, z_title_size_091_, lengh_title_Y)
        ' With Siji_No other than 0, z_title_size_092_ and 095_ both equal 091_ (530), so these
        ' rules fall on the indoor group's right edge. For Siji_No 3 to 6 the rule at 096_ then
        ' closes the extra support column at 562.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_092_, y_title_size_0834, z_title_size_092_, lengh_title_Y)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_095_, y_title_size_0834, z_title_size_095_, lengh_title_Y)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_096_, y_title_size_0834, z_title_size_096_, lengh_title_Y)


        If Page = 1 Then
            ' On page 1 the load table may not start above y = 400. The layer legend figure is
            ' drawn at y_title_size_0834 = 211.4 with height 154, so it ends near 365.4. This
            ' floor is applied after the glass table's vertical rules are drawn, so it moves only
            ' the load table.
            If lengh_title_Y < 400 Then
                lengh_title_Y = 400
            End If
        End If

        ' The load-table header rows are 12.8 apart, starting 12.8 below lengh_title_Y. With the
        ' page-1 floor of 400 they fall at 412.8, 425.6, 438.4, 451.2 and 464, the last being the
        ' top of load row 1. On later pages the load table follows the glass table directly.
        Dim y_title_size_010 As Single = lengh_title_Y + Hyoujun_waku_size_sub1
        Dim y_title_size_011 As Single = y_title_size_010 + 1 * Hyoujun_waku_size_sub2
        Dim y_title_size_012 As Single = y_title_size_010 + 2 * Hyoujun_waku_size_sub2
        Dim y_title_size_013 As Single = y_title_size_010 + 3 * Hyoujun_waku_size_sub2
        Dim y_title_size_014 As Single = y_title_size_010 + 4 * Hyoujun_waku_size_sub2

        Dim z_title_size_010 As Single = a_1st + Hyoujun_waku_size_sub
        ' The running sum of the fixed widths gives 82, 114, 146 and 178 for the row-number, floor
        ' and two size columns. These edges do not depend on Wind_load_set_Flag or Siji_No, so the
        ' left part of the load table keeps its shape on every page.
        Dim z_title_size_011 As Single = z_title_size_010 + y_title_size_061
        Dim z_title_size_012 As Single = z_title_size_011 + y_title_size_062
        Dim z_title_size_013 As Single = z_title_size_012 + y_title_size_063
        Dim z_title_size_014 As Single = z_title_size_013 + y_title_size_0631
        ' Positive-pressure edges: 216.4 after the design load, 248.4 after the outdoor stress,
        ' 280.4 after the indoor stress, 312.4 after the deflection and 338 after the judgement.
        Dim z_title_size_015 As Single = z_title_size_014 + y_title_size_081_
        Dim z_title_size_016 As Single = z_title_size_015 + y_title_size_082_

        Dim z_title_size_017 As Single = z_title_size_016 + y_title_size_083_
        Dim z_title_size_018 As Single = z_title_size_017 + y_title_size_0831
        Dim z_title_size_019 As Single = z_title_size_018 + y_title_size_0832
        ' Negative general edges follow the same pattern: 376.4, 408.4, 440.4, 472.4 and 498.
        Dim z_title_size_020 As Single = z_title_size_019 + y_title_size_091
        Dim z_title_size_021 As Single = z_title_size_020 + y_title_size_0911
        Dim z_title_size_022 As Single = z_title_size_021 + y_title_size_092
        Dim z_title_size_023 As Single = z_title_size_022 + y_title_size_0921
        Dim z_title_size_024 As Single = z_title_size_023 + y_title_size_093
        ' Negative corner edges: 536.4, 568.4, 600.4, 632.4 and 658, added in the declared order
        ' of the corner widths.
        Dim z_title_size_025 As Single = z_title_size_024 + y_title_size_0941
        Dim z_title_size_026 As Single = z_title_size_025 + y_title_size_095
        Dim z_title_size_027 As Single = z_title_size_026 + y_title_size_0955
        Dim z_title_size_028 As Single = z_title_size_027 + y_title_size_0961
        Dim z_title_size_029 As Single = z_title_size_028 + y_title_size_094

        ' With Wind_load_set_Flag True every negative-pressure column collapses onto
        ' z_title_size_019, so only the first load set shows and all rules meant to reach 029 end
        ' at the positive-pressure judgement column.
        If WelbeRa.Wind_load_set_Flag = True Then
            z_title_size_020 = z_title_size_019
            z_title_size_021 = z_title_size_019
            z_title_size_022 = z_title_size_019
            z_title_size_023 = z_title_size_019
            z_title_size_024 = z_title_size_019
            z_title_size_025 = z_title_size_019
            z_title_size_026 = z_title_size_019
            z_title_size_027 = z_title_size_019
            z_title_size_028 = z_title_size_019
            z_title_size_029 = z_title_size_019
        End If

        ' Centred over the first three header rows. The fourth row holds the units.
        e.Graphics.DrawString("＃", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_010 + z_title_size_011) / 2, (y_title_size_010 + y_title_size_013) / 2, stringFormat1)

        ' The "＃" heading just above is centred at (66, 432) on page 1 with the floor applied. The
        ' floor heading uses the same vertical span, so both fill rows 1 to 3, while the fourth
        ' row is left for units.
        If WelbeRa.Wind_load_set_Flag = False Then
            e.Graphics.DrawString("階数", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_011 + z_title_size_012) / 2, (y_title_size_010 + y_title_size_013) / 2, stringFormat1)
        Else
            e.Graphics.DrawString("層", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_011 + z_title_size_012) / 2, (y_title_size_010 + y_title_size_013) / 2, stringFormat1)
        End If
        ' The size heading spans row 1 only. 幅 and 高さ go on row 2, row 3 is left empty, and [mm]
        ' goes on row 4. No rule is drawn at y_title_size_012 or 013 across these columns, so each
        ' name shares one cell with its unit.
        e.Graphics.DrawString("ガラス寸法", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_012 + z_title_size_014) / 2, (y_title_size_010 + y_title_size_011) / 2, stringFormat1)
        e.Graphics.DrawString("幅", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_012 + z_title_size_013) / 2, (y_title_size_011 + y_title_size_012) / 2, stringFormat1)
        e.Graphics.DrawString("高さ", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_013 + z_title_size_014) / 2, (y_title_size_011 + y_title_size_012) / 2, stringFormat1)

        e.Graphics.DrawString("[mm]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_012 + z_title_size_013) / 2, (y_title_size_013 + y_title_size_014) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_013 + z_title_size_014) / 2, (y_title_size_013 + y_title_size_014) / 2, stringFormat1)

        ' The three load groups are positive pressure, negative general and negative corner. Only
        ' the first group's headings are drawn when Wind_load_set_Flag is True.
        If WelbeRa.Wind_load_set_Flag = False Then
            ' The group heading row puts positive pressure at x = 258, over 178 to 338. The two
            ' negative groups sit over 338 to 498 and 498 to 658. Each group repeats the same four
            ' headings, two side captions and four unit labels, shifted by 160.
            e.Graphics.DrawString("正圧", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_014 + z_title_size_019) / 2, (y_title_size_010 + y_title_size_011) / 2, stringFormat1)

            e.Graphics.DrawString("設計荷重", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_014 + z_title_size_015) / 2, (y_title_size_011 + y_title_size_012) / 2, stringFormat1)
            ' 最大応力 spans both stress columns (216.4 to 280.4) on row 2 and is split into 室外側 and
            ' 室内側 on row 3. Design load and deflection have their units on row 4, and the
            ' judgement column has none.
            e.Graphics.DrawString("最大応力", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_015 + z_title_size_017) / 2, (y_title_size_011 + y_title_size_012) / 2, stringFormat1)
            e.Graphics.DrawString("たわみ", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_017 + z_title_size_018) / 2, (y_title_size_011 + y_title_size_012) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_018 + z_title_size_019) / 2, (y_title_size_011 + y_title_size_012) / 2, stringFormat1)

            e.Graphics.DrawString("室外側", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_015 + z_title_size_016) / 2, (y_title_size_012 + y_title_size_013) / 2, stringFormat1)
            e.Graphics.DrawString("室内側", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_016 + z_title_size_017) / 2, (y_title_size_012 + y_title_size_013) / 2, stringFormat1)

            ' The "2" sits 3 * dot (7.68) right of centre to land in the blanks of "[N/m  ]",
            ' which lie further right than in "[m  ]".
            e.Graphics.DrawString("[N/m  ]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_014 + z_title_size_015) / 2, (y_title_size_013 + y_title_size_014) / 2, stringFormat1)
            ' Worked superscript for the first group on page 1 with the floor: the label is
            ' centred on (197.2, 457.6) and the "2" on (204.88, 455.68), 7.68 right and 1.92 up.
            e.Graphics.DrawString("2", New System.Drawing.Font(font, y_font_size), System.Drawing.Brushes.Black, (z_title_size_014 + z_title_size_015) / 2 + 3 * dot, (y_title_size_013 + y_title_size_014) / 2 + dot_size, stringFormat1)

            e.Graphics.DrawString("[MPa]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_015 + z_title_size_016) / 2, (y_title_size_013 + y_title_size_014) / 2, stringFormat1)
            e.Graphics.DrawString("[MPa]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_016 + z_title_size_017) / 2, (y_title_size_013 + y_title_size_014) / 2, stringFormat1)

            e.Graphics.DrawString("[mm]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_017 + z_title_size_018) / 2, (y_title_size_013 + y_title_size_014) / 2, stringFormat1)

            ' Centred at x = 418 over the negative general group. The corner group's heading
            ' further down is centred at 578.
            e.Graphics.DrawString("負圧（一般部）", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_019 + z_title_size_024) / 2, (y_title_size_010 + y_title_size_011) / 2, stringFormat1)

            e.Graphics.DrawString("設計荷重", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_019 + z_title_size_020) / 2, (y_title_size_011 + y_title_size_012) / 2, stringFormat1)
            e.Graphics.DrawString("最大応力", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_020 + z_title_size_022) / 2, (y_title_size_011 + y_title_size_012) / 2, stringFormat1)
            e.Graphics.DrawString("たわみ", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_022 + z_title_size_023) / 2, (y_title_size_011 + y_title_size_012) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_023 + z_title_size_024) / 2, (y_title_size_011 + y_title_size_012) / 2, stringFormat1)


            e.Graphics.DrawString("室外側", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_020 + z_title_size_021) / 2, (y_title_size_012 + y_title_size_013) / 2, stringFormat1)
            e.Graphics.DrawString("室内側", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_021 + z_title_size_022) / 2, (y_title_size_012 + y_title_size_013) / 2, stringFormat1)

            e.Graphics.DrawString("[N/m  ]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_019 + z_title_size_020) / 2, (y_title_size_013 + y_title_size_014) / 2, stringFormat1)
            e.Graphics.DrawString("2", New System.Drawing.Font(font, y_font_size), System.Drawing.Brushes.Black, (z_title_size_019 + z_title_size_020) / 2 + 3 * dot, (y_title_size_013 + y_title_size_014) / 2 + dot_size, stringFormat1)

            e.Graphics.DrawString("[MPa]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_020 + z_title_size_021) / 2, (y_title_size_013 + y_title_size_014) / 2, stringFormat1)
            e.Graphics.DrawString("[MPa]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_021 + z_title_size_022) / 2, (y_title_size_013 + y_title_size_014) / 2, stringFormat1)

            e.Graphics.DrawString("[mm]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_022 + z_title_size_023) / 2, (y_title_size_013 + y_title_size_014) / 2, stringFormat1)

            e.Graphics.DrawString("負圧（隅角部）", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_024 + z_title_size_029) / 2, (y_title_size_010 + y_title_size_011) / 2, stringFormat1)

            e.Graphics.DrawString("設計荷重", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_024 + z_title_size_025) / 2, (y_title_size_011 + y_title_size_012) / 2, stringFormat1)
            e.Graphics.DrawString("最大応力", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_025 + z_title_size_027) / 2, (y_title_size_011 + y_title_size_012) / 2, stringFormat1)
            e.Graphics.DrawString("たわみ", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_027 + z_title_size_028) / 2, (y_title_size_011 + y_title_size_012) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_028 + z_title_size_029) / 2, (y_title_size_011 + y_title_size_012) / 2, stringFormat1)


            e.Graphics.DrawString("室外側", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_025 + z_title_size_026) / 2, (y_title_size_012 + y_title_size_013) / 2, stringFormat1)
            e.Graphics.DrawString("室内側", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_026 + z_title_size_027) / 2, (y_title_size_012 + y_title_size_013) / 2, stringFormat1)

            e.Graphics.DrawString("[N/m  ]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_024 + z_title_size_025) / 2, (y_title_size_013 + y_title_size_014) / 2, stringFormat1)
            e.Graphics.DrawString("2", New System.Drawing.Font(font, y_font_size), System.Drawing.Brushes.Black, (z_title_size_024 + z_title_size_025) / 2 + 3 * dot, (y_title_size_013 + y_title_size_014) / 2 + dot_size, stringFormat1)

            e.Graphics.DrawString("[MPa]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_025 + z_title_size_026) / 2, (y_title_size_013 + y_title_size_014) / 2, stringFormat1)
            e.Graphics.DrawString("[MPa]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_026 + z_title_size_027) / 2, (y_title_size_013 + y_title_size_014) / 2, stringFormat1)

            e.Graphics.DrawString("[mm]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_027 + z_title_size_028) / 2, (y_title_size_013 + y_title_size_014) / 2, stringFormat1)
        Else
            ' With Wind_load_set_Flag True the group heading is an empty string, so the top row of
            ' the single load group stays blank. The remaining headings and units match those of
            ' the positive-pressure group.
            e.Graphics.DrawString("", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_014 + z_title_size_019) / 2, (y_title_size_010 + y_title_size_011) / 2, stringFormat1)
            e.Graphics.DrawString("設計荷重", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_014 + z_title_size_015) / 2, (y_title_size_011 + y_title_size_012) / 2, stringFormat1)
            e.Graphics.DrawString("最大応力", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_015 + z_title_size_017) / 2, (y_title_size_011 + y_title_size_012) / 2, stringFormat1)
            e.Graphics.DrawString("たわみ", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_017 + z_title_size_018) / 2, (y_title_size_011 + y_title_size_012) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_018 + z_title_size_019) / 2, (y_title_size_011 + y_title_size_012) / 2, stringFormat1)

            e.Graphics.DrawString("室外側", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_015 + z_title_size_016) / 2, (y_title_size_012 + y_title_size_013) / 2, stringFormat1)
            e.Graphics.DrawString("室内側", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_016 + z_title_size_017) / 2, (y_title_size_012 + y_title_size_013) / 2, stringFormat1)

            e.Graphics.DrawString("[N/m  ]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_014 + z_title_size_015) / 2, (y_title_size_013 + y_title_size_014) / 2, stringFormat1)
            e.Graphics.DrawString("2", New System.Drawing.Font(font, y_font_size), System.Drawing.Brushes.Black, (z_title_size_014 + z_title_size_015) / 2 + 3 * dot, (y_title_size_013 + y_title_size_014) / 2 + dot_size, stringFormat1)

            e.Graphics.DrawString("[MPa]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_015 + z_title_size_016) / 2, (y_title_size_013 + y_title_size_014) / 2, stringFormat1)
            e.Graphics.DrawString("[MPa]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_016 + z_title_size_017) / 2, (y_title_size_013 + y_title_size_014) / 2, stringFormat1)

            e.Graphics.DrawString("[mm]", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_017 + z_title_size_018) / 2, (y_title_size_013 + y_title_size_014) / 2, stringFormat1)

        End If
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_011, y_title_size_010, z_title_size_029, y_title_size_010)
        ' The top rule just above starts at z_title_size_011, so the row-number column has no
        ' header rules, as in the glass table. This rule starts one column further, at 012, so the
        ' floor heading stays one cell from the top line to y_title_size_014. With
        ' Wind_load_set_Flag True both rules end at 338.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_012, y_title_size_011, z_title_size_029, y_title_size_011)
        ' These short rules split only the stress headings into outdoor and indoor. The other
        ' headings span two header rows.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_015, y_title_size_012, z_title_size_017, y_title_size_012)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_020, y_title_size_012, z_title_size_022, y_title_size_012)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_025, y_title_size_012, z_title_size_027, y_title_size_012)

        ' The header's bottom rule at y_title_size_014 is also the top edge of load row 1. Nothing
        ' is drawn at y_title_size_013, so each unit label shares its cell with the heading above
        ' it.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_011, y_title_size_014, z_title_size_029, y_title_size_014)


        ' Stays 0 if the loop below prints no rows. The load-table vertical rules then end at y =
        ' 0, and on page 1 the notes start at 12.8.
        Dim lengh_title_Y2 As Single

        For ii As Integer = ns To ne
            ' Both loops run over the same ns to ne, so every row index printed in the glass table
            ' appears again in the load table on the same page, with nnn starting again at 1.
            nnn = ii - ns + 1
            '--------------------------------------------
            e.Graphics.DrawString(ii, New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_010 + z_title_size_011) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3) / 2, stringFormat1)
            ' Load rows are 25.6 high. A single-line cell is centred between the row's top, 464 +
            ' (nnn - 1) * 25.6, and its bottom, 464 + nnn * 25.6, so row 1 on page 1 with the
            ' floor is centred at 476.8.
            e.Graphics.DrawString(WelbeRa.dispW_kaisuu(ii), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_011 + z_title_size_012) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_012 + z_title_size_013) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3) / 2, stringFormat1)
            ' Only width and height are repeated from the glass table. The area column is not part
            ' of the load table.
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_013 + z_title_size_014) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3) / 2, stringFormat1)

            ' The second index of the load arrays is the load case: 0 positive, 1 negative
            ' general, 2 negative corner, matching the three header groups. The third index of the
            ' stress arrays is the side: 0 outdoor, 1 indoor.
            e.Graphics.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_014 + z_title_size_015) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3) / 2, stringFormat1)
            ' Two-line cells: "- Hyoujun_waku_size_sub3 / 2" inside the halving puts the value a
            ' quarter row (6.4) above centre, and "+" puts the bracketed value 6.4 below.
            e.Graphics.DrawString(WelbeRa.dispW_Strs_EPG_PFG(ii, 0, 0, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_015 + z_title_size_016) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3 - Hyoujun_waku_size_sub3 / 2) / 2, stringFormat1)
            ' The bracketed lower line is built with &, so a numeric dispW_Strs_KY_EPG_PFG value
            ' is converted to text. For row 1 with the floor it is centred at y = 483.2, and the
            ' value above it at 470.4.
            e.Graphics.DrawString("(" & WelbeRa.dispW_Strs_KY_EPG_PFG(ii, 0, 0, 0) & ")", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_015 + z_title_size_016) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + Hyoujun_waku_size_sub3 / 2 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3) / 2, stringFormat1)
            ' An indoor stress of 0 prints "-" with an empty second line instead of the value and
            ' its bracketed partner.
            If WelbeRa.dispW_Strs_EPG_PFG(ii, 0, 1, 0) = 0 Then
                e.Graphics.DrawString("-", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_016 + z_title_size_017) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3 - Hyoujun_waku_size_sub3 / 2) / 2, stringFormat1)
                e.Graphics.DrawString("", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_016 + z_title_size_017) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + Hyoujun_waku_size_sub3 / 2 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3) / 2, stringFormat1)
            Else
                e.Graphics.DrawString(WelbeRa.dispW_Strs_EPG_PFG(ii, 0, 1, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_016 + z_title_size_017) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3 - Hyoujun_waku_size_sub3 / 2) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.dispW_Strs_KY_EPG_PFG(ii, 0, 1, 0) & ")", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_016 + z_title_size_017) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + Hyoujun_waku_size_sub3 / 2 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3) / 2, stringFormat1)
            End If
            ' Deflection uses the same two-line layout, with its bracketed partner taken from
            ' dispW_Disp_KY_EPG_PFG at the same indices.
            e.Graphics.DrawString(WelbeRa.dispW_Disp_EPG_PFG(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_017 + z_title_size_018) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3 - Hyoujun_waku_size_sub3 / 2) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.dispW_Disp_KY_EPG_PFG(ii, 0) & ")", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_017 + z_title_size_018) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + Hyoujun_waku_size_sub3 / 2 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3) / 2, stringFormat1)
            ' The judgement is a single line at the row centre, with no bracketed partner.
            e.Graphics.DrawString(WelbeRa.dispW_AvailJudgeEPG_PFG(ii, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_018 + z_title_size_019) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3) / 2, stringFormat1)

            ' The two negative-pressure cases print only when Wind_load_set_Flag is False.
            ' Otherwise their columns have zero width.
            If WelbeRa.Wind_load_set_Flag = False Then

                ' Same cell pattern as the positive group, with load index 1 and the columns
                ' shifted 160 to the right. The design load is centred at 357.2, the stresses at
                ' 392.4 and 424.4, the deflection at 456.4 and the judgement at 485.2.
                e.Graphics.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_019 + z_title_size_020) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_Strs_EPG_PFG(ii, 1, 0, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_020 + z_title_size_021) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3 - Hyoujun_waku_size_sub3 / 2) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.dispW_Strs_KY_EPG_PFG(ii, 1, 0, 0) & ")", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_020 + z_title_size_021) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + Hyoujun_waku_size_sub3 / 2 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3) / 2, stringFormat1)
                If WelbeRa.dispW_Strs_EPG_PFG(ii, 1, 1, 0) = 0 Then
                    e.Graphics.DrawString("-", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_021 + z_title_size_022) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3 - Hyoujun_waku_size_sub3 / 2) / 2, stringFormat1)
                    e.Graphics.DrawString("", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_021 + z_title_size_022) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + Hyoujun_waku_size_sub3 / 2 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString(WelbeRa.dispW_Strs_EPG_PFG(ii, 1, 1, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_021 + z_title_size_022) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3 - Hyoujun_waku_size_sub3 / 2) / 2, stringFormat1)
                    e.Graphics.DrawString("(" & WelbeRa.dispW_Strs_KY_EPG_PFG(ii, 1, 1, 0) & ")", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_021 + z_title_size_022) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + Hyoujun_waku_size_sub3 / 2 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3) / 2, stringFormat1)
                End If
                e.Graphics.DrawString(WelbeRa.dispW_Disp_EPG_PFG(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_022 + z_title_size_023) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3 - Hyoujun_waku_size_sub3 / 2) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.dispW_Disp_KY_EPG_PFG(ii, 1) & ")", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_022 + z_title_size_023) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + Hyoujun_waku_size_sub3 / 2 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_AvailJudgeEPG_PFG(ii, 1), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_023 + z_title_size_024) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3) / 2, stringFormat1)

                ' Load index 2 goes into the corner group, with centres at 517.2, 552.4, 584.4,
                ' 616.4 and 645.2.
                e.Graphics.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(ii, 2), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_024 + z_title_size_025) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_Strs_EPG_PFG(ii, 2, 0, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_025 + z_title_size_026) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3 - Hyoujun_waku_size_sub3 / 2) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.dispW_Strs_KY_EPG_PFG(ii, 2, 0, 0) & ")", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_025 + z_title_size_026) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + Hyoujun_waku_size_sub3 / 2 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3) / 2, stringFormat1)
                ' As in the other groups, only the indoor stress has the zero test. A zero outdoor
                ' stress or deflection still prints its value and its bracketed partner.
                If WelbeRa.dispW_Strs_EPG_PFG(ii, 2, 1, 0) = 0 Then
                    e.Graphics.DrawString("-", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_026 + z_title_size_027) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3 - Hyoujun_waku_size_sub3 / 2) / 2, stringFormat1)
                    e.Graphics.DrawString("", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_026 + z_title_size_027) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + Hyoujun_waku_size_sub3 / 2 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString(WelbeRa.dispW_Strs_EPG_PFG(ii, 2, 1, 0), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_026 + z_title_size_027) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3 - Hyoujun_waku_size_sub3 / 2) / 2, stringFormat1)
                    e.Graphics.DrawString("(" & WelbeRa.dispW_Strs_KY_EPG_PFG(ii, 2, 1, 0) & ")", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_026 + z_title_size_027) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + Hyoujun_waku_size_sub3 / 2 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3) / 2, stringFormat1)
                End If
                e.Graphics.DrawString(WelbeRa.dispW_Disp_EPG_PFG(ii, 2), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_027 + z_title_size_028) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3 - Hyoujun_waku_size_sub3 / 2) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.dispW_Disp_KY_EPG_PFG(ii, 2) & ")", New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_027 + z_title_size_028) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + Hyoujun_waku_size_sub3 / 2 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_AvailJudgeEPG_PFG(ii, 2), New System.Drawing.Font(font, gaku_fu_siz), System.Drawing.Brushes.Black, (z_title_size_028 + z_title_size_029) / 2, (y_title_size_014 + (nnn - 1) * Hyoujun_waku_size_sub3 + y_title_size_014 + nnn * Hyoujun_waku_size_sub3) / 2, stringFormat1)

            End If

            ' The row's bottom rule spans 82 to 658, or to 338 when Wind_load_set_Flag is True, so
            ' the row-number column gets no horizontal rules.
            e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_011, y_title_size_014 + nnn * Hyoujun_waku_size_sub3, z_title_size_029, y_title_size_014 + nnn * Hyoujun_waku_size_sub3)

            ' Holds the last row's bottom edge, so the vertical rules below stop there and the
            ' page-1 notes are placed 12.8 below it.
            lengh_title_Y2 = y_title_size_014 + nnn * Hyoujun_waku_size_sub3
        Next
        ' Group edges 011, 012, 014, 019, 024 and 029 run from the top header line, and sub-column
        ' rules start lower, so group headings stay merged.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_011, y_title_size_010, z_title_size_011, lengh_title_Y2)
        ' The rule at 011, drawn just above, is the table's left border. The floor column's right
        ' edge at 012 also runs from the top line, and the row-number column from 50 to 82 has no
        ' rule on its left.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_012, y_title_size_010, z_title_size_012, lengh_title_Y2)
        ' z_title_size_013 starts at y_title_size_011, so the size heading on row 1 spans both
        ' size columns.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_013, y_title_size_011, z_title_size_013, lengh_title_Y2)

        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_014, y_title_size_010, z_title_size_014, lengh_title_Y2)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_015, y_title_size_011, z_title_size_015, lengh_title_Y2)
        ' 016 starts at y_title_size_012, so 最大応力 on row 2 spans both stress columns. 015, 017 and
        ' 018 start at row 2, so the design-load, deflection and judgement cells stay under the
        ' shared group heading.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_016, y_title_size_012, z_title_size_016, lengh_title_Y2)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_017, y_title_size_011, z_title_size_017, lengh_title_Y2)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_018, y_title_size_011, z_title_size_018, lengh_title_Y2)

        ' The group edges 019, 024 and 029 start at the top line, which separates the three group
        ' headings. With Wind_load_set_Flag True, all of 019 to 029 equal 338, so every rule from
        ' here down is drawn on that same line.
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_019, y_title_size_010, z_title_size_019, lengh_title_Y2)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_020, y_title_size_011, z_title_size_020, lengh_title_Y2)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_021, y_title_size_012, z_title_size_021, lengh_title_Y2)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_022, y_title_size_011, z_title_size_022, lengh_title_Y2)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_023, y_title_size_011, z_title_size_023, lengh_title_Y2)

        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_024, y_title_size_010, z_title_size_024, lengh_title_Y2)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_025, y_title_size_011, z_title_size_025, lengh_title_Y2)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_026, y_title_size_012, z_title_size_026, lengh_title_Y2)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_027, y_title_size_011, z_title_size_027, lengh_title_Y2)
        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_028, y_title_size_011, z_title_size_028, lengh_title_Y2)

        e.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 0.5F), z_title_size_029, y_title_size_010, z_title_size_029, lengh_title_Y2)

        ' The figures and notes are drawn only on page 1. Later pages carry just the two tables.
        If Page = 1 Then
            ' Captured so the figures are placed from the glass table's right edge in this call,
            ' which depends on Siji_No: 613.2, 562 or 530.
            Dim glass_table_right As Single = z_title_size_096_
            '--------------------------------------------
            If WelbeRa.Siji_No = 0 Then
                ' The support figure is drawn only for Siji_No = 0. Its top aligns with
                ' y_title_size_07_ (57.8), so at 95 high it ends near 152.8, above the glass-table
                ' header at 211.4.
                e.Graphics.DrawImage(Result_image.TLGPictureBox.Image, z_title_size_091_ + y_title_size_096, y_title_size_07_, x_title_size_07_1, x_title_size_07_2)

            End If
            ' The wall figure sits at the condition-block top right of the glass table, and the
            ' legend starts at the glass-table header row. Each picture box read here must hold an
            ' image when page 1 prints, as DrawImage does not accept Nothing.
            e.Graphics.DrawImage(Result_image.WallPictureBox.Image, glass_table_right + y_title_size_096, y_title_size_07_, x_title_size_08_1, x_title_size_08_2)
            ' Worked positions for Siji_No = 0: the wall figure spans x = 626 to 760 and y = 57.8
            ' to 152.8, and the legend spans x = 626 to 741 from y = 211.4. The support figure
            ' spans 498 to 593, left of both. For Siji_No 3 to 6, both right-hand figures start at
            ' x = 574.8 instead.
            e.Graphics.DrawImage(Result_image.GlassAbbrWPictureBox.Image, glass_table_right + y_title_size_096, y_title_size_0834, x_title_size_08_3, x_title_size_08_4)
        End If

        If Page = 1 Then

            ' Notes start 12.8 below the last load row. i_ii counts printed lines, so each heading
            ' follows the previous group at a 12.8 pitch.
            Dim y_title_size_09 As Single = y_title_size_flag + lengh_title_Y2
            ' Notes use the smaller 5.12 font. Headings sit at x = 50 and note text at 94.8. Line
            ' k of the block is drawn at lengh_title_Y2 + 12.8 + k * 12.8.
            Dim x_title_size_010 As Single = a_1st + x_title_size_flag
            Dim i_ii As Integer = 0
            ' A heading and its first note share a line, and i_ii is increased only after both are
            ' drawn.
            e.Graphics.DrawString("計算方法", New System.Drawing.Font(font, font_size_), System.Drawing.Brushes.Black, x_title_size_010, y_title_size_09 + i_ii * y_title_size_flag_1)
            ' Notes is read at the fixed indices 2, 5, 11, 12, 15, 18 and 19, so the array must
            ' hold at least 20 entries.
            e.Graphics.DrawString(WelbeRa.Notes(2), New System.Drawing.Font(font, font_size_), System.Drawing.Brushes.Black, x_title_size_010 + x_title_size_flag_1, y_title_size_09 + i_ii * y_title_size_flag_1)
            i_ii += 1
            e.Graphics.DrawString(WelbeRa.Notes(5), New System.Drawing.Font(font, font_size_), System.Drawing.Brushes.Black, x_title_size_010 + x_title_size_flag_1, y_title_size_09 + i_ii * y_title_size_flag_1)
            i_ii += 1
            ' Notes(11) adds a line only for Siji_No = 5, which pushes the later headings down one
            ' line.
            If WelbeRa.Siji_No = 5 Then
                e.Graphics.DrawString(WelbeRa.Notes(11), New System.Drawing.Font(font, font_size_), System.Drawing.Brushes.Black, x_title_size_010 + x_title_size_flag_1, y_title_size_09 + i_ii * y_title_size_flag_1)
                i_ii += 1
            End If

            e.Graphics.DrawString("表の見方", New System.Drawing.Font(font, font_size_), System.Drawing.Brushes.Black, x_title_size_010, y_title_size_09 + i_ii * y_title_size_flag_1)
            e.Graphics.DrawString(WelbeRa.Notes(12), New System.Drawing.Font(font, font_size_), System.Drawing.Brushes.Black, x_title_size_010 + x_title_size_flag_1, y_title_size_09 + i_ii * y_title_size_flag_1)
            i_ii += 1
            e.Graphics.DrawString(WelbeRa.Notes(15), New System.Drawing.Font(font, font_size_), System.Drawing.Brushes.Black, x_title_size_010 + x_title_size_flag_1, y_title_size_09 + i_ii * y_title_size_flag_1)
            i_ii += 1

            e.Graphics.DrawString("ご注意", New System.Drawing.Font(font, font_size_), System.Drawing.Brushes.Black, x_title_size_010, y_title_size_09 + i_ii * y_title_size_flag_1)
            e.Graphics.DrawString(WelbeRa.Notes(18), New System.Drawing.Font(font, font_size_), System.Drawing.Brushes.Black, x_title_size_010 + x_title_size_flag_1, y_title_size_09 + i_ii * y_title_size_flag_1)
            i_ii += 1
            e.Graphics.DrawString(WelbeRa.Notes(19), New System.Drawing.Font(font, font_size_), System.Drawing.Brushes.Black, x_title_size_010 + x_title_size_flag_1, y_title_size_09 + i_ii * y_title_size_flag_1)
            ' This last increment is not read again. i_ii is local and starts at 0 on the next
            ' page 1.
            i_ii += 1
        End If


        ' Releases the native handles of the fonts and pens created while drawing this page.
        System.GC.Collect()
        ' Waiting for pending finalizers holds this handler until the finalizers queued by the
        ' collection have run, so this cost is paid once for every page printed.
        System.GC.WaitForPendingFinalizers()

        ' np is the total page count. HasMorePages True makes the printing system call this
        ' handler again for the next page, with Page one higher.
        If Page < np Then
            ' Example with np = 3: calls 1 and 2 set HasMorePages True and leave Page at 2 and
            ' then 3, and call 3 sets it False. Rows whose range falls on a page beyond np are not
            ' printed in this job. Pages past cj print only the table headers and rules, because
            ' ns is then beyond ne.
            e.HasMorePages = True

        Else
            ' This is the last page of the job. With HasMorePages False, printing ends once this
            ' call returns.
            e.HasMorePages = False
            ' Set to 0 so the increment below leaves Page = 1 for the next print job.
            Page = 0
        End If
        Page += 1


    End Sub

End Class
