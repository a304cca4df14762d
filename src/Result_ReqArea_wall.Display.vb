Option Explicit On
Option Infer Off
Imports System.Runtime.InteropServices
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Partial Public Class Result_ReqArea_wall
    Inherits System.Windows.Forms.Form

    '#####　ここから結果表示　#####
    Private Sub Result_display()
        ' The bitmap takes the picture box size as it stands on entry, while the box is resized to
        ' PicBox_W by PicBox_bottom only at the end, once the height of the notes is known.
        Dim New_Image As New Bitmap(ReqAreaPictureBox.Width, ReqAreaPictureBox.Height)

        ' All drawing must happen before gr is disposed near the end.
        Dim gr As Graphics = Graphics.FromImage(New_Image)
        ' 塗りつぶす長方形
        Dim r As System.Drawing.Rectangle = New System.Drawing.Rectangle(0, 0, PicBox_W, PicBox_bottom)
        ' 塗りつぶす領域を作成
        Dim rg As New Region(r)
        ' 背景を塗る
        Dim sb As New SolidBrush(Color.FromArgb(255, 242, 242, 242))
        ' FillRegion paints the rectangle 0,0 to PicBox_W by PicBox_bottom using whatever those
        ' fields hold on entry, because they are assigned only further down. On the first pass the
        ' rectangle may differ from the bitmap, and pixels outside it keep the new bitmap's
        ' initial colour. After the size check at the end forces a second pass, the bitmap is
        ' created at the box's new size, which equals these two fields, so the grey background
        ' then covers the whole image.
        gr.FillRegion(sb, rg)

        ' stringFormat1 is a shared field, so centring it here makes every later DrawString that
        ' passes it treat x and y as the centre of the text, and the setting stays on the field
        ' after this routine returns.
        stringFormat1.Alignment = StringAlignment.Center
        ' With both alignments centred, every DrawString below that passes stringFormat1 is given
        ' the midpoint of a cell, usually written as (left + right) / 2 and (top + bottom) / 2.
        ' The header labels of the first table are drawn without it, so their x and y are the
        ' top-left corner of the text, and pos_y_moji moves them 5 px down inside a 20 px row.
        stringFormat1.LineAlignment = StringAlignment.Center
        ' Three sizes are in use. Font_size_T (10 pt) is for the table text, Font_size_h (8.5 pt)
        ' is only for the roughness name when Sodo_No is 1, and Font_size_B (8 pt) is for the
        ' notes at the bottom. Each DrawString creates its own Font from Font_type and one of
        ' these sizes.
        Dim Font_size_T As Single = 10
        Dim Font_size_h As Single = 8.5
        Dim Font_size_B As Single = 8
        Dim Font_type As String = "MS UI Gothic"

        Dim Font_size_s As Single = 7           '検討結果での上添字等（上添字2より小さいサイズ）
        ' Both superscript offsets are added to the centre point of the unit label rather than its
        ' left edge, because the labels are drawn centred with stringFormat1.
        Dim cap_supsc_s As Single = 4           '上添字の始点位置
        Dim cap_dots_s As Single = -3               '上添字の点々の始点位置

        Dim pos_B As Single = 20

        ' This fixed width is applied to the box at the end. The widest content, the section
        ' image, ends at 940 at most.
        PicBox_W = 1110

        ' These values lay out the first table. Labels sit at x 10, values for rows 1 to 3 and the
        ' design load sub-labels at pos_x1 = 90, values for rows 4 to 11 at pos_x2 = 290, and the
        ' horizontal rules end at pos_x3 = 630.
        Dim page_x As Single = 10           'タイトル等左の余白
        Dim page_y As Single = 0            '表の上端
        Dim page_labelW As Single = 80      'タイトル等ラベル部分の幅
        Dim page_framW As Single = 200      'タイトル等枠部分の幅
        Dim page_valueW As Single = 340     'タイトル等データ部分の幅
        ' Every row of the first table is 20 px high. The title takes the band from 0 to 20 and
        ' the table rows run from pos_y1 = 20 to pos_y12 = 240.
        Dim pos_H As Single = 20            '表の行の高さ
        Dim pos_y_moji As Single = 5        '行内の文字の位置
        ' At zero, the glass table and the load table both start at page_x, so their ＃ columns
        ' line up at x 10.
        Dim pos_x_kaisuu As Single = 0      '階数の表の左の余白
        ' The glass table starts 20 px below the 240 px bottom rule of the first table, at y 260.
        Dim pos_y_hyou As Single = 20       '表と表の間隔
        ' The glass table header has three 20 px rows, at 260 to 280, 280 to 300 and 300 to 320.
        ' The body rows start at 320.
        Dim pos_HB As Single = 20           'ヘッダー行の高さ

        '列幅
        Dim pos_W0 As Single = 50     'ガラス構成欄の行の高さ
        Dim pos_W1 As Single = 5
        Dim pos_W2 As Single = 5

        ' These three widths give the ＃ column 10 to 60, the floor column 60 to 110 and the
        ' height-above-ground column 110 to 170.
        Dim pos_W3 As Single = 50      '＃欄の幅
        Dim pos_W4 As Single = 50      '階数欄の幅
        Dim pos_W5 As Single = 60      '地盤面からの高さ欄の幅
        Dim pos_W6 As Single = 50
        Dim pos_W7 As Single = 50
        Dim pos_W8 As Single = 50

        ' pos_Wa to pos_Wk alternate pane and gap widths. Added in order from pos_g_x3, they
        ' produce the column edges pos_g_x4 to pos_g_x14 used by the glass table.
        Dim pos_Wa As Single = 70      '板ガラス欄の幅
        Dim pos_Wb As Single = 30      '中空層欄の幅

        Dim pos_Wc As Single = 70      '板ガラス欄の幅
        Dim pos_Wd As Single = 30      '中空層欄の幅
        Dim pos_We As Single = 70      '板ガラス欄の幅
        Dim pos_Wf As Single = 30      '中空層欄の幅

        Dim pos_Wg As Single = 70      '板ガラス欄の幅
        Dim pos_Wh As Single = 30      '中空層欄の幅
        Dim pos_Wi As Single = 70      '板ガラス欄の幅
        Dim pos_Wj As Single = 30      '中空層欄の幅

        Dim pos_Wk As Single = 70      '板ガラス欄の幅
        ' Starts at zero and is raised to 50 only for the support methods tested below, so by
        ' default the images sit right after the glass table.
        Dim pos_Wo As Single = 0       '翼桟

        ' These assignments replace the starting widths above, and the column positions below use
        ' only these values.
        pos_W6 = 0
        pos_W7 = 0
        pos_W8 = 0
        ' With panes at 80 and gaps at 40, the seven glass columns, when the height column is
        ' shown, are pane 170 to 250, gap 250 to 290, pane 290 to 370, centre 370 to 410, pane 410
        ' to 490, gap 490 to 530 and pane 530 to 610, which is 440 px in all.
        pos_Wa = 80                     '板ガラス欄の幅を十分に取る
        pos_Wb = 40
        pos_Wc = 80
        pos_Wd = 40
        pos_We = 80
        pos_Wf = 40
        pos_Wg = 80
        ' With pos_Wh through pos_Wk set to zero, pos_g_x10 to pos_g_x14 coincide at 610, and
        ' pos_g_x15 adds only pos_Wo.
        pos_Wh = 0
        pos_Wi = 0
        pos_Wj = 0
        pos_Wk = 0
        If ( _
            (WelbeRa.Siji_No = 3) Or
            (WelbeRa.Siji_No = 4) Or
           (WelbeRa.Siji_No = 5) Or (WelbeRa.Siji_No = 6) _
           ) Then
            ' pos_Wo feeds only pos_g_x15, which positions the images. For these support methods
            ' the images move 50 px to the right, and nothing is drawn in that column.
            pos_Wo = 50      '翼桟
        End If
        '列幅
        Dim pos_Wp As Single = 0                      '設計荷重の表の左の余白
        ' These values lay out the third table, the design loads and areas. Its header has three
        ' rows of pos_Wr and each floor row is pos_Ws high, so rows here are 40 px where the glass
        ' table uses 50.
        Dim pos_Wq As Single = 20                     '表と表の間隔
        Dim pos_Wr As Single = 20                     'ヘッダー行の高さ
        Dim pos_Ws As Single = 40                     '行の高さ
        Dim pos_Wt As Single = 5
        Dim pos_Wu As Single = 5

        ' Added up from page_x, these widths give the column edges 10, 60, 110, 170, 230, 290,
        ' 350, 410 and 470: ＃, floor, then three pairs of load and area columns 60 px each.
        Dim pos_Wv As Single = 50
        Dim pos_Ww As Single = 50
        Dim pos_Wx As Single = 60
        Dim pos_Wy As Single = 60
        Dim pos_Wz As Single = 60
        Dim pos_Wza As Single = 60
        Dim pos_Wzb As Single = 60
        Dim pos_Wzc As Single = 60
        ' Horizontal gap between the right edge of the wider table and the left edge of both
        ' images.
        Dim pos_Wzd As Single = 50      '図と表の間隔
        '列幅
        Dim filesize_zu_w0 As Integer = 149
        Dim filesize_zu_h0 As Integer = 148
        Dim filesize_zu_w As Integer = 210       '部位図の幅
        Dim filesize_zu_h As Integer = 148       '部位図の高さ
        Dim filesize_sec_w As Integer = 180      '断面図の幅
        Dim filesize_sec_h As Integer = 240      '断面図の高さ

        ' The notes start at x 10 (page_x plus zero) and 20 px below the last load row. Lines are
        ' 20 px apart, and note text is indented 70 px, to x 80, so it clears the 8 pt headings.
        Dim pos_note_x As Single = 0 ' ノートの位置座標
        Dim pos_note_y As Single = 20 ' ノートの位置座標
        Dim pos_note_y2 As Single = 20           'ノートの行間
        Dim pos_note_x1 As Single = 70             'print_Noteの欄１の間隔

        ' 一段目の記入欄
        Dim pos_y1 As Single = page_y + 1 * pos_H    '表の１行目
        ' Row n of the first table spans pos_y(n) to pos_y(n+1). For example, row 4, the design
        ' load heading, runs from 80 to 100, and its text is drawn at y 85.
        Dim pos_y2 As Single = page_y + 2 * pos_H    '表の２行目
        Dim pos_y3 As Single = page_y + 3 * pos_H    '表の３行目
        Dim pos_y4 As Single = page_y + 4 * pos_H    '表の4行目
        Dim pos_y5 As Single = page_y + 5 * pos_H    '表の5行目
        Dim pos_y6 As Single = page_y + 6 * pos_H    '表の6行目
        Dim pos_y7 As Single = page_y + 7 * pos_H    '表の7行目
        Dim pos_y8 As Single = page_y + 8 * pos_H    '表の8行目
        Dim pos_y9 As Single = page_y + 9 * pos_H    '表の9行目
        Dim pos_y10 As Single = page_y + 10 * pos_H    '表の10行目
        Dim pos_y11 As Single = page_y + 11 * pos_H    '表の11行目
        Dim pos_y12 As Single = page_y + 12 * pos_H    '表の12行目

        ' 一段目の記入欄
        Dim pos_x1 As Single = page_x + page_labelW     '検討部位の枠の左端
        ' pos_x1 = 10 + 80 = 90 and pos_x2 = 90 + 200 = 290. pos_x3 = 290 + 340 = 630 is the right
        ' end of every rule in the first table.
        Dim pos_x2 As Single = pos_x1 + page_framW      '検討部位の枠の右端

        Dim pos_x3 As Single = pos_x2 + page_valueW

        ' The building name is joined directly after the title with no separator.
        gr.DrawString("板ガラスの耐風圧検討" & WelbeRa.Bldg_name, New Font(Font_type, Font_size_T), Brushes.Black, page_x, page_y + pos_y_moji)

        ' Rows 1 to 3 carry their labels at page_x, while rows 4 to 11 carry sub-labels at pos_x1.
        ' The design load label at page_x in row 4 therefore stands beside all eight sub-rows
        ' beneath it.
        gr.DrawString("検討部位", New Font(Font_type, Font_size_T), Brushes.Black, page_x, pos_y1 + pos_y_moji)
        gr.DrawString("支持方法", New Font(Font_type, Font_size_T), Brushes.Black, page_x, pos_y2 + pos_y_moji)
        gr.DrawString("計算内容", New Font(Font_type, Font_size_T), Brushes.Black, page_x, pos_y3 + pos_y_moji)
        gr.DrawString("設計荷重", New Font(Font_type, Font_size_T), Brushes.Black, page_x, pos_y4 + pos_y_moji)
        gr.DrawString("建設予定地", New Font(Font_type, Font_size_T), Brushes.Black, pos_x1, pos_y4 + pos_y_moji)
        gr.DrawString("基準風速", New Font(Font_type, Font_size_T), Brushes.Black, pos_x1, pos_y5 + pos_y_moji)
        gr.DrawString("建物の型", New Font(Font_type, Font_size_T), Brushes.Black, pos_x1, pos_y6 + pos_y_moji)
        gr.DrawString("建物の高さと軒の高さとの平均H", New Font(Font_type, Font_size_T), Brushes.Black, pos_x1, pos_y7 + pos_y_moji)
        gr.DrawString("建物の短辺長さb", New Font(Font_type, Font_size_T), Brushes.Black, pos_x1, pos_y8 + pos_y_moji)
        gr.DrawString("隅角部のコーナーからの幅a'", New Font(Font_type, Font_size_T), Brushes.Black, pos_x1, pos_y9 + pos_y_moji)
        gr.DrawString("地表面粗度区分", New Font(Font_type, Font_size_T), Brushes.Black, pos_x1, pos_y10 + pos_y_moji)
        gr.DrawString("再現期間", New Font(Font_type, Font_size_T), Brushes.Black, pos_x1, pos_y11 + pos_y_moji)

        ' a' is 0.1 times the smaller of 2H and b. For example, H = 10 and b = 15 give 2H = 20,
        ' which is cut to 15, so a' = 1.5.
        Dim start_H As Single = 2 * WelbeRa.Hi

        ' When b equals 2H the test fails and 2H is kept, which is the same value, so a tie needs
        ' no special case.
        If (WelbeRa.Haba < start_H) Then
            start_H = WelbeRa.Haba
        End If
        ' a' uses Format1 while H and b use Format2, so a' can show a different number of decimal
        ' places. These strings are built in both modes but drawn only when the wind load is not
        ' set directly.
        Dim Aprime_0 As String = Format(start_H * 0.1, WelbeRa.Format1)
        Dim Hi_0 As String = Format(WelbeRa.Hi, WelbeRa.Format2)
        Dim Haba_0 As String = Format(WelbeRa.Haba, WelbeRa.Format2)

        ' The part, support method and calculation type are looked up by index in name arrays, so
        ' OptSelected_No, Siji_No and Cal_No must be valid indexes into those arrays or the lookup
        ' throws.
        gr.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(Font_type, Font_size_T), Brushes.Black, pos_x1, pos_y1 + pos_y_moji)
        gr.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(Font_type, Font_size_T), Brushes.Black, pos_x1, pos_y2 + pos_y_moji)
        gr.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(Font_type, Font_size_T), Brushes.Black, pos_x1, pos_y3 + pos_y_moji)

        ' Rows 4 to 11 are filled either from the wind-speed inputs or, when the wind load was
        ' entered directly, with "-" in every row. Wind_load_set_Flag is a Boolean, so the ElseIf
        ' covers exactly the remaining case.
        If (WelbeRa.Wind_load_set_Flag = False) Then
            ' 一段目の記入欄
            If (WelbeRa.V0_set_Flag = True) Then
                ' The location is shown only when the wind speed was set from a location. The wind
                ' speed is shown in both cases.
                gr.DrawString(WelbeRa.disp_pref & " " & WelbeRa.disp_city, New Font(Font_type, Font_size_T), Brushes.Black, pos_x2, pos_y4 + pos_y_moji)
            Else
                gr.DrawString("-", New Font(Font_type, Font_size_T), Brushes.Black, pos_x2, pos_y4 + pos_y_moji)
            End If
            '風速
            gr.DrawString(WelbeRa.V0 & "  " & "[m/sec]", New Font(Font_type, Font_size_T), Brushes.Black, pos_x2, pos_y5 + pos_y_moji)
            '建物の型
            gr.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(Font_type, Font_size_T), Brushes.Black, pos_x2, pos_y6 + pos_y_moji)

            '建物の高さと軒の高さとの平均H
            gr.DrawString(Hi_0 & "  " & "[m]", New Font(Font_type, Font_size_T), Brushes.Black, pos_x2, pos_y7 + pos_y_moji)
            '建物の短辺長さb
            gr.DrawString(Haba_0 & "  " & "[m]", New Font(Font_type, Font_size_T), Brushes.Black, pos_x2, pos_y8 + pos_y_moji)
            '隅角部のコーナーからの幅a'
            gr.DrawString(Aprime_0 & "  " & "[m]", New Font(Font_type, Font_size_T), Brushes.Black, pos_x2, pos_y9 + pos_y_moji)
            '地表面粗度区分
            If (WelbeRa.Sodo_No = 1) Then
                ' Only roughness category 1 is drawn with the smaller 8.5 pt font; every other
                ' category uses the 10 pt table font.
                gr.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(Font_type, Font_size_h), Brushes.Black, pos_x2, pos_y10 + pos_y_moji)
            Else
                gr.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(Font_type, Font_size_T), Brushes.Black, pos_x2, pos_y10 + pos_y_moji)
            End If

            '再現期間
            If (WelbeRa.RepPer_Flag = True) Then
                ' Sai_No indexes the list of return periods in the same way that Sodo_No indexes
                ' the roughness names above.
                gr.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(Font_type, Font_size_T), Brushes.Black, pos_x2, pos_y11 + pos_y_moji)
            Else
                ' When RepPer_Flag is false, the free text in sai_dir is shown instead of a name
                ' from the list.
                gr.DrawString(WelbeRa.sai_dir, New Font(Font_type, Font_size_T), Brushes.Black, pos_x2, pos_y11 + pos_y_moji)          '期間（任意の場合）
            End If

        ElseIf (WelbeRa.Wind_load_set_Flag = True) Then
            ' 一段目の記入欄
            gr.DrawString("-", New Font(Font_type, Font_size_T), Brushes.Black, pos_x2, pos_y4 + pos_y_moji)
            '風速
            gr.DrawString("-", New Font(Font_type, Font_size_T), Brushes.Black, pos_x2, pos_y5 + pos_y_moji)
            '建物の型
            gr.DrawString("-", New Font(Font_type, Font_size_T), Brushes.Black, pos_x2, pos_y6 + pos_y_moji)

            '建物の高さと軒の高さとの平均H
            gr.DrawString("-", New Font(Font_type, Font_size_T), Brushes.Black, pos_x2, pos_y7 + pos_y_moji)
            '建物の短辺長さb
            gr.DrawString("-", New Font(Font_type, Font_size_T), Brushes.Black, pos_x2, pos_y8 + pos_y_moji)
            '隅角部のコーナーからの幅a'
            gr.DrawString("-", New Font(Font_type, Font_size_T), Brushes.Black, pos_x2, pos_y9 + pos_y_moji)
            '地表面粗度区分
            gr.DrawString("-", New Font(Font_type, Font_size_T), Brushes.Black, pos_x2, pos_y10 + pos_y_moji)

            '再現期間
            gr.DrawString("-", New Font(Font_type, Font_size_T), Brushes.Black, pos_x2, pos_y11 + pos_y_moji)

        End If


        ' The 2 px rules mark the top of the table, the start of the design load block and the
        ' bottom of the table. The rows in between start at pos_x1, so the design load label cell
        ' spans rows 4 to 11 with no divisions.
        gr.DrawLine(New Pen(Color.Black, 2), page_x, pos_y1, pos_x3, pos_y1)
        gr.DrawLine(New Pen(Color.Black), page_x, pos_y2, pos_x3, pos_y2)
        gr.DrawLine(New Pen(Color.Black), page_x, pos_y3, pos_x3, pos_y3)
        gr.DrawLine(New Pen(Color.Black, 2), page_x, pos_y4, pos_x3, pos_y4)
        gr.DrawLine(New Pen(Color.Black), pos_x1, pos_y5, pos_x3, pos_y5)
        gr.DrawLine(New Pen(Color.Black), pos_x1, pos_y6, pos_x3, pos_y6)
        gr.DrawLine(New Pen(Color.Black), pos_x1, pos_y7, pos_x3, pos_y7)
        gr.DrawLine(New Pen(Color.Black), pos_x1, pos_y8, pos_x3, pos_y8)
        gr.DrawLine(New Pen(Color.Black), pos_x1, pos_y9, pos_x3, pos_y9)
        gr.DrawLine(New Pen(Color.Black), pos_x1, pos_y10, pos_x3, pos_y10)
        gr.DrawLine(New Pen(Color.Black), pos_x1, pos_y11, pos_x3, pos_y11)
        gr.DrawLine(New Pen(Color.Black, 2), page_x, pos_y12, pos_x3, pos_y12)

        ' 二段目の記入欄（ガラス構成）

        Dim pos_y12b_1 As Single = pos_y12 + pos_y_hyou
        ' The glass header rows sit at y 260, 280 and 300, and pos_y12b_4 = 320 is where the first
        ' floor row starts.
        Dim pos_y12b_2 As Single = pos_y12b_1 + 1 * pos_HB
        Dim pos_y12b_3 As Single = pos_y12b_1 + 2 * pos_HB
        Dim pos_y12b_4 As Single = pos_y12b_1 + 3 * pos_HB

        ' The left edges of the glass table are pos_b_x = 10, pos_li_x = 60 and pos_bb_x_kk = 110.
        ' The ＃ column is the band from 10 to 60.
        Dim pos_b_x As Single = page_x + pos_x_kaisuu

        Dim pos_li_x As Single = pos_b_x + pos_W3
        Dim pos_bb_x_kk As Single = pos_li_x + pos_W4
        ' Set in both branches below, so it always has a value before pos_g_x1 is computed from
        ' it.
        Dim pos_bb_x_bz As Single
        ' When wind loads are entered directly there is no height above ground, so the height
        ' column gets zero width and the glass columns move left by pos_W5.
        If (WelbeRa.Wind_load_set_Flag = False) Then
            pos_bb_x_bz = pos_bb_x_kk + pos_W5
        Else
            pos_bb_x_bz = pos_bb_x_kk
        End If

        ' pos_W6 to pos_W8 are zero, so pos_g_x1, pos_g_x2 and pos_g_x3 all equal pos_bb_x_bz. The
        ' glass columns begin directly after the height column, at 170, or after the floor column,
        ' at 110, when the height column is dropped.
        Dim pos_g_x1 As Single = pos_bb_x_bz + pos_W6
        Dim pos_g_x2 As Single = pos_g_x1 + pos_W7
        Dim pos_g_x3 As Single = pos_g_x2 + pos_W8
        Dim pos_g_x4 As Single = pos_g_x3 + pos_Wa
        Dim pos_g_x5 As Single = pos_g_x4 + pos_Wb
        Dim pos_g_x6 As Single = pos_g_x5 + pos_Wc
        Dim pos_g_x7 As Single = pos_g_x6 + pos_Wd
        Dim pos_g_x8 As Single = pos_g_x7 + pos_We
        Dim pos_g_x9 As Single = pos_g_x8 + pos_Wf
        Dim pos_g_x10 As Single = pos_g_x9 + pos_Wg
        Dim pos_g_x11 As Single = pos_g_x10 + pos_Wh
        Dim pos_g_x12 As Single = pos_g_x11 + pos_Wi
        Dim pos_g_x13 As Single = pos_g_x12 + pos_Wj
        Dim pos_g_x14 As Single = pos_g_x13 + pos_Wk
        ' pos_g_x15 is the right edge used to place the images: 610 or 660 when the height column
        ' is shown, and 550 or 600 when it is dropped in direct wind-load mode.
        Dim pos_g_x15 As Single = pos_g_x14 + pos_Wo

        ' The ＃ header is centred across all three header rows, at x 35 and y 290.
        gr.DrawString("＃", New Font(Font_type, Font_size_T), Brushes.Black, (pos_b_x + pos_li_x) / 2, (pos_y12b_1 + pos_y12b_4) / 2, stringFormat1)

        If (WelbeRa.Wind_load_set_Flag = False) Then
            ' The height header is split over the three header rows, each piece centred at x 140:
            ' "地盤面か" at y 270, "らの高さ" at y 290 and "[m]" at y 310.
            gr.DrawString("階数", New Font(Font_type, Font_size_T), Brushes.Black, (pos_li_x + pos_bb_x_kk) / 2, (pos_y12b_1 + pos_y12b_4) / 2, stringFormat1)
            gr.DrawString("地盤面か", New Font(Font_type, Font_size_T), Brushes.Black, (pos_bb_x_kk + pos_bb_x_bz) / 2, (pos_y12b_1 + pos_y12b_2) / 2, stringFormat1)
            gr.DrawString("らの高さ", New Font(Font_type, Font_size_T), Brushes.Black, (pos_bb_x_kk + pos_bb_x_bz) / 2, (pos_y12b_2 + pos_y12b_3) / 2, stringFormat1)
            gr.DrawString("[m]", New Font(Font_type, Font_size_T), Brushes.Black, (pos_bb_x_kk + pos_bb_x_bz) / 2, (pos_y12b_3 + pos_y12b_4) / 2, stringFormat1)
        Else
            ' In direct wind-load mode the second column is headed "層" in place of "階数", and no
            ' height header is drawn because that column has zero width.
            gr.DrawString("層", New Font(Font_type, Font_size_T), Brushes.Black, (pos_li_x + pos_bb_x_kk) / 2, (pos_y12b_1 + pos_y12b_4) / 2, stringFormat1)

        End If

        ' The glass title and its explanation are centred over pos_g_x3 to pos_g_x10, at x 390
        ' with the height column, in the first and second header rows (y 270 and 290).
        gr.DrawString("ガラス構成", New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x10) / 2, (pos_y12b_1 + pos_y12b_2) / 2, stringFormat1)

        gr.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x10) / 2, (pos_y12b_2 + pos_y12b_3) / 2, stringFormat1)
        ' The outdoor heading spans pos_g_x3 to pos_g_x6 (200 px), the "-" heading spans the 40 px
        ' centre column, and the indoor heading spans pos_g_x7 to pos_g_x10.
        gr.DrawString("室外側", New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x6) / 2, (pos_y12b_3 + pos_y12b_4) / 2, stringFormat1)
        gr.DrawString("-", New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x6 + pos_g_x7) / 2, (pos_y12b_3 + pos_y12b_4) / 2, stringFormat1)
        gr.DrawString("室内側", New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x7 + pos_g_x10) / 2, (pos_y12b_3 + pos_y12b_4) / 2, stringFormat1)

        ' The top and bottom header rules start at pos_li_x, not at pos_b_x, so the ＃ column has
        ' no horizontal rules in its header.
        gr.DrawLine(New Pen(Color.Black), pos_li_x, pos_y12b_1, pos_g_x10, pos_y12b_1)          'ガラス構成の上線
        gr.DrawLine(New Pen(Color.Black), pos_bb_x_bz, pos_y12b_2, pos_g_x3, pos_y12b_2)          'ガラス構成の中の真ん中線
        ' This rule at y 300 separates the two title rows from the outdoor, "-" and indoor labels.
        ' It spans only the glass columns, 170 to 610.
        gr.DrawLine(New Pen(Color.Black), pos_g_x3, pos_y12b_3, pos_g_x10, pos_y12b_3)          'ガラス構成の中の真ん中線を分割
        gr.DrawLine(New Pen(Color.Black), pos_li_x, pos_y12b_4, pos_g_x10, pos_y12b_4)          'ガラス構成の下線

        Dim pos_ng_y_end As Single

        ' Rows are numbered from 1, so element 0 of each per-row array is never drawn. The row
        ' label in the first column is the loop counter itself, not a value read from an array.
        For Kaisuu As Integer = 1 To ca
            ' The y argument is the midpoint of row Kaisuu. pos_y12b_4 is 320, so row 1 spans 320
            ' to 370 and its text is centred at 345.
            gr.DrawString(CStr(Kaisuu), New Font(Font_type, Font_size_T), Brushes.Black, (pos_b_x + pos_li_x) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0) / 2, stringFormat1)
            ' dispW_kaisuu fills the second column. In direct wind-load mode the same array is
            ' shown under the "層" header.
            gr.DrawString(CStr(WelbeRa.dispW_kaisuu(Kaisuu)), New Font(Font_type, Font_size_T), Brushes.Black, (pos_li_x + pos_bb_x_kk) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0) / 2, stringFormat1)
            If (WelbeRa.Wind_load_set_Flag = False) Then
                ' The height value is drawn only when its column exists; otherwise pos_bb_x_kk
                ' equals pos_bb_x_bz and there would be no space for it.
                gr.DrawString(CStr(WelbeRa.dispW_Grnd_GlsTop_h(Kaisuu)), New Font(Font_type, Font_size_T), Brushes.Black, (pos_bb_x_kk + pos_bb_x_bz) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0) / 2, stringFormat1)
            End If

            '単板
            If (WelbeRa.disp_Num_glass(Kaisuu) = 0) Then
                ' Adding -2/3 or +2/3 of pos_W0 before halving moves the text up or down by
                ' pos_W0/3, which gives three lines at 328.3, 345 and 361.7 in row 1. "/" is
                ' floating-point division, so 2 / 3 is 0.667 and not 0.
                gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 0, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x4) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                ' A single pane uses only the first pane column, centred at x 210 (with the height
                ' column). The two name parts go on the upper and middle lines and the nominal
                ' thickness on the lower line.
                gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 0, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x4) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x4) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
            End If

            '2枚構成
            If (WelbeRa.disp_Num_glass(Kaisuu) = 1) Then
                ' A first gap equal to "A" is drawn alone in the centre column under the "-"
                ' header, with no gapL line. Any other gap is drawn in the narrow column after its
                ' pane, with gapL on the lower line.
                If (WelbeRa.dispW_G_G_gap(Kaisuu, 0) = "A") Then
                    ' With a gap of "A", the first pane is centred at x 210 on the outdoor side,
                    ' the gap code at x 390 on the top line of the centre column, and the second
                    ' pane at x 450, the first indoor pane column. The outdoor gap and pane
                    ' columns between 250 and 370 stay empty.
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 0, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x4) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 0, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x4) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x4) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_G_gap(Kaisuu, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x6 + pos_g_x7) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 1, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x7 + pos_g_x8) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 1, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x7 + pos_g_x8) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x7 + pos_g_x8) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                Else
                    ' With any other gap code, both panes and the gap stay on the outdoor side:
                    ' pane at x 210, gap and gapL at x 270, second pane at x 330. Nothing is drawn
                    ' from the centre column rightwards.
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 0, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x4) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 0, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x4) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x4) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_G_gap(Kaisuu, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x4 + pos_g_x5) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_G_gapL(Kaisuu, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x4 + pos_g_x5) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 1, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x5 + pos_g_x6) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 1, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x5 + pos_g_x6) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x5 + pos_g_x6) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                End If
            End If

            '3枚構成
            If (WelbeRa.disp_Num_glass(Kaisuu) = 2) Then
                ' This branch puts the first gap in the centre column, so the first pane is the
                ' outdoor side and the second and third panes fill the indoor side.
                If (WelbeRa.dispW_G_G_gap(Kaisuu, 0) = "A") Then
                    ' First gap "A": the outdoor pane is at x 210, "A" is at x 390, the second
                    ' pane is at x 450, and the second gap and third pane follow at x 510 and x
                    ' 570.
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 0, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x4) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 0, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x4) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x4) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_G_gap(Kaisuu, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x6 + pos_g_x7) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 1, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x7 + pos_g_x8) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 1, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x7 + pos_g_x8) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x7 + pos_g_x8) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                    ' pos_Wh and pos_Wi are zero, so pos_g_x10, pos_g_x11 and pos_g_x12 are all
                    ' 610. The second gap and the third pane are therefore centred on the right
                    ' border of the glass table, so this case uses the pos_g_x8 to pos_g_x10 columns.
                    If (WelbeRa.dispW_G_G_gap(Kaisuu, 1) = "A") Then
                        gr.DrawString(WelbeRa.dispW_G_G_gap(Kaisuu, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x8 + pos_g_x9) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_G_gapL(Kaisuu, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x8 + pos_g_x9) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 2, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x9 + pos_g_x10) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 2, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x9 + pos_g_x10) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 2), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x9 + pos_g_x10) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                    Else
                        gr.DrawString(WelbeRa.dispW_G_G_gap(Kaisuu, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x8 + pos_g_x9) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_G_gapL(Kaisuu, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x8 + pos_g_x9) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 2, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x9 + pos_g_x10) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 2, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x9 + pos_g_x10) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 2), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x9 + pos_g_x10) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                    End If
                Else
                    ' When the first gap is not "A", the outdoor side holds pane 0, gap 0 and pane
                    ' 1. The second gap then always goes in the centre column without its gapL,
                    ' whatever its value.
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 0, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x4) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                    ' Here the centres are x 210, 270, 330, 390 and 450 for pane 0, gap 0, pane 1,
                    ' gap 1 and pane 2, so the columns from pos_g_x8 to pos_g_x10 stay empty.
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 0, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x4) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x4) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_G_gap(Kaisuu, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x4 + pos_g_x5) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_G_gapL(Kaisuu, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x4 + pos_g_x5) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 1, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x5 + pos_g_x6) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 1, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x5 + pos_g_x6) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x5 + pos_g_x6) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_G_gap(Kaisuu, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x6 + pos_g_x7) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 2, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x7 + pos_g_x8) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 2, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x7 + pos_g_x8) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 2), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x7 + pos_g_x8) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                End If
            End If

            '4枚構成
            If (WelbeRa.disp_Num_glass(Kaisuu) = 3) Then
                ' Four panes and three gaps fill the seven columns from pos_g_x3 to pos_g_x10 in
                ' order, so the second gap is always in the centre column. pos_g_x10 to pos_g_x14
                ' are all 610, the right border, so nothing is placed there. The gap codes decide
                ' only which gaps also show gapL.
                If (WelbeRa.dispW_G_G_gap(Kaisuu, 0) = "A") Then
                    ' The seven items take the centres x 210, 270, 330, 390, 450, 510 and 570 in
                    ' every branch. When the first gap is "A", it is drawn without gapL.
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 0, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x4) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 0, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x4) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x4) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_G_gap(Kaisuu, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x4 + pos_g_x5) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                    ' If the second gap is also "A", it is drawn without gapL and the third gap
                    ' gets gapL. Otherwise the second gap gets gapL and the third gap does not.
                    If (WelbeRa.dispW_G_G_gap(Kaisuu, 1) = "A") Then
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 1, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x5 + pos_g_x6) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 1, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x5 + pos_g_x6) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x5 + pos_g_x6) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_G_gap(Kaisuu, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x6 + pos_g_x7) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 2, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x7 + pos_g_x8) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 2, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x7 + pos_g_x8) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 2), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x7 + pos_g_x8) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_G_gap(Kaisuu, 2), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x8 + pos_g_x9) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_G_gapL(Kaisuu, 2), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x8 + pos_g_x9) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 3, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x9 + pos_g_x10) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 3, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x9 + pos_g_x10) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 3), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x9 + pos_g_x10) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                    Else
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 1, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x5 + pos_g_x6) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 1, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x5 + pos_g_x6) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x5 + pos_g_x6) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_G_gap(Kaisuu, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x6 + pos_g_x7) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_G_gapL(Kaisuu, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x6 + pos_g_x7) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 2, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x7 + pos_g_x8) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 2, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x7 + pos_g_x8) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 2), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x7 + pos_g_x8) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_G_gap(Kaisuu, 2), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x8 + pos_g_x9) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 3, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x9 + pos_g_x10) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 3, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x9 + pos_g_x10) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 3), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x9 + pos_g_x10) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                    End If
                Else
                    ' When the first gap is not "A", it carries its gapL, while the second gap in
                    ' the centre column never does, whatever its value.
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 0, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x4) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 0, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x4) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x3 + pos_g_x4) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_G_gap(Kaisuu, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x4 + pos_g_x5) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_G_gapL(Kaisuu, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x4 + pos_g_x5) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 1, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x5 + pos_g_x6) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 1, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x5 + pos_g_x6) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x5 + pos_g_x6) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                    gr.DrawString(WelbeRa.dispW_G_G_gap(Kaisuu, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x6 + pos_g_x7) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                    ' If the third gap is "A", its gapL is not drawn; either way it and the fourth
                    ' pane take the pos_g_x8 to pos_g_x10 columns.
                    If (WelbeRa.dispW_G_G_gap(Kaisuu, 2) = "A") Then
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 2, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x7 + pos_g_x8) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 2, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x7 + pos_g_x8) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 2), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x7 + pos_g_x8) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_G_gap(Kaisuu, 2), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x8 + pos_g_x9) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 3, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x9 + pos_g_x10) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 3, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x9 + pos_g_x10) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 3), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x9 + pos_g_x10) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                    Else
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 2, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x7 + pos_g_x8) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 2, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x7 + pos_g_x8) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 2), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x7 + pos_g_x8) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_G_gap(Kaisuu, 2), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x8 + pos_g_x9) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_G_gapL(Kaisuu, 2), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x8 + pos_g_x9) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 3, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x9 + pos_g_x10) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 2 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_name2(Kaisuu, 3, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x9 + pos_g_x10) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 - 0 / 3 * pos_W0) / 2, stringFormat1)
                        gr.DrawString(WelbeRa.dispW_G_NomThick(Kaisuu, 3), New Font(Font_type, Font_size_T), Brushes.Black, (pos_g_x9 + pos_g_x10) / 2, (pos_y12b_4 + (Kaisuu - 1) * pos_W0 + pos_y12b_4 + Kaisuu * pos_W0 + 2 / 3 * pos_W0) / 2, stringFormat1)
                    End If
                End If
            End If

            ' Each row's bottom rule lies at 320 + 50 × Kaisuu, for example at 370, 420 and 470
            ' for three floors. It spans 60 to 610, leaving the ＃ column without rules.
            gr.DrawLine(New Pen(Color.Black), pos_li_x, pos_y12b_4 + Kaisuu * pos_W0, pos_g_x10, pos_y12b_4 + Kaisuu * pos_W0)          'ガラス構成欄の行の下線
            ' pos_ng_y_end ends as the bottom of the last row, 320 + 50 × ca. If
            ' ca is below 1 the loop never runs and this stays 0, so the next table starts
            ' at y = pos_Wq.
            pos_ng_y_end = pos_y12b_4 + Kaisuu * pos_W0
        Next

        ' The vertical lines are drawn after the loop because their lower end is the bottom of the
        ' last row. None of them start left of pos_li_x, so the ＃ column has no grid lines.
        gr.DrawLine(New Pen(Color.Black), pos_li_x, pos_y12b_1, pos_li_x, pos_ng_y_end)   '階数欄の左の縦線
        ' pos_g_x1 and pos_g_x2 equal pos_g_x3, because pos_W6 to pos_W8 are zero, so these two
        ' lines fall on the glass table's left border at 170 (or 110).
        gr.DrawLine(New Pen(Color.Black), pos_bb_x_kk, pos_y12b_1, pos_bb_x_kk, pos_ng_y_end)   '階数欄の右の縦線
        gr.DrawLine(New Pen(Color.Black), pos_bb_x_bz, pos_y12b_1, pos_bb_x_bz, pos_ng_y_end)   '地盤面からの高さ欄の右の縦線
        gr.DrawLine(New Pen(Color.Black), pos_g_x1, pos_y12b_2, pos_g_x1, pos_ng_y_end)
        gr.DrawLine(New Pen(Color.Black), pos_g_x2, pos_y12b_2, pos_g_x2, pos_ng_y_end)
        ' The outer glass lines start at the top header row. The centre-column lines start at
        ' pos_y12b_3 because that column exists only in the third header row.
        gr.DrawLine(New Pen(Color.Black), pos_g_x3, pos_y12b_1, pos_g_x3, pos_ng_y_end)   'ガラス構成欄の左の縦線
        ' The lines at pos_g_x6 and pos_g_x7 (370 and 410) bound the centre column. Starting them
        ' at 300 keeps them out of the two title rows above.
        gr.DrawLine(New Pen(Color.Black), pos_g_x6, pos_y12b_3, pos_g_x6, pos_ng_y_end)
        gr.DrawLine(New Pen(Color.Black), pos_g_x7, pos_y12b_3, pos_g_x7, pos_ng_y_end)
        gr.DrawLine(New Pen(Color.Black), pos_g_x10, pos_y12b_1, pos_g_x10, pos_ng_y_end)   'ガラス構成欄の右の縦線

        ' 三段目の記入欄（設計荷重と面積）
        Dim pos_ya As Single = pos_ng_y_end + pos_Wq
        ' The load table starts 20 px below the glass table. With three floors pos_ng_y_end is
        ' 470, so the header rows start at 490, 510 and 530 and the body starts at pos_yd = 550.
        Dim pos_yb As Single = pos_ya + 1 * pos_Wr
        Dim pos_yc As Single = pos_ya + 2 * pos_Wr
        Dim pos_yd As Single = pos_ya + 3 * pos_Wr

        ' Column edges, left to right: 10, 60, 110, 170, 230, 290, 350, 410 and 470. Each of the
        ' three load types gets a 60 px load column and a 60 px area column.
        Dim pos_ya_x As Single = page_x + pos_Wp
        Dim pos_ya_yz As Single = pos_ya_x + pos_Wv
        Dim pos_ya_hv_kk As Single = pos_ya_yz + pos_Ww
        Dim pos_ya_hv_yz As Single = pos_ya_hv_kk + pos_Wx
        Dim pos_ya_hv_hv As Single = pos_ya_hv_yz + pos_Wy
        Dim pos_ya_hi_kk As Single = pos_ya_hv_hv + pos_Wz
        Dim pos_ya_hi_yz As Single = pos_ya_hi_kk + pos_Wza
        Dim pos_ya_hi_hi As Single = pos_ya_hi_yz + pos_Wzb
        Dim pos_ya_vv As Single = pos_ya_hi_hi + pos_Wzc

        ' When wind loads are entered directly, the general and corner negative-pressure columns
        ' collapse to zero width at pos_ya_hv_hv. All the rules of this table then stop at 230,
        ' after the single load and area pair.
        If (WelbeRa.Wind_load_set_Flag = True) Then
            ' Setting the four right-hand edges equal to pos_ya_hv_hv (230) makes every vertical
            ' line and every rule that uses them stop at 230, without a separate drawing path.
            pos_ya_hi_kk = pos_ya_hv_hv
            pos_ya_hi_yz = pos_ya_hv_hv
            pos_ya_hi_hi = pos_ya_hv_hv
            pos_ya_vv = pos_ya_hv_hv
        End If

        ' As in the glass table, the ＃ and floor labels are centred over all three header rows, at
        ' y pos_ya + 30.
        gr.DrawString("＃", New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_x + pos_ya_yz) / 2, (pos_ya + pos_yd) / 2, stringFormat1)

        If (WelbeRa.Wind_load_set_Flag = False) Then
            gr.DrawString("階数", New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_yz + pos_ya_hv_kk) / 2, (pos_ya + pos_yd) / 2, stringFormat1)
        Else
            gr.DrawString("層", New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_yz + pos_ya_hv_kk) / 2, (pos_ya + pos_yd) / 2, stringFormat1)
        End If

        If (WelbeRa.Wind_load_set_Flag = False) Then
            ' Each load type has a group heading centred across its two columns in the top row,
            ' "設計荷重" and "面積" in the second row, and the units in the third row.
            gr.DrawString("正圧", New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hv_kk + pos_ya_hv_hv) / 2, (pos_ya + pos_yb) / 2, stringFormat1)
            gr.DrawString("設計荷重", New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hv_kk + pos_ya_hv_yz) / 2, (pos_yb + pos_yc) / 2, stringFormat1)
            gr.DrawString("面積", New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hv_yz + pos_ya_hv_hv) / 2, (pos_yb + pos_yc) / 2, stringFormat1)
            ' The two spaces after "m" leave room for the smaller "2" drawn next as a superscript.
            gr.DrawString("[N/m  ]", New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hv_kk + pos_ya_hv_yz) / 2, (pos_yc + pos_yd) / 2, stringFormat1)
            ' The superscript is shifted 12 px right and 3 px up from the centre of "[N/m  ]". The
            ' "[m  ]" label is shorter, so its "2" is shifted only 4 px.
            gr.DrawString("2", New Font(Font_type, Font_size_s), Brushes.Black, (pos_ya_hv_kk + pos_ya_hv_yz) / 2 + 3 * cap_supsc_s, (pos_yc + pos_yd) / 2 + cap_dots_s, stringFormat1)
            gr.DrawString("[m  ]", New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hv_yz + pos_ya_hv_hv) / 2, (pos_yc + pos_yd) / 2, stringFormat1)
            gr.DrawString("2", New Font(Font_type, Font_size_s), Brushes.Black, (pos_ya_hv_yz + pos_ya_hv_hv) / 2 + cap_supsc_s, (pos_yc + pos_yd) / 2 + cap_dots_s, stringFormat1)

            gr.DrawString("負圧（一般部）", New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hv_hv + pos_ya_hi_yz) / 2, (pos_ya + pos_yb) / 2, stringFormat1)
            gr.DrawString("設計荷重", New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hv_hv + pos_ya_hi_kk) / 2, (pos_yb + pos_yc) / 2, stringFormat1)
            gr.DrawString("面積", New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hi_kk + pos_ya_hi_yz) / 2, (pos_yb + pos_yc) / 2, stringFormat1)
            gr.DrawString("[N/m  ]", New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hv_hv + pos_ya_hi_kk) / 2, (pos_yc + pos_yd) / 2, stringFormat1)
            gr.DrawString("2", New Font(Font_type, Font_size_s), Brushes.Black, (pos_ya_hv_hv + pos_ya_hi_kk) / 2 + 3 * cap_supsc_s, (pos_yc + pos_yd) / 2 + cap_dots_s, stringFormat1)
            gr.DrawString("[m  ]", New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hi_kk + pos_ya_hi_yz) / 2, (pos_yc + pos_yd) / 2, stringFormat1)
            gr.DrawString("2", New Font(Font_type, Font_size_s), Brushes.Black, (pos_ya_hi_kk + pos_ya_hi_yz) / 2 + cap_supsc_s, (pos_yc + pos_yd) / 2 + cap_dots_s, stringFormat1)

            gr.DrawString("負圧（隅角部）", New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hi_yz + pos_ya_vv) / 2, (pos_ya + pos_yb) / 2, stringFormat1)
            gr.DrawString("設計荷重", New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hi_yz + pos_ya_hi_hi) / 2, (pos_yb + pos_yc) / 2, stringFormat1)
            gr.DrawString("面積", New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hi_hi + pos_ya_vv) / 2, (pos_yb + pos_yc) / 2, stringFormat1)
            gr.DrawString("[N/m  ]", New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hi_yz + pos_ya_hi_hi) / 2, (pos_yc + pos_yd) / 2, stringFormat1)
            gr.DrawString("2", New Font(Font_type, Font_size_s), Brushes.Black, (pos_ya_hi_yz + pos_ya_hi_hi) / 2 + 3 * cap_supsc_s, (pos_yc + pos_yd) / 2 + cap_dots_s, stringFormat1)
            gr.DrawString("[m  ]", New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hi_hi + pos_ya_vv) / 2, (pos_yc + pos_yd) / 2, stringFormat1)
            gr.DrawString("2", New Font(Font_type, Font_size_s), Brushes.Black, (pos_ya_hi_hi + pos_ya_vv) / 2 + cap_supsc_s, (pos_yc + pos_yd) / 2 + cap_dots_s, stringFormat1)
        Else
            ' Drawing an empty string draws nothing, so in direct wind-load mode the top header
            ' row stays blank above the single load and area pair.
            gr.DrawString("", New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hv_kk + pos_ya_hv_hv) / 2, (pos_ya + pos_yb) / 2, stringFormat1)
            gr.DrawString("設計荷重", New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hv_kk + pos_ya_hv_yz) / 2, (pos_yb + pos_yc) / 2, stringFormat1)
            gr.DrawString("面積", New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hv_yz + pos_ya_hv_hv) / 2, (pos_yb + pos_yc) / 2, stringFormat1)
            gr.DrawString("[N/m  ]", New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hv_kk + pos_ya_hv_yz) / 2, (pos_yc + pos_yd) / 2, stringFormat1)
            gr.DrawString("2", New Font(Font_type, Font_size_s), Brushes.Black, (pos_ya_hv_kk + pos_ya_hv_yz) / 2 + 3 * cap_supsc_s, (pos_yc + pos_yd) / 2 + cap_dots_s, stringFormat1)
            gr.DrawString("[m  ]", New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hv_yz + pos_ya_hv_hv) / 2, (pos_yc + pos_yd) / 2, stringFormat1)
            gr.DrawString("2", New Font(Font_type, Font_size_s), Brushes.Black, (pos_ya_hv_yz + pos_ya_hv_hv) / 2 + cap_supsc_s, (pos_yc + pos_yd) / 2 + cap_dots_s, stringFormat1)
        End If

        ' The rule at pos_yb starts at pos_ya_hv_kk, so the ＃ and floor cells span all three
        ' header rows. There is no rule at pos_yc, so the label row and the unit row read as one
        ' cell.
        gr.DrawLine(New Pen(Color.Black), pos_ya_yz, pos_ya, pos_ya_vv, pos_ya)          '面積欄の上の分割線
        gr.DrawLine(New Pen(Color.Black), pos_ya_hv_kk, pos_yb, pos_ya_vv, pos_yb)
        gr.DrawLine(New Pen(Color.Black), pos_ya_yz, pos_yd, pos_ya_vv, pos_yd)

        Dim pos_yd_end As Single

        ' Row Kaisuu spans pos_yd + 40 × (Kaisuu − 1) to pos_yd + 40 × Kaisuu. With three floors,
        ' row 1 runs from 550 to 590 and its text is centred at 570.
        For Kaisuu As Integer = 1 To ca
            gr.DrawString(CStr(Kaisuu), New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_x + pos_ya_yz) / 2, (pos_yd + (Kaisuu - 1) * pos_Ws + pos_yd + Kaisuu * pos_Ws) / 2, stringFormat1)
            gr.DrawString(CStr(WelbeRa.dispW_kaisuu(Kaisuu)), New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_yz + pos_ya_hv_kk) / 2, (pos_yd + (Kaisuu - 1) * pos_Ws + pos_yd + Kaisuu * pos_Ws) / 2, stringFormat1)
            ' Index 0 feeds the positive-pressure pair, 1 the general-zone negative pair and 2 the
            ' corner-zone negative pair, matching the headers above.
            gr.DrawString(CStr(WelbeRa.dispW_Sekkei_Fuuatsu(Kaisuu, 0)), New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hv_kk + pos_ya_hv_yz) / 2, (pos_yd + (Kaisuu - 1) * pos_Ws + pos_yd + Kaisuu * pos_Ws) / 2, stringFormat1)
            ' The load value is converted with CStr, while dispW_ReqArea_wall is drawn as it is
            ' stored.
            gr.DrawString(WelbeRa.dispW_ReqArea_wall(Kaisuu, 0), New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hv_yz + pos_ya_hv_hv) / 2, (pos_yd + (Kaisuu - 1) * pos_Ws + pos_yd + Kaisuu * pos_Ws) / 2, stringFormat1)

            ' In direct wind-load mode only index 0 is drawn, because the other two column pairs
            ' have no width.
            If (WelbeRa.Wind_load_set_Flag = False) Then
                gr.DrawString(CStr(WelbeRa.dispW_Sekkei_Fuuatsu(Kaisuu, 1)), New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hv_hv + pos_ya_hi_kk) / 2, (pos_yd + (Kaisuu - 1) * pos_Ws + pos_yd + Kaisuu * pos_Ws) / 2, stringFormat1)
                gr.DrawString(WelbeRa.dispW_ReqArea_wall(Kaisuu, 1), New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hi_kk + pos_ya_hi_yz) / 2, (pos_yd + (Kaisuu - 1) * pos_Ws + pos_yd + Kaisuu * pos_Ws) / 2, stringFormat1)
                gr.DrawString(CStr(WelbeRa.dispW_Sekkei_Fuuatsu(Kaisuu, 2)), New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hi_yz + pos_ya_hi_hi) / 2, (pos_yd + (Kaisuu - 1) * pos_Ws + pos_yd + Kaisuu * pos_Ws) / 2, stringFormat1)
                gr.DrawString(WelbeRa.dispW_ReqArea_wall(Kaisuu, 2), New Font(Font_type, Font_size_T), Brushes.Black, (pos_ya_hi_hi + pos_ya_vv) / 2, (pos_yd + (Kaisuu - 1) * pos_Ws + pos_yd + Kaisuu * pos_Ws) / 2, stringFormat1)
            End If

            ' The row rule runs from pos_ya_yz to pos_ya_vv, 60 to 470, or 60 to 230 in direct
            ' wind-load mode. pos_yd_end ends as the bottom of the last row, 400 + 90 × the row
            ' count.
            gr.DrawLine(New Pen(Color.Black), pos_ya_yz, pos_yd + Kaisuu * pos_Ws, pos_ya_vv, pos_yd + Kaisuu * pos_Ws)          '行の下線
            pos_yd_end = pos_yd + Kaisuu * pos_Ws
        Next

        ' The floor column lines and the right edge of each load group start at pos_ya. The lines
        ' between a load and its area start at pos_yb, so each group heading in the top row spans
        ' its two columns. In direct wind-load mode, the last four lines all fall at x 230.
        gr.DrawLine(New Pen(Color.Black), pos_ya_yz, pos_ya, pos_ya_yz, pos_yd_end)   '階数欄の左の縦線
        gr.DrawLine(New Pen(Color.Black), pos_ya_hv_kk, pos_ya, pos_ya_hv_kk, pos_yd_end)   '階数欄の右の縦線
        gr.DrawLine(New Pen(Color.Black), pos_ya_hv_yz, pos_yb, pos_ya_hv_yz, pos_yd_end)   '設計荷重正圧欄の右の縦線
        gr.DrawLine(New Pen(Color.Black), pos_ya_hv_hv, pos_ya, pos_ya_hv_hv, pos_yd_end)   '正圧欄の右の縦線
        gr.DrawLine(New Pen(Color.Black), pos_ya_hi_kk, pos_yb, pos_ya_hi_kk, pos_yd_end)   '設計荷重負圧１欄の右の縦線
        gr.DrawLine(New Pen(Color.Black), pos_ya_hi_yz, pos_ya, pos_ya_hi_yz, pos_yd_end)   '負圧（一般部）欄の右の縦線
        gr.DrawLine(New Pen(Color.Black), pos_ya_hi_hi, pos_yb, pos_ya_hi_hi, pos_yd_end)   '設計荷重負圧２欄の右の縦線
        gr.DrawLine(New Pen(Color.Black), pos_ya_vv, pos_ya, pos_ya_vv, pos_yd_end)   '面積欄の右の縦線

        ' The images go pos_Wzd to the right of whichever table reaches further right. Here
        ' pos_g_x15 is 610, or 660 with pos_Wo, which beats pos_ya_vv at 470, so the images start
        ' at x = 660 or 710.
        Dim Notes_max1 As Single

        Notes_max1 = pos_g_x15

        ' Notes_max1 becomes the larger of the two right edges. pos_ya_vv would win only if the
        ' load table became wider than the glass table.
        If (Notes_max1 < pos_ya_vv) Then
            Notes_max1 = pos_ya_vv
        End If

        ' If the source picture box has no image, DrawImage throws ArgumentNullException.
        Dim WallPic As Image = Result_image.WallPictureBox.Image
        ' The image is stretched to 210 × 148 whatever its own size or aspect. Its bottom at 168
        ' stays above pos_y12b_1 at 260, where the section image starts.
        gr.DrawImage(WallPic, Notes_max1 + pos_Wzd, pos_y1, filesize_zu_w, filesize_zu_h)

        ' The section image comes from a different picture box on the same Result_image form. If
        ' that box has no image, DrawImage throws here just as it would for the wall image.
        Dim SeccionPic As Image = Result_image.GlassAbbrGPictureBox.Image
        ' The section image is stretched to 180 × 240 and lines up with the top of the glass
        ' table. Its right edge is at most 760 + 180 = 940, which is within PicBox_W.
        gr.DrawImage(SeccionPic, Notes_max1 + pos_Wzd, pos_y12b_1, filesize_sec_w, filesize_sec_h)

        '#################印刷用備考欄（壁）#################
        Dim y_start As Single
        Dim x_Start As Single

        ' The notes start pos_note_y below the last load row. Each note takes one pos_note_y2
        ' step, and y_x counts the lines drawn so far so that PicBox_bottom can be computed from
        ' it.
        y_start = pos_note_y + pos_yd_end
        ' Both the note headings and the note text are drawn at an x relative to page_x, so they
        ' line up with the left edge of the tables.
        x_Start = page_x + pos_note_x

        ' Counts the note lines already drawn. Each line is drawn at y_start + y_x × 20.
        Dim y_x As Integer = 0

        ' Headings are drawn at x_Start, and note text is drawn pos_note_x1 to the right so that
        ' it lines up under its heading.
        gr.DrawString("計算方法", New Font(Font_type, Font_size_B), Brushes.Black, x_Start, y_start + y_x * pos_note_y2)
        ' Notes(2) shares its line with the "計算方法" heading, and Notes(4), Notes(9) and Notes(10)
        ' each go on a following line. With three floors these four lines sit at y 690, 710, 730
        ' and 750.
        gr.DrawString(WelbeRa.Notes(2), New Font(Font_type, Font_size_B), Brushes.Black, x_Start + pos_note_x1, y_start + y_x * pos_note_y2)
        y_x = y_x + 1
        gr.DrawString(WelbeRa.Notes(4), New Font(Font_type, Font_size_B), Brushes.Black, x_Start + pos_note_x1, y_start + y_x * pos_note_y2)
        y_x = y_x + 1

        gr.DrawString(WelbeRa.Notes(9), New Font(Font_type, Font_size_B), Brushes.Black, x_Start + pos_note_x1, y_start + y_x * pos_note_y2)
        y_x = y_x + 1

        gr.DrawString(WelbeRa.Notes(10), New Font(Font_type, Font_size_B), Brushes.Black, x_Start + pos_note_x1, y_start + y_x * pos_note_y2)
        y_x = y_x + 1

        ' The "ご注意" heading starts the fifth line, at y 770 with three floors, and Notes(18)
        ' shares that line. Notes(19) follows on the sixth line at y 790.
        gr.DrawString("ご注意", New Font(Font_type, Font_size_B), Brushes.Black, x_Start, y_start + y_x * pos_note_y2)
        gr.DrawString(WelbeRa.Notes(18), New Font(Font_type, Font_size_B), Brushes.Black, x_Start + pos_note_x1, y_start + y_x * pos_note_y2)
        y_x = y_x + 1

        gr.DrawString(WelbeRa.Notes(19), New Font(Font_type, Font_size_B), Brushes.Black, x_Start + pos_note_x1, y_start + y_x * pos_note_y2)
        y_x = y_x + 1

        ' The box height is the bottom of the sixth note line, 540 + 90 × ca. For example,
        ' 3 floors give pos_yd_end = 670, y_start = 690 and a height of 810.
        PicBox_bottom = CInt(y_start + y_x * pos_note_y2)
        '##################印刷用備考欄（壁）ここまで#######################

        ReqAreaPictureBox.Size = New System.Drawing.Size(PicBox_W, PicBox_bottom)
        ' Only the Graphics is disposed at this point. New_Image is either disposed for a redraw
        ' or kept as the picture box image.
        gr.Dispose()
        ' 大きさが変わった場合は、新しい大きさで描き直す
        If (New_Image.Width <> ReqAreaPictureBox.Width) Or (New_Image.Height <> ReqAreaPictureBox.Height) Then
            ' When the box size has just changed, the bitmap drawn at the old size is discarded
            ' and the whole layout is drawn again. On the second call the bitmap is created at the
            ' new box size, and the same width and the same row-count-based height are computed,
            ' so the sizes match and that call reaches the image assignment.
            New_Image.Dispose()
            Result_display()
            Return
        End If
        ' PictureBoxに表示する
        ReqAreaPictureBox.Image = New_Image
    End Sub
    '#####　ここまで結果表示　#####

End Class
