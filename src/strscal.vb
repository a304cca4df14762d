''' <summary>
''' Computes deflection and bending-stress coefficients for a rectangular plate under uniform
''' pressure, with Young's modulus, thickness and load all taken as 1. It sums a sine series over
''' odd harmonics, and builds stiffener-thickness and load-sharing calculations on top of it. Solve
''' sets the unit constants and the evaluation point, then Oksuba sums the terms. For each harmonic,
''' Pmchsh must run before Subjyo, which gets the boundary coefficients, using Okmat for the 4×4
''' case. Routines share module fields and read and write WelbeRa form properties directly, with
''' results passing through dataa into Disp_Alpha and Str_Beta. Multi_Buntan_P rescales the form's
''' Size_A/Size_B to one panel, calls Solve, then restores them.
''' </summary>
Module strscal
    ''   静的な等分布荷重の場合の応力を計算するサブルーチン
    ''     (ヤング率，板厚，単位面積中の荷重をそれぞれ１にした場合の計算)
    Dim dataa(4) As Double
    ''' <summary>
    ''' isn picks both the evaluation point in Solve and the boundary case in Subjyo; Err_Flag is
    ''' set to 1 by Pmchsh or Okmat and cleared before each harmonic in Oksuba.
    ''' </summary>
    Dim isn, Err_Flag As Short

    Dim thick, yng_ee, Wind_P, d_mage, ram As Double   'Wind_P:単位面積当たりの最大荷重
    ''' <summary>
    ''' Per-harmonic state written by Pmchsh and Subjyo and read by Oksuba: sm is the harmonic
    ''' number m, pm = Pai·m/Size_A, u = pm·y, alm = pm·Size_B/2, pm5 = (Pai·m)^5, f1 the load term.
    ''' </summary>
    Dim Xx, Yy, pm2, pm, pm3, u, pm5, alm, f1, sm, f2 As Double               ''サブルーチンOksuba用
    ''' <summary>
    ''' Valid only after Pmchsh ran without setting Err_Flag; otherwise they hold the previous
    ''' harmonic's values.
    ''' </summary>
    Dim Sa, ca, cu, su, ds, ta, ct, dc As Double   'SINH,COSH,TANH,1/TANH,SIN,COS
    Dim edge_a As Double
    Dim edge_b As Double
    Sub Solve(ByRef S_N As Short)  '計算サブルーチン
        isn = S_N
        yng_ee = 1
        thick = 1
        Wind_P = 1
        ' Flexural rigidity E·t³/(12(1−Po²)); with E = t = 1 and Po = 0.3 it is 1/10.92 ≈ 0.0916,
        ' and Oksuba divides the deflection sum by it.
        d_mage = yng_ee * thick * thick * thick / (12 * (1 - (My.Forms.WelbeRa.Po * My.Forms.WelbeRa.Po)))
        ' ram = 0 makes l = 0 in Subjyo, so every l term there vanishes for calls coming through
        ' Solve.
        ram = 0
        If My.Forms.WelbeRa.Cal_No = 1 Then
        Else
            If My.Forms.WelbeRa.Cal_No = 1 Then
                My.Forms.WelbeRa.Size_A = 1
                My.Forms.WelbeRa.Size_B = 1
            End If
        End If

        ' isn = 0 samples the point (Size_A/2, 0); any other value samples y = Size_B/2, where u
        ' in Pmchsh equals alm.
        If isn = 0 Then
            Xx = (My.Forms.WelbeRa.Size_A) / 2      'Ｘ再計算
            Yy = 0
        Else
            Xx = (My.Forms.WelbeRa.Size_A) / 2      'Ｘ再計算
            Yy = (My.Forms.WelbeRa.Size_B) / 2
        End If
        Call Oksuba(Xx, Yy)

        ' dataa(1) is the deflection coefficient and dataa(2) the larger signed stress coefficient
        ' from Oksuba.
        My.Forms.WelbeRa.Disp_Alpha = dataa(1)
        My.Forms.WelbeRa.Str_Beta = dataa(2)
        Dim C_I As Single
        Dim k1, k2, k3, k4 As Double
        C_I = My.Forms.WelbeRa.Size_B / My.Forms.WelbeRa.Size_A
        k1 = 2.5737
        k2 = -1.925
        k3 = 1.0531
        k4 = -0.0175
        ' Only for Siji_No = 1 and short ratios the stress is replaced by a cubic fit times
        ' Size_A²; e.g. C_I = 0.3 gives 0.0695 − 0.1733 + 0.3159 − 0.0175 ≈ 0.1947·Size_A².
        If My.Forms.WelbeRa.Siji_No = 1 Then
            If C_I < 0.43 Then
                My.Forms.WelbeRa.Str_Beta = ((((((k1 * (C_I ^ 3) + (k2 * (C_I ^ 2))) + (k3 * C_I)) + k4) _
                            * My.Forms.WelbeRa.Size_A) * My.Forms.WelbeRa.Size_A))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sums deflection s, x-curvature ss and y-curvature ssss over harmonics m = 1, 3, …, 51,
    ''' stopping early on convergence, divergence or overflow risk, then scales them into dataa.
    ''' </summary>
    Sub Oksuba(ByRef X As Double, ByRef y As Double)

        Dim d1, e, ge, d11, d22 As Double
        ge = System.Math.Exp(1)
        d1 = 0.00001  ''収束判定値
        d11 = 1.0E-100
        d22 = (My.Forms.WelbeRa.Size_A * My.Forms.WelbeRa.Size_A * My.Forms.WelbeRa.Size_A * My.Forms.WelbeRa.Size_A)
        e = thick * thick
        Dim s, ss, ssss As Double
        Dim am, bm, cm, dm, am2, bm2, cm2, dm2 As Double
        Dim exp_p, exp_m As Double
        Dim w_p, w_m, w2, dw_p, dw_m, dw2 As Double
        Dim dest As Double
        Dim ss_prev, ssss_prev, rel_ss, rel_ssss As Double
        Dim k As Short
        Dim k_1 As Short
        Dim loop_end As Short
        s = 0
        ss = 0
        ssss = 0
        loop_end = 7

        ' Even harmonics are skipped, so at most 26 terms are added.
        For k = 1 To 51 Step 2
            sm = k
            Err_Flag = 0
            Call Pmchsh(X, y)
            ' Leaving here keeps the partial sums from earlier harmonics as the result.
            If Err_Flag <> 0 Then Exit For

            Call Subjyo(y, am, bm, cm, dm, am2, bm2, cm2, dm2)
            ' w_p + w_m expands to am·cosh u + bm·u·sinh u + cm·sinh u + dm·u·cosh u; the e^u and
            ' e^−u halves are kept apart for the branch below.
            exp_p = (ge ^ u) / 2
            exp_m = (ge ^ (-u)) / 2
            w_p = ((am + cm + (dm + bm) * u) * exp_p)
            w_m = ((am - cm + (dm - bm) * u) * exp_m)
            w2 = ((am2 + cm2 + (dm2 + bm2) * u) * exp_p)
            w2 = w2 + ((am2 - cm2 + (dm2 - bm2) * u) * exp_m)
            ' dw_p + dw_m is the second derivative of that expression with respect to u (pm·y
            ' equals u), so multiplying by pm² gives the y-direction curvature.
            dw_p = ((am + cm + 2 * (bm + dm) + (dm + bm) * pm * y) * exp_p)
            dw_m = ((am - cm + 2 * (bm - dm) + (dm - bm) * pm * y) * exp_m)
            dw2 = ((am2 + cm2 + 2 * (bm2 + dm2) + (dm2 + bm2) * pm * y) * exp_p)
            dw2 = dw2 + ((am2 - cm2 + 2 * (bm2 - dm2) + (dm2 - bm2) * pm * y) * exp_m)

            ' When the coefficients of the growing e^u part are below 1e-100, only the decaying
            ' half is added.
            If System.Math.Abs(am + cm) < d11 And System.Math.Abs(bm + dm) < d11 Then
                ' Each sum is weighted by sin(pm·X)/pm5; ss carries −pm² because the second
                ' x-derivative of sin(pm·x) is −pm²·sin(pm·x).
                s = s + (f1 + w_m) / pm5 * ds
                ss = ss - (f1 + w_m) * pm2 / pm5 * ds
                ssss = ssss + dw_m * pm2 / pm5 * ds
            Else
                dest = f1 + w_p + w_m
                s = s + (dest / pm5) * ds
                ss = ss - (dest * pm2 / pm5) * ds
                ssss = ssss + ((dw_p + dw_m) * pm2 / pm5) * ds
            End If
            ' Convergence is tested only from k = 9 on, comparing against the sums stored at the
            ' last update.
            k_1 = 0
            If k > loop_end Then
                If ss_prev = 0 Then
                    rel_ss = 0
                Else
                    rel_ss = System.Math.Abs((ss - ss_prev) / ss_prev)
                End If
                If ssss_prev = 0 Then
                    rel_ssss = 0
                Else
                    rel_ssss = System.Math.Abs((ssss - ssss_prev) / ssss_prev)
                End If
                k_1 = 0
                ' k_1 = 1 when both previous sums are near zero or unchanged, which freezes
                ' ss_prev and ssss_prev for the next comparison.
                If (System.Math.Abs(ss_prev) < 1.0E-20 Or rel_ss < 1.0E-20) Then
                    If (System.Math.Abs(ssss_prev) < 1.0E-20 Or rel_ssss < 1.0E-20) Then
                        k_1 = 1
                    ElseIf (System.Math.Abs(rel_ssss) < d1 Or System.Math.Abs(rel_ssss) > 1) Then
                        Exit For
                    End If
                ElseIf (System.Math.Abs(ssss_prev) < 1.0E-20 Or rel_ssss < 1.0E-20) Then
                    If (System.Math.Abs(rel_ss) < d1 Or System.Math.Abs(rel_ss) > 1) Then Exit For
                ElseIf (rel_ss < 1.0E-20 And rel_ssss < 1.0E-20) Then
                    Exit For
                End If
                ' Stops when either sum changes by more than 100 % or both change by under d1;
                ' e.g. ss_prev = 2.0 and ss = 2.00001 give rel_ss = 5e-6 < 1e-5.
                If (rel_ss > 1 Or rel_ssss > 1) Then Exit For
                If (System.Math.Abs(rel_ss) < d1 And System.Math.Abs(rel_ssss) < d1) Then Exit For
            End If
            If k_1 = 0 Then
                ss_prev = ss
                ssss_prev = ssss
            End If
        Next k
        ' d22 = Size_A⁴ restores the length scale left out of pm5; the stresses use 6/t², with ss
        ' and ssss mixed through Po.
        dataa(1) = d22 * s / d_mage
        dataa(3) = -6 * d22 * (ss + My.Forms.WelbeRa.Po * ssss) / e
        dataa(4) = -6 * d22 * (ssss + My.Forms.WelbeRa.Po * ss) / e
        dataa(2) = dataa(3)
        ' Signed maximum, not by magnitude: dataa(3) = −0.2 and dataa(4) = 0.1 give 0.1.
        If dataa(2) < dataa(4) Then dataa(2) = dataa(4)
    End Sub
    ''' <summary>
    ''' Pmchsh keeps arguments at or below 350 in magnitude, so Math.Exp stays within Double range
    ''' in these three functions.
    ''' </summary>
    Function Cosh(ByRef X As Double) As Double
        Cosh = (Math.Exp(X) + Math.Exp(-X)) / 2
    End Function
    Function Sinh(ByRef X As Double) As Double
        Sinh = (Math.Exp(X) - Math.Exp(-X)) / 2
    End Function
    Function Tanh(ByRef X As Double) As Double
        Tanh = (-2 * Math.Exp(-X)) / (Math.Exp(X) + Math.Exp(-X)) + 1
    End Function

    ''' <summary>
    ''' Fills am, bm, cm, dm for the current harmonic from the hyperbolic values Pmchsh left in the
    ''' module fields; the *2 outputs are always zeroed.
    ''' </summary>
    Sub Subjyo(ByRef y As Double, ByRef am As Double, ByRef bm As Double, ByRef cm As Double, ByRef dm As Double, ByRef am2 As Double, ByRef bm2 As Double, ByRef cm2 As Double, ByRef dm2 As Double)
        'サブルーチンOkmatを使い各系式の係数を求める
        Dim a(4, 5) As Double
        Dim i, j, k, l As Double
        Dim k_1, l_1 As Short
        For k_1 = 1 To 4
            For l_1 = 1 To 5
                a(k_1, l_1) = 0
            Next l_1
        Next k_1
        cm = 0
        dm = 0
        am2 = 0
        bm2 = 0
        cm2 = 0
        dm2 = 0
        i = 1 - My.Forms.WelbeRa.Po
        j = 1 + My.Forms.WelbeRa.Po
        k = 2 - My.Forms.WelbeRa.Po
        f2 = 0
        l = ram * My.Forms.WelbeRa.Pai * sm
        f1 = 4 * Wind_P
        ' An isn outside 0–2 leaves am and bm at whatever the caller passed, with cm and dm zero.
        Select Case isn
            Case 0
                ' Closed form for case 0; cm and dm stay zero.
                am = -f1 * (alm * ta + 2) / (2 * ca)
                bm = f1 / (2 * ca)
            Case Is = 1

                ''''単純支持四辺固定
                a(1, 1) = 1
                a(2, 1) = 1
                a(3, 1) = i
                a(4, 1) = -i * ta - l

                a(1, 2) = alm * ta
                a(2, 2) = 2 + alm * ta
                a(3, 2) = 2 + i * alm * ta
                a(4, 2) = j * ta - i * alm - l * alm * ta

                a(1, 3) = -ta
                a(2, 3) = -ta
                a(3, 3) = i * ta
                a(4, 3) = -i - l * ta

                a(1, 4) = -alm
                a(2, 4) = -2 * ta - alm
                a(3, 4) = 2 * ta + i * alm
                a(4, 4) = j - i * alm * ta - l * alm

                a(1, 5) = -f1 / ca
                a(2, 5) = 0
                a(3, 5) = My.Forms.WelbeRa.Po * f1 / ca
                a(4, 5) = l * f1 / ca

                'すでに計算対象の連立線形代数方程式が求められている
                Call Okmat(a, 4)  ''未知数を求めるサブルーチンを呼ぶ
                ' Okmat has replaced column 5 with the solution, even though the rows may have
                ' been swapped.
                am = a(1, 5)
                bm = a(2, 5)
                cm = a(3, 5)
                dm = a(4, 5)

            Case Is = 2
                Dim l1, l2, l3 As Double
                ' Closed form for case 2 with cm = dm = 0; l2 is the common divisor.
                l1 = My.Forms.WelbeRa.Po * j * Sa - My.Forms.WelbeRa.Po * i * alm * ca - l * (2 * ca + alm * Sa)
                l2 = (3 + My.Forms.WelbeRa.Po) * i * Sa * ca - i * i * alm + 2 * l * ca * ca
                l3 = (My.Forms.WelbeRa.Po * i * Sa + l * ca)
                am = (f1 * l1 / l2)
                bm = (f1 * l3 / l2)
        End Select
    End Sub
    ''' <summary>
    ''' Solves an ll×ll system stored with its right-hand side in column ll+1, retrying after row
    ''' swaps when a pivot vanishes.
    ''' </summary>
    Sub Okmat(ByRef G(,) As Double, ByRef ll As Short)   'connect subjyou
        ''' 連立線形代数方程式の解を求めるサブルーチン　解はG(j, ll+1)に返す
        Dim d(4, 5) As Double
        Dim dd As Double
        Dim k, ii, jjj As Short
        Dim i, j As Short
        Dim n_try As Short

        n_try = 0
        i = 0
        While (True)
            ''''' ここから配列追加（Addtion）関数
            For j = 1 To ll                                     '１＜＝ ｊ <= ll
                For k = 1 To (ll + 1)                               '１＜＝ ｋ <= ll+1
                    d(j, k) = G(j, k)
                Next k
            Next j

            ''''' ここから配列変更(Convert)関数
            For j = 1 To (ll - 1)                             '１＜＝ ｊ <= ll - 1
                For jjj = j + 1 To ll                              ' ｊ+1 <= ｊｊｊ <= ll
                    For k = j + 1 To ll + 1                           ' ｊ+1 <= ｋ <= ll+1
                        d(jjj, k) = d(j, j) * d(jjj, k) - d(jjj, j) * d(j, k)
                    Next k
                Next jjj
            Next j

            ''''' ここから配列削除（Del）関数
            For j = ll To 1 Step -1                          ' ll >= ｊ >= 1
                If (System.Math.Abs(d(j, j)) - 1.0E-100 <= 0) Then GoTo 140
                d(j, ll + 1) = d(j, ll + 1) / d(j, j)
                If Not (j = 1) Then
                    For ii = 1 To (j - 1)                               '１＜＝ ｉｉ <= ｊ - 1
                        d(ii, ll + 1) = d(ii, ll + 1) - d(j, ll + 1) * d(ii, j)
                    Next ii
                End If
            Next j
            For j = 1 To ll                                     '１＜＝ ｊ <= ll
                G(j, ll + 1) = d(j, ll + 1)
            Next j
            Exit Sub
140:        ''''''------- 特異なので、行を入れ替える
            ' For ll = 4 the swapped pair starts at rows 1, 2, 3, 1, 2, 3…, with up to 11 swaps
            ' before giving up; the swaps reorder the caller's rows, not the unknowns.
            n_try = n_try + 1
            If (n_try < ll * (ll - 1)) Then
                i = (n_try - ((n_try - 1) \ (ll - 1)) * (ll - 1))
                '''入れ替え
                For j = 1 To (ll + 1)                               '１＜＝ ｊ <= ll+1
                    dd = G(i, j)
                    G(i, j) = G(i + 1, j)
                    G(i + 1, j) = dd
                Next j
            Else
                Exit While
            End If
        End While
        ' On failure G(·, ll+1) still holds the (swapped) right-hand side.
        Err_Flag = 1        ''特異で解けない
    End Sub


    Sub Pmchsh(ByRef X As Double, ByRef y As Double)
        ' Size_A enters pm and alm here, while pm5 omits it because Oksuba applies Size_A⁴
        ' afterwards.
        pm = My.Forms.WelbeRa.Pai * sm / My.Forms.WelbeRa.Size_A
        u = pm * y
        Dim m As Double
        m = pm * X
        alm = pm * My.Forms.WelbeRa.Size_B / 2
        pm2 = pm * pm
        pm3 = pm2 * pm
        pm5 = (My.Forms.WelbeRa.Pai * sm) ^ 5

        '"sm値チェック（Overflow check)"
        If System.Math.Abs(u) > 350 Or System.Math.Abs(alm) > 350 Then
            Err_Flag = 1
        Else
            '"三角関数（Trigonometric Function)"
            ca = Cosh(alm)
            cu = Cosh(u)
            Sa = Sinh(alm)
            su = Sinh(u)
            ta = Sa / ca
            ct = ca / Sa
            ds = Math.Sin(m)
            dc = Math.Cos(m)
        End If
    End Sub
    ''' <summary>
    ''' Stiffener result written to the form's STFN_W_temp; a zero Rib_T returns 0 before any
    ''' division by it.
    ''' </summary>
    Public Sub Stiff_Cal(ByRef Siji_Flag As Short, ByRef In_P As Single, ByRef Rib_T As Single)
        Dim No_1, No_2 As Single
        '-----------------------
        '　補剛材必要板厚計算
        '　　各々の板を各々計算する
        '-----------------------
        If Rib_T = 0 Then
            My.Forms.WelbeRa.STFN_W_temp = 0
            Exit Sub
        End If
        No_1 = My.Forms.WelbeRa.Size_A * 100
        No_2 = My.Forms.WelbeRa.Size_B * 100
        ' The simply supported case divides by half the fixed-edge divisor, so its result is √2
        ' times larger. For fixed edges, a = b = 1, In_P = 10000 and Rib_T = 1:
        ' √(20000·100/14400) ≈ 11.79, which the final ×10 makes 117.9.
        Select Case Siji_Flag
            Case Is = 0 '周辺固定
                ' In this branch 3·No_2² − No_1² ≥ 2·No_1², so the square-root argument stays
                ' non-negative for non-negative In_P/Rib_T.
                If (My.Forms.WelbeRa.Size_B >= My.Forms.WelbeRa.Size_A) Then
                    My.Forms.WelbeRa.STFN_W_temp = Math.Sqrt((In_P / 10000 * (3 * No_2 * No_2 - No_1 * No_1) * (No_1) / 14400 / Rib_T))
                Else
                    My.Forms.WelbeRa.STFN_W_temp = Math.Sqrt((In_P / 10000 * No_2 * No_2 * No_2 / 7200 / Rib_T))
                End If
            Case Is = 1 '単純支持
                If (My.Forms.WelbeRa.Size_B >= My.Forms.WelbeRa.Size_A) Then
                    My.Forms.WelbeRa.STFN_W_temp = Math.Sqrt(In_P / 10000 * (3 * No_2 * No_2 - No_1 * No_1) * (No_1) / 7200 / Rib_T)
                Else
                    My.Forms.WelbeRa.STFN_W_temp = Math.Sqrt(In_P / 10000 * No_2 * No_2 * No_2 / 3600 / Rib_T)
                End If
        End Select
        My.Forms.WelbeRa.STFN_W_temp = My.Forms.WelbeRa.STFN_W_temp * 10

    End Sub
    ''' <summary>
    ''' Same formulas as Stiff_Cal, but the result goes to STFN_WW and the form's STFN_W_temp is
    ''' left unchanged.
    ''' </summary>
    Public Sub copy_Stiff_Cal(ByRef Siji_Flag As Short, ByRef In_P As Single, ByRef Rib_T As Single, ByRef STFN_WW As Single)
        Dim No_1, No_2 As Single
        '-----------------------
        '　補剛材必要板厚計算（結果を引数に返す）
        '-----------------------
        If Rib_T = 0 Then
            STFN_WW = 0
            Exit Sub
        End If
        No_1 = My.Forms.WelbeRa.Size_A * 100
        No_2 = My.Forms.WelbeRa.Size_B * 100
        Select Case Siji_Flag
            Case Is = 0 '周辺固定
                If (My.Forms.WelbeRa.Size_B >= My.Forms.WelbeRa.Size_A) Then
                    STFN_WW = Math.Sqrt((In_P / 10000 * (3 * No_2 * No_2 - No_1 * No_1) * (No_1) / 14400 / Rib_T))
                Else
                    STFN_WW = Math.Sqrt((In_P / 10000 * No_2 * No_2 * No_2 / 7200 / Rib_T))
                End If
            Case Is = 1 '単純支持
                If (My.Forms.WelbeRa.Size_B >= My.Forms.WelbeRa.Size_A) Then
                    STFN_WW = Math.Sqrt(In_P / 10000 * (3 * No_2 * No_2 - No_1 * No_1) * (No_1) / 7200 / Rib_T)
                Else
                    STFN_WW = Math.Sqrt(In_P / 10000 * No_2 * No_2 * No_2 / 3600 / Rib_T)
                End If
        End Select
        STFN_WW = STFN_WW * 10

    End Sub
    '------------------------------------------------------------------------
    '複合板の分割受圧
    'keyword: 複合板,分割受圧,設計条件①　微小たわみ
    '------------------------------------------------------------------------
    '   引数   I/O   内容
    '   --------------------------------------------------------------------
    ' i   I    行番号
    ' k   I    列番号
    ' P_1   O    PL:比例部	　
    ' P_2   O    PR:比例部	　
    '   --------------------------------------------------------------------
    Public Sub Multi_Buntan_P(ByRef i As Short, ByRef k As Short, ByRef P_1 As Single, ByRef P_2 As Single)
        ' Reference L.R.Calcuation Fig.7,Table-18
        Dim ITA_r, ALPHA_r, Size_a, Size_b, Ita_S, Ita3_s, Ita_L, Ita3_L, K_air, K_ita As Single
        Dim S_11, s_22, S_d, S_bAPRA, b_1 As Single


        ' Solve overwrites these four form values, so they are saved here and restored at
        ' RestoreSize on every path.
        ITA_r = My.Forms.WelbeRa.Str_Beta
        ALPHA_r = My.Forms.WelbeRa.Disp_Alpha
        Size_a = My.Forms.WelbeRa.Size_A
        Size_b = My.Forms.WelbeRa.Size_B
        ' Thicknesses go from /1000 and are cubed, because plate stiffness scales with t³.
        Ita_S = My.Forms.WelbeRa.Awase_Ita(0) / 1000
        Ita3_s = Ita_S * Ita_S * Ita_S '小さい板の慣性能率
        Ita_L = My.Forms.WelbeRa.Awase_Ita(1) / 1000
        Ita3_L = Ita_L * Ita_L * Ita_L '大きい板の慣性能率
        K_ita = My.Forms.WelbeRa.K_G_Air(i, k) / 1000
        K_air = K_ita / 100000  '接合面積
        ' Normalises the panel so Size_A = 1 and Size_B = long/short ≥ 1; e.g. 600×900 gives S_d =
        ' 0.6 and Size_B = 1.5. With C_I ≥ 1, Solve never applies its cubic override here.
        If My.Forms.WelbeRa.K_G_Size(i, k, 0) < My.Forms.WelbeRa.K_G_Size(i, k, 1) Then
            S_d = My.Forms.WelbeRa.K_G_Size(i, k, 0) / 1000
            My.Forms.WelbeRa.Size_A = 1
            My.Forms.WelbeRa.Size_B = My.Forms.WelbeRa.K_G_Size(i, k, 1) / My.Forms.WelbeRa.K_G_Size(i, k, 0)
        Else
            S_d = My.Forms.WelbeRa.K_G_Size(i, k, 1) / 1000
            My.Forms.WelbeRa.Size_A = 1
            My.Forms.WelbeRa.Size_B = My.Forms.WelbeRa.K_G_Size(i, k, 0) / My.Forms.WelbeRa.K_G_Size(i, k, 1)
        End If
        If My.Forms.WelbeRa.Siji_No = 3 And My.Forms.WelbeRa.Planar_Area = 1 Then '注意　「 A/B」と均等に累乗根
            S_d = Math.Sqrt(0.5 / My.Forms.WelbeRa.Size_B)
        End If
        ' Solve(0) reads the Size_A/Size_B just set and leaves the panel's deflection coefficient
        ' in Disp_Alpha.
        Call Solve(0)
        S_bAPRA = 4 * My.Forms.WelbeRa.Disp_Alpha * S_d * S_d * S_d * S_d
        If S_bAPRA = 0 Then
            P_1 = 0
            P_2 = 0
            GoTo RestoreSize
        End If
        ' Each plate's stiffness is Pai²·E·t³ over the common S_bAPRA, so the two differ only
        ' through thickness cubed.
        S_11 = My.Forms.WelbeRa.Pai * My.Forms.WelbeRa.Pai * My.Forms.WelbeRa.Yng_E * Ita3_s / S_bAPRA
        s_22 = My.Forms.WelbeRa.Pai * My.Forms.WelbeRa.Pai * My.Forms.WelbeRa.Yng_E * Ita3_L / S_bAPRA
        ' Zero stiffness or divisor yields P_1 = P_2 = 0 rather than dividing by zero.
        If (S_11 * s_22) = 0 Then
            P_1 = 0
            P_2 = 0
            GoTo RestoreSize
        End If
        b_1 = K_air + 1 / S_11 + 1 / s_22
        If b_1 = 0 Then
            P_1 = 0
            P_2 = 0
            GoTo RestoreSize
        End If
        ' P_1 + P_2 = 1 whenever reached; e.g. K_air = 0, S_11 = 1, s_22 = 3 give b_1 = 4/3, P_1 =
        ' 0.25, P_2 = 0.75.
        P_1 = (K_air + 1 / s_22) / b_1
        P_2 = 1 / S_11 / b_1
RestoreSize:
        '  三角形などのSizeA/Bは、Solve前のSizeA/Bに戻す
        My.Forms.WelbeRa.Str_Beta = ITA_r
        My.Forms.WelbeRa.Disp_Alpha = ALPHA_r
        My.Forms.WelbeRa.Size_A = Size_a
        My.Forms.WelbeRa.Size_B = Size_b
    End Sub

End Module
