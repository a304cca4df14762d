''' <summary>
''' Sizes and checks glass panes against five load cases, working on the shared state held in
''' WelbeRa. T_P_Case_Set first gathers each case's pressure and coefficients into the SHG_ arrays.
''' The long-term routines (names ending CalK) then do one of three jobs: search candidate
''' thicknesses until the load of pressure, snow and self-weight is within Kyoyo_P; work out MenSeKi
''' through Mitsuke_A; or flag the specified thickness as pass or fail. T_ItaAtu_CalT runs the
''' short-term search for single, laminated and insulating build-ups, comparing each candidate's
''' load with an allowable load built from Per_Stress, Str_Beta and the thickness squared. When
''' Cal_No is 2 it hands over to T_ShiYou_KaHi_CalT, which checks the specified thicknesses instead.
''' Kyoyou_Set and set_allow_strs supply the allowable stresses that the check reads, and the
''' module-level arrays carry per-pane thickness, weight, share and stress values between these
''' steps.
''' </summary>
Module tcalsub

    ''' <summary>
    ''' Pane thicknesses divided by 1000, one slot per pane; the squared or cubed value enters every
    ''' stress, allowable-load and deflection formula below.
    ''' </summary>
    Dim G_T(1) As Single
    ''' <summary>
    ''' Allowable loads per pane: from Kyoyo_P in the long-term routines, or, for insulating units,
    ''' the total load at which each pane reaches its allowable stress given its share of the load.
    ''' </summary>
    Dim K_P(1) As Single
    ''' <summary>
    ''' Self-weight loads returned by GiJyu for pane 0 and pane 1; they are added in the downward
    ''' case 0 and subtracted in cases 1 to 4.
    ''' </summary>
    Dim GJ_P(1) As Single

    ''' <summary>
    ''' Load-share factors for the two panes of an insulating unit, filled by strscal.Multi_Buntan_P
    ''' and used to split the total load.
    ''' </summary>
    Dim P_B(1) As Single
    ''' <summary>
    ''' Load carried by each pane of an insulating unit: the total load divided by WelbeRa.Hosei1
    ''' and multiplied by that pane's share.
    ''' </summary>
    Dim P_P(1) As Single
    ''' <summary>
    ''' Allowable stress per pane after layers have been grouped into panes; in the laminated search
    ''' the smaller of the two governs.
    ''' </summary>
    Dim P_S(1) As Single

    ''' <summary>
    ''' Allowable stress per layer index (0 to 5); for a paired layer the first index of the pair
    ''' holds the minimum of the four values in P_S_m1 to P_S_m4.
    ''' </summary>
    Dim P_S_m(5) As Single
    ''' <summary>
    ''' In VB.NET all four are Single; for a pair they hold each layer's stress at its own thickness
    ''' (1, 2) and each layer's glass at the combined thickness (3, 4).
    ''' </summary>
    Dim P_S_m1, P_S_m2, P_S_m3, P_S_m4 As Single

    Dim Cal_G_No As Integer

    ''' <summary>
    ''' Prepares the five load cases: index 0 takes the S values, 1 the H values and 2 to 4 the G1
    ''' to G3 values, all read later through the SHG_ arrays.
    ''' </summary>
    Public Sub T_P_Case_Set()

        ' Called before the copies; the pressure and coefficient fields read below are taken as
        ' they stand after it returns.
        Call T_Get_Sekkei_Fuuatsu()

        ' Each pressure passes through Format with Format0, so later load sums use the value in
        ' that display format rather than the raw one.
        WelbeRa.SHG_PP(0) = Format(WelbeRa.S_P, WelbeRa.Format0)
        WelbeRa.SHG_PP(1) = Format(WelbeRa.H_P, WelbeRa.Format0)
        WelbeRa.SHG_PP(2) = Format(WelbeRa.G1_P, WelbeRa.Format0)
        WelbeRa.SHG_PP(3) = Format(WelbeRa.G2_P, WelbeRa.Format0)
        WelbeRa.SHG_PP(4) = Format(WelbeRa.G3_P, WelbeRa.Format0)

        ' Only slot 0 has separate Cpe and Gpe values; slots 1 to 4 receive the combined CpeGpe
        ' figures in SHG_Cpe alone.
        WelbeRa.SHG_Cpe(0) = WelbeRa.Cpe
        WelbeRa.SHG_Gpe(0) = WelbeRa.Gpe
        WelbeRa.SHG_Cpe(1) = WelbeRa.H_CpeGpe
        WelbeRa.SHG_Cpe(2) = WelbeRa.G1_CpeGpe
        WelbeRa.SHG_Cpe(3) = WelbeRa.G2_CpeGpe
        WelbeRa.SHG_Cpe(4) = WelbeRa.G3_CpeGpe

        ' Slot 0 takes the S value and slots 1 to 4 all take WelbeRa.H_CpiGpi.
        WelbeRa.SHG_CGpi(0) = WelbeRa.S_CpiGpi
        WelbeRa.SHG_CGpi(1) = WelbeRa.H_CpiGpi
        WelbeRa.SHG_CGpi(2) = WelbeRa.H_CpiGpi
        WelbeRa.SHG_CGpi(3) = WelbeRa.H_CpiGpi
        WelbeRa.SHG_CGpi(4) = WelbeRa.H_CpiGpi

        ' Peak coefficients follow the same 0 to 4 order as SHG_PP.
        WelbeRa.SHG_Cf(0) = WelbeRa.S_CGpeak
        WelbeRa.SHG_Cf(1) = WelbeRa.H_CGpeak
        WelbeRa.SHG_Cf(2) = WelbeRa.G1_CGpeak
        WelbeRa.SHG_Cf(3) = WelbeRa.G2_CGpeak
        WelbeRa.SHG_Cf(4) = WelbeRa.G3_CGpeak

    End Sub

    ''' <summary>
    ''' For each of the five load cases, walks the candidate list G_Ita and keeps the first
    ''' thickness whose load does not exceed Kyoyo_P, writing it to ItaAtu and the allowable load to
    ''' KaJyu_KY.
    ''' </summary>
    Public Sub T_ItaAtu_CalK()
        '------------------------------------------------------------------------*
        '  機能       : 板厚の計算(長期)
        '------------------------------------------------------------------------*

        Dim Wkk As Integer
        Dim Kk As Integer
        Dim ii, Kii As Short
        Dim k As Short
        Dim IC As Single
        Dim iP As Short
        Dim IU, IL, LF As Short
        Dim PO As Single


        Kk = WelbeRa.Kaidaka_No

        ' Wkk picks which record in row 0 of the K_G_ tables is sized, through the type stored for
        ' the current Kaidaka_No.
        Wkk = WelbeRa.K_Shurui(WelbeRa.Kaidaka_No)

        ' Clearing first means that a case with no passing candidate, or an early exit below,
        ' leaves 0 in ItaAtu for both panes.
        For ii = 0 To 4
            For k = 0 To 1
                WelbeRa.ItaAtu(ii, k) = 0
            Next
        Next

        ' Only support type 0 is handled; any other value returns with ItaAtu all zero.
        If WelbeRa.K_G_Siji(0, Wkk) <> 0 Then Exit Sub

        ' Sets the pane thicknesses for record Wkk; a pane that is not varied in the search keeps
        ' the value set here.
        Call A_G_no_T_set(0, Wkk)

        ' IU and IL mark which pane takes the candidate thickness, and iP is the last candidate
        ' index; all three are read after the call.
        Call G_Ita_Flag_Set(0, Wkk, IU, IL, iP)

        ' Build-up code: 0 single pane, 1 laminated, 2 insulating, as labelled in
        ' T_ShiYou_KaHi_CalT; any other code sizes nothing.
        Select Case WelbeRa.K_G_kousei(0, Wkk)
            Case 0

                ' The outer loop is the load case and the inner one the candidate; Exit For leaves
                ' only the candidate loop, so each case is searched on its own. Because the first
                ' passing candidate wins, the result is the thinnest only if G_Ita runs from thin
                ' to thick.
                For ii = 0 To 4
                    For k = 0 To iP

                        WelbeRa.G_Itaatsu(0) = WelbeRa.G_Ita(k)
                        GJ_P(0) = GiJyu(WelbeRa.G_Itaatsu(0))

                        ' Case 0 is downward: self-weight, snow times Snow_F1 and the pressure add
                        ' up. Cases 1 to 4 subtract self-weight, so a pressure of 1500 with a
                        ' weight of 150 gives 1350.
                        Select Case ii
                            Case 0
                                WelbeRa.KaJyu(ii, 0) = GJ_P(0) + WelbeRa.Snow_P * WelbeRa.Snow_F1 + WelbeRa.SHG_PP(ii)
                                LF = 1
                            Case 1 To 4
                                WelbeRa.KaJyu(ii, 0) = WelbeRa.SHG_PP(ii) - GJ_P(0)
                                LF = -1
                        End Select

                        ' Kyoyo_P takes no arguments and is called again for every candidate after
                        ' G_Itaatsu(0) has been set.
                        K_P(0) = Kyoyo_P()

                        ' A load equal to the allowable is accepted.
                        If WelbeRa.KaJyu(ii, 0) <= K_P(0) Then
                            WelbeRa.KaJyu_KY(ii, 0) = K_P(0)
                            WelbeRa.ItaAtu(ii, 0) = WelbeRa.G_Itaatsu(0)
                            WelbeRa.ItaAtu(ii, 1) = WelbeRa.G_Itaatsu(0)
                            Exit For
                        End If
                    Next
                Next

            ' Laminated: both plies' self-weight counts, and only the ply flagged by IU or IL
            ' takes the candidate thickness; the other keeps its earlier value.
            Case 1

                For ii = 0 To 4
                    For k = 0 To iP

                        If IU = 1 Then WelbeRa.G_Itaatsu(0) = WelbeRa.G_Ita(k)
                        If IL = 1 Then WelbeRa.G_Itaatsu(1) = WelbeRa.G_Ita(k)
                        GJ_P(0) = GiJyu(WelbeRa.G_Itaatsu(0))
                        GJ_P(1) = GiJyu(WelbeRa.G_Itaatsu(1))

                        Select Case ii
                            Case 0

                                WelbeRa.KaJyu(ii, 0) = GJ_P(0) + GJ_P(1) + WelbeRa.Snow_P * WelbeRa.Snow_F1 + WelbeRa.SHG_PP(ii)
                                LF = 1
                            Case 1 To 4
                                WelbeRa.KaJyu(ii, 0) = WelbeRa.SHG_PP(ii) - GJ_P(0) - GJ_P(1)
                                LF = -1
                        End Select

                        K_P(0) = Kyoyo_P()

                        ' On success both plies are recorded, the unflagged one at its fixed
                        ' thickness.
                        If WelbeRa.KaJyu(ii, 0) <= K_P(0) Then
                            WelbeRa.KaJyu_KY(ii, 0) = K_P(0)
                            For Kii = 0 To 1
                                WelbeRa.ItaAtu(ii, Kii) = WelbeRa.G_Itaatsu(Kii)
                            Next
                            Exit For
                        End If
                    Next
                Next

                '****************************************************************************
                '2 硝子計算  近似計算ではない
                '****************************************************************************
            Case 2

                ' Insulating pair: the same candidate search, but a candidate is evaluated only
                ' when the flag and ratio test below passes.
                For ii = 0 To 4
                    For k = 0 To iP

                        If IU = 1 Then WelbeRa.G_Itaatsu(0) = WelbeRa.G_Ita(k)
                        If IL = 1 Then WelbeRa.G_Itaatsu(1) = WelbeRa.G_Ita(k)
                        '2 組み合わせ板厚が決まる。

                        For Kii = 0 To 1
                            ' Thickness divided by 1000 for the ratio test; self-weight still uses
                            ' the raw thickness.
                            G_T(Kii) = WelbeRa.G_Itaatsu(Kii) / 1000
                            GJ_P(Kii) = GiJyu(WelbeRa.G_Itaatsu(Kii))
                        Next

                        ' Awase_Ita is the thickness used for the pair; a pane whose glass number
                        ' lies in [Awa_No, Spa_No) takes Lami_Thick mode 0 of its thickness
                        ' instead of the raw value.
                        For Kii = 0 To 1
                            WelbeRa.Awase_Ita(Kii) = WelbeRa.G_Itaatsu(Kii)

                            If WelbeRa.K_G_No(0, Wkk, Kii) >= WelbeRa.Awa_No And WelbeRa.K_G_No(0, Wkk, Kii) < WelbeRa.Spa_No Then
                                WelbeRa.Awase_Ita(Kii) = WelbeRa.Lami_Thick(WelbeRa.G_Itaatsu(Kii), 0)
                            End If
                        Next

                        ' PO is the larger thickness over the smaller, so it is always at least 1.
                        ' Thicknesses 6 and 3 give 2.0, which passes the 2.5 limit; 8 and 3 give
                        ' about 2.67, and that candidate is skipped.
                        If G_T(0) > G_T(1) Then
                            PO = G_T(0) / G_T(1)
                        Else
                            PO = G_T(1) / G_T(0)
                        End If

                        ' Set_Data(4) must be 0 and the ratio at most 2.5; otherwise nothing is
                        ' written for this candidate, so ItaAtu can stay 0 for a case.
                        If WelbeRa.Set_Data(4) = 0 And PO <= 2.5 Then

                            Select Case ii
                                Case 0

                                    ' IC holds the external part of the load, before the two
                                    ' self-weights are applied.
                                    IC = WelbeRa.Snow_P * WelbeRa.Snow_F1 + WelbeRa.SHG_PP(ii)
                                    LF = 1
                                    WelbeRa.KaJyu(ii, 0) = IC + GJ_P(0) + GJ_P(1)
                                Case 1 To 4
                                    IC = WelbeRa.SHG_PP(ii)
                                    LF = -1
                                    WelbeRa.KaJyu(ii, 0) = IC - GJ_P(0) - GJ_P(1)
                            End Select

                            K_P(0) = T_Kyoyo_P(LF)


                            K_P(0) = Kyoyo_P()

                            ' Same acceptance rule as the single and laminated branches: the first
                            ' candidate whose load is within the allowable is kept.
                            If WelbeRa.KaJyu(ii, 0) <= K_P(0) Then

                                WelbeRa.KaJyu_KY(ii, 0) = K_P(0)
                                For Kii = 0 To 1
                                    WelbeRa.ItaAtu(ii, Kii) = WelbeRa.G_Itaatsu(Kii)
                                Next
                                Exit For
                            End If
                        End If
                    Next
                Next

            ' Unknown build-up codes leave the cleared zeros.
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Works out MenSeKi for each of the five load cases by passing the case load to Mitsuke_A; the
    ''' load is built as in the long-term search but from the current thicknesses.
    ''' </summary>
    Public Sub T_MenSeKi_CalK(ByRef k As Short)

        Dim ii, LF, Igk As Short


        ' Support types other than 0 return without touching MenSeKi.
        If WelbeRa.K_G_Siji(0, k) <> 0 Then Exit Sub

        ' Sets G_Itaatsu for record k; the self-weights below are read from it.
        Call A_G_no_T_set(0, k)


        ' Both self-weights are computed, but the second is used only when the build-up code is 1
        ' or more.
        For ii = 0 To 1

            GJ_P(ii) = GiJyu(WelbeRa.G_Itaatsu(ii))

        Next

        ' Case 0 is downward with snow; cases 1 to 4 subtract self-weight from the pressure.
        For Igk = 0 To 4
            Select Case Igk
                Case 0

                    WelbeRa.KaJyu(Igk, 0) = GJ_P(0) + WelbeRa.Snow_P * WelbeRa.Snow_F1 + WelbeRa.SHG_PP(Igk)
                    LF = 1
                    ' Laminated and insulating build-ups add the second pane's weight.
                    If WelbeRa.K_G_kousei(0, k) >= 1 Then
                        WelbeRa.KaJyu(Igk, 0) = WelbeRa.KaJyu(Igk, 0) + GJ_P(1)
                    End If


                Case 1 To 4
                    WelbeRa.KaJyu(Igk, 0) = WelbeRa.SHG_PP(Igk) - GJ_P(0)
                    LF = -1
                    If WelbeRa.K_G_kousei(0, k) >= 1 Then
                        WelbeRa.KaJyu(Igk, 0) = WelbeRa.KaJyu(Igk, 0) - GJ_P(1)
                    End If

            End Select
            ' One value per load case, so MenSeKi(0) to MenSeKi(4) follow the SHG_PP order.
            WelbeRa.MenSeKi(Igk) = Mitsuke_A(WelbeRa.KaJyu(Igk, 0))

        Next
    End Sub


    ''' <summary>
    ''' Long-term check of the specified thicknesses of record k: builds each case load and sets
    ''' KaHi to 1 where the load is within Kyoyo_P, else 0.
    ''' </summary>
    Public Sub T_ShiYou_KaHi_CalK(ByRef k As Short)

        Dim ii, LF, Igk As Short


        ' Support types other than 0 return with KaHi as an earlier run left it.
        If WelbeRa.K_G_Siji(0, k) <> 0 Then Exit Sub

        Call A_G_no_T_set(0, k)

        ' Replaces the thicknesses set by A_G_no_T_set with the specified values from K_G_Thick,
        ' so the check uses exactly what was entered.
        For ii = 0 To 1
            WelbeRa.G_Itaatsu(ii) = WelbeRa.K_G_Thick(0, k, ii)
            GJ_P(ii) = GiJyu(WelbeRa.G_Itaatsu(ii))
        Next

        For Igk = 0 To 4
            Select Case Igk
                Case 0

                    WelbeRa.KaJyu(Igk, 0) = GJ_P(0) + WelbeRa.Snow_P * WelbeRa.Snow_F1 + WelbeRa.SHG_PP(Igk)
                    LF = 1
                    If WelbeRa.K_G_kousei(0, k) >= 1 Then
                        WelbeRa.KaJyu(Igk, 0) = WelbeRa.KaJyu(Igk, 0) + GJ_P(1)
                    End If


                Case 1 To 4
                    WelbeRa.KaJyu(Igk, 0) = WelbeRa.SHG_PP(Igk) - GJ_P(0)
                    LF = -1
                    If WelbeRa.K_G_kousei(0, k) >= 1 Then
                        WelbeRa.KaJyu(Igk, 0) = WelbeRa.KaJyu(Igk, 0) - GJ_P(1)
                    End If

            End Select
            ' The allowable is recalculated and stored per case, so KaJyu and KaJyu_KY can be
            ' compared slot by slot.
            WelbeRa.KaJyu_KY(Igk, 0) = Kyoyo_P()

            ' Reset to fail before testing; equality counts as a pass.
            WelbeRa.KaHi(Igk, 0) = 0
            If WelbeRa.KaJyu(Igk, 0) <= WelbeRa.KaJyu_KY(Igk, 0) Then
                WelbeRa.KaHi(Igk, 0) = 1
            End If

        Next
    End Sub


    ''' <summary>
    ''' Short-term thickness search for record k of row i, over five load cases and, for case 0, up
    ''' to three sub-cases j. For each case it steps through the nominal thicknesses of the glass
    ''' being sized and compares the case load with an allowable load from Per_Stress. The first
    ''' candidate that passes is recorded in SHG_TT, along with the results and display strings.
    ''' When Cal_No is 2 it checks the specified build-up instead.
    ''' </summary>
    Public Sub T_ItaAtu_CalT(ByVal i, ByVal k)
        '------------------------------------------------------------------------*
        '  機能       : 板厚の計算(短期)
        '------------------------------------------------------------------------*

        Dim ii As Short
        Dim iP As Short
        Dim R1 As Single
        Dim j, iU, iL As Short
        Dim k3, i3 As Short
        Dim ig, jMax, Up_Flag As Short
        Dim jc As Short
        Dim r As Short
        Dim Ix As Integer
        Dim jj As Single

        Dim ArrNoFlag As Integer

        Dim lorde_A1 As Single
        Dim lorde_fc As Single

        ' Copies layers 0 to Num_glass(i, k) into the working arrays; tempo_G_Itaatsu is later
        ' overwritten with candidates, while the specified values stay in K_G_Thick.
        For ig = 0 To WelbeRa.Num_glass(i, k)
            WelbeRa.G_No(ig) = WelbeRa.K_G_No(i, k, ig)
            WelbeRa.tempo_G_Itaatsu(ig) = WelbeRa.K_G_Thick(i, k, ig)
            WelbeRa.tempo_G_Cal_thick(ig) = WelbeRa.K_G_Cal_T(i, k, ig)
            ' ArrNoFlag ends as the last layer with thickness 0, so (6, 0, 5) gives 1; it stays 0
            ' when no layer is 0. Its glass type sets how many candidates the laminated and
            ' insulating searches try.
            If WelbeRa.tempo_G_Itaatsu(ig) = 0 Then
                ArrNoFlag = ig
            End If
        Next

        ' Clears the result thicknesses for every case, both panes and all three sub-cases, so a
        ' case with no passing candidate reads 0 unless its pane is fixed below.
        For ii = 0 To 4
            For j = 0 To 2
                For k3 = 0 To 1
                    WelbeRa.SHG_TT(ii, k3, j) = 0
                Next
            Next
        Next

        Call A_G_no_T_set(0, k)
        Call G_Ita_Flag_Set(0, k, iU, iL, iP)

        ' A pane that is not being sized keeps its specified thickness in every case and sub-case.
        If iU = 0 Then

            For ii = 0 To 4
                For j = 0 To 2
                    WelbeRa.SHG_TT(ii, 0, j) = WelbeRa.K_G_Thick(0, k, 0)
                Next j
            Next ii
        End If

        If iL = 0 Then
            For ii = 0 To 4
                For j = 0 To 2
                    WelbeRa.SHG_TT(ii, 1, j) = WelbeRa.K_G_Thick(0, k, 1)
                Next j
            Next ii
        End If

        ' Panel sizes are divided by 1000 before Solve runs.
        WelbeRa.Size_A = WelbeRa.K_G_Size(0, k, 0) / 1000
        WelbeRa.Size_B = WelbeRa.K_G_Size(0, k, 1) / 1000

        ' Solve is called with the support type; any Siji_No other than 0, 1 or 2 skips it.
        If WelbeRa.Siji_No = 0 Then
            Call Solve(0)
        ElseIf WelbeRa.Siji_No = 1 Then
            Call Solve(1)
        ElseIf WelbeRa.Siji_No = 2 Then
            Call Solve(2)
        End If

        ' Cal_No 0 searches thicknesses and 2 checks the given ones; any other value does nothing
        ' beyond the set-up above.
        If WelbeRa.Cal_No = 0 Then
            Select Case WelbeRa.K_G_kousei(0, k)
                ' Single pane.
                Case 0

                    ' Case 0 has three sub-cases: j 0 with pressure plus snow times Snow_F1, and j
                    ' 1 and 2 with snow alone. Other cases use only j 0.
                    For ii = 0 To 4

                        If ii = 0 Then
                            jMax = 2
                        Else
                            jMax = 0
                        End If

                        For j = 0 To jMax

                            WelbeRa.CalThickTopFlag(i, 0, k, ii, j) = 0

                            ' Tries each nominal thickness of the glass type in index order; the
                            ' first one to pass stops the loop.
                            For i3 = 0 To WelbeRa.num_G_thick(WelbeRa.G_No(0))
                                WelbeRa.G_SelNomThick(0) = WelbeRa.G_NomThick(WelbeRa.K_G_No(i, k, 0), i3)

                                WelbeRa.G_Itaatsu(0) = WelbeRa.G_NomThick(WelbeRa.K_G_No(i, k, 0), i3)
                                GJ_P(0) = GiJyu(WelbeRa.G_Itaatsu(0))

                                ig = 0

                                G_T(ig) = WelbeRa.G_Itaatsu(ig) / 1000

                                ' The load includes the candidate's own weight, so a thicker pane
                                ' adds load as well as strength.
                                If ii = 0 Then
                                    If j = 0 Then
                                        WelbeRa.SHG_PT(ii, 0, j) = GJ_P(0) + WelbeRa.Snow_P * WelbeRa.Snow_F1 + WelbeRa.SHG_PP(ii)
                                    Else
                                        WelbeRa.SHG_PT(ii, 0, j) = GJ_P(0) + WelbeRa.Snow_P
                                    End If
                                Else
                                    WelbeRa.SHG_PT(ii, 0, j) = WelbeRa.SHG_PP(ii) - GJ_P(0)
                                End If

                                ' Fills Per_Stress for this glass at this thickness. The column
                                ' follows the support type (0 reads column 0, others column 1),
                                ' and sub-case 2 reads row 1.
                                Call Get_Per_Stress(WelbeRa.K_G_No(0, k, 0), WelbeRa.G_Itaatsu(0))
                                If WelbeRa.Siji_No = 0 Then
                                    R1 = WelbeRa.Per_Stress(0, 0)
                                    If j = 2 Then R1 = WelbeRa.Per_Stress(1, 0)
                                Else
                                    R1 = WelbeRa.Per_Stress(0, 1)
                                    If j = 2 Then R1 = WelbeRa.Per_Stress(1, 1)
                                End If


                                WelbeRa.SHG_SYT(ii, 0, j) = R1

                                ' The allowable load is the stress over Str_Beta times the
                                ' thickness squared, so going from 3 to 6 mm (0.003 to 0.006)
                                ' raises it fourfold.
                                WelbeRa.SHG_K_PT(ii, 0, j) = R1 / WelbeRa.Str_Beta * G_T(0) * G_T(0)


                                ' A load equal to the allowable passes. Both result slots get the
                                ' same thickness because there is only one pane.
                                If WelbeRa.SHG_PT(ii, 0, j) <= WelbeRa.SHG_K_PT(ii, 0, j) Then
                                    WelbeRa.SHG_TT(ii, 0, j) = WelbeRa.G_Itaatsu(0)
                                    WelbeRa.SHG_TT(ii, 1, j) = WelbeRa.G_Itaatsu(0)
                                    ' The actual stress reverses the allowable formula, so at
                                    ' acceptance it is at most R1.
                                    WelbeRa.SHG_ST(ii, 0, j) = WelbeRa.SHG_PT(ii, 0, j) * WelbeRa.Str_Beta / G_T(0) / G_T(0)
                                    WelbeRa.CalThickTopFlag(i, 0, k, ii, j) = 1

                                    Exit For
                                Else

                                    ' SHG_PT is rebuilt at the start of each pass, so this removal
                                    ' of self-weight lasts only when no candidate passes; the
                                    ' stored and displayed load then excludes the last candidate's
                                    ' weight.
                                    If ii = 0 Then
                                        WelbeRa.SHG_PT(ii, 0, j) = WelbeRa.SHG_PT(ii, 0, j) - GJ_P(0)
                                    Else
                                        WelbeRa.SHG_PT(ii, 0, j) = WelbeRa.SHG_PT(ii, 0, j) + GJ_P(0)
                                    End If
                                End If
                            Next


                            jc = WelbeRa.Num_glass(i, k)

                            For ig = 0 To jc
                                ' Layers marked -2 are the ones being sized and take the searched
                                ' thickness; the others report their specified thickness.
                                If WelbeRa.K_G_Thick_No(i, k, ig) = -2 Then
                                    WelbeRa.ReqThick_Top(k, ii, j, ig) = WelbeRa.G_Itaatsu(ig)
                                Else
                                    WelbeRa.ReqThick_Top(k, ii, j, ig) = WelbeRa.K_G_Thick(i, k, ig)
                                End If

                                ' Each layer's mass entry is set from pane 0's weight.
                                WelbeRa.G_mass_reqTop(k, ii, ig, j) = Format(GJ_P(0), WelbeRa.Format0)
                            Next
                            WelbeRa.G_mass(k, 0) = Format(GJ_P(0), WelbeRa.Format0)

                            WelbeRa.disp_SHG_PT(k, ii, 0, j) = Format(WelbeRa.SHG_PT(ii, 0, j), WelbeRa.Format0)
                            WelbeRa.disp_SHG_PP(k, ii) = Format(WelbeRa.SHG_PP(ii), WelbeRa.Format0)
                            ' Stresses are divided by 1,000,000 for display; loads are shown
                            ' unscaled.
                            WelbeRa.disp_SHG_ST(k, ii, 0, j) = Format(WelbeRa.SHG_ST(ii, 0, j) / 1000000, WelbeRa.Format1)
                            WelbeRa.disp_SHG_K_PT(k, ii, 0, j) = Format(WelbeRa.SHG_K_PT(ii, 0, j), WelbeRa.Format0)
                            WelbeRa.disp_SHG_SYT(k, ii, 0, j) = Format(WelbeRa.SHG_SYT(ii, 0, j) / 1000000, WelbeRa.Format1)

                        Next
                    Next


                ' Laminated pair: one shared candidate index drives every layer marked -2, and
                ' both plies are assessed with a common thickness taken from Lami_Thick.
                Case 1

                    ' The candidate count comes from the glass type of the zero-thickness layer
                    ' found earlier.
                    r = WelbeRa.num_G_thick(WelbeRa.G_No(ArrNoFlag))

                    ' Snapshot of Per_Stress for glass 0 just above the FL_Kyoyou_Atsumi(2)
                    ' thickness; it becomes the cap for Pw_No plies below. It is taken before the
                    ' loop because every later Get_Per_Stress call overwrites Per_Stress.
                    Call Get_Per_Stress(0, WelbeRa.FL_Kyoyou_Atsumi(2) + 1)

                    For i3 = 0 To 1
                        For j = 0 To 1
                            WelbeRa.FL_Per_Stress(i3, j) = WelbeRa.Per_Stress(i3, j)
                        Next
                    Next

                    For ii = 0 To 4

                        If ii = 0 Then
                            jMax = 2
                        Else
                            jMax = 0
                        End If

                        For j = 0 To jMax
                            WelbeRa.CalThickTopFlag(i, 0, k, ii, j) = 0

                            ' Each pass restores the working thicknesses from tempo_G_Itaatsu,
                            ' then sets every -2 layer to the i3-th nominal thickness of its glass
                            ' type.
                            For i3 = 0 To r
                                jc = WelbeRa.Num_glass(i, k)
                                For ig = 0 To jc
                                    WelbeRa.G_Itaatsu(ig) = WelbeRa.tempo_G_Itaatsu(ig)
                                    If WelbeRa.K_G_Thick_No(i, k, ig) = -2 Then
                                        WelbeRa.tempo_G_Itaatsu(ig) = WelbeRa.G_NomThick(WelbeRa.K_G_No(i, k, ig), i3)
                                        WelbeRa.G_Itaatsu(ig) = WelbeRa.tempo_G_Itaatsu(ig)
                                    End If
                                Next


                                ' Only the first two layers form the laminated pair.
                                For ig = 0 To 1

                                    G_T(ig) = WelbeRa.G_Itaatsu(ig) / 1000
                                    GJ_P(ig) = GiJyu(WelbeRa.G_Itaatsu(ig))
                                Next

                                If ii = 0 Then
                                    If j = 0 Then
                                        WelbeRa.SHG_PT(ii, 0, j) = GJ_P(0) + GJ_P(1) + WelbeRa.Snow_P * WelbeRa.Snow_F1 + WelbeRa.SHG_PP(ii)
                                    Else

                                        WelbeRa.SHG_PT(ii, 0, j) = GJ_P(0) + GJ_P(1) + WelbeRa.Snow_P

                                    End If
                                Else
                                    WelbeRa.SHG_PT(ii, 0, j) = WelbeRa.SHG_PP(ii) - GJ_P(0) - GJ_P(1)
                                End If

                                For ig = 0 To 1
                                    ' Glass number 0 is looked up at the combined thickness of
                                    ' both plies; any other glass at the ply's own thickness.
                                    If WelbeRa.K_G_No(0, k, ig) <> 0 Then
                                        Call Get_Per_Stress(WelbeRa.K_G_No(0, k, ig), WelbeRa.G_Itaatsu(ig))
                                    Else
                                        Call Get_Per_Stress(WelbeRa.K_G_No(0, k, ig), WelbeRa.G_Itaatsu(0) + WelbeRa.G_Itaatsu(1))
                                    End If

                                    ' Row and column follow the same rule as for the single pane,
                                    ' and lorde_A1 takes the matching cap from the snapshot.
                                    If WelbeRa.Siji_No = 0 Then
                                        P_S(ig) = WelbeRa.Per_Stress(0, 0)
                                        lorde_A1 = WelbeRa.FL_Per_Stress(0, 0)
                                        If j = 2 Then
                                            P_S(ig) = WelbeRa.Per_Stress(1, 0)
                                            lorde_A1 = WelbeRa.FL_Per_Stress(1, 0)
                                        End If
                                    Else
                                        P_S(ig) = WelbeRa.Per_Stress(0, 1)
                                        lorde_A1 = WelbeRa.FL_Per_Stress(0, 1)
                                        If j = 2 Then
                                            P_S(ig) = WelbeRa.Per_Stress(1, 1)
                                            lorde_A1 = WelbeRa.FL_Per_Stress(1, 1)
                                        End If
                                    End If


                                    ' A Pw_No ply is limited to the snapshot value when the pair
                                    ' is thicker than FL_Kyoyou_Atsumi(2); for example, plies of 6
                                    ' and 6 against a limit of 10.
                                    If WelbeRa.K_G_No(0, k, ig) = WelbeRa.Pw_No And WelbeRa.G_Itaatsu(0) + WelbeRa.G_Itaatsu(1) > WelbeRa.FL_Kyoyou_Atsumi(2) Then
                                        If P_S(ig) > lorde_A1 Then
                                            P_S(ig) = lorde_A1
                                        End If
                                    End If

                                Next

                                ' The weaker ply governs the pair.
                                If P_S(0) < P_S(1) Then
                                    R1 = P_S(0)
                                Else
                                    R1 = P_S(1)
                                End If

                                ' Lami_Thick mode 2 of the summed ply thicknesses takes the place
                                ' of the thickness in both the allowable and the stress formula.
                                lorde_fc = WelbeRa.Lami_Thick(G_T(0) + G_T(1), 2)

                                WelbeRa.SHG_K_PT(ii, 0, j) = R1 / WelbeRa.Str_Beta * lorde_fc * lorde_fc


                                ' A pass records both ply thicknesses for this case. A fail falls
                                ' through to the self-weight adjustment, which persists only if no
                                ' candidate passes.
                                If WelbeRa.SHG_PT(ii, 0, j) <= WelbeRa.SHG_K_PT(ii, 0, j) Then

                                    For ig = 0 To 1
                                        WelbeRa.SHG_TT(ii, ig, j) = WelbeRa.G_Itaatsu(ig)
                                    Next
                                    WelbeRa.SHG_ST(ii, 0, j) = WelbeRa.SHG_PT(ii, 0, j) * WelbeRa.Str_Beta / lorde_fc / lorde_fc

                                    WelbeRa.CalThickTopFlag(i, 0, k, ii, j) = 1

                                    Exit For
                                Else
                                    If ii = 0 Then
                                        WelbeRa.SHG_PT(ii, 0, j) = WelbeRa.SHG_PT(ii, 0, j) - GJ_P(0) - GJ_P(1)
                                    Else
                                        WelbeRa.SHG_PT(ii, 0, j) = WelbeRa.SHG_PT(ii, 0, j) + GJ_P(0) + GJ_P(1)
                                    End If
                                End If
                            Next

                            jc = WelbeRa.Num_glass(i, k)
                            For ig = 0 To jc

                                If WelbeRa.K_G_Thick_No(i, k, ig) = -2 Then
                                    WelbeRa.ReqThick_Top(k, ii, j, ig) = WelbeRa.G_Itaatsu(ig)
                                Else
                                    WelbeRa.ReqThick_Top(k, ii, j, ig) = WelbeRa.K_G_Thick(i, k, ig)
                                End If

                                WelbeRa.G_mass_reqTop(k, ii, ig, j) = Format(GJ_P(ig), WelbeRa.Format0)
                            Next

                            WelbeRa.G_mass(k, 0) = Format(GJ_P(0), WelbeRa.Format0)
                            WelbeRa.disp_SHG_PT(k, ii, 0, j) = Format(WelbeRa.SHG_PT(ii, 0, j), WelbeRa.Format0)
                            WelbeRa.disp_SHG_PT(k, ii, 1, j) = Format(WelbeRa.SHG_PT(ii, 1, j), WelbeRa.Format0)
                            WelbeRa.disp_SHG_PP(k, ii) = Format(WelbeRa.SHG_PP(ii), WelbeRa.Format0)

                            WelbeRa.disp_SHG_ST(k, ii, 0, j) = Format(WelbeRa.SHG_ST(ii, 0, j) / 1000000, WelbeRa.Format1)
                            WelbeRa.disp_SHG_ST(k, ii, 1, j) = Format(WelbeRa.SHG_ST(ii, 0, j) / 1000000, WelbeRa.Format1)

                            WelbeRa.disp_SHG_K_PT(k, ii, 0, j) = Format(WelbeRa.SHG_K_PT(ii, 0, j), WelbeRa.Format0)

                            ' The governing allowable R1 is shown for both plies.
                            WelbeRa.disp_SHG_SYT(k, ii, 0, j) = Format(R1 / 1000000, WelbeRa.Format1)
                            WelbeRa.disp_SHG_SYT(k, ii, 1, j) = Format(R1 / 1000000, WelbeRa.Format1)

                        Next
                    Next


                ' Insulating unit: layers are grouped into two panes and the load is split by the
                ' Multi_Buntan_P shares. A candidate passes when the total load is within the
                ' smaller of the two panes' allowable totals.
                Case 2
                    Up_Flag = 0
                    r = WelbeRa.num_G_thick(WelbeRa.G_No(ArrNoFlag))
                    For ii = 0 To 4

                        If iU = 1 Then
                            Up_Flag = 0
                        Else
                            Up_Flag = 1
                        End If

                        If ii = 0 Then
                            jMax = 2
                        Else
                            jMax = 0
                        End If

                        ' Step 2 evaluates only sub-cases 0 and 2 of case 0; sub-case 1 results
                        ' are not written here.
                        For j = 0 To jMax Step 2

                            WelbeRa.CalThickTopFlag(i, 0, k, ii, j) = 0

                            ' Every -2 layer takes the i3-th nominal thickness of its own glass
                            ' type.
                            For i3 = 0 To r
                                jc = WelbeRa.Num_glass(i, k)
                                For ig = 0 To jc
                                    If WelbeRa.K_G_Thick_No(i, k, ig) = -2 Then
                                        WelbeRa.tempo_G_Itaatsu(ig) = WelbeRa.G_NomThick(WelbeRa.K_G_No(i, k, ig), i3)
                                    End If
                                Next

                                ' With exactly two layers, each layer is a pane of its own, with
                                ' the same value for bending thickness and mass.
                                If WelbeRa.Num_glass(i, k) = 1 Then
                                    For ig = 0 To 1
                                        WelbeRa.G_Itaatsu(ig) = WelbeRa.tempo_G_Itaatsu(ig)

                                        WelbeRa.Awase_Ita(ig) = WelbeRa.G_Itaatsu(ig)
                                        WelbeRa.Awase_Ita_mass(ig) = WelbeRa.G_Itaatsu(ig)
                                    Next
                                End If

                                If WelbeRa.Num_glass(i, k) >= 2 Then

                                    Ix = 0

                                    ' jj walks the layers and Ix the panes. A gap code of 1 or 3
                                    ' joins layer jj with jj+1 into one pane and skips the
                                    ' partner; three layers (5, 5, 6) with code 1 on layer 0 give
                                    ' panes of 10 and 6.
                                    For jj = 0 To WelbeRa.Num_glass(i, k)
                                        If WelbeRa.G_G_gap(i, k, jj) = 1 Or WelbeRa.G_G_gap(i, k, jj) = 3 Then
                                            WelbeRa.G_Itaatsu(Ix) = WelbeRa.tempo_G_Itaatsu(jj) + WelbeRa.tempo_G_Itaatsu(jj + 1)

                                            WelbeRa.Awase_Ita(Ix) = WelbeRa.G_Itaatsu(Ix)
                                            WelbeRa.Awase_Ita_mass(Ix) = WelbeRa.G_Itaatsu(Ix)

                                            ' For build-up code 3, the joined pane's bending
                                            ' thickness is Lami_Thick mode 0 of the sum, while its
                                            ' mass still uses the plain sum.
                                            If WelbeRa.K_G_kousei_m(i, k) = 3 Then
                                                WelbeRa.Awase_Ita(Ix) = WelbeRa.Lami_Thick(WelbeRa.G_Itaatsu(Ix), 0)
                                                WelbeRa.Awase_Ita_mass(Ix) = WelbeRa.G_Itaatsu(Ix)
                                            End If
                                            jj = jj + 1
                                            Ix = Ix + 1
                                        Else
                                            WelbeRa.G_Itaatsu(Ix) = WelbeRa.tempo_G_Itaatsu(jj)

                                            WelbeRa.Awase_Ita(Ix) = WelbeRa.G_Itaatsu(Ix)
                                            WelbeRa.Awase_Ita_mass(Ix) = WelbeRa.G_Itaatsu(Ix)

                                            Ix = Ix + 1
                                        End If
                                    Next

                                End If

                                ' Only two panes are carried forward: bending thickness from
                                ' Awase_Ita and weight from Awase_Ita_mass.
                                For ig = 0 To 1

                                    G_T(ig) = WelbeRa.Awase_Ita(ig) / 1000
                                    '2020/7/28 複層の質量については個別で計算する(tempo_G_Itaatsu(1))
                                    GJ_P(ig) = GiJyu(WelbeRa.Awase_Ita_mass(ig))

                                Next

                                ' Ratio of the thicker pane to the thinner, reusing lorde_A1; it
                                ' is tested against 2.5 below.
                                If G_T(0) > G_T(1) Then
                                    lorde_A1 = G_T(0) / G_T(1)
                                Else
                                    lorde_A1 = G_T(1) / G_T(0)
                                End If

                                ' Fills P_B(0) and P_B(1), the share of the load taken by each
                                ' pane.
                                Call strscal.Multi_Buntan_P(0, k, P_B(0), P_B(1))
                                If ii = 0 Then
                                    If j = 0 Then
                                        WelbeRa.SHG_PT(ii, 0, j) = WelbeRa.Snow_P * WelbeRa.Snow_F1 + WelbeRa.SHG_PP(0) + GJ_P(0) + GJ_P(1)
                                    Else
                                        WelbeRa.SHG_PT(ii, 0, j) = WelbeRa.Snow_P + GJ_P(0) + GJ_P(1)
                                    End If
                                Else
                                    WelbeRa.SHG_PT(ii, 0, j) = WelbeRa.SHG_PP(ii) - GJ_P(0) - GJ_P(1)
                                End If


                                ' Each pane's load is the total divided by Hosei1 times its share:
                                ' a total of 2000 with shares 0.6 and 0.4 and Hosei1 of 1 gives
                                ' 1200 and 800.
                                For ig = 0 To 1
                                    P_P(ig) = WelbeRa.SHG_PT(ii, 0, j) / WelbeRa.Hosei1 * P_B(ig)
                                Next

                                ' Candidates that fail the flag or ratio test are not evaluated
                                ' and go straight to the self-weight adjustment.
                                If WelbeRa.Set_Data(4) = 0 And lorde_A1 <= 2.5 Then


                                    ' Builds the allowable stress per layer. Sub-case 0 reads row
                                    ' 0 and sub-case 2 row 1; Siji_No 0 reads column 0, and 1 or 2
                                    ' read column 1. Any other Siji_No leaves earlier values in
                                    ' place.
                                    For ig = 0 To WelbeRa.Num_glass(i, k)
                                        ' Gap code 1 marks a pair: four lookups are made, the
                                        ' smallest is kept in the first layer's slot, and the loop
                                        ' index then skips the partner.
                                        If WelbeRa.G_G_gap(i, k, ig) = 1 Then

                                            Call Get_Per_Stress(WelbeRa.K_G_No(i, k, ig), WelbeRa.tempo_G_Itaatsu(ig))
                                            If WelbeRa.Siji_No = 0 Then
                                                If j = 0 Then
                                                    P_S_m1 = WelbeRa.Per_Stress(0, 0)
                                                Else
                                                    P_S_m1 = WelbeRa.Per_Stress(1, 0)
                                                End If
                                            ElseIf WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                                                If j = 0 Then
                                                    P_S_m1 = WelbeRa.Per_Stress(0, 1)
                                                Else
                                                    P_S_m1 = WelbeRa.Per_Stress(1, 1)

                                                End If
                                            End If

                                            Call Get_Per_Stress(WelbeRa.K_G_No(i, k, ig + 1), WelbeRa.tempo_G_Itaatsu(ig + 1))
                                            If WelbeRa.Siji_No = 0 Then
                                                If j = 0 Then
                                                    P_S_m2 = WelbeRa.Per_Stress(0, 0)
                                                Else
                                                    P_S_m2 = WelbeRa.Per_Stress(1, 0)
                                                End If
                                            ElseIf WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                                                If j = 0 Then
                                                    P_S_m2 = WelbeRa.Per_Stress(0, 1)
                                                Else
                                                    P_S_m2 = WelbeRa.Per_Stress(1, 1)

                                                End If
                                            End If

                                            ' The pair is also looked up at its combined
                                            ' thickness, under each layer's glass type in turn.
                                            Call Get_Per_Stress(WelbeRa.K_G_No(i, k, ig), WelbeRa.tempo_G_Itaatsu(ig) + WelbeRa.tempo_G_Itaatsu(ig + 1))
                                            If WelbeRa.Siji_No = 0 Then
                                                If j = 0 Then
                                                    P_S_m3 = WelbeRa.Per_Stress(0, 0)
                                                Else
                                                    P_S_m3 = WelbeRa.Per_Stress(1, 0)
                                                End If
                                            ElseIf WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                                                If j = 0 Then
                                                    P_S_m3 = WelbeRa.Per_Stress(0, 1)
                                                Else
                                                    P_S_m3 = WelbeRa.Per_Stress(1, 1)

                                                End If
                                            End If

                                            Call Get_Per_Stress(WelbeRa.K_G_No(i, k, ig + 1), WelbeRa.tempo_G_Itaatsu(ig) + WelbeRa.tempo_G_Itaatsu(ig + 1))
                                            If WelbeRa.Siji_No = 0 Then
                                                If j = 0 Then
                                                    P_S_m4 = WelbeRa.Per_Stress(0, 0)
                                                Else
                                                    P_S_m4 = WelbeRa.Per_Stress(1, 0)
                                                End If
                                            ElseIf WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                                                If j = 0 Then
                                                    P_S_m4 = WelbeRa.Per_Stress(0, 1)
                                                Else
                                                    P_S_m4 = WelbeRa.Per_Stress(1, 1)

                                                End If
                                            End If

                                            P_S_m(ig) = P_S_m1

                                            If P_S_m(ig) > P_S_m2 Then P_S_m(ig) = P_S_m2

                                            If P_S_m(ig) > P_S_m3 Then P_S_m(ig) = P_S_m3

                                            If P_S_m(ig) > P_S_m4 Then P_S_m(ig) = P_S_m4

                                            ig = ig + 1

                                        Else
                                            ' A layer outside a code-1 pair gets the stress for
                                            ' its own glass at its own thickness.
                                            Call Get_Per_Stress(WelbeRa.K_G_No(i, k, ig), WelbeRa.tempo_G_Itaatsu(ig))
                                            If WelbeRa.Siji_No = 0 Then
                                                If j = 0 Then

                                                    P_S_m(ig) = WelbeRa.Per_Stress(0, 0)
                                                Else
                                                    P_S_m(ig) = WelbeRa.Per_Stress(1, 0)
                                                End If
                                            ElseIf WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
                                                If j = 0 Then
                                                    P_S_m(ig) = WelbeRa.Per_Stress(0, 1)
                                                Else
                                                    P_S_m(ig) = WelbeRa.Per_Stress(1, 1)

                                                End If
                                            End If
                                        End If
                                    Next

                                    ' Maps layer slots onto panes using the same grouping as
                                    ' above, so a joined pane takes the value stored in its first
                                    ' layer's slot.
                                    Ix = 0

                                    For jj = 0 To WelbeRa.Num_glass(i, k)
                                        P_S(Ix) = P_S_m(jj)
                                        If WelbeRa.G_G_gap(i, k, jj) = 1 Or WelbeRa.G_G_gap(i, k, jj) = 3 Then
                                            Ix = Ix + 1
                                            jj = jj + 1
                                        Else
                                            Ix = Ix + 1
                                        End If
                                    Next


                                    ' K_P is the total load at which each pane reaches its
                                    ' allowable stress given its share; it undoes the Hosei1 and
                                    ' P_B split that was applied to P_P.
                                    For ig = 0 To 1
                                        K_P(ig) = P_S(ig) / WelbeRa.Str_Beta * G_T(ig) * G_T(ig) * WelbeRa.Hosei1 / P_B(ig)
                                    Next ig

                                    WelbeRa.SHG_SYT(ii, 0, j) = P_S(0)
                                    WelbeRa.SHG_SYT(ii, 1, j) = P_S(1)

                                    ' The weaker pane sets the allowable total load R1.
                                    If K_P(0) < K_P(1) Then
                                        R1 = K_P(0)
                                    Else
                                        R1 = K_P(1)
                                    End If


                                    ' A load exactly at the limit is accepted, as in the single
                                    ' and laminated searches.
                                    If WelbeRa.SHG_PT(ii, 0, j) <= R1 Then
                                        ' SHG_K_PT is stored only for an accepted candidate;
                                        ' otherwise it is not written for this case.
                                        WelbeRa.SHG_K_PT(ii, 0, j) = R1

                                        For ig = 0 To 1
                                            WelbeRa.SHG_TT(ii, ig, j) = WelbeRa.Awase_Ita(ig)
                                            ' Stress and deflection use each pane's own share of
                                            ' the load; deflection varies with the cube of the
                                            ' thickness.
                                            WelbeRa.SHG_ST(ii, ig, j) = P_P(ig) * WelbeRa.Str_Beta / WelbeRa.SHG_TT(ii, ig, j) / WelbeRa.SHG_TT(ii, ig, j)
                                            WelbeRa.SHG_DISPT(ii, ig, j) = P_P(ig) * WelbeRa.Disp_Alpha / WelbeRa.Yng_E / G_T(ig) / G_T(ig) / G_T(ig)
                                        Next

                                        WelbeRa.CalThickTopFlag(i, 0, k, ii, j) = 1

                                        Exit For
                                    End If
                                End If

                                ' Runs for rejected and skipped candidates alike; since SHG_PT is
                                ' rebuilt on the next pass, it matters only when the search ends
                                ' without a pass.
                                If ii = 0 Then
                                    WelbeRa.SHG_PT(ii, 0, j) = WelbeRa.SHG_PT(ii, 0, j) - GJ_P(0) - GJ_P(1)
                                Else
                                    WelbeRa.SHG_PT(ii, 0, j) = WelbeRa.SHG_PT(ii, 0, j) + GJ_P(0) + GJ_P(1)
                                End If
                            Next

                            ' For sized layers the reported thickness is the last candidate tried,
                            ' which is the passing one when the search succeeded.
                            jc = WelbeRa.Num_glass(i, k)
                            For ig = 0 To jc
                                If WelbeRa.K_G_Thick_No(i, k, ig) = -2 Then
                                    WelbeRa.ReqThick_Top(k, ii, j, ig) = WelbeRa.tempo_G_Itaatsu(ig)
                                Else
                                    WelbeRa.ReqThick_Top(k, ii, j, ig) = WelbeRa.K_G_Thick(i, k, ig)
                                End If

                            Next

                            WelbeRa.G_mass_reqTop(k, ii, 0, j) = Format(GJ_P(0), WelbeRa.Format0)
                            WelbeRa.G_mass_reqTop(k, ii, 1, j) = Format(GJ_P(1), WelbeRa.Format0)
                            WelbeRa.disp_SHG_PT(k, ii, 0, j) = Format(WelbeRa.SHG_PT(ii, 0, j), WelbeRa.Format0)
                            WelbeRa.disp_SHG_PP(k, ii) = Format(WelbeRa.SHG_PP(ii), WelbeRa.Format0)


                            WelbeRa.disp_SHG_ST(k, ii, 0, j) = Format(WelbeRa.SHG_ST(ii, 0, j), WelbeRa.Format1)
                            WelbeRa.disp_SHG_ST(k, ii, 1, j) = Format(WelbeRa.SHG_ST(ii, 1, j), WelbeRa.Format1)

                            ' Deflection is multiplied by 1000 for display.
                            WelbeRa.disp_SHG_DISPT(k, ii, 0, j) = Format(WelbeRa.SHG_DISPT(ii, 0, j) * 1000, WelbeRa.Format1)

                            WelbeRa.disp_SHG_K_PT(k, ii, 0, j) = Format(WelbeRa.SHG_K_PT(ii, 0, j), WelbeRa.Format0)

                            WelbeRa.disp_SHG_SYT(k, ii, 0, j) = Format(WelbeRa.SHG_SYT(ii, 0, j) / 1000000, WelbeRa.Format1)
                            WelbeRa.disp_SHG_SYT(k, ii, 1, j) = Format(WelbeRa.SHG_SYT(ii, 1, j) / 1000000, WelbeRa.Format1)

                        Next
                    Next

                Case Else
            End Select


        ElseIf WelbeRa.Cal_No = 2 Then

            ' Checks the specified thicknesses of record k instead of searching.
            Call T_ShiYou_KaHi_CalT(k)

        End If
    End Sub

    ''' <summary>
    ''' Fills the allowable stresses SHG_SYT(ii, pane, sub-case) for a single or laminated record k,
    ''' using the specified thicknesses in K_G_Thick. T_ShiYou_KaHi_CalT calls it once per load case
    ''' before its checks.
    ''' </summary>
    Public Sub Kyoyou_Set(ByRef k As Short, ByRef ii As Short)

        Dim P, R1 As Single
        Dim iU, iL, j01 As Short
        Dim jcc1 As Single

        ' Cap snapshot for glass 0 just above FL_Kyoyou_Atsumi(2), taken first because later
        ' lookups overwrite Per_Stress.
        Call Get_Per_Stress(0, WelbeRa.FL_Kyoyou_Atsumi(2) + 1)
        For iL = 0 To 1
            For iU = 0 To 1
                WelbeRa.FL_Per_Stress(iL, iU) = WelbeRa.Per_Stress(iL, iU)
            Next
        Next

        ' Sub-cases 0 and 1 read row 0 of Per_Stress and sub-case 2 reads row 1; the column is 0
        ' for support type 0 and 1 otherwise.
        For j01 = 0 To 2

            ' Combined ply thickness, used for the glass-0 lookup and for the cap test.
            jcc1 = WelbeRa.K_G_Thick(0, k, 0) + WelbeRa.K_G_Thick(0, k, 1)

            ' In a laminated pair, glass number 0 is looked up at the combined thickness; in any
            ' other build-up each pane uses its own thickness.
            If WelbeRa.K_G_kousei(0, k) = 1 Then
                If WelbeRa.K_G_No(0, k, 0) <> 0 Then
                    Call Get_Per_Stress(WelbeRa.K_G_No(0, k, 0), WelbeRa.K_G_Thick(0, k, 0))
                Else
                    Call Get_Per_Stress(WelbeRa.K_G_No(0, k, 0), jcc1)
                End If
            Else
                Call Get_Per_Stress(WelbeRa.K_G_No(0, k, 0), WelbeRa.K_G_Thick(0, k, 0))
            End If

            If WelbeRa.Siji_No = 0 Then
                P = WelbeRa.Per_Stress(0, 0)
                R1 = WelbeRa.FL_Per_Stress(0, 0)
                If j01 = 2 Then
                    P = WelbeRa.Per_Stress(1, 0)
                    R1 = WelbeRa.FL_Per_Stress(1, 0)
                End If
            Else
                P = WelbeRa.Per_Stress(0, 1)
                R1 = WelbeRa.FL_Per_Stress(0, 1)
                If j01 = 2 Then
                    P = WelbeRa.Per_Stress(1, 1)
                    R1 = WelbeRa.FL_Per_Stress(1, 1)
                End If

            End If

            WelbeRa.SHG_SYT(ii, 0, j01) = P

            ' In a laminated pair thicker than FL_Kyoyou_Atsumi(2), a Pw_No pane is capped at the
            ' snapshot value.
            If WelbeRa.K_G_kousei(0, k) = 1 And WelbeRa.K_G_No(0, k, 0) = WelbeRa.Pw_No And jcc1 > WelbeRa.FL_Kyoyou_Atsumi(2) Then
                If WelbeRa.SHG_SYT(ii, 0, j01) > R1 Then WelbeRa.SHG_SYT(ii, 0, j01) = R1
            End If
            ' The second pane is assessed only for laminated and insulating build-ups; for a
            ' single pane, slot 1 is not written.
            If WelbeRa.K_G_kousei(0, k) > 0 Then
                If WelbeRa.K_G_kousei(0, k) = 1 Then
                    If WelbeRa.K_G_No(0, k, 1) <> 0 Then
                        Call Get_Per_Stress(WelbeRa.K_G_No(0, k, 1), WelbeRa.K_G_Thick(0, k, 1))
                    Else
                        Call Get_Per_Stress(WelbeRa.K_G_No(0, k, 1), jcc1)
                    End If
                Else
                    Call Get_Per_Stress(WelbeRa.K_G_No(0, k, 1), WelbeRa.K_G_Thick(0, k, 1))
                End If

                If WelbeRa.Siji_No = 0 Then
                    P = WelbeRa.Per_Stress(0, 0)
                    R1 = WelbeRa.FL_Per_Stress(0, 0)
                    If j01 = 2 Then
                        P = WelbeRa.Per_Stress(1, 0)
                        R1 = WelbeRa.FL_Per_Stress(1, 0)
                    End If
                Else
                    P = WelbeRa.Per_Stress(0, 1)
                    R1 = WelbeRa.FL_Per_Stress(0, 1)
                    If j01 = 2 Then
                        P = WelbeRa.Per_Stress(1, 1)
                        R1 = WelbeRa.FL_Per_Stress(1, 1)
                    End If
                End If

                WelbeRa.SHG_SYT(ii, 1, j01) = P

                If WelbeRa.K_G_kousei(0, k) = 1 And WelbeRa.K_G_No(0, k, 1) = WelbeRa.Pw_No And jcc1 > WelbeRa.FL_Kyoyou_Atsumi(2) Then
                    If WelbeRa.SHG_SYT(ii, 1, j01) > R1 Then WelbeRa.SHG_SYT(ii, 1, j01) = R1
                End If

                ' When either pane is glass 0 and the other is one of the listed numbers, the
                ' lower allowable is copied to both, so the pair shares the weaker value.
                If WelbeRa.K_G_No(0, k, 0) = 0 Or WelbeRa.K_G_No(0, k, 1) = 0 Then
                    If WelbeRa.K_G_No(0, k, 0) = 0 Then
                        Select Case WelbeRa.K_G_No(0, k, 1)
                            Case 0, 3, 4, 5, 7, 8, 9

                                If WelbeRa.SHG_SYT(ii, 0, j01) < WelbeRa.SHG_SYT(ii, 1, j01) Then
                                    WelbeRa.SHG_SYT(ii, 1, j01) = WelbeRa.SHG_SYT(ii, 0, j01)
                                End If
                        End Select
                    End If

                    If WelbeRa.K_G_No(0, k, 1) = 0 Then
                        Select Case WelbeRa.K_G_No(0, k, 0)
                            Case 0, 3, 4, 5, 7, 8, 9

                                If WelbeRa.SHG_SYT(ii, 1, j01) < WelbeRa.SHG_SYT(ii, 0, j01) Then
                                    WelbeRa.SHG_SYT(ii, 0, j01) = WelbeRa.SHG_SYT(ii, 1, j01)
                                End If
                        End Select
                    End If

                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' Short-term check of the specified thicknesses of record k. For each load case and sub-case
    ''' it works out stress and deflection per pane, marks each pane ○ or × against its allowable
    ''' stress, and stores the allowable load, then formats everything for display.
    ''' </summary>
    Public Sub T_ShiYou_KaHi_CalT(ByRef k As Short)

        Dim P As Single
        Dim j01 As Short
        Dim Wi, PW, i As Short
        Dim R1 As Single
        Dim lorde_A As Single
        Dim lorde_fc As Single


        ' Sizes and thicknesses are divided by 1000 for the formulas below.
        WelbeRa.Size_A = WelbeRa.K_G_Size(0, k, 0) / 1000
        WelbeRa.Size_B = WelbeRa.K_G_Size(0, k, 1) / 1000

        WelbeRa.G_Itaatsu(0) = WelbeRa.K_G_Thick(0, k, 0)
        WelbeRa.G_Itaatsu(1) = WelbeRa.K_G_Thick(0, k, 1)

        G_T(0) = WelbeRa.G_Itaatsu(0) / 1000
        G_T(1) = WelbeRa.G_Itaatsu(1) / 1000

        ' With two or more layers the weights come from Awase_Ita_mass, the grouped pane values,
        ' so these must already hold the layer grouping for record k; with fewer layers the raw
        ' thicknesses are used.
        If WelbeRa.Num_glass(0, k) < 2 Then
            GJ_P(0) = GiJyu(WelbeRa.G_Itaatsu(0))
            GJ_P(1) = GiJyu(WelbeRa.G_Itaatsu(1))
        Else
            GJ_P(0) = GiJyu(WelbeRa.Awase_Ita_mass(0))
            GJ_P(1) = GiJyu(WelbeRa.Awase_Ita_mass(1))
        End If


        WelbeRa.G_mass(k, 0) = Format(GJ_P(0), WelbeRa.Format0)
        WelbeRa.G_mass(k, 1) = Format(GJ_P(1), WelbeRa.Format0)

        ' The build-up code selects single, laminated or insulating handling; other codes only set
        ' the weights above.
        Select Case WelbeRa.K_G_kousei(0, k)

            Case 0  '単板

                For Wi = 0 To 4

                    ' Allowable stresses for this load case must exist before the sub-case loop
                    ' reads them.
                    Call Kyoyou_Set(k, Wi)

                    ' Case 0 has three sub-cases (pressure with snow, then snow alone twice); the
                    ' other cases have one.
                    If Wi = 0 Then
                        PW = 2
                    Else
                        PW = 0
                    End If

                    For j01 = 0 To PW

                        If Wi = 0 Then
                            If j01 = 0 Then
                                WelbeRa.SHG_PT(Wi, 0, j01) = GJ_P(0) + WelbeRa.Snow_P * WelbeRa.Snow_F1 + WelbeRa.SHG_PP(Wi)
                            Else
                                WelbeRa.SHG_PT(Wi, 0, j01) = GJ_P(0) + WelbeRa.Snow_P
                            End If
                        Else
                            WelbeRa.SHG_PT(Wi, 0, j01) = WelbeRa.SHG_PP(Wi) - GJ_P(0)
                        End If


                        i = 0
                        G_T(i) = WelbeRa.G_Itaatsu(i) / 1000

                        ' Stress is the load times Str_Beta over the thickness squared; deflection
                        ' is the load times Disp_Alpha over Yng_E and the thickness cubed.
                        WelbeRa.SHG_ST(Wi, 0, j01) = WelbeRa.SHG_PT(Wi, 0, j01) * WelbeRa.Str_Beta / G_T(0) / G_T(0)
                        WelbeRa.SHG_DISPT(Wi, 0, j01) = WelbeRa.SHG_PT(Wi, 0, j01) * WelbeRa.Disp_Alpha / WelbeRa.Yng_E / G_T(0) / G_T(0) / G_T(0)


                        ' Starts as fail (0, ×) and becomes pass (1, ○) when the allowable stress
                        ' is at least the actual one; equality passes.
                        WelbeRa.K_G_KahiT(Wi, 0, j01) = 0
                        WelbeRa.disp_K_G_KahiT(k, Wi, i, j01) = "×"


                        ' The allowable stress is read from the slot for load case 0.
                        If WelbeRa.SHG_SYT(0, 0, j01) >= WelbeRa.SHG_ST(Wi, 0, j01) Then
                            WelbeRa.K_G_KahiT(Wi, 0, j01) = 1
                            WelbeRa.disp_K_G_KahiT(k, Wi, i, j01) = "○"
                        End If

                        ' The allowable load reverses the stress formula, using the same allowable
                        ' stress.
                        WelbeRa.SHG_K_PT(Wi, 0, j01) = WelbeRa.SHG_SYT(0, 0, j01) / WelbeRa.Str_Beta * G_T(0) * G_T(0)

                        WelbeRa.disp_SHG_PT(k, Wi, 0, j01) = Format(WelbeRa.SHG_PT(Wi, 0, j01), WelbeRa.Format0)
                        WelbeRa.disp_SHG_PP(k, Wi) = Format(WelbeRa.SHG_PP(Wi), WelbeRa.Format0)

                        WelbeRa.disp_SHG_ST(k, Wi, 0, j01) = Format(WelbeRa.SHG_ST(Wi, 0, j01) / 1000000, WelbeRa.Format1)
                        WelbeRa.disp_SHG_DISPT(k, Wi, 0, j01) = Format(WelbeRa.SHG_DISPT(Wi, 0, j01) * 1000, WelbeRa.Format1)

                        WelbeRa.disp_SHG_K_PT(k, Wi, 0, j01) = Format(WelbeRa.SHG_K_PT(Wi, 0, j01), WelbeRa.Format0)

                        WelbeRa.disp_SHG_SYT(k, Wi, 0, j01) = Format(WelbeRa.SHG_SYT(Wi, 0, j01) / 1000000, WelbeRa.Format1)


                    Next
                Next
            Case 1  '合せ
                ' Laminated: both plies are treated as one section whose thickness is Lami_Thick
                ' mode 2 of the summed thicknesses, so both panes get the same load, stress and
                ' deflection.
                For Wi = 0 To 4

                    Call Kyoyou_Set(k, Wi)

                    If Wi = 0 Then
                        PW = 2
                    Else
                        PW = 0
                    End If

                    For j01 = 0 To PW

                        If Wi = 0 Then
                            If j01 = 0 Then
                                WelbeRa.SHG_PT(Wi, 0, j01) = GJ_P(0) + GJ_P(1) + WelbeRa.Snow_P * WelbeRa.Snow_F1 + WelbeRa.SHG_PP(Wi)

                            Else
                                WelbeRa.SHG_PT(Wi, 0, j01) = GJ_P(0) + GJ_P(1) + WelbeRa.Snow_P
                            End If
                        Else
                            WelbeRa.SHG_PT(Wi, 0, j01) = WelbeRa.SHG_PP(Wi) - GJ_P(0) - GJ_P(1)
                        End If

                        lorde_A = WelbeRa.Lami_Thick(G_T(0) + G_T(1), 2)

                        WelbeRa.SHG_ST(Wi, 0, j01) = WelbeRa.SHG_PT(Wi, 0, j01) * WelbeRa.Str_Beta / lorde_A / lorde_A
                        WelbeRa.SHG_DISPT(Wi, 0, j01) = WelbeRa.SHG_PT(Wi, 0, j01) * WelbeRa.Disp_Alpha / WelbeRa.Yng_E / lorde_A / lorde_A / lorde_A


                        ' Pane 1 copies pane 0's results.
                        WelbeRa.SHG_PT(Wi, 1, j01) = WelbeRa.SHG_PT(Wi, 0, j01)
                        WelbeRa.SHG_ST(Wi, 1, j01) = WelbeRa.SHG_ST(Wi, 0, j01)
                        WelbeRa.SHG_DISPT(Wi, 1, j01) = WelbeRa.SHG_DISPT(Wi, 0, j01)

                        WelbeRa.K_G_KahiT(Wi, 0, j01) = 0
                        WelbeRa.disp_K_G_KahiT(k, Wi, 0, j01) = "×"

                        ' Pane 0 is checked against the allowable in the load-case-0 slot, and
                        ' pane 1 against the slot for Wi.
                        If WelbeRa.SHG_SYT(0, 0, j01) >= WelbeRa.SHG_ST(Wi, 0, j01) Then
                            WelbeRa.K_G_KahiT(Wi, 0, j01) = 1
                            WelbeRa.disp_K_G_KahiT(k, Wi, 0, j01) = "○"
                        End If

                        WelbeRa.K_G_KahiT(Wi, 1, j01) = 0
                        WelbeRa.disp_K_G_KahiT(k, Wi, 1, j01) = "×"

                        If WelbeRa.SHG_SYT(Wi, 1, j01) >= WelbeRa.SHG_ST(Wi, 1, j01) Then
                            WelbeRa.K_G_KahiT(Wi, 1, j01) = 1
                            WelbeRa.disp_K_G_KahiT(k, Wi, 1, j01) = "○"
                        End If

                        ' The pane 0 mark becomes the overall verdict: × if either pane fails. The
                        ' numeric K_G_KahiT flags stay per pane.
                        If WelbeRa.disp_K_G_KahiT(k, Wi, 0, j01) = "×" Or _
                        WelbeRa.disp_K_G_KahiT(k, Wi, 1, j01) = "×" Then
                            WelbeRa.disp_K_G_KahiT(k, Wi, 0, j01) = "×"
                        End If

                        ' The weaker ply's allowable stress sets the allowable load.
                        P = 0
                        If WelbeRa.SHG_SYT(Wi, 0, j01) < WelbeRa.SHG_SYT(Wi, 1, j01) Then
                            P = WelbeRa.SHG_SYT(Wi, 0, j01)
                        Else
                            P = WelbeRa.SHG_SYT(Wi, 1, j01)
                        End If

                        lorde_fc = WelbeRa.Lami_Thick(G_T(0) + G_T(1), 2)

                        WelbeRa.SHG_K_PT(Wi, 0, j01) = P / WelbeRa.Str_Beta * lorde_fc * lorde_fc

                        WelbeRa.disp_SHG_PT(k, Wi, 0, j01) = Format(WelbeRa.SHG_PT(Wi, 0, j01), WelbeRa.Format0)
                        WelbeRa.disp_SHG_PP(k, Wi) = Format(WelbeRa.SHG_PP(Wi), WelbeRa.Format0)

                        WelbeRa.disp_SHG_ST(k, Wi, 0, j01) = Format(WelbeRa.SHG_ST(Wi, 0, j01) / 1000000, WelbeRa.Format1)
                        WelbeRa.disp_SHG_ST(k, Wi, 1, j01) = Format(WelbeRa.SHG_ST(Wi, 1, j01) / 1000000, WelbeRa.Format1)

                        WelbeRa.disp_SHG_DISPT(k, Wi, 0, j01) = Format(WelbeRa.SHG_DISPT(Wi, 0, j01) * 1000, WelbeRa.Format1)
                        WelbeRa.disp_SHG_DISPT(k, Wi, 1, j01) = Format(WelbeRa.SHG_DISPT(Wi, 1, j01) * 1000, WelbeRa.Format1)

                        WelbeRa.disp_SHG_K_PT(k, Wi, 0, j01) = Format(WelbeRa.SHG_K_PT(Wi, 0, j01), WelbeRa.Format0)

                        WelbeRa.disp_SHG_SYT(k, Wi, 0, j01) = Format(WelbeRa.SHG_SYT(Wi, 0, j01) / 1000000, WelbeRa.Format1)
                        WelbeRa.disp_SHG_SYT(k, Wi, 1, j01) = Format(WelbeRa.SHG_SYT(Wi, 1, j01) / 1000000, WelbeRa.Format1)

                    Next
                Next

            ' Insulating unit: the load is split between the two panes with Multi_Buntan_P shares,
            ' and each pane is checked with its own thickness and allowable stress.
            Case 2  '複層硝子

                For Wi = 0 To 4

                    If Wi = 0 Then
                        PW = 2
                    Else
                        PW = 0
                    End If

                    For j01 = 0 To PW

                        ' Allowable stresses per pane for this case and sub-case, worked out from
                        ' tempo_G_Itaatsu and the gap codes; sub-cases 0 and 1 share the same row.
                        Call set_allow_strs(Wi, k, j01)

                        Call strscal.Multi_Buntan_P(0, k, P_B(0), P_B(1))
                        ' Unlike the search, all three sub-cases of case 0 are checked here.
                        If Wi = 0 Then
                            If j01 = 0 Then
                                R1 = WelbeRa.Snow_P * WelbeRa.Snow_F1 + WelbeRa.SHG_PP(Wi) + GJ_P(0) + GJ_P(1)
                            Else
                                R1 = WelbeRa.Snow_P + GJ_P(0) + GJ_P(1)
                            End If
                        Else
                            R1 = WelbeRa.SHG_PP(Wi) - GJ_P(0) - GJ_P(1)
                        End If

                        WelbeRa.SHG_PT(Wi, 0, j01) = R1

                        ' Each pane's load is the total times its share, divided by Hosei1.
                        For i = 0 To 1
                            P_P(i) = R1 * P_B(i) / WelbeRa.Hosei1
                        Next

                        For i = 0 To 1

                            ' Thickness comes from Awase_Ita, the grouped bending thickness. K_P
                            ' is the total load that would bring this pane to its allowable stress
                            ' given its share.
                            G_T(i) = WelbeRa.Awase_Ita(i) / 1000
                            '2020/5/29 短期処理ー計算荷重分担を追加

                            K_P(i) = WelbeRa.SHG_SYT(Wi, i, j01) / WelbeRa.Str_Beta * G_T(i) * G_T(i) * WelbeRa.Hosei1 / P_B(i)




                            WelbeRa.SHG_ST(Wi, i, j01) = P_P(i) * WelbeRa.Str_Beta / G_T(i) / G_T(i)
                            WelbeRa.SHG_DISPT(Wi, i, j01) = P_P(i) * WelbeRa.Disp_Alpha / WelbeRa.Yng_E / G_T(i) / G_T(i) / G_T(i)

                            ' Each pane starts as fail and passes when its allowable stress is at
                            ' least its actual stress.
                            WelbeRa.K_G_KahiT(Wi, i, j01) = 0
                            WelbeRa.disp_K_G_KahiT(k, Wi, i, j01) = "×"

                            If WelbeRa.SHG_SYT(Wi, i, j01) >= WelbeRa.SHG_ST(Wi, i, j01) Then
                                WelbeRa.K_G_KahiT(Wi, i, j01) = 1
                                WelbeRa.disp_K_G_KahiT(k, Wi, i, j01) = "○"
                            End If
                        Next
                        ' As for laminated glass, pane 0's mark shows × if either pane fails.
                        If WelbeRa.disp_K_G_KahiT(k, Wi, 0, j01) = "×" Or _
                        WelbeRa.disp_K_G_KahiT(k, Wi, 1, j01) = "×" Then
                            WelbeRa.disp_K_G_KahiT(k, Wi, 0, j01) = "×"
                        End If


                        ' The smaller pane limit becomes the unit's allowable load.
                        If K_P(0) < K_P(1) Then
                            P = K_P(0)
                        Else
                            P = K_P(1)
                        End If

                        WelbeRa.SHG_K_PT(Wi, 0, j01) = P

                        ' Both panes are formatted, with stresses divided by 1,000,000 and
                        ' deflections multiplied by 1000.
                        For i = 0 To 1
                            WelbeRa.disp_SHG_PT(k, Wi, i, j01) = Format(WelbeRa.SHG_PT(Wi, i, j01), WelbeRa.Format0)
                            WelbeRa.disp_SHG_PP(k, Wi) = Format(WelbeRa.SHG_PP(Wi), WelbeRa.Format0)

                            WelbeRa.disp_SHG_ST(k, Wi, i, j01) = Format(WelbeRa.SHG_ST(Wi, i, j01) / 1000000, WelbeRa.Format1)
                            WelbeRa.disp_SHG_DISPT(k, Wi, i, j01) = Format(WelbeRa.SHG_DISPT(Wi, i, j01) * 1000, WelbeRa.Format1)

                            WelbeRa.disp_SHG_K_PT(k, Wi, i, j01) = Format(WelbeRa.SHG_K_PT(Wi, i, j01), WelbeRa.Format0)

                            WelbeRa.disp_SHG_SYT(k, Wi, i, j01) = Format(WelbeRa.SHG_SYT(Wi, i, j01) / 1000000, WelbeRa.Format1)

                        Next



                    Next
                Next
            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' Allowable stress per pane of an insulating unit, for load case ii, record k of row 0 and
    ''' sub-case Kk, written to SHG_SYT(ii, 0 and 1, Kk). Layers are read from tempo_G_Itaatsu, so
    ''' the layer thicknesses must be in place before the call.
    ''' </summary>
    Private Sub set_allow_strs(ByVal ii As Short, ByVal k As Short, ByVal Kk As Short)

        Dim Kk1, Ic1 As Integer
        Dim jj As Single

        Kk1 = 0


        ' Same pairing as the search: gap code 1 pairs layer jj with jj+1 and keeps the smallest
        ' of four lookups in slot jj. Changing jj inside the loop then skips the partner.
        For jj = 0 To WelbeRa.Num_glass(Kk1, k)
            '板ガラス
            If WelbeRa.G_G_gap(Kk1, k, jj) = 1 Then
                Call Get_Per_Stress(WelbeRa.K_G_No(Kk1, k, jj), WelbeRa.tempo_G_Itaatsu(jj))

                ' Sub-cases 0 and 1 read row 0 and sub-case 2 reads row 1; Siji_No 0 reads column
                ' 0, and 1 or 2 read column 1. Any other value keeps the previous P_S_m1.
                If Kk = 0 Or Kk = 1 Then
                    Select Case WelbeRa.Siji_No
                        Case 0
                            P_S_m1 = WelbeRa.Per_Stress(0, 0)

                        Case 1, 2
                            P_S_m1 = WelbeRa.Per_Stress(0, 1)
                    End Select
                Else
                    Select Case WelbeRa.Siji_No
                        Case 0
                            P_S_m1 = WelbeRa.Per_Stress(1, 0)
                        Case 1, 2
                            P_S_m1 = WelbeRa.Per_Stress(1, 1)
                    End Select
                End If

                Call Get_Per_Stress(WelbeRa.K_G_No(Kk1, k, jj + 1), WelbeRa.tempo_G_Itaatsu(jj + 1))
                If Kk = 0 Or Kk = 1 Then
                    Select Case WelbeRa.Siji_No
                        Case 0
                            P_S_m2 = WelbeRa.Per_Stress(0, 0)
                        Case 1, 2
                            P_S_m2 = WelbeRa.Per_Stress(0, 1)
                    End Select
                Else
                    Select Case WelbeRa.Siji_No
                        Case 0
                            P_S_m2 = WelbeRa.Per_Stress(1, 0)
                        Case 1, 2
                            P_S_m2 = WelbeRa.Per_Stress(1, 1)

                    End Select
                End If

                '複層

                Call Get_Per_Stress(WelbeRa.K_G_No(Kk1, k, jj), WelbeRa.tempo_G_Itaatsu(jj) + WelbeRa.tempo_G_Itaatsu(jj + 1))


                ' The pair's combined thickness is looked up under the first layer's glass type,
                ' then again under the second layer's.
                If Kk = 0 Or Kk = 1 Then
                    Select Case WelbeRa.Siji_No
                        Case 0
                            P_S_m3 = WelbeRa.Per_Stress(0, 0)

                        Case 1, 2
                            P_S_m3 = WelbeRa.Per_Stress(0, 1)
                    End Select
                Else
                    Select Case WelbeRa.Siji_No
                        Case 0
                            P_S_m3 = WelbeRa.Per_Stress(1, 0)
                        Case 1, 2
                            P_S_m3 = WelbeRa.Per_Stress(1, 1)
                    End Select
                End If

                Call Get_Per_Stress(WelbeRa.K_G_No(Kk1, k, jj + 1), WelbeRa.tempo_G_Itaatsu(jj) + WelbeRa.tempo_G_Itaatsu(jj + 1))

                If Kk = 0 Or Kk = 1 Then
                    Select Case WelbeRa.Siji_No
                        Case 0
                            P_S_m4 = WelbeRa.Per_Stress(0, 0)
                        Case 1, 2
                            P_S_m4 = WelbeRa.Per_Stress(0, 1)
                    End Select
                Else
                    Select Case WelbeRa.Siji_No
                        Case 0
                            P_S_m4 = WelbeRa.Per_Stress(1, 0)

                        Case 1, 2
                            P_S_m4 = WelbeRa.Per_Stress(1, 1)

                    End Select
                End If

                ' The smallest of the four values governs the paired layer.
                P_S_m(jj) = P_S_m1

                If P_S_m(jj) > P_S_m2 Then P_S_m(jj) = P_S_m2
                If P_S_m(jj) > P_S_m3 Then P_S_m(jj) = P_S_m3
                If P_S_m(jj) > P_S_m4 Then P_S_m(jj) = P_S_m4

                jj = jj + 1

            Else
                ' A layer outside a code-1 pair uses its own glass at its own thickness.
                Call Get_Per_Stress(WelbeRa.K_G_No(Kk1, k, jj), WelbeRa.tempo_G_Itaatsu(jj))
                If Kk = 0 Or Kk = 1 Then
                    Select Case WelbeRa.Siji_No
                        Case 0
                            P_S_m(jj) = WelbeRa.Per_Stress(0, 0)

                        Case 1, 2
                            P_S_m(jj) = WelbeRa.Per_Stress(0, 1)
                    End Select
                Else
                    Select Case WelbeRa.Siji_No
                        Case 0
                            P_S_m(jj) = WelbeRa.Per_Stress(1, 0)

                        Case 1, 2
                            P_S_m(jj) = WelbeRa.Per_Stress(1, 1)

                    End Select
                End If
            End If
        Next


        ' Maps layers to panes: gap code 1 or 3 folds two layers into one pane, which takes the
        ' first layer's slot. Three layers with code 1 on layer 0 give P_S(0) from slot 0 and
        ' P_S(1) from slot 2.
        Ic1 = 0
        For jj = 0 To WelbeRa.Num_glass(Kk1, k)
            P_S(Ic1) = P_S_m(jj)
            If WelbeRa.G_G_gap(Kk1, k, jj) = 1 Or WelbeRa.G_G_gap(Kk1, k, jj) = 3 Then
                Ic1 = Ic1 + 1
                jj = jj + 1
            Else
                Ic1 = Ic1 + 1
            End If
        Next

        ' Only the first two panes are stored.
        WelbeRa.SHG_SYT(ii, 0, Kk) = P_S(0)
        WelbeRa.SHG_SYT(ii, 1, Kk) = P_S(1)

    End Sub

End Module
