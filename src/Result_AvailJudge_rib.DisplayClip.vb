Partial Public Class Result_AvailJudge_rib
    Inherits System.Windows.Forms.Form

    '-----------------------------------------------------------------------------------------------
    '　出力図面（Prd:Print Drawing）
    '-----------------------------------------------------------------------------------------------

    Private Sub Result_display_Clip()

        ' Renders the whole result sheet into one off-screen bitmap and hands it to
        ' ClipPictureBox. The bitmap takes the size of AvailJudgePictureBox, but every element
        ' below sits at a fixed pixel position reaching about x 980 and y 1500. Anything drawn
        ' past the bitmap's edges is simply not kept. Resizing ClipPictureBox at the end does not
        ' enlarge this bitmap.
        Dim prdPictureBox As New Bitmap(AvailJudgePictureBox.Width, AvailJudgePictureBox.Height)
        ' Every draw call below goes through prdGrf, so all text, ruling and images land in
        ' prdPictureBox in memory. Nothing reaches the screen until the bitmap is given to
        ' ClipPictureBox near the end. Call order matters only where shapes overlap, because later
        ' drawing paints over earlier drawing on the same pixels.
        Dim prdGrf As Graphics = Graphics.FromImage(prdPictureBox)

        '出力領域を設定 
        Dim prdRg As Region
        ' A new Bitmap starts transparent. Filling it white gives an opaque background for the
        ' clip, so the page does not show through as black or see-through when copied.
        Dim prdRectangle As New Rectangle(0, 0, AvailJudgePictureBox.Width, AvailJudgePictureBox.Height)
        ' The region runs from (0, 0) to the bitmap's full width and height, so the fill reaches
        ' every pixel that later drawing can touch. The fill has to come before any text or line;
        ' run later, it would paint white over whatever was already drawn.
        prdRg = New Region(prdRectangle)
        Dim prdBrush As New SolidBrush(Color.FromArgb(255, 255, 255, 255))
        ' prdBrush serves only this one fill. Every later text call uses the shared Brushes.Black,
        ' so prdBrush and prdRg can be released at the end without affecting anything else drawn
        ' here.
        prdGrf.FillRegion(prdBrush, prdRg)

        ' stringFormat1 and stringFormat2 are fields, so these settings persist after this method.
        ' Every DrawString that passes stringFormat1 treats its point as the centre of the text.
        ' That is why cell positions below are midpoints such as (left + right) / 2.
        stringFormat1.Alignment = StringAlignment.Center
        ' With both alignments centred, a y such as (St1 + Sus1_2) / 2 = (260 + 280) / 2 = 270
        ' puts the middle of the text halfway down the 260..280 band. An x such as (Sus2_1 +
        ' Sus2_2) / 2 = 25 puts it halfway across the 10..40 column. A point layout is not
        ' clipped, so text wider than its column spills evenly past both edges.
        stringFormat1.LineAlignment = StringAlignment.Center
        stringFormat2.Alignment = StringAlignment.Center

        ' Three text sizes: 10 pt for the body, 8.5 pt for the one long roughness name, and 8 pt
        ' for the notes. pl_size, pl_x and pl_y draw a small "2" up and to the right, so that "[m
        ' ]" and "[N/m  ]" read as squared units.
        Dim str_size As Single = 10.0
        Dim str_size2 As Single = 8.5
        Dim str_size3 As Single = 8.0
        ' Every Font in the method is built from this one family name plus one of the sizes above.
        ' The superscript offsets and the column widths were set against text in this face.
        ' Changing the family can leave the small "2" outside its gap or push labels past their
        ' cell lines.
        Dim str_style = "MS UI Gothic"
        Dim pl_size As Single = 7.0
        Dim pl_x As Single = 4.0
        Dim pl_y As Single = -3.0

        Dim Size_width As Single = 20.0
        ' Clip_width is read only when ClipPictureBox is resized at the end, and it is the same
        ' for both options. The drawn tables and images reach x 940 under option 1, the right edge
        ' of the glass image at 700 + 240. Under option 2 they reach x 992, the right edge of the
        ' balcony image at 700 + 292. Both fit inside 1030.
        Dim Clip_width As Single = 1030.0

        '横方向
        Dim Str_box_left As Single = 10.0
        ' ss is the top offset for the first panel. St1, pos_s1_u1, the note rows and pos_s3_u1
        ' all derive from it, so changing it moves the whole sheet down together.
        Dim ss As Single = 0.0
        ' These three values are widths added one after another, not x positions: pos_x1 = 10 + 80
        ' = 90, pos_x2 = 90 + 200 = 290 and pos_x3 = 290 + 340 = 630. Widening any one shifts
        ' every column to its right. It also lengthens every ruling line of the first panel, since
        ' all of them end at pos_x3.
        Dim Str_box_right As Single = 80.0
        Dim Ans_box_left As Single = 200.0
        Dim Ans_box_right As Single = 340.0

        ' Height1 is the row pitch of the first panel and Height2 the 5-pixel drop of each label
        ' below its row line. Height3 is the left inset of the rib table.
        Dim Height1 As Single = 20.0
        Dim Height2 As Single = 5.0
        Dim Height3 As Single = 0.0

        ' s1 is the gap between the first panel and the rib table, and s2 is the sub-row height.
        ' s3..s15 are the rib table's column widths, which run from x 10 to 720.
        Dim s1 As Single = 20.0
        Dim s2 As Single = 20.0
        Dim s3 As Single = 30.0
        Dim s4 As Single = 50.0
        Dim s5 As Single = 50.0

        Dim s6 As Single = 50.0
        Dim s7 As Single = 80.0
        Dim s8 As Single = 40.0
        Dim s9 As Single = 80.0
        Dim s10 As Single = 40.0
        Dim s11 As Single = 80.0
        Dim s12 As Single = 40.0
        Dim s13 As Single = 80.0
        Dim s14 As Single = 50.0
        Dim s15 As Single = 40.0

        ' s_l2 is the 20-pixel gap above the load table and s_l3 its row pitch. s_l1 is its left
        ' inset.
        Dim s_l1 As Single = 0.0
        Dim s_l2 As Single = 20.0
        Dim s_l3 As Single = 20.0
        Dim s_l4 As Single = 5.0
        Dim s_l5 As Single = 5.0

        ' s_u1..s_u13 are the load table's column widths: 30 for "No.", then 60 each, giving edges
        ' from 10 to 760.
        Dim s_u1 As Single = 30.0
        Dim s_u2 As Single = 60.0
        Dim s_u3 As Single = 60.0
        Dim s_u4 As Single = 60.0
        Dim s_u5 As Single = 60.0

        Dim s_u6 As Single = 60.0
        Dim s_u7 As Single = 60.0
        Dim s_u8 As Single = 60.0
        Dim s_u9 As Single = 60.0
        Dim s_u10 As Single = 60.0
        Dim s_u11 As Single = 60.0
        Dim s_u12 As Single = 60.0
        Dim s_u13 As Single = 60.0

        ' s_u11_6 is the top of the option 2 peak table (180). Option 1 subtracts 80 from it.
        Dim s_u11_5 As Single = 700.0
        Dim s_u11_6 As Single = 180.0

        ' S_u14 is the peak table row pitch. S_u16..S_u19 are its column widths.
        Dim S_u14 As Single = 20.0
        Dim S_u15 As Single = 5.0
        ' S_u16 is the first column of the peak table. Option 2 uses it at full width, 100, for
        ' the row headings 正圧時 and 負圧時. Option 1 subtracts 40 from it, leaving 60 for the row
        ' numbers. Only option 2 draws anything with S_u19, through its fourth column edge.
        Dim S_u16 As Single = 100.0
        Dim S_u17 As Single = 60.0
        Dim S_u18 As Single = 60.0
        Dim S_u19 As Single = 60.0

        ' Drawing sizes in pixels. The blind image uses the _hansya pair and the balcony image the
        ' _hansya2 pair. The glass image uses the _Blind pair, 240 × 360.
        Dim Width_hansya = 338
        Dim Height_hansya = 200
        Dim Width_hansya2 = 292
        Dim Height_hansya2 = 132
        Dim Width_Blind = 240
        Dim Height_Blind = 360


        ' Note rows are Note_s1 apart; the note text starts Note_s2 right of its label.
        Dim Note_space_left As Single = 0.0
        Dim Note_space_top As Single = 20.0
        Dim Note_s1 As Single = 20.0
        Dim Note_s2 As Single = 70.0

        ' The row lines fall at 20, 40, … 240. Labels are drawn Height2 below each line.
        Dim pos_y1 As Single = ss + (1) * Height1
        Dim pos_y2 As Single = ss + (2) * Height1
        Dim pos_y3 As Single = ss + (3) * Height1
        Dim pos_y4 As Single = ss + (4) * Height1
        Dim pos_y5 As Single = ss + (5) * Height1
        Dim pos_y6 As Single = ss + (6) * Height1
        Dim pos_y7 As Single = ss + (7) * Height1
        Dim pos_y8 As Single = ss + (8) * Height1
        Dim pos_y9 As Single = ss + (9) * Height1
        Dim pos_y10 As Single = ss + (10) * Height1
        Dim pos_y11 As Single = ss + (11) * Height1
        Dim pos_y12 As Single = ss + (12) * Height1

        ' Three column edges: labels from x 10, values and second-level labels from 90, answers
        ' from 290. Lines end at 630.
        Dim pos_x1 As Single = Str_box_left + Str_box_right
        Dim pos_x2 As Single = pos_x1 + Ans_box_left
        Dim pos_x3 As Single = pos_x2 + Ans_box_right

        ' The building name is appended directly to the title with no separator.
        prdGrf.DrawString("板ガラスの耐風圧検討" & WelbeRa.Bldg_name, New Font(str_style, str_size), Brushes.Black, Str_box_left, ss + Height2)
        ' The four first-column labels sit in rows 1 to 4 at x 10, each with its top 5 below its
        ' row line. 検討部位, 支持方法 and 計算内容 each fill one whole row. 設計荷重 is drawn only once, at the
        ' top of row 4.
        prdGrf.DrawString("検討部位", New Font(str_style, str_size), Brushes.Black, Str_box_left, pos_y1 + Height2)
        prdGrf.DrawString("支持方法", New Font(str_style, str_size), Brushes.Black, Str_box_left, pos_y2 + Height2)
        prdGrf.DrawString("計算内容", New Font(str_style, str_size), Brushes.Black, Str_box_left, pos_y3 + Height2)
        prdGrf.DrawString("設計荷重", New Font(str_style, str_size), Brushes.Black, Str_box_left, pos_y4 + Height2)
        ' From row 4 down, the middle column at x 90 holds item names rather than values, and the
        ' values move to the answer column at x 290. 建設予定地 therefore shares row 4 with 設計荷重, one
        ' column to its right.
        prdGrf.DrawString("建設予定地", New Font(str_style, str_size), Brushes.Black, pos_x1, pos_y4 + Height2)
        ' 基準風速 is drawn with its top at 100 + 5 = 105. Its value, V0 with its unit, is drawn at
        ' the same y in the answer column.
        prdGrf.DrawString("基準風速", New Font(str_style, str_size), Brushes.Black, pos_x1, pos_y5 + Height2)
        prdGrf.DrawString("建物の型", New Font(str_style, str_size), Brushes.Black, pos_x1, pos_y6 + Height2)
        ' This is the longest label in the middle column. Its only room is the 200 pixels from x
        ' 90 to x 290, where the value starts. A point layout neither wraps nor clips, so a longer
        ' label would run under the height value printed in the same row.
        prdGrf.DrawString("建物の高さと軒の高さとの平均H", New Font(str_style, str_size), Brushes.Black, pos_x1, pos_y7 + Height2)
        prdGrf.DrawString("建物の短辺長さb", New Font(str_style, str_size), Brushes.Black, pos_x1, pos_y8 + Height2)
        ' The long-side row is labelled and filled only for option 1. Under option 2 an empty
        ' string is drawn, so the row stays blank while its ruling is still drawn.
        If WelbeRa.OptSelected_No = 1 Then
            prdGrf.DrawString("建物の長辺長さb'", New Font(str_style, str_size), Brushes.Black, pos_x1, pos_y9 + Height2)
        ElseIf WelbeRa.OptSelected_No = 2 Then
            prdGrf.DrawString("", New Font(str_style, str_size), Brushes.Black, pos_x1, pos_y9 + Height2)
        End If
        ' The roughness and return-period rows, with text tops at 205 and 225, are the last two
        ' rows of the panel. The heavy rule at pos_y12 closes them.
        prdGrf.DrawString("地表面粗度区分", New Font(str_style, str_size), Brushes.Black, pos_x1, pos_y10 + Height2)
        prdGrf.DrawString("再現期間", New Font(str_style, str_size), Brushes.Black, pos_x1, pos_y11 + Height2)

        ' The option number picks its display name here and also chooses between the branches
        ' further down. Rows 1 to 3 place their values at pos_x1 = 90, the x where item names
        ' begin from row 4, because these rows have no second-level label.
        prdGrf.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(str_style, str_size), Brushes.Black, pos_x1, pos_y1 + Height2)
        ' Siji_No picks the support-method text here. It also decides, in the rib table header,
        ' whether the size columns are titled as free and supported edges (values 1 and 2) or as
        ' width and height.
        prdGrf.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(str_style, str_size), Brushes.Black, pos_x1, pos_y2 + Height2)
        ' Cal_No selects the calculation name in the same way. The index is used as it stands,
        ' with no range check in this method.
        prdGrf.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(str_style, str_size), Brushes.Black, pos_x1, pos_y3 + Height2)
        ' Height and short side are formatted with Format2. Other numeric values on this panel are
        ' printed by plain string concatenation.
        Dim disp_H = Format(WelbeRa.Hi, WelbeRa.Format2)
        ' Both strings are built before the site row is drawn. They are used in rows 7 and 8,
        ' whose text tops are at 145 and 165.
        Dim disp_B1 = Format(WelbeRa.Haba, WelbeRa.Format2)
        ' When no site was set, a dash stands in for prefecture and city.
        If WelbeRa.V0_set_Flag = True Then
            ' The prefecture and city names are joined with one space and share the answer cell at
            ' x 290. The flag decides the whole row: when it is cleared, neither stored name is
            ' read.
            prdGrf.DrawString(WelbeRa.disp_pref & " " & WelbeRa.disp_city, New Font(str_style, str_size), Brushes.Black, pos_x2, pos_y4 + Height2)
        Else
            ' The dash is the only text in the cell, so it is the only sign on the sheet that no
            ' site was set.
            prdGrf.DrawString("-", New Font(str_style, str_size), Brushes.Black, pos_x2, pos_y4 + Height2)
        End If

        ' V0 is joined as text, so it prints with the current culture's default number form.
        prdGrf.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(str_style, str_size), Brushes.Black, pos_x2, pos_y5 + Height2)
        ' The building-type text is looked up by Tmono_No, like the other indexed names, and
        ' printed in row 6 with its top at 125.
        prdGrf.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(str_style, str_size), Brushes.Black, pos_x2, pos_y6 + Height2)
        ' Each unit is appended after two spaces, so value and unit form a single string. The unit
        ' therefore shifts with the length of the formatted number rather than holding a fixed x.
        prdGrf.DrawString(disp_H & "  [m]", New Font(str_style, str_size), Brushes.Black, pos_x2, pos_y7 + Height2)
        prdGrf.DrawString(disp_B1 & "  [m]", New Font(str_style, str_size), Brushes.Black, pos_x2, pos_y8 + Height2)
        If WelbeRa.OptSelected_No = 1 Then
            ' disp_B2 is declared inside the option 1 branch, so Haba2 is read and formatted only
            ' when its row is shown. Under option 2 this method does not read Haba2.
            Dim disp_B2 = Format(WelbeRa.Haba2, WelbeRa.Format2)
            prdGrf.DrawString(disp_B2 & "  [m]", New Font(str_style, str_size), Brushes.Black, pos_x2, pos_y9 + Height2)
        ElseIf WelbeRa.OptSelected_No = 2 Then
            prdGrf.DrawString("", New Font(str_style, str_size), Brushes.Black, pos_x2, pos_y9 + Height2)
        End If
        ' Only Sodo_No 1 uses the 8.5 pt size; every other entry prints at 10 pt.
        If WelbeRa.Sodo_No = 1 Then
            prdGrf.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(str_style, str_size2), Brushes.Black, pos_x2, pos_y10 + Height2)
        Else
            prdGrf.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(str_style, str_size), Brushes.Black, pos_x2, pos_y10 + Height2)
        End If
        ' With RepPer_Flag set, the name comes from the Sai_Name list; otherwise the free text in
        ' sai_dir is printed.
        If WelbeRa.RepPer_Flag = True Then
            prdGrf.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(str_style, str_size), Brushes.Black, pos_x2, pos_y11 + Height2)
        Else
            ' sai_dir is printed exactly as stored, with no lookup or formatting.
            prdGrf.DrawString(WelbeRa.sai_dir, New Font(str_style, str_size), Brushes.Black, pos_x2, pos_y11 + Height2)
        End If

        '線
        prdGrf.DrawLine(New Pen(Color.Black, 2), Str_box_left, pos_y1, pos_x3, pos_y1)
        ' The rules at 40 and 60 start at x 10, because rows 1 to 3 each hold a single item that
        ' spans both label columns.
        prdGrf.DrawLine(New Pen(Color.Black), Str_box_left, pos_y2, pos_x3, pos_y2)
        prdGrf.DrawLine(New Pen(Color.Black), Str_box_left, pos_y3, pos_x3, pos_y3)
        ' Width-2 lines mark block borders at pos_y1, pos_y4 and pos_y12. The lines between pos_y5
        ' and pos_y11 start at pos_x1, so the "設計荷重" label cell spans rows 4 to 11.
        prdGrf.DrawLine(New Pen(Color.Black, 2), Str_box_left, pos_y4, pos_x3, pos_y4)
        prdGrf.DrawLine(New Pen(Color.Black), pos_x1, pos_y5, pos_x3, pos_y5)
        prdGrf.DrawLine(New Pen(Color.Black), pos_x1, pos_y6, pos_x3, pos_y6)
        prdGrf.DrawLine(New Pen(Color.Black), pos_x1, pos_y7, pos_x3, pos_y7)
        prdGrf.DrawLine(New Pen(Color.Black), pos_x1, pos_y8, pos_x3, pos_y8)
        prdGrf.DrawLine(New Pen(Color.Black), pos_x1, pos_y9, pos_x3, pos_y9)
        prdGrf.DrawLine(New Pen(Color.Black), pos_x1, pos_y10, pos_x3, pos_y10)
        ' The first panel is ruled with horizontal lines only. No vertical line is drawn between
        ' the label, item and answer columns, so those column edges exist only as text positions.
        prdGrf.DrawLine(New Pen(Color.Black), pos_x1, pos_y11, pos_x3, pos_y11)

        ' The heavy rule at y 240 closes the first panel. The rib table is placed s1 = 20 below
        ' it, so moving pos_y12 moves every y in the rib table, the load table and the notes.
        prdGrf.DrawLine(New Pen(Color.Black, 2), Str_box_left, pos_y12, pos_x3, pos_y12)

        'リブテーブル
        '項目名一覧

        Dim St1 As Single = pos_y12 + s1
        ' Sub-rows are s2 = 20 apart from St1 = 260. Only the edges that are drawn or used for
        ' centring are declared. The header takes 260..320, and each glass row takes three
        ' sub-rows: No.1 at 320..380 and No.5 at 560..620.
        Dim Sus1_2 As Single = St1 + (1) * s2
        ' Sus1_3 = 300 is the bottom of the second header sub-row, which holds the size column
        ' names and the composition note. The third sub-row, 300..320, holds the units and the
        ' outdoor, gap and indoor labels.
        Dim Sus1_3 As Single = St1 + (2) * s2
        ' Sus1_4 = 320 closes the three-row header. Each glass row is measured from it in steps of
        ' three sub-rows.
        Dim Sus1_4 As Single = St1 + (3) * s2

        '追加
        Dim Sus1_6 As Single = St1 + (5) * s2
        ' Sus1_7 = 380 is both the bottom of row No.1 and the top of row No.2, so this edge
        ' appears in the y arithmetic of both blocks.
        Dim Sus1_7 As Single = St1 + (6) * s2

        ' Sus1_9 = 420 and Sus1_10 = 440 play the roles of Sus1_6 and Sus1_7 for row No.2, which
        ' runs from 380 to 440.
        Dim Sus1_9 As Single = St1 + (8) * s2
        Dim Sus1_10 As Single = St1 + (9) * s2

        ' Row No.3 runs from 440 to 500, with its split between name lines and thickness at
        ' Sus1_12 = 480.
        Dim Sus1_12 As Single = St1 + (11) * s2
        Dim Sus1_13 As Single = St1 + (12) * s2

        ' Row No.4 runs from 500 to 560, with its split at Sus1_15 = 540.
        Dim Sus1_15 As Single = St1 + (14) * s2
        Dim Sus1_16 As Single = St1 + (15) * s2

        ' Row No.5 runs from 560 to 620, with its split at Sus1_18 = 600. Sus1_19 = 620 is the
        ' last ruled edge and also the base from which the load table is measured.
        Dim Sus1_18 As Single = St1 + (17) * s2
        Dim Sus1_19 As Single = St1 + (18) * s2


        ' Column edges from Sus2_1 = 10: 40, 90, 140, 190, 270, 310, 390, 430, 510, 550, 630, 680,
        ' 720. Panes use the 80-wide columns and gaps the 40-wide ones.
        Dim Sus2_1 As Single = Str_box_left + Height3
        Dim Sus2_2 As Single = Sus2_1 + s3
        Dim Sus2_3 As Single = Sus2_2 + s4
        Dim Sus2_4 As Single = Sus2_3 + s5
        Dim Sus2_5 As Single = Sus2_4 + s6
        Dim Sus2_6 As Single = Sus2_5 + s7
        Dim Sus2_7 As Single = Sus2_6 + s8
        Dim Sus2_8 As Single = Sus2_7 + s9
        Dim Sus2_9 As Single = Sus2_8 + s10
        Dim Sus2_10 As Single = Sus2_9 + s11
        Dim Sus2_11 As Single = Sus2_10 + s12
        Dim Sus2_12 As Single = Sus2_11 + s13
        ' Sus2_13 = 680 is the rib table's right border and the base of the peak-wind table:
        ' pos_s4_u1 = Sus2_13 + 20 = 700. Widening any rib-table column therefore pushes the peak
        ' table, and the glass image placed at pos_s4_u1, further right.
        Dim Sus2_13 As Single = Sus2_12 + s14
        Dim Sus2_14 As Single = Sus2_13 + s15

        '項　目

        prdGrf.DrawString("No.", New Font(str_style, str_size), Brushes.Black, (Sus2_1 + Sus2_2) / 2.0, (St1 + Sus1_4) / 2.0, stringFormat1)
        ' Each row number is centred in its 60-pixel band: No.1 at (320 + 380)/2 = 350.
        prdGrf.DrawString("1", New Font(str_style, str_size), Brushes.Black, (Sus2_1 + Sus2_2) / 2.0, (Sus1_4 + Sus1_7) / 2.0, stringFormat1)
        ' Each later number moves down one 60-pixel row: No.2 at (380 + 440) / 2 = 410, No.3 at
        ' 470, No.4 at 530 and No.5 at 590. The numbers are fixed text and are drawn whether or
        ' not their row has results.
        prdGrf.DrawString("2", New Font(str_style, str_size), Brushes.Black, (Sus2_1 + Sus2_2) / 2.0, (Sus1_7 + Sus1_10) / 2.0, stringFormat1)
        prdGrf.DrawString("3", New Font(str_style, str_size), Brushes.Black, (Sus2_1 + Sus2_2) / 2.0, (Sus1_10 + Sus1_13) / 2.0, stringFormat1)
        prdGrf.DrawString("4", New Font(str_style, str_size), Brushes.Black, (Sus2_1 + Sus2_2) / 2.0, (Sus1_13 + Sus1_16) / 2.0, stringFormat1)
        prdGrf.DrawString("5", New Font(str_style, str_size), Brushes.Black, (Sus2_1 + Sus2_2) / 2.0, (Sus1_16 + Sus1_19) / 2.0, stringFormat1)

        ' The group title is centred across the three size columns, at x (40 + 190) / 2 = 115, in
        ' the top sub-row at y 270.
        prdGrf.DrawString("ガラス寸法", New Font(str_style, str_size), Brushes.Black, (Sus2_2 + Sus2_5) / 2.0, (St1 + Sus1_2) / 2.0, stringFormat1)
        ' Support methods 1 and 2 title the size columns as free and supported edges; any other
        ' method uses width and height.
        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
            ' The two column names sit in the middle sub-row, y (280 + 300) / 2 = 290, centred at
            ' x 65 and 115.
            prdGrf.DrawString("フリー辺", New Font(str_style, str_size), Brushes.Black, (Sus2_2 + Sus2_3) / 2.0, (Sus1_2 + Sus1_3) / 2.0, stringFormat1)
            prdGrf.DrawString("支持辺", New Font(str_style, str_size), Brushes.Black, (Sus2_3 + Sus2_4) / 2.0, (Sus1_2 + Sus1_3) / 2.0, stringFormat1)
        Else
            prdGrf.DrawString("幅", New Font(str_style, str_size), Brushes.Black, (Sus2_2 + Sus2_3) / 2.0, (Sus1_2 + Sus1_3) / 2.0, stringFormat1)
            prdGrf.DrawString("高さ", New Font(str_style, str_size), Brushes.Black, (Sus2_3 + Sus2_4) / 2.0, (Sus1_2 + Sus1_3) / 2.0, stringFormat1)
        End If
        ' The area column name needs no branch, because it reads the same for every support
        ' method.
        prdGrf.DrawString("面積", New Font(str_style, str_size), Brushes.Black, (Sus2_4 + Sus2_5) / 2.0, (Sus1_2 + Sus1_3) / 2.0, stringFormat1)
        ' The unit row, at y 310, gives millimetres for whichever pair of size names was chosen
        ' above.
        prdGrf.DrawString("[mm]", New Font(str_style, str_size), Brushes.Black, (Sus2_2 + Sus2_3) / 2.0, (Sus1_3 + Sus1_4) / 2.0, stringFormat1)
        prdGrf.DrawString("[mm]", New Font(str_style, str_size), Brushes.Black, (Sus2_3 + Sus2_4) / 2.0, (Sus1_3 + Sus1_4) / 2.0, stringFormat1)
        prdGrf.DrawString("[m  ]", New Font(str_style, str_size), Brushes.Black, (Sus2_4 + Sus2_5) / 2.0, (Sus1_3 + Sus1_4) / 2.0, stringFormat1)
        ' The blank spaces inside "[m  ]" leave room for this small "2". It is shifted 4 right and
        ' 3 up from the cell centre. If the unit text, font or size changes, these offsets must
        ' change with it.
        prdGrf.DrawString("2", New Font(str_style, pl_size), Brushes.Black, (Sus2_4 + Sus2_5) / 2.0 + pl_x, (Sus1_3 + Sus1_4) / 2.0 + pl_y, stringFormat1)


        ' The composition header spans Sus2_5..Sus2_12 (190..630). The outdoor half (190..390) and
        ' indoor half (430..630) are split by the centre gap column, 390..430.
        prdGrf.DrawString("ガラス構成", New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_12) / 2.0, (St1 + Sus1_2) / 2.0, stringFormat1)
        ' This one-line note is centred across the whole composition block, at x (190 + 630) / 2 =
        ' 410, y 290. Its whole length at 10 pt has to fit within the block's 440 pixels to stay
        ' between the block's verticals.
        prdGrf.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_12) / 2.0, (Sus1_2 + Sus1_3) / 2.0, stringFormat1)
        prdGrf.DrawString("室外側", New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_8) / 2.0, (Sus1_3 + Sus1_4) / 2.0, stringFormat1)
        ' The "－" header is centred at x 410, y 310, over the 40-pixel column that the multi-pane
        ' layouts below use for one gap.
        prdGrf.DrawString("－", New Font(str_style, str_size), Brushes.Black, (Sus2_8 + Sus2_9) / 2.0, (Sus1_3 + Sus1_4) / 2.0, stringFormat1)
        prdGrf.DrawString("室内側", New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_12) / 2.0, (Sus1_3 + Sus1_4) / 2.0, stringFormat1)

        ' The rib column is 630..680. Its type prints across the first two sub-rows of each glass
        ' row and its value on the third.
        prdGrf.DrawString("リブ", New Font(str_style, str_size), Brushes.Black, (Sus2_12 + Sus2_13) / 2.0, (St1 + Sus1_2) / 2.0, stringFormat1)
        prdGrf.DrawString("タイプ", New Font(str_style, str_size), Brushes.Black, (Sus2_12 + Sus2_13) / 2.0, (Sus1_2 + Sus1_3) / 2.0, stringFormat1)
        prdGrf.DrawString("[ミリ]", New Font(str_style, str_size), Brushes.Black, (Sus2_12 + Sus2_13) / 2.0, (Sus1_3 + Sus1_4) / 2.0, stringFormat1)

        ' i, j, k and iin are not declared in this method, so every assignment here overwrites a
        ' value that lives outside it. i stays 0 and the second index of the load arrays stays 0
        ' throughout. k picks the glass row: 0 is No.1 and 4 is No.5.
        i = 0
        j = 0
        k = 0
        ' Calc_Flag decides for each row whether any result text is drawn. Any value other than 1
        ' skips the whole block. The row number and all rib-table lines are drawn separately, so
        ' an unflagged row shows as an empty numbered band.
        If WelbeRa.Calc_Flag(i, k) = 1 Then

            ' The two sizes are printed without Format, unlike the area. They are centred on the
            ' whole 60-pixel row band at y 350, at x 65 and 115.
            prdGrf.DrawString(WelbeRa.K_G_Size(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_2 + Sus2_3) / 2.0, (Sus1_4 + Sus1_7) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.K_G_Size(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_3 + Sus2_4) / 2.0, (Sus1_4 + Sus1_7) / 2.0, stringFormat1)
            ' K_G_Size index 2 is divided by 1,000,000 to turn square millimetres into the square
            ' metres named in the header. For example, 2,000,000 becomes 2. Format3 sets the
            ' printed decimals.
            prdGrf.DrawString(Format((WelbeRa.K_G_Size(i, k, 2) / 1000000.0F), WelbeRa.Format3), New Font(str_style, str_size), Brushes.Black, (Sus2_4 + Sus2_5) / 2.0, (Sus1_4 + Sus1_7) / 2.0, stringFormat1)

            ' Num_glass is the index of the last pane: 0 draws pane 0 only and 3 draws panes 0..3.
            ' A value outside 0..3 matches no branch, so the composition cells stay empty while
            ' size, area and rib cells are still drawn. Each pane takes three sub-rows. Its two
            ' name lines are centred at (Sus1_4 + Sus1_6 − s2)/2 = (320 + 360 − 20)/2 = 330 and
            ' (320 + 20 + 360)/2 = 350. Its thickness is centred at (360 + 380)/2 = 370.
            If WelbeRa.Num_glass(i, k) = 0 Then
                ' The last index of disp_G_name2 picks the line: 0 is the upper name line, 1 the
                ' lower. The third index is the pane number, counted from the outdoor side
                ' starting at 0.
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_4 + s2 + Sus1_6) / 2.0, stringFormat1)
                ' disp_G_NomThick holds one thickness text per pane, printed under that pane's two
                ' name lines in the third sub-row.
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_6 + Sus1_7) / 2.0, stringFormat1)
            End If
            ' The Num_glass tests are separate If blocks rather than an ElseIf chain. Each
            ' compares against a different value, so at most one of them draws for a given row.
            If WelbeRa.Num_glass(i, k) = 1 Then
                ' With two panes, a first gap text of "A" or "L" puts the gap in the centre
                ' column, Sus2_8..Sus2_9 (390..430), under the "－" header. The second pane then
                ' goes to the first indoor column, Sus2_9..Sus2_10 (430..510), so one pane shows
                ' on each side.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_4 + s2 + Sus1_6) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_6 + Sus1_7) / 2.0, stringFormat1)
                    ' Gap text is drawn only at the upper name-line height, y 330, so each gap
                    ' cell shows a single line beside the two-line pane names.
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_8 + Sus2_9) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                    ' In the centre-gap layout the second pane is centred at x (430 + 510) / 2 =
                    ' 470, the first indoor cell.
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_4 + s2 + Sus1_6) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_6 + Sus1_7) / 2.0, stringFormat1)
                Else
                    ' For any other gap text, both panes stay in the outdoor half. The gap goes in
                    ' Sus2_6..Sus2_7 (270..310) and the second pane in Sus2_7..Sus2_8 (310..390).
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_4 + s2 + Sus1_6) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_6 + Sus1_7) / 2.0, stringFormat1)
                    ' Here the gap is centred at x (270 + 310) / 2 = 290 and the second pane at
                    ' (310 + 390) / 2 = 350. Both sit left of the centre column, so the indoor
                    ' half stays empty.
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_6 + Sus2_7) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_4 + s2 + Sus1_6) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_6 + Sus1_7) / 2.0, stringFormat1)
                End If
            End If
            If WelbeRa.Num_glass(i, k) = 2 Then
                ' With three panes only "A" is tested here; "L" falls to the other branch. On "A"
                ' the first gap is centred (390..430), and panes 1 and 2 fill the indoor half:
                ' pane 1 at 430..510, gap 1 at 510..550 and pane 2 at 550..630.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_4 + s2 + Sus1_6) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_6 + Sus1_7) / 2.0, stringFormat1)
                    ' Gap 0 sits in the centre column at x 410, as in the two-pane "A" layout.
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_8 + Sus2_9) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_4 + s2 + Sus1_6) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_6 + Sus1_7) / 2.0, stringFormat1)
                    ' Gap 1 lies at x (510 + 550) / 2 = 530 and pane 2 at (550 + 630) / 2 = 590,
                    ' filling the last indoor cell.
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_10 + Sus2_11) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_4 + s2 + Sus1_6) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_6 + Sus1_7) / 2.0, stringFormat1)
                Else
                    ' Otherwise two panes sit outdoors (190..270 and 310..390), gap 1 is centred
                    ' (390..430) and pane 2 is the first indoor column (430..510).
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_4 + s2 + Sus1_6) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_6 + Sus1_7) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_6 + Sus2_7) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_4 + s2 + Sus1_6) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_6 + Sus1_7) / 2.0, stringFormat1)
                    ' In this layout the gap placed in the centre column at x 410 is gap 1, not
                    ' gap 0. Gap 0 sits at 290, between the two outdoor panes.
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_8 + Sus2_9) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                    ' Pane 2 goes to x 470, so the last two indoor cells, 510..630, stay empty.
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_4 + s2 + Sus1_6) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_6 + Sus1_7) / 2.0, stringFormat1)
                End If
            End If
            ' Four panes always use every column, two per half, with gap 1 in the centre column.
            ' No gap text changes this layout.
            If WelbeRa.Num_glass(i, k) = 3 Then
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_4 + s2 + Sus1_6) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_6 + Sus1_7) / 2.0, stringFormat1)
                ' With four panes, gap 0 is at 290, gap 1 at 410 and gap 2 at 530: one gap inside
                ' each half and one between the halves.
                prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_6 + Sus2_7) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_4 + s2 + Sus1_6) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_6 + Sus1_7) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_8 + Sus2_9) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_4 + s2 + Sus1_6) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_6 + Sus1_7) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(str_style, str_size), Brushes.Black, (Sus2_10 + Sus2_11) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                ' Pane 3 is centred at x 590, the last composition cell.
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_4 + Sus1_6 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_4 + s2 + Sus1_6) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_6 + Sus1_7) / 2.0, stringFormat1)
            End If

            'リブ
            prdGrf.DrawString(WelbeRa.disp_STFN_Type(i, k), New Font(str_style, str_size), Brushes.Black, (Sus2_12 + Sus2_13) / 2.0, (Sus1_4 + Sus1_6) / 2.0, stringFormat1)
            ' The rib type is centred at (Sus1_4 + Sus1_6)/2 = 340 and the rib value at 370, under
            ' the "[ミリ]" unit header.
            prdGrf.DrawString(WelbeRa.K_G_Rib_T(i, k), New Font(str_style, str_size), Brushes.Black, (Sus2_12 + Sus2_13) / 2.0, (Sus1_6 + Sus1_7) / 2.0, stringFormat1)
        End If

        ' Row No.2 repeats row No.1's cell layout in the band Sus1_7..Sus1_10 (380..440). Any
        ' layout change must be copied to all five blocks.
        i = 0
        j = 0
        k = 1
        ' This gate reads Calc_Flag(0, 1), so row No.2 can show results while row No.1 is blank,
        ' or the reverse.
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            ' Sizes and area are centred on the row band, at y (380 + 440) / 2 = 410.
            prdGrf.DrawString(WelbeRa.K_G_Size(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_2 + Sus2_3) / 2.0, (Sus1_7 + Sus1_10) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.K_G_Size(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_3 + Sus2_4) / 2.0, (Sus1_7 + Sus1_10) / 2.0, stringFormat1)
            prdGrf.DrawString(Format((WelbeRa.K_G_Size(i, k, 2) / 1000000.0F), WelbeRa.Format3), New Font(str_style, str_size), Brushes.Black, (Sus2_4 + Sus2_5) / 2.0, (Sus1_7 + Sus1_10) / 2.0, stringFormat1)
            If WelbeRa.Num_glass(i, k) = 0 Then
                ' The name lines land at (380 + 420 − 20) / 2 = 390 and (380 + 20 + 420) / 2 =
                ' 410, and the thickness at (420 + 440) / 2 = 430. Each y is the row No.1 value
                ' plus 60.
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_7 + s2 + Sus1_9) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_9 + Sus1_10) / 2.0, stringFormat1)
            End If
            If WelbeRa.Num_glass(i, k) = 1 Then
                ' The same "A" or "L" test as in row No.1 sends the gap to the centre column.
                ' Every x matches row No.1.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_7 + s2 + Sus1_9) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_9 + Sus1_10) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_8 + Sus2_9) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_7 + s2 + Sus1_9) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_9 + Sus1_10) / 2.0, stringFormat1)
                Else
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_7 + s2 + Sus1_9) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_9 + Sus1_10) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_6 + Sus2_7) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_7 + s2 + Sus1_9) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_9 + Sus1_10) / 2.0, stringFormat1)
                End If
            End If
            If WelbeRa.Num_glass(i, k) = 2 Then
                ' As in row No.1, only "A" selects the centre layout for three panes.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_7 + s2 + Sus1_9) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_9 + Sus1_10) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_8 + Sus2_9) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_7 + s2 + Sus1_9) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_9 + Sus1_10) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_10 + Sus2_11) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_7 + s2 + Sus1_9) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_9 + Sus1_10) / 2.0, stringFormat1)
                Else
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_7 + s2 + Sus1_9) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_9 + Sus1_10) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_6 + Sus2_7) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_7 + s2 + Sus1_9) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_9 + Sus1_10) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_8 + Sus2_9) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_7 + s2 + Sus1_9) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_9 + Sus1_10) / 2.0, stringFormat1)
                End If
            End If
            If WelbeRa.Num_glass(i, k) = 3 Then
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_7 + s2 + Sus1_9) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_9 + Sus1_10) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_6 + Sus2_7) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_7 + s2 + Sus1_9) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_9 + Sus1_10) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_8 + Sus2_9) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_7 + s2 + Sus1_9) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_9 + Sus1_10) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(str_style, str_size), Brushes.Black, (Sus2_10 + Sus2_11) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_7 + Sus1_9 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_7 + s2 + Sus1_9) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_9 + Sus1_10) / 2.0, stringFormat1)
            End If

            'リブ
            prdGrf.DrawString(WelbeRa.disp_STFN_Type(i, k), New Font(str_style, str_size), Brushes.Black, (Sus2_12 + Sus2_13) / 2.0, (Sus1_7 + Sus1_9) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.K_G_Rib_T(i, k), New Font(str_style, str_size), Brushes.Black, (Sus2_12 + Sus2_13) / 2.0, (Sus1_9 + Sus1_10) / 2.0, stringFormat1)
        End If

        ' Row No.3 uses the band Sus1_10..Sus1_13 (440..500), otherwise identical.
        i = 0
        j = 0
        k = 2
        ' Row No.3 is drawn only when Calc_Flag(0, 2) is 1.
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            ' Sizes and area for row No.3 are centred at y (440 + 500) / 2 = 470.
            prdGrf.DrawString(WelbeRa.K_G_Size(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_2 + Sus2_3) / 2.0, (Sus1_10 + Sus1_13) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.K_G_Size(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_3 + Sus2_4) / 2.0, (Sus1_10 + Sus1_13) / 2.0, stringFormat1)
            prdGrf.DrawString(Format((WelbeRa.K_G_Size(i, k, 2) / 1000000.0F), WelbeRa.Format3), New Font(str_style, str_size), Brushes.Black, (Sus2_4 + Sus2_5) / 2.0, (Sus1_10 + Sus1_13) / 2.0, stringFormat1)
            If WelbeRa.Num_glass(i, k) = 0 Then
                ' The name lines land at (440 + 480 − 20) / 2 = 450 and 470, and the thickness at
                ' (480 + 500) / 2 = 490.
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_10 + s2 + Sus1_12) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_12 + Sus1_13) / 2.0, stringFormat1)
            End If
            If WelbeRa.Num_glass(i, k) = 1 Then
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_10 + s2 + Sus1_12) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_12 + Sus1_13) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_8 + Sus2_9) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_10 + s2 + Sus1_12) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_12 + Sus1_13) / 2.0, stringFormat1)
                Else
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_10 + s2 + Sus1_12) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_12 + Sus1_13) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_6 + Sus2_7) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_10 + s2 + Sus1_12) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_12 + Sus1_13) / 2.0, stringFormat1)
                End If
            End If
            If WelbeRa.Num_glass(i, k) = 2 Then
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_10 + s2 + Sus1_12) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_12 + Sus1_13) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_8 + Sus2_9) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_10 + s2 + Sus1_12) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_12 + Sus1_13) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_10 + Sus2_11) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_10 + s2 + Sus1_12) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_12 + Sus1_13) / 2.0, stringFormat1)
                Else
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_10 + s2 + Sus1_12) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_12 + Sus1_13) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_6 + Sus2_7) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_10 + s2 + Sus1_12) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_12 + Sus1_13) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_8 + Sus2_9) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_10 + s2 + Sus1_12) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_12 + Sus1_13) / 2.0, stringFormat1)
                End If
            End If
            If WelbeRa.Num_glass(i, k) = 3 Then
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_10 + s2 + Sus1_12) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_12 + Sus1_13) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_6 + Sus2_7) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_10 + s2 + Sus1_12) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_12 + Sus1_13) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_8 + Sus2_9) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_10 + s2 + Sus1_12) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_12 + Sus1_13) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(str_style, str_size), Brushes.Black, (Sus2_10 + Sus2_11) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_10 + Sus1_12 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_10 + s2 + Sus1_12) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_12 + Sus1_13) / 2.0, stringFormat1)
            End If

            'リブ
            prdGrf.DrawString(WelbeRa.disp_STFN_Type(i, k), New Font(str_style, str_size), Brushes.Black, (Sus2_12 + Sus2_13) / 2.0, (Sus1_10 + Sus1_12) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.K_G_Rib_T(i, k), New Font(str_style, str_size), Brushes.Black, (Sus2_12 + Sus2_13) / 2.0, (Sus1_12 + Sus1_13) / 2.0, stringFormat1)

        End If

        ' Row No.4 uses the band Sus1_13..Sus1_16 (500..560), otherwise identical.
        i = 0
        j = 0
        k = 3
        ' Row No.4 is drawn only when Calc_Flag(0, 3) is 1.
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            ' Sizes and area for row No.4 are centred at y 530.
            prdGrf.DrawString(WelbeRa.K_G_Size(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_2 + Sus2_3) / 2.0, (Sus1_13 + Sus1_16) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.K_G_Size(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_3 + Sus2_4) / 2.0, (Sus1_13 + Sus1_16) / 2.0, stringFormat1)
            prdGrf.DrawString(Format((WelbeRa.K_G_Size(i, k, 2) / 1000000.0F), WelbeRa.Format3), New Font(str_style, str_size), Brushes.Black, (Sus2_4 + Sus2_5) / 2.0, (Sus1_13 + Sus1_16) / 2.0, stringFormat1)
            If WelbeRa.Num_glass(i, k) = 0 Then
                ' The name lines land at (500 + 540 − 20) / 2 = 510 and 530, and the thickness at
                ' (540 + 560) / 2 = 550.
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_13 + s2 + Sus1_15) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_15 + Sus1_16) / 2.0, stringFormat1)
            End If
            If WelbeRa.Num_glass(i, k) = 1 Then
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_13 + s2 + Sus1_15) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_15 + Sus1_16) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_8 + Sus2_9) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_13 + s2 + Sus1_15) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_15 + Sus1_16) / 2.0, stringFormat1)
                Else
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_13 + s2 + Sus1_15) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_15 + Sus1_16) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_6 + Sus2_7) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_13 + s2 + Sus1_15) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_15 + Sus1_16) / 2.0, stringFormat1)
                End If
            End If
            If WelbeRa.Num_glass(i, k) = 2 Then
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_13 + s2 + Sus1_15) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_15 + Sus1_16) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_8 + Sus2_9) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_13 + s2 + Sus1_15) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_15 + Sus1_16) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_10 + Sus2_11) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_13 + s2 + Sus1_15) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_15 + Sus1_16) / 2.0, stringFormat1)
                Else
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_13 + s2 + Sus1_15) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_15 + Sus1_16) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_6 + Sus2_7) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_13 + s2 + Sus1_15) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_15 + Sus1_16) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_8 + Sus2_9) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_13 + s2 + Sus1_15) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_15 + Sus1_16) / 2.0, stringFormat1)
                End If
            End If
            If WelbeRa.Num_glass(i, k) = 3 Then
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_13 + s2 + Sus1_15) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_15 + Sus1_16) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_6 + Sus2_7) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_13 + s2 + Sus1_15) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_15 + Sus1_16) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_8 + Sus2_9) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_13 + s2 + Sus1_15) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_15 + Sus1_16) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(str_style, str_size), Brushes.Black, (Sus2_10 + Sus2_11) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_13 + Sus1_15 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_13 + s2 + Sus1_15) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_15 + Sus1_16) / 2.0, stringFormat1)
            End If

            'リブ
            prdGrf.DrawString(WelbeRa.disp_STFN_Type(i, k), New Font(str_style, str_size), Brushes.Black, (Sus2_12 + Sus2_13) / 2.0, (Sus1_13 + Sus1_15) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.K_G_Rib_T(i, k), New Font(str_style, str_size), Brushes.Black, (Sus2_12 + Sus2_13) / 2.0, (Sus1_15 + Sus1_16) / 2.0, stringFormat1)
        End If

        ' Row No.5 uses the band Sus1_16..Sus1_19 (560..620), the last ruled band.
        i = 0
        j = 0
        k = 4
        ' Row No.5 is drawn only when Calc_Flag(0, 4) is 1. Index 4 is the last one the rib table
        ' reads.
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            ' Sizes and area for row No.5 are centred at y 590.
            prdGrf.DrawString(WelbeRa.K_G_Size(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_2 + Sus2_3) / 2.0, (Sus1_16 + Sus1_19) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.K_G_Size(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_3 + Sus2_4) / 2.0, (Sus1_16 + Sus1_19) / 2.0, stringFormat1)
            prdGrf.DrawString(Format((WelbeRa.K_G_Size(i, k, 2) / 1000000.0F), WelbeRa.Format3), New Font(str_style, str_size), Brushes.Black, (Sus2_4 + Sus2_5) / 2.0, (Sus1_16 + Sus1_19) / 2.0, stringFormat1)
            If WelbeRa.Num_glass(i, k) = 0 Then
                ' The name lines land at (560 + 600 − 20) / 2 = 570 and 590, and the thickness at
                ' 610, the last text above the bottom rule at 620.
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_16 + s2 + Sus1_18) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_18 + Sus1_19) / 2.0, stringFormat1)
            End If
            If WelbeRa.Num_glass(i, k) = 1 Then
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_16 + s2 + Sus1_18) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_18 + Sus1_19) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_8 + Sus2_9) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_16 + s2 + Sus1_18) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_18 + Sus1_19) / 2.0, stringFormat1)
                Else
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_16 + s2 + Sus1_18) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_18 + Sus1_19) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_6 + Sus2_7) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_16 + s2 + Sus1_18) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_18 + Sus1_19) / 2.0, stringFormat1)
                End If
            End If
            If WelbeRa.Num_glass(i, k) = 2 Then
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_16 + s2 + Sus1_18) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_18 + Sus1_19) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_8 + Sus2_9) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_16 + s2 + Sus1_18) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_18 + Sus1_19) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_10 + Sus2_11) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_16 + s2 + Sus1_18) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_18 + Sus1_19) / 2.0, stringFormat1)
                Else
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_16 + s2 + Sus1_18) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_18 + Sus1_19) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_6 + Sus2_7) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_16 + s2 + Sus1_18) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_18 + Sus1_19) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_8 + Sus2_9) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_16 + s2 + Sus1_18) / 2.0, stringFormat1)
                    prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_18 + Sus1_19) / 2.0, stringFormat1)
                End If
            End If
            If WelbeRa.Num_glass(i, k) = 3 Then
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_16 + s2 + Sus1_18) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_5 + Sus2_6) / 2.0, (Sus1_18 + Sus1_19) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_6 + Sus2_7) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_16 + s2 + Sus1_18) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_7 + Sus2_8) / 2.0, (Sus1_18 + Sus1_19) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_8 + Sus2_9) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_16 + s2 + Sus1_18) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(str_style, str_size), Brushes.Black, (Sus2_9 + Sus2_10) / 2.0, (Sus1_18 + Sus1_19) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(str_style, str_size), Brushes.Black, (Sus2_10 + Sus2_11) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_16 + Sus1_18 - s2) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_16 + s2 + Sus1_18) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(str_style, str_size), Brushes.Black, (Sus2_11 + Sus2_12) / 2.0, (Sus1_18 + Sus1_19) / 2.0, stringFormat1)
            End If

            'リブ
            prdGrf.DrawString(WelbeRa.disp_STFN_Type(i, k), New Font(str_style, str_size), Brushes.Black, (Sus2_12 + Sus2_13) / 2.0, (Sus1_16 + Sus1_18) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.K_G_Rib_T(i, k), New Font(str_style, str_size), Brushes.Black, (Sus2_12 + Sus2_13) / 2.0, (Sus1_18 + Sus1_19) / 2.0, stringFormat1)
        End If

        '行の罫線
        prdGrf.DrawLine(New Pen(Color.Black), Sus2_1, St1, Sus2_13, St1)
        ' Header lines are partial: the one under "ガラス寸法" spans only the size columns, and the one
        ' under the composition note spans only the composition columns.
        prdGrf.DrawLine(New Pen(Color.Black), Sus2_2, Sus1_2, Sus2_5, Sus1_2)
        prdGrf.DrawLine(New Pen(Color.Black), Sus2_5, Sus1_3, Sus2_12, Sus1_3)
        ' The rule at 320 separates the header from the data. Unlike the two partial header rules
        ' above it, it runs the full width.
        prdGrf.DrawLine(New Pen(Color.Black), Sus2_1, Sus1_4, Sus2_13, Sus1_4)
        ' Five full-width rules at 380, 440, 500, 560 and 620 close each 60-pixel glass row. No
        ' rule is drawn at a row's inner split, such as 360, so a row's name lines and thickness
        ' line share one cell.
        prdGrf.DrawLine(New Pen(Color.Black), Sus2_1, Sus1_7, Sus2_13, Sus1_7)
        prdGrf.DrawLine(New Pen(Color.Black), Sus2_1, Sus1_10, Sus2_13, Sus1_10)
        prdGrf.DrawLine(New Pen(Color.Black), Sus2_1, Sus1_13, Sus2_13, Sus1_13)
        prdGrf.DrawLine(New Pen(Color.Black), Sus2_1, Sus1_16, Sus2_13, Sus1_16)
        prdGrf.DrawLine(New Pen(Color.Black), Sus2_1, Sus1_19, Sus2_13, Sus1_19)
        ' The left border runs at x 10 from 260 to 620.
        prdGrf.DrawLine(New Pen(Color.Black), Sus2_1, St1, Sus2_1, Sus1_19)
        ' Sus2_2 = 40 closes the No. column over the full height, header included.
        prdGrf.DrawLine(New Pen(Color.Black), Sus2_2, St1, Sus2_2, Sus1_19)
        ' These verticals start at Sus1_2, so "ガラス寸法" spans the three size columns above them. No
        ' verticals are drawn at Sus2_6, 7, 10 or 11, so panes and gaps share one cell per half.
        prdGrf.DrawLine(New Pen(Color.Black), Sus2_3, Sus1_2, Sus2_3, Sus1_19)
        prdGrf.DrawLine(New Pen(Color.Black), Sus2_4, Sus1_2, Sus2_4, Sus1_19)
        ' Sus2_5 = 190 runs the full height from St1 and divides the size group from the
        ' composition group.
        prdGrf.DrawLine(New Pen(Color.Black), Sus2_5, St1, Sus2_5, Sus1_19)
        ' These verticals start at Sus1_3 and frame the centre gap column between the outdoor and
        ' indoor labels.
        prdGrf.DrawLine(New Pen(Color.Black), Sus2_8, Sus1_3, Sus2_8, Sus1_19)
        prdGrf.DrawLine(New Pen(Color.Black), Sus2_9, Sus1_3, Sus2_9, Sus1_19)
        ' Sus2_12 = 630 and Sus2_13 = 680 frame the rib column over the full height. Because both
        ' start at St1, the three header texts リブ, タイプ and [ミリ] stack in one open cell.
        prdGrf.DrawLine(New Pen(Color.Black), Sus2_12, St1, Sus2_12, Sus1_19)
        prdGrf.DrawLine(New Pen(Color.Black), Sus2_13, St1, Sus2_13, Sus1_19)

        '新設　設計荷重・許容荷重テーブル

        Dim pos_s1_u1 As Single = Sus1_19 + s_l2

        ' Rows are 20 apart from pos_s1_u1 = 640. The positive block covers u1..u15 (640..920) and
        ' the negative block u16..u30 (940..1220). In each block the first three rows are title,
        ' column names and blank, the fourth holds units, and the data rows come in pairs, for
        ' example u5..u7 = 720..760 for No.1.
        Dim pos_s1_u2 As Single = pos_s1_u1 + (1) * s_l3
        Dim pos_s1_u3 As Single = pos_s1_u1 + (2) * s_l3
        Dim pos_s1_u4 As Single = pos_s1_u1 + (3) * s_l3
        Dim pos_s1_u5 As Single = pos_s1_u1 + (4) * s_l3
        Dim pos_s1_u6 As Single = pos_s1_u1 + (5) * s_l3
        Dim pos_s1_u7 As Single = pos_s1_u1 + (6) * s_l3
        Dim pos_s1_u8 As Single = pos_s1_u1 + (7) * s_l3
        Dim pos_s1_u9 As Single = pos_s1_u1 + (8) * s_l3
        Dim pos_s1_u10 As Single = pos_s1_u1 + (9) * s_l3
        Dim pos_s1_u11 As Single = pos_s1_u1 + (10) * s_l3
        Dim pos_s1_u12 As Single = pos_s1_u1 + (11) * s_l3
        Dim pos_s1_u13 As Single = pos_s1_u1 + (12) * s_l3
        Dim pos_s1_u14 As Single = pos_s1_u1 + (13) * s_l3
        Dim pos_s1_u15 As Single = pos_s1_u1 + (14) * s_l3

        Dim pos_s1_u16 As Single = pos_s1_u1 + (15) * s_l3
        Dim pos_s1_u17 As Single = pos_s1_u1 + (16) * s_l3
        Dim pos_s1_u18 As Single = pos_s1_u1 + (17) * s_l3
        Dim pos_s1_u19 As Single = pos_s1_u1 + (18) * s_l3
        Dim pos_s1_u20 As Single = pos_s1_u1 + (19) * s_l3
        Dim pos_s1_u21 As Single = pos_s1_u1 + (20) * s_l3
        Dim pos_s1_u22 As Single = pos_s1_u1 + (21) * s_l3
        Dim pos_s1_u23 As Single = pos_s1_u1 + (22) * s_l3
        Dim pos_s1_u24 As Single = pos_s1_u1 + (23) * s_l3
        Dim pos_s1_u25 As Single = pos_s1_u1 + (24) * s_l3
        Dim pos_s1_u26 As Single = pos_s1_u1 + (25) * s_l3
        Dim pos_s1_u27 As Single = pos_s1_u1 + (26) * s_l3
        Dim pos_s1_u28 As Single = pos_s1_u1 + (27) * s_l3
        Dim pos_s1_u29 As Single = pos_s1_u1 + (28) * s_l3
        Dim pos_s1_u30 As Single = pos_s1_u1 + (29) * s_l3

        ' Column edges 10, 40, 100, … 760. Each group of four (design load, allowable load,
        ' judgement, rib width) spans 240 pixels.
        Dim pos_s2_u1 As Single = Str_box_left + s_l1
        ' pos_s2_u2 = 40 closes the No. column. It is 30 wide, as in the rib table, so the first
        ' columns of the two tables line up on the page.
        Dim pos_s2_u2 As Single = pos_s2_u1 + s_u1

        Dim pos_s2_u3 As Single = pos_s2_u2 + s_u2
        Dim pos_s2_u4 As Single = pos_s2_u3 + s_u3
        Dim pos_s2_u5 As Single = pos_s2_u4 + s_u4
        Dim pos_s2_u6 As Single = pos_s2_u5 + s_u5
        ' pos_s2_u6 = 280 is the boundary between the central group and the second group. Its
        ' vertical rises through the title row.
        Dim pos_s2_u7 As Single = pos_s2_u6 + s_u6
        Dim pos_s2_u8 As Single = pos_s2_u7 + s_u7
        Dim pos_s2_u9 As Single = pos_s2_u8 + s_u8

        ' pos_s2_u10 = 520 ends the second group. Option 1 ends the table here; option 2 adds a
        ' third group out to pos_s2_u14 = 760.
        Dim pos_s2_u10 As Single = pos_s2_u9 + s_u9
        Dim pos_s2_u11 As Single = pos_s2_u10 + s_u10
        Dim pos_s2_u12 As Single = pos_s2_u11 + s_u11
        Dim pos_s2_u13 As Single = pos_s2_u12 + s_u12
        Dim pos_s2_u14 As Single = pos_s2_u13 + s_u13

        '項　目

        prdGrf.DrawString("No.", New Font(str_style, str_size), Brushes.Black, (pos_s2_u1 + pos_s2_u2) / 2.0, (pos_s1_u1 + pos_s1_u5) / 2.0, stringFormat1)
        ' Row numbers are centred across their two data rows: No.1 at (720 + 760)/2 = 740.
        prdGrf.DrawString("1", New Font(str_style, str_size), Brushes.Black, (pos_s2_u1 + pos_s2_u2) / 2.0, (pos_s1_u5 + pos_s1_u7) / 2.0, stringFormat1)
        ' Each number is centred across two 20-pixel rows: No.2 at (760 + 800) / 2 = 780, No.3 at
        ' 820, No.4 at 860 and No.5 at (880 + 920) / 2 = 900.
        prdGrf.DrawString("2", New Font(str_style, str_size), Brushes.Black, (pos_s2_u1 + pos_s2_u2) / 2.0, (pos_s1_u7 + pos_s1_u9) / 2.0, stringFormat1)
        prdGrf.DrawString("3", New Font(str_style, str_size), Brushes.Black, (pos_s2_u1 + pos_s2_u2) / 2.0, (pos_s1_u9 + pos_s1_u11) / 2.0, stringFormat1)
        prdGrf.DrawString("4", New Font(str_style, str_size), Brushes.Black, (pos_s2_u1 + pos_s2_u2) / 2.0, (pos_s1_u11 + pos_s1_u13) / 2.0, stringFormat1)
        prdGrf.DrawString("5", New Font(str_style, str_size), Brushes.Black, (pos_s2_u1 + pos_s2_u2) / 2.0, (pos_s1_u13 + pos_s1_u15) / 2.0, stringFormat1)

        ' The negative block repeats the numbering 300 lower, No.1 at 1040.
        prdGrf.DrawString("No.", New Font(str_style, str_size), Brushes.Black, (pos_s2_u1 + pos_s2_u2) / 2.0, (pos_s1_u16 + pos_s1_u20) / 2.0, stringFormat1)
        prdGrf.DrawString("1", New Font(str_style, str_size), Brushes.Black, (pos_s2_u1 + pos_s2_u2) / 2.0, (pos_s1_u20 + pos_s1_u22) / 2.0, stringFormat1)
        prdGrf.DrawString("2", New Font(str_style, str_size), Brushes.Black, (pos_s2_u1 + pos_s2_u2) / 2.0, (pos_s1_u22 + pos_s1_u24) / 2.0, stringFormat1)
        prdGrf.DrawString("3", New Font(str_style, str_size), Brushes.Black, (pos_s2_u1 + pos_s2_u2) / 2.0, (pos_s1_u24 + pos_s1_u26) / 2.0, stringFormat1)
        prdGrf.DrawString("4", New Font(str_style, str_size), Brushes.Black, (pos_s2_u1 + pos_s2_u2) / 2.0, (pos_s1_u26 + pos_s1_u28) / 2.0, stringFormat1)
        ' No.5 of the negative block lands at (1180 + 1220) / 2 = 1200, just above the bottom rule
        ' at 1220.
        prdGrf.DrawString("5", New Font(str_style, str_size), Brushes.Black, (pos_s2_u1 + pos_s2_u2) / 2.0, (pos_s1_u28 + pos_s1_u30) / 2.0, stringFormat1)

        ' The central group always shows. The second group title depends on the option, and the
        ' third group shows only for option 2.
        prdGrf.DrawString("正圧（中央部）", New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u6) / 2.0, (pos_s1_u1 + pos_s1_u2) / 2.0, stringFormat1)
        If WelbeRa.OptSelected_No = 1 Then
            ' The second group title is centred at x (280 + 520) / 2 = 400. The two options give
            ' this group different titles but place it in the same columns.
            prdGrf.DrawString("正圧（隅角部）", New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u10) / 2.0, (pos_s1_u1 + pos_s1_u2) / 2.0, stringFormat1)
        ElseIf WelbeRa.OptSelected_No = 2 Then
            prdGrf.DrawString("正圧（部位I）", New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u10) / 2.0, (pos_s1_u1 + pos_s1_u2) / 2.0, stringFormat1)
            ' The third title is centred at x (520 + 760) / 2 = 640, in columns that option 1
            ' neither labels nor rules.
            prdGrf.DrawString("正圧（部位II）", New Font(str_style, str_size), Brushes.Black, (pos_s2_u10 + pos_s2_u14) / 2.0, (pos_s1_u1 + pos_s1_u2) / 2.0, stringFormat1)
        End If

        ' Column names go in the second header row at y 670. For the central group they sit at x
        ' 70, 130, 190 and 250. The third header row, 680..700, is left empty.
        prdGrf.DrawString("設計荷重", New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u2 + pos_s1_u3) / 2.0, stringFormat1)
        prdGrf.DrawString("許容荷重", New Font(str_style, str_size), Brushes.Black, (pos_s2_u3 + pos_s2_u4) / 2.0, (pos_s1_u2 + pos_s1_u3) / 2.0, stringFormat1)
        ' 判定 has no unit, so its cell in the unit row stays blank.
        prdGrf.DrawString("判定", New Font(str_style, str_size), Brushes.Black, (pos_s2_u4 + pos_s2_u5) / 2.0, (pos_s1_u2 + pos_s1_u3) / 2.0, stringFormat1)
        prdGrf.DrawString("リブ幅", New Font(str_style, str_size), Brushes.Black, (pos_s2_u5 + pos_s2_u6) / 2.0, (pos_s1_u2 + pos_s1_u3) / 2.0, stringFormat1)
        prdGrf.DrawString("設計荷重", New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u2 + pos_s1_u3) / 2.0, stringFormat1)
        prdGrf.DrawString("許容荷重", New Font(str_style, str_size), Brushes.Black, (pos_s2_u7 + pos_s2_u8) / 2.0, (pos_s1_u2 + pos_s1_u3) / 2.0, stringFormat1)
        prdGrf.DrawString("判定", New Font(str_style, str_size), Brushes.Black, (pos_s2_u8 + pos_s2_u9) / 2.0, (pos_s1_u2 + pos_s1_u3) / 2.0, stringFormat1)
        prdGrf.DrawString("リブ幅", New Font(str_style, str_size), Brushes.Black, (pos_s2_u9 + pos_s2_u10) / 2.0, (pos_s1_u2 + pos_s1_u3) / 2.0, stringFormat1)
        If WelbeRa.OptSelected_No = 2 Then
            prdGrf.DrawString("設計荷重", New Font(str_style, str_size), Brushes.Black, (pos_s2_u10 + pos_s2_u11) / 2.0, (pos_s1_u2 + pos_s1_u3) / 2.0, stringFormat1)
            prdGrf.DrawString("許容荷重", New Font(str_style, str_size), Brushes.Black, (pos_s2_u11 + pos_s2_u12) / 2.0, (pos_s1_u2 + pos_s1_u3) / 2.0, stringFormat1)
            prdGrf.DrawString("判定", New Font(str_style, str_size), Brushes.Black, (pos_s2_u12 + pos_s2_u13) / 2.0, (pos_s1_u2 + pos_s1_u3) / 2.0, stringFormat1)
            prdGrf.DrawString("リブ幅", New Font(str_style, str_size), Brushes.Black, (pos_s2_u13 + pos_s2_u14) / 2.0, (pos_s1_u2 + pos_s1_u3) / 2.0, stringFormat1)
        End If

        ' Units go in the fourth header row at y (700 + 720) / 2 = 710. The two blank spaces in
        ' "[N/m  ]" hold the place for the small "2".
        prdGrf.DrawString("[N/m  ]", New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u4 + pos_s1_u5) / 2.0, stringFormat1)
        ' "[N/m  ]" is wider than "[m  ]", so the "2" is shifted pl_x × 3 = 12 right instead of 4.
        ' Every unit cell in the load table uses this same offset.
        prdGrf.DrawString("2", New Font(str_style, pl_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0 + pl_x * 3.0, (pos_s1_u4 + pos_s1_u5) / 2.0 + pl_y, stringFormat1)
        prdGrf.DrawString("[N/m  ]", New Font(str_style, str_size), Brushes.Black, (pos_s2_u3 + pos_s2_u4) / 2.0, (pos_s1_u4 + pos_s1_u5) / 2.0, stringFormat1)
        prdGrf.DrawString("2", New Font(str_style, pl_size), Brushes.Black, (pos_s2_u3 + pos_s2_u4) / 2.0 + pl_x * 3.0, (pos_s1_u4 + pos_s1_u5) / 2.0 + pl_y, stringFormat1)
        ' The rib-width unit has no superscript; only the load columns carry one.
        prdGrf.DrawString("[mm]", New Font(str_style, str_size), Brushes.Black, (pos_s2_u5 + pos_s2_u6) / 2.0, (pos_s1_u4 + pos_s1_u5) / 2.0, stringFormat1)
        prdGrf.DrawString("[N/m  ]", New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u4 + pos_s1_u5) / 2.0, stringFormat1)
        prdGrf.DrawString("2", New Font(str_style, pl_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0 + pl_x * 3.0, (pos_s1_u4 + pos_s1_u5) / 2.0 + pl_y, stringFormat1)
        prdGrf.DrawString("[N/m  ]", New Font(str_style, str_size), Brushes.Black, (pos_s2_u7 + pos_s2_u8) / 2.0, (pos_s1_u4 + pos_s1_u5) / 2.0, stringFormat1)
        prdGrf.DrawString("2", New Font(str_style, pl_size), Brushes.Black, (pos_s2_u7 + pos_s2_u8) / 2.0 + pl_x * 3.0, (pos_s1_u4 + pos_s1_u5) / 2.0 + pl_y, stringFormat1)
        prdGrf.DrawString("[mm]", New Font(str_style, str_size), Brushes.Black, (pos_s2_u9 + pos_s2_u10) / 2.0, (pos_s1_u4 + pos_s1_u5) / 2.0, stringFormat1)
        If WelbeRa.OptSelected_No = 2 Then
            ' The third group's units follow the same pattern, 240 pixels to the right of the
            ' second group's.
            prdGrf.DrawString("[N/m  ]", New Font(str_style, str_size), Brushes.Black, (pos_s2_u10 + pos_s2_u11) / 2.0, (pos_s1_u4 + pos_s1_u5) / 2.0, stringFormat1)
            prdGrf.DrawString("2", New Font(str_style, pl_size), Brushes.Black, (pos_s2_u10 + pos_s2_u11) / 2.0 + pl_x * 3.0, (pos_s1_u4 + pos_s1_u5) / 2.0 + pl_y, stringFormat1)
            prdGrf.DrawString("[N/m  ]", New Font(str_style, str_size), Brushes.Black, (pos_s2_u11 + pos_s2_u12) / 2.0, (pos_s1_u4 + pos_s1_u5) / 2.0, stringFormat1)
            prdGrf.DrawString("2", New Font(str_style, pl_size), Brushes.Black, (pos_s2_u11 + pos_s2_u12) / 2.0 + pl_x * 3.0, (pos_s1_u4 + pos_s1_u5) / 2.0 + pl_y, stringFormat1)
            prdGrf.DrawString("[mm]", New Font(str_style, str_size), Brushes.Black, (pos_s2_u13 + pos_s2_u14) / 2.0, (pos_s1_u4 + pos_s1_u5) / 2.0, stringFormat1)
        End If

        ' The negative title row is pos_s1_u16..u17, at y 950, exactly 300 below the positive
        ' title at 650. Every header row in this block keeps that 300-pixel offset.
        prdGrf.DrawString("負圧（中央部）", New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u6) / 2.0, (pos_s1_u16 + pos_s1_u17) / 2.0, stringFormat1)
        If WelbeRa.OptSelected_No = 1 Then
            prdGrf.DrawString("負圧（隅角部）", New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u10) / 2.0, (pos_s1_u16 + pos_s1_u17) / 2.0, stringFormat1)
        ElseIf WelbeRa.OptSelected_No = 2 Then
            prdGrf.DrawString("負圧（部位I）", New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u10) / 2.0, (pos_s1_u16 + pos_s1_u17) / 2.0, stringFormat1)
            prdGrf.DrawString("負圧（部位II）", New Font(str_style, str_size), Brushes.Black, (pos_s2_u10 + pos_s2_u14) / 2.0, (pos_s1_u16 + pos_s1_u17) / 2.0, stringFormat1)
        End If


        ' The negative column names sit at y 970. The row 980..1000 stays empty, as in the
        ' positive block.
        prdGrf.DrawString("設計荷重", New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u17 + pos_s1_u18) / 2.0, stringFormat1)
        prdGrf.DrawString("許容荷重", New Font(str_style, str_size), Brushes.Black, (pos_s2_u3 + pos_s2_u4) / 2.0, (pos_s1_u17 + pos_s1_u18) / 2.0, stringFormat1)
        prdGrf.DrawString("判定", New Font(str_style, str_size), Brushes.Black, (pos_s2_u4 + pos_s2_u5) / 2.0, (pos_s1_u17 + pos_s1_u18) / 2.0, stringFormat1)
        prdGrf.DrawString("リブ幅", New Font(str_style, str_size), Brushes.Black, (pos_s2_u5 + pos_s2_u6) / 2.0, (pos_s1_u17 + pos_s1_u18) / 2.0, stringFormat1)
        prdGrf.DrawString("設計荷重", New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u17 + pos_s1_u18) / 2.0, stringFormat1)
        prdGrf.DrawString("許容荷重", New Font(str_style, str_size), Brushes.Black, (pos_s2_u7 + pos_s2_u8) / 2.0, (pos_s1_u17 + pos_s1_u18) / 2.0, stringFormat1)
        prdGrf.DrawString("判定", New Font(str_style, str_size), Brushes.Black, (pos_s2_u8 + pos_s2_u9) / 2.0, (pos_s1_u17 + pos_s1_u18) / 2.0, stringFormat1)
        prdGrf.DrawString("リブ幅", New Font(str_style, str_size), Brushes.Black, (pos_s2_u9 + pos_s2_u10) / 2.0, (pos_s1_u17 + pos_s1_u18) / 2.0, stringFormat1)
        If WelbeRa.OptSelected_No = 2 Then
            prdGrf.DrawString("設計荷重", New Font(str_style, str_size), Brushes.Black, (pos_s2_u10 + pos_s2_u11) / 2.0, (pos_s1_u17 + pos_s1_u18) / 2.0, stringFormat1)
            prdGrf.DrawString("許容荷重", New Font(str_style, str_size), Brushes.Black, (pos_s2_u11 + pos_s2_u12) / 2.0, (pos_s1_u17 + pos_s1_u18) / 2.0, stringFormat1)
            prdGrf.DrawString("判定", New Font(str_style, str_size), Brushes.Black, (pos_s2_u12 + pos_s2_u13) / 2.0, (pos_s1_u17 + pos_s1_u18) / 2.0, stringFormat1)
            prdGrf.DrawString("リブ幅", New Font(str_style, str_size), Brushes.Black, (pos_s2_u13 + pos_s2_u14) / 2.0, (pos_s1_u17 + pos_s1_u18) / 2.0, stringFormat1)
        End If

        ' The negative units sit at y (1000 + 1020) / 2 = 1010.
        prdGrf.DrawString("[N/m  ]", New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u19 + pos_s1_u20) / 2.0, stringFormat1)
        prdGrf.DrawString("2", New Font(str_style, pl_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0 + pl_x * 3.0, (pos_s1_u19 + pos_s1_u20) / 2.0 + pl_y, stringFormat1)
        prdGrf.DrawString("[N/m  ]", New Font(str_style, str_size), Brushes.Black, (pos_s2_u3 + pos_s2_u4) / 2.0, (pos_s1_u19 + pos_s1_u20) / 2.0, stringFormat1)
        prdGrf.DrawString("2", New Font(str_style, pl_size), Brushes.Black, (pos_s2_u3 + pos_s2_u4) / 2.0 + pl_x * 3.0, (pos_s1_u19 + pos_s1_u20) / 2.0 + pl_y, stringFormat1)
        prdGrf.DrawString("[mm]", New Font(str_style, str_size), Brushes.Black, (pos_s2_u5 + pos_s2_u6) / 2.0, (pos_s1_u19 + pos_s1_u20) / 2.0, stringFormat1)
        prdGrf.DrawString("[N/m  ]", New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u19 + pos_s1_u20) / 2.0, stringFormat1)
        prdGrf.DrawString("2", New Font(str_style, pl_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0 + pl_x * 3.0, (pos_s1_u19 + pos_s1_u20) / 2.0 + pl_y, stringFormat1)
        prdGrf.DrawString("[N/m  ]", New Font(str_style, str_size), Brushes.Black, (pos_s2_u7 + pos_s2_u8) / 2.0, (pos_s1_u19 + pos_s1_u20) / 2.0, stringFormat1)
        prdGrf.DrawString("2", New Font(str_style, pl_size), Brushes.Black, (pos_s2_u7 + pos_s2_u8) / 2.0 + pl_x * 3.0, (pos_s1_u19 + pos_s1_u20) / 2.0 + pl_y, stringFormat1)
        prdGrf.DrawString("[mm]", New Font(str_style, str_size), Brushes.Black, (pos_s2_u9 + pos_s2_u10) / 2.0, (pos_s1_u19 + pos_s1_u20) / 2.0, stringFormat1)
        If WelbeRa.OptSelected_No = 2 Then
            prdGrf.DrawString("[N/m  ]", New Font(str_style, str_size), Brushes.Black, (pos_s2_u10 + pos_s2_u11) / 2.0, (pos_s1_u19 + pos_s1_u20) / 2.0, stringFormat1)
            prdGrf.DrawString("2", New Font(str_style, pl_size), Brushes.Black, (pos_s2_u10 + pos_s2_u11) / 2.0 + pl_x * 3.0, (pos_s1_u19 + pos_s1_u20) / 2.0 + pl_y, stringFormat1)
            prdGrf.DrawString("[N/m  ]", New Font(str_style, str_size), Brushes.Black, (pos_s2_u11 + pos_s2_u12) / 2.0, (pos_s1_u19 + pos_s1_u20) / 2.0, stringFormat1)
            prdGrf.DrawString("2", New Font(str_style, pl_size), Brushes.Black, (pos_s2_u11 + pos_s2_u12) / 2.0 + pl_x * 3.0, (pos_s1_u19 + pos_s1_u20) / 2.0 + pl_y, stringFormat1)
            prdGrf.DrawString("[mm]", New Font(str_style, str_size), Brushes.Black, (pos_s2_u13 + pos_s2_u14) / 2.0, (pos_s1_u19 + pos_s1_u20) / 2.0, stringFormat1)
        End If

        'プロット
        i = 0
        j = 0
        k = 0
        ' Each row's results are drawn only when Calc_Flag is 1; otherwise the cells stay empty
        ' but are still ruled.
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            ' iin selects the result slot in KyoyoKajyu_wall, AvailJudge and STFN_W. Values 0, 1
            ' and 2 are the positive central, second and third groups; 3, 4 and 5 are the same
            ' groups under negative pressure. The same numbering is repeated in every row block
            ' below.
            iin = 0
            ' Option 1 reads a per-row design load, indexed by k, for each of the central and
            ' corner groups. Option 2 reads one scalar per group, so all five rows print the same
            ' design load in that column. Any other OptSelected_No leaves the design-load cells
            ' blank, while the allowable, judge and rib-width cells are still drawn.
            If WelbeRa.OptSelected_No = 1 Then
                ' With option 1, pC_P is read by row index k, so each glass row can show its own
                ' central design load.
                prdGrf.DrawString(WelbeRa.pC_P(k), New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u5 + pos_s1_u7) / 2.0, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                ' SC_P takes no index. Under option 2 the same value is printed in the central
                ' design-load cell of every flagged row.
                prdGrf.DrawString(WelbeRa.SC_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u5 + pos_s1_u7) / 2.0, stringFormat1)
            End If
            ' Allowable load, judgement and rib width come from slot iin of this row's entry. They
            ' are printed as stored, centred at x 130, 190 and 250 on y 740.
            prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u3 + pos_s2_u4) / 2.0, (pos_s1_u5 + pos_s1_u7) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u4 + pos_s2_u5) / 2.0, (pos_s1_u5 + pos_s1_u7) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u5 + pos_s2_u6) / 2.0, (pos_s1_u5 + pos_s1_u7) / 2.0, stringFormat1)
            ' Setting iin to 1 switches the three result lookups to the second group. Its results
            ' are drawn 240 pixels further right, at x 370, 430 and 490.
            iin = 1
            If WelbeRa.OptSelected_No = 1 Then
                ' p1_P is the per-row value for the second group under option 1; S1_P is its
                ' single value under option 2.
                prdGrf.DrawString(WelbeRa.p1_P(k), New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u5 + pos_s1_u7) / 2.0, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                prdGrf.DrawString(WelbeRa.S1_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u5 + pos_s1_u7) / 2.0, stringFormat1)
            End If
            prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u7 + pos_s2_u8) / 2.0, (pos_s1_u5 + pos_s1_u7) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u8 + pos_s2_u9) / 2.0, (pos_s1_u5 + pos_s1_u7) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u9 + pos_s2_u10) / 2.0, (pos_s1_u5 + pos_s1_u7) / 2.0, stringFormat1)

            ' Slot 2 is filled only for option 2, whose third group occupies columns
            ' pos_s2_u10..pos_s2_u14 (520..760). Under option 1 slots 2 and 5 are never read here.
            If WelbeRa.OptSelected_No = 2 Then
                ' Slot 2 results print at x 610, 670 and 730, next to S2_P at x 550.
                iin = 2
                prdGrf.DrawString(WelbeRa.S2_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u10 + pos_s2_u11) / 2.0, (pos_s1_u5 + pos_s1_u7) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u11 + pos_s2_u12) / 2.0, (pos_s1_u5 + pos_s1_u7) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u12 + pos_s2_u13) / 2.0, (pos_s1_u5 + pos_s1_u7) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u13 + pos_s2_u14) / 2.0, (pos_s1_u5 + pos_s1_u7) / 2.0, stringFormat1)
            End If

            '負圧
            iin = 3
            ' Negative results start 15 rows lower than positive ones. Row No.1 is centred at
            ' (pos_s1_u20 + pos_s1_u22)/2 = (1020 + 1060)/2 = 1040, against 740 for its positive
            ' row.
            If WelbeRa.OptSelected_No = 1 Then
                ' nC_P(k) is the per-row negative central design load for option 1; HC_P is the
                ' single negative value for option 2.
                prdGrf.DrawString(WelbeRa.nC_P(k), New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u20 + pos_s1_u22) / 2.0, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                prdGrf.DrawString(WelbeRa.HC_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u20 + pos_s1_u22) / 2.0, stringFormat1)
            End If
            prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u3 + pos_s2_u4) / 2.0, (pos_s1_u20 + pos_s1_u22) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u4 + pos_s2_u5) / 2.0, (pos_s1_u20 + pos_s1_u22) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u5 + pos_s2_u6) / 2.0, (pos_s1_u20 + pos_s1_u22) / 2.0, stringFormat1)
            ' Slot 4 holds the negative second group. It is drawn in the same columns as slot 1,
            ' 300 pixels lower.
            iin = 4
            If WelbeRa.OptSelected_No = 1 Then
                prdGrf.DrawString(WelbeRa.n1_P(k), New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u20 + pos_s1_u22) / 2.0, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                prdGrf.DrawString(WelbeRa.H1_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u20 + pos_s1_u22) / 2.0, stringFormat1)
            End If
            prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u7 + pos_s2_u8) / 2.0, (pos_s1_u20 + pos_s1_u22) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u8 + pos_s2_u9) / 2.0, (pos_s1_u20 + pos_s1_u22) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u9 + pos_s2_u10) / 2.0, (pos_s1_u20 + pos_s1_u22) / 2.0, stringFormat1)

            If WelbeRa.OptSelected_No = 2 Then
                ' Slot 5, the negative third group, is read only under option 2, like slot 2.
                iin = 5
                prdGrf.DrawString(WelbeRa.H2_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u10 + pos_s2_u11) / 2.0, (pos_s1_u20 + pos_s1_u22) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u11 + pos_s2_u12) / 2.0, (pos_s1_u20 + pos_s1_u22) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u12 + pos_s2_u13) / 2.0, (pos_s1_u20 + pos_s1_u22) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u13 + pos_s2_u14) / 2.0, (pos_s1_u20 + pos_s1_u22) / 2.0, stringFormat1)
            End If


        End If

        ' Row No.2 positive at u7..u9 and negative at u22..u24, with the same slots as row No.1.
        i = 0
        j = 0
        k = 1
        ' Row No.2 has its own Calc_Flag test. Its positive text is centred on y 780 and its
        ' negative text on y 1080.
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            iin = 0
            If WelbeRa.OptSelected_No = 1 Then
                ' Here pC_P is read at index 1, so under option 1 the per-row loads follow k as
                ' the rows advance.
                prdGrf.DrawString(WelbeRa.pC_P(k), New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u7 + pos_s1_u9) / 2.0, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                prdGrf.DrawString(WelbeRa.SC_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u7 + pos_s1_u9) / 2.0, stringFormat1)
            End If
            prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u3 + pos_s2_u4) / 2.0, (pos_s1_u7 + pos_s1_u9) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u4 + pos_s2_u5) / 2.0, (pos_s1_u7 + pos_s1_u9) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u5 + pos_s2_u6) / 2.0, (pos_s1_u7 + pos_s1_u9) / 2.0, stringFormat1)
            iin = 1
            If WelbeRa.OptSelected_No = 1 Then
                prdGrf.DrawString(WelbeRa.p1_P(k), New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u7 + pos_s1_u9) / 2.0, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                prdGrf.DrawString(WelbeRa.S1_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u7 + pos_s1_u9) / 2.0, stringFormat1)
            End If
            prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u7 + pos_s2_u8) / 2.0, (pos_s1_u7 + pos_s1_u9) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u8 + pos_s2_u9) / 2.0, (pos_s1_u7 + pos_s1_u9) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u9 + pos_s2_u10) / 2.0, (pos_s1_u7 + pos_s1_u9) / 2.0, stringFormat1)

            If WelbeRa.OptSelected_No = 2 Then
                iin = 2
                prdGrf.DrawString(WelbeRa.S2_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u10 + pos_s2_u11) / 2.0, (pos_s1_u7 + pos_s1_u9) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u11 + pos_s2_u12) / 2.0, (pos_s1_u7 + pos_s1_u9) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u12 + pos_s2_u13) / 2.0, (pos_s1_u7 + pos_s1_u9) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u13 + pos_s2_u14) / 2.0, (pos_s1_u7 + pos_s1_u9) / 2.0, stringFormat1)
            End If

            '負圧
            iin = 3
            If WelbeRa.OptSelected_No = 1 Then
                prdGrf.DrawString(WelbeRa.nC_P(k), New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u22 + pos_s1_u24) / 2.0, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                prdGrf.DrawString(WelbeRa.HC_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u22 + pos_s1_u24) / 2.0, stringFormat1)
            End If
            prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u3 + pos_s2_u4) / 2.0, (pos_s1_u22 + pos_s1_u24) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u4 + pos_s2_u5) / 2.0, (pos_s1_u22 + pos_s1_u24) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u5 + pos_s2_u6) / 2.0, (pos_s1_u22 + pos_s1_u24) / 2.0, stringFormat1)
            iin = 4
            If WelbeRa.OptSelected_No = 1 Then
                prdGrf.DrawString(WelbeRa.n1_P(k), New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u22 + pos_s1_u24) / 2.0, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                prdGrf.DrawString(WelbeRa.H1_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u22 + pos_s1_u24) / 2.0, stringFormat1)
            End If
            prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u7 + pos_s2_u8) / 2.0, (pos_s1_u22 + pos_s1_u24) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u8 + pos_s2_u9) / 2.0, (pos_s1_u22 + pos_s1_u24) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u9 + pos_s2_u10) / 2.0, (pos_s1_u22 + pos_s1_u24) / 2.0, stringFormat1)

            If WelbeRa.OptSelected_No = 2 Then
                iin = 5
                prdGrf.DrawString(WelbeRa.H2_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u10 + pos_s2_u11) / 2.0, (pos_s1_u22 + pos_s1_u24) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u11 + pos_s2_u12) / 2.0, (pos_s1_u22 + pos_s1_u24) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u12 + pos_s2_u13) / 2.0, (pos_s1_u22 + pos_s1_u24) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u13 + pos_s2_u14) / 2.0, (pos_s1_u22 + pos_s1_u24) / 2.0, stringFormat1)
            End If
        End If

        ' Row No.3 positive at u9..u11 and negative at u24..u26.
        i = 0
        j = 0
        k = 2
        ' Row No.3 text is centred on y 820 in the positive block and y 1120 in the negative
        ' block.
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            iin = 0
            If WelbeRa.OptSelected_No = 1 Then
                prdGrf.DrawString(WelbeRa.pC_P(k), New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u9 + pos_s1_u11) / 2.0, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                prdGrf.DrawString(WelbeRa.SC_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u9 + pos_s1_u11) / 2.0, stringFormat1)
            End If
            prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u3 + pos_s2_u4) / 2.0, (pos_s1_u9 + pos_s1_u11) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u4 + pos_s2_u5) / 2.0, (pos_s1_u9 + pos_s1_u11) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u5 + pos_s2_u6) / 2.0, (pos_s1_u9 + pos_s1_u11) / 2.0, stringFormat1)
            iin = 1
            If WelbeRa.OptSelected_No = 1 Then
                prdGrf.DrawString(WelbeRa.p1_P(k), New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u9 + pos_s1_u11) / 2.0, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                prdGrf.DrawString(WelbeRa.S1_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u9 + pos_s1_u11) / 2.0, stringFormat1)
            End If
            prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u7 + pos_s2_u8) / 2.0, (pos_s1_u9 + pos_s1_u11) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u8 + pos_s2_u9) / 2.0, (pos_s1_u9 + pos_s1_u11) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u9 + pos_s2_u10) / 2.0, (pos_s1_u9 + pos_s1_u11) / 2.0, stringFormat1)

            If WelbeRa.OptSelected_No = 2 Then
                iin = 2
                prdGrf.DrawString(WelbeRa.S2_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u10 + pos_s2_u11) / 2.0, (pos_s1_u9 + pos_s1_u11) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u11 + pos_s2_u12) / 2.0, (pos_s1_u9 + pos_s1_u11) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u12 + pos_s2_u13) / 2.0, (pos_s1_u9 + pos_s1_u11) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u13 + pos_s2_u14) / 2.0, (pos_s1_u9 + pos_s1_u11) / 2.0, stringFormat1)
            End If

            '負圧
            iin = 3
            If WelbeRa.OptSelected_No = 1 Then
                prdGrf.DrawString(WelbeRa.nC_P(k), New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u24 + pos_s1_u26) / 2.0, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                prdGrf.DrawString(WelbeRa.HC_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u24 + pos_s1_u26) / 2.0, stringFormat1)
            End If
            prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u3 + pos_s2_u4) / 2.0, (pos_s1_u24 + pos_s1_u26) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u4 + pos_s2_u5) / 2.0, (pos_s1_u24 + pos_s1_u26) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u5 + pos_s2_u6) / 2.0, (pos_s1_u24 + pos_s1_u26) / 2.0, stringFormat1)
            iin = 4
            If WelbeRa.OptSelected_No = 1 Then
                prdGrf.DrawString(WelbeRa.n1_P(k), New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u24 + pos_s1_u26) / 2.0, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                prdGrf.DrawString(WelbeRa.H1_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u24 + pos_s1_u26) / 2.0, stringFormat1)
            End If
            prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u7 + pos_s2_u8) / 2.0, (pos_s1_u24 + pos_s1_u26) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u8 + pos_s2_u9) / 2.0, (pos_s1_u24 + pos_s1_u26) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u9 + pos_s2_u10) / 2.0, (pos_s1_u24 + pos_s1_u26) / 2.0, stringFormat1)

            If WelbeRa.OptSelected_No = 2 Then
                iin = 5
                prdGrf.DrawString(WelbeRa.H2_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u10 + pos_s2_u11) / 2.0, (pos_s1_u24 + pos_s1_u26) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u11 + pos_s2_u12) / 2.0, (pos_s1_u24 + pos_s1_u26) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u12 + pos_s2_u13) / 2.0, (pos_s1_u24 + pos_s1_u26) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u13 + pos_s2_u14) / 2.0, (pos_s1_u24 + pos_s1_u26) / 2.0, stringFormat1)
            End If
        End If

        ' Row No.4 positive at u11..u13 and negative at u26..u28.
        i = 0
        j = 0
        k = 3
        ' Row No.4 text is centred on y 860 and y 1160.
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            iin = 0
            If WelbeRa.OptSelected_No = 1 Then
                prdGrf.DrawString(WelbeRa.pC_P(k), New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u11 + pos_s1_u13) / 2.0, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                prdGrf.DrawString(WelbeRa.SC_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u11 + pos_s1_u13) / 2.0, stringFormat1)
            End If
            prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u3 + pos_s2_u4) / 2.0, (pos_s1_u11 + pos_s1_u13) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u4 + pos_s2_u5) / 2.0, (pos_s1_u11 + pos_s1_u13) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u5 + pos_s2_u6) / 2.0, (pos_s1_u11 + pos_s1_u13) / 2.0, stringFormat1)
            iin = 1
            If WelbeRa.OptSelected_No = 1 Then
                prdGrf.DrawString(WelbeRa.p1_P(k), New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u11 + pos_s1_u13) / 2.0, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                prdGrf.DrawString(WelbeRa.S1_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u11 + pos_s1_u13) / 2.0, stringFormat1)
            End If
            prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u7 + pos_s2_u8) / 2.0, (pos_s1_u11 + pos_s1_u13) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u8 + pos_s2_u9) / 2.0, (pos_s1_u11 + pos_s1_u13) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u9 + pos_s2_u10) / 2.0, (pos_s1_u11 + pos_s1_u13) / 2.0, stringFormat1)

            If WelbeRa.OptSelected_No = 2 Then
                iin = 2
                prdGrf.DrawString(WelbeRa.S2_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u10 + pos_s2_u11) / 2.0, (pos_s1_u11 + pos_s1_u13) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u11 + pos_s2_u12) / 2.0, (pos_s1_u11 + pos_s1_u13) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u12 + pos_s2_u13) / 2.0, (pos_s1_u11 + pos_s1_u13) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u13 + pos_s2_u14) / 2.0, (pos_s1_u11 + pos_s1_u13) / 2.0, stringFormat1)
            End If

            '負圧
            iin = 3
            If WelbeRa.OptSelected_No = 1 Then
                prdGrf.DrawString(WelbeRa.nC_P(k), New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u26 + pos_s1_u28) / 2.0, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                prdGrf.DrawString(WelbeRa.HC_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u26 + pos_s1_u28) / 2.0, stringFormat1)
            End If
            prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u3 + pos_s2_u4) / 2.0, (pos_s1_u26 + pos_s1_u28) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u4 + pos_s2_u5) / 2.0, (pos_s1_u26 + pos_s1_u28) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u5 + pos_s2_u6) / 2.0, (pos_s1_u26 + pos_s1_u28) / 2.0, stringFormat1)
            iin = 4
            If WelbeRa.OptSelected_No = 1 Then
                prdGrf.DrawString(WelbeRa.n1_P(k), New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u26 + pos_s1_u28) / 2.0, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                prdGrf.DrawString(WelbeRa.H1_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u26 + pos_s1_u28) / 2.0, stringFormat1)
            End If
            prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u7 + pos_s2_u8) / 2.0, (pos_s1_u26 + pos_s1_u28) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u8 + pos_s2_u9) / 2.0, (pos_s1_u26 + pos_s1_u28) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u9 + pos_s2_u10) / 2.0, (pos_s1_u26 + pos_s1_u28) / 2.0, stringFormat1)

            If WelbeRa.OptSelected_No = 2 Then
                iin = 5
                prdGrf.DrawString(WelbeRa.H2_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u10 + pos_s2_u11) / 2.0, (pos_s1_u26 + pos_s1_u28) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u11 + pos_s2_u12) / 2.0, (pos_s1_u26 + pos_s1_u28) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u12 + pos_s2_u13) / 2.0, (pos_s1_u26 + pos_s1_u28) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u13 + pos_s2_u14) / 2.0, (pos_s1_u26 + pos_s1_u28) / 2.0, stringFormat1)
            End If
        End If

        ' Row No.5 positive at u13..u15 and negative at u28..u30, the last data rows.
        i = 0
        j = 0
        k = 4
        ' Row No.5 text is centred on y 900 and y 1200. Under option 1 it reads index 4 of pC_P,
        ' p1_P, nC_P and n1_P.
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            iin = 0
            If WelbeRa.OptSelected_No = 1 Then
                prdGrf.DrawString(WelbeRa.pC_P(k), New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u13 + pos_s1_u15) / 2.0, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                prdGrf.DrawString(WelbeRa.SC_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u13 + pos_s1_u15) / 2.0, stringFormat1)
            End If
            prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u3 + pos_s2_u4) / 2.0, (pos_s1_u13 + pos_s1_u15) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u4 + pos_s2_u5) / 2.0, (pos_s1_u13 + pos_s1_u15) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u5 + pos_s2_u6) / 2.0, (pos_s1_u13 + pos_s1_u15) / 2.0, stringFormat1)
            iin = 1
            If WelbeRa.OptSelected_No = 1 Then
                prdGrf.DrawString(WelbeRa.p1_P(k), New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u13 + pos_s1_u15) / 2.0, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                prdGrf.DrawString(WelbeRa.S1_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u13 + pos_s1_u15) / 2.0, stringFormat1)
            End If
            prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u7 + pos_s2_u8) / 2.0, (pos_s1_u13 + pos_s1_u15) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u8 + pos_s2_u9) / 2.0, (pos_s1_u13 + pos_s1_u15) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u9 + pos_s2_u10) / 2.0, (pos_s1_u13 + pos_s1_u15) / 2.0, stringFormat1)

            If WelbeRa.OptSelected_No = 2 Then
                iin = 2
                prdGrf.DrawString(WelbeRa.S2_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u10 + pos_s2_u11) / 2.0, (pos_s1_u13 + pos_s1_u15) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u11 + pos_s2_u12) / 2.0, (pos_s1_u13 + pos_s1_u15) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u12 + pos_s2_u13) / 2.0, (pos_s1_u13 + pos_s1_u15) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u13 + pos_s2_u14) / 2.0, (pos_s1_u13 + pos_s1_u15) / 2.0, stringFormat1)
            End If

            '負圧
            iin = 3
            If WelbeRa.OptSelected_No = 1 Then
                prdGrf.DrawString(WelbeRa.nC_P(k), New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u28 + pos_s1_u30) / 2.0, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                prdGrf.DrawString(WelbeRa.HC_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u2 + pos_s2_u3) / 2.0, (pos_s1_u28 + pos_s1_u30) / 2.0, stringFormat1)
            End If
            prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u3 + pos_s2_u4) / 2.0, (pos_s1_u28 + pos_s1_u30) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u4 + pos_s2_u5) / 2.0, (pos_s1_u28 + pos_s1_u30) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u5 + pos_s2_u6) / 2.0, (pos_s1_u28 + pos_s1_u30) / 2.0, stringFormat1)
            iin = 4
            If WelbeRa.OptSelected_No = 1 Then
                prdGrf.DrawString(WelbeRa.n1_P(k), New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u28 + pos_s1_u30) / 2.0, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                prdGrf.DrawString(WelbeRa.H1_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u6 + pos_s2_u7) / 2.0, (pos_s1_u28 + pos_s1_u30) / 2.0, stringFormat1)
            End If
            prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u7 + pos_s2_u8) / 2.0, (pos_s1_u28 + pos_s1_u30) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u8 + pos_s2_u9) / 2.0, (pos_s1_u28 + pos_s1_u30) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u9 + pos_s2_u10) / 2.0, (pos_s1_u28 + pos_s1_u30) / 2.0, stringFormat1)

            If WelbeRa.OptSelected_No = 2 Then
                iin = 5
                prdGrf.DrawString(WelbeRa.H2_P, New Font(str_style, str_size), Brushes.Black, (pos_s2_u10 + pos_s2_u11) / 2.0, (pos_s1_u28 + pos_s1_u30) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u11 + pos_s2_u12) / 2.0, (pos_s1_u28 + pos_s1_u30) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u12 + pos_s2_u13) / 2.0, (pos_s1_u28 + pos_s1_u30) / 2.0, stringFormat1)
                prdGrf.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(str_style, str_size), Brushes.Black, (pos_s2_u13 + pos_s2_u14) / 2.0, (pos_s1_u28 + pos_s1_u30) / 2.0, stringFormat1)
            End If
        End If

        '項目の罫線
        If WelbeRa.OptSelected_No = 1 Then
            ' The load table is ruled only for options 1 and 2; other values leave the text
            ' unruled. No horizontal line is drawn at pos_s1_u3 or pos_s1_u4, so the column names
            ' and units share one header cell spanning 660..720. The line at pos_s1_u2 starts at
            ' pos_s2_u2, so "No." spans both header rows.
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u1, pos_s2_u10, pos_s1_u1)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u2, pos_s1_u2, pos_s2_u10, pos_s1_u2)
            ' The rule at 720 closes the four-row header and runs the full width, No. column
            ' included.
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u5, pos_s2_u10, pos_s1_u5)
            ' Data rules fall every 40 pixels, at 760, 800, 840 and 880, one per pair of rows. No
            ' rule falls between the two rows of a pair, so each result cell is 40 high.
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u7, pos_s2_u10, pos_s1_u7)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u9, pos_s2_u10, pos_s1_u9)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u11, pos_s2_u10, pos_s1_u11)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u13, pos_s2_u10, pos_s1_u13)
            ' The positive block closes at pos_s1_u15 (920) and the negative block opens at
            ' pos_s1_u16 (940). The 20-pixel band between them is left empty. That is also why the
            ' vertical lines below stop at u15 and restart at u16.
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u15, pos_s2_u10, pos_s1_u15)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u16, pos_s2_u10, pos_s1_u16)
            ' As in the positive block, this line starts at pos_s2_u2 so that the negative "No."
            ' cell spans its header rows.
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u2, pos_s1_u17, pos_s2_u10, pos_s1_u17)
            ' The rule at 1020 closes the negative header. The rules after it repeat the 40-pixel
            ' pattern down to 1220.
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u20, pos_s2_u10, pos_s1_u20)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u22, pos_s2_u10, pos_s1_u22)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u24, pos_s2_u10, pos_s1_u24)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u26, pos_s2_u10, pos_s1_u26)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u28, pos_s2_u10, pos_s1_u28)
            ' The bottom rule at 1220 is pos_s1_u30, the y from which the note rows are measured.
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u30, pos_s2_u10, pos_s1_u30)
            ' This left border covers only the positive block, 640..920. The negative block gets
            ' its own border further down, which leaves the 920..940 band open at both sides.
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u1, pos_s2_u1, pos_s1_u15)
            ' The right edge of the No. column also starts at pos_s1_u1, so the merged No. header
            ' cell is closed on both sides.
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u2, pos_s1_u1, pos_s2_u2, pos_s1_u15)
            ' Inner verticals start at pos_s1_u2 and skip the title row, so each group title spans
            ' its four columns. Only pos_s2_u1, u2, u6 and u10 run up to pos_s1_u1.
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u3, pos_s1_u2, pos_s2_u3, pos_s1_u15)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u4, pos_s1_u2, pos_s2_u4, pos_s1_u15)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u5, pos_s1_u2, pos_s2_u5, pos_s1_u15)
            ' pos_s2_u6 = 280 rises into the title row and separates the two group titles.
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u6, pos_s1_u1, pos_s2_u6, pos_s1_u15)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u7, pos_s1_u2, pos_s2_u7, pos_s1_u15)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u8, pos_s1_u2, pos_s2_u8, pos_s1_u15)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u9, pos_s1_u2, pos_s2_u9, pos_s1_u15)
            ' pos_s2_u10 = 520 is the right border under option 1.
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u10, pos_s1_u1, pos_s2_u10, pos_s1_u15)
            ' The negative-block verticals repeat the positive ones with every y moved down by
            ' 300. The No. column edges and the group separators start at pos_s1_u16; the inner
            ' verticals start at pos_s1_u17.
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u16, pos_s2_u1, pos_s1_u30)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u2, pos_s1_u16, pos_s2_u2, pos_s1_u30)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u3, pos_s1_u17, pos_s2_u3, pos_s1_u30)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u4, pos_s1_u17, pos_s2_u4, pos_s1_u30)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u5, pos_s1_u17, pos_s2_u5, pos_s1_u30)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u6, pos_s1_u16, pos_s2_u6, pos_s1_u30)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u7, pos_s1_u17, pos_s2_u7, pos_s1_u30)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u8, pos_s1_u17, pos_s2_u8, pos_s1_u30)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u9, pos_s1_u17, pos_s2_u9, pos_s1_u30)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u10, pos_s1_u16, pos_s2_u10, pos_s1_u30)


        ElseIf WelbeRa.OptSelected_No = 2 Then

            ' Same ruling as option 1, widened to pos_s2_u14 (760) to take in the third group,
            ' with extra verticals at u11..u14.
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u1, pos_s2_u14, pos_s1_u1)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u2, pos_s1_u2, pos_s2_u14, pos_s1_u2)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u5, pos_s2_u14, pos_s1_u5)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u7, pos_s2_u14, pos_s1_u7)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u9, pos_s2_u14, pos_s1_u9)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u11, pos_s2_u14, pos_s1_u11)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u13, pos_s2_u14, pos_s1_u13)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u15, pos_s2_u14, pos_s1_u15)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u16, pos_s2_u14, pos_s1_u16)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u2, pos_s1_u17, pos_s2_u14, pos_s1_u17)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u20, pos_s2_u14, pos_s1_u20)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u22, pos_s2_u14, pos_s1_u22)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u24, pos_s2_u14, pos_s1_u24)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u26, pos_s2_u14, pos_s1_u26)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u28, pos_s2_u14, pos_s1_u28)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u30, pos_s2_u14, pos_s1_u30)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u1, pos_s2_u1, pos_s1_u15)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u2, pos_s1_u1, pos_s2_u2, pos_s1_u15)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u3, pos_s1_u2, pos_s2_u3, pos_s1_u15)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u4, pos_s1_u2, pos_s2_u4, pos_s1_u15)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u5, pos_s1_u2, pos_s2_u5, pos_s1_u15)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u6, pos_s1_u1, pos_s2_u6, pos_s1_u15)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u7, pos_s1_u2, pos_s2_u7, pos_s1_u15)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u8, pos_s1_u2, pos_s2_u8, pos_s1_u15)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u9, pos_s1_u2, pos_s2_u9, pos_s1_u15)
            ' Under option 2, pos_s2_u10 becomes a group separator. It rises into the title row
            ' between the second and third titles.
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u10, pos_s1_u1, pos_s2_u10, pos_s1_u15)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u11, pos_s1_u2, pos_s2_u11, pos_s1_u15)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u12, pos_s1_u2, pos_s2_u12, pos_s1_u15)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u13, pos_s1_u2, pos_s2_u13, pos_s1_u15)
            ' pos_s2_u14 = 760 is the right border under option 2, drawn over the full block
            ' height like the left border.
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u14, pos_s1_u1, pos_s2_u14, pos_s1_u15)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u1, pos_s1_u16, pos_s2_u1, pos_s1_u30)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u2, pos_s1_u16, pos_s2_u2, pos_s1_u30)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u3, pos_s1_u17, pos_s2_u3, pos_s1_u30)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u4, pos_s1_u17, pos_s2_u4, pos_s1_u30)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u5, pos_s1_u17, pos_s2_u5, pos_s1_u30)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u6, pos_s1_u16, pos_s2_u6, pos_s1_u30)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u7, pos_s1_u17, pos_s2_u7, pos_s1_u30)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u8, pos_s1_u17, pos_s2_u8, pos_s1_u30)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u9, pos_s1_u17, pos_s2_u9, pos_s1_u30)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u10, pos_s1_u16, pos_s2_u10, pos_s1_u30)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u11, pos_s1_u17, pos_s2_u11, pos_s1_u30)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u12, pos_s1_u17, pos_s2_u12, pos_s1_u30)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u13, pos_s1_u17, pos_s2_u13, pos_s1_u30)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s2_u14, pos_s1_u16, pos_s2_u14, pos_s1_u30)
        End If

        '新設　ピーク風力係数テーブル
        Dim pos_s3_u1 As Single
        ' These are declared before the option branch so that each branch can fill in its own
        ' layout. pos_s3_u5..u8 get values only under option 1, and pos_s4_u5 is read only under
        ' option 2.
        Dim pos_s3_u2 As Single
        Dim pos_s3_u3 As Single
        Dim pos_s3_u4 As Single
        Dim pos_s3_u5 As Single
        Dim pos_s3_u6 As Single
        Dim pos_s3_u7 As Single
        Dim pos_s3_u8 As Single

        Dim pos_s4_u1 As Single
        Dim pos_s4_u2 As Single
        Dim pos_s4_u3 As Single
        Dim pos_s4_u4 As Single
        Dim pos_s4_u5 As Single

        ' Only options 1 and 2 draw the peak table and the images. Any other OptSelected_No leaves
        ' the area right of the rib table blank.
        If WelbeRa.OptSelected_No = 1 Then

            ' Option 1 starts the peak table 80 above option 2 (100 versus 180) because it has a
            ' header row plus five body rows. Its bottom line then falls at 100 + 7 × 20 = 240,
            ' the same y at which option 2's three-row table ends.
            pos_s3_u1 = ss + s_u11_6 - 80
            ' Option 1 rows: the title at 100..120, the header at 120..140, and the body rows from
            ' 140..160 through 220..240.
            pos_s3_u2 = pos_s3_u1 + (1) * S_u14
            pos_s3_u3 = pos_s3_u1 + (2) * S_u14
            pos_s3_u4 = pos_s3_u1 + (3) * S_u14
            pos_s3_u5 = pos_s3_u1 + (4) * S_u14
            pos_s3_u6 = pos_s3_u1 + (5) * S_u14
            pos_s3_u7 = pos_s3_u1 + (6) * S_u14
            pos_s3_u8 = pos_s3_u1 + (7) * S_u14

            '項　目
            pos_s4_u1 = Sus2_13 + 20    ' ピーク風力係数テーブルの左隙間
            ' Option 1 narrows the first column by 40 (60 instead of 100) because it holds only
            ' "No." and row numbers. The edges are then 700, 760, 820 and 880.
            pos_s4_u2 = pos_s4_u1 + S_u16 - 40
            pos_s4_u3 = pos_s4_u2 + S_u17
            pos_s4_u4 = pos_s4_u3 + S_u18
            pos_s4_u5 = pos_s4_u4 + S_u19

            ' The +20 moves the title right to make up for the narrowed first column. Its centre
            ' is at (700 + 760)/2 + 20 = 750, and it sits in the title row 100..120 above the
            ' ruled part.
            prdGrf.DrawString("ピーク風力係数", New Font(str_style, str_size), Brushes.Black, (pos_s4_u1 + pos_s4_u2) / 2.0 + 20, (pos_s3_u1 + pos_s3_u2) / 2.0, stringFormat1)

            ' Body labels "1".."5" are fixed text. They do not follow calcnum_glass.
            prdGrf.DrawString("No.", New Font(str_style, str_size), Brushes.Black, (pos_s4_u1 + pos_s4_u2) / 2.0, (pos_s3_u2 + pos_s3_u3) / 2.0, stringFormat1)
            ' 中央部 is centred at (760 + 820) / 2 = 790 and 隅角部 at (820 + 880) / 2 = 850, the two
            ' columns the loop fills below.
            prdGrf.DrawString("中央部", New Font(str_style, str_size), Brushes.Black, (pos_s4_u2 + pos_s4_u3) / 2.0, (pos_s3_u2 + pos_s3_u3) / 2.0, stringFormat1)
            prdGrf.DrawString("隅角部", New Font(str_style, str_size), Brushes.Black, (pos_s4_u3 + pos_s4_u4) / 2.0, (pos_s3_u2 + pos_s3_u3) / 2.0, stringFormat1)
            ' The fixed labels sit at y 150, 170, 190, 210 and 230, one per body row.
            prdGrf.DrawString("1", New Font(str_style, str_size), Brushes.Black, (pos_s4_u1 + pos_s4_u2) / 2.0, (pos_s3_u3 + pos_s3_u4) / 2.0, stringFormat1)
            prdGrf.DrawString("2", New Font(str_style, str_size), Brushes.Black, (pos_s4_u1 + pos_s4_u2) / 2.0, (pos_s3_u4 + pos_s3_u5) / 2.0, stringFormat1)
            prdGrf.DrawString("3", New Font(str_style, str_size), Brushes.Black, (pos_s4_u1 + pos_s4_u2) / 2.0, (pos_s3_u5 + pos_s3_u6) / 2.0, stringFormat1)
            prdGrf.DrawString("4", New Font(str_style, str_size), Brushes.Black, (pos_s4_u1 + pos_s4_u2) / 2.0, (pos_s3_u6 + pos_s3_u7) / 2.0, stringFormat1)
            prdGrf.DrawString("5", New Font(str_style, str_size), Brushes.Black, (pos_s4_u1 + pos_s4_u2) / 2.0, (pos_s3_u7 + pos_s3_u8) / 2.0, stringFormat1)

            ' The loop writes a row for every k up to calcnum_glass and does not check Calc_Flag,
            ' unlike the rib and load tables. Only five rows are ruled and labelled, so
            ' calcnum_glass must not exceed 4. For k = 5 the text lands at y 250, below the bottom
            ' line at 240 and under the image drawn at y 260. Because k is shared state, it ends
            ' the loop at calcnum_glass + 1.
            For k = 0 To WelbeRa.calcnum_glass
                ' y = pos_s3_u1 + (k + 2.5) × S_u14 is the centre of body row k. For k = 0: 100 +
                ' 2.5 × 20 = 150, the middle of the 140..160 row. For k = 4: 230, the middle of
                ' 220..240. The central column prints the same literal text in every row; changing
                ' it means editing this string.
                prdGrf.DrawString("3.5", New Font(str_style, str_size), Brushes.Black, (pos_s4_u2 + pos_s4_u3) / 2.0, (pos_s3_u1 * 2.0 + (2 * k + 5) * S_u14) / 2.0, stringFormat1)
                ' pGpeak_txt is read at each k from 0 to calcnum_glass. The text is used as it
                ' stands, with no Format.
                prdGrf.DrawString(WelbeRa.pGpeak_txt(k), New Font(str_style, str_size), Brushes.Black, (pos_s4_u3 + pos_s4_u4) / 2.0, (pos_s3_u1 * 2.0 + (2 * k + 5) * S_u14) / 2.0, stringFormat1)
            Next k

            '線
            prdGrf.DrawLine(New Pen(Color.Black, 2), pos_s4_u1, pos_s3_u2, pos_s4_u4, pos_s3_u2)
            ' The ruled part starts at pos_s3_u2 (120), not pos_s3_u1, so the title row above
            ' stays unruled. Width-2 lines mark the top and bottom of the ruled part.
            prdGrf.DrawLine(New Pen(Color.Black), pos_s4_u1, pos_s3_u3, pos_s4_u4, pos_s3_u3)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s4_u1, pos_s3_u4, pos_s4_u4, pos_s3_u4)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s4_u1, pos_s3_u5, pos_s4_u4, pos_s3_u5)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s4_u1, pos_s3_u6, pos_s4_u4, pos_s3_u6)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s4_u1, pos_s3_u7, pos_s4_u4, pos_s3_u7)
            prdGrf.DrawLine(New Pen(Color.Black, 2), pos_s4_u1, pos_s3_u8, pos_s4_u4, pos_s3_u8)
            ' Only the two inner verticals are drawn. The table has no outer side borders, and
            ' pos_s4_u5 is not used by option 1.
            prdGrf.DrawLine(New Pen(Color.Black), pos_s4_u2, pos_s3_u2, pos_s4_u2, pos_s3_u8)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s4_u3, pos_s3_u2, pos_s4_u3, pos_s3_u8)
            ' The image goes at x pos_s2_u10 + 20 = 540, just right of the option 1 load table,
            ' which ends at pos_s2_u10 = 520. Its top is the load table's top, pos_s1_u1 = 640. In
            ' option 2 the load table runs on to pos_s2_u14 = 760, which is why this image belongs
            ' to the option 1 branch only. Graphics.DrawImage throws when the image is Nothing, so
            ' Result_image must have these boxes filled before this runs. The image is scaled to
            ' 338 × 200.
            Dim Img As Image = Result_image.BlindPictureBox.Image
            prdGrf.DrawImage(Img, pos_s2_u10 + 20, pos_s1_u1, Width_hansya, Height_hansya)

            Img = Result_image.GlassAbbrWPictureBox.Image
            ' The glass image goes at (700, 100 + 8 × 20 = 260). At 240 × 360 it fills 700..940 by
            ' 260..620, the same vertical band as the rib table's St1..Sus1_19, just to its right.
            prdGrf.DrawImage(Img, pos_s4_u1, pos_s3_u1 + 8 * S_u14, Width_Blind, Height_Blind)

        ElseIf WelbeRa.OptSelected_No = 2 Then
            ' Option 2 has a header row plus positive and negative rows. Its top, ss + 180, keeps
            ' the balcony image above it starting at y 0.
            pos_s3_u1 = ss + s_u11_6
            ' Option 2 rule positions: 180 at the top, then 200 and 220, and 240 at the bottom.
            pos_s3_u2 = pos_s3_u1 + (1) * S_u14
            pos_s3_u3 = pos_s3_u1 + (2) * S_u14
            pos_s3_u4 = pos_s3_u1 + (3) * S_u14

            ' pos_s4_u1 = Sus2_13 + 20 = 700 leaves 20 pixels between the rib table's right edge
            ' (680) and this table. The columns are 100, 60, 60 and 60 wide, ending at 980.
            pos_s4_u1 = Sus2_13 + 20
            ' The column edges are 800, 860, 920 and 980.
            pos_s4_u2 = pos_s4_u1 + S_u16
            pos_s4_u3 = pos_s4_u2 + S_u17
            pos_s4_u4 = pos_s4_u3 + S_u18
            pos_s4_u5 = pos_s4_u4 + S_u19

            ' Here the title goes in the table's own first cell, at (750, 190), rather than in an
            ' unruled row above, and the first column keeps its full width.
            prdGrf.DrawString("ピーク風力係数", New Font(str_style, str_size), Brushes.Black, (pos_s4_u1 + pos_s4_u2) / 2.0, (pos_s3_u1 + pos_s3_u2) / 2.0, stringFormat1)
            prdGrf.DrawString("中央部", New Font(str_style, str_size), Brushes.Black, (pos_s4_u2 + pos_s4_u3) / 2.0, (pos_s3_u1 + pos_s3_u2) / 2.0, stringFormat1)
            prdGrf.DrawString("部位 I", New Font(str_style, str_size), Brushes.Black, (pos_s4_u3 + pos_s4_u4) / 2.0, (pos_s3_u1 + pos_s3_u2) / 2.0, stringFormat1)
            prdGrf.DrawString("部位 II", New Font(str_style, str_size), Brushes.Black, (pos_s4_u4 + pos_s4_u5) / 2.0, (pos_s3_u1 + pos_s3_u2) / 2.0, stringFormat1)
            ' Rows: header at 180..200, positive at 200..220, negative at 220..240. The six
            ' coefficient texts are read as ready-made strings, not formatted here.
            prdGrf.DrawString("正圧時", New Font(str_style, str_size), Brushes.Black, (pos_s4_u1 + pos_s4_u2) / 2.0, (pos_s3_u2 + pos_s3_u3) / 2.0, stringFormat1)
            prdGrf.DrawString("負圧時", New Font(str_style, str_size), Brushes.Black, (pos_s4_u1 + pos_s4_u2) / 2.0, (pos_s3_u3 + pos_s3_u4) / 2.0, stringFormat1)
            ' The positive coefficients go in the row at y 210, at x 830, 890 and 950. The
            ' negative ones fill the same columns at y 230.
            prdGrf.DrawString(WelbeRa.SC_CGpeak_txt, New Font(str_style, str_size), Brushes.Black, (pos_s4_u2 + pos_s4_u3) / 2.0, (pos_s3_u2 + pos_s3_u3) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.S1_CGpeak_txt, New Font(str_style, str_size), Brushes.Black, (pos_s4_u3 + pos_s4_u4) / 2.0, (pos_s3_u2 + pos_s3_u3) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.S2_CGpeak_txt, New Font(str_style, str_size), Brushes.Black, (pos_s4_u4 + pos_s4_u5) / 2.0, (pos_s3_u2 + pos_s3_u3) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.HC_CGpeak_txt, New Font(str_style, str_size), Brushes.Black, (pos_s4_u2 + pos_s4_u3) / 2.0, (pos_s3_u3 + pos_s3_u4) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.H1_CGpeak_txt, New Font(str_style, str_size), Brushes.Black, (pos_s4_u3 + pos_s4_u4) / 2.0, (pos_s3_u3 + pos_s3_u4) / 2.0, stringFormat1)
            prdGrf.DrawString(WelbeRa.H2_CGpeak_txt, New Font(str_style, str_size), Brushes.Black, (pos_s4_u4 + pos_s4_u5) / 2.0, (pos_s3_u3 + pos_s3_u4) / 2.0, stringFormat1)

            '線
            prdGrf.DrawLine(New Pen(Color.Black, 2), pos_s4_u1, pos_s3_u1, pos_s4_u5, pos_s3_u1)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s4_u1, pos_s3_u2, pos_s4_u5, pos_s3_u2)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s4_u1, pos_s3_u3, pos_s4_u5, pos_s3_u3)
            prdGrf.DrawLine(New Pen(Color.Black, 2), pos_s4_u1, pos_s3_u4, pos_s4_u5, pos_s3_u4)
            ' The inner verticals at 800, 860 and 920 run the full 180..240 height.
            prdGrf.DrawLine(New Pen(Color.Black), pos_s4_u2, pos_s3_u1, pos_s4_u2, pos_s3_u4)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s4_u3, pos_s3_u1, pos_s4_u3, pos_s3_u4)
            prdGrf.DrawLine(New Pen(Color.Black), pos_s4_u4, pos_s3_u1, pos_s4_u4, pos_s3_u4)

            ' Drawn at y pos_s3_u1 − 9 × 20 = 0, 132 high, so it ends at 132, clear of the table
            ' top at 180. The same Nothing rule as in option 1 applies to this box and to
            ' GlassAbbrWPictureBox.
            Dim Img As Image = Result_image.BalconyPictureBox.Image
            prdGrf.DrawImage(Img, pos_s4_u1, pos_s3_u1 - 9 * S_u14, Width_hansya2, Height_hansya2)
            Img = Result_image.GlassAbbrWPictureBox.Image
            ' The glass image lands at (700, 180 + 4 × 20 = 260), the same spot as under option 1
            ' (100 + 8 × 20). Under both options it therefore sits beside the rib table.
            prdGrf.DrawImage(Img, pos_s4_u1, pos_s3_u1 + 4 * S_u14, Width_Blind, Height_Blind)

        End If

        ' Notes start 20 below the bottom of the load table: 1220 + 20 = 1240.
        Dim pos_y_note1 As Single = pos_s1_u30 + Note_space_top
        ' Notes start at x 10, level with the left edge of every table.
        Dim pos_x_note1 As Single = Str_box_left + Note_space_left
        ' Note_c counts rows. Each note is drawn at y 1240 + Note_c × 20, and Note_c is raised
        ' after it, so the final count gives the bottom edge used for the clip height.
        Dim Note_c As Integer = 0

        ' Notes is zero-based and each index is written as a one-based number minus 1. Printing
        ' order differs from index order: entry 2 comes before entry 1. Each note takes one
        ' 20-pixel row, with labels at x 10 and texts at x 80.
        prdGrf.DrawString("計算方法", New Font(str_style, str_size3), Brushes.Black, pos_x_note1, pos_y_note1 + Note_c * Note_s1)
        ' Notes(1) shares row 0, at y 1240, with its label and is indented to x 80.
        prdGrf.DrawString(WelbeRa.Notes(2 - 1), New Font(str_style, str_size3), Brushes.Black, pos_x_note1 + Note_s2, pos_y_note1 + Note_c * Note_s1)
        Note_c = Note_c + 1
        ' Notes(0) follows on row 1, at y 1260, directly under the first note and with no label of
        ' its own.
        prdGrf.DrawString(WelbeRa.Notes(1 - 1), New Font(str_style, str_size3), Brushes.Black, pos_x_note1 + Note_s2, pos_y_note1 + Note_c * Note_s1)
        Note_c = Note_c + 1
        prdGrf.DrawString(WelbeRa.Notes(8 - 1), New Font(str_style, str_size3), Brushes.Black, pos_x_note1 + Note_s2, pos_y_note1 + Note_c * Note_s1)
        Note_c = Note_c + 1
        ' Notes(9) and Notes(10) on rows 3 and 4 complete the calculation-method group. Its five
        ' rows have their tops from 1240 to 1320.
        prdGrf.DrawString(WelbeRa.Notes(10 - 1), New Font(str_style, str_size3), Brushes.Black, pos_x_note1 + Note_s2, pos_y_note1 + Note_c * Note_s1)
        Note_c = Note_c + 1
        prdGrf.DrawString(WelbeRa.Notes(11 - 1), New Font(str_style, str_size3), Brushes.Black, pos_x_note1 + Note_s2, pos_y_note1 + Note_c * Note_s1)
        Note_c = Note_c + 1
        ' 表の見方 lands on row 5, at y 1340, with its single note beside it.
        prdGrf.DrawString("表の見方", New Font(str_style, str_size3), Brushes.Black, pos_x_note1, pos_y_note1 + Note_c * Note_s1)
        prdGrf.DrawString(WelbeRa.Notes(15 - 1), New Font(str_style, str_size3), Brushes.Black, pos_x_note1 + Note_s2, pos_y_note1 + Note_c * Note_s1)
        Note_c = Note_c + 1
        ' Note_c is not advanced after this label, so it shares its row with the next note text.
        prdGrf.DrawString("ご注意", New Font(str_style, str_size3), Brushes.Black, pos_x_note1, pos_y_note1 + Note_c * Note_s1)
        ' Two extra note rows are inserted only for option 2. They push everything after them down
        ' by 40 and make Clip_height 40 larger.
        If WelbeRa.OptSelected_No = 2 Then
            ' Under option 2 the note beside ご注意 is Notes(20), and Notes(17) moves down to row 8.
            ' Under option 1, Notes(17) is the note beside the label.
            prdGrf.DrawString(WelbeRa.Notes(21 - 1), New Font(str_style, str_size3), Brushes.Black, pos_x_note1 + Note_s2, pos_y_note1 + Note_c * Note_s1)
            Note_c = Note_c + 1
            prdGrf.DrawString(WelbeRa.Notes(22 - 1), New Font(str_style, str_size3), Brushes.Black, pos_x_note1 + Note_s2, pos_y_note1 + Note_c * Note_s1)
            Note_c = Note_c + 1
        End If
        ' The remaining five notes run on consecutive rows: rows 6 to 10 under option 1 and rows 8
        ' to 12 under option 2.
        prdGrf.DrawString(WelbeRa.Notes(18 - 1), New Font(str_style, str_size3), Brushes.Black, pos_x_note1 + Note_s2, pos_y_note1 + Note_c * Note_s1)
        Note_c = Note_c + 1
        prdGrf.DrawString(WelbeRa.Notes(19 - 1), New Font(str_style, str_size3), Brushes.Black, pos_x_note1 + Note_s2, pos_y_note1 + Note_c * Note_s1)
        Note_c = Note_c + 1
        prdGrf.DrawString(WelbeRa.Notes(20 - 1), New Font(str_style, str_size3), Brushes.Black, pos_x_note1 + Note_s2, pos_y_note1 + Note_c * Note_s1)
        Note_c = Note_c + 1
        ' Notes(27) and Notes(28) close the list; 28 is the highest index read from Notes.
        prdGrf.DrawString(WelbeRa.Notes(28 - 1), New Font(str_style, str_size3), Brushes.Black, pos_x_note1 + Note_s2, pos_y_note1 + Note_c * Note_s1)
        Note_c = Note_c + 1
        prdGrf.DrawString(WelbeRa.Notes(29 - 1), New Font(str_style, str_size3), Brushes.Black, pos_x_note1 + Note_s2, pos_y_note1 + Note_c * Note_s1)
        Note_c = Note_c + 1

        Dim Clip_height As Single = ((pos_y_note1 + Note_c * Note_s1))

        ' Width comes from Clip_width (1030) and height from the bottom of the last note row. For
        ' option 1 the notes take 11 rows, so Clip_height = 1240 + 11 × 20 = 1460. Option 2 adds two
        ' rows, giving 1500. The widest content is the option 2 peak table ending at x 980, which
        ' sits inside the 1030 width.
        ClipPictureBox.Size = New Size(CInt(Clip_width), CInt(Clip_height))
        ' Disposing the Graphics releases only the drawing surface; the bitmap stays valid. It is
        ' handed to the box on the next line, so it has to stay alive while the box shows it.
        prdGrf.Dispose()
        ' prdBrush and prdRg were used only for the white fill and are released here; the bitmap
        ' does not depend on them.
        prdBrush.Dispose()
        prdRg.Dispose()
        ' The previous image is taken before the swap so it can be released after the box has
        ' moved to the new bitmap. Releasing it first would leave the box holding a disposed
        ' image.
        Dim oldImage As Image = ClipPictureBox.Image
        ClipPictureBox.Image = prdPictureBox
        ' The identity check keeps the new bitmap alive if the same object was already in the box.
        ' On the first call the box has no image, so nothing is disposed.
        If oldImage IsNot Nothing AndAlso oldImage IsNot prdPictureBox Then oldImage.Dispose()
        ' The fonts and pens created inline above are no longer referenced; release their native
        ' objects now instead of letting them pile up across renders.
        GC.Collect()
        GC.WaitForPendingFinalizers()

    End Sub

End Class
