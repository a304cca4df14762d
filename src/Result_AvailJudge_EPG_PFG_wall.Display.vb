' Draws a glass wind-pressure check sheet for walls into one bitmap and shows it in
' AvailJudgePictureBox. Result_display reads every value from WelbeRa and builds three parts. The
' first is a header block of inputs. The second is a per-row table of glass sizes and glass
' build-up. The third is a per-row table of design load, stress, deflection and judgement for
' positive pressure, plus two negative-pressure cases unless Wind_load_set_Flag is set. Each
' section starts from the bottom coordinate of the one above (x11L, then mx21, then my7), and
' images from Result_image and note lines from WelbeRa.Notes follow. The last note line fixes the
' box height, and a change of box size triggers a full redraw.
Partial Public Class Result_AvailJudge_EPG_PFG_wall
    Inherits Form

#Region "判定結果図作成"

    ''' <summary>
    ''' Draws the whole result sheet onto a new bitmap and hands it to AvailJudgePictureBox. The
    ''' bitmap takes the box's size as it is on entry. PicBox_W, PicBox_bottom and the box size are
    ''' only set further down, so when the box size changes the sheet is drawn again at the new size.
    ''' </summary>
    Private Sub Result_display()


        ' キャンパスの作成
        Dim canvas As New Bitmap(AvailJudgePictureBox.Width, AvailJudgePictureBox.Height)            '　キャンパスは、表示結果Pictureboxのキャンパス。
        ' g paints only into canvas. Nothing reaches the screen until canvas becomes
        ' AvailJudgePictureBox.Image at the very end, so the box keeps its previous image while
        ' this method runs and never shows a half-drawn sheet.
        Dim g As Graphics = Graphics.FromImage(canvas)

        ' myBrush serves only the background fill; all text and lines below use black drawn with
        ' Brushes.Black or new black pens.
        Dim myBrush As SolidBrush


        '###########################################################################################
        ' 背景色で塗りつぶす（範囲を指定する）
        Dim white_region As Region
        ' The fill covers the whole canvas. PicBox_W is set to 1110 below, and PicBox_bottom only
        ' at the end, from the last note line.
        Dim white_rect As New Rectangle(0, 0, canvas.Width, canvas.Height)                    ' 四角形を塗りつぶす
        ' A new Bitmap starts with transparent pixels, so this opaque light grey (242, 242, 242)
        ' becomes the page colour under every string, rule and image drawn afterwards. It has to
        ' come first, since a fill drawn later would paint over the tables.
        white_region = New Region(white_rect)                                        ' ﾘｰｼﾞｮﾝ作成
        myBrush = New SolidBrush(Color.FromArgb(255, 242, 242, 242))                '　背景色（指定
        g.FillRegion(myBrush, white_region)                                            'ﾘｰｼﾞｮﾝを塗りつぶし
        '###########################################################################################
        ' フォーマット設定
        stringFormat1.Alignment = StringAlignment.Center
        ' With both alignments centred, every DrawString that passes stringFormat1 treats its
        ' point as the middle of the text, which is why table positions below are midpoints such
        ' as (xx2 + xx2A) / 2. Calls without stringFormat1 use the point as the text's top-left
        ' corner instead. stringFormat1 is a class field, so these settings remain on it after
        ' this method returns.
        stringFormat1.LineAlignment = StringAlignment.Center

        '###########################################################################################
        ' 図の寸法指定 （座標値は上が基準０,左が０、横は左から右へ,縦は上から下へ）

        Dim Font_size_A3 As Single = 10    '   "MS UI Gothic"の10が、A3サイズ
        ' Font_size_A4_larger is used only for the surface roughness name when Sodo_No is 1; every
        ' other cell of the header block and both tables uses Font_size_A3 at 10.
        Dim Font_size_A4_larger As Single = 8.5

        ' Font_size_title applies to all note lines below the lower table, both the section labels
        ' and the note texts beside them.
        Dim Font_size_title As Single = 8   '   注釈文字の大きさ

        Dim font_style As String = "MS UI Gothic"               ' フォントスタイルの宣言

        ' 上付き文字用
        Dim font_sup As Single = 7
        ' The superscript 2 is drawn as a separate string at 7 pt, shifted dx_sup right and dy_sup
        ' up from the centre of its unit label. Labels such as "[m  ]" keep two blank spaces so
        ' the small digit lands inside the brackets. The lower table shifts by 3 * dx_sup, 12 px,
        ' because its label "[N/m  ]" is longer.
        Dim dx_sup As Single = 4
        Dim dy_sup As Single = -3

        Dim dy As Single = 20           ' 行送り幅 

        ' The box width is this constant whatever the content; only the height follows the
        ' content, through PicBox_bottom at the end of the method.
        PicBox_W = 1110

        ' 左の列
        Dim X3 As Single = 10
        Dim dx1 As Single = 0
        ' Left-block x positions are cumulative: labels at X3 = 10, the second label column at xx1
        ' = 10 + 80 = 90, values at xx1A = 90 + 200 = 290, and the row rules end at xx1B = 290 +
        ' 340 = 630.
        Dim dx1A As Single = 80
        Dim dx1B As Single = 200
        Dim dx1C As Single = 340

        ' Row boundaries sit every dy1 = 20 px, and text is drawn dy1A = 5 px below a boundary.
        ' Because these calls pass no stringFormat1, that point is the text's top-left corner, so
        ' each string sits just inside its row.
        Dim dy1 As Single = 20
        Dim dy1A As Single = 5

        ' 真ん中の列の開始位置のズレ

        Dim dx2 As Single = 0
        ' dy2 leaves a 20 px gap under the left block before the glass table begins, and that
        ' table's header has three bands of dy2A = 20 px each.
        Dim dy2 As Single = 20
        Dim dy2A As Single = 20
        ' Each glass row is 50 px tall to hold three stacked text lines: two name lines and a
        ' thickness for glass cells, or dispW_G_G_gap over dispW_G_G_gapL for gap cells.
        Dim dxy4F As Single = 50        ' 行の高さ


        ' 右の列

        Dim dy2B As Single = 5
        Dim dy2C As Single = 5

        ' 幅
        Dim dx3A As Single = 50 ' ＃
        ' Widths of the first three glass-table columns are added left to right. dx3D is skipped
        ' when Wind_load_set_Flag is True, so that column disappears and every later column shifts
        ' left by 60.
        Dim dx3B As Single = 50 ' 階数


        Dim dx3D As Single = 60 ' 地盤面からの高さ

        ' ガラス寸法の幅

        Dim dy3A As Single = 50 ' 幅
        ' Although named with dy, these three 50 px values are horizontal widths of the width,
        ' height and area cells.
        Dim dy3B As Single = 50 ' 高さ
        Dim dy3C As Single = 50 ' 面積


        ' ガラス構成の幅
        Dim dx4O As Single = 70
        ' Composition cells run from xx2F to xx2Q as eleven cells alternating 70 px for a glass
        ' entry and 30 px for a gap entry, starting and ending with a glass cell. With xx2F = 320
        ' the edges are 390, 420, 490, 520, 590, 620, 690, 720, 790, 820 and 890.
        Dim dx4A As Single = 30
        Dim dx4B As Single = 70
        Dim dx4C As Single = 30
        Dim dx4D As Single = 70
        Dim dx4E As Single = 30
        Dim dx4F As Single = 70
        Dim dx4G As Single = 30
        Dim dx4H As Single = 70
        Dim dx4I As Single = 30

        Dim dx4J As Single = 70

        ' The support column after xx2Q has zero width by default, so xx2R equals xx2Q and the
        ' last two vertical rules land on the same x.
        Dim dx4K As Single = 0     ' 支持欄の幅

        ' For any non-zero Siji_No the first seven cells widen to 80 and 40 px and the last four
        ' shrink to 0. With xx2F = 320 this gives edges 400, 440, 520, 560, 640, 680 and 760.
        ' xx2M, xx2N, xx2O, xx2P and xx2Q then all equal 760, so only seven composition cells have
        ' width.
        If WelbeRa.Siji_No <> 0 Then
            dx4O = 80
            dx4A = 40
            dx4B = 80
            dx4C = 40
            dx4D = 80
            dx4E = 40
            dx4F = 80
            dx4G = 0
            dx4H = 0
            dx4I = 0
            dx4J = 0
        End If

        ' Siji_No 3 to 6 reserve a 50 px support column, giving xx2R = 810 with the widths above.
        ' Headings and row values for it are drawn only for 4 and 5, so for 3 and 6 the column
        ' stays an empty ruled strip.
        If WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Or WelbeRa.Siji_No = 6 Then
            dx4K = 50
        End If

        ' 下段の表

        Dim dy4A As Single = 0

        ' In the lower-table header, dy4B is the gap above it and dy4C is the height of each of
        ' its four bands. Data rows use dxy4J = 40 px, shorter than the 50 px glass rows, since
        ' each stress cell holds only two lines.
        Dim dy4B As Single = 20
        Dim dy4C As Single = 20
        Dim dxy4J As Single = 40        ' 行の高さ


        Dim dy4E1 As Single = 5
        Dim dy4E2 As Single = 5

        ' Lower-table column widths are added left to right from mx21Q = 10. With all of them the
        ' right edge mx21Q16 comes to 960, and the positive-pressure block alone ends at mx21Q6 =
        ' 460.
        Dim dy4F As Single = 50     ' ＃
        Dim dy4G As Single = 50     ' 階数

        Dim dy4H As Single = 50     ' 幅
        Dim dy4I As Single = 50     ' 高さ

        Dim dy4J As Single = 60     ' 正圧 設計荷重
        Dim dy4K As Single = 50     ' 最大応力 室外側

        Dim dy4L As Single = 50     ' 最大応力 室内側
        Dim dy4M As Single = 50     ' たわみ

        Dim ddy6 As Single = 40     ' 判定

        Dim ddy8 As Single = 60     ' 負圧（一般部） 設計荷重


        Dim ddy10 As Single = 50
        Dim dy1G2 As Single = 50
        Dim ddy11 As Single = 50
        Dim ddy12 As Single = 40

        Dim ddy13 As Single = 60    ' 負圧（隅角部） 設計荷重
        Dim ddy14 As Single = 50
        Dim ddy15 As Single = 50
        Dim ddy16 As Single = 50
        Dim ddy17 As Single = 40

        ' 画像の配置
        Dim Left_Margin As Single = 20
        ' DrawImage scales each image into these pixel sizes whatever its own size. width1 and
        ' height1 serve the image shown only for Siji_No 0, width2 and height2 the wall image, and
        ' width3 and height3 the legend.
        Dim width1 As Integer = 149
        Dim height1 As Integer = 148
        Dim width2 As Integer = 210
        Dim height2 As Integer = 148
        Dim width3 As Integer = 180
        Dim height3 As Integer = 240

        ' 注釈
        Dim Current_Notes_x_start As Single = 0
        ' Notes start Current_Notes_y_start = 20 px below the lower table's last row, and note
        ' texts sit Notes_x_offset = 70 px right of their section labels.
        Dim Current_Notes_y_start As Single = 20
        Dim Notes_y_interval As Single = 20
        Dim Notes_x_offset As Single = 70


        '###########################################################################################
        ' 左の列 ===================================================================================

        Dim x11A As Single = dx1 + 1 * dy1        '   "検討部位"
        ' Row boundaries of the left block fall every 20 px, from x11A = 20 down to x11L = 240.
        ' Though named with x, these are all y values.
        Dim x11B As Single = dx1 + 2 * dy1        '   "支持方法"
        Dim x11C As Single = dx1 + 3 * dy1        '   "計算内容"
        Dim x11D As Single = dx1 + 4 * dy1        '   "設計荷重" "建設予定地"
        Dim x11E As Single = dx1 + 5 * dy1        '   "基準風速"
        Dim x11F As Single = dx1 + 6 * dy1        '   "建物の型"
        Dim x11G As Single = dx1 + 7 * dy1        '   "平均H"
        Dim x11H As Single = dx1 + 8 * dy1        '   "短辺長さb"
        Dim x11I As Single = dx1 + 9 * dy1        '   "幅a'"
        Dim x11J As Single = dx1 + 10 * dy1       '   "地表面粗度区分"
        Dim x11K As Single = dx1 + 11 * dy1       '   "再現期間"
        Dim x11L As Single = dx1 + 12 * dy1       '   下端
        Dim xx1 As Single = X3 + dx1A
        Dim xx1A As Single = xx1 + dx1B
        Dim xx1B As Single = xx1A + dx1C
        '###########################################################################################
        g.DrawString("板ガラスの耐風圧検討" + WelbeRa.Bldg_name, New Font(font_style, Font_size_A3), Brushes.Black, X3, dx1 + dy1A)

        '###########################################################################################
        g.DrawString("検討部位", New Font(font_style, Font_size_A3), Brushes.Black, X3, x11A + dy1A)
        ' First-column labels sit at X3. 設計荷重 is drawn only at the top of its block, since the
        ' rules below it start at xx1 and leave rows x11D to x11L of this column as one merged
        ' cell.
        g.DrawString("支持方法", New Font(font_style, Font_size_A3), Brushes.Black, X3, x11B + dy1A)
        g.DrawString("計算内容", New Font(font_style, Font_size_A3), Brushes.Black, X3, x11C + dy1A)
        g.DrawString("設計荷重", New Font(font_style, Font_size_A3), Brushes.Black, X3, x11D + dy1A)
        '-----------------------------------------------------------------------------------------------------
        g.DrawString("建設予定地", New Font(font_style, Font_size_A3), Brushes.Black, xx1, x11D + dy1A)
        ' The load-input labels use the second label column xx1, and their values below go to xx1A
        ' in the same rows.
        g.DrawString("基準風速", New Font(font_style, Font_size_A3), Brushes.Black, xx1, x11E + dy1A)
        g.DrawString("建物の型", New Font(font_style, Font_size_A3), Brushes.Black, xx1, x11F + dy1A)


        g.DrawString("建物の高さと軒の高さとの平均H", New Font(font_style, Font_size_A3), Brushes.Black, xx1, x11G + dy1A)
        g.DrawString("建物の短辺長さb", New Font(font_style, Font_size_A3), Brushes.Black, xx1, x11H + dy1A)
        g.DrawString("隅角部のコーナーからの幅a'", New Font(font_style, Font_size_A3), Brushes.Black, xx1, x11I + dy1A)
        g.DrawString("地表面粗度区分", New Font(font_style, Font_size_A3), Brushes.Black, xx1, x11J + dy1A)
        g.DrawString("再現期間", New Font(font_style, Font_size_A3), Brushes.Black, xx1, x11K + dy1A)
        '###########################################################################################

        Dim min_2H_b As Single = 2 * WelbeRa.Hi
        ' a' is one tenth of the smaller of 2H and b. With Hi = 10 and Haba = 15, 2H = 20 and b =
        ' 15, so a' = 1.5. When Haba equals 2H the test is false, and 0.1 * 2H is kept.
        If WelbeRa.Haba < min_2H_b Then
            min_2H_b = WelbeRa.Haba
        End If

        ' a_dash_t uses WelbeRa.Format1 while H and b use Format2. All three strings are built
        ' even when Wind_load_set_Flag is True and dashes are shown instead.
        Dim a_dash_t As String = Format(min_2H_b * 0.1, WelbeRa.Format1)
        Dim Hi_t As String = Format(WelbeRa.Hi, WelbeRa.Format2)
        Dim Haba_t As String = Format(WelbeRa.Haba, WelbeRa.Format2)

        ' These three values are table lookups indexed by selection numbers, so OptSelected_No,
        ' Siji_No and Cal_No must lie within their arrays' bounds or the indexing throws. These
        ' rows are filled whichever way the wind load was set.
        g.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(font_style, Font_size_A3), Brushes.Black, xx1, x11A + dy1A) 'Result
        g.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(font_style, Font_size_A3), Brushes.Black, xx1, x11B + dy1A)  'Result
        g.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(font_style, Font_size_A3), Brushes.Black, xx1, x11C + dy1A)  'Result

        ' False shows the computed inputs, and True shows a dash in all eight value rows. For a
        ' Boolean the ElseIf on True catches every remaining case, so exactly one branch runs.
        If WelbeRa.Wind_load_set_Flag = False Then
            ' The location text appears only when V0_set_Flag is True. Otherwise a dash fills that
            ' row, while V0 itself is still printed in the next row.
            If WelbeRa.V0_set_Flag = True Then
                g.DrawString(WelbeRa.disp_pref + " " + WelbeRa.disp_city, New Font(font_style, Font_size_A3), Brushes.Black, xx1A, x11D + dy1A) 'Result
            Else
                g.DrawString("-", New Font(font_style, Font_size_A3), Brushes.Black, xx1A, x11D + dy1A)
            End If
            ' & converts V0 to text with its default form, with no format pattern applied, unlike
            ' H and b.
            g.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(font_style, Font_size_A3), Brushes.Black, xx1A, x11E + dy1A)  'Result
            g.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(font_style, Font_size_A3), Brushes.Black, xx1A, x11F + dy1A)  'Result
            g.DrawString(Hi_t & "  [m]", New Font(font_style, Font_size_A3), Brushes.Black, xx1A, x11G + dy1A)  'Result
            g.DrawString(Haba_t & "  [m]", New Font(font_style, Font_size_A3), Brushes.Black, xx1A, x11H + dy1A)  'Result
            g.DrawString(a_dash_t & "  [m]", New Font(font_style, Font_size_A3), Brushes.Black, xx1A, x11I + dy1A)  'Result
            ' Only Sodo_No 1 gets the 8.5 pt font; the name comes from Sodo_Name in both branches.
            If WelbeRa.Sodo_No = 1 Then
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(font_style, Font_size_A4_larger), Brushes.Black, xx1A, x11J + dy1A)  'Result
            Else
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(font_style, Font_size_A3), Brushes.Black, xx1A, x11J + dy1A)  'Result
            End If

            ' RepPer_Flag chooses between the name from Sai_Name at Sai_No and the value sai_dir
            ' converted with CStr.
            If WelbeRa.RepPer_Flag Then
                g.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(font_style, Font_size_A3), Brushes.Black, xx1A, x11K + dy1A)
            Else
                g.DrawString(CStr(WelbeRa.sai_dir), New Font(font_style, Font_size_A3), Brushes.Black, xx1A, x11K + dy1A)
            End If

        ElseIf WelbeRa.Wind_load_set_Flag = True Then
            ' With wind load given directly, each of the eight value rows from x11D to x11K shows
            ' a dash instead of the site inputs.
            g.DrawString("-", New Font(font_style, Font_size_A3), Brushes.Black, xx1A, x11D + dy1A)
            g.DrawString("-", New Font(font_style, Font_size_A3), Brushes.Black, xx1A, x11E + dy1A)
            g.DrawString("-", New Font(font_style, Font_size_A3), Brushes.Black, xx1A, x11F + dy1A)
            g.DrawString("-", New Font(font_style, Font_size_A3), Brushes.Black, xx1A, x11G + dy1A)
            g.DrawString("-", New Font(font_style, Font_size_A3), Brushes.Black, xx1A, x11H + dy1A)
            g.DrawString("-", New Font(font_style, Font_size_A3), Brushes.Black, xx1A, x11I + dy1A)
            g.DrawString("-", New Font(font_style, Font_size_A3), Brushes.Black, xx1A, x11J + dy1A)
            g.DrawString("-", New Font(font_style, Font_size_A3), Brushes.Black, xx1A, x11K + dy1A)
        End If
        '-----------------------------------------------------------------------------------------------------
        ' 水平線
        g.DrawLine(New Pen(Color.Black, 2), X3, x11A, xx1B, x11A)  ' 水平方向
        ' Heavy 2 px rules at x11A, x11D and x11L split the block into selection and load
        ' sections. Rules at x11B and x11C start at X3 and cross both columns. Those from x11E to
        ' x11K start at xx1, which keeps the first column under 設計荷重 as one cell.
        g.DrawLine(New Pen(Color.Black), X3, x11B, xx1B, x11B)  ' 水平方向
        g.DrawLine(New Pen(Color.Black), X3, x11C, xx1B, x11C)  ' 水平方向
        g.DrawLine(New Pen(Color.Black, 2), X3, x11D, xx1B, x11D)  ' 水平方向
        g.DrawLine(New Pen(Color.Black), xx1, x11E, xx1B, x11E)  ' 水平方向
        g.DrawLine(New Pen(Color.Black), xx1, x11F, xx1B, x11F)  ' 水平方向
        g.DrawLine(New Pen(Color.Black), xx1, x11G, xx1B, x11G)  ' 水平方向
        g.DrawLine(New Pen(Color.Black), xx1, x11H, xx1B, x11H)  ' 水平方向
        g.DrawLine(New Pen(Color.Black), xx1, x11I, xx1B, x11I)  ' 水平方向
        g.DrawLine(New Pen(Color.Black), xx1, x11J, xx1B, x11J)  ' 水平方向
        g.DrawLine(New Pen(Color.Black), xx1, x11K, xx1B, x11K)  ' 水平方向
        ' x11L = 240 is the block's bottom and the origin for the glass table, which starts dy2
        ' below it.
        g.DrawLine(New Pen(Color.Black, 2), X3, x11L, xx1B, x11L)  ' 水平方向

        '###########################################################################################
        ' 左の列終端 ==================================================================================

        '###########################################################################################

        ' 真ん中の列始端 ==================================================================================

        Dim x21 As Single = x11L + dy2
        ' Header bands of the glass table: x21 = 260, x21A = 280, x21B = 300, and x21C = 320,
        ' where the first data row begins.
        Dim x21A As Single = x21 + 1 * dy2A
        Dim x21B As Single = x21 + 2 * dy2A
        Dim x21C As Single = x21 + 3 * dy2A

        Dim xx2 As Single = X3 + dx2
        Dim xx2A As Single = xx2 + dx3A
        Dim xx2B As Single = xx2A + dx3B
        ' When Wind_load_set_Flag is True the height column has zero width, so xx2C = xx2B = 110
        ' instead of 170. Its heading and values are also skipped, and every column right of it
        ' moves 60 px left.
        Dim xx2C As Single
        If WelbeRa.Wind_load_set_Flag = False Then
            xx2C = xx2B + dx3D
        Else
            xx2C = xx2B
        End If
        ' Cumulative column edges. For Wind_load_set_Flag False: xx2 = 10, xx2A = 60, xx2B = 110,
        ' xx2C = 170, xx2D = 220, xx2E = 270, xx2F = 320. The composition edges follow from xx2F.
        Dim xx2D As Single = xx2C + dy3A
        Dim xx2E As Single = xx2D + dy3B
        Dim xx2F As Single = xx2E + dy3C
        Dim xx2G As Single = xx2F + dx4O
        Dim xx2H As Single = xx2G + dx4A
        Dim xx2I As Single = xx2H + dx4B
        Dim xx2J As Single = xx2I + dx4C
        Dim xx2K As Single = xx2J + dx4D
        Dim xx2L As Single = xx2K + dx4E
        Dim xx2M As Single = xx2L + dx4F
        Dim xx2N As Single = xx2M + dx4G
        Dim xx2O As Single = xx2N + dx4H
        Dim xx2P As Single = xx2O + dx4I
        Dim xx2Q As Single = xx2P + dx4J
        Dim xx2R As Single = xx2Q + dx4K

        '###########################################################################################
        g.DrawString("＃", New Font(font_style, Font_size_A3), Brushes.Black, (xx2 + xx2A) / 2, (x21 + x21C) / 2, stringFormat1)

        '###########################################################################################

        If WelbeRa.Wind_load_set_Flag = False Then
            ' The height column's heading is drawn over the three header bands, one text line per
            ' band, each centred in the 60 px column.
            g.DrawString("階数", New Font(font_style, Font_size_A3), Brushes.Black, (xx2A + xx2B) / 2, (x21 + x21C) / 2, stringFormat1)
            g.DrawString("地盤面か", New Font(font_style, Font_size_A3), Brushes.Black, (xx2B + xx2C) / 2, (x21 + x21A) / 2, stringFormat1)
            g.DrawString("らの高さ", New Font(font_style, Font_size_A3), Brushes.Black, (xx2B + xx2C) / 2, (x21A + x21B) / 2, stringFormat1)
            g.DrawString("[m]", New Font(font_style, Font_size_A3), Brushes.Black, (xx2B + xx2C) / 2, (x21B + x21C) / 2, stringFormat1)
        Else
            ' Direct wind-load input relabels the second column as 層; the row values still come
            ' from dispW_kaisuu.
            g.DrawString("層", New Font(font_style, Font_size_A3), Brushes.Black, (xx2A + xx2B) / 2, (x21 + x21C) / 2, stringFormat1)
        End If

        '   ガラス寸法
        g.DrawString("ガラス寸法", New Font(font_style, Font_size_A3), Brushes.Black, (xx2C + xx2F) / 2, (x21 + x21A) / 2, stringFormat1)

        ' Sub-headings for width, height and area sit in the middle band under ガラス寸法, which spans
        ' all three cells in the top band, and their units go in the bottom band.
        g.DrawString("幅", New Font(font_style, Font_size_A3), Brushes.Black, (xx2C + xx2D) / 2, (x21A + x21B) / 2, stringFormat1)
        g.DrawString("高さ", New Font(font_style, Font_size_A3), Brushes.Black, (xx2D + xx2E) / 2, (x21A + x21B) / 2, stringFormat1)
        g.DrawString("面積", New Font(font_style, Font_size_A3), Brushes.Black, (xx2E + xx2F) / 2, (x21A + x21B) / 2, stringFormat1)

        g.DrawString("[mm]", New Font(font_style, Font_size_A3), Brushes.Black, (xx2C + xx2D) / 2, (x21B + x21C) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(font_style, Font_size_A3), Brushes.Black, (xx2D + xx2E) / 2, (x21B + x21C) / 2, stringFormat1)

        g.DrawString("[m  ]", New Font(font_style, Font_size_A3), Brushes.Black, (xx2E + xx2F) / 2, (x21B + x21C) / 2, stringFormat1)
        ' For the area unit the 2 lands at (270 + 320) / 2 + 4 = 299 across and 310 - 3 = 307
        ' down, inside the spaces of "[m  ]".
        g.DrawString("2", New Font(font_style, font_sup), Brushes.Black, (xx2E + xx2F) / 2 + dx_sup, (x21B + x21C) / 2 + dy_sup, stringFormat1)

        '   ガラス構成
        g.DrawString("ガラス構成", New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2M) / 2, (x21 + x21A) / 2, stringFormat1)
        ' The composition heading and its second line span xx2F to xx2M. The outdoor and indoor
        ' labels split that span at the xx2I–xx2J cell, where the dash is drawn. For Siji_No 0 the
        ' cells from xx2M to xx2Q (690 to 890) get no heading, though rows can still place entries
        ' there.
        g.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2M) / 2, (x21A + x21B) / 2, stringFormat1)

        g.DrawString("室外側", New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2I) / 2, (x21B + x21C) / 2, stringFormat1)
        g.DrawString("-", New Font(font_style, Font_size_A3), Brushes.Black, (xx2I + xx2J) / 2, (x21B + x21C) / 2, stringFormat1)
        g.DrawString("室内側", New Font(font_style, Font_size_A3), Brushes.Black, (xx2J + xx2M) / 2, (x21B + x21C) / 2, stringFormat1)

        '   支持条件
        If WelbeRa.Siji_No = 4 Then
            ' Only Siji_No 4 and 5 label the support column; 4 draws an empty string in the unit
            ' band, and 5 puts [mm] there.
            g.DrawString("支持", New Font(font_style, Font_size_A3), Brushes.Black, (xx2Q + xx2R) / 2, (x21 + x21A) / 2, stringFormat1)
            g.DrawString("タイプ", New Font(font_style, Font_size_A3), Brushes.Black, (xx2Q + xx2R) / 2, (x21A + x21B) / 2, stringFormat1)
            g.DrawString("", New Font(font_style, Font_size_A3), Brushes.Black, (xx2Q + xx2R) / 2, (x21B + x21C) / 2, stringFormat1)      'Result
        ElseIf WelbeRa.Siji_No = 5 Then
            g.DrawString("支持", New Font(font_style, Font_size_A3), Brushes.Black, (xx2Q + xx2R) / 2, (x21 + x21A) / 2, stringFormat1)
            g.DrawString("長さ", New Font(font_style, Font_size_A3), Brushes.Black, (xx2Q + xx2R) / 2, (x21A + x21B) / 2, stringFormat1)
            g.DrawString("[mm]", New Font(font_style, Font_size_A3), Brushes.Black, (xx2Q + xx2R) / 2, (x21B + x21C) / 2, stringFormat1)
        End If
        '-----------------------------------------------------------------------------------------------------
        ' 水平線
        g.DrawLine(New Pen(Color.Black), xx2A, x21, xx2R, x21)  ' 水平方向
        ' x21A is ruled only under ガラス寸法 from xx2C to xx2F, and x21B from xx2F to xx2Q under the
        ' composition description. The outer rules start at xx2A, so the # column gets no border
        ' and its numbers stand outside the grid.
        g.DrawLine(New Pen(Color.Black), xx2C, x21A, xx2F, x21A)  ' 水平方向
        g.DrawLine(New Pen(Color.Black), xx2F, x21B, xx2Q, x21B)  ' 水平方向
        g.DrawLine(New Pen(Color.Black), xx2A, x21C, xx2R, x21C)  ' 水平方向

        '###########################################################################################
        Dim mx21 As Single


        ' One row per pane entry, ii from 1 to cj, each dxy4F = 50 tall below x21C = 320. The
        ' row center is x21C + (ii - 0.5) * dxy4F; for ii = 1 that is (320 + 370) / 2 = 345. If
        ' cj is below 1 the body never runs and mx21 stays 0.
        For ii As Integer = 1 To cj

            ' DrawString receives the Integer ii where a String is expected, which compiles only
            ' with Option Strict Off; VB then converts the number to its text. The same holds for
            ' g_no in the lower table.
            g.DrawString(ii, New Font(font_style, Font_size_A3), Brushes.Black, (xx2 + xx2A) / 2, (x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_kaisuu(ii), New Font(font_style, Font_size_A3), Brushes.Black, (xx2A + xx2B) / 2, (x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F) / 2, stringFormat1)
            If WelbeRa.Wind_load_set_Flag = False Then
                ' This is skipped when Wind_load_set_Flag is True, matching the zero-width column
                ' between xx2B and xx2C.
                g.DrawString(WelbeRa.dispW_Grnd_GlsTop_h(ii), New Font(font_style, Font_size_A3), Brushes.Black, (xx2B + xx2C) / 2, (x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F) / 2, stringFormat1)
            End If

            ' The second index of dispW_K_G_size selects width, height and area in that order,
            ' matching the three size cells; the lower table reuses only indices 0 and 1.
            g.DrawString(WelbeRa.dispW_K_G_size(ii, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2C + xx2D) / 2, (x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_K_G_size(ii, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2D + xx2E) / 2, (x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_K_G_size(ii, 2), New Font(font_style, Font_size_A3), Brushes.Black, (xx2E + xx2F) / 2, (x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F) / 2, stringFormat1)

            '   枚数
            If WelbeRa.disp_Num_glass(ii) = 0 Then '-----------------------------------
                '###########################################################################################
                ' 名前の[0][0]すなわちガラス名称（[0][1]は中段）を上段に表示
                g.DrawString(WelbeRa.dispW_G_name2(ii, 0, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2G) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                ' The three lines of a composition cell sit 2/3 * dxy4F / 2, about 16.7 px, above
                ' the row centre, on it, and the same distance below; for ii = 1 that is 328.3,
                ' 345 and 361.7. In VB, / always divides as floating point, so 2 / 3 is not
                ' truncated to 0. A disp_Num_glass of 0 draws only the first glass entry, in
                ' xx2F–xx2G.
                g.DrawString(WelbeRa.dispW_G_name2(ii, 0, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2G) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                g.DrawString(WelbeRa.dispW_G_NomThick(ii, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2G) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示

            End If
            ' A value of 1 draws two glass entries and one gap. When the gap code is A or L, the
            ' gap goes in the xx2I–xx2J separator cell and the second glass in xx2J–xx2K, one pane
            ' on each side of the outdoor/indoor split. Any other code packs them from the left:
            ' glass at xx2F–xx2G, gap at xx2G–xx2H, glass at xx2H–xx2I. Gap cells use only the top
            ' and bottom text lines.
            If WelbeRa.disp_Num_glass(ii) = 1 Then '-----------------------------------
                If WelbeRa.dispW_G_G_gap(ii, 0) = "A" Or WelbeRa.dispW_G_G_gap(ii, 0) = "L" Then
                    g.DrawString(WelbeRa.dispW_G_name2(ii, 0, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2G) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                    g.DrawString(WelbeRa.dispW_G_name2(ii, 0, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2G) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(ii, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2G) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示

                    g.DrawString(WelbeRa.dispW_G_G_gap(ii, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2I + xx2J) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '空気層上段に表示
                    g.DrawString(WelbeRa.dispW_G_G_gapL(ii, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2I + xx2J) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)

                    g.DrawString(WelbeRa.dispW_G_name2(ii, 1, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2J + xx2K) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                    g.DrawString(WelbeRa.dispW_G_name2(ii, 1, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2J + xx2K) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(ii, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2J + xx2K) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示
                Else
                    '###########################################################################################
                    ' 名前の[0][0]すなわちガラス名称（[0][1]は中段）を上段に表示
                    g.DrawString(WelbeRa.dispW_G_name2(ii, 0, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2G) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                    g.DrawString(WelbeRa.dispW_G_name2(ii, 0, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2G) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(ii, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2G) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示

                    g.DrawString(WelbeRa.dispW_G_G_gap(ii, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2G + xx2H) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '空気層上段に表示
                    g.DrawString(WelbeRa.dispW_G_G_gapL(ii, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2G + xx2H) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)

                    g.DrawString(WelbeRa.dispW_G_name2(ii, 1, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2H + xx2I) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                    g.DrawString(WelbeRa.dispW_G_name2(ii, 1, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2H + xx2I) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(ii, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2H + xx2I) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示
                End If
            End If   ' end of ﾃﾞ-ﾀｶｳﾝﾄ  1枚

            ' A value of 2 draws three glass entries and two gaps, and only the code A is tested
            ' here, not L. If gap 0 is A it moves to the separator cell, and gap 1's code places
            ' the rest. If gap 0 is not A, all five entries pack from xx2F to xx2K, which puts gap
            ' 1 in the separator cell whatever its code.
            If WelbeRa.disp_Num_glass(ii) = 2 Then '-----------------------------------------
                If WelbeRa.dispW_G_G_gap(ii, 0) = "A" Then
                    g.DrawString(WelbeRa.dispW_G_name2(ii, 0, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2G) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                    g.DrawString(WelbeRa.dispW_G_name2(ii, 0, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2G) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(ii, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2G) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示

                    g.DrawString(WelbeRa.dispW_G_G_gap(ii, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2I + xx2J) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '空気層上段に表示
                    g.DrawString(WelbeRa.dispW_G_G_gapL(ii, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2I + xx2J) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)

                    g.DrawString(WelbeRa.dispW_G_name2(ii, 1, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2J + xx2K) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                    g.DrawString(WelbeRa.dispW_G_name2(ii, 1, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2J + xx2K) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(ii, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2J + xx2K) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示

                    ' Gap 1 coded A goes right of xx2M, beyond the span of the 室内側 heading, with
                    ' glass 2 in the next cell. Any other code keeps gap 1 and glass 2 inside that
                    ' span at xx2K–xx2M.
                    If WelbeRa.dispW_G_G_gap(ii, 1) = "A" Then

                        g.DrawString(WelbeRa.dispW_G_G_gap(ii, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2M + xx2N) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gapL(ii, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2M + xx2N) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)

                        g.DrawString(WelbeRa.dispW_G_name2(ii, 2, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2N + xx2O) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                        g.DrawString(WelbeRa.dispW_G_name2(ii, 2, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2N + xx2O) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(ii, 2), New Font(font_style, Font_size_A3), Brushes.Black, (xx2N + xx2O) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示
                    Else
                        g.DrawString(WelbeRa.dispW_G_G_gap(ii, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2K + xx2L) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gapL(ii, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2K + xx2L) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)

                        g.DrawString(WelbeRa.dispW_G_name2(ii, 2, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2L + xx2M) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                        g.DrawString(WelbeRa.dispW_G_name2(ii, 2, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2L + xx2M) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(ii, 2), New Font(font_style, Font_size_A3), Brushes.Black, (xx2L + xx2M) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示


                    End If
                Else

                    g.DrawString(WelbeRa.dispW_G_name2(ii, 0, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2G) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                    g.DrawString(WelbeRa.dispW_G_name2(ii, 0, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2G) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(ii, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2G) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示

                    g.DrawString(WelbeRa.dispW_G_G_gap(ii, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2G + xx2H) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '空気層上段に表示
                    g.DrawString(WelbeRa.dispW_G_G_gapL(ii, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2G + xx2H) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)

                    g.DrawString(WelbeRa.dispW_G_name2(ii, 1, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2H + xx2I) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                    g.DrawString(WelbeRa.dispW_G_name2(ii, 1, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2H + xx2I) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(ii, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2H + xx2I) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示

                    g.DrawString(WelbeRa.dispW_G_G_gap(ii, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2I + xx2J) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '空気層上段に表示
                    g.DrawString(WelbeRa.dispW_G_G_gapL(ii, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2I + xx2J) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)

                    g.DrawString(WelbeRa.dispW_G_name2(ii, 2, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2J + xx2K) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                    g.DrawString(WelbeRa.dispW_G_name2(ii, 2, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2J + xx2K) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(ii, 2), New Font(font_style, Font_size_A3), Brushes.Black, (xx2J + xx2K) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示
                End If
            End If   ' end of ﾃﾞ-ﾀｶｳﾝﾄ  2枚

            ' A value of 3 draws four glass entries and three gaps, always in index order 0 to 3.
            ' If gap 0 is A it takes the separator cell and gap 1 decides the rest. Otherwise gap
            ' 0 and glass 1 pack into xx2G–xx2I, gap 1 takes the separator whatever its code, and
            ' gap 2 decides the rest.
            If WelbeRa.disp_Num_glass(ii) = 3 Then '-----------------------------------------
                If WelbeRa.dispW_G_G_gap(ii, 0) = "A" Then
                    g.DrawString(WelbeRa.dispW_G_name2(ii, 0, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2G) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                    g.DrawString(WelbeRa.dispW_G_name2(ii, 0, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2G) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(ii, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2G) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示

                    g.DrawString(WelbeRa.dispW_G_G_gap(ii, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2I + xx2J) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '空気層上段に表示
                    g.DrawString(WelbeRa.dispW_G_G_gapL(ii, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2I + xx2J) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)

                    ' Gap 1 coded A is placed at xx2M–xx2N, and glass 2, gap 2 and glass 3 fill
                    ' the three cells up to xx2Q whatever gap 2's code. Otherwise the remaining
                    ' entries fill the cells from xx2K to xx2O.
                    If WelbeRa.dispW_G_G_gap(ii, 1) = "A" Then
                        g.DrawString(WelbeRa.dispW_G_name2(ii, 1, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2J + xx2K) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                        g.DrawString(WelbeRa.dispW_G_name2(ii, 1, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2J + xx2K) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(ii, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2J + xx2K) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示

                        g.DrawString(WelbeRa.dispW_G_G_gap(ii, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2M + xx2N) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '空気層上段に表示
                        g.DrawString(WelbeRa.dispW_G_G_gapL(ii, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2M + xx2N) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)

                        g.DrawString(WelbeRa.dispW_G_name2(ii, 2, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2N + xx2O) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                        g.DrawString(WelbeRa.dispW_G_name2(ii, 2, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2N + xx2O) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(ii, 2), New Font(font_style, Font_size_A3), Brushes.Black, (xx2N + xx2O) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示

                        g.DrawString(WelbeRa.dispW_G_G_gap(ii, 2), New Font(font_style, Font_size_A3), Brushes.Black, (xx2O + xx2P) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gapL(ii, 2), New Font(font_style, Font_size_A3), Brushes.Black, (xx2O + xx2P) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)

                        g.DrawString(WelbeRa.dispW_G_name2(ii, 3, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2P + xx2Q) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                        g.DrawString(WelbeRa.dispW_G_name2(ii, 3, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2P + xx2Q) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(ii, 3), New Font(font_style, Font_size_A3), Brushes.Black, (xx2P + xx2Q) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示

                    Else

                        g.DrawString(WelbeRa.dispW_G_name2(ii, 1, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2J + xx2K) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                        g.DrawString(WelbeRa.dispW_G_name2(ii, 1, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2J + xx2K) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(ii, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2J + xx2K) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示

                        g.DrawString(WelbeRa.dispW_G_G_gap(ii, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2K + xx2L) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '空気層上段に表示
                        g.DrawString(WelbeRa.dispW_G_G_gapL(ii, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2K + xx2L) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)

                        g.DrawString(WelbeRa.dispW_G_name2(ii, 2, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2L + xx2M) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                        g.DrawString(WelbeRa.dispW_G_name2(ii, 2, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2L + xx2M) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(ii, 2), New Font(font_style, Font_size_A3), Brushes.Black, (xx2L + xx2M) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示

                        g.DrawString(WelbeRa.dispW_G_G_gap(ii, 2), New Font(font_style, Font_size_A3), Brushes.Black, (xx2M + xx2N) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_G_gapL(ii, 2), New Font(font_style, Font_size_A3), Brushes.Black, (xx2M + xx2N) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)

                        g.DrawString(WelbeRa.dispW_G_name2(ii, 3, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2N + xx2O) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                        g.DrawString(WelbeRa.dispW_G_name2(ii, 3, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2N + xx2O) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(ii, 3), New Font(font_style, Font_size_A3), Brushes.Black, (xx2N + xx2O) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示
                    End If
                Else

                    g.DrawString(WelbeRa.dispW_G_name2(ii, 0, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2G) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                    g.DrawString(WelbeRa.dispW_G_name2(ii, 0, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2G) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(ii, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2F + xx2G) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示

                    g.DrawString(WelbeRa.dispW_G_G_gap(ii, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2G + xx2H) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '空気層上段に表示
                    g.DrawString(WelbeRa.dispW_G_G_gapL(ii, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2G + xx2H) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)

                    g.DrawString(WelbeRa.dispW_G_name2(ii, 1, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2H + xx2I) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                    g.DrawString(WelbeRa.dispW_G_name2(ii, 1, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2H + xx2I) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                    g.DrawString(WelbeRa.dispW_G_NomThick(ii, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2H + xx2I) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示

                    g.DrawString(WelbeRa.dispW_G_G_gap(ii, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2I + xx2J) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '空気層上段に表示
                    g.DrawString(WelbeRa.dispW_G_G_gapL(ii, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2I + xx2J) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)

                    ' Gap 2 coded A moves past xx2M to xx2M–xx2N, with glass 3 at xx2N–xx2O.
                    ' Otherwise gap 2 and glass 3 stay at xx2K–xx2M.
                    If WelbeRa.dispW_G_G_gap(ii, 2) = "A" Then

                        g.DrawString(WelbeRa.dispW_G_name2(ii, 2, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2J + xx2K) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                        g.DrawString(WelbeRa.dispW_G_name2(ii, 2, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2J + xx2K) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(ii, 2), New Font(font_style, Font_size_A3), Brushes.Black, (xx2J + xx2K) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示

                        g.DrawString(WelbeRa.dispW_G_G_gap(ii, 2), New Font(font_style, Font_size_A3), Brushes.Black, (xx2M + xx2N) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '空気層上段に表示
                        g.DrawString(WelbeRa.dispW_G_G_gapL(ii, 2), New Font(font_style, Font_size_A3), Brushes.Black, (xx2M + xx2N) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)

                        g.DrawString(WelbeRa.dispW_G_name2(ii, 3, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2N + xx2O) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                        g.DrawString(WelbeRa.dispW_G_name2(ii, 3, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2N + xx2O) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(ii, 3), New Font(font_style, Font_size_A3), Brushes.Black, (xx2N + xx2O) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示
                    Else
                        g.DrawString(WelbeRa.dispW_G_name2(ii, 2, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2J + xx2K) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                        g.DrawString(WelbeRa.dispW_G_name2(ii, 2, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2J + xx2K) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(ii, 2), New Font(font_style, Font_size_A3), Brushes.Black, (xx2J + xx2K) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示

                        g.DrawString(WelbeRa.dispW_G_G_gap(ii, 2), New Font(font_style, Font_size_A3), Brushes.Black, (xx2K + xx2L) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '空気層上段に表示
                        g.DrawString(WelbeRa.dispW_G_G_gapL(ii, 2), New Font(font_style, Font_size_A3), Brushes.Black, (xx2K + xx2L) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)

                        g.DrawString(WelbeRa.dispW_G_name2(ii, 3, 0), New Font(font_style, Font_size_A3), Brushes.Black, (xx2L + xx2M) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 2 / 3 * dxy4F) / 2), stringFormat1)        '上段に表示
                        g.DrawString(WelbeRa.dispW_G_name2(ii, 3, 1), New Font(font_style, Font_size_A3), Brushes.Black, (xx2L + xx2M) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F - 0 * dxy4F) / 2), stringFormat1)
                        g.DrawString(WelbeRa.dispW_G_NomThick(ii, 3), New Font(font_style, Font_size_A3), Brushes.Black, (xx2L + xx2M) / 2, ((x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F + 2 / 3 * dxy4F) / 2), stringFormat1)        '板厚、下段に表示
                    End If

                End If
            End If  ' end of ﾃﾞｰﾀｶｳﾝﾄ 3枚

            '------ #########################################################################################
            ' 支持条件
            If WelbeRa.Siji_No = 4 Then
                ' The per-row support value is centred in the support column: dispW_EPG_type for
                ' Siji_No 4 and dispW_K_G_Rib_T for 5, matching the headings drawn above. Any
                ' other Siji_No leaves the column empty.
                g.DrawString(WelbeRa.dispW_EPG_type(ii), New Font(font_style, Font_size_A3), Brushes.Black, (xx2Q + xx2R) / 2, (x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F) / 2, stringFormat1)
            ElseIf WelbeRa.Siji_No = 5 Then
                g.DrawString(WelbeRa.dispW_K_G_Rib_T(ii), New Font(font_style, Font_size_A3), Brushes.Black, (xx2Q + xx2R) / 2, (x21C + (ii - 1) * dxy4F + x21C + ii * dxy4F) / 2, stringFormat1)
            End If
            '------ #########################################################################################

            g.DrawLine(New Pen(Color.Black), xx2A, x21C + ii * dxy4F, xx2R, x21C + ii * dxy4F)  ' 行ごとの水平方向
            mx21 = x21C + ii * dxy4F

        Next ii

        '-----------------------------------------------------------------------------------------------------
        g.DrawLine(New Pen(Color.Black), xx2A, x21, xx2A, mx21)  ' 垂直方向
        ' Vertical rules run from the header down to mx21. xx2D and xx2E start at x21A below the
        ' merged ガラス寸法 heading, and xx2I and xx2J start at x21B below the composition description.
        ' No rules are drawn at xx2G, xx2H, xx2K, xx2L, xx2O or xx2P, so neighbouring glass and
        ' gap entries share one ruled cell.
        g.DrawLine(New Pen(Color.Black), xx2B, x21, xx2B, mx21)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), xx2C, x21, xx2C, mx21)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), xx2D, x21A, xx2D, mx21)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), xx2E, x21A, xx2E, mx21)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), xx2F, x21, xx2F, mx21)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), xx2I, x21B, xx2I, mx21)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), xx2J, x21B, xx2J, mx21)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), xx2M, x21, xx2M, mx21)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), xx2N, x21, xx2N, mx21)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), xx2Q, x21, xx2Q, mx21)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), xx2R, x21, xx2R, mx21)  ' 垂直方向

        ' The clamp comes after the vertical rules, so they still end at the last glass row while
        ' the lower table starts from at least 500. That equals the legend's bottom, x21 + height3
        ' = 260 + 240, so the lower table never begins above it. With cj = 3, mx21 = 470 becomes
        ' 500; with cj = 5 it stays at 570.
        If mx21 < 500 Then mx21 = 500 ' 高さの最低を５００で設定

        '###########################################################################################
        ' 下段の表

        Dim mx21P As Single
        ' mx21P to mx21P4 are the y values of the lower header's band edges, and mx21Q to mx21Q16
        ' are the x values of its column edges, despite the shared prefix.
        Dim mx21P1 As Single
        Dim mx21P2 As Single
        Dim mx21P3 As Single
        Dim mx21P4 As Single
        Dim mx21Q As Single

        Dim mx21Q0 As Single   ' ＃

        Dim mx21Q1 As Single   ' 階数
        Dim mx21Q1A As Single   ' ガラス寸法-幅
        Dim mx21Q1B As Single   ' 高さ

        Dim mx21Q2 As Single   ' 正圧- 設計荷重
        Dim mx21Q3 As Single   ' 最大応力 室外側
        Dim mx21Q4 As Single   ' 最大応力 室内側
        Dim mx21Q5 As Single   ' たわみ
        Dim mx21Q6 As Single   ' 判定
        Dim mx21Q7 As Single   ' 負圧（一般部）- 設計荷重
        Dim mx21Q8 As Single   ' 最大応力 室外側
        Dim mx21Q9 As Single   ' 最大応力 室内側
        Dim mx21Q10 As Single   ' たわみ
        Dim mx21Q11 As Single   ' 判定
        Dim mx21Q12 As Single   ' 負圧（隅角部）- 設計荷重
        Dim mx21Q13 As Single   ' 最大応力 室外側
        Dim mx21Q14 As Single   ' 最大応力 室内側
        Dim mx21Q15 As Single   ' たわみ
        Dim mx21Q16 As Single   ' 判定

        ' With mx21 = 500 the header band edges are 520, 540, 560, 580 and 600, and the first data
        ' row starts at mx21P4 = 600.
        mx21P = mx21 + dy4B
        mx21P1 = mx21P + 1 * dy4C
        mx21P2 = mx21P + 2 * dy4C
        mx21P3 = mx21P + 3 * dy4C
        mx21P4 = mx21P + 4 * dy4C

        ' Column edges accumulate from mx21Q = X3 = 10 through 60, 110, 160 and 210. Then come 270
        ' to 460 for positive pressure, 520 to 710 for the general negative case, and 770 to 960
        ' for the corner case.
        mx21Q = X3 + dy4A
        mx21Q0 = mx21Q + dy4F
        mx21Q1 = mx21Q0 + dy4G
        mx21Q1A = mx21Q1 + dy4H
        mx21Q1B = mx21Q1A + dy4I

        mx21Q2 = mx21Q1B + dy4J
        mx21Q3 = mx21Q2 + dy4K
        mx21Q4 = mx21Q3 + dy4L
        mx21Q5 = mx21Q4 + dy4M
        mx21Q6 = mx21Q5 + ddy6
        mx21Q7 = mx21Q6 + ddy8
        mx21Q8 = mx21Q7 + ddy10
        mx21Q9 = mx21Q8 + dy1G2
        mx21Q10 = mx21Q9 + ddy11
        mx21Q11 = mx21Q10 + ddy12
        mx21Q12 = mx21Q11 + ddy13
        mx21Q13 = mx21Q12 + ddy14
        mx21Q14 = mx21Q13 + ddy15
        mx21Q15 = mx21Q14 + ddy16
        mx21Q16 = mx21Q15 + ddy17

        ' With wind load given directly, every edge from mx21Q7 on collapses onto mx21Q6 = 460.
        ' The header rules that run to mx21Q16 stop at 460, the negative-pressure vertical rules
        ' all land on that one x, and their headings and values are skipped below.
        If WelbeRa.Wind_load_set_Flag = True Then
            mx21Q7 = mx21Q6
            mx21Q8 = mx21Q6
            mx21Q9 = mx21Q6
            mx21Q10 = mx21Q6
            mx21Q11 = mx21Q6
            mx21Q12 = mx21Q6
            mx21Q13 = mx21Q6
            mx21Q14 = mx21Q6
            mx21Q15 = mx21Q6
            mx21Q16 = mx21Q6
        End If


        ' # and the floor heading are centred across the top three bands, 520 to 580 in the
        ' example, and no text is placed for them in the unit band.
        g.DrawString("＃", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q + mx21Q0) / 2, (mx21P + mx21P3) / 2, stringFormat1)

        If WelbeRa.Wind_load_set_Flag = False Then
            g.DrawString("階数", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q0 + mx21Q1) / 2, (mx21P + mx21P3) / 2, stringFormat1)
        Else
            g.DrawString("層", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q0 + mx21Q1) / 2, (mx21P + mx21P3) / 2, stringFormat1)
        End If


        ' ガラス寸法 spans both size cells in the top band. Width and height go in the second band and
        ' their units in the fourth, leaving the third band blank.
        g.DrawString("ガラス寸法", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q1 + mx21Q1B) / 2, (mx21P + mx21P1) / 2, stringFormat1)

        g.DrawString("幅", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q1 + mx21Q1A) / 2, (mx21P1 + mx21P2) / 2, stringFormat1)
        g.DrawString("高さ", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q1A + mx21Q1B) / 2, (mx21P1 + mx21P2) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q1 + mx21Q1A) / 2, (mx21P3 + mx21P4) / 2, stringFormat1)
        g.DrawString("[mm]", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q1A + mx21Q1B) / 2, (mx21P3 + mx21P4) / 2, stringFormat1)

        If WelbeRa.Wind_load_set_Flag = False Then
            '正圧
            g.DrawString("正圧", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q1B + mx21Q6) / 2, (mx21P + mx21P1) / 2, stringFormat1)
            ' Each load case uses the four bands: its name across the top band, sub-headings in
            ' the second, the outdoor/indoor split under 最大応力 in the third, and units in the
            ' fourth. The general and corner negative cases repeat this layout at their own column
            ' edges.
            g.DrawString("設計荷重", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q1B + mx21Q2) / 2, (mx21P1 + mx21P2) / 2, stringFormat1)
            g.DrawString("最大応力", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q2 + mx21Q4) / 2, (mx21P1 + mx21P2) / 2, stringFormat1)
            g.DrawString("たわみ", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q4 + mx21Q5) / 2, (mx21P1 + mx21P2) / 2, stringFormat1)
            g.DrawString("判定", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q5 + mx21Q6) / 2, (mx21P1 + mx21P2) / 2, stringFormat1)

            g.DrawString("室外側", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q2 + mx21Q3) / 2, (mx21P2 + mx21P3) / 2, stringFormat1)
            g.DrawString("室内側", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q3 + mx21Q4) / 2, (mx21P2 + mx21P3) / 2, stringFormat1)

            ' The 2 of N/m^2 sits 12 px right of the label centre, inside the two spaces of "[N/m
            ' ]". For the positive case that is (210 + 270) / 2 + 12 = 252.
            g.DrawString("[N/m  ]", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q1B + mx21Q2) / 2, (mx21P3 + mx21P4) / 2, stringFormat1)
            g.DrawString("2", New Font(font_style, font_sup), Brushes.Black, (mx21Q1B + mx21Q2) / 2 + (3 * dx_sup), (mx21P3 + mx21P4) / 2 + dy_sup, stringFormat1)

            g.DrawString("[MPa]", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q2 + mx21Q3) / 2, (mx21P3 + mx21P4) / 2, stringFormat1)
            g.DrawString("[MPa]", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q3 + mx21Q4) / 2, (mx21P3 + mx21P4) / 2, stringFormat1)
            g.DrawString("[mm]", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q4 + mx21Q5) / 2, (mx21P3 + mx21P4) / 2, stringFormat1)

            ' 負圧
            g.DrawString("負圧（一般部）", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q6 + mx21Q11) / 2, (mx21P + mx21P1) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q6 + mx21Q7) / 2, (mx21P1 + mx21P2) / 2, stringFormat1)
            g.DrawString("最大応力", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q7 + mx21Q9) / 2, (mx21P1 + mx21P2) / 2, stringFormat1)
            g.DrawString("たわみ", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q9 + mx21Q10) / 2, (mx21P1 + mx21P2) / 2, stringFormat1)
            g.DrawString("判定", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q10 + mx21Q11) / 2, (mx21P1 + mx21P2) / 2, stringFormat1)

            g.DrawString("室外側", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q7 + mx21Q8) / 2, (mx21P2 + mx21P3) / 2, stringFormat1)
            g.DrawString("室内側", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q8 + mx21Q9) / 2, (mx21P2 + mx21P3) / 2, stringFormat1)

            g.DrawString("[N/m  ]", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q6 + mx21Q7) / 2, (mx21P3 + mx21P4) / 2, stringFormat1)
            g.DrawString("2", New Font(font_style, font_sup), Brushes.Black, (mx21Q6 + mx21Q7) / 2 + (3 * dx_sup), (mx21P3 + mx21P4) / 2 + dy_sup, stringFormat1)

            g.DrawString("[MPa]", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q7 + mx21Q8) / 2, (mx21P3 + mx21P4) / 2, stringFormat1)
            g.DrawString("[MPa]", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q8 + mx21Q9) / 2, (mx21P3 + mx21P4) / 2, stringFormat1)
            g.DrawString("[mm]", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q9 + mx21Q10) / 2, (mx21P3 + mx21P4) / 2, stringFormat1)

            g.DrawString("負圧（隅角部）", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q11 + mx21Q16) / 2, (mx21P + mx21P1) / 2, stringFormat1)
            g.DrawString("設計荷重", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q11 + mx21Q12) / 2, (mx21P1 + mx21P2) / 2, stringFormat1)
            g.DrawString("最大応力", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q12 + mx21Q14) / 2, (mx21P1 + mx21P2) / 2, stringFormat1)
            g.DrawString("たわみ", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q14 + mx21Q15) / 2, (mx21P1 + mx21P2) / 2, stringFormat1)
            g.DrawString("判定", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q15 + mx21Q16) / 2, (mx21P1 + mx21P2) / 2, stringFormat1)

            g.DrawString("室外側", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q12 + mx21Q13) / 2, (mx21P2 + mx21P3) / 2, stringFormat1)
            g.DrawString("室内側", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q13 + mx21Q14) / 2, (mx21P2 + mx21P3) / 2, stringFormat1)

            g.DrawString("[N/m  ]", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q11 + mx21Q12) / 2, (mx21P3 + mx21P4) / 2, stringFormat1)
            g.DrawString("2", New Font(font_style, font_sup), Brushes.Black, (mx21Q11 + mx21Q12) / 2 + (3 * dx_sup), (mx21P3 + mx21P4) / 2 + dy_sup, stringFormat1)

            g.DrawString("[MPa]", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q12 + mx21Q13) / 2, (mx21P3 + mx21P4) / 2, stringFormat1)
            g.DrawString("[MPa]", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q13 + mx21Q14) / 2, (mx21P3 + mx21P4) / 2, stringFormat1)
            g.DrawString("[mm]", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q14 + mx21Q15) / 2, (mx21P3 + mx21P4) / 2, stringFormat1)
        Else
            ' 風圧力を直接入力を受けた場合

            '正圧
            g.DrawString("", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q1B + mx21Q6) / 2, (mx21P + mx21P1) / 2, stringFormat1)
            ' With wind load given directly, only the positive-pressure block is labelled. Its top
            ' band heading is an empty string, so that band stays blank.
            g.DrawString("設計荷重", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q1B + mx21Q2) / 2, (mx21P1 + mx21P2) / 2, stringFormat1)
            g.DrawString("最大応力", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q2 + mx21Q4) / 2, (mx21P1 + mx21P2) / 2, stringFormat1)
            g.DrawString("たわみ", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q4 + mx21Q5) / 2, (mx21P1 + mx21P2) / 2, stringFormat1)
            g.DrawString("判定", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q5 + mx21Q6) / 2, (mx21P1 + mx21P2) / 2, stringFormat1)

            g.DrawString("室外側", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q2 + mx21Q3) / 2, (mx21P2 + mx21P3) / 2, stringFormat1)
            g.DrawString("室内側", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q3 + mx21Q4) / 2, (mx21P2 + mx21P3) / 2, stringFormat1)

            g.DrawString("[N/m  ]", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q1B + mx21Q2) / 2, (mx21P3 + mx21P4) / 2, stringFormat1)
            g.DrawString("2", New Font(font_style, font_sup), Brushes.Black, (mx21Q1B + mx21Q2) / 2 + (3 * dx_sup), (mx21P3 + mx21P4) / 2 + dy_sup, stringFormat1)

            g.DrawString("[MPa]", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q2 + mx21Q3) / 2, (mx21P3 + mx21P4) / 2, stringFormat1)
            g.DrawString("[MPa]", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q3 + mx21Q4) / 2, (mx21P3 + mx21P4) / 2, stringFormat1)
            g.DrawString("[mm]", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q4 + mx21Q5) / 2, (mx21P3 + mx21P4) / 2, stringFormat1)
        End If

        '-----------------------------------------------------------------------------------------------------
        ' 見出しの水平線
        g.DrawLine(New Pen(Color.Black), mx21Q0, mx21P, mx21Q16, mx21P)
        ' mx21P starts at mx21Q0 and mx21P1 at mx21Q1, so the # and floor headings are not split.
        ' mx21P2 is ruled only under each 最大応力 heading, which gives the outdoor and indoor labels
        ' their own cells.
        g.DrawLine(New Pen(Color.Black), mx21Q1, mx21P1, mx21Q16, mx21P1)

        g.DrawLine(New Pen(Color.Black), mx21Q2, mx21P2, mx21Q4, mx21P2)    ' 最大応力
        g.DrawLine(New Pen(Color.Black), mx21Q7, mx21P2, mx21Q9, mx21P2)    ' 最大応力
        g.DrawLine(New Pen(Color.Black), mx21Q12, mx21P2, mx21Q14, mx21P2)    ' 最大応力

        ' The rule under the unit band closes the header, and data rows start here at mx21P4.
        g.DrawLine(New Pen(Color.Black), mx21Q0, mx21P4, mx21Q16, mx21P4)    ' 単位 N/m^2,[MPa],[mm]

        '###########################################################################################
        ' 正圧、負圧（一般部）、負圧（隅角部）の順に表示

        Dim my7 As Single

        ' There is one 40 px row per index g_no from 1 to cj, the same row indices the glass table
        ' uses, so both tables list the same entries in the same order.
        For g_no As Integer = 1 To cj
            g.DrawString(g_no, New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q + mx21Q0) / 2, (mx21P4 + (g_no - 1) * dxy4J + mx21P4 + g_no * dxy4J) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_kaisuu(g_no), New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q0 + mx21Q1) / 2, (mx21P4 + (g_no - 1) * dxy4J + mx21P4 + g_no * dxy4J) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_K_G_size(g_no, 0), New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q1 + mx21Q1A) / 2, (mx21P4 + (g_no - 1) * dxy4J + mx21P4 + g_no * dxy4J) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_K_G_size(g_no, 1), New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q1A + mx21Q1B) / 2, (mx21P4 + (g_no - 1) * dxy4J + mx21P4 + g_no * dxy4J) / 2, stringFormat1)
            g.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(g_no, 0), New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q1B + mx21Q2) / 2, (mx21P4 + (g_no - 1) * dxy4J + mx21P4 + g_no * dxy4J) / 2, stringFormat1)
            ' The second index of dispW_Strs_EPG_PFG picks the load case (0 positive, 1 general
            ' negative, 2 corner negative) and the third picks the side (0 outdoor, 1 indoor),
            ' matching the headings. The value sits dxy4J / 4 = 10 px above the row centre, and
            ' its dispW_Strs_KY_EPG_PFG counterpart in parentheses 10 px below. For g_no = 1 and
            ' mx21P4 = 600 these are 610 and 630.
            g.DrawString(WelbeRa.dispW_Strs_EPG_PFG(g_no, 0, 0, 0), New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q2 + mx21Q3) / 2, (mx21P4 + (g_no - 1) * dxy4J + mx21P4 + g_no * dxy4J - dxy4J / 2) / 2, stringFormat1)
            g.DrawString("(" & WelbeRa.dispW_Strs_KY_EPG_PFG(g_no, 0, 0, 0) & ")", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q2 + mx21Q3) / 2, (mx21P4 + (g_no - 1) * dxy4J + dxy4J / 2 + mx21P4 + g_no * dxy4J) / 2, stringFormat1)
            ' An indoor stress equal to 0 shows a dash and an empty lower line. Any other value
            ' shows the value and its bracketed counterpart, as on the outdoor side.
            If WelbeRa.dispW_Strs_EPG_PFG(g_no, 0, 1, 0) = 0 Then
                g.DrawString("-", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q3 + mx21Q4) / 2, (mx21P4 + (g_no - 1) * dxy4J + mx21P4 + g_no * dxy4J - dxy4J / 2) / 2, stringFormat1)
                g.DrawString("", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q3 + mx21Q4) / 2, (mx21P4 + (g_no - 1) * dxy4J + dxy4J / 2 + mx21P4 + g_no * dxy4J) / 2, stringFormat1)
            Else
                g.DrawString(WelbeRa.dispW_Strs_EPG_PFG(g_no, 0, 1, 0), New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q3 + mx21Q4) / 2, (mx21P4 + (g_no - 1) * dxy4J + mx21P4 + g_no * dxy4J - dxy4J / 2) / 2, stringFormat1)
                g.DrawString("(" & WelbeRa.dispW_Strs_KY_EPG_PFG(g_no, 0, 1, 0) & ")", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q3 + mx21Q4) / 2, (mx21P4 + (g_no - 1) * dxy4J + dxy4J / 2 + mx21P4 + g_no * dxy4J) / 2, stringFormat1)
            End If
            ' Deflection and its bracketed counterpart are indexed by load case only, with no side
            ' index, and use the same upper and lower half positions as the stresses.
            g.DrawString(WelbeRa.dispW_Disp_EPG_PFG(g_no, 0), New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q4 + mx21Q5) / 2, (mx21P4 + (g_no - 1) * dxy4J + mx21P4 + g_no * dxy4J - dxy4J / 2) / 2, stringFormat1)
            g.DrawString("(" & WelbeRa.dispW_Disp_KY_EPG_PFG(g_no, 0) & ")", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q4 + mx21Q5) / 2, (mx21P4 + (g_no - 1) * dxy4J + dxy4J / 2 + mx21P4 + g_no * dxy4J) / 2, stringFormat1)

            ' The judgement fills the whole row, centred on the row's midpoint, with one value per
            ' load case.
            g.DrawString(WelbeRa.dispW_AvailJudgeEPG_PFG(g_no, 0), New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q5 + mx21Q6) / 2, (mx21P4 + (g_no - 1) * dxy4J + mx21P4 + g_no * dxy4J) / 2, stringFormat1)

            ' Both negative-pressure cases are written only when Wind_load_set_Flag is False,
            ' matching their collapsed columns in the other case.
            If WelbeRa.Wind_load_set_Flag = False Then

                ' 負圧（一般部）
                g.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(g_no, 1), New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q6 + mx21Q7) / 2, (mx21P4 + (g_no - 1) * dxy4J + mx21P4 + g_no * dxy4J) / 2, stringFormat1)
                ' This follows the positive case's layout with load-case index 1, shifted to the
                ' columns from mx21Q6 to mx21Q11. The corner case below uses index 2 and the
                ' columns from mx21Q11 to mx21Q16.
                g.DrawString(WelbeRa.dispW_Strs_EPG_PFG(g_no, 1, 0, 0), New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q7 + mx21Q8) / 2, (mx21P4 + (g_no - 1) * dxy4J + mx21P4 + g_no * dxy4J - dxy4J / 2) / 2, stringFormat1)
                g.DrawString("(" & WelbeRa.dispW_Strs_KY_EPG_PFG(g_no, 1, 0, 0) & ")", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q7 + mx21Q8) / 2, (mx21P4 + (g_no - 1) * dxy4J + dxy4J / 2 + mx21P4 + g_no * dxy4J) / 2, stringFormat1)
                If WelbeRa.dispW_Strs_EPG_PFG(g_no, 1, 1, 0) = 0 Then
                    g.DrawString("-", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q8 + mx21Q9) / 2, (mx21P4 + (g_no - 1) * dxy4J + mx21P4 + g_no * dxy4J - dxy4J / 2) / 2, stringFormat1)
                    g.DrawString("", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q8 + mx21Q9) / 2, (mx21P4 + (g_no - 1) * dxy4J + dxy4J / 2 + mx21P4 + g_no * dxy4J) / 2, stringFormat1)
                Else
                    g.DrawString(WelbeRa.dispW_Strs_EPG_PFG(g_no, 1, 1, 0), New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q8 + mx21Q9) / 2, (mx21P4 + (g_no - 1) * dxy4J + mx21P4 + g_no * dxy4J - dxy4J / 2) / 2, stringFormat1)
                    g.DrawString("(" & WelbeRa.dispW_Strs_KY_EPG_PFG(g_no, 1, 1, 0) & ")", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q8 + mx21Q9) / 2, (mx21P4 + (g_no - 1) * dxy4J + dxy4J / 2 + mx21P4 + g_no * dxy4J) / 2, stringFormat1)
                End If

                g.DrawString(WelbeRa.dispW_Disp_EPG_PFG(g_no, 1), New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q9 + mx21Q10) / 2, (mx21P4 + (g_no - 1) * dxy4J + mx21P4 + g_no * dxy4J - dxy4J / 2) / 2, stringFormat1)
                g.DrawString("(" & WelbeRa.dispW_Disp_KY_EPG_PFG(g_no, 1) & ")", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q9 + mx21Q10) / 2, (mx21P4 + (g_no - 1) * dxy4J + dxy4J / 2 + mx21P4 + g_no * dxy4J) / 2, stringFormat1)

                g.DrawString(WelbeRa.dispW_AvailJudgeEPG_PFG(g_no, 1), New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q10 + mx21Q11) / 2, (mx21P4 + (g_no - 1) * dxy4J + mx21P4 + g_no * dxy4J) / 2, stringFormat1)

                ' 負圧（隅角部）
                g.DrawString(WelbeRa.dispW_Sekkei_Fuuatsu(g_no, 2), New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q11 + mx21Q12) / 2, (mx21P4 + (g_no - 1) * dxy4J + mx21P4 + g_no * dxy4J) / 2, stringFormat1)
                g.DrawString(WelbeRa.dispW_Strs_EPG_PFG(g_no, 2, 0, 0), New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q12 + mx21Q13) / 2, (mx21P4 + (g_no - 1) * dxy4J + mx21P4 + g_no * dxy4J - dxy4J / 2) / 2, stringFormat1)
                g.DrawString("(" & WelbeRa.dispW_Strs_KY_EPG_PFG(g_no, 2, 0, 0) & ")", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q12 + mx21Q13) / 2, (mx21P4 + (g_no - 1) * dxy4J + dxy4J / 2 + mx21P4 + g_no * dxy4J) / 2, stringFormat1)
                If WelbeRa.dispW_Strs_EPG_PFG(g_no, 2, 1, 0) = 0 Then
                    g.DrawString("-", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q13 + mx21Q14) / 2, (mx21P4 + (g_no - 1) * dxy4J + mx21P4 + g_no * dxy4J - dxy4J / 2) / 2, stringFormat1)
                    g.DrawString("", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q13 + mx21Q14) / 2, (mx21P4 + (g_no - 1) * dxy4J + dxy4J / 2 + mx21P4 + g_no * dxy4J) / 2, stringFormat1)
                Else
                    g.DrawString(WelbeRa.dispW_Strs_EPG_PFG(g_no, 2, 1, 0), New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q13 + mx21Q14) / 2, (mx21P4 + (g_no - 1) * dxy4J + mx21P4 + g_no * dxy4J - dxy4J / 2) / 2, stringFormat1)
                    g.DrawString("(" & WelbeRa.dispW_Strs_KY_EPG_PFG(g_no, 2, 1, 0) & ")", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q13 + mx21Q14) / 2, (mx21P4 + (g_no - 1) * dxy4J + dxy4J / 2 + mx21P4 + g_no * dxy4J) / 2, stringFormat1)
                End If
                g.DrawString(WelbeRa.dispW_Disp_EPG_PFG(g_no, 2), New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q14 + mx21Q15) / 2, (mx21P4 + (g_no - 1) * dxy4J + mx21P4 + g_no * dxy4J - dxy4J / 2) / 2, stringFormat1)
                g.DrawString("(" & WelbeRa.dispW_Disp_KY_EPG_PFG(g_no, 2) & ")", New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q14 + mx21Q15) / 2, (mx21P4 + (g_no - 1) * dxy4J + dxy4J / 2 + mx21P4 + g_no * dxy4J) / 2, stringFormat1)

                g.DrawString(WelbeRa.dispW_AvailJudgeEPG_PFG(g_no, 2), New Font(font_style, Font_size_A3), Brushes.Black, (mx21Q15 + mx21Q16) / 2, (mx21P4 + (g_no - 1) * dxy4J + mx21P4 + g_no * dxy4J) / 2, stringFormat1)

            End If

            ' Row rules start at mx21Q0, leaving the # column unruled as in the glass table, and
            ' run to mx21Q16, which is 460 when the negative columns are collapsed.
            g.DrawLine(New Pen(Color.Black), mx21Q0, mx21P4 + g_no * dxy4J, mx21Q16, mx21P4 + g_no * dxy4J)  ' 行ごとに横線
            ' my7 holds the last row's bottom. It stays 0 when cj is below 1, and the notes
            ' then start at y = 20.
            my7 = mx21P4 + g_no * dxy4J

        Next g_no

        '-----------------------------------------------------------------------------------------------------
        g.DrawLine(New Pen(Color.Black), mx21Q0, mx21P, mx21Q0, my7)  ' 垂直方向 ＃右
        ' Vertical rules mirror the header. Group boundaries run the full height from mx21P, rules
        ' between sub-headings start at mx21P1, and the outdoor/indoor splits start at mx21P2. All
        ' end at my7.
        g.DrawLine(New Pen(Color.Black), mx21Q1, mx21P, mx21Q1, my7)  ' 垂直方向 階数右
        g.DrawLine(New Pen(Color.Black), mx21Q1A, mx21P1, mx21Q1A, my7)  ' 垂直方向 ガラスの幅右
        g.DrawLine(New Pen(Color.Black), mx21Q1B, mx21P, mx21Q1B, my7)  ' 垂直方向 ガラスの高さ右
        g.DrawLine(New Pen(Color.Black), mx21Q2, mx21P1, mx21Q2, my7)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), mx21Q3, mx21P2, mx21Q3, my7)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), mx21Q4, mx21P1, mx21Q4, my7)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), mx21Q5, mx21P1, mx21Q5, my7)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), mx21Q6, mx21P, mx21Q6, my7)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), mx21Q7, mx21P1, mx21Q7, my7)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), mx21Q8, mx21P2, mx21Q8, my7)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), mx21Q9, mx21P1, mx21Q9, my7)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), mx21Q10, mx21P1, mx21Q10, my7)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), mx21Q11, mx21P, mx21Q11, my7)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), mx21Q12, mx21P1, mx21Q12, my7)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), mx21Q13, mx21P2, mx21Q13, my7)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), mx21Q14, mx21P1, mx21Q14, my7)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), mx21Q15, mx21P1, mx21Q15, my7)  ' 垂直方向
        g.DrawLine(New Pen(Color.Black), mx21Q16, mx21P, mx21Q16, my7)  ' 垂直方向


        '###########################################################################################
        '------ 図と窓ガラス略語凡例 -------

        Dim mx7 As Single = xx2R

        ' The image from TLGPictureBox is placed only when Siji_No is 0. DrawImage throws
        ' ArgumentNullException for Nothing, so each picture box read here must already hold an
        ' image.
        If WelbeRa.Siji_No = 0 Then
            Dim BMP_TLG_ADD As Image = Result_image.TLGPictureBox.Image
            ' It sits at xx2M + Left_Margin, 690 + 20 = 710 for Siji_No 0, with its top at x11A =
            ' 20. That is the space right of the left block, whose rules end at 630.
            g.DrawImage(BMP_TLG_ADD, xx2M + Left_Margin, x11A, width1, height1)
        End If

        Dim BMP_From_Wall_ADD As Image = Result_image.WallPictureBox.Image
        ' mx7 is xx2R, the glass table's right edge, so the wall image starts Left_Margin past it:
        ' 890 + 20 = 910 for Siji_No 0, with its top at x11A = 20.
        g.DrawImage(BMP_From_Wall_ADD, mx7 + Left_Margin, x11A, width2, height2)

        '------ 窓ガラス略語凡例 -------

        Dim BMP_From_WIN_GlassAbbrG As Image = Result_image.GlassAbbrGPictureBox.Image
        ' The legend shares the wall image's x, starts at x21 = 260 at the glass table's top, and
        ' ends at 500.
        g.DrawImage(BMP_From_WIN_GlassAbbrG, mx7 + Left_Margin, x21, width3, height3)

        '#####################################################################
        ' 注釈

        Const cal_text_start As Integer = 2

        ' 計算方法
        Dim my_Notes As Single = Current_Notes_y_start + my7
        ' Section labels start at X3 + 0 = 10 and note texts at 80. my_Notes is 20 below my7: with
        ' cj = 2, mx21 is raised to 500, my7 = 600 + 2 * 40 = 680, and my_Notes = 700.
        Dim mx_Notes As Single = X3 + Current_Notes_x_start
        Dim line_no As Integer = 0

        ' Notes are read at fixed offsets from cal_text_start = 2: indices 2 and 5, 11 only for
        ' Siji_No 5, then 12, 15, 18 and 19. WelbeRa.Notes must reach index 19. Each line_no step
        ' moves down Notes_y_interval = 20.
        g.DrawString("計算方法", New Font(font_style, Font_size_title), Brushes.Black, mx_Notes, my_Notes + line_no * Notes_y_interval)
        ' Each section label shares the y of its first note text. line_no advances only after a
        ' text, so each later text of the same section drops 20 px and has no label beside it.
        g.DrawString(WelbeRa.Notes(cal_text_start), New Font(font_style, Font_size_title), Brushes.Black, mx_Notes + Notes_x_offset, my_Notes + line_no * Notes_y_interval)
        line_no += 1
        g.DrawString(WelbeRa.Notes(cal_text_start + 3), New Font(font_style, Font_size_title), Brushes.Black, mx_Notes + Notes_x_offset, my_Notes + line_no * Notes_y_interval)
        line_no += 1

        ' The extra note for Siji_No 5 takes one more line, pushing every later section and the
        ' final box height down by 20.
        If WelbeRa.Siji_No = 5 Then
            g.DrawString(WelbeRa.Notes(cal_text_start + 3 + 6), New Font(font_style, Font_size_title), Brushes.Black, mx_Notes + Notes_x_offset, my_Notes + line_no * Notes_y_interval)
            line_no += 1
        End If

        ' 表の見方
        g.DrawString("表の見方", New Font(font_style, Font_size_title), Brushes.Black, mx_Notes, my_Notes + line_no * Notes_y_interval)
        g.DrawString(WelbeRa.Notes(cal_text_start + 10), New Font(font_style, Font_size_title), Brushes.Black, mx_Notes + Notes_x_offset, my_Notes + line_no * Notes_y_interval)
        line_no += 1

        g.DrawString(WelbeRa.Notes(cal_text_start + 13), New Font(font_style, Font_size_title), Brushes.Black, mx_Notes + Notes_x_offset, my_Notes + line_no * Notes_y_interval)
        line_no += 1

        ' The last section's label and first text share a line like the others; two texts follow
        ' the label, so six lines are used without the Siji_No 5 note.
        g.DrawString("ご注意", New Font(font_style, Font_size_title), Brushes.Black, mx_Notes, my_Notes + line_no * Notes_y_interval)
        g.DrawString(WelbeRa.Notes(cal_text_start + 16), New Font(font_style, Font_size_title), Brushes.Black, mx_Notes + Notes_x_offset, my_Notes + line_no * Notes_y_interval)
        line_no += 1

        g.DrawString(WelbeRa.Notes(cal_text_start + 17), New Font(font_style, Font_size_title), Brushes.Black, mx_Notes + Notes_x_offset, my_Notes + line_no * Notes_y_interval)
        line_no += 1

        ' PicBox_bottom is the y just below the last note line. With my_Notes = 700 and six lines
        ' it is 700 + 6 * 20 = 820, and 840 with the Siji_No 5 line. CInt rounds the Single to the
        ' nearest integer.
        PicBox_bottom = CInt(my_Notes + line_no * Notes_y_interval)                                     '　結果表示のbottom(注釈の最後)

        ' Setting Size changes AvailJudgePictureBox.Width and Height, which the check below
        ' compares with the canvas that was created from the old size at the start.
        AvailJudgePictureBox.Size = New Size(PicBox_W, PicBox_bottom)

        ' Only the Graphics is disposed. canvas stays alive because the box displays it below.
        g.Dispose()

        ' If the canvas was created at a different size, it is thrown away and the whole sheet is
        ' drawn again. The new call builds its canvas from the size just set, so with unchanged
        ' data its layout, PicBox_W and PicBox_bottom come out the same and the comparison passes.
        ' Exit Sub keeps the stale canvas from being assigned.
        If canvas.Width <> AvailJudgePictureBox.Width Or canvas.Height <> AvailJudgePictureBox.Height Then
            canvas.Dispose()
            Result_display()
            Exit Sub
        End If

        ' The previous image is held before the swap and disposed only after the box points at the
        ' new canvas, so the box never holds a disposed image. On the first draw Image is Nothing,
        ' and nothing is disposed.
        Dim old_image As Image = AvailJudgePictureBox.Image
        AvailJudgePictureBox.Image = canvas
        If old_image IsNot Nothing Then old_image.Dispose()
    End Sub

#End Region


End Class
