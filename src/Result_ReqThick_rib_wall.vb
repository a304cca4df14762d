' Draws a four-stage flow banner (study part, design wind pressure, allowable wind pressure and
' stress, result) into a bitmap sized from FlowPictureBox, then hands that bitmap to the box as
' its image. Set_Flow_Image paints chained arrow-shaped segments and centres a label on each.
Partial Public Class Result_ReqThick_rib_wall
    Inherits System.Windows.Forms.Form

    Friend WithEvents FlowPictureBox As System.Windows.Forms.PictureBox

#Region " 全体の流れ画像 "
    Private Sub Set_Flow_Image()
        '描画先とするImageオブジェクトを作成する
        Dim canvas As New Bitmap(FlowPictureBox.Width, FlowPictureBox.Height)
        'ImageオブジェクトのGraphicsオブジェクトを作成する
        Dim g As Graphics = Graphics.FromImage(canvas)

        Dim sf As New StringFormat()
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center

        Dim DrawWidth As Single = 1149        '画像の幅
        Dim DrawHeight As Single = 36         '画像の高さ
        Dim FontSize As Single = 12
        Dim FontStr As String = "MS UI Gothic"

        FlowPictureBox.Size = New Size(CInt(DrawWidth), CInt(DrawHeight))

        Dim divX As Single = DrawWidth / 4    '幅の分割単位（1/4に分割）
        Dim divY As Single = DrawHeight / 4   '高さの分割単位（1/4に分割）

#Region " 吹き出し箇所の座標指定 "
        ' Each quarter boundary k*divX gets x values divY either side. At 1149 by 36, divX is
        ' 287.25 and divY is 9, so x21 = 278.25 and x22 = 296.25. A segment's tip at (x22, 18)
        ' fits into the next segment's notch.
        Dim x11 = divX * 0 - divY : Dim x12 = divX * 0 + divY
        Dim x21 = divX * 1 - divY : Dim x22 = divX * 1 + divY
        Dim x31 = divX * 2 - divY : Dim x32 = divX * 2 + divY
        Dim x41 = divX * 3 - divY : Dim x42 = divX * 3 + divY

        ' Keeps the bottom edge one pixel inside the bitmap so the outline stays visible.
        Dim y1 = DrawHeight - 1
#End Region

        '*** 1回目 検討部位
        g.FillPolygon(Brushes.LightCyan, New Point() {New Point(0, 0), New Point(x21, 0), New Point(x22, DrawHeight / 2), New Point(x21, y1), New Point(0, y1)})
        g.DrawPolygon(Pens.Black, New Point() {New Point(0, 0), New Point(x21, 0), New Point(x22, DrawHeight / 2), New Point(x21, y1), New Point(0, y1)})
        '*** 2回目 設計風圧力
        g.FillPolygon(Brushes.LightCyan, New Point() {New Point(x21, 0), New Point(x31, 0), New Point(x32, DrawHeight / 2), New Point(x31, y1), New Point(x21, y1), New Point(x22, DrawHeight / 2)})
        g.DrawPolygon(Pens.Black, New Point() {New Point(x21, 0), New Point(x31, 0), New Point(x32, DrawHeight / 2), New Point(x31, y1), New Point(x21, y1), New Point(x22, DrawHeight / 2)})
        '*** 3回目 許容風圧力・許容応力
        g.FillPolygon(Brushes.LightCyan, New Point() {New Point(x31, 0), New Point(x41, 0), New Point(x42, DrawHeight / 2), New Point(x41, y1), New Point(x31, y1), New Point(x32, DrawHeight / 2)})
        g.DrawPolygon(Pens.Black, New Point() {New Point(x31, 0), New Point(x41, 0), New Point(x42, DrawHeight / 2), New Point(x41, y1), New Point(x31, y1), New Point(x32, DrawHeight / 2)})
        '*** 4回目 結果
        g.FillPolygon(Brushes.LightBlue, New Point() {New Point(x41, 0), New Point(DrawWidth, 0), New Point(DrawWidth, y1), New Point(x41, y1), New Point(x42, DrawHeight / 2)})
        ' The fill reaches DrawWidth, but the outline stops at DrawWidth - 1, the last column
        ' inside the bitmap, so the right border is drawn.
        g.DrawPolygon(Pens.Black, New Point() {New Point(x41, 0), New Point(DrawWidth - 1, 0), New Point(DrawWidth - 1, y1), New Point(x41, y1), New Point(x42, DrawHeight / 2)})

        Dim drawFont As New Font(FontStr, FontSize)
        ' Labels centre between a segment's notch and its tip, for example (9 + 296.25) / 2 =
        ' 152.625 for this one. This label adds what WelbeRa.OptSelected_Name gives for
        ' WelbeRa.OptSelected_No.
        g.DrawString("検討部位(" + WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No) + ")", drawFont, Brushes.Gray, (x12 + x22) / 2, (0 + y1) / 2, sf)
        g.DrawString("設計風圧力", drawFont, Brushes.Gray, (x22 + x32) / 2, (0 + y1) / 2, sf)
        g.DrawString("許容風圧力・許容応力", drawFont, Brushes.Gray, (x32 + x42) / 2, (0 + y1) / 2, sf)
        ' Only the result label is black, on a LightBlue fill; the others are grey on LightCyan.
        g.DrawString("結果", drawFont, Brushes.Black, (x42 + DrawWidth) / 2, (0 + y1) / 2, sf)

        ' The Graphics and the font are released; the bitmap lives on as the PictureBox image.
        drawFont.Dispose()
        g.Dispose()
        'Canvasに描画した画像をFlowPictureBoxに表示する
        FlowPictureBox.Image = canvas

    End Sub
#End Region

End Class
