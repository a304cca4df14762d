''' <summary>
''' Computes design wind pressures on the side, gable and edge zones of a roof or building, plus the
''' roof snow load, reading inputs from and writing results to the shared WelbeRa fields.
''' T_Get_Sekkei_Fuuatsu drives the wind chain: it sets Vel, calls Get_Keisuu and Get_Q, then
''' T_Get_Guu and the external and internal coefficient routines, and finally turns each
''' external-minus-internal coefficient into a pressure by multiplying by Q0. Those routines pass
''' results only through WelbeRa, so their call order matters. T_Get_Sekisetsu produces D_SekiSetu
''' (via Yuki_Sai) and Snow_P, and T_Get_Snow_P later rebuilds Snow_P from that stored D_SekiSetu,
''' so it must run after T_Get_Sekisetsu. Arch_Angle and Arccos form a separate angle helper.
''' </summary>
Module tkei_cal

  ''' <summary>
  ''' Each step below only fills WelbeRa fields that later steps read, so reordering the calls would
  ''' leave stale coefficients in the final products.
  ''' </summary>
  Public Sub T_Get_Sekkei_Fuuatsu()
    '**********************************************
    '*****    ハナレゆかに対する設計用風圧力   *****
    '**********************************************

    '   ***  設計用速度圧  ***

    If WelbeRa.RepPer_Flag = True Then      '繰返し期間が3[0][year]以下
      ' Vel is V0 scaled by the Sai entry picked by Sai_No when RepPer_Flag is set, otherwise by
      ' sai_dir_y.
      WelbeRa.Vel = WelbeRa.V0 * WelbeRa.Sai(WelbeRa.Sai_No)
    Else                                    '繰返し期間が3[1][year]以上
      WelbeRa.Vel = WelbeRa.V0 * WelbeRa.sai_dir_y
    End If

    '   ***  風力係数の算出  *****
    Get_Keisuu()

    '   ***  設計用速度圧の算出  ***
    Get_Q()

    '   ***  側壁,屋根の範囲・見付面積の算出  ***
    T_Get_Guu()

    '   ***  各面の風圧力算出用係数の算出 ( Cpe × Gpe ) ***
    '      ***  側面( Cpe1 × Gpe1 )  ***
    '      ***  妻面( Cpe2 × Gpe2 )  ***
    T_Get_S_CpeGpe()
    T_Get_H_G_CpeGpe()

    '   ***  各面の風圧力算出用内圧係数の算出 ( Cpi × Gpi )  ***
    T_Get_CpiGpi()

    '   ***  各面の最大風圧力算出用係数 ( Cpe × Gpe - Cpi × Gpi ) ***
    WelbeRa.S_CGpeak = WelbeRa.S_CpeGpe - WelbeRa.S_CpiGpi          '側面
    ' The gable face and all three edge zones G1 to G3 subtract the same internal value H_CpiGpi;
    ' only the side face uses S_CpiGpi.
    WelbeRa.H_CGpeak = WelbeRa.H_CpeGpe - WelbeRa.H_CpiGpi          '妻面
    WelbeRa.G1_CGpeak = WelbeRa.G1_CpeGpe - WelbeRa.H_CpiGpi        '壁面(e/5)
    WelbeRa.G2_CGpeak = WelbeRa.G2_CpeGpe - WelbeRa.H_CpiGpi        '壁面(e/5~2e/5)
    WelbeRa.G3_CGpeak = WelbeRa.G3_CpeGpe - WelbeRa.H_CpiGpi        '壁面(2e/5~e)

    '   ***  各面の最大設計用風圧力の算出  ***
    WelbeRa.S_P = WelbeRa.Q0 * WelbeRa.S_CGpeak
    ' Gable and zone pressures get their sign flipped, but the side pressure S_P keeps the sign of
    ' S_CGpeak.
    WelbeRa.H_P = WelbeRa.Q0 * WelbeRa.H_CGpeak * -1
    WelbeRa.G1_P = WelbeRa.Q0 * WelbeRa.G1_CGpeak * -1
    WelbeRa.G2_P = WelbeRa.Q0 * WelbeRa.G2_CGpeak * -1
    WelbeRa.G3_P = WelbeRa.Q0 * WelbeRa.G3_CGpeak * -1

  End Sub

  '************************************************
  '*****     GIの値を求めるモジュール         *****
  '************************************************
  Public Function GiJyu(ByRef thick As Single) As Single

    ' Weight Hiju times G_Tani times thick, times the cosine of Pai * Y_Kei / 180; thick is passed
    ' ByRef but is only read.
    GiJyu = WelbeRa.Hiju * WelbeRa.G_Tani * thick * Math.Cos(WelbeRa.Pai * (WelbeRa.Y_Kei / 180))

  End Function

  '************************************************
  '*****   風力係算定の範囲、見付面積の算出モジュール   *****
  '************************************************
  Public Sub T_Get_Guu()
    '--- 梁間方向(X)の風圧力を算定する場合の範囲、面積の算出 ---
    '   梁間方向(X)を確認し、2a≧Hの場合
    If WelbeRa.Haba <= 2 * WelbeRa.Hi Then
      ' The 30 cap is continuous, because 0.1 and 0.3 times 30 give exactly the fixed 3 and 9
      ' below. Guu2 and Guu3 are always equal.
      If WelbeRa.Haba <= 30 Then
        WelbeRa.Guu1 = WelbeRa.Haba * 0.1     'a=0.1bを採用
        WelbeRa.Guu2 = WelbeRa.Haba * 0.3     '地上より15mまでの範囲
        WelbeRa.Guu3 = WelbeRa.Haba * 0.3     '地上より15m以上の範囲
      Else
        WelbeRa.Guu1 = 3            'a=0.1bを採用  a=b=30の場合
        WelbeRa.Guu2 = 9            '地上より15mまでの範囲  a=b=30の場合
        WelbeRa.Guu3 = 9            '地上より15m以上の範囲  a=b=30の場合
      End If
    Else
      ' The 15 cap is likewise continuous, since 0.2 and 0.6 times 15 give the fixed 3 and 9.
      If WelbeRa.Hi <= 15 Then
        WelbeRa.Guu1 = WelbeRa.Hi * 0.2       'a=0.2Hiを採用
        WelbeRa.Guu2 = WelbeRa.Hi * 0.6       '地上より15mまでの範囲
        WelbeRa.Guu3 = WelbeRa.Hi * 0.6       '地上より15m以上の範囲
      Else
        WelbeRa.Guu1 = 3
        WelbeRa.Guu2 = 9
        WelbeRa.Guu3 = 9
      End If
    End If

  End Sub

  '************************************************
  '*****   風力係数算出用係数Cpeの算出モジュール    *****
  '************************************************
  Public Sub T_Get_S_CpeGpe()
    '   ***  Cpeの算出 ***
    '
    Select Case WelbeRa.Yane_No
      Case 1
        WelbeRa.Cpe = 0

      ' The piecewise slope bands meet without jumps: at 30 the first formula gives 20 * 0.9 / 90
      ' = 0.2, at 45 the second gives 0.2 + 15 * 1.2 / 90 = 0.4, and at 90 the third gives 0.8. A
      ' Yane_No outside 0 to 7 leaves Cpe unchanged.
      Case 0, 2, 3, 4
        If WelbeRa.Y_Kei < 10 Then      '勾配が10[゜]未満
          WelbeRa.Cpe = 0
        Else
          If WelbeRa.Y_Kei < 30 Then    '勾配が10[゜]以上、30[゜]未満
            WelbeRa.Cpe = (WelbeRa.Y_Kei - 10) * 0.9 / 90
          Else
            If WelbeRa.Y_Kei < 45 Then  '勾配が30[゜]以上、45[゜]未満
              WelbeRa.Cpe = 0.2 + (WelbeRa.Y_Kei - 30) * 1.2 / 90
            Else                        '勾配が45[゜]以上
              If WelbeRa.Y_Kei < 90 Then
                WelbeRa.Cpe = 0.4 + (WelbeRa.Y_Kei - 45) * 0.8 / 90
              Else
                WelbeRa.Cpe = 0.8
              End If
            End If
          End If
        End If

      Case 5
        Dim R_F As Single
        Dim R_F1 As Single

        ' R_F and R_F1 are Rf and Rh divided by Rd. The separate Ifs below cover disjoint R_F
        ' ranges, so exactly one of them sets Cpe. For example, R_F = 0.2 with R_F1 <= 0 gives
        ' 0.2, matching the upper end of the 0.05 to 0.2 band.
        R_F = WelbeRa.Rf / WelbeRa.Rd
        R_F1 = WelbeRa.Rh / WelbeRa.Rd
        If R_F < 0.05 Then
          WelbeRa.Cpe = 0
        End If
        If R_F >= 0.05 And R_F < 0.2 Then
          If R_F1 <= 0 Then
            WelbeRa.Cpe = 0.1 + 2 * (R_F - 0.05) / 3
          Else
            If R_F1 < 5 Then
              WelbeRa.Cpe = 0.2 * (0.1 + 2 * (R_F - 0.05) / 3) * (-R_F1 + 5)
            Else
              WelbeRa.Cpe = 0
            End If
          End If
        End If
        If R_F >= 0.2 And R_F < 0.3 Then
          If R_F1 <= 0 Then
            WelbeRa.Cpe = R_F
          Else
            If R_F1 < 5 Then
              WelbeRa.Cpe = 0.2 * (R_F - 0.4) * R_F1 + R_F
            Else
              WelbeRa.Cpe = 2 * (R_F - 0.2)
            End If
          End If
        End If
        If R_F >= 0.3 And R_F < 0.5 Then
          If R_F1 <= 0 Then
            WelbeRa.Cpe = 0.3 + 1.5 * (R_F - 0.3)
          Else
            If R_F1 < 5 Then
              WelbeRa.Cpe = 0.2 * (-0.1 * R_F1 + 1.5) + 0.5 * (R_F - 0.3) * (0.2 * R_F1 + 3)
            Else
              WelbeRa.Cpe = 0.2 + 2 * (R_F - 0.3)
            End If
          End If
        End If
        If R_F >= 0.5 Then
          WelbeRa.Cpe = 0.6
        End If

      Case 6
        If WelbeRa.Y_Kei <= 10 Then
          WelbeRa.Cpe = 0.6
        Else
          If WelbeRa.Y_Kei < 30 Then
            ' Rises linearly from 0.6 at 10 degrees to 0.9 at 30, meeting the constant above.
            WelbeRa.Cpe = 0.6 + (WelbeRa.Y_Kei - 10) * 0.3 / 20
          Else
            WelbeRa.Cpe = 0.9
          End If
        End If

      Case 7
        If WelbeRa.Y_Kei <= 23.3333 Then
          WelbeRa.Cpe = 0.6
        Else
          If WelbeRa.Y_Kei < 30 Then
            ' Continuous with the constant band: at 23.3333 it gives 0.2 + 13.3333 * 0.03 = 0.6,
            ' and at 30 it gives 0.8.
            WelbeRa.Cpe = 0.2 + (WelbeRa.Y_Kei - 10) * 0.6 / 20
          Else
            WelbeRa.Cpe = 0.8
          End If
        End If
    End Select

    '   ***  Gpeの算出 ***
    Select Case WelbeRa.Sodo_No
      Case 0
        If WelbeRa.Hi <= 5 Then
          WelbeRa.Gpe = 2.2
        Else
          If WelbeRa.Hi < 40 Then
            WelbeRa.Gpe = 2.2 - 0.3 * (WelbeRa.Hi - 5) / 35
          Else
            WelbeRa.Gpe = 1.9
          End If
        End If
      Case 1
        If WelbeRa.Hi <= 5 Then
          WelbeRa.Gpe = 2.6
        Else
          If WelbeRa.Hi < 40 Then
            WelbeRa.Gpe = 2.6 - 0.5 * (WelbeRa.Hi - 5) / 35
          Else
            WelbeRa.Gpe = 2.1
          End If
        End If
      Case 2, 3
        If WelbeRa.Hi <= 5 Then
          WelbeRa.Gpe = 3.1
        Else
          If WelbeRa.Hi < 40 Then
            WelbeRa.Gpe = 3.1 - 0.8 * (WelbeRa.Hi - 5) / 35
          Else
            WelbeRa.Gpe = 2.3
          End If
        End If
    End Select

    '   ***  風力係数算出用係数(Cpe * Gpe)の値を求める  ***
    WelbeRa.S_CpeGpe = WelbeRa.Cpe * WelbeRa.Gpe

  End Sub

  '　　　　　**************************************************
  '    　　****  妻面 風圧力用係数 Cpe2(G2) の算出   ****
  '      　　***************************************************
  Public Sub T_Get_H_G_CpeGpe()
    '--****** Cpe2 の算出 ******--
    Dim HCpe As Single
    Select Case WelbeRa.Yane_No

      Case 0
        WelbeRa.H_CpeGpe = -2.5
        WelbeRa.G1_CpeGpe = -3.2
        ' Worked value for Y_Kei = 15: G2 = -4.3 + 0.55 = -3.75 and G3 = -3.2 - 1.1 = -4.3. G3
        ' falls to -5.4 at 20 degrees, then climbs back to -3.2 at 30.
        If WelbeRa.Y_Kei <= 10 Then
          WelbeRa.G2_CpeGpe = -4.3
          WelbeRa.G3_CpeGpe = 0
        Else
          If WelbeRa.Y_Kei <= 20 Then
            WelbeRa.G2_CpeGpe = -4.3 + 1.1 * (WelbeRa.Y_Kei - 10) / 10
            WelbeRa.G3_CpeGpe = -3.2 - 2.2 * (WelbeRa.Y_Kei - 10) / 10
          Else
            WelbeRa.G2_CpeGpe = -3.2

            If WelbeRa.Y_Kei < 30 Then
              WelbeRa.G3_CpeGpe = -5.4 + 2.2 * (WelbeRa.Y_Kei - 20) / 10
            Else
              WelbeRa.G3_CpeGpe = -3.2
            End If
          End If
        End If

      Case 1
        WelbeRa.H_CpeGpe = -2.5
        WelbeRa.G1_CpeGpe = -3.2
        WelbeRa.G2_CpeGpe = -4.3
        WelbeRa.G3_CpeGpe = 0

      Case 2, 3, 4
        WelbeRa.H_CpeGpe = -2.5
        WelbeRa.G1_CpeGpe = -3.2
        WelbeRa.G3_CpeGpe = 0
        If WelbeRa.Y_Kei <= 10 Then
          WelbeRa.G2_CpeGpe = -4.3
        Else
          If WelbeRa.Y_Kei <= 20 Then
            WelbeRa.G2_CpeGpe = -4.3 + 1.1 * (WelbeRa.Y_Kei - 10) / 10
          Else
            WelbeRa.G2_CpeGpe = -3.2
          End If
        End If

      Case 5
        WelbeRa.H_CpeGpe = -2.5
        WelbeRa.G1_CpeGpe = -3.2
        WelbeRa.G2_CpeGpe = 0
        WelbeRa.G3_CpeGpe = 0

      Case 6
        ' The 15.7143 break keeps HCpe continuous: -0.8 - 0.7 * 5.7143 / 20 = -1.0.
        If WelbeRa.Y_Kei <= 15.7143 Then
          HCpe = -1
        Else
          If WelbeRa.Y_Kei < 30 Then
            HCpe = -0.8 - 0.7 * (WelbeRa.Y_Kei - 10) / 20
          Else
            HCpe = -1.5
          End If
        End If
        ' For these roof types, the gable and first edge zone scale one shared HCpe by 3 and 4,
        ' and zones G2 and G3 are zeroed.
        WelbeRa.H_CpeGpe = 3 * HCpe
        WelbeRa.G1_CpeGpe = 4 * HCpe
        WelbeRa.G2_CpeGpe = 0
        WelbeRa.G3_CpeGpe = 0

      Case 7
        If WelbeRa.Y_Kei <= 10 Then
          HCpe = -1
        Else
          If WelbeRa.Y_Kei < 30 Then
            ' Falls linearly from -1 at 10 degrees to -1.2 at 30, meeting the constant band.
            HCpe = -1 - 0.2 * (WelbeRa.Y_Kei - 10) / 20
          Else
            HCpe = -1.2
          End If
        End If
        WelbeRa.H_CpeGpe = 3 * HCpe
        WelbeRa.G1_CpeGpe = 4 * HCpe
        WelbeRa.G2_CpeGpe = 0
        WelbeRa.G3_CpeGpe = 0
    End Select

  End Sub

  '************************************************
  '*****   風力係数(-Cpi*Gpi)の設定モジュール   *****
  '************************************************
  Public Sub T_Get_CpiGpi()

    '   ***  Cpiの算出 ***
    Select Case WelbeRa.Yane_No
      ' A Tmono_No other than 0 or 1 matches no case, so S_CpiGpi and H_CpiGpi keep
      ' whatever they held before.
      Case 0, 1, 2, 3, 4, 5
        Select Case WelbeRa.Tmono_No
          Case 0
            WelbeRa.S_CpiGpi = -0.5
            WelbeRa.H_CpiGpi = 0
          Case 1
            WelbeRa.S_CpiGpi = -1.2
            WelbeRa.H_CpiGpi = 1.5
        End Select
      ' These roof types carry no internal pressure on either face, whatever Tmono_No is.
      Case 6, 7
        WelbeRa.S_CpiGpi = 0
        WelbeRa.H_CpiGpi = 0
    End Select

  End Sub

  '************************************************
  '*****  着雪量、積雪重量(雪下レ)の算定 *****
  '************************************************
  Public Sub T_Get_Sekisetsu(ByRef Flag As Short)

    Dim Process_On As Short
    Dim Dome_On As Short        '屋根勾配による低減係数の適用可否
    Dim Oroshi_On As Short      '落下防止柵の存在による低減係数の適用可否
    Dim Ls As Single, Rs As Single

    ' Flag 0 takes the main inputs as stored. Any other Flag takes the _DD inputs and maps each
    ' nonzero value to 1.
    If Flag = 0 Then
      Process_On = WelbeRa.Ps_Flag              '雪下レ 1:行う、0:行わない
      Dome_On = WelbeRa.S_Dome                  '雪下レ低減係数の適用可否  1:可、0:否
      Oroshi_On = WelbeRa.S_Oroshi              '落下防止柵の存在  1:有り、0:無し
      Ls = WelbeRa.Ls
      Rs = WelbeRa.Rs
    Else
      If WelbeRa.Ps_Flag_DD = 0 Then            '雪下レ 1:行う、0:行わない
        Process_On = 0
      Else
        Process_On = 1
      End If

      If WelbeRa.S_Dome_DD = 0 Then             '雪下レ低減係数の適用可否  1:可、0:否
        Dome_On = 0
      Else
        Dome_On = 1
      End If

      If WelbeRa.S_Oroshi_DD = 0 Then           '落下防止柵の存在  1:有り、0:無し
        Oroshi_On = 0
      Else
        Oroshi_On = 1
      End If

      Ls = WelbeRa.Ls_DD
      Rs = WelbeRa.Rs_DD
    End If

    '2.3.4  単位重量  ν(t/m3)
    '^^^^^^^^^^^
    If Process_On = 0 Then
      ' Ps is 30 when snow removal is enabled and 20 otherwise.
      WelbeRa.Ps = 20
    Else
      WelbeRa.Ps = 30
    End If

    Select Case WelbeRa.Yane_No
      Case 0, 2, 5, 6
        Select Case Dome_On
          Case 0        '*** 勾配 1 ***
            ' Above 60 degrees Ub is set to 0 directly instead of being evaluated, which keeps the
            ' square root away from the falling cosine. On the Flag 0 path, a raw S_Dome other
            ' than 0 or 1 leaves Ub unchanged.
            If WelbeRa.Y_Kei > 60 Then
              WelbeRa.Ub = 0
            Else
              WelbeRa.Ub = Math.Sqrt(Math.Cos(1.5 * WelbeRa.Pai * (WelbeRa.Y_Kei / 180)))
            End If
          Case 1
            WelbeRa.Ub = 1
        End Select
      Case 1, 3, 4, 7
        WelbeRa.Ub = 1
    End Select

    '   *  面  *
    Dim Tmp_Ls_Rs As Single
    ' A linear mix of Ls and Rs / 100, with the three coefficients taken from the S_Alph, S_Beta
    ' and S_Ganm rows selected by S_Shi_No.
    Tmp_Ls_Rs = WelbeRa.S_Alph(WelbeRa.S_Shi_No) * Ls + WelbeRa.S_Beta(WelbeRa.S_Shi_No) * (Rs / 100) + WelbeRa.S_Ganm(WelbeRa.S_Shi_No)
    ' The factor from Yuki_Sai depends on whether this mix has reached 1.
    WelbeRa.D_SekiSetu = Tmp_Ls_Rs * Yuki_Sai(Tmp_Ls_Rs)

    ' With Oroshi_On set, D_SekiSetu is capped at 1; without it, values above 1 pass through.
    If WelbeRa.D_SekiSetu > 1 And Oroshi_On = 1 Then
      WelbeRa.D_SekiSetu = 1
    End If

    ' Roof type 5 with Yane_Cal 1 skips the slope reduction factor; every other case multiplies by
    ' Snow_P_Y_Kei.
    If WelbeRa.Yane_No = 5 And WelbeRa.Yane_Cal = 1 Then
      WelbeRa.Snow_P = WelbeRa.Ub * WelbeRa.Ps * 100 * WelbeRa.D_SekiSetu
    Else
      WelbeRa.Snow_P = WelbeRa.Ub * WelbeRa.Ps * 100 * WelbeRa.D_SekiSetu * Snow_P_Y_Kei()
    End If
    ' Rounds Snow_P by formatting it with the Format0 pattern and converting the text back to a
    ' number.
    WelbeRa.Snow_P = Format(WelbeRa.Snow_P, WelbeRa.Format0)

  End Sub

  '2.3.6  積雪荷重  (Snow_P)(単位:t/m2)
  '^^^^^^^^^^^^^^

  Public Sub T_Get_Snow_P()

    '2.3.4  単位重量  ν(t/m3)
    '^^^^^^^^^^^
    If WelbeRa.Ps_Flag = 0 Then
      WelbeRa.Ps = 20
    Else
      WelbeRa.Ps = 30
    End If

    Select Case WelbeRa.Yane_No
      Case 0, 2, 5, 6
        Select Case WelbeRa.S_Dome
          Case 0        '*** 勾配 1 ***
            If WelbeRa.Y_Kei > 60 Then
              WelbeRa.Ub = 0
            Else
              WelbeRa.Ub = Math.Sqrt(Math.Cos(1.5 * WelbeRa.Pai * (WelbeRa.Y_Kei / 180)))
            End If
          Case 1
            WelbeRa.Ub = 1
        End Select
      Case 1, 3, 4, 7
        WelbeRa.Ub = 1
    End Select

    If WelbeRa.Yane_No = 5 And WelbeRa.Yane_Cal = 1 Then
      WelbeRa.Snow_P = WelbeRa.Ub * WelbeRa.Ps * 100 * WelbeRa.D_SekiSetu
    Else
      WelbeRa.Snow_P = WelbeRa.Ub * WelbeRa.Ps * 100 * WelbeRa.D_SekiSetu * Snow_P_Y_Kei()
    End If

    ' Unlike T_Get_Sekisetsu, this applies s_alfa before rounding.
    WelbeRa.Snow_P = WelbeRa.s_alfa * WelbeRa.Snow_P

    WelbeRa.Snow_P = Format(WelbeRa.Snow_P, WelbeRa.Format0)

  End Sub

  '************************************************
  '*****   最終の着雪係数(ΔS/d)を求めるための係数(Sai)*****
  '*****   設計用の着雪係数を求める場合に使用   *****
  '************************************************
  Public Function Yuki_Sai(ByRef D_S As Single) As Single

    Yuki_Sai = 0
    ' Column 0 of the S_Sai row selected by S_Sai_No is used once D_S reaches 1, and column 1
    ' below that.
    If D_S >= 1 Then
      Yuki_Sai = WelbeRa.S_Sai(WelbeRa.S_Sai_No, 0)
    Else
      Yuki_Sai = WelbeRa.S_Sai(WelbeRa.S_Sai_No, 1)
    End If

  End Function

  '************************************************
  '*****   アーチ・上屋の吹き上げの限界角度を求めるモジュール   *****
  '************************************************
  Public Function Arch_Angle(ByRef F As Single, ByRef d As Single) As Single

    Arch_Angle = 0
    ' A zero span returns 0 instead of dividing.
    If d = 0 Then
      Exit Function
    End If

    Dim X As Single, a As Single
    Dim G_no As Single

    X = F / d
    ' a = 4X / (1 + 4X²) never exceeds 1 and reaches 1 at X = 0.5. For example, X = 0.25 gives a =
    ' 0.8.
    a = 4 * X / (1 + 4 * X * X)

    ' At X = 0.5, Arccos(1) returns 0, so G_no = (Pai / 2) * 180 / Pai = 90, and the result is the
    ' 30 cap.
    G_no = (WelbeRa.Pai / 2 - Arccos(a)) * 180 / WelbeRa.Pai

    ' Any G_no above 60 is capped to 30; otherwise the result is half of G_no.
    If G_no > 60 Then
      Arch_Angle = 30
    Else
      Arch_Angle = G_no / 2
    End If

  End Function

  '************************************************
  '*****   逆余弦(Arccos)を求めるモジュール *****
  '************************************************
  Public Function Arccos(ByRef X As Single) As Single

    Arccos = 0
    ' Within 1e-6 of 1 the result stays 0, avoiding a zero square root in the divisor. Elsewhere
    ' the arctangent form adds 2 * Atan(1), which is π/2, so Arccos(0) = π/2.
    If Math.Abs(X - 1) > 0.000001 Then
      Arccos = Math.Atan(-X / Math.Sqrt(-X * X + 1)) + 2 * Math.Atan(1)
    End If
  End Function

  '************************************************
  '*****  屋根勾配による低減係数 Snow_P_Y_Kei *****
  '************************************************
  Public Function Snow_P_Y_Kei() As Single
    Snow_P_Y_Kei = 1
    ' The reduction applies only when Set_Data(8) is nonzero; otherwise the factor is 1 and the
    ' snow load is unchanged by slope.
    If WelbeRa.Set_Data(8) <> 0 Then
      Snow_P_Y_Kei = Math.Cos(WelbeRa.Pai * (WelbeRa.Y_Kei / 180))
    End If
  End Function
End Module
