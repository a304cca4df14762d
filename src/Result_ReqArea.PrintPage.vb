Partial Public Class Result_ReqArea
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the whole result page in one call. HasMorePages is never set, so it stays False
    ''' and printing ends after this page; everything below must fit on one page. Every block is
    ''' placed relative to ConLeft and conTop or to the bottom line of the block above it.
    ''' Changing an earlier block's height therefore moves every later block.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)
        ' stringFormat1 centres text on both axes around the given point, so every call that
        ' passes it uses the midpoint of two grid lines. Calls without a format treat the
        ' point as the text's top-left corner, which is why those calls add Size_scan_note.
        stringFormat1.Alignment = StringAlignment.Center
        ' LineAlignment Center makes the y coordinate the vertical middle of the text. Left at its
        ' default, Near, every call that passes stringFormat1 would put the text's top edge on the
        ' midpoint, so cell text would hang half a line low. For example, glass row 0's upper name
        ' line would start at 256.2 instead of being centred on it.
        stringFormat1.LineAlignment = StringAlignment.Center
        ' Only horizontal centring is set on stringFormat2, and its line alignment is left as it
        ' was. Both formats are set on every page call, ahead of the first DrawString that passes
        ' one.
        stringFormat2.Alignment = StringAlignment.Center

        '-----印刷用パラメータ
        Dim dpmm As Single = 0.64      '印刷dpmm（96dpi）
        ' Font sizes scale by dpmm_t and layout lengths by dpmm. The two are equal now;
        ' changing only one rescales text without moving lines, or the reverse. Example:
        ' FontSize_H = 10 × 0.64 = 6.4.
        Dim dpmm_t As Single = 0.64    '文字サイズ用

        '----文字サイズ指定
        Dim FontSize_H As Single = 10 * dpmm_t
        ' Worked sizes: FontSize_M = 5.248, FontSize_B = 5.12 for the notes, FontSize_S = 4.48
        ' for the unit exponents only.
        Dim FontSize_M As Single = 8.2 * dpmm_t
        ' FontSize_B is used only in the notes section at the end, for both the two labels and the
        ' note text.
        Dim FontSize_B As Single = 8 * dpmm_t
        ' Every Font built in this method uses this one family. Its text widths decide whether
        ' labels fit their columns and where the hand-placed exponent digits line up with their
        ' brackets.
        Dim flTogether As String = "MS UI Gothic"  'フォント種類
        ' At 4.48 against 6.4 for the unit text, the exponent font is 70% of the main size. It is
        ' used for nothing but the superscript "2" characters in the results headers.
        Dim FontSize_S As Single = 7 * dpmm_t

        ' These place the small "2" in m² units: steps of 2.56 to the right and a lift of
        ' 1.92.
        Dim Y_size_m As Single = 4 * dpmm
        Dim offset_y_m As Single = -3 * dpmm

        Dim min_dist As Single = 20 * dpmm
        Dim table_size_x As Single = 1030 * dpmm

        ' ConLeft and conTop are not multiplied by dpmm, unlike every length around them.
        ' Changing dpmm rescales all blocks but keeps the page origin at 50, 45.
        Dim ConLeft As Single = 50
        ' conTop anchors the title and, through the Line_Y values and Pk_Top, the conditions block
        ' and the peak table. The glass table, the results tables and the notes hang off Line_Y12,
        ' so moving conTop shifts the whole page by the same amount. The one exception is the
        ' notes when OptSelected_No is neither 1 nor 2, because Gragh_Y then stays 0.
        Dim conTop As Single = 45
        ' Worked lengths: Clm_W1 = 51.2, Clm_W2 = 128, Clm_W3 = 217.6, row height Clm_H1 =
        ' 12.8.
        Dim Clm_W1 As Single = 80 * dpmm
        Dim Clm_W2 As Single = 200 * dpmm
        Dim Clm_W3 As Single = 340 * dpmm
        ' Clm_H1 is the only row height in the conditions block. Line_Y1 to Line_Y12 are whole
        ' multiples of it from conTop, so changing it resizes the block and moves everything that
        ' is placed below Line_Y12.
        Dim Clm_H1 As Single = 20 * dpmm
        ' Size_scan_note (3.2) moves top-left-anchored text down from its row's upper rule, so
        ' the text sits inside the row instead of on the line.
        Dim Size_scan_note As Single = 5 * dpmm

        ' Tit_mgn_Left is zero, so CLM_W_P1 equals ConLeft. The glass table's left edge therefore
        ' lines up at x 50 with the conditions block and the results tables.
        Dim Tit_mgn_Left As Single = 0 * dpmm
        ' Tit_mgn_Top is the gap between the conditions block's closing rule at Line_Y12 and the
        ' glass table's top rule. At 12.8 it puts CLM_H_P1 at 211.4.
        Dim Tit_mgn_Top As Single = 20 * dpmm
        ' Tit_Add_Down is the glass table's step height. It is also the shift that splits a pane
        ' cell into two name lines: subtracting it inside the midpoint formula moves the upper
        ' name up by half a step (6.4), and adding it moves the lower name down by the same
        ' amount. Example for row 0: the midpoint 262.6 becomes 256.2 and 269.
        Dim Tit_Add_Down As Single = 20 * dpmm
        ' No_W is the width of the glass table's number column, 19.2. It equals No_W_R, so the
        ' number columns of the glass table and the results tables both end at x 69.2.
        Dim No_W As Single = 30 * dpmm
        ' With Margin_W1 to Margin_W3 at zero, P2 to P5 all fall on 69.2, and the rules at P3
        ' and P4 lie on top of the P2 rule. Giving a margin a width opens an empty column at
        ' that spot.
        Dim Margin_W1 As Single = 0 * dpmm
        Dim Margin_W2 As Single = 0 * dpmm
        Dim Margin_W3 As Single = 0 * dpmm
        ' Each pane column is 51.2 wide. Names are centred in these columns with DrawString at a
        ' point, which neither clips nor wraps, so a name wider than 51.2 spreads over the
        ' neighbouring gap columns.
        Dim Glass_W1 As Single = 80 * dpmm
        ' Each gap column is 25.6 wide, half a pane column. It holds a single gap letter on the
        ' upper name line and, in some layouts, a value on the thickness line.
        Dim Gap_W1 As Single = 40 * dpmm
        Dim Glass_W2 As Single = 80 * dpmm
        Dim Gap_W2 As Single = 40 * dpmm
        Dim Glass_W3 As Single = 80 * dpmm
        Dim Gap_W3 As Single = 40 * dpmm
        Dim Glass_W4 As Single = 80 * dpmm
        ' With Margin_W4 and Margin_W5 at zero, P13 and P14 both equal P12 (350.8). The right
        ' border drawn at P13 therefore lies on the P12 rule, and the horizontal rules that run to
        ' P13 stop at the last pane column.
        Dim Margin_W4 As Single = 0 * dpmm
        Dim Margin_W5 As Single = 0 * dpmm

        ' Margin_WR is zero, so Col_R0 equals ConLeft and the results tables start at x 50, level
        ' with the glass table above them.
        Dim Margin_WR As Single = 0 * dpmm
        ' All results-table steps and the gap above the table come to 12.8; each column is
        ' 38.4 wide and the number column 19.2.
        Dim Tit_Add_Down_R As Single = 20 * dpmm
        Dim Row_H_R As Single = 20 * dpmm
        Dim Size_H1 As Single = 5 * dpmm
        Dim Size_H2 As Single = 5 * dpmm
        Dim No_W_R As Single = 30 * dpmm
        Dim Clm_W_R1 As Single = 60 * dpmm
        Dim Clm_W_R2 As Single = 60 * dpmm
        Dim Clm_W_R3 As Single = 60 * dpmm
        Dim Clm_W_R4 As Single = 60 * dpmm
        Dim Clm_W_R5 As Single = 60 * dpmm
        Dim Clm_W_R6 As Single = 60 * dpmm

        ' Pk_Left and Pk_Top are measured from ConLeft and conTop, so the table starts at x
        ' 456.4 and y 160.2, to the right of the conditions block.
        Dim Pk_Left As Single = 635 * dpmm
        Dim Pk_Top As Single = 180 * dpmm
        ' Pk_H is the peak table's row height and also the unit used to place the diagrams around
        ' the table. The images are offset by whole multiples of it, for example 9 × 12.8 = 115.2
        ' upward and 3 × 12.8 = 38.4 downward.
        Dim Pk_H As Single = 20 * dpmm
        Dim Size_H3 As Single = 5 * dpmm
        ' The first peak column is 64 wide and holds the row labels such as ピーク風力係数. The data
        ' columns after it are each 38.4 wide.
        Dim Pk_W0 As Single = 100 * dpmm
        Dim Pk_W1 As Single = 60 * dpmm
        Dim Pk_W2 As Single = 60 * dpmm
        Dim Pk_W3 As Single = 60 * dpmm

        ' These image sizes are Integer, so each scaled product is rounded on assignment
        ' (nearest, ties to even). Afw 61.44 becomes 61, Ast 102.4 becomes 102, WShiftX 186.88
        ' becomes 187, WShiftY 84.48 becomes 84.
        Dim Afw As Integer = 96 * dpmm
        Dim Ast As Integer = 160 * dpmm
        Dim WShiftX As Integer = 292 * dpmm
        Dim WShiftY As Integer = 132 * dpmm

        ' back_st = 360 × 0.64 = 230.4, stored as 230, which matches the glass table's full
        ' height of 18 steps of 12.8. back_w = 153.6, stored as 154.
        Dim back_w As Integer = 240 * dpmm
        Dim back_st As Integer = 360 * dpmm

        ' Margin_WA is zero, so the 計算方法 and ご注意 labels start at ConLeft, like the tables above
        ' them.
        Dim Margin_WA As Single = 0 * dpmm
        ' The notes start one CLM_y step (12.8) below the last results rule. Each further line
        ' is one CLM_Yma (12.8) lower, and note text is indented CLM_w (44.8) from its label.
        Dim CLM_y As Single = 20 * dpmm
        Dim CLM_Yma As Single = 20 * dpmm
        Dim CLM_w As Single = 70 * dpmm

        '-----タイトル位置計算
        Dim Line_Y1 As Single = conTop + 1 * Clm_H1
        ' Row n of the conditions block lies between Line_Yn and Line_Yn+1, which are 12.8
        ' apart. Line_Y1 = 45 + 12.8 = 57.8 and Line_Y12 = 198.6. The title sits above Line_Y1
        ' with no rule over it.
        Dim Line_Y2 As Single = conTop + 2 * Clm_H1
        Dim Line_Y3 As Single = conTop + 3 * Clm_H1
        Dim Line_Y4 As Single = conTop + 4 * Clm_H1
        Dim Line_Y5 As Single = conTop + 5 * Clm_H1
        Dim Line_Y6 As Single = conTop + 6 * Clm_H1
        Dim Line_Y7 As Single = conTop + 7 * Clm_H1
        Dim Line_Y8 As Single = conTop + 8 * Clm_H1
        Dim Line_Y9 As Single = conTop + 9 * Clm_H1
        Dim Line_Y10 As Single = conTop + 10 * Clm_H1
        Dim Line_Y11 As Single = conTop + 11 * Clm_H1
        Dim Line_Y12 As Single = conTop + 12 * Clm_H1

        '---横幅指定
        Dim Col_X1 As Single = ConLeft + Clm_W1
        ' Col_X1 = 101.2, Col_X2 = 229.2, Col_X3 = 446.8. Rows 1 to 3 print their values at
        ' Col_X1. From row 4 on, sub-labels go at Col_X1 and values at Col_X2.
        Dim Col_X2 As Single = Col_X1 + Clm_W2
        ' Col_X3 (446.8) is the right end of every rule in the conditions block. That block draws
        ' horizontal rules only, so it has no side borders and no column dividers.
        Dim Col_X3 As Single = Col_X2 + Clm_W3

        ' The building name is appended directly after the fixed heading, with no separator.
        e.Graphics.DrawString("板ガラスの耐風圧検討" & WelbeRa.Bldg_name, New Font(flTogether, FontSize_H), Brushes.Black, ConLeft, conTop + Size_scan_note)

        ' 設計荷重 is written once, in row 4. Its cell runs down to Line_Y12 because the rules at
        ' Line_Y5 to Line_Y11 start at Col_X1, not at ConLeft.
        e.Graphics.DrawString("検討部位", New Font(flTogether, FontSize_H), Brushes.Black, ConLeft, Line_Y1 + Size_scan_note)
        ' The row headings start at ConLeft, each 3.2 below its row's upper rule. For example,
        ' 支持方法 starts at y 70.6 + 3.2 = 73.8, inside the 12.8-tall band that ends at Line_Y3
        ' (83.4).
        e.Graphics.DrawString("支持方法", New Font(flTogether, FontSize_H), Brushes.Black, ConLeft, Line_Y2 + Size_scan_note)
        e.Graphics.DrawString("計算内容", New Font(flTogether, FontSize_H), Brushes.Black, ConLeft, Line_Y3 + Size_scan_note)
        e.Graphics.DrawString("設計荷重", New Font(flTogether, FontSize_H), Brushes.Black, ConLeft, Line_Y4 + Size_scan_note)

        ' From row 4 on, a sub-label at Col_X1 has Clm_W2 (128) before the value column begins at
        ' Col_X2. Nothing clips the sub-label, so a longer one would run under its value.
        e.Graphics.DrawString("建設予定地", New Font(flTogether, FontSize_H), Brushes.Black, Col_X1, Line_Y4 + Size_scan_note)
        e.Graphics.DrawString("基準風速", New Font(flTogether, FontSize_H), Brushes.Black, Col_X1, Line_Y5 + Size_scan_note)
        e.Graphics.DrawString("建物の型", New Font(flTogether, FontSize_H), Brushes.Black, Col_X1, Line_Y6 + Size_scan_note)
        ' This sub-label has the most characters of the group and gets the same 128 of width
        ' before the height value at Col_X2.
        e.Graphics.DrawString("建物の高さと軒の高さとの平均H", New Font(flTogether, FontSize_H), Brushes.Black, Col_X1, Line_Y7 + Size_scan_note)
        e.Graphics.DrawString("建物の短辺長さb", New Font(flTogether, FontSize_H), Brushes.Black, Col_X1, Line_Y8 + Size_scan_note)
        ' Row 9 gets an empty label here and an empty value further down. It prints as a blank
        ' band between its rules at Line_Y9 (160.2) and Line_Y10 (173).
        e.Graphics.DrawString("", New Font(flTogether, FontSize_H), Brushes.Black, Col_X1, Line_Y9 + Size_scan_note)
        e.Graphics.DrawString("地表面粗度区分", New Font(flTogether, FontSize_H), Brushes.Black, Col_X1, Line_Y10 + Size_scan_note)
        ' The label for row 11 is fixed. Its value on the same row comes from one of two sources,
        ' chosen by RepPer_Flag below.
        e.Graphics.DrawString("再現期間", New Font(flTogether, FontSize_H), Brushes.Black, Col_X1, Line_Y11 + Size_scan_note)

        '-----入力値記入
        e.Graphics.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(flTogether, FontSize_H), Brushes.Black, Col_X1, Line_Y1 + Size_scan_note)
        ' Siji_No also decides, in the glass table below, whether a value is printed under a
        ' centre gap: only for 1 or 2.
        e.Graphics.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(flTogether, FontSize_H), Brushes.Black, Col_X1, Line_Y2 + Size_scan_note)
        ' Cal_No is read only here. It names the calculation in row 3 and changes nothing in the
        ' layout below, unlike OptSelected_No and Siji_No, which both steer later branches.
        e.Graphics.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(flTogether, FontSize_H), Brushes.Black, Col_X1, Line_Y3 + Size_scan_note)

        '---
        Dim Hi_str As String = Format(WelbeRa.Hi, WelbeRa.Format2)
        ' Hi and Haba go through Format with the shared pattern Format2, so the two length rows
        ' use the same pattern. Hi_str and Haba_str are used only on those two rows.
        Dim Haba_str As String = Format(WelbeRa.Haba, WelbeRa.Format2)

        ' When V0_set_Flag is False only a dash is printed for the site. The wind speed on the
        ' next row is still printed from V0.
        If WelbeRa.V0_set_Flag = True Then
            ' Prefecture and city are joined with a single space. If either is empty, the other
            ' still prints, with one extra leading or trailing space.
            e.Graphics.DrawString(WelbeRa.disp_pref & " " & WelbeRa.disp_city, New Font(flTogether, FontSize_H), Brushes.Black, Col_X2, Line_Y4 + Size_scan_note)
        Else
            e.Graphics.DrawString("-", New Font(flTogether, FontSize_H), Brushes.Black, Col_X2, Line_Y4 + Size_scan_note)
        End If

        ' V0 is joined to its unit with &, so it gets the default string conversion rather than
        ' the Format2 pattern used for the height and width rows.
        e.Graphics.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(flTogether, FontSize_H), Brushes.Black, Col_X2, Line_Y5 + Size_scan_note)
        ' Tmono_No is read only for this lookup. The building type does not change any other part
        ' of the page.
        e.Graphics.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(flTogether, FontSize_H), Brushes.Black, Col_X2, Line_Y6 + Size_scan_note)
        ' The unit follows the value after two spaces, matching the wind-speed row, and is placed
        ' at the same Col_X2 start.
        e.Graphics.DrawString(Hi_str & "  [m]", New Font(flTogether, FontSize_H), Brushes.Black, Col_X2, Line_Y7 + Size_scan_note)
        e.Graphics.DrawString(Haba_str & "  [m]", New Font(flTogether, FontSize_H), Brushes.Black, Col_X2, Line_Y8 + Size_scan_note)
        e.Graphics.DrawString("", New Font(flTogether, FontSize_H), Brushes.Black, Col_X2, Line_Y9 + Size_scan_note)

        ' Only roughness index 1 is drawn in FontSize_M (8.2 before scaling). Every other
        ' index uses the 10-point size. The value column is 217.6 wide.
        If WelbeRa.Sodo_No = 1 Then
            e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(flTogether, FontSize_M), Brushes.Black, Col_X2, Line_Y10 + Size_scan_note)
        Else
            e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(flTogether, FontSize_H), Brushes.Black, Col_X2, Line_Y10 + Size_scan_note)
        End If

        ' True takes the period name from Sai_Name by Sai_No. False prints sai_dir as it
        ' stands.
        If WelbeRa.RepPer_Flag = True Then
            e.Graphics.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(flTogether, FontSize_H), Brushes.Black, Col_X2, Line_Y11 + Size_scan_note)
        Else
            e.Graphics.DrawString(WelbeRa.sai_dir, New Font(flTogether, FontSize_H), Brushes.Black, Col_X2, Line_Y11 + Size_scan_note)
        End If

        '---仕切り線（横）
        Const Hline_w As Single = 0.5
        ' Rules at Line_Y1, Line_Y4 and Line_Y12 use width 1 and mark the top, the start of
        ' the conditions group and the block's end. All other rules use Hline_w, 0.5.
        e.Graphics.DrawLine(New Pen(Color.Black, 1), ConLeft, Line_Y1, Col_X3, Line_Y1)
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), ConLeft, Line_Y2, Col_X3, Line_Y2)
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), ConLeft, Line_Y3, Col_X3, Line_Y3)
        e.Graphics.DrawLine(New Pen(Color.Black, 1), ConLeft, Line_Y4, Col_X3, Line_Y4)
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), Col_X1, Line_Y5, Col_X3, Line_Y5)
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), Col_X1, Line_Y6, Col_X3, Line_Y6)
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), Col_X1, Line_Y7, Col_X3, Line_Y7)
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), Col_X1, Line_Y8, Col_X3, Line_Y8)
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), Col_X1, Line_Y9, Col_X3, Line_Y9)
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), Col_X1, Line_Y10, Col_X3, Line_Y10)
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), Col_X1, Line_Y11, Col_X3, Line_Y11)
        ' Line_Y12 (198.6) closes the conditions block. It is also the base from which Tit_mgn_Top
        ' places the glass table, so the glass table moves with any change to the row count or row
        ' height above.
        e.Graphics.DrawLine(New Pen(Color.Black, 1), ConLeft, Line_Y12, Col_X3, Line_Y12)

        '---表形成（ガラス構成）
        Dim CLM_H_P1 As Single = Line_Y12 + Tit_mgn_Top
        ' Glass table rows. CLM_H_P1 = 198.6 + 12.8 = 211.4. The multipliers skip values (3 to
        ' 5, 6 to 8, and so on), so each of the five glass rows is three steps of 12.8 tall:
        ' two lines of glass name, then one line of thickness. Row k spans CLM_H_P(4+2k) to
        ' CLM_H_P(6+2k), and its thickness line starts at CLM_H_P(5+2k).
        Dim CLM_H_P2 As Single = CLM_H_P1 + 1 * Tit_Add_Down
        Dim CLM_H_P3 As Single = CLM_H_P1 + 2 * Tit_Add_Down
        Dim CLM_H_P4 As Single = CLM_H_P1 + 3 * Tit_Add_Down
        Dim CLM_H_P5 As Single = CLM_H_P1 + 5 * Tit_Add_Down
        Dim CLM_H_P6 As Single = CLM_H_P1 + 6 * Tit_Add_Down
        Dim CLM_H_P7 As Single = CLM_H_P1 + 8 * Tit_Add_Down
        Dim CLM_H_P8 As Single = CLM_H_P1 + 9 * Tit_Add_Down
        Dim CLM_H_P9 As Single = CLM_H_P1 + 11 * Tit_Add_Down
        Dim CLM_H_P10 As Single = CLM_H_P1 + 12 * Tit_Add_Down
        Dim CLM_H_P11 As Single = CLM_H_P1 + 14 * Tit_Add_Down
        Dim CLM_H_P12 As Single = CLM_H_P1 + 15 * Tit_Add_Down
        Dim CLM_H_P13 As Single = CLM_H_P1 + 17 * Tit_Add_Down
        Dim CLM_H_P14 As Single = CLM_H_P1 + 18 * Tit_Add_Down

        '----P tableレイアウト
        Dim CLM_W_P1 As Single = ConLeft + Tit_mgn_Left
        ' Column edges as computed: P1 = 50, P2 = P3 = P4 = P5 = 69.2, P6 = 120.4, P7 = 146,
        ' P8 = 197.2, P9 = 222.8, P10 = 274, P11 = 299.6, P12 = P13 = P14 = 350.8. Pane
        ' columns are P5–P6, P7–P8, P9–P10 and P11–P12. Gap columns are P6–P7, P8–P9 and
        ' P10–P11.
        Dim CLM_W_P2 As Single = CLM_W_P1 + No_W
        Dim CLM_W_P3 As Single = CLM_W_P2 + Margin_W1
        Dim CLM_W_P4 As Single = CLM_W_P3 + Margin_W2
        Dim CLM_W_P5 As Single = CLM_W_P4 + Margin_W3
        Dim CLM_W_P6 As Single = CLM_W_P5 + Glass_W1
        Dim CLM_W_P7 As Single = CLM_W_P6 + Gap_W1
        Dim CLM_W_P8 As Single = CLM_W_P7 + Glass_W2
        Dim CLM_W_P9 As Single = CLM_W_P8 + Gap_W2
        Dim CLM_W_P10 As Single = CLM_W_P9 + Glass_W3
        Dim CLM_W_P11 As Single = CLM_W_P10 + Gap_W3
        Dim CLM_W_P12 As Single = CLM_W_P11 + Glass_W4
        Dim CLM_W_P13 As Single = CLM_W_P12 + Margin_W4
        Dim CLM_W_P14 As Single = CLM_W_P13 + Margin_W5

        ' Row numbers 1 to 5 are always printed, whether or not a row's Calc_Flag lets its
        ' contents draw.
        e.Graphics.DrawString("No.", New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P1 + CLM_W_P2) / 2, (CLM_H_P1 + CLM_H_P4) / 2, stringFormat1)
        ' The row numbers centre on the middle of each three-step glass row: y 269, 307.4, 345.8,
        ' 384.2 and 422.6 for rows 1 to 5. All of them sit at x 59.6, the middle of the number
        ' column.
        e.Graphics.DrawString("1", New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P1 + CLM_W_P2) / 2, (CLM_H_P4 + CLM_H_P6) / 2, stringFormat1)
        e.Graphics.DrawString("2", New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P1 + CLM_W_P2) / 2, (CLM_H_P6 + CLM_H_P8) / 2, stringFormat1)
        e.Graphics.DrawString("3", New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P1 + CLM_W_P2) / 2, (CLM_H_P8 + CLM_H_P10) / 2, stringFormat1)
        e.Graphics.DrawString("4", New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P1 + CLM_W_P2) / 2, (CLM_H_P10 + CLM_H_P12) / 2, stringFormat1)
        e.Graphics.DrawString("5", New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P1 + CLM_W_P2) / 2, (CLM_H_P12 + CLM_H_P14) / 2, stringFormat1)

        ' ガラス構成 is centred over all the pane columns at x (69.2 + 350.8) / 2 = 210, in the first
        ' header step from 211.4 to 224.2.
        e.Graphics.DrawString("ガラス構成", New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P12) / 2, (CLM_H_P1 + CLM_H_P2) / 2, stringFormat1)
        ' Pane cells give the glass name on two lines and the thickness beneath, matching the
        ' three steps per row set out for CLM_H_P.
        e.Graphics.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P12) / 2, (CLM_H_P2 + CLM_H_P3) / 2, stringFormat1)
        ' The outdoor side covers the first pane, first gap and second pane columns. The
        ' indoor side covers the third pane, third gap and fourth pane columns. The centre gap
        ' column P8–P9, headed "－", always holds the gap that separates the two sides. The
        ' branches below choose each pane's column by the side it belongs to, not by its
        ' index.
        e.Graphics.DrawString("室外側", New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P8) / 2, (CLM_H_P3 + CLM_H_P4) / 2, stringFormat1)
        ' The centre gap column is centred at x 210, which is also the middle of the whole pane
        ' area. 室外側 and 室内側 centre at 133.2 and 286.8, the middles of their three-column spans.
        e.Graphics.DrawString("－", New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P3 + CLM_H_P4) / 2, stringFormat1)
        e.Graphics.DrawString("室内側", New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P12) / 2, (CLM_H_P3 + CLM_H_P4) / 2, stringFormat1)

        '-----------本文書き
        '----1列目
        i = 0
        ' Only k changes between the five glass blocks. i stays 0 in every array index.
        j = 0
        k = 0
        ' A row is drawn only when Calc_Flag(i, k) is 1. A skipped row keeps its number and
        ' rules and is otherwise empty.
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            ' Num_glass counts gaps, not panes. With a value n the block draws panes 0 to n
            ' and gaps 0 to n − 1, so 0 is one pane and 3 is four panes. Any value outside 0
            ' to 3 draws nothing, and the row stays blank apart from its number and rules. The
            ' four If blocks test different constants, so at most one of them runs.
            If WelbeRa.Num_glass(i, k) = 0 Then
                ' A single pane fills only the first outdoor column, centred at x 94.8. For row 0,
                ' the name lines centre on y 256.2 and 269 and the thickness on 281.8.
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                ' The last index of disp_G_name2 selects the name line: 0 for the upper line and 1
                ' for the lower one. Every pane in every layout prints both.
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P4 + Tit_Add_Down + CLM_H_P5) / 2, stringFormat1)
                ' disp_G_NomThick has one index fewer than disp_G_name2 and holds one thickness
                ' string per pane, which goes on the row's third line.
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P5 + CLM_H_P6) / 2, stringFormat1)
            End If
            If WelbeRa.Num_glass(i, k) = 1 Then
                ' Two panes. A gap of "A" or "L" goes in the centre column (P8–P9), which puts
                ' the first pane on the outdoor side and the second pane in the first indoor
                ' column (P9–P10). Any other gap letter puts both panes on the outdoor side
                ' (P5–P6 and P7–P8), with the gap in the first gap column (P6–P7).
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                    ' In this branch pane 0 still takes the first outdoor column (x 94.8), and the
                    ' gap moves to the centre column (x 210), so the second outdoor column and the
                    ' first gap column stay empty.
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P4 + Tit_Add_Down + CLM_H_P5) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P5 + CLM_H_P6) / 2, stringFormat1)
                    ' Gap letters are drawn on the upper name line of the row, y 256.2 for row 0.
                    ' A value under a gap, when there is one, goes on the thickness line below it.
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                    ' A value is printed under the centre gap only when that gap is "A" and
                    ' Siji_No is 1 or 2. An "L" gap shows its letter alone.
                    If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                            ' The value lands on the thickness line of the centre column, at x 210
                            ' and y 281.8 for row 0.
                            e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P5 + CLM_H_P6) / 2, stringFormat1)
                        End If
                    End If
                    ' Pane 1 takes the first indoor column, centred at x 248.4, so the two panes
                    ' print on either side of the centre gap. The last indoor gap and pane columns
                    ' stay empty.
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P4 + Tit_Add_Down + CLM_H_P5) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P5 + CLM_H_P6) / 2, stringFormat1)
                Else
                    ' Any gap letter other than A or L takes this branch. Pane 0 goes to x 94.8,
                    ' the gap to x 133.2 and pane 1 to x 171.6, all on the outdoor side, while the
                    ' centre and indoor columns stay empty.
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P4 + Tit_Add_Down + CLM_H_P5) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P5 + CLM_H_P6) / 2, stringFormat1)
                    ' The gap letter goes to the first gap column, centred at x (120.4 + 146) / 2
                    ' = 133.2, on the upper name line.
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P6 + CLM_W_P7) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                    ' In this side-by-side layout the value under the gap is printed
                    ' regardless of Siji_No.
                    e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P6 + CLM_W_P7) / 2, (CLM_H_P5 + CLM_H_P6) / 2, stringFormat1)
                    ' Pane 1 goes to the second outdoor column, centred at x (146 + 197.2) / 2 =
                    ' 171.6, next to the first gap.
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P4 + Tit_Add_Down + CLM_H_P5) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P5 + CLM_H_P6) / 2, stringFormat1)
                End If
            End If
            If WelbeRa.Num_glass(i, k) = 2 Then
                ' Three panes. If the first gap is "A", that gap takes the centre column and
                ' panes 1 and 2 go indoors (P9–P10 and P11–P12), with gap 1 between them.
                ' Otherwise panes 0 and 1 stay outdoors, gap 1 takes the centre column and
                ' pane 2 is the only indoor pane, so P11–P12 stays empty.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    ' Pane 0 stays outdoors at x 94.8 and gap 0 takes the centre at x 210. Panes 1
                    ' and 2 go to x 248.4 and 325.2, with gap 1 at 286.8 between them, so the
                    ' second outdoor column and the first gap column stay empty.
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P4 + Tit_Add_Down + CLM_H_P5) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P5 + CLM_H_P6) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                    ' The value under the centre gap follows the same rule: it is printed only
                    ' for Siji_No 1 or 2.
                    If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                        ' The centre value sits under gap 0's letter, on the thickness line at y
                        ' 281.8 for row 0.
                        e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P5 + CLM_H_P6) / 2, stringFormat1)
                    End If
                    ' Pane 1 takes the first indoor column at x 248.4, directly after the centre
                    ' gap.
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P4 + Tit_Add_Down + CLM_H_P5) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P5 + CLM_H_P6) / 2, stringFormat1)
                    ' Gap 1 sits in the last gap column at x (274 + 299.6) / 2 = 286.8 and shows
                    ' only its letter in this layout.
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P10 + CLM_W_P11) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P4 + Tit_Add_Down + CLM_H_P5) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P5 + CLM_H_P6) / 2, stringFormat1)
                Else
                    ' Only the first gap's letter is compared, so a second gap of A does not
                    ' change which of these two layouts is used.
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P4 + Tit_Add_Down + CLM_H_P5) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P5 + CLM_H_P6) / 2, stringFormat1)
                    ' The first gap sits in the first gap column and shows only its letter; in
                    ' this layout no value is printed under it.
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P6 + CLM_W_P7) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                    ' Pane 1 stays outdoors in the second outdoor column (x 171.6), so both
                    ' outdoor panes are filled before the centre gap.
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P4 + Tit_Add_Down + CLM_H_P5) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P5 + CLM_H_P6) / 2, stringFormat1)
                    ' Gap 1 is the one that takes the centre column, at x 210, in this layout.
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                    If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                        e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P5 + CLM_H_P6) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P4 + Tit_Add_Down + CLM_H_P5) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P5 + CLM_H_P6) / 2, stringFormat1)
                End If
            End If
            ' Four panes always split two and two, and the gap letters are not checked. Gaps 0
            ' and 2 sit in the side gap columns and show only their letter. Gap 1 takes the
            ' centre column and is the only gap with a value printed under it, and only when
            ' Siji_No is 1 or 2.
            If WelbeRa.Num_glass(i, k) = 3 Then
                ' With four panes all seven pane and gap columns are filled. Panes centre at x
                ' 94.8, 171.6, 248.4 and 325.2, and gaps at 133.2, 210 and 286.8.
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P4 + Tit_Add_Down + CLM_H_P5) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P5 + CLM_H_P6) / 2, stringFormat1)
                ' Gap 0 shows only its letter, in the first gap column at x 133.2.
                e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P6 + CLM_W_P7) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P4 + Tit_Add_Down + CLM_H_P5) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P5 + CLM_H_P6) / 2, stringFormat1)
                ' Gap 1's letter goes in the centre column at x 210, above the one value this
                ' layout can print.
                e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                    e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P5 + CLM_H_P6) / 2, stringFormat1)
                End If
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P4 + Tit_Add_Down + CLM_H_P5) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P5 + CLM_H_P6) / 2, stringFormat1)
                ' Gap 2's letter goes in the last gap column, at x 286.8.
                e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P10 + CLM_W_P11) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                ' Pane 3 is the second indoor pane, at x 325.2. This is the only layout that reads
                ' pane index 3 of disp_G_name2 and disp_G_NomThick.
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P4 + CLM_H_P5 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P4 + Tit_Add_Down + CLM_H_P5) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P5 + CLM_H_P6) / 2, stringFormat1)
            End If
        End If

        '----2列目
        i = 0
        j = 0
        ' Row k = 1 spans CLM_H_P6 to CLM_H_P8, with its thickness line from CLM_H_P7. The
        ' pane and gap rules are the same as for row 0, so a layout change must be repeated in
        ' all five blocks.
        k = 1
        ' Row 1 draws only when Calc_Flag(0, 1) is 1. Its three text lines centre on y 294.6,
        ' 307.4 and 320.2, each 38.4 below the matching line of row 0.
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            If WelbeRa.Num_glass(i, k) = 0 Then
                ' Worked for row 1: (288.2 + 313.8 − 12.8) / 2 = 294.6 for the upper name line,
                ' and (313.8 + 326.6) / 2 = 320.2 for the thickness.
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P6 + Tit_Add_Down + CLM_H_P7) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P7 + CLM_H_P8) / 2, stringFormat1)
            End If
            If WelbeRa.Num_glass(i, k) = 1 Then
                ' The A-or-L test decides the column for pane 1: x 248.4 if it passes, x 171.6 if
                ' not.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P6 + Tit_Add_Down + CLM_H_P7) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P7 + CLM_H_P8) / 2, stringFormat1)
                    ' Row 1's gap letter sits in the centre column at x 210, y 294.6.
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                    If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                            e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P7 + CLM_H_P8) / 2, stringFormat1)
                        End If
                    End If
                    ' Row 1's pane 1 goes indoors at x 248.4, with its names on y 294.6 and 307.4.
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P6 + Tit_Add_Down + CLM_H_P7) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P7 + CLM_H_P8) / 2, stringFormat1)
                Else
                    ' Outdoor-only layout for row 1: pane 0 at x 94.8, the gap at 133.2 and pane 1
                    ' at 171.6.
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P6 + Tit_Add_Down + CLM_H_P7) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P7 + CLM_H_P8) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P6 + CLM_W_P7) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                    ' Here the value under the side gap is drawn unconditionally, at x 133.2, y
                    ' 320.2.
                    e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P6 + CLM_W_P7) / 2, (CLM_H_P7 + CLM_H_P8) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P6 + Tit_Add_Down + CLM_H_P7) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P7 + CLM_H_P8) / 2, stringFormat1)
                End If
            End If
            If WelbeRa.Num_glass(i, k) = 2 Then
                ' Row 1 with three panes follows the same split as row 0: only gap 0's letter
                ' chooses between the two layouts.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P6 + Tit_Add_Down + CLM_H_P7) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P7 + CLM_H_P8) / 2, stringFormat1)
                    ' Gap 0 goes to the centre (x 210) on row 1's upper line, y 294.6.
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                    If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                        e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P7 + CLM_H_P8) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P6 + Tit_Add_Down + CLM_H_P7) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P7 + CLM_H_P8) / 2, stringFormat1)
                    ' Gap 1 takes the last gap column, x 286.8, with no value drawn under it.
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P10 + CLM_W_P11) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P6 + Tit_Add_Down + CLM_H_P7) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P7 + CLM_H_P8) / 2, stringFormat1)
                Else
                    ' In the other three-pane layout, row 1 fills both outdoor panes and puts gap
                    ' 1 in the centre column.
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P6 + Tit_Add_Down + CLM_H_P7) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P7 + CLM_H_P8) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P6 + CLM_W_P7) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P6 + Tit_Add_Down + CLM_H_P7) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P7 + CLM_H_P8) / 2, stringFormat1)
                    ' Gap 1's letter sits at x 210, y 294.6, and the value under it, when Siji_No
                    ' allows, goes to y 320.2.
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                    If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                        e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P7 + CLM_H_P8) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P6 + Tit_Add_Down + CLM_H_P7) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P7 + CLM_H_P8) / 2, stringFormat1)
                End If
            End If
            If WelbeRa.Num_glass(i, k) = 3 Then
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P6 + Tit_Add_Down + CLM_H_P7) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P7 + CLM_H_P8) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P6 + CLM_W_P7) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P6 + Tit_Add_Down + CLM_H_P7) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P7 + CLM_H_P8) / 2, stringFormat1)
                ' Only the centre gap of row 1 can carry a value, at x 210, y 320.2.
                e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                    e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P7 + CLM_H_P8) / 2, stringFormat1)
                End If
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P6 + Tit_Add_Down + CLM_H_P7) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P7 + CLM_H_P8) / 2, stringFormat1)
                ' Gap 2 of row 1 shows only its letter, at x 286.8.
                e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P10 + CLM_W_P11) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P6 + CLM_H_P7 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P6 + Tit_Add_Down + CLM_H_P7) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P7 + CLM_H_P8) / 2, stringFormat1)
            End If
        End If

        '----3列目
        i = 0
        j = 0
        ' Row k = 2 spans CLM_H_P8 to CLM_H_P10, with its thickness line from CLM_H_P9. The
        ' rules are the same as for row 0.
        k = 2
        ' Row 2 draws only when Calc_Flag(0, 2) is 1. Its lines centre on y 333, 345.8 and 358.6.
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            If WelbeRa.Num_glass(i, k) = 0 Then
                ' Worked for row 2: (326.6 + 352.2 − 12.8) / 2 = 333, and (352.2 + 365) / 2 =
                ' 358.6 for the thickness line.
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P8 + Tit_Add_Down + CLM_H_P9) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P9 + CLM_H_P10) / 2, stringFormat1)
            End If
            If WelbeRa.Num_glass(i, k) = 1 Then
                ' Row 2 uses the same two-pane split: an A or L gap goes to the centre column, and
                ' any other gap keeps both panes outdoors.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P8 + Tit_Add_Down + CLM_H_P9) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P9 + CLM_H_P10) / 2, stringFormat1)
                    ' Row 2's centre gap letter is at x 210, y 333. A value under it can only
                    ' appear for an A gap.
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                    If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                            e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P9 + CLM_H_P10) / 2, stringFormat1)
                        End If
                    End If
                    ' Row 2's pane 1 goes indoors at x 248.4.
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P8 + Tit_Add_Down + CLM_H_P9) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P9 + CLM_H_P10) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P8 + Tit_Add_Down + CLM_H_P9) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P9 + CLM_H_P10) / 2, stringFormat1)
                    ' Side gap for row 2 at x 133.2, with its value below it at y 358.6 whatever
                    ' Siji_No is.
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P6 + CLM_W_P7) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P6 + CLM_W_P7) / 2, (CLM_H_P9 + CLM_H_P10) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P8 + Tit_Add_Down + CLM_H_P9) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P9 + CLM_H_P10) / 2, stringFormat1)
                End If
            End If
            If WelbeRa.Num_glass(i, k) = 2 Then
                ' Three panes on row 2. An A first gap sends panes 1 and 2 indoors, and any other
                ' letter keeps panes 0 and 1 outdoors.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P8 + Tit_Add_Down + CLM_H_P9) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P9 + CLM_H_P10) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                    If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                        e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P9 + CLM_H_P10) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P8 + Tit_Add_Down + CLM_H_P9) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P9 + CLM_H_P10) / 2, stringFormat1)
                    ' Gap 1 of row 2 prints only its letter, at x 286.8, y 333.
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P10 + CLM_W_P11) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P8 + Tit_Add_Down + CLM_H_P9) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P9 + CLM_H_P10) / 2, stringFormat1)
                Else
                    ' The other three-pane layout for row 2 leaves the last indoor column (x
                    ' 325.2) empty.
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P8 + Tit_Add_Down + CLM_H_P9) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P9 + CLM_H_P10) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P6 + CLM_W_P7) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P8 + Tit_Add_Down + CLM_H_P9) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P9 + CLM_H_P10) / 2, stringFormat1)
                    ' Gap 1 goes in the centre column on row 2, with the conditional value at y
                    ' 358.6.
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                    If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                        e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P9 + CLM_H_P10) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P8 + Tit_Add_Down + CLM_H_P9) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P9 + CLM_H_P10) / 2, stringFormat1)
                End If
            End If
            If WelbeRa.Num_glass(i, k) = 3 Then
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P8 + Tit_Add_Down + CLM_H_P9) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P9 + CLM_H_P10) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P6 + CLM_W_P7) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P8 + Tit_Add_Down + CLM_H_P9) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P9 + CLM_H_P10) / 2, stringFormat1)
                ' Row 2's centre gap letter at x 210. It is the only gap of the four-pane layout
                ' that can show a value.
                e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                    e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P9 + CLM_H_P10) / 2, stringFormat1)
                End If
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P8 + Tit_Add_Down + CLM_H_P9) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P9 + CLM_H_P10) / 2, stringFormat1)
                ' Gap 2 of row 2, letter only, at x 286.8.
                e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P10 + CLM_W_P11) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P8 + CLM_H_P9 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P8 + Tit_Add_Down + CLM_H_P9) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P9 + CLM_H_P10) / 2, stringFormat1)
            End If
        End If

        '----4列目
        i = 0
        j = 0
        ' Row k = 3 spans CLM_H_P10 to CLM_H_P12, with its thickness line from CLM_H_P11. The
        ' rules are the same as for row 0.
        k = 3
        ' Row 3 draws only when Calc_Flag(0, 3) is 1. Its lines centre on y 371.4, 384.2 and 397.
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            If WelbeRa.Num_glass(i, k) = 0 Then
                ' Worked for row 3: (365 + 390.6 − 12.8) / 2 = 371.4, and (390.6 + 403.4) / 2 =
                ' 397.
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P10 + Tit_Add_Down + CLM_H_P11) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P11 + CLM_H_P12) / 2, stringFormat1)
            End If
            If WelbeRa.Num_glass(i, k) = 1 Then
                ' Row 3's two-pane layout is decided by gap 0's letter, as in the rows above.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P10 + Tit_Add_Down + CLM_H_P11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P11 + CLM_H_P12) / 2, stringFormat1)
                    ' Row 3's gap letter in the centre column, at x 210, y 371.4.
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                    If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                            e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P11 + CLM_H_P12) / 2, stringFormat1)
                        End If
                    End If
                    ' Pane 1 of row 3 goes indoors, at x 248.4.
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P10 + Tit_Add_Down + CLM_H_P11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P11 + CLM_H_P12) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P10 + Tit_Add_Down + CLM_H_P11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P11 + CLM_H_P12) / 2, stringFormat1)
                    ' Row 3's side gap goes at x 133.2, and the next line prints its value at y
                    ' 397 with no Siji_No check.
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P6 + CLM_W_P7) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P6 + CLM_W_P7) / 2, (CLM_H_P11 + CLM_H_P12) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P10 + Tit_Add_Down + CLM_H_P11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P11 + CLM_H_P12) / 2, stringFormat1)
                End If
            End If
            If WelbeRa.Num_glass(i, k) = 2 Then
                ' Three panes on row 3, using the same A test on the first gap only.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P10 + Tit_Add_Down + CLM_H_P11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P11 + CLM_H_P12) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                    If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                        e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P11 + CLM_H_P12) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P10 + Tit_Add_Down + CLM_H_P11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P11 + CLM_H_P12) / 2, stringFormat1)
                    ' Row 3's gap 1 takes the last gap column, at x 286.8, and prints only its
                    ' letter.
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P10 + CLM_W_P11) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P10 + Tit_Add_Down + CLM_H_P11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P11 + CLM_H_P12) / 2, stringFormat1)
                Else
                    ' The other three-pane layout for row 3 puts pane 2 at x 248.4 and leaves x
                    ' 325.2 empty.
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P10 + Tit_Add_Down + CLM_H_P11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P11 + CLM_H_P12) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P6 + CLM_W_P7) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P10 + Tit_Add_Down + CLM_H_P11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P11 + CLM_H_P12) / 2, stringFormat1)
                    ' Row 3's gap 1 goes in the centre column, with the conditional value at y
                    ' 397.
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                    If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                        e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P11 + CLM_H_P12) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P10 + Tit_Add_Down + CLM_H_P11) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P11 + CLM_H_P12) / 2, stringFormat1)
                End If
            End If
            If WelbeRa.Num_glass(i, k) = 3 Then
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P10 + Tit_Add_Down + CLM_H_P11) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P11 + CLM_H_P12) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P6 + CLM_W_P7) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P10 + Tit_Add_Down + CLM_H_P11) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P11 + CLM_H_P12) / 2, stringFormat1)
                ' Centre gap of row 3 at x 210. Its value, when printed, goes to y 397.
                e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                    e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P11 + CLM_H_P12) / 2, stringFormat1)
                End If
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P10 + Tit_Add_Down + CLM_H_P11) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P11 + CLM_H_P12) / 2, stringFormat1)
                ' Gap 2 of row 3, letter only, at x 286.8.
                e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P10 + CLM_W_P11) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P10 + CLM_H_P11 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P10 + Tit_Add_Down + CLM_H_P11) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P11 + CLM_H_P12) / 2, stringFormat1)
            End If
        End If

        '----5列目
        i = 0
        j = 0
        ' Row k = 4 spans CLM_H_P12 to CLM_H_P14, with its thickness line from CLM_H_P13. This
        ' is the last row; its bottom, 441.8, is where the results block starts measuring
        ' from.
        k = 4
        ' Row 4 draws only when Calc_Flag(0, 4) is 1. Its lines centre on y 409.8, 422.6 and
        ' 435.4.
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            If WelbeRa.Num_glass(i, k) = 0 Then
                ' Worked for row 4: (403.4 + 429 − 12.8) / 2 = 409.8, and (429 + 441.8) / 2 =
                ' 435.4, the last text line in the glass table.
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P12 + Tit_Add_Down + CLM_H_P13) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P13 + CLM_H_P14) / 2, stringFormat1)
            End If
            If WelbeRa.Num_glass(i, k) = 1 Then
                ' Row 4's two-pane placement follows the same A-or-L test on gap 0.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P12 + Tit_Add_Down + CLM_H_P13) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P13 + CLM_H_P14) / 2, stringFormat1)
                    ' Row 4's centre gap letter at x 210, y 409.8.
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                    If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                            e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P13 + CLM_H_P14) / 2, stringFormat1)
                        End If
                    End If
                    ' Row 4's pane 1 goes indoors at x 248.4.
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P12 + Tit_Add_Down + CLM_H_P13) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P13 + CLM_H_P14) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P12 + Tit_Add_Down + CLM_H_P13) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P13 + CLM_H_P14) / 2, stringFormat1)
                    ' Row 4's side gap goes at x 133.2, and its value follows at y 435.4
                    ' regardless of Siji_No.
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P6 + CLM_W_P7) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P6 + CLM_W_P7) / 2, (CLM_H_P13 + CLM_H_P14) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P12 + Tit_Add_Down + CLM_H_P13) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P13 + CLM_H_P14) / 2, stringFormat1)
                End If
            End If
            If WelbeRa.Num_glass(i, k) = 2 Then
                ' Three panes on row 4. The choice of layout rests on gap 0's letter alone.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P12 + Tit_Add_Down + CLM_H_P13) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P13 + CLM_H_P14) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                    If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                        e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P13 + CLM_H_P14) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P12 + Tit_Add_Down + CLM_H_P13) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P13 + CLM_H_P14) / 2, stringFormat1)
                    ' Row 4's gap 1 sits in the last gap column, x 286.8, letter only.
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P10 + CLM_W_P11) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P12 + Tit_Add_Down + CLM_H_P13) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P13 + CLM_H_P14) / 2, stringFormat1)
                Else
                    ' The other three-pane layout for row 4 fills both outdoor panes and a single
                    ' indoor pane.
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P12 + Tit_Add_Down + CLM_H_P13) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P13 + CLM_H_P14) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P6 + CLM_W_P7) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P12 + Tit_Add_Down + CLM_H_P13) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P13 + CLM_H_P14) / 2, stringFormat1)
                    ' Row 4's gap 1 goes in the centre column, x 210, with the conditional value
                    ' at y 435.4.
                    e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                    If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                        e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P13 + CLM_H_P14) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P12 + Tit_Add_Down + CLM_H_P13) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P13 + CLM_H_P14) / 2, stringFormat1)
                End If
            End If
            If WelbeRa.Num_glass(i, k) = 3 Then
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P12 + Tit_Add_Down + CLM_H_P13) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P5 + CLM_W_P6) / 2, (CLM_H_P13 + CLM_H_P14) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P6 + CLM_W_P7) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P12 + Tit_Add_Down + CLM_H_P13) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P7 + CLM_W_P8) / 2, (CLM_H_P13 + CLM_H_P14) / 2, stringFormat1)
                ' Row 4's centre gap at x 210 is the only gap in this layout with a value printed
                ' under it.
                e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                    e.Graphics.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P8 + CLM_W_P9) / 2, (CLM_H_P13 + CLM_H_P14) / 2, stringFormat1)
                End If
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P12 + Tit_Add_Down + CLM_H_P13) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P9 + CLM_W_P10) / 2, (CLM_H_P13 + CLM_H_P14) / 2, stringFormat1)
                ' Gap 2 of row 4, letter only, at x 286.8.
                e.Graphics.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P10 + CLM_W_P11) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P12 + CLM_H_P13 - Tit_Add_Down) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P12 + Tit_Add_Down + CLM_H_P13) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(flTogether, FontSize_H), Brushes.Black, (CLM_W_P11 + CLM_W_P12) / 2, (CLM_H_P13 + CLM_H_P14) / 2, stringFormat1)
            End If
        End If

        '---罫線
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), CLM_W_P1, CLM_H_P1, CLM_W_P13, CLM_H_P1)
        ' The header is split at P2 (the No. column to P5 only) and at P3 (across the pane
        ' columns P5–P12). Each glass row gets one rule at its bottom, and no rule separates
        ' the name lines from the thickness line.
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), CLM_W_P2, CLM_H_P2, CLM_W_P5, CLM_H_P2)
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), CLM_W_P5, CLM_H_P3, CLM_W_P12, CLM_H_P3)
        ' The rule at CLM_H_P4 (249.8) closes the three-step header. Each following rule closes
        ' one glass row, 38.4 further down.
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), CLM_W_P1, CLM_H_P4, CLM_W_P13, CLM_H_P4)
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), CLM_W_P1, CLM_H_P6, CLM_W_P13, CLM_H_P6)
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), CLM_W_P1, CLM_H_P8, CLM_W_P13, CLM_H_P8)
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), CLM_W_P1, CLM_H_P10, CLM_W_P13, CLM_H_P10)
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), CLM_W_P1, CLM_H_P12, CLM_W_P13, CLM_H_P12)
        ' CLM_H_P14 (441.8) is the glass table's bottom edge. The results block measures its first
        ' offset from this rule.
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), CLM_W_P1, CLM_H_P14, CLM_W_P13, CLM_H_P14)

        ' Verticals are drawn only at P1, P2, P3, P4, P5, P8, P9, P12 and P13, so the side
        ' pane and gap columns have no rules between them. P8 and P9 start at P3, so 室外側, －
        ' and 室内側 are separated only from the third header line down.
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), CLM_W_P1, CLM_H_P1, CLM_W_P1, CLM_H_P14)
        ' The P2 divider runs the full height from 211.4, so the number column is separate in the
        ' header as well as in the body.
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), CLM_W_P2, CLM_H_P1, CLM_W_P2, CLM_H_P14)
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), CLM_W_P3, CLM_H_P2, CLM_W_P3, CLM_H_P14)
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), CLM_W_P4, CLM_H_P2, CLM_W_P4, CLM_H_P14)
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), CLM_W_P5, CLM_H_P1, CLM_W_P5, CLM_H_P14)
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), CLM_W_P8, CLM_H_P3, CLM_W_P8, CLM_H_P14)
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), CLM_W_P9, CLM_H_P3, CLM_W_P9, CLM_H_P14)
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), CLM_W_P12, CLM_H_P1, CLM_W_P12, CLM_H_P14)
        ' P13 is the table's right border at x 350.8, level with the right edge of the last pane
        ' column.
        e.Graphics.DrawLine(New Pen(Color.Black, Hline_w), CLM_W_P13, CLM_H_P1, CLM_W_P13, CLM_H_P14)

        '----計算結果
        Dim CLM_H_R0 As Single = CLM_H_P14 + Tit_Add_Down_R
        ' Results rows are 12.8 apart and start one step below the glass table: CLM_H_R0 =
        ' 441.8 + 12.8 = 454.6. Option 1 ends at CLM_H_R14 = 633.8; option 2 ends at CLM_H_R29
        ' = 825.8.
        Dim CLM_H_R1 As Single = CLM_H_R0 + 1 * Row_H_R
        Dim CLM_H_R2 As Single = CLM_H_R0 + 2 * Row_H_R
        Dim CLM_H_R3 As Single = CLM_H_R0 + 3 * Row_H_R
        Dim CLM_H_R4 As Single = CLM_H_R0 + 4 * Row_H_R
        Dim CLM_H_R5 As Single = CLM_H_R0 + 5 * Row_H_R
        Dim CLM_H_R6 As Single = CLM_H_R0 + 6 * Row_H_R
        Dim CLM_H_R7 As Single = CLM_H_R0 + 7 * Row_H_R
        Dim CLM_H_R8 As Single = CLM_H_R0 + 8 * Row_H_R
        Dim CLM_H_R9 As Single = CLM_H_R0 + 9 * Row_H_R
        Dim CLM_H_R10 As Single = CLM_H_R0 + 10 * Row_H_R
        Dim CLM_H_R11 As Single = CLM_H_R0 + 11 * Row_H_R
        Dim CLM_H_R12 As Single = CLM_H_R0 + 12 * Row_H_R
        Dim CLM_H_R13 As Single = CLM_H_R0 + 13 * Row_H_R
        Dim CLM_H_R14 As Single = CLM_H_R0 + 14 * Row_H_R
        Dim CLM_H_R15 As Single = CLM_H_R0 + 15 * Row_H_R
        Dim CLM_H_R16 As Single = CLM_H_R0 + 16 * Row_H_R
        Dim CLM_H_R17 As Single = CLM_H_R0 + 17 * Row_H_R
        Dim CLM_H_R18 As Single = CLM_H_R0 + 18 * Row_H_R
        Dim CLM_H_R19 As Single = CLM_H_R0 + 19 * Row_H_R
        Dim CLM_H_R20 As Single = CLM_H_R0 + 20 * Row_H_R
        Dim CLM_H_R21 As Single = CLM_H_R0 + 21 * Row_H_R
        Dim CLM_H_R22 As Single = CLM_H_R0 + 22 * Row_H_R
        Dim CLM_H_R23 As Single = CLM_H_R0 + 23 * Row_H_R
        Dim CLM_H_R24 As Single = CLM_H_R0 + 24 * Row_H_R
        Dim CLM_H_R25 As Single = CLM_H_R0 + 25 * Row_H_R
        Dim CLM_H_R26 As Single = CLM_H_R0 + 26 * Row_H_R
        Dim CLM_H_R27 As Single = CLM_H_R0 + 27 * Row_H_R
        Dim CLM_H_R28 As Single = CLM_H_R0 + 28 * Row_H_R
        Dim CLM_H_R29 As Single = CLM_H_R0 + 29 * Row_H_R

        ' Col_R0 = 50 and Col_R1 = 69.2, then each column adds 38.4, up to Col_R7 = 299.6.
        ' Option 1 uses columns up to Col_R5; option 2 uses all of them.
        Dim Col_R0 As Single = ConLeft + Margin_WR
        ' Col_R1 (69.2) matches the glass table's P2, so the number columns of the glass and
        ' results tables line up vertically.
        Dim Col_R1 As Single = Col_R0 + No_W_R
        Dim Col_R2 As Single = Col_R1 + Clm_W_R1
        Dim Col_R3 As Single = Col_R2 + Clm_W_R2
        Dim Col_R4 As Single = Col_R3 + Clm_W_R3
        Dim Col_R5 As Single = Col_R4 + Clm_W_R4
        Dim Col_R6 As Single = Col_R5 + Clm_W_R5
        ' Col_R7 (299.6) is used only in option 2. Option 1 stops its rules at Col_R5 (222.8).
        Dim Col_R7 As Single = Col_R6 + Clm_W_R6

        ' p1_w is the pen width for every results-table rule and for the thin rules of the peak
        ' table, the same 0.5 as Hline_w.
        Const p1_w As Single = 0.5

        ' Only OptSelected_No 1 and 2 draw a results table. Any other value draws no results
        ' table and no peak table, and leaves Gragh_Y at 0, so the notes are printed from the
        ' top of the page over the title block.
        Select Case WelbeRa.OptSelected_No
            Case 1
                ' The header is four steps tall, CLM_H_R0 to CLM_H_R4: the pressure title, the
                ' column title, an empty step, and the units. Each data row is two steps tall:
                ' row k spans CLM_H_R(4+2k) to CLM_H_R(6+2k).
                e.Graphics.DrawString("No.", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R0 + Col_R1) / 2, (CLM_H_R0 + CLM_H_R4) / 2, stringFormat1)
                ' The data-row numbers centre on y 518.6, 544.2, 569.8, 595.4 and 621. Each is the
                ' middle of a two-step band that starts at CLM_H_R4 (505.8).
                e.Graphics.DrawString("1", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R0 + Col_R1) / 2, (CLM_H_R4 + CLM_H_R6) / 2, stringFormat1)
                e.Graphics.DrawString("2", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R0 + Col_R1) / 2, (CLM_H_R6 + CLM_H_R8) / 2, stringFormat1)
                e.Graphics.DrawString("3", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R0 + Col_R1) / 2, (CLM_H_R8 + CLM_H_R10) / 2, stringFormat1)
                e.Graphics.DrawString("4", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R0 + Col_R1) / 2, (CLM_H_R10 + CLM_H_R12) / 2, stringFormat1)
                e.Graphics.DrawString("5", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R0 + Col_R1) / 2, (CLM_H_R12 + CLM_H_R14) / 2, stringFormat1)
                ' 正圧 and 負圧 each centre over two columns, at x 107.6 and 184.4. Both sit in the
                ' first header step at y 461.
                e.Graphics.DrawString("正圧", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R3) / 2, (CLM_H_R0 + CLM_H_R1) / 2, stringFormat1)
                e.Graphics.DrawString("負圧", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R5) / 2, (CLM_H_R0 + CLM_H_R1) / 2, stringFormat1)
                ' Column titles go in the second header step at y 473.8. The third step, 480.2 to
                ' 493, carries no text.
                e.Graphics.DrawString("設計荷重", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R2) / 2, (CLM_H_R1 + CLM_H_R2) / 2, stringFormat1)
                e.Graphics.DrawString("面積", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R2 + Col_R3) / 2, (CLM_H_R1 + CLM_H_R2) / 2, stringFormat1)
                e.Graphics.DrawString("設計荷重", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R4) / 2, (CLM_H_R1 + CLM_H_R2) / 2, stringFormat1)
                e.Graphics.DrawString("面積", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R4 + Col_R5) / 2, (CLM_H_R1 + CLM_H_R2) / 2, stringFormat1)

                ' The unit text leaves two spaces where the exponent goes, and a smaller "2"
                ' is drawn separately. For "[N/m  ]" it sits 3 × 2.56 = 7.68 right of the text
                ' centre; for "[m  ]" it sits 1 × 2.56 right. Both are 1.92 higher. Changing
                ' either string, its font or the column width means re-tuning these offsets by
                ' hand.
                e.Graphics.DrawString("[N/m  ]", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R2) / 2, (CLM_H_R3 + CLM_H_R4) / 2, stringFormat1)
                e.Graphics.DrawString("2", New Font(flTogether, FontSize_S), Brushes.Black, (Col_R1 + Col_R2) / 2 + 3 * Y_size_m, (CLM_H_R3 + CLM_H_R4) / 2 + offset_y_m, stringFormat1)
                e.Graphics.DrawString("[m  ]", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R2 + Col_R3) / 2, (CLM_H_R3 + CLM_H_R4) / 2, stringFormat1)
                e.Graphics.DrawString("2", New Font(flTogether, FontSize_S), Brushes.Black, (Col_R2 + Col_R3) / 2 + 1 * Y_size_m, (CLM_H_R3 + CLM_H_R4) / 2 + offset_y_m, stringFormat1)
                e.Graphics.DrawString("[N/m  ]", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R4) / 2, (CLM_H_R3 + CLM_H_R4) / 2, stringFormat1)
                e.Graphics.DrawString("2", New Font(flTogether, FontSize_S), Brushes.Black, (Col_R3 + Col_R4) / 2 + 3 * Y_size_m, (CLM_H_R3 + CLM_H_R4) / 2 + offset_y_m, stringFormat1)
                e.Graphics.DrawString("[m  ]", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R4 + Col_R5) / 2, (CLM_H_R3 + CLM_H_R4) / 2, stringFormat1)
                e.Graphics.DrawString("2", New Font(flTogether, FontSize_S), Brushes.Black, (Col_R4 + Col_R5) / 2 + 1 * Y_size_m, (CLM_H_R3 + CLM_H_R4) / 2 + offset_y_m, stringFormat1)

                i = 0
                j = 0
                k = 0
                ' Row 0 tests Calc_Flag(0, 0) with literals, while rows 1 to 4 use Calc_Flag(i,
                ' k). With i and k both just set to 0, both forms read the same element.
                If WelbeRa.Calc_Flag(0, 0) = 1 Then
                    ' iin is assigned before each value pair, so the ReqArea call that follows
                    ' reads the case index just set. Swapping an assignment with the draws after
                    ' it would print the other pressure case's area.
                    iin = 0
                    ' S_P and H_P carry no row index, so all five rows show the same design
                    ' loads; only ReqArea changes with k. The last index, iin, picks the
                    ' pressure case: 0 for positive, 1 for negative. The second index is
                    ' always the literal 0.
                    e.Graphics.DrawString(WelbeRa.S_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R2) / 2, (CLM_H_R4 + CLM_H_R6) / 2, stringFormat1)
                    ' Worked for row 0: this reads ReqArea(0, 0, 0, 0), centred at x 126.8, y
                    ' 518.6. The negative area two lines below reads ReqArea(0, 0, 0, 1) at x
                    ' 203.6.
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R2 + Col_R3) / 2, (CLM_H_R4 + CLM_H_R6) / 2, stringFormat1)
                    iin = 1
                    ' The negative design load goes in the third column, centred at x 165.2, on
                    ' the same row line as the positive values.
                    e.Graphics.DrawString(WelbeRa.H_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R4) / 2, (CLM_H_R4 + CLM_H_R6) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R4 + Col_R5) / 2, (CLM_H_R4 + CLM_H_R6) / 2, stringFormat1)
                End If

                i = 0
                j = 0
                k = 1
                ' Row 1's results go at y 544.2 and read ReqArea(0, 0, 1, 0) and ReqArea(0, 0, 1,
                ' 1). When the flag is not 1, the row keeps its number and rules but shows no
                ' loads, even though S_P and H_P do not depend on the row.
                If WelbeRa.Calc_Flag(i, k) = 1 Then
                    iin = 0
                    e.Graphics.DrawString(WelbeRa.S_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R2) / 2, (CLM_H_R6 + CLM_H_R8) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R2 + Col_R3) / 2, (CLM_H_R6 + CLM_H_R8) / 2, stringFormat1)
                    iin = 1
                    e.Graphics.DrawString(WelbeRa.H_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R4) / 2, (CLM_H_R6 + CLM_H_R8) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R4 + Col_R5) / 2, (CLM_H_R6 + CLM_H_R8) / 2, stringFormat1)
                End If

                i = 0
                j = 0
                k = 2
                ' Row 2's results centre on y 569.8, between CLM_H_R8 (557) and CLM_H_R10 (582.6).
                If WelbeRa.Calc_Flag(i, k) = 1 Then
                    iin = 0
                    e.Graphics.DrawString(WelbeRa.S_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R2) / 2, (CLM_H_R8 + CLM_H_R10) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R2 + Col_R3) / 2, (CLM_H_R8 + CLM_H_R10) / 2, stringFormat1)
                    iin = 1
                    e.Graphics.DrawString(WelbeRa.H_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R4) / 2, (CLM_H_R8 + CLM_H_R10) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R4 + Col_R5) / 2, (CLM_H_R8 + CLM_H_R10) / 2, stringFormat1)
                End If

                i = 0
                j = 0
                k = 3
                ' Row 3's results centre on y 595.4.
                If WelbeRa.Calc_Flag(i, k) = 1 Then
                    iin = 0
                    e.Graphics.DrawString(WelbeRa.S_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R2) / 2, (CLM_H_R10 + CLM_H_R12) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R2 + Col_R3) / 2, (CLM_H_R10 + CLM_H_R12) / 2, stringFormat1)
                    iin = 1
                    e.Graphics.DrawString(WelbeRa.H_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R4) / 2, (CLM_H_R10 + CLM_H_R12) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R4 + Col_R5) / 2, (CLM_H_R10 + CLM_H_R12) / 2, stringFormat1)
                End If

                i = 0
                j = 0
                k = 4
                ' Row 4's results centre on y 621, the last data line above the table bottom at
                ' 633.8.
                If WelbeRa.Calc_Flag(i, k) = 1 Then
                    iin = 0
                    e.Graphics.DrawString(WelbeRa.S_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R2) / 2, (CLM_H_R12 + CLM_H_R14) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R2 + Col_R3) / 2, (CLM_H_R12 + CLM_H_R14) / 2, stringFormat1)
                    iin = 1
                    e.Graphics.DrawString(WelbeRa.H_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R4) / 2, (CLM_H_R12 + CLM_H_R14) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R4 + Col_R5) / 2, (CLM_H_R12 + CLM_H_R14) / 2, stringFormat1)
                End If

                ' No rules are drawn at CLM_H_R2 or CLM_H_R3, so each label shares one cell
                ' with its unit. The CLM_H_R1 rule starts at Col_R1, and the Col_R2 and Col_R4
                ' verticals start at CLM_H_R1. As a result No. fills the whole header and 正圧
                ' and 負圧 each span two columns.
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R0, Col_R5, CLM_H_R0)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R1, CLM_H_R1, Col_R5, CLM_H_R1)
                ' The rule at CLM_H_R4 (505.8) closes the header. From here each data row is two
                ' steps, 25.6, tall.
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R4, Col_R5, CLM_H_R4)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R6, Col_R5, CLM_H_R6)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R8, Col_R5, CLM_H_R8)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R10, Col_R5, CLM_H_R10)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R12, Col_R5, CLM_H_R12)
                ' CLM_H_R14 (633.8) is option 1's bottom rule. The notes start one CLM_y step
                ' below it.
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R14, Col_R5, CLM_H_R14)

                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R0, Col_R0, CLM_H_R14)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R1, CLM_H_R0, Col_R1, CLM_H_R14)
                ' Col_R2 and Col_R4 start at 467.4, one step below the other verticals, which
                ' start at 454.6. All six stop at 633.8.
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R2, CLM_H_R1, Col_R2, CLM_H_R14)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R3, CLM_H_R0, Col_R3, CLM_H_R14)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R4, CLM_H_R1, Col_R4, CLM_H_R14)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R5, CLM_H_R0, Col_R5, CLM_H_R14)

            Case 2
                ' Option 2 draws two stacked tables of the same shape: positive results from
                ' CLM_H_R0 to CLM_H_R14 and negative results from CLM_H_R15 to CLM_H_R29, each
                ' with five data rows.
                e.Graphics.DrawString("No.", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R0 + Col_R1) / 2, (CLM_H_R0 + CLM_H_R4) / 2, stringFormat1)
                e.Graphics.DrawString("1", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R0 + Col_R1) / 2, (CLM_H_R4 + CLM_H_R6) / 2, stringFormat1)
                e.Graphics.DrawString("2", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R0 + Col_R1) / 2, (CLM_H_R6 + CLM_H_R8) / 2, stringFormat1)
                e.Graphics.DrawString("3", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R0 + Col_R1) / 2, (CLM_H_R8 + CLM_H_R10) / 2, stringFormat1)
                e.Graphics.DrawString("4", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R0 + Col_R1) / 2, (CLM_H_R10 + CLM_H_R12) / 2, stringFormat1)
                e.Graphics.DrawString("5", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R0 + Col_R1) / 2, (CLM_H_R12 + CLM_H_R14) / 2, stringFormat1)

                ' The lower table repeats the number column with the same four-step header,
                ' shifted down by 15 steps.
                e.Graphics.DrawString("No.", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R0 + Col_R1) / 2, (CLM_H_R15 + CLM_H_R19) / 2, stringFormat1)
                ' The lower table's row numbers centre on y 710.6, 736.2, 761.8, 787.4 and 813.
                e.Graphics.DrawString("1", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R0 + Col_R1) / 2, (CLM_H_R19 + CLM_H_R21) / 2, stringFormat1)
                e.Graphics.DrawString("2", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R0 + Col_R1) / 2, (CLM_H_R21 + CLM_H_R23) / 2, stringFormat1)
                e.Graphics.DrawString("3", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R0 + Col_R1) / 2, (CLM_H_R23 + CLM_H_R25) / 2, stringFormat1)
                e.Graphics.DrawString("4", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R0 + Col_R1) / 2, (CLM_H_R25 + CLM_H_R27) / 2, stringFormat1)
                e.Graphics.DrawString("5", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R0 + Col_R1) / 2, (CLM_H_R27 + CLM_H_R29) / 2, stringFormat1)

                ' The three part titles each span two columns, centred at x 107.6, 184.4 and
                ' (222.8 + 299.6) / 2 = 261.2.
                e.Graphics.DrawString("正圧（中央部）", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R3) / 2, (CLM_H_R0 + CLM_H_R1) / 2, stringFormat1)
                e.Graphics.DrawString("正圧（部位I）", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R5) / 2, (CLM_H_R0 + CLM_H_R1) / 2, stringFormat1)
                e.Graphics.DrawString("正圧（部位II）", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R5 + Col_R7) / 2, (CLM_H_R0 + CLM_H_R1) / 2, stringFormat1)
                e.Graphics.DrawString("設計荷重", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R2) / 2, (CLM_H_R1 + CLM_H_R2) / 2, stringFormat1)
                e.Graphics.DrawString("面積", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R2 + Col_R3) / 2, (CLM_H_R1 + CLM_H_R2) / 2, stringFormat1)
                e.Graphics.DrawString("設計荷重", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R4) / 2, (CLM_H_R1 + CLM_H_R2) / 2, stringFormat1)
                e.Graphics.DrawString("面積", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R4 + Col_R5) / 2, (CLM_H_R1 + CLM_H_R2) / 2, stringFormat1)
                ' The third column pair's titles centre at x (222.8 + 261.2) / 2 = 242 and (261.2
                ' + 299.6) / 2 = 280.4.
                e.Graphics.DrawString("設計荷重", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R5 + Col_R6) / 2, (CLM_H_R1 + CLM_H_R2) / 2, stringFormat1)
                e.Graphics.DrawString("面積", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R6 + Col_R7) / 2, (CLM_H_R1 + CLM_H_R2) / 2, stringFormat1)

                e.Graphics.DrawString("[N/m  ]", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R2) / 2, (CLM_H_R3 + CLM_H_R4) / 2, stringFormat1)
                e.Graphics.DrawString("2", New Font(flTogether, FontSize_S), Brushes.Black, (Col_R1 + Col_R2) / 2 + 3 * Y_size_m, (CLM_H_R3 + CLM_H_R4) / 2 + offset_y_m, stringFormat1)
                e.Graphics.DrawString("[m  ]", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R2 + Col_R3) / 2, (CLM_H_R3 + CLM_H_R4) / 2, stringFormat1)
                e.Graphics.DrawString("2", New Font(flTogether, FontSize_S), Brushes.Black, (Col_R2 + Col_R3) / 2 + 1 * Y_size_m, (CLM_H_R3 + CLM_H_R4) / 2 + offset_y_m, stringFormat1)
                e.Graphics.DrawString("[N/m  ]", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R4) / 2, (CLM_H_R3 + CLM_H_R4) / 2, stringFormat1)
                e.Graphics.DrawString("2", New Font(flTogether, FontSize_S), Brushes.Black, (Col_R3 + Col_R4) / 2 + 3 * Y_size_m, (CLM_H_R3 + CLM_H_R4) / 2 + offset_y_m, stringFormat1)
                e.Graphics.DrawString("[m  ]", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R4 + Col_R5) / 2, (CLM_H_R3 + CLM_H_R4) / 2, stringFormat1)
                e.Graphics.DrawString("2", New Font(flTogether, FontSize_S), Brushes.Black, (Col_R4 + Col_R5) / 2 + 1 * Y_size_m, (CLM_H_R3 + CLM_H_R4) / 2 + offset_y_m, stringFormat1)
                ' For the third load column the exponent sits at x 242 + 7.68 = 249.68. It uses
                ' the same offsets as the first two pairs because the columns have the same width.
                e.Graphics.DrawString("[N/m  ]", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R5 + Col_R6) / 2, (CLM_H_R3 + CLM_H_R4) / 2, stringFormat1)
                e.Graphics.DrawString("2", New Font(flTogether, FontSize_S), Brushes.Black, (Col_R5 + Col_R6) / 2 + 3 * Y_size_m, (CLM_H_R3 + CLM_H_R4) / 2 + offset_y_m, stringFormat1)
                e.Graphics.DrawString("[m  ]", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R6 + Col_R7) / 2, (CLM_H_R3 + CLM_H_R4) / 2, stringFormat1)
                e.Graphics.DrawString("2", New Font(flTogether, FontSize_S), Brushes.Black, (Col_R6 + Col_R7) / 2 + 1 * Y_size_m, (CLM_H_R3 + CLM_H_R4) / 2 + offset_y_m, stringFormat1)

                ' The lower table's headings are one step below its top at CLM_H_R15; its
                ' units sit at CLM_H_R18 to CLM_H_R19.
                e.Graphics.DrawString("負圧（中央部）", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R3) / 2, (CLM_H_R15 + CLM_H_R16) / 2, stringFormat1)
                e.Graphics.DrawString("負圧（部位I）", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R5) / 2, (CLM_H_R15 + CLM_H_R16) / 2, stringFormat1)
                e.Graphics.DrawString("負圧（部位II）", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R5 + Col_R7) / 2, (CLM_H_R15 + CLM_H_R16) / 2, stringFormat1)
                ' Lower-table column titles centre on y (659.4 + 672.2) / 2 = 665.8, in the second
                ' step of that header.
                e.Graphics.DrawString("設計荷重", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R2) / 2, (CLM_H_R16 + CLM_H_R17) / 2, stringFormat1)
                e.Graphics.DrawString("面積", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R2 + Col_R3) / 2, (CLM_H_R16 + CLM_H_R17) / 2, stringFormat1)
                e.Graphics.DrawString("設計荷重", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R4) / 2, (CLM_H_R16 + CLM_H_R17) / 2, stringFormat1)
                e.Graphics.DrawString("面積", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R4 + Col_R5) / 2, (CLM_H_R16 + CLM_H_R17) / 2, stringFormat1)
                e.Graphics.DrawString("設計荷重", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R5 + Col_R6) / 2, (CLM_H_R16 + CLM_H_R17) / 2, stringFormat1)
                e.Graphics.DrawString("面積", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R6 + Col_R7) / 2, (CLM_H_R16 + CLM_H_R17) / 2, stringFormat1)

                ' Lower units centre on y (685 + 697.8) / 2 = 691.4, and their exponents on 689.48
                ' after the 1.92 lift.
                e.Graphics.DrawString("[N/m  ]", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R2) / 2, (CLM_H_R18 + CLM_H_R19) / 2, stringFormat1)
                e.Graphics.DrawString("2", New Font(flTogether, FontSize_S), Brushes.Black, (Col_R1 + Col_R2) / 2 + 3 * Y_size_m, (CLM_H_R18 + CLM_H_R19) / 2 + offset_y_m, stringFormat1)
                e.Graphics.DrawString("[m  ]", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R2 + Col_R3) / 2, (CLM_H_R18 + CLM_H_R19) / 2, stringFormat1)
                e.Graphics.DrawString("2", New Font(flTogether, FontSize_S), Brushes.Black, (Col_R2 + Col_R3) / 2 + 1 * Y_size_m, (CLM_H_R18 + CLM_H_R19) / 2 + offset_y_m, stringFormat1)
                e.Graphics.DrawString("[N/m  ]", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R4) / 2, (CLM_H_R18 + CLM_H_R19) / 2, stringFormat1)
                e.Graphics.DrawString("2", New Font(flTogether, FontSize_S), Brushes.Black, (Col_R3 + Col_R4) / 2 + 3 * Y_size_m, (CLM_H_R18 + CLM_H_R19) / 2 + offset_y_m, stringFormat1)
                e.Graphics.DrawString("[m  ]", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R4 + Col_R5) / 2, (CLM_H_R18 + CLM_H_R19) / 2, stringFormat1)
                e.Graphics.DrawString("2", New Font(flTogether, FontSize_S), Brushes.Black, (Col_R4 + Col_R5) / 2 + 1 * Y_size_m, (CLM_H_R18 + CLM_H_R19) / 2 + offset_y_m, stringFormat1)
                e.Graphics.DrawString("[N/m  ]", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R5 + Col_R6) / 2, (CLM_H_R18 + CLM_H_R19) / 2, stringFormat1)
                e.Graphics.DrawString("2", New Font(flTogether, FontSize_S), Brushes.Black, (Col_R5 + Col_R6) / 2 + 3 * Y_size_m, (CLM_H_R18 + CLM_H_R19) / 2 + offset_y_m, stringFormat1)
                e.Graphics.DrawString("[m  ]", New Font(flTogether, FontSize_H), Brushes.Black, (Col_R6 + Col_R7) / 2, (CLM_H_R18 + CLM_H_R19) / 2, stringFormat1)
                e.Graphics.DrawString("2", New Font(flTogether, FontSize_S), Brushes.Black, (Col_R6 + Col_R7) / 2 + 1 * Y_size_m, (CLM_H_R18 + CLM_H_R19) / 2 + offset_y_m, stringFormat1)

                i = 0
                j = 0
                k = 0
                ' iin runs from 0 to 5 across the three positive and three negative parts of a
                ' row, so ReqArea's last index must accept 0 to 5 in option 2. Option 1 uses only
                ' 0 and 1.
                If WelbeRa.Calc_Flag(0, 0) = 1 Then
                    iin = 0
                    ' SC_P, S1_P and S2_P, like S_P, carry no row index. Every drawn row repeats
                    ' them, and only the ReqArea cells change with k.
                    e.Graphics.DrawString(WelbeRa.SC_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R2) / 2, (CLM_H_R4 + CLM_H_R6) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R2 + Col_R3) / 2, (CLM_H_R4 + CLM_H_R6) / 2, stringFormat1)
                    iin = 1
                    e.Graphics.DrawString(WelbeRa.S1_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R4) / 2, (CLM_H_R4 + CLM_H_R6) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R4 + Col_R5) / 2, (CLM_H_R4 + CLM_H_R6) / 2, stringFormat1)
                    iin = 2
                    ' The third positive pair centres at x 242 for the load and x 280.4 for the
                    ' area.
                    e.Graphics.DrawString(WelbeRa.S2_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R5 + Col_R6) / 2, (CLM_H_R4 + CLM_H_R6) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R6 + Col_R7) / 2, (CLM_H_R4 + CLM_H_R6) / 2, stringFormat1)
                    iin = 3
                    ' Negative results go to the lower table, which is 15 rows further down
                    ' than the matching positive row of the same k.
                    e.Graphics.DrawString(WelbeRa.HC_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R2) / 2, (CLM_H_R19 + CLM_H_R21) / 2, stringFormat1)
                    ' Worked for row 0: the negative central area is ReqArea(0, 0, 0, 3), drawn at
                    ' x 126.8, y 710.6.
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R2 + Col_R3) / 2, (CLM_H_R19 + CLM_H_R21) / 2, stringFormat1)
                    iin = 4
                    e.Graphics.DrawString(WelbeRa.H1_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R4) / 2, (CLM_H_R19 + CLM_H_R21) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R4 + Col_R5) / 2, (CLM_H_R19 + CLM_H_R21) / 2, stringFormat1)
                    iin = 5
                    e.Graphics.DrawString(WelbeRa.H2_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R5 + Col_R6) / 2, (CLM_H_R19 + CLM_H_R21) / 2, stringFormat1)
                    ' The negative area for part II reads iin = 5, at x 280.4.
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R6 + Col_R7) / 2, (CLM_H_R19 + CLM_H_R21) / 2, stringFormat1)
                End If

                i = 0
                j = 0
                k = 1
                ' From this block on the flag is read as Calc_Flag(0, k) with a literal k.
                ' This matches Calc_Flag(i, k) because i is 0.
                If WelbeRa.Calc_Flag(0, 1) = 1 Then
                    iin = 0
                    ' Row 1 prints its positive values at y 544.2 and, further down in this block,
                    ' its negative values at y 736.2.
                    e.Graphics.DrawString(WelbeRa.SC_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R2) / 2, (CLM_H_R6 + CLM_H_R8) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R2 + Col_R3) / 2, (CLM_H_R6 + CLM_H_R8) / 2, stringFormat1)
                    iin = 1
                    e.Graphics.DrawString(WelbeRa.S1_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R4) / 2, (CLM_H_R6 + CLM_H_R8) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R4 + Col_R5) / 2, (CLM_H_R6 + CLM_H_R8) / 2, stringFormat1)
                    iin = 2
                    e.Graphics.DrawString(WelbeRa.S2_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R5 + Col_R6) / 2, (CLM_H_R6 + CLM_H_R8) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R6 + Col_R7) / 2, (CLM_H_R6 + CLM_H_R8) / 2, stringFormat1)
                    iin = 3
                    ' Row 1's negative central load goes in the lower table at x 88.4, y 736.2.
                    e.Graphics.DrawString(WelbeRa.HC_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R2) / 2, (CLM_H_R21 + CLM_H_R23) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R2 + Col_R3) / 2, (CLM_H_R21 + CLM_H_R23) / 2, stringFormat1)
                    iin = 4
                    e.Graphics.DrawString(WelbeRa.H1_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R4) / 2, (CLM_H_R21 + CLM_H_R23) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R4 + Col_R5) / 2, (CLM_H_R21 + CLM_H_R23) / 2, stringFormat1)
                    iin = 5
                    e.Graphics.DrawString(WelbeRa.H2_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R5 + Col_R6) / 2, (CLM_H_R21 + CLM_H_R23) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R6 + Col_R7) / 2, (CLM_H_R21 + CLM_H_R23) / 2, stringFormat1)
                End If

                i = 0
                j = 0
                k = 2
                If WelbeRa.Calc_Flag(0, 2) = 1 Then
                    iin = 0
                    ' Row 2's positive values go at y 569.8, and its negative values at y 761.8.
                    e.Graphics.DrawString(WelbeRa.SC_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R2) / 2, (CLM_H_R8 + CLM_H_R10) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R2 + Col_R3) / 2, (CLM_H_R8 + CLM_H_R10) / 2, stringFormat1)
                    iin = 1
                    e.Graphics.DrawString(WelbeRa.S1_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R4) / 2, (CLM_H_R8 + CLM_H_R10) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R4 + Col_R5) / 2, (CLM_H_R8 + CLM_H_R10) / 2, stringFormat1)
                    iin = 2
                    e.Graphics.DrawString(WelbeRa.S2_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R5 + Col_R6) / 2, (CLM_H_R8 + CLM_H_R10) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R6 + Col_R7) / 2, (CLM_H_R8 + CLM_H_R10) / 2, stringFormat1)
                    iin = 3
                    ' Row 2's negative central load and area go at y 761.8.
                    e.Graphics.DrawString(WelbeRa.HC_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R2) / 2, (CLM_H_R23 + CLM_H_R25) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R2 + Col_R3) / 2, (CLM_H_R23 + CLM_H_R25) / 2, stringFormat1)
                    iin = 4
                    e.Graphics.DrawString(WelbeRa.H1_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R4) / 2, (CLM_H_R23 + CLM_H_R25) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R4 + Col_R5) / 2, (CLM_H_R23 + CLM_H_R25) / 2, stringFormat1)
                    iin = 5
                    e.Graphics.DrawString(WelbeRa.H2_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R5 + Col_R6) / 2, (CLM_H_R23 + CLM_H_R25) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R6 + Col_R7) / 2, (CLM_H_R23 + CLM_H_R25) / 2, stringFormat1)
                End If

                i = 0
                j = 0
                k = 3
                If WelbeRa.Calc_Flag(0, 3) = 1 Then
                    iin = 0
                    ' Row 3's positive values go at y 595.4, and its negative values at y 787.4.
                    e.Graphics.DrawString(WelbeRa.SC_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R2) / 2, (CLM_H_R10 + CLM_H_R12) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R2 + Col_R3) / 2, (CLM_H_R10 + CLM_H_R12) / 2, stringFormat1)
                    iin = 1
                    e.Graphics.DrawString(WelbeRa.S1_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R4) / 2, (CLM_H_R10 + CLM_H_R12) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R4 + Col_R5) / 2, (CLM_H_R10 + CLM_H_R12) / 2, stringFormat1)
                    iin = 2
                    e.Graphics.DrawString(WelbeRa.S2_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R5 + Col_R6) / 2, (CLM_H_R10 + CLM_H_R12) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R6 + Col_R7) / 2, (CLM_H_R10 + CLM_H_R12) / 2, stringFormat1)
                    iin = 3
                    ' Row 3's negative values go at y 787.4.
                    e.Graphics.DrawString(WelbeRa.HC_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R2) / 2, (CLM_H_R25 + CLM_H_R27) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R2 + Col_R3) / 2, (CLM_H_R25 + CLM_H_R27) / 2, stringFormat1)
                    iin = 4
                    e.Graphics.DrawString(WelbeRa.H1_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R4) / 2, (CLM_H_R25 + CLM_H_R27) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R4 + Col_R5) / 2, (CLM_H_R25 + CLM_H_R27) / 2, stringFormat1)
                    iin = 5
                    e.Graphics.DrawString(WelbeRa.H2_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R5 + Col_R6) / 2, (CLM_H_R25 + CLM_H_R27) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R6 + Col_R7) / 2, (CLM_H_R25 + CLM_H_R27) / 2, stringFormat1)
                End If

                i = 0
                j = 0
                k = 4
                If WelbeRa.Calc_Flag(0, 4) = 1 Then
                    iin = 0
                    ' Row 4's positive values go at y 621, and its negative values at y 813.
                    e.Graphics.DrawString(WelbeRa.SC_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R2) / 2, (CLM_H_R12 + CLM_H_R14) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R2 + Col_R3) / 2, (CLM_H_R12 + CLM_H_R14) / 2, stringFormat1)
                    iin = 1
                    e.Graphics.DrawString(WelbeRa.S1_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R4) / 2, (CLM_H_R12 + CLM_H_R14) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R4 + Col_R5) / 2, (CLM_H_R12 + CLM_H_R14) / 2, stringFormat1)
                    iin = 2
                    e.Graphics.DrawString(WelbeRa.S2_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R5 + Col_R6) / 2, (CLM_H_R12 + CLM_H_R14) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R6 + Col_R7) / 2, (CLM_H_R12 + CLM_H_R14) / 2, stringFormat1)
                    iin = 3
                    ' Row 4's negative values go on the lower table's last data line, y 813.
                    e.Graphics.DrawString(WelbeRa.HC_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R1 + Col_R2) / 2, (CLM_H_R27 + CLM_H_R29) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R2 + Col_R3) / 2, (CLM_H_R27 + CLM_H_R29) / 2, stringFormat1)
                    iin = 4
                    e.Graphics.DrawString(WelbeRa.H1_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R3 + Col_R4) / 2, (CLM_H_R27 + CLM_H_R29) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R4 + Col_R5) / 2, (CLM_H_R27 + CLM_H_R29) / 2, stringFormat1)
                    iin = 5
                    e.Graphics.DrawString(WelbeRa.H2_P, New Font(flTogether, FontSize_H), Brushes.Black, (Col_R5 + Col_R6) / 2, (CLM_H_R27 + CLM_H_R29) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.ReqArea(i, 0, k, iin), New Font(flTogether, FontSize_H), Brushes.Black, (Col_R6 + Col_R7) / 2, (CLM_H_R27 + CLM_H_R29) / 2, stringFormat1)
                End If

                ' The CLM_H_R1 and CLM_H_R16 rules start at Col_R1, and the Col_R2, Col_R4 and
                ' Col_R6 verticals start one step lower, so each pair of columns shares a
                ' title cell.
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R0, Col_R7, CLM_H_R0)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R1, CLM_H_R1, Col_R7, CLM_H_R1)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R4, Col_R7, CLM_H_R4)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R6, Col_R7, CLM_H_R6)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R8, Col_R7, CLM_H_R8)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R10, Col_R7, CLM_H_R10)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R12, Col_R7, CLM_H_R12)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R14, Col_R7, CLM_H_R14)
                ' CLM_H_R15 (646.6) is the lower table's top, 12.8 below the upper table's bottom
                ' at 633.8.
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R15, Col_R7, CLM_H_R15)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R1, CLM_H_R16, Col_R7, CLM_H_R16)
                ' CLM_H_R19 (697.8) closes the lower header. No rules are drawn at CLM_H_R17 or
                ' CLM_H_R18, so each lower column title and its unit share one cell.
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R19, Col_R7, CLM_H_R19)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R21, Col_R7, CLM_H_R21)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R23, Col_R7, CLM_H_R23)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R25, Col_R7, CLM_H_R25)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R27, Col_R7, CLM_H_R27)
                ' CLM_H_R29 (825.8) is the lower table's bottom rule and the base for option 2's
                ' notes.
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R29, Col_R7, CLM_H_R29)

                ' In the upper table, Col_R0, Col_R1, Col_R3, Col_R5 and Col_R7 run from 454.6,
                ' while Col_R2, Col_R4 and Col_R6 start at 467.4. All of them end at 633.8.
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R0, Col_R0, CLM_H_R14)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R1, CLM_H_R0, Col_R1, CLM_H_R14)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R2, CLM_H_R1, Col_R2, CLM_H_R14)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R3, CLM_H_R0, Col_R3, CLM_H_R14)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R4, CLM_H_R1, Col_R4, CLM_H_R14)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R5, CLM_H_R0, Col_R5, CLM_H_R14)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R6, CLM_H_R1, Col_R6, CLM_H_R14)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R7, CLM_H_R0, Col_R7, CLM_H_R14)

                ' The verticals stop at CLM_H_R14 and restart at CLM_H_R15, which leaves the
                ' step between the two tables unruled.
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R0, CLM_H_R15, Col_R0, CLM_H_R29)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R1, CLM_H_R15, Col_R1, CLM_H_R29)
                ' Lower-table dividers at Col_R2, Col_R4 and Col_R6 begin at CLM_H_R16 (659.4),
                ' one step below the lower table's top at 646.6.
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R2, CLM_H_R16, Col_R2, CLM_H_R29)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R3, CLM_H_R15, Col_R3, CLM_H_R29)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R4, CLM_H_R16, Col_R4, CLM_H_R29)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R5, CLM_H_R15, Col_R5, CLM_H_R29)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R6, CLM_H_R16, Col_R6, CLM_H_R29)
                ' The lower right border runs from 646.6 to 825.8 at x 299.6.
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Col_R7, CLM_H_R15, Col_R7, CLM_H_R29)

        End Select

        '----ピーク風力係数
        Dim Pk_Y0 As Single = conTop + Pk_Top
        ' Pk_Y0 = 45 + 115.2 = 160.2 and rows are 12.8 apart, so Pk_Y3 = 198.6, the same as
        ' Line_Y12. The peak table's bottom rule lines up with the conditions block's closing
        ' rule. Columns: Pk_X0 456.4, Pk_X1 520.4, Pk_X2 558.8, Pk_X3 597.2, Pk_X4 635.6, all
        ' right of Col_X3 (446.8).
        Dim Pk_Y1 As Single = Pk_Y0 + 1 * Pk_H
        Dim Pk_Y2 As Single = Pk_Y0 + 2 * Pk_H
        Dim Pk_Y3 As Single = Pk_Y0 + 3 * Pk_H
        Dim Pk_X0 As Single = ConLeft + Pk_Left
        Dim Pk_X1 As Single = Pk_X0 + Pk_W0
        Dim Pk_X2 As Single = Pk_X1 + Pk_W1
        Dim Pk_X3 As Single = Pk_X2 + Pk_W2
        Dim Pk_X4 As Single = Pk_X3 + Pk_W3
        ' Gragh_Y starts at 0 and is given a value only for OptSelected_No 1 or 2.
        Dim Gragh_Y As Single

        ' This second Select on the same value keeps the peak block and the diagrams in step with
        ' the results layout chosen above.
        Select Case WelbeRa.OptSelected_No
            Case 1
                ' Option 1 leaves the top row, Pk_Y0 to Pk_Y1, empty and uses three columns.
                ' Labels go in Pk_Y1–Pk_Y2 and the coefficients below them. The left cell of
                ' the label row stays blank.
                e.Graphics.DrawString("正圧時", New Font(flTogether, FontSize_H), Brushes.Black, (Pk_X1 + Pk_X2) / 2, (Pk_Y1 + Pk_Y2) / 2, stringFormat1)
                ' 正圧時 centres at x 539.6 and 負圧時 at x 578, both on y 179.4, the middle of the
                ' Pk_Y1 to Pk_Y2 row.
                e.Graphics.DrawString("負圧時", New Font(flTogether, FontSize_H), Brushes.Black, (Pk_X2 + Pk_X3) / 2, (Pk_Y1 + Pk_Y2) / 2, stringFormat1)
                ' ピーク風力係数 sits in the left cell of the bottom row, at x 488.4, y 192.2.
                e.Graphics.DrawString("ピーク風力係数", New Font(flTogether, FontSize_H), Brushes.Black, (Pk_X0 + Pk_X1) / 2, (Pk_Y2 + Pk_Y3) / 2, stringFormat1)
                ' S_CGpeak and H_CGpeak are drawn as they are, with no Format call, under 正圧時 and
                ' 負圧時 on y 192.2.
                e.Graphics.DrawString(WelbeRa.S_CGpeak, New Font(flTogether, FontSize_H), Brushes.Black, (Pk_X1 + Pk_X2) / 2, (Pk_Y2 + Pk_Y3) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.H_CGpeak, New Font(flTogether, FontSize_H), Brushes.Black, (Pk_X2 + Pk_X3) / 2, (Pk_Y2 + Pk_Y3) / 2, stringFormat1)
                ' There are no verticals at Pk_X0 or Pk_X3, so the table is open on both
                ' sides. The rules at Pk_Y1 and Pk_Y3 are drawn with the heavier pen, width 1.
                e.Graphics.DrawLine(New Pen(Color.Black, 1), Pk_X0, Pk_Y1, Pk_X3, Pk_Y1)
                ' The thin middle rule at Pk_Y2 (185.8) separates the labels from the
                ' coefficients.
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Pk_X0, Pk_Y2, Pk_X3, Pk_Y2)
                e.Graphics.DrawLine(New Pen(Color.Black, 1), Pk_X0, Pk_Y3, Pk_X3, Pk_Y3)
                ' The column dividers at Pk_X1 and Pk_X2 run only from Pk_Y1 to Pk_Y3, which
                ' matches the empty top row.
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Pk_X1, Pk_Y1, Pk_X1, Pk_Y3)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Pk_X2, Pk_Y1, Pk_X2, Pk_Y3)
                ' The diagram is taken from Result_image.BlindPictureBox at the moment the page is
                ' drawn, so it prints whatever image that box holds then.
                Dim aImg = Result_image.BlindPictureBox.Image
                ' Worked: x = 456.4 + 25.6 = 482 and y = 173 − 115.2 = 57.8, which equals
                ' Line_Y1. At 102 high the diagram ends at 159.8, just above Pk_Y0 (160.2). If
                ' the picture box holds no image, DrawImage throws an ArgumentNullException
                ' and the page is not finished.
                e.Graphics.DrawImage(aImg, Pk_X0 + 2 * Pk_H, Pk_Y1 - 9 * Pk_H, Afw, Ast)
                ' GlassAbbrWPictureBox supplies the glass diagram in both options. Only the
                ' expression that anchors it differs.
                Dim aImg2 = Result_image.GlassAbbrWPictureBox.Image
                ' y = 173 + 38.4 = 211.4, the glass table's top edge CLM_H_P1. At 230 high the
                ' image ends at 441.4, level with the table's bottom at 441.8. x = 469.2
                ' places it to the right of the glass table, which ends at 350.8.
                e.Graphics.DrawImage(aImg2, Pk_X0 + Pk_H, Pk_Y1 + 3 * Pk_H, back_w, back_st)

            Case 2
                ' Option 2 uses all three rows and four columns. Part names go on top, the
                ' positive and negative rows go below, and the values come from the *_txt
                ' fields.
                e.Graphics.DrawString("ピーク風力係数", New Font(flTogether, FontSize_H), Brushes.Black, (Pk_X0 + Pk_X1) / 2, (Pk_Y0 + Pk_Y1) / 2, stringFormat1)
                ' The part names centre at x 539.6, 578 and 616.4, all on y 166.6 in the top row.
                e.Graphics.DrawString("中央部", New Font(flTogether, FontSize_H), Brushes.Black, (Pk_X1 + Pk_X2) / 2, (Pk_Y0 + Pk_Y1) / 2, stringFormat1)
                e.Graphics.DrawString("部位 I", New Font(flTogether, FontSize_H), Brushes.Black, (Pk_X2 + Pk_X3) / 2, (Pk_Y0 + Pk_Y1) / 2, stringFormat1)
                e.Graphics.DrawString("部位 II", New Font(flTogether, FontSize_H), Brushes.Black, (Pk_X3 + Pk_X4) / 2, (Pk_Y0 + Pk_Y1) / 2, stringFormat1)
                ' The row labels share the left column: 正圧時 at y 179.4 and 負圧時 at y 192.2.
                e.Graphics.DrawString("正圧時", New Font(flTogether, FontSize_H), Brushes.Black, (Pk_X0 + Pk_X1) / 2, (Pk_Y1 + Pk_Y2) / 2, stringFormat1)
                e.Graphics.DrawString("負圧時", New Font(flTogether, FontSize_H), Brushes.Black, (Pk_X0 + Pk_X1) / 2, (Pk_Y2 + Pk_Y3) / 2, stringFormat1)
                ' The positive coefficients go on y 179.4 under the three part names, each drawn
                ' as its *_txt string.
                e.Graphics.DrawString(WelbeRa.SC_CGpeak_txt, New Font(flTogether, FontSize_H), Brushes.Black, (Pk_X1 + Pk_X2) / 2, (Pk_Y1 + Pk_Y2) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.S1_CGpeak_txt, New Font(flTogether, FontSize_H), Brushes.Black, (Pk_X2 + Pk_X3) / 2, (Pk_Y1 + Pk_Y2) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.S2_CGpeak_txt, New Font(flTogether, FontSize_H), Brushes.Black, (Pk_X3 + Pk_X4) / 2, (Pk_Y1 + Pk_Y2) / 2, stringFormat1)
                ' The negative coefficients go on y 192.2, in the same three columns.
                e.Graphics.DrawString(WelbeRa.HC_CGpeak_txt, New Font(flTogether, FontSize_H), Brushes.Black, (Pk_X1 + Pk_X2) / 2, (Pk_Y2 + Pk_Y3) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.H1_CGpeak_txt, New Font(flTogether, FontSize_H), Brushes.Black, (Pk_X2 + Pk_X3) / 2, (Pk_Y2 + Pk_Y3) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.H2_CGpeak_txt, New Font(flTogether, FontSize_H), Brushes.Black, (Pk_X3 + Pk_X4) / 2, (Pk_Y2 + Pk_Y3) / 2, stringFormat1)
                ' As in option 1, no outer verticals are drawn at Pk_X0 or Pk_X4. The top and
                ' bottom rules are heavier.
                e.Graphics.DrawLine(New Pen(Color.Black, 1), Pk_X0, Pk_Y0, Pk_X4, Pk_Y0)
                ' Option 2 draws its rules from Pk_X0 to Pk_X4 (635.6), one column wider than
                ' option 1's rules, which stop at Pk_X3.
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Pk_X0, Pk_Y1, Pk_X4, Pk_Y1)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Pk_X0, Pk_Y2, Pk_X4, Pk_Y2)
                e.Graphics.DrawLine(New Pen(Color.Black, 1), Pk_X0, Pk_Y3, Pk_X4, Pk_Y3)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Pk_X1, Pk_Y0, Pk_X1, Pk_Y3)
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Pk_X2, Pk_Y0, Pk_X2, Pk_Y3)
                ' Pk_X3 is a divider only in option 2, where the fourth column holds part II.
                e.Graphics.DrawLine(New Pen(Color.Black, p1_w), Pk_X3, Pk_Y0, Pk_X3, Pk_Y3)

                ' BalconyPictureBox is drawn only in option 2. Option 1 draws BlindPictureBox in
                ' its place, at a different position and size.
                Dim bImg = Result_image.BalconyPictureBox.Image
                ' y = 160.2 − 115.2 = 45, which is conTop, so this diagram starts level with
                ' the title. At 187 × 84 it ends at x 643.4 and y 129.
                e.Graphics.DrawImage(bImg, Pk_X0, Pk_Y0 - 9 * Pk_H, WShiftX, WShiftY)
                ' The glass diagram again comes from GlassAbbrWPictureBox, with the same 154 × 230
                ' size as in option 1.
                Dim bImg2 = Result_image.GlassAbbrWPictureBox.Image
                ' Pk_Y0 + 4 × Pk_H = 211.4 is the same point as Pk_Y1 + 3 × Pk_H in option 1,
                ' so the glass diagram lands in one spot for both options.
                e.Graphics.DrawImage(bImg2, Pk_X0 + Pk_H, Pk_Y0 + 4 * Pk_H, back_w, back_st)

        End Select

        '----Note
        Select Case WelbeRa.OptSelected_No
            ' Option 1: Gragh_Y = 633.8 + 12.8 = 646.6, one step below the results table.
            Case 1
                Gragh_Y = CLM_H_R14 + CLM_y
            Case 2
                ' Option 2: Gragh_Y = 825.8 + 12.8 = 838.6, one step below the lower table.
                Gragh_Y = CLM_H_R29 + CLM_y
        End Select

        ' Labels start at x 50 and note text at 50 + 44.8 = 94.8.
        Dim Note_X As Single = ConLeft + Margin_WA
        ' t_no starts at 0, so the first note line lands exactly on Gragh_Y.
        Dim t_no As Integer = 0

        ' The 計算方法 label shares its line with the first note, Notes(1). Notes are printed in
        ' the fixed order 1, 0, 4, 9, 10, not by index. t_no counts printed lines, and each
        ' line is one CLM_Yma (12.8) below the last. DrawString at a point does not wrap, so a
        ' long note runs on past the page edge.
        e.Graphics.DrawString("計算方法", New Font(flTogether, FontSize_B), Brushes.Black, Note_X, Gragh_Y + t_no * CLM_Yma)
        ' Note text passes no StringFormat, so each y is the top edge of its line, not its centre.
        ' Worked for option 1: Notes(1) at 646.6, Notes(0) at 659.4, Notes(4) at 672.2, Notes(9)
        ' at 685 and Notes(10) at 697.8.
        e.Graphics.DrawString(WelbeRa.Notes(1), New Font(flTogether, FontSize_B), Brushes.Black, Note_X + CLM_w, Gragh_Y + t_no * CLM_Yma)
        t_no = t_no + 1
        e.Graphics.DrawString(WelbeRa.Notes(0), New Font(flTogether, FontSize_B), Brushes.Black, Note_X + CLM_w, Gragh_Y + t_no * CLM_Yma)
        t_no = t_no + 1
        ' Notes(4) is the third printed line, at Gragh_Y + 25.6.
        e.Graphics.DrawString(WelbeRa.Notes(4), New Font(flTogether, FontSize_B), Brushes.Black, Note_X + CLM_w, Gragh_Y + t_no * CLM_Yma)
        t_no = t_no + 1
        e.Graphics.DrawString(WelbeRa.Notes(9), New Font(flTogether, FontSize_B), Brushes.Black, Note_X + CLM_w, Gragh_Y + t_no * CLM_Yma)
        t_no = t_no + 1
        e.Graphics.DrawString(WelbeRa.Notes(10), New Font(flTogether, FontSize_B), Brushes.Black, Note_X + CLM_w, Gragh_Y + t_no * CLM_Yma)
        ' After the fifth note t_no is 5, which places ご注意 at Gragh_Y + 64: 710.6 for option 1 and
        ' 902.6 for option 2.
        t_no = t_no + 1

        ' ご注意 shares its line with the first caution: Notes(20) for option 2, Notes(17)
        ' otherwise.
        e.Graphics.DrawString("ご注意", New Font(flTogether, FontSize_B), Brushes.Black, Note_X, Gragh_Y + t_no * CLM_Yma)

        ' Option 2 adds two caution lines ahead of the three shared ones. Its last note lands
        ' at 838.6 + 9 × 12.8 = 953.8. Notes must provide index 21 for this option and index
        ' 19 for every option.
        If WelbeRa.OptSelected_No = 2 Then
            ' Worked for option 2: Notes(20) at 902.6 and Notes(21) at 915.4. This pushes
            ' Notes(17), Notes(18) and Notes(19) down to 928.2, 941 and 953.8.
            e.Graphics.DrawString(WelbeRa.Notes(20), New Font(flTogether, FontSize_B), Brushes.Black, Note_X + CLM_w, Gragh_Y + t_no * CLM_Yma)
            t_no = t_no + 1
            e.Graphics.DrawString(WelbeRa.Notes(21), New Font(flTogether, FontSize_B), Brushes.Black, Note_X + CLM_w, Gragh_Y + t_no * CLM_Yma)
            t_no = t_no + 1
        End If
        ' Worked for option 1: Notes(17) shares the ご注意 line at 710.6, then Notes(18) is at 723.4
        ' and Notes(19) at 736.2.
        e.Graphics.DrawString(WelbeRa.Notes(17), New Font(flTogether, FontSize_B), Brushes.Black, Note_X + CLM_w, Gragh_Y + t_no * CLM_Yma)
        t_no = t_no + 1
        e.Graphics.DrawString(WelbeRa.Notes(18), New Font(flTogether, FontSize_B), Brushes.Black, Note_X + CLM_w, Gragh_Y + t_no * CLM_Yma)
        t_no = t_no + 1
        e.Graphics.DrawString(WelbeRa.Notes(19), New Font(flTogether, FontSize_B), Brushes.Black, Note_X + CLM_w, Gragh_Y + t_no * CLM_Yma)
        t_no = t_no + 1

        ' Release the Font and Pen objects created inline above before the handler returns.
        GC.Collect()
        ' WaitForPendingFinalizers blocks until the finalizers queued by the first Collect have
        ' run, and the second Collect then reclaims what those finalizers released. All three
        ' calls run before the handler returns, so they add to the time this page takes.
        GC.WaitForPendingFinalizers()
        GC.Collect()

    End Sub

End Class
