Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports System
Imports System.Drawing.Printing

Partial Public Class Result_AvailJudge_DPG
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' This method draws the whole report on a single page in a fixed order: the header table, the
    ''' pane table, the positive and negative result tables, the peak coefficient table with its
    ''' pictures, and the notes. It never sets HasMorePages, so that stays false and printing ends
    ''' after this call. With the printer's default page unit, coordinates are in hundredths of an
    ''' inch. The only arithmetic done on data here is the area conversion. Everything else is
    ''' copied from WelbeRa into fixed cells.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' notes_Flag is not declared in this method. It is only ever set to 1 further down, by a
        ' two-pane slot, and it is read when the notes are printed. Resetting it at the start of
        ' every page stops an earlier print that had a two-pane slot from adding Notes(16) to a
        ' report that has none.
        notes_Flag = 0

        ' stringFormat1 centres text both ways, so every table string below is placed by its cell
        ' centre, taken as the average of two edges. For example, (T1_Col0 + T1_Col1) / 2 = (50 +
        ' 69.2) / 2 = 59.6. If this alignment changes, every cell text shifts off centre.
        stringFormat1.Alignment = StringAlignment.Center
        ' LineAlignment is the vertical half of that centring. The y passed as (RowA + RowB) / 2
        ' becomes the middle of the text line, so in a 12.8-high band the text sits 6.4 below the
        ' upper rule.
        stringFormat1.LineAlignment = StringAlignment.Center
        ' stringFormat2 gets only horizontal centring here, and its LineAlignment keeps whatever
        ' value it already held.
        stringFormat2.Alignment = StringAlignment.Center

        ' Almost every width, row height and shift below is a base number times Kaisyo_Base_DB, so
        ' 20 becomes 12.8. Left_Base, Top_Base and the bare +20 and -40 offsets in the peak table
        ' are not scaled. Changing this factor moves those positions out of step with the rest of
        ' the page.
        Dim Kaisyo_Base_DB As Single = 0.64!
        ' NewHalfYosi scales only the font sizes: yosi 6.4, NewBase_UP 5.248, Newtext_Under 5.12
        ' and Base_Under 4.48. The Font constructor used here takes these as points.
        Dim NewHalfYosi As Single = 0.64!

        ' yosi (6.4) is the body size for the title, the header, every table heading and cell, and
        ' both peak tables. Only the superscripts, one roughness name and the notes use other
        ' sizes.
        Dim yosi As Single = 10.0! * NewHalfYosi
        Dim NewBase_UP As Single = 8.2 * NewHalfYosi
        ' Newtext_Under (5.12) is read only by the notes block at the bottom of the page, for both
        ' the group labels and the Notes lines.
        Dim Newtext_Under As Single = 8.0! * NewHalfYosi
        ' Every Font built in this method takes this family name, so changing it here changes all
        ' printed text at once.
        Dim FontName As String = "MS UI Gothic"
        ' Base_Under (4.48) is read only by the raised "2" drawn after the square-metre and N/m²
        ' unit strings, in the pane table and in both result tables.
        Dim Base_Under As Single = 7.0! * NewHalfYosi

        ' Sup_Shift_X (2.56) and Sup_Shift_Y (-1.92) are added to a superscript's centre to move
        ' it right and up. A negative value moves text up because page y grows downward.
        Dim Sup_Shift_X As Single = 4.0! * Kaisyo_Base_DB
        Dim Sup_Shift_Y As Single = -3.0! * Kaisyo_Base_DB
        Dim Name_dots As Single = 20.0! * Kaisyo_Base_DB
        Dim Page_Width As Single = 1030.0! * Kaisyo_Base_DB

        ''*******横座標***************************************
        Dim Left_Base As Single = 50.0!
        ' Everything below is stacked from Top_Base (45). Moving it shifts the whole page,
        ' including the option-2 balcony picture, whose top is computed back to exactly this
        ' value.
        Dim Top_Base As Single = 45.0!
        ' These widths give Head_Col1 = 101.2, Head_Col2 = 229.2 and Head_Right = 446.8, the edges
        ' of the label, item and data columns.
        Dim Head_Name_Width As Single = 80.0! * Kaisyo_Base_DB
        ' The item column is 128 wide, from Head_Col1 (101.2) to Head_Col2 (229.2). Text drawn
        ' from a point with no layout box is not wrapped, so a longer label would run under the
        ' value column.
        Dim Head_Item_Width As Single = 200.0! * Kaisyo_Base_DB
        ' The data column is 217.6 wide and ends at Head_Right = 446.8, which is also where every
        ' header rule stops.
        Dim Head_Data_Width As Single = 340.0! * Kaisyo_Base_DB
        ' Head_Line (12.8) is both the header row height and the step between header lines.
        Dim Head_Line As Single = 20.0! * Kaisyo_Base_DB
        ' Header strings are drawn by their top-left corner with no StringFormat. This 3.2 offset
        ' drops them below the ruled line they follow.
        Dim Text_Offset As Single = 5.0! * Kaisyo_Base_DB

        ' The widths add up so that T1_Col2 = 50 + 80 * 0.64 = 101.2, which equals Head_Col1.
        ' T1_Col11 = 50 + 620 * 0.64 = 446.8, which equals Head_Right. The pane table's vertical
        ' lines therefore continue the header table's edges, and changing any of the first eleven
        ' widths breaks that alignment.
        Dim T1_Left_Offset As Single = 0.0! * Kaisyo_Base_DB
        ' T1_Gap (12.8) is the unruled space between the header's bottom rule at Head_Row12
        ' (198.6) and the pane table's top rule at T1_Row0 (211.4).
        Dim T1_Gap As Single = 20.0! * Kaisyo_Base_DB
        ' T1_Line (12.8) is one sub-row of the pane table. A slot is three of them, 38.4 tall, and
        ' the heading block above the slots is also three.
        Dim T1_Line As Single = 20.0! * Kaisyo_Base_DB
        ' The No. column is 19.2 wide, from 50 to 69.2, and slot numbers are centred at x 59.6.
        Dim T1_width_1 As Single = 30.0! * Kaisyo_Base_DB
        ' Widths 2 to 4 (32 each) are the two edge lengths and the area. T1_Col1 to T1_Col4
        ' therefore runs from 69.2 to 165.2, with cell centres at 85.2, 117.2 and 149.2.
        Dim T1_width_2 As Single = 50.0! * Kaisyo_Base_DB
        Dim T1_width_3 As Single = 50.0! * Kaisyo_Base_DB
        Dim T1_width_4 As Single = 50.0! * Kaisyo_Base_DB
        ' Widths 5 to 7 (51.2, 25.6, 51.2) make up the outdoor area, 165.2 to 293.2. Slot text is
        ' centred on T1_Col4 to T1_Col5 at 190.8, which is left of the area's middle at 229.2,
        ' where the heading sits.
        Dim T1_width_5 As Single = 80.0! * Kaisyo_Base_DB
        Dim T1_width_6 As Single = 40.0! * Kaisyo_Base_DB
        Dim T1_width_7 As Single = 80.0! * Kaisyo_Base_DB
        ' T1_width_8 (25.6) is the gap column, 293.2 to 318.8. The gap letter, the air thickness
        ' and the heading dash are all centred at 306.0.
        Dim T1_width_8 As Single = 40.0! * Kaisyo_Base_DB
        ' Widths 9 to 11 mirror 5 to 7 for the indoor pane: 318.8 to 446.8. Indoor slot text is
        ' centred on T1_Col8 to T1_Col9 at 344.4.
        Dim T1_width_9 As Single = 80.0! * Kaisyo_Base_DB
        Dim T1_width_10 As Single = 40.0! * Kaisyo_Base_DB
        Dim T1_width_11 As Single = 80.0! * Kaisyo_Base_DB
        ' The support-count column is 32 wide, from 446.8 to 478.8. T1_Col12 (478.8) is also the
        ' base of Peak_Col0, so widening any T1 column moves the peak table and the pictures to
        ' the right.
        Dim T1_width_12 As Single = 50.0! * Kaisyo_Base_DB
        ' T1_width_13 is the footnote-mark column. No line is ever drawn at T1_Col13, so the marks
        ' sit outside the ruled table.
        Dim T1_width_13 As Single = 40.0! * Kaisyo_Base_DB

        ' Each result block is load, hole stress, edge stress, deflection and judgement (60, 60,
        ' 60, 60 and 40). That is 280 * 0.64 = 179.2 wide. Block 1 runs from T2_Col1 to T2_Col6
        ' (69.2 to 248.4), block 2 from T2_Col6 to T2_Col11 (to 427.6), and block 3 from T2_Col11
        ' to T2_Col16 (to 606.8).
        Dim T2_Left_Offset As Single = 0.0! * Kaisyo_Base_DB
        ' T2_Gap (12.8) separates the pane table's bottom rule, T1_Row18 (441.8), from the result
        ' table's top rule.
        Dim T2_Gap As Single = 20.0! * Kaisyo_Base_DB
        ' T2_Line (12.8) is one result row. Each slot takes two: the upper holds the values and
        ' the lower holds the parenthesised KY values.
        Dim T2_Line As Single = 20.0! * Kaisyo_Base_DB
        Dim Left_clum_data2 As Single = 5.0! * Kaisyo_Base_DB
        Dim Left_clum_data3 As Single = 5.0! * Kaisyo_Base_DB
        ' The No. column is again 19.2 wide, so T2_Col1 = 69.2 matches T1_Col1, and the number
        ' columns of both tables share their right rule.
        Dim T2_width_1 As Single = 30.0! * Kaisyo_Base_DB
        Dim T2_width_2 As Single = 60.0! * Kaisyo_Base_DB
        Dim T2_width_3 As Single = 60.0! * Kaisyo_Base_DB
        Dim T2_width_4 As Single = 60.0! * Kaisyo_Base_DB
        Dim T2_width_5 As Single = 60.0! * Kaisyo_Base_DB
        ' Each 25.6-wide judgement column closes a block. T2_Col6, T2_Col11 and T2_Col16 are the
        ' block boundaries, and together with T2_Col0 and T2_Col1 they are the only verticals that
        ' start at Row0 and Row15.
        Dim T2_width_6 As Single = 40.0! * Kaisyo_Base_DB
        Dim T2_width_7 As Single = 60.0! * Kaisyo_Base_DB
        Dim T2_width_8 As Single = 60.0! * Kaisyo_Base_DB
        Dim T2_width_9 As Single = 60.0! * Kaisyo_Base_DB
        Dim T2_width_10 As Single = 60.0! * Kaisyo_Base_DB
        Dim T2_width_11 As Single = 40.0! * Kaisyo_Base_DB
        ' Widths 12 to 16 add the third block, which is filled and ruled only when OptSelected_No
        ' is 2. With option 1 the table ends at T2_Col11 = 427.6.
        Dim T2_width_12 As Single = 60.0! * Kaisyo_Base_DB
        Dim T2_width_13 As Single = 60.0! * Kaisyo_Base_DB
        Dim T2_width_14 As Single = 60.0! * Kaisyo_Base_DB
        Dim T2_width_15 As Single = 60.0! * Kaisyo_Base_DB
        Dim T2_width_16 As Single = 40.0! * Kaisyo_Base_DB

        ''横幅設定
        Dim clum_width_1 As Single = 700.0! * Kaisyo_Base_DB
        ' clum_width_2 (115.2) is read only as the offset from Top_Base to the option-2 peak
        ' table, so that table starts at 45 + 115.2 = 160.2.
        Dim clum_width_2 As Single = 180.0! * Kaisyo_Base_DB
        ' clum_width_3 (12.8) is the row height of both peak tables. It equals Head_Line and
        ' T1_Line, which keeps peak rows level with the header rows.
        Dim clum_width_3 As Single = 20.0! * Kaisyo_Base_DB
        Dim clum_width_4 As Single = 5.0! * Kaisyo_Base_DB
        ' clum_width_5 (64) is the first peak column. Option 1 narrows it by 40, and option 2 uses
        ' it whole.
        Dim clum_width_5 As Single = 100.0! * Kaisyo_Base_DB
        ' Widths 6 to 8 are each 38.4, one coefficient column apiece. Option 1 draws two of these
        ' columns and option 2 draws three.
        Dim clum_width_6 As Single = 60.0! * Kaisyo_Base_DB
        Dim clum_width_7 As Single = 60.0! * Kaisyo_Base_DB
        Dim clum_width_8 As Single = 60.0! * Kaisyo_Base_DB

        ' CInt rounds each scaled size to the nearest whole number: 216.32 becomes 216, 128 stays
        ' 128, 186.88 becomes 187, 84.48 becomes 84, 240 * 0.64 = 153.6 becomes 154, and 230.4
        ' becomes 230. All six are used only as width or height arguments of DrawImage below.
        Dim mato_wid As Integer = CInt(338.0! * Kaisyo_Base_DB)
        ' mato_H (128) is the height of the picture drawn right of the result table in option 1,
        ' and mato_wid (216) is its width.
        Dim mato_H As Integer = CInt(200.0! * Kaisyo_Base_DB)
        ' mato_rad (187) and mato_Org_X (84) are the width and height of the option-2 balcony
        ' picture.
        Dim mato_rad As Integer = CInt(292.0! * Kaisyo_Base_DB)
        Dim mato_Org_X As Integer = CInt(132.0! * Kaisyo_Base_DB)
        Dim mato_Org_Y As Integer = CInt(240.0! * Kaisyo_Base_DB)
        Dim Sym_TransewX As Integer = CInt(360.0! * Kaisyo_Base_DB)

        Dim Notes_Left_Offset As Single = 0.0! * Kaisyo_Base_DB
        ' The notes start 12.8 below the result table's last rule.
        Dim Notes_Top_Gap As Single = 20.0! * Kaisyo_Base_DB
        ' Each note line advances by 12.8, the same step as a table row.
        Dim Inc_Text_y As Single = 20.0! * Kaisyo_Base_DB
        ' Note labels are drawn at x 50 and note text at 50 + 44.8 = 94.8.
        Dim Inc_Text_x As Single = 70.0! * Kaisyo_Base_DB

        '''################見出し行座標系###################################
        Dim Head_Row1 As Single = Top_Base + (1 * Head_Line)
        ' Head_RowN = 45 + N * 12.8, so Head_Row12 = 198.6 is the bottom line of the header.
        Dim Head_Row2 As Single = Top_Base + (2 * Head_Line)
        ' Rows 3 to 12 land at 83.4, 96.2, 109, 121.8, 134.6, 147.4, 160.2, 173, 185.8 and 198.6.
        Dim Head_Row3 As Single = Top_Base + (3 * Head_Line)
        Dim Head_Row4 As Single = Top_Base + (4 * Head_Line)
        Dim Head_Row5 As Single = Top_Base + (5 * Head_Line)
        Dim Head_Row6 As Single = Top_Base + (6 * Head_Line)
        Dim Head_Row7 As Single = Top_Base + (7 * Head_Line)
        Dim Head_Row8 As Single = Top_Base + (8 * Head_Line)
        Dim Head_Row9 As Single = Top_Base + (9 * Head_Line)
        Dim Head_Row10 As Single = Top_Base + (10 * Head_Line)
        Dim Head_Row11 As Single = Top_Base + (11 * Head_Line)
        Dim Head_Row12 As Single = Top_Base + (12 * Head_Line)
        ' Head_Col1 = 50 + 51.2 = 101.2. Values for rows 1 to 3 and sub-item labels for rows 4 to
        ' 11 start here, and rows 5 to 11 are ruled from here.
        Dim Head_Col1 As Single = Left_Base + Head_Name_Width
        ' Head_Col2 = 101.2 + 128 = 229.2 is where values for rows 4 to 11 start. Rows 1 to 3 have
        ' no item column, so their values start at Head_Col1 instead.
        Dim Head_Col2 As Single = Head_Col1 + Head_Item_Width
        ' Head_Right (446.8) is the right end of every header rule. No vertical rules are drawn in
        ' the header, so its columns show only through where text starts.
        Dim Head_Right As Single = Head_Col2 + Head_Data_Width

        ' The building name is appended directly after the fixed title with no separator. This
        ' line is drawn at Top_Base, above Head_Row1, which is the first ruled line.
        e.Graphics.DrawString("板ガラスの耐風圧検討" & WelbeRa.Bldg_name, New System.Drawing.Font(FontName, yosi), Brushes.Black, Left_Base, Top_Base + Text_Offset)
        ' Header labels are drawn at Left_Base, Text_Offset below their row's rule. This label is
        ' at (50, 61.0), just under the rule at Head_Row1 = 57.8.
        e.Graphics.DrawString("検討部位", New System.Drawing.Font(FontName, yosi), Brushes.Black, Left_Base, Head_Row1 + Text_Offset)
        ' Rows 1 to 3 each hold one label at 50 and one value at Head_Col1. The rules between them
        ' are the thinner 0.5 lines.
        e.Graphics.DrawString("支持方法", New System.Drawing.Font(FontName, yosi), Brushes.Black, Left_Base, Head_Row2 + Text_Offset)
        e.Graphics.DrawString("計算内容", New System.Drawing.Font(FontName, yosi), Brushes.Black, Left_Base, Head_Row3 + Text_Offset)
        ' The design-load label is drawn once, in the left column at Head_Row4. Rows 5 to 11 are
        ' its sub-items, placed in the Head_Col1 column.
        e.Graphics.DrawString("設計荷重", New System.Drawing.Font(FontName, yosi), Brushes.Black, Left_Base, Head_Row4 + Text_Offset)
        ' The first sub-item shares the design-load row but sits one column right, at 101.2. Its
        ' value is drawn at Head_Col2 further down.
        e.Graphics.DrawString("建設予定地", New System.Drawing.Font(FontName, yosi), Brushes.Black, Head_Col1, Head_Row4 + Text_Offset)
        e.Graphics.DrawString("基準風速", New System.Drawing.Font(FontName, yosi), Brushes.Black, Head_Col1, Head_Row5 + Text_Offset)
        e.Graphics.DrawString("建物の型", New System.Drawing.Font(FontName, yosi), Brushes.Black, Head_Col1, Head_Row6 + Text_Offset)
        e.Graphics.DrawString("建物の高さと軒の高さとの平均H", New System.Drawing.Font(FontName, yosi), Brushes.Black, Head_Col1, Head_Row7 + Text_Offset)
        e.Graphics.DrawString("建物の短辺長さb", New System.Drawing.Font(FontName, yosi), Brushes.Black, Head_Col1, Head_Row8 + Text_Offset)
        ' Only OptSelected_No 1 prints a label and a value in row 9. For 2 the row stays blank,
        ' and for any other value both calls are skipped.
        If (WelbeRa.OptSelected_No = 1) Then
            ' Only option 1 draws this label. The matching value is drawn by the Haba2 branch
            ' below under the same condition.
            e.Graphics.DrawString("建物の長辺長さb'", New System.Drawing.Font(FontName, yosi), Brushes.Black, Head_Col1, Head_Row9 + Text_Offset)
        ElseIf (WelbeRa.OptSelected_No = 2) Then
            ' Drawing an empty string leaves row 9 blank for option 2. The thin rules above and
            ' below it are still drawn, so the row shows as an empty line.
            e.Graphics.DrawString("", New System.Drawing.Font(FontName, yosi), Brushes.Black, Head_Col1, Head_Row9 + Text_Offset)
        End If
        ' Rows 10 and 11 are labelled for every option, unlike row 9.
        e.Graphics.DrawString("地表面粗度区分", New System.Drawing.Font(FontName, yosi), Brushes.Black, Head_Col1, Head_Row10 + Text_Offset)
        e.Graphics.DrawString("再現期間", New System.Drawing.Font(FontName, yosi), Brushes.Black, Head_Col1, Head_Row11 + Text_Offset)

        ' Each name array is indexed by the matching number in WelbeRa, so each array must hold an
        ' entry at that number.
        e.Graphics.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New System.Drawing.Font(FontName, yosi), Brushes.Black, Head_Col1, Head_Row1 + Text_Offset)
        ' Siji_No also chooses the pane table's size headings further down, so the printed support
        ' method and those headings come from the same number.
        e.Graphics.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New System.Drawing.Font(FontName, yosi), Brushes.Black, Head_Col1, Head_Row2 + Text_Offset)
        ' Cal_No is read only here, to choose the name shown in row 3.
        e.Graphics.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New System.Drawing.Font(FontName, yosi), Brushes.Black, Head_Col1, Head_Row3 + Text_Offset)

        ' Hi and Haba are formatted with Format2. V0 below is concatenated as it stands.
        Dim Hi_text As String = Format(WelbeRa.Hi, WelbeRa.Format2)
        ' Both header dimensions, and Haba2 below, use the Format2 string, so changing Format2
        ' changes the decimals of all three together.
        Dim Haba_text As String = Format(WelbeRa.Haba, WelbeRa.Format2)

        ' When V0_set_Flag is false the location cell shows "-" instead of the prefecture and
        ' city.
        If WelbeRa.V0_set_Flag Then
            ' The prefecture and city are joined with one space in a single cell at (229.2, 99.4).
            e.Graphics.DrawString(WelbeRa.disp_pref & " " & WelbeRa.disp_city, New System.Drawing.Font(FontName, yosi), Brushes.Black, Head_Col2, Head_Row4 + Text_Offset)
        Else
            ' A single dash fills the cell so that the location row is not left empty.
            e.Graphics.DrawString("-", New System.Drawing.Font(FontName, yosi), Brushes.Black, Head_Col2, Head_Row4 + Text_Offset)
        End If
        ' V0 is concatenated as it stands, so it prints however it converts to text, followed by
        ' two spaces and the unit.
        e.Graphics.DrawString(WelbeRa.V0 & "  [m/sec]", New System.Drawing.Font(FontName, yosi), Brushes.Black, Head_Col2, Head_Row5 + Text_Offset)
        e.Graphics.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New System.Drawing.Font(FontName, yosi), Brushes.Black, Head_Col2, Head_Row6 + Text_Offset)
        ' The unit follows after two spaces, so the value and "[m]" are drawn as one string
        ' starting at Head_Col2.
        e.Graphics.DrawString(Hi_text & "  [m]", New System.Drawing.Font(FontName, yosi), Brushes.Black, Head_Col2, Head_Row7 + Text_Offset)
        e.Graphics.DrawString(Haba_text & "  [m]", New System.Drawing.Font(FontName, yosi), Brushes.Black, Head_Col2, Head_Row8 + Text_Offset)

        ' Haba2_text is assigned and read only inside the option 1 branch.
        Dim Haba2_text As String
        ' This is the same OptSelected_No test as the label branch above, so the label and its
        ' value appear together, with the value at (229.2, 163.4).
        If (WelbeRa.OptSelected_No = 1) Then
            Haba2_text = Format(WelbeRa.Haba2, WelbeRa.Format2)
            e.Graphics.DrawString(Haba2_text & "  [m]", New System.Drawing.Font(FontName, yosi), Brushes.Black, Head_Col2, Head_Row9 + Text_Offset)
        ElseIf (WelbeRa.OptSelected_No = 2) Then
            ' As in the label column, option 2 draws an empty string at this position.
            e.Graphics.DrawString("", New System.Drawing.Font(FontName, yosi), Brushes.Black, Head_Col2, Head_Row9 + Text_Offset)
        End If

        ' Only Sodo_No = 1 uses the smaller NewBase_UP size (5.248 against 6.4). Every other entry
        ' uses yosi.
        If (WelbeRa.Sodo_No = 1) Then
            e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New System.Drawing.Font(FontName, NewBase_UP), Brushes.Black, Head_Col2, Head_Row10 + Text_Offset)
        Else
            e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New System.Drawing.Font(FontName, yosi), Brushes.Black, Head_Col2, Head_Row10 + Text_Offset)
        End If

        ' When RepPer_Flag is set the cell shows the named entry Sai_Name(Sai_No). Otherwise it
        ' shows the text in sai_dir.
        If WelbeRa.RepPer_Flag Then
            e.Graphics.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New System.Drawing.Font(FontName, yosi), Brushes.Black, Head_Col2, Head_Row11 + Text_Offset)
        Else
            e.Graphics.DrawString(WelbeRa.sai_dir, New System.Drawing.Font(FontName, yosi), Brushes.Black, Head_Col2, Head_Row11 + Text_Offset)
        End If

        '''''''表の枠組み（横線)の作成部分（Black, 0.5f)内の浮動小数点は横線の太さ
        e.Graphics.DrawLine(New Pen(Color.Black, 1.0!), Left_Base, Head_Row1, Head_Right, Head_Row1)
        ' The lines at Head_Row1, Head_Row4 and Head_Row12 are 1.0 thick and span from Left_Base.
        ' They frame the upper block and the design-load block.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), Left_Base, Head_Row2, Head_Right, Head_Row2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), Left_Base, Head_Row3, Head_Right, Head_Row3)
        e.Graphics.DrawLine(New Pen(Color.Black, 1.0!), Left_Base, Head_Row4, Head_Right, Head_Row4)
        ' Rows 5 to 11 start at Head_Col1, so the left label cell of the design-load block stays
        ' one merged cell.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), Head_Col1, Head_Row5, Head_Right, Head_Row5)
        ' Rows 4 to 11 hold eight sub-items, and these seven thin rules at Head_Row5 to Head_Row11
        ' separate them.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), Head_Col1, Head_Row6, Head_Right, Head_Row6)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), Head_Col1, Head_Row7, Head_Right, Head_Row7)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), Head_Col1, Head_Row8, Head_Right, Head_Row8)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), Head_Col1, Head_Row9, Head_Right, Head_Row9)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), Head_Col1, Head_Row10, Head_Right, Head_Row10)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), Head_Col1, Head_Row11, Head_Right, Head_Row11)
        ' This bottom rule at 198.6 is also where Peak_Row7 falls in option 1 and Peak_Row3 in
        ' option 2, so both peak tables close on the same line as the header.
        e.Graphics.DrawLine(New Pen(Color.Black, 1.0!), Left_Base, Head_Row12, Head_Right, Head_Row12)

        '''################ガラス表の行座標系###################################
        Dim T1_Row0 As Single = Head_Row12 + T1_Gap
        ' T1_Row0 = Head_Row12 + T1_Gap = 211.4. The slot with k = n uses Row(3+3n) to Row(6+3n),
        ' and T1_Row18 = 441.8. Only the rows that are used as line positions or cell bounds are
        ' declared here. The middle sub-row bounds are rebuilt inline from T1_Line.
        Dim T1_Row1 As Single = T1_Row0 + (1 * T1_Line)
        Dim T1_Row2 As Single = T1_Row0 + (2 * T1_Line)
        ' T1_Row3 = 211.4 + 38.4 = 249.8 closes the heading block and opens slot 1.
        Dim T1_Row3 As Single = T1_Row0 + (3 * T1_Line)
        ' Row5 (275.4) is the top of slot 1's thickness sub-row. It is used only as a text bound
        ' and is never ruled.
        Dim T1_Row5 As Single = T1_Row0 + (5 * T1_Line)
        ' Row6 (288.2) both closes slot 1 and opens slot 2, so each slot shares its boundary with
        ' the next.
        Dim T1_Row6 As Single = T1_Row0 + (6 * T1_Line)
        Dim T1_Row8 As Single = T1_Row0 + (8 * T1_Line)
        Dim T1_Row9 As Single = T1_Row0 + (9 * T1_Line)
        ' Rows 11, 14 and 17 (352.2, 390.6 and 429.0) are the thickness sub-row tops for slots 3
        ' to 5, as Row5 and Row8 are for slots 1 and 2.
        Dim T1_Row11 As Single = T1_Row0 + (11 * T1_Line)
        Dim T1_Row12 As Single = T1_Row0 + (12 * T1_Line)
        Dim T1_Row14 As Single = T1_Row0 + (14 * T1_Line)
        Dim T1_Row15 As Single = T1_Row0 + (15 * T1_Line)
        Dim T1_Row17 As Single = T1_Row0 + (17 * T1_Line)
        ' T1_Row18 (441.8) is where every vertical rule of the pane table ends, and T2_Row0 is
        ' measured from it.
        Dim T1_Row18 As Single = T1_Row0 + (18 * T1_Line)

        ' With T1_Left_Offset zero, the pane table starts at Left_Base = 50, the same left edge as
        ' the header and the result tables.
        Dim T1_Col0 As Single = Left_Base + T1_Left_Offset
        Dim T1_Col1 As Single = T1_Col0 + T1_width_1
        Dim T1_Col2 As Single = T1_Col1 + T1_width_2
        Dim T1_Col3 As Single = T1_Col2 + T1_width_3
        Dim T1_Col4 As Single = T1_Col3 + T1_width_4
        ' T1_Col5 (216.4) serves only as the right bound when outdoor text is centred at (165.2 +
        ' 216.4) / 2 = 190.8.
        Dim T1_Col5 As Single = T1_Col4 + T1_width_5
        Dim T1_Col6 As Single = T1_Col5 + T1_width_6
        Dim T1_Col7 As Single = T1_Col6 + T1_width_7
        ' T1_Col8 (318.8) starts the indoor area, and T1_Col9 (370.0) bounds the indoor text,
        ' which is centred at 344.4.
        Dim T1_Col8 As Single = T1_Col7 + T1_width_8
        Dim T1_Col9 As Single = T1_Col8 + T1_width_9
        Dim T1_Col10 As Single = T1_Col9 + T1_width_10
        Dim T1_Col11 As Single = T1_Col10 + T1_width_11
        Dim T1_Col12 As Single = T1_Col11 + T1_width_12
        ' T1_Col13 = 478.8 + 25.6 = 504.4 bounds the footnote marks, which are centred at 491.6.
        Dim T1_Col13 As Single = T1_Col12 + T1_width_13

        ' The column header "No." is centred over all three heading rows, Row0 to Row3.
        e.Graphics.DrawString("No.", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col0 + T1_Col1) / 2, (T1_Row0 + T1_Row3) / 2, stringFormat1)
        ' The numbers 1 to 5 are always printed, even when a slot's Calc_Flag is not 1. Empty
        ' slots stay numbered and ruled.
        e.Graphics.DrawString("1", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col0 + T1_Col1) / 2, (T1_Row3 + T1_Row6) / 2, stringFormat1)
        ' Slots 2 to 5 are numbered at y 307.4, 345.8, 384.2 and 422.6, the middles of their
        ' 38.4-high bands.
        e.Graphics.DrawString("2", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col0 + T1_Col1) / 2, (T1_Row6 + T1_Row9) / 2, stringFormat1)
        e.Graphics.DrawString("3", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col0 + T1_Col1) / 2, (T1_Row9 + T1_Row12) / 2, stringFormat1)
        e.Graphics.DrawString("4", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col0 + T1_Col1) / 2, (T1_Row12 + T1_Row15) / 2, stringFormat1)
        e.Graphics.DrawString("5", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col0 + T1_Col1) / 2, (T1_Row15 + T1_Row18) / 2, stringFormat1)

        ' The size heading spans three columns, from 69.2 to 165.2. It is centred at 117.2 and
        ' occupies only the first heading row, Row0 to Row1.
        e.Graphics.DrawString("ガラス寸法", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col1 + T1_Col4) / 2, (T1_Row0 + T1_Row1) / 2, stringFormat1)
        ' When Siji_No is 1 or 2 the two size columns are headed as free edge and supported edge.
        ' Otherwise they are headed as width and height.
        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
            ' Under supports 1 and 2 the first size column is headed as the free edge and the
            ' second as the supported edge. K_G_Size indexes 0 and 1 fill those same two columns
            ' in every case.
            e.Graphics.DrawString("フリー辺", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col1 + T1_Col2) / 2, (T1_Row1 + T1_Row2) / 2, stringFormat1)
            e.Graphics.DrawString("支持辺", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col2 + T1_Col3) / 2, (T1_Row1 + T1_Row2) / 2, stringFormat1)
        Else
            e.Graphics.DrawString("幅", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col1 + T1_Col2) / 2, (T1_Row1 + T1_Row2) / 2, stringFormat1)
            e.Graphics.DrawString("高さ", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col2 + T1_Col3) / 2, (T1_Row1 + T1_Row2) / 2, stringFormat1)
        End If
        ' The area heading is the same for every support method.
        e.Graphics.DrawString("面積", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col3 + T1_Col4) / 2, (T1_Row1 + T1_Row2) / 2, stringFormat1)
        ' Units for the two edges sit in the third heading row, at y (237.0 + 249.8) / 2 = 243.4.
        e.Graphics.DrawString("[mm]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col1 + T1_Col2) / 2, (T1_Row2 + T1_Row3) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col2 + T1_Col3) / 2, (T1_Row2 + T1_Row3) / 2, stringFormat1)
        e.Graphics.DrawString("[m  ]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col3 + T1_Col4) / 2, (T1_Row2 + T1_Row3) / 2, stringFormat1)
        ' This draws the superscript "2" of the m² unit. The two spaces in "[m  ]" on the line
        ' above leave room for it. The "2" uses the same centre as that string, but in the smaller
        ' Base_Under size (4.48). It is shifted Sup_Shift_X = 2.56 to the right and Sup_Shift_Y =
        ' -1.92 upward. If the unit text or its font size changes, these shifts must be retuned
        ' together with it.
        e.Graphics.DrawString("2", New System.Drawing.Font(FontName, Base_Under), Brushes.Black, (T1_Col3 + T1_Col4) / 2 + Sup_Shift_X, (T1_Row2 + T1_Row3) / 2 + Sup_Shift_Y, stringFormat1)
        ' The make-up heading spans T1_Col4 to T1_Col11. Below it, outdoor spans T1_Col4 to
        ' T1_Col7, the gap spans T1_Col7 to T1_Col8, and indoor spans T1_Col8 to T1_Col11.
        e.Graphics.DrawString("ガラス構成", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col11) / 2, (T1_Row0 + T1_Row1) / 2, stringFormat1)
        ' This explanatory line fills the middle heading row across the whole make-up span,
        ' centred at (165.2 + 446.8) / 2 = 306.0.
        e.Graphics.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col11) / 2, (T1_Row1 + T1_Row2) / 2, stringFormat1)
        ' The outdoor heading is centred over the whole outdoor area at 229.2, although slot text
        ' in that area is centred further left at 190.8.
        e.Graphics.DrawString("室外側", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col7) / 2, (T1_Row2 + T1_Row3) / 2, stringFormat1)
        ' The dash marks the gap column. It is centred at 306.0, the same x as each slot's gap
        ' letter.
        e.Graphics.DrawString("－", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col7 + T1_Col8) / 2, (T1_Row2 + T1_Row3) / 2, stringFormat1)
        ' The indoor heading is centred at (318.8 + 446.8) / 2 = 382.8, while indoor slot text
        ' sits at 344.4.
        e.Graphics.DrawString("室内側", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col8 + T1_Col11) / 2, (T1_Row2 + T1_Row3) / 2, stringFormat1)
        ' The support-count heading occupies T1_Col11 to T1_Col12, and its text is split over the
        ' three heading rows.
        e.Graphics.DrawString("支持", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col11 + T1_Col12) / 2, (T1_Row0 + T1_Row1) / 2, stringFormat1)
        ' The support heading and its unit are stacked at y 217.8, 230.6 and 243.4, in a column
        ' only 32 wide.
        e.Graphics.DrawString("点数", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col11 + T1_Col12) / 2, (T1_Row1 + T1_Row2) / 2, stringFormat1)
        e.Graphics.DrawString("[点]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col11 + T1_Col12) / 2, (T1_Row2 + T1_Row3) / 2, stringFormat1)

        'observe the NO.1 data set matrix
        i = 0 : j = 0 : k = 0

        ' The slot is filled only when Calc_Flag equals 1. Any other value leaves the row blank,
        ' although its number and grid lines are still drawn.
        If (WelbeRa.Calc_Flag(i, k) = 1) Then

            ' Both edge lengths are passed to DrawString as stored, without Format. Only the area
            ' goes through Format3.
            e.Graphics.DrawString(WelbeRa.K_G_Size(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col1 + T1_Col2) / 2, (T1_Row3 + T1_Row6) / 2, stringFormat1)
            ' The second edge is drawn at x 117.2, and both edges share the slot's centre y of
            ' 269.0.
            e.Graphics.DrawString(WelbeRa.K_G_Size(i, k, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col2 + T1_Col3) / 2, (T1_Row3 + T1_Row6) / 2, stringFormat1)
            ' The area is divided by 1,000,000 to match the m² heading. For example, 2,400,000
            ' becomes 2.4 before Format3 is applied.
            e.Graphics.DrawString(Format((WelbeRa.K_G_Size(i, k, 2) / 1000000), WelbeRa.Format3), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col3 + T1_Col4) / 2, (T1_Row3 + T1_Row6) / 2, stringFormat1)

            ' Each slot in the pane table is three sub-rows of T1_Line (12.8) high. The formula
            ' (Row3 + Row5 - T1_Line) / 2 equals (Row3 + Row4) / 2, which is the first sub-row.
            ' (Row3 + T1_Line + Row5) / 2 equals (Row4 + Row5) / 2, which is the second. The
            ' thickness goes in Row5 to Row6. For slot 1 the centres are 256.2, 269.0 and 281.8.
            ' Value 0 fills only the outdoor columns T1_Col4 to T1_Col5.
            If (WelbeRa.Num_glass(i, k) = 0) Then
                ''***1枚のガラスから構成の場合******************************
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row3 + T1_Row5 - T1_Line) / 2, stringFormat1)
                ' This line sits in the second sub-row, the same column as the first, 12.8 lower.
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row3 + T1_Line + T1_Row5) / 2, stringFormat1)
                ' A single pane reads only index 0 of disp_G_NomThick, so the gap and indoor cells
                ' of the slot stay blank.
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row5 + T1_Row6) / 2, stringFormat1)
            End If

            ' Value 1 fills the outdoor, gap and indoor columns, and sets notes_Flag so that
            ' Notes(16) is printed. A Num_glass value other than 0 or 1 leaves all the make-up
            ' columns of the slot empty, while the size and support columns are still filled.
            If (WelbeRa.Num_glass(i, k) = 1) Then
                ''***室内外2枚のガラスから構成の場合
                notes_Flag = 1 ''出力条件の設定
                ''***室外
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row3 + T1_Row5 - T1_Line) / 2, stringFormat1)
                ' The outdoor lines repeat the three calls of the single-pane branch. Only the
                ' extra gap and indoor cells differ.
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row3 + T1_Line + T1_Row5) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row5 + T1_Row6) / 2, stringFormat1)
                ''***中空部
                e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col7 + T1_Col8) / 2, (T1_Row3 + T1_Row5 - T1_Line) / 2, stringFormat1)
                ' Only gap letter "A" adds a second line, K_G_Air_m, in the thickness sub-row
                ' under the letter. Any other letter shows just the letter.
                If (WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                    ' K_G_Air_m is drawn at (306.0, 281.8), two sub-rows under the gap letter at
                    ' (306.0, 256.2), so the middle sub-row of the gap column stays empty.
                    e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col7 + T1_Col8) / 2, (T1_Row5 + T1_Row6) / 2, stringFormat1)
                End If
                ''***室内
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col8 + T1_Col9) / 2, (T1_Row3 + T1_Row5 - T1_Line) / 2, stringFormat1)
                ' The indoor pane uses the second index 1 of disp_G_name2 and disp_G_NomThick. The
                ' outdoor pane uses 0.
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col8 + T1_Col9) / 2, (T1_Row3 + T1_Line + T1_Row5) / 2, stringFormat1)
                ' The indoor thickness is drawn at (344.4, 281.8), level with the outdoor
                ' thickness at x 190.8.
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col8 + T1_Col9) / 2, (T1_Row5 + T1_Row6) / 2, stringFormat1)
            End If
            ''支持方法*******************************************************************
            e.Graphics.DrawString(WelbeRa.Plan_Siji_Name(WelbeRa.K_G_Siji(i, k)), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col11 + T1_Col12) / 2, (T1_Row3 + T1_Row6) / 2, stringFormat1)
            ' The marks are drawn between T1_Col12 and T1_Col13, which lies outside the ruled box
            ' whose right edge is T1_Col12. Gap "A" gets "*1*2", gap "L" gets "*1", and any other
            ' value gets no mark. The test reads disp_G_G_gap for single-pane slots as well as
            ' two-pane ones.
            If (WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                ' The mark is drawn at (491.6, 269.0), on the slot's vertical centre.
                e.Graphics.DrawString("*1*2", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col12 + T1_Col13) / 2, (T1_Row3 + T1_Row6) / 2, stringFormat1)
            ElseIf (WelbeRa.disp_G_G_gap(i, k, 0) = "L") Then
                e.Graphics.DrawString("*1", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col12 + T1_Col13) / 2, (T1_Row3 + T1_Row6) / 2, stringFormat1)
            End If

        End If

        'observe the NO.2 data set matrix
        i = 0 : j = 0 : k = 1

        ' Slot 2 repeats slot 1 three rows lower (Row6 to Row9). The copies differ only in their
        ' row names, so a change to one slot must be repeated in all five.
        If (WelbeRa.Calc_Flag(i, k) = 1) Then

            ' Slot 2's size and area text is centred at y (288.2 + 326.6) / 2 = 307.4.
            e.Graphics.DrawString(WelbeRa.K_G_Size(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col1 + T1_Col2) / 2, (T1_Row6 + T1_Row9) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.K_G_Size(i, k, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col2 + T1_Col3) / 2, (T1_Row6 + T1_Row9) / 2, stringFormat1)
            ' The division by 1000000 turns, for example, 600000 into 0.6, and Format3 then
            ' decides how many decimals appear.
            e.Graphics.DrawString(Format((WelbeRa.K_G_Size(i, k, 2) / 1000000), WelbeRa.Format3), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col3 + T1_Col4) / 2, (T1_Row6 + T1_Row9) / 2, stringFormat1)

            ' Slot 2 rebuilds its sub-row centres from Row6 and Row8: (288.2 + 313.8 - 12.8) / 2 =
            ' 294.6 and (288.2 + 12.8 + 313.8) / 2 = 307.4. The thickness goes at (313.8 + 326.6)
            ' / 2 = 320.2.
            If (WelbeRa.Num_glass(i, k) = 0) Then
                ''***1枚のガラスから構成の場合******************************
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row6 + T1_Row8 - T1_Line) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row6 + T1_Line + T1_Row8) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row8 + T1_Row9) / 2, stringFormat1)
            End If

            ' notes_Flag is only ever set to 1, so one two-pane slot anywhere is enough to add the
            ' single Notes(16) line, and further two-pane slots change nothing.
            If (WelbeRa.Num_glass(i, k) = 1) Then
                ''***室内外2枚のガラスから構成の場合
                notes_Flag = 1 ''出力条件の設定
                ''***室外
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row6 + T1_Row8 - T1_Line) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row6 + T1_Line + T1_Row8) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row8 + T1_Row9) / 2, stringFormat1)
                ''***中空部
                e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col7 + T1_Col8) / 2, (T1_Row6 + T1_Row8 - T1_Line) / 2, stringFormat1)
                ' Slot 2's air thickness lands at (306.0, 320.2).
                If (WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                    e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col7 + T1_Col8) / 2, (T1_Row8 + T1_Row9) / 2, stringFormat1)
                End If
                ''***室内
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col8 + T1_Col9) / 2, (T1_Row6 + T1_Row8 - T1_Line) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col8 + T1_Col9) / 2, (T1_Row6 + T1_Line + T1_Row8) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col8 + T1_Col9) / 2, (T1_Row8 + T1_Row9) / 2, stringFormat1)
            End If
            ''支持方法*******************************************************************
            e.Graphics.DrawString(WelbeRa.Plan_Siji_Name(WelbeRa.K_G_Siji(i, k)), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col11 + T1_Col12) / 2, (T1_Row6 + T1_Row9) / 2, stringFormat1)
            ' Slot 2's marks sit at (491.6, 307.4).
            If (WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                e.Graphics.DrawString("*1*2", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col12 + T1_Col13) / 2, (T1_Row6 + T1_Row9) / 2, stringFormat1)
            ElseIf (WelbeRa.disp_G_G_gap(i, k, 0) = "L") Then
                e.Graphics.DrawString("*1", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col12 + T1_Col13) / 2, (T1_Row6 + T1_Row9) / 2, stringFormat1)
            End If

        End If

        ''observe the NO.3 data set matrix
        i = 0 : j = 0 : k = 2

        ' Slot 3 uses Row9 to Row12. Its sub-rows are Row9 to Row10, Row10 to Row11, and Row11 to
        ' Row12.
        If (WelbeRa.Calc_Flag(i, k) = 1) Then

            ' Slot 3's size text is at y 345.8, midway between Row9 (326.6) and Row12 (365.0).
            e.Graphics.DrawString(WelbeRa.K_G_Size(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col1 + T1_Col2) / 2, (T1_Row9 + T1_Row12) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.K_G_Size(i, k, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col2 + T1_Col3) / 2, (T1_Row9 + T1_Row12) / 2, stringFormat1)
            e.Graphics.DrawString(Format((WelbeRa.K_G_Size(i, k, 2) / 1000000), WelbeRa.Format3), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col3 + T1_Col4) / 2, (T1_Row9 + T1_Row12) / 2, stringFormat1)

            ' Slot 3's sub-row centres are (326.6 + 352.2 - 12.8) / 2 = 333.0 and (326.6 + 12.8 +
            ' 352.2) / 2 = 345.8, and its thickness is at 358.6.
            If (WelbeRa.Num_glass(i, k) = 0) Then
                ''***1枚のガラスから構成の場合******************************
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row9 + T1_Row11 - T1_Line) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row9 + T1_Line + T1_Row11) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row11 + T1_Row12) / 2, stringFormat1)
            End If

            If (WelbeRa.Num_glass(i, k) = 1) Then
                ''***室内外2枚のガラスから構成の場合
                notes_Flag = 1 ''出力条件の設定
                ''***室外
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row9 + T1_Row11 - T1_Line) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row9 + T1_Line + T1_Row11) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row11 + T1_Row12) / 2, stringFormat1)
                ''***中空部
                e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col7 + T1_Col8) / 2, (T1_Row9 + T1_Row11 - T1_Line) / 2, stringFormat1)
                ' Slot 3's air thickness lands at (306.0, 358.6).
                If (WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                    e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col7 + T1_Col8) / 2, (T1_Row11 + T1_Row12) / 2, stringFormat1)
                End If
                ''***室内
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col8 + T1_Col9) / 2, (T1_Row9 + T1_Row11 - T1_Line) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col8 + T1_Col9) / 2, (T1_Row9 + T1_Line + T1_Row11) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col8 + T1_Col9) / 2, (T1_Row11 + T1_Row12) / 2, stringFormat1)
            End If
            ''支持方法*******************************************************************
            e.Graphics.DrawString(WelbeRa.Plan_Siji_Name(WelbeRa.K_G_Siji(i, k)), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col11 + T1_Col12) / 2, (T1_Row9 + T1_Row12) / 2, stringFormat1)
            ' Slot 3's marks sit at (491.6, 345.8).
            If (WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                e.Graphics.DrawString("*1*2", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col12 + T1_Col13) / 2, (T1_Row9 + T1_Row12) / 2, stringFormat1)
            ElseIf (WelbeRa.disp_G_G_gap(i, k, 0) = "L") Then
                e.Graphics.DrawString("*1", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col12 + T1_Col13) / 2, (T1_Row9 + T1_Row12) / 2, stringFormat1)
            End If
        End If

        ''observe the NO.4 data set matrix
        i = 0 : j = 0 : k = 3

        ' Slot 4 uses Row12 to Row15.
        If (WelbeRa.Calc_Flag(i, k) = 1) Then

            ' Slot 4's size text is at y (365.0 + 403.4) / 2 = 384.2.
            e.Graphics.DrawString(WelbeRa.K_G_Size(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col1 + T1_Col2) / 2, (T1_Row12 + T1_Row15) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.K_G_Size(i, k, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col2 + T1_Col3) / 2, (T1_Row12 + T1_Row15) / 2, stringFormat1)
            e.Graphics.DrawString(Format((WelbeRa.K_G_Size(i, k, 2) / 1000000), WelbeRa.Format3), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col3 + T1_Col4) / 2, (T1_Row12 + T1_Row15) / 2, stringFormat1)

            ' Slot 4's sub-rows are centred at 371.4 and 384.2, and its thickness at (390.6 +
            ' 403.4) / 2 = 397.0.
            If (WelbeRa.Num_glass(i, k) = 0) Then
                ''***1枚のガラスから構成の場合******************************
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row12 + T1_Row14 - T1_Line) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row12 + T1_Line + T1_Row14) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row14 + T1_Row15) / 2, stringFormat1)
            End If

            If (WelbeRa.Num_glass(i, k) = 1) Then
                ''***室内外2枚のガラスから構成の場合
                notes_Flag = 1 ''出力条件の設定
                ''***室外
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row12 + T1_Row14 - T1_Line) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row12 + T1_Line + T1_Row14) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row14 + T1_Row15) / 2, stringFormat1)
                ''***中空部
                e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col7 + T1_Col8) / 2, (T1_Row12 + T1_Row14 - T1_Line) / 2, stringFormat1)
                ' Slot 4's air thickness lands at (306.0, 397.0).
                If (WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                    e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col7 + T1_Col8) / 2, (T1_Row14 + T1_Row15) / 2, stringFormat1)
                End If
                ''***室内
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col8 + T1_Col9) / 2, (T1_Row12 + T1_Row14 - T1_Line) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col8 + T1_Col9) / 2, (T1_Row12 + T1_Line + T1_Row14) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col8 + T1_Col9) / 2, (T1_Row14 + T1_Row15) / 2, stringFormat1)
            End If
            ''支持方法*******************************************************************
            e.Graphics.DrawString(WelbeRa.Plan_Siji_Name(WelbeRa.K_G_Siji(i, k)), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col11 + T1_Col12) / 2, (T1_Row12 + T1_Row15) / 2, stringFormat1)
            ' Slot 4's marks sit at (491.6, 384.2).
            If (WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                e.Graphics.DrawString("*1*2", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col12 + T1_Col13) / 2, (T1_Row12 + T1_Row15) / 2, stringFormat1)
            ElseIf (WelbeRa.disp_G_G_gap(i, k, 0) = "L") Then
                e.Graphics.DrawString("*1", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col12 + T1_Col13) / 2, (T1_Row12 + T1_Row15) / 2, stringFormat1)
            End If

        End If

        ''observe the NO.5 data set matrix
        i = 0 : j = 0 : k = 4

        ' Slot 5 uses Row15 to Row18, which is the last ruled row of the pane table.
        If (WelbeRa.Calc_Flag(i, k) = 1) Then

            ' Slot 5's size text is at y (403.4 + 441.8) / 2 = 422.6.
            e.Graphics.DrawString(WelbeRa.K_G_Size(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col1 + T1_Col2) / 2, (T1_Row15 + T1_Row18) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.K_G_Size(i, k, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col2 + T1_Col3) / 2, (T1_Row15 + T1_Row18) / 2, stringFormat1)
            e.Graphics.DrawString(Format((WelbeRa.K_G_Size(i, k, 2) / 1000000), WelbeRa.Format3), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col3 + T1_Col4) / 2, (T1_Row15 + T1_Row18) / 2, stringFormat1)

            ' Slot 5's sub-rows are centred at 409.8 and 422.6, and its thickness at (429.0 +
            ' 441.8) / 2 = 435.4, the lowest text in the pane table.
            If (WelbeRa.Num_glass(i, k) = 0) Then
                ''***1枚のガラスから構成の場合******************************
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row15 + T1_Row17 - T1_Line) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row15 + T1_Line + T1_Row17) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row17 + T1_Row18) / 2, stringFormat1)
            End If

            If (WelbeRa.Num_glass(i, k) = 1) Then
                ''***室内外2枚のガラスから構成の場合
                notes_Flag = 1 ''出力条件の設定
                ''***室外
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row15 + T1_Row17 - T1_Line) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row15 + T1_Line + T1_Row17) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col4 + T1_Col5) / 2, (T1_Row17 + T1_Row18) / 2, stringFormat1)
                ''***中空部
                e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col7 + T1_Col8) / 2, (T1_Row15 + T1_Row17 - T1_Line) / 2, stringFormat1)
                ' Slot 5's air thickness lands at (306.0, 435.4).
                If (WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                    e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col7 + T1_Col8) / 2, (T1_Row17 + T1_Row18) / 2, stringFormat1)
                End If
                ''***室内
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col8 + T1_Col9) / 2, (T1_Row15 + T1_Row17 - T1_Line) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col8 + T1_Col9) / 2, (T1_Row15 + T1_Line + T1_Row17) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col8 + T1_Col9) / 2, (T1_Row17 + T1_Row18) / 2, stringFormat1)
            End If
            ''支持方法*******************************************************************
            e.Graphics.DrawString(WelbeRa.Plan_Siji_Name(WelbeRa.K_G_Siji(i, k)), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col11 + T1_Col12) / 2, (T1_Row15 + T1_Row18) / 2, stringFormat1)
            ' Slot 5's marks sit at (491.6, 422.6).
            If (WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                e.Graphics.DrawString("*1*2", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col12 + T1_Col13) / 2, (T1_Row15 + T1_Row18) / 2, stringFormat1)
            ElseIf (WelbeRa.disp_G_G_gap(i, k, 0) = "L") Then
                e.Graphics.DrawString("*1  ", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T1_Col12 + T1_Col13) / 2, (T1_Row15 + T1_Row18) / 2, stringFormat1)
            End If

        End If

        '''''''表の枠組み（横線)の作成部分（Black, 0.5f)内の浮動小数点は横線の太さ
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T1_Col0, T1_Row0, T1_Col12, T1_Row0)
        ' Row1 is ruled only under the glass-size heading (T1_Col1 to T1_Col4), and Row2 only
        ' under the make-up heading (T1_Col4 to T1_Col11). No line is drawn between the three
        ' sub-rows inside a slot.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T1_Col1, T1_Row1, T1_Col4, T1_Row1)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T1_Col4, T1_Row2, T1_Col11, T1_Row2)
        ' Row3 is ruled across the full width, from 50 to 478.8, and closes the heading block.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T1_Col0, T1_Row3, T1_Col12, T1_Row3)
        ' The rules at Row6, Row9, Row12 and Row15 separate the five slots, each 38.4 apart.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T1_Col0, T1_Row6, T1_Col12, T1_Row6)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T1_Col0, T1_Row9, T1_Col12, T1_Row9)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T1_Col0, T1_Row12, T1_Col12, T1_Row12)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T1_Col0, T1_Row15, T1_Col12, T1_Row15)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T1_Col0, T1_Row18, T1_Col12, T1_Row18)
        ''縦線
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T1_Col0, T1_Row0, T1_Col0, T1_Row18)
        ' T1_Col2 and T1_Col3 start at Row1, so the glass-size title spans its three columns.
        ' T1_Col7 and T1_Col8 start at Row2. No lines are drawn at T1_Col5, T1_Col6, T1_Col9 or
        ' T1_Col10, which leaves the outdoor and indoor areas each as one open cell.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T1_Col1, T1_Row0, T1_Col1, T1_Row18)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T1_Col2, T1_Row1, T1_Col2, T1_Row18)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T1_Col3, T1_Row1, T1_Col3, T1_Row18)
        ' T1_Col4 runs the full height and separates the size block from the make-up block in
        ' every row.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T1_Col4, T1_Row0, T1_Col4, T1_Row18)
        ' T1_Col7 and T1_Col8 start at Row2 (237.0), which boxes the gap column from its dash
        ' heading down to the bottom. The make-up title and the explanatory row above stay merged
        ' across.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T1_Col7, T1_Row2, T1_Col7, T1_Row18)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T1_Col8, T1_Row2, T1_Col8, T1_Row18)
        ' T1_Col11 runs the full height, so the three heading lines of the support column sit in
        ' their own box.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T1_Col11, T1_Row0, T1_Col11, T1_Row18)
        ' T1_Col12 is the right edge of the box. The footnote column beyond it is never ruled.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T1_Col12, T1_Row0, T1_Col12, T1_Row18)

        '''################計算結果表の行座標系###################################
        Dim T2_Row0 As Single = T1_Row18 + T2_Gap
        ' T2_Row0 = T1_Row18 + 12.8 = 454.6. The positive table fills Row0 to Row14, then there is
        ' an unruled band from Row14 to Row15, and the negative table fills Row15 to Row29
        ' (825.8). The slot with k = n uses Row(4+2n) to Row(6+2n) in the positive table and
        ' Row(19+2n) to Row(21+2n) in the negative one.
        Dim T2_Row1 As Single = T2_Row0 + (1 * T2_Line)
        Dim T2_Row2 As Single = T2_Row0 + (2 * T2_Line)
        Dim T2_Row3 As Single = T2_Row0 + (3 * T2_Line)
        ' Row4 (505.8) is the top of slot 1 in the positive table. Row0 to Row4 hold the four
        ' heading lines.
        Dim T2_Row4 As Single = T2_Row0 + (4 * T2_Line)
        Dim T2_Row5 As Single = T2_Row0 + (5 * T2_Line)
        Dim T2_Row6 As Single = T2_Row0 + (6 * T2_Line)
        Dim T2_Row7 As Single = T2_Row0 + (7 * T2_Line)
        Dim T2_Row8 As Single = T2_Row0 + (8 * T2_Line)
        Dim T2_Row9 As Single = T2_Row0 + (9 * T2_Line)
        Dim T2_Row10 As Single = T2_Row0 + (10 * T2_Line)
        Dim T2_Row11 As Single = T2_Row0 + (11 * T2_Line)
        Dim T2_Row12 As Single = T2_Row0 + (12 * T2_Line)
        Dim T2_Row13 As Single = T2_Row0 + (13 * T2_Line)
        Dim T2_Row14 As Single = T2_Row0 + (14 * T2_Line)
        ' Row15 (646.6) opens the negative table, 12.8 below Row14. The band between them holds no
        ' text.
        Dim T2_Row15 As Single = T2_Row0 + (15 * T2_Line)
        Dim T2_Row16 As Single = T2_Row0 + (16 * T2_Line)
        Dim T2_Row17 As Single = T2_Row0 + (17 * T2_Line)
        Dim T2_Row18 As Single = T2_Row0 + (18 * T2_Line)
        ' Row19 (697.8) is the top of negative slot 1, 15 rows (192) below Row4.
        Dim T2_Row19 As Single = T2_Row0 + (19 * T2_Line)
        Dim T2_Row20 As Single = T2_Row0 + (20 * T2_Line)
        Dim T2_Row21 As Single = T2_Row0 + (21 * T2_Line)
        Dim T2_Row22 As Single = T2_Row0 + (22 * T2_Line)
        Dim T2_Row23 As Single = T2_Row0 + (23 * T2_Line)
        Dim T2_Row24 As Single = T2_Row0 + (24 * T2_Line)
        Dim T2_Row25 As Single = T2_Row0 + (25 * T2_Line)
        Dim T2_Row26 As Single = T2_Row0 + (26 * T2_Line)
        Dim T2_Row27 As Single = T2_Row0 + (27 * T2_Line)
        Dim T2_Row28 As Single = T2_Row0 + (28 * T2_Line)
        Dim T2_Row29 As Single = T2_Row0 + (29 * T2_Line)

        ' With the widths above, the edges are 50, 69.2, 107.6, 146.0, 184.4, 222.8, 248.4, and so
        ' on up to T2_Col16 = 606.8.
        Dim T2_Col0 As Single = Left_Base + T2_Left_Offset
        Dim T2_Col1 As Single = T2_Col0 + T2_width_1
        Dim T2_Col2 As Single = T2_Col1 + T2_width_2
        Dim T2_Col3 As Single = T2_Col2 + T2_width_3
        Dim T2_Col4 As Single = T2_Col3 + T2_width_4
        Dim T2_Col5 As Single = T2_Col4 + T2_width_5
        Dim T2_Col6 As Single = T2_Col5 + T2_width_6
        ' Block 2's inner edges fall at 286.8, 325.2, 363.6 and 402.0, and the block ends at
        ' 427.6.
        Dim T2_Col7 As Single = T2_Col6 + T2_width_7
        Dim T2_Col8 As Single = T2_Col7 + T2_width_8
        Dim T2_Col9 As Single = T2_Col8 + T2_width_9
        Dim T2_Col10 As Single = T2_Col9 + T2_width_10
        Dim T2_Col11 As Single = T2_Col10 + T2_width_11
        ' Block 3's edges fall at 466.0, 504.4, 542.8, 581.2 and 606.8. They are read only inside
        ' the option-2 branches and the option-2 grid.
        Dim T2_Col12 As Single = T2_Col11 + T2_width_12
        Dim T2_Col13 As Single = T2_Col12 + T2_width_13
        Dim T2_Col14 As Single = T2_Col13 + T2_width_14
        Dim T2_Col15 As Single = T2_Col14 + T2_width_15
        Dim T2_Col16 As Single = T2_Col15 + T2_width_16

        ''***正圧表タイトル***
        e.Graphics.DrawString("No.", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col0 + T2_Col1) / 2, (T2_Row0 + T2_Row4) / 2, stringFormat1)
        ' The slot numbers are centred on two-row bands, Row4 to Row6 through Row12 to Row14,
        ' which matches the value and parenthesised sub-rows of each slot.
        e.Graphics.DrawString("1", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col0 + T2_Col1) / 2, (T2_Row4 + T2_Row6) / 2, stringFormat1)
        ' Slots 2 to 5 are numbered at y 544.2, 569.8, 595.4 and 621.0, the middles of their
        ' two-row bands.
        e.Graphics.DrawString("2", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col0 + T2_Col1) / 2, (T2_Row6 + T2_Row8) / 2, stringFormat1)
        e.Graphics.DrawString("3", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col0 + T2_Col1) / 2, (T2_Row8 + T2_Row10) / 2, stringFormat1)
        e.Graphics.DrawString("4", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col0 + T2_Col1) / 2, (T2_Row10 + T2_Row12) / 2, stringFormat1)
        e.Graphics.DrawString("5", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col0 + T2_Col1) / 2, (T2_Row12 + T2_Row14) / 2, stringFormat1)
        ' The centre-zone title spans the whole first block. It is centred at (69.2 + 248.4) / 2 =
        ' 158.8 in the top heading row at y 461.0.
        e.Graphics.DrawString("正圧（中央部）", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col6) / 2, (T2_Row0 + T2_Row1) / 2, stringFormat1)
        ' Option 1 titles two zone blocks (T2_Col1 to T2_Col11). Option 2 titles three (T2_Col1 to
        ' T2_Col16). Any other value leaves everything right of T2_Col6 untitled.
        If (WelbeRa.OptSelected_No = 1) Then
            ' Option 1's second block title is centred at (248.4 + 427.6) / 2 = 338.0.
            e.Graphics.DrawString("正圧（隅角部）", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col11) / 2, (T2_Row0 + T2_Row1) / 2, stringFormat1)
        ElseIf (WelbeRa.OptSelected_No = 2) Then
            e.Graphics.DrawString("正圧（部位I）", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col11) / 2, (T2_Row0 + T2_Row1) / 2, stringFormat1)
            ' Zone II's title is centred at (427.6 + 606.8) / 2 = 517.2.
            e.Graphics.DrawString("正圧（部位II）", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col11 + T2_Col16) / 2, (T2_Row0 + T2_Row1) / 2, stringFormat1)
        End If
        ' The design-load heading sits in row 2 at y 473.8, and its unit sits two rows lower at
        ' 499.4. No rule is drawn at Row2 or Row3 in this column, so the three rows form one cell.
        e.Graphics.DrawString("設計荷重", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row1 + T2_Row2) / 2, stringFormat1)
        ' The stress heading spans T2_Col2 to T2_Col4, over both the hole and the edge sub-columns
        ' named in the next row.
        e.Graphics.DrawString("最大応力", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col4) / 2, (T2_Row1 + T2_Row2) / 2, stringFormat1)
        ' The deflection and judgement headings also sit at y 473.8, and the judgement column gets
        ' no unit line below.
        e.Graphics.DrawString("たわみ", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row1 + T2_Row2) / 2, stringFormat1)
        e.Graphics.DrawString("判定", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col5 + T2_Col6) / 2, (T2_Row1 + T2_Row2) / 2, stringFormat1)
        ' Block 2 repeats the four headings at x 267.6, 325.2, 382.8 and 414.8. The stress heading
        ' at 325.2 is centred across both of its sub-columns.
        e.Graphics.DrawString("設計荷重", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row1 + T2_Row2) / 2, stringFormat1)
        e.Graphics.DrawString("最大応力", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col9) / 2, (T2_Row1 + T2_Row2) / 2, stringFormat1)
        e.Graphics.DrawString("たわみ", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row1 + T2_Row2) / 2, stringFormat1)
        e.Graphics.DrawString("判定", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col10 + T2_Col11) / 2, (T2_Row1 + T2_Row2) / 2, stringFormat1)
        ' Block 3 headings are drawn only for option 2, matching the grid, which is ruled out to
        ' T2_Col16 only in that case.
        If (WelbeRa.OptSelected_No = 2) Then
            e.Graphics.DrawString("設計荷重", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col11 + T2_Col12) / 2, (T2_Row1 + T2_Row2) / 2, stringFormat1)
            e.Graphics.DrawString("最大応力", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col14) / 2, (T2_Row1 + T2_Row2) / 2, stringFormat1)
            e.Graphics.DrawString("たわみ", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row1 + T2_Row2) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col15 + T2_Col16) / 2, (T2_Row1 + T2_Row2) / 2, stringFormat1)
        End If
        ' The hole and edge sub-headings fill row 3 (y 486.6) at x 126.8 and 165.2, under the
        ' stress heading at 146.0.
        e.Graphics.DrawString("穴部", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row2 + T2_Row3) / 2, stringFormat1)
        e.Graphics.DrawString("エッジ", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row2 + T2_Row3) / 2, stringFormat1)
        ' Block 2's pair of sub-headings is drawn at x 306.0 and 344.4.
        e.Graphics.DrawString("穴部", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row2 + T2_Row3) / 2, stringFormat1)
        e.Graphics.DrawString("エッジ", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row2 + T2_Row3) / 2, stringFormat1)
        If (WelbeRa.OptSelected_No = 2) Then
            ' Block 3's pair of sub-headings is drawn at x 485.2 and 523.6.
            e.Graphics.DrawString("穴部", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row2 + T2_Row3) / 2, stringFormat1)
            e.Graphics.DrawString("エッジ", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row2 + T2_Row3) / 2, stringFormat1)
        End If
        ' "[N/m  ]" is longer than "[m  ]", so its gap sits further right of the centre. The
        ' superscript on the next line is therefore shifted by 3 * Sup_Shift_X = 7.68 instead of
        ' 2.56. The same factor of 3 is used for every load-unit heading in both the positive and
        ' the negative tables.
        e.Graphics.DrawString("[N/m  ]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row3 + T2_Row4) / 2, stringFormat1)
        ' The superscript lands at (88.4 + 7.68, 499.4 - 1.92) = (96.08, 497.48).
        e.Graphics.DrawString("2", New System.Drawing.Font(FontName, Base_Under), Brushes.Black, (T2_Col1 + T2_Col2) / 2 + 3 * Sup_Shift_X, (T2_Row3 + T2_Row4) / 2 + Sup_Shift_Y, stringFormat1)
        ' MPa units go under the hole and edge columns, and [mm] under deflection. No unit is
        ' drawn under the judgement column.
        e.Graphics.DrawString("[MPa]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row3 + T2_Row4) / 2, stringFormat1)
        e.Graphics.DrawString("[MPa]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row3 + T2_Row4) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row3 + T2_Row4) / 2, stringFormat1)
        ' Block 2's load unit is centred at x 267.6, and its superscript at 275.28.
        e.Graphics.DrawString("[N/m  ]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row3 + T2_Row4) / 2, stringFormat1)
        e.Graphics.DrawString("2", New System.Drawing.Font(FontName, Base_Under), Brushes.Black, (T2_Col6 + T2_Col7) / 2 + 3 * Sup_Shift_X, (T2_Row3 + T2_Row4) / 2 + Sup_Shift_Y, stringFormat1)
        e.Graphics.DrawString("[MPa]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row3 + T2_Row4) / 2, stringFormat1)
        e.Graphics.DrawString("[MPa]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row3 + T2_Row4) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row3 + T2_Row4) / 2, stringFormat1)
        If (WelbeRa.OptSelected_No = 2) Then
            ' Block 3's load unit is centred at x 446.8, and its superscript at 454.48.
            e.Graphics.DrawString("[N/m  ]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col11 + T2_Col12) / 2, (T2_Row3 + T2_Row4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New System.Drawing.Font(FontName, Base_Under), Brushes.Black, (T2_Col11 + T2_Col12) / 2 + 3 * Sup_Shift_X, (T2_Row3 + T2_Row4) / 2 + Sup_Shift_Y, stringFormat1)
            e.Graphics.DrawString("[MPa]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row3 + T2_Row4) / 2, stringFormat1)
            e.Graphics.DrawString("[MPa]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row3 + T2_Row4) / 2, stringFormat1)
            e.Graphics.DrawString("[mm]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row3 + T2_Row4) / 2, stringFormat1)
        End If

        ''***負圧表タイトル***
        e.Graphics.DrawString("No.", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col0 + T2_Col1) / 2, (T2_Row15 + T2_Row19) / 2, stringFormat1)
        ' The negative table repeats the positive heading 15 rows lower. "No." sits over Row15 to
        ' Row19, and the slots sit at Row19 to Row21 through Row27 to Row29.
        e.Graphics.DrawString("1", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col0 + T2_Col1) / 2, (T2_Row19 + T2_Row21) / 2, stringFormat1)
        ' Negative slots 2 to 5 are numbered at y 736.2, 761.8, 787.4 and 813.0.
        e.Graphics.DrawString("2", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col0 + T2_Col1) / 2, (T2_Row21 + T2_Row23) / 2, stringFormat1)
        e.Graphics.DrawString("3", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col0 + T2_Col1) / 2, (T2_Row23 + T2_Row25) / 2, stringFormat1)
        e.Graphics.DrawString("4", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col0 + T2_Col1) / 2, (T2_Row25 + T2_Row27) / 2, stringFormat1)
        e.Graphics.DrawString("5", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col0 + T2_Col1) / 2, (T2_Row27 + T2_Row29) / 2, stringFormat1)
        ' The negative title row runs from Row15 to Row16 at y 653.0, mirroring the positive title
        ' at 461.0.
        e.Graphics.DrawString("負圧（中央部）", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col6) / 2, (T2_Row15 + T2_Row16) / 2, stringFormat1)
        ' Zone titles follow the same option split as the positive table: 隅角部 for option 1, 部位I
        ' and 部位II for option 2, and no second or third title for any other value.
        If (WelbeRa.OptSelected_No = 1) Then
            e.Graphics.DrawString("負圧（隅角部）", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col11) / 2, (T2_Row15 + T2_Row16) / 2, stringFormat1)
        ElseIf (WelbeRa.OptSelected_No = 2) Then
            e.Graphics.DrawString("負圧（部位I）", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col11) / 2, (T2_Row15 + T2_Row16) / 2, stringFormat1)
            e.Graphics.DrawString("負圧（部位II）", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col11 + T2_Col16) / 2, (T2_Row15 + T2_Row16) / 2, stringFormat1)
        End If
        ' The negative table's second heading row is at y (659.4 + 672.2) / 2 = 665.8.
        e.Graphics.DrawString("設計荷重", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row16 + T2_Row17) / 2, stringFormat1)
        e.Graphics.DrawString("最大応力", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col4) / 2, (T2_Row16 + T2_Row17) / 2, stringFormat1)
        e.Graphics.DrawString("たわみ", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row16 + T2_Row17) / 2, stringFormat1)
        e.Graphics.DrawString("判定", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col5 + T2_Col6) / 2, (T2_Row16 + T2_Row17) / 2, stringFormat1)
        e.Graphics.DrawString("設計荷重", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row16 + T2_Row17) / 2, stringFormat1)
        e.Graphics.DrawString("最大応力", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col9) / 2, (T2_Row16 + T2_Row17) / 2, stringFormat1)
        e.Graphics.DrawString("たわみ", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row16 + T2_Row17) / 2, stringFormat1)
        e.Graphics.DrawString("判定", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col10 + T2_Col11) / 2, (T2_Row16 + T2_Row17) / 2, stringFormat1)
        If (WelbeRa.OptSelected_No = 2) Then
            e.Graphics.DrawString("設計荷重", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col11 + T2_Col12) / 2, (T2_Row16 + T2_Row17) / 2, stringFormat1)
            e.Graphics.DrawString("最大応力", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col14) / 2, (T2_Row16 + T2_Row17) / 2, stringFormat1)
            e.Graphics.DrawString("たわみ", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row16 + T2_Row17) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col15 + T2_Col16) / 2, (T2_Row16 + T2_Row17) / 2, stringFormat1)
        End If
        ' The negative hole and edge sub-headings are at y (672.2 + 685.0) / 2 = 678.6.
        e.Graphics.DrawString("穴部", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row17 + T2_Row18) / 2, stringFormat1)
        e.Graphics.DrawString("エッジ", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row17 + T2_Row18) / 2, stringFormat1)
        e.Graphics.DrawString("穴部", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row17 + T2_Row18) / 2, stringFormat1)
        e.Graphics.DrawString("エッジ", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row17 + T2_Row18) / 2, stringFormat1)
        If (WelbeRa.OptSelected_No = 2) Then
            e.Graphics.DrawString("穴部", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row17 + T2_Row18) / 2, stringFormat1)
            e.Graphics.DrawString("エッジ", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row17 + T2_Row18) / 2, stringFormat1)
        End If
        ' The negative units are at y (685.0 + 697.8) / 2 = 691.4, with each superscript at
        ' 689.48.
        e.Graphics.DrawString("[N/m  ]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row18 + T2_Row19) / 2, stringFormat1)
        e.Graphics.DrawString("2", New System.Drawing.Font(FontName, Base_Under), Brushes.Black, (T2_Col1 + T2_Col2) / 2 + 3 * Sup_Shift_X, (T2_Row18 + T2_Row19) / 2 + Sup_Shift_Y, stringFormat1)
        e.Graphics.DrawString("[MPa]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row18 + T2_Row19) / 2, stringFormat1)
        e.Graphics.DrawString("[MPa]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row18 + T2_Row19) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row18 + T2_Row19) / 2, stringFormat1)
        e.Graphics.DrawString("[N/m  ]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row18 + T2_Row19) / 2, stringFormat1)
        e.Graphics.DrawString("2", New System.Drawing.Font(FontName, Base_Under), Brushes.Black, (T2_Col6 + T2_Col7) / 2 + 3 * Sup_Shift_X, (T2_Row18 + T2_Row19) / 2 + Sup_Shift_Y, stringFormat1)
        e.Graphics.DrawString("[MPa]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row18 + T2_Row19) / 2, stringFormat1)
        e.Graphics.DrawString("[MPa]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row18 + T2_Row19) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row18 + T2_Row19) / 2, stringFormat1)
        ' The third block's negative units are drawn only for option 2, like its positive ones.
        If (WelbeRa.OptSelected_No = 2) Then
            e.Graphics.DrawString("[N/m  ]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col11 + T2_Col12) / 2, (T2_Row18 + T2_Row19) / 2, stringFormat1)
            e.Graphics.DrawString("2", New System.Drawing.Font(FontName, Base_Under), Brushes.Black, (T2_Col11 + T2_Col12) / 2 + 3 * Sup_Shift_X, (T2_Row18 + T2_Row19) / 2 + Sup_Shift_Y, stringFormat1)
            e.Graphics.DrawString("[MPa]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row18 + T2_Row19) / 2, stringFormat1)
            e.Graphics.DrawString("[MPa]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row18 + T2_Row19) / 2, stringFormat1)
            e.Graphics.DrawString("[mm]", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row18 + T2_Row19) / 2, stringFormat1)
        End If

        'observe the NO.1 data set matrix
        i = 0 : j = 0 : k = 0

        ' iin picks the result set: 0 is the positive centre zone, 1 is the positive second zone,
        ' and 2 is the positive third zone (option 2 only). 3, 4 and 5 are the same three zones
        ' under negative pressure. With option 1 the design loads come from arrays indexed by k
        ' (pC_P, p1_P, nC_P, n1_P). With option 2 they are the single values SC_P, S1_P, S2_P,
        ' HC_P, H1_P and H2_P, so every slot prints the same load.
        If (WelbeRa.Calc_Flag(i, k) = 1) Then
            ' iin, i, j and k are not declared in this method. These assignments change values
            ' held outside it, and whatever they last held is what stays behind after printing.
            iin = 0
            ' The load cell depends on the option: an element of pC_P for option 1, or the single
            ' SC_P for option 2. For any other option this cell stays blank, while the stress,
            ' deflection and judgement cells are still filled.
            If (WelbeRa.OptSelected_No = 1) Then
                ' pC_P(k) is drawn as stored, centred over both sub-rows at (88.4, 518.6).
                e.Graphics.DrawString(WelbeRa.pC_P(k), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row4 + T2_Row6) / 2, stringFormat1)
            ElseIf (WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(WelbeRa.SC_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row4 + T2_Row6) / 2, stringFormat1)
            End If
            ' In Strs_DPG the fifth index 0 goes under the hole column and 1 goes under the edge
            ' column. The second index and the last index are always 0 on this page, and the
            ' fourth is iin.
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row4 + T2_Row5) / 2, stringFormat1)
            ' The edge stress is drawn at (165.2, 512.2), level with the hole stress at x 126.8.
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row4 + T2_Row5) / 2, stringFormat1)
            ' Disp_DPG has no fifth index, so deflection takes one cell per zone, at (203.6,
            ' 512.2).
            e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row4 + T2_Row5) / 2, stringFormat1)
            ' The pass/fail text is centred over both sub-rows of the slot (Row4 to Row6). The
            ' value cells are split: the upper sub-row holds Strs_DPG or Disp_DPG, and the lower
            ' sub-row holds the matching KY value in parentheses.
            e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col5 + T2_Col6) / 2, (T2_Row4 + T2_Row6) / 2, stringFormat1)
            ' Each KY value is wrapped in parentheses by concatenation, so an empty entry prints
            ' as "()".
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row5 + T2_Row6) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row5 + T2_Row6) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row5 + T2_Row6) / 2, stringFormat1)
            ' Setting iin = 1 moves every lookup to the second zone while k stays on the slot, so
            ' the same array calls fill block 2.
            iin = 1
            If (WelbeRa.OptSelected_No = 1) Then
                ' p1_P(k) is centred at (267.6, 518.6).
                e.Graphics.DrawString(WelbeRa.p1_P(k), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row4 + T2_Row6) / 2, stringFormat1)
            ElseIf (WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(WelbeRa.S1_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row4 + T2_Row6) / 2, stringFormat1)
            End If
            ' Block 2's hole and edge stresses are drawn at x 306.0 and 344.4, at y 512.2.
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row4 + T2_Row5) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row4 + T2_Row5) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row4 + T2_Row5) / 2, stringFormat1)
            ' Block 2's judgement is drawn at (414.8, 518.6).
            e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col10 + T2_Col11) / 2, (T2_Row4 + T2_Row6) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row5 + T2_Row6) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row5 + T2_Row6) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row5 + T2_Row6) / 2, stringFormat1)
            ' The third block, at columns T2_Col11 to T2_Col16, exists only for option 2. Option 1
            ' never writes iin = 2 or iin = 5, and its grid stops at T2_Col11.
            If (WelbeRa.OptSelected_No = 2) Then
                ' iin = 2 is used only here, for the third block at columns 466.0 to 606.8.
                iin = 2
                ' S2_P is centred at (446.8, 518.6).
                e.Graphics.DrawString(WelbeRa.S2_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col11 + T2_Col12) / 2, (T2_Row4 + T2_Row6) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row4 + T2_Row5) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row4 + T2_Row5) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row4 + T2_Row5) / 2, stringFormat1)
                ' Block 3's judgement is drawn at (594.0, 518.6).
                e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col15 + T2_Col16) / 2, (T2_Row4 + T2_Row6) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row5 + T2_Row6) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row5 + T2_Row6) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row5 + T2_Row6) / 2, stringFormat1)
            End If
            ' The negative-pressure results reuse the same column positions as the positive ones.
            ' Their rows are 15 rows lower: Row19 to Row21 for this slot, against Row4 to Row6.
            iin = 3
            ' For negative pressure, iin 3 reads nC_P(k) for option 1 or HC_P for option 2. The y
            ' moves to (697.8 + 723.4) / 2 = 710.6.
            If (WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(WelbeRa.nC_P(k), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row19 + T2_Row21) / 2, stringFormat1)
            ElseIf (WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(WelbeRa.HC_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row19 + T2_Row21) / 2, stringFormat1)
            End If
            ' The negative hole stress is drawn at (126.8, 704.2), with its KY value under it at
            ' 717.0.
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row19 + T2_Row20) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row19 + T2_Row20) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row19 + T2_Row20) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col5 + T2_Col6) / 2, (T2_Row19 + T2_Row21) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row20 + T2_Row21) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row20 + T2_Row21) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row20 + T2_Row21) / 2, stringFormat1)
            ' iin = 4 is the negative second zone, drawn at block 2's x positions.
            iin = 4
            If (WelbeRa.OptSelected_No = 1) Then
                ' n1_P(k) is centred at (267.6, 710.6).
                e.Graphics.DrawString(WelbeRa.n1_P(k), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row19 + T2_Row21) / 2, stringFormat1)
            ElseIf (WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(WelbeRa.H1_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row19 + T2_Row21) / 2, stringFormat1)
            End If
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row19 + T2_Row20) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row19 + T2_Row20) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row19 + T2_Row20) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col10 + T2_Col11) / 2, (T2_Row19 + T2_Row21) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row20 + T2_Row21) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row20 + T2_Row21) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row20 + T2_Row21) / 2, stringFormat1)
            ' The negative third block also needs option 2, so iin 5 is written only then.
            If (WelbeRa.OptSelected_No = 2) Then
                iin = 5
                e.Graphics.DrawString(WelbeRa.H2_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col11 + T2_Col12) / 2, (T2_Row19 + T2_Row21) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row19 + T2_Row20) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row19 + T2_Row20) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row19 + T2_Row20) / 2, stringFormat1)
                ' The negative third judgement is drawn at (594.0, 710.6).
                e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col15 + T2_Col16) / 2, (T2_Row19 + T2_Row21) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row20 + T2_Row21) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row20 + T2_Row21) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row20 + T2_Row21) / 2, stringFormat1)
            End If
        End If

        'observe the NO.2 data set matrix
        i = 0 : j = 0 : k = 1

        ' Slot 2 repeats slot 1 two rows lower: Row6 to Row8 in the positive table and Row21 to
        ' Row23 in the negative table.
        If (WelbeRa.Calc_Flag(i, k) = 1) Then
            ' iin is set again before each block, so the values left over from slot 1 do not reach
            ' these lookups.
            iin = 0
            If (WelbeRa.OptSelected_No = 1) Then
                ' Slot 2's positive load is centred at (88.4, 544.2).
                e.Graphics.DrawString(WelbeRa.pC_P(k), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row6 + T2_Row8) / 2, stringFormat1)
            ElseIf (WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(WelbeRa.SC_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row6 + T2_Row8) / 2, stringFormat1)
            End If
            ' Slot 2's values sit at y 537.8, and its KY values below them at 550.6.
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row6 + T2_Row7) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row6 + T2_Row7) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row6 + T2_Row7) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col5 + T2_Col6) / 2, (T2_Row6 + T2_Row8) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row7 + T2_Row8) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row7 + T2_Row8) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row7 + T2_Row8) / 2, stringFormat1)
            iin = 1
            If (WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(WelbeRa.p1_P(k), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row6 + T2_Row8) / 2, stringFormat1)
            ElseIf (WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(WelbeRa.S1_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row6 + T2_Row8) / 2, stringFormat1)
            End If
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row6 + T2_Row7) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row6 + T2_Row7) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row6 + T2_Row7) / 2, stringFormat1)
            ' Slot 2's block 2 judgement is drawn at (414.8, 544.2).
            e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col10 + T2_Col11) / 2, (T2_Row6 + T2_Row8) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row7 + T2_Row8) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row7 + T2_Row8) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row7 + T2_Row8) / 2, stringFormat1)
            If (WelbeRa.OptSelected_No = 2) Then
                iin = 2
                e.Graphics.DrawString(WelbeRa.S2_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col11 + T2_Col12) / 2, (T2_Row6 + T2_Row8) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row6 + T2_Row7) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row6 + T2_Row7) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row6 + T2_Row7) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col15 + T2_Col16) / 2, (T2_Row6 + T2_Row8) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row7 + T2_Row8) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row7 + T2_Row8) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row7 + T2_Row8) / 2, stringFormat1)
            End If
            ' Negative slot 2 uses Row21 to Row23: values at 729.8, KY values at 742.6, and load
            ' and judgement at 736.2.
            iin = 3
            If (WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(WelbeRa.nC_P(k), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row21 + T2_Row23) / 2, stringFormat1)
            ElseIf (WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(WelbeRa.HC_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row21 + T2_Row23) / 2, stringFormat1)
            End If
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row21 + T2_Row22) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row21 + T2_Row22) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row21 + T2_Row22) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col5 + T2_Col6) / 2, (T2_Row21 + T2_Row23) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row22 + T2_Row23) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row22 + T2_Row23) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row22 + T2_Row23) / 2, stringFormat1)
            iin = 4
            If (WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(WelbeRa.n1_P(k), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row21 + T2_Row23) / 2, stringFormat1)
            ElseIf (WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(WelbeRa.H1_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row21 + T2_Row23) / 2, stringFormat1)
            End If
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row21 + T2_Row22) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row21 + T2_Row22) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row21 + T2_Row22) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col10 + T2_Col11) / 2, (T2_Row21 + T2_Row23) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row22 + T2_Row23) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row22 + T2_Row23) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row22 + T2_Row23) / 2, stringFormat1)
            If (WelbeRa.OptSelected_No = 2) Then
                ' Slot 2's negative third block uses iin 5 at x 446.8 to 594.0, on the same rows
                ' as the negative blocks to its left.
                iin = 5
                e.Graphics.DrawString(WelbeRa.H2_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col11 + T2_Col12) / 2, (T2_Row21 + T2_Row23) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row21 + T2_Row22) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row21 + T2_Row22) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row21 + T2_Row22) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col15 + T2_Col16) / 2, (T2_Row21 + T2_Row23) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row22 + T2_Row23) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row22 + T2_Row23) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row22 + T2_Row23) / 2, stringFormat1)
            End If
        End If

        ''observe the NO.3 data set matrix
        i = 0 : j = 0 : k = 2

        ' Slot 3 uses Row8 to Row10 and Row23 to Row25.
        If (WelbeRa.Calc_Flag(i, k) = 1) Then
            ' Slot 3's positive rows are Row8 to Row10: values at 563.4, KY values at 576.2, and
            ' load and judgement at 569.8.
            iin = 0
            If (WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(WelbeRa.pC_P(k), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row8 + T2_Row10) / 2, stringFormat1)
            ElseIf (WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(WelbeRa.SC_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row8 + T2_Row10) / 2, stringFormat1)
            End If
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row8 + T2_Row9) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row8 + T2_Row9) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row8 + T2_Row9) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col5 + T2_Col6) / 2, (T2_Row8 + T2_Row10) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row9 + T2_Row10) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row9 + T2_Row10) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row9 + T2_Row10) / 2, stringFormat1)
            iin = 1
            If (WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(WelbeRa.p1_P(k), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row8 + T2_Row10) / 2, stringFormat1)
            ElseIf (WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(WelbeRa.S1_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row8 + T2_Row10) / 2, stringFormat1)
            End If
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row8 + T2_Row9) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row8 + T2_Row9) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row8 + T2_Row9) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col10 + T2_Col11) / 2, (T2_Row8 + T2_Row10) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row9 + T2_Row10) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row9 + T2_Row10) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row9 + T2_Row10) / 2, stringFormat1)
            ' Slot 3's option-2 third block fills x 446.8 to 594.0 on the same three y positions.
            If (WelbeRa.OptSelected_No = 2) Then
                iin = 2
                e.Graphics.DrawString(WelbeRa.S2_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col11 + T2_Col12) / 2, (T2_Row8 + T2_Row10) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row8 + T2_Row9) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row8 + T2_Row9) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row8 + T2_Row9) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col15 + T2_Col16) / 2, (T2_Row8 + T2_Row10) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row9 + T2_Row10) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row9 + T2_Row10) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row9 + T2_Row10) / 2, stringFormat1)
            End If
            ' Negative slot 3 uses Row23 to Row25: values at 755.4, KY values at 768.2, and centre
            ' at 761.8.
            iin = 3
            If (WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(WelbeRa.nC_P(k), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row23 + T2_Row25) / 2, stringFormat1)
            ElseIf (WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(WelbeRa.HC_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row23 + T2_Row25) / 2, stringFormat1)
            End If
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row23 + T2_Row24) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row23 + T2_Row24) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row23 + T2_Row24) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col5 + T2_Col6) / 2, (T2_Row23 + T2_Row25) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row24 + T2_Row25) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row24 + T2_Row25) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row24 + T2_Row25) / 2, stringFormat1)
            iin = 4
            If (WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(WelbeRa.n1_P(k), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row23 + T2_Row25) / 2, stringFormat1)
            ElseIf (WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(WelbeRa.H1_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row23 + T2_Row25) / 2, stringFormat1)
            End If
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row23 + T2_Row24) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row23 + T2_Row24) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row23 + T2_Row24) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col10 + T2_Col11) / 2, (T2_Row23 + T2_Row25) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row24 + T2_Row25) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row24 + T2_Row25) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row24 + T2_Row25) / 2, stringFormat1)
            If (WelbeRa.OptSelected_No = 2) Then
                iin = 5
                e.Graphics.DrawString(WelbeRa.H2_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col11 + T2_Col12) / 2, (T2_Row23 + T2_Row25) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row23 + T2_Row24) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row23 + T2_Row24) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row23 + T2_Row24) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col15 + T2_Col16) / 2, (T2_Row23 + T2_Row25) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row24 + T2_Row25) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row24 + T2_Row25) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row24 + T2_Row25) / 2, stringFormat1)
            End If
        End If

        ''observe the NO.4 data set matrix
        i = 0 : j = 0 : k = 3

        ' Slot 4 uses Row10 to Row12 and Row25 to Row27.
        If (WelbeRa.Calc_Flag(i, k) = 1) Then
            ' Slot 4's positive values are at 589.0, its KY values at 601.8, and its load and
            ' judgement at 595.4.
            iin = 0
            If (WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(WelbeRa.pC_P(k), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row10 + T2_Row12) / 2, stringFormat1)
            ElseIf (WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(WelbeRa.SC_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row10 + T2_Row12) / 2, stringFormat1)
            End If
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row10 + T2_Row11) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row10 + T2_Row11) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row10 + T2_Row11) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col5 + T2_Col6) / 2, (T2_Row10 + T2_Row12) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row11 + T2_Row12) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row11 + T2_Row12) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row11 + T2_Row12) / 2, stringFormat1)
            iin = 1
            If (WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(WelbeRa.p1_P(k), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row10 + T2_Row12) / 2, stringFormat1)
            ElseIf (WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(WelbeRa.S1_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row10 + T2_Row12) / 2, stringFormat1)
            End If
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row10 + T2_Row11) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row10 + T2_Row11) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row10 + T2_Row11) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col10 + T2_Col11) / 2, (T2_Row10 + T2_Row12) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row11 + T2_Row12) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row11 + T2_Row12) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row11 + T2_Row12) / 2, stringFormat1)
            If (WelbeRa.OptSelected_No = 2) Then
                iin = 2
                e.Graphics.DrawString(WelbeRa.S2_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col11 + T2_Col12) / 2, (T2_Row10 + T2_Row12) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row10 + T2_Row11) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row10 + T2_Row11) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row10 + T2_Row11) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col15 + T2_Col16) / 2, (T2_Row10 + T2_Row12) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row11 + T2_Row12) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row11 + T2_Row12) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row11 + T2_Row12) / 2, stringFormat1)
            End If
            ' Negative slot 4's values are at 781.0, its KY values at 793.8, and its centre at
            ' 787.4.
            iin = 3
            If (WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(WelbeRa.nC_P(k), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row25 + T2_Row27) / 2, stringFormat1)
            ElseIf (WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(WelbeRa.HC_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row25 + T2_Row27) / 2, stringFormat1)
            End If
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row25 + T2_Row26) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row25 + T2_Row26) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row25 + T2_Row26) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col5 + T2_Col6) / 2, (T2_Row25 + T2_Row27) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row26 + T2_Row27) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row26 + T2_Row27) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row26 + T2_Row27) / 2, stringFormat1)
            iin = 4
            If (WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(WelbeRa.n1_P(k), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row25 + T2_Row27) / 2, stringFormat1)
            ElseIf (WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(WelbeRa.H1_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row25 + T2_Row27) / 2, stringFormat1)
            End If
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row25 + T2_Row26) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row25 + T2_Row26) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row25 + T2_Row26) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col10 + T2_Col11) / 2, (T2_Row25 + T2_Row27) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row26 + T2_Row27) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row26 + T2_Row27) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row26 + T2_Row27) / 2, stringFormat1)
            If (WelbeRa.OptSelected_No = 2) Then
                iin = 5
                e.Graphics.DrawString(WelbeRa.H2_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col11 + T2_Col12) / 2, (T2_Row25 + T2_Row27) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row25 + T2_Row26) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row25 + T2_Row26) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row25 + T2_Row26) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col15 + T2_Col16) / 2, (T2_Row25 + T2_Row27) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row26 + T2_Row27) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row26 + T2_Row27) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row26 + T2_Row27) / 2, stringFormat1)
            End If
        End If

        ''observe the NO.5 data set matrix
        i = 0 : j = 0 : k = 4

        ' Slot 5 uses Row12 to Row14 and Row27 to Row29, which are the last ruled rows of each
        ' table.
        If (WelbeRa.Calc_Flag(i, k) = 1) Then
            ' Slot 5's positive values are at 614.6, its KY values at 627.4, and its centre at
            ' 621.0. Its KY line is the last text above Row14.
            iin = 0
            If (WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(WelbeRa.pC_P(k), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row12 + T2_Row14) / 2, stringFormat1)
            ElseIf (WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(WelbeRa.SC_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row12 + T2_Row14) / 2, stringFormat1)
            End If
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row12 + T2_Row13) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row12 + T2_Row13) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row12 + T2_Row13) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col5 + T2_Col6) / 2, (T2_Row12 + T2_Row14) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row13 + T2_Row14) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row13 + T2_Row14) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row13 + T2_Row14) / 2, stringFormat1)
            iin = 1
            If (WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(WelbeRa.p1_P(k), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row12 + T2_Row14) / 2, stringFormat1)
            ElseIf (WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(WelbeRa.S1_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row12 + T2_Row14) / 2, stringFormat1)
            End If
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row12 + T2_Row13) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row12 + T2_Row13) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row12 + T2_Row13) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col10 + T2_Col11) / 2, (T2_Row12 + T2_Row14) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row13 + T2_Row14) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row13 + T2_Row14) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row13 + T2_Row14) / 2, stringFormat1)
            If (WelbeRa.OptSelected_No = 2) Then
                iin = 2
                e.Graphics.DrawString(WelbeRa.S2_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col11 + T2_Col12) / 2, (T2_Row12 + T2_Row14) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row12 + T2_Row13) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row12 + T2_Row13) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row12 + T2_Row13) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col15 + T2_Col16) / 2, (T2_Row12 + T2_Row14) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row13 + T2_Row14) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row13 + T2_Row14) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row13 + T2_Row14) / 2, stringFormat1)
            End If
            ' Negative slot 5's values are at 806.6, its KY values at 819.4, and its centre at
            ' 813.0, the lowest table text on the page.
            iin = 3
            If (WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(WelbeRa.nC_P(k), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row27 + T2_Row29) / 2, stringFormat1)
            ElseIf (WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(WelbeRa.HC_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col1 + T2_Col2) / 2, (T2_Row27 + T2_Row29) / 2, stringFormat1)
            End If
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row27 + T2_Row28) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row27 + T2_Row28) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row27 + T2_Row28) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col5 + T2_Col6) / 2, (T2_Row27 + T2_Row29) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col2 + T2_Col3) / 2, (T2_Row28 + T2_Row29) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col3 + T2_Col4) / 2, (T2_Row28 + T2_Row29) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col4 + T2_Col5) / 2, (T2_Row28 + T2_Row29) / 2, stringFormat1)
            iin = 4
            If (WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(WelbeRa.n1_P(k), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row27 + T2_Row29) / 2, stringFormat1)
            ElseIf (WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(WelbeRa.H1_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col6 + T2_Col7) / 2, (T2_Row27 + T2_Row29) / 2, stringFormat1)
            End If
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row27 + T2_Row28) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row27 + T2_Row28) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row27 + T2_Row28) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col10 + T2_Col11) / 2, (T2_Row27 + T2_Row29) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col7 + T2_Col8) / 2, (T2_Row28 + T2_Row29) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col8 + T2_Col9) / 2, (T2_Row28 + T2_Row29) / 2, stringFormat1)
            e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col9 + T2_Col10) / 2, (T2_Row28 + T2_Row29) / 2, stringFormat1)
            If (WelbeRa.OptSelected_No = 2) Then
                iin = 5
                e.Graphics.DrawString(WelbeRa.H2_P, New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col11 + T2_Col12) / 2, (T2_Row27 + T2_Row29) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row27 + T2_Row28) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row27 + T2_Row28) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row27 + T2_Row28) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col15 + T2_Col16) / 2, (T2_Row27 + T2_Row29) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col12 + T2_Col13) / 2, (T2_Row28 + T2_Row29) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col13 + T2_Col14) / 2, (T2_Row28 + T2_Row29) / 2, stringFormat1)
                e.Graphics.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New System.Drawing.Font(FontName, yosi), Brushes.Black, (T2_Col14 + T2_Col15) / 2, (T2_Row28 + T2_Row29) / 2, stringFormat1)
            End If
        End If

        '''''''表の枠組みの作成部分
        Select Case WelbeRa.OptSelected_No
            ' The grid is drawn only for OptSelected_No 1 or 2. For any other value no grid is
            ' drawn. Case 1 stops every line at T2_Col11, and case 2 extends them to T2_Col16.
            Case 1
                ' Row1 starts at T2_Col1 so that "No." stays merged over the heading rows. Row2 is
                ' ruled only under the stress columns. There is no line at Row3, and none inside a
                ' slot, so each value stays with its parenthesised line. Row14 closes the positive
                ' table and Row15 opens the negative one.
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row0, T2_Col11, T2_Row0)
                ' Row1 runs from T2_Col1 to T2_Col11, 69.2 to 427.6, under the block titles.
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col1, T2_Row1, T2_Col11, T2_Row1)
                ' Row2 is ruled only across the stress pair, 107.6 to 184.4, and separates the
                ' 最大応力 heading from 穴部 and エッジ.
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col2, T2_Row2, T2_Col4, T2_Row2)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col7, T2_Row2, T2_Col9, T2_Row2)
                ' Row4 (505.8) is the first full rule under the units, from 50 to 427.6.
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row4, T2_Col11, T2_Row4)
                ' Full rules every two rows, at Row6, Row8, Row10 and Row12, separate the five
                ' slots.
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row6, T2_Col11, T2_Row6)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row8, T2_Col11, T2_Row8)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row10, T2_Col11, T2_Row10)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row12, T2_Col11, T2_Row12)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row14, T2_Col11, T2_Row14)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row15, T2_Col11, T2_Row15)
                ' The negative table repeats the same pattern 15 rows down: Row16 from T2_Col1,
                ' Row17 across the stress pairs, then full rules from Row19 on.
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col1, T2_Row16, T2_Col11, T2_Row16)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col2, T2_Row17, T2_Col4, T2_Row17)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col7, T2_Row17, T2_Col9, T2_Row17)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row19, T2_Col11, T2_Row19)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row21, T2_Col11, T2_Row21)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row23, T2_Col11, T2_Row23)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row25, T2_Col11, T2_Row25)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row27, T2_Col11, T2_Row27)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row29, T2_Col11, T2_Row29)

                ' The verticals stop at Row14 and restart at Row15, which leaves the band between
                ' the two tables open. T2_Col3 and T2_Col8 start at Row2 so the stress title spans
                ' both of its sub-columns.
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row0, T2_Col0, T2_Row14)
                ' T2_Col1 starts at Row0, which keeps the No. column boxed through all the heading
                ' rows.
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col1, T2_Row0, T2_Col1, T2_Row14)
                ' T2_Col2, T2_Col4 and T2_Col5 start at Row1, below the block title, so the title
                ' spans the whole block.
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col2, T2_Row1, T2_Col2, T2_Row14)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col3, T2_Row2, T2_Col3, T2_Row14)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col4, T2_Row1, T2_Col4, T2_Row14)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col5, T2_Row1, T2_Col5, T2_Row14)
                ' T2_Col6 starts at Row0 as the boundary between the block 1 and block 2 titles.
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col6, T2_Row0, T2_Col6, T2_Row14)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col7, T2_Row1, T2_Col7, T2_Row14)
                ' T2_Col8 starts at Row2, like T2_Col3, and splits block 2's stress heading into
                ' hole and edge.
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col8, T2_Row2, T2_Col8, T2_Row14)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col9, T2_Row1, T2_Col9, T2_Row14)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col10, T2_Row1, T2_Col10, T2_Row14)
                ' T2_Col11 (427.6) is the right edge of the table for option 1.
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col11, T2_Row0, T2_Col11, T2_Row14)

                ' The negative verticals repeat the positive ones shifted 15 rows down: start rows
                ' Row0, Row1 and Row2 become Row15, Row16 and Row17.
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row15, T2_Col0, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col1, T2_Row15, T2_Col1, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col2, T2_Row16, T2_Col2, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col3, T2_Row17, T2_Col3, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col4, T2_Row16, T2_Col4, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col5, T2_Row16, T2_Col5, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col6, T2_Row15, T2_Col6, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col7, T2_Row16, T2_Col7, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col8, T2_Row17, T2_Col8, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col9, T2_Row16, T2_Col9, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col10, T2_Row16, T2_Col10, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col11, T2_Row15, T2_Col11, T2_Row29)
            ' For option 2 every full-width rule ends at T2_Col16 = 606.8 instead of 427.6.
            Case 2
                ' This case rules the same layout as case 1, plus a third block. Its stress split
                ' is at T2_Col12 to T2_Col14, and T2_Col13 starts at Row2.
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row0, T2_Col16, T2_Row0)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col1, T2_Row1, T2_Col16, T2_Row1)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col2, T2_Row2, T2_Col4, T2_Row2)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col7, T2_Row2, T2_Col9, T2_Row2)
                ' The third block's stress pair, 466.0 to 542.8, gets its own Row2 rule.
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col12, T2_Row2, T2_Col14, T2_Row2)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row4, T2_Col16, T2_Row4)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row6, T2_Col16, T2_Row6)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row8, T2_Col16, T2_Row8)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row10, T2_Col16, T2_Row10)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row12, T2_Col16, T2_Row12)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row14, T2_Col16, T2_Row14)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row15, T2_Col16, T2_Row15)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col1, T2_Row16, T2_Col16, T2_Row16)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col2, T2_Row17, T2_Col4, T2_Row17)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col7, T2_Row17, T2_Col9, T2_Row17)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col12, T2_Row17, T2_Col14, T2_Row17)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row19, T2_Col16, T2_Row19)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row21, T2_Col16, T2_Row21)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row23, T2_Col16, T2_Row23)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row25, T2_Col16, T2_Row25)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row27, T2_Col16, T2_Row27)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row29, T2_Col16, T2_Row29)

                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row0, T2_Col0, T2_Row14)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col1, T2_Row0, T2_Col1, T2_Row14)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col2, T2_Row1, T2_Col2, T2_Row14)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col3, T2_Row2, T2_Col3, T2_Row14)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col4, T2_Row1, T2_Col4, T2_Row14)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col5, T2_Row1, T2_Col5, T2_Row14)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col6, T2_Row0, T2_Col6, T2_Row14)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col7, T2_Row1, T2_Col7, T2_Row14)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col8, T2_Row2, T2_Col8, T2_Row14)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col9, T2_Row1, T2_Col9, T2_Row14)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col10, T2_Row1, T2_Col10, T2_Row14)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col11, T2_Row0, T2_Col11, T2_Row14)
                ' T2_Col12, T2_Col14 and T2_Col15 start at Row1 and T2_Col13 at Row2. This is
                ' block 1's pattern shifted by ten columns.
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col12, T2_Row1, T2_Col12, T2_Row14)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col13, T2_Row2, T2_Col13, T2_Row14)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col14, T2_Row1, T2_Col14, T2_Row14)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col15, T2_Row1, T2_Col15, T2_Row14)
                ' T2_Col16 at 606.8 closes the option-2 table from Row0.
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col16, T2_Row0, T2_Col16, T2_Row14)

                ' The negative verticals for option 2 use case 1's start rows, plus the third
                ' block's.
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col0, T2_Row15, T2_Col0, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col1, T2_Row15, T2_Col1, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col2, T2_Row16, T2_Col2, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col3, T2_Row17, T2_Col3, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col4, T2_Row16, T2_Col4, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col5, T2_Row16, T2_Col5, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col6, T2_Row15, T2_Col6, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col7, T2_Row16, T2_Col7, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col8, T2_Row17, T2_Col8, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col9, T2_Row16, T2_Col9, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col10, T2_Row16, T2_Col10, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col11, T2_Row15, T2_Col11, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col12, T2_Row16, T2_Col12, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col13, T2_Row17, T2_Col13, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col14, T2_Row16, T2_Col14, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col15, T2_Row16, T2_Col15, T2_Row29)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), T2_Col16, T2_Row15, T2_Col16, T2_Row29)
        End Select

        ''***********************************************************************************************************************************************************************
        Dim Peak_Row0, Peak_Row1, Peak_Row2, Peak_Row3, Peak_Row4, Peak_Row5, Peak_Row6, Peak_Row7 As Single
        ' These positions are set only inside the two option branches below. For any other
        ' OptSelected_No they keep their default values, and nothing uses them.
        Dim Peak_Col0, Peak_Col1, Peak_Col2, Peak_Col3, Peak_Col4 As Single

        ' OptSelected_No chooses both the peak table and the pictures beside the tables. A value
        ' other than 1 or 2 prints neither.
        If (WelbeRa.OptSelected_No = 1) Then
            ' For option 1 the peak table starts at Head_Row5 = 109 and uses clum_width_3 (12.8,
            ' the same as Head_Line) as its row height. Its rows therefore line up with the header
            ' rows: Peak_Row7 = 198.6 = Head_Row12, so both tables share a bottom line.
            Peak_Row0 = Head_Row5
            ' The rows step by 12.8 to 121.8, 134.6, 147.4, 160.2, 173, 185.8 and 198.6, the same
            ' values as Head_Row6 to Head_Row12.
            Peak_Row1 = Peak_Row0 + (1 * clum_width_3)
            Peak_Row2 = Peak_Row0 + (2 * clum_width_3)
            Peak_Row3 = Peak_Row0 + (3 * clum_width_3)
            Peak_Row4 = Peak_Row0 + (4 * clum_width_3)
            Peak_Row5 = Peak_Row0 + (5 * clum_width_3)
            Peak_Row6 = Peak_Row0 + (6 * clum_width_3)
            Peak_Row7 = Peak_Row0 + (7 * clum_width_3)
            ' Peak_Col0 = T1_Col12 + 20 = 498.8. The 20 is a raw offset and is not scaled by
            ' Kaisyo_Base_DB. It keeps the peak table and the pictures clear of the footnote-mark
            ' column.
            Peak_Col0 = T1_Col12 + 20
            ' The raw -40 narrows the number column to 64 - 40 = 24, so Peak_Col1 = 522.8. The
            ' title line just above is shifted +20 to stay readable over that narrow column.
            ' Peak_Col4 is computed but not used in option 1, whose table ends at Peak_Col3 =
            ' 599.6.
            Peak_Col1 = Peak_Col0 + clum_width_5 - 40
            ' Peak_Col2 = 522.8 + 38.4 = 561.2 and Peak_Col3 = 599.6 bound the two coefficient
            ' columns.
            Peak_Col2 = Peak_Col1 + clum_width_6
            Peak_Col3 = Peak_Col2 + clum_width_7
            Peak_Col4 = Peak_Col3 + clum_width_8

            ''***表タイトル***
            e.Graphics.DrawString("ピーク風力係数", New System.Drawing.Font(FontName, yosi), Brushes.Black, (Peak_Col0 + Peak_Col1) / 2 + 20, (Peak_Row0 + Peak_Row1) / 2, stringFormat1)
            ' With the +20 above, the title sits at x 530.8, the same x the option-2 title gets
            ' from its wider first column. The No. heading sits at (510.8, 128.2).
            e.Graphics.DrawString("No.", New System.Drawing.Font(FontName, yosi), Brushes.Black, (Peak_Col0 + Peak_Col1) / 2, (Peak_Row1 + Peak_Row2) / 2, stringFormat1)
            ' The column headings are centred at x 542.0 and 580.4, the middles of the two
            ' 38.4-wide columns.
            e.Graphics.DrawString("中央部", New System.Drawing.Font(FontName, yosi), Brushes.Black, (Peak_Col1 + Peak_Col2) / 2, (Peak_Row1 + Peak_Row2) / 2, stringFormat1)
            e.Graphics.DrawString("隅角部", New System.Drawing.Font(FontName, yosi), Brushes.Black, (Peak_Col2 + Peak_Col3) / 2, (Peak_Row1 + Peak_Row2) / 2, stringFormat1)

            ' Row labels 1 to 5 sit at y 141.0, 153.8, 166.6, 179.4 and 192.2. The loop below
            ' reaches the same y values for k = 0 to 4.
            e.Graphics.DrawString("1", New System.Drawing.Font(FontName, yosi), Brushes.Black, (Peak_Col0 + Peak_Col1) / 2, (Peak_Row2 + Peak_Row3) / 2, stringFormat1)
            e.Graphics.DrawString("2", New System.Drawing.Font(FontName, yosi), Brushes.Black, (Peak_Col0 + Peak_Col1) / 2, (Peak_Row3 + Peak_Row4) / 2, stringFormat1)
            e.Graphics.DrawString("3", New System.Drawing.Font(FontName, yosi), Brushes.Black, (Peak_Col0 + Peak_Col1) / 2, (Peak_Row4 + Peak_Row5) / 2, stringFormat1)
            e.Graphics.DrawString("4", New System.Drawing.Font(FontName, yosi), Brushes.Black, (Peak_Col0 + Peak_Col1) / 2, (Peak_Row5 + Peak_Row6) / 2, stringFormat1)
            e.Graphics.DrawString("5", New System.Drawing.Font(FontName, yosi), Brushes.Black, (Peak_Col0 + Peak_Col1) / 2, (Peak_Row6 + Peak_Row7) / 2, stringFormat1)

            ' This loop writes one coefficient row for each value of k from 0 to
            ' WelbeRa.calcnum_glass, and both ends are included. The y position works out to
            ' Peak_Row0 + (k + 2.5) * clum_width_3, which is the midpoint between Peak_Row(k+2)
            ' and Peak_Row(k+3). For k = 0 that is 109 + 2.5 * 12.8 = 141.0, the centre of the row
            ' labelled "1". Only five rows are ruled, so any value of calcnum_glass above 4 prints
            ' text below Peak_Row7. The loop does not check Calc_Flag, so a slot with no results
            ' still gets coefficient text. It also reuses k, which is not declared in this method,
            ' and leaves it at calcnum_glass + 1 when it finishes.
            For k = 0 To WelbeRa.calcnum_glass
                ' The centre column always prints the literal text "3.5" on every row. Only the
                ' corner column reads a value per row, from pGpeak_txt(k). Changing this literal
                ' changes every printed row at once.
                e.Graphics.DrawString("3.5", New System.Drawing.Font(FontName, yosi), Brushes.Black, (Peak_Col1 + Peak_Col2) / 2, (2 * Peak_Row0 + (2 * k + 5) * clum_width_3) / 2, stringFormat1)
                ' pGpeak_txt is indexed by k, so it needs an entry for every k up to
                ' calcnum_glass. For k = 4 the text is at x 580.4, y (218 + 13 × 12.8) / 2 =
                ' 192.2.
                e.Graphics.DrawString(WelbeRa.pGpeak_txt(k), New System.Drawing.Font(FontName, yosi), Brushes.Black, (Peak_Col2 + Peak_Col3) / 2, (2 * Peak_Row0 + (2 * k + 5) * clum_width_3) / 2, stringFormat1)
            Next
            ''横線
            e.Graphics.DrawLine(New Pen(Color.Black, 2.0!), Peak_Col0, Peak_Row1, Peak_Col3, Peak_Row1)
            ' The inner lines use Pen(Color.Black), which has the default width of 1. Peak_Row1
            ' and Peak_Row7 above and below them use width 2.0. Peak_Row0 is never ruled, so the
            ' title sits outside the box.
            e.Graphics.DrawLine(New Pen(Color.Black), Peak_Col0, Peak_Row2, Peak_Col3, Peak_Row2)
            ' The inner rules at Peak_Row3 to Peak_Row6, 147.4 to 185.8, separate the five data
            ' rows.
            e.Graphics.DrawLine(New Pen(Color.Black), Peak_Col0, Peak_Row3, Peak_Col3, Peak_Row3)
            e.Graphics.DrawLine(New Pen(Color.Black), Peak_Col0, Peak_Row4, Peak_Col3, Peak_Row4)
            e.Graphics.DrawLine(New Pen(Color.Black), Peak_Col0, Peak_Row5, Peak_Col3, Peak_Row5)
            e.Graphics.DrawLine(New Pen(Color.Black), Peak_Col0, Peak_Row6, Peak_Col3, Peak_Row6)
            ' This bottom rule is 2.0 thick, on the same y as the header's 1.0 bottom rule.
            e.Graphics.DrawLine(New Pen(Color.Black, 2.0!), Peak_Col0, Peak_Row7, Peak_Col3, Peak_Row7)
            ''縦線
            e.Graphics.DrawLine(New Pen(Color.Black), Peak_Col1, Peak_Row1, Peak_Col1, Peak_Row7)
            ' Only the two inner verticals are drawn, at Peak_Col1 and Peak_Col2. The sides at
            ' Peak_Col0 and Peak_Col3 stay open.
            e.Graphics.DrawLine(New Pen(Color.Black), Peak_Col2, Peak_Row1, Peak_Col2, Peak_Row7)

            ' This picture sits at T2_Col11 + 20 = 447.6, T2_Row0 = 454.6, which is just right of
            ' the two-block result table. It is 216 by 128. Option 2 uses the T2_Col11 to T2_Col16
            ' area for the zone II columns, which is why the picture is drawn only in option 1.
            e.Graphics.DrawImage(Result_image.BlindPictureBox.Image, T2_Col11 + 20, T2_Row0, mato_wid, mato_H)
            ' DrawImage takes x, y, width and height, so mato_Org_Y (154) and Sym_TransewX (230)
            ' set the size of the picture, not its position. Its top is T1_Row0 = 211.4, and its
            ' bottom at 441.4 sits just above T1_Row18 = 441.8. The picture therefore runs beside
            ' the pane table, to the right of its T1_Col12 edge.
            e.Graphics.DrawImage(Result_image.GlassAbbrWPictureBox.Image, Peak_Col0, T1_Row0, mato_Org_Y, Sym_TransewX)

        ElseIf (WelbeRa.OptSelected_No = 2) Then ''バルコニー
            ' For option 2 the table starts at Top_Base + clum_width_2 = 160.2 and has three rows,
            ' ending at 198.6. Peak_Col1 = 498.8 + 64 = 562.8, without the -40 used in option 1.
            Peak_Row0 = Top_Base + clum_width_2
            ' Option 2 has three rows of 12.8, with rules at 160.2, 173, 185.8 and 198.6, so
            ' Peak_Row3 meets Head_Row12 as in option 1.
            Peak_Row1 = Peak_Row0 + (1 * clum_width_3)
            Peak_Row2 = Peak_Row0 + (2 * clum_width_3)
            Peak_Row3 = Peak_Row0 + (3 * clum_width_3)
            Peak_Col0 = T1_Col12 + 20
            ' Without the -40, the first column is the full 64 wide and holds the row labels 正圧時
            ' and 負圧時.
            Peak_Col1 = Peak_Col0 + clum_width_5
            Peak_Col2 = Peak_Col1 + clum_width_6
            Peak_Col3 = Peak_Col2 + clum_width_7
            ' Peak_Col4 = 639.6 + 38.4 = 678 is read here as the right edge of the zone II column
            ' and of all four rules.
            Peak_Col4 = Peak_Col3 + clum_width_8

            ''***表タイトル***
            e.Graphics.DrawString("ピーク風力係数", New System.Drawing.Font(FontName, yosi), Brushes.Black, (Peak_Col0 + Peak_Col1) / 2, (Peak_Row0 + Peak_Row1) / 2, stringFormat1)
            ' The column headings sit on the title row at y 166.6, centred at x 582.0, 620.4 and
            ' 658.8.
            e.Graphics.DrawString("中央部", New System.Drawing.Font(FontName, yosi), Brushes.Black, (Peak_Col1 + Peak_Col2) / 2, (Peak_Row0 + Peak_Row1) / 2, stringFormat1)
            e.Graphics.DrawString("部位 I", New System.Drawing.Font(FontName, yosi), Brushes.Black, (Peak_Col2 + Peak_Col3) / 2, (Peak_Row0 + Peak_Row1) / 2, stringFormat1)
            e.Graphics.DrawString("部位 II", New System.Drawing.Font(FontName, yosi), Brushes.Black, (Peak_Col3 + Peak_Col4) / 2, (Peak_Row0 + Peak_Row1) / 2, stringFormat1)

            ' The row labels sit at y 179.4 for positive pressure and 192.2 for negative.
            e.Graphics.DrawString("正圧時", New System.Drawing.Font(FontName, yosi), Brushes.Black, (Peak_Col0 + Peak_Col1) / 2, (Peak_Row1 + Peak_Row2) / 2, stringFormat1)
            e.Graphics.DrawString("負圧時", New System.Drawing.Font(FontName, yosi), Brushes.Black, (Peak_Col0 + Peak_Col1) / 2, (Peak_Row2 + Peak_Row3) / 2, stringFormat1)

            ' The positive coefficients come from the three S*_CGpeak_txt strings, drawn as stored
            ' in the first data row.
            e.Graphics.DrawString(WelbeRa.SC_CGpeak_txt, New System.Drawing.Font(FontName, yosi), Brushes.Black, (Peak_Col1 + Peak_Col2) / 2, (Peak_Row1 + Peak_Row2) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.S1_CGpeak_txt, New System.Drawing.Font(FontName, yosi), Brushes.Black, (Peak_Col2 + Peak_Col3) / 2, (Peak_Row1 + Peak_Row2) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.S2_CGpeak_txt, New System.Drawing.Font(FontName, yosi), Brushes.Black, (Peak_Col3 + Peak_Col4) / 2, (Peak_Row1 + Peak_Row2) / 2, stringFormat1)

            ' The negative coefficients come from the three H*_CGpeak_txt strings, drawn in the
            ' second data row.
            e.Graphics.DrawString(WelbeRa.HC_CGpeak_txt, New System.Drawing.Font(FontName, yosi), Brushes.Black, (Peak_Col1 + Peak_Col2) / 2, (Peak_Row2 + Peak_Row3) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.H1_CGpeak_txt, New System.Drawing.Font(FontName, yosi), Brushes.Black, (Peak_Col2 + Peak_Col3) / 2, (Peak_Row2 + Peak_Row3) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.H2_CGpeak_txt, New System.Drawing.Font(FontName, yosi), Brushes.Black, (Peak_Col3 + Peak_Col4) / 2, (Peak_Row2 + Peak_Row3) / 2, stringFormat1)

            ' Only the top and bottom lines are 1.0 thick. The two inner lines are 0.5.
            e.Graphics.DrawLine(New Pen(Color.Black, 1.0!), Peak_Col0, Peak_Row0, Peak_Col4, Peak_Row0)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), Peak_Col0, Peak_Row1, Peak_Col4, Peak_Row1)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), Peak_Col0, Peak_Row2, Peak_Col4, Peak_Row2)
            ' The 1.0 bottom rule sits at 198.6, on the header's bottom rule.
            e.Graphics.DrawLine(New Pen(Color.Black, 1.0!), Peak_Col0, Peak_Row3, Peak_Col4, Peak_Row3)

            ''縦線
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), Peak_Col1, Peak_Row0, Peak_Col1, Peak_Row3)
            ' No verticals are drawn at Peak_Col0 or Peak_Col4, so the table has open sides, as in
            ' option 1.
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), Peak_Col2, Peak_Row0, Peak_Col2, Peak_Row3)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), Peak_Col3, Peak_Row0, Peak_Col3, Peak_Row3)

            ' The top edge is Peak_Row0 - 9 * clum_width_3 = 160.2 - 115.2 = 45, which equals
            ' Top_Base, so the picture starts level with the title. It is mato_rad by mato_Org_X
            ' (187 by 84) in size and ends at about 129, above the option-2 peak table at 160.2.
            e.Graphics.DrawImage(Result_image.BalconyPictureBox.Image, Peak_Col0, Peak_Row0 - (9 * clum_width_3), mato_rad, mato_Org_X)
            ' The y value Peak_Row0 + 4 * clum_width_3 = 160.2 + 51.2 = 211.4 equals T1_Row0, so
            ' this picture sits at the same place and size as in option 1.
            e.Graphics.DrawImage(Result_image.GlassAbbrWPictureBox.Image, Peak_Col0, Peak_Row0 + (4 * clum_width_3), mato_Org_Y, Sym_TransewX)
        End If

        ''''**********************************計算結果*******************************************************
        Dim Notes_Top As Single = T2_Row29 + Notes_Top_Gap
        ' The notes start at Notes_Top = T2_Row29 + 12.8 = 838.6. Notes_Left equals Left_Base, so
        ' the labels line up with the tables' left edge.
        Dim Notes_Left As Single = Left_Base + Notes_Left_Offset

        ' text_data_count counts printed note lines. Each line is drawn at Notes_Top +
        ' text_data_count * 12.8, and the note text is indented by Inc_Text_x = 44.8.
        Dim text_data_count As Integer
        ' The counter starts at zero, so the first note line is drawn at Notes_Top itself, 838.6.
        text_data_count = 0

        ' Each group label is drawn at the left on the same line as the first note of its group.
        ' The label and that note therefore share a y value.
        e.Graphics.DrawString("計算方法", New System.Drawing.Font(FontName, Newtext_Under), Brushes.Black, Notes_Left, Notes_Top + (text_data_count * Inc_Text_y))
        ' The notes are printed in the order 1, 0, 5, 12, 15, then 16 if notes_Flag is set, then
        ' 20 and 21 for option 2, then 17, 18 and 19. This is not index order. Each entry takes
        ' one line whether it holds text or not, so a blank Notes entry leaves a blank line.
        e.Graphics.DrawString(WelbeRa.Notes(1), New System.Drawing.Font(FontName, Newtext_Under), Brushes.Black, Notes_Left + Inc_Text_x, Notes_Top + (text_data_count * Inc_Text_y))

        ' Notes(0) takes the second line, at 851.4, below Notes(1).
        text_data_count = text_data_count + 1
        e.Graphics.DrawString(WelbeRa.Notes(0), New System.Drawing.Font(FontName, Newtext_Under), Brushes.Black, Notes_Left + Inc_Text_x, Notes_Top + (text_data_count * Inc_Text_y))

        text_data_count = text_data_count + 1
        ' Notes(5) is at 864.2, and no label is drawn on its line.
        e.Graphics.DrawString(WelbeRa.Notes(5), New System.Drawing.Font(FontName, Newtext_Under), Brushes.Black, Notes_Left + Inc_Text_x, Notes_Top + (text_data_count * Inc_Text_y))

        text_data_count = text_data_count + 1
        ' The table-reading label shares its line with Notes(12).
        e.Graphics.DrawString("表の見方", New System.Drawing.Font(FontName, Newtext_Under), Brushes.Black, Notes_Left, Notes_Top + (text_data_count * Inc_Text_y))
        ' Notes(12) is at 877.0, beside the 表の見方 label.
        e.Graphics.DrawString(WelbeRa.Notes(12), New System.Drawing.Font(FontName, Newtext_Under), Brushes.Black, Notes_Left + Inc_Text_x, Notes_Top + (text_data_count * Inc_Text_y))

        text_data_count = text_data_count + 1
        ' Notes(15) is at 889.8.
        e.Graphics.DrawString(WelbeRa.Notes(15), New System.Drawing.Font(FontName, Newtext_Under), Brushes.Black, Notes_Left + Inc_Text_x, Notes_Top + (text_data_count * Inc_Text_y))

        ' The counter now points at 902.6. Notes(16) takes that line when it is printed, and the
        ' warning label takes it otherwise.
        text_data_count = text_data_count + 1
        ' Notes(16) is added only when at least one slot had Num_glass = 1. When it is printed it
        ' pushes every later line down by 12.8.
        If (notes_Flag = 1) Then
            e.Graphics.DrawString(WelbeRa.Notes(16), New System.Drawing.Font(FontName, Newtext_Under), Brushes.Black, Notes_Left + Inc_Text_x, Notes_Top + (text_data_count * Inc_Text_y))
            ' The counter advances only when Notes(16) was drawn, so leaving it out leaves no
            ' blank line.
            text_data_count = text_data_count + 1
        End If
        ' This label shares its line with Notes(20) when the option is 2, and with Notes(17)
        ' otherwise.
        e.Graphics.DrawString("ご注意", New System.Drawing.Font(FontName, Newtext_Under), Brushes.Black, Notes_Left, Notes_Top + (text_data_count * Inc_Text_y))
        ' Option 2 adds two lines before Notes(17), so the last three notes move down by 25.6.
        ' With both extra blocks present the last note lands at 838.6 + 10 * 12.8 = 966.6.
        If (WelbeRa.OptSelected_No = 2) Then
            ' Notes(20) shares its y with the warning label: 902.6, or 915.4 when Notes(16) was
            ' printed.
            e.Graphics.DrawString(WelbeRa.Notes(20), New System.Drawing.Font(FontName, Newtext_Under), Brushes.Black, Notes_Left + Inc_Text_x, Notes_Top + (text_data_count * Inc_Text_y))
            text_data_count = text_data_count + 1
            e.Graphics.DrawString(WelbeRa.Notes(21), New System.Drawing.Font(FontName, Newtext_Under), Brushes.Black, Notes_Left + Inc_Text_x, Notes_Top + (text_data_count * Inc_Text_y))
            text_data_count = text_data_count + 1
        End If
        ' Notes(17) follows straight after the label line for option 1, or after Notes(21) for
        ' option 2.
        e.Graphics.DrawString(WelbeRa.Notes(17), New System.Drawing.Font(FontName, Newtext_Under), Brushes.Black, Notes_Left + Inc_Text_x, Notes_Top + (text_data_count * Inc_Text_y))
        text_data_count = text_data_count + 1

        e.Graphics.DrawString(WelbeRa.Notes(18), New System.Drawing.Font(FontName, Newtext_Under), Brushes.Black, Notes_Left + Inc_Text_x, Notes_Top + (text_data_count * Inc_Text_y))
        text_data_count = text_data_count + 1

        ' Without either optional block, Notes(19) is at 838.6 + 7 × 12.8 = 928.2.
        e.Graphics.DrawString(WelbeRa.Notes(19), New System.Drawing.Font(FontName, Newtext_Under), Brushes.Black, Notes_Left + Inc_Text_x, Notes_Top + (text_data_count * Inc_Text_y))
        text_data_count = text_data_count + 1

        ' The fonts and pens made inline above are not kept anywhere, so they are released here
        ' before the next page or print starts.
        GC.Collect()
        ' WaitForPendingFinalizers blocks until the finalizers queued by the collection have run,
        ' so the GDI+ handles of the discarded fonts and pens are released before this handler
        ' returns.
        GC.WaitForPendingFinalizers()
    End Sub

End Class
