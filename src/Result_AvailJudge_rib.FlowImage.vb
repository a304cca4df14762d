' Draws a four-step horizontal flow bar into a bitmap and shows it in FlowPictureBox, with the
' last step in a darker blue and labelled in black. Each step is a chevron whose tip fits the
' notch of the next. A centred label is placed on each step, then the drawing objects are released
' and the bitmap is handed to the box.
Partial Public Class Result_AvailJudge_rib
    Inherits System.Windows.Forms.Form

    Private Sub Set_Flow_Image()
        'フロー図イメージの作成
        Dim FlowBMP As New Bitmap(FlowPictureBox.Width, FlowPictureBox.Height)
        Dim FlowGR As Graphics = Graphics.FromImage(FlowBMP)

        Dim FlowGR_StrFmt As StringFormat

        ' Centring both ways makes each DrawString point the middle of its label, not its top-left
        ' corner.
        FlowGR_StrFmt = New StringFormat
        FlowGR_StrFmt.Alignment = StringAlignment.Center
        FlowGR_StrFmt.LineAlignment = StringAlignment.Center

        Dim Grw As Single
        Dim Grh As Single
        Dim GrFontSize As Single
        Dim GrFontName As String

        Grw = 1069
        Grh = 36
        GrFontSize = 12
        GrFontName = "MS UI Gothic"

        FlowPictureBox.Size = New Size(Grw, Grh)

        ' Each pair brackets a quarter boundary by a quarter of the height. With 267.25 and 9, Y2
        ' is 258.25 and Y3 is 276.25, so a step's flat edge ends at Y2 and its tip reaches Y3 at
        ' mid-height 18.
        Dim Y0 As Single = Grw / 4 * 0 - Grh / 4
        Dim Y1 As Single = Grw / 4 * 0 + Grh / 4
        Dim Y2 As Single = Grw / 4 * 1 - Grh / 4
        Dim Y3 As Single = Grw / 4 * 1 + Grh / 4
        Dim Y4 As Single = Grw / 4 * 2 - Grh / 4
        Dim Y5 As Single = Grw / 4 * 2 + Grh / 4
        Dim Y6 As Single = Grw / 4 * 3 - Grh / 4
        Dim Y7 As Single = Grw / 4 * 3 + Grh / 4
        Dim Y_END As Single = Grh - 1

        Dim CyanBrush As New SolidBrush(Color.LightCyan)
        Dim BlueBrush As New SolidBrush(Color.LightBlue)
        Dim BlackPen As New Pen(Color.Black)
        Dim GrFont As New Font(GrFontName, GrFontSize)

        ' Point takes integers, so the Single values are converted to whole pixels here; for
        ' example, Y2 becomes 258.
        FlowGR.FillPolygon(CyanBrush, New Point() {New Point(0, 0), New Point(Y2, 0), New Point(Y3, Grh / 2), New Point(Y2, Y_END), New Point(0, Y_END)})
        FlowGR.DrawPolygon(BlackPen, New Point() {New Point(0, 0), New Point(Y2, 0), New Point(Y3, Grh / 2), New Point(Y2, Y_END), New Point(0, Y_END)})
        ' Each middle step starts with a notch whose point matches the previous tip, so
        ' neighbouring shapes share edges without gaps.
        FlowGR.FillPolygon(CyanBrush, New Point() {New Point(Y2, 0), New Point(Y4, 0), New Point(Y5, Grh / 2), New Point(Y4, Y_END), New Point(Y2, Y_END), New Point(Y3, Grh / 2)})
        FlowGR.DrawPolygon(BlackPen, New Point() {New Point(Y2, 0), New Point(Y4, 0), New Point(Y5, Grh / 2), New Point(Y4, Y_END), New Point(Y2, Y_END), New Point(Y3, Grh / 2)})
        FlowGR.FillPolygon(CyanBrush, New Point() {New Point(Y4, 0), New Point(Y6, 0), New Point(Y7, Grh / 2), New Point(Y6, Y_END), New Point(Y4, Y_END), New Point(Y5, Grh / 2)})
        FlowGR.DrawPolygon(BlackPen, New Point() {New Point(Y4, 0), New Point(Y6, 0), New Point(Y7, Grh / 2), New Point(Y6, Y_END), New Point(Y4, Y_END), New Point(Y5, Grh / 2)})
        FlowGR.FillPolygon(BlueBrush, New Point() {New Point(Y6, 0), New Point(Grw, 0), New Point(Grw, Y_END), New Point(Y6, Y_END), New Point(Y7, Grh / 2)})
        ' The outline uses Grw - 1 so its right border lands on column 1068, the last column of a
        ' 1069-wide image.
        FlowGR.DrawPolygon(BlackPen, New Point() {New Point(Y6, 0), New Point(Grw - 1, 0), New Point(Grw - 1, Y_END), New Point(Y6, Y_END), New Point(Y7, Grh / 2)})

        ' Each label is centred between its notch point and its tip, for example (9 + 276.25) / 2
        ' ≈ 142.6, at height 17.5.
        FlowGR.DrawString("検討部位(" & WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No) & ")", GrFont, Brushes.Gray, (Y1 + Y3) / 2, (0 + Y_END) / 2, FlowGR_StrFmt)
        FlowGR.DrawString("設計風圧力", GrFont, Brushes.Gray, (Y3 + Y5) / 2, (0 + Y_END) / 2, FlowGR_StrFmt)
        FlowGR.DrawString("許容風圧力・許容応力", GrFont, Brushes.Gray, (Y5 + Y7) / 2, (0 + Y_END) / 2, FlowGR_StrFmt)
        FlowGR.DrawString("結果", GrFont, Brushes.Black, (Y7 + Grw) / 2, (0 + Y_END) / 2, FlowGR_StrFmt)

        ' Only the Graphics and drawing tools are released here, because the bitmap stays in use as the box's image.
        CyanBrush.Dispose()
        BlueBrush.Dispose()
        BlackPen.Dispose()
        GrFont.Dispose()
        FlowGR.Dispose()
        FlowPictureBox.Image = FlowBMP

    End Sub

End Class
