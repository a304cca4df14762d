''' <summary>
''' Form that draws the wind-pressure results held in WelbeRa as an image. It can also print them,
''' export them as CSV text, or hand the image to the clipboard or a bitmap file. On load it builds
''' two images: a gray one for the screen in WindLoadPictureBox, and a white one in ClipPictureBox.
''' </summary>
Public Class show_wind_load_wall
    Dim trimed As Bitmap
    ''' <summary>
    ''' Result_display, Result_display_Clip and pd_PrintPage all set this format to center text both
    ''' ways before they use it. Because of that, every table cell call passes the midpoint of the
    ''' cell's edges, not its top-left corner.
    ''' </summary>
    Dim stringFormat1 As New StringFormat
    Dim stringFormat2 As New StringFormat
    ''' <summary>
    ''' Result_display sets this value and Result_display_Clip reads it to size the white bitmap, so
    ''' the screen image has to be built first. pd_PrintPage overwrites it with print-layout values
    ''' and puts the old value back before leaving the block that does so.
    ''' </summary>
    Dim pic_H As Integer            'ピクチャボックスの高さ
    ''' <summary>
    ''' This is the upper bound of the page-count search in PrintToolStripMenuItem_Click. If the
    ''' table has more than 35 + 50 * 1000 = 50035 rows, a message is shown and nothing is printed.
    ''' </summary>
    Dim maxPage As Integer = 1000
    ''' <summary>
    ''' The first printed page holds c1 = 35 table rows, because it also carries the header block
    ''' and the equation images. Every later page holds c2 = 50 rows. Example: 100 rows are split
    ''' into pages of 35, 50 and 15 rows.
    ''' </summary>
    Dim c1 As Integer = 35
    Dim c2 As Integer = 50
    ''' <summary>
    ''' PrintToolStripMenuItem_Click writes this total page count, and pd_PrintPage compares its
    ''' page counter with it to set HasMorePages. It starts at 0, so a call to PrintForm before any
    ''' menu click gives 1 &lt; 0 on the first page and prints a single page.
    ''' </summary>
    Dim np As Integer               '印刷ページ数
    ''' <summary>
    ''' PrintForm sets this to True just before Print. The first PrintPage event of the new job then
    ''' puts the static page counter back to 1 and clears the flag at once.
    ''' </summary>
    Dim print_restart As Boolean    '印刷ジョブ開始
    ''' <summary>
    ''' ns is the 1-based first row of the table on the current printed page, and ne is the last.
    ''' Page ag covers ns = 35 + 50 * (ag - 2) + 1 to ne = 35 + 50 * (ag - 1), except that page 1
    ''' starts at 1. So page 1 has rows 1 to 35, page 2 rows 36 to 85 and page 3 rows 86 to 135,
    ''' with ne cut down to cs.
    ''' </summary>
    Dim ns As Integer
    Dim ne As Integer
    ''' <summary>
    ''' This is the zero-based position of the current row within the printed page in the
    ''' floor-numbered table. After the row loop, its last value also sets how far the vertical
    ''' rules reach. Because it is a field, an empty row range leaves the value from an earlier page
    ''' in place.
    ''' </summary>
    Dim nnn As Integer
    ''' <summary>
    ''' cs is the total row count, one per (i, j) pair of WelbeRa.kaisuu_count, or P_Cal_Cnt in the
    ''' height mode. ne is clamped to it,
    ''' so it has to match the rows filled into the consecu arrays.
    ''' </summary>
    Dim cs As Integer

    '連続した階を抽出するため変数
    Dim consecu_top_flr(2000) As Integer
    ''' <summary>
    ''' This array, consecu_top_flr and consecu_Sekkei_Fuuatsu hold the floor-numbered table
    ''' flattened into one list. They are filled from index 1 on the first printed page only and
    ''' read by row number ns to ne on every page. Index 0 is never written, and each array allows
    ''' indices 0 to 2000.
    ''' </summary>
    Dim consecu_Grnd_GlsTop_h(2000) As Single
    ''' <summary>
    ''' The second index 0, 1, 2 holds the positive, general negative and corner negative pressures,
    ''' in the same order as the last index of WelbeRa.Sekkei_Fuuatsu.
    ''' </summary>
    Dim consecu_Sekkei_Fuuatsu(2000, 2) As Single

    ''' <summary>
    ''' Builds both result images once, when the form opens. Nothing redraws them later, so changes
    ''' to WelbeRa after loading do not show until the form is opened again.
    ''' </summary>
    Private Sub show_wind_load_wall_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The fixed single border stops the user from resizing the window; every size and position
        ' in the images below is a fixed pixel value.
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle    'フォームのサイズ固定

        ' At 10000, 10000 the clip picture box stays on the form and keeps the white image for the
        ' clipboard and the BMP file, but lies outside any visible area.
        ClipPictureBox.Location = New Point(10000, 10000)   '非表示

        '結果表示
        Result_display()
        ' This call has to come after Result_display, because it sizes its bitmap with pic_H,
        ' which Result_display computes. In the reverse order pic_H would still be 0, and the
        ' Bitmap constructor rejects a zero height.
        Result_display_Clip()

        ' Moves the keyboard focus to Panel1 once both images have been placed.
        Panel1.Focus()

    End Sub

    ''' <summary>
    ''' Draws the gray screen image into a new bitmap in four parts. First come the header list of
    ''' inputs and the two equation images from Result_image. Then comes the pressure table in one
    ''' of three layouts chosen by WelbeRa.WallGlsH_Flag and gls_height_Flag, with a pressure-height
    ''' chart in the height-list layout only. The wall image goes on last. On the way, the method
    ''' also sets WindLoadPictureBox.Height and pic_H from the table length.
    ''' </summary>
    Private Sub Result_display()

        ' The bitmap takes the picture box size as it is on entry. The height assigned to
        ' WindLoadPictureBox further down does not change this bitmap.
        Dim bmp As New Bitmap(WindLoadPictureBox.Width, WindLoadPictureBox.Height)  ' Bitmap の作成
        Dim g As Graphics = Graphics.FromImage(bmp)         ' Graphics オブジェクトの作成

        ' The fill covers the whole height of the bitmap.
        Dim rect As New Rectangle(0, 0, WindLoadPictureBox.Width, bmp.Height)    '四角形の作成
        Dim rgn As New Region(rect)
        ' The screen uses a light gray background (242, 242, 242). The clip copy built by
        ' Result_display_Clip uses opaque white at this point instead.
        Dim sBrush As New SolidBrush(Color.FromArgb(255, 242, 242, 242))
        g.FillRegion(sBrush, rgn)                                       ' 四角形で塗りつぶす

        ' These formats are fields shared with the clip and print code, and each of those methods
        ' sets them again before drawing. stringFormat1 centers both ways, so a point passed with
        ' it is the center of the text.
        stringFormat1.Alignment = StringAlignment.Center
        stringFormat1.LineAlignment = StringAlignment.Center
        stringFormat2.Alignment = StringAlignment.Center

        '" " 表示   フォントサイズ
        Dim font_size_1 As Single = 10.0!
        ' The title uses 14 points and the header and table text 10 points. The chart tick labels
        ' use font_size_3 (8) and the small superscript 2 after "N/m" uses font_size_4 (7).
        Dim font_size_2 As Single = 14.0!
        Dim font_size_3 As Single = 8.0!        'Pa
        Dim font_style As String = "MS UI Gothic"
        Dim font_size_4 As Single = 7.0!
        '印字位置・ベース間隔
        Dim offset_X1 As Single = 4.0!
        ' offset_X1 and offset_Y1 place the small "2" that turns "[N/m  ]" into a square-meter
        ' unit. The heading text leaves two spaces for it, and the digit is drawn 3, 7 or 8 times
        ' offset_X1 right of the text center and 3 px higher. Example: the positive-pressure
        ' heading centered at x = 235 in the five-column table gets its 2 at x = 247, y = 394.
        Dim offset_Y1 As Single = -3.0!
        Dim offset_W1 As Single = 20.0!             '間隔
        Dim base_x_up As Single = 10.0!             '印字開始位置
        Dim base_y_up As Single = 20.0!             '上の基準位置
        '計算結果表示
        Dim offset_X2 As Single = 0.0!              '1. 基準風速 等の印字右側のオフセット
        ' Header rows sit at y = 20 + 60 + n * 20 for n = 0 to 6, that is 80, 100, ..., 200.
        ' Labels start at x = 10 and values at x = 10 + 0 + 250 = 260 on the same rows.
        Dim offset_Y2 As Single = 60.0!             '1. 基準風速 の項目印字位置の上からのオフセット
        Dim offset_X3 As Single = 250.0!            '1. 基準風速 の内容印字位置の1. 基準風速からのオフセット
        Dim offset_W2 As Single = 20.0!             '間隔
        '1. 基準風速 等の項目
        g.DrawString("設計風圧力計算結果（告示1458号による）", New Font(font_style, font_size_2), Brushes.Black, base_x_up, base_y_up)
        ' The seven labels are fixed text. Their values are drawn below with the same row index n,
        ' so the label and value of an item share one y.
        g.DrawString("1. 基準風速", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2, base_y_up + offset_Y2 + 0 * offset_W2)
        g.DrawString("2. 建物の型", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2, base_y_up + offset_Y2 + 1 * offset_W2)
        g.DrawString("3. 建物の高さと軒の高さとの平均 H", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2, base_y_up + offset_Y2 + 2 * offset_W2)
        g.DrawString("4. 建物の短辺長さ b", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2, base_y_up + offset_Y2 + 3 * offset_W2)
        g.DrawString("5. 隅角部のコーナーからの幅 0.1a", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2, base_y_up + offset_Y2 + 4 * offset_W2)
        g.DrawString("6. 地表面粗度区分", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2, base_y_up + offset_Y2 + 5 * offset_W2)
        g.DrawString("7. 再現期間", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2, base_y_up + offset_Y2 + 6 * offset_W2)

        '1. 基準風速 等の内容
        Dim Hi_font = Format(WelbeRa.Hi, WelbeRa.Format2)
        ' Hi and Haba are formatted with WelbeRa.Format2. Guu and V0 are joined to text as they
        ' are.
        Dim Haba_font = Format(WelbeRa.Haba, WelbeRa.Format2)
        ' With V0_set_Flag set, the wind speed is followed by disp_pref and disp_city in
        ' full-width parentheses. Otherwise only the number and its unit appear.
        If WelbeRa.V0_set_Flag Then
            g.DrawString(WelbeRa.V0 & "  [m/sec]" & "　（" & WelbeRa.disp_pref & " " & WelbeRa.disp_city & "）", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 0 * offset_W2)
        Else
            g.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 0 * offset_W2)
        End If
        ' The building type and the roughness category are shown as names looked up by index in
        ' Tmono_Name and Sodo_Name. An index outside those arrays raises an exception here and
        ' stops the image from being built.
        g.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 1 * offset_W2)
        g.DrawString(Hi_font & "  [m]", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 2 * offset_W2)
        g.DrawString(Haba_font & " [m]", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 3 * offset_W2)
        g.DrawString(WelbeRa.Guu & " [m]", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 4 * offset_W2)
        g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 5 * offset_W2)
        ' RepPer_Flag picks how the return period is shown: either a name from Sai_Name indexed by
        ' Sai_No, or the number in sai_dir followed by the year unit.
        If WelbeRa.RepPer_Flag Then
            g.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 6 * offset_W2)
        Else
            g.DrawString(WelbeRa.sai_dir & " [年]", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 6 * offset_W2)
        End If

        Dim ieq_offset_X0 As Single = 0.0!        '画像データオフセット
        Dim ieq_offset_Y As Single = 230.0!
        Dim ieq_w As Single = 110.0!
        Dim ieq_h As Single = 242.0!
        Dim ihe_w As Single = 120.0!
        Dim inte_w As Single = 460.0!
        Dim Image_EqWG = Result_image.EqWGPictureBox.Image
        ' DrawImage takes the width before the height, so EqWG is drawn at (10, 230) with width
        ' ieq_h = 242 and height ieq_w = 110. NtWG goes to x = 10 + 250 = 260 at 460 by 120. Both
        ' images are read from the Result_image form, so that form must already hold them when
        ' this form loads.
        g.DrawImage(Image_EqWG, base_x_up + ieq_offset_X0, ieq_offset_Y, ieq_h, ieq_w)
        Dim Image_NtWG = Result_image.NtWGPictureBox.Image
        g.DrawImage(Image_NtWG, base_x_up + ieq_offset_X0 + offset_X3, ieq_offset_Y, inte_w, ihe_w)

        '告示1458号に基づく設計風圧力の内容
        Dim offset_X21 As Single = 0.0!        '. 告示1458号に基づく設計風圧力 等の(項目1)の印字右側のオフセット
        ' The table's top-left corner is (10, 370), with columns 90 wide and rows 18 high. Column
        ' k spans x = 10 + 90k to 10 + 90(k + 1): 10, 100, 190, 280, 370, 460. Table row r spans y
        ' = 370 + 18r to 370 + 18(r + 1), where rows 0 and 1 are the two heading rows.
        Dim offset_Y21 As Single = 370.0!      '. 告示1458号に基づく設計風圧力 等の(項目1)の印字位置の上からのオフセット
        Dim base_x_down As Single = 10.0! + offset_X21                   '.告示1458号に基づく設計風圧力 等の(項目1)の開始枠を示す四角形の左測の位置
        Dim base_y_down As Single = 0.0! + offset_Y21                    '.告示1458号に基づく設計風圧力 等の(項目1)の開始枠を示す四角形の上測の位置
        Dim box_1_w As Single = 90.0!                     '枠の幅
        Dim box_1_h As Single = 18.0!                     '枠の高さ
        '==================================================WallGlsH_Flag=True================================================
        If WelbeRa.WallGlsH_Flag Then
            ' The floor-number layout sizes the picture box as (top_flr + 3) rows plus the 370
            ' offset: top_flr = 10 gives 13 * 18 + 370 = 604. The other floor layout uses
            ' max_kaisou + 4, and the height list uses P_Cal_Cnt + 3, so P_Cal_Cnt = 20 gives 23 *
            ' 18 + 370 = 784. The Single result is converted to Integer on assignment.
            If WelbeRa.gls_height_Flag = True Then
                '高さを求めておく
                WindLoadPictureBox.Height = (WelbeRa.top_flr + 3) * box_1_h + offset_Y21
                '高さを求めておく
                pic_H = (WelbeRa.top_flr + 3) * box_1_h + offset_Y21
            Else
                '高さを求めておく
                WindLoadPictureBox.Height = (WelbeRa.max_kaisou + 4) * box_1_h + offset_Y21   '0階分をゼロとしたので＋4
                '高さを求めておく
                pic_H = (WelbeRa.max_kaisou + 4) * box_1_h + offset_Y21   '0階分をゼロとしたので＋4
            End If
        Else
            '高さを求めておく
            WindLoadPictureBox.Height = (WelbeRa.P_Cal_Cnt + 3) * box_1_h + offset_Y21
            '高さを求めておく
            pic_H = (WelbeRa.P_Cal_Cnt + 3) * box_1_h + offset_Y21
        End If

        '---風圧力計算表の中の数字---
        Dim p_max As Single                               '最大の風圧力
        '-----------------------------
        '告示1458号に基づく設計風圧力の内容
        If WelbeRa.WallGlsH_Flag Then
            ' Three table layouts follow. This first one has five columns: floor, height,
            ' positive, general negative and corner negative. The other two drop the floor column
            ' and have four. The negative heading spans the last two columns, which is why some
            ' rules start at row 1 instead of row 0.
            If WelbeRa.gls_height_Flag = True Then      '地表面からのガラス上端高さ表示のとき
                '各項目の表示 
                g.DrawString("階数", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
                ' Each heading is centered on the midpoint of its cell. In column 0 that is x =
                ' (10 + 100) / 2 = 55, with y = (370 + 388) / 2 = 379 for row 0 and 397 for row 1.
                g.DrawString("[階]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("地上からの", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("高さ [m]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("正圧", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("[N/m  ]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("2", New Font(font_style, font_size_4), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0 + 3.0 * offset_X1, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0 + offset_Y1, stringFormat1)
                ' The negative-pressure heading is centered over columns 3 and 4 together, at x =
                ' (280 + 460) / 2 = 370. Its superscript sits 7 * 4 = 28 px to the right of that
                ' center.
                g.DrawString("負圧 [N/m  ]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 5 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("2", New Font(font_style, font_size_4), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 5 * box_1_w)) / 2.0 + 7.0 * offset_X1, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0 + offset_Y1, stringFormat1)
                g.DrawString("一般部", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("隅角部", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 4 * box_1_w + (base_x_down + 5 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)

                'この枠の各項目のセパレート線の表示
                g.DrawLine(New Pen(Color.Black), base_x_down + 0 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 5 * box_1_w, base_y_down + 0 * box_1_h)
                ' Of the three heading rules, the top edge runs across all five columns. The rule
                ' at row 1 runs only under the negative heading, from x = 280 to 460, so that the
                ' sub-headings 一般部 and 隅角部 get their own cells. The rule at row 2 closes the
                ' heading across the full width.
                g.DrawLine(New Pen(Color.Black), base_x_down + 3 * box_1_w, base_y_down + 1 * box_1_h, base_x_down + 5 * box_1_w, base_y_down + 1 * box_1_h)
                g.DrawLine(New Pen(Color.Black), base_x_down + 0 * box_1_w, base_y_down + 2 * box_1_h, base_x_down + 5 * box_1_w, base_y_down + 2 * box_1_h)
                '各階の内容の表示と罫線
                '=====data
                p_max = 0.0!
                ' k_v_Cnt is a running row count across both loops. Data row k_v_Cnt occupies
                ' table row k_v_Cnt + 2, so the first data row spans y = 406 to 424 and is
                ' centered at 415.
                Dim k_v_Cnt = 0
                ' Both loops count down, so the first row drawn is the last j of the last i, and
                ' the table reads from the highest index downward. Each i contributes rows j = 0
                ' to kaisuu_count(i), that is kaisuu_count(i) + 1 rows.
                For i = WelbeRa.max_kaisou To 0 Step -1
                    For j = WelbeRa.kaisuu_count(i) To 0 Step -1
                        ' The floor number shown is top_flr minus the running row count, not a
                        ' value taken from i or j. With top_flr = 10 the rows read 10, 9, 8 and so
                        ' on, one step per row, however the rows are split over i.
                        g.DrawString(WelbeRa.top_flr - k_v_Cnt, New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)  '階数
                        g.DrawString(WelbeRa.Grnd_GlsTop_h(i, j), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)          '地表面からのガラス上端高さ 
                        g.DrawString(WelbeRa.Sekkei_Fuuatsu(i, j, 0), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)   '正圧 
                        g.DrawString(WelbeRa.Sekkei_Fuuatsu(i, j, 1), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)   '負圧一般部 
                        g.DrawString(WelbeRa.Sekkei_Fuuatsu(i, j, 2), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 4 * box_1_w + (base_x_down + 5 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)   '負圧隅角部
                        ' Each row closes with a rule along its bottom edge, so the rule of the
                        ' last row drawn becomes the bottom border of the table.
                        g.DrawLine(New Pen(Color.Black), base_x_down, base_y_down + (k_v_Cnt + 3) * box_1_h, base_x_down + 5 * box_1_w, base_y_down + (k_v_Cnt + 3) * box_1_h)                   '枠組　横罫線
                        k_v_Cnt += 1
                    Next j
                Next i
                'この枠の各項目のセパレート線の表示
                g.DrawLine(New Pen(Color.Black), base_x_down + 0 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 0 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h) '枠組　縦罫線
                ' The vertical rules run from the top edge down to y = 370 + (k_v_Cnt + 2) * 18,
                ' the bottom of the last data row. With no rows at all they reach only y = 406,
                ' the bottom of the heading. The rule at column 4 starts at row 1, so it divides
                ' only the two negative sub-headings.
                g.DrawLine(New Pen(Color.Black), base_x_down + 1 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 1 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h) '枠組　縦罫線
                g.DrawLine(New Pen(Color.Black), base_x_down + 2 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 2 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h) '枠組　縦罫線
                g.DrawLine(New Pen(Color.Black), base_x_down + 3 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 3 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h) '枠組　縦罫線
                g.DrawLine(New Pen(Color.Black), base_x_down + 4 * box_1_w, base_y_down + 1 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h) '枠組　縦罫線
                g.DrawLine(New Pen(Color.Black), base_x_down + 5 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 5 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h) '枠組　縦罫線
            Else                               'ガラス上端高さ表示以外のとき
                '各項目の表示 1
                g.DrawString("地上からの", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
                ' The four-column layout lists the same rows in the same order but has no floor
                ' column. Every column index therefore shifts left by one, and the negative
                ' heading spans columns 2 and 3.
                g.DrawString("高さ [m]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("正圧", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("[N/m  ]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("2", New Font(font_style, font_size_4), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0 + 3.0 * offset_X1, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0 + offset_Y1, stringFormat1)
                g.DrawString("負圧 [N/m  ]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("2", New Font(font_style, font_size_4), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0 + 7.0 * offset_X1, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0 + offset_Y1, stringFormat1)
                g.DrawString("一般部", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("隅角部", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)

                '項目の各枠のセパレート線の表示
                g.DrawLine(New Pen(Color.Black), base_x_down + 0 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + 0 * box_1_h)
                g.DrawLine(New Pen(Color.Black), base_x_down + 2 * box_1_w, base_y_down + 1 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + 1 * box_1_h)
                g.DrawLine(New Pen(Color.Black), base_x_down + 0 * box_1_w, base_y_down + 2 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + 2 * box_1_h)
                '各階の内容の表示と罫線
                Dim k_v_Cnt = 0
                ' This is the same descending walk over i and j as in the floor-number layout, so
                ' both floor layouts list identical rows in identical order.
                For i = WelbeRa.max_kaisou To 0 Step -1
                    For j = WelbeRa.kaisuu_count(i) To 0 Step -1
                        g.DrawString(WelbeRa.Grnd_GlsTop_h(i, j), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)  '地表面からのガラス上端高さ
                        g.DrawString(WelbeRa.Sekkei_Fuuatsu(i, j, 0), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)   '正圧  
                        g.DrawString(WelbeRa.Sekkei_Fuuatsu(i, j, 1), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)   '負圧一般部 
                        g.DrawString(WelbeRa.Sekkei_Fuuatsu(i, j, 2), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)   '負圧隅角部 
                        ' In this layout the rules stop at 10 + 4 * 90 = 370, the right edge of
                        ' the four-column table.
                        g.DrawLine(New Pen(Color.Black), base_x_down, base_y_down + (k_v_Cnt + 3) * box_1_h, base_x_down + 4 * box_1_w, base_y_down + (k_v_Cnt + 3) * box_1_h)                   '内容枠内　横罫線
                        k_v_Cnt += 1
                    Next j
                Next i
                'この枠の各項目のセパレート線の表示
                g.DrawLine(New Pen(Color.Black), base_x_down + 0 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 0 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                    '枠組　縦罫線
                g.DrawLine(New Pen(Color.Black), base_x_down + 1 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 1 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                    '枠組　縦罫線
                g.DrawLine(New Pen(Color.Black), base_x_down + 2 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 2 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                    '枠組　縦罫線
                ' The rule at column 3 starts at row 1, so it splits only the negative
                ' sub-headings and leaves the shared heading above them undivided.
                g.DrawLine(New Pen(Color.Black), base_x_down + 3 * box_1_w, base_y_down + 1 * box_1_h, base_x_down + 3 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                    '枠組　縦罫線
                g.DrawLine(New Pen(Color.Black), base_x_down + 4 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                    '枠組　縦罫線
            End If
            '==================================================WallGlsH_Flag=False================================================
        Else
            '各項目の表示 1
            g.DrawString("地上からの", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
            ' In the height-list layout the first column shows P_Cal_Z instead of the glass-top
            ' height. Its rows come from P_Cal_Cnt entries of Sekkei_Fuuatsu under first index 0.
            g.DrawString("高さ [m]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
            g.DrawString("正圧", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
            g.DrawString("[N/m  ]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
            g.DrawString("2", New Font(font_style, font_size_4), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0 + 3.0 * offset_X1, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0 + offset_Y1, stringFormat1)
            g.DrawString("負圧 [N/m  ]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
            g.DrawString("2", New Font(font_style, font_size_4), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0 + 7.0 * offset_X1, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0 + offset_Y1, stringFormat1)
            g.DrawString("一般部", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
            g.DrawString("隅角部", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)

            '項目の各枠のセパレート線の表示
            g.DrawLine(New Pen(Color.Black), base_x_down + 0 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + 0 * box_1_h)
            g.DrawLine(New Pen(Color.Black), base_x_down + 2 * box_1_w, base_y_down + 1 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + 1 * box_1_h)
            g.DrawLine(New Pen(Color.Black), base_x_down + 0 * box_1_w, base_y_down + 2 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + 2 * box_1_h)
            '各階の内容の表示と罫線
            '=====data
            Dim k_v_Cnt = 0
            ' The outer loop runs once with l = 0, so only that first slice of Sekkei_Fuuatsu is
            ' read in this layout.
            For l = 0 To 0
                ' j counts down from P_Cal_Cnt - 1, so the top row shows the last entry of
                ' P_Cal_Z. With P_Cal_Cnt = 0 the body never runs and only the heading is drawn.
                For j = WelbeRa.P_Cal_Cnt - 1 To 0 Step -1
                    g.DrawString(WelbeRa.P_Cal_Z(j), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)  '地上からの高さ
                    g.DrawString(WelbeRa.Sekkei_Fuuatsu(l, j, 0), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)          '正圧 
                    g.DrawString(WelbeRa.Sekkei_Fuuatsu(l, j, 1), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)   '負圧一般部 
                    g.DrawString(WelbeRa.Sekkei_Fuuatsu(l, j, 2), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)   '負圧隅角部 
                    g.DrawLine(New Pen(Color.Black), base_x_down, base_y_down + (k_v_Cnt + 3) * box_1_h, base_x_down + 4 * box_1_w, base_y_down + (k_v_Cnt + 3) * box_1_h)                   '枠組　横罫線
                    k_v_Cnt += 1
                    ' p_max starts at the Single default of 0 and is raised to the largest of the
                    ' three pressures over all rows. It sets the scale of the chart below. Values
                    ' at or below 0 never raise it, so an all-negative table leaves it at 0 and
                    ' gives the smallest scale step.
                    If p_max < WelbeRa.Sekkei_Fuuatsu(l, j, 0) Then p_max = WelbeRa.Sekkei_Fuuatsu(l, j, 0)
                    If p_max < WelbeRa.Sekkei_Fuuatsu(l, j, 1) Then p_max = WelbeRa.Sekkei_Fuuatsu(l, j, 1)
                    If p_max < WelbeRa.Sekkei_Fuuatsu(l, j, 2) Then p_max = WelbeRa.Sekkei_Fuuatsu(l, j, 2)
                Next j
            Next l
            'この枠の各項目のセパレート線の表示
            g.DrawLine(New Pen(Color.Black), base_x_down + 0 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 0 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                        '枠組　縦罫線
            g.DrawLine(New Pen(Color.Black), base_x_down + 1 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 1 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                        '枠組　縦罫線
            g.DrawLine(New Pen(Color.Black), base_x_down + 2 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 2 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                        '枠組　縦罫線
            g.DrawLine(New Pen(Color.Black), base_x_down + 3 * box_1_w, base_y_down + 1 * box_1_h, base_x_down + 3 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                        '枠組　縦罫線
            g.DrawLine(New Pen(Color.Black), base_x_down + 4 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                        '枠組　縦罫線
        End If
        '-----------------------------------------------------
        '==================================================================================================================
        '計算結果の概略図の表示
        If WelbeRa.WallGlsH_Flag = False Then

            '----------------------項目入力------------------------------------------
            'マクロのスタート位置、大きさ
            Dim macro_offset_x As Single = 480.0!
            ' The chart exists only in the height-list layout, where P_Cal_Z and the first slice
            ' of Sekkei_Fuuatsu give its points. The plot is a 300 by 300 square with its top-left
            ' corner at (480, 390), so its bottom edge is at y = 690 and its right edge at x =
            ' 780.
            Dim macro_offset_y As Single = 390.0!
            Dim macro_wy As Single = 300.0!
            Dim macro_hz As Single = 300.0!

            '風圧力の最大値（p_max）を設定風圧力（p_setf）に置き換える
            Dim p_setf As Single
            '高さ（Hi）を設定高さ（h_seth）に置き換える
            Dim h_seth As Single
            '----------------------縮少率計算----------------------------------
            'p_max
            If p_max <= 1000.0 Then
                ' p_setf is the first step in this list that is at least p_max, and it becomes the
                ' full width of the horizontal axis. For example, p_max = 2450 gives 3000, p_max =
                ' 15000 gives 20000, and p_max = 0 gives 1000. Every step up to 14000 keeps p_max
                ' inside the plot.
                p_setf = 1000.0
            ElseIf p_max <= 2000.0 Then
                p_setf = 2000.0
            ElseIf p_max <= 3000.0 Then
                p_setf = 3000.0
            ElseIf p_max <= 4000.0 Then
                p_setf = 4000.0
            ElseIf p_max <= 5000.0 Then
                p_setf = 5000.0
            ElseIf p_max <= 6000.0 Then
                p_setf = 6000.0
            ElseIf p_max <= 8000.0 Then
                p_setf = 8000.0
            ElseIf p_max <= 10000.0 Then
                p_setf = 10000.0
            ElseIf p_max <= 12000.0 Then
                p_setf = 12000.0
            ElseIf p_max <= 14000.0 Then
                p_setf = 14000.0
            Else
                p_setf = 20000.0
            End If
            'Hi
            If WelbeRa.Hi <= 1.0 Then
                ' h_seth is chosen the same way from WelbeRa.Hi, the value shown as item 3 of the
                ' header. Hi = 45 gives 50, Hi = 0.5 gives 1, and anything above 3000 gives 10000.
                ' Points are scaled by h_seth, so a P_Cal_Z larger than it would plot above the
                ' chart's top edge.
                h_seth = 1.0
            ElseIf WelbeRa.Hi <= 2.0 Then
                h_seth = 2.0
            ElseIf WelbeRa.Hi <= 3.0 Then
                h_seth = 3.0
            ElseIf WelbeRa.Hi <= 4.0 Then
                h_seth = 4.0
            ElseIf WelbeRa.Hi <= 5.0 Then
                h_seth = 5.0
            ElseIf WelbeRa.Hi <= 6.0 Then
                h_seth = 6.0
            ElseIf WelbeRa.Hi <= 8.0 Then
                h_seth = 8.0
            ElseIf WelbeRa.Hi <= 10.0 Then
                h_seth = 10.0
            ElseIf WelbeRa.Hi <= 20.0 Then
                h_seth = 20.0
            ElseIf WelbeRa.Hi <= 30.0 Then
                h_seth = 30.0
            ElseIf WelbeRa.Hi <= 40.0 Then
                h_seth = 40.0
            ElseIf WelbeRa.Hi <= 50.0 Then
                h_seth = 50.0
            ElseIf WelbeRa.Hi <= 60.0 Then
                h_seth = 60.0
            ElseIf WelbeRa.Hi <= 80.0 Then
                h_seth = 80.0
            ElseIf WelbeRa.Hi <= 100.0 Then
                h_seth = 100.0
            ElseIf WelbeRa.Hi <= 200.0 Then
                h_seth = 200.0
            ElseIf WelbeRa.Hi <= 300.0 Then
                h_seth = 300.0
            ElseIf WelbeRa.Hi <= 400.0 Then
                h_seth = 400.0
            ElseIf WelbeRa.Hi <= 500.0 Then
                h_seth = 500.0
            ElseIf WelbeRa.Hi <= 600.0 Then
                h_seth = 600.0
            ElseIf WelbeRa.Hi <= 800.0 Then
                h_seth = 800.0
            ElseIf WelbeRa.Hi <= 1000.0 Then
                h_seth = 1000.0
            ElseIf WelbeRa.Hi <= 1200.0 Then
                h_seth = 1200.0
            ElseIf WelbeRa.Hi <= 1400.0 Then
                h_seth = 1400.0
            ElseIf WelbeRa.Hi <= 1500.0 Then
                h_seth = 1500.0
            ElseIf WelbeRa.Hi <= 1600.0 Then
                h_seth = 1600.0
            ElseIf WelbeRa.Hi <= 2000.0 Then
                h_seth = 2000.0
            ElseIf WelbeRa.Hi <= 3000.0 Then
                h_seth = 3000.0
            Else
                h_seth = 10000.0
            End If
            '----------------------------------------------------------------------
            '=========================縦軸=================================
            g.DrawLine(New Pen(Color.Black), macro_offset_x, macro_hz * 0 / 4.0! + macro_offset_y, macro_offset_x + macro_wy, macro_hz * 0 / 4.0! + macro_offset_y)
            ' The grid has five horizontal lines every 300 / 4 = 75 px, at y = 390, 465, 540, 615
            ' and 690. The outer two are black and the inner three gray, and the vertical lines
            ' below follow the same pattern from x = 480 to 780.
            g.DrawLine(New Pen(Color.Gray), macro_offset_x, macro_hz * 1 / 4.0! + macro_offset_y, macro_offset_x + macro_wy, macro_hz * 1 / 4.0! + macro_offset_y)
            g.DrawLine(New Pen(Color.Gray), macro_offset_x, macro_hz * 2 / 4.0! + macro_offset_y, macro_offset_x + macro_wy, macro_hz * 2 / 4.0! + macro_offset_y)
            g.DrawLine(New Pen(Color.Gray), macro_offset_x, macro_hz * 3 / 4.0! + macro_offset_y, macro_offset_x + macro_wy, macro_hz * 3 / 4.0! + macro_offset_y)
            g.DrawLine(New Pen(Color.Black), macro_offset_x, macro_hz * 4 / 4.0! + macro_offset_y, macro_offset_x + macro_wy, macro_hz * 4 / 4.0! + macro_offset_y)
            '=========================横軸=================================
            g.DrawLine(New Pen(Color.Black), macro_offset_x + macro_wy * 0 / 4.0!, macro_offset_y, macro_offset_x + macro_wy * 0 / 4.0!, macro_offset_y + macro_hz)
            g.DrawLine(New Pen(Color.Gray), macro_offset_x + macro_wy * 1 / 4.0!, macro_offset_y, macro_offset_x + macro_wy * 1 / 4.0!, macro_offset_y + macro_hz)
            g.DrawLine(New Pen(Color.Gray), macro_offset_x + macro_wy * 2 / 4.0!, macro_offset_y, macro_offset_x + macro_wy * 2 / 4.0!, macro_offset_y + macro_hz)
            g.DrawLine(New Pen(Color.Gray), macro_offset_x + macro_wy * 3 / 4.0!, macro_offset_y, macro_offset_x + macro_wy * 3 / 4.0!, macro_offset_y + macro_hz)
            g.DrawLine(New Pen(Color.Black), macro_offset_x + macro_wy * 4 / 4.0!, macro_offset_y, macro_offset_x + macro_wy * 4 / 4.0!, macro_offset_y + macro_hz)
            '=========================タイトル=================================
            g.DrawString("風圧力と高さの関係", New Font(font_style, font_size_1), Brushes.Black, (macro_offset_x + (macro_offset_x + macro_wy)) / 2.0!, macro_offset_y - 20.0!, stringFormat1)
            ' The title is centered at x = (480 + 780) / 2 = 630, 20 px above the plot. The height
            ' caption is centered on the left axis 15 px above the plot.
            g.DrawString("高さ [m]", New Font(font_style, font_size_1), Brushes.Black, macro_offset_x, macro_offset_y - 15.0!, stringFormat1)
            ' The pressure caption is centered at x = 480 + 300 * 5 / 4 = 855, past the right end
            ' of the axis. Its superscript 2 is drawn 8 * 4 = 32 px to the right of that center.
            g.DrawString("風圧力 [N/m  ]", New Font(font_style, font_size_1), Brushes.Black, macro_offset_x + macro_wy * 5 / 4.0!, macro_offset_y + macro_hz + 10.0!, stringFormat1)
            g.DrawString("2", New Font(font_style, font_size_4), Brushes.Black, macro_offset_x + macro_wy * 5 / 4.0! + 8.0! * offset_X1, macro_offset_y + macro_hz + 10.0! + offset_Y1, stringFormat1)
            '=========================縦軸の高さテキスト=================================
            g.DrawString(h_seth * 4 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x - 10.0!, macro_offset_y + macro_hz * 0 / 4.0! + 2.0!, stringFormat1)
            ' The height labels run in quarters from h_seth at the top to 0 at the bottom,
            ' centered 10 px left of the axis. h_seth = 50 gives 50, 37.5, 25, 12.5 and 0 at y =
            ' 392, 467, 542, 617 and 692.
            g.DrawString(h_seth * 3 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x - 10.0!, macro_offset_y + macro_hz * 1 / 4.0! + 2.0!, stringFormat1)
            g.DrawString(h_seth * 2 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x - 10.0!, macro_offset_y + macro_hz * 2 / 4.0! + 2.0!, stringFormat1)
            g.DrawString(h_seth * 1 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x - 10.0!, macro_offset_y + macro_hz * 3 / 4.0! + 2.0!, stringFormat1)
            g.DrawString(h_seth * 0 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x - 10.0!, macro_offset_y + macro_hz * 4 / 4.0! + 2.0!, stringFormat1)

            '=========================横軸の高さテキスト=================================
            g.DrawString(p_setf * 0 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x + macro_wy * 0 / 4.0!, macro_offset_y + macro_hz + 10.0!, stringFormat1)
            ' The pressure labels are quarters of p_setf, placed under each vertical line at y =
            ' 700. p_setf = 3000 gives 0, 750, 1500, 2250 and 3000 at x = 480, 555, 630, 705 and
            ' 780.
            g.DrawString(p_setf * 1 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x + macro_wy * 1 / 4.0!, macro_offset_y + macro_hz + 10.0!, stringFormat1)
            g.DrawString(p_setf * 2 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x + macro_wy * 2 / 4.0!, macro_offset_y + macro_hz + 10.0!, stringFormat1)
            g.DrawString(p_setf * 3 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x + macro_wy * 3 / 4.0!, macro_offset_y + macro_hz + 10.0!, stringFormat1)
            g.DrawString(p_setf * 4 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x + macro_wy * 4 / 4.0!, macro_offset_y + macro_hz + 10.0!, stringFormat1)

            '=========================風圧力と高さの関係線表示=================================
            Dim ct, cu As Single
            ' ct and cu are the y of point i and point i + 1, while di and dj are the x of the
            ' three pressures at those points. The mapping is y = 690 - 300 / h_seth * z and x =
            ' 480 + 300 / p_setf * p. With h_seth = 50 and z = 20, y = 570; with p_setf = 2000 and
            ' p = 800, x = 600.
            Dim di(2) As Single
            Dim dj(2) As Single
            ' cv is the marker size in pixels. Circles and squares are cv by cv, centered on their
            ' point.
            Dim cv As Single = 8.0!
            '表示した点のカウント
            Dim a_max = 0
            ' a_max counts the points already drawn; because the outer loop runs once, it equals
            ' i. The test against P_Cal_Cnt - 1 below keeps the last point from getting a segment
            ' toward a following point.
            For j = 0 To 0 Step 1
                For i = 0 To WelbeRa.P_Cal_Cnt - 1 Step 1
                    ct = macro_offset_y + macro_hz - macro_hz / h_seth * WelbeRa.P_Cal_Z(i)
                    cu = macro_offset_y + macro_hz - macro_hz / h_seth * WelbeRa.P_Cal_Z(i + 1)
                    di(0) = macro_offset_x + macro_wy / p_setf * WelbeRa.Sekkei_Fuuatsu(j, i, 0)
                    di(1) = macro_offset_x + macro_wy / p_setf * WelbeRa.Sekkei_Fuuatsu(j, i, 1)
                    di(2) = macro_offset_x + macro_wy / p_setf * WelbeRa.Sekkei_Fuuatsu(j, i, 2)
                    dj(0) = macro_offset_x + macro_wy / p_setf * WelbeRa.Sekkei_Fuuatsu(j, i + 1, 0)
                    dj(1) = macro_offset_x + macro_wy / p_setf * WelbeRa.Sekkei_Fuuatsu(j, i + 1, 1)
                    dj(2) = macro_offset_x + macro_wy / p_setf * WelbeRa.Sekkei_Fuuatsu(j, i + 1, 2)
                    ' The marker shapes match the legend: an open circle for positive, a filled
                    ' square for general negative and a filled triangle for corner negative. The
                    ' triangle's base is cv / 3 below the point and its apex 2cv / 3 above, which
                    ' puts its centroid on the point. With cv = 8 that is about 3 px down and 5 px
                    ' up after CInt rounding.
                    g.DrawEllipse(New Pen(Color.Black), di(0) - cv / 2.0!, ct - cv / 2.0!, cv, cv)
                    g.FillRectangle(New SolidBrush(Color.Black), di(1) - cv / 2.0!, ct - cv / 2.0!, cv, cv)
                    g.FillPolygon(New SolidBrush(Color.Black), New Point() {New Point(CInt(di(2) - cv / 2.0!), CInt(ct + cv * 1.0! / 3.0!)), New Point(CInt(di(2) + cv / 2.0!), CInt(ct + cv * 1.0! / 3.0!)), New Point(CInt(di(2)), CInt(ct - cv * 2.0! / 3.0!))})
                    ' Each segment joins point i to point i + 1 in all three series, so successive
                    ' entries of P_Cal_Z form three polylines from the lowest index upward.
                    If a_max <> WelbeRa.P_Cal_Cnt - 1 Then
                        g.DrawLine(New Pen(Color.Black), di(0), ct, dj(0), cu)
                        g.DrawLine(New Pen(Color.Black), di(1), ct, dj(1), cu)
                        g.DrawLine(New Pen(Color.Black), di(2), ct, dj(2), cu)
                    End If
                    a_max += 1
                Next i
            Next j
            '======================凡例表示============================
            g.DrawEllipse(New Pen(Color.Black), macro_offset_x + macro_wy + 20.0! - cv / 2.0!, macro_offset_y + macro_hz * 1 / 4.0! + 20.0! - cv / 2.0!, cv, cv)
            ' The legend sits to the right of the plot. Its markers are at x = 780 + 20 = 800 on
            ' rows y = 390 + 75 + 20 = 485, 505 and 525, each crossed by a 20 px line from x = 790
            ' to 810. The labels start at x = 820; these text calls pass no format, so their point
            ' is the top-left corner, 6 px above each row.
            g.FillRectangle(New SolidBrush(Color.Black), macro_offset_x + macro_wy + 20.0! - cv / 2.0!, macro_offset_y + macro_hz * 1 / 4.0! + 40.0! - cv / 2.0!, cv, cv)
            g.FillPolygon(New SolidBrush(Color.Black), New Point() {New Point(CInt(macro_offset_x + macro_wy + 20.0! - cv / 2.0!), CInt(macro_offset_y + macro_hz * 1 / 4.0! + 60.0! + cv * 1.0! / 3.0!)), New Point(CInt(macro_offset_x + macro_wy + 20.0! + cv / 2.0!), CInt(macro_offset_y + macro_hz * 1 / 4.0! + 60.0! + cv * 1.0! / 3.0!)), New Point(CInt(macro_offset_x + macro_wy + 20.0!), CInt(macro_offset_y + macro_hz * 1 / 4.0! + 60.0! - cv * 2.0! / 3.0!))})
            g.DrawLine(New Pen(Color.Black), macro_offset_x + macro_wy + 10.0!, macro_offset_y + macro_hz * 1 / 4.0! + 20.0!, macro_offset_x + macro_wy + 30.0!, macro_offset_y + macro_hz * 1 / 4.0! + 20.0!)
            g.DrawLine(New Pen(Color.Black), macro_offset_x + macro_wy + 10.0!, macro_offset_y + macro_hz * 1 / 4.0! + 40.0!, macro_offset_x + macro_wy + 30.0!, macro_offset_y + macro_hz * 1 / 4.0! + 40.0!)
            g.DrawLine(New Pen(Color.Black), macro_offset_x + macro_wy + 10.0!, macro_offset_y + macro_hz * 1 / 4.0! + 60.0!, macro_offset_x + macro_wy + 30.0!, macro_offset_y + macro_hz * 1 / 4.0! + 60.0!)
            g.DrawString("正圧", New Font(font_style, font_size_1), Brushes.Black, macro_offset_x + macro_wy + 40.0!, macro_offset_y + macro_hz * 1 / 4.0! + 14.0!)
            g.DrawString("負圧（一般部）", New Font(font_style, font_size_1), Brushes.Black, macro_offset_x + macro_wy + 40.0!, macro_offset_y + macro_hz * 1 / 4.0! + 34.0!)
            g.DrawString("負圧（隅角部）", New Font(font_style, font_size_1), Brushes.Black, macro_offset_x + macro_wy + 40.0!, macro_offset_y + macro_hz * 1 / 4.0! + 54.0!)
        End If


        ' The wall image is drawn last, at (680, 50) with size 210 by 148, so it lies over
        ' anything drawn earlier in that area. It is drawn in all three layouts.
        Dim ihe_w1 As Integer = 210
        Dim ihe_h1 As Integer = 148
        Dim pbe1 As Single = 680.0!
        Dim pbe2 As Single = 50.0!
        Dim Image_Wall = Result_image.WallPictureBox.Image
        g.DrawImage(Image_Wall, pbe1, pbe2, ihe_w1, ihe_h1)

        ' Disposing the Graphics releases only the drawing surface. The bitmap stays in use as the
        ' picture box image assigned next.
        g.Dispose()                                     ' Graphics オブジェクトの破棄

        WindLoadPictureBox.Image = bmp
    End Sub

    ''' <summary>
    ''' Builds the same page as Result_display on a white background, sized to the pic_H that
    ''' Result_display computed, and puts it in the off-screen ClipPictureBox for the clipboard and
    ''' the BMP export. Its two equation images come from EqWWPictureBox and NtWWPictureBox instead
    ''' of EqWG and NtWG. It also sets WindLoadPictureBox.Height and pic_H again with the same
    ''' formulas.
    ''' </summary>
    Private Sub Result_display_Clip()

        ' Unlike the screen bitmap, this one takes its height from pic_H, so its height is the
        ' table-length figure already derived from WelbeRa when the screen image was built.
        Dim bmp As New Bitmap(WindLoadPictureBox.Width, pic_H)  ' Bitmap の作成
        Dim g As Graphics = Graphics.FromImage(bmp)         ' Graphics オブジェクトの作成

        Dim rect As New Rectangle(0, 0, WindLoadPictureBox.Width, pic_H)    '四角形の作成
        Dim rgn As New Region(rect)
        ' The opaque white fill gives the exported image a white background instead of the
        ' screen's gray.
        Dim sBrush As New SolidBrush(Color.FromArgb(255, 255, 255, 255))
        g.FillRegion(sBrush, rgn)                                       ' 四角形で塗りつぶす

        ' These settings repeat those in Result_display; both methods write the same shared
        ' StringFormat fields before drawing.
        stringFormat1.Alignment = StringAlignment.Center
        stringFormat1.LineAlignment = StringAlignment.Center
        stringFormat2.Alignment = StringAlignment.Center

        '" " 表示   フォントサイズ
        Dim font_size_1 As Single = 10.0!
        Dim font_size_2 As Single = 14.0!
        Dim font_size_3 As Single = 8.0!        'Pa
        Dim font_style As String = "MS UI Gothic"
        Dim font_size_4 As Single = 7.0!
        '印字位置・ベース間隔
        Dim offset_X1 As Single = 4.0!
        Dim offset_Y1 As Single = -3.0!
        Dim offset_W1 As Single = 20.0!             '間隔
        Dim base_x_up As Single = 10.0!             '印字開始位置
        Dim base_y_up As Single = 20.0!             '上の基準位置
        '計算結果表示
        Dim offset_X2 As Single = 0.0!              '1. 基準風速 等の印字右側のオフセット
        Dim offset_Y2 As Single = 60.0!             '1. 基準風速 の項目印字位置の上からのオフセット
        Dim offset_X3 As Single = 250.0!            '1. 基準風速 の内容印字位置の1. 基準風速からのオフセット
        Dim offset_W2 As Single = 20.0!             '間隔
        '1. 基準風速 等の項目
        g.DrawString("設計風圧力計算結果（告示1458号による）", New Font(font_style, font_size_2), Brushes.Black, base_x_up, base_y_up)
        ' The title and the header labels sit at the same coordinates as on screen: labels at x =
        ' 10 and y = 80 to 200 in steps of 20, values at x = 260.
        g.DrawString("1. 基準風速", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2, base_y_up + offset_Y2 + 0 * offset_W2)
        g.DrawString("2. 建物の型", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2, base_y_up + offset_Y2 + 1 * offset_W2)
        g.DrawString("3. 建物の高さと軒の高さとの平均 H", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2, base_y_up + offset_Y2 + 2 * offset_W2)
        g.DrawString("4. 建物の短辺長さ b", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2, base_y_up + offset_Y2 + 3 * offset_W2)
        g.DrawString("5. 隅角部のコーナーからの幅 0.1a", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2, base_y_up + offset_Y2 + 4 * offset_W2)
        g.DrawString("6. 地表面粗度区分", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2, base_y_up + offset_Y2 + 5 * offset_W2)
        g.DrawString("7. 再現期間", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2, base_y_up + offset_Y2 + 6 * offset_W2)

        '1. 基準風速 等の内容
        Dim Hi_font = Format(WelbeRa.Hi, WelbeRa.Format2)
        ' The header values come from the same WelbeRa fields as on screen, so the clip image
        ' shows the inputs as they were when the form loaded.
        Dim Haba_font = Format(WelbeRa.Haba, WelbeRa.Format2)
        If WelbeRa.V0_set_Flag Then
            g.DrawString(WelbeRa.V0 & "  [m/sec]" & "　（" & WelbeRa.disp_pref & " " & WelbeRa.disp_city & "）", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 0 * offset_W2)
        Else
            g.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 0 * offset_W2)
        End If
        g.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 1 * offset_W2)
        g.DrawString(Hi_font & "  [m]", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 2 * offset_W2)
        g.DrawString(Haba_font & " [m]", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 3 * offset_W2)
        g.DrawString(WelbeRa.Guu & " [m]", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 4 * offset_W2)
        g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 5 * offset_W2)
        If WelbeRa.RepPer_Flag Then
            g.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 6 * offset_W2)
        Else
            g.DrawString(WelbeRa.sai_dir & " [年]", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 6 * offset_W2)
        End If

        Dim ieq_offset_X0 As Single = 0.0!        '画像データオフセット
        Dim ieq_offset_Y As Single = 230.0!
        Dim ieq_w As Single = 110.0!
        Dim ieq_h As Single = 242.0!
        Dim ihe_w As Single = 120.0!
        Dim inte_w As Single = 460.0!
        ' Where the screen image uses EqWG and NtWG, the clip image uses EqWW and NtWW. They go to
        ' the same places at the same sizes: (10, 230) at 242 by 110 and (260, 230) at 460 by 120.
        Dim Image_EqWW = Result_image.EqWWPictureBox.Image
        g.DrawImage(Image_EqWW, base_x_up + ieq_offset_X0, ieq_offset_Y, ieq_h, ieq_w)
        Dim Image_NtWW = Result_image.NtWWPictureBox.Image
        g.DrawImage(Image_NtWW, base_x_up + ieq_offset_X0 + offset_X3, ieq_offset_Y, inte_w, ihe_w)

        '告示1458号に基づく設計風圧力の内容
        Dim offset_X21 As Single = 0.0!        '. 告示1458号に基づく設計風圧力 等の(項目1)の印字右側のオフセット
        ' The table geometry matches the screen exactly, so table row r lies at y = 370 + 18r in
        ' both images.
        Dim offset_Y21 As Single = 370.0!      '. 告示1458号に基づく設計風圧力 等の(項目1)の印字位置の上からのオフセット
        Dim base_x_down As Single = 10.0! + offset_X21                   '.告示1458号に基づく設計風圧力 等の(項目1)の開始枠を示す四角形の左測の位置
        Dim base_y_down As Single = 0.0! + offset_Y21                    '.告示1458号に基づく設計風圧力 等の(項目1)の開始枠を示す四角形の上測の位置
        Dim box_1_w As Single = 90.0!                     '枠の幅
        Dim box_1_h As Single = 18.0!                     '枠の高さ
        '==================================================WallGlsH_Flag=True================================================
        If WelbeRa.WallGlsH_Flag Then
            ' With unchanged WelbeRa inputs this recomputes the same pic_H that sized the bitmap
            ' above, so the drawn table still fits the bitmap.
            If WelbeRa.gls_height_Flag = True Then
                '高さを求めておく
                WindLoadPictureBox.Height = (WelbeRa.top_flr + 3) * box_1_h + offset_Y21
                '高さを求めておく
                pic_H = (WelbeRa.top_flr + 3) * box_1_h + offset_Y21
            Else
                '高さを求めておく
                WindLoadPictureBox.Height = (WelbeRa.max_kaisou + 4) * box_1_h + offset_Y21   '0階分をゼロとしたので＋4
                '高さを求めておく
                pic_H = (WelbeRa.max_kaisou + 4) * box_1_h + offset_Y21   '0階分をゼロとしたので＋4
            End If
        Else
            '高さを求めておく
            WindLoadPictureBox.Height = (WelbeRa.P_Cal_Cnt + 3) * box_1_h + offset_Y21
            '高さを求めておく
            pic_H = (WelbeRa.P_Cal_Cnt + 3) * box_1_h + offset_Y21
        End If

        '---風圧力計算表の中の数字---
        Dim p_max As Single                               '最大の風圧力
        '-----------------------------
        '告示1458号に基づく設計風圧力の内容
        If WelbeRa.WallGlsH_Flag Then
            ' The three table branches repeat those in Result_display line for line. A change to
            ' one layout has to be made here, in Result_display and in pd_PrintPage to keep the
            ' screen, clip and print output the same.
            If WelbeRa.gls_height_Flag = True Then      '地表面からのガラス上端高さ表示のとき
                '各項目の表示 
                g.DrawString("階数", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
                ' The heading cells are centered as on screen: column 0 at x = 55, row 0 at y =
                ' 379 and row 1 at y = 397.
                g.DrawString("[階]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("地上からの", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("高さ [m]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("正圧", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("[N/m  ]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("2", New Font(font_style, font_size_4), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0 + 3.0 * offset_X1, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0 + offset_Y1, stringFormat1)
                g.DrawString("負圧 [N/m  ]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 5 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("2", New Font(font_style, font_size_4), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 5 * box_1_w)) / 2.0 + 7.0 * offset_X1, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0 + offset_Y1, stringFormat1)
                g.DrawString("一般部", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("隅角部", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 4 * box_1_w + (base_x_down + 5 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)

                '項目の各枠のセパレート線の表示
                g.DrawLine(New Pen(Color.Black), base_x_down + 0 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 5 * box_1_w, base_y_down + 0 * box_1_h)
                g.DrawLine(New Pen(Color.Black), base_x_down + 3 * box_1_w, base_y_down + 1 * box_1_h, base_x_down + 5 * box_1_w, base_y_down + 1 * box_1_h)
                g.DrawLine(New Pen(Color.Black), base_x_down + 0 * box_1_w, base_y_down + 2 * box_1_h, base_x_down + 5 * box_1_w, base_y_down + 2 * box_1_h)
                '各階の内容の表示と罫線
                '=====data
                p_max = 0.0!
                ' This running count positions data row n at y = 370 + (n + 2) * 18, the same as
                ' on screen.
                Dim k_v_Cnt = 0
                ' This is the same descending walk as on screen. The CSV export walks the same (i,
                ' j) pairs in ascending order.
                For i = WelbeRa.max_kaisou To 0 Step -1
                    For j = WelbeRa.kaisuu_count(i) To 0 Step -1
                        ' Floor numbers again count down from top_flr by one per row. The printed
                        ' table stores the same numbers as top_flr - k + 1, with k starting at 1.
                        g.DrawString(WelbeRa.top_flr - k_v_Cnt, New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)  '階数
                        g.DrawString(WelbeRa.Grnd_GlsTop_h(i, j), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)          '地表面からのガラス上端高さ 
                        g.DrawString(WelbeRa.Sekkei_Fuuatsu(i, j, 0), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)   '正圧 
                        g.DrawString(WelbeRa.Sekkei_Fuuatsu(i, j, 1), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)   '負圧一般部 
                        g.DrawString(WelbeRa.Sekkei_Fuuatsu(i, j, 2), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 4 * box_1_w + (base_x_down + 5 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)   '負圧隅角部
                        ' Row rules reach 10 + 5 * 90 = 460, the right edge of the five-column
                        ' table.
                        g.DrawLine(New Pen(Color.Black), base_x_down, base_y_down + (k_v_Cnt + 3) * box_1_h, base_x_down + 5 * box_1_w, base_y_down + (k_v_Cnt + 3) * box_1_h)                   '枠組　横罫線
                        k_v_Cnt += 1
                    Next j
                Next i
                'この枠の各項目のセパレート線の表示
                g.DrawLine(New Pen(Color.Black), base_x_down + 0 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 0 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h) '枠組　縦罫線
                ' The vertical rules end at the bottom of the last data row. The column 4 rule
                ' below starts at row 1, under the shared negative heading.
                g.DrawLine(New Pen(Color.Black), base_x_down + 1 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 1 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h) '枠組　縦罫線
                g.DrawLine(New Pen(Color.Black), base_x_down + 2 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 2 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h) '枠組　縦罫線
                g.DrawLine(New Pen(Color.Black), base_x_down + 3 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 3 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h) '枠組　縦罫線
                g.DrawLine(New Pen(Color.Black), base_x_down + 4 * box_1_w, base_y_down + 1 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h) '枠組　縦罫線
                g.DrawLine(New Pen(Color.Black), base_x_down + 5 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 5 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h) '枠組　縦罫線
            Else                               'ガラス上端高さ表示以外のとき
                '各項目の表示 1
                g.DrawString("地上からの", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
                ' This is the four-column layout for the glass-top heights without floor numbers,
                ' with the same rows as the floor-number branch above.
                g.DrawString("高さ [m]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("正圧", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("[N/m  ]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("2", New Font(font_style, font_size_4), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0 + 3.0 * offset_X1, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0 + offset_Y1, stringFormat1)
                g.DrawString("負圧 [N/m  ]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("2", New Font(font_style, font_size_4), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0 + 7.0 * offset_X1, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0 + offset_Y1, stringFormat1)
                g.DrawString("一般部", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
                g.DrawString("隅角部", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)

                '項目の各枠のセパレート線の表示
                g.DrawLine(New Pen(Color.Black), base_x_down + 0 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + 0 * box_1_h)
                g.DrawLine(New Pen(Color.Black), base_x_down + 2 * box_1_w, base_y_down + 1 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + 1 * box_1_h)
                g.DrawLine(New Pen(Color.Black), base_x_down + 0 * box_1_w, base_y_down + 2 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + 2 * box_1_h)
                '各階の内容の表示と罫線
                Dim k_v_Cnt = 0
                ' The walk runs from max_kaisou down to 0 with j from kaisuu_count(i) down to 0,
                ' so the rows match the screen image one for one.
                For i = WelbeRa.max_kaisou To 0 Step -1
                    For j = WelbeRa.kaisuu_count(i) To 0 Step -1
                        g.DrawString(WelbeRa.Grnd_GlsTop_h(i, j), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)  '地表面からのガラス上端高さ
                        g.DrawString(WelbeRa.Sekkei_Fuuatsu(i, j, 0), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)   '正圧  
                        g.DrawString(WelbeRa.Sekkei_Fuuatsu(i, j, 1), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)   '負圧一般部 
                        g.DrawString(WelbeRa.Sekkei_Fuuatsu(i, j, 2), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)   '負圧隅角部 
                        g.DrawLine(New Pen(Color.Black), base_x_down, base_y_down + (k_v_Cnt + 3) * box_1_h, base_x_down + 4 * box_1_w, base_y_down + (k_v_Cnt + 3) * box_1_h)                   '枠組　横罫線
                        k_v_Cnt += 1
                    Next j
                Next i
                'この枠の各項目のセパレート線の表示
                g.DrawLine(New Pen(Color.Black), base_x_down + 0 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 0 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                    '枠組　縦罫線
                g.DrawLine(New Pen(Color.Black), base_x_down + 1 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 1 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                    '枠組　縦罫線
                g.DrawLine(New Pen(Color.Black), base_x_down + 2 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 2 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                    '枠組　縦罫線
                g.DrawLine(New Pen(Color.Black), base_x_down + 3 * box_1_w, base_y_down + 1 * box_1_h, base_x_down + 3 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                    '枠組　縦罫線
                g.DrawLine(New Pen(Color.Black), base_x_down + 4 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                    '枠組　縦罫線
            End If
            '==================================================WallGlsH_Flag=False================================================
        Else
            '各項目の表示 1
            g.DrawString("地上からの", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
            ' The height-list layout again reads only entries 0 to P_Cal_Cnt - 1 of P_Cal_Z and
            ' the first slice of Sekkei_Fuuatsu.
            g.DrawString("高さ [m]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
            g.DrawString("正圧", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
            g.DrawString("[N/m  ]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
            g.DrawString("2", New Font(font_style, font_size_4), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0 + 3.0 * offset_X1, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0 + offset_Y1, stringFormat1)
            g.DrawString("負圧 [N/m  ]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
            g.DrawString("2", New Font(font_style, font_size_4), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0 + 7.0 * offset_X1, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0 + offset_Y1, stringFormat1)
            g.DrawString("一般部", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
            g.DrawString("隅角部", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)

            '項目の各枠のセパレート線の表示
            g.DrawLine(New Pen(Color.Black), base_x_down + 0 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + 0 * box_1_h)
            g.DrawLine(New Pen(Color.Black), base_x_down + 2 * box_1_w, base_y_down + 1 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + 1 * box_1_h)
            g.DrawLine(New Pen(Color.Black), base_x_down + 0 * box_1_w, base_y_down + 2 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + 2 * box_1_h)
            '各階の内容の表示と罫線
            '=====data
            Dim k_v_Cnt = 0
            ' l stays 0 for the single pass, so each row reads Sekkei_Fuuatsu(0, j, k) for k = 0,
            ' 1 and 2.
            For l = 0 To 0
                For j = WelbeRa.P_Cal_Cnt - 1 To 0 Step -1
                    g.DrawString(WelbeRa.P_Cal_Z(j), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)  '地上からの高さ
                    g.DrawString(WelbeRa.Sekkei_Fuuatsu(l, j, 0), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)          '正圧 
                    g.DrawString(WelbeRa.Sekkei_Fuuatsu(l, j, 1), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)   '負圧一般部 
                    g.DrawString(WelbeRa.Sekkei_Fuuatsu(l, j, 2), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)   '負圧隅角部 
                    g.DrawLine(New Pen(Color.Black), base_x_down, base_y_down + (k_v_Cnt + 3) * box_1_h, base_x_down + 4 * box_1_w, base_y_down + (k_v_Cnt + 3) * box_1_h)                   '枠組　横罫線
                    k_v_Cnt += 1
                    ' p_max is taken over all rows, so the clip chart uses the same scale as the
                    ' screen chart for the same data.
                    If p_max < WelbeRa.Sekkei_Fuuatsu(l, j, 0) Then p_max = WelbeRa.Sekkei_Fuuatsu(l, j, 0)
                    If p_max < WelbeRa.Sekkei_Fuuatsu(l, j, 1) Then p_max = WelbeRa.Sekkei_Fuuatsu(l, j, 1)
                    If p_max < WelbeRa.Sekkei_Fuuatsu(l, j, 2) Then p_max = WelbeRa.Sekkei_Fuuatsu(l, j, 2)
                Next j
            Next l
            'この枠の各項目のセパレート線の表示
            g.DrawLine(New Pen(Color.Black), base_x_down + 0 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 0 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                        '枠組　縦罫線
            g.DrawLine(New Pen(Color.Black), base_x_down + 1 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 1 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                        '枠組　縦罫線
            g.DrawLine(New Pen(Color.Black), base_x_down + 2 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 2 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                        '枠組　縦罫線
            g.DrawLine(New Pen(Color.Black), base_x_down + 3 * box_1_w, base_y_down + 1 * box_1_h, base_x_down + 3 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                        '枠組　縦罫線
            g.DrawLine(New Pen(Color.Black), base_x_down + 4 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                        '枠組　縦罫線
        End If
        '-----------------------------------------------------
        '==================================================================================================================
        '計算結果の概略図の表示
        If WelbeRa.WallGlsH_Flag = False Then

            '----------------------項目入力------------------------------------------
            'マクロのスタート位置、大きさ
            Dim macro_offset_x As Single = 480.0!
            ' The chart geometry is the same as on screen: a 300 by 300 plot at (480, 390).
            Dim macro_offset_y As Single = 390.0!
            Dim macro_wy As Single = 300.0!
            Dim macro_hz As Single = 300.0!

            '風圧力の最大値（p_max）を設定風圧力（p_setf）に置き換える
            Dim p_setf As Single
            '高さ（Hi）を設定高さ（h_seth）に置き換える
            Dim h_seth As Single
            '----------------------縮少率計算----------------------------------
            'p_max
            If p_max <= 1000.0 Then
                ' This is the same rounding of p_max up to the next listed step as on screen;
                ' p_max = 2450 again gives 3000.
                p_setf = 1000.0
            ElseIf p_max <= 2000.0 Then
                p_setf = 2000.0
            ElseIf p_max <= 3000.0 Then
                p_setf = 3000.0
            ElseIf p_max <= 4000.0 Then
                p_setf = 4000.0
            ElseIf p_max <= 5000.0 Then
                p_setf = 5000.0
            ElseIf p_max <= 6000.0 Then
                p_setf = 6000.0
            ElseIf p_max <= 8000.0 Then
                p_setf = 8000.0
            ElseIf p_max <= 10000.0 Then
                p_setf = 10000.0
            ElseIf p_max <= 12000.0 Then
                p_setf = 12000.0
            ElseIf p_max <= 14000.0 Then
                p_setf = 14000.0
            Else
                p_setf = 20000.0
            End If
            'Hi
            If WelbeRa.Hi <= 1.0 Then
                ' This is the same step list for the height axis; Hi = 45 again gives 50.
                h_seth = 1.0
            ElseIf WelbeRa.Hi <= 2.0 Then
                h_seth = 2.0
            ElseIf WelbeRa.Hi <= 3.0 Then
                h_seth = 3.0
            ElseIf WelbeRa.Hi <= 4.0 Then
                h_seth = 4.0
            ElseIf WelbeRa.Hi <= 5.0 Then
                h_seth = 5.0
            ElseIf WelbeRa.Hi <= 6.0 Then
                h_seth = 6.0
            ElseIf WelbeRa.Hi <= 8.0 Then
                h_seth = 8.0
            ElseIf WelbeRa.Hi <= 10.0 Then
                h_seth = 10.0
            ElseIf WelbeRa.Hi <= 20.0 Then
                h_seth = 20.0
            ElseIf WelbeRa.Hi <= 30.0 Then
                h_seth = 30.0
            ElseIf WelbeRa.Hi <= 40.0 Then
                h_seth = 40.0
            ElseIf WelbeRa.Hi <= 50.0 Then
                h_seth = 50.0
            ElseIf WelbeRa.Hi <= 60.0 Then
                h_seth = 60.0
            ElseIf WelbeRa.Hi <= 80.0 Then
                h_seth = 80.0
            ElseIf WelbeRa.Hi <= 100.0 Then
                h_seth = 100.0
            ElseIf WelbeRa.Hi <= 200.0 Then
                h_seth = 200.0
            ElseIf WelbeRa.Hi <= 300.0 Then
                h_seth = 300.0
            ElseIf WelbeRa.Hi <= 400.0 Then
                h_seth = 400.0
            ElseIf WelbeRa.Hi <= 500.0 Then
                h_seth = 500.0
            ElseIf WelbeRa.Hi <= 600.0 Then
                h_seth = 600.0
            ElseIf WelbeRa.Hi <= 800.0 Then
                h_seth = 800.0
            ElseIf WelbeRa.Hi <= 1000.0 Then
                h_seth = 1000.0
            ElseIf WelbeRa.Hi <= 1200.0 Then
                h_seth = 1200.0
            ElseIf WelbeRa.Hi <= 1400.0 Then
                h_seth = 1400.0
            ElseIf WelbeRa.Hi <= 1500.0 Then
                h_seth = 1500.0
            ElseIf WelbeRa.Hi <= 1600.0 Then
                h_seth = 1600.0
            ElseIf WelbeRa.Hi <= 2000.0 Then
                h_seth = 2000.0
            ElseIf WelbeRa.Hi <= 3000.0 Then
                h_seth = 3000.0
            Else
                h_seth = 10000.0
            End If
            '----------------------------------------------------------------------
            '=========================縦軸=================================
            g.DrawLine(New Pen(Color.Black), macro_offset_x, macro_hz * 0 / 4.0! + macro_offset_y, macro_offset_x + macro_wy, macro_hz * 0 / 4.0! + macro_offset_y)
            ' The grid lines fall every 75 px, with gray inner lines and black outer lines, as on
            ' screen.
            g.DrawLine(New Pen(Color.Gray), macro_offset_x, macro_hz * 1 / 4.0! + macro_offset_y, macro_offset_x + macro_wy, macro_hz * 1 / 4.0! + macro_offset_y)
            g.DrawLine(New Pen(Color.Gray), macro_offset_x, macro_hz * 2 / 4.0! + macro_offset_y, macro_offset_x + macro_wy, macro_hz * 2 / 4.0! + macro_offset_y)
            g.DrawLine(New Pen(Color.Gray), macro_offset_x, macro_hz * 3 / 4.0! + macro_offset_y, macro_offset_x + macro_wy, macro_hz * 3 / 4.0! + macro_offset_y)
            g.DrawLine(New Pen(Color.Black), macro_offset_x, macro_hz * 4 / 4.0! + macro_offset_y, macro_offset_x + macro_wy, macro_hz * 4 / 4.0! + macro_offset_y)
            '=========================横軸=================================
            g.DrawLine(New Pen(Color.Black), macro_offset_x + macro_wy * 0 / 4.0!, macro_offset_y, macro_offset_x + macro_wy * 0 / 4.0!, macro_offset_y + macro_hz)
            g.DrawLine(New Pen(Color.Gray), macro_offset_x + macro_wy * 1 / 4.0!, macro_offset_y, macro_offset_x + macro_wy * 1 / 4.0!, macro_offset_y + macro_hz)
            g.DrawLine(New Pen(Color.Gray), macro_offset_x + macro_wy * 2 / 4.0!, macro_offset_y, macro_offset_x + macro_wy * 2 / 4.0!, macro_offset_y + macro_hz)
            g.DrawLine(New Pen(Color.Gray), macro_offset_x + macro_wy * 3 / 4.0!, macro_offset_y, macro_offset_x + macro_wy * 3 / 4.0!, macro_offset_y + macro_hz)
            g.DrawLine(New Pen(Color.Black), macro_offset_x + macro_wy * 4 / 4.0!, macro_offset_y, macro_offset_x + macro_wy * 4 / 4.0!, macro_offset_y + macro_hz)
            '=========================タイトル=================================
            g.DrawString("風圧力と高さの関係", New Font(font_style, font_size_1), Brushes.Black, (macro_offset_x + (macro_offset_x + macro_wy)) / 2.0!, macro_offset_y - 20.0!, stringFormat1)
            ' The height caption is centered at the top-left corner of the plot, 15 px above it.
            g.DrawString("高さ [m]", New Font(font_style, font_size_1), Brushes.Black, macro_offset_x, macro_offset_y - 15.0!, stringFormat1)
            g.DrawString("風圧力 [N/m  ]", New Font(font_style, font_size_1), Brushes.Black, macro_offset_x + macro_wy * 5 / 4.0!, macro_offset_y + macro_hz + 10.0!, stringFormat1)
            g.DrawString("2", New Font(font_style, font_size_4), Brushes.Black, macro_offset_x + macro_wy * 5 / 4.0! + 8.0! * offset_X1, macro_offset_y + macro_hz + 10.0! + offset_Y1, stringFormat1)
            '=========================縦軸の高さテキスト=================================
            g.DrawString(h_seth * 4 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x - 10.0!, macro_offset_y + macro_hz * 0 / 4.0! + 2.0!, stringFormat1)
            ' The tick labels are quarters of h_seth, so labels such as 37.5 appear when h_seth is
            ' not a multiple of 4.
            g.DrawString(h_seth * 3 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x - 10.0!, macro_offset_y + macro_hz * 1 / 4.0! + 2.0!, stringFormat1)
            g.DrawString(h_seth * 2 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x - 10.0!, macro_offset_y + macro_hz * 2 / 4.0! + 2.0!, stringFormat1)
            g.DrawString(h_seth * 1 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x - 10.0!, macro_offset_y + macro_hz * 3 / 4.0! + 2.0!, stringFormat1)
            g.DrawString(h_seth * 0 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x - 10.0!, macro_offset_y + macro_hz * 4 / 4.0! + 2.0!, stringFormat1)

            '=========================横軸の高さテキスト=================================
            g.DrawString(p_setf * 0 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x + macro_wy * 0 / 4.0!, macro_offset_y + macro_hz + 10.0!, stringFormat1)
            ' The pressure tick labels are quarters of p_setf under the vertical grid lines.
            g.DrawString(p_setf * 1 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x + macro_wy * 1 / 4.0!, macro_offset_y + macro_hz + 10.0!, stringFormat1)
            g.DrawString(p_setf * 2 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x + macro_wy * 2 / 4.0!, macro_offset_y + macro_hz + 10.0!, stringFormat1)
            g.DrawString(p_setf * 3 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x + macro_wy * 3 / 4.0!, macro_offset_y + macro_hz + 10.0!, stringFormat1)
            g.DrawString(p_setf * 4 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x + macro_wy * 4 / 4.0!, macro_offset_y + macro_hz + 10.0!, stringFormat1)

            '=========================風圧力と高さの関係線表示=================================
            Dim ct, cu As Single
            ' The markers and segments use the same mapping as on screen: y = 690 - 300 / h_seth *
            ' z and x = 480 + 300 / p_setf * p.
            Dim di(2) As Single
            Dim dj(2) As Single
            Dim cv As Single = 8.0!
            '表示した点のカウント
            Dim a_max = 0
            ' This outer loop runs once with j = 0, the only slice of Sekkei_Fuuatsu used by the
            ' height list.
            For j = 0 To 0 Step 1
                For i = 0 To WelbeRa.P_Cal_Cnt - 1 Step 1
                    ' P_Cal_Z(i + 1) and the i + 1 pressures are read for every point. The segment
                    ' test below decides whether they are drawn.
                    ct = macro_offset_y + macro_hz - macro_hz / h_seth * WelbeRa.P_Cal_Z(i)
                    cu = macro_offset_y + macro_hz - macro_hz / h_seth * WelbeRa.P_Cal_Z(i + 1)
                    di(0) = macro_offset_x + macro_wy / p_setf * WelbeRa.Sekkei_Fuuatsu(j, i, 0)
                    di(1) = macro_offset_x + macro_wy / p_setf * WelbeRa.Sekkei_Fuuatsu(j, i, 1)
                    di(2) = macro_offset_x + macro_wy / p_setf * WelbeRa.Sekkei_Fuuatsu(j, i, 2)
                    dj(0) = macro_offset_x + macro_wy / p_setf * WelbeRa.Sekkei_Fuuatsu(j, i + 1, 0)
                    dj(1) = macro_offset_x + macro_wy / p_setf * WelbeRa.Sekkei_Fuuatsu(j, i + 1, 1)
                    dj(2) = macro_offset_x + macro_wy / p_setf * WelbeRa.Sekkei_Fuuatsu(j, i + 1, 2)
                    ' The circle, square and triangle stand for positive, general negative and
                    ' corner negative pressure, in that order.
                    g.DrawEllipse(New Pen(Color.Black), di(0) - cv / 2.0!, ct - cv / 2.0!, cv, cv)
                    g.FillRectangle(New SolidBrush(Color.Black), di(1) - cv / 2.0!, ct - cv / 2.0!, cv, cv)
                    g.FillPolygon(New SolidBrush(Color.Black), New Point() {New Point(CInt(di(2) - cv / 2.0!), CInt(ct + cv * 1.0! / 3.0!)), New Point(CInt(di(2) + cv / 2.0!), CInt(ct + cv * 1.0! / 3.0!)), New Point(CInt(di(2)), CInt(ct - cv * 2.0! / 3.0!))})
                    If a_max <> WelbeRa.P_Cal_Cnt - 1 Then
                        g.DrawLine(New Pen(Color.Black), di(0), ct, dj(0), cu)
                        g.DrawLine(New Pen(Color.Black), di(1), ct, dj(1), cu)
                        g.DrawLine(New Pen(Color.Black), di(2), ct, dj(2), cu)
                    End If
                    a_max += 1
                Next i
            Next j
            '======================凡例表示============================
            g.DrawEllipse(New Pen(Color.Black), macro_offset_x + macro_wy + 20.0! - cv / 2.0!, macro_offset_y + macro_hz * 1 / 4.0! + 20.0! - cv / 2.0!, cv, cv)
            ' The legend entries sit at the same positions as on the screen image.
            g.FillRectangle(New SolidBrush(Color.Black), macro_offset_x + macro_wy + 20.0! - cv / 2.0!, macro_offset_y + macro_hz * 1 / 4.0! + 40.0! - cv / 2.0!, cv, cv)
            g.FillPolygon(New SolidBrush(Color.Black), New Point() {New Point(CInt(macro_offset_x + macro_wy + 20.0! - cv / 2.0!), CInt(macro_offset_y + macro_hz * 1 / 4.0! + 60.0! + cv * 1.0! / 3.0!)), New Point(CInt(macro_offset_x + macro_wy + 20.0! + cv / 2.0!), CInt(macro_offset_y + macro_hz * 1 / 4.0! + 60.0! + cv * 1.0! / 3.0!)), New Point(CInt(macro_offset_x + macro_wy + 20.0!), CInt(macro_offset_y + macro_hz * 1 / 4.0! + 60.0! - cv * 2.0! / 3.0!))})
            g.DrawLine(New Pen(Color.Black), macro_offset_x + macro_wy + 10.0!, macro_offset_y + macro_hz * 1 / 4.0! + 20.0!, macro_offset_x + macro_wy + 30.0!, macro_offset_y + macro_hz * 1 / 4.0! + 20.0!)
            g.DrawLine(New Pen(Color.Black), macro_offset_x + macro_wy + 10.0!, macro_offset_y + macro_hz * 1 / 4.0! + 40.0!, macro_offset_x + macro_wy + 30.0!, macro_offset_y + macro_hz * 1 / 4.0! + 40.0!)
            g.DrawLine(New Pen(Color.Black), macro_offset_x + macro_wy + 10.0!, macro_offset_y + macro_hz * 1 / 4.0! + 60.0!, macro_offset_x + macro_wy + 30.0!, macro_offset_y + macro_hz * 1 / 4.0! + 60.0!)
            g.DrawString("正圧", New Font(font_style, font_size_1), Brushes.Black, macro_offset_x + macro_wy + 40.0!, macro_offset_y + macro_hz * 1 / 4.0! + 14.0!)
            g.DrawString("負圧（一般部）", New Font(font_style, font_size_1), Brushes.Black, macro_offset_x + macro_wy + 40.0!, macro_offset_y + macro_hz * 1 / 4.0! + 34.0!)
            g.DrawString("負圧（隅角部）", New Font(font_style, font_size_1), Brushes.Black, macro_offset_x + macro_wy + 40.0!, macro_offset_y + macro_hz * 1 / 4.0! + 54.0!)
        End If


        ' The wall image is placed at (680, 50) at 210 by 148, the same as on screen.
        Dim ihe_w1 As Integer = 210
        Dim ihe_h1 As Integer = 148
        Dim pbe1 As Single = 680.0!
        Dim pbe2 As Single = 50.0!
        Dim Image_Wall = Result_image.WallPictureBox.Image
        g.DrawImage(Image_Wall, pbe1, pbe2, ihe_w1, ihe_h1)

        ' Only the Graphics is released here; the bitmap passes to ClipPictureBox next.
        g.Dispose()                                     ' Graphics オブジェクトの破棄

        ' ClipToolStripMenuItem_Click and File2ToolStripMenuItem_Click both read this image, so
        ' they export WelbeRa as it stood when the form loaded.
        ClipPictureBox.Image = bmp

    End Sub

    ''' <summary>
    ''' Prepares a print job. It counts the table rows into cs and works out the page count np from
    ''' 35 rows on the first page and 50 on each later one. It then stamps WelbeRa.PrintDate and
    ''' hands over to PrintForm, which shows the printer dialog.
    ''' </summary>
    Private Sub PrintToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PrintToolStripMenuItem.Click

        '---印刷用---
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        ' cs counts kaisuu_count(i) + 1 rows for each i in the floor table modes, and P_Cal_Cnt
        ' rows in the height mode. Every printed table is split by ns and ne.
        cs = 0
        ' Example: max_kaisou = 2 with kaisuu_count = 0, 1, 0 gives 1 + 2 + 1 = 4 rows, the same
        ' rows the floor layouts draw.
        For i = 0 To WelbeRa.max_kaisou
            For j = 0 To WelbeRa.kaisuu_count(i)
                cs += 1
            Next j
        Next i
        ' In the height-list layout the row count becomes P_Cal_Cnt instead, matching the single
        ' loop over P_Cal_Z; the floor count above is discarded.
        If Not WelbeRa.WallGlsH_Flag Then
            cs = WelbeRa.P_Cal_Cnt
        End If

        '===================================================================================
        '印刷ページ数の計算(maxPage=1000 c1=35 c2=50)
        For k = 0 To maxPage
            ' np is k + 1 for the smallest k with cs <= 35 + 50k. So cs = 35 gives 1 page and 36
            ' gives 2, while 100 gives 3 because 100 > 85 but 100 <= 135. cs = 0 also gives 1
            ' page.
            If cs <= c1 + c2 * k Then
                np = k + 1      '総印刷ページ数
                Exit For
            Else
                ' This is reached only when even 1001 pages cannot hold cs rows. The handler then
                ' returns without printing, and np keeps its earlier value.
                If k = maxPage Then
                    MessageBox.Show("エラー：ページ数が最大数（" & maxPage & "ページ）を超えます。")
                    Exit Sub
                End If
            End If
        Next k
        '===============================================================================

        WelbeRa.PrintDate = Date.Now
        ' The time is stored in WelbeRa before the printer dialog opens, so it marks when printing
        ' was asked for, even if the dialog is cancelled.
        PrintForm()

    End Sub

    ''' <summary>
    ''' Each call builds a new PrintDocument, attaches pd_PrintPage and prints only if the user
    ''' confirms the dialog. Page count and row count come from np and cs, which only
    ''' PrintToolStripMenuItem_Click sets.
    ''' </summary>
    Public Sub PrintForm()

        Dim pd As New System.Drawing.Printing.PrintDocument()
        '印刷イベントハンドラの追加
        AddHandler pd.PrintPage, New System.Drawing.Printing.PrintPageEventHandler(AddressOf pd_PrintPage)
        ' The PrintPage event fires once per page, and pd_PrintPage sets HasMorePages to ask for
        ' the next one.
        Dim ppd As New PrintDialog()
        ppd.Document = pd

        ' Cancelling the dialog prints nothing and leaves print_restart as it was.
        If ppd.ShowDialog() = DialogResult.OK Then

            '印刷
            print_restart = True
            ' print_restart is set just before Print so that the first page of this job starts the
            ' static counter at 1 whatever an earlier job left in it.
            pd.Print()
        End If

    End Sub

    ''' <summary>
    ''' Draws one printed page per call; the static ag holds the page number. Page 1 carries the
    ''' title, the header block, the equation images and the first 35 table rows. Later pages move
    ''' the table up to the top margin and carry 50 rows each. In the height-list layout the chart
    ''' is drawn on every page, and the wall image is drawn on every page in all layouts.
    ''' </summary>
    Private Sub pd_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs)
        ' PrintForm sets print_restart before each job, so ag starts every job at page 1.
        Static ag As Integer = 1
        If print_restart Then
            ag = 1
            print_restart = False
        End If

        Dim base_x_main As Single
        Dim base_y_main As Single

        '" " 表示   フォントサイズ
        stringFormat1.Alignment = StringAlignment.Center
        stringFormat1.LineAlignment = StringAlignment.Center
        stringFormat2.Alignment = StringAlignment.Center
        Dim k_v_Cnt As Integer
        Dim k_v_Cnt1 As Integer
        Dim j As Integer
        '----scale----
        Dim hrs As Single = 1.0
        ' hrs and wky are scale factors applied to positions and font sizes. At 1.0 they leave
        ' every value as written.
        Dim wky As Single = 1.0
        '-------------
        '印刷開始位置
        Dim pbX1 As Single = 50.0!
        ' The page origin is (50, 45). On page 1, header labels start at x = 50 with y = 45 + 60 +
        ' 20n = 105 to 225, and values start at x = 50 + 250 = 300.
        Dim pbY1 As Single = 45.0!

        Dim font_size_1 As Single = 10.0! * wky      'wky
        Dim font_size_2 As Single = 14.0! * wky      'wky
        Dim font_size_3 As Single = 8.0! * wky       'Pa   wky
        Dim font_style As String = "MS UI Gothic"
        Dim font_size_4 As Single = 7.0! * hrs        '指数2 hrs
        '印字位置・ベース間隔
        Dim offset_X1 As Single = 4.0! * hrs    '指数2 hrs
        Dim offset_Y1 As Single = -3.0! * hrs
        Dim offset_W1 As Single = 20.0! * hrs             '間隔

        Dim base_x_up As Single = pbX1
        Dim base_y_up As Single = pbY1

        '計算結果表示
        Dim offset_X2 As Single = 0.0! * hrs              '1. 基準風速 等の印字右側のオフセット
        Dim offset_Y2 As Single = 60.0! * hrs             '1. 基準風速 の項目印字位置の上からのオフセット
        Dim offset_X3 As Single = 250.0! * hrs            '1. 基準風速 の内容印字位置の1. 基準風速からのオフセット
        Dim offset_W2 As Single = 20.0! * hrs             '間隔

        '1. 基準風速 等の項目
        If ag = 1 Then
            ' The title, the header block and the equation images appear on page 1 only; later
            ' pages start directly with the table.
            e.Graphics.DrawString("設計風圧力計算結果（告示1458号による）", New Font(font_style, font_size_2), Brushes.Black, base_x_up, base_y_up)
        End If
        '1. 基準風速 等の項目
        If ag > 1 Then
            offset_W2 = 0.0!
        End If
        If ag = 1 Then
            e.Graphics.DrawString("1. 基準風速", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2, base_y_up + offset_Y2 + 0 * offset_W2)
            e.Graphics.DrawString("2. 建物の型", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2, base_y_up + offset_Y2 + 1 * offset_W2)
            e.Graphics.DrawString("3. 建物の高さと軒の高さとの平均 H", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2, base_y_up + offset_Y2 + 2 * offset_W2)
            e.Graphics.DrawString("4. 建物の短辺長さ b", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2, base_y_up + offset_Y2 + 3 * offset_W2)
            e.Graphics.DrawString("5. 隅角部のコーナーからの幅 0.1a", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2, base_y_up + offset_Y2 + 4 * offset_W2)
            e.Graphics.DrawString("6. 地表面粗度区分", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2, base_y_up + offset_Y2 + 5 * offset_W2)
            e.Graphics.DrawString("7. 再現期間", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2, base_y_up + offset_Y2 + 6 * offset_W2)

            '1. 基準風速 等の内容
            Dim Hi_font = Format(WelbeRa.Hi, WelbeRa.Format2)
            Dim Haba_font = Format(WelbeRa.Haba, WelbeRa.Format2)
            If WelbeRa.V0_set_Flag Then
                e.Graphics.DrawString(WelbeRa.V0 & "  [m/sec]" & "　（" & WelbeRa.disp_pref & " " & WelbeRa.disp_city & "）", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 0 * offset_W2)
            Else
                e.Graphics.DrawString(WelbeRa.V0 & "  [m/sec]", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 0 * offset_W2)
            End If
            e.Graphics.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 1 * offset_W2)
            e.Graphics.DrawString(Hi_font & "  [m]", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 2 * offset_W2)
            e.Graphics.DrawString(Haba_font & " [m]", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 3 * offset_W2)
            e.Graphics.DrawString(WelbeRa.Guu & " [m]", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 4 * offset_W2)
            e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 5 * offset_W2)
            If WelbeRa.RepPer_Flag Then
                e.Graphics.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 6 * offset_W2)
            Else
                e.Graphics.DrawString(WelbeRa.sai_dir & " [年]", New Font(font_style, font_size_1), Brushes.Black, base_x_up + offset_X2 + offset_X3, base_y_up + offset_Y2 + 6 * offset_W2)
            End If
        End If

        ' The equation images use a fixed y of 250 rather than an offset from base_y_up. EqWW
        ' lands at (50, 250) sized 242 by 110 and NtWW at (300, 250) sized 460 by 120.
        Dim ieq_offset_X As Single = 0.0! * hrs               '画像データオフセット
        Dim ieq_offset_Y As Single = 250.0! * hrs
        If ag > 1 Then
            ieq_offset_Y = 0.0!
        End If
        Dim ieq_w As Single = 110.0! * hrs
        Dim ieq_h As Single = 242.0! * hrs
        Dim ihe_w As Single = 120.0! * hrs
        Dim inte_w As Single = 460.0! * hrs
        Dim Image_EqWW = Result_image.EqWWPictureBox.Image
        If ag = 1 Then
            e.Graphics.DrawImage(Image_EqWW, base_x_up + ieq_offset_X, ieq_offset_Y, ieq_h, ieq_w)
        End If
        Dim Image_NtWW = Result_image.NtWWPictureBox.Image
        If ag = 1 Then
            e.Graphics.DrawImage(Image_NtWW, base_x_up + ieq_offset_X + offset_X3, ieq_offset_Y, inte_w, ihe_w)
        End If

        '告示1458号に基づく設計風圧力の内容
        Dim offset_X22 As Single = 30.0! * hrs        '. 告示1458号に基づく設計風圧力 等の(項目1)の印字右側のオフセット
        ' The print table origin is x = 50 + 30 = 80 on every page. Its y is 45 + 380 = 425 on
        ' page 1 and 45 on later pages. Print columns are 75 wide, narrower than the screen's 90,
        ' giving column edges at 80, 155, 230, 305, 380 and 455.
        Dim offset_Y22 As Single = 380.0! * hrs      '. 告示1458号に基づく設計風圧力 等の(項目1)の印字位置の上からのオフセット
        If ag > 1 Then
            offset_Y22 = 0.0!
        End If
        Dim base_x_down As Single = (base_x_up + offset_X22) * hrs     '.告示1458号に基づく設計風圧力 等の(項目1)の開始枠を示す四角形の左測の位置
        Dim base_y_down As Single = (base_y_up + offset_Y22) * hrs     '.告示1458号に基づく設計風圧力 等の(項目1)の開始枠を示す四角形の上測の位置
        Dim box_1_w As Single = 75.0! * hrs                     '枠の幅
        Dim box_1_h As Single = 18.0! * hrs                     '枠の高さ
        '==================================================WallGlsH_Flag=True================================================
        Dim keep_Height As Integer = WindLoadPictureBox.Height
        Dim keep_pic_H As Integer = pic_H
        If WelbeRa.WallGlsH_Flag Then
            ' These lines also resize the on-screen WindLoadPictureBox and overwrite pic_H with
            ' print-layout values: row height 18 plus offset 380 on page 1 and 0 on later pages.
            ' Both are put back right after this block.
            If WelbeRa.gls_height_Flag = True Then
                '高さを求めておく
                WindLoadPictureBox.Height = (WelbeRa.top_flr + 3) * box_1_h + offset_Y22
                '高さを求めておく
                pic_H = (WelbeRa.top_flr + 3) * box_1_h + offset_Y22
            Else
                '高さを求めておく
                WindLoadPictureBox.Height = (WelbeRa.max_kaisou + 4) * box_1_h + offset_Y22   '0階分をゼロとしたので＋4
                '高さを求めておく
                pic_H = (WelbeRa.max_kaisou + 4) * box_1_h + offset_Y22   '0階分をゼロとしたので＋4
            End If
        Else
            '高さを求めておく
            WindLoadPictureBox.Height = (WelbeRa.P_Cal_Cnt + 3) * box_1_h + offset_Y22
            '高さを求めておく
            pic_H = (WelbeRa.P_Cal_Cnt + 3) * box_1_h + offset_Y22
        End If
        ' After this restore and the one below, WindLoadPictureBox.Height and pic_H hold what they
        ' had before the block, so printing leaves the screen layout and the clip size as they
        ' were.
        WindLoadPictureBox.Height = keep_Height
        pic_H = keep_pic_H

        '---風圧力計算表の中の数字---
        Dim p_max As Single                               '最大の風圧力
        '-----------------------------
        '告示1458号に基づく設計風圧力の内容

        '------------------------------------------------------------------------------
        '連続した階を抽出し、それをページごとに表示する
        '------------------------------------------------------------------------------

        ns = c1 + c2 * (ag - 2) + 1
        ' ns and ne pick this page's slice of the table. On page 2 that is ns = 35 + 50 * 0 + 1 =
        ' 36 and ne = 35 + 50 * 1 = 85. Page 1 would get ns = -14 from the formula, hence the
        ' override to 1. The floor-number branch computes the same pair again.
        ne = c1 + c2 * (ag - 1)
        If ag = 1 Then
            ns = 1
        End If
        ' ne is cut down to cs, the row count from PrintToolStripMenuItem_Click. With cs = 100,
        ' page 3 runs from row 86 to 100 instead of 135.
        If ne >= cs Then
            ne = cs
        End If
        If WelbeRa.WallGlsH_Flag Then
            ' This floor-numbered table reads its rows from the consecu arrays, using ns and ne.
            If WelbeRa.gls_height_Flag = True Then      '地表面からのガラス上端高さ表示のとき
                '各項目の表示 
                e.Graphics.DrawString("階数", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
                ' The print heading cells are centered the same way as on screen, at x = (80 +
                ' 155) / 2 = 117.5 for column 0. On page 1, y = (425 + 443) / 2 = 434 for row 0
                ' and 452 for row 1.
                e.Graphics.DrawString("[階]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
                e.Graphics.DrawString("地上からの", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
                e.Graphics.DrawString("高さ [m]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
                e.Graphics.DrawString("正圧", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
                e.Graphics.DrawString("[N/m  ]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
                e.Graphics.DrawString("2", New Font(font_style, font_size_4), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0 + 3.0 * offset_X1, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0 + offset_Y1, stringFormat1)
                e.Graphics.DrawString("負圧 [N/m  ]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 5 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
                e.Graphics.DrawString("2", New Font(font_style, font_size_4), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 5 * box_1_w)) / 2.0 + 7.0 * offset_X1, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0 + offset_Y1, stringFormat1)
                e.Graphics.DrawString("一般部", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
                e.Graphics.DrawString("隅角部", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 4 * box_1_w + (base_x_down + 5 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)

                '項目の各枠のセパレート線の表示
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 0 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 5 * box_1_w, base_y_down + 0 * box_1_h)
                ' The rule at row 1 runs only under the negative heading, from x = 80 + 3 * 75 =
                ' 305 to 455. Paper rules use a 0.5 pen.
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 3 * box_1_w, base_y_down + 1 * box_1_h, base_x_down + 5 * box_1_w, base_y_down + 1 * box_1_h)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 0 * box_1_w, base_y_down + 2 * box_1_h, base_x_down + 5 * box_1_w, base_y_down + 2 * box_1_h)
                '=====data
                p_max = 0.0!
                ' The flat copy is built on page 1 only, and later pages of the same job read it
                ' as it was left, so WelbeRa must not change during a print job. Index k_v_Cnt1
                ' starts at 1 so that row numbers match ns and ne directly.
                If ag = 1 Then
                    k_v_Cnt1 = 1
                    For i = WelbeRa.max_kaisou To 0 Step -1
                        For j = WelbeRa.kaisuu_count(i) To 0 Step -1
                            ' top_flr - k_v_Cnt1 + 1 gives top_flr for row 1. These are the same
                            ' descending numbers as the screen table, which uses top_flr - k_v_Cnt
                            ' with k_v_Cnt starting at 0.
                            consecu_top_flr(k_v_Cnt1) = WelbeRa.top_flr - k_v_Cnt1 + 1
                            consecu_Grnd_GlsTop_h(k_v_Cnt1) = WelbeRa.Grnd_GlsTop_h(i, j)
                            consecu_Sekkei_Fuuatsu(k_v_Cnt1, 0) = WelbeRa.Sekkei_Fuuatsu(i, j, 0)
                            consecu_Sekkei_Fuuatsu(k_v_Cnt1, 1) = WelbeRa.Sekkei_Fuuatsu(i, j, 1)
                            consecu_Sekkei_Fuuatsu(k_v_Cnt1, 2) = WelbeRa.Sekkei_Fuuatsu(i, j, 2)
                            k_v_Cnt1 += 1
                        Next j
                    Next i
                End If
                '===============================================================================
                ns = c1 + c2 * (ag - 2) + 1
                ne = c1 + c2 * (ag - 1)
                If ag = 1 Then
                    ns = 1
                End If
                If ne >= cs Then
                    ne = cs
                End If
                ' Each page draws rows ns to ne of the flat copy, and nnn = mi - ns restarts the
                ' position at 0. So row 36 is the first row under the heading on page 2.
                For mi = ns To ne
                    nnn = mi - ns
                    e.Graphics.DrawString(consecu_top_flr(mi), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + (nnn + 2) * box_1_h + (base_y_down + (nnn + 3) * box_1_h)) / 2.0, stringFormat1) '階数
                    e.Graphics.DrawString(consecu_Grnd_GlsTop_h(mi), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + (nnn + 2) * box_1_h + (base_y_down + (nnn + 3) * box_1_h)) / 2.0, stringFormat1) '地表面からのガラス上端高さ 
                    e.Graphics.DrawString(consecu_Sekkei_Fuuatsu(mi, 0), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0, (base_y_down + (nnn + 2) * box_1_h + (base_y_down + (nnn + 3) * box_1_h)) / 2.0, stringFormat1) '正圧 
                    e.Graphics.DrawString(consecu_Sekkei_Fuuatsu(mi, 1), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + (nnn + 2) * box_1_h + (base_y_down + (nnn + 3) * box_1_h)) / 2.0, stringFormat1) '負圧一般部 
                    e.Graphics.DrawString(consecu_Sekkei_Fuuatsu(mi, 2), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 4 * box_1_w + (base_x_down + 5 * box_1_w)) / 2.0, (base_y_down + (nnn + 2) * box_1_h + (base_y_down + (nnn + 3) * box_1_h)) / 2.0, stringFormat1) '負圧隅角部                   
                    ' Each row rule is drawn at y = base_y_down + (nnn + 3) * 18, the bottom edge
                    ' of that row.
                    e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down, base_y_down + (nnn + 3) * box_1_h, base_x_down + 5 * box_1_w, base_y_down + (nnn + 3) * box_1_h) '枠組　横罫線
                Next mi
                'この枠の各項目のセパレート線の表示
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 0 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 0 * box_1_w, base_y_down + (nnn + 3) * box_1_h) '枠組　縦罫線
                ' The vertical rules end at the bottom of the last row on this page, y =
                ' base_y_down + (nnn + 3) * 18. The column 4 rule starts at row 1, under the
                ' shared negative heading.
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 1 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 1 * box_1_w, base_y_down + (nnn + 3) * box_1_h) '枠組　縦罫線
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 2 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 2 * box_1_w, base_y_down + (nnn + 3) * box_1_h) '枠組　縦罫線
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 3 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 3 * box_1_w, base_y_down + (nnn + 3) * box_1_h) '枠組　縦罫線
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 4 * box_1_w, base_y_down + 1 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + (nnn + 3) * box_1_h) '枠組　縦罫線
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 5 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 5 * box_1_w, base_y_down + (nnn + 3) * box_1_h) '枠組　縦罫線
                '**************************************************************
            Else                               'ガラス上端高さ表示以外のとき
                '各項目の表示 1
                e.Graphics.DrawString("地上からの", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
                ' The four-column print layout reads WelbeRa directly instead of the flat copy. It
                ' walks every row and skips those outside ns to ne.
                e.Graphics.DrawString("高さ [m]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
                e.Graphics.DrawString("正圧", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
                e.Graphics.DrawString("[N/m  ]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
                e.Graphics.DrawString("2", New Font(font_style, font_size_4), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0 + 3.0 * offset_X1, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0 + offset_Y1, stringFormat1)
                e.Graphics.DrawString("負圧 [N/m  ]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
                e.Graphics.DrawString("2", New Font(font_style, font_size_4), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0 + 7.0 * offset_X1, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0 + offset_Y1, stringFormat1)
                e.Graphics.DrawString("一般部", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
                e.Graphics.DrawString("隅角部", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)

                '項目の各枠のセパレート線の表示
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 0 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + 0 * box_1_h)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 2 * box_1_w, base_y_down + 1 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + 1 * box_1_h)
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 0 * box_1_w, base_y_down + 2 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + 2 * box_1_h)
                '各階の内容の表示と罫線
                k_v_Cnt = 0
                ' k_v_Cnt1 numbers every row from 1 in table order, while k_v_Cnt counts only the
                ' rows drawn on this page. On page 2, rows 36 to 85 go to positions 0 to 49.
                k_v_Cnt1 = 0
                ' In this mode and in the height mode below, each printed page draws only rows ns
                ' to ne of the table, counted from the top.
                For i = WelbeRa.max_kaisou To 0 Step -1
                    For j = WelbeRa.kaisuu_count(i) To 0 Step -1
                        k_v_Cnt1 += 1
                        ' Continue For moves on to the next j of the inner loop, so rows before ns
                        ' and after ne are passed over without drawing.
                        If k_v_Cnt1 < ns OrElse k_v_Cnt1 > ne Then Continue For
                        e.Graphics.DrawString(WelbeRa.Grnd_GlsTop_h(i, j), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)  '地表面からのガラス上端高さ
                        e.Graphics.DrawString(WelbeRa.Sekkei_Fuuatsu(i, j, 0), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)   '正圧
                        e.Graphics.DrawString(WelbeRa.Sekkei_Fuuatsu(i, j, 1), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)   '負圧一般部
                        e.Graphics.DrawString(WelbeRa.Sekkei_Fuuatsu(i, j, 2), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)   '負圧隅角部
                        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down, base_y_down + (k_v_Cnt + 3) * box_1_h, base_x_down + 4 * box_1_w, base_y_down + (k_v_Cnt + 3) * box_1_h)                   '枠組　横罫線
                        k_v_Cnt += 1
                    Next j
                Next i
                'この枠の各項目のセパレート線の表示
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 0 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 0 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                    '枠組　縦罫線
                ' The vertical rules end at the bottom of the last row drawn on this page, y =
                ' base_y_down + (k_v_Cnt + 2) * 18.
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 1 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 1 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                    '枠組　縦罫線
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 2 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 2 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                    '枠組　縦罫線
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 3 * box_1_w, base_y_down + 1 * box_1_h, base_x_down + 3 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                    '枠組　縦罫線
                e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 4 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                    '枠組　縦罫線
            End If
        Else
            '====================================================================================
            '===================================風圧力一覧表 通常の場合=========
            '====================================================================================
            '各項目の表示 1
            e.Graphics.DrawString("地上からの", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
            ' The height-list heading on paper uses the same four columns as on screen, at 75 px
            ' instead of 90.
            e.Graphics.DrawString("高さ [m]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
            e.Graphics.DrawString("正圧", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
            e.Graphics.DrawString("2", New Font(font_style, font_size_4), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0 + 3.0 * offset_X1, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0 + offset_Y1, stringFormat1)
            e.Graphics.DrawString("負圧 [N/m  ]", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0, stringFormat1)
            e.Graphics.DrawString("2", New Font(font_style, font_size_4), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0 + 7.0 * offset_X1, (base_y_down + 0 * box_1_h + (base_y_down + 1 * box_1_h)) / 2.0 + offset_Y1, stringFormat1)
            e.Graphics.DrawString("一般部", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)
            e.Graphics.DrawString("隅角部", New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + 1 * box_1_h + (base_y_down + 2 * box_1_h)) / 2.0, stringFormat1)

            '項目の各枠のセパレート線の表示
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 0 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + 0 * box_1_h)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 2 * box_1_w, base_y_down + 1 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + 1 * box_1_h)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 0 * box_1_w, base_y_down + 2 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + 2 * box_1_h)
            '各階の内容の表示と罫線
            '=====data
            k_v_Cnt = 0
            ' Only index 0 of the first dimension is read. Each page draws rows ns to ne, while
            ' p_max is taken over the whole list.
            For l = 0 To 0
                ' j counts down, so row 1 of the table is j = P_Cal_Cnt - 1, the same top-first
                ' order as on screen.
                For j = WelbeRa.P_Cal_Cnt - 1 To 0 Step -1
                    ' In table order the row number is P_Cal_Cnt - j. With P_Cal_Cnt = 40, page 2
                    ' has ns = 36 and ne = 40, so only j = 4 down to 0 are drawn there.
                    If WelbeRa.P_Cal_Cnt - j >= ns AndAlso WelbeRa.P_Cal_Cnt - j <= ne Then
                    e.Graphics.DrawString(WelbeRa.P_Cal_Z(j), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 0 * box_1_w + (base_x_down + 1 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)  '地上からの高さ
                    e.Graphics.DrawString(WelbeRa.Sekkei_Fuuatsu(l, j, 0), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 1 * box_1_w + (base_x_down + 2 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)          '正圧 
                    e.Graphics.DrawString(WelbeRa.Sekkei_Fuuatsu(l, j, 1), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 2 * box_1_w + (base_x_down + 3 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)   '負圧一般部 
                    e.Graphics.DrawString(WelbeRa.Sekkei_Fuuatsu(l, j, 2), New Font(font_style, font_size_1), Brushes.Black, (base_x_down + 3 * box_1_w + (base_x_down + 4 * box_1_w)) / 2.0, (base_y_down + (k_v_Cnt + 2) * box_1_h + (base_y_down + (k_v_Cnt + 3) * box_1_h)) / 2.0, stringFormat1)   '負圧隅角部 
                    e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down, base_y_down + (k_v_Cnt + 3) * box_1_h, base_x_down + 4 * box_1_w, base_y_down + (k_v_Cnt + 3) * box_1_h)                   '枠組　横罫線
                    k_v_Cnt += 1
                    End If
                    ' These lines sit outside the page test, so p_max covers every row and the
                    ' chart scale is the same on every page.
                    If p_max < WelbeRa.Sekkei_Fuuatsu(l, j, 0) Then p_max = WelbeRa.Sekkei_Fuuatsu(l, j, 0)
                    If p_max < WelbeRa.Sekkei_Fuuatsu(l, j, 1) Then p_max = WelbeRa.Sekkei_Fuuatsu(l, j, 1)
                    If p_max < WelbeRa.Sekkei_Fuuatsu(l, j, 2) Then p_max = WelbeRa.Sekkei_Fuuatsu(l, j, 2)
                Next j
            Next l
            'この枠の各項目のセパレート線の表示
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 0 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 0 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                        '枠組　縦罫線
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 1 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 1 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                        '枠組　縦罫線
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 2 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 2 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                        '枠組　縦罫線
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 3 * box_1_w, base_y_down + 1 * box_1_h, base_x_down + 3 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                        '枠組　縦罫線
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), base_x_down + 4 * box_1_w, base_y_down + 0 * box_1_h, base_x_down + 4 * box_1_w, base_y_down + (k_v_Cnt + 2) * box_1_h)                        '枠組　縦罫線
        End If

        '==================================================================================================================
        '計算結果の概略図の表示
        If WelbeRa.WallGlsH_Flag = False Then

            '----------------------項目入力------------------------------------------
            'マクロのスタート位置、大きさ
            Dim macro_offset_x As Single = 400.0! * hrs
            ' The print chart uses a 280 by 280 plot at (400, 410), so its bottom is at y = 690
            ' and its grid lines fall every 70 units. There is no page test, so in a height-list
            ' job it is drawn at the same place on every page.
            Dim macro_offset_y As Single = 410.0! * hrs
            Dim macro_wy As Single = 280.0! * hrs
            Dim macro_hz As Single = 280.0! * hrs

            '風圧力の最大値（p_max）を設定風圧力（p_setf）に置き換える
            Dim p_setf As Single
            '高さ（Hi）を設定高さ（h_seth）に置き換える
            Dim h_seth As Single
            '----------------------縮少率計算----------------------------------
            'p_max
            If p_max <= 1000.0 Then
                ' This is the same step list as on screen. With p_max taken over all rows, p_setf
                ' does not depend on the page.
                p_setf = 1000.0
            ElseIf p_max <= 2000.0 Then
                p_setf = 2000.0
            ElseIf p_max <= 3000.0 Then
                p_setf = 3000.0
            ElseIf p_max <= 4000.0 Then
                p_setf = 4000.0
            ElseIf p_max <= 5000.0 Then
                p_setf = 5000.0
            ElseIf p_max <= 6000.0 Then
                p_setf = 6000.0
            ElseIf p_max <= 8000.0 Then
                p_setf = 8000.0
            ElseIf p_max <= 10000.0 Then
                p_setf = 10000.0
            ElseIf p_max <= 12000.0 Then
                p_setf = 12000.0
            ElseIf p_max <= 14000.0 Then
                p_setf = 14000.0
            Else
                p_setf = 20000.0
            End If
            'Hi
            If WelbeRa.Hi <= 1.0 Then
                ' h_seth follows WelbeRa.Hi through the same steps as on screen, so the height
                ' axis is the same on every page.
                h_seth = 1.0
            ElseIf WelbeRa.Hi <= 2.0 Then
                h_seth = 2.0
            ElseIf WelbeRa.Hi <= 3.0 Then
                h_seth = 3.0
            ElseIf WelbeRa.Hi <= 4.0 Then
                h_seth = 4.0
            ElseIf WelbeRa.Hi <= 5.0 Then
                h_seth = 5.0
            ElseIf WelbeRa.Hi <= 6.0 Then
                h_seth = 6.0
            ElseIf WelbeRa.Hi <= 8.0 Then
                h_seth = 8.0
            ElseIf WelbeRa.Hi <= 10.0 Then
                h_seth = 10.0
            ElseIf WelbeRa.Hi <= 20.0 Then
                h_seth = 20.0
            ElseIf WelbeRa.Hi <= 30.0 Then
                h_seth = 30.0
            ElseIf WelbeRa.Hi <= 40.0 Then
                h_seth = 40.0
            ElseIf WelbeRa.Hi <= 50.0 Then
                h_seth = 50.0
            ElseIf WelbeRa.Hi <= 60.0 Then
                h_seth = 60.0
            ElseIf WelbeRa.Hi <= 80.0 Then
                h_seth = 80.0
            ElseIf WelbeRa.Hi <= 100.0 Then
                h_seth = 100.0
            ElseIf WelbeRa.Hi <= 200.0 Then
                h_seth = 200.0
            ElseIf WelbeRa.Hi <= 300.0 Then
                h_seth = 300.0
            ElseIf WelbeRa.Hi <= 400.0 Then
                h_seth = 400.0
            ElseIf WelbeRa.Hi <= 500.0 Then
                h_seth = 500.0
            ElseIf WelbeRa.Hi <= 600.0 Then
                h_seth = 600.0
            ElseIf WelbeRa.Hi <= 800.0 Then
                h_seth = 800.0
            ElseIf WelbeRa.Hi <= 1000.0 Then
                h_seth = 1000.0
            ElseIf WelbeRa.Hi <= 1200.0 Then
                h_seth = 1200.0
            ElseIf WelbeRa.Hi <= 1400.0 Then
                h_seth = 1400.0
            ElseIf WelbeRa.Hi <= 1500.0 Then
                h_seth = 1500.0
            ElseIf WelbeRa.Hi <= 1600.0 Then
                h_seth = 1600.0
            ElseIf WelbeRa.Hi <= 2000.0 Then
                h_seth = 2000.0
            ElseIf WelbeRa.Hi <= 3000.0 Then
                h_seth = 3000.0
            Else
                h_seth = 10000.0
            End If
            '----------------------------------------------------------------------
            '=========================縦軸=================================
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), macro_offset_x, macro_hz * 0 / 4.0! + macro_offset_y, macro_offset_x + macro_wy, macro_hz * 0 / 4.0! + macro_offset_y)
            ' The outer grid lines and axes use a 0.5 pen, while the gray inner lines keep the
            ' default pen width.
            e.Graphics.DrawLine(New Pen(Color.Gray), macro_offset_x, macro_hz * 1 / 4.0! + macro_offset_y, macro_offset_x + macro_wy, macro_hz * 1 / 4.0! + macro_offset_y)
            e.Graphics.DrawLine(New Pen(Color.Gray), macro_offset_x, macro_hz * 2 / 4.0! + macro_offset_y, macro_offset_x + macro_wy, macro_hz * 2 / 4.0! + macro_offset_y)
            e.Graphics.DrawLine(New Pen(Color.Gray), macro_offset_x, macro_hz * 3 / 4.0! + macro_offset_y, macro_offset_x + macro_wy, macro_hz * 3 / 4.0! + macro_offset_y)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), macro_offset_x, macro_hz * 4 / 4.0! + macro_offset_y, macro_offset_x + macro_wy, macro_hz * 4 / 4.0! + macro_offset_y)
            '=========================横軸=================================
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), macro_offset_x + macro_wy * 0 / 4.0!, macro_offset_y, macro_offset_x + macro_wy * 0 / 4.0!, macro_offset_y + macro_hz)
            e.Graphics.DrawLine(New Pen(Color.Gray), macro_offset_x + macro_wy * 1 / 4.0!, macro_offset_y, macro_offset_x + macro_wy * 1 / 4.0!, macro_offset_y + macro_hz)
            e.Graphics.DrawLine(New Pen(Color.Gray), macro_offset_x + macro_wy * 2 / 4.0!, macro_offset_y, macro_offset_x + macro_wy * 2 / 4.0!, macro_offset_y + macro_hz)
            e.Graphics.DrawLine(New Pen(Color.Gray), macro_offset_x + macro_wy * 3 / 4.0!, macro_offset_y, macro_offset_x + macro_wy * 3 / 4.0!, macro_offset_y + macro_hz)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), macro_offset_x + macro_wy * 4 / 4.0!, macro_offset_y, macro_offset_x + macro_wy * 4 / 4.0!, macro_offset_y + macro_hz)
            '=========================タイトル=================================
            e.Graphics.DrawString("風圧力と高さの関係", New Font(font_style, font_size_1), Brushes.Black, (macro_offset_x + (macro_offset_x + macro_wy)) / 2.0!, macro_offset_y - 20.0!, stringFormat1)
            e.Graphics.DrawString("高さ [m]", New Font(font_style, font_size_1), Brushes.Black, macro_offset_x, macro_offset_y - 15.0!, stringFormat1)
            e.Graphics.DrawString("風圧力 [N/m  ]", New Font(font_style, font_size_1), Brushes.Black, macro_offset_x + macro_wy * 5 / 4.0!, macro_offset_y + macro_hz + 10.0!, stringFormat1)
            e.Graphics.DrawString("2", New Font(font_style, font_size_4), Brushes.Black, macro_offset_x + macro_wy * 5 / 4.0! + 8.0! * offset_X1, macro_offset_y + macro_hz + 10.0! + offset_Y1, stringFormat1)
            '=========================縦軸の高さテキスト=================================
            e.Graphics.DrawString(h_seth * 4 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x - 10.0!, macro_offset_y + macro_hz * 0 / 4.0! + 2.0!, stringFormat1)
            ' The height labels sit at y = 412, 482, 552, 622 and 692, 70 units apart, centered 10
            ' units left of the axis at x = 390.
            e.Graphics.DrawString(h_seth * 3 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x - 10.0!, macro_offset_y + macro_hz * 1 / 4.0! + 2.0!, stringFormat1)
            e.Graphics.DrawString(h_seth * 2 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x - 10.0!, macro_offset_y + macro_hz * 2 / 4.0! + 2.0!, stringFormat1)
            e.Graphics.DrawString(h_seth * 1 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x - 10.0!, macro_offset_y + macro_hz * 3 / 4.0! + 2.0!, stringFormat1)
            e.Graphics.DrawString(h_seth * 0 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x - 10.0!, macro_offset_y + macro_hz * 4 / 4.0! + 2.0!, stringFormat1)

            '=========================横軸の高さテキスト=================================
            e.Graphics.DrawString(p_setf * 0 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x + macro_wy * 0 / 4.0!, macro_offset_y + macro_hz + 10.0!, stringFormat1)
            e.Graphics.DrawString(p_setf * 1 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x + macro_wy * 1 / 4.0!, macro_offset_y + macro_hz + 10.0!, stringFormat1)
            e.Graphics.DrawString(p_setf * 2 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x + macro_wy * 2 / 4.0!, macro_offset_y + macro_hz + 10.0!, stringFormat1)
            e.Graphics.DrawString(p_setf * 3 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x + macro_wy * 3 / 4.0!, macro_offset_y + macro_hz + 10.0!, stringFormat1)
            e.Graphics.DrawString(p_setf * 4 / 4.0!, New Font(font_style, font_size_3), Brushes.Black, macro_offset_x + macro_wy * 4 / 4.0!, macro_offset_y + macro_hz + 10.0!, stringFormat1)

            '=========================風圧力と高さの関係線表示=================================
            Dim ct, cu As Single
            Dim di(2) As Single
            Dim dj(2) As Single
            Dim cv As Single = 8.0! * hrs
            '表示した点のカウント
            Dim a_max = 0
            Dim ai As Integer
            Dim aj As Integer
            ' ai stays 0 for the single pass, so only the first slice of Sekkei_Fuuatsu is
            ' plotted.
            For ai = 0 To 0 Step 1
                For aj = 0 To WelbeRa.P_Cal_Cnt - 1 Step 1
                    ' Here y = 690 - 280 / h_seth * z and x = 400 + 280 / p_setf * p. With h_seth
                    ' = 50 and z = 20 the point lies at y = 578; with p_setf = 2000 and p = 800,
                    ' at x = 512.
                    ct = macro_offset_y + macro_hz - macro_hz / h_seth * WelbeRa.P_Cal_Z(aj)
                    cu = macro_offset_y + macro_hz - macro_hz / h_seth * WelbeRa.P_Cal_Z(aj + 1)
                    di(0) = macro_offset_x + macro_wy / p_setf * WelbeRa.Sekkei_Fuuatsu(ai, aj, 0)
                    di(1) = macro_offset_x + macro_wy / p_setf * WelbeRa.Sekkei_Fuuatsu(ai, aj, 1)
                    di(2) = macro_offset_x + macro_wy / p_setf * WelbeRa.Sekkei_Fuuatsu(ai, aj, 2)
                    dj(0) = macro_offset_x + macro_wy / p_setf * WelbeRa.Sekkei_Fuuatsu(ai, aj + 1, 0)
                    dj(1) = macro_offset_x + macro_wy / p_setf * WelbeRa.Sekkei_Fuuatsu(ai, aj + 1, 1)
                    dj(2) = macro_offset_x + macro_wy / p_setf * WelbeRa.Sekkei_Fuuatsu(ai, aj + 1, 2)
                    ' The markers use the same shapes and the same cv-based sizes as on screen.
                    e.Graphics.DrawEllipse(New Pen(Color.Black), di(0) - cv / 2.0!, ct - cv / 2.0!, cv, cv)
                    e.Graphics.FillRectangle(New SolidBrush(Color.Black), di(1) - cv / 2.0!, ct - cv / 2.0!, cv, cv)
                    e.Graphics.FillPolygon(New SolidBrush(Color.Black), New Point() {New Point(CInt(di(2) - cv / 2.0!), CInt(ct + cv * 1.0! / 3.0!)), New Point(CInt(di(2) + cv / 2.0!), CInt(ct + cv * 1.0! / 3.0!)), New Point(CInt(di(2)), CInt(ct - cv * 2.0! / 3.0!))})
                    ' As on screen, the last point gets no segment.
                    If a_max <> WelbeRa.P_Cal_Cnt - 1 Then
                        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), di(0), ct, dj(0), cu)
                        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), di(1), ct, dj(1), cu)
                        e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), di(2), ct, dj(2), cu)
                    End If
                    a_max += 1
                Next aj
            Next ai
            '======================凡例表示============================
            e.Graphics.DrawEllipse(New Pen(Color.Black), macro_offset_x + macro_wy + 20.0! - cv / 2.0!, macro_offset_y + macro_hz * 1 / 4.0! + 20.0! - cv / 2.0!, cv, cv)
            ' The printed legend sits at x = 400 + 280 + 20 = 700, on rows y = 410 + 70 + 20 =
            ' 500, 520 and 540.
            e.Graphics.FillRectangle(New SolidBrush(Color.Black), macro_offset_x + macro_wy + 20.0! - cv / 2.0!, macro_offset_y + macro_hz * 1 / 4.0! + 40.0! - cv / 2.0!, cv, cv)
            e.Graphics.FillPolygon(New SolidBrush(Color.Black), New Point() {New Point(CInt(macro_offset_x + macro_wy + 20.0! - cv / 2.0!), CInt(macro_offset_y + macro_hz * 1 / 4.0! + 60.0! + cv * 1.0! / 3.0!)), New Point(CInt(macro_offset_x + macro_wy + 20.0! + cv / 2.0!), CInt(macro_offset_y + macro_hz * 1 / 4.0! + 60.0! + cv * 1.0! / 3.0!)), New Point(CInt(macro_offset_x + macro_wy + 20.0!), CInt(macro_offset_y + macro_hz * 1 / 4.0! + 60.0! - cv * 2.0! / 3.0!))})
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), macro_offset_x + macro_wy + 10.0!, macro_offset_y + macro_hz * 1 / 4.0! + 20.0!, macro_offset_x + macro_wy + 30.0!, macro_offset_y + macro_hz * 1 / 4.0! + 20.0!)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), macro_offset_x + macro_wy + 10.0!, macro_offset_y + macro_hz * 1 / 4.0! + 40.0!, macro_offset_x + macro_wy + 30.0!, macro_offset_y + macro_hz * 1 / 4.0! + 40.0!)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5!), macro_offset_x + macro_wy + 10.0!, macro_offset_y + macro_hz * 1 / 4.0! + 60.0!, macro_offset_x + macro_wy + 30.0!, macro_offset_y + macro_hz * 1 / 4.0! + 60.0!)
            e.Graphics.DrawString("正圧", New Font(font_style, font_size_1), Brushes.Black, macro_offset_x + macro_wy + 40.0!, macro_offset_y + macro_hz * 1 / 4.0! + 14.0!)
            e.Graphics.DrawString("負圧（一般部）", New Font(font_style, font_size_1), Brushes.Black, macro_offset_x + macro_wy + 40.0!, macro_offset_y + macro_hz * 1 / 4.0! + 34.0!)
            e.Graphics.DrawString("負圧（隅角部）", New Font(font_style, font_size_1), Brushes.Black, macro_offset_x + macro_wy + 40.0!, macro_offset_y + macro_hz * 1 / 4.0! + 54.0!)
        End If


        ' ihe_w1 and ihe_h1 are Integer, so 210 * hrs and 148 * hrs are converted on assignment.
        ' The wall image goes to (500, 50) on every page, whatever the layout.
        Dim ihe_w1 As Integer = 210 * hrs
        Dim ihe_h1 As Integer = 148 * hrs
        Dim pbe1 As Single = 500.0! * hrs
        Dim pbe2 As Single = 50.0! * hrs
        Dim Image_Wall = Result_image.WallPictureBox.Image
        e.Graphics.DrawImage(Image_Wall, pbe1, pbe2, ihe_w1, ihe_h1)


        '印刷終了処理
        '全部で何枚印刷するか
        If ag < np Then
            ' With np = 3, the calls with ag = 1 and 2 ask for more pages, and the call with ag =
            ' 3 ends the job. On that last page ag is reset to 0, so the increment below leaves 1
            ' for the next job.
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            ag = 0
        End If

        '印刷したページ数を数える
        ag += 1

    End Sub

    ''' <summary>
    ''' Writes the table as comma-separated text: a heading line, then one line per row. Every field
    ''' is followed by a comma, so each line ends with an empty last field. The layout follows
    ''' WallGlsH_Flag and gls_height_Flag as on screen, but the rows run in ascending index order,
    ''' the reverse of the screen and print order.
    ''' </summary>
    Private Sub SaveResultToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveResultToolStripMenuItem.Click
        '名前を付けて保存ダイアログボックスを作成する
        Dim sfd As New SaveFileDialog()

        'タイトルを指定する
        sfd.Title = "計算結果ファイルを保存"
        'はじめに表示されるフォルダを指定する
        sfd.InitialDirectory = "C:\"
        'はじめのファイル名を指定する
        sfd.FileName = "新しいファイル.csv"
        '[ファイルの種類]に表示される選択肢を指定する
        sfd.Filter = "すべてのファイル|*.*|csvファイル|*.csv"
        '[ファイルの種類]ではじめに選択されるものを指定する
        '2番目の「csvファイル」が選択されているようにする
        sfd.FilterIndex = 2
        'ダイアログボックスを閉じる前に現在のディレクトリを復元する
        sfd.RestoreDirectory = True
        '[ヘルプ]ボタンを表示する
        sfd.ShowHelp = True
        '存在しないファイル名のとき作成の確認をしない
        sfd.CreatePrompt = False
        '既存のファイル名が指定されたら上書きの確認をする
        sfd.OverwritePrompt = True
        '存在しないパスが指定されたら警告を表示する
        sfd.CheckPathExists = True
        '拡張子が指定されていないとき自動的に付ける
        sfd.AddExtension = True

        ' Cancelling or closing the dialog ends the handler without touching any file.
        If sfd.ShowDialog() <> DialogResult.OK Then
            '[キャンセル]のときは保存しない
            sfd.Dispose()
            Exit Sub
        End If

        sfd.Dispose()

        ' The chosen name is copied before the file is deleted and opened again.
        Dim FileNameD = sfd.FileName
        ' Deleting first and then opening in append mode gives an empty file to write into;
        ' File.Delete does nothing when the file does not exist. The writer uses Encoding.Default,
        ' the system's default text encoding, for the Japanese headings.
        System.IO.File.Delete(sfd.FileName)

        '開いたファイルに書く（append）trueは追加のことを示す
        Dim sw As New System.IO.StreamWriter(FileNameD, True, System.Text.Encoding.Default)
        '計算結果を書き込む
        If WelbeRa.WallGlsH_Flag Then
            ' The floor-number layout writes five fields per row, with a floor count in front of
            ' the height and the three pressures.
            If WelbeRa.gls_height_Flag = True Then      '地表面からのガラス上端高さ表示のとき
                sw.Write("階数")
                sw.Write(",")
                sw.Write("地面からの高さ [m]")
                sw.Write(",")
                sw.Write("正圧 [N/m^2]")
                sw.Write(",")
                sw.Write("負圧一般部 [N/m^2]")
                sw.Write(",")
                sw.Write("負圧隅角部 [N/m^2]")
                sw.Write(",")
                sw.WriteLine()
                ' Floor numbers in the file count up from 1 in ascending order, while the screen
                ' and print count down from top_flr. The two sets of numbers agree only when the
                ' row count equals top_flr.
                Dim flr_num = 1
                For i = 0 To WelbeRa.max_kaisou
                    For j = 0 To WelbeRa.kaisuu_count(i)
                        ' 書き込む文字列を作成する
                        sw.Write(flr_num)                               '階数
                        sw.Write(",")
                        sw.Write(WelbeRa.Grnd_GlsTop_h(i, j))                   '地表面からのガラス上端高さ
                        sw.Write(",")
                        sw.Write(WelbeRa.Sekkei_Fuuatsu(i, j, 0))   '正圧 
                        sw.Write(",")
                        sw.Write(WelbeRa.Sekkei_Fuuatsu(i, j, 1))   '負圧一般部 
                        sw.Write(",")
                        sw.Write(WelbeRa.Sekkei_Fuuatsu(i, j, 2))   '負圧隅角部
                        sw.Write(",")
                        sw.WriteLine()
                        flr_num += 1
                    Next j
                Next i
            Else                               'ガラス上端高さ表示以外のとき
                sw.Write("地面からの高さ [m]")
                sw.Write(",")
                sw.Write("正圧 [N/m^2]")
                sw.Write(",")
                sw.Write("負圧一般部 [N/m^2]")
                sw.Write(",")
                sw.Write("負圧隅角部 [N/m^2]")
                sw.Write(",")
                sw.WriteLine()
                ' The four-field layout covers the same (i, j) pairs as the floor layout, from the
                ' lowest index upward.
                For i = 0 To WelbeRa.max_kaisou
                    For j = 0 To WelbeRa.kaisuu_count(i)
                        ' 書き込む文字列を作成する
                        sw.Write(WelbeRa.Grnd_GlsTop_h(i, j))       '地表面からのガラス上端高さ
                        sw.Write(",")
                        sw.Write(WelbeRa.Sekkei_Fuuatsu(i, j, 0))   '正圧 
                        sw.Write(",")
                        sw.Write(WelbeRa.Sekkei_Fuuatsu(i, j, 1))   '負圧一般部 
                        sw.Write(",")
                        sw.Write(WelbeRa.Sekkei_Fuuatsu(i, j, 2))   '負圧隅角部
                        sw.Write(",")
                        sw.WriteLine()
                    Next j
                Next i
            End If
            '---WallGlsH_Flag=Trueの時、の内容の表示 ここまで -------------------------------------------
        Else                         'WallGlsH_Flag=FALSEの時、
            '------内容の表示 ここから -------
            sw.Write("地面からの高さ [m]")
            sw.Write(",")
            sw.Write("正圧 [N/m^2]")
            sw.Write(",")
            sw.Write("負圧一般部 [N/m^2]")
            sw.Write(",")
            sw.Write("負圧隅角部 [N/m^2]")
            sw.Write(",")
            sw.WriteLine()
            ' The height list is written from index 0 upward from the first slice of
            ' Sekkei_Fuuatsu, with P_Cal_Z in the first field.
            For j = 0 To 0
                For i = 0 To WelbeRa.P_Cal_Cnt - 1
                    ' 書き込む文字列を作成する
                    sw.Write(WelbeRa.P_Cal_Z(i))            '地上からの高さ
                    sw.Write(",")
                    sw.Write(WelbeRa.Sekkei_Fuuatsu(j, i, 0))   '正圧 
                    sw.Write(",")
                    sw.Write(WelbeRa.Sekkei_Fuuatsu(j, i, 1))   '負圧一般部 
                    sw.Write(",")
                    sw.Write(WelbeRa.Sekkei_Fuuatsu(j, i, 2))   '負圧隅角部
                    sw.Write(",")
                    sw.WriteLine()
                Next i
            Next j
        End If

        '閉じる
        sw.Close()

    End Sub

    ''' <summary>
    ''' Closes the form; the images and WelbeRa are not saved or changed.
    ''' </summary>
    Private Sub BackButton_Click(sender As System.Object, e As System.EventArgs) Handles BackButton.Click
        Close()
    End Sub

    Private Sub ClipToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ClipToolStripMenuItem.Click
        ' Copies the white clip image, not the gray screen one. The True argument keeps the data
        ' on the clipboard after the program exits.
        Clipboard.SetDataObject(ClipPictureBox.Image, True)
    End Sub

    ''' <summary>
    ''' Saves the clip image as BMP; the clipboard is left as it was.
    ''' </summary>
    Private Sub File2ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles File2ToolStripMenuItem.Click
        '名前を付けて保存ダイアログボックスを作成する
        Dim sfd As New SaveFileDialog()

        'タイトルを指定する
        sfd.Title = "計算結果ファイルを保存"
        'はじめに表示されるフォルダを指定する
        sfd.InitialDirectory = "C:\"
        'はじめのファイル名を指定する
        sfd.FileName = "新しいファイル.bmp"
        '[ファイルの種類]に表示される選択肢を指定する
        sfd.Filter = "すべてのファイル|*.*|bmpファイル|*.bmp"
        '[ファイルの種類]ではじめに選択されるものを指定する
        '2番目の「bmpファイル」が選択されているようにする
        sfd.FilterIndex = 2
        'ダイアログボックスを閉じる前に現在のディレクトリを復元する
        sfd.RestoreDirectory = True
        '[ヘルプ]ボタンを表示する
        sfd.ShowHelp = True
        '存在しないファイル名のとき作成の確認をしない
        sfd.CreatePrompt = False
        '既存のファイル名が指定されたら上書きの確認をする
        sfd.OverwritePrompt = True
        '存在しないパスが指定されたら警告を表示する
        sfd.CheckPathExists = True
        '拡張子が指定されていないとき自動的に付ける
        sfd.AddExtension = True

        ' Cancelling the dialog leaves any existing file untouched.
        If sfd.ShowDialog() <> DialogResult.OK Then
            '[キャンセル]のときは保存しない
            sfd.Dispose()
            Exit Sub
        End If

        sfd.Dispose()

        ' The file is deleted before saving so that Save writes a fresh file. The format is always
        ' BMP, whatever extension the chosen name has.
        System.IO.File.Delete(sfd.FileName)

        'ファイルに保存する 
        ClipPictureBox.Image.Save(sfd.FileName, Imaging.ImageFormat.Bmp)
    End Sub

    ''' <summary>
    ''' This menu item does the same as BackButton and closes the form.
    ''' </summary>
    Private Sub BackToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BackToolStripMenuItem.Click
        Close()
    End Sub

End Class
