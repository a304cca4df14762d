Partial Public Class Result_AvailJudge_rib_wall
    Inherits Form

    'クリップボード
    Private Sub Result_display_Clip()

        'クリップボードコピー
        '描画先とするImageオブジェクトを作成する
        Dim canvas As New Bitmap(PicBox_W, PicBox_bottom)
        'ImageオブジェクトのGraphicsオブジェクトを作成する
        Dim g As Graphics = Graphics.FromImage(canvas)

        ' The whole canvas is filled white first. A new Bitmap starts with transparent pixels,
        ' which would otherwise show through on the form.
        Dim fill_region As Region
        ' The rectangle is built before PicBox_W is reassigned further down, so it uses the same
        ' width and height as the bitmap created just above. The white fill therefore covers
        ' exactly the canvas of this call.
        Dim rect As New Rectangle(0, 0, PicBox_W, PicBox_bottom)

        ' A region made from a single rectangle fills the same pixels as that rectangle. Nothing
        ' else is added to or cut from it before the fill.
        fill_region = New Region(rect)

        '白で塗りつぶす
        Dim sb As New SolidBrush(Color.FromArgb(255, 255, 255, 255))

        ' The brush has alpha 255, so the fill is fully opaque. Every later string, line and image
        ' is drawn on top of this white background in call order.
        g.FillRegion(sb, fill_region)

        ' stringFormat1 is a field, and every table cell passes it, so each given point is the
        ' centre of the text rather than its top-left corner. The calls in the upper block omit it
        ' and draw from the top-left point.
        stringFormat1.Alignment = StringAlignment.Center
        ' Centring both axes turns every (x, y) passed with stringFormat1 into the middle of a
        ' cell. The cell-centre formulas below, such as (Col1_B1 + Col2_B1) / 2, depend on this
        ' setting.
        stringFormat1.LineAlignment = StringAlignment.Center

        ' Font_L is the 10 pt size used for almost every label and value. A new Font of family
        ' Font_2ndr is created with it at each call site.
        Dim Font_L As Single = 10.0
        ' Font_2ndL at 8.5 pt is used only for the roughness-class value when Sodo_No is 1.
        Dim Font_2ndL As Single = 8.5
        ' Font_2ret at 8 pt sets every note line and note heading at the bottom of the picture.
        Dim Font_2ret As Single = 8.0 '注意書き
        ' This single family name is passed to every Font constructed in the method, so changing
        ' it restyles all text at once.
        Dim Font_2ndr As String = "MS UI Gothic"
        ' The 7 pt size is used only for the superscript "2" drawn into the unit strings "[m  ]"
        ' and "[N/m  ]".
        Dim Font_2ret_sup As Single = 7.0 '上付き文字
        ' This horizontal shift is used once in the glass table and three times over in the
        ' judgement table, because the wider unit string moves the blank further right.
        Dim nijyou_W As Single = 4.0 '上付き文字の幅
        ' The negative value raises the superscript 3 px, since y grows downward on the canvas.
        Dim nijyou_H As Single = -3.0 '上付き文字の高さ

        Dim DescriptionLeft As Single = 20 ' 説明欄左端

        ' PicBox_W is assigned after the canvas was created from it. It therefore sets the picture
        ' box size at the end and the canvas of the next call, not this one.
        PicBox_W = 1110
        ' TopofItem is used as an x coordinate: the left edge of the conditions block, the glass
        ' table and the judgement table, and the start of the notes. It places everything 10 px
        ' from the canvas edge.
        Dim TopofItem As Single = 10
        ' With DescriptionTop at 0, the title line sits at y = 5 (0 + Moji_gap), and every D_Top
        ' row is an exact multiple of Row_Top_H1.
        Dim DescriptionTop As Single = 0

        '上段
        Dim Column_Top_W1 As Single = 80
        ' The three conditions-block column widths give the label column (80), the sub-label
        ' column (200) and the value column (340). Their running sums make D_Left2, D_Left3 and
        ' D_Left4.
        Dim Column_Top_W2 As Single = 200
        ' Values start at D_Left3 = 290. A label at D_Left2 longer than 200 px would run into the
        ' value column.
        Dim Column_Top_W3 As Single = 340
        ' Row_Top_H1 is the height of each of the twelve rows in the conditions block.
        Dim Row_Top_H1 As Single = 20
        ' Moji_gap lowers the top-left-anchored text of the upper block 5 px below each rule so
        ' that it does not touch the line above.
        Dim Moji_gap As Single = 5 '罫線から文字までのすき間

        '下段
        Dim Column_Btm_W0 As Single = 0
        ' Anchor_H1 is the vertical gap between the bottom rule of the conditions block (y = 240)
        ' and the top of the glass table (y = 260).
        Dim Anchor_H1 As Single = 20
        ' Column_Btm_H1 is used as a row height: each of the three glass-table header rows is 20
        ' px tall.
        Dim Column_Btm_H1 As Single = 20
        ' Each data row is 50 px tall, so the glass cells have room for three stacked lines spaced
        ' about 16.7 px apart.
        Dim Row_H_B1 As Single = 50
        Dim Column_Btm_W1 As Single = 5
        Dim Column_Btm_W2 As Single = 5
        ' These six widths are, in order, the row-number, floor, height-above-ground, glass width,
        ' glass height and area columns of the glass table.
        Dim Column1_Btm_W As Single = 50
        Dim Column2_Btm_W As Single = 50
        ' Column3_Btm_W is skipped when Col4_B1 is computed under Wind_load_set_Flag = True, so
        ' the 60 px height column disappears in that mode.
        Dim Column3_Btm_W As Single = 60
        Dim Column4_Btm_W As Single = 50
        Dim Column5_Btm_W As Single = 50
        Dim Column6_Btm_W As Single = 50

        'ガラス構成の列幅
        Dim Kousei_W1 As Single = 70
        ' The eleven Kousei widths alternate between pane slots (odd numbers, 70 px) and gap slots
        ' (even numbers, 30 px). The sequence Col7 … Col18 steps through them in that order.
        Dim Kousei_W2 As Single = 30
        Dim Kousei_W3 As Single = 70
        Dim Kousei_W4 As Single = 30
        Dim Kousei_W5 As Single = 70
        Dim Kousei_W6 As Single = 30
        Dim Kousei_W7 As Single = 70
        Dim Kousei_W8 As Single = 30
        Dim Kousei_W9 As Single = 70
        Dim Kousei_W10 As Single = 30
        Dim Kousei_W11 As Single = 70
        ' The rib column defaults to zero width. Only the support-method test below gives it a
        ' width.
        Dim Column_Rib_W As Single = 0 'リブの幅

        ' Any support method other than 0 widens the seven glass slots in use and zeroes the last
        ' four, so Col14_B1 through Col18_B1 coincide. Example: Siji_No = 0 gives 6 * 70 + 5 * 30
        ' = 570 px from Col7 to Col18; any other value gives 4 * 80 + 3 * 40 = 440 px.
        If WelbeRa.Siji_No <> 0 Then
            ' The widened widths apply to slots 1 to 7, which hold up to four panes and three
            ' gaps. Slot positions with defaults become Col8 = 400, Col10 = 520, Col12 = 640 and
            ' Col14 = 760.
            Kousei_W1 = 80
            Kousei_W2 = 40
            Kousei_W3 = 80
            Kousei_W4 = 40
            Kousei_W5 = 80
            Kousei_W6 = 40
            Kousei_W7 = 80
            ' With slots 8 to 11 at zero, Col14_B1 through Col18_B1 all equal 760 (with default
            ' widths). Any text placed in those slots lands on one x.
            Kousei_W8 = 0
            Kousei_W9 = 0
            Kousei_W10 = 0
            Kousei_W11 = 0
        End If

        ' Only support methods 3 to 6 get a rib column. For the rest, Col19_B1 equals Col18_B1,
        ' and the rib header and values are drawn on that zero-width column.
        If WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Or WelbeRa.Siji_No = 6 Then
            ' Example: Siji_No = 4 gives Col19_B1 = 760 + 50 = 810, so the rib type and thickness
            ' are centred at x = 785.
            Column_Rib_W = 50
        End If

        '判定一覧
        Dim ABL_Lmargin As Single = 0
        ' ALine_B1_Hei is the vertical gap between the last glass-table row and the top rule of
        ' the judgement table.
        Dim ALine_B1_Hei As Single = 20
        ' Each of the three judgement-table header rows is 20 px tall, which puts its first data
        ' row 60 px below ABL_top.
        Dim Row_Btm_B1_H2 As Single = 20
        Dim Row_H_ABL As Single = 40
        Dim ABL_Column1_B2_W0 As Single = 5
        Dim ABL_Column2_B2_W0 As Single = 5
        ' These four 50 px widths are the number, floor, glass width and glass height columns of
        ' the judgement table. They end at Col5_ABL = 210.
        Dim ABL1_Column1_W As Single = 50
        Dim ABL1_Column2_W As Single = 50
        Dim ABL1_Column3_W As Single = 50
        Dim ABL1_Column4_W As Single = 50
        ' Each pressure group is made of design load, allowable load, judgement and rib width. At
        ' 60 + 60 + 45 + 50 the group spans 215 px, for example Col5_ABL = 210 to Col9_ABL = 425.
        Dim Seiatsu_Sekkei_W As Single = 60
        Dim Seiatsu_Kyoyou_W As Single = 60
        Dim Seiatsu_Hantei_W As Single = 45
        Dim Seiatsu_Rib_W As Single = 50
        ' The negative general group has the same four widths as the positive group, so all three
        ' group headers are equally wide unless the rib widths are zeroed.
        Dim Fuatsu_Sekkei_W As Single = 60
        Dim Fuatsu_Kyoyou_W As Single = 60
        Dim Fuatsu_Hantei_W As Single = 45
        Dim Fuatsu_Rib_W As Single = 50
        ' The corner group repeats the same widths again. It is the rightmost group and ends at
        ' Col17_ABL.
        Dim Sumi_Sekkei_W As Single = 60
        Dim Sumi_Kyoyou_W As Single = 60
        ' Bunkatsu sets the row count of both data loops. A value below 1 runs neither loop, which
        ' leaves both tables with headers only.
        Dim Bunkatsu As Integer = cj
        Dim Sumi_Hantei_W As Single = 45
        Dim Sumi_Rib_W As Single = 50

        ' Support method 0 drops all three rib-width columns of the judgement table. With the
        ' default widths, Col17_ABL is then 705 instead of 855.
        If WelbeRa.Siji_No = 0 Then
            ' With the rib widths at zero, each group shrinks to 165 px. The リブ幅 headers and
            ' values are then centred on a zero-width column at the group's right edge.
            Seiatsu_Rib_W = 0
            Fuatsu_Rib_W = 0
            Sumi_Rib_W = 0
        End If

        ' Drwg_gap is the horizontal space between a table edge and the figure placed to its
        ' right.
        Dim Drwg_gap As Single = 20 '表から図までのすき間

        ' RGB_Ann_L1 and RGB_Ann_Wid1 are the width and height, in that order, passed to DrawImage
        ' for the TLG figure, so that image is scaled to 149 by 148 px.
        Dim RGB_Ann_L1 As Integer = 149
        Dim RGB_Ann_Wid1 As Integer = 148
        ' These two give the wall figure's drawn width and height.
        Dim RGB_Ann_L As Integer = 210
        Dim RGB_Ann_Wid As Integer = 148
        ' These two give the drawn width and height of the glass-layout figure, 180 by 240 px. It
        ' is taller than it is wide.
        Dim RGB_Ann_L_wall As Integer = 180
        Dim RGB_Ann_Wid_wall As Integer = 240

        ' With no margin, note headings start at x = 10 and note text at x = 10 + Koumoku_L = 80.
        Dim Notes_Lmargin As Single = 0
        Dim Notes_gap As Single = 20 '表から注意書きまでのすき間
        ' Drwg_gap2 is the vertical step between note lines. Each Notes_Count increment moves the
        ' next line down by it.
        Dim Drwg_gap2 As Single = 20 '注意書きの行間
        ' Koumoku_L is the indent of note text from its heading, so headings such as 計算方法 must fit
        ' in 70 px.
        Dim Koumoku_L As Single = 70 '注意書き項目の幅

        ' Row tops of the conditions block are 20 px apart: D_Top_1 = 20, D_Top_4 = 80, D_Top_12 =
        ' 240. Labels are drawn Moji_gap = 5 px below each row top.
        Dim D_Top_1 As Single = DescriptionTop + 1 * Row_Top_H1
        Dim D_Top_2 As Single = DescriptionTop + 2 * Row_Top_H1
        Dim D_Top_3 As Single = DescriptionTop + 3 * Row_Top_H1
        Dim D_Top_4 As Single = DescriptionTop + 4 * Row_Top_H1
        Dim D_Top_5 As Single = DescriptionTop + 5 * Row_Top_H1
        Dim D_Top_6 As Single = DescriptionTop + 6 * Row_Top_H1
        Dim D_Top_7 As Single = DescriptionTop + 7 * Row_Top_H1
        Dim D_Top_8 As Single = DescriptionTop + 8 * Row_Top_H1
        Dim D_Top_9 As Single = DescriptionTop + 9 * Row_Top_H1
        Dim D_Top_10 As Single = DescriptionTop + 10 * Row_Top_H1
        Dim D_Top_11 As Single = DescriptionTop + 11 * Row_Top_H1
        ' D_Top_12 = 240 is the bottom rule of the conditions block and the base from which
        ' UpperLine_B1 is measured.
        Dim D_Top_12 As Single = DescriptionTop + 12 * Row_Top_H1

        ' Column edges of the conditions block: D_Left2 = 90, D_Left3 = 290, D_Left4 = 630.
        Dim D_Left2 As Single = TopofItem + Column_Top_W1
        ' D_Left3 = 290 is the x where every value string in the block starts.
        Dim D_Left3 As Single = D_Left2 + Column_Top_W2
        ' D_Left4 = 630 is the right end of every horizontal rule in the conditions block.
        Dim D_Left4 As Single = D_Left3 + Column_Top_W3

        ' The title is the fixed heading text followed directly by the building name, with no
        ' separator, at the top-left of the canvas.
        g.DrawString("板ガラスの耐風圧検討" + WelbeRa.Bldg_name, New Font(Font_2ndr, Font_L), Brushes.Black, TopofItem, DescriptionTop + Moji_gap)
        ' The first-column labels share x = TopofItem. Only rows 1 to 4 get one, because the 設計荷重
        ' label stands for the whole design-load section below it.
        g.DrawString("検討部位", New Font(Font_2ndr, Font_L), Brushes.Black, TopofItem, D_Top_1 + Moji_gap)
        g.DrawString("支持方法", New Font(Font_2ndr, Font_L), Brushes.Black, TopofItem, D_Top_2 + Moji_gap)
        g.DrawString("計算内容", New Font(Font_2ndr, Font_L), Brushes.Black, TopofItem, D_Top_3 + Moji_gap)
        ' 設計荷重 is drawn in row 4. Its sub-items in rows 4 to 11 sit in the second column, starting
        ' at D_Left2.
        g.DrawString("設計荷重", New Font(Font_2ndr, Font_L), Brushes.Black, TopofItem, D_Top_4 + Moji_gap)

        ' From here the sub-labels of the design-load section go in the second column at D_Left2,
        ' and their values go at D_Left3 further down.
        g.DrawString("建設予定地", New Font(Font_2ndr, Font_L), Brushes.Black, D_Left2, D_Top_4 + Moji_gap)

        g.DrawString("基準風速", New Font(Font_2ndr, Font_L), Brushes.Black, D_Left2, D_Top_5 + Moji_gap)

        g.DrawString("建物の型", New Font(Font_2ndr, Font_L), Brushes.Black, D_Left2, D_Top_6 + Moji_gap)

        g.DrawString("建物の高さと軒の高さとの平均H", New Font(Font_2ndr, Font_L), Brushes.Black, D_Left2, D_Top_7 + Moji_gap)

        g.DrawString("建物の短辺長さb", New Font(Font_2ndr, Font_L), Brushes.Black, D_Left2, D_Top_8 + Moji_gap)

        ' The a' value shown for this row is derived below from H and b rather than read directly.
        g.DrawString("隅角部のコーナーからの幅a'", New Font(Font_2ndr, Font_L), Brushes.Black, D_Left2, D_Top_9 + Moji_gap)

        g.DrawString("地表面粗度区分", New Font(Font_2ndr, Font_L), Brushes.Black, D_Left2, D_Top_10 + Moji_gap)

        g.DrawString("再現期間", New Font(Font_2ndr, Font_L), Brushes.Black, D_Left2, D_Top_11 + Moji_gap)

        ' a' is a tenth of the smaller of b and 2H. Example: H = 30 m and b = 40 m give 2H = 60,
        ' so 40 is kept and a' shows 4.0, subject to Format1.
        Dim Hosei_Hi As Single = 2.0 * WelbeRa.Hi
        ' Strict less-than keeps 2H when b equals 2H. Both give the same number in that case.
        If WelbeRa.Haba < Hosei_Hi Then
            Hosei_Hi = WelbeRa.Haba
        End If

        ' a' uses Format1 while H and b use Format2, so their decimal places can differ.
        Dim disp_amari As String = Format((Hosei_Hi * 0.1), WelbeRa.Format1)
        ' Format is the Visual Basic formatting function, and Format1 and Format2 are format
        ' strings held by WelbeRa. The displayed strings therefore depend entirely on those
        ' patterns.
        Dim disp_Hi As String = Format((WelbeRa.Hi), WelbeRa.Format2)
        ' H and b are formatted here even when Wind_load_set_Flag is True, but in that mode they
        ' are not drawn.
        Dim disp_Haba As String = Format((WelbeRa.Haba), WelbeRa.Format2)
        ' The three method rows show names looked up by the selected index. Each index must lie
        ' within its array's bounds, or the lookup throws before anything more is drawn.
        g.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(Font_2ndr, Font_L), Brushes.Black, D_Left2, D_Top_1 + Moji_gap)
        ' Siji_No selects this label and also drives the glass-slot widths, the rib column and the
        ' TLG figure. One value therefore changes several parts of the picture.
        g.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(Font_2ndr, Font_L), Brushes.Black, D_Left2, D_Top_2 + Moji_gap)
        g.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(Font_2ndr, Font_L), Brushes.Black, D_Left2, D_Top_3 + Moji_gap)

        ' When Wind_load_set_Flag is True, none of the site or building values are shown; all
        ' eight rows get "-".
        If WelbeRa.Wind_load_set_Flag = False Then

            '建設予定地
            If WelbeRa.V0_set_Flag = True Then
                ' V0_set_Flag chooses between the site text, made of disp_pref and disp_city
                ' joined by one space, and a plain "-".
                g.DrawString(WelbeRa.disp_pref + " " + WelbeRa.disp_city, New Font(Font_2ndr, Font_L), Brushes.Black, D_Left3, D_Top_4 + Moji_gap)
            Else
                ' Only the site row falls back to "-" here. The wind speed and the rows after it
                ' are still drawn from WelbeRa in this branch.
                g.DrawString("-", New Font(Font_2ndr, Font_L), Brushes.Black, D_Left3, D_Top_4 + Moji_gap)
            End If

            '基準風速
            g.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(Font_2ndr, Font_L), Brushes.Black, D_Left3, D_Top_5 + Moji_gap)

            '建物の型
            g.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(Font_2ndr, Font_L), Brushes.Black, D_Left3, D_Top_6 + Moji_gap)

            '建物の高さと軒の高さとの平均H
            g.DrawString(disp_Hi + "  [m]", New Font(Font_2ndr, Font_L), Brushes.Black, D_Left3, D_Top_7 + Moji_gap)

            '建物の短辺長さb
            g.DrawString(disp_Haba + "  [m]", New Font(Font_2ndr, Font_L), Brushes.Black, D_Left3, D_Top_8 + Moji_gap)

            '隅角部のコーナーからの幅a'
            g.DrawString(disp_amari + "  [m]", New Font(Font_2ndr, Font_L), Brushes.Black, D_Left3, D_Top_9 + Moji_gap)

            '地表面粗度区分
            If WelbeRa.Sodo_No = 1 Then
                ' Roughness class 1 alone is drawn in the smaller 8.5 pt font. Every other class
                ' uses the 10 pt font at the same position.
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(Font_2ndr, Font_2ndL), Brushes.Black, D_Left3, D_Top_10 + Moji_gap)
            Else
                ' Any Sodo_No other than 1 takes this branch, including values outside the name
                ' list. The lookup still needs a valid index.
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(Font_2ndr, Font_L), Brushes.Black, D_Left3, D_Top_10 + Moji_gap)
            End If
            '再現期間
            If WelbeRa.RepPer_Flag = True Then
                ' RepPer_Flag True shows a named recurrence period chosen by Sai_No. Otherwise the
                ' free text in sai_dir is shown as it stands.
                g.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(Font_2ndr, Font_L), Brushes.Black, D_Left3, D_Top_11 + Moji_gap)
            Else
                ' sai_dir is drawn without units or formatting, unlike the H, b and a' rows.
                g.DrawString(WelbeRa.sai_dir, New Font(Font_2ndr, Font_L), Brushes.Black, D_Left3, D_Top_11 + Moji_gap)
            End If

            '+++++++++++　Wind_load_set_Flag = True　++++++++++
        ElseIf WelbeRa.Wind_load_set_Flag = True Then
            ' The eight dashes fill rows 4 to 11, so the grid looks the same in both modes and
            ' only the values differ.
            g.DrawString("-", New Font(Font_2ndr, Font_L), Brushes.Black, D_Left3, D_Top_4 + Moji_gap)
            g.DrawString("-", New Font(Font_2ndr, Font_L), Brushes.Black, D_Left3, D_Top_5 + Moji_gap)
            g.DrawString("-", New Font(Font_2ndr, Font_L), Brushes.Black, D_Left3, D_Top_6 + Moji_gap)
            g.DrawString("-", New Font(Font_2ndr, Font_L), Brushes.Black, D_Left3, D_Top_7 + Moji_gap)
            g.DrawString("-", New Font(Font_2ndr, Font_L), Brushes.Black, D_Left3, D_Top_8 + Moji_gap)
            g.DrawString("-", New Font(Font_2ndr, Font_L), Brushes.Black, D_Left3, D_Top_9 + Moji_gap)
            g.DrawString("-", New Font(Font_2ndr, Font_L), Brushes.Black, D_Left3, D_Top_10 + Moji_gap)
            g.DrawString("-", New Font(Font_2ndr, Font_L), Brushes.Black, D_Left3, D_Top_11 + Moji_gap)
        End If
        ' Two-px rules at rows 1, 4 and 12 close the title, the three method rows and the
        ' design-load section. The rules for rows 5 to 11 start at D_Left2, because the 設計荷重 label
        ' owns the first column for rows 4 to 11.
        g.DrawLine(New Pen(Color.Black, 2), TopofItem, D_Top_1, D_Left4, D_Top_1)
        ' The thin separators use the default Pen width of 1 px. The 2 px pens mark the section
        ' boundaries.
        g.DrawLine(New Pen(Color.Black), TopofItem, D_Top_2, D_Left4, D_Top_2)
        g.DrawLine(New Pen(Color.Black), TopofItem, D_Top_3, D_Left4, D_Top_3)
        g.DrawLine(New Pen(Color.Black, 2), TopofItem, D_Top_4, D_Left4, D_Top_4)
        g.DrawLine(New Pen(Color.Black), D_Left2, D_Top_5, D_Left4, D_Top_5)
        g.DrawLine(New Pen(Color.Black), D_Left2, D_Top_6, D_Left4, D_Top_6)
        g.DrawLine(New Pen(Color.Black), D_Left2, D_Top_7, D_Left4, D_Top_7)
        g.DrawLine(New Pen(Color.Black), D_Left2, D_Top_8, D_Left4, D_Top_8)
        g.DrawLine(New Pen(Color.Black), D_Left2, D_Top_9, D_Left4, D_Top_9)
        g.DrawLine(New Pen(Color.Black), D_Left2, D_Top_10, D_Left4, D_Top_10)
        g.DrawLine(New Pen(Color.Black), D_Left2, D_Top_11, D_Left4, D_Top_11)
        ' The closing rule at D_Top_12 spans the full block width, from TopofItem to D_Left4, so
        ' it also closes the first column under 設計荷重.
        g.DrawLine(New Pen(Color.Black, 2), TopofItem, D_Top_12, D_Left4, D_Top_12)


        '--------------------下段-----------------------------
        Dim UpperLine_B1 As Single = D_Top_12 + Anchor_H1

        '１行目
        Dim Row1_B1 As Single = UpperLine_B1 + 1 * Column_Btm_H1
        ' Row2_B1 is the lower edge of the middle header row. The glass-composition rule and the
        ' Col10 and Col11 verticals start there.
        Dim Row2_B1 As Single = UpperLine_B1 + 2 * Column_Btm_H1
        ' Row3_B1 is both the header's bottom rule and the origin of the data rows. Row i spans
        ' Row3_B1 + (i - 1) * 50 to Row3_B1 + i * 50.
        Dim Row3_B1 As Single = UpperLine_B1 + 3 * Column_Btm_H1

        ' Glass table columns with default widths: Col2 = 60, Col3 = 110, Col4 = 170, Col7 = 320,
        ' Col18 = 890. The header starts at UpperLine_B1 = 260 and spans three 20 px rows, so data
        ' begins at Row3_B1 = 320.
        Dim Col1_B1 As Single = TopofItem + Column_Btm_W0
        ' Col2_B1 is where every horizontal rule and the first vertical rule start, so the number
        ' column to its left has no border.
        Dim Col2_B1 As Single = Col1_B1 + Column1_Btm_W
        ' Col3_B1 = 110 is the right edge of the floor column in both modes.
        Dim Col3_B1 As Single = Col2_B1 + Column2_Btm_W
        Dim Col4_B1 As Single
        ' When Wind_load_set_Flag is True, the height-above-ground column gets zero width and
        ' every later column moves 60 px left. The height values are also skipped in the row loop
        ' below.
        If WelbeRa.Wind_load_set_Flag = False Then
            ' Normal mode: Col4_B1 = 170, after the 60 px height column.
            Col4_B1 = Col3_B1 + Column3_Btm_W
        Else
            ' Wind-load mode: Col4_B1 = 110, so glass width starts right after the floor column
            ' and Col7_B1 becomes 260.
            Col4_B1 = Col3_B1
        End If
        ' From here every edge is a running sum, so changing any single width shifts every column
        ' to its right, as well as the figure position derived from Col19_B1.
        Dim Col5_B1 As Single = Col4_B1 + Column4_Btm_W
        Dim Col6_B1 As Single = Col5_B1 + Column5_Btm_W
        Dim Col7_B1 As Single = Col6_B1 + Column6_Btm_W
        ' With Siji_No = 0 and default widths, the pane slots start at Col7 = 320, Col9 = 420,
        ' Col11 = 520, Col13 = 620, Col15 = 720 and Col17 = 820.
        Dim Col8_B1 As Single = Col7_B1 + Kousei_W1
        Dim Col9_B1 As Single = Col8_B1 + Kousei_W2
        Dim Col10_B1 As Single = Col9_B1 + Kousei_W3
        Dim Col11_B1 As Single = Col10_B1 + Kousei_W4
        Dim Col12_B1 As Single = Col11_B1 + Kousei_W5
        Dim Col13_B1 As Single = Col12_B1 + Kousei_W6
        ' Col14_B1 marks the right end of the 室内側 header span and also places the TLG figure.
        Dim Col14_B1 As Single = Col13_B1 + Kousei_W7
        Dim Col15_B1 As Single = Col14_B1 + Kousei_W8
        Dim Col16_B1 As Single = Col15_B1 + Kousei_W9
        Dim Col17_B1 As Single = Col16_B1 + Kousei_W10
        ' Col18_B1 is the left edge of the rib column. Its value depends on both Siji_No tests
        ' above.
        Dim Col18_B1 As Single = Col17_B1 + Kousei_W11
        ' Col19_B1 is the right end of every glass-table horizontal rule and the starting point
        ' for the figure position.
        Dim Col19_B1 As Single = Col18_B1 + Column_Rib_W

        '番号
        g.DrawString("＃", New Font(Font_2ndr, Font_L), Brushes.Black, (Col1_B1 + Col2_B1) / 2, (UpperLine_B1 + Row3_B1) / 2, stringFormat1)
        '階数
        If WelbeRa.Wind_load_set_Flag = False Then
            ' In normal mode the floor header is one cell spanning all three header rows, centred
            ' at y = 290.
            g.DrawString("階数", New Font(Font_2ndr, Font_L), Brushes.Black, (Col2_B1 + Col3_B1) / 2, (UpperLine_B1 + Row3_B1) / 2, stringFormat1)
            '地盤面からの高さ
            g.DrawString("地盤面か", New Font(Font_2ndr, Font_L), Brushes.Black, (Col3_B1 + Col4_B1) / 2, (UpperLine_B1 + Row1_B1) / 2, stringFormat1)
            ' The height header is split over three 20 px rows, one line per row, because the
            ' column is only 60 px wide.
            g.DrawString("らの高さ", New Font(Font_2ndr, Font_L), Brushes.Black, (Col3_B1 + Col4_B1) / 2, (Row1_B1 + Row2_B1) / 2, stringFormat1)
            ' The unit line sits in the third header row, level with the [mm] units of the size
            ' columns.
            g.DrawString("[m]", New Font(Font_2ndr, Font_L), Brushes.Black, (Col3_B1 + Col4_B1) / 2, (Row2_B1 + Row3_B1) / 2, stringFormat1)

        Else
            ' In wind-load mode the floor column is headed 層 instead, and no height header is
            ' drawn, since that column has zero width.
            g.DrawString("層", New Font(Font_2ndr, Font_L), Brushes.Black, (Col2_B1 + Col3_B1) / 2, (UpperLine_B1 + Row3_B1) / 2, stringFormat1)
        End If

        'ガラス寸法
        g.DrawString("ガラス寸法", New Font(Font_2ndr, Font_L), Brushes.Black, (Col4_B1 + Col7_B1) / 2, (UpperLine_B1 + Row1_B1) / 2, stringFormat1)

        '幅
        g.DrawString("幅", New Font(Font_2ndr, Font_L), Brushes.Black, (Col4_B1 + Col5_B1) / 2, (Row1_B1 + Row2_B1) / 2, stringFormat1)

        '高さ
        g.DrawString("高さ", New Font(Font_2ndr, Font_L), Brushes.Black, (Col5_B1 + Col6_B1) / 2, (Row1_B1 + Row2_B1) / 2, stringFormat1)

        '面積
        g.DrawString("面積", New Font(Font_2ndr, Font_L), Brushes.Black, (Col6_B1 + Col7_B1) / 2, (Row1_B1 + Row2_B1) / 2, stringFormat1)

        'mm
        g.DrawString("[mm]", New Font(Font_2ndr, Font_L), Brushes.Black, (Col4_B1 + Col5_B1) / 2, (Row2_B1 + Row3_B1) / 2, stringFormat1)
        'mm
        g.DrawString("[mm]", New Font(Font_2ndr, Font_L), Brushes.Black, (Col5_B1 + Col6_B1) / 2, (Row2_B1 + Row3_B1) / 2, stringFormat1)

        '[m2]　上付き2
        g.DrawString("[m  ]", New Font(Font_2ndr, Font_L), Brushes.Black, (Col6_B1 + Col7_B1) / 2, (Row2_B1 + Row3_B1) / 2, stringFormat1)
        ' "[m  ]" keeps two spaces where the small "2" goes. The 2 is drawn in 7 pt, 4 px right of
        ' and 3 px above the cell centre.
        g.DrawString("2", New Font(Font_2ndr, Font_2ret_sup), Brushes.Black, (Col6_B1 + Col7_B1) / 2 + nijyou_W, (Row2_B1 + Row3_B1) / 2 + nijyou_H, stringFormat1)

        'ガラス構成
        g.DrawString("ガラス構成", New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col14_B1) / 2, (UpperLine_B1 + Row1_B1) / 2, stringFormat1)
        ' The explanation line sits in the middle header row across Col7 to Col14. Text wider than
        ' that span is not clipped by the grid.
        g.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col14_B1) / 2, (Row1_B1 + Row2_B1) / 2, stringFormat1)
        '室外側
        g.DrawString("室外側", New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col10_B1) / 2, (Row2_B1 + Row3_B1) / 2, stringFormat1)
        'ー
        g.DrawString("-", New Font(Font_2ndr, Font_L), Brushes.Black, (Col10_B1 + Col11_B1) / 2, (Row2_B1 + Row3_B1) / 2, stringFormat1)
        '室内側
        g.DrawString("室内側", New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_B1 + Col14_B1) / 2, (Row2_B1 + Row3_B1) / 2, stringFormat1)

        'リブ
        g.DrawString("リブ", New Font(Font_2ndr, Font_L), Brushes.Black, (Col18_B1 + Col19_B1) / 2, (UpperLine_B1 + Row1_B1) / 2, stringFormat1)
        ' The three rib header lines fill the three header rows, but no rule separates them, so
        ' they read as one stacked cell.
        g.DrawString("タイプ", New Font(Font_2ndr, Font_L), Brushes.Black, (Col18_B1 + Col19_B1) / 2, (Row1_B1 + Row2_B1) / 2, stringFormat1)

        'ミリ
        g.DrawString("[ミリ]", New Font(Font_2ndr, Font_L), Brushes.Black, (Col18_B1 + Col19_B1) / 2, (Row2_B1 + Row3_B1) / 2, stringFormat1)


        '横線
        g.DrawLine(New Pen(Color.Black), Col2_B1, UpperLine_B1, Col19_B1, UpperLine_B1)
        ' The Row1 rule spans only the glass-size group (Col4–Col7), so the number, floor and
        ' height headers stay merged over all three header rows.
        g.DrawLine(New Pen(Color.Black), Col4_B1, Row1_B1, Col7_B1, Row1_B1)
        ' The Row2 rule spans the glass-composition group only. The rib header cells have no rule
        ' between them.
        g.DrawLine(New Pen(Color.Black), Col7_B1, Row2_B1, Col18_B1, Row2_B1)
        ' The Row3 rule closes the header over the full width, from Col2 to Col19.
        g.DrawLine(New Pen(Color.Black), Col2_B1, Row3_B1, Col19_B1, Row3_B1)

        'データ
        Dim Bottom_B1 As Single
        ' The loop draws row text and the rule under each row in one pass. The vertical rules come
        ' after the loop, because they need the final Bottom_B1.
        For i As Integer = 1 To Bunkatsu

            ' Rows are numbered from 1, matching the per-floor arrays read with i. Row i is
            ' centred at Row3_B1 + (i - 0.5) * 50; for i = 1 that is 345.
            g.DrawString(i, New Font(Font_2ndr, Font_L), Brushes.Black, (Col1_B1 + Col2_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1) / 2, stringFormat1)
            ' The number and floor cells are centred on a single line at the row centre, unlike
            ' the three-line glass cells.
            g.DrawString(WelbeRa.dispW_kaisuu(i), New Font(Font_2ndr, Font_L), Brushes.Black, (Col2_B1 + Col3_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1) / 2, stringFormat1)
            ' The per-row height values are skipped in wind-load mode, because their column has
            ' zero width there.
            If WelbeRa.Wind_load_set_Flag = False Then
                ' dispW_Grnd_GlsTop_h is indexed with the same i as the other per-row arrays, so
                ' all of them must cover indexes 1 to Bunkatsu.
                g.DrawString(WelbeRa.dispW_Grnd_GlsTop_h(i), New Font(Font_2ndr, Font_L), Brushes.Black, (Col3_B1 + Col4_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1) / 2, stringFormat1)
            End If
            ' The size array holds width, height and area at indexes 0, 1 and 2. The judgement
            ' table below reuses only 0 and 1.
            g.DrawString(WelbeRa.dispW_K_G_size(i, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col4_B1 + Col5_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1) / 2, stringFormat1)
            ' Width and height go in their own 50 px cells. Values wider than 50 px spill into the
            ' neighbouring cells, since nothing clips them.
            g.DrawString(WelbeRa.dispW_K_G_size(i, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col5_B1 + Col6_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1) / 2, stringFormat1)
            ' The area value at index 2 appears only in this table. The judgement table has no
            ' area column.
            g.DrawString(WelbeRa.dispW_K_G_size(i, 2), New Font(Font_2ndr, Font_L), Brushes.Black, (Col6_B1 + Col7_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1) / 2, stringFormat1)

            '単板
            If WelbeRa.disp_Num_glass(i) = 0 Then
                ' Each glass cell holds three stacked lines: name part 0, name part 1, then
                ' nominal thickness. The cell centre is Row3_B1 + (i - 0.5) * Row_H_B1, and the ±2
                ' / 3 * Row_H_B1 terms inside the halved sum move that by ±Row_H_B1 / 3. With
                ' Row_H_B1 = 50 the lines sit about 16.7 px above the centre, on it, and 16.7 px
                ' below it. 2 / 3 is floating division in Visual Basic, so the offset is not cut
                ' to 0.
                g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col8_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                ' The middle line uses 0 / 3 * Row_H_B1, which is 0, so it is centred exactly on
                ' the row centre.
                g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col8_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                ' Nominal thickness goes on the bottom line, about 16.7 px below the centre for
                ' Row_H_B1 = 50.
                g.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col8_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
            End If

            '2枚
            If WelbeRa.disp_Num_glass(i) = 1 Then
                ' With two panes, an "A" or "L" in the first gap puts the gap mark in the
                ' Col10–Col11 slot under the "-" header and the second pane in the first indoor
                ' slot, Col11–Col12. Any other gap value packs the gap and the second pane into
                ' Col8–Col10, inside the outdoor half.
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Or WelbeRa.dispW_G_G_gap(i, 0) = "L" Then
                    ' In this layout the outdoor half holds only the first pane in Col7–Col8. The
                    ' slots Col8–Col10 stay empty.
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col8_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col8_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col8_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    ' Gap marks are one line high and drawn on the top line, level with the first
                    ' line of the pane names.
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col10_B1 + Col11_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_B1 + Col12_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_B1 + Col12_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_B1 + Col12_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                Else
                    ' Fallback layout: pane 1 is in Col7–Col8, the gap in Col8–Col9 and pane 2 in
                    ' Col9–Col10. The 室内側 slots stay empty.
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col8_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col8_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col8_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col8_B1 + Col9_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col9_B1 + Col10_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col9_B1 + Col10_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col9_B1 + Col10_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                End If
            End If

            '3枚
            If WelbeRa.disp_Num_glass(i) = 2 Then
                ' Only "A" is tested here, not "L". For any other first-gap value, the first two
                ' panes and both gaps go into Col7–Col11 and the third pane into Col11–Col12.
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                    ' With a first gap of "A", pane 1 is in the first outdoor slot and the gap
                    ' moves to the "-" slot, Col10–Col11, the same as in the two-pane "A" layout.
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col8_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col8_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col8_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col10_B1 + Col11_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    ' Pane 2 takes the first indoor slot, Col11–Col12. The second gap's value then
                    ' decides where pane 3 goes.
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_B1 + Col12_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_B1 + Col12_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_B1 + Col12_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    ' When the second gap is also "A", it goes to Col14–Col15 and the third pane
                    ' to Col15–Col16. That is right of the 室内側 header span, which ends at Col14.
                    ' These slots have zero width whenever Siji_No is not 0, because Kousei_W8 to
                    ' Kousei_W11 are 0 then.
                    If WelbeRa.dispW_G_G_gap(i, 1) = "A" Then
                        g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col14_B1 + Col15_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col15_B1 + Col16_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col15_B1 + Col16_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_2ndr, Font_L), Brushes.Black, (Col15_B1 + Col16_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    Else
                        ' A second gap other than "A" takes the indoor gap slot Col12–Col13, and
                        ' pane 3 takes the last indoor slot, Col13–Col14, inside the 室内側 span.
                        g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col12_B1 + Col13_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col13_B1 + Col14_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col13_B1 + Col14_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_2ndr, Font_L), Brushes.Black, (Col13_B1 + Col14_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    End If
                Else
                    ' Fallback for three panes: panes 1 and 2 fill the outdoor slots, gap 1 sits
                    ' between them in Col8–Col9, and gap 2 takes the "-" slot, Col10–Col11.
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col8_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col8_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col8_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col8_B1 + Col9_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col9_B1 + Col10_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col9_B1 + Col10_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col9_B1 + Col10_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col10_B1 + Col11_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    ' Pane 3 goes to the first indoor slot, Col11–Col12. The remaining indoor
                    ' slots Col12–Col14 stay empty.
                    g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_B1 + Col12_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_B1 + Col12_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_B1 + Col12_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                End If
            End If

            '4枚
            If WelbeRa.disp_Num_glass(i) = 3 Then
                ' Four panes fill the seven slots Col7 to Col14 in order, whatever the gap
                ' letters: Col14 to Col18 coincide here, so nothing is placed past Col14.
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                    ' For four panes, index k of the pane arrays goes to slot Col(7 + 2k)–Col(8 +
                    ' 2k), and gap k goes to Col(8 + 2k)–Col(9 + 2k).
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col8_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col8_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col8_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col8_B1 + Col9_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    ' Under a first gap of "A", the second gap is tested again. Each branch draws
                    ' panes 2 to 4 and gaps 2 and 3 in the slots given by the index rule above.
                    If WelbeRa.dispW_G_G_gap(i, 1) = "A" Then
                        g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col9_B1 + Col10_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col9_B1 + Col10_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col9_B1 + Col10_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col10_B1 + Col11_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_B1 + Col12_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_B1 + Col12_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_B1 + Col12_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_2ndr, Font_L), Brushes.Black, (Col12_B1 + Col13_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        ' The last pane, index 3, takes Col13–Col14, the final slot in the 室内側
                        ' span.
                        g.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col13_B1 + Col14_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col13_B1 + Col14_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_2ndr, Font_L), Brushes.Black, (Col13_B1 + Col14_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    Else
                        g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col9_B1 + Col10_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col9_B1 + Col10_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col9_B1 + Col10_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col10_B1 + Col11_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_B1 + Col12_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_B1 + Col12_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_B1 + Col12_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_2ndr, Font_L), Brushes.Black, (Col12_B1 + Col13_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col13_B1 + Col14_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col13_B1 + Col14_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_2ndr, Font_L), Brushes.Black, (Col13_B1 + Col14_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    End If
                Else
                    ' Any first gap other than "A" takes this path. The third gap is then tested
                    ' before panes 3 and 4 are drawn.
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col8_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col8_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_B1 + Col8_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col8_B1 + Col9_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col9_B1 + Col10_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col9_B1 + Col10_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col9_B1 + Col10_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    ' Gap 2, the second gap, is always drawn in the "-" slot Col10–Col11 for four
                    ' panes, which splits two outdoor panes from two indoor ones.
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col10_B1 + Col11_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    ' Both outcomes of this test draw pane 3, gap 3 and pane 4 in Col11–Col14.
                    If WelbeRa.dispW_G_G_gap(i, 2) = "A" Then
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_B1 + Col12_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_B1 + Col12_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_B1 + Col12_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_2ndr, Font_L), Brushes.Black, (Col12_B1 + Col13_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col13_B1 + Col14_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col13_B1 + Col14_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_2ndr, Font_L), Brushes.Black, (Col13_B1 + Col14_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    Else
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_B1 + Col12_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_B1 + Col12_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_B1 + Col12_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Font_2ndr, Font_L), Brushes.Black, (Col12_B1 + Col13_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col13_B1 + Col14_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col13_B1 + Col14_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 0 / 3 * Row_H_B1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(Font_2ndr, Font_L), Brushes.Black, (Col13_B1 + Col14_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)
                    End If
                End If
            End If

            'リブタイプ
            g.DrawString(WelbeRa.dispR_STFN_Type(i), New Font(Font_2ndr, Font_L), Brushes.Black, (Col18_B1 + Col19_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 - 2 / 3 * Row_H_B1) / 2, stringFormat1)
            ' The rib cell uses only the top and bottom of the three line positions: type above,
            ' thickness below, and the middle left blank.
            g.DrawString(WelbeRa.dispR_STFN_Thick(i), New Font(Font_2ndr, Font_L), Brushes.Black, (Col18_B1 + Col19_B1) / 2, (Row3_B1 + (i - 1) * Row_H_B1 + Row3_B1 + i * Row_H_B1 + 2 / 3 * Row_H_B1) / 2, stringFormat1)

            ' Rules begin at Col2_B1, so the row numbers in Col1 sit outside the grid.
            g.DrawLine(New Pen(Color.Black), Col2_B1, Row3_B1 + i * Row_H_B1, Col19_B1, Row3_B1 + i * Row_H_B1)

            ' Bottom_B1 is overwritten on every row, so after the loop it is the bottom of the
            ' last row. If the loop draws no rows it stays 0. The vertical rules then run from
            ' UpperLine_B1 up to 0, and the judgement table starts at y = 20.
            Bottom_B1 = Row3_B1 + i * Row_H_B1

        Next

        '縦線
        g.DrawLine(New Pen(Color.Black), Col2_B1, UpperLine_B1, Col2_B1, Bottom_B1)
        ' The vertical rules run from the header top (or a lower header row) to Bottom_B1. Both
        ' ends come from values fixed before and during the loop.
        g.DrawLine(New Pen(Color.Black), Col3_B1, UpperLine_B1, Col3_B1, Bottom_B1)
        ' In wind-load mode Col4_B1 equals Col3_B1, so this rule falls on the Col3 rule.
        g.DrawLine(New Pen(Color.Black), Col4_B1, UpperLine_B1, Col4_B1, Bottom_B1)
        ' Col5 and Col6 start at Row1_B1 so that ガラス寸法 stays one merged cell above them. Col10 and
        ' Col11 start at Row2_B1, below the explanation line.
        g.DrawLine(New Pen(Color.Black), Col5_B1, Row1_B1, Col5_B1, Bottom_B1)
        ' Col6_B1 separates height from area and also starts at Row1_B1, under the merged ガラス寸法
        ' heading.
        g.DrawLine(New Pen(Color.Black), Col6_B1, Row1_B1, Col6_B1, Bottom_B1)
        ' Col7_B1 runs the full height and divides the glass-size group from the glass-composition
        ' group.
        g.DrawLine(New Pen(Color.Black), Col7_B1, UpperLine_B1, Col7_B1, Bottom_B1)
        ' Col10 and Col11 bound the "-" gap slot between the outdoor and indoor halves. The other
        ' pane and gap slots have no vertical rules, so each half reads as one open area.
        g.DrawLine(New Pen(Color.Black), Col10_B1, Row2_B1, Col10_B1, Bottom_B1)
        g.DrawLine(New Pen(Color.Black), Col11_B1, Row2_B1, Col11_B1, Bottom_B1)
        ' Col14_B1 closes the 室内側 span. Col15_B1 then marks the start of the extra slots, which
        ' are zero width when Siji_No is not 0.
        g.DrawLine(New Pen(Color.Black), Col14_B1, UpperLine_B1, Col14_B1, Bottom_B1)
        ' When Siji_No is not 0, Col15_B1 equals Col14_B1 and this rule is drawn on top of the
        ' previous one.
        g.DrawLine(New Pen(Color.Black), Col15_B1, UpperLine_B1, Col15_B1, Bottom_B1)
        ' Col18 and Col19 bound the rib column. With Column_Rib_W at 0 they coincide, and the two
        ' rules overlap.
        g.DrawLine(New Pen(Color.Black), Col18_B1, UpperLine_B1, Col18_B1, Bottom_B1)
        ' Col19_B1 closes the table on the right. The figure position is measured from this edge
        ' or from Col17_ABL, whichever is greater.
        g.DrawLine(New Pen(Color.Black), Col19_B1, UpperLine_B1, Col19_B1, Bottom_B1)

        '---------------判定の一覧-----------------------

        '書き込む欄の上のライン
        Dim ABL_top As Single = Bottom_B1 + ALine_B1_Hei
        ' Header rows here are 20 px each. Data rows are Row_H_ABL = 40 px instead of 50, because
        ' each cell holds one line of text.
        Dim ABL1_btm As Single = ABL_top + 1 * Row_Btm_B1_H2
        ' ABL2_btm divides the heading row from the unit row within each column, but no rule is
        ' drawn there.
        Dim ABL2_btm As Single = ABL_top + 2 * Row_Btm_B1_H2
        ' ABL3_btm is the header's bottom rule and the origin of the 40 px data rows.
        Dim ABL3_btm As Single = ABL_top + 3 * Row_Btm_B1_H2

        ' Judgement table columns with default widths: Col2 = 60, Col3 = 110, Col5 = 210, Col9 =
        ' 425, Col13 = 640, Col17 = 855.
        Dim Col1_ABL As Single = TopofItem + ABL_Lmargin
        ' Col1_ABL equals TopofItem, so the number columns of the two tables line up at x = 10 to
        ' 60.
        Dim Col2_ABL As Single = Col1_ABL + ABL1_Column1_W
        Dim Col3_ABL As Single = Col2_ABL + ABL1_Column2_W
        ' Col4_ABL = 160 separates width from height in the judgement table. Its rule starts below
        ' the merged ガラス寸法 heading.
        Dim Col4_ABL As Single = Col3_ABL + ABL1_Column3_W
        Dim Col5_ABL As Single = Col4_ABL + ABL1_Column4_W
        ' Col5_ABL to Col9_ABL is the positive-pressure group. Its four cells are design load,
        ' allowable load, judgement and rib width.
        Dim Col6_ABL As Single = Col5_ABL + Seiatsu_Sekkei_W
        Dim Col7_ABL As Single = Col6_ABL + Seiatsu_Kyoyou_W
        Dim Col8_ABL As Single = Col7_ABL + Seiatsu_Hantei_W
        Dim Col9_ABL As Single = Col8_ABL + Seiatsu_Rib_W
        ' Col9_ABL to Col13_ABL is the negative general group, with the same four-cell order.
        Dim Col10_ABL As Single = Col9_ABL + Fuatsu_Sekkei_W
        Dim Col11_ABL As Single = Col10_ABL + Fuatsu_Kyoyou_W
        Dim Col12_ABL As Single = Col11_ABL + Fuatsu_Hantei_W
        Dim Col13_ABL As Single = Col12_ABL + Fuatsu_Rib_W
        ' Col13_ABL to Col17_ABL is the corner group, again in the same order.
        Dim Col14_ABL As Single = Col13_ABL + Sumi_Sekkei_W
        Dim Col15_ABL As Single = Col14_ABL + Sumi_Kyoyou_W
        Dim Col16_ABL As Single = Col15_ABL + Sumi_Hantei_W
        ' Col17_ABL is the right end of the table rules. It also takes part in the figure
        ' position.
        Dim Col17_ABL As Single = Col16_ABL + Sumi_Rib_W

        ' When Wind_load_set_Flag is True, only the positive-pressure group keeps its width. The
        ' negative general and corner groups collapse onto Col9_ABL, so rules drawn to Col17_ABL
        ' end at Col9_ABL, and their values are not drawn.
        If WelbeRa.Wind_load_set_Flag = True Then
            ' Collapsing the edges instead of skipping the negative groups lets the same rule
            ' calls below serve both modes. In wind-load mode every rule to Col17_ABL ends at
            ' Col9_ABL = 425 (or 380 with Siji_No = 0).
            Col10_ABL = Col9_ABL
            Col11_ABL = Col9_ABL
            Col12_ABL = Col9_ABL
            Col13_ABL = Col9_ABL
            Col14_ABL = Col9_ABL
            Col15_ABL = Col9_ABL
            Col16_ABL = Col9_ABL
            ' After this, Col17_ABL no longer reaches beyond the positive group, so in wind-load
            ' mode the figure position is usually set by Col19_B1.
            Col17_ABL = Col9_ABL
        End If

        ' The number header is centred over all three header rows, at y = ABL_top + 30.
        g.DrawString("＃", New Font(Font_2ndr, Font_L), Brushes.Black, (Col1_ABL + Col2_ABL) / 2, (ABL_top + ABL3_btm) / 2, stringFormat1)

        ' The floor header follows the same 階数 or 層 choice as the glass table, so both tables
        ' label the column alike.
        If WelbeRa.Wind_load_set_Flag = False Then
            g.DrawString("階数", New Font(Font_2ndr, Font_L), Brushes.Black, (Col2_ABL + Col3_ABL) / 2, (ABL_top + ABL3_btm) / 2, stringFormat1)
        Else
            g.DrawString("層", New Font(Font_2ndr, Font_L), Brushes.Black, (Col2_ABL + Col3_ABL) / 2, (ABL_top + ABL3_btm) / 2, stringFormat1)
        End If

        ' The ガラス寸法 heading spans width and height in the first header row only. Their own
        ' headings and units go in rows 2 and 3.
        g.DrawString("ガラス寸法", New Font(Font_2ndr, Font_L), Brushes.Black, (Col3_ABL + Col5_ABL) / 2, (ABL_top + ABL1_btm) / 2, stringFormat1)
        g.DrawString("幅", New Font(Font_2ndr, Font_L), Brushes.Black, (Col3_ABL + Col4_ABL) / 2, (ABL1_btm + ABL2_btm) / 2, stringFormat1)
        g.DrawString("高さ", New Font(Font_2ndr, Font_L), Brushes.Black, (Col4_ABL + Col5_ABL) / 2, (ABL1_btm + ABL2_btm) / 2, stringFormat1)

        ' The unit row has no rule above it, so each unit sits directly under its heading in the
        ' same cell.
        g.DrawString("[mm]", New Font(Font_2ndr, Font_L), Brushes.Black, (Col3_ABL + Col4_ABL) / 2, (ABL2_btm + ABL3_btm) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(Font_2ndr, Font_L), Brushes.Black, (Col4_ABL + Col5_ABL) / 2, (ABL2_btm + ABL3_btm) / 2, stringFormat1)

        If WelbeRa.Wind_load_set_Flag = False Then
            ' The group title is centred over the whole group, Col5 to Col9, in the top header
            ' row.
            g.DrawString("正圧", New Font(Font_2ndr, Font_L), Brushes.Black, (Col5_ABL + Col9_ABL) / 2, (ABL_top + ABL1_btm) / 2, stringFormat1)
            ' The four column headings of a group share the second header row. The order must
            ' match the order of the data cells in the row loop.
            g.DrawString("設計荷重", New Font(Font_2ndr, Font_L), Brushes.Black, (Col5_ABL + Col6_ABL) / 2, (ABL1_btm + ABL2_btm) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(Font_2ndr, Font_L), Brushes.Black, (Col6_ABL + Col7_ABL) / 2, (ABL1_btm + ABL2_btm) / 2, stringFormat1)
            g.DrawString("判定", New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_ABL + Col8_ABL) / 2, (ABL1_btm + ABL2_btm) / 2, stringFormat1)
            g.DrawString("リブ幅", New Font(Font_2ndr, Font_L), Brushes.Black, (Col8_ABL + Col9_ABL) / 2, (ABL1_btm + ABL2_btm) / 2, stringFormat1)

            ' Both load columns carry the same "[N/m  ]" unit, and each gets its own superscript
            ' drawn separately.
            g.DrawString("[N/m  ]", New Font(Font_2ndr, Font_L), Brushes.Black, (Col5_ABL + Col6_ABL) / 2, (ABL2_btm + ABL3_btm) / 2, stringFormat1)
            ' "[N/m  ]" is longer than "[m  ]", so the superscript needs 3 * nijyou_W = 12 px
            ' right of the centre to land in the gap.
            g.DrawString("2", New Font(Font_2ndr, Font_2ret_sup), Brushes.Black, (Col5_ABL + Col6_ABL) / 2 + 3 * nijyou_W, (ABL2_btm + ABL3_btm) / 2 + nijyou_H, stringFormat1)

            g.DrawString("[N/m  ]", New Font(Font_2ndr, Font_L), Brushes.Black, (Col6_ABL + Col7_ABL) / 2, (ABL2_btm + ABL3_btm) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_2ndr, Font_2ret_sup), Brushes.Black, (Col6_ABL + Col7_ABL) / 2 + 3 * nijyou_W, (ABL2_btm + ABL3_btm) / 2 + nijyou_H, stringFormat1)

            ' The judgement column has no unit, so only rib width gets "[mm]".
            g.DrawString("[mm]", New Font(Font_2ndr, Font_L), Brushes.Black, (Col8_ABL + Col9_ABL) / 2, (ABL2_btm + ABL3_btm) / 2, stringFormat1)


            ' The negative general group title is centred between Col9 and Col13. This branch runs
            ' only when those edges have not been collapsed.
            g.DrawString("負圧（一般部）", New Font(Font_2ndr, Font_L), Brushes.Black, (Col9_ABL + Col13_ABL) / 2, (ABL_top + ABL1_btm) / 2, stringFormat1)

            ' Headings and units of this group mirror the positive group, shifted by one group
            ' width.
            g.DrawString("設計荷重", New Font(Font_2ndr, Font_L), Brushes.Black, (Col9_ABL + Col10_ABL) / 2, (ABL1_btm + ABL2_btm) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(Font_2ndr, Font_L), Brushes.Black, (Col10_ABL + Col11_ABL) / 2, (ABL1_btm + ABL2_btm) / 2, stringFormat1)
            g.DrawString("判定", New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_ABL + Col12_ABL) / 2, (ABL1_btm + ABL2_btm) / 2, stringFormat1)
            g.DrawString("リブ幅", New Font(Font_2ndr, Font_L), Brushes.Black, (Col12_ABL + Col13_ABL) / 2, (ABL1_btm + ABL2_btm) / 2, stringFormat1)

            g.DrawString("[N/m  ]", New Font(Font_2ndr, Font_L), Brushes.Black, (Col9_ABL + Col10_ABL) / 2, (ABL2_btm + ABL3_btm) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_2ndr, Font_2ret_sup), Brushes.Black, (Col9_ABL + Col10_ABL) / 2 + 3 * nijyou_W, (ABL2_btm + ABL3_btm) / 2 + nijyou_H, stringFormat1)

            g.DrawString("[N/m  ]", New Font(Font_2ndr, Font_L), Brushes.Black, (Col10_ABL + Col11_ABL) / 2, (ABL2_btm + ABL3_btm) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_2ndr, Font_2ret_sup), Brushes.Black, (Col10_ABL + Col11_ABL) / 2 + 3 * nijyou_W, (ABL2_btm + ABL3_btm) / 2 + nijyou_H, stringFormat1)

            g.DrawString("[mm]", New Font(Font_2ndr, Font_L), Brushes.Black, (Col12_ABL + Col13_ABL) / 2, (ABL2_btm + ABL3_btm) / 2, stringFormat1)

            ' The corner group title is centred between Col13 and Col17.
            g.DrawString("負圧（隅角部）", New Font(Font_2ndr, Font_L), Brushes.Black, (Col13_ABL + Col17_ABL) / 2, (ABL_top + ABL1_btm) / 2, stringFormat1)

            ' The corner group headings again mirror the positive group, ending at Col17_ABL.
            g.DrawString("設計荷重", New Font(Font_2ndr, Font_L), Brushes.Black, (Col13_ABL + Col14_ABL) / 2, (ABL1_btm + ABL2_btm) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(Font_2ndr, Font_L), Brushes.Black, (Col14_ABL + Col15_ABL) / 2, (ABL1_btm + ABL2_btm) / 2, stringFormat1)
            g.DrawString("判定", New Font(Font_2ndr, Font_L), Brushes.Black, (Col15_ABL + Col16_ABL) / 2, (ABL1_btm + ABL2_btm) / 2, stringFormat1)
            g.DrawString("リブ幅", New Font(Font_2ndr, Font_L), Brushes.Black, (Col16_ABL + Col17_ABL) / 2, (ABL1_btm + ABL2_btm) / 2, stringFormat1)

            g.DrawString("[N/m  ]", New Font(Font_2ndr, Font_L), Brushes.Black, (Col13_ABL + Col14_ABL) / 2, (ABL2_btm + ABL3_btm) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_2ndr, Font_2ret_sup), Brushes.Black, (Col13_ABL + Col14_ABL) / 2 + 3 * nijyou_W, (ABL2_btm + ABL3_btm) / 2 + nijyou_H, stringFormat1)

            g.DrawString("[N/m  ]", New Font(Font_2ndr, Font_L), Brushes.Black, (Col14_ABL + Col15_ABL) / 2, (ABL2_btm + ABL3_btm) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_2ndr, Font_2ret_sup), Brushes.Black, (Col14_ABL + Col15_ABL) / 2 + 3 * nijyou_W, (ABL2_btm + ABL3_btm) / 2 + nijyou_H, stringFormat1)

            g.DrawString("[mm]", New Font(Font_2ndr, Font_L), Brushes.Black, (Col16_ABL + Col17_ABL) / 2, (ABL2_btm + ABL3_btm) / 2, stringFormat1)

        Else 'Wind_load_set_Flag = True

            ' In wind-load mode the group title is an empty string, so the top header row over the
            ' one remaining group stays blank.
            g.DrawString("", New Font(Font_2ndr, Font_L), Brushes.Black, (Col5_ABL + Col9_ABL) / 2, (ABL_top + ABL1_btm) / 2, stringFormat1)
            ' The column headings and units are the same as in the positive group of normal mode,
            ' since only that group remains.
            g.DrawString("設計荷重", New Font(Font_2ndr, Font_L), Brushes.Black, (Col5_ABL + Col6_ABL) / 2, (ABL1_btm + ABL2_btm) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(Font_2ndr, Font_L), Brushes.Black, (Col6_ABL + Col7_ABL) / 2, (ABL1_btm + ABL2_btm) / 2, stringFormat1)
            g.DrawString("判定", New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_ABL + Col8_ABL) / 2, (ABL1_btm + ABL2_btm) / 2, stringFormat1)
            g.DrawString("リブ幅", New Font(Font_2ndr, Font_L), Brushes.Black, (Col8_ABL + Col9_ABL) / 2, (ABL1_btm + ABL2_btm) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_2ndr, Font_L), Brushes.Black, (Col5_ABL + Col6_ABL) / 2, (ABL2_btm + ABL3_btm) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_2ndr, Font_2ret_sup), Brushes.Black, (Col5_ABL + Col6_ABL) / 2 + 3 * nijyou_W, (ABL2_btm + ABL3_btm) / 2 + nijyou_H, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Font_2ndr, Font_L), Brushes.Black, (Col6_ABL + Col7_ABL) / 2, (ABL2_btm + ABL3_btm) / 2, stringFormat1)
            g.DrawString("2", New Font(Font_2ndr, Font_2ret_sup), Brushes.Black, (Col6_ABL + Col7_ABL) / 2 + 3 * nijyou_W, (ABL2_btm + ABL3_btm) / 2 + nijyou_H, stringFormat1)
            g.DrawString("[mm]", New Font(Font_2ndr, Font_L), Brushes.Black, (Col8_ABL + Col9_ABL) / 2, (ABL2_btm + ABL3_btm) / 2, stringFormat1)

        End If

        ' The Row1 rule starts at Col3_ABL, keeping the floor header merged over three rows. No
        ' rule is drawn at ABL2_btm, so each heading and its unit share one cell.
        g.DrawLine(New Pen(Color.Black), Col2_ABL, ABL_top, Col17_ABL, ABL_top)
        ' The Row1 rule also spans every pressure group, so each group title gets a rule beneath
        ' it.
        g.DrawLine(New Pen(Color.Black), Col3_ABL, ABL1_btm, Col17_ABL, ABL1_btm)
        ' The ABL3_btm rule closes the header over the full width, from Col2 to Col17.
        g.DrawLine(New Pen(Color.Black), Col2_ABL, ABL3_btm, Col17_ABL, ABL3_btm)

        'データ
        Dim ABL_bottom As Single
        ' This loop uses the same Bunkatsu and the same row index i as the glass table, so row i
        ' of both tables shows the same floor.
        For i As Integer = 1 To Bunkatsu

            ' The integer i is converted to its decimal text when it is passed as the string
            ' argument, giving the row number 1, 2 and so on.
            g.DrawString(i, New Font(Font_2ndr, Font_L), Brushes.Black, (Col1_ABL + Col2_ABL) / 2, (ABL3_btm + (i - 1) * Row_H_ABL + ABL3_btm + i * Row_H_ABL) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_kaisuu(i), New Font(Font_2ndr, Font_L), Brushes.Black, (Col2_ABL + Col3_ABL) / 2, (ABL3_btm + (i - 1) * Row_H_ABL + ABL3_btm + i * Row_H_ABL) / 2, stringFormat1)
            ' Only width and height are repeated here, drawn one line per cell at the row centre,
            ' ABL3_btm + (i - 0.5) * 40.
            g.DrawString(WelbeRa.dispW_K_G_size(i, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col3_ABL + Col4_ABL) / 2, (ABL3_btm + (i - 1) * Row_H_ABL + ABL3_btm + i * Row_H_ABL) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_K_G_size(i, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col4_ABL + Col5_ABL) / 2, (ABL3_btm + (i - 1) * Row_H_ABL + ABL3_btm + i * Row_H_ABL) / 2, stringFormat1)

            ' Index 0 of these arrays is the positive-pressure group. Indexes 1 and 2 fill the
            ' negative general and corner groups and are drawn only when Wind_load_set_Flag is
            ' False.
            g.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(i, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col5_ABL + Col6_ABL) / 2, (ABL3_btm + (i - 1) * Row_H_ABL + ABL3_btm + i * Row_H_ABL) / 2, stringFormat1)
            ' The second and third indexes of dispW_ReqThick_KaJyu_KY_wall select the pressure
            ' group and sub-value. Only sub-value 0 is shown in each group.
            g.DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(i, 0, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col6_ABL + Col7_ABL) / 2, (ABL3_btm + (i - 1) * Row_H_ABL + ABL3_btm + i * Row_H_ABL) / 2, stringFormat1)
            ' The judgement cell is 45 px wide. Its text is centred, and the cell width does not
            ' limit it.
            g.DrawString(WelbeRa.dispW_AvailJudge_wall(i, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col7_ABL + Col8_ABL) / 2, (ABL3_btm + (i - 1) * Row_H_ABL + ABL3_btm + i * Row_H_ABL) / 2, stringFormat1)
            ' Rib width values are drawn even when Siji_No is 0 and the rib column is zero width.
            ' They are then centred on the group's right edge.
            g.DrawString(WelbeRa.dispR_STFN_W(i, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col8_ABL + Col9_ABL) / 2, (ABL3_btm + (i - 1) * Row_H_ABL + ABL3_btm + i * Row_H_ABL) / 2, stringFormat1)

            ' The negative-group values are drawn only when their columns exist. Otherwise they
            ' would be centred on the collapsed edge at Col9_ABL.
            If WelbeRa.Wind_load_set_Flag = False Then
                g.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(i, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col9_ABL + Col10_ABL) / 2, (ABL3_btm + (i - 1) * Row_H_ABL + ABL3_btm + i * Row_H_ABL) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(i, 1, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col10_ABL + Col11_ABL) / 2, (ABL3_btm + (i - 1) * Row_H_ABL + ABL3_btm + i * Row_H_ABL) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_AvailJudge_wall(i, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col11_ABL + Col12_ABL) / 2, (ABL3_btm + (i - 1) * Row_H_ABL + ABL3_btm + i * Row_H_ABL) / 2, stringFormat1)
                ' Index 1 of each per-group array feeds the negative general group.
                g.DrawString(WelbeRa.dispR_STFN_W(i, 1), New Font(Font_2ndr, Font_L), Brushes.Black, (Col12_ABL + Col13_ABL) / 2, (ABL3_btm + (i - 1) * Row_H_ABL + ABL3_btm + i * Row_H_ABL) / 2, stringFormat1)

                ' Index 2 feeds the corner group, in the same cell order as the other two groups.
                g.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(i, 2), New Font(Font_2ndr, Font_L), Brushes.Black, (Col13_ABL + Col14_ABL) / 2, (ABL3_btm + (i - 1) * Row_H_ABL + ABL3_btm + i * Row_H_ABL) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(i, 2, 0), New Font(Font_2ndr, Font_L), Brushes.Black, (Col14_ABL + Col15_ABL) / 2, (ABL3_btm + (i - 1) * Row_H_ABL + ABL3_btm + i * Row_H_ABL) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_AvailJudge_wall(i, 2), New Font(Font_2ndr, Font_L), Brushes.Black, (Col15_ABL + Col16_ABL) / 2, (ABL3_btm + (i - 1) * Row_H_ABL + ABL3_btm + i * Row_H_ABL) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispR_STFN_W(i, 2), New Font(Font_2ndr, Font_L), Brushes.Black, (Col16_ABL + Col17_ABL) / 2, (ABL3_btm + (i - 1) * Row_H_ABL + ABL3_btm + i * Row_H_ABL) / 2, stringFormat1)
            End If
            ' The rule under each data row spans from Col2_ABL to the current Col17_ABL, which is
            ' shortened in wind-load mode.
            g.DrawLine(New Pen(Color.Black), Col2_ABL, ABL3_btm + i * Row_H_ABL, Col17_ABL, ABL3_btm + i * Row_H_ABL)

            ' ABL_bottom works like Bottom_B1: it holds the last row's bottom, or 0 when no rows
            ' are drawn. In that case the notes start at y = 20.
            ABL_bottom = ABL3_btm + i * Row_H_ABL

        Next

        '縦線
        g.DrawLine(New Pen(Color.Black), Col2_ABL, ABL_top, Col2_ABL, ABL_bottom)
        ' Col2 and Col3 run from ABL_top, keeping the floor header one merged cell over all three
        ' header rows.
        g.DrawLine(New Pen(Color.Black), Col3_ABL, ABL_top, Col3_ABL, ABL_bottom)
        ' Col4_ABL starts at ABL1_btm, below the merged ガラス寸法 heading.
        g.DrawLine(New Pen(Color.Black), Col4_ABL, ABL1_btm, Col4_ABL, ABL_bottom)
        ' Group edges (Col5, Col9, Col13, Col17) run the full height. Inner column rules start at
        ' ABL1_btm, below the group titles.
        g.DrawLine(New Pen(Color.Black), Col5_ABL, ABL_top, Col5_ABL, ABL_bottom)

        ' The inner rules of the positive group start at ABL1_btm so that 正圧 stays one cell above
        ' them.
        g.DrawLine(New Pen(Color.Black), Col6_ABL, ABL1_btm, Col6_ABL, ABL_bottom)
        g.DrawLine(New Pen(Color.Black), Col7_ABL, ABL1_btm, Col7_ABL, ABL_bottom)
        g.DrawLine(New Pen(Color.Black), Col8_ABL, ABL1_btm, Col8_ABL, ABL_bottom)
        ' Col9_ABL is a group edge and runs the full height. In wind-load mode it is also the
        ' right border of the table.
        g.DrawLine(New Pen(Color.Black), Col9_ABL, ABL_top, Col9_ABL, ABL_bottom)

        ' In wind-load mode Col10 to Col17 all equal Col9_ABL, so these rules are drawn on top of
        ' the Col9 rule.
        g.DrawLine(New Pen(Color.Black), Col10_ABL, ABL1_btm, Col10_ABL, ABL_bottom)
        g.DrawLine(New Pen(Color.Black), Col11_ABL, ABL1_btm, Col11_ABL, ABL_bottom)
        g.DrawLine(New Pen(Color.Black), Col12_ABL, ABL1_btm, Col12_ABL, ABL_bottom)
        ' Col13_ABL is the full-height boundary between the negative general and corner groups.
        g.DrawLine(New Pen(Color.Black), Col13_ABL, ABL_top, Col13_ABL, ABL_bottom)

        g.DrawLine(New Pen(Color.Black), Col14_ABL, ABL1_btm, Col14_ABL, ABL_bottom)
        g.DrawLine(New Pen(Color.Black), Col15_ABL, ABL1_btm, Col15_ABL, ABL_bottom)
        g.DrawLine(New Pen(Color.Black), Col16_ABL, ABL1_btm, Col16_ABL, ABL_bottom)
        ' Col17_ABL closes the judgement table on the right.
        g.DrawLine(New Pen(Color.Black), Col17_ABL, ABL_top, Col17_ABL, ABL_bottom)

        '硝子図　表示-----------------------------------

        Dim MaxRight_Drwg_base As Single

        ' The figures go right of whichever table reaches further. Example with Siji_No = 0 and
        ' default widths: Col19_B1 = 890 and Col17_ABL = 705, so the wall figure starts at x =
        ' 910.
        MaxRight_Drwg_base = Col19_B1 '基準値設定
        ' With Siji_No = 3 and defaults, Col19_B1 = 810 and Col17_ABL = 855, so the judgement
        ' table wins and the figures start at x = 875.
        If MaxRight_Drwg_base < Col17_ABL Then
            ' In wind-load mode Col17_ABL has collapsed to Col9_ABL, so this branch applies only
            ' when that edge still lies beyond Col19_B1.
            MaxRight_Drwg_base = Col17_ABL
        End If

        'tlg
        If WelbeRa.Siji_No = 0 Then
            ' The TLG figure is drawn only for support method 0. It sits at Col14_B1 + 20 beside
            ' the conditions block; with default widths that is x = 710, right of the block's
            ' right edge D_Left4 = 630. A missing image on Result_image would make DrawImage
            ' throw.
            Dim TLG_image As Image = Result_image.TLGPictureBox.Image
            ' The TLG image is scaled to 149 by 148 px at y = D_Top_1. This puts it level with the
            ' first conditions row, not in the right-hand figure column.
            g.DrawImage(TLG_image, Col14_B1 + Drwg_gap, D_Top_1, RGB_Ann_L1, RGB_Ann_Wid1)
        End If
        'wall
        Dim Wall_image As Image = Result_image.WallPictureBox.Image
        ' The wall figure is drawn at y = D_Top_1 = 20 and scaled to 210 by 148 px.
        g.DrawImage(Wall_image, MaxRight_Drwg_base + Drwg_gap, D_Top_1, RGB_Ann_L, RGB_Ann_Wid)

        '窓図
        Dim GlassAbbr_image As Image = Result_image.GlassAbbrWPictureBox.Image
        ' The glass-layout figure is aligned with the top of the glass table header (UpperLine_B1
        ' = 260), not with the conditions block.
        g.DrawImage(GlassAbbr_image, MaxRight_Drwg_base + Drwg_gap, UpperLine_B1, RGB_Ann_L_wall, RGB_Ann_Wid_wall)

        '注意書き
        Dim Notes_Top As Single = Notes_gap + ABL_bottom
        ' Notes_Left is the x of each note heading. Note text is drawn Koumoku_L further right, on
        ' the same line as its heading.
        Dim Notes_Left As Single = TopofItem + Notes_Lmargin
        ' Notes_Count counts lines, not headings. A heading is drawn on the same line as the first
        ' note of its group and adds no line of its own.
        Dim Notes_Count As Integer = 0

        '計算方法------------------------------------------------------------------------------
        g.DrawString("計算方法", New Font(Font_2ndr, Font_2ret), Brushes.Black, Notes_Left, Notes_Top + Notes_Count * Drwg_gap2)
        ' Every added or removed note line changes Notes_Count and therefore the picture height
        ' set below.
        g.DrawString(WelbeRa.Notes(2), New Font(Font_2ndr, Font_2ret), Brushes.Black, Notes_Left + Koumoku_L, Notes_Top + Notes_Count * Drwg_gap2)
        ' Each increment comes after a note line is drawn, so Notes_Count ends up equal to the
        ' number of note lines.
        Notes_Count += 1
        g.DrawString(WelbeRa.Notes(7), New Font(Font_2ndr, Font_2ret), Brushes.Black, Notes_Left + Koumoku_L, Notes_Top + Notes_Count * Drwg_gap2)
        Notes_Count += 1
        g.DrawString(WelbeRa.Notes(9), New Font(Font_2ndr, Font_2ret), Brushes.Black, Notes_Left + Koumoku_L, Notes_Top + Notes_Count * Drwg_gap2)
        Notes_Count += 1
        g.DrawString(WelbeRa.Notes(10), New Font(Font_2ndr, Font_2ret), Brushes.Black, Notes_Left + Koumoku_L, Notes_Top + Notes_Count * Drwg_gap2)
        Notes_Count += 1
        ' The 表の見方 heading shares its line with Notes(14), which is its only note.
        g.DrawString("表の見方", New Font(Font_2ndr, Font_2ret), Brushes.Black, Notes_Left, Notes_Top + Notes_Count * Drwg_gap2)
        g.DrawString(WelbeRa.Notes(14), New Font(Font_2ndr, Font_2ret), Brushes.Black, Notes_Left + Koumoku_L, Notes_Top + Notes_Count * Drwg_gap2)
        Notes_Count += 1
        ' The ご注意 heading shares its line with Notes(18). Notes(19), (27) and (28) follow it with
        ' no heading.
        g.DrawString("ご注意", New Font(Font_2ndr, Font_2ret), Brushes.Black, Notes_Left, Notes_Top + Notes_Count * Drwg_gap2)
        g.DrawString(WelbeRa.Notes(18), New Font(Font_2ndr, Font_2ret), Brushes.Black, Notes_Left + Koumoku_L, Notes_Top + Notes_Count * Drwg_gap2)
        Notes_Count += 1
        g.DrawString(WelbeRa.Notes(19), New Font(Font_2ndr, Font_2ret), Brushes.Black, Notes_Left + Koumoku_L, Notes_Top + Notes_Count * Drwg_gap2)
        Notes_Count += 1
        g.DrawString(WelbeRa.Notes(27), New Font(Font_2ndr, Font_2ret), Brushes.Black, Notes_Left + Koumoku_L, Notes_Top + Notes_Count * Drwg_gap2)
        Notes_Count += 1
        g.DrawString(WelbeRa.Notes(28), New Font(Font_2ndr, Font_2ret), Brushes.Black, Notes_Left + Koumoku_L, Notes_Top + Notes_Count * Drwg_gap2)
        ' After the last increment, Notes_Count is 9, and Notes_Top + 9 * 20 is the lower edge of
        ' the last line's band.
        Notes_Count += 1

        ' The picture height is the bottom of the last note line: ABL_bottom + 20 + 9 * 20 for the
        ' nine lines drawn. The canvas at the top of this method is also sized from these fields
        ' on the next call.
        PicBox_bottom = Notes_Top + Notes_Count * Drwg_gap2
        ' Example: Bunkatsu = 2 gives Bottom_B1 = 420, ABL_bottom = 580, Notes_Top = 600 and
        ' PicBox_bottom = 780, so the picture box becomes 1110 by 780.
        ClipPictureBox.Size = New Size(PicBox_W, PicBox_bottom)

        ' Only the Graphics is released here. The bitmap stays alive because the picture box shows
        ' it from the next line on.
        g.Dispose()

        ' The previous image is captured before being replaced, so the picture box never refers to
        ' a disposed image.
        Dim old_image As Image = ClipPictureBox.Image
        ' The box keeps the new canvas until the next call replaces it. The block below then
        ' disposes of it.
        ClipPictureBox.Image = canvas '貼り付け
        ' On the first call the picture box has no image, and the Nothing check skips the Dispose.
        If old_image IsNot Nothing Then old_image.Dispose()

    End Sub

End Class
