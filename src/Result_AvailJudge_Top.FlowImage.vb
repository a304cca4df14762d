' Draws a four-step flow banner into a bitmap and shows it in FlowPictureBox. Set_Flow_Image fixes
' the box at 1069×36 and splits the width into quarters. It fills and outlines three light-cyan
' arrow segments and a light-blue final segment, then centers a label in each. The drawing objects
' are disposed before the bitmap is handed to the picture box, which keeps it as its Image.
Partial Public Class Result_AvailJudge_Top
    Inherits Form

#Region " フロー "

    ''' <summary>
    ''' フロー PictureBox 内画像設定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Set_Flow_Image()

        '■Bitmapの作成
        Dim Flow_bmp As New Bitmap(FlowPictureBox.Width, FlowPictureBox.Height)

        'BitmapからGraphicsクラスを作成する
        Dim g As Graphics = Graphics.FromImage(Flow_bmp)


        'StringFormatオブジェクトの作成
        Dim sf As New StringFormat
        ' Both alignments are centered, so each DrawString point below is the middle of its label,
        ' not its top-left corner.
        sf.Alignment = StringAlignment.Center       '文字列を中央
        sf.LineAlignment = StringAlignment.Center

        '作図する
        '■Fontオブジェクトの作成
        '  フォントの指定はPointで行っています
        Dim fontpoint As Single = 12
        Dim FontName As String = "MS UI Gothic"

        ' Every coordinate below derives from these two values; changing them rescales all four
        ' segments and their label positions together.
        Dim w_pic As Single = 1069  'セクション幅
        Dim h_pic As Single = 36    'セクション高さ
        FlowPictureBox.Size = New System.Drawing.Size(CInt(w_pic), CInt(h_pic))

        Dim y0 As Single, y1 As Single
        Dim x0 As Single, x1 As Single
        Dim x2 As Single, x3 As Single
        Dim x4 As Single, x5 As Single
        Dim x6 As Single, x7 As Single

        '座標計算
        x0 = w_pic / 4 * 0 - (h_pic / 4)
        ' Each quarter boundary gets a pair of points 9 px either side (h_pic / 4 = 9). With w_pic
        ' / 4 = 267.25, x2 = 258.25 and x3 = 276.25, so each arrow tip sticks out 18 px past its
        ' base.
        x1 = w_pic / 4 * 0 + (h_pic / 4)
        x2 = w_pic / 4 * 1 - (h_pic / 4)
        x3 = w_pic / 4 * 1 + (h_pic / 4)
        x4 = w_pic / 4 * 2 - (h_pic / 4)
        x5 = w_pic / 4 * 2 + (h_pic / 4)
        x6 = w_pic / 4 * 3 - (h_pic / 4)
        x7 = w_pic / 4 * 3 + (h_pic / 4)

        ' y1 is 35, not 36, so the bottom outline falls on the last pixel row instead of outside
        ' the image.
        y0 = 0
        y1 = h_pic - 1

        ' The three process steps share light cyan, and the final result step is set apart in
        ' light blue.
        Dim cyanBrush As New SolidBrush(Color.LightCyan)
        Dim blueBrush As New SolidBrush(Color.LightBlue)
        Dim blackPen As New Pen(Color.Black)
        Dim labelFont As New Font(FontName, fontpoint)

        'グラフ描画
        g.FillPolygon(cyanBrush, New Point() {New Point(0, 0), _
                                                            New Point(x2, 0), _
                                                            New Point(x3, h_pic / 2), _
                                                            New Point(x2, y1), _
                                                            New Point(0, y1)})
        ' Outlining after filling keeps the black edge on top of the fill; the first segment is a
        ' pentagon with a flat left side at x = 0 and a point at x3.
        g.DrawPolygon(blackPen, New Point() {New Point(0, 0), _
                                                   New Point(x2, 0), _
                                                   New Point(x3, h_pic / 2), _
                                                   New Point(x2, y1), _
                                                   New Point(0, y1)})
        ' The middle segments are hexagons whose left side notches in to x3 at half height. This
        ' matches the previous arrow's tip, so neighbors interlock without a gap. Single values
        ' are rounded to whole pixels when passed to Point.
        g.FillPolygon(cyanBrush, New Point() {New Point(x2, 0), _
                                                        New Point(x4, 0), _
                                                        New Point(x5, h_pic / 2), _
                                                        New Point(x4, y1), _
                                                        New Point(x2, y1), _
                                                        New Point(x3, h_pic / 2)})

        g.DrawPolygon(blackPen, New Point() {New Point(x2, 0), _
                                               New Point(x4, 0), _
                                               New Point(x5, h_pic / 2), _
                                               New Point(x4, y1), _
                                               New Point(x2, y1), _
                                               New Point(x3, h_pic / 2)})
        g.FillPolygon(cyanBrush, New Point() {New Point(x4, 0), _
                                                        New Point(x6, 0), _
                                                        New Point(x7, h_pic / 2), _
                                                        New Point(x6, y1), _
                                                        New Point(x4, y1), _
                                                        New Point(x5, h_pic / 2)})

        g.DrawPolygon(blackPen, New Point() {New Point(x4, 0), _
                                               New Point(x6, 0), _
                                               New Point(x7, h_pic / 2), _
                                               New Point(x6, y1), _
                                               New Point(x4, y1), _
                                               New Point(x5, h_pic / 2)})

        ' The fill runs to w_pic so the last segment reaches the right edge; its left side is
        ' notched at x7 like the others.
        g.FillPolygon(blueBrush, New Point() {New Point(x6, 0), _
                                                        New Point(w_pic, 0), _
                                                        New Point(w_pic, y1), _
                                                        New Point(x6, y1), _
                                                        New Point(x7, h_pic / 2)})

        ' The outline uses w_pic - 1 (1068) because column 1069 lies outside the bitmap, so a line
        ' there would not show.
        g.DrawPolygon(blackPen, New Point() {New Point(x6, 0), _
                                               New Point(w_pic - 1, 0), _
                                               New Point(w_pic - 1, y1), _
                                               New Point(x6, y1), _
                                               New Point(x7, h_pic / 2)})

        ' Labels sit midway between a segment's notch and tip, e.g. (9 + 276.25) / 2 ≈ 142.6
        ' across and 17.5 down. The first label appends the OptSelected_Name entry for
        ' OptSelected_No in parentheses.
        g.DrawString("検討部位" & "(" & WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No) & ")", labelFont, Brushes.Gray, (x1 + x3) / 2, (y0 + y1) / 2, sf)
        g.DrawString("設計風圧力", labelFont, Brushes.Gray, (x3 + x5) / 2, (y0 + y1) / 2, sf)
        g.DrawString("許容風圧力・許容応力", labelFont, Brushes.Gray, (x5 + x7) / 2, (y0 + y1) / 2, sf)
        ' Only the result label is drawn in black; the step labels are gray.
        g.DrawString("結果", labelFont, Brushes.Black, (x7 + w_pic) / 2, (y0 + y1) / 2, sf)

        'リソースを解放する
        labelFont.Dispose()
        ' Every GDI+ object created above is released here. Flow_bmp is not disposed, because the
        ' picture box goes on displaying it.
        sf.Dispose()
        blackPen.Dispose()
        blueBrush.Dispose()
        cyanBrush.Dispose()
        g.Dispose()

        'FlowPictureBoxに表示する
        FlowPictureBox.Image = Flow_bmp

    End Sub

#End Region

End Class
