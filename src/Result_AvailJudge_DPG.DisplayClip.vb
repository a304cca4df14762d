Partial Public Class Result_AvailJudge_DPG
    Inherits Form

#Region "JudgeResults_display"
    ''' <summary>
    ''' Builds the whole result sheet in an off-screen bitmap and then shows it in ClipPictureBox.
    ''' Every position is a fixed pixel offset from x1 and y1, so the tables, the peak coefficient
    ''' table, the two images and the notes only line up while the widths and heights declared below
    ''' keep their present values. The bitmap takes its size from AvailJudgePictureBox,
    ''' ClipPictureBox is resized at the end to x0 by the height of the last note line, and nothing
    ''' drawn outside the bitmap can appear.
    ''' </summary>
    Private Sub Result_display_Clip()

        ' notes_Flag must be cleared before the five glass entries are drawn. Any entry with
        ' Num_glass = 1 sets it to 1, and it alone decides whether Notes(16) is printed at the
        ' end, so a value left from an earlier call would add that note to a sheet with no double
        ' glazing.
        notes_Flag = 0

        ' All drawing goes into this bitmap. It becomes ClipPictureBox.Image only after every
        ' element is drawn, so a half-built sheet is not put on screen.
        Dim disp As New Bitmap(AvailJudgePictureBox.Width, AvailJudgePictureBox.Height)
        ' All later drawing goes through g into disp, and g is released only after the last note
        ' line is drawn. No smoothing or text rendering hint is set, so lines and text keep the
        ' Graphics defaults. Every cell position below is a plain pixel count, so the sheet looks
        ' the same whatever size AvailJudgePictureBox has, as long as it is large enough.
        Dim g As Graphics = Graphics.FromImage(disp)

        'メモリに描画
        '全てを含む領域を取得
        Dim rec As Rectangle = New Rectangle(0, 0, AvailJudgePictureBox.Width, AvailJudgePictureBox.Height)
        'Regionオブジェクトを作成
        Dim myReg As New Region(rec)
        'ブラシの作成(白で塗る)
        Dim myBrush As New SolidBrush(Color.FromArgb(255, 255, 255, 255))
        'Regionを白で塗る
        g.FillRegion(myBrush, myReg)

        'フォーマットの設定
        stringFormat1.Alignment = StringAlignment.Center
        ' With both alignments centred, every DrawString call that passes stringFormat1 treats its
        ' point as the middle of the text. That is why cell positions below are written as the
        ' mean of two grid lines, for example (pitem_l00 + pitem_l01) / 2 = (10 + 40) / 2 = 25 for
        ' the No. column. Calls without a format use the point as the top-left corner instead.
        stringFormat1.LineAlignment = StringAlignment.Center
        stringFormat2.Alignment = StringAlignment.Center

        ' fsize1 is the 10 point size used for the title, every label and value of the first
        ' table, and every heading and value of the second and third tables. Each Font is built
        ' from fstyle2 and this size at the call that uses it. Changing the size changes every
        ' text but moves no grid line, so longer text may then cross the fixed cell borders.
        Dim fsize1 As Single = 10 '文字の大きさ
        ' fsize1v is read in one place only: the roughness category value in row 10 of the first
        ' table, in the branch for Sodo_No = 1.
        Dim fsize1v As Single = 8.5 '文字の大きさ(小)
        ' fsize2 is used for the notes block only, both the three group headings and every Notes
        ' element. At 8 pt a line fits well inside the 20 px note row, so rows do not touch.
        Dim fsize2 As Single = 8 '注釈の文字の大きさ
        ' fstyle2 is the family name given to every Font in the sheet. The Font constructor falls
        ' back to a default family when the named one is not installed. Text widths then change
        ' while every position stays fixed, and centred texts may spread across their grid lines.
        Dim fstyle2 As String = "MS UI Gothic"
        ' fsize3, My_x2 and My_y2 draw the superscript "2" of the m² and N/m² units as a separate,
        ' smaller string. It sits 4 px right and 3 px up from the unit's centre, or 12 px right
        ' for the longer "[N/m  ]" text. The unit strings carry two spaces to leave room for it.
        Dim fsize3 As Single = 7 '上付き文字の大きさ
        Dim My_x2 As Single = 4 '上付き文字のずらし幅(横)
        Dim My_y2 As Single = -3 '上付き文字のずらし幅(縦)
        Dim fsize4 As Single = 20
        ' x0 is the final width given to ClipPictureBox. The widest element, the option 2 peak
        ' coefficient table, ends at x 980 and so fits inside it.
        Dim x0 As Single = 1030 '表示幅
        ' x1 is the left margin that all three tables start from. pitem_l1, pitem_l00 (through
        ' pgx), pitem_l20 (through w10) and the note column all add to it, and the peak table and
        ' pictures follow through pitem_l12 and pitem_l31. x0 does not include x1, so a larger x1
        ' moves the option 2 peak table's right edge, 980 at x1 = 10, closer to the 1030 px width.
        Dim x1 As Single = 10 '開始位置（横）
        ' y1 is the top margin of the first table, and the rest of the sheet chains from it. The
        ' second table starts from pitem_t12 and the third from calc_t18. The option 1 peak table
        ' starts from pitem_t5 and the option 2 table from y1 + kaiseki_t1. The notes start from
        ' calc_t51. A change to y1 therefore moves everything down, and the final height y_new
        ' grows by the same amount.
        Dim y1 As Single = 0 '開始位置（縦）
        ' Column edges of the first table are pitem_l1 = 10 + 80 = 90, pitem_l2 = 90 + 200 = 290
        ' and pitem_l3 = 290 + 340 = 630.
        Dim kaiseki_hw1 As Single = 80 '項目名の幅
        ' kaiseki_hw2 is the middle column, where the wind condition labels sit from x 90 and
        ' their values begin at x 290. A label wider than 200 px at 10 pt runs into its value. The
        ' longest one here is 建物の高さと軒の高さとの平均H.
        Dim kaiseki_hw2 As Single = 200 '項目名の幅
        Dim kaiseki_hw3 As Single = 340 '値の幅
        ' Rows of the first table are 20 px high and y1 is 0, so pitem_tN is simply N × 20.
        ' pitem_t12, the bottom rule, is at 240. The title sits in row 0, above the first rule.
        Dim kaiseki_h As Single = 20 '行の高さ
        ' The first table draws text without a StringFormat, so the given point is the text's
        ' top-left corner. kaiseki_t moves it 5 px below the rule above the row.
        Dim kaiseki_t As Single = 5 '文字のずらし幅（縦）
        ' pgx shifts only the second table, because pitem_l00 = x1 + pgx and every later pitem_l0N
        ' and pitem_l1N builds on it. DPG_x0 is pitem_l12 + 20, so the peak coefficient table and
        ' the pictures placed at DPG_x0 move with it too.
        Dim pgx As Single = 0 '文字位置(相対)
        ' cell_h3 to cell_h6 are added to x positions below, so they act as column widths of the
        ' second table.
        Dim cell_h1 As Single = 20
        ' cell_h1 (above) is the gap between the first and second tables, and cell_h2 is the
        ' second table's row height. cell_h2 is also the offset that splits an entry's first two
        ' rows into the two glass name lines. Changing it therefore moves the rows and those lines
        ' together, and they stay aligned.
        Dim cell_h2 As Single = 20
        Dim cell_h3 As Single = 30
        Dim cell_h4 As Single = 50
        Dim cell_h5 As Single = 50
        Dim cell_h6 As Single = 50

        ' w1 to w9 continue the second table after cell_h6. w1 alone decides where the outdoor
        ' glass text is centred: (190 + 270) / 2 = 230. w2 and w3 only widen the outdoor block out
        ' to l07. w4 is the gap column and w5 to w7 repeat the pattern for the indoor pane. w8 is
        ' the support point column and w9 the footnote mark area beyond the border.
        Dim w1 As Single = 80
        Dim w2 As Single = 40
        Dim w3 As Single = 80
        Dim w4 As Single = 40
        Dim w5 As Single = 80
        Dim w6 As Single = 40
        Dim w7 As Single = 80
        Dim w8 As Single = 50
        Dim w9 As Single = 40
        ' w10 is 0, so the third table starts at x1 like the others.
        Dim w10 As Single = 0

        ' w11 is the gap between the bottom of the second table and the top of the third. w12 is
        ' the row height of the third table.
        Dim w11 As Single = 20
        Dim w12 As Single = 20
        Dim w13 As Single = 5
        Dim w14 As Single = 5
        ' w15 is the No. column of the third table. w16 to w20, w21 to w25 and w26 to w30 are the
        ' widths of each pressure group, in the order of its headings: design load, hole stress,
        ' edge stress, deflection and verdict. The verdict column is 40 px, the narrowest, so a
        ' wider verdict text spreads past both of its borders.
        Dim w15 As Single = 30
        Dim w16 As Single = 60
        Dim w17 As Single = 60
        Dim w18 As Single = 60
        Dim w19 As Single = 60
        Dim w20 As Single = 40
        Dim w21 As Single = 60
        Dim w22 As Single = 60
        Dim w23 As Single = 60
        Dim w24 As Single = 60
        Dim w25 As Single = 40
        Dim w26 As Single = 60
        Dim w27 As Single = 60
        Dim w28 As Single = 60
        Dim w29 As Single = 60
        Dim w30 As Single = 40

        Dim kaiseki_hwB As Single = 700
        ' kaiseki_t1 is used only by the option 2 peak coefficient table. That table starts at y
        ' 180 and ends at 240, level with the bottom of the first table.
        Dim kaiseki_t1 As Single = 180 'ピーク風力係数の表の開始位置（縦）
        ' pgy_h is the row height of both peak coefficient tables. It also places the pictures:
        ' GlassAbbrW sits 8 rows below DP_y2 in option 1 and 4 rows below in option 2, and the
        ' balcony picture 9 rows above DP_y2. Changing it therefore moves those pictures as well
        ' as the table rows.
        Dim pgy_h As Single = 20 'ピーク風力係数の表の行の高さ
        Dim kaiseki_t2 As Single = 5
        ' cx1 is the first column of the peak coefficient table and cx2 to cx4 are the coefficient
        ' columns. Option 2 draws all four columns at full width. Option 1 narrows cx1 by 40 and
        ' draws its rules only as far as DPG_x3.
        Dim cx1 As Single = 100
        Dim cx2 As Single = 60
        Dim cx3 As Single = 60
        Dim cx4 As Single = 60

        ' DrawImage scales the three images to these sizes whatever their own pixel size, so other
        ' source pictures do not move anything on the sheet.
        Dim img1_w As Integer = 338
        ' img1 sizes the BlindPictureBox picture, drawn only in option 1. img2 sizes the balcony
        ' picture, drawn only in option 2. img3 sizes the GlassAbbrW picture, drawn in both. The
        ' source's aspect ratio is not kept, so a picture with other proportions is stretched to
        ' fit.
        Dim img1_h As Integer = 200
        Dim img2_w As Integer = 292
        Dim img2_h As Integer = 132
        Dim img3_w As Integer = 240
        Dim img3_h As Integer = 360

        ' note_x shifts the notes block right of x1, giving PicY_x = 10 + 0 = 10 for the heading
        ' column.
        Dim note_x As Single = 0
        ' note_t is the gap between the bottom of the third table and the first note row, so the
        ' notes start at calc_t51 + 20 = 1220 + 20 = 1240.
        Dim note_t As Single = 20
        ' Each note row advances 20 px, and the final height of the sheet is counted from this.
        Dim note_h As Single = 20 '注釈の行の高さ
        ' Note text starts 70 px right of its heading, so a heading and the first note of its
        ' group can share a row.
        Dim My_x As Single = 70 '注釈本文のずらし幅

        ' Example: pitem_t4 = 0 + 4 × 20 = 80, the row that carries both 設計荷重 and 建設予定地.
        Dim pitem_t1 As Single = y1 + 1 * kaiseki_h
        ' Rows 1 to 3, from y 20 to 80, hold the part, the support method and the calculation
        ' type. Their text is drawn at pitem_tN + 5; row 1's text, for example, starts at y 25,
        ' just under the 2 px rule at 20.
        Dim pitem_t2 As Single = y1 + 2 * kaiseki_h
        Dim pitem_t3 As Single = y1 + 3 * kaiseki_h
        Dim pitem_t4 As Single = y1 + 4 * kaiseki_h
        Dim pitem_t5 As Single = y1 + 5 * kaiseki_h
        Dim pitem_t6 As Single = y1 + 6 * kaiseki_h
        Dim pitem_t7 As Single = y1 + 7 * kaiseki_h
        Dim pitem_t8 As Single = y1 + 8 * kaiseki_h
        Dim pitem_t9 As Single = y1 + 9 * kaiseki_h
        Dim pitem_t10 As Single = y1 + 10 * kaiseki_h
        Dim pitem_t11 As Single = y1 + 11 * kaiseki_h
        ' pitem_t12 = 240 is only the position of the closing rule. No text row sits below it, and
        ' the second table begins 20 px lower.
        Dim pitem_t12 As Single = y1 + 12 * kaiseki_h

        Dim pitem_l1 As Single = x1 + kaiseki_hw1
        Dim pitem_l2 As Single = pitem_l1 + kaiseki_hw2
        ' pitem_l3 = 630 is where each first-table rule ends. Values are drawn from a point, not
        ' into a rectangle, so text does not wrap or clip at 630. A long location name or return
        ' period string simply runs further right.
        Dim pitem_l3 As Single = pitem_l2 + kaiseki_hw3

        ' Bldg_name is appended directly to the title with no separator.
        g.DrawString("板ガラスの耐風圧検討" + My.Forms.WelbeRa.Bldg_name, New Font(fstyle2, fsize1), Brushes.Black, x1, y1 + kaiseki_t)

        ' Left-column labels start at x1 = 10, the same left edge as the title. For rows 1 to 3
        ' the value goes straight into the middle column at pitem_l1 = 90 and may run on into the
        ' right column, because these rows have no second label.
        g.DrawString("検討部位", New Font(fstyle2, fsize1), Brushes.Black, x1, pitem_t1 + kaiseki_t)
        g.DrawString("支持方法", New Font(fstyle2, fsize1), Brushes.Black, x1, pitem_t2 + kaiseki_t)
        g.DrawString("計算内容", New Font(fstyle2, fsize1), Brushes.Black, x1, pitem_t3 + kaiseki_t)
        ' 設計荷重 sits in the left column at row 4, and the rules for rows 5 to 11 start at pitem_l1.
        ' The label therefore heads all the wind condition rows from row 4 down to row 12.
        g.DrawString("設計荷重", New Font(fstyle2, fsize1), Brushes.Black, x1, pitem_t4 + kaiseki_t)

        ' From row 4 down, labels go in the middle column at pitem_l1 = 90 and values in the right
        ' column at pitem_l2 = 290.
        g.DrawString("建設予定地", New Font(fstyle2, fsize1), Brushes.Black, pitem_l1, pitem_t4 + kaiseki_t)
        ' Each label here pairs with a value drawn further down at the same pitem_tN + 5. The two
        ' draw calls can be moved apart freely, since nothing in between depends on their order.
        g.DrawString("基準風速", New Font(fstyle2, fsize1), Brushes.Black, pitem_l1, pitem_t5 + kaiseki_t)
        g.DrawString("建物の型", New Font(fstyle2, fsize1), Brushes.Black, pitem_l1, pitem_t6 + kaiseki_t)
        g.DrawString("建物の高さと軒の高さとの平均H", New Font(fstyle2, fsize1), Brushes.Black, pitem_l1, pitem_t7 + kaiseki_t)
        g.DrawString("建物の短辺長さb", New Font(fstyle2, fsize1), Brushes.Black, pitem_l1, pitem_t8 + kaiseki_t)
        ' Only option 1 has a long side. Option 2 draws an empty string and any other value draws
        ' nothing, so row 9 stays blank unless the option is 1.
        If My.Forms.WelbeRa.OptSelected_No = 1 Then
            g.DrawString("建物の長辺長さb'", New Font(fstyle2, fsize1), Brushes.Black, pitem_l1, pitem_t9 + kaiseki_t)
        ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then
            g.DrawString("", New Font(fstyle2, fsize1), Brushes.Black, pitem_l1, pitem_t9 + kaiseki_t) '長手はないので空欄
        End If

        ' 地表面粗度区分 and 再現期間 fill rows 10 and 11 for every option; only row 9 depends on
        ' OptSelected_No.
        g.DrawString("地表面粗度区分", New Font(fstyle2, fsize1), Brushes.Black, pitem_l1, pitem_t10 + kaiseki_t)
        g.DrawString("再現期間", New Font(fstyle2, fsize1), Brushes.Black, pitem_l1, pitem_t11 + kaiseki_t)

        ' OptSelected_Name, Siji_Houhou and Cal_Name are indexed directly by the stored selection
        ' numbers. Each number must be a valid index of its array, or the access throws and the
        ' sheet is not finished.
        g.DrawString(My.Forms.WelbeRa.OptSelected_Name(My.Forms.WelbeRa.OptSelected_No), New Font(fstyle2, fsize1), Brushes.Black, pitem_l1, pitem_t1 + kaiseki_t)
        ' Siji_No is read twice on this sheet. Here it indexes Siji_Houhou, and in the second
        ' table the values 1 and 2 switch the size column headings. Both reads use the same stored
        ' number.
        g.DrawString(My.Forms.WelbeRa.Siji_Houhou(My.Forms.WelbeRa.Siji_No), New Font(fstyle2, fsize1), Brushes.Black, pitem_l1, pitem_t2 + kaiseki_t)
        ' Cal_No is used only as an index into Cal_Name here; none of the result values drawn
        ' further down are chosen by it.
        g.DrawString(My.Forms.WelbeRa.Cal_Name(My.Forms.WelbeRa.Cal_No), New Font(fstyle2, fsize1), Brushes.Black, pitem_l1, pitem_t3 + kaiseki_t)
        ' Format applies the pattern held in Format2 to Hi. The same pattern formats Haba and, in
        ' option 1, Haba2, so one change to Format2 changes all three lengths on the sheet.
        Dim dis_Hi As String = Format(My.Forms.WelbeRa.Hi, My.Forms.WelbeRa.Format2)
        Dim dis_Haba As String = Format(My.Forms.WelbeRa.Haba, My.Forms.WelbeRa.Format2)
        ' The location name is shown only when V0_set_Flag is True, and a dash otherwise. The base
        ' wind speed on the next row is printed either way.
        If My.Forms.WelbeRa.V0_set_Flag = True Then
            ' The prefecture and city strings are joined with one space into a single value at
            ' pitem_l2 = 290. They are read only when V0_set_Flag is True.
            g.DrawString(My.Forms.WelbeRa.disp_pref + " " + My.Forms.WelbeRa.disp_city, New Font(fstyle2, fsize1), Brushes.Black, pitem_l2, pitem_t4 + kaiseki_t)
        Else
            ' The dash fills the location cell when no location was set, so row 4 never shows a
            ' blank value.
            g.DrawString("-", New Font(fstyle2, fsize1), Brushes.Black, pitem_l2, pitem_t4 + kaiseki_t)
        End If
        ' V0 is joined with & and so shown with its default string conversion, not through Format2
        ' as the height and widths are.
        g.DrawString(My.Forms.WelbeRa.V0 & "  [m/sec]", New Font(fstyle2, fsize1), Brushes.Black, pitem_l2, pitem_t5 + kaiseki_t)
        ' Tmono_No must be a valid index of Tmono_Name.
        g.DrawString(My.Forms.WelbeRa.Tmono_Name(My.Forms.WelbeRa.Tmono_No), New Font(fstyle2, fsize1), Brushes.Black, pitem_l2, pitem_t6 + kaiseki_t)
        ' Hi and Haba are given in metres, with two spaces before the unit, while the second table
        ' gives glass sizes in millimetres.
        g.DrawString(dis_Hi & "  [m]", New Font(fstyle2, fsize1), Brushes.Black, pitem_l2, pitem_t7 + kaiseki_t)
        g.DrawString(dis_Haba & "  [m]", New Font(fstyle2, fsize1), Brushes.Black, pitem_l2, pitem_t8 + kaiseki_t)

        ' dis_Haba2 receives a value only in the option 1 branch, and it is read only there.
        Dim dis_Haba2 As String
        If My.Forms.WelbeRa.OptSelected_No = 1 Then
            ' Haba2 is formatted only for option 1, because only that option shows the long side.
            dis_Haba2 = Format(My.Forms.WelbeRa.Haba2, My.Forms.WelbeRa.Format2)
            g.DrawString(dis_Haba2 & "  [m]", New Font(fstyle2, fsize1), Brushes.Black, pitem_l2, pitem_t9 + kaiseki_t)
        ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then
            g.DrawString("", New Font(fstyle2, fsize1), Brushes.Black, pitem_l2, pitem_t9 + kaiseki_t)
        End If

        ' Only roughness category 1 uses the smaller 8.5 pt font; every other category uses 10 pt.
        If My.Forms.WelbeRa.Sodo_No = 1 Then
            ' Sodo_No indexes Sodo_Name in both branches, so it must lie within that array's
            ' bounds whichever font size is chosen.
            g.DrawString(My.Forms.WelbeRa.Sodo_Name(My.Forms.WelbeRa.Sodo_No), New Font(fstyle2, fsize1v), Brushes.Black, pitem_l2, pitem_t10 + kaiseki_t)
        Else
            g.DrawString(My.Forms.WelbeRa.Sodo_Name(My.Forms.WelbeRa.Sodo_No), New Font(fstyle2, fsize1), Brushes.Black, pitem_l2, pitem_t10 + kaiseki_t)
        End If
        ' With RepPer_Flag True, the return period is looked up by Sai_No in Sai_Name; otherwise
        ' the free text in sai_dir is shown.
        If My.Forms.WelbeRa.RepPer_Flag = True Then
            ' In this branch Sai_No must be a valid index of Sai_Name and sai_dir is not read. The
            ' other branch shows sai_dir unchanged and never reads Sai_No.
            g.DrawString(My.Forms.WelbeRa.Sai_Name(My.Forms.WelbeRa.Sai_No), New Font(fstyle2, fsize1), Brushes.Black, pitem_l2, pitem_t11 + kaiseki_t)
        Else
            g.DrawString(My.Forms.WelbeRa.sai_dir, New Font(fstyle2, fsize1), Brushes.Black, pitem_l2, pitem_t11 + kaiseki_t)
        End If

        '最初の罫線
        g.DrawLine(New Pen(Color.Black, 2), x1, pitem_t1, pitem_l3, pitem_t1)
        ' Rows 1, 2 and 3 are divided by rules that run the full width from x1, because each of
        ' these rows has its own label in the left column.
        g.DrawLine(New Pen(Color.Black), x1, pitem_t2, pitem_l3, pitem_t2)
        g.DrawLine(New Pen(Color.Black), x1, pitem_t3, pitem_l3, pitem_t3)
        ' The 2 px lines at pitem_t1, pitem_t4 and pitem_t12 frame the block of part, support and
        ' calculation rows and the block of wind conditions. Every other rule is 1 px, and the
        ' first table has no vertical rules.
        g.DrawLine(New Pen(Color.Black, 2), x1, pitem_t4, pitem_l3, pitem_t4)

        ' These rules start at pitem_l1 rather than x1, leaving the left column open from row 4
        ' down to row 12.
        g.DrawLine(New Pen(Color.Black), pitem_l1, pitem_t5, pitem_l3, pitem_t5)
        g.DrawLine(New Pen(Color.Black), pitem_l1, pitem_t6, pitem_l3, pitem_t6)
        g.DrawLine(New Pen(Color.Black), pitem_l1, pitem_t7, pitem_l3, pitem_t7)
        g.DrawLine(New Pen(Color.Black), pitem_l1, pitem_t8, pitem_l3, pitem_t8)
        g.DrawLine(New Pen(Color.Black), pitem_l1, pitem_t9, pitem_l3, pitem_t9)
        g.DrawLine(New Pen(Color.Black), pitem_l1, pitem_t10, pitem_l3, pitem_t10)
        g.DrawLine(New Pen(Color.Black), pitem_l1, pitem_t11, pitem_l3, pitem_t11)

        ' The closing 2 px rule at pitem_t12 = 240 also closes the left column left open from row
        ' 4. 設計荷重 therefore reads as one tall cell from 80 to 240.
        g.DrawLine(New Pen(Color.Black, 2), x1, pitem_t12, pitem_l3, pitem_t12)

        '２つ目の表
        Dim calc_t0 As Single = pitem_t12 + cell_h1
        ' The second table starts one 20 px row below the first, at calc_t0 = 260, so calc_tN =
        ' 260 + 20N. Rows 0 to 2 are the header and each glass entry takes three rows: entry 1
        ' spans calc_t3 to calc_t6 (320 to 380) and entry 5 ends at calc_t18 = 620. Only the row
        ' lines in use are declared.
        Dim calc_t1 As Single = calc_t0 + 1 * cell_h2
        Dim calc_t2 As Single = calc_t0 + 2 * cell_h2
        Dim calc_t3 As Single = calc_t0 + 3 * cell_h2
        ' calc_t5, calc_t8, calc_t11, calc_t14 and calc_t17 mark the top of the third row of each
        ' entry, where the glass thickness and the air value go. The first two rows of an entry
        ' are split by adding cell_h2 to its top line. That is why lines such as calc_t4 and
        ' calc_t7 are never needed.
        Dim calc_t5 As Single = calc_t0 + 5 * cell_h2
        Dim calc_t6 As Single = calc_t0 + 6 * cell_h2
        Dim calc_t8 As Single = calc_t0 + 8 * cell_h2
        Dim calc_t9 As Single = calc_t0 + 9 * cell_h2
        Dim calc_t11 As Single = calc_t0 + 11 * cell_h2
        Dim calc_t12 As Single = calc_t0 + 12 * cell_h2
        Dim calc_t14 As Single = calc_t0 + 14 * cell_h2
        Dim calc_t15 As Single = calc_t0 + 15 * cell_h2
        Dim calc_t17 As Single = calc_t0 + 17 * cell_h2
        Dim calc_t18 As Single = calc_t0 + 18 * cell_h2

        ' Column edges of the second table: l00 = 10, l01 = 40, l02 = 90, l03 = 140, l04 = 190,
        ' l05 = 270, l06 = 310, l07 = 390, l08 = 430, l09 = 510, l10 = 550, l11 = 630, l12 = 680,
        ' l13 = 720. Outdoor glass uses l04 to l07, the gap column l07 to l08, and indoor glass
        ' l08 to l11. l05, l06, l09 and l10 carry no rules and serve only to place text.
        Dim pitem_l00 As Single = x1 + pgx '一番左からの距離
        Dim pitem_l01 As Single = pitem_l00 + cell_h3
        Dim pitem_l02 As Single = pitem_l01 + cell_h4
        Dim pitem_l03 As Single = pitem_l02 + cell_h5
        Dim pitem_l04 As Single = pitem_l03 + cell_h6
        Dim pitem_l05 As Single = pitem_l04 + w1
        Dim pitem_l06 As Single = pitem_l05 + w2
        Dim pitem_l07 As Single = pitem_l06 + w3
        Dim pitem_l08 As Single = pitem_l07 + w4
        Dim pitem_l09 As Single = pitem_l08 + w5
        Dim pitem_l10 As Single = pitem_l09 + w6
        Dim pitem_l11 As Single = pitem_l10 + w7
        Dim pitem_l12 As Single = pitem_l11 + w8
        ' pitem_l13 lies past the right border at pitem_l12, so the footnote marks drawn between
        ' l12 and l13 sit outside the ruled table.
        Dim pitem_l13 As Single = pitem_l12 + w9

        ' No. is centred over all three header rows, at y (260 + 320) / 2 = 290, because the No.
        ' column has no rules at calc_t1 or calc_t2.
        g.DrawString("No.", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l00 + pitem_l01) / 2, (calc_t0 + calc_t3) / 2, stringFormat1)
        ' Entry numbers sit in the middle of each three-row block: entry 1 at (320 + 380) / 2 =
        ' 350, then 410, 470, 530 and 590 for entries 2 to 5.
        g.DrawString("1", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l00 + pitem_l01) / 2, (calc_t3 + calc_t6) / 2, stringFormat1)
        g.DrawString("2", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l00 + pitem_l01) / 2, (calc_t6 + calc_t9) / 2, stringFormat1)
        g.DrawString("3", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l00 + pitem_l01) / 2, (calc_t9 + calc_t12) / 2, stringFormat1)
        g.DrawString("4", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l00 + pitem_l01) / 2, (calc_t12 + calc_t15) / 2, stringFormat1)
        g.DrawString("5", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l00 + pitem_l01) / 2, (calc_t15 + calc_t18) / 2, stringFormat1)

        ' ガラス寸法 spans the three size columns in header row 0, centred at x (40 + 190) / 2 = 115
        ' and y (260 + 280) / 2 = 270.
        g.DrawString("ガラス寸法", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l01 + pitem_l04) / 2, (calc_t0 + calc_t1) / 2, stringFormat1)

        ' Support methods 1 and 2 label the size columns as free edge and supported edge; every
        ' other method labels them width and height. The values below come from the same K_G_Size
        ' elements either way.
        If My.Forms.WelbeRa.Siji_No = 1 Or My.Forms.WelbeRa.Siji_No = 2 Then
            g.DrawString("フリー辺", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l01 + pitem_l02) / 2, (calc_t1 + calc_t2) / 2, stringFormat1)
            g.DrawString("支持辺", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l02 + pitem_l03) / 2, (calc_t1 + calc_t2) / 2, stringFormat1)
        Else
            g.DrawString("幅", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l01 + pitem_l02) / 2, (calc_t1 + calc_t2) / 2, stringFormat1)
            g.DrawString("高さ", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l02 + pitem_l03) / 2, (calc_t1 + calc_t2) / 2, stringFormat1)
        End If

        ' 面積 heads the l03 to l04 column, centred at x 165. The unit below it is square metres,
        ' which is why each entry divides its third size value down before showing it.
        g.DrawString("面積", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l03 + pitem_l04) / 2, (calc_t1 + calc_t2) / 2, stringFormat1)
        ' The units row is calc_t2 to calc_t3, with its centre at y 310. Width and height are
        ' labelled in millimetres and are drawn as the raw K_G_Size values, with no format
        ' applied.
        g.DrawString("[mm]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l01 + pitem_l02) / 2, (calc_t2 + calc_t3) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l02 + pitem_l03) / 2, (calc_t2 + calc_t3) / 2, stringFormat1)
        g.DrawString("[m  ]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l03 + pitem_l04) / 2, (calc_t2 + calc_t3) / 2, stringFormat1)

        ' The superscript goes at (140 + 190) / 2 + 4 = 169, 3 px above the row centre, filling
        ' the gap left in "[m  ]".
        g.DrawString("2", New Font(fstyle2, fsize3), Brushes.Black, (pitem_l03 + pitem_l04) / 2 + My_x2, (calc_t2 + calc_t3) / 2 + My_y2, stringFormat1)

        ' ガラス構成 is centred across the whole composition block, l04 to l11, at x (190 + 630) / 2 =
        ' 410. Its explanation line sits in the next row at the same x.
        g.DrawString("ガラス構成", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l11) / 2, (calc_t0 + calc_t1) / 2, stringFormat1)
        g.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l11) / 2, (calc_t1 + calc_t2) / 2, stringFormat1)

        ' The three sub-headings split the composition block: 室外側 at x (190 + 390) / 2 = 290, the
        ' dash for the gap column at 410, and 室内側 at (430 + 630) / 2 = 530. Each entry's glass
        ' text sits left of these centres, at 230 and 470, because it is centred on l04 to l05 and
        ' l08 to l09 only.
        g.DrawString("室外側", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l07) / 2, (calc_t2 + calc_t3) / 2, stringFormat1)
        g.DrawString("－", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l07 + pitem_l08) / 2, (calc_t2 + calc_t3) / 2, stringFormat1)
        g.DrawString("室内側", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l08 + pitem_l11) / 2, (calc_t2 + calc_t3) / 2, stringFormat1)

        ' 支持, 点数 and [点] take one header row each in the l11 to l12 column, at x 655 and at y 270,
        ' 290 and 310.
        g.DrawString("支持", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l11 + pitem_l12) / 2, (calc_t0 + calc_t1) / 2, stringFormat1)
        g.DrawString("点数", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l11 + pitem_l12) / 2, (calc_t1 + calc_t2) / 2, stringFormat1)
        g.DrawString("[点]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l11 + pitem_l12) / 2, (calc_t2 + calc_t3) / 2, stringFormat1)

        ' Each of the next five blocks fills one entry of the second table. k selects the entry, 0
        ' to 4, and i stays 0 in every array index. An entry whose Calc_Flag is not 1 keeps only
        ' its row number and grid.
        i = 0
        j = 0
        k = 0
        If My.Forms.WelbeRa.Calc_Flag(i, k) = 1 Then
            ' The first two size values are drawn as stored, with no format string, at x 65 and x
            ' 115. Both sit at the entry's middle y, (320 + 380) / 2 = 350 for entry 1.
            g.DrawString(My.Forms.WelbeRa.K_G_Size(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l01 + pitem_l02) / 2, (calc_t3 + calc_t6) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.K_G_Size(i, k, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l02 + pitem_l03) / 2, (calc_t3 + calc_t6) / 2, stringFormat1)
            ' The third size value is divided by 1,000,000 to show it in the square metres the
            ' header names. For example, 3,000,000 becomes 3, then formatted with Format3.
            g.DrawString(Format(My.Forms.WelbeRa.K_G_Size(i, k, 2) / 1000000, My.Forms.WelbeRa.Format3), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l03 + pitem_l04) / 2, (calc_t3 + calc_t6) / 2, stringFormat1)
            ' Num_glass 0 fills only the outdoor column, and 1 also fills the gap and indoor
            ' columns. Any other value leaves the composition cells empty, while sizes and support
            ' points are still drawn.
            If My.Forms.WelbeRa.Num_glass(i, k) = 0 Then
                ' The three lines of a composition cell stack within the entry's three rows. For
                ' entry 1 the first name line is at (320 + 360 − 20) / 2 = 330, the second at (320
                ' + 20 + 360) / 2 = 350, and the thickness at (360 + 380) / 2 = 370.
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t3 + calc_t5 - cell_h2) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t3 + cell_h2 + calc_t5) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t5 + calc_t6) / 2, stringFormat1) 'ガラス厚
            End If
            If My.Forms.WelbeRa.Num_glass(i, k) = 1 Then '複層の場合
                ' Any double glazed entry turns on Notes(16) in the notes block.
                notes_Flag = 1
                ' The double glazed case first repeats the three outdoor lines of the single
                ' glazed case with the same indices, then fills the gap and indoor columns.
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t3 + calc_t5 - cell_h2) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t3 + cell_h2 + calc_t5) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t5 + calc_t6) / 2, stringFormat1) 'ガラス厚
                ' The gap code goes on the first line of the gap column, at x (390 + 430) / 2 =
                ' 410, level with the first glass name line.
                g.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l07 + pitem_l08) / 2, (calc_t3 + calc_t5 - cell_h2) / 2, stringFormat1) '中空層
                ' Only gap code "A" has its K_G_Air_m value drawn beneath it.
                If My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    ' K_G_Air_m goes in the third row of the gap column, level with the glass
                    ' thicknesses, at y (360 + 380) / 2 = 370 for entry 1.
                    g.DrawString(My.Forms.WelbeRa.K_G_Air_m(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l07 + pitem_l08) / 2, (calc_t5 + calc_t6) / 2, stringFormat1)
                End If
                ' The indoor pane reads index 1 of the third dimension where the outdoor pane
                ' reads 0. It is centred at x (430 + 510) / 2 = 470 and uses the same three y
                ' positions.
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l08 + pitem_l09) / 2, (calc_t3 + calc_t5 - cell_h2) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l08 + pitem_l09) / 2, (calc_t3 + cell_h2 + calc_t5) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l08 + pitem_l09) / 2, (calc_t5 + calc_t6) / 2, stringFormat1) 'ガラス厚
            End If
            ' K_G_Siji holds an index into Plan_Siji_Name and must lie within its bounds.
            g.DrawString(My.Forms.WelbeRa.Plan_Siji_Name(My.Forms.WelbeRa.K_G_Siji(i, k)), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l11 + pitem_l12) / 2, (calc_t3 + calc_t6) / 2, stringFormat1)
            ' The footnote mark depends only on the first gap code, so it is also checked for
            ' single glazed entries. "A" draws "*1*2", "L" draws "*1", and any other value draws
            ' no mark.
            If My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                ' For entry 1 the mark is centred at x (680 + 720) / 2 = 700 and y 350.
                g.DrawString("*1*2", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l12 + pitem_l13) / 2, (calc_t3 + calc_t6) / 2, stringFormat1)
            ElseIf My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                g.DrawString("*1", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l12 + pitem_l13) / 2, (calc_t3 + calc_t6) / 2, stringFormat1)
            End If
        End If

        ' Entry 2 uses the same layout as entry 1, three rows lower: calc_t6 to calc_t9, 380 to
        ' 440.
        i = 0
        j = 0
        k = 1
        If My.Forms.WelbeRa.Calc_Flag(i, k) = 1 Then
            ' Entry 2's sizes, support points and footnote mark are all centred at y (380 + 440) /
            ' 2 = 410.
            g.DrawString(My.Forms.WelbeRa.K_G_Size(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l01 + pitem_l02) / 2, (calc_t6 + calc_t9) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.K_G_Size(i, k, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l02 + pitem_l03) / 2, (calc_t6 + calc_t9) / 2, stringFormat1)
            g.DrawString(Format(My.Forms.WelbeRa.K_G_Size(i, k, 2) / 1000000, My.Forms.WelbeRa.Format3), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l03 + pitem_l04) / 2, (calc_t6 + calc_t9) / 2, stringFormat1)
            If My.Forms.WelbeRa.Num_glass(i, k) = 0 Then
                ' For entry 2 the name lines come out at (380 + 420 − 20) / 2 = 390 and (380 + 20
                ' + 420) / 2 = 410, and the thickness at (420 + 440) / 2 = 430.
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t6 + calc_t8 - cell_h2) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t6 + cell_h2 + calc_t8) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t8 + calc_t9) / 2, stringFormat1) 'ガラス厚
            End If
            If My.Forms.WelbeRa.Num_glass(i, k) = 1 Then '複層の場合
                notes_Flag = 1
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t6 + calc_t8 - cell_h2) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t6 + cell_h2 + calc_t8) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t8 + calc_t9) / 2, stringFormat1) 'ガラス厚
                ' For entry 2 the gap code appears at (410, 390) and, for code "A", the air value
                ' at (410, 430).
                g.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l07 + pitem_l08) / 2, (calc_t6 + calc_t8 - cell_h2) / 2, stringFormat1) '中空層
                If My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    g.DrawString(My.Forms.WelbeRa.K_G_Air_m(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l07 + pitem_l08) / 2, (calc_t8 + calc_t9) / 2, stringFormat1)
                End If
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l08 + pitem_l09) / 2, (calc_t6 + calc_t8 - cell_h2) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l08 + pitem_l09) / 2, (calc_t6 + cell_h2 + calc_t8) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l08 + pitem_l09) / 2, (calc_t8 + calc_t9) / 2, stringFormat1) 'ガラス厚
            End If
            g.DrawString(My.Forms.WelbeRa.Plan_Siji_Name(My.Forms.WelbeRa.K_G_Siji(i, k)), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l11 + pitem_l12) / 2, (calc_t6 + calc_t9) / 2, stringFormat1)
            If My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                g.DrawString("*1*2", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l12 + pitem_l13) / 2, (calc_t6 + calc_t9) / 2, stringFormat1)
            ElseIf My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                g.DrawString("*1", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l12 + pitem_l13) / 2, (calc_t6 + calc_t9) / 2, stringFormat1)
            End If
        End If

        ' Entry 3 uses the same layout between calc_t9 and calc_t12, 440 to 500.
        i = 0
        j = 0
        k = 2
        If My.Forms.WelbeRa.Calc_Flag(i, k) = 1 Then
            ' Entry 3's sizes, support points and footnote mark are all centred at y (440 + 500) /
            ' 2 = 470.
            g.DrawString(My.Forms.WelbeRa.K_G_Size(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l01 + pitem_l02) / 2, (calc_t9 + calc_t12) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.K_G_Size(i, k, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l02 + pitem_l03) / 2, (calc_t9 + calc_t12) / 2, stringFormat1)
            g.DrawString(Format(My.Forms.WelbeRa.K_G_Size(i, k, 2) / 1000000, My.Forms.WelbeRa.Format3), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l03 + pitem_l04) / 2, (calc_t9 + calc_t12) / 2, stringFormat1)
            If My.Forms.WelbeRa.Num_glass(i, k) = 0 Then
                ' For entry 3 the name lines fall at (440 + 480 − 20) / 2 = 450 and (440 + 20 +
                ' 480) / 2 = 470, and the thickness at (480 + 500) / 2 = 490.
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t9 + calc_t11 - cell_h2) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t9 + cell_h2 + calc_t11) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t11 + calc_t12) / 2, stringFormat1) 'ガラス厚
            End If
            If My.Forms.WelbeRa.Num_glass(i, k) = 1 Then '複層の場合
                notes_Flag = 1
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t9 + calc_t11 - cell_h2) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t9 + cell_h2 + calc_t11) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t11 + calc_t12) / 2, stringFormat1) 'ガラス厚
                ' For entry 3 the gap code goes at y 450 and, for code "A", the air value at y
                ' 490.
                g.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l07 + pitem_l08) / 2, (calc_t9 + calc_t11 - cell_h2) / 2, stringFormat1) '中空層
                If My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    g.DrawString(My.Forms.WelbeRa.K_G_Air_m(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l07 + pitem_l08) / 2, (calc_t11 + calc_t12) / 2, stringFormat1)
                End If
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l08 + pitem_l09) / 2, (calc_t9 + calc_t11 - cell_h2) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l08 + pitem_l09) / 2, (calc_t9 + cell_h2 + calc_t11) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l08 + pitem_l09) / 2, (calc_t11 + calc_t12) / 2, stringFormat1) 'ガラス厚
            End If
            g.DrawString(My.Forms.WelbeRa.Plan_Siji_Name(My.Forms.WelbeRa.K_G_Siji(i, k)), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l11 + pitem_l12) / 2, (calc_t9 + calc_t12) / 2, stringFormat1)
            If My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                g.DrawString("*1*2", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l12 + pitem_l13) / 2, (calc_t9 + calc_t12) / 2, stringFormat1)
            ElseIf My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                g.DrawString("*1", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l12 + pitem_l13) / 2, (calc_t9 + calc_t12) / 2, stringFormat1)
            End If
        End If

        ' Entry 4 uses the same layout between calc_t12 and calc_t15, 500 to 560.
        i = 0
        j = 0
        k = 3
        If My.Forms.WelbeRa.Calc_Flag(i, k) = 1 Then
            ' Entry 4's sizes, support points and footnote mark are all centred at y (500 + 560) /
            ' 2 = 530.
            g.DrawString(My.Forms.WelbeRa.K_G_Size(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l01 + pitem_l02) / 2, (calc_t12 + calc_t15) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.K_G_Size(i, k, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l02 + pitem_l03) / 2, (calc_t12 + calc_t15) / 2, stringFormat1)
            g.DrawString(Format(My.Forms.WelbeRa.K_G_Size(i, k, 2) / 1000000, My.Forms.WelbeRa.Format3), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l03 + pitem_l04) / 2, (calc_t12 + calc_t15) / 2, stringFormat1)
            If My.Forms.WelbeRa.Num_glass(i, k) = 0 Then
                ' For entry 4 the name lines fall at (500 + 540 − 20) / 2 = 510 and (500 + 20 +
                ' 540) / 2 = 530, and the thickness at (540 + 560) / 2 = 550.
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t12 + calc_t14 - cell_h2) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t12 + cell_h2 + calc_t14) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t14 + calc_t15) / 2, stringFormat1) 'ガラス厚
            End If
            If My.Forms.WelbeRa.Num_glass(i, k) = 1 Then '複層の場合
                notes_Flag = 1
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t12 + calc_t14 - cell_h2) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t12 + cell_h2 + calc_t14) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t14 + calc_t15) / 2, stringFormat1) 'ガラス厚
                ' For entry 4 the gap code goes at y 510 and, for code "A", the air value at y
                ' 550.
                g.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l07 + pitem_l08) / 2, (calc_t12 + calc_t14 - cell_h2) / 2, stringFormat1) '中空層
                If My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    g.DrawString(My.Forms.WelbeRa.K_G_Air_m(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l07 + pitem_l08) / 2, (calc_t14 + calc_t15) / 2, stringFormat1)
                End If
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l08 + pitem_l09) / 2, (calc_t12 + calc_t14 - cell_h2) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l08 + pitem_l09) / 2, (calc_t12 + cell_h2 + calc_t14) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l08 + pitem_l09) / 2, (calc_t14 + calc_t15) / 2, stringFormat1) 'ガラス厚
            End If
            g.DrawString(My.Forms.WelbeRa.Plan_Siji_Name(My.Forms.WelbeRa.K_G_Siji(i, k)), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l11 + pitem_l12) / 2, (calc_t12 + calc_t15) / 2, stringFormat1)
            If My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                g.DrawString("*1*2", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l12 + pitem_l13) / 2, (calc_t12 + calc_t15) / 2, stringFormat1)
            ElseIf My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                g.DrawString("*1", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l12 + pitem_l13) / 2, (calc_t12 + calc_t15) / 2, stringFormat1)
            End If
        End If

        ' Entry 5 uses the same layout between calc_t15 and calc_t18, 560 to 620, the bottom of
        ' the table.
        i = 0
        j = 0
        k = 4
        If My.Forms.WelbeRa.Calc_Flag(i, k) = 1 Then
            ' Entry 5's sizes, support points and footnote mark are all centred at y (560 + 620) /
            ' 2 = 590.
            g.DrawString(My.Forms.WelbeRa.K_G_Size(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l01 + pitem_l02) / 2, (calc_t15 + calc_t18) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.K_G_Size(i, k, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l02 + pitem_l03) / 2, (calc_t15 + calc_t18) / 2, stringFormat1)
            g.DrawString(Format(My.Forms.WelbeRa.K_G_Size(i, k, 2) / 1000000, My.Forms.WelbeRa.Format3), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l03 + pitem_l04) / 2, (calc_t15 + calc_t18) / 2, stringFormat1)
            If My.Forms.WelbeRa.Num_glass(i, k) = 0 Then
                ' For entry 5 the name lines fall at (560 + 600 − 20) / 2 = 570 and (560 + 20 +
                ' 600) / 2 = 590, and the thickness at (600 + 620) / 2 = 610, the last text row
                ' above the bottom rule at 620.
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t15 + calc_t17 - cell_h2) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t15 + cell_h2 + calc_t17) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t17 + calc_t18) / 2, stringFormat1) 'ガラス厚
            End If
            If My.Forms.WelbeRa.Num_glass(i, k) = 1 Then '複層の場合
                notes_Flag = 1
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t15 + calc_t17 - cell_h2) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 0, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t15 + cell_h2 + calc_t17) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l04 + pitem_l05) / 2, (calc_t17 + calc_t18) / 2, stringFormat1) 'ガラス厚
                ' For entry 5 the gap code goes at y 570 and, for code "A", the air value at y
                ' 610.
                g.DrawString(My.Forms.WelbeRa.disp_G_G_gap(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l07 + pitem_l08) / 2, (calc_t15 + calc_t17 - cell_h2) / 2, stringFormat1) '中空層
                If My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    g.DrawString(My.Forms.WelbeRa.K_G_Air_m(i, k, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l07 + pitem_l08) / 2, (calc_t17 + calc_t18) / 2, stringFormat1)
                End If
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l08 + pitem_l09) / 2, (calc_t15 + calc_t17 - cell_h2) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_name2(i, k, 1, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l08 + pitem_l09) / 2, (calc_t15 + cell_h2 + calc_t17) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.disp_G_NomThick(i, k, 1), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l08 + pitem_l09) / 2, (calc_t17 + calc_t18) / 2, stringFormat1) 'ガラス厚
            End If
            g.DrawString(My.Forms.WelbeRa.Plan_Siji_Name(My.Forms.WelbeRa.K_G_Siji(i, k)), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l11 + pitem_l12) / 2, (calc_t15 + calc_t18) / 2, stringFormat1)
            If My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                g.DrawString("*1*2", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l12 + pitem_l13) / 2, (calc_t15 + calc_t18) / 2, stringFormat1)
            ElseIf My.Forms.WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                g.DrawString("*1  ", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l12 + pitem_l13) / 2, (calc_t15 + calc_t18) / 2, stringFormat1)
            End If
        End If

        '２つ目の罫線
        g.DrawLine(New Pen(Color.Black), pitem_l00, calc_t0, pitem_l12, calc_t0)
        ' The calc_t1 rule runs only under the size heading (l01 to l04), and the calc_t2 rule
        ' only under the composition heading (l04 to l11). 支持 and 点数 therefore share one cell in
        ' l11 to l12.
        g.DrawLine(New Pen(Color.Black), pitem_l01, calc_t1, pitem_l04, calc_t1)
        g.DrawLine(New Pen(Color.Black), pitem_l04, calc_t2, pitem_l11, calc_t2)

        ' Row rules run from l00 to l12 and the vertical rules from calc_t0 to calc_t18, so l12 is
        ' the right border.
        g.DrawLine(New Pen(Color.Black), pitem_l00, calc_t3, pitem_l12, calc_t3)
        ' The rules at 380, 440, 500 and 560 mark entry boundaries only. No rule is drawn between
        ' the three rows inside an entry, so its name, second name and thickness lines share one
        ' cell.
        g.DrawLine(New Pen(Color.Black), pitem_l00, calc_t6, pitem_l12, calc_t6)
        g.DrawLine(New Pen(Color.Black), pitem_l00, calc_t9, pitem_l12, calc_t9)
        g.DrawLine(New Pen(Color.Black), pitem_l00, calc_t12, pitem_l12, calc_t12)
        g.DrawLine(New Pen(Color.Black), pitem_l00, calc_t15, pitem_l12, calc_t15)
        g.DrawLine(New Pen(Color.Black), pitem_l00, calc_t18, pitem_l12, calc_t18)

        ' The left border and the l01, l04, l11 and l12 lines run from calc_t0. No., the size
        ' block, the composition block and the support column therefore each have a full-height
        ' edge.
        g.DrawLine(New Pen(Color.Black), pitem_l00, calc_t0, pitem_l00, calc_t18)
        g.DrawLine(New Pen(Color.Black), pitem_l01, calc_t0, pitem_l01, calc_t18)
        ' The lines at l02 and l03 start at calc_t1, so ガラス寸法 spans all three size columns. The
        ' lines at l07 and l08 start at calc_t2, so ガラス構成 and its note span the whole composition
        ' block.
        g.DrawLine(New Pen(Color.Black), pitem_l02, calc_t1, pitem_l02, calc_t18)
        g.DrawLine(New Pen(Color.Black), pitem_l03, calc_t1, pitem_l03, calc_t18)
        g.DrawLine(New Pen(Color.Black), pitem_l04, calc_t0, pitem_l04, calc_t18)
        g.DrawLine(New Pen(Color.Black), pitem_l07, calc_t2, pitem_l07, calc_t18)
        g.DrawLine(New Pen(Color.Black), pitem_l08, calc_t2, pitem_l08, calc_t18)
        g.DrawLine(New Pen(Color.Black), pitem_l11, calc_t0, pitem_l11, calc_t18)
        g.DrawLine(New Pen(Color.Black), pitem_l12, calc_t0, pitem_l12, calc_t18)

        '３つ目の表
        Dim calc_t22 As Single = calc_t18 + w11
        ' The third table begins w11 = 20 below the second, at calc_t22 = 640, with 20 px rows, so
        ' calc_tN = 640 + 20 × (N − 22). Positive pressure uses calc_t22 to calc_t36 (640 to 920):
        ' four header rows, then two rows per entry. One empty row follows, and the negative
        ' pressure block repeats the layout from calc_t37 to calc_t51 (940 to 1220).
        Dim calc_t23 As Single = calc_t22 + 1 * w12
        Dim calc_t24 As Single = calc_t22 + 2 * w12
        Dim calc_t25 As Single = calc_t22 + 3 * w12
        Dim calc_t26 As Single = calc_t22 + 4 * w12
        Dim calc_t27 As Single = calc_t22 + 5 * w12
        Dim calc_t28 As Single = calc_t22 + 6 * w12
        Dim calc_t29 As Single = calc_t22 + 7 * w12
        Dim calc_t30 As Single = calc_t22 + 8 * w12
        Dim calc_t31 As Single = calc_t22 + 9 * w12
        Dim calc_t32 As Single = calc_t22 + 10 * w12
        Dim calc_t33 As Single = calc_t22 + 11 * w12
        Dim calc_t34 As Single = calc_t22 + 12 * w12
        Dim calc_t35 As Single = calc_t22 + 13 * w12
        Dim calc_t36 As Single = calc_t22 + 14 * w12
        Dim calc_t37 As Single = calc_t22 + 15 * w12
        Dim calc_t38 As Single = calc_t22 + 16 * w12
        Dim calc_t39 As Single = calc_t22 + 17 * w12
        Dim calc_t40 As Single = calc_t22 + 18 * w12
        Dim calc_t41 As Single = calc_t22 + 19 * w12
        Dim calc_t42 As Single = calc_t22 + 20 * w12
        Dim calc_t43 As Single = calc_t22 + 21 * w12
        Dim calc_t44 As Single = calc_t22 + 22 * w12
        Dim calc_t45 As Single = calc_t22 + 23 * w12
        Dim calc_t46 As Single = calc_t22 + 24 * w12
        Dim calc_t47 As Single = calc_t22 + 25 * w12
        Dim calc_t48 As Single = calc_t22 + 26 * w12
        Dim calc_t49 As Single = calc_t22 + 27 * w12
        Dim calc_t50 As Single = calc_t22 + 28 * w12
        Dim calc_t51 As Single = calc_t22 + 29 * w12

        ' Column edges are l20 = 10 and l21 = 40, then five columns per pressure group, 60, 60,
        ' 60, 60 and 40 px wide. The groups are l21 to l26 (40 to 320) central, l26 to l31 (320 to
        ' 600) corner or part I, and l31 to l36 (600 to 880) part II. Option 1 uses only the first
        ' two groups and so ends at 600.
        Dim pitem_l20 As Single = x1 + w10 '一番左からの距離
        Dim pitem_l21 As Single = pitem_l20 + w15
        Dim pitem_l22 As Single = pitem_l21 + w16
        Dim pitem_l23 As Single = pitem_l22 + w17
        Dim pitem_l24 As Single = pitem_l23 + w18
        Dim pitem_l25 As Single = pitem_l24 + w19
        Dim pitem_l26 As Single = pitem_l25 + w20
        Dim pitem_l27 As Single = pitem_l26 + w21
        Dim pitem_l28 As Single = pitem_l27 + w22
        Dim pitem_l29 As Single = pitem_l28 + w23
        Dim pitem_l30 As Single = pitem_l29 + w24
        Dim pitem_l31 As Single = pitem_l30 + w25
        Dim pitem_l32 As Single = pitem_l31 + w26
        Dim pitem_l33 As Single = pitem_l32 + w27
        Dim pitem_l34 As Single = pitem_l33 + w28
        Dim pitem_l35 As Single = pitem_l34 + w29
        ' pitem_l36 = 880 is the right edge of the option 2 grid. Option 1 draws nothing past l31
        ' = 600, which leaves room for the BlindPictureBox picture at 620.
        Dim pitem_l36 As Single = pitem_l35 + w30

        ' No. spans the four header rows, centred at (640 + 720) / 2 = 680. Each entry number is
        ' centred on its two rows.
        g.DrawString("No.", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l20 + pitem_l21) / 2, (calc_t22 + calc_t26) / 2, stringFormat1)
        ' Entry numbers in the positive block sit at y 740, 780, 820, 860 and 900, the middle of
        ' each two-row entry, and they are drawn for every entry.
        g.DrawString("1", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l20 + pitem_l21) / 2, (calc_t26 + calc_t28) / 2, stringFormat1)
        g.DrawString("2", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l20 + pitem_l21) / 2, (calc_t28 + calc_t30) / 2, stringFormat1)
        g.DrawString("3", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l20 + pitem_l21) / 2, (calc_t30 + calc_t32) / 2, stringFormat1)
        g.DrawString("4", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l20 + pitem_l21) / 2, (calc_t32 + calc_t34) / 2, stringFormat1)
        g.DrawString("5", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l20 + pitem_l21) / 2, (calc_t34 + calc_t36) / 2, stringFormat1)

        ' The central group title is drawn for every option, centred at x (40 + 320) / 2 = 180 in
        ' the first header row at y 650.
        g.DrawString("正圧（中央部）", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l26) / 2, (calc_t22 + calc_t23) / 2, stringFormat1)
        If My.Forms.WelbeRa.OptSelected_No = 1 Then '正圧（隅角部）
            ' The option 1 title for the corner group is centred over l26 to l31, at x (320 + 600)
            ' / 2 = 460.
            g.DrawString("正圧（隅角部）", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l31) / 2, (calc_t22 + calc_t23) / 2, stringFormat1)
        ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then '正圧（部位I）正圧（部位II）
            g.DrawString("正圧（部位I）", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l31) / 2, (calc_t22 + calc_t23) / 2, stringFormat1)
            g.DrawString("正圧（部位II）", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l31 + pitem_l36) / 2, (calc_t22 + calc_t23) / 2, stringFormat1)
        End If

        ' Sub-headings use the second header row, calc_t23 to calc_t24, centred at y 670. For the
        ' first group the load heading sits at x 70, たわみ at 250 and 判定 at 300.
        g.DrawString("設計荷重", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t23 + calc_t24) / 2, stringFormat1)
        ' 最大応力 is centred across two columns, l22 to l24, because it heads both the hole and the
        ' edge stress.
        g.DrawString("最大応力", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l24) / 2, (calc_t23 + calc_t24) / 2, stringFormat1)
        g.DrawString("たわみ", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t23 + calc_t24) / 2, stringFormat1)
        g.DrawString("判定", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l25 + pitem_l26) / 2, (calc_t23 + calc_t24) / 2, stringFormat1)

        g.DrawString("設計荷重", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t23 + calc_t24) / 2, stringFormat1)
        g.DrawString("最大応力", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l29) / 2, (calc_t23 + calc_t24) / 2, stringFormat1)
        g.DrawString("たわみ", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t23 + calc_t24) / 2, stringFormat1)
        g.DrawString("判定", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l30 + pitem_l31) / 2, (calc_t23 + calc_t24) / 2, stringFormat1)

        ' The part II headings, sub-headings and units are drawn only for option 2, matching the
        ' wider grid drawn for that option.
        If My.Forms.WelbeRa.OptSelected_No = 2 Then '正圧（部位II）
            g.DrawString("設計荷重", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l31 + pitem_l32) / 2, (calc_t23 + calc_t24) / 2, stringFormat1)
            g.DrawString("最大応力", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l34) / 2, (calc_t23 + calc_t24) / 2, stringFormat1)
            g.DrawString("たわみ", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t23 + calc_t24) / 2, stringFormat1)
            g.DrawString("判定", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l35 + pitem_l36) / 2, (calc_t23 + calc_t24) / 2, stringFormat1)
        End If

        ' 穴部 and エッジ take the third header row, at y 690, under 最大応力: at x 130 and 190 in the
        ' first group and at 410 and 470 in the second.
        g.DrawString("穴部", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t24 + calc_t25) / 2, stringFormat1)
        g.DrawString("エッジ", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t24 + calc_t25) / 2, stringFormat1)
        g.DrawString("穴部", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t24 + calc_t25) / 2, stringFormat1)
        g.DrawString("エッジ", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t24 + calc_t25) / 2, stringFormat1)
        If My.Forms.WelbeRa.OptSelected_No = 2 Then '正圧（部位II）
            g.DrawString("穴部", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t24 + calc_t25) / 2, stringFormat1)
            g.DrawString("エッジ", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t24 + calc_t25) / 2, stringFormat1)
        End If

        ' Example: the load unit is centred at (40 + 100) / 2 = 70, and its superscript at 70 + 12
        ' = 82, 3 px above the row centre.
        g.DrawString("[N/m  ]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t25 + calc_t26) / 2, stringFormat1)
        g.DrawString("2", New Font(fstyle2, fsize3), Brushes.Black, (pitem_l21 + pitem_l22) / 2 + 3 * My_x2, (calc_t25 + calc_t26) / 2 + My_y2, stringFormat1)
        ' Both stress columns are labelled [MPa] and the deflection column [mm]. The verdict
        ' column gets no unit, so its header cell stays blank in this row.
        g.DrawString("[MPa]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t25 + calc_t26) / 2, stringFormat1)
        g.DrawString("[MPa]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t25 + calc_t26) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t25 + calc_t26) / 2, stringFormat1)
        ' The second group's load unit is centred at x (320 + 380) / 2 = 350, with its superscript
        ' at 362.
        g.DrawString("[N/m  ]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t25 + calc_t26) / 2, stringFormat1)
        g.DrawString("2", New Font(fstyle2, fsize3), Brushes.Black, (pitem_l26 + pitem_l27) / 2 + 3 * My_x2, (calc_t25 + calc_t26) / 2 + My_y2, stringFormat1)
        g.DrawString("[MPa]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t25 + calc_t26) / 2, stringFormat1)
        g.DrawString("[MPa]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t25 + calc_t26) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t25 + calc_t26) / 2, stringFormat1)

        If My.Forms.WelbeRa.OptSelected_No = 2 Then '正圧（部位II）
            ' Part II's load unit is centred at x (600 + 660) / 2 = 630, with its superscript at
            ' 642, 3 px above the row centre of 710.
            g.DrawString("[N/m  ]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l31 + pitem_l32) / 2, (calc_t25 + calc_t26) / 2, stringFormat1)
            g.DrawString("2", New Font(fstyle2, fsize3), Brushes.Black, (pitem_l31 + pitem_l32) / 2 + 3 * My_x2, (calc_t25 + calc_t26) / 2 + My_y2, stringFormat1)
            g.DrawString("[MPa]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t25 + calc_t26) / 2, stringFormat1)
            g.DrawString("[MPa]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t25 + calc_t26) / 2, stringFormat1)
            g.DrawString("[mm]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t25 + calc_t26) / 2, stringFormat1)
        End If

        ' The negative pressure header is the positive one moved down 15 rows, 300 px.
        g.DrawString("No.", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l20 + pitem_l21) / 2, (calc_t37 + calc_t41) / 2, stringFormat1)
        g.DrawString("1", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l20 + pitem_l21) / 2, (calc_t41 + calc_t43) / 2, stringFormat1)
        g.DrawString("2", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l20 + pitem_l21) / 2, (calc_t43 + calc_t45) / 2, stringFormat1)
        g.DrawString("3", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l20 + pitem_l21) / 2, (calc_t45 + calc_t47) / 2, stringFormat1)
        g.DrawString("4", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l20 + pitem_l21) / 2, (calc_t47 + calc_t49) / 2, stringFormat1)
        g.DrawString("5", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l20 + pitem_l21) / 2, (calc_t49 + calc_t51) / 2, stringFormat1)

        ' The negative titles take the row from 940 to 960, centred at y 950. They use the same x
        ' positions and follow the same option rules as the positive titles.
        g.DrawString("負圧（中央部）", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l26) / 2, (calc_t37 + calc_t38) / 2, stringFormat1)
        If My.Forms.WelbeRa.OptSelected_No = 1 Then '負圧（隅角部）
            g.DrawString("負圧（隅角部）", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l31) / 2, (calc_t37 + calc_t38) / 2, stringFormat1)
        ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then '負圧（部位I）負圧（部位II）
            g.DrawString("負圧（部位I）", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l31) / 2, (calc_t37 + calc_t38) / 2, stringFormat1)
            g.DrawString("負圧（部位II）", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l31 + pitem_l36) / 2, (calc_t37 + calc_t38) / 2, stringFormat1)
        End If

        ' The negative sub-headings are centred at y (960 + 980) / 2 = 970, at the same x
        ' positions as in the positive block.
        g.DrawString("設計荷重", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t38 + calc_t39) / 2, stringFormat1)
        g.DrawString("最大応力", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l24) / 2, (calc_t38 + calc_t39) / 2, stringFormat1)
        g.DrawString("たわみ", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t38 + calc_t39) / 2, stringFormat1)
        g.DrawString("判定", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l25 + pitem_l26) / 2, (calc_t38 + calc_t39) / 2, stringFormat1)

        g.DrawString("設計荷重", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t38 + calc_t39) / 2, stringFormat1)
        g.DrawString("最大応力", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l29) / 2, (calc_t38 + calc_t39) / 2, stringFormat1)
        g.DrawString("たわみ", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t38 + calc_t39) / 2, stringFormat1)
        g.DrawString("判定", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l30 + pitem_l31) / 2, (calc_t38 + calc_t39) / 2, stringFormat1)
        If My.Forms.WelbeRa.OptSelected_No = 2 Then '負圧（部位II）
            g.DrawString("設計荷重", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l31 + pitem_l32) / 2, (calc_t38 + calc_t39) / 2, stringFormat1)
            g.DrawString("最大応力", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l34) / 2, (calc_t38 + calc_t39) / 2, stringFormat1)
            g.DrawString("たわみ", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t38 + calc_t39) / 2, stringFormat1)
            g.DrawString("判定", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l35 + pitem_l36) / 2, (calc_t38 + calc_t39) / 2, stringFormat1)
        End If

        ' The negative 穴部 and エッジ labels are centred at y (980 + 1000) / 2 = 990.
        g.DrawString("穴部", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t39 + calc_t40) / 2, stringFormat1)
        g.DrawString("エッジ", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t39 + calc_t40) / 2, stringFormat1)
        g.DrawString("穴部", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t39 + calc_t40) / 2, stringFormat1)
        g.DrawString("エッジ", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t39 + calc_t40) / 2, stringFormat1)

        If My.Forms.WelbeRa.OptSelected_No = 2 Then '負圧（部位II）
            g.DrawString("穴部", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t39 + calc_t40) / 2, stringFormat1)
            g.DrawString("エッジ", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t39 + calc_t40) / 2, stringFormat1)
        End If

        ' The negative units row is centred at y (1000 + 1020) / 2 = 1010, with each superscript
        ' at 1007.
        g.DrawString("[N/m  ]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t40 + calc_t41) / 2, stringFormat1)
        g.DrawString("2", New Font(fstyle2, fsize3), Brushes.Black, (pitem_l21 + pitem_l22) / 2 + 3 * My_x2, (calc_t40 + calc_t41) / 2 + My_y2, stringFormat1)
        g.DrawString("[MPa]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t40 + calc_t41) / 2, stringFormat1)
        g.DrawString("[MPa]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t40 + calc_t41) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t40 + calc_t41) / 2, stringFormat1)
        g.DrawString("[N/m  ]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t40 + calc_t41) / 2, stringFormat1)
        g.DrawString("2", New Font(fstyle2, fsize3), Brushes.Black, (pitem_l26 + pitem_l27) / 2 + 3 * My_x2, (calc_t40 + calc_t41) / 2 + My_y2, stringFormat1)
        g.DrawString("[MPa]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t40 + calc_t41) / 2, stringFormat1)
        g.DrawString("[MPa]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t40 + calc_t41) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t40 + calc_t41) / 2, stringFormat1)

        If My.Forms.WelbeRa.OptSelected_No = 2 Then '負圧（部位II）
            g.DrawString("[N/m  ]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l31 + pitem_l32) / 2, (calc_t40 + calc_t41) / 2, stringFormat1)
            g.DrawString("2", New Font(fstyle2, fsize3), Brushes.Black, (pitem_l31 + pitem_l32) / 2 + 3 * My_x2, (calc_t40 + calc_t41) / 2 + My_y2, stringFormat1)
            g.DrawString("[MPa]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t40 + calc_t41) / 2, stringFormat1)
            g.DrawString("[MPa]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t40 + calc_t41) / 2, stringFormat1)
            g.DrawString("[mm]", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t40 + calc_t41) / 2, stringFormat1)
        End If

        ' The result blocks for entries 0 to 4 follow, each gated by the same Calc_Flag as in the
        ' second table. iin selects the pressure case in every result array: 0 positive central, 1
        ' positive corner or part I, 2 positive part II, 3 negative central, 4 negative corner or
        ' part I, 5 negative part II. Cases 2 and 5 are drawn only for option 2.
        i = 0
        j = 0
        k = 0
        If My.Forms.WelbeRa.Calc_Flag(i, k) = 1 Then
            ' iin = 0 sends the next cells to the first group, l21 to l26. Each later assignment
            ' changes the case before its own group's cells are drawn: the second group is l26 to
            ' l31 and the third l31 to l36.
            iin = 0
            If My.Forms.WelbeRa.OptSelected_No = 1 Then
                ' Option 1 takes a design load per entry from pC_P(k), p1_P(k), nC_P(k) and
                ' n1_P(k). Option 2 uses the single values SC_P, S1_P, S2_P, HC_P, H1_P and H2_P
                ' for every entry. With any other option the load cell stays empty, but the rest
                ' of the row is still drawn.
                g.DrawString(My.Forms.WelbeRa.pC_P(k), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t26 + calc_t28) / 2, stringFormat1) 'peak
            ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then
                ' In option 2 the same SC_P is drawn on every entry's row. The value is passed on
                ' as it is, with no formatting applied here.
                g.DrawString(My.Forms.WelbeRa.SC_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t26 + calc_t28) / 2, stringFormat1) 'peak
            End If
            ' Within an entry's two rows, the stresses and the deflection go in the upper row and
            ' their bracketed companions from Strs_KY_DPG and Disp_KY_DPG go in the lower row.
            ' Load and verdict are centred across both rows. For entry 1: values at y 730,
            ' brackets at 750, load and verdict at 740. The fifth index of Strs_DPG is 0 for the
            ' hole column and 1 for the edge column.
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t26 + calc_t27) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t26 + calc_t27) / 2, stringFormat1)
            ' Disp_DPG has one index fewer than Strs_DPG, because the deflection has no hole and
            ' edge split. It goes in the upper row, at x 250 for the first group.
            g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t26 + calc_t27) / 2, stringFormat1)
            ' The verdict text is drawn exactly as stored in AvailJudgeDPG, with no formatting
            ' applied here.
            g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l25 + pitem_l26) / 2, (calc_t26 + calc_t28) / 2, stringFormat1)
            ' The bracketed companions are built with &, which turns Nothing into an empty string
            ' in Visual Basic. An element that holds Nothing therefore prints as "()" rather than
            ' stopping the drawing.
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t27 + calc_t28) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t27 + calc_t28) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t27 + calc_t28) / 2, stringFormat1)
            ' iin = 1 sends the next cells to the second group, whose every column is 280 px
            ' further right than in the first group (l26 − l21).
            iin = 1
            If My.Forms.WelbeRa.OptSelected_No = 1 Then
                g.DrawString(My.Forms.WelbeRa.p1_P(k), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t26 + calc_t28) / 2, stringFormat1) 'peak
            ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then
                g.DrawString(My.Forms.WelbeRa.S1_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t26 + calc_t28) / 2, stringFormat1) 'peak
            End If
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t26 + calc_t27) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t26 + calc_t27) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t26 + calc_t27) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l30 + pitem_l31) / 2, (calc_t26 + calc_t28) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t27 + calc_t28) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t27 + calc_t28) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t27 + calc_t28) / 2, stringFormat1)
            ' iin is raised to 2 only inside this branch, so in option 1 it stays 1 until the
            ' negative block sets it to 3.
            If My.Forms.WelbeRa.OptSelected_No = 2 Then
                iin = 2
                g.DrawString(My.Forms.WelbeRa.S2_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l31 + pitem_l32) / 2, (calc_t26 + calc_t28) / 2, stringFormat1) 'peak
                g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t26 + calc_t27) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t26 + calc_t27) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t26 + calc_t27) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l35 + pitem_l36) / 2, (calc_t26 + calc_t28) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t27 + calc_t28) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t27 + calc_t28) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t27 + calc_t28) / 2, stringFormat1)
            End If
            ' iin = 3 starts the negative block. The columns repeat the positive ones; only the y
            ' positions move 15 rows, 300 px, down.
            iin = 3
            If My.Forms.WelbeRa.OptSelected_No = 1 Then
                ' Negative pressure values go in the second block, 15 rows lower; entry 1 there
                ' spans calc_t41 to calc_t43, 1020 to 1060.
                g.DrawString(My.Forms.WelbeRa.nC_P(k), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t41 + calc_t43) / 2, stringFormat1) 'peak
            ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then
                g.DrawString(My.Forms.WelbeRa.HC_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t41 + calc_t43) / 2, stringFormat1) 'peak
            End If
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t41 + calc_t42) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t41 + calc_t42) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t41 + calc_t42) / 2, stringFormat1)
            ' The negative verdict is centred over both of the entry's rows, at y (1020 + 1060) /
            ' 2 = 1040 for entry 1.
            g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l25 + pitem_l26) / 2, (calc_t41 + calc_t43) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t42 + calc_t43) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t42 + calc_t43) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t42 + calc_t43) / 2, stringFormat1)
            iin = 4
            If My.Forms.WelbeRa.OptSelected_No = 1 Then
                ' n1_P(k) is read by entry index, as p1_P(k) is. In option 1 these arrays
                ' therefore need an element at index k for every entry whose Calc_Flag is 1.
                g.DrawString(My.Forms.WelbeRa.n1_P(k), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t41 + calc_t43) / 2, stringFormat1) 'peak
            ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then
                g.DrawString(My.Forms.WelbeRa.H1_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t41 + calc_t43) / 2, stringFormat1) 'peak
            End If
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t41 + calc_t42) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t41 + calc_t42) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t41 + calc_t42) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l30 + pitem_l31) / 2, (calc_t41 + calc_t43) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t42 + calc_t43) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t42 + calc_t43) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t42 + calc_t43) / 2, stringFormat1)
            If My.Forms.WelbeRa.OptSelected_No = 2 Then
                iin = 5
                ' Part II's negative load comes from H2_P, a single value for every entry, like
                ' the other option 2 loads.
                g.DrawString(My.Forms.WelbeRa.H2_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l31 + pitem_l32) / 2, (calc_t41 + calc_t43) / 2, stringFormat1) 'peak
                g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t41 + calc_t42) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t41 + calc_t42) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t41 + calc_t42) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l35 + pitem_l36) / 2, (calc_t41 + calc_t43) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t42 + calc_t43) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t42 + calc_t43) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t42 + calc_t43) / 2, stringFormat1)
            End If
        End If

        ' Entry 2 uses calc_t28 to calc_t30 (760 to 800) for positive and calc_t43 to calc_t45
        ' (1060 to 1100) for negative pressure.
        i = 0
        j = 0
        k = 1
        If My.Forms.WelbeRa.Calc_Flag(i, k) = 1 Then
            ' For entry 2 the positive values fall at y 770, the brackets at 790, and the load and
            ' verdict at (760 + 800) / 2 = 780.
            iin = 0
            If My.Forms.WelbeRa.OptSelected_No = 1 Then
                g.DrawString(My.Forms.WelbeRa.pC_P(k), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t28 + calc_t30) / 2, stringFormat1) 'peak
            ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then
                g.DrawString(My.Forms.WelbeRa.SC_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t28 + calc_t30) / 2, stringFormat1) 'peak
            End If
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t28 + calc_t29) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t28 + calc_t29) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t28 + calc_t29) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l25 + pitem_l26) / 2, (calc_t28 + calc_t30) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t29 + calc_t30) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t29 + calc_t30) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t29 + calc_t30) / 2, stringFormat1)
            iin = 1
            If My.Forms.WelbeRa.OptSelected_No = 1 Then
                g.DrawString(My.Forms.WelbeRa.p1_P(k), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t28 + calc_t30) / 2, stringFormat1) 'peak
            ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then
                g.DrawString(My.Forms.WelbeRa.S1_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t28 + calc_t30) / 2, stringFormat1) 'peak
            End If
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t28 + calc_t29) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t28 + calc_t29) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t28 + calc_t29) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l30 + pitem_l31) / 2, (calc_t28 + calc_t30) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t29 + calc_t30) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t29 + calc_t30) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t29 + calc_t30) / 2, stringFormat1)
            If My.Forms.WelbeRa.OptSelected_No = 2 Then
                iin = 2
                g.DrawString(My.Forms.WelbeRa.S2_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l31 + pitem_l32) / 2, (calc_t28 + calc_t30) / 2, stringFormat1) 'peak
                g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t28 + calc_t29) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t28 + calc_t29) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t28 + calc_t29) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l35 + pitem_l36) / 2, (calc_t28 + calc_t30) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t29 + calc_t30) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t29 + calc_t30) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t29 + calc_t30) / 2, stringFormat1)
            End If
            ' For entry 2 the negative values fall at y 1070, the brackets at 1090, and the load
            ' and verdict at 1080.
            iin = 3
            If My.Forms.WelbeRa.OptSelected_No = 1 Then
                g.DrawString(My.Forms.WelbeRa.nC_P(k), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t43 + calc_t45) / 2, stringFormat1) 'peak
            ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then
                g.DrawString(My.Forms.WelbeRa.HC_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t43 + calc_t45) / 2, stringFormat1) 'peak
            End If
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t43 + calc_t44) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t43 + calc_t44) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t43 + calc_t44) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l25 + pitem_l26) / 2, (calc_t43 + calc_t45) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t44 + calc_t45) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t44 + calc_t45) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t44 + calc_t45) / 2, stringFormat1)
            iin = 4
            If My.Forms.WelbeRa.OptSelected_No = 1 Then
                g.DrawString(My.Forms.WelbeRa.n1_P(k), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t43 + calc_t45) / 2, stringFormat1) 'peak
            ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then
                g.DrawString(My.Forms.WelbeRa.H1_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t43 + calc_t45) / 2, stringFormat1) 'peak
            End If
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t43 + calc_t44) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t43 + calc_t44) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t43 + calc_t44) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l30 + pitem_l31) / 2, (calc_t43 + calc_t45) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t44 + calc_t45) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t44 + calc_t45) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t44 + calc_t45) / 2, stringFormat1)
            If My.Forms.WelbeRa.OptSelected_No = 2 Then
                iin = 5
                g.DrawString(My.Forms.WelbeRa.H2_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l31 + pitem_l32) / 2, (calc_t43 + calc_t45) / 2, stringFormat1) 'peak
                g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t43 + calc_t44) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t43 + calc_t44) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t43 + calc_t44) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l35 + pitem_l36) / 2, (calc_t43 + calc_t45) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t44 + calc_t45) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t44 + calc_t45) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t44 + calc_t45) / 2, stringFormat1)
            End If
        End If

        ' Entry 3 uses calc_t30 to calc_t32 (800 to 840) and calc_t45 to calc_t47 (1100 to 1140).
        i = 0
        j = 0
        k = 2
        If My.Forms.WelbeRa.Calc_Flag(i, k) = 1 Then
            ' For entry 3 the positive values fall at y 810, the brackets at 830, and the load and
            ' verdict at (800 + 840) / 2 = 820.
            iin = 0
            If My.Forms.WelbeRa.OptSelected_No = 1 Then
                g.DrawString(My.Forms.WelbeRa.pC_P(k), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t30 + calc_t32) / 2, stringFormat1) 'peak
            ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then
                g.DrawString(My.Forms.WelbeRa.SC_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t30 + calc_t32) / 2, stringFormat1) 'peak
            End If
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t30 + calc_t31) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t30 + calc_t31) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t30 + calc_t31) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l25 + pitem_l26) / 2, (calc_t30 + calc_t32) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t31 + calc_t32) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t31 + calc_t32) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t31 + calc_t32) / 2, stringFormat1)
            iin = 1
            If My.Forms.WelbeRa.OptSelected_No = 1 Then
                g.DrawString(My.Forms.WelbeRa.p1_P(k), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t30 + calc_t32) / 2, stringFormat1) 'peak
            ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then
                g.DrawString(My.Forms.WelbeRa.S1_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t30 + calc_t32) / 2, stringFormat1) 'peak
            End If
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t30 + calc_t31) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t30 + calc_t31) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t30 + calc_t31) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l30 + pitem_l31) / 2, (calc_t30 + calc_t32) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t31 + calc_t32) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t31 + calc_t32) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t31 + calc_t32) / 2, stringFormat1)
            If My.Forms.WelbeRa.OptSelected_No = 2 Then
                iin = 2
                g.DrawString(My.Forms.WelbeRa.S2_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l31 + pitem_l32) / 2, (calc_t30 + calc_t32) / 2, stringFormat1) 'peak
                g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t30 + calc_t31) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t30 + calc_t31) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t30 + calc_t31) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l35 + pitem_l36) / 2, (calc_t30 + calc_t32) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t31 + calc_t32) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t31 + calc_t32) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t31 + calc_t32) / 2, stringFormat1)
            End If
            ' For entry 3 the negative values fall at y 1110, the brackets at 1130, and the load
            ' and verdict at 1120.
            iin = 3
            If My.Forms.WelbeRa.OptSelected_No = 1 Then
                g.DrawString(My.Forms.WelbeRa.nC_P(k), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t45 + calc_t47) / 2, stringFormat1) 'peak
            ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then
                g.DrawString(My.Forms.WelbeRa.HC_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t45 + calc_t47) / 2, stringFormat1) 'peak
            End If
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t45 + calc_t46) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t45 + calc_t46) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t45 + calc_t46) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l25 + pitem_l26) / 2, (calc_t45 + calc_t47) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t46 + calc_t47) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t46 + calc_t47) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t46 + calc_t47) / 2, stringFormat1)
            iin = 4
            If My.Forms.WelbeRa.OptSelected_No = 1 Then
                g.DrawString(My.Forms.WelbeRa.n1_P(k), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t45 + calc_t47) / 2, stringFormat1) 'peak
            ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then
                g.DrawString(My.Forms.WelbeRa.H1_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t45 + calc_t47) / 2, stringFormat1) 'peak
            End If
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t45 + calc_t46) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t45 + calc_t46) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t45 + calc_t46) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l30 + pitem_l31) / 2, (calc_t45 + calc_t47) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t46 + calc_t47) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t46 + calc_t47) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t46 + calc_t47) / 2, stringFormat1)
            If My.Forms.WelbeRa.OptSelected_No = 2 Then
                iin = 5
                g.DrawString(My.Forms.WelbeRa.H2_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l31 + pitem_l32) / 2, (calc_t45 + calc_t47) / 2, stringFormat1) 'peak
                g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t45 + calc_t46) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t45 + calc_t46) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t45 + calc_t46) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l35 + pitem_l36) / 2, (calc_t45 + calc_t47) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t46 + calc_t47) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t46 + calc_t47) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t46 + calc_t47) / 2, stringFormat1)
            End If
        End If

        ' Entry 4 uses calc_t32 to calc_t34 (840 to 880) and calc_t47 to calc_t49 (1140 to 1180).
        i = 0
        j = 0
        k = 3
        If My.Forms.WelbeRa.Calc_Flag(i, k) = 1 Then
            ' For entry 4 the positive values fall at y 850, the brackets at 870, and the load and
            ' verdict at (840 + 880) / 2 = 860.
            iin = 0
            If My.Forms.WelbeRa.OptSelected_No = 1 Then
                g.DrawString(My.Forms.WelbeRa.pC_P(k), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t32 + calc_t34) / 2, stringFormat1) 'peak
            ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then
                g.DrawString(My.Forms.WelbeRa.SC_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t32 + calc_t34) / 2, stringFormat1) 'peak
            End If
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t32 + calc_t33) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t32 + calc_t33) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t32 + calc_t33) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l25 + pitem_l26) / 2, (calc_t32 + calc_t34) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t33 + calc_t34) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t33 + calc_t34) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t33 + calc_t34) / 2, stringFormat1)
            iin = 1
            If My.Forms.WelbeRa.OptSelected_No = 1 Then
                g.DrawString(My.Forms.WelbeRa.p1_P(k), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t32 + calc_t34) / 2, stringFormat1) 'peak
            ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then
                g.DrawString(My.Forms.WelbeRa.S1_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t32 + calc_t34) / 2, stringFormat1) 'peak
            End If
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t32 + calc_t33) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t32 + calc_t33) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t32 + calc_t33) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l30 + pitem_l31) / 2, (calc_t32 + calc_t34) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t33 + calc_t34) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t33 + calc_t34) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t33 + calc_t34) / 2, stringFormat1)
            If My.Forms.WelbeRa.OptSelected_No = 2 Then
                iin = 2
                g.DrawString(My.Forms.WelbeRa.S2_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l31 + pitem_l32) / 2, (calc_t32 + calc_t34) / 2, stringFormat1) 'peak
                g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t32 + calc_t33) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t32 + calc_t33) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t32 + calc_t33) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l35 + pitem_l36) / 2, (calc_t32 + calc_t34) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t33 + calc_t34) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t33 + calc_t34) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t33 + calc_t34) / 2, stringFormat1)
            End If
            ' For entry 4 the negative values fall at y 1150, the brackets at 1170, and the load
            ' and verdict at 1160.
            iin = 3
            If My.Forms.WelbeRa.OptSelected_No = 1 Then
                g.DrawString(My.Forms.WelbeRa.nC_P(k), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t47 + calc_t49) / 2, stringFormat1) 'peak
            ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then
                g.DrawString(My.Forms.WelbeRa.HC_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t47 + calc_t49) / 2, stringFormat1) 'peak
            End If
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t47 + calc_t48) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t47 + calc_t48) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t47 + calc_t48) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l25 + pitem_l26) / 2, (calc_t47 + calc_t49) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t48 + calc_t49) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t48 + calc_t49) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t48 + calc_t49) / 2, stringFormat1)
            iin = 4
            If My.Forms.WelbeRa.OptSelected_No = 1 Then
                g.DrawString(My.Forms.WelbeRa.n1_P(k), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t47 + calc_t49) / 2, stringFormat1) 'peak
            ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then
                g.DrawString(My.Forms.WelbeRa.H1_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t47 + calc_t49) / 2, stringFormat1) 'peak
            End If
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t47 + calc_t48) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t47 + calc_t48) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t47 + calc_t48) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l30 + pitem_l31) / 2, (calc_t47 + calc_t49) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t48 + calc_t49) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t48 + calc_t49) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t48 + calc_t49) / 2, stringFormat1)
            If My.Forms.WelbeRa.OptSelected_No = 2 Then
                iin = 5
                g.DrawString(My.Forms.WelbeRa.H2_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l31 + pitem_l32) / 2, (calc_t47 + calc_t49) / 2, stringFormat1) 'peak
                g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t47 + calc_t48) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t47 + calc_t48) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t47 + calc_t48) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l35 + pitem_l36) / 2, (calc_t47 + calc_t49) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t48 + calc_t49) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t48 + calc_t49) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t48 + calc_t49) / 2, stringFormat1)
            End If
        End If

        ' Entry 5 uses calc_t34 to calc_t36 (880 to 920) and calc_t49 to calc_t51 (1180 to 1220),
        ' the bottoms of both blocks.
        i = 0
        j = 0
        k = 4
        If My.Forms.WelbeRa.Calc_Flag(i, k) = 1 Then
            ' For entry 5 the positive values fall at y 890, the brackets at 910, and the load and
            ' verdict at (880 + 920) / 2 = 900, just above the positive block's bottom rule.
            iin = 0
            If My.Forms.WelbeRa.OptSelected_No = 1 Then
                g.DrawString(My.Forms.WelbeRa.pC_P(k), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t34 + calc_t36) / 2, stringFormat1) 'peak
            ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then
                g.DrawString(My.Forms.WelbeRa.SC_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t34 + calc_t36) / 2, stringFormat1) 'peak
            End If
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t34 + calc_t35) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t34 + calc_t35) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t34 + calc_t35) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l25 + pitem_l26) / 2, (calc_t34 + calc_t36) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t35 + calc_t36) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t35 + calc_t36) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t35 + calc_t36) / 2, stringFormat1)
            iin = 1
            If My.Forms.WelbeRa.OptSelected_No = 1 Then
                g.DrawString(My.Forms.WelbeRa.p1_P(k), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t34 + calc_t36) / 2, stringFormat1) 'peak
            ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then
                g.DrawString(My.Forms.WelbeRa.S1_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t34 + calc_t36) / 2, stringFormat1) 'peak
            End If
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t34 + calc_t35) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t34 + calc_t35) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t34 + calc_t35) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l30 + pitem_l31) / 2, (calc_t34 + calc_t36) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t35 + calc_t36) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t35 + calc_t36) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t35 + calc_t36) / 2, stringFormat1)
            If My.Forms.WelbeRa.OptSelected_No = 2 Then
                iin = 2
                g.DrawString(My.Forms.WelbeRa.S2_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l31 + pitem_l32) / 2, (calc_t34 + calc_t36) / 2, stringFormat1) 'peak
                g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t34 + calc_t35) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t34 + calc_t35) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t34 + calc_t35) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l35 + pitem_l36) / 2, (calc_t34 + calc_t36) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t35 + calc_t36) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t35 + calc_t36) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t35 + calc_t36) / 2, stringFormat1)
            End If
            ' For entry 5 the negative values fall at y 1190 and the brackets at 1210, just above
            ' the bottom rule at 1220. The load and verdict go at 1200.
            iin = 3
            If My.Forms.WelbeRa.OptSelected_No = 1 Then
                g.DrawString(My.Forms.WelbeRa.nC_P(k), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t49 + calc_t51) / 2, stringFormat1) 'peak
            ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then
                g.DrawString(My.Forms.WelbeRa.HC_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l21 + pitem_l22) / 2, (calc_t49 + calc_t51) / 2, stringFormat1) 'peak
            End If
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t49 + calc_t50) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t49 + calc_t50) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t49 + calc_t50) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l25 + pitem_l26) / 2, (calc_t49 + calc_t51) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l22 + pitem_l23) / 2, (calc_t50 + calc_t51) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l23 + pitem_l24) / 2, (calc_t50 + calc_t51) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l24 + pitem_l25) / 2, (calc_t50 + calc_t51) / 2, stringFormat1)
            iin = 4
            If My.Forms.WelbeRa.OptSelected_No = 1 Then
                g.DrawString(My.Forms.WelbeRa.n1_P(k), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t49 + calc_t51) / 2, stringFormat1) 'peak
            ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then
                g.DrawString(My.Forms.WelbeRa.H1_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l26 + pitem_l27) / 2, (calc_t49 + calc_t51) / 2, stringFormat1) 'peak
            End If
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t49 + calc_t50) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t49 + calc_t50) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t49 + calc_t50) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l30 + pitem_l31) / 2, (calc_t49 + calc_t51) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l27 + pitem_l28) / 2, (calc_t50 + calc_t51) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l28 + pitem_l29) / 2, (calc_t50 + calc_t51) / 2, stringFormat1)
            g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l29 + pitem_l30) / 2, (calc_t50 + calc_t51) / 2, stringFormat1)
            If My.Forms.WelbeRa.OptSelected_No = 2 Then
                iin = 5
                g.DrawString(My.Forms.WelbeRa.H2_P, New Font(fstyle2, fsize1), Brushes.Black, (pitem_l31 + pitem_l32) / 2, (calc_t49 + calc_t51) / 2, stringFormat1) 'peak
                g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t49 + calc_t50) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t49 + calc_t50) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.Disp_DPG(i, 0, k, iin), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t49 + calc_t50) / 2, stringFormat1)
                g.DrawString(My.Forms.WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(fstyle2, fsize1), Brushes.Black, (pitem_l35 + pitem_l36) / 2, (calc_t49 + calc_t51) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l32 + pitem_l33) / 2, (calc_t50 + calc_t51) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l33 + pitem_l34) / 2, (calc_t50 + calc_t51) / 2, stringFormat1)
                g.DrawString("(" & My.Forms.WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(fstyle2, fsize1), Brushes.Black, (pitem_l34 + pitem_l35) / 2, (calc_t50 + calc_t51) / 2, stringFormat1)
            End If
        End If

        '３つ目の罫線
        Select Case My.Forms.WelbeRa.OptSelected_No
            ' The grid is drawn after the text and depends on the option. Option 1 stops every
            ' rule at l31 and option 2 at l36. Any other value draws no grid for the third table.
            Case 1
                '横線
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t22, pitem_l31, calc_t22)
                ' The rule under the title row, at calc_t23, starts at l21 rather than l20. No.
                ' therefore stays one cell through all header rows, down to calc_t26.
                g.DrawLine(New Pen(Color.Black), pitem_l21, calc_t23, pitem_l31, calc_t23)
                ' The short rules at calc_t24 lie only under 最大応力 (l22 to l24 and l27 to l29) to
                ' split it into hole and edge. The l23 and l28 verticals start at that same line.
                g.DrawLine(New Pen(Color.Black), pitem_l22, calc_t24, pitem_l24, calc_t24)
                g.DrawLine(New Pen(Color.Black), pitem_l27, calc_t24, pitem_l29, calc_t24)
                ' The rule at calc_t26 = 720 closes the four header rows. From there, rules fall
                ' every 40 px, only between entries, so each entry's value row and bracket row
                ' share one cell.
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t26, pitem_l31, calc_t26)
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t28, pitem_l31, calc_t28)
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t30, pitem_l31, calc_t30)
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t32, pitem_l31, calc_t32)
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t34, pitem_l31, calc_t34)
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t36, pitem_l31, calc_t36)

                ' The negative block repeats the same pattern of rules 300 px lower, from calc_t37
                ' to calc_t51.
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t37, pitem_l31, calc_t37)
                g.DrawLine(New Pen(Color.Black), pitem_l21, calc_t38, pitem_l31, calc_t38)
                g.DrawLine(New Pen(Color.Black), pitem_l22, calc_t39, pitem_l24, calc_t39)
                g.DrawLine(New Pen(Color.Black), pitem_l27, calc_t39, pitem_l29, calc_t39)
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t41, pitem_l31, calc_t41)
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t43, pitem_l31, calc_t43)
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t45, pitem_l31, calc_t45)
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t47, pitem_l31, calc_t47)
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t49, pitem_l31, calc_t49)
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t51, pitem_l31, calc_t51)

                'すべて縦線
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t22, pitem_l20, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l21, calc_t22, pitem_l21, calc_t36)
                ' The verticals inside a group start at calc_t23, so each group title spans its
                ' five columns. The group borders l20, l21, l26 and l31 run from calc_t22.
                g.DrawLine(New Pen(Color.Black), pitem_l22, calc_t23, pitem_l22, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l23, calc_t24, pitem_l23, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l24, calc_t23, pitem_l24, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l25, calc_t23, pitem_l25, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l26, calc_t22, pitem_l26, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l27, calc_t23, pitem_l27, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l28, calc_t24, pitem_l28, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l29, calc_t23, pitem_l29, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l30, calc_t23, pitem_l30, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l31, calc_t22, pitem_l31, calc_t36)

                ' The negative verticals repeat the positive set, with every start moved to the
                ' matching negative line: calc_t37, calc_t38 or calc_t39 in place of calc_t22,
                ' calc_t23 or calc_t24.
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t37, pitem_l20, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l21, calc_t37, pitem_l21, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l22, calc_t38, pitem_l22, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l23, calc_t39, pitem_l23, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l24, calc_t38, pitem_l24, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l25, calc_t38, pitem_l25, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l26, calc_t37, pitem_l26, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l27, calc_t38, pitem_l27, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l28, calc_t39, pitem_l28, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l29, calc_t38, pitem_l29, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l30, calc_t38, pitem_l30, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l31, calc_t37, pitem_l31, calc_t51)
            ' Option 2 repeats the option 1 grid, extends every full-width rule to l36, and adds
            ' the part II columns l32 to l36.
            Case 2
                '横線
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t22, pitem_l36, calc_t22)
                g.DrawLine(New Pen(Color.Black), pitem_l21, calc_t23, pitem_l36, calc_t23)
                g.DrawLine(New Pen(Color.Black), pitem_l22, calc_t24, pitem_l24, calc_t24)
                g.DrawLine(New Pen(Color.Black), pitem_l27, calc_t24, pitem_l29, calc_t24)
                ' The extra short rule under part II's 最大応力, from l32 to l34, splits it into hole
                ' and edge as in the other two groups.
                g.DrawLine(New Pen(Color.Black), pitem_l32, calc_t24, pitem_l34, calc_t24)
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t26, pitem_l36, calc_t26)
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t28, pitem_l36, calc_t28)
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t30, pitem_l36, calc_t30)
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t32, pitem_l36, calc_t32)
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t34, pitem_l36, calc_t34)
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t36, pitem_l36, calc_t36)

                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t37, pitem_l36, calc_t37)
                g.DrawLine(New Pen(Color.Black), pitem_l21, calc_t38, pitem_l36, calc_t38)
                g.DrawLine(New Pen(Color.Black), pitem_l22, calc_t39, pitem_l24, calc_t39)
                g.DrawLine(New Pen(Color.Black), pitem_l27, calc_t39, pitem_l29, calc_t39)
                g.DrawLine(New Pen(Color.Black), pitem_l32, calc_t39, pitem_l34, calc_t39)
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t41, pitem_l36, calc_t41)
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t43, pitem_l36, calc_t43)
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t45, pitem_l36, calc_t45)
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t47, pitem_l36, calc_t47)
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t49, pitem_l36, calc_t49)
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t51, pitem_l36, calc_t51)

                'すべて縦線
                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t22, pitem_l20, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l21, calc_t22, pitem_l21, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l22, calc_t23, pitem_l22, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l23, calc_t24, pitem_l23, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l24, calc_t23, pitem_l24, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l25, calc_t23, pitem_l25, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l26, calc_t22, pitem_l26, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l27, calc_t23, pitem_l27, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l28, calc_t24, pitem_l28, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l29, calc_t23, pitem_l29, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l30, calc_t23, pitem_l30, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l31, calc_t22, pitem_l31, calc_t36)
                ' In part II the l32, l34 and l35 verticals start at calc_t23 and the l33 vertical
                ' at calc_t24, matching the first two groups. l36 runs from calc_t22 as the right
                ' border.
                g.DrawLine(New Pen(Color.Black), pitem_l32, calc_t23, pitem_l32, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l33, calc_t24, pitem_l33, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l34, calc_t23, pitem_l34, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l35, calc_t23, pitem_l35, calc_t36)
                g.DrawLine(New Pen(Color.Black), pitem_l36, calc_t22, pitem_l36, calc_t36)

                g.DrawLine(New Pen(Color.Black), pitem_l20, calc_t37, pitem_l20, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l21, calc_t37, pitem_l21, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l22, calc_t38, pitem_l22, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l23, calc_t39, pitem_l23, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l24, calc_t38, pitem_l24, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l25, calc_t38, pitem_l25, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l26, calc_t37, pitem_l26, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l27, calc_t38, pitem_l27, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l28, calc_t39, pitem_l28, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l29, calc_t38, pitem_l29, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l30, calc_t38, pitem_l30, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l31, calc_t37, pitem_l31, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l32, calc_t38, pitem_l32, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l33, calc_t39, pitem_l33, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l34, calc_t38, pitem_l34, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l35, calc_t38, pitem_l35, calc_t51)
                g.DrawLine(New Pen(Color.Black), pitem_l36, calc_t37, pitem_l36, calc_t51)
        End Select

        ' These are declared before the option branches so both branches fill the same names. Each
        ' branch sets only the ones its own table uses.
        Dim DP_y2 As Single
        Dim DP_y5 As Single
        Dim DP_y6 As Single
        Dim DP_y7 As Single
        Dim DP_y8 As Single
        Dim DP_y9 As Single
        Dim DP_y10 As Single
        Dim DP_y11 As Single
        Dim DPG_x0 As Single
        Dim DPG_x1 As Single
        Dim DPG_x2 As Single
        Dim DPG_x3 As Single
        Dim DPG_x4 As Single
        Dim PicNote_y As Single
        Dim PicY_x As Single
        Dim n_i As Integer
        Dim y_new As Single

        ' Only options 1 and 2 draw a peak coefficient table and images. With any other value the
        ' right side of the sheet stays empty.
        If My.Forms.WelbeRa.OptSelected_No = 1 Then
            'ピーク風力係数の表
            DP_y2 = pitem_t5
            ' The remaining lines fall every 20 px from DP_y5 = 120 down to DP_y11 = 240: a header
            ' row from 120 to 140, then one row per entry from 140.
            DP_y5 = DP_y2 + 1 * pgy_h
            DP_y6 = DP_y2 + 2 * pgy_h
            DP_y7 = DP_y2 + 3 * pgy_h
            DP_y8 = DP_y2 + 4 * pgy_h
            DP_y9 = DP_y2 + 5 * pgy_h
            DP_y10 = DP_y2 + 6 * pgy_h
            DP_y11 = DP_y2 + 7 * pgy_h

            ' DPG_x0 = 680 + 20 = 700 places the table 20 px right of the second table's border.
            ' The first table ends at 630, so it is clear of both.
            DPG_x0 = pitem_l12 + 20
            ' The 40 px taken off narrows the No. column to 60 px, from 700 to 760.
            DPG_x1 = DPG_x0 + cx1 - 40
            ' The coefficient columns follow at DPG_x2 = 760 + 60 = 820 and DPG_x3 = 880.
            DPG_x2 = DPG_x1 + cx2
            DPG_x3 = DPG_x2 + cx3
            DPG_x4 = DPG_x3 + cx4

            ' The title is drawn 20 px right of the narrowed column's centre, at (700 + 760) / 2 +
            ' 20 = 750.
            g.DrawString("ピーク風力係数", New Font(fstyle2, fsize1), Brushes.Black, (DPG_x0 + DPG_x1) / 2 + 20, (DP_y2 + DP_y5) / 2, stringFormat1)

            ' The header row is centred at y 130: No. at x 730, 中央部 at 790 and 隅角部 at 850.
            g.DrawString("No.", New Font(fstyle2, fsize1), Brushes.Black, (DPG_x0 + DPG_x1) / 2, (DP_y5 + DP_y6) / 2, stringFormat1)
            g.DrawString("中央部", New Font(fstyle2, fsize1), Brushes.Black, (DPG_x1 + DPG_x2) / 2, (DP_y5 + DP_y6) / 2, stringFormat1)
            g.DrawString("隅角部", New Font(fstyle2, fsize1), Brushes.Black, (DPG_x2 + DPG_x3) / 2, (DP_y5 + DP_y6) / 2, stringFormat1)
            ' Entry numbers 1 to 5 fall at y 150 to 230 in steps of 20, on every sheet, whatever
            ' calcnum_glass holds.
            g.DrawString("1", New Font(fstyle2, fsize1), Brushes.Black, (DPG_x0 + DPG_x1) / 2, (DP_y6 + DP_y7) / 2, stringFormat1)
            g.DrawString("2", New Font(fstyle2, fsize1), Brushes.Black, (DPG_x0 + DPG_x1) / 2, (DP_y7 + DP_y8) / 2, stringFormat1)
            g.DrawString("3", New Font(fstyle2, fsize1), Brushes.Black, (DPG_x0 + DPG_x1) / 2, (DP_y8 + DP_y9) / 2, stringFormat1)
            g.DrawString("4", New Font(fstyle2, fsize1), Brushes.Black, (DPG_x0 + DPG_x1) / 2, (DP_y9 + DP_y10) / 2, stringFormat1)
            g.DrawString("5", New Font(fstyle2, fsize1), Brushes.Black, (DPG_x0 + DPG_x1) / 2, (DP_y10 + DP_y11) / 2, stringFormat1)

            ' The loop fills rows for entries 0 to calcnum_glass inclusive, but the grid has rows
            ' for five entries only, DP_y6 to DP_y11. pGpeak_txt must hold an element for every k
            ' reached. The row centre is DP_y2 + (k + 2.5) × 20: k = 0 gives 150, the middle of
            ' DP_y6 (140) and DP_y7 (160). The central coefficient is the fixed text "3.5" on
            ' every row. The loop leaves k at calcnum_glass + 1.
            For k = 0 To My.Forms.WelbeRa.calcnum_glass
                '中央部
                g.DrawString("3.5", New Font(fstyle2, fsize1), Brushes.Black, (DPG_x1 + DPG_x2) / 2, (2 * DP_y2 + (2 * k + 5) * pgy_h) / 2, stringFormat1)
                '隅角部
                g.DrawString(My.Forms.WelbeRa.pGpeak_txt(k), New Font(fstyle2, fsize1), Brushes.Black, (DPG_x2 + DPG_x3) / 2, (2 * DP_y2 + (2 * k + 5) * pgy_h) / 2, stringFormat1)
            Next k

            ' The option 1 table has 2 px rules at DP_y5 and DP_y11, and every rule ends at DPG_x3
            ' = 880. Inner verticals are at DPG_x1 and DPG_x2 only, so there is no outer left or
            ' right border.
            g.DrawLine(New Pen(Color.Black, 2), DPG_x0, DP_y5, DPG_x3, DP_y5)
            g.DrawLine(New Pen(Color.Black), DPG_x0, DP_y6, DPG_x3, DP_y6)
            g.DrawLine(New Pen(Color.Black), DPG_x0, DP_y7, DPG_x3, DP_y7)
            g.DrawLine(New Pen(Color.Black), DPG_x0, DP_y8, DPG_x3, DP_y8)
            g.DrawLine(New Pen(Color.Black), DPG_x0, DP_y9, DPG_x3, DP_y9)
            g.DrawLine(New Pen(Color.Black), DPG_x0, DP_y10, DPG_x3, DP_y10)
            g.DrawLine(New Pen(Color.Black, 2), DPG_x0, DP_y11, DPG_x3, DP_y11)

            ' The verticals at 760 and 820 run only from 120 to 240, leaving the title row
            ' undivided.
            g.DrawLine(New Pen(Color.Black), DPG_x1, DP_y5, DPG_x1, DP_y11)
            g.DrawLine(New Pen(Color.Black), DPG_x2, DP_y5, DPG_x2, DP_y11)

            '画像ピクチャー１
            Dim Gmono_image1 As Image = My.Forms.Result_image.BlindPictureBox.Image
            ' In option 1 the third table ends at l31 = 600, so this 338 × 200 image fits to its
            ' right from x 620. Its top is level with the third table's top at 640.
            g.DrawImage(Gmono_image1, pitem_l31 + 20, calc_t22, img1_w, img1_h)

            '画像ピクチャー2
            Dim Gmono_image2 As Image = My.Forms.Result_image.GlassAbbrWPictureBox.Image
            ' Placed at x 700 and y 100 + 8 × 20 = 260 with height 360, the image ends at 620,
            ' level with the bottom of the second table.
            g.DrawImage(Gmono_image2, DPG_x0, DP_y2 + 8 * pgy_h, img3_w, img3_h)

        ElseIf My.Forms.WelbeRa.OptSelected_No = 2 Then
            'ピーク風力係数の表
            DP_y2 = y1 + kaiseki_t1
            ' DP_y5 = 200, DP_y6 = 220 and DP_y7 = 240 give one heading row and two value rows.
            DP_y5 = DP_y2 + 1 * pgy_h
            DP_y6 = DP_y2 + 2 * pgy_h
            DP_y7 = DP_y2 + 3 * pgy_h

            DPG_x0 = pitem_l12 + 20
            ' In option 2 the first column keeps its full 100 px, giving DPG_x0 = 700, x1 = 800,
            ' x2 = 860, x3 = 920 and x4 = 980.
            DPG_x1 = DPG_x0 + cx1
            DPG_x2 = DPG_x1 + cx2
            DPG_x3 = DPG_x2 + cx3
            DPG_x4 = DPG_x3 + cx4

            ' No 20 px shift is applied here, because the first column has its full width.
            g.DrawString("ピーク風力係数", New Font(fstyle2, fsize1), Brushes.Black, (DPG_x0 + DPG_x1) / 2, (DP_y2 + DP_y5) / 2, stringFormat1)
            g.DrawString("中央部", New Font(fstyle2, fsize1), Brushes.Black, (DPG_x1 + DPG_x2) / 2, (DP_y2 + DP_y5) / 2, stringFormat1)
            g.DrawString("部位 I", New Font(fstyle2, fsize1), Brushes.Black, (DPG_x2 + DPG_x3) / 2, (DP_y2 + DP_y5) / 2, stringFormat1)
            g.DrawString("部位 II", New Font(fstyle2, fsize1), Brushes.Black, (DPG_x3 + DPG_x4) / 2, (DP_y2 + DP_y5) / 2, stringFormat1)

            ' Rows here are for pressure sign, not for entry numbers. Each cell holds one value
            ' for all entries, matching the single load values used in the third table for option
            ' 2.
            g.DrawString("正圧時", New Font(fstyle2, fsize1), Brushes.Black, (DPG_x0 + DPG_x1) / 2, (DP_y5 + DP_y6) / 2, stringFormat1)
            g.DrawString("負圧時", New Font(fstyle2, fsize1), Brushes.Black, (DPG_x0 + DPG_x1) / 2, (DP_y6 + DP_y7) / 2, stringFormat1)

            ' The six coefficient texts are drawn as stored. The S names fill the positive row and
            ' the H names the negative row, in the same column order as SC_P, S1_P and S2_P and
            ' HC_P, H1_P and H2_P in the third table.
            g.DrawString(My.Forms.WelbeRa.SC_CGpeak_txt, New Font(fstyle2, fsize1), Brushes.Black, (DPG_x1 + DPG_x2) / 2, (DP_y5 + DP_y6) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.S1_CGpeak_txt, New Font(fstyle2, fsize1), Brushes.Black, (DPG_x2 + DPG_x3) / 2, (DP_y5 + DP_y6) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.S2_CGpeak_txt, New Font(fstyle2, fsize1), Brushes.Black, (DPG_x3 + DPG_x4) / 2, (DP_y5 + DP_y6) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.HC_CGpeak_txt, New Font(fstyle2, fsize1), Brushes.Black, (DPG_x1 + DPG_x2) / 2, (DP_y6 + DP_y7) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.H1_CGpeak_txt, New Font(fstyle2, fsize1), Brushes.Black, (DPG_x2 + DPG_x3) / 2, (DP_y6 + DP_y7) / 2, stringFormat1)
            g.DrawString(My.Forms.WelbeRa.H2_CGpeak_txt, New Font(fstyle2, fsize1), Brushes.Black, (DPG_x3 + DPG_x4) / 2, (DP_y6 + DP_y7) / 2, stringFormat1)

            ' The 2 px rules at DP_y2 and DP_y7 frame the top and bottom. The verticals at DPG_x1
            ' to DPG_x3 divide the columns, and there is no outer border.
            g.DrawLine(New Pen(Color.Black, 2), DPG_x0, DP_y2, DPG_x4, DP_y2)
            g.DrawLine(New Pen(Color.Black), DPG_x0, DP_y5, DPG_x4, DP_y5)
            g.DrawLine(New Pen(Color.Black), DPG_x0, DP_y6, DPG_x4, DP_y6)
            g.DrawLine(New Pen(Color.Black, 2), DPG_x0, DP_y7, DPG_x4, DP_y7)

            g.DrawLine(New Pen(Color.Black), DPG_x1, DP_y2, DPG_x1, DP_y7)
            g.DrawLine(New Pen(Color.Black), DPG_x2, DP_y2, DPG_x2, DP_y7)
            g.DrawLine(New Pen(Color.Black), DPG_x3, DP_y2, DPG_x3, DP_y7)

            ' The balcony picture is read from BalconyPictureBox on Result_image and, like the
            ' option 1 pictures, must be present when this runs.
            Dim Gmono_image1 As Image = My.Forms.Result_image.BalconyPictureBox.Image
            ' With y = 180 − 9 × 20 = 0, the 292 × 132 balcony image occupies the top right of the
            ' sheet, above the peak table.
            g.DrawImage(Gmono_image1, DPG_x0, DP_y2 - 9 * pgy_h, img2_w, img2_h)

            ' Both options draw this picture at x 700 with the same size. The different row
            ' arithmetic gives the same top, 100 + 160 in option 1 and 180 + 80 here, so it lands
            ' at 260 either way.
            Dim Gmono_image2 As Image = My.Forms.Result_image.GlassAbbrWPictureBox.Image
            ' With y = 180 + 4 × 20 = 260 and height 360, the image ends at 620, level with the
            ' second table's bottom, as in option 1.
            g.DrawImage(Gmono_image2, DPG_x0, DP_y2 + 4 * pgy_h, img3_w, img3_h)
        End If

        '注釈を描くスタート位置
        PicNote_y = calc_t51 + note_t
        ' PicY_x = 10 + 0 = 10 is the heading column. Note texts are drawn at PicY_x + My_x = 80.
        PicY_x = x1 + note_x '一番左からの距離

        ' n_i counts the note rows used so far, and each y is PicNote_y + n_i × 20. A heading and
        ' a note drawn with the same n_i therefore share a line.
        n_i = 0
        ' A group heading is drawn on the same row as the group's first note. n_i advances only
        ' after the note, not after the heading.
        g.DrawString("計算方法", New Font(fstyle2, fsize2), Brushes.Black, PicY_x, PicNote_y + n_i * note_h)
        ' Notes are taken by fixed index and out of numeric order: 1, 0, 5, then 12, 15, 16, then
        ' 20, 21, 17, 18, 19. The Notes array must reach index 19 for every sheet, and index 21
        ' for option 2.
        g.DrawString(My.Forms.WelbeRa.Notes(1), New Font(fstyle2, fsize2), Brushes.Black, PicY_x + My_x, PicNote_y + n_i * note_h)
        n_i = n_i + 1
        ' Notes(0) follows at y 1260 and Notes(5) at 1280, both without a heading.
        g.DrawString(My.Forms.WelbeRa.Notes(0), New Font(fstyle2, fsize2), Brushes.Black, PicY_x + My_x, PicNote_y + n_i * note_h)
        n_i = n_i + 1
        g.DrawString(My.Forms.WelbeRa.Notes(5), New Font(fstyle2, fsize2), Brushes.Black, PicY_x + My_x, PicNote_y + n_i * note_h)
        n_i = n_i + 1
        ' 表の見方 lands on row 3, at y 1300, beside Notes(12). Notes(15) follows at 1320.
        g.DrawString("表の見方", New Font(fstyle2, fsize2), Brushes.Black, PicY_x, PicNote_y + n_i * note_h)
        g.DrawString(My.Forms.WelbeRa.Notes(12), New Font(fstyle2, fsize2), Brushes.Black, PicY_x + My_x, PicNote_y + n_i * note_h)
        n_i = n_i + 1
        g.DrawString(My.Forms.WelbeRa.Notes(15), New Font(fstyle2, fsize2), Brushes.Black, PicY_x + My_x, PicNote_y + n_i * note_h)
        n_i = n_i + 1
        ' Notes(16) is printed only if one of the five entries was double glazed, which the second
        ' table recorded in notes_Flag.
        If notes_Flag = 1 Then
            ' When drawn, Notes(16) takes row 5 at y 1340 and pushes every later note down by 20
            ' px.
            g.DrawString(My.Forms.WelbeRa.Notes(16), New Font(fstyle2, fsize2), Brushes.Black, PicY_x + My_x, PicNote_y + n_i * note_h)
            n_i = n_i + 1
        End If

        ' ご注意 shares its row with Notes(20) in option 2 and with Notes(17) otherwise, because n_i
        ' is not advanced after the heading.
        g.DrawString("ご注意", New Font(fstyle2, fsize2), Brushes.Black, PicY_x, PicNote_y + n_i * note_h)
        If My.Forms.WelbeRa.OptSelected_No = 2 Then '部位 I 、部位 II を選択した場合に出力
            ' In option 2, Notes(20) and Notes(21) come before Notes(17), so the last three notes
            ' move two rows, 40 px, further down.
            g.DrawString(My.Forms.WelbeRa.Notes(20), New Font(fstyle2, fsize2), Brushes.Black, PicY_x + My_x, PicNote_y + n_i * note_h)
            n_i = n_i + 1
            g.DrawString(My.Forms.WelbeRa.Notes(21), New Font(fstyle2, fsize2), Brushes.Black, PicY_x + My_x, PicNote_y + n_i * note_h)
            n_i = n_i + 1
        End If
        ' Notes(17) to Notes(19) are drawn for every option. With option 1 and no double glazing
        ' they fall at y 1340, 1360 and 1380.
        g.DrawString(My.Forms.WelbeRa.Notes(17), New Font(fstyle2, fsize2), Brushes.Black, PicY_x + My_x, PicNote_y + n_i * note_h)
        n_i = n_i + 1
        g.DrawString(My.Forms.WelbeRa.Notes(18), New Font(fstyle2, fsize2), Brushes.Black, PicY_x + My_x, PicNote_y + n_i * note_h)
        n_i = n_i + 1
        g.DrawString(My.Forms.WelbeRa.Notes(19), New Font(fstyle2, fsize2), Brushes.Black, PicY_x + My_x, PicNote_y + n_i * note_h)
        n_i = n_i + 1

        ' The notes block holds 8 rows, plus 1 when an entry is double glazed and 2 more for
        ' option 2. So y_new runs from 1240 + 8 × 20 = 1400 up to 1240 + 11 × 20 = 1460.
        y_new = PicNote_y + n_i * note_h
        ' The height comes from the last note line, not from the bitmap. The bitmap, sized from
        ' AvailJudgePictureBox, must be at least 1030 by y_new for the whole sheet to show.
        ClipPictureBox.Size = New Size(CInt(x0), CInt(y_new))

        ' The Graphics is released once drawing is done. The bitmap is kept, because the picture
        ' box displays it from here on.
        g.Dispose()
        ' The fonts and pens created inline above are no longer referenced, so their native
        ' objects are released here through their finalizers.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        ClipPictureBox.Image = disp

    End Sub
#End Region

End Class
