' Part of a Windows Forms form that converts between load, stress and deflection for glass panes
' and shows the results and the values behind them in labels. strs_disp_cal reads inputs and
' factors from WelbeRa. It writes sigma, delta or EstiP, and for a single pane it may rewrite
' WelbeRa.Awase_Ita(0). disp_result then reads those arrays and many WelbeRa fields to fill the
' labels, so it must run after strs_disp_cal has finished. Every lookup uses index 0 for both
' indexes, so only the first entry of each indexed WelbeRa array is used. The buttons close the
' form or hide it and open Title modally, and a radio button resets the three input boxes.
Partial Public Class Cal_stress_displace
    Inherits System.Windows.Forms.Form

    '荷重　→　応力　変位
    Private Sub strs_disp_cal()
        ' Both indexes stay 0, so each K_G_kousei lookup reads the first entry. A value of 0 or 1
        ' takes the combined formulas below, and any other value takes the two-pane formulas.
        Dim I_K_F As Integer, I_K_R As Integer
        ' Ixx and Iyy are the squares and Ixx3 and Iyy3 the cubes of the thicknesses in
        ' Awase_Ita(0) and Awase_Ita(1), scaled so the formulas below can work in these units.
        Dim Ixx As Single, Ixx3 As Single, Iyy As Single, Iyy3 As Single

        I_K_F = 0
        I_K_R = 0
        '単板
        If WelbeRa.K_G_kousei(I_K_F, I_K_R) = 1 Then
            '等価応力＝単板の板厚、ラミ１＝ガラスの板厚
            WelbeRa.Awase_Ita(0) = WelbeRa.Lami_Thick(WelbeRa.Awase_Ita(0) + WelbeRa.Awase_Ita(1), 0)
        End If
        ' Awase_Ita(0) must already hold its final value here, because the single-pane branch
        ' above can overwrite it. It is both read and written there, and the new value stays in
        ' WelbeRa for later calls and for disp_result. For a thickness of 10: Ixx = 100 / 1e6 =
        ' 1e-4 and Ixx3 = 1000 / 1e9 = 1e-6.
        Ixx = WelbeRa.Awase_Ita(0) * WelbeRa.Awase_Ita(0) / 1000000 'Ixx
        Ixx3 = WelbeRa.Awase_Ita(0) * WelbeRa.Awase_Ita(0) * WelbeRa.Awase_Ita(0) / 1000000000 'Ixx^3 

        ' Iyy and Iyy3 come from Awase_Ita(1) and are only used in the two-pane branches.
        Iyy = WelbeRa.Awase_Ita(1) * WelbeRa.Awase_Ita(1) / 1000000 'Iyy
        Iyy3 = WelbeRa.Awase_Ita(1) * WelbeRa.Awase_Ita(1) * WelbeRa.Awase_Ita(1) / 1000000000 'Iyy^3

        ' sd_load_Flag picks the direction: 0 goes from load to stress and deflection, 1 from
        ' entered stress to load, 2 from entered deflection to load. Any other value leaves sigma,
        ' delta and EstiP unchanged.
        Select Case WelbeRa.sd_load_Flag
            Case 0
                '荷重　→　応力　変位
                '纏め構成のとき
                If WelbeRa.K_G_kousei(I_K_F, I_K_R) = 0 Or WelbeRa.K_G_kousei(I_K_F, I_K_R) = 1 Then
                    'sigma:等価応力、delta:たわみ
                    delta(0) = WelbeRa.Disp_Alpha * WelbeRa.KaJyu(0, 0) / WelbeRa.Yng_E / Ixx3 * 1000
                    ' Worked example with Awase_Ita(0) of 10 (Ixx 1e-4), Str_Beta 0.5 and
                    ' KaJyu(0,0) of 4000: sigma(0) = 0.5 * 4000 / 1e-4 / 1e6 = 20. A zero
                    ' thickness makes Ixx zero, and Single division then gives infinity or NaN
                    ' instead of raising an error.
                    sigma(0) = WelbeRa.Str_Beta * WelbeRa.KaJyu(0, 0) / Ixx / 1000000
                Else
                    ' Each pane uses its own load from P_P_sd and its own thickness term. Only
                    ' this branch writes delta(1) and sigma(1).
                    delta(0) = WelbeRa.Disp_Alpha * WelbeRa.P_P_sd(0) / WelbeRa.Yng_E / Ixx3 * 1000
                    delta(1) = WelbeRa.Disp_Alpha * WelbeRa.P_P_sd(1) / WelbeRa.Yng_E / Iyy3 * 1000
                    sigma(0) = WelbeRa.Str_Beta * WelbeRa.P_P_sd(0) / Ixx / 1000000
                    sigma(1) = WelbeRa.Str_Beta * WelbeRa.P_P_sd(1) / Iyy / 1000000
                End If
            Case 1
                '応力　→　荷重
                sigma(0) = Val(Load2TextBox.Text)
                '纏め構成のとき
                If WelbeRa.K_G_kousei(I_K_F, I_K_R) = 0 Or WelbeRa.K_G_kousei(I_K_F, I_K_R) = 1 Then
                    ' This inverts the forward stress formula. With sigma 20, Ixx 1e-4 and
                    ' Str_Beta 0.5, EstiP(0) = 20 * 1e-4 / 0.5 * 1e6 = 4000, which the forward
                    ' formula turns back into 20. Val gives 0 for blank or non-numeric text, so
                    ' EstiP is then 0.
                    EstiP(0) = sigma(0) * Ixx / WelbeRa.Str_Beta * 1000000
                    ' Clearing EstiP(1) keeps the second-pane label from showing a value left over
                    ' from an earlier two-pane run.
                    EstiP(1) = 0
                Else
                    ' Both panes start from the single entered stress. Each estimate is divided by
                    ' that pane's P_B_sd and multiplied by Hosei1; the forward branch applies
                    ' neither factor because it takes P_P_sd directly.
                    EstiP(0) = sigma(0) * Ixx / WelbeRa.Str_Beta / WelbeRa.P_B_sd(0) * WelbeRa.Hosei1 * 1000000
                    EstiP(1) = sigma(0) * Iyy / WelbeRa.Str_Beta / WelbeRa.P_B_sd(1) * WelbeRa.Hosei1 * 1000000
                End If

            ' This case inverts the deflection formula delta = Disp_Alpha * P / Yng_E / Ixx3 *
            ' 1000, so multiplying back by Yng_E * Ixx3 / Disp_Alpha / 1000 returns the load.
            Case 2
                '変位　→　荷重
                delta(0) = Val(Load3TextBox.Text)
                '纏め構成のとき
                If WelbeRa.K_G_kousei(I_K_F, I_K_R) = 0 Or WelbeRa.K_G_kousei(I_K_F, I_K_R) = 1 Then
                    ' EstiP = delta * E * I ^ 3 / α / L ^ 3
                    EstiP(0) = delta(0) * WelbeRa.Yng_E * Ixx3 / WelbeRa.Disp_Alpha / 1000
                    EstiP(1) = 0
                Else
                    ' EstiP = delta * E * I ^ 3 / α / L ^ 3
                    '但し、I=Ixx or Iyy	
                    EstiP(0) = delta(0) * WelbeRa.Yng_E * Ixx3 / WelbeRa.Disp_Alpha / WelbeRa.P_B_sd(0) * WelbeRa.Hosei1 / 1000
                    ' The second pane uses the same entered delta(0) but its own cube term Iyy3.
                    EstiP(1) = delta(0) * WelbeRa.Yng_E * Iyy3 / WelbeRa.Disp_Alpha / WelbeRa.P_B_sd(1) * WelbeRa.Hosei1 / 1000
                End If
        End Select
    End Sub

    '検定結果の表示
    Private Sub disp_result()

        ' P_S_sd is indexed as (pane 0 or 1, 0, 0 or 1) to fill the four labels. Dividing by 1e6
        ' turns N/m^2 into N/mm^2.
        Dim i_F As Integer = 0, i_R As Integer = 0

        'P_S_sdは[N/m^2]
        ComValLbl1.Text = WelbeRa.P_S_sd(0, 0, 0) / 1000000
        ComValLbl2.Text = WelbeRa.P_S_sd(1, 0, 0) / 1000000
        ComValLbl3.Text = WelbeRa.P_S_sd(0, 0, 1) / 1000000
        ComValLbl4.Text = WelbeRa.P_S_sd(1, 0, 1) / 1000000

        '単板の時検定値なし
        If WelbeRa.Num_glass(i_F, i_R) = 0 Then
            ' These lines overwrite the second-pane values already written above, so this check
            ' must come after those assignments.
            ComValLbl2.Text = "-"
            ComValLbl4.Text = "-"
        End If
        '特殊条件
        If WelbeRa.Num_glass(i_F, i_R) = 1 And WelbeRa.SpaciaFlag(i_F, i_R) = 1 Then
            ComValLbl2.Text = "-"
            ComValLbl4.Text = "-"
        End If

        ' A Siji_No outside 0 to 7 leaves ComValLbl5 as it was.
        Select Case WelbeRa.Siji_No
            Case 0, 1, 2, 6, 7
                ComValLbl5.Text = "-"
            Case 3, 4, 5
                '許容たわみ
                ComValLbl5.Text = WelbeRa.DpgEpgPfg_sd_allow_Disp
        End Select

        ComValLbl6.Text = Format(WelbeRa.K_G_Size(i_F, i_R, 2) / 1000000, WelbeRa.Format3)
        Dim bk As Single
        ' bk is always the long side over the short side, so it is never below 1. For example, 800
        ' by 1200 and 1200 by 800 both give 1.5.
        If WelbeRa.K_G_Size(i_F, i_R, 0) < WelbeRa.K_G_Size(i_F, i_R, 1) Then
            bk = WelbeRa.K_G_Size(i_F, i_R, 1) / WelbeRa.K_G_Size(i_F, i_R, 0)
        Else
            bk = WelbeRa.K_G_Size(i_F, i_R, 0) / WelbeRa.K_G_Size(i_F, i_R, 1)
        End If
        ComValLbl7.Text = Format(bk, WelbeRa.Format3)

        '表示厚み
        If WelbeRa.Num_glass(i_F, i_R) = 0 Then
            '単板のとき合わせ板厚
            ComValLbl8.Text = Format(WelbeRa.Awase_Ita(0), WelbeRa.Format3)
            ' The first three branches give the same output, a single thickness and a dash. Only
            ' the last branch shows Awase_Ita(1) as a second thickness.
            ComValLbl9.Text = "-"
        ElseIf WelbeRa.Num_glass(i_F, i_R) = 1 And WelbeRa.SpaciaFlag(i_F, i_R) = 1 Then
            ComValLbl8.Text = Format(WelbeRa.Awase_Ita(0), WelbeRa.Format3)
            ComValLbl9.Text = "-"

        ElseIf WelbeRa.Num_glass(i_F, i_R) = 1 And WelbeRa.K_G_kousei(i_F, i_R) = 1 Then
            ComValLbl8.Text = Format(WelbeRa.Awase_Ita(0), WelbeRa.Format3)
            ComValLbl9.Text = "-"

        Else
            ComValLbl8.Text = Format(WelbeRa.Awase_Ita(0), WelbeRa.Format3)
            ComValLbl9.Text = Format(WelbeRa.Awase_Ita(1), WelbeRa.Format3)

        End If

        '組してからの断面性能 Add 2015/9/23
        If WelbeRa.Num_glass(i_F, i_R) = 1 Then
            ' This block runs after the thickness block and overwrites labels 8 and 9 when
            ' Num_glass is 1 and the second combo box item is selected. Siji_No 3 to 5 show
            ' K_G_Cal_T, and all other values show K_G_Thick.
            If Gap1ComboBox.SelectedIndex = 1 Then

                Select Case WelbeRa.Siji_No
                    Case 3, 4, 5
                        ComValLbl8.Text = Format(WelbeRa.K_G_Cal_T(i_F, i_R, 0), WelbeRa.Format3)
                        ComValLbl9.Text = Format(WelbeRa.K_G_Cal_T(i_F, i_R, 1), WelbeRa.Format3)
                    Case Else
                        ComValLbl8.Text = Format(WelbeRa.K_G_Thick(i_F, i_R, 0), WelbeRa.Format3)
                        ComValLbl9.Text = Format(WelbeRa.K_G_Thick(i_F, i_R, 1), WelbeRa.Format3)
                End Select
            End If
        End If

        'Add 20150925
        ComValLbl10.Text = "-"
        ' ComValLbl10 starts as a dash and changes only under the same Num_glass and combo box
        ' condition as above.
        If WelbeRa.Num_glass(i_F, i_R) = 1 Then
            If Gap1ComboBox.SelectedIndex = 1 Then 'UnSet Ari
                ComValLbl10.Text = Format(WelbeRa.Awase_Ita(0), WelbeRa.Format3)
            End If
        End If

        'DPG_sd_beta,α
        If WelbeRa.Siji_No = 3 And WelbeRa.K_G_kousei(i_F, i_R) = 1 Then '障子変位計算時かつ２枚 'Mod 28/3/11
            ' Both conditions must hold: Siji_No 3 and K_G_kousei 1. Otherwise both labels show a
            ' dash.
            ComValLbl11.Text = Format(WelbeRa.DPG_sd_alpha, WelbeRa.Format4)
            ComValLbl12.Text = Format(WelbeRa.DPG_sd_beta, WelbeRa.Format4)
        Else
            ComValLbl11.Text = "-"
            ComValLbl12.Text = "-"
        End If

        'ComValLbl13
        If WelbeRa.K_G_kousei(i_F, i_R) = 2 Then '３枚の時Add 20150924
            ' Only K_G_kousei equal to 2 shows P_B_sd. Hosei1 below uses >= 2, which also covers
            ' larger values.
            ComValLbl13.Text = Format(WelbeRa.P_B_sd(0), WelbeRa.Format4)
            ComValLbl14.Text = Format(WelbeRa.P_B_sd(1), WelbeRa.Format4)
        Else
            ComValLbl13.Text = "-"
            ComValLbl14.Text = "-"
        End If

        'Hosei1 たわみ
        If WelbeRa.K_G_kousei(i_F, i_R) >= 2 Then '３枚の時Add 20150924
            ' This is string concatenation, so a Hosei1 of 4 shows as "1/4".
            ComValLbl15.Text = "1/" & WelbeRa.Hosei1
        Else
            ComValLbl15.Text = "-"
        End If

        'Hosei2
        If WelbeRa.Siji_No = 3 And WelbeRa.K_G_kousei(i_F, i_R) >= 2 Then '３枚の時Add 20150924
            ComValLbl16.Text = WelbeRa.Hosei2
        Else
            ComValLbl16.Text = "-"
        End If

        ' Per-pane loads appear only in load-input mode with K_G_kousei 2, which is the case where
        ' strs_disp_cal read P_P_sd.
        If WelbeRa.sd_load_Flag = 0 Then
            If WelbeRa.K_G_kousei(i_F, i_R) = 2 Then '３枚の時Add 20150924
                ComValLbl17.Text = Format(WelbeRa.P_P_sd(0), WelbeRa.Format2)
                ComValLbl18.Text = Format(WelbeRa.P_P_sd(1), WelbeRa.Format2)
            Else
                ComValLbl17.Text = "-"
                ComValLbl18.Text = "-"
            End If
        Else
            ComValLbl17.Text = "-"
            ComValLbl18.Text = "-"
        End If

        '「応力・たわみ　→　荷重」の場合は空白
        If WelbeRa.sd_load_Flag = 0 Then
            ' In load mode the second column shows sigma(1) and delta(1). strs_disp_cal writes
            ' these only when K_G_kousei is neither 0 nor 1.
            If WelbeRa.Num_glass(i_F, i_R) = 0 Then '単板表示Modify 20151001
                SuppValLbl1.Text = Format(sigma(0), WelbeRa.Format1)
                SuppValLbl2.Text = Format(delta(0), WelbeRa.Format1)
                SuppValLbl3.Text = "-"
                SuppValLbl4.Text = "-"
            Else
                SuppValLbl1.Text = Format(sigma(0), WelbeRa.Format1)
                SuppValLbl2.Text = Format(delta(0), WelbeRa.Format1)
                SuppValLbl3.Text = Format(sigma(1), WelbeRa.Format1)
                SuppValLbl4.Text = Format(delta(1), WelbeRa.Format1)
            End If
        ElseIf WelbeRa.sd_load_Flag = 1 Then
            If WelbeRa.Num_glass(i_F, i_R) = 0 Then '単板表示Modify 20151001
                ' Modes 1 and 2 share one layout: the stress labels are blank, the estimated load
                ' goes in labels 2 and 4, and label 4 shows a dash for a single pane.
                SuppValLbl1.Text = ""
                SuppValLbl2.Text = Format(EstiP(0), WelbeRa.Format1)
                SuppValLbl3.Text = ""
                SuppValLbl4.Text = "-"
            Else
                SuppValLbl1.Text = ""
                SuppValLbl2.Text = Format(EstiP(0), WelbeRa.Format1)
                SuppValLbl3.Text = ""
                SuppValLbl4.Text = Format(EstiP(1), WelbeRa.Format1)
            End If
        ElseIf WelbeRa.sd_load_Flag = 2 Then
            If WelbeRa.Num_glass(i_F, i_R) = 0 Then '単板表示Modify 20151001
                SuppValLbl1.Text = ""
                SuppValLbl2.Text = Format(EstiP(0), WelbeRa.Format1)
                SuppValLbl3.Text = ""
                SuppValLbl4.Text = "-"
            Else
                SuppValLbl1.Text = ""
                SuppValLbl2.Text = Format(EstiP(0), WelbeRa.Format1)
                SuppValLbl3.Text = ""
                SuppValLbl4.Text = Format(EstiP(1), WelbeRa.Format1)
            End If
        End If

        ' SuppValLbl5 shows STFN_W_temp only for Siji_No 6.
        If WelbeRa.Siji_No = 6 Then
            SuppValLbl5.Text = Format(WelbeRa.STFN_W_temp, WelbeRa.Format1)
        Else
            SuppValLbl5.Text = "-"
        End If


        'DPG
        Select Case WelbeRa.sd_load_Flag
            Case 0
                DpgValLbl1.Text = Format(WelbeRa.DPG_sd_hole_strs, WelbeRa.Format1)
                DpgValLbl2.Text = Format(WelbeRa.DPG_sd_edge_strs, WelbeRa.Format1)
                DpgValLbl3.Text = Format(WelbeRa.DPG_sd_disp, WelbeRa.Format1)

            Case 1
                'Add 20151012
                DpgValLbl1.Text = Format(WelbeRa.DPG_sd_hole_strs, WelbeRa.Format1)
                DpgValLbl2.Text = Format(WelbeRa.DPG_sd_edge_strs, WelbeRa.Format1)
                DpgValLbl3.Text = ""

            ' In deflection-to-load mode, DPG_sd_disp goes in the first label, not the third, and
            ' the other two labels are blank.
            Case 2
                'Add 20151012
                DpgValLbl1.Text = Format(WelbeRa.DPG_sd_disp, WelbeRa.Format1)
                DpgValLbl2.Text = ""
                DpgValLbl3.Text = ""
        End Select

        Select Case WelbeRa.sd_load_Flag
            ' Index 0 fills labels 1 to 7 and index 1 fills labels 8 to 14 with the same set of
            ' results.
            Case 0
                '表面
                EpfPfgValLbl1.Text = Format(WelbeRa.EpgPfg_sd_Face(0), WelbeRa.Format1)
                '縁辺
                '自由
                EpfPfgValLbl2.Text = Format(WelbeRa.EpgPfg_sd_EdgeL_Free(0), WelbeRa.Format1)
                EpfPfgValLbl3.Text = Format(WelbeRa.EpgPfg_sd_EdgeS_Free(0), WelbeRa.Format1)
                '固定
                EpfPfgValLbl4.Text = Format(WelbeRa.EpgPfg_sd_EdgeL_Fix(0), WelbeRa.Format1)
                EpfPfgValLbl5.Text = Format(WelbeRa.EpgPfg_sd_EdgeS_Fix(0), WelbeRa.Format1)
                '固定両端
                If WelbeRa.Siji_No = 4 Then 'Add 20151003
                    ' Labels 6 and 13 change only for Siji_No 4 or 5. Any other value keeps their
                    ' earlier text.
                    EpfPfgValLbl6.Text = "-"
                ElseIf WelbeRa.Siji_No = 5 Then
                    EpfPfgValLbl6.Text = Format(WelbeRa.EpgPfg_sd_EdgeL_Fix_End(0), WelbeRa.Format1)
                End If
                '荷重
                EpfPfgValLbl7.Text = Format(WelbeRa.EpgPfg_sd_Disp(0), WelbeRa.Format1)
                '表面
                EpfPfgValLbl8.Text = Format(WelbeRa.EpgPfg_sd_Face(1), WelbeRa.Format1)
                '縁辺
                '自由
                EpfPfgValLbl9.Text = Format(WelbeRa.EpgPfg_sd_EdgeL_Free(1), WelbeRa.Format1)
                EpfPfgValLbl10.Text = Format(WelbeRa.EpgPfg_sd_EdgeS_Free(1), WelbeRa.Format1)
                '固定
                EpfPfgValLbl11.Text = Format(WelbeRa.EpgPfg_sd_EdgeL_Fix(1), WelbeRa.Format1)
                EpfPfgValLbl12.Text = Format(WelbeRa.EpgPfg_sd_EdgeS_Fix(1), WelbeRa.Format1)
                '固定両端
                If WelbeRa.Siji_No = 4 Then 'Add 20151003
                    EpfPfgValLbl13.Text = "-"
                ElseIf WelbeRa.Siji_No = 5 Then
                    EpfPfgValLbl13.Text = Format(WelbeRa.EpgPfg_sd_EdgeL_Fix_End(1), WelbeRa.Format1)
                End If
                '荷重
                EpfPfgValLbl14.Text = Format(WelbeRa.EpgPfg_sd_Disp(1), WelbeRa.Format1)
            ' This case matches load mode except that the load labels 7 and 14 are left blank.
            Case 1
                'Add 2015/9/30 荷重→応力でエッジサポートのとき
                '表面
                EpfPfgValLbl1.Text = Format(WelbeRa.EpgPfg_sd_Face(0), WelbeRa.Format1)
                '縁辺
                '自由
                EpfPfgValLbl2.Text = Format(WelbeRa.EpgPfg_sd_EdgeL_Free(0), WelbeRa.Format1)
                EpfPfgValLbl3.Text = Format(WelbeRa.EpgPfg_sd_EdgeS_Free(0), WelbeRa.Format1)
                '固定
                EpfPfgValLbl4.Text = Format(WelbeRa.EpgPfg_sd_EdgeL_Fix(0), WelbeRa.Format1)
                EpfPfgValLbl5.Text = Format(WelbeRa.EpgPfg_sd_EdgeS_Fix(0), WelbeRa.Format1)
                '固定両端
                If WelbeRa.Siji_No = 4 Then 'Add 20151003
                    EpfPfgValLbl6.Text = "-"
                ElseIf WelbeRa.Siji_No = 5 Then
                    EpfPfgValLbl6.Text = Format(WelbeRa.EpgPfg_sd_EdgeL_Fix_End(0), WelbeRa.Format1)
                End If
                '荷重
                EpfPfgValLbl7.Text = ""
                '表面
                EpfPfgValLbl8.Text = Format(WelbeRa.EpgPfg_sd_Face(1), WelbeRa.Format1)
                '縁辺
                '自由
                EpfPfgValLbl9.Text = Format(WelbeRa.EpgPfg_sd_EdgeL_Free(1), WelbeRa.Format1)
                EpfPfgValLbl10.Text = Format(WelbeRa.EpgPfg_sd_EdgeS_Free(1), WelbeRa.Format1)
                '固定
                EpfPfgValLbl11.Text = Format(WelbeRa.EpgPfg_sd_EdgeL_Fix(1), WelbeRa.Format1)
                EpfPfgValLbl12.Text = Format(WelbeRa.EpgPfg_sd_EdgeS_Fix(1), WelbeRa.Format1)
                '固定両端
                If WelbeRa.Siji_No = 4 Then 'Add 20151003
                    EpfPfgValLbl13.Text = "-"
                ElseIf WelbeRa.Siji_No = 5 Then
                    EpfPfgValLbl13.Text = Format(WelbeRa.EpgPfg_sd_EdgeL_Fix_End(1), WelbeRa.Format1)
                End If
                '荷重
                EpfPfgValLbl14.Text = ""

            ' All stress labels are blanked here, and only EpgPfg_sd_Disp is shown for each pane.
            Case 2
                'Add 2015/9/30 変位→荷重でエッジサポートのとき応力が求まらない
                '表面
                EpfPfgValLbl1.Text = ""
                '縁辺
                '自由
                EpfPfgValLbl2.Text = ""
                EpfPfgValLbl3.Text = ""
                '固定
                EpfPfgValLbl4.Text = ""
                EpfPfgValLbl5.Text = ""
                '固定両端
                If WelbeRa.Siji_No = 4 Then 'Add 20151003
                    EpfPfgValLbl6.Text = ""
                ElseIf WelbeRa.Siji_No = 5 Then
                    EpfPfgValLbl6.Text = ""
                End If
                '荷重
                EpfPfgValLbl7.Text = Format(WelbeRa.EpgPfg_sd_Disp(0), WelbeRa.Format1)

                '表面
                EpfPfgValLbl8.Text = ""
                '縁辺
                '自由
                EpfPfgValLbl9.Text = ""
                EpfPfgValLbl10.Text = ""
                '固定
                EpfPfgValLbl11.Text = ""
                EpfPfgValLbl12.Text = ""
                '固定両端
                If WelbeRa.Siji_No = 4 Then 'Add 20151003
                    EpfPfgValLbl13.Text = ""
                ElseIf WelbeRa.Siji_No = 5 Then
                    EpfPfgValLbl13.Text = ""
                End If
                '荷重
                EpfPfgValLbl14.Text = Format(WelbeRa.EpgPfg_sd_Disp(1), WelbeRa.Format1)
        End Select

    End Sub

    Private Sub CloseButton_Click(sender As System.Object, e As System.EventArgs) Handles CloseButton.Click
        ' Close ends this form directly and does not save anything to WelbeRa, unlike the back
        ' button.
        Close()
    End Sub

    Private Sub BackButton_Click(sender As System.Object, e As System.EventArgs) Handles BackButton.Click
        '---Title画面に戻る
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y
        WelbeRa.Input_No = 0    ' 入力モードを荷重入力に戻す（耐風圧設計は0を前提とする）
        ' The form is hidden rather than closed, so its state stays in place. ShowDialog blocks
        ' until Title closes, Title is then disposed, and this handler does not show this form
        ' again.
        Me.Hide()
        Dim f As Title = New Title
        f.ShowDialog()
        f.Dispose()
    End Sub


    ''' <summary>
    ''' CheckedChanged fires both when the button is checked and when it is unchecked. Either way,
    ''' all three boxes are cleared and only Load1TextBox is left enabled.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton1.CheckedChanged
        Load1TextBox.Text = ""
        Load2TextBox.Text = ""
        Load3TextBox.Text = ""
        Load1TextBox.Enabled = True
        Load2TextBox.Enabled = False
        Load3TextBox.Enabled = False
    End Sub

End Class
