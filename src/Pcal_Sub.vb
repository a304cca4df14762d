''' <summary>
''' Checks planar panes for bending by turning each load case into hole stress, edge stress and
''' deflection, comparing them with limits, and storing formatted results and a ×/○/△ mark in
''' WelbeRa's tables. Wall_Plan_KaHi_Cal and Top_Plan_KaHi_Cal copy pane (i, k)'s thickness, size
''' and support into the shared Planar_* fields. They then fill SHG_PT with one load per case (split
''' per ply when K_G_kousei is 2) and call Plan_Stress_Disp_Cal for each case. Plan_Stress_Disp_Cal
''' calls Planar_Cal, and Planar_Cal2 when sd_load_Flag is 1 or 2, after setting Planar_Thick and
''' Planar_Q. All data moves through WelbeRa fields, so Get_Plan_Per_Stress and the Planar_W/H/Num
''' setup must run before any of these checks.
''' </summary>
Module Pcal_Sub


    ''' <summary>
    ''' Sets up pane (i, k), picks the last load case j, copies KaJyu into SHG_PT, splits it per ply
    ''' for K_G_kousei 2, then checks cases 0 to j. The third SHG_PT index m stays 0 throughout.
    ''' </summary>
    Public Sub Wall_Plan_KaHi_Cal(ByRef i As Short, ByRef k As Short)
        ' Runs first so that Per_Stress holds the stress limits that Plan_Stress_Disp_Cal copies
        ' into SHG_SYT.
        Get_Plan_Per_Stress()
        Dim DD As Single, EE As Single
        Dim j As Short, m As Short, jk As Short
        Dim CC As Integer
        ' CC is the kaisuu_No slot used as the second index of every result table written by
        ' Plan_Stress_Disp_Cal.
        CC = WelbeRa.kaisuu_No
        WelbeRa.G_Itaatsu(0) = WelbeRa.K_G_Cal_T(i, k, 0)
        WelbeRa.G_Itaatsu(1) = WelbeRa.K_G_Cal_T(i, k, 1)
        WelbeRa.Awase_Ita(0) = WelbeRa.G_Itaatsu(0)
        WelbeRa.Awase_Ita(1) = WelbeRa.G_Itaatsu(1)
        WelbeRa.Size_A = WelbeRa.K_G_Size(i, k, 0)
        WelbeRa.Size_B = WelbeRa.K_G_Size(i, k, 1)
        ' The sizes are in mm, so this gives m²: 1200 × 2500 gives 3.0.
        WelbeRa.Mituke_A = WelbeRa.Size_A * WelbeRa.Size_B / 1000000
        ' Planar_W always ends as the shorter side and Planar_H as the longer, so Planar_H /
        ' Planar_W is at least 1. For example, 2500 × 1200 is swapped to W = 1200, H = 2500.
        WelbeRa.Planar_W = WelbeRa.Size_A
        WelbeRa.Planar_H = WelbeRa.Size_B
        If WelbeRa.Size_A > WelbeRa.Size_B Then
            WelbeRa.Planar_W = WelbeRa.Size_B
            WelbeRa.Planar_H = WelbeRa.Size_A
        End If
        ' Flags panes under 0.5 m²: 600 × 700 gives 0.42, so Planar_Area is 1.
        If WelbeRa.Size_A / 1000 * WelbeRa.Size_B / 1000 < 0.5 Then
            WelbeRa.Planar_Area = 1
        Else
            WelbeRa.Planar_Area = 0
        End If

        ' Flags side ratios over 5: 300 × 1800 gives 6, so Planar_Ratio is 1.
        If WelbeRa.Planar_H / WelbeRa.Planar_W > 5 Then
            WelbeRa.Planar_Ratio = 1
        Else
            WelbeRa.Planar_Ratio = 0
        End If
        WelbeRa.Planar_Num = WelbeRa.K_G_Siji(i, k)

        ' Deflection limit in mm. A 1200 mm short side gives 24, which is later compared with
        ' SHG_DISPT, the Planar_Disp value in cm times 10.
        WelbeRa.KyoYou(2) = WelbeRa.Planar_W / 50

        m = 0


        ' j is the last case index checked: 2 for option 0 and 5 for options 1 to 3. Any other
        ' OptSelected_No leaves j at its default 0.
        If WelbeRa.OptSelected_No = 0 Then
            j = 2
        ElseIf WelbeRa.OptSelected_No = 1 Then
            j = 5
        ElseIf WelbeRa.OptSelected_No = 2 Then
            j = 5
        ElseIf WelbeRa.OptSelected_No = 3 Then
            j = 5
        End If

        ' These two tests come after the option choice, so either flag overrides it and limits the
        ' run to case 0.
        If WelbeRa.Wind_load_set_Flag = True Then
            j = 0
        End If


        If WelbeRa.title_radio_Flag = 1 Then
            j = 0
        End If
        ' P_Case_Set(i, CC) runs only when title_radio_Flag is 0, before KaJyu is read below.
        If WelbeRa.title_radio_Flag = 0 Then
            P_Case_Set(i, CC)
        End If


        ' For option 1 only, KaJyu rows 0, 1, 3 and 4 are stored as Format0 text for pane k.
        ' pGpeak_txt is S1_CGpeak scaled by kc_temp.
        If WelbeRa.OptSelected_No = 1 Then
            WelbeRa.pC_P(k) = Format(WelbeRa.KaJyu(0, 0), WelbeRa.Format0)
            WelbeRa.p1_P(k) = Format(WelbeRa.KaJyu(1, 0), WelbeRa.Format0)
            WelbeRa.nC_P(k) = Format(WelbeRa.KaJyu(3, 0), WelbeRa.Format0)
            WelbeRa.n1_P(k) = Format(WelbeRa.KaJyu(4, 0), WelbeRa.Format0)
            WelbeRa.kc(k) = WelbeRa.kc_temp
            WelbeRa.pGpeak_txt(k) = Format(WelbeRa.S1_CGpeak * WelbeRa.kc(k), WelbeRa.Format1)  '風時
            WelbeRa.calcnum_glass = k

        End If


        ' Base case: the whole KaJyu load goes to ply 0. This stays the final value unless
        ' K_G_kousei is 2.
        For jk = 0 To j
            WelbeRa.SHG_PT(jk, 0, m) = WelbeRa.KaJyu(jk, 0)

        Next


        ' For two plies, each case's load is split by the factors EE and DD left by
        ' Multi_Buntan_P. For example, 2000 with EE 0.6 and DD 0.4 gives 1200 and 800. P_B_sd and
        ' P_P_sd are overwritten on each pass, so they end with case j's values.
        If WelbeRa.K_G_kousei(i, k) = 2 Then
            Call Multi_Buntan_P(i, k, EE, DD)

            For jk = 0 To j
                WelbeRa.SHG_PT(jk, 0, m) = WelbeRa.KaJyu(jk, 0) * EE
                WelbeRa.SHG_PT(jk, 1, m) = WelbeRa.KaJyu(jk, 0) * DD

                WelbeRa.P_B_sd(0) = EE
                WelbeRa.P_B_sd(1) = DD

                ' Case 2 of Plan_Stress_Disp_Cal uses P_B_sd(0) and the same Hosei1 to scale its
                ' Planar_Cal2 results back.
                WelbeRa.P_P_sd(0) = WelbeRa.SHG_PT(jk, 0, m) / WelbeRa.Hosei1
                WelbeRa.P_P_sd(1) = WelbeRa.SHG_PT(jk, 1, m) / WelbeRa.Hosei1
            Next

        End If


        ' Each case jk is checked in column m = 0. Results are stored under index jk.
        For jk = 0 To j

            Call Plan_Stress_Disp_Cal(i, k, jk, m)

        Next
    End Sub
    ''' <summary>
    ''' Same setup for pane row 0 of column k. It adds the plies' weights AA and BB: case 0 adds
    ''' weight and snow to the load, and cases 1 to 4 subtract weight from SHG_PP(j). After each
    ''' check it copies the results into the disp_* tables for k.
    ''' </summary>
    Public Sub Top_Plan_KaHi_Cal(ByRef k As Short)
        Dim ee As Single, dd As Single
        Get_Plan_Per_Stress()
        Dim ii As Short = 0, jj As Short = 0, j As Short, i As Short


        ' Matches the setup in Wall_Plan_KaHi_Cal, with the pane row fixed at 0 and Mituke_A left
        ' unset.
        WelbeRa.G_Itaatsu(0) = WelbeRa.K_G_Cal_T(ii, k, 0)
        WelbeRa.G_Itaatsu(1) = WelbeRa.K_G_Cal_T(ii, k, 1)

        WelbeRa.Size_A = WelbeRa.K_G_Size(ii, k, 0)
        WelbeRa.Size_B = WelbeRa.K_G_Size(ii, k, 1)

        WelbeRa.Planar_W = WelbeRa.Size_A
        WelbeRa.Planar_H = WelbeRa.Size_B
        If WelbeRa.Size_A > WelbeRa.Size_B Then
            WelbeRa.Planar_W = WelbeRa.Size_B
            WelbeRa.Planar_H = WelbeRa.Size_A
        End If
        If WelbeRa.Size_A / 1000 * WelbeRa.Size_B / 1000 < 0.5 Then
            WelbeRa.Planar_Area = 1
        Else
            WelbeRa.Planar_Area = 0
        End If
        If WelbeRa.Planar_H / WelbeRa.Planar_W > 5 Then
            WelbeRa.Planar_Ratio = 1
        Else
            WelbeRa.Planar_Ratio = 0
        End If

        WelbeRa.Planar_Num = WelbeRa.K_G_Siji(ii, k)

        WelbeRa.KyoYou(2) = WelbeRa.Planar_W / 50


        ' AA and BB come from GiJyu of each ply's thickness. G_mass then gets their Format0 text
        ' form, while AA and BB keep full precision for the loads.
        Dim AA As Single = GiJyu(WelbeRa.G_Itaatsu(0))
        Dim BB As Single = GiJyu(WelbeRa.G_Itaatsu(1))

        WelbeRa.G_mass(k, 0) = AA
        WelbeRa.G_mass(k, 1) = BB

        WelbeRa.G_mass(k, 0) = Format(WelbeRa.G_mass(k, 0), WelbeRa.Format0)
        WelbeRa.G_mass(k, 1) = Format(WelbeRa.G_mass(k, 1), WelbeRa.Format0)

        WelbeRa.Awase_Ita(0) = WelbeRa.G_Itaatsu(0)
        WelbeRa.Awase_Ita(1) = WelbeRa.G_Itaatsu(1)

        ' ee and dd are set only for K_G_kousei 2; no other build reads them.
        If WelbeRa.K_G_kousei(ii, k) = 2 Then
            Call Multi_Buntan_P(ii, k, ee, dd)
        End If

        ' Case 0 runs twice (jj = 0 and jj = 2 with Step 2). Cases 1 to 4 run once with jj = 0, so
        ' column 1 of SHG_PT's third index is never filled here.
        For j = 0 To 4


            If j = 0 Then
                i = 2
            Else
                i = 0
            End If

            For jj = 0 To i Step 2

                Select Case WelbeRa.K_G_kousei(ii, k)


                    ' One ply: cases 1 to 4 subtract AA from SHG_PP(j). In case 0, jj = 0 adds AA,
                    ' Snow_P × Snow_F1 and SHG_PP(0), while jj = 2 adds only AA and Snow_P. With
                    ' AA 30, Snow_P 600, Snow_F1 0.7 and SHG_PP(0) 100, this gives 550 and 630.
                    Case 0

                        If j <> 0 Then


                            Select Case j

                                Case 1, 2, 3, 4


                                    WelbeRa.SHG_PT(j, 0, jj) = WelbeRa.SHG_PP(j) - AA

                            End Select
                        Else


                            If jj = 0 Then
                                WelbeRa.SHG_PT(j, 0, jj) = AA + WelbeRa.Snow_P * WelbeRa.Snow_F1 + WelbeRa.SHG_PP(j)
                            Else
                                WelbeRa.SHG_PT(j, 0, jj) = AA + WelbeRa.Snow_P
                            End If


                        End If


                    ' Same rules as above, with both plies' weights AA + BB carried as one load.
                    Case 1

                        If j <> 0 Then


                            Select Case j

                                Case 1, 2, 3, 4
                                    WelbeRa.SHG_PT(j, 0, jj) = WelbeRa.SHG_PP(j) - AA - BB

                            End Select
                        Else


                            If jj = 0 Then
                                WelbeRa.SHG_PT(j, 0, jj) = AA + BB + WelbeRa.Snow_P * WelbeRa.Snow_F1 + WelbeRa.SHG_PP(j)
                            Else
                                WelbeRa.SHG_PT(j, 0, jj) = AA + BB + WelbeRa.Snow_P
                            End If


                        End If


                    ' Each ply carries its own full weight, but only the share ee (ply 0) or dd
                    ' (ply 1) of the pressure and snow terms.
                    Case 2

                        If j <> 0 Then


                            Select Case j

                                Case 1, 2, 3, 4

                                    WelbeRa.SHG_PT(j, 0, jj) = WelbeRa.SHG_PP(j) * ee - AA
                                    WelbeRa.SHG_PT(j, 1, jj) = WelbeRa.SHG_PP(j) * dd - BB

                            End Select
                        Else


                            If jj = 0 Then
                                WelbeRa.SHG_PT(j, 0, jj) = AA + (WelbeRa.Snow_P * WelbeRa.Snow_F1 + WelbeRa.SHG_PP(j)) * ee
                                WelbeRa.SHG_PT(j, 1, jj) = BB + (WelbeRa.Snow_P * WelbeRa.Snow_F1 + WelbeRa.SHG_PP(j)) * dd
                            Else
                                WelbeRa.SHG_PT(j, 0, jj) = AA + WelbeRa.Snow_P * ee
                                WelbeRa.SHG_PT(j, 1, jj) = BB + WelbeRa.Snow_P * dd
                            End If


                        End If

                End Select

                ' jj is passed as Kk, so jj = 0 takes the Per_Stress row 0 limits and jj = 2 takes
                ' row 1.
                Call Plan_Stress_Disp_Cal(ii, k, j, jj)

                ' Must come after the check, which needs the per-ply loads. Afterwards the
                ' displayed load is the total of both plies.
                If WelbeRa.K_G_kousei(ii, k) = 2 Then
                    WelbeRa.SHG_PT(j, 0, jj) = WelbeRa.SHG_PT(j, 0, jj) + WelbeRa.SHG_PT(j, 1, jj)
                End If


                ' Copies this pane's results into the k-indexed display tables, dividing stresses
                ' by 1,000,000. Each value is then replaced by its Format0 or Format1 text.
                WelbeRa.Disp_KY_DPG(ii, 0, k, j) = WelbeRa.KyoYou(2)
                WelbeRa.disp_SHG_PT(k, j, 0, jj) = WelbeRa.SHG_PT(j, 0, jj)
                WelbeRa.disp_SHG_PP(k, j) = WelbeRa.SHG_PP(j)
                WelbeRa.disp_SHG_ST(k, j, 0, jj) = WelbeRa.SHG_ST(j, 0, jj) / 1000000
                WelbeRa.disp_SHG_ST(k, j, 1, jj) = WelbeRa.SHG_ST(j, 1, jj) / 1000000

                WelbeRa.disp_SHG_DISPT(k, j, 0, jj) = WelbeRa.SHG_DISPT(j, 0, jj)

                WelbeRa.disp_SHG_K_PT(k, j, 0, jj) = WelbeRa.SHG_K_PT(j, 0, jj)
                WelbeRa.disp_SHG_SYT(k, j, 0, jj) = WelbeRa.SHG_SYT(j, 0, jj) / 1000000
                WelbeRa.disp_SHG_SYT(k, j, 1, jj) = WelbeRa.SHG_SYT(j, 1, jj) / 1000000

                WelbeRa.Disp_KY_DPG(ii, 0, k, j) = Format(WelbeRa.Disp_KY_DPG(ii, 0, k, j), WelbeRa.Format1)

                WelbeRa.disp_SHG_PT(k, j, 0, jj) = Format(WelbeRa.disp_SHG_PT(k, j, 0, jj), WelbeRa.Format0)
                WelbeRa.disp_SHG_PP(k, j) = Format(WelbeRa.disp_SHG_PP(k, j), WelbeRa.Format1)
                WelbeRa.disp_SHG_ST(k, j, 0, jj) = Format(WelbeRa.disp_SHG_ST(k, j, 0, jj), WelbeRa.Format1)
                WelbeRa.disp_SHG_ST(k, j, 1, jj) = Format(WelbeRa.disp_SHG_ST(k, j, 1, jj), WelbeRa.Format1)
                WelbeRa.disp_SHG_DISPT(k, j, 0, jj) = Format(WelbeRa.disp_SHG_DISPT(k, j, 0, jj), WelbeRa.Format1)
                WelbeRa.disp_SHG_K_PT(k, j, 0, jj) = Format(WelbeRa.disp_SHG_K_PT(k, j, 0, jj), WelbeRa.Format1)
                WelbeRa.disp_SHG_SYT(k, j, 0, jj) = Format(WelbeRa.disp_SHG_SYT(k, j, 0, jj), WelbeRa.Format1)
                WelbeRa.disp_SHG_SYT(k, j, 1, jj) = Format(WelbeRa.disp_SHG_SYT(k, j, 1, jj), WelbeRa.Format1)

            Next
        Next


    End Sub


    ''' <summary>
    ''' Checks case ii, column Kk of pane (i, k). SHG_SYT gets limits from Per_Stress row 0 when Kk
    ''' is 0, else row 1. It computes hole stress SHG_ST(ii, 0, Kk), edge stress SHG_ST(ii, 1, Kk)
    ''' and deflection SHG_DISPT in mm. K_G_KahiT is set to 1 when all pass, 0 when either stress
    ''' exceeds its limit, and 2 when the stresses pass but deflection exceeds KyoYou(2).
    ''' </summary>
    Public Sub Plan_Stress_Disp_Cal(ByRef i As Short, ByRef k As Short, ByRef ii As Short, ByRef Kk As Short)    '中空複層用
        Dim j As Short, jj As Short
        Dim U As Single, alp As Single, JudgeStr1 As Single
        Dim Judgestr0 As Short
        Dim Pressure1 As Single
        Dim temp As Short
        Dim CC As Integer
        CC = WelbeRa.kaisuu_No


        ' jj is ply 0's thickness index; it selects the Alpha_K row in case 1.
        jj = WelbeRa.K_G_Thick_No(i, k, 0)
        ' 0 is one ply. 1 is two plies checked as one Lami_Thick thickness, with a factor on hole
        ' stress. 2 is two plies, each with its own load from SHG_PT.
        Select Case WelbeRa.K_G_kousei(i, k)
            Case 0
                'シングル材
                If Kk = 0 Then

                    WelbeRa.SHG_SYT(ii, 0, Kk) = WelbeRa.Per_Stress(0, 0)  'Per_Stress
                    WelbeRa.SHG_SYT(ii, 1, Kk) = WelbeRa.Per_Stress(0, 0)

                Else

                    WelbeRa.SHG_SYT(ii, 0, Kk) = WelbeRa.Per_Stress(1, 0)  'Per_Stress
                    WelbeRa.SHG_SYT(ii, 1, Kk) = WelbeRa.Per_Stress(1, 0)
                End If

                '安定検討の応力のセット
                WelbeRa.P_S_sd(0, 0, 0) = WelbeRa.Per_Stress(0, 0)
                WelbeRa.P_S_sd(0, 0, 1) = WelbeRa.Per_Stress(0, 0)

                WelbeRa.Planar_Thick = WelbeRa.G_Itaatsu(0)
                ' Dividing by G_Tani puts the load in Planar_Q's units. Multiplying Planar_Cal's
                ' stresses by G_Tani_Str converts them back.
                WelbeRa.Planar_Q = WelbeRa.SHG_PT(ii, 0, Kk) / WelbeRa.G_Tani
                Call Planar_Cal()

                ' Planar_Cal2 restores Planar_StrH, Planar_StrE and Planar_Disp, so the SHG_ST
                ' lines below still read this Planar_Cal run.
                If WelbeRa.sd_load_Flag = 1 Or WelbeRa.sd_load_Flag = 2 Then
                    Planar_Cal2()
                    WelbeRa.DPG_sd_hole_strs = WelbeRa.Vl(2)
                    WelbeRa.DPG_sd_edge_strs = WelbeRa.Vl(1)
                    WelbeRa.DPG_sd_disp = WelbeRa.Vl(3)
                End If

                WelbeRa.SHG_ST(ii, 0, Kk) = WelbeRa.Planar_StrH * WelbeRa.G_Tani_Str
                WelbeRa.SHG_ST(ii, 1, Kk) = WelbeRa.Planar_StrE * WelbeRa.G_Tani_Str
                ' Planar_Disp is in cm; times 10 gives mm, the unit of KyoYou(2).
                WelbeRa.SHG_DISPT(ii, 0, Kk) = WelbeRa.Planar_Disp * 10

                '単板許容応力度を求める
                WelbeRa.K_G_KahiT(ii, 0, Kk) = 1
                ' A stress over its limit sets 0.
                If WelbeRa.SHG_SYT(ii, 0, Kk) < WelbeRa.SHG_ST(ii, 0, Kk) Then WelbeRa.K_G_KahiT(ii, 0, Kk) = 0
                If WelbeRa.SHG_SYT(ii, 1, Kk) < WelbeRa.SHG_ST(ii, 1, Kk) Then WelbeRa.K_G_KahiT(ii, 0, Kk) = 0

                ' A deflection over the limit only turns a pass (1) into 2, so a stress failure
                ' (0) stays 0.
                If WelbeRa.KyoYou(2) < WelbeRa.SHG_DISPT(ii, 0, Kk) Then If WelbeRa.K_G_KahiT(ii, 0, Kk) = 1 Then WelbeRa.K_G_KahiT(ii, 0, Kk) = 2


                WelbeRa.Disp_KY_DPG(i, CC, k, ii) = WelbeRa.KyoYou(2)
                WelbeRa.Strs_KY_DPG(i, CC, k, ii, 0, Kk) = WelbeRa.SHG_SYT(ii, 0, Kk) / 1000000
                WelbeRa.Strs_KY_DPG(i, CC, k, ii, 1, Kk) = WelbeRa.SHG_SYT(ii, 1, Kk) / 1000000
                WelbeRa.Disp_DPG(i, CC, k, ii) = WelbeRa.SHG_DISPT(ii, 0, Kk)
                WelbeRa.Strs_DPG(i, CC, k, ii, 0, Kk) = WelbeRa.SHG_ST(ii, 0, Kk) / 1000000
                WelbeRa.Strs_DPG(i, CC, k, ii, 1, Kk) = WelbeRa.SHG_ST(ii, 1, Kk) / 1000000

                WelbeRa.Disp_KY_DPG(i, CC, k, ii) = Format(WelbeRa.Disp_KY_DPG(i, CC, k, ii), WelbeRa.Format1)

                WelbeRa.Disp_DPG(i, CC, k, ii) = Format(WelbeRa.Disp_DPG(i, CC, k, ii), WelbeRa.Format1)
                WelbeRa.Strs_DPG(i, CC, k, ii, 0, Kk) = Format(WelbeRa.Strs_DPG(i, CC, k, ii, 0, Kk), WelbeRa.Format1)
                WelbeRa.Strs_DPG(i, CC, k, ii, 1, Kk) = Format(WelbeRa.Strs_DPG(i, CC, k, ii, 1, Kk), WelbeRa.Format1)

            Case 1
                If Kk = 0 Then

                    WelbeRa.SHG_SYT(ii, 0, Kk) = WelbeRa.Per_Stress(0, 0)  'Per_Stress
                    WelbeRa.SHG_SYT(ii, 1, Kk) = WelbeRa.Per_Stress(0, 1)
                Else
                    WelbeRa.SHG_SYT(ii, 0, Kk) = WelbeRa.Per_Stress(1, 0)  'Per_Stress
                    WelbeRa.SHG_SYT(ii, 1, Kk) = WelbeRa.Per_Stress(1, 1)

                End If



                '安定検討の応力のセット
                WelbeRa.P_S_sd(0, 0, 0) = WelbeRa.Per_Stress(0, 0)
                WelbeRa.P_S_sd(0, 0, 1) = WelbeRa.Per_Stress(0, 0)
                ' Edge stress and deflection use the Lami_Thick thickness of the summed plies.
                ' Hole stress is taken below from ply 0's thickness alone, times alp.
                WelbeRa.Planar_Thick = WelbeRa.Lami_Thick(WelbeRa.G_Itaatsu(0) + WelbeRa.G_Itaatsu(1), 0)
                WelbeRa.Planar_Q = WelbeRa.SHG_PT(ii, 0, Kk) / WelbeRa.G_Tani

                Call Planar_Cal()

                WelbeRa.SHG_ST(ii, 1, Kk) = WelbeRa.Planar_StrE * WelbeRa.G_Tani_Str

                WelbeRa.SHG_DISPT(ii, 0, Kk) = WelbeRa.Planar_Disp * 10

                WelbeRa.Planar_Thick = WelbeRa.G_Itaatsu(0)
                Call Planar_Cal()
                ' U is the ratio of ply 1's K_G_Cal_T to ply 0's K_G_Thick. alp is quadratic in U:
                ' coefficients 1, 0.5 and 0.1 with U = 1 give alp = 0.6.
                U = WelbeRa.K_G_Cal_T(i, k, 1) / WelbeRa.K_G_Thick(i, k, 0)

                alp = WelbeRa.Alpha_K(jj, 0) - WelbeRa.Alpha_K(jj, 1) * U + WelbeRa.Alpha_K(jj, 2) * U * U
                WelbeRa.SHG_ST(ii, 0, Kk) = WelbeRa.Planar_StrH * alp * WelbeRa.G_Tani_Str

                If WelbeRa.sd_load_Flag = 1 Or WelbeRa.sd_load_Flag = 2 Then
                    ' Edge load and deflection are solved at the laminated thickness. Hole load is
                    ' then solved at ply 0's thickness with In_Data divided by alp, matching the
                    ' alp applied to StrH.
                    WelbeRa.Planar_Thick = WelbeRa.Lami_Thick(WelbeRa.G_Itaatsu(0) + WelbeRa.G_Itaatsu(1), 0)
                    Planar_Cal2()

                    WelbeRa.DPG_sd_edge_strs = WelbeRa.Vl(1)
                    WelbeRa.DPG_sd_disp = WelbeRa.Vl(3)
                    '穴周り応力
                    WelbeRa.Planar_Thick = WelbeRa.G_Itaatsu(0)
                    WelbeRa.In_Data = WelbeRa.In_Data / alp
                    Planar_Cal2()
                    WelbeRa.DPG_sd_hole_strs = WelbeRa.Vl(2)
                End If

                WelbeRa.DPG_sd_alpha = alp
                WelbeRa.DPG_sd_beta = U
                '単板許容応力度を求める

                If j = 0 Then
                    WelbeRa.K_G_KahiT(ii, 0, Kk) = 1
                    If WelbeRa.SHG_SYT(ii, 0, Kk) < WelbeRa.SHG_ST(ii, 0, Kk) Then WelbeRa.K_G_KahiT(ii, 0, Kk) = 0
                    If WelbeRa.SHG_SYT(ii, 1, Kk) < WelbeRa.SHG_ST(ii, 1, Kk) Then WelbeRa.K_G_KahiT(ii, 0, Kk) = 0

                    If WelbeRa.KyoYou(2) < WelbeRa.SHG_DISPT(ii, 0, Kk) Then If WelbeRa.K_G_KahiT(ii, 0, Kk) = 1 Then WelbeRa.K_G_KahiT(ii, 0, Kk) = 2
                Else
                    WelbeRa.K_G_KahiT(ii, 0, Kk) = -1
                End If

                WelbeRa.Disp_KY_DPG(i, CC, k, ii) = WelbeRa.KyoYou(2)
                WelbeRa.Strs_KY_DPG(i, CC, k, ii, 0, Kk) = WelbeRa.SHG_SYT(ii, 0, Kk) / 1000000
                WelbeRa.Strs_KY_DPG(i, CC, k, ii, 1, Kk) = WelbeRa.SHG_SYT(ii, 1, Kk) / 1000000
                WelbeRa.Disp_DPG(i, CC, k, ii) = WelbeRa.SHG_DISPT(ii, 0, Kk)
                WelbeRa.Strs_DPG(i, CC, k, ii, 0, Kk) = WelbeRa.SHG_ST(ii, 0, Kk) / 1000000
                WelbeRa.Strs_DPG(i, CC, k, ii, 1, Kk) = WelbeRa.SHG_ST(ii, 1, Kk) / 1000000

                WelbeRa.Disp_KY_DPG(i, CC, k, ii) = Format(WelbeRa.Disp_KY_DPG(i, CC, k, ii), WelbeRa.Format1)

                WelbeRa.Disp_DPG(i, CC, k, ii) = Format(WelbeRa.Disp_DPG(i, CC, k, ii), WelbeRa.Format1)
                WelbeRa.Strs_DPG(i, CC, k, ii, 0, Kk) = Format(WelbeRa.Strs_DPG(i, CC, k, ii, 0, Kk), WelbeRa.Format1)
                WelbeRa.Strs_DPG(i, CC, k, ii, 1, Kk) = Format(WelbeRa.Strs_DPG(i, CC, k, ii, 1, Kk), WelbeRa.Format1)

            Case 2
                If Kk = 0 Then
                    WelbeRa.SHG_SYT(ii, 0, Kk) = WelbeRa.Per_Stress(0, 0)  'Per_Stress
                Else
                    WelbeRa.SHG_SYT(ii, 0, Kk) = WelbeRa.Per_Stress(1, 0)  'Per_Stress
                End If

                WelbeRa.Planar_Thick = WelbeRa.G_Itaatsu(0)
                ' Ply 0's load is divided by Hosei1 before Planar_Cal. The resulting hole stress
                ' is multiplied by Hosei2 below.
                WelbeRa.Planar_Q = WelbeRa.SHG_PT(ii, 0, Kk) / WelbeRa.Hosei1 / WelbeRa.G_Tani

                Call Planar_Cal()

                If WelbeRa.sd_load_Flag = 1 Or WelbeRa.sd_load_Flag = 2 Then
                    Planar_Cal2()
                    ' Planar_Cal2 results are scaled by Hosei1 / P_B_sd(0) to refer to the whole
                    ' load, since ply 0 carries the share P_B_sd(0). A share of 0.5 with Hosei1 1
                    ' doubles them.
                    WelbeRa.DPG_sd_edge_strs = WelbeRa.Vl(1) * WelbeRa.Hosei1 / WelbeRa.P_B_sd(0)
                    WelbeRa.DPG_sd_disp = WelbeRa.Vl(3) * WelbeRa.Hosei1 / WelbeRa.P_B_sd(0)
                    '穴周り応力
                    WelbeRa.In_Data = WelbeRa.In_Data / WelbeRa.Hosei2
                    Planar_Cal2()
                    WelbeRa.DPG_sd_hole_strs = WelbeRa.Vl(2) * WelbeRa.Hosei1 / WelbeRa.P_B_sd(0)
                End If

                WelbeRa.SHG_ST(ii, 0, Kk) = WelbeRa.Planar_StrH * WelbeRa.Hosei2 * WelbeRa.G_Tani_Str
                WelbeRa.SHG_DISPT(ii, 0, Kk) = WelbeRa.Planar_Disp * 10

                ' When the plies are equally thick, each ply's edge stress is found from its own
                ' load and checked against its own limit. The reported ply is the one that fails,
                ' or the one with the larger stress when both pass or both fail. For example, ply
                ' 0 at 30 over a limit of 25 is reported over ply 1 at 20 that passes.
                If WelbeRa.G_Itaatsu(0) = WelbeRa.G_Itaatsu(1) Then
                    WelbeRa.Planar_Thick = WelbeRa.G_Itaatsu(0)
                    WelbeRa.Planar_Q = WelbeRa.SHG_PT(ii, 0, Kk) / WelbeRa.Hosei1 / WelbeRa.G_Tani

                    Call Planar_Cal()
                    JudgeStr1 = WelbeRa.Planar_StrE * WelbeRa.G_Tani_Str

                    Judgestr0 = 1

                    If Kk = 0 Then
                        If JudgeStr1 > WelbeRa.Per_Stress(0, 0) Then
                            Judgestr0 = 0  'Per_Stress
                        End If
                    Else
                        If JudgeStr1 > WelbeRa.Per_Stress(1, 0) Then
                            Judgestr0 = 0  'Per_Stress
                        End If
                    End If

                    WelbeRa.Planar_Thick = WelbeRa.G_Itaatsu(1)
                    WelbeRa.Planar_Q = WelbeRa.SHG_PT(ii, 1, Kk) / WelbeRa.Hosei1 / WelbeRa.G_Tani

                    Call Planar_Cal()
                    Pressure1 = WelbeRa.Planar_StrE * WelbeRa.G_Tani_Str

                    temp = 1

                    If Kk = 0 Then
                        If Pressure1 > WelbeRa.Per_Stress(0, 1) Then
                            temp = 0  'Per_Stress
                        End If
                    Else
                        If Pressure1 > WelbeRa.Per_Stress(1, 1) Then
                            temp = 0  'Per_Stress
                        End If
                    End If


                    If Judgestr0 = temp Then

                        If JudgeStr1 >= Pressure1 Then
                            WelbeRa.SHG_ST(ii, 1, Kk) = JudgeStr1
                            If Kk = 0 Then
                                WelbeRa.SHG_SYT(ii, 1, Kk) = WelbeRa.Per_Stress(0, 0)  'Per_Stress
                            Else
                                WelbeRa.SHG_SYT(ii, 1, Kk) = WelbeRa.Per_Stress(1, 0)  'Per_Stress
                            End If

                        Else
                            WelbeRa.SHG_ST(ii, 1, Kk) = Pressure1
                            If Kk = 0 Then
                                WelbeRa.SHG_SYT(ii, 1, Kk) = WelbeRa.Per_Stress(0, 1) 'Per_Stress
                            Else
                                WelbeRa.SHG_SYT(ii, 1, Kk) = WelbeRa.Per_Stress(1, 1) 'Per_Stress
                            End If

                        End If

                    Else
                        If Judgestr0 = 0 Then
                            WelbeRa.SHG_ST(ii, 1, Kk) = JudgeStr1
                            If Kk = 0 Then
                                WelbeRa.SHG_SYT(ii, 1, Kk) = WelbeRa.Per_Stress(0, 0)  'Per_Stress
                            Else
                                WelbeRa.SHG_SYT(ii, 1, Kk) = WelbeRa.Per_Stress(1, 0)  'Per_Stress
                            End If

                        Else
                            WelbeRa.SHG_ST(ii, 1, Kk) = Pressure1
                            If Kk = 0 Then
                                WelbeRa.SHG_SYT(ii, 1, Kk) = WelbeRa.Per_Stress(0, 1) 'Per_Stress
                            Else
                                WelbeRa.SHG_SYT(ii, 1, Kk) = WelbeRa.Per_Stress(1, 1) 'Per_Stress
                            End If

                        End If
                    End If
                Else
                    ' Unequal plies: edge stress comes from the ply 0 Planar_Cal run at the start
                    ' of this case, still current because Planar_Cal2 restores it, and is checked
                    ' against ply 0's limit.
                    WelbeRa.SHG_ST(ii, 1, Kk) = WelbeRa.Planar_StrE * WelbeRa.G_Tani_Str


                    If Kk = 0 Then
                        WelbeRa.SHG_SYT(ii, 1, Kk) = WelbeRa.Per_Stress(0, 0)
                    Else
                        WelbeRa.SHG_SYT(ii, 1, Kk) = WelbeRa.Per_Stress(1, 0)
                    End If


                End If

                '単板許容応力度を求める
                WelbeRa.K_G_KahiT(ii, 0, Kk) = 1
                If WelbeRa.SHG_SYT(ii, 0, Kk) < WelbeRa.SHG_ST(ii, 0, Kk) Then WelbeRa.K_G_KahiT(ii, 0, Kk) = 0
                If WelbeRa.SHG_SYT(ii, 1, Kk) < WelbeRa.SHG_ST(ii, 1, Kk) Then WelbeRa.K_G_KahiT(ii, 0, Kk) = 0

                If WelbeRa.KyoYou(2) < WelbeRa.SHG_DISPT(ii, 0, Kk) Then If WelbeRa.K_G_KahiT(ii, 0, Kk) = 1 Then WelbeRa.K_G_KahiT(ii, 0, Kk) = 2
        End Select


        ' Shared output for every build: limits and stresses are divided by 1,000,000 and
        ' deflection is in mm. All values are then replaced by Format1 text.
        WelbeRa.Disp_KY_DPG(i, CC, k, ii) = WelbeRa.KyoYou(2)
        WelbeRa.Strs_KY_DPG(i, CC, k, ii, 0, Kk) = WelbeRa.SHG_SYT(ii, 0, Kk) / 1000000
        WelbeRa.Strs_KY_DPG(i, CC, k, ii, 1, Kk) = WelbeRa.SHG_SYT(ii, 1, Kk) / 1000000
        WelbeRa.Disp_DPG(i, CC, k, ii) = WelbeRa.SHG_DISPT(ii, 0, Kk)
        WelbeRa.Strs_DPG(i, CC, k, ii, 0, Kk) = WelbeRa.SHG_ST(ii, 0, Kk) / 1000000
        WelbeRa.Strs_DPG(i, CC, k, ii, 1, Kk) = WelbeRa.SHG_ST(ii, 1, Kk) / 1000000

        WelbeRa.Disp_KY_DPG(i, CC, k, ii) = Format(WelbeRa.Disp_KY_DPG(i, CC, k, ii), WelbeRa.Format1)

        WelbeRa.Disp_DPG(i, CC, k, ii) = Format(WelbeRa.Disp_DPG(i, CC, k, ii), WelbeRa.Format1)
        WelbeRa.Strs_DPG(i, CC, k, ii, 0, Kk) = Format(WelbeRa.Strs_DPG(i, CC, k, ii, 0, Kk), WelbeRa.Format1)
        WelbeRa.Strs_DPG(i, CC, k, ii, 1, Kk) = Format(WelbeRa.Strs_DPG(i, CC, k, ii, 1, Kk), WelbeRa.Format1)

        ' Gives the stability output the same W/50 limit.
        WelbeRa.DpgEpgPfg_sd_allow_Disp = WelbeRa.KyoYou(2)

        ' With sd_load_Flag 0, Planar_Cal2 does not run, so the sd fields take the formatted table
        ' values instead.
        If WelbeRa.sd_load_Flag = 0 Then
            WelbeRa.DPG_sd_hole_strs = WelbeRa.Strs_DPG(i, CC, k, ii, 0, Kk)
            WelbeRa.DPG_sd_edge_strs = WelbeRa.Strs_DPG(i, CC, k, ii, 1, Kk)
            WelbeRa.DPG_sd_disp = WelbeRa.Disp_DPG(i, CC, k, ii)
        End If

        If WelbeRa.sd_load_Flag = 1 Then

        ElseIf WelbeRa.sd_load_Flag = 2 Then
        End If


        '安定検討の対比表
        If WelbeRa.K_G_KahiT(ii, 0, Kk) = 0 Then
            WelbeRa.AvailJudgeDPG(i, CC, k, ii, Kk) = "×"
        ElseIf WelbeRa.K_G_KahiT(ii, 0, Kk) = 1 Then
            WelbeRa.AvailJudgeDPG(i, CC, k, ii, Kk) = "○"
        Else
            WelbeRa.AvailJudgeDPG(i, CC, k, ii, Kk) = "△"
        End If

    End Sub

    ''' <summary>
    ''' DPG (point-supported) plate: hole stress Planar_StrH and edge stress Planar_StrE in kgf/cm²
    ''' and deflection Planar_Disp in cm, for the load Planar_Q (kgf/m²) on a pane Planar_W
    ''' (short side) × Planar_H (long side) mm, Planar_Thick mm thick, held by Planar_Num.
    ''' DG_file1.dat (Plan_Data_File) holds the coefficients as random-access records of
    ''' WelbeRa.Plan (Plandata, 44 bytes, record 1 first):
    '''   Ii1     support: 0, 1, 2 = 4, 6, 8 points (Plan_Siji_Name)
    '''   Dd2     side ratio Planar_H / Planar_W (1 to 5); a support's records in rising Dd2
    '''   Ddd(0)  hole stress coefficient β_H: stress = β × q × a² / t²
    '''   Ddd(1)  edge stress coefficient β_E
    '''   Ddd(2)  deflection coefficient α: deflection = α × q × a⁴ / D, D = E × t³ / 12(1 − Po²)
    '''   Ddd(3) to Ddd(8), Ii2  0, not read; the coefficients hold for every thickness.
    ''' a is the short side, t the thickness, in cm; q in kgf/cm²; E = Yng_E / G_Tani_Str.
    ''' The coefficients are interpolated linearly between the two records whose side ratios
    ''' enclose Planar_H / Planar_W (past either end, the end pair is extended). DG_file2.dat is not
    ''' read here.
    ''' Without the file all three results are +∞, so the pane is judged × and not ○.
    ''' </summary>
    Sub Planar_Cal()
        Dim n As Integer, Lo As Integer, Hi As Integer
        Dim R As Single, F As Single, a2 As Single, q As Single
        Dim Co(2) As Single, LoD(2) As Single
        Dim LoR As Single, HiR As Single

        ' Shows the message on every call that finds no file, then returns infinite results.
        If WelbeRa.Plan_Data_File = Nothing OrElse System.IO.File.Exists(WelbeRa.Plan_Data_File) = False Then
            MessageBox.Show("DG_file1.dat がありません")
            WelbeRa.Planar_StrH = Single.PositiveInfinity
            WelbeRa.Planar_StrE = Single.PositiveInfinity
            WelbeRa.Planar_Disp = Single.PositiveInfinity
            Exit Sub
        End If

        ' R is at least 1 because the callers make Planar_W the shorter side: 1200 × 2500 gives
        ' 2.083.
        R = WelbeRa.Planar_H / WelbeRa.Planar_W
        WelbeRa.Plan.Initialize()
        ' Uses file number 1, so no other file may be open under that number during this call.
        FileOpen(1, WelbeRa.Plan_Data_File, OpenMode.Random, , , Len(WelbeRa.Plan))
        ' Lo and Hi are the last two records of the support read; the reading stops once Hi's
        ' ratio reaches R.
        For n = 1 To LOF(1) \ Len(WelbeRa.Plan)
            FileGet(1, WelbeRa.Plan, n)
            If WelbeRa.Plan.Ii1 = WelbeRa.Planar_Num Then
                Lo = Hi
                LoR = HiR
                LoD(0) = Co(0)
                LoD(1) = Co(1)
                LoD(2) = Co(2)
                Hi = n
                HiR = WelbeRa.Plan.Dd2
                Co(0) = WelbeRa.Plan.Ddd(0)
                Co(1) = WelbeRa.Plan.Ddd(1)
                Co(2) = WelbeRa.Plan.Ddd(2)
                ' Lo > 0 requires two matching records. When R is below the first ratio, the scan
                ' stops at the second record and the first pair is extended. If no record matches
                ' Planar_Num, Co stays zero and all three results are 0. If only one matches, its
                ' coefficients are used unchanged.
                If Lo > 0 And HiR >= R Then Exit For
            End If
        Next n
        FileClose(1)

        ' 1.5 between records of ratios 1 and 2 gives F = 0.5, halfway between their coefficients.
        If Lo > 0 Then
            F = (R - LoR) / (HiR - LoR)
            For n = 0 To 2
                Co(n) = LoD(n) + (Co(n) - LoD(n)) * F
            Next n
        End If

        ' Planar_Q per m² divided by 10000 gives per cm². Planar_W in mm divided by 10 gives cm:
        ' 1200 mm gives a = 120 and a² = 14400.
        q = WelbeRa.Planar_Q / 10000
        a2 = (WelbeRa.Planar_W / 10) ^ 2
        WelbeRa.Planar_StrH = Co(0) * q * a2 / (WelbeRa.Planar_Thick / 10) ^ 2
        WelbeRa.Planar_StrE = Co(1) * q * a2 / (WelbeRa.Planar_Thick / 10) ^ 2
        ' a⁴ is a2 × a2. Dividing by E × t³ / (12(1 − Po²)) is done as a multiplication by 12(1 −
        ' Po²) followed by divisions by E and t³.
        WelbeRa.Planar_Disp = Co(2) * q * a2 * a2 * 12 * (1 - WelbeRa.Po * WelbeRa.Po) / (WelbeRa.Yng_E / WelbeRa.G_Tani_Str) / (WelbeRa.Planar_Thick / 10) ^ 3
    End Sub

    ''' <summary>
    ''' Inverse of Planar_Cal for the same pane: the load in N/m² that gives In_Data as edge stress
    ''' (Vl(1)) and as hole stress (Vl(2)) when Input_No is 1 (MPa, or kgf/cm² when Tani_Flag is
    ''' not 0), or as deflection (Vl(3), mm) otherwise. The results are linear in the load, so the
    ''' load is In_Data over Planar_Cal's result for 1 kgf/cm². Planar_Q and the results of
    ''' Planar_Cal are left as they were.
    ''' </summary>
    Sub Planar_Cal2()
        ' Saves the caller's load and results so they can be restored after the unit-load run.
        Dim Q As Single = WelbeRa.Planar_Q
        Dim StrH As Single = WelbeRa.Planar_StrH
        Dim StrE As Single = WelbeRa.Planar_StrE
        Dim Disp As Single = WelbeRa.Planar_Disp
        Dim In_Value As Single

        ' 10000 per m² is 1 per cm², so Planar_Cal returns the stresses and deflection for a unit
        ' load.
        WelbeRa.Planar_Q = 10000
        Call Planar_Cal()
        If WelbeRa.Input_No = 1 Then
            If WelbeRa.Tani_Flag = 0 Then
                ' With Tani_Flag 0, In_Data is multiplied by 100 and divided by G_Tani to put it
                ' in Planar_Cal's stress units.
                In_Value = WelbeRa.In_Data * 100 / WelbeRa.G_Tani
            Else
                In_Value = WelbeRa.In_Data
            End If
            ' Load is In_Value over the unit-load stress, converted back to per m² and multiplied
            ' by G_Tani. A target of 25 against a unit stress of 50 gives 0.5 × 10000 × G_Tani.
            ' Only Vl(1) and Vl(2), or only Vl(3), is written; the others keep earlier values.
            WelbeRa.Vl(1) = In_Value / WelbeRa.Planar_StrE * 10000 * WelbeRa.G_Tani
            WelbeRa.Vl(2) = In_Value / WelbeRa.Planar_StrH * 10000 * WelbeRa.G_Tani
        Else
            ' In_Data in mm divided by 10 gives cm, the unit of Planar_Disp.
            WelbeRa.Vl(3) = WelbeRa.In_Data / 10 / WelbeRa.Planar_Disp * 10000 * WelbeRa.G_Tani
        End If

        ' Restoring these values lets callers keep using the Planar_Cal results they had before
        ' this call.
        WelbeRa.Planar_Q = Q
        WelbeRa.Planar_StrH = StrH
        WelbeRa.Planar_StrE = StrE
        WelbeRa.Planar_Disp = Disp
    End Sub

End Module
