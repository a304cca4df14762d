''' <summary>
''' Computes the allowable pressure of a glass pane, and inversely the allowable facing area for a
''' given pressure, by reading and writing the shared state in WelbeRa. The pressure and area
''' routines first fill coefficient K_1 with Get_K1 or Get_K1_2 and K_2 with Get_K2, or Get_K2_TIG
''' for three layers. They then apply 300 * K1 * K2 * (t + t*t/4) divided by the area or the
''' pressure, keeping the smallest result across plies. K_1 and K_2 must be filled before that
''' formula runs, because it reads them straight from WelbeRa. The allowable-stress routines choose
''' SI or MKS tables by Tani_Flag, write a 2 x 2 block into WelbeRa.Per_Stress and scale it.
''' </summary>
Module KokujCal

    '-----------------------------Kyoyou_Atsumi_P--------------------------------
    '   Module      : Kyoyou_Atsumi_P
    '
    '   Function    : 板ガラスの許容圧力を求める
    '
    '                                   Date    : Jan.10.1996
    '---------------------------------------------------------------------------
    Dim i As Short = WelbeRa.Kaidaka_No
    ''' <summary>
    ''' Together with i above, these module-level values are evaluated once, when the module is
    ''' first initialised, and are not refreshed by later calls. Mitsuke_A reads its own i and k.
    ''' </summary>
    Dim j As Integer = WelbeRa.kaisuu_No
    Dim k As Integer = WelbeRa.K_Shurui(WelbeRa.Kaidaka_No)

    ''' <summary>
    ''' Returns the allowable pressure of the selected pane as the smallest value over its plies,
    ''' using 300 * K1 * K2 * (t + t*t/4) / Mituke_A. Fills K_1 and K_2 in WelbeRa as a side effect.
    ''' </summary>
    Public Function Kyoyo_P() As Single
        ' These locals shadow the module-level i, j and k, so the current Kaidaka_No and K_Shurui
        ' are read afresh on every call.
        Dim i As Short = WelbeRa.Kaidaka_No
        Dim j As Integer = WelbeRa.kaisuu_No
        Dim k As Integer = WelbeRa.K_Shurui(WelbeRa.Kaidaka_No)

        ' A pane with fewer than two glasses takes K1 per ply from Get_K1. Two or more go through
        ' Get_K1_2, which merges plies joined by gap code 1 or 3 into one K_1 slot.
        If WelbeRa.Num_glass(i, k) < 2 Then
            Get_K1()
        Else
            Get_K1_2()
        End If
        ' Get_K2 writes K_2 for the current G_kousei_No. The formulas below read K_1 and K_2 from
        ' WelbeRa, so both fills must come first.
        Get_K2()

        Dim max_p As Single
        Dim t1d As Single
        Dim thickness As Single
        Dim t2d As Single
        Dim t3d As Single
        Dim t2d_1 As Single
        Dim tla As Single
        Dim K1_2 As Single

        max_p = 0
        t1d = WelbeRa.G_SelNomThick(0)
        t2d = WelbeRa.G_SelNomThick(1)

        ' The working thicknesses come from G_Itaatsu, and they overwrite the G_SelNomThick values
        ' read just above.
        t1d = WelbeRa.G_Itaatsu(0)
        t2d = WelbeRa.G_Itaatsu(1)
        ' When Cal_No is 0 and the pane has a single glass with SpaciaFlag set, the second
        ' thickness is added to the first, so the one-ply formula uses the combined thickness.
        If WelbeRa.Cal_No = 0 And WelbeRa.Num_glass(i, k) = 1 Then
            '片板ガラス
            If WelbeRa.SpaciaFlag(i, k) = 1 Then
                t1d = t1d + t2d
            End If
        End If
        ' A nonzero TIG_Flag2 sends the calculation to the three-layer branch below, and
        ' G_kousei_No is then ignored.
        If WelbeRa.TIG_Flag2 = 0 Then
            Select Case WelbeRa.G_kousei_No
                Case 0
                    ' Single ply. Example with K1 = 1, K2 = 1, t = 6 and Mituke_A = 2: 300 * 1 * 1
                    ' * (6 + 36/4) / 2 = 300 * 15 / 2 = 2250. Mituke_A is a WelbeRa field,
                    ' distinct from the function Mitsuke_A below; a zero there makes Single
                    ' division give infinity rather than an error.
                    max_p = 300 * WelbeRa.K_1(0) * WelbeRa.K_2(0) * (t1d + t1d * t1d / 4) / WelbeRa.Mituke_A
                Case 1
                    ' Case 1 treats both plies as one plate of thickness t1 + t2 and starts from
                    ' the smaller of the two K1 values.
                    If WelbeRa.K_1(0) < WelbeRa.K_1(1) Then
                        tla = WelbeRa.K_1(0)
                    Else
                        tla = WelbeRa.K_1(1)
                    End If
                    thickness = t1d + t2d

                    ' Example: plies of 5 and 5 give thickness 10, so Get_FL_K1 returns 0.9.
                    K1_2 = Get_FL_K1(thickness)
                    ' If either ply has code 0 or Awa_No, the K1 for the combined thickness may
                    ' lower tla further, so tla ends as the minimum of all applicable
                    ' coefficients.
                    If WelbeRa.G_No(0) = 0 Or WelbeRa.G_No(1) = 0 Or WelbeRa.G_No(0) = WelbeRa.Awa_No Or WelbeRa.G_No(1) = WelbeRa.Awa_No Then
                        If K1_2 < tla Then
                            tla = K1_2
                        End If
                    End If
                    max_p = 300 * tla * WelbeRa.K_2(0) * (thickness + thickness * thickness / 4) / WelbeRa.Mituke_A
                ' Case 2 rates each laminate ply alone on its Awase_Ita thickness, with its own K1
                ' and K2, and the weaker ply sets the result.
                Case 2
                    t1d = WelbeRa.Awase_Ita(0)
                    t2d = WelbeRa.Awase_Ita(1)
                    Dim t1d_mp As Single = 300 * WelbeRa.K_1(0) * WelbeRa.K_2(0) * (t1d + t1d * t1d / 4) / WelbeRa.Mituke_A
                    Dim t2d_mp As Single = 300 * WelbeRa.K_1(1) * WelbeRa.K_2(1) * (t2d + t2d * t2d / 4) / WelbeRa.Mituke_A
                    If t1d_mp < t2d_mp Then
                        max_p = t1d_mp
                    Else
                        max_p = t2d_mp
                    End If
            End Select

        Else    '現在三層TIG

            ' The three-layer branch uses the three Awase_Ita thicknesses, not G_Itaatsu.
            t1d = WelbeRa.Awase_Ita(0)
            t2d = WelbeRa.Awase_Ita(1)
            t3d = WelbeRa.Awase_Ita(2)

            ' This call overwrites the K_2 values that Get_K2 wrote above, so the per-ply shares
            ' it computes are the ones used below.
            Get_K2_TIG(t1d, t2d, t3d)

            Dim t1d_mp As Single = 300 * WelbeRa.K_1(0) * WelbeRa.K_2(0) * (t1d + t1d * t1d / 4) / WelbeRa.Mituke_A
            Dim t2d_mp As Single = 300 * WelbeRa.K_1(1) * WelbeRa.K_2(1) * (t2d + t2d * t2d / 4) / WelbeRa.Mituke_A
            Dim t3d_mp As Single = 300 * WelbeRa.K_1(2) * WelbeRa.K_2(2) * (t3d + t3d * t3d / 4) / WelbeRa.Mituke_A
            ' The minimum over the three per-ply pressures becomes the result.
            max_p = t1d_mp
            If t2d_mp < max_p Then
                max_p = t2d_mp
            End If
            If t3d_mp < max_p Then
                max_p = t3d_mp
            End If
        End If
        Return (max_p)

    End Function
    '--------------------End of Kyoyou_Atsumi_P-------------------------------

    '       --------------------------Get_K2_TIG----------------------------
    'This Module is used to get K2
    'Date    : Sep.21.1994      
    '       ------------------------------------------
    Public Sub Get_K2_TIG(ByVal t1d As Single, ByVal t2d As Single, ByVal t3d As Single)
        ' Each K_2 is S_of_TIG times the sum of the three cubed thicknesses divided by that ply's
        ' own cube. Example: plies of 5, 5 and 5 give 375 / 125 = 3, so every K_2 is 3 * S_of_TIG.
        ' A thinner ply gets a larger K_2. A zero thickness divides by zero, which in Single gives
        ' infinity.
        Dim t1dd As Single
        Dim t2dd As Single
        Dim t3dd As Single
        t1dd = t1d * t1d * t1d
        t2dd = t2d * t2d * t2d
        t3dd = t3d * t3d * t3d

        ' S_of_TIG has to be refreshed before the three assignments below read it.
        Call Three_layer_glass.Get_S_of_TIG()

        WelbeRa.K_2(0) = WelbeRa.S_of_TIG * (t1dd + t2dd + t3dd) / t1dd
        WelbeRa.K_2(1) = WelbeRa.S_of_TIG * (t1dd + t2dd + t3dd) / t2dd
        WelbeRa.K_2(2) = WelbeRa.S_of_TIG * (t1dd + t2dd + t3dd) / t3dd

    End Sub

    ' Source No: IPS_SRC_SG_T_AUTOG_A
    '-----------------------------Kyoyou_Atsumi_T_P------------------------------
    'Module     : Kyoyou_Atsumi_T_P
    '
    'Function   : 余盛り部を除いた板ガラスの許容圧力を求める
    '       用途 : HP部の検討などで使用
    '                               Date    : sep.27.1995
    '----------------------------------------------------------------------------
    Public Function T_Kyoyo_P(ByRef Flag As Short) As Single
        ' Follows Kyoyo_P for one or two plies, but adds the GiJyu adjustments to each result. It
        ' always fills K1 with Get_K1 and has no three-layer branch.
        Dim max_p As Single
        Dim t1d As Single
        Dim thickness As Single
        Dim t2d As Single
        Dim t3d As Single
        Dim t2d_1 As Single
        Dim tla As Single
        Dim K1_2 As Single

        Dim Aji As Single
        Dim Aji1 As Single
        Dim Aji2 As Single
        ' Get_K1 is used whatever the glass count, so ply pairs are never merged here as they are
        ' in Get_K1_2.
        Get_K1()
        Get_K2()

        max_p = 0
        t1d = WelbeRa.G_SelNomThick(0)
        t2d = WelbeRa.G_SelNomThick(1)
        t3d = WelbeRa.G_SelNomThick(2)

        t1d = WelbeRa.G_Itaatsu(0)
        t2d = WelbeRa.G_Itaatsu(1)

        ' The adjustments are taken from the G_Itaatsu thicknesses, even in case 2, where the
        ' pressures themselves use Awase_Ita.
        Aji1 = tkei_cal.GiJyu(t1d)
        Aji2 = tkei_cal.GiJyu(t2d)
        ' When Flag is zero or positive the adjustments are negated, so they are subtracted from
        ' the pressure. When Flag is negative they are added. Flag itself is not changed.
        If Flag >= 0 Then
            Aji1 = -Aji1
            Aji2 = -Aji2
        End If

        Select Case WelbeRa.G_kousei_No
            Case 0  '一般のため一層と仮定
                ' Only the first ply's adjustment applies to a single pane.
                max_p = 300 * WelbeRa.K_1(0) * WelbeRa.K_2(0) * (t1d + t1d * t1d / 4) / WelbeRa.Mituke_A + Aji1
            Case 1
                thickness = t1d + t2d
                K1_2 = Get_FL_K1(thickness)
                If WelbeRa.K_1(0) < WelbeRa.K_1(1) Then
                    tla = WelbeRa.K_1(0)
                Else
                    tla = WelbeRa.K_1(1)
                End If
                If WelbeRa.G_No(0) = 0 Or WelbeRa.G_No(1) = 0 Or WelbeRa.G_No(0) = WelbeRa.Awa_No Or WelbeRa.G_No(1) = WelbeRa.Awa_No Then
                    If K1_2 < tla Then
                        tla = K1_2
                    End If
                End If
                ' The combined-plate pressure receives both plies' adjustments.
                max_p = 300 * tla * WelbeRa.K_2(0) * (thickness + thickness * thickness / 4) / WelbeRa.Mituke_A + Aji1 + Aji2
            Case 2
                t1d = WelbeRa.Awase_Ita(0)
                t2d = WelbeRa.Awase_Ita(1)
                ' Each laminate ply gets only its own adjustment before the smaller result is
                ' taken.
                Dim t1d_mp As Single = 300 * WelbeRa.K_1(0) * WelbeRa.K_2(0) * (t1d + t1d * t1d / 4) / WelbeRa.Mituke_A + Aji1
                Dim t2d_mp As Single = 300 * WelbeRa.K_1(1) * WelbeRa.K_2(1) * (t2d + t2d * t2d / 4) / WelbeRa.Mituke_A + Aji2
                If t1d_mp < t2d_mp Then
                    max_p = t1d_mp
                Else
                    max_p = t2d_mp
                End If
        End Select

        Return (max_p)
    End Function
    '---------------------------------------------------------------------------

    '*******************************************************************************
    '   Module      :   Mitsuke_A
    '
    '   Function    :   許容見付面積を求める
    '   Date        :   May.8.1996
    '*******************************************************************************
    Public Function Mitsuke_A(ByRef In_P As Single) As Single

        ' A zero pressure returns 0 at once, before any coefficients are filled and before In_P is
        ' used as a divisor.
        Mitsuke_A = 0
        If In_P = 0 Then
            Exit Function
        End If

        ' i and k are re-read from WelbeRa on each call.
        Dim i As Short = WelbeRa.Kaidaka_No
        Dim k As Integer = WelbeRa.K_Shurui(WelbeRa.Kaidaka_No)
        ' K1 and K2 are filled exactly as in Kyoyo_P, so the coefficients always match the pane
        ' currently selected in WelbeRa.
        If WelbeRa.Num_glass(i, k) < 2 Then
            Get_K1()
        Else
            Get_K1_2()
        End If
        Get_K2()

        Dim t1d As Single
        Dim t2d As Single
        Dim max_p As Single
        Dim thickness As Single
        Dim t2d_1 As Single
        Dim tla As Single
        Dim K1_2 As Single

        t1d = WelbeRa.G_Itaatsu(0)
        t2d = WelbeRa.G_Itaatsu(1)

        Select Case WelbeRa.G_kousei_No
            Case 0  '一般のため一層と仮定
                ' This is the pressure formula solved for area. Example with K1 = 1, K2 = 1, t = 6
                ' and In_P = 2250: 300 * 15 / 2250 = 2, which reverses the Kyoyo_P example. Unlike
                ' Kyoyo_P, there is no SpaciaFlag thickness merge and no three-layer branch.
                max_p = 300 * WelbeRa.K_1(0) * WelbeRa.K_2(0) * (t1d + t1d * t1d / 4) / In_P
            Case 1
                thickness = t1d + t2d
                K1_2 = Get_FL_K1(thickness)
                If WelbeRa.K_1(0) < WelbeRa.K_1(1) Then
                    tla = WelbeRa.K_1(0)
                Else
                    tla = WelbeRa.K_1(1)
                End If
                ' The combined-thickness K1 can lower tla only when a ply has code 0 or Awa_No,
                ' the same rule Kyoyo_P follows.
                If WelbeRa.G_No(0) = 0 Or WelbeRa.G_No(1) = 0 Or WelbeRa.G_No(0) = WelbeRa.Awa_No Or WelbeRa.G_No(1) = WelbeRa.Awa_No Then
                    If K1_2 < tla Then
                        tla = K1_2
                    End If
                End If
                max_p = 300 * tla * WelbeRa.K_2(0) * (thickness + thickness * thickness / 4) / In_P
            Case 2
                t1d = WelbeRa.Awase_Ita(0)
                t2d = WelbeRa.Awase_Ita(1)
                Dim t1d_mp As Single = 300 * WelbeRa.K_1(0) * WelbeRa.K_2(0) * (t1d + t1d * t1d / 4) / In_P
                Dim t2d_mp As Single = 300 * WelbeRa.K_1(1) * WelbeRa.K_2(1) * (t2d + t2d * t2d / 4) / In_P
                ' The smaller area, from the weaker ply, is returned.
                If t1d_mp < t2d_mp Then
                    max_p = t1d_mp
                Else
                    max_p = t2d_mp
                End If
        End Select

        Mitsuke_A = max_p
    End Function
    '-----------------------------End of Mitsuke_A-----------------------------------
    Dim nb As Integer
    '*******************************************************************************
    '   Module      :   Get_K1
    '   Function    :   係数K1を求める
    '   Date        :   Jan.10.1996
    '*******************************************************************************
    Public Sub Get_K1()
        Dim i As Short
        Dim Kai_No As Short = WelbeRa.Kaidaka_No
        Dim K_NO As Integer = WelbeRa.K_Shurui(WelbeRa.Kaidaka_No)
        ' This local nb shadows the module-level nb, so Get_K1 leaves the counter that Get_K1_2
        ' uses unchanged.
        Dim nb As Short

        nb = 1
        ' A single pane (G_kousei_No 0) fills only K_1(0). Any other G_kousei_No fills K_1(0) and
        ' K_1(1).
        If WelbeRa.G_kousei_No = 0 Then
            nb = 0
        End If
        For i = 0 To nb
            ' Code 0 takes K1 from the thickness bands of Get_FL_K1. The other listed codes take
            ' fixed values. Codes 14 and 15 match empty cases, so K_1(i) keeps its earlier value,
            ' and only code 21 reaches the Spacia_ami_Flag test. An unlisted code also leaves
            ' K_1(i) unchanged.
            Select Case WelbeRa.G_No(i)
                Case 0
                    WelbeRa.K_1(i) = Get_FL_K1(WelbeRa.G_Itaatsu(i))
                Case 1
                    WelbeRa.K_1(i) = 2
                Case 2
                    WelbeRa.K_1(i) = 3.5
                Case 3
                    WelbeRa.K_1(i) = 0.8
                Case 4
                    WelbeRa.K_1(i) = 0.6
                Case 5
                    WelbeRa.K_1(i) = 0.6
                Case 6
                    WelbeRa.K_1(i) = 2
                Case 7
                    WelbeRa.K_1(i) = 1.7
                Case 8
                    WelbeRa.K_1(i) = 2
                Case 9
                    WelbeRa.K_1(i) = 2
                Case 10
                    WelbeRa.K_1(i) = 0.4
                Case 11
                    WelbeRa.K_1(i) = 0.4
                Case 12
                    WelbeRa.K_1(i) = 3.5
                Case 13
                    WelbeRa.K_1(i) = 3.5
                Case 14
                Case 15
                Case 21

                    If WelbeRa.Spacia_ami_Flag(Kai_No, K_NO) = 1 Then
                        WelbeRa.K_1(i) = 0.7
                    Else
                        '添削に入れているぶん
                        WelbeRa.K_1(i) = 0.8
                    End If
            End Select
        Next i

    End Sub
    '-----------------------End of Get_K1------------------------------
    Public Sub Get_K1_2()
        Dim i As Single
        Dim Kai_No As Short = WelbeRa.Kaidaka_No
        Dim K_NO As Integer = WelbeRa.K_Shurui(WelbeRa.Kaidaka_No)


        ' K_1CODE holds one raw K1 per glass, indices 0 to 5. The loop below runs from 0 to
        ' Num_glass inclusive, so Num_glass is expected to stay within 5.
        Dim K_1CODE(5) As Single
        Dim j As Single

        ' First pass: each glass gets its own K1 from G_No, using the same code table as Get_K1
        ' but with thickness taken from K_G_Thick.
        For j = 0 To WelbeRa.Num_glass(Kai_No, K_NO)
            Select Case WelbeRa.G_No(j)
                Case 0
                    K_1CODE(j) = Get_FL_K1(WelbeRa.K_G_Thick(Kai_No, K_NO, j))
                Case 1
                    K_1CODE(j) = 2
                Case 2
                    K_1CODE(j) = 3.5
                Case 3
                    K_1CODE(j) = 0.8
                Case 4
                    K_1CODE(j) = 0.6
                Case 5
                    K_1CODE(j) = 0.6
                Case 6
                    K_1CODE(j) = 2
                Case 7
                    K_1CODE(j) = 1.7
                Case 8
                    K_1CODE(j) = 2
                Case 9
                    K_1CODE(j) = 2
                Case 10
                    K_1CODE(j) = 0.4
                Case 11
                    K_1CODE(j) = 0.4
                Case 12
                    K_1CODE(j) = 3.5
                Case 13
                    K_1CODE(j) = 3.5
                Case 14
                Case 15
                Case 21
                    If WelbeRa.Spacia_ami_Flag(Kai_No, K_NO) = 1 Then
                        K_1CODE(j) = 0.7
                    Else
                        K_1CODE(j) = 0.8
                    End If
            End Select
        Next j
        ' Second pass: nb is the module-level counter of K_1 slots filled. It is reset so slots
        ' are written from K_1(0) upward.
        nb = 0
        For i = 0 To WelbeRa.Num_glass(Kai_No, K_NO)
            ' Gap code 1 or 3 marks glass i as joined to glass i+1. A float ply in a joined pair
            ' is re-rated on the pair's combined thickness, and the pair then fills one slot with
            ' the smaller K1. Example: thicknesses 5 and 6 give Att 11, so a float ply gets 0.9,
            ' and K_1(0) = min of the pair.
            If WelbeRa.G_G_gap(Kai_No, K_NO, i) = 1 Or WelbeRa.G_G_gap(Kai_No, K_NO, i) = 3 Then
                Dim Att As Single
                If WelbeRa.G_No(i) = 0 Then
                    Att = WelbeRa.K_G_Thick(Kai_No, K_NO, i) + WelbeRa.K_G_Thick(Kai_No, K_NO, i + 1)
                    K_1CODE(i) = Get_FL_K1(Att)
                End If
                If WelbeRa.G_No(i + 1) = 0 Then
                    Att = WelbeRa.K_G_Thick(Kai_No, K_NO, i) + WelbeRa.K_G_Thick(Kai_No, K_NO, i + 1)
                    K_1CODE(i + 1) = Get_FL_K1(Att)
                End If
                WelbeRa.K_1(nb) = K_1CODE(i)
                If WelbeRa.K_1(nb) > K_1CODE(i + 1) Then
                    WelbeRa.K_1(nb) = K_1CODE(i + 1)
                End If
                nb = nb + 1
                ' Advancing i inside the loop, on top of the loop's own step, skips glass i+1
                ' because the pair has already consumed it.
                i = i + 1
            Else
                ' An unjoined glass copies its K1 into the next slot unchanged.
                WelbeRa.K_1(nb) = K_1CODE(i)
                nb = nb + 1
            End If
        Next i

    End Sub
    '-----------------------------End of Get_K1_2---------------------------------
    Public Function Get_FL_K1(ByRef Atsusa As Single) As Single

        ' Bands are inclusive at their upper edge: 8 or less gives 1, above 8 up to 12 gives 0.9,
        ' above 12 up to 20 gives 0.8, and above 20 gives 0.75. Example: 10 gives 0.9 and 12 still
        ' gives 0.9. Atsusa is read only.
        Get_FL_K1 = 0
        If Atsusa <= 8 Then
            Get_FL_K1 = 1
        ElseIf Atsusa <= 12 Then
            Get_FL_K1 = 0.9
        ElseIf Atsusa <= 20 Then
            Get_FL_K1 = 0.8
        Else
            Get_FL_K1 = 0.75
        End If
    End Function
    '-----------------------------End of Get_FL_K1--------------------------------

    '*******************************************************************************
    '   Module      :   Get_K2
    '   Function    :   係数K2を求める
    '   Date        :   Feb.24.1994
    '*******************************************************************************
    Public Sub Get_K2()
        Dim t1d As Single
        Dim t2d As Single
        Dim AA As Single
        ' A G_kousei_No other than 0, 1 or 2 leaves K_2 as it was.
        Select Case WelbeRa.G_kousei_No
            Case 0      '一枚
                WelbeRa.K_2(0) = 1
                ' A single pane whose code lies in the half-open range from Awa_No up to but not
                ' including Spa_No gets 0.75 instead of 1.
                If (WelbeRa.G_No(0) >= WelbeRa.Awa_No And WelbeRa.G_No(0) < WelbeRa.Spa_No) Then
                    WelbeRa.K_2(0) = 0.75
                End If
            Case 1      '特殊合わせ
                WelbeRa.K_2(0) = 0.75
            Case 2      '非対称合わせ
                t1d = WelbeRa.G_Itaatsu(0)
                t2d = WelbeRa.G_Itaatsu(1)
                ' The asymmetric case uses the Awase_Ita thicknesses, which replace the G_Itaatsu
                ' values just read.
                t1d = WelbeRa.Awase_Ita(0)
                t2d = WelbeRa.Awase_Ita(1)
                ' Each ratio is capped at 2 before being cubed. Example with t1 = 5 and t2 = 10:
                ' A1 = 2, so K_2(0) = 0.75 * (1 + 8) = 6.75. B1 = 0.5, so K_2(1) = 0.75 * 1.125 =
                ' 0.84375. The thinner ply gets the larger factor.
                Dim A1 As Single = t2d / t1d
                Dim B1 As Single
                If A1 > 2 Then
                    A1 = 2
                End If

                B1 = t1d / t2d
                If B1 > 2 Then
                    B1 = 2
                End If
                WelbeRa.K_2(0) = 0.75 * (1 + A1 * A1 * A1)
                WelbeRa.K_2(1) = 0.75 * (1 + B1 * B1 * B1)
        End Select
    End Sub
    '-----------------------------End of Get_K2----------------------------------
    Public Sub Get_Per_Stress(ByRef GNO As Short, ByRef ATSUMI As Single)
        ' Tani_Flag 0 selects the SI tables; any other value selects the MKS tables. Results land
        ' in the 2 x 2 WelbeRa.Per_Stress.
        If WelbeRa.Tani_Flag = 0 Then
            Get_Per_Stress_SI(GNO, ATSUMI)
        Else
            Get_Per_Stress_MKS(GNO, ATSUMI)
        End If

    End Sub
    ''' <summary>
    ''' Fills Per_Stress for glass code GNO and thickness ATSUMI from the SI tables. Code 0 defers
    ''' to the float thickness bands; the others use fixed values.
    ''' </summary>
    Public Sub Get_Per_Stress_SI(ByRef GNO As Short, ByRef ATSUMI As Single)
        Dim i, j As Short
        Select Case GNO
            ' GNO -1 clears the block, and the scaling loop below leaves the zeros at zero.
            Case -1
                WelbeRa.Per_Stress(0, 0) = 0
                WelbeRa.Per_Stress(0, 1) = 0
                WelbeRa.Per_Stress(1, 0) = 0
                WelbeRa.Per_Stress(1, 1) = 0
            Case 0 'FLOAT
                Get_FL_Per_Stress_SI(ATSUMI)
            Case 1  '一般
                WelbeRa.Per_Stress(0, 0) = 44.1
                WelbeRa.Per_Stress(0, 1) = 35.3
                WelbeRa.Per_Stress(1, 0) = 29.4
                WelbeRa.Per_Stress(1, 1) = 24.5
            Case 2  '熱線吸収
                WelbeRa.Per_Stress(0, 0) = 88.3
                WelbeRa.Per_Stress(0, 1) = 79.4
                WelbeRa.Per_Stress(1, 0) = 73.5
                WelbeRa.Per_Stress(1, 1) = 68.6
            Case 3  '型板
                WelbeRa.Per_Stress(0, 0) = 19.6
                WelbeRa.Per_Stress(0, 1) = 9.8
                WelbeRa.Per_Stress(1, 0) = 7.8
                WelbeRa.Per_Stress(1, 1) = 3.9
            Case 4  'H-T
                WelbeRa.Per_Stress(0, 0) = 14.7
                WelbeRa.Per_Stress(0, 1) = 9.8
                WelbeRa.Per_Stress(1, 0) = 5.9
                WelbeRa.Per_Stress(1, 1) = 3.9
            Case 5  'WNTG,L-T
                WelbeRa.Per_Stress(0, 0) = 14.7
                WelbeRa.Per_Stress(0, 1) = 14.7
                WelbeRa.Per_Stress(1, 0) = 5.9
                WelbeRa.Per_Stress(1, 1) = 5.9
            Case 6
                WelbeRa.Per_Stress(0, 0) = 44.1
                WelbeRa.Per_Stress(0, 1) = 35.3
                WelbeRa.Per_Stress(1, 0) = 29.4
                WelbeRa.Per_Stress(1, 1) = 24.5
            Case 7
                WelbeRa.Per_Stress(0, 0) = 37.6
                WelbeRa.Per_Stress(0, 1) = 33.7
                WelbeRa.Per_Stress(1, 0) = 22.9
                WelbeRa.Per_Stress(1, 1) = 22.9
            Case 8
                WelbeRa.Per_Stress(0, 0) = 44.1
                WelbeRa.Per_Stress(0, 1) = 35.3
                WelbeRa.Per_Stress(1, 0) = 29.4
                WelbeRa.Per_Stress(1, 1) = 24.5
            Case 9
                WelbeRa.Per_Stress(0, 0) = 44.1
                WelbeRa.Per_Stress(0, 1) = 35.3
                WelbeRa.Per_Stress(1, 0) = 29.4
                WelbeRa.Per_Stress(1, 1) = 24.5
            Case 10
                WelbeRa.Per_Stress(0, 0) = 9.8
                WelbeRa.Per_Stress(0, 1) = 9.8
                WelbeRa.Per_Stress(1, 0) = 3.9
                WelbeRa.Per_Stress(1, 1) = 3.9
            Case 11
                WelbeRa.Per_Stress(0, 0) = 9.8
                WelbeRa.Per_Stress(0, 1) = 9.8
                WelbeRa.Per_Stress(1, 0) = 3.9
                WelbeRa.Per_Stress(1, 1) = 3.9
            Case 12
                WelbeRa.Per_Stress(0, 0) = 88.3
                WelbeRa.Per_Stress(0, 1) = 79.4
                WelbeRa.Per_Stress(1, 0) = 73.5
                WelbeRa.Per_Stress(1, 1) = 68.6
            Case 13
                WelbeRa.Per_Stress(0, 0) = 88.3
                WelbeRa.Per_Stress(0, 1) = 79.4
                WelbeRa.Per_Stress(1, 0) = 73.5
                WelbeRa.Per_Stress(1, 1) = 68.6
            Case 14
                '強化
                WelbeRa.Per_Stress(0, 0) = 90.2
                WelbeRa.Per_Stress(0, 1) = 90.2
                WelbeRa.Per_Stress(1, 0) = 73.5
                WelbeRa.Per_Stress(1, 1) = 68.6
            Case 15
                WelbeRa.Per_Stress(0, 0) = 88.3
                WelbeRa.Per_Stress(0, 1) = 79.4
                WelbeRa.Per_Stress(1, 0) = 73.5
                WelbeRa.Per_Stress(1, 1) = 68.6
            Case 21  '周辺
                ' This is an exact equality test, so only a thickness that is exactly the Single
                ' 9.8 selects the first row. Every other thickness takes the second.
                If ATSUMI = 9.8F Then
                    WelbeRa.Per_Stress(0, 0) = 17.7
                    WelbeRa.Per_Stress(0, 1) = 9.8
                    WelbeRa.Per_Stress(1, 0) = 7.4
                    WelbeRa.Per_Stress(1, 1) = 3.9
                Else
                    WelbeRa.Per_Stress(0, 0) = 19.6
                    WelbeRa.Per_Stress(0, 1) = 17.7
                    WelbeRa.Per_Stress(1, 0) = 7.8
                    WelbeRa.Per_Stress(1, 1) = 6.9
                End If
        End Select

        ' The scaling loop runs after every branch, including any GNO that no case matches, so in
        ' that case it multiplies whatever Per_Stress already held. Example: 44.1 becomes
        ' 44,100,000.
        For i = 0 To 1
            For j = 0 To 1
                WelbeRa.Per_Stress(i, j) = WelbeRa.Per_Stress(i, j) * 1000000
            Next
        Next
    End Sub

    ''' <summary>
    ''' Picks the float stress block from the first threshold in FL_Kyoyou_Atsumi that Atsusa does
    ''' not exceed, testing indices 0, 1 and 2 in order. Only entries (0,0) and (1,0) vary across
    ''' the bands. The values are not scaled here; Get_Per_Stress_SI scales them after this returns,
    ''' so a direct call gives raw table values.
    ''' </summary>
    Public Sub Get_FL_Per_Stress_SI(ByRef Atsusa As Single)

        WelbeRa.Per_Stress(0, 0) = 24.5
        WelbeRa.Per_Stress(0, 1) = 17.7
        WelbeRa.Per_Stress(1, 0) = 9.8
        WelbeRa.Per_Stress(1, 1) = 6.9
        If Atsusa <= WelbeRa.FL_Kyoyou_Atsumi(0) Then
            WelbeRa.Per_Stress(0, 0) = 24.5
            WelbeRa.Per_Stress(0, 1) = 17.7
            WelbeRa.Per_Stress(1, 0) = 9.8
            WelbeRa.Per_Stress(1, 1) = 6.9
        ElseIf Atsusa <= WelbeRa.FL_Kyoyou_Atsumi(1) Then
            WelbeRa.Per_Stress(0, 0) = 22.1
            WelbeRa.Per_Stress(0, 1) = 17.7
            WelbeRa.Per_Stress(1, 0) = 8.8
            WelbeRa.Per_Stress(1, 1) = 6.9
        ElseIf Atsusa <= WelbeRa.FL_Kyoyou_Atsumi(2) Then
            WelbeRa.Per_Stress(0, 0) = 19.6
            WelbeRa.Per_Stress(0, 1) = 17.7
            WelbeRa.Per_Stress(1, 0) = 7.8
            WelbeRa.Per_Stress(1, 1) = 6.9
        Else
            WelbeRa.Per_Stress(0, 0) = 18.6
            WelbeRa.Per_Stress(0, 1) = 17.7
            WelbeRa.Per_Stress(1, 0) = 7.4
            WelbeRa.Per_Stress(1, 1) = 6.9

        End If
    End Sub

    ''' <summary>
    ''' The MKS table has no -1 case but adds codes 16 to 23. Codes 14 and 18 reuse the float
    ''' thickness bands, and code 17 switches rows at the FL_Kyoyou_Atsumi(2) threshold.
    ''' </summary>
    Public Sub Get_Per_Stress_MKS(ByRef GNO As Short, ByRef ATSUMI As Single)
        Select Case GNO
            Case 0 'FLOAT
                Get_FL_Per_Stress_MKS(ATSUMI)
            Case 1  '一般
                WelbeRa.Per_Stress(0, 0) = 450
                WelbeRa.Per_Stress(0, 1) = 360
                WelbeRa.Per_Stress(1, 0) = 300
                WelbeRa.Per_Stress(1, 1) = 250
            Case 2  '熱線吸収
                WelbeRa.Per_Stress(0, 0) = 900
                WelbeRa.Per_Stress(0, 1) = 810
                WelbeRa.Per_Stress(1, 0) = 750
                WelbeRa.Per_Stress(1, 1) = 700
            Case 3  '型板
                WelbeRa.Per_Stress(0, 0) = 200
                WelbeRa.Per_Stress(0, 1) = 100
                WelbeRa.Per_Stress(1, 0) = 80
                WelbeRa.Per_Stress(1, 1) = 40
            Case 4  'H-T
                WelbeRa.Per_Stress(0, 0) = 150
                WelbeRa.Per_Stress(0, 1) = 100
                WelbeRa.Per_Stress(1, 0) = 60
                WelbeRa.Per_Stress(1, 1) = 40
            Case 5  'WNTG,L-T
                WelbeRa.Per_Stress(0, 0) = 150
                WelbeRa.Per_Stress(0, 1) = 150
                WelbeRa.Per_Stress(1, 0) = 60
                WelbeRa.Per_Stress(1, 1) = 60
            Case 6
                WelbeRa.Per_Stress(0, 0) = 450
                WelbeRa.Per_Stress(0, 1) = 360
                WelbeRa.Per_Stress(1, 0) = 300
                WelbeRa.Per_Stress(1, 1) = 250
            Case 7
                WelbeRa.Per_Stress(0, 0) = 383
                WelbeRa.Per_Stress(0, 1) = 344
                WelbeRa.Per_Stress(1, 0) = 234
                WelbeRa.Per_Stress(1, 1) = 234
            Case 8
                WelbeRa.Per_Stress(0, 0) = 450
                WelbeRa.Per_Stress(0, 1) = 360
                WelbeRa.Per_Stress(1, 0) = 300
                WelbeRa.Per_Stress(1, 1) = 250
            Case 9
                WelbeRa.Per_Stress(0, 0) = 450
                WelbeRa.Per_Stress(0, 1) = 360
                WelbeRa.Per_Stress(1, 0) = 300
                WelbeRa.Per_Stress(1, 1) = 250
            Case 10
                WelbeRa.Per_Stress(0, 0) = 100
                WelbeRa.Per_Stress(0, 1) = 100
                WelbeRa.Per_Stress(1, 0) = 40
                WelbeRa.Per_Stress(1, 1) = 40
            Case 11
                WelbeRa.Per_Stress(0, 0) = 100
                WelbeRa.Per_Stress(0, 1) = 100
                WelbeRa.Per_Stress(1, 0) = 40
                WelbeRa.Per_Stress(1, 1) = 40
            Case 12
                WelbeRa.Per_Stress(0, 0) = 900
                WelbeRa.Per_Stress(0, 1) = 810
                WelbeRa.Per_Stress(1, 0) = 750
                WelbeRa.Per_Stress(1, 1) = 700
            Case 13
                WelbeRa.Per_Stress(0, 0) = 900
                WelbeRa.Per_Stress(0, 1) = 810
                WelbeRa.Per_Stress(1, 0) = 750
                WelbeRa.Per_Stress(1, 1) = 700
            Case 14
                Get_FL_Per_Stress_MKS(ATSUMI)
            Case 15
                WelbeRa.Per_Stress(0, 0) = 150
                WelbeRa.Per_Stress(0, 1) = 150
                WelbeRa.Per_Stress(1, 0) = 60
                WelbeRa.Per_Stress(1, 1) = 60
            Case 16
                WelbeRa.Per_Stress(0, 0) = 150
                WelbeRa.Per_Stress(0, 1) = 100
                WelbeRa.Per_Stress(1, 0) = 60
                WelbeRa.Per_Stress(1, 1) = 40
            Case 17
                If ATSUMI <= WelbeRa.FL_Kyoyou_Atsumi(2) Then
                    WelbeRa.Per_Stress(0, 0) = 200
                    WelbeRa.Per_Stress(0, 1) = 100
                    WelbeRa.Per_Stress(1, 0) = 80
                    WelbeRa.Per_Stress(1, 1) = 40
                Else
                    WelbeRa.Per_Stress(0, 0) = 190
                    WelbeRa.Per_Stress(0, 1) = 100
                    WelbeRa.Per_Stress(1, 0) = 75
                    WelbeRa.Per_Stress(1, 1) = 40
                End If
            Case 18
                Get_FL_Per_Stress_MKS(ATSUMI)
            Case 19
                WelbeRa.Per_Stress(0, 0) = 450
                WelbeRa.Per_Stress(0, 1) = 360
                WelbeRa.Per_Stress(1, 0) = 300
                WelbeRa.Per_Stress(1, 1) = 250
            Case 20
                WelbeRa.Per_Stress(0, 0) = 900
                WelbeRa.Per_Stress(0, 1) = 810
                WelbeRa.Per_Stress(1, 0) = 750
                WelbeRa.Per_Stress(1, 1) = 700
            Case 21
                If ATSUMI = 9.8 Then
                    WelbeRa.Per_Stress(0, 0) = 180
                    WelbeRa.Per_Stress(0, 1) = 100
                    WelbeRa.Per_Stress(1, 0) = 75
                    WelbeRa.Per_Stress(1, 1) = 40
                Else
                    WelbeRa.Per_Stress(0, 0) = 200
                    WelbeRa.Per_Stress(0, 1) = 180
                    WelbeRa.Per_Stress(1, 0) = 80
                    WelbeRa.Per_Stress(1, 1) = 70
                End If
            Case 22
                WelbeRa.Per_Stress(0, 0) = 920
                WelbeRa.Per_Stress(0, 1) = 920
                WelbeRa.Per_Stress(1, 0) = 750
                WelbeRa.Per_Stress(1, 1) = 700
            Case 23
                WelbeRa.Per_Stress(0, 0) = 900
                WelbeRa.Per_Stress(0, 1) = 810
                WelbeRa.Per_Stress(1, 0) = 750
                WelbeRa.Per_Stress(1, 1) = 700
        End Select

        ' Every branch, and any unmatched GNO, is multiplied by G_Tani_Str. That factor must
        ' already be set when this runs.
        Dim i, j As Short

        For i = 0 To 1
            For j = 0 To 1
                WelbeRa.Per_Stress(i, j) = WelbeRa.Per_Stress(i, j) * WelbeRa.G_Tani_Str
            Next
        Next
    End Sub
    ''' <summary>
    ''' This is the same band search as the SI version, over the MKS table values, and it leaves
    ''' them unscaled for Get_Per_Stress_MKS to multiply.
    ''' </summary>
    Public Sub Get_FL_Per_Stress_MKS(ByRef Atsusa As Single)

        WelbeRa.Per_Stress(0, 0) = 250
        WelbeRa.Per_Stress(0, 1) = 180
        WelbeRa.Per_Stress(1, 0) = 100
        WelbeRa.Per_Stress(1, 1) = 70
        If Atsusa <= WelbeRa.FL_Kyoyou_Atsumi(0) Then
            WelbeRa.Per_Stress(0, 0) = 250
            WelbeRa.Per_Stress(0, 1) = 180
            WelbeRa.Per_Stress(1, 0) = 100
            WelbeRa.Per_Stress(1, 1) = 70
        ElseIf Atsusa <= WelbeRa.FL_Kyoyou_Atsumi(1) Then
            WelbeRa.Per_Stress(0, 0) = 225
            WelbeRa.Per_Stress(0, 1) = 180
            WelbeRa.Per_Stress(1, 0) = 90
            WelbeRa.Per_Stress(1, 1) = 70
        ElseIf Atsusa <= WelbeRa.FL_Kyoyou_Atsumi(2) Then
            WelbeRa.Per_Stress(0, 0) = 200
            WelbeRa.Per_Stress(0, 1) = 180
            WelbeRa.Per_Stress(1, 0) = 80
            WelbeRa.Per_Stress(1, 1) = 70
        Else
            WelbeRa.Per_Stress(0, 0) = 190
            WelbeRa.Per_Stress(0, 1) = 180
            WelbeRa.Per_Stress(1, 0) = 75
            WelbeRa.Per_Stress(1, 1) = 70
        End If
    End Sub
    Public Sub Get_Plan_Per_Stress()
        ' The literals are passed to ByRef parameters, which VB allows for constants. This fills
        ' Per_Stress with code 2 at thickness 1, already scaled, and its row 0 is copied into
        ' P_S_sd(1, 0, *).
        Get_Per_Stress(2, 1)
        WelbeRa.P_S_sd(1, 0, 0) = WelbeRa.Per_Stress(0, 0)
        WelbeRa.P_S_sd(1, 0, 1) = WelbeRa.Per_Stress(0, 1)

        ' Entries (0,0) and (1,0) are then overridden. In SI, 90,200,000 and 68,600,000 are the
        ' code 14 values 90.2 and 68.6 times the same one-million scale. In MKS they are the code
        ' 22 values 920 and 700 times G_Tani_Str.
        If WelbeRa.Tani_Flag = 0 Then
            WelbeRa.Per_Stress(0, 0) = 90200000.0F
            WelbeRa.Per_Stress(1, 0) = 68600000.0F
        Else
            WelbeRa.Per_Stress(0, 0) = 920 * WelbeRa.G_Tani_Str
            WelbeRa.Per_Stress(1, 0) = 700 * WelbeRa.G_Tani_Str
        End If
        ' Both P_S_sd(0, 0, *) slots receive the overridden (0,0) value. Per_Stress is left
        ' holding the overrides in (0,0) and (1,0) and the code-2 values in (0,1) and (1,1).
        WelbeRa.P_S_sd(0, 0, 0) = WelbeRa.Per_Stress(0, 0)
        WelbeRa.P_S_sd(0, 0, 1) = WelbeRa.Per_Stress(0, 0)
    End Sub
End Module
