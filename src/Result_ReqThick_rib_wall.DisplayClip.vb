' Draws the result sheet for a glass wind-pressure check into an off-screen bitmap and then shows
' it in ClipPictureBox. The sheet runs top to bottom: a title and input block, a glass-composition
' table with one row per index from 1 to ct, a second table for the same rows with design loads,
' thicknesses, allowable loads and rib widths, two images taken from Result_image, and notes from
' WelbeRa.Notes. All values come from WelbeRa or class fields. The method writes PicBox_W,
' PicBox_bottom, dispThickFlag and stringFormat1. The bitmap is sized from PicBox_W and
' PicBox_bottom before the method reassigns them, so the size it computes at the end applies on
' the next call.
Option Strict Off
Option Explicit On
Imports System.Math

Partial Public Class Result_ReqThick_rib_wall
    Inherits Form

    '結果の表示
    Private Sub Result_display_Clip()

        '画面表示デバイスの作成

        Dim bmp As New Bitmap(PicBox_W, PicBox_bottom)  '表示デバイスの作成
        ' The bitmap above takes PicBox_W and PicBox_bottom as they stand when the method starts.
        ' Both are reassigned further down, so the width 1110 and the height computed at the end
        ' only reach the bitmap on a later call. Both must already be positive, because the Bitmap
        ' constructor throws on a zero or negative size, and anything drawn past the bitmap's
        ' edges is clipped. All drawing goes through g into this bitmap, and nothing appears on
        ' screen until bmp replaces ClipPictureBox.Image at the end.
        Dim g As Graphics = Graphics.FromImage(bmp)     '表示デバイスからグラフィックデバイスの作成

        '領域を作成して背景色で塗りつぶす
        Dim RC As Region            'Rc:クリッピング領域
        ' The rectangle covers the whole bitmap at its starting size. A new 32-bit Bitmap starts
        ' fully transparent, so this fill gives every pixel an opaque white background before any
        ' text or line is drawn.
        Dim R As New Rectangle(0, 0, PicBox_W, PicBox_bottom)   '四角領域の作成
        RC = New Region(R)          'クリッピング領域の作成
        ' Color.FromArgb(255, 255, 255, 255) is opaque white. The brush and the region are used
        ' only for this single fill.
        Dim brs As Brush = New SolidBrush(Color.FromArgb(255, 255, 255, 255))
        g.FillRegion(brs, RC)       '表示デバイスを指定色で塗りつぶす
        brs.Dispose()
        ' Disposing the region and brush right away has no effect on the bitmap, because the fill
        ' has already been painted into its pixels.
        RC.Dispose()
        ' BlackPen, one pixel wide, draws every grid line of both tables and the thin lines of the
        ' top block. BoldPen, two pixels wide, draws only the three separators at Line_y1, Line_y4
        ' and Line_y12. Both pens are disposed once drawing ends.
        Dim BlackPen As New Pen(Color.Black)
        Dim BoldPen As New Pen(Color.Black, 2.0F)

        ' stringFormat1 is a class field. Centring it both ways makes every DrawString call that
        ' passes it treat the given point as the middle of the text, and the table cells are
        ' filled that way: each call passes the average of a cell's two edges. Calls without it,
        ' in the top block and the notes, put the text's top-left corner at the point. The centred
        ' setting stays on the field after this method returns.
        stringFormat1.Alignment = StringAlignment.Center
        stringFormat1.LineAlignment = StringAlignment.Center

        'グルーバル変数の初期設定（サイズ）
        Dim MojiHi1 As Single = 10      '文字の高さ1
        ' Font sizes in points: MojiHi1 (10) for ordinary text, MojiHi_G (8.5) only for the
        ' roughness name when Sodo_No is 1, and MojiHi_K2 (8) for the notes and the ×× markers.
        Dim MojiHi_G As Single = 8.5    '文字の高さ2
        Dim MojiHi_K2 As Single = 8     '文字の高さ3
        ' Every Font in the method is built from this family name. If the family is not installed,
        ' the Font constructor falls back to a default family, and the fixed column widths below
        ' may no longer fit the text.
        Dim Moji_st As String = "MS UI Gothic"  '文字のスタイル

        ' The superscript 2 of m² is a separate 7-point string, moved from the centre of its unit
        ' cell by KA2_x (4) to the right and KA2_y (3 pixels) up. The unit strings "[m  ]" and
        ' "[N/m  ]" contain two spaces to leave room for it. In the second table the horizontal
        ' shift is 3 * KA2_x = 12 pixels, because "[N/m  ]" is wider.
        Dim KUnderY As Single = 7       '単位の肩文字の高さ
        Dim KA2_x As Single = 4           '単位の肩文字の寄せ差x
        Dim KA2_y As Single = -3          '単位の肩文字の寄せ差y

        Dim SameLineHeight As Single = 20

        ' ClipPictureBox is resized to this width at the end. The second table's right edge
        ' Fuuatsu_x31 reaches 1020 and the lower image ends at x 1010 at most, so both fit inside
        ' 1110.
        PicBox_W = 1110      '表示面積の幅

        '計算出力
        Dim Position_x0 As Single = 10.0F      'ページの左先頭Ｘ座標
        ' Left margin and top of the sheet. Position_x1 to x3 are successive column steps for the
        ' top block: Col_x1 = 10 + 80 = 90 for the item names, Col_x2 = 90 + 200 = 290 for the
        ' values, and Col_x3 = 290 + 340 = 630 for the right end of its lines.
        Dim Position_upY As Single = 0.0F    'ページの先頭１行目のY座標
        Dim Position_x1 As Single = 80.0F
        Dim Position_x2 As Single = 200.0F
        Dim Position_x3 As Single = 340.0F

        ' Row pitch of the top block. Line_yN = Position_upY + N * 20, so Line_y1 = 20 and
        ' Line_y12 = 240.
        Dim Allheight As Single = 20.0F

        ' Text in the top block is drawn with its top-left corner at Line_yN + 5, which places it
        ' 5 pixels below the line above it inside a 20-pixel row. SamePage_up is an extra left
        ' offset for the first table and is zero here.
        Dim SamePage_down As Single = 5.0F
        Dim SamePage_up As Single = 0.0F

        'ガラス構成の表
        Dim Position1_y0 As Single = 20.0F     '表の上の余白
        ' First-table geometry. The table starts 20 pixels below Line_y12, at POS1_y0 = 260. Its
        ' three 20-pixel header bands end at POS1_y3 = 320. Each data row is Seigenkaikei_H1 = 50
        ' pixels tall, which leaves room for two stacked lines of text.
        Dim Position1_yH As Single = 20.0F     '項目行の高さ
        Dim Seigenkaikei_H1 As Single = 50.0F  '行の高さ
        Dim Position1_x0 As Single = 5.0F     'x座標
        Dim Position1_x0b As Single = 5.0F   'x座標

        '-Item
        Dim Position1_x1 As Single = 50.0F     'x座標
        ' Widths of the first table's left columns, each added to the previous edge. In order: #
        ' (50), floor (50), height above ground (60, dropped when the wind load is set directly),
        ' then glass width, height and area (50 each).
        Dim Position1_x2 As Single = 50.0F    'x座標
        Dim Position1_x3 As Single = 60.0F    'x座標
        Dim Position1_x4 As Single = 50.0F    'x座標
        Dim Position1_x5 As Single = 50.0F    'x座標
        Dim Position1_x6 As Single = 50.0F    'x座標

        ' Only the values assigned a few lines below are used for layout. These declarations are
        ' overwritten before any coordinate is computed.
        Dim Position1_x11 As Single = 70.0F   'H 1箇所
        Dim Position1_x12 As Single = 30.0F    'H 1箇所
        Dim Position1_x13 As Single = 70.0F    'H 1箇所
        Dim Position1_x14 As Single = 30.0F   'H 1箇所
        Dim Position1_x15 As Single = 70.0F    'H 1箇所
        Dim Position1_x16 As Single = 30.0F    'H 1箇所
        Dim Position1_x17 As Single = 70.0F    'H 1箇所
        Dim Position1_x18 As Single = 30.0F    'H 1箇所
        Dim Position1_x19 As Single = 70.0F    'H 1箇所
        Dim Position1_x20 As Single = 30.0F    'H 1箇所
        Dim Position1_x21 As Single = 70.0F    'H 1箇所
        Dim Position1_x22 As Single = 0.0F    'H 1箇所
        ' Composition sub-columns. Cells of 80 pixels for glass names alternate with cells of 40
        ' pixels for the gap text: four name cells and three gap cells. Together they run from
        ' POS1_x_6 = 320 to POS1_x_13 = 760.
        Position1_x11 = 80.0F   'H 1箇所
        Position1_x12 = 40.0F    'H 1箇所
        Position1_x13 = 80.0F    'H 1箇所
        Position1_x14 = 40.0F   'H 1箇所
        Position1_x15 = 80.0F    'H 1箇所
        Position1_x16 = 40.0F    'H 1箇所
        Position1_x17 = 80.0F    'H 1箇所
        ' These zero widths place POS1_x_14 to POS1_x_17 on POS1_x_13, so the rib column begins
        ' right where the composition block ends.
        Position1_x18 = 0.0F    'H 1箇所
        Position1_x19 = 0.0F    'H 1箇所
        Position1_x20 = 0.0F    'H 1箇所
        Position1_x21 = 0.0F    'H 1箇所

        ' Position1_x22 is the rib column's width. It is 50 only when Siji_No is 3, 4, 5 or 6, and
        ' 0 otherwise. With 0, the rib header and the rib values are still drawn, centred on
        ' POS1_x_17, and the right border POS1_x_18 falls on POS1_x_13.
        If WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Or WelbeRa.Siji_No = 6 Then
            Position1_x22 = 50
        End If

        '必要板厚の表
        Dim Position2_x0 As Single = 0.0F     'x座標
        ' Position2_x1 and Position2_x2 are used as vertical sizes, not x coordinates: a 20-pixel
        ' gap above the second table and the height of each of its four header bands.
        ' Seigenkaikei_H2 is that table's row height (20), so each of its data rows holds one line
        ' of text.
        Dim Position2_x1 As Single = 20.0F    '表の上の余白
        Dim Position2_x2 As Single = 20.0F    '項目行の高さ
        Dim Seigenkaikei_H2 As Single = 20.0F    '行の高さ
        Dim Position2_x4 As Single = 5.0F    'x座標
        Dim Position2_x5 As Single = 5.0F    'x座標
        ' Column widths of the second table, summed into Fuuatsu_x1 to x31. First come #, floor,
        ' glass width and glass height (50 each). Then each of up to three load groups has a
        ' design load (60), an allowable load (60), six thickness sub-cells (20, 10, 20, 20, 10,
        ' 20) and a rib width (50). The groups are the same width, so each starts 270 pixels after
        ' the one before: x4 = 210, x13 = 480, x22 = 750, x31 = 1020.
        Dim Position2_x6 As Single = 50.0F    'x座標
        Dim Position2_x7 As Single = 50.0F    'x座標
        Dim Position2_x8 As Single = 50.0F    'x座標
        Dim Position2_x9 As Single = 50.0F    'x座標
        Dim Position2_x10 As Single = 60.0F    'x座標
        ' In each group's six thickness sub-cells, the 10-pixel cells hold the "-" separators
        ' between thicknesses. The outdoor/indoor split falls after the third sub-cell, 50 pixels
        ' into the block; for the positive group that is x9 = 380.
        Dim Position2_x11 As Single = 60.0F    'x座標
        Dim Position2_x12 As Single = 20.0F    'x座標
        Dim Position2_x13 As Single = 10.0F    'x座標
        Dim Position2_x14 As Single = 20.0F    'x座標
        Dim Position2_x15 As Single = 20.0F    'x座標
        Dim Position2_x16 As Single = 10.0F    'x座標
        Dim Position2_x17 As Single = 20.0F    'x座標
        Dim Position2_x18 As Single = 50.0F    'x座標
        Dim Position2_x19 As Single = 60.0F    'x座標
        Dim Position2_x20 As Single = 60.0F    'x座標
        Dim Position2_x21 As Single = 20.0F    'x座標
        Dim Position2_x22 As Single = 10.0F    'x座標
        Dim Position2_x23 As Single = 20.0F    'x座標
        Dim Position2_x24 As Single = 20.0F    'x座標
        Dim Position2_x25 As Single = 10.0F    'x座標
        Dim Position2_x26 As Single = 20.0F    'x座標
        Dim Position2_x27 As Single = 50.0F    'x座標
        Dim Position2_x28 As Single = 60.0F    'x座標
        Dim Position2_x29 As Single = 60.0F    'x座標
        Dim Position2_x30 As Single = 20.0F    'x座標
        Dim Position2_x31 As Single = 10.0F    'x座標
        Dim Position2_x32 As Single = 20.0F    'x座標
        Dim Position2_x33 As Single = 20.0F    'x座標
        Dim Position2_x34 As Single = 10.0F    'x座標
        Dim Position2_x35 As Single = 20.0F    'x座標
        Dim Position2_x36 As Single = 50.0F    'x座標
        ' Horizontal gap between the first table's right edge POS1_x_18 and both images.
        Dim Position2_x37 As Single = 20.0F    '画像の開始位置の寄せ

        '画像のサイズ
        Dim WallPicS_W As Integer = 149
        Dim WallPicS_H As Integer = 148
        ' The image from WallPictureBox is drawn at SekijyoukaiS_W by SekijyoukaiS_H (210 x 148).
        ' The image from GlassAbbrWPictureBox is drawn at WindowEdgeS_W by WindowEdgeS_H (180 x
        ' 240). DrawImage scales each image to its box whatever the image's own size or
        ' proportions.
        Dim SekijyoukaiS_W As Integer = 210
        Dim SekijyoukaiS_H As Integer = 148
        Dim WindowEdgeS_W As Integer = 180
        Dim WindowEdgeS_H As Integer = 240

        '注意事項
        Dim Note_x0 As Single = 0.0F
        ' Notes start 20 pixels below the bottom of the second table, one line every C10shift (20)
        ' pixels. Section headings sit at the left margin, x 10. Note text is indented by
        ' Note_indent (70), to x 80.
        Dim Note_y0 As Single = 20.0F
        Dim C10shift As Single = 20.0F     '行間
        Dim Note_indent As Single = 70.0F

        '各行のY座標
        Dim Line_y1 As Single = Position_upY + 1 * Allheight
        ' Lines of the top block, from Line_y1 = 20 to Line_y12 = 240 in steps of 20. A row's
        ' label and value are drawn just below its line, so the text of row N lies between Line_yN
        ' and Line_y(N+1).
        Dim Line_y2 As Single = Position_upY + 2 * Allheight
        Dim Line_y3 As Single = Position_upY + 3 * Allheight
        Dim Line_y4 As Single = Position_upY + 4 * Allheight
        Dim Line_y5 As Single = Position_upY + 5 * Allheight
        Dim Line_y6 As Single = Position_upY + 6 * Allheight
        Dim Line_y7 As Single = Position_upY + 7 * Allheight
        Dim Line_y8 As Single = Position_upY + 8 * Allheight
        Dim Line_y9 As Single = Position_upY + 9 * Allheight
        Dim Line_y10 As Single = Position_upY + 10 * Allheight
        Dim Line_y11 As Single = Position_upY + 11 * Allheight
        Dim Line_y12 As Single = Position_upY + 12 * Allheight
        ' Edges of the top block with the fixed offsets above: 90, 290 and 630.
        Dim Col_x1 As Single = Position_x0 + Position_x1
        Dim Col_x2 As Single = Col_x1 + Position_x2
        Dim Col_x3 As Single = Col_x2 + Position_x3

        'タイトル
        g.DrawString("板ガラスの耐風圧検討" + WelbeRa.Bldg_name, New Font(Moji_st, MojiHi1), Brushes.Black, Position_x0, Position_upY + SamePage_down)

        '項目名
        g.DrawString("検討部位", New Font(Moji_st, MojiHi1), Brushes.Black, Position_x0, Line_y1 + SamePage_down)
        ' The labels for rows 1 to 3 sit at the left margin, with their values at Col_x1. Row 4's
        ' "設計荷重" is the only left-margin label for rows 4 to 11. The sub-labels for those rows sit
        ' at Col_x1 and their values at Col_x2, so the left cell reads as one merged cell.
        g.DrawString("支持方法", New Font(Moji_st, MojiHi1), Brushes.Black, Position_x0, Line_y2 + SamePage_down)
        g.DrawString("計算内容", New Font(Moji_st, MojiHi1), Brushes.Black, Position_x0, Line_y3 + SamePage_down)
        g.DrawString("設計荷重", New Font(Moji_st, MojiHi1), Brushes.Black, Position_x0, Line_y4 + SamePage_down)
        g.DrawString("建設予定地", New Font(Moji_st, MojiHi1), Brushes.Black, Col_x1, Line_y4 + SamePage_down)
        g.DrawString("基準風速", New Font(Moji_st, MojiHi1), Brushes.Black, Col_x1, Line_y5 + SamePage_down)
        g.DrawString("建物の型", New Font(Moji_st, MojiHi1), Brushes.Black, Col_x1, Line_y6 + SamePage_down)
        g.DrawString("建物の高さと軒の高さとの平均H", New Font(Moji_st, MojiHi1), Brushes.Black, Col_x1, Line_y7 + SamePage_down)
        g.DrawString("建物の短辺長さb", New Font(Moji_st, MojiHi1), Brushes.Black, Col_x1, Line_y8 + SamePage_down)
        g.DrawString("隅角部のコーナーからの幅a'", New Font(Moji_st, MojiHi1), Brushes.Black, Col_x1, Line_y9 + SamePage_down)
        g.DrawString("地表面粗度区分", New Font(Moji_st, MojiHi1), Brushes.Black, Col_x1, Line_y10 + SamePage_down)
        g.DrawString("再現期間", New Font(Moji_st, MojiHi1), Brushes.Black, Col_x1, Line_y11 + SamePage_down)

        '隅角部のコーナーからの幅ａ'
        Dim aa_d As Single = 2 * WelbeRa.Hi
        If WelbeRa.Haba < aa_d Then
            aa_d = WelbeRa.Haba
        End If
        ' The displayed value is a tenth of a', so the 24 above is passed to Format as 2.4; the
        ' rounding and digits come from WelbeRa.Format1.
        Dim disp_aa_d As String = Format(aa_d * 0.1, WelbeRa.Format1)
        ' Hi and Haba use WelbeRa.Format2, a different pattern from the one used for a', so these
        ' numbers can show a different number of digits from a'.
        Dim disp_Hi As String = Format(WelbeRa.Hi, WelbeRa.Format2)
        Dim disp_Haba As String = Format(WelbeRa.Haba, WelbeRa.Format2)

        '１.検討部位
        g.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(Moji_st, MojiHi1), Brushes.Black, Col_x1, Line_y1 + SamePage_down)
        '２.支持方法
        g.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(Moji_st, MojiHi1), Brushes.Black, Col_x1, Line_y2 + SamePage_down)
        '3．計算内容
        g.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(Moji_st, MojiHi1), Brushes.Black, Col_x1, Line_y3 + SamePage_down)

        ' With Wind_load_set_Flag False, the load inputs are listed in rows 4 to 11. With it True,
        ' each of those rows shows "-" instead.
        If WelbeRa.Wind_load_set_Flag = False Then
            '建設予定地
            If WelbeRa.V0_set_Flag = True Then
                ' The site is shown only when V0_set_Flag is True, and "-" otherwise. V0 itself is
                ' printed on the next row in both cases.
                g.DrawString(WelbeRa.disp_pref + " " + WelbeRa.disp_city, New Font(Moji_st, MojiHi1), Brushes.Black, Col_x2, Line_y4 + SamePage_down)
            Else
                g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, Col_x2, Line_y4 + SamePage_down)
            End If
            '基準風速
            g.DrawString(CStr(WelbeRa.V0) + "  [m/sec]", New Font(Moji_st, MojiHi1), Brushes.Black, Col_x2, Line_y5 + SamePage_down)
            '建物の型
            g.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(Moji_st, MojiHi1), Brushes.Black, Col_x2, Line_y6 + SamePage_down)
            '建物の高さと軒の高さとの平均H
            g.DrawString(disp_Hi + "  [m]", New Font(Moji_st, MojiHi1), Brushes.Black, Col_x2, Line_y7 + SamePage_down)
            '建物の短辺長さｂ
            g.DrawString(disp_Haba + "  [m]", New Font(Moji_st, MojiHi1), Brushes.Black, Col_x2, Line_y8 + SamePage_down)
            '隅角部のコーナーからの幅ａ'
            g.DrawString(disp_aa_d + "  [m]", New Font(Moji_st, MojiHi1), Brushes.Black, Col_x2, Line_y9 + SamePage_down)
            '地表面粗度区分
            If WelbeRa.Sodo_No = 1 Then
                ' Only when Sodo_No is 1 is the roughness name drawn in the smaller MojiHi_G font;
                ' every other index uses MojiHi1. The name is read as Sodo_Name(Sodo_No), so
                ' Sodo_No must be a valid index of that array, as must Tmono_No, Siji_No, Cal_No
                ' and OptSelected_No for their arrays above.
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(Moji_st, MojiHi_G), Brushes.Black, Col_x2, Line_y10 + SamePage_down)
            Else
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(Moji_st, MojiHi1), Brushes.Black, Col_x2, Line_y10 + SamePage_down)
            End If
            '再現期間
            If WelbeRa.RepPer_Flag = True Then
                ' With RepPer_Flag True, the return period text comes from Sai_Name at Sai_No.
                ' Otherwise sai_dir is converted with CStr and shown as is.
                g.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(Moji_st, MojiHi1), Brushes.Black, Col_x2, Line_y11 + SamePage_down)
            Else
                g.DrawString(CStr(WelbeRa.sai_dir), New Font(Moji_st, MojiHi1), Brushes.Black, Col_x2, Line_y11 + SamePage_down)
            End If

        ElseIf WelbeRa.Wind_load_set_Flag = True Then
            ' Eight dashes, one for each of rows 4 to 11, keep the block's shape when the wind
            ' load is given directly.
            g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, Col_x2, Line_y4 + SamePage_down)
            g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, Col_x2, Line_y5 + SamePage_down)
            g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, Col_x2, Line_y6 + SamePage_down)
            g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, Col_x2, Line_y7 + SamePage_down)
            g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, Col_x2, Line_y8 + SamePage_down)
            g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, Col_x2, Line_y9 + SamePage_down)
            g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, Col_x2, Line_y10 + SamePage_down)
            g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, Col_x2, Line_y11 + SamePage_down)
        End If

        '水平の線を引く
        g.DrawLine(BoldPen, Position_x0, Line_y1, Col_x3, Line_y1)
        ' The lines at Line_y2 and Line_y3 run across the full width, like the bold lines at
        ' Line_y1 and Line_y4, and divide rows 1 to 3.
        g.DrawLine(BlackPen, Position_x0, Line_y2, Col_x3, Line_y2)
        g.DrawLine(BlackPen, Position_x0, Line_y3, Col_x3, Line_y3)
        g.DrawLine(BoldPen, Position_x0, Line_y4, Col_x3, Line_y4)
        ' The lines for rows 5 to 11 start at Col_x1 rather than at the left margin. This leaves
        ' the "設計荷重" cell undivided down to the bold line at Line_y12.
        g.DrawLine(BlackPen, Col_x1, Line_y5, Col_x3, Line_y5)
        g.DrawLine(BlackPen, Col_x1, Line_y6, Col_x3, Line_y6)
        g.DrawLine(BlackPen, Col_x1, Line_y7, Col_x3, Line_y7)
        g.DrawLine(BlackPen, Col_x1, Line_y8, Col_x3, Line_y8)
        g.DrawLine(BlackPen, Col_x1, Line_y9, Col_x3, Line_y9)
        g.DrawLine(BlackPen, Col_x1, Line_y10, Col_x3, Line_y10)
        g.DrawLine(BlackPen, Col_x1, Line_y11, Col_x3, Line_y11)
        g.DrawLine(BoldPen, Position_x0, Line_y12, Col_x3, Line_y12)

        'ガラス構成の表
        Dim POS1_y0 As Single = Line_y12 + Position1_y0
        ' Header band edges of the first table: POS1_y0 = 260, POS1_y1 = 280, POS1_y2 = 300,
        ' POS1_y3 = 320. Data rows start at POS1_y3.
        Dim POS1_y1 As Single = POS1_y0 + 1 * Position1_yH
        Dim POS1_y2 As Single = POS1_y0 + 2 * Position1_yH
        Dim POS1_y3 As Single = POS1_y0 + 3 * Position1_yH
        ' Column edges, each added to the previous one. With Wind_load_set_Flag False: x_0 = 10,
        ' x_1 = 60, x_2 = 110, x_3 = 170, x_4 = 220, x_5 = 270, x_6 = 320, then 400, 440, 520,
        ' 560, 640, 680, and x_13 = 760. x_14 to x_17 also equal 760, and x_18 is 810 or 760.
        Dim POS1_x_0 As Single = Position_x0 + SamePage_up
        Dim POS1_x_1 As Single = POS1_x_0 + Position1_x1
        Dim POS1_x_2 As Single = POS1_x_1 + Position1_x2
        Dim POS1_x_3 As Single
        ' When the wind load is set directly, the height-above-ground column gets zero width
        ' because x_3 is set equal to x_2. Every later edge moves 60 pixels left, so x_6 becomes
        ' 260 and x_13 becomes 700. That column's header and values are then not drawn, and its
        ' border line falls on x_2's.
        If WelbeRa.Wind_load_set_Flag = False Then
            POS1_x_3 = POS1_x_2 + Position1_x3
        Else
            POS1_x_3 = POS1_x_2
        End If
        Dim POS1_x_4 As Single = POS1_x_3 + Position1_x4
        Dim POS1_x_5 As Single = POS1_x_4 + Position1_x5
        Dim POS1_x_6 As Single = POS1_x_5 + Position1_x6
        Dim POS1_x_7 As Single = POS1_x_6 + Position1_x11
        Dim POS1_x_8 As Single = POS1_x_7 + Position1_x12
        Dim POS1_x_9 As Single = POS1_x_8 + Position1_x13
        Dim POS1_x_10 As Single = POS1_x_9 + Position1_x14
        Dim POS1_x_11 As Single = POS1_x_10 + Position1_x15
        Dim POS1_x_12 As Single = POS1_x_11 + Position1_x16
        Dim POS1_x_13 As Single = POS1_x_12 + Position1_x17
        Dim POS1_x_14 As Single = POS1_x_13 + Position1_x18
        Dim POS1_x_15 As Single = POS1_x_14 + Position1_x19
        Dim POS1_x_16 As Single = POS1_x_15 + Position1_x20
        Dim POS1_x_17 As Single = POS1_x_16 + Position1_x21
        ' Right edge of the rib column. It equals x_17 unless Siji_No is 3 to 6.
        Dim POS1_x_18 As Single = POS1_x_17 + Position1_x22

        '表のタイトルを書く
        g.DrawString("＃", New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_0 + POS1_x_1) / 2, (POS1_y0 + POS1_y3) / 2, stringFormat1)
        ' The second column's title is "階数" when the wind load is not set directly; the height
        ' header is then split over three bands beside it, with its unit in the last band. When
        ' the wind load is set directly, the title reads "層" and no height header is drawn.
        If WelbeRa.Wind_load_set_Flag = False Then
            g.DrawString("階数", New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_1 + POS1_x_2) / 2, (POS1_y0 + POS1_y3) / 2, stringFormat1)
            g.DrawString("地盤面か", New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_2 + POS1_x_3) / 2, (POS1_y0 + POS1_y1) / 2, stringFormat1)
            g.DrawString("らの高さ", New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_2 + POS1_x_3) / 2, (POS1_y1 + POS1_y2) / 2, stringFormat1)
            g.DrawString("[m]", New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_2 + POS1_x_3) / 2, (POS1_y2 + POS1_y3) / 2, stringFormat1)
        Else
            g.DrawString("層", New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_1 + POS1_x_2) / 2, (POS1_y0 + POS1_y3) / 2, stringFormat1)
        End If

        'ガラス寸法
        g.DrawString("ガラス寸法", New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_3 + POS1_x_6) / 2, (POS1_y0 + POS1_y1) / 2, stringFormat1)
        g.DrawString("幅", New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_3 + POS1_x_4) / 2, (POS1_y1 + POS1_y2) / 2, stringFormat1)
        g.DrawString("高さ", New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_4 + POS1_x_5) / 2, (POS1_y1 + POS1_y2) / 2, stringFormat1)
        g.DrawString("面積", New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_5 + POS1_x_6) / 2, (POS1_y1 + POS1_y2) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_3 + POS1_x_4) / 2, (POS1_y2 + POS1_y3) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_4 + POS1_x_5) / 2, (POS1_y2 + POS1_y3) / 2, stringFormat1)
        ' The two spaces inside "[m  ]" make room for the 2 drawn on the next line, 4 pixels right
        ' of and 3 pixels above the cell centre, in a 7-point font.
        g.DrawString("[m  ]", New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_5 + POS1_x_6) / 2, (POS1_y2 + POS1_y3) / 2, stringFormat1)
        g.DrawString("2", New Font(Moji_st, KUnderY), Brushes.Black, (POS1_x_5 + POS1_x_6) / 2 + KA2_x, (POS1_y2 + POS1_y3) / 2 + KA2_y, stringFormat1)

        'ガラス構成
        g.DrawString("ガラス構成", New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_6 + POS1_x_13) / 2, (POS1_y0 + POS1_y1) / 2, stringFormat1)
        g.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_6 + POS1_x_13) / 2, (POS1_y1 + POS1_y2) / 2, stringFormat1)
        g.DrawString("室外側", New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_6 + POS1_x_9) / 2, (POS1_y2 + POS1_y3) / 2, stringFormat1)
        g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_9 + POS1_x_10) / 2, (POS1_y2 + POS1_y3) / 2, stringFormat1)
        g.DrawString("室内側", New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_10 + POS1_x_13) / 2, (POS1_y2 + POS1_y3) / 2, stringFormat1)
        'リブ種別
        g.DrawString("リブ", New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_17 + POS1_x_18) / 2, (POS1_y0 + POS1_y1) / 2, stringFormat1)
        g.DrawString("タイプ", New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_17 + POS1_x_18) / 2, (POS1_y1 + POS1_y2) / 2, stringFormat1)
        g.DrawString("[ミリ]", New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_17 + POS1_x_18) / 2, (POS1_y2 + POS1_y3) / 2, stringFormat1)

        '水平線を引く
        g.DrawLine(BlackPen, POS1_x_1, POS1_y0, POS1_x_18, POS1_y0)
        g.DrawLine(BlackPen, POS1_x_3, POS1_y1, POS1_x_6, POS1_y1)
        g.DrawLine(BlackPen, POS1_x_6, POS1_y2, POS1_x_17, POS1_y2)
        g.DrawLine(BlackPen, POS1_x_1, POS1_y3, POS1_x_18, POS1_y3)

        ' These are declared outside the loops so that values set inside the loops survive them.
        ' Fuuatsu_height and Fuuatsu_bottom carry the last row's bottom edge out of their loops. A
        ' Single local starts at 0, so if a loop runs no times that value stays 0.
        Dim Fuuatsu_height As Single
        Dim Fuuatsu_y0 As Single
        Dim Fuuatsu_y1 As Single
        Dim Fuuatsu_y2 As Single
        Dim Fuuatsu_y3 As Single
        Dim Fuuatsu_y4 As Single
        Dim Fuuatsu_x0 As Single
        Dim Fuuatsu_x1 As Single
        Dim Fuuatsu_x2 As Single
        Dim Fuuatsu_x3 As Single
        Dim Fuuatsu_x4 As Single
        Dim Fuuatsu_x5 As Single
        Dim Fuuatsu_x6 As Single
        Dim Fuuatsu_x7 As Single
        Dim Fuuatsu_x8 As Single
        Dim Fuuatsu_x9 As Single
        Dim Fuuatsu_x10 As Single
        Dim Fuuatsu_x11 As Single
        Dim Fuuatsu_x12 As Single
        Dim Fuuatsu_x13 As Single
        Dim Fuuatsu_x14 As Single
        Dim Fuuatsu_x15 As Single
        Dim Fuuatsu_x16 As Single
        Dim Fuuatsu_x17 As Single
        Dim Fuuatsu_x18 As Single
        Dim Fuuatsu_x19 As Single
        Dim Fuuatsu_x20 As Single
        Dim Fuuatsu_x21 As Single
        Dim Fuuatsu_x22 As Single
        Dim Fuuatsu_x23 As Single
        Dim Fuuatsu_x24 As Single
        Dim Fuuatsu_x25 As Single
        Dim Fuuatsu_x26 As Single
        Dim Fuuatsu_x27 As Single
        Dim Fuuatsu_x28 As Single
        Dim Fuuatsu_x29 As Single
        Dim Fuuatsu_x30 As Single
        Dim Fuuatsu_x31 As Single
        Dim Fuuatsu_bottom As Single
        Dim Image_x As Single
        ' Both images are only borrowed from Result_image for drawing; this method does not
        ' dispose them.
        Dim ClipPic As Image
        Dim ClipPic2 As Image
        Dim tate_height As Single
        Dim yoko_height As Single
        ' Counts the note lines already drawn. Each note's y is tate_height + NoteNox * C10shift.
        Dim NoteNox As Integer

        ' One pass per index from 1 to ct. Row i is drawn between POS1_y3 + (i - 1) * 50 and
        ' POS1_y3 + i * 50, so row 1 spans 320 to 370 with its centre at 345. The # cell shows the
        ' loop index itself. Every WelbeRa array read in the loop must have an entry at index i.
        For i = 1 To ct
            '階数の列
            g.DrawString(CStr(i), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_0 + POS1_x_1) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1) / 2, stringFormat1)
            ' The floor column shows dispW_kaisuu(i) converted with CStr. The glass-size cells
            ' further down show the strings at dispW_K_G_size(i, 0), (i, 1) and (i, 2) for width,
            ' height and area.
            g.DrawString(CStr(WelbeRa.dispW_kaisuu(i)), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_1 + POS1_x_2) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1) / 2, stringFormat1)

            ' The height value is drawn only when its column has width. With the wind load set
            ' directly, its centre would be x_2 = x_3, which is the floor column's border.
            If WelbeRa.Wind_load_set_Flag = False Then
                '地盤面からの高さの列
                g.DrawString(CStr(WelbeRa.dispW_Grnd_GlsTop_h(i)), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_2 + POS1_x_3) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1) / 2, stringFormat1)
            End If

            'ガラス寸法の幅の列
            g.DrawString(WelbeRa.dispW_K_G_size(i, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_3 + POS1_x_4) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1) / 2, stringFormat1)
            'ガラス寸法の高さの列
            g.DrawString(WelbeRa.dispW_K_G_size(i, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_4 + POS1_x_5) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1) / 2, stringFormat1)
            'ガラス寸法の面積の列
            g.DrawString(WelbeRa.dispW_K_G_size(i, 2), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_5 + POS1_x_6) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1) / 2, stringFormat1)

            ' disp_Num_glass(i) decides how many glass-name entries and gap texts are placed. With
            ' 0, only entry 0 is drawn. With 1, entries 0 and 1 are drawn with gap 0. With 2,
            ' entries 0 to 2 with gaps 0 and 1. With 3, entries 0 to 3 with gaps 0 to 2. Any other
            ' value leaves the composition cells empty. The centres given in the comments below
            ' assume the height column is present; otherwise each is 60 pixels less.
            If WelbeRa.disp_Num_glass(i) = 0 Then
                '室外側ガラス名の列
                g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_6 + POS1_x_7) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                ' Each glass name is two stacked strings. Entry (i, n, 0) sits above the row
                ' centre by H1 / 3: for row 1, (320 + 370 - 33.3) / 2 ≈ 328.3. Entry (i, n, 1)
                ' sits on the row centre, 345. Gap text is drawn only on the upper line.
                g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_6 + POS1_x_7) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - 0 * Seigenkaikei_H1) / 2, stringFormat1)
            End If

            '対象：1枚ガラスの場合
            If WelbeRa.disp_Num_glass(i) = 1 Then
                ' With one gap whose text is "A" or "L", entry 0 goes in the first outdoor cell
                ' (centre 360), the gap text in the "-" cell between the halves (540), and entry 1
                ' in the first indoor cell (600). Any other gap text keeps all three in the
                ' outdoor half: entry 0 at 360, the gap at 420 and entry 1 at 480.
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Or WelbeRa.dispW_G_G_gap(i, 0) = "L" Then
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_6 + POS1_x_7) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_6 + POS1_x_7) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - 0 * Seigenkaikei_H1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_9 + POS1_x_10) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_10 + POS1_x_11) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_10 + POS1_x_11) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - 0 * Seigenkaikei_H1) / 2, stringFormat1)
                Else
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_6 + POS1_x_7) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_6 + POS1_x_7) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - 0 * Seigenkaikei_H1) / 2, stringFormat1)
                    ' In this packed layout the gap text sits in the 40-pixel cell from x_7 to
                    ' x_8, between the two names.
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_7 + POS1_x_8) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_8 + POS1_x_9) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_8 + POS1_x_9) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - 0 * Seigenkaikei_H1) / 2, stringFormat1)
                End If
            End If

            '対象：2枚ガラスの場合
            If WelbeRa.disp_Num_glass(i) = 2 Then
                ' With two gaps, either gap 0 = "A" (tested alone) or the pair "L" then "V" gives
                ' the same layout. Entry 0 goes outdoors at 360, gap 0 in the middle cell at 540,
                ' then entry 1 at 600, gap 1 at 660 and entry 2 at 720 on the indoor side. Any
                ' other pair packs entries 0 and 1 with gap 0 outdoors (360, 420, 480), puts gap 1
                ' in the middle cell (540) and entry 2 at 600.
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_6 + POS1_x_7) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_6 + POS1_x_7) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - 0 * Seigenkaikei_H1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_9 + POS1_x_10) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_10 + POS1_x_11) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_10 + POS1_x_11) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - 0 * Seigenkaikei_H1) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_11 + POS1_x_12) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_12 + POS1_x_13) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_12 + POS1_x_13) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - 0 * Seigenkaikei_H1) / 2, stringFormat1)
                Else
                    ' And evaluates both comparisons, and this branch needs gap 0 to be "L" and
                    ' gap 1 to be "V" together. "L" followed by any other second gap takes the
                    ' packed layout below.
                    If WelbeRa.dispW_G_G_gap(i, 0) = "L" And WelbeRa.dispW_G_G_gap(i, 1) = "V" Then
                        g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_6 + POS1_x_7) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_6 + POS1_x_7) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - 0 * Seigenkaikei_H1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_9 + POS1_x_10) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_10 + POS1_x_11) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_10 + POS1_x_11) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - 0 * Seigenkaikei_H1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_11 + POS1_x_12) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_12 + POS1_x_13) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_12 + POS1_x_13) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - 0 * Seigenkaikei_H1) / 2, stringFormat1)
                    Else
                        g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_6 + POS1_x_7) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_6 + POS1_x_7) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - 0 * Seigenkaikei_H1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_7 + POS1_x_8) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_8 + POS1_x_9) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_8 + POS1_x_9) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - 0 * Seigenkaikei_H1) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_9 + POS1_x_10) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_10 + POS1_x_11) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_10 + POS1_x_11) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - 0 * Seigenkaikei_H1) / 2, stringFormat1)
                    End If
                End If
            End If

            ' With three gaps every cell of the composition block is used, left to right: entry 0,
            ' gap 0, entry 1, gap 1 (in the middle cell), entry 2, gap 2, entry 3. Their centres
            ' are 360, 420, 480, 540, 600, 660 and 720.
            If WelbeRa.disp_Num_glass(i) = 3 Then
                g.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_6 + POS1_x_7) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_6 + POS1_x_7) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - 0 * Seigenkaikei_H1) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_7 + POS1_x_8) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_8 + POS1_x_9) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_8 + POS1_x_9) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - 0 * Seigenkaikei_H1) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_9 + POS1_x_10) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_10 + POS1_x_11) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_10 + POS1_x_11) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - 0 * Seigenkaikei_H1) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_11 + POS1_x_12) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_12 + POS1_x_13) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
                ' After the composition cells, the rib column gets dispR_STFN_Type(i) on the upper
                ' line and dispR_STFN_Thick(i) on a lower line, H1 / 3 below the row centre: 361.7
                ' for row 1. A horizontal line then closes the row from x_1 to x_18.
                g.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_12 + POS1_x_13) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - 0 * Seigenkaikei_H1) / 2, stringFormat1)
            End If

            'リブ種別の列
            g.DrawString(WelbeRa.dispR_STFN_Type(i), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_17 + POS1_x_18) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 - Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)
            'リブ厚さの列
            g.DrawString(CStr(WelbeRa.dispR_STFN_Thick(i)), New Font(Moji_st, MojiHi1), Brushes.Black, (POS1_x_17 + POS1_x_18) / 2, (POS1_y3 + (i - 1) * Seigenkaikei_H1 + POS1_y3 + i * Seigenkaikei_H1 + Seigenkaikei_H1 * (2 / 3)) / 2, stringFormat1)

            '水平線を書く
            g.DrawLine(BlackPen, POS1_x_1, POS1_y3 + i * Seigenkaikei_H1, POS1_x_18, POS1_y3 + i * Seigenkaikei_H1)

            ' This is overwritten on every pass, so after the loop it holds the bottom of row ct,
            ' POS1_y3 + ct * 50: 470 for ct = 3. The vertical lines below and the start of the
            ' second table both use it.
            Fuuatsu_height = POS1_y3 + i * Seigenkaikei_H1

        Next i

        '縦線を書く
        g.DrawLine(BlackPen, POS1_x_1, POS1_y0, POS1_x_1, Fuuatsu_height)
        ' Vertical lines run from the top of the header, or from POS1_y1 or POS1_y2 for
        ' sub-columns, down to the last row's bottom. Only x_4 and x_5 start at POS1_y1, below the
        ' ガラス寸法 title that spans them in the top band. x_9 and x_10 start at POS1_y2 and frame the
        ' middle cell under the composition titles.
        g.DrawLine(BlackPen, POS1_x_2, POS1_y0, POS1_x_2, Fuuatsu_height)
        g.DrawLine(BlackPen, POS1_x_3, POS1_y0, POS1_x_3, Fuuatsu_height)
        g.DrawLine(BlackPen, POS1_x_4, POS1_y1, POS1_x_4, Fuuatsu_height)
        g.DrawLine(BlackPen, POS1_x_5, POS1_y1, POS1_x_5, Fuuatsu_height)
        g.DrawLine(BlackPen, POS1_x_6, POS1_y0, POS1_x_6, Fuuatsu_height)
        g.DrawLine(BlackPen, POS1_x_9, POS1_y2, POS1_x_9, Fuuatsu_height)
        ' No lines are drawn at x_7, x_8, x_11 or x_12, so the names and gap texts in each half
        ' share one undivided cell.
        g.DrawLine(BlackPen, POS1_x_10, POS1_y2, POS1_x_10, Fuuatsu_height)
        g.DrawLine(BlackPen, POS1_x_13, POS1_y0, POS1_x_13, Fuuatsu_height)
        ' x_14 and x_18 close the rib column. With the fixed widths, x_14 equals x_13, and x_18
        ' equals them as well unless Siji_No is 3 to 6.
        g.DrawLine(BlackPen, POS1_x_14, POS1_y0, POS1_x_14, Fuuatsu_height)
        g.DrawLine(BlackPen, POS1_x_18, POS1_y0, POS1_x_18, Fuuatsu_height)

        '論理的選択
        If Fuuatsu_height < 500 Then
            Fuuatsu_height = 500
        End If

        '必要板厚の表
        Fuuatsu_y0 = Fuuatsu_height + Position2_x1
        Fuuatsu_y1 = Fuuatsu_y0 + 1 * Position2_x2
        Fuuatsu_y2 = Fuuatsu_y0 + 2 * Position2_x2
        Fuuatsu_y3 = Fuuatsu_y0 + 3 * Position2_x2
        Fuuatsu_y4 = Fuuatsu_y0 + 4 * Position2_x2
        ' Column edges from the widths above: x0 = 10, x1 = 60, x2 = 110, x3 = 160, x4 = 210. The
        ' positive group then runs 270, 330, 350, 360, 380, 400, 410, 430, 480 (x5 to x13), and
        ' the two further groups follow at the same spacing up to x31 = 1020.
        Fuuatsu_x0 = Position_x0 + Position2_x0
        Fuuatsu_x1 = Fuuatsu_x0 + Position2_x6
        Fuuatsu_x2 = Fuuatsu_x1 + Position2_x7
        Fuuatsu_x3 = Fuuatsu_x2 + Position2_x8
        Fuuatsu_x4 = Fuuatsu_x3 + Position2_x9
        Fuuatsu_x5 = Fuuatsu_x4 + Position2_x10
        Fuuatsu_x6 = Fuuatsu_x5 + Position2_x11
        Fuuatsu_x7 = Fuuatsu_x6 + Position2_x12
        Fuuatsu_x8 = Fuuatsu_x7 + Position2_x13
        Fuuatsu_x9 = Fuuatsu_x8 + Position2_x14
        Fuuatsu_x10 = Fuuatsu_x9 + Position2_x15
        Fuuatsu_x11 = Fuuatsu_x10 + Position2_x16
        Fuuatsu_x12 = Fuuatsu_x11 + Position2_x17
        Fuuatsu_x13 = Fuuatsu_x12 + Position2_x18
        Fuuatsu_x14 = Fuuatsu_x13 + Position2_x19
        Fuuatsu_x15 = Fuuatsu_x14 + Position2_x20
        Fuuatsu_x16 = Fuuatsu_x15 + Position2_x21
        Fuuatsu_x17 = Fuuatsu_x16 + Position2_x22
        Fuuatsu_x18 = Fuuatsu_x17 + Position2_x23
        Fuuatsu_x19 = Fuuatsu_x18 + Position2_x24
        Fuuatsu_x20 = Fuuatsu_x19 + Position2_x25
        Fuuatsu_x21 = Fuuatsu_x20 + Position2_x26
        Fuuatsu_x22 = Fuuatsu_x21 + Position2_x27
        Fuuatsu_x23 = Fuuatsu_x22 + Position2_x28
        Fuuatsu_x24 = Fuuatsu_x23 + Position2_x29
        Fuuatsu_x25 = Fuuatsu_x24 + Position2_x30
        Fuuatsu_x26 = Fuuatsu_x25 + Position2_x31
        Fuuatsu_x27 = Fuuatsu_x26 + Position2_x32
        Fuuatsu_x28 = Fuuatsu_x27 + Position2_x33
        Fuuatsu_x29 = Fuuatsu_x28 + Position2_x34
        Fuuatsu_x30 = Fuuatsu_x29 + Position2_x35
        Fuuatsu_x31 = Fuuatsu_x30 + Position2_x36

        ' When the wind load is set directly, only one load group is shown, so every edge from x14
        ' to x31 moves to x13 (480). The header lines and vertical lines that still use those
        ' edges then have zero length or lie on x13, and the table's right edge becomes 480.
        If WelbeRa.Wind_load_set_Flag = True Then
            Fuuatsu_x14 = Fuuatsu_x13
            Fuuatsu_x15 = Fuuatsu_x13
            Fuuatsu_x16 = Fuuatsu_x13
            Fuuatsu_x17 = Fuuatsu_x13
            Fuuatsu_x18 = Fuuatsu_x13
            Fuuatsu_x19 = Fuuatsu_x13
            Fuuatsu_x20 = Fuuatsu_x13
            Fuuatsu_x21 = Fuuatsu_x13
            Fuuatsu_x22 = Fuuatsu_x13
            Fuuatsu_x23 = Fuuatsu_x13
            Fuuatsu_x24 = Fuuatsu_x13
            Fuuatsu_x25 = Fuuatsu_x13
            Fuuatsu_x26 = Fuuatsu_x13
            Fuuatsu_x27 = Fuuatsu_x13
            Fuuatsu_x28 = Fuuatsu_x13
            Fuuatsu_x29 = Fuuatsu_x13
            Fuuatsu_x30 = Fuuatsu_x13
            Fuuatsu_x31 = Fuuatsu_x13
        End If

        ' Header text is centred as in the first table. "＃" and the second column's title span
        ' Fuuatsu_y0 to Fuuatsu_y3, and their units would go in the fourth band.
        g.DrawString("＃", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x0 + Fuuatsu_x1) / 2, (Fuuatsu_y0 + Fuuatsu_y3) / 2, stringFormat1)
        If WelbeRa.Wind_load_set_Flag = False Then
            ' The second column's title follows the same rule as in the first table. Its data
            ' cells show dispW_kaisuu(k) either way.
            g.DrawString("階数", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x1 + Fuuatsu_x2) / 2, (Fuuatsu_y0 + Fuuatsu_y3) / 2, stringFormat1)
        Else
            g.DrawString("層", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x1 + Fuuatsu_x2) / 2, (Fuuatsu_y0 + Fuuatsu_y3) / 2, stringFormat1)
        End If

        ' Only width and height are repeated here, without the area. Their units go in the fourth
        ' band, which leaves the third band empty under them.
        g.DrawString("ガラス寸法", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x2 + Fuuatsu_x4) / 2, (Fuuatsu_y0 + Fuuatsu_y1) / 2, stringFormat1)
        g.DrawString("幅", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x2 + Fuuatsu_x3) / 2, (Fuuatsu_y1 + Fuuatsu_y2) / 2, stringFormat1)
        g.DrawString("高さ", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x3 + Fuuatsu_x4) / 2, (Fuuatsu_y1 + Fuuatsu_y2) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x2 + Fuuatsu_x3) / 2, (Fuuatsu_y3 + Fuuatsu_y4) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x3 + Fuuatsu_x4) / 2, (Fuuatsu_y3 + Fuuatsu_y4) / 2, stringFormat1)

        ' With Wind_load_set_Flag False, three groups are labelled: positive pressure (x4 to x13),
        ' negative pressure for the general part (x13 to x22), and negative pressure for the
        ' corner part (x22 to x31). Each group has the same labels: design load, allowable load,
        ' thickness split into outdoor and indoor halves, and rib width, with units in the fourth
        ' band.
        If WelbeRa.Wind_load_set_Flag = False Then
            '正圧
            g.DrawString("正圧", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x4 + Fuuatsu_x13) / 2, (Fuuatsu_y0 + Fuuatsu_y1) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x4 + Fuuatsu_x5) / 2, (Fuuatsu_y1 + Fuuatsu_y2) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x5 + Fuuatsu_x6) / 2, (Fuuatsu_y1 + Fuuatsu_y2) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x4 + Fuuatsu_x5) / 2, (Fuuatsu_y3 + Fuuatsu_y4) / 2, stringFormat1)
            ' For the first design-load cell, the unit is centred at (210 + 270) / 2 = 240, and
            ' the 2 is drawn at 252, 3 pixels above the unit's centre line.
            g.DrawString("2", New Font(Moji_st, KUnderY), Brushes.Black, (Fuuatsu_x4 + Fuuatsu_x5) / 2 + 3 * KA2_x, (Fuuatsu_y3 + Fuuatsu_y4) / 2 + KA2_y, stringFormat1)
            '2本目
            g.DrawString("[N/m  ]", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x5 + Fuuatsu_x6) / 2, (Fuuatsu_y3 + Fuuatsu_y4) / 2, stringFormat1)
            g.DrawString("2", New Font(Moji_st, KUnderY), Brushes.Black, (Fuuatsu_x5 + Fuuatsu_x6) / 2 + 3 * KA2_x, (Fuuatsu_y3 + Fuuatsu_y4) / 2 + KA2_y, stringFormat1)
            ' 板厚 spans x6 to x12 in the second band. Its halves 室外側 (x6 to x9) and 室内側 (x9 to x12)
            ' sit in the third band. In the data rows, one or more thickness values and "-"
            ' separators go into the six sub-cells under these halves.
            g.DrawString("板厚", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x12) / 2, (Fuuatsu_y1 + Fuuatsu_y2) / 2, stringFormat1)
            g.DrawString("室外側", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x9) / 2, (Fuuatsu_y2 + Fuuatsu_y3) / 2, stringFormat1)
            g.DrawString("室内側", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x9 + Fuuatsu_x12) / 2, (Fuuatsu_y2 + Fuuatsu_y3) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x9) / 2, (Fuuatsu_y3 + Fuuatsu_y4) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x9 + Fuuatsu_x12) / 2, (Fuuatsu_y3 + Fuuatsu_y4) / 2, stringFormat1)
            g.DrawString("リブ幅", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x12 + Fuuatsu_x13) / 2, (Fuuatsu_y1 + Fuuatsu_y2) / 2, stringFormat1)
            g.DrawString("", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x12 + Fuuatsu_x13) / 2, (Fuuatsu_y2 + Fuuatsu_y3) / 2, stringFormat1)
            g.DrawString("[mm]", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x12 + Fuuatsu_x13) / 2, (Fuuatsu_y3 + Fuuatsu_y4) / 2, stringFormat1)

            '負圧（一般部）
            g.DrawString("負圧（一般部）", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x13 + Fuuatsu_x22) / 2, (Fuuatsu_y0 + Fuuatsu_y1) / 2, stringFormat1)
            ' The general-part group repeats the positive group's labels, shifted right by 270
            ' pixels (x13 to x22).
            g.DrawString("設計荷重", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x13 + Fuuatsu_x14) / 2, (Fuuatsu_y1 + Fuuatsu_y2) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x14 + Fuuatsu_x15) / 2, (Fuuatsu_y1 + Fuuatsu_y2) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x13 + Fuuatsu_x14) / 2, (Fuuatsu_y3 + Fuuatsu_y4) / 2, stringFormat1)
            g.DrawString("2", New Font(Moji_st, KUnderY), Brushes.Black, (Fuuatsu_x13 + Fuuatsu_x14) / 2 + 3 * KA2_x, (Fuuatsu_y3 + Fuuatsu_y4) / 2 + KA2_y, stringFormat1)
            '2本目
            g.DrawString("[N/m  ]", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x14 + Fuuatsu_x15) / 2, (Fuuatsu_y3 + Fuuatsu_y4) / 2, stringFormat1)
            g.DrawString("2", New Font(Moji_st, KUnderY), Brushes.Black, (Fuuatsu_x14 + Fuuatsu_x15) / 2 + 3 * KA2_x, (Fuuatsu_y3 + Fuuatsu_y4) / 2 + KA2_y, stringFormat1)
            g.DrawString("板厚", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x15 + Fuuatsu_x21) / 2, (Fuuatsu_y1 + Fuuatsu_y2) / 2, stringFormat1)
            g.DrawString("室外側", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x15 + Fuuatsu_x18) / 2, (Fuuatsu_y2 + Fuuatsu_y3) / 2, stringFormat1)
            g.DrawString("室内側", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x18 + Fuuatsu_x21) / 2, (Fuuatsu_y2 + Fuuatsu_y3) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x15 + Fuuatsu_x18) / 2, (Fuuatsu_y3 + Fuuatsu_y4) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x18 + Fuuatsu_x21) / 2, (Fuuatsu_y3 + Fuuatsu_y4) / 2, stringFormat1)
            g.DrawString("リブ幅", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x21 + Fuuatsu_x22) / 2, (Fuuatsu_y1 + Fuuatsu_y2) / 2, stringFormat1)
            g.DrawString("", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x21 + Fuuatsu_x22) / 2, (Fuuatsu_y2 + Fuuatsu_y3) / 2, stringFormat1)
            g.DrawString("[mm]", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x21 + Fuuatsu_x22) / 2, (Fuuatsu_y3 + Fuuatsu_y4) / 2, stringFormat1)

            '負圧（隅角部）
            g.DrawString("負圧（隅角部）", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x22 + Fuuatsu_x31) / 2, (Fuuatsu_y0 + Fuuatsu_y1) / 2, stringFormat1)
            ' The corner-part group repeats the same labels, shifted by 540 pixels (x22 to x31).
            g.DrawString("設計荷重", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x22 + Fuuatsu_x23) / 2, (Fuuatsu_y1 + Fuuatsu_y2) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x23 + Fuuatsu_x24) / 2, (Fuuatsu_y1 + Fuuatsu_y2) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x22 + Fuuatsu_x23) / 2, (Fuuatsu_y3 + Fuuatsu_y4) / 2, stringFormat1)
            g.DrawString("2", New Font(Moji_st, KUnderY), Brushes.Black, (Fuuatsu_x22 + Fuuatsu_x23) / 2 + 3 * KA2_x, (Fuuatsu_y3 + Fuuatsu_y4) / 2 + KA2_y, stringFormat1)
            '2本目
            g.DrawString("[N/m  ]", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x23 + Fuuatsu_x24) / 2, (Fuuatsu_y3 + Fuuatsu_y4) / 2, stringFormat1)
            g.DrawString("2", New Font(Moji_st, KUnderY), Brushes.Black, (Fuuatsu_x23 + Fuuatsu_x24) / 2 + 3 * KA2_x, (Fuuatsu_y3 + Fuuatsu_y4) / 2 + KA2_y, stringFormat1)
            g.DrawString("板厚", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x24 + Fuuatsu_x30) / 2, (Fuuatsu_y1 + Fuuatsu_y2) / 2, stringFormat1)
            g.DrawString("室外側", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x24 + Fuuatsu_x27) / 2, (Fuuatsu_y2 + Fuuatsu_y3) / 2, stringFormat1)
            g.DrawString("室内側", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x27 + Fuuatsu_x30) / 2, (Fuuatsu_y2 + Fuuatsu_y3) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x24 + Fuuatsu_x27) / 2, (Fuuatsu_y3 + Fuuatsu_y4) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x27 + Fuuatsu_x30) / 2, (Fuuatsu_y3 + Fuuatsu_y4) / 2, stringFormat1)
            g.DrawString("リブ幅", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x30 + Fuuatsu_x31) / 2, (Fuuatsu_y1 + Fuuatsu_y2) / 2, stringFormat1)
            g.DrawString("", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x30 + Fuuatsu_x31) / 2, (Fuuatsu_y2 + Fuuatsu_y3) / 2, stringFormat1)
            g.DrawString("[mm]", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x30 + Fuuatsu_x31) / 2, (Fuuatsu_y3 + Fuuatsu_y4) / 2, stringFormat1)

        Else

            ' The single group uses the positive group's column positions, but its top band gets
            ' an empty title, so only the load, thickness and rib labels appear.
            g.DrawString("", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x4 + Fuuatsu_x13) / 2, (Fuuatsu_y0 + Fuuatsu_y1) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x4 + Fuuatsu_x5) / 2, (Fuuatsu_y1 + Fuuatsu_y2) / 2, stringFormat1)
            g.DrawString("許容荷重", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x5 + Fuuatsu_x6) / 2, (Fuuatsu_y1 + Fuuatsu_y2) / 2, stringFormat1)
            g.DrawString("[N/m  ]", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x4 + Fuuatsu_x5) / 2, (Fuuatsu_y3 + Fuuatsu_y4) / 2, stringFormat1)
            g.DrawString("2", New Font(Moji_st, KUnderY), Brushes.Black, (Fuuatsu_x4 + Fuuatsu_x5) / 2 + 3 * KA2_x, (Fuuatsu_y3 + Fuuatsu_y4) / 2 + KA2_y, stringFormat1)
            '2本目
            g.DrawString("[N/m  ]", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x5 + Fuuatsu_x6) / 2, (Fuuatsu_y3 + Fuuatsu_y4) / 2, stringFormat1)
            g.DrawString("2", New Font(Moji_st, KUnderY), Brushes.Black, (Fuuatsu_x5 + Fuuatsu_x6) / 2 + 3 * KA2_x, (Fuuatsu_y3 + Fuuatsu_y4) / 2 + KA2_y, stringFormat1)
            g.DrawString("板厚", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x12) / 2, (Fuuatsu_y1 + Fuuatsu_y2) / 2, stringFormat1)
            g.DrawString("室外側", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x9) / 2, (Fuuatsu_y2 + Fuuatsu_y3) / 2, stringFormat1)
            g.DrawString("室内側", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x9 + Fuuatsu_x12) / 2, (Fuuatsu_y2 + Fuuatsu_y3) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x9) / 2, (Fuuatsu_y3 + Fuuatsu_y4) / 2, stringFormat1)
            g.DrawString("[ミリ]", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x9 + Fuuatsu_x12) / 2, (Fuuatsu_y3 + Fuuatsu_y4) / 2, stringFormat1)
            g.DrawString("リブ幅", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x12 + Fuuatsu_x13) / 2, (Fuuatsu_y1 + Fuuatsu_y2) / 2, stringFormat1)
            g.DrawString("", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x12 + Fuuatsu_x13) / 2, (Fuuatsu_y2 + Fuuatsu_y3) / 2, stringFormat1)
            g.DrawString("[mm]", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x12 + Fuuatsu_x13) / 2, (Fuuatsu_y3 + Fuuatsu_y4) / 2, stringFormat1)

        End If

        '水平線を引く
        g.DrawLine(BlackPen, Fuuatsu_x1, Fuuatsu_y0, Fuuatsu_x31, Fuuatsu_y0)
        ' Header lines. Fuuatsu_y0 and Fuuatsu_y4 span the table from x1. Fuuatsu_y1 starts at x2,
        ' so the second column's title cell stays undivided. Fuuatsu_y2 is drawn only under each
        ' 板厚 title: x6 to x12, x15 to x21 and x24 to x30.
        g.DrawLine(BlackPen, Fuuatsu_x2, Fuuatsu_y1, Fuuatsu_x31, Fuuatsu_y1)
        g.DrawLine(BlackPen, Fuuatsu_x6, Fuuatsu_y2, Fuuatsu_x12, Fuuatsu_y2)
        g.DrawLine(BlackPen, Fuuatsu_x15, Fuuatsu_y2, Fuuatsu_x21, Fuuatsu_y2)
        g.DrawLine(BlackPen, Fuuatsu_x24, Fuuatsu_y2, Fuuatsu_x30, Fuuatsu_y2)
        g.DrawLine(BlackPen, Fuuatsu_x1, Fuuatsu_y4, Fuuatsu_x31, Fuuatsu_y4)

        ' Second loop over the same indexes, one 20-pixel row each. Row k spans Fuuatsu_y4 + (k -
        ' 1) * 20 to Fuuatsu_y4 + k * 20, so with Fuuatsu_y4 = 600, row 1 is centred at 610. The
        ' loop repeats the index, floor and glass size from the first table, then fills each load
        ' group in turn.
        For k = 1 To ct
            g.DrawString(CStr(k), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x0 + Fuuatsu_x1) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
            g.DrawString(CStr(WelbeRa.dispW_kaisuu(k)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x1 + Fuuatsu_x2) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
            'ガラス寸法の幅の列
            g.DrawString(WelbeRa.dispW_K_G_size(k, 0), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x2 + Fuuatsu_x3) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
            'ガラス寸法の高さの列
            g.DrawString(WelbeRa.dispW_K_G_size(k, 1), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x3 + Fuuatsu_x4) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)

            '正圧の設計荷重の列
            dispThickFlag = 1
            ' dispThickFlag, a class field, was set to 1 just above and works as a flag for this
            ' group. Any thickness cell below that prints ×× clears it. The allowable-load cell,
            ' drawn after all thicknesses, then shows ×× instead of a value.
            g.DrawString(CStr(WelbeRa.dispW_Sekkei_Fuuatsu(k, 0)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x4 + Fuuatsu_x5) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)

            'ガラス種類が０の場合（ガラス１枚）
            If WelbeRa.disp_Num_glass(k) = 0 Then
                '単板
                If dispCalThickFlag(k) = 1 Then
                    ' With disp_Num_glass(k) = 0 there is a single thickness, centred across the
                    ' outdoor half at (330 + 380) / 2 = 355, and the indoor half shows "-". The
                    ' value is drawn bold when dispCalThickFlag(k) is 1. Otherwise ×× in the
                    ' 8-point bold font takes its place and clears dispThickFlag. This case does
                    ' not test disp_K_G_Thick_No.
                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 0)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x9) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                Else
                    g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x9) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    dispThickFlag = 0
                End If
                '室内側は「-」を表示する
                g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x9 + Fuuatsu_x12) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
            End If

            '対象：1枚ガラスの場合
            If WelbeRa.disp_Num_glass(k) = 1 Then
                ' Cell positions follow the first table's rules. With gap "A" or "L", entries 0
                ' and 1 each fill a whole half, outdoor (355) and indoor (405). Otherwise entry 0
                ' goes at 340, a "-" at 355 and entry 1 at 370, all outdoors, and the indoor half
                ' shows "-".
                If WelbeRa.dispW_G_G_gap(k, 0) = "A" Or WelbeRa.dispW_G_G_gap(k, 0) = "L" Then
                    ' For each glass entry n, disp_K_G_Thick_No(k, n) = -2 sends the cell through
                    ' dispCalThickFlag(k): 1 draws dispW_ReqThick_wall(k, 0, n) in bold, and any
                    ' other value draws ×× and clears dispThickFlag. Any other Thick_No draws the
                    ' same number in the regular font and leaves dispThickFlag as it was. The
                    ' middle index 0 selects the positive group.
                    If WelbeRa.disp_K_G_Thick_No(k, 0) = -2 Then
                        If dispCalThickFlag(k) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 0)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x9) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x9) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 0)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x9) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    End If

                    If WelbeRa.disp_K_G_Thick_No(k, 1) = -2 Then
                        If dispCalThickFlag(k) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 1)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x9 + Fuuatsu_x12) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x9 + Fuuatsu_x12) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 1)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x9 + Fuuatsu_x12) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    End If
                Else
                    If WelbeRa.disp_K_G_Thick_No(k, 0) = -2 Then
                        If dispCalThickFlag(k) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 0)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x7) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x7) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 0)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x7) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    End If
                    'ｘの区切りセル
                    g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x7 + Fuuatsu_x8) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)

                    If WelbeRa.disp_K_G_Thick_No(k, 1) = -2 Then
                        If dispCalThickFlag(k) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 1)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x8 + Fuuatsu_x9) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x8 + Fuuatsu_x9) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 1)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x8 + Fuuatsu_x9) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    End If
                    ' In the packed one-gap layout both thicknesses sit in the outdoor half, so
                    ' the indoor half gets a single "-".
                    g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x9 + Fuuatsu_x12) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                End If
            End If

            ' With disp_Num_glass(k) = 2, and either gap 0 = "A" or gaps "L" then "V", entry 0
            ' fills the outdoor half (355). Entries 1 and 2 then sit in the indoor half at 390 and
            ' 420, with "-" at 405 between them. In the other case, entries 0 and 1 share the
            ' outdoor half (340, "-" at 355, 370) and entry 2 fills the indoor half at 405.
            If WelbeRa.disp_Num_glass(k) = 2 Then
                If WelbeRa.dispW_G_G_gap(k, 0) = "A" Then
                    If WelbeRa.disp_K_G_Thick_No(k, 0) = -2 Then
                        If dispCalThickFlag(k) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 0)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x9) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x9) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 0)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x9) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    End If

                    If WelbeRa.disp_K_G_Thick_No(k, 1) = -2 Then
                        If dispCalThickFlag(k) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 1)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x9 + Fuuatsu_x10) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x9 + Fuuatsu_x10) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 1)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x9 + Fuuatsu_x10) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    End If

                    g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x10 + Fuuatsu_x11) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)

                    If WelbeRa.disp_K_G_Thick_No(k, 2) = -2 Then
                        If dispCalThickFlag(k) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 2)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x11 + Fuuatsu_x12) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x11 + Fuuatsu_x12) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 2)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x11 + Fuuatsu_x12) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    End If
                Else
                    ' Same test as in the first table: both conditions must hold, so "L" followed
                    ' by anything other than "V" takes the packed layout in the Else branch.
                    If WelbeRa.dispW_G_G_gap(k, 0) = "L" And WelbeRa.dispW_G_G_gap(k, 1) = "V" Then
                        If WelbeRa.disp_K_G_Thick_No(k, 0) = -2 Then
                            If dispCalThickFlag(k) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 0)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x9) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x9) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 0)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x9) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        End If

                        If WelbeRa.disp_K_G_Thick_No(k, 1) = -2 Then
                            If dispCalThickFlag(k) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 1)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x9 + Fuuatsu_x10) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x9 + Fuuatsu_x10) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 1)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x9 + Fuuatsu_x10) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        End If

                        g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x10 + Fuuatsu_x11) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(k, 2) = -2 Then
                            If dispCalThickFlag(k) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 2)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x11 + Fuuatsu_x12) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x11 + Fuuatsu_x12) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 2)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x11 + Fuuatsu_x12) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        End If
                    Else
                        If WelbeRa.disp_K_G_Thick_No(k, 0) = -2 Then
                            If dispCalThickFlag(k) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 0)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x7) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x7) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 0)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x7) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        End If
                        'ｘの区切りセル
                        g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x7 + Fuuatsu_x8) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(k, 1) = -2 Then
                            If dispCalThickFlag(k) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 1)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x8 + Fuuatsu_x9) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x8 + Fuuatsu_x9) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 1)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x8 + Fuuatsu_x9) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        End If

                        If WelbeRa.disp_K_G_Thick_No(k, 2) = -2 Then
                            If dispCalThickFlag(k) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 2)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x9 + Fuuatsu_x12) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x9 + Fuuatsu_x12) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 2)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x9 + Fuuatsu_x12) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        End If
                    End If
                End If
            End If

            ' With disp_Num_glass(k) = 3 all six sub-cells are used: entry 0 at 340, "-" at 355,
            ' entry 1 at 370, entry 2 at 390, "-" at 405 and entry 3 at 420. The outdoor half
            ' holds entries 0 and 1, and the indoor half entries 2 and 3.
            If WelbeRa.disp_Num_glass(k) = 3 Then
                If WelbeRa.disp_K_G_Thick_No(k, 0) = -2 Then
                    If dispCalThickFlag(k) = 1 Then
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 0)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x7) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x7) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 0)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x6 + Fuuatsu_x7) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                End If

                'ｘの区切りセル
                g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x7 + Fuuatsu_x8) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)

                If WelbeRa.disp_K_G_Thick_No(k, 1) = -2 Then
                    If dispCalThickFlag(k) = 1 Then
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 1)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x8 + Fuuatsu_x9) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x8 + Fuuatsu_x9) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 1)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x8 + Fuuatsu_x9) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                End If

                If WelbeRa.disp_K_G_Thick_No(k, 2) = -2 Then
                    If dispCalThickFlag(k) = 1 Then
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 2)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x9 + Fuuatsu_x10) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x9 + Fuuatsu_x10) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 2)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x9 + Fuuatsu_x10) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                End If

                g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x10 + Fuuatsu_x11) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)

                If WelbeRa.disp_K_G_Thick_No(k, 3) = -2 Then
                    If dispCalThickFlag(k) = 1 Then
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 3)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x11 + Fuuatsu_x12) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x11 + Fuuatsu_x12) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                Else
                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 0, 3)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x11 + Fuuatsu_x12) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                End If
            End If

            'リブ幅の列
            g.DrawString(CStr(WelbeRa.dispR_STFN_W(k, 0)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x12 + Fuuatsu_x13) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)

            ' This cell is drawn after every thickness cell of the group because it depends on
            ' dispThickFlag. If any of those cells printed ××, the allowable load at (270 + 330) /
            ' 2 = 300 shows ×× too; otherwise it shows dispW_ReqThick_KaJyu_KY_wall(k, 0, 0). The
            ' rib width just before it comes from dispR_STFN_W(k, 0).
            If dispThickFlag = 1 Then
                '許容荷重の列
                g.DrawString(CStr(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(k, 0, 0)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x5 + Fuuatsu_x6) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
            Else
                g.DrawString("××", New Font(Moji_st, MojiHi_K2), Brushes.Black, (Fuuatsu_x5 + Fuuatsu_x6) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
            End If

            ' The two negative-pressure groups are filled only when the wind load is not set
            ' directly; with the flag True their columns were collapsed onto x13 and nothing is
            ' drawn there. Each group reuses the positive-group logic with the middle index of
            ' dispW_Sekkei_Fuuatsu, dispW_ReqThick_wall, dispR_STFN_W and the allowable-load array
            ' set to 1 (general) or 2 (corner). Its cells are shifted by 270 or 540 pixels.
            If WelbeRa.Wind_load_set_Flag = False Then
                '負圧（一般部）の設計荷重の列
                dispThickFlag = 1
                ' dispThickFlag is reset to 1 just before this line, so a ×× in the positive group
                ' does not carry into this group's allowable load. The design load comes from
                ' dispW_Sekkei_Fuuatsu(k, 1), centred at (480 + 540) / 2 = 510.
                g.DrawString(CStr(WelbeRa.dispW_Sekkei_Fuuatsu(k, 1)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x13 + Fuuatsu_x14) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)

                ' Single thickness across this group's outdoor half at (600 + 650) / 2 = 625, with
                ' "-" in its indoor half at 675.
                If WelbeRa.disp_Num_glass(k) = 0 Then
                    If dispCalThickFlag(k) = 1 Then
                        '単板
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 0)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x15 + Fuuatsu_x18) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x15 + Fuuatsu_x18) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                    g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x18 + Fuuatsu_x21) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                End If

                '対象：1枚ガラスの場合
                If WelbeRa.disp_Num_glass(k) = 1 Then
                    ' Positions are the positive ones plus 270: whole halves at 625 and 675, or
                    ' packed cells at 610, "-" at 625 and 640, with "-" at 675 for the indoor
                    ' half.
                    If WelbeRa.dispW_G_G_gap(k, 0) = "A" Or WelbeRa.dispW_G_G_gap(k, 0) = "L" Then
                        If WelbeRa.disp_K_G_Thick_No(k, 0) = -2 Then
                            If dispCalThickFlag(k) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 0)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x15 + Fuuatsu_x18) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x15 + Fuuatsu_x18) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 0)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x15 + Fuuatsu_x18) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        End If

                        If WelbeRa.disp_K_G_Thick_No(k, 1) = -2 Then
                            If dispCalThickFlag(k) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 1)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x18 + Fuuatsu_x21) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x18 + Fuuatsu_x21) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 1)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x18 + Fuuatsu_x21) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        End If
                    Else
                        If WelbeRa.disp_K_G_Thick_No(k, 0) = -2 Then
                            If dispCalThickFlag(k) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 0)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x15 + Fuuatsu_x16) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x15 + Fuuatsu_x16) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 0)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x15 + Fuuatsu_x16) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        End If
                        'ｘの区切りセル
                        g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x16 + Fuuatsu_x17) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(k, 1) = -2 Then
                            If dispCalThickFlag(k) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 1)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x17 + Fuuatsu_x18) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x17 + Fuuatsu_x18) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 1)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x17 + Fuuatsu_x18) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x18 + Fuuatsu_x21) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    End If
                End If

                ' Two-gap layout shifted by 270. For "A", or "L" then "V": 625, then 660 and 690
                ' with "-" at 675. In the other case: 610, "-" at 625, 640, then 675 for the last
                ' entry.
                If WelbeRa.disp_Num_glass(k) = 2 Then
                    If WelbeRa.dispW_G_G_gap(k, 0) = "A" Then
                        If WelbeRa.disp_K_G_Thick_No(k, 0) = -2 Then
                            If dispCalThickFlag(k) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 0)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x15 + Fuuatsu_x18) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x15 + Fuuatsu_x18) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 0)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x15 + Fuuatsu_x18) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        End If

                        If WelbeRa.disp_K_G_Thick_No(k, 1) = -2 Then
                            If dispCalThickFlag(k) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 1)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x18 + Fuuatsu_x19) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x18 + Fuuatsu_x19) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 1)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x18 + Fuuatsu_x19) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x19 + Fuuatsu_x20) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(k, 2) = -2 Then
                            If dispCalThickFlag(k) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 2)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x20 + Fuuatsu_x21) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x20 + Fuuatsu_x21) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 2)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x20 + Fuuatsu_x21) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        End If
                    Else
                        If WelbeRa.dispW_G_G_gap(k, 0) = "L" And WelbeRa.dispW_G_G_gap(k, 1) = "V" Then
                            If WelbeRa.disp_K_G_Thick_No(k, 0) = -2 Then
                                If dispCalThickFlag(k) = 1 Then
                                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 0)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x15 + Fuuatsu_x18) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                Else
                                    g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x15 + Fuuatsu_x18) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 0)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x15 + Fuuatsu_x18) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            End If

                            If WelbeRa.disp_K_G_Thick_No(k, 1) = -2 Then
                                If dispCalThickFlag(k) = 1 Then
                                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 1)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x18 + Fuuatsu_x19) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                Else
                                    g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x18 + Fuuatsu_x19) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 1)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x18 + Fuuatsu_x19) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            End If
                            ' The 10-pixel cell x19 to x20 holds the "-" between the two indoor
                            ' thicknesses of this group.
                            g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x19 + Fuuatsu_x20) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)

                            If WelbeRa.disp_K_G_Thick_No(k, 2) = -2 Then
                                If dispCalThickFlag(k) = 1 Then
                                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 2)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x20 + Fuuatsu_x21) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                Else
                                    g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x20 + Fuuatsu_x21) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 2)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x20 + Fuuatsu_x21) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            End If
                        Else
                            If WelbeRa.disp_K_G_Thick_No(k, 0) = -2 Then
                                If dispCalThickFlag(k) = 1 Then
                                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 0)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x15 + Fuuatsu_x16) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                Else
                                    g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x15 + Fuuatsu_x16) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 0)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x15 + Fuuatsu_x16) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            End If
                            'ｘの区切りセル
                            g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x16 + Fuuatsu_x17) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)

                            If WelbeRa.disp_K_G_Thick_No(k, 1) = -2 Then
                                If dispCalThickFlag(k) = 1 Then
                                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 1)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x17 + Fuuatsu_x18) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                Else
                                    g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x17 + Fuuatsu_x18) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 1)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x17 + Fuuatsu_x18) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            End If

                            If WelbeRa.disp_K_G_Thick_No(k, 2) = -2 Then
                                If dispCalThickFlag(k) = 1 Then
                                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 2)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x18 + Fuuatsu_x21) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                Else
                                    g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x18 + Fuuatsu_x21) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 2)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x18 + Fuuatsu_x21) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            End If
                        End If
                    End If
                End If

                ' Three-gap layout shifted by 270: 610, "-" at 625, 640, 660, "-" at 675, 690.
                If WelbeRa.disp_Num_glass(k) = 3 Then
                    If WelbeRa.disp_K_G_Thick_No(k, 0) = -2 Then
                        If dispCalThickFlag(k) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 0)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x15 + Fuuatsu_x16) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x15 + Fuuatsu_x16) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 0)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x15 + Fuuatsu_x16) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    End If
                    'ｘの区切りセル
                    g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x16 + Fuuatsu_x17) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)

                    If WelbeRa.disp_K_G_Thick_No(k, 1) = -2 Then
                        If dispCalThickFlag(k) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 1)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x17 + Fuuatsu_x18) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x17 + Fuuatsu_x18) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 1)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x17 + Fuuatsu_x18) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    End If

                    If WelbeRa.disp_K_G_Thick_No(k, 2) = -2 Then
                        If dispCalThickFlag(k) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 2)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x18 + Fuuatsu_x19) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x18 + Fuuatsu_x19) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 2)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x18 + Fuuatsu_x19) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    End If

                    g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x19 + Fuuatsu_x20) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(k, 3) = -2 Then
                        If dispCalThickFlag(k) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 3)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x20 + Fuuatsu_x21) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x20 + Fuuatsu_x21) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 1, 3)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x20 + Fuuatsu_x21) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    End If
                End If
                'リブ幅の列
                g.DrawString(CStr(WelbeRa.dispR_STFN_W(k, 1)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x21 + Fuuatsu_x22) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)

                ' Allowable load for the general part at (540 + 600) / 2 = 570. It depends only on
                ' this group's thickness cells, because dispThickFlag was reset before them.
                If dispThickFlag = 1 Then
                    '許容荷重の列
                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(k, 1, 0)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x14 + Fuuatsu_x15) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                Else
                    g.DrawString("××", New Font(Moji_st, MojiHi_K2), Brushes.Black, (Fuuatsu_x14 + Fuuatsu_x15) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                End If

                '負圧（隅角部）の設計荷重の列
                dispThickFlag = 1
                ' dispThickFlag was reset to 1 just above. The corner group follows the same
                ' rules, with its design load at (750 + 810) / 2 = 780 taken from
                ' dispW_Sekkei_Fuuatsu(k, 2).
                g.DrawString(CStr(WelbeRa.dispW_Sekkei_Fuuatsu(k, 2)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x22 + Fuuatsu_x23) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)

                ' Single thickness across the corner group's outdoor half at (870 + 920) / 2 =
                ' 895, with "-" in its indoor half at 945.
                If WelbeRa.disp_Num_glass(k) = 0 Then
                    If dispCalThickFlag(k) = 1 Then
                        '単板
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 0)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x24 + Fuuatsu_x27) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    Else
                        g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x24 + Fuuatsu_x27) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        dispThickFlag = 0
                    End If
                    g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x27 + Fuuatsu_x30) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                End If

                '対象：1枚ガラスの場合
                If WelbeRa.disp_Num_glass(k) = 1 Then
                    ' Same one-gap rules, 540 pixels right of the positive cells: 895 and 945 for
                    ' whole halves, or 880, "-" at 895 and 910 when packed, with "-" at 945
                    ' indoors.
                    If WelbeRa.dispW_G_G_gap(k, 0) = "A" Or WelbeRa.dispW_G_G_gap(k, 0) = "L" Then
                        If WelbeRa.disp_K_G_Thick_No(k, 0) = -2 Then
                            If dispCalThickFlag(k) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 0)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x24 + Fuuatsu_x27) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x24 + Fuuatsu_x27) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 0)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x24 + Fuuatsu_x27) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        End If

                        If WelbeRa.disp_K_G_Thick_No(k, 1) = -2 Then
                            If dispCalThickFlag(k) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 1)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x27 + Fuuatsu_x30) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x27 + Fuuatsu_x30) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 1)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x27 + Fuuatsu_x30) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        End If
                    Else
                        If WelbeRa.disp_K_G_Thick_No(k, 0) = -2 Then
                            If dispCalThickFlag(k) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 0)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x24 + Fuuatsu_x25) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x24 + Fuuatsu_x25) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 0)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x24 + Fuuatsu_x25) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        End If
                        'ｘの区切りセル
                        g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x25 + Fuuatsu_x26) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(k, 1) = -2 Then
                            If dispCalThickFlag(k) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 1)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x26 + Fuuatsu_x27) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x26 + Fuuatsu_x27) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 1)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x26 + Fuuatsu_x27) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        End If
                        g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x27 + Fuuatsu_x30) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    End If
                End If

                ' Two-gap layout of the corner group. For "A", or "L" then "V": 895, then 930, "-"
                ' at 945, 960. In the other case: 880, "-" at 895, 910, and 945 for the last
                ' entry.
                If WelbeRa.disp_Num_glass(k) = 2 Then
                    If WelbeRa.dispW_G_G_gap(k, 0) = "A" Then
                        If WelbeRa.disp_K_G_Thick_No(k, 0) = -2 Then
                            If dispCalThickFlag(k) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 0)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x24 + Fuuatsu_x27) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x24 + Fuuatsu_x27) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 0)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x24 + Fuuatsu_x27) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        End If

                        If WelbeRa.disp_K_G_Thick_No(k, 1) = -2 Then
                            If dispCalThickFlag(k) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 1)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x27 + Fuuatsu_x28) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x27 + Fuuatsu_x28) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 1)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x27 + Fuuatsu_x28) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        End If

                        g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x28 + Fuuatsu_x29) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)

                        If WelbeRa.disp_K_G_Thick_No(k, 2) = -2 Then
                            If dispCalThickFlag(k) = 1 Then
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 2)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x29 + Fuuatsu_x30) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            Else
                                g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x29 + Fuuatsu_x30) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                dispThickFlag = 0
                            End If
                        Else
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 2)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x29 + Fuuatsu_x30) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        End If
                    Else
                        If WelbeRa.dispW_G_G_gap(k, 0) = "L" And WelbeRa.dispW_G_G_gap(k, 1) = "V" Then
                            If WelbeRa.disp_K_G_Thick_No(k, 0) = -2 Then
                                If dispCalThickFlag(k) = 1 Then
                                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 0)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x24 + Fuuatsu_x27) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                Else
                                    g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x24 + Fuuatsu_x27) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 0)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x24 + Fuuatsu_x27) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            End If

                            If WelbeRa.disp_K_G_Thick_No(k, 1) = -2 Then
                                If dispCalThickFlag(k) = 1 Then
                                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 1)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x27 + Fuuatsu_x28) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                Else
                                    g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x27 + Fuuatsu_x28) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 1)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x27 + Fuuatsu_x28) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            End If
                            g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x28 + Fuuatsu_x29) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)

                            If WelbeRa.disp_K_G_Thick_No(k, 2) = -2 Then
                                If dispCalThickFlag(k) = 1 Then
                                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 2)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x29 + Fuuatsu_x30) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                Else
                                    g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x29 + Fuuatsu_x30) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 2)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x29 + Fuuatsu_x30) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            End If
                        Else
                            If WelbeRa.disp_K_G_Thick_No(k, 0) = -2 Then
                                If dispCalThickFlag(k) = 1 Then
                                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 0)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x24 + Fuuatsu_x25) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                Else
                                    g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x24 + Fuuatsu_x25) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 0)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x24 + Fuuatsu_x25) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            End If
                            'ｘの区切りセル
                            g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x25 + Fuuatsu_x26) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)

                            If WelbeRa.disp_K_G_Thick_No(k, 1) = -2 Then
                                If dispCalThickFlag(k) = 1 Then
                                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 1)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x26 + Fuuatsu_x27) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                Else
                                    g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x26 + Fuuatsu_x27) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 1)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x26 + Fuuatsu_x27) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            End If

                            If WelbeRa.disp_K_G_Thick_No(k, 2) = -2 Then
                                If dispCalThickFlag(k) = 1 Then
                                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 2)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x27 + Fuuatsu_x30) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                Else
                                    g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x27 + Fuuatsu_x30) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                                    dispThickFlag = 0
                                End If
                            Else
                                g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 2)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x27 + Fuuatsu_x30) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            End If
                        End If
                    End If
                End If

                ' Three-gap layout of the corner group: 880, "-" at 895, 910, 930, "-" at 945,
                ' 960.
                If WelbeRa.disp_Num_glass(k) = 3 Then
                    If WelbeRa.disp_K_G_Thick_No(k, 0) = -2 Then
                        If dispCalThickFlag(k) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 0)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x24 + Fuuatsu_x25) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x24 + Fuuatsu_x25) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 0)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x24 + Fuuatsu_x25) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    End If

                    'ｘの区切りセル
                    g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x25 + Fuuatsu_x26) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)

                    If WelbeRa.disp_K_G_Thick_No(k, 1) = -2 Then
                        If dispCalThickFlag(k) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 1)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x26 + Fuuatsu_x27) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x26 + Fuuatsu_x27) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 1)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x26 + Fuuatsu_x27) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    End If

                    If WelbeRa.disp_K_G_Thick_No(k, 2) = -2 Then
                        If dispCalThickFlag(k) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 2)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x27 + Fuuatsu_x28) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x27 + Fuuatsu_x28) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 2)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x27 + Fuuatsu_x28) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    End If

                    g.DrawString("-", New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x28 + Fuuatsu_x29) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    If WelbeRa.disp_K_G_Thick_No(k, 3) = -2 Then
                        If dispCalThickFlag(k) = 1 Then
                            g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 3)), New Font(Moji_st, MojiHi1, FontStyle.Bold), Brushes.Black, (Fuuatsu_x29 + Fuuatsu_x30) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                        Else
                            g.DrawString("××", New Font(Moji_st, MojiHi_K2, FontStyle.Bold), Brushes.Black, (Fuuatsu_x29 + Fuuatsu_x30) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                            dispThickFlag = 0
                        End If
                    Else
                        g.DrawString(CStr(WelbeRa.dispW_ReqThick_wall(k, 2, 3)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x29 + Fuuatsu_x30) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                    End If
                End If
                'リブ幅の列
                g.DrawString(CStr(WelbeRa.dispR_STFN_W(k, 2)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x30 + Fuuatsu_x31) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)

                ' Corner allowable load at (810 + 870) / 2 = 840. dispThickFlag is a class field,
                ' so after the loop it keeps the value left by the last group drawn for row ct.
                If dispThickFlag = 1 Then
                    '許容荷重の列
                    g.DrawString(CStr(WelbeRa.dispW_ReqThick_KaJyu_KY_wall(k, 2, 0)), New Font(Moji_st, MojiHi1), Brushes.Black, (Fuuatsu_x23 + Fuuatsu_x24) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                Else
                    g.DrawString("××", New Font(Moji_st, MojiHi_K2), Brushes.Black, (Fuuatsu_x23 + Fuuatsu_x24) / 2, (Fuuatsu_y4 + (k - 1) * Seigenkaikei_H2 + Fuuatsu_y4 + k * Seigenkaikei_H2) / 2, stringFormat1)
                End If

            End If

            ' Row bottom line from x1 to x31. With the wind load set directly, x31 is 480, so the
            ' line stops at the single group's right edge.
            g.DrawLine(BlackPen, Fuuatsu_x1, Fuuatsu_y4 + k * Seigenkaikei_H2, Fuuatsu_x31, Fuuatsu_y4 + k * Seigenkaikei_H2)

            ' Like Fuuatsu_height in the first loop, this holds the bottom of row ct after the
            ' loop: Fuuatsu_y4 + ct * 20, which is 660 for ct = 3 and Fuuatsu_y4 = 600. The
            ' vertical lines and the notes are placed from it.
            Fuuatsu_bottom = Fuuatsu_y4 + k * Seigenkaikei_H2

        Next k

        '縦線を書く
        g.DrawLine(BlackPen, Fuuatsu_x1, Fuuatsu_y0, Fuuatsu_x1, Fuuatsu_bottom)
        ' Vertical lines start at Fuuatsu_y0 at group boundaries (x1, x2, x4, x13, x22, x31), at
        ' Fuuatsu_y1 under the group titles, and at Fuuatsu_y2 for the outdoor/indoor splits x9,
        ' x18 and x27. Sub-cell edges such as x7, x8, x10 and x11 get no line, so thicknesses and
        ' their "-" separators share undivided cells.
        g.DrawLine(BlackPen, Fuuatsu_x2, Fuuatsu_y0, Fuuatsu_x2, Fuuatsu_bottom)
        g.DrawLine(BlackPen, Fuuatsu_x3, Fuuatsu_y1, Fuuatsu_x3, Fuuatsu_bottom)
        g.DrawLine(BlackPen, Fuuatsu_x4, Fuuatsu_y0, Fuuatsu_x4, Fuuatsu_bottom)
        g.DrawLine(BlackPen, Fuuatsu_x5, Fuuatsu_y1, Fuuatsu_x5, Fuuatsu_bottom)
        g.DrawLine(BlackPen, Fuuatsu_x6, Fuuatsu_y1, Fuuatsu_x6, Fuuatsu_bottom)
        g.DrawLine(BlackPen, Fuuatsu_x9, Fuuatsu_y2, Fuuatsu_x9, Fuuatsu_bottom)
        g.DrawLine(BlackPen, Fuuatsu_x12, Fuuatsu_y1, Fuuatsu_x12, Fuuatsu_bottom)
        g.DrawLine(BlackPen, Fuuatsu_x13, Fuuatsu_y0, Fuuatsu_x13, Fuuatsu_bottom)
        ' With the wind load set directly, every line from x14 onward lies on x13 (480), which is
        ' already drawn, so the single-group table still has its right border.
        g.DrawLine(BlackPen, Fuuatsu_x14, Fuuatsu_y1, Fuuatsu_x14, Fuuatsu_bottom)
        g.DrawLine(BlackPen, Fuuatsu_x15, Fuuatsu_y1, Fuuatsu_x15, Fuuatsu_bottom)
        g.DrawLine(BlackPen, Fuuatsu_x18, Fuuatsu_y2, Fuuatsu_x18, Fuuatsu_bottom)
        g.DrawLine(BlackPen, Fuuatsu_x21, Fuuatsu_y1, Fuuatsu_x21, Fuuatsu_bottom)
        g.DrawLine(BlackPen, Fuuatsu_x22, Fuuatsu_y0, Fuuatsu_x22, Fuuatsu_bottom)
        g.DrawLine(BlackPen, Fuuatsu_x23, Fuuatsu_y1, Fuuatsu_x23, Fuuatsu_bottom)
        g.DrawLine(BlackPen, Fuuatsu_x24, Fuuatsu_y1, Fuuatsu_x24, Fuuatsu_bottom)
        g.DrawLine(BlackPen, Fuuatsu_x27, Fuuatsu_y2, Fuuatsu_x27, Fuuatsu_bottom)
        g.DrawLine(BlackPen, Fuuatsu_x30, Fuuatsu_y1, Fuuatsu_x30, Fuuatsu_bottom)
        g.DrawLine(BlackPen, Fuuatsu_x31, Fuuatsu_y0, Fuuatsu_x31, Fuuatsu_bottom)

        '画像を描画する
        Image_x = POS1_x_18
        ' Both images are read from Result_image's picture boxes at the moment of drawing. Each
        ' box must hold an image, because Graphics.DrawImage throws on Nothing.
        ClipPic = Result_image.WallPictureBox.Image
        ' The first image goes right of the first table, at x = POS1_x_18 + 20 (830 when the rib
        ' column and the height column are both present), and at y = Line_y1 = 20. It is scaled to
        ' 210 x 148, so it ends at y 168, above the first table's top at 260.
        g.DrawImage(ClipPic, Image_x + Position2_x37, Line_y1, SekijyoukaiS_W, SekijyoukaiS_H)

        ClipPic2 = Result_image.GlassAbbrWPictureBox.Image
        ' The second image starts at POS1_y0 (260) at the same x and is scaled to 180 x 240, so it
        ' ends at y 500, the lowest start height the second table is allowed.
        g.DrawImage(ClipPic2, Image_x + Position2_x37, POS1_y0, WindowEdgeS_W, WindowEdgeS_H)

        '注意事項の記述
        tate_height = Note_y0 + Fuuatsu_bottom
        ' Notes start at Fuuatsu_bottom + 20 (680 in the example above), at x = 10. Each note is
        ' drawn at tate_height + NoteNox * 20, with headings at x 10 and note text at x 80. A
        ' heading shares its y with the first note of its section.
        yoko_height = Position_x0 + Note_x0
        NoteNox = 0

        '計算方法
        g.DrawString("計算方法", New Font(Moji_st, MojiHi_K2), Brushes.Black, yoko_height, tate_height + NoteNox * C10shift)
        ' Only these fixed indexes of WelbeRa.Notes are printed; each one must exist there, and an
        ' index that does not exist fails when it is read.
        g.DrawString(WelbeRa.Notes(2), New Font(Moji_st, MojiHi_K2), Brushes.Black, yoko_height + Note_indent, tate_height + NoteNox * C10shift)

        ' The 計算方法 section uses NoteNox 0 to 3, one of the four fixed Notes entries on each.
        NoteNox = NoteNox + 1
        g.DrawString(WelbeRa.Notes(7), New Font(Moji_st, MojiHi_K2), Brushes.Black, yoko_height + Note_indent, tate_height + NoteNox * C10shift)

        NoteNox = NoteNox + 1
        g.DrawString(WelbeRa.Notes(9), New Font(Moji_st, MojiHi_K2), Brushes.Black, yoko_height + Note_indent, tate_height + NoteNox * C10shift)

        NoteNox = NoteNox + 1
        g.DrawString(WelbeRa.Notes(10), New Font(Moji_st, MojiHi_K2), Brushes.Black, yoko_height + Note_indent, tate_height + NoteNox * C10shift)

        '表の見方
        NoteNox = NoteNox + 1
        ' The 表の見方 heading and its single note share NoteNox 4.
        g.DrawString("表の見方", New Font(Moji_st, MojiHi_K2), Brushes.Black, yoko_height, tate_height + NoteNox * C10shift)
        g.DrawString(WelbeRa.Notes(13), New Font(Moji_st, MojiHi_K2), Brushes.Black, yoko_height + Note_indent, tate_height + NoteNox * C10shift)

        'ご注意
        NoteNox = NoteNox + 1
        ' The ご注意 section uses NoteNox 5 to 8 for its four notes.
        g.DrawString("ご注意", New Font(Moji_st, MojiHi_K2), Brushes.Black, yoko_height, tate_height + NoteNox * C10shift)
        g.DrawString(WelbeRa.Notes(18), New Font(Moji_st, MojiHi_K2), Brushes.Black, yoko_height + Note_indent, tate_height + NoteNox * C10shift)

        NoteNox = NoteNox + 1
        g.DrawString(WelbeRa.Notes(19), New Font(Moji_st, MojiHi_K2), Brushes.Black, yoko_height + Note_indent, tate_height + NoteNox * C10shift)

        NoteNox = NoteNox + 1
        g.DrawString(WelbeRa.Notes(27), New Font(Moji_st, MojiHi_K2), Brushes.Black, yoko_height + Note_indent, tate_height + NoteNox * C10shift)

        NoteNox = NoteNox + 1
        g.DrawString(WelbeRa.Notes(28), New Font(Moji_st, MojiHi_K2), Brushes.Black, yoko_height + Note_indent, tate_height + NoteNox * C10shift)

        ' This last increment makes NoteNox 9, one step past the last note, so the height below
        ' includes the full line of the last note.
        NoteNox = NoteNox + 1

        ' PicBox_bottom = tate_height + 9 * 20, which is 680 + 180 = 860 in the example. CInt
        ' rounds to the nearest integer, with halves to even. The bitmap for this call already
        ' exists, so this height reaches ClipPictureBox now and the bitmap only on the next call.
        PicBox_bottom = CInt(tate_height + NoteNox * C10shift)

        ' The box is resized to PicBox_W by the new PicBox_bottom. This can differ from the size
        ' of bmp, which was created from the earlier values; how the image is shown within the box
        ' then depends on the box's SizeMode.
        ClipPictureBox.Size = New Size(PicBox_W, PicBox_bottom)

        '描画イメージを指定
        g.Dispose()
        ' The Graphics object is released before bmp is handed to the box. The pens are needed
        ' only while drawing.
        BlackPen.Dispose()
        BoldPen.Dispose()

        ' The old image is taken before the swap and disposed after it, so the box never refers to
        ' a disposed bitmap and the previous sheet's memory is released on each redraw. On the
        ' first call there may be no old image, and the Nothing test covers that case.
        Dim OldImage As Image = ClipPictureBox.Image
        ClipPictureBox.Image = bmp
        If OldImage IsNot Nothing Then OldImage.Dispose()

    End Sub

End Class
