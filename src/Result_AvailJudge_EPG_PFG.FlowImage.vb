' Draws a four-step flowchart banner as a bitmap and shows it in FlowPictureBox. The first three
' steps are light cyan arrows and the last is a light blue box. Each arrow's tip fits into the
' notch of the next shape. All x positions come from splitting the fixed width into quarters,
' offset by a quarter of the height on each side. The first label names the currently selected
' option, and only the final "結果" label is drawn in black.
Partial Public Class Result_AvailJudge_EPG_PFG
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------------------------------------------------------
    'フローチャート作成（Drawingオブジェクトを作成し、PictureBoxに描画）
    '---------------------------------------------------------------------------------------------------
    Private Sub Set_Flow_Image()
        'Drawingオブジェクトの作成
        Dim canvas As New Bitmap(FlowPictureBox.Width, FlowPictureBox.Height)
        Dim g As Graphics = Graphics.FromImage(canvas)

        '文字描画用フォーマット
        Dim format As New StringFormat()
        ' Horizontal and vertical centering make each DrawString call below center its text on the
        ' given point rather than start the text there.
        format.Alignment = StringAlignment.Center
        format.LineAlignment = StringAlignment.Center

        '寸法指定
        Dim Flow_Width As Single = 1069
        ' These fixed sizes drive every coordinate below: a quarter of the width is 267.25 and a
        ' quarter of the height is 9.
        Dim Flow_Height As Single = 36

        '文字サイズ指定
        Dim FontSize As Single = 12
        Dim FontName As String = "MS UI Gothic"

        '画像幅設定
        FlowPictureBox.Size = New Size(Flow_Width, Flow_Height)

        '図形作成時の座標計算
        '１番目 作成座標開始Ｘ・作成座標終了Ｘ
        Dim x0_s1t As Single = Flow_Width / 4 * 0 - Flow_Height / 4
        ' With the sizes above, x0 is -9/9, x1 is 258.25/276.25, x2 is 525.5/543.5 and x3 is
        ' 792.75/810.75. The *_s1t value is where an arrow's straight edge ends, and the *_e1t
        ' value is its tip and the next shape's notch. These Singles are rounded to whole pixels
        ' when passed to Point.
        Dim x0_e1t As Single = Flow_Width / 4 * 0 + Flow_Height / 4
        '２番目 作成座標開始Ｘ・作成座標終了Ｘ
        Dim x1_s1t As Single = Flow_Width / 4 * 1 - Flow_Height / 4
        Dim x1_e1t As Single = Flow_Width / 4 * 1 + Flow_Height / 4
        '３番目 作成座標開始Ｘ・作成座標終了Ｘ
        Dim x2_s1t As Single = Flow_Width / 4 * 2 - Flow_Height / 4
        Dim x2_e1t As Single = Flow_Width / 4 * 2 + Flow_Height / 4
        '４番目 作成座標開始Ｘ・作成座標終了Ｘ
        Dim x3_s1t As Single = Flow_Width / 4 * 3 - Flow_Height / 4
        ' x4_e is height minus 1, so the bottom outline falls on the last pixel row, 35, rather
        ' than outside the bitmap.
        Dim x3_e1t As Single = Flow_Width / 4 * 3 + Flow_Height / 4
        '下端座標Ｙ
        Dim x4_e As Single = Flow_Height - 1

        Dim cyanBrush As New SolidBrush(Color.LightCyan)
        Dim blueBrush As New SolidBrush(Color.LightBlue)
        Dim blackPen As New Pen(Color.Black)
        Dim flowFont As New Font(FontName, FontSize)

        'フローチャート１番目図形作成（水色塗つぶし）
        g.FillPolygon(cyanBrush, _
                         New Point() {New Point(0, 0), New Point(x1_s1t, 0), New Point(x1_e1t, _
                          Flow_Height / 2), New Point(x1_s1t, x4_e), New Point(0, x4_e)})
        '外枠（黒）
        g.DrawPolygon(blackPen, _
                         New Point() {New Point(0, 0), New Point(x1_s1t, 0), New Point(x1_e1t, _
                          Flow_Height / 2), New Point(x1_s1t, x4_e), New Point(0, x4_e)})

        'フローチャート２番目図形作成（水色塗つぶし）
        g.FillPolygon(cyanBrush, _
                                            New Point() {New Point(x1_s1t, 0), New Point(x2_s1t, 0), _
                                            New Point(x2_e1t, Flow_Height / 2), New Point(x2_s1t, x4_e), _
                                            New Point(x1_s1t, x4_e), New Point(x1_e1t, Flow_Height / 2)})
        '外枠（黒）
        g.DrawPolygon(blackPen, _
                                            New Point() {New Point(x1_s1t, 0), New Point(x2_s1t, 0), _
                                            New Point(x2_e1t, Flow_Height / 2), New Point(x2_s1t, x4_e), _
                                            New Point(x1_s1t, x4_e), New Point(x1_e1t, Flow_Height / 2)})

        'フローチャート３番目図形作成（水色塗つぶし）
        g.FillPolygon(cyanBrush, _
                                           New Point() {New Point(x2_s1t, 0), New Point(x3_s1t, 0), _
                                           New Point(x3_e1t, Flow_Height / 2), New Point(x3_s1t, x4_e), _
                                           New Point(x2_s1t, x4_e), New Point(x2_e1t, Flow_Height / 2)})
        '外枠（黒）
        g.DrawPolygon(blackPen, _
                                           New Point() {New Point(x2_s1t, 0), New Point(x3_s1t, 0), _
                                           New Point(x3_e1t, Flow_Height / 2), New Point(x3_s1t, x4_e), _
                                           New Point(x2_s1t, x4_e), New Point(x2_e1t, Flow_Height / 2)})

        '４番目
        g.FillPolygon(blueBrush, _
                    New Point() {New Point(x3_s1t, 0), New Point(Flow_Width, 0), _
                    New Point(Flow_Width, x4_e), New Point(x3_s1t, x4_e), _
                    New Point(x3_e1t, Flow_Height / 2)})
        '外枠（黒）
        g.DrawPolygon(blackPen, _
             New Point() {New Point(x3_s1t, 0), New Point(Flow_Width - 1, 0), _
             New Point(Flow_Width - 1, x4_e), New Point(x3_s1t, x4_e), _
             New Point(x3_e1t, Flow_Height / 2)})

        'フローチャート文字表記（検討部位）
        g.DrawString("検討部位(" & WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No) & ")", flowFont, Brushes.Gray, (x0_e1t + x1_e1t) / 2, (0 + x4_e) / 2, format)
        'フローチャート文字表記（設計風圧力）
        g.DrawString("設計風圧力", flowFont, Brushes.Gray, (x1_e1t + x2_e1t) / 2, (0 + x4_e) / 2, format)
        'フローチャート文字表記（許容風圧力・許容応力）
        g.DrawString("許容風圧力・許容応力", flowFont, Brushes.Gray, (x2_e1t + x3_e1t) / 2, (0 + x4_e) / 2, format)
        'フローチャート文字表記（結果）
        g.DrawString("結果", flowFont, Brushes.Black, (x3_e1t + Flow_Width) / 2, (0 + x4_e) / 2, format)

        'リソース解放
        cyanBrush.Dispose()
        ' The text labels are centered at y = 17.5, halfway between the top and bottom edges. Each
        ' label's x is the midpoint between the tips around its shape. For example, the first is
        ' (9 + 276.25) / 2 ≈ 142.6 and the last is (810.75 + 1069) / 2 ≈ 939.9.
        blueBrush.Dispose()
        blackPen.Dispose()
        flowFont.Dispose()
        ' The Graphics object is released before the bitmap is handed over, so all drawing is
        ' finished. The canvas itself is not disposed here because it becomes the PictureBox
        ' image.
        g.Dispose()
        FlowPictureBox.Image = canvas

    End Sub

End Class
