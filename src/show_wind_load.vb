Imports System.Drawing.Printing
Imports System.IO

''' <summary>
''' Result window for the wind-pressure calculation. It draws the same table three times from the
''' values held in WelbeRa: once on screen, once as a white copy kept for the clipboard and file
''' commands, and once on the printed page. Only OptSelected_No 1 (rooftop screen wall) and 2
''' (balcony railing) produce a table.
''' </summary>
Friend Class show_wind_load

#Region "宣言"
    ''' <summary>
    ''' These format objects are shared by all three drawing routines, and each routine sets them
    ''' again before use. stringFormat1 centres text both ways for value and unit cells.
    ''' stringFormat3 centres only vertically, so labels start at their x position and sit on the
    ''' row's middle line.
    ''' </summary>
    Dim stringFormat1 As New StringFormat
    ''' <summary>
    ''' stringFormat2 gets only Alignment = Center in each routine. Its LineAlignment stays at the
    ''' default Near, so text drawn with it would be centred horizontally on the given x and would
    ''' hang down from the given y.
    ''' </summary>
    Dim stringFormat2 As New StringFormat
    Dim stringFormat3 As New StringFormat
#End Region

    ''' <summary>
    ''' ClipPictureBox is moved far outside the client area, so it holds an image but is never seen.
    ''' The on-screen table and its white export copy are then each drawn once. Both bitmaps take
    ''' WindLoadPictureBox's size, so resizing that box resizes both. Neither is redrawn after load,
    ''' so later changes to WelbeRa do not show here.
    ''' </summary>
    Private Sub show_wind_load_Load(sender As Object, e As EventArgs) Handles Me.Load

        '------------------------------------------------------
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        '------------------------------------------------------

        ClipPictureBox.Location = New Point(10000, 10000)

        '### Result_display #############################################################################
        Result_display()
        '### Result_display #############################################################################

        '### Result_display_Clip #############################################################################
        Result_display_Clip()
        '### Result_display_Clip #############################################################################

    End Sub

    '### Result_display #############################################################################
    Protected Overridable Sub Result_display()

        ' The window opens at the position held in WelbeRa.LX and WelbeRa.LY.
        Me.DesktopLocation = New Point(WelbeRa.LX, WelbeRa.LY)

        ' The table is drawn once into a bitmap the size of WindLoadPictureBox (794 x 545). All
        ' coordinates below are pixels of that bitmap, and anything beyond its size is cut off.
        Dim bmp As Bitmap
        ' A Bitmap made from a width and height alone is 32-bit ARGB and starts fully transparent.
        ' The fill a few lines down makes every pixel opaque before anything else is drawn. With
        ' the 794 x 545 box this is 432,730 pixels.
        bmp = New Bitmap(WindLoadPictureBox.Width, WindLoadPictureBox.Height)
        Dim g As Graphics
        ' Everything from here to the Dispose call draws into bmp in memory. The window shows none
        ' of it until the finished bitmap is assigned to WindLoadPictureBox near the end of the
        ' routine.
        g = Graphics.FromImage(bmp)

        Dim myRegion1 As Region
        ' The region is exactly the bitmap rectangle, from (0, 0) to the box's width and height.
        ' Filling it paints the whole image, the same pixels FillRectangle with myRect1 would
        ' cover.
        Dim myRect1 As Rectangle = New Rectangle(0, 0, WindLoadPictureBox.Width, WindLoadPictureBox.Height)
        myRegion1 = New Region(myRect1)
        ' The screen version has a light grey background; the export copy uses white.
        Dim mySolidBrush1 As SolidBrush = New SolidBrush(Color.FromArgb(255, 242, 242, 242))
        ' The fill comes first because each later call paints over what is already there. Lines
        ' sit on the grey, text sits on the lines, and the perspective picture, drawn last, covers
        ' anything beneath it. Moving this call further down would hide everything drawn before
        ' it.
        g.FillRegion(mySolidBrush1, myRegion1)

        '########################################################################################################
        stringFormat1.Alignment = StringAlignment.Center
        ' LineAlignment = Center makes the y given to DrawString the vertical middle of the text.
        ' That is why every cell passes its row midpoint, for example (Y1 + Y2) / 2 = (180 + 200)
        ' / 2 = 190 for the first option 1 row on screen.
        stringFormat1.LineAlignment = StringAlignment.Center

        stringFormat2.Alignment = StringAlignment.Center

        ' Alignment is left at its default, Near, so stringFormat3 text begins at the given x. For
        ' option 1 the symbol, name and detail labels start at X1 + dx = 30, X2 + dx = 70 and X3 +
        ' dx = 300.
        stringFormat3.LineAlignment = StringAlignment.Center

        '.......................................................................................................
        Dim FontSizeNo1 As Single = 10
        ' Font sizes are in points. On the bitmap, points become pixels through the bitmap's
        ' resolution. At 96 dpi a 10-point label is about 13 px tall and fits inside a 20 px row,
        ' and the 14-point title is about 19 px.
        Dim FontSizeNo1_1 As Single = 14
        Dim FontSizeNo1_2 As Single = 8
        ' Every Font in this routine is built from this family name. If the family is not
        ' installed, GDI+ substitutes another font. Spacing set by hand, such as the gap left for
        ' the superscript 2 in the unit text, may then no longer line up.
        Dim FontName1 As String = "MS UI Gothic"
        '.......................................................................................................
        Dim FontSizeNo2 As Single = 7
        ' These are the offsets of the superscript 2 from the unit cell centre: 12 px to the right
        ' and 3 px up.
        Dim Font2_interval1 As Single = 12
        ' Screen y grows downward, so −3 lifts the superscript above the unit text's middle line.
        ' The 12 px x offset is added to the unit cell centre, not to the left edge of the unit
        ' text.
        Dim Font2_interval2 As Single = -3
        '.......................................................................................................
        Dim h_au1 As Single = 20 'キャプション行間隔
        '.......................................................................................................
        Dim dx1 As Single = 10
        ' dy2 is the top of the title and also the base of the table, because Y0 = dy2 +
        ' EqImage1Y_No2. Moving the title down by some amount moves every table border and label
        ' down by the same amount.
        Dim dy2 As Single = 20
        '.......................................................................................................
        'タイトル
        g.DrawString("設計風圧力計算結果", New Font(FontName1, FontSizeNo1_1), Brushes.Black, dx1, dy2)
        '.......................................................................................................
        'イメージ
        Dim EqImage1X As Single = 0
        ' The equation image's y is not added to dy2. The image therefore starts 10 px from the
        ' top while the title starts at 20 px, and moving the title leaves the image in place.
        Dim EqImage1Y As Single = 10
        ' DrawImage receives EqImage1L as the width and EqImage1W as the height, so the equation
        ' image is 210 x 80 px at (10, 10). It is drawn after the title at (10, 20), so it lies on
        ' top of the title where the two overlap.
        Dim EqImage1W As Single = 80
        Dim EqImage1L As Single = 210

        Dim EqImage1Y_No1 As Single = 115
        Dim EqImage1L_No1 As Single = 315
        If WelbeRa.OptSelected_No = 2 Then
            EqImage1Y_No1 = 173
            EqImage1L_No1 = 300
        End If

        ' Only OptSelected_No 1 and 2 are handled here and in the table and picture blocks below.
        ' Any other value leaves just the background and the title.
        If WelbeRa.OptSelected_No = 1 Then
            ' The screen uses the G equation images, and the export copy and printout use the W
            ' images. DrawImage throws if the source box holds no image.
            Dim ImageFromBin0 As Image = Result_image.EqRGPictureBox.Image()
            ' DrawImage with a width and height scales the source to 210 x 80 px whatever its own
            ' size, so a source of another shape is stretched. The image is read from the picture
            ' box on Result_image each time this routine runs.
            g.DrawImage(ImageFromBin0, dx1 + EqImage1X, EqImage1Y, EqImage1L, EqImage1W)
        ElseIf WelbeRa.OptSelected_No = 2 Then
            ' Option 2's G image goes into the same 210 x 80 px box at the same position, (10,
            ' 10).
            Dim ImageFromBin0 As Image = Result_image.EqBGPictureBox.Image()
            g.DrawImage(ImageFromBin0, dx1 + EqImage1X, EqImage1Y, EqImage1L, EqImage1W)
        End If
        '.......................................................................................................
        'キャプション文字位置等計算
        Dim NoX As Single = 10
        ' Option 2 starts its caption 20 px higher than option 1 because its table has 19 rows
        ' instead of 15. With dy2 = 20 and h_au2 = 20, the last border is Y20 = 20 + 120 + 400 =
        ' 540, just inside the 545 px bitmap. Option 1 ends at Y16 = 20 + 140 + 320 = 480.
        Dim EqImage1Y_No2 As Single
        ' When OptSelected_No is neither 1 nor 2, EqImage1Y_No2 keeps the Single default of 0 and
        ' Y0 becomes 20. No table block runs in that case, so no borders or values are drawn with
        ' these positions.
        If WelbeRa.OptSelected_No = 1 Then
            EqImage1Y_No2 = 140
        ElseIf WelbeRa.OptSelected_No = 2 Then
            EqImage1Y_No2 = 120
        End If
        ' All five values are column widths: KindX for the symbol, CapX for the name, CapY for the
        ' detail column from X3 to X4, UnitX for the value and UnitY for the unit.
        Dim KindX As Single = 40
        ' The column widths add up from X1 = 20: 40 + 230 + 370 + 60 + 60 = 760 px. The table
        ' therefore spans x 20 to 780.
        Dim CapX As Single = 230
        Dim CapY As Single = 370
        Dim UnitX As Single = 60
        Dim UnitY As Single = 60

        ' Every row border is Y0 plus a multiple of h_au2, so this single value sets the height of
        ' every row. For option 2 the bottom border is Y0 + 20 × h_au2. At h_au2 = 21 that would
        ' be 140 + 420 = 560, past the 545 px bitmap, and the last row would be cut off.
        Dim h_au2 As Single = 20 'キャプション行間隔
        ' dx is the left padding of left-aligned labels inside their cells. dx1 and NoX also hold
        ' 10, but the three are separate values, and changing dx moves only cell text, not the
        ' borders.
        Dim dx As Single = 10
        Dim Cap2X As Single = 103
        Dim Cap2Y As Single = 231
        '.......................................................................................................
        'キャプション列点位置計算
        Dim X1 As Single = dx1 + NoX
        ' On screen the column borders are X1 = 20, X2 = 60, X3 = 290, X4 = 660, X5 = 720 and X6 =
        ' 780. That leaves 14 px of the 794 px bitmap to the right of the table.
        Dim X2 As Single = X1 + KindX
        Dim X3 As Single = X2 + CapX
        Dim X4 As Single = X3 + CapY
        Dim X5 As Single = X4 + UnitX
        ' X6 is the right edge of every full-width border and of the unit cell. Its pair with X5
        ' gives the unit centre (720 + 780) / 2 = 750, which anchors every unit text and
        ' superscript on screen.
        Dim X6 As Single = X5 + UnitY

        '.......................................................................................................
        'キャプション行点位置計算

        Dim Y0 As Single = dy2 + EqImage1Y_No2
        ' Row borders are evenly spaced 20 px apart. Option 1 has Y0 = 160, Y1 = 180, up to Y16 =
        ' 480. Option 2 has Y0 = 140, up to Y20 = 540. Only option 2 uses Y17 to Y20.
        Dim Y1 As Single = Y0 + 1.0F * h_au2
        Dim Y2 As Single = Y0 + 2.0F * h_au2
        Dim Y3 As Single = Y0 + 3.0F * h_au2
        Dim Y4 As Single = Y0 + 4.0F * h_au2
        Dim Y5 As Single = Y0 + 5.0F * h_au2
        Dim Y6 As Single = Y0 + 6.0F * h_au2
        Dim Y7 As Single = Y0 + 7.0F * h_au2
        Dim Y8 As Single = Y0 + 8.0F * h_au2
        Dim Y9 As Single = Y0 + 9.0F * h_au2
        Dim Y10 As Single = Y0 + 10.0F * h_au2
        Dim Y11 As Single = Y0 + 11.0F * h_au2
        Dim Y12 As Single = Y0 + 12.0F * h_au2
        Dim Y13 As Single = Y0 + 13.0F * h_au2
        Dim Y14 As Single = Y0 + 14.0F * h_au2

        Dim Y15 As Single = Y0 + 15.0F * h_au2
        Dim Y16 As Single = Y0 + 16.0F * h_au2
        Dim Y17 As Single = Y0 + 17.0F * h_au2
        Dim Y18 As Single = Y0 + 18.0F * h_au2
        Dim Y19 As Single = Y0 + 19.0F * h_au2
        Dim Y20 As Single = Y0 + 20.0F * h_au2

        ' The rooftop table has fifteen data rows between Y1 and Y16: four W rows, four Cf rows,
        ' and then one row each for q, V0, Y, Er, H', ZG and α. Its caption is drawn at (20, 160)
        ' without a StringFormat, so the caption's top edge is Y0, above the first border at 180.
        If WelbeRa.OptSelected_No = 1 Then
            '.......................................................................................................
            'キャプション文書
            g.DrawString("屋上目隠し壁", New Font(FontName1, FontSizeNo1), Brushes.Black, dx1 + NoX, dy2 + EqImage1Y_No2)
            '.......................................................................................................
            '罫線描画 
            g.DrawLine(New Pen(Color.Black), X1, Y1, X6, Y1)
            ' Borders between rows inside a group start at X3. The symbol and name cells of W
            ' (rows 1–4) and Cf (rows 5–8) therefore read as one merged cell each. Full-width
            ' borders at Y1, Y5 and Y9 to Y16 start each group and each single-row item.
            g.DrawLine(New Pen(Color.Black), X3, Y2, X6, Y2)
            ' Inside the option 1 W group the row borders lie at Y2 = 200, Y3 = 220 and Y4 = 240.
            ' Each runs from X3 = 290 to X6 = 780.
            g.DrawLine(New Pen(Color.Black), X3, Y3, X6, Y3)

            g.DrawLine(New Pen(Color.Black), X3, Y4, X6, Y4)
            ' The full-width border at Y5 = 260 closes the W group and opens the Cf group, so it
            ' also ends the merged symbol and name cells of W.
            g.DrawLine(New Pen(Color.Black), X1, Y5, X6, Y5)
            g.DrawLine(New Pen(Color.Black), X3, Y6, X6, Y6)
            g.DrawLine(New Pen(Color.Black), X3, Y7, X6, Y7)

            ' Y8 = 320 is the last border inside the Cf group. The next border, at Y9, runs across
            ' the whole table.
            g.DrawLine(New Pen(Color.Black), X3, Y8, X6, Y8)

            ' From Y9 = 340 downward every border spans X1 to X6, because each remaining item
            ' takes one row of its own.
            g.DrawLine(New Pen(Color.Black), X1, Y9, X6, Y9)
            g.DrawLine(New Pen(Color.Black), X1, Y10, X6, Y10)
            g.DrawLine(New Pen(Color.Black), X1, Y11, X6, Y11)
            g.DrawLine(New Pen(Color.Black), X1, Y12, X6, Y12)
            g.DrawLine(New Pen(Color.Black), X1, Y13, X6, Y13)
            g.DrawLine(New Pen(Color.Black), X1, Y14, X6, Y14)
            g.DrawLine(New Pen(Color.Black), X1, Y15, X6, Y15)
            ' Y16 = 480 is the bottom edge of the option 1 table, and the four vertical lines
            ' below also stop at Y16. Adding a row means moving this line and all four verticals
            ' together.
            g.DrawLine(New Pen(Color.Black), X1, Y16, X6, Y16)

            '縦線  
            g.DrawLine(New Pen(Color.Black), X1, Y1, X1, Y16)
            ' Together with the X1 line above, vertical borders stand only at X1, X2, X4 and X6.
            ' X3 and X5 are text positions with no dividing line.
            g.DrawLine(New Pen(Color.Black), X2, Y1, X2, Y16)
            ' X4 = 660 separates the detail column from the value column. With no line at X5 =
            ' 720, the value and unit share one framed cell from 660 to 780.
            g.DrawLine(New Pen(Color.Black), X4, Y1, X4, Y16)
            g.DrawLine(New Pen(Color.Black), X6, Y1, X6, Y16)

            ' The symbol and name are centred on the first row of their group, for example (Y1 +
            ' Y2) / 2 = 190 px for option 1, not on the middle of the merged cell.
            g.DrawString("Ｗ", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y1 + Y2) / 2.0F, stringFormat3)
            ' The name starts at X2 + dx = 70 on the same midline as the symbol, which is y = 190
            ' for option 1.
            g.DrawString("設計風圧力", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y1 + Y2) / 2.0F, stringFormat3)
            ' In each row the detail text, value and unit share the row midpoint as their y. Only
            ' their x positions and StringFormat differ: labels start at an x, while values and
            ' units are centred on one.
            g.DrawString("正圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y1 + Y2) / 2.0F, stringFormat3)
            ' Values are centred in the X4..X5 cell, for example at (660 + 720) / 2 = 690 px. CStr
            ' follows the current culture and gives no fixed number of decimals, unlike q and Er,
            ' which go through Format.
            g.DrawString(CStr(WelbeRa.SC_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X4 + X5) / 2.0F, (Y1 + Y2) / 2.0F, stringFormat1)
            ' The unit is centred on (X5 + X6) / 2 = 750 with stringFormat1, so its width spreads
            ' evenly around 750. The superscript offset of +12 counts on this centring to reach
            ' the gap after m.
            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y1 + Y2) / 2.0F, stringFormat1)
            ' The unit text leaves two spaces after m so that this 7-point 2 can be overlaid as a
            ' superscript, 12 px right of and 3 px above the unit cell centre. For example, the
            ' centre is (720 + 780) / 2 = 750, so the 2 is centred at x = 762. Changing the unit
            ' text, its font size or these offsets moves the 2 off the gap.
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                         (X5 + X6) / 2.0F + Font2_interval1, (Y1 + Y2) / 2.0F + Font2_interval2, stringFormat1)

            ' The second W row is centred at (Y2 + Y3) / 2 = 210 for option 1. Each later row's
            ' midline is 20 px lower.
            g.DrawString("正圧　隅角部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y2 + Y3) / 2.0F, stringFormat3)
            ' In the rooftop table the 隅角部 row shows S1_P. The balcony layout labels the same
            ' field 部位Ⅰ.
            g.DrawString(CStr(WelbeRa.S1_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X4 + X5) / 2.0F, (Y2 + Y3) / 2.0F, stringFormat1)

            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y2 + Y3) / 2.0F, stringFormat1)
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                         (X5 + X6) / 2.0F + Font2_interval1, (Y2 + Y3) / 2.0F + Font2_interval2, stringFormat1)

            ' HC_P and H1_P fill rows 3 and 4 of the W group, at midlines 230 and 250 for option
            ' 1.
            g.DrawString("負圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y3 + Y4) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.HC_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y3 + Y4) / 2.0F, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y3 + Y4) / 2.0F, stringFormat1)
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                        (X5 + X6) / 2.0F + Font2_interval1, (Y3 + Y4) / 2.0F + Font2_interval2, stringFormat1)

            g.DrawString("負圧　隅角部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y4 + Y5) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.H1_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y4 + Y5) / 2.0F, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y4 + Y5) / 2.0F, stringFormat1)
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                        (X5 + X6) / 2.0F + Font2_interval1, (Y4 + Y5) / 2.0F + Font2_interval2, stringFormat1)

            ' The Cf symbol and name sit on the first Cf row, midline (260 + 280) / 2 = 270 for
            ' option 1. Rows 5 to 8 list the same four cases as the W group, in the same order.
            g.DrawString("Cf", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y5 + Y6) / 2.0F, stringFormat3)
            g.DrawString("ピーク風力係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y5 + Y6) / 2.0F, stringFormat3)
            g.DrawString("正圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y5 + Y6) / 2.0F, stringFormat3)
            ' Cf values are also converted with CStr. Their unit cell shows [ - ] and gets no
            ' superscript, because only the N/m rows draw the extra 2.
            g.DrawString(CStr(WelbeRa.SC_CGpeak), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y5 + Y6) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y5 + Y6) / 2.0F, stringFormat1)

            g.DrawString("正圧　隅角部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y6 + Y7) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.S1_CGpeak), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y6 + Y7) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y6 + Y7) / 2.0F, stringFormat1)

            g.DrawString("負圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y7 + Y8) / 2.0F, stringFormat3)
            ' Negative-pressure peak coefficients are shown with their sign flipped, while the
            ' negative-pressure W values above are shown as stored. The same negation appears in
            ' the export and print routines, so all three must change together.
            g.DrawString(CStr(WelbeRa.HC_CGpeak * -1), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y7 + Y8) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y7 + Y8) / 2.0F, stringFormat1)

            g.DrawString("負圧　隅角部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y8 + Y9) / 2.0F, stringFormat3)
            ' Worked example: if H1_CGpeak holds −2.5, the cell shows 2.5, and a stored 2.5 would
            ' appear as −2.5.
            g.DrawString(CStr(WelbeRa.H1_CGpeak * -1), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y8 + Y9) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y8 + Y9) / 2.0F, stringFormat1)

            ' q takes the single row from Y9 = 340 to Y10 = 360 and is centred at 350 for option
            ' 1. No detail text is drawn for it, so its cell from X3 to X4 stays empty.
            g.DrawString("q", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y9 + Y10) / 2.0F, stringFormat3)
            g.DrawString("平均速度圧", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y9 + Y10) / 2.0F, stringFormat3)
            ' q uses the Format0 pattern from WelbeRa, so that pattern fixes its decimals.
            g.DrawString(Format(WelbeRa.Q0, WelbeRa.Format0), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y9 + Y10) / 2.0F, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y9 + Y10) / 2.0F, stringFormat1)
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                         (X5 + X6) / 2.0F + Font2_interval1, (Y9 + Y10) / 2.0F + Font2_interval2, stringFormat1)

            ' V0 is centred at 370 for option 1. Its detail cell holds the prefecture and city.
            ' The Y row shows Sai_Name there, and the ZG and α rows show Sodo_Name, while the q,
            ' Er and H' rows leave that cell empty.
            g.DrawString("V0", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y10 + Y11) / 2.0F, stringFormat3)
            g.DrawString("基準風速", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y10 + Y11) / 2.0F, stringFormat3)
            ' Prefecture and city are joined with one space and drawn from X3 + dx. The text is
            ' drawn at a point rather than in a rectangle, so it is neither wrapped nor clipped to
            ' the cell.
            g.DrawString(WelbeRa.disp_pref + " " + WelbeRa.disp_city, New Font(FontName1, FontSizeNo1), Brushes.Black,
                         X3 + dx, (Y10 + Y11) / 2.0F, stringFormat3)
            ' V0 goes through CStr, and its unit [m/sec] has no superscript.
            g.DrawString(CStr(WelbeRa.V0), New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X4 + X5) / 2.0F, (Y10 + Y11) / 2.0F, stringFormat1)
            g.DrawString("[m/sec]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y10 + Y11) / 2.0F, stringFormat1)

            ' The Y row is centred at 390 for option 1. Both the detail text and the value come
            ' from arrays indexed by the same Sai_No.
            g.DrawString("Y", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y11 + Y12) / 2.0F, stringFormat3)
            g.DrawString("再現期間", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y11 + Y12) / 2.0F, stringFormat3)
            ' Sai_Name and Sai share the index Sai_No, which must be valid for both arrays.
            ' Otherwise drawing stops with an exception.
            g.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         X3 + dx, (Y11 + Y12) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.Sai(WelbeRa.Sai_No)), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y11 + Y12) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y11 + Y12) / 2.0F, stringFormat1)

            ' Er is centred at 410 for option 1. Its long description starts at X2 + dx = 70 and
            ' is drawn at a point, not in a box. It is therefore not wrapped at X3, and a
            ' description wider than the name column runs on into the detail column.
            g.DrawString("Er", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y12 + Y13) / 2.0F, stringFormat3)
            g.DrawString("平均風速の高さ方向の分布を表す係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y12 + Y13) / 2.0F, stringFormat3)
            ' Er is formatted with Format2, not with Format0 as q is.
            g.DrawString(Format(WelbeRa.er, WelbeRa.Format2), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y12 + Y13) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y12 + Y13) / 2.0F, stringFormat1)

            ' H' is centred at 430 for option 1. HZb is converted with CStr and labelled in
            ' metres.
            g.DrawString("H'", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y13 + Y14) / 2.0F, stringFormat3)
            g.DrawString("建物基準高さHと5mのうち大きい方の値", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y13 + Y14) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.HZb), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y13 + Y14) / 2.0F, stringFormat1)
            g.DrawString("[ m ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y13 + Y14) / 2.0F, stringFormat1)

            ' ZG is centred at 450 and α at 470 for option 1. Both rows show the same roughness
            ' category name, taken from Sodo_Name at index Sodo_No.
            g.DrawString("ZG", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y14 + Y15) / 2.0F, stringFormat3)
            g.DrawString("地表面粗度区分による係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y14 + Y15) / 2.0F, stringFormat3)
            ' Roughness category 1 has its name drawn one point smaller (9 pt), and every other
            ' category uses 10 pt. The same rule is repeated for the α row and in all three
            ' drawing routines.
            If WelbeRa.Sodo_No = 1 Then
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1 - 1), Brushes.Black,
                         X3 + dx, (Y14 + Y15) / 2.0F, stringFormat3)
            Else
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1), Brushes.Black,
                             X3 + dx, (Y14 + Y15) / 2.0F, stringFormat3)
            End If

            ' Zg is converted with CStr, whereas q and Er pass through Format patterns.
            g.DrawString(CStr(WelbeRa.Zg), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y14 + Y15) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y14 + Y15) / 2.0F, stringFormat1)

            g.DrawString("α", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y15 + Y16) / 2.0F, stringFormat3)
            g.DrawString("地表面粗度区分による係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y15 + Y16) / 2.0F, stringFormat3)
            If WelbeRa.Sodo_No = 1 Then
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1 - 1), Brushes.Black,
                         X3 + dx, (Y15 + Y16) / 2.0F, stringFormat3)
            Else
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1), Brushes.Black,
                             X3 + dx, (Y15 + Y16) / 2.0F, stringFormat3)
            End If

            ' α is the last row of the option 1 table, between Y15 = 460 and Y16 = 480.
            g.DrawString(CStr(WelbeRa.Alpha), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y15 + Y16) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y15 + Y16) / 2.0F, stringFormat1)
            '.......................................................................................................
        ElseIf WelbeRa.OptSelected_No = 2 Then

            'キャプション文書
            g.DrawString("バルコニー手摺", New Font(FontName1, FontSizeNo1), Brushes.Black, dx1 + NoX, dy2 + EqImage1Y_No2)
            '.......................................................................................................
            '罫線描画 
            g.DrawLine(New Pen(Color.Black), X1, Y1, X6, Y1)
            ' In the balcony table, W takes rows 1–6 (中央部, 部位Ⅰ and 部位Ⅱ for positive, then negative
            ' pressure) and Cf takes rows 7–12, with rows inside each group divided only from X3.
            ' Full-width borders at Y1, Y7 and Y13 to Y20 start each group and each single-row
            ' item below.
            g.DrawLine(New Pen(Color.Black), X3, Y2, X6, Y2)
            ' For option 2, Y0 is 140, so the caption is drawn at (20, 140) and the first border
            ' at Y1 = 160. The W group's inner borders follow at 180, 200, 220, 240 and 260.
            g.DrawLine(New Pen(Color.Black), X3, Y3, X6, Y3)

            g.DrawLine(New Pen(Color.Black), X3, Y4, X6, Y4)
            g.DrawLine(New Pen(Color.Black), X3, Y5, X6, Y5)
            g.DrawLine(New Pen(Color.Black), X3, Y6, X6, Y6)

            ' Y7 = 280 runs the full width because it closes the six-row W group and opens the Cf
            ' group.
            g.DrawLine(New Pen(Color.Black), X1, Y7, X6, Y7)
            g.DrawLine(New Pen(Color.Black), X3, Y8, X6, Y8)
            g.DrawLine(New Pen(Color.Black), X3, Y9, X6, Y9)
            g.DrawLine(New Pen(Color.Black), X3, Y10, X6, Y10)
            g.DrawLine(New Pen(Color.Black), X3, Y11, X6, Y11)
            ' Y12 = 380 is the last border inside the Cf group, which covers Y7 to Y13.
            g.DrawLine(New Pen(Color.Black), X3, Y12, X6, Y12)

            ' From Y13 = 400 downward each item gets its own full-width row.
            g.DrawLine(New Pen(Color.Black), X1, Y13, X6, Y13)
            g.DrawLine(New Pen(Color.Black), X1, Y14, X6, Y14)
            g.DrawLine(New Pen(Color.Black), X1, Y15, X6, Y15)
            g.DrawLine(New Pen(Color.Black), X1, Y16, X6, Y16)
            g.DrawLine(New Pen(Color.Black), X1, Y17, X6, Y17)
            g.DrawLine(New Pen(Color.Black), X1, Y18, X6, Y18)
            g.DrawLine(New Pen(Color.Black), X1, Y19, X6, Y19)
            g.DrawLine(New Pen(Color.Black), X1, Y20, X6, Y20)

            '縦線
            g.DrawLine(New Pen(Color.Black), X1, Y1, X1, Y20)
            ' The option 2 verticals run from Y1 = 160 to Y20 = 540, at the same x positions as in
            ' option 1.
            g.DrawLine(New Pen(Color.Black), X2, Y1, X2, Y20)
            g.DrawLine(New Pen(Color.Black), X4, Y1, X4, Y20)
            g.DrawLine(New Pen(Color.Black), X6, Y1, X6, Y20)

            ' In option 2 the W symbol and name sit on the first of six rows, at midline (160 +
            ' 180) / 2 = 170.
            g.DrawString("Ｗ", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y1 + Y2) / 2.0F, stringFormat3)
            g.DrawString("設計風圧力", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y1 + Y2) / 2.0F, stringFormat3)
            g.DrawString("正圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y1 + Y2) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.SC_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X4 + X5) / 2.0F, (Y1 + Y2) / 2.0F, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y1 + Y2) / 2.0F, stringFormat1)
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                         (X5 + X6) / 2.0F + Font2_interval1, (Y1 + Y2) / 2.0F + Font2_interval2, stringFormat1)

            ' 部位Ⅰ shows S1_P here, the field option 1 labels 隅角部. The 部位Ⅱ row below shows S2_P,
            ' which in this file appears only in the balcony layout.
            g.DrawString("正圧　部位Ⅰ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y2 + Y3) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.S1_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                        (X4 + X5) / 2.0F, (Y2 + Y3) / 2.0F, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y2 + Y3) / 2.0F, stringFormat1)
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                         (X5 + X6) / 2.0F + Font2_interval1, (Y2 + Y3) / 2.0F + Font2_interval2, stringFormat1)

            g.DrawString("正圧　部位Ⅱ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y3 + Y4) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.S2_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                        (X4 + X5) / 2.0F, (Y3 + Y4) / 2.0F, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y3 + Y4) / 2.0F, stringFormat1)
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                         (X5 + X6) / 2.0F + Font2_interval1, (Y3 + Y4) / 2.0F + Font2_interval2, stringFormat1)

            ' The negative-pressure rows 4 to 6 repeat the positive labels in the same order and
            ' use HC_P, H1_P and H2_P, at midlines 230, 250 and 270.
            g.DrawString("負圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y4 + Y5) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.HC_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y4 + Y5) / 2.0F, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y4 + Y5) / 2.0F, stringFormat1)
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                        (X5 + X6) / 2.0F + Font2_interval1, (Y4 + Y5) / 2.0F + Font2_interval2, stringFormat1)

            g.DrawString("負圧　部位Ⅰ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y5 + Y6) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.H1_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y5 + Y6) / 2.0F, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y5 + Y6) / 2.0F, stringFormat1)
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                        (X5 + X6) / 2.0F + Font2_interval1, (Y5 + Y6) / 2.0F + Font2_interval2, stringFormat1)

            g.DrawString("負圧　部位Ⅱ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y6 + Y7) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.H2_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y6 + Y7) / 2.0F, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y6 + Y7) / 2.0F, stringFormat1)
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                        (X5 + X6) / 2.0F + Font2_interval1, (Y6 + Y7) / 2.0F + Font2_interval2, stringFormat1)

            ' Cf starts at Y7 = 280 in option 2, so its symbol and name are centred at 290.
            g.DrawString("Cf", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y7 + Y8) / 2.0F, stringFormat3)
            g.DrawString("ピーク風力係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y7 + Y8) / 2.0F, stringFormat3)
            g.DrawString("正圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y7 + Y8) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.SC_CGpeak), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y7 + Y8) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y7 + Y8) / 2.0F, stringFormat1)

            g.DrawString("正圧　部位Ⅰ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y8 + Y9) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.S1_CGpeak), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y8 + Y9) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y8 + Y9) / 2.0F, stringFormat1)

            g.DrawString("正圧　部位Ⅱ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y9 + Y10) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.S2_CGpeak), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y9 + Y10) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y9 + Y10) / 2.0F, stringFormat1)

            g.DrawString("負圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y10 + Y11) / 2.0F, stringFormat3)
            ' All three negative Cf rows of option 2 flip the sign, for HC_CGpeak, H1_CGpeak and
            ' H2_CGpeak alike. The three positive Cf rows above are shown unchanged.
            g.DrawString(CStr(WelbeRa.HC_CGpeak * -1), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y10 + Y11) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y10 + Y11) / 2.0F, stringFormat1)

            g.DrawString("負圧　部位Ⅰ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y11 + Y12) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.H1_CGpeak * -1), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y11 + Y12) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y11 + Y12) / 2.0F, stringFormat1)

            g.DrawString("負圧　部位Ⅱ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y12 + Y13) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.H2_CGpeak * -1), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y12 + Y13) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y12 + Y13) / 2.0F, stringFormat1)

            ' In option 2, q is centred at (400 + 420) / 2 = 410. The rows below it, V0, Y, Er,
            ' H', ZG and α, follow at 430, 450, 470, 490, 510 and 530.
            g.DrawString("q", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y13 + Y14) / 2.0F, stringFormat3)
            g.DrawString("平均速度圧", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y13 + Y14) / 2.0F, stringFormat3)
            g.DrawString(Format(WelbeRa.Q0, WelbeRa.Format0), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y13 + Y14) / 2.0F, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y13 + Y14) / 2.0F, stringFormat1)
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                        (X5 + X6) / 2.0F + Font2_interval1, (Y13 + Y14) / 2.0F + Font2_interval2, stringFormat1)

            g.DrawString("V0", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y14 + Y15) / 2.0F, stringFormat3)
            g.DrawString("基準風速", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y14 + Y15) / 2.0F, stringFormat3)
            g.DrawString(WelbeRa.disp_pref + " " + WelbeRa.disp_city, New Font(FontName1, FontSizeNo1), Brushes.Black,
                        X3 + dx, (Y14 + Y15) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.V0), New Font(FontName1, FontSizeNo1), Brushes.Black,
                        (X4 + X5) / 2.0F, (Y14 + Y15) / 2.0F, stringFormat1)
            g.DrawString("[m/sec]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X5 + X6) / 2.0F, (Y14 + Y15) / 2.0F, stringFormat1)

            g.DrawString("Y", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y15 + Y16) / 2.0F, stringFormat3)
            g.DrawString("再現期間", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y15 + Y16) / 2.0F, stringFormat3)
            g.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(FontName1, FontSizeNo1), Brushes.Black,
                        X3 + dx, (Y15 + Y16) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.Sai(WelbeRa.Sai_No)), New Font(FontName1, FontSizeNo1), Brushes.Black,
                        (X4 + X5) / 2.0F, (Y15 + Y16) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X5 + X6) / 2.0F, (Y15 + Y16) / 2.0F, stringFormat1)

            g.DrawString("Er", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y16 + Y17) / 2.0F, stringFormat3)
            g.DrawString("平均風速の高さ方向の分布を表す係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y16 + Y17) / 2.0F, stringFormat3)
            g.DrawString(Format(WelbeRa.er, WelbeRa.Format2), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y16 + Y17) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X5 + X6) / 2.0F, (Y16 + Y17) / 2.0F, stringFormat1)

            g.DrawString("H'", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y17 + Y18) / 2.0F, stringFormat3)
            g.DrawString("建物基準高さHと5mのうち大きい方の値", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y17 + Y18) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.HZb), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y17 + Y18) / 2.0F, stringFormat1)
            g.DrawString("[ m ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X5 + X6) / 2.0F, (Y17 + Y18) / 2.0F, stringFormat1)

            g.DrawString("ZG", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y18 + Y19) / 2.0F, stringFormat3)
            g.DrawString("地表面粗度区分による係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y18 + Y19) / 2.0F, stringFormat3)
            If WelbeRa.Sodo_No = 1 Then
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1 - 1), Brushes.Black,
                         X3 + dx, (Y18 + Y19) / 2.0F, stringFormat3)
            Else
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1), Brushes.Black,
                             X3 + dx, (Y18 + Y19) / 2.0F, stringFormat3)
            End If

            g.DrawString(CStr(WelbeRa.Zg), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y18 + Y19) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y18 + Y19) / 2.0F, stringFormat1)

            g.DrawString("α", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y19 + Y20) / 2.0F, stringFormat3)
            g.DrawString("地表面粗度区分による係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y19 + Y20) / 2.0F, stringFormat3)
            If WelbeRa.Sodo_No = 1 Then
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1 - 1), Brushes.Black,
                         X3 + dx, (Y19 + Y20) / 2.0F, stringFormat3)
            Else
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1), Brushes.Black,
                             X3 + dx, (Y19 + Y20) / 2.0F, stringFormat3)
            End If

            ' α is the last row of both layouts. Its midline, 530 here, is the lowest text on the
            ' option 2 bitmap.
            g.DrawString(CStr(WelbeRa.Alpha), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y19 + Y20) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y19 + Y20) / 2.0F, stringFormat1)
            '.......................................................................................................
        End If

        '########################################################################################################
        '透視図
        Dim PicW As Integer = 265
        ' PicW and PicL are the width and height of the screen-wall picture (265 x 160). PicW1 and
        ' PicL1 are the same for the balcony picture (292 x 132).
        Dim PicL As Integer = 160
        Dim PicW1 As Integer = 292
        Dim PicL1 As Integer = 132
        ' The perspective picture is drawn last, in the top-right area. For option 1 it covers x
        ' 390–655 and y 10–170, ending above the first table border at 180. For option 2 it covers
        ' x 350–642 and y 10–142, above Y1 = 160.
        If WelbeRa.OptSelected_No = 1 Then
            ' The picture's left edge at x 390 lies right of the equation image, which ends at 10
            ' + 210 = 220, so the two images do not overlap.
            Dim PicX As Single = 390
            Dim PicY As Single = 10
            ' If this call fails, the assignment to WindLoadPictureBox further down is never
            ' reached, and the box keeps whatever image it had.
            Dim ImageFromBin As Image = Result_image.BlindPictureBox.Image()
            g.DrawImage(ImageFromBin, PicX, PicY, PicW, PicL)
        ElseIf WelbeRa.OptSelected_No = 2 Then
            Dim PicX As Single = 350
            Dim PicY As Single = 10
            Dim ImageFromBin As Image = Result_image.BalconyPictureBox.Image()
            g.DrawImage(ImageFromBin, PicX, PicY, PicW1, PicL1)
        End If
        '########################################################################################################

        g.Dispose()

        ' The bitmap is handed to the picture box and stays with it. Only the Graphics object is
        ' released here.
        WindLoadPictureBox.Image = bmp

    End Sub
    '### Result_display ##########################################################################################

    '### Result_display_Clip #############################################################################
    Protected Overridable Sub Result_display_Clip()

        ' This routine has the same layout and values as Result_display, but draws on white with
        ' the W equation images and stores the result in the hidden ClipPictureBox. Any change to
        ' the table must be made here, in Result_display and in pd_PrintPage.
        Dim bmp As Bitmap
        ' The export bitmap takes its size from WindLoadPictureBox, not ClipPictureBox. The hidden
        ' box's own size plays no part, and the exported image lines up with the screen image
        ' pixel for pixel.
        bmp = New Bitmap(WindLoadPictureBox.Width, WindLoadPictureBox.Height)
        Dim g As Graphics
        ' As in the screen routine, drawing goes only to memory. The Graphics is disposed before
        ' the bitmap is assigned to ClipPictureBox.
        g = Graphics.FromImage(bmp)

        Dim myRegion1 As Region
        Dim myRect1 As Rectangle = New Rectangle(0, 0, WindLoadPictureBox.Width, WindLoadPictureBox.Height)
        myRegion1 = New Region(myRect1)
        ' Export copy background is opaque white.
        Dim mySolidBrush1 As SolidBrush = New SolidBrush(Color.FromArgb(255, 255, 255, 255))
        g.FillRegion(mySolidBrush1, myRegion1)

        '########################################################################################################
        stringFormat1.Alignment = StringAlignment.Center
        ' These format settings equal those set in Result_display. Running this routine after it
        ' leaves the shared formats in the same state.
        stringFormat1.LineAlignment = StringAlignment.Center

        stringFormat2.Alignment = StringAlignment.Center

        stringFormat3.LineAlignment = StringAlignment.Center

        '.......................................................................................................
        Dim FontSizeNo1 As Single = 10
        Dim FontSizeNo1_1 As Single = 14
        Dim FontSizeNo1_2 As Single = 8
        ' The font, sizes and offsets below are the screen values again. The two bitmaps differ in
        ' content only by background colour and equation images.
        Dim FontName1 As String = "MS UI Gothic"
        '.......................................................................................................
        Dim FontSizeNo2 As Single = 7
        Dim Font2_interval1 As Single = 12
        Dim Font2_interval2 As Single = -3
        '.......................................................................................................
        Dim h_au1 As Single = 20 'キャプション行間隔
        '.......................................................................................................
        Dim dx1 As Single = 10
        Dim dy2 As Single = 20
        '.......................................................................................................
        'タイトル
        g.DrawString("設計風圧力計算結果", New Font(FontName1, FontSizeNo1_1), Brushes.Black, dx1, dy2)
        '.......................................................................................................
        'イメージ
        Dim EqImage1X As Single = 0
        Dim EqImage1Y As Single = 10
        Dim EqImage1W As Single = 80
        Dim EqImage1L As Single = 210

        Dim EqImage1Y_No1 As Single = 115
        Dim EqImage1L_No1 As Single = 315
        If WelbeRa.OptSelected_No = 2 Then
            EqImage1Y_No1 = 173
            EqImage1L_No1 = 300
        End If

        ' Option 1 draws EqRW here, where the screen used EqRG, into the same 210 x 80 box at (10,
        ' 10).
        If WelbeRa.OptSelected_No = 1 Then
            ' The W equation images are used here, as in the printout.
            Dim ImageFromBin0 As Image = Result_image.EqRWPictureBox.Image()
            g.DrawImage(ImageFromBin0, dx1 + EqImage1X, EqImage1Y, EqImage1L, EqImage1W)
        ElseIf WelbeRa.OptSelected_No = 2 Then
            Dim ImageFromBin0 As Image = Result_image.EqBWPictureBox.Image()
            g.DrawImage(ImageFromBin0, dx1 + EqImage1X, EqImage1Y, EqImage1L, EqImage1W)
        End If
        '.......................................................................................................
        'キャプション文字位置等計算
        Dim NoX As Single = 10
        Dim EqImage1Y_No2 As Single
        If WelbeRa.OptSelected_No = 1 Then
            ' Y0 for the export copy is again 160 for option 1 and 140 for option 2, so borders
            ' and text land on the same pixel rows as on screen.
            EqImage1Y_No2 = 140
        ElseIf WelbeRa.OptSelected_No = 2 Then
            EqImage1Y_No2 = 120
        End If
        Dim KindX As Single = 40
        Dim CapX As Single = 230
        Dim CapY As Single = 370
        Dim UnitX As Single = 60
        Dim UnitY As Single = 60

        Dim h_au2 As Single = 20 'キャプション行間隔
        Dim dx As Single = 10
        Dim Cap2X As Single = 103
        Dim Cap2Y As Single = 231
        '.......................................................................................................
        'キャプション列点位置計算
        Dim X1 As Single = dx1 + NoX
        Dim X2 As Single = X1 + KindX
        Dim X3 As Single = X2 + CapX
        Dim X4 As Single = X3 + CapY
        Dim X5 As Single = X4 + UnitX
        Dim X6 As Single = X5 + UnitY

        '.......................................................................................................
        'キャプション行点位置計算

        Dim Y0 As Single = dy2 + EqImage1Y_No2
        Dim Y1 As Single = Y0 + 1.0F * h_au2
        Dim Y2 As Single = Y0 + 2.0F * h_au2
        Dim Y3 As Single = Y0 + 3.0F * h_au2
        Dim Y4 As Single = Y0 + 4.0F * h_au2
        Dim Y5 As Single = Y0 + 5.0F * h_au2
        Dim Y6 As Single = Y0 + 6.0F * h_au2
        Dim Y7 As Single = Y0 + 7.0F * h_au2
        Dim Y8 As Single = Y0 + 8.0F * h_au2
        Dim Y9 As Single = Y0 + 9.0F * h_au2
        Dim Y10 As Single = Y0 + 10.0F * h_au2
        Dim Y11 As Single = Y0 + 11.0F * h_au2
        Dim Y12 As Single = Y0 + 12.0F * h_au2
        Dim Y13 As Single = Y0 + 13.0F * h_au2
        Dim Y14 As Single = Y0 + 14.0F * h_au2

        Dim Y15 As Single = Y0 + 15.0F * h_au2
        Dim Y16 As Single = Y0 + 16.0F * h_au2
        Dim Y17 As Single = Y0 + 17.0F * h_au2
        Dim Y18 As Single = Y0 + 18.0F * h_au2
        Dim Y19 As Single = Y0 + 19.0F * h_au2
        Dim Y20 As Single = Y0 + 20.0F * h_au2

        ' For option 1 the export table spans y 180 to 480, with its caption text at (20, 160)
        ' above it.
        If WelbeRa.OptSelected_No = 1 Then
            '.......................................................................................................
            'キャプション文書
            g.DrawString("屋上目隠し壁", New Font(FontName1, FontSizeNo1), Brushes.Black, dx1 + NoX, dy2 + EqImage1Y_No2)
            '.......................................................................................................
            '罫線描画 
            g.DrawLine(New Pen(Color.Black), X1, Y1, X6, Y1)
            g.DrawLine(New Pen(Color.Black), X3, Y2, X6, Y2)
            g.DrawLine(New Pen(Color.Black), X3, Y3, X6, Y3)

            g.DrawLine(New Pen(Color.Black), X3, Y4, X6, Y4)
            ' Y5 = 260 in the export copy, as on screen, is where the W and Cf groups meet and
            ' where the merged W cells end.
            g.DrawLine(New Pen(Color.Black), X1, Y5, X6, Y5)
            g.DrawLine(New Pen(Color.Black), X3, Y6, X6, Y6)
            g.DrawLine(New Pen(Color.Black), X3, Y7, X6, Y7)

            g.DrawLine(New Pen(Color.Black), X3, Y8, X6, Y8)

            g.DrawLine(New Pen(Color.Black), X1, Y9, X6, Y9)
            g.DrawLine(New Pen(Color.Black), X1, Y10, X6, Y10)
            g.DrawLine(New Pen(Color.Black), X1, Y11, X6, Y11)
            g.DrawLine(New Pen(Color.Black), X1, Y12, X6, Y12)
            g.DrawLine(New Pen(Color.Black), X1, Y13, X6, Y13)
            g.DrawLine(New Pen(Color.Black), X1, Y14, X6, Y14)
            g.DrawLine(New Pen(Color.Black), X1, Y15, X6, Y15)
            ' The bottom border at Y16 = 480 leaves 545 − 480 = 65 px of white below the option 1
            ' table in the export image.
            g.DrawLine(New Pen(Color.Black), X1, Y16, X6, Y16)

            '縦線  
            g.DrawLine(New Pen(Color.Black), X1, Y1, X1, Y16)
            g.DrawLine(New Pen(Color.Black), X2, Y1, X2, Y16)
            g.DrawLine(New Pen(Color.Black), X4, Y1, X4, Y16)
            g.DrawLine(New Pen(Color.Black), X6, Y1, X6, Y16)

            g.DrawString("Ｗ", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y1 + Y2) / 2.0F, stringFormat3)
            g.DrawString("設計風圧力", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y1 + Y2) / 2.0F, stringFormat3)
            g.DrawString("正圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y1 + Y2) / 2.0F, stringFormat3)
            ' The first value is centred at (690, 190) and its unit at (750, 190). The superscript
            ' 2 drawn next lands at (762, 187).
            g.DrawString(CStr(WelbeRa.SC_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X4 + X5) / 2.0F, (Y1 + Y2) / 2.0F, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y1 + Y2) / 2.0F, stringFormat1)
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                         (X5 + X6) / 2.0F + Font2_interval1, (Y1 + Y2) / 2.0F + Font2_interval2, stringFormat1)

            g.DrawString("正圧　隅角部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y2 + Y3) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.S1_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y2 + Y3) / 2.0F, stringFormat1)

            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y2 + Y3) / 2.0F, stringFormat1)
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                         (X5 + X6) / 2.0F + Font2_interval1, (Y2 + Y3) / 2.0F + Font2_interval2, stringFormat1)

            g.DrawString("負圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y3 + Y4) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.HC_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y3 + Y4) / 2.0F, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y3 + Y4) / 2.0F, stringFormat1)
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                        (X5 + X6) / 2.0F + Font2_interval1, (Y3 + Y4) / 2.0F + Font2_interval2, stringFormat1)

            g.DrawString("負圧　隅角部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y4 + Y5) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.H1_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y4 + Y5) / 2.0F, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y4 + Y5) / 2.0F, stringFormat1)
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                        (X5 + X6) / 2.0F + Font2_interval1, (Y4 + Y5) / 2.0F + Font2_interval2, stringFormat1)

            ' The Cf group of the export image spans Y5 = 260 to Y9 = 340, with four rows at
            ' midlines 270, 290, 310 and 330.
            g.DrawString("Cf", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y5 + Y6) / 2.0F, stringFormat3)
            g.DrawString("ピーク風力係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y5 + Y6) / 2.0F, stringFormat3)
            g.DrawString("正圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y5 + Y6) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.SC_CGpeak), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y5 + Y6) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y5 + Y6) / 2.0F, stringFormat1)

            g.DrawString("正圧　隅角部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y6 + Y7) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.S1_CGpeak), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y6 + Y7) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y6 + Y7) / 2.0F, stringFormat1)

            g.DrawString("負圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y7 + Y8) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.HC_CGpeak * -1), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y7 + Y8) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y7 + Y8) / 2.0F, stringFormat1)

            g.DrawString("負圧　隅角部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y8 + Y9) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.H1_CGpeak * -1), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y8 + Y9) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y8 + Y9) / 2.0F, stringFormat1)

            ' q is centred at 350. Format0 is read from WelbeRa at the moment this routine runs,
            ' and the export bitmap is drawn only at load, so a later change to that pattern does
            ' not reach the copied or saved image.
            g.DrawString("q", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y9 + Y10) / 2.0F, stringFormat3)
            g.DrawString("平均速度圧", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y9 + Y10) / 2.0F, stringFormat3)
            g.DrawString(Format(WelbeRa.Q0, WelbeRa.Format0), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y9 + Y10) / 2.0F, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y9 + Y10) / 2.0F, stringFormat1)
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                         (X5 + X6) / 2.0F + Font2_interval1, (Y9 + Y10) / 2.0F + Font2_interval2, stringFormat1)

            g.DrawString("V0", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y10 + Y11) / 2.0F, stringFormat3)
            g.DrawString("基準風速", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y10 + Y11) / 2.0F, stringFormat3)
            g.DrawString(WelbeRa.disp_pref + " " + WelbeRa.disp_city, New Font(FontName1, FontSizeNo1), Brushes.Black,
                         X3 + dx, (Y10 + Y11) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.V0), New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X4 + X5) / 2.0F, (Y10 + Y11) / 2.0F, stringFormat1)
            g.DrawString("[m/sec]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y10 + Y11) / 2.0F, stringFormat1)

            g.DrawString("Y", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y11 + Y12) / 2.0F, stringFormat3)
            g.DrawString("再現期間", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y11 + Y12) / 2.0F, stringFormat3)
            ' The Y row of the export image is centred at 390 and reads Sai_Name and Sai at the
            ' same index as the screen does.
            g.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         X3 + dx, (Y11 + Y12) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.Sai(WelbeRa.Sai_No)), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y11 + Y12) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y11 + Y12) / 2.0F, stringFormat1)

            g.DrawString("Er", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y12 + Y13) / 2.0F, stringFormat3)
            g.DrawString("平均風速の高さ方向の分布を表す係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y12 + Y13) / 2.0F, stringFormat3)
            ' Er is written with Format2 at y 410. It is the only value in this routine that uses
            ' that pattern.
            g.DrawString(Format(WelbeRa.er, WelbeRa.Format2), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y12 + Y13) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y12 + Y13) / 2.0F, stringFormat1)

            g.DrawString("H'", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y13 + Y14) / 2.0F, stringFormat3)
            g.DrawString("建物基準高さHと5mのうち大きい方の値", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y13 + Y14) / 2.0F, stringFormat3)
            ' H' is centred at 430 and shows HZb through CStr.
            g.DrawString(CStr(WelbeRa.HZb), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y13 + Y14) / 2.0F, stringFormat1)
            g.DrawString("[ m ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y13 + Y14) / 2.0F, stringFormat1)

            g.DrawString("ZG", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y14 + Y15) / 2.0F, stringFormat3)
            g.DrawString("地表面粗度区分による係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y14 + Y15) / 2.0F, stringFormat3)
            ' The roughness-name check repeats here for the ZG row at 450 and again for α at 470,
            ' so both rows use the same font size.
            If WelbeRa.Sodo_No = 1 Then
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1 - 1), Brushes.Black,
                         X3 + dx, (Y14 + Y15) / 2.0F, stringFormat3)
            Else
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1), Brushes.Black,
                             X3 + dx, (Y14 + Y15) / 2.0F, stringFormat3)
            End If

            g.DrawString(CStr(WelbeRa.Zg), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y14 + Y15) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y14 + Y15) / 2.0F, stringFormat1)

            g.DrawString("α", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y15 + Y16) / 2.0F, stringFormat3)
            g.DrawString("地表面粗度区分による係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y15 + Y16) / 2.0F, stringFormat3)
            If WelbeRa.Sodo_No = 1 Then
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1 - 1), Brushes.Black,
                         X3 + dx, (Y15 + Y16) / 2.0F, stringFormat3)
            Else
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1), Brushes.Black,
                             X3 + dx, (Y15 + Y16) / 2.0F, stringFormat3)
            End If

            ' α closes the option 1 export table, with its value centred at (690, 470).
            g.DrawString(CStr(WelbeRa.Alpha), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y15 + Y16) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y15 + Y16) / 2.0F, stringFormat1)
            '.......................................................................................................
        ElseIf WelbeRa.OptSelected_No = 2 Then

            'キャプション文書
            g.DrawString("バルコニー手摺", New Font(FontName1, FontSizeNo1), Brushes.Black, dx1 + NoX, dy2 + EqImage1Y_No2)
            '.......................................................................................................
            '罫線描画 
            g.DrawLine(New Pen(Color.Black), X1, Y1, X6, Y1)
            ' For option 2 the export caption sits at (20, 140), and the W group's inner borders
            ' lie at 180 to 260, as on screen.
            g.DrawLine(New Pen(Color.Black), X3, Y2, X6, Y2)
            g.DrawLine(New Pen(Color.Black), X3, Y3, X6, Y3)

            g.DrawLine(New Pen(Color.Black), X3, Y4, X6, Y4)
            g.DrawLine(New Pen(Color.Black), X3, Y5, X6, Y5)
            g.DrawLine(New Pen(Color.Black), X3, Y6, X6, Y6)

            ' Y7 = 280 is the full-width border between W and Cf in the export copy as well.
            g.DrawLine(New Pen(Color.Black), X1, Y7, X6, Y7)
            g.DrawLine(New Pen(Color.Black), X3, Y8, X6, Y8)
            g.DrawLine(New Pen(Color.Black), X3, Y9, X6, Y9)
            g.DrawLine(New Pen(Color.Black), X3, Y10, X6, Y10)
            g.DrawLine(New Pen(Color.Black), X3, Y11, X6, Y11)
            g.DrawLine(New Pen(Color.Black), X3, Y12, X6, Y12)

            g.DrawLine(New Pen(Color.Black), X1, Y13, X6, Y13)
            g.DrawLine(New Pen(Color.Black), X1, Y14, X6, Y14)
            g.DrawLine(New Pen(Color.Black), X1, Y15, X6, Y15)
            g.DrawLine(New Pen(Color.Black), X1, Y16, X6, Y16)
            g.DrawLine(New Pen(Color.Black), X1, Y17, X6, Y17)
            g.DrawLine(New Pen(Color.Black), X1, Y18, X6, Y18)
            g.DrawLine(New Pen(Color.Black), X1, Y19, X6, Y19)
            g.DrawLine(New Pen(Color.Black), X1, Y20, X6, Y20)

            '縦線
            g.DrawLine(New Pen(Color.Black), X1, Y1, X1, Y20)
            g.DrawLine(New Pen(Color.Black), X2, Y1, X2, Y20)
            g.DrawLine(New Pen(Color.Black), X4, Y1, X4, Y20)
            g.DrawLine(New Pen(Color.Black), X6, Y1, X6, Y20)

            g.DrawString("Ｗ", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y1 + Y2) / 2.0F, stringFormat3)
            g.DrawString("設計風圧力", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y1 + Y2) / 2.0F, stringFormat3)
            g.DrawString("正圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y1 + Y2) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.SC_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X4 + X5) / 2.0F, (Y1 + Y2) / 2.0F, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y1 + Y2) / 2.0F, stringFormat1)
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                         (X5 + X6) / 2.0F + Font2_interval1, (Y1 + Y2) / 2.0F + Font2_interval2, stringFormat1)

            ' In the export copy, too, 部位Ⅰ reads S1_P and 部位Ⅱ reads S2_P, at midlines 190 and 210.
            g.DrawString("正圧　部位Ⅰ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y2 + Y3) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.S1_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                        (X4 + X5) / 2.0F, (Y2 + Y3) / 2.0F, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y2 + Y3) / 2.0F, stringFormat1)
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                         (X5 + X6) / 2.0F + Font2_interval1, (Y2 + Y3) / 2.0F + Font2_interval2, stringFormat1)

            g.DrawString("正圧　部位Ⅱ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y3 + Y4) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.S2_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                        (X4 + X5) / 2.0F, (Y3 + Y4) / 2.0F, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y3 + Y4) / 2.0F, stringFormat1)
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                         (X5 + X6) / 2.0F + Font2_interval1, (Y3 + Y4) / 2.0F + Font2_interval2, stringFormat1)

            ' The negative W rows at 230, 250 and 270 show HC_P, H1_P and H2_P as stored.
            g.DrawString("負圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y4 + Y5) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.HC_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y4 + Y5) / 2.0F, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y4 + Y5) / 2.0F, stringFormat1)
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                        (X5 + X6) / 2.0F + Font2_interval1, (Y4 + Y5) / 2.0F + Font2_interval2, stringFormat1)

            g.DrawString("負圧　部位Ⅰ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y5 + Y6) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.H1_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y5 + Y6) / 2.0F, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y5 + Y6) / 2.0F, stringFormat1)
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                        (X5 + X6) / 2.0F + Font2_interval1, (Y5 + Y6) / 2.0F + Font2_interval2, stringFormat1)

            g.DrawString("負圧　部位Ⅱ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y6 + Y7) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.H2_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y6 + Y7) / 2.0F, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y6 + Y7) / 2.0F, stringFormat1)
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                        (X5 + X6) / 2.0F + Font2_interval1, (Y6 + Y7) / 2.0F + Font2_interval2, stringFormat1)

            ' The export Cf group spans Y7 = 280 to Y13 = 400 in six rows, with values centred at
            ' x 690.
            g.DrawString("Cf", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y7 + Y8) / 2.0F, stringFormat3)
            g.DrawString("ピーク風力係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y7 + Y8) / 2.0F, stringFormat3)
            g.DrawString("正圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y7 + Y8) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.SC_CGpeak), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y7 + Y8) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y7 + Y8) / 2.0F, stringFormat1)

            g.DrawString("正圧　部位Ⅰ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y8 + Y9) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.S1_CGpeak), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y8 + Y9) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y8 + Y9) / 2.0F, stringFormat1)

            g.DrawString("正圧　部位Ⅱ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y9 + Y10) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.S2_CGpeak), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y9 + Y10) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y9 + Y10) / 2.0F, stringFormat1)

            g.DrawString("負圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y10 + Y11) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.HC_CGpeak * -1), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y10 + Y11) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y10 + Y11) / 2.0F, stringFormat1)

            g.DrawString("負圧　部位Ⅰ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y11 + Y12) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.H1_CGpeak * -1), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y11 + Y12) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y11 + Y12) / 2.0F, stringFormat1)

            g.DrawString("負圧　部位Ⅱ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y12 + Y13) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.H2_CGpeak * -1), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y12 + Y13) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y12 + Y13) / 2.0F, stringFormat1)

            ' q is centred at (690, 410) with Format0, and V0 follows at 430.
            g.DrawString("q", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y13 + Y14) / 2.0F, stringFormat3)
            g.DrawString("平均速度圧", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y13 + Y14) / 2.0F, stringFormat3)
            g.DrawString(Format(WelbeRa.Q0, WelbeRa.Format0), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y13 + Y14) / 2.0F, stringFormat1)
            g.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y13 + Y14) / 2.0F, stringFormat1)
            g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                        (X5 + X6) / 2.0F + Font2_interval1, (Y13 + Y14) / 2.0F + Font2_interval2, stringFormat1)

            g.DrawString("V0", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y14 + Y15) / 2.0F, stringFormat3)
            g.DrawString("基準風速", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y14 + Y15) / 2.0F, stringFormat3)
            g.DrawString(WelbeRa.disp_pref + " " + WelbeRa.disp_city, New Font(FontName1, FontSizeNo1), Brushes.Black,
                        X3 + dx, (Y14 + Y15) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.V0), New Font(FontName1, FontSizeNo1), Brushes.Black,
                        (X4 + X5) / 2.0F, (Y14 + Y15) / 2.0F, stringFormat1)
            g.DrawString("[m/sec]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X5 + X6) / 2.0F, (Y14 + Y15) / 2.0F, stringFormat1)

            g.DrawString("Y", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y15 + Y16) / 2.0F, stringFormat3)
            g.DrawString("再現期間", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y15 + Y16) / 2.0F, stringFormat3)
            ' The Y row sits at 450, with Sai_Name starting at x 300.
            g.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(FontName1, FontSizeNo1), Brushes.Black,
                        X3 + dx, (Y15 + Y16) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.Sai(WelbeRa.Sai_No)), New Font(FontName1, FontSizeNo1), Brushes.Black,
                        (X4 + X5) / 2.0F, (Y15 + Y16) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X5 + X6) / 2.0F, (Y15 + Y16) / 2.0F, stringFormat1)

            g.DrawString("Er", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y16 + Y17) / 2.0F, stringFormat3)
            g.DrawString("平均風速の高さ方向の分布を表す係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y16 + Y17) / 2.0F, stringFormat3)
            g.DrawString(Format(WelbeRa.er, WelbeRa.Format2), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y16 + Y17) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X5 + X6) / 2.0F, (Y16 + Y17) / 2.0F, stringFormat1)

            g.DrawString("H'", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y17 + Y18) / 2.0F, stringFormat3)
            g.DrawString("建物基準高さHと5mのうち大きい方の値", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y17 + Y18) / 2.0F, stringFormat3)
            g.DrawString(CStr(WelbeRa.HZb), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y17 + Y18) / 2.0F, stringFormat1)
            g.DrawString("[ m ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X5 + X6) / 2.0F, (Y17 + Y18) / 2.0F, stringFormat1)

            g.DrawString("ZG", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y18 + Y19) / 2.0F, stringFormat3)
            g.DrawString("地表面粗度区分による係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y18 + Y19) / 2.0F, stringFormat3)
            ' The ZG row at 510 makes the same 9- or 10-point choice as the α row below it at 530.
            If WelbeRa.Sodo_No = 1 Then
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1 - 1), Brushes.Black,
                         X3 + dx, (Y18 + Y19) / 2.0F, stringFormat3)
            Else
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1), Brushes.Black,
                             X3 + dx, (Y18 + Y19) / 2.0F, stringFormat3)
            End If

            g.DrawString(CStr(WelbeRa.Zg), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y18 + Y19) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y18 + Y19) / 2.0F, stringFormat1)

            g.DrawString("α", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y19 + Y20) / 2.0F, stringFormat3)
            g.DrawString("地表面粗度区分による係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y19 + Y20) / 2.0F, stringFormat3)
            If WelbeRa.Sodo_No = 1 Then
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1 - 1), Brushes.Black,
                         X3 + dx, (Y19 + Y20) / 2.0F, stringFormat3)
            Else
                g.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1), Brushes.Black,
                             X3 + dx, (Y19 + Y20) / 2.0F, stringFormat3)
            End If

            g.DrawString(CStr(WelbeRa.Alpha), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y19 + Y20) / 2.0F, stringFormat1)
            g.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y19 + Y20) / 2.0F, stringFormat1)
            '.......................................................................................................
        End If

        '########################################################################################################
        '透視図
        Dim PicW As Integer = 265
        Dim PicL As Integer = 160
        Dim PicW1 As Integer = 292
        Dim PicL1 As Integer = 132
        ' The perspective picture is drawn last in the export copy too, at the screen's positions
        ' and sizes, so it also covers anything beneath it in its area.
        If WelbeRa.OptSelected_No = 1 Then
            Dim PicX As Single = 390
            Dim PicY As Single = 10
            ' If this call fails, ClipPictureBox does not receive the new bitmap. The clipboard
            ' and file commands then use whatever image it held before, and with no image they
            ' raise an exception.
            Dim ImageFromBin As Image = Result_image.BlindPictureBox.Image()
            g.DrawImage(ImageFromBin, PicX, PicY, PicW, PicL)
        ElseIf WelbeRa.OptSelected_No = 2 Then
            Dim PicX As Single = 350
            Dim PicY As Single = 10
            Dim ImageFromBin As Image = Result_image.BalconyPictureBox.Image()
            g.DrawImage(ImageFromBin, PicX, PicY, PicW1, PicL1)
        End If
        '########################################################################################################

        g.Dispose()

        ' This white copy in the off-screen ClipPictureBox is the image the clipboard and file
        ' commands use. The grey on-screen bitmap is never exported.
        ClipPictureBox.Image = bmp

    End Sub
    '### Result_display_Clip ##########################################################################################

    Private Sub BackButton_Click(sender As Object, e As EventArgs) Handles BackButton.Click
        '　元の画面に戻る
        Me.Close()
    End Sub

    ''' <summary>
    ''' The menu item closes the window, the same as BackButton.
    ''' </summary>
    Private Sub BackToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackToolStripMenuItem.Click
        '　元の画面に戻る
        Me.Close()
    End Sub

    ''' <summary>
    ''' The Print menu item records the current local time in WelbeRa.PrintDate and then calls
    ''' PrintForm, which shows the printer dialog.
    ''' </summary>
    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        '　印刷
        WelbeRa.PrintDate = Date.Now
        ' PrintDate is set just above, before the dialog, so it holds the request time even when
        ' printing is cancelled.
        Me.PrintForm()

    End Sub

    ''' <summary>
    ''' Shows the printer dialog and prints through pd_PrintPage only when the user confirms with
    ''' OK.
    ''' </summary>
    Public Sub PrintForm()
        '***************************************************
        'フォームを印刷する
        '***************************************************

        '印刷用ドキュメントオブジェクトの作成
        Dim pd As New PrintDocument()

        'PrintPageイベントハンドラの追加
        AddHandler pd.PrintPage, AddressOf pd_PrintPage

        'PrintDialogクラスの作成
        Dim pdlg As New PrintDialog()
        'PrintDocumentの指定
        pdlg.Document = pd

        '印刷ダイアログを表示する
        If pdlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            '印刷の開始
            pd.Print()
        End If

    End Sub

    '印刷イベント
    Protected Overridable Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' This routine draws the single printed page directly from WelbeRa, not from either
        ' bitmap. HasMorePages is never set, so printing ends after this page. Coordinates are in
        ' the printer Graphics' default unit of 1/100 inch, and font sizes stay in points.
        stringFormat1.Alignment = StringAlignment.Center
        ' LineAlignment Center makes the row midpoint the text centre in printer units too. For
        ' option 1 the first row's text is centred at (205 + 225) / 2 = 215, that is 2.15 in from
        ' the origin.
        stringFormat1.LineAlignment = StringAlignment.Center

        stringFormat2.Alignment = StringAlignment.Center

        ' stringFormat3 text starts at the given x, so the printed labels begin at X1 + dx = 50,
        ' X2 + dx = 90 and X3 + dx = 320.
        stringFormat3.LineAlignment = StringAlignment.Center

        ' SmallFontSize scales fonts, column widths, row spacing and picture sizes together. The
        ' margins dx1 and dy2 and the offset NoX are not scaled.
        Dim PrintScale As Single = 1.0
        Dim SmallFontSize As Single = 1.0
        ' FontSizeNo1 stays in points while positions are in 1/100 inch. 10 points is 10/72 in,
        ' about 14 units, which fits the 20-unit row height.
        Dim FontSizeNo1 As Single = 10 * SmallFontSize
        ' The 14-point title is about 19 units tall and is drawn from (50, 45).
        Dim FontSizeNo1_1 As Single = 14 * SmallFontSize
        Dim FontSizeNo1_2 As Single = 8 * SmallFontSize
        Dim FontName1 As String = "MS UI Gothic"
        '.......................................................................................................
        Dim FontSizeNo2 As Single = 7 * SmallFontSize
        ' These superscript offsets are in 1/100 inch on paper. The 2 is centred 0.12 in right of
        ' and 0.03 in above the unit cell centre, for example at (777, 212) in the first option 1
        ' row.
        Dim Font2_interval1 As Single = 12 * SmallFontSize
        Dim Font2_interval2 As Single = -3 * SmallFontSize
        '.......................................................................................................
        Dim h_au1 As Single = 20 * SmallFontSize 'キャプション行間隔
        '.......................................................................................................
        Dim dx1 As Single = 50
        ' e.MarginBounds is not used, so this 0.5 in by 0.45 in offset is the only margin the
        ' layout applies.
        Dim dy2 As Single = 45
        '.......................................................................................................
        'タイトル
        e.Graphics.DrawString("設計風圧力計算結果", New Font(FontName1, FontSizeNo1_1), Brushes.Black, dx1, dy2)
        '.......................................................................................................
        'イメージ
        Dim EqImage1X As Single = 0 * SmallFontSize
        ' EqImage1Y is not added to dy2 on paper either, so the equation image starts 0.1 in from
        ' the top while the title starts at 0.45 in. At 210 x 80 units it covers x 50 to 260 and y
        ' 10 to 90. Because it is drawn after the title, it lies over the title.
        Dim EqImage1Y As Single = 10 * SmallFontSize
        Dim EqImage1W As Single = 80 * SmallFontSize
        Dim EqImage1L As Single = 210 * SmallFontSize

        Dim EqImage1Y_No1 As Single = 115 * SmallFontSize
        Dim EqImage1L_No1 As Single = 315 * SmallFontSize
        If WelbeRa.OptSelected_No = 2 Then
            EqImage1Y_No1 = 173 * SmallFontSize
            EqImage1L_No1 = 300 * SmallFontSize
        End If

        ' If OptSelected_No is neither 1 nor 2, the page carries only the title, with no image,
        ' table or picture.
        If WelbeRa.OptSelected_No = 1 Then
            ' The printout uses the same W equation images as the export copy.
            Dim ImageFromBin0 As Image = Result_image.EqRWPictureBox.Image()
            ' The W image is scaled to 210 x 80 units, which is 2.1 x 0.8 in on paper, whatever
            ' its pixel size.
            e.Graphics.DrawImage(ImageFromBin0, dx1 + EqImage1X, EqImage1Y, EqImage1L, EqImage1W)
        ElseIf WelbeRa.OptSelected_No = 2 Then
            Dim ImageFromBin0 As Image = Result_image.EqBWPictureBox.Image()
            e.Graphics.DrawImage(ImageFromBin0, dx1 + EqImage1X, EqImage1Y, EqImage1L, EqImage1W)
        End If
        '.......................................................................................................
        'キャプション文字位置等計算
        Dim NoX As Single = -10
        Dim EqImage1Y_No2 As Single
        If WelbeRa.OptSelected_No = 1 Then
            EqImage1Y_No2 = 140 * SmallFontSize
        ElseIf WelbeRa.OptSelected_No = 2 Then
            EqImage1Y_No2 = 120 * SmallFontSize
        End If
        ' The print columns differ from the screen layout: NoX is −10 and the detail column is 380
        ' wide, while the value and unit columns are 50 each.
        Dim KindX As Single = 40 * SmallFontSize
        Dim CapX As Single = 230 * SmallFontSize
        ' The detail column is 10 units wider than on screen, and the value and unit columns are
        ' 10 narrower each. The printed table is 40 + 230 + 380 + 50 + 50 = 750 units wide, 10
        ' less than the 760 px on screen.
        Dim CapY As Single = 380 * SmallFontSize
        ' The value cell is 50 units wide, centred at 715. A value string wider than that spreads
        ' both ways because it is centred and not clipped. For example, text 0.6 in wide runs from
        ' 685 to 745, across the X4 border at 690.
        Dim UnitX As Single = 50 * SmallFontSize
        Dim UnitY As Single = 50 * SmallFontSize

        ' h_au2 = 20 gives rows 0.2 in high. With SmallFontSize 0.9, EqImage1Y_No2 for option 2
        ' would become 108 and Y0 would be 153. The rows would be 18 units high, and Y20 would be
        ' 153 + 20 × 18 = 513.
        Dim h_au2 As Single = 20 * SmallFontSize 'キャプション行間隔
        ' The printed cell padding dx is 0.1 in.
        Dim dx As Single = 10 * SmallFontSize
        Dim Cap2X As Single = 103 * SmallFontSize
        Dim Cap2Y As Single = 231 * SmallFontSize
        '.......................................................................................................
        'キャプション列点位置計算
        Dim X1 As Single = dx1 + NoX
        ' With dx1 = 50 and NoX = −10, the print borders are X1 = 40, X2 = 80, X3 = 310, X4 = 690,
        ' X5 = 740 and X6 = 790, so the table ends 7.9 in from the origin.
        Dim X2 As Single = X1 + KindX
        Dim X3 As Single = X2 + CapX
        Dim X4 As Single = X3 + CapY
        Dim X5 As Single = X4 + UnitX
        Dim X6 As Single = X5 + UnitY

        '.......................................................................................................
        'キャプション行点位置計算

        Dim Y0 As Single = dy2 + EqImage1Y_No2
        ' Option 1 runs from Y0 = 45 + 140 = 185 to Y16 = 505. Option 2 runs from Y0 = 165 to Y20
        ' = 565, which is 5.65 in.
        Dim Y1 As Single = Y0 + 1.0F * h_au2
        Dim Y2 As Single = Y0 + 2.0F * h_au2
        Dim Y3 As Single = Y0 + 3.0F * h_au2
        Dim Y4 As Single = Y0 + 4.0F * h_au2
        Dim Y5 As Single = Y0 + 5.0F * h_au2
        Dim Y6 As Single = Y0 + 6.0F * h_au2
        Dim Y7 As Single = Y0 + 7.0F * h_au2
        Dim Y8 As Single = Y0 + 8.0F * h_au2
        Dim Y9 As Single = Y0 + 9.0F * h_au2
        Dim Y10 As Single = Y0 + 10.0F * h_au2
        Dim Y11 As Single = Y0 + 11.0F * h_au2
        Dim Y12 As Single = Y0 + 12.0F * h_au2
        Dim Y13 As Single = Y0 + 13.0F * h_au2
        Dim Y14 As Single = Y0 + 14.0F * h_au2

        Dim Y15 As Single = Y0 + 15.0F * h_au2
        Dim Y16 As Single = Y0 + 16.0F * h_au2
        Dim Y17 As Single = Y0 + 17.0F * h_au2
        Dim Y18 As Single = Y0 + 18.0F * h_au2
        Dim Y19 As Single = Y0 + 19.0F * h_au2
        Dim Y20 As Single = Y0 + 20.0F * h_au2

        ' The option 1 page table draws the same fifteen rows as the bitmaps. Its caption is at
        ' (40, 185) and its first border at Y1 = 205.
        If WelbeRa.OptSelected_No = 1 Then
            '.......................................................................................................
            'キャプション文書
            e.Graphics.DrawString("屋上目隠し壁", New Font(FontName1, FontSizeNo1), Brushes.Black, dx1 + NoX, dy2 + EqImage1Y_No2)
            '.......................................................................................................
            '罫線描画 
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X1, Y1, X6, Y1)
            ' Lines are 0.5 units wide, that is 1/200 inch in the default print unit.
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X3, Y2, X6, Y2)
            ' The inner W borders on paper fall at Y2 = 225, Y3 = 245 and Y4 = 265, from X3 = 310
            ' to X6 = 790.
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X3, Y3, X6, Y3)

            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X3, Y4, X6, Y4)
            ' Y5 = 285 is the full-width border between the W and Cf groups on paper.
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X1, Y5, X6, Y5)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X3, Y6, X6, Y6)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X3, Y7, X6, Y7)

            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X3, Y8, X6, Y8)

            ' From Y9 = 365 down to the bottom at Y16 = 505, every border spans the full 750
            ' units.
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X1, Y9, X6, Y9)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X1, Y10, X6, Y10)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X1, Y11, X6, Y11)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X1, Y12, X6, Y12)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X1, Y13, X6, Y13)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X1, Y14, X6, Y14)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X1, Y15, X6, Y15)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X1, Y16, X6, Y16)

            '縦線  
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X1, Y1, X1, Y16)
            ' The printed verticals stand at X1 = 40, X2 = 80, X4 = 690 and X6 = 790 and run from
            ' 205 to 505.
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X2, Y1, X2, Y16)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X4, Y1, X4, Y16)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X6, Y1, X6, Y16)

            ' The W symbol is printed from (50, 215), on the first row's midline.
            e.Graphics.DrawString("Ｗ", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y1 + Y2) / 2.0F, stringFormat3)
            e.Graphics.DrawString("設計風圧力", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y1 + Y2) / 2.0F, stringFormat3)
            e.Graphics.DrawString("正圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y1 + Y2) / 2.0F, stringFormat3)
            ' Values on paper are centred on (690 + 740) / 2 = 715, and units on (740 + 790) / 2 =
            ' 765.
            e.Graphics.DrawString(CStr(WelbeRa.SC_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X4 + X5) / 2.0F, (Y1 + Y2) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y1 + Y2) / 2.0F, stringFormat1)
            e.Graphics.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                         (X5 + X6) / 2.0F + Font2_interval1, (Y1 + Y2) / 2.0F + Font2_interval2, stringFormat1)

            e.Graphics.DrawString("正圧　隅角部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y2 + Y3) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.S1_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X4 + X5) / 2.0F, (Y2 + Y3) / 2.0F, stringFormat1)

            e.Graphics.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y2 + Y3) / 2.0F, stringFormat1)
            e.Graphics.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                         (X5 + X6) / 2.0F + Font2_interval1, (Y2 + Y3) / 2.0F + Font2_interval2, stringFormat1)

            e.Graphics.DrawString("負圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y3 + Y4) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.HC_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X4 + X5) / 2.0F, (Y3 + Y4) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y3 + Y4) / 2.0F, stringFormat1)
            e.Graphics.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                        (X5 + X6) / 2.0F + Font2_interval1, (Y3 + Y4) / 2.0F + Font2_interval2, stringFormat1)

            e.Graphics.DrawString("負圧　隅角部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y4 + Y5) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.H1_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X4 + X5) / 2.0F, (Y4 + Y5) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y4 + Y5) / 2.0F, stringFormat1)
            e.Graphics.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                        (X5 + X6) / 2.0F + Font2_interval1, (Y4 + Y5) / 2.0F + Font2_interval2, stringFormat1)

            ' On paper the Cf group runs from Y5 = 285 to Y9 = 365, with midlines 295, 315, 335
            ' and 355.
            e.Graphics.DrawString("Cf", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y5 + Y6) / 2.0F, stringFormat3)
            e.Graphics.DrawString("ピーク風力係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y5 + Y6) / 2.0F, stringFormat3)
            e.Graphics.DrawString("正圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y5 + Y6) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.SC_CGpeak), New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X4 + X5) / 2.0F, (Y5 + Y6) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y5 + Y6) / 2.0F, stringFormat1)

            e.Graphics.DrawString("正圧　隅角部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y6 + Y7) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.S1_CGpeak), New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X4 + X5) / 2.0F, (Y6 + Y7) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y6 + Y7) / 2.0F, stringFormat1)

            e.Graphics.DrawString("負圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y7 + Y8) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.HC_CGpeak * -1), New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X4 + X5) / 2.0F, (Y7 + Y8) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y7 + Y8) / 2.0F, stringFormat1)

            e.Graphics.DrawString("負圧　隅角部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y8 + Y9) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.H1_CGpeak * -1), New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X4 + X5) / 2.0F, (Y8 + Y9) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y8 + Y9) / 2.0F, stringFormat1)

            ' q is printed at midline 375 for option 1. The rows below follow every 0.2 in, down
            ' to α at 495.
            e.Graphics.DrawString("q", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y9 + Y10) / 2.0F, stringFormat3)
            e.Graphics.DrawString("平均速度圧", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y9 + Y10) / 2.0F, stringFormat3)
            e.Graphics.DrawString(Format(WelbeRa.Q0, WelbeRa.Format0), New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X4 + X5) / 2.0F, (Y9 + Y10) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y9 + Y10) / 2.0F, stringFormat1)
            e.Graphics.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                         (X5 + X6) / 2.0F + Font2_interval1, (Y9 + Y10) / 2.0F + Font2_interval2, stringFormat1)

            e.Graphics.DrawString("V0", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y10 + Y11) / 2.0F, stringFormat3)
            e.Graphics.DrawString("基準風速", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y10 + Y11) / 2.0F, stringFormat3)
            ' The location text starts at X3 + dx = 320 and is not limited to the 380-unit detail
            ' cell.
            e.Graphics.DrawString(WelbeRa.disp_pref + " " + WelbeRa.disp_city, New Font(FontName1, FontSizeNo1), Brushes.Black,
                        X3 + dx, (Y10 + Y11) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.V0), New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X4 + X5) / 2.0F, (Y10 + Y11) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[m/sec]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y10 + Y11) / 2.0F, stringFormat1)

            e.Graphics.DrawString("Y", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y11 + Y12) / 2.0F, stringFormat3)
            e.Graphics.DrawString("再現期間", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y11 + Y12) / 2.0F, stringFormat3)
            e.Graphics.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         X3 + dx, (Y11 + Y12) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.Sai(WelbeRa.Sai_No)), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y11 + Y12) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y11 + Y12) / 2.0F, stringFormat1)

            e.Graphics.DrawString("Er", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y12 + Y13) / 2.0F, stringFormat3)
            e.Graphics.DrawString("平均風速の高さ方向の分布を表す係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y12 + Y13) / 2.0F, stringFormat3)
            ' Er on paper uses Format2 as the bitmaps do, so all three outputs show the same
            ' digits for it.
            e.Graphics.DrawString(Format(WelbeRa.er, WelbeRa.Format2), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y12 + Y13) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y12 + Y13) / 2.0F, stringFormat1)

            e.Graphics.DrawString("H'", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y13 + Y14) / 2.0F, stringFormat3)
            e.Graphics.DrawString("建物基準高さHと5mのうち大きい方の値", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y13 + Y14) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.HZb), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y13 + Y14) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[ m ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y13 + Y14) / 2.0F, stringFormat1)

            e.Graphics.DrawString("ZG", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y14 + Y15) / 2.0F, stringFormat3)
            e.Graphics.DrawString("地表面粗度区分による係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y14 + Y15) / 2.0F, stringFormat3)
            ' The ZG and α rows print at 475 and 495 and follow the same roughness font-size rule.
            If WelbeRa.Sodo_No = 1 Then
                e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1 - 1), Brushes.Black,
                         X3 + dx, (Y14 + Y15) / 2.0F, stringFormat3)
            Else
                e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1), Brushes.Black,
                             X3 + dx, (Y14 + Y15) / 2.0F, stringFormat3)
            End If

            e.Graphics.DrawString(CStr(WelbeRa.Zg), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y14 + Y15) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y14 + Y15) / 2.0F, stringFormat1)

            e.Graphics.DrawString("α", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y15 + Y16) / 2.0F, stringFormat3)
            e.Graphics.DrawString("地表面粗度区分による係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y15 + Y16) / 2.0F, stringFormat3)
            If WelbeRa.Sodo_No = 1 Then
                e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1 - 1), Brushes.Black,
                         X3 + dx, (Y15 + Y16) / 2.0F, stringFormat3)
            Else
                e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1), Brushes.Black,
                             X3 + dx, (Y15 + Y16) / 2.0F, stringFormat3)
            End If

            e.Graphics.DrawString(CStr(WelbeRa.Alpha), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y15 + Y16) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y15 + Y16) / 2.0F, stringFormat1)
            '.......................................................................................................
        ElseIf WelbeRa.OptSelected_No = 2 Then

            'キャプション文書
            e.Graphics.DrawString("バルコニー手摺", New Font(FontName1, FontSizeNo1), Brushes.Black, dx1 + NoX, dy2 + EqImage1Y_No2)
            '.......................................................................................................
            '罫線描画 
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X1, Y1, X6, Y1)
            ' For option 2 on paper, the caption is at (40, 165), the first border is at Y1 = 185,
            ' and the inner W borders run from 205 to 285.
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X3, Y2, X6, Y2)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X3, Y3, X6, Y3)

            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X3, Y4, X6, Y4)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X3, Y5, X6, Y5)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X3, Y6, X6, Y6)

            ' Y7 = 305 closes the six-row W group on paper.
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X1, Y7, X6, Y7)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X3, Y8, X6, Y8)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X3, Y9, X6, Y9)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X3, Y10, X6, Y10)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X3, Y11, X6, Y11)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X3, Y12, X6, Y12)

            ' From Y13 = 425 to Y20 = 565, each printed row holds its own item.
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X1, Y13, X6, Y13)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X1, Y14, X6, Y14)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X1, Y15, X6, Y15)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X1, Y16, X6, Y16)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X1, Y17, X6, Y17)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X1, Y18, X6, Y18)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X1, Y19, X6, Y19)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X1, Y20, X6, Y20)

            '縦線
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X1, Y1, X1, Y20)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X2, Y1, X2, Y20)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X4, Y1, X4, Y20)
            e.Graphics.DrawLine(New Pen(Color.Black, 0.5F), X6, Y1, X6, Y20)

            ' The W label is printed at (50, 195), the first option 2 row midline.
            e.Graphics.DrawString("Ｗ", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y1 + Y2) / 2.0F, stringFormat3)
            e.Graphics.DrawString("設計風圧力", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y1 + Y2) / 2.0F, stringFormat3)
            e.Graphics.DrawString("正圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y1 + Y2) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.SC_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X4 + X5) / 2.0F, (Y1 + Y2) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y1 + Y2) / 2.0F, stringFormat1)
            e.Graphics.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                         (X5 + X6) / 2.0F + Font2_interval1, (Y1 + Y2) / 2.0F + Font2_interval2, stringFormat1)

            ' 部位Ⅰ and 部位Ⅱ print at midlines 215 and 235, with S1_P and S2_P.
            e.Graphics.DrawString("正圧　部位Ⅰ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y2 + Y3) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.S1_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                        (X4 + X5) / 2.0F, (Y2 + Y3) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y2 + Y3) / 2.0F, stringFormat1)
            e.Graphics.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                         (X5 + X6) / 2.0F + Font2_interval1, (Y2 + Y3) / 2.0F + Font2_interval2, stringFormat1)

            e.Graphics.DrawString("正圧　部位Ⅱ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y3 + Y4) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.S2_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                        (X4 + X5) / 2.0F, (Y3 + Y4) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y3 + Y4) / 2.0F, stringFormat1)
            e.Graphics.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                         (X5 + X6) / 2.0F + Font2_interval1, (Y3 + Y4) / 2.0F + Font2_interval2, stringFormat1)

            ' The negative W rows print at 255, 275 and 295, with HC_P, H1_P and H2_P.
            e.Graphics.DrawString("負圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y4 + Y5) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.HC_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X4 + X5) / 2.0F, (Y4 + Y5) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y4 + Y5) / 2.0F, stringFormat1)
            e.Graphics.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                        (X5 + X6) / 2.0F + Font2_interval1, (Y4 + Y5) / 2.0F + Font2_interval2, stringFormat1)

            e.Graphics.DrawString("負圧　部位Ⅰ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y5 + Y6) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.H1_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X4 + X5) / 2.0F, (Y5 + Y6) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y5 + Y6) / 2.0F, stringFormat1)
            e.Graphics.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                        (X5 + X6) / 2.0F + Font2_interval1, (Y5 + Y6) / 2.0F + Font2_interval2, stringFormat1)

            e.Graphics.DrawString("負圧　部位Ⅱ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y6 + Y7) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.H2_P), New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X4 + X5) / 2.0F, (Y6 + Y7) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y6 + Y7) / 2.0F, stringFormat1)
            e.Graphics.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                        (X5 + X6) / 2.0F + Font2_interval1, (Y6 + Y7) / 2.0F + Font2_interval2, stringFormat1)

            ' Cf on paper starts at Y7 = 305, so its label is at 315 and its six rows run down to
            ' 415.
            e.Graphics.DrawString("Cf", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y7 + Y8) / 2.0F, stringFormat3)
            e.Graphics.DrawString("ピーク風力係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y7 + Y8) / 2.0F, stringFormat3)
            e.Graphics.DrawString("正圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y7 + Y8) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.SC_CGpeak), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y7 + Y8) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y7 + Y8) / 2.0F, stringFormat1)

            e.Graphics.DrawString("正圧　部位Ⅰ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y8 + Y9) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.S1_CGpeak), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y8 + Y9) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y8 + Y9) / 2.0F, stringFormat1)

            e.Graphics.DrawString("正圧　部位Ⅱ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y9 + Y10) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.S2_CGpeak), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y9 + Y10) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y9 + Y10) / 2.0F, stringFormat1)

            e.Graphics.DrawString("負圧　中央部", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y10 + Y11) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.HC_CGpeak * -1), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y10 + Y11) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y10 + Y11) / 2.0F, stringFormat1)

            e.Graphics.DrawString("負圧　部位Ⅰ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y11 + Y12) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.H1_CGpeak * -1), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y11 + Y12) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y11 + Y12) / 2.0F, stringFormat1)

            e.Graphics.DrawString("負圧　部位Ⅱ", New Font(FontName1, FontSizeNo1), Brushes.Black, X3 + dx, (Y12 + Y13) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.H2_CGpeak * -1), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y12 + Y13) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y12 + Y13) / 2.0F, stringFormat1)

            ' q prints at 435, V0 at 455, Y at 475, Er at 495, H' at 515, ZG at 535 and α at 555.
            e.Graphics.DrawString("q", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y13 + Y14) / 2.0F, stringFormat3)
            e.Graphics.DrawString("平均速度圧", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y13 + Y14) / 2.0F, stringFormat3)
            e.Graphics.DrawString(Format(WelbeRa.Q0, WelbeRa.Format0), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y13 + Y14) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[N/m  ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y13 + Y14) / 2.0F, stringFormat1)
            e.Graphics.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                        (X5 + X6) / 2.0F + Font2_interval1, (Y13 + Y14) / 2.0F + Font2_interval2, stringFormat1)

            e.Graphics.DrawString("V0", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y14 + Y15) / 2.0F, stringFormat3)
            e.Graphics.DrawString("基準風速", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y14 + Y15) / 2.0F, stringFormat3)
            e.Graphics.DrawString(WelbeRa.disp_pref + " " + WelbeRa.disp_city, New Font(FontName1, FontSizeNo1), Brushes.Black,
                        X3 + dx, (Y14 + Y15) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.V0), New Font(FontName1, FontSizeNo1), Brushes.Black,
                        (X4 + X5) / 2.0F, (Y14 + Y15) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[m/sec]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y14 + Y15) / 2.0F, stringFormat1)

            e.Graphics.DrawString("Y", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y15 + Y16) / 2.0F, stringFormat3)
            e.Graphics.DrawString("再現期間", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y15 + Y16) / 2.0F, stringFormat3)
            e.Graphics.DrawString(WelbeRa.Sai_Name(WelbeRa.Sai_No), New Font(FontName1, FontSizeNo1), Brushes.Black,
                        X3 + dx, (Y15 + Y16) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.Sai(WelbeRa.Sai_No)), New Font(FontName1, FontSizeNo1), Brushes.Black,
                        (X4 + X5) / 2.0F, (Y15 + Y16) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y15 + Y16) / 2.0F, stringFormat1)

            e.Graphics.DrawString("Er", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y16 + Y17) / 2.0F, stringFormat3)
            e.Graphics.DrawString("平均風速の高さ方向の分布を表す係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y16 + Y17) / 2.0F, stringFormat3)
            e.Graphics.DrawString(Format(WelbeRa.er, WelbeRa.Format2), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y16 + Y17) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y16 + Y17) / 2.0F, stringFormat1)

            e.Graphics.DrawString("H'", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y17 + Y18) / 2.0F, stringFormat3)
            e.Graphics.DrawString("建物基準高さHと5mのうち大きい方の値", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y17 + Y18) / 2.0F, stringFormat3)
            e.Graphics.DrawString(CStr(WelbeRa.HZb), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y17 + Y18) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[ m ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X5 + X6) / 2.0F, (Y17 + Y18) / 2.0F, stringFormat1)

            e.Graphics.DrawString("ZG", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y18 + Y19) / 2.0F, stringFormat3)
            e.Graphics.DrawString("地表面粗度区分による係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y18 + Y19) / 2.0F, stringFormat3)
            ' The printed ZG and α names use 9 points for category 1, about 12.5 units tall, and
            ' 10 points otherwise.
            If WelbeRa.Sodo_No = 1 Then
                e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1 - 1), Brushes.Black,
                         X3 + dx, (Y18 + Y19) / 2.0F, stringFormat3)
            Else
                e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1), Brushes.Black,
                             X3 + dx, (Y18 + Y19) / 2.0F, stringFormat3)
            End If

            e.Graphics.DrawString(CStr(WelbeRa.Zg), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y18 + Y19) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y18 + Y19) / 2.0F, stringFormat1)

            e.Graphics.DrawString("α", New Font(FontName1, FontSizeNo1), Brushes.Black, X1 + dx, (Y19 + Y20) / 2.0F, stringFormat3)
            e.Graphics.DrawString("地表面粗度区分による係数", New Font(FontName1, FontSizeNo1), Brushes.Black, X2 + dx, (Y19 + Y20) / 2.0F, stringFormat3)
            If WelbeRa.Sodo_No = 1 Then
                e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1 - 1), Brushes.Black,
                         X3 + dx, (Y19 + Y20) / 2.0F, stringFormat3)
            Else
                e.Graphics.DrawString(WelbeRa.Sodo_Name(WelbeRa.Sodo_No), New Font(FontName1, FontSizeNo1), Brushes.Black,
                             X3 + dx, (Y19 + Y20) / 2.0F, stringFormat3)
            End If

            e.Graphics.DrawString(CStr(WelbeRa.Alpha), New Font(FontName1, FontSizeNo1), Brushes.Black,
                         (X4 + X5) / 2.0F, (Y19 + Y20) / 2.0F, stringFormat1)
            e.Graphics.DrawString("[ - ]", New Font(FontName1, FontSizeNo1), Brushes.Black,
                     (X5 + X6) / 2.0F, (Y19 + Y20) / 2.0F, stringFormat1)
            '.......................................................................................................
        End If

        '########################################################################################################
        '透視図
        Dim PicW As Integer = 265 * SmallFontSize
        ' The scaled size is stored in an Integer, so a fractional SmallFontSize rounds picture
        ' sizes to whole units.
        Dim PicL As Integer = 160 * SmallFontSize
        ' With SmallFontSize 1.0 these give 292 x 132 units, which is 2.92 x 1.32 in on paper.
        Dim PicW1 As Integer = 292 * SmallFontSize
        Dim PicL1 As Integer = 132 * SmallFontSize
        If WelbeRa.OptSelected_No = 1 Then
            ' The perspective picture keeps the absolute screen position and is not shifted by
            ' dx1, while the equation image above is shifted.
            Dim PicX As Single = 390 * SmallFontSize
            ' For option 1 the picture covers x 390 to 655 and y 10 to 170 on paper, above Y1 =
            ' 205. Its left edge clears the equation image, which ends at x 260.
            Dim PicY As Single = 10 * SmallFontSize
            Dim ImageFromBin As Image = Result_image.BlindPictureBox.Image()
            e.Graphics.DrawImage(ImageFromBin, PicX, PicY, PicW, PicL)
        ElseIf WelbeRa.OptSelected_No = 2 Then
            ' For option 2 the picture covers x 350 to 642 and y 10 to 142 on paper, above the
            ' caption at y 165.
            Dim PicX As Single = 350 * SmallFontSize
            Dim PicY As Single = 10 * SmallFontSize
            Dim ImageFromBin As Image = Result_image.BalconyPictureBox.Image()
            e.Graphics.DrawImage(ImageFromBin, PicX, PicY, PicW1, PicL1)
        End If
        '########################################################################################################

    End Sub

    ''' <summary>
    ''' Puts the white export copy on the clipboard. Passing True keeps the data available after the
    ''' application exits.
    ''' </summary>
    Private Sub ClipToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClipToolStripMenuItem.Click
        ' The call runs on the form's UI thread, as clipboard access in Windows Forms requires a
        ' single-threaded apartment. If another process holds the clipboard, SetDataObject throws
        ' an ExternalException after its retries.
        Clipboard.SetDataObject(ClipPictureBox.Image, True)
    End Sub

    ''' <summary>
    ''' Saves the white export bitmap to a path the user picks in a save dialog.
    ''' </summary>
    Private Sub File2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles File2ToolStripMenuItem.Click
        Dim sfd As New SaveFileDialog
        sfd.Title = "計算結果ファイルを保存"
        ' The dialog is pointed at the root of drive C.
        sfd.InitialDirectory = "C:\"
        ' The suggested name already ends in .bmp, so AddExtension adds nothing unless the user
        ' types a name without an extension.
        sfd.FileName = "新しいファイル.bmp"
        ' The filter string alternates display text and pattern, separated by the | character.
        ' This gives two entries: all files first and bmp files second.
        sfd.Filter = "すべてのファイル|*.*|bmpファイル|*.bmp"
        ' FilterIndex counts from 1, so 2 selects the bmp filter, and AddExtension then appends
        ' .bmp to a name given without an extension.
        sfd.FilterIndex = 2 'フィルタを指定するインデックス番号
        ' The process's current directory is restored after the dialog closes.
        sfd.RestoreDirectory = True
        sfd.ShowHelp = True 'ヘルプボタンを表示するか
        sfd.CreatePrompt = False '存在しないファイルが指定されたときに、作成の許可を求めるメッセージを表示するか
        sfd.OverwritePrompt = True '存在するファイル名が指定されたときに、上書きの確認を求めるメッセージを表示するか
        sfd.CheckPathExists = True '存在しないパスが指定されたとき警告を表示するか
        sfd.AddExtension = True '拡張子を自動で付加するか

        ' Cancelling leaves both the file system and the clipboard untouched.
        If (sfd.ShowDialog() <> DialogResult.OK) Then
            ' Dispose is called on both the cancel path and the OK path.
            sfd.Dispose()
            Exit Sub
        End If
        ' FileName is read from sfd after Dispose, and the path chosen in the dialog is still held
        ' by the object.
        sfd.Dispose()

        ' The existing file is removed first, because OverwritePrompt has already asked the user
        ' to confirm. File.Delete does nothing when the file is absent, but throws if the file is
        ' locked or read-only.
        File.Delete(sfd.FileName)

        ' The file is always written in BMP format, whatever extension the chosen name has.
        ClipPictureBox.Image.Save(sfd.FileName, Imaging.ImageFormat.Bmp)
    End Sub

End Class
