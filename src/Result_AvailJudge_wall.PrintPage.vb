Partial Public Class Result_AvailJudge_wall
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one printed page per call. Page 1 carries the project and wind header block, the three
    ''' reference drawings and the notes. Every page carries rows ns to ne in both the glass make-up
    ''' table and the load check table. The only state that carries between calls is the Static page
    ''' counter Page and the row-range fields.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Page is the page number of the page being drawn, starting at 1. Because it is Static it
        ' keeps its value between calls and between print jobs. PrintForm sets print_restart
        ' before each job, so Page starts every job at page 1.
        Static Page As Integer = 1
        ' The reset is checked before anything reads Page, so the first call of a job lays out
        ' page 1 with the header block, drawings and notes, whatever value Page kept from an
        ' earlier job.
        If print_restart Then
            Page = 1
            ' Clearing the flag makes the reset happen once per job. Later calls in the same job
            ' keep the count that the end of this method advances.
            print_restart = False
        End If

        ' stringFormat1 centres text both ways on the point it is given. Every table cell passes
        ' its centre, computed as the midpoint of its two edges, and relies on this. The header
        ' block passes top-left points and no format.
        stringFormat1.Alignment = StringAlignment.Center
        stringFormat1.LineAlignment = StringAlignment.Center
        stringFormat2.Alignment = StringAlignment.Center

        ' Pens shared by every rule on this page; released at the end of the method.
        Dim Pen_1 As New Pen(Color.Black, 1)
        ' Pen_1 draws only the three group rules of the page 1 header block. Every other rule on
        ' every page, in both tables, uses this half-width pen.
        Dim Pen_05 As New Pen(Color.Black, 0.5)

        'フォントサイズの倍率
        Dim B_Rate, Rate_m As Single
        ' Every position and size below is a design value times B_Rate, and every font size is a
        ' design value times Rate_m. Examples: Tbl1_row_h 50 → 32, font1 10 → 6.4. Changing one
        ' rate without the other changes how text fits its cells.
        B_Rate = 0.64
        Rate_m = 0.64

        Dim font1, Font2, Font3, Font7Sai, FontGS, FontGR As Single
        Dim GaiyouWeb As String
        Dim Data_x_start As Single
        ' Resulting sizes: font1 6.4, Font2 5.248, Font3 5.12, Font7Sai 4.48 (the small
        ' superscript).
        font1 = 10 * Rate_m
        ' Font2 (5.248) is used in one place only, the header line that prints the Sodo_Name entry
        ' when Sodo_No is 1.
        Font2 = 8.2 * Rate_m
        ' Font3 (5.12) is used only by the notes section at the end of page 1, for both the
        ' section labels and the note texts.
        Font3 = 8 * Rate_m
        ' Every DrawString in this method builds its Font from this one family name, so changing
        ' it changes all printed text while the sizes stay the same.
        GaiyouWeb = "MS UI Gothic"
        ' Font7Sai (4.48) is used only for the small "2" drawn after the blanks in the area and
        ' load unit headings.
        Font7Sai = 7 * Rate_m
        ' FontGS and FontGR shift the small "2" drawn over the blanks in "[m  ]" and "[N/m  ]" so
        ' it reads as a squared unit: 2.56 to the right and 1.92 up. Table 2 uses 3 × FontGS
        ' (7.68) because its unit text is wider.
        FontGS = 4 * B_Rate
        ' FontGR is negative because y grows downwards in the page coordinates, so adding it lifts
        ' the small "2" above the line of the unit text it decorates.
        FontGR = -3 * B_Rate
        Data_x_start = 20 * B_Rate

        Dim XXX, YYY As Single

        ' PicBox_W is not local, so the value 723.2 is visible outside this method. It is
        ' reassigned on every page.
        PicBox_W = 1130 * B_Rate
        ' The page origin is not scaled by B_Rate, so the left and top margins stay at 50 and 45
        ' if the rate changes.
        XXX = 50
        ' YYY is also the top of the title line. From page 2 on, Y_mass is 0, so every header rule
        ' value collapses onto this margin.
        YYY = 45

        Dim Line_start_y, Line_start1_x, Line_start2_x As Single
        ' These three values are horizontal offsets used to build Head_x1 to Head_x3, even though
        ' the first is named with y.
        Line_start_y = 80 * B_Rate
        ' Line_start1_x (128) is the width of the wind label column between Head_x1 and Head_x2.
        ' Line_start2_x (217.6) is the width of the value column that runs to Head_x3.
        Line_start1_x = 200 * B_Rate
        Line_start2_x = 340 * B_Rate

        Dim Y_mass, Y_start As Single
        ' Y_mass is the header block row pitch (12.8). Y_start is the drop of each label below its
        ' rule (3.2). Both become 0 on pages after the first.
        Y_mass = 20 * B_Rate
        Y_start = 5 * B_Rate

        Dim Tbl1_start_x, Tbl1_gap_y, Tbl1_head_h, Tbl1_row_h As Single
        Dim Msg_start2_x, Msg_start3_x As Single
        ' Tbl1_start_x is 0, so table 1's first edge Tbl1_x0 falls on the left margin XXX (50),
        ' directly under the header block's left edge.
        Tbl1_start_x = 0 * B_Rate
        ' Table 1 rows are 32 tall so a cell can hold three stacked lines. The three header rows
        ' are 12.8 each.
        Tbl1_gap_y = 20 * B_Rate
        ' Each of the three header bands is 12.8, so the header is 38.4 tall and the first data
        ' row starts 51.2 below msg1_y12.
        Tbl1_head_h = 20 * B_Rate
        Tbl1_row_h = 50 * B_Rate
        Msg_start2_x = 5 * B_Rate
        Msg_start3_x = 5 * B_Rate

        Dim Tbl1_w1, Tbl1_w2, Tbl1_w3, Tbl1_w4, Tbl1_w5, Tbl1_w6, Tbl1_w7, Tbl1_w8, Tbl1_w9 As Single
        Dim Tbl1_w10, Tbl1_w11, Tbl1_w12, Tbl1_w13, Tbl1_w14, Tbl1_w15, Tbl1_w16, Tbl1_w17, Tbl1_w18 As Single
        ' Layout for Siji_No 0: # 32, floor 32, height 38.4, width, height and area 32 each. Then
        ' come three layer groups, each with a pane, gap and pane column (48, 16.64, 46.08), with
        ' 19.2 separator columns between the groups.
        Tbl1_w1 = 50 * B_Rate
        Tbl1_w2 = 50 * B_Rate
        Tbl1_w3 = 60 * B_Rate
        Tbl1_w4 = 50 * B_Rate
        Tbl1_w5 = 50 * B_Rate
        Tbl1_w6 = 50 * B_Rate
        Tbl1_w7 = 75 * B_Rate
        Tbl1_w8 = 26 * B_Rate
        Tbl1_w9 = 72 * B_Rate
        Tbl1_w10 = 30 * B_Rate
        Tbl1_w11 = 75 * B_Rate
        Tbl1_w12 = 26 * B_Rate
        Tbl1_w13 = 72 * B_Rate
        Tbl1_w14 = 30 * B_Rate
        Tbl1_w15 = 75 * B_Rate
        Tbl1_w16 = 26 * B_Rate
        Tbl1_w17 = 72 * B_Rate
        ' With w18 = 0, Tbl1_x18 equals Tbl1_x17 (618.96 for Siji_No 0 with the flag clear), so
        ' the drawing position below compares table 2 with the true right edge of table 1.
        Tbl1_w18 = 0 * B_Rate

        ' For any Siji_No other than 0 the layer area has two groups, each with a pane, gap and
        ' pane column (51.2, 25.6, 51.2), around one 25.6 separator. w14 to w17 become 0, so x14
        ' to x17 coincide with x13, which is then the right edge of table 1.
        If My.Forms.WelbeRa.Siji_No <> 0 Then
            Tbl1_w7 = 80 * B_Rate
            Tbl1_w8 = 40 * B_Rate
            Tbl1_w9 = 80 * B_Rate
            Tbl1_w10 = 40 * B_Rate
            Tbl1_w11 = 80 * B_Rate
            Tbl1_w12 = 40 * B_Rate
            ' x13 becomes the right border of table 1 in this layout: 530 with Wind_load_set_Flag
            ' clear, 491.6 with it set. Every horizontal rule of the Else branch below ends here.
            Tbl1_w13 = 80 * B_Rate
            Tbl1_w14 = 0 * B_Rate
            Tbl1_w15 = 0 * B_Rate
            Tbl1_w16 = 0 * B_Rate
            Tbl1_w17 = 0 * B_Rate
        End If

        ' For Siji_No 3 to 6, Tbl1_w18 adds 32 to table 1's reach. No cell or rule is drawn there.
        ' It only pushes the right-hand drawings further out when x18 reaches past table 2.
        If My.Forms.WelbeRa.Siji_No = 3 Or My.Forms.WelbeRa.Siji_No = 4 Or My.Forms.WelbeRa.Siji_No = 5 Or My.Forms.WelbeRa.Siji_No = 6 Then
            ' Example for Siji_No 3 with the flag clear: x18 = 530 + 32 = 562 but Tbl2_x16 =
            ' 590.8, so table 2 decides the drawing position. With the flag set, x18 = 523.6 and
            ' Tbl2_x16 = 315.6, so x18 decides.
            Tbl1_w18 = 50 * B_Rate
        End If

        Dim Tbl2_start_x, Tbl2_gap_y, Tbl2_head_h, Tbl2_row_h As Single
        Dim Msg_start4_x, Msg_start5_x As Single
        ' Tbl2_start_x is 0, so table 2 shares its left edge x0 = 50 with table 1 and the header
        ' block.
        Tbl2_start_x = 0 * B_Rate
        ' Tbl2_gap_y is the only space between the tables. Table 2 has no fixed position and
        ' always follows the bottom of table 1's last printed row.
        Tbl2_gap_y = 20 * B_Rate
        Tbl2_head_h = 20 * B_Rate
        ' Table 2 rows are 25.6 tall, one text line per cell.
        Tbl2_row_h = 40 * B_Rate
        Msg_start4_x = 5 * B_Rate
        Msg_start5_x = 5 * B_Rate

        Dim Tbl2_w1, Tbl2_w2, Tbl2_w3, Tbl2_w4, Tbl2_w5, Tbl2_w6, Tbl2_w7, Tbl2_w8 As Single
        Dim Tbl2_w9, Tbl2_w10, Tbl2_w11, Tbl2_w12, Tbl2_w13, Tbl2_w14, Tbl2_w15, Tbl2_w16 As Single
        ' Table 2 columns: # and floor (32 each), two sizes (32 each), then three load groups.
        ' Each group has design load 38.4, allowable load 38.4, judgment 28.8 and deflection 32.
        Tbl2_w1 = 50 * B_Rate
        Tbl2_w2 = 50 * B_Rate
        Tbl2_w3 = 50 * B_Rate
        Tbl2_w4 = 50 * B_Rate
        Tbl2_w5 = 60 * B_Rate
        Tbl2_w6 = 60 * B_Rate
        Tbl2_w7 = 45 * B_Rate
        Tbl2_w8 = 50 * B_Rate
        Tbl2_w9 = 60 * B_Rate
        Tbl2_w10 = 60 * B_Rate
        Tbl2_w11 = 45 * B_Rate
        Tbl2_w12 = 50 * B_Rate
        Tbl2_w13 = 60 * B_Rate
        Tbl2_w14 = 60 * B_Rate
        Tbl2_w15 = 45 * B_Rate
        Tbl2_w16 = 50 * B_Rate

        ' For Siji_No 0 there is no deflection column. w8, w12 and w16 are 0, so x8 = x7, x12 =
        ' x11 and x16 = x15, and each load group has three columns.
        If My.Forms.WelbeRa.Siji_No = 0 Then
            Tbl2_w8 = 0 * B_Rate
            Tbl2_w12 = 0 * B_Rate
            Tbl2_w16 = 0 * B_Rate
        End If

        Dim Pic_x_gap As Single
        ' Pic_x_gap (12.8) is the horizontal space between a drawing and the table edge it is
        ' placed against, x13 for the first drawing and the wider table for the other two.
        Pic_x_gap = 20 * B_Rate

        ' These variables are Integer, so each scaled value is rounded when assigned: XX1 95.36 →
        ' 95, XX2 94.72 → 95, XX3 134.4 → 134, XX4 → 95, YY1 115.2 → 115, YY2 153.6 → 154. They
        ' are the printed sizes of the three drawings.
        Dim XX1, XX2, XX3, XX4 As Integer
        XX1 = 149 * B_Rate
        XX2 = 148 * B_Rate
        XX3 = 210 * B_Rate
        ' XX4 uses the same design value as XX2, so the wall drawing and the first drawing share a
        ' printed height of 95. XX3 gives the wall drawing its wider 134.
        XX4 = 148 * B_Rate

        Dim YY1, YY2 As Integer
        ' YY1 and YY2 are passed as width and height of the third drawing, so YY1 is a horizontal
        ' size despite its name. That drawing is 115 wide and 154 tall.
        YY1 = 180 * B_Rate
        YY2 = 240 * B_Rate

        ' Notes start 12.8 below table 2, advance 12.8 per line, and put their text 44.8 to the
        ' right of the section labels.
        Dim Note_start_x, Note_gap_y, Note_line_h, Note_indent As Single
        ' Note_start_x is 0, so the section labels start at the left margin XXX and the note texts
        ' start at 50 + 44.8 = 94.8.
        Note_start_x = 0 * B_Rate
        Note_gap_y = 20 * B_Rate
        Note_line_h = 20 * B_Rate
        Note_indent = 70 * B_Rate

        ' From page 2 on the header block is not drawn, so its row pitch and text drop become 0.
        ' That makes msg1_y1 to msg1_y12 all equal YYY, and table 1 starts Tbl1_gap_y below the
        ' top margin. Example: page 1 has msg1_y12 = 45 + 12 × 12.8 = 198.6 and Tbl1_y0 = 211.4;
        ' later pages have msg1_y12 = 45 and Tbl1_y0 = 57.8. The self-assignments in the first
        ' branch keep the page 1 values.
        If Page = 1 Then
            Y_mass = Y_mass
            Y_start = Y_start
        Else
            Y_mass = 0
            Y_start = 0
        End If

        Dim msg1_y1, msg1_y2, msg1_y3, msg1_y4, msg1_y5, msg1_y6, msg1_y7, msg1_y8, msg1_y9, msg1_y10, msg1_y11, msg1_y12 As Single

        ' msg1_yk is the rule above header row k. msg1_y12 is the closing rule of the block and
        ' the reference point for table 1.
        msg1_y1 = YYY + Y_mass * 1
        ' The title is drawn at YYY + Y_start (48.2 on page 1), above the first rule at msg1_y1 =
        ' 57.8. Row k's text therefore lands at 45 + 12.8 × k + 3.2.
        msg1_y2 = YYY + Y_mass * 2
        msg1_y3 = YYY + Y_mass * 3
        msg1_y4 = YYY + Y_mass * 4
        msg1_y5 = YYY + Y_mass * 5
        msg1_y6 = YYY + Y_mass * 6
        msg1_y7 = YYY + Y_mass * 7
        msg1_y8 = YYY + Y_mass * 8
        msg1_y9 = YYY + Y_mass * 9
        msg1_y10 = YYY + Y_mass * 10
        msg1_y11 = YYY + Y_mass * 11
        ' On pages after the first, all twelve values equal 45. That is harmless, because the only
        ' later use is msg1_y12 for table 1 and msg1_y1 for the drawings, which are page 1 only.
        msg1_y12 = YYY + Y_mass * 12

        Dim Head_x1, Head_x2, Head_x3 As Single
        ' Example on page 1: Head_x1 = 50 + 51.2 = 101.2, Head_x2 = 229.2, Head_x3 = 446.8.
        ' Head_x1 is the value column for rows 1 to 3 and the label column for the wind rows.
        ' Head_x2 holds the wind values. Head_x3 is where every rule ends.
        Head_x1 = XXX + Line_start_y
        Head_x2 = Head_x1 + Line_start1_x
        Head_x3 = Head_x2 + Line_start2_x

        Dim Corner_w As Single
        Dim Str_a, Str_H, Str_b As String
        ' The header block is drawn on page 1 only. Text is drawn at its rule plus Y_start so each
        ' label sits just below its rule; the rules themselves use no Y_start.
        If Page = 1 Then
            ' The building name is appended directly to the title text, with no separator.
            e.Graphics.DrawString("板ガラスの耐風圧検討" & My.Forms.WelbeRa.Bldg_name, New Font(GaiyouWeb, font1), Brushes.Black, XXX, YYY + Y_start)
            ' Rows 1 to 3 put their label at XXX and their value at Head_x1, 51.2 to the right.
            ' That offset is all the room a label has before it meets its value.
            e.Graphics.DrawString("検討部位", New Font(GaiyouWeb, font1), Brushes.Black, XXX, msg1_y1 + Y_start)
            e.Graphics.DrawString("支持方法", New Font(GaiyouWeb, font1), Brushes.Black, XXX, msg1_y2 + Y_start)
            e.Graphics.DrawString("計算内容", New Font(GaiyouWeb, font1), Brushes.Black, XXX, msg1_y3 + Y_start)
            e.Graphics.DrawString("設計荷重", New Font(GaiyouWeb, font1), Brushes.Black, XXX, msg1_y4 + Y_start)
            ' Rows 4 to 11 share the single "設計荷重" label in the first column. Their own labels
            ' start at Head_x1.
            e.Graphics.DrawString("建設予定地", New Font(GaiyouWeb, font1), Brushes.Black, Head_x1, msg1_y4 + Y_start)
            ' The wind labels and values use two separate columns: labels from Head_x1 (101.2) and
            ' values from Head_x2 (229.2). A label has 128 before it reaches its value.
            e.Graphics.DrawString("基準風速", New Font(GaiyouWeb, font1), Brushes.Black, Head_x1, msg1_y5 + Y_start)
            e.Graphics.DrawString("建物の型", New Font(GaiyouWeb, font1), Brushes.Black, Head_x1, msg1_y6 + Y_start)
            e.Graphics.DrawString("建物の高さと軒の高さとの平均H", New Font(GaiyouWeb, font1), Brushes.Black, Head_x1, msg1_y7 + Y_start)
            e.Graphics.DrawString("建物の短辺長さb", New Font(GaiyouWeb, font1), Brushes.Black, Head_x1, msg1_y8 + Y_start)
            e.Graphics.DrawString("隅角部のコーナーからの幅a'", New Font(GaiyouWeb, font1), Brushes.Black, Head_x1, msg1_y9 + Y_start)
            e.Graphics.DrawString("地表面粗度区分", New Font(GaiyouWeb, font1), Brushes.Black, Head_x1, msg1_y10 + Y_start)
            e.Graphics.DrawString("再現期間", New Font(GaiyouWeb, font1), Brushes.Black, Head_x1, msg1_y11 + Y_start)

            ' a' is one tenth of the smaller of 2 × Hi and Haba. Example: Hi = 30 and Haba = 40
            ' give min(60, 40) = 40, so a' = 4. a' is formatted with Format1, while H and b use
            ' Format2.
            Corner_w = 2 * My.Forms.WelbeRa.Hi
            ' When Haba equals 2 × Hi the test is false and Corner_w keeps 2 × Hi, which is the
            ' same number, so ties give the same a'.
            If My.Forms.WelbeRa.Haba < Corner_w Then Corner_w = My.Forms.WelbeRa.Haba
            Str_a = Format(Corner_w * 0.1, My.Forms.WelbeRa.Format1)
            ' H and b are formatted here even when the wind rows print dashes. They are only drawn
            ' in the branch below where Wind_load_set_Flag is clear.
            Str_H = Format(My.Forms.WelbeRa.Hi, My.Forms.WelbeRa.Format2)
            Str_b = Format(My.Forms.WelbeRa.Haba, My.Forms.WelbeRa.Format2)

            ' Each value is a name looked up with the matching index held on WelbeRa.
            e.Graphics.DrawString(My.Forms.WelbeRa.OptSelected_Name(My.Forms.WelbeRa.OptSelected_No), New Font(GaiyouWeb, font1), Brushes.Black, Head_x1, msg1_y1 + Y_start)
            ' Siji_No indexes Siji_Houhou here and also chooses the table layouts, column widths
            ' and notes below, so the printed support method matches the layout from the same
            ' value.
            e.Graphics.DrawString(My.Forms.WelbeRa.Siji_Houhou(My.Forms.WelbeRa.Siji_No), New Font(GaiyouWeb, font1), Brushes.Black, Head_x1, msg1_y2 + Y_start)
            ' Cal_No only selects the printed calculation name. Nothing else in this method reads
            ' it.
            e.Graphics.DrawString(My.Forms.WelbeRa.Cal_Name(My.Forms.WelbeRa.Cal_No), New Font(GaiyouWeb, font1), Brushes.Black, Head_x1, msg1_y3 + Y_start)

            ' When Wind_load_set_Flag is set, every wind condition row shows "-" instead of a
            ' value.
            If Not My.Forms.WelbeRa.Wind_load_set_Flag Then
                ' The site location is printed only when V0_set_Flag is set; otherwise "-" is
                ' shown.
                If My.Forms.WelbeRa.V0_set_Flag Then
                    ' The prefecture and city are joined with a single space. Both come from
                    ' WelbeRa as ready text, and nothing here checks them for empty values.
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_pref & " " & My.Forms.WelbeRa.disp_city, New Font(GaiyouWeb, font1), Brushes.Black, Head_x2, msg1_y4 + Y_start)
                Else
                    e.Graphics.DrawString("-", New Font(GaiyouWeb, font1), Brushes.Black, Head_x2, msg1_y4 + Y_start)
                End If
                ' V0 is concatenated as it stands, so it prints in its default string form. H, b
                ' and a' go through Format instead.
                e.Graphics.DrawString(My.Forms.WelbeRa.V0 & "  [m/sec]", New Font(GaiyouWeb, font1), Brushes.Black, Head_x2, msg1_y5 + Y_start)
                ' Tmono_No indexes Tmono_Name in the same way the row 1 to 3 values index their
                ' own name arrays.
                e.Graphics.DrawString(My.Forms.WelbeRa.Tmono_Name(My.Forms.WelbeRa.Tmono_No), New Font(GaiyouWeb, font1), Brushes.Black, Head_x2, msg1_y6 + Y_start)
                e.Graphics.DrawString(Str_H & "  [m]", New Font(GaiyouWeb, font1), Brushes.Black, Head_x2, msg1_y7 + Y_start)
                e.Graphics.DrawString(Str_b & "  [m]", New Font(GaiyouWeb, font1), Brushes.Black, Head_x2, msg1_y8 + Y_start)
                e.Graphics.DrawString(Str_a & "  [m]", New Font(GaiyouWeb, font1), Brushes.Black, Head_x2, msg1_y9 + Y_start)
                ' Sodo_No 1 prints its name in Font2 (5.248) instead of font1 (6.4).
                If My.Forms.WelbeRa.Sodo_No = 1 Then
                    e.Graphics.DrawString(My.Forms.WelbeRa.Sodo_Name(My.Forms.WelbeRa.Sodo_No), New Font(GaiyouWeb, Font2), Brushes.Black, Head_x2, msg1_y10 + Y_start)
                Else
                    e.Graphics.DrawString(My.Forms.WelbeRa.Sodo_Name(My.Forms.WelbeRa.Sodo_No), New Font(GaiyouWeb, font1), Brushes.Black, Head_x2, msg1_y10 + Y_start)
                End If
                ' RepPer_Flag chooses between a name from Sai_Name and the plain value of sai_dir.
                If My.Forms.WelbeRa.RepPer_Flag Then
                    e.Graphics.DrawString(My.Forms.WelbeRa.Sai_Name(My.Forms.WelbeRa.Sai_No), New Font(GaiyouWeb, font1), Brushes.Black, Head_x2, msg1_y11 + Y_start)
                Else
                    ' CStr prints sai_dir in its default text form with no unit appended, unlike
                    ' the V0, H, b and a' rows above.
                    e.Graphics.DrawString(CStr(My.Forms.WelbeRa.sai_dir), New Font(GaiyouWeb, font1), Brushes.Black, Head_x2, msg1_y11 + Y_start)
                End If
            ElseIf My.Forms.WelbeRa.Wind_load_set_Flag Then
                ' This branch is reached only with the flag set. The eight dashes fill the value
                ' cells of rows 4 to 11 at Head_x2, and their labels above stay printed.
                e.Graphics.DrawString("-", New Font(GaiyouWeb, font1), Brushes.Black, Head_x2, msg1_y4 + Y_start)
                e.Graphics.DrawString("-", New Font(GaiyouWeb, font1), Brushes.Black, Head_x2, msg1_y5 + Y_start)
                e.Graphics.DrawString("-", New Font(GaiyouWeb, font1), Brushes.Black, Head_x2, msg1_y6 + Y_start)
                e.Graphics.DrawString("-", New Font(GaiyouWeb, font1), Brushes.Black, Head_x2, msg1_y7 + Y_start)
                e.Graphics.DrawString("-", New Font(GaiyouWeb, font1), Brushes.Black, Head_x2, msg1_y8 + Y_start)
                e.Graphics.DrawString("-", New Font(GaiyouWeb, font1), Brushes.Black, Head_x2, msg1_y9 + Y_start)
                e.Graphics.DrawString("-", New Font(GaiyouWeb, font1), Brushes.Black, Head_x2, msg1_y10 + Y_start)
                e.Graphics.DrawString("-", New Font(GaiyouWeb, font1), Brushes.Black, Head_x2, msg1_y11 + Y_start)
            End If

            '横線
            e.Graphics.DrawLine(Pen_1, XXX, msg1_y1, Head_x3, msg1_y1)
            ' Rules at rows 1, 4 and 12 are 1 pt and bracket the groups; the rest are 0.5 pt.
            ' Rules for rows 5 to 11 start at Head_x1, so the first column reads as one merged
            ' cell for the whole wind section.
            e.Graphics.DrawLine(Pen_05, XXX, msg1_y2, Head_x3, msg1_y2)
            e.Graphics.DrawLine(Pen_05, XXX, msg1_y3, Head_x3, msg1_y3)
            e.Graphics.DrawLine(Pen_1, XXX, msg1_y4, Head_x3, msg1_y4)
            ' The header block has no vertical rules, so its columns exist only through the text
            ' positions XXX, Head_x1 and Head_x2.
            e.Graphics.DrawLine(Pen_05, Head_x1, msg1_y5, Head_x3, msg1_y5)
            e.Graphics.DrawLine(Pen_05, Head_x1, msg1_y6, Head_x3, msg1_y6)
            e.Graphics.DrawLine(Pen_05, Head_x1, msg1_y7, Head_x3, msg1_y7)
            e.Graphics.DrawLine(Pen_05, Head_x1, msg1_y8, Head_x3, msg1_y8)
            e.Graphics.DrawLine(Pen_05, Head_x1, msg1_y9, Head_x3, msg1_y9)
            e.Graphics.DrawLine(Pen_05, Head_x1, msg1_y10, Head_x3, msg1_y10)
            e.Graphics.DrawLine(Pen_05, Head_x1, msg1_y11, Head_x3, msg1_y11)
            ' The closing rule at msg1_y12 is also the reference from which table 1 is placed,
            ' 12.8 below. No rule is drawn above the title line.
            e.Graphics.DrawLine(Pen_1, XXX, msg1_y12, Head_x3, msg1_y12)
        End If

        Dim Tbl1_y0, Tbl1_y1, Tbl1_y2, Tbl1_y3 As Single
        ' Table 1 starts Tbl1_gap_y below the header block's closing rule and has three header
        ' rows.
        Tbl1_y0 = msg1_y12 + Tbl1_gap_y
        Tbl1_y1 = Tbl1_y0 + 1 * Tbl1_head_h
        Tbl1_y2 = Tbl1_y0 + 2 * Tbl1_head_h
        Tbl1_y3 = Tbl1_y0 + 3 * Tbl1_head_h

        Dim Tbl1_x0, Tbl1_x1, Tbl1_x2, Tbl1_x3, Tbl1_x4, Tbl1_x5, Tbl1_x6, Tbl1_x7, Tbl1_x8, Tbl1_x9 As Single
        Dim Tbl1_x10, Tbl1_x11, Tbl1_x12, Tbl1_x13, Tbl1_x14, Tbl1_x15, Tbl1_x16, Tbl1_x17, Tbl1_x18 As Single
        ' Column edges are cumulative. Changing any width moves every edge to its right, including
        ' the drawing positions that use Tbl1_x13 and Tbl1_x18.
        Tbl1_x0 = XXX + Tbl1_start_x
        ' Example for Siji_No 0: x1 = 82 and x2 = 114, the row-number and floor columns, each 32
        ' wide.
        Tbl1_x1 = Tbl1_x0 + Tbl1_w1
        Tbl1_x2 = Tbl1_x1 + Tbl1_w2
        ' With Wind_load_set_Flag set, the height column has zero width. x3 equals x2, every later
        ' edge moves 38.4 to the left, and the vertical rules at x2 and x3 overlap.
        If Not My.Forms.WelbeRa.Wind_load_set_Flag Then
            Tbl1_x3 = Tbl1_x2 + Tbl1_w3
        Else
            ' With the flag set, Siji_No 0 gives x3 = 114 and a right edge x17 of 580.56. The
            ' two-group layout gives x13 = 491.6.
            Tbl1_x3 = Tbl1_x2
        End If
        ' Example for Siji_No 0 with the flag clear: x3 = 152.4, x4 = 184.4, x5 = 216.4 and x6 =
        ' 248.4. The three size columns are each 32 wide.
        Tbl1_x4 = Tbl1_x3 + Tbl1_w4
        Tbl1_x5 = Tbl1_x4 + Tbl1_w5
        Tbl1_x6 = Tbl1_x5 + Tbl1_w6
        Tbl1_x7 = Tbl1_x6 + Tbl1_w7
        Tbl1_x8 = Tbl1_x7 + Tbl1_w8
        Tbl1_x9 = Tbl1_x8 + Tbl1_w9
        Tbl1_x10 = Tbl1_x9 + Tbl1_w10
        Tbl1_x11 = Tbl1_x10 + Tbl1_w11
        Tbl1_x12 = Tbl1_x11 + Tbl1_w12
        ' For Siji_No 0 with the flag clear, x13 = 489.04. There it ends group 層2, and the first
        ' drawing is placed 12.8 to its right.
        Tbl1_x13 = Tbl1_x12 + Tbl1_w13
        Tbl1_x14 = Tbl1_x13 + Tbl1_w14
        Tbl1_x15 = Tbl1_x14 + Tbl1_w15
        Tbl1_x16 = Tbl1_x15 + Tbl1_w16
        Tbl1_x17 = Tbl1_x16 + Tbl1_w17
        Tbl1_x18 = Tbl1_x17 + Tbl1_w18

        ' ht is the bottom edge of the last table 1 row. The vertical rules and the position of
        ' table 2 both use it. It starts at 0 on every call and stays 0 when the row range is
        ' empty.
        Dim ht As Single
        ' The two branches below each draw all of table 1: this one for the three-group layout,
        ' the Else for the two-group layout. Both compute the same ns and ne, and both set ht from
        ' their last row.
        If My.Forms.WelbeRa.Siji_No = 0 Then

            ' "＃" is centred across all three header rows. Every rule starts at x1, so the
            ' row-number column has no border.
            e.Graphics.DrawString("＃", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x0 + Tbl1_x1) / 2, (Tbl1_y0 + Tbl1_y3) / 2, stringFormat1)
            ' With the flag set, the floor column heading becomes "層" and the height column, which
            ' then has zero width, gets no heading text.
            If Not My.Forms.WelbeRa.Wind_load_set_Flag Then
                ' On page 1 this heading is centred at (98, 230.6), the middle of the floor column
                ' across all three header bands.
                e.Graphics.DrawString("階数", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x1 + Tbl1_x2) / 2, (Tbl1_y0 + Tbl1_y3) / 2, stringFormat1)
                ' The height heading is split into three lines, one per 12.8 band, because its
                ' 38.4 column is too narrow for the text on one line.
                e.Graphics.DrawString("地盤面か", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x2 + Tbl1_x3) / 2, (Tbl1_y0 + Tbl1_y1) / 2, stringFormat1)
                e.Graphics.DrawString("らの高さ", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x2 + Tbl1_x3) / 2, (Tbl1_y1 + Tbl1_y2) / 2, stringFormat1)
                e.Graphics.DrawString("[m]", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x2 + Tbl1_x3) / 2, (Tbl1_y2 + Tbl1_y3) / 2, stringFormat1)
            Else
                e.Graphics.DrawString("層", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x1 + Tbl1_x2) / 2, (Tbl1_y0 + Tbl1_y3) / 2, stringFormat1)
            End If
            ' "ガラス寸法" sits in the top band over all three size columns. Its centre x, 200.4 for
            ' Siji_No 0, is where the x4 and x5 rules would cross, but those rules start at y1.
            e.Graphics.DrawString("ガラス寸法", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x3 + Tbl1_x6) / 2, (Tbl1_y0 + Tbl1_y1) / 2, stringFormat1)
            ' The middle band's centre, (y1 + y2) / 2 = 230.6 on page 1, equals the full header
            ' centre used for "＃" and "階数", so these sub-headings line up with them.
            e.Graphics.DrawString("幅", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x3 + Tbl1_x4) / 2, (Tbl1_y1 + Tbl1_y2) / 2, stringFormat1)
            e.Graphics.DrawString("高さ", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x4 + Tbl1_x5) / 2, (Tbl1_y1 + Tbl1_y2) / 2, stringFormat1)
            e.Graphics.DrawString("面積", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x5 + Tbl1_x6) / 2, (Tbl1_y1 + Tbl1_y2) / 2, stringFormat1)
            ' Units go in the bottom band, centred at 243.4 on page 1, directly under their
            ' sub-headings.
            e.Graphics.DrawString("[mm]", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x3 + Tbl1_x4) / 2, (Tbl1_y2 + Tbl1_y3) / 2, stringFormat1)
            e.Graphics.DrawString("[mm]", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x4 + Tbl1_x5) / 2, (Tbl1_y2 + Tbl1_y3) / 2, stringFormat1)
            ' The blanks in "[m  ]" leave room for the small "2" drawn next.
            e.Graphics.DrawString("[m  ]", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x5 + Tbl1_x6) / 2, (Tbl1_y2 + Tbl1_y3) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(GaiyouWeb, Font7Sai), Brushes.Black, (Tbl1_x5 + Tbl1_x6) / 2 + FontGS, (Tbl1_y2 + Tbl1_y3) / 2 + FontGR, stringFormat1)
            ' "ガラス構成" spans the whole layer area, x6 to x17.
            e.Graphics.DrawString("ガラス構成", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x17) / 2, (Tbl1_y0 + Tbl1_y1) / 2, stringFormat1)
            '-----------------------//
            e.Graphics.DrawString("←室外側", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x8) / 2, (Tbl1_y1 + Tbl1_y2) / 2, stringFormat1)
            ' The reading note spans x8 to x15, the whole layer area between the two arrows, in
            ' the same middle band.
            e.Graphics.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x15) / 2, (Tbl1_y1 + Tbl1_y2) / 2, stringFormat1)
            ' The indoor arrow mirrors the outdoor one and spans x15 to x17, the last gap and pane
            ' columns.
            e.Graphics.DrawString("室内側→", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x15 + Tbl1_x17) / 2, (Tbl1_y1 + Tbl1_y2) / 2, stringFormat1)
            ' Each 層 heading spans one group of three sub-columns. The "-" headings sit over the
            ' separator columns between groups.
            e.Graphics.DrawString("層1", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x9) / 2, (Tbl1_y2 + Tbl1_y3) / 2, stringFormat1)
            ' This dash sits over the separator x9–x10 (359.12 to 378.32). An "A" or "L" gap moved
            ' into the separator prints under it.
            e.Graphics.DrawString("-", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y2 + Tbl1_y3) / 2, stringFormat1)
            e.Graphics.DrawString("層2", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x13) / 2, (Tbl1_y2 + Tbl1_y3) / 2, stringFormat1)
            ' The second dash sits over the separator x13–x14 (489.04 to 508.24), between groups
            ' 層2 and 層3.
            e.Graphics.DrawString("-", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x13 + Tbl1_x14) / 2, (Tbl1_y2 + Tbl1_y3) / 2, stringFormat1)
            ' 層3 spans x14 to x17. In this layout it is the last group and ends at the right
            ' border of table 1.
            e.Graphics.DrawString("層3", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x17) / 2, (Tbl1_y2 + Tbl1_y3) / 2, stringFormat1)
            '-----------------------//
            e.Graphics.DrawLine(Pen_05, Tbl1_x1, Tbl1_y0, Tbl1_x17, Tbl1_y0)  '横線
            ' The y1 rule runs only under the size headings and the y2 rule only under the layer
            ' headings, leaving the spanning cells open.
            e.Graphics.DrawLine(Pen_05, Tbl1_x3, Tbl1_y1, Tbl1_x6, Tbl1_y1)  '横線
            e.Graphics.DrawLine(Pen_05, Tbl1_x6, Tbl1_y2, Tbl1_x17, Tbl1_y2) '横線
            ' The y3 rule closes the header. Each data row draws only its own bottom rule, so the
            ' first row's top edge comes from this line.
            e.Graphics.DrawLine(Pen_05, Tbl1_x1, Tbl1_y3, Tbl1_x17, Tbl1_y3) '横線
            ' Each page prints data rows ns to ne. Page 1 ends at row c1, and each later page covers
            ' the next c2 rows, so a page starts at c1 + c2 × (Page - 2) + 1. Example with c1 = 5 and
            ' c2 = 8: page 2 prints rows 6 to 13 and page 3 prints rows 14 to 21.
            ns = c1 + c2 * (Page - 2) + 1 : ne = c1 + c2 * (Page - 1)
            ' For Page = 1 the general formula gives c1 - c2 + 1, which is 1 only when c1 equals c2.
            ' Page 1 is therefore forced to start at row 1.
            If Page = 1 Then ns = 1
            ' The last page stops at row cj even if it has room for more rows. Example: with c1 =
            ' 5, c2 = 8 and cj = 17, page 3 prints rows 14 to 17. If ns ends up above ne, the loop
            ' below runs zero times.
            If ne >= cj Then ne = cj
            ' i is the data index used in every array. nnn is the 1-based row position on this
            ' page.
            For i As Integer = ns To ne
                ' nnn restarts at 1 on every page, so a row's position depends only on its place
                ' within the page, not on its data index i.
                nnn = i - ns + 1
                ' The cell centre is the midpoint of the row band from Tbl1_y3 + (nnn - 1) × row_h
                ' to Tbl1_y3 + nnn × row_h. Example on page 1 with nnn = 2: band 281.8 to 313.8,
                ' centre 297.8.
                e.Graphics.DrawString(i, New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x0 + Tbl1_x1) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h) / 2, stringFormat1)
                ' The row centre works out to Tbl1_y3 + (nnn − 0.5) × 32. Each WelbeRa array read
                ' here must have an element at index ne, or the access throws.
                e.Graphics.DrawString(My.Forms.WelbeRa.dispW_kaisuu(i), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x1 + Tbl1_x2) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h) / 2, stringFormat1)
                ' The height value is drawn only when its column has width.
                If Not My.Forms.WelbeRa.Wind_load_set_Flag Then
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_Grnd_GlsTop_h(i), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x2 + Tbl1_x3) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h) / 2, stringFormat1)
                End If
                ' Size entries 0, 1 and 2 go under the width, height and area headings.
                e.Graphics.DrawString(My.Forms.WelbeRa.dispW_K_G_size(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x3 + Tbl1_x4) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.dispW_K_G_size(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x4 + Tbl1_x5) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.dispW_K_G_size(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x5 + Tbl1_x6) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h) / 2, stringFormat1)

                ' disp_Num_glass(i) = n lays out panes 0 to n and gaps 0 to n - 1; gap k sits
                ' between pane k and pane k + 1, so 0 means a single pane. Each pane prints as
                ' three stacked lines: dispW_G_name2(i, k, 0), dispW_G_name2(i, k, 1), then
                ' dispW_G_NomThick(i, k). Halving the ±2/3 row terms puts the outer lines one
                ' third of a row above and below the cell centre, which is ±10.67 with Tbl1_row_h
                ' = 32. "/" is floating-point division, so 2 / 3 is not truncated to 0.
                If My.Forms.WelbeRa.disp_Num_glass(i) = 0 Then
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    ' The "- 0.0 * Tbl1_row_h" term makes the middle line the exact cell centre,
                    ' so the three lines of a pane are evenly spaced around it.
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                    ' Example on page 1 with nnn = 1: band 249.8 to 281.8, centre 265.8. The name
                    ' lines sit at 255.13 and 265.8, and the thickness at 276.47.
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                End If

                ' Two panes with one gap. A gap cell uses only the top and bottom positions:
                ' dispW_G_G_gap above and dispW_G_G_gapL below. When gap 0 is "A" or "L", it goes
                ' into the separator column x9–x10 under the "-" heading, and the second pane
                ' opens group 層2 at x10–x11. Any other value keeps both panes in group 層1, with
                ' the gap at x7–x8 and the second pane at x8–x9.
                If My.Forms.WelbeRa.disp_Num_glass(i) = 1 Then
                    If My.Forms.WelbeRa.dispW_G_G_gap(i, 0) = "A" Or My.Forms.WelbeRa.dispW_G_G_gap(i, 0) = "L" Then
                        ' Pane 0 goes to x6–x7, the first slot of group 層1, in every branch for
                        ' every pane count in this layout.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' A gap cell uses only the upper and lower text positions, dispW_G_G_gap
                        ' above and dispW_G_G_gapL below, and leaves the centre line empty.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Pane 1 opens group 層2 at x10–x11. The rest of 層2 and all of 層3 stay
                        ' empty for this row.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    Else
                        ' Any gap 0 value other than "A" or "L", including an empty one, takes
                        ' this branch and keeps the row inside group 層1.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' The gap goes in 層1's narrow middle column x7–x8 (16.64 wide), between
                        ' the two panes of the group.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x7 + Tbl1_x8) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x7 + Tbl1_x8) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Pane 1 closes group 層1 at x8–x9, so both 層2 and 層3 are empty for this
                        ' row.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    End If
                End If

                ' Three panes, using the same placement rule with "A" only. A group holds at most
                ' two panes (pane, gap, pane). An "A" gap moves to the next separator and starts a
                ' new group. If gap 0 is "A", gap 1 decides whether pane 2 shares 層2 or starts 層3.
                ' Otherwise group 層1 is already full, so gap 1 goes to the separator x9–x10
                ' without its letter being checked, and pane 2 starts 層2.
                If My.Forms.WelbeRa.disp_Num_glass(i) = 2 Then
                    If My.Forms.WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                        ' Only "A" is tested for three panes. A gap 0 of "L" takes the Else
                        ' branch, unlike the two-pane case above.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 0 moves to the first separator, so pane 0 is alone in group 層1.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Pane 1 opens group 層2 at x10–x11. Gap 1 then decides whether pane 2
                        ' shares 層2 or moves on.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        If My.Forms.WelbeRa.dispW_G_G_gap(i, 1) = "A" Then
                            ' The second "A" sends gap 1 to the separator x13–x14, under the
                            ' second "-" heading.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x13 + Tbl1_x14) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x13 + Tbl1_x14) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            ' Pane 2 starts group 層3 at x14–x15, so each group holds one pane and
                            ' the second slot of 層2 stays empty.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        Else
                            ' Without a second "A", gap 1 takes 層2's middle column x11–x12 and
                            ' pane 2 closes that group at x12–x13. Group 層3 stays empty.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x11 + Tbl1_x12) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x11 + Tbl1_x12) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        End If
                    Else
                        ' With gap 0 not "A", panes 0 and 1 fill group 層1 before any separator is
                        ' used.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 0 uses 層1's middle column x7–x8, the same cell as in the two-pane
                        ' Else branch.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x7 + Tbl1_x8) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x7 + Tbl1_x8) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Pane 1 closes 層1 at x8–x9. That group is now full, which is why gap 1 is
                        ' not tested.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 1 goes to the separator x9–x10 without its letter being checked.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Pane 2 opens group 層2 at x10–x11. The rest of 層2 and all of 層3 stay
                        ' empty.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    End If
                End If

                ' Four panes. Letters are checked only where the current group still has room for
                ' a second pane. A gap that follows a full group always goes to the next
                ' separator.
                If My.Forms.WelbeRa.disp_Num_glass(i) = 3 Then
                    If My.Forms.WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                        ' Four panes with gap 0 "A": pane 0 is alone in 層1 and gap 0 goes to the
                        ' first separator.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 0 prints under the first "-" heading, centred at 368.72 for this
                        ' layout.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 1 decides whether pane 1 sits alone in 層2 or shares it with pane 2.
                        If My.Forms.WelbeRa.dispW_G_G_gap(i, 1) = "A" Then
                            ' With gaps 0 and 1 both "A", the groups hold [pane 0], [pane 1] and
                            ' [panes 2 and 3].
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            ' Gap 1 goes to the second separator, leaving the second slot of 層2
                            ' empty.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x13 + Tbl1_x14) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x13 + Tbl1_x14) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            ' Gap 2 is not tested. It goes into 層3's middle column x15–x16 because
                            ' only 層3 is left.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x15 + Tbl1_x16) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x15 + Tbl1_x16) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            ' Pane 3 closes group 層3 at x16–x17, the right edge of table 1.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x16 + Tbl1_x17) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x16 + Tbl1_x17) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 3), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x16 + Tbl1_x17) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        Else
                            ' With gap 1 not "A", the groups hold [pane 0], [panes 1 and 2] and
                            ' [pane 3].
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            ' Gap 1 uses 層2's middle column x11–x12, between panes 1 and 2.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x11 + Tbl1_x12) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x11 + Tbl1_x12) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            ' Group 層2 is full, so gap 2 goes to the second separator x13–x14
                            ' without its letter being checked.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x13 + Tbl1_x14) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x13 + Tbl1_x14) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            ' Pane 3 opens group 層3 at x14–x15, and the rest of 層3 stays empty.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 3), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        End If
                    Else
                        ' With gap 0 not "A", panes 0 and 1 fill group 層1 and gap 1 goes to the
                        ' first separator.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x7 + Tbl1_x8) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x7 + Tbl1_x8) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 1 is placed without a test because 層1 is already full.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 2 decides the split of panes 2 and 3: "A" gives [panes 0 and 1],
                        ' [pane 2], [pane 3]; anything else gives [panes 0 and 1], [panes 2 and 3]
                        ' and an empty 層3.
                        If My.Forms.WelbeRa.dispW_G_G_gap(i, 2) = "A" Then
                            ' Pane 2 sits alone in 層2 at x10–x11.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            ' Gap 2 goes to the second separator, so pane 3 starts group 層3.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x13 + Tbl1_x14) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x13 + Tbl1_x14) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            ' Pane 3 is in 層3's first slot x14–x15, leaving x15–x17 empty.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 3), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        Else
                            ' Panes 2 and 3 share group 層2 and group 層3 stays empty for this row.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            ' Gap 2 uses 層2's middle column x11–x12, between panes 2 and 3.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x11 + Tbl1_x12) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x11 + Tbl1_x12) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 3), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        End If
                    End If
                End If

                ' Five panes in three groups of at most two leave one group with a single pane.
                ' The three tested patterns put that single pane first (gaps 0 and 2 are "A"), in
                ' the middle (gaps 1 and 2) or last (gaps 1 and 3). For any other pattern this row
                ' gets its sizes and rule but no layer text.
                If My.Forms.WelbeRa.disp_Num_glass(i) = 4 Then
                    ' Both gaps must be exactly "A". The single pane is pane 0, and panes 1–2 and
                    ' 3–4 fill 層2 and 層3.
                    If My.Forms.WelbeRa.dispW_G_G_gap(i, 0) = "A" And My.Forms.WelbeRa.dispW_G_G_gap(i, 2) = "A" Then
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 0 goes to the first separator and closes the one-pane group 層1.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Pane 1 opens 層2 and gap 1, not tested, takes its middle column.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 1 is placed without a letter test because the first pattern fixes
                        ' the positions.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x11 + Tbl1_x12) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x11 + Tbl1_x12) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 2 goes to the second separator as the pattern requires.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x13 + Tbl1_x14) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x13 + Tbl1_x14) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Pane 3 opens 層3 and gap 3 takes its middle column x15–x16.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 3), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 3 is placed without a test, in 層3's middle column.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 3), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x15 + Tbl1_x16) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 3), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x15 + Tbl1_x16) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Pane 4 closes 層3 at x16–x17.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 4, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x16 + Tbl1_x17) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 4, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x16 + Tbl1_x17) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 4), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x16 + Tbl1_x17) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    ElseIf My.Forms.WelbeRa.dispW_G_G_gap(i, 1) = "A" And My.Forms.WelbeRa.dispW_G_G_gap(i, 2) = "A" Then
                        ' This pattern is tested only after the first one failed. A row with gaps
                        ' 0, 1 and 2 all "A" therefore takes the first pattern.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x7 + Tbl1_x8) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x7 + Tbl1_x8) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Pane 1 closes group 層1, so gap 1 must be the separator, as the test
                        ' requires.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 1 goes to the first separator x9–x10.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Pane 2 sits alone in 層2 at x10–x11.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 2 goes to the second separator, ending the one-pane group.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x13 + Tbl1_x14) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x13 + Tbl1_x14) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Panes 3 and 4 share group 層3 with gap 3 between them.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 3), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 3 uses 層3's middle column x15–x16.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 3), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x15 + Tbl1_x16) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 3), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x15 + Tbl1_x16) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Pane 4 closes 層3 at x16–x17.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 4, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x16 + Tbl1_x17) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 4, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x16 + Tbl1_x17) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 4), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x16 + Tbl1_x17) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    ElseIf My.Forms.WelbeRa.dispW_G_G_gap(i, 1) = "A" And My.Forms.WelbeRa.dispW_G_G_gap(i, 3) = "A" Then
                        ' The third pattern is used only when the first two failed. Here panes 0–1
                        ' and 2–3 pair up and pane 4 is alone in 層3.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x7 + Tbl1_x8) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x7 + Tbl1_x8) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 1 goes to the first separator after the full group 層1.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Pane 2 opens group 層2 and pane 3 closes it.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 2 uses 層2's middle column x11–x12.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x11 + Tbl1_x12) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x11 + Tbl1_x12) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Pane 3 closes 層2 at x12–x13.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 3), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 3 goes to the second separator x13–x14.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 3), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x13 + Tbl1_x14) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 3), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x13 + Tbl1_x14) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Pane 4 is alone in 層3's first slot x14–x15, and x15–x17 stays empty.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 4, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 4, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 4), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    End If
                End If

                ' Six panes fill all six pane slots of the three groups, so positions are fixed
                ' and the gap letters are not checked.
                If My.Forms.WelbeRa.disp_Num_glass(i) = 5 Then
                    ' Pane 0 starts 層1 as in every other case.
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    ' Gap 0 takes 層1's middle column.
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x7 + Tbl1_x8) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x7 + Tbl1_x8) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    ' Gap 1 goes to the first separator.
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    ' Gap 2 takes 層2's middle column.
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x11 + Tbl1_x12) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x11 + Tbl1_x12) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 3), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    ' Gap 3 goes to the second separator.
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 3), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x13 + Tbl1_x14) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 3), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x13 + Tbl1_x14) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 4, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 4, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 4), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    ' Gap 4 takes 層3's middle column x15–x16.
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 4), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x15 + Tbl1_x16) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 4), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x15 + Tbl1_x16) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    ' Pane 5 fills the last slot x16–x17. With six panes every pane and gap cell
                    ' of the layer area is used.
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 5, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x16 + Tbl1_x17) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 5, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x16 + Tbl1_x17) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 5), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x16 + Tbl1_x17) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                End If

                ' Each row's bottom rule runs from x1 to x17 at Tbl1_y3 + nnn × 32. The next row's
                ' band starts on that line.
                e.Graphics.DrawLine(Pen_05, Tbl1_x1, Tbl1_y3 + nnn * Tbl1_row_h, Tbl1_x17, Tbl1_y3 + nnn * Tbl1_row_h) '横線
                ' ht is overwritten on every pass, so after the loop it holds the bottom of the
                ' last row drawn on this page.
                ht = Tbl1_y3 + nnn * Tbl1_row_h
            Next
            ' Vertical rules are drawn after the loop because they need ht. x4 and x5 start at y1,
            ' below the size heading. x9, x10, x13 and x14 start at y2 and bound the separators.
            ' x7, x8, x11, x12, x15 and x16 get no rule, so each group reads as one cell.
            e.Graphics.DrawLine(Pen_05, Tbl1_x1, Tbl1_y0, Tbl1_x1, ht)  '縦線
            ' With the flag set, x2 equals x3, so this rule and the next one are drawn on the same
            ' line.
            e.Graphics.DrawLine(Pen_05, Tbl1_x2, Tbl1_y0, Tbl1_x2, ht)  '縦線
            e.Graphics.DrawLine(Pen_05, Tbl1_x3, Tbl1_y0, Tbl1_x3, ht)  '縦線
            e.Graphics.DrawLine(Pen_05, Tbl1_x4, Tbl1_y1, Tbl1_x4, ht)  '縦線
            e.Graphics.DrawLine(Pen_05, Tbl1_x5, Tbl1_y1, Tbl1_x5, ht)  '縦線
            ' x6 runs from y0 and separates the size block from the layer block across all header
            ' bands.
            e.Graphics.DrawLine(Pen_05, Tbl1_x6, Tbl1_y0, Tbl1_x6, ht)  '縦線
            ' The separator edges start at y2, below the orientation note that spans them in the
            ' middle band.
            e.Graphics.DrawLine(Pen_05, Tbl1_x9, Tbl1_y2, Tbl1_x9, ht)  '縦線
            e.Graphics.DrawLine(Pen_05, Tbl1_x10, Tbl1_y2, Tbl1_x10, ht)  '縦線
            e.Graphics.DrawLine(Pen_05, Tbl1_x13, Tbl1_y2, Tbl1_x13, ht)  '縦線
            e.Graphics.DrawLine(Pen_05, Tbl1_x14, Tbl1_y2, Tbl1_x14, ht)  '縦線
            ' The right border at x17 runs the full height from y0, as the x1 rule does on the
            ' left.
            e.Graphics.DrawLine(Pen_05, Tbl1_x17, Tbl1_y0, Tbl1_x17, ht)   '縦線一番右
        Else

            ' Layout for Siji_No other than 0: the same size columns, and two layer groups ending
            ' at x13.
            e.Graphics.DrawString("＃", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x0 + Tbl1_x1) / 2, (Tbl1_y0 + Tbl1_y3) / 2, stringFormat1)
            ' The flag swaps the floor heading for "層" and drops the height heading here too,
            ' matching the other layout.
            If Not My.Forms.WelbeRa.Wind_load_set_Flag Then
                e.Graphics.DrawString("階数", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x1 + Tbl1_x2) / 2, (Tbl1_y0 + Tbl1_y3) / 2, stringFormat1)
                ' The height heading uses the same three-line split over the three 12.8 bands.
                e.Graphics.DrawString("地盤面か", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x2 + Tbl1_x3) / 2, (Tbl1_y0 + Tbl1_y1) / 2, stringFormat1)
                e.Graphics.DrawString("らの高さ", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x2 + Tbl1_x3) / 2, (Tbl1_y1 + Tbl1_y2) / 2, stringFormat1)
                e.Graphics.DrawString("[m]", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x2 + Tbl1_x3) / 2, (Tbl1_y2 + Tbl1_y3) / 2, stringFormat1)
            Else
                e.Graphics.DrawString("層", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x1 + Tbl1_x2) / 2, (Tbl1_y0 + Tbl1_y3) / 2, stringFormat1)
            End If
            ' Its centre (200.4 with the flag clear) falls inside the x4–x5 column, whose rules
            ' start at y1, so the heading reads as spanning all three size columns.
            e.Graphics.DrawString("ガラス寸法", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x3 + Tbl1_x6) / 2, (Tbl1_y0 + Tbl1_y1) / 2, stringFormat1)
            ' The size headings here are always "支持辺" and "フリー辺".
            e.Graphics.DrawString("支持辺", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x3 + Tbl1_x4) / 2, (Tbl1_y1 + Tbl1_y2) / 2, stringFormat1)
            ' The size headings here are fixed. The values underneath are swapped for Siji_No 1
            ' and 2 only, so the heading order stays the same for every layout.
            e.Graphics.DrawString("フリー辺", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x4 + Tbl1_x5) / 2, (Tbl1_y1 + Tbl1_y2) / 2, stringFormat1)
            e.Graphics.DrawString("面積", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x5 + Tbl1_x6) / 2, (Tbl1_y1 + Tbl1_y2) / 2, stringFormat1)
            ' The unit row sits in the bottom band, centred at 243.4 on page 1.
            e.Graphics.DrawString("[mm]", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x3 + Tbl1_x4) / 2, (Tbl1_y2 + Tbl1_y3) / 2, stringFormat1)
            e.Graphics.DrawString("[mm]", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x4 + Tbl1_x5) / 2, (Tbl1_y2 + Tbl1_y3) / 2, stringFormat1)
            e.Graphics.DrawString("[m  ]", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x5 + Tbl1_x6) / 2, (Tbl1_y2 + Tbl1_y3) / 2, stringFormat1)
            ' With the flag clear, (x5 + x6) / 2 is 232.4 and the "2" goes to 234.96, 1.92 above
            ' the unit text line.
            e.Graphics.DrawString("2", New Font(GaiyouWeb, Font7Sai), Brushes.Black, (Tbl1_x5 + Tbl1_x6) / 2 + FontGS, (Tbl1_y2 + Tbl1_y3) / 2 + FontGR, stringFormat1)
            ' The layer heading spans x6 to x13, the right edge of this layout.
            e.Graphics.DrawString("ガラス構成", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x13) / 2, (Tbl1_y0 + Tbl1_y1) / 2, stringFormat1)
            '-----------------------//
            e.Graphics.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x13) / 2, (Tbl1_y1 + Tbl1_y2) / 2, stringFormat1)
            ' Outdoor group x6–x9, separator x9–x10, indoor group x10–x13.
            e.Graphics.DrawString("室外側", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x9) / 2, (Tbl1_y2 + Tbl1_y3) / 2, stringFormat1)
            ' The dash marks the separator x9–x10 (376.4 to 402 with the flag clear). An "A" gap 0
            ' prints in this column.
            e.Graphics.DrawString("-", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y2 + Tbl1_y3) / 2, stringFormat1)
            ' The indoor heading spans x10–x13, the second group and the right part of the table.
            e.Graphics.DrawString("室内側", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x13) / 2, (Tbl1_y2 + Tbl1_y3) / 2, stringFormat1)
            '-----------------------//
            e.Graphics.DrawLine(Pen_05, Tbl1_x1, Tbl1_y0, Tbl1_x13, Tbl1_y0)  '横線
            e.Graphics.DrawLine(Pen_05, Tbl1_x3, Tbl1_y1, Tbl1_x6, Tbl1_y1)  '横線
            e.Graphics.DrawLine(Pen_05, Tbl1_x6, Tbl1_y2, Tbl1_x13, Tbl1_y2) '横線
            ' The header's closing rule ends at x13 (530 with the flag clear). Data row rules
            ' below end at the same point.
            e.Graphics.DrawLine(Pen_05, Tbl1_x1, Tbl1_y3, Tbl1_x13, Tbl1_y3) '横線
            ' This is the same row range as in the three-group layout. Table 2 further down reuses
            ' ns and ne from whichever branch ran.
            ns = c1 + c2 * (Page - 2) + 1 : ne = c1 + c2 * (Page - 1)
            If Page = 1 Then ns = 1
            ' If cj is smaller than c1, page 1 already stops at cj. Example: c1 = 5 and cj = 3
            ' give rows 1 to 3.
            If ne >= cj Then ne = cj
            For i As Integer = ns To ne
                ' nnn again counts rows on this page from 1, and table 2 recomputes it the same
                ' way.
                nnn = i - ns + 1
                ' The Integer i is passed where text is expected and is converted implicitly to
                ' its decimal digits.
                e.Graphics.DrawString(i, New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x0 + Tbl1_x1) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h) / 2, stringFormat1)
                ' The row centre is Tbl1_y3 + (nnn − 0.5) × 32, the same as in the three-group
                ' layout.
                e.Graphics.DrawString(My.Forms.WelbeRa.dispW_kaisuu(i), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x1 + Tbl1_x2) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h) / 2, stringFormat1)
                If Not My.Forms.WelbeRa.Wind_load_set_Flag Then
                    ' No height is drawn with the flag set, because the column has zero width.
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_Grnd_GlsTop_h(i), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x2 + Tbl1_x3) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h) / 2, stringFormat1)
                End If
                ' For Siji_No 1 and 2 the two size values swap columns: dispW_K_G_size(i, 1) goes
                ' under the first size heading and (i, 0) under the second. Table 2 applies the
                ' same swap in its size columns.
                If My.Forms.WelbeRa.Siji_No = 1 Or My.Forms.WelbeRa.Siji_No = 2 Then
                    ' Entry 1 goes under the first heading for Siji_No 1 and 2, and entry 0 under
                    ' the second.
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_K_G_size(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x3 + Tbl1_x4) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_K_G_size(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x4 + Tbl1_x5) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h) / 2, stringFormat1)
                Else
                    ' For Siji_No 3 to 6, entry 0 goes under "支持辺" and entry 1 under "フリー辺", with
                    ' no swap.
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_K_G_size(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x3 + Tbl1_x4) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_K_G_size(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x4 + Tbl1_x5) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h) / 2, stringFormat1)
                End If
                ' The area is entry 2 in every layout and stays in the third size column.
                e.Graphics.DrawString(My.Forms.WelbeRa.dispW_K_G_size(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x5 + Tbl1_x6) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h) / 2, stringFormat1)

                ' A single pane takes the first outdoor slot x6–x7 and the rest of the layer area
                ' stays empty.
                If My.Forms.WelbeRa.disp_Num_glass(i) = 0 Then
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                End If

                ' Here only "A" moves gap 0 to the separator. Unlike the three-group layout, "L"
                ' keeps both panes in the outdoor group.
                If My.Forms.WelbeRa.disp_Num_glass(i) = 1 Then
                    If My.Forms.WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 0 goes to the separator x9–x10, centred at 389.2 with the flag
                        ' clear.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Pane 1 opens the indoor group at x10–x11, and x11–x13 stays empty.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    Else
                        ' Any gap 0 other than "A", "L" included, keeps both panes in the outdoor
                        ' group and leaves the indoor group empty.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' The gap uses the outdoor group's middle column x7–x8, 25.6 wide in this
                        ' layout.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x7 + Tbl1_x8) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x7 + Tbl1_x8) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Pane 1 closes the outdoor group at x8–x9.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    End If
                End If

                ' Three panes. Only "A" is tested, first on gap 0 and then on gap 1.
                If My.Forms.WelbeRa.disp_Num_glass(i) = 2 Then
                    ' With gap 0 "A", pane 0 is alone on the outdoor side and pane 1 opens the
                    ' indoor group.
                    If My.Forms.WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 0 goes to the separator x9–x10.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Pane 1 starts the indoor group at x10–x11.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        If My.Forms.WelbeRa.dispW_G_G_gap(i, 1) = "A" Then
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x13 + Tbl1_x14) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x13 + Tbl1_x14) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x14 + Tbl1_x15) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        Else
                            ' Without a second "A", gap 1 and pane 2 complete the indoor group at
                            ' x11–x12 and x12–x13.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x11 + Tbl1_x12) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x11 + Tbl1_x12) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            ' Pane 2 closes the indoor group at x12–x13, the right border area.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        End If
                    Else
                        ' With gap 0 not "A", panes 0 and 1 fill the outdoor group, gap 1 takes
                        ' the separator without a test, and pane 2 opens the indoor group.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 0 uses the outdoor group's middle column x7–x8.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x7 + Tbl1_x8) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x7 + Tbl1_x8) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 1 goes to the separator x9–x10, because the outdoor group is full.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Pane 2 sits in the indoor group's first slot x10–x11, and x11–x13 stays
                        ' empty.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                    End If
                End If

                ' For four panes in this layout, every branch below places the same cells: panes
                ' at x6–x7, x8–x9, x10–x11 and x12–x13, gaps at x7–x8, x9–x10 and x11–x12. The gap
                ' letters do not change the result.
                If My.Forms.WelbeRa.disp_Num_glass(i) = 3 Then
                    ' Gap 0 "A" does not move gap 0 to the separator here. It stays in x7–x8.
                    If My.Forms.WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                        ' Pane 0 stays in the first outdoor slot.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 0 is placed in the outdoor middle column even though it is "A".
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x7 + Tbl1_x8) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x7 + Tbl1_x8) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' The gap 1 test chooses between two branches that draw the same cells.
                        If My.Forms.WelbeRa.dispW_G_G_gap(i, 1) = "A" Then
                            ' Pane 1 closes the outdoor group at x8–x9.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            ' Gap 1 takes the separator x9–x10.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            ' Pane 2 opens the indoor group at x10–x11.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            ' Gap 2 takes the indoor middle column x11–x12.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x11 + Tbl1_x12) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x11 + Tbl1_x12) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            ' Pane 3 closes the indoor group at x12–x13.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 3), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        Else
                            ' These cells are the same as in the branch above.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x11 + Tbl1_x12) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x11 + Tbl1_x12) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 3), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        End If
                    Else
                        ' With gap 0 not "A", the outdoor group holds panes 0 and 1 as in the
                        ' other branch.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 0, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x6 + Tbl1_x7) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x7 + Tbl1_x8) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x7 + Tbl1_x8) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 1, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x8 + Tbl1_x9) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 1 goes to the separator, as in every four-pane path of this layout.
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x9 + Tbl1_x10) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        ' Gap 2 is tested, but both outcomes put pane 2 at x10–x11, gap 2 at
                        ' x11–x12 and pane 3 at x12–x13.
                        If My.Forms.WelbeRa.dispW_G_G_gap(i, 2) = "A" Then
                            ' Pane 2 opens the indoor group.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x11 + Tbl1_x12) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x11 + Tbl1_x12) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 3), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        Else
                            ' Same cells as the branch above.
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 2, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x10 + Tbl1_x11) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gap(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x11 + Tbl1_x12) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_G_gapL(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x11 + Tbl1_x12) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_name2(i, 3, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h - 0.0 * Tbl1_row_h) / 2, stringFormat1)
                            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_G_NomThick(i, 3), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl1_x12 + Tbl1_x13) / 2, (Tbl1_y3 + (nnn - 1) * Tbl1_row_h + Tbl1_y3 + nnn * Tbl1_row_h + 2 / 3 * Tbl1_row_h) / 2, stringFormat1)
                        End If
                    End If
                End If

                ' This two-group layout handles counts 0 to 3 only. A row with a higher count gets
                ' its sizes and this rule but no layer text.
                e.Graphics.DrawLine(Pen_05, Tbl1_x1, Tbl1_y3 + nnn * Tbl1_row_h, Tbl1_x13, Tbl1_y3 + nnn * Tbl1_row_h) '横線
                ' ht ends at the bottom of the last row. Example on page 1 with four rows: 249.8 +
                ' 4 × 32 = 377.8.
                ht = Tbl1_y3 + nnn * Tbl1_row_h
            Next
            ' As in the other layout, these rules follow the loop and end at ht. Only the
            ' separator edges x9 and x10 start at y2.
            e.Graphics.DrawLine(Pen_05, Tbl1_x1, Tbl1_y0, Tbl1_x1, ht)  '縦線
            e.Graphics.DrawLine(Pen_05, Tbl1_x2, Tbl1_y0, Tbl1_x2, ht)  '縦線
            e.Graphics.DrawLine(Pen_05, Tbl1_x3, Tbl1_y0, Tbl1_x3, ht)  '縦線
            e.Graphics.DrawLine(Pen_05, Tbl1_x4, Tbl1_y1, Tbl1_x4, ht)  '縦線
            e.Graphics.DrawLine(Pen_05, Tbl1_x5, Tbl1_y1, Tbl1_x5, ht)  '縦線
            e.Graphics.DrawLine(Pen_05, Tbl1_x6, Tbl1_y0, Tbl1_x6, ht)  '縦線
            e.Graphics.DrawLine(Pen_05, Tbl1_x9, Tbl1_y2, Tbl1_x9, ht)  '縦線
            e.Graphics.DrawLine(Pen_05, Tbl1_x10, Tbl1_y2, Tbl1_x10, ht)  '縦線
            ' The right border at x13 runs the full height from y0.
            e.Graphics.DrawLine(Pen_05, Tbl1_x13, Tbl1_y0, Tbl1_x13, ht)  '縦線一番右
        End If

        Dim Tbl2_y0, Tbl2_y1, Tbl2_y2, Tbl2_y3 As Single
        ' Table 2 starts Tbl2_gap_y (12.8) below the bottom of table 1's last row, so this must
        ' come after the table 1 loop has set ht. Example on page 1 with four rows: Tbl1_y3 =
        ' 249.8, ht = 249.8 + 4 × 32 = 377.8, and Tbl2_y0 = 390.6.
        Tbl2_y0 = ht + Tbl2_gap_y
        ' The first header band of table 2 is 12.8 in both layouts. Only the lower bands differ.
        Tbl2_y1 = Tbl2_y0 + 1 * Tbl2_head_h
        ' Siji_No 0 uses three equal header rows, 38.4 in total. Other values make the middle band
        ' two rows tall (25.6) so the two-line deflection heading fits, and the header becomes
        ' 51.2 tall.
        If My.Forms.WelbeRa.Siji_No = 0 Then
            ' For Siji_No 0, Tbl2_y3 = y0 + 38.4, so the first data row starts 38.4 below the
            ' table top.
            Tbl2_y2 = Tbl2_y0 + 2 * Tbl2_head_h
            Tbl2_y3 = Tbl2_y0 + 3 * Tbl2_head_h
        Else
            ' For other values the middle band runs from y0 + 12.8 to y0 + 38.4, so the two-line
            ' deflection heading fits, and the unit band ends at y0 + 51.2.
            Tbl2_y2 = Tbl2_y0 + 3 * Tbl2_head_h
            Tbl2_y3 = Tbl2_y0 + 4 * Tbl2_head_h
        End If

        Dim Tbl2_x0, Tbl2_x1, Tbl2_x2, Tbl2_x3, Tbl2_x4, Tbl2_x5, Tbl2_x6, Tbl2_x7, Tbl2_x8 As Single
        Dim Tbl2_x9, Tbl2_x10, Tbl2_x11, Tbl2_x12, Tbl2_x13, Tbl2_x14, Tbl2_x15, Tbl2_x16 As Single
        ' x0 is the left margin 50, the same as table 1's x0.
        Tbl2_x0 = XXX + Tbl2_start_x
        ' Example for Siji_No 0 without the flag: x4 = 178, x8 = 283.6, x12 = 389.2, x16 = 494.8.
        Tbl2_x1 = Tbl2_x0 + Tbl2_w1
        Tbl2_x2 = Tbl2_x1 + Tbl2_w2
        Tbl2_x3 = Tbl2_x2 + Tbl2_w3
        Tbl2_x4 = Tbl2_x3 + Tbl2_w4
        Tbl2_x5 = Tbl2_x4 + Tbl2_w5
        Tbl2_x6 = Tbl2_x5 + Tbl2_w6
        Tbl2_x7 = Tbl2_x6 + Tbl2_w7
        ' For Siji_No 0, w8 is 0, so x8 = x7 = 283.6 and the deflection column vanishes.
        Tbl2_x8 = Tbl2_x7 + Tbl2_w8
        Tbl2_x9 = Tbl2_x8 + Tbl2_w9
        Tbl2_x10 = Tbl2_x9 + Tbl2_w10
        Tbl2_x11 = Tbl2_x10 + Tbl2_w11
        Tbl2_x12 = Tbl2_x11 + Tbl2_w12
        Tbl2_x13 = Tbl2_x12 + Tbl2_w13
        Tbl2_x14 = Tbl2_x13 + Tbl2_w14
        Tbl2_x15 = Tbl2_x14 + Tbl2_w15
        ' With the flag clear, x16 is 494.8 for Siji_No 0 and 590.8 for other values. It is the
        ' right border compared with Tbl1_x18 when the drawings are placed.
        Tbl2_x16 = Tbl2_x15 + Tbl2_w16

        ' With Wind_load_set_Flag set, only the first load group is shown. Every edge from x9 to
        ' x16 is pulled onto x8, so both negative-pressure groups have zero width. Their vertical
        ' rules are still drawn but land on x8, and the horizontal rules below end at x8.
        If My.Forms.WelbeRa.Wind_load_set_Flag Then
            Tbl2_x9 = Tbl2_x8
            Tbl2_x10 = Tbl2_x8
            Tbl2_x11 = Tbl2_x8
            Tbl2_x12 = Tbl2_x8
            Tbl2_x13 = Tbl2_x8
            Tbl2_x14 = Tbl2_x8
            Tbl2_x15 = Tbl2_x8
            Tbl2_x16 = Tbl2_x8
        End If
        ' "＃" and the floor heading are centred across the full header height, whatever its size.
        e.Graphics.DrawString("＃", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x0 + Tbl2_x1) / 2, (Tbl2_y0 + Tbl2_y3) / 2, stringFormat1)
        If Not My.Forms.WelbeRa.Wind_load_set_Flag Then
            ' The floor heading is centred across the full header height, (y0 + y3) / 2.
            e.Graphics.DrawString("階数", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x1 + Tbl2_x2) / 2, (Tbl2_y0 + Tbl2_y3) / 2, stringFormat1)
        Else
            ' With the flag set, table 2 uses "層" as table 1 does.
            e.Graphics.DrawString("層", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x1 + Tbl2_x2) / 2, (Tbl2_y0 + Tbl2_y3) / 2, stringFormat1)
        End If
        ' Table 2 has no area column, so "ガラス寸法" spans only x2 to x4. Its centre (146) is x3,
        ' whose rule starts at y1 below this heading.
        e.Graphics.DrawString("ガラス寸法", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x2 + Tbl2_x4) / 2, (Tbl2_y0 + Tbl2_y1) / 2, stringFormat1)
        ' The size headings follow the same column swap as the values.
        If My.Forms.WelbeRa.Siji_No = 1 Or My.Forms.WelbeRa.Siji_No = 2 Then
            ' For Siji_No 1 and 2 the headings and the values below both follow the swapped order.
            e.Graphics.DrawString("支持辺", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x2 + Tbl2_x3) / 2, (Tbl2_y1 + Tbl2_y2) / 2, stringFormat1)
            e.Graphics.DrawString("フリー辺", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x3 + Tbl2_x4) / 2, (Tbl2_y1 + Tbl2_y2) / 2, stringFormat1)
        Else
            ' Siji_No 0 and 3 to 6 use the width and height headings here. Table 1 in the
            ' two-group layout uses "支持辺" and "フリー辺" for 3 to 6.
            e.Graphics.DrawString("幅", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x2 + Tbl2_x3) / 2, (Tbl2_y1 + Tbl2_y2) / 2, stringFormat1)
            e.Graphics.DrawString("高さ", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x3 + Tbl2_x4) / 2, (Tbl2_y1 + Tbl2_y2) / 2, stringFormat1)
        End If
        ' Both size units sit in the bottom band, (y2 + y3) / 2.
        e.Graphics.DrawString("[mm]", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x2 + Tbl2_x3) / 2, (Tbl2_y2 + Tbl2_y3) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x3 + Tbl2_x4) / 2, (Tbl2_y2 + Tbl2_y3) / 2, stringFormat1)
        If Not My.Forms.WelbeRa.Wind_load_set_Flag Then
            ' The three groups are positive pressure (x4–x8), negative pressure in the general
            ' area (x8–x12) and negative pressure at corners (x12–x16). Their values come from
            ' index 0, 1 and 2 of the dispW arrays.
            e.Graphics.DrawString("正圧", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x4 + Tbl2_x8) / 2, (Tbl2_y0 + Tbl2_y1) / 2, stringFormat1)
            ' The sub-headings sit in the middle band, whose height depends on Siji_No.
            e.Graphics.DrawString("設計荷重", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x4 + Tbl2_x5) / 2, (Tbl2_y1 + Tbl2_y2) / 2, stringFormat1)
            ' The allowable load column is 38.4 wide, like the design load column.
            e.Graphics.DrawString("許容荷重", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x5 + Tbl2_x6) / 2, (Tbl2_y1 + Tbl2_y2) / 2, stringFormat1)
            ' The judgment column is 28.8, the narrowest of each group.
            e.Graphics.DrawString("判定", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x6 + Tbl2_x7) / 2, (Tbl2_y1 + Tbl2_y2) / 2, stringFormat1)
            ' For Siji_No 3 to 6 the deflection column is 32 wide but gets no heading, units or
            ' values. Only Siji_No 1 and 2 fill it.
            If My.Forms.WelbeRa.Siji_No = 1 Or My.Forms.WelbeRa.Siji_No = 2 Then
                ' The two heading lines sit a quarter row above and below the centre of the middle
                ' band. (y1 + y2 ∓ Tbl2_row_h / 2) / 2 is that centre ∓ 6.4 when Tbl2_row_h =
                ' 25.6.
                e.Graphics.DrawString("参考）", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x7 + Tbl2_x8) / 2, (Tbl2_y1 + Tbl2_y2 - Tbl2_row_h / 2) / 2, stringFormat1)
                e.Graphics.DrawString("たわみ", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x7 + Tbl2_x8) / 2, (Tbl2_y1 + Tbl2_y2 + Tbl2_row_h / 2) / 2, stringFormat1)
            End If
            ' For Siji_No 0, (x4 + x5) / 2 = 197.2, so the "2" is drawn at 204.88, 7.68 to the
            ' right.
            e.Graphics.DrawString("[N/m  ]", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x4 + Tbl2_x5) / 2, (Tbl2_y2 + Tbl2_y3) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(GaiyouWeb, Font7Sai), Brushes.Black, (Tbl2_x4 + Tbl2_x5) / 2 + 3 * FontGS, (Tbl2_y2 + Tbl2_y3) / 2 + FontGR, stringFormat1)
            ' The allowable load unit repeats the same text and superscript in the next column.
            e.Graphics.DrawString("[N/m  ]", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x5 + Tbl2_x6) / 2, (Tbl2_y2 + Tbl2_y3) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(GaiyouWeb, Font7Sai), Brushes.Black, (Tbl2_x5 + Tbl2_x6) / 2 + 3 * FontGS, (Tbl2_y2 + Tbl2_y3) / 2 + FontGR, stringFormat1)
            ' The deflection unit is in millimetres and appears only where the deflection heading
            ' does.
            If My.Forms.WelbeRa.Siji_No = 1 Or My.Forms.WelbeRa.Siji_No = 2 Then
                e.Graphics.DrawString("[mm]", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x7 + Tbl2_x8) / 2, (Tbl2_y2 + Tbl2_y3) / 2, stringFormat1)
            End If
            ' The general-area group spans x8 to x12. For Siji_No 0 its centre is (283.6 + 389.2)
            ' / 2 = 336.4.
            e.Graphics.DrawString("負圧（一般部）", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x8 + Tbl2_x12) / 2, (Tbl2_y0 + Tbl2_y1) / 2, stringFormat1)
            ' Sub-headings for group 1 repeat those of group 0, shifted by four columns.
            e.Graphics.DrawString("設計荷重", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x8 + Tbl2_x9) / 2, (Tbl2_y1 + Tbl2_y2) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x9 + Tbl2_x10) / 2, (Tbl2_y1 + Tbl2_y2) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x10 + Tbl2_x11) / 2, (Tbl2_y1 + Tbl2_y2) / 2, stringFormat1)
            If My.Forms.WelbeRa.Siji_No = 1 Or My.Forms.WelbeRa.Siji_No = 2 Then
                e.Graphics.DrawString("参考）", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x11 + Tbl2_x12) / 2, (Tbl2_y1 + Tbl2_y2 - Tbl2_row_h / 2) / 2, stringFormat1)
                e.Graphics.DrawString("たわみ", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x11 + Tbl2_x12) / 2, (Tbl2_y1 + Tbl2_y2 + Tbl2_row_h / 2) / 2, stringFormat1)
            End If
            ' Load units for group 1 use the same superscript offset as group 0.
            e.Graphics.DrawString("[N/m  ]", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x8 + Tbl2_x9) / 2, (Tbl2_y2 + Tbl2_y3) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(GaiyouWeb, Font7Sai), Brushes.Black, (Tbl2_x8 + Tbl2_x9) / 2 + 3 * FontGS, (Tbl2_y2 + Tbl2_y3) / 2 + FontGR, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x9 + Tbl2_x10) / 2, (Tbl2_y2 + Tbl2_y3) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(GaiyouWeb, Font7Sai), Brushes.Black, (Tbl2_x9 + Tbl2_x10) / 2 + 3 * FontGS, (Tbl2_y2 + Tbl2_y3) / 2 + FontGR, stringFormat1)
            If My.Forms.WelbeRa.Siji_No = 1 Or My.Forms.WelbeRa.Siji_No = 2 Then
                e.Graphics.DrawString("[mm]", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x11 + Tbl2_x12) / 2, (Tbl2_y2 + Tbl2_y3) / 2, stringFormat1)
            End If
            ' The corner group spans x12 to x16, the last four columns and the right border.
            e.Graphics.DrawString("負圧（隅角部）", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x12 + Tbl2_x16) / 2, (Tbl2_y0 + Tbl2_y1) / 2, stringFormat1)
            ' Group 2 repeats the same three or four sub-headings.
            e.Graphics.DrawString("設計荷重", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x12 + Tbl2_x13) / 2, (Tbl2_y1 + Tbl2_y2) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x13 + Tbl2_x14) / 2, (Tbl2_y1 + Tbl2_y2) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x14 + Tbl2_x15) / 2, (Tbl2_y1 + Tbl2_y2) / 2, stringFormat1)
            If My.Forms.WelbeRa.Siji_No = 1 Or My.Forms.WelbeRa.Siji_No = 2 Then
                e.Graphics.DrawString("参考）", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x15 + Tbl2_x16) / 2, (Tbl2_y1 + Tbl2_y2 - Tbl2_row_h / 2) / 2, stringFormat1)
                e.Graphics.DrawString("たわみ", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x15 + Tbl2_x16) / 2, (Tbl2_y1 + Tbl2_y2 + Tbl2_row_h / 2) / 2, stringFormat1)
            End If
            ' The corner group's load units repeat the same pattern.
            e.Graphics.DrawString("[N/m  ]", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x12 + Tbl2_x13) / 2, (Tbl2_y2 + Tbl2_y3) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(GaiyouWeb, Font7Sai), Brushes.Black, (Tbl2_x12 + Tbl2_x13) / 2 + 3 * FontGS, (Tbl2_y2 + Tbl2_y3) / 2 + FontGR, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x13 + Tbl2_x14) / 2, (Tbl2_y2 + Tbl2_y3) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(GaiyouWeb, Font7Sai), Brushes.Black, (Tbl2_x13 + Tbl2_x14) / 2 + 3 * FontGS, (Tbl2_y2 + Tbl2_y3) / 2 + FontGR, stringFormat1)
            If My.Forms.WelbeRa.Siji_No = 1 Or My.Forms.WelbeRa.Siji_No = 2 Then
                e.Graphics.DrawString("[mm]", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x15 + Tbl2_x16) / 2, (Tbl2_y2 + Tbl2_y3) / 2, stringFormat1)
            End If
        Else
            ' With the flag set, the group heading is an empty string, so the top band over x4–x8
            ' stays blank while the sub-headings match the positive-pressure group.
            e.Graphics.DrawString("", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x4 + Tbl2_x8) / 2, (Tbl2_y0 + Tbl2_y1) / 2, stringFormat1)
            ' These sub-headings fill the one remaining group. The zero-width groups 1 and 2 get
            ' no headings.
            e.Graphics.DrawString("設計荷重", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x4 + Tbl2_x5) / 2, (Tbl2_y1 + Tbl2_y2) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x5 + Tbl2_x6) / 2, (Tbl2_y1 + Tbl2_y2) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x6 + Tbl2_x7) / 2, (Tbl2_y1 + Tbl2_y2) / 2, stringFormat1)
            If My.Forms.WelbeRa.Siji_No = 1 Or My.Forms.WelbeRa.Siji_No = 2 Then
                e.Graphics.DrawString("参考）", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x7 + Tbl2_x8) / 2, (Tbl2_y1 + Tbl2_y2 - Tbl2_row_h / 2) / 2, stringFormat1)
                e.Graphics.DrawString("たわみ", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x7 + Tbl2_x8) / 2, (Tbl2_y1 + Tbl2_y2 + Tbl2_row_h / 2) / 2, stringFormat1)
            End If
            ' Units for the single group follow the same superscript placement.
            e.Graphics.DrawString("[N/m  ]", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x4 + Tbl2_x5) / 2, (Tbl2_y2 + Tbl2_y3) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(GaiyouWeb, Font7Sai), Brushes.Black, (Tbl2_x4 + Tbl2_x5) / 2 + 3 * FontGS, (Tbl2_y2 + Tbl2_y3) / 2 + FontGR, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x5 + Tbl2_x6) / 2, (Tbl2_y2 + Tbl2_y3) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(GaiyouWeb, Font7Sai), Brushes.Black, (Tbl2_x5 + Tbl2_x6) / 2 + 3 * FontGS, (Tbl2_y2 + Tbl2_y3) / 2 + FontGR, stringFormat1)
            ' Deflection units still depend only on Siji_No, not on the flag.
            If My.Forms.WelbeRa.Siji_No = 1 Or My.Forms.WelbeRa.Siji_No = 2 Then
                e.Graphics.DrawString("[mm]", New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x7 + Tbl2_x8) / 2, (Tbl2_y2 + Tbl2_y3) / 2, stringFormat1)
            End If
        End If

        ' The y1 rule starts at x2, so "＃" and the floor heading are not split.
        e.Graphics.DrawLine(Pen_05, Tbl2_x1, Tbl2_y0, Tbl2_x16, Tbl2_y0)  '横線
        e.Graphics.DrawLine(Pen_05, Tbl2_x2, Tbl2_y1, Tbl2_x16, Tbl2_y1) '横線
        ' No rule is drawn at y2, so in every column the sub-heading and its unit share one cell.
        e.Graphics.DrawLine(Pen_05, Tbl2_x1, Tbl2_y3, Tbl2_x16, Tbl2_y3) '横線

        ' hb1 starts at 0 on every call and is set only inside the loop below.
        Dim hb1 As Single
        ' This loop does no range calculation of its own. It depends on ns and ne having already
        ' been set for this page in the table 1 block above, so both tables always show the same rows
        ' on a page. ns and ne are not local, so running this before the table 1 block would reuse
        ' values left by the previous call.
        For i As Integer = ns To ne
            ' nnn is recomputed for table 2 because table 1's loop left it at the last row's
            ' position.
            nnn = i - ns + 1
            ' The cell centre is the midpoint of the row band. With Tbl2_row_h = 25.6 the text is
            ' 12.8 below the row's top rule.
            e.Graphics.DrawString(i, New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x0 + Tbl2_x1) / 2, (Tbl2_y3 + (nnn - 1) * Tbl2_row_h + Tbl2_y3 + nnn * Tbl2_row_h) / 2, stringFormat1)
            ' The floor label is the same dispW_kaisuu entry that table 1 prints for this row.
            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_kaisuu(i), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x1 + Tbl2_x2) / 2, (Tbl2_y3 + (nnn - 1) * Tbl2_row_h + Tbl2_y3 + nnn * Tbl2_row_h) / 2, stringFormat1)
            If My.Forms.WelbeRa.Siji_No = 1 Or My.Forms.WelbeRa.Siji_No = 2 Then
                ' The swap matches the one in table 1's two-group layout, so both tables show the
                ' same entry under the same heading.
                e.Graphics.DrawString(My.Forms.WelbeRa.dispW_K_G_size(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x2 + Tbl2_x3) / 2, (Tbl2_y3 + (nnn - 1) * Tbl2_row_h + Tbl2_y3 + nnn * Tbl2_row_h) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.dispW_K_G_size(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x3 + Tbl2_x4) / 2, (Tbl2_y3 + (nnn - 1) * Tbl2_row_h + Tbl2_y3 + nnn * Tbl2_row_h) / 2, stringFormat1)
            Else
                ' Siji_No 0 and 3 to 6 print entry 0 then entry 1.
                e.Graphics.DrawString(My.Forms.WelbeRa.dispW_K_G_size(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x2 + Tbl2_x3) / 2, (Tbl2_y3 + (nnn - 1) * Tbl2_row_h + Tbl2_y3 + nnn * Tbl2_row_h) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.dispW_K_G_size(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x3 + Tbl2_x4) / 2, (Tbl2_y3 + (nnn - 1) * Tbl2_row_h + Tbl2_y3 + nnn * Tbl2_row_h) / 2, stringFormat1)
            End If
            ' The second index selects the load group: 0 positive, 1 general negative, 2 corner
            ' negative.
            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_Sekkei_Fuuatsu(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x4 + Tbl2_x5) / 2, (Tbl2_y3 + (nnn - 1) * Tbl2_row_h + Tbl2_y3 + nnn * Tbl2_row_h) / 2, stringFormat1)
            ' Allowable loads are read per group index, like the design loads.
            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_KyoyoKajyu_wall(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x5 + Tbl2_x6) / 2, (Tbl2_y3 + (nnn - 1) * Tbl2_row_h + Tbl2_y3 + nnn * Tbl2_row_h) / 2, stringFormat1)
            ' The judgment text for group 0 is printed whatever the flag.
            e.Graphics.DrawString(My.Forms.WelbeRa.dispW_AvailJudge_wall(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x6 + Tbl2_x7) / 2, (Tbl2_y3 + (nnn - 1) * Tbl2_row_h + Tbl2_y3 + nnn * Tbl2_row_h) / 2, stringFormat1)
            If My.Forms.WelbeRa.Siji_No = 1 Or My.Forms.WelbeRa.Siji_No = 2 Then
                ' Deflection for group 0 only prints for Siji_No 1 or 2.
                e.Graphics.DrawString(My.Forms.WelbeRa.dispW_DISP_max(i, 0), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x7 + Tbl2_x8) / 2, (Tbl2_y3 + (nnn - 1) * Tbl2_row_h + Tbl2_y3 + nnn * Tbl2_row_h) / 2, stringFormat1)
            End If
            ' With Wind_load_set_Flag set, only group 0 is printed.
            If Not My.Forms.WelbeRa.Wind_load_set_Flag Then
                ' Groups 1 and 2 are read only when the flag is clear, because their columns have
                ' zero width otherwise.
                e.Graphics.DrawString(My.Forms.WelbeRa.dispW_Sekkei_Fuuatsu(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x8 + Tbl2_x9) / 2, (Tbl2_y3 + (nnn - 1) * Tbl2_row_h + Tbl2_y3 + nnn * Tbl2_row_h) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.dispW_KyoyoKajyu_wall(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x9 + Tbl2_x10) / 2, (Tbl2_y3 + (nnn - 1) * Tbl2_row_h + Tbl2_y3 + nnn * Tbl2_row_h) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.dispW_AvailJudge_wall(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x10 + Tbl2_x11) / 2, (Tbl2_y3 + (nnn - 1) * Tbl2_row_h + Tbl2_y3 + nnn * Tbl2_row_h) / 2, stringFormat1)
                If My.Forms.WelbeRa.Siji_No = 1 Or My.Forms.WelbeRa.Siji_No = 2 Then
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_DISP_max(i, 1), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x11 + Tbl2_x12) / 2, (Tbl2_y3 + (nnn - 1) * Tbl2_row_h + Tbl2_y3 + nnn * Tbl2_row_h) / 2, stringFormat1)
                End If
                ' The corner group uses index 2 of the same arrays.
                e.Graphics.DrawString(My.Forms.WelbeRa.dispW_Sekkei_Fuuatsu(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x12 + Tbl2_x13) / 2, (Tbl2_y3 + (nnn - 1) * Tbl2_row_h + Tbl2_y3 + nnn * Tbl2_row_h) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.dispW_KyoyoKajyu_wall(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x13 + Tbl2_x14) / 2, (Tbl2_y3 + (nnn - 1) * Tbl2_row_h + Tbl2_y3 + nnn * Tbl2_row_h) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.dispW_AvailJudge_wall(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x14 + Tbl2_x15) / 2, (Tbl2_y3 + (nnn - 1) * Tbl2_row_h + Tbl2_y3 + nnn * Tbl2_row_h) / 2, stringFormat1)
                If My.Forms.WelbeRa.Siji_No = 1 Or My.Forms.WelbeRa.Siji_No = 2 Then
                    e.Graphics.DrawString(My.Forms.WelbeRa.dispW_DISP_max(i, 2), New Font(GaiyouWeb, font1), Brushes.Black, (Tbl2_x15 + Tbl2_x16) / 2, (Tbl2_y3 + (nnn - 1) * Tbl2_row_h + Tbl2_y3 + nnn * Tbl2_row_h) / 2, stringFormat1)
                End If
            End If
            ' Each row's bottom rule ends at x16, or at x8 when the flag pulls the negative groups
            ' onto it.
            e.Graphics.DrawLine(Pen_05, Tbl2_x1, Tbl2_y3 + nnn * Tbl2_row_h, Tbl2_x16, Tbl2_y3 + nnn * Tbl2_row_h)  '横線
            ' hb1 is the bottom of the last table 2 row, and the notes below start from it. Like
            ' ht, it stays 0 when no rows are drawn.
            hb1 = Tbl2_y3 + nnn * Tbl2_row_h
        Next
        '----------------------//
        e.Graphics.DrawLine(Pen_05, Tbl2_x1, Tbl2_y0, Tbl2_x1, hb1)  '縦線
        ' Group boundaries x2, x4, x8, x12 and x16 run from y0. Inner columns start at y1 below
        ' the group heading.
        e.Graphics.DrawLine(Pen_05, Tbl2_x2, Tbl2_y0, Tbl2_x2, hb1)  '縦線
        ' The x3 rule starts at y1, below the "ガラス寸法" heading that spans both size columns.
        e.Graphics.DrawLine(Pen_05, Tbl2_x3, Tbl2_y1, Tbl2_x3, hb1)  '縦線
        ' x4 runs from y0 because it is the boundary between the size block and the first load
        ' group.
        e.Graphics.DrawLine(Pen_05, Tbl2_x4, Tbl2_y0, Tbl2_x4, hb1)  '縦線
        e.Graphics.DrawLine(Pen_05, Tbl2_x5, Tbl2_y1, Tbl2_x5, hb1)  '縦線
        e.Graphics.DrawLine(Pen_05, Tbl2_x6, Tbl2_y1, Tbl2_x6, hb1)  '縦線
        ' With Siji_No 0, x7 equals x8, so this rule and the next coincide.
        e.Graphics.DrawLine(Pen_05, Tbl2_x7, Tbl2_y1, Tbl2_x7, hb1)  '縦線
        ' x8 starts at y0 as the boundary between the positive and general negative groups. With
        ' the flag set, x9 to x16 also land here.
        e.Graphics.DrawLine(Pen_05, Tbl2_x8, Tbl2_y0, Tbl2_x8, hb1)  '縦線
        e.Graphics.DrawLine(Pen_05, Tbl2_x9, Tbl2_y1, Tbl2_x9, hb1)  '縦線
        e.Graphics.DrawLine(Pen_05, Tbl2_x10, Tbl2_y1, Tbl2_x10, hb1) '縦線
        e.Graphics.DrawLine(Pen_05, Tbl2_x11, Tbl2_y1, Tbl2_x11, hb1) '縦線
        ' x12 starts at y0 as the boundary between the general and corner negative groups.
        e.Graphics.DrawLine(Pen_05, Tbl2_x12, Tbl2_y0, Tbl2_x12, hb1) '縦線
        e.Graphics.DrawLine(Pen_05, Tbl2_x13, Tbl2_y1, Tbl2_x13, hb1) '縦線
        e.Graphics.DrawLine(Pen_05, Tbl2_x14, Tbl2_y1, Tbl2_x14, hb1) '縦線
        e.Graphics.DrawLine(Pen_05, Tbl2_x15, Tbl2_y1, Tbl2_x15, hb1) '縦線
        ' The right border at x16 runs from y0 like the left group boundaries.
        e.Graphics.DrawLine(Pen_05, Tbl2_x16, Tbl2_y0, Tbl2_x16, hb1) '縦線一番右

        ' The three reference drawings are printed on page 1 only.
        If Page = 1 Then
            '写真貼付位置の決定
            Dim bunnsyo As Single = Tbl1_x18
            ' The drawings go Pic_x_gap (12.8) to the right of whichever table reaches further:
            ' table 1 at x18 or table 2 at x16. Example for Siji_No 0 without Wind_load_set_Flag:
            ' x18 = 618.96 and x16 = 494.8, so the drawings start at 631.76.
            If bunnsyo < Tbl2_x16 Then bunnsyo = Tbl2_x16
            ' The TLG drawing is printed only for Siji_No 0. It goes 12.8 right of Tbl1_x13 at the
            ' height of the header block. In that layout its left edge is at 501.84, past the end
            ' of the header rules at 446.8.
            If My.Forms.WelbeRa.Siji_No = 0 Then
                ' Each PictureBox must hold an image when page 1 prints, because
                ' Graphics.DrawImage throws on a null image. The top edge of this drawing is
                ' msg1_y1 (57.8), level with the first header rule.
                e.Graphics.DrawImage(My.Forms.Result_image.TLGPictureBox.Image, Tbl1_x13 + Pic_x_gap, msg1_y1, XX1, XX2)
            End If

            '開口単位図
            e.Graphics.DrawImage(My.Forms.Result_image.WallPictureBox.Image, bunnsyo + Pic_x_gap, msg1_y1, XX3, XX4)

            'ガラス品種詳細記号
            e.Graphics.DrawImage(My.Forms.Result_image.GlassAbbrWPictureBox.Image, bunnsyo + Pic_x_gap, Tbl1_y0, YY1, YY2)

        End If

        '注意事項ここから----------------------------//
        If Page = 1 Then
            ' The notes start Note_gap_y below the last table 2 row of page 1.
            Dim Msg_Y As Single = Note_gap_y + hb1
            ' Msg_X is the left margin 50, where the section labels start.
            Dim Msg_X As Single = XXX + Note_start_x
            ' i_Y counts note lines. A section label is drawn on the same line as the first note
            ' of its section.
            Dim i_Y As Integer = 0

            '注意事項
            e.Graphics.DrawString("計算方法", New Font(GaiyouWeb, Font3), Brushes.Black, Msg_X, Msg_Y + i_Y * Note_line_h)
            ' Notes(2) is always printed. Siji_No 0 adds Notes(4) and Notes(9), Siji_No 1 or 2
            ' adds Notes(5), and other values add nothing here.
            e.Graphics.DrawString(My.Forms.WelbeRa.Notes(2), New Font(GaiyouWeb, Font3), Brushes.Black, Msg_X + Note_indent, Msg_Y + i_Y * Note_line_h)
            i_Y = i_Y + 1
            ' Example with four rows on page 1: hb1 = 531.4 for Siji_No 0, so the notes start at
            ' 544.2 and move 12.8 down per line.
            If My.Forms.WelbeRa.Siji_No = 0 Then
                ' Siji_No 0 prints two extra method notes, so its notes run to seven lines.
                ' Siji_No 1 or 2 gives six, other values five.
                e.Graphics.DrawString(My.Forms.WelbeRa.Notes(4), New Font(GaiyouWeb, Font3), Brushes.Black, Msg_X + Note_indent, Msg_Y + i_Y * Note_line_h)
                i_Y = i_Y + 1
                ' Each note is one DrawString line. Text longer than the line is not wrapped here.
                e.Graphics.DrawString(My.Forms.WelbeRa.Notes(9), New Font(GaiyouWeb, Font3), Brushes.Black, Msg_X + Note_indent, Msg_Y + i_Y * Note_line_h)
                i_Y = i_Y + 1
            ElseIf My.Forms.WelbeRa.Siji_No = 1 Or My.Forms.WelbeRa.Siji_No = 2 Then
                ' Siji_No 1 and 2 add one method note in place of the two used for Siji_No 0.
                e.Graphics.DrawString(My.Forms.WelbeRa.Notes(5), New Font(GaiyouWeb, Font3), Brushes.Black, Msg_X + Note_indent, Msg_Y + i_Y * Note_line_h)
                i_Y = i_Y + 1
            End If
            ' Notes(10), Notes(14), Notes(18) and Notes(19) are printed for every Siji_No.
            e.Graphics.DrawString(My.Forms.WelbeRa.Notes(10), New Font(GaiyouWeb, Font3), Brushes.Black, Msg_X + Note_indent, Msg_Y + i_Y * Note_line_h)
            ' The "表の見方" label below shares the line that i_Y now points to.
            i_Y = i_Y + 1
            '表の見方
            e.Graphics.DrawString("表の見方", New Font(GaiyouWeb, Font3), Brushes.Black, Msg_X, Msg_Y + i_Y * Note_line_h)
            ' Notes(14) is drawn on the same line as its section label, indented by Note_indent.
            e.Graphics.DrawString(My.Forms.WelbeRa.Notes(14), New Font(GaiyouWeb, Font3), Brushes.Black, Msg_X + Note_indent, Msg_Y + i_Y * Note_line_h)
            ' i_Y now points to the line of the "ご注意" label.
            i_Y = i_Y + 1

            '注意
            e.Graphics.DrawString("ご注意", New Font(GaiyouWeb, Font3), Brushes.Black, Msg_X, Msg_Y + i_Y * Note_line_h)
            ' Notes(18) starts the caution section on the label's line.
            e.Graphics.DrawString(My.Forms.WelbeRa.Notes(18), New Font(GaiyouWeb, Font3), Brushes.Black, Msg_X + Note_indent, Msg_Y + i_Y * Note_line_h)
            i_Y = i_Y + 1
            ' Notes(19) follows on its own line without a label.
            e.Graphics.DrawString(My.Forms.WelbeRa.Notes(19), New Font(GaiyouWeb, Font3), Brushes.Black, Msg_X + Note_indent, Msg_Y + i_Y * Note_line_h)
            ' i_Y is not used after this point on the page.
            i_Y = i_Y + 1
        End If

        ' HasMorePages asks for one more call, which draws the next page. The job ends on the call
        ' where Page reaches np. Every row up to cj is printed only if np is at least the number of
        ' pages the row range below needs.
        If Page < np Then
            ' HasMorePages is read by the printing framework after this handler returns, so
            ' setting it here makes it call the handler again with Page one higher.
            e.HasMorePages = True
        Else
            ' With np = 1 the first call lands here, so a one-page job prints rows 1 to the
            ' smaller of c1 and cj.
            e.HasMorePages = False
            ' Page is set to 0 so the increment below leaves it at 1. The next print job then starts
            ' again with page 1 and its header block, drawings and notes.
            Page = 0
        End If

        ' Advances to the page number of the next call. After the last page this turns the 0 set
        ' above back into 1.
        Page = Page + 1
        '注意事項ここまで----------------------------//

        Pen_1.Dispose()
        Pen_05.Dispose()

    End Sub
End Class
