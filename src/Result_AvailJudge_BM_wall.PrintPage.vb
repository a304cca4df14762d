Partial Public Class Result_AvailJudge_BM_wall
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one printed page each time the print document raises PrintPage, using the static Page
    ''' counter to decide what goes on it. Page 1 gets the title, the site and building header
    ''' block, the glass table, the load table below it, the result images at the right and the
    ''' notes under everything. Later pages move up to the top margin and show only the two tables.
    ''' Both tables list the same rows, ns to ne, and the load table is placed from the bottom of
    ''' the glass table, so the glass table must be drawn first. HasMorePages and the counter are
    ''' set at the end.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Static keeps Page for this form instance across PrintPage calls, so each call knows
        ' which page it is drawing. PrintForm sets print_restart before each job, so the counter
        ' starts every job at page 1.
        Static Page As Integer = 1
        If print_restart Then
            Page = 1
            ' Clearing the flag at once means only the first call of a job resets the counter.
            ' Later calls in the same job skip this block and keep the page number that the end of
            ' the previous call advanced.
            print_restart = False
        End If

        ' Every length below is in the page units of e.Graphics, and nothing in this method
        ' changes that unit. Every local here is recomputed from constants on each call. The
        ' fields ns, ne and nnn are always assigned before they are read.
        Dim mag, mag1 As Single
        Dim BaseFontSize, SmallFontSize, QuiteSmallFontSize As Single
        Dim BaseFontName As String
        Dim tategaki_small, tategaki_small_sagaku_x, tategaki_small_sagaku_y, LH As Single
        Dim PicBox_X, PicBox_Y, W_moku_1, W_moku_2, W_moku_3, Pic_x, Pic_y As Single
        Dim Pic_x00, Pic_y_Base_wall, Pic_yy01, y_Xi_setsu1, Pic_y_Cal_Name, Pic_y_TimeName As Single
        Dim Pic_x01, Pic_x02, Pic_x03, Pic_x04, Pic_x05, Pic_x06, Pic_x07, Pic_x08, Pic_x09 As Single
        Dim Pic_x10, Pic_x11, Pic_x12, Pic_x13, Pic_x14, Pic_x15, Pic_x16, Pic_x17, Pic_x18 As Single
        Dim Pic_xx00, Pic_y_Base_wall2, Pic_yy02, y_Xi_setsu2, Pic_y_Cal_Name2, Pic_y_TimeName2 As Single
        Dim Pic_xx01, Pic_xx02, Pic_xx03, Pic_xx04, Pic_xx05, Pic_xx06, Pic_xx07, Pic_xx08 As Single
        Dim Pic_xx09, Pic_xx10, Pic_xx11, Pic_xx12, Pic_xx13, Pic_xx14, Pic_xx15, Pic_xx16 As Single
        Dim x_pic As Single
        Dim TLG_PicBox_W, TLG_PicBox_H, pie_W, pie_H, a_PicBox_W, a_PicBox_H As Integer
        Dim Sai_x, Sai_y, SS, x_memo_sagaku As Single
        Dim y_str_wall_list, y_att_door_list, y_str_dir_list, y_pre_src_list, y_pre_envMat_list, y_pre_coho_list As Single
        Dim y01, y02, y71, y72, y73, y_matome As Single
        Dim x_moku_2, x_moku_3, x_moku_end As Single
        Dim y_Xi, y_setsu11, y_setsu12, y_setsu13 As Single
        Dim x00, x01, x02, x03, x04, x05, x06, x07, x08, x09 As Single
        Dim x10, x11, x12, x13, x14, x15, x16, x17, x18 As Single
        Dim y_Xi_setsu As Single
        Dim y_Xi_setsu_, y_setsu71, y_setsu72, y_setsu73 As Single
        Dim x900, x901, x902, x903, x904, x905, x906, x907, x908 As Single
        Dim x909, x910, x911, x912, x913, x914, x915, x916 As Single
        Dim y_Xi_setsu_end As Single

        ' stringFormat1 centres text both ways. Every DrawString call below that passes
        ' stringFormat1 therefore gives the centre of a cell, computed as the midpoint of its two
        ' edges.
        stringFormat1.Alignment = StringAlignment.Center        'センタリング
        stringFormat1.LineAlignment = StringAlignment.Center    'センタリング

        ' mag scales every length and mag1 every font size. Both are 0.64, so a base width of 80
        ' becomes 51.2 and the base font becomes 6.4 points, with 5.248, 5.12 and 4.48 for the
        ' smaller ones.
        mag = 0.64
        'フォントサイズの倍率
        mag1 = 0.64

        ' Font sizes are in points, since Font(String, Single) takes points, and they scale with
        ' mag1 alone. Changing mag1 resizes text without moving any rule or cell edge, and
        ' changing mag moves rules and cells without resizing text.
        BaseFontSize = 10 * mag1
        ' SmallFontSize is used only for the roughness value when Sodo_No is 1, and
        ' QuiteSmallFontSize only for the notes at the foot of page 1.
        SmallFontSize = 8.2 * mag1
        QuiteSmallFontSize = 8 * mag1

        'フォントの種類
        BaseFontName = "MS UI Gothic"

        ' tategaki_small is the size of every superscript "2" drawn after "[m" and "[N/m" in the
        ' unit lines of both tables.
        tategaki_small = 7 * mag1

        ' These are the offsets for the small "2" drawn over a unit: 2.56 right of and 1.92 above
        ' the unit's centre.
        tategaki_small_sagaku_x = 4 * mag
        tategaki_small_sagaku_y = -3 * mag

        LH = 20 * mag

        '表の全体の幅
        PicBox_W = CInt(1110 * mag)

        '表の初めのｘとｙ座標
        PicBox_X = 50
        ' PicBox_X and PicBox_Y are not multiplied by mag, so the top-left corner stays at (50,
        ' 45) at any scale. Both tables and the notes take their left edge from PicBox_X.
        PicBox_Y = 45

        '項目欄の幅
        W_moku_1 = 80 * mag
        ' The header block has three columns: W_moku_1 = 51.2 for the group labels, W_moku_2 = 128
        ' for item names and for the values of the first three rows, and W_moku_3 = 217.6 for the
        ' remaining values.
        W_moku_2 = 200 * mag
        W_moku_3 = 340 * mag

        Pic_x = 20 * mag
        ' Pic_y = 3.2 is the gap between a header row's rule and the top of its text. Header text
        ' is drawn without stringFormat1, so the point passed is the top-left corner of the text,
        ' not a centre.
        Pic_y = 5 * mag

        Pic_x00 = 0 * mag

        ' Pic_y_Base_wall is the gap from the last header rule down to the glass table, Pic_yy01
        ' is the height of each of that table's three title bands, and y_Xi_setsu1 is the height
        ' of each data row. At this scale they are 12.8, 12.8 and 32.
        Pic_y_Base_wall = 20 * mag
        Pic_yy01 = 20 * mag

        y_Xi_setsu1 = 50 * mag
        Pic_y_Cal_Name = 5 * mag
        Pic_y_TimeName = 5 * mag

        ' These are the glass table's column widths, left to right: # 32, 階数 32, height above
        ' ground 38.4, then 幅, 高さ and 面積 at 32 each. From Pic_x07 on, wide pane cells (44.8)
        ' alternate with narrow gap cells (19.2). With Siji_No = 0 and the flag clear, the edges
        ' come to x01 = 82, x03 = 152.4, x06 = 248.4, x09 = 357.2, x10 = 376.4 and x13 = 485.2.
        Pic_x01 = 50 * mag
        Pic_x02 = 50 * mag
        Pic_x03 = 60 * mag
        Pic_x04 = 50 * mag
        Pic_x05 = 50 * mag
        Pic_x06 = 50 * mag
        Pic_x07 = 70 * mag
        Pic_x08 = 30 * mag
        Pic_x09 = 70 * mag
        Pic_x10 = 30 * mag
        Pic_x11 = 70 * mag
        Pic_x12 = 30 * mag
        Pic_x13 = 70 * mag
        Pic_x14 = 30 * mag
        Pic_x15 = 70 * mag
        Pic_x16 = 30 * mag
        Pic_x17 = 70 * mag
        ' Pic_x18 is 0 unless Siji_No is 3 to 6, so x18 normally equals x17.
        Pic_x18 = 0 * mag

        ' For any Siji_No other than 0, the build-up cells widen to 80 and 40 before scaling, and
        ' Pic_x14 to Pic_x17 become 0. That makes x14 to x17 all equal x13, so anything drawn
        ' between them is centred on x13.
        If WelbeRa.Siji_No <> 0 Then
            ' With these widths, x07 = 299.6, x09 = 376.4, x10 = 402 and x13 = 530. The 室外側 span
            ' x06–x09 and the 室内側 span x10–x13 each grow from 108.8 to 128.
            Pic_x07 = 80 * mag
            Pic_x08 = 40 * mag
            Pic_x09 = 80 * mag
            Pic_x10 = 40 * mag
            Pic_x11 = 80 * mag
            Pic_x12 = 40 * mag
            Pic_x13 = 80 * mag
            Pic_x14 = 0 * mag
            Pic_x15 = 0 * mag
            Pic_x16 = 0 * mag
            Pic_x17 = 0 * mag
        End If

        ' Siji_No 3 to 6 add a 32-unit column after x17. x18 feeds Siji_setsu, which decides where
        ' the wall and abbreviation images start.
        If WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Or WelbeRa.Siji_No = 6 Then Pic_x18 = 50 * mag

        ' Pic_xx00 = 0 puts the load table's left edge at PicBox_X as well, so the # columns of
        ' the two tables line up.
        Pic_xx00 = 0 * mag
        Pic_y_Base_wall2 = 20 * mag
        Pic_yy02 = 20 * mag
        y_Xi_setsu2 = 40 * mag
        Pic_y_Cal_Name2 = 5 * mag
        Pic_y_TimeName2 = 5 * mag

        ' These are the load table's widths: # 32, 階数 32, 幅 32, 高さ 32, then three groups of 設計荷重
        ' 38.4, 許容荷重 38.4, 判定 28.8 and an empty 32 spacer. The default edges are x904 = 178, x908
        ' = 315.6, x912 = 453.2 and x916 = 590.8.
        Pic_xx01 = 50 * mag
        Pic_xx02 = 50 * mag
        Pic_xx03 = 50 * mag
        Pic_xx04 = 50 * mag
        Pic_xx05 = 60 * mag
        Pic_xx06 = 60 * mag
        Pic_xx07 = 45 * mag
        Pic_xx08 = 50 * mag
        Pic_xx09 = 60 * mag
        Pic_xx10 = 60 * mag
        Pic_xx11 = 45 * mag
        Pic_xx12 = 50 * mag
        Pic_xx13 = 60 * mag
        Pic_xx14 = 60 * mag
        Pic_xx15 = 45 * mag
        Pic_xx16 = 50 * mag

        ' Siji_No = 7 removes the spacer column after each 判定 column of the load table, so the
        ' three groups sit edge to edge.
        If WelbeRa.Siji_No = 7 Then
            ' The chain then gives x908 = x907 = 283.6, x912 = x911 = 389.2 and x916 = x915 =
            ' 494.8.
            Pic_xx08 = 0 * mag
            Pic_xx12 = 0 * mag
            Pic_xx16 = 0 * mag
        End If

        ' x_pic = 12.8 is the horizontal gap between a table edge and the images placed to its
        ' right on page 1.
        x_pic = 20 * mag
        ' CInt rounds to whole units. 149 × 0.64 = 95.36 gives 95, and 148 × 0.64 = 94.72 also
        ' gives 95.
        TLG_PicBox_W = CInt(149 * mag)
        TLG_PicBox_H = CInt(148 * mag)
        ' The wall image is drawn at 134 × 95 and the abbreviation image at 115 × 166, which are
        ' 210, 148, 180 and 260 scaled and then rounded by CInt.
        pie_W = CInt(210 * mag)
        pie_H = CInt(148 * mag)
        a_PicBox_W = CInt(180 * mag)
        a_PicBox_H = CInt(260 * mag)

        ' Sai_x = 0 keeps the note headings flush with the tables' left edge at PicBox_X.
        Sai_x = 0 * mag
        Sai_y = 20 * mag
        SS = 20 * mag
        x_memo_sagaku = 70 * mag

        ' On pages after the first, Pic_x and Pic_y become 0. Every header row position below then
        ' equals PicBox_Y and y_matome = 45, so the glass table starts at the top of the page. On
        ' page 1, Pic_x = 12.8 is the header row pitch and y_matome = 45 + 12 × 12.8 = 198.6.
        If Page = 1 Then
            ' Page 1 keeps Pic_x = 12.8 and Pic_y = 3.2 from above.
            Pic_x = Pic_x
            Pic_y = Pic_y
        Else
            Pic_x = 0
            Pic_y = 0
        End If

        ' Pic_x serves here as the row pitch of the header block, not as an x offset. Each row's
        ' rule is drawn at its y, and its text is drawn Pic_y lower.
        y_str_wall_list = PicBox_Y + 1 * Pic_x
        y_att_door_list = PicBox_Y + 2 * Pic_x
        y_str_dir_list = PicBox_Y + 3 * Pic_x
        y_pre_src_list = PicBox_Y + 4 * Pic_x
        y_pre_envMat_list = PicBox_Y + 5 * Pic_x
        y_pre_coho_list = PicBox_Y + 6 * Pic_x
        ' The twelve positions are rule lines, and the title line sits above the first of them, at
        ' PicBox_Y. The first three rows hold 検討部位, 支持方法 and 計算内容. The eight rows from
        ' y_pre_src_list to y73 form the 設計荷重 group.
        y01 = PicBox_Y + 7 * Pic_x
        y02 = PicBox_Y + 8 * Pic_x
        y71 = PicBox_Y + 9 * Pic_x
        y72 = PicBox_Y + 10 * Pic_x
        y73 = PicBox_Y + 11 * Pic_x
        y_matome = PicBox_Y + 12 * Pic_x

        ' These are the column edges of the header block. With mag at 0.64, x_moku_2 = 101.2,
        ' x_moku_3 = 229.2 and x_moku_end = 446.8.
        x_moku_2 = PicBox_X + W_moku_1
        x_moku_3 = x_moku_2 + W_moku_2
        x_moku_end = x_moku_3 + W_moku_3

        ' Only page 1 draws the title and the header block. The Else branch is empty, and later
        ' pages rely on Pic_x = 0 to move the tables up into the space this block would take.
        If Page = 1 Then
            ' The building name is appended directly after the title with no separator.
            e.Graphics.DrawString("板ガラスの耐風圧検討" & WelbeRa.Bldg_name, New Font(BaseFontName, BaseFontSize), Brushes.Black, PicBox_X, PicBox_Y + Pic_y)
            ' Labels go at PicBox_X, Pic_y below their row's rule. 設計荷重 shares its line with the
            ' first site row, 建設予定地.
            e.Graphics.DrawString("検討部位", New Font(BaseFontName, BaseFontSize), Brushes.Black, PicBox_X, y_str_wall_list + Pic_y)
            e.Graphics.DrawString("支持方法", New Font(BaseFontName, BaseFontSize), Brushes.Black, PicBox_X, y_att_door_list + Pic_y)
            e.Graphics.DrawString("計算内容", New Font(BaseFontName, BaseFontSize), Brushes.Black, PicBox_X, y_str_dir_list + Pic_y)
            e.Graphics.DrawString("設計荷重", New Font(BaseFontName, BaseFontSize), Brushes.Black, PicBox_X, y_pre_src_list + Pic_y)

            ' The item names of the 設計荷重 group sit in the second column, one per row, from
            ' y_pre_src_list down to y73.
            e.Graphics.DrawString("建設予定地", New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_2, y_pre_src_list + Pic_y)
            e.Graphics.DrawString("基準風速", New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_2, y_pre_envMat_list + Pic_y)
            e.Graphics.DrawString("建物の型", New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_2, y_pre_coho_list + Pic_y)
            e.Graphics.DrawString("建物の高さと軒の高さとの平均H", New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_2, y01 + Pic_y)
            e.Graphics.DrawString("建物の短辺長さb", New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_2, y02 + Pic_y)
            e.Graphics.DrawString("隅角部のコーナーからの幅a'", New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_2, y71 + Pic_y)
            e.Graphics.DrawString("地表面粗度区分", New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_2, y72 + Pic_y)
            e.Graphics.DrawString("再現期間", New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_2, y73 + Pic_y)

            Dim min_2H_b As Single
            Dim disp_a_dash, disp_H, disp_B As String
            ' a' is one tenth of the smaller of 2H and b. With Hi = 20 and Haba = 30, min_2H_b =
            ' min(40, 30) = 30, and the printed value is 3 in Format1.
            min_2H_b = 2 * WelbeRa.Hi
            ' A tie keeps 2 × Hi. Only a strictly smaller Haba replaces it, and either way the
            ' minimum is the same.
            If WelbeRa.Haba < min_2H_b Then min_2H_b = WelbeRa.Haba

            ' Format1 and Format2 are format strings held by WelbeRa, so the digits shown for a',
            ' H and b are set there. a' uses Format1, and H and b use Format2.
            disp_a_dash = Format(min_2H_b * 0.1, WelbeRa.Format1)
            disp_H = Format(WelbeRa.Hi, WelbeRa.Format2)
            disp_B = Format(WelbeRa.Haba, WelbeRa.Format2)

            ' The first three rows print their values in the second column, each looked up by its
            ' selection number in the matching WelbeRa collection.
            e.Graphics.DrawString(WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No), New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_2, y_str_wall_list + Pic_y)
            e.Graphics.DrawString(WelbeRa.Siji_Houhou(WelbeRa.Siji_No), New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_2, y_att_door_list + Pic_y)
            e.Graphics.DrawString(WelbeRa.Cal_Name(WelbeRa.Cal_No), New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_2, y_str_dir_list + Pic_y)

            ' When Wind_load_set_Flag is set, every site and building value prints as "-" instead.
            If WelbeRa.Wind_load_set_Flag = False Then

                ' Only the site row depends on V0_set_Flag. V0, the building type, H, b, a',
                ' roughness and return period print from WelbeRa either way.
                If WelbeRa.V0_set_Flag = True Then
                    '建設予定地データの読み込みを「する」にした場合（○○県■■市と出力）
                    e.Graphics.DrawString(WelbeRa.disp_pref & " " & WelbeRa.disp_city, New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_3, y_pre_src_list + Pic_y)
                Else
                    e.Graphics.DrawString("-", New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_3, y_pre_src_list + Pic_y)
                End If
                '基準風速の出力
                e.Graphics.DrawString(CStr(WelbeRa.V0) & "  " & "[m/sec]", New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_3, y_pre_envMat_list + Pic_y)
                '建物の型の出力
                e.Graphics.DrawString(WelbeRa.Tmono_Name(WelbeRa.Tmono_No), New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_3, y_pre_coho_list + Pic_y)
                '建物の高さの出力
                e.Graphics.DrawString(disp_H & "  " & "[m]", New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_3, y01 + Pic_y)
                '建物の短辺長さの出力
                e.Graphics.DrawString(disp_B & "  " & "[m]", New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_3, y02 + Pic_y)
                '隅角部のコーナーからの幅a'の出力
                e.Graphics.DrawString(disp_a_dash & "  " & "[m]", New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_3, y71 + Pic_y)
                '地表面粗度区分の出力
                If WelbeRa.Sodo_No = 1 Then
                    ' Only roughness category 1 is drawn in SmallFontSize, 5.248 points. Every
                    ' other category uses the 6.4-point base font.
                    e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(BaseFontName, SmallFontSize), Brushes.Black, x_moku_3, y72 + Pic_y)
                Else
                    e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_3, y72 + Pic_y)
                End If

                '再現期間の出力
                If WelbeRa.RepPer_Flag = True Then
                    ' When RepPer_Flag is set, the return period prints as the selected Sai_Name
                    ' entry. Otherwise the Else branch prints sai_dir through CStr.
                    e.Graphics.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_3, y73 + Pic_y)
                Else
                    e.Graphics.DrawString(CStr(WelbeRa.sai_dir), New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_3, y73 + Pic_y)
                End If
            ElseIf WelbeRa.Wind_load_set_Flag = True Then

                ' All eight value rows of the 設計荷重 group show "-" at the same positions the other
                ' branch uses.
                e.Graphics.DrawString("-", New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_3, y_pre_src_list + Pic_y)
                e.Graphics.DrawString("-", New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_3, y_pre_envMat_list + Pic_y)
                e.Graphics.DrawString("-", New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_3, y_pre_coho_list + Pic_y)
                e.Graphics.DrawString("-", New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_3, y01 + Pic_y)
                e.Graphics.DrawString("-", New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_3, y02 + Pic_y)
                e.Graphics.DrawString("-", New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_3, y71 + Pic_y)
                e.Graphics.DrawString("-", New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_3, y72 + Pic_y)
                e.Graphics.DrawString("-", New Font(BaseFontName, BaseFontSize), Brushes.Black, x_moku_3, y73 + Pic_y)
            End If

            ' Rules of width 1 bound the whole header block and the 設計荷重 group; width 0.5
            ' separates the rows inside them.
            e.Graphics.DrawLine(New Pen(Color.Black, 1), PicBox_X, y_str_wall_list, x_moku_end, y_str_wall_list)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), PicBox_X, y_att_door_list, x_moku_end, y_att_door_list)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), PicBox_X, y_str_dir_list, x_moku_end, y_str_dir_list)
            e.Graphics.DrawLine(New Pen(Color.Black, 1), PicBox_X, y_pre_src_list, x_moku_end, y_pre_src_list)
            ' These rules start at x_moku_2, which leaves the first column open so the 設計荷重 label
            ' stands over all the site rows.
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x_moku_2, y_pre_envMat_list, x_moku_end, y_pre_envMat_list)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x_moku_2, y_pre_coho_list, x_moku_end, y_pre_coho_list)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x_moku_2, y01, x_moku_end, y01)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x_moku_2, y02, x_moku_end, y02)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x_moku_2, y71, x_moku_end, y71)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x_moku_2, y72, x_moku_end, y72)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x_moku_2, y73, x_moku_end, y73)

            ' This closing rule at y_matome is the block's last line. The header block has
            ' horizontal rules only; no vertical line separates its three columns.
            e.Graphics.DrawLine(New Pen(Color.Black, 1), PicBox_X, y_matome, x_moku_end, y_matome)

        Else
        End If

        ' The three title bands of the glass table stack down from y_Xi. On page 1 their edges
        ' fall at 211.4, 224.2, 237 and 249.8. On later pages y_matome is 45, so they fall at
        ' 57.8, 70.6, 83.4 and 96.2.
        y_Xi = y_matome + Pic_y_Base_wall
        y_setsu11 = y_Xi + 1 * Pic_yy01
        y_setsu12 = y_Xi + 2 * Pic_yy01
        y_setsu13 = y_Xi + 3 * Pic_yy01

        ' Each edge is the previous edge plus a width, so widening one column moves every column
        ' to its right by the same amount. A width of 0 makes two edges coincide.
        x00 = PicBox_X + Pic_x00
        x01 = x00 + Pic_x01
        x02 = x01 + Pic_x02
        ' When Wind_load_set_Flag is set, x03 equals x02, so the height-above-ground column has no
        ' width. Its header and values are also skipped below, and every later column moves 38.4
        ' to the left.
        If WelbeRa.Wind_load_set_Flag = False Then
            x03 = x02 + Pic_x03
        Else
            x03 = x02
        End If
        x04 = x03 + Pic_x04
        x05 = x04 + Pic_x05
        x06 = x05 + Pic_x06
        x07 = x06 + Pic_x07
        x08 = x07 + Pic_x08
        x09 = x08 + Pic_x09
        x10 = x09 + Pic_x10
        x11 = x10 + Pic_x11
        x12 = x11 + Pic_x12
        x13 = x12 + Pic_x13
        ' Of x14 to x17, only x14 and x15 receive text, in the three-pane layout whose gaps 0 and
        ' 1 are both "A". x16 and x17 only carry the chain on to x18.
        x14 = x13 + Pic_x14
        x15 = x14 + Pic_x15
        x16 = x15 + Pic_x16
        x17 = x16 + Pic_x17
        x18 = x17 + Pic_x18

        ' (y_Xi + y_setsu13) / 2 centres the # label over all three header bands.
        e.Graphics.DrawString("＃", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x00 + x01) / 2, (y_Xi + y_setsu13) / 2, stringFormat1)
        ' When the flag is set, the second column is titled 層 instead of 階数, and the height column
        ' gets no header, which matches its zero width. The height header is split into three
        ' pieces, one centred in each band.
        If WelbeRa.Wind_load_set_Flag = False Then
            e.Graphics.DrawString("階数", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x01 + x02) / 2, (y_Xi + y_setsu13) / 2, stringFormat1)
            e.Graphics.DrawString("地盤面か", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x02 + x03) / 2, (y_Xi + y_setsu11) / 2, stringFormat1)
            e.Graphics.DrawString("らの高さ", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x02 + x03) / 2, (y_setsu11 + y_setsu12) / 2, stringFormat1)
            e.Graphics.DrawString("[m]", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x02 + x03) / 2, (y_setsu12 + y_setsu13) / 2, stringFormat1)
        Else
            e.Graphics.DrawString("層", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x01 + x02) / 2, (y_Xi + y_setsu13) / 2, stringFormat1)
        End If
        ' ガラス寸法 is centred over x03–x06 in the first band. 幅, 高さ and 面積 share the second band, and
        ' their units the third. With the flag set, x03 = x02, and the title still spans only the
        ' three size columns.
        e.Graphics.DrawString("ガラス寸法", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x03 + x06) / 2, (y_Xi + y_setsu11) / 2, stringFormat1)

        '幅の表示
        e.Graphics.DrawString("幅", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x03 + x04) / 2, (y_setsu11 + y_setsu12) / 2, stringFormat1)
        '高さの表示
        e.Graphics.DrawString("高さ", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x04 + x05) / 2, (y_setsu11 + y_setsu12) / 2, stringFormat1)
        '面積の表示
        e.Graphics.DrawString("面積", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x05 + x06) / 2, (y_setsu11 + y_setsu12) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x03 + x04) / 2, (y_setsu12 + y_setsu13) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x04 + x05) / 2, (y_setsu12 + y_setsu13) / 2, stringFormat1)
        ' The two spaces in "[m  ]" leave room for the small "2" drawn next, which turns the unit
        ' into square metres.
        e.Graphics.DrawString("[m  ]", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x05 + x06) / 2, (y_setsu12 + y_setsu13) / 2, stringFormat1)
        'm2の表示
        e.Graphics.DrawString("2", New Font(BaseFontName, tategaki_small), Brushes.Black, (x05 + x06) / 2 + tategaki_small_sagaku_x, (y_setsu12 + y_setsu13) / 2 + tategaki_small_sagaku_y, stringFormat1)

        ' ガラス構成 and its note fill the first two bands across x06–x13. The third band splits into
        ' 室外側 (x06–x09), "-" (x09–x10) and 室内側 (x10–x13). With default widths these centre at
        ' 302.8, 366.8 and 430.8.
        e.Graphics.DrawString("ガラス構成", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x13) / 2, (y_Xi + y_setsu11) / 2, stringFormat1)
        e.Graphics.DrawString("（上段はガラス品種、下段は厚さ[ミリ]を示す）", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x13) / 2, (y_setsu11 + y_setsu12) / 2, stringFormat1)
        e.Graphics.DrawString("室外側", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x09) / 2, (y_setsu12 + y_setsu13) / 2, stringFormat1)
        e.Graphics.DrawString("-", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x09 + x10) / 2, (y_setsu12 + y_setsu13) / 2, stringFormat1)
        e.Graphics.DrawString("室内側", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x10 + x13) / 2, (y_setsu12 + y_setsu13) / 2, stringFormat1)

        ' The horizontal rules start at x01, so the # column has no ruling.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x01, y_Xi, x13, y_Xi)
        ' Each band rule covers only its own group. y_setsu11 runs under ガラス寸法 (x03–x06), and
        ' y_setsu12 runs under the two ガラス構成 title bands (x06–x13).
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x03, y_setsu11, x06, y_setsu11)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x06, y_setsu12, x13, y_setsu12)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x01, y_setsu13, x13, y_setsu13)

        ' This is the row range for the page. From page 2 on, ns = c1 + c2·(Page−2) + 1 and ne =
        ' c1 + c2·(Page−1). With c1 = 10 and c2 = 15, page 2 covers rows 11 to 25 and page 3
        ' covers rows 26 to 40.
        ns = c1 + c2 * (Page - 2) + 1
        ne = c1 + c2 * (Page - 1)
        ' On page 1 the formula would give ns = c1 − c2 + 1, so the start is forced to row 1. With
        ' c1 = 10, page 1 covers rows 1 to 10.
        If Page = 1 Then ns = 1
        ' ne is capped at cj, so the last page stops at row cj even when it has room for more
        ' rows.
        If ne >= cj Then ne = cj

        Dim i As Integer
        ' i is the absolute row number and indexes every WelbeRa array read in this loop, so each
        ' array must hold entries for rows ns to ne.
        For i = ns To ne

            ' nnn is a field shared with the load-table loop, which sets it from 1 again rather
            ' than continuing from here.
            nnn = i - ns + 1
            ' This is the vertical centre of row nnn: its top (y_setsu13 + (nnn−1)·h) plus its
            ' bottom (y_setsu13 + nnn·h), halved, with h = y_Xi_setsu1 = 32. On page 1 y_setsu13 =
            ' 249.8, so row 1 is centred at 265.8. The printed number is i, so numbering continues
            ' across pages while nnn restarts at 1 on each page.
            e.Graphics.DrawString(CStr(i), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x00 + x01) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1) / 2, stringFormat1)
            ' The left columns all use the same vertical centre, the middle of the row. Only the
            ' glass columns below split the row into three text lines.
            e.Graphics.DrawString(CStr(WelbeRa.dispW_kaisuu(i)), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x01 + x02) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1) / 2, stringFormat1)

            '地盤面からの高さの出力
            If WelbeRa.Wind_load_set_Flag = False Then e.Graphics.DrawString(CStr(WelbeRa.dispW_Grnd_GlsTop_h(i)), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x02 + x03) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1) / 2, stringFormat1)

            ' The second index of dispW_K_G_size follows the header order: 0 for 幅, 1 for 高さ and 2
            ' for 面積.
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(i, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x03 + x04) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(i, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x04 + x05) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(i, 2), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x05 + x06) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1) / 2, stringFormat1)

            ' When disp_Num_glass(i) = n, the row draws n + 1 panes and n gaps. Pane k reads
            ' dispW_G_name2(i, k, 0..1) and dispW_G_NomThick(i, k). Gap k, between pane k and pane
            ' k + 1, reads dispW_G_G_gap(i, k) and dispW_G_G_gapL(i, k). With 0, only pane 0 is
            ' drawn, in the first 室外側 column.
            If WelbeRa.disp_Num_glass(i) = 0 Then
                ' Adding ∓2/3·h inside the halving moves the text by h/3, which gives three lines
                ' per cell. The first name line sits at centre − 10.67, the second name line at
                ' the centre, and the thickness at centre + 10.67. The / operator always divides
                ' in floating point, so 2 / 3 is 0.667, not 0.
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x07) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x07) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x07) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
            End If
            ' The pane counts are tested with separate If blocks, and at most one of them matches.
            ' A count outside 0 to 3 matches none, so that row shows no glass build-up, only its
            ' number, sizes and rule.
            If WelbeRa.disp_Num_glass(i) = 1 Then
                ' A gap coded "A" or "L" is drawn in the x09–x10 column under the "-" header, and
                ' the next pane moves to the first 室内側 column (x10–x11). Any other code keeps the
                ' gap and the second pane packed into x07–x09 on the 室外側 side.
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Or WelbeRa.dispW_G_G_gap(i, 0) = "L" Then
                    ' In this layout, with default widths, pane 0 centres at 270.8, the gap at
                    ' 366.8 under the "-" header, and pane 1 at 398.8 on the 室内側 side.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x07) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x07) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x07) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    ' Gap cells use only the top and bottom text lines: the code dispW_G_G_gap
                    ' above and dispW_G_G_gapL below. The middle line stays empty.
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x09 + x10) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x09 + x10) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x10 + x11) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x10 + x11) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x10 + x11) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                Else
                    ' In the packed layout, gap 0 centres at 302.8 (x07–x08) and pane 1 at 334.8
                    ' (x08–x09), so both panes fall under 室外側.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x07) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x07) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x07) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x07 + x08) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x07 + x08) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x08 + x09) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x08 + x09) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x08 + x09) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                End If
            End If
            'disp_Num_glass(i) = 2　のとき
            If WelbeRa.disp_Num_glass(i) = 2 Then
                '片材を構成しているガラスにAが含まれる場合
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                    ' For three panes, only "A" in gap 0 selects the split layout, and "L" goes to
                    ' the packed Else branch, unlike the two-pane case. Pane 0, gap 0 and pane 1
                    ' take the same cells as in the two-pane "A" layout.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x07) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x07) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x07) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x09 + x10) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x09 + x10) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x10 + x11) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x10 + x11) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x10 + x11) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)

                    '複層ガラスが含まれていてそのガラスの構成にAが含まれる場合
                    If WelbeRa.dispW_G_G_gap(i, 1) = "A" Then
                        ' When gap 1 is also "A", gap 1 and pane 2 go to x13–x14 and x14–x15. With
                        ' Siji_No = 0 those centre at 494.8 and 526.8, to the right of x13, where
                        ' this table's rules end. With any other Siji_No, x13 to x15 all sit at
                        ' 530, so both are centred there.
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x13 + x14) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x13 + x14) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x14 + x15) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x14 + x15) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x14 + x15) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    Else
                        '複層ガラスが含まれていてその構成にＡが含まれない場合
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x11 + x12) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x11 + x12) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x12 + x13) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x12 + x13) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x12 + x13) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    End If
                Else
                    '片材にAが含まれない場合
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x07) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x07) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x07) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x07 + x08) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x07 + x08) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x08 + x09) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x08 + x09) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x08 + x09) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x09 + x10) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x09 + x10) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x10 + x11) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x10 + x11) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x10 + x11) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                End If
            End If
            'disp_Num_glass(i) = 3　のとき
            If WelbeRa.disp_Num_glass(i) = 3 Then
                '片材を構成しているガラスにAが含まれる場合
                If WelbeRa.dispW_G_G_gap(i, 0) = "A" Then
                    ' For four panes, every branch below puts the items in the same cells,
                    ' whatever gaps 0, 1 and 2 hold. Panes go at x06–x07, x08–x09, x10–x11 and
                    ' x12–x13, and gaps at x07–x08, x09–x10 and x11–x12. Gap 1 therefore always
                    ' lands under the "-" header here.
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x07) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x07) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x07) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x07 + x08) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x07 + x08) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)

                    '複層ガラスが含まれていてそのガラスの構成にAが含まれる場合
                    If WelbeRa.dispW_G_G_gap(i, 1) = "A" Then
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x08 + x09) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x08 + x09) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x08 + x09) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x09 + x10) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x09 + x10) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x10 + x11) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x10 + x11) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x10 + x11) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x11 + x12) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(i, 2), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x11 + x12) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x12 + x13) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x12 + x13) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x12 + x13) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    Else
                        '複層ガラスが含まれていてその構成にＡが含まれない場合
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x08 + x09) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x08 + x09) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x08 + x09) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x09 + x10) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x09 + x10) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x10 + x11) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x10 + x11) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x10 + x11) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x11 + x12) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(i, 2), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x11 + x12) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x12 + x13) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x12 + x13) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x12 + x13) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    End If
                Else
                    '片材にAが含まれない場合
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 0, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x07) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 0, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x07) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x06 + x07) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(i, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x07 + x08) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(i, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x07 + x08) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 1, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x08 + x09) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 1, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x08 + x09) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x08 + x09) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(i, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x09 + x10) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(i, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x09 + x10) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)

                    ' When gap 0 is not "A", gap 1 already lands in the x09–x10 column, and gap 2
                    ' and pane 3 go to x11–x13, "A" or not (x14 to x17 fall on x13 here).
                    If WelbeRa.dispW_G_G_gap(i, 2) = "A" Then
                        '複層以上でAが含まれる場合
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x10 + x11) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x10 + x11) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x10 + x11) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x11 + x12) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(i, 2), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x11 + x12) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x12 + x13) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x12 + x13) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x12 + x13) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    Else
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 2, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x10 + x11) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 2, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x10 + x11) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 2), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x10 + x11) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gap(i, 2), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x11 + x12) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_G_gapL(i, 2), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x11 + x12) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 3, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x12 + x13) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_name2(i, 3, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x12 + x13) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 - 0.0 * y_Xi_setsu1) / 2, stringFormat1)
                        e.Graphics.DrawString(WelbeRa.dispW_G_NomThick(i, 3), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x12 + x13) / 2, (y_setsu13 + (nnn - 1) * y_Xi_setsu1 + y_setsu13 + nnn * y_Xi_setsu1 + 2 / 3 * y_Xi_setsu1) / 2, stringFormat1)
                    End If

                End If

            End If

            ' Each row's bottom rule runs from x01 to x13. On page 1, row 1's rule lies at 249.8 +
            ' 32 = 281.8.
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x01, y_setsu13 + nnn * y_Xi_setsu1, x13, y_setsu13 + nnn * y_Xi_setsu1)

            ' This records the bottom of the last row drawn. The vertical rules and the top of the
            ' second table both read it, so the second table has to be laid out after this loop.
            y_Xi_setsu = y_setsu13 + nnn * y_Xi_setsu1
        Next

        ' Vertical rules stand only at group edges. x07, x08, x11 and x12 get none, so each side's
        ' build-up reads as one cell. x04 and x05 start below the ガラス寸法 band, and x09 and x10
        ' start below the two ガラス構成 title bands.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x01, y_Xi, x01, y_Xi_setsu)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x02, y_Xi, x02, y_Xi_setsu)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x03, y_Xi, x03, y_Xi_setsu)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x04, y_setsu11, x04, y_Xi_setsu)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x05, y_setsu11, x05, y_Xi_setsu)
        ' x06 runs the full height from y_Xi, so ガラス寸法 and ガラス構成 stay separate in every band.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x06, y_Xi, x06, y_Xi_setsu)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x09, y_setsu12, x09, y_Xi_setsu)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x10, y_setsu12, x10, y_Xi_setsu)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x13, y_Xi, x13, y_Xi_setsu)

        ' The load table starts Pic_y_Base_wall2 = 12.8 below the glass table. Both tables list
        ' the same rows, ns to ne.
        y_Xi_setsu_ = y_Xi_setsu + Pic_y_Base_wall2
        ' On page 1 with ten rows, the glass table ends at 249.8 + 10 × 32 = 569.8. The load
        ' table's bands then start at 582.6, 595.4, 608.2 and 621.
        y_setsu71 = y_Xi_setsu_ + 1 * Pic_yy02
        y_setsu72 = y_Xi_setsu_ + 2 * Pic_yy02
        y_setsu73 = y_Xi_setsu_ + 3 * Pic_yy02

        ' This chain includes the spacer widths first. The flag test below then overwrites x908 to
        ' x916, so any change to the widths must be made before this point.
        x900 = PicBox_X + Pic_xx00
        x901 = x900 + Pic_xx01
        x902 = x901 + Pic_xx02
        x903 = x902 + Pic_xx03
        x904 = x903 + Pic_xx04
        x905 = x904 + Pic_xx05
        x906 = x905 + Pic_xx06
        x907 = x906 + Pic_xx07
        x908 = x907 + Pic_xx08
        x909 = x908 + Pic_xx09
        x910 = x909 + Pic_xx10
        x911 = x910 + Pic_xx11
        x912 = x911 + Pic_xx12
        x913 = x912 + Pic_xx13
        x914 = x913 + Pic_xx14
        x915 = x914 + Pic_xx15
        x916 = x915 + Pic_xx16

        ' When Wind_load_set_Flag is set, the spacer before the negative-pressure group is
        ' removed, and x912 to x916 all collapse onto x911. The corner group then takes no width,
        ' and every rule that ends at x916 stops at x911. The corner values (index 2) are not
        ' drawn in this case.
        If WelbeRa.Wind_load_set_Flag Then
            x908 = x907
            ' With the flag set, the edges become x909 = 322, x910 = 360.4 and x911 = 389.2.
            ' Siji_No = 7 gives the same values, since its spacers are already 0.
            x909 = x908 + Pic_xx09
            x910 = x909 + Pic_xx10
            x911 = x910 + Pic_xx11
            x912 = x911
            x913 = x912
            x914 = x913
            x915 = x914
            x916 = x915
        End If

        ' # and 階数 or 層 span all three bands. This table has no height-above-ground or area
        ' column, so 幅 and 高さ are its only size columns.
        e.Graphics.DrawString("＃", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x900 + x901) / 2, (y_Xi_setsu_ + y_setsu73) / 2, stringFormat1)
        If WelbeRa.Wind_load_set_Flag = False Then
            e.Graphics.DrawString("階数", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x901 + x902) / 2, (y_Xi_setsu_ + y_setsu73) / 2, stringFormat1)
        Else
            e.Graphics.DrawString("層", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x901 + x902) / 2, (y_Xi_setsu_ + y_setsu73) / 2, stringFormat1)
        End If
        e.Graphics.DrawString("ガラス寸法", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x902 + x904) / 2, (y_Xi_setsu_ + y_setsu71) / 2, stringFormat1)
        e.Graphics.DrawString("幅", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x902 + x903) / 2, (y_setsu71 + y_setsu72) / 2, stringFormat1)
        e.Graphics.DrawString("高さ", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x903 + x904) / 2, (y_setsu71 + y_setsu72) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x902 + x903) / 2, (y_setsu72 + y_setsu73) / 2, stringFormat1)
        e.Graphics.DrawString("[mm]", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x903 + x904) / 2, (y_setsu72 + y_setsu73) / 2, stringFormat1)

        If WelbeRa.Wind_load_set_Flag = False Then
            ' The 正圧 title is centred across x904 to x908, which includes the spacer column after
            ' 判定.
            e.Graphics.DrawString("正圧", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x904 + x908) / 2, (y_Xi_setsu_ + y_setsu71) / 2, stringFormat1)
            ' The 判定 column has a label in the second band but no unit in the third.
            e.Graphics.DrawString("設計荷重", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x904 + x905) / 2, (y_setsu71 + y_setsu72) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x905 + x906) / 2, (y_setsu71 + y_setsu72) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x906 + x907) / 2, (y_setsu71 + y_setsu72) / 2, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x904 + x905) / 2, (y_setsu72 + y_setsu73) / 2, stringFormat1)
            ' "[N/m  ]" is wider than "[m  ]", so the "2" is shifted by three times the usual
            ' offset, 7.68, to land after the m.
            e.Graphics.DrawString("2", New Font(BaseFontName, tategaki_small), Brushes.Black, (x904 + x905) / 2 + 3 * tategaki_small_sagaku_x, (y_setsu72 + y_setsu73) / 2 + tategaki_small_sagaku_y, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x905 + x906) / 2, (y_setsu72 + y_setsu73) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(BaseFontName, tategaki_small), Brushes.Black, (x905 + x906) / 2 + 3 * tategaki_small_sagaku_x, (y_setsu72 + y_setsu73) / 2 + tategaki_small_sagaku_y, stringFormat1)
            ' 負圧（一般部） is centred across x908–x912, which also takes in the spacer after its 判定.
            e.Graphics.DrawString("負圧（一般部）", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x908 + x912) / 2, (y_Xi_setsu_ + y_setsu71) / 2, stringFormat1)
            e.Graphics.DrawString("設計荷重", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x908 + x909) / 2, (y_setsu71 + y_setsu72) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x909 + x910) / 2, (y_setsu71 + y_setsu72) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x910 + x911) / 2, (y_setsu71 + y_setsu72) / 2, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x908 + x909) / 2, (y_setsu72 + y_setsu73) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(BaseFontName, tategaki_small), Brushes.Black, (x908 + x909) / 2 + 3 * tategaki_small_sagaku_x, (y_setsu72 + y_setsu73) / 2 + tategaki_small_sagaku_y, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x909 + x910) / 2, (y_setsu72 + y_setsu73) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(BaseFontName, tategaki_small), Brushes.Black, (x909 + x910) / 2 + 3 * tategaki_small_sagaku_x, (y_setsu72 + y_setsu73) / 2 + tategaki_small_sagaku_y, stringFormat1)
            ' 負圧（隅角部） is centred across x912–x916. With default widths its three columns centre at
            ' 472.4, 510.8 and 544.4.
            e.Graphics.DrawString("負圧（隅角部）", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x912 + x916) / 2, (y_Xi_setsu_ + y_setsu71) / 2, stringFormat1)
            e.Graphics.DrawString("設計荷重", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x912 + x913) / 2, (y_setsu71 + y_setsu72) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x913 + x914) / 2, (y_setsu71 + y_setsu72) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x914 + x915) / 2, (y_setsu71 + y_setsu72) / 2, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x912 + x913) / 2, (y_setsu72 + y_setsu73) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(BaseFontName, tategaki_small), Brushes.Black, (x912 + x913) / 2 + 3 * tategaki_small_sagaku_x, (y_setsu72 + y_setsu73) / 2 + tategaki_small_sagaku_y, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x913 + x914) / 2, (y_setsu72 + y_setsu73) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(BaseFontName, tategaki_small), Brushes.Black, (x913 + x914) / 2 + 3 * tategaki_small_sagaku_x, (y_setsu72 + y_setsu73) / 2 + tategaki_small_sagaku_y, stringFormat1)
        Else
            ' With the flag set, the header has only two groups: 正圧 over x904–x907 and 負圧 over
            ' x908–x911, where x908 equals x907.
            e.Graphics.DrawString("正圧", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x904 + x907) / 2, (y_Xi_setsu_ + y_setsu71) / 2, stringFormat1)
            e.Graphics.DrawString("設計荷重", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x904 + x905) / 2, (y_setsu71 + y_setsu72) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x905 + x906) / 2, (y_setsu71 + y_setsu72) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x906 + x907) / 2, (y_setsu71 + y_setsu72) / 2, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x904 + x905) / 2, (y_setsu72 + y_setsu73) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(BaseFontName, tategaki_small), Brushes.Black, (x904 + x905) / 2 + 3 * tategaki_small_sagaku_x, (y_setsu72 + y_setsu73) / 2 + tategaki_small_sagaku_y, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x905 + x906) / 2, (y_setsu72 + y_setsu73) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(BaseFontName, tategaki_small), Brushes.Black, (x905 + x906) / 2 + 3 * tategaki_small_sagaku_x, (y_setsu72 + y_setsu73) / 2 + tategaki_small_sagaku_y, stringFormat1)
            e.Graphics.DrawString("負圧", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x908 + x911) / 2, (y_Xi_setsu_ + y_setsu71) / 2, stringFormat1)
            e.Graphics.DrawString("設計荷重", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x908 + x909) / 2, (y_setsu71 + y_setsu72) / 2, stringFormat1)
            e.Graphics.DrawString("許容荷重", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x909 + x910) / 2, (y_setsu71 + y_setsu72) / 2, stringFormat1)
            e.Graphics.DrawString("判定", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x910 + x911) / 2, (y_setsu71 + y_setsu72) / 2, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x908 + x909) / 2, (y_setsu72 + y_setsu73) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(BaseFontName, tategaki_small), Brushes.Black, (x908 + x909) / 2 + 3 * tategaki_small_sagaku_x, (y_setsu72 + y_setsu73) / 2 + tategaki_small_sagaku_y, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(BaseFontName, BaseFontSize), Brushes.Black, (x909 + x910) / 2, (y_setsu72 + y_setsu73) / 2, stringFormat1)
            e.Graphics.DrawString("2", New Font(BaseFontName, tategaki_small), Brushes.Black, (x909 + x910) / 2 + 3 * tategaki_small_sagaku_x, (y_setsu72 + y_setsu73) / 2 + tategaki_small_sagaku_y, stringFormat1)
        End If

        ' The three header rules start at x901, which leaves the # column open. They end at x916,
        ' which equals x911 when the flag is set.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x901, y_Xi_setsu_, x916, y_Xi_setsu_)
        ' y_setsu71 starts at x902, so the # and 階数 cells span all three bands.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x902, y_setsu71, x916, y_setsu71)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x901, y_setsu73, x916, y_setsu73)

        ' The load table lists the same rows ns to ne as the glass table, so both show matching
        ' row numbers on each page.
        For n As Integer = ns To ne

            nnn = n - ns + 1

            ' The row pitch here is y_Xi_setsu2 = 25.6. The glass table uses 32, because its cells
            ' hold three text lines.
            e.Graphics.DrawString(CStr(n), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x900 + x901) / 2, (y_setsu73 + (nnn - 1) * y_Xi_setsu2 + y_setsu73 + nnn * y_Xi_setsu2) / 2, stringFormat1)
            e.Graphics.DrawString(CStr(WelbeRa.dispW_kaisuu(n)), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x901 + x902) / 2, (y_setsu73 + (nnn - 1) * y_Xi_setsu2 + y_setsu73 + nnn * y_Xi_setsu2) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(n, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x902 + x903) / 2, (y_setsu73 + (nnn - 1) * y_Xi_setsu2 + y_setsu73 + nnn * y_Xi_setsu2) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_K_G_size(n, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x903 + x904) / 2, (y_setsu73 + (nnn - 1) * y_Xi_setsu2 + y_setsu73 + nnn * y_Xi_setsu2) / 2, stringFormat1)
            ' The second index 0, 1 and 2 of dispW_Sekkei_Fuuatsu, dispW_KyoyoKajyu_wall and
            ' dispW_AvailJudge_wall matches the 正圧, 負圧（一般部） and 負圧（隅角部） header groups in that
            ' order.
            e.Graphics.DrawString(CStr(WelbeRa.dispW_Sekkei_Fuuatsu(n, 0)), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x904 + x905) / 2, (y_setsu73 + (nnn - 1) * y_Xi_setsu2 + y_setsu73 + nnn * y_Xi_setsu2) / 2, stringFormat1)
            e.Graphics.DrawString(CStr(WelbeRa.dispW_KyoyoKajyu_wall(n, 0)), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x905 + x906) / 2, (y_setsu73 + (nnn - 1) * y_Xi_setsu2 + y_setsu73 + nnn * y_Xi_setsu2) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_AvailJudge_wall(n, 0), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x906 + x907) / 2, (y_setsu73 + (nnn - 1) * y_Xi_setsu2 + y_setsu73 + nnn * y_Xi_setsu2) / 2, stringFormat1)
            ' Index 1 is drawn whether or not the flag is set, since x908 to x911 keep their width
            ' in both layouts.
            e.Graphics.DrawString(CStr(WelbeRa.dispW_Sekkei_Fuuatsu(n, 1)), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x908 + x909) / 2, (y_setsu73 + (nnn - 1) * y_Xi_setsu2 + y_setsu73 + nnn * y_Xi_setsu2) / 2, stringFormat1)
            e.Graphics.DrawString(CStr(WelbeRa.dispW_KyoyoKajyu_wall(n, 1)), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x909 + x910) / 2, (y_setsu73 + (nnn - 1) * y_Xi_setsu2 + y_setsu73 + nnn * y_Xi_setsu2) / 2, stringFormat1)
            e.Graphics.DrawString(WelbeRa.dispW_AvailJudge_wall(n, 1), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x910 + x911) / 2, (y_setsu73 + (nnn - 1) * y_Xi_setsu2 + y_setsu73 + nnn * y_Xi_setsu2) / 2, stringFormat1)

            ' With the flag set, x912 to x915 all equal x911, so the corner cells would have no
            ' width, and their values are skipped.
            If WelbeRa.Wind_load_set_Flag = False Then
                e.Graphics.DrawString(CStr(WelbeRa.dispW_Sekkei_Fuuatsu(n, 2)), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x912 + x913) / 2, (y_setsu73 + (nnn - 1) * y_Xi_setsu2 + y_setsu73 + nnn * y_Xi_setsu2) / 2, stringFormat1)
                e.Graphics.DrawString(CStr(WelbeRa.dispW_KyoyoKajyu_wall(n, 2)), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x913 + x914) / 2, (y_setsu73 + (nnn - 1) * y_Xi_setsu2 + y_setsu73 + nnn * y_Xi_setsu2) / 2, stringFormat1)
                e.Graphics.DrawString(WelbeRa.dispW_AvailJudge_wall(n, 2), New Font(BaseFontName, BaseFontSize), Brushes.Black, (x914 + x915) / 2, (y_setsu73 + (nnn - 1) * y_Xi_setsu2 + y_setsu73 + nnn * y_Xi_setsu2) / 2, stringFormat1)
            End If
            ' Each row's rule runs from x901 to x916, the same span as the header rules.
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x901, y_setsu73 + nnn * y_Xi_setsu2, x916, y_setsu73 + nnn * y_Xi_setsu2)

            ' This is the bottom of the load table; the notes block on page 1 starts Sai_y = 12.8
            ' below it.
            y_Xi_setsu_end = y_setsu73 + nnn * y_Xi_setsu2
        Next

        ' The rules at x903, x905 to x907, x909 to x911 and x913 to x915 start at y_setsu71, so
        ' the group titles above them stay undivided.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x901, y_Xi_setsu_, x901, y_Xi_setsu_end)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x902, y_Xi_setsu_, x902, y_Xi_setsu_end)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x903, y_setsu71, x903, y_Xi_setsu_end)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x904, y_Xi_setsu_, x904, y_Xi_setsu_end)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x905, y_setsu71, x905, y_Xi_setsu_end)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x906, y_setsu71, x906, y_Xi_setsu_end)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x907, y_setsu71, x907, y_Xi_setsu_end)
        ' x904, x908, x912 and x916 run the full height as group borders. The spacer between x907
        ' and x908 is ruled on both sides but holds no text.
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x908, y_Xi_setsu_, x908, y_Xi_setsu_end)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x909, y_setsu71, x909, y_Xi_setsu_end)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x910, y_setsu71, x910, y_Xi_setsu_end)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x911, y_setsu71, x911, y_Xi_setsu_end)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x912, y_Xi_setsu_, x912, y_Xi_setsu_end)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x913, y_setsu71, x913, y_Xi_setsu_end)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x914, y_setsu71, x914, y_Xi_setsu_end)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x915, y_setsu71, x915, y_Xi_setsu_end)
        e.Graphics.DrawLine(New Pen(Color.Black, 0.5), x916, y_Xi_setsu_, x916, y_Xi_setsu_end)

        ' Images appear only on page 1. The three images are read from picture boxes on
        ' Result_image, so each must hold an image when the page prints, because
        ' Graphics.DrawImage throws ArgumentNullException when given Nothing.
        If Page = 1 Then
            ' The images go right of whichever ends further right, x18 or x916, plus x_pic = 12.8.
            ' With Siji_No = 0 and the flag clear, x18 = 613.2 and x916 = 590.8, so the images
            ' start at 626.0.
            Dim Siji_setsu As Single = x18

            ' Other cases: any Siji_No other than 0 and 3 to 7, with the flag clear, gives x18 =
            ' 530 and x916 = 590.8, so 590.8 is used. Siji_No = 7 gives x18 = 530 and x916 =
            ' 494.8, so 530. Siji_No = 0 with the flag set gives x18 = 574.8 and x916 = 389.2, so
            ' 574.8.
            If Siji_setsu < x916 Then Siji_setsu = x916
            Dim PicImage5, PicImage4 As System.Drawing.Image
            ' Only Siji_No = 0 draws the TLG image. It is placed 12.8 right of x13, level with the
            ' top of the header block.
            If WelbeRa.Siji_No = 0 Then
                Dim PicImage6 As System.Drawing.Image = Result_image.TLGPictureBox.Image
                ' By default its box spans 95 × 95 at x = 498, from y = 57.8 to 152.8. It ends
                ' above y_matome = 198.6, so it does not reach the glass table.
                e.Graphics.DrawImage(PicImage6, x13 + x_pic, y_str_wall_list, TLG_PicBox_W, TLG_PicBox_H)
            End If

            PicImage5 = Result_image.WallPictureBox.Image
            ' The wall image shares the TLG image's top, y_str_wall_list, and by default runs from
            ' x = 626 to 760.
            e.Graphics.DrawImage(PicImage5, Siji_setsu + x_pic, y_str_wall_list, pie_W, pie_H)

            PicImage4 = Result_image.GlassAbbrWPictureBox.Image
            ' The abbreviation image lines up with the top of the glass table (y_Xi), under the
            ' wall image.
            e.Graphics.DrawImage(PicImage4, Siji_setsu + x_pic, y_Xi, a_PicBox_W, a_PicBox_H)
        End If

        If Page = 1 Then
            ' Notes stack at SS = 12.8 per line. Headings sit at x_memo and note text sits 44.8
            ' further right, so each heading shares its line with the first note under it.
            Dim y_memo As Single = Sai_y + y_Xi_setsu_end
            Dim x_memo As Single = PicBox_X + Sai_x
            Dim Memo_No As Integer = 0

            ' The notes print fixed entries of WelbeRa.Notes: 2, 6, 9 and 10 under 計算方法, 14 under
            ' 表の見方, and 18 and 19 under ご注意. With a ten-row page 1 they start at 877 + 12.8 =
            ' 889.8, and the seventh line sits at 889.8 + 6 × 12.8 = 966.6.
            e.Graphics.DrawString("計算方法", New Font(BaseFontName, QuiteSmallFontSize), Brushes.Black, x_memo, y_memo + Memo_No * SS)
            e.Graphics.DrawString(WelbeRa.Notes(2), New Font(BaseFontName, QuiteSmallFontSize), Brushes.Black, x_memo + x_memo_sagaku, y_memo + Memo_No * SS)
            Memo_No = Memo_No + 1
            e.Graphics.DrawString(WelbeRa.Notes(6), New Font(BaseFontName, QuiteSmallFontSize), Brushes.Black, x_memo + x_memo_sagaku, y_memo + Memo_No * SS)
            Memo_No = Memo_No + 1
            e.Graphics.DrawString(WelbeRa.Notes(9), New Font(BaseFontName, QuiteSmallFontSize), Brushes.Black, x_memo + x_memo_sagaku, y_memo + Memo_No * SS)
            Memo_No = Memo_No + 1
            e.Graphics.DrawString(WelbeRa.Notes(10), New Font(BaseFontName, QuiteSmallFontSize), Brushes.Black, x_memo + x_memo_sagaku, y_memo + Memo_No * SS)
            Memo_No = Memo_No + 1
            ' Memo_No is 4 here, so 表の見方 shares the fifth line with Notes(14).
            e.Graphics.DrawString("表の見方", New Font(BaseFontName, QuiteSmallFontSize), Brushes.Black, x_memo, y_memo + Memo_No * SS)
            e.Graphics.DrawString(WelbeRa.Notes(14), New Font(BaseFontName, QuiteSmallFontSize), Brushes.Black, x_memo + x_memo_sagaku, y_memo + Memo_No * SS)

            Memo_No = Memo_No + 1
            ' ご注意 takes the sixth line with Notes(18), and Notes(19) follows on the seventh.
            e.Graphics.DrawString("ご注意", New Font(BaseFontName, QuiteSmallFontSize), Brushes.Black, x_memo, y_memo + Memo_No * SS)
            e.Graphics.DrawString(WelbeRa.Notes(18), New Font(BaseFontName, QuiteSmallFontSize), Brushes.Black, x_memo + x_memo_sagaku, y_memo + Memo_No * SS)
            Memo_No = Memo_No + 1
            e.Graphics.DrawString(WelbeRa.Notes(19), New Font(BaseFontName, QuiteSmallFontSize), Brushes.Black, x_memo + x_memo_sagaku, y_memo + Memo_No * SS)
            Memo_No = Memo_No + 1
        End If

        ' On the last page Page is set to 0, so the increment below leaves it at 1 for the next
        ' job. Moving the increment above this test would make the comparison with np one page
        ' off.
        If Page < np Then
            ' Setting HasMorePages makes the PrintDocument raise PrintPage again for the next
            ' page. The static counter, advanced below, tells that call which rows to draw.
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            Page = 0
        End If
        Page = Page + 1

        ' Release the fonts and pens created while drawing this page.
        GC.Collect()
        ' WaitForPendingFinalizers blocks until the finalizers queued by that collection have run,
        ' so the next page starts only after they finish.
        GC.WaitForPendingFinalizers()

    End Sub

End Class
