Partial Public Class Result_ReqThick_BM_wall
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one printed page per call, and p_cnt says which page it is. Page 1 carries the site
    ''' and wind block, the two diagrams and the notes. Every page carries the glass-layer table and
    ''' the load and thickness table for its own slice of rows, ns to ne. Any text drawn with
    ''' stringFormat1 is centred on the point passed in, so each (a + b) / 2 pair is the middle of
    ''' the cell bounded by a and b.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        'GraphicsオブジェクトにDrawStringメソッドで文字列を描画する

        '共通-----
        Static p_cnt As Integer = 1   'ページカウント
        ' If an earlier job stopped before its last page, p_cnt would still hold that job's next
        ' page number, because the reset to 0 happens only when the last page is reached. The flag
        ' lets the first call of a new job bring the counter back to 1. Clearing it at once means
        ' later calls in the same job keep counting up instead of restarting at page 1 each time.
        If print_restart Then
            p_cnt = 1
            print_restart = False
        End If
        '---------

        stringFormat1.Alignment = StringAlignment.Center
        ' stringFormat1 is not created in this handler, so both alignments are set again on every
        ' page before any centred text is drawn. Calls that pass it treat X and Y as the centre of
        ' the text. Calls that omit it, such as the site-block labels, the values beside them, the
        ' title and the notes, treat X and Y as the top-left corner of the text. Moving a piece of
        ' text from one style to the other therefore needs new coordinates, not just a new
        ' argument.
        stringFormat1.LineAlignment = StringAlignment.Center

        '作図用変数-----------------------
        '描画オフセット
        Dim Hosei1, Hosei2 As Single    'スケール用
        ' Hosei1 scales every position, gap and width, and Hosei2 scales every font size. Both are
        ' 0.64, so text and grid shrink together. Changing only one of them makes the text
        ' overflow its cells or float loosely in them.
        Hosei1 = 0.64
        Hosei2 = 0.64

        '描画スケール
        Dim font_mj As Single = 10 * Hosei2  '標準の文字高さ[W/ポイント]
        ' Font(String, Single) takes its size in points. font_mj is 6.4 pt. Maru_Scale (5.248 pt)
        ' is used only for the Sodo_No 1 name. Font_mj_MaruH (5.12 pt) is used for ×× marks and
        ' the notes.
        Dim Maru_Scale As Single = 8.2 * Hosei2
        Dim Font_mj_MaruH As Single = 8 * Hosei2

        ' Every Font built in this handler takes its family from this one string, so changing it
        ' changes the face of all printed text at once, including the bold thickness values and
        ' the ×× marks. The sizes set above stay as they are. A replacement face with wider glyphs
        ' would overflow the narrow 12.8-wide pane cells before it overflowed anything else.
        Dim djMincho As String = "MS UI Gothic"   'MS ゴシック

        ' The superscript 2 in m² is a separate DrawString in this 4.48 pt font. It is placed
        ' relative to the centre of its unit string, which leaves blank spaces where the 2 will
        ' land.
        Dim Font_mj_suuji As Single = 7 * Hosei2
        ' The 2 moves right by 2.56 for "[m  ]". It moves by 3 × suujiDW = 7.68 for the longer
        ' "[N/m  ]".
        Dim suujiDW As Single = 4 * Hosei1  '「２」の横オフセット
        ' A negative value moves the 2 up by 1.92 from the unit string's centre.
        Dim suujiDH As Single = -3 * Hosei1  '「２」の縦オフセット
        Dim Chr As Single = 20 * Hosei1

        ' PicBox_W is not declared in this handler. Each page call writes 1110 × 0.64 = 710.4 into
        ' it, and nothing later in this handler reads it back. That value is a little wider than
        ' the load table, which reaches X 696.4 in the normal layout.
        PicBox_W = 1110 * Hosei1    '枠の幅[mm]

        ' StartPosX and StartPosY are not multiplied by Hosei1, so the left and top margins stay
        ' at 50 and 45 whatever the scale. The title, the site block, both tables and the notes
        ' are placed from these two points. Through the running column sums, so are the two
        ' diagrams. Raising StartPosX shifts everything on the page to the right by the same
        ' amount, including the diagrams, whose left edge comes from TablePosX1_19.
        Dim StartPosX As Single = 50        '開始X座標
        Dim StartPosY As Single = 45
        '項目位置
        '横位置
        Dim KomX1 As Single = 80 * Hosei1
        ' KomPosX1 to KomPosX3 work out to 50 + 51.2 = 101.2, then 229.2, then 446.8. KomPosX3 is
        ' the right end of every rule in the site block.
        Dim KomX2 As Single = 200 * Hosei1
        Dim KomX3 As Single = 340 * Hosei1
        '縦位置
        Dim Space_MEI As Single = 20 * Hosei1   '明細項目間隔
        ' Each label sits Space_MEI_h (3.2) below its rule, so the text falls inside its 12.8-high
        ' band rather than on the line.
        Dim Space_MEI_h As Single = 5 * Hosei1

        ' space_GK is 0, so the glass table's left edge TablePosX1_1 equals StartPosX and lines up
        ' with the site block above it. space_GK_h (12.8) is the vertical gap from the site
        ' block's bottom rule YPos12 down to the glass table's top rule PicPos1. On later pages
        ' YPos12 is 45, so the gap puts PicPos1 at 57.8.
        Dim space_GK As Single = 0 * Hosei1
        Dim space_GK_h As Single = 20 * Hosei1

        ' Space_WK (12.8) is the height of each of the glass table's three header bands.
        ' Space_WK_h (32) is the height of each of its data rows. A row holds three text lines,
        ' placed at its centre and 10.67 above and below it, so with 6.4 pt text the top and
        ' bottom lines keep some space from the rules. The load table further down uses 12.8 per
        ' row because each of its rows carries one line only.
        Dim Space_WK As Single = 20 * Hosei1   '諸係数間隔
        Dim Space_WK_h As Single = 50 * Hosei1

        '表項目長さ
        Dim TableH_mei1 As Single = 5 * Hosei1
        Dim TableH_mei1_h As Single = 5 * Hosei1

        ' These are the glass table's fixed columns, taken in this order from TablePosX1_1: #
        ' (32), 階数 or 層 (32), height above ground (38.4), 幅 (32), 高さ (32) and 面積 (32). With
        ' Wind_load_set_Flag off, the running sum is 50, 82, 114, 152.4, 184.4, 216.4 and 248.4,
        ' which is X1_7, the left edge of the ガラス構成 block.
        Dim TableW_mei2 As Single = 50 * Hosei1
        Dim TableW_mei3 As Single = 50 * Hosei1
        Dim TableW_mei4 As Single = 60 * Hosei1
        Dim TableW_mei5 As Single = 50 * Hosei1
        Dim TableW_mei6 As Single = 50 * Hosei1
        Dim TableW_mei7 As Single = 50 * Hosei1

        '-----
        Dim TableW_suuji1 As Single = 70 * Hosei1
        Dim TableW_suuji1_h As Single = 30 * Hosei1
        Dim TableW_suuji2 As Single = 70 * Hosei1
        Dim TableW_suuji2_h As Single = 30 * Hosei1
        Dim TableW_suuji3 As Single = 70 * Hosei1
        Dim TableW_suuji3_h As Single = 30 * Hosei1
        Dim TableW_suuji4 As Single = 70 * Hosei1
        Dim TableW_suuji4_h As Single = 30 * Hosei1
        Dim TableW_suuji5 As Single = 70 * Hosei1
        Dim TableW_suuji5_h As Single = 30 * Hosei1
        Dim TableW_suuji6 As Single = 70 * Hosei1
        Dim TableW_suuji6_h As Single = 0 * Hosei1

        '-------
        TableW_suuji1 = 80 * Hosei1
        ' These values replace the widths assigned above before any position uses them. Panes get
        ' 51.2 and gaps 25.6. suuji4_h, suuji5, suuji5_h and suuji6 are 0, so TablePosX1_15 to
        ' TablePosX1_18 all equal TablePosX1_14.
        TableW_suuji1_h = 40 * Hosei1
        TableW_suuji2 = 80 * Hosei1
        TableW_suuji2_h = 40 * Hosei1
        TableW_suuji3 = 80 * Hosei1
        TableW_suuji3_h = 40 * Hosei1
        TableW_suuji4 = 80 * Hosei1
        TableW_suuji4_h = 0 * Hosei1
        TableW_suuji5 = 0 * Hosei1
        TableW_suuji5_h = 0 * Hosei1
        TableW_suuji6 = 0 * Hosei1
        '----
        If (WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Or WelbeRa.Siji_No = 6) Then
            ' For Siji_No 3 to 6, this adds 32 after the glass table. It only affects
            ' TablePosX1_19, so its sole effect is to push both diagrams to the right.
            TableW_suuji6_h = 50 * Hosei1
        End If
        ' TableW_suuji_Gs_0 is 0, so the load table's left edge TablePosX1 equals StartPosX. Its #
        ' and 階数 columns (50 to 82 and 82 to 114) therefore sit exactly under those of the glass
        ' table. From 幅 onward the two tables part, because the load table has no
        ' height-above-ground column and no area column.
        Dim TableW_suuji_Gs_0 As Single = 0 * Hosei1
        ' The Gs_ and Gm_ widths are used in strict order by TablePosX1 to TablePosX32, with each
        ' _h width following its base width. A name therefore does not tell which column it sizes.
        ' For example, Gs_3_h is the # column, and Gs_2 is not a column at all but the row height
        ' of the load table.
        Dim TableW_suuji_Gs_1 As Single = 20 * Hosei1
        ' By use, Gs_1 (12.8) is the gap between the end of the glass table and the load table's
        ' top rule, Gs_1_h (12.8) is each of its four header bands, and Gs_2 (12.8) is each data
        ' row. From Gs_3_h on, the chain gives # 32, 階数 32, 幅 32, 高さ 32, design load 38.4 and
        ' allowable load 38.4. The 板厚 cells follow as pane 12.8, "-" 6.4 and pane 12.8 on each
        ' side, and a trailing 32 closes the block.
        Dim TableW_suuji_Gs_1_h As Single = 20 * Hosei1
        Dim TableW_suuji_Gs_2 As Single = 20 * Hosei1
        Dim TableW_suuji_Gs_2_h As Single = 5 * Hosei1
        Dim TableW_suuji_Gs_3 As Single = 5 * Hosei1
        Dim TableW_suuji_Gs_3_h As Single = 50 * Hosei1
        Dim TableW_suuji_Gs_4 As Single = 50 * Hosei1
        Dim TableW_suuji_Gs_4_h As Single = 50 * Hosei1
        Dim TableW_suuji_Gs_5 As Single = 50 * Hosei1
        Dim TableW_suuji_Gs_5_h As Single = 60 * Hosei1
        Dim TableW_suuji_Gs_6 As Single = 60 * Hosei1
        Dim TableW_suuji_Gs_6_h As Single = 20 * Hosei1
        Dim TableW_suuji_Gs_7 As Single = 10 * Hosei1
        Dim TableW_suuji_Gs_7_h As Single = 20 * Hosei1
        Dim TableW_suuji_Gs_8 As Single = 20 * Hosei1
        Dim TableW_suuji_Gs_8_h As Single = 10 * Hosei1
        Dim TableW_suuji_Gs_9 As Single = 20 * Hosei1
        Dim TableW_suuji_Gs_9_h As Single = 50 * Hosei1
        '----
        Dim TableW_suuji_Gm_1 As Single = 60 * Hosei1
        ' The Gm_ widths continue the same chain for the two negative blocks. Gm_1 is the general
        ' design load (38.4), Gm_1_h its allowable load (38.4), and Gm_2 to Gm_4_h the six pane
        ' and "-" cells. Gm_5 is the 32 gap after the general block. Gm_5_h and Gm_6 are the
        ' corner loads, Gm_6_h to Gm_9 the corner block's six cells, and Gm_9_h the closing 32.
        ' Reordering any of these shifts every later column.
        Dim TableW_suuji_Gm_1_h As Single = 60 * Hosei1
        Dim TableW_suuji_Gm_2 As Single = 20 * Hosei1
        Dim TableW_suuji_Gm_2_h As Single = 10 * Hosei1
        Dim TableW_suuji_Gm_3 As Single = 20 * Hosei1
        Dim TableW_suuji_Gm_3_h As Single = 20 * Hosei1
        Dim TableW_suuji_Gm_4 As Single = 10 * Hosei1
        Dim TableW_suuji_Gm_4_h As Single = 20 * Hosei1
        Dim TableW_suuji_Gm_5 As Single = 50 * Hosei1
        Dim TableW_suuji_Gm_5_h As Single = 60 * Hosei1
        Dim TableW_suuji_Gm_6 As Single = 60 * Hosei1
        Dim TableW_suuji_Gm_6_h As Single = 20 * Hosei1
        Dim TableW_suuji_Gm_7 As Single = 10 * Hosei1
        Dim TableW_suuji_Gm_7_h As Single = 20 * Hosei1
        Dim TableW_suuji_Gm_8 As Single = 20 * Hosei1
        Dim TableW_suuji_Gm_8_h As Single = 10 * Hosei1
        Dim TableW_suuji_Gm_9 As Single = 20 * Hosei1
        Dim TableW_suuji_Gm_9_h As Single = 50 * Hosei1

        '-------
        If (WelbeRa.Siji_No = 7) Then
            ' For Siji_No 7 the three empty 32-wide columns shrink to zero. They close the 正圧
            ' block (X13-X14), the 負圧（一般部）block (X22-X23) and the whole table (X31-X32), so the
            ' blocks sit edge to edge and those border rules coincide.
            TableW_suuji_Gs_9_h = 0 * Hosei1
            TableW_suuji_Gm_5 = 0 * Hosei1
            TableW_suuji_Gm_9_h = 0 * Hosei1
        End If

        '表見出し
        Dim TableW_Midashi As Single = 20 * Hosei1

        '●仕様
        Dim dispPicW As Integer = (117 + 32) * Hosei1
        Dim dispPicH As Integer = 148 * Hosei1
        ' Integer targets round the scaled size to the nearest whole unit. The wall diagram is 210
        ' × 0.64 = 134.4 → 134 wide and 148 × 0.64 = 94.72 → 95 high. The glass diagram is 115.2 →
        ' 115 wide and 153.6 → 154 high.
        Dim dispPicW_1 As Integer = 210 * Hosei1
        Dim dispPicH_1 As Integer = 148 * Hosei1
        Dim dispPicW_2 As Integer = 180 * Hosei1
        Dim dispPicH_2 As Integer = 240 * Hosei1

        ' dispPosPic_mei is 0, so the note headings 計算方法, 表の見方 and ご注意 start at StartPosX, flush
        ' with the left edge of both tables. The note texts start 44.8 to their right, at X 94.8.
        ' A heading wider than 44.8 at 5.12 pt would run into its text, since both are drawn from
        ' points and nothing clips them.
        Dim dispPosPic_mei As Single = 0 * Hosei1
        ' dispPosY0 (12.8) is the gap between the load table and the notes. dispPosPic (12.8) is
        ' the spacing between note lines. dispPosPic_naiyo_posxs (44.8) puts the note text to the
        ' right of its label.
        Dim dispPosY0 As Single = 20 * Hosei1
        Dim dispPosPic As Single = 20 * Hosei1
        Dim dispPosPic_naiyo_posxs As Single = 70 * Hosei1

        '[条件]-----------------------
        If (p_cnt = 1) Then
            ' After page 1 the site block is not drawn, so Space_MEI and Space_MEI_h become 0.
            ' Every YPos then equals StartPosY, and the glass table moves up to StartPosY +
            ' space_GK_h. The page-1 branch leaves both values as they are.
            Space_MEI = Space_MEI
            Space_MEI_h = Space_MEI_h
        Else
            Space_MEI = 0
            Space_MEI_h = 0
        End If

        '位置[mm]
        Dim YPos1 As Single = StartPosY + 1 * Space_MEI
        ' On page 1, YPos1 = 45 + 12.8 = 57.8 and YPos12 = 45 + 12 × 12.8 = 198.6. On later pages
        ' every YPos is 45.
        Dim YPos2 As Single = StartPosY + 2 * Space_MEI
        ' YPos1 to YPos11 are the tops of the eleven detail rows, and YPos12 closes the last of
        ' them. For example, 基準風速 sits in the band from YPos5 = 109 to YPos6 = 121.8 and is drawn
        ' at 112.2. YPos12 is also the base from which the glass table is placed, so adding a row
        ' here means moving that base as well.
        Dim YPos3 As Single = StartPosY + 3 * Space_MEI
        Dim YPos4 As Single = StartPosY + 4 * Space_MEI
        Dim YPos5 As Single = StartPosY + 5 * Space_MEI
        Dim YPos6 As Single = StartPosY + 6 * Space_MEI
        Dim YPos7 As Single = StartPosY + 7 * Space_MEI
        Dim YPos8 As Single = StartPosY + 8 * Space_MEI
        Dim YPos9 As Single = StartPosY + 9 * Space_MEI
        Dim YPos10 As Single = StartPosY + 10 * Space_MEI
        Dim YPos11 As Single = StartPosY + 11 * Space_MEI
        Dim YPos12 As Single = StartPosY + 12 * Space_MEI

        ' KomPosX1 (101.2) holds both the values of rows 1 to 3 and the labels of rows 4 to 11.
        ' KomPosX2 (229.2) holds only the values of rows 4 to 11. Text drawn at these points is
        ' not centred and not bounded by a rectangle, so a value longer than its column runs on
        ' past the next position rather than wrapping or being cut.
        Dim KomPosX1 As Single = StartPosX + KomX1
        Dim KomPosX2 As Single = KomPosX1 + KomX2
        Dim KomPosX3 As Single = KomPosX2 + KomX3

        ' Len_a and the three strings are filled only inside the page-1 branch and read only
        ' there. On later pages they are declared but never given a value.
        Dim Len_a As Single
        Dim str_a, str_H, str_b As String

        '描画
        '[基本]-----------------------
        If (p_cnt = 1) Then
            ' The title sits in the band between StartPosY and YPos1. Bldg_name is appended
            ' directly after the fixed text, with no separator.
            e.Graphics.DrawString("板ガラスの耐風圧検討" & WelbeRa.Bldg_name, New Font(djMincho, font_mj), Brushes.Black, StartPosX, StartPosY + Space_MEI_h)
            ' The four first-column labels all start at StartPosX, in the 51.2-wide column that
            ' ends at KomPosX1. The text is anchored at its top-left corner, 3.2 below each rule.
            ' 検討部位, 支持方法 and 計算内容 each own one row, while 設計荷重 heads the eight-row group below.
            e.Graphics.DrawString("検討部位", New Font(djMincho, font_mj), Brushes.Black, StartPosX, YPos1 + Space_MEI_h)
            e.Graphics.DrawString("支持方法", New Font(djMincho, font_mj), Brushes.Black, StartPosX, YPos2 + Space_MEI_h)
            e.Graphics.DrawString("計算内容", New Font(djMincho, font_mj), Brushes.Black, StartPosX, YPos3 + Space_MEI_h)
            e.Graphics.DrawString("設計荷重", New Font(djMincho, font_mj), Brushes.Black, StartPosX, YPos4 + Space_MEI_h)
            ' The labels from 建設予定地 to 再現期間 sit in the second column. 設計荷重 in the first column
            ' stands for rows 4 to 11, which is why the rules between those rows start at
            ' KomPosX1.
            e.Graphics.DrawString("建設予定地", New Font(djMincho, font_mj), Brushes.Black, KomPosX1, YPos4 + Space_MEI_h)
            e.Graphics.DrawString("基準風速", New Font(djMincho, font_mj), Brushes.Black, KomPosX1, YPos5 + Space_MEI_h)
            e.Graphics.DrawString("建物の型", New Font(djMincho, font_mj), Brushes.Black, KomPosX1, YPos6 + Space_MEI_h)
            e.Graphics.DrawString("建物の高さと軒の高さとの平均H", New Font(djMincho, font_mj), Brushes.Black, KomPosX1, YPos7 + Space_MEI_h)
            e.Graphics.DrawString("建物の短辺長さb", New Font(djMincho, font_mj), Brushes.Black, KomPosX1, YPos8 + Space_MEI_h)
            e.Graphics.DrawString("隅角部のコーナーからの幅a'", New Font(djMincho, font_mj), Brushes.Black, KomPosX1, YPos9 + Space_MEI_h)
            e.Graphics.DrawString("地表面粗度区分", New Font(djMincho, font_mj), Brushes.Black, KomPosX1, YPos10 + Space_MEI_h)
            e.Graphics.DrawString("再現期間", New Font(djMincho, font_mj), Brushes.Black, KomPosX1, YPos11 + Space_MEI_h)

            ' a' is one tenth of the smaller of b and 2H, computed from the unformatted Hi and
            ' Haba. For example, H = 12 and b = 30 give min(24, 30) = 24, printed as 2.4 with
            ' Format1. H and b themselves are printed with Format2.
            Len_a = 2 * WelbeRa.Hi
            ' When Haba equals 2 × Hi the test is false and Len_a keeps 2 × Hi, which is the same
            ' number, so a tie needs no special case. Both inputs are used as stored. A zero or
            ' negative Hi makes Len_a zero or negative, and the smaller value still wins.
            If (WelbeRa.Haba < Len_a) Then Len_a = WelbeRa.Haba
            ' Format here is the Visual Basic string function, so Format1 and Format2 must be
            ' format strings it accepts. The 0.1 factor is applied before formatting, so rounding
            ' happens only once, on the final a'. H and b use Format2 while a' uses Format1, so a'
            ' can show a different number of decimals from the two lengths it is derived from.
            str_a = Format(Len_a * 0.1, WelbeRa.Format1)
            str_H = Format(WelbeRa.Hi, WelbeRa.Format2)
            str_b = Format(WelbeRa.Haba, WelbeRa.Format2)

            ' OptSelected_No, Siji_No and Cal_No are used directly as array indexes, so each must
            ' be a valid index into its name array.
            e.Graphics.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(djMincho, font_mj), Brushes.Black, KomPosX1, YPos1 + Space_MEI_h)
            e.Graphics.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(djMincho, font_mj), Brushes.Black, KomPosX1, YPos2 + Space_MEI_h)
            e.Graphics.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(djMincho, font_mj), Brushes.Black, KomPosX1, YPos3 + Space_MEI_h)

            ' With Wind_load_set_Flag, the labels still print but every site and wind value shows
            ' "-".
            If (WelbeRa.Wind_load_set_Flag = False) Then
                ' Only the location depends on V0_set_Flag. V0 is printed on the next line whether
                ' or not the flag is set.
                If (WelbeRa.V0_set_Flag) Then
                    ' The prefecture and city strings are joined with a single space and drawn as
                    ' they are stored. This is the only value in rows 4 to 11 that depends on
                    ' V0_set_Flag. Without that flag it becomes "-", even though the wind speed on
                    ' the next row is still printed.
                    e.Graphics.DrawString(WelbeRa.disp_pref & " " & WelbeRa.disp_city, New Font(djMincho, font_mj), Brushes.Black, KomPosX2, YPos4 + Space_MEI_h)
                Else
                    e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, KomPosX2, YPos4 + Space_MEI_h)
                End If
                ' V0 is joined with & and so goes through Visual Basic's default string
                ' conversion, not through Format1 or Format2, so its digits appear exactly as that
                ' conversion gives them. Two spaces separate the number from the unit, matching
                ' the H, b and a' rows below.
                e.Graphics.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(djMincho, font_mj), Brushes.Black, KomPosX2, YPos5 + Space_MEI_h)
                ' Tmono_No indexes Tmono_Name directly, like the other name arrays on this page,
                ' so it must be a valid index whenever this branch runs. With Wind_load_set_Flag
                ' this row shows "-" instead, and Tmono_Name is not read.
                e.Graphics.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(djMincho, font_mj), Brushes.Black, KomPosX2, YPos6 + Space_MEI_h)
                e.Graphics.DrawString(str_H & "  [m]", New Font(djMincho, font_mj), Brushes.Black, KomPosX2, YPos7 + Space_MEI_h)
                e.Graphics.DrawString(str_b & "  [m]", New Font(djMincho, font_mj), Brushes.Black, KomPosX2, YPos8 + Space_MEI_h)
                e.Graphics.DrawString(str_a & "  [m]", New Font(djMincho, font_mj), Brushes.Black, KomPosX2, YPos9 + Space_MEI_h)
                ' The Sodo_No 1 name prints in the smaller Maru_Scale size. All other roughness
                ' names use font_mj.
                If (WelbeRa.Sodo_No = 1) Then
                    e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(djMincho, Maru_Scale), Brushes.Black, KomPosX2, YPos10 + Space_MEI_h)
                Else
                    e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(djMincho, font_mj), Brushes.Black, KomPosX2, YPos10 + Space_MEI_h)
                End If
                ' RepPer_Flag chooses between the list name Sai_Name(Sai_No) and the stored value
                ' sai_dir.
                If (WelbeRa.RepPer_Flag) Then
                    e.Graphics.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(djMincho, font_mj), Brushes.Black, KomPosX2, YPos11 + Space_MEI_h)
                Else
                    e.Graphics.DrawString(WelbeRa.sai_dir, New Font(djMincho, font_mj), Brushes.Black, KomPosX2, YPos11 + Space_MEI_h)
                End If
            ElseIf (WelbeRa.Wind_load_set_Flag) Then
                ' Eight "-" marks fill rows 4 to 11 of the value column, so the block keeps its
                ' full shape. In this case H, b, a', V0 and the name arrays for building type,
                ' roughness and return period are not read. Only 検討部位, 支持方法 and 計算内容, drawn before
                ' the test, show real values.
                e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, KomPosX2, YPos4 + Space_MEI_h)
                e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, KomPosX2, YPos5 + Space_MEI_h)
                e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, KomPosX2, YPos6 + Space_MEI_h)
                e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, KomPosX2, YPos7 + Space_MEI_h)
                e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, KomPosX2, YPos8 + Space_MEI_h)
                e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, KomPosX2, YPos9 + Space_MEI_h)
                e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, KomPosX2, YPos10 + Space_MEI_h)
                e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, KomPosX2, YPos11 + Space_MEI_h)
            End If

            ' Width-1 pens draw the block borders at YPos1, YPos4 and YPos12. All inner rules use
            ' 0.5.
            e.Graphics.DrawLine(New Pen(Color.Black, 1), StartPosX, YPos1, KomPosX3, YPos1)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), StartPosX, YPos2, KomPosX3, YPos2)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), StartPosX, YPos3, KomPosX3, YPos3)
            e.Graphics.DrawLine(New Pen(Color.Black, 1), StartPosX, YPos4, KomPosX3, YPos4)
            ' The rules from YPos5 to YPos11 start at KomPosX1, not StartPosX, so the first column
            ' from 50 to 101.2 stays one open cell for 設計荷重 across rows 4 to 11. No vertical rules
            ' are drawn anywhere in this block, and there is no rule at StartPosY, so the title
            ' band is open above.
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), KomPosX1, YPos5, KomPosX3, YPos5)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), KomPosX1, YPos6, KomPosX3, YPos6)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), KomPosX1, YPos7, KomPosX3, YPos7)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), KomPosX1, YPos8, KomPosX3, YPos8)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), KomPosX1, YPos9, KomPosX3, YPos9)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), KomPosX1, YPos10, KomPosX3, YPos10)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), KomPosX1, YPos11, KomPosX3, YPos11)
            e.Graphics.DrawLine(New Pen(Color.Black, 1), StartPosX, YPos12, KomPosX3, YPos12)
        End If

        '●仕様
        Dim PicPos1 As Single = YPos12 + space_GK_h
        ' PicPos1 to PicPos4 are the glass table's header rules, 12.8 apart. On page 1, PicPos1 =
        ' 198.6 + 12.8 = 211.4 and PicPos4 = 249.8. On later pages, PicPos1 = 57.8.
        Dim PicPos2 As Single = PicPos1 + 1 * Space_WK
        ' PicPos2 and PicPos3 divide the header into three bands. A heading meant to fill several
        ' bands is centred on their outer edges, such as PicPos1 and PicPos4 for # and 階数, and the
        ' rule drawing below leaves those columns without lines at PicPos2 and PicPos3. A heading
        ' placed between PicPos2 and PicPos3 in such a column would float in the middle of a
        ' larger cell.
        Dim PicPos3 As Single = PicPos1 + 2 * Space_WK
        Dim PicPos4 As Single = PicPos1 + 3 * Space_WK

        '見出し
        Dim TablePosX1_1 As Single = StartPosX + space_GK
        Dim TablePosX1_2 As Single = TablePosX1_1 + TableW_mei2
        Dim TablePosX1_3 As Single = TablePosX1_2 + TableW_mei3
        ' TablePosX1_4 has no initial value. Both branches of the test below assign it before it
        ' is read, and every later column is a running sum from it, so the 38.4 difference between
        ' the branches moves every column from 幅 onward.
        Dim TablePosX1_4 As Single
        ' Without Wind_load_set_Flag, a 38.4-wide column for height above ground follows 階数. With
        ' the flag that column has zero width, and every later column moves 38.4 to the left.
        If (WelbeRa.Wind_load_set_Flag = False) Then
            TablePosX1_4 = TablePosX1_3 + TableW_mei4
        Else
            TablePosX1_4 = TablePosX1_3
        End If
        Dim TablePosX1_5 As Single = TablePosX1_4 + TableW_mei5
        Dim TablePosX1_6 As Single = TablePosX1_5 + TableW_mei6
        Dim TablePosX1_7 As Single = TablePosX1_6 + TableW_mei7
        ' Panes occupy X1_7-8, 9-10, 11-12 and 13-14, and gaps occupy X1_8-9, 10-11 and 12-13.
        ' With Wind_load_set_Flag off, X1_7 = 248.4, X1_10 = 376.4, X1_11 = 402 and X1_14 = 530.
        Dim TablePosX1_8 As Single = TablePosX1_7 + TableW_suuji1
        Dim TablePosX1_9 As Single = TablePosX1_8 + TableW_suuji1_h
        Dim TablePosX1_10 As Single = TablePosX1_9 + TableW_suuji2
        Dim TablePosX1_11 As Single = TablePosX1_10 + TableW_suuji2_h
        Dim TablePosX1_12 As Single = TablePosX1_11 + TableW_suuji3
        Dim TablePosX1_13 As Single = TablePosX1_12 + TableW_suuji3_h
        Dim TablePosX1_14 As Single = TablePosX1_13 + TableW_suuji4
        Dim TablePosX1_15 As Single = TablePosX1_14 + TableW_suuji4_h
        Dim TablePosX1_16 As Single = TablePosX1_15 + TableW_suuji5
        Dim TablePosX1_17 As Single = TablePosX1_16 + TableW_suuji5_h
        Dim TablePosX1_18 As Single = TablePosX1_17 + TableW_suuji6
        Dim TablePosX1_19 As Single = TablePosX1_18 + TableW_suuji6_h

        ' The # heading is centred across all three header bands, PicPos1 to PicPos4.
        e.Graphics.DrawString("＃", New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_1 + TablePosX1_2) / 2, (PicPos1 + PicPos4) / 2, stringFormat1)

        If (WelbeRa.Wind_load_set_Flag = False) Then
            ' The height heading is drawn as three centred pieces, one per header band: PicPos1 to
            ' 2, PicPos2 to 3 and PicPos3 to 4. All three are centred at X (114 + 152.4) / 2 =
            ' 133.2. No rule is drawn across this column at PicPos2 or PicPos3, so the three
            ' pieces read as one heading in one tall cell.
            e.Graphics.DrawString("階数", New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_2 + TablePosX1_3) / 2, (PicPos1 + PicPos4) / 2, stringFormat1)
            e.Graphics.DrawString("地盤面か", New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_3 + TablePosX1_4) / 2, (PicPos1 + PicPos2) / 2, stringFormat1)
            e.Graphics.DrawString("らの高さ", New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_3 + TablePosX1_4) / 2, (PicPos2 + PicPos3) / 2, stringFormat1)
            e.Graphics.DrawString("[m]", New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_3 + TablePosX1_4) / 2, (PicPos3 + PicPos4) / 2, stringFormat1)
        Else
            ' With Wind_load_set_Flag, the column is headed 層 but still shows dispW_kaisuu for
            ' each row. No height heading is drawn, because its column has zero width and both its
            ' edges fall on X1_3.
            e.Graphics.DrawString("層", New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_2 + TablePosX1_3) / 2, (PicPos1 + PicPos4) / 2, stringFormat1)
        End If

        'ガラス寸法
        e.Graphics.DrawString("ガラス寸法", New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_4 + TablePosX1_7) / 2, (PicPos1 + PicPos2) / 2, stringFormat1)
        ' ガラス寸法, drawn just above, is centred over X1_4 to X1_7 in the top band; with the flag off
        ' that is (152.4 + 248.4) / 2 = 200.4, and with the flag on (114 + 210) / 2 = 162. The
        ' sub-headings 幅, 高さ and 面積 sit in the middle band and their units in the bottom band,
        ' each centred in its own 32-wide column.
        e.Graphics.DrawString("幅", New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_4 + TablePosX1_5) / 2, (PicPos2 + PicPos3) / 2, stringFormat1)
        e.Graphics.DrawString("高さ", New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_5 + TablePosX1_6) / 2, (PicPos2 + PicPos3) / 2, stringFormat1)
        e.Graphics.DrawString("面積", New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_6 + TablePosX1_7) / 2, (PicPos2 + PicPos3) / 2, stringFormat1)

        e.Graphics.DrawString("[mm]", New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_4 + TablePosX1_5) / 2, (PicPos3 + PicPos4) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_5 + TablePosX1_6) / 2, (PicPos3 + PicPos4) / 2, stringFormat1)
        ' The two spaces leave room for the superscript 2 drawn on the next line.
        e.Graphics.DrawString("[m  ]", New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_6 + TablePosX1_7) / 2, (PicPos3 + PicPos4) / 2, stringFormat1)
        e.Graphics.DrawString("2", New Font(djMincho, Font_mj_suuji), Brushes.Black, (TablePosX1_6 + TablePosX1_7) / 2 + suujiDW, (PicPos3 + PicPos4) / 2 + suujiDH, stringFormat1)

        ' ガラス構成 and its explanatory line are centred over all four pane columns and three gap
        ' columns, X1_7 to X1_14, in the top and middle bands. With the flag off that centre is
        ' (248.4 + 530) / 2 = 389.2, which is also the centre of the divider column X1_10 to
        ' X1_11, because the layout is symmetric about it.
        e.Graphics.DrawString("ガラス構成", New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_7 + TablePosX1_14) / 2, (PicPos1 + PicPos2) / 2, stringFormat1)
        e.Graphics.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_7 + TablePosX1_14) / 2, (PicPos2 + PicPos3) / 2, stringFormat1)
        ' The "-" in X1_10-11 marks the boundary between 室外側 (X1_7-10) and 室内側 (X1_11-14). A gap
        ' drawn in that column is the one that divides a row's panes into the two sides.
        e.Graphics.DrawString("室外側", New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_7 + TablePosX1_10) / 2, (PicPos3 + PicPos4) / 2, stringFormat1)
        e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_10 + TablePosX1_11) / 2, (PicPos3 + PicPos4) / 2, stringFormat1)
        e.Graphics.DrawString("室内側", New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_11 + TablePosX1_14) / 2, (PicPos3 + PicPos4) / 2, stringFormat1)

        ' The top rule starts at X1_2, so the # column has no top border. The PicPos2 rule runs
        ' only under ガラス寸法, and the PicPos3 rule only across the ガラス構成 block. As a result, 階数, the
        ' height heading and the 幅/高さ/面積 cells each fill several bands with no line through them.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX1_2, PicPos1, TablePosX1_14, PicPos1)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX1_4, PicPos2, TablePosX1_7, PicPos2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX1_7, PicPos3, TablePosX1_14, PicPos3)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX1_2, PicPos4, TablePosX1_14, PicPos4)

        '-----
        ns = c1 + c2 * (p_cnt - 2) + 1
        ' ns and ne are not locals, so they keep this page's range after the handler returns.
        ' With, say, c1 = 5 and c2 = 10, page 2 gives ns = 5 + 10 × 0 + 1 = 6 and ne = 5 + 10 × 1
        ' = 15. Page 3 gives ns = 16 and ne = 25. Page 1 computes ne = c1 = 5, and ns is
        ' overridden on the next line.
        ne = c1 + c2 * (p_cnt - 1)
        ' On page 1 the formula above would give c1 − c2 + 1, so the start is forced to row 1.
        If (p_cnt = 1) Then ns = 1
        ' ne is capped at ct, the last row. If ct were 18 in the example above, page 3 would cover
        ' rows 16 to 18. The cap only lowers ne and never touches ns, so if ct is below ns the two
        ' For loops below run no times and the tables print headings only.
        If (ne >= ct) Then ne = ct

        ' novalueEdY ends as the bottom of the last row drawn. It stays 0 if this page's slice has
        ' no rows.
        Dim novalueEdY As Single
        Dim iji As Integer
        ' Each glass row adds 32, so page 1's glass table ends at 249.8 + 32 × (number of rows).
        ' Five rows end at 409.8, past the 400 floor applied after this loop, so in that case the
        ' load table starts at 422.6 rather than 412.8. More rows on page 1 push the load table
        ' and the notes further down by 32 per row.
        For iji = ns To ne
            ' nnn is the row's position on this page, counting from 1, and it sets the Y position.
            ' iji is the overall row number: it is printed in the # column and used as the index
            ' into every row array.
            nnn = iji - ns + 1  '１からのスタート
            ' The row centre is PicPos4 + (nnn − 0.5) × Space_WK_h. With Space_WK_h = 32, row 1 is
            ' centred at PicPos4 + 16 and row 2 at PicPos4 + 48.
            e.Graphics.DrawString(iji, New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_1 + TablePosX1_2) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h) / 2, stringFormat1)
            ' The 階数 value comes from dispW_kaisuu at the row's overall index iji, not at nnn, so
            ' each page reads its own slice of the row arrays. Every row array read in this loop
            ' must therefore have at least ct + 1 elements in its first dimension, since ne can
            ' reach ct.
            e.Graphics.DrawString(WelbeRa.dispW_kaisuu(iji), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_2 + TablePosX1_3) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h) / 2, stringFormat1)

            If (WelbeRa.Wind_load_set_Flag = False) Then
                ' The height value is drawn only while its column exists. With Wind_load_set_Flag
                ' that column has zero width, and dispW_Grnd_GlsTop_h is not read at all.
                e.Graphics.DrawString(WelbeRa.dispW_Grnd_GlsTop_h(iji), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_3 + TablePosX1_4) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h) / 2, stringFormat1)
            End If

            ' Size index 0 fills 幅, 1 fills 高さ and 2 fills 面積, matching the headings above. All
            ' three are drawn as stored, centred in the row, which for the first row of page 1 is
            ' Y 265.8 (PicPos4 + 16).
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(iji, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_4 + TablePosX1_5) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(iji, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_5 + TablePosX1_6) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(iji, 2), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_6 + TablePosX1_7) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h) / 2, stringFormat1)

            ' Num_glass 0 means one pane, drawn only in X1_7-8 with no gap text.
            If (WelbeRa.disp_Num_glass(iji) = 0) Then
                ' In Visual Basic "/" is floating-point division, so 2 / 3 is not 0. "- 2 / 3 *
                ' Space_WK_h" inside the halved sum lifts the text by Space_WK_h / 3 (10.67) above
                ' the row centre, "- 0 / 3" keeps it on the centre, and "+ 2 / 3" lowers it by
                ' 10.67. name2 index 0 and the gap letter take the top line, name2 index 1 the
                ' centre line, and gapL the bottom line.
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 0, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_7 + TablePosX1_8) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 0, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_7 + TablePosX1_8) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 0 / 3 * Space_WK_h) / 2, stringFormat1)
            End If

            If (WelbeRa.disp_Num_glass(iji) = 1) Then
                ' Two panes: with gap "A" or "L", the gap goes in the divider column X1_10-11 and
                ' the second pane in X1_11-12, giving one pane per side. With any other gap, both
                ' panes and the gap stay on the 室外側 side in X1_7-10.
                If (WelbeRa.dispW_G_G_gap(iji, 0) = "A" Or WelbeRa.dispW_G_G_gap(iji, 0) = "L") Then
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 0, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_7 + TablePosX1_8) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 0, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_7 + TablePosX1_8) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 0 / 3 * Space_WK_h) / 2, stringFormat1)
                    ' In this branch the gap letter goes in the divider column X1_10 to X1_11,
                    ' centred at X 389.2 with the flag off, on the top line. gapL goes below it on
                    ' the bottom line, 10.67 under the row centre. The divider column is the only
                    ' place the gap is drawn, so nothing appears in X1_8 to X1_10.
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(iji, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_10 + TablePosX1_11) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(iji, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_10 + TablePosX1_11) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h + 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    ' The second pane opens the 室内側 side in X1_11 to X1_12, centred at X 427.6
                    ' with the flag off. Its name index 0 is on the top line and index 1 on the
                    ' centre line, as for the first pane. X1_8 to X1_10 and X1_12 to X1_14 stay
                    ' empty in this row.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 1, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_11 + TablePosX1_12) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 1, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_11 + TablePosX1_12) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 0 / 3 * Space_WK_h) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 0, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_7 + TablePosX1_8) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 0, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_7 + TablePosX1_8) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 0 / 3 * Space_WK_h) / 2, stringFormat1)
                    ' Here the gap goes in X1_8 to X1_9, the 25.6-wide column between the first
                    ' two panes, centred at X 312.4 with the flag off. The second pane goes in
                    ' X1_9 to X1_10, centred at 350.8. The divider column and the whole 室内側 side
                    ' of this row stay empty.
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(iji, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_8 + TablePosX1_9) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(iji, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_8 + TablePosX1_9) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h + 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 1, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_9 + TablePosX1_10) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 1, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_9 + TablePosX1_10) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 0 / 3 * Space_WK_h) / 2, stringFormat1)
                End If
            End If

            If (WelbeRa.disp_Num_glass(iji) = 2) Then
                ' Three panes: gap 0 "A", or "L" followed by gap 1 "V", puts the split after the
                ' first pane. Gap 0 then goes in the divider column, and panes 1 and 2 with gap 1
                ' go on the indoor side. Any other pair of gaps puts the split after the second
                ' pane, with gap 1 in the divider and pane 2 in X1_11-12. "L" followed by anything
                ' other than "V" takes that last path.
                If (WelbeRa.dispW_G_G_gap(iji, 0) = "A") Then
                    ' Pane 0 stays alone on the 室外側 side in X1_7 to X1_8, centred at X 274 with
                    ' the flag off. X1_8 to X1_10 stay empty in this row, because gap 0 is drawn
                    ' in the divider column.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 0, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_7 + TablePosX1_8) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 0, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_7 + TablePosX1_8) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 0 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(iji, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_10 + TablePosX1_11) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(iji, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_10 + TablePosX1_11) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h + 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 1, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_11 + TablePosX1_12) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 1, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_11 + TablePosX1_12) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 0 / 3 * Space_WK_h) / 2, stringFormat1)
                    ' Gap 1 sits between the two indoor panes in X1_12 to X1_13, centred at X 466
                    ' with the flag off, with gapL below it. Pane 2 closes the row in X1_13 to
                    ' X1_14, centred at 504.4. In this branch every column from X1_10 to X1_14 is
                    ' used.
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(iji, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_12 + TablePosX1_13) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(iji, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_12 + TablePosX1_13) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h + 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 2, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_13 + TablePosX1_14) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 2, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_13 + TablePosX1_14) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 0 / 3 * Space_WK_h) / 2, stringFormat1)
                ElseIf (WelbeRa.dispW_G_G_gap(iji, 0) = "L" And WelbeRa.dispW_G_G_gap(iji, 1) = "V") Then
                    ' This branch puts the panes and gaps in the same columns as the "A" branch
                    ' above: pane 0 outdoors, gap 0 in the divider, then pane 1, gap 1 and pane 2
                    ' indoors. Only the test that selects it differs. An "L" gap 0 with any other
                    ' gap 1 falls through to the last branch instead.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 0, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_7 + TablePosX1_8) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 0, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_7 + TablePosX1_8) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 0 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(iji, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_10 + TablePosX1_11) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 1, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_11 + TablePosX1_12) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 1, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_11 + TablePosX1_12) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 0 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(iji, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_12 + TablePosX1_13) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(iji, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_12 + TablePosX1_13) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h + 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 2, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_13 + TablePosX1_14) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 2, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_13 + TablePosX1_14) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 0 / 3 * Space_WK_h) / 2, stringFormat1)
                Else
                    ' In this last case the split falls after pane 1. Pane 0, gap 0 and pane 1
                    ' fill X1_7 to X1_10, gap 1 takes the divider column, and pane 2 alone sits in
                    ' X1_11 to X1_12. X1_12 to X1_14 stay empty. Each gap here has both its letter
                    ' and its gapL line.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 0, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_7 + TablePosX1_8) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 0, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_7 + TablePosX1_8) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 0 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(iji, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_8 + TablePosX1_9) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(iji, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_8 + TablePosX1_9) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h + 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 1, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_9 + TablePosX1_10) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 1, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_9 + TablePosX1_10) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 0 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(iji, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_10 + TablePosX1_11) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(iji, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_10 + TablePosX1_11) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h + 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 2, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_11 + TablePosX1_12) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 2, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_11 + TablePosX1_12) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 0 / 3 * Space_WK_h) / 2, stringFormat1)
                End If
            End If

            ' Four panes always split after the second pane, so gap 1 sits in the divider column
            ' and gaps 0 and 2 sit inside each side.
            If (WelbeRa.disp_Num_glass(iji) = 3) Then
                ' Four panes fill every pane and gap column: X1_7 to 8, 8 to 9 and 9 to 10, then
                ' the divider 10 to 11, then 11 to 12, 12 to 13 and 13 to 14. Each pane has its
                ' name on the top and centre lines, and each gap has its letter on top and gapL on
                ' the bottom line. Name index 3 is read only in this branch.
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 0, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_7 + TablePosX1_8) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 0, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_7 + TablePosX1_8) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 0 / 3 * Space_WK_h) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(iji, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_8 + TablePosX1_9) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(iji, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_8 + TablePosX1_9) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h + 2 / 3 * Space_WK_h) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 1, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_9 + TablePosX1_10) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 1, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_9 + TablePosX1_10) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 0 / 3 * Space_WK_h) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(iji, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_10 + TablePosX1_11) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(iji, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_10 + TablePosX1_11) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h + 2 / 3 * Space_WK_h) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 2, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_11 + TablePosX1_12) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 2, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_11 + TablePosX1_12) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 0 / 3 * Space_WK_h) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(iji, 2), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_12 + TablePosX1_13) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(iji, 2), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_12 + TablePosX1_13) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h + 2 / 3 * Space_WK_h) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 3, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_13 + TablePosX1_14) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 2 / 3 * Space_WK_h) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(iji, 3, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX1_13 + TablePosX1_14) / 2, (PicPos4 + (nnn - 1) * Space_WK_h + PicPos4 + nnn * Space_WK_h - 0 / 3 * Space_WK_h) / 2, stringFormat1)
            End If

            ' Each row's bottom rule runs from X1_2 to X1_14. The # column has no horizontal
            ' rules.
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX1_2, PicPos4 + nnn * Space_WK_h, TablePosX1_14, PicPos4 + nnn * Space_WK_h)
            ' novalueEdY is overwritten on every pass, so after the loop it holds the bottom of
            ' the last row. For a page 1 with three rows, that is 249.8 + 3 × 32 = 345.8. The
            ' vertical rules below and the start of the load table both depend on this value, so
            ' it must be set before either is drawn.
            novalueEdY = PicPos4 + nnn * Space_WK_h

        Next iji

        ' These rules end at novalueEdY, the bottom of the last row drawn. There are no rules at
        ' X1_8, X1_9, X1_12 or X1_13, so the panes and gaps on each side share one cell. The rules
        ' at X1_5 and X1_6 start at PicPos2, below the ガラス寸法 heading that spans them.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX1_2, PicPos1, TablePosX1_2, novalueEdY)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX1_3, PicPos1, TablePosX1_3, novalueEdY)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX1_4, PicPos1, TablePosX1_4, novalueEdY)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX1_5, PicPos2, TablePosX1_5, novalueEdY)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX1_6, PicPos2, TablePosX1_6, novalueEdY)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX1_7, PicPos1, TablePosX1_7, novalueEdY)
        ' The rules at X1_10 and X1_11 start at PicPos3, so the divider column is closed off only
        ' from the 室外側 / 室内側 band down. The two header lines above it stay free to span all seven
        ' pane and gap columns.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX1_10, PicPos3, TablePosX1_10, novalueEdY)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX1_11, PicPos3, TablePosX1_11, novalueEdY)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX1_14, PicPos1, TablePosX1_14, novalueEdY)

        ' This is done after the vertical rules above, so those rules still stop at the last row.
        ' On page 1 it keeps the load table from starting above 400 + 12.8. The load table reaches
        ' about X 696, past the diagrams that start near X 543, and the glass diagram ends about
        ' 211.4 + 154 = 365 down, so the table stays clear of it.
        If (p_cnt = 1) Then
            If (novalueEdY < 400) Then
                ' With the three-row page 1 from the example above, 345.8 is raised to 400, so
                ' TablePosY0 becomes 412.8. A page 1 whose glass table already ends below 400
                ' keeps its own end. Later pages skip this step, so there the load table follows
                ' the glass table directly, 12.8 below its last row.
                novalueEdY = 400
            End If
        End If

        '●条件設定
        Dim TablePosY0 As Single = novalueEdY + TableW_suuji_Gs_1
        ' The load table starts 12.8 below novalueEdY. Its header bands TablePosY0 to TablePosY4
        ' are each 12.8 high.
        Dim TablePosY1 As Single = TablePosY0 + 1 * TableW_suuji_Gs_1_h
        ' If a later page's slice is empty, novalueEdY is still 0 when TablePosY0 is computed, so
        ' the load table's header bands run from Y 12.8 to Y 64. On page 1 the 400 floor applies
        ' first, so the header never starts above 412.8 there.
        Dim TablePosY2 As Single = TablePosY0 + 2 * TableW_suuji_Gs_1_h
        Dim TablePosY3 As Single = TablePosY0 + 3 * TableW_suuji_Gs_1_h
        Dim TablePosY4 As Single = TablePosY0 + 4 * TableW_suuji_Gs_1_h

        ' With Wind_load_set_Flag off and Siji_No not 7, the positions are X5 = 178, X7 = 254.8,
        ' X14 = 350.8, X23 = 523.6 and X32 = 696.4. Each pane cell is 12.8 wide, and each "-" cell
        ' 6.4.
        Dim TablePosX1 As Single = StartPosX + TableW_suuji_Gs_0
        Dim TablePosX2 As Single = TablePosX1 + TableW_suuji_Gs_3_h
        Dim TablePosX3 As Single = TablePosX2 + TableW_suuji_Gs_4
        Dim TablePosX4 As Single = TablePosX3 + TableW_suuji_Gs_4_h
        Dim TablePosX5 As Single = TablePosX4 + TableW_suuji_Gs_5
        Dim TablePosX6 As Single = TablePosX5 + TableW_suuji_Gs_5_h
        Dim TablePosX7 As Single = TablePosX6 + TableW_suuji_Gs_6
        Dim TablePosX8 As Single = TablePosX7 + TableW_suuji_Gs_6_h
        Dim TablePosX9 As Single = TablePosX8 + TableW_suuji_Gs_7
        Dim TablePosX10 As Single = TablePosX9 + TableW_suuji_Gs_7_h
        Dim TablePosX11 As Single = TablePosX10 + TableW_suuji_Gs_8
        Dim TablePosX12 As Single = TablePosX11 + TableW_suuji_Gs_8_h
        Dim TablePosX13 As Single = TablePosX12 + TableW_suuji_Gs_9
        Dim TablePosX14 As Single = TablePosX13 + TableW_suuji_Gs_9_h
        ' TablePosX14 is where the 負圧（一般部）block starts. With the flag off and Siji_No not 7, X14
        ' to X23 is 350.8 to 523.6. For Siji_No 7, the removed 32 after the 正圧 block moves X14 to
        ' 318.8, and everything to the right moves with it.
        Dim TablePosX15 As Single = TablePosX14 + TableW_suuji_Gm_1
        Dim TablePosX16 As Single = TablePosX15 + TableW_suuji_Gm_1_h
        Dim TablePosX17 As Single = TablePosX16 + TableW_suuji_Gm_2
        Dim TablePosX18 As Single = TablePosX17 + TableW_suuji_Gm_2_h
        Dim TablePosX19 As Single = TablePosX18 + TableW_suuji_Gm_3
        Dim TablePosX20 As Single = TablePosX19 + TableW_suuji_Gm_3_h
        Dim TablePosX21 As Single = TablePosX20 + TableW_suuji_Gm_4
        Dim TablePosX22 As Single = TablePosX21 + TableW_suuji_Gm_4_h
        Dim TablePosX23 As Single = TablePosX22 + TableW_suuji_Gm_5
        ' TablePosX23 begins the 負圧（隅角部）block, which spans 523.6 to 696.4 in the normal layout.
        ' With Siji_No 7, two of the 32-wide gaps before it vanish and the closing gap is also 0,
        ' so the same block spans 459.6 to 600.4.
        Dim TablePosX24 As Single = TablePosX23 + TableW_suuji_Gm_5_h
        Dim TablePosX25 As Single = TablePosX24 + TableW_suuji_Gm_6
        Dim TablePosX26 As Single = TablePosX25 + TableW_suuji_Gm_6_h
        Dim TablePosX27 As Single = TablePosX26 + TableW_suuji_Gm_7
        Dim TablePosX28 As Single = TablePosX27 + TableW_suuji_Gm_7_h
        Dim TablePosX29 As Single = TablePosX28 + TableW_suuji_Gm_8
        Dim TablePosX30 As Single = TablePosX29 + TableW_suuji_Gm_8_h
        Dim TablePosX31 As Single = TablePosX30 + TableW_suuji_Gm_9
        Dim TablePosX32 As Single = TablePosX31 + TableW_suuji_Gm_9_h

        ' 全周長対象の場合
        If (WelbeRa.Wind_load_set_Flag) Then
            ' With Wind_load_set_Flag there is only one load case, so every position after X14 is
            ' set equal to X14. The negative-pressure columns get zero width, the header rules
            ' stop at X14, and the vertical rules for those columns all fall on X14.
            TablePosX15 = TablePosX14
            TablePosX16 = TablePosX14
            TablePosX17 = TablePosX14
            TablePosX18 = TablePosX14
            TablePosX19 = TablePosX14
            TablePosX20 = TablePosX14
            TablePosX21 = TablePosX14
            TablePosX22 = TablePosX14
            TablePosX23 = TablePosX14
            TablePosX24 = TablePosX14
            TablePosX25 = TablePosX14
            TablePosX26 = TablePosX14
            TablePosX27 = TablePosX14
            TablePosX28 = TablePosX14
            TablePosX29 = TablePosX14
            TablePosX30 = TablePosX14
            TablePosX31 = TablePosX14
            TablePosX32 = TablePosX14
        End If

        '見出し
        e.Graphics.DrawString("＃", New Font(djMincho, font_mj), Brushes.Black, (TablePosX1 + TablePosX2) / 2, (TablePosY0 + TablePosY3) / 2, stringFormat1)

        ' The # heading drawn just above and the 階数/層 heading here are centred on Y0 to Y3, at Y0
        ' + 19.2, so they sit above the units band. The switch between 階数 and 層 mirrors the glass
        ' table. The load table has no height column in either case, though, so X3 onward does not
        ' move with the flag.
        If (WelbeRa.Wind_load_set_Flag = False) Then
            e.Graphics.DrawString("階数", New Font(djMincho, font_mj), Brushes.Black, (TablePosX2 + TablePosX3) / 2, (TablePosY0 + TablePosY3) / 2, stringFormat1)
        Else
            e.Graphics.DrawString("層", New Font(djMincho, font_mj), Brushes.Black, (TablePosX2 + TablePosX3) / 2, (TablePosY0 + TablePosY3) / 2, stringFormat1)
        End If

        ' The load table's ガラス寸法 has only 幅 and 高さ; no area column is drawn here. The heading
        ' spans X3 to X5 (114 to 178) and is centred at 146, which is also the edge between its
        ' two sub-columns.
        e.Graphics.DrawString("ガラス寸法", New Font(djMincho, font_mj), Brushes.Black, (TablePosX3 + TablePosX5) / 2, (TablePosY0 + TablePosY1) / 2, stringFormat1)
        e.Graphics.DrawString("幅", New Font(djMincho, font_mj), Brushes.Black, (TablePosX3 + TablePosX4) / 2, (TablePosY1 + TablePosY2) / 2, stringFormat1)
        e.Graphics.DrawString("高さ", New Font(djMincho, font_mj), Brushes.Black, (TablePosX4 + TablePosX5) / 2, (TablePosY1 + TablePosY2) / 2, stringFormat1)

        e.Graphics.DrawString("[mm]", New Font(djMincho, font_mj), Brushes.Black, (TablePosX3 + TablePosX4) / 2, (TablePosY3 + TablePosY4) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New Font(djMincho, font_mj), Brushes.Black, (TablePosX4 + TablePosX5) / 2, (TablePosY3 + TablePosY4) / 2, stringFormat1)

        ' All three blocks share one layout: design load, then allowable load, then 板厚. Under 板厚,
        ' 室外側 covers the first two pane cells and 室内側 the next two.
        If (WelbeRa.Wind_load_set_Flag = False) Then
            '正圧-----
            e.Graphics.DrawString("正圧", New Font(djMincho, font_mj), Brushes.Black, (TablePosX5 + TablePosX14) / 2, (TablePosY0 + TablePosY1) / 2, stringFormat1)

            ' No rule is drawn at Y2 under the load columns, so the 設計荷重 and 許容荷重 headings fill
            ' the band from Y1 to Y3.
            e.Graphics.DrawString("設計荷重", New Font(djMincho, font_mj), Brushes.Black, (TablePosX5 + TablePosX6) / 2, (TablePosY1 + TablePosY2) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New Font(djMincho, font_mj), Brushes.Black, (TablePosX6 + TablePosX7) / 2, (TablePosY1 + TablePosY2) / 2, stringFormat1)

            e.Graphics.DrawString("[N/m  ]", New Font(djMincho, font_mj), Brushes.Black, (TablePosX5 + TablePosX6) / 2, (TablePosY3 + TablePosY4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(djMincho, Font_mj_suuji), Brushes.Black, (TablePosX5 + TablePosX6) / 2 + 3 * suujiDW, (TablePosY3 + TablePosY4) / 2 + suujiDH, stringFormat1)

            e.Graphics.DrawString("[N/m  ]", New Font(djMincho, font_mj), Brushes.Black, (TablePosX6 + TablePosX7) / 2, (TablePosY3 + TablePosY4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(djMincho, Font_mj_suuji), Brushes.Black, (TablePosX6 + TablePosX7) / 2 + 3 * suujiDW, (TablePosY3 + TablePosY4) / 2 + suujiDH, stringFormat1)

            ' 板厚 is centred over X7 to X13, the six pane and "-" cells, in the band Y1 to Y2. 室外側
            ' covers X7 to X10 and 室内側 covers X10 to X13, one band lower, with [ミリ] under each.
            ' The empty 32-wide column X13 to X14 has no heading.
            e.Graphics.DrawString("板厚", New Font(djMincho, font_mj), Brushes.Black, (TablePosX7 + TablePosX13) / 2, (TablePosY1 + TablePosY2) / 2, stringFormat1)
            e.Graphics.DrawString("室外側", New Font(djMincho, font_mj), Brushes.Black, (TablePosX7 + TablePosX10) / 2, (TablePosY2 + TablePosY3) / 2, stringFormat1)
            e.Graphics.DrawString("室内側", New Font(djMincho, font_mj), Brushes.Black, (TablePosX10 + TablePosX13) / 2, (TablePosY2 + TablePosY3) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(djMincho, font_mj), Brushes.Black, (TablePosX7 + TablePosX10) / 2, (TablePosY3 + TablePosY4) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(djMincho, font_mj), Brushes.Black, (TablePosX10 + TablePosX13) / 2, (TablePosY3 + TablePosY4) / 2, stringFormat1)

            '負圧（一般部）
            e.Graphics.DrawString("負圧（一般部）", New Font(djMincho, font_mj), Brushes.Black, (TablePosX14 + TablePosX23) / 2, (TablePosY0 + TablePosY1) / 2, stringFormat1)
            ' The 負圧（一般部）title above is centred over X14 to X23. Its sub-headings repeat the 正圧
            ' layout: the two loads in X14 to X15 and X15 to X16, and 板厚 across X16 to X22, split
            ' at X19 into 室外側 and 室内側.
            e.Graphics.DrawString("設計荷重", New Font(djMincho, font_mj), Brushes.Black, (TablePosX14 + TablePosX15) / 2, (TablePosY1 + TablePosY2) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New Font(djMincho, font_mj), Brushes.Black, (TablePosX15 + TablePosX16) / 2, (TablePosY1 + TablePosY2) / 2, stringFormat1)

            e.Graphics.DrawString("[N/m  ]", New Font(djMincho, font_mj), Brushes.Black, (TablePosX14 + TablePosX15) / 2, (TablePosY3 + TablePosY4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(djMincho, Font_mj_suuji), Brushes.Black, (TablePosX14 + TablePosX15) / 2 + 3 * suujiDW, (TablePosY3 + TablePosY4) / 2 + suujiDH, stringFormat1)

            e.Graphics.DrawString("[N/m  ]", New Font(djMincho, font_mj), Brushes.Black, (TablePosX15 + TablePosX16) / 2, (TablePosY3 + TablePosY4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(djMincho, Font_mj_suuji), Brushes.Black, (TablePosX15 + TablePosX16) / 2 + 3 * suujiDW, (TablePosY3 + TablePosY4) / 2 + suujiDH, stringFormat1)

            e.Graphics.DrawString("板厚", New Font(djMincho, font_mj), Brushes.Black, (TablePosX16 + TablePosX22) / 2, (TablePosY1 + TablePosY2) / 2, stringFormat1)
            e.Graphics.DrawString("室外側", New Font(djMincho, font_mj), Brushes.Black, (TablePosX16 + TablePosX19) / 2, (TablePosY2 + TablePosY3) / 2, stringFormat1)
            e.Graphics.DrawString("室内側", New Font(djMincho, font_mj), Brushes.Black, (TablePosX19 + TablePosX22) / 2, (TablePosY2 + TablePosY3) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(djMincho, font_mj), Brushes.Black, (TablePosX16 + TablePosX19) / 2, (TablePosY3 + TablePosY4) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(djMincho, font_mj), Brushes.Black, (TablePosX19 + TablePosX22) / 2, (TablePosY3 + TablePosY4) / 2, stringFormat1)

            '負圧（隅角部）
            e.Graphics.DrawString("負圧（隅角部）", New Font(djMincho, font_mj), Brushes.Black, (TablePosX23 + TablePosX32) / 2, (TablePosY0 + TablePosY1) / 2, stringFormat1)
            ' The 負圧（隅角部）title above spans X23 to X32 in the same way, with the loads at X23 to
            ' X25 and 板厚 across X25 to X31, split at X28. X31 to X32 is the empty closing column,
            ' which is 0 wide for Siji_No 7.
            e.Graphics.DrawString("設計荷重", New Font(djMincho, font_mj), Brushes.Black, (TablePosX23 + TablePosX24) / 2, (TablePosY1 + TablePosY2) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New Font(djMincho, font_mj), Brushes.Black, (TablePosX24 + TablePosX25) / 2, (TablePosY1 + TablePosY2) / 2, stringFormat1)

            e.Graphics.DrawString("[N/m  ]", New Font(djMincho, font_mj), Brushes.Black, (TablePosX23 + TablePosX24) / 2, (TablePosY3 + TablePosY4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(djMincho, Font_mj_suuji), Brushes.Black, (TablePosX23 + TablePosX24) / 2 + 3 * suujiDW, (TablePosY3 + TablePosY4) / 2 + suujiDH, stringFormat1)

            e.Graphics.DrawString("[N/m  ]", New Font(djMincho, font_mj), Brushes.Black, (TablePosX24 + TablePosX25) / 2, (TablePosY3 + TablePosY4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(djMincho, Font_mj_suuji), Brushes.Black, (TablePosX24 + TablePosX25) / 2 + 3 * suujiDW, (TablePosY3 + TablePosY4) / 2 + suujiDH, stringFormat1)

            e.Graphics.DrawString("板厚", New Font(djMincho, font_mj), Brushes.Black, (TablePosX25 + TablePosX31) / 2, (TablePosY1 + TablePosY2) / 2, stringFormat1)
            e.Graphics.DrawString("室外側", New Font(djMincho, font_mj), Brushes.Black, (TablePosX25 + TablePosX28) / 2, (TablePosY2 + TablePosY3) / 2, stringFormat1)
            e.Graphics.DrawString("室内側", New Font(djMincho, font_mj), Brushes.Black, (TablePosX28 + TablePosX31) / 2, (TablePosY2 + TablePosY3) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(djMincho, font_mj), Brushes.Black, (TablePosX25 + TablePosX28) / 2, (TablePosY3 + TablePosY4) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(djMincho, font_mj), Brushes.Black, (TablePosX28 + TablePosX31) / 2, (TablePosY3 + TablePosY4) / 2, stringFormat1)

        Else

            ' With Wind_load_set_Flag the block title is an empty string, so the top band over X5
            ' to X14 stays blank. The Y1 rule and the X5 and X14 rules still frame it as a header
            ' cell.
            e.Graphics.DrawString("", New Font(djMincho, font_mj), Brushes.Black, (TablePosX5 + TablePosX14) / 2, (TablePosY0 + TablePosY1) / 2, stringFormat1)

            ' These sub-headings use the same cells as the 正圧 block. Under the flag, the row loop
            ' draws only case index 0 into these cells.
            e.Graphics.DrawString("設計荷重", New Font(djMincho, font_mj), Brushes.Black, (TablePosX5 + TablePosX6) / 2, (TablePosY1 + TablePosY2) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New Font(djMincho, font_mj), Brushes.Black, (TablePosX6 + TablePosX7) / 2, (TablePosY1 + TablePosY2) / 2, stringFormat1)

            e.Graphics.DrawString("[N/m  ]", New Font(djMincho, font_mj), Brushes.Black, (TablePosX5 + TablePosX6) / 2, (TablePosY3 + TablePosY4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(djMincho, Font_mj_suuji), Brushes.Black, (TablePosX5 + TablePosX6) / 2 + 3 * suujiDW, (TablePosY3 + TablePosY4) / 2 + suujiDH, stringFormat1)

            e.Graphics.DrawString("[N/m  ]", New Font(djMincho, font_mj), Brushes.Black, (TablePosX6 + TablePosX7) / 2, (TablePosY3 + TablePosY4) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(djMincho, Font_mj_suuji), Brushes.Black, (TablePosX6 + TablePosX7) / 2 + 3 * suujiDW, (TablePosY3 + TablePosY4) / 2 + suujiDH, stringFormat1)

            e.Graphics.DrawString("板厚", New Font(djMincho, font_mj), Brushes.Black, (TablePosX7 + TablePosX13) / 2, (TablePosY1 + TablePosY2) / 2, stringFormat1)
            e.Graphics.DrawString("室外側", New Font(djMincho, font_mj), Brushes.Black, (TablePosX7 + TablePosX10) / 2, (TablePosY2 + TablePosY3) / 2, stringFormat1)
            e.Graphics.DrawString("室内側", New Font(djMincho, font_mj), Brushes.Black, (TablePosX10 + TablePosX13) / 2, (TablePosY2 + TablePosY3) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(djMincho, font_mj), Brushes.Black, (TablePosX7 + TablePosX10) / 2, (TablePosY3 + TablePosY4) / 2, stringFormat1)
            e.Graphics.DrawString("[ミリ]", New Font(djMincho, font_mj), Brushes.Black, (TablePosX10 + TablePosX13) / 2, (TablePosY3 + TablePosY4) / 2, stringFormat1)

        End If

        ' Rules at Y2 are drawn only across the three 板厚 spans, so they separate 板厚 from 室外側 and
        ' 室内側 and nothing else.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX2, TablePosY0, TablePosX32, TablePosY0)
        ' The Y1 rule begins at X3, so # and 階数 keep one open header cell from Y0 down to Y4. To
        ' the right of X3 it runs under ガラス寸法 and under every block title. The Y0 rule starts at
        ' X2, so the # column also has no top border.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX3, TablePosY1, TablePosX32, TablePosY1)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX7, TablePosY2, TablePosX13, TablePosY2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX16, TablePosY2, TablePosX22, TablePosY2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX25, TablePosY2, TablePosX31, TablePosY2)
        '------------------------------
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX2, TablePosY4, TablePosX32, TablePosY4)

        '描画位置
        Dim novalueEdY2 As Single
        ' This uses the same ns to ne slice as the glass table, so both tables list the same rows.
        ' The row height is TableW_suuji_Gs_2 (12.8), and each row is centred at TablePosY4 + (nnn
        ' − 0.5) × 12.8.
        For iji2 As Integer = ns To ne
            ' nnn is recomputed from ns for this second table, so each load row matches the glass
            ' row of the same number on this page. The load rows are 12.8 high instead of 32. The
            ' # column again prints iji2, the overall row number, not nnn.
            nnn = iji2 - ns + 1  '１からのスタート
            ' Row centres here are TablePosY4 + (nnn − 0.5) × 12.8. With TablePosY0 = 412.8 on
            ' page 1, TablePosY4 = 464, the first row is centred at 470.4 and its bottom rule is
            ' at 476.8.
            e.Graphics.DrawString(iji2, New Font(djMincho, font_mj), Brushes.Black, (TablePosX1 + TablePosX2) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_kaisuu(iji2), New Font(djMincho, font_mj), Brushes.Black, (TablePosX2 + TablePosX3) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)

            ' Only 幅 and 高さ are repeated here, from size indexes 0 and 1. The area at index 2
            ' appears only in the glass table.
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(iji2, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX3 + TablePosX4) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(iji2, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX4 + TablePosX5) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)

            '-----正
            dispThickFlag = 1
            ' dispThickFlag starts at 1 for each load case. Branches below that print ×× for a
            ' pane with thickness code -2 set it to 0. The allowable-load cell is drawn only after
            ' every pane of the case, because it depends on this flag: it shows ×× instead of the
            ' value when the flag is 0.
            e.Graphics.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(iji2, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX5 + TablePosX6) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)

            '-----室外
            If (WelbeRa.disp_Num_glass(iji2) = 0) Then
                ' In dispCalThickFlag, dispW_ReqThick_wall, dispW_Sekkei_Fuuatsu and
                ' dispW_ReqThick_KaJyu_KY_wall, second index 0 is the positive case, 1 the
                ' negative general case and 2 the negative corner case. dispCalThickFlag has one
                ' value per row and case, not per pane, so all code -2 panes in one case show
                ' either their values or ×× together. A row with Num_glass 0 has a single pane: it
                ' prints bold or ×× without checking the thickness code, and the 室内側 cell gets
                ' "-".
                If (dispCalThickFlag(iji2, 0) = 1) Then
                    e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 0), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX7 + TablePosX10) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                Else
                    ' A single pane with case flag 0 shows ×× in the smaller 5.12 pt bold font
                    ' across the outdoor cell and clears dispThickFlag. The positive allowable
                    ' load further down then shows ×× too. The thickness code of the pane is not
                    ' looked at in this one-pane branch.
                    e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX7 + TablePosX10) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    dispThickFlag = 0
                End If
                e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX10 + TablePosX13) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
            End If
            '-----室内
            If (WelbeRa.disp_Num_glass(iji2) = 1) Then
                ' Two panes follow the same split as the glass table. With gap "A" or "L" there is
                ' one pane per side, and each pane spans its whole side (X7-X10 and X10-X13). With
                ' any other gap, both panes sit on the 室外側 side in X7-X8 and X9-X10 with "-"
                ' between them, and 室内側 shows "-".
                If (WelbeRa.dispW_G_G_gap(iji2, 0) = "A" Or WelbeRa.dispW_G_G_gap(iji2, 0) = "L") Then
                    ' Only panes whose disp_K_G_Thick_No is -2 depend on dispCalThickFlag. They
                    ' print in bold when the flag is 1, and as a bold ×× otherwise. Panes with any
                    ' other code print dispW_ReqThick_wall in regular weight, whatever the flag
                    ' says.
                    If (WelbeRa.disp_K_G_Thick_No(iji2, 0) = -2) Then
                        ' dispCalThickFlag is read here at case index 0. Its value chooses between
                        ' the bold thickness and a bold ×× in the cell X7 to X10, centred at X
                        ' 270.8. The same flag value applies to every code -2 pane of this row and
                        ' case.
                        If (dispCalThickFlag(iji2, 0) = 1) Then
                            ' In the thickness cells, bold values appear only for single-pane rows
                            ' and for code -2 panes whose case flag is 1. Every other thickness is
                            ' printed in regular weight, so bold marks exactly the panes that went
                            ' through this check.
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 0), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX7 + TablePosX10) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX7 + TablePosX10) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            ' Clearing dispThickFlag here turns this case's allowable-load cell
                            ' into ××. No later pane of the same case sets it back to 1, so one ××
                            ' anywhere in the case is enough.
                            dispThickFlag = 0
                        End If
                    Else
                        ' A pane whose thickness code is not -2 always prints its stored thickness
                        ' in regular weight and leaves dispThickFlag as it is. Such a pane can
                        ' never cause a ×× in the allowable-load cell.
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX7 + TablePosX10) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    End If
                    ' The second pane is tested on its own code, so one pane of a row can print
                    ' bold and the other regular. Its cell is the whole indoor side, X10 to X13,
                    ' centred at X 302.8.
                    If (WelbeRa.disp_K_G_Thick_No(iji2, 1) = -2) Then
                        If (dispCalThickFlag(iji2, 0) = 1) Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 1), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX10 + TablePosX13) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX10 + TablePosX13) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX10 + TablePosX13) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    End If
                Else
                    ' Without an "A" or "L" gap, both panes go on the outdoor side, in the
                    ' 12.8-wide cells X7 to X8 (centre 261.2) and X9 to X10 (centre 280.4). Each
                    ' pane still goes through its own code -2 test.
                    If (WelbeRa.disp_K_G_Thick_No(iji2, 0) = -2) Then
                        If (dispCalThickFlag(iji2, 0) = 1) Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 0), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX7 + TablePosX8) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX7 + TablePosX8) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX7 + TablePosX8) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    End If
                    ' The "-" between the two panes sits in the 6.4-wide cell X8 to X9, centred at
                    ' X 270.8. That is the same centre a single-pane value uses for the whole
                    ' outdoor side.
                    e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX8 + TablePosX9) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    If (WelbeRa.disp_K_G_Thick_No(iji2, 1) = -2) Then
                        If (dispCalThickFlag(iji2, 0) = 1) Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 1), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX9 + TablePosX10) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX9 + TablePosX10) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX9 + TablePosX10) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    End If
                    ' The indoor side shows a single "-" across X10 to X13, because both panes of
                    ' this row are on the outdoor side.
                    e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX10 + TablePosX13) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                End If
            End If

            If (WelbeRa.disp_Num_glass(iji2) = 2) Then
                ' Three panes split after the first pane when gap 0 is "A", or when it is "L" and
                ' gap 1 is "V". Pane 0 then spans the whole 室外側 side, and panes 1 and 2 go in
                ' X10-X11 and X12-X13 with "-" between. In any other case, panes 0 and 1 share the
                ' outdoor side and pane 2 spans the whole indoor side, X10-X13.
                If (WelbeRa.dispW_G_G_gap(iji2, 0) = "A") Then
                    ' In this branch pane 0 spans the whole outdoor side, X7 to X10, as a lone
                    ' outdoor pane does in the two-pane split. Its value is centred at X 270.8.
                    If (WelbeRa.disp_K_G_Thick_No(iji2, 0) = -2) Then
                        If (dispCalThickFlag(iji2, 0) = 1) Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 0), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX7 + TablePosX10) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX7 + TablePosX10) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX7 + TablePosX10) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    End If
                    ' Pane 1 opens the indoor side in X10 to X11, centred at 293.2. The "-" goes
                    ' in X11 to X12, and pane 2 in X12 to X13, centred at 312.4.
                    If (WelbeRa.disp_K_G_Thick_No(iji2, 1) = -2) Then
                        If (dispCalThickFlag(iji2, 0) = 1) Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 1), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX10 + TablePosX11) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX10 + TablePosX11) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX10 + TablePosX11) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX11 + TablePosX12) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    ' Pane 2 uses index 2 of both disp_K_G_Thick_No and dispW_ReqThick_wall. The
                    ' case index stays 0 throughout this 正圧 part.
                    If (WelbeRa.disp_K_G_Thick_No(iji2, 2) = -2) Then
                        If (dispCalThickFlag(iji2, 0) = 1) Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 2), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX12 + TablePosX13) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX12 + TablePosX13) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 2), New Font(djMincho, font_mj), Brushes.Black, (TablePosX12 + TablePosX13) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    End If
                ElseIf (WelbeRa.dispW_G_G_gap(iji2, 0) = "L" And WelbeRa.dispW_G_G_gap(iji2, 1) = "V") Then
                    ' The "L"-then-"V" branch draws the same four cells as the "A" branch above:
                    ' X7 to X10, X10 to X11, X11 to X12 and X12 to X13. Any change to one branch's
                    ' layout has to be repeated in the other to keep the two matching.
                    If (WelbeRa.disp_K_G_Thick_No(iji2, 0) = -2) Then
                        If (dispCalThickFlag(iji2, 0) = 1) Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 0), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX7 + TablePosX10) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX7 + TablePosX10) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX7 + TablePosX10) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    End If
                    If (WelbeRa.disp_K_G_Thick_No(iji2, 1) = -2) Then
                        If (dispCalThickFlag(iji2, 0) = 1) Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 1), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX10 + TablePosX11) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX10 + TablePosX11) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX10 + TablePosX11) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX11 + TablePosX12) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    If (WelbeRa.disp_K_G_Thick_No(iji2, 2) = -2) Then
                        If (dispCalThickFlag(iji2, 0) = 1) Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 2), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX12 + TablePosX13) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX12 + TablePosX13) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 2), New Font(djMincho, font_mj), Brushes.Black, (TablePosX12 + TablePosX13) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    End If
                Else
                    ' In the remaining three-pane case, panes 0 and 1 share the outdoor side in X7
                    ' to X8 and X9 to X10, with "-" between them. Pane 2 alone fills X10 to X13.
                    If (WelbeRa.disp_K_G_Thick_No(iji2, 0) = -2) Then
                        If (dispCalThickFlag(iji2, 0) = 1) Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 0), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX7 + TablePosX8) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX7 + TablePosX8) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX7 + TablePosX8) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX8 + TablePosX9) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    If (WelbeRa.disp_K_G_Thick_No(iji2, 1) = -2) Then
                        If (dispCalThickFlag(iji2, 0) = 1) Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 1), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX9 + TablePosX10) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX9 + TablePosX10) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX9 + TablePosX10) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    End If
                    ' Pane 2 is drawn across the whole indoor side, centred at X 302.8. That is
                    ' the same cell a lone indoor pane uses in the two-pane split.
                    If (WelbeRa.disp_K_G_Thick_No(iji2, 2) = -2) Then
                        If (dispCalThickFlag(iji2, 0) = 1) Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 2), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX10 + TablePosX13) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX10 + TablePosX13) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 2), New Font(djMincho, font_mj), Brushes.Black, (TablePosX10 + TablePosX13) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    End If
                End If
            End If

            '-------
            If (WelbeRa.disp_Num_glass(iji2) = 3) Then
                ' Four panes always split two per side, each pane in its own narrow cell. "-"
                ' separates them at X8-X9 and X11-X12.
                If (WelbeRa.disp_K_G_Thick_No(iji2, 0) = -2) Then
                    ' Each of the four panes keeps its own narrow cell: X7 to X8, X9 to X10, X10
                    ' to X11 and X12 to X13, centred at 261.2, 280.4, 293.2 and 312.4 in the
                    ' normal layout.
                    If (dispCalThickFlag(iji2, 0) = 1) Then
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 0), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX7 + TablePosX8) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX7 + TablePosX8) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX7 + TablePosX8) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                End If
                ' The "-" marks at X8 to X9 and X11 to X12 separate the two panes on each side.
                ' The boundary between the sides at X10 has no "-" because a vertical rule is
                ' drawn there from Y2 down.
                e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX8 + TablePosX9) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                If (WelbeRa.disp_K_G_Thick_No(iji2, 1) = -2) Then
                    If (dispCalThickFlag(iji2, 0) = 1) Then
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 1), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX9 + TablePosX10) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX9 + TablePosX10) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX9 + TablePosX10) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                End If
                If (WelbeRa.disp_K_G_Thick_No(iji2, 2) = -2) Then
                    If (dispCalThickFlag(iji2, 0) = 1) Then
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 2), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX10 + TablePosX11) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX10 + TablePosX11) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 2), New Font(djMincho, font_mj), Brushes.Black, (TablePosX10 + TablePosX11) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                End If
                e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX11 + TablePosX12) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                ' The fourth pane reads index 3, which only the four-pane branches read. Its cell
                ' X12 to X13 is the last of the 板厚 cells. The 32-wide column after it stays empty.
                If (WelbeRa.disp_K_G_Thick_No(iji2, 3) = -2) Then
                    If (dispCalThickFlag(iji2, 0) = 1) Then
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 3), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX12 + TablePosX13) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX12 + TablePosX13) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 0, 3), New Font(djMincho, font_mj), Brushes.Black, (TablePosX12 + TablePosX13) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                End If
            End If

            ' This is the allowable load for the positive case. It is printed only if no code -2
            ' pane above reset dispThickFlag.
            If (dispThickFlag = 1) Then
                ' The allowable load is read at third index 0 for every row, whatever the pane
                ' count. It is printed in regular weight in X6 to X7, centred at X 235.6. The
                ' design load sits to its left in X5 to X6, centred at 197.2.
                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(iji2, 0, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX6 + TablePosX7) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
            Else
                ' This ×× is in regular weight, unlike the bold ×× marks in the thickness cells,
                ' so the two kinds of mark can be told apart on paper.
                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH), Brushes.Black, (TablePosX6 + TablePosX7) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
            End If

            '負圧（一般部）
            If (WelbeRa.Wind_load_set_Flag = False) Then
                ' The two negative cases are drawn only when Wind_load_set_Flag is off. When it is
                ' on, their columns have zero width and the heading row drew only the single
                ' unnamed block.
                dispThickFlag = 1
                ' dispThickFlag was set back to 1 just above, so a ×× in the positive case does
                ' not carry over to this one. Case index 1 gives the general design load, centred
                ' in X14 to X15 at X 370 in the normal layout.
                e.Graphics.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(iji2, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX14 + TablePosX15) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)

                '-----室外
                If (WelbeRa.disp_Num_glass(iji2) = 0) Then
                    ' For a single pane in the negative cases, a ×× also resets dispThickFlag, so
                    ' the allowable load of that case shows ×× as well.
                    If (dispCalThickFlag(iji2, 1) = 1) Then
                        ' A single pane takes the whole outdoor side of this block, X16 to X19,
                        ' centred at X 443.6. A "-" fills the indoor side, X19 to X22.
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 0), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX16 + TablePosX19) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX16 + TablePosX19) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                    e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX19 + TablePosX22) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                End If
                '-----室内
                If (WelbeRa.disp_Num_glass(iji2) = 1) Then
                    ' The two-pane test is repeated unchanged for this case, so a row keeps the
                    ' same arrangement of panes in all three blocks. The per-pane thickness code
                    ' is also the same one used in the positive case. Only the case flag and the
                    ' values are read at index 1.
                    If (WelbeRa.dispW_G_G_gap(iji2, 0) = "A" Or WelbeRa.dispW_G_G_gap(iji2, 0) = "L") Then
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 0) = -2) Then
                            If (dispCalThickFlag(iji2, 1) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 0), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX16 + TablePosX19) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX16 + TablePosX19) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX16 + TablePosX19) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                        ' The indoor pane's cell in this block is X19 to X22, centred at X 475.6.
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 1) = -2) Then
                            If (dispCalThickFlag(iji2, 1) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 1), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX19 + TablePosX22) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX19 + TablePosX22) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX19 + TablePosX22) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                    Else
                        ' Without an "A" or "L" gap, the two panes use X16 to X17 (centre 434) and
                        ' X18 to X19 (centre 453.2), with "-" in X17 to X18. The indoor side X19
                        ' to X22 gets its own "-".
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 0) = -2) Then
                            If (dispCalThickFlag(iji2, 1) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 0), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX16 + TablePosX17) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX16 + TablePosX17) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX16 + TablePosX17) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                        e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX17 + TablePosX18) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 1) = -2) Then
                            If (dispCalThickFlag(iji2, 1) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 1), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX18 + TablePosX19) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX18 + TablePosX19) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX18 + TablePosX19) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                        e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX19 + TablePosX22) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    End If
                End If

                ' Three panes in the general case follow the same three-way test as the positive
                ' case, on the cells X16 to X22. The "A" and "L"-then-"V" branches give identical
                ' output.
                If (WelbeRa.disp_Num_glass(iji2) = 2) Then
                    If (WelbeRa.dispW_G_G_gap(iji2, 0) = "A") Then
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 0) = -2) Then
                            If (dispCalThickFlag(iji2, 1) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 0), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX16 + TablePosX19) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX16 + TablePosX19) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX16 + TablePosX19) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                        ' Pane 1 sits in X19 to X20 (centre 466), "-" in X20 to X21, and pane 2 in
                        ' X21 to X22 (centre 485.2).
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 1) = -2) Then
                            If (dispCalThickFlag(iji2, 1) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 1), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX19 + TablePosX20) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX19 + TablePosX20) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX19 + TablePosX20) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                        e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX20 + TablePosX21) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 2) = -2) Then
                            If (dispCalThickFlag(iji2, 1) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 2), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX21 + TablePosX22) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX21 + TablePosX22) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 2), New Font(djMincho, font_mj), Brushes.Black, (TablePosX21 + TablePosX22) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                    ElseIf (WelbeRa.dispW_G_G_gap(iji2, 0) = "L" And WelbeRa.dispW_G_G_gap(iji2, 1) = "V") Then
                        ' These are the same cells as the "A" branch of this case; only the
                        ' selecting test differs.
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 0) = -2) Then
                            If (dispCalThickFlag(iji2, 1) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 0), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX16 + TablePosX19) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX16 + TablePosX19) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX16 + TablePosX19) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 1) = -2) Then
                            If (dispCalThickFlag(iji2, 1) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 1), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX19 + TablePosX20) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX19 + TablePosX20) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX19 + TablePosX20) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                        e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX20 + TablePosX21) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 2) = -2) Then
                            If (dispCalThickFlag(iji2, 1) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 2), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX21 + TablePosX22) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX21 + TablePosX22) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 2), New Font(djMincho, font_mj), Brushes.Black, (TablePosX21 + TablePosX22) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                    Else
                        ' Here panes 0 and 1 are on the outdoor side in X16 to X17 and X18 to X19,
                        ' and pane 2 spans the whole indoor side, X19 to X22, centred at 475.6.
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 0) = -2) Then
                            If (dispCalThickFlag(iji2, 1) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 0), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX16 + TablePosX17) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX16 + TablePosX17) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX16 + TablePosX17) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                        e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX17 + TablePosX18) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 1) = -2) Then
                            If (dispCalThickFlag(iji2, 1) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 1), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX18 + TablePosX19) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX18 + TablePosX19) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX18 + TablePosX19) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 2) = -2) Then
                            If (dispCalThickFlag(iji2, 1) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 2), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX19 + TablePosX22) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX19 + TablePosX22) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 2), New Font(djMincho, font_mj), Brushes.Black, (TablePosX19 + TablePosX22) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                    End If
                End If

                If (WelbeRa.disp_Num_glass(iji2) = 3) Then
                    '【負圧・一般部】
                    '【室外】
                    If (WelbeRa.disp_K_G_Thick_No(iji2, 0) = -2) Then
                        ' All four panes get their own cells, X16 to 17, X18 to 19, X19 to 20 and
                        ' X21 to 22, with "-" at X17 to 18 and X20 to 21.
                        If (dispCalThickFlag(iji2, 1) = 1) Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 0), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX16 + TablePosX17) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX16 + TablePosX17) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX16 + TablePosX17) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX17 + TablePosX18) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    If (WelbeRa.disp_K_G_Thick_No(iji2, 1) = -2) Then
                        If (dispCalThickFlag(iji2, 1) = 1) Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 1), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX18 + TablePosX19) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX18 + TablePosX19) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX18 + TablePosX19) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    End If
                    If (WelbeRa.disp_K_G_Thick_No(iji2, 2) = -2) Then
                        If (dispCalThickFlag(iji2, 1) = 1) Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 2), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX19 + TablePosX20) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX19 + TablePosX20) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 2), New Font(djMincho, font_mj), Brushes.Black, (TablePosX19 + TablePosX20) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX20 + TablePosX21) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    If (WelbeRa.disp_K_G_Thick_No(iji2, 3) = -2) Then
                        If (dispCalThickFlag(iji2, 1) = 1) Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 3), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX21 + TablePosX22) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX21 + TablePosX22) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 1, 3), New Font(djMincho, font_mj), Brushes.Black, (TablePosX21 + TablePosX22) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    End If
                End If

                ' The general allowable load is read at case index 1, third index 0, and drawn in
                ' X15 to X16, centred at X 408.4. It shows ×× if any pane of this case cleared the
                ' flag.
                If (dispThickFlag = 1) Then
                    e.Graphics.DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(iji2, 1, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX15 + TablePosX16) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH), Brushes.Black, (TablePosX15 + TablePosX16) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                End If

                '負圧（隅角部）
                dispThickFlag = 1
                ' The corner case sets the flag back to 1 first. Without that, a ×× in the general
                ' case would also blank the corner allowable load.
                e.Graphics.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(iji2, 2), New Font(djMincho, font_mj), Brushes.Black, (TablePosX23 + TablePosX24) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)

                '-----室外
                If (WelbeRa.disp_Num_glass(iji2) = 0) Then
                    ' This uses index 2 throughout: the corner design load, the corner thickness
                    ' and the corner allowable load.
                    If (dispCalThickFlag(iji2, 2) = 1) Then
                        ' A single corner pane takes X25 to X28, centred at X 616.4. A "-" fills
                        ' X28 to X31.
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 0), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX25 + TablePosX28) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX25 + TablePosX28) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                    e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX28 + TablePosX31) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                End If
                '-----室内
                If (WelbeRa.disp_Num_glass(iji2) = 1) Then
                    ' Two corner panes use the same split as the other blocks. With an "A" or "L"
                    ' gap they sit in X25 to X28 (centre 616.4) and X28 to X31 (centre 648.4).
                    If (WelbeRa.dispW_G_G_gap(iji2, 0) = "A" Or WelbeRa.dispW_G_G_gap(iji2, 0) = "L") Then
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 0) = -2) Then
                            If (dispCalThickFlag(iji2, 2) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 0), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX25 + TablePosX28) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX25 + TablePosX28) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX25 + TablePosX28) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 1) = -2) Then
                            If (dispCalThickFlag(iji2, 2) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 1), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX28 + TablePosX31) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX28 + TablePosX31) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX28 + TablePosX31) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                    Else
                        ' Otherwise the panes sit in X25 to X26 (centre 606.8) and X27 to X28
                        ' (centre 626), with "-" between them. The indoor side X28 to X31 shows
                        ' "-".
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 0) = -2) Then
                            If (dispCalThickFlag(iji2, 2) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 0), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX25 + TablePosX26) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX25 + TablePosX26) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX25 + TablePosX26) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                        e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX26 + TablePosX27) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 1) = -2) Then
                            If (dispCalThickFlag(iji2, 2) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 1), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX27 + TablePosX28) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX27 + TablePosX28) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX27 + TablePosX28) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                        e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX28 + TablePosX31) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    End If
                End If

                ' For three corner panes, a split after pane 0 puts panes 1 and 2 in X28 to X29
                ' (centre 638.8) and X30 to X31 (centre 658). In the other case, pane 2 fills X28
                ' to X31.
                If (WelbeRa.disp_Num_glass(iji2) = 2) Then
                    If (WelbeRa.dispW_G_G_gap(iji2, 0) = "A") Then
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 0) = -2) Then
                            If (dispCalThickFlag(iji2, 2) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 0), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX25 + TablePosX28) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX25 + TablePosX28) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX25 + TablePosX28) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 1) = -2) Then
                            If (dispCalThickFlag(iji2, 2) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 1), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX28 + TablePosX29) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX28 + TablePosX29) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX28 + TablePosX29) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                        e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX29 + TablePosX30) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 2) = -2) Then
                            If (dispCalThickFlag(iji2, 2) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 2), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX30 + TablePosX31) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX30 + TablePosX31) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 2), New Font(djMincho, font_mj), Brushes.Black, (TablePosX30 + TablePosX31) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                    ElseIf (WelbeRa.dispW_G_G_gap(iji2, 0) = "L" And WelbeRa.dispW_G_G_gap(iji2, 1) = "V") Then
                        ' These are the same cells as the "A" branch of the corner case.
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 0) = -2) Then
                            If (dispCalThickFlag(iji2, 2) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 0), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX25 + TablePosX28) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX25 + TablePosX28) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX25 + TablePosX28) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 1) = -2) Then
                            If (dispCalThickFlag(iji2, 2) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 1), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX28 + TablePosX29) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX28 + TablePosX29) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX28 + TablePosX29) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                        e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX29 + TablePosX30) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 2) = -2) Then
                            If (dispCalThickFlag(iji2, 2) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 2), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX30 + TablePosX31) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX30 + TablePosX31) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 2), New Font(djMincho, font_mj), Brushes.Black, (TablePosX30 + TablePosX31) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                    Else
                        ' Panes 0 and 1 share the outdoor side here, in X25 to X26 and X27 to X28,
                        ' and pane 2 spans X28 to X31.
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 0) = -2) Then
                            If (dispCalThickFlag(iji2, 2) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 0), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX25 + TablePosX26) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX25 + TablePosX26) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX25 + TablePosX26) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                        e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX26 + TablePosX27) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 1) = -2) Then
                            If (dispCalThickFlag(iji2, 2) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 1), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX27 + TablePosX28) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX27 + TablePosX28) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX27 + TablePosX28) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                        If (WelbeRa.disp_K_G_Thick_No(iji2, 2) = -2) Then
                            If (dispCalThickFlag(iji2, 2) = 1) Then
                                e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 2), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX28 + TablePosX31) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            Else
                                e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX28 + TablePosX31) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 2), New Font(djMincho, font_mj), Brushes.Black, (TablePosX28 + TablePosX31) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        End If
                    End If
                End If

                '-------
                If (WelbeRa.disp_Num_glass(iji2) = 3) Then
                    ' Four corner panes use X25 to 26, X27 to 28, X28 to 29 and X30 to 31, with
                    ' "-" at X26 to 27 and X29 to 30.
                    If (WelbeRa.disp_K_G_Thick_No(iji2, 0) = -2) Then
                        If (dispCalThickFlag(iji2, 2) = 1) Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 0), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX25 + TablePosX26) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX25 + TablePosX26) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX25 + TablePosX26) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX26 + TablePosX27) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    If (WelbeRa.disp_K_G_Thick_No(iji2, 1) = -2) Then
                        If (dispCalThickFlag(iji2, 2) = 1) Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 1), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX27 + TablePosX28) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX27 + TablePosX28) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 1), New Font(djMincho, font_mj), Brushes.Black, (TablePosX27 + TablePosX28) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    End If
                    If (WelbeRa.disp_K_G_Thick_No(iji2, 2) = -2) Then
                        If (dispCalThickFlag(iji2, 2) = 1) Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 2), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX28 + TablePosX29) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX28 + TablePosX29) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 2), New Font(djMincho, font_mj), Brushes.Black, (TablePosX28 + TablePosX29) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    End If
                    e.Graphics.DrawString("-", New Font(djMincho, font_mj), Brushes.Black, (TablePosX29 + TablePosX30) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    If (WelbeRa.disp_K_G_Thick_No(iji2, 3) = -2) Then
                        If (dispCalThickFlag(iji2, 2) = 1) Then
                            e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 3), New Font(djMincho, font_mj, FontStyle.Bold), Brushes.Black, (TablePosX30 + TablePosX31) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                        Else
                            e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH, FontStyle.Bold), Brushes.Black, (TablePosX30 + TablePosX31) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_ReqThick_wall(iji2, 2, 3), New Font(djMincho, font_mj), Brushes.Black, (TablePosX30 + TablePosX31) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                    End If
                End If

                ' The corner allowable load is read at case index 2 and drawn in X24 to X25,
                ' centred at X 581.2. The row's bottom rule drawn after this block runs from X2 to
                ' X32, which with Wind_load_set_Flag ends at X14.
                If (dispThickFlag = 1) Then
                    e.Graphics.DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(iji2, 2, 0), New Font(djMincho, font_mj), Brushes.Black, (TablePosX24 + TablePosX25) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString("××", New Font(djMincho, Font_mj_MaruH), Brushes.Black, (TablePosX24 + TablePosX25) / 2, (TablePosY4 + (nnn - 1) * TableW_suuji_Gs_2 + TablePosY4 + nnn * TableW_suuji_Gs_2) / 2, stringFormat1)
                End If
            End If

            '-----------
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX2, TablePosY4 + nnn * TableW_suuji_Gs_2, TablePosX32, TablePosY4 + nnn * TableW_suuji_Gs_2)
            ' novalueEdY2 ends at the bottom of the last row and stays 0 if the slice is empty.
            ' The notes on page 1 are positioned from it.
            novalueEdY2 = TablePosY4 + nnn * TableW_suuji_Gs_2

        Next iji2

        ' Rules at X4, X6, X7, X13, X15, X16, X22, X24, X25 and X31 start at Y1, below the group
        ' headings. Rules at X10, X19 and X28 start at Y2, splitting the outdoor and indoor sides
        ' only below 板厚. There are no rules between the pane cells inside each side.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX2, TablePosY0, TablePosX2, novalueEdY2)
        ' The first vertical rule is at X2, not X1, so the # column has no left border and no rule
        ' between it and the header. The glass table likewise has no rule at X1_1.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX3, TablePosY0, TablePosX3, novalueEdY2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX4, TablePosY1, TablePosX4, novalueEdY2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX5, TablePosY0, TablePosX5, novalueEdY2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX6, TablePosY1, TablePosX6, novalueEdY2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX7, TablePosY1, TablePosX7, novalueEdY2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX10, TablePosY2, TablePosX10, novalueEdY2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX13, TablePosY1, TablePosX13, novalueEdY2)
        ' The X14 and X23 rules start at Y0 because they bound the block titles. With Siji_No 7
        ' they fall on X13 and X22, so each block's right 板厚 edge doubles as the next block's left
        ' edge.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX14, TablePosY0, TablePosX14, novalueEdY2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX15, TablePosY1, TablePosX15, novalueEdY2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX16, TablePosY1, TablePosX16, novalueEdY2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX19, TablePosY2, TablePosX19, novalueEdY2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX22, TablePosY1, TablePosX22, novalueEdY2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX23, TablePosY0, TablePosX23, novalueEdY2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX24, TablePosY1, TablePosX24, novalueEdY2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX25, TablePosY1, TablePosX25, novalueEdY2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX28, TablePosY2, TablePosX28, novalueEdY2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX31, TablePosY1, TablePosX31, novalueEdY2)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), TablePosX32, TablePosY0, TablePosX32, novalueEdY2)

        '図
        If (p_cnt = 1) Then
            ' The diagrams sit 12.8 to the right of TablePosX1_19, normally at 530 + 12.8 = 542.8.
            ' For Siji_No 3 to 6 they sit at 574.8. With Wind_load_set_Flag they sit at 504.4, or
            ' 536.4 if Siji_No is also 3 to 6. The wall diagram's top is at YPos1, and the glass
            ' diagram's top lines up with PicPos1.
            Dim PicPosX As Single = TablePosX1_19
            ' Graphics.DrawImage throws ArgumentNullException when given Nothing, so both picture
            ' boxes must hold an image before page 1 prints.
            Dim WallImage As Image = Result_image.WallPictureBox.Image
            ' DrawImage with a width and height scales the picture to exactly 134 by 95, so a
            ' source with other proportions is stretched. Its top-left corner is at (542.8, 57.8)
            ' in the normal layout, level with the first detail row of the site block.
            e.Graphics.DrawImage(WallImage, PicPosX + TableW_Midashi, YPos1, dispPicW_1, dispPicH_1)
            ' Both images are taken from the picture boxes at the moment page 1 is drawn, so
            ' whatever those boxes show then is what is printed.
            Dim GlassImage As Image = Result_image.GlassAbbrWPictureBox.Image
            ' Both pictures share the same left edge, so the glass picture hangs directly below
            ' the wall picture. The wall picture ends at 57.8 + 95 = 152.8, and the glass picture
            ' starts at PicPos1 = 211.4, leaving a gap of 58.6.
            e.Graphics.DrawImage(GlassImage, PicPosX + TableW_Midashi, PicPos1, dispPicW_2, dispPicH_2)
        End If

        '計算方法
        If (p_cnt = 1) Then
            ' The notes start 12.8 below the load table's last row. If the load table has three
            ' rows below TablePosY4 = 464, they end at 502.4 and the notes start at 515.2. Because
            ' the start comes from novalueEdY2, more rows on page 1 push the notes down.
            Dim NotePosY As Single = dispPosY0 + novalueEdY2
            Dim NotePosX As Single = StartPosX + dispPosPic_mei
            Dim NoteRow As Integer = 0
            ' Headings and note texts use the 5.12 pt size, not font_mj. They are anchored at
            ' their top-left corner because no StringFormat is passed.
            e.Graphics.DrawString("計算方法", New Font(djMincho, Font_mj_MaruH), Brushes.Black, NotePosX, NotePosY + NoteRow * dispPosPic)
            ' Notes entries 2, 6, 9 and 10 go under 計算方法, entry 13 under 表の見方, and entries 18 and
            ' 19 under ご注意. Each entry is drawn from a point, so it wraps only at its own line
            ' breaks, while the next entry is still placed a fixed 12.8 lower.
            e.Graphics.DrawString(WelbeRa.Notes(2), New Font(djMincho, Font_mj_MaruH), Brushes.Black, NotePosX + dispPosPic_naiyo_posxs, NotePosY + NoteRow * dispPosPic)
            ' NoteRow counts lines, and each increment moves the next note 12.8 lower. Notes(6)
            ' lands at NotePosY + 12.8, and Notes(19), on the seventh line, at NotePosY + 76.8.
            NoteRow = NoteRow + 1
            e.Graphics.DrawString(WelbeRa.Notes(6), New Font(djMincho, Font_mj_MaruH), Brushes.Black, NotePosX + dispPosPic_naiyo_posxs, NotePosY + NoteRow * dispPosPic)
            NoteRow = NoteRow + 1
            e.Graphics.DrawString(WelbeRa.Notes(9), New Font(djMincho, Font_mj_MaruH), Brushes.Black, NotePosX + dispPosPic_naiyo_posxs, NotePosY + NoteRow * dispPosPic)
            NoteRow = NoteRow + 1
            e.Graphics.DrawString(WelbeRa.Notes(10), New Font(djMincho, Font_mj_MaruH), Brushes.Black, NotePosX + dispPosPic_naiyo_posxs, NotePosY + NoteRow * dispPosPic)
            NoteRow = NoteRow + 1
            ' 表の見方 shares its line with Notes(13), and ご注意 with Notes(18), because NoteRow is not
            ' advanced between a heading and its first text.
            e.Graphics.DrawString("表の見方", New Font(djMincho, Font_mj_MaruH), Brushes.Black, NotePosX, NotePosY + NoteRow * dispPosPic)
            e.Graphics.DrawString(WelbeRa.Notes(13), New Font(djMincho, Font_mj_MaruH), Brushes.Black, NotePosX + dispPosPic_naiyo_posxs, NotePosY + NoteRow * dispPosPic)
            NoteRow = NoteRow + 1
            e.Graphics.DrawString("ご注意", New Font(djMincho, Font_mj_MaruH), Brushes.Black, NotePosX, NotePosY + NoteRow * dispPosPic)
            e.Graphics.DrawString(WelbeRa.Notes(18), New Font(djMincho, Font_mj_MaruH), Brushes.Black, NotePosX + dispPosPic_naiyo_posxs, NotePosY + NoteRow * dispPosPic)
            NoteRow = NoteRow + 1
            e.Graphics.DrawString(WelbeRa.Notes(19), New Font(djMincho, Font_mj_MaruH), Brushes.Black, NotePosX + dispPosPic_naiyo_posxs, NotePosY + NoteRow * dispPosPic)
            NoteRow = NoteRow + 1
        End If

        ' Setting HasMorePages to True makes the PrintDocument raise this handler again for the
        ' next page. np must equal the number of pages needed to cover rows 1 to ct, with c1 rows
        ' on page 1 and c2 rows on each later page. If np is too small, rows are never printed. If
        ' it is too large, the extra pages have ns greater than ne and show only table headings.
        If (p_cnt < np) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            ' p_cnt is a Static local, so its value survives between PrintPage calls on this form
            ' instance. After the last page it goes to 0 and the increment below makes it 1;
            ' PrintForm also sets print_restart before each job, so every job starts at page 1.
            p_cnt = 0
        End If
        'DrawString(文字列 , 使用書体, 書式設定, X座標, Y座標)
        p_cnt = p_cnt + 1

    End Sub
End Class
