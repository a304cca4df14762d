Option Strict Off
Option Explicit On

Imports System.Drawing.Printing

Partial Public Class Result_AvailJudge_rib
    Inherits System.Windows.Forms.Form

    '印刷ページ生成イベントハンドラの定義(C列必要)
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)

        '印刷時の文字の配置を設定（すでに定義済）
        stringFormat1.Alignment = StringAlignment.Center
        ' Draws the whole report in one pass onto a single page. HasMorePages is never set, so it
        ' stays False and printing stops after this page; every row, note and picture must fit on
        ' it. stringFormat1 centres text both ways on the point it is given, which is why each
        ' table cell is addressed by the midpoint of its two bounding lines.
        stringFormat1.LineAlignment = StringAlignment.Center
        stringFormat2.Alignment = StringAlignment.Center

        '単位変換用定数（すでに定義済）
        Dim mili As Single = 0.64 ' PrintPageイベントではMM(1/100インチ) =の単位です.（すでに定義済）
        ' Every layout length below is a design value times this 0.64 factor, so changing mili
        ' rescales the page at once; for example a 20-unit gap becomes 20 * 0.64 = 12.8. Values
        ' left unmultiplied (name_y, name_y1 and the raw +20, -40 and -80 offsets further down) do
        ' not follow such a change.
        Dim MM As Single = 0.64 ' MM(1/100インチ)（すでに定義済）
        ' Font sizes are in points, because New Font(name, size) uses its default point unit; they
        ' do not follow the page unit. KeisuMM1 is 10 * 0.64 = 6.4 pt, the size of nearly all text
        ' on the sheet.
        Dim KeisuMM1 As Single = 10 * MM                   ' =比例計算で得た補正係数(実測で得たものです)（すでに定義済）
        ' 8.2 * 0.64 is about 5.25 pt. It is used only for roughness class 1.
        Dim KeisuMM2 As Single = 8.2 * MM                  ' =比例計算で得た補正係数(実測で得たものです)
        ' 8 * 0.64 = 5.12 pt, used for the whole notes block at the bottom.
        Dim KeisuMM3 As Single = 8 * MM                    ' =比例計算で得た補正係数(実測で得たものです)
        ' Every Font on this page is built from this family name. If the family is not installed,
        ' the Font constructor substitutes another family. That changes text widths, and so how
        ' well the centred captions fit between the column lines, even though no coordinate
        ' changes.
        Dim MojiFont As String = "MS UI Gothic"
        ' 7 * 0.64 = 4.48 pt, used only for the small "2" laid over unit strings as a superscript.
        Dim JikuFontsmall As Single = 7 * MM                      ' Font指定変数（文字の大きさを示します)（すでに定義済）

        ' Although named for the y direction, dy is used as a horizontal shift. It moves the
        ' superscript "2" 2.56 right of the centre of "[m  ]"; 3 * dy = 7.68 moves it past the
        ' wider "[N/m  ]".
        Dim dy As Single = 4 * mili        ' 縦のオフセット値（段落ごとに深くして余白を開ける変数）
        ' dx is used as a vertical shift: adding -1.92 lifts the superscript "2" above the unit
        ' text it belongs to.
        Dim dx As Single = -3 * mili                                    ' ノートの変な所を広げて用紙の一番左角に移動する際に使用（すでに定義済）
        Dim ddx As Single = 20 * mili                                   ' 余白を用紙に平等につける際に使用（すでに定義済）
        Dim dxx As Single = 1030 * mili                                 ' dyは上からの、dxは横からの文字のスペースの作り方（すでに定義済）
        ' name_y is used as the left x of the page, not as a height. The header labels, the glass
        ' table and the load table all start from it. Like name_y1, it is not multiplied by mili.
        Dim name_y As Single = 50                                       ' 上段の文字の高さを決める（値は使用者が自由に設定）（すでに定義済）
        ' name_y1 is the top y of the header block. The header rules are spaced from it by
        ' dellength, so the first rule sits at 45 + 12.8 = 57.8.
        Dim name_y1 As Single = 45                                      ' 上段の文字の高さを決める（値は使用者が自由に設定）（すでに定義済）
        ' This is the width of the header's left column. K_rowx1 = 50 + 51.2 = 101.2 is where the
        ' site labels begin.
        Dim name_x As Single = 80 * mili                               ' 数値を記入する位置を調節（(1)符号系統 (2)計算式 (3)最大風速 (4)地表面粗度区分 等（すでに定義済）
        ' K_rowx2 = 101.2 + 128 = 229.2, where the header values begin.
        Dim name_x1 As Single = 200 * mili
        ' K_rowx3 = 229.2 + 217.6 = 446.8, the right end of every header rule.
        Dim name_x2 As Single = 340 * mili

        ' Row pitch of the header block: 20 * 0.64 = 12.8 between rules.
        Dim dellength As Single = 20 * mili                                    ' 二行の文字(v0=34m/....)の次の行を書く時に縦間隔をあける定義
        ' Header text is drawn anchored at its top-left corner, at the rule plus this 3.2 drop, so
        ' it sits just below the line rather than on it.
        Dim sdelength As Single = 5 * mili                                       ' 上の拡大表現
        ' At 0, the glass table's left border K_rowy27 equals name_y, x = 50, the same left edge
        ' as the header rules. A positive value would shift every glass-table column line and cell
        ' centre right by that amount. The load table, which starts from name_y + rowy2, would not
        ' move.
        Dim sumidashiopenlength As Single = 0 * mili

        ' Gap between the last header rule and the top of the glass table.
        Dim dy2 As Single = 20 * mili                  ' ２つめ以降の段落に対する,縦スペースの開け方
        ' Pitch of the glass table. Each glass entry takes three pitches: two for the glass name
        ' and one for the thickness.
        Dim dy3 As Single = 20 * mili

        ' The rowy1 and rowx1 to rowx12 values are column widths of the glass table. They are
        ' summed left to right into K_rowy27 to K_rowy40, so those names hold x positions even
        ' though they read as y.
        Dim rowy1 As Single = 30 * mili
        ' rowx1 to rowx3 are the three size columns, each 32 wide: the first side, the second side
        ' and the area. Added to 69.2, they put column lines at 101.2, 133.2 and 165.2. The first
        ' of these equals K_rowx1 in the header, so the first size column lines up under the
        ' header's label column.
        Dim rowx1 As Single = 50 * mili
        Dim rowx2 As Single = 50 * mili
        Dim rowx3 As Single = 50 * mili
        ' rowx4, rowx6, rowx8 and rowx10 are the four pane slots, each 51.2 wide. rowx5, rowx7 and
        ' rowx9 are the three gap slots between them, each 25.6 wide.
        Dim rowx4 As Single = 80 * mili
        Dim rowx5 As Single = 40 * mili
        Dim rowx6 As Single = 80 * mili

        ' rowx7 makes the gap slot from 293.2 to 318.8, the divider between the outdoor and indoor
        ' sides. It is the only gap slot with vertical lines of its own. A gap code lands in it
        ' whenever a pane layout puts panes on both sides.
        Dim rowx7 As Single = 40 * mili
        Dim rowx8 As Single = 80 * mili
        Dim rowx9 As Single = 40 * mili
        Dim rowx10 As Single = 80 * mili
        ' rowx11 is the 32-wide rib column, from 446.8 to 478.8. Its right edge, K_rowy39, is the
        ' anchor for the peak-coefficient table 20 further right. Widening this column therefore
        ' also moves that table and every picture placed at its left edge.
        Dim rowx11 As Single = 50 * mili
        Dim rowx12 As Single = 40 * mili
        ' rowy2 offsets the load table's left edge from name_y. At 0, both tables share the left
        ' border at x = 50.
        Dim rowy2 As Single = 0 * mili
        ' Gap between the bottom of the glass table and the top of the load table.
        Dim rowy3 As Single = 20 * mili
        ' Row pitch of the load table.
        Dim rowy4 As Single = 20 * mili
        Dim rowy5 As Single = 5 * mili
        Dim rowy6 As Single = 5 * mili
        ' Width of the load table's No. column.
        Dim rowy7 As Single = 30 * mili

        ' sizey1 to sizey12 are the twelve 38.4-wide data columns of the load table: three blocks
        ' of four.
        Dim sizey1 As Single = 60 * mili
        Dim sizey2 As Single = 60 * mili
        Dim sizey3 As Single = 60 * mili
        Dim sizey4 As Single = 60 * mili
        ' sizey5 to sizey8 form the second pressure zone, from 222.8 to 376.4. Option 1 stops its
        ' load table at that right edge, K_rowy80, and places the blind picture 20 beyond it.
        Dim sizey5 As Single = 60 * mili
        Dim sizey6 As Single = 60 * mili
        Dim sizey7 As Single = 60 * mili
        Dim sizey8 As Single = 60 * mili
        ' sizey9 to sizey12 form the third zone, from 376.4 to 530, which only option 2 fills and
        ' rules. Under option 1 these widths still feed K_rowy81 to K_rowy84, but no heading,
        ' value or line is drawn there.
        Dim sizey9 As Single = 60 * mili
        Dim sizey10 As Single = 60 * mili
        Dim sizey11 As Single = 60 * mili
        Dim sizey12 As Single = 60 * mili
        Dim sizey13 As Single = 700 * mili
        ' Vertical offset from name_y1 to the peak-coefficient table: 180 * 0.64 = 115.2.
        Dim sizey14 As Single = 180 * mili

        ' Row pitch of the peak-coefficient table.
        Dim Cal_3_5_delta_y As Single = 20 * mili
        Dim Cal_3_5_delta_x As Single = 5 * mili
        ' Cal_3_5_x1 to Cal_3_5_x4 are that table's column widths. The table starts to the right
        ' of the glass table.
        Dim Cal_3_5_x1 As Single = 100 * mili
        ' Cal_3_5_x2 = 38.4 is the centre-zone column of the peak-coefficient table for both
        ' options. It runs from 522.8 to 561.2 for option 1 and from 562.8 to 601.2 for option 2,
        ' because option 1 takes 40 off the first column.
        Dim Cal_3_5_x2 As Single = 60 * mili
        Dim Cal_3_5_x3 As Single = 60 * mili
        ' Cal_3_5_x4 adds the zone II column, which only option 2 fills and rules, taking its
        ' right edge to 678.
        Dim Cal_3_5_x4 As Single = 60 * mili

        ' These sizes are Integer, so each product is rounded when stored: 338 * 0.64 = 216.32
        ' becomes 216, and 240 * 0.64 = 153.6 becomes 154.
        Dim picturex1 As Integer = 338 * mili
        ' With picturex1 = 216, picturey1 = 128 sizes the option 1 blind picture. It spans y =
        ' 454.6 to 582.6, the band of the load table's heading and its first three entries.
        ' DrawImage with a width and height scales the image to that rectangle, whatever its own
        ' pixel size or aspect ratio.
        Dim picturey1 As Integer = 200 * mili
        ' picturex2 and picturey2, rounded from 186.88 and 84.48 to 187 × 84, size the balcony
        ' picture that only option 2 draws.
        Dim picturex2 As Integer = 292 * mili
        Dim picturey2 As Integer = 132 * mili
        ' picturex3 and picturey3, 154 × 230, size the second picture in both options. Only its
        ' top edge differs between them.
        Dim picturex3 As Integer = 240 * mili
        Dim picturey3 As Integer = 360 * mili

        '  注記の位置
        Dim NoteNoSpace_delta_x As Single = 0 * mili
        ' The notes start 12.8 below the load table's last rule.
        Dim NoteNoSpace_delta_y As Single = 20 * mili

        ' Line pitch of the notes.
        Dim NoteNoSpace2_y As Single = 20 * mili
        ' Indent of note text to the right of the headings, so a heading and the first note under
        ' it share one line.
        Dim NoteNoSpace2_x As Single = 70 * mili

        '//Printing
        Dim K_rowy1 As Single

        ' K_rowy1 to K_rowy12 are the twelve header rules, each 12.8 below the last. With the
        ' values above, K_rowy12 = 45 + 12 * 12.8 = 198.6.
        K_rowy1 = name_y1 + (1 * dellength)
        Dim K_rowy2 As Single

        ' K_rowy2 = 70.6 is the top of the support-method row, whose text is drawn at 73.8. 6.4 pt
        ' is 6.4 / 72 inch, about 8.9 hundredths of an inch, so each header line fits inside the
        ' 12.8 pitch with a little room below.
        K_rowy2 = name_y1 + (2 * dellength)
        Dim K_rowy3 As Single

        K_rowy3 = name_y1 + (3 * dellength)
        Dim K_rowy4 As Single

        ' K_rowy4 = 96.2 is the second width-1 border and the top of the first design-load row.
        ' That row carries both the left-column heading and the first site label.
        K_rowy4 = name_y1 + (4 * dellength)
        Dim K_rowy5 As Single

        ' K_rowy5 = 109 starts the base wind speed row. Its label and V0 text are drawn at 112.2.
        K_rowy5 = name_y1 + (5 * dellength)
        Dim K_rowy6 As Single

        K_rowy6 = name_y1 + (6 * dellength)
        Dim K_rowy7 As Single

        K_rowy7 = name_y1 + (7 * dellength)
        Dim K_rowy8 As Single

        K_rowy8 = name_y1 + (8 * dellength)
        Dim K_rowy9 As Single

        ' K_rowy9 = 160.2 is the top of the b' row. Its rule is drawn for every option, so the
        ' header keeps the same eleven rows whether that row is filled or left empty.
        K_rowy9 = name_y1 + (9 * dellength)
        Dim K_rowy10 As Single

        ' K_rowy10 = 173 starts the roughness row, the only row whose value may switch to the
        ' smaller font.
        K_rowy10 = name_y1 + (10 * dellength)
        Dim K_rowy11 As Single

        K_rowy11 = name_y1 + (11 * dellength)
        Dim K_rowy12 As Single

        ' K_rowy12 = 198.6 is the header's bottom. The glass table, load table, blind picture and
        ' notes are all positioned from it, so changing it moves them. The coefficient table and
        ' the pictures beside it are placed from name_y1 and stay put.
        K_rowy12 = name_y1 + (12 * dellength)
        Dim K_rowx1 As Single

        ' Adds an x offset to name_y, consistent with name_y being an x position.
        K_rowx1 = name_y + name_x
        Dim K_rowx2 As Single

        K_rowx2 = K_rowx1 + name_x1
        Dim K_rowx3 As Single

        K_rowx3 = K_rowx2 + name_x2
        ' Bldg_name is appended directly after the fixed title, with no separator.
        e.Graphics.DrawString("板ガラスの耐風圧検討" & My.Forms.WelbeRa.Bldg_name, New Font(MojiFont, KeisuMM1), Brushes.Black, name_y, name_y1 + sdelength)
        ' These left-column labels sit under rules 1 to 4. From row 4 on, labels also start at
        ' K_rowx1, so row 4 carries both the left heading and the first site label.
        e.Graphics.DrawString("検討部位", New Font(MojiFont, KeisuMM1), Brushes.Black, name_y, K_rowy1 + sdelength)
        ' The header labels and values pass no StringFormat, so the given point is the text's
        ' top-left corner, not its centre. A point-anchored string is neither wrapped nor clipped,
        ' so an overlong entry runs right into the next column.
        e.Graphics.DrawString("支持方法", New Font(MojiFont, KeisuMM1), Brushes.Black, name_y, K_rowy2 + sdelength)
        e.Graphics.DrawString("計算内容", New Font(MojiFont, KeisuMM1), Brushes.Black, name_y, K_rowy3 + sdelength)
        e.Graphics.DrawString("設計荷重", New Font(MojiFont, KeisuMM1), Brushes.Black, name_y, K_rowy4 + sdelength)
        ' From this row down, labels start at K_rowx1 = 101.2 and each value at K_rowx2 = 229.2,
        ' so every label has 128 units before its value begins.
        e.Graphics.DrawString("建設予定地", New Font(MojiFont, KeisuMM1), Brushes.Black, K_rowx1, K_rowy4 + sdelength)
        ' The base wind speed label sits on row 5, y = 109 + 3.2 = 112.2, level with the V0 value
        ' drawn further right.
        e.Graphics.DrawString("基準風速", New Font(MojiFont, KeisuMM1), Brushes.Black, K_rowx1, K_rowy5 + sdelength)
        e.Graphics.DrawString("建物の型", New Font(MojiFont, KeisuMM1), Brushes.Black, K_rowx1, K_rowy6 + sdelength)
        ' This is the longest label in the column. At 6.4 pt it must stay inside the 128 units
        ' between K_rowx1 and K_rowx2, or it runs into the H value printed at 229.2 on the same
        ' line.
        e.Graphics.DrawString("建物の高さと軒の高さとの平均H", New Font(MojiFont, KeisuMM1), Brushes.Black, K_rowx1, K_rowy7 + sdelength)
        e.Graphics.DrawString("建物の短辺長さb", New Font(MojiFont, KeisuMM1), Brushes.Black, K_rowx1, K_rowy8 + sdelength)
        ' Only option 1 labels the b' row; for every other option the row stays empty.
        If (My.Forms.WelbeRa.OptSelected_No = 1) Then
            e.Graphics.DrawString("建物の長辺長さb'", New Font(MojiFont, KeisuMM1), Brushes.Black, K_rowx1, K_rowy9 + sdelength)
        ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
            e.Graphics.DrawString("", New Font(MojiFont, KeisuMM1), Brushes.Black, K_rowx1, K_rowy9 + sdelength)
        End If
        ' The roughness label is on row 10, y = 173 + 3.2 = 176.2. Its value on the same line is
        ' the one place in the header where the font size depends on data.
        e.Graphics.DrawString("地表面粗度区分", New Font(MojiFont, KeisuMM1), Brushes.Black, K_rowx1, K_rowy10 + sdelength)
        ' The return-period label is on the last header row, between 185.8 and 198.6. Rule 12
        ' closes the row beneath it.
        e.Graphics.DrawString("再現期間", New Font(MojiFont, KeisuMM1), Brushes.Black, K_rowx1, K_rowy11 + sdelength)

        ' OptSelected_Name, Siji_Houhou and Cal_Name are indexed directly by the selection
        ' numbers, so each must hold an entry at that number.
        e.Graphics.DrawString(My.Forms.WelbeRa.OptSelected_Name(My.Forms.WelbeRa.OptSelected_No), New Font(MojiFont, KeisuMM1), Brushes.Black, K_rowx1, K_rowy1 + sdelength)
        ' Siji_No is tested again lower down to choose the glass-size column headings, so the
        ' support method printed here and those headings always follow the same value.
        e.Graphics.DrawString(My.Forms.WelbeRa.Siji_Houhou(My.Forms.WelbeRa.Siji_No), New Font(MojiFont, KeisuMM1), Brushes.Black, K_rowx1, K_rowy2 + sdelength)
        ' Cal_No is read only here in this method. The calculation name changes no coordinate or
        ' heading anywhere else on the page.
        e.Graphics.DrawString(My.Forms.WelbeRa.Cal_Name(My.Forms.WelbeRa.Cal_No), New Font(MojiFont, KeisuMM1), Brushes.Black, K_rowx1, K_rowy3 + sdelength)

        Dim disp_Hi As String
        ' Format2 sets the decimals of H and b; the unit suffix is appended after formatting.
        disp_Hi = Format(My.Forms.WelbeRa.Hi, My.Forms.WelbeRa.Format2)
        ' b is formatted with the same Format2 pattern as H, so both rows show the same number of
        ' decimals. Option 1 uses the pattern a third time for b'.
        Dim disp_Haba As String
        disp_Haba = Format(My.Forms.WelbeRa.Haba, My.Forms.WelbeRa.Format2)
        ' The prefecture and city are shown only when V0_set_Flag is True; otherwise a dash is
        ' printed. V0 itself is still printed on the next row.
        If (My.Forms.WelbeRa.V0_set_Flag = True) Then
            ' The prefecture and city are joined by one space into a single string, drawn at
            ' K_rowx2 on the site row, y = 96.2 + 3.2 = 99.4.
            e.Graphics.DrawString(My.Forms.WelbeRa.disp_pref & " " & My.Forms.WelbeRa.disp_city, New Font(MojiFont, KeisuMM1), Brushes.Black, K_rowx2, K_rowy4 + sdelength)
        Else
            ' The dash takes the location's place at the same point, so the row is never left
            ' empty.
            e.Graphics.DrawString("-", New Font(MojiFont, KeisuMM1), Brushes.Black, K_rowx2, K_rowy4 + sdelength)
        End If
        ' V0 is concatenated as it is, without Format, so it prints with whatever digits it holds.
        e.Graphics.DrawString(My.Forms.WelbeRa.V0 & "  [m/sec]", New Font(MojiFont, KeisuMM1), Brushes.Black, K_rowx2, K_rowy5 + sdelength)
        ' The building-type name is looked up by Tmono_No in Tmono_Name, which must hold an entry
        ' at that number, like the other named selections above.
        e.Graphics.DrawString(My.Forms.WelbeRa.Tmono_Name(My.Forms.WelbeRa.Tmono_No), New Font(MojiFont, KeisuMM1), Brushes.Black, K_rowx2, K_rowy6 + sdelength)
        ' Each unit suffix follows its number after two spaces. H goes on row 7, y = 134.6 + 3.2 =
        ' 137.8.
        e.Graphics.DrawString(disp_Hi & "  [m]", New Font(MojiFont, KeisuMM1), Brushes.Black, K_rowx2, K_rowy7 + sdelength)
        ' b goes on row 8, y = 147.4 + 3.2 = 150.6, directly under H and in the same format.
        e.Graphics.DrawString(disp_Haba & "  [m]", New Font(MojiFont, KeisuMM1), Brushes.Black, K_rowx2, K_rowy8 + sdelength)
        Dim disp_Haba2 As String
        If (My.Forms.WelbeRa.OptSelected_No = 1) Then
            ' disp_Haba2 is assigned only for option 1 and is read only inside the same branch.
            disp_Haba2 = Format(My.Forms.WelbeRa.Haba2, My.Forms.WelbeRa.Format2)
            ' b' lands on row 9, y = 160.2 + 3.2 = 163.4. It sits next to the label drawn under
            ' the same option test, so the label and the value always appear together.
            e.Graphics.DrawString(disp_Haba2 & "  [m]", New Font(MojiFont, KeisuMM1), Brushes.Black, K_rowx2, K_rowy9 + sdelength)
        ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
            e.Graphics.DrawString("", New Font(MojiFont, KeisuMM1), Brushes.Black, K_rowx2, K_rowy9 + sdelength)
        End If
        ' Roughness class 1 is printed in the smaller KeisuMM2 font; every other class uses
        ' KeisuMM1.
        If (My.Forms.WelbeRa.Sodo_No = 1) Then
            e.Graphics.DrawString(My.Forms.WelbeRa.Sodo_Name(My.Forms.WelbeRa.Sodo_No), New Font(MojiFont, KeisuMM2), Brushes.Black, K_rowx2, K_rowy10 + sdelength)
        Else
            e.Graphics.DrawString(My.Forms.WelbeRa.Sodo_Name(My.Forms.WelbeRa.Sodo_No), New Font(MojiFont, KeisuMM1), Brushes.Black, K_rowx2, K_rowy10 + sdelength)
        End If
        ' When RepPer_Flag is False, the free text sai_dir is printed in place of a named return
        ' period from Sai_Name.
        If (My.Forms.WelbeRa.RepPer_Flag = True) Then
            ' A named return period comes from Sai_Name at index Sai_No, which must exist whenever
            ' RepPer_Flag is True.
            e.Graphics.DrawString(My.Forms.WelbeRa.Sai_Name(My.Forms.WelbeRa.Sai_No), New Font(MojiFont, KeisuMM1), Brushes.Black, K_rowx2, K_rowy11 + sdelength)
        Else
            e.Graphics.DrawString(My.Forms.WelbeRa.sai_dir, New Font(MojiFont, KeisuMM1), Brushes.Black, K_rowx2, K_rowy11 + sdelength)
        End If

        ' Pen width 1 marks the section borders (rules 1, 4 and 12); width 1/2 marks the rows
        ' inside a section.
        e.Graphics.DrawLine(New Pen(Color.Black, 1), name_y, K_rowy1, K_rowx3, K_rowy1)
        ' 1 / 2 is evaluated in floating point as 0.5, so the inner rows use a 0.5-unit pen. In
        ' hundredths of an inch that is 0.005 inch, half the width of the section borders.
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), name_y, K_rowy2, K_rowx3, K_rowy2)
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), name_y, K_rowy3, K_rowx3, K_rowy3)
        ' Rule 4 at 96.2 is the second width-1 border. It closes the three descriptive rows and
        ' opens the design-load section.
        e.Graphics.DrawLine(New Pen(Color.Black, 1), name_y, K_rowy4, K_rowx3, K_rowy4)
        ' Rules 5 to 11 start at K_rowx1 instead of name_y, so the left column under "設計荷重" stays
        ' one open cell.
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowx1, K_rowy5, K_rowx3, K_rowy5)
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowx1, K_rowy6, K_rowx3, K_rowy6)
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowx1, K_rowy7, K_rowx3, K_rowy7)
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowx1, K_rowy8, K_rowx3, K_rowy8)
        ' Rule 9 at 160.2, the top of the b' row, is drawn even when that row is empty.
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowx1, K_rowy9, K_rowx3, K_rowy9)
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowx1, K_rowy10, K_rowx3, K_rowy10)
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowx1, K_rowy11, K_rowx3, K_rowy11)
        ' Rule 12 at 198.6 closes the header at width 1. The header has no vertical lines, so its
        ' columns exist only as the x positions where text starts.
        e.Graphics.DrawLine(New Pen(Color.Black, 1), name_y, K_rowy12, K_rowx3, K_rowy12)

        Dim K_rowy13 As Single
        ' From K_rowy16 on, each glass entry spans three pitches, with an inner boundary after
        ' two; entry 1 runs from 16 to 18, with 17 = 16 + 2 * dy3. With dy3 = 12.8, K_rowy13 =
        ' 211.4, K_rowy16 = 249.8 and K_rowy26 = 441.8.
        K_rowy13 = K_rowy12 + dy2

        Dim K_rowy14 As Single
        ' K_rowy14 = 224.2 ends the first heading pitch, which holds the merged titles for size,
        ' make-up and rib.
        K_rowy14 = K_rowy13 + (1 * dy3)
        Dim K_rowy15 As Single

        ' K_rowy15 = 237 ends the second heading pitch, which holds the column names and the
        ' make-up note. The third pitch, 237 to 249.8, holds the units and the outdoor and indoor
        ' labels.
        K_rowy15 = K_rowy13 + (2 * dy3)
        Dim K_rowy16 As Single

        ' K_rowy16 = 249.8 closes the three-pitch heading; entry 1 starts here.
        K_rowy16 = K_rowy13 + (3 * dy3)
        Dim K_rowy17 As Single

        ' K_rowy17 jumps from three to five pitches: 211.4 + 5 × 12.8 = 275.4. This is the inner
        ' boundary two pitches into entry 1, and no rule is drawn at it.
        K_rowy17 = K_rowy13 + (5 * dy3)
        Dim K_rowy18 As Single

        K_rowy18 = K_rowy13 + (6 * dy3)
        Dim K_rowy19 As Single

        ' The pattern repeats for the remaining entries. Odd-numbered values are inner boundaries
        ' and even-numbered ones close an entry, giving 313.8, 326.6, 352.2, 365, 390.6, 403.4 and
        ' 429 for K_rowy19 to K_rowy25.
        K_rowy19 = K_rowy13 + (8 * dy3)
        Dim K_rowy20 As Single

        K_rowy20 = K_rowy13 + (9 * dy3)
        Dim K_rowy21 As Single

        K_rowy21 = K_rowy13 + (11 * dy3)
        Dim K_rowy22 As Single

        K_rowy22 = K_rowy13 + (12 * dy3)
        Dim K_rowy23 As Single

        K_rowy23 = K_rowy13 + (14 * dy3)
        Dim K_rowy24 As Single

        K_rowy24 = K_rowy13 + (15 * dy3)
        Dim K_rowy25 As Single

        K_rowy25 = K_rowy13 + (17 * dy3)
        Dim K_rowy26 As Single

        ' K_rowy26 = 441.8 closes entry 5, and the load table begins rowy3 below it, at 454.6.
        K_rowy26 = K_rowy13 + (18 * dy3)
        Dim K_rowy27 As Single

        ' K_rowy27 to K_rowy40 are x positions of the glass table's column lines: 50, 69.2, 101.2,
        ' 133.2, 165.2, then alternating pane and gap columns up to K_rowy38 = 446.8, with the rib
        ' column ending at K_rowy39 = 478.8.
        K_rowy27 = name_y + sumidashiopenlength
        Dim K_rowy28 As Single

        ' K_rowy28 = 69.2 makes the No. column 19.2 wide, the same width as the load table's No.
        ' column, so data starts at the same x in both tables.
        K_rowy28 = K_rowy27 + rowy1
        Dim K_rowy29 As Single

        K_rowy29 = K_rowy28 + rowx1
        Dim K_rowy30 As Single

        ' K_rowy30 = 133.2 separates the second size column from the area column.
        K_rowy30 = K_rowy29 + rowx2
        Dim K_rowy31 As Single

        ' K_rowy31 = 165.2 separates the size block from the make-up block. Its vertical line runs
        ' the full table height.
        K_rowy31 = K_rowy30 + rowx3
        Dim K_rowy32 As Single

        ' K_rowy32 = 216.4 closes pane slot 1, which every layout uses for the first pane.
        K_rowy32 = K_rowy31 + rowx4
        Dim K_rowy33 As Single

        ' K_rowy33 = 242 closes the first gap slot. The gap code goes here whenever the second
        ' pane stays on the outdoor side.
        K_rowy33 = K_rowy32 + rowx5
        Dim K_rowy34 As Single

        ' K_rowy34 = 293.2 closes pane slot 2 and opens the divider column.
        K_rowy34 = K_rowy33 + rowx6
        Dim K_rowy35 As Single

        ' K_rowy35 = 318.8 closes the divider and opens the indoor side.
        K_rowy35 = K_rowy34 + rowx7
        Dim K_rowy36 As Single

        ' K_rowy36 = 370 closes pane slot 3, the first indoor slot.
        K_rowy36 = K_rowy35 + rowx8
        Dim K_rowy37 As Single

        ' K_rowy37 = 395.6 closes the last gap slot, used only when a third gap is needed on the
        ' indoor side.
        K_rowy37 = K_rowy36 + rowx9
        Dim K_rowy38 As Single

        ' K_rowy38 = 446.8 equals K_rowx3, so the make-up columns end exactly where the header
        ' rules end. Only the rib column extends past them, to 478.8.
        K_rowy38 = K_rowy37 + rowx10
        Dim K_rowy39 As Single

        K_rowy39 = K_rowy38 + rowx11
        Dim K_rowy40 As Single

        K_rowy40 = K_rowy39 + rowx12
        ' Entry numbers are centred in each three-pitch entry, and "No." spans the three header
        ' pitches from 13 to 16.
        e.Graphics.DrawString("No.", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy27 + K_rowy28) / 2, (K_rowy13 + K_rowy16) / 2, stringFormat1)
        ' Entry 1 is centred at (249.8 + 288.2) / 2 = 269. Entries 2 to 5 follow every 38.4, at
        ' 307.4, 345.8, 384.2 and 422.6.
        e.Graphics.DrawString("1", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy27 + K_rowy28) / 2, (K_rowy16 + K_rowy18) / 2, stringFormat1)
        e.Graphics.DrawString("2", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy27 + K_rowy28) / 2, (K_rowy18 + K_rowy20) / 2, stringFormat1)
        e.Graphics.DrawString("3", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy27 + K_rowy28) / 2, (K_rowy20 + K_rowy22) / 2, stringFormat1)
        e.Graphics.DrawString("4", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy27 + K_rowy28) / 2, (K_rowy22 + K_rowy24) / 2, stringFormat1)
        e.Graphics.DrawString("5", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy27 + K_rowy28) / 2, (K_rowy24 + K_rowy26) / 2, stringFormat1)
        ' The size title spans the three size columns, 69.2 to 165.2, and is centred at x = 117.2
        ' in the first heading pitch. The partial rule at K_rowy14 covers the same span.
        e.Graphics.DrawString("ガラス寸法", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy28 + K_rowy31) / 2, (K_rowy13 + K_rowy14) / 2, stringFormat1)

        ' Siji_No 1 and 2 label the size columns by free edge and supported edge. Any other
        ' support method labels them width and height.
        If (My.Forms.WelbeRa.Siji_No = 1 Or My.Forms.WelbeRa.Siji_No = 2) Then
            ' Under either labelling, the numbers printed below keep their order: K_G_Size index 0
            ' in the first column, centred at 85.2, and index 1 in the second, centred at 117.2.
            e.Graphics.DrawString("フリー辺", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy28 + K_rowy29) / 2, (K_rowy14 + K_rowy15) / 2, stringFormat1)
            ' The second name goes in the column from 101.2 to 133.2, at the same height, y =
            ' 230.6, as the area heading beside it.
            e.Graphics.DrawString("支持辺", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy29 + K_rowy30) / 2, (K_rowy14 + K_rowy15) / 2, stringFormat1)
        Else
            e.Graphics.DrawString("幅", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy28 + K_rowy29) / 2, (K_rowy14 + K_rowy15) / 2, stringFormat1)
            e.Graphics.DrawString("高さ", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy29 + K_rowy30) / 2, (K_rowy14 + K_rowy15) / 2, stringFormat1)

        End If
        ' The area heading sits in the third size column, centred at x = (133.2 + 165.2) / 2 =
        ' 149.2, whichever names the first two columns get.
        e.Graphics.DrawString("面積", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy30 + K_rowy31) / 2, (K_rowy14 + K_rowy15) / 2, stringFormat1)
        ' The units go in the third heading pitch, centred at y = (237 + 249.8) / 2 = 243.4.
        e.Graphics.DrawString("[mm]", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy28 + K_rowy29) / 2, (K_rowy15 + K_rowy16) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy29 + K_rowy30) / 2, (K_rowy15 + K_rowy16) / 2, stringFormat1)
        ' The blanks inside "[m  ]" leave room for the superscript "2" drawn next at reduced size,
        ' which together read as m².
        e.Graphics.DrawString("[m  ]", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy30 + K_rowy31) / 2, (K_rowy15 + K_rowy16) / 2, stringFormat1)
        ' With the values above, the small "2" is centred at x = 149.2 + 2.56 = 151.76 and y =
        ' 243.4 − 1.92 = 241.48. That is up and to the right of the centre of "[m  ]", over its
        ' blank space.
        e.Graphics.DrawString("2", New Font(MojiFont, JikuFontsmall), Brushes.Black, (K_rowy30 + K_rowy31) / 2 + dy, (K_rowy15 + K_rowy16) / 2 + dx, stringFormat1)
        ' Panes are listed from outdoor to indoor. Columns 31 to 34 are the outdoor side, 34 to 35
        ' is the divider and 35 to 38 is the indoor side, matching the vertical lines drawn later
        ' at K_rowy34 and K_rowy35.
        e.Graphics.DrawString("ガラス構成", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy38) / 2, (K_rowy13 + K_rowy14) / 2, stringFormat1)
        ' This note spans all the make-up columns, 165.2 to 446.8, on the second pitch. A centred
        ' string drawn at a point has no width limit, so text wider than 281.6 crosses the table's
        ' outer lines instead of wrapping.
        e.Graphics.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy38) / 2, (K_rowy14 + K_rowy15) / 2, stringFormat1)
        ' The outdoor label is centred at x = (165.2 + 293.2) / 2 = 229.2, over pane slots 1 and 2
        ' and the gap between them.
        e.Graphics.DrawString("室外側", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy34) / 2, (K_rowy15 + K_rowy16) / 2, stringFormat1)
        ' The divider heading is only a dash, centred at x = (293.2 + 318.8) / 2 = 306.
        e.Graphics.DrawString("－", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy34 + K_rowy35) / 2, (K_rowy15 + K_rowy16) / 2, stringFormat1)
        ' The indoor label is centred at (318.8 + 446.8) / 2 = 382.8, over slots 3 and 4.
        e.Graphics.DrawString("室内側", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy38) / 2, (K_rowy15 + K_rowy16) / 2, stringFormat1)
        ' The rib column puts one word on each of the three heading pitches. Neither partial
        ' heading rule crosses it, so the three lines read as one heading cell.
        e.Graphics.DrawString("リブ", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy38 + K_rowy39) / 2, (K_rowy13 + K_rowy14) / 2, stringFormat1)
        e.Graphics.DrawString("タイプ", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy38 + K_rowy39) / 2, (K_rowy14 + K_rowy15) / 2, stringFormat1)
        e.Graphics.DrawString("[ミリ]", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy38 + K_rowy39) / 2, (K_rowy15 + K_rowy16) / 2, stringFormat1)

        ' i, j and k are declared outside this method, so these assignments overwrite values that
        ' other code may read. k selects the glass entry, and i stays 0 for every entry on this
        ' page. An entry whose Calc_Flag is not 1 leaves its row blank, while the grid lines for
        ' all five entries are drawn regardless.
        i = 0
        j = 0
        k = 0              	'ガラス数量
        'Calc_Flagは、計算する場合1。計算しない場合0。

        If My.Forms.WelbeRa.Calc_Flag(i, k) = 1 Then
            ' CStr turns the side length into text with no formatting. Later entries pass K_G_Size
            ' straight to DrawString; under Option Strict Off that value is converted implicitly
            ' in the same way, so both forms print the same text.
            e.Graphics.DrawString(CStr(My.Forms.WelbeRa.K_G_Size(i, k, 0)), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy28 + K_rowy29) / 2, (K_rowy16 + K_rowy18) / 2, stringFormat1)
            ' The second side length, index 1, is centred at x = 117.2, beside the first at 85.2.
            ' Both sit at the entry's centre, y = 269.
            e.Graphics.DrawString(CStr(My.Forms.WelbeRa.K_G_Size(i, k, 1)), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy29 + K_rowy30) / 2, (K_rowy16 + K_rowy18) / 2, stringFormat1)
            ' The third size value is divided by 1,000,000 to print under the m² heading. It is in
            ' mm², like the side lengths in mm; for example 1200 × 2500 = 3,000,000 prints as 3
            ' through Format3.
            e.Graphics.DrawString(Format(My.Forms.WelbeRa.K_G_Size(i, k, 2) / 1000000, My.Forms.WelbeRa.Format3), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy30 + K_rowy31) / 2, (K_rowy16 + K_rowy18) / 2, stringFormat1)
            ' Num_glass is one less than the number of panes drawn: 0 draws one pane and 3 draws
            ' four. A value outside 0 to 3 draws no layers, while the size and rib cells still
            ' print.
            If (My.Forms.WelbeRa.Num_glass(i, k) = 0) Then
                ' Each pane takes three stacked lines: the two parts of disp_G_name2, then the
                ' thickness. (K_rowy16 + K_rowy17 - dy3) / 2 works out to K_rowy16 + dy3 / 2, the
                ' middle of the first pitch. (K_rowy16 + dy3 + K_rowy17) / 2 is K_rowy16 + 1.5 *
                ' dy3, the middle of the second pitch.
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                ' Entry 1's three pane lines land at y = 256.2, 269 and 281.8, the centres of the
                ' first, second and third pitch between 249.8 and 288.2.
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy16 + dy3 + K_rowy17) / 2, stringFormat1)
                ' The thickness uses the third pitch, y = (275.4 + 288.2) / 2 = 281.8, the same
                ' line as the rib value of this entry.
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy17 + K_rowy18) / 2, stringFormat1)
            End If
            ' The Num_glass tests are separate If blocks rather than one chain. Each compares with
            ' a different constant, so at most one of them draws for an entry.
            If (My.Forms.WelbeRa.Num_glass(i, k) = 1) Then
                ' With two panes, a first gap code of "A" or "L" puts the gap in the divider
                ' column and the second pane on the indoor side. Any other code puts both panes
                ' and the gap on the outdoor side, in the slots at 31 to 34.
                If (My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "L") Then
                    ' In the split layout the first pane goes in slot 1, centred at x = 190.8, and
                    ' the second in slot 3, the first indoor slot, centred at 344.4. Slot 2 and
                    ' the first gap slot stay empty.
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy16 + dy3 + K_rowy17) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy17 + K_rowy18) / 2, stringFormat1)
                    ' A gap code is drawn only on the first pitch line, y = 256.2. Its cell shows
                    ' one line where a pane shows three.
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy34 + K_rowy35) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy16 + dy3 + K_rowy17) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy17 + K_rowy18) / 2, stringFormat1)
                Else
                    ' In the other two-pane layout both panes stay outdoors, in slots 1 and 2 at x
                    ' = 190.8 and 267.6, with the gap code between them at 229.2. The divider and
                    ' indoor columns stay empty.
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy16 + dy3 + K_rowy17) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy17 + K_rowy18) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy32 + K_rowy33) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy16 + dy3 + K_rowy17) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy17 + K_rowy18) / 2, stringFormat1)
                End If
            End If

            If (My.Forms.WelbeRa.Num_glass(i, k) = 2) Then
                ' With three panes, only "A" selects the split layout: panes in slots 1, 3 and 4,
                ' with gaps in the divider and at 36 to 37. Every other code, "L" included, fills
                ' slots 1 to 3 with gaps at 32 to 33 and 34 to 35.
                If (My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                    ' The three-pane split layout puts pane 1 in slot 1 (190.8), the first gap in
                    ' the divider (306), and panes 2 and 3 in slots 3 and 4 (344.4 and 421.2).
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy16 + dy3 + K_rowy17) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy17 + K_rowy18) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy34 + K_rowy35) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy16 + dy3 + K_rowy17) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy17 + K_rowy18) / 2, stringFormat1)
                    ' The second gap goes between the two indoor panes, centred at x = (370 +
                    ' 395.6) / 2 = 382.8.
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy36 + K_rowy37) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy16 + dy3 + K_rowy17) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 2), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy17 + K_rowy18) / 2, stringFormat1)
                Else
                    ' The non-split three-pane layout puts panes 1 and 2 outdoors with the first
                    ' gap at 229.2. The second gap goes in the divider at 306 and the third pane
                    ' in slot 3 at 344.4, so slot 4 stays empty.
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy16 + dy3 + K_rowy17) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy17 + K_rowy18) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy32 + K_rowy33) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy16 + dy3 + K_rowy17) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy17 + K_rowy18) / 2, stringFormat1)
                    ' Here the divider receives the second gap, not the first, which is what
                    ' pushes pane 3 onto the indoor side.
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy34 + K_rowy35) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy16 + dy3 + K_rowy17) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 2), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy17 + K_rowy18) / 2, stringFormat1)

                End If
            End If
            ' Four panes fill every pane slot and all three gap slots, so no gap code is tested
            ' here.
            If (My.Forms.WelbeRa.Num_glass(i, k) = 3) Then
                ' Four panes put two outdoors (190.8 and 267.6) and two indoors (344.4 and 421.2).
                ' The three gaps fall at 229.2, 306 and 382.8, so the middle gap always lands in
                ' the divider.
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy16 + dy3 + K_rowy17) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy17 + K_rowy18) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy32 + K_rowy33) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy16 + dy3 + K_rowy17) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy17 + K_rowy18) / 2, stringFormat1)
                ' The second gap's code is the one drawn under the dash heading, between the
                ' outdoor and indoor pairs.
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy34 + K_rowy35) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy16 + dy3 + K_rowy17) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 2), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy17 + K_rowy18) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 2), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy36 + K_rowy37) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                ' The fourth pane, index 3, is the only pane that reaches slot 4 without an "A"
                ' split.
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 3, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy16 + K_rowy17 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 3, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy16 + dy3 + K_rowy17) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 3), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy17 + K_rowy18) / 2, stringFormat1)

            End If

            ' The rib type fills the upper two pitches of the entry and the rib value the lower
            ' pitch, lining up with the "タイプ" and "[ミリ]" headings.
            e.Graphics.DrawString(My.Forms.WelbeRa.disp_STFN_Type(i, k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy38 + K_rowy39) / 2, (K_rowy16 + K_rowy17) / 2, stringFormat1)
            ' K_G_Rib_T is drawn without Format, so it prints as stored, at y = 281.8 beside the
            ' last line of the pane stack.
            e.Graphics.DrawString(My.Forms.WelbeRa.K_G_Rib_T(i, k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy38 + K_rowy39) / 2, (K_rowy17 + K_rowy18) / 2, stringFormat1)

        End If
        i = 0
        j = 0
        ' Entry 2 repeats the entry 1 layout, shifted down to K_rowy18 to K_rowy20. The same pane
        ' rules apply.
        k = 1

        ' Entry 2 has its own Calc_Flag test, independent of entry 1. If entry 1 is blank and
        ' entry 2 is filled, a gap is left in the table and entry 2 does not move up.
        If My.Forms.WelbeRa.Calc_Flag(i, k) = 1 Then

            ' K_G_Size goes to DrawString here without CStr. The extra parentheses change nothing,
            ' and Option Strict Off converts the value to text. The sizes are centred at y =
            ' (288.2 + 326.6) / 2 = 307.4.
            e.Graphics.DrawString((My.Forms.WelbeRa.K_G_Size(i, k, 0)), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy28 + K_rowy29) / 2, (K_rowy18 + K_rowy20) / 2, stringFormat1)
            e.Graphics.DrawString((My.Forms.WelbeRa.K_G_Size(i, k, 1)), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy29 + K_rowy30) / 2, (K_rowy18 + K_rowy20) / 2, stringFormat1)
            ' The area is divided by 1,000,000 and formatted with Format3 exactly as for entry 1,
            ' so all five area cells show the same number of decimals.
            e.Graphics.DrawString(Format((My.Forms.WelbeRa.K_G_Size(i, k, 2) / 1000000), My.Forms.WelbeRa.Format3), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy30 + K_rowy31) / 2, (K_rowy18 + K_rowy20) / 2, stringFormat1)

            ' Entry 2's pane lines fall at y = 294.6, 307.4 and 320.2, the three pitch centres
            ' between 288.2 and 326.6.
            If (My.Forms.WelbeRa.Num_glass(i, k) = 0) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy18 + dy3 + K_rowy19) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy19 + K_rowy20) / 2, stringFormat1)

            End If
            If (My.Forms.WelbeRa.Num_glass(i, k) = 1) Then
                ' The same two-pane rule as entry 1: "A" or "L" as the first gap code splits the
                ' panes across the divider.
                If (My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "L") Then
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy18 + dy3 + K_rowy19) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy19 + K_rowy20) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy34 + K_rowy35) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy18 + dy3 + K_rowy19) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy19 + K_rowy20) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy18 + dy3 + K_rowy19) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy19 + K_rowy20) / 2, stringFormat1)
                    ' In the non-split branch the gap code for entry 2 goes in the first gap slot
                    ' at x = 229.2, on the line y = 294.6.
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy32 + K_rowy33) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy18 + dy3 + K_rowy19) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy19 + K_rowy20) / 2, stringFormat1)
                End If
            End If

            If (My.Forms.WelbeRa.Num_glass(i, k) = 2) Then
                ' Only "A" selects the split three-pane layout for entry 2, as for entry 1.
                If (My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy18 + dy3 + K_rowy19) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy19 + K_rowy20) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy34 + K_rowy35) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy18 + dy3 + K_rowy19) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy19 + K_rowy20) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy36 + K_rowy37) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy18 + dy3 + K_rowy19) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 2), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy19 + K_rowy20) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy18 + dy3 + K_rowy19) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy19 + K_rowy20) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy32 + K_rowy33) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy18 + dy3 + K_rowy19) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy19 + K_rowy20) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy34 + K_rowy35) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy18 + dy3 + K_rowy19) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 2), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy19 + K_rowy20) / 2, stringFormat1)

                End If
            End If
            ' Four panes fill entry 2's row in the same slots and gap order as entry 1, 38.4
            ' lower.
            If (My.Forms.WelbeRa.Num_glass(i, k) = 3) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy18 + dy3 + K_rowy19) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy19 + K_rowy20) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy32 + K_rowy33) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy18 + dy3 + K_rowy19) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy19 + K_rowy20) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy34 + K_rowy35) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy18 + dy3 + K_rowy19) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 2), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy19 + K_rowy20) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 2), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy36 + K_rowy37) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 3, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy18 + K_rowy19 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 3, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy18 + dy3 + K_rowy19) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 3), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy19 + K_rowy20) / 2, stringFormat1)

            End If
            ' Entry 2's rib type is centred at y = (288.2 + 313.8) / 2 = 301, and its rib value at
            ' 320.2.
            e.Graphics.DrawString(My.Forms.WelbeRa.disp_STFN_Type(i, k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy38 + K_rowy39) / 2, (K_rowy18 + K_rowy19) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.K_G_Rib_T(i, k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy38 + K_rowy39) / 2, (K_rowy19 + K_rowy20) / 2, stringFormat1)

        End If
        i = 0
        j = 0
        ' Entry 3 uses rows K_rowy20 to K_rowy22.
        k = 2

        ' Entry 3's band runs from 326.6 to 365, so its size and area cells are centred at y =
        ' 345.8.
        If My.Forms.WelbeRa.Calc_Flag(i, k) = 1 Then

            e.Graphics.DrawString((My.Forms.WelbeRa.K_G_Size(i, k, 0)), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy28 + K_rowy29) / 2, (K_rowy20 + K_rowy22) / 2, stringFormat1)
            e.Graphics.DrawString((My.Forms.WelbeRa.K_G_Size(i, k, 1)), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy29 + K_rowy30) / 2, (K_rowy20 + K_rowy22) / 2, stringFormat1)
            e.Graphics.DrawString(Format((My.Forms.WelbeRa.K_G_Size(i, k, 2) / 1000000), My.Forms.WelbeRa.Format3), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy30 + K_rowy31) / 2, (K_rowy20 + K_rowy22) / 2, stringFormat1)

            ' Entry 3's pane lines fall at y = 333, 345.8 and 358.6.
            If (My.Forms.WelbeRa.Num_glass(i, k) = 0) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy20 + dy3 + K_rowy21) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy21 + K_rowy22) / 2, stringFormat1)

            End If
            If (My.Forms.WelbeRa.Num_glass(i, k) = 1) Then
                ' The same "A" or "L" split test, applied to entry 3's first gap code.
                If (My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "L") Then
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy20 + dy3 + K_rowy21) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy21 + K_rowy22) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy34 + K_rowy35) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy20 + dy3 + K_rowy21) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy21 + K_rowy22) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy20 + dy3 + K_rowy21) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy21 + K_rowy22) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy32 + K_rowy33) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy20 + dy3 + K_rowy21) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy21 + K_rowy22) / 2, stringFormat1)
                End If
            End If

            If (My.Forms.WelbeRa.Num_glass(i, k) = 2) Then
                ' For entry 3's three-pane case, only "A" again moves the second pane across the
                ' divider.
                If (My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy20 + dy3 + K_rowy21) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy21 + K_rowy22) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy34 + K_rowy35) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy20 + dy3 + K_rowy21) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy21 + K_rowy22) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy36 + K_rowy37) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy20 + dy3 + K_rowy21) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 2), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy21 + K_rowy22) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy20 + dy3 + K_rowy21) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy21 + K_rowy22) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy32 + K_rowy33) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy20 + dy3 + K_rowy21) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy21 + K_rowy22) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy34 + K_rowy35) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy20 + dy3 + K_rowy21) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 2), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy21 + K_rowy22) / 2, stringFormat1)

                End If
            End If
            ' Four panes fill entry 3's row in the fixed slot order used above.
            If (My.Forms.WelbeRa.Num_glass(i, k) = 3) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy20 + dy3 + K_rowy21) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy21 + K_rowy22) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy32 + K_rowy33) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy20 + dy3 + K_rowy21) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy21 + K_rowy22) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy34 + K_rowy35) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy20 + dy3 + K_rowy21) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 2), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy21 + K_rowy22) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 2), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy36 + K_rowy37) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 3, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy20 + K_rowy21 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 3, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy20 + dy3 + K_rowy21) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 3), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy21 + K_rowy22) / 2, stringFormat1)

            End If
            ' Entry 3's rib type sits at y = (326.6 + 352.2) / 2 = 339.4 and its value at 358.6.
            e.Graphics.DrawString(My.Forms.WelbeRa.disp_STFN_Type(i, k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy38 + K_rowy39) / 2, (K_rowy20 + K_rowy21) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.K_G_Rib_T(i, k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy38 + K_rowy39) / 2, (K_rowy21 + K_rowy22) / 2, stringFormat1)

        End If
        i = 0
        j = 0
        ' Entry 4 uses rows K_rowy22 to K_rowy24.
        k = 3

        ' Entry 4 covers 365 to 403.4 and is centred at y = 384.2.
        If My.Forms.WelbeRa.Calc_Flag(i, k) = 1 Then

            ' Entry 4 passes the first size to DrawString without even the parentheses used in
            ' entries 2 and 3. The implicit conversion is the same.
            e.Graphics.DrawString(My.Forms.WelbeRa.K_G_Size(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy28 + K_rowy29) / 2, (K_rowy22 + K_rowy24) / 2, stringFormat1)
            e.Graphics.DrawString((My.Forms.WelbeRa.K_G_Size(i, k, 1)), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy29 + K_rowy30) / 2, (K_rowy22 + K_rowy24) / 2, stringFormat1)
            e.Graphics.DrawString(Format((My.Forms.WelbeRa.K_G_Size(i, k, 2) / 1000000), My.Forms.WelbeRa.Format3), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy30 + K_rowy31) / 2, (K_rowy22 + K_rowy24) / 2, stringFormat1)

            ' Entry 4's pane lines fall at y = 371.4, 384.2 and 397.
            If (My.Forms.WelbeRa.Num_glass(i, k) = 0) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy22 + dy3 + K_rowy23) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy23 + K_rowy24) / 2, stringFormat1)

            End If
            If (My.Forms.WelbeRa.Num_glass(i, k) = 1) Then
                ' The two-pane split test for entry 4 reads disp_G_G_gap at gap index 0, as for
                ' the earlier entries.
                If (My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "L") Then
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy22 + dy3 + K_rowy23) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy23 + K_rowy24) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy34 + K_rowy35) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy22 + dy3 + K_rowy23) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy23 + K_rowy24) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy22 + dy3 + K_rowy23) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy23 + K_rowy24) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy32 + K_rowy33) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy22 + dy3 + K_rowy23) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy23 + K_rowy24) / 2, stringFormat1)
                End If
            End If

            If (My.Forms.WelbeRa.Num_glass(i, k) = 2) Then
                ' The three-pane split test for entry 4 accepts only "A".
                If (My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy22 + dy3 + K_rowy23) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy23 + K_rowy24) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy34 + K_rowy35) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy22 + dy3 + K_rowy23) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy23 + K_rowy24) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy36 + K_rowy37) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy22 + dy3 + K_rowy23) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 2), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy23 + K_rowy24) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy22 + dy3 + K_rowy23) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy23 + K_rowy24) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy32 + K_rowy33) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy22 + dy3 + K_rowy23) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy23 + K_rowy24) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy34 + K_rowy35) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy22 + dy3 + K_rowy23) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 2), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy23 + K_rowy24) / 2, stringFormat1)

                End If
            End If
            ' Four panes fill entry 4's row in the same order.
            If (My.Forms.WelbeRa.Num_glass(i, k) = 3) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy22 + dy3 + K_rowy23) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy23 + K_rowy24) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy32 + K_rowy33) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy22 + dy3 + K_rowy23) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy23 + K_rowy24) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy34 + K_rowy35) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy22 + dy3 + K_rowy23) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 2), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy23 + K_rowy24) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 2), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy36 + K_rowy37) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 3, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy22 + K_rowy23 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 3, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy22 + dy3 + K_rowy23) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 3), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy23 + K_rowy24) / 2, stringFormat1)

            End If
            ' Entry 4's rib type sits at y = (365 + 390.6) / 2 = 377.8 and its value at 397.
            e.Graphics.DrawString(My.Forms.WelbeRa.disp_STFN_Type(i, k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy38 + K_rowy39) / 2, (K_rowy22 + K_rowy23) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.K_G_Rib_T(i, k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy38 + K_rowy39) / 2, (K_rowy23 + K_rowy24) / 2, stringFormat1)

        End If
        i = 0
        j = 0
        ' Entry 5 uses rows K_rowy24 to K_rowy26. The sheet has only five entries, so a k above 4
        ' is never printed here.
        k = 4

        ' Entry 5 is the last band, 403.4 to 441.8, centred at 422.6. K_rowy26 beneath it is the
        ' table's bottom line.
        If My.Forms.WelbeRa.Calc_Flag(i, k) = 1 Then

            e.Graphics.DrawString(My.Forms.WelbeRa.K_G_Size(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy28 + K_rowy29) / 2, (K_rowy24 + K_rowy26) / 2, stringFormat1)
            e.Graphics.DrawString((My.Forms.WelbeRa.K_G_Size(i, k, 1)), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy29 + K_rowy30) / 2, (K_rowy24 + K_rowy26) / 2, stringFormat1)
            e.Graphics.DrawString(Format((My.Forms.WelbeRa.K_G_Size(i, k, 2) / 1000000), My.Forms.WelbeRa.Format3), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy30 + K_rowy31) / 2, (K_rowy24 + K_rowy26) / 2, stringFormat1)

            ' Entry 5's pane lines fall at y = 409.8, 422.6 and 435.4. The last is 6.4 above the
            ' bottom rule.
            If (My.Forms.WelbeRa.Num_glass(i, k) = 0) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy24 + dy3 + K_rowy25) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy25 + K_rowy26) / 2, stringFormat1)
            End If
            If (My.Forms.WelbeRa.Num_glass(i, k) = 1) Then
                ' The two-pane split test for entry 5.
                If (My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "L") Then
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy24 + dy3 + K_rowy25) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy25 + K_rowy26) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy34 + K_rowy35) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy24 + dy3 + K_rowy25) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy25 + K_rowy26) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy24 + dy3 + K_rowy25) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy25 + K_rowy26) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy32 + K_rowy33) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy24 + dy3 + K_rowy25) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy25 + K_rowy26) / 2, stringFormat1)
                End If
            End If

            If (My.Forms.WelbeRa.Num_glass(i, k) = 2) Then
                ' The three-pane split test for entry 5.
                If (My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "A") Then
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy24 + dy3 + K_rowy25) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy25 + K_rowy26) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy34 + K_rowy35) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy24 + dy3 + K_rowy25) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy25 + K_rowy26) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy36 + K_rowy37) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy24 + dy3 + K_rowy25) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 2), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy25 + K_rowy26) / 2, stringFormat1)
                Else
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy24 + dy3 + K_rowy25) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy25 + K_rowy26) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy32 + K_rowy33) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy24 + dy3 + K_rowy25) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy25 + K_rowy26) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy34 + K_rowy35) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy24 + dy3 + K_rowy25) / 2, stringFormat1)
                    e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 2), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy25 + K_rowy26) / 2, stringFormat1)

                End If
            End If
            ' Four panes fill entry 5's row in the same order.
            If (My.Forms.WelbeRa.Num_glass(i, k) = 3) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy24 + dy3 + K_rowy25) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy31 + K_rowy32) / 2, (K_rowy25 + K_rowy26) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy32 + K_rowy33) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy24 + dy3 + K_rowy25) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy33 + K_rowy34) / 2, (K_rowy25 + K_rowy26) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy34 + K_rowy35) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 2, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy24 + dy3 + K_rowy25) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 2), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy35 + K_rowy36) / 2, (K_rowy25 + K_rowy26) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 2), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy36 + K_rowy37) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 3, 0), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy24 + K_rowy25 - dy3) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 3, 1), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy24 + dy3 + K_rowy25) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 3), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy37 + K_rowy38) / 2, (K_rowy25 + K_rowy26) / 2, stringFormat1)

            End If
            ' Entry 5's rib type sits at y = (403.4 + 429) / 2 = 416.2 and its value at 435.4.
            e.Graphics.DrawString(My.Forms.WelbeRa.disp_STFN_Type(i, k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy38 + K_rowy39) / 2, (K_rowy24 + K_rowy25) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.K_G_Rib_T(i, k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy38 + K_rowy39) / 2, (K_rowy25 + K_rowy26) / 2, stringFormat1)

        End If
        ' The rule at K_rowy14 spans only the size columns and the rule at K_rowy15 only the
        ' make-up columns, so "ガラス寸法" and "ガラス構成" each read as one merged heading. No rules are
        ' drawn at the inner boundaries of an entry, so a pane's name and thickness share one
        ' cell.
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy27, K_rowy13, K_rowy39, K_rowy13)
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy28, K_rowy14, K_rowy31, K_rowy14)
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy31, K_rowy15, K_rowy38, K_rowy15)
        ' The rule at 249.8 closes the heading across every column, so the heading is boxed off
        ' from entry 1 even where the inner heading rules were partial.
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy27, K_rowy16, K_rowy39, K_rowy16)
        ' The entry separators at 288.2, 326.6, 365 and 403.4 follow, one every three pitches.
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy27, K_rowy18, K_rowy39, K_rowy18)
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy27, K_rowy20, K_rowy39, K_rowy20)
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy27, K_rowy22, K_rowy39, K_rowy22)
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy27, K_rowy24, K_rowy39, K_rowy24)
        ' The bottom rule at 441.8 closes entry 5. It and the rest of the grid are drawn whatever
        ' the Calc_Flag values, so an empty table still prints as a grid.
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy27, K_rowy26, K_rowy39, K_rowy26)
        ' The left border runs from 211.4 to 441.8, through the heading as well as the entries.
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy27, K_rowy13, K_rowy27, K_rowy26)
        ' The No. column line at 69.2 also runs the full height, because "No." spans all three
        ' heading pitches.
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy28, K_rowy13, K_rowy28, K_rowy26)
        ' The size sub-columns start at K_rowy14, below their merged heading.
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy29, K_rowy14, K_rowy29, K_rowy26)
        ' The line at 133.2 separates the second size column from the area column.
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy30, K_rowy14, K_rowy30, K_rowy26)
        ' The line at 165.2 starts at the top rule, because it separates the two merged headings
        ' as well as their columns.
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy31, K_rowy13, K_rowy31, K_rowy26)
        ' Only the divider column gets vertical lines, starting under the outdoor and indoor
        ' headings. Pane and gap columns within one side are not ruled.
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy34, K_rowy15, K_rowy34, K_rowy26)
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy35, K_rowy15, K_rowy35, K_rowy26)
        ' The line at 446.8 also starts at the top and separates the make-up block from the rib
        ' column.
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy38, K_rowy13, K_rowy38, K_rowy26)
        ' The right border at 478.8 is the edge that the coefficient table is measured from, 20
        ' further right.
        e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy39, K_rowy13, K_rowy39, K_rowy26)

        Dim K_rowy41 As Single
        ' K_rowy41 = 441.8 + 12.8 = 454.6 is the top of the load table. Under option 1 it is also
        ' the top of the blind picture.
        K_rowy41 = K_rowy26 + rowy3

        Dim K_rowy42 As Single
        ' K_rowy42 = 467.4 ends the zone-title pitch.
        K_rowy42 = K_rowy41 + (1 * rowy4)
        Dim K_rowy43 As Single

        ' K_rowy43 = 480.2 ends the column-name pitch. The pitch after it, to 493, carries no
        ' text.
        K_rowy43 = K_rowy41 + (2 * rowy4)
        Dim K_rowy44 As Single

        ' K_rowy44 = 493 starts the units pitch.
        K_rowy44 = K_rowy41 + (3 * rowy4)
        Dim K_rowy45 As Single

        ' K_rowy45 = 505.8 closes the positive-pressure heading. Entries follow every two pitches,
        ' closing at 531.4, 557, 582.6, 608.2 and 633.8.
        K_rowy45 = K_rowy41 + (4 * rowy4)
        Dim K_rowy46 As Single

        K_rowy46 = K_rowy41 + (5 * rowy4)
        Dim K_rowy47 As Single

        K_rowy47 = K_rowy41 + (6 * rowy4)
        Dim K_rowy48 As Single

        K_rowy48 = K_rowy41 + (7 * rowy4)
        Dim K_rowy49 As Single

        K_rowy49 = K_rowy41 + (8 * rowy4)
        Dim K_rowy50 As Single

        K_rowy50 = K_rowy41 + (9 * rowy4)
        Dim K_rowy51 As Single

        K_rowy51 = K_rowy41 + (10 * rowy4)
        Dim K_rowy52 As Single

        K_rowy52 = K_rowy41 + (11 * rowy4)
        Dim K_rowy53 As Single

        K_rowy53 = K_rowy41 + (12 * rowy4)
        Dim K_rowy54 As Single

        K_rowy54 = K_rowy41 + (13 * rowy4)
        Dim K_rowy55 As Single

        ' K_rowy55 = 633.8 is the bottom of the positive half. The vertical lines of that half
        ' stop here.
        K_rowy55 = K_rowy41 + (14 * rowy4)
        Dim K_rowy56 As Single

        ' K_rowy56 = 646.6 starts the negative half, leaving one open pitch with no lines between
        ' the halves.
        K_rowy56 = K_rowy41 + (15 * rowy4)
        Dim K_rowy57 As Single

        K_rowy57 = K_rowy41 + (16 * rowy4)
        Dim K_rowy58 As Single

        K_rowy58 = K_rowy41 + (17 * rowy4)
        Dim K_rowy59 As Single

        K_rowy59 = K_rowy41 + (18 * rowy4)
        Dim K_rowy60 As Single

        ' K_rowy60 = 697.8 closes the negative heading. Its entries close at 723.4, 749, 774.6,
        ' 800.2 and 825.8.
        K_rowy60 = K_rowy41 + (19 * rowy4)
        Dim K_rowy61 As Single

        K_rowy61 = K_rowy41 + (20 * rowy4)
        Dim K_rowy62 As Single

        K_rowy62 = K_rowy41 + (21 * rowy4)
        Dim K_rowy63 As Single

        K_rowy63 = K_rowy41 + (22 * rowy4)
        Dim K_rowy64 As Single

        K_rowy64 = K_rowy41 + (23 * rowy4)
        Dim K_rowy65 As Single

        K_rowy65 = K_rowy41 + (24 * rowy4)
        Dim K_rowy66 As Single

        K_rowy66 = K_rowy41 + (25 * rowy4)
        Dim K_rowy67 As Single

        K_rowy67 = K_rowy41 + (26 * rowy4)
        Dim K_rowy68 As Single

        K_rowy68 = K_rowy41 + (27 * rowy4)
        Dim K_rowy69 As Single

        K_rowy69 = K_rowy41 + (28 * rowy4)
        Dim K_rowy70 As Single

        ' K_rowy70 = 825.8 is the lowest table line on the page. The notes are positioned from it.
        K_rowy70 = K_rowy41 + (29 * rowy4)
        Dim K_rowy71 As Single

        ' K_rowy71 to K_rowy84 are x positions of the load table's column lines. The No. column
        ' runs from 50 to 69.2, then twelve 38.4-wide columns reach K_rowy84 = 530. Columns 72 to
        ' 76, 76 to 80 and 80 to 84 each hold one pressure zone: design load, allowable load,
        ' judgement and rib width.
        K_rowy71 = name_y + rowy2
        Dim K_rowy72 As Single

        ' K_rowy72 = 69.2, the same as K_rowy28, so both No. columns have the same width and data
        ' starts at the same x in both tables.
        K_rowy72 = K_rowy71 + rowy7
        Dim K_rowy73 As Single

        ' K_rowy73 = 107.6 closes the design-load column of the centre zone.
        K_rowy73 = K_rowy72 + sizey1
        Dim K_rowy74 As Single

        K_rowy74 = K_rowy73 + sizey2
        Dim K_rowy75 As Single

        K_rowy75 = K_rowy74 + sizey3
        Dim K_rowy76 As Single

        ' K_rowy76 = 222.8 closes the centre zone after its four columns: design load, allowable
        ' load, judgement and rib width.
        K_rowy76 = K_rowy75 + sizey4
        Dim K_rowy77 As Single

        K_rowy77 = K_rowy76 + sizey5
        Dim K_rowy78 As Single

        K_rowy78 = K_rowy77 + sizey6
        Dim K_rowy79 As Single

        K_rowy79 = K_rowy78 + sizey7
        Dim K_rowy80 As Single

        ' K_rowy80 = 376.4 is the load table's right edge under option 1. The blind picture is
        ' placed from this x.
        K_rowy80 = K_rowy79 + sizey8
        Dim K_rowy81 As Single

        K_rowy81 = K_rowy80 + sizey9
        Dim K_rowy82 As Single

        K_rowy82 = K_rowy81 + sizey10
        Dim K_rowy83 As Single

        K_rowy83 = K_rowy82 + sizey11
        Dim K_rowy84 As Single

        ' K_rowy84 = 530 is the option 2 right edge, 51.2 past the glass table's 478.8.
        K_rowy84 = K_rowy83 + sizey12
        ' In each half, the title takes the first pitch, the column names the second and the units
        ' the fourth; five entries of two pitches each follow. "No." spans the first four pitches.
        e.Graphics.DrawString("No.", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy71 + K_rowy72) / 2, (K_rowy41 + K_rowy45) / 2, stringFormat1)
        e.Graphics.DrawString("1", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy71 + K_rowy72) / 2, (K_rowy45 + K_rowy47) / 2, stringFormat1)
        e.Graphics.DrawString("2", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy71 + K_rowy72) / 2, (K_rowy47 + K_rowy49) / 2, stringFormat1)
        e.Graphics.DrawString("3", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy71 + K_rowy72) / 2, (K_rowy49 + K_rowy51) / 2, stringFormat1)
        e.Graphics.DrawString("4", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy71 + K_rowy72) / 2, (K_rowy51 + K_rowy53) / 2, stringFormat1)
        e.Graphics.DrawString("5", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy71 + K_rowy72) / 2, (K_rowy53 + K_rowy55) / 2, stringFormat1)
        ' The lower half repeats the numbering: "No." at (646.6 + 697.8) / 2 = 672.2 and entry 1
        ' at 710.6.
        e.Graphics.DrawString("No.", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy71 + K_rowy72) / 2, (K_rowy56 + K_rowy60) / 2, stringFormat1)
        e.Graphics.DrawString("1", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy71 + K_rowy72) / 2, (K_rowy60 + K_rowy62) / 2, stringFormat1)
        e.Graphics.DrawString("2", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy71 + K_rowy72) / 2, (K_rowy62 + K_rowy64) / 2, stringFormat1)
        e.Graphics.DrawString("3", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy71 + K_rowy72) / 2, (K_rowy64 + K_rowy66) / 2, stringFormat1)
        e.Graphics.DrawString("4", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy71 + K_rowy72) / 2, (K_rowy66 + K_rowy68) / 2, stringFormat1)
        e.Graphics.DrawString("5", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy71 + K_rowy72) / 2, (K_rowy68 + K_rowy70) / 2, stringFormat1)

        ' The centre-zone title spans four columns, 69.2 to 222.8, and is centred at x = 146, y =
        ' 461 in the first pitch.
        e.Graphics.DrawString("正圧（中央部）", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy76) / 2, (K_rowy41 + K_rowy42) / 2, stringFormat1)
        ' The second title depends on the option: a corner zone for option 1, two numbered zones
        ' for option 2. With any other value only the centre title appears.
        If (My.Forms.WelbeRa.OptSelected_No = 1) Then
            e.Graphics.DrawString("正圧（隅角部）", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy80) / 2, (K_rowy41 + K_rowy42) / 2, stringFormat1)
        ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
            e.Graphics.DrawString("正圧（部位I）", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy80) / 2, (K_rowy41 + K_rowy42) / 2, stringFormat1)
            e.Graphics.DrawString("正圧（部位II）", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy80 + K_rowy84) / 2, (K_rowy41 + K_rowy42) / 2, stringFormat1)
        End If


        ' The column names sit in the second pitch, at y = (467.4 + 480.2) / 2 = 473.8.
        e.Graphics.DrawString("設計荷重", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy42 + K_rowy43) / 2, stringFormat1)
        e.Graphics.DrawString("許容荷重", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy73 + K_rowy74) / 2, (K_rowy42 + K_rowy43) / 2, stringFormat1)
        e.Graphics.DrawString("判定", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy74 + K_rowy75) / 2, (K_rowy42 + K_rowy43) / 2, stringFormat1)
        e.Graphics.DrawString("リブ幅", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy75 + K_rowy76) / 2, (K_rowy42 + K_rowy43) / 2, stringFormat1)
        ' The second zone's four names are drawn for every option value, even though its title and
        ' grid appear only for options 1 and 2.
        e.Graphics.DrawString("設計荷重", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy42 + K_rowy43) / 2, stringFormat1)
        e.Graphics.DrawString("許容荷重", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy77 + K_rowy78) / 2, (K_rowy42 + K_rowy43) / 2, stringFormat1)
        e.Graphics.DrawString("判定", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy78 + K_rowy79) / 2, (K_rowy42 + K_rowy43) / 2, stringFormat1)
        e.Graphics.DrawString("リブ幅", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy79 + K_rowy80) / 2, (K_rowy42 + K_rowy43) / 2, stringFormat1)

        ' The third zone's names are drawn only for option 2, matching its title, values and grid.
        If (My.Forms.WelbeRa.OptSelected_No = 2) Then
            e.Graphics.DrawString("設計荷重", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy80 + K_rowy81) / 2, (K_rowy42 + K_rowy43) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy81 + K_rowy82) / 2, (K_rowy42 + K_rowy43) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy82 + K_rowy83) / 2, (K_rowy42 + K_rowy43) / 2, stringFormat1)
            e.Graphics.DrawString("リブ幅", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy83 + K_rowy84) / 2, (K_rowy42 + K_rowy43) / 2, stringFormat1)
        End If

        ' The superscript "2" again; 3 * dy shifts it past the wider "[N/m  ]" text.
        e.Graphics.DrawString("[N/m  ]", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy44 + K_rowy45) / 2, stringFormat1)
        ' This superscript lands at x = (69.2 + 107.6) / 2 + 7.68 = 96.08 and y = (493 + 505.8) /
        ' 2 − 1.92 = 497.48.
        e.Graphics.DrawString("2", New Font(MojiFont, JikuFontsmall), Brushes.Black, (K_rowy72 + K_rowy73) / 2 + (3 * dy), (K_rowy44 + K_rowy45) / 2 + dx, stringFormat1)
        e.Graphics.DrawString("[N/m  ]", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy73 + K_rowy74) / 2, (K_rowy44 + K_rowy45) / 2, stringFormat1)
        e.Graphics.DrawString("2", New Font(MojiFont, JikuFontsmall), Brushes.Black, (K_rowy73 + K_rowy74) / 2 + (3 * dy), (K_rowy44 + K_rowy45) / 2 + dx, stringFormat1)
        ' The judgement column gets no unit, and the rib-width column gets [mm].
        e.Graphics.DrawString("[mm]", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy75 + K_rowy76) / 2, (K_rowy44 + K_rowy45) / 2, stringFormat1)
        e.Graphics.DrawString("[N/m  ]", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy44 + K_rowy45) / 2, stringFormat1)
        e.Graphics.DrawString("2", New Font(MojiFont, JikuFontsmall), Brushes.Black, (K_rowy76 + K_rowy77) / 2 + (3 * dy), (K_rowy44 + K_rowy45) / 2 + dx, stringFormat1)
        e.Graphics.DrawString("[N/m  ]", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy77 + K_rowy78) / 2, (K_rowy44 + K_rowy45) / 2, stringFormat1)
        e.Graphics.DrawString("2", New Font(MojiFont, JikuFontsmall), Brushes.Black, (K_rowy77 + K_rowy78) / 2 + (3 * dy), (K_rowy44 + K_rowy45) / 2 + dx, stringFormat1)
        e.Graphics.DrawString("[mm]", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy79 + K_rowy80) / 2, (K_rowy44 + K_rowy45) / 2, stringFormat1)
        If (My.Forms.WelbeRa.OptSelected_No = 2) Then
            e.Graphics.DrawString("[N/m  ]", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy80 + K_rowy81) / 2, (K_rowy44 + K_rowy45) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(MojiFont, JikuFontsmall), Brushes.Black, (K_rowy80 + K_rowy81) / 2 + (3 * dy), (K_rowy44 + K_rowy45) / 2 + dx, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy81 + K_rowy82) / 2, (K_rowy44 + K_rowy45) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(MojiFont, JikuFontsmall), Brushes.Black, (K_rowy81 + K_rowy82) / 2 + (3 * dy), (K_rowy44 + K_rowy45) / 2 + dx, stringFormat1)
            e.Graphics.DrawString("[mm]", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy83 + K_rowy84) / 2, (K_rowy44 + K_rowy45) / 2, stringFormat1)
        End If
        ' The negative-pressure heading repeats the positive one 15 pitches, or 192, lower. Its
        ' title pitch runs from 646.6 to 659.4.
        e.Graphics.DrawString("負圧（中央部）", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy76) / 2, (K_rowy56 + K_rowy57) / 2, stringFormat1)
        ' The second title follows the same option rule as in the positive half.
        If (My.Forms.WelbeRa.OptSelected_No = 1) Then
            e.Graphics.DrawString("負圧（隅角部）", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy80) / 2, (K_rowy56 + K_rowy57) / 2, stringFormat1)
        ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
            e.Graphics.DrawString("負圧（部位I）", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy80) / 2, (K_rowy56 + K_rowy57) / 2, stringFormat1)
            e.Graphics.DrawString("負圧（部位II）", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy80 + K_rowy84) / 2, (K_rowy56 + K_rowy57) / 2, stringFormat1)
        End If
        ' The negative column names are centred at y = (659.4 + 672.2) / 2 = 665.8.
        e.Graphics.DrawString("設計荷重", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy57 + K_rowy58) / 2, stringFormat1)
        e.Graphics.DrawString("許容荷重", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy73 + K_rowy74) / 2, (K_rowy57 + K_rowy58) / 2, stringFormat1)
        e.Graphics.DrawString("判定", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy74 + K_rowy75) / 2, (K_rowy57 + K_rowy58) / 2, stringFormat1)
        e.Graphics.DrawString("リブ幅", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy75 + K_rowy76) / 2, (K_rowy57 + K_rowy58) / 2, stringFormat1)
        e.Graphics.DrawString("設計荷重", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy57 + K_rowy58) / 2, stringFormat1)
        e.Graphics.DrawString("許容荷重", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy77 + K_rowy78) / 2, (K_rowy57 + K_rowy58) / 2, stringFormat1)
        e.Graphics.DrawString("判定", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy78 + K_rowy79) / 2, (K_rowy57 + K_rowy58) / 2, stringFormat1)
        e.Graphics.DrawString("リブ幅", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy79 + K_rowy80) / 2, (K_rowy57 + K_rowy58) / 2, stringFormat1)
        If (My.Forms.WelbeRa.OptSelected_No = 2) Then
            e.Graphics.DrawString("設計荷重", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy80 + K_rowy81) / 2, (K_rowy57 + K_rowy58) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy81 + K_rowy82) / 2, (K_rowy57 + K_rowy58) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy82 + K_rowy83) / 2, (K_rowy57 + K_rowy58) / 2, stringFormat1)
            e.Graphics.DrawString("リブ幅", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy83 + K_rowy84) / 2, (K_rowy57 + K_rowy58) / 2, stringFormat1)

        End If

        ' The negative units sit in the fourth pitch, at y = (685 + 697.8) / 2 = 691.4.
        e.Graphics.DrawString("[N/m  ]", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy59 + K_rowy60) / 2, stringFormat1)
        e.Graphics.DrawString("2", New Font(MojiFont, JikuFontsmall), Brushes.Black, (K_rowy72 + K_rowy73) / 2 + (3 * dy), (K_rowy59 + K_rowy60) / 2 + dx, stringFormat1)
        e.Graphics.DrawString("[N/m  ]", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy73 + K_rowy74) / 2, (K_rowy59 + K_rowy60) / 2, stringFormat1)
        e.Graphics.DrawString("2", New Font(MojiFont, JikuFontsmall), Brushes.Black, (K_rowy73 + K_rowy74) / 2 + (3 * dy), (K_rowy59 + K_rowy60) / 2 + dx, stringFormat1)
        e.Graphics.DrawString("[mm]", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy75 + K_rowy76) / 2, (K_rowy59 + K_rowy60) / 2, stringFormat1)
        e.Graphics.DrawString("[N/m  ]", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy59 + K_rowy60) / 2, stringFormat1)
        e.Graphics.DrawString("2", New Font(MojiFont, JikuFontsmall), Brushes.Black, (K_rowy76 + K_rowy77) / 2 + (3 * dy), (K_rowy59 + K_rowy60) / 2 + dx, stringFormat1)
        e.Graphics.DrawString("[N/m  ]", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy77 + K_rowy78) / 2, (K_rowy59 + K_rowy60) / 2, stringFormat1)
        e.Graphics.DrawString("2", New Font(MojiFont, JikuFontsmall), Brushes.Black, (K_rowy77 + K_rowy78) / 2 + (3 * dy), (K_rowy59 + K_rowy60) / 2 + dx, stringFormat1)
        e.Graphics.DrawString("[mm]", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy79 + K_rowy80) / 2, (K_rowy59 + K_rowy60) / 2, stringFormat1)
        If (My.Forms.WelbeRa.OptSelected_No = 2) Then
            e.Graphics.DrawString("[N/m  ]", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy80 + K_rowy81) / 2, (K_rowy59 + K_rowy60) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(MojiFont, JikuFontsmall), Brushes.Black, (K_rowy80 + K_rowy81) / 2 + (3 * dy), (K_rowy59 + K_rowy60) / 2 + dx, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy81 + K_rowy82) / 2, (K_rowy59 + K_rowy60) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(MojiFont, JikuFontsmall), Brushes.Black, (K_rowy81 + K_rowy82) / 2 + (3 * dy), (K_rowy59 + K_rowy60) / 2 + dx, stringFormat1)
            e.Graphics.DrawString("[mm]", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy83 + K_rowy84) / 2, (K_rowy59 + K_rowy60) / 2, stringFormat1)
        End If

        i = 0
        j = 0
        ' k restarts at 0 for the load-table pass, because the glass-table pass left it at 4.
        k = 0
        ' Entry 1's load values use the same Calc_Flag test as its glass row, and nothing in
        ' between changes that flag. Both tables therefore show the same set of entries.
        If My.Forms.WelbeRa.Calc_Flag(i, k) = 1 Then
            ' iin is not declared in this method either, so each assignment also changes shared
            ' state. It picks the pressure case: 0 to 2 for the positive zones and 3 to 5 for the
            ' negative zones, in the same column order.
            iin = 0
            ' If OptSelected_No is neither 1 nor 2, no design load is drawn. The allowable load,
            ' judgement and rib width for iin 0, 1, 3 and 4 still print.
            If (My.Forms.WelbeRa.OptSelected_No = 1) Then
                ' Option 1 design loads are stored per entry and indexed by k. Option 2 uses the
                ' single values SC_P, S1_P and so on, so every option 2 entry prints the same
                ' design load.
                e.Graphics.DrawString(My.Forms.WelbeRa.pC_P(k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy45 + K_rowy47) / 2, stringFormat1)
            ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
                ' Under option 2 the centre-zone design load is drawn at x = 88.4, y = 518.6.
                e.Graphics.DrawString(My.Forms.WelbeRa.SC_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy45 + K_rowy47) / 2, stringFormat1)
            End If

            ' The second index is fixed at 0 for every lookup on this page.
            e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy73 + K_rowy74) / 2, (K_rowy45 + K_rowy47) / 2, stringFormat1)
            ' The judgement is centred in its column, at x = (146 + 184.4) / 2 = 165.2.
            e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy74 + K_rowy75) / 2, (K_rowy45 + K_rowy47) / 2, stringFormat1)
            ' The rib width goes at x = (184.4 + 222.8) / 2 = 203.6, the last cell of the centre
            ' zone.
            e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy75 + K_rowy76) / 2, (K_rowy45 + K_rowy47) / 2, stringFormat1)
            ' iin = 1 moves to the second zone's four columns, 222.8 to 376.4.
            iin = 1
            If (My.Forms.WelbeRa.OptSelected_No = 1) Then
                ' p1_P is indexed by k like pC_P, so option 1 prints a separate second-zone design
                ' load for each entry.
                e.Graphics.DrawString(My.Forms.WelbeRa.p1_P(k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy45 + K_rowy47) / 2, stringFormat1)
            ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.S1_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy45 + K_rowy47) / 2, stringFormat1)
            End If

            e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy77 + K_rowy78) / 2, (K_rowy45 + K_rowy47) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy78 + K_rowy79) / 2, (K_rowy45 + K_rowy47) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy79 + K_rowy80) / 2, (K_rowy45 + K_rowy47) / 2, stringFormat1)
            ' iin = 2 and the third zone, 376.4 to 530, are used only under option 2.
            If (My.Forms.WelbeRa.OptSelected_No = 2) Then
                iin = 2

                e.Graphics.DrawString(My.Forms.WelbeRa.S2_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy80 + K_rowy81) / 2, (K_rowy45 + K_rowy47) / 2, stringFormat1)

                e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy81 + K_rowy82) / 2, (K_rowy45 + K_rowy47) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy82 + K_rowy83) / 2, (K_rowy45 + K_rowy47) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy83 + K_rowy84) / 2, (K_rowy45 + K_rowy47) / 2, stringFormat1)
            End If
            ' Negative-pressure values go in the lower half. Entry 1 sits at K_rowy60 to K_rowy62,
            ' fifteen pitches below its positive-pressure row.
            iin = 3
            If (My.Forms.WelbeRa.OptSelected_No = 1) Then
                ' Option 1 negative design loads come from nC_P and n1_P, indexed by k, in place
                ' of pC_P and p1_P.
                e.Graphics.DrawString(My.Forms.WelbeRa.nC_P(k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy60 + K_rowy62) / 2, stringFormat1)
            ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
                ' Option 2 negative design loads come from the single values HC_P, H1_P and H2_P.
                e.Graphics.DrawString(My.Forms.WelbeRa.HC_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy60 + K_rowy62) / 2, stringFormat1)
            End If

            ' The same allowable-load, judgement and rib-width columns are read again at iin = 3
            ' and drawn at y = (697.8 + 723.4) / 2 = 710.6.
            e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy73 + K_rowy74) / 2, (K_rowy60 + K_rowy62) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy74 + K_rowy75) / 2, (K_rowy60 + K_rowy62) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy75 + K_rowy76) / 2, (K_rowy60 + K_rowy62) / 2, stringFormat1)
            iin = 4
            If (My.Forms.WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.n1_P(k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy60 + K_rowy62) / 2, stringFormat1)
            ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.H1_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy60 + K_rowy62) / 2, stringFormat1)
            End If

            e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy77 + K_rowy78) / 2, (K_rowy60 + K_rowy62) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy78 + K_rowy79) / 2, (K_rowy60 + K_rowy62) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy79 + K_rowy80) / 2, (K_rowy60 + K_rowy62) / 2, stringFormat1)
            ' iin = 5 fills the third zone of the negative half, again only for option 2.
            If (My.Forms.WelbeRa.OptSelected_No = 2) Then
                iin = 5

                e.Graphics.DrawString(My.Forms.WelbeRa.H2_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy80 + K_rowy81) / 2, (K_rowy60 + K_rowy62) / 2, stringFormat1)

                e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy81 + K_rowy82) / 2, (K_rowy60 + K_rowy62) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy82 + K_rowy83) / 2, (K_rowy60 + K_rowy62) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy83 + K_rowy84) / 2, (K_rowy60 + K_rowy62) / 2, stringFormat1)
            End If
        End If
        i = 0
        j = 0
        ' Entry 2: positive row K_rowy47 to K_rowy49, negative row K_rowy62 to K_rowy64.
        k = 1

        ' Entry 2's values go at y = (531.4 + 557) / 2 = 544.2 in the positive half and (723.4 +
        ' 749) / 2 = 736.2 in the negative half.
        If My.Forms.WelbeRa.Calc_Flag(i, k) = 1 Then
            ' iin restarts at 0 for each entry, so every entry reads the same six pressure cases
            ' in the same order.
            iin = 0
            If (My.Forms.WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.pC_P(k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy47 + K_rowy49) / 2, stringFormat1)
            ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.SC_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy47 + K_rowy49) / 2, stringFormat1)
            End If

            e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy73 + K_rowy74) / 2, (K_rowy47 + K_rowy49) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy74 + K_rowy75) / 2, (K_rowy47 + K_rowy49) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy75 + K_rowy76) / 2, (K_rowy47 + K_rowy49) / 2, stringFormat1)
            iin = 1
            If (My.Forms.WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.p1_P(k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy47 + K_rowy49) / 2, stringFormat1)
            ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.S1_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy47 + K_rowy49) / 2, stringFormat1)
            End If

            e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy77 + K_rowy78) / 2, (K_rowy47 + K_rowy49) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy78 + K_rowy79) / 2, (K_rowy47 + K_rowy49) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy79 + K_rowy80) / 2, (K_rowy47 + K_rowy49) / 2, stringFormat1)
            If (My.Forms.WelbeRa.OptSelected_No = 2) Then
                iin = 2

                e.Graphics.DrawString(My.Forms.WelbeRa.S2_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy80 + K_rowy81) / 2, (K_rowy47 + K_rowy49) / 2, stringFormat1)

                e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy81 + K_rowy82) / 2, (K_rowy47 + K_rowy49) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy82 + K_rowy83) / 2, (K_rowy47 + K_rowy49) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy83 + K_rowy84) / 2, (K_rowy47 + K_rowy49) / 2, stringFormat1)
            End If

            ' iin = 3 starts entry 2's negative-pressure half, 192 below its positive row.
            iin = 3
            If (My.Forms.WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.nC_P(k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy62 + K_rowy64) / 2, stringFormat1)
            ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.HC_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy62 + K_rowy64) / 2, stringFormat1)
            End If

            e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy73 + K_rowy74) / 2, (K_rowy62 + K_rowy64) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy74 + K_rowy75) / 2, (K_rowy62 + K_rowy64) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy75 + K_rowy76) / 2, (K_rowy62 + K_rowy64) / 2, stringFormat1)
            iin = 4
            If (My.Forms.WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.n1_P(k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy62 + K_rowy64) / 2, stringFormat1)
            ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.H1_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy62 + K_rowy64) / 2, stringFormat1)
            End If

            e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy77 + K_rowy78) / 2, (K_rowy62 + K_rowy64) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy78 + K_rowy79) / 2, (K_rowy62 + K_rowy64) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy79 + K_rowy80) / 2, (K_rowy62 + K_rowy64) / 2, stringFormat1)
            If (My.Forms.WelbeRa.OptSelected_No = 2) Then
                iin = 5

                e.Graphics.DrawString(My.Forms.WelbeRa.H2_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy80 + K_rowy81) / 2, (K_rowy62 + K_rowy64) / 2, stringFormat1)

                e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy81 + K_rowy82) / 2, (K_rowy62 + K_rowy64) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy82 + K_rowy83) / 2, (K_rowy62 + K_rowy64) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy83 + K_rowy84) / 2, (K_rowy62 + K_rowy64) / 2, stringFormat1)
            End If
        End If
        i = 0
        j = 0
        ' Entry 3: positive row K_rowy49 to K_rowy51, negative row K_rowy64 to K_rowy66.
        k = 2

        ' Entry 3's values go at y = 569.8 in the positive half and 761.8 in the negative half.
        If My.Forms.WelbeRa.Calc_Flag(i, k) = 1 Then
            iin = 0
            If (My.Forms.WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.pC_P(k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy49 + K_rowy51) / 2, stringFormat1)
            ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.SC_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy49 + K_rowy51) / 2, stringFormat1)
            End If

            e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy73 + K_rowy74) / 2, (K_rowy49 + K_rowy51) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy74 + K_rowy75) / 2, (K_rowy49 + K_rowy51) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy75 + K_rowy76) / 2, (K_rowy49 + K_rowy51) / 2, stringFormat1)
            iin = 1
            If (My.Forms.WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.p1_P(k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy49 + K_rowy51) / 2, stringFormat1)
            ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.S1_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy49 + K_rowy51) / 2, stringFormat1)
            End If

            e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy77 + K_rowy78) / 2, (K_rowy49 + K_rowy51) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy78 + K_rowy79) / 2, (K_rowy49 + K_rowy51) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy79 + K_rowy80) / 2, (K_rowy49 + K_rowy51) / 2, stringFormat1)
            If (My.Forms.WelbeRa.OptSelected_No = 2) Then
                iin = 2

                e.Graphics.DrawString(My.Forms.WelbeRa.S2_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy80 + K_rowy81) / 2, (K_rowy49 + K_rowy51) / 2, stringFormat1)

                e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy81 + K_rowy82) / 2, (K_rowy49 + K_rowy51) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy82 + K_rowy83) / 2, (K_rowy49 + K_rowy51) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy83 + K_rowy84) / 2, (K_rowy49 + K_rowy51) / 2, stringFormat1)
            End If

            ' Entry 3's negative cases are drawn between 749 and 774.6.
            iin = 3
            If (My.Forms.WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.nC_P(k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy64 + K_rowy66) / 2, stringFormat1)
            ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.HC_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy64 + K_rowy66) / 2, stringFormat1)
            End If

            e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy73 + K_rowy74) / 2, (K_rowy64 + K_rowy66) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy74 + K_rowy75) / 2, (K_rowy64 + K_rowy66) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy75 + K_rowy76) / 2, (K_rowy64 + K_rowy66) / 2, stringFormat1)
            iin = 4
            If (My.Forms.WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.n1_P(k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy64 + K_rowy66) / 2, stringFormat1)
            ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.H1_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy64 + K_rowy66) / 2, stringFormat1)
            End If
            e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy77 + K_rowy78) / 2, (K_rowy64 + K_rowy66) / 2, stringFormat1)

            e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy78 + K_rowy79) / 2, (K_rowy64 + K_rowy66) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy79 + K_rowy80) / 2, (K_rowy64 + K_rowy66) / 2, stringFormat1)
            If (My.Forms.WelbeRa.OptSelected_No = 2) Then
                iin = 5

                e.Graphics.DrawString(My.Forms.WelbeRa.H2_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy80 + K_rowy81) / 2, (K_rowy64 + K_rowy66) / 2, stringFormat1)

                e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy81 + K_rowy82) / 2, (K_rowy64 + K_rowy66) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy82 + K_rowy83) / 2, (K_rowy64 + K_rowy66) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy83 + K_rowy84) / 2, (K_rowy64 + K_rowy66) / 2, stringFormat1)

            End If
        End If
        i = 0
        j = 0
        ' Entry 4: positive row K_rowy51 to K_rowy53, negative row K_rowy66 to K_rowy68.
        k = 3

        ' Entry 4's values go at y = 595.4 in the positive half and 787.4 in the negative half.
        If My.Forms.WelbeRa.Calc_Flag(i, k) = 1 Then
            iin = 0
            If (My.Forms.WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.pC_P(k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy51 + K_rowy53) / 2, stringFormat1)

            ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.SC_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy51 + K_rowy53) / 2, stringFormat1)
            End If

            e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy73 + K_rowy74) / 2, (K_rowy51 + K_rowy53) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy74 + K_rowy75) / 2, (K_rowy51 + K_rowy53) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy75 + K_rowy76) / 2, (K_rowy51 + K_rowy53) / 2, stringFormat1)
            iin = 1
            If (My.Forms.WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.p1_P(k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy51 + K_rowy53) / 2, stringFormat1)
            ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.S1_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy51 + K_rowy53) / 2, stringFormat1)
            End If

            e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy77 + K_rowy78) / 2, (K_rowy51 + K_rowy53) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy78 + K_rowy79) / 2, (K_rowy51 + K_rowy53) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy79 + K_rowy80) / 2, (K_rowy51 + K_rowy53) / 2, stringFormat1)
            If (My.Forms.WelbeRa.OptSelected_No = 2) Then
                iin = 2

                e.Graphics.DrawString(My.Forms.WelbeRa.S2_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy80 + K_rowy81) / 2, (K_rowy51 + K_rowy53) / 2, stringFormat1)

                e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy81 + K_rowy82) / 2, (K_rowy51 + K_rowy53) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy82 + K_rowy83) / 2, (K_rowy51 + K_rowy53) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy83 + K_rowy84) / 2, (K_rowy51 + K_rowy53) / 2, stringFormat1)
            End If

            ' Entry 4's negative cases are drawn between 774.6 and 800.2.
            iin = 3
            If (My.Forms.WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.nC_P(k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy66 + K_rowy68) / 2, stringFormat1)

            ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.HC_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy66 + K_rowy68) / 2, stringFormat1)
            End If

            e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy73 + K_rowy74) / 2, (K_rowy66 + K_rowy68) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy74 + K_rowy75) / 2, (K_rowy66 + K_rowy68) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy75 + K_rowy76) / 2, (K_rowy66 + K_rowy68) / 2, stringFormat1)
            iin = 4
            If (My.Forms.WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.n1_P(k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy66 + K_rowy68) / 2, stringFormat1)
            ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.H1_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy66 + K_rowy68) / 2, stringFormat1)
            End If

            e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy77 + K_rowy78) / 2, (K_rowy66 + K_rowy68) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy78 + K_rowy79) / 2, (K_rowy66 + K_rowy68) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy79 + K_rowy80) / 2, (K_rowy66 + K_rowy68) / 2, stringFormat1)
            If (My.Forms.WelbeRa.OptSelected_No = 2) Then
                iin = 5

                e.Graphics.DrawString(My.Forms.WelbeRa.H2_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy80 + K_rowy81) / 2, (K_rowy66 + K_rowy68) / 2, stringFormat1)

                e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy81 + K_rowy82) / 2, (K_rowy66 + K_rowy68) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy82 + K_rowy83) / 2, (K_rowy66 + K_rowy68) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy83 + K_rowy84) / 2, (K_rowy66 + K_rowy68) / 2, stringFormat1)
            End If

        End If
        i = 0
        j = 0
        ' Entry 5: positive row K_rowy53 to K_rowy55, negative row K_rowy68 to K_rowy70.
        k = 4

        ' Entry 5's values go at y = 621 and 813, the last rows of each half.
        If My.Forms.WelbeRa.Calc_Flag(i, k) = 1 Then
            iin = 0
            If (My.Forms.WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.pC_P(k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy53 + K_rowy55) / 2, stringFormat1)

            ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.SC_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy53 + K_rowy55) / 2, stringFormat1)
            End If

            e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy73 + K_rowy74) / 2, (K_rowy53 + K_rowy55) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy74 + K_rowy75) / 2, (K_rowy53 + K_rowy55) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy75 + K_rowy76) / 2, (K_rowy53 + K_rowy55) / 2, stringFormat1)
            iin = 1
            If (My.Forms.WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.p1_P(k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy53 + K_rowy55) / 2, stringFormat1)
            ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.S1_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy53 + K_rowy55) / 2, stringFormat1)
            End If

            e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy77 + K_rowy78) / 2, (K_rowy53 + K_rowy55) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy78 + K_rowy79) / 2, (K_rowy53 + K_rowy55) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy79 + K_rowy80) / 2, (K_rowy53 + K_rowy55) / 2, stringFormat1)
            If (My.Forms.WelbeRa.OptSelected_No = 2) Then
                iin = 2

                e.Graphics.DrawString(My.Forms.WelbeRa.S2_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy80 + K_rowy81) / 2, (K_rowy53 + K_rowy55) / 2, stringFormat1)

                e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy81 + K_rowy82) / 2, (K_rowy53 + K_rowy55) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy82 + K_rowy83) / 2, (K_rowy53 + K_rowy55) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy83 + K_rowy84) / 2, (K_rowy53 + K_rowy55) / 2, stringFormat1)
            End If

            ' Entry 5's negative cases fill the bottom row, 800.2 to 825.8.
            iin = 3
            If (My.Forms.WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.nC_P(k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy68 + K_rowy70) / 2, stringFormat1)

            ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.HC_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy72 + K_rowy73) / 2, (K_rowy68 + K_rowy70) / 2, stringFormat1)
            End If

            e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy73 + K_rowy74) / 2, (K_rowy68 + K_rowy70) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy74 + K_rowy75) / 2, (K_rowy68 + K_rowy70) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy75 + K_rowy76) / 2, (K_rowy68 + K_rowy70) / 2, stringFormat1)
            iin = 4
            If (My.Forms.WelbeRa.OptSelected_No = 1) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.n1_P(k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy68 + K_rowy70) / 2, stringFormat1)
            ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
                e.Graphics.DrawString(My.Forms.WelbeRa.H1_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy76 + K_rowy77) / 2, (K_rowy68 + K_rowy70) / 2, stringFormat1)
            End If

            e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy77 + K_rowy78) / 2, (K_rowy68 + K_rowy70) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy78 + K_rowy79) / 2, (K_rowy68 + K_rowy70) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy79 + K_rowy80) / 2, (K_rowy68 + K_rowy70) / 2, stringFormat1)
            If (My.Forms.WelbeRa.OptSelected_No = 2) Then
                iin = 5

                e.Graphics.DrawString(My.Forms.WelbeRa.H2_P, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy80 + K_rowy81) / 2, (K_rowy68 + K_rowy70) / 2, stringFormat1)

                e.Graphics.DrawString(My.Forms.WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy81 + K_rowy82) / 2, (K_rowy68 + K_rowy70) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.AvailJudge(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy82 + K_rowy83) / 2, (K_rowy68 + K_rowy70) / 2, stringFormat1)
                e.Graphics.DrawString(My.Forms.WelbeRa.STFN_W(i, 0, k, iin), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy83 + K_rowy84) / 2, (K_rowy68 + K_rowy70) / 2, stringFormat1)
            End If
        End If


        ' The grid's right edge follows the zone count: K_rowy80 for option 1 and K_rowy84 for
        ' option 2. With any other option, no load table lines are drawn. The rules at K_rowy42
        ' and K_rowy57 start at K_rowy72, so the No. cell stays open across the heading rows. No
        ' rules are drawn at 43, 44, 58 or 59, so the names, the blank pitch and the units form
        ' one heading cell per column.
        If (My.Forms.WelbeRa.OptSelected_No = 1) Then
            ' Option 1's top rule at 454.6 spans 50 to 376.4.
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy41, K_rowy80, K_rowy41)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy72, K_rowy42, K_rowy80, K_rowy42)
            ' The rule at 505.8 closes the heading across every column, the No. cell included.
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy45, K_rowy80, K_rowy45)
            ' The entry separators follow at 531.4, 557, 582.6 and 608.2.
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy47, K_rowy80, K_rowy47)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy49, K_rowy80, K_rowy49)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy51, K_rowy80, K_rowy51)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy53, K_rowy80, K_rowy53)
            ' The rule at 633.8 closes the positive half. The next rule, at 646.6, opens the
            ' negative half one pitch lower.
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy55, K_rowy80, K_rowy55)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy56, K_rowy80, K_rowy56)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy72, K_rowy57, K_rowy80, K_rowy57)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy60, K_rowy80, K_rowy60)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy62, K_rowy80, K_rowy62)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy64, K_rowy80, K_rowy64)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy66, K_rowy80, K_rowy66)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy68, K_rowy80, K_rowy68)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy70, K_rowy80, K_rowy70)
            ' Vertical lines are drawn per half, so the gap between K_rowy55 and K_rowy56 stays
            ' open. The inner column lines of each zone start at K_rowy42, so the zone title spans
            ' its four columns.
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy41, K_rowy71, K_rowy55)
            ' The line at 69.2 starts at the top, 454.6, so it closes the No. cell through the
            ' heading too.
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy72, K_rowy41, K_rowy72, K_rowy55)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy73, K_rowy42, K_rowy73, K_rowy55)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy74, K_rowy42, K_rowy74, K_rowy55)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy75, K_rowy42, K_rowy75, K_rowy55)
            ' The zone border at 222.8 also starts at the top, so it divides the two zone titles.
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy76, K_rowy41, K_rowy76, K_rowy55)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy77, K_rowy42, K_rowy77, K_rowy55)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy78, K_rowy42, K_rowy78, K_rowy55)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy79, K_rowy42, K_rowy79, K_rowy55)
            ' The right border at 376.4 is the edge the blind picture is measured from.
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy80, K_rowy41, K_rowy80, K_rowy55)

            ' The lower half's lines run from 646.6 to 825.8, starting at the same rows as the
            ' upper half's.
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy56, K_rowy71, K_rowy70)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy72, K_rowy56, K_rowy72, K_rowy70)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy73, K_rowy57, K_rowy73, K_rowy70)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy74, K_rowy57, K_rowy74, K_rowy70)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy75, K_rowy57, K_rowy75, K_rowy70)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy76, K_rowy56, K_rowy76, K_rowy70)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy77, K_rowy57, K_rowy77, K_rowy70)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy78, K_rowy57, K_rowy78, K_rowy70)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy79, K_rowy57, K_rowy79, K_rowy70)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy80, K_rowy56, K_rowy80, K_rowy70)

        ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then
            ' Option 2 draws the same rules, extended to 530.
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy41, K_rowy84, K_rowy41)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy72, K_rowy42, K_rowy84, K_rowy42)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy45, K_rowy84, K_rowy45)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy47, K_rowy84, K_rowy47)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy49, K_rowy84, K_rowy49)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy51, K_rowy84, K_rowy51)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy53, K_rowy84, K_rowy53)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy55, K_rowy84, K_rowy55)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy56, K_rowy84, K_rowy56)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy72, K_rowy57, K_rowy84, K_rowy57)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy60, K_rowy84, K_rowy60)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy62, K_rowy84, K_rowy62)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy64, K_rowy84, K_rowy64)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy66, K_rowy84, K_rowy66)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy68, K_rowy84, K_rowy68)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy70, K_rowy84, K_rowy70)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy41, K_rowy71, K_rowy55)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy72, K_rowy41, K_rowy72, K_rowy55)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy73, K_rowy42, K_rowy73, K_rowy55)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy74, K_rowy42, K_rowy74, K_rowy55)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy75, K_rowy42, K_rowy75, K_rowy55)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy76, K_rowy41, K_rowy76, K_rowy55)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy77, K_rowy42, K_rowy77, K_rowy55)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy78, K_rowy42, K_rowy78, K_rowy55)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy79, K_rowy42, K_rowy79, K_rowy55)
            ' Here the line at 376.4 starts at the top, because it divides the second and third
            ' zone titles rather than closing the table.
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy80, K_rowy41, K_rowy80, K_rowy55)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy81, K_rowy42, K_rowy81, K_rowy55)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy82, K_rowy42, K_rowy82, K_rowy55)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy83, K_rowy42, K_rowy83, K_rowy55)
            ' Option 2's right border is at 530.
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy84, K_rowy41, K_rowy84, K_rowy55)

            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy71, K_rowy56, K_rowy71, K_rowy70)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy72, K_rowy56, K_rowy72, K_rowy70)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy73, K_rowy57, K_rowy73, K_rowy70)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy74, K_rowy57, K_rowy74, K_rowy70)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy75, K_rowy57, K_rowy75, K_rowy70)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy76, K_rowy56, K_rowy76, K_rowy70)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy77, K_rowy57, K_rowy77, K_rowy70)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy78, K_rowy57, K_rowy78, K_rowy70)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy79, K_rowy57, K_rowy79, K_rowy70)
            ' The lower half uses the same zone border at 376.4, from 646.6.
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy80, K_rowy56, K_rowy80, K_rowy70)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy81, K_rowy57, K_rowy81, K_rowy70)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy82, K_rowy57, K_rowy82, K_rowy70)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy83, K_rowy57, K_rowy83, K_rowy70)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy84, K_rowy56, K_rowy84, K_rowy70)

        End If
        ' K_rowy85 to K_rowy97 get values only inside the option branches below. With any other
        ' option value, the coefficient table and all three pictures are skipped.
        Dim K_rowy85 As Single
        Dim K_rowy86 As Single
        Dim K_rowy87 As Single
        Dim K_rowy88 As Single
        Dim K_rowy89 As Single
        Dim K_rowy90 As Single
        Dim K_rowy91 As Single
        Dim K_rowy92 As Single
        Dim K_rowy93 As Single
        Dim K_rowy94 As Single
        Dim K_rowy95 As Single
        Dim K_rowy96 As Single
        Dim K_rowy97 As Single
        Dim calcnum As Integer

        ' Peak-coefficient table. Its columns start 20 to the right of the glass table (K_rowy93 =
        ' 478.8 + 20 = 498.8), so it sits beside the upper tables rather than under them.
        If (My.Forms.WelbeRa.OptSelected_No = 1) Then
            ' Option 1 places this table 80 higher than option 2: 45 + 115.2 - 80 = 80.2.
            K_rowy85 = name_y1 + sizey14 - 80
            ' Option 1 rows: 93 closes the title pitch and 105.8 the header row. The five data
            ' rows then close at 118.6, 131.4, 144.2, 157 and 169.8.
            K_rowy86 = K_rowy85 + (1 * Cal_3_5_delta_y)
            K_rowy87 = K_rowy85 + (2 * Cal_3_5_delta_y)
            K_rowy88 = K_rowy85 + (3 * Cal_3_5_delta_y)
            K_rowy89 = K_rowy85 + (4 * Cal_3_5_delta_y)
            K_rowy90 = K_rowy85 + (5 * Cal_3_5_delta_y)
            K_rowy91 = K_rowy85 + (6 * Cal_3_5_delta_y)
            K_rowy92 = K_rowy85 + (7 * Cal_3_5_delta_y)
            K_rowy93 = K_rowy39 + 20
            ' The No. column is 64 - 40 = 24 wide for option 1, against the full 64 for option 2.
            K_rowy94 = K_rowy93 + Cal_3_5_x1 - 40
            ' K_rowy95 = 522.8 + 38.4 = 561.2 closes the centre column.
            K_rowy95 = K_rowy94 + Cal_3_5_x2
            ' K_rowy96 = 599.6 is option 1's right edge, and every rule of this table ends there.
            K_rowy96 = K_rowy95 + Cal_3_5_x3
            K_rowy97 = K_rowy96 + Cal_3_5_x4
            ' The title is centred 20 to the right of the No. column centre.
            e.Graphics.DrawString("ピーク風力係数", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy93 + K_rowy94) / 2 + 20, (K_rowy85 + K_rowy86) / 2, stringFormat1)
            ' The header row, 93 to 105.8, is centred at y = 99.4, with "No." at x = (498.8 +
            ' 522.8) / 2 = 510.8. The +20 on the title gives 530.8, the same centre as option 2's
            ' title above its wider first column.
            e.Graphics.DrawString("No.", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy93 + K_rowy94) / 2, (K_rowy86 + K_rowy87) / 2, stringFormat1)
            e.Graphics.DrawString("中央部", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy94 + K_rowy95) / 2, (K_rowy86 + K_rowy87) / 2, stringFormat1)
            e.Graphics.DrawString("隅角部", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy95 + K_rowy96) / 2, (K_rowy86 + K_rowy87) / 2, stringFormat1)
            ' The row numbers 1 to 5 are printed regardless of calcnum_glass, so rows past the
            ' loop bound show a number with empty cells.
            e.Graphics.DrawString("1", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy93 + K_rowy94) / 2, (K_rowy87 + K_rowy88) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy93 + K_rowy94) / 2, (K_rowy88 + K_rowy89) / 2, stringFormat1)
            e.Graphics.DrawString("3", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy93 + K_rowy94) / 2, (K_rowy89 + K_rowy90) / 2, stringFormat1)
            e.Graphics.DrawString("4", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy93 + K_rowy94) / 2, (K_rowy90 + K_rowy91) / 2, stringFormat1)
            e.Graphics.DrawString("5", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy93 + K_rowy94) / 2, (K_rowy91 + K_rowy92) / 2, stringFormat1)
            ' calcnum_glass is treated as the last row index, because For ... To includes its
            ' upper bound. A value of 4 fills all five rows and 0 fills only row 1. Rows exist
            ' only for indexes 0 to 4.
            calcnum = My.Forms.WelbeRa.calcnum_glass
            ' The loop reuses the shared k and leaves it at calcnum + 1 afterwards.
            For k = 0 To calcnum
                ' Row k is centred at K_rowy85 + (k + 2.5) * Cal_3_5_delta_y. For example, k = 0
                ' lands at 80.2 + 32 = 112.2, between the rules at 105.8 and 118.6. The
                ' centre-zone column always prints the literal "3.5".
                e.Graphics.DrawString("3.5", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy94 + K_rowy95) / 2, (2 * K_rowy85 + ((2 * k + 5) * Cal_3_5_delta_y)) / 2, stringFormat1)
                ' A negative calcnum_glass runs the loop zero times. A value above 4 keeps drawing
                ' past the last rule: k = 5 lands at 80.2 + 7.5 × 12.8 = 176.2, below 169.8.
                ' pGpeak_txt must hold an entry for every k up to the bound.
                e.Graphics.DrawString(My.Forms.WelbeRa.pGpeak_txt(k), New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy95 + K_rowy96) / 2, (2 * K_rowy85 + ((2 * k + 5) * Cal_3_5_delta_y)) / 2, stringFormat1)
            Next
            ' Width-1 rules close the header row and the bottom. No rule is drawn at K_rowy85,
            ' above the title.
            e.Graphics.DrawLine(New Pen(Color.Black, 1), K_rowy93, K_rowy86, K_rowy96, K_rowy86)
            ' The thinner rules from 105.8 to 157 separate the five rows.
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy93, K_rowy87, K_rowy96, K_rowy87)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy93, K_rowy88, K_rowy96, K_rowy88)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy93, K_rowy89, K_rowy96, K_rowy89)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy93, K_rowy90, K_rowy96, K_rowy90)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy93, K_rowy91, K_rowy96, K_rowy91)
            e.Graphics.DrawLine(New Pen(Color.Black, 1), K_rowy93, K_rowy92, K_rowy96, K_rowy92)
            ' Only the two inner column lines are drawn; the table has no outer vertical border.
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy94, K_rowy86, K_rowy94, K_rowy92)
            ' The line at 561.2 separates the centre and corner columns.
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy95, K_rowy86, K_rowy95, K_rowy92)


            ' The blind picture, from x = 396.4 to 612.4, fills the space right of the option 1
            ' load table that option 2 uses for its third zone.
            Dim myImage As System.Drawing.Image
            ' DrawImage needs an actual image, so each picture box used here must hold one before
            ' printing.
            myImage = My.Forms.Result_image.BlindPictureBox.Image
            ' The blind picture goes 20 to the right of the option 1 load table (x = 376.4 + 20 =
            ' 396.4), with its top level with the load table top, at a size of 216 × 128.
            e.Graphics.DrawImage(myImage, K_rowy80 + 20, K_rowy41, picturex1, picturey1)

            ' This picture ends at 182.6 + 230 = 412.6, above the load table, which starts at
            ' 454.6.
            Dim myImage1 As System.Drawing.Image
            myImage1 = My.Forms.Result_image.GlassAbbrWPictureBox.Image
            ' Option 1 draws the second picture under the coefficient table, at y = 80.2 + 8 *
            ' 12.8 = 182.6 and a size of 154 × 230.
            e.Graphics.DrawImage(myImage1, K_rowy93, K_rowy85 + (8 * Cal_3_5_delta_y), picturex3, picturey3)
        ElseIf (My.Forms.WelbeRa.OptSelected_No = 2) Then

            ' Option 2 keeps the full offset, K_rowy85 = 45 + 115.2 = 160.2, which leaves room
            ' above for the balcony picture.
            K_rowy85 = name_y1 + sizey14
            ' Option 2 defines only three rows: the header, positive pressure and negative
            ' pressure.
            K_rowy86 = K_rowy85 + (1 * Cal_3_5_delta_y)
            ' Option 2 rows: 173 closes the header, 185.8 the positive row and 198.6 the negative
            ' row, level with the header block's last rule.
            K_rowy87 = K_rowy85 + (2 * Cal_3_5_delta_y)
            K_rowy88 = K_rowy85 + (3 * Cal_3_5_delta_y)
            ' The left edge, 498.8, is the same as in option 1.
            K_rowy93 = K_rowy39 + 20
            ' Here the first column keeps its full 64 width, K_rowy94 = 562.8, and holds the two
            ' row labels instead of numbers.
            K_rowy94 = K_rowy93 + Cal_3_5_x1
            K_rowy95 = K_rowy94 + Cal_3_5_x2
            K_rowy96 = K_rowy95 + Cal_3_5_x3
            ' K_rowy97 = 678 is option 2's right edge.
            K_rowy97 = K_rowy96 + Cal_3_5_x4
            ' The title is centred at x = 530.8, y = (160.2 + 173) / 2 = 166.6, in the header row
            ' beside the zone names.
            e.Graphics.DrawString("ピーク風力係数", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy93 + K_rowy94) / 2, (K_rowy85 + K_rowy86) / 2, stringFormat1)
            e.Graphics.DrawString("中央部", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy94 + K_rowy95) / 2, (K_rowy85 + K_rowy86) / 2, stringFormat1)
            e.Graphics.DrawString("部位 I", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy95 + K_rowy96) / 2, (K_rowy85 + K_rowy86) / 2, stringFormat1)
            e.Graphics.DrawString("部位 II", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy96 + K_rowy97) / 2, (K_rowy85 + K_rowy86) / 2, stringFormat1)
            ' The row labels are centred at y = 179.4 for positive and 192.2 for negative
            ' pressure.
            e.Graphics.DrawString("正圧時", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy93 + K_rowy94) / 2, (K_rowy86 + K_rowy87) / 2, stringFormat1)
            e.Graphics.DrawString("負圧時", New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy93 + K_rowy94) / 2, (K_rowy87 + K_rowy88) / 2, stringFormat1)
            ' Option 2 prints one text value per zone rather than a per-entry list, so this table
            ' has no No. column.
            e.Graphics.DrawString(My.Forms.WelbeRa.SC_CGpeak_txt, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy94 + K_rowy95) / 2, (K_rowy86 + K_rowy87) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.S1_CGpeak_txt, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy95 + K_rowy96) / 2, (K_rowy86 + K_rowy87) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.S2_CGpeak_txt, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy96 + K_rowy97) / 2, (K_rowy86 + K_rowy87) / 2, stringFormat1)

            e.Graphics.DrawString(My.Forms.WelbeRa.HC_CGpeak_txt, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy94 + K_rowy95) / 2, (K_rowy87 + K_rowy88) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.H1_CGpeak_txt, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy95 + K_rowy96) / 2, (K_rowy87 + K_rowy88) / 2, stringFormat1)
            e.Graphics.DrawString(My.Forms.WelbeRa.H2_CGpeak_txt, New Font(MojiFont, KeisuMM1), Brushes.Black, (K_rowy96 + K_rowy97) / 2, (K_rowy87 + K_rowy88) / 2, stringFormat1)

            ' Here the top rule at K_rowy85 is drawn, because the header row carries the zone
            ' names.
            e.Graphics.DrawLine(New Pen(Color.Black, 1), K_rowy93, K_rowy85, K_rowy97, K_rowy85)
            ' The inner rules at 173 and 185.8 separate the header and the two value rows.
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy93, K_rowy86, K_rowy97, K_rowy86)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy93, K_rowy87, K_rowy97, K_rowy87)
            ' The bottom rule at 198.6 is width 1, matching the top.
            e.Graphics.DrawLine(New Pen(Color.Black, 1), K_rowy93, K_rowy88, K_rowy97, K_rowy88)
            ' The column lines at 562.8, 601.2 and 639.6 run the full table height. The outer
            ' edges, 498.8 and 678, get no vertical line.
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy94, K_rowy85, K_rowy94, K_rowy88)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy95, K_rowy85, K_rowy95, K_rowy88)
            e.Graphics.DrawLine(New Pen(Color.Black, 1 / 2), K_rowy96, K_rowy85, K_rowy96, K_rowy88)


            Dim myImage As System.Drawing.Image
            ' BalconyPictureBox must hold an image whenever option 2 prints, just as the picture
            ' boxes used by option 1 must.
            myImage = My.Forms.Result_image.BalconyPictureBox.Image
            ' Nine pitches above K_rowy85 is 160.2 - 115.2 = 45, the same top as the header block
            ' at name_y1. The picture is 187 × 84, so it ends at 129, above the table.
            e.Graphics.DrawImage(myImage, K_rowy93, K_rowy85 - (9 * Cal_3_5_delta_y), picturex2, picturey2)
            ' This picture ends at 211.4 + 230 = 441.4, just above the load table's top at 454.6,
            ' which under option 2 reaches x = 530 beneath it.
            Dim myImage1 As System.Drawing.Image
            myImage1 = My.Forms.Result_image.GlassAbbrWPictureBox.Image
            ' The second picture goes below the three-row table, at y = 160.2 + 4 * 12.8 = 211.4
            ' and a size of 154 × 230.
            e.Graphics.DrawImage(myImage1, K_rowy93, K_rowy85 + (4 * Cal_3_5_delta_y), picturex3, picturey3)
        End If
        Dim NoteNo_y As Single
        ' The notes begin one gap below the negative-pressure half: 825.8 + 12.8 = 838.6.
        NoteNo_y = K_rowy70 + NoteNoSpace_delta_y
        Dim NoteNo_x As Single
        ' NoteNoSpace_delta_x is 0, so each heading starts at x = 50 and each note at 50 + 44.8 =
        ' 94.8. A heading wider than 44.8 would run into its note.
        NoteNo_x = name_y + NoteNoSpace_delta_x
        Dim NotesIndex As Integer
        ' NotesIndex counts printed lines from 0. Line n is drawn at y = 838.6 + n × 12.8,
        ' anchored at its top-left corner.
        NotesIndex = 0
        ' Each heading is drawn at the left margin on the same line as the first note under it.
        ' NotesIndex advances one line per note, not per heading.
        e.Graphics.DrawString("計算方法", New Font(MojiFont, KeisuMM3), Brushes.Black, NoteNo_x, NoteNo_y + (NotesIndex * NoteNoSpace2_y))
        ' Notes print in a fixed order that does not follow their index: 1, 0, 7, 9 and 10, then
        ' 14, then 17, 18, 19, 27 and 28.
        e.Graphics.DrawString(My.Forms.WelbeRa.Notes(1), New Font(MojiFont, KeisuMM3), Brushes.Black, NoteNo_x + NoteNoSpace2_x, NoteNo_y + (NotesIndex * NoteNoSpace2_y))
        NotesIndex = NotesIndex + 1
        e.Graphics.DrawString(My.Forms.WelbeRa.Notes(0), New Font(MojiFont, KeisuMM3), Brushes.Black, NoteNo_x + NoteNoSpace2_x, NoteNo_y + (NotesIndex * NoteNoSpace2_y))
        NotesIndex = NotesIndex + 1
        e.Graphics.DrawString(My.Forms.WelbeRa.Notes(7), New Font(MojiFont, KeisuMM3), Brushes.Black, NoteNo_x + NoteNoSpace2_x, NoteNo_y + (NotesIndex * NoteNoSpace2_y))
        NotesIndex = NotesIndex + 1
        e.Graphics.DrawString(My.Forms.WelbeRa.Notes(9), New Font(MojiFont, KeisuMM3), Brushes.Black, NoteNo_x + NoteNoSpace2_x, NoteNo_y + (NotesIndex * NoteNoSpace2_y))
        NotesIndex = NotesIndex + 1
        e.Graphics.DrawString(My.Forms.WelbeRa.Notes(10), New Font(MojiFont, KeisuMM3), Brushes.Black, NoteNo_x + NoteNoSpace2_x, NoteNo_y + (NotesIndex * NoteNoSpace2_y))
        NotesIndex = NotesIndex + 1
        e.Graphics.DrawString("表の見方", New Font(MojiFont, KeisuMM3), Brushes.Black, NoteNo_x, NoteNo_y + (NotesIndex * NoteNoSpace2_y))
        e.Graphics.DrawString(My.Forms.WelbeRa.Notes(14), New Font(MojiFont, KeisuMM3), Brushes.Black, NoteNo_x + NoteNoSpace2_x, NoteNo_y + (NotesIndex * NoteNoSpace2_y))
        NotesIndex = NotesIndex + 1
        e.Graphics.DrawString("ご注意", New Font(MojiFont, KeisuMM3), Brushes.Black, NoteNo_x, NoteNo_y + (NotesIndex * NoteNoSpace2_y))
        ' Option 2 inserts Notes(20) and Notes(21) here, pushing the later notes down. The last
        ' line sits at 838.6 + 10 * 12.8 = 966.6 for option 1 and at 838.6 + 12 * 12.8 = 992.2 for
        ' option 2.
        If (My.Forms.WelbeRa.OptSelected_No = 2) Then
            e.Graphics.DrawString(My.Forms.WelbeRa.Notes(20), New Font(MojiFont, KeisuMM3), Brushes.Black, NoteNo_x + NoteNoSpace2_x, NoteNo_y + (NotesIndex * NoteNoSpace2_y))
            NotesIndex = NotesIndex + 1
            e.Graphics.DrawString(My.Forms.WelbeRa.Notes(21), New Font(MojiFont, KeisuMM3), Brushes.Black, NoteNo_x + NoteNoSpace2_x, NoteNo_y + (NotesIndex * NoteNoSpace2_y))
            NotesIndex = NotesIndex + 1
        End If
        e.Graphics.DrawString(My.Forms.WelbeRa.Notes(17), New Font(MojiFont, KeisuMM3), Brushes.Black, NoteNo_x + NoteNoSpace2_x, NoteNo_y + (NotesIndex * NoteNoSpace2_y))
        NotesIndex = NotesIndex + 1
        e.Graphics.DrawString(My.Forms.WelbeRa.Notes(18), New Font(MojiFont, KeisuMM3), Brushes.Black, NoteNo_x + NoteNoSpace2_x, NoteNo_y + (NotesIndex * NoteNoSpace2_y))
        NotesIndex = NotesIndex + 1
        e.Graphics.DrawString(My.Forms.WelbeRa.Notes(19), New Font(MojiFont, KeisuMM3), Brushes.Black, NoteNo_x + NoteNoSpace2_x, NoteNo_y + (NotesIndex * NoteNoSpace2_y))
        NotesIndex = NotesIndex + 1
        e.Graphics.DrawString(My.Forms.WelbeRa.Notes(27), New Font(MojiFont, KeisuMM3), Brushes.Black, NoteNo_x + NoteNoSpace2_x, NoteNo_y + (NotesIndex * NoteNoSpace2_y))
        NotesIndex = NotesIndex + 1
        e.Graphics.DrawString(My.Forms.WelbeRa.Notes(28), New Font(MojiFont, KeisuMM3), Brushes.Black, NoteNo_x + NoteNoSpace2_x, NoteNo_y + (NotesIndex * NoteNoSpace2_y))
        NotesIndex = NotesIndex + 1

        ' この頁で一時的に作成したフォントとペンのハンドルを解放する
        GC.Collect()
        ' GC.Collect only queues objects that have finalizers. Waiting here makes those finalizers
        ' finish before the handler returns.
        GC.WaitForPendingFinalizers()

    End Sub
End Class
