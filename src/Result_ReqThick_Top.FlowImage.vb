' Draws a four-stage horizontal flow banner into a new bitmap and shows it in FlowPictureBox.
' Set_Flow_Image fills three light-cyan arrow segments and a light-blue final segment, outlines
' each in black, and writes a centred label in each. The first label includes the name
' WelbeRa.OptSelected_Name returns for WelbeRa.OptSelected_No. The brushes, pen, font, format and
' Graphics are disposed before the bitmap is assigned, so only the bitmap outlives the call.
Partial Public Class Result_ReqThick_Top
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------
    '   フロー図表示プロシージャ
    '-------------------------------------------------------------------------------
    Private Sub Set_Flow_Image()

        'PictureBoxの大きさにあったBitmapオブジェクトの作成
        Dim canvas As New Bitmap(FlowPictureBox.Width, FlowPictureBox.Height)
        'ImageオブジェクトのGraphicsオブジェクトを作成する
        Dim g As Graphics = Graphics.FromImage(canvas)
        '新しいStringFormatオブジェクトを作成する
        Dim sf As New StringFormat()
        '文字列を中央に配置する
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center

        'Set Const
        Dim BASE_WIDTH As Single = 1069
        Dim BASE_HIGHT As Single = 36
        Dim FONT_SIZE As Single = 12
        Dim FONT_NAME As String = "MS UI Gothic"
        ' The control gets a fixed 1069 by 36 size, and every x position below is derived from
        ' BASE_WIDTH and BASE_HIGHT.
        FlowPictureBox.Size = New Size(BASE_WIDTH, BASE_HIGHT)
        Dim cyanBrush As New SolidBrush(Color.LightCyan)
        Dim blueBrush As New SolidBrush(Color.LightBlue)
        Dim blackPen As New Pen(Color.Black)
        Dim fnt As New Font(FONT_NAME, FONT_SIZE)
        '------------------------------------------------------------------------
        '   TOP
        '------------------------------------------------------------------------
        Dim FLOW_P1_X As Single = BASE_WIDTH / 4 * 0 - BASE_HIGHT / 4
        Dim FLOW_P2_X As Single = BASE_WIDTH / 4 * 0 + BASE_HIGHT / 4
        ' Each boundary sits at a quarter of the width, shifted a quarter of the height either
        ' way; for the first boundary, E1 = 267.25 - 9 = 258.25 and E2 = 276.25, which give the
        ' arrow's shoulder and tip x once converted to integer Points.
        Dim FLOW_E1_X As Single = BASE_WIDTH / 4 * 1 - BASE_HIGHT / 4
        Dim FLOW_E2_X As Single = BASE_WIDTH / 4 * 1 + BASE_HIGHT / 4
        Dim FLOW_C1_X As Single = BASE_WIDTH / 4 * 2 - BASE_HIGHT / 4
        Dim FLOW_C2_X As Single = BASE_WIDTH / 4 * 2 + BASE_HIGHT / 4
        Dim FLOW_J1_X As Single = BASE_WIDTH / 4 * 3 - BASE_HIGHT / 4
        Dim FLOW_J2_X As Single = BASE_WIDTH / 4 * 3 + BASE_HIGHT / 4
        ' Y2 is the last pixel row (35), so bottom outline edges stay inside the bitmap.
        Dim Y2 As Single = BASE_HIGHT - 1
        'Draw
        g.FillPolygon(cyanBrush, New Point() {New Point(0, 0), New Point(FLOW_E1_X, 0), New Point(FLOW_E2_X, BASE_HIGHT / 2), New Point(FLOW_E1_X, Y2), New Point(0, Y2)})
        ' The first segment is a pentagon running from the left edge to its tip at (E2, 18).
        g.DrawPolygon(blackPen, New Point() {New Point(0, 0), New Point(FLOW_E1_X, 0), New Point(FLOW_E2_X, BASE_HIGHT / 2), New Point(FLOW_E1_X, Y2), New Point(0, Y2)})

        ' Middle segments are chevrons whose left edge is notched at the previous tip (E2, 18), so
        ' neighbouring segments share their slanted edges exactly.
        g.FillPolygon(cyanBrush, New Point() {New Point(FLOW_E1_X, 0), New Point(FLOW_C1_X, 0), New Point(FLOW_C2_X, BASE_HIGHT / 2), New Point(FLOW_C1_X, Y2), New Point(FLOW_E1_X, Y2), New Point(FLOW_E2_X, BASE_HIGHT / 2)})
        g.DrawPolygon(blackPen, New Point() {New Point(FLOW_E1_X, 0), New Point(FLOW_C1_X, 0), New Point(FLOW_C2_X, BASE_HIGHT / 2), New Point(FLOW_C1_X, Y2), New Point(FLOW_E1_X, Y2), New Point(FLOW_E2_X, BASE_HIGHT / 2)})

        g.FillPolygon(cyanBrush, New Point() {New Point(FLOW_C1_X, 0), New Point(FLOW_J1_X, 0), New Point(FLOW_J2_X, BASE_HIGHT / 2), New Point(FLOW_J1_X, Y2), New Point(FLOW_C1_X, Y2), New Point(FLOW_C2_X, BASE_HIGHT / 2)})
        g.DrawPolygon(blackPen, New Point() {New Point(FLOW_C1_X, 0), New Point(FLOW_J1_X, 0), New Point(FLOW_J2_X, BASE_HIGHT / 2), New Point(FLOW_J1_X, Y2), New Point(FLOW_C1_X, Y2), New Point(FLOW_C2_X, BASE_HIGHT / 2)})

        g.FillPolygon(blueBrush, New Point() {New Point(FLOW_J1_X, 0), New Point(BASE_WIDTH, 0), New Point(BASE_WIDTH, Y2), New Point(FLOW_J1_X, Y2), New Point(FLOW_J2_X, BASE_HIGHT / 2)})
        ' The fill reaches BASE_WIDTH, but the outline uses BASE_WIDTH - 1 so the right border
        ' lands on the last pixel column.
        g.DrawPolygon(blackPen, New Point() {New Point(FLOW_J1_X, 0), New Point(BASE_WIDTH - 1, 0), New Point(BASE_WIDTH - 1, Y2), New Point(FLOW_J1_X, Y2), New Point(FLOW_J2_X, BASE_HIGHT / 2)})

        ' Each label is centred by sf between neighbouring tips at half height; the first goes at
        ' ((9 + 276.25) / 2, 17.5), about (142.6, 17.5).
        g.DrawString("検討部位(" & WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No) & ")", fnt, Brushes.Gray, (FLOW_P2_X + FLOW_E2_X) / 2, (0 + Y2) / 2, sf)
        g.DrawString("設計風圧力", fnt, Brushes.Gray, (FLOW_E2_X + FLOW_C2_X) / 2, (0 + Y2) / 2, sf)
        g.DrawString("許容風圧力・許容応力", fnt, Brushes.Gray, (FLOW_C2_X + FLOW_J2_X) / 2, (0 + Y2) / 2, sf)
        ' Only this final label is black; the other three are gray.
        g.DrawString("結果", fnt, Brushes.Black, (FLOW_J2_X + BASE_WIDTH) / 2, (0 + Y2) / 2, sf)

        ' The drawing objects are released. The canvas must stay alive because the PictureBox
        ' displays it.
        cyanBrush.Dispose()
        blueBrush.Dispose()
        blackPen.Dispose()
        fnt.Dispose()
        sf.Dispose()
        g.Dispose()
        'PictureBoxに表示する
        FlowPictureBox.Image = canvas
    End Sub
End Class
