' Renders a four-stage flow banner as a bitmap. It draws three light-cyan chevron arrows followed
' by a light-blue result block, outlines each stage in black, labels it with centred text, and
' then makes the finished bitmap the image of FlowPictureBox. All the geometry derives from a
' fixed 1069 by 36 size: the width is split into quarters, and each boundary is offset by a
' quarter of the height to form the arrow tips and notches. Apart from its own constants, only the
' first label depends on outside data, read from WelbeRa.
Imports System.Drawing.Drawing2D

Partial Public Class Result_AvailJudge
    Inherits System.Windows.Forms.Form

    'フロー画像入力
    Private Sub Set_Flow_Image()
        ' The bitmap takes the box's size as it is at this moment, before the box is resized
        ' below.
        Dim Temp As New Bitmap(FlowPictureBox.Width, FlowPictureBox.Height)
        Dim Gra As Graphics = Graphics.FromImage(Temp)
        Dim Temp_Font As String = "MS UI Gothic"
        Dim Temp_FontSize As Single = 12

        'センタリング用フォーマット
        Dim Temp_Format As New StringFormat
        'ポジショニング
        Temp_Format.Alignment = StringAlignment.Center
        ' With both alignments centred, each point passed to DrawString below is the centre of its
        ' label, not its top-left corner.
        Temp_Format.LineAlignment = StringAlignment.Center
        Dim Step_Brush As New SolidBrush(Color.LightCyan)
        Dim Result_Brush As New SolidBrush(Color.LightBlue)
        Dim Line_Pen As New Pen(Color.Black)
        Dim Label_Font As New Font(Temp_Font, Temp_FontSize)

        '長方形の定義(サイズ)
        Dim Temp_Width As Single = 1069
        ' Every vertex and label position below is derived from these two values.
        Dim Temp_Height As Single = 36

        'PictureBoxのサイズ作成
        FlowPictureBox.Size = New Size(Temp_Width, Temp_Height)

        '四角形の頂点(左上から反時計回り)(4等分)

        Dim Rect_x_1 As Single = Temp_Width / 4 * 0 - Temp_Height / 4
        ' Each quarter boundary k*Width/4 is shifted by plus or minus Height/4 = 9. For example,
        ' x_3 = 267.25 - 9 = 258.25 and x_4 = 276.25, so each tip juts 18 pixels past its arrow's
        ' corners.
        Dim Rect_x_2 As Single = Temp_Width / 4 * 0 + Temp_Height / 4
        Dim Rect_x_3 As Single = Temp_Width / 4 * 1 - Temp_Height / 4
        Dim Rect_x_4 As Single = Temp_Width / 4 * 1 + Temp_Height / 4

        Dim Rect_x_5 As Single = Temp_Width / 4 * 2 - Temp_Height / 4
        Dim Rect_x_6 As Single = Temp_Width / 4 * 2 + Temp_Height / 4

        Dim Rect_x_7 As Single = Temp_Width / 4 * 3 - Temp_Height / 4
        Dim Rect_x_8 As Single = Temp_Width / 4 * 3 + Temp_Height / 4

        ' The value is 35, the last pixel row of a 36-high image, so the bottom outline stays
        ' visible.
        Dim Rect_y_free As Single = Temp_Height - 1

        ' Each shape is filled first and then outlined, so the black edge lands on top. Point
        ' takes integers, so Single vertices are rounded, e.g. 258.25 becomes 258.
        Gra.FillPolygon(Step_Brush, _
                        {New Point(0, 0), New Point(Rect_x_3, 0), New Point(Rect_x_4, Temp_Height / 2), New Point(Rect_x_3, Rect_y_free), New Point(0, Rect_y_free)})

        Gra.DrawPolygon(Line_Pen, _
                        {New Point(0, 0), New Point(Rect_x_3, 0), New Point(Rect_x_4, Temp_Height / 2), New Point(Rect_x_3, Rect_y_free), New Point(0, Rect_y_free)})

        ' The sixth vertex, (x_4, 18), is a notch matching the previous arrow's tip, so
        ' neighbouring chevrons interlock without gaps.
        Gra.FillPolygon(Step_Brush, _
                        {New Point(Rect_x_3, 0), New Point(Rect_x_5, 0), New Point(Rect_x_6, Temp_Height / 2), New Point(Rect_x_5, Rect_y_free), New Point(Rect_x_3, Rect_y_free), New Point(Rect_x_4, Temp_Height / 2)})

        Gra.DrawPolygon(Line_Pen, _
                        {New Point(Rect_x_3, 0), New Point(Rect_x_5, 0), New Point(Rect_x_6, Temp_Height / 2), New Point(Rect_x_5, Rect_y_free), New Point(Rect_x_3, Rect_y_free), New Point(Rect_x_4, Temp_Height / 2)})

        Gra.FillPolygon(Step_Brush, _
                        {New Point(Rect_x_5, 0), New Point(Rect_x_7, 0), New Point(Rect_x_8, Temp_Height / 2), New Point(Rect_x_7, Rect_y_free), New Point(Rect_x_5, Rect_y_free), New Point(Rect_x_6, Temp_Height / 2)})

        Gra.DrawPolygon(Line_Pen, _
                        {New Point(Rect_x_5, 0), New Point(Rect_x_7, 0), New Point(Rect_x_8, Temp_Height / 2), New Point(Rect_x_7, Rect_y_free), New Point(Rect_x_5, Rect_y_free), New Point(Rect_x_6, Temp_Height / 2)})

        Gra.FillPolygon(Result_Brush, _
                        {New Point(Rect_x_7, 0), New Point(Temp_Width, 0), New Point(Temp_Width, Rect_y_free), New Point(Rect_x_7, Rect_y_free), New Point(Rect_x_8, Temp_Height / 2)})

        ' The outline uses Width - 1 rather than Width, so the right border falls on the last
        ' pixel column inside the image.
        Gra.DrawPolygon(Line_Pen, _
                        {New Point(Rect_x_7, 0), New Point(Temp_Width - 1, 0), New Point(Temp_Width - 1, Rect_y_free), New Point(Rect_x_7, Rect_y_free), New Point(Rect_x_8, Temp_Height / 2)})

        '文字の定義
        Gra.DrawString("検討部位(" & WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No) & ")", Label_Font, Brushes.Gray, (Rect_x_2 + Rect_x_4) / 2, (0 + Rect_y_free) / 2, Temp_Format)
        Gra.DrawString("設計風圧力", Label_Font, Brushes.Gray, (Rect_x_4 + Rect_x_6) / 2, (0 + Rect_y_free) / 2, Temp_Format)
        Gra.DrawString("許容風圧力・許容応力", Label_Font, Brushes.Gray, (Rect_x_6 + Rect_x_8) / 2, (0 + Rect_y_free) / 2, Temp_Format)
        Gra.DrawString("結果", Label_Font, Brushes.Black, (Rect_x_8 + Temp_Width) / 2, (0 + Rect_y_free) / 2, Temp_Format)

        ' The Graphics and drawing objects are released; the bitmap stays alive as the box's image.
        Gra.Dispose()
        Step_Brush.Dispose()
        Result_Brush.Dispose()
        Line_Pen.Dispose()
        Label_Font.Dispose()
        Temp_Format.Dispose()

        ' The bitmap is handed to the picture box here rather than disposed.
        FlowPictureBox.Image = Temp
    End Sub
End Class
