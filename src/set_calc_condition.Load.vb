' Turns the shared WelbeRa settings into the state of this form when it loads. It restores the
' support-method and analysis radio buttons from Siji_No and Cal_No. It then builds a grid on a
' bitmap that DispBtnPictureBox displays, and places 25 GlassSpec buttons (five tiers by five
' columns) and five wind-load text boxes over cells of that grid. OptSelected_No chooses between a
' five-tier table and a single-tier window layout, and Wind_load_set_Flag and gls_height_Flag
' choose what the middle columns show. Which tiers accept input follows either the design loads or
' max_kaisou. Cell boundaries must be derived before any drawing or placement, and every control
' position is a bitmap coordinate offset by the picture box origin, so the grid and the controls
' stay aligned.
Partial Public Class set_calc_condition
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills this form from the shared WelbeRa state each time it loads. It checks the saved
    ''' options, draws the tier table into a bitmap, and lines up the text boxes and glass buttons
    ''' over the drawn cells. All positions come from the column widths and row heights set below,
    ''' so change sizes there rather than at each control.
    ''' </summary>
    Private Sub set_calc_condition_Load(sender As System.Object, _
                                        e As System.EventArgs) Handles MyBase.Load

        'set_calc_condition
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

        ' With KeyPreview on, the form receives keyboard events before the focused control does.
        Me.KeyPreview = True

        ' ガラス構成の初期画面表示

        SetCalcCalcButton.Enabled = False
        ' The calculate button and both copy-confirm buttons start disabled. CopyBtn_Flag is reset
        ' to 0 further down, so no copy is in progress when the form opens.
        CopyOKButton.Enabled = False
        CopyCancelButton.Enabled = False

        ' 支持方法
        Select Case WelbeRa.Siji_No
            ' Siji_No values 0 to 7 map one-to-one onto the eight support-method radio buttons.
            ' Any other value checks none of them and leaves the group as the designer set it. The
            ' same mapping runs again near the end, after some of these buttons have been hidden
            ' or disabled.
            Case 0
                SuppMethod0RadioButton.Checked = True
            Case 1
                SuppMethod1RadioButton.Checked = True
            Case 2
                SuppMethod2RadioButton.Checked = True
            Case 3
                SuppMethod3RadioButton.Checked = True
            Case 4
                SuppMethod4RadioButton.Checked = True
            Case 5
                SuppMethod5RadioButton.Checked = True
            Case 6
                SuppMethod6RadioButton.Checked = True
            Case 7
                SuppMethod7RadioButton.Checked = True
        End Select

        ' 解析条件
        Select Case WelbeRa.Cal_No
            ' Cal_No values 0 to 2 select one of the three analysis-condition radio buttons. Other
            ' values change nothing.
            Case 0
                CalCont0RadioButton.Checked = True
            Case 1
                CalCont1RadioButton.Checked = True
            Case 2
                CalCont2RadioButton.Checked = True
        End Select
        ' Disabling the button does not clear its Checked state. If Cal_No is 1 together with
        ' OptSelected_No 1, the button stays checked while greyed out.
        If WelbeRa.OptSelected_No = 1 Then
            CalCont1RadioButton.Enabled = False
        End If

        ' ボタンの色を設定
        For i As Integer = 0 To 4
            ' Makes 25 calls, button_color(i, k) for every pair with i and k in 0..4, in row
            ' order. CalcButtonFlg runs after each call, so it sees the colours set so far, and
            ' its last run follows button_color(4, 4).
            For k As Integer = 0 To 4
                button_color(i, k)

                ' 計算条件のステータスを更新
                CalcButtonFlg()

            Next k
        Next i

        ' コピー処理中フラグを初期化
        CopyBtn_Flag = 0
        ' An empty label means no copy message is shown at start.
        CopyLabel.Text = ""

        ' 表示ボタンの作成
        Dim Bitmap1 As New Bitmap(DispBtnPictureBox.Width, DispBtnPictureBox.Height)
        Dim g As Graphics = Graphics.FromImage(Bitmap1)

        ' The 10 point font is used for all cell text. The 7 point font is used only for the
        ' superscript in the load unit.
        Dim siz As Single = 10
        Dim face As String = "MS UI Gothic"
        Dim siz2 As Single = 7
        ' These two offsets are used only to nudge that superscript: three times 4, so 12 pixels
        ' right, and 3 pixels up.
        Dim Mojiaotuke As Single = 4
        Dim Mojijouge As Single = -3
        Dim drawFont As New Font(face, siz)
        Dim drawFont2 As New Font(face, siz2)
        Dim drawPen As New Pen(Color.Black)

        ' Centring both ways makes every DrawString point below the middle of its cell. Each point
        ' is the average of the cell's two boundaries.
        stringFormat1.Alignment = StringAlignment.Center
        stringFormat1.LineAlignment = StringAlignment.Center

        ' The picture box is fixed at (25, 260) on the form. KItiX and KItiY are added to every
        ' bitmap coordinate when a control is placed, so change the origin here and the buttons
        ' and text boxes follow.
        Dim KItiX As Single = 25
        Dim KItiY As Single = 260
        DispBtnPictureBox.Location = New System.Drawing.Point(KItiX, KItiY)

        ' x1Sp and y1Sp inset each control 5 pixels into its cell. x2Sp and y2Sp are the grid's
        ' left and top margin inside the bitmap.
        Dim x1Sp As Single = 5
        Dim y1Sp As Single = 5
        Dim x2Sp As Single = 10
        Dim y2Sp As Single = 10

        ' Column widths from left to right. x11Siz is the tier number. x12Siz, x13Siz and x14Siz
        ' are the floor range start, the tilde and the range end. x15Siz is floor height, x16Siz
        ' is floor-to-glass-top height, and x17Siz to x21Siz are the five glass columns. y21Siz is
        ' the height of every row.
        Dim x11Siz As Single = 50
        Dim x12Siz As Single = 40
        Dim x13Siz As Single = 30
        Dim x14Siz As Single = 40
        Dim x15Siz As Single = 50
        Dim x16Siz As Single = 100
        Dim x17Siz As Single = 70
        Dim x18Siz As Single = 70
        Dim x19Siz As Single = 70
        Dim x20Siz As Single = 70
        Dim x21Siz As Single = 70
        Dim y21Siz As Single = 30

        ' Each of these will hold the right edge of one column, as a running sum of the widths.
        Dim x22Siz As Single
        Dim x23Siz As Single
        Dim x24Siz As Single
        Dim x25Siz As Single
        Dim x26Siz As Single
        Dim x27Siz As Single
        Dim x28Siz As Single
        Dim x29Siz As Single
        Dim x30Siz As Single
        Dim x31Siz As Single
        Dim x32Siz As Single

        Dim y23Siz As Single
        Dim y24Siz As Single
        Dim y25Siz As Single
        Dim y26Siz As Single
        Dim y27Siz As Single
        Dim y28Siz As Single
        Dim y29Siz As Single

        ' A nonzero OptSelected_No zeroes columns 12 to 16. The window branch below also zeroes
        ' x11Siz and derives the boundaries again, so in that case the 50 kept here never reaches
        ' the layout.
        If WelbeRa.OptSelected_No <> 0 Then
            ' 窓指定
            x11Siz = 50
            x12Siz = 0
            x13Siz = 0
            x14Siz = 0
            x15Siz = 0
            x16Siz = 0
            x17Siz = 70
            x18Siz = 70
            x19Siz = 70
            x20Siz = 70
            x21Siz = 70
            y21Siz = 30
        End If

        ' Default worked example: x22 = 10 + 50 = 60, then 100, 130, 170, 220 and x27 = 320. The
        ' glass columns then follow at 390, 460, 530, 600 and x32 = 670.
        x22Siz = x2Sp + x11Siz
        x23Siz = x22Siz + x12Siz
        x24Siz = x23Siz + x13Siz
        x25Siz = x24Siz + x14Siz
        x26Siz = x25Siz + x15Siz
        x27Siz = x26Siz + x16Siz
        x28Siz = x27Siz + x17Siz
        x29Siz = x28Siz + x18Siz
        x30Siz = x29Siz + x19Siz
        x31Siz = x30Siz + x20Siz
        x32Siz = x31Siz + x21Siz

        ' With y2Sp 10 and rows of 30, y23 = 40, y24 = 70, and so on down to y29 = 220. The two
        ' header rows take 10 to 70, and tier n occupies the band that starts at 70 + 30·(n−1).
        y23Siz = y2Sp + 1 * y21Siz
        y24Siz = y2Sp + 2 * y21Siz
        y25Siz = y2Sp + 3 * y21Siz
        y26Siz = y2Sp + 4 * y21Siz
        y27Siz = y2Sp + 5 * y21Siz
        y28Siz = y2Sp + 6 * y21Siz
        y29Siz = y2Sp + 7 * y21Siz

        ' OptSelected_No 0 draws the full five-tier table. Any other value takes the window branch
        ' further down.
        If WelbeRa.OptSelected_No = 0 Then

            '  ガラス構成指定
            g.DrawString("層", drawFont, Brushes.Black, (x2Sp + x22Siz) / 2, (y2Sp + y24Siz) / 2, stringFormat1)
            ' Numbers 1 to 5 label the tier rows. They match the first digit of the GlassSpec
            ' button names.
            g.DrawString("1", drawFont, Brushes.Black, (x2Sp + x22Siz) / 2, (y24Siz + y25Siz) / 2, stringFormat1)
            g.DrawString("2", drawFont, Brushes.Black, (x2Sp + x22Siz) / 2, (y25Siz + y26Siz) / 2, stringFormat1)
            g.DrawString("3", drawFont, Brushes.Black, (x2Sp + x22Siz) / 2, (y26Siz + y27Siz) / 2, stringFormat1)
            g.DrawString("4", drawFont, Brushes.Black, (x2Sp + x22Siz) / 2, (y27Siz + y28Siz) / 2, stringFormat1)
            g.DrawString("5", drawFont, Brushes.Black, (x2Sp + x22Siz) / 2, (y28Siz + y29Siz) / 2, stringFormat1)

            ' No horizontal line is drawn at y23, so the two header rows form one cell. Column
            ' headings that need two lines are written into both rows instead.
            g.DrawLine(drawPen, x2Sp, y2Sp, x32Siz, y2Sp)
            g.DrawLine(drawPen, x2Sp, y24Siz, x32Siz, y24Siz)
            g.DrawLine(drawPen, x2Sp, y25Siz, x32Siz, y25Siz)
            g.DrawLine(drawPen, x2Sp, y26Siz, x32Siz, y26Siz)
            g.DrawLine(drawPen, x2Sp, y27Siz, x32Siz, y27Siz)
            g.DrawLine(drawPen, x2Sp, y28Siz, x32Siz, y28Siz)
            g.DrawLine(drawPen, x2Sp, y29Siz, x32Siz, y29Siz)

            ' A false flag shows building heights per tier. A true flag shows a design-load column
            ' with text boxes for input.
            If WelbeRa.Wind_load_set_Flag = False Then

                If WelbeRa.gls_height_Flag = True Then
                    ' The floor-count heading spans the start, tilde and end columns: (60 + 170) /
                    ' 2 = 115.
                    g.DrawString("階数", drawFont, Brushes.Black, (x22Siz + x25Siz) / 2, (y2Sp + y24Siz) / 2, stringFormat1)
                    ' Each tier shows K_Hanni(tier, 0) through K_Hanni(tier, 1). CStr formats the
                    ' numbers with the current culture's settings.
                    g.DrawString(CStr(WelbeRa.K_Hanni(0, 0)), drawFont, Brushes.Black, (x22Siz + x23Siz) / 2, (y24Siz + y25Siz) / 2, stringFormat1)
                    g.DrawString("～", drawFont, Brushes.Black, (x23Siz + x24Siz) / 2, (y24Siz + y25Siz) / 2, stringFormat1)
                    g.DrawString(CStr(WelbeRa.K_Hanni(0, 1)), drawFont, Brushes.Black, (x24Siz + x25Siz) / 2, (y24Siz + y25Siz) / 2, stringFormat1)
                    g.DrawString(CStr(WelbeRa.K_Hanni(1, 0)), drawFont, Brushes.Black, (x22Siz + x23Siz) / 2, (y25Siz + y26Siz) / 2, stringFormat1)
                    g.DrawString("～", drawFont, Brushes.Black, (x23Siz + x24Siz) / 2, (y25Siz + y26Siz) / 2, stringFormat1)
                    g.DrawString(CStr(WelbeRa.K_Hanni(1, 1)), drawFont, Brushes.Black, (x24Siz + x25Siz) / 2, (y25Siz + y26Siz) / 2, stringFormat1)
                    g.DrawString(CStr(WelbeRa.K_Hanni(2, 0)), drawFont, Brushes.Black, (x22Siz + x23Siz) / 2, (y26Siz + y27Siz) / 2, stringFormat1)
                    g.DrawString("～", drawFont, Brushes.Black, (x23Siz + x24Siz) / 2, (y26Siz + y27Siz) / 2, stringFormat1)
                    g.DrawString(CStr(WelbeRa.K_Hanni(2, 1)), drawFont, Brushes.Black, (x24Siz + x25Siz) / 2, (y26Siz + y27Siz) / 2, stringFormat1)
                    g.DrawString(CStr(WelbeRa.K_Hanni(3, 0)), drawFont, Brushes.Black, (x22Siz + x23Siz) / 2, (y27Siz + y28Siz) / 2, stringFormat1)
                    g.DrawString("～", drawFont, Brushes.Black, (x23Siz + x24Siz) / 2, (y27Siz + y28Siz) / 2, stringFormat1)
                    g.DrawString(CStr(WelbeRa.K_Hanni(3, 1)), drawFont, Brushes.Black, (x24Siz + x25Siz) / 2, (y27Siz + y28Siz) / 2, stringFormat1)
                    g.DrawString(CStr(WelbeRa.K_Hanni(4, 0)), drawFont, Brushes.Black, (x22Siz + x23Siz) / 2, (y28Siz + y29Siz) / 2, stringFormat1)
                    g.DrawString("～", drawFont, Brushes.Black, (x23Siz + x24Siz) / 2, (y28Siz + y29Siz) / 2, stringFormat1)
                    g.DrawString(CStr(WelbeRa.K_Hanni(4, 1)), drawFont, Brushes.Black, (x24Siz + x25Siz) / 2, (y28Siz + y29Siz) / 2, stringFormat1)

                    ' The title goes in the first header row and the unit in the second, both
                    ' centred on the same column.
                    g.DrawString("階高", drawFont, Brushes.Black, (x25Siz + x26Siz) / 2, (y2Sp + y23Siz) / 2, stringFormat1)
                    g.DrawString("[m]", drawFont, Brushes.Black, (x25Siz + x26Siz) / 2, (y23Siz + y24Siz) / 2, stringFormat1)
                    g.DrawString(CStr(WelbeRa.Kaidaka(0)), drawFont, Brushes.Black, (x25Siz + x26Siz) / 2, (y24Siz + y25Siz) / 2, stringFormat1)
                    g.DrawString(CStr(WelbeRa.Kaidaka(1)), drawFont, Brushes.Black, (x25Siz + x26Siz) / 2, (y25Siz + y26Siz) / 2, stringFormat1)
                    g.DrawString(CStr(WelbeRa.Kaidaka(2)), drawFont, Brushes.Black, (x25Siz + x26Siz) / 2, (y26Siz + y27Siz) / 2, stringFormat1)
                    g.DrawString(CStr(WelbeRa.Kaidaka(3)), drawFont, Brushes.Black, (x25Siz + x26Siz) / 2, (y27Siz + y28Siz) / 2, stringFormat1)
                    g.DrawString(CStr(WelbeRa.Kaidaka(4)), drawFont, Brushes.Black, (x25Siz + x26Siz) / 2, (y28Siz + y29Siz) / 2, stringFormat1)

                    ' 床は例として、１段目の左下と考えた
                    g.DrawString("床からガラス上端", drawFont, Brushes.Black, (x26Siz + x27Siz) / 2, (y2Sp + y23Siz) / 2, stringFormat1)
                    g.DrawString("までの高さ [m]", drawFont, Brushes.Black, (x26Siz + x27Siz) / 2, (y23Siz + y24Siz) / 2, stringFormat1)

                    ' Flr_GlsTop_h is indexed by tier, 0 for tier 1 through 4 for tier 5.
                    g.DrawString(CStr(WelbeRa.Flr_GlsTop_h(0)), drawFont, Brushes.Black, (x26Siz + x27Siz) / 2, (y24Siz + y25Siz) / 2, stringFormat1)
                    g.DrawString(CStr(WelbeRa.Flr_GlsTop_h(1)), drawFont, Brushes.Black, (x26Siz + x27Siz) / 2, (y25Siz + y26Siz) / 2, stringFormat1)
                    g.DrawString(CStr(WelbeRa.Flr_GlsTop_h(2)), drawFont, Brushes.Black, (x26Siz + x27Siz) / 2, (y26Siz + y27Siz) / 2, stringFormat1)
                    g.DrawString(CStr(WelbeRa.Flr_GlsTop_h(3)), drawFont, Brushes.Black, (x26Siz + x27Siz) / 2, (y27Siz + y28Siz) / 2, stringFormat1)
                    g.DrawString(CStr(WelbeRa.Flr_GlsTop_h(4)), drawFont, Brushes.Black, (x26Siz + x27Siz) / 2, (y28Siz + y29Siz) / 2, stringFormat1)

                    ' Vertical lines are drawn only at 10, 60, 170, 220, 320 and 670. The
                    ' start–tilde–end columns therefore read as one cell, and the five glass
                    ' buttons share one wide cell.
                    g.DrawLine(drawPen, x2Sp, y2Sp, x2Sp, y29Siz)
                    g.DrawLine(drawPen, x22Siz, y2Sp, x22Siz, y29Siz)
                    g.DrawLine(drawPen, x25Siz, y2Sp, x25Siz, y29Siz)
                    g.DrawLine(drawPen, x26Siz, y2Sp, x26Siz, y29Siz)
                    g.DrawLine(drawPen, x27Siz, y2Sp, x27Siz, y29Siz)
                    g.DrawLine(drawPen, x32Siz, y2Sp, x32Siz, y29Siz)

                    ' 風荷重、実荷重への表示設定
                    WindLDir1TextBox.Hide()
                    WindLDir2TextBox.Hide()
                    WindLDir3TextBox.Hide()
                    WindLDir4TextBox.Hide()
                    WindLDir5TextBox.Hide()

                ElseIf WelbeRa.gls_height_Flag = False Then

                    ' 地上からガラス上端までの高さについての表示
                    g.DrawString("地上からガラス上端までの高さ [m]", drawFont, Brushes.Black, (x22Siz + x27Siz) / 2, (y2Sp + y23Siz) / 2, stringFormat1)
                    g.DrawLine(drawPen, x2Sp, y2Sp, x2Sp, y29Siz)
                    g.DrawLine(drawPen, x22Siz, y2Sp, x22Siz, y29Siz)
                    g.DrawLine(drawPen, x27Siz, y2Sp, x27Siz, y29Siz)
                    g.DrawLine(drawPen, x32Siz, y2Sp, x32Siz, y29Siz)

                    ' Only index 0 of Grnd_GlsTop_h's second dimension is read, once for each
                    ' tier.
                    g.DrawString(CStr(WelbeRa.Grnd_GlsTop_h(0, 0)), drawFont, Brushes.Black, (x22Siz + x27Siz) / 2, (y24Siz + y25Siz) / 2, stringFormat1)
                    g.DrawString(CStr(WelbeRa.Grnd_GlsTop_h(1, 0)), drawFont, Brushes.Black, (x22Siz + x27Siz) / 2, (y25Siz + y26Siz) / 2, stringFormat1)
                    g.DrawString(CStr(WelbeRa.Grnd_GlsTop_h(2, 0)), drawFont, Brushes.Black, (x22Siz + x27Siz) / 2, (y26Siz + y27Siz) / 2, stringFormat1)
                    g.DrawString(CStr(WelbeRa.Grnd_GlsTop_h(3, 0)), drawFont, Brushes.Black, (x22Siz + x27Siz) / 2, (y27Siz + y28Siz) / 2, stringFormat1)
                    g.DrawString(CStr(WelbeRa.Grnd_GlsTop_h(4, 0)), drawFont, Brushes.Black, (x22Siz + x27Siz) / 2, (y28Siz + y29Siz) / 2, stringFormat1)

                    ' 風荷重、実荷重への表示設定
                    WindLDir1TextBox.Hide()
                    WindLDir2TextBox.Hide()
                    WindLDir3TextBox.Hide()
                    WindLDir4TextBox.Hide()
                    WindLDir5TextBox.Hide()

                End If
            Else

                ' 風荷重の表示
                g.DrawString("設計荷重", drawFont, Brushes.Black, (x22Siz + x27Siz) / 2, (y2Sp + y23Siz) / 2, stringFormat1)
                ' The two blank characters in the unit leave room for the superscript drawn next.
                g.DrawString("[N/m  ]", drawFont, Brushes.Black, (x22Siz + x27Siz) / 2, (y23Siz + y24Siz) / 2, stringFormat1)
                ' Default position of the superscript: x = 190 + 12 = 202 and y = (40 + 70) / 2 −
                ' 3 = 52. Both values derive from x22 and x27, so the superscript moves with the
                ' unit when widths change.
                g.DrawString("2", drawFont2, Brushes.Black, (x22Siz + x27Siz) / 2 + 3 * Mojiaotuke, (y23Siz + y24Siz) / 2 + Mojijouge, stringFormat1)
                ' These are the same four vertical lines as the ground-height layout: outer
                ' borders, after the tier column, and before the glass columns.
                g.DrawLine(drawPen, x2Sp, y2Sp, x2Sp, y29Siz)
                g.DrawLine(drawPen, x22Siz, y2Sp, x22Siz, y29Siz)
                g.DrawLine(drawPen, x27Siz, y2Sp, x27Siz, y29Siz)
                g.DrawLine(drawPen, x32Siz, y2Sp, x32Siz, y29Siz)

                ' 風荷重、実荷重への表示設定
                WindLDir1TextBox.Show()
                WindLDir2TextBox.Show()
                WindLDir3TextBox.Show()
                WindLDir4TextBox.Show()
                WindLDir5TextBox.Show()

                ' 風荷重、実荷重の入力位置を決定
                Me.WindLDir1TextBox.Location = New System.Drawing.Point(KItiX + x24Siz, KItiY + y24Siz + y1Sp)
                Me.WindLDir2TextBox.Location = New System.Drawing.Point(KItiX + x24Siz, KItiY + y25Siz + y1Sp)
                Me.WindLDir3TextBox.Location = New System.Drawing.Point(KItiX + x24Siz, KItiY + y26Siz + y1Sp)
                Me.WindLDir4TextBox.Location = New System.Drawing.Point(KItiX + x24Siz, KItiY + y27Siz + y1Sp)
                Me.WindLDir5TextBox.Location = New System.Drawing.Point(KItiX + x24Siz, KItiY + y28Siz + y1Sp)

            End If

        Else

            ' 境界条件が窓のとき
            x11Siz = 0
            x12Siz = 0
            x13Siz = 0
            x14Siz = 0
            x15Siz = 0
            x16Siz = 0
            x17Siz = 70
            x18Siz = 70
            x19Siz = 70
            x20Siz = 70
            x21Siz = 70
            y21Siz = 30

            ' Only the column boundaries are derived again here. The row boundaries from above
            ' still apply, so changing y21Siz in this branch alone has no effect.
            x22Siz = x2Sp + x11Siz
            x23Siz = x22Siz + x12Siz
            x24Siz = x23Siz + x13Siz
            x25Siz = x24Siz + x14Siz
            x26Siz = x25Siz + x15Siz
            x27Siz = x26Siz + x16Siz
            x28Siz = x27Siz + x17Siz
            x29Siz = x28Siz + x18Siz
            x30Siz = x29Siz + x19Siz
            x31Siz = x30Siz + x20Siz
            x32Siz = x31Siz + x21Siz

            ' The window layout has no load input, so all five text boxes are hidden.
            WindLDir1TextBox.Hide()
            WindLDir2TextBox.Hide()
            WindLDir3TextBox.Hide()
            WindLDir4TextBox.Hide()
            WindLDir5TextBox.Hide()


            ' 窓の時は１段目だけガラス種類選択可能
            GlassSpec21Button.Hide()
            GlassSpec22Button.Hide()
            GlassSpec23Button.Hide()
            GlassSpec24Button.Hide()
            GlassSpec25Button.Hide()

            GlassSpec31Button.Hide()
            GlassSpec32Button.Hide()
            GlassSpec33Button.Hide()
            GlassSpec34Button.Hide()
            GlassSpec35Button.Hide()

            GlassSpec41Button.Hide()
            GlassSpec42Button.Hide()
            GlassSpec43Button.Hide()
            GlassSpec44Button.Hide()
            GlassSpec45Button.Hide()

            GlassSpec51Button.Hide()
            GlassSpec52Button.Hide()
            GlassSpec53Button.Hide()
            GlassSpec54Button.Hide()
            GlassSpec55Button.Hide()

            ' The grid stops at y25 = 100 and holds one tier. The line at x22 = 10 coincides with
            ' x2Sp and serves as the left border.
            g.DrawLine(drawPen, x2Sp, y2Sp, x32Siz, y2Sp)
            g.DrawLine(drawPen, x2Sp, y24Siz, x32Siz, y24Siz)
            g.DrawLine(drawPen, x2Sp, y25Siz, x32Siz, y25Siz)
            g.DrawLine(drawPen, x22Siz, y2Sp, x22Siz, y25Siz)
            g.DrawLine(drawPen, x32Siz, y2Sp, x32Siz, y25Siz)

        End If

        ' ガラス構成表示
        g.DrawString("ガラス構成", drawFont, Brushes.Black, (x27Siz + x32Siz) / 2, (y2Sp + y23Siz) / 2, stringFormat1)
        ' GlassSpec{tier}{column} takes X from x27 to x31 and Y from y24 to y28, each plus a
        ' 5-pixel inset. With defaults, GlassSpec11 lands at (350, 335) and GlassSpec55 at (630,
        ' 455). In the window layout GlassSpec11 lands at (40, 335).
        GlassSpec11Button.Location = New System.Drawing.Point(KItiX + x27Siz + x1Sp, KItiY + y24Siz + y1Sp)
        GlassSpec12Button.Location = New System.Drawing.Point(KItiX + x28Siz + x1Sp, KItiY + y24Siz + y1Sp)
        GlassSpec13Button.Location = New System.Drawing.Point(KItiX + x29Siz + x1Sp, KItiY + y24Siz + y1Sp)
        GlassSpec14Button.Location = New System.Drawing.Point(KItiX + x30Siz + x1Sp, KItiY + y24Siz + y1Sp)
        GlassSpec15Button.Location = New System.Drawing.Point(KItiX + x31Siz + x1Sp, KItiY + y24Siz + y1Sp)

        GlassSpec21Button.Location = New System.Drawing.Point(KItiX + x27Siz + x1Sp, KItiY + y25Siz + y1Sp)
        GlassSpec22Button.Location = New System.Drawing.Point(KItiX + x28Siz + x1Sp, KItiY + y25Siz + y1Sp)
        GlassSpec23Button.Location = New System.Drawing.Point(KItiX + x29Siz + x1Sp, KItiY + y25Siz + y1Sp)
        GlassSpec24Button.Location = New System.Drawing.Point(KItiX + x30Siz + x1Sp, KItiY + y25Siz + y1Sp)
        GlassSpec25Button.Location = New System.Drawing.Point(KItiX + x31Siz + x1Sp, KItiY + y25Siz + y1Sp)

        GlassSpec31Button.Location = New System.Drawing.Point(KItiX + x27Siz + x1Sp, KItiY + y26Siz + y1Sp)
        GlassSpec32Button.Location = New System.Drawing.Point(KItiX + x28Siz + x1Sp, KItiY + y26Siz + y1Sp)
        GlassSpec33Button.Location = New System.Drawing.Point(KItiX + x29Siz + x1Sp, KItiY + y26Siz + y1Sp)
        GlassSpec34Button.Location = New System.Drawing.Point(KItiX + x30Siz + x1Sp, KItiY + y26Siz + y1Sp)
        GlassSpec35Button.Location = New System.Drawing.Point(KItiX + x31Siz + x1Sp, KItiY + y26Siz + y1Sp)

        GlassSpec41Button.Location = New System.Drawing.Point(KItiX + x27Siz + x1Sp, KItiY + y27Siz + y1Sp)
        GlassSpec42Button.Location = New System.Drawing.Point(KItiX + x28Siz + x1Sp, KItiY + y27Siz + y1Sp)
        GlassSpec43Button.Location = New System.Drawing.Point(KItiX + x29Siz + x1Sp, KItiY + y27Siz + y1Sp)
        GlassSpec44Button.Location = New System.Drawing.Point(KItiX + x30Siz + x1Sp, KItiY + y27Siz + y1Sp)
        GlassSpec45Button.Location = New System.Drawing.Point(KItiX + x31Siz + x1Sp, KItiY + y27Siz + y1Sp)

        GlassSpec51Button.Location = New System.Drawing.Point(KItiX + x27Siz + x1Sp, KItiY + y28Siz + y1Sp)
        GlassSpec52Button.Location = New System.Drawing.Point(KItiX + x28Siz + x1Sp, KItiY + y28Siz + y1Sp)
        GlassSpec53Button.Location = New System.Drawing.Point(KItiX + x29Siz + x1Sp, KItiY + y28Siz + y1Sp)
        GlassSpec54Button.Location = New System.Drawing.Point(KItiX + x30Siz + x1Sp, KItiY + y28Siz + y1Sp)
        GlassSpec55Button.Location = New System.Drawing.Point(KItiX + x31Siz + x1Sp, KItiY + y28Siz + y1Sp)

        ' The copy controls use fixed Y values of 220 and 245, just above the picture box's top at
        ' 260. X follows x27, giving 345, 475 and 535 by default.
        CopyButton.Location = New System.Drawing.Point(KItiX + x27Siz, 220)
        CopyOKButton.Location = New System.Drawing.Point(KItiX + x27Siz + 130, 220)
        CopyCancelButton.Location = New System.Drawing.Point(KItiX + x27Siz + 190, 220)
        CopyLabel.Location = New System.Drawing.Point(KItiX + x27Siz, 245)

        ' The drawing objects are released once the grid is finished. Bitmap1 is kept, because the
        ' picture box displays it.
        g.Dispose()
        drawFont.Dispose()
        drawFont2.Dispose()
        drawPen.Dispose()

        ' 表示ボタンに画像を設定
        DispBtnPictureBox.Image = Bitmap1

        ' FORMの位置を指定
        Me.DesktopLocation = New System.Drawing.Point(WelbeRa.LX, WelbeRa.LY)

        Set_Flow_Image()

        ' 3層、5層ガラスの場合、熱応力の指定を無効にする
        If WelbeRa.Nsg_Flag = 2 Then
            ' When Nsg_Flag is 2, support methods 3 to 5 are hidden. If Siji_No is 3 to 5, the
            ' second selection pass below still checks a hidden button.
            SuppMethod3RadioButton.Hide()
            SuppMethod4RadioButton.Hide()
            SuppMethod5RadioButton.Hide()
        End If

        If WelbeRa.Wind_load_set_Flag = True Then   ' 設計荷重の入力

            ' In design-load mode, a tier's five buttons are enabled only when
            ' Sekkei_Fuuatsu(tier, 0, 0) is nonzero, and no other index is consulted. For example,
            ' a zero at (2, 0, 0) disables GlassSpec31 to GlassSpec35.
            If WelbeRa.Sekkei_Fuuatsu(0, 0, 0) <> 0 Then
                GlassSpec11Button.Enabled = True
                GlassSpec12Button.Enabled = True
                GlassSpec13Button.Enabled = True
                GlassSpec14Button.Enabled = True
                GlassSpec15Button.Enabled = True
            Else
                GlassSpec11Button.Enabled = False
                GlassSpec12Button.Enabled = False
                GlassSpec13Button.Enabled = False
                GlassSpec14Button.Enabled = False
                GlassSpec15Button.Enabled = False
            End If

            If WelbeRa.Sekkei_Fuuatsu(1, 0, 0) <> 0 Then
                GlassSpec21Button.Enabled = True
                GlassSpec22Button.Enabled = True
                GlassSpec23Button.Enabled = True
                GlassSpec24Button.Enabled = True
                GlassSpec25Button.Enabled = True
            Else
                GlassSpec21Button.Enabled = False
                GlassSpec22Button.Enabled = False
                GlassSpec23Button.Enabled = False
                GlassSpec24Button.Enabled = False
                GlassSpec25Button.Enabled = False
            End If

            If WelbeRa.Sekkei_Fuuatsu(2, 0, 0) <> 0 Then
                GlassSpec31Button.Enabled = True
                GlassSpec32Button.Enabled = True
                GlassSpec33Button.Enabled = True
                GlassSpec34Button.Enabled = True
                GlassSpec35Button.Enabled = True
            Else
                GlassSpec31Button.Enabled = False
                GlassSpec32Button.Enabled = False
                GlassSpec33Button.Enabled = False
                GlassSpec34Button.Enabled = False
                GlassSpec35Button.Enabled = False
            End If

            If WelbeRa.Sekkei_Fuuatsu(3, 0, 0) <> 0 Then
                GlassSpec41Button.Enabled = True
                GlassSpec42Button.Enabled = True
                GlassSpec43Button.Enabled = True
                GlassSpec44Button.Enabled = True
                GlassSpec45Button.Enabled = True
            Else
                GlassSpec41Button.Enabled = False
                GlassSpec42Button.Enabled = False
                GlassSpec43Button.Enabled = False
                GlassSpec44Button.Enabled = False
                GlassSpec45Button.Enabled = False
            End If

            If WelbeRa.Sekkei_Fuuatsu(4, 0, 0) <> 0 Then
                GlassSpec51Button.Enabled = True
                GlassSpec52Button.Enabled = True
                GlassSpec53Button.Enabled = True
                GlassSpec54Button.Enabled = True
                GlassSpec55Button.Enabled = True
            Else
                GlassSpec51Button.Enabled = False
                GlassSpec52Button.Enabled = False
                GlassSpec53Button.Enabled = False
                GlassSpec54Button.Enabled = False
                GlassSpec55Button.Enabled = False
            End If

        End If
        If WelbeRa.Wind_load_set_Flag = False Then    ' 最大段数に応じてガラス種類の入力を制限

            ' In height mode, max_kaisou from 0 to 4 enables tiers 1 to max_kaisou + 1 and
            ' disables the rest. For example, 2 enables tiers 1 to 3. Any other value leaves every
            ' button's Enabled state as it was.
            If WelbeRa.max_kaisou = 0 Then    ' 最大段数が１段

                GlassSpec11Button.Enabled = True
                GlassSpec12Button.Enabled = True
                GlassSpec13Button.Enabled = True
                GlassSpec14Button.Enabled = True
                GlassSpec15Button.Enabled = True

                GlassSpec21Button.Enabled = False
                GlassSpec22Button.Enabled = False
                GlassSpec23Button.Enabled = False
                GlassSpec24Button.Enabled = False
                GlassSpec25Button.Enabled = False

                GlassSpec31Button.Enabled = False
                GlassSpec32Button.Enabled = False
                GlassSpec33Button.Enabled = False
                GlassSpec34Button.Enabled = False
                GlassSpec35Button.Enabled = False

                GlassSpec41Button.Enabled = False
                GlassSpec42Button.Enabled = False
                GlassSpec43Button.Enabled = False
                GlassSpec44Button.Enabled = False
                GlassSpec45Button.Enabled = False

                GlassSpec51Button.Enabled = False
                GlassSpec52Button.Enabled = False
                GlassSpec53Button.Enabled = False
                GlassSpec54Button.Enabled = False
                GlassSpec55Button.Enabled = False

            ElseIf WelbeRa.max_kaisou = 1 Then   'max_kaisou = 1 最大段数が２段

                GlassSpec11Button.Enabled = True
                GlassSpec12Button.Enabled = True
                GlassSpec13Button.Enabled = True
                GlassSpec14Button.Enabled = True
                GlassSpec15Button.Enabled = True

                GlassSpec21Button.Enabled = True
                GlassSpec22Button.Enabled = True
                GlassSpec23Button.Enabled = True
                GlassSpec24Button.Enabled = True
                GlassSpec25Button.Enabled = True

                GlassSpec31Button.Enabled = False
                GlassSpec32Button.Enabled = False
                GlassSpec33Button.Enabled = False
                GlassSpec34Button.Enabled = False
                GlassSpec35Button.Enabled = False

                GlassSpec41Button.Enabled = False
                GlassSpec42Button.Enabled = False
                GlassSpec43Button.Enabled = False
                GlassSpec44Button.Enabled = False
                GlassSpec45Button.Enabled = False

                GlassSpec51Button.Enabled = False
                GlassSpec52Button.Enabled = False
                GlassSpec53Button.Enabled = False
                GlassSpec54Button.Enabled = False
                GlassSpec55Button.Enabled = False

            ElseIf WelbeRa.max_kaisou = 2 Then  ' max_kaisou = 2 最大段数が３段

                GlassSpec11Button.Enabled = True
                GlassSpec12Button.Enabled = True
                GlassSpec13Button.Enabled = True
                GlassSpec14Button.Enabled = True
                GlassSpec15Button.Enabled = True

                GlassSpec21Button.Enabled = True
                GlassSpec22Button.Enabled = True
                GlassSpec23Button.Enabled = True
                GlassSpec24Button.Enabled = True
                GlassSpec25Button.Enabled = True

                GlassSpec31Button.Enabled = True
                GlassSpec32Button.Enabled = True
                GlassSpec33Button.Enabled = True
                GlassSpec34Button.Enabled = True
                GlassSpec35Button.Enabled = True

                GlassSpec41Button.Enabled = False
                GlassSpec42Button.Enabled = False
                GlassSpec43Button.Enabled = False
                GlassSpec44Button.Enabled = False
                GlassSpec45Button.Enabled = False

                GlassSpec51Button.Enabled = False
                GlassSpec52Button.Enabled = False
                GlassSpec53Button.Enabled = False
                GlassSpec54Button.Enabled = False
                GlassSpec55Button.Enabled = False

            ElseIf WelbeRa.max_kaisou = 3 Then  ' max_kaisou = 3 最大段数が４段

                GlassSpec11Button.Enabled = True
                GlassSpec12Button.Enabled = True
                GlassSpec13Button.Enabled = True
                GlassSpec14Button.Enabled = True
                GlassSpec15Button.Enabled = True

                GlassSpec21Button.Enabled = True
                GlassSpec22Button.Enabled = True
                GlassSpec23Button.Enabled = True
                GlassSpec24Button.Enabled = True
                GlassSpec25Button.Enabled = True

                GlassSpec31Button.Enabled = True
                GlassSpec32Button.Enabled = True
                GlassSpec33Button.Enabled = True
                GlassSpec34Button.Enabled = True
                GlassSpec35Button.Enabled = True

                GlassSpec41Button.Enabled = True
                GlassSpec42Button.Enabled = True
                GlassSpec43Button.Enabled = True
                GlassSpec44Button.Enabled = True
                GlassSpec45Button.Enabled = True

                GlassSpec51Button.Enabled = False
                GlassSpec52Button.Enabled = False
                GlassSpec53Button.Enabled = False
                GlassSpec54Button.Enabled = False
                GlassSpec55Button.Enabled = False

            ElseIf WelbeRa.max_kaisou = 4 Then  ' max_kaisou = 4 最大段数が５段

                GlassSpec11Button.Enabled = True
                GlassSpec12Button.Enabled = True
                GlassSpec13Button.Enabled = True
                GlassSpec14Button.Enabled = True
                GlassSpec15Button.Enabled = True

                GlassSpec21Button.Enabled = True
                GlassSpec22Button.Enabled = True
                GlassSpec23Button.Enabled = True
                GlassSpec24Button.Enabled = True
                GlassSpec25Button.Enabled = True

                GlassSpec31Button.Enabled = True
                GlassSpec32Button.Enabled = True
                GlassSpec33Button.Enabled = True
                GlassSpec34Button.Enabled = True
                GlassSpec35Button.Enabled = True

                GlassSpec41Button.Enabled = True
                GlassSpec42Button.Enabled = True
                GlassSpec43Button.Enabled = True
                GlassSpec44Button.Enabled = True
                GlassSpec45Button.Enabled = True

                GlassSpec51Button.Enabled = True
                GlassSpec52Button.Enabled = True
                GlassSpec53Button.Enabled = True
                GlassSpec54Button.Enabled = True
                GlassSpec55Button.Enabled = True
            End If

        End If

        ' Every nonzero option disables support method 7, and option 3 also disables 6. Disabling
        ' does not uncheck, and the pass below can still check a disabled button.
        If WelbeRa.OptSelected_No <> 0 Then
            SuppMethod7RadioButton.Enabled = False
        End If
        If WelbeRa.OptSelected_No = 3 Then
            SuppMethod6RadioButton.Enabled = False
            SuppMethod7RadioButton.Enabled = False
        End If

        ' Selections are applied again after the hiding and disabling above, with the same Siji_No
        ' mapping as at the start.
        If WelbeRa.Siji_No = 0 Then
            SuppMethod0RadioButton.Checked = True
        ElseIf WelbeRa.Siji_No = 1 Then
            SuppMethod1RadioButton.Checked = True
        ElseIf WelbeRa.Siji_No = 2 Then
            SuppMethod2RadioButton.Checked = True
        ElseIf WelbeRa.Siji_No = 3 Then
            SuppMethod3RadioButton.Checked = True
        ElseIf WelbeRa.Siji_No = 4 Then
            SuppMethod4RadioButton.Checked = True
        ElseIf WelbeRa.Siji_No = 5 Then
            SuppMethod5RadioButton.Checked = True
        ElseIf WelbeRa.Siji_No = 6 Then
            SuppMethod6RadioButton.Checked = True
        ElseIf WelbeRa.Siji_No = 7 Then
            SuppMethod7RadioButton.Checked = True
        End If

        ' Cal_No is applied again in the same way, including when CalCont1 has been disabled.
        If WelbeRa.Cal_No = 0 Then
            CalCont0RadioButton.Checked = True
        ElseIf WelbeRa.Cal_No = 1 Then
            CalCont1RadioButton.Checked = True
        ElseIf WelbeRa.Cal_No = 2 Then
            CalCont2RadioButton.Checked = True
        End If

        If WelbeRa.Wind_load_set_Flag = True Then
            ' A box is filled only for a nonzero load. A zero leaves the box's existing text, in
            ' step with that tier's buttons being disabled above.
            If WelbeRa.Sekkei_Fuuatsu(0, 0, 0) <> 0 Then
                WindLDir1TextBox.Text = CStr(WelbeRa.Sekkei_Fuuatsu(0, 0, 0))
            End If
            If WelbeRa.Sekkei_Fuuatsu(1, 0, 0) <> 0 Then
                WindLDir2TextBox.Text = CStr(WelbeRa.Sekkei_Fuuatsu(1, 0, 0))
            End If
            If WelbeRa.Sekkei_Fuuatsu(2, 0, 0) <> 0 Then
                WindLDir3TextBox.Text = CStr(WelbeRa.Sekkei_Fuuatsu(2, 0, 0))
            End If
            If WelbeRa.Sekkei_Fuuatsu(3, 0, 0) <> 0 Then
                WindLDir4TextBox.Text = CStr(WelbeRa.Sekkei_Fuuatsu(3, 0, 0))
            End If
            If WelbeRa.Sekkei_Fuuatsu(4, 0, 0) <> 0 Then
                WindLDir5TextBox.Text = CStr(WelbeRa.Sekkei_Fuuatsu(4, 0, 0))
            End If
        End If
        ' The tooltip lives only in this method, uses balloon style, and is attached to
        ' GlassSpec11Button alone.
        Dim ToolArrow1 As New System.Windows.Forms.ToolTip
        ToolArrow1.IsBalloon = True
        ToolArrow1.SetToolTip(GlassSpec11Button, "最上段チェックボックスにチェックが入った構成だけ計算できます")
    End Sub


End Class
