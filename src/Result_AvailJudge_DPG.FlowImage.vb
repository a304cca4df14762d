' Draws a four-step horizontal flow banner into a bitmap and shows it in FlowPictureBox.
' Set_Flow_Image places four chevron-shaped segments at evenly spaced x positions, and each
' segment's notch matches the previous segment's point so they interlock. It fills and outlines
' each segment, centers a label in it, frees its GDI+ objects, and only then gives the finished
' bitmap to the picture box. The first three steps are light cyan with gray text, and the last
' step is light blue with black text.
Partial Public Class Result_AvailJudge_DPG
    Inherits System.Windows.Forms.Form

    'フロー図作成
    Private Sub Set_Flow_Image()
        'ビットマップの作成
        Dim canvas_bmp As New Bitmap(FlowPictureBox.Width, FlowPictureBox.Height)

        'ImageオブジェクトのGraphicsオブジェクトを作成する
        Dim gra As Graphics = Graphics.FromImage(canvas_bmp)

        '文字列を描画するときの基準位置と文字列の方向を指定するオブジェクト
        Dim sf As New StringFormat
        ' Centering on both axes lets each DrawString call pass a segment's midpoint instead of
        ' its top-left corner.
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center

        ' The width and height are fixed pixel sizes, and the picture box is resized to them
        ' below.
        Dim Flow_W As Single = 1069
        Dim Flow_H As Single = 36
        Dim Font_Size As Single = 12
        Dim Font_Name As String = "MS UI Gothic"
        Dim cyanBrush As New SolidBrush(Color.LightCyan)
        Dim blueBrush As New SolidBrush(Color.LightBlue)
        Dim blackPen As New Pen(Color.Black)
        Dim labelFont As New Font(Font_Name, Font_Size)

        'フロー図サイズ設定
        FlowPictureBox.Size = New Size(CInt(Flow_W), CInt(Flow_H))

        '四角形作成用座標設定
        Dim Rect1_x1 As Single = (Flow_W / 4) * 0 - Flow_H / 4
        ' Each segment is a quarter of the width, so boundaries fall at multiples of 267.25 and
        ' spread 9 (Flow_H/4) on either side. For example, Rect2 gives 258.25 and 276.25, which
        ' CInt rounds to 258 and 276.
        Dim Rect1_x2 As Single = (Flow_W / 4) * 0 + Flow_H / 4
        Dim Rect2_x1 As Single = (Flow_W / 4) * 1 - Flow_H / 4
        Dim Rect2_x2 As Single = (Flow_W / 4) * 1 + Flow_H / 4
        Dim Rect3_x1 As Single = (Flow_W / 4) * 2 - Flow_H / 4
        Dim Rect3_x2 As Single = (Flow_W / 4) * 2 + Flow_H / 4
        Dim Rect4_x1 As Single = (Flow_W / 4) * 3 - Flow_H / 4
        Dim Rect4_x2 As Single = (Flow_W / 4) * 3 + Flow_H / 4
        ' This is 35 rather than 36, so the bottom outline stays inside the bitmap; likewise the
        ' result outline below uses Flow_W - 1 = 1068.
        Dim Rect_Y2 As Single = Flow_H - 1


        '四角形作成
        '検討部位
        gra.FillPolygon(cyanBrush, New Point() {New Point(0, 0), New Point(CInt(Rect2_x1), 0), New Point(CInt(Rect2_x2), CInt(Flow_H / 2)), New Point(CInt(Rect2_x1), CInt(Rect_Y2)), New Point(0, CInt(Rect_Y2))})
        ' The first segment has a flat left edge at x 0 and its point at Rect2_x2, y 18.
        gra.DrawPolygon(blackPen, New Point() {New Point(0, 0), New Point(CInt(Rect2_x1), 0), New Point(CInt(Rect2_x2), CInt(Flow_H / 2)), New Point(CInt(Rect2_x1), CInt(Rect_Y2)), New Point(0, CInt(Rect_Y2))})
        '設計風圧力
        gra.FillPolygon(cyanBrush, New Point() {New Point(CInt(Rect2_x1), 0), New Point(CInt(Rect3_x1), 0), New Point(CInt(Rect3_x2), CInt(Flow_H / 2)), New Point(CInt(Rect3_x1), CInt(Rect_Y2)), New Point(CInt(Rect2_x1), CInt(Rect_Y2)), New Point(CInt(Rect2_x2), CInt(Flow_H / 2))})
        ' The middle segments add a sixth vertex at the previous segment's point, which cuts the
        ' notch into their left side.
        gra.DrawPolygon(blackPen, New Point() {New Point(CInt(Rect2_x1), 0), New Point(CInt(Rect3_x1), 0), New Point(CInt(Rect3_x2), CInt(Flow_H / 2)), New Point(CInt(Rect3_x1), CInt(Rect_Y2)), New Point(CInt(Rect2_x1), CInt(Rect_Y2)), New Point(CInt(Rect2_x2), CInt(Flow_H / 2))})
        '許容風圧力・許容応力
        gra.FillPolygon(cyanBrush, New Point() {New Point(CInt(Rect3_x1), 0), New Point(CInt(Rect4_x1), 0), New Point(CInt(Rect4_x2), CInt(Flow_H / 2)), New Point(CInt(Rect4_x1), CInt(Rect_Y2)), New Point(CInt(Rect3_x1), CInt(Rect_Y2)), New Point(CInt(Rect3_x2), CInt(Flow_H / 2))})
        gra.DrawPolygon(blackPen, New Point() {New Point(CInt(Rect3_x1), 0), New Point(CInt(Rect4_x1), 0), New Point(CInt(Rect4_x2), CInt(Flow_H / 2)), New Point(CInt(Rect4_x1), CInt(Rect_Y2)), New Point(CInt(Rect3_x1), CInt(Rect_Y2)), New Point(CInt(Rect3_x2), CInt(Flow_H / 2))})
        '結果
        gra.FillPolygon(blueBrush, New Point() {New Point(CInt(Rect4_x1), 0), New Point(CInt(Flow_W), 0), New Point(CInt(Flow_W), CInt(Rect_Y2)), New Point(CInt(Rect4_x1), CInt(Rect_Y2)), New Point(CInt(Rect4_x2), CInt(Flow_H / 2))})
        gra.DrawPolygon(blackPen, New Point() {New Point(CInt(Rect4_x1), 0), New Point(CInt(Flow_W - 1), 0), New Point(CInt(Flow_W - 1), CInt(Rect_Y2)), New Point(CInt(Rect4_x1), CInt(Rect_Y2)), New Point(CInt(Rect4_x2), CInt(Flow_H / 2))})

        '文字列描画
        gra.DrawString("検討部位(" & WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No) & ")", labelFont, Brushes.Gray, (Rect1_x2 + Rect2_x2) / 2, (0 + Rect_Y2) / 2, sf)
        gra.DrawString("設計風圧力", labelFont, Brushes.Gray, (Rect2_x2 + Rect3_x2) / 2, (0 + Rect_Y2) / 2, sf)
        gra.DrawString("許容風圧力・許容応力", labelFont, Brushes.Gray, (Rect3_x2 + Rect4_x2) / 2, (0 + Rect_Y2) / 2, sf)
        gra.DrawString("結果", labelFont, Brushes.Black, (Rect4_x2 + Flow_W) / 2, (0 + Rect_Y2) / 2, sf)

        'リソースを解放する
        gra.Dispose()
        ' The bitmap is not disposed because the picture box keeps using it.
        cyanBrush.Dispose()
        blueBrush.Dispose()
        blackPen.Dispose()
        labelFont.Dispose()
        sf.Dispose()

        'FlowPictureBoxに表示する
        FlowPictureBox.Image = canvas_bmp
    End Sub

End Class
