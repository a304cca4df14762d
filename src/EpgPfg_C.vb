' Checks layered plate items against allowable values by interpolating stored tables, and records
' a mark for each load row or load case. Wall_EP_KaHi_Cal and Top_EP_KaHi_Cal first fill the
' allowable pairs from Get_Per_Stress. They then choose a path by the layer composition in
' K_G_kousei and call EPG_Clvalue or PFG_Clvalue (by Siji_No) once per row or once per layer.
' After each call they read back what the calculator left in WelbeRa.VL_Max, WelbeRa.Vl,
' WelbeRa.KyoYou(2) and WelbeRa.MaxLoad. The routines share no locals and pass results only
' through WelbeRa fields, so each caller reads VL_Max or Vl right after a call, before the next
' call overwrites them. The mark is 1 when every compared allowable covers its result, 0 when any
' result exceeds its allowable, and 2 when all pass but the deflection-type value exceeds
' KyoYou(2); results are stored as numbers and then replaced by Format1 or Format0 strings.
Option Strict Off
Option Explicit On

Module EpgPfg_C
    ''' <summary>
    ''' m_sd is a module-level Single used only as an index into the EpgPfg_sd_ arrays.
    ''' Wall_EP_KaHi_Cal assigns it, to 0 or to the layer number t_no, before every write that uses
    ''' it, so a value left from an earlier call is never read.
    ''' </summary>
    Dim m_sd As Single
    ''' <summary>
    ''' P_S_m holds one allowable pair per layer position 0 to 5: row 0 from Per_Stress(0, 0) and
    ''' row 1 from Per_Stress(0, 1). With six columns, Num_glass(i, k) and any bonded partner
    ''' position must stay within 0 to 5 when Wall_EP_KaHi_Cal fills it.
    ''' </summary>
    Dim P_S_m(1, 5) As Single
    ''' <summary>
    ''' P_S_m1 to P_S_m4 hold the four candidate pairs for two bonded positions, so the pair with
    ''' the smallest first value can be chosen. Each is overwritten before it is read in every call.
    ''' </summary>
    Dim P_S_m1(1) As Single
    Dim P_S_m2(1) As Single
    Dim P_S_m3(1) As Single
    Dim P_S_m4(1) As Single
    ''' <summary>
    ''' G_T holds the thickness that Top_EP_KaHi_Cal passes to the calculators: layer 0 only in
    ''' composition 0, and both layers in composition 2.
    ''' </summary>
    Dim G_T(1) As Single

    ''' <summary>
    ''' Evaluates item (i, k) for load rows 0 to Y_Flag. It fills the layer allowables in SHG_SYT,
    ''' runs the calculation for the composition in K_G_kousei(i, k), and writes formatted results
    ''' and marks into the _EPG_PFG arrays at [i, Nar_No, k, Nar_Pitch]. Nar_No is kaisuu_No only
    ''' when OptSelected_No is 0; under every other option the results go to slot 0 of that index.
    ''' </summary>
    Public Sub Wall_EP_KaHi_Cal(ByRef i As Short, ByRef k As Short)
        Dim SH_Sy_Temp1, SH_P_Temp As Single
        Dim SH_T, m_sd2 As Single
        Dim Y_Flag As Short
        Dim j, m, t_no As Short
        Dim Temp_Value As Single
        Dim Strs_W(1) As Single
        Dim Nar_Pitch As Short
        Dim Nar_No As Integer
        Dim Ita_No As Integer
        If WelbeRa.OptSelected_No = 0 Then
            Nar_No = WelbeRa.kaisuu_No
        Else
            Nar_No = 0
        End If

        ' The swap makes Size_A the longer side. For 800 by 1200, Size_A becomes 1200, Mituke_A is
        ' 1200*800/1,000,000 = 0.96, and KyoYou(2) is 800/50 = 16. The temporary j is a Short, so
        ' the value passing through it is held as a whole number.
        WelbeRa.Size_A = WelbeRa.K_G_Size(i, k, 0)
        WelbeRa.Size_B = WelbeRa.K_G_Size(i, k, 1)
        If WelbeRa.Size_A < WelbeRa.Size_B Then
            j = WelbeRa.Size_A
            WelbeRa.Size_A = WelbeRa.Size_B
            WelbeRa.Size_B = j
        End If
        WelbeRa.Mituke_A = WelbeRa.Size_A * WelbeRa.Size_B / 1000000.0#
        ' KyoYou(2), the deflection limit compared later, is one fiftieth of the shorter side.
        ' EPG_Clvalue and PFG_Clvalue reassign it to S_Len/5, where S_Len is the shorter side
        ' divided by 10. That is the same number, 16 in the example above, so the later
        ' comparisons use the same limit.
        WelbeRa.KyoYou(2) = WelbeRa.Size_B / 50
        ' Y_Flag is the last load row evaluated. OptSelected_No 0 gives rows 0 to 2, options 1 and
        ' 2 give rows 0 to 5, and option 3 gives rows 0 and 1. Any other option leaves Y_Flag at
        ' its initial 0, a single row.
        If WelbeRa.title_radio_Flag = 0 Then
            If WelbeRa.OptSelected_No = 0 Then
                Y_Flag = 2
            ElseIf WelbeRa.OptSelected_No = 1 Then
                Y_Flag = 5
            ElseIf WelbeRa.OptSelected_No = 2 Then
                Y_Flag = 5
            ElseIf WelbeRa.OptSelected_No = 3 Then
                Y_Flag = 1
            End If
            ' P_Case_Set is called only on the title_radio_Flag 0 path and before the row loops
            ' read WelbeRa.KaJyu(Nar_Pitch, 0) as each row's load. On the other path it is not
            ' called here, and the rows read whatever KaJyu holds.
            P_Case_Set(i, Nar_No)
            ' For option 1, KaJyu rows 0, 1, 3 and 4 of column 0 are copied as Format0 strings at
            ' index k. kc_temp is copied to kc(k), and S1_CGpeak * kc(k) is stored in Format1.
            ' calcnum_glass records k.
            If WelbeRa.OptSelected_No = 1 Then
                WelbeRa.pC_P(k) = Format(WelbeRa.KaJyu(0, 0), WelbeRa.Format0)
                WelbeRa.p1_P(k) = Format(WelbeRa.KaJyu(1, 0), WelbeRa.Format0)
                WelbeRa.nC_P(k) = Format(WelbeRa.KaJyu(3, 0), WelbeRa.Format0)
                WelbeRa.n1_P(k) = Format(WelbeRa.KaJyu(4, 0), WelbeRa.Format0)
                WelbeRa.kc(k) = WelbeRa.kc_temp
                WelbeRa.pGpeak_txt(k) = Format$(WelbeRa.S1_CGpeak * WelbeRa.kc(k), WelbeRa.Format1)
                WelbeRa.calcnum_glass = k
            End If
        End If
        ' Both overrides run after the option switch, so either one forces a single load row
        ' whatever OptSelected_No says.
        If WelbeRa.Wind_load_set_Flag = True Then
            Y_Flag = 0
        End If
        If WelbeRa.title_radio_Flag = 1 Then
            Y_Flag = 0
        End If
        ' With Num_glass at most 1, positions 0 and 1 get their allowable pair straight from
        ' Get_Per_Stress. Composition 1 looks up both at the summed thickness tempo_G_Itaatsu(0) +
        ' tempo_G_Itaatsu(1). The lookup takes no row argument, so the same pair is copied into
        ' every load row 0 to Y_Flag.
        If WelbeRa.Num_glass(i, k) <= 1 Then
            For m = 0 To 1
                If WelbeRa.K_G_kousei(i, k) = 1 Then
                    Call Get_Per_Stress(WelbeRa.K_G_No(i, k, m), WelbeRa.tempo_G_Itaatsu(0) + WelbeRa.tempo_G_Itaatsu(1))
                Else
                    Call Get_Per_Stress(WelbeRa.K_G_No(i, k, m), WelbeRa.tempo_G_Itaatsu(m))
                End If
                For j = 0 To Y_Flag
                    WelbeRa.SHG_SYT(j, m, 0) = WelbeRa.Per_Stress(0, 0)
                Next
                For j = 0 To Y_Flag
                    WelbeRa.SHG_SYT(j, m, 1) = WelbeRa.Per_Stress(0, 1)
                Next
            Next
            ' P_S_sd keeps row 0's allowables with the layer and value-index positions laid out as
            ' P_S_sd(layer, 0, value index), mirroring SHG_SYT(0, layer, value index).
            WelbeRa.P_S_sd(0, 0, 0) = WelbeRa.SHG_SYT(0, 0, 0)
            WelbeRa.P_S_sd(1, 0, 0) = WelbeRa.SHG_SYT(0, 1, 0)
            WelbeRa.P_S_sd(0, 0, 1) = WelbeRa.SHG_SYT(0, 0, 1)
            WelbeRa.P_S_sd(1, 0, 1) = WelbeRa.SHG_SYT(0, 1, 1)
        Else
            ' With more positions, each position m gets a pair. When G_G_gap(i, k, m) is 1,
            ' positions m and m+1 are treated as one bonded unit and given a single shared pair.
            For m = 0 To WelbeRa.Num_glass(i, k)
                ' Four candidates are fetched: each of the two positions at its own thickness, and
                ' each at the combined thickness. The candidate with the smallest first value wins
                ' and carries its second value with it. Example: first values 40, 45, 30 and 35
                ' select P_S_m3. On a tie the earlier candidate stays, because the comparisons use
                ' a strict greater-than.
                If WelbeRa.G_G_gap(i, k, m) = 1 Then
                    Call Get_Per_Stress(WelbeRa.K_G_No(i, k, m), WelbeRa.tempo_G_Itaatsu(m))
                    P_S_m1(0) = WelbeRa.Per_Stress(0, 0)
                    P_S_m1(1) = WelbeRa.Per_Stress(0, 1)
                    Call Get_Per_Stress(WelbeRa.K_G_No(i, k, m + 1), WelbeRa.tempo_G_Itaatsu(m + 1))
                    P_S_m2(0) = WelbeRa.Per_Stress(0, 0)
                    P_S_m2(1) = WelbeRa.Per_Stress(0, 1)
                    Call Get_Per_Stress(WelbeRa.K_G_No(i, k, m), WelbeRa.tempo_G_Itaatsu(m) + WelbeRa.tempo_G_Itaatsu(m + 1))
                    P_S_m3(0) = WelbeRa.Per_Stress(0, 0)
                    P_S_m3(1) = WelbeRa.Per_Stress(0, 1)
                    Call Get_Per_Stress(WelbeRa.K_G_No(i, k, m + 1), WelbeRa.tempo_G_Itaatsu(m) + WelbeRa.tempo_G_Itaatsu(m + 1))
                    P_S_m4(0) = WelbeRa.Per_Stress(0, 0)
                    P_S_m4(1) = WelbeRa.Per_Stress(0, 1)

                    P_S_m(0, m) = P_S_m1(0)
                    P_S_m(1, m) = P_S_m1(1)

                    If P_S_m(0, m) > P_S_m2(0) Then
                        P_S_m(0, m) = P_S_m2(0)
                        P_S_m(1, m) = P_S_m2(1)
                    End If
                    If P_S_m(0, m) > P_S_m3(0) Then
                        P_S_m(0, m) = P_S_m3(0)
                        P_S_m(1, m) = P_S_m3(1)
                    End If
                    If P_S_m(0, m) > P_S_m4(0) Then
                        P_S_m(0, m) = P_S_m4(0)
                        P_S_m(1, m) = P_S_m4(1)
                    End If
                    ' Changing the For variable inside the body is allowed in Visual Basic. Next
                    ' then adds 1 again, so the partner m+1 receives a copy of the chosen pair and
                    ' is not fetched again.
                    m = m + 1
                    P_S_m(0, m) = P_S_m(0, m - 1)
                    P_S_m(1, m) = P_S_m(1, m - 1)
                Else
                    Call Get_Per_Stress(WelbeRa.K_G_No(i, k, m), WelbeRa.tempo_G_Itaatsu(m))
                    P_S_m(0, m) = WelbeRa.Per_Stress(0, 0)
                    P_S_m(1, m) = WelbeRa.Per_Stress(0, 1)
                End If
            Next
            ' This second pass packs positions into layer slots Ita_No. A position whose G_G_gap
            ' is 1 or 3 fills one slot and its partner column is skipped. Example: Num_glass 2
            ' with gap(0) = 1 fills slot 0 from P_S_m column 0 and slot 1 from column 2.
            Ita_No = 0
            ' m_sd2 is a Single serving as both loop counter and array index. Only whole numbers
            ' are ever added to it, so the conversion to an index is exact.
            For m_sd2 = 0 To WelbeRa.Num_glass(i, k)
                For j = 0 To Y_Flag
                    WelbeRa.SHG_SYT(j, Ita_No, 0) = P_S_m(0, m_sd2)
                Next
                For j = 0 To Y_Flag
                    WelbeRa.SHG_SYT(j, Ita_No, 1) = P_S_m(1, m_sd2)
                Next
                If ((WelbeRa.G_G_gap(i, k, m_sd2) = 1) Or (WelbeRa.G_G_gap(i, k, m_sd2) = 3)) Then
                    Ita_No = Ita_No + 1
                    m_sd2 = m_sd2 + 1
                Else
                    Ita_No = Ita_No + 1
                End If
            Next
            ' As in the shorter branch, P_S_sd keeps only load row 0's allowables for layer slots
            ' 0 and 1.
            WelbeRa.P_S_sd(0, 0, 0) = WelbeRa.SHG_SYT(0, 0, 0)
            WelbeRa.P_S_sd(1, 0, 0) = WelbeRa.SHG_SYT(0, 1, 0)
            WelbeRa.P_S_sd(0, 0, 1) = WelbeRa.SHG_SYT(0, 0, 1)
            WelbeRa.P_S_sd(1, 0, 1) = WelbeRa.SHG_SYT(0, 1, 1)
        End If

        ' From here on m stays 0. The per-row mark is always K_G_KahiT(Nar_Pitch, 0, 0), and the
        ' Strs_ arrays always use last index 0.
        m = 0

        ' Composition 0 runs one calculation on a single thickness per row. Composition 1 runs one
        ' calculation on the laminated combined thickness and checks it against both layers'
        ' allowables. Composition 2 runs one calculation per layer, with the row load split by the
        ' sharing factors.
        Select Case WelbeRa.K_G_kousei(i, k)
            Case 0
                For Nar_Pitch = 0 To Y_Flag
                    m_sd = 0
                    SH_T = WelbeRa.K_G_Cal_T(i, k, m_sd)
                    WelbeRa.Awase_Ita(0) = WelbeRa.K_G_Cal_T(i, k, 0)
                    ' A layer whose K_G_No lies from Awa_No up to, but not including, Spa_No is
                    ' calculated at Lami_Thick of its thickness instead of the raw K_G_Cal_T
                    ' value.
                    If WelbeRa.K_G_No(i, k, m_sd) >= WelbeRa.Awa_No And WelbeRa.K_G_No(i, k, m_sd) < WelbeRa.Spa_No Then
                        SH_T = WelbeRa.Lami_Thick(WelbeRa.K_G_Cal_T(i, k, m_sd), 0)
                    End If
                    ' Only Siji_No 4 or 5 calls a calculator here. For any other value, VL_Max, Vl
                    ' and KyoYou(2) keep whatever the previous call left.
                    If WelbeRa.Siji_No = 4 Then
                        EPG_Clvalue(WelbeRa.K_G_Siji(i, k), WelbeRa.K_G_Size(i, k, 0), WelbeRa.K_G_Size(i, k, 1), SH_T, WelbeRa.KaJyu(Nar_Pitch, 0))
                    ElseIf WelbeRa.Siji_No = 5 Then
                        PFG_Clvalue(WelbeRa.K_G_Rib_T(i, k), WelbeRa.K_G_Size(i, k, 0), WelbeRa.K_G_Size(i, k, 1), SH_T, WelbeRa.KaJyu(Nar_Pitch, 0))
                    End If
                    ' Rows 0 and 1 of SHG_ST both get the single result: VL_Max(0) at value index
                    ' 0 and VL_Max(1), the largest edge value, at index 1. SHG_DISPT row 0 takes
                    ' VL_Max(2).
                    WelbeRa.SHG_ST(Nar_Pitch, 0, 0) = WelbeRa.VL_Max(0)
                    WelbeRa.SHG_ST(Nar_Pitch, 0, 1) = WelbeRa.VL_Max(1)
                    WelbeRa.SHG_ST(Nar_Pitch, 1, 0) = WelbeRa.VL_Max(0)
                    WelbeRa.SHG_ST(Nar_Pitch, 1, 1) = WelbeRa.VL_Max(1)
                    WelbeRa.SHG_DISPT(Nar_Pitch, 0, 0) = WelbeRa.VL_Max(2)
                    ' The mark starts at 1 and drops to 0 if either allowable is below its
                    ' calculated value. Temp_Value and SH_Sy_Temp1 pick the pair to show: index 1
                    ' by default or when index 1 fails, and index 0 only when it alone fails.
                    ' Example: allowables (50, 30) against results (60, 20) fail only on index 0,
                    ' so the shown pair is 50 and 60 and the mark is 0.
                    WelbeRa.K_G_KahiT(Nar_Pitch, 0, m) = 1
                    Temp_Value = WelbeRa.SHG_SYT(Nar_Pitch, 0, 1)
                    SH_Sy_Temp1 = WelbeRa.SHG_ST(Nar_Pitch, 0, 1)
                    If WelbeRa.SHG_SYT(Nar_Pitch, 0, 0) < WelbeRa.SHG_ST(Nar_Pitch, 0, 0) Then
                        WelbeRa.K_G_KahiT(Nar_Pitch, 0, m) = 0
                        Temp_Value = WelbeRa.SHG_SYT(Nar_Pitch, 0, 0)
                        SH_Sy_Temp1 = WelbeRa.SHG_ST(Nar_Pitch, 0, 0)
                    End If
                    If WelbeRa.SHG_SYT(Nar_Pitch, 0, 1) < WelbeRa.SHG_ST(Nar_Pitch, 0, 1) Then
                        WelbeRa.K_G_KahiT(Nar_Pitch, 0, m) = 0
                        Temp_Value = WelbeRa.SHG_SYT(Nar_Pitch, 0, 1)
                        SH_Sy_Temp1 = WelbeRa.SHG_ST(Nar_Pitch, 0, 1)
                    End If
                    ' Writing the chosen pair back into value index 0 means SHG_SYT and SHG_ST
                    ' index 0 hold the shown pair from here on, not the original first values.
                    WelbeRa.SHG_SYT(Nar_Pitch, 0, 0) = Temp_Value
                    WelbeRa.SHG_ST(Nar_Pitch, 0, 0) = SH_Sy_Temp1
                    ' The deflection check can only turn a 1 into 2. A stress failure stays 0 even
                    ' when the deflection also exceeds KyoYou(2).
                    If WelbeRa.KyoYou(2) < WelbeRa.SHG_DISPT(Nar_Pitch, 0, 0) Then
                        If WelbeRa.K_G_KahiT(Nar_Pitch, 0, m) = 1 Then
                            WelbeRa.K_G_KahiT(Nar_Pitch, 0, m) = 2
                        End If
                    End If

                    ' Each result is stored first as a number, with stresses divided by 1,000,000,
                    ' and then replaced by the same value formatted with Format1. Option Strict
                    ' Off lets the Format$ strings be assigned back into these WelbeRa arrays.
                    WelbeRa.Disp_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch) = WelbeRa.KyoYou(2)
                    WelbeRa.Strs_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch, 0, m) = WelbeRa.SHG_SYT(Nar_Pitch, 0, m) / 1000000.0F
                    WelbeRa.Strs_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch, 1, m) = WelbeRa.SHG_SYT(Nar_Pitch, 1, m) / 1000000.0F
                    WelbeRa.Disp_EPG_PFG(i, Nar_No, k, Nar_Pitch) = WelbeRa.SHG_DISPT(Nar_Pitch, 0, m)
                    WelbeRa.Strs_EPG_PFG(i, Nar_No, k, Nar_Pitch, 0, m) = WelbeRa.SHG_ST(Nar_Pitch, 0, m) / 1000000.0F
                    WelbeRa.Strs_EPG_PFG(i, Nar_No, k, Nar_Pitch, 1, m) = WelbeRa.SHG_ST(Nar_Pitch, 1, m) / 1000000.0F
                    WelbeRa.Disp_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch) = Format$(WelbeRa.Disp_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch), WelbeRa.Format1)
                    WelbeRa.Strs_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch, 0, m) = Format$(WelbeRa.Strs_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch, 0, m), WelbeRa.Format1)
                    WelbeRa.Strs_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch, 1, m) = Format$(WelbeRa.Strs_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch, 1, m), WelbeRa.Format1)
                    WelbeRa.Disp_EPG_PFG(i, Nar_No, k, Nar_Pitch) = Format$(WelbeRa.Disp_EPG_PFG(i, Nar_No, k, Nar_Pitch), WelbeRa.Format1)
                    WelbeRa.Strs_EPG_PFG(i, Nar_No, k, Nar_Pitch, 0, m) = Format$(WelbeRa.Strs_EPG_PFG(i, Nar_No, k, Nar_Pitch, 0, m), WelbeRa.Format1)
                    WelbeRa.Strs_EPG_PFG(i, Nar_No, k, Nar_Pitch, 1, m) = Format$(WelbeRa.Strs_EPG_PFG(i, Nar_No, k, Nar_Pitch, 1, m), WelbeRa.Format1)
                    ' With sd_load_Flag 0, stresses are divided by 1,000,000. Otherwise raw values
                    ' are kept; deflections are never divided. The allowable deflection is stored
                    ' in every mode.
                    If WelbeRa.sd_load_Flag = 0 Then
                        ' The EpgPfg_sd_ values are rewritten on every pass of the row loop, so
                        ' after the loop they describe row Y_Flag only.
                        WelbeRa.EpgPfg_sd_Face(m_sd) = WelbeRa.Vl(0) / 1000000.0F
                        WelbeRa.EpgPfg_sd_EdgeL_Free(m_sd) = WelbeRa.Vl(1) / 1000000.0F
                        WelbeRa.EpgPfg_sd_EdgeS_Free(m_sd) = WelbeRa.Vl(2) / 1000000.0F
                        WelbeRa.EpgPfg_sd_EdgeL_Fix(m_sd) = WelbeRa.Vl(3) / 1000000.0F
                        WelbeRa.EpgPfg_sd_EdgeS_Fix(m_sd) = WelbeRa.Vl(4) / 1000000.0F
                        ' Siji_No 4 puts Vl(5) into the deflection slot. Siji_No 5 has one more
                        ' output, so Vl(5) goes to EdgeL_Fix_End and Vl(6) becomes the deflection.
                        If WelbeRa.Siji_No = 4 Then
                            WelbeRa.EpgPfg_sd_Disp(m_sd) = WelbeRa.Vl(5)
                        ElseIf WelbeRa.Siji_No = 5 Then
                            WelbeRa.EpgPfg_sd_EdgeL_Fix_End(m_sd) = WelbeRa.Vl(5) / 1000000.0F
                            WelbeRa.EpgPfg_sd_Disp(m_sd) = WelbeRa.Vl(6)
                        End If
                    Else
                        WelbeRa.EpgPfg_sd_Face(m_sd) = WelbeRa.Vl(0)
                        WelbeRa.EpgPfg_sd_EdgeL_Free(m_sd) = WelbeRa.Vl(1)
                        WelbeRa.EpgPfg_sd_EdgeS_Free(m_sd) = WelbeRa.Vl(2)
                        WelbeRa.EpgPfg_sd_EdgeL_Fix(m_sd) = WelbeRa.Vl(3)
                        WelbeRa.EpgPfg_sd_EdgeS_Fix(m_sd) = WelbeRa.Vl(4)
                        If WelbeRa.Siji_No = 4 Then
                            WelbeRa.EpgPfg_sd_Disp(m_sd) = WelbeRa.Vl(5)
                        ElseIf WelbeRa.Siji_No = 5 Then
                            WelbeRa.EpgPfg_sd_EdgeL_Fix_End(m_sd) = WelbeRa.Vl(5)
                            WelbeRa.EpgPfg_sd_Disp(m_sd) = WelbeRa.Vl(6)
                        End If
                    End If
                    WelbeRa.DpgEpgPfg_sd_allow_Disp = WelbeRa.KyoYou(2)
                    If WelbeRa.K_G_KahiT(Nar_Pitch, 0, m) = 0 Then
                        WelbeRa.AvailJudgeEPG_PFG(i, Nar_No, k, Nar_Pitch) = "×"
                    ElseIf WelbeRa.K_G_KahiT(Nar_Pitch, 0, m) = 1 Then
                        WelbeRa.AvailJudgeEPG_PFG(i, Nar_No, k, Nar_Pitch) = "○"
                    Else
                        WelbeRa.AvailJudgeEPG_PFG(i, Nar_No, k, Nar_Pitch) = "△"
                    End If
                Next Nar_Pitch
            Case 1
                For Nar_Pitch = 0 To Y_Flag
                    ' Both layers are calculated once as a laminate, at Lami_Thick of their summed
                    ' K_G_Cal_T. Unlike composition 0, any Siji_No other than 4 takes PFG_Clvalue
                    ' here.
                    SH_T = WelbeRa.Lami_Thick(WelbeRa.K_G_Cal_T(i, k, 0) + WelbeRa.K_G_Cal_T(i, k, 1), 0)
                    WelbeRa.Awase_Ita(0) = WelbeRa.K_G_Cal_T(i, k, 0)
                    WelbeRa.Awase_Ita(1) = WelbeRa.K_G_Cal_T(i, k, 1)
                    If WelbeRa.Siji_No = 4 Then
                        EPG_Clvalue(WelbeRa.K_G_Siji(i, k), WelbeRa.K_G_Size(i, k, 0), WelbeRa.K_G_Size(i, k, 1), SH_T, WelbeRa.KaJyu(Nar_Pitch, 0))
                    Else
                        PFG_Clvalue(WelbeRa.K_G_Rib_T(i, k), WelbeRa.K_G_Size(i, k, 0), WelbeRa.K_G_Size(i, k, 1), SH_T, WelbeRa.KaJyu(Nar_Pitch, 0))
                    End If
                    WelbeRa.K_G_KahiT(Nar_Pitch, 0, m) = 1

                    WelbeRa.SHG_ST(Nar_Pitch, 0, 0) = WelbeRa.VL_Max(0)
                    WelbeRa.SHG_ST(Nar_Pitch, 0, 1) = WelbeRa.VL_Max(1)
                    WelbeRa.SHG_ST(Nar_Pitch, 1, 0) = WelbeRa.VL_Max(0)
                    WelbeRa.SHG_ST(Nar_Pitch, 1, 1) = WelbeRa.VL_Max(1)
                    WelbeRa.SHG_DISPT(Nar_Pitch, 0, 0) = WelbeRa.VL_Max(2)

                    ' Each layer's own allowable pair is compared with the one shared result in
                    ' SHG_ST row 0. A failure in either layer sets the shared mark to 0, and each
                    ' layer's chosen pair is written to its own slot t_no.
                    For t_no = 0 To 1
                        m_sd = t_no
                        Temp_Value = WelbeRa.SHG_SYT(Nar_Pitch, t_no, 1)
                        SH_Sy_Temp1 = WelbeRa.SHG_ST(Nar_Pitch, t_no, 1)
                        If WelbeRa.SHG_SYT(Nar_Pitch, t_no, 0) < WelbeRa.SHG_ST(Nar_Pitch, 0, 0) Then
                            WelbeRa.K_G_KahiT(Nar_Pitch, 0, m) = 0
                            Temp_Value = WelbeRa.SHG_SYT(Nar_Pitch, t_no, 0)
                            SH_Sy_Temp1 = WelbeRa.SHG_ST(Nar_Pitch, 0, 0)
                        End If
                        If WelbeRa.SHG_SYT(Nar_Pitch, t_no, 1) < WelbeRa.SHG_ST(Nar_Pitch, 0, 1) Then
                            WelbeRa.K_G_KahiT(Nar_Pitch, 0, m) = 0
                            Temp_Value = WelbeRa.SHG_SYT(Nar_Pitch, t_no, 1)
                            SH_Sy_Temp1 = WelbeRa.SHG_ST(Nar_Pitch, 0, 1)
                        End If
                        WelbeRa.SHG_SYT(Nar_Pitch, t_no, 0) = Temp_Value
                        WelbeRa.SHG_ST(Nar_Pitch, t_no, 0) = SH_Sy_Temp1
                        ' EpgPfg_sd_ slots 0 and 1 receive the same Vl outputs, since only one
                        ' calculation ran for the row.
                        If WelbeRa.sd_load_Flag = 0 Then
                            WelbeRa.EpgPfg_sd_Face(t_no) = WelbeRa.Vl(0) / 1000000.0F
                            WelbeRa.EpgPfg_sd_EdgeL_Free(t_no) = WelbeRa.Vl(1) / 1000000.0F
                            WelbeRa.EpgPfg_sd_EdgeS_Free(t_no) = WelbeRa.Vl(2) / 1000000.0F
                            WelbeRa.EpgPfg_sd_EdgeL_Fix(t_no) = WelbeRa.Vl(3) / 1000000.0F
                            WelbeRa.EpgPfg_sd_EdgeS_Fix(t_no) = WelbeRa.Vl(4) / 1000000.0F
                            If WelbeRa.Siji_No = 4 Then
                                WelbeRa.EpgPfg_sd_Disp(t_no) = WelbeRa.Vl(5)
                            ElseIf WelbeRa.Siji_No = 5 Then
                                WelbeRa.EpgPfg_sd_EdgeL_Fix_End(t_no) = WelbeRa.Vl(5) / 1000000.0F
                                WelbeRa.EpgPfg_sd_Disp(t_no) = WelbeRa.Vl(6)
                            End If
                            WelbeRa.DpgEpgPfg_sd_allow_Disp = WelbeRa.KyoYou(2)
                        Else
                            WelbeRa.EpgPfg_sd_Face(t_no) = WelbeRa.Vl(0)
                            WelbeRa.EpgPfg_sd_EdgeL_Free(t_no) = WelbeRa.Vl(1)
                            WelbeRa.EpgPfg_sd_EdgeS_Free(t_no) = WelbeRa.Vl(2)
                            WelbeRa.EpgPfg_sd_EdgeL_Fix(t_no) = WelbeRa.Vl(3)
                            WelbeRa.EpgPfg_sd_EdgeS_Fix(t_no) = WelbeRa.Vl(4)
                            If WelbeRa.Siji_No = 4 Then
                                WelbeRa.EpgPfg_sd_Disp(t_no) = WelbeRa.Vl(5)
                            ElseIf WelbeRa.Siji_No = 5 Then
                                WelbeRa.EpgPfg_sd_EdgeL_Fix_End(t_no) = WelbeRa.Vl(5)
                                WelbeRa.EpgPfg_sd_Disp(t_no) = WelbeRa.Vl(6)
                            End If
                        End If
                    Next t_no
                    ' The deflection check runs once per row, after both layers are compared,
                    ' using SHG_DISPT row 0 from the laminate calculation.
                    If WelbeRa.KyoYou(2) < WelbeRa.SHG_DISPT(Nar_Pitch, 0, 0) Then
                        If WelbeRa.K_G_KahiT(Nar_Pitch, 0, m) = 1 Then
                            WelbeRa.K_G_KahiT(Nar_Pitch, 0, m) = 2
                        End If
                    End If
                    WelbeRa.DpgEpgPfg_sd_allow_Disp = WelbeRa.KyoYou(2)
                    WelbeRa.Disp_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch) = WelbeRa.KyoYou(2)
                    ' Strs_KY takes the chosen allowable of layer 0 and of layer 1. Strs_ takes
                    ' SHG_ST rows 0 and 1, which after the t_no loop hold each layer's shown
                    ' result. Both are divided by 1,000,000 before formatting.
                    WelbeRa.Strs_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch, 0, m) = WelbeRa.SHG_SYT(Nar_Pitch, 0, m) / 1000000.0F
                    WelbeRa.Strs_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch, 1, m) = WelbeRa.SHG_SYT(Nar_Pitch, 1, m) / 1000000.0F
                    WelbeRa.Disp_EPG_PFG(i, Nar_No, k, Nar_Pitch) = WelbeRa.SHG_DISPT(Nar_Pitch, 0, m)
                    WelbeRa.Strs_EPG_PFG(i, Nar_No, k, Nar_Pitch, 0, m) = WelbeRa.SHG_ST(Nar_Pitch, 0, m) / 1000000.0F
                    WelbeRa.Strs_EPG_PFG(i, Nar_No, k, Nar_Pitch, 1, m) = WelbeRa.SHG_ST(Nar_Pitch, 1, m) / 1000000.0F
                    WelbeRa.Disp_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch) = Format$(WelbeRa.Disp_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch), WelbeRa.Format1)
                    WelbeRa.Strs_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch, 0, m) = Format$(WelbeRa.Strs_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch, 0, m), WelbeRa.Format1)
                    WelbeRa.Strs_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch, 1, m) = Format$(WelbeRa.Strs_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch, 1, m), WelbeRa.Format1)
                    WelbeRa.Disp_EPG_PFG(i, Nar_No, k, Nar_Pitch) = Format$(WelbeRa.Disp_EPG_PFG(i, Nar_No, k, Nar_Pitch), WelbeRa.Format1)
                    WelbeRa.Strs_EPG_PFG(i, Nar_No, k, Nar_Pitch, 0, m) = Format$(WelbeRa.Strs_EPG_PFG(i, Nar_No, k, Nar_Pitch, 0, m), WelbeRa.Format1)
                    WelbeRa.Strs_EPG_PFG(i, Nar_No, k, Nar_Pitch, 1, m) = Format$(WelbeRa.Strs_EPG_PFG(i, Nar_No, k, Nar_Pitch, 1, m), WelbeRa.Format1)

                    If WelbeRa.K_G_KahiT(Nar_Pitch, 0, m) = 0 Then
                        WelbeRa.AvailJudgeEPG_PFG(i, Nar_No, k, Nar_Pitch) = "×"
                    ElseIf WelbeRa.K_G_KahiT(Nar_Pitch, 0, m) = 1 Then
                        WelbeRa.AvailJudgeEPG_PFG(i, Nar_No, k, Nar_Pitch) = "○"
                    Else
                        WelbeRa.AvailJudgeEPG_PFG(i, Nar_No, k, Nar_Pitch) = "△"
                    End If

                Next Nar_Pitch
            Case 2
                ' Layer thicknesses are rebuilt. Each position's K_G_Cal_T goes into
                ' tempo_G_Itaatsu, and each bonded pair (gap 1) is summed into one G_Itaatsu
                ' entry, replaced by Lami_Thick when K_G_kousei_m is 3. Example: thicknesses 5, 5
                ' and 6 with gap(0) = 1 give G_Itaatsu 10 and 6, and Awase_Ita the same, or
                ' Lami_Thick(10, 0) in slot 0 for K_G_kousei_m 3.
                For t_no = 0 To WelbeRa.Num_glass(i, k)
                    WelbeRa.tempo_G_Itaatsu(t_no) = WelbeRa.K_G_Cal_T(i, k, t_no)
                Next
                Ita_No = 0
                For m_sd2 = 0 To WelbeRa.Num_glass(i, k)
                    If WelbeRa.G_G_gap(i, k, m_sd2) = 1 Then
                        WelbeRa.G_Itaatsu(Ita_No) = WelbeRa.tempo_G_Itaatsu(m_sd2) + WelbeRa.tempo_G_Itaatsu(m_sd2 + 1)
                        WelbeRa.Awase_Ita(Ita_No) = WelbeRa.G_Itaatsu(Ita_No)
                        If WelbeRa.K_G_kousei_m(i, k) = 3 Then
                            WelbeRa.Awase_Ita(Ita_No) = WelbeRa.Lami_Thick(WelbeRa.G_Itaatsu(Ita_No), 0)
                        End If
                        m_sd2 = m_sd2 + 1
                        Ita_No = Ita_No + 1
                    Else
                        WelbeRa.G_Itaatsu(Ita_No) = WelbeRa.tempo_G_Itaatsu(m_sd2)
                        WelbeRa.Awase_Ita(Ita_No) = WelbeRa.G_Itaatsu(Ita_No)
                        Ita_No = Ita_No + 1
                    End If
                Next
                ' After Multi_Buntan_P(i, k, ...), the values in Strs_W(0) and Strs_W(1) are used
                ' as the factors that split each row's load between layers 0 and 1. Only the first
                ' two packed layers are evaluated below.
                Multi_Buntan_P(i, k, Strs_W(0), Strs_W(1))
                For Nar_Pitch = 0 To Y_Flag
                    WelbeRa.K_G_KahiT(Nar_Pitch, 0, m) = 1
                    For t_no = 0 To 1
                        m_sd = t_no
                        SH_T = WelbeRa.Awase_Ita(t_no)
                        ' Each layer's load is KaJyu(Nar_Pitch, 0) * Strs_W(t_no) / Hosei1; a row
                        ' load of 2000 with factor 0.6 and Hosei1 1 calculates layer 0 at 1200.
                        ' P_B_sd and P_P_sd keep the factor and load per layer and hold the last
                        ' row's values after the loop.
                        SH_P_Temp = WelbeRa.KaJyu(Nar_Pitch, 0) * Strs_W(t_no) / WelbeRa.Hosei1
                        WelbeRa.P_B_sd(t_no) = Strs_W(t_no)
                        WelbeRa.P_P_sd(t_no) = SH_P_Temp
                        If WelbeRa.Siji_No = 4 Then
                            EPG_Clvalue(WelbeRa.K_G_Siji(i, k), WelbeRa.K_G_Size(i, k, 0), WelbeRa.K_G_Size(i, k, 1), SH_T, SH_P_Temp)
                        Else
                            PFG_Clvalue(WelbeRa.K_G_Rib_T(i, k), WelbeRa.K_G_Size(i, k, 0), WelbeRa.K_G_Size(i, k, 1), SH_T, SH_P_Temp)
                        End If

                        WelbeRa.SHG_ST(Nar_Pitch, t_no, 0) = WelbeRa.VL_Max(0)
                        WelbeRa.SHG_ST(Nar_Pitch, t_no, 1) = WelbeRa.VL_Max(1)
                        WelbeRa.SHG_DISPT(Nar_Pitch, t_no, 0) = WelbeRa.VL_Max(2)
                        Temp_Value = WelbeRa.SHG_SYT(Nar_Pitch, t_no, 1)
                        SH_Sy_Temp1 = WelbeRa.SHG_ST(Nar_Pitch, t_no, 1)

                        ' Unlike composition 1, each layer is compared with its own result row
                        ' t_no. The deflection check runs inside the loop per layer, so either
                        ' layer's deflection can turn a pass into 2.
                        If WelbeRa.SHG_SYT(Nar_Pitch, t_no, 0) < WelbeRa.SHG_ST(Nar_Pitch, t_no, 0) Then
                            WelbeRa.K_G_KahiT(Nar_Pitch, 0, m) = 0
                            Temp_Value = WelbeRa.SHG_SYT(Nar_Pitch, t_no, 0)
                            SH_Sy_Temp1 = WelbeRa.SHG_ST(Nar_Pitch, t_no, 0)
                        End If
                        If WelbeRa.SHG_SYT(Nar_Pitch, t_no, 1) < WelbeRa.SHG_ST(Nar_Pitch, t_no, 1) Then
                            WelbeRa.K_G_KahiT(Nar_Pitch, 0, m) = 0
                            Temp_Value = WelbeRa.SHG_SYT(Nar_Pitch, t_no, 1)
                            SH_Sy_Temp1 = WelbeRa.SHG_ST(Nar_Pitch, t_no, 1)
                        End If
                        If WelbeRa.KyoYou(2) < WelbeRa.SHG_DISPT(Nar_Pitch, t_no, 0) Then
                            If WelbeRa.K_G_KahiT(Nar_Pitch, 0, m) = 1 Then
                                WelbeRa.K_G_KahiT(Nar_Pitch, 0, m) = 2
                            End If
                        End If
                        WelbeRa.SHG_SYT(Nar_Pitch, t_no, 0) = Temp_Value
                        WelbeRa.SHG_ST(Nar_Pitch, t_no, 0) = SH_Sy_Temp1

                        If WelbeRa.sd_load_Flag = 0 Then
                            WelbeRa.EpgPfg_sd_Face(m_sd) = WelbeRa.Vl(0) / 1000000.0F
                            WelbeRa.EpgPfg_sd_EdgeL_Free(m_sd) = WelbeRa.Vl(1) / 1000000.0F
                            WelbeRa.EpgPfg_sd_EdgeS_Free(m_sd) = WelbeRa.Vl(2) / 1000000.0F
                            WelbeRa.EpgPfg_sd_EdgeL_Fix(m_sd) = WelbeRa.Vl(3) / 1000000.0F
                            WelbeRa.EpgPfg_sd_EdgeS_Fix(m_sd) = WelbeRa.Vl(4) / 1000000.0F
                            If WelbeRa.Siji_No = 4 Then
                                WelbeRa.EpgPfg_sd_Disp(m_sd) = WelbeRa.Vl(5)
                            ElseIf WelbeRa.Siji_No = 5 Then
                                WelbeRa.EpgPfg_sd_EdgeL_Fix_End(m_sd) = WelbeRa.Vl(5) / 1000000.0F
                                WelbeRa.EpgPfg_sd_Disp(m_sd) = WelbeRa.Vl(6)
                            End If
                            WelbeRa.DpgEpgPfg_sd_allow_Disp = WelbeRa.KyoYou(2)
                        Else
                            ' With sd_load_Flag not 0, each output is multiplied by Hosei1 and
                            ' divided by the layer's factor, undoing the factor that scaled
                            ' SH_P_Temp. For Vl(0) = 30, Hosei1 1 and factor 0.6, this gives 50. A
                            ' factor of 0 yields an infinity or NaN in Single division.
                            WelbeRa.EpgPfg_sd_Face(m_sd) = WelbeRa.Vl(0) * WelbeRa.Hosei1 / WelbeRa.P_B_sd(m_sd)
                            WelbeRa.EpgPfg_sd_EdgeL_Free(m_sd) = WelbeRa.Vl(1) * WelbeRa.Hosei1 / WelbeRa.P_B_sd(m_sd)
                            WelbeRa.EpgPfg_sd_EdgeS_Free(m_sd) = WelbeRa.Vl(2) * WelbeRa.Hosei1 / WelbeRa.P_B_sd(m_sd)
                            WelbeRa.EpgPfg_sd_EdgeL_Fix(m_sd) = WelbeRa.Vl(3) * WelbeRa.Hosei1 / WelbeRa.P_B_sd(m_sd)
                            WelbeRa.EpgPfg_sd_EdgeS_Fix(m_sd) = WelbeRa.Vl(4) * WelbeRa.Hosei1 / WelbeRa.P_B_sd(m_sd)
                            If WelbeRa.Siji_No = 4 Then
                                WelbeRa.EpgPfg_sd_Disp(m_sd) = WelbeRa.Vl(5) * WelbeRa.Hosei1 / WelbeRa.P_B_sd(m_sd)
                            ElseIf WelbeRa.Siji_No = 5 Then
                                WelbeRa.EpgPfg_sd_EdgeL_Fix_End(m_sd) = WelbeRa.Vl(5) * WelbeRa.Hosei1 / WelbeRa.P_B_sd(m_sd)
                                WelbeRa.EpgPfg_sd_Disp(m_sd) = WelbeRa.Vl(6) * WelbeRa.Hosei1 / WelbeRa.P_B_sd(m_sd)
                            End If
                        End If
                    Next t_no
                    ' The deflection shown for the row is the larger of the two layers' values,
                    ' kept in SHG_DISPT row 0.
                    If WelbeRa.SHG_DISPT(Nar_Pitch, 0, 0) < WelbeRa.SHG_DISPT(Nar_Pitch, 1, 0) Then
                        WelbeRa.SHG_DISPT(Nar_Pitch, 0, 0) = WelbeRa.SHG_DISPT(Nar_Pitch, 1, 0)
                    End If
                    WelbeRa.DpgEpgPfg_sd_allow_Disp = WelbeRa.KyoYou(2)
                    WelbeRa.Disp_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch) = WelbeRa.KyoYou(2)
                    WelbeRa.Strs_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch, 0, m) = WelbeRa.SHG_SYT(Nar_Pitch, 0, m) / 1000000.0F
                    WelbeRa.Strs_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch, 1, m) = WelbeRa.SHG_SYT(Nar_Pitch, 1, m) / 1000000.0F
                    WelbeRa.Disp_EPG_PFG(i, Nar_No, k, Nar_Pitch) = WelbeRa.SHG_DISPT(Nar_Pitch, 0, m)
                    WelbeRa.Strs_EPG_PFG(i, Nar_No, k, Nar_Pitch, 0, m) = WelbeRa.SHG_ST(Nar_Pitch, 0, m) / 1000000.0F
                    WelbeRa.Strs_EPG_PFG(i, Nar_No, k, Nar_Pitch, 1, m) = WelbeRa.SHG_ST(Nar_Pitch, 1, m) / 1000000.0F
                    WelbeRa.Disp_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch) = Format$(WelbeRa.Disp_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch), WelbeRa.Format1)
                    WelbeRa.Strs_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch, 0, m) = Format$(WelbeRa.Strs_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch, 0, m), WelbeRa.Format1)
                    WelbeRa.Strs_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch, 1, m) = Format$(WelbeRa.Strs_KY_EPG_PFG(i, Nar_No, k, Nar_Pitch, 1, m), WelbeRa.Format1)
                    WelbeRa.Disp_EPG_PFG(i, Nar_No, k, Nar_Pitch) = Format$(WelbeRa.Disp_EPG_PFG(i, Nar_No, k, Nar_Pitch), WelbeRa.Format1)
                    WelbeRa.Strs_EPG_PFG(i, Nar_No, k, Nar_Pitch, 0, m) = Format$(WelbeRa.Strs_EPG_PFG(i, Nar_No, k, Nar_Pitch, 0, m), WelbeRa.Format1)
                    WelbeRa.Strs_EPG_PFG(i, Nar_No, k, Nar_Pitch, 1, m) = Format$(WelbeRa.Strs_EPG_PFG(i, Nar_No, k, Nar_Pitch, 1, m), WelbeRa.Format1)
                    If WelbeRa.K_G_KahiT(Nar_Pitch, 0, m) = 0 Then
                        WelbeRa.AvailJudgeEPG_PFG(i, Nar_No, k, Nar_Pitch) = "×"
                    ElseIf WelbeRa.K_G_KahiT(Nar_Pitch, 0, m) = 1 Then
                        WelbeRa.AvailJudgeEPG_PFG(i, Nar_No, k, Nar_Pitch) = "○"
                    Else
                        WelbeRa.AvailJudgeEPG_PFG(i, Nar_No, k, Nar_Pitch) = "△"
                    End If
                Next Nar_Pitch
        End Select
    End Sub

    ''' <summary>
    ''' Evaluates item k, with the first array index fixed at 0, over five load cases. Case 0 has
    ''' sub-rows Nar_Pitch 0 and 2; cases 1 to 4 have only Nar_Pitch 0. Each case's load adds or
    ''' subtracts the layers' own weight from GiJyu. The same calculators and marking rules as
    ''' Wall_EP_KaHi_Cal apply per composition, and marks and values go to the disp_ arrays indexed
    ''' by k.
    ''' </summary>
    Public Sub Top_EP_KaHi_Cal(ByRef k As Short)
        Dim Buntan_A, Buntan_B As Single
        Dim SH_Sy_Temp1, SH_T, Temp_Value, SH_P_Temp, Mass_0, Mass_1, Temp_Size As Single
        Dim y_no, s_no, Nar_Pitch, Pitch_Max, t_no, Case_No As Short
        Dim i_no As Short = 0
        Dim g_no, Ita_No As Integer
        Dim m_sd2 As Single
        ' ItaAtu_Cal and A_G_no_T_set run before any K_G_ or Awase_ value for (0, k) is read
        ' below.
        ItaAtu_Cal(i_no, k)
        A_G_no_T_set(i_no, k)
        ' Here the swap leaves Size_A as the shorter side, the opposite order from
        ' Wall_EP_KaHi_Cal. KyoYou(2) is Size_A divided by 50, so 900 by 1500 gives 18, the same
        ' limit the calculators recompute.
        WelbeRa.Size_A = WelbeRa.K_G_Size(i_no, k, 0)
        WelbeRa.Size_B = WelbeRa.K_G_Size(i_no, k, 1)
        If WelbeRa.Size_A > WelbeRa.Size_B Then
            Temp_Size = WelbeRa.Size_A
            WelbeRa.Size_A = WelbeRa.Size_B
            WelbeRa.Size_B = Temp_Size
        End If
        WelbeRa.KyoYou(2) = WelbeRa.Size_A / 50
        WelbeRa.Disp_KY_EPG_PFG(0, 0, k, 0) = WelbeRa.KyoYou(2)
        WelbeRa.Disp_KY_EPG_PFG(0, 0, k, 0) = Format$(WelbeRa.Disp_KY_EPG_PFG(0, 0, k, 0), WelbeRa.Format1)
        ' Allowable pairs are fetched per layer t_no and copied into all five cases. Sub-row 0
        ' takes Per_Stress row 0 and sub-row 2 takes row 1, so y_no steps by 2 to match the
        ' Nar_Pitch values used later. Composition 1 looks up both layers at the summed K_G_Thick.
        For t_no = 0 To 1
            If WelbeRa.K_G_kousei(i_no, k) = 1 Then
                Call Get_Per_Stress(WelbeRa.K_G_No(i_no, k, t_no), WelbeRa.K_G_Thick(i_no, k, 0) + WelbeRa.K_G_Thick(i_no, k, 1))
            Else
                Call Get_Per_Stress(WelbeRa.K_G_No(i_no, k, t_no), WelbeRa.K_G_Thick(i_no, k, t_no))
            End If
            For Case_No = 0 To 4
                For y_no = 0 To 2 Step 2
                    For s_no = 0 To 1
                        If y_no = 0 Then
                            WelbeRa.SHG_SYT_EP(Case_No, t_no, y_no, s_no) = WelbeRa.Per_Stress(0, s_no)
                        Else
                            WelbeRa.SHG_SYT_EP(Case_No, t_no, y_no, s_no) = WelbeRa.Per_Stress(1, s_no)
                        End If
                    Next s_no
                Next y_no
            Next Case_No
        Next t_no
        ' Layer weights come from GiJyu of each position's K_G_Cal_T when Num_glass is below 2,
        ' and otherwise of Awase_Cal_T_mass. G_mass stores them as Format0 strings, while Mass_0
        ' and Mass_1 stay numeric for the load formulas.
        If WelbeRa.Num_glass(0, k) < 2 Then
            Mass_0 = GiJyu(WelbeRa.K_G_Cal_T(i_no, k, 0))
            Mass_1 = GiJyu(WelbeRa.K_G_Cal_T(i_no, k, 1))
        Else
            Mass_0 = GiJyu(WelbeRa.Awase_Cal_T_mass(0))
            Mass_1 = GiJyu(WelbeRa.Awase_Cal_T_mass(1))
        End If
        WelbeRa.G_mass(k, 0) = Mass_0
        WelbeRa.G_mass(k, 1) = Mass_1
        WelbeRa.G_mass(k, 0) = Format$(WelbeRa.G_mass(k, 0), WelbeRa.Format0)
        WelbeRa.G_mass(k, 1) = Format$(WelbeRa.G_mass(k, 1), WelbeRa.Format0)
        ' Only case 0 has two sub-rows: Pitch_Max 2 with Step 2 gives Nar_Pitch 0 and 2, while
        ' cases 1 to 4 run only Nar_Pitch 0.
        For Case_No = 0 To 4
            If Case_No = 0 Then
                Pitch_Max = 2
            Else
                Pitch_Max = 0
            End If
            For Nar_Pitch = 0 To Pitch_Max Step 2
                Select Case WelbeRa.K_G_kousei(i_no, k)
                    Case 0
                        t_no = 0
                        G_T(t_no) = WelbeRa.K_G_Cal_T(i_no, k, t_no)
                        If WelbeRa.K_G_No(i_no, k, t_no) >= WelbeRa.Awa_No And WelbeRa.K_G_No(i_no, k, t_no) < WelbeRa.Spa_No Then
                            G_T(t_no) = WelbeRa.Lami_Thick(WelbeRa.K_G_Cal_T(i_no, k, t_no), 0)
                        End If
                        ' In case 0 the weight adds to the external load: sub-row 0 uses Snow_P *
                        ' Snow_F1 + SHG_PP(0), and sub-row 2 uses Snow_P alone. Cases 1 to 4
                        ' subtract the weight from SHG_PP; SHG_PP(1) = 1500 with Mass_0 = 400
                        ' gives 1100.
                        Select Case Case_No
                            Case 0
                                If Nar_Pitch = 0 Then
                                    WelbeRa.SHG_PT(Case_No, 0, Nar_Pitch) = Mass_0 + WelbeRa.Snow_P * WelbeRa.Snow_F1 + WelbeRa.SHG_PP(Case_No)
                                Else
                                    WelbeRa.SHG_PT(Case_No, 0, Nar_Pitch) = Mass_0 + WelbeRa.Snow_P
                                End If
                            Case 1 To 4
                                WelbeRa.SHG_PT(Case_No, 0, Nar_Pitch) = WelbeRa.SHG_PP(Case_No) - Mass_0
                        End Select
                        If WelbeRa.Siji_No = 4 Then
                            EPG_Clvalue(WelbeRa.K_G_Siji(i_no, k), WelbeRa.K_G_Size(i_no, k, 0), WelbeRa.K_G_Size(i_no, k, 1), G_T(0), WelbeRa.SHG_PT(Case_No, 0, Nar_Pitch))
                        Else
                            PFG_Clvalue(WelbeRa.K_G_Rib_T(i_no, k), WelbeRa.K_G_Size(i_no, k, 0), WelbeRa.K_G_Size(i_no, k, 1), G_T(0), WelbeRa.SHG_PT(Case_No, 0, Nar_Pitch))
                        End If
                        WelbeRa.SHG_ST_EP(Case_No, 0, Nar_Pitch, 0) = WelbeRa.VL_Max(0)
                        WelbeRa.SHG_ST_EP(Case_No, 0, Nar_Pitch, 1) = WelbeRa.VL_Max(1)
                        ' The marking repeats composition 0 of Wall_EP_KaHi_Cal, but the mark is
                        ' kept at K_G_KahiT(Case_No, 0, Nar_Pitch), with the case in the first
                        ' index and the sub-row in the last.
                        WelbeRa.K_G_KahiT(Case_No, 0, Nar_Pitch) = 1
                        WelbeRa.SHG_DISPT(Case_No, 0, Nar_Pitch) = WelbeRa.VL_Max(2)
                        Temp_Value = WelbeRa.SHG_SYT_EP(Case_No, 0, Nar_Pitch, 1)
                        SH_Sy_Temp1 = WelbeRa.SHG_ST_EP(Case_No, 0, Nar_Pitch, 1)
                        If WelbeRa.SHG_SYT_EP(Case_No, 0, Nar_Pitch, 0) < WelbeRa.SHG_ST_EP(Case_No, 0, Nar_Pitch, 0) Then
                            WelbeRa.K_G_KahiT(Case_No, 0, Nar_Pitch) = 0
                            Temp_Value = WelbeRa.SHG_SYT_EP(Case_No, 0, Nar_Pitch, 0)
                            SH_Sy_Temp1 = WelbeRa.SHG_ST_EP(Case_No, 0, Nar_Pitch, 0)
                        End If
                        If WelbeRa.SHG_SYT_EP(Case_No, 0, Nar_Pitch, 1) < WelbeRa.SHG_ST_EP(Case_No, 0, Nar_Pitch, 1) Then
                            WelbeRa.K_G_KahiT(Case_No, 0, Nar_Pitch) = 0
                            Temp_Value = WelbeRa.SHG_SYT_EP(Case_No, 0, Nar_Pitch, 1)
                            SH_Sy_Temp1 = WelbeRa.SHG_ST_EP(Case_No, 0, Nar_Pitch, 1)
                        End If
                        WelbeRa.SHG_SYT_EP(Case_No, 0, Nar_Pitch, 0) = Temp_Value
                        WelbeRa.SHG_ST_EP(Case_No, 0, Nar_Pitch, 0) = SH_Sy_Temp1
                        If WelbeRa.KyoYou(2) < WelbeRa.SHG_DISPT(Case_No, 0, Nar_Pitch) Then
                            If WelbeRa.K_G_KahiT(Case_No, 0, Nar_Pitch) = 1 Then
                                WelbeRa.K_G_KahiT(Case_No, 0, Nar_Pitch) = 2
                            End If
                        End If
                        ' t_no is 0 in this composition, so the mark string goes to layer slot 0
                        ' as in the other compositions.
                        If WelbeRa.K_G_KahiT(Case_No, 0, Nar_Pitch) = 0 Then
                            WelbeRa.disp_K_G_KahiT(k, Case_No, t_no, Nar_Pitch) = "×"
                        ElseIf WelbeRa.K_G_KahiT(Case_No, 0, Nar_Pitch) = 1 Then
                            WelbeRa.disp_K_G_KahiT(k, Case_No, t_no, Nar_Pitch) = "○"
                        Else
                            WelbeRa.disp_K_G_KahiT(k, Case_No, t_no, Nar_Pitch) = "△"
                        End If
                        ' Display values are stored per k, case and sub-row. Stresses are divided
                        ' by 1,000,000 before Format1, and SHG_PP is copied without formatting.
                        WelbeRa.disp_SHG_PT(k, Case_No, 0, Nar_Pitch) = Format$(WelbeRa.SHG_PT(Case_No, 0, Nar_Pitch), WelbeRa.Format0)
                        WelbeRa.disp_SHG_PP(k, Case_No) = WelbeRa.SHG_PP(Case_No)
                        WelbeRa.disp_SHG_ST(k, Case_No, 0, Nar_Pitch) = Format$(WelbeRa.SHG_ST_EP(Case_No, 0, Nar_Pitch, 0) / 1000000.0F, WelbeRa.Format1)
                        WelbeRa.disp_SHG_DISPT(k, Case_No, 0, Nar_Pitch) = Format$(WelbeRa.SHG_DISPT(Case_No, 0, Nar_Pitch), WelbeRa.Format1)
                        WelbeRa.disp_SHG_SYT(k, Case_No, 0, Nar_Pitch) = Format$(WelbeRa.SHG_SYT_EP(Case_No, 0, Nar_Pitch, 0) / 1000000.0F, WelbeRa.Format1)
                    Case 1
                        Select Case Case_No
                            Case 0
                                If Nar_Pitch = 0 Then
                                    ' The laminate carries both weights, Mass_0 + Mass_1, in case
                                    ' 0. Cases 1 to 4 subtract both weights from SHG_PP.
                                    WelbeRa.SHG_PT(Case_No, 0, Nar_Pitch) = Mass_0 + Mass_1 + WelbeRa.Snow_P * WelbeRa.Snow_F1 + WelbeRa.SHG_PP(Case_No)
                                Else
                                    WelbeRa.SHG_PT(Case_No, 0, Nar_Pitch) = Mass_0 + Mass_1 + WelbeRa.Snow_P
                                End If
                            Case 1 To 4
                                WelbeRa.SHG_PT(Case_No, 0, Nar_Pitch) = WelbeRa.SHG_PP(Case_No) - Mass_0 - Mass_1
                        End Select
                        ' Both layers are calculated once at Lami_Thick of their summed K_G_Cal_T,
                        ' with the single load from SHG_PT slot 0.
                        SH_T = WelbeRa.Lami_Thick(WelbeRa.K_G_Cal_T(i_no, k, 0) + WelbeRa.K_G_Cal_T(i_no, k, 1), 0)
                        If WelbeRa.Siji_No = 4 Then
                            EPG_Clvalue(WelbeRa.K_G_Siji(i_no, k), WelbeRa.K_G_Size(i_no, k, 0), WelbeRa.K_G_Size(i_no, k, 1), SH_T, WelbeRa.SHG_PT(Case_No, 0, Nar_Pitch))
                        Else
                            PFG_Clvalue(WelbeRa.K_G_Rib_T(i_no, k), WelbeRa.K_G_Size(i_no, k, 0), WelbeRa.K_G_Size(i_no, k, 1), SH_T, WelbeRa.SHG_PT(Case_No, 0, Nar_Pitch))
                        End If
                        WelbeRa.K_G_KahiT(Case_No, 0, Nar_Pitch) = 1
                        WelbeRa.SHG_ST_EP(Case_No, 0, Nar_Pitch, 0) = WelbeRa.VL_Max(0)
                        WelbeRa.SHG_ST_EP(Case_No, 0, Nar_Pitch, 1) = WelbeRa.VL_Max(1)
                        WelbeRa.SHG_ST_EP(Case_No, 1, Nar_Pitch, 0) = WelbeRa.VL_Max(0)
                        WelbeRa.SHG_ST_EP(Case_No, 1, Nar_Pitch, 1) = WelbeRa.VL_Max(1)
                        WelbeRa.SHG_DISPT(Case_No, 0, Nar_Pitch) = WelbeRa.VL_Max(2)
                        For t_no = 0 To 1
                            Temp_Value = WelbeRa.SHG_SYT_EP(Case_No, t_no, Nar_Pitch, 1)
                            SH_Sy_Temp1 = WelbeRa.SHG_ST_EP(Case_No, t_no, Nar_Pitch, 1)
                            ' Each layer's allowable pair is compared with the one shared result
                            ' in SHG_ST_EP row 0. A failure in either layer sets the shared mark
                            ' to 0, and each layer keeps its own chosen pair.
                            If WelbeRa.SHG_SYT_EP(Case_No, t_no, Nar_Pitch, 0) < WelbeRa.SHG_ST_EP(Case_No, 0, Nar_Pitch, 0) Then
                                WelbeRa.K_G_KahiT(Case_No, 0, Nar_Pitch) = 0
                                Temp_Value = WelbeRa.SHG_SYT_EP(Case_No, t_no, Nar_Pitch, 0)
                                SH_Sy_Temp1 = WelbeRa.SHG_ST_EP(Case_No, t_no, Nar_Pitch, 0)
                            End If
                            If WelbeRa.SHG_SYT_EP(Case_No, t_no, Nar_Pitch, 1) < WelbeRa.SHG_ST_EP(Case_No, 0, Nar_Pitch, 1) Then
                                WelbeRa.K_G_KahiT(Case_No, 0, Nar_Pitch) = 0
                                Temp_Value = WelbeRa.SHG_SYT_EP(Case_No, t_no, Nar_Pitch, 1)
                                SH_Sy_Temp1 = WelbeRa.SHG_ST_EP(Case_No, t_no, Nar_Pitch, 1)
                            End If
                            WelbeRa.SHG_SYT_EP(Case_No, t_no, Nar_Pitch, 0) = Temp_Value
                            WelbeRa.SHG_ST_EP(Case_No, t_no, Nar_Pitch, 0) = SH_Sy_Temp1
                        Next t_no
                        If WelbeRa.KyoYou(2) < WelbeRa.SHG_DISPT(Case_No, 0, Nar_Pitch) Then
                            If WelbeRa.K_G_KahiT(Case_No, 0, Nar_Pitch) = 1 Then
                                WelbeRa.K_G_KahiT(Case_No, 0, Nar_Pitch) = 2
                            End If
                        End If
                        If WelbeRa.K_G_KahiT(Case_No, 0, Nar_Pitch) = 0 Then
                            WelbeRa.disp_K_G_KahiT(k, Case_No, 0, Nar_Pitch) = "×"
                        ElseIf WelbeRa.K_G_KahiT(Case_No, 0, Nar_Pitch) = 1 Then
                            WelbeRa.disp_K_G_KahiT(k, Case_No, 0, Nar_Pitch) = "○"
                        Else
                            WelbeRa.disp_K_G_KahiT(k, Case_No, 0, Nar_Pitch) = "△"
                        End If
                        For g_no = 0 To 1
                            WelbeRa.disp_SHG_PT(k, Case_No, g_no, Nar_Pitch) = Format$(WelbeRa.SHG_PT(Case_No, g_no, Nar_Pitch), WelbeRa.Format0)
                            WelbeRa.disp_SHG_PP(k, Case_No) = WelbeRa.SHG_PP(Case_No)
                            WelbeRa.disp_SHG_ST(k, Case_No, g_no, Nar_Pitch) = Format$(WelbeRa.SHG_ST_EP(Case_No, g_no, Nar_Pitch, 0) / 1000000.0F, WelbeRa.Format1)
                            WelbeRa.disp_SHG_SYT(k, Case_No, g_no, Nar_Pitch) = Format$(WelbeRa.SHG_SYT_EP(Case_No, g_no, Nar_Pitch, 0) / 1000000.0F, WelbeRa.Format1)
                        Next g_no
                        WelbeRa.disp_SHG_DISPT(k, Case_No, 0, Nar_Pitch) = Format$(WelbeRa.SHG_DISPT(Case_No, 0, Nar_Pitch), WelbeRa.Format1)
                    Case 2
                        ' The thicknesses passed to the calculators are Awase_Cal_T(0) and (1).
                        ' The G_Itaatsu and Awase_Ita rebuild below follows the same pairing rule
                        ' as Wall_EP_KaHi_Cal and is repeated for every case and sub-row.
                        G_T(0) = WelbeRa.Awase_Cal_T(0)
                        G_T(1) = WelbeRa.Awase_Cal_T(1)
                        For t_no = 0 To WelbeRa.Num_glass(i_no, k)
                            WelbeRa.tempo_G_Itaatsu(t_no) = WelbeRa.K_G_Cal_T(i_no, k, t_no)
                        Next
                        Ita_No = 0
                        For m_sd2 = 0 To WelbeRa.Num_glass(i_no, k)
                            If WelbeRa.G_G_gap(i_no, k, m_sd2) = 1 Then
                                WelbeRa.G_Itaatsu(Ita_No) = WelbeRa.tempo_G_Itaatsu(m_sd2) + WelbeRa.tempo_G_Itaatsu(m_sd2 + 1)
                                WelbeRa.Awase_Ita(Ita_No) = WelbeRa.G_Itaatsu(Ita_No)
                                If WelbeRa.K_G_kousei_m(i_no, k) = 3 Then
                                    WelbeRa.Awase_Ita(Ita_No) = WelbeRa.Lami_Thick(WelbeRa.G_Itaatsu(Ita_No), 0)
                                End If
                                m_sd2 = m_sd2 + 1
                                Ita_No = Ita_No + 1
                            Else
                                WelbeRa.G_Itaatsu(Ita_No) = WelbeRa.tempo_G_Itaatsu(m_sd2)
                                WelbeRa.Awase_Ita(Ita_No) = WelbeRa.G_Itaatsu(Ita_No)
                                Ita_No = Ita_No + 1
                            End If
                        Next
                        ' The external part of each load is split by Buntan_A and Buntan_B, while
                        ' each layer keeps its full own weight. Example for case 1: SHG_PP(1) =
                        ' 1500, factors 0.6 and 0.4, and weights 250 and 150 give 1500*0.6-250 =
                        ' 650 and 1500*0.4-150 = 450.
                        Multi_Buntan_P(i_no, k, Buntan_A, Buntan_B)
                        Select Case Case_No
                            Case 0
                                If Nar_Pitch = 0 Then
                                    WelbeRa.SHG_PT(Case_No, 0, Nar_Pitch) = Mass_0 + (WelbeRa.Snow_P * WelbeRa.Snow_F1 + WelbeRa.SHG_PP(Case_No)) * Buntan_A
                                    WelbeRa.SHG_PT(Case_No, 1, Nar_Pitch) = Mass_1 + (WelbeRa.Snow_P * WelbeRa.Snow_F1 + WelbeRa.SHG_PP(Case_No)) * Buntan_B
                                Else
                                    WelbeRa.SHG_PT(Case_No, 0, Nar_Pitch) = Mass_0 + WelbeRa.Snow_P * Buntan_A
                                    WelbeRa.SHG_PT(Case_No, 1, Nar_Pitch) = Mass_1 + WelbeRa.Snow_P * Buntan_B
                                End If
                            Case 1 To 4
                                WelbeRa.SHG_PT(Case_No, 0, Nar_Pitch) = WelbeRa.SHG_PP(Case_No) * Buntan_A - Mass_0
                                WelbeRa.SHG_PT(Case_No, 1, Nar_Pitch) = WelbeRa.SHG_PP(Case_No) * Buntan_B - Mass_1
                        End Select
                        WelbeRa.K_G_KahiT(Case_No, 0, Nar_Pitch) = 1
                        For t_no = 0 To 1
                            ' Each layer is calculated at its own load divided by Hosei1 and at
                            ' its own thickness G_T(t_no). A failure or an excess deflection in
                            ' either layer updates the one shared mark.
                            SH_P_Temp = WelbeRa.SHG_PT(Case_No, t_no, Nar_Pitch) / WelbeRa.Hosei1
                            If WelbeRa.Siji_No = 4 Then
                                EPG_Clvalue(WelbeRa.K_G_Siji(i_no, k), WelbeRa.K_G_Size(i_no, k, 0), WelbeRa.K_G_Size(i_no, k, 1), G_T(t_no), SH_P_Temp)
                            Else
                                PFG_Clvalue(WelbeRa.K_G_Rib_T(i_no, k), WelbeRa.K_G_Size(i_no, k, 0), WelbeRa.K_G_Size(i_no, k, 1), G_T(t_no), SH_P_Temp)
                            End If
                            WelbeRa.SHG_ST_EP(Case_No, t_no, Nar_Pitch, 0) = WelbeRa.VL_Max(0)
                            WelbeRa.SHG_ST_EP(Case_No, t_no, Nar_Pitch, 1) = WelbeRa.VL_Max(1)
                            WelbeRa.SHG_DISPT(Case_No, t_no, Nar_Pitch) = WelbeRa.VL_Max(2)
                            Temp_Value = WelbeRa.SHG_SYT_EP(Case_No, t_no, Nar_Pitch, 1)
                            SH_Sy_Temp1 = WelbeRa.SHG_ST_EP(Case_No, t_no, Nar_Pitch, 1)
                            If WelbeRa.SHG_SYT_EP(Case_No, t_no, Nar_Pitch, 0) < WelbeRa.SHG_ST_EP(Case_No, t_no, Nar_Pitch, 0) Then
                                WelbeRa.K_G_KahiT(Case_No, 0, Nar_Pitch) = 0
                                Temp_Value = WelbeRa.SHG_SYT_EP(Case_No, t_no, Nar_Pitch, 0)
                                SH_Sy_Temp1 = WelbeRa.SHG_ST_EP(Case_No, t_no, Nar_Pitch, 0)
                            End If
                            If WelbeRa.SHG_SYT_EP(Case_No, t_no, Nar_Pitch, 1) < WelbeRa.SHG_ST_EP(Case_No, t_no, Nar_Pitch, 1) Then
                                WelbeRa.K_G_KahiT(Case_No, 0, Nar_Pitch) = 0
                                Temp_Value = WelbeRa.SHG_SYT_EP(Case_No, t_no, Nar_Pitch, 1)
                                SH_Sy_Temp1 = WelbeRa.SHG_ST_EP(Case_No, t_no, Nar_Pitch, 1)
                            End If
                            If WelbeRa.KyoYou(2) < WelbeRa.SHG_DISPT(Case_No, t_no, Nar_Pitch) Then
                                If WelbeRa.K_G_KahiT(Case_No, 0, Nar_Pitch) = 1 Then
                                    WelbeRa.K_G_KahiT(Case_No, 0, Nar_Pitch) = 2
                                End If
                            End If
                            WelbeRa.SHG_SYT_EP(Case_No, t_no, Nar_Pitch, 0) = Temp_Value
                            WelbeRa.SHG_ST_EP(Case_No, t_no, Nar_Pitch, 0) = SH_Sy_Temp1
                            ' The mark and display strings are written inside the layer loop, so
                            ' the t_no 1 pass overwrites those from t_no 0 with a mark that
                            ' reflects both layers.
                            If WelbeRa.K_G_KahiT(Case_No, 0, Nar_Pitch) = 0 Then
                                WelbeRa.disp_K_G_KahiT(k, Case_No, 0, Nar_Pitch) = "×"
                            ElseIf WelbeRa.K_G_KahiT(Case_No, 0, Nar_Pitch) = 1 Then
                                WelbeRa.disp_K_G_KahiT(k, Case_No, 0, Nar_Pitch) = "○"
                            Else
                                WelbeRa.disp_K_G_KahiT(k, Case_No, 0, Nar_Pitch) = "△"
                            End If
                            For g_no = 0 To 1
                                WelbeRa.disp_SHG_PT(k, Case_No, g_no, Nar_Pitch) = Format$(WelbeRa.SHG_PT(Case_No, g_no, Nar_Pitch), WelbeRa.Format0)
                                WelbeRa.disp_SHG_PP(k, Case_No) = WelbeRa.SHG_PP(Case_No)
                                WelbeRa.disp_SHG_ST(k, Case_No, g_no, Nar_Pitch) = Format$(WelbeRa.SHG_ST_EP(Case_No, g_no, Nar_Pitch, 0) / 1000000.0F, WelbeRa.Format1)
                                WelbeRa.disp_SHG_SYT(k, Case_No, g_no, Nar_Pitch) = Format$(WelbeRa.SHG_SYT_EP(Case_No, g_no, Nar_Pitch, 0) / 1000000.0F, WelbeRa.Format1)
                            Next g_no
                        Next t_no
                        ' The larger of the two layers' deflections is kept in slot 0 and shown.
                        If WelbeRa.SHG_DISPT(Case_No, 0, Nar_Pitch) < WelbeRa.SHG_DISPT(Case_No, 1, Nar_Pitch) Then
                            WelbeRa.SHG_DISPT(Case_No, 0, Nar_Pitch) = WelbeRa.SHG_DISPT(Case_No, 1, Nar_Pitch)
                        End If
                        WelbeRa.disp_SHG_DISPT(k, Case_No, 0, Nar_Pitch) = Format$(WelbeRa.SHG_DISPT(Case_No, 0, Nar_Pitch), WelbeRa.Format1)
                End Select
                ' From here, for composition 2, slot 0 of SHG_PT holds the sum of both layers for
                ' display rather than layer 0's own load.
                If WelbeRa.K_G_kousei(i_no, k) = 2 Then
                    ' In the example above, slot 0 would show 650 + 450 = 1100 for case 1.
                    WelbeRa.SHG_PT(Case_No, 0, Nar_Pitch) = WelbeRa.SHG_PT(Case_No, 0, Nar_Pitch) + WelbeRa.SHG_PT(Case_No, 1, Nar_Pitch)
                    WelbeRa.disp_SHG_PT(k, Case_No, 0, Nar_Pitch) = Format$(WelbeRa.SHG_PT(Case_No, 0, Nar_Pitch), WelbeRa.Format0)
                End If
            Next Nar_Pitch
        Next Case_No
    End Sub

    ''' <summary>
    ''' Interpolates WelbeRa tables Epg_Wh, Epg_Ys and Epg_X for table set Epg_No, at sides W_W and
    ''' H_H and thickness T_thick. With Input_No 0 it maps load Q_Q onto the Epg_X scale and writes
    ''' six outputs to Vl plus the summary VL_Max. Otherwise it inverts the curves to turn In_Data
    ''' into a load per output. It also sets KyoYou(2), MaxLoad and Cal_Err_Flag.
    ''' </summary>
    Public Sub EPG_Clvalue(ByRef Epg_No As Short, ByRef W_W As Single, ByRef H_H As Single, ByRef T_thick As Single, ByRef Q_Q As Single)
        Dim L_Len, S_Len As Single
        Dim EPG_Value1(6, 40) As Single
        Dim EPG_Value(20) As Single
        Dim Alpha(8) As Single
        Dim EPG_Thick_para(9) As Single
        Dim Full1_Alpha1(8) As Single
        Dim Full1_Nearest2(9) As Single
        Dim Full_X_Great(20, 8, 9) As Single
        Dim Full_Great_T(20, 6) As Single
        Dim Full_Great_Values(6) As Single
        Dim Full_Great_Values1(6, 40) As Single
        Dim X_Hi, k_no, Down_No, j_no, EPG_CalNo, Thet_Line, m_no As Short
        Dim Nar_Out, X_Point, EPG_NtH, EPG_Nw As Short
        Dim t_no, Nar_Line, EPG_Line, Nar_Pitch, Nar_Line1 As Short
        Dim X_Value, Value2_2, Value2_1, Target_V, Loads_Alpha, In_Value, Mind_Great, Q_Load, Mind_T, W_Per, Mind_Little, Mind_ALpha As Single
        Dim Short2, H_Per, kykd, Thick2, Mod_Ela, Short4, Thick4, T_cm, Parameter_ALpha_LX, z, Size_Alpha As Single

        ' Table sizes come from WelbeRa. The local array bounds and the fixed output loop 0 to 5
        ' below require EPG_CalNo to be exactly 6, Nar_Out at most 20, EPG_NtH at most 9 and
        ' Epg_X_Max at most 40.
        Nar_Out = WelbeRa.Nar_Out
        EPG_CalNo = WelbeRa.Epg_CalNo
        EPG_Nw = WelbeRa.Epg_Nw
        EPG_NtH = WelbeRa.Epg_NtH

        ' EPG_Value(1 to 20) are ascending breakpoints for the side ratio kykd. Since kykd is at
        ' least 1 after the swap below, only entries from index 6 upward can be its lower bracket.
        EPG_Value(1) = 0.5
        EPG_Value(2) = 0.6
        EPG_Value(3) = 0.7
        EPG_Value(4) = 0.8
        EPG_Value(5) = 0.9
        EPG_Value(6) = 1.0
        EPG_Value(7) = 1.2
        EPG_Value(8) = 1.4
        EPG_Value(9) = 1.6
        EPG_Value(10) = 1.8
        EPG_Value(11) = 2.0
        EPG_Value(12) = 2.5
        EPG_Value(13) = 3.0
        EPG_Value(14) = 3.5
        EPG_Value(15) = 4.0
        EPG_Value(16) = 4.5
        EPG_Value(17) = 5.0
        EPG_Value(18) = 6.0
        EPG_Value(19) = 8.0
        EPG_Value(20) = 10.0

        ' Full1_Alpha1 is 200 divided by each Alpha entry, so it descends: 4, 2, 1.333, 1, 0.8 and
        ' 0.667 for entries 1 to 6. Only those six Alpha entries are set, so EPG_Nw must not
        ' exceed 6.
        Size_Alpha = 200
        Alpha(1) = 50
        Alpha(2) = 100
        Alpha(3) = 150
        Alpha(4) = 200
        Alpha(5) = 250
        Alpha(6) = 300
        For m_no = 1 To EPG_Nw
            Full1_Alpha1(m_no) = Size_Alpha / Alpha(m_no)
        Next m_no
        ' Full1_Nearest2 is 1.155 divided by each EPG_Thick_para entry, also descending, from
        ' about 4.278 down to about 0.361.
        Parameter_ALpha_LX = 1.155
        EPG_Thick_para(1) = 0.27
        EPG_Thick_para(2) = 0.47
        EPG_Thick_para(3) = 0.755
        EPG_Thick_para(4) = 0.955
        EPG_Thick_para(5) = 1.155
        EPG_Thick_para(6) = 1.455
        EPG_Thick_para(7) = 1.85
        EPG_Thick_para(8) = 2.45
        EPG_Thick_para(9) = 3.2
        For m_no = 1 To EPG_NtH
            Full1_Nearest2(m_no) = Parameter_ALpha_LX / EPG_Thick_para(m_no)
        Next m_no
        WelbeRa.Cal_Err_Flag = 0
        ' Both sides are divided by 10 and swapped so L_Len is the longer. KyoYou(2) = S_Len/5
        ' therefore equals the shorter side in the caller's units divided by 50.
        S_Len = W_W / 10
        L_Len = H_H / 10
        If L_Len < S_Len Then
            z = L_Len
            L_Len = S_Len
            S_Len = z
        End If
        WelbeRa.KyoYou(2) = S_Len / 5
        If L_Len < S_Len Then WelbeRa.KyoYou(2) = L_Len / 5
        T_cm = T_thick / 10
        ' Mod_Ela and the powers of T_cm and S_Len build two scalings used at the end.
        ' Mod_Ela*T_cm^4/(12*(1-Po*Po)*S_Len^4) converts between the Epg_X scale and load.
        ' Mod_Ela*T_cm^2/((1-Po*Po)*S_Len^2) converts the rows that are not deflection-type.
        Mod_Ela = WelbeRa.Yng_E / WelbeRa.G_Tani_Str
        Thick4 = T_cm * T_cm * T_cm * T_cm
        Short4 = S_Len * S_Len * S_Len * S_Len
        Thick2 = T_cm * T_cm
        Short2 = S_Len * S_Len
        kykd = L_Len / S_Len
        ' Nar_Line is the lower bracket of kykd among EPG_Value. When no pair brackets kykd, the
        ' last segment Nar_Out-1 is used and H_Per runs past 1, extrapolating. Example: 1200 by
        ' 800 gives kykd 1.5, Nar_Line 8 (1.4 to 1.6) and H_Per 0.5.
        Nar_Line = Nar_Out - 1
        For m_no = 1 To Nar_Out - 1
            If EPG_Value(m_no) <= kykd And kykd < EPG_Value(m_no + 1) Then
                Nar_Line = m_no
                Exit For
            End If
        Next m_no
        H_Per = (kykd - EPG_Value(Nar_Line)) / (EPG_Value(Nar_Line + 1) - EPG_Value(Nar_Line))
        ' Mind_ALpha = 1.155/T_cm is placed on the descending Full1_Nearest2. At or below the last
        ' entry the last segment is used; above the first entry no bracket matches and Thet_Line
        ' stays 1; both extrapolate through Mind_T. Example: T_thick 23.1 gives Mind_ALpha 0.5,
        ' Thet_Line 7 and Mind_T about 0.813.
        Mind_ALpha = Parameter_ALpha_LX / T_cm
        Thet_Line = 1
        If Mind_ALpha <= Full1_Nearest2(EPG_NtH) Then
            Thet_Line = EPG_NtH - 1
        Else
            For j_no = 1 To EPG_NtH - 1
                If Full1_Nearest2(j_no) >= Mind_ALpha And Mind_ALpha > Full1_Nearest2(j_no + 1) Then
                    Thet_Line = j_no
                    Exit For
                End If
            Next j_no
        End If
        Mind_T = (Mind_ALpha - Full1_Nearest2(Thet_Line)) / (Full1_Nearest2(Thet_Line + 1) - Full1_Nearest2(Thet_Line))
        ' Mind_Little = 200/S_Len is placed on Full1_Alpha1 the same way. Example: S_Len 80 gives
        ' 2.5, between 4 and 2, so Nar_Line1 is 1 and W_Per is (2.5-4)/(2-4) = 0.75.
        Mind_Little = Size_Alpha / S_Len
        Nar_Line1 = 1
        If Mind_Little <= Full1_Alpha1(EPG_Nw) Then
            Nar_Line1 = EPG_Nw - 1
        Else
            For j_no = 1 To EPG_Nw - 1
                If Full1_Alpha1(j_no) >= Mind_Little And Mind_Little > Full1_Alpha1(j_no + 1) Then
                    Nar_Line1 = j_no
                    Exit For
                End If
            Next j_no
        End If
        W_Per = (Mind_Little - Full1_Alpha1(Nar_Line1)) / (Full1_Alpha1(Nar_Line1 + 1) - Full1_Alpha1(Nar_Line1))
        ' Epg_Wh is interpolated in three stages: width bracket first, then thickness, then side
        ' ratio. This leaves one factor per output line in Full_Great_Values(1 to EPG_CalNo).
        For Nar_Pitch = 1 To Nar_Out
            For EPG_Line = 1 To EPG_CalNo
                For t_no = 1 To EPG_NtH
                    Full_X_Great(Nar_Pitch, EPG_Line, t_no) = (WelbeRa.Epg_Wh(Nar_Pitch, EPG_Line, t_no, Nar_Line1 + 1, Epg_No) - WelbeRa.Epg_Wh(Nar_Pitch, EPG_Line, t_no, Nar_Line1, Epg_No)) * W_Per + WelbeRa.Epg_Wh(Nar_Pitch, EPG_Line, t_no, Nar_Line1, Epg_No)
                Next t_no
            Next EPG_Line
        Next Nar_Pitch
        For Nar_Pitch = 1 To Nar_Out
            For EPG_Line = 1 To EPG_CalNo
                Full_Great_T(Nar_Pitch, EPG_Line) = (Full_X_Great(Nar_Pitch, EPG_Line, Thet_Line + 1) - Full_X_Great(Nar_Pitch, EPG_Line, Thet_Line)) * Mind_T + Full_X_Great(Nar_Pitch, EPG_Line, Thet_Line)
            Next EPG_Line
        Next Nar_Pitch
        For EPG_Line = 1 To EPG_CalNo
            Full_Great_Values(EPG_Line) = (Full_Great_T(Nar_Line + 1, EPG_Line) - Full_Great_T(Nar_Line, EPG_Line)) * H_Per + Full_Great_T(Nar_Line, EPG_Line)
        Next EPG_Line
        ' The Epg_Ys curves over the X points are interpolated over the side ratio only, then each
        ' line's curve is multiplied by its factor. EPG_Value1 stores line EPG_Line at row
        ' EPG_Line-1, so its rows start at 0.
        For EPG_Line = 1 To EPG_CalNo
            For X_Point = 0 To WelbeRa.Epg_X_Max
                Full_Great_Values1(EPG_Line, X_Point) = (WelbeRa.Epg_Ys(Nar_Line + 1, EPG_Line, X_Point, Epg_No) - WelbeRa.Epg_Ys(Nar_Line, EPG_Line, X_Point, Epg_No)) * H_Per + WelbeRa.Epg_Ys(Nar_Line, EPG_Line, X_Point, Epg_No)
            Next X_Point
        Next EPG_Line
        For EPG_Line = 1 To EPG_CalNo
            For X_Point = 0 To WelbeRa.Epg_X_Max
                EPG_Value1(EPG_Line - 1, X_Point) = Full_Great_Values1(EPG_Line, X_Point) * Full_Great_Values(EPG_Line)
            Next X_Point
        Next EPG_Line
        ' MaxLoad is the load at the last Epg_X point: Epg_X(Epg_X_Max) times the first scaling,
        ' times 10000 and G_Tani.
        WelbeRa.MaxLoad = WelbeRa.Epg_X(WelbeRa.Epg_X_Max) * (Mod_Ela * Thick4) / (12 * (1 - WelbeRa.Po * WelbeRa.Po) * Short4) * 10000
        WelbeRa.MaxLoad = WelbeRa.MaxLoad * WelbeRa.G_Tani
        ' For Input_No 0, Q_Q goes through the inverse of the MaxLoad scaling, so Loads_Alpha sits
        ' on the Epg_X scale. A load equal to MaxLoad gives Loads_Alpha equal to Epg_X(Epg_X_Max).
        If WelbeRa.Input_No = 0 Then
            Q_Load = Q_Q / WelbeRa.G_Tani / 10000
            Loads_Alpha = 12 * (1 - WelbeRa.Po * WelbeRa.Po) * Q_Load * Short4 / Mod_Ela / Thick4
            ' Past the last X point, the last segment extrapolates and Cal_Err_Flag is set to 1.
            ' Otherwise the downward scan finds the highest Down_No with Loads_Alpha above
            ' Epg_X(Down_No). At or below Epg_X(0) nothing matches and the first segment is kept,
            ' extrapolating downward without the flag.
            If Loads_Alpha > WelbeRa.Epg_X(WelbeRa.Epg_X_Max) Then
                X_Point = WelbeRa.Epg_X_Max - 1
                X_Hi = WelbeRa.Epg_X_Max
                WelbeRa.Cal_Err_Flag = 1
            Else
                X_Point = 0
                X_Hi = 1
                For Down_No = WelbeRa.Epg_X_Max - 1 To 0 Step -1
                    If Loads_Alpha > WelbeRa.Epg_X(Down_No) Then
                        X_Point = Down_No
                        X_Hi = Down_No + 1
                        Exit For
                    End If
                Next Down_No
            End If
            ' Rows 0 to 4 are scaled with the second scaling and G_Tani_Str. Row 5 is multiplied
            ' by T_cm*10, which equals T_thick, so it comes out in the caller's thickness units.
            For k_no = 0 To 5
                Mind_Great = (EPG_Value1(k_no, X_Hi) - EPG_Value1(k_no, X_Point)) / (WelbeRa.Epg_X(X_Hi) - WelbeRa.Epg_X(X_Point)) * (Loads_Alpha - WelbeRa.Epg_X(X_Point)) + EPG_Value1(k_no, X_Point)
                If Not (k_no = 5) Then
                    WelbeRa.Vl(k_no) = Mind_Great * Mod_Ela * Thick2 / (1 - WelbeRa.Po * WelbeRa.Po) / Short2 * WelbeRa.G_Tani_Str
                Else
                    WelbeRa.Vl(k_no) = Mind_Great * T_cm * 10
                End If
            Next k_no
            ' VL_Max(0) is Vl(0), VL_Max(1) is the largest of Vl(1) to Vl(4), and VL_Max(2) is
            ' Vl(5). Negatives in VL_Max 0 to 3 are raised to 0, while Vl keeps the signed values.
            WelbeRa.VL_Max(2) = WelbeRa.Vl(5)
            WelbeRa.VL_Max(0) = WelbeRa.Vl(0)
            WelbeRa.VL_Max(1) = WelbeRa.Vl(1)
            If WelbeRa.VL_Max(1) < WelbeRa.Vl(2) Then WelbeRa.VL_Max(1) = WelbeRa.Vl(2)
            If WelbeRa.VL_Max(1) < WelbeRa.Vl(3) Then WelbeRa.VL_Max(1) = WelbeRa.Vl(3)
            If WelbeRa.VL_Max(1) < WelbeRa.Vl(4) Then WelbeRa.VL_Max(1) = WelbeRa.Vl(4)
            For k_no = 0 To 3
                If WelbeRa.VL_Max(k_no) < 0 Then WelbeRa.VL_Max(k_no) = 0
            Next k_no
        Else
            ' Other Input_No values invert the curves. Input_No 1 multiplies In_Data by 100/G_Tani
            ' when Tani_Flag is 0 and applies the inverse of the second scaling. Input_No 2
            ' divides In_Data by 10 and by T_cm, the inverse of the row 5 scaling. Every row is
            ' then searched against that one target.
            If WelbeRa.Input_No = 1 Then
                If WelbeRa.Tani_Flag = 0 Then
                    In_Value = WelbeRa.In_Data * 100 / WelbeRa.G_Tani
                Else
                    In_Value = WelbeRa.In_Data
                End If
            Else
                In_Value = WelbeRa.In_Data / 10
            End If
            For k_no = 0 To 5
                If WelbeRa.Input_No = 1 Then
                    Target_V = (1 - WelbeRa.Po * WelbeRa.Po) * In_Value * Short2 / Mod_Ela / Thick2
                Else
                    Target_V = In_Value / T_cm
                End If
                ' The first segment where the curve crosses the target (product of differences at
                ' most 0) is interpolated. Example: values 2 and 6 at X 10 and 20 with target 5
                ' give 10 + 10*(5-2)/(6-2) = 17.5. Without a crossing, the last segment
                ' extrapolates and Cal_Err_Flag is set, unless the last value is 0, which leaves X
                ' at 0.
                X_Value = -1
                For m_no = 0 To WelbeRa.Epg_X_Max - 1
                    Value2_1 = EPG_Value1(k_no, m_no) - Target_V
                    Value2_2 = EPG_Value1(k_no, m_no + 1) - Target_V
                    If Value2_1 * Value2_2 <= 0 Then
                        Value2_1 = WelbeRa.Epg_X(m_no + 1) - WelbeRa.Epg_X(m_no)
                        Value2_2 = (Target_V - EPG_Value1(k_no, m_no)) / (EPG_Value1(k_no, m_no + 1) - EPG_Value1(k_no, m_no))
                        X_Value = Value2_1 * Value2_2 + WelbeRa.Epg_X(m_no)
                        Exit For
                    End If
                Next m_no
                If X_Value = -1 Then
                    X_Value = 0
                    m_no = WelbeRa.Epg_X_Max - 1
                    If Not (EPG_Value1(k_no, m_no + 1) = 0) Then
                        Value2_1 = WelbeRa.Epg_X(m_no + 1) - WelbeRa.Epg_X(m_no)
                        Value2_2 = (Target_V - EPG_Value1(k_no, m_no)) / (EPG_Value1(k_no, m_no + 1) - EPG_Value1(k_no, m_no))
                        X_Value = Value2_1 * Value2_2 + WelbeRa.Epg_X(m_no)
                        WelbeRa.Cal_Err_Flag = 1
                    End If
                End If
                ' Each X found is turned into a load with the MaxLoad scaling, so Vl holds loads
                ' in this branch rather than stress or deflection values.
                WelbeRa.Vl(k_no) = X_Value * Mod_Ela * Thick4 / (12 * (1 - WelbeRa.Po * WelbeRa.Po) * Short4) * 10000 * WelbeRa.G_Tani
            Next k_no
            ' Only Input_No 2 refreshes VL_Max(2); VL_Max(0) and (1) keep their earlier values in
            ' this branch.
            If WelbeRa.Input_No = 2 Then WelbeRa.VL_Max(2) = WelbeRa.Vl(5)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same interpolation scheme as EPG_Clvalue on the Pfg_ tables, with one more table
    ''' dimension for Rib_T relative to the longer side. The output count is EPG_CalNo, read from
    ''' Pfg_CalNo, and the last output is the one multiplied by T_cm*10. Local array bounds require
    ''' EPG_CalNo and Pfg_Nlr at most 7, Nar_Out at most 20 and Pfg_X_Max at most 40.
    ''' </summary>
    Public Sub PFG_Clvalue(ByRef Rib_T As Single, ByRef W_W As Single, ByRef H_H As Single, ByRef T_thick As Single, ByRef Q_Q As Single)
        Dim EPG_Value1(7, 40) As Single
        Dim EPG_Value(20) As Single
        Dim Rib_para(7) As Single
        Dim Alpha(8) As Single
        Dim Pfg_Thick_para(9) As Single
        Dim Pfg_Alpha1(8) As Single
        Dim Pfg_Nearest3(9) As Single
        Dim Pfg_X_Great(20, 7, 9, 9) As Single
        Dim Pfg_X_Great3(20, 7, 7) As Single
        Dim Pfg_Great_T(20, 7) As Single
        Dim Pfg_Great_Values(7) As Single
        Dim Pfg_Great_Values2(20, 7, 40) As Single
        Dim Pfg_Great_Values1(7, 40) As Single
        Dim k_no, End_No, Start_No, Down_No, t_no, X_Hi, X_Point, EPG_Line, m_no, Nar_Pitch, Nar_Line1 As Short
        Dim EPG_CalNo, EPG_Nw, Nar_Out, EPG_NtH, Nar_Line_Max As Short
        Dim j_no, Thet_Line As Short
        Dim X_Value, Value2_2, Value2_1, Target_V, Loads_Alpha, In_Value, Mind_Great, Q_Load, Mind_T, W_Per, Mind_Little, Mind_ALpha As Single
        Dim H_Per, Rib_Per, Rib_Line, Nar_Line, Short2, EPG_d_t, kykd, Thick2, Rib_cm, Short4, Thick4, Mod_Ela As Single
        Dim L_Len, z, S_Len, T_cm, Parameter_ALpha, Size_Alpha As Single
        ' Here EPG_Value has 13 ascending side-ratio breakpoints, from 1.0 to 10.0; entries 14 to
        ' 20 stay 0.
        EPG_Value(1) = 1.0
        EPG_Value(2) = 1.2
        EPG_Value(3) = 1.5
        EPG_Value(4) = 2.0
        EPG_Value(5) = 2.5
        EPG_Value(6) = 3.0
        EPG_Value(7) = 3.5
        EPG_Value(8) = 4.0
        EPG_Value(9) = 4.5
        EPG_Value(10) = 5.0
        EPG_Value(11) = 6.0
        EPG_Value(12) = 8.0
        EPG_Value(13) = 10.0
        Nar_Line_Max = WelbeRa.Pfg_Nlr
        EPG_Nw = WelbeRa.Pfg_Nw
        EPG_NtH = WelbeRa.Pfg_NtH
        Nar_Out = WelbeRa.Pfg_Nar
        EPG_CalNo = WelbeRa.Pfg_CalNo
        ' Rib_para holds breakpoints 0.2 to 0.8 in steps of 0.1 for EPG_d_t. Entry 0 is never set.
        Rib_para(1) = 0.2
        Rib_para(2) = 0.3
        Rib_para(3) = 0.4
        Rib_para(4) = 0.5
        Rib_para(5) = 0.6
        Rib_para(6) = 0.7
        Rib_para(7) = 0.8
        Size_Alpha = 200
        Alpha(1) = 50
        Alpha(2) = 100
        Alpha(3) = 150
        Alpha(4) = 200
        Alpha(5) = 250
        Alpha(6) = 300

        For m_no = 1 To EPG_Nw
            Pfg_Alpha1(m_no) = Size_Alpha / Alpha(m_no)
        Next m_no
        Parameter_ALpha = 1.155
        Pfg_Thick_para(1) = 0.27
        Pfg_Thick_para(2) = 0.47
        Pfg_Thick_para(3) = 0.755
        Pfg_Thick_para(4) = 0.955
        Pfg_Thick_para(5) = 1.155
        Pfg_Thick_para(6) = 1.455
        Pfg_Thick_para(7) = 1.85
        Pfg_Thick_para(8) = 2.45
        Pfg_Thick_para(9) = 3.2
        For m_no = 1 To EPG_NtH
            Pfg_Nearest3(m_no) = Parameter_ALpha / Pfg_Thick_para(m_no)
        Next m_no
        WelbeRa.Cal_Err_Flag = 0
        T_cm = T_thick / 10
        L_Len = H_H / 10
        S_Len = W_W / 10
        If L_Len < S_Len Then
            z = L_Len
            L_Len = S_Len
            S_Len = z
        End If
        ' KyoYou(2) is set as in EPG_Clvalue: one fifth of the shorter side after the division by
        ' 10.
        WelbeRa.KyoYou(2) = S_Len / 5
        Mod_Ela = WelbeRa.Yng_E / WelbeRa.G_Tani_Str
        Rib_cm = Rib_T / 10
        Thick4 = T_cm * T_cm * T_cm * T_cm
        Short4 = S_Len * S_Len * S_Len * S_Len
        Thick2 = T_cm * T_cm
        Short2 = S_Len * S_Len
        kykd = L_Len / S_Len
        ' EPG_d_t is 2*Rib_cm over the longer side. Rib_Line = Int((EPG_d_t-0.1)/0.1) finds the
        ' lower breakpoint, forced to 6 above 0.7 so the 0.7 to 0.8 segment extrapolates. Example:
        ' Rib_T 210 with L_Len 120 gives 0.35, Rib_Line 2 and Rib_Per 0.5. EPG_d_t must be at
        ' least 0.2 for Rib_Line to reach a set entry.
        EPG_d_t = 2 * Rib_cm / L_Len
        Nar_Line = Nar_Out - 1
        For m_no = 1 To Nar_Out - 1
            If EPG_Value(m_no) <= kykd And kykd < EPG_Value(m_no + 1) Then
                Nar_Line = m_no
                Exit For
            End If
        Next m_no
        H_Per = (kykd - EPG_Value(Nar_Line)) / (EPG_Value(Nar_Line + 1) - EPG_Value(Nar_Line))
        Rib_Line = Int((EPG_d_t - 0.1) / 0.1)
        If EPG_d_t > 0.7 Then Rib_Line = 6
        Rib_Per = (EPG_d_t - Rib_para(Rib_Line)) / (Rib_para(Rib_Line + 1) - Rib_para(Rib_Line))
        ' Thickness and width brackets are chosen exactly as in EPG_Clvalue, including
        ' extrapolation at both ends, with Pfg_Nearest3 and Pfg_Alpha1 in place of Full1_Nearest2
        ' and Full1_Alpha1.
        Mind_ALpha = Parameter_ALpha / T_cm
        Thet_Line = 1
        If Mind_ALpha <= Pfg_Nearest3(EPG_NtH) Then
            Thet_Line = EPG_NtH - 1
        Else
            For j_no = 1 To EPG_NtH - 1
                If Pfg_Nearest3(j_no) >= Mind_ALpha And Mind_ALpha > Pfg_Nearest3(j_no + 1) Then
                    Thet_Line = j_no
                    Exit For
                End If
            Next j_no
        End If
        Mind_T = (Mind_ALpha - Pfg_Nearest3(Thet_Line)) / (Pfg_Nearest3(Thet_Line + 1) - Pfg_Nearest3(Thet_Line))
        Mind_Little = Size_Alpha / S_Len
        Nar_Line1 = 1
        If Mind_Little <= Pfg_Alpha1(EPG_Nw) Then
            Nar_Line1 = EPG_Nw - 1
        Else
            For j_no = 1 To EPG_Nw - 1
                If Pfg_Alpha1(j_no) >= Mind_Little And Mind_Little > Pfg_Alpha1(j_no + 1) Then
                    Nar_Line1 = j_no
                    Exit For
                End If
            Next j_no
        End If
        W_Per = (Mind_Little - Pfg_Alpha1(Nar_Line1)) / (Pfg_Alpha1(Nar_Line1 + 1) - Pfg_Alpha1(Nar_Line1))
        ' Pfg_Wh is interpolated over width, thickness, rib and side ratio, in that order, giving
        ' one factor per output line in Pfg_Great_Values.
        For Nar_Pitch = 1 To Nar_Out
            For j_no = 1 To Nar_Line_Max
                For EPG_Line = 1 To EPG_CalNo
                    For t_no = 1 To EPG_NtH
                        Pfg_X_Great(Nar_Pitch, j_no, EPG_Line, t_no) = (WelbeRa.Pfg_Wh(Nar_Pitch, j_no, EPG_Line, t_no, Nar_Line1 + 1) - WelbeRa.Pfg_Wh(Nar_Pitch, j_no, EPG_Line, t_no, Nar_Line1)) * W_Per + WelbeRa.Pfg_Wh(Nar_Pitch, j_no, EPG_Line, t_no, Nar_Line1)
                    Next t_no
                Next EPG_Line
            Next j_no
        Next Nar_Pitch
        For Nar_Pitch = 1 To Nar_Out
            For j_no = 1 To Nar_Line_Max
                For EPG_Line = 1 To EPG_CalNo
                    Pfg_X_Great3(Nar_Pitch, j_no, EPG_Line) = (Pfg_X_Great(Nar_Pitch, j_no, EPG_Line, Thet_Line + 1) - Pfg_X_Great(Nar_Pitch, j_no, EPG_Line, Thet_Line)) * Mind_T + Pfg_X_Great(Nar_Pitch, j_no, EPG_Line, Thet_Line)
                Next EPG_Line
            Next j_no
        Next Nar_Pitch
        For Nar_Pitch = 1 To Nar_Out
            For EPG_Line = 1 To EPG_CalNo
                Pfg_Great_T(Nar_Pitch, EPG_Line) = (Pfg_X_Great3(Nar_Pitch, Rib_Line + 1, EPG_Line) - Pfg_X_Great3(Nar_Pitch, Rib_Line, EPG_Line)) * Rib_Per + Pfg_X_Great3(Nar_Pitch, Rib_Line, EPG_Line)
            Next EPG_Line
        Next Nar_Pitch
        For EPG_Line = 1 To EPG_CalNo
            Pfg_Great_Values(EPG_Line) = (Pfg_Great_T(Nar_Line + 1, EPG_Line) - Pfg_Great_T(Nar_Line, EPG_Line)) * H_Per + Pfg_Great_T(Nar_Line, EPG_Line)
        Next EPG_Line
        ' The Pfg_Ys curves are interpolated over rib first and side ratio second, then scaled by
        ' each line's factor into the zero-based rows of EPG_Value1.
        For Nar_Pitch = 1 To Nar_Out
            For EPG_Line = 1 To EPG_CalNo
                For X_Point = 0 To WelbeRa.Pfg_X_Max
                    Pfg_Great_Values2(Nar_Pitch, EPG_Line, X_Point) = (WelbeRa.Pfg_Ys(Nar_Pitch, EPG_Line, X_Point, Rib_Line + 1) - WelbeRa.Pfg_Ys(Nar_Pitch, EPG_Line, X_Point, Rib_Line)) * Rib_Per + WelbeRa.Pfg_Ys(Nar_Pitch, EPG_Line, X_Point, Rib_Line)
                Next X_Point
            Next EPG_Line
        Next Nar_Pitch
        For EPG_Line = 1 To EPG_CalNo
            For X_Point = 0 To WelbeRa.Pfg_X_Max
                Pfg_Great_Values1(EPG_Line, X_Point) = (Pfg_Great_Values2(Nar_Line + 1, EPG_Line, X_Point) - Pfg_Great_Values2(Nar_Line, EPG_Line, X_Point)) * H_Per + Pfg_Great_Values2(Nar_Line, EPG_Line, X_Point)
            Next X_Point
        Next EPG_Line
        For EPG_Line = 1 To EPG_CalNo
            For X_Point = 0 To WelbeRa.Pfg_X_Max
                EPG_Value1(EPG_Line - 1, X_Point) = Pfg_Great_Values1(EPG_Line, X_Point) * Pfg_Great_Values(EPG_Line)
            Next X_Point
        Next EPG_Line
        WelbeRa.MaxLoad = WelbeRa.Pfg_X(WelbeRa.Pfg_X_Max) * (Mod_Ela * Thick4) / (12 * (1 - WelbeRa.Po * WelbeRa.Po) * Short4) * 10000
        WelbeRa.MaxLoad = WelbeRa.MaxLoad * WelbeRa.G_Tani
        ' MaxLoad and the mapping of Q_Q onto the Pfg_X scale follow EPG_Clvalue, including
        ' Cal_Err_Flag past the last X point.
        If WelbeRa.Input_No = 0 Then
            Q_Load = Q_Q / WelbeRa.G_Tani / 10000
            Loads_Alpha = 12 * (1 - WelbeRa.Po * WelbeRa.Po) * Q_Load * Short4 / Mod_Ela / Thick4
            If Loads_Alpha > WelbeRa.Pfg_X(WelbeRa.Pfg_X_Max) Then
                X_Point = WelbeRa.Pfg_X_Max - 1
                X_Hi = WelbeRa.Pfg_X_Max
                WelbeRa.Cal_Err_Flag = 1
            Else
                X_Point = 0
                X_Hi = 1
                For Down_No = WelbeRa.Pfg_X_Max - 1 To 0 Step -1
                    If Loads_Alpha > WelbeRa.Pfg_X(Down_No) Then
                        X_Point = Down_No
                        X_Hi = Down_No + 1
                        Exit For
                    End If
                Next Down_No
            End If
            ' Every row except the last gets the stress scaling, and the last row gets T_cm*10.
            ' The output count therefore follows EPG_CalNo instead of a fixed six.
            For k_no = 0 To EPG_CalNo - 1
                Mind_Great = (EPG_Value1(k_no, X_Hi) - EPG_Value1(k_no, X_Point)) / (WelbeRa.Pfg_X(X_Hi) - WelbeRa.Pfg_X(X_Point)) * (Loads_Alpha - WelbeRa.Pfg_X(X_Point)) + EPG_Value1(k_no, X_Point)
                If Not (k_no = EPG_CalNo - 1) Then
                    WelbeRa.Vl(k_no) = Mind_Great * Mod_Ela * Thick2 / (1 - WelbeRa.Po * WelbeRa.Po) / Short2 * WelbeRa.G_Tani_Str
                Else
                    WelbeRa.Vl(k_no) = Mind_Great * T_cm * 10
                End If
            Next k_no
            ' VL_Max(1) here is the largest of Vl(3), Vl(4) and Vl(5); Vl(1) and Vl(2) do not
            ' enter it. Only VL_Max 0 to 2 are raised to 0.
            WelbeRa.VL_Max(2) = WelbeRa.Vl(EPG_CalNo - 1)
            WelbeRa.VL_Max(0) = WelbeRa.Vl(0)
            WelbeRa.VL_Max(1) = WelbeRa.Vl(3)
            For Down_No = 4 To 5
                If WelbeRa.VL_Max(1) < WelbeRa.Vl(Down_No) Then WelbeRa.VL_Max(1) = WelbeRa.Vl(Down_No)
            Next Down_No
            For k_no = 0 To 2
                If WelbeRa.VL_Max(k_no) < 0 Then WelbeRa.VL_Max(k_no) = 0
            Next k_no
        Else
            ' The inverse branch covers only rows that match the input. Input_No 1 inverts rows 0
            ' to EPG_CalNo-2 against the stress target. Any other Input_No inverts only the last
            ' row, against In_Data/10/T_cm. VL_Max is not changed in this branch.
            If WelbeRa.Input_No = 1 Then
                If WelbeRa.Tani_Flag = 0 Then
                    In_Value = WelbeRa.In_Data * 100 / WelbeRa.G_Tani
                Else
                    In_Value = WelbeRa.In_Data
                End If
                Start_No = 0
                End_No = EPG_CalNo - 2
            Else
                In_Value = WelbeRa.In_Data / 10
                Start_No = EPG_CalNo - 1
                End_No = EPG_CalNo - 1
            End If
            For k_no = Start_No To End_No
                If WelbeRa.Input_No = 1 Then
                    Target_V = (1 - WelbeRa.Po * WelbeRa.Po) * In_Value * Short2 / Mod_Ela / Thick2
                Else
                    Target_V = In_Value / T_cm
                End If
                X_Value = -1
                For m_no = 0 To WelbeRa.Pfg_X_Max - 1
                    Value2_1 = EPG_Value1(k_no, m_no) - Target_V
                    Value2_2 = EPG_Value1(k_no, m_no + 1) - Target_V
                    If Value2_1 * Value2_2 <= 0 Then
                        Value2_1 = WelbeRa.Pfg_X(m_no + 1) - WelbeRa.Pfg_X(m_no)
                        Value2_2 = (Target_V - EPG_Value1(k_no, m_no)) / (EPG_Value1(k_no, m_no + 1) - EPG_Value1(k_no, m_no))
                        X_Value = Value2_1 * Value2_2 + WelbeRa.Pfg_X(m_no)
                        Exit For
                    End If
                Next m_no
                ' Same fallback as EPG_Clvalue: extrapolate from the last segment and set
                ' Cal_Err_Flag, unless the last curve value is 0, which leaves X at 0.
                If X_Value = -1 Then
                    X_Value = 0
                    m_no = WelbeRa.Pfg_X_Max - 1
                    If Not (EPG_Value1(k_no, m_no + 1) = 0) Then
                        Value2_1 = WelbeRa.Pfg_X(m_no + 1) - WelbeRa.Pfg_X(m_no)
                        Value2_2 = (Target_V - EPG_Value1(k_no, m_no)) / (EPG_Value1(k_no, m_no + 1) - EPG_Value1(k_no, m_no))
                        X_Value = Value2_1 * Value2_2 + WelbeRa.Pfg_X(m_no)
                        WelbeRa.Cal_Err_Flag = 1
                    End If
                End If
                WelbeRa.Vl(k_no) = X_Value * Mod_Ela * Thick4 / (12 * (1 - WelbeRa.Po * WelbeRa.Po) * Short4) * 10000 * WelbeRa.G_Tani
            Next k_no
        End If
    End Sub

End Module
