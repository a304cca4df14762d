' Draws a four-stage process arrow into a bitmap and shows it in FlowPictureBox: three light-cyan
' chevrons followed by a light-blue result block, each with a centered label. Set_Flow_Image
' derives every vertex and label position from the fixed width and height, and takes the first
' label's name from WelbeRa.
Partial Public Class Result_ReqThick_wall
    Inherits System.Windows.Forms.Form

    Friend WithEvents FlowPictureBox As System.Windows.Forms.PictureBox

    Private Sub Set_Flow_Image()

        'フロー画像を描く場所
        Dim flow_image As New Bitmap(FlowPictureBox.Width, FlowPictureBox.Height)
        Dim g As Graphics = Graphics.FromImage(flow_image)

        '文字描画に関する設定
        Dim sf As New System.Drawing.StringFormat()
        sf.Alignment = StringAlignment.Center          '水平方向の中央揃え
        sf.LineAlignment = StringAlignment.Center      '垂直方向の中央揃え

        'FlowPictureBoxの長さを設定
        Dim pic_L As Single = 1149
        Dim pic_W As Single = 36
        ' Resizes the box to 1149 by 36 pixels so it matches the constants that every coordinate
        ' below is computed from.
        FlowPictureBox.Size = New Drawing.Size(CInt(pic_L), CInt(pic_W))

        'フロー画像の属性
        Dim font_size As Single = 12
        Dim font_name As String = "MS UI Gothic"
        Dim flow_font As New System.Drawing.Font(font_name, font_size)
        Dim step_brush As New SolidBrush(Color.LightCyan)
        Dim result_brush As New SolidBrush(Color.LightBlue)
        Dim line_pen As New Pen(Color.Black)

        'フローの設定
        Dim Y1 = pic_L / 4 * 0 - pic_W / 4
        ' Stage boundaries fall at quarters of the width, and each Yn is a chevron's notch with
        ' Yn_X its tip, pic_W / 4 = 9 pixels either side. For example, Y2 = 287.25 - 9 = 278.25
        ' and Y2_X = 296.25, rounded once passed to Point. Y1 lies left of the image and only
        ' centers the first label.
        Dim Y1_X = pic_L / 4 * 0 + pic_W / 4

        Dim Y2 = pic_L / 4 * 1 - pic_W / 4
        Dim Y2_X = pic_L / 4 * 1 + pic_W / 4

        Dim Y3 = pic_L / 4 * 2 - pic_W / 4
        Dim Y3_X = pic_L / 4 * 2 + pic_W / 4

        Dim Y4 = pic_L / 4 * 3 - pic_W / 4
        Dim Y4_X = pic_L / 4 * 3 + pic_W / 4

        ' The bottom edge is 35, not 36, so the outline stays inside the image.
        Dim Y5 = pic_W - 1

        'フロー（1段目）の描画
        g.FillPolygon(step_brush, New Point() {
                      New Point(0, 0), New Point(Y2, 0), New Point(Y2_X, pic_W / 2), New Point(Y2, Y5), New Point(0, Y5)})
        g.DrawPolygon(line_pen, New Point() {
                      New Point(0, 0), New Point(Y2, 0), New Point(Y2_X, pic_W / 2), New Point(Y2, Y5), New Point(0, Y5)})

        'フロー（2段目）の描画
        g.FillPolygon(step_brush, New Point() {
                      New Point(Y2, 0), New Point(Y3, 0), New Point(Y3_X, pic_W / 2), New Point(Y3, Y5), New Point(Y2, Y5), New Point(Y2_X, pic_W / 2)})
        g.DrawPolygon(line_pen, New Point() {
                      New Point(Y2, 0), New Point(Y3, 0), New Point(Y3_X, pic_W / 2), New Point(Y3, Y5), New Point(Y2, Y5), New Point(Y2_X, pic_W / 2)})

        'フロー（3段目）の描画
        g.FillPolygon(step_brush, New Point() {
                      New Point(Y3, 0), New Point(Y4, 0), New Point(Y4_X, pic_W / 2), New Point(Y4, Y5), New Point(Y3, Y5), New Point(Y3_X, pic_W / 2)})
        g.DrawPolygon(line_pen, New Point() {
                      New Point(Y3, 0), New Point(Y4, 0), New Point(Y4_X, pic_W / 2), New Point(Y4, Y5), New Point(Y3, Y5), New Point(Y3_X, pic_W / 2)})

        'フロー（4段目）の描画
        g.FillPolygon(result_brush, New Point() {
                      New Point(Y4, 0), New Point(pic_L, 0), New Point(pic_L, Y5), New Point(Y4, Y5), New Point(Y4_X, pic_W / 2)})
        ' The fill reaches pic_L, but the outline stops at pic_L - 1 so its right edge is still
        ' drawn.
        g.DrawPolygon(line_pen, New Point() {
                      New Point(Y4, 0), New Point(pic_L - 1, 0), New Point(pic_L - 1, Y5), New Point(Y4, Y5), New Point(Y4_X, pic_W / 2)})

        'フロー文字の描画
        g.DrawString("検討部位(" & WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No) & ")", flow_font, Brushes.Gray, (Y1_X + Y2_X) / 2, (0 + Y5) / 2, sf)
        g.DrawString("設計風圧力", flow_font, Brushes.Gray, (Y2_X + Y3_X) / 2, (0 + Y5) / 2, sf)
        g.DrawString("許容風圧力・許容応力", flow_font, Brushes.Gray, (Y3_X + Y4_X) / 2, (0 + Y5) / 2, sf)
        g.DrawString("結果", flow_font, Brushes.Black, (Y4_X + pic_L) / 2, (0 + Y5) / 2, sf)
        ' The drawing objects are released here, but the bitmap is kept because the box displays
        ' it.
        flow_font.Dispose()
        step_brush.Dispose()
        result_brush.Dispose()
        line_pen.Dispose()

        g.Dispose()
        FlowPictureBox.Image = flow_image

    End Sub
End Class
