''' <summary>
''' Computes a load-share factor for a three-pane insulating glass unit from the sizes, thicknesses
''' and wind load held on the WelbeRa form, and shows the intermediate figures on this form.
''' Get_S_of_TIG solves the two sealed gap pressures by alternating quadratic solutions, first under
''' wind at standard pressure with equal temperatures, then with both outer faces at 0.928 of
''' standard pressure and 30 °C gaps against a 20 °C seal. It turns the results into per-pane
''' factors whose minimum, capped at 0.75, is stored in WelbeRa.S_of_TIG. The other handlers filter
''' keystrokes, move focus with Enter and the arrow keys, and record combo box choices.
''' </summary>
Public Class Three_layer_glass
    ''' <summary>
    ''' These three fields hold the text of ComboBox1 to ComboBox3, refreshed on each selection
    ''' change, and stay Nothing until the first selection.
    ''' </summary>
    Dim hinsyu1 As String
    Dim hinsyu2 As String
    Dim hinsyu3 As String
    ''' <summary>
    ''' Reads all inputs from My.Forms.WelbeRa, not from this form's boxes. It solves the gaps
    ''' twice: normal weather with wind, then typhoon with low outside pressure and warm gaps.
    ''' Writes S_of_TIG only on success.
    ''' </summary>
    Public Sub Get_S_of_TIG()

        Dim Layer_t1, Layer_t2, Layer_t3 As Double
        Dim Air_t1, Air_t2 As Double
        Dim Height, Width As Double
        Dim Glass_t1, Glass_t2, Glass_t3 As Double      'ガラス厚み(cm)
        Dim AirLayer_t1, AirLayer_t2 As Double          '空気層厚み(cm)
        Dim Awase_t1, Awase_t2 As Double
        Dim Pta1, Pta2, Pta3, Ptb1 As Double

        Dim KaJyu As Double
        Dim t1, t3 As Double
        Dim Seal_T_K, Gap_T_K As Double

        Dim Kaidaka_No As Short
        Dim Shurui_No As Integer

        Dim P1_t1 As Double
        Dim P1_A_t1 As Double
        Dim K_2 As Double

        Dim E1 As Double 'ガラスのヤング率
        Dim [ME] As Double
        Dim A1 As Double
        Dim ku1 As Double
        Dim A As Double '短辺
        Dim B As Double '長辺

        Dim Qo As Double  'Qo:初期大気圧(hpa)
        Dim Cf As Double 'hpa-->kgf/cm2への変換係数
        Dim Qp As Double

        Dim Atm_ratio1, Qo1, Qp1 As Double
        Dim Atm_ratio2, Qo2, Qp2 As Double

        Dim pi As Double
        Dim Pi2 As Double

        Dim Coef_10, Coef_12, Coef_15, Coef_20, Coef_30, Coef_40, Coef_50 As Double
        Dim Iyy1 As Double

        Dim Tb1_t1, Tb1_t2, Tb1_t3 As Double
        Dim Bhat_t1, Bhat_t2 As Double
        Dim My_t1, My_t2 As Double

        Dim G2M, G3M As Double
        Dim Step_Count As Long
        Dim Step_T1, Stop_T1 As Double
        Dim T_S2, Start_T1 As Double
        Dim T_S20, T_S30 As Double
        Dim js As Integer
        Dim OK As Boolean

        Dim Air_P1, Air_P2 As Double
        Dim Air_P1_atm, Air_P2_atm As Double
        Dim Air_P1_hPa, Air_P2_hPa As Double
        Dim Diff_P1, Diff_P2, Diff_P3 As Double
        Dim Diff_P1_atm, Diff_P2_atm, Diff_P3_atm As Double
        Dim Diff_P1_hPa, Diff_P2_hPa, Diff_P3_hPa As Double
        Dim sigma1, sigma2, sigma3 As Double

        Dim LS_layer1, LS_layer2, LS_layer3 As Double   '重ね板の荷重分担率
        Dim LS_calair1, LS_calair2, LS_calair3 As Double '中空層考慮荷重分担率
        Dim Ratio_t1, Ratio_t2, Ratio_t3 As Double
        Dim delayer1, delayer2, delayer3 As Double  '影響係数
        Dim delayer12, delayer22, delayer32 As Double  '重ね板での耐風圧力
        Dim pLS1, pLS2, pLS3 As Double                  '内圧変化率
        Dim Ptiai1, Ptiai2, Ptiai3 As Double            '内圧変化の影響係数
        Dim pLSA1, pLSA2, pLSA3 As Double               '各ガラスの影響係数
        Dim Pt As Double

        ' Kaidaka_No and the matching K_Shurui entry together index the K_G_Air_m and K_G_Size
        ' tables. The three K_1 values are used only in the allowable-pressure formulas of the
        ' typhoon pass.
        Kaidaka_No = My.Forms.WelbeRa.Kaidaka_No
        Shurui_No = My.Forms.WelbeRa.K_Shurui(My.Forms.WelbeRa.Kaidaka_No)
        P1_t1 = My.Forms.WelbeRa.K_1(0)
        P1_A_t1 = My.Forms.WelbeRa.K_1(1)
        K_2 = My.Forms.WelbeRa.K_1(2)

        '
        Layer_t1 = My.Forms.WelbeRa.Awase_Ita(0)
        Layer_t2 = My.Forms.WelbeRa.Awase_Ita(1)
        Layer_t3 = My.Forms.WelbeRa.Awase_Ita(2)

        Air_t1 = My.Forms.WelbeRa.K_G_Air_m(Kaidaka_No, Shurui_No, 0)
        Air_t2 = My.Forms.WelbeRa.K_G_Air_m(Kaidaka_No, Shurui_No, 1)

        ' Index 1 of K_G_Size is taken as the width and index 0 as the height.
        Width = My.Forms.WelbeRa.K_G_Size(Kaidaka_No, Shurui_No, 1)
        Height = My.Forms.WelbeRa.K_G_Size(Kaidaka_No, Shurui_No, 0)

        '
        '風圧荷重
        KaJyu = My.Forms.WelbeRa.KaJyu(My.Forms.WelbeRa.TIG_iin, 0) / 9.80665

        ' Every result box is blanked before solving, so any early exit leaves no figures from an
        ' earlier run on screen.
        TextBox_LS_layer_1.Text = ""
        TextBox_LS_layer_2.Text = ""
        TextBox_LS_layer_3.Text = ""
        TextBox_LS_calair_1.Text = ""
        TextBox_LS_calair_2.Text = ""
        TextBox_LS_calair_3.Text = ""
        TextBox_S_LS_1.Text = ""
        TextBox_S_LS_2.Text = ""
        TextBox_S_LS_3.Text = ""
        TextBox_QI_1.Text = ""
        TextBox_QI_2.Text = ""
        TextBox_QI_3.Text = ""
        TextBox_AllowableWindPresure_1.Text = ""
        TextBox_AllowableWindPresure_2.Text = ""
        TextBox_AllowableWindPresure_3.Text = ""
        TextBox_InternalPressure_1.Text = ""
        TextBox_InternalPressure_2.Text = ""
        TextBox_InternalPressure_3.Text = ""
        TextBox_S_IP_1.Text = ""
        TextBox_S_IP_2.Text = ""
        TextBox_S_IP_3.Text = ""
        TextBox_S2_1.Text = ""
        TextBox_S2_2.Text = ""
        TextBox_S2_3.Text = ""
        TextBox_S_of_TIG.Text = ""

        ' Qo is in hPa and Cf converts hPa to kgf/cm², so Qp is about 1.0332 kgf/cm². All the gap
        ' pressures below are in kgf/cm².
        Qo = 1013.25
        Cf = 0.0010197162129779282
        Qp = Qo * Cf

        pi = 3.14159265
        Pi2 = pi * pi

        ' ME is the starting sealed and outside pressure for the first pass, and it is close to
        ' Qp.
        E1 = 730000.0#
        [ME] = 1.033

        ' This A1 is overwritten with B/A before it is used.
        A1 = Width / Height
        ku1 = KaJyu / 10000

        ' A takes the shorter side and B the longer one, both divided by 20, so B/A is never below
        ' 1.
        If (Height <= Width) Then
            A = Height / 20
            B = Width / 20
        Else
            A = Width / 20
            B = Height / 20
        End If

        ' The cm values feed the deflection terms. Layer_t stays in its original unit because the
        ' share ratios are unit-free.
        Glass_t1 = Layer_t1 / 10
        Glass_t2 = Layer_t2 / 10
        Glass_t3 = Layer_t3 / 10
        AirLayer_t1 = Air_t1 / 10
        AirLayer_t2 = Air_t2 / 10

        '*********************************************************************************************************
        'Main Program
        '*********************************************************************************************************

        '各ガラスの重ね板での荷重分担率を求める
        LS_layer1 = Layer_t1 ^ 3 / (Layer_t1 ^ 3 + Layer_t2 ^ 3 + Layer_t3 ^ 3)
        ' Shares are weighted by the cube of thickness and sum to 1. For example, panes of 6, 5
        ' and 5 give 216/466 ≈ 0.464 for the first pane and about 0.268 for each of the others.
        LS_layer2 = Layer_t2 ^ 3 / (Layer_t1 ^ 3 + Layer_t2 ^ 3 + Layer_t3 ^ 3)
        LS_layer3 = Layer_t3 ^ 3 / (Layer_t1 ^ 3 + Layer_t2 ^ 3 + Layer_t3 ^ 3)

        ' With both temperatures at 20 °C, Gap_T_K/Seal_T_K is 1 in this pass.
        t1 = 20
        t3 = 20

        Seal_T_K = t1 + 273
        Gap_T_K = t3 + 273
        ' Both gaps start sealed at ME. Awase_t1 is the wind-side outer pressure, ME plus the wind
        ' load, and Awase_t2 is the other outer face at ME.
        Pta1 = [ME]
        Pta2 = [ME]
        Pta3 = [ME]
        Ptb1 = [ME]

        Awase_t1 = [ME] + ku1
        Awase_t2 = [ME]

        'P:短辺/長辺比において4辺支持等分布荷重が作用する場合の最大撓み係数
        Coef_10 = 0.047
        Coef_12 = 0.065
        Coef_15 = 0.088
        Coef_20 = 0.116
        Coef_30 = 0.139
        Coef_40 = 0.146
        Coef_50 = 0.148

        ' B/A picks a table segment and Iyy1 interpolates linearly inside it. For example, B/A =
        ' 1.1 gives 0.047 + 0.1 × 0.018 / 0.2 = 0.056. Any ratio above 5 takes 0.148.
        A1 = B / A
        If (A1 = 1) Then
            Iyy1 = Coef_10
        ElseIf (A1 > 1 And A1 <= 1.2) Then
            Iyy1 = (A1 - 1) * (Coef_12 - Coef_10) / 0.2 + Coef_10
        ElseIf (A1 > 1.2 And A1 <= 1.5) Then
            Iyy1 = (A1 - 1.2) * (Coef_15 - Coef_12) / 0.3 + Coef_12
        ElseIf (A1 > 1.5 And A1 <= 2) Then
            Iyy1 = (A1 - 1.5) * (Coef_20 - Coef_15) / 0.5 + Coef_15
        ElseIf (A1 > 2 And A1 <= 3) Then
            Iyy1 = (A1 - 2) * (Coef_30 - Coef_20) / 1 + Coef_20
        ElseIf (A1 > 3 And A1 <= 4) Then
            Iyy1 = (A1 - 3) * (Coef_40 - Coef_30) / 1 + Coef_30
        ElseIf (A1 > 4 And A1 <= 5) Then
            Iyy1 = (A1 - 4) * (Coef_50 - Coef_40) / 1 + Coef_40
        ElseIf (A1 > 5) Then
            Iyy1 = Coef_50
        End If

        '解の範囲を求める
        If Math.Abs(Ptb1 - Awase_t1) <= 0.000001 Then
            ' G2M and G3M bracket the expected gap pressures. Equal outer pressures leave only the
            ' temperature spread. Otherwise the bracket runs between the two outer pressures, so
            ' here a positive wind load gives [ME, ME + ku1].
            If Gap_T_K > Seal_T_K Then
                G2M = Ptb1
                G3M = Ptb1 * Gap_T_K / Seal_T_K
            Else
                G2M = Ptb1 * Gap_T_K / Seal_T_K
                G3M = Ptb1
            End If
        Else
            If Ptb1 > Awase_t1 Then
                G2M = Awase_t1
                G3M = Ptb1
            Else
                G2M = Ptb1
                G3M = Awase_t1
            End If
        End If

        ' Stop_T1 ends up as the bracket width × 1e-11, e.g. 1e-13 for a width of 0.01. A zero
        ' width, such as a zero wind load here, makes the tolerance 0. The strict < test then
        ' never passes and the solve reports failure.
        Step_Count = 10000000
        Step_T1 = (G3M - G2M) / Step_Count
        Stop_T1 = Step_T1

        ' Tb1_t1 scales pane deflection volume by A^4/E1. Each Bhat sums the inverse cubes of the
        ' two panes bounding its gap. Each My is negative, so every quadratic below has exactly
        ' one positive root, the one taken with +Sqrt.
        Tb1_t1 = 64 * Iyy1 * A ^ 4 / Pi2 / E1

        Bhat_t1 = Tb1_t1 * (1 / Glass_t1 ^ 3 + 1 / Glass_t2 ^ 3)
        Bhat_t2 = Tb1_t1 * (1 / Glass_t2 ^ 3 + 1 / Glass_t3 ^ 3)

        My_t1 = -Gap_T_K / Seal_T_K * Pta3 * AirLayer_t1
        My_t2 = -Gap_T_K / Seal_T_K * Ptb1 * AirLayer_t2

        '初期値
        Start_T1 = (G3M + G2M) * 2 / 3

        'Stop_T1:収束度
        Stop_T1 = Stop_T1 * 0.0001

        '【収束計算】
        '*************************
        OK = False

        ' Each sweep solves gap 1 with gap 2 held at its last value, then gap 2 using the new gap
        ' 1. The starting guess (G2M + G3M)·2/3 is 4/3 of the bracket midpoint, e.g. 1.384 for
        ' bounds 1.033 and 1.043.
        For js = 1 To 1000
            ' Each gap keeps its gas amount: P·(d − Tb1_t1·(Pout − P)/t_out³ + Tb1_t1·(P −
            ' Pin)/t_in³) = (Gap_T_K/Seal_T_K)·P0·d. Expanding gives Bhat·P² + Tb1_t2·P + My = 0.
            Tb1_t2 = AirLayer_t1 - Tb1_t1 * (Awase_t1 / Glass_t1 ^ 3 + Start_T1 / Glass_t2 ^ 3)
            T_S2 = (-Tb1_t2 + Math.Sqrt(Tb1_t2 ^ 2 - 4 * Bhat_t1 * My_t1)) / 2 / Bhat_t1
            Tb1_t3 = AirLayer_t2 - Tb1_t1 * (T_S2 / Glass_t2 ^ 3 + Awase_t2 / Glass_t3 ^ 3)
            Start_T1 = (-Tb1_t3 + Math.Sqrt(Tb1_t3 ^ 2 - 4 * Bhat_t2 * My_t2)) / 2 / Bhat_t2

            ' Both pressures must change by less than Stop_T1 between sweeps. T_S20 and T_S30
            ' begin at 0, so the first sweep of this pass cannot pass the test unless its
            ' pressures are themselves within tolerance of zero.
            If Math.Abs(T_S30 - Start_T1) < Stop_T1 And Math.Abs(T_S20 - T_S2) < Stop_T1 Then
                OK = True
                Exit For
            End If

            T_S30 = Start_T1
            T_S20 = T_S2
        Next js

        ' After 1000 sweeps without convergence the method shows a message and exits, leaving
        ' TIG_S_err_flag and S_of_TIG untouched.
        If Not OK Then
            MessageBox.Show("解けません。ガラス条件を変更下さい")
            Exit Sub
        End If

        ' A converged root outside [G2M, G3M] is rejected the same way.
        If (G2M > T_S2 Or G2M > Start_T1 Or T_S2 > G3M Or Start_T1 > G3M) Then
            MessageBox.Show("解けません。ガラス条件を変更下さい")
            Exit Sub
        End If

        Air_P1 = T_S2
        Air_P2 = Start_T1

        Air_P1_atm = Air_P1 / Qp
        Air_P2_atm = Air_P2 / Qp

        Air_P1_hPa = Air_P1 / Cf
        Air_P2_hPa = Air_P2 / Cf

        ' The three differences add up to Awase_t1 − Awase_t2 = ku1, so the LS_calair shares sum
        ' to 1. A zero ku1 never reaches this division because a zero-width bracket cannot
        ' converge.
        Diff_P1 = Awase_t1 - Air_P1
        LS_calair1 = Diff_P1 / ku1

        Diff_P2 = Air_P1 - Air_P2
        LS_calair2 = Diff_P2 / ku1

        Diff_P3 = Air_P2 - Awase_t2
        LS_calair3 = Diff_P3 / ku1

        Diff_P1_atm = Diff_P1 / Qp
        Diff_P2_atm = Diff_P2 / Qp
        Diff_P3_atm = Diff_P3 / Qp

        Diff_P1_hPa = Diff_P1 / Cf
        Diff_P2_hPa = Diff_P2 / Cf
        Diff_P3_hPa = Diff_P3 / Cf

        '荷重分担率の影響係数
        delayer1 = 1 / (LS_calair1 / LS_layer1)
        ' Each factor is LS_layer / LS_calair. For example, a thickness share of 1/3 with a
        ' gap-aware share of 0.4 gives 0.833. Values below 1 mean the gaps push more load onto
        ' that pane than thickness alone would.
        delayer2 = 1 / (LS_calair2 / LS_layer2)
        delayer3 = 1 / (LS_calair3 / LS_layer3)

        '台風時の条件で再計算する
        Atm_ratio1 = 1
        ' In the typhoon case the sealed pressure is Qp and both outer faces sit at Qp2 ≈ 0.9588.
        ' With no wind difference, only the pressure drop and the 303/293 temperature ratio drive
        ' the gaps.
        Qo1 = Qo * Atm_ratio1
        Qp1 = Qp * Atm_ratio1
        Atm_ratio2 = 0.928
        Qo2 = Qo * Atm_ratio2
        Qp2 = Qp * Atm_ratio2

        Pta1 = Qp1
        Pta2 = Pta1
        Pta3 = Pta1
        Ptb1 = Pta1
        Awase_t1 = Qp2
        Awase_t2 = Awase_t1

        t1 = 20
        t3 = 30

        Seal_T_K = t1 + 273
        Gap_T_K = t3 + 273

        ' Here Ptb1 exceeds Awase_t1, so the bracket is [Qp2, Qp + 0.05] ≈ [0.9588, 1.0832]. The
        ' margin above the sealed pressure leaves room for the warming to raise the gap pressures.
        If Math.Abs(Ptb1 - Awase_t1) <= 0.000001 Then
            If Gap_T_K > Seal_T_K Then
                G2M = Ptb1
                G3M = Ptb1 * Gap_T_K / Seal_T_K
            Else
                G2M = Ptb1 * Gap_T_K / Seal_T_K
                G3M = Ptb1
            End If
        Else
            If Ptb1 > Awase_t1 Then
                G2M = Awase_t1
                G3M = Ptb1 + 0.05
            Else
                G2M = Ptb1
                G3M = Awase_t1
            End If
        End If

        ' The tolerance is about 0.1244 × 1e-11 for this bracket.
        Step_Count = 10000000
        Step_T1 = (G3M - G2M) / Step_Count
        Stop_T1 = Step_T1

        Tb1_t1 = 64 * Iyy1 * A ^ 4 / Pi2 / E1

        Bhat_t1 = Tb1_t1 * (1 / Glass_t1 ^ 3 + 1 / Glass_t2 ^ 3)
        Bhat_t2 = Tb1_t1 * (1 / Glass_t2 ^ 3 + 1 / Glass_t3 ^ 3)

        My_t1 = -Gap_T_K / Seal_T_K * Pta3 * AirLayer_t1
        My_t2 = -Gap_T_K / Seal_T_K * Ptb1 * AirLayer_t2

        Start_T1 = (G3M + G2M) * 2 / 3

        Stop_T1 = Stop_T1 * 0.0001

        '【収束計算】
        '*************************
        OK = False

        ' T_S20 and T_S30 are not reset, so this pass's first convergence check compares against
        ' values left by the normal pass.
        For js = 1 To 1000
            Tb1_t2 = AirLayer_t1 - Tb1_t1 * (Awase_t1 / Glass_t1 ^ 3 + Start_T1 / Glass_t2 ^ 3)
            T_S2 = (-Tb1_t2 + Math.Sqrt(Tb1_t2 ^ 2 - 4 * Bhat_t1 * My_t1)) / 2 / Bhat_t1
            Tb1_t3 = AirLayer_t2 - Tb1_t1 * (T_S2 / Glass_t2 ^ 3 + Awase_t2 / Glass_t3 ^ 3)
            Start_T1 = (-Tb1_t3 + Math.Sqrt(Tb1_t3 ^ 2 - 4 * Bhat_t2 * My_t2)) / 2 / Bhat_t2

            If Math.Abs(T_S30 - Start_T1) < Stop_T1 And Math.Abs(T_S20 - T_S2) < Stop_T1 Then
                OK = True
                Exit For
            End If

            T_S30 = Start_T1
            T_S20 = T_S2
        Next js

        If Not OK Then
            MessageBox.Show("解けません。ガラス条件を変更下さい")
            Exit Sub
        End If

        If (G2M > T_S2 Or G2M > Start_T1 Or T_S2 > G3M Or Start_T1 > G3M) Then
            MessageBox.Show("解けません。ガラス条件を変更下さい")
            Exit Sub
        End If

        Air_P1 = T_S2
        Air_P2 = Start_T1

        ' The atm and hPa conversions still divide by the standard Qp, not by Qp2.
        Air_P1_atm = Air_P1 / Qp
        Air_P2_atm = Air_P2 / Qp

        Air_P1_hPa = Air_P1 / Cf
        Air_P2_hPa = Air_P2 / Cf

        ' Both outer faces are at Qp2 and the converged gap pressures are at least Qp2. So Diff_P1
        ' is zero or negative, Diff_P3 is zero or positive, and the three differences sum to 0.
        Diff_P1 = Qp2 - Air_P1
        Diff_P2 = Air_P1 - Air_P2
        Diff_P3 = Air_P2 - Qp2

        Diff_P1_atm = Diff_P1 / Qp
        Diff_P2_atm = Diff_P2 / Qp
        Diff_P3_atm = Diff_P3 / Qp

        Diff_P1_hPa = Diff_P1 / Cf
        Diff_P2_hPa = Diff_P2 / Cf
        Diff_P3_hPa = Diff_P3 / Cf

        '台風時の分担圧力(kPa)
        sigma1 = Diff_P1_hPa / 10
        ' Dividing hPa by 10 gives kPa. The signs are dropped later by Math.Abs.
        sigma2 = Diff_P2_hPa / 10
        sigma3 = Diff_P3_hPa / 10

        ' Each Ratio is the reciprocal of the matching LS_layer, e.g. 3 for three equal panes.
        Ratio_t1 = (Layer_t1 ^ 3 + Layer_t2 ^ 3 + Layer_t3 ^ 3) / Layer_t1 ^ 3
        Ratio_t2 = (Layer_t1 ^ 3 + Layer_t2 ^ 3 + Layer_t3 ^ 3) / Layer_t2 ^ 3
        Ratio_t3 = (Layer_t1 ^ 3 + Layer_t2 ^ 3 + Layer_t3 ^ 3) / Layer_t3 ^ 3

        '重ね板での耐風圧力
        delayer12 = 300 * P1_t1 * Ratio_t1 * (Layer_t1 + Layer_t1 * Layer_t1 / 4) / (Height / 1000) / (Width / 1000) / 1000
        ' Height and Width are divided by 1000 each before dividing. For example, thickness 5,
        ' factor 1, Ratio 3 and a 1000 × 1000 pane give 300·1·3·(5 + 6.25)/1000 = 10.125.
        delayer22 = 300 * P1_A_t1 * Ratio_t2 * (Layer_t2 + Layer_t2 * Layer_t2 / 4) / (Height / 1000) / (Width / 1000) / 1000
        delayer32 = 300 * K_2 * Ratio_t3 * (Layer_t3 + Layer_t3 * Layer_t3 / 4) / (Height / 1000) / (Width / 1000) / 1000

        '中空層の内圧変化率
        pLS1 = Math.Abs(sigma1) / delayer12
        ' Each rate is the pane's typhoon pressure over its allowable pressure, e.g. |sigma| 2
        ' over 10.125 ≈ 0.198.
        pLS2 = Math.Abs(sigma2) / delayer22
        pLS3 = Math.Abs(sigma3) / delayer32

        Ptiai1 = 1 - pLS1 / delayer1
        ' Together with the next step this gives pLSA = delayer − pLS, e.g. 0.833 − 0.198 = 0.635.
        Ptiai2 = 1 - pLS2 / delayer2
        Ptiai3 = 1 - pLS3 / delayer3

        '各ガラスの影響係数
        pLSA1 = delayer1 * Ptiai1
        pLSA2 = delayer2 * Ptiai2
        pLSA3 = delayer3 * Ptiai3

        Pt = pLSA1
        ' Pt is the smallest pane factor, capped at 0.75. For example, 0.8, 0.6 and 0.9 give 0.6,
        ' and three values above 0.75 give 0.75.
        If Pt > pLSA2 Then Pt = pLSA2
        If Pt > pLSA3 Then Pt = pLSA3
        If Pt > 0.75 Then Pt = 0.75

        ' Only this failure path sets TIG_S_err_flag. On success Pt is stored as a Single and the
        ' boxes show three decimals.
        If (Pt < 0.4) Then
            MessageBox.Show("三層複層,計算不可")
            My.Forms.WelbeRa.TIG_S_err_flag = 1
            Exit Sub
        Else
            My.Forms.WelbeRa.S_of_TIG = CSng(Pt)

            TextBox_LS_layer_1.Text = LS_layer1.ToString("0.000")
            TextBox_LS_layer_2.Text = LS_layer2.ToString("0.000")
            TextBox_LS_layer_3.Text = LS_layer3.ToString("0.000")

            TextBox_LS_calair_1.Text = LS_calair1.ToString("0.000")
            TextBox_LS_calair_2.Text = LS_calair2.ToString("0.000")
            TextBox_LS_calair_3.Text = LS_calair3.ToString("0.000")

            TextBox_S_LS_1.Text = delayer1.ToString("0.000")
            TextBox_S_LS_2.Text = delayer2.ToString("0.000")
            TextBox_S_LS_3.Text = delayer3.ToString("0.000")

            TextBox_QI_1.Text = sigma1.ToString("0.000")
            TextBox_QI_2.Text = sigma2.ToString("0.000")
            TextBox_QI_3.Text = sigma3.ToString("0.000")

            TextBox_AllowableWindPresure_1.Text = delayer12.ToString("0.000")
            TextBox_AllowableWindPresure_2.Text = delayer22.ToString("0.000")
            TextBox_AllowableWindPresure_3.Text = delayer32.ToString("0.000")

            TextBox_InternalPressure_1.Text = pLS1.ToString("0.000")
            TextBox_InternalPressure_2.Text = pLS2.ToString("0.000")
            TextBox_InternalPressure_3.Text = pLS3.ToString("0.000")

            TextBox_S_IP_1.Text = Ptiai1.ToString("0.000")
            TextBox_S_IP_2.Text = Ptiai2.ToString("0.000")
            TextBox_S_IP_3.Text = Ptiai3.ToString("0.000")

            TextBox_S2_1.Text = pLSA1.ToString("0.000")
            TextBox_S2_2.Text = pLSA2.ToString("0.000")
            TextBox_S2_3.Text = pLSA3.ToString("0.000")

            TextBox_S_of_TIG.Text = Pt.ToString("0.000")

        End If

    End Sub
    '文字列を数値にする関数
    Private Function InputCheckFunc(ByVal textValue As String, ByVal checkValue As Double) As Double

        '文字列をDoubleに変換できるかをチェック
        If Double.TryParse(textValue, checkValue) Then
            '変換できる場合の処理
            checkValue = Double.Parse(textValue)
        Else
            '変換できない場合の処理
            checkValue = 0
        End If
        ' The result is the parsed number, or 0 for text that will not parse. The incoming
        ' checkValue is overwritten either way, so its value never matters.
        Return checkValue

    End Function

    ''' <summary>
    ''' And binds before Or, so this rejects codes from space up to ',', anything above '9', and
    ''' '/'. Digits, '-', '.' and control keys below space, such as Backspace, still pass.
    ''' </summary>
    Private Sub TextBox_GlassThickness_1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_GlassThickness_1.KeyPress
        If e.KeyChar >= " "c And e.KeyChar < "-"c Or e.KeyChar > "9"c Or e.KeyChar = "/"c Then
            '数字・小数点・マイナス以外のキーが押された場合
            Beep() '警告音を鳴らす
            e.Handled = True '入力を取り消す
        End If
    End Sub

    ''' <summary>
    ''' This filter is repeated verbatim in all eight KeyPress handlers, so any change to it has to
    ''' be made in each one.
    ''' </summary>
    Private Sub TextBox_GlassThickness_2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_GlassThickness_2.KeyPress
        If e.KeyChar >= " "c And e.KeyChar < "-"c Or e.KeyChar > "9"c Or e.KeyChar = "/"c Then
            '数字・小数点・マイナス以外のキーが押された場合
            Beep() '警告音を鳴らす
            e.Handled = True '入力を取り消す
        End If
    End Sub

    Private Sub TextBox_GlassThickness_3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_GlassThickness_3.KeyPress
        If e.KeyChar >= " "c And e.KeyChar < "-"c Or e.KeyChar > "9"c Or e.KeyChar = "/"c Then
            '数字・小数点・マイナス以外のキーが押された場合
            Beep() '警告音を鳴らす
            e.Handled = True '入力を取り消す
        End If
    End Sub

    Private Sub TextBox_AirThickness_1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_AirThickness_1.KeyPress
        If e.KeyChar >= " "c And e.KeyChar < "-"c Or e.KeyChar > "9"c Or e.KeyChar = "/"c Then
            '数字・小数点・マイナス以外のキーが押された場合
            Beep() '警告音を鳴らす
            e.Handled = True '入力を取り消す
        End If
    End Sub

    Private Sub TextBox_AirThickness_2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_AirThickness_2.KeyPress
        If e.KeyChar >= " "c And e.KeyChar < "-"c Or e.KeyChar > "9"c Or e.KeyChar = "/"c Then
            '数字・小数点・マイナス以外のキーが押された場合
            Beep() '警告音を鳴らす
            e.Handled = True '入力を取り消す
        End If
    End Sub

    Private Sub TextBox_GlassLength_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_GlassLength.KeyPress
        If e.KeyChar >= " "c And e.KeyChar < "-"c Or e.KeyChar > "9"c Or e.KeyChar = "/"c Then
            '数字・小数点・マイナス以外のキーが押された場合
            Beep() '警告音を鳴らす
            e.Handled = True '入力を取り消す
        End If
    End Sub

    Private Sub TextBox_GlassWidth_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_GlassWidth.KeyPress
        If e.KeyChar >= " "c And e.KeyChar < "-"c Or e.KeyChar > "9"c Or e.KeyChar = "/"c Then
            '数字・小数点・マイナス以外のキーが押された場合
            Beep() '警告音を鳴らす
            e.Handled = True '入力を取り消す
        End If
    End Sub

    Private Sub TextBox_WindPressure_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_WindPressure.KeyPress
        If e.KeyChar >= " "c And e.KeyChar < "-"c Or e.KeyChar > "9"c Or e.KeyChar = "/"c Then
            '数字・小数点・マイナス以外のキーが押された場合
            Beep() '警告音を鳴らす
            e.Handled = True '入力を取り消す
        End If
    End Sub

    ''' <summary>
    ''' KeyPreview lets the form's KeyPress and KeyDown handlers see keys before the focused
    ''' control, and the handlers below rely on that.
    ''' </summary>
    Private Sub Three_layer_glass_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'KeyPreviewにTrueを設定する
        Me.KeyPreview = True
    End Sub

    ''' <summary>
    ''' Marking the carriage-return character as handled suppresses Enter's character. The focus
    ''' move itself happens in KeyDown.
    ''' </summary>
    Private Sub Three_layer_glass_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        'Enterキーの入力を無効にする
        If e.KeyChar = Chr(13) Then
            e.Handled = True
        End If
    End Sub


    '矢印キーでのタブ移動を可能にする

    Private Sub Three_layer_glass_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles MyBase.KeyDown
        ' Enter and the four arrow keys move focus. Shift, Up or Left reverses the direction.
        If (e.KeyCode = Keys.Enter) Or
            (e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down) Or
            (e.KeyCode = Keys.Right) Or (e.KeyCode = Keys.Left) Then
            'Shiftキーが押されていれば前のコントロールへ移動する
            Dim backward As Boolean = e.Shift

            '上矢印キーまたは左矢印キーが押されたか調べる
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Left Then
                backward = True
            End If

            'Ctrlキーが押されていない時だけ移動する
            If Not e.Control Then
                ' Holding Ctrl leaves focus where it is. The arguments limit the move to tab-stop
                ' controls, include nested controls and wrap around at either end.
                Me.SelectNextControl(Me.ActiveControl, Not backward, True, True, True)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each of the three combo handlers copies the displayed text into its hinsyu field.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        '選択されている値をコンボボックスから取得して設定する
        hinsyu1 = Me.ComboBox1.Text
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        '選択されている値をコンボボックスから取得して設定する
        hinsyu2 = Me.ComboBox2.Text
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        '選択されている値をコンボボックスから取得して設定する
        hinsyu3 = Me.ComboBox3.Text
    End Sub
End Class
