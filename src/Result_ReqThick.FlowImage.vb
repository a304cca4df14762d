' Draws a one-row flow diagram as a bitmap and shows it in FlowPictureBox. Set_Flow_Image lays
' four segments across a fixed 1069 by 36 area. Each of the first three ends in a point that fits
' into the next segment's notch, and the last is a plain box shaded darker. It then writes a
' centred label in each segment, the first built from WelbeRa.OptSelected_Name indexed by
' WelbeRa.OptSelected_No. The font and graphics are released before the bitmap becomes the picture
' box image.
Partial Public Class Result_ReqThick
    Inherits System.Windows.Forms.Form

    '-----------------------------------------------------------------------------------------------
    'Subルーチン名 : Set_Flow_Image
    'Subルーチン機能 : フロー図を画像で作成する
    'Subルーチン入力 : 
    '   フロー図に表示される文字は Const宣言で指定すること。
    'Subルーチン出力 : 無し
    '履歴 : 1.00  2006/04/08 
    '-----------------------------------------------------------------------------------------------
    Private Sub Set_Flow_Image()

        Dim bmp As New Bitmap(FlowPictureBox.Width, FlowPictureBox.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)

        Dim sf As New StringFormat()
        sf.Alignment = StringAlignment.Center           '文字の中央揃え
        sf.LineAlignment = StringAlignment.Center       '行の真ん中に文字を合わせる

        ' The diagram is drawn at these fixed pixel sizes, and the picture box is resized to match
        ' them.
        Dim MasterWidth As Single = 1069
        Dim MasterHeight As Single = 36

        Dim CharSize As Single = 12
        Dim CharFont As String = "MS UI Gothic"
        Dim FlowFont As New Font(CharFont, CharSize)

        '------------------------------------------------------------------------------------
        'フロー図のサイズを直接指定する
        '  PictureBoxの大きさをフロー図にあわせる
        FlowPictureBox.Size = New Size(MasterWidth, MasterHeight)
        '------------------------------------------------------------------------------------
        'フロー図の外形枠、文字位置座標を設定する

        'フチを残す
        Dim MW0 As Single = (MasterWidth / 4) * 0 - MasterHeight / 4
        ' Segment boundaries fall at each quarter of the width (267.25), and each point or notch
        ' reaches a quarter of the height (9) to either side; e.g. MW2 = 267.25 - 9 = 258.25 and
        ' MW3 = 276.25.
        Dim MW1 As Single = (MasterWidth / 4) * 0 + MasterHeight / 4
        Dim MW2 As Single = (MasterWidth / 4) * 1 - MasterHeight / 4
        Dim MW3 As Single = (MasterWidth / 4) * 1 + MasterHeight / 4
        Dim MW4 As Single = (MasterWidth / 4) * 2 - MasterHeight / 4
        Dim MW5 As Single = (MasterWidth / 4) * 2 + MasterHeight / 4
        Dim MW6 As Single = (MasterWidth / 4) * 3 - MasterHeight / 4
        Dim MW7 As Single = (MasterWidth / 4) * 3 + MasterHeight / 4
        ' Row 35 is the last pixel row of a 36-high image, so the bottom border stays visible.
        Dim MH1 As Single = MasterHeight - 1

        '0:(缶部)
        g.FillPolygon(Brushes.LightCyan, New Point() { _
        New Point(0, 0), _
        New Point(MW2, 0), _
        New Point(MW3, MasterHeight / 2), _
        New Point(MW2, MH1), _
        New Point(0, MH1)})
        ' The outline repeats the fill's vertices so the border matches the shading; Single
        ' coordinates become Integer pixels, e.g. 258.25 becomes 258.
        g.DrawPolygon(Pens.Black, New Point() {
            New Point(0, 0),
            New Point(MW2, 0),
            New Point(MW3, MasterHeight / 2),
            New Point(MW2, MH1),
            New Point(0, MH1)})

        '1:(CriSec01-02)
        g.FillPolygon(Brushes.LightCyan, New Point() { _
        New Point(MW2, 0), _
        New Point(MW4, 0), _
        New Point(MW5, MasterHeight / 2), _
        New Point(MW4, MH1), _
        New Point(MW2, MH1), _
        New Point(MW3, MasterHeight / 2)})
        ' The left notch at MW3 takes in the previous segment's point.
        g.DrawPolygon(Pens.Black, New Point() {
            New Point(MW2, 0),
            New Point(MW4, 0),
            New Point(MW5, MasterHeight / 2),
            New Point(MW4, MH1),
            New Point(MW2, MH1),
            New Point(MW3, MasterHeight / 2)})

        '2:(CriSec01-03)
        g.FillPolygon(Brushes.LightCyan, New Point() { _
        New Point(MW4, 0), _
        New Point(MW6, 0), _
        New Point(MW7, MasterHeight / 2), _
        New Point(MW6, MH1), _
        New Point(MW4, MH1), _
        New Point(MW5, MasterHeight / 2)})
        g.DrawPolygon(Pens.Black, New Point() {
            New Point(MW4, 0),
            New Point(MW6, 0),
            New Point(MW7, MasterHeight / 2),
            New Point(MW6, MH1),
            New Point(MW4, MH1),
            New Point(MW5, MasterHeight / 2)})

        '3:(CriSec01-04)
        g.FillPolygon(Brushes.LightBlue, New Point() { _
        New Point(MW6, 0), _
        New Point(MasterWidth, 0), _
        New Point(MasterWidth, MH1), _
        New Point(MW6, MH1), _
        New Point(MW7, MasterHeight / 2)})
        ' The outline uses MasterWidth - 1 (1068) so the right edge lands inside the bitmap, while
        ' the fill runs to 1069.
        g.DrawPolygon(Pens.Black, New Point() {
            New Point(MW6, 0),
            New Point(MasterWidth - 1, 0),
            New Point(MasterWidth - 1, MH1),
            New Point(MW6, MH1),
            New Point(MW7, MasterHeight / 2)})

        '------------------------------------------------------------------------------------
        ''フロー図に文字を描画する
        g.DrawString("検討部位(" & WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No) & ")", FlowFont, Brushes.Gray, (MW1 + MW3) / 2, (0 + MH1) / 2, sf)
        ' Each label is centred between its segment's left notch and right tip; this first one
        ' sits at x = (9 + 276.25) / 2 ≈ 142.6, y = 17.5.
        g.DrawString("設計風圧力", FlowFont, Brushes.Gray, (MW3 + MW5) / 2, (0 + MH1) / 2, sf)
        g.DrawString("許容風圧力・許容応力", FlowFont, Brushes.Gray, (MW5 + MW7) / 2, (0 + MH1) / 2, sf)
        ' The result label is drawn in black to stand out from the gray labels.
        g.DrawString("結果", FlowFont, Brushes.Black, (MW7 + MasterWidth) / 2, (0 + MH1) / 2, sf)

        '------------------------------------------------------------------------------------
        ''描画処理の破棄とPictureBoxへのビルド
        FlowFont.Dispose()
        g.Dispose()
        ' The bitmap is not disposed because the picture box keeps displaying it.
        FlowPictureBox.Image = bmp

    End Sub

End Class
