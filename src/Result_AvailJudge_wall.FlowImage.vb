' Draws a four-step flow bar as a bitmap and shows it in FlowPictureBox. Set_Flow_Image works out
' the joint positions from a fixed 1159×36 size. It fills and outlines three light-cyan arrow
' segments and a final light-blue one, then centres a label in each. The first label reads the
' selected option name from the WelbeRa form, so that form's OptSelected_Name and OptSelected_No
' must hold a valid entry before the call.
Partial Public Class Result_AvailJudge_wall
    Inherits System.Windows.Forms.Form

    '----------------------------------------画像出力-----------------------------------------------------------
    Private Sub Set_Flow_Image()
        '全体の大きさ
        Dim Width_Whole As Single = 1159
        Dim Height_Whole As Single = 36

        Dim FontSize As Single = 12
        Dim FontName As String = "MS UI Gothic"

        '文字の配置の設定
        Dim sf As New System.Drawing.StringFormat()
        sf.Alignment = System.Drawing.StringAlignment.Center
        sf.LineAlignment = System.Drawing.StringAlignment.Center

        'PictureBoxとImageオブジェクトを指定したサイズで作成
        Dim canvas As New Bitmap(FlowPictureBox.Width, FlowPictureBox.Height)
        Dim g As Graphics = Graphics.FromImage(canvas)

        FlowPictureBox.Size = New Size(Width_Whole, Height_Whole)

        '各区切りの位置
        Dim stp0_Left As Single = Width_Whole / 4 * 0 - Height_Whole / 4
        ' Each joint sits at a quarter of the width. Its base lies Height_Whole/4 before that
        ' point and its arrow tip the same distance after it, so joint 1 gives 289.75 ± 9, which
        ' is 280.75 and 298.75. The Point constructors round these to whole pixels.
        Dim stp0_Right As Single = Width_Whole / 4 * 0 + Height_Whole / 4
        Dim stp1_Left As Single = Width_Whole / 4 * 1 - Height_Whole / 4
        Dim stp1_Right As Single = Width_Whole / 4 * 1 + Height_Whole / 4
        Dim stp2_Left As Single = Width_Whole / 4 * 2 - Height_Whole / 4
        Dim stp2_Right As Single = Width_Whole / 4 * 2 + Height_Whole / 4
        Dim stp3_Left As Single = Width_Whole / 4 * 3 - Height_Whole / 4
        Dim stp3_Right As Single = Width_Whole / 4 * 3 + Height_Whole / 4
        ' The bottom edge is row 35, one pixel inside the 36-pixel height, so the outline's lower
        ' stroke stays within the bitmap. The arrow tips sit at Height_Whole/2, which is 18.
        Dim Under_line As Single = Height_Whole - 1
        Dim cyanBrush As New SolidBrush(Color.LightCyan)
        Dim blueBrush As New SolidBrush(Color.LightBlue)
        Dim blackPen As New Pen(Color.Black)
        Dim labelFont As New Font(FontName, FontSize)
        g.FillPolygon(cyanBrush, New Point() {New Point(0, 0), New Point(stp1_Left, 0), New Point(stp1_Right, Height_Whole / 2),
                                                                New Point(stp1_Left, Under_line), New Point(0, Under_line)})
        g.DrawPolygon(blackPen, New Point() {New Point(0, 0), New Point(stp1_Left, 0), New Point(stp1_Right, Height_Whole / 2),
                                                                New Point(stp1_Left, Under_line), New Point(0, Under_line)})
        ' The middle segments have a notch on the left that runs back to the previous tip at
        ' mid-height, so each chevron nests into the one before it.
        g.FillPolygon(cyanBrush, New Point() {New Point(stp1_Left, 0), New Point(stp2_Left, 0), New Point(stp2_Right, Height_Whole / 2),
                                                                New Point(stp2_Left, Under_line), New Point(stp1_Left, Under_line), New Point(stp1_Right, Height_Whole / 2)})
        g.DrawPolygon(blackPen, New Point() {New Point(stp1_Left, 0), New Point(stp2_Left, 0), New Point(stp2_Right, Height_Whole / 2),
                                                                New Point(stp2_Left, Under_line), New Point(stp1_Left, Under_line), New Point(stp1_Right, Height_Whole / 2)})

        g.FillPolygon(cyanBrush, New Point() {New Point(stp2_Left, 0), New Point(stp3_Left, 0), New Point(stp3_Right, Height_Whole / 2),
                                                                New Point(stp3_Left, Under_line), New Point(stp2_Left, Under_line), New Point(stp2_Right, Height_Whole / 2)})
        g.DrawPolygon(blackPen, New Point() {New Point(stp2_Left, 0), New Point(stp3_Left, 0), New Point(stp3_Right, Height_Whole / 2),
                                                                New Point(stp3_Left, Under_line), New Point(stp2_Left, Under_line), New Point(stp2_Right, Height_Whole / 2)})

        ' The last segment is filled to the full width in light blue, which sets it apart from the
        ' three cyan ones.
        g.FillPolygon(blueBrush, New Point() {New Point(stp3_Left, 0), New Point(Width_Whole, 0), New Point(Width_Whole, Under_line),
                                                                New Point(stp3_Left, Under_line), New Point(stp3_Right, Height_Whole / 2)})
        ' The outline stops at Width_Whole - 1, column 1158, the last column inside a 1159-wide
        ' image, so its right edge is visible.
        g.DrawPolygon(blackPen, New Point() {New Point(stp3_Left, 0), New Point(Width_Whole - 1, 0), New Point(Width_Whole - 1, Under_line),
                                                                New Point(stp3_Left, Under_line), New Point(stp3_Right, Height_Whole / 2)})

        ' Each label is centred between consecutive tip positions, not between segment bounds. For
        ' example, the first sits at x = (9 + 298.75) / 2 ≈ 153.9 and y = 17.5, with stp0_Right
        ' acting as the tip at the left edge.
        g.DrawString("検討部位(" & My.Forms.WelbeRa.OptSelected_Name(My.Forms.WelbeRa.OptSelected_No) & ")", labelFont, Brushes.Gray, (stp0_Right + stp1_Right) / 2, (0 + Under_line) / 2, sf)
        g.DrawString("設計風圧力", labelFont, Brushes.Gray, (stp1_Right + stp2_Right) / 2, (0 + Under_line) / 2, sf)
        g.DrawString("許容風圧力・許容応力", labelFont, Brushes.Gray, (stp2_Right + stp3_Right) / 2, (0 + Under_line) / 2, sf)
        ' Only the result label is black; the three earlier labels are gray.
        g.DrawString("結果", labelFont, Brushes.Black, (stp3_Right + Width_Whole) / 2, (0 + Under_line) / 2, sf)

        ' The drawing objects are released once drawing is done, but canvas is kept because the
        ' PictureBox displays it.
        g.Dispose()
        cyanBrush.Dispose()
        blueBrush.Dispose()
        blackPen.Dispose()
        labelFont.Dispose()
        FlowPictureBox.Image = canvas
    End Sub

End Class
