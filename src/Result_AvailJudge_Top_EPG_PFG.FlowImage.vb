' Draws a four-step flow banner into a new bitmap and shows it in FlowPictureBox. The banner is
' split into quarters of a fixed 1069×36 layout. The first three quarters are light-cyan arrow
' shapes and the last is a light-blue box, each outlined in black and labelled at its centre. The
' first label adds the entry of WelbeRa.OptSelected_Name at index WelbeRa.OptSelected_No. Each
' call replaces the box's image with a newly drawn one.
Partial Public Class Result_AvailJudge_Top_EPG_PFG
    Inherits System.Windows.Forms.Form

    Private Sub Set_Flow_Image()
        Dim Image As New Bitmap(FlowPictureBox.Width, FlowPictureBox.Height)
        Dim Graphic As Graphics = Graphics.FromImage(Image)
        ' Centred on both axes, so each DrawString point below is the middle of its label rather
        ' than its top-left corner.
        Dim SF As New StringFormat
        SF.Alignment = StringAlignment.Center
        SF.LineAlignment = StringAlignment.Center
        Dim Flow_Width_Orig As Single = 1069 '部品の幅(画面上で作った時の)
        Dim Flow_Height_Orig As Single = 36 '部品の高さ(画面上で作った時の)
        Dim Font_Size As Single = 12
        Dim Font_Name As String = "MS UI Gothic"
        Dim Label_Font As New Font(Font_Name, Font_Size)
        Dim Cyan_Brush As New SolidBrush(Color.LightCyan)
        Dim Blue_Brush As New SolidBrush(Color.LightBlue)
        Dim Black_Pen As New Pen(Color.Black)
        ' The coordinates below come from these constants, not from the control, so the box is set
        ' to the same size to keep them lined up.
        FlowPictureBox.Size = New Size(Flow_Width_Orig, Flow_Height_Orig)
        ' Each boundary sits at a quarter-width step, shifted a quarter of the height either way.
        ' Upstream is the arrow's top and bottom corners and Downstream is its tip at mid-height.
        ' For example, Design_Upstream_X = 267.25 - 9 = 258.25 and Design_Downstream_X = 276.25.
        ' The Va0 pair marks x = 0, and only its downstream value, 9, is used, to centre the first
        ' label.
        Dim Va0_Upstream_X = Flow_Width_Orig / 4 * 0 - Flow_Height_Orig / 4
        Dim Va0_Downstream_X = Flow_Width_Orig / 4 * 0 + Flow_Height_Orig / 4
        Dim Design_Upstream_X = Flow_Width_Orig / 4 * 1 - Flow_Height_Orig / 4
        Dim Design_Downstream_X = Flow_Width_Orig / 4 * 1 + Flow_Height_Orig / 4
        Dim Va_Upstream_X = Flow_Width_Orig / 4 * 2 - Flow_Height_Orig / 4
        Dim Va_Downstream_X = Flow_Width_Orig / 4 * 2 + Flow_Height_Orig / 4
        Dim Judge_Upstream_X = Flow_Width_Orig / 4 * 3 - Flow_Height_Orig / 4
        Dim Judge_Downstream_X = Flow_Width_Orig / 4 * 3 + Flow_Height_Orig / 4
        ' The last pixel row, 35, keeps the outlines' bottom edges inside the 36-pixel-high
        ' bitmap.
        Dim Max_Y = Flow_Height_Orig - 1

        '検討部位の枠描画
        Graphic.FillPolygon(Cyan_Brush,
                    {New Point(0, 0),
                     New Point(Design_Upstream_X, 0),
                     New Point(Design_Downstream_X, Flow_Height_Orig / 2),
                     New Point(Design_Upstream_X, Max_Y),
                     New Point(0, Max_Y)})
        ' The outline reuses the fill's vertices so the black border follows the cyan shape
        ' exactly.
        Graphic.DrawPolygon(Black_Pen,
                    {New Point(0, 0),
                     New Point(Design_Upstream_X, 0),
                     New Point(Design_Downstream_X, Flow_Height_Orig / 2),
                     New Point(Design_Upstream_X, Max_Y),
                     New Point(0, Max_Y)})
        '設計風圧力の枠描画
        Graphic.FillPolygon(Cyan_Brush,
                    {New Point(Design_Upstream_X, 0),
                     New Point(Va_Upstream_X, 0),
                     New Point(Va_Downstream_X, Flow_Height_Orig / 2),
                     New Point(Va_Upstream_X, Max_Y),
                     New Point(Design_Upstream_X, Max_Y),
                     New Point(Design_Downstream_X, Flow_Height_Orig / 2)})
        ' This section's left side is a notch whose vertices match the previous arrow's tip, so
        ' neighbouring sections share an edge with no gap or overlap.
        Graphic.DrawPolygon(Black_Pen,
                    {New Point(Design_Upstream_X, 0),
                     New Point(Va_Upstream_X, 0),
                     New Point(Va_Downstream_X, Flow_Height_Orig / 2),
                     New Point(Va_Upstream_X, Max_Y),
                     New Point(Design_Upstream_X, Max_Y),
                     New Point(Design_Downstream_X, Flow_Height_Orig / 2)})
        '許容風圧力・許容応力の枠描画
        Graphic.FillPolygon(Cyan_Brush,
                    {New Point(Va_Upstream_X, 0),
                     New Point(Judge_Upstream_X, 0),
                     New Point(Judge_Downstream_X, Flow_Height_Orig / 2),
                     New Point(Judge_Upstream_X, Max_Y),
                     New Point(Va_Upstream_X, Max_Y),
                     New Point(Va_Downstream_X, Flow_Height_Orig / 2)})
        Graphic.DrawPolygon(Black_Pen,
                    {New Point(Va_Upstream_X, 0),
                     New Point(Judge_Upstream_X, 0),
                     New Point(Judge_Downstream_X, Flow_Height_Orig / 2),
                     New Point(Judge_Upstream_X, Max_Y),
                     New Point(Va_Upstream_X, Max_Y),
                     New Point(Va_Downstream_X, Flow_Height_Orig / 2)})
        '結果の枠描画
        Graphic.FillPolygon(Blue_Brush,
                    {New Point(Judge_Upstream_X, 0),
                     New Point(Flow_Width_Orig, 0),
                     New Point(Flow_Width_Orig, Max_Y),
                     New Point(Judge_Upstream_X, Max_Y),
                     New Point(Judge_Downstream_X, Flow_Height_Orig / 2)})
        ' Unlike the fill, the outline stops at x = 1068, the last pixel column, so its right edge
        ' is drawn inside the bitmap.
        Graphic.DrawPolygon(Black_Pen,
                    {New Point(Judge_Upstream_X, 0),
                     New Point(Flow_Width_Orig - 1, 0),
                     New Point(Flow_Width_Orig - 1, Max_Y),
                     New Point(Judge_Upstream_X, Max_Y),
                     New Point(Judge_Downstream_X, Flow_Height_Orig / 2)})
        '各枠内に文字列(「検討部位」、「設計風圧力」、「許容風圧力・許容応力」、「結果」)を描画
        Graphic.DrawString("検討部位(" & WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No) & ")",
                           Label_Font, Brushes.Gray, (Va0_Downstream_X + Design_Downstream_X) / 2, (0 + Max_Y) / 2, SF)
        ' Each label's x is midway between the tips on its left and right, e.g. (276.25 + 543.5) /
        ' 2 ≈ 409.9 here. Its y is 17.5, the band's middle.
        Graphic.DrawString("設計風圧力",
                           Label_Font, Brushes.Gray, (Design_Downstream_X + Va_Downstream_X) / 2, (0 + Max_Y) / 2, SF)
        Graphic.DrawString("許容風圧力・許容応力",
                           Label_Font, Brushes.Gray, (Va_Downstream_X + Judge_Downstream_X) / 2, (0 + Max_Y) / 2, SF)
        Graphic.DrawString("結果",
                           Label_Font, Brushes.Black, (Judge_Downstream_X + Flow_Width_Orig) / 2, (0 + Max_Y) / 2, SF)
        ' The drawing objects and the previous image are released; the new bitmap stays in use as the box's image.
        Graphic.Dispose()
        Label_Font.Dispose()
        Cyan_Brush.Dispose()
        Blue_Brush.Dispose()
        Black_Pen.Dispose()
        SF.Dispose()
        ' The old image is captured before the swap and disposed only after the box holds the new
        ' bitmap, so the control never shows a disposed image.
        Dim Old_Image As Image = FlowPictureBox.Image
        FlowPictureBox.Image = Image
        If Old_Image IsNot Nothing Then Old_Image.Dispose()
    End Sub

End Class
