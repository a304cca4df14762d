' Draws a four-step flow banner into a bitmap and shows it in FlowPictureBox. Set_Flow_Image lays
' out four chevron segments across a 1149 by 36 strip: three pale cyan with gray labels, then a
' light blue one with a black label, so the result step stands out. The first label includes the
' name that WelbeRa.OptSelected_Name holds at index WelbeRa.OptSelected_No.
Partial Public Class Result_ReqArea_wall
    Inherits System.Windows.Forms.Form

    Friend WithEvents FlowPictureBox As System.Windows.Forms.PictureBox

    Private Sub Set_Flow_Image()
        '表示モードセット
        Dim bmp As New Bitmap(FlowPictureBox.Width, FlowPictureBox.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)
        '画像セット
        Dim sf As New StringFormat()
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        'フォント設定
        Dim SizeX As Single = 1149
        Dim SizeY As Single = 36
        Dim FontSize As Single = 12
        Dim FontName As String = "MS UI Gothic"
        Dim FlowFont As New Font(FontName, FontSize)

        'サイズセット
        FlowPictureBox.Size = New Size(SizeX, SizeY)
        ' Each boundary sits at a quarter of the width, with the chevron notch SizeY/4 before it
        ' and the tip SizeY/4 after; for example, Pnt3 = 287.25 - 9 = 278.25 and Pnt4 = 296.25.
        Dim Pnt1 As Single = SizeX / 4 * 0 - SizeY / 4
        Dim Pnt2 As Single = SizeX / 4 * 0 + SizeY / 4
        Dim Pnt3 As Single = SizeX / 4 * 1 - SizeY / 4
        Dim Pnt4 As Single = SizeX / 4 * 1 + SizeY / 4
        Dim Pnt5 As Single = SizeX / 4 * 2 - SizeY / 4
        Dim Pnt6 As Single = SizeX / 4 * 2 + SizeY / 4
        Dim Pnt7 As Single = SizeX / 4 * 3 - SizeY / 4
        Dim Pnt8 As Single = SizeX / 4 * 3 + SizeY / 4
        ' Bottom edges use one less than the height so the outline's last row stays inside the
        ' image.
        Dim SizeY2 As Single = SizeY - 1

        'ParallelogramsA
        g.FillPolygon(Brushes.LightCyan, New Point() _
        {New Point(0, 0), New Point(Pnt3, 0), New Point(Pnt4, SizeY / 2), New Point(Pnt3, SizeY2), New Point(0, SizeY2)})
        g.DrawPolygon(Pens.Black, New Point() _
       {New Point(0, 0), New Point(Pnt3, 0), New Point(Pnt4, SizeY / 2), New Point(Pnt3, SizeY2), New Point(0, SizeY2)})

        'ParallelogramsB
        g.FillPolygon(Brushes.LightCyan, New Point() _
        {New Point(Pnt3, 0), New Point(Pnt5, 0), New Point(Pnt6, SizeY / 2), New Point(Pnt5, SizeY2), New Point(Pnt3, SizeY2), New Point(Pnt4, SizeY / 2)})
        g.DrawPolygon(Pens.Black, New Point() _
        {New Point(Pnt3, 0), New Point(Pnt5, 0), New Point(Pnt6, SizeY / 2), New Point(Pnt5, SizeY2), New Point(Pnt3, SizeY2), New Point(Pnt4, SizeY / 2)})

        'ParallelogramsC
        g.FillPolygon(Brushes.LightCyan, New Point() _
        {New Point(Pnt5, 0), New Point(Pnt7, 0), New Point(Pnt8, SizeY / 2), New Point(Pnt7, SizeY2), New Point(Pnt5, SizeY2), New Point(Pnt6, SizeY / 2)})
        g.DrawPolygon(Pens.Black, New Point() _
        {New Point(Pnt5, 0), New Point(Pnt7, 0), New Point(Pnt8, SizeY / 2), New Point(Pnt7, SizeY2), New Point(Pnt5, SizeY2), New Point(Pnt6, SizeY / 2)})

        'ParallelogramsD
        g.FillPolygon(Brushes.LightBlue, New Point() _
        {New Point(Pnt7, 0), New Point(SizeX, 0), New Point(SizeX, SizeY2), New Point(Pnt7, SizeY2), New Point(Pnt8, SizeY / 2)})
        ' The fill reaches SizeX but the outline uses SizeX - 1, so the right border lands on the
        ' last pixel column.
        g.DrawPolygon(Pens.Black, New Point() _
        {New Point(Pnt7, 0), New Point(SizeX - 1, 0), New Point(SizeX - 1, SizeY2), New Point(Pnt7, SizeY2), New Point(Pnt8, SizeY / 2)})

        '文字列設定
        g.DrawString("検討部位(" & WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No) & ")", FlowFont, Brushes.Gray, (Pnt2 + Pnt4) / 2, (0 + SizeY2) / 2, sf)
        g.DrawString("設計風圧力", FlowFont, Brushes.Gray, (Pnt4 + Pnt6) / 2, (0 + SizeY2) / 2, sf)
        g.DrawString("許容風圧力・許容応力", FlowFont, Brushes.Gray, (Pnt6 + Pnt8) / 2, (0 + SizeY2) / 2, sf)
        g.DrawString("結果", FlowFont, Brushes.Black, (Pnt8 + SizeX) / 2, (0 + SizeY2) / 2, sf)

        'リソースの解放
        g.Dispose()
        FlowFont.Dispose()
        sf.Dispose()

        '表示モードセット
        FlowPictureBox.Image = bmp
    End Sub

End Class
