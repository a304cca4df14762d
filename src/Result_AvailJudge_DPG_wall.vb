' Draws a four-step flow banner for this result form into a bitmap and shows it in FlowPictureBox.
' Set_Flow_Image draws three light cyan chevrons and a light blue final block. It labels the first
' with the name WelbeRa.OptSelected_Name gives for index WelbeRa.OptSelected_No, and the others
' with fixed captions. The final caption is black and the rest are gray, and the new bitmap
' replaces and frees the box's previous image.
Partial Public Class Result_AvailJudge_DPG_wall
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set_Flow_Image resizes this box to 1149 by 36 and replaces its Image each time it runs.
    ''' </summary>
    Friend WithEvents FlowPictureBox As PictureBox

    '**********************************************************************************
    '   Subroutine Name     : Set_Flow_Image
    '
    '   Subroutine Overview : 計算の流れ(テキストのみ)
    '
    '   Input : なし
    '
    '   Output : なし
    '
    '**********************************************************************************
    Private Sub Set_Flow_Image()

        ' The bitmap takes the box's size as it is on entry, before the box is resized below.
        Dim FlowBitMap As New Bitmap(FlowPictureBox.Width, FlowPictureBox.Height)
        Dim G As Graphics = Graphics.FromImage(FlowBitMap)
        Dim sf As New StringFormat()
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        Dim CyanBrush As New SolidBrush(Color.LightCyan)
        Dim BlueBrush As New SolidBrush(Color.LightBlue)
        Dim LinePen As New Pen(Color.Black)

        Dim Width_PictureBox As Single = 1100 + 49
        Dim Height_PictureBox As Single = 36
        Dim FontSize As Single = 12
        Dim FontName As String = "MS UI Gothic"
        Dim LabelFont As New Font(FontName, FontSize)

        FlowPictureBox.Size = New Size(Width_PictureBox, Height_PictureBox)

        ' Step boundaries sit at quarters of the width, and each boundary is split by a quarter of
        ' the height into a notch (Left) and a tip (Center); with 1149 and 36, Left2 = 287.25 - 9
        ' = 278.25 and Center2 = 296.25, while Left4 = 852.75 and Center4 = 870.75.
        Dim Left_OptionButton As Single = Width_PictureBox / 4 * 0 - Height_PictureBox / 4
        Dim Center_OptionButton As Single = Width_PictureBox / 4 * 0 + Height_PictureBox / 4
        Dim Left2_OptionButton As Single = Width_PictureBox / 4 * 1 - Height_PictureBox / 4
        Dim Center2_OptionButton As Single = Width_PictureBox / 4 * 1 + Height_PictureBox / 4
        Dim Left3_OptionButton As Single = Width_PictureBox / 4 * 2 - Height_PictureBox / 4
        Dim Center3_OptionButton As Single = Width_PictureBox / 4 * 2 + Height_PictureBox / 4
        Dim Left4_OptionButton As Single = Width_PictureBox / 4 * 3 - Height_PictureBox / 4
        Dim Center4_OptionButton As Single = Width_PictureBox / 4 * 3 + Height_PictureBox / 4
        ' A bottom of 35 keeps the outline on the last row of a 36-pixel-high area.
        Dim PolygonButtom As Single = Height_PictureBox - 1

        '   現在の選択
        G.FillPolygon(CyanBrush, New Point() {New Point(0, 0), New Point(Left2_OptionButton, 0), New Point(Center2_OptionButton, Height_PictureBox / 2), New Point(Left2_OptionButton, PolygonButtom), New Point(0, PolygonButtom)})
        ' Point takes Integers, so the Single coordinates are rounded, for example 278.25 becomes
        ' 278, and the tip sits at mid-height 18.
        G.DrawPolygon(LinePen, New Point() {New Point(0, 0), New Point(Left2_OptionButton, 0), New Point(Center2_OptionButton, Height_PictureBox / 2), New Point(Left2_OptionButton, PolygonButtom), New Point(0, PolygonButtom)})
        '   検討項目,検討部位
        G.FillPolygon(CyanBrush, New Point() {New Point(Left2_OptionButton, 0), New Point(Left3_OptionButton, 0), New Point(Center3_OptionButton, Height_PictureBox / 2), New Point(Left3_OptionButton, PolygonButtom), New Point(Left2_OptionButton, PolygonButtom), New Point(Center2_OptionButton, Height_PictureBox / 2)})
        ' A middle segment's left side is the inward V from Left2 through Center2, so it nests
        ' against the tip of the segment before it.
        G.DrawPolygon(LinePen, New Point() {New Point(Left2_OptionButton, 0), New Point(Left3_OptionButton, 0), New Point(Center3_OptionButton, Height_PictureBox / 2), New Point(Left3_OptionButton, PolygonButtom), New Point(Left2_OptionButton, PolygonButtom), New Point(Center2_OptionButton, Height_PictureBox / 2)})
        '   設計項目,材料
        G.FillPolygon(CyanBrush, New Point() {New Point(Left3_OptionButton, 0), New Point(Left4_OptionButton, 0), New Point(Center4_OptionButton, Height_PictureBox / 2), New Point(Left4_OptionButton, PolygonButtom), New Point(Left3_OptionButton, PolygonButtom), New Point(Center3_OptionButton, Height_PictureBox / 2)})
        G.DrawPolygon(LinePen, New Point() {New Point(Left3_OptionButton, 0), New Point(Left4_OptionButton, 0), New Point(Center4_OptionButton, Height_PictureBox / 2), New Point(Left4_OptionButton, PolygonButtom), New Point(Left3_OptionButton, PolygonButtom), New Point(Center3_OptionButton, Height_PictureBox / 2)})
        '   設計条件,設計・断面条件
        G.FillPolygon(BlueBrush, New Point() {New Point(Left4_OptionButton, 0), New Point(Width_PictureBox, 0), New Point(Width_PictureBox, PolygonButtom), New Point(Left4_OptionButton, PolygonButtom), New Point(Center4_OptionButton, Height_PictureBox / 2)})
        ' The fill above reaches x = 1149, while the outline stops at 1148 so the right border
        ' lands on the last column of a 1149-wide area.
        G.DrawPolygon(LinePen, New Point() {New Point(Left4_OptionButton, 0), New Point(Width_PictureBox - 1, 0), New Point(Width_PictureBox - 1, PolygonButtom), New Point(Left4_OptionButton, PolygonButtom), New Point(Center4_OptionButton, Height_PictureBox / 2)})
        '   現在の選択
        G.DrawString("検討部位(" + WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No) + ")", LabelFont, Brushes.Gray, (Center_OptionButton + Center2_OptionButton) / 2, (0 + PolygonButtom) / 2, sf)
        '   検討項目,検討部位
        G.DrawString("設計風圧力", LabelFont, Brushes.Gray, (Center2_OptionButton + Center3_OptionButton) / 2, (0 + PolygonButtom) / 2, sf)
        '   設計項目,材料
        G.DrawString("許容風圧力・許容応力", LabelFont, Brushes.Gray, (Center3_OptionButton + Center4_OptionButton) / 2, (0 + PolygonButtom) / 2, sf)
        '   設計条件,設計・断面条件
        G.DrawString("結果", LabelFont, Brushes.Black, (Center4_OptionButton + Width_PictureBox) / 2, (0 + PolygonButtom) / 2, sf)

        ' The drawing objects are released here; the bitmap stays in use as the box's image.
        G.Dispose()
        sf.Dispose()
        CyanBrush.Dispose()
        BlueBrush.Dispose()
        LinePen.Dispose()
        LabelFont.Dispose()
        ' The new image is assigned before the old one is disposed, so the box never points at a
        ' disposed image and repeated calls leave no old bitmaps behind.
        Dim OldImage As Image = FlowPictureBox.Image
        FlowPictureBox.Image = FlowBitMap
        If OldImage IsNot Nothing Then OldImage.Dispose()

    End Sub

End Class
