' Draws a horizontal four-step flow banner into a bitmap and shows it in FlowPictureBox.
' Set_Flow_Image sizes the box to 1149 by 36 and splits the width into quarters. Each quarter gets
' a chevron-shaped segment that is filled first and then outlined. A centred label is then written
' on each segment. The first label includes the currently selected option name from WelbeRa. After
' drawing, the method releases its GDI objects and assigns the bitmap as the box's image.
Imports System.Math

Partial Public Class Result_ReqThick_BM_wall
    Inherits System.Windows.Forms.Form

    Friend WithEvents FlowPictureBox As PictureBox

#Region "自動計算"


    Private Sub Set_Flow_Image()

        'フロー図描画用
        Dim canvas As New Bitmap(FlowPictureBox.Width, FlowPictureBox.Height)
        Dim g As Graphics = Graphics.FromImage(canvas)
        Dim frmt As New StringFormat
        frmt.Alignment = StringAlignment.Center
        frmt.LineAlignment = StringAlignment.Center
        ' These two sizes drive the whole layout: every x coordinate below comes from w_int / 4 =
        ' 287.25, and every y coordinate comes from h_int.
        Dim w_int As Single = 1149
        Dim h_int As Single = 36
        Dim font_Size As Single = 12
        Dim fontName As String = "MS UI Gothic"
        Dim flowFont As New Font(fontName, font_Size)
        Dim cyanBrush As New SolidBrush(Color.LightCyan)
        Dim blueBrush As New SolidBrush(Color.LightBlue)
        Dim linePen As New Pen(Color.Black)

        ' The box is fixed at 1149 by 36. The canvas was sized from the box's dimensions as they
        ' were before this resize.
        FlowPictureBox.Size = New Size(CInt(w_int), CInt(h_int))

        'Point 座標
        Dim PYouryou As Single = w_int / 4 * 0 - h_int / 4
        ' Each quarter boundary has two x positions, 9 pixels either side of it (h_int / 4). The
        ' left one is a segment's top and bottom corner, and the right one is its arrow tip at
        ' mid-height. For example, Phuuatsu = 287.25 - 9 = 278.25 and Pkansei = 296.25, which CInt
        ' rounds to 278 and 296.
        Dim Pshurui As Single = w_int / 4 * 0 + h_int / 4
        Dim Phuuatsu As Single = w_int / 4 * 1 - h_int / 4
        Dim Pkansei As Single = w_int / 4 * 1 + h_int / 4
        Dim Psankou As Single = w_int / 4 * 2 - h_int / 4
        Dim Plibrary As Single = w_int / 4 * 2 + h_int / 4
        Dim Popen As Single = w_int / 4 * 3 - h_int / 4
        Dim Psekkei As Single = w_int / 4 * 3 + h_int / 4
        ' At 35, the bottom edge sits on the last pixel row of the 36-pixel canvas, so the
        ' outline's lower stroke stays visible.
        Dim dia_bottom As Single = h_int - 1

        ' The first segment is a pentagon from x = 0 to 278, with its tip at (296, 18) where h_int
        ' / 2 = 18.
        g.FillPolygon(cyanBrush, {
                                                        New Point(0, 0),
                                                        New Point(CInt(Phuuatsu), 0),
                                                        New Point(CInt(Pkansei), CInt(h_int / 2)),
                                                        New Point(CInt(Phuuatsu), CInt(dia_bottom)),
                                                        New Point(0, CInt(dia_bottom))
                                                   })
        ' The outline reuses the fill's vertices, so the black border follows the fill exactly.
        g.DrawPolygon(linePen, {
                                                        New Point(0, 0),
                                                        New Point(CInt(Phuuatsu), 0),
                                                        New Point(CInt(Pkansei), CInt(h_int / 2)),
                                                        New Point(CInt(Phuuatsu), CInt(dia_bottom)),
                                                        New Point(0, CInt(dia_bottom))
                                                   })

        '風圧力計算四角形
        g.FillPolygon(cyanBrush, {
                                                        New Point(CInt(Phuuatsu), 0),
                                                        New Point(CInt(Psankou), 0),
                                                        New Point(CInt(Plibrary), CInt(h_int / 2)),
                                                        New Point(CInt(Psankou), CInt(dia_bottom)),
                                                        New Point(CInt(Phuuatsu), CInt(dia_bottom)),
                                                        New Point(CInt(Pkansei), CInt(h_int / 2))
                                                   })
        ' The hexagon's left side is notched inward to (296, 18). This matches the previous
        ' segment's tip, so adjacent chevrons share their slanted edges.
        g.DrawPolygon(linePen, {
                                                        New Point(CInt(Phuuatsu), 0),
                                                        New Point(CInt(Psankou), 0),
                                                        New Point(CInt(Plibrary), CInt(h_int / 2)),
                                                        New Point(CInt(Psankou), CInt(dia_bottom)),
                                                        New Point(CInt(Phuuatsu), CInt(dia_bottom)),
                                                        New Point(CInt(Pkansei), CInt(h_int / 2))
                                                   })

        ' The third segment has the same shape shifted one quarter. CInt rounds 565.5 and 583.5 to
        ' the even values 566 and 584, then 852.75 to 853 and 870.75 to 871 for the tip.
        g.FillPolygon(cyanBrush, {
                                                          New Point(CInt(Psankou), 0),
                                                          New Point(CInt(Popen), 0),
                                                          New Point(CInt(Psekkei), CInt(h_int / 2)),
                                                          New Point(CInt(Popen), CInt(dia_bottom)),
                                                          New Point(CInt(Psankou), CInt(dia_bottom)),
                                                          New Point(CInt(Plibrary), CInt(h_int / 2))
                                                     })
        g.DrawPolygon(linePen, {
                                                          New Point(CInt(Psankou), 0),
                                                          New Point(CInt(Popen), 0),
                                                          New Point(CInt(Psekkei), CInt(h_int / 2)),
                                                          New Point(CInt(Popen), CInt(dia_bottom)),
                                                          New Point(CInt(Psankou), CInt(dia_bottom)),
                                                          New Point(CInt(Plibrary), CInt(h_int / 2))
                                                     })

        ' The final segment is light blue and has a flat right edge at x = 1149 instead of a tip.
        g.FillPolygon(blueBrush, {
                                                        New Point(CInt(Popen), 0),
                                                        New Point(CInt(w_int), 0),
                                                        New Point(CInt(w_int), CInt(dia_bottom)),
                                                        New Point(CInt(Popen), CInt(dia_bottom)),
                                                        New Point(CInt(Psekkei), CInt(h_int / 2))
                                                     })
        ' The outline uses w_int - 1 = 1148, so the right border lands on the last visible column;
        ' the fill can extend to 1149.
        g.DrawPolygon(linePen, {
                                                        New Point(CInt(Popen), 0),
                                                        New Point(CInt(w_int - 1), 0),
                                                        New Point(CInt(w_int - 1), CInt(dia_bottom)),
                                                        New Point(CInt(Popen), CInt(dia_bottom)),
                                                        New Point(CInt(Psekkei), CInt(h_int / 2))
                                             })


        ' Each label is centred by frmt between its segment's left edge (or notch) and its tip, at
        ' y = 17.5. For the first label that is x = (9 + 296.25) / 2 = 152.625. The text takes the
        ' entry of OptSelected_Name at index OptSelected_No.
        g.DrawString("検討部位(" + WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No) + ")", flowFont, Brushes.Gray, (Pshurui + Pkansei) / 2.0!, (0 + dia_bottom) / 2.0!, frmt)
        g.DrawString("設計風圧力", flowFont, Brushes.Gray, (Pkansei + Plibrary) / 2.0!, (0 + dia_bottom) / 2.0!, frmt)
        g.DrawString("許容風圧力・許容応力", flowFont, Brushes.Gray, (Plibrary + Psekkei) / 2.0!, (0 + dia_bottom) / 2.0!, frmt)
        ' Only the result label is black, set apart like its blue fill. It is centred at (870.75 +
        ' 1149) / 2 = 1009.875.
        g.DrawString("結果", flowFont, Brushes.Black, (Psekkei + w_int) / 2.0!, (0 + dia_bottom) / 2.0!, frmt)

        ' All drawing must finish before g is disposed. The canvas is kept because it becomes the
        ' box's image.
        g.Dispose()
        flowFont.Dispose()
        frmt.Dispose()
        cyanBrush.Dispose()
        blueBrush.Dispose()
        linePen.Dispose()

        FlowPictureBox.Image = canvas

    End Sub



#End Region

End Class
