''' <summary>
''' Computes design wind pressures from inputs held on WelbeRa, and every result is written back to
''' that same object. Get_Sekkei_Fuuatsu drives the work: it sets Vel, then calls the helpers in an
''' order where each reads what an earlier one stored (Zb/Zg/Alpha, then Q0, Guu, the external
''' coefficients, the internal coefficients). It then combines the coefficients into peak factors
''' according to OptSelected_No and multiplies them by Q0 to get pressures. The helpers keep no
''' local state, so calling them out of order uses stale fields.
''' </summary>
Module wkei_cal


    '全体の形状係数を求める
    Public Sub Get_Sekkei_Fuuatsu()

        ' Vel is V0 scaled by the Sai entry picked by Sai_No or by sai_dir_y; it must be set
        ' before Get_Q squares it.
        If WelbeRa.RepPer_Flag = True Then
            WelbeRa.Vel = WelbeRa.V0 * WelbeRa.Sai(WelbeRa.Sai_No)
        Else
            WelbeRa.Vel = WelbeRa.V0 * WelbeRa.sai_dir_y
        End If
        ' Order matters: Get_Keisuu fills Zb, Zg and Alpha, which Get_Q and Get_S_CpeGpe read, and
        ' Get_CpiGpi must run before the subtractions below.
        Get_Keisuu()
        Get_Q()
        Get_Guu()
        Get_S_CpeGpe()
        Get_H_G_CpeGpe()
        Get_CpiGpi()
        '壁面の係数の算定
        If WelbeRa.OptSelected_No = 0 Then
            ' Each peak factor is the external minus the internal coefficient; e.g. Tmono_No 1
            ' with Hi at most 45 gives H = -1.8 - 1.5 = -3.3. G also subtracts H_CpiGpi.
            WelbeRa.S_CGpeak = WelbeRa.S_CpeGpe - WelbeRa.S_CpiGpi
            WelbeRa.H_CGpeak = WelbeRa.H_CpeGpe - WelbeRa.H_CpiGpi
            WelbeRa.G_CGpeak = WelbeRa.G_CpeGpe - WelbeRa.H_CpiGpi
        End If
        If WelbeRa.OptSelected_No = 1 Then
            '方向排風の場合
            If WelbeRa.RWpeakwflag = 0 Then
                ' In this option the zone factors are fixed constants, and RWpeakwflag only
                ' chooses whether S1/H1 take the larger magnitude 7.5.
                WelbeRa.SC_CGpeak = 3.5
                WelbeRa.S1_CGpeak = 3.5
                WelbeRa.HC_CGpeak = -3.5
                WelbeRa.H1_CGpeak = -3.5
            End If
            If WelbeRa.RWpeakwflag = 1 Then
                WelbeRa.SC_CGpeak = 3.5
                WelbeRa.S1_CGpeak = 7.5
                WelbeRa.HC_CGpeak = -3.5
                WelbeRa.H1_CGpeak = -7.5
            End If

        End If
        If WelbeRa.OptSelected_No = 2 Then
            '方向排風mansonryの場合
            WelbeRa.SC_CGpeak = 1.5
            WelbeRa.S1_CGpeak = 2.0
            WelbeRa.S2_CGpeak = 3.5
            WelbeRa.HC_CGpeak = -1.5
            WelbeRa.H1_CGpeak = -2.5
            WelbeRa.H2_CGpeak = -5.0

            'テキストの出力
            WelbeRa.SC_CGpeak_txt = Format(WelbeRa.SC_CGpeak, WelbeRa.Format1)
            WelbeRa.S1_CGpeak_txt = Format(WelbeRa.S1_CGpeak, WelbeRa.Format1)
            WelbeRa.S2_CGpeak_txt = Format(WelbeRa.S2_CGpeak, WelbeRa.Format1)
            WelbeRa.HC_CGpeak_txt = Format(WelbeRa.HC_CGpeak, WelbeRa.Format1)
            WelbeRa.H1_CGpeak_txt = Format(WelbeRa.H1_CGpeak, WelbeRa.Format1)
            WelbeRa.H2_CGpeak_txt = Format(WelbeRa.H2_CGpeak, WelbeRa.Format1)

            WelbeRa.S_CGpeak = WelbeRa.S_CpeGpe - WelbeRa.S_CpiGpi
            WelbeRa.H_CGpeak = WelbeRa.H_CpeGpe - WelbeRa.H_CpiGpi
            WelbeRa.G_CGpeak = WelbeRa.G_CpeGpe - WelbeRa.H_CpiGpi

        End If
        If WelbeRa.OptSelected_No = 3 Then

            '方向排風重金属吸音断熱の場合
            WelbeRa.S_CGpeak = WelbeRa.S_CpeGpe - WelbeRa.S_CpiGpi
            WelbeRa.H_CGpeak = WelbeRa.H_CpeGpe - WelbeRa.H_CpiGpi
            WelbeRa.G_CGpeak = WelbeRa.G_CpeGpe - WelbeRa.H_CpiGpi

        End If
        '正圧
        WelbeRa.S_P = WelbeRa.Q0 * WelbeRa.S_CGpeak
        '負圧
        WelbeRa.H_P = WelbeRa.Q0 * WelbeRa.H_CGpeak * (-1)
        '負圧
        WelbeRa.G_P = WelbeRa.Q0 * WelbeRa.G_CGpeak * (-1)
        '正圧の場合の風圧
        WelbeRa.SC_P = WelbeRa.Q0 * WelbeRa.SC_CGpeak
        WelbeRa.S1_P = WelbeRa.Q0 * WelbeRa.S1_CGpeak
        WelbeRa.S2_P = WelbeRa.Q0 * WelbeRa.S2_CGpeak
        ' Suction factors are negative, so multiplying by -1 gives a positive magnitude; e.g. Q0
        ' 820 with H1 -3.5 gives 2870.
        WelbeRa.HC_P = WelbeRa.Q0 * WelbeRa.HC_CGpeak * (-1)
        WelbeRa.H1_P = WelbeRa.Q0 * WelbeRa.H1_CGpeak * (-1)
        WelbeRa.H2_P = WelbeRa.Q0 * WelbeRa.H2_CGpeak * (-1)
        '正圧
        WelbeRa.S_P = Format(WelbeRa.S_P, WelbeRa.Format0)
        '負圧
        WelbeRa.H_P = Format(WelbeRa.H_P, WelbeRa.Format0)
        '負圧
        WelbeRa.G_P = Format(WelbeRa.G_P, WelbeRa.Format0)

        '正圧の場合の風圧
        WelbeRa.SC_P = Format(WelbeRa.SC_P, WelbeRa.Format0)
        ' Format returns a string shaped by the Format0 pattern, and it is stored back into the
        ' same field, so later readers see the formatted value rather than the raw product.
        WelbeRa.S1_P = Format(WelbeRa.S1_P, WelbeRa.Format0)
        WelbeRa.S2_P = Format(WelbeRa.S2_P, WelbeRa.Format0)
        WelbeRa.HC_P = Format(WelbeRa.HC_P, WelbeRa.Format0)
        WelbeRa.H1_P = Format(WelbeRa.H1_P, WelbeRa.Format0)
        WelbeRa.H2_P = Format(WelbeRa.H2_P, WelbeRa.Format0)

    End Sub
    Public Sub Get_Keisuu()
        ' A Sodo_No outside 0–3 matches no case and leaves Zb, Zg and Alpha at their previous
        ' values. Cases 2 and 3 set identical constants.
        Select Case WelbeRa.Sodo_No
            Case 0
                'はじめてのサイトの場合
                WelbeRa.Zb = 5.0
                WelbeRa.Zg = 250.0
                WelbeRa.Alpha = 0.1
            Case 1
                '次の条件にあてはまるサイト
                '//都市施設が密集 した中高層住宅地域（地階を除く階層数が１２以上の場合）
                '//都市施設が密集 した地域 （aを除く）
                WelbeRa.Zb = 5.0
                WelbeRa.Zg = 350.0
                WelbeRa.Alpha = 0.15
            Case 2
                '次の条件にあてはまるサイト
                '//都市施設が密集 した中高層住宅地域（地階を除く階層数が９～１１の 場合）
                WelbeRa.Zb = 5.0
                WelbeRa.Zg = 450.0
                WelbeRa.Alpha = 0.2
            Case 3
                '//都市施設が密集 した中高層住宅地域（地階を除く階層数が８以下の 場合）
                WelbeRa.Zb = 5.0
                WelbeRa.Zg = 450.0
                WelbeRa.Alpha = 0.2
        End Select
    End Sub

    Public Sub Get_Q()
        ' HZb is max(Hi, Zb), so low walls use Zb; e.g. Hi 3 is evaluated as 5.
        If WelbeRa.Hi < WelbeRa.Zb Then
            WelbeRa.HZb = WelbeRa.Zb
        Else
            WelbeRa.HZb = WelbeRa.Hi
        End If
        ' Example: Sodo_No 0, Hi 10 gives 1.7 × (10/250)^0.1 ≈ 1.232, then Q0 ≈ 0.911·Vel², about
        ' 820 for Vel 30.
        WelbeRa.er = (1.7 * (WelbeRa.HZb / WelbeRa.Zg) ^ WelbeRa.Alpha)

        '速度圧
        WelbeRa.Q0 = 0.6 * WelbeRa.er * WelbeRa.er * WelbeRa.Vel * WelbeRa.Vel
    End Sub
    Public Sub Get_Guu()

        ' Guu = 0.1 × min(Haba, 2·Hi); e.g. Haba 30 and Hi 10 give 2.0.
        If WelbeRa.Haba <= 2 * WelbeRa.Hi Then
            WelbeRa.Guu = WelbeRa.Haba * 0.1
        Else
            WelbeRa.Guu = 2 * WelbeRa.Hi * 0.1
        End If
        '方向排風masonry の軒高さと軒いきさきの小さい方を担取る
        If WelbeRa.OptSelected_No = 1 Then
            ' For OptSelected_No 1 the limit becomes Hi instead of 2·Hi and overwrites the value
            ' above, so the same inputs give 1.0. Guu2 is derived from Haba2 only in this option.
            If WelbeRa.Haba < WelbeRa.Hi Then
                WelbeRa.Guu = WelbeRa.Haba * 0.1
            Else
                WelbeRa.Guu = WelbeRa.Hi * 0.1
            End If
            If WelbeRa.Haba2 < WelbeRa.Hi Then
                WelbeRa.Guu2 = WelbeRa.Haba2 * 0.1
            Else
                WelbeRa.Guu2 = WelbeRa.Hi * 0.1
            End If
        End If
    End Sub

    Private Sub Get_S_CpeGpe()

        '地表面粗度区分とガストファクターの関係（短辺）
        If WelbeRa.Hi <= 5.0 Then
            ' Heights up to 5 skip the ratio, so Hi is never a divisor there. Above that, Cpe =
            ' (max(Zh,5)/Hi)^(2·Alpha); e.g. Zh 10, Hi 20, Alpha 0.15 gives 0.5^0.3 ≈ 0.81.
            WelbeRa.Cpe = 1.0
        Else
            If WelbeRa.Zh <= 5.0 Then
                WelbeRa.Cpe = (5.0 / WelbeRa.Hi) ^ (2.0 * WelbeRa.Alpha)
            Else
                WelbeRa.Cpe = (WelbeRa.Zh / WelbeRa.Hi) ^ (2.0 * WelbeRa.Alpha)

            End If
        End If
        ' Gpe falls linearly from its Zh≤5 value to its Zh≥40 value; e.g. Sodo_No 1 with Zh 12
        ' gives 2.6 − 0.5·7/35 = 2.5. Any other Sodo_No leaves Gpe unchanged.
        Select Case WelbeRa.Sodo_No
            Case 0
                If WelbeRa.Zh <= 5.0 Then
                    WelbeRa.Gpe = 2.2
                Else
                    If WelbeRa.Zh < 40.0 Then
                        WelbeRa.Gpe = 2.2 - 0.3 * (WelbeRa.Zh - 5.0) / 35.0
                    Else
                        WelbeRa.Gpe = 1.9
                    End If
                End If
            Case 1
                If WelbeRa.Zh <= 5.0 Then
                    WelbeRa.Gpe = 2.6
                Else
                    If WelbeRa.Zh < 40.0 Then
                        WelbeRa.Gpe = 2.6 - 0.5 * (WelbeRa.Zh - 5.0) / 35.0
                    Else
                        WelbeRa.Gpe = 2.1
                    End If
                End If
            Case 2, 3
                If WelbeRa.Zh <= 5.0 Then
                    WelbeRa.Gpe = 3.1
                Else
                    If WelbeRa.Zh < 40.0 Then
                        WelbeRa.Gpe = 3.1 - 0.8 * (WelbeRa.Zh - 5.0) / 35.0
                    Else
                        WelbeRa.Gpe = 2.3
                    End If
                End If
        End Select
        WelbeRa.S_CpeGpe = WelbeRa.Cpe * WelbeRa.Gpe

    End Sub
    Private Sub Get_H_G_CpeGpe()
        '高さ別閾値と風力係数の関係
        If WelbeRa.Hi <= 45.0 Then

            ' Both coefficients interpolate linearly between Hi 45 and 60; e.g. Hi 50 gives H −2.0
            ' and G ≈ −2.47.
            WelbeRa.H_CpeGpe = -1.8
            WelbeRa.G_CpeGpe = -2.2
        Else
            If WelbeRa.Hi < 60.0 Then
                WelbeRa.H_CpeGpe = -1.8 - 0.6 * (WelbeRa.Hi - 45.0) / 15.0
                WelbeRa.G_CpeGpe = -2.2 - 0.8 * (WelbeRa.Hi - 45.0) / 15.0
            Else
                WelbeRa.H_CpeGpe = -2.4
                WelbeRa.G_CpeGpe = -3.0
            End If
        End If

    End Sub
    Private Sub Get_CpiGpi()

        ' Only Tmono_No 0 and 1 are handled, and other values keep the previous internal
        ' coefficients. The caller uses H_CpiGpi for both the H and G zones.
        Select Case WelbeRa.Tmono_No
            Case 0
                '開放
                WelbeRa.S_CpiGpi = -0.5
                WelbeRa.H_CpiGpi = 0.0
            Case 1
                '閉鎖
                WelbeRa.S_CpiGpi = -1.2
                WelbeRa.H_CpiGpi = 1.5
        End Select
    End Sub

End Module
