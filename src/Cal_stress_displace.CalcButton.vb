' Handles the calculate button: it validates the glass layer and gap selections, the panel size,
' the limits for the chosen support type and the load inputs, and any failed check focuses the
' offending field and returns early. Validated values and derived values go into the shared
' WelbeRa arrays at index (0, 0). The derived values are the glass count, the configuration codes,
' the gap letters, the calculation thicknesses and the gas gap widths. After that it calls
' read_load_input, set_calc_condition.calc(0, 0) and then strs_disp_cal, disp_character and
' disp_result, in that order. Some checks run only after WelbeRa has been partly written, so an
' early exit can leave those slots updated.
Partial Public Class Cal_stress_displace
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the inputs, stores them in slot (0, 0) of the WelbeRa arrays, then calculates and
    ''' displays. Any failed check focuses the field and exits before the calculation.
    ''' </summary>
    Private Sub CalcButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcButton.Click

        ' Both indices stay 0, so every write below targets only the first slot of the WelbeRa
        ' arrays, matching the later calc(0, 0) call.
        Dim i_sec, i_kai As Integer
        i_sec = 0
        i_kai = 0
        ' The flag is set before any validation, so it stays 1 even when a later check exits.
        WelbeRa.Calc_Flag(i_sec, i_kai) = 1
        clear_disp_condition()       ' 表示条件クリア
        ' The display is cleared before validating, so a click that fails a check leaves the
        ' result area blank rather than showing the previous result.
        clear_disp_result()
        '-------- Initialize --------------------
        clear_allowable_stress()


        ' Layers must be filled in order: picking glass 2 requires glass 1 and a gap 1 index other
        ' than -1 (unselected) or 0.
        If Glass2ComboBox.SelectedIndex <> -1 Then
            If Glass1ComboBox.SelectedIndex = -1 Then
                Glass1ComboBox.Focus()
                Exit Sub
            Else
                If Gap1ComboBox.SelectedIndex = -1 Or Gap1ComboBox.SelectedIndex = 0 Then
                    Gap1ComboBox.Focus()
                    Exit Sub
                End If
                ' Only gap index 2 needs a typed width; the test compares text, so only an empty
                ' box or the exact string "0" is refused.
                If Gap1ComboBox.SelectedIndex = 2 Then
                    If GapT1TextBox.Text = "" Or GapT1TextBox.Text = "0" Then
                        GapT1TextBox.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If
        If Glass3ComboBox.SelectedIndex <> -1 Then
            If Glass2ComboBox.SelectedIndex = -1 Then
                Glass2ComboBox.Focus()
                Exit Sub
            Else
                If Gap2ComboBox.SelectedIndex = -1 Or Gap2ComboBox.SelectedIndex = 0 Then
                    Gap2ComboBox.Focus()
                    Exit Sub
                End If
                If Gap2ComboBox.SelectedIndex = 2 Then
                    If GapT2TextBox.Text = "" Or GapT2TextBox.Text = "0" Then
                        GapT2TextBox.Focus()
                        Exit Sub
                    End If
                End If
                ' Adjacent gaps may not share an index; for example, gap 1 = 2 and gap 2 = 2
                ' focuses Gap2.
                If Gap1ComboBox.SelectedIndex = Gap2ComboBox.SelectedIndex Then
                    Gap2ComboBox.Focus()
                    Exit Sub
                End If
            End If
        End If
        If Glass4ComboBox.SelectedIndex <> -1 Then
            If Glass3ComboBox.SelectedIndex = -1 Then
                Glass3ComboBox.Focus()
                Exit Sub
            Else
                If Gap3ComboBox.SelectedIndex = -1 Or Gap3ComboBox.SelectedIndex = 0 Then
                    Gap3ComboBox.Focus()
                    Exit Sub
                End If
                If Gap3ComboBox.SelectedIndex = 2 Then
                    If GapT3TextBox.Text = "" Or GapT3TextBox.Text = "0" Then
                        GapT3TextBox.Focus()
                        Exit Sub
                    End If
                End If
                ' With a fourth glass, the middle gap may not be index 3, and each neighbouring
                ' pair of gaps must differ.
                If Gap2ComboBox.SelectedIndex = 3 Then
                    Gap2ComboBox.Focus()
                    Exit Sub
                End If
                If Gap1ComboBox.SelectedIndex = Gap2ComboBox.SelectedIndex Then
                    Gap2ComboBox.Focus()
                    Exit Sub
                End If
                If Gap2ComboBox.SelectedIndex = Gap3ComboBox.SelectedIndex Then
                    Gap3ComboBox.Focus()
                    Exit Sub
                End If
            End If
        End If
        ' This is the reverse rule: any gap index other than 0, including -1, demands the glass
        ' after it, so an unselected Gap1 with only Glass1 chosen focuses Glass2.
        If Gap1ComboBox.SelectedIndex <> 0 Then
            If Glass2ComboBox.SelectedIndex = -1 Then
                Glass2ComboBox.Focus()
                Exit Sub
            End If
        End If
        If Gap2ComboBox.SelectedIndex <> 0 Then
            If Glass3ComboBox.SelectedIndex = -1 Then
                Glass3ComboBox.Focus()
                Exit Sub
            End If
        End If
        If Gap3ComboBox.SelectedIndex <> 0 Then
            If Glass4ComboBox.SelectedIndex = -1 Then
                Glass4ComboBox.Focus()
                Exit Sub
            End If
        End If

        If GlsWTextBox.Text = "" Or GlsWTextBox.Text = "0" Then
            GlsWTextBox.Focus()
            Exit Sub
        End If
        If GlsHTextBox.Text = "" Or GlsHTextBox.Text = "0" Then
            GlsHTextBox.Focus()
            Exit Sub
        End If

        ' For Siji_No 1 and 2 the width and height boxes swap slots; for 0, 3, 4, 5 and 6 the
        ' width goes to slot 0 and the height to slot 1.
        Select Case WelbeRa.Siji_No
            Case 0, 3, 4, 5, 6
                WelbeRa.K_G_Size(i_sec, i_kai, 0) = Single.Parse(GlsWTextBox.Text)
                WelbeRa.K_G_Size(i_sec, i_kai, 1) = Single.Parse(GlsHTextBox.Text)
            Case 1, 2
                WelbeRa.K_G_Size(i_sec, i_kai, 1) = Single.Parse(GlsWTextBox.Text)
                WelbeRa.K_G_Size(i_sec, i_kai, 0) = Single.Parse(GlsHTextBox.Text)
        End Select

        ' Slot 2 holds the product of the two sides, for example 1000 × 2000 = 2,000,000, which is
        ' checked as 2 m² below.
        WelbeRa.K_G_Size(i_sec, i_kai, 2) = WelbeRa.K_G_Size(i_sec, i_kai, 0) * WelbeRa.K_G_Size(i_sec, i_kai, 1)

        If WelbeRa.Siji_No = 3 Then
            If WelbeRa.K_G_Size(i_sec, i_kai, 0) < 350 Then
                MessageBox.Show("ガラス寸法が最小寸法(幅350mm×高350mm)より小さいです")
                GlsWTextBox.Focus()
                Exit Sub
            End If
            If WelbeRa.K_G_Size(i_sec, i_kai, 1) < 350 Then
                MessageBox.Show("ガラス寸法が最小寸法(幅350mm×高350mm)より小さいです")
                GlsHTextBox.Focus()
                Exit Sub
            End If
            ' Dividing by 1,000,000 turns mm² into m², so 3000 × 4500 gives 13.5 and is rejected.
            If WelbeRa.K_G_Size(i_sec, i_kai, 0) * WelbeRa.K_G_Size(i_sec, i_kai, 1) / 1000000 > 12 Then
                MessageBox.Show("DB範囲を超えています。ガラス面積を12[m2]以下にしてください。")
                GlsHTextBox.Focus()
                Exit Sub
            End If
        End If

        If WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Then
            ' The side ratio must lie between 0.2 and 5; for example, 300 wide × 2000 high gives
            ' 0.15 and is rejected.
            If WelbeRa.K_G_Size(i_sec, i_kai, 0) / WelbeRa.K_G_Size(i_sec, i_kai, 1) < 0.2 Or WelbeRa.K_G_Size(i_sec, i_kai, 0) / WelbeRa.K_G_Size(i_sec, i_kai, 1) > 5 Then
                MessageBox.Show("辺比が1:5を超える時は建築硝子部に相談してください")
                GlsWTextBox.Focus()
                Exit Sub
            End If
        End If

        ' Unselected layers store -1, which the count below relies on.
        WelbeRa.K_G_No(i_sec, i_kai, 0) = Glass1ComboBox.SelectedIndex
        WelbeRa.K_G_No(i_sec, i_kai, 1) = Glass2ComboBox.SelectedIndex
        WelbeRa.K_G_No(i_sec, i_kai, 2) = Glass3ComboBox.SelectedIndex
        WelbeRa.K_G_No(i_sec, i_kai, 3) = Glass4ComboBox.SelectedIndex

        '---------- Glass sheets number----------------------
        Dim j As Integer
        ' The counter ends one below the number of selected layers, so one glass gives 0 and four
        ' glasses give 3; the branches below key off this value.
        WelbeRa.Num_glass(i_sec, i_kai) = 0
        For j = 0 To 3
            If WelbeRa.K_G_No(i_sec, i_kai, j) <> -1 Then WelbeRa.Num_glass(i_sec, i_kai) += 1
        Next j
        WelbeRa.Num_glass(i_sec, i_kai) -= 1

        ' These are reset so a previous click's codes do not carry over; K_G_kousei_m is not reset
        ' here and only changes when a listed pattern matches.
        WelbeRa.K_G_kousei(i_sec, i_kai) = 0
        WelbeRa.SpaciaFlag(i_sec, i_kai) = 0
        WelbeRa.Spacia_ami_Flag(i_sec, i_kai) = 0
        '-----ガラス構成による気体層判定------
        For i = 0 To 2
            WelbeRa.G_G_gap(i_sec, i_kai, i) = 0
        Next
        WelbeRa.G_G_gap(i_sec, i_kai, 0) = Gap1ComboBox.SelectedIndex
        WelbeRa.G_G_gap(i_sec, i_kai, 1) = Gap2ComboBox.SelectedIndex
        WelbeRa.G_G_gap(i_sec, i_kai, 2) = Gap3ComboBox.SelectedIndex
        ' A gap index of 0 or -1 falls through to the empty string.
        For i_G = 0 To 2
            If WelbeRa.G_G_gap(i_sec, i_kai, i_G) = 1 Then    ' 空気
                WelbeRa.disp_G_G_gap(i_sec, i_kai, i_G) = "L"
            ElseIf WelbeRa.G_G_gap(i_sec, i_kai, i_G) = 2 Then ' 金属アルゴン
                WelbeRa.disp_G_G_gap(i_sec, i_kai, i_G) = "A"
            ElseIf WelbeRa.G_G_gap(i_sec, i_kai, i_G) = 3 Then ' 減圧(真空)複層
                WelbeRa.disp_G_G_gap(i_sec, i_kai, i_G) = "V"
            Else
                WelbeRa.disp_G_G_gap(i_sec, i_kai, i_G) = ""
            End If
        Next i_G
        ' With one or two layers only Gap1 decides the code; gap index 3 also sets SpaciaFlag and
        ' overwrites layer 0's glass entry with 21.
        If WelbeRa.Num_glass(i_sec, i_kai) < 2 Then
            If Gap1ComboBox.SelectedIndex = 1 Then
                WelbeRa.K_G_kousei(i_sec, i_kai) = 1
            ElseIf Gap1ComboBox.SelectedIndex = 2 Then
                WelbeRa.K_G_kousei(i_sec, i_kai) = 2
            ElseIf Gap1ComboBox.SelectedIndex = 3 Then
                WelbeRa.K_G_kousei(i_sec, i_kai) = 0
                WelbeRa.SpaciaFlag(i_sec, i_kai) = 1
                WelbeRa.K_G_No(i_sec, i_kai, 0) = 21

                If Gap1ComboBox.SelectedIndex = 3 Or Gap2ComboBox.SelectedIndex = 3 Then
                    WelbeRa.Spacia_ami_Flag(i_sec, i_kai) = 1
                End If

            End If

        End If
        ' With three layers only the six listed gap pairs set codes; whichever gap holds index 3,
        ' the glass entry with that same index becomes 21.
        If WelbeRa.Num_glass(i_sec, i_kai) = 2 Then
            If WelbeRa.G_G_gap(i_sec, i_kai, 0) = 1 And WelbeRa.G_G_gap(i_sec, i_kai, 1) = 2 Then
                WelbeRa.K_G_kousei_m(i_sec, i_kai) = 3
                WelbeRa.K_G_kousei(i_sec, i_kai) = 2
            End If
            If WelbeRa.G_G_gap(i_sec, i_kai, 0) = 2 And WelbeRa.G_G_gap(i_sec, i_kai, 1) = 1 Then
                WelbeRa.K_G_kousei_m(i_sec, i_kai) = 3
                WelbeRa.K_G_kousei(i_sec, i_kai) = 2
            End If
            If WelbeRa.G_G_gap(i_sec, i_kai, 0) = 1 And WelbeRa.G_G_gap(i_sec, i_kai, 1) = 3 Then
                WelbeRa.K_G_kousei_m(i_sec, i_kai) = 5
                WelbeRa.K_G_kousei(i_sec, i_kai) = 1
                WelbeRa.K_G_No(i_sec, i_kai, 1) = 21
            End If
            If WelbeRa.G_G_gap(i_sec, i_kai, 0) = 3 And WelbeRa.G_G_gap(i_sec, i_kai, 1) = 1 Then
                WelbeRa.K_G_kousei_m(i_sec, i_kai) = 5
                WelbeRa.K_G_kousei(i_sec, i_kai) = 1
                WelbeRa.K_G_No(i_sec, i_kai, 0) = 21
            End If
            If WelbeRa.G_G_gap(i_sec, i_kai, 0) = 2 And WelbeRa.G_G_gap(i_sec, i_kai, 1) = 3 Then
                WelbeRa.K_G_kousei_m(i_sec, i_kai) = 6
                WelbeRa.K_G_kousei(i_sec, i_kai) = 2
                WelbeRa.K_G_No(i_sec, i_kai, 1) = 21
            End If
            If WelbeRa.G_G_gap(i_sec, i_kai, 0) = 3 And WelbeRa.G_G_gap(i_sec, i_kai, 1) = 2 Then
                WelbeRa.K_G_kousei_m(i_sec, i_kai) = 6
                WelbeRa.K_G_kousei(i_sec, i_kai) = 2
                WelbeRa.K_G_No(i_sec, i_kai, 0) = 21
            End If

        End If


        ' With four layers only three patterns are recognised; the two with index 3 on both outer
        ' gaps replace glass entries 0 and 2.
        If WelbeRa.Num_glass(i_sec, i_kai) = 3 Then
            If WelbeRa.G_G_gap(i_sec, i_kai, 0) = 1 And WelbeRa.G_G_gap(i_sec, i_kai, 1) = 2 And WelbeRa.G_G_gap(i_sec, i_kai, 2) = 1 Then
                WelbeRa.K_G_kousei_m(i_sec, i_kai) = 3
                WelbeRa.K_G_kousei(i_sec, i_kai) = 2
            End If
            If WelbeRa.G_G_gap(i_sec, i_kai, 0) = 3 And WelbeRa.G_G_gap(i_sec, i_kai, 1) = 1 And WelbeRa.G_G_gap(i_sec, i_kai, 2) = 3 Then
                WelbeRa.K_G_kousei_m(i_sec, i_kai) = 5
                WelbeRa.K_G_kousei(i_sec, i_kai) = 1
                WelbeRa.K_G_No(i_sec, i_kai, 0) = 21
                WelbeRa.K_G_No(i_sec, i_kai, 2) = 21
            End If
            If WelbeRa.G_G_gap(i_sec, i_kai, 0) = 3 And WelbeRa.G_G_gap(i_sec, i_kai, 1) = 2 And WelbeRa.G_G_gap(i_sec, i_kai, 2) = 3 Then
                WelbeRa.K_G_kousei_m(i_sec, i_kai) = 6
                WelbeRa.K_G_kousei(i_sec, i_kai) = 2
                WelbeRa.K_G_No(i_sec, i_kai, 0) = 21
                WelbeRa.K_G_No(i_sec, i_kai, 2) = 21
            End If

        End If

        ' Both the index and the displayed item are kept; SelectedItem is Nothing for an
        ' unselected box.
        WelbeRa.K_G_Thick_No(i_sec, i_kai, 0) = GlassT1ComboBox.SelectedIndex
        WelbeRa.K_G_Thick_No(i_sec, i_kai, 1) = GlassT2ComboBox.SelectedIndex
        WelbeRa.K_G_Thick_No(i_sec, i_kai, 2) = GlassT3ComboBox.SelectedIndex
        WelbeRa.K_G_Thick_No(i_sec, i_kai, 3) = GlassT4ComboBox.SelectedIndex
        WelbeRa.K_G_Thick(i_sec, i_kai, 0) = GlassT1ComboBox.SelectedItem
        WelbeRa.K_G_Thick(i_sec, i_kai, 1) = GlassT2ComboBox.SelectedItem
        WelbeRa.K_G_Thick(i_sec, i_kai, 2) = GlassT3ComboBox.SelectedItem
        WelbeRa.K_G_Thick(i_sec, i_kai, 3) = GlassT4ComboBox.SelectedItem

        ' Layer 1 is always looked up, while an unselected box returns Nothing, which Visual Basic
        ' compares equal to "", so that layer's slot keeps its earlier value.
        WelbeRa.K_G_Cal_T(i_sec, i_kai, 0) = WelbeRa.G_CalThick(Glass1ComboBox.SelectedIndex, GlassT1ComboBox.SelectedIndex)
        If Glass2ComboBox.SelectedItem <> "" Then
            WelbeRa.K_G_Cal_T(i_sec, i_kai, 1) = WelbeRa.G_CalThick(Glass2ComboBox.SelectedIndex, GlassT2ComboBox.SelectedIndex)
        End If
        If Glass3ComboBox.SelectedItem <> "" Then
            WelbeRa.K_G_Cal_T(i_sec, i_kai, 2) = WelbeRa.G_CalThick(Glass3ComboBox.SelectedIndex, GlassT3ComboBox.SelectedIndex)
        End If
        If Glass4ComboBox.SelectedItem <> "" Then
            WelbeRa.K_G_Cal_T(i_sec, i_kai, 3) = WelbeRa.G_CalThick(Glass4ComboBox.SelectedIndex, GlassT4ComboBox.SelectedIndex)
        End If

        ' Only the first two gaps are checked here, and the first with index 2 wins.
        If WelbeRa.G_G_gap(i_sec, i_kai, 0) = 2 Then
            WelbeRa.K_G_Air(i_sec, i_kai) = GapT1TextBox.Text
        Else
            If WelbeRa.G_G_gap(i_sec, i_kai, 1) = 2 Then
                WelbeRa.K_G_Air(i_sec, i_kai) = GapT2TextBox.Text
            End If
        End If

        ' The typed widths of every gap with index 2 are packed into K_G_Air_m from slot 0 upward;
        ' for example, gaps (1, 2, 2) store GapT2 at 0 and GapT3 at 1.
        j = 0
        If j <= 2 Then
            If WelbeRa.G_G_gap(i_sec, i_kai, 0) = 2 Then
                WelbeRa.K_G_Air_m(i_sec, i_kai, j) = CSng(GapT1TextBox.Text)
                j += 1
            End If
        End If
        If j <= 2 Then
            If WelbeRa.G_G_gap(i_sec, i_kai, 1) = 2 Then
                WelbeRa.K_G_Air_m(i_sec, i_kai, j) = CSng(GapT2TextBox.Text)
                j += 1
            End If
        End If
        If j <= 2 Then
            If WelbeRa.G_G_gap(i_sec, i_kai, 2) = 2 Then
                WelbeRa.K_G_Air_m(i_sec, i_kai, j) = CSng(GapT3TextBox.Text)
                j += 1
            End If
        End If

        ' For Siji_No 3 the layer 1 thickness is looked up again with row 14, and layer 2 uses a
        ' row offset by G_hinshu_Cnt, replacing the values set above.
        If WelbeRa.Siji_No = 3 Then
            WelbeRa.K_G_Siji(i_sec, i_kai) = DPGSupComboBox.SelectedIndex
            WelbeRa.Planar_Num = WelbeRa.K_G_Siji(i_sec, i_kai)
            WelbeRa.K_G_Cal_T(i_sec, i_kai, 0) = WelbeRa.G_CalThick(14, GlassT1ComboBox.SelectedIndex)
            If GlassT2ComboBox.SelectedIndex <> -1 Then
                WelbeRa.K_G_Cal_T(i_sec, i_kai, 1) = WelbeRa.G_CalThick(Glass2ComboBox.SelectedIndex + WelbeRa.G_hinshu_Cnt, GlassT2ComboBox.SelectedIndex)
            End If
        End If

        If WelbeRa.Siji_No = 4 Then
            WelbeRa.K_G_Siji(i_sec, i_kai) = EPGSupComboBox.SelectedIndex
            ' The same combo index selects both the stored value and the EpgType entry shown.
            WelbeRa.disp_EPG_type(i_sec, i_kai) = WelbeRa.EpgType(EPGSupComboBox.SelectedIndex)
        End If

        If WelbeRa.Siji_No = 5 Then
            ' The limits come from the longer side; for example, 2000 × 3000 allows a support
            ' length from 300 to 600.
            Dim max_s As Single = WelbeRa.K_G_Size(i_sec, i_kai, 1)
            If max_s < WelbeRa.K_G_Size(i_sec, i_kai, 0) Then max_s = WelbeRa.K_G_Size(i_sec, i_kai, 0)
            Dim Min_S_10_size As Single = max_s * 0.1 '10％
            Dim Min_S_20_size As Single = max_s * 0.2 '20％

            If PFGLenTextBox.Text = "" Or PFGLenTextBox.Text = "0" Then
                PFGLenTextBox.Focus()
                Exit Sub
            End If
            WelbeRa.K_G_Rib_T(i_sec, i_kai) = Single.Parse(PFGLenTextBox.Text)
            If WelbeRa.K_G_Rib_T(i_sec, i_kai) = 0 Then
                MessageBox.Show("支持長さ未入力")
                Exit Sub
            End If
            If WelbeRa.K_G_Rib_T(i_sec, i_kai) < Min_S_10_size Or WelbeRa.K_G_Rib_T(i_sec, i_kai) > Min_S_20_size Then
                MessageBox.Show("0.1≦(支持長さ/ガラス長辺)≦0.2, " & Min_S_10_size & "≦支持長さ≦" & Min_S_20_size)
                Exit Sub
            End If

        End If
        If WelbeRa.Siji_No = 6 Then
            ' The combo index is shifted down by one before it is stored and used to index
            ' STFN_Type.
            WelbeRa.K_G_Siji(i_sec, i_kai) = StfTypeComboBox.SelectedIndex - 1
            WelbeRa.disp_STFN_Type(i_sec, i_kai) = WelbeRa.STFN_Type(StfTypeComboBox.SelectedIndex - 1)
            ' An empty or non-numeric text fails IsNumeric, so Single.Parse below only receives
            ' numeric text other than "0".
            If RibTTextBox.Text = "0" Or Not IsNumeric(RibTTextBox.Text) Then
                MessageBox.Show("リブ板厚未入力")
                Exit Sub
            End If
            WelbeRa.K_G_Rib_T(i_sec, i_kai) = Single.Parse(RibTTextBox.Text)
        End If


        WelbeRa.Cal_No = 2
        ' Val reads the leading number and yields 0 for text without one; for example, "12abc"
        ' gives 12.
        WelbeRa.KaJyu(0, 0) = Val(Load1TextBox.Text)

        ' read_load_input sets sd_load_Flag, which selects which load box must be non-empty and
        ' not "0".
        Call read_load_input()
        If WelbeRa.sd_load_Flag = 0 Then   ' 荷重種類1がある場合
            If Load1TextBox.Text = "" Or Load1TextBox.Text = "0" Then
                Load1TextBox.Focus()
                Exit Sub
            End If
        ElseIf WelbeRa.sd_load_Flag = 1 Then   ' 荷重種類2がある場合
            If Load2TextBox.Text = "" Or Load2TextBox.Text = "0" Then
                Load2TextBox.Focus()
                Exit Sub
            End If
        ElseIf WelbeRa.sd_load_Flag = 2 Then   ' 荷重種類3がある場合
            If Load3TextBox.Text = "" Or Load3TextBox.Text = "0" Then
                Load3TextBox.Focus()
                Exit Sub
            End If
        End If
        ' In_Data is written only for flags 1 and 2; with flag 0 it keeps its earlier value, and
        ' load 1 is already in KaJyu.
        WelbeRa.Input_No = WelbeRa.sd_load_Flag
        If WelbeRa.sd_load_Flag = 1 Then       ' 荷重種類2がある場合
            WelbeRa.In_Data = CSng(Val(Load2TextBox.Text))
        ElseIf WelbeRa.sd_load_Flag = 2 Then    ' 荷重種類3がある場合
            WelbeRa.In_Data = CSng(Val(Load3TextBox.Text))
        End If


        WelbeRa.kaisuu_No = 0

        ' The calculation reads the (0, 0) slot filled above, and the display routines that follow
        ' depend on its results.
        Call set_calc_condition.calc(0, 0)

        strs_disp_cal()            ' 表示計算
        disp_character()
        disp_result()

    End Sub
End Class
