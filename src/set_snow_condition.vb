''' <summary>
''' A form that edits the snow-load conditions kept in the shared WelbeRa state: city, ground
''' height, sea rate, return period, typed or computed vertical snow depth, and the guard and
''' snow-removal choices. Load fills the lists from WelbeRa and settles a city index. After that,
''' each input handler writes WelbeRa at once and recomputes in a fixed order: depth through
''' calPerpendSnow, load type through Persnow, then the roof factor through Yane_a_flag2 followed by
''' Get_s_alfa. OK validates and commits through Dins2_DataSet. Cancel writes back the values
''' captured in New, because the handlers have already changed WelbeRa live.
''' </summary>
Public Class set_snow_condition
    Dim S_Sai_NoD As Short
    Dim RunFlag As Short
    Dim Show_Flag As Short

    Dim Opt_Flag As Short
    ''' <summary>
    ''' Depth mode, where 1 is computed and 0 is typed. It is set from WelbeRa.SetsndCalc on Load
    ''' and by each successful Dins2_DataSet, and CancelButton_Click copies it back to
    ''' WelbeRa.SetsndCalc.
    ''' </summary>
    Dim SetsndCalcD As Integer
    ''' <summary>
    ''' The typed vertical depth, kept in step by calcsndTextBox_TextChanged; Yane_a_flag2 uses it
    ''' in typed mode.
    ''' </summary>
    Dim SeKiSetu_InD As Single
    ''' <summary>
    ''' The computed depth after the period factor and the snow-removal cap, as shown in
    ''' PerpendSnowTextBox.
    ''' </summary>
    Dim SekiSetu_calD As Single
    ''' <summary>
    ''' The base depth before the period factor, shared by calPerpendSnow, Yane_a_flag2 and
    ''' Get_s_alfa. Get_s_alfa divides by it, so Yane_a_flag2 must refresh it first.
    ''' </summary>
    Dim D_SekiSetu0 As Single
    ''' <summary>
    ''' 1 while a city still has to be chosen, which shows the tooltip; 0 once the city is settled.
    ''' </summary>
    Dim chk_city As Integer
    ''' <summary>
    ''' Counts CityComboBox selection changes since Load. The first change comes from Load setting
    ''' SelectedIndex, and only later changes count as user choices.
    ''' </summary>
    Dim chng_city_count As Integer
    ''' <summary>
    ''' LsD through S_OroshiD, together with S_Sai_NoD, are the values taken in New that
    ''' CancelButton_Click puts back.
    ''' </summary>
    Dim LsD As Double
    Dim RsD As Double
    Dim SekiSetu_cal0 As Double
    Dim Ps_FlagD As Short
    Dim s_alfaD As Single
    Dim S_DomeD As Short
    Dim S_OroshiD As Short

    Public Sub New()
        ' The values Cancel puts back are taken before InitializeComponent, whose text settings
        ' already run the change handlers that overwrite Ls, Ps_Flag and s_alfa.
        LsD = WelbeRa.Ls
        RsD = WelbeRa.Rs
        S_Sai_NoD = WelbeRa.S_Sai_No
        SekiSetu_cal0 = WelbeRa.SekiSetu_cal
        Ps_FlagD = WelbeRa.Ps_Flag
        s_alfaD = WelbeRa.s_alfa
        S_DomeD = WelbeRa.S_Dome
        S_OroshiD = WelbeRa.S_Oroshi
        InitializeComponent()
    End Sub

    Private Sub set_snow_condition_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim i As Integer

        FormBorderStyle = FormBorderStyle.FixedSingle

        ' KeyPreview lets set_snow_condition_KeyPress see Enter before the focused control does.
        KeyPreview = True

        RunFlag = 0

        ' Seeds the typed depth so that typed-mode Yane_a_flag2 works from the stored input before
        ' the user edits anything.
        SeKiSetu_InD = WelbeRa.SeKiSetu_In

        PrefComboBox.Items.Clear()
        For i = 0 To WelbeRa.Ken_Cnt - 1
            PrefComboBox.Items.Add(WelbeRa.Ken_Name(i))
        Next i

        Call S_Chiiki_Set()

        CityComboBox.Items.Clear()
        For i = 0 To WelbeRa.S_Shi_Cnt - 1
            CityComboBox.Items.Add(WelbeRa.S_Shi_Name(i))
        Next

        ' Remembers the city index at open time; Cancel restores from it, and the label below
        ' reads S_R at this index.
        WelbeRa.S_Shi_NoD = WelbeRa.S_Shi_No

        ' Index 0 means no city is fixed yet, so OK stays off until a city is matched or chosen.
        If WelbeRa.S_Shi_NoD = 0 Then
            OKButton.Enabled = False

            chk_city = 1
            chng_city_count = 0

            ' A one-entry list is taken at once. "全域" or "その他" fall to index 0 and keep the choice
            ' open. An exact name match locks the combo. For example, with S_Shi_Cnt = 1, index 0
            ' is locked whatever disp_city holds.
            For i = 0 To WelbeRa.S_Shi_Cnt - 1
                If WelbeRa.S_Shi_Cnt = 1 Then
                    WelbeRa.S_Shi_No = i
                    CityComboBox.Enabled = False
                    SearchCityButton.Enabled = False
                    OKButton.Enabled = True
                    chk_city = 0
                    Exit For
                End If

                If WelbeRa.disp_city = "全域" Or WelbeRa.disp_city = "その他" Then
                    WelbeRa.S_Shi_No = 0
                    chk_city = 1
                    Exit For
                ElseIf WelbeRa.disp_city = WelbeRa.S_Shi_Name(i) Then
                    WelbeRa.S_Shi_No = i

                    CityComboBox.Enabled = False
                    SearchCityButton.Enabled = False

                    OKButton.Enabled = True
                    chk_city = 0
                    Exit For
                End If
            Next

            ' When the prefecture equals the one saved at the last OK, the saved city is selected
            ' again, and its index replaces the one picked above.
            If WelbeRa.Ken_No = WelbeRa.Ken_No_s And WelbeRa.disp_s_city_No <> "" Then
                WelbeRa.disp_s_city = WelbeRa.S_Shi_Name(WelbeRa.disp_s_city_No)

                For i1 = 0 To WelbeRa.S_Shi_Cnt - 1
                    If WelbeRa.disp_s_city = WelbeRa.S_Shi_Name(i1) Then
                        CityComboBox.SelectedItem = WelbeRa.disp_s_city

                        WelbeRa.S_Shi_No = i1
                        WelbeRa.disp_s_city_No = i1
                    End If
                Next
            End If

            ' Still unresolved: a displayed name ending in "市" takes the last list entry and locks
            ' the combo; any other name keeps index 0 for the user to change.
            If chk_city = 1 Then
                If Strings.Right(WelbeRa.disp_city, 1) = "市" Then
                    WelbeRa.S_Shi_No = WelbeRa.S_Shi_Cnt - 1
                    CityComboBox.Enabled = False
                    SearchCityButton.Enabled = False
                    OKButton.Enabled = True
                    chk_city = 0
                Else
                    WelbeRa.S_Shi_No = 0

                    chk_city = 1
                End If
            End If

            If chk_city = 1 Then
                Dim thisToolTip As ToolTip
                thisToolTip = New ToolTip()
                ' バルーンヘルプにする
                thisToolTip.IsBalloon = True

                thisToolTip.ToolTipTitle = "注意"
                thisToolTip.ToolTipIcon = ToolTipIcon.Info
                thisToolTip.SetToolTip(CityComboBox, "適切な市町村区域を指定してください")
            End If
        End If

        SetsndCalcD = WelbeRa.SetsndCalc

        If SetsndCalcD = 1 Then
            SetsndCalcRadioButton.Checked = True
            calcsndTextBox.ReadOnly = True
            PerpendSnowTextBox.ReadOnly = True
        End If

        ' Ls_d holds the unrounded height from the last OK, and -1 from set_snow_default means
        ' there is none. Setting the text fires HeightTextBox_TextChanged, which reassigns Ls and
        ' recomputes the depth.
        HeightTextBox.Text = WelbeRa.Ls
        If WelbeRa.Ls_d > -1 Then
            WelbeRa.Ls = WelbeRa.Ls_d
            HeightTextBox.Text = WelbeRa.Ls_d
        End If

        SeaRateComboBox.Items.Clear()
        ' Offers 0, 10, … 60 percent. The text is set directly, so other stored rates still show,
        ' and Dins2_DataSet accepts anything from 0 to 100.
        For i = 0 To 6
            SeaRateComboBox.Items.Add(Trim$(i * 10))
        Next i
        SeaRateComboBox.Text = Trim$(WelbeRa.Rs)
        Label16.Text = "海率：半径R=" + Str$(WelbeRa.S_R(WelbeRa.S_Shi_NoD)) + "Kmの円の面積に対するその円内の海の面積の割合"

        PeriodComboBox.Items.Clear()
        For i = 0 To WelbeRa.Sai_Cnts - 1
            PeriodComboBox.Items.Add(WelbeRa.S_Sai_Name(i))
        Next i
        PeriodComboBox.SelectedIndex = WelbeRa.S_Sai_No

        If WelbeRa.S_Dome = 0 Then
            SGuard1RadioButton.Checked = True
            SGuard2RadioButton.Checked = False
        Else
            SGuard1RadioButton.Checked = False
            SGuard2RadioButton.Checked = True
        End If

        If WelbeRa.S_Oroshi = 0 Then
            SRemove1RadioButton.Checked = True
            SRemove2RadioButton.Checked = False
        Else
            SRemove1RadioButton.Checked = False
            SRemove2RadioButton.Checked = True
        End If

        WelbeRa.S_Shi_NoD = WelbeRa.S_Shi_No

        Show_Flag = 0

        ' Show_Flag is zeroed just above, so this branch runs on each Load. Setting the indexes
        ' fires the change handlers, which recompute the depth before RunFlag becomes 1.
        If Show_Flag = 0 Then
            PrefComboBox.SelectedIndex = WelbeRa.Ken_No
            PrefComboBox.Enabled = False
            CityComboBox.SelectedIndex = WelbeRa.S_Shi_No
            SeaRateComboBox.Text = Trim$(WelbeRa.Rs)

            PeriodComboBox.SelectedIndex = WelbeRa.S_Sai_No
            RunFlag = 1
        Else

            Show_Flag = 0
        End If

        ' SekiSetu_calD holds whatever the change handlers computed. A depth below 1 disables the
        ' removal option.
        If SekiSetu_calD < 1 Then
            SRemove2RadioButton.Enabled = False
        Else
            SRemove2RadioButton.Enabled = True
        End If

        ' Typed mode: the load type comes from the stored typed depth, and that depth is shown in
        ' calcsndTextBox.
        If WelbeRa.SetsndCalc = 0 Then
            SetsndInpRadioButton.Checked = True
            SetsndCalcRadioButton.Checked = False
            calcsndTextBox.ReadOnly = False
            PerpendSnowTextBox.ReadOnly = True
            Call Persnow(WelbeRa.SeKiSetu_In)
            calcsndTextBox.Text = Format$(WelbeRa.SeKiSetu_In, WelbeRa.Format3)
        End If

        ' Yane_a_flag2 sets D_SekiSetu0 and Yane_a_Flag2, and Get_s_alfa reads both, so this order
        ' is required.
        Call Yane_a_flag2()
        Call Get_s_alfa()

        ' Draws a 3-pixel gray separator into a bitmap sized to the picture box. The pen is
        ' released by Using and the Graphics object explicitly.
        Dim btm As New Bitmap(LinePictureBox2.Width, LinePictureBox2.Height)
        Dim g As Graphics = Graphics.FromImage(btm)
        Using p As New Pen(Color.Gray, 3)
            g.DrawLine(p, 0, 0, 700, 0)
        End Using
        g.Dispose()

        LinePictureBox2.Image = btm

        If WelbeRa.SetsndCalc = 0 Then
            Me.ActiveControl = calcsndTextBox
        End If

        Call T_Get_Snow_P()

        UbTextBox.Text = Format$(WelbeRa.Ub, WelbeRa.Format3)
    End Sub

    ''' <summary>
    ''' Resets the shared state to computed mode with city 0, height 0, sea rate 20, period 0 and no
    ''' guard or removal. Ls_d = -1 and Ken_No_s = -1 mark no saved height or prefecture, so Load
    ''' falls back to Ls and skips reselecting a saved city. Writing calcsndTextBox fires its
    ''' TextChanged handler.
    ''' </summary>
    Public Sub set_snow_default()
        WelbeRa.SetsndCalc = 1
        SetsndCalcD = 1
        calcsndTextBox.Text = 0
        WelbeRa.S_Shi_No = 0
        WelbeRa.S_Shi_NoD = 0
        WelbeRa.Ls = 0
        WelbeRa.Ls_d = -1
        WelbeRa.Rs = 20
        WelbeRa.S_Sai_No = 0
        WelbeRa.SekiSetu_cal = -1
        SeKiSetu_InD = 0
        WelbeRa.S_Dome = 0
        WelbeRa.S_Oroshi = 0
        WelbeRa.Dins2_Flag = 0
        WelbeRa.Ken_No_s = -1
    End Sub

    Private Sub CityComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CityComboBox.SelectedIndexChanged
        ' On the first change, OK is enabled only for "全域", or for "その他" outside "兵庫県". Any later
        ' change enables OK unconditionally.
        If chng_city_count >= 1 Then
            chk_city = 0
            OKButton.Enabled = True
        Else
            If WelbeRa.disp_city = "全域" Then
                chk_city = 0
                OKButton.Enabled = True
            End If

            If WelbeRa.disp_pref <> "兵庫県" And WelbeRa.disp_city = "その他" Then
                chk_city = 0
                OKButton.Enabled = True

            End If
        End If

        chng_city_count = chng_city_count + 1

        ' The new index drives S_Chiiki_Set, the depth formula's coefficients and the radius in
        ' the label.
        WelbeRa.S_Shi_No = CityComboBox.SelectedIndex
        Call S_Chiiki_Set()

        Call calPerpendSnow()
        Label16.Text = "海率：半径R=" + Str$(WelbeRa.S_R(WelbeRa.S_Shi_No)) + "Kmの円の面積に対するその円内の海の面積の割合"

    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        Dim Flag As Short

        ' Flag comes back as 1 when height or sea rate is out of range; focus has then already
        ' moved to the bad box.
        Call Dins2_DataSet(Flag)
        ' The prefecture and city selection are saved before the Flag test, so Load reselects them
        ' next time even if this press commits nothing.
        WelbeRa.Ken_No_s = PrefComboBox.SelectedIndex

        WelbeRa.S_Shi_NoD = WelbeRa.S_Shi_No

        WelbeRa.disp_s_city = CityComboBox.SelectedItem
        WelbeRa.disp_s_city_No = CityComboBox.SelectedIndex

        If Flag = 1 Then
            Exit Sub
        End If

        ' A negative effective depth keeps the form open with Dins2_Flag 0; otherwise Dins2_Flag
        ' becomes 1 and the form closes.
        If WelbeRa.D_SekiSetu < 0 Then
            MessageBox.Show("現在設定されているデータでは垂直積雪量がマイナスになります。検討し直して下さい。")
            Me.PerpendSnowTextBox.Focus()
            WelbeRa.Dins2_Flag = 0
        Else
            WelbeRa.Dins2_Flag = 1
            Me.Close()
        End If
    End Sub

    Private Sub Dins2_DataSet(ByRef Flag As Short)
        Flag = 0

        ' Val reads the leading numeric part, so "12abc" gives 12 and empty text gives 0. Nothing
        ' is written to WelbeRa when either check fails.
        If Val(HeightTextBox.Text) < 0 Then

            Flag = 1

            HeightTextBox.Focus()

        ElseIf Val(SeaRateComboBox.Text) < 0 Or Val(SeaRateComboBox.Text) > 100 Then
            Flag = 1

            SeaRateComboBox.Focus()

        Else
            WelbeRa.S_Shi_No = CityComboBox.SelectedIndex
            WelbeRa.Ls = Val(HeightTextBox.Text)
            WelbeRa.Rs = Val(SeaRateComboBox.Text)
            WelbeRa.S_Sai_No = PeriodComboBox.SelectedIndex
            WelbeRa.SekiSetu_cal = Val(PerpendSnowTextBox.Text)
            WelbeRa.SeKiSetu_In = Val(calcsndTextBox.Text)

            ' Ls_d keeps the exact height for the next Load, while Ls receives the Format1 string,
            ' converted back to a number.
            WelbeRa.Ls_d = WelbeRa.Ls
            WelbeRa.Ls = Format$(WelbeRa.Ls, WelbeRa.Format1)

            ' D_SekiSetu takes whichever depth the mode radio selects; OKButton_Click then checks
            ' its sign.
            If SetsndInpRadioButton.Checked Then
                SetsndCalcD = 0
                WelbeRa.D_SekiSetu = WelbeRa.SeKiSetu_In
            Else
                SetsndCalcD = 1
                WelbeRa.D_SekiSetu = WelbeRa.SekiSetu_cal
            End If

            WelbeRa.SetsndCalc = SetsndCalcD

            If SLoad1RadioButton.Checked Then
                WelbeRa.Ps_Flag = 0
            Else
                WelbeRa.Ps_Flag = 1
            End If

            If SGuard1RadioButton.Checked Then
                WelbeRa.S_Dome = 0
            Else
                WelbeRa.S_Dome = 1
            End If

            If SRemove1RadioButton.Checked Then
                WelbeRa.S_Oroshi = 0
            Else
                WelbeRa.S_Oroshi = 1
            End If

            Call T_Get_Snow_P()

        End If
    End Sub

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        ' Writes back the city index, mode and inputs held in the form's own fields.
        WelbeRa.S_Shi_No = WelbeRa.S_Shi_NoD
        WelbeRa.Ls = LsD
        WelbeRa.Rs = RsD
        WelbeRa.S_Sai_No = S_Sai_NoD
        WelbeRa.SekiSetu_cal = SekiSetu_cal0
        WelbeRa.Ps_Flag = Ps_FlagD
        WelbeRa.s_alfa = s_alfaD
        WelbeRa.S_Dome = S_DomeD
        WelbeRa.S_Oroshi = S_OroshiD
        ' Unlike the other restored values, SetsndCalcD can reflect an OK press that passed
        ' validation but left the form open.
        WelbeRa.SetsndCalc = SetsndCalcD

        Me.Close()
    End Sub

    Private Sub Sekisetu_Check()
        Call T_Get_Sekisetsu(1)
    End Sub

    ''' <summary>
    ''' Computed mode turns the formula inputs back on and recomputes the depth. It then reads the
    ''' displayed depth back into SekiSetu_calD, so Persnow sees the value on screen.
    ''' </summary>
    Private Sub SetsndCalcRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles SetsndCalcRadioButton.CheckedChanged
        WelbeRa.SetsndCalc = 1
        calcsndTextBox.ReadOnly = True
        PrefComboBox.Enabled = True
        HeightTextBox.Enabled = True
        SeaRateComboBox.Enabled = True
        PeriodComboBox.Enabled = True
        PerpendSnowTextBox.Enabled = True
        SRemove1RadioButton.AutoCheck = True
        SRemove2RadioButton.AutoCheck = True
        Call calPerpendSnow()

        SekiSetu_calD = PerpendSnowTextBox.Text
        Call Persnow(SekiSetu_calD)
        Call Yane_a_flag2()
        Call Get_s_alfa()
    End Sub

    ''' <summary>
    ''' Typed mode disables the formula inputs and freezes the removal choice by turning off
    ''' AutoCheck. Load type and roof factor then follow the typed depth.
    ''' </summary>
    Private Sub SetsndInpRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles SetsndInpRadioButton.CheckedChanged
        WelbeRa.SetsndCalc = 0
        calcsndTextBox.ReadOnly = False
        PrefComboBox.Enabled = False
        HeightTextBox.Enabled = False
        SeaRateComboBox.Enabled = False
        PeriodComboBox.Enabled = False
        PerpendSnowTextBox.Enabled = False
        SRemove1RadioButton.AutoCheck = False
        SRemove2RadioButton.AutoCheck = False

        Call Persnow(SeKiSetu_InD)

        Call Yane_a_flag2()

        Call Get_s_alfa()
    End Sub

    Private Sub HeightTextBox_TextChanged(sender As Object, e As EventArgs) Handles HeightTextBox.TextChanged
        ' Each keystroke recomputes the depth; Val turns empty text into 0.
        WelbeRa.Ls = Val(HeightTextBox.Text)
        Call calPerpendSnow()
    End Sub

    Private Sub SeaRateComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SeaRateComboBox.SelectedIndexChanged
        ' Runs only when a list item is picked, so a typed rate reaches Rs at OK through
        ' Dins2_DataSet.
        WelbeRa.Rs = Val(SeaRateComboBox.Text)
        Call calPerpendSnow()
    End Sub

    Private Sub PeriodComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PeriodComboBox.SelectedIndexChanged
        WelbeRa.S_Sai_No = PeriodComboBox.SelectedIndex
        Call calPerpendSnow()
    End Sub

    Private Sub SGuardRadioButtons_CheckedChanged(sender As Object, e As EventArgs) Handles SGuard2RadioButton.CheckedChanged, SGuard1RadioButton.CheckedChanged
        ' Testing the sender together with Checked lets only the newly checked button act. Guard
        ' option 2 forces Ub to 1, while option 1 calls T_Get_Snow_P instead.
        If (sender.Equals(SGuard1RadioButton) AndAlso SGuard1RadioButton.Checked) Then
            WelbeRa.S_Dome = 0

            Call T_Get_Snow_P()

        ElseIf (sender.Equals(SGuard2RadioButton) AndAlso SGuard2RadioButton.Checked) Then
            WelbeRa.S_Dome = 1
            WelbeRa.Ub = 1
        End If

        UbTextBox.Text = Format$(WelbeRa.Ub, WelbeRa.Format3)

        Call Yane_a_flag2()

        Call Get_s_alfa()
    End Sub

    Private Sub SRemove1RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles SRemove1RadioButton.CheckedChanged
        WelbeRa.S_Oroshi = 0
        ' Choosing no removal re-enables the depth box and recomputes the depth without the cap of
        ' 1.
        PerpendSnowTextBox.Enabled = True
        SRemove2RadioButton.Enabled = True

        Call calPerpendSnow()
        Call Yane_a_flag2()
        Call Get_s_alfa()
    End Sub

    Private Sub SRemove2RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles SRemove2RadioButton.CheckedChanged
        WelbeRa.S_Oroshi = 1
        SekiSetu_calD = 1
        ' Setting the text fires PerpendSnowTextBox_TextChanged, whose Persnow(1) switches to the
        ' second load type.
        PerpendSnowTextBox.Text = SekiSetu_calD
        PerpendSnowTextBox.ReadOnly = True

        Call Yane_a_flag2()

        Call Get_s_alfa()
    End Sub

    ''' <summary>
    ''' A depth of 1 or more selects load type 1, anything less selects 0; for example, 0.99 gives 0
    ''' and 1.0 gives 1.
    ''' </summary>
    Private Sub Persnow(ByVal depth As Single)

        If depth >= 1 Then
            WelbeRa.Ps_Flag = 1
            SLoad1RadioButton.Checked = False
            SLoad2RadioButton.Checked = True
        Else
            WelbeRa.Ps_Flag = 0

            SLoad1RadioButton.Checked = True
            SLoad2RadioButton.Checked = False
        End If
    End Sub

    Private Sub calPerpendSnow()
        ' Base depth = S_Alph*Ls + S_Beta*Rs/100 + S_Ganm for the current city. For example,
        ' coefficients 0.001, 0.5 and 0.3 with Ls 100 and Rs 20 give 0.1 + 0.1 + 0.3 = 0.5, which
        ' is then scaled by Yuki_Sai for the period.
        D_SekiSetu0 = WelbeRa.S_Alph(WelbeRa.S_Shi_No) * WelbeRa.Ls +
                      WelbeRa.S_Beta(WelbeRa.S_Shi_No) * (WelbeRa.Rs / 100) +
                      WelbeRa.S_Ganm(WelbeRa.S_Shi_No)

        SekiSetu_calD = D_SekiSetu0 * Yuki_Sai(D_SekiSetu0)

        If SekiSetu_calD > 1 And WelbeRa.S_Oroshi = 1 Then
            SekiSetu_calD = 1
        End If

        ' Writing the text fires PerpendSnowTextBox_TextChanged, which refreshes the load type and
        ' roof factor.
        PerpendSnowTextBox.Text = Format$(SekiSetu_calD, WelbeRa.Format3)
    End Sub

    Private Sub PerpendSnowTextBox_TextChanged(sender As Object, e As EventArgs) Handles PerpendSnowTextBox.TextChanged
        ' The text is converted implicitly for the comparison. This only ever enables the removal
        ' option and never disables it.
        If PerpendSnowTextBox.Text > 1 Then
            SRemove2RadioButton.Enabled = True
        End If

        ' Uses SekiSetu_calD rather than the box text.
        Call Persnow(SekiSetu_calD)
        Call Yane_a_flag2()

        Call Get_s_alfa()
    End Sub

    Private Sub calcsndTextBox_TextChanged(sender As Object, e As EventArgs) Handles calcsndTextBox.TextChanged
        SeKiSetu_InD = Val(calcsndTextBox.Text)

        Call Persnow(SeKiSetu_InD)

        Call Yane_a_flag2()
        Call Get_s_alfa()

        UbTextBox.Text = Format$(WelbeRa.Ub, WelbeRa.Format3)
    End Sub

    Private Sub SearchCityButton_Click(sender As Object, e As EventArgs) Handles SearchCityButton.Click
        Dim dlgSearch As Search

        ' Sets SearchBtnNo to 2, shows the modal Search dialog, then selects the returned
        ' WelbeRa.SearchItem in the city list.
        WelbeRa.SearchBtnNo = 2

        dlgSearch = New Search()
        dlgSearch.ShowDialog()
        Call dlgSearch.Dispose()
        CityComboBox.SelectedItem = WelbeRa.SearchItem
    End Sub

    Sub Yane_a_flag2()
        '垂直積雪量を変えた時その値を代入する
        If WelbeRa.SetsndCalc = 0 Then
            D_SekiSetu0 = SeKiSetu_InD
        Else
            D_SekiSetu0 = WelbeRa.S_Alph(WelbeRa.S_Shi_No) * WelbeRa.Ls +
                         WelbeRa.S_Beta(WelbeRa.S_Shi_No) * (WelbeRa.Rs / 100) +
                         WelbeRa.S_Ganm(WelbeRa.S_Shi_No)
        End If

        If D_SekiSetu0 >= 0.15 And D_SekiSetu0 < 1 Then
            WelbeRa.Yane_a_Flag2 = 1
        Else
            WelbeRa.Yane_a_Flag2 = 0
        End If
    End Sub

    Sub Get_s_alfa()
        ' Example: Y_L = 10 gives drmax = 0.05 and drmin = 0.01. Y_Kei = 8 gives dr = 0.01 +
        ' 7*0.04/13 ≈ 0.0315, and Y_Kei = 15 would give drmin exactly. With Ub = 1 and a depth of
        ' 0.2, α = 0.7 + √0.158 ≈ 1.097.
        If WelbeRa.Yane_a_Flag1 = 1 And WelbeRa.Yane_a_Flag2 = 1 Then
            '大スパン割増係数より引用
            '屋根の棟から軒までの長さ
            WelbeRa.drmax = ((27.5 + 2.25 * WelbeRa.Y_L) / 1000)
            WelbeRa.drmin = ((5 + 0.5 * WelbeRa.Y_L) / 1000)

            If WelbeRa.Y_Kei <= 2 Then
                WelbeRa.dr = WelbeRa.drmax
            Else
                WelbeRa.dr = WelbeRa.drmin + (15 - WelbeRa.Y_Kei) * (WelbeRa.drmax - WelbeRa.drmin) / 13
            End If

            UbTextBox.Text = Format$(WelbeRa.Ub, WelbeRa.Format3)

            'α（S_ALFA)
            WelbeRa.s_alfa = 0.7 +
                    (WelbeRa.dr / (WelbeRa.Ub * D_SekiSetu0)) ^ 0.5

            ' α never drops below 1, and it is exactly 1 whenever either flag is off.
            If WelbeRa.s_alfa < 1 Then
                WelbeRa.s_alfa = 1
            End If
        Else
            WelbeRa.s_alfa = 1
        End If

        Y_alfaTextBox.Text = Format$(WelbeRa.s_alfa, WelbeRa.Format3)
    End Sub

    Private Sub HeightTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles HeightTextBox.KeyPress
        ' Only digits, the decimal point and backspace reach the box, so a minus sign cannot be
        ' typed.
        If IsNumeric(e.KeyChar) = True Or
           e.KeyChar = "." Or e.KeyChar = ChrW(Keys.Back) Then
            '0～9、小数点、バックスペースまたは、
        Else
            '上記以外の場合は、入力されなかったことにする
            e.Handled = True
        End If
    End Sub

    Private Sub PerpendSnowTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles PerpendSnowTextBox.KeyPress
        If IsNumeric(e.KeyChar) = True Or
           e.KeyChar = "." Or e.KeyChar = ChrW(Keys.Back) Then
            '0～9、小数点、バックスペースまたは、
        Else
            '上記以外の場合は、入力されなかったことにする
            e.Handled = True
        End If
    End Sub

    Private Sub set_snow_condition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' KeyPreview routes Enter here first; it is swallowed and replaced with Tab, so Enter
        ' moves focus to the next control.
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True

            SendKeys.Send(vbTab)
        End If
    End Sub
End Class
