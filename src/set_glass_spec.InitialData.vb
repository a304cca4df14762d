' Fills the glass-spec dialog's fields for one panel, picked by the indices i and k, from the
' shared WelbeRa arrays. The single routine runs in a fixed order: size, support and rib fields,
' kind slots, gap kinds, thickness slots, then gap thickness text. Which slots get values is
' steered by three WelbeRa selectors: Siji_No, OptSelected_No and Cal_No. The later thickness and
' gap-text steps read the Enabled state of the kind combos and gap text boxes as it stands when
' they run, so that state must already be set when this is called.
Partial Public Class set_glass_spec
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads panel (i, k) into the fields. It also writes to WelbeRa: the working size, kind 21 and
    ''' gap kind 3 are changed in the stored arrays, not only on screen.
    ''' </summary>
    Private Sub set_initial_data(ByVal i, ByVal k)
        ' i and k are declared without a type, so they are Object and every array index below goes
        ' through late-bound conversion. For Cal_No 0 or 2, all three size components are copied
        ' from K_G_Size_d, including index 2, which no field here displays.
        If WelbeRa.Cal_No = 0 Or WelbeRa.Cal_No = 2 Then
            WelbeRa.K_G_Size(i, k, 1) = WelbeRa.K_G_Size_d(i, k, 1)
            WelbeRa.K_G_Size(i, k, 0) = WelbeRa.K_G_Size_d(i, k, 0)
            WelbeRa.K_G_Size(i, k, 2) = WelbeRa.K_G_Size_d(i, k, 2)
            Me.GlassHTextBox.Text = WelbeRa.K_G_Size(i, k, 1) '縦寸法
            Me.GlassWTextBox.Text = WelbeRa.K_G_Size(i, k, 0) '横寸法
        ElseIf WelbeRa.Cal_No = 1 Then
            ' Cal_No 1 blanks both size boxes but leaves K_G_Size as stored. Any Cal_No other than
            ' 0, 1 or 2 leaves the boxes showing whatever they held before.
            Me.GlassHTextBox.Text = "" '縦寸法
            Me.GlassWTextBox.Text = "" '横寸法
        End If

        ' Stored integers go straight into SelectedIndex. WinForms throws
        ' ArgumentOutOfRangeException for a value below -1 or at or past the item count, so each
        ' stored value must fit its list.
        Me.NumSupComboBox.SelectedIndex = WelbeRa.K_G_Siji_DPG(i, k) '縦補剛数
        Me.SupTypeComboBox.SelectedIndex = WelbeRa.K_G_Siji_EPG(i, k) '縦補剛配置
        Me.SupLenTextBox.Text = WelbeRa.K_G_Rib_T(i, k)               '縦補剛板厚
        Me.StiffTypeComboBox.SelectedIndex = WelbeRa.K_G_Siji_Rib(i, k) '折板補剛
        Me.RibThickTextBox.Text = WelbeRa.K_G_Rib_T(i, k)              '折板高さ

        ' This runs before any kind combo is filled, so the combos show the replacement. A stored
        ' kind of 21 is overwritten in WelbeRa.K_G_No itself by the matching K_G_No_d value, so
        ' the change lasts after this dialog.
        For j As Integer = 0 To 5
            '種類名の変更
            If (WelbeRa.K_G_No(i, k, j)) = 21 Then WelbeRa.K_G_No(i, k, j) = WelbeRa.K_G_No_d(i, k, j)
        Next

        '種類設定
        Select Case WelbeRa.Siji_No
            ' Only Siji_No 0 looks further at OptSelected_No and Cal_No. A Siji_No outside 0 to 7
            ' skips every kind and gap combo, and they keep their earlier selections.
            Case 0
                Select Case WelbeRa.OptSelected_No
                    Case 0 'メインタブ選択時

                        Select Case WelbeRa.Cal_No
                            ' Cal_No 0 and 1 fill four kind slots and three gap slots, while
                            ' Cal_No 2 fills all six and five. Any other Cal_No matches no case,
                            ' and no kind or gap combo is set.
                            Case 0, 1
                                Me.KindComboBox1.SelectedIndex = WelbeRa.K_G_No(i, k, 0)
                                Me.KindComboBox2.SelectedIndex = WelbeRa.K_G_No(i, k, 1)
                                Me.KindComboBox3.SelectedIndex = WelbeRa.K_G_No(i, k, 2)
                                Me.KindComboBox4.SelectedIndex = WelbeRa.K_G_No(i, k, 3)
                                ' The unused slots are set by value to the "" entry, not by index.
                                Me.KindComboBox5.SelectedItem = ""
                                Me.KindComboBox6.SelectedItem = ""
                                '空気層
                                Me.GapKind1ComboBox.SelectedIndex = WelbeRa.G_G_gap(i, k, 0)
                                Me.GapKind2ComboBox.SelectedIndex = WelbeRa.G_G_gap(i, k, 1)
                                Me.GapKind3ComboBox.SelectedIndex = WelbeRa.G_G_gap(i, k, 2)
                                Me.GapKind4ComboBox.SelectedItem = ""
                                Me.GapKind5ComboBox.SelectedItem = ""

                            Case 2

                                '種類
                                Me.KindComboBox1.SelectedIndex = WelbeRa.K_G_No(i, k, 0)
                                Me.KindComboBox2.SelectedIndex = WelbeRa.K_G_No(i, k, 1)
                                Me.KindComboBox3.SelectedIndex = WelbeRa.K_G_No(i, k, 2)
                                Me.KindComboBox4.SelectedIndex = WelbeRa.K_G_No(i, k, 3)
                                Me.KindComboBox5.SelectedIndex = WelbeRa.K_G_No(i, k, 4)
                                Me.KindComboBox6.SelectedIndex = WelbeRa.K_G_No(i, k, 5)
                                '空気層
                                Me.GapKind1ComboBox.SelectedIndex = WelbeRa.G_G_gap(i, k, 0)
                                Me.GapKind2ComboBox.SelectedIndex = WelbeRa.G_G_gap(i, k, 1)
                                Me.GapKind3ComboBox.SelectedIndex = WelbeRa.G_G_gap(i, k, 2)
                                Me.GapKind4ComboBox.SelectedIndex = WelbeRa.G_G_gap(i, k, 3)
                                Me.GapKind5ComboBox.SelectedIndex = WelbeRa.G_G_gap(i, k, 4)

                        End Select

                    ' Any nonzero OptSelected_No uses the four-kind, three-gap layout whatever
                    ' Cal_No is.
                    Case Else  'サブタブ選択時

                        Me.KindComboBox1.SelectedIndex = WelbeRa.K_G_No(i, k, 0)
                        Me.KindComboBox2.SelectedIndex = WelbeRa.K_G_No(i, k, 1)
                        Me.KindComboBox3.SelectedIndex = WelbeRa.K_G_No(i, k, 2)
                        Me.KindComboBox4.SelectedIndex = WelbeRa.K_G_No(i, k, 3)
                        Me.KindComboBox5.SelectedItem = ""
                        Me.KindComboBox6.SelectedItem = ""
                        '空気層
                        Me.GapKind1ComboBox.SelectedIndex = WelbeRa.G_G_gap(i, k, 0)
                        Me.GapKind2ComboBox.SelectedIndex = WelbeRa.G_G_gap(i, k, 1)
                        Me.GapKind3ComboBox.SelectedIndex = WelbeRa.G_G_gap(i, k, 2)
                        Me.GapKind4ComboBox.SelectedItem = ""
                        Me.GapKind5ComboBox.SelectedItem = ""

                End Select

            Case 3

                ' In this mode the first kind slot shows index 0 whatever is stored. The second
                ' also shows index 0, but only when its stored kind is zero or more; a negative
                ' stored kind blanks that slot.
                Me.KindComboBox1.SelectedIndex = 0
                If WelbeRa.K_G_No(i, k, 1) >= 0 Then Me.KindComboBox2.SelectedIndex = 0 Else Me.KindComboBox2.SelectedItem = ""
                Me.KindComboBox3.SelectedItem = ""
                Me.KindComboBox4.SelectedItem = ""
                Me.KindComboBox5.SelectedItem = ""
                Me.KindComboBox6.SelectedItem = ""

                '空気層欄
                If WelbeRa.G_G_gap(i, k, 0) = 3 Then '追加二重
                    ' The replacement is written before the combo is set on the next lines, so the
                    ' combo shows kind 1. Only slot 0 is normalized in this mode; the other stored
                    ' gap kinds stay as they are.
                    WelbeRa.G_G_gap(i, k, 0) = 1
                    Me.GapThickTextBox1.Text = ""
                End If
                Me.GapKind1ComboBox.SelectedIndex = WelbeRa.G_G_gap(i, k, 0)
                Me.GapKind2ComboBox.SelectedItem = ""
                Me.GapKind3ComboBox.SelectedItem = ""
                Me.GapKind4ComboBox.SelectedItem = ""
                Me.GapKind5ComboBox.SelectedItem = ""

            Case 1, 2, 4, 5, 6, 7

                Me.KindComboBox1.SelectedIndex = WelbeRa.K_G_No(i, k, 0)
                Me.KindComboBox2.SelectedIndex = WelbeRa.K_G_No(i, k, 1)
                Me.KindComboBox3.SelectedIndex = WelbeRa.K_G_No(i, k, 2)
                Me.KindComboBox4.SelectedIndex = WelbeRa.K_G_No(i, k, 3)
                Me.KindComboBox5.SelectedItem = ""
                Me.KindComboBox6.SelectedItem = ""

                '空気層欄
                If WelbeRa.G_G_gap(i, k, 0) = 3 Then '追加二重
                    ' All five stored gap slots are normalized, although only three combos receive
                    ' stored indices. A kind 3 in slot 3 or 4 therefore changes in WelbeRa while
                    ' its combo is set to "".
                    WelbeRa.G_G_gap(i, k, 0) = 1
                    Me.GapThickTextBox1.Text = ""
                End If
                If WelbeRa.G_G_gap(i, k, 1) = 3 Then
                    WelbeRa.G_G_gap(i, k, 1) = 1
                    Me.GapThickTextBox2.Text = ""
                End If
                If WelbeRa.G_G_gap(i, k, 2) = 3 Then
                    WelbeRa.G_G_gap(i, k, 2) = 1
                    Me.GapThickTextBox3.Text = ""
                End If
                If WelbeRa.G_G_gap(i, k, 3) = 3 Then
                    WelbeRa.G_G_gap(i, k, 3) = 1
                    Me.GapThickTextBox4.Text = ""
                End If
                If WelbeRa.G_G_gap(i, k, 4) = 3 Then
                    WelbeRa.G_G_gap(i, k, 4) = 1
                    Me.GapThickTextBox5.Text = ""
                End If
                Me.GapKind1ComboBox.SelectedIndex = WelbeRa.G_G_gap(i, k, 0)
                Me.GapKind2ComboBox.SelectedIndex = WelbeRa.G_G_gap(i, k, 1)
                Me.GapKind3ComboBox.SelectedIndex = WelbeRa.G_G_gap(i, k, 2)
                Me.GapKind4ComboBox.SelectedItem = ""
                Me.GapKind5ComboBox.SelectedItem = ""

        End Select

        '板厚設定
        If WelbeRa.Cal_No = 0 Then '通常タブ
            ' If no slot holds -2, only the first thickness combo is set, to "計算", and combos 2 to
            ' 6 keep their earlier selection. If any slot holds -2, each slot is mapped on its
            ' own. For example, stored (3, -2, 0, 0, 0, 0) gives combo 1 index 3, combo 2 "計算" and
            ' combos 3 to 6 index 0.
            If WelbeRa.K_G_Thick_No(i, k, 0) <> -2 And WelbeRa.K_G_Thick_No(i, k, 1) <> -2 And WelbeRa.K_G_Thick_No(i, k, 2) <> -2 And WelbeRa.K_G_Thick_No(i, k, 3) <> -2 And WelbeRa.K_G_Thick_No(i, k, 4) <> -2 And WelbeRa.K_G_Thick_No(i, k, 5) <> -2 Then
                Me.GlassThickComboBox1.SelectedItem = "計算"
            Else
                If WelbeRa.K_G_Thick_No(i, k, 0) = -2 Then
                    Me.GlassThickComboBox1.SelectedItem = "計算"
                Else
                    Me.GlassThickComboBox1.SelectedIndex = WelbeRa.K_G_Thick_No(i, k, 0)
                End If
                If WelbeRa.K_G_Thick_No(i, k, 1) = -2 Then
                    Me.GlassThickComboBox2.SelectedItem = "計算"
                Else
                    Me.GlassThickComboBox2.SelectedIndex = WelbeRa.K_G_Thick_No(i, k, 1)
                End If
                If WelbeRa.K_G_Thick_No(i, k, 2) = -2 Then
                    Me.GlassThickComboBox3.SelectedItem = "計算"
                Else
                    Me.GlassThickComboBox3.SelectedIndex = WelbeRa.K_G_Thick_No(i, k, 2)
                End If
                If WelbeRa.K_G_Thick_No(i, k, 3) = -2 Then
                    Me.GlassThickComboBox4.SelectedItem = "計算"
                Else
                    Me.GlassThickComboBox4.SelectedIndex = WelbeRa.K_G_Thick_No(i, k, 3)
                End If
                If WelbeRa.K_G_Thick_No(i, k, 4) = -2 Then
                    Me.GlassThickComboBox5.SelectedItem = "計算"
                Else
                    Me.GlassThickComboBox5.SelectedIndex = WelbeRa.K_G_Thick_No(i, k, 4)
                End If
                If WelbeRa.K_G_Thick_No(i, k, 5) = -2 Then
                    Me.GlassThickComboBox6.SelectedItem = "計算"
                Else
                    Me.GlassThickComboBox6.SelectedIndex = WelbeRa.K_G_Thick_No(i, k, 5)
                End If
            End If

        Else '特定タブ
            ' For a nonzero Cal_No, each thickness combo is set only when the matching kind combo
            ' is enabled at this moment. A disabled kind slot leaves its thickness combo
            ' untouched.
            Select Case WelbeRa.Siji_No

                Case 3 '２次元要素

                    If Me.KindComboBox1.Enabled = True Then
                        ' The stored index must be above 0 and at most num_G_thick(14), or the
                        ' combo falls back to index 0. With a bound of 4, a stored 3 shows index
                        ' 3, while a stored 6 or 0 shows index 0.
                        If WelbeRa.K_G_Thick_No(i, k, 0) > 0 And WelbeRa.K_G_Thick_No(i, k, 0) <= WelbeRa.num_G_thick(14) Then
                            Me.GlassThickComboBox1.SelectedIndex = WelbeRa.K_G_Thick_No(i, k, 0)
                        Else
                            Me.GlassThickComboBox1.SelectedIndex = 0
                        End If
                    End If
                    If Me.KindComboBox2.Enabled = True Then
                        ' The second slot is checked against num_G_thick(15) instead. When the
                        ' value is out of range, the empty Else leaves the combo's current
                        ' selection in place.
                        If WelbeRa.K_G_Thick_No(i, k, 1) > 0 And WelbeRa.K_G_Thick_No(i, k, 1) <= WelbeRa.num_G_thick(15) Then
                            Me.GlassThickComboBox2.SelectedIndex = WelbeRa.K_G_Thick_No(i, k, 1)
                        Else
                        End If
                    End If

                Case Else

                    If Me.KindComboBox1.Enabled = True Then
                        ' Here -2 maps to index 0, not to the "計算" item used in the Cal_No 0 path.
                        ' Other values are used as the index with no range check.
                        If WelbeRa.K_G_Thick_No(i, k, 0) = -2 Then
                            Me.GlassThickComboBox1.SelectedIndex = 0
                        Else
                            Me.GlassThickComboBox1.SelectedIndex = WelbeRa.K_G_Thick_No(i, k, 0)
                        End If
                    End If

                    If Me.KindComboBox2.Enabled = True Then
                        If WelbeRa.K_G_Thick_No(i, k, 1) = -2 Then
                            Me.GlassThickComboBox2.SelectedIndex = 0
                        Else
                            Me.GlassThickComboBox2.SelectedIndex = WelbeRa.K_G_Thick_No(i, k, 1)
                        End If
                    End If

                    If Me.KindComboBox3.Enabled = True Then
                        If WelbeRa.K_G_Thick_No(i, k, 2) = -2 Then
                            Me.GlassThickComboBox3.SelectedIndex = 0
                        Else
                            Me.GlassThickComboBox3.SelectedIndex = WelbeRa.K_G_Thick_No(i, k, 2)
                        End If
                    End If

                    If Me.KindComboBox4.Enabled = True Then
                        If WelbeRa.K_G_Thick_No(i, k, 3) = -2 Then
                            Me.GlassThickComboBox4.SelectedIndex = 0
                        Else
                            Me.GlassThickComboBox4.SelectedIndex = WelbeRa.K_G_Thick_No(i, k, 3)
                        End If
                    End If

                    If Me.KindComboBox5.Enabled = True Then
                        If WelbeRa.K_G_Thick_No(i, k, 4) = -2 Then
                            Me.GlassThickComboBox5.SelectedIndex = 0
                        Else
                            Me.GlassThickComboBox5.SelectedIndex = WelbeRa.K_G_Thick_No(i, k, 4)
                        End If
                    End If

                    If Me.KindComboBox6.Enabled = True Then
                        If WelbeRa.K_G_Thick_No(i, k, 5) = -2 Then
                            Me.GlassThickComboBox6.SelectedIndex = 0
                        Else
                            Me.GlassThickComboBox6.SelectedIndex = WelbeRa.K_G_Thick_No(i, k, 5)
                        End If
                    End If
            End Select

        End If

        '空気層寸法設定
        If Me.GapThickTextBox1.Enabled = True Then
            ' Every branch from here to the end writes each gap text box, so these writes decide
            ' what the boxes finally show, overriding any clearing done in the gap-kind step. The
            ' values come from Tempo_K_G_Air_m. A stored 0 shows as empty, and any other number is
            ' turned into text by implicit conversion.
            If WelbeRa.Tempo_K_G_Air_m(i, k, 0) = 0 Then
                Me.GapThickTextBox1.Text = ""
            Else
                Me.GapThickTextBox1.Text = WelbeRa.Tempo_K_G_Air_m(i, k, 0)
            End If
        Else
            ' A disabled first gap box is blanked, except when Siji_No is 3, where it gets the
            ' fixed text "12" in place of a stored value.
            Me.GapThickTextBox1.Text = ""
            If WelbeRa.Siji_No = 3 Then Me.GapThickTextBox1.Text = "12" 'dummy
        End If
        ' Gap boxes 2 to 5 follow the same rule as box 1 without the Siji_No 3 exception: an
        ' enabled box shows its stored value or empty for 0, and a disabled box is always blank.
        If Me.GapThickTextBox2.Enabled = True Then
            If WelbeRa.Tempo_K_G_Air_m(i, k, 1) = 0 Then
                Me.GapThickTextBox2.Text = ""
            Else
                Me.GapThickTextBox2.Text = WelbeRa.Tempo_K_G_Air_m(i, k, 1)
            End If
        Else
            Me.GapThickTextBox2.Text = ""
        End If
        If Me.GapThickTextBox3.Enabled = True Then
            If WelbeRa.Tempo_K_G_Air_m(i, k, 2) = 0 Then
                Me.GapThickTextBox3.Text = ""
            Else
                Me.GapThickTextBox3.Text = WelbeRa.Tempo_K_G_Air_m(i, k, 2)
            End If
        Else
            Me.GapThickTextBox3.Text = ""
        End If
        If Me.GapThickTextBox4.Enabled = True Then
            If WelbeRa.Tempo_K_G_Air_m(i, k, 3) = 0 Then
                Me.GapThickTextBox4.Text = ""
            Else
                Me.GapThickTextBox4.Text = WelbeRa.Tempo_K_G_Air_m(i, k, 3)
            End If
        Else
            Me.GapThickTextBox4.Text = ""
        End If
        If Me.GapThickTextBox5.Enabled = True Then
            If WelbeRa.Tempo_K_G_Air_m(i, k, 4) = 0 Then
                Me.GapThickTextBox5.Text = ""
            Else
                Me.GapThickTextBox5.Text = WelbeRa.Tempo_K_G_Air_m(i, k, 4)
            End If
        Else
            Me.GapThickTextBox5.Text = ""
        End If

    End Sub
End Class
