Partial Public Class Result_AvailJudge_DPG
    Inherits Form

    ''' <summary>
    ''' Builds the whole result sheet as one bitmap and puts it into AvailJudgePictureBox. It draws,
    ''' from top to bottom, the design-condition block, the five-row glass table for index 0, the
    ''' positive and negative result tables, a peak-coefficient table with pictures taken from
    ''' Result_image, and the notes. Everything it prints is read from WelbeRa, so those values must
    ''' be set before it runs. It also leaves values in fields it does not declare: notes_Flag, i,
    ''' j, k, iin and the alignment of stringFormat1 and stringFormat2. At the end it replaces both
    ''' the box's size and its image.
    ''' </summary>
    Private Sub Result_display()

        ' notes_Flag is not declared in this method and keeps its value between calls, so it must
        ' be cleared here. Otherwise a two-pane row from an earlier display would still add
        ' Notes(16) to a sheet without one. Only the Num_glass = 1 branches set it back to 1.
        notes_Flag = 0

        ' The bitmap takes the box's size as it is on entry. All positions below are fixed pixel
        ' values and do not scale with this size.
        Dim img3 As New Bitmap(AvailJudgePictureBox.Width, AvailJudgePictureBox.Height)
        ' All drawing goes through g3 into img3 in memory. Nothing reaches the screen until img3
        ' is assigned to the box at the end, so an exception part way through leaves the previous
        ' image showing.
        Dim g3 As Graphics = Graphics.FromImage(img3)

        '描くための四角を作成する
        Dim myRectangle As Rectangle = New Rectangle(0, 0, AvailJudgePictureBox.Width, AvailJudgePictureBox.Height)
        ' The region covers exactly the bitmap's own rectangle from (0, 0), so the fill below
        ' reaches every pixel. It is used only for that fill and is released near the end.
        Dim myRegion As Region = New Region(myRectangle)

        '指定された四角を背景色で塗りつぶす
        Dim myBrush As New SolidBrush(Color.FromArgb(255, 242, 242, 242))
        ' The whole bitmap is filled with light grey (242, 242, 242) first. A new Bitmap starts
        ' transparent, so without this fill the box's own background would show through behind the
        ' text.
        g3.FillRegion(myBrush, myRegion)

        'PictureBox上で印刷します
        stringFormat1.Alignment = StringAlignment.Center
        ' stringFormat1 is a member that is not declared here. Centring it both ways makes each
        ' DrawString that passes it treat the given point as the middle of the text. That is why
        ' the table cells below pass midpoints such as (dp_x_1 + dp_x_2) / 2. Calls without a
        ' format treat the point as the text's top-left corner, as the condition block does.
        stringFormat1.LineAlignment = StringAlignment.Center
        stringFormat2.Alignment = StringAlignment.Center

        ' Fsz_base1 is the body size. Fsz_base2 is used only for roughness category 1, Fsz_base3
        ' for the notes, and Fsz_base4 for the superscript 2. Font_x and Font_y shift that
        ' superscript right and up from its unit's centre.
        Dim Fsz_base1 As Single = 10
        Dim Fsz_base2 As Single = 8.5
        Dim Fsz_base3 As Single = 8.0
        ' Every DrawString below creates its own Font from this family and one of the four sizes,
        ' so changing the name here changes all the text on the sheet at once.
        Dim Fnt_base As String = "MS UI Gothic"
        Dim Fsz_base4 As Single = 7.0
        Dim Font_x As Single = 4.0
        Dim Font_y As Single = -3.0
        '-------------------------------------------------------
        Dim y_org As Single = 20.0
        ' x_end becomes the final width of the box. The widest content fits inside it: the result
        ' tables end at 880, option 2's coefficient table at 980, its balcony picture at 700 + 292
        ' = 992, and option 1's blind picture at 620 + 338 = 958.
        Dim x_end As Single = 1030.0
        ' x_org = 10 is the shared left margin. The condition block, the glass table, both result
        ' tables and the notes all start from it. The coefficient tables and pictures are placed
        ' from dp_x_13 and dp_x_32, which are built from x_org too, so changing it shifts
        ' everything sideways except the final width x_end.
        Dim x_org As Single = 10.0
        ' y_top is the base of every condition row. The glass table, the result tables and the
        ' notes chain down from dpy12, and option 2's coefficient table uses y_top directly.
        ' Raising it therefore moves the whole sheet down and grows the final height by the same
        ' amount.
        Dim y_top As Single = 0.0
        Dim x1 As Single = 80.0
        Dim x2 As Single = 200.0
        Dim x3 As Single = 340.0
        ' dt_y sets the condition row height. dp_y_1 starts from dpy12 = y_top + 12 × dt_y, and
        ' option 1's coefficient table starts from dpy5, so every table below moves when this
        ' changes.
        Dim dt_y As Single = 20.0
        Dim ds_x As Single = 5.0
        Dim s_top As Single = 0.0
        ' dp_y is the 20 px gap between the condition block's bottom thick line at 240 and the
        ' glass table's top line at 260.
        Dim dp_y As Single = 20.0
        ' da_y is the glass table's band height. It also serves as the offset that splits a row's
        ' 40 px name area into two 20 px lines.
        Dim da_y As Single = 20.0
        ' dp_y1 to dp_y13 give these widths in order: 30 for No., 50 for each of the two size
        ' columns and the area, then 80, 40, 80 across the outdoor side, 40 for the gap column,
        ' 80, 40, 80 across the indoor side, 50 for support points and 40 for the footnote marks.
        Dim dp_y1 As Single = 30.0
        Dim dp_y2 As Single = 50.0
        Dim dp_y3 As Single = 50.0
        Dim dp_y4 As Single = 50.0
        Dim dp_y5 As Single = 80.0
        Dim dp_y6 As Single = 40.0
        Dim dp_y7 As Single = 80.0
        Dim dp_y8 As Single = 40.0
        Dim dp_y9 As Single = 80.0
        Dim dp_y10 As Single = 40.0
        Dim dp_y11 As Single = 80.0
        Dim dp_y12 As Single = 50.0
        Dim dp_y13 As Single = 40.0
        Dim w_left As Single = 0.0
        ' w1_1 is the gap above the result tables and w1_2 their row step. w1_5 and w2_1 to w2_15
        ' are the result column widths.
        Dim w1_1 As Single = 20.0
        Dim w1_2 As Single = 20.0
        Dim w1_3 As Single = 5.0
        Dim w1_4 As Single = 5.0
        ' w1_5 = 30 makes the result tables' No. column the same width as the glass table's, so
        ' both sit at 10 to 40.
        Dim w1_5 As Single = 30.0
        ' Each group of five widths repeats 60, 60, 60, 60, 40. The three groups therefore line up
        ' column for column, and every value in a later group sits exactly 280 px right of its
        ' first-group match.
        Dim w2_1 As Single = 60.0
        Dim w2_2 As Single = 60.0
        Dim w2_3 As Single = 60.0
        Dim w2_4 As Single = 60.0
        Dim w2_5 As Single = 40.0
        Dim w2_6 As Single = 60.0
        Dim w2_7 As Single = 60.0
        Dim w2_8 As Single = 60.0
        Dim w2_9 As Single = 60.0
        Dim w2_10 As Single = 40.0
        Dim w2_11 As Single = 60.0
        Dim w2_12 As Single = 60.0
        Dim w2_13 As Single = 60.0
        Dim w2_14 As Single = 60.0
        Dim w2_15 As Single = 40.0
        '------------------------------------------------
        Dim x_pic As Single = 700.0
        ' y_pic puts option 2's coefficient table top at y_top + 180 = 180. That is inside the
        ' condition block's height but right of its lines, which end at 630.
        Dim y_pic As Single = 180.0
        ' dp_pic is the row step of both coefficient tables. It is also the unit used to place the
        ' pictures: 8, 4 and 9 steps from the table top.
        Dim dp_pic As Single = 20.0
        Dim s_pic As Single = 5.0
        ' These are the coefficient table's column widths. Option 1 trims the first one by 40, and
        ' option 2 uses all four as given.
        Dim w_pic1 As Single = 100.0
        Dim w_pic2 As Single = 60.0
        Dim w_pic3 As Single = 60.0
        Dim w_pic4 As Single = 60.0


        '----------------------------------------------------------------
        Dim Pic1_x0 As Integer = 338
        Dim Pic1_y0 As Integer = 200
        Dim Pic2_x0 As Integer = 292
        Dim Pic2_y0 As Integer = 132
        Dim Pic3_x0 As Integer = 240
        Dim Pic3_y0 As Integer = 360
        '----------------------------------------------------------------
        Dim da_x0 As Single = 0.0
        Dim db_y0 As Single = 20.0
        Dim dc_y0 As Single = 20.0
        Dim dd_y0 As Single = 70.0
        '------------------------------------------------------
        Dim dpy1, dpy2, dpy3, dpy4, dpy5, dpy6 As Single
        Dim dpy7, dpy8, dpy9, dpy10, dpy11, dpy12 As Single

        ' The condition rows are 20 px apart: dpy1 = 20 up to dpy12 = 240. Text sits ds_x = 5 px
        ' below its row line.
        dpy1 = y_top + 1 * dt_y
        dpy2 = y_top + 2 * dt_y
        dpy3 = y_top + 3 * dt_y
        dpy4 = y_top + 4 * dt_y
        dpy5 = y_top + 5 * dt_y
        dpy6 = y_top + 6 * dt_y
        dpy7 = y_top + 7 * dt_y
        dpy8 = y_top + 8 * dt_y
        dpy9 = y_top + 9 * dt_y
        dpy10 = y_top + 10 * dt_y
        dpy11 = y_top + 11 * dt_y
        dpy12 = y_top + 12 * dt_y

        Dim dpx1 As Single
        Dim dpx2 As Single
        Dim dpx3 As Single

        ' The condition block has three x positions. dpx1 = 90 starts the second label column,
        ' dpx2 = 290 the values, and dpx3 = 630 ends the row lines.
        dpx1 = x_org + x1
        dpx2 = dpx1 + x2
        dpx3 = dpx2 + x3


        ' With no StringFormat, (x_org, 5) is the text's top-left corner. The title and building
        ' name sit in the 0 to 20 band above the first thick line, and no line is drawn at y_top.
        g3.DrawString("板ガラスの耐風圧検討" + WelbeRa.Bldg_name, New Font(Fnt_base, Fsz_base1), Brushes.Black, x_org, y_top + ds_x)
        ' The left-column section labels are drawn from the top-left at x_org, 5 px under each row
        ' line, so their tops are at 25, 45 and 65 for the first three rows.
        g3.DrawString("検討部位", New Font(Fnt_base, Fsz_base1), Brushes.Black, x_org, dpy1 + ds_x)
        g3.DrawString("支持方法", New Font(Fnt_base, Fsz_base1), Brushes.Black, x_org, dpy2 + ds_x)
        g3.DrawString("計算内容", New Font(Fnt_base, Fsz_base1), Brushes.Black, x_org, dpy3 + ds_x)
        ' The load label at x_org shares row dpy4 with the first sub-item. The row lines from dpy5
        ' to dpy11 start at dpx1, so this label's cell stays open down to dpy12.
        g3.DrawString("設計荷重", New Font(Fnt_base, Fsz_base1), Brushes.Black, x_org, dpy4 + ds_x)

        ' The load block's sub-labels start at dpx1 = 90, one per row from dpy4 to dpy11, so their
        ' text tops run 85, 105 and so on down to 225.
        g3.DrawString("建設予定地", New Font(Fnt_base, Fsz_base1), Brushes.Black, dpx1, dpy4 + ds_x)
        g3.DrawString("基準風速", New Font(Fnt_base, Fsz_base1), Brushes.Black, dpx1, dpy5 + ds_x)
        g3.DrawString("建物の型", New Font(Fnt_base, Fsz_base1), Brushes.Black, dpx1, dpy6 + ds_x)
        g3.DrawString("建物の高さと軒の高さとの平均H", New Font(Fnt_base, Fsz_base1), Brushes.Black, dpx1, dpy7 + ds_x)
        g3.DrawString("建物の短辺長さb", New Font(Fnt_base, Fsz_base1), Brushes.Black, dpx1, dpy8 + ds_x)
        ' Only option 1 has a long-side row. Option 2 draws an empty string and leaves the dpy9
        ' row blank, and any other value draws neither.
        If WelbeRa.OptSelected_No = 1 Then
            g3.DrawString("建物の長辺長さb'", New Font(Fnt_base, Fsz_base1), Brushes.Black, dpx1, dpy9 + ds_x)
        ElseIf WelbeRa.OptSelected_No = 2 Then
            g3.DrawString("", New Font(Fnt_base, Fsz_base1), Brushes.Black, dpx1, dpy9 + ds_x)
        End If
        ' The roughness category and return period are the last two rows, with text tops at 205
        ' and 225. The thick line at 240 closes the block below them.
        g3.DrawString("地表面粗度区分", New Font(Fnt_base, Fsz_base1), Brushes.Black, dpx1, dpy10 + ds_x)
        g3.DrawString("再現期間", New Font(Fnt_base, Fsz_base1), Brushes.Black, dpx1, dpy11 + ds_x)

        ' The same OptSelected_No that names the part here also decides, further down, whether the
        ' long-side row appears, how many result groups and headings are drawn, which coefficient
        ' table and pictures are used, and which notes are printed.
        g3.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(Fnt_base, Fsz_base1), Brushes.Black, dpx1, dpy1 + ds_x)
        ' Siji_No also picks the glass table's size headings. 1 and 2 give free edge and supported
        ' edge, and other values give width and height.
        g3.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(Fnt_base, Fsz_base1), Brushes.Black, dpx1, dpy2 + ds_x)
        g3.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(Fnt_base, Fsz_base1), Brushes.Black, dpx1, dpy3 + ds_x)

        ' dsp1 holds Hi for the H row and dsp2 holds Haba for the short-side row. Both pass
        ' through the Format2 pattern before the [m] suffix is added.
        Dim dsp1, dsp2, dsp3 As String
        dsp1 = Format(WelbeRa.Hi, WelbeRa.Format2)
        dsp2 = Format(WelbeRa.Haba, WelbeRa.Format2)

        ' With V0_set_Flag off, the location cell shows a dash. V0 itself is printed in the next
        ' row in either case.
        If WelbeRa.V0_set_Flag = True Then
            ' Prefecture and city are joined with one space and start at dpx2 = 290 in the dpy4
            ' row, with the text top at 85.
            g3.DrawString(WelbeRa.disp_pref + " " + WelbeRa.disp_city, New Font(Fnt_base, Fsz_base1), Brushes.Black, dpx2, dpy4 + ds_x)
        Else
            g3.DrawString("-", New Font(Fnt_base, Fsz_base1), Brushes.Black, dpx2, dpy4 + ds_x)
        End If
        ' V0 is joined with &, so a numeric value becomes text before the unit is added.
        g3.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(Fnt_base, Fsz_base1), Brushes.Black, dpx2, dpy5 + ds_x)
        ' Tmono_No picks the building-type text from Tmono_Name, shown with its top at 125 in the
        ' dpy6 row.
        g3.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(Fnt_base, Fsz_base1), Brushes.Black, dpx2, dpy6 + ds_x)
        g3.DrawString(dsp1 + "  [m]", New Font(Fnt_base, Fsz_base1), Brushes.Black, dpx2, dpy7 + ds_x)
        g3.DrawString(dsp2 + "  [m]", New Font(Fnt_base, Fsz_base1), Brushes.Black, dpx2, dpy8 + ds_x)
        ' The long side is formatted only in option 1. The value row then matches the label row
        ' above.
        If WelbeRa.OptSelected_No = 1 Then
            dsp3 = Format(WelbeRa.Haba2, WelbeRa.Format2)
            g3.DrawString(dsp3 + "  [m]", New Font(Fnt_base, Fsz_base1), Brushes.Black, dpx2, dpy9 + ds_x)
        ElseIf WelbeRa.OptSelected_No = 2 Then
            g3.DrawString("", New Font(Fnt_base, Fsz_base1), Brushes.Black, dpx2, dpy9 + ds_x)
        End If
        ' Only roughness category 1 is written in the 8.5-point font. Every other category uses
        ' the 10-point body size.
        If WelbeRa.Sodo_No = 1 Then
            g3.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(Fnt_base, Fsz_base2), Brushes.Black, dpx2, dpy10 + ds_x)
        Else
            g3.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(Fnt_base, Fsz_base1), Brushes.Black, dpx2, dpy10 + ds_x)
        End If

        ' With RepPer_Flag set, the return period is a named entry from Sai_Name. Otherwise the
        ' free text in sai_dir is printed.
        If WelbeRa.RepPer_Flag = True Then
            g3.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(Fnt_base, Fsz_base1), Brushes.Black, dpx2, dpy11 + ds_x)
        Else
            g3.DrawString(WelbeRa.sai_dir, New Font(Fnt_base, Fsz_base1), Brushes.Black, dpx2, dpy11 + ds_x)
        End If

        ' Thick lines at dpy1, dpy4 and dpy12 separate the top rows from the load block. The thin
        ' lines start at x_org above dpy4 and at dpx1 below it. This block draws no vertical
        ' lines.
        g3.DrawLine(New Pen(Color.Black, 2), x_org, dpy1, dpx3, dpy1)
        ' The thin lines at dpy2 and dpy3 (40 and 60) run the full width from 10 to 630 and close
        ' the three top rows. A width-2 pen straddles its line, so each thick line covers about
        ' one pixel on either side.
        g3.DrawLine(New Pen(Color.Black), x_org, dpy2, dpx3, dpy2)
        g3.DrawLine(New Pen(Color.Black), x_org, dpy3, dpx3, dpy3)
        g3.DrawLine(New Pen(Color.Black, 2), x_org, dpy4, dpx3, dpy4)
        g3.DrawLine(New Pen(Color.Black), dpx1, dpy5, dpx3, dpy5)
        g3.DrawLine(New Pen(Color.Black), dpx1, dpy6, dpx3, dpy6)
        g3.DrawLine(New Pen(Color.Black), dpx1, dpy7, dpx3, dpy7)
        g3.DrawLine(New Pen(Color.Black), dpx1, dpy8, dpx3, dpy8)
        g3.DrawLine(New Pen(Color.Black), dpx1, dpy9, dpx3, dpy9)
        g3.DrawLine(New Pen(Color.Black), dpx1, dpy10, dpx3, dpy10)
        g3.DrawLine(New Pen(Color.Black), dpx1, dpy11, dpx3, dpy11)
        ' The thick line at 240 closes the condition block. dp_y_1 below is measured from the same
        ' dpy12, so the glass table always starts dp_y below this line.
        g3.DrawLine(New Pen(Color.Black, 2), x_org, dpy12, dpx3, dpy12)


        '-----------

        Dim dp_y_1 As Single
        Dim dp_y_2 As Single
        Dim dp_y_3 As Single
        Dim dp_y_4 As Single
        Dim dp_y_5 As Single
        Dim dp_y_6 As Single
        Dim dp_y_7 As Single
        Dim dp_y_8 As Single
        Dim dp_y_9 As Single
        Dim dp_y_10 As Single
        Dim dp_y_11 As Single
        Dim dp_y_12 As Single
        Dim dp_y_13 As Single
        Dim dp_y_14 As Single

        ' Glass table rows step 20 px from dp_y_1 = 260. The headings use 260-280-300-320. Each
        ' glass row then takes three steps: dp_y_4 = 320 to dp_y_5 = 360 holds two name lines and
        ' dp_y_5 to dp_y_6 = 380 holds the thickness. This is why the multipliers skip 4, 7, 10,
        ' 13 and 16. Five rows end at dp_y_14 = 620.
        dp_y_1 = dpy12 + dp_y
        ' Each of these is measured from dp_y_1 rather than chained from the one before, so
        ' changing da_y rescales the whole glass table from its top line.
        dp_y_2 = dp_y_1 + 1 * da_y
        dp_y_3 = dp_y_1 + 2 * da_y
        dp_y_4 = dp_y_1 + 3 * da_y
        dp_y_5 = dp_y_1 + 5 * da_y
        dp_y_6 = dp_y_1 + 6 * da_y
        dp_y_7 = dp_y_1 + 8 * da_y
        dp_y_8 = dp_y_1 + 9 * da_y
        dp_y_9 = dp_y_1 + 11 * da_y
        dp_y_10 = dp_y_1 + 12 * da_y
        dp_y_11 = dp_y_1 + 14 * da_y
        dp_y_12 = dp_y_1 + 15 * da_y
        dp_y_13 = dp_y_1 + 17 * da_y
        dp_y_14 = dp_y_1 + 18 * da_y

        Dim dp_x_1 As Single
        Dim dp_x_2 As Single
        Dim dp_x_3 As Single
        Dim dp_x_4 As Single
        Dim dp_x_5 As Single
        Dim dp_x_6 As Single
        Dim dp_x_7 As Single
        Dim dp_x_8 As Single
        Dim dp_x_9 As Single
        Dim dp_x_10 As Single
        Dim dp_x_11 As Single
        Dim dp_x_12 As Single
        Dim dp_x_13 As Single
        Dim dp_x_14 As Single

        ' dp_x_1 is the table's left border at x_org + s_top = 10. s_top is 0, so the glass table
        ' lines up with the condition block.
        dp_x_1 = x_org + s_top
        ' These column widths are stored in dp_y1 to dp_y13 despite the names. The columns fall at
        ' 10, 40, 90, 140, 190, 270, 310, 390, 430, 510, 550, 630, 680 and 720. dp_x_6, dp_x_7,
        ' dp_x_10 and dp_x_11 get no vertical line and serve only as text anchors. dp_x_14 lies
        ' right of the table's last border at dp_x_13.
        dp_x_2 = dp_x_1 + dp_y1
        dp_x_3 = dp_x_2 + dp_y2
        dp_x_4 = dp_x_3 + dp_y3
        dp_x_5 = dp_x_4 + dp_y4
        dp_x_6 = dp_x_5 + dp_y5
        dp_x_7 = dp_x_6 + dp_y6
        dp_x_8 = dp_x_7 + dp_y7
        dp_x_9 = dp_x_8 + dp_y8
        dp_x_10 = dp_x_9 + dp_y9
        dp_x_11 = dp_x_10 + dp_y10
        dp_x_12 = dp_x_11 + dp_y11
        dp_x_13 = dp_x_12 + dp_y12
        dp_x_14 = dp_x_13 + dp_y13

        ' Row numbers are centred over a row's full three-band height, for example row 1 at (320 +
        ' 380) / 2 = 350.
        g3.DrawString("No.", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_1 + dp_x_2) / 2, (dp_y_1 + dp_y_4) / 2, stringFormat1)
        g3.DrawString("1", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_1 + dp_x_2) / 2, (dp_y_4 + dp_y_6) / 2, stringFormat1)
        g3.DrawString("2", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_1 + dp_x_2) / 2, (dp_y_6 + dp_y_8) / 2, stringFormat1)
        g3.DrawString("3", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_1 + dp_x_2) / 2, (dp_y_8 + dp_y_10) / 2, stringFormat1)
        g3.DrawString("4", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_1 + dp_x_2) / 2, (dp_y_10 + dp_y_12) / 2, stringFormat1)
        g3.DrawString("5", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_1 + dp_x_2) / 2, (dp_y_12 + dp_y_14) / 2, stringFormat1)

        ' The size heading spans the two size columns and the area, 40 to 190. It is centred at
        ' 115 in the top band (270).
        g3.DrawString("ガラス寸法", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_2 + dp_x_5) / 2, (dp_y_1 + dp_y_2) / 2, stringFormat1)

        ' Support methods 1 and 2 label the two size columns as free edge and supported edge, and
        ' all others use width and height. The size values go into the same two columns either
        ' way.
        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
            g3.DrawString("フリー辺", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_2 + dp_x_3) / 2, (dp_y_2 + dp_y_3) / 2, stringFormat1)
            g3.DrawString("支持辺", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_3 + dp_x_4) / 2, (dp_y_2 + dp_y_3) / 2, stringFormat1)
        Else
            g3.DrawString("幅", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_2 + dp_x_3) / 2, (dp_y_2 + dp_y_3) / 2, stringFormat1)
            g3.DrawString("高さ", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_3 + dp_x_4) / 2, (dp_y_2 + dp_y_3) / 2, stringFormat1)
        End If


        ' The area heading goes at 165 in the 280 to 300 band. The three unit labels sit in the
        ' 300 to 320 band, centred at 65, 115 and 165.
        g3.DrawString("面積", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_4 + dp_x_5) / 2, (dp_y_2 + dp_y_3) / 2, stringFormat1)
        g3.DrawString("[mm]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_2 + dp_x_3) / 2, (dp_y_3 + dp_y_4) / 2, stringFormat1)
        g3.DrawString("[mm]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_3 + dp_x_4) / 2, (dp_y_3 + dp_y_4) / 2, stringFormat1)
        g3.DrawString("[m  ]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_4 + dp_x_5) / 2, (dp_y_3 + dp_y_4) / 2, stringFormat1)
        ' The unit text "[m  ]" leaves a two-space gap. The small "2" goes into that gap, 4 px
        ' right of and 3 px above the unit's centre, so it reads as a superscript. Changing the
        ' spaces or Font_x/Font_y misplaces it.
        g3.DrawString("2", New Font(Fnt_base, Fsz_base4), Brushes.Black, (dp_x_4 + dp_x_5) / 2 + Font_x, (dp_y_3 + dp_y_4) / 2 + Font_y, stringFormat1)

        ' The composition title covers columns 190 to 630 and is centred at 410, with its
        ' explanatory line in the next band at 290. The side labels below are centred at 290 for
        ' the outdoor cells 190 to 390 and at 530 for the indoor cells 430 to 630.
        g3.DrawString("ガラス構成", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_12) / 2, (dp_y_1 + dp_y_2) / 2, stringFormat1)
        g3.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_12) / 2, (dp_y_2 + dp_y_3) / 2, stringFormat1)
        g3.DrawString("室外側", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_8) / 2, (dp_y_3 + dp_y_4) / 2, stringFormat1)
        ' The dash heads the narrow column from dp_x_8 to dp_x_9 between the outdoor and indoor
        ' panes. That column holds the gap entry of two-pane rows.
        g3.DrawString("－", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_8 + dp_x_9) / 2, (dp_y_3 + dp_y_4) / 2, stringFormat1)
        g3.DrawString("室内側", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_9 + dp_x_12) / 2, (dp_y_3 + dp_y_4) / 2, stringFormat1)

        ' The support-points heading stacks three lines at 270, 290 and 310 in the 630 to 680
        ' column. The dp_y_2 and dp_y_3 lines stop short of this column, so the three lines read
        ' as one heading cell from 260 to 320, just as the No. cell does.
        g3.DrawString("支持", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_12 + dp_x_13) / 2, (dp_y_1 + dp_y_2) / 2, stringFormat1)
        g3.DrawString("点数", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_12 + dp_x_13) / 2, (dp_y_2 + dp_y_3) / 2, stringFormat1)
        g3.DrawString("[点]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_12 + dp_x_13) / 2, (dp_y_3 + dp_y_4) / 2, stringFormat1)

        ' i, j and k are not declared in this method, and each row block sets them before use. i
        ' is 0 in every block and k picks glass row 0 to 4. The peak coefficient loop further down
        ' reuses k.
        i = 0
        j = 0
        k = 0

        ' A glass row is filled only when Calc_Flag is 1. Otherwise its cells stay empty, but the
        ' grid lines below are drawn anyway, so the row shows as blank.
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            ' Row 1's first two sizes are printed as stored, centred at 65 and 115 on the row's
            ' centre line at 350. Only the area below goes through a format pattern.
            g3.DrawString(WelbeRa.K_G_Size(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_2 + dp_x_3) / 2, (dp_y_4 + dp_y_6) / 2, stringFormat1)
            g3.DrawString(WelbeRa.K_G_Size(i, k, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_3 + dp_x_4) / 2, (dp_y_4 + dp_y_6) / 2, stringFormat1)
            ' Size index 2 is divided by 1,000,000 to give the m² shown in the heading from a
            ' value in mm². For example, 2,400,000 gives 2.4 before Format3 is applied.
            g3.DrawString(Format(WelbeRa.K_G_Size(i, k, 2) / 1000000, WelbeRa.Format3), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_4 + dp_x_5) / 2, (dp_y_4 + dp_y_6) / 2, stringFormat1)
            ' Num_glass 0 means one pane. Its two name lines and thickness go in the outdoor
            ' column only, and the gap and indoor columns stay empty.
            If WelbeRa.Num_glass(i, k) = 0 Then
                ' The two name lines split the 40 px above dp_y_5 into two 20 px bands. For row 1
                ' they sit at (320 + 360 − 20) / 2 = 330 and (320 + 20 + 360) / 2 = 350. The
                ' thickness sits in the band below at (360 + 380) / 2 = 370. Other rows use the
                ' same offsets.
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_4 + dp_y_5 - da_y) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_4 + da_y + dp_y_5) / 2, stringFormat1)
                ' The nominal thickness is also printed as stored. It is centred in the outdoor
                ' pane's first column at (190 + 270) / 2 = 230.
                g3.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_5 + dp_y_6) / 2, stringFormat1)
            End If

            ' Num_glass 1 means two panes. The outdoor pane uses columns 5-6, the gap entry 8-9
            ' and the indoor pane 9-10, each in the same three-line layout. This branch also sets
            ' notes_Flag so Notes(16) is printed.
            If WelbeRa.Num_glass(i, k) = 1 Then
                notes_Flag = 1
                ' The outdoor pane of a two-pane row uses exactly the same cells and y positions
                ' as a single-pane row. Switching a row between one and two panes therefore only
                ' adds the gap and indoor columns.
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_4 + dp_y_5 - da_y) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_4 + da_y + dp_y_5) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_5 + dp_y_6) / 2, stringFormat1)
                ' The gap entry takes the gap column's top line, centred at (390 + 430) / 2 = 410,
                ' at y 330 in row 1.
                g3.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_8 + dp_x_9) / 2, (dp_y_4 + dp_y_5 - da_y) / 2, stringFormat1)
                ' The K_G_Air_m value is written under the gap entry only when that entry is "A".
                ' Other entries leave the line below empty.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    ' The air value goes in the gap column's thickness band, at 370 in row 1, so
                    ' it lines up with the pane thicknesses on either side.
                    g3.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_8 + dp_x_9) / 2, (dp_y_5 + dp_y_6) / 2, stringFormat1)
                End If
                ' The indoor pane uses pane index 1 of disp_G_name2 and disp_G_NomThick. It is
                ' centred at (430 + 510) / 2 = 470 on the same three lines as the outdoor pane.
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_9 + dp_x_10) / 2, (dp_y_4 + dp_y_5 - da_y) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_9 + dp_x_10) / 2, (dp_y_4 + da_y + dp_y_5) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_9 + dp_x_10) / 2, (dp_y_5 + dp_y_6) / 2, stringFormat1)
            End If
            ' K_G_Siji(i, k) picks the name shown in the support-points column for this row.
            g3.DrawString(WelbeRa.Plan_Siji_Name(WelbeRa.K_G_Siji(i, k)), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_12 + dp_x_13) / 2, (dp_y_4 + dp_y_6) / 2, stringFormat1)

            If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                ' Footnote marks go between dp_x_13 and dp_x_14, centred at 700, outside the
                ' table's right border. Gap entry "A" gives *1*2, "L" gives *1, and any other
                ' entry gives no mark.
                g3.DrawString("*1*2", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_13 + dp_x_14) / 2, (dp_y_4 + dp_y_6) / 2, stringFormat1)
            ElseIf WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                g3.DrawString("*1", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_13 + dp_x_14) / 2, (dp_y_4 + dp_y_6) / 2, stringFormat1)
            End If
        End If

        ' Row 2 (k = 1) uses the same layout two row bands lower, from dp_y_6 to dp_y_8 (380 to
        ' 440).
        i = 0
        j = 0
        k = 1
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            ' Row 2's size and area values sit on its centre line, (380 + 440) / 2 = 410, in the
            ' same columns as row 1.
            g3.DrawString(WelbeRa.K_G_Size(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_2 + dp_x_3) / 2, (dp_y_6 + dp_y_8) / 2, stringFormat1)
            g3.DrawString(WelbeRa.K_G_Size(i, k, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_3 + dp_x_4) / 2, (dp_y_6 + dp_y_8) / 2, stringFormat1)
            g3.DrawString(Format(WelbeRa.K_G_Size(i, k, 2) / 1000000, WelbeRa.Format3), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_4 + dp_x_5) / 2, (dp_y_6 + dp_y_8) / 2, stringFormat1)
            If WelbeRa.Num_glass(i, k) = 0 Then
                ' Row 2's single-pane name lines land at (380 + 420 − 20) / 2 = 390 and (380 + 20
                ' + 420) / 2 = 410, and its thickness at (420 + 440) / 2 = 430.
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_6 + dp_y_7 - da_y) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_6 + da_y + dp_y_7) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_7 + dp_y_8) / 2, stringFormat1)
            End If

            ' Any one of the five rows setting notes_Flag is enough to print Notes(16). No branch
            ' sets it back to 0 after the reset at the top of the method.
            If WelbeRa.Num_glass(i, k) = 1 Then
                notes_Flag = 1
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_6 + dp_y_7 - da_y) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_6 + da_y + dp_y_7) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_7 + dp_y_8) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_8 + dp_x_9) / 2, (dp_y_6 + dp_y_7 - da_y) / 2, stringFormat1)
                ' Row 2's air value sits in the gap column at 410, on its thickness line at 430.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    g3.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_8 + dp_x_9) / 2, (dp_y_7 + dp_y_8) / 2, stringFormat1)
                End If
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_9 + dp_x_10) / 2, (dp_y_6 + dp_y_7 - da_y) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_9 + dp_x_10) / 2, (dp_y_6 + da_y + dp_y_7) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_9 + dp_x_10) / 2, (dp_y_7 + dp_y_8) / 2, stringFormat1)
            End If
            ' Row 2's support name is centred at (630 + 680) / 2 = 655 on the row centre at 410.
            g3.DrawString(WelbeRa.Plan_Siji_Name(WelbeRa.K_G_Siji(i, k)), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_12 + dp_x_13) / 2, (dp_y_6 + dp_y_8) / 2, stringFormat1)

            ' Row 2's footnote marks go at x 700, y 410, outside the right border.
            If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                g3.DrawString("*1*2", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_13 + dp_x_14) / 2, (dp_y_6 + dp_y_8) / 2, stringFormat1)
            ElseIf WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                g3.DrawString("*1", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_13 + dp_x_14) / 2, (dp_y_6 + dp_y_8) / 2, stringFormat1)
            End If
        End If

        ' Row 3 (k = 2) spans dp_y_8 to dp_y_10 (440 to 500).
        i = 0
        j = 0
        k = 2
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            ' Row 3 spans 440 to 500, so its sizes and area sit on the centre line at 470.
            g3.DrawString(WelbeRa.K_G_Size(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_2 + dp_x_3) / 2, (dp_y_8 + dp_y_10) / 2, stringFormat1)
            g3.DrawString(WelbeRa.K_G_Size(i, k, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_3 + dp_x_4) / 2, (dp_y_8 + dp_y_10) / 2, stringFormat1)
            g3.DrawString(Format(WelbeRa.K_G_Size(i, k, 2) / 1000000, WelbeRa.Format3), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_4 + dp_x_5) / 2, (dp_y_8 + dp_y_10) / 2, stringFormat1)
            If WelbeRa.Num_glass(i, k) = 0 Then
                ' Row 3's name lines are at (440 + 480 − 20) / 2 = 450 and (440 + 20 + 480) / 2 =
                ' 470, and its thickness at (480 + 500) / 2 = 490.
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_8 + dp_y_9 - da_y) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_8 + da_y + dp_y_9) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_9 + dp_y_10) / 2, stringFormat1)
            End If

            If WelbeRa.Num_glass(i, k) = 1 Then
                notes_Flag = 1
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_8 + dp_y_9 - da_y) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_8 + da_y + dp_y_9) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_9 + dp_y_10) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_8 + dp_x_9) / 2, (dp_y_8 + dp_y_9 - da_y) / 2, stringFormat1)
                ' Row 3's air value goes at 410, 490, under its gap entry at 450.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    g3.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_8 + dp_x_9) / 2, (dp_y_9 + dp_y_10) / 2, stringFormat1)
                End If
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_9 + dp_x_10) / 2, (dp_y_8 + dp_y_9 - da_y) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_9 + dp_x_10) / 2, (dp_y_8 + da_y + dp_y_9) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_9 + dp_x_10) / 2, (dp_y_9 + dp_y_10) / 2, stringFormat1)
            End If
            g3.DrawString(WelbeRa.Plan_Siji_Name(WelbeRa.K_G_Siji(i, k)), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_12 + dp_x_13) / 2, (dp_y_8 + dp_y_10) / 2, stringFormat1)

            If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                g3.DrawString("*1*2", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_13 + dp_x_14) / 2, (dp_y_8 + dp_y_10) / 2, stringFormat1)
            ElseIf WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                g3.DrawString("*1", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_13 + dp_x_14) / 2, (dp_y_8 + dp_y_10) / 2, stringFormat1)
            End If
        End If

        ' Row 4 (k = 3) spans dp_y_10 to dp_y_12 (500 to 560).
        i = 0
        j = 0
        k = 3
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            ' Row 4 spans 500 to 560, with its centre line at 530.
            g3.DrawString(WelbeRa.K_G_Size(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_2 + dp_x_3) / 2, (dp_y_10 + dp_y_12) / 2, stringFormat1)
            g3.DrawString(WelbeRa.K_G_Size(i, k, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_3 + dp_x_4) / 2, (dp_y_10 + dp_y_12) / 2, stringFormat1)
            g3.DrawString(Format(WelbeRa.K_G_Size(i, k, 2) / 1000000, WelbeRa.Format3), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_4 + dp_x_5) / 2, (dp_y_10 + dp_y_12) / 2, stringFormat1)

            If WelbeRa.Num_glass(i, k) = 0 Then
                ' Row 4's name lines are at 510 and 530 and its thickness at (540 + 560) / 2 =
                ' 550.
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_10 + dp_y_11 - da_y) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_10 + da_y + dp_y_11) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_11 + dp_y_12) / 2, stringFormat1)

            End If
            If WelbeRa.Num_glass(i, k) = 1 Then
                notes_Flag = 1
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_10 + dp_y_11 - da_y) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_10 + da_y + dp_y_11) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_11 + dp_y_12) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_8 + dp_x_9) / 2, (dp_y_10 + dp_y_11 - da_y) / 2, stringFormat1)
                ' Row 4's air value sits at 410, 550, the same band as its pane thicknesses.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    g3.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_8 + dp_x_9) / 2, (dp_y_11 + dp_y_12) / 2, stringFormat1)
                End If
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_9 + dp_x_10) / 2, (dp_y_10 + dp_y_11 - da_y) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_9 + dp_x_10) / 2, (dp_y_10 + da_y + dp_y_11) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_9 + dp_x_10) / 2, (dp_y_11 + dp_y_12) / 2, stringFormat1)
            End If

            g3.DrawString(WelbeRa.Plan_Siji_Name(WelbeRa.K_G_Siji(i, k)), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_12 + dp_x_13) / 2, (dp_y_10 + dp_y_12) / 2, stringFormat1)


            If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                g3.DrawString("*1*2", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_13 + dp_x_14) / 2, (dp_y_10 + dp_y_12) / 2, stringFormat1)
            ElseIf WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                g3.DrawString("*1", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_13 + dp_x_14) / 2, (dp_y_10 + dp_y_12) / 2, stringFormat1)
            End If
        End If

        ' Row 5 (k = 4) spans dp_y_12 to dp_y_14 (560 to 620), the bottom of the glass table.
        i = 0
        j = 0
        k = 4
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            ' Row 5 spans 560 to 620, with its centre line at 590, the last row above the table's
            ' bottom border.
            g3.DrawString(WelbeRa.K_G_Size(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_2 + dp_x_3) / 2, (dp_y_12 + dp_y_14) / 2, stringFormat1)
            g3.DrawString(WelbeRa.K_G_Size(i, k, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_3 + dp_x_4) / 2, (dp_y_12 + dp_y_14) / 2, stringFormat1)
            g3.DrawString(Format(WelbeRa.K_G_Size(i, k, 2) / 1000000, WelbeRa.Format3), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_4 + dp_x_5) / 2, (dp_y_12 + dp_y_14) / 2, stringFormat1)

            If WelbeRa.Num_glass(i, k) = 0 Then
                ' Row 5's name lines are at 570 and 590 and its thickness at (600 + 620) / 2 =
                ' 610.
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_12 + dp_y_13 - da_y) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_12 + da_y + dp_y_13) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_13 + dp_y_14) / 2, stringFormat1)

            End If
            If WelbeRa.Num_glass(i, k) = 1 Then
                notes_Flag = 1
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_12 + dp_y_13 - da_y) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_12 + da_y + dp_y_13) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_5 + dp_x_6) / 2, (dp_y_13 + dp_y_14) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_8 + dp_x_9) / 2, (dp_y_12 + dp_y_13 - da_y) / 2, stringFormat1)
                ' Row 5's air value goes at 410, 610, in the bottom band of the table.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    g3.DrawString(WelbeRa.K_G_Air_m(i, k, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_8 + dp_x_9) / 2, (dp_y_13 + dp_y_14) / 2, stringFormat1)
                End If
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_9 + dp_x_10) / 2, (dp_y_12 + dp_y_13 - da_y) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_9 + dp_x_10) / 2, (dp_y_12 + da_y + dp_y_13) / 2, stringFormat1)
                g3.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_9 + dp_x_10) / 2, (dp_y_13 + dp_y_14) / 2, stringFormat1)
            End If
            g3.DrawString(WelbeRa.Plan_Siji_Name(WelbeRa.K_G_Siji(i, k)), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_12 + dp_x_13) / 2, (dp_y_12 + dp_y_14) / 2, stringFormat1)

            If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                g3.DrawString("*1*2", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_13 + dp_x_14) / 2, (dp_y_12 + dp_y_14) / 2, stringFormat1)
            ElseIf WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                g3.DrawString("*1  ", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_13 + dp_x_14) / 2, (dp_y_12 + dp_y_14) / 2, stringFormat1)

            End If
        End If

        ' The dp_y_2 line spans only the size columns and the dp_y_3 line only the composition
        ' columns, so each heading sits over a merged cell. No lines are drawn at dp_y_5, dp_y_7
        ' and so on, so a row's three bands read as one cell.
        g3.DrawLine(New Pen(Color.Black), dp_x_1, dp_y_1, dp_x_13, dp_y_1)
        g3.DrawLine(New Pen(Color.Black), dp_x_2, dp_y_2, dp_x_5, dp_y_2)
        g3.DrawLine(New Pen(Color.Black), dp_x_5, dp_y_3, dp_x_12, dp_y_3)

        ' The row borders fall every 60 px from 320 to 620 and span the full table, 10 to 680. The
        ' footnote column from 680 to 720 lies outside them.
        g3.DrawLine(New Pen(Color.Black), dp_x_1, dp_y_4, dp_x_13, dp_y_4)
        g3.DrawLine(New Pen(Color.Black), dp_x_1, dp_y_6, dp_x_13, dp_y_6)
        g3.DrawLine(New Pen(Color.Black), dp_x_1, dp_y_8, dp_x_13, dp_y_8)
        g3.DrawLine(New Pen(Color.Black), dp_x_1, dp_y_10, dp_x_13, dp_y_10)
        g3.DrawLine(New Pen(Color.Black), dp_x_1, dp_y_12, dp_x_13, dp_y_12)
        g3.DrawLine(New Pen(Color.Black), dp_x_1, dp_y_14, dp_x_13, dp_y_14)

        ' The verticals at dp_x_3 and dp_x_4 start at dp_y_2, and those at dp_x_8 and dp_x_9 start
        ' at dp_y_3, just below the headings they sit under.
        g3.DrawLine(New Pen(Color.Black), dp_x_1, dp_y_1, dp_x_1, dp_y_14)
        g3.DrawLine(New Pen(Color.Black), dp_x_2, dp_y_1, dp_x_2, dp_y_14)
        g3.DrawLine(New Pen(Color.Black), dp_x_3, dp_y_2, dp_x_3, dp_y_14)
        g3.DrawLine(New Pen(Color.Black), dp_x_4, dp_y_2, dp_x_4, dp_y_14)
        g3.DrawLine(New Pen(Color.Black), dp_x_5, dp_y_1, dp_x_5, dp_y_14)
        g3.DrawLine(New Pen(Color.Black), dp_x_8, dp_y_3, dp_x_8, dp_y_14)
        g3.DrawLine(New Pen(Color.Black), dp_x_9, dp_y_3, dp_x_9, dp_y_14)
        g3.DrawLine(New Pen(Color.Black), dp_x_12, dp_y_1, dp_x_12, dp_y_14)
        g3.DrawLine(New Pen(Color.Black), dp_x_13, dp_y_1, dp_x_13, dp_y_14)

        '---------------------------------------------------------------------------------------------
        Dim dp_y_55, dp_y_56, dp_y_57, dp_y_58, dp_y_59 As Single
        Dim dp_y_60, dp_y_61, dp_y_62, dp_y_63, dp_y_64 As Single
        Dim dp_y_65, dp_y_66, dp_y_67, dp_y_68, dp_y_69 As Single
        Dim dp_y_70, dp_y_71, dp_y_72, dp_y_73, dp_y_74 As Single
        Dim dp_y_75, dp_y_76, dp_y_77, dp_y_78, dp_y_79 As Single
        Dim dp_y_80, dp_y_81, dp_y_82, dp_y_83, dp_y_84 As Single

        ' The result tables step 20 px from dp_y_55 = dp_y_14 + w1_1 = 640. The positive table
        ' runs from dp_y_55 to dp_y_69 (640 to 920), one step is left empty, and the negative
        ' table runs from dp_y_70 to dp_y_84 (940 to 1220). Each has four heading bands followed
        ' by five rows of two bands.
        dp_y_55 = dp_y_14 + w1_1

        ' Each line is dp_y_55 plus a whole number of w1_2 steps, so changing w1_2 rescales both
        ' result tables and the empty step between them together.
        dp_y_56 = dp_y_55 + 1 * w1_2
        dp_y_57 = dp_y_55 + 2 * w1_2
        dp_y_58 = dp_y_55 + 3 * w1_2
        dp_y_59 = dp_y_55 + 4 * w1_2
        dp_y_60 = dp_y_55 + 5 * w1_2
        dp_y_61 = dp_y_55 + 6 * w1_2
        dp_y_62 = dp_y_55 + 7 * w1_2
        dp_y_63 = dp_y_55 + 8 * w1_2
        dp_y_64 = dp_y_55 + 9 * w1_2
        dp_y_65 = dp_y_55 + 10 * w1_2
        dp_y_66 = dp_y_55 + 11 * w1_2
        dp_y_67 = dp_y_55 + 12 * w1_2
        dp_y_68 = dp_y_55 + 13 * w1_2
        dp_y_69 = dp_y_55 + 14 * w1_2
        dp_y_70 = dp_y_55 + 15 * w1_2
        dp_y_71 = dp_y_55 + 16 * w1_2
        dp_y_72 = dp_y_55 + 17 * w1_2
        dp_y_73 = dp_y_55 + 18 * w1_2
        dp_y_74 = dp_y_55 + 19 * w1_2
        dp_y_75 = dp_y_55 + 20 * w1_2
        dp_y_76 = dp_y_55 + 21 * w1_2
        dp_y_77 = dp_y_55 + 22 * w1_2
        dp_y_78 = dp_y_55 + 23 * w1_2
        dp_y_79 = dp_y_55 + 24 * w1_2
        dp_y_80 = dp_y_55 + 25 * w1_2
        dp_y_81 = dp_y_55 + 26 * w1_2
        dp_y_82 = dp_y_55 + 27 * w1_2
        dp_y_83 = dp_y_55 + 28 * w1_2
        dp_y_84 = dp_y_55 + 29 * w1_2


        Dim dp_x_21, dp_x_22, dp_x_23, dp_x_24, dp_x_25 As Single
        Dim dp_x_26, dp_x_27, dp_x_28, dp_x_29, dp_x_30 As Single
        Dim dp_x_31, dp_x_32, dp_x_33, dp_x_34, dp_x_35 As Single
        Dim dp_x_36, dp_x_37 As Single

        ' Result columns start with No. at 10 to 40. Then come groups of load 60, hole 60, edge
        ' 60, deflection 60 and judgement 40, 280 px each, at 40-320, 320-600 and 600-880. Option
        ' 1 uses the first two groups and option 2 all three.
        dp_x_21 = x_org + w_left
        dp_x_22 = dp_x_21 + w1_5
        dp_x_23 = dp_x_22 + w2_1
        dp_x_24 = dp_x_23 + w2_2
        dp_x_25 = dp_x_24 + w2_3
        dp_x_26 = dp_x_25 + w2_4
        dp_x_27 = dp_x_26 + w2_5
        dp_x_28 = dp_x_27 + w2_6
        dp_x_29 = dp_x_28 + w2_7
        dp_x_30 = dp_x_29 + w2_8
        dp_x_31 = dp_x_30 + w2_9
        dp_x_32 = dp_x_31 + w2_10
        dp_x_33 = dp_x_32 + w2_11
        dp_x_34 = dp_x_33 + w2_12
        dp_x_35 = dp_x_34 + w2_13
        dp_x_36 = dp_x_35 + w2_14
        dp_x_37 = dp_x_36 + w2_15

        ' Result row numbers are centred over their two bands, for example row 1 at (720 + 760) /
        ' 2 = 740.
        g3.DrawString("No.", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_21 + dp_x_22) / 2, (dp_y_55 + dp_y_59) / 2, stringFormat1)
        g3.DrawString("1", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_21 + dp_x_22) / 2, (dp_y_59 + dp_y_61) / 2, stringFormat1)
        g3.DrawString("2", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_21 + dp_x_22) / 2, (dp_y_61 + dp_y_63) / 2, stringFormat1)
        g3.DrawString("3", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_21 + dp_x_22) / 2, (dp_y_63 + dp_y_65) / 2, stringFormat1)
        g3.DrawString("4", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_21 + dp_x_22) / 2, (dp_y_65 + dp_y_67) / 2, stringFormat1)
        g3.DrawString("5", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_21 + dp_x_22) / 2, (dp_y_67 + dp_y_69) / 2, stringFormat1)


        ' The centre-part heading for positive pressure spans the first group, 40 to 320, and is
        ' centred at 180 in the top band (650). It is drawn in every option.
        g3.DrawString("正圧（中央部）", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_27) / 2, (dp_y_55 + dp_y_56) / 2, stringFormat1)

        If WelbeRa.OptSelected_No = 1 Then
            g3.DrawString("正圧（隅角部）", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_32) / 2, (dp_y_55 + dp_y_56) / 2, stringFormat1)
        ElseIf WelbeRa.OptSelected_No = 2 Then
            g3.DrawString("正圧（部位I）", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_32) / 2, (dp_y_55 + dp_y_56) / 2, stringFormat1)
            g3.DrawString("正圧（部位II）", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_32 + dp_x_37) / 2, (dp_y_55 + dp_y_56) / 2, stringFormat1)

        End If


        ' The first group's sub-headings sit in the 660 to 680 band at 70, 160, 250 and 300. The
        ' load and judgement cells have no line under their heading, so each is one cell from 660
        ' down to 720.
        g3.DrawString("設計荷重", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_56 + dp_y_57) / 2, stringFormat1)
        ' Max stress heads both the hole and edge columns, so it is centred across dp_x_23 to
        ' dp_x_25.
        g3.DrawString("最大応力", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_25) / 2, (dp_y_56 + dp_y_57) / 2, stringFormat1)
        g3.DrawString("たわみ", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_56 + dp_y_57) / 2, stringFormat1)
        g3.DrawString("判定", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_26 + dp_x_27) / 2, (dp_y_56 + dp_y_57) / 2, stringFormat1)
        ' The second group repeats the first 280 px to the right, at 350, 440, 530 and 580.
        g3.DrawString("設計荷重", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_56 + dp_y_57) / 2, stringFormat1)
        g3.DrawString("最大応力", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_30) / 2, (dp_y_56 + dp_y_57) / 2, stringFormat1)
        g3.DrawString("たわみ", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_56 + dp_y_57) / 2, stringFormat1)
        g3.DrawString("判定", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_31 + dp_x_32) / 2, (dp_y_56 + dp_y_57) / 2, stringFormat1)

        If WelbeRa.OptSelected_No = 2 Then
            ' Part II's sub-headings continue the pattern at 630, 720, 810 and 860, in option 2
            ' only.
            g3.DrawString("設計荷重", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_32 + dp_x_33) / 2, (dp_y_56 + dp_y_57) / 2, stringFormat1)
            g3.DrawString("最大応力", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_35) / 2, (dp_y_56 + dp_y_57) / 2, stringFormat1)
            g3.DrawString("たわみ", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_56 + dp_y_57) / 2, stringFormat1)
            g3.DrawString("判定", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_36 + dp_x_37) / 2, (dp_y_56 + dp_y_57) / 2, stringFormat1)
        End If

        ' The hole and edge labels split the max-stress heading in the 680 to 700 band, at 130 and
        ' 190 for the first group and at 410 and 470 for the second.
        g3.DrawString("穴部", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_57 + dp_y_58) / 2, stringFormat1)
        g3.DrawString("エッジ", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_57 + dp_y_58) / 2, stringFormat1)
        g3.DrawString("穴部", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_57 + dp_y_58) / 2, stringFormat1)
        g3.DrawString("エッジ", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_57 + dp_y_58) / 2, stringFormat1)

        If WelbeRa.OptSelected_No = 2 Then
            g3.DrawString("穴部", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_57 + dp_y_58) / 2, stringFormat1)
            g3.DrawString("エッジ", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_57 + dp_y_58) / 2, stringFormat1)
        End If

        ' The load unit is centred at 70 in the 700 to 720 band. Its superscript then lands at 70
        ' + 12 = 82, y 710 − 3 = 707.
        g3.DrawString("[N/m  ]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_58 + dp_y_59) / 2, stringFormat1)
        ' The same trick as the area unit. "[N/m  ]" is wider, so the superscript is moved 3 ×
        ' Font_x = 12 px right of the centre and 3 px up.
        g3.DrawString("2", New Font(Fnt_base, Fsz_base4), Brushes.Black, (dp_x_22 + dp_x_23) / 2 + (3 * Font_x), (dp_y_58 + dp_y_59) / 2 + Font_y, stringFormat1)
        ' The stress units sit under hole and edge at 130 and 190, and the deflection unit at 250.
        ' The judgement column has no unit.
        g3.DrawString("[MPa]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_58 + dp_y_59) / 2, stringFormat1)
        g3.DrawString("[MPa]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_58 + dp_y_59) / 2, stringFormat1)
        g3.DrawString("[mm]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_58 + dp_y_59) / 2, stringFormat1)

        ' The second group's units are the same set shifted 280 px: load at 350 with its
        ' superscript at 362, stresses at 410 and 470, and deflection at 530.
        g3.DrawString("[N/m  ]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_58 + dp_y_59) / 2, stringFormat1)
        g3.DrawString("2", New Font(Fnt_base, Fsz_base4), Brushes.Black, (dp_x_27 + dp_x_28) / 2 + (3 * Font_x), (dp_y_58 + dp_y_59) / 2 + Font_y, stringFormat1)
        g3.DrawString("[MPa]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_58 + dp_y_59) / 2, stringFormat1)
        g3.DrawString("[MPa]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_58 + dp_y_59) / 2, stringFormat1)
        g3.DrawString("[mm]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_58 + dp_y_59) / 2, stringFormat1)

        If WelbeRa.OptSelected_No = 2 Then
            ' Part II's units, at 630 (superscript at 642), 690, 750 and 810, appear only in
            ' option 2.
            g3.DrawString("[N/m  ]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_32 + dp_x_33) / 2, (dp_y_58 + dp_y_59) / 2, stringFormat1)
            g3.DrawString("2", New Font(Fnt_base, Fsz_base4), Brushes.Black, (dp_x_32 + dp_x_33) / 2 + (3 * Font_x), (dp_y_58 + dp_y_59) / 2 + Font_y, stringFormat1)
            g3.DrawString("[MPa]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_58 + dp_y_59) / 2, stringFormat1)
            g3.DrawString("[MPa]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_58 + dp_y_59) / 2, stringFormat1)
            g3.DrawString("[mm]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_58 + dp_y_59) / 2, stringFormat1)
        End If

        ' The negative table repeats the positive headings 15 steps (300 px) lower.
        g3.DrawString("No.", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_21 + dp_x_22) / 2, (dp_y_70 + dp_y_74) / 2, stringFormat1)
        g3.DrawString("1", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_21 + dp_x_22) / 2, (dp_y_74 + dp_y_76) / 2, stringFormat1)
        g3.DrawString("2", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_21 + dp_x_22) / 2, (dp_y_76 + dp_y_78) / 2, stringFormat1)
        g3.DrawString("3", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_21 + dp_x_22) / 2, (dp_y_78 + dp_y_80) / 2, stringFormat1)
        g3.DrawString("4", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_21 + dp_x_22) / 2, (dp_y_80 + dp_y_82) / 2, stringFormat1)
        g3.DrawString("5", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_21 + dp_x_22) / 2, (dp_y_82 + dp_y_84) / 2, stringFormat1)


        ' The negative table's group titles sit at (940 + 960) / 2 = 950, just below the empty 920
        ' to 940 band that separates the two tables.
        g3.DrawString("負圧（中央部）", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_27) / 2, (dp_y_70 + dp_y_71) / 2, stringFormat1)
        ' The same option test as in the positive table picks the negative headings, so both
        ' tables show the same number of groups.
        If WelbeRa.OptSelected_No = 1 Then
            g3.DrawString("負圧（隅角部）", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_32) / 2, (dp_y_70 + dp_y_71) / 2, stringFormat1)

        ElseIf WelbeRa.OptSelected_No = 2 Then
            g3.DrawString("負圧（部位I）", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_32) / 2, (dp_y_70 + dp_y_71) / 2, stringFormat1)
            g3.DrawString("負圧（部位II）", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_32 + dp_x_37) / 2, (dp_y_70 + dp_y_71) / 2, stringFormat1)
        End If


        ' The negative sub-headings sit at 970, with the same x positions as the positive ones at
        ' 670.
        g3.DrawString("設計荷重", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_71 + dp_y_72) / 2, stringFormat1)
        g3.DrawString("最大応力", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_25) / 2, (dp_y_71 + dp_y_72) / 2, stringFormat1)
        g3.DrawString("たわみ", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_71 + dp_y_72) / 2, stringFormat1)
        g3.DrawString("判定", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_26 + dp_x_27) / 2, (dp_y_71 + dp_y_72) / 2, stringFormat1)
        g3.DrawString("設計荷重", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_71 + dp_y_72) / 2, stringFormat1)
        g3.DrawString("最大応力", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_30) / 2, (dp_y_71 + dp_y_72) / 2, stringFormat1)
        g3.DrawString("たわみ", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_71 + dp_y_72) / 2, stringFormat1)
        g3.DrawString("判定", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_31 + dp_x_32) / 2, (dp_y_71 + dp_y_72) / 2, stringFormat1)

        If WelbeRa.OptSelected_No = 2 Then
            g3.DrawString("設計荷重", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_32 + dp_x_33) / 2, (dp_y_71 + dp_y_72) / 2, stringFormat1)
            g3.DrawString("最大応力", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_35) / 2, (dp_y_71 + dp_y_72) / 2, stringFormat1)
            g3.DrawString("たわみ", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_71 + dp_y_72) / 2, stringFormat1)
            g3.DrawString("判定", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_36 + dp_x_37) / 2, (dp_y_71 + dp_y_72) / 2, stringFormat1)
        End If

        ' The negative hole and edge labels go in the 980 to 1000 band at 990.
        g3.DrawString("穴部", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_72 + dp_y_73) / 2, stringFormat1)
        g3.DrawString("エッジ", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_72 + dp_y_73) / 2, stringFormat1)
        g3.DrawString("穴部", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_72 + dp_y_73) / 2, stringFormat1)
        g3.DrawString("エッジ", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_72 + dp_y_73) / 2, stringFormat1)
        If WelbeRa.OptSelected_No = 2 Then
            g3.DrawString("穴部", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_72 + dp_y_73) / 2, stringFormat1)
            g3.DrawString("エッジ", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_72 + dp_y_73) / 2, stringFormat1)
        End If

        ' The negative load unit is centred at 70, 1010, with its superscript at 82, 1007.
        g3.DrawString("[N/m  ]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_73 + dp_y_74) / 2, stringFormat1)
        g3.DrawString("2", New Font(Fnt_base, Fsz_base4), Brushes.Black, (dp_x_22 + dp_x_23) / 2 + (3 * Font_x), (dp_y_73 + dp_y_74) / 2 + Font_y, stringFormat1)
        g3.DrawString("[MPa]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_73 + dp_y_74) / 2, stringFormat1)
        g3.DrawString("[MPa]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_73 + dp_y_74) / 2, stringFormat1)
        g3.DrawString("[mm]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_73 + dp_y_74) / 2, stringFormat1)

        g3.DrawString("[N/m  ]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_73 + dp_y_74) / 2, stringFormat1)
        g3.DrawString("2", New Font(Fnt_base, Fsz_base4), Brushes.Black, (dp_x_27 + dp_x_28) / 2 + (3 * Font_x), (dp_y_73 + dp_y_74) / 2 + Font_y, stringFormat1)
        g3.DrawString("[MPa]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_73 + dp_y_74) / 2, stringFormat1)
        g3.DrawString("[MPa]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_73 + dp_y_74) / 2, stringFormat1)
        g3.DrawString("[mm]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_73 + dp_y_74) / 2, stringFormat1)

        If WelbeRa.OptSelected_No = 2 Then
            g3.DrawString("[N/m  ]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_32 + dp_x_33) / 2, (dp_y_73 + dp_y_74) / 2, stringFormat1)
            g3.DrawString("2", New Font(Fnt_base, Fsz_base4), Brushes.Black, (dp_x_32 + dp_x_33) / 2 + (3 * Font_x), (dp_y_73 + dp_y_74) / 2 + Font_y, stringFormat1)
            g3.DrawString("[MPa]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_73 + dp_y_74) / 2, stringFormat1)
            g3.DrawString("[MPa]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_73 + dp_y_74) / 2, stringFormat1)
            g3.DrawString("[mm]", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_73 + dp_y_74) / 2, stringFormat1)
        End If


        ' These are row 1's values. iin selects the load case: 0 is the centre, 1 the corner or
        ' part I, and 2 part II under positive pressure. 3, 4 and 5 are the same three under
        ' negative pressure. Option 1 never draws cases 2 or 5.
        i = 0
        j = 0
        k = 0

        ' If row 0 is not computed, both its positive band (720 to 760) and its negative band
        ' (1020 to 1060) stay empty. The grid further down is drawn either way.
        If WelbeRa.Calc_Flag(i, k) = 1 Then

            ' iin is not declared in this method. Each group sets it before the reads that use it,
            ' so its value after a row block depends on the option.
            iin = 0
            If WelbeRa.OptSelected_No = 1 Then
                ' Option 1 takes the load per glass row from the arrays pC_P(k), p1_P(k), nC_P(k)
                ' and n1_P(k). Option 2 takes the single values SC_P, S1_P, S2_P, HC_P, H1_P and
                ' H2_P, so every option 2 row shows the same six loads.
                g3.DrawString(WelbeRa.pC_P(k), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_59 + dp_y_61) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                ' In option 2 the single SC_P value is printed here, centred at (40 + 100) / 2 =
                ' 70 on the row's centre line at 740.
                g3.DrawString(WelbeRa.SC_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_59 + dp_y_61) / 2, stringFormat1)
            End If
            ' The fifth Strs_DPG index picks the column: 0 is under the hole heading and 1 under
            ' the edge heading. The value goes in the row's upper band, dp_y_59 to dp_y_60 (720 to
            ' 740).
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_59 + dp_y_60) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_59 + dp_y_60) / 2, stringFormat1)
            ' The deflection for this case goes at 250 in the upper band (730), beside the two
            ' stresses at 130 and 190.
            g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_59 + dp_y_60) / 2, stringFormat1)
            ' The load and the judgement span both bands of the row, centred at (720 + 760) / 2 =
            ' 740. Stress and deflection take one band each.
            g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_26 + dp_x_27) / 2, (dp_y_59 + dp_y_61) / 2, stringFormat1)
            ' The KY values go in brackets in the lower band (740 to 760), under the value they
            ' pair with. Joining with & turns numeric values into text before the brackets are
            ' added.
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_60 + dp_y_61) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_60 + dp_y_61) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_60 + dp_y_61) / 2, stringFormat1)
            ' The second group uses the same index pattern with iin = 1, and every x shifts 280
            ' px: load at 350, stresses at 410 and 470, deflection at 530 and judgement at 580.
            iin = 1

            If WelbeRa.OptSelected_No = 1 Then
                g3.DrawString(WelbeRa.p1_P(k), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_59 + dp_y_61) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g3.DrawString(WelbeRa.S1_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_59 + dp_y_61) / 2, stringFormat1)
            End If
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_59 + dp_y_60) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_59 + dp_y_60) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_59 + dp_y_60) / 2, stringFormat1)
            g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_31 + dp_x_32) / 2, (dp_y_59 + dp_y_61) / 2, stringFormat1)
            ' The second group's bracketed values sit at 410, 470 and 530 in the lower band at
            ' 750.
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_60 + dp_y_61) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_60 + dp_y_61) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_60 + dp_y_61) / 2, stringFormat1)

            ' Part II exists only in option 2. In option 1 nothing is written right of dp_x_32.
            If WelbeRa.OptSelected_No = 2 Then
                ' iin = 2 fills part II at 630, 690, 750, 810 and 860, the same layout shifted
                ' another 280 px.
                iin = 2
                g3.DrawString(WelbeRa.S2_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_32 + dp_x_33) / 2, (dp_y_59 + dp_y_61) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_59 + dp_y_60) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_59 + dp_y_60) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_59 + dp_y_60) / 2, stringFormat1)
                g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_36 + dp_x_37) / 2, (dp_y_59 + dp_y_61) / 2, stringFormat1)
                ' Part II's bracketed values follow at 690, 750 and 810 in the 750 band.
                g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_60 + dp_y_61) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_60 + dp_y_61) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_60 + dp_y_61) / 2, stringFormat1)
            End If

            ' This row's negative-pressure results go in the lower table, dp_y_74 to dp_y_76 (1020
            ' to 1060). They use the same columns and the same band split as above.
            iin = 3
            If WelbeRa.OptSelected_No = 1 Then
                ' Negative row 1 puts its load at 70 on the centre line at 1040. Its stresses and
                ' deflection go at 1030, and the bracketed values at 1050.
                g3.DrawString(WelbeRa.nC_P(k), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_74 + dp_y_76) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g3.DrawString(WelbeRa.HC_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_74 + dp_y_76) / 2, stringFormat1)
            End If
            ' The negative stresses read Strs_DPG with iin = 3 in the first group's columns, 130
            ' and 190, in the upper band at 1030.
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_74 + dp_y_75) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_74 + dp_y_75) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_74 + dp_y_75) / 2, stringFormat1)
            g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_26 + dp_x_27) / 2, (dp_y_74 + dp_y_76) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_75 + dp_y_76) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_75 + dp_y_76) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_75 + dp_y_76) / 2, stringFormat1)
            ' iin = 4 is the negative counterpart of iin = 1 and is drawn in the second group's
            ' columns, in the same 1030 and 1050 bands.
            iin = 4

            If WelbeRa.OptSelected_No = 1 Then
                g3.DrawString(WelbeRa.n1_P(k), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_74 + dp_y_76) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g3.DrawString(WelbeRa.H1_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_74 + dp_y_76) / 2, stringFormat1)
            End If
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_74 + dp_y_75) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_74 + dp_y_75) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_74 + dp_y_75) / 2, stringFormat1)
            g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_31 + dp_x_32) / 2, (dp_y_74 + dp_y_76) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_75 + dp_y_76) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_75 + dp_y_76) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_75 + dp_y_76) / 2, stringFormat1)

            If WelbeRa.OptSelected_No = 2 Then
                ' iin = 5 is set only in option 2, so in option 1 iin is still 4 after this block.
                iin = 5

                g3.DrawString(WelbeRa.H2_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_32 + dp_x_33) / 2, (dp_y_74 + dp_y_76) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_74 + dp_y_75) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_74 + dp_y_75) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_74 + dp_y_75) / 2, stringFormat1)
                g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_36 + dp_x_37) / 2, (dp_y_74 + dp_y_76) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_75 + dp_y_76) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_75 + dp_y_76) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_75 + dp_y_76) / 2, stringFormat1)
            End If
        End If


        ' Row 2 (k = 1) puts positive results at dp_y_61 to dp_y_63 and negative results at
        ' dp_y_76 to dp_y_78.
        i = 0
        j = 0
        k = 1

        ' Row 2's results read index k = 1 throughout, and Calc_Flag(0, 1) alone decides whether
        ' any of them are drawn.
        If WelbeRa.Calc_Flag(i, k) = 1 Then

            ' Row 2's positive values take the upper band 760 to 780 (centre 770) and the
            ' bracketed values 780 to 800 (centre 790). The load and judgement sit on the row
            ' centre at 780.
            iin = 0
            If WelbeRa.OptSelected_No = 1 Then
                g3.DrawString(WelbeRa.pC_P(k), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_61 + dp_y_63) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g3.DrawString(WelbeRa.SC_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_61 + dp_y_63) / 2, stringFormat1)
            End If
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_61 + dp_y_62) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_61 + dp_y_62) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_61 + dp_y_62) / 2, stringFormat1)
            g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_26 + dp_x_27) / 2, (dp_y_61 + dp_y_63) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_62 + dp_y_63) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_62 + dp_y_63) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_62 + dp_y_63) / 2, stringFormat1)
            iin = 1

            If WelbeRa.OptSelected_No = 1 Then
                g3.DrawString(WelbeRa.p1_P(k), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_61 + dp_y_63) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g3.DrawString(WelbeRa.S1_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_61 + dp_y_63) / 2, stringFormat1)
            End If
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_61 + dp_y_62) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_61 + dp_y_62) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_61 + dp_y_62) / 2, stringFormat1)
            g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_31 + dp_x_32) / 2, (dp_y_61 + dp_y_63) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_62 + dp_y_63) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_62 + dp_y_63) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_62 + dp_y_63) / 2, stringFormat1)

            If WelbeRa.OptSelected_No = 2 Then
                ' Part II for row 2 uses the same 770, 790 and 780 lines in the 600 to 880
                ' columns.
                iin = 2
                g3.DrawString(WelbeRa.S2_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_32 + dp_x_33) / 2, (dp_y_61 + dp_y_63) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_61 + dp_y_62) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_61 + dp_y_62) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_61 + dp_y_62) / 2, stringFormat1)
                g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_36 + dp_x_37) / 2, (dp_y_61 + dp_y_63) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_62 + dp_y_63) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_62 + dp_y_63) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_62 + dp_y_63) / 2, stringFormat1)
            End If

            ' Row 2's negative values go at 1070, their bracketed values at 1090, and the load and
            ' judgement at 1080.
            iin = 3
            If WelbeRa.OptSelected_No = 1 Then
                g3.DrawString(WelbeRa.nC_P(k), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_76 + dp_y_78) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g3.DrawString(WelbeRa.HC_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_76 + dp_y_78) / 2, stringFormat1)
            End If
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_76 + dp_y_77) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_76 + dp_y_77) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_76 + dp_y_77) / 2, stringFormat1)
            g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_26 + dp_x_27) / 2, (dp_y_76 + dp_y_78) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_77 + dp_y_78) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_77 + dp_y_78) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_77 + dp_y_78) / 2, stringFormat1)
            iin = 4

            If WelbeRa.OptSelected_No = 1 Then
                g3.DrawString(WelbeRa.n1_P(k), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_76 + dp_y_78) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g3.DrawString(WelbeRa.H1_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_76 + dp_y_78) / 2, stringFormat1)
            End If
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_76 + dp_y_77) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_76 + dp_y_77) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_76 + dp_y_77) / 2, stringFormat1)
            g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_31 + dp_x_32) / 2, (dp_y_76 + dp_y_78) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_77 + dp_y_78) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_77 + dp_y_78) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_77 + dp_y_78) / 2, stringFormat1)
            If WelbeRa.OptSelected_No = 2 Then
                ' The negative part II for row 2 is drawn only in option 2, with the same 1070,
                ' 1090 and 1080 lines.
                iin = 5
                g3.DrawString(WelbeRa.H2_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_32 + dp_x_33) / 2, (dp_y_76 + dp_y_78) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_76 + dp_y_77) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_76 + dp_y_77) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_76 + dp_y_77) / 2, stringFormat1)
                g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_36 + dp_x_37) / 2, (dp_y_76 + dp_y_78) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_77 + dp_y_78) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_77 + dp_y_78) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_77 + dp_y_78) / 2, stringFormat1)
            End If

        End If

        ' Row 3 (k = 2) puts positive results at dp_y_63 to dp_y_65 and negative results at
        ' dp_y_78 to dp_y_80.
        i = 0
        j = 0
        k = 2

        If WelbeRa.Calc_Flag(i, k) = 1 Then

            ' Row 3's positive values use 810 for values, 830 for bracketed values and 820 for
            ' load and judgement.
            iin = 0
            If WelbeRa.OptSelected_No = 1 Then
                g3.DrawString(WelbeRa.pC_P(k), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_63 + dp_y_65) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g3.DrawString(WelbeRa.SC_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_63 + dp_y_65) / 2, stringFormat1)
            End If
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_63 + dp_y_64) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_63 + dp_y_64) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_63 + dp_y_64) / 2, stringFormat1)
            g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_26 + dp_x_27) / 2, (dp_y_63 + dp_y_65) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_64 + dp_y_65) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_64 + dp_y_65) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_64 + dp_y_65) / 2, stringFormat1)
            iin = 1

            If WelbeRa.OptSelected_No = 1 Then
                g3.DrawString(WelbeRa.p1_P(k), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_63 + dp_y_65) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g3.DrawString(WelbeRa.S1_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_63 + dp_y_65) / 2, stringFormat1)
            End If
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_63 + dp_y_64) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_63 + dp_y_64) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_63 + dp_y_64) / 2, stringFormat1)
            g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_31 + dp_x_32) / 2, (dp_y_63 + dp_y_65) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_64 + dp_y_65) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_64 + dp_y_65) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_64 + dp_y_65) / 2, stringFormat1)

            If WelbeRa.OptSelected_No = 2 Then
                ' Row 3's part II follows the same three lines, at 810, 830 and 820.
                iin = 2
                g3.DrawString(WelbeRa.S2_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_32 + dp_x_33) / 2, (dp_y_63 + dp_y_65) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_63 + dp_y_64) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_63 + dp_y_64) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_63 + dp_y_64) / 2, stringFormat1)
                g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_36 + dp_x_37) / 2, (dp_y_63 + dp_y_65) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_64 + dp_y_65) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_64 + dp_y_65) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_64 + dp_y_65) / 2, stringFormat1)
            End If

            ' Row 3's negative values use 1110, 1130 and 1120.
            iin = 3
            If WelbeRa.OptSelected_No = 1 Then
                g3.DrawString(WelbeRa.nC_P(k), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_78 + dp_y_80) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g3.DrawString(WelbeRa.HC_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_78 + dp_y_80) / 2, stringFormat1)
            End If
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_78 + dp_y_79) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_78 + dp_y_79) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_78 + dp_y_79) / 2, stringFormat1)
            g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_26 + dp_x_27) / 2, (dp_y_78 + dp_y_80) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_79 + dp_y_80) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_79 + dp_y_80) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_79 + dp_y_80) / 2, stringFormat1)
            iin = 4

            If WelbeRa.OptSelected_No = 1 Then
                g3.DrawString(WelbeRa.n1_P(k), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_78 + dp_y_80) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g3.DrawString(WelbeRa.H1_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_78 + dp_y_80) / 2, stringFormat1)
            End If
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_78 + dp_y_79) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_78 + dp_y_79) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_78 + dp_y_79) / 2, stringFormat1)
            g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_31 + dp_x_32) / 2, (dp_y_78 + dp_y_80) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_79 + dp_y_80) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_79 + dp_y_80) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_79 + dp_y_80) / 2, stringFormat1)

            If WelbeRa.OptSelected_No = 2 Then
                iin = 5

                g3.DrawString(WelbeRa.H2_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_32 + dp_x_33) / 2, (dp_y_78 + dp_y_80) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_78 + dp_y_79) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_78 + dp_y_79) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_78 + dp_y_79) / 2, stringFormat1)
                g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_36 + dp_x_37) / 2, (dp_y_78 + dp_y_80) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_79 + dp_y_80) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_79 + dp_y_80) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_79 + dp_y_80) / 2, stringFormat1)
            End If

        End If

        ' Row 4 (k = 3) puts positive results at dp_y_65 to dp_y_67 and negative results at
        ' dp_y_80 to dp_y_82.
        i = 0
        j = 0
        k = 3


        If WelbeRa.Calc_Flag(i, k) = 1 Then

            ' Row 4's positive values use 850, 870 and 860.
            iin = 0
            If WelbeRa.OptSelected_No = 1 Then
                g3.DrawString(WelbeRa.pC_P(k), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_65 + dp_y_67) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g3.DrawString(WelbeRa.SC_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_65 + dp_y_67) / 2, stringFormat1)
            End If
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_65 + dp_y_66) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_65 + dp_y_66) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_65 + dp_y_66) / 2, stringFormat1)
            g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_26 + dp_x_27) / 2, (dp_y_65 + dp_y_67) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_66 + dp_y_67) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_66 + dp_y_67) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_66 + dp_y_67) / 2, stringFormat1)
            iin = 1

            If WelbeRa.OptSelected_No = 1 Then
                g3.DrawString(WelbeRa.p1_P(k), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_65 + dp_y_67) / 2, stringFormat1)

            ElseIf WelbeRa.OptSelected_No = 2 Then
                g3.DrawString(WelbeRa.S1_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_65 + dp_y_67) / 2, stringFormat1)
            End If

            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_65 + dp_y_66) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_65 + dp_y_66) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_65 + dp_y_66) / 2, stringFormat1)
            g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_31 + dp_x_32) / 2, (dp_y_65 + dp_y_67) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_66 + dp_y_67) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_66 + dp_y_67) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_66 + dp_y_67) / 2, stringFormat1)

            If WelbeRa.OptSelected_No = 2 Then
                ' Row 4's part II uses the same 850, 870 and 860 lines.
                iin = 2
                g3.DrawString(WelbeRa.S2_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_32 + dp_x_33) / 2, (dp_y_65 + dp_y_67) / 2, stringFormat1)

                g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_65 + dp_y_66) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_65 + dp_y_66) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_65 + dp_y_66) / 2, stringFormat1)
                g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_36 + dp_x_37) / 2, (dp_y_65 + dp_y_67) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_66 + dp_y_67) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_66 + dp_y_67) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_66 + dp_y_67) / 2, stringFormat1)

            End If

            ' Row 4's negative values use 1150, 1170 and 1160.
            iin = 3
            If WelbeRa.OptSelected_No = 1 Then
                g3.DrawString(WelbeRa.nC_P(k), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_80 + dp_y_82) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g3.DrawString(WelbeRa.HC_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_80 + dp_y_82) / 2, stringFormat1)
            End If
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_80 + dp_y_81) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_80 + dp_y_81) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_80 + dp_y_81) / 2, stringFormat1)
            g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_26 + dp_x_27) / 2, (dp_y_80 + dp_y_82) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_81 + dp_y_82) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_81 + dp_y_82) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_81 + dp_y_82) / 2, stringFormat1)
            iin = 4

            If WelbeRa.OptSelected_No = 1 Then
                g3.DrawString(WelbeRa.n1_P(k), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_80 + dp_y_82) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g3.DrawString(WelbeRa.H1_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_80 + dp_y_82) / 2, stringFormat1)
            End If
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_80 + dp_y_81) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_80 + dp_y_81) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_80 + dp_y_81) / 2, stringFormat1)
            g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_31 + dp_x_32) / 2, (dp_y_80 + dp_y_82) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_81 + dp_y_82) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_81 + dp_y_82) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_81 + dp_y_82) / 2, stringFormat1)

            If WelbeRa.OptSelected_No = 2 Then
                iin = 5

                g3.DrawString(WelbeRa.H2_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_32 + dp_x_33) / 2, (dp_y_80 + dp_y_82) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_80 + dp_y_81) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_80 + dp_y_81) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_80 + dp_y_81) / 2, stringFormat1)
                g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_36 + dp_x_37) / 2, (dp_y_80 + dp_y_82) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_81 + dp_y_82) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_81 + dp_y_82) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_81 + dp_y_82) / 2, stringFormat1)
            End If

        End If

        ' Row 5 (k = 4) puts positive results at dp_y_67 to dp_y_69 and negative results at
        ' dp_y_82 to dp_y_84, the last rows of each table.
        i = 0
        j = 0
        k = 4

        If WelbeRa.Calc_Flag(i, k) = 1 Then

            ' Row 5's positive values use 890, 910 and 900, the last row above the positive
            ' table's bottom at 920.
            iin = 0
            If WelbeRa.OptSelected_No = 1 Then
                g3.DrawString(WelbeRa.pC_P(k), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_67 + dp_y_69) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g3.DrawString(WelbeRa.SC_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_67 + dp_y_69) / 2, stringFormat1)
            End If

            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_67 + dp_y_68) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_67 + dp_y_68) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_67 + dp_y_68) / 2, stringFormat1)
            g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_26 + dp_x_27) / 2, (dp_y_67 + dp_y_69) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_68 + dp_y_69) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_68 + dp_y_69) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_68 + dp_y_69) / 2, stringFormat1)
            iin = 1

            If WelbeRa.OptSelected_No = 1 Then
                g3.DrawString(WelbeRa.p1_P(k), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_67 + dp_y_69) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g3.DrawString(WelbeRa.S1_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_67 + dp_y_69) / 2, stringFormat1)
            End If

            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_67 + dp_y_68) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_67 + dp_y_68) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_67 + dp_y_68) / 2, stringFormat1)
            g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_31 + dp_x_32) / 2, (dp_y_67 + dp_y_69) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_68 + dp_y_69) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_68 + dp_y_69) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_68 + dp_y_69) / 2, stringFormat1)

            If WelbeRa.OptSelected_No = 2 Then
                ' Row 5's part II uses the same 890, 910 and 900 lines.
                iin = 2
                g3.DrawString(WelbeRa.S2_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_32 + dp_x_33) / 2, (dp_y_67 + dp_y_69) / 2, stringFormat1)

                g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_67 + dp_y_68) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_67 + dp_y_68) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_67 + dp_y_68) / 2, stringFormat1)
                g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_36 + dp_x_37) / 2, (dp_y_67 + dp_y_69) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_68 + dp_y_69) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_68 + dp_y_69) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_68 + dp_y_69) / 2, stringFormat1)

            End If

            ' Row 5's negative values use 1190, 1210 and 1200, above the negative table's bottom
            ' at 1220.
            iin = 3
            If WelbeRa.OptSelected_No = 1 Then
                g3.DrawString(WelbeRa.nC_P(k), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_82 + dp_y_84) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g3.DrawString(WelbeRa.HC_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_22 + dp_x_23) / 2, (dp_y_82 + dp_y_84) / 2, stringFormat1)
            End If

            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_82 + dp_y_83) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_82 + dp_y_83) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_82 + dp_y_83) / 2, stringFormat1)
            g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_26 + dp_x_27) / 2, (dp_y_82 + dp_y_84) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_23 + dp_x_24) / 2, (dp_y_83 + dp_y_84) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_24 + dp_x_25) / 2, (dp_y_83 + dp_y_84) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_25 + dp_x_26) / 2, (dp_y_83 + dp_y_84) / 2, stringFormat1)
            iin = 4

            If WelbeRa.OptSelected_No = 1 Then
                g3.DrawString(WelbeRa.n1_P(k), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_82 + dp_y_84) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g3.DrawString(WelbeRa.H1_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_27 + dp_x_28) / 2, (dp_y_82 + dp_y_84) / 2, stringFormat1)
            End If

            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_82 + dp_y_83) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_82 + dp_y_83) / 2, stringFormat1)
            g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_82 + dp_y_83) / 2, stringFormat1)
            g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_31 + dp_x_32) / 2, (dp_y_82 + dp_y_84) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_28 + dp_x_29) / 2, (dp_y_83 + dp_y_84) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_29 + dp_x_30) / 2, (dp_y_83 + dp_y_84) / 2, stringFormat1)
            g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_30 + dp_x_31) / 2, (dp_y_83 + dp_y_84) / 2, stringFormat1)

            If WelbeRa.OptSelected_No = 2 Then
                iin = 5

                g3.DrawString(WelbeRa.H2_P, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_32 + dp_x_33) / 2, (dp_y_82 + dp_y_84) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 0, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_82 + dp_y_83) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Strs_DPG(i, 0, k, iin, 1, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_82 + dp_y_83) / 2, stringFormat1)
                g3.DrawString(WelbeRa.Disp_DPG(i, 0, k, iin), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_82 + dp_y_83) / 2, stringFormat1)
                g3.DrawString(WelbeRa.AvailJudgeDPG(i, 0, k, iin, 0), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_36 + dp_x_37) / 2, (dp_y_82 + dp_y_84) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 0, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_33 + dp_x_34) / 2, (dp_y_83 + dp_y_84) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Strs_KY_DPG(i, 0, k, iin, 1, 0) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_34 + dp_x_35) / 2, (dp_y_83 + dp_y_84) / 2, stringFormat1)
                g3.DrawString("(" & WelbeRa.Disp_KY_DPG(i, 0, k, iin) & ")", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_35 + dp_x_36) / 2, (dp_y_83 + dp_y_84) / 2, stringFormat1)
            End If

        End If

        ' This draws the grid for both result tables. The two cases draw the same lines and differ
        ' only in the right edge, dp_x_32 = 600 or dp_x_37 = 880, and in part II's own columns.
        ' Any OptSelected_No other than 1 or 2 draws no grid.
        Select Case WelbeRa.OptSelected_No
            Case 1
                ' The positive table's top line at 640 runs from 10 to 600, the right edge of the
                ' second group.
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_55, dp_x_32, dp_y_55)
                ' The line at 660 starts at 40, so the No. heading cell stays open from 640 down
                ' to 720.
                g3.DrawLine(New Pen(Color.Black), dp_x_22, dp_y_56, dp_x_32, dp_y_56)
                ' The dp_y_57 line runs only under the max-stress heading, splitting it into hole
                ' and edge. There is no line at dp_y_58, so the sub-label and unit share a cell.
                ' There are none at dp_y_60, dp_y_62 and so on, so each value and its bracketed
                ' value share one cell.
                g3.DrawLine(New Pen(Color.Black), dp_x_23, dp_y_57, dp_x_25, dp_y_57)
                g3.DrawLine(New Pen(Color.Black), dp_x_28, dp_y_57, dp_x_30, dp_y_57)
                ' The line at 720 closes the headings, and the five row lines follow every 40 px
                ' down to 920.
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_59, dp_x_32, dp_y_59)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_61, dp_x_32, dp_y_61)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_63, dp_x_32, dp_y_63)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_65, dp_x_32, dp_y_65)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_67, dp_x_32, dp_y_67)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_69, dp_x_32, dp_y_69)
                ' The negative table repeats the same horizontal pattern 300 px lower, from its
                ' top at 940 to its bottom at 1220.
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_70, dp_x_32, dp_y_70)
                g3.DrawLine(New Pen(Color.Black), dp_x_22, dp_y_71, dp_x_32, dp_y_71)
                g3.DrawLine(New Pen(Color.Black), dp_x_23, dp_y_72, dp_x_25, dp_y_72)
                g3.DrawLine(New Pen(Color.Black), dp_x_28, dp_y_72, dp_x_30, dp_y_72)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_74, dp_x_32, dp_y_74)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_76, dp_x_32, dp_y_76)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_78, dp_x_32, dp_y_78)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_80, dp_x_32, dp_y_80)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_82, dp_x_32, dp_y_82)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_84, dp_x_32, dp_y_84)
                ' The two verticals at 10 and 40 run the full positive table height, 640 to 920.
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_55, dp_x_21, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_22, dp_y_55, dp_x_22, dp_y_69)
                ' Each vertical starts below the headings it sits under. It starts at dp_y_55 for
                ' table edges and group borders, at dp_y_56 inside a group, and at dp_y_57 between
                ' hole and edge.
                g3.DrawLine(New Pen(Color.Black), dp_x_23, dp_y_56, dp_x_23, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_24, dp_y_57, dp_x_24, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_25, dp_y_56, dp_x_25, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_26, dp_y_56, dp_x_26, dp_y_69)
                ' The group border at 320 runs from the top line, so the two group titles sit in
                ' separate cells.
                g3.DrawLine(New Pen(Color.Black), dp_x_27, dp_y_55, dp_x_27, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_28, dp_y_56, dp_x_28, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_29, dp_y_57, dp_x_29, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_30, dp_y_56, dp_x_30, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_31, dp_y_56, dp_x_31, dp_y_69)
                ' The right edge at 600 closes option 1's table, and nothing is drawn from 600 to
                ' 880.
                g3.DrawLine(New Pen(Color.Black), dp_x_32, dp_y_55, dp_x_32, dp_y_69)

                ' The negative verticals match the positive ones, with every start 300 px lower at
                ' 940, 960 or 980.
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_70, dp_x_21, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_22, dp_y_70, dp_x_22, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_23, dp_y_71, dp_x_23, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_24, dp_y_72, dp_x_24, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_25, dp_y_71, dp_x_25, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_26, dp_y_71, dp_x_26, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_27, dp_y_70, dp_x_27, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_28, dp_y_71, dp_x_28, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_29, dp_y_72, dp_x_29, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_30, dp_y_71, dp_x_30, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_31, dp_y_71, dp_x_31, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_32, dp_y_70, dp_x_32, dp_y_84)

            ' This draws the same lines as case 1 carried on to dp_x_37, plus part II's hole/edge
            ' split and its verticals.
            Case 2
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_55, dp_x_37, dp_y_55)
                g3.DrawLine(New Pen(Color.Black), dp_x_22, dp_y_56, dp_x_37, dp_y_56)
                g3.DrawLine(New Pen(Color.Black), dp_x_23, dp_y_57, dp_x_25, dp_y_57)
                g3.DrawLine(New Pen(Color.Black), dp_x_28, dp_y_57, dp_x_30, dp_y_57)
                ' Part II gets its own hole/edge split at 680, running from 660 to 780.
                g3.DrawLine(New Pen(Color.Black), dp_x_33, dp_y_57, dp_x_35, dp_y_57)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_59, dp_x_37, dp_y_59)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_61, dp_x_37, dp_y_61)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_63, dp_x_37, dp_y_63)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_65, dp_x_37, dp_y_65)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_67, dp_x_37, dp_y_67)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_69, dp_x_37, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_70, dp_x_37, dp_y_70)
                g3.DrawLine(New Pen(Color.Black), dp_x_22, dp_y_71, dp_x_37, dp_y_71)
                g3.DrawLine(New Pen(Color.Black), dp_x_23, dp_y_72, dp_x_25, dp_y_72)
                g3.DrawLine(New Pen(Color.Black), dp_x_28, dp_y_72, dp_x_30, dp_y_72)
                g3.DrawLine(New Pen(Color.Black), dp_x_33, dp_y_72, dp_x_35, dp_y_72)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_74, dp_x_37, dp_y_74)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_76, dp_x_37, dp_y_76)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_78, dp_x_37, dp_y_78)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_80, dp_x_37, dp_y_80)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_82, dp_x_37, dp_y_82)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_84, dp_x_37, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_55, dp_x_21, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_22, dp_y_55, dp_x_22, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_23, dp_y_56, dp_x_23, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_24, dp_y_57, dp_x_24, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_25, dp_y_56, dp_x_25, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_26, dp_y_56, dp_x_26, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_27, dp_y_55, dp_x_27, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_28, dp_y_56, dp_x_28, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_29, dp_y_57, dp_x_29, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_30, dp_y_56, dp_x_30, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_31, dp_y_56, dp_x_31, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_32, dp_y_55, dp_x_32, dp_y_69)
                ' Part II's verticals at 660, 720, 780 and 840 follow the same start rule, and the
                ' right edge at 880 runs from the top line.
                g3.DrawLine(New Pen(Color.Black), dp_x_33, dp_y_56, dp_x_33, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_34, dp_y_57, dp_x_34, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_35, dp_y_56, dp_x_35, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_36, dp_y_56, dp_x_36, dp_y_69)
                g3.DrawLine(New Pen(Color.Black), dp_x_37, dp_y_55, dp_x_37, dp_y_69)

                g3.DrawLine(New Pen(Color.Black), dp_x_21, dp_y_70, dp_x_21, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_22, dp_y_70, dp_x_22, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_23, dp_y_71, dp_x_23, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_24, dp_y_72, dp_x_24, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_25, dp_y_71, dp_x_25, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_26, dp_y_71, dp_x_26, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_27, dp_y_70, dp_x_27, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_28, dp_y_71, dp_x_28, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_29, dp_y_72, dp_x_29, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_30, dp_y_71, dp_x_30, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_31, dp_y_71, dp_x_31, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_32, dp_y_70, dp_x_32, dp_y_84)
                ' Part II's negative verticals start at 960, 980, 960 and 960, which are the
                ' positive starts plus 300. The right edge at 880 runs from 940.
                g3.DrawLine(New Pen(Color.Black), dp_x_33, dp_y_71, dp_x_33, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_34, dp_y_72, dp_x_34, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_35, dp_y_71, dp_x_35, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_36, dp_y_71, dp_x_36, dp_y_84)
                g3.DrawLine(New Pen(Color.Black), dp_x_37, dp_y_70, dp_x_37, dp_y_84)

        End Select

        ' dp_y_85 to dp_y_92 and dp_x_46 to dp_x_50 belong to the coefficient table. Option 2 uses
        ' only dp_y_85 to dp_y_88 of the rows.
        Dim dp_y_85, dp_y_86, dp_y_87, dp_y_88, dp_y_89 As Single
        Dim dp_y_90, dp_y_91, dp_y_92 As Single
        Dim dp_x_46, dp_x_47, dp_x_48, dp_x_49, dp_x_50 As Single
        Dim dp_y_101, dp_x_52 As Single
        ' l1 counts the note lines drawn so far. Each note's top is dp_y_101 + l1 × dc_y0, so the
        ' order of the increments decides which notes share a line.
        Dim l1 As Integer
        ' y_size ends up as the sheet's total height and becomes the box height.
        Dim y_size As Single


        ' This is the option 1 peak coefficient table, with one row per glass row. It sits right
        ' of the glass table at dp_x_46 = dp_x_13 + 20 = 700, with row lines from 120 to 240 and
        ' the title band 100 to 120 (dp_y_85 = dpy5).
        If WelbeRa.OptSelected_No = 1 Then
            dp_y_85 = dpy5

            dp_y_86 = dp_y_85 + 1 * dp_pic
            dp_y_87 = dp_y_85 + 2 * dp_pic
            dp_y_88 = dp_y_85 + 3 * dp_pic
            dp_y_89 = dp_y_85 + 4 * dp_pic
            dp_y_90 = dp_y_85 + 5 * dp_pic
            dp_y_91 = dp_y_85 + 6 * dp_pic
            dp_y_92 = dp_y_85 + 7 * dp_pic

            ' The table starts 20 px right of the glass table's border at 680, that is at 700,
            ' which is also where the glass picture below is placed.
            dp_x_46 = dp_x_13 + 20.0


            ' The first column is narrowed to w_pic1 − 40 = 60 px, so the columns fall at 700,
            ' 760, 820 and 880.
            dp_x_47 = dp_x_46 + w_pic1 - 40.0
            dp_x_48 = dp_x_47 + w_pic2
            dp_x_49 = dp_x_48 + w_pic3
            dp_x_50 = dp_x_49 + w_pic4


            ' The title sits in the band above the top line. It is moved 20 px right of the narrow
            ' first column's centre, to (700 + 760) / 2 + 20 = 750.
            g3.DrawString("ピーク風力係数", New Font(Fnt_base, Fsz_base1), Brushes.Black, ((dp_x_46 + dp_x_47) / 2) + 20.0, (dp_y_85 + dp_y_86) / 2, stringFormat1)
            ' The heading row 120 to 140 is centred at 130: No. at 730, centre part at 790 and
            ' corner at 850.
            g3.DrawString("No.", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_46 + dp_x_47) / 2, (dp_y_86 + dp_y_87) / 2, stringFormat1)
            g3.DrawString("中央部", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_47 + dp_x_48) / 2, (dp_y_86 + dp_y_87) / 2, stringFormat1)
            g3.DrawString("隅角部", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_48 + dp_x_49) / 2, (dp_y_86 + dp_y_87) / 2, stringFormat1)
            ' The row numbers 1 to 5 go at 730, centred at 150, 170, 190, 210 and 230.
            g3.DrawString("1", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_46 + dp_x_47) / 2, (dp_y_87 + dp_y_88) / 2, stringFormat1)
            g3.DrawString("2", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_46 + dp_x_47) / 2, (dp_y_88 + dp_y_89) / 2, stringFormat1)
            g3.DrawString("3", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_46 + dp_x_47) / 2, (dp_y_89 + dp_y_90) / 2, stringFormat1)
            g3.DrawString("4", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_46 + dp_x_47) / 2, (dp_y_90 + dp_y_91) / 2, stringFormat1)
            g3.DrawString("5", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_46 + dp_x_47) / 2, (dp_y_91 + dp_y_92) / 2, stringFormat1)

            ' Row k is centred at dp_y_85 + (2k + 5) × 10. With dp_y_85 = 100, k = 0 gives 150,
            ' the centre of row 1 (140 to 160), and k = 4 gives 230, the centre of row 5 (220 to
            ' 240). A calcnum_glass above 4 writes below the bottom line at 240. The loop uses the
            ' shared k, so k holds the loop's end value afterwards. Rows are written whatever
            ' Calc_Flag says.
            For k = 0 To WelbeRa.calcnum_glass

                ' The centre column prints the same fixed text in every row. Only the corner
                ' column comes from pGpeak_txt(k).
                g3.DrawString("3.5", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_47 + dp_x_48) / 2, (2 * dp_y_85 + (2 * k + 5) * dp_pic) / 2, stringFormat1)
                ' pGpeak_txt(k) is printed as text in the corner column at 850, on the same y as
                ' the fixed centre value.
                g3.DrawString(WelbeRa.pGpeak_txt(k), New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_48 + dp_x_49) / 2, (2 * dp_y_85 + (2 * k + 5) * dp_pic) / 2, stringFormat1)
            Next k

            ' Thick lines at dp_y_86 and dp_y_92 frame the rows. No line is drawn above the title
            ' and no outer verticals are drawn, only the two inner ones.
            g3.DrawLine(New Pen(Color.Black, 2), dp_x_46, dp_y_86, dp_x_49, dp_y_86)

            ' The thin lines at 140 to 220 separate the heading and the five rows, and each spans
            ' 700 to 880.
            g3.DrawLine(New Pen(Color.Black), dp_x_46, dp_y_87, dp_x_49, dp_y_87)

            g3.DrawLine(New Pen(Color.Black), dp_x_46, dp_y_88, dp_x_49, dp_y_88)
            g3.DrawLine(New Pen(Color.Black), dp_x_46, dp_y_89, dp_x_49, dp_y_89)
            g3.DrawLine(New Pen(Color.Black), dp_x_46, dp_y_90, dp_x_49, dp_y_90)
            g3.DrawLine(New Pen(Color.Black), dp_x_46, dp_y_91, dp_x_49, dp_y_91)
            g3.DrawLine(New Pen(Color.Black, 2), dp_x_46, dp_y_92, dp_x_49, dp_y_92)
            ' The verticals at 760 and 820 run from 120 to 240.
            g3.DrawLine(New Pen(Color.Black), dp_x_47, dp_y_86, dp_x_47, dp_y_92)
            g3.DrawLine(New Pen(Color.Black), dp_x_48, dp_y_86, dp_x_48, dp_y_92)

            ' The blind picture goes right of the two-group result tables, at dp_x_32 + 20 = 620.
            ' Its top is level with them at 640 and it is 338 × 200.
            g3.DrawImage(Result_image.BlindPictureBox.Image, dp_x_32 + 20.0F, dp_y_55, Pic1_x0, Pic1_y0)
            ' The glass picture's top is 100 + 8 × 20 = 260 and its height is 360. It therefore
            ' runs from dp_y_1 = 260 to dp_y_14 = 620, exactly beside the glass table. Changing
            ' dp_pic, Pic3_y0 or the glass table rows breaks this match.
            g3.DrawImage(Result_image.GlassAbbrGPictureBox.Image, dp_x_46, dp_y_85 + 8 * dp_pic, Pic3_x0, Pic3_y0)

        ElseIf WelbeRa.OptSelected_No = 2 Then
            ' This is the option 2 table. Its top is at y_top + y_pic = 180, with a heading band
            ' and then one positive and one negative row down to 240. The columns are 700, 800,
            ' 860, 920 and 980, keeping the full 100 px first column.
            dp_y_85 = y_top + y_pic

            dp_y_86 = dp_y_85 + 1 * dp_pic
            dp_y_87 = dp_y_85 + 2 * dp_pic
            dp_y_88 = dp_y_85 + 3 * dp_pic

            dp_x_46 = dp_x_13 + 20.0
            ' Option 2 keeps the full 100 px first column, so the columns fall at 700, 800, 860,
            ' 920 and 980.
            dp_x_47 = dp_x_46 + w_pic1
            dp_x_48 = dp_x_47 + w_pic2
            dp_x_49 = dp_x_48 + w_pic3
            dp_x_50 = dp_x_49 + w_pic4


            g3.DrawString("ピーク風力係数", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_46 + dp_x_47) / 2, (dp_y_85 + dp_y_86) / 2, stringFormat1)
            g3.DrawString("中央部", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_47 + dp_x_48) / 2, (dp_y_85 + dp_y_86) / 2, stringFormat1)
            g3.DrawString("部位 I", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_48 + dp_x_49) / 2, (dp_y_85 + dp_y_86) / 2, stringFormat1)
            g3.DrawString("部位 II", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_49 + dp_x_50) / 2, (dp_y_85 + dp_y_86) / 2, stringFormat1)
            ' The two row labels sit in the first column at 750, positive at 210 and negative at
            ' 230.
            g3.DrawString("正圧時", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_46 + dp_x_47) / 2, (dp_y_86 + dp_y_87) / 2, stringFormat1)
            g3.DrawString("負圧時", New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_46 + dp_x_47) / 2, (dp_y_87 + dp_y_88) / 2, stringFormat1)
            ' The positive row's three coefficient texts go at 830, 890 and 950, on y 210.
            g3.DrawString(WelbeRa.SC_CGpeak_txt, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_47 + dp_x_48) / 2, (dp_y_86 + dp_y_87) / 2, stringFormat1)
            g3.DrawString(WelbeRa.S1_CGpeak_txt, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_48 + dp_x_49) / 2, (dp_y_86 + dp_y_87) / 2, stringFormat1)
            g3.DrawString(WelbeRa.S2_CGpeak_txt, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_49 + dp_x_50) / 2, (dp_y_86 + dp_y_87) / 2, stringFormat1)

            ' The negative row's three texts use the same columns, on y 230.
            g3.DrawString(WelbeRa.HC_CGpeak_txt, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_47 + dp_x_48) / 2, (dp_y_87 + dp_y_88) / 2, stringFormat1)
            g3.DrawString(WelbeRa.H1_CGpeak_txt, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_48 + dp_x_49) / 2, (dp_y_87 + dp_y_88) / 2, stringFormat1)
            g3.DrawString(WelbeRa.H2_CGpeak_txt, New Font(Fnt_base, Fsz_base1), Brushes.Black, (dp_x_49 + dp_x_50) / 2, (dp_y_87 + dp_y_88) / 2, stringFormat1)

            ' Thick lines at the top (dp_y_85) and bottom (dp_y_88) frame the table. Only the
            ' three inner verticals are drawn.
            g3.DrawLine(New Pen(Color.Black, 2), dp_x_46, dp_y_85, dp_x_50, dp_y_85)

            ' The thin lines at 200 and 220 separate the heading and the two rows. All four
            ' horizontal lines span 700 to 980.
            g3.DrawLine(New Pen(Color.Black), dp_x_46, dp_y_86, dp_x_50, dp_y_86)
            g3.DrawLine(New Pen(Color.Black), dp_x_46, dp_y_87, dp_x_50, dp_y_87)
            g3.DrawLine(New Pen(Color.Black, 2), dp_x_46, dp_y_88, dp_x_50, dp_y_88)
            ' The verticals at 800, 860 and 920 run from 180 to 240.
            g3.DrawLine(New Pen(Color.Black), dp_x_47, dp_y_85, dp_x_47, dp_y_88)
            g3.DrawLine(New Pen(Color.Black), dp_x_48, dp_y_85, dp_x_48, dp_y_88)
            g3.DrawLine(New Pen(Color.Black), dp_x_49, dp_y_85, dp_x_49, dp_y_88)


            ' The balcony picture's top is 180 − 9 × 20 = 0 and its height is 132. It ends above
            ' the coefficient table, which starts at 180.
            g3.DrawImage(Result_image.BalconyPictureBox.Image, dp_x_46, dp_y_85 - 9 * dp_pic, Pic2_x0, Pic2_y0)
            ' 180 + 4 × 20 = 260, the same top as in option 1, so the glass picture again spans
            ' the glass table from 260 to 620.
            g3.DrawImage(Result_image.GlassAbbrGPictureBox.Image, dp_x_46, dp_y_85 + 4 * dp_pic, Pic3_x0, Pic3_y0)


        End If


        ' The notes start one step below the negative table, at 1220 + 20 = 1240. Section labels
        ' sit at x = 10 and note text 70 px further right, at 80, one 20 px line per note.
        dp_y_101 = dp_y_84 + db_y0
        ' Section labels go at dp_x_52 = 10 and note text at 10 + dd_y0 = 80. dd_y0 is used here
        ' as a horizontal indent.
        dp_x_52 = x_org + da_x0
        l1 = 0
        ' A section label shares its line with that section's first note, because l1 advances only
        ' after the note. Notes are drawn in the order 1, 0, 5, not by index.
        g3.DrawString("計算方法", New Font(Fnt_base, Fsz_base3), Brushes.Black, dp_x_52, dp_y_101 + l1 * dc_y0)
        ' Notes(1) shares the first line, at 1240, with the method label.
        g3.DrawString(WelbeRa.Notes(1), New Font(Fnt_base, Fsz_base3), Brushes.Black, dp_x_52 + dd_y0, dp_y_101 + l1 * dc_y0)
        l1 = l1 + 1
        ' Notes(0) takes the second line, at 1260.
        g3.DrawString(WelbeRa.Notes(0), New Font(Fnt_base, Fsz_base3), Brushes.Black, dp_x_52 + dd_y0, dp_y_101 + l1 * dc_y0)
        l1 = l1 + 1
        ' Notes(5) takes the third line, at 1280, and ends the method section.
        g3.DrawString(WelbeRa.Notes(5), New Font(Fnt_base, Fsz_base3), Brushes.Black, dp_x_52 + dd_y0, dp_y_101 + l1 * dc_y0)
        l1 = l1 + 1
        ' The table-reading label starts the fourth line, at 1300, beside Notes(12).
        g3.DrawString("表の見方", New Font(Fnt_base, Fsz_base3), Brushes.Black, dp_x_52, dp_y_101 + l1 * dc_y0)
        g3.DrawString(WelbeRa.Notes(12), New Font(Fnt_base, Fsz_base3), Brushes.Black, dp_x_52 + dd_y0, dp_y_101 + l1 * dc_y0)
        l1 = l1 + 1
        ' Notes(15) takes the fifth line, at 1320, which leaves l1 = 5 for whatever follows.
        g3.DrawString(WelbeRa.Notes(15), New Font(Fnt_base, Fsz_base3), Brushes.Black, dp_x_52 + dd_y0, dp_y_101 + l1 * dc_y0)
        l1 = l1 + 1


        ' Notes(16) appears only when some computed glass row has two panes. Every later note
        ' moves down one line with it, and y_size grows by 20.
        If notes_Flag = 1 Then
            ' When it is drawn, Notes(16) goes at 1340 and l1 becomes 6.
            g3.DrawString(WelbeRa.Notes(16), New Font(Fnt_base, Fsz_base3), Brushes.Black, dp_x_52 + dd_y0, dp_y_101 + l1 * dc_y0)
            l1 = l1 + 1
        End If

        ' The caution label shares its line with Notes(20) in option 2 and with Notes(17)
        ' otherwise.
        g3.DrawString("ご注意", New Font(Fnt_base, Fsz_base3), Brushes.Black, dp_x_52, dp_y_101 + l1 * dc_y0)

        If WelbeRa.OptSelected_No = 2 Then

            ' Notes(20) and Notes(21) belong to option 2 only. They push Notes(17) to Notes(19)
            ' down two lines.
            g3.DrawString(WelbeRa.Notes(20), New Font(Fnt_base, Fsz_base3), Brushes.Black, dp_x_52 + dd_y0, dp_y_101 + l1 * dc_y0)
            l1 = l1 + 1
            g3.DrawString(WelbeRa.Notes(21), New Font(Fnt_base, Fsz_base3), Brushes.Black, dp_x_52 + dd_y0, dp_y_101 + l1 * dc_y0)
            l1 = l1 + 1
        End If

        ' Notes(17) lands at 1340, plus 20 with Notes(16) and plus 40 in option 2, so at 1340,
        ' 1360, 1380 or 1400.
        g3.DrawString(WelbeRa.Notes(17), New Font(Fnt_base, Fsz_base3), Brushes.Black, dp_x_52 + dd_y0, dp_y_101 + l1 * dc_y0)
        l1 = l1 + 1

        ' Notes(18) takes the line right after Notes(17).
        g3.DrawString(WelbeRa.Notes(18), New Font(Fnt_base, Fsz_base3), Brushes.Black, dp_x_52 + dd_y0, dp_y_101 + l1 * dc_y0)
        l1 = l1 + 1

        ' Notes(19) is the last line. After it, l1 is 8 to 11 depending on notes_Flag and the
        ' option.
        g3.DrawString(WelbeRa.Notes(19), New Font(Fnt_base, Fsz_base3), Brushes.Black, dp_x_52 + dd_y0, dp_y_101 + l1 * dc_y0)
        l1 = l1 + 1

        ' y_size is the bottom of the last note line. The eight fixed lines give 1240 + 8 × 20 =
        ' 1400. notes_Flag adds 20 and option 2 adds 40, for at most 1460.
        y_size = dp_y_101 + l1 * dc_y0

        ' The box is resized to x_end (1030) by y_size, so its height follows the number of note
        ' lines.
        Me.AvailJudgePictureBox.Size = New System.Drawing.Size(CInt(x_end), CInt(y_size))
        ' The Graphics is disposed before the image is handed over. img3 itself must stay alive,
        ' because the box goes on showing it.
        g3.Dispose()
        ' The brush and region were needed only for the background fill. The bitmap keeps the
        ' painted pixels after they are released.
        myBrush.Dispose()
        myRegion.Dispose()

        ' The old image is held in a local so it is released only after the box already shows the
        ' new one. Swapping first and disposing after means the box never holds a disposed image.
        Dim oldImage As Image = Me.AvailJudgePictureBox.Image
        Me.AvailJudgePictureBox.Image = img3
        ' When the box has no image yet, nothing is released.
        If oldImage IsNot Nothing Then oldImage.Dispose()

        ' The fonts and pens created inline above are released here.
        GC.Collect()
        ' WaitForPendingFinalizers blocks until the finalizers queued by the collection have run,
        ' so the inline fonts' and pens' native handles are freed before the method returns.
        GC.WaitForPendingFinalizers()
    End Sub
End Class
