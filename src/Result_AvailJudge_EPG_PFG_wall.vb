' Draws a four-step flow banner into a new bitmap and shows it in FlowPictureBox. Set_Flow_Image
' fills three light-cyan arrow segments and one light-blue end box, outlines each in black, and
' centres a label in each. The first label adds the option name that WelbeRa.OptSelected_Name
' holds at WelbeRa.OptSelected_No.
Imports System.Math

Partial Public Class Result_AvailJudge_EPG_PFG_wall
    Inherits System.Windows.Forms.Form

    Friend WithEvents FlowPictureBox As System.Windows.Forms.PictureBox

    '***********************************************************************************
    '　作図：フロー図
    '***********************************************************************************
    Private Sub Set_Flow_Image()
        Dim bmp As New Bitmap(FlowPictureBox.Width, FlowPictureBox.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)

        ' StringFormatオブジェクトの作成
        Dim sf As New StringFormat
        '文字列の配置
        sf.Alignment = StringAlignment.Center   '中央揃え
        sf.LineAlignment = StringAlignment.Center   '中央揃え

        Dim wd As Single = 1149
        Dim ht As Single = 36
        Dim flow_fontsize As Single = 12
        Dim flow_fonttype As String = "MS UI Gothic"
        FlowPictureBox.Size = New Size(wd, ht)


        ' Each quarter boundary wd/4*k gets points ht/4 either side for the arrow notch and tip:
        ' with wd/4 = 287.25 and ht/4 = 9, x2 = 278.25 and x3 = 296.25.
        Dim x0 As Single = wd / 4 * 0 - ht / 4
        Dim x1 As Single = wd / 4 * 0 + ht / 4
        Dim x2 As Single = wd / 4 * 1 - ht / 4
        Dim x3 As Single = wd / 4 * 1 + ht / 4
        Dim x4 As Single = wd / 4 * 2 - ht / 4
        Dim x5 As Single = wd / 4 * 2 + ht / 4
        Dim x6 As Single = wd / 4 * 3 - ht / 4
        Dim x7 As Single = wd / 4 * 3 + ht / 4

        ' Bottom edge is ht - 1 = 35, the last pixel row of a 36-high image.
        Dim line As Single = ht - 1

        Dim cyanBrush As New SolidBrush(Color.LightCyan)
        Dim blueBrush As New SolidBrush(Color.LightBlue)
        Dim blackPen As New Pen(Color.Black)
        Dim flowFont As New Font(flow_fonttype, flow_fontsize)

        ' Point takes integers, so these Single values are rounded, for example 278.25 becomes
        ' 278.
        g.FillPolygon(cyanBrush, {New Point(0, 0), New Point(x2, 0), New Point(x3, ht / 2), New Point(x2, line), New Point(0, line)})
        g.DrawPolygon(blackPen, {New Point(0, 0), New Point(x2, 0), New Point(x3, ht / 2), New Point(x2, line), New Point(0, line)})

        ' The notch point (x3, ht/2) is the previous segment's tip, so the segments nest without a
        ' gap.
        g.FillPolygon(cyanBrush, {New Point(x2, 0), New Point(x4, 0), New Point(x5, ht / 2), New Point(x4, line), New Point(x2, line), New Point(x3, ht / 2)})
        g.DrawPolygon(blackPen, {New Point(x2, 0), New Point(x4, 0), New Point(x5, ht / 2), New Point(x4, line), New Point(x2, line), New Point(x3, ht / 2)})

        g.FillPolygon(cyanBrush, {New Point(x4, 0), New Point(x6, 0), New Point(x7, ht / 2), New Point(x6, line), New Point(x4, line), New Point(x5, ht / 2)})
        g.DrawPolygon(blackPen, {New Point(x4, 0), New Point(x6, 0), New Point(x7, ht / 2), New Point(x6, line), New Point(x4, line), New Point(x5, ht / 2)})

        g.FillPolygon(blueBrush, {New Point(x6, 0), New Point(wd, 0), New Point(wd, line), New Point(x6, line), New Point(x7, ht / 2)})
        ' The outline uses wd - 1 so its right edge stays inside the image; the fill above can use
        ' wd.
        g.DrawPolygon(blackPen, {New Point(x6, 0), New Point(wd - 1, 0), New Point(wd - 1, line), New Point(x6, line), New Point(x7, ht / 2)})

        ' The centred StringFormat makes each text's midpoint the segment's midpoint.
        g.DrawString("検討部位(" + WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No) + ")", flowFont, Brushes.Gray, (x1 + x3) / 2, (0 + line) / 2, sf)
        g.DrawString("設計風圧力", flowFont, Brushes.Gray, (x3 + x5) / 2, (0 + line) / 2, sf)
        g.DrawString("許容風圧力・許容応力", flowFont, Brushes.Gray, (x5 + x7) / 2, (0 + line) / 2, sf)
        ' Only the result step is drawn in black, while the three earlier steps are grey.
        g.DrawString("結果", flowFont, Brushes.Black, (x7 + wd) / 2, (0 + line) / 2, sf)

        ' The drawing objects are disposed here, but not the bitmap, because it is still shown by
        ' FlowPictureBox.
        cyanBrush.Dispose()
        blueBrush.Dispose()
        blackPen.Dispose()
        flowFont.Dispose()
        sf.Dispose()
        g.Dispose()
        FlowPictureBox.Image = bmp
    End Sub

End Class
