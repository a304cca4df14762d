' Draws a four-stage chevron flow bar into a bitmap and shows it in FlowPictureBox. The first
' three stages are light cyan with gray labels, and the last stage, "結果", is light blue with a
' black label. Set_Flow_Image fixes the box size, works out the chevron x-positions from the width
' and height, fills and outlines each shape, then centres a label in each one.
Partial Public Class Result_ReqThick_rib
    Inherits System.Windows.Forms.Form

#Region "【宣言】"

#End Region

#Region "関数群===================================================================================================="

#Region "フロー図"
    ''' <summary>
    ''' フロー図セット
    ''' </summary>
    Private Sub Set_Flow_Image()
        ' The bitmap takes FlowPictureBox's current size, and the box is resized a few lines
        ' below.
        Dim SaveMap As New Bitmap(FlowPictureBox.Width, FlowPictureBox.Height)
        Dim g As Graphics = Graphics.FromImage(SaveMap)
        Dim sf As New StringFormat()
        sf.Alignment = StringAlignment.Center '文字を中央揃え
        sf.LineAlignment = StringAlignment.Center '行を中央揃え

        '背景フレームの縦横比は 1782px / 60px
        Dim W As Single = 1069.0!
        Dim H As Single = 36.0!
        Dim Fsize As Single = 12
        Dim Fstyle As String = "MS UI Gothic"

        FlowPictureBox.Size = New Size(CInt(W), CInt(H))
        ' Each stage boundary sits at a multiple of W/4 = 267.25, with H/4 = 9 on either side: for
        ' example X3 = 258.25 and X4 = 276.25, so each arrow tip juts 9 px past the boundary.
        Dim Flow_X1 As Single = W / 4 * 0 - H / 4
        Dim Flow_X2 As Single = W / 4 * 0 + H / 4
        Dim Flow_X3 As Single = W / 4 * 1 - H / 4
        Dim Flow_X4 As Single = W / 4 * 1 + H / 4
        Dim Flow_X5 As Single = W / 4 * 2 - H / 4
        Dim Flow_X6 As Single = W / 4 * 2 + H / 4
        Dim Flow_X7 As Single = W / 4 * 3 - H / 4
        Dim Flow_X8 As Single = W / 4 * 3 + H / 4
        ' H - 1 = 35 keeps the bottom outline on the last pixel row, since rows run 0 to 35.
        Dim Flow_Yst As Single = H - 1

        ' The first stage has a flat left edge at x = 0 and its point at (X4, 18).
        g.FillPolygon(Brushes.LightCyan, New Point() {New Point(0, 0), New Point(CInt(Flow_X3), 0), New Point(CInt(Flow_X4), CInt(H / 2)), New Point(CInt(Flow_X3), CInt(Flow_Yst)), New Point(0, CInt(Flow_Yst))})
        g.DrawPolygon(Pens.Black, New Point() {New Point(0, 0), New Point(CInt(Flow_X3), 0), New Point(CInt(Flow_X4), CInt(H / 2)), New Point(CInt(Flow_X3), CInt(Flow_Yst)), New Point(0, CInt(Flow_Yst))})

        ' The middle stages start with a notch at (X4, 18), so each one fits into the point of the
        ' stage before it.
        g.FillPolygon(Brushes.LightCyan, New Point() {New Point(CInt(Flow_X3), 0), New Point(CInt(Flow_X5), 0), New Point(CInt(Flow_X6), CInt(H / 2)), New Point(CInt(Flow_X5), CInt(Flow_Yst)), New Point(CInt(Flow_X3), CInt(Flow_Yst)), New Point(CInt(Flow_X4), CInt(H / 2))})
        g.DrawPolygon(Pens.Black, New Point() {New Point(CInt(Flow_X3), 0), New Point(CInt(Flow_X5), 0), New Point(CInt(Flow_X6), CInt(H / 2)), New Point(CInt(Flow_X5), CInt(Flow_Yst)), New Point(CInt(Flow_X3), CInt(Flow_Yst)), New Point(CInt(Flow_X4), CInt(H / 2))})

        g.FillPolygon(Brushes.LightCyan, New Point() {New Point(CInt(Flow_X5), 0), New Point(CInt(Flow_X7), 0), New Point(CInt(Flow_X8), CInt(H / 2)), New Point(CInt(Flow_X7), CInt(Flow_Yst)), New Point(CInt(Flow_X5), CInt(Flow_Yst)), New Point(CInt(Flow_X6), CInt(H / 2))})
        g.DrawPolygon(Pens.Black, New Point() {New Point(CInt(Flow_X5), 0), New Point(CInt(Flow_X7), 0), New Point(CInt(Flow_X8), CInt(H / 2)), New Point(CInt(Flow_X7), CInt(Flow_Yst)), New Point(CInt(Flow_X5), CInt(Flow_Yst)), New Point(CInt(Flow_X6), CInt(H / 2))})

        ' The final stage is filled out to W and gets a different colour.
        g.FillPolygon(Brushes.LightBlue, New Point() {New Point(CInt(Flow_X7), 0), New Point(CInt(W), 0), New Point(CInt(W), CInt(Flow_Yst)), New Point(CInt(Flow_X7), CInt(Flow_Yst)), New Point(CInt(Flow_X8), CInt(H / 2))})
        ' The outline uses W - 1 so the right edge stays inside the 1069-px bitmap.
        g.DrawPolygon(Pens.Black, New Point() {New Point(CInt(Flow_X7), 0), New Point(CInt(W - 1), 0), New Point(CInt(W - 1), CInt(Flow_Yst)), New Point(CInt(Flow_X7), CInt(Flow_Yst)), New Point(CInt(Flow_X8), CInt(H / 2))})

        Dim flowFont As New Font(Fstyle, Fsize)
        ' Labels are centred between the notch and the tip, for example (9 + 276.25) / 2 ≈ 142.6,
        ' with y at 17.5.
        g.DrawString("検討部位(" + WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No) + ")", flowFont, Brushes.Gray, (Flow_X2 + Flow_X4) / 2, (0 + Flow_Yst) / 2, sf)
        g.DrawString("設計風圧力", flowFont, Brushes.Gray, (Flow_X4 + Flow_X6) / 2, (0 + Flow_Yst) / 2, sf)
        g.DrawString("許容風圧力・許容応力", flowFont, Brushes.Gray, (Flow_X6 + Flow_X8) / 2, (0 + Flow_Yst) / 2, sf)
        g.DrawString("結果", flowFont, Brushes.Black, (Flow_X8 + W) / 2, (0 + Flow_Yst) / 2, sf)
        flowFont.Dispose()
        ' The font and Graphics are disposed here, but the bitmap is kept because it becomes the
        ' box's image.
        g.Dispose()

        FlowPictureBox.Image = SaveMap
    End Sub

#End Region

#End Region

End Class
