Partial Public Class set_glass_spec
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the dialog choices into the WelbeRa arrays at i = Kaidaka_No and j = K_Shurui(i). The
    ''' dialog closes only when every check passes.
    ''' </summary>
    Private Sub SetGlassOKButton_Click(sender As Object, e As EventArgs) Handles SetGlassOKButton.Click
        Dim i As Integer
        Dim j As Integer
        Dim kk As Integer
        Dim h As Single
        Dim b_min As Single
        Dim b_max As Single

        ' i is read before j because j comes from K_Shurui at index i, and the pair (i, j) then
        ' addresses every per-pane array written in this handler.
        i = WelbeRa.Kaidaka_No
        j = WelbeRa.K_Shurui(i)

        ' GlassConfigCHK must run first because it sets glass_chk. A 0 there leaves the dialog
        ' open with nothing saved.
        Call GlassConfigCHK()

        ' The dialog stays open when GlassConfigCHK leaves a 0 here, and every array for this pane
        ' keeps the values it had before the click.
        If WelbeRa.glass_chk(i, j) = 0 Then
            Exit Sub
        End If
        '*****     CALC_FlagのON/OFF
        If CalcCheckBox.Checked Then    '計算不要チェック時
            ' Calc_Flag is rewritten on every save that gets past the check, so unticking the box
            ' resets a stored 1 back to 0.
            WelbeRa.Calc_Flag(i, j) = 1
        Else
            WelbeRa.Calc_Flag(i, j) = 0
        End If

        '*****     Editを初期化します
        For kk = 0 To 5
            ' All six names are blanked before the refill, so a layer whose kind combo now has no
            ' selection ends with an empty name rather than the one saved by an earlier click.
            WelbeRa.disp_G_name(i, j, kk) = ""
        Next

        '*****     G_KindComb_Indxに格納するデータを準備します。
        WelbeRa.G_KindComb_Indx(i, j, 0) = KindComboBox1.SelectedIndex
        ' The raw SelectedIndex is stored for every layer, including -1 for an empty combo,
        ' whereas the name blocks below skip -1.
        WelbeRa.G_KindComb_Indx(i, j, 1) = KindComboBox2.SelectedIndex
        WelbeRa.G_KindComb_Indx(i, j, 2) = KindComboBox3.SelectedIndex
        WelbeRa.G_KindComb_Indx(i, j, 3) = KindComboBox4.SelectedIndex
        WelbeRa.G_KindComb_Indx(i, j, 4) = KindComboBox5.SelectedIndex
        WelbeRa.G_KindComb_Indx(i, j, 5) = KindComboBox6.SelectedIndex

        '*****     disp_G_nameおよびdisp_G_NomThickに値を設定します
        If KindComboBox1.SelectedIndex <> -1 Then
            ' The kind index picks the row in G_name, G_name2 and G_NomThick, and the thickness
            ' combo picks the column; kind 2 with thickness 1 reads G_NomThick(2, 1). Both columns
            ' 0 and 1 of G_name2 are copied.
            WelbeRa.disp_G_name(i, j, 0) = WelbeRa.G_name(KindComboBox1.SelectedIndex)
            For kk = 0 To 1
                WelbeRa.disp_G_name2(i, j, 0, kk) = WelbeRa.G_name2(KindComboBox1.SelectedIndex, kk)
            Next
            WelbeRa.disp_G_NomThick(i, j, 0) = WelbeRa.G_NomThick(KindComboBox1.SelectedIndex, GlassThickComboBox1.SelectedIndex)
        End If
        ' Layers 1 to 5 repeat the layer 0 pattern, each with its own kind and thickness combo
        ' pair.
        If KindComboBox2.SelectedIndex <> -1 Then
            WelbeRa.disp_G_name(i, j, 1) = WelbeRa.G_name(KindComboBox2.SelectedIndex)
            For kk = 0 To 1
                WelbeRa.disp_G_name2(i, j, 1, kk) = WelbeRa.G_name2(KindComboBox2.SelectedIndex, kk)
            Next
            WelbeRa.disp_G_NomThick(i, j, 1) = WelbeRa.G_NomThick(KindComboBox2.SelectedIndex, GlassThickComboBox2.SelectedIndex)
        End If
        If KindComboBox3.SelectedIndex <> -1 Then
            WelbeRa.disp_G_name(i, j, 2) = WelbeRa.G_name(KindComboBox3.SelectedIndex)
            For kk = 0 To 1
                WelbeRa.disp_G_name2(i, j, 2, kk) = WelbeRa.G_name2(KindComboBox3.SelectedIndex, kk)
            Next
            WelbeRa.disp_G_NomThick(i, j, 2) = WelbeRa.G_NomThick(KindComboBox3.SelectedIndex, GlassThickComboBox3.SelectedIndex)
        End If
        If KindComboBox4.SelectedIndex <> -1 Then
            WelbeRa.disp_G_name(i, j, 3) = WelbeRa.G_name(KindComboBox4.SelectedIndex)
            For kk = 0 To 1
                WelbeRa.disp_G_name2(i, j, 3, kk) = WelbeRa.G_name2(KindComboBox4.SelectedIndex, kk)
            Next
            WelbeRa.disp_G_NomThick(i, j, 3) = WelbeRa.G_NomThick(KindComboBox4.SelectedIndex, GlassThickComboBox4.SelectedIndex)
        End If
        If KindComboBox5.SelectedIndex <> -1 Then
            WelbeRa.disp_G_name(i, j, 4) = WelbeRa.G_name(KindComboBox5.SelectedIndex)
            For kk = 0 To 1
                WelbeRa.disp_G_name2(i, j, 4, kk) = WelbeRa.G_name2(KindComboBox5.SelectedIndex, kk)
            Next
            WelbeRa.disp_G_NomThick(i, j, 4) = WelbeRa.G_NomThick(KindComboBox5.SelectedIndex, GlassThickComboBox5.SelectedIndex)
        End If
        If KindComboBox6.SelectedIndex <> -1 Then
            WelbeRa.disp_G_name(i, j, 5) = WelbeRa.G_name(KindComboBox6.SelectedIndex)
            For kk = 0 To 1
                WelbeRa.disp_G_name2(i, j, 5, kk) = WelbeRa.G_name2(KindComboBox6.SelectedIndex, kk)
            Next
            WelbeRa.disp_G_NomThick(i, j, 5) = WelbeRa.G_NomThick(KindComboBox6.SelectedIndex, GlassThickComboBox6.SelectedIndex)
        End If

        ' This block must come after the per-layer blocks, because it overwrites layers 0 and 1
        ' with rows offset by G_hinshu_Cnt. With G_hinshu_Cnt 10 and index 2 in both combos, layer
        ' 0 reads row 11 and layer 1 reads row 12.
        If WelbeRa.Siji_No = 3 Then
            WelbeRa.disp_G_name(i, j, 0) = WelbeRa.G_name(KindComboBox1.SelectedIndex + WelbeRa.G_hinshu_Cnt - 1)
            For kk = 0 To 1
                WelbeRa.disp_G_name2(i, j, 0, kk) = WelbeRa.G_name2(KindComboBox1.SelectedIndex + WelbeRa.G_hinshu_Cnt - 1, kk)
            Next
            WelbeRa.disp_G_NomThick(i, j, 0) = WelbeRa.G_NomThick(KindComboBox1.SelectedIndex + WelbeRa.G_hinshu_Cnt - 1, GlassThickComboBox1.SelectedIndex)
            ' When the second kind combo is empty, layer 1 keeps the empty name from the clearing
            ' loop and the value it had from the per-layer block, if any.
            If KindComboBox2.SelectedIndex <> -1 Then
                WelbeRa.disp_G_name(i, j, 1) = WelbeRa.G_name(KindComboBox2.SelectedIndex + WelbeRa.G_hinshu_Cnt)
                For kk = 0 To 1
                    WelbeRa.disp_G_name2(i, j, 1, kk) = WelbeRa.G_name2(KindComboBox2.SelectedIndex + WelbeRa.G_hinshu_Cnt, kk)
                Next
                WelbeRa.disp_G_NomThick(i, j, 1) = WelbeRa.G_NomThick(KindComboBox2.SelectedIndex + WelbeRa.G_hinshu_Cnt, GlassThickComboBox2.SelectedIndex)
            End If
        End If

        '*****     寸法を設定します
        If WelbeRa.Cal_No = 0 Then      '寸法の設定
            ' Index 1 holds height, index 0 width and index 2 their product, so W 1200 and H 800
            ' give 960000. CSng raises an exception on text that is not a number, which ends the
            ' handler before Close. K_G_Size_d receives the same three values.
            WelbeRa.K_G_Size(i, j, 1) = CSng(GlassHTextBox.Text)
            WelbeRa.K_G_Size(i, j, 0) = CSng(GlassWTextBox.Text)
            WelbeRa.K_G_Size(i, j, 2) = WelbeRa.K_G_Size(i, j, 0) * WelbeRa.K_G_Size(i, j, 1)
            WelbeRa.K_G_Size_d(i, j, 1) = WelbeRa.K_G_Size(i, j, 1)
            WelbeRa.K_G_Size_d(i, j, 0) = WelbeRa.K_G_Size(i, j, 0)
            WelbeRa.K_G_Size_d(i, j, 2) = WelbeRa.K_G_Size(i, j, 2)
        ElseIf WelbeRa.Cal_No = 1 Then
            ' With Cal_No 1 the text boxes are not read. The pane gets a 1 by 1 size with area 1,
            ' and K_G_Size_d is not written in this branch.
            WelbeRa.K_G_Size(i, j, 1) = 1.0
            WelbeRa.K_G_Size(i, j, 0) = 1.0
            WelbeRa.K_G_Size(i, j, 2) = (WelbeRa.K_G_Size(i, j, 0) * WelbeRa.K_G_Size(i, j, 1))
            ' Only the layer 0 kind and thickness selections feed G_SelNomThick and G_SelCalThick,
            ' and both are single shared slots rather than per-pane values.
            WelbeRa.G_SelNomThick(0) = (WelbeRa.G_NomThick(KindComboBox1.SelectedIndex, GlassThickComboBox1.SelectedIndex))
            WelbeRa.G_SelCalThick(0) = (WelbeRa.G_CalThick(KindComboBox1.SelectedIndex, GlassThickComboBox1.SelectedIndex))
        ElseIf WelbeRa.Cal_No = 2 Then
            ' Cal_No 2 combines the size reading of Cal_No 0 with the thickness selection of
            ' Cal_No 1. Any other Cal_No leaves the sizes and selected thicknesses untouched.
            WelbeRa.K_G_Size(i, j, 1) = CSng(GlassHTextBox.Text)
            WelbeRa.K_G_Size(i, j, 0) = CSng(GlassWTextBox.Text)
            WelbeRa.K_G_Size(i, j, 2) = WelbeRa.K_G_Size(i, j, 0) * WelbeRa.K_G_Size(i, j, 1)
            WelbeRa.G_SelNomThick(0) = WelbeRa.G_NomThick(KindComboBox1.SelectedIndex, GlassThickComboBox1.SelectedIndex)
            WelbeRa.G_SelCalThick(0) = WelbeRa.G_CalThick(KindComboBox1.SelectedIndex, GlassThickComboBox1.SelectedIndex)
            WelbeRa.K_G_Size_d(i, j, 1) = WelbeRa.K_G_Size(i, j, 1)
            WelbeRa.K_G_Size_d(i, j, 0) = WelbeRa.K_G_Size(i, j, 0)
            WelbeRa.K_G_Size_d(i, j, 2) = WelbeRa.K_G_Size(i, j, 2)
        End If

        '*****     サポートの選択がある時
        If WelbeRa.Siji_No = 3 Then
            ' The support count is the combo position stored as Short, so an empty combo stores
            ' -1.
            WelbeRa.K_G_Siji_DPG(i, j) = CShort(NumSupComboBox.SelectedIndex)
            ' Planar_Num is a single shared value, so it holds the count of whichever pane was
            ' saved last.
            WelbeRa.Planar_Num = WelbeRa.K_G_Siji_DPG(i, j)

            ' Layer 0 always reads row 14 of G_CalThick, so only its thickness selection changes
            ' the result here.
            WelbeRa.K_G_Cal_T(i, j, 0) = WelbeRa.G_CalThick(14, GlassThickComboBox1.SelectedIndex)
            ' Layer 1 uses the same G_hinshu_Cnt row offset as the name block above. When its
            ' thickness combo is empty, K_G_Cal_T(i, j, 1) keeps its earlier value.
            If GlassThickComboBox2.SelectedIndex <> -1 Then
                WelbeRa.K_G_Cal_T(i, j, 1) = WelbeRa.G_CalThick(KindComboBox2.SelectedIndex + WelbeRa.G_hinshu_Cnt, GlassThickComboBox2.SelectedIndex)
            End If
        End If

        '*****     舟形押え金具の選択がある時
        If WelbeRa.Siji_No = 4 Then
            ' The bracket type is kept both as an index and as the matching EpgType entry for
            ' display.
            WelbeRa.K_G_Siji_EPG(i, j) = CShort(SupTypeComboBox.SelectedIndex)
            WelbeRa.disp_EPG_type(i, j) = WelbeRa.EpgType(SupTypeComboBox.SelectedIndex)
        End If

        '*****     支持長さの制限をチェックします
        If WelbeRa.Siji_No = 5 Then
            ' h is the longer of height and width, and the allowed support length is 10% to 20% of
            ' it. With W 1200 and H 800, h is 1200, so 120 to 240 passes and 100 fails. Under
            ' Cal_No 1 the size is 1 by 1, which gives limits of 0.1 and 0.2.
            h = WelbeRa.K_G_Size(i, j, 1)
            If h < WelbeRa.K_G_Size(i, j, 0) Then
                h = WelbeRa.K_G_Size(i, j, 0)
            End If
            b_min = h * 0.1
            b_max = h * 0.2
            ' The support length goes into K_G_Rib_T, the same field that holds the rib thickness
            ' when Siji_No is 6.
            WelbeRa.K_G_Rib_T(i, j) = CSng(SupLenTextBox.Text)
            ' Or evaluates both comparisons. The message shows the ratio rule followed by the
            ' computed limits.
            If WelbeRa.K_G_Rib_T(i, j) < b_min Or WelbeRa.K_G_Rib_T(i, j) > b_max Then
                MessageBox.Show("0.1≦(支持長さ/ガラス長辺)≦0.2, " & b_min & "≦支持長さ≦" & b_max)
                WelbeRa.glass_chk(i, j) = 0
                ' When the check fails, glass_chk is set to 0 and the dialog stays open.
                ' Calc_Flag, the layer names and the sizes written above stay stored.
                Exit Sub
            End If
        End If


        '*****     スチフナータイプの選択がある時
        If WelbeRa.Siji_No = 6 Then
            ' The stiffener is stored as a combo index, as its STFN_Type display text and as a rib
            ' thickness parsed from the text box, which shares K_G_Rib_T with the Siji_No 5
            ' support length.
            WelbeRa.K_G_Siji_Rib(i, j) = CShort(StiffTypeComboBox.SelectedIndex)
            WelbeRa.disp_STFN_Type(i, j) = WelbeRa.STFN_Type(StiffTypeComboBox.SelectedIndex)
            WelbeRa.K_G_Rib_T(i, j) = CSng(RibThickTextBox.Text)
        End If

        '*****     サポート、舟形押え金具、スチフナータイプの選択がある時
        Select Case WelbeRa.Siji_No
            ' K_G_Siji takes the index stored by the matching branch above. Siji_No 5 and any
            ' value not listed leave K_G_Siji as it was.
            Case 3
                WelbeRa.K_G_Siji(i, j) = WelbeRa.K_G_Siji_DPG(i, j)
            Case 4
                WelbeRa.K_G_Siji(i, j) = WelbeRa.K_G_Siji_EPG(i, j)
            Case 6
                WelbeRa.K_G_Siji(i, j) = WelbeRa.K_G_Siji_Rib(i, j)
        End Select
        ' Close is reached only after glass_chk is nonzero and, for Siji_No 5, after the length
        ' check passes.
        Close()

    End Sub


    ''' <summary>
    ''' Resets the glass data for i and j from 0 to 4, for layer slots 0 and 5 only. Shared values
    ''' such as Planar_Num are cleared again on every pass.
    ''' </summary>
    Public Sub Clear_spec_parameter()
        '******************************************************************************
        'ガラス関連spec_parameterの初期化
        '******************************************************************************
        Dim i As Integer
        Dim j As Integer

        ' Calc_Flag, G_KindComb_Indx, K_G_Size_d, disp_G_name2 and the K_G_Siji_DPG, EPG and Rib
        ' indexes are not reset here, so they keep their values until the OK handler overwrites
        ' them.
        For i = 0 To 4
            For j = 0 To 4
                ' Only layer slots 0 and 5 of disp_G_name and disp_G_NomThick are zeroed, so slots
                ' 1 to 4 keep whatever the OK handler last wrote.
                WelbeRa.disp_G_name(i, j, 5) = 0
                WelbeRa.disp_G_NomThick(i, j, 5) = 0
                WelbeRa.disp_G_name(i, j, 0) = 0
                WelbeRa.disp_G_NomThick(i, j, 0) = 0
                WelbeRa.K_G_Size(i, j, 0) = 0
                WelbeRa.K_G_Size(i, j, 1) = 0
                WelbeRa.K_G_Size(i, j, 2) = 0
                WelbeRa.G_SelNomThick(0) = 0
                WelbeRa.G_SelCalThick(0) = 0
                WelbeRa.K_G_Siji(i, j) = 0
                WelbeRa.Planar_Num = 0
                WelbeRa.K_G_Cal_T(i, j, 0) = 0
                WelbeRa.K_G_Cal_T(i, j, 1) = 0
                WelbeRa.disp_EPG_type(i, j) = 0
                WelbeRa.K_G_Rib_T(i, j) = 0
                ' disp_STFN_Type is reset to an empty string, while disp_EPG_type and the name
                ' arrays are assigned 0.
                WelbeRa.disp_STFN_Type(i, j) = ""
            Next j
        Next i
    End Sub


End Class
