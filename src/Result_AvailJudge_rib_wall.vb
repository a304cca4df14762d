' Draws a four-step horizontal flow bar of arrow-shaped segments into a bitmap and shows it in
' FlowPictureBox. Set_Flow_Image sizes the box, derives chevron positions from the quarter points
' of the width, fills and outlines each segment, then centres a label in each. The first three
' segments are cyan with gray labels and the last is blue with a black label.
Partial Public Class Result_AvailJudge_rib_wall
    Inherits System.Windows.Forms.Form

    Friend WithEvents FlowPictureBox As System.Windows.Forms.PictureBox

    Private Sub Set_Flow_Image()

        ' The bitmap takes the box's size as read here, before the resize below.
        Dim FlowImage As New Bitmap(FlowPictureBox.Width, FlowPictureBox.Height)
        Dim FlowGraphic As Graphics = Graphics.FromImage(FlowImage)
        Dim sf As New StringFormat
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center

        Dim PicOrg_x As Single = 1149
        Dim PicOrg_y As Single = 36
        Dim fontsize As Single = 12

        Dim fontgo As String = "MS UI Gothic"

        FlowPictureBox.Size = New Size(PicOrg_x, PicOrg_y)

        ' Each boundary sits at a quarter of the width, with a notch of a quarter of the height on
        ' either side: 1149/4 = 287.25 and 36/4 = 9, so the second boundary gives 278.25 and
        ' 296.25. The p_1 values (-9 and 9) only place the first label.
        Dim p_1_1_x As Single = PicOrg_x / 4 * 0 - PicOrg_y / 4
        Dim p_1_2_x As Single = PicOrg_x / 4 * 0 + PicOrg_y / 4
        Dim p_2_1_x As Single = PicOrg_x / 4 * 1 - PicOrg_y / 4
        Dim p_2_2_x As Single = PicOrg_x / 4 * 1 + PicOrg_y / 4
        Dim p_3_1_x As Single = PicOrg_x / 4 * 2 - PicOrg_y / 4
        Dim p_3_2_x As Single = PicOrg_x / 4 * 2 + PicOrg_y / 4
        Dim p_4_1_x As Single = PicOrg_x / 4 * 3 - PicOrg_y / 4
        Dim p_4_2_x As Single = PicOrg_x / 4 * 3 + PicOrg_y / 4

        ' At 35 the bottom edge stays inside the 36-pixel-high bitmap, so the outline is visible.
        Dim ey As Single = PicOrg_y - 1

        Try
            Using cyanBrush As New SolidBrush(Color.LightCyan), blueBrush As New SolidBrush(Color.LightBlue), blackPen As New Pen(Color.Black), labelFont As New Font(fontgo, fontsize)
                ' Each later segment's left edge follows the previous segment's arrow tip at
                ' mid-height, so the shapes meet without gaps; the Single coordinates are
                ' converted to integer Points.
                FlowGraphic.FillPolygon(cyanBrush, {New Point(0, 0), New Point(p_2_1_x, 0), New Point(p_2_2_x, PicOrg_y / 2), New Point(p_2_1_x, ey), New Point(0, ey)})
                FlowGraphic.DrawPolygon(blackPen, {New Point(0, 0), New Point(p_2_1_x, 0), New Point(p_2_2_x, PicOrg_y / 2), New Point(p_2_1_x, ey), New Point(0, ey)})
                FlowGraphic.FillPolygon(cyanBrush, {New Point(p_2_1_x, 0), New Point(p_3_1_x, 0), New Point(p_3_2_x, PicOrg_y / 2), New Point(p_3_1_x, ey), New Point(p_2_1_x, ey), New Point(p_2_2_x, PicOrg_y / 2)})
                FlowGraphic.DrawPolygon(blackPen, {New Point(p_2_1_x, 0), New Point(p_3_1_x, 0), New Point(p_3_2_x, PicOrg_y / 2), New Point(p_3_1_x, ey), New Point(p_2_1_x, ey), New Point(p_2_2_x, PicOrg_y / 2)})
                FlowGraphic.FillPolygon(cyanBrush, {New Point(p_3_1_x, 0), New Point(p_4_1_x, 0), New Point(p_4_2_x, PicOrg_y / 2), New Point(p_4_1_x, ey), New Point(p_3_1_x, ey), New Point(p_3_2_x, PicOrg_y / 2)})
                FlowGraphic.DrawPolygon(blackPen, {New Point(p_3_1_x, 0), New Point(p_4_1_x, 0), New Point(p_4_2_x, PicOrg_y / 2), New Point(p_4_1_x, ey), New Point(p_3_1_x, ey), New Point(p_3_2_x, PicOrg_y / 2)})
                FlowGraphic.FillPolygon(blueBrush, {New Point(p_4_1_x, 0), New Point(PicOrg_x, 0), New Point(PicOrg_x, ey), New Point(p_4_1_x, ey), New Point(p_4_2_x, PicOrg_y / 2)})
                ' The outline stops at PicOrg_x - 1 because the last pixel column is 1148.
                FlowGraphic.DrawPolygon(blackPen, {New Point(p_4_1_x, 0), New Point(PicOrg_x - 1, 0), New Point(PicOrg_x - 1, ey), New Point(p_4_1_x, ey), New Point(p_4_2_x, PicOrg_y / 2)})

                ' Labels are centred by sf between neighbouring arrow tips at height 17.5. The
                ' first label includes the option name that WelbeRa.OptSelected_No selects.
                FlowGraphic.DrawString("検討部位(" + WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No) + ")", labelFont, Brushes.Gray, (p_1_2_x + p_2_2_x) / 2, (0 + ey) / 2, sf)
                FlowGraphic.DrawString("設計風圧力", labelFont, Brushes.Gray, (p_2_2_x + p_3_2_x) / 2, (0 + ey) / 2, sf)
                FlowGraphic.DrawString("許容風圧力・許容応力", labelFont, Brushes.Gray, (p_3_2_x + p_4_2_x) / 2, (0 + ey) / 2, sf)
                FlowGraphic.DrawString("結果", labelFont, Brushes.Black, (p_4_2_x + PicOrg_x) / 2, (0 + ey) / 2, sf)
            End Using
        Finally
            ' The Graphics is disposed here. FlowImage stays alive because the picture box keeps
            ' displaying it.
            FlowGraphic.Dispose()
        End Try

        ' The image is assigned only after all drawing has finished.
        FlowPictureBox.Image = FlowImage

    End Sub
End Class
