''' <summary>
''' Works out glass thicknesses for one panel and index. ItaAtu_Cal sets the sizes, builds the KaJyu
''' rows through P_Case_Set and copies pane data into working arrays. Then, by Cal_No, it searches
''' candidate nominal thicknesses for the first one whose allowable value reaches each case's KaJyu,
''' evaluates Mitsuke_A per case, or checks the stored thicknesses in ShiYou_KaHi_Cal. For every
''' case, strscal_solve_select runs strscal.Solve first, and Cal_Select then chooses between Kyoyo_P
''' and an allowable value built from Per_Stress. Bonded panes are packed into slots, inline in the
''' search or through A_G_no_T_set, and mixed panes are split by Multi_Buntan_P factors. Inputs and
''' results live in WelbeRa; the private arrays here only carry intermediate thicknesses, stresses
''' and shares between the steps of one call.
''' </summary>
Module Wcal_sub

    ''' <summary>
    ''' P_S_m1 to P_S_m4 hold the four Per_Stress(0, 1) lookups made for one bonded pane pair in
    ''' ShiYou_KaHi_Cal; only their minimum is kept, in P_S_m.
    ''' </summary>
    Private P_S_m1 As Single
    Private P_S_m2 As Single
    Private P_S_m3 As Single
    Private P_S_m4 As Single
    ''' <summary>
    ''' G_T holds slot thicknesses as stored values divided by 1000. Each branch reloads it before
    ''' use, and the displacement is computed from whatever it holds when the thickness search
    ''' stops.
    ''' </summary>
    Private G_T(2) As Single
    ''' <summary>
    ''' Allowable values per slot: single and paired glass use only K_P(0), while the share-based
    ''' mixed case fills both entries and takes the lower.
    ''' </summary>
    Private K_P(2) As Single
    ''' <summary>
    ''' Each slot's portion of KaJyu, computed as KaJyu / Hosei1 * P_B(j), which drives the per-slot
    ''' displacement.
    ''' </summary>
    Private P_P(1) As Single
    ''' <summary>
    ''' Per_Stress(0, 1) per slot; ShiYou_KaHi_Cal fills it once per call and reuses it for every
    ''' load case.
    ''' </summary>
    Private P_S(2) As Single
    ''' <summary>
    ''' The two factors passed to Multi_Buntan_P; afterwards each one divides its slot's allowable
    ''' value and multiplies its slot's portion of KaJyu.
    ''' </summary>
    Private P_B(1) As Single
    ''' <summary>
    ''' P_S_m and P_S_sd_m are indexed by pane, not slot. For a bonded pair only the first pane's
    ''' index is written, and the compaction loop in ShiYou_KaHi_Cal reads that one.
    ''' </summary>
    Private P_S_m(5) As Single
    Private P_S_sd_m(5, 1, 1) As Single
    ''' <summary>
    ''' Scratch copies of Per_Stress(0, 0) and Per_Stress(0, 1) for the four pair lookups; only row
    ''' 0 is written.
    ''' </summary>
    Private P_S_sd_m1(1, 1) As Single
    Private P_S_sd_m2(1, 1) As Single
    Private P_S_sd_m3(1, 1) As Single
    Private P_S_sd_m4(1, 1) As Single

    ''' <summary>
    ''' Entry point for panel ni and index nk. The repeat index k comes from WelbeRa.kaisuu_No, and
    ''' most result arrays written below are keyed by i, k and n, so calls for other panels land in
    ''' other entries.
    ''' </summary>
    Public Sub ItaAtu_Cal(ByVal ni, ByVal nk)

        Dim i, j, L As Short
        Dim k As Integer
        Dim L_Zero As Integer
        Dim L_Max As Short
        Dim m As Short
        Dim T_Ratio As Single, KY_P1 As Single, T_Temp As Single
        Dim n As Integer
        Dim Ps_Sel As Short
        Dim Z_flag As Short
        Dim jj, kk As Short
        Dim H_G As Single
        Dim tmc As Single

        i = ni
        k = WelbeRa.kaisuu_No
        n = nk

        ' ItaAtu is cleared for all six case rows, so a case whose search finds no passing
        ' thickness reports 0 rather than a value left by an earlier panel.
        For jj = 0 To 5
            For kk = 0 To 1
                WelbeRa.ItaAtu(jj, kk) = 0
            Next kk
        Next jj

        ' Z_flag is the highest load-case index looped over below: 2 gives three cases and 5 gives
        ' six. When OptSelected_No is 3 and no override applies, it stays at its initial 0, which
        ' gives one case.
        If (WelbeRa.OptSelected_No = 0) Then
            Z_flag = 2
        ElseIf (WelbeRa.OptSelected_No = 1 Or WelbeRa.OptSelected_No = 2) Then
            Z_flag = 5
        ElseIf (WelbeRa.OptSelected_No = 3) Then
        End If

        ' The wind-load flag and then title_radio_Flag override the option choice in that order,
        ' so title_radio_Flag = 1 always ends with a single case.
        If WelbeRa.Wind_load_set_Flag = True Then
            If WelbeRa.Siji_No = 7 Then
                Z_flag = 1
            Else
                Z_flag = 0
            End If
        End If

        If WelbeRa.title_radio_Flag = 1 Then
            Z_flag = 0
        End If

        ' Stored sizes are divided by 1000, and the third entry is divided by 1000 twice. Siji_No
        ' 7 swaps which stored size becomes A and which becomes B, and any other unlisted Siji_No
        ' keeps the previous call's values. This step must come before P_Case_Set, which reads
        ' Mituke_A.
        Select Case WelbeRa.Siji_No
            Case 0
                WelbeRa.Size_A = WelbeRa.K_G_Size(i, n, 0) / 1000
                WelbeRa.Size_B = WelbeRa.K_G_Size(i, n, 1) / 1000
                WelbeRa.Mituke_A = WelbeRa.K_G_Size(i, n, 2) / 1000 / 1000
            Case 1
                WelbeRa.Size_A = WelbeRa.K_G_Size(i, n, 0) / 1000
                WelbeRa.Size_B = WelbeRa.K_G_Size(i, n, 1) / 1000
                WelbeRa.Mituke_A = WelbeRa.K_G_Size(i, n, 2) / 1000 / 1000
            Case 2
                WelbeRa.Size_A = WelbeRa.K_G_Size(i, n, 0) / 1000
                WelbeRa.Size_B = WelbeRa.K_G_Size(i, n, 1) / 1000
                WelbeRa.Mituke_A = WelbeRa.K_G_Size(i, n, 2) / 1000 / 1000
            Case 6
                WelbeRa.Size_A = WelbeRa.K_G_Size(i, n, 0) / 1000
                WelbeRa.Size_B = WelbeRa.K_G_Size(i, n, 1) / 1000
                WelbeRa.Mituke_A = WelbeRa.K_G_Size(i, n, 2) / 1000 / 1000
            Case 7
                WelbeRa.Size_B = WelbeRa.K_G_Size(i, n, 0) / 1000
                WelbeRa.Size_A = WelbeRa.K_G_Size(i, n, 1) / 1000
                WelbeRa.Mituke_A = WelbeRa.K_G_Size(i, n, 2) / 1000 / 1000
        End Select

        ' KaJyu is only rebuilt when title_radio_Flag is 0; otherwise it keeps what was set before
        ' this call.
        If (WelbeRa.title_radio_Flag = 0) Then
            P_Case_Set(i, k)
        End If

        ' KaJyu rows 0, 1, 3 and 4 and the kc_temp last set by P_Case_Set are copied into the
        ' per-index display values for n.
        If (WelbeRa.OptSelected_No = 1) Then '偏平ガラス
            WelbeRa.calcnum_glass = n

            WelbeRa.pC_P(n) = Format(WelbeRa.KaJyu(0, 0), WelbeRa.Format0)
            WelbeRa.p1_P(n) = Format(WelbeRa.KaJyu(1, 0), WelbeRa.Format0)
            WelbeRa.nC_P(n) = Format(WelbeRa.KaJyu(3, 0), WelbeRa.Format0)
            WelbeRa.n1_P(n) = Format(WelbeRa.KaJyu(4, 0), WelbeRa.Format0)

            WelbeRa.kc(n) = WelbeRa.kc_temp

            WelbeRa.pGpeak_txt(n) = Format(WelbeRa.S1_CGpeak * WelbeRa.kc(n), WelbeRa.Format1)
        End If


        '======================== 固有No  =========================================

        WelbeRa.G_kousei_No = WelbeRa.K_G_kousei(i, n)
        ' The bound is inclusive, so Num_glass is the last pane index rather than the pane count.
        ' L_Zero ends as the last pane whose stored thickness is 0, or 0 if there is none, and it
        ' picks which glass row bounds the thickness search.
        For j = 0 To WelbeRa.Num_glass(i, n)
            WelbeRa.G_No(j) = WelbeRa.K_G_No(i, n, j)
            WelbeRa.tempo_G_Itaatsu(j) = WelbeRa.K_G_Thick(i, n, j)
            WelbeRa.tempo_G_Cal_thick(j) = WelbeRa.K_G_Cal_T(i, n, j)

            If (WelbeRa.tempo_G_Itaatsu(j) = 0) Then
                L_Zero = j
            End If
        Next j

        ' Cal_No selects one of three jobs: find the first passing nominal thickness in G_NomThick
        ' order, compute Mitsuke_A per case, or pass-check the given thicknesses.
        If (WelbeRa.Cal_No = 0) Then ' 応力度計算
            ' Pass flags are reset for every case looped over below, so a case with no passing
            ' thickness keeps 0.
            For jj = 0 To Z_flag
                WelbeRa.CalThickFlag(i, k, n, jj) = 0
            Next jj

            Select Case WelbeRa.K_G_kousei(i, n)
                Case 0        ' 単板
                    ' Single glass: for each load case the structural solve runs first. Nominal
                    ' thicknesses are then tried in table order, and the first whose allowable
                    ' value reaches KaJyu(m, 0) is kept.
                    For m = 0 To Z_flag

                        Call strscal_solve_select(m)

                        ' With SpaciaFlag set, the glass row is forced to 0 before the For bound
                        ' is evaluated. The loop body later sets G_No(0) to 21, so resetting it on
                        ' every case keeps the bound on row 0; VB evaluates a For bound once, so
                        ' the change inside the loop does not alter the current range.
                        If (WelbeRa.SpaciaFlag(i, n) = 1) Then
                            WelbeRa.G_No(0) = 0
                            WelbeRa.K_G_No(i, n, 0) = 0
                        End If

                        For L = 0 To WelbeRa.num_G_thick(WelbeRa.G_No(0))

                            If (WelbeRa.SpaciaFlag(i, n) = 0) Then
                                WelbeRa.G_SelNomThick(0) = WelbeRa.G_NomThick(WelbeRa.K_G_No(i, n, 0), L)
                                WelbeRa.G_Itaatsu(0) = WelbeRa.G_NomThick(WelbeRa.K_G_No(i, n, 0), L)
                                j = 0

                                G_T(j) = WelbeRa.G_Itaatsu(j) / 1000

                            ElseIf (WelbeRa.SpaciaFlag(i, n) = 1) Then

                                WelbeRa.G_No(0) = 21
                                ' Panes marked -2 take the candidate thickness and unmarked panes
                                ' keep their stored value; the two together form one thickness. If
                                ' neither pane is marked, G_Itaatsu keeps its earlier contents.
                                If WelbeRa.K_G_Thick_No(i, n, 0) = -2 And WelbeRa.K_G_Thick_No(i, n, 1) = -2 Then
                                    WelbeRa.G_Itaatsu(0) = WelbeRa.G_NomThick(WelbeRa.K_G_No(i, n, 0), L)
                                    WelbeRa.G_Itaatsu(1) = WelbeRa.G_NomThick(WelbeRa.K_G_No(i, n, 0), L)
                                ElseIf WelbeRa.K_G_Thick_No(i, n, 0) = -2 And WelbeRa.K_G_Thick_No(i, n, 1) <> -2 Then
                                    WelbeRa.G_Itaatsu(0) = WelbeRa.G_NomThick(WelbeRa.K_G_No(i, n, 0), L)
                                    WelbeRa.G_Itaatsu(1) = WelbeRa.tempo_G_Itaatsu(1)
                                ElseIf WelbeRa.K_G_Thick_No(i, n, 0) <> -2 And WelbeRa.K_G_Thick_No(i, n, 1) = -2 Then
                                    WelbeRa.G_Itaatsu(0) = WelbeRa.tempo_G_Itaatsu(0)
                                    WelbeRa.G_Itaatsu(1) = WelbeRa.G_NomThick(WelbeRa.K_G_No(i, n, 0), L)
                                End If

                                j = 0

                                G_T(j) = (WelbeRa.G_Itaatsu(0) + WelbeRa.G_Itaatsu(1)) / 1000
                            End If


                            '----------------------　単板　------------------
                            Ps_Sel = Cal_Select(m, i, n)

                            ' Cal_Select returns 0 to use Kyoyo_P, or 1 or 2 to derive the
                            ' allowable value from Per_Stress.
                            Select Case Ps_Sel
                                Case 0 ' 共用
                                    K_P(0) = Kyoyo_P()

                                Case 1, 2

                                    Get_Per_Stress(WelbeRa.K_G_No(i, n, 0), WelbeRa.G_SelNomThick(0))

                                    ' The allowable value scales with thickness squared. For a
                                    ' stored thickness of 6, G_T(0) is 0.006 and its square is
                                    ' 0.000036, so a Per_Stress(0, 1) / Str_Beta of 1,000,000
                                    ' gives K_P(0) = 36.
                                    K_P(0) = WelbeRa.Per_Stress(0, 1) / WelbeRa.Str_Beta * G_T(0) * G_T(0)

                            End Select


                            ' Because the loop exits on the first pass, the kept candidate is the
                            ' first in table order with KaJyu <= K_P. If none passes, ItaAtu stays
                            ' 0, CalThickFlag stays 0 and KaJyu_KY(m, 0) is not updated here.
                            If (WelbeRa.KaJyu(m, 0) <= K_P(0)) Then
                                WelbeRa.KaJyu_KY(m, 0) = K_P(0)
                                WelbeRa.ItaAtu(m, 0) = WelbeRa.G_NomThick(WelbeRa.K_G_No(i, n, 0), L)
                                WelbeRa.ItaAtu(m, 1) = WelbeRa.G_NomThick(WelbeRa.K_G_No(i, n, 0), L)
                                WelbeRa.CalThickFlag(i, k, n, m) = 1
                                Exit For
                            End If
                            '-------------------------------------------------
                        Next L

                        ' Format rounds KaJyu_KY to the Format0 pattern before it is stored.
                        WelbeRa.ReqThick_KaJyu_KY(i, k, n, m, 0) = Format(WelbeRa.KaJyu_KY(m, 0), WelbeRa.Format0)

                        ' Panes marked -2 report the thickness found by the search, or 0 if
                        ' nothing passed; the others report their stored thickness.
                        For j = 0 To WelbeRa.Num_glass(i, n)
                            If WelbeRa.K_G_Thick_No(i, n, j) = -2 Then
                                WelbeRa.ReqThick(i, k, n, m, j) = WelbeRa.ItaAtu(m, 0)
                            Else
                                WelbeRa.ReqThick(i, k, n, m, j) = WelbeRa.K_G_Thick(i, n, j)
                            End If
                        Next j


                        ' Displacement is KaJyu * Disp_Alpha / Yng_E / t^3 * 1000, using G_T(0)
                        ' from the last candidate tried, which is the passing one when the search
                        ' succeeded. Halving t multiplies the result by 8.
                        WelbeRa.SHG_DISP(n, m, 0) = WelbeRa.KaJyu(m, 0) * WelbeRa.Disp_Alpha / WelbeRa.Yng_E / G_T(0) / G_T(0) / G_T(0) * 1000
                        WelbeRa.SHG_DISP(n, m, 0) = Format(WelbeRa.SHG_DISP(n, m, 0), WelbeRa.Format1)

                        WelbeRa.SHG_DISP_max(i, k, n, m) = WelbeRa.SHG_DISP(n, m, 0)
                        WelbeRa.SHG_DISP_max(i, k, n, m) = Format(WelbeRa.SHG_DISP_max(i, k, n, m), WelbeRa.Format1)

                        ' Siji_No 6 adds a Stiff_Cal run with the rib value divided by 10; its
                        ' result is read from STFN_W_temp right after the call.
                        If WelbeRa.Siji_No = 6 Then
                            Call Stiff_Cal(WelbeRa.K_G_Siji(i, n), WelbeRa.KaJyu(m, 0), WelbeRa.K_G_Rib_T(i, n) / 10)
                            WelbeRa.STFN_W(i, k, n, m) = Format(WelbeRa.STFN_W_temp, WelbeRa.Format0)
                        End If

                    Next m

                ' Paired glass: candidate thicknesses replace only the panes marked -2, and the
                ' pair is judged as one combined section through Lami_Thick.
                Case 1        ' 複層ガラス
                    ' L_Max comes from the glass row of pane L_Zero, so every marked pane steps
                    ' through the same candidate index L.
                    L_Max = WelbeRa.num_G_thick(WelbeRa.G_No(L_Zero))
                    For m = 0 To Z_flag

                        Call strscal_solve_select(m)

                        For L = 0 To L_Max

                            ' tempo_G_Itaatsu is overwritten with each candidate, so after the
                            ' loop it holds the last candidate tried, and that is what ReqThick
                            ' reports. Panes on row 21 read their candidates from row 0.
                            For j = 0 To WelbeRa.Num_glass(i, n)
                                WelbeRa.G_Itaatsu(j) = WelbeRa.tempo_G_Itaatsu(j)
                                If WelbeRa.K_G_Thick_No(i, n, j) = -2 Then
                                    WelbeRa.tempo_G_Itaatsu(j) = WelbeRa.G_NomThick(WelbeRa.K_G_No(i, n, j), L)
                                    If WelbeRa.K_G_No(i, n, j) = 21 Then
                                        WelbeRa.tempo_G_Itaatsu(j) = WelbeRa.G_NomThick(0, L)
                                    End If
                                    WelbeRa.G_Itaatsu(j) = WelbeRa.tempo_G_Itaatsu(j)
                                End If
                            Next j

                            For j = 0 To WelbeRa.Num_glass(i, n)
                                WelbeRa.Awase_Ita(j) = WelbeRa.G_Itaatsu(j)
                            Next j

                            '以下、空気層を考慮する
                            If (WelbeRa.K_G_No(i, n, 0) = 21) Then
                                ' A pane on row 21 is folded into a neighbour. If pane 0 is on row
                                ' 21, panes 0 and 1 form slot 0 and pane 2 moves to slot 1. If
                                ' pane 1 or pane 2 is on row 21, slot 1 becomes the sum of that
                                ' pane and the next.
                                WelbeRa.G_Itaatsu(0) = WelbeRa.G_Itaatsu(0) + WelbeRa.G_Itaatsu(1)
                                WelbeRa.Awase_Ita(0) = WelbeRa.G_Itaatsu(0)
                                WelbeRa.G_Itaatsu(1) = WelbeRa.G_Itaatsu(2)
                                WelbeRa.Awase_Ita(1) = WelbeRa.G_Itaatsu(1)
                            End If

                            If (WelbeRa.K_G_No(i, n, 1) = 21) Then
                                WelbeRa.G_Itaatsu(0) = WelbeRa.G_Itaatsu(0)
                                WelbeRa.Awase_Ita(0) = WelbeRa.G_Itaatsu(0)
                                WelbeRa.G_Itaatsu(1) = WelbeRa.G_Itaatsu(1) + WelbeRa.G_Itaatsu(2)
                                WelbeRa.Awase_Ita(1) = WelbeRa.G_Itaatsu(1)
                            End If

                            If (WelbeRa.K_G_No(i, n, 2) = 21) Then
                                WelbeRa.G_Itaatsu(1) = WelbeRa.G_Itaatsu(2) + WelbeRa.G_Itaatsu(3)
                                WelbeRa.Awase_Ita(1) = WelbeRa.G_Itaatsu(1)
                            End If

                            For j = 0 To 1
                                G_T(j) = WelbeRa.G_Itaatsu(j) / 1000
                                G_T(j) = WelbeRa.Awase_Ita(j) / 1000
                            Next j
                            ' tmc combines both slot thicknesses through Lami_Thick mode 2. It is
                            ' recomputed inside the stress branch and also drives the displacement
                            ' below.
                            tmc = WelbeRa.Lami_Thick(G_T(0) + G_T(1), 2)


                            Ps_Sel = Cal_Select(m, i, n)

                            '----------------------　複層　-----------------------
                            Select Case Ps_Sel
                                Case 0 ' 共用
                                    K_P(0) = Kyoyo_P()

                                Case 1, 2
                                    ' Both panes' rows are looked up at the combined thickness
                                    ' G_Itaatsu(0) + G_Itaatsu(1), and the smaller Per_Stress(0,
                                    ' 1) governs; a tie takes P_S(1), which is the same value.
                                    For j = 0 To 1
                                        Call Get_Per_Stress(WelbeRa.K_G_No(i, n, j), WelbeRa.G_Itaatsu(0) + WelbeRa.G_Itaatsu(1))
                                        P_S(j) = WelbeRa.Per_Stress(0, 1)
                                    Next j

                                    If P_S(0) < P_S(1) Then
                                        T_Temp = P_S(0)
                                    Else
                                        T_Temp = P_S(1)
                                    End If

                                    tmc = WelbeRa.Lami_Thick(G_T(0) + G_T(1), 2)
                                    ' For example, a governing value over Str_Beta of 1,000,000
                                    ' with tmc 0.01 gives K_P(0) = 100.
                                    K_P(0) = T_Temp / WelbeRa.Str_Beta * tmc * tmc
                            End Select
                            '-------------------------------------------------------
                            If (WelbeRa.KaJyu(m, 0) <= K_P(0)) Then
                                WelbeRa.KaJyu_KY(m, 0) = K_P(0)

                                For j = 0 To 1
                                    WelbeRa.ItaAtu(m, j) = WelbeRa.G_Itaatsu(j)
                                Next j

                                WelbeRa.CalThickFlag(i, k, n, m) = 1

                                Exit For
                            End If


                        Next L

                        WelbeRa.ReqThick_KaJyu_KY(i, k, n, m, 0) = Format(WelbeRa.KaJyu_KY(m, 0), WelbeRa.Format0)

                        For j = 0 To WelbeRa.Num_glass(i, n)
                            If WelbeRa.K_G_Thick_No(i, n, j) = -2 Then
                                WelbeRa.ReqThick(i, k, n, m, j) = WelbeRa.tempo_G_Itaatsu(j)
                            Else
                                WelbeRa.ReqThick(i, k, n, m, j) = WelbeRa.tempo_G_Itaatsu(j)
                            End If
                        Next j

                        ' Same displacement rule as for single glass, but using the combined tmc
                        ' cubed.
                        WelbeRa.SHG_DISP(n, m, 0) = WelbeRa.KaJyu(m, 0) * WelbeRa.Disp_Alpha / WelbeRa.Yng_E / tmc / tmc / tmc * 1000
                        WelbeRa.SHG_DISP(n, m, 0) = Format(WelbeRa.SHG_DISP(n, m, 0), WelbeRa.Format1)
                        WelbeRa.SHG_DISP_max(i, k, n, m) = WelbeRa.SHG_DISP(n, m, 0)
                        WelbeRa.SHG_DISP_max(i, k, n, m) = Format(WelbeRa.SHG_DISP_max(i, k, n, m), WelbeRa.Format1)

                        If WelbeRa.Siji_No = 6 Then
                            Call Stiff_Cal(WelbeRa.K_G_Siji(i, n), WelbeRa.KaJyu(m, 0), WelbeRa.K_G_Rib_T(i, n) / 10)
                            WelbeRa.STFN_W(i, k, n, m) = WelbeRa.STFN_W_temp
                            WelbeRa.STFN_W(i, k, n, m) = Format(WelbeRa.STFN_W(i, k, n, m), WelbeRa.Format0)
                        End If


                    Next m

                ' Mixed build-ups: marked panes step through the candidates and are also written
                ' back into K_G_Thick, so after the call K_G_Thick holds the last candidate tried
                ' for those panes.
                Case 2        ' 各層混用
                    L_Max = WelbeRa.num_G_thick(WelbeRa.G_No(L_Zero))
                    For m = 0 To Z_flag

                        Call strscal_solve_select(m)

                        For L = 0 To L_Max

                            For j = 0 To WelbeRa.Num_glass(i, n)
                                If WelbeRa.K_G_Thick_No(i, n, j) = -2 Then
                                    WelbeRa.tempo_G_Itaatsu(j) = WelbeRa.G_NomThick(WelbeRa.K_G_No(i, n, j), L)
                                    If WelbeRa.K_G_No(i, n, j) = 21 Then
                                        WelbeRa.tempo_G_Itaatsu(j) = WelbeRa.G_NomThick(0, L)
                                    End If
                                    WelbeRa.K_G_Thick(i, n, j) = WelbeRa.tempo_G_Itaatsu(j)
                                End If
                            Next j

                            ' With two panes, each pane stands alone in its own slot.
                            If WelbeRa.Num_glass(i, n) = 1 Then
                                For j = 0 To 1
                                    WelbeRa.G_Itaatsu(j) = WelbeRa.tempo_G_Itaatsu(j)
                                    WelbeRa.Awase_Ita(j) = WelbeRa.G_Itaatsu(j)
                                Next j
                            End If

                            ' Panes are packed into slots. A gap code of 1 or 3 at pane H_G merges
                            ' panes H_G and H_G + 1 into slot KI, and the extra increment skips
                            ' the partner. With three panes and codes 1, 0, 0, panes 0 and 1 sum
                            ' into slot 0 and pane 2 becomes slot 1; with codes 0, 1, pane 0 is
                            ' slot 0 and panes 1 and 2 sum into slot 1.
                            If WelbeRa.Num_glass(i, n) >= 2 Then
                                Dim KI As Integer
                                KI = 0
                                For H_G = 0 To WelbeRa.Num_glass(i, n)
                                    If WelbeRa.G_G_gap(i, n, H_G) = 1 Or WelbeRa.G_G_gap(i, n, H_G) = 3 Then
                                        WelbeRa.G_Itaatsu(KI) = WelbeRa.tempo_G_Itaatsu(H_G) + WelbeRa.tempo_G_Itaatsu(H_G + 1)
                                        WelbeRa.Awase_Ita(KI) = WelbeRa.G_Itaatsu(KI)
                                        ' For K_G_kousei_m 3, each merged slot's Awase_Ita goes
                                        ' through Lami_Thick mode 0 while G_Itaatsu keeps the
                                        ' plain sum. For K_G_kousei_m 6, only slot 0 or slot 1 is
                                        ' converted, chosen by the gap code at pane 0 or pane 2.
                                        If (WelbeRa.K_G_kousei_m(i, n) = 3) Then
                                            WelbeRa.Awase_Ita(KI) = WelbeRa.Lami_Thick(WelbeRa.G_Itaatsu(KI), 0)
                                        End If

                                        If (WelbeRa.K_G_kousei_m(i, n) = 6) Then
                                            If WelbeRa.G_G_gap(i, n, 0) = 1 Then
                                                WelbeRa.Awase_Ita(0) = WelbeRa.Lami_Thick(WelbeRa.G_Itaatsu(0), 0)
                                            ElseIf WelbeRa.G_G_gap(i, n, 2) = 1 Then
                                                WelbeRa.Awase_Ita(1) = WelbeRa.Lami_Thick(WelbeRa.G_Itaatsu(1), 0)
                                            End If

                                        End If

                                        H_G = H_G + 1
                                        KI = KI + 1
                                    Else
                                        WelbeRa.G_Itaatsu(KI) = WelbeRa.tempo_G_Itaatsu(H_G)
                                        WelbeRa.Awase_Ita(KI) = WelbeRa.G_Itaatsu(KI)
                                        KI = KI + 1

                                    End If

                                Next H_G

                            End If

                            '以下、全層混用用厚さ
                            For j = 0 To 1
                                G_T(j) = WelbeRa.Awase_Ita(j) / 1000
                            Next j

                            ' T_Ratio is thicker over thinner, so it is at least 1. For slots of 8
                            ' and 3 it is about 2.67, so the candidate is skipped unchecked and
                            ' the search moves to the next L; for slots of 6 and 3 it is 2.0 and
                            ' the check runs.
                            If G_T(0) > G_T(1) Then
                                T_Ratio = G_T(0) / G_T(1)
                            Else
                                T_Ratio = G_T(1) / G_T(0)
                            End If

                            ' When Set_Data(4) is not 0, no candidate is checked at all, so the
                            ' case ends with CalThickFlag at 0.
                            If WelbeRa.Set_Data(4) = 0 And T_Ratio <= 2.5 Then
                                Ps_Sel = Cal_Select(m, i, n)

                                '------------------  全層混用　厚さが2.5以下の場合　-----------------------------
                                Select Case Ps_Sel
                                    Case 0 '共用
                                        ' KaJyu_KY is written for every candidate tried here, so a
                                        ' failed search leaves the last candidate's Kyoyo_P value
                                        ' in it.
                                        WelbeRa.KaJyu_KY(m, 0) = Kyoyo_P()

                                        If WelbeRa.KaJyu(m, 0) <= WelbeRa.KaJyu_KY(m, 0) Then
                                            For j = 0 To 1
                                                WelbeRa.ItaAtu(m, j) = WelbeRa.G_Itaatsu(j)
                                            Next j
                                            WelbeRa.CalThickFlag(i, k, n, m) = 1
                                            Exit For
                                        Else
                                            Continue For
                                        End If

                                    Case 1, 2

                                        ' Each slot's allowable value is its Per_Stress(0, 1) /
                                        ' Str_Beta * t^2, scaled by Hosei1 / P_B(j), and the lower
                                        ' of the two governs. With Hosei1 1 and P_B values of 0.6
                                        ' and 0.4, a slot value of 24 becomes 40 and one of 18
                                        ' becomes 45, so 40 is used.
                                        Call Multi_Buntan_P(i, n, P_B(0), P_B(1))

                                        For j = 0 To 1
                                            Call Get_Per_Stress(WelbeRa.K_G_No(i, n, j), WelbeRa.G_Itaatsu(j))
                                            P_S(j) = WelbeRa.Per_Stress(0, 1)
                                            P_P(j) = WelbeRa.KaJyu(m, 0) / WelbeRa.Hosei1 * P_B(j)

                                            K_P(j) = P_S(j) / WelbeRa.Str_Beta * G_T(j) * G_T(j) * WelbeRa.Hosei1 / P_B(j)

                                        Next j


                                        If K_P(0) < K_P(1) Then
                                            KY_P1 = K_P(0)
                                        Else
                                            KY_P1 = K_P(1)
                                        End If

                                        If (WelbeRa.KaJyu(m, 0) <= KY_P1) Then
                                            WelbeRa.KaJyu_KY(m, 0) = KY_P1
                                            For j = 0 To 1
                                                WelbeRa.ItaAtu(m, j) = WelbeRa.G_Itaatsu(j)
                                            Next j

                                            WelbeRa.CalThickFlag(i, k, n, m) = 1
                                            Exit For
                                        End If
                                End Select

                                '------------------  全層混用　厚さが2.5以下の場合　-----------------------------
                            End If

                        Next L

                        ' With Num_glass 1, marked panes report the search result, or 0 if nothing
                        ' passed. With more panes, tempo_G_Itaatsu, which holds the last candidate
                        ' tried, is reported.
                        WelbeRa.ReqThick_KaJyu_KY(i, k, n, m, 0) = Format(WelbeRa.KaJyu_KY(m, 0), WelbeRa.Format0)

                        If WelbeRa.Num_glass(i, n) = 1 Then
                            For j = 0 To 1
                                If WelbeRa.K_G_Thick_No(i, n, j) = -2 Then
                                    WelbeRa.ReqThick(i, k, n, m, j) = WelbeRa.ItaAtu(m, j)
                                Else
                                    WelbeRa.ReqThick(i, k, n, m, j) = WelbeRa.K_G_Thick(i, n, j)
                                End If
                            Next j
                        End If

                        If (WelbeRa.Num_glass(i, n) >= 2) Then
                            For j = 0 To WelbeRa.Num_glass(i, n)
                                If WelbeRa.K_G_Thick_No(i, n, j) = -2 Then
                                    WelbeRa.ReqThick(i, k, n, m, j) = WelbeRa.tempo_G_Itaatsu(j)
                                Else
                                    WelbeRa.ReqThick(i, k, n, m, j) = WelbeRa.tempo_G_Itaatsu(j)
                                End If
                            Next j
                        End If

                        ' The factors are fetched again for the displacement. Each slot's portion
                        ' of KaJyu is KaJyu / Hosei1 * P_B(j), each slot uses its own thickness
                        ' cubed, and the larger of the two displacements is kept.
                        Call Multi_Buntan_P(i, n, P_B(0), P_B(1))
                        For j = 0 To 1
                            P_P(j) = WelbeRa.KaJyu(m, 0) / WelbeRa.Hosei1 * P_B(j)
                        Next j

                        WelbeRa.SHG_DISP(n, m, 0) = P_P(0) * WelbeRa.Disp_Alpha / WelbeRa.Yng_E / G_T(0) / G_T(0) / G_T(0) * 1000

                        WelbeRa.SHG_DISP(n, m, 1) = P_P(1) * WelbeRa.Disp_Alpha / WelbeRa.Yng_E / G_T(1) / G_T(1) / G_T(1) * 1000

                        ' The maximum starts from slot 0 and is replaced only when slot 1 is
                        ' strictly larger; it is then rounded once more.
                        WelbeRa.SHG_DISP_max(i, k, n, m) = Format(WelbeRa.SHG_DISP(n, m, 0), WelbeRa.Format1)

                        If WelbeRa.SHG_DISP(n, m, 0) < WelbeRa.SHG_DISP(n, m, 1) Then
                            WelbeRa.SHG_DISP_max(i, k, n, m) = WelbeRa.SHG_DISP(n, m, 1)
                        End If

                        WelbeRa.SHG_DISP_max(i, k, n, m) = Format(WelbeRa.SHG_DISP_max(i, k, n, m), WelbeRa.Format1)

                        If WelbeRa.Siji_No = 6 Then
                            Call Stiff_Cal(WelbeRa.K_G_Siji(i, n), WelbeRa.KaJyu(m, 0), WelbeRa.K_G_Rib_T(i, n) / 10)
                            WelbeRa.STFN_W(i, k, n, m) = WelbeRa.STFN_W_temp
                            WelbeRa.STFN_W(i, k, n, m) = Format(WelbeRa.STFN_W(i, k, n, m), WelbeRa.Format0)
                        End If


                    Next m

            End Select

        ElseIf WelbeRa.Cal_No = 1 Then     ' 必要見付寸法計算
            ' Pane thicknesses are folded into slots first; Mitsuke_A is then evaluated once per
            ' load case with that case's KaJyu.
            Call A_G_no_T_set(i, n)

            For m = 0 To Z_flag
                WelbeRa.ReqArea(i, k, n, m) = Mitsuke_A(WelbeRa.KaJyu(m, 0))
                WelbeRa.ReqArea_KaJyu(m) = WelbeRa.KaJyu(m, 0)

                WelbeRa.ReqArea(i, k, n, m) = Format(WelbeRa.ReqArea(i, k, n, m), WelbeRa.Format3)

            Next m

        ElseIf WelbeRa.Cal_No = 2 Then     ' 使用可否
            ' Z_flag is passed as the last case index, so this check covers the same cases as the
            ' search.
            Call ShiYou_KaHi_Cal(i, n, Z_flag)

        End If

    End Sub

    ''' <summary>
    ''' Maps Siji_No and the case index to the argument given to strscal.Solve: 0 and 6 use 0, 1
    ''' uses 1 and 2 uses 2. Siji_No 7 uses 0 for case 0 and 2 for cases 1 and 2. Any other Siji_No,
    ''' or a case above 2 with Siji_No 7, runs no solve.
    ''' </summary>
    Private Sub strscal_solve_select(ByRef ii As Short)
        Dim m As Short

        If (WelbeRa.Siji_No = 0) Then
            m = 0
            Call strscal.Solve(m)      '等変分布

        ElseIf (WelbeRa.Siji_No = 1) Then
            m = 1
            Call strscal.Solve(m)     'T字形（短辺がたわみ固定）

        ElseIf (WelbeRa.Siji_No = 2) Then

            m = 2
            Call strscal.Solve(m)   'T字形（長辺がたわみ固定）

        ElseIf (WelbeRa.Siji_No = 6) Then

            m = 0
            Call strscal.Solve(m)   '1辺固定の等分布

        ElseIf (WelbeRa.Siji_No = 7) Then

            If ii = 0 Then
                m = 0
                Call strscal.Solve(m)   '3辺固定の等分布
            ElseIf (ii = 1 Or ii = 2) Then
                m = 2
                Call strscal.Solve(m)
            End If


        End If
    End Sub

    ''' <summary>
    ''' Fills the KaJyu rows for each load case according to OptSelected_No; i and j select the
    ''' Sekkei_Fuuatsu entry. OptSelected_No 3 writes nothing.
    ''' </summary>
    Public Sub P_Case_Set(ByVal i, ByVal j)
        ' 荷重の設定

        If (WelbeRa.OptSelected_No = 0) Then        ' RCカーテンウォール
            WelbeRa.KaJyu(0, 0) = WelbeRa.S_P
            WelbeRa.KaJyu(1, 0) = WelbeRa.H_P
            WelbeRa.KaJyu(2, 0) = WelbeRa.G_P

            WelbeRa.KaJyu(0, 0) = WelbeRa.Sekkei_Fuuatsu(i, j, 0)
            WelbeRa.KaJyu(1, 0) = WelbeRa.Sekkei_Fuuatsu(i, j, 1)
            WelbeRa.KaJyu(2, 0) = WelbeRa.Sekkei_Fuuatsu(i, j, 2)


        ElseIf (WelbeRa.OptSelected_No = 1) Then    ' 強化ガラス

            ' kc_temp is 1 below a Mituke_A of 1, 0.75 above 5, and 1 / Mituke_A^0.18 in between.
            ' For Mituke_A 2 this gives about 0.883; at 5 the formula gives about 0.749, close to
            ' the clamp value. Mituke_A must already be set, which ItaAtu_Cal does just before
            ' calling.
            If WelbeRa.RWpeakwflag = 0 Then
                WelbeRa.kc_temp = 1
            Else
                Select Case WelbeRa.Mituke_A
                    Case Is < 1
                        WelbeRa.kc_temp = 1.0
                    Case Is > 5
                        WelbeRa.kc_temp = 0.75
                    Case Else
                        WelbeRa.kc_temp = 1 / (WelbeRa.Mituke_A ^ (0.18))
                End Select
            End If


            ' Rows 0 and 3 are taken unchanged; only rows 1 and 4 carry the kc_temp factor.
            WelbeRa.KaJyu(0, 0) = WelbeRa.SC_P
            WelbeRa.KaJyu(1, 0) = WelbeRa.S1_P * WelbeRa.kc_temp
            WelbeRa.KaJyu(3, 0) = WelbeRa.HC_P
            WelbeRa.KaJyu(4, 0) = WelbeRa.H1_P * WelbeRa.kc_temp

        ElseIf (WelbeRa.OptSelected_No = 2) Then    ' 線入り強化ガラス

            WelbeRa.KaJyu(0, 0) = WelbeRa.SC_P
            WelbeRa.KaJyu(1, 0) = WelbeRa.S1_P
            WelbeRa.KaJyu(2, 0) = WelbeRa.S2_P
            WelbeRa.KaJyu(3, 0) = WelbeRa.HC_P
            WelbeRa.KaJyu(4, 0) = WelbeRa.H1_P
            WelbeRa.KaJyu(5, 0) = WelbeRa.H2_P

        ElseIf (WelbeRa.OptSelected_No = 3) Then  ' 風圧力速で計算する場合


        End If


    End Sub

    ''' <summary>
    ''' Writes the same Kaidaka(i) value into KaJyu rows 0 and 1; when Tani_Flag is not 0, the value
    ''' is first multiplied by G_Tani.
    ''' </summary>
    Public Sub P_Scase_Set(ByRef i As Short)

        If WelbeRa.Tani_Flag = 0 Then   'MKS単位系のとき
            WelbeRa.KaJyu(0, 0) = WelbeRa.Kaidaka(i)
            WelbeRa.KaJyu(1, 0) = WelbeRa.Kaidaka(i)
        Else
            WelbeRa.KaJyu(0, 0) = WelbeRa.Kaidaka(i) * WelbeRa.G_Tani
            WelbeRa.KaJyu(1, 0) = WelbeRa.Kaidaka(i) * WelbeRa.G_Tani
        End If

    End Sub

    ''' <summary>
    ''' Sets each flag to 1 when its pane is marked -2 and to 0 when it has a stored thickness.
    ''' Fixed panes get their thickness copied into ItaAtu for cases 0 to Max_Sel. Nn is returned as
    ''' one less than the G_Ita_Cnt entry of the glass row chosen at the end.
    ''' </summary>
    Public Sub G_Ita_Flag_Set(ByRef i As Short, ByRef k As Short, ByRef G_Ita_Flag0 As Short, ByRef G_Ita_Flag1 As Short, ByRef Nn As Short)
        Dim m, Max_Sel As Short

        '無名板のガラス厚の設定を行う（無名板を使用しない場合は、G_Ita_Flag0, G_Ita_Flag1 = 0とする）

        If WelbeRa.W_S_Flag = 0 Then ' たわみのみ算定する場合
            Max_Sel = 2
        Else
            Max_Sel = 4
        End If

        G_Ita_Flag0 = 1
        G_Ita_Flag1 = 1

        ' A marked pane starts at thickness 0, and G_Out_In is set to that pane's index before
        ' Itaatu_Set runs.
        If WelbeRa.K_G_Thick_No(i, k, 0) = -2 Then '無名板チェック
            WelbeRa.G_Itaatsu(0) = 0
            WelbeRa.G_Out_In = 0
            WelbeRa.Itaatu_Set()
        Else
            G_Ita_Flag0 = 0
            WelbeRa.G_Itaatsu(0) = WelbeRa.K_G_Thick(i, k, 0)

            For m = 0 To Max_Sel
                WelbeRa.ItaAtu(m, 0) = WelbeRa.G_Itaatsu(0)
            Next m
        End If


        ' Pane 1 is only examined for build-ups that are not single glass; for single glass,
        ' G_Ita_Flag1 stays 1.
        If WelbeRa.K_G_kousei(i, k) <> 0 Then '単板か否かをチェック
            If WelbeRa.K_G_Thick_No(i, k, 1) = -2 Then
                WelbeRa.G_Itaatsu(1) = 0
                WelbeRa.G_Out_In = 1
                WelbeRa.Itaatu_Set()
            Else
                G_Ita_Flag1 = 0
                WelbeRa.G_Itaatsu(1) = WelbeRa.K_G_Thick(i, k, 1)

                For m = 0 To Max_Sel
                    WelbeRa.ItaAtu(m, 1) = WelbeRa.G_Itaatsu(1)
                Next m
            End If
        End If


        ' When both flags match, pane 0's row is used; otherwise the row of the marked pane is
        ' used. For single glass with a fixed pane 0 the flags are 0 and 1, so G_No(1) is used.
        If G_Ita_Flag0 = G_Ita_Flag1 Then
            Nn = WelbeRa.G_Ita_Cnt(WelbeRa.G_No(0)) - 1 ' 無名板の組み合わせ数をセット（無名板があれば選定、なければ計算を行う）
        Else
            If G_Ita_Flag0 = 1 Then
                Nn = WelbeRa.G_Ita_Cnt(WelbeRa.G_No(0)) - 1
            Else
                Nn = WelbeRa.G_Ita_Cnt(WelbeRa.G_No(1)) - 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns 0, 1 or 2 from Siji_No. Values 0, 6 and any unlisted value give 0, 1 gives 1 and 2
    ''' gives 2. Siji_No 7 gives 0 for case 0 and 2 for any other case.
    ''' </summary>
    Private Function Cal_Select(ByRef ii As Short, ByRef i As Short, ByRef k As Short) As Short
        Dim m As Short

        m = 0

        If ii = 0 Then '有効幅で計算する場合
            Select Case WelbeRa.Siji_No
                Case 0     ' 等分布
                    m = 0

                Case 1     ' T字形（短辺がたわみ固定）
                    m = 1

                Case 2
                    m = 2

                Case 6
                    m = 0

                Case 7
                    m = 0
            End Select

        Else
            Select Case WelbeRa.Siji_No
                Case 0     ' 等分布
                    m = 0

                Case 1     ' T字形（短辺がたわみ固定）
                    m = 1

                Case 2
                    m = 2

                Case 6
                    m = 0

                Case 7
                    m = 2

            End Select


        End If


        Cal_Select = m

    End Function

    ''' <summary>
    ''' Checks the stored thicknesses for cases 0 to L. Stress values are built once per call; each
    ''' case then compares KaJyu with its allowable value and records the pass mark, allowable value
    ''' and displacement under keys i, kaisuu_No, k and n.
    ''' </summary>
    Public Sub ShiYou_KaHi_Cal(ByRef i As Short, ByRef k As Short, ByRef L As Short)
        ' 使用可否, 負担荷重, 許容荷重, たわみの計算
        Dim n As Short, j As Short, m As Short, p As Integer
        Dim KYP1 As Single
        Dim H_G As Single

        p = WelbeRa.kaisuu_No
        m = L

        ' A_G_no_T_set must run first, because it fills G_Itaatsu and Awase_Ita, which G_T and the
        ' branches below read.
        Call A_G_no_T_set(i, k)

        WelbeRa.TIG_Flag2 = WelbeRa.TIG_Flag(i, k)

        For j = 0 To 1
            G_T(j) = WelbeRa.G_Itaatsu(j) / 1000
        Next j

        ' With up to two panes, each pane is looked up at its own thickness, or at the combined
        ' thickness for K_G_kousei 1.
        If WelbeRa.Num_glass(i, k) <= 1 Then

            For j = 0 To 1

                If (WelbeRa.K_G_kousei(i, k) = 1) Then
                    Call Get_Per_Stress(WelbeRa.K_G_No(i, k, j), WelbeRa.tempo_G_Itaatsu(0) + WelbeRa.tempo_G_Itaatsu(1))
                Else
                    Call Get_Per_Stress(WelbeRa.K_G_No(i, k, j), WelbeRa.tempo_G_Itaatsu(j))
                End If
                P_S(j) = WelbeRa.Per_Stress(0, 1)
                WelbeRa.P_S_sd(j, 0, 0) = WelbeRa.Per_Stress(0, 0)
                WelbeRa.P_S_sd(j, 0, 1) = WelbeRa.Per_Stress(0, 1)
            Next j

        Else

            For j = 0 To WelbeRa.Num_glass(i, k)
                ' For a pair with gap code 1, four lookups are made: each pane alone and each
                ' pane's row at the combined thickness. The smallest of each value is kept at the
                ' first pane's index, and the j increment skips the partner. Gap code 3 does not
                ' enter this branch, so those panes are looked up one by one.
                If WelbeRa.G_G_gap(i, k, j) = 1 Then
                    Call Get_Per_Stress(WelbeRa.K_G_No(i, k, j), WelbeRa.tempo_G_Itaatsu(j))
                    P_S_m1 = WelbeRa.Per_Stress(0, 1)
                    P_S_sd_m1(0, 0) = WelbeRa.Per_Stress(0, 0)
                    P_S_sd_m1(0, 1) = WelbeRa.Per_Stress(0, 1)

                    Call Get_Per_Stress(WelbeRa.K_G_No(i, k, j + 1), WelbeRa.tempo_G_Itaatsu(j + 1))
                    P_S_m2 = WelbeRa.Per_Stress(0, 1)
                    P_S_sd_m2(0, 0) = WelbeRa.Per_Stress(0, 0)
                    P_S_sd_m2(0, 1) = WelbeRa.Per_Stress(0, 1)

                    Call Get_Per_Stress(WelbeRa.K_G_No(i, k, j), WelbeRa.tempo_G_Itaatsu(j) + WelbeRa.tempo_G_Itaatsu(j + 1))
                    P_S_m3 = WelbeRa.Per_Stress(0, 1)
                    P_S_sd_m3(0, 0) = WelbeRa.Per_Stress(0, 0)
                    P_S_sd_m3(0, 1) = WelbeRa.Per_Stress(0, 1)

                    Call Get_Per_Stress(WelbeRa.K_G_No(i, k, j + 1), WelbeRa.tempo_G_Itaatsu(j) + WelbeRa.tempo_G_Itaatsu(j + 1))
                    P_S_m4 = WelbeRa.Per_Stress(0, 1)
                    P_S_sd_m4(0, 0) = WelbeRa.Per_Stress(0, 0)
                    P_S_sd_m4(0, 1) = WelbeRa.Per_Stress(0, 1)

                    ' For example, lookups of 30, 28, 25 and 26 leave 25.
                    P_S_m(j) = P_S_m1
                    If P_S_m(j) > P_S_m2 Then P_S_m(j) = P_S_m2
                    If P_S_m(j) > P_S_m3 Then P_S_m(j) = P_S_m3
                    If P_S_m(j) > P_S_m4 Then P_S_m(j) = P_S_m4

                    P_S_sd_m(j, 0, 0) = P_S_sd_m1(0, 0)
                    If P_S_sd_m(j, 0, 0) > P_S_sd_m2(0, 0) Then
                        P_S_sd_m(j, 0, 0) = P_S_sd_m2(0, 0)
                    End If
                    If P_S_sd_m(j, 0, 0) > P_S_sd_m3(0, 0) Then
                        P_S_sd_m(j, 0, 0) = P_S_sd_m3(0, 0)
                    End If
                    If P_S_sd_m(j, 0, 0) > P_S_sd_m4(0, 0) Then
                        P_S_sd_m(j, 0, 0) = P_S_sd_m4(0, 0)
                    End If

                    P_S_sd_m(j, 0, 1) = P_S_sd_m1(0, 1)
                    If P_S_sd_m(j, 0, 1) > P_S_sd_m2(0, 1) Then
                        P_S_sd_m(j, 0, 1) = P_S_sd_m2(0, 1)
                    End If
                    If P_S_sd_m(j, 0, 1) > P_S_sd_m3(0, 1) Then
                        P_S_sd_m(j, 0, 1) = P_S_sd_m3(0, 1)
                    End If
                    If P_S_sd_m(j, 0, 1) > P_S_sd_m4(0, 1) Then
                        P_S_sd_m(j, 0, 1) = P_S_sd_m4(0, 1)
                    End If
                    j = j + 1
                Else
                    Call Get_Per_Stress(WelbeRa.K_G_No(i, k, j), WelbeRa.tempo_G_Itaatsu(j))
                    P_S_m(j) = WelbeRa.Per_Stress(0, 1)

                    P_S_sd_m(j, 0, 0) = WelbeRa.Per_Stress(0, 0)
                    P_S_sd_m(j, 0, 1) = WelbeRa.Per_Stress(0, 1)

                End If
            Next j

            Dim Kak As Integer
            Kak = 0

            ' Compacts the per-pane values into slots using the same pairing as A_G_no_T_set (gap
            ' code 1 or 3), taking the value at the first pane of each pair. For codes 0, 1 on
            ' three panes, slot 0 gets pane 0 and slot 1 gets the value stored at pane 1.
            For H_G = 0 To WelbeRa.Num_glass(i, k)
                P_S(Kak) = P_S_m(H_G)
                WelbeRa.P_S_sd(Kak, 0, 0) = P_S_sd_m(H_G, 0, 0)
                WelbeRa.P_S_sd(Kak, 0, 1) = P_S_sd_m(H_G, 0, 1)

                If (WelbeRa.G_G_gap(i, k, H_G) = 1 Or WelbeRa.G_G_gap(i, k, H_G) = 3) Then
                    Kak = Kak + 1
                    H_G = H_G + 1
                Else
                    Kak = Kak + 1
                End If
            Next H_G

        End If

        ' TIG_iin is set to the case index before each solve. KaHi starts at 0 for every case and
        ' becomes 1 only when KaJyu(n, 0) is within the allowable value.
        For n = 0 To m
            WelbeRa.TIG_iin = n

            Call strscal_solve_select(n)

            '----------------　表示判定用の値をセット --------------
            WelbeRa.KaHi(n, 0) = 0
            ' With title_radio_Flag 0 and Cal_Select 0, Kyoyo_P decides and no displacement is
            ' computed; every other combination takes the stress-based branch chosen by
            ' K_G_kousei.
            If WelbeRa.title_radio_Flag = 0 And Cal_Select(n, i, k) = 0 Then
                ' 単板
                WelbeRa.KaJyu_KY(n, 0) = Kyoyo_P()
                If WelbeRa.KaJyu(n, 0) <= WelbeRa.KaJyu_KY(n, 0) Then
                    WelbeRa.KaHi(n, 0) = 1
                End If
            ElseIf WelbeRa.title_radio_Flag = 1 Or Cal_Select(n, i, k) = 1 Or Cal_Select(n, i, k) = 2 Then
                ' 複層、混用

                Select Case (WelbeRa.K_G_kousei(i, k))
                    ' Single glass uses the first slot of Awase_Ita, which for SpaciaFlag 1 is the
                    ' sum of both panes.
                    Case 0
                        j = 0
                        G_T(j) = WelbeRa.Awase_Ita(j) / 1000

                        WelbeRa.KaJyu_KY(n, 0) = P_S(0) / WelbeRa.Str_Beta * G_T(0) * G_T(0)

                        If (WelbeRa.KaJyu(n, 0) <= WelbeRa.KaJyu_KY(n, 0)) Then
                            WelbeRa.KaHi(n, 0) = 1
                        End If

                        WelbeRa.SHG_DISP(k, n, 0) = WelbeRa.KaJyu(n, 0) * WelbeRa.Disp_Alpha / WelbeRa.Yng_E / G_T(0) / G_T(0) / G_T(0) * 1000
                        WelbeRa.SHG_DISP(k, n, 0) = Format(WelbeRa.SHG_DISP(k, n, 0), WelbeRa.Format1)

                        WelbeRa.SHG_DISP_max(i, p, k, n) = WelbeRa.SHG_DISP(k, n, 0)
                        WelbeRa.SHG_DISP_max(i, p, k, n) = Format(WelbeRa.SHG_DISP_max(i, p, k, n), WelbeRa.Format1)

                    Case 1
                        If P_S(0) < P_S(1) Then
                            KYP1 = P_S(0)
                        Else
                            KYP1 = P_S(1)
                        End If

                        Dim tmc As Single
                        ' Here tmc is built from the G_T values filled from G_Itaatsu at the top
                        ' of this method, not from Awase_Ita.
                        tmc = WelbeRa.Lami_Thick(G_T(0) + G_T(1), 2)
                        WelbeRa.KaJyu_KY(n, 0) = KYP1 / WelbeRa.Str_Beta * tmc * tmc

                        If (WelbeRa.KaJyu(n, 0) <= WelbeRa.KaJyu_KY(n, 0)) Then
                            WelbeRa.KaHi(n, 0) = 1
                        End If

                        WelbeRa.SHG_DISP(k, n, 0) = WelbeRa.KaJyu(n, 0) * WelbeRa.Disp_Alpha / WelbeRa.Yng_E / tmc / tmc / tmc * 1000
                        WelbeRa.SHG_DISP(k, n, 0) = Format(WelbeRa.SHG_DISP(k, n, 0), WelbeRa.Format1)
                        WelbeRa.SHG_DISP_max(i, p, k, n) = WelbeRa.SHG_DISP(k, n, 0)
                        WelbeRa.SHG_DISP_max(i, p, k, n) = Format(WelbeRa.SHG_DISP_max(i, p, k, n), WelbeRa.Format1)

                    Case 2
                        ' Same factor rule as in the search in ItaAtu_Cal; the factors and
                        ' portions are also copied to P_B_sd and P_P_sd.
                        Call Multi_Buntan_P(i, k, P_B(0), P_B(1))

                        For j = 0 To 1
                            G_T(j) = WelbeRa.Awase_Ita(j) / 1000
                            P_P(j) = WelbeRa.KaJyu(n, 0) / WelbeRa.Hosei1 * P_B(j)
                            K_P(j) = P_S(j) / WelbeRa.Str_Beta * G_T(j) * G_T(j) * WelbeRa.Hosei1 / P_B(j)

                            WelbeRa.P_B_sd(j) = P_B(j)
                            WelbeRa.P_P_sd(j) = P_P(j)

                        Next j

                        If K_P(0) < K_P(1) Then
                            WelbeRa.KaJyu_KY(n, 0) = K_P(0)
                        Else
                            WelbeRa.KaJyu_KY(n, 0) = K_P(1)
                        End If

                        If (WelbeRa.KaJyu(n, 0) <= WelbeRa.KaJyu_KY(n, 0)) Then
                            WelbeRa.KaHi(n, 0) = 1
                        End If

                        WelbeRa.SHG_DISP(k, n, 0) = P_P(0) * WelbeRa.Disp_Alpha / WelbeRa.Yng_E / G_T(0) / G_T(0) / G_T(0) * 1000
                        WelbeRa.SHG_DISP(k, n, 1) = P_P(1) * WelbeRa.Disp_Alpha / WelbeRa.Yng_E / G_T(1) / G_T(1) / G_T(1) * 1000

                        WelbeRa.SHG_DISP_max(i, p, k, n) = Format(WelbeRa.SHG_DISP(k, n, 0), WelbeRa.Format1)
                        If WelbeRa.SHG_DISP(k, n, 0) < WelbeRa.SHG_DISP(k, n, 1) Then
                            WelbeRa.SHG_DISP_max(i, p, k, n) = WelbeRa.SHG_DISP(k, n, 1)
                        End If

                        WelbeRa.SHG_DISP_max(i, p, k, n) = Format(WelbeRa.SHG_DISP_max(i, p, k, n), WelbeRa.Format1)


                End Select
            End If

            ' The Stiff_Cal result is rounded with Format1 here, whereas ItaAtu_Cal uses Format0.
            If WelbeRa.Siji_No = 6 Then
                Call Stiff_Cal(WelbeRa.K_G_Siji(i, k), WelbeRa.KaJyu(n, 0), WelbeRa.K_G_Rib_T(i, k) / 10)
                WelbeRa.STFN_W(i, p, k, n) = WelbeRa.STFN_W_temp
                WelbeRa.STFN_W(i, p, k, n) = Format(WelbeRa.STFN_W(i, p, k, n), WelbeRa.Format1)
            End If

            WelbeRa.KyoyoKajyu_wall(i, p, k, n) = Format(WelbeRa.KaJyu_KY(n, 0), WelbeRa.Format1)

            ' Any KaHi value other than 0 gives the pass mark.
            If WelbeRa.KaHi(n, 0) = 0 Then
                WelbeRa.AvailJudge(i, p, k, n) = "×"
            ElseIf WelbeRa.KaHi(n, 0) = 1 Then
                WelbeRa.AvailJudge(i, p, k, n) = "○"
            Else
                WelbeRa.AvailJudge(i, p, k, n) = "○"
            End If

            ' Stored without Format, unlike the search path, which formats this value with
            ' Format0.
            WelbeRa.ReqThick_KaJyu_KY(i, p, k, n, 0) = WelbeRa.KaJyu_KY(n, 0)

        Next n

    End Sub

    ''' <summary>
    ''' Folds pane thicknesses into slots. G_Itaatsu holds plain sums, Awase_Ita holds the value
    ''' used for bending, and the _mass and Cal_T arrays hold the matching sums from
    ''' tempo_G_Cal_thick. Up to two panes are copied from K_G_Thick; larger build-ups read
    ''' tempo_G_Itaatsu, which ItaAtu_Cal fills before calling.
    ''' </summary>
    Public Sub A_G_no_T_set(ByRef i As Short, ByRef k As Short)
        Dim H_G As Single
        Dim KI As Integer

        If WelbeRa.Num_glass(i, k) <= 1 Then      ' 単板の厚さセット

            For H_G = 0 To WelbeRa.Num_glass(i, k)

                WelbeRa.G_Itaatsu(H_G) = WelbeRa.K_G_Thick(i, k, H_G)
                WelbeRa.Awase_Ita(H_G) = WelbeRa.G_Itaatsu(H_G)
                WelbeRa.Awase_Cal_T(H_G) = WelbeRa.tempo_G_Cal_thick(H_G)
                WelbeRa.Awase_Cal_T_mass(H_G) = WelbeRa.tempo_G_Cal_thick(H_G)

            Next H_G
            ' SpaciaFlag 1 joins both panes into slot 0, while G_Itaatsu(1) is left holding pane
            ' 1.
            If WelbeRa.SpaciaFlag(i, k) = 1 Then
                WelbeRa.G_Itaatsu(0) = WelbeRa.G_Itaatsu(0) + WelbeRa.G_Itaatsu(1)
                WelbeRa.Awase_Ita(0) = WelbeRa.G_Itaatsu(0)
            End If
        Else
            KI = 0

            For H_G = 0 To WelbeRa.Num_glass(i, k)
                ' Merged pairs skip the partner pane through the extra H_G increment, as in the
                ' packing loop of ItaAtu_Cal. H_G is a Single used as an index, so it is converted
                ' on each access.
                If WelbeRa.G_G_gap(i, k, H_G) = 1 Or WelbeRa.G_G_gap(i, k, H_G) = 3 Then
                    WelbeRa.G_Itaatsu(KI) = WelbeRa.tempo_G_Itaatsu(H_G) + WelbeRa.tempo_G_Itaatsu(H_G + 1)
                    WelbeRa.Awase_Ita(KI) = WelbeRa.G_Itaatsu(KI)
                    WelbeRa.Awase_Cal_T_mass(KI) = WelbeRa.tempo_G_Cal_thick(H_G) + WelbeRa.tempo_G_Cal_thick(H_G + 1)

                    ' For K_G_kousei_m 3, the plain sum is kept in Awase_Ita_mass while Awase_Ita
                    ' and Awase_Cal_T go through Lami_Thick mode 0.
                    If (WelbeRa.K_G_kousei_m(i, k) = 3) Then
                        WelbeRa.Awase_Ita_mass(KI) = WelbeRa.G_Itaatsu(KI)
                        WelbeRa.Awase_Ita(KI) = WelbeRa.Lami_Thick(WelbeRa.G_Itaatsu(KI), 0)
                        WelbeRa.Awase_Cal_T(KI) = WelbeRa.Lami_Thick(WelbeRa.Awase_Cal_T_mass(KI), 0)
                    End If

                    If (WelbeRa.K_G_kousei_m(i, k) = 6) Then
                        If WelbeRa.G_G_gap(i, k, 0) = 1 Then
                            WelbeRa.Awase_Ita(0) = WelbeRa.Lami_Thick(WelbeRa.G_Itaatsu(0), 0)
                        ElseIf WelbeRa.G_G_gap(i, k, 2) = 1 Then
                            WelbeRa.Awase_Ita(1) = WelbeRa.Lami_Thick(WelbeRa.G_Itaatsu(1), 0)
                        End If
                    End If

                    ' With TIG_Flag 1, a pair with gap code 1 gets the same Lami_Thick treatment;
                    ' pairs with code 3 are left as they are here.
                    If (WelbeRa.TIG_Flag(i, k) = 1) Then
                        If WelbeRa.G_G_gap(i, k, H_G) = 1 Then
                            WelbeRa.Awase_Ita_mass(KI) = WelbeRa.G_Itaatsu(KI)
                            WelbeRa.Awase_Ita(KI) = WelbeRa.Lami_Thick(WelbeRa.G_Itaatsu(KI), 0)
                            WelbeRa.Awase_Cal_T(KI) = WelbeRa.Lami_Thick(WelbeRa.Awase_Cal_T_mass(KI), 0)
                        End If
                    End If

                    H_G = H_G + 1
                    KI = KI + 1
                Else
                    ' A lone pane fills its slot directly, with the same value in the plain and
                    ' _mass arrays.
                    WelbeRa.G_Itaatsu(KI) = WelbeRa.tempo_G_Itaatsu(H_G)
                    WelbeRa.Awase_Ita_mass(KI) = WelbeRa.G_Itaatsu(KI)
                    WelbeRa.Awase_Ita(KI) = WelbeRa.G_Itaatsu(KI)
                    WelbeRa.Awase_Cal_T_mass(KI) = WelbeRa.tempo_G_Cal_thick(H_G)
                    WelbeRa.Awase_Cal_T(KI) = WelbeRa.Awase_Cal_T_mass(KI)
                    KI = KI + 1
                End If
            Next H_G
        End If

    End Sub

End Module
