' Draws a four-step flow strip as one image and shows it in FlowPictureBox. Set_Flow_Image sizes
' the box to a fixed 1069 by 36, draws four chevron-shaped segments of equal width onto a new
' bitmap, and labels each one. It then hands the bitmap to the box as its image.
Imports System.Math
Imports System.Drawing.Graphics
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D.GraphicsPath

Partial Public Class Result_AvailJudge_Top_DPG
    Inherits System.Windows.Forms.Form

    Private Sub Set_Flow_Image()
        '処理の流れの説明


        Dim bmp As New Bitmap(FlowPictureBox.Width, FlowPictureBox.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)

        ' Centering on both axes makes each DrawString call below center its text on the given
        ' point.
        Dim stb As New StringFormat
        stb.Alignment = StringAlignment.Center
        stb.LineAlignment = StringAlignment.Center

        Dim pic_width As Single = 1069
        Dim pic_height As Single = 36

        Dim FontSize As Single = 12
        Dim FontName As String = "MS UI Gothic" 'フォント
        Dim fnt As New Font(FontName, FontSize)

        FlowPictureBox.Size = New Size(pic_width, pic_height)

        '表示されている矢印のX座標
        Dim x00 As Single = pic_width / 4 * 0 - pic_height / 4
        ' Each quarter boundary becomes a chevron with its tip 9 px right of the boundary and its
        ' back 9 px left. For example, 1069/4 = 267.25 and 36/4 = 9, so x10 = 258.25 and x11 =
        ' 276.25. The Point constructors round these to whole pixels.
        Dim x01 As Single = pic_width / 4 * 0 + pic_height / 4
        Dim x10 As Single = pic_width / 4 * 1 - pic_height / 4
        Dim x11 As Single = pic_width / 4 * 1 + pic_height / 4
        Dim x20 As Single = pic_width / 4 * 2 - pic_height / 4
        Dim x21 As Single = pic_width / 4 * 2 + pic_height / 4
        Dim x30 As Single = pic_width / 4 * 3 - pic_height / 4
        Dim x31 As Single = pic_width / 4 * 3 + pic_height / 4
        ' 35 is the last pixel row of a 36-high image, so the bottom outline stays visible.
        Dim y0 As Single = pic_height - 1

        g.FillPolygon(Brushes.LightCyan, {New Point(0, 0), New Point(x10, 0), New Point(x11, pic_height / 2), New Point(x10, y0), New Point(0, y0)})
        g.DrawPolygon(Pens.Black, {New Point(0, 0), New Point(x10, 0), New Point(x11, pic_height / 2), New Point(x10, y0), New Point(0, y0)})

        ' The notch at (x11, middle) matches the tip of the previous chevron, so neighbouring
        ' segments nest without a gap.
        g.FillPolygon(Brushes.LightCyan, {New Point(x10, 0), New Point(x20, 0), New Point(x21, pic_height / 2), New Point(x20, y0), New Point(x10, y0), New Point(x11, pic_height / 2)})
        g.DrawPolygon(Pens.Black, {New Point(x10, 0), New Point(x20, 0), New Point(x21, pic_height / 2), New Point(x20, y0), New Point(x10, y0), New Point(x11, pic_height / 2)})

        g.FillPolygon(Brushes.LightCyan, {New Point(x20, 0), New Point(x30, 0), New Point(x31, pic_height / 2), New Point(x30, y0), New Point(x20, y0), New Point(x21, pic_height / 2)})
        g.DrawPolygon(Pens.Black, {New Point(x20, 0), New Point(x30, 0), New Point(x31, pic_height / 2), New Point(x30, y0), New Point(x20, y0), New Point(x21, pic_height / 2)})

        g.FillPolygon(Brushes.LightBlue, {New Point(x30, 0), New Point(pic_width, 0), New Point(pic_width, y0), New Point(x30, y0), New Point(x31, pic_height / 2)})
        ' The outline uses pic_width - 1 so the right border lands inside the bitmap, while the
        ' fill above runs to pic_width.
        g.DrawPolygon(Pens.Black, {New Point(x30, 0), New Point(pic_width - 1, 0), New Point(pic_width - 1, y0), New Point(x30, y0), New Point(x31, pic_height / 2)})

        '項目
        g.DrawString("検討部位(" & WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No) & ")", fnt, Brushes.Gray, (x01 + x11) / 2, (0 + y0) / 2, stb)
        ' Each label is centered between the previous segment's tip and this segment's tip, at
        ' mid-height.
        g.DrawString("設計風圧力", fnt, Brushes.Gray, (x11 + x21) / 2, (0 + y0) / 2, stb)
        g.DrawString("許容風圧力・許容応力", fnt, Brushes.Gray, (x21 + x31) / 2, (0 + y0) / 2, stb)
        ' Only the last label is black, matching that segment's darker fill. The others are gray.
        g.DrawString("結果", fnt, Brushes.Black, (x31 + pic_width) / 2, (0 + y0) / 2, stb)

        ' The Graphics and font are disposed; bmp stays alive as the PictureBox image.
        g.Dispose()
        fnt.Dispose()

        FlowPictureBox.Image = bmp

    End Sub

End Class
