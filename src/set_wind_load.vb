''' <summary>
''' Screen for the design wind-pressure conditions. Inputs and results are read from and written to
''' WelbeRa. The form itself keeps only the previous prefecture index and the previous city name,
''' which it uses to spot changes.
''' </summary>
Public Class set_wind_load
    ' 設計風圧力算定条件入力
    ' 2018年 8月29日 修正

    Private ken_no_d As Integer
    ''' <summary>
    ''' Holds the previous city name taken from WelbeRa.disp_city, not an index.
    ''' CmbShi_SelectedIndexChanged compares names.
    ''' </summary>
    Private disp_city_d As String

    ' 基本機能 ----------------------------------------------------------------------------
    Private Sub Set_Flow_Image()
        '[2019/8/19] システムフロー修正

        Dim i As Single

        ' The bitmap takes the picture box's current size, and the box is then fixed at 754 by 36,
        ' which is the size every coordinate below is worked out for.
        Dim bmp As New Bitmap(FlowPictureBox.Width, FlowPictureBox.Height)
        Dim g As Graphics
        g = Graphics.FromImage(bmp)

        '矢印描画位置の調整
        Dim sf As New StringFormat()
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        Dim wide As Single = 754
        Dim flow_hi As Single = 36

        Dim hoko_Pn1 As Single = 12
        Dim font_hoko As String = "MS UI Gothic"

        FlowPictureBox.Size = New System.Drawing.Size(wide, flow_hi)

        i = wide / 4 * 0 - flow_hi / 4                             '矢印の先端の幅
        ' The strip is four equal segments of wide / 4 = 188.5 pixels. Each boundary is shifted by
        ' flow_hi / 4 = 9 to either side to make an arrow tip and the matching notch, so X1 =
        ' 179.5 and X1D = 197.5, X2 = 368 and X2D = 386, and X3 = 556.5 and X3D = 574.5.
        Dim X0 As Single = wide / 4 * 0 + flow_hi / 4
        Dim X1 As Single = wide / 4 * 1 - flow_hi / 4
        Dim X1D As Single = wide / 4 * 1 + flow_hi / 4
        Dim X2 As Single = wide / 4 * 2 - flow_hi / 4
        Dim X2D As Single = wide / 4 * 2 + flow_hi / 4
        Dim X3 As Single = wide / 4 * 3 - flow_hi / 4
        Dim X3D As Single = wide / 4 * 3 + flow_hi / 4

        ' Y_G is 35, one pixel short of the bitmap height, so the bottom edge of each outline
        ' falls inside the 36-pixel image and not on the row past it.
        Dim Y_G As Single = flow_hi - 1

        Dim cyan_brush As New SolidBrush(Color.LightCyan)
        Dim blue_brush As New SolidBrush(Color.LightBlue)
        Dim black_pen As New Pen(Color.Black)
        Dim hoko_font As New Font(font_hoko, hoko_Pn1)

        'flow_form 1
        g.FillPolygon(cyan_brush, New Point() {New Point(0, 0), New Point(X1, 0), New Point(X1D, flow_hi / 2), New Point(X1, Y_G), New Point(0, Y_G)})
        ' Each segment is filled and then outlined with the same point list. The Single
        ' coordinates are narrowed to whole pixels when they are passed to Point, so a tip and the
        ' notch of its neighbour share the same pixels.
        g.DrawPolygon(black_pen, New Point() {New Point(0, 0), New Point(X1, 0), New Point(X1D, flow_hi / 2), New Point(X1, Y_G), New Point(0, Y_G)})

        'flow_form 2
        g.FillPolygon(blue_brush, New Point() {New Point(X1, 0), New Point(X2, 0), New Point(X2D, flow_hi / 2), New Point(X2, Y_G), New Point(X1, Y_G), New Point(X1D, flow_hi / 2)})
        ' Only the second segment is filled light blue, and its caption is the only one drawn in
        ' black, which marks it as the current step. The second and third segments begin with the
        ' notch (X1 to X1D, X2 to X2D) that fits the previous segment's tip.
        g.DrawPolygon(black_pen, New Point() {New Point(X1, 0), New Point(X2, 0), New Point(X2D, flow_hi / 2), New Point(X2, Y_G), New Point(X1, Y_G), New Point(X1D, flow_hi / 2)})

        'flow_form 3
        g.FillPolygon(cyan_brush, New Point() {New Point(X2, 0), New Point(X3, 0), New Point(X3D, flow_hi / 2), New Point(X3, Y_G), New Point(X2, Y_G), New Point(X2D, flow_hi / 2)})
        g.DrawPolygon(black_pen, New Point() {New Point(X2, 0), New Point(X3, 0), New Point(X3D, flow_hi / 2), New Point(X3, Y_G), New Point(X2, Y_G), New Point(X2D, flow_hi / 2)})

        'flow_form 4
        g.FillPolygon(cyan_brush, New Point() {New Point(X3, 0), New Point(wide, 0), New Point(wide, Y_G), New Point(X3, Y_G), New Point(X3D, flow_hi / 2)})
        ' The last segment has no tip. Its fill runs to the full width, while its outline stops at
        ' wide - 1 so the right edge stays inside the bitmap.
        g.DrawPolygon(black_pen, New Point() {New Point(X3, 0), New Point(wide - 1, 0), New Point(wide - 1, Y_G), New Point(X3, Y_G), New Point(X3D, flow_hi / 2)})


        ''文字挿入
        g.DrawString("検討部位(" + WelbeRa.OptSelected_Name(WelbeRa.OptSelected_No) + ")", hoko_font, Brushes.Gray, (X0 + X1D) / 2, (0 + Y_G) / 2, sf)
        ' Each caption is centred by sf on the midpoint between its segment's notch and tip. For
        ' this one that is (X1D + X2D) / 2 = 291.75 across and 17.5 down. The first caption adds
        ' the name WelbeRa.OptSelected_Name gives for the current option.
        g.DrawString("設計風圧力", hoko_font, Brushes.Black, (X1D + X2D) / 2, (0 + Y_G) / 2, sf)
        g.DrawString("許容風圧力・許容応力", hoko_font, Brushes.Gray, (X2D + X3D) / 2, (0 + Y_G) / 2, sf)
        g.DrawString("結果", hoko_font, Brushes.Gray, (X3D + wide) / 2, (0 + Y_G) / 2, sf)

        ' Only the drawing objects are disposed; the bitmap is handed to FlowPictureBox and stays
        ' in use there.
        cyan_brush.Dispose()
        blue_brush.Dispose()
        black_pen.Dispose()
        hoko_font.Dispose()
        sf.Dispose()
        g.Dispose()
        FlowPictureBox.Image = bmp

    End Sub
    Private Sub set_wind_load_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        ' Lets the form see keys first, so set_wind_load_KeyPress can turn Enter into Tab.
        KeyPreview = True
        Dim i As Short
        ' LX and LY are written by this form before it hides itself for the next or previous
        ' screen, so successive screens open at the same spot.
        Me.DesktopLocation = New Point(WelbeRa.LX, WelbeRa.LY)

        Set_Flow_Image()
        ' A 3-pixel gray rule is drawn along the top row of a second picture box as a separator.
        ' As with the flow strip, the pen and graphics are disposed while the bitmap stays with
        ' the box.
        Dim bmp As New Bitmap(LinePictureBox.Width, LinePictureBox.Height)
        Dim g As Graphics
        g = Graphics.FromImage(bmp)

        Dim line_pen As New Pen(Color.Gray, 3.0F)
        g.DrawLine(line_pen, 0, 0, 700, 0)
        line_pen.Dispose()
        g.Dispose()
        LinePictureBox.Image = bmp

        ' When the assigned height differs from what the box holds, TxtInput0_TextChanged runs. It
        ' rebuilds CmbSaigen and writes a height-based choice into WelbeRa.Sai_No, so the later
        ' CmbSaigen restore brings back that choice, and only Sai_No_d can restore an earlier
        ' pick.
        TxtInput0.Text = WelbeRa.Hi
        TxtInput1.Text = WelbeRa.Haba
        TxtInput2.Text = WelbeRa.Haba2

        ' Each combo is filled from a WelbeRa name array and count, then given the stored index.
        ' Assigning SelectedIndex raises that combo's SelectedIndexChanged handler when the index
        ' changes, so those handlers also run during loading.
        CmbKen.Items.Clear()
        For i = 0 To WelbeRa.Ken_Cnt - 1
            CmbKen.Items.Add(WelbeRa.Ken_Name(i))
        Next i
        ' Selecting the prefecture runs CmbKen_SelectedIndexChanged, which calls
        ' st_wind.Chiiki_Set, refills CmbShi and selects its first city. The block below then
        ' refills the list once more and restores WelbeRa.Shi_No.
        CmbKen.SelectedIndex = WelbeRa.Ken_No

        CmbShi.Items.Clear()
        For i = 0 To WelbeRa.Shi_Cnt - 1
            CmbShi.Items.Add(WelbeRa.Shi_Name(i))
        Next i
        ' Restoring the city runs CmbShi_SelectedIndexChanged. That overwrites V0TextBox with the
        ' city's entry in WelbeRa.Shi_V0 and resets WelbeRa.S_Shi_No to 0.
        CmbShi.SelectedIndex = WelbeRa.Shi_No

        CmbTatemono.Items.Clear()
        For i = 0 To WelbeRa.Tmono_Cnt - 1
            CmbTatemono.Items.Add(WelbeRa.Tmono_Name(i))
        Next i
        CmbTatemono.SelectedIndex = WelbeRa.Tmono_No

        CmbSodo.Items.Clear()
        For i = 0 To WelbeRa.Sodo_Cnt - 1
            CmbSodo.Items.Add(WelbeRa.Sodo_Name(i))
        Next i
        CmbSodo.SelectedIndex = WelbeRa.Sodo_No

        CmbSaigen.Items.Clear()
        For i = 0 To WelbeRa.Sai_Cnt - 1
            CmbSaigen.Items.Add(WelbeRa.Sai_Name(i))
        Next i
        CmbSaigen.SelectedIndex = WelbeRa.Sai_No

        ' calc_Sekkei_Fuuatsu saves Sai_No_d, and set_wind_load_back resets it to -1. While it
        ' holds an index, the return period chosen at the last calculation wins over the
        ' height-based default.
        If WelbeRa.Sai_No_d > -1 Then
            CmbSaigen.SelectedIndex = WelbeRa.Sai_No_d
        Else
        End If

        ' Controls are enabled according to WelbeRa.OptSelected_No. Only option 0 enables the
        ' glass-height inputs. Option 1 leaves TxtInput2 as it is, while options 0, 2 and 3
        ' disable it. Only option 3 enables the two snow dialogs and disables SetWLShowButton.
        If WelbeRa.OptSelected_No = 0 Then
            WallGlassHButton.Enabled = True
            TopSetLabel.Enabled = False
            BldgWLabel2.Enabled = False
            TxtInput2.Enabled = False
            BldgBUnit_Label2.Enabled = False
            WallGlaHLabel.Enabled = True
            WallGlaHValueRadioButton.Enabled = True
            WallGlaHRegRadioButton.Enabled = True
            WallGlassHButton.Enabled = True
            WallGlaHRegLabel.Enabled = True
            SnowRoofSetButton.Enabled = False
            SnowCondSetButton.Enabled = False
            SetWLShowButton.Enabled = True
        ElseIf WelbeRa.OptSelected_No = 1 Then
            WallGlassHButton.Enabled = False
            TopSetLabel.Enabled = False
            selectLabel1.Enabled = False
            WallGlaHLabel.Enabled = False
            WallGlaHValueRadioButton.Enabled = False
            WallGlaHRegRadioButton.Enabled = False
            WallGlassHButton.Enabled = False
            WallGlaHRegLabel.Enabled = False
            selectlabel4.Enabled = False
            SnowRoofSetButton.Enabled = False
            SnowCondSetButton.Enabled = False
            SetWLShowButton.Enabled = True
        ElseIf WelbeRa.OptSelected_No = 2 Then
            WallGlassHButton.Enabled = False
            TopSetLabel.Enabled = False
            selectLabel1.Enabled = False
            BldgWLabel2.Enabled = False
            TxtInput2.Enabled = False
            BldgBUnit_Label2.Enabled = False
            WallGlaHLabel.Enabled = False
            WallGlaHValueRadioButton.Enabled = False
            WallGlaHRegRadioButton.Enabled = False
            WallGlassHButton.Enabled = False
            WallGlaHRegLabel.Enabled = False
            selectlabel4.Enabled = False
            SnowRoofSetButton.Enabled = False
            SnowCondSetButton.Enabled = False
            SetWLShowButton.Enabled = True
        ElseIf WelbeRa.OptSelected_No = 3 Then
            WallGlassHButton.Enabled = False
            TopSetLabel.Enabled = True
            selectLabel1.Enabled = False
            BldgWLabel2.Enabled = False
            TxtInput2.Enabled = False
            BldgBUnit_Label2.Enabled = False
            WallGlaHLabel.Enabled = False
            WallGlaHValueRadioButton.Enabled = False
            WallGlaHRegRadioButton.Enabled = False
            WallGlassHButton.Enabled = False
            WallGlaHRegLabel.Enabled = False
            selectlabel4.Enabled = False
            SnowRoofSetButton.Enabled = True
            SnowCondSetButton.Enabled = True
            SetWLShowButton.Enabled = False
        End If

        ' The manual-input radio is disabled for options 1, 2 and 3, so only option 0 leaves it
        ' clickable.
        If WelbeRa.OptSelected_No = 3 Then
            SetWLInpRadioButton.Enabled = False
        End If

        If WelbeRa.OptSelected_No = 1 Or WelbeRa.OptSelected_No = 2 Then
            SetWLInpRadioButton.Enabled = False
        End If


        ' Wind_load_set_Flag False means calculate mode. Checking SetWLCalcRadioButton runs its
        ' handler, which enables the inputs and re-checks the sub-radios from WelbeRa's flags
        ' before the lines below pick the radios again.
        If WelbeRa.Wind_load_set_Flag = False Then

            SetWLCalcRadioButton.Checked = True

            If WelbeRa.V0_set_Flag = True Then
                V0CityRadioButton.Checked = True
            Else
                V0ValueRadioButton.Checked = True
                ' This runs after the radio is checked and after CmbShi has filled V0TextBox with
                ' the city value, so the stored hand-typed WelbeRa.V0 is what stays shown.
                V0TextBox.Text = WelbeRa.V0
            End If

            If WelbeRa.RepPer_Flag = True Then
                RepPerSelecRadioButton.Checked = True
            Else
                RepPerValueRadioButton.Checked = True

                ' The return period works the same way: sai_dir is put in the box only when it was
                ' typed rather than selected.
                RepPerTextBox.Text = WelbeRa.sai_dir
            End If

            If WelbeRa.OptSelected_No = 0 Then
                WallGlaHValueRadioButton.Checked = True
            End If

        Else
            ' Checking the manual-input radio runs its handler, which sets Wind_load_set_Flag,
            ' disables the input controls and enables Next.
            SetWLInpRadioButton.Checked = True
        End If

        ' Next is then settled per option. Option 3 needs both WelbeRa.Yane_Flag and Dins2_Flag
        ' equal to 1, and option 0 needs glass_H_Flag equal to 1. The last block lets option 0 in
        ' manual-input mode go on regardless.
        If WelbeRa.OptSelected_No = 3 Then
            If WelbeRa.Yane_Flag = 1 And WelbeRa.Dins2_Flag = 1 Then
                SetWLNextButton.Enabled = True
            Else
                SetWLNextButton.Enabled = False
            End If
        End If

        If WelbeRa.OptSelected_No = 0 Then
            If WelbeRa.glass_H_Flag = 1 Then
                SetWLNextButton.Enabled = True
            Else
                SetWLNextButton.Enabled = False
            End If
        End If

        If WelbeRa.OptSelected_No = 0 Then
            If SetWLInpRadioButton.Checked = True Then
                SetWLNextButton.Enabled = True
            End If
        End If

    End Sub

    ' -------------------------------------------------------------------------------------
    ' 設計風圧力算定条件設定 Next Cliek
    ' -------------------------------------------------------------------------------------
    Public Sub wind_default()
    End Sub

    Private Sub CmbKen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbKen.SelectedIndexChanged
        Dim i As Short

        ' The previous prefecture index is kept in ken_no_d before WelbeRa.Ken_No is overwritten,
        ' so the option 3 test below can tell a real change from reselecting the same entry.
        ken_no_d = WelbeRa.Ken_No
        WelbeRa.Ken_No = CmbKen.SelectedIndex

        CmbShi.Items.Clear()

        ' Chiiki_Set is called after Ken_No holds the new index and before Shi_Cnt and Shi_Name
        ' are read, so the city list is built from what it leaves in WelbeRa.
        Call st_wind.Chiiki_Set()

        For i = 0 To WelbeRa.Shi_Cnt - 1
            CmbShi.Items.Add(WelbeRa.Shi_Name(i))
        Next i
        ' Selecting the first city runs CmbShi_SelectedIndexChanged, so V0TextBox and
        ' WelbeRa.disp_city follow the new prefecture at once.
        CmbShi.SelectedIndex = 0

        WelbeRa.disp_pref = CmbKen.SelectedItem                        '20150504 結果グループボックス表示のため変数追加
        ' For option 3, a different prefecture clears WelbeRa.Dins2_Flag. The snow conditions must
        ' then be chosen again through SnowCondSetButton, whose handler re-tests both flags before
        ' enabling Next.
        If WelbeRa.OptSelected_No = 3 Then
            If WelbeRa.Ken_No <> ken_no_d Then
                WelbeRa.Dins2_Flag = 0                                    '雪資料の県防のSE毎
                SetWLNextButton.Enabled = False
                MsgBox("基準風速の都道府県や都市を変更した場合は" + vbCrLf + "積雪条件を選択しなおしてください")
            Else
                SetWLNextButton.Enabled = True
            End If
        End If

    End Sub

    Private Sub CmbShi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbShi.SelectedIndexChanged
        ' The old city name is copied before WelbeRa.disp_city is overwritten, so the option 3
        ' test below compares old and new names. A different city disables Next until a snow
        ' dialog's handler finds both flags at 1.
        disp_city_d = WelbeRa.disp_city
        ' V0TextBox is overwritten with the chosen city's entry in WelbeRa.Shi_V0 whichever V0
        ' mode is active, so SelectedIndex must be a valid index here.
        V0TextBox.Text = WelbeRa.Shi_V0(CmbShi.SelectedIndex)
        WelbeRa.disp_city = CmbShi.SelectedItem
        WelbeRa.S_Shi_No = 0                                               '都市変更後に天井面の積雪深さの積雪量割合をリセットする

        If WelbeRa.OptSelected_No = 3 Then
            If WelbeRa.disp_city <> disp_city_d Then
                SetWLNextButton.Enabled = False
            Else
                SetWLNextButton.Enabled = True
            End If
        End If

    End Sub

    Private Sub CmbSodo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSodo.SelectedIndexChanged
        ' The index is written straight into WelbeRa on each change; calc_Sekkei_Fuuatsu copies it
        ' again before computing.
        WelbeRa.Sodo_No = CmbSodo.SelectedIndex
    End Sub

    Private Sub CmbSaigen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSaigen.SelectedIndexChanged
        WelbeRa.Sai_No = CmbSaigen.SelectedIndex
    End Sub

    Private Sub TxtInput0_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInput0.TextChanged
        Dim i As Integer

        ' This runs on every edit of the height. The list is rebuilt and index 1 selected, which
        ' writes WelbeRa.Sai_No through CmbSaigen_SelectedIndexChanged, and then Change_CmbSaigen
        ' picks the index from the height.
        CmbSaigen.Items.Clear()
        For i = 0 To WelbeRa.Sai_Cnt - 1
            CmbSaigen.Items.Add(WelbeRa.Sai_Name(i))
        Next i
        CmbSaigen.SelectedIndex = 1

        Call Change_CmbSaigen()                                             ' 2014/11/9 対応

    End Sub

    Private Sub Change_CmbSaigen()                                          '2014/11/9 追加

        Dim hi_bldg As Single

        ' Val reads the leading number and returns 0 for an empty box, so a cleared height counts
        ' as 0.
        hi_bldg = Val(TxtInput0.Text)

        ' The tests run in order, and a later one overrides an earlier one. A height of 0 is first
        ' set to 1 and then to 0 by the last test. A height of 10 gives 0, 40 keeps index 1 from
        ' the caller, and 80 gives 2.
        If hi_bldg <= 0 Then
            CmbSaigen.SelectedIndex = 1
        End If

        If hi_bldg > 60 Then
            CmbSaigen.SelectedIndex = 2
        End If

        If hi_bldg <= 13 Then
            CmbSaigen.SelectedIndex = 0
        End If

        ' The final index is also written to Sai_No directly, so it matches even when the
        ' selection did not change and no SelectedIndexChanged was raised.
        WelbeRa.Sai_No = CmbSaigen.SelectedIndex

    End Sub

    Private Sub SetWLShowButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetWLShowButton.Click
        'Set Wind Load Show Button

        If TxtInput0.Enabled = True Then
            ' Only empty text and the exact text "0" are refused, so "0.0" passes this test.
            If TxtInput0.Text = "" Or TxtInput0.Text = "0" Then
                TxtInput0.Focus()
                Exit Sub
            End If
        End If

        If WelbeRa.OptSelected_No = 0 Then
            If WallGlaHValueRadioButton.Checked = True Then
                ' In option 0 with the value radio, if WelbeRa.glass_H_Flag is 0, focus moves to
                ' WallGlassHButton and nothing is shown.
                If WelbeRa.glass_H_Flag = 0 Then
                    WallGlassHButton.Focus()
                    Exit Sub
                End If
            End If
        End If


        If WelbeRa.OptSelected_No = 1 Then
            ' Bldgasp is the height over the square root of TxtInput1 times TxtInput2. For 30, 10
            ' and 40 it is 30 / 20 = 1.5, so with a height under 60 RWpeakwflag becomes 1 and
            ' show_wind_load_2 is used. A width that Val reads as 0 makes the divisor 0, Bldgasp
            ' becomes infinite or NaN, and the flag becomes 0.
            WelbeRa.Bldgasp = Val(TxtInput0.Text) / (Val(TxtInput1.Text) * Val(TxtInput2.Text)) ^ 0.5
            ' When TxtInput2 is disabled the flag keeps its earlier value, and that value decides
            ' the dialog below.
            If TxtInput2.Enabled Then
                If Val(TxtInput0.Text) < 60 And WelbeRa.Bldgasp <= 2 Then
                    WelbeRa.RWpeakwflag = 1
                Else
                    WelbeRa.RWpeakwflag = 0                                '最大風圧力等を負担幅別に表示するための変数追加
                End If
            End If
        End If

        ' Must run before the dialogs, which display the values stored in WelbeRa.
        Call calc_Sekkei_Fuuatsu()

        ' Option 0 shows show_wind_load_wall, option 2 always shows show_wind_load, and option 1
        ' picks between the two by RWpeakwflag. Option 3 opens no dialog here.
        If WelbeRa.OptSelected_No = 0 Then
            Dim SPW As New show_wind_load_wall
            SPW.ShowDialog()
            SPW.Dispose()
        ElseIf WelbeRa.OptSelected_No = 1 Then
            Dim SPWa As New show_wind_load

            If WelbeRa.RWpeakwflag = 0 Then                                     '最大風圧力等を負担幅別に表示するための変数追加
                SPWa.ShowDialog()
                SPWa.Dispose()
            Else
                Dim SPWa2 As New show_wind_load_2

                SPWa2.ShowDialog()
                SPWa2.Dispose()
            End If
        ElseIf WelbeRa.OptSelected_No = 2 Then
            Dim SPWb As New show_wind_load

            SPWb.ShowDialog()
            SPWb.Dispose()
        End If

    End Sub

    Private Sub SetWLNextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetWLNextButton.Click
        'Set Wind Load Next Button
        S_Chiiki_Set()                                                  '天井積雪表示　m単位　 20150512
        ' These two run on every click before any input is checked, so they still run when a check
        ' below stops the click.
        T_Get_Snow_P()

        ' Each enabled input must be filled before leaving. V0 must not be empty, the height and
        ' both widths must not be empty or "0", and the return period must not be 0 by Val.
        If V0TextBox.Enabled = True Then
            If V0TextBox.Text = "" Then
                V0TextBox.Focus()
                Exit Sub
            End If
        End If

        If TxtInput0.Enabled = True Then
            If TxtInput0.Text = "" Or TxtInput0.Text = "0" Then
                TxtInput0.Focus()
                Exit Sub
            End If
        End If

        If TxtInput1.Enabled = True Then
            If TxtInput1.Text = "" Or TxtInput1.Text = "0" Then
                TxtInput1.Focus()
                Exit Sub
            End If
        End If

        If TxtInput2.Enabled = True Then
            If TxtInput2.Text = "" Or TxtInput2.Text = "0" Then
                TxtInput2.Focus()
                Exit Sub
            End If
            ' TxtInput2 may not be smaller than TxtInput1; with 20 and 15 the click stops at
            ' TxtInput2.
            If Val(TxtInput2.Text) < Val(TxtInput1.Text) Then
                TxtInput2.Focus()
                Exit Sub
            End If
        End If

        If RepPerTextBox.Enabled = True Then
            If RepPerTextBox.Text = "" Then
                RepPerTextBox.Focus()
                Exit Sub
            End If
            If Val(RepPerTextBox.Text) = 0 Then
                RepPerTextBox.Focus()
                Exit Sub
            End If
        End If

        ' The aspect ratio and RWpeakwflag are recomputed the same way as in
        ' SetWLShowButton_Click, so the next screen gets them even if results were never shown.
        WelbeRa.Bldgasp = Val(TxtInput0.Text) / (Val(TxtInput1.Text) * Val(TxtInput2.Text)) ^ 0.5
        If TxtInput2.Enabled Then
            If Val(TxtInput0.Text) < 60 And WelbeRa.Bldgasp <= 2 Then
                WelbeRa.RWpeakwflag = 1
            Else
                WelbeRa.RWpeakwflag = 0                                '最大風圧力等を負担幅別に表示するための変数追加
            End If
        End If

        If V0CityRadioButton.Checked = 1 Then
            WelbeRa.V0_set_Flag = True
        ElseIf V0ValueRadioButton.Checked = 1 Then
            WelbeRa.V0_set_Flag = False
        End If

        If RepPerSelecRadioButton.Checked = 1 Then
            WelbeRa.RepPer_Flag = True
        ElseIf RepPerValueRadioButton.Checked = 1 Then
            WelbeRa.RepPer_Flag = False
        End If

        If WallGlaHValueRadioButton.Checked = 1 Then
            WelbeRa.WallGlsH_Flag = True
        ElseIf WallGlaHRegRadioButton.Checked = 1 Then
            WelbeRa.WallGlsH_Flag = False
        End If

        WelbeRa.LX = Location.X
        WelbeRa.LY = Location.Y

        ' In manual-input mode nothing is calculated. The next screen gets whatever WelbeRa
        ' already holds.
        If SetWLCalcRadioButton.Checked = True Then
            calc_Sekkei_Fuuatsu()
        End If

        ' The form is hidden, not closed, while set_calc_condition runs modally, and nothing here
        ' shows it again after that dialog returns.
        Me.Hide()

        Dim Scc As New set_calc_condition
        Scc.ShowDialog()
        Scc.Dispose()

    End Sub

    ''' <summary>
    ''' Copies the form inputs into WelbeRa, then fills the pressure results for the current option.
    ''' Get_Sekkei_Fuuatsu reads WelbeRa.Zh, so Zh must be set before each call.
    ''' </summary>
    Private Sub calc_Sekkei_Fuuatsu()
        'calc condition Sekkei_Fuuatsu

        Dim j, kei_kaisu As Integer

        ' Inputs are copied whether or not their controls are enabled, and Val turns an empty box
        ' into 0.
        WelbeRa.V0 = Val(V0TextBox.Text)
        WelbeRa.Hi = Val(TxtInput0.Text)
        WelbeRa.Haba = Val(TxtInput1.Text)                                      '建物の短辺長　b
        WelbeRa.Haba2 = Val(TxtInput2.Text)                                     '建物の長辺長　b'
        WelbeRa.Ken_No = CmbKen.SelectedIndex
        WelbeRa.Shi_No = CmbShi.SelectedIndex
        WelbeRa.Tmono_No = CmbTatemono.SelectedIndex
        WelbeRa.Sodo_No = CmbSodo.SelectedIndex
        WelbeRa.Sai_No = CmbSaigen.SelectedIndex
        ' Sai_No_d remembers this return-period index, so the next set_wind_load_Load restores it
        ' instead of the height-based default.
        WelbeRa.Sai_No_d = WelbeRa.Sai_No

        ' Each value goes through Format with WelbeRa.Format1 or Format2 and back into its numeric
        ' field, so the stored value keeps only the precision those format strings produce.
        WelbeRa.V0 = Format(WelbeRa.V0, WelbeRa.Format1)
        WelbeRa.Hi = Format(WelbeRa.Hi, WelbeRa.Format2)

        WelbeRa.Haba = Format(WelbeRa.Haba, WelbeRa.Format2)
        WelbeRa.Haba2 = Format(WelbeRa.Haba2, WelbeRa.Format2)

        If WelbeRa.RepPer_Flag = False Then
            WelbeRa.sai_dir = Val(RepPerTextBox.Text)
            ' A typed period R gives the factor (0.54 + 0.1 ln R) / (0.54 + 0.1 ln 50), rounded
            ' half away from zero to two places. R = 50 gives 1.00, R = 100 gives 1.0005 / 0.9312
            ' = 1.07, and R = 1 gives 0.54 / 0.9312 = 0.58.
            WelbeRa.sai_dir_y = (0.54 + 0.1 * Math.Log(WelbeRa.sai_dir)) / (0.54 + 0.1 * Math.Log(50))
            WelbeRa.sai_dir_y = Math.Round(WelbeRa.sai_dir_y, 2, MidpointRounding.AwayFromZero)
        Else
            ' In selection mode both the typed period and its factor are stored as 0.
            WelbeRa.sai_dir = 0
            WelbeRa.sai_dir_y = 0
        End If

        If WelbeRa.OptSelected_No = 0 Then
            If WelbeRa.Hi < WelbeRa.esti_Bldg_height Then
            End If
        End If

        If WelbeRa.OptSelected_No = 0 Then
            If WallGlaHValueRadioButton.Checked Then
                WelbeRa.WallGlsH_Flag = True
                ' Both loop bounds are inclusive, so floors 0 to max_kaisou and sections 0 to
                ' kaisuu_count(k) are all evaluated. For each one, Zh is set to the stored
                ' glass-top height, Get_Sekkei_Fuuatsu runs, and S_P, H_P and G_P go into slots 0,
                ' 1 and 2.
                For kei_kaisu = 0 To WelbeRa.max_kaisou            '階数
                    For j = 0 To WelbeRa.kaisuu_count(kei_kaisu)         '区間数
                        WelbeRa.Zh = WelbeRa.Grnd_GlsTop_h(kei_kaisu, j)
                        Call Get_Sekkei_Fuuatsu()
                        WelbeRa.Sekkei_Fuuatsu(kei_kaisu, j, 0) = WelbeRa.S_P
                        WelbeRa.Sekkei_Fuuatsu(kei_kaisu, j, 1) = WelbeRa.H_P
                        WelbeRa.Sekkei_Fuuatsu(kei_kaisu, j, 2) = WelbeRa.G_P
                    Next j
                Next kei_kaisu
            ElseIf WallGlaHRegRadioButton.Checked Then
                WelbeRa.WallGlsH_Flag = False
                ' Fuuatu_Cal fills P_Cal_Z and P_Cal_Cnt first. The loop then uses only floor
                ' index 0, with one section per grid height.
                Call Fuuatu_Cal()                                 'Max風圧力、設計用風力計算"用
                For kei_kaisu = 0 To 0            '階数
                    For j = 0 To WelbeRa.P_Cal_Cnt - 1     '区間数
                        WelbeRa.Zh = WelbeRa.P_Cal_Z(j)
                        Call Get_Sekkei_Fuuatsu()
                        WelbeRa.Sekkei_Fuuatsu(kei_kaisu, j, 0) = WelbeRa.S_P
                        WelbeRa.Sekkei_Fuuatsu(kei_kaisu, j, 1) = WelbeRa.H_P
                        WelbeRa.Sekkei_Fuuatsu(kei_kaisu, j, 2) = WelbeRa.G_P
                    Next j
                Next kei_kaisu
            End If

        ElseIf WelbeRa.OptSelected_No = 1 Or WelbeRa.OptSelected_No = 2 Then
            ' Options 1 and 2 need one evaluation at the building height itself, and the results
            ' stay in WelbeRa for the result dialogs.
            WelbeRa.Zh = WelbeRa.Hi
            Call Get_Sekkei_Fuuatsu()

        ElseIf WelbeRa.OptSelected_No = 3 Then
            Call T_P_Case_Set()
        End If

    End Sub

    ''' <summary>
    ''' Builds the ascending list of heights in WelbeRa.P_Cal_Z, with its count in P_Cal_Cnt, that
    ''' calc_Sekkei_Fuuatsu uses when WallGlaHRegRadioButton is checked. The band is chosen by Hi,
    ''' and in each band the last loop carries the final step up to Hi.
    ''' </summary>
    Private Sub Fuuatu_Cal()                                           ' 各区画の設計風力に用いる設計風圧力の計算
        'Max風圧力、設計用風力計算作成　2019/07/05
        Dim P_Cal_Cnt_b As Short
        Dim z, d_height As Single

        ' Up to 30 the grid runs from 0 in steps of 1, so Hi = 25 gives 0 to 25, which is 26
        ' entries.
        If WelbeRa.Hi <= 30 Then
            z = 0
            P_Cal_Cnt_b = 0
            d_height = 1
            WelbeRa.P_Cal_Z(0) = 0
            Do While z <= WelbeRa.Hi
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                z = z + d_height
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
            Loop
            ' A height of 0 leaves one entry, 0 itself.
            If WelbeRa.Hi = 0 Then P_Cal_Cnt_b = 1

        ElseIf WelbeRa.Hi <= 50 Then
            ' Hi = 45 gives 0 to 10 by 1 (11 entries) and 12 to 44 by 2 (17 more). The final check
            ' then appends 45, for 29 in all.
            P_Cal_Cnt_b = 0
            z = 0
            Do While z <= 10
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
                z = z + 1
            Loop
            z = 12
            d_height = 2
            Do While z <= WelbeRa.Hi
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                z = z + d_height
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
            Loop
        ElseIf WelbeRa.Hi <= 100 Then
            ' The fixed runs are 0 to 10 by 1, 12 to 30 by 2 and 35 to 50 by 5, then 60 upward by
            ' 10. Hi = 100 gives 11 + 10 + 4 + 5 = 30 entries and needs no appended value.
            P_Cal_Cnt_b = 0
            z = 0
            Do While z <= 10
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
                z = z + 1
            Loop

            z = 12
            Do While z <= 30
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
                z = z + 2
            Loop

            z = 35
            Do While z <= 50
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
                z = z + 5
            Loop

            z = 60
            d_height = 10
            Do While z <= WelbeRa.Hi
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                z = z + d_height
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
            Loop
        ElseIf WelbeRa.Hi <= 200 Then
            ' Up to 200 the runs are 0 to 6 by 1, then 8 and 10, 15 to 50 by 5, and 60 upward by
            ' 10.
            P_Cal_Cnt_b = 0
            z = 0
            Do While z <= 6
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
                z = z + 1
            Loop

            z = 8
            Do While z <= 10
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
                z = z + 2
            Loop

            z = 15
            Do While z <= 50
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
                z = z + 5
            Loop

            z = 60
            d_height = 10
            Do While z <= WelbeRa.Hi
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                z = z + d_height
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
            Loop
        ElseIf WelbeRa.Hi <= 300 Then
            ' Up to 300 the runs are 0 to 6, 8, 10, 15 to 30 by 5, 40 to 100 by 10, and 120 upward
            ' by 20.
            P_Cal_Cnt_b = 0
            z = 0
            Do While z <= 6
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
                z = z + 1
            Loop

            z = 8
            Do While z <= 10
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
                z = z + 2
            Loop

            z = 15
            Do While z <= 30
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
                z = z + 5
            Loop

            z = 40
            Do While z <= 100
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
                z = z + 10
            Loop

            z = 120
            d_height = 20
            Do While z <= WelbeRa.Hi
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                z = z + d_height
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
            Loop
        ElseIf WelbeRa.Hi <= 500 Then
            ' Up to 500, 15 and 20 are followed directly by 40. The grid then goes by 10 to 100,
            ' by 20 to 200, and from 250 upward by 50.
            P_Cal_Cnt_b = 0
            z = 0
            Do While z <= 6
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
                z = z + 1
            Loop

            z = 8
            Do While z <= 10
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
                z = z + 2
            Loop

            z = 15
            Do While z <= 20
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
                z = z + 5
            Loop

            z = 40
            Do While z <= 100
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
                z = z + 10
            Loop

            z = 120
            Do While z <= 200
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
                z = z + 20
            Loop

            z = 250
            d_height = 50
            Do While z <= WelbeRa.Hi
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                z = z + d_height
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
            Loop
        Else
            ' Above 500 the runs are 0 to 6, 8, 10, 20 to 100 by 10, 150 to 300 by 50, and 400
            ' upward by 100.
            P_Cal_Cnt_b = 0
            z = 0
            Do While z <= 6
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
                z = z + 1
            Loop

            z = 8
            Do While z <= 10
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
                z = z + 2
            Loop

            z = 20
            Do While z <= 100
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
                z = z + 10
            Loop

            z = 150
            Do While z <= 300
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
                z = z + 50
            Loop

            z = 400
            d_height = 100
            Do While z <= WelbeRa.Hi
                WelbeRa.P_Cal_Z(P_Cal_Cnt_b) = z
                z = z + d_height
                P_Cal_Cnt_b = P_Cal_Cnt_b + 1
            Loop

        End If

        ' When Hi is not on the grid it is appended as one more height, so the list ends at Hi.
        ' For example, Hi = 25.5 gives 0 to 25 and then 25.5, which is 27 entries. In every band
        ' the fixed runs stay below Hi, so the list stays ascending.
        If WelbeRa.P_Cal_Z(P_Cal_Cnt_b - 1) <> WelbeRa.Hi Then
            P_Cal_Cnt_b = P_Cal_Cnt_b + 1
            WelbeRa.P_Cal_Z(P_Cal_Cnt_b - 1) = WelbeRa.Hi
        End If

        WelbeRa.P_Cal_Cnt = P_Cal_Cnt_b

    End Sub

    Private Sub WallGlassHButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WallGlassHButton.Click

        Dim SGH As New Set_glass_top_height
        SGH.ShowDialog()
        SGH.Dispose()

        ' Once Set_glass_top_height closes, option 0 enables Next only if WelbeRa.glass_H_Flag is
        ' 1.
        If WelbeRa.OptSelected_No = 0 Then
            If WelbeRa.glass_H_Flag = 1 Then
                SetWLNextButton.Enabled = True
            Else
                SetWLNextButton.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' The menu item goes straight back, while the Back button first calls
    ''' select_calc_part.default_condition.
    ''' </summary>
    Private Sub BackCalcPartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackCalcPartToolStripMenuItem.Click

        ''20150503 ファイル読込関連で追加 サブルーチン化
        set_wind_load_back()

    End Sub

    Private Sub SetWLBackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetWLBackButton.Click

        ''20150503 ファイル読込関連で追加
        select_calc_part.default_condition()
        set_wind_load_back()

    End Sub

    ''' <summary>
    ''' Resets the WelbeRa inputs this screen uses to starting values: first prefecture and city,
    ''' calculate mode, city reference value, Sodo_No 2, Sai_No 1 and zero sizes. Sai_No_d becomes
    ''' -1, so the next load uses the height-based return period.
    ''' </summary>
    Private Sub set_wind_load_back()
        WelbeRa.LX = Location.X
        WelbeRa.LY = Location.Y
        WelbeRa.Ken_No = 0
        WelbeRa.Shi_No = 0
        WelbeRa.Wind_load_set_Flag = False
        WelbeRa.V0_set_Flag = True

        WelbeRa.Tmono_No = 0
        WelbeRa.Sodo_No = 2
        WelbeRa.Sai_No = 1
        WelbeRa.Hi = 0
        WelbeRa.Haba = 0
        WelbeRa.Haba2 = 0
        WelbeRa.Sai_No_d = -1
        WelbeRa.V0 = 0
        WelbeRa.sai_dir = 0

        Me.Hide()
        Dim Sls As New select_calc_part
        Sls.ShowDialog()
        Sls.Dispose()

    End Sub

    Private Sub SnowRoofSetButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SnowRoofSetButton.Click

        Dim set_roof_con As New set_roof_condition
        set_roof_con.ShowDialog()
        set_roof_con.Dispose()

        ' Both snow dialogs end with the same test, so Next is enabled only when Yane_Flag and
        ' Dins2_Flag are both 1.
        If WelbeRa.OptSelected_No = 3 Then
            If WelbeRa.Yane_Flag = 1 And WelbeRa.Dins2_Flag = 1 Then
                SetWLNextButton.Enabled = True
            Else
                SetWLNextButton.Enabled = False
            End If
        End If
    End Sub

    Private Sub SnowCondSetButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SnowCondSetButton.Click

        Dim set_snow_con As New set_snow_condition
        set_snow_con.ShowDialog()
        set_snow_con.Dispose()

        If WelbeRa.OptSelected_No = 3 Then
            If WelbeRa.Yane_Flag = 1 And WelbeRa.Dins2_Flag = 1 Then
                SetWLNextButton.Enabled = True
            Else
                SetWLNextButton.Enabled = False
            End If
        End If
    End Sub

    ' --------------------------------------------------------------------------------------------

    Private Sub SetWLInpRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetWLInpRadioButton.CheckedChanged
        '入力する Checked

        WelbeRa.Wind_load_set_Flag = True
        ' This handler does not test Checked, so it also runs when the radio is cleared by
        ' choosing the calculate option, and SetWLCalcRadioButton_CheckedChanged must set the flag
        ' and controls back. Next is enabled so WelbeRa's existing values can be passed on
        ' unchanged.
        RefWindVeloLabel.Enabled = False
        V0CityRadioButton.Enabled = False
        V0ValueRadioButton.Enabled = False
        CmbKen.Enabled = False
        V0TextBox.Enabled = False
        FindPrefNameButton.Enabled = False
        CmbShi.Enabled = False
        FindCityNameButton.Enabled = False
        RefWindUnitLabel.Enabled = False
        BldgTypeLabel.Enabled = False
        CmbTatemono.Enabled = False
        BldgHLabel.Enabled = False
        TxtInput0.Enabled = False
        BldgHUnit_Label.Enabled = False
        BldgWLabel.Enabled = False
        TxtInput1.Enabled = False
        BldgBUnit_Label.Enabled = False
        BldgWLabel2.Enabled = False
        TxtInput2.Enabled = False
        BldgBUnit_Label2.Enabled = False
        RoughLabel.Enabled = False
        CmbSodo.Enabled = False
        RepPerLabel.Enabled = False
        RepPerSelecRadioButton.Enabled = False
        RepPerValueRadioButton.Enabled = False
        CmbSaigen.Enabled = False
        RepPerTextBox.Enabled = False
        RepPerYUnitLabel.Enabled = False
        WallGlaHLabel.Enabled = False
        WallGlaHValueRadioButton.Enabled = False
        WallGlaHRegRadioButton.Enabled = False
        WallGlassHButton.Enabled = False
        WallGlaHRegLabel.Enabled = False
        SetWLNextButton.Enabled = True
        SetWLShowButton.Enabled = False
        selectLabel2.Enabled = False
        selectLabel3.Enabled = False
        selectlabel4.Enabled = False

    End Sub

    Private Sub SetWLCalcRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetWLCalcRadioButton.CheckedChanged
        '計算する Checked

        WelbeRa.Wind_load_set_Flag = False
        ' Everything is enabled first and then narrowed by the current radio states. The V0 and
        ' return-period blocks below must follow this one, because they disable the half not in
        ' use.
        RefWindVeloLabel.Enabled = True
        V0CityRadioButton.Enabled = True
        V0ValueRadioButton.Enabled = True
        CmbKen.Enabled = True
        V0TextBox.Enabled = True
        FindPrefNameButton.Enabled = True                                      '20140620　県検索
        CmbShi.Enabled = True
        FindCityNameButton.Enabled = True                                      '20140620　市検索
        RefWindUnitLabel.Enabled = True
        BldgTypeLabel.Enabled = True
        CmbTatemono.Enabled = True
        BldgHLabel.Enabled = True
        TxtInput0.Enabled = True
        BldgHUnit_Label.Enabled = True
        BldgWLabel.Enabled = True
        TxtInput1.Enabled = True
        BldgBUnit_Label.Enabled = True
        RoughLabel.Enabled = True
        CmbSodo.Enabled = True
        RepPerLabel.Enabled = True                                            '再現期間
        RepPerSelecRadioButton.Enabled = True
        RepPerValueRadioButton.Enabled = True
        CmbSaigen.Enabled = True
        RepPerTextBox.Enabled = True
        RepPerYUnitLabel.Enabled = True
        If WelbeRa.OptSelected_No = 0 Then                                ' 2014-04-06 欄追加
            WallGlaHLabel.Enabled = True
            WallGlaHValueRadioButton.Enabled = True
            WallGlaHRegRadioButton.Enabled = True
            WallGlassHButton.Enabled = True
            WallGlaHRegLabel.Enabled = True
        Else
            WallGlaHLabel.Enabled = False
            WallGlaHValueRadioButton.Enabled = False
            WallGlaHRegRadioButton.Enabled = False
            WallGlassHButton.Enabled = False
            WallGlaHRegLabel.Enabled = False
        End If

        If WelbeRa.OptSelected_No = 0 Then
            If WelbeRa.WallGlsH_Flag = False Then
                SetWLNextButton.Enabled = False
            End If
        End If

        ' Show stays off for option 3, which has no result dialog in SetWLShowButton_Click.
        If WelbeRa.OptSelected_No = 3 Then
            SetWLShowButton.Enabled = False

        Else
            SetWLShowButton.Enabled = True

        End If

        If V0CityRadioButton.Checked = True Then
            CmbKen.Enabled = True
            FindPrefNameButton.Enabled = True
            CmbShi.Enabled = True
            FindCityNameButton.Enabled = True
            V0TextBox.Enabled = False
        ElseIf V0ValueRadioButton.Checked = True Then
            CmbKen.Enabled = False
            FindPrefNameButton.Enabled = False
            CmbShi.Enabled = False
            FindCityNameButton.Enabled = False
            V0TextBox.Enabled = True
        End If

        If RepPerSelecRadioButton.Checked = True Then
            CmbSaigen.Enabled = True
            RepPerTextBox.Enabled = False
        ElseIf RepPerValueRadioButton.Checked = True Then
            CmbSaigen.Enabled = False
            RepPerTextBox.Enabled = True
        End If

        If WelbeRa.OptSelected_No = 0 Then
            If WallGlaHValueRadioButton.Checked = True Then
                WallGlassHButton.Enabled = True
                WallGlaHRegLabel.Enabled = False
            ElseIf WallGlaHRegRadioButton.Checked = True Then
                WallGlassHButton.Enabled = False
                WallGlaHRegLabel.Enabled = True
            End If
        End If

        ' Re-checking the radios fires their handlers, which set WelbeRa flags and may disable
        ' Next.
        If WelbeRa.V0_set_Flag = True Then                                          ' 計算する場合には選択した項目を読込
            V0CityRadioButton.Checked = True
        Else
            V0ValueRadioButton.Checked = True
        End If

        If WelbeRa.RepPer_Flag = True Then
            RepPerSelecRadioButton.Checked = True
        Else
            RepPerValueRadioButton.Checked = True
        End If

        ' Assigning Checked = True to a radio that is already checked raises no event. When the
        ' other glass radio does fire, its handler may disable Next, and the block below settles
        ' that again.
        If WelbeRa.OptSelected_No = 0 Then
            If WelbeRa.WallGlsH_Flag = True Then                                      ' 勝手用
                WallGlaHValueRadioButton.Checked = True
            Else
                WallGlaHRegRadioButton.Checked = True
            End If
        End If

        ' This test comes last and overrides what the radio handlers and the WallGlsH_Flag test
        ' set: with glass_H_Flag at 1, Next is enabled in either glass mode.
        If WelbeRa.OptSelected_No = 0 Then
            If WelbeRa.glass_H_Flag = 1 Then
                SetWLNextButton.Enabled = True
            Else
                SetWLNextButton.Enabled = False
            End If
        End If

        selectLabel2.Enabled = True
        selectLabel3.Enabled = True
        If WelbeRa.OptSelected_No = 0 Then
            selectlabel4.Enabled = True
        End If

    End Sub

    '20150503 Checkの動作を削除　入力する等にしたラジオボタンのチェック移動
    Private Sub V0CityRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles V0CityRadioButton.CheckedChanged
        ' This runs both when the radio is checked and when it is cleared. V0TextBox is enabled
        ' and then disabled, so it ends read-only, and it is refilled with the selected city's
        ' value, which needs a valid CmbShi index.
        CmbKen.Enabled = True
        V0TextBox.Enabled = True
        FindPrefNameButton.Enabled = True
        CmbShi.Enabled = True
        FindCityNameButton.Enabled = True
        V0TextBox.Enabled = False
        RefWindUnitLabel.Enabled = False
        ' disp_pref and disp_city are refreshed here as well as in the combo handlers, so they
        ' match the combos once city mode is chosen.
        WelbeRa.disp_pref = CmbKen.SelectedItem
        WelbeRa.disp_city = CmbShi.SelectedItem
        V0TextBox.Text = WelbeRa.Shi_V0(CmbShi.SelectedIndex)
        WelbeRa.V0_set_Flag = True
    End Sub

    '20150503 Checkの動作を削除　入力する等にしたラジオボタンのチェック移動
    Private Sub V0ValueRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles V0ValueRadioButton.CheckedChanged
        ' In value mode the combos and search buttons are off, and V0TextBox ends enabled for
        ' typing.
        CmbKen.Enabled = False
        V0TextBox.Enabled = False
        FindPrefNameButton.Enabled = False
        CmbShi.Enabled = False
        FindCityNameButton.Enabled = False
        V0TextBox.Enabled = True
        RefWindUnitLabel.Enabled = True
        WelbeRa.V0_set_Flag = False
    End Sub

    '20150503 Checkの動作を削除　入力する等にしたラジオボタンのチェック移動
    Private Sub RepPerSelecRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepPerSelecRadioButton.CheckedChanged
        ' The return-period radios switch between the combo and the typed box. The flag they set
        ' decides in calc_Sekkei_Fuuatsu whether sai_dir and its factor are computed.
        CmbSaigen.Enabled = True
        RepPerTextBox.Enabled = False
        RepPerYUnitLabel.Enabled = False
        WelbeRa.RepPer_Flag = True
    End Sub

    '20150503 Checkの動作を削除　入力する等にしたラジオボタンのチェック移動
    Private Sub RepPerValueRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepPerValueRadioButton.CheckedChanged
        CmbSaigen.Enabled = False
        RepPerTextBox.Enabled = True
        RepPerYUnitLabel.Enabled = True
        WelbeRa.RepPer_Flag = False
    End Sub

    Private Sub WallGlaHValueRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WallGlaHValueRadioButton.CheckedChanged
        '任意値入力 Checked
        WallGlassHButton.Enabled = True
        ' Next is enabled and then, for option 0, tied to glass_H_Flag, the same rule used at load
        ' and after WallGlassHButton.
        WallGlaHRegLabel.Enabled = False
        SetWLNextButton.Enabled = True

        If WelbeRa.OptSelected_No = 0 Then
            If WelbeRa.glass_H_Flag = 1 Then
                SetWLNextButton.Enabled = True
            Else
                SetWLNextButton.Enabled = False
            End If
        End If

    End Sub

    Private Sub WallGlaHRegRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WallGlaHRegRadioButton.CheckedChanged
        '規定値入力 Checked
        WallGlassHButton.Enabled = False
        ' Choosing this radio always disables Next here, and SetWLCalcRadioButton_CheckedChanged
        ' or WallGlassHButton_Click can enable it again.
        WallGlaHRegLabel.Enabled = True
        SetWLNextButton.Enabled = False                                 'エラーとならないように改造　2014/10/29

    End Sub

    Private Sub FindPrefNameButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindPrefNameButton.Click

        ' SearchBtnNo is set to 0 here and to 1 in the city search before the shared Search dialog
        ' opens. WelbeRa.SearchItem is then assigned to the combo, which raises its
        ' SelectedIndexChanged handler when a different entry is selected.
        WelbeRa.SearchBtnNo = 0                                                     'Search(SearchBtnNo)
        Dim Search_fm As New Search
        Search_fm.ShowDialog()
        Search_fm.Dispose()
        CmbKen.SelectedItem = WelbeRa.SearchItem

    End Sub

    Private Sub FindCityNameButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindCityNameButton.Click

        WelbeRa.SearchBtnNo = 1                                                     'Search(SearchBtnNo)
        ' Ken_No is brought in line with the combo before the Search dialog opens, so it matches
        ' the prefecture shown.
        WelbeRa.Ken_No = CmbKen.SelectedIndex
        Dim Search_fm As New Search
        Search_fm.ShowDialog()
        Search_fm.Dispose()

        CmbShi.SelectedItem = WelbeRa.SearchItem

    End Sub
    ' --------------------------------------------------------------------------------------------
    Private Sub SaveDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveDataToolStripMenuItem.Click
        'データの書出　メニュー

        calc_Sekkei_Fuuatsu()
        ' Saving recalculates first, whatever the calculate or manual-input mode, and then calls
        ' OutputData.
        OutputData()

    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        'Close Menu

        Me.Close()

    End Sub

    '数値のみ入力可能
    Private Sub V0TextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles V0TextBox.KeyPress
        ' Only digits, '.' and Backspace get through, and any other key is marked handled so it is
        ' not typed. More than one '.' can still be typed; Val then stops at the second, reading
        ' "1.2.3" as 1.2.
        If IsNumeric(e.KeyChar) Or e.KeyChar = "." Or e.KeyChar = vbBack Then
        Else
            e.Handled = True
        End If
    End Sub


    Private Sub TxtInput0_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtInput0.KeyPress
        If IsNumeric(e.KeyChar) Or e.KeyChar = "." Or e.KeyChar = vbBack Then
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub TxtInput1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtInput1.KeyPress
        If IsNumeric(e.KeyChar) Or e.KeyChar = "." Or e.KeyChar = vbBack Then
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub TxtInput2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtInput2.KeyPress
        If IsNumeric(e.KeyChar) Or e.KeyChar = "." Or e.KeyChar = vbBack Then
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub RepPerTextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RepPerTextBox.KeyPress
        ' This box also refuses '.', so it takes whole numbers only.
        If IsNumeric(e.KeyChar) Or e.KeyChar = vbBack Then
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub set_wind_load_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then        'エンターキーを押したとき
            e.Handled = True        'エンターキーを無効にする
            ' SendKeys queues a Tab keystroke, so focus moves to the next control in tab order as
            ' if Tab had been pressed.
            System.Windows.Forms.SendKeys.Send(vbTab)        'TAB キーを送る
        End If

    End Sub

End Class
