' Draws a four-stage flow strip onto a bitmap and shows it in FlowPictureBox: three light-cyan
' arrow segments with gray labels, then a light-blue end segment labeled 結果. Every coordinate is
' derived from a fixed width and height. Each segment is filled and then outlined, the labels are
' centered, the drawing objects are released, and the new bitmap replaces the previous image.
Partial Public Class Result_ReqArea
    Inherits System.Windows.Forms.Form

    Private Sub Set_Flow_Image()
        '検討フロー画像設定

        Dim canvasImg As Bitmap = New Bitmap(FlowPictureBox.Width, FlowPictureBox.Height)
        Dim g As Graphics = Graphics.FromImage(canvasImg)

        '文字列を描画するときの設定
        Dim sf As New StringFormat()
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        Dim brFill As New SolidBrush(Color.LightCyan)
        Dim brResult As New SolidBrush(Color.LightBlue)
        Dim penLine As New Pen(Color.Black)

        'パラメータ(縦横比を崩さない)
        Dim w As Single = 1069
        Dim h As Single = 36
        Dim sz_font As Single = 12 '12pt
        Dim sName_font As String = "MS UI Gothic"
        Dim fnt As New Font(sName_font, sz_font)

        ' Fixes the picture box to w by h. The Single values become Integer pixel sizes.
        FlowPictureBox.Size = New Size(w, h)
        ' Each stage boundary lies at a multiple of w/4, and each pair sits h/4 either side of it.
        ' For example, ex1 = 267.25 - 9 = 258.25 and ex2 = 276.25 are where an arrow's top corner
        ' and its tip fall.
        Dim sx1 = w / 4 * 0 - h / 4, sx2 = w / 4 * 0 + h / 4
        Dim ex1 = w / 4 * 1 - h / 4, ex2 = w / 4 * 1 + h / 4
        Dim ap1 = w / 4 * 2 - h / 4, ap2 = w / 4 * 2 + h / 4
        Dim re1 = w / 4 * 3 - h / 4, re2 = w / 4 * 3 + h / 4
        ' y2 = 18 is the vertical middle, where tips and notches meet. y3 = 35 keeps the bottom
        ' edge on the last row of a 36-pixel-high bitmap.
        Dim y1 = 0, y2 = 0 + h / 2, y3 = 0 + h - 1

        '1 四角部分
        ' 1.   x=0          y=0  
        ' 2.   x=ex1        y=0  
        ' 3.   x=ex2        y=h/2
        ' 4.   x=ex1        y=h-1
        ' 5.   x=0          y=h-1
        g.FillPolygon(brFill, {New Point(0, 0), New Point(ex1, y1), New Point(ex2, y2), New Point(ex1, y3), New Point(0, y3)})
        ' The same points are outlined after filling so the border stays visible. The tip at (ex2,
        ' y2) is the notch point of the next segment, so the shapes interlock without gaps.
        g.DrawPolygon(penLine, {New Point(0, 0), New Point(ex1, y1), New Point(ex2, y2), New Point(ex1, y3), New Point(0, y3)})

        '2 ひし形部分
        ' 1.   x=ex1        y=0  
        ' 2.   x=ap1        y=0
        ' 3.   x=ap2        y=h/2  
        ' 4.   x=ap1        y=h-1
        ' 5.   x=ex1        y=h-1
        ' 6.   x=ex2        y=h/2  
        g.FillPolygon(brFill, {New Point(ex1, y1), New Point(ap1, y1), New Point(ap2, y2), New Point(ap1, y3), New Point(ex1, y3), New Point(ex2, y2)})
        ' The last point turns back in to (ex2, y2), cutting the notch that receives the previous
        ' segment's tip.
        g.DrawPolygon(penLine, {New Point(ex1, y1), New Point(ap1, y1), New Point(ap2, y2), New Point(ap1, y3), New Point(ex1, y3), New Point(ex2, y2)})

        '3 ひし形部分
        ' 1.   x=ap1        y=0  
        ' 2.   x=re1        y=0
        ' 3.   x=re2        y=h/2  
        ' 4.   x=re1        y=h-1
        ' 5.   x=ap1        y=h-1
        ' 6.   x=ap2        y=h/2  
        g.FillPolygon(brFill, {New Point(ap1, y1), New Point(re1, y1), New Point(re2, y2), New Point(re1, y3), New Point(ap1, y3), New Point(ap2, y2)})
        g.DrawPolygon(penLine, {New Point(ap1, y1), New Point(re1, y1), New Point(re2, y2), New Point(re1, y3), New Point(ap1, y3), New Point(ap2, y2)})

        '4 ひし形部分
        ' 1.   x=re1        y=0  
        ' 2.   x=w          y=0
        ' 3.   x=w          y=h-1  
        ' 4.   x=re1        y=h-1
        ' 5.   x=re2        y=h/2  
        g.FillPolygon(brResult, {New Point(re1, y1), New Point(w, y1), New Point(w, y3), New Point(re1, y3), New Point(re2, y2)})
        ' The outline uses w - 1 because column w is outside the bitmap and a border there would
        ' not appear.
        g.DrawPolygon(penLine, {New Point(re1, y1), New Point(w - 1, y1), New Point(w - 1, y3), New Point(re1, y3), New Point(re2, y2)})

        '名称
        g.DrawString("検討部位(" & WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No) & ")", fnt, Brushes.Gray, (sx2 + ex2) / 2, (y1 + y3) / 2, sf)

        '名称
        g.DrawString("設計風圧力", fnt, Brushes.Gray, (ex2 + ap2) / 2, (y1 + y3) / 2, sf)

        '名称
        g.DrawString("許容風圧力・許容応力", fnt, Brushes.Gray, (ap2 + re2) / 2, (y1 + y3) / 2, sf)

        '結果
        g.DrawString("結果", fnt, Brushes.Black, (re2 + w) / 2, (y1 + y3) / 2, sf)

        ' Drawing objects are released; the bitmap stays in use as the picture box image.
        g.Dispose()
        sf.Dispose()
        fnt.Dispose()
        penLine.Dispose()
        brFill.Dispose()
        brResult.Dispose()

        '検討フロー画像
        Dim oldImg As Image = FlowPictureBox.Image
        ' The new image is assigned before the old one is disposed, so the picture box never shows
        ' a disposed image. On the first call the old image is Nothing.
        FlowPictureBox.Image = canvasImg
        If oldImg IsNot Nothing Then oldImg.Dispose()

    End Sub

End Class
