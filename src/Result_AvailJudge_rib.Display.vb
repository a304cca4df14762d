Partial Public Class Result_AvailJudge_rib
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the whole result sheet into one off-screen bitmap and hands it to
    ''' AvailJudgePictureBox. The sheet holds the condition rows, the glass table, the positive
    ''' and negative load tables, the peak coefficient table with reference images, and the
    ''' notes. All positions are absolute pixels from the top-left. OptSelected_No, which is 1
    ''' or 2, switches the load zones, the peak table and the images. Every value shown is read
    ''' from WelbeRa, so the calculation must have filled it before this runs.
    ''' </summary>
    Private Sub Result_display()
        ' The bitmap takes the picture box's size at entry and keeps it. The resize near the
        ' end changes only the box. Everything below is drawn at fixed pixel positions up to
        ' 1030 wide and 1460 high (1500 when OptSelected_No is 2). Whatever falls outside the
        ' box's size at entry is cut off from this image, so the box must already be at least
        ' that large for the whole sheet to appear.
        Dim bm2 As New Bitmap(AvailJudgePictureBox.Width, AvailJudgePictureBox.Height)   'メモリ上の空のビットマップ（bm）の作成
        ' Every later call draws through g2, so every position below is a bitmap pixel counted
        ' from the top-left corner. No transform or page unit is set on it, so a DrawString x of
        ' 290 lands on pixel column 290, while font sizes given in points are turned into pixels
        ' from the bitmap's resolution.
        Dim g2 As Graphics = Graphics.FromImage(bm2)                  'メモリ上の空のビットマップ（bm）のグラフィック作成
        Dim backRegion As Region

        ' The box has not been resized yet, so this rectangle has the same width and height as the
        ' bitmap created two lines up, and the fill below reaches every pixel of it and no more.
        Dim backRect As New Rectangle(0, 0, AvailJudgePictureBox.Width, AvailJudgePictureBox.Height)
        ' A Region made from one rectangle covers just that rectangle, so FillRegion here paints
        ' the same area a FillRectangle over the whole bitmap would.
        backRegion = New Region(backRect)
        ' The light grey fill covers the whole bitmap. Cells that get no text therefore show
        ' the sheet colour instead of the transparent pixels a new Bitmap starts with.
        Dim fillBrush As New SolidBrush(Color.FromArgb(255, 242, 242, 242))

        ' The fill has to come before any text or rule, because each later call paints over what
        ' is already there. Moved further down, it would cover everything drawn before it and
        ' leave those parts of the sheet plain grey.
        g2.FillRegion(fillBrush, backRegion)

        ' stringFormat1 centres text both ways, so every x and y passed with it is the centre
        ' of a cell. That is why the calls below use the mean of two edges, for example
        ' (GlassCol0_w + GlassCol1_w) / 2 = (10 + 40) / 2 = 25. These two formats live outside
        ' this method, so the settings made here stay on them after it returns.
        stringFormat1.Alignment = StringAlignment.Center        '横位置中央
        stringFormat1.LineAlignment = StringAlignment.Center    '縦位置中央

        ' stringFormat2 gets only horizontal centring here and keeps whatever vertical alignment
        ' it already held. Text placed with it at a point would be centred across x, while its y
        ' placement depends on that earlier setting.
        stringFormat2.Alignment = StringAlignment.Center        '横位置中央

        ' All sizes are in points. 10 is used for nearly all text, 8.5 only for one roughness
        ' name, 8 for the notes and 7 for the superscripts.
        Dim font_size_title As Single = 10
        Dim font_size_big As Single = 8.5
        Dim font_size_middle As Single = 8
        ' Each DrawString below builds its own Font from this family name and one of the sizes
        ' above, so changing the family here restyles the whole sheet at once, title, tables and
        ' notes alike.
        Dim font_FontFamily As String = "MS UI Gothic"
        Dim font_size_small As Single = 7

        ' These offsets place the small superscript "2" after "m". fontwidth_small moves it
        ' right, and the negative fontheight_small lifts it 3 px. The two spaces in "[m  ]"
        ' and "[N/m  ]" leave the gap it fills. Changing those label strings, the fonts or
        ' these offsets moves the "2" off that gap.
        Dim fontwidth_small As Single = 4
        Dim fontheight_small As Single = -3

        Dim SubTitle_h As Single = 20
        ' This value sets only the box width at the end and does not bound any drawing. A
        ' column moved past 1030 does not get a wider box.
        Dim AvailJudgePictureBoxWidth As Single = 1030
        ' This 10 px margin is shared by the title, the condition headings, the left borders of
        ' the glass and loads tables and the note headings, so changing it moves all of them
        ' together. The peak table and the images follow as well, because their x is taken from
        ' the right edges of the glass or loads table.
        Dim SubtitleLeft_w As Single = 10
        ' The condition rows, both peak table layouts and the balcony image are measured from
        ' startY, and the glass table, the loads table and the notes hang from those rows in turn.
        ' Raising it shifts the whole sheet down and raises the final box height by the same
        ' amount.
        Dim startY As Single = 0

        ' These three widths set the condition block's columns: headings at x 10, labels at 10 +
        ' 80 = 90 and values at 90 + 200 = 290, with the value column running to 630. The part,
        ' support and calculation rows put their values at x 90 instead, in the label column,
        ' since those rows draw no label there.
        Dim Left_Setsumei_w As Single = 80
        Dim Left_Noe_w As Single = 200
        Dim Left_Glass_w As Single = 340

        ' Each condition row is 20 px high, the same as the glass cells, the loads cells, the peak
        ' cells and the note lines, so the whole sheet steps down in 20 px units.
        Dim KeysanCell_aft_h As Single = 20
        Dim Left_SetsumeiPadding_w As Single = 5
        Dim GlassTable_Padding_w As Single = 0

        ' This gap puts the glass table's top rule at 240 + 20 = 260, leaving an open 20 px strip
        ' under the thick rule that closes the condition block. The loads table uses its own gap
        ' of the same size below the glass table.
        Dim GlassTable_Separate_h As Single = 20
        ' A panel block takes three of these rows, 60 px, which is why each block from No.1 to
        ' No.5 sits 60 px below the one before and the five blocks together span 320 to 620.
        Dim GlassCell_h As Single = 20

        ' Summed from x 10, the widths up to GlassRib_w total 30 + 50 + 50 + 50 + 80 + 40 + 80 +
        ' 40 + 80 + 40 + 80 + 50 = 670, so the table's right border lands at 680. Widening any of
        ' them moves every column to its right, the rib column, and the peak table and glass
        ' diagram that start 20 px past that border.
        Dim GlassNo_w As Single = 30
        Dim GlassWidth_w As Single = 50
        Dim GlassHeight_w As Single = 50
        Dim GlassArea_w As Single = 50
        ' Pane cells are 80 px and gap cells 40 px. No rule divides pane from gap within a side,
        ' so a name wider than its cell spills into the neighbouring cell with nothing drawn to
        ' stop it.
        Dim GlassComp1_w As Single = 80
        Dim GlassGap1_w As Single = 40
        Dim GlassComp2_w As Single = 80
        Dim GlassGap2_w As Single = 40
        Dim GlassComp3_w As Single = 80
        Dim GlassGap3_w As Single = 40
        Dim GlassComp4_w As Single = 80
        ' The rib column is 50 px wide, from 630 to 680, and holds the rib type and K_G_Rib_T for
        ' each panel.
        Dim GlassRib_w As Single = 50
        Dim GlassExtra_w As Single = 40

        Dim LoadsTable_Padding_w As Single = 0
        Dim LoadsTable_Separate_h As Single = 20
        ' Header rows use one LoadsCell_h each and each panel row uses two, so each half is 4 × 20
        ' + 5 × 40 = 280 px, with one more 20 px row between the halves. That makes the table 29 ×
        ' 20 = 580 px tall, from 640 to 1220, and fixes where the notes and the box bottom fall.
        Dim LoadsCell_h As Single = 20
        Dim LoadsPadding1_w As Single = 5
        Dim LoadsPadding2_w As Single = 5
        ' LoadsNo_w plus the twelve 60 px cells gives 30 + 12 × 60 = 750, so the option 2 grid
        ' ends at 10 + 750 = 760. Option 1 rules only the first eight cells and ends at 10 + 30 +
        ' 8 × 60 = 520, leaving the space from 520 onward for the blind image.
        Dim LoadsNo_w As Single = 30
        Dim LoadsCell1_w As Single = 60
        Dim LoadsCell2_w As Single = 60
        Dim LoadsCell3_w As Single = 60
        Dim LoadsCell4_w As Single = 60
        Dim LoadsCell5_w As Single = 60
        Dim LoadsCell6_w As Single = 60
        Dim LoadsCell7_w As Single = 60
        Dim LoadsCell8_w As Single = 60
        Dim LoadsCell9_w As Single = 60
        Dim LoadsCell10_w As Single = 60
        Dim LoadsCell11_w As Single = 60
        Dim LoadsCell12_w As Single = 60

        Dim Pic1_w As Single = 700
        ' Option 2 starts its peak table at this y; option 1 starts 80 px higher, at 100, so that
        ' its taller table of seven rows still ends at 240, the same y as option 2's three-row
        ' table and the condition block's closing rule.
        Dim PeakTable_Top_h As Single = 180
        ' The same 20 px step also places the images against the table top: the glass diagram 8
        ' cells below it under option 1 and 4 cells below under option 2, both reaching 260, and
        ' the balcony image 9 cells above it. Changing this value moves the images as well as the
        ' rows.
        Dim PeakCell_h As Single = 20
        Dim Pic_L_w As Single = 5
        ' Option 2 uses the full 100 px for the No. column, which there holds 正圧時 and 負圧時. Option
        ' 1 takes 40 off, giving a 60 px column that holds only the numbers 1 to 5.
        Dim PeakNo_w As Single = 100
        Dim PeakCell1_w As Single = 60
        Dim PeakCell2_w As Single = 60
        Dim PeakCell3_w As Single = 60

        ' These sizes are fixed rather than taken from the source images. DrawImage with a
        ' width and height scales each source to fit them.
        Dim BlindPictureBox_w As Integer = 338
        ' DrawImage stretches each source to these sizes without keeping its aspect ratio, so a
        ' replacement image of a different shape shows distorted rather than with borders.
        Dim BlindPictureBox_h As Integer = 200
        Dim BalconyPictureBox_w As Integer = 292
        Dim BalconyPictureBox_h As Integer = 132
        Dim GlassAbbrGPictureBox_w As Integer = 240
        Dim GlassAbbrGPictureBox_h As Integer = 360

        Dim NotePadding_w As Single = 0
        ' NoteTitle_h is only the gap between the loads table's bottom rule and the first note
        ' line. The headings get no row of their own, because each sits on the same line as its
        ' first note.
        Dim NoteTitle_h As Single = 20
        Dim NoteString_h As Single = 20
        ' Note text starts at 10 + 70 = 80, so each heading at x 10 has 70 px before the note on
        ' its line begins.
        Dim NoteIndent_w As Single = 70

        ' The condition rows start at startY and step by KeysanCell_aft_h. ketsugou_h is 20,
        ' sijihouhou_h is 40, and so on up to glass_h at 240, which is where the glass table's
        ' layout begins. Every label and value below is drawn at its row top plus
        ' Left_SetsumeiPadding_w (5), which acts as a vertical offset here.
        Dim ketsugou_h As Single = startY + 1 * KeysanCell_aft_h
        ' Row tops are derived from a multiplier rather than stored, so inserting a condition row
        ' means renumbering every multiplier after it and raising glass_h by 20. That moves the
        ' glass table, the loads table and the notes down by 20 and makes the final box 20 px
        ' taller.
        Dim sijihouhou_h As Single = startY + 2 * KeysanCell_aft_h
        Dim calcontent_h As Single = startY + 3 * KeysanCell_aft_h
        Dim setteijyuuj_h As Single = startY + 4 * KeysanCell_aft_h
        Dim kensetsuy_h As Single = startY + 5 * KeysanCell_aft_h
        Dim kijyunf_h As Single = startY + 6 * KeysanCell_aft_h
        Dim tatemono_h As Single = startY + 7 * KeysanCell_aft_h
        Dim tatemonojm_h As Single = startY + 8 * KeysanCell_aft_h
        Dim tatemonohf_h As Single = startY + 9 * KeysanCell_aft_h
        Dim tikeihy_meny_h As Single = startY + 10 * KeysanCell_aft_h
        Dim sain_h As Single = startY + 11 * KeysanCell_aft_h
        ' glass_h is both the y of the condition block's closing rule and the base of GlassRow0_h,
        ' so the glass table always stays 20 px under that rule whatever the number of condition
        ' rows.
        Dim glass_h As Single = startY + 12 * KeysanCell_aft_h

        ' The column edges are Left_w = 10 + 80 = 90, Value_w = 90 + 200 = 290 and Right_w =
        ' 290 + 340 = 630. The rules end at Right_w, so a value wider than 340 px runs past
        ' them.
        Dim Left_w As Single = SubtitleLeft_w + Left_Setsumei_w
        ' Value_w (290) is where every value of the design-load block starts, from the site row at
        ' 80 down to the return period row at 220.
        Dim Value_w As Single = Left_w + Left_Noe_w
        ' Right_w ends every condition rule, thick or thin. The peak table starts further right,
        ' at 700, so the two blocks never share an x range.
        Dim Right_w As Single = Value_w + Left_Glass_w

        '(1)「検討部位タイトル」を書く
        g2.DrawString("板ガラスの耐風圧検討" & WelbeRa.Bldg_name, New Font(font_FontFamily, font_size_title), Brushes.Black, SubtitleLeft_w, startY + Left_SetsumeiPadding_w)
        '検討部位を書く
        g2.DrawString("検討部位", New Font(font_FontFamily, font_size_title), Brushes.Black, SubtitleLeft_w, ketsugou_h + Left_SetsumeiPadding_w)
        '支持方法を書く
        g2.DrawString("支持方法", New Font(font_FontFamily, font_size_title), Brushes.Black, SubtitleLeft_w, sijihouhou_h + Left_SetsumeiPadding_w)
        '計算内容を書く
        g2.DrawString("計算内容", New Font(font_FontFamily, font_size_title), Brushes.Black, SubtitleLeft_w, calcontent_h + Left_SetsumeiPadding_w)
        '設計荷重を書く
        g2.DrawString("設計荷重", New Font(font_FontFamily, font_size_title), Brushes.Black, SubtitleLeft_w, setteijyuuj_h + Left_SetsumeiPadding_w)
        '建設予定地を書く
        g2.DrawString("建設予定地", New Font(font_FontFamily, font_size_title), Brushes.Black, Left_w, setteijyuuj_h + Left_SetsumeiPadding_w)
        '基準風速を書く
        g2.DrawString("基準風速", New Font(font_FontFamily, font_size_title), Brushes.Black, Left_w, kensetsuy_h + Left_SetsumeiPadding_w)
        '建物の型を書く
        g2.DrawString("建物の型", New Font(font_FontFamily, font_size_title), Brushes.Black, Left_w, kijyunf_h + Left_SetsumeiPadding_w)
        '建物の高さと軒の高さとの平均H を書く
        g2.DrawString("建物の高さと軒の高さとの平均H", New Font(font_FontFamily, font_size_title), Brushes.Black, Left_w, tatemono_h + Left_SetsumeiPadding_w)
        '建物の短辺長さb を書く
        g2.DrawString("建物の短辺長さb", New Font(font_FontFamily, font_size_title), Brushes.Black, Left_w, tatemonojm_h + Left_SetsumeiPadding_w)
        '建物の長辺長さb'を書く
        If WelbeRa.OptSelected_No = 1 Then
            ' With option 1 the long side b' gets its own labelled row. With option 2 an empty
            ' string is drawn, so the row keeps its place and rule but stays blank. Any other
            ' value draws nothing here and also leaves out the peak table, the loads grid and
            ' the images further down, because those branch only on 1 and 2.
            g2.DrawString("建物の長辺長さb'", New Font(font_FontFamily, font_size_title), Brushes.Black, Left_w, tatemonohf_h + Left_SetsumeiPadding_w)
        ElseIf WelbeRa.OptSelected_No = 2 Then
            ' An empty string paints nothing, which keeps the block the same height in both
            ' options.
            g2.DrawString("", New Font(font_FontFamily, font_size_title), Brushes.Black, Left_w, tatemonohf_h + Left_SetsumeiPadding_w)
        End If
        '地表面粗度区分を書く
        g2.DrawString("地表面粗度区分", New Font(font_FontFamily, font_size_title), Brushes.Black, Left_w, tikeihy_meny_h + Left_SetsumeiPadding_w)
        '再現期間を書く
        g2.DrawString("再現期間", New Font(font_FontFamily, font_size_title), Brushes.Black, Left_w, sain_h + Left_SetsumeiPadding_w)

        '検討部位の値を書く
        g2.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(font_FontFamily, font_size_title), Brushes.Black, Left_w, ketsugou_h + Left_SetsumeiPadding_w)
        '支持方法の値を書く
        g2.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(font_FontFamily, font_size_title), Brushes.Black, Left_w, sijihouhou_h + Left_SetsumeiPadding_w)
        '計算内容の値を書く
        g2.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(font_FontFamily, font_size_title), Brushes.Black, Left_w, calcontent_h + Left_SetsumeiPadding_w)

        '建物の高さをFormat2で整形
        Dim Hi_h As String = Format(WelbeRa.Hi, WelbeRa.Format2)
        '短辺長さbをFormat2で整形
        Dim haba_b As String = Format(WelbeRa.Haba, WelbeRa.Format2)

        '建設予定地を書く
        If WelbeRa.V0_set_Flag = True Then  '地域区分の選択がされている時
            ' The site text appears only when a region has been chosen, and a dash is shown
            ' otherwise. V0 on the next row is printed in both cases.
            g2.DrawString(WelbeRa.disp_pref & " " & WelbeRa.disp_city, New Font(font_FontFamily, font_size_title), Brushes.Black, Value_w, setteijyuuj_h + Left_SetsumeiPadding_w)
        Else '地域区分の選択がされていない時
            ' The dash starts where the site text would, at x 290 and y 80 + 5 = 85, and disp_pref
            ' and disp_city are not read on this path. V0_set_Flag decides only this cell.
            g2.DrawString("-", New Font(font_FontFamily, font_size_title), Brushes.Black, Value_w, setteijyuuj_h + Left_SetsumeiPadding_w)
        End If

        '基準風速Vo（m/sec）を書く
        g2.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(font_FontFamily, font_size_title), Brushes.Black, Value_w, kensetsuy_h + Left_SetsumeiPadding_w)
        '建物の型を書く
        g2.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(font_FontFamily, font_size_title), Brushes.Black, Value_w, kijyunf_h + Left_SetsumeiPadding_w)
        '建物の高さと軒の高さとの平均H を書く
        g2.DrawString(Hi_h & "  [m]", New Font(font_FontFamily, font_size_title), Brushes.Black, Value_w, tatemono_h + Left_SetsumeiPadding_w)
        '建物の短辺長さb を書く
        g2.DrawString(haba_b & "  [m]", New Font(font_FontFamily, font_size_title), Brushes.Black, Value_w, tatemonojm_h + Left_SetsumeiPadding_w)
        '建物の長辺長さb'を書く
        Dim haba2_b As String
        ' haba2_b is assigned and used only inside this branch.
        If WelbeRa.OptSelected_No = 1 Then
            ' This uses the same WelbeRa.Format2 as H and b above, so all three building
            ' dimensions show the same number of decimals.
            haba2_b = Format(WelbeRa.Haba2, WelbeRa.Format2)
            ' The value lands at x 290, y 180 + 5 = 185, in the same row as its label at x 90. The
            ' two spaces before [m] match the H and b rows above, so the units line up when the
            ' numbers have the same width.
            g2.DrawString(haba2_b & "  [m]", New Font(font_FontFamily, font_size_title), Brushes.Black, Value_w, tatemonohf_h + Left_SetsumeiPadding_w)
        ElseIf WelbeRa.OptSelected_No = 2 Then
            ' The blank cell stays boxed, because the rules at 180 and 200 are drawn for every
            ' option and do not test OptSelected_No.
            g2.DrawString("", New Font(font_FontFamily, font_size_title), Brushes.Black, Value_w, tatemonohf_h + Left_SetsumeiPadding_w)
        End If

        '地表面粗度区分を書く
        If WelbeRa.Sodo_No = 1 Then
            ' Only Sodo_No 1 is drawn at font_size_big (8.5); every other index uses 10. The
            ' value column is 340 px wide, from 290 to 630.
            g2.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(font_FontFamily, font_size_big), Brushes.Black, Value_w, tikeihy_meny_h + Left_SetsumeiPadding_w)
        Else
            ' Sodo_No indexes Sodo_Name directly in both branches, so Sodo_Name needs an entry at
            ' every value Sodo_No can hold; the font size is the only thing the branch changes.
            g2.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(font_FontFamily, font_size_title), Brushes.Black, Value_w, tikeihy_meny_h + Left_SetsumeiPadding_w)
        End If

        '再現期間の値を書く
        If WelbeRa.RepPer_Flag = True Then  '再現期間の選択がされている時
            ' When a listed return period is chosen, its name is looked up by Sai_No.
            g2.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(font_FontFamily, font_size_title), Brushes.Black, Value_w, sain_h + Left_SetsumeiPadding_w)
        Else '再現期間の選択がされていない時（自由）
            ' Otherwise the free text in sai_dir is shown as it stands.
            g2.DrawString(WelbeRa.sai_dir, New Font(font_FontFamily, font_size_title), Brushes.Black, Value_w, sain_h + Left_SetsumeiPadding_w)
        End If

        '罫線を引く
        g2.DrawLine(New Pen(Color.Black, 2), SubtitleLeft_w, ketsugou_h, Right_w, ketsugou_h)
        ' The rules at y 40 and 60 run the full width from 10, because the part, support and
        ' calculation rows have no heading column. The thick 2 px rule just above, at 20,
        ' closes the title.
        g2.DrawLine(New Pen(Color.Black), SubtitleLeft_w, sijihouhou_h, Right_w, sijihouhou_h)
        ' New Pen(Color.Black) has width 1. Only the rules at 20, 80 and 240 use width 2, marking
        ' the end of the title row and the start and end of the design-load block.
        g2.DrawLine(New Pen(Color.Black), SubtitleLeft_w, calcontent_h, Right_w, calcontent_h)
        ' This thick rule at 80 opens the design-load block. From here the rules start at
        ' Left_w (90), so the 設計荷重 heading at x 10 sits in one open cell from y 80 to 240.
        g2.DrawLine(New Pen(Color.Black, 2), SubtitleLeft_w, setteijyuuj_h, Right_w, setteijyuuj_h)
        ' The seven thin rules at 100, 120, 140, 160, 180, 200 and 220 split the design-load block
        ' from 80 to 240 into eight 20 px rows, from the site row down to the return period row.
        g2.DrawLine(New Pen(Color.Black), Left_w, kensetsuy_h, Right_w, kensetsuy_h)
        g2.DrawLine(New Pen(Color.Black), Left_w, kijyunf_h, Right_w, kijyunf_h)
        g2.DrawLine(New Pen(Color.Black), Left_w, tatemono_h, Right_w, tatemono_h)
        g2.DrawLine(New Pen(Color.Black), Left_w, tatemonojm_h, Right_w, tatemonojm_h)
        g2.DrawLine(New Pen(Color.Black), Left_w, tatemonohf_h, Right_w, tatemonohf_h)
        g2.DrawLine(New Pen(Color.Black), Left_w, tikeihy_meny_h, Right_w, tikeihy_meny_h)
        ' No vertical rules are drawn anywhere in the condition block, so its three columns show
        ' only through where each text starts.
        g2.DrawLine(New Pen(Color.Black), Left_w, sain_h, Right_w, sain_h)
        ' This thick rule at glass_h (240) closes the condition block. The glass table begins
        ' GlassTable_Separate_h (20) below it, at 260.
        g2.DrawLine(New Pen(Color.Black, 2), SubtitleLeft_w, glass_h, Right_w, glass_h)

        'ガラス寸法・ガラス構成の表
        Dim GlassRow0_h As Single = glass_h + GlassTable_Separate_h
        ' Starting from GlassRow0_h at 260, the rows fall at Row1 280, Row2 300 and Row3 320.
        ' Each panel then takes three rows: No.1 320–380, No.2 380–440, No.3 440–500, No.4
        ' 500–560 and No.5 560–620. Rows 4, 7, 10, 13 and 16 get no variable because no rule
        ' or text uses them.
        Dim GlassRow1_h As Single = GlassRow0_h + 1 * GlassCell_h
        Dim GlassRow2_h As Single = GlassRow0_h + 2 * GlassCell_h
        Dim GlassRow3_h As Single = GlassRow0_h + 3 * GlassCell_h
        ' Row5 (360) is where block No.1's thickness line begins. Row8 (420), Row11 (480), Row14
        ' (540) and Row17 (600) play the same part for No.2 to No.5, each 60 px lower.
        Dim GlassRow5_h As Single = GlassRow0_h + 5 * GlassCell_h
        Dim GlassRow6_h As Single = GlassRow0_h + 6 * GlassCell_h
        Dim GlassRow8_h As Single = GlassRow0_h + 8 * GlassCell_h
        Dim GlassRow9_h As Single = GlassRow0_h + 9 * GlassCell_h
        Dim GlassRow11_h As Single = GlassRow0_h + 11 * GlassCell_h
        Dim GlassRow12_h As Single = GlassRow0_h + 12 * GlassCell_h
        Dim GlassRow14_h As Single = GlassRow0_h + 14 * GlassCell_h
        Dim GlassRow15_h As Single = GlassRow0_h + 15 * GlassCell_h
        Dim GlassRow17_h As Single = GlassRow0_h + 17 * GlassCell_h
        Dim GlassRow18_h As Single = GlassRow0_h + 18 * GlassCell_h

        ' With GlassTable_Padding_w at 0, the table's left border sits at x 10, flush with the
        ' title and the condition headings.
        Dim GlassCol0_w As Single = SubtitleLeft_w + GlassTable_Padding_w
        ' The column edges are Col0 10, Col1 40, Col2 90, Col3 140 and Col4 190. The
        ' composition band then alternates pane and gap cells: 190–270 pane, 270–310 gap,
        ' 310–390 pane, 390–430 gap, 430–510 pane, 510–550 gap and 550–630 pane. The rib
        ' column runs from 630 to 680.
        Dim GlassCol1_w As Single = GlassCol0_w + GlassNo_w
        Dim GlassCol2_w As Single = GlassCol1_w + GlassWidth_w
        Dim GlassCol3_w As Single = GlassCol2_w + GlassHeight_w
        Dim GlassCol4_w As Single = GlassCol3_w + GlassArea_w
        Dim GlassCol5_w As Single = GlassCol4_w + GlassComp1_w
        Dim GlassCol6_w As Single = GlassCol5_w + GlassGap1_w
        Dim GlassCol7_w As Single = GlassCol6_w + GlassComp2_w
        Dim GlassCol8_w As Single = GlassCol7_w + GlassGap2_w
        Dim GlassCol9_w As Single = GlassCol8_w + GlassComp3_w
        Dim GlassCol10_w As Single = GlassCol9_w + GlassGap3_w
        ' Col11 (630) falls on Right_w, so the composition band ends exactly under the right end
        ' of the condition rules.
        Dim GlassCol11_w As Single = GlassCol10_w + GlassComp4_w
        ' Col12 (680) is the table's right border and the base from which the peak table and glass
        ' diagram take their x of 700.
        Dim GlassCol12_w As Single = GlassCol11_w + GlassRib_w
        Dim GlassCol13_w As Single = GlassCol12_w + GlassExtra_w

        'No.列
        g2.DrawString("No.", New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol0_w + GlassCol1_w) / 2, (GlassRow0_h + GlassRow3_h) / 2, stringFormat1)
        ' The numbers 1 to 5 are always printed, so a row whose Calc_Flag is not 1 still shows
        ' its number with empty cells.
        g2.DrawString("1", New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol0_w + GlassCol1_w) / 2, (GlassRow3_h + GlassRow6_h) / 2, stringFormat1)
        ' Each number is centred at x 25 on its 60 px block: y 350 for No.1, then 410, 470, 530
        ' and 590, the middle of each three-row strip.
        g2.DrawString("2", New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol0_w + GlassCol1_w) / 2, (GlassRow6_h + GlassRow9_h) / 2, stringFormat1)
        g2.DrawString("3", New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol0_w + GlassCol1_w) / 2, (GlassRow9_h + GlassRow12_h) / 2, stringFormat1)
        g2.DrawString("4", New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol0_w + GlassCol1_w) / 2, (GlassRow12_h + GlassRow15_h) / 2, stringFormat1)
        g2.DrawString("5", New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol0_w + GlassCol1_w) / 2, (GlassRow15_h + GlassRow18_h) / 2, stringFormat1)
        'ガラス寸法の見出し
        g2.DrawString("ガラス寸法", New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol1_w + GlassCol4_w) / 2, (GlassRow0_h + GlassRow1_h) / 2, stringFormat1)
        ' Siji_No 1 or 2 changes only the headings. Index 0 of K_G_Size always lands under the
        ' first heading and index 1 under the second. Those two values must therefore be
        ' stored in free-edge then supported-edge order when these headings are shown, and in
        ' width then height order otherwise.
        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
            ' These headings sit at (40 + 90) / 2 = 65 and (90 + 140) / 2 = 115 across, at y 290,
            ' in the row under ガラス寸法.
            g2.DrawString("フリー辺", New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol1_w + GlassCol2_w) / 2, (GlassRow1_h + GlassRow2_h) / 2, stringFormat1)
            g2.DrawString("支持辺", New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol2_w + GlassCol3_w) / 2, (GlassRow1_h + GlassRow2_h) / 2, stringFormat1)
        Else
            ' Every Siji_No other than 1 and 2 takes this branch. Only the heading text changes
            ' between the branches; both cells stay at x 65 and 115.
            g2.DrawString("幅", New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol1_w + GlassCol2_w) / 2, (GlassRow1_h + GlassRow2_h) / 2, stringFormat1)
            g2.DrawString("高さ", New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol2_w + GlassCol3_w) / 2, (GlassRow1_h + GlassRow2_h) / 2, stringFormat1)
        End If
        ' 面積 is drawn outside the If, for every Siji_No, at x (140 + 190) / 2 = 165, y 290.
        g2.DrawString("面積", New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol3_w + GlassCol4_w) / 2, (GlassRow1_h + GlassRow2_h) / 2, stringFormat1)
        ' The two size columns each get [mm] on the 300–320 row. The area column uses [m  ] with a
        ' separate superscript instead, matching its values converted to m².
        g2.DrawString("[mm]", New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol1_w + GlassCol2_w) / 2, (GlassRow2_h + GlassRow3_h) / 2, stringFormat1)
        g2.DrawString("[mm]", New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol2_w + GlassCol3_w) / 2, (GlassRow2_h + GlassRow3_h) / 2, stringFormat1)
        g2.DrawString("[m  ]", New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol3_w + GlassCol4_w) / 2, (GlassRow2_h + GlassRow3_h) / 2, stringFormat1)
        ' For example, the area header cell is centred at (140 + 190) / 2 = 165 across and
        ' (300 + 320) / 2 = 310 down. The "2" is therefore drawn at x 169 and y 307.
        g2.DrawString("2", New Font(font_FontFamily, font_size_small), Brushes.Black, (GlassCol3_w + GlassCol4_w) / 2 + fontwidth_small, (GlassRow2_h + GlassRow3_h) / 2 + fontheight_small, stringFormat1)
        'ガラス構成の見出し
        g2.DrawString("ガラス構成", New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol11_w) / 2, (GlassRow0_h + GlassRow1_h) / 2, stringFormat1)
        ' Each pane cell has two name lines above one thickness line, matching this note that
        ' the upper part names the glass type and the lower part gives its thickness.
        g2.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol11_w) / 2, (GlassRow1_h + GlassRow2_h) / 2, stringFormat1)
        ' 室外側 spans 190–390, covering the first pane, gap and pane. The single gap cell at
        ' 390–430 under "－" divides outdoor from indoor. 室内側 spans 430–630. Which panes fall
        ' on which side is decided per panel below by where the gap text is placed.
        g2.DrawString("室外側", New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol7_w) / 2, (GlassRow2_h + GlassRow3_h) / 2, stringFormat1)
        ' The "－" heading is centred at (390 + 430) / 2 = 410, the same x where each panel places
        ' the gap text that falls between outdoor and indoor.
        g2.DrawString("－", New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol7_w + GlassCol8_w) / 2, (GlassRow2_h + GlassRow3_h) / 2, stringFormat1)
        ' 室内側 is centred at (430 + 630) / 2 = 530 and 室外側 at (190 + 390) / 2 = 290, both at y 310
        ' on the last header row.
        g2.DrawString("室内側", New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol11_w) / 2, (GlassRow2_h + GlassRow3_h) / 2, stringFormat1)
        'リブの見出し
        g2.DrawString("リブ", New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol11_w + GlassCol12_w) / 2, (GlassRow0_h + GlassRow1_h) / 2, stringFormat1)
        ' The rib column's three heading lines sit at y 270, 290 and 310, all at x (630 + 680) / 2
        ' = 655. No rules cross the rib column at 280 or 300, so the three lines share one cell
        ' from 260 to 320.
        g2.DrawString("タイプ", New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol11_w + GlassCol12_w) / 2, (GlassRow1_h + GlassRow2_h) / 2, stringFormat1)
        g2.DrawString("[ミリ]", New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol11_w + GlassCol12_w) / 2, (GlassRow2_h + GlassRow3_h) / 2, stringFormat1)

        'No.1
        i = 0
        j = 0
        ' k picks the panel. Each of the five blocks sets it to its own number less one before
        ' reading any array, so the blocks do not depend on each other's order.
        k = 0
        ' Panel No.1 (k = 0) occupies y 320–380, and nothing is drawn in it unless
        ' Calc_Flag(0, 0) is 1. Each pane cell has three 20 px lines. The first name line is
        ' at (320 + 360 − 20) / 2 = 330, the second at (320 + 20 + 360) / 2 = 350, and the
        ' thickness at (360 + 380) / 2 = 370. The five panel blocks are separate copies, so
        ' any layout change here must be repeated in the other four or the rows will differ.
        If WelbeRa.Calc_Flag(i, k) = 1 Then '計算対象の時
            'ガラス寸法
            g2.DrawString(WelbeRa.K_G_Size(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol1_w + GlassCol2_w) / 2, (GlassRow3_h + GlassRow6_h) / 2, stringFormat1)
            ' The second size value is centred at x 115, y (320 + 380) / 2 = 350, the same height
            ' as the first at x 65 and the area at x 165.
            g2.DrawString(WelbeRa.K_G_Size(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol2_w + GlassCol3_w) / 2, (GlassRow3_h + GlassRow6_h) / 2, stringFormat1)
            ' K_G_Size index 2 is divided by 1,000,000 to turn mm² into the m² shown in the
            ' header. A value of 3,000,000 is shown as 3 in WelbeRa.Format3.
            g2.DrawString(Format(WelbeRa.K_G_Size(i, k, 2) / 1000000, WelbeRa.Format3), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol3_w + GlassCol4_w) / 2, (GlassRow3_h + GlassRow6_h) / 2, stringFormat1)

            '板枚数が0なら
            If WelbeRa.Num_glass(i, k) = 0 Then
                ' Num_glass holds the pane count less one, so 0 draws pane 0 alone in the first
                ' outdoor cell, centred at x (190 + 270) / 2 = 230. Every gap cell and the whole
                ' indoor side stay empty.
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                ' The second name line is its own array entry, disp_G_name2(0, k, 0, 1), so a name
                ' meant to span two lines has to be split before it is stored.
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow3_h + GlassCell_h + GlassRow5_h) / 2, stringFormat1)
                ' disp_G_NomThick and disp_G_name2 share the pane index, so index 0 in both always
                ' refers to the same pane.
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow5_h + GlassRow6_h) / 2, stringFormat1)
            End If

            '板枚数が1なら
            If WelbeRa.Num_glass(i, k) = 1 Then
                ' With two panes, a first gap of "A" or "L" puts the panes on opposite sides.
                ' Pane 0 goes outdoors in 190–270, the gap text goes in the divider cell
                ' 390–430, and pane 1 goes indoors in 430–510. Any other gap text keeps both
                ' panes on the outdoor side, in 190–270 and 310–390, with the gap in 270–310.
                ' In that case the divider cell and the indoor cells stay empty.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                    ' Both this test and the three-pane one read only disp_G_G_gap(0, k, 0), the
                    ' first gap; the text of any later gap never changes where panes go. The
                    ' comparison is exact, so text with spaces around the letter takes the other
                    ' branch.
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow3_h + GlassCell_h + GlassRow5_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow5_h + GlassRow6_h) / 2, stringFormat1)
                    ' Gap text goes only on the first name line, y 330, so gap cells never get a
                    ' second line or a thickness value.
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol7_w + GlassCol8_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                    ' The pane after the gap is drawn the same way whatever this test gives.
                    If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    End If
                    ' Pane 1 is centred at x (430 + 510) / 2 = 470, the first indoor cell, on the
                    ' same three lines as pane 0 at 330, 350 and 370.
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow3_h + GlassCell_h + GlassRow5_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow5_h + GlassRow6_h) / 2, stringFormat1)
                Else
                    ' In this branch only the outdoor side is filled: pane 0 at x 230, gap 0 at
                    ' (270 + 310) / 2 = 290 and pane 1 at (310 + 390) / 2 = 350.
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow3_h + GlassCell_h + GlassRow5_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow5_h + GlassRow6_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol5_w + GlassCol6_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                    ' Pane 1 shares the outdoor side with pane 0 here, at x 350, so its name lines
                    ' sit at the same 330 and 350 as pane 0's.
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow3_h + GlassCell_h + GlassRow5_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow5_h + GlassRow6_h) / 2, stringFormat1)
                End If
            End If

            '板枚数が2なら
            If WelbeRa.Num_glass(i, k) = 2 Then
                ' With three panes, only "A" is tested here. When the first gap is "A", one
                ' pane sits outdoors, gap 0 takes the divider cell, and panes 1 and 2 with gap
                ' 1 sit indoors in 430–510, 510–550 and 550–630. For any other first gap,
                ' panes 0 and 1 sit outdoors with gap 0 between them, gap 1 takes the divider
                ' cell, and pane 2 sits alone indoors in 430–510.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    ' The three-pane "A" layout puts pane 0 at x 230, gap 0 at 410, pane 1 at 470,
                    ' gap 1 at (510 + 550) / 2 = 530 and pane 2 at (550 + 630) / 2 = 590. The
                    ' outdoor side holds one pane, so its gap and second pane cells stay empty.
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow3_h + GlassCell_h + GlassRow5_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow5_h + GlassRow6_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol7_w + GlassCol8_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow3_h + GlassCell_h + GlassRow5_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow5_h + GlassRow6_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol9_w + GlassCol10_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow3_h + GlassCell_h + GlassRow5_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow5_h + GlassRow6_h) / 2, stringFormat1)
                Else
                    ' This layout fills the outdoor side with pane 0 at 230, gap 0 at 290 and pane
                    ' 1 at 350, then puts gap 1 in the divider at 410 and pane 2 at 470.
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow3_h + GlassCell_h + GlassRow5_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow5_h + GlassRow6_h) / 2, stringFormat1)
                    ' Gap 0 stays between the two outdoor panes, at x 290.
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol5_w + GlassCol6_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow3_h + GlassCell_h + GlassRow5_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow5_h + GlassRow6_h) / 2, stringFormat1)
                    ' Here the second gap, not the first, takes the divider cell at x 410.
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol7_w + GlassCol8_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow3_h + GlassCell_h + GlassRow5_h) / 2, stringFormat1)
                    ' Pane 2 ends the filled cells at x 470, so the cells at 530 and 590 stay
                    ' empty in this layout.
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow5_h + GlassRow6_h) / 2, stringFormat1)
                End If
            End If

            '板枚数が3なら
            If WelbeRa.Num_glass(i, k) = 3 Then
                ' Four panes have one fixed layout and the gap texts are not tested. Two panes
                ' sit outdoors, gap 1 sits in the divider cell, and two panes sit indoors.
                ' This fills every pane and gap cell of the band.
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow3_h + GlassCell_h + GlassRow5_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow5_h + GlassRow6_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol5_w + GlassCol6_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow3_h + GlassCell_h + GlassRow5_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow5_h + GlassRow6_h) / 2, stringFormat1)
                ' Gap 1 takes the divider at x 410 in every four-pane row.
                g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol7_w + GlassCol8_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow3_h + GlassCell_h + GlassRow5_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow5_h + GlassRow6_h) / 2, stringFormat1)
                ' Gap 2 sits at (510 + 550) / 2 = 530, between the two indoor panes.
                g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol9_w + GlassCol10_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow3_h + GlassRow5_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow3_h + GlassCell_h + GlassRow5_h) / 2, stringFormat1)
                ' Pane 3's thickness fills the last band cell at x 590, y 370, just left of the
                ' rib column that starts at 630.
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow5_h + GlassRow6_h) / 2, stringFormat1)
            End If
            'リブ
            g2.DrawString(WelbeRa.disp_STFN_Type(i, k), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol11_w + GlassCol12_w) / 2, (GlassRow3_h + GlassRow5_h) / 2, stringFormat1)
            ' The rib type is centred across the two name lines at (320 + 360) / 2 = 340.
            ' K_G_Rib_T shares the thickness line at 370, so both line up with the panes.
            g2.DrawString(WelbeRa.K_G_Rib_T(i, k), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol11_w + GlassCol12_w) / 2, (GlassRow5_h + GlassRow6_h) / 2, stringFormat1)
        End If

        'No.2
        i = 0
        j = 0
        ' Setting k to 1 switches every array read in this block to the second panel, and every y
        ' adds 60 to the matching position in No.1.
        k = 1
        ' No.2 (k = 1) uses the same layout as No.1, shifted down by 60. It occupies 380–440,
        ' with name lines at 390 and 410 and thickness at 430. It is drawn only when
        ' Calc_Flag(0, 1) is 1.
        If WelbeRa.Calc_Flag(i, k) = 1 Then '計算対象の時
            'ガラス寸法
            g2.DrawString(WelbeRa.K_G_Size(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol1_w + GlassCol2_w) / 2, (GlassRow6_h + GlassRow9_h) / 2, stringFormat1)
            ' Both size values for No.2 are centred at y (380 + 440) / 2 = 410, level with the
            ' panel number at x 25.
            g2.DrawString(WelbeRa.K_G_Size(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol2_w + GlassCol3_w) / 2, (GlassRow6_h + GlassRow9_h) / 2, stringFormat1)
            ' Only the area goes through Format; the two side lengths are drawn as stored, so
            ' their decimals come from the values themselves.
            g2.DrawString(Format(WelbeRa.K_G_Size(i, k, 2) / 1000000, WelbeRa.Format3), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol3_w + GlassCol4_w) / 2, (GlassRow6_h + GlassRow9_h) / 2, stringFormat1)

            '板枚数が0なら
            If WelbeRa.Num_glass(i, k) = 0 Then
                ' The single pane sits at x 230 here too. The x of every pane and gap case is the
                ' same in all five blocks; only y changes from block to block.
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow6_h + GlassCell_h + GlassRow8_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow8_h + GlassRow9_h) / 2, stringFormat1)
            End If

            '板枚数が1なら
            If WelbeRa.Num_glass(i, k) = 1 Then
                ' This is the same two-pane split as in No.1: "A" or "L" sends pane 1 indoors
                ' behind the divider cell. Any other gap keeps both panes outdoors.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                    ' The gap test is made per block on disp_G_G_gap(0, 1, 0), so No.1 and No.2
                    ' can take different two-pane layouts on the same sheet.
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow6_h + GlassCell_h + GlassRow8_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow8_h + GlassRow9_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol7_w + GlassCol8_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                    If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    End If
                    ' Pane 1 for No.2 in this branch is at x 470, with name lines at y 390 and 410
                    ' and its thickness at 430.
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow6_h + GlassCell_h + GlassRow8_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow8_h + GlassRow9_h) / 2, stringFormat1)
                Else
                    ' This branch fills x 230, 290 and 350 between y 390 and 430, and leaves the
                    ' divider at 410 and the indoor side empty for No.2.
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow6_h + GlassCell_h + GlassRow8_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow8_h + GlassRow9_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol5_w + GlassCol6_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow6_h + GlassCell_h + GlassRow8_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow8_h + GlassRow9_h) / 2, stringFormat1)
                End If
            End If

            '板枚数が2なら
            If WelbeRa.Num_glass(i, k) = 2 Then
                ' This is the same three-pane split as in No.1, where only "A" puts a single
                ' pane outdoors.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow6_h + GlassCell_h + GlassRow8_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow8_h + GlassRow9_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol7_w + GlassCol8_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow6_h + GlassCell_h + GlassRow8_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow8_h + GlassRow9_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol9_w + GlassCol10_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow6_h + GlassCell_h + GlassRow8_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow8_h + GlassRow9_h) / 2, stringFormat1)
                Else
                    ' With any first gap other than "A", No.2's gap 1 goes to the divider at x
                    ' 410, y 390.
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow6_h + GlassCell_h + GlassRow8_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow8_h + GlassRow9_h) / 2, stringFormat1)
                    ' Gap 0 of No.2 sits between its outdoor panes at x 290, y 390.
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol5_w + GlassCol6_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow6_h + GlassCell_h + GlassRow8_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow8_h + GlassRow9_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol7_w + GlassCol8_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow6_h + GlassCell_h + GlassRow8_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow8_h + GlassRow9_h) / 2, stringFormat1)
                End If
            End If

            '板枚数が3なら
            If WelbeRa.Num_glass(i, k) = 3 Then
                ' The four-pane row reads disp_G_name2 and disp_G_NomThick at pane indexes 0 to 3
                ' and disp_G_G_gap at 0 to 2, so those arrays must be sized for them for every k
                ' from 0 to 4.
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow6_h + GlassCell_h + GlassRow8_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow8_h + GlassRow9_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol5_w + GlassCol6_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow6_h + GlassCell_h + GlassRow8_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow8_h + GlassRow9_h) / 2, stringFormat1)
                ' Gap 1 of No.2 takes the divider at x 410, y 390, in the four-pane layout.
                g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol7_w + GlassCol8_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow6_h + GlassCell_h + GlassRow8_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow8_h + GlassRow9_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol9_w + GlassCol10_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow6_h + GlassRow8_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow6_h + GlassCell_h + GlassRow8_h) / 2, stringFormat1)
                ' Pane 3's thickness for No.2 ends the band at x 590, y 430.
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow8_h + GlassRow9_h) / 2, stringFormat1)
            End If
            'リブ
            g2.DrawString(WelbeRa.disp_STFN_Type(i, k), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol11_w + GlassCol12_w) / 2, (GlassRow6_h + GlassRow8_h) / 2, stringFormat1)
            ' The rib type sits at 420 between the two name lines, and the rib thickness sits
            ' at 430.
            g2.DrawString(WelbeRa.K_G_Rib_T(i, k), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol11_w + GlassCol12_w) / 2, (GlassRow8_h + GlassRow9_h) / 2, stringFormat1)
        End If

        'No.3
        i = 0
        j = 0
        ' k = 2 selects the third panel, whose strip starts 120 px below No.1's, at 440.
        k = 2
        ' No.3 (k = 2) occupies 440–500, with name lines at 450 and 470 and thickness at 490.
        ' It is drawn only when Calc_Flag(0, 2) is 1.
        If WelbeRa.Calc_Flag(i, k) = 1 Then '計算対象の時
            'ガラス寸法
            g2.DrawString(WelbeRa.K_G_Size(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol1_w + GlassCol2_w) / 2, (GlassRow9_h + GlassRow12_h) / 2, stringFormat1)
            ' Sizes for No.3 are centred at y (440 + 500) / 2 = 470, level with its number.
            g2.DrawString(WelbeRa.K_G_Size(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol2_w + GlassCol3_w) / 2, (GlassRow9_h + GlassRow12_h) / 2, stringFormat1)
            ' The area for No.3 is centred at x 165, y 470, beside the two side lengths.
            g2.DrawString(Format(WelbeRa.K_G_Size(i, k, 2) / 1000000, WelbeRa.Format3), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol3_w + GlassCol4_w) / 2, (GlassRow9_h + GlassRow12_h) / 2, stringFormat1)

            '板枚数が0なら
            If WelbeRa.Num_glass(i, k) = 0 Then
                ' Each Num_glass test is its own If rather than an ElseIf, so all four are checked
                ' for every panel; only one can match a given value.
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow9_h + GlassCell_h + GlassRow11_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow11_h + GlassRow12_h) / 2, stringFormat1)
            End If

            '板枚数が1なら
            If WelbeRa.Num_glass(i, k) = 1 Then
                ' This is the same two-pane split as in No.1.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow9_h + GlassCell_h + GlassRow11_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow11_h + GlassRow12_h) / 2, stringFormat1)
                    ' The gap text for No.3 sits in the divider at x 410, y 450.
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol7_w + GlassCol8_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                    If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    End If
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow9_h + GlassCell_h + GlassRow11_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow11_h + GlassRow12_h) / 2, stringFormat1)
                Else
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow9_h + GlassCell_h + GlassRow11_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow11_h + GlassRow12_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol5_w + GlassCol6_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow9_h + GlassCell_h + GlassRow11_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow11_h + GlassRow12_h) / 2, stringFormat1)
                End If
            End If

            '板枚数が2なら
            If WelbeRa.Num_glass(i, k) = 2 Then
                ' This is the same three-pane split as in No.1, tested on "A" only.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow9_h + GlassCell_h + GlassRow11_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow11_h + GlassRow12_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol7_w + GlassCol8_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow9_h + GlassCell_h + GlassRow11_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow11_h + GlassRow12_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol9_w + GlassCol10_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow9_h + GlassCell_h + GlassRow11_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow11_h + GlassRow12_h) / 2, stringFormat1)
                Else
                    ' The other three-pane branch for No.3 fills 230, 290 and 350, then the
                    ' divider at 410 and the first indoor cell at 470.
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow9_h + GlassCell_h + GlassRow11_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow11_h + GlassRow12_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol5_w + GlassCol6_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow9_h + GlassCell_h + GlassRow11_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow11_h + GlassRow12_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol7_w + GlassCol8_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow9_h + GlassCell_h + GlassRow11_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow11_h + GlassRow12_h) / 2, stringFormat1)
                End If
            End If

            '板枚数が3なら
            If WelbeRa.Num_glass(i, k) = 3 Then
                ' Four panes for No.3 fill every band cell from x 230 to 590, names at 450 and 470
                ' and thicknesses at 490.
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow9_h + GlassCell_h + GlassRow11_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow11_h + GlassRow12_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol5_w + GlassCol6_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow9_h + GlassCell_h + GlassRow11_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow11_h + GlassRow12_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol7_w + GlassCol8_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow9_h + GlassCell_h + GlassRow11_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow11_h + GlassRow12_h) / 2, stringFormat1)
                ' Gap 2 of No.3 is at x 530, y 450.
                g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol9_w + GlassCol10_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow9_h + GlassRow11_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow9_h + GlassCell_h + GlassRow11_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow11_h + GlassRow12_h) / 2, stringFormat1)
            End If
            'リブ
            g2.DrawString(WelbeRa.disp_STFN_Type(i, k), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol11_w + GlassCol12_w) / 2, (GlassRow9_h + GlassRow11_h) / 2, stringFormat1)
            ' The rib type sits at 480 and the rib thickness at 490.
            g2.DrawString(WelbeRa.K_G_Rib_T(i, k), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol11_w + GlassCol12_w) / 2, (GlassRow11_h + GlassRow12_h) / 2, stringFormat1)
        End If

        'No.4
        i = 0
        j = 0
        ' k = 3 selects the fourth panel, 180 px below No.1.
        k = 3
        ' No.4 (k = 3) occupies 500–560, with name lines at 510 and 530 and thickness at 550.
        ' It is drawn only when Calc_Flag(0, 3) is 1.
        If WelbeRa.Calc_Flag(i, k) = 1 Then '計算対象の時
            'ガラス寸法
            g2.DrawString(WelbeRa.K_G_Size(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol1_w + GlassCol2_w) / 2, (GlassRow12_h + GlassRow15_h) / 2, stringFormat1)
            ' Sizes for No.4 are centred at y (500 + 560) / 2 = 530.
            g2.DrawString(WelbeRa.K_G_Size(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol2_w + GlassCol3_w) / 2, (GlassRow12_h + GlassRow15_h) / 2, stringFormat1)
            ' The area for No.4 is at x 165, y 530.
            g2.DrawString(Format(WelbeRa.K_G_Size(i, k, 2) / 1000000, WelbeRa.Format3), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol3_w + GlassCol4_w) / 2, (GlassRow12_h + GlassRow15_h) / 2, stringFormat1)

            '板枚数が0なら
            If WelbeRa.Num_glass(i, k) = 0 Then
                ' Nothing is cleared between blocks; each block draws only inside its own 60 px
                ' strip, so a panel whose Calc_Flag is not 1 shows only its number, the rules and
                ' the grey fill.
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow12_h + GlassCell_h + GlassRow14_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow14_h + GlassRow15_h) / 2, stringFormat1)
            End If

            '板枚数が1なら
            If WelbeRa.Num_glass(i, k) = 1 Then
                ' This is the same two-pane split as in No.1.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow12_h + GlassCell_h + GlassRow14_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow14_h + GlassRow15_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol7_w + GlassCol8_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                    If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    End If
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow12_h + GlassCell_h + GlassRow14_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow14_h + GlassRow15_h) / 2, stringFormat1)
                Else
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow12_h + GlassCell_h + GlassRow14_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow14_h + GlassRow15_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol5_w + GlassCol6_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow12_h + GlassCell_h + GlassRow14_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow14_h + GlassRow15_h) / 2, stringFormat1)
                End If
            End If

            '板枚数が2なら
            If WelbeRa.Num_glass(i, k) = 2 Then
                ' This is the same three-pane split as in No.1, tested on "A" only.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow12_h + GlassCell_h + GlassRow14_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow14_h + GlassRow15_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol7_w + GlassCol8_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow12_h + GlassCell_h + GlassRow14_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow14_h + GlassRow15_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol9_w + GlassCol10_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow12_h + GlassCell_h + GlassRow14_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow14_h + GlassRow15_h) / 2, stringFormat1)
                Else
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow12_h + GlassCell_h + GlassRow14_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow14_h + GlassRow15_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol5_w + GlassCol6_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow12_h + GlassCell_h + GlassRow14_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow14_h + GlassRow15_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol7_w + GlassCol8_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow12_h + GlassCell_h + GlassRow14_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow14_h + GlassRow15_h) / 2, stringFormat1)
                End If
            End If

            '板枚数が3なら
            If WelbeRa.Num_glass(i, k) = 3 Then
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow12_h + GlassCell_h + GlassRow14_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow14_h + GlassRow15_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol5_w + GlassCol6_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow12_h + GlassCell_h + GlassRow14_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow14_h + GlassRow15_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol7_w + GlassCol8_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow12_h + GlassCell_h + GlassRow14_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow14_h + GlassRow15_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol9_w + GlassCol10_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow12_h + GlassRow14_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow12_h + GlassCell_h + GlassRow14_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow14_h + GlassRow15_h) / 2, stringFormat1)
            End If
            'リブ
            g2.DrawString(WelbeRa.disp_STFN_Type(i, k), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol11_w + GlassCol12_w) / 2, (GlassRow12_h + GlassRow14_h) / 2, stringFormat1)
            ' The rib type sits at 540 and the rib thickness at 550.
            g2.DrawString(WelbeRa.K_G_Rib_T(i, k), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol11_w + GlassCol12_w) / 2, (GlassRow14_h + GlassRow15_h) / 2, stringFormat1)
        End If

        'No.5
        i = 0
        j = 0
        ' k = 4 is the last panel this table reads; its strip ends at the bottom rule at 620, and
        ' rows below that would run into the loads table starting at 640.
        k = 4
        ' No.5 (k = 4) is the last block and occupies 560–620, with name lines at 570 and 590
        ' and thickness at 610. It is drawn only when Calc_Flag(0, 4) is 1. k runs from 0 to 4
        ' across the blocks, so every per-panel array read here needs indexes up to 4.
        If WelbeRa.Calc_Flag(i, k) = 1 Then '計算対象の時
            'ガラス寸法
            g2.DrawString(WelbeRa.K_G_Size(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol1_w + GlassCol2_w) / 2, (GlassRow15_h + GlassRow18_h) / 2, stringFormat1)
            ' Sizes for No.5 are centred at y (560 + 620) / 2 = 590.
            g2.DrawString(WelbeRa.K_G_Size(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol2_w + GlassCol3_w) / 2, (GlassRow15_h + GlassRow18_h) / 2, stringFormat1)
            ' The area for No.5 is at x 165, y 590.
            g2.DrawString(Format(WelbeRa.K_G_Size(i, k, 2) / 1000000, WelbeRa.Format3), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol3_w + GlassCol4_w) / 2, (GlassRow15_h + GlassRow18_h) / 2, stringFormat1)

            '板枚数が0なら
            If WelbeRa.Num_glass(i, k) = 0 Then
                ' No.5's single pane is at x 230, with lines at y 570, 590 and 610.
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow15_h + GlassCell_h + GlassRow17_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow17_h + GlassRow18_h) / 2, stringFormat1)
            End If

            '板枚数が1なら
            If WelbeRa.Num_glass(i, k) = 1 Then
                ' This is the same two-pane split as in No.1.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Or WelbeRa.disp_G_G_gap(i, k, 0) = "L" Then
                    ' No.5's two-pane split writes on y 570, 590 and 610, the lowest text lines of
                    ' the glass table.
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow15_h + GlassCell_h + GlassRow17_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow17_h + GlassRow18_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol7_w + GlassCol8_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                    If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    End If
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow15_h + GlassCell_h + GlassRow17_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow17_h + GlassRow18_h) / 2, stringFormat1)
                Else
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow15_h + GlassCell_h + GlassRow17_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow17_h + GlassRow18_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol5_w + GlassCol6_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow15_h + GlassCell_h + GlassRow17_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow17_h + GlassRow18_h) / 2, stringFormat1)
                End If
            End If

            '板枚数が2なら
            If WelbeRa.Num_glass(i, k) = 2 Then
                ' This is the same three-pane split as in No.1, tested on "A" only.
                If WelbeRa.disp_G_G_gap(i, k, 0) = "A" Then
                    ' The three-pane "A" layout for No.5 puts gap 0 in the divider at x 410, y
                    ' 570.
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow15_h + GlassCell_h + GlassRow17_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow17_h + GlassRow18_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol7_w + GlassCol8_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow15_h + GlassCell_h + GlassRow17_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow17_h + GlassRow18_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol9_w + GlassCol10_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow15_h + GlassCell_h + GlassRow17_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow17_h + GlassRow18_h) / 2, stringFormat1)
                Else
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow15_h + GlassCell_h + GlassRow17_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow17_h + GlassRow18_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol5_w + GlassCol6_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow15_h + GlassCell_h + GlassRow17_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow17_h + GlassRow18_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol7_w + GlassCol8_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow15_h + GlassCell_h + GlassRow17_h) / 2, stringFormat1)
                    g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow17_h + GlassRow18_h) / 2, stringFormat1)
                End If
            End If

            '板枚数が3なら
            If WelbeRa.Num_glass(i, k) = 3 Then
                ' The final four-pane row ends with thickness at y 610, 10 px above the table's
                ' bottom rule at 620.
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 0, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow15_h + GlassCell_h + GlassRow17_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol4_w + GlassCol5_w) / 2, (GlassRow17_h + GlassRow18_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol5_w + GlassCol6_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 1, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow15_h + GlassCell_h + GlassRow17_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol6_w + GlassCol7_w) / 2, (GlassRow17_h + GlassRow18_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol7_w + GlassCol8_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 2, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow15_h + GlassCell_h + GlassRow17_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 2), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol8_w + GlassCol9_w) / 2, (GlassRow17_h + GlassRow18_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_G_gap(i, k, 2), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol9_w + GlassCol10_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 3, 0), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow15_h + GlassRow17_h - GlassCell_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_name2(i, k, 3, 1), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow15_h + GlassCell_h + GlassRow17_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.disp_G_NomThick(i, k, 3), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol10_w + GlassCol11_w) / 2, (GlassRow17_h + GlassRow18_h) / 2, stringFormat1)
            End If
            'リブ
            g2.DrawString(WelbeRa.disp_STFN_Type(i, k), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol11_w + GlassCol12_w) / 2, (GlassRow15_h + GlassRow17_h) / 2, stringFormat1)
            ' The rib type sits at 600 and the rib thickness at 610.
            g2.DrawString(WelbeRa.K_G_Rib_T(i, k), New Font(font_FontFamily, font_size_title), Brushes.Black, (GlassCol11_w + GlassCol12_w) / 2, (GlassRow17_h + GlassRow18_h) / 2, stringFormat1)
        End If

        'ガラス表の境界線を引く
        g2.DrawLine(New Pen(Color.Black), GlassCol0_w, GlassRow0_h, GlassCol12_w, GlassRow0_h)
        ' The rule at Row1 runs only over the size columns (40–190). The rule at Row2 runs
        ' only over the composition band (190–630). This keeps the No. cell, the rib column
        ' and the size heading merged where those rules stop.
        g2.DrawLine(New Pen(Color.Black), GlassCol1_w, GlassRow1_h, GlassCol4_w, GlassRow1_h)
        g2.DrawLine(New Pen(Color.Black), GlassCol4_w, GlassRow2_h, GlassCol11_w, GlassRow2_h)
        ' No horizontal rule is drawn inside a panel block, so a pane's two name lines and its
        ' thickness share one cell.
        g2.DrawLine(New Pen(Color.Black), GlassCol0_w, GlassRow3_h, GlassCol12_w, GlassRow3_h)
        ' The rules at 380, 440, 500, 560 and 620 separate the panel blocks and close the table.
        ' Like the one at 320 they run the full width from 10 to 680, through the rib column.
        g2.DrawLine(New Pen(Color.Black), GlassCol0_w, GlassRow6_h, GlassCol12_w, GlassRow6_h)
        g2.DrawLine(New Pen(Color.Black), GlassCol0_w, GlassRow9_h, GlassCol12_w, GlassRow9_h)
        g2.DrawLine(New Pen(Color.Black), GlassCol0_w, GlassRow12_h, GlassCol12_w, GlassRow12_h)
        g2.DrawLine(New Pen(Color.Black), GlassCol0_w, GlassRow15_h, GlassCol12_w, GlassRow15_h)
        g2.DrawLine(New Pen(Color.Black), GlassCol0_w, GlassRow18_h, GlassCol12_w, GlassRow18_h)
        ' The left border and the No. divider beside it run the whole 260–620 height, so the No.
        ' heading cell spans the three header rows.
        g2.DrawLine(New Pen(Color.Black), GlassCol0_w, GlassRow0_h, GlassCol0_w, GlassRow18_h)
        g2.DrawLine(New Pen(Color.Black), GlassCol1_w, GlassRow0_h, GlassCol1_w, GlassRow18_h)
        ' The verticals at Col2 and Col3 start at Row1, under the ガラス寸法 heading. Only Col4,
        ' Col7, Col8 and Col11 divide the composition band, so the pane and gap cells within
        ' each side are not ruled apart.
        g2.DrawLine(New Pen(Color.Black), GlassCol2_w, GlassRow1_h, GlassCol2_w, GlassRow18_h)
        g2.DrawLine(New Pen(Color.Black), GlassCol3_w, GlassRow1_h, GlassCol3_w, GlassRow18_h)
        ' Col4 (190) and Col11 (630) start at the table top, 260, so the ガラス構成 heading and its
        ' note stay boxed between them across the two upper header rows.
        g2.DrawLine(New Pen(Color.Black), GlassCol4_w, GlassRow0_h, GlassCol4_w, GlassRow18_h)
        ' Col7 (390) and Col8 (430) start at 300, boxing the divider cell from the 室外側 / 室内側 row
        ' down while the two header rows above stay unbroken.
        g2.DrawLine(New Pen(Color.Black), GlassCol7_w, GlassRow2_h, GlassCol7_w, GlassRow18_h)
        g2.DrawLine(New Pen(Color.Black), GlassCol8_w, GlassRow2_h, GlassCol8_w, GlassRow18_h)
        g2.DrawLine(New Pen(Color.Black), GlassCol11_w, GlassRow0_h, GlassCol11_w, GlassRow18_h)
        ' The right border is at Col12 (680), so nothing in this table reaches beyond the rib
        ' column.
        g2.DrawLine(New Pen(Color.Black), GlassCol12_w, GlassRow0_h, GlassCol12_w, GlassRow18_h)

        '荷重・耐力の表
        Dim LoadsRow0_h As Single = GlassRow18_h + LoadsTable_Separate_h
        ' LoadsRow0_h is 620 + 20 = 640. The positive half uses rows 0–14 (640–920): heading
        ' 640–660, column names 660–680, a blank row 680–700, units 700–720, then 40 px per
        ' panel from No.1 at 720–760 to No.5 at 880–920. The negative half repeats this
        ' pattern from Row15 (940) to Row29 (1220), with data starting at 1020.
        Dim LoadsRow1_h As Single = LoadsRow0_h + 1 * LoadsCell_h
        Dim LoadsRow2_h As Single = LoadsRow0_h + 2 * LoadsCell_h
        Dim LoadsRow3_h As Single = LoadsRow0_h + 3 * LoadsCell_h
        Dim LoadsRow4_h As Single = LoadsRow0_h + 4 * LoadsCell_h
        Dim LoadsRow5_h As Single = LoadsRow0_h + 5 * LoadsCell_h
        Dim LoadsRow6_h As Single = LoadsRow0_h + 6 * LoadsCell_h
        Dim LoadsRow7_h As Single = LoadsRow0_h + 7 * LoadsCell_h
        Dim LoadsRow8_h As Single = LoadsRow0_h + 8 * LoadsCell_h
        Dim LoadsRow9_h As Single = LoadsRow0_h + 9 * LoadsCell_h
        Dim LoadsRow10_h As Single = LoadsRow0_h + 10 * LoadsCell_h
        Dim LoadsRow11_h As Single = LoadsRow0_h + 11 * LoadsCell_h
        Dim LoadsRow12_h As Single = LoadsRow0_h + 12 * LoadsCell_h
        Dim LoadsRow13_h As Single = LoadsRow0_h + 13 * LoadsCell_h
        Dim LoadsRow14_h As Single = LoadsRow0_h + 14 * LoadsCell_h
        Dim LoadsRow15_h As Single = LoadsRow0_h + 15 * LoadsCell_h
        Dim LoadsRow16_h As Single = LoadsRow0_h + 16 * LoadsCell_h
        Dim LoadsRow17_h As Single = LoadsRow0_h + 17 * LoadsCell_h
        Dim LoadsRow18_h As Single = LoadsRow0_h + 18 * LoadsCell_h
        Dim LoadsRow19_h As Single = LoadsRow0_h + 19 * LoadsCell_h
        Dim LoadsRow20_h As Single = LoadsRow0_h + 20 * LoadsCell_h
        Dim LoadsRow21_h As Single = LoadsRow0_h + 21 * LoadsCell_h
        Dim LoadsRow22_h As Single = LoadsRow0_h + 22 * LoadsCell_h
        Dim LoadsRow23_h As Single = LoadsRow0_h + 23 * LoadsCell_h
        Dim LoadsRow24_h As Single = LoadsRow0_h + 24 * LoadsCell_h
        Dim LoadsRow25_h As Single = LoadsRow0_h + 25 * LoadsCell_h
        Dim LoadsRow26_h As Single = LoadsRow0_h + 26 * LoadsCell_h
        Dim LoadsRow27_h As Single = LoadsRow0_h + 27 * LoadsCell_h
        Dim LoadsRow28_h As Single = LoadsRow0_h + 28 * LoadsCell_h
        Dim LoadsRow29_h As Single = LoadsRow0_h + 29 * LoadsCell_h

        Dim LoadsCol0_w As Single = SubtitleLeft_w + LoadsTable_Padding_w
        ' The column edges are Col0 10, Col1 40, then every 60 px: 100, 160, 220, 280, 340, 400,
        ' 460, 520, 580, 640, 700 and 760. Each zone takes four columns: centre 40–280, corner or
        ' part I 280–520, part II 520–760.
        Dim LoadsCol1_w As Single = LoadsCol0_w + LoadsNo_w
        Dim LoadsCol2_w As Single = LoadsCol1_w + LoadsCell1_w
        Dim LoadsCol3_w As Single = LoadsCol2_w + LoadsCell2_w
        Dim LoadsCol4_w As Single = LoadsCol3_w + LoadsCell3_w
        Dim LoadsCol5_w As Single = LoadsCol4_w + LoadsCell4_w
        Dim LoadsCol6_w As Single = LoadsCol5_w + LoadsCell5_w
        Dim LoadsCol7_w As Single = LoadsCol6_w + LoadsCell6_w
        Dim LoadsCol8_w As Single = LoadsCol7_w + LoadsCell7_w
        Dim LoadsCol9_w As Single = LoadsCol8_w + LoadsCell8_w
        Dim LoadsCol10_w As Single = LoadsCol9_w + LoadsCell9_w
        Dim LoadsCol11_w As Single = LoadsCol10_w + LoadsCell10_w
        Dim LoadsCol12_w As Single = LoadsCol11_w + LoadsCell11_w
        ' Col13 at 760 is option 2's right edge, well inside the 1030 px box width.
        Dim LoadsCol13_w As Single = LoadsCol12_w + LoadsCell12_w

        'No.列
        g2.DrawString("No.", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol0_w + LoadsCol1_w) / 2, (LoadsRow0_h + LoadsRow4_h) / 2, stringFormat1)
        ' The numbers are printed in both halves whatever Calc_Flag holds. The "No." header is
        ' centred at (640 + 720) / 2 = 680, in a cell the grid leaves open over rows 0–4.
        g2.DrawString("1", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol0_w + LoadsCol1_w) / 2, (LoadsRow4_h + LoadsRow6_h) / 2, stringFormat1)
        ' The remaining numbers fall at y 780, 820, 860 and 900, one per 40 px panel row, all at x
        ' (10 + 40) / 2 = 25.
        g2.DrawString("2", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol0_w + LoadsCol1_w) / 2, (LoadsRow6_h + LoadsRow8_h) / 2, stringFormat1)
        g2.DrawString("3", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol0_w + LoadsCol1_w) / 2, (LoadsRow8_h + LoadsRow10_h) / 2, stringFormat1)
        g2.DrawString("4", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol0_w + LoadsCol1_w) / 2, (LoadsRow10_h + LoadsRow12_h) / 2, stringFormat1)
        g2.DrawString("5", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol0_w + LoadsCol1_w) / 2, (LoadsRow12_h + LoadsRow14_h) / 2, stringFormat1)

        ' The negative half's "No." header is centred at (940 + 1020) / 2 = 980, and its
        ' numbers run from 1040 down to 1200.
        g2.DrawString("No.", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol0_w + LoadsCol1_w) / 2, (LoadsRow15_h + LoadsRow19_h) / 2, stringFormat1)
        g2.DrawString("1", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol0_w + LoadsCol1_w) / 2, (LoadsRow19_h + LoadsRow21_h) / 2, stringFormat1)
        g2.DrawString("2", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol0_w + LoadsCol1_w) / 2, (LoadsRow21_h + LoadsRow23_h) / 2, stringFormat1)
        g2.DrawString("3", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol0_w + LoadsCol1_w) / 2, (LoadsRow23_h + LoadsRow25_h) / 2, stringFormat1)
        g2.DrawString("4", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol0_w + LoadsCol1_w) / 2, (LoadsRow25_h + LoadsRow27_h) / 2, stringFormat1)
        g2.DrawString("5", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol0_w + LoadsCol1_w) / 2, (LoadsRow27_h + LoadsRow29_h) / 2, stringFormat1)

        '正圧
        g2.DrawString("正圧（中央部）", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol5_w) / 2, (LoadsRow0_h + LoadsRow1_h) / 2, stringFormat1)

        If WelbeRa.OptSelected_No = 1 Then
            ' The second zone heading is centred at (280 + 520) / 2 = 400, y 650, over the four
            ' columns of that zone. The centre zone heading above it is at (40 + 280) / 2 = 160.
            g2.DrawString("正圧（隅角部）", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol9_w) / 2, (LoadsRow0_h + LoadsRow1_h) / 2, stringFormat1)
        ElseIf WelbeRa.OptSelected_No = 2 Then
            g2.DrawString("正圧（部位I）", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol9_w) / 2, (LoadsRow0_h + LoadsRow1_h) / 2, stringFormat1)
            ' The part II heading is centred at (520 + 760) / 2 = 640, over the columns option 1
            ' leaves empty.
            g2.DrawString("正圧（部位II）", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol9_w + LoadsCol13_w) / 2, (LoadsRow0_h + LoadsRow1_h) / 2, stringFormat1)
        End If

        ' Column names sit on row 1 at y 670, centred at x 70, 130, 190 and 250 for the centre
        ' zone and 310, 370, 430 and 490 for the second zone.
        g2.DrawString("設計荷重", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow1_h + LoadsRow2_h) / 2, stringFormat1)
        g2.DrawString("許容荷重", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol2_w + LoadsCol3_w) / 2, (LoadsRow1_h + LoadsRow2_h) / 2, stringFormat1)
        g2.DrawString("判定", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol3_w + LoadsCol4_w) / 2, (LoadsRow1_h + LoadsRow2_h) / 2, stringFormat1)
        g2.DrawString("リブ幅", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol4_w + LoadsCol5_w) / 2, (LoadsRow1_h + LoadsRow2_h) / 2, stringFormat1)
        g2.DrawString("設計荷重", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow1_h + LoadsRow2_h) / 2, stringFormat1)
        g2.DrawString("許容荷重", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol6_w + LoadsCol7_w) / 2, (LoadsRow1_h + LoadsRow2_h) / 2, stringFormat1)
        g2.DrawString("判定", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol7_w + LoadsCol8_w) / 2, (LoadsRow1_h + LoadsRow2_h) / 2, stringFormat1)
        g2.DrawString("リブ幅", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol8_w + LoadsCol9_w) / 2, (LoadsRow1_h + LoadsRow2_h) / 2, stringFormat1)
        ' The third set of column names is drawn only for option 2. Under option 1 those cells
        ' stay empty and unruled.
        If WelbeRa.OptSelected_No = 2 Then
            ' The part II names go at x 550, 610, 670 and 730, still on y 670.
            g2.DrawString("設計荷重", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol9_w + LoadsCol10_w) / 2, (LoadsRow1_h + LoadsRow2_h) / 2, stringFormat1)
            g2.DrawString("許容荷重", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol10_w + LoadsCol11_w) / 2, (LoadsRow1_h + LoadsRow2_h) / 2, stringFormat1)
            g2.DrawString("判定", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol11_w + LoadsCol12_w) / 2, (LoadsRow1_h + LoadsRow2_h) / 2, stringFormat1)
            g2.DrawString("リブ幅", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol12_w + LoadsCol13_w) / 2, (LoadsRow1_h + LoadsRow2_h) / 2, stringFormat1)
        End If

        ' The units sit on row 3 (700–720), leaving row 2 blank. No rule is drawn at Row2 or
        ' Row3, so each column's name and unit share one header cell.
        g2.DrawString("[N/m  ]", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow3_h + LoadsRow4_h) / 2, stringFormat1)
        ' The load unit label is wider, so its "2" is pushed 3 × 4 = 12 px right of the cell
        ' centre. In the first column that puts it at (40 + 100) / 2 + 12 = 82 across and (700
        ' + 720) / 2 − 3 = 707 down.
        g2.DrawString("2", New Font(font_FontFamily, font_size_small), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2 + 3 * fontwidth_small, (LoadsRow3_h + LoadsRow4_h) / 2 + fontheight_small, stringFormat1)
        g2.DrawString("[N/m  ]", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol2_w + LoadsCol3_w) / 2, (LoadsRow3_h + LoadsRow4_h) / 2, stringFormat1)
        ' This superscript lands at (100 + 160) / 2 + 12 = 142 across and 707 down.
        g2.DrawString("2", New Font(font_FontFamily, font_size_small), Brushes.Black, (LoadsCol2_w + LoadsCol3_w) / 2 + 3 * fontwidth_small, (LoadsRow3_h + LoadsRow4_h) / 2 + fontheight_small, stringFormat1)
        ' Rib width gets [mm] at x 250, y 710. The 判定 column has no unit, so its cell at x 190
        ' stays blank on this row.
        g2.DrawString("[mm]", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol4_w + LoadsCol5_w) / 2, (LoadsRow3_h + LoadsRow4_h) / 2, stringFormat1)
        g2.DrawString("[N/m  ]", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow3_h + LoadsRow4_h) / 2, stringFormat1)
        ' For the second zone the superscripts fall at (280 + 340) / 2 + 12 = 322 and, on the next
        ' pair, (340 + 400) / 2 + 12 = 382.
        g2.DrawString("2", New Font(font_FontFamily, font_size_small), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2 + 3 * fontwidth_small, (LoadsRow3_h + LoadsRow4_h) / 2 + fontheight_small, stringFormat1)
        g2.DrawString("[N/m  ]", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol6_w + LoadsCol7_w) / 2, (LoadsRow3_h + LoadsRow4_h) / 2, stringFormat1)
        g2.DrawString("2", New Font(font_FontFamily, font_size_small), Brushes.Black, (LoadsCol6_w + LoadsCol7_w) / 2 + 3 * fontwidth_small, (LoadsRow3_h + LoadsRow4_h) / 2 + fontheight_small, stringFormat1)
        ' The second zone's rib width unit is at x 490, y 710.
        g2.DrawString("[mm]", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol8_w + LoadsCol9_w) / 2, (LoadsRow3_h + LoadsRow4_h) / 2, stringFormat1)
        If WelbeRa.OptSelected_No = 2 Then
            ' Option 2's part II units follow the same pattern at x 550 and 610, with superscripts
            ' at 562 and 622.
            g2.DrawString("[N/m  ]", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol9_w + LoadsCol10_w) / 2, (LoadsRow3_h + LoadsRow4_h) / 2, stringFormat1)
            g2.DrawString("2", New Font(font_FontFamily, font_size_small), Brushes.Black, (LoadsCol9_w + LoadsCol10_w) / 2 + 3 * fontwidth_small, (LoadsRow3_h + LoadsRow4_h) / 2 + fontheight_small, stringFormat1)
            g2.DrawString("[N/m  ]", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol10_w + LoadsCol11_w) / 2, (LoadsRow3_h + LoadsRow4_h) / 2, stringFormat1)
            g2.DrawString("2", New Font(font_FontFamily, font_size_small), Brushes.Black, (LoadsCol10_w + LoadsCol11_w) / 2 + 3 * fontwidth_small, (LoadsRow3_h + LoadsRow4_h) / 2 + fontheight_small, stringFormat1)
            ' The part II rib width unit is at x 730, y 710.
            g2.DrawString("[mm]", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol12_w + LoadsCol13_w) / 2, (LoadsRow3_h + LoadsRow4_h) / 2, stringFormat1)
        End If

        '負圧
        g2.DrawString("負圧（中央部）", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol5_w) / 2, (LoadsRow15_h + LoadsRow16_h) / 2, stringFormat1)

        If WelbeRa.OptSelected_No = 1 Then
            ' The negative zone headings sit 300 px below the positive ones, at y 950, on the same
            ' x centres of 160, 400 and 640.
            g2.DrawString("負圧（隅角部）", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol9_w) / 2, (LoadsRow15_h + LoadsRow16_h) / 2, stringFormat1)
        ElseIf WelbeRa.OptSelected_No = 2 Then
            ' Option 2 gives the negative second zone the 部位I name in the same place option 1 puts
            ' 隅角部.
            g2.DrawString("負圧（部位I）", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol9_w) / 2, (LoadsRow15_h + LoadsRow16_h) / 2, stringFormat1)
            ' The negative part II heading sits at x 640, y 950.
            g2.DrawString("負圧（部位II）", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol9_w + LoadsCol13_w) / 2, (LoadsRow15_h + LoadsRow16_h) / 2, stringFormat1)
        End If

        ' Negative column names sit at y (960 + 980) / 2 = 970, on the same x centres as the
        ' positive names.
        g2.DrawString("設計荷重", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow16_h + LoadsRow17_h) / 2, stringFormat1)
        g2.DrawString("許容荷重", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol2_w + LoadsCol3_w) / 2, (LoadsRow16_h + LoadsRow17_h) / 2, stringFormat1)
        g2.DrawString("判定", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol3_w + LoadsCol4_w) / 2, (LoadsRow16_h + LoadsRow17_h) / 2, stringFormat1)
        g2.DrawString("リブ幅", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol4_w + LoadsCol5_w) / 2, (LoadsRow16_h + LoadsRow17_h) / 2, stringFormat1)
        g2.DrawString("設計荷重", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow16_h + LoadsRow17_h) / 2, stringFormat1)
        g2.DrawString("許容荷重", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol6_w + LoadsCol7_w) / 2, (LoadsRow16_h + LoadsRow17_h) / 2, stringFormat1)
        g2.DrawString("判定", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol7_w + LoadsCol8_w) / 2, (LoadsRow16_h + LoadsRow17_h) / 2, stringFormat1)
        g2.DrawString("リブ幅", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol8_w + LoadsCol9_w) / 2, (LoadsRow16_h + LoadsRow17_h) / 2, stringFormat1)
        If WelbeRa.OptSelected_No = 2 Then
            ' The negative part II column names go at x 550 to 730, y 970, only under option 2.
            g2.DrawString("設計荷重", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol9_w + LoadsCol10_w) / 2, (LoadsRow16_h + LoadsRow17_h) / 2, stringFormat1)
            g2.DrawString("許容荷重", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol10_w + LoadsCol11_w) / 2, (LoadsRow16_h + LoadsRow17_h) / 2, stringFormat1)
            g2.DrawString("判定", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol11_w + LoadsCol12_w) / 2, (LoadsRow16_h + LoadsRow17_h) / 2, stringFormat1)
            g2.DrawString("リブ幅", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol12_w + LoadsCol13_w) / 2, (LoadsRow16_h + LoadsRow17_h) / 2, stringFormat1)
        End If

        ' Negative units sit at y 1010 with superscripts at 1007, and row 17 (980–1000) stays
        ' blank like row 2 in the positive half.
        g2.DrawString("[N/m  ]", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow18_h + LoadsRow19_h) / 2, stringFormat1)
        g2.DrawString("2", New Font(font_FontFamily, font_size_small), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2 + 3 * fontwidth_small, (LoadsRow18_h + LoadsRow19_h) / 2 + fontheight_small, stringFormat1)
        g2.DrawString("[N/m  ]", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol2_w + LoadsCol3_w) / 2, (LoadsRow18_h + LoadsRow19_h) / 2, stringFormat1)
        g2.DrawString("2", New Font(font_FontFamily, font_size_small), Brushes.Black, (LoadsCol2_w + LoadsCol3_w) / 2 + 3 * fontwidth_small, (LoadsRow18_h + LoadsRow19_h) / 2 + fontheight_small, stringFormat1)
        ' The negative centre rib width unit sits at x 250, y 1010.
        g2.DrawString("[mm]", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol4_w + LoadsCol5_w) / 2, (LoadsRow18_h + LoadsRow19_h) / 2, stringFormat1)
        g2.DrawString("[N/m  ]", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow18_h + LoadsRow19_h) / 2, stringFormat1)
        g2.DrawString("2", New Font(font_FontFamily, font_size_small), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2 + 3 * fontwidth_small, (LoadsRow18_h + LoadsRow19_h) / 2 + fontheight_small, stringFormat1)
        g2.DrawString("[N/m  ]", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol6_w + LoadsCol7_w) / 2, (LoadsRow18_h + LoadsRow19_h) / 2, stringFormat1)
        g2.DrawString("2", New Font(font_FontFamily, font_size_small), Brushes.Black, (LoadsCol6_w + LoadsCol7_w) / 2 + 3 * fontwidth_small, (LoadsRow18_h + LoadsRow19_h) / 2 + fontheight_small, stringFormat1)
        g2.DrawString("[mm]", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol8_w + LoadsCol9_w) / 2, (LoadsRow18_h + LoadsRow19_h) / 2, stringFormat1)
        If WelbeRa.OptSelected_No = 2 Then
            ' Option 2's negative part II units sit at x 550 and 610, with superscripts at 562 and
            ' 622 and y 1007.
            g2.DrawString("[N/m  ]", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol9_w + LoadsCol10_w) / 2, (LoadsRow18_h + LoadsRow19_h) / 2, stringFormat1)
            g2.DrawString("2", New Font(font_FontFamily, font_size_small), Brushes.Black, (LoadsCol9_w + LoadsCol10_w) / 2 + 3 * fontwidth_small, (LoadsRow18_h + LoadsRow19_h) / 2 + fontheight_small, stringFormat1)
            g2.DrawString("[N/m  ]", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol10_w + LoadsCol11_w) / 2, (LoadsRow18_h + LoadsRow19_h) / 2, stringFormat1)
            g2.DrawString("2", New Font(font_FontFamily, font_size_small), Brushes.Black, (LoadsCol10_w + LoadsCol11_w) / 2 + 3 * fontwidth_small, (LoadsRow18_h + LoadsRow19_h) / 2 + fontheight_small, stringFormat1)
            g2.DrawString("[mm]", New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol12_w + LoadsCol13_w) / 2, (LoadsRow18_h + LoadsRow19_h) / 2, stringFormat1)
        End If

        'No.1
        i = 0
        ' Each loads block sets i and k itself, so it does not rely on the values left by the
        ' glass table above, and iin is set again before each zone.
        j = 0
        k = 0
        ' For each panel k, iin selects the zone and the sign. 0 is positive centre, 1 is
        ' positive corner or part I, 2 is positive part II, 3 is negative centre, 4 is
        ' negative corner or part I, and 5 is negative part II. KyoyoKajyu_wall, AvailJudge
        ' and STFN_W all use that index order, and their second index is always 0 here.
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            '正圧・中央部
            iin = 0
            ' The positive values for No.1 are centred at (720 + 760) / 2 = 740.
            If WelbeRa.OptSelected_No = 1 Then
                ' Under option 1 the design load is per panel, pC_P(k). Under option 2 it is
                ' the single value SC_P, so all five rows show the same design load and differ
                ' only in allowable load, judgement and rib width. The same split applies to
                ' p1_P and S1_P, nC_P and HC_P, and n1_P and H1_P below.
                g2.DrawString(WelbeRa.pC_P(k), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow4_h + LoadsRow6_h) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                ' SC_P and the other design loads are drawn as they stand, with no Format call, so
                ' any rounding has to be in the stored value already.
                g2.DrawString(WelbeRa.SC_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow4_h + LoadsRow6_h) / 2, stringFormat1)
            End If
            ' The allowable load for panel k and zone iin goes at x 130, y 740, beside the design
            ' load at 70.
            g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol2_w + LoadsCol3_w) / 2, (LoadsRow4_h + LoadsRow6_h) / 2, stringFormat1)
            ' The judgement for the same zone sits at x 190 and is drawn as stored; this method
            ' does not derive it from the loads beside it.
            g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol3_w + LoadsCol4_w) / 2, (LoadsRow4_h + LoadsRow6_h) / 2, stringFormat1)
            ' The rib width closes the centre zone at x 250.
            g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol4_w + LoadsCol5_w) / 2, (LoadsRow4_h + LoadsRow6_h) / 2, stringFormat1)
            '正圧・隅角部（部位I）
            iin = 1
            ' With an OptSelected_No other than 1 or 2 neither design load is drawn, but the
            ' allowable load, judgement and rib width for iin 0, 1, 3 and 4 still are.
            If WelbeRa.OptSelected_No = 1 Then
                g2.DrawString(WelbeRa.p1_P(k), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow4_h + LoadsRow6_h) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g2.DrawString(WelbeRa.S1_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow4_h + LoadsRow6_h) / 2, stringFormat1)
            End If
            ' Its allowable load, judgement and rib width follow at x 370, 430 and 490.
            g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol6_w + LoadsCol7_w) / 2, (LoadsRow4_h + LoadsRow6_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol7_w + LoadsCol8_w) / 2, (LoadsRow4_h + LoadsRow6_h) / 2, stringFormat1)
            ' The iin 1 rib width sits at x 490, the last column option 1 rules.
            g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol8_w + LoadsCol9_w) / 2, (LoadsRow4_h + LoadsRow6_h) / 2, stringFormat1)
            ' Part II (iin 2 and 5) exists only under option 2. Under option 1 those array
            ' slots are not read here.
            If WelbeRa.OptSelected_No = 2 Then
                '正圧・部位II
                iin = 2
                ' Part II values use x 550, 610, 670 and 730, the columns that only option 2
                ' rules.
                g2.DrawString(WelbeRa.S2_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol9_w + LoadsCol10_w) / 2, (LoadsRow4_h + LoadsRow6_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol10_w + LoadsCol11_w) / 2, (LoadsRow4_h + LoadsRow6_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol11_w + LoadsCol12_w) / 2, (LoadsRow4_h + LoadsRow6_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol12_w + LoadsCol13_w) / 2, (LoadsRow4_h + LoadsRow6_h) / 2, stringFormat1)
            End If
            '負圧・中央部
            iin = 3
            ' The negative values for No.1 are centred at (1020 + 1060) / 2 = 1040, in the
            ' second half of the table.
            If WelbeRa.OptSelected_No = 1 Then
                ' Negative values use the same x columns as the positive ones, 300 px lower.
                g2.DrawString(WelbeRa.nC_P(k), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow19_h + LoadsRow21_h) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                ' HC_P under option 2 is one value, so every checked panel shows it at x 70 in the
                ' negative half.
                g2.DrawString(WelbeRa.HC_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow19_h + LoadsRow21_h) / 2, stringFormat1)
            End If
            g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol2_w + LoadsCol3_w) / 2, (LoadsRow19_h + LoadsRow21_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol3_w + LoadsCol4_w) / 2, (LoadsRow19_h + LoadsRow21_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol4_w + LoadsCol5_w) / 2, (LoadsRow19_h + LoadsRow21_h) / 2, stringFormat1)
            '負圧・隅角部（部位I）
            iin = 4
            If WelbeRa.OptSelected_No = 1 Then
                ' n1_P(k) goes at x 310, y 1040 for No.1.
                g2.DrawString(WelbeRa.n1_P(k), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow19_h + LoadsRow21_h) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g2.DrawString(WelbeRa.H1_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow19_h + LoadsRow21_h) / 2, stringFormat1)
            End If
            g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol6_w + LoadsCol7_w) / 2, (LoadsRow19_h + LoadsRow21_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol7_w + LoadsCol8_w) / 2, (LoadsRow19_h + LoadsRow21_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol8_w + LoadsCol9_w) / 2, (LoadsRow19_h + LoadsRow21_h) / 2, stringFormat1)
            If WelbeRa.OptSelected_No = 2 Then
                '負圧・部位II
                iin = 5
                ' iin 5, the negative part II slot, is read only under option 2, as iin 2 is
                ' above.
                g2.DrawString(WelbeRa.H2_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol9_w + LoadsCol10_w) / 2, (LoadsRow19_h + LoadsRow21_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol10_w + LoadsCol11_w) / 2, (LoadsRow19_h + LoadsRow21_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol11_w + LoadsCol12_w) / 2, (LoadsRow19_h + LoadsRow21_h) / 2, stringFormat1)
                ' The part II rib width for No.1's negative row sits at x 730, y 1040, the
                ' rightmost cell of the grid.
                g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol12_w + LoadsCol13_w) / 2, (LoadsRow19_h + LoadsRow21_h) / 2, stringFormat1)
            End If
        End If

        'No.2
        i = 0
        j = 0
        k = 1
        ' No.2 (k = 1) is drawn only when Calc_Flag(0, 1) is 1, the same flag that gates its
        ' glass row, so the two tables fill the same panels. Its positive row is centred at
        ' 780 and its negative row at 1080.
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            '正圧・中央部
            iin = 0
            ' Under option 1 each half of a panel row fills eight cells; option 2 adds four for
            ' part II, so a checked panel draws 16 or 24 values in all.
            If WelbeRa.OptSelected_No = 1 Then
                g2.DrawString(WelbeRa.pC_P(k), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow6_h + LoadsRow8_h) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                ' Under option 2, No.2's design load cell at y 780 repeats the SC_P already shown
                ' on No.1's row.
                g2.DrawString(WelbeRa.SC_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow6_h + LoadsRow8_h) / 2, stringFormat1)
            End If
            g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol2_w + LoadsCol3_w) / 2, (LoadsRow6_h + LoadsRow8_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol3_w + LoadsCol4_w) / 2, (LoadsRow6_h + LoadsRow8_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol4_w + LoadsCol5_w) / 2, (LoadsRow6_h + LoadsRow8_h) / 2, stringFormat1)
            '正圧・隅角部（部位I）
            iin = 1
            If WelbeRa.OptSelected_No = 1 Then
                g2.DrawString(WelbeRa.p1_P(k), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow6_h + LoadsRow8_h) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g2.DrawString(WelbeRa.S1_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow6_h + LoadsRow8_h) / 2, stringFormat1)
            End If
            g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol6_w + LoadsCol7_w) / 2, (LoadsRow6_h + LoadsRow8_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol7_w + LoadsCol8_w) / 2, (LoadsRow6_h + LoadsRow8_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol8_w + LoadsCol9_w) / 2, (LoadsRow6_h + LoadsRow8_h) / 2, stringFormat1)
            If WelbeRa.OptSelected_No = 2 Then
                '正圧・部位II
                iin = 2
                ' No.2's positive part II values sit at y 780, from x 550 to 730.
                g2.DrawString(WelbeRa.S2_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol9_w + LoadsCol10_w) / 2, (LoadsRow6_h + LoadsRow8_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol10_w + LoadsCol11_w) / 2, (LoadsRow6_h + LoadsRow8_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol11_w + LoadsCol12_w) / 2, (LoadsRow6_h + LoadsRow8_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol12_w + LoadsCol13_w) / 2, (LoadsRow6_h + LoadsRow8_h) / 2, stringFormat1)
            End If
            '負圧・中央部
            iin = 3
            If WelbeRa.OptSelected_No = 1 Then
                ' nC_P(1) is read under option 1, so nC_P, like pC_P, p1_P and n1_P, needs an
                ' entry for every panel index up to 4.
                g2.DrawString(WelbeRa.nC_P(k), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow21_h + LoadsRow23_h) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g2.DrawString(WelbeRa.HC_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow21_h + LoadsRow23_h) / 2, stringFormat1)
            End If
            g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol2_w + LoadsCol3_w) / 2, (LoadsRow21_h + LoadsRow23_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol3_w + LoadsCol4_w) / 2, (LoadsRow21_h + LoadsRow23_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol4_w + LoadsCol5_w) / 2, (LoadsRow21_h + LoadsRow23_h) / 2, stringFormat1)
            '負圧・隅角部（部位I）
            iin = 4
            If WelbeRa.OptSelected_No = 1 Then
                ' n1_P(1) goes at x 310, y 1080.
                g2.DrawString(WelbeRa.n1_P(k), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow21_h + LoadsRow23_h) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g2.DrawString(WelbeRa.H1_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow21_h + LoadsRow23_h) / 2, stringFormat1)
            End If
            g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol6_w + LoadsCol7_w) / 2, (LoadsRow21_h + LoadsRow23_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol7_w + LoadsCol8_w) / 2, (LoadsRow21_h + LoadsRow23_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol8_w + LoadsCol9_w) / 2, (LoadsRow21_h + LoadsRow23_h) / 2, stringFormat1)
            If WelbeRa.OptSelected_No = 2 Then
                '負圧・部位II
                iin = 5
                ' No.2's negative part II values sit at y 1080.
                g2.DrawString(WelbeRa.H2_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol9_w + LoadsCol10_w) / 2, (LoadsRow21_h + LoadsRow23_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol10_w + LoadsCol11_w) / 2, (LoadsRow21_h + LoadsRow23_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol11_w + LoadsCol12_w) / 2, (LoadsRow21_h + LoadsRow23_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol12_w + LoadsCol13_w) / 2, (LoadsRow21_h + LoadsRow23_h) / 2, stringFormat1)
            End If
        End If

        'No.3
        i = 0
        j = 0
        k = 2
        ' No.3 (k = 2) is centred at 820 in the positive half and at 1120 in the negative
        ' half.
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            '正圧・中央部
            iin = 0
            ' pC_P(2) under option 1, or SC_P under option 2, goes at x 70, y 820.
            If WelbeRa.OptSelected_No = 1 Then
                g2.DrawString(WelbeRa.pC_P(k), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow8_h + LoadsRow10_h) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g2.DrawString(WelbeRa.SC_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow8_h + LoadsRow10_h) / 2, stringFormat1)
            End If
            g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol2_w + LoadsCol3_w) / 2, (LoadsRow8_h + LoadsRow10_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol3_w + LoadsCol4_w) / 2, (LoadsRow8_h + LoadsRow10_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol4_w + LoadsCol5_w) / 2, (LoadsRow8_h + LoadsRow10_h) / 2, stringFormat1)
            '正圧・隅角部（部位I）
            iin = 1
            If WelbeRa.OptSelected_No = 1 Then
                ' p1_P(2) goes at x 310, y 820.
                g2.DrawString(WelbeRa.p1_P(k), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow8_h + LoadsRow10_h) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g2.DrawString(WelbeRa.S1_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow8_h + LoadsRow10_h) / 2, stringFormat1)
            End If
            g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol6_w + LoadsCol7_w) / 2, (LoadsRow8_h + LoadsRow10_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol7_w + LoadsCol8_w) / 2, (LoadsRow8_h + LoadsRow10_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol8_w + LoadsCol9_w) / 2, (LoadsRow8_h + LoadsRow10_h) / 2, stringFormat1)
            If WelbeRa.OptSelected_No = 2 Then
                '正圧・部位II
                iin = 2
                ' No.3's positive part II row sits at y 820.
                g2.DrawString(WelbeRa.S2_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol9_w + LoadsCol10_w) / 2, (LoadsRow8_h + LoadsRow10_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol10_w + LoadsCol11_w) / 2, (LoadsRow8_h + LoadsRow10_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol11_w + LoadsCol12_w) / 2, (LoadsRow8_h + LoadsRow10_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol12_w + LoadsCol13_w) / 2, (LoadsRow8_h + LoadsRow10_h) / 2, stringFormat1)
            End If
            '負圧・中央部
            iin = 3
            If WelbeRa.OptSelected_No = 1 Then
                g2.DrawString(WelbeRa.nC_P(k), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow23_h + LoadsRow25_h) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g2.DrawString(WelbeRa.HC_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow23_h + LoadsRow25_h) / 2, stringFormat1)
            End If
            ' Allowable loads come from KyoyoKajyu_wall(0, 0, k, iin) and the design load beside
            ' them from a different value; the two are not compared anywhere in this method.
            g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol2_w + LoadsCol3_w) / 2, (LoadsRow23_h + LoadsRow25_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol3_w + LoadsCol4_w) / 2, (LoadsRow23_h + LoadsRow25_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol4_w + LoadsCol5_w) / 2, (LoadsRow23_h + LoadsRow25_h) / 2, stringFormat1)
            '負圧・隅角部（部位I）
            iin = 4
            If WelbeRa.OptSelected_No = 1 Then
                ' n1_P(2) goes at x 310, y 1120.
                g2.DrawString(WelbeRa.n1_P(k), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow23_h + LoadsRow25_h) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g2.DrawString(WelbeRa.H1_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow23_h + LoadsRow25_h) / 2, stringFormat1)
            End If
            g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol6_w + LoadsCol7_w) / 2, (LoadsRow23_h + LoadsRow25_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol7_w + LoadsCol8_w) / 2, (LoadsRow23_h + LoadsRow25_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol8_w + LoadsCol9_w) / 2, (LoadsRow23_h + LoadsRow25_h) / 2, stringFormat1)
            If WelbeRa.OptSelected_No = 2 Then
                '負圧・部位II
                iin = 5
                g2.DrawString(WelbeRa.H2_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol9_w + LoadsCol10_w) / 2, (LoadsRow23_h + LoadsRow25_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol10_w + LoadsCol11_w) / 2, (LoadsRow23_h + LoadsRow25_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol11_w + LoadsCol12_w) / 2, (LoadsRow23_h + LoadsRow25_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol12_w + LoadsCol13_w) / 2, (LoadsRow23_h + LoadsRow25_h) / 2, stringFormat1)
            End If
        End If

        'No.4
        i = 0
        j = 0
        k = 3
        ' No.4 (k = 3) is centred at 860 in the positive half and at 1160 in the negative
        ' half.
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            '正圧・中央部
            iin = 0
            ' Panel No.4's positive row fills 840–880 and is read with k = 3.
            If WelbeRa.OptSelected_No = 1 Then
                g2.DrawString(WelbeRa.pC_P(k), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow10_h + LoadsRow12_h) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g2.DrawString(WelbeRa.SC_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow10_h + LoadsRow12_h) / 2, stringFormat1)
            End If
            g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol2_w + LoadsCol3_w) / 2, (LoadsRow10_h + LoadsRow12_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol3_w + LoadsCol4_w) / 2, (LoadsRow10_h + LoadsRow12_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol4_w + LoadsCol5_w) / 2, (LoadsRow10_h + LoadsRow12_h) / 2, stringFormat1)
            '正圧・隅角部（部位I）
            iin = 1
            If WelbeRa.OptSelected_No = 1 Then
                ' p1_P(3) goes at x 310, y 860.
                g2.DrawString(WelbeRa.p1_P(k), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow10_h + LoadsRow12_h) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g2.DrawString(WelbeRa.S1_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow10_h + LoadsRow12_h) / 2, stringFormat1)
            End If
            g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol6_w + LoadsCol7_w) / 2, (LoadsRow10_h + LoadsRow12_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol7_w + LoadsCol8_w) / 2, (LoadsRow10_h + LoadsRow12_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol8_w + LoadsCol9_w) / 2, (LoadsRow10_h + LoadsRow12_h) / 2, stringFormat1)
            If WelbeRa.OptSelected_No = 2 Then
                '正圧・部位II
                iin = 2
                g2.DrawString(WelbeRa.S2_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol9_w + LoadsCol10_w) / 2, (LoadsRow10_h + LoadsRow12_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol10_w + LoadsCol11_w) / 2, (LoadsRow10_h + LoadsRow12_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol11_w + LoadsCol12_w) / 2, (LoadsRow10_h + LoadsRow12_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol12_w + LoadsCol13_w) / 2, (LoadsRow10_h + LoadsRow12_h) / 2, stringFormat1)
            End If
            '負圧・中央部
            iin = 3
            If WelbeRa.OptSelected_No = 1 Then
                ' nC_P(3) under option 1, or HC_P under option 2, goes at x 70, y 1160.
                g2.DrawString(WelbeRa.nC_P(k), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow25_h + LoadsRow27_h) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g2.DrawString(WelbeRa.HC_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow25_h + LoadsRow27_h) / 2, stringFormat1)
            End If
            g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol2_w + LoadsCol3_w) / 2, (LoadsRow25_h + LoadsRow27_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol3_w + LoadsCol4_w) / 2, (LoadsRow25_h + LoadsRow27_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol4_w + LoadsCol5_w) / 2, (LoadsRow25_h + LoadsRow27_h) / 2, stringFormat1)
            '負圧・隅角部（部位I）
            iin = 4
            If WelbeRa.OptSelected_No = 1 Then
                g2.DrawString(WelbeRa.n1_P(k), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow25_h + LoadsRow27_h) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g2.DrawString(WelbeRa.H1_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow25_h + LoadsRow27_h) / 2, stringFormat1)
            End If
            g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol6_w + LoadsCol7_w) / 2, (LoadsRow25_h + LoadsRow27_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol7_w + LoadsCol8_w) / 2, (LoadsRow25_h + LoadsRow27_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol8_w + LoadsCol9_w) / 2, (LoadsRow25_h + LoadsRow27_h) / 2, stringFormat1)
            If WelbeRa.OptSelected_No = 2 Then
                '負圧・部位II
                iin = 5
                ' No.4's negative part II row sits at y 1160.
                g2.DrawString(WelbeRa.H2_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol9_w + LoadsCol10_w) / 2, (LoadsRow25_h + LoadsRow27_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol10_w + LoadsCol11_w) / 2, (LoadsRow25_h + LoadsRow27_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol11_w + LoadsCol12_w) / 2, (LoadsRow25_h + LoadsRow27_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol12_w + LoadsCol13_w) / 2, (LoadsRow25_h + LoadsRow27_h) / 2, stringFormat1)
            End If
        End If

        'No.5
        i = 0
        j = 0
        k = 4
        ' No.5 (k = 4) is centred at 900 in the positive half and at 1200 in the negative
        ' half, the last data rows before each half's bottom rule.
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            '正圧・中央部
            iin = 0
            ' pC_P(4) is the highest design-load index read here under option 1.
            If WelbeRa.OptSelected_No = 1 Then
                g2.DrawString(WelbeRa.pC_P(k), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow12_h + LoadsRow14_h) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g2.DrawString(WelbeRa.SC_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow12_h + LoadsRow14_h) / 2, stringFormat1)
            End If
            g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol2_w + LoadsCol3_w) / 2, (LoadsRow12_h + LoadsRow14_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol3_w + LoadsCol4_w) / 2, (LoadsRow12_h + LoadsRow14_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol4_w + LoadsCol5_w) / 2, (LoadsRow12_h + LoadsRow14_h) / 2, stringFormat1)
            '正圧・隅角部（部位I）
            iin = 1
            If WelbeRa.OptSelected_No = 1 Then
                ' p1_P(4) goes at x 310, y 900, the last positive row.
                g2.DrawString(WelbeRa.p1_P(k), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow12_h + LoadsRow14_h) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g2.DrawString(WelbeRa.S1_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow12_h + LoadsRow14_h) / 2, stringFormat1)
            End If
            g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol6_w + LoadsCol7_w) / 2, (LoadsRow12_h + LoadsRow14_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol7_w + LoadsCol8_w) / 2, (LoadsRow12_h + LoadsRow14_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol8_w + LoadsCol9_w) / 2, (LoadsRow12_h + LoadsRow14_h) / 2, stringFormat1)
            If WelbeRa.OptSelected_No = 2 Then
                '正圧・部位II
                iin = 2
                g2.DrawString(WelbeRa.S2_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol9_w + LoadsCol10_w) / 2, (LoadsRow12_h + LoadsRow14_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol10_w + LoadsCol11_w) / 2, (LoadsRow12_h + LoadsRow14_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol11_w + LoadsCol12_w) / 2, (LoadsRow12_h + LoadsRow14_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol12_w + LoadsCol13_w) / 2, (LoadsRow12_h + LoadsRow14_h) / 2, stringFormat1)
            End If
            '負圧・中央部
            iin = 3
            If WelbeRa.OptSelected_No = 1 Then
                ' The last negative row, 1180–1220, ends on the loads table's bottom rule, which
                ' also sets where the notes start.
                g2.DrawString(WelbeRa.nC_P(k), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow27_h + LoadsRow29_h) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g2.DrawString(WelbeRa.HC_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol1_w + LoadsCol2_w) / 2, (LoadsRow27_h + LoadsRow29_h) / 2, stringFormat1)
            End If
            g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol2_w + LoadsCol3_w) / 2, (LoadsRow27_h + LoadsRow29_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol3_w + LoadsCol4_w) / 2, (LoadsRow27_h + LoadsRow29_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol4_w + LoadsCol5_w) / 2, (LoadsRow27_h + LoadsRow29_h) / 2, stringFormat1)
            '負圧・隅角部（部位I）
            iin = 4
            If WelbeRa.OptSelected_No = 1 Then
                ' n1_P(4) goes at x 310, y 1200.
                g2.DrawString(WelbeRa.n1_P(k), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow27_h + LoadsRow29_h) / 2, stringFormat1)
            ElseIf WelbeRa.OptSelected_No = 2 Then
                g2.DrawString(WelbeRa.H1_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol5_w + LoadsCol6_w) / 2, (LoadsRow27_h + LoadsRow29_h) / 2, stringFormat1)
            End If
            g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol6_w + LoadsCol7_w) / 2, (LoadsRow27_h + LoadsRow29_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol7_w + LoadsCol8_w) / 2, (LoadsRow27_h + LoadsRow29_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol8_w + LoadsCol9_w) / 2, (LoadsRow27_h + LoadsRow29_h) / 2, stringFormat1)
            If WelbeRa.OptSelected_No = 2 Then
                '負圧・部位II
                iin = 5
                ' H2_P fills the last part II design load cell at x 550, y 1200.
                g2.DrawString(WelbeRa.H2_P, New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol9_w + LoadsCol10_w) / 2, (LoadsRow27_h + LoadsRow29_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.KyoyoKajyu_wall(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol10_w + LoadsCol11_w) / 2, (LoadsRow27_h + LoadsRow29_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.AvailJudge(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol11_w + LoadsCol12_w) / 2, (LoadsRow27_h + LoadsRow29_h) / 2, stringFormat1)
                g2.DrawString(WelbeRa.STFN_W(i, 0, k, iin), New Font(font_FontFamily, font_size_title), Brushes.Black, (LoadsCol12_w + LoadsCol13_w) / 2, (LoadsRow27_h + LoadsRow29_h) / 2, stringFormat1)
            End If
        End If

        '荷重表の境界線を引く
        If WelbeRa.OptSelected_No = 1 Then
            ' The option 1 grid stops at Col9 (520). The rules at Row1 and Row16 start at
            ' Col1, so the No. cell stays open over the header rows. No rules are drawn at
            ' rows 2, 3, 17 and 18.
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow0_h, LoadsCol9_w, LoadsRow0_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol1_w, LoadsRow1_h, LoadsCol9_w, LoadsRow1_h)
            ' The rule at 720 closes the four header rows. From there rules come every 40 px, at
            ' 760, 800, 840, 880 and 920, one per panel.
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow4_h, LoadsCol9_w, LoadsRow4_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow6_h, LoadsCol9_w, LoadsRow6_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow8_h, LoadsCol9_w, LoadsRow8_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow10_h, LoadsCol9_w, LoadsRow10_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow12_h, LoadsCol9_w, LoadsRow12_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow14_h, LoadsCol9_w, LoadsRow14_h)
            ' The rule at 940 opens the negative half, which repeats the positive pattern 300 px
            ' lower.
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow15_h, LoadsCol9_w, LoadsRow15_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol1_w, LoadsRow16_h, LoadsCol9_w, LoadsRow16_h)
            ' The negative half's data rules fall at 1020, 1060, 1100, 1140, 1180 and 1220.
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow19_h, LoadsCol9_w, LoadsRow19_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow21_h, LoadsCol9_w, LoadsRow21_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow23_h, LoadsCol9_w, LoadsRow23_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow25_h, LoadsCol9_w, LoadsRow25_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow27_h, LoadsCol9_w, LoadsRow27_h)
            ' The bottom rule at 1220 is LoadsRow29_h, the same y the notes take their start from.
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow29_h, LoadsCol9_w, LoadsRow29_h)
            ' The verticals stop at Row14 and restart at Row15, leaving the 20 px band between
            ' the two halves (920–940) unruled.
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow0_h, LoadsCol0_w, LoadsRow14_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol1_w, LoadsRow0_h, LoadsCol1_w, LoadsRow14_h)
            ' Verticals inside a zone start at Row1 (660), so each zone heading on row 0 spans its
            ' four columns. Col0, Col1, Col5 and Col9 start at Row0 and bound the headings.
            g2.DrawLine(New Pen(Color.Black), LoadsCol2_w, LoadsRow1_h, LoadsCol2_w, LoadsRow14_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol3_w, LoadsRow1_h, LoadsCol3_w, LoadsRow14_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol4_w, LoadsRow1_h, LoadsCol4_w, LoadsRow14_h)
            ' Col5 (280) starts at Row0 because it divides the centre and corner zones through
            ' their headings.
            g2.DrawLine(New Pen(Color.Black), LoadsCol5_w, LoadsRow0_h, LoadsCol5_w, LoadsRow14_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol6_w, LoadsRow1_h, LoadsCol6_w, LoadsRow14_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol7_w, LoadsRow1_h, LoadsCol7_w, LoadsRow14_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol8_w, LoadsRow1_h, LoadsCol8_w, LoadsRow14_h)
            ' Col9 (520) is option 1's right border for the positive half.
            g2.DrawLine(New Pen(Color.Black), LoadsCol9_w, LoadsRow0_h, LoadsCol9_w, LoadsRow14_h)
            ' The negative half's verticals run from 940 to 1220, and the inner ones again start
            ' one row lower, at 960.
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow15_h, LoadsCol0_w, LoadsRow29_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol1_w, LoadsRow15_h, LoadsCol1_w, LoadsRow29_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol2_w, LoadsRow16_h, LoadsCol2_w, LoadsRow29_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol3_w, LoadsRow16_h, LoadsCol3_w, LoadsRow29_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol4_w, LoadsRow16_h, LoadsCol4_w, LoadsRow29_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol5_w, LoadsRow15_h, LoadsCol5_w, LoadsRow29_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol6_w, LoadsRow16_h, LoadsCol6_w, LoadsRow29_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol7_w, LoadsRow16_h, LoadsCol7_w, LoadsRow29_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol8_w, LoadsRow16_h, LoadsCol8_w, LoadsRow29_h)
            ' Col9 closes the negative half at 520 under option 1.
            g2.DrawLine(New Pen(Color.Black), LoadsCol9_w, LoadsRow15_h, LoadsCol9_w, LoadsRow29_h)
        ElseIf WelbeRa.OptSelected_No = 2 Then
            ' The option 2 grid uses the same rows as option 1, extended to Col13 (760), with
            ' extra verticals at Col10 to Col13 for the part II zone. A value other than 1 or
            ' 2 leaves the loads table with no rules.
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow0_h, LoadsCol13_w, LoadsRow0_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol1_w, LoadsRow1_h, LoadsCol13_w, LoadsRow1_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow4_h, LoadsCol13_w, LoadsRow4_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow6_h, LoadsCol13_w, LoadsRow6_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow8_h, LoadsCol13_w, LoadsRow8_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow10_h, LoadsCol13_w, LoadsRow10_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow12_h, LoadsCol13_w, LoadsRow12_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow14_h, LoadsCol13_w, LoadsRow14_h)
            ' The 940 rule spans 10 to 760 under option 2.
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow15_h, LoadsCol13_w, LoadsRow15_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol1_w, LoadsRow16_h, LoadsCol13_w, LoadsRow16_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow19_h, LoadsCol13_w, LoadsRow19_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow21_h, LoadsCol13_w, LoadsRow21_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow23_h, LoadsCol13_w, LoadsRow23_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow25_h, LoadsCol13_w, LoadsRow25_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow27_h, LoadsCol13_w, LoadsRow27_h)
            ' Under option 2 the bottom rule at 1220 runs to 760.
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow29_h, LoadsCol13_w, LoadsRow29_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow0_h, LoadsCol0_w, LoadsRow14_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol1_w, LoadsRow0_h, LoadsCol1_w, LoadsRow14_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol2_w, LoadsRow1_h, LoadsCol2_w, LoadsRow14_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol3_w, LoadsRow1_h, LoadsCol3_w, LoadsRow14_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol4_w, LoadsRow1_h, LoadsCol4_w, LoadsRow14_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol5_w, LoadsRow0_h, LoadsCol5_w, LoadsRow14_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol6_w, LoadsRow1_h, LoadsCol6_w, LoadsRow14_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol7_w, LoadsRow1_h, LoadsCol7_w, LoadsRow14_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol8_w, LoadsRow1_h, LoadsCol8_w, LoadsRow14_h)
            ' Col9 (520) starts at Row0 under option 2, dividing the second zone from part II
            ' through the headings.
            g2.DrawLine(New Pen(Color.Black), LoadsCol9_w, LoadsRow0_h, LoadsCol9_w, LoadsRow14_h)
            ' Col10 to Col12 divide the part II columns and start at 660, below the part II
            ' heading.
            g2.DrawLine(New Pen(Color.Black), LoadsCol10_w, LoadsRow1_h, LoadsCol10_w, LoadsRow14_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol11_w, LoadsRow1_h, LoadsCol11_w, LoadsRow14_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol12_w, LoadsRow1_h, LoadsCol12_w, LoadsRow14_h)
            ' Col13 closes the positive half at 760, from 640 down.
            g2.DrawLine(New Pen(Color.Black), LoadsCol13_w, LoadsRow0_h, LoadsCol13_w, LoadsRow14_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol0_w, LoadsRow15_h, LoadsCol0_w, LoadsRow29_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol1_w, LoadsRow15_h, LoadsCol1_w, LoadsRow29_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol2_w, LoadsRow16_h, LoadsCol2_w, LoadsRow29_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol3_w, LoadsRow16_h, LoadsCol3_w, LoadsRow29_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol4_w, LoadsRow16_h, LoadsCol4_w, LoadsRow29_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol5_w, LoadsRow15_h, LoadsCol5_w, LoadsRow29_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol6_w, LoadsRow16_h, LoadsCol6_w, LoadsRow29_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol7_w, LoadsRow16_h, LoadsCol7_w, LoadsRow29_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol8_w, LoadsRow16_h, LoadsCol8_w, LoadsRow29_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol9_w, LoadsRow15_h, LoadsCol9_w, LoadsRow29_h)
            ' In the negative half the part II dividers start at 960, one row below the 940 rule.
            g2.DrawLine(New Pen(Color.Black), LoadsCol10_w, LoadsRow16_h, LoadsCol10_w, LoadsRow29_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol11_w, LoadsRow16_h, LoadsCol11_w, LoadsRow29_h)
            g2.DrawLine(New Pen(Color.Black), LoadsCol12_w, LoadsRow16_h, LoadsCol12_w, LoadsRow29_h)
            ' Col13 closes the negative half at 760, from 940 to 1220.
            g2.DrawLine(New Pen(Color.Black), LoadsCol13_w, LoadsRow15_h, LoadsCol13_w, LoadsRow29_h)
        End If

        'ピーク風力係数の表
        Dim PeakRow0_h, PeakRow1_h, PeakRow2_h, PeakRow3_h, PeakRow4_h, PeakRow5_h, PeakRow6_h, PeakRow7_h As Single
        ' These and the PeakRow values are set only inside the option branches. Under any other
        ' option they keep 0 and nothing after the branches reads them.
        Dim PeakCol0_w, PeakCol1_w, PeakCol2_w, PeakCol3_w, PeakCol4_w As Single
        ' note_h and note_base_w are set after the peak table for every option, from the loads
        ' table's last row and the left margin.
        Dim note_h, note_base_w As Single
        Dim note_line As Integer
        Dim endnote_h As Single

        If WelbeRa.OptSelected_No = 1 Then
            ' Under option 1 the table top is 180 − 80 = 100, with rows every 20 down to Row7
            ' at 240. The title takes 100–120, the headings 120–140, and each panel gets one
            ' row from 140.
            PeakRow0_h = startY + PeakTable_Top_h - 80
            ' PeakRow1 to PeakRow7 work out to 120, 140, 160, 180, 200, 220 and 240.
            PeakRow1_h = PeakRow0_h + 1 * PeakCell_h
            PeakRow2_h = PeakRow0_h + 2 * PeakCell_h
            PeakRow3_h = PeakRow0_h + 3 * PeakCell_h
            PeakRow4_h = PeakRow0_h + 4 * PeakCell_h
            PeakRow5_h = PeakRow0_h + 5 * PeakCell_h
            PeakRow6_h = PeakRow0_h + 6 * PeakCell_h
            ' PeakRow7 at 240 is the bottom of the option 1 table.
            PeakRow7_h = PeakRow0_h + 7 * PeakCell_h
            ' x starts at 680 + 20 = 700, clear of the condition rules that end at 630 and of
            ' the glass table that ends at 680.
            PeakCol0_w = GlassCol12_w + 20
            ' The No. column here is 100 − 40 = 60 wide (700–760). It is followed by the
            ' centre column at 760–820 and the corner column at 820–880.
            PeakCol1_w = PeakCol0_w + PeakNo_w - 40
            ' Col2 is 820 and Col3 880. The option 1 rules stop at Col3.
            PeakCol2_w = PeakCol1_w + PeakCell1_w
            PeakCol3_w = PeakCol2_w + PeakCell2_w
            PeakCol4_w = PeakCol3_w + PeakCell3_w
            ' The title is centred at (700 + 760) / 2 + 20 = 750, so it lies right of the
            ' narrow No. column's centre.
            g2.DrawString("ピーク風力係数", New Font(font_FontFamily, font_size_title), Brushes.Black, (PeakCol0_w + PeakCol1_w) / 2 + 20, (PeakRow0_h + PeakRow1_h) / 2, stringFormat1)
            ' No. is centred at (700 + 760) / 2 = 730, y 130, with 中央部 at 790 and 隅角部 at 850 on
            ' the same row.
            g2.DrawString("No.", New Font(font_FontFamily, font_size_title), Brushes.Black, (PeakCol0_w + PeakCol1_w) / 2, (PeakRow1_h + PeakRow2_h) / 2, stringFormat1)
            g2.DrawString("中央部", New Font(font_FontFamily, font_size_title), Brushes.Black, (PeakCol1_w + PeakCol2_w) / 2, (PeakRow1_h + PeakRow2_h) / 2, stringFormat1)
            g2.DrawString("隅角部", New Font(font_FontFamily, font_size_title), Brushes.Black, (PeakCol2_w + PeakCol3_w) / 2, (PeakRow1_h + PeakRow2_h) / 2, stringFormat1)
            ' The numbers 1 to 5 go at x 730 and y 150, 170, 190, 210 and 230, all five always,
            ' whatever calcnum_glass holds.
            g2.DrawString("1", New Font(font_FontFamily, font_size_title), Brushes.Black, (PeakCol0_w + PeakCol1_w) / 2, (PeakRow2_h + PeakRow3_h) / 2, stringFormat1)
            g2.DrawString("2", New Font(font_FontFamily, font_size_title), Brushes.Black, (PeakCol0_w + PeakCol1_w) / 2, (PeakRow3_h + PeakRow4_h) / 2, stringFormat1)
            g2.DrawString("3", New Font(font_FontFamily, font_size_title), Brushes.Black, (PeakCol0_w + PeakCol1_w) / 2, (PeakRow4_h + PeakRow5_h) / 2, stringFormat1)
            g2.DrawString("4", New Font(font_FontFamily, font_size_title), Brushes.Black, (PeakCol0_w + PeakCol1_w) / 2, (PeakRow5_h + PeakRow6_h) / 2, stringFormat1)
            g2.DrawString("5", New Font(font_FontFamily, font_size_title), Brushes.Black, (PeakCol0_w + PeakCol1_w) / 2, (PeakRow6_h + PeakRow7_h) / 2, stringFormat1)
            ' Reading My.Forms.Result_image creates that form's default instance if none exists
            ' yet, without showing it. These locals only borrow its images, and nothing here
            ' disposes them.
            Dim blindImage As Image
            Dim glassImage As Image
            ' calcnum_glass is an inclusive last index, so the loop runs from 0 to
            ' calcnum_glass. Each row's centre works out to PeakRow0_h + (k + 2.5) × 20, which
            ' is 150 for k = 0, the middle of 140–160. Only rows up to k = 4 have rules, so a
            ' larger value draws below the bottom rule at 240. Rows are filled for every index
            ' up to calcnum_glass without looking at Calc_Flag. This loop also leaves k
            ' changed.
            For k = 0 To WelbeRa.calcnum_glass
                ' Every row shows the same centre-zone text. Only the corner value comes from
                ' pGpeak_txt(k).
                g2.DrawString("3.5", New Font(font_FontFamily, font_size_title), Brushes.Black, (PeakCol1_w + PeakCol2_w) / 2, (2 * PeakRow0_h + (2 * k + 5) * PeakCell_h) / 2, stringFormat1)
                ' pGpeak_txt is indexed by k from 0, so it needs an entry for every index up to
                ' calcnum_glass.
                g2.DrawString(WelbeRa.pGpeak_txt(k), New Font(font_FontFamily, font_size_title), Brushes.Black, (PeakCol2_w + PeakCol3_w) / 2, (2 * PeakRow0_h + (2 * k + 5) * PeakCell_h) / 2, stringFormat1)
            Next
            ' Thick rules at Row1 (120) and Row7 (240) bound the table. There is no rule at
            ' Row0 and none on the outer left and right edges, so the title sits above the
            ' ruled part.
            g2.DrawLine(New Pen(Color.Black, 2), PeakCol0_w, PeakRow1_h, PeakCol3_w, PeakRow1_h)
            ' Thin rules at 140, 160, 180, 200 and 220 separate the five panel rows, each running
            ' from 700 to 880.
            g2.DrawLine(New Pen(Color.Black), PeakCol0_w, PeakRow2_h, PeakCol3_w, PeakRow2_h)
            g2.DrawLine(New Pen(Color.Black), PeakCol0_w, PeakRow3_h, PeakCol3_w, PeakRow3_h)
            g2.DrawLine(New Pen(Color.Black), PeakCol0_w, PeakRow4_h, PeakCol3_w, PeakRow4_h)
            g2.DrawLine(New Pen(Color.Black), PeakCol0_w, PeakRow5_h, PeakCol3_w, PeakRow5_h)
            g2.DrawLine(New Pen(Color.Black), PeakCol0_w, PeakRow6_h, PeakCol3_w, PeakRow6_h)
            ' The bottom rule at 240 is 2 px, matching the top rule at 120.
            g2.DrawLine(New Pen(Color.Black, 2), PeakCol0_w, PeakRow7_h, PeakCol3_w, PeakRow7_h)
            ' Verticals at 760 and 820 run from 120 to 240, so the title row above them stays
            ' open.
            g2.DrawLine(New Pen(Color.Black), PeakCol1_w, PeakRow1_h, PeakCol1_w, PeakRow7_h)
            g2.DrawLine(New Pen(Color.Black), PeakCol2_w, PeakRow1_h, PeakCol2_w, PeakRow7_h)
            ' The images come from the picture boxes of the My.Forms default instance of
            ' Result_image. Graphics.DrawImage throws ArgumentNullException when the image is
            ' Nothing, so those boxes must hold images before this runs. The blind image goes
            ' at x 520 + 20 = 540 and y 640, size 338 × 200, and reaches 878 across and 840
            ' down. It fills the space that option 1 leaves right of the loads table, whose
            ' grid ends at 520.
            blindImage = My.Forms.Result_image.BlindPictureBox.Image
            ' The x follows LoadsCol9_w, so widening the option 1 loads columns moves this image
            ' right with them.
            g2.DrawImage(blindImage, LoadsCol9_w + 20, LoadsRow0_h, BlindPictureBox_w, BlindPictureBox_h)
            ' The glass diagram goes at y 100 + 8 × 20 = 260 and is 360 high. It therefore
            ' spans 260–620, the same band as the glass table. At x 700 it starts 20 px right
            ' of that table's edge at 680.
            glassImage = My.Forms.Result_image.GlassAbbrGPictureBox.Image
            g2.DrawImage(glassImage, PeakCol0_w, PeakRow0_h + 8 * PeakCell_h, GlassAbbrGPictureBox_w, GlassAbbrGPictureBox_h)

        ElseIf WelbeRa.OptSelected_No = 2 Then
            ' Option 2 starts the table at 180 with three rows ending at 240: heading,
            ' positive and negative. The columns are No. 700–800, centre 800–860, part I
            ' 860–920 and part II 920–980.
            PeakRow0_h = startY + PeakTable_Top_h
            ' PeakRow1 is 200, PeakRow2 220 and PeakRow3 240, the same y as the condition block's
            ' closing rule.
            PeakRow1_h = PeakRow0_h + 1 * PeakCell_h
            PeakRow2_h = PeakRow0_h + 2 * PeakCell_h
            PeakRow3_h = PeakRow0_h + 3 * PeakCell_h
            PeakCol0_w = GlassCol12_w + 20
            ' Col1 to Col4 work out to 800, 860, 920 and 980.
            PeakCol1_w = PeakCol0_w + PeakNo_w
            PeakCol2_w = PeakCol1_w + PeakCell1_w
            PeakCol3_w = PeakCol2_w + PeakCell2_w
            ' PeakCol4 (980) is option 2's right edge; its rules run from 700 to 980.
            PeakCol4_w = PeakCol3_w + PeakCell3_w

            ' Under option 2 each coefficient is a single text rather than one per panel,
            ' matching the single design loads used in the loads table.
            g2.DrawString("ピーク風力係数", New Font(font_FontFamily, font_size_title), Brushes.Black, (PeakCol0_w + PeakCol1_w) / 2, (PeakRow0_h + PeakRow1_h) / 2, stringFormat1)
            g2.DrawString("中央部", New Font(font_FontFamily, font_size_title), Brushes.Black, (PeakCol1_w + PeakCol2_w) / 2, (PeakRow0_h + PeakRow1_h) / 2, stringFormat1)
            g2.DrawString("部位 I", New Font(font_FontFamily, font_size_title), Brushes.Black, (PeakCol2_w + PeakCol3_w) / 2, (PeakRow0_h + PeakRow1_h) / 2, stringFormat1)
            g2.DrawString("部位 II", New Font(font_FontFamily, font_size_title), Brushes.Black, (PeakCol3_w + PeakCol4_w) / 2, (PeakRow0_h + PeakRow1_h) / 2, stringFormat1)
            '正圧時
            g2.DrawString("正圧時", New Font(font_FontFamily, font_size_title), Brushes.Black, (PeakCol0_w + PeakCol1_w) / 2, (PeakRow1_h + PeakRow2_h) / 2, stringFormat1)
            '負圧時
            g2.DrawString("負圧時", New Font(font_FontFamily, font_size_title), Brushes.Black, (PeakCol0_w + PeakCol1_w) / 2, (PeakRow2_h + PeakRow3_h) / 2, stringFormat1)

            '正圧時の値
            g2.DrawString(WelbeRa.SC_CGpeak_txt, New Font(font_FontFamily, font_size_title), Brushes.Black, (PeakCol1_w + PeakCol2_w) / 2, (PeakRow1_h + PeakRow2_h) / 2, stringFormat1)
            ' Positive coefficients go on y 210 and negative ones on y 230, at x 830, 890 and 950.
            g2.DrawString(WelbeRa.S1_CGpeak_txt, New Font(font_FontFamily, font_size_title), Brushes.Black, (PeakCol2_w + PeakCol3_w) / 2, (PeakRow1_h + PeakRow2_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.S2_CGpeak_txt, New Font(font_FontFamily, font_size_title), Brushes.Black, (PeakCol3_w + PeakCol4_w) / 2, (PeakRow1_h + PeakRow2_h) / 2, stringFormat1)
            '負圧時の値
            g2.DrawString(WelbeRa.HC_CGpeak_txt, New Font(font_FontFamily, font_size_title), Brushes.Black, (PeakCol1_w + PeakCol2_w) / 2, (PeakRow2_h + PeakRow3_h) / 2, stringFormat1)
            g2.DrawString(WelbeRa.H1_CGpeak_txt, New Font(font_FontFamily, font_size_title), Brushes.Black, (PeakCol2_w + PeakCol3_w) / 2, (PeakRow2_h + PeakRow3_h) / 2, stringFormat1)
            ' H2_CGpeak_txt fills the last cell at x 950, y 230.
            g2.DrawString(WelbeRa.H2_CGpeak_txt, New Font(font_FontFamily, font_size_title), Brushes.Black, (PeakCol3_w + PeakCol4_w) / 2, (PeakRow2_h + PeakRow3_h) / 2, stringFormat1)

            ' Thick rules at 180 and 240 close the table, with inner verticals at Col1 to Col3
            ' only.
            g2.DrawLine(New Pen(Color.Black, 2), PeakCol0_w, PeakRow0_h, PeakCol4_w, PeakRow0_h)
            ' Thin rules at 200 and 220 run from 700 to 980 between the heading, positive and
            ' negative rows.
            g2.DrawLine(New Pen(Color.Black), PeakCol0_w, PeakRow1_h, PeakCol4_w, PeakRow1_h)
            g2.DrawLine(New Pen(Color.Black), PeakCol0_w, PeakRow2_h, PeakCol4_w, PeakRow2_h)
            g2.DrawLine(New Pen(Color.Black, 2), PeakCol0_w, PeakRow3_h, PeakCol4_w, PeakRow3_h)
            ' No outer verticals are drawn at 700 or 980 here either, so the table's sides stay
            ' open.
            g2.DrawLine(New Pen(Color.Black), PeakCol1_w, PeakRow0_h, PeakCol1_w, PeakRow3_h)
            g2.DrawLine(New Pen(Color.Black), PeakCol2_w, PeakRow0_h, PeakCol2_w, PeakRow3_h)
            g2.DrawLine(New Pen(Color.Black), PeakCol3_w, PeakRow0_h, PeakCol3_w, PeakRow3_h)

            ' The balcony image goes at y 180 − 9 × 20 = 0 and is 132 high, so it fills 0–132
            ' above the peak table. At 292 wide from x 700 it reaches 992, inside the final
            ' width of 1030.
            Dim balconyImage As Image = My.Forms.Result_image.BalconyPictureBox.Image
            ' No blind image is drawn under option 2; the part II columns of the loads grid occupy
            ' 520–760, where option 1 places it.
            g2.DrawImage(balconyImage, PeakCol0_w, PeakRow0_h - 9 * PeakCell_h, BalconyPictureBox_w, BalconyPictureBox_h)
            ' The glass diagram goes at 180 + 4 × 20 = 260, the same 260–620 band as under
            ' option 1. Both layouts therefore line the diagram up with the glass table.
            Dim glassImage As Image = My.Forms.Result_image.GlassAbbrGPictureBox.Image
            g2.DrawImage(glassImage, PeakCol0_w, PeakRow0_h + 4 * PeakCell_h, GlassAbbrGPictureBox_w, GlassAbbrGPictureBox_h)
        End If

        '注記
        note_h = LoadsRow29_h + NoteTitle_h
        ' In both options the notes start at 1220 + 20 = 1240, because the loads table always
        ' reaches Row29. Headings sit at x 10 and note text sits 70 px further in, at 80, on
        ' 20 px lines.
        note_base_w = SubtitleLeft_w + NotePadding_w

        ' A heading shares the y of the first note in its group because note_line advances
        ' only after each indented line.
        note_line = 0
        g2.DrawString("計算方法", New Font(font_FontFamily, font_size_middle), Brushes.Black, note_base_w, note_h + note_line * NoteString_h)
        ' The notes print in the order 1, 0, 7, 9, 10, then 14, then 20 and 21 for option 2
        ' only, then 17, 18, 19, 27 and 28. The numbers are positions in WelbeRa.Notes, not
        ' the print order.
        g2.DrawString(WelbeRa.Notes(1), New Font(font_FontFamily, font_size_middle), Brushes.Black, note_base_w + NoteIndent_w, note_h + note_line * NoteString_h)
        note_line += 1
        ' Under both options Notes(0) falls at 1260, Notes(7) at 1280, Notes(9) at 1300 and
        ' Notes(10) at 1320.
        g2.DrawString(WelbeRa.Notes(0), New Font(font_FontFamily, font_size_middle), Brushes.Black, note_base_w + NoteIndent_w, note_h + note_line * NoteString_h)
        note_line += 1
        g2.DrawString(WelbeRa.Notes(7), New Font(font_FontFamily, font_size_middle), Brushes.Black, note_base_w + NoteIndent_w, note_h + note_line * NoteString_h)
        note_line += 1
        g2.DrawString(WelbeRa.Notes(9), New Font(font_FontFamily, font_size_middle), Brushes.Black, note_base_w + NoteIndent_w, note_h + note_line * NoteString_h)
        note_line += 1
        g2.DrawString(WelbeRa.Notes(10), New Font(font_FontFamily, font_size_middle), Brushes.Black, note_base_w + NoteIndent_w, note_h + note_line * NoteString_h)
        note_line += 1
        g2.DrawString("表の見方", New Font(font_FontFamily, font_size_middle), Brushes.Black, note_base_w, note_h + note_line * NoteString_h)
        g2.DrawString(WelbeRa.Notes(14), New Font(font_FontFamily, font_size_middle), Brushes.Black, note_base_w + NoteIndent_w, note_h + note_line * NoteString_h)
        note_line += 1
        ' Under option 1 ご注意 shares its line with Notes(17). Under option 2 it shares its line
        ' with Notes(20), and Notes(17) moves two lines down.
        g2.DrawString("ご注意", New Font(font_FontFamily, font_size_middle), Brushes.Black, note_base_w, note_h + note_line * NoteString_h)
        ' Option 2 puts Notes(20) at 1360 and Notes(21) at 1380 before the common notes, pushing
        ' each later line down 40 px.
        If WelbeRa.OptSelected_No = 2 Then
            ' Notes(20) shares the ご注意 line, y 1360, under option 2.
            g2.DrawString(WelbeRa.Notes(20), New Font(font_FontFamily, font_size_middle), Brushes.Black, note_base_w + NoteIndent_w, note_h + note_line * NoteString_h)
            note_line += 1
            g2.DrawString(WelbeRa.Notes(21), New Font(font_FontFamily, font_size_middle), Brushes.Black, note_base_w + NoteIndent_w, note_h + note_line * NoteString_h)
            note_line += 1
        End If

        ' Notes(17) lands at 1360 under option 1 and at 1400 under option 2.
        g2.DrawString(WelbeRa.Notes(17), New Font(font_FontFamily, font_size_middle), Brushes.Black, note_base_w + NoteIndent_w, note_h + note_line * NoteString_h)
        note_line += 1
        ' Notes(18) lands at 1380 under option 1 and at 1420 under option 2.
        g2.DrawString(WelbeRa.Notes(18), New Font(font_FontFamily, font_size_middle), Brushes.Black, note_base_w + NoteIndent_w, note_h + note_line * NoteString_h)
        note_line += 1
        ' Notes(19) lands at 1400 under option 1 and at 1440 under option 2.
        g2.DrawString(WelbeRa.Notes(19), New Font(font_FontFamily, font_size_middle), Brushes.Black, note_base_w + NoteIndent_w, note_h + note_line * NoteString_h)
        note_line += 1
        ' Notes(27) and Notes(28) are the last two lines, so Notes must hold entries up to index
        ' 28.
        g2.DrawString(WelbeRa.Notes(27), New Font(font_FontFamily, font_size_middle), Brushes.Black, note_base_w + NoteIndent_w, note_h + note_line * NoteString_h)
        note_line += 1
        ' Notes(28) ends at 1440 + 20 = 1460 under option 1, or 1480 + 20 = 1500 under option 2,
        ' the value endnote_h takes next.
        g2.DrawString(WelbeRa.Notes(28), New Font(font_FontFamily, font_size_middle), Brushes.Black, note_base_w + NoteIndent_w, note_h + note_line * NoteString_h)
        note_line += 1

        ' endnote_h is the y just below the last note line. Option 1 prints 11 lines, giving
        ' 1240 + 11 × 20 = 1460. Option 2 prints 13 lines, giving 1240 + 13 × 20 = 1500. Each
        ' note added or removed changes the box height by 20.
        endnote_h = note_h + note_line * NoteString_h

        ' The width is the fixed 1030 and does not follow the tables. The height is endnote_h,
        ' taken from the note count rather than from the bitmap. The bitmap drawn above keeps
        ' the size it was created with.
        AvailJudgePictureBox.Size = New System.Drawing.Size(CInt(AvailJudgePictureBoxWidth), CInt(endnote_h))

        ' The Graphics is released once drawing is done. The bitmap itself stays in use
        ' because the box holds it from the next line on.
        g2.Dispose()
        ' Assigning the bitmap is what makes the box show this sheet.
        Dim oldImage As Image = AvailJudgePictureBox.Image
        ' The new bitmap is assigned before the old image is disposed, so the box never holds a
        ' disposed image. On the first call oldImage is Nothing and nothing is released.
        AvailJudgePictureBox.Image = bm2
        ' Disposing the old image frees its GDI+ resources at once instead of leaving them until
        ' garbage collection, so repeated redraws do not keep earlier bitmaps alive.
        If oldImage IsNot Nothing Then oldImage.Dispose()

    End Sub

End Class
