' Validates the glass layup typed into the set_glass_spec form for one pane and copies it into the
' shared WelbeRa arrays at the position given by Kaidaka_No and K_Shurui. All the work happens in
' GlassConfigCHK, which runs from top to bottom in this order: size and side-ratio limits; layer
' and gap sequence rules keyed on the number of gaps; storing of kinds, gap kinds, display
' letters, thicknesses and air widths; then a thickness-ratio test (Cal_No 1 or 2) or
' "other"-thickness rules (Cal_No 0); and last a kind test around vacuum gaps. The mode values
' Cal_No, Siji_No and OptSelected_No in WelbeRa decide which checks and stores run, so they must
' be set before the call. The result is reported only through glass_chk and the focused control,
' with a message box for some refusals.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class set_glass_spec
    Inherits Form
#Region "ボタン＆その他のイベント"

#Region "確定"

#Region "ガラス配置チェック"
    ''' <summary>
    ''' Checks one pane's entered layout and, as it goes, stores sizes, layer kinds, gap kinds, gap
    ''' widths and thicknesses into the WelbeRa arrays at (k_No, i). glass_chk(k_No, i) is set to 1
    ''' first. Every failed check sets it back to 0, moves focus to the offending control and
    ''' returns, so callers read 1 only when every check ran to the end. Values stored before a
    ''' failing check stay stored, and several checks run after much of the layup has already been
    ''' written.
    ''' </summary>
    Private Sub GlassConfigCHK()
        '配置チェック関数：辺比チェック、GapKindComboBoxチェック、構成入力がある場合はGapThickチェック。
        '多部材呼び出し関数（OpenSubGbuzai）から呼び出し
        Dim thick_a, thick_b, thick_c As Single
        Dim i As Integer
        Dim k_No As Short

        ' Every WelbeRa array touched below is indexed by this pair. k_No is the current
        ' Kaidaka_No and i is K_Shurui for that entry, so both must be set before this runs.
        k_No = WelbeRa.Kaidaka_No
        i = WelbeRa.K_Shurui(WelbeRa.Kaidaka_No)

        '最初に配置チェックフラグに１をたてる。
        WelbeRa.glass_chk(k_No, i) = 1

        'コンボボックス未入力チェック
        '辺比チェック及びサイズ及び面積チェック
        Select Case WelbeRa.Cal_No
            ' Cal_No 0 and 2 require both size boxes to be filled. The test compares text only, so
            ' it catches "" and "0" and nothing else. Numeric limits on the sizes come later, and
            ' only when Siji_No is 3 (minimum and area) or 3 to 5 (side ratio). Cal_No 1, and any
            ' Cal_No value not listed, skips this blank test entirely.
            Case 0, 2
                'サイズチェック
                If (GlassWTextBox.Text = "") Or (GlassWTextBox.Text = "0") Then
                    'ガラス幅がブランクまたは"0"の時
                    GlassWTextBox.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                ElseIf (GlassHTextBox.Text = "") Or (GlassHTextBox.Text = "0") Then
                    'ガラス高がブランクまたは"0"の時
                    GlassHTextBox.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                End If
            ' With Cal_No 1 no blank test runs. So when Siji_No is 3, 4 or 5 the size boxes must
            ' already hold numeric text for the Single.Parse calls that follow, because
            ' Single.Parse throws on text it cannot read as a number.
            Case 1
                '計算書再計算時は何もしない
        End Select

        ' Only Siji_No 3 enforces the size limits. Height goes to slot 1 of K_G_Size and width to
        ' slot 0, and the tests below read those stored Singles rather than the box text.
        If WelbeRa.Siji_No = 3 Then
            '入力されたサイズ数値をセットする。算定書作成やサッシタイプ変更の後の処理でも使わないと正しい値にならない。
            WelbeRa.K_G_Size(k_No, i, 1) = Single.Parse(GlassHTextBox.Text)
            WelbeRa.K_G_Size(k_No, i, 0) = Single.Parse(GlassWTextBox.Text)
            '変更後のサイズで最小寸法のチェック
            If WelbeRa.K_G_Size(k_No, i, 0) < 350 Then
                ' Size, area, side-ratio, air-layer-count and thickness-ratio failures show a
                ' message box. Every other refusal in this method only moves focus, so the user
                ' sees which box to change but gets no text.
                MessageBox.Show("ガラス寸法が最小寸法(幅350mm×高350mm)より小さいです")
                GlassWTextBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            ElseIf WelbeRa.K_G_Size(k_No, i, 1) < 350 Then
                MessageBox.Show("ガラス寸法が最小寸法(幅350mm×高350mm)より小さいです")
                GlassHTextBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
                'ガラス最大面積12m2のチェックを追加 2021.1.26
            ElseIf WelbeRa.K_G_Size(k_No, i, 0) * WelbeRa.K_G_Size(k_No, i, 1) / 1000000 > 12 Then
                MessageBox.Show("DB範囲を超えています。ガラス面積を12[m2]以下にしてください。")
                GlassHTextBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
        End If

        '辺比チェック
        If WelbeRa.Siji_No = 3 Or WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Then
            '指示が指定されている時

            '入力されたサイズ数値をセットする。算定書作成やサッシタイプ変更の後の処理でも使わないと正しい値にならない。
            WelbeRa.K_G_Size(k_No, i, 1) = Single.Parse(GlassHTextBox.Text)
            WelbeRa.K_G_Size(k_No, i, 0) = Single.Parse(GlassWTextBox.Text)
            '変更後のサイズで辺比のチェック
            If WelbeRa.K_G_Size(k_No, i, 0) / WelbeRa.K_G_Size(k_No, i, 1) < 0.2 Or WelbeRa.K_G_Size(k_No, i, 0) / WelbeRa.K_G_Size(k_No, i, 1) > 5 Then
                ' 1:5を越えた場合はキャンセル
                MessageBox.Show("辺比が1:5を超える時は建築硝子部に相談してください")
                GlassWTextBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
        End If

        'コンボボックス未入力チェック
        If KindComboBox2.SelectedIndex <> -1 Then
            If KindComboBox1.SelectedIndex = -1 Then
                KindComboBox1.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
            If GapKind1ComboBox.SelectedIndex = 0 Then
                GapKind1ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If

            ' Gap index 2 is the kind the rest of the method treats as air; it is stored as "A"
            ' further down. Its width box is tested only while it is enabled, and must be numeric
            ' and not the exact text "0". Other gap kinds are not width-checked at this stage.
            If GapKind1ComboBox.SelectedIndex = 2 Then
                If GapThickTextBox1.Enabled Then
                    If Not IsNumeric(GapThickTextBox1.Text) Or GapThickTextBox1.Text = "0" Then
                        GapThickTextBox1.Focus()
                        WelbeRa.glass_chk(k_No, i) = 0
                        Exit Sub
                    End If
                End If
            End If
        End If
        ' This is the same rule for layer 3 against layer 2 and gap 2. A layer 3 with no layer 2
        ' is refused here even when layer 1 is filled.
        If KindComboBox3.SelectedIndex <> -1 Then
            If KindComboBox2.SelectedIndex = -1 Then
                KindComboBox2.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
            If GapKind2ComboBox.SelectedIndex = 0 Then
                GapKind2ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If

            If GapKind2ComboBox.SelectedIndex = 2 Then
                If GapThickTextBox2.Enabled Then
                    If Not IsNumeric(GapThickTextBox2.Text) Or GapThickTextBox2.Text = "0" Then
                        GapThickTextBox2.Focus()
                        WelbeRa.glass_chk(k_No, i) = 0
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' Layer 4 against layer 3 and gap 3, with gap box 3's width tested only when gap 3 is air.
        If KindComboBox4.SelectedIndex <> -1 Then
            If KindComboBox3.SelectedIndex = -1 Then
                KindComboBox3.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
            If GapKind3ComboBox.SelectedIndex = 0 Then
                GapKind3ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If

            If GapKind3ComboBox.SelectedIndex = 2 Then
                If GapThickTextBox3.Enabled Then
                    If Not IsNumeric(GapThickTextBox3.Text) Or GapThickTextBox3.Text = "0" Then
                        GapThickTextBox3.Focus()
                        WelbeRa.glass_chk(k_No, i) = 0
                        Exit Sub
                    End If
                End If
            End If
        End If
        ' Layer 5 against layer 4 and gap 4.
        If KindComboBox5.SelectedIndex <> -1 Then
            If KindComboBox4.SelectedIndex = -1 Then
                KindComboBox4.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
            If GapKind4ComboBox.SelectedIndex = 0 Then
                GapKind4ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If

            If GapKind4ComboBox.SelectedIndex = 2 Then
                If GapThickTextBox4.Enabled Then
                    If Not IsNumeric(GapThickTextBox4.Text) Or GapThickTextBox4.Text = "0" Then
                        GapThickTextBox4.Focus()
                        WelbeRa.glass_chk(k_No, i) = 0
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' Layer 6 against layer 5 and gap 5. Together the five blocks mean the selected layers
        ' always form an unbroken run that starts at layer 1.
        If KindComboBox6.SelectedIndex <> -1 Then
            If KindComboBox5.SelectedIndex = -1 Then
                KindComboBox5.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
            If GapKind5ComboBox.SelectedIndex = 0 Then
                GapKind5ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If

            If GapKind5ComboBox.SelectedIndex = 2 Then
                If GapThickTextBox5.Enabled Then
                    If Not IsNumeric(GapThickTextBox5.Text) Or GapThickTextBox5.Text = "0" Then
                        GapThickTextBox5.Focus()
                        WelbeRa.glass_chk(k_No, i) = 0
                        Exit Sub
                    End If
                End If
            End If
        End If

        'ガラス間隔のコンボボックスチェック。硝子部チックの手引きより
        '①単板（GapKind="n.a."）の時、隣のコンボボックスはチェックなし
        '②複層（GapKind="空気"、空気以外（真空,n.a.））の時、隣のコンボボックス"n.a."でない事をチェック
        If GapKind1ComboBox.SelectedIndex <> 0 Then
            If KindComboBox2.SelectedIndex = -1 Then
                KindComboBox2.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
        End If
        If GapKind2ComboBox.SelectedIndex <> 0 Then
            If KindComboBox3.SelectedIndex = -1 Then
                KindComboBox3.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
        End If
        If GapKind3ComboBox.SelectedIndex <> 0 Then
            If KindComboBox4.SelectedIndex = -1 Then
                KindComboBox4.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
        End If
        If GapKind4ComboBox.SelectedIndex <> 0 Then
            If KindComboBox5.SelectedIndex = -1 Then
                KindComboBox5.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
        End If
        If GapKind5ComboBox.SelectedIndex <> 0 Then
            If KindComboBox6.SelectedIndex = -1 Then
                KindComboBox6.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
        End If

        'ここから先の処理仕様）
        '種類と板厚が入力されている時、面材数・空気数・ずれ数により板厚値を決める
        '空気の場合は間隔の値をクリア
        '空気の数が２つあった時は細目区分は"2辺"になるように設定
        '後はレイアウトのフラグを設定
        '計算フラグによって天候処理が必要
        'Secondは間隔が大きい方に、2つならば上段に

        'ガラス種類、第１〜第６
        WelbeRa.K_G_No(k_No, i, 0) = KindComboBox1.SelectedIndex
        WelbeRa.K_G_No(k_No, i, 1) = KindComboBox2.SelectedIndex
        WelbeRa.K_G_No(k_No, i, 2) = KindComboBox3.SelectedIndex
        WelbeRa.K_G_No(k_No, i, 3) = KindComboBox4.SelectedIndex
        WelbeRa.K_G_No(k_No, i, 4) = KindComboBox5.SelectedIndex
        WelbeRa.K_G_No(k_No, i, 5) = KindComboBox6.SelectedIndex


        ' K_G_No now holds the raw kind index of each layer, with -1 where the layer is empty;
        ' vacuum handling below may overwrite some of these slots with 21. K_G_No_d instead
        ' receives the first layer's kind index in all six slots, read before any such overwrite.
        WelbeRa.K_G_No_d(k_No, i, 0) = WelbeRa.K_G_No(k_No, i, 0)
        WelbeRa.K_G_No_d(k_No, i, 1) = WelbeRa.K_G_No(k_No, i, 0)
        WelbeRa.K_G_No_d(k_No, i, 2) = WelbeRa.K_G_No(k_No, i, 0)
        WelbeRa.K_G_No_d(k_No, i, 3) = WelbeRa.K_G_No(k_No, i, 0)
        WelbeRa.K_G_No_d(k_No, i, 4) = WelbeRa.K_G_No(k_No, i, 0)
        WelbeRa.K_G_No_d(k_No, i, 5) = WelbeRa.K_G_No(k_No, i, 0)

        '場所が空気の時の為の板数カウント
        Dim layer_no As Integer
        WelbeRa.Num_glass(k_No, i) = 0
        Dim k_mount As Integer
        Dim Tempo_k_mount As Integer
        Dim max_thick, min_thick As Single
        ' Counts every layer whose kind is chosen. Since the rules above keep the selected layers
        ' contiguous from layer 1, the count also gives the position of the last layer.
        For layer_no = 0 To 5
            If WelbeRa.K_G_No(k_No, i, layer_no) <> -1 Then
                WelbeRa.Num_glass(k_No, i) = WelbeRa.Num_glass(k_No, i) + 1
            End If
        Next
        ' Subtracting one turns the layer count into the gap count. Three layers give 2, a single
        ' layer gives 0, and no layer at all gives -1. Every later branch on Num_glass is keyed on
        ' this gap count, not on the number of layers.
        WelbeRa.Num_glass(k_No, i) = WelbeRa.Num_glass(k_No, i) - 1

        'ガラス間隔

        If WelbeRa.Num_glass(k_No, i) = 2 Then
            ' Two gaps (three layers): two neighbouring gaps that are both kind 1, or both kind 3,
            ' are refused. Two air gaps are also refused, except in the mode OptSelected_No 0,
            ' Siji_No 0, Cal_No 2. That mode's empty ElseIf sits before the air-air test, so an A,
            ' A build passes there. Focus goes to the second gap box in each case.
            If GapKind1ComboBox.SelectedIndex = 1 And GapKind2ComboBox.SelectedIndex = 1 Then
                GapKind2ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            ElseIf GapKind1ComboBox.SelectedIndex = 3 And GapKind2ComboBox.SelectedIndex = 3 Then
                GapKind2ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            ElseIf WelbeRa.OptSelected_No = 0 And WelbeRa.Siji_No = 0 And WelbeRa.Cal_No = 2 Then
                '天候評価画面の場合、間隔区分が空気-空気の場合は空気層が２つ。
            ElseIf GapKind1ComboBox.SelectedIndex = 2 And GapKind2ComboBox.SelectedIndex = 2 Then
                GapKind2ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
            ' The widths are tested again here for both gaps, whatever their kind, as long as the
            ' box is enabled. The earlier per-layer test only covered boxes whose gap was air.
            If GapThickTextBox1.Enabled Then
                If Not IsNumeric(GapThickTextBox1.Text) Or GapThickTextBox1.Text = "0" Then
                    GapThickTextBox1.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                End If
            End If
            If GapThickTextBox2.Enabled Then
                If Not IsNumeric(GapThickTextBox2.Text) Or GapThickTextBox2.Text = "0" Then
                    GapThickTextBox2.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                End If
            End If

        End If

        ' Three gaps (four layers): pairs 1-2 and 2-3 get the same same-kind test as above, and
        ' focus goes to the later gap of the pair.
        If WelbeRa.Num_glass(k_No, i) = 3 Then
            If GapKind1ComboBox.SelectedIndex = 1 And GapKind2ComboBox.SelectedIndex = 1 Then
                GapKind2ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            ElseIf GapKind1ComboBox.SelectedIndex = 3 And GapKind2ComboBox.SelectedIndex = 3 Then
                GapKind2ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            ElseIf GapKind2ComboBox.SelectedIndex = 1 And GapKind3ComboBox.SelectedIndex = 1 Then
                GapKind3ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            ElseIf GapKind2ComboBox.SelectedIndex = 3 And GapKind3ComboBox.SelectedIndex = 3 Then
                GapKind3ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            ElseIf WelbeRa.OptSelected_No = 0 And WelbeRa.Siji_No = 0 And WelbeRa.Cal_No = 2 Then
                '天候評価画面の場合、間隔区分が空気−空気−空気の場合は空気層が２つ。
                If GapKind2ComboBox.SelectedIndex = 1 And GapKind2ComboBox.SelectedIndex = 2 And GapKind3ComboBox.SelectedIndex = 2 Then
                    GapKind3ComboBox.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                End If
            Else
                ' Outside the OptSelected_No 0, Siji_No 0, Cal_No 2 mode, the middle gap of a
                ' four-layer build may not be kind 1 or 3. So L, A, L or V, A, V pass, while A, L,
                ' A or V, L, V are accepted only in that mode.
                If GapKind2ComboBox.SelectedIndex = 1 Or GapKind2ComboBox.SelectedIndex = 3 Then
                    GapKind2ComboBox.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                End If
            End If
            ' The enabled width boxes for gaps 1 to 3 must each hold a number other than "0". They
            ' are checked in order, so the first bad box takes focus.
            If GapThickTextBox1.Enabled Then
                If Not IsNumeric(GapThickTextBox1.Text) Or GapThickTextBox1.Text = "0" Then
                    GapThickTextBox1.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                End If
            End If
            If GapThickTextBox2.Enabled Then
                If Not IsNumeric(GapThickTextBox2.Text) Or GapThickTextBox2.Text = "0" Then
                    GapThickTextBox2.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                End If
            End If
            If GapThickTextBox3.Enabled Then
                If Not IsNumeric(GapThickTextBox3.Text) Or GapThickTextBox3.Text = "0" Then
                    GapThickTextBox3.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                End If
            End If
        End If

        ' Four gaps (five layers): no two neighbouring gaps may both be kind 1 or both be kind 3.
        ' Two neighbouring air gaps are not refused at this point. After that, each enabled width
        ' box from 1 to 4 must be numeric and not "0".
        If WelbeRa.Num_glass(k_No, i) = 4 Then
            If GapKind1ComboBox.SelectedIndex = 1 And GapKind2ComboBox.SelectedIndex = 1 Then
                GapKind2ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            ElseIf GapKind1ComboBox.SelectedIndex = 3 And GapKind2ComboBox.SelectedIndex = 3 Then
                GapKind2ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            ElseIf GapKind2ComboBox.SelectedIndex = 1 And GapKind3ComboBox.SelectedIndex = 1 Then
                GapKind3ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            ElseIf GapKind2ComboBox.SelectedIndex = 3 And GapKind3ComboBox.SelectedIndex = 3 Then
                GapKind3ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            ElseIf GapKind3ComboBox.SelectedIndex = 1 And GapKind4ComboBox.SelectedIndex = 1 Then
                GapKind4ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            ElseIf GapKind3ComboBox.SelectedIndex = 3 And GapKind4ComboBox.SelectedIndex = 3 Then
                GapKind4ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
            If GapThickTextBox1.Enabled Then
                If Not IsNumeric(GapThickTextBox1.Text) Or GapThickTextBox1.Text = "0" Then
                    GapThickTextBox1.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                End If
            End If
            If GapThickTextBox2.Enabled Then
                If Not IsNumeric(GapThickTextBox2.Text) Or GapThickTextBox2.Text = "0" Then
                    GapThickTextBox2.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                End If
            End If
            If GapThickTextBox3.Enabled Then
                If Not IsNumeric(GapThickTextBox3.Text) Or GapThickTextBox3.Text = "0" Then
                    GapThickTextBox3.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                End If
            End If
            If GapThickTextBox4.Enabled Then
                If Not IsNumeric(GapThickTextBox4.Text) Or GapThickTextBox4.Text = "0" Then
                    GapThickTextBox4.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                End If
            End If
            If GapKind1ComboBox.SelectedIndex = 1 And GapKind2ComboBox.SelectedIndex = 1 Then
                GapKind1ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
            If GapKind3ComboBox.SelectedIndex = 1 And GapKind4ComboBox.SelectedIndex = 1 Then
                GapKind4ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
        End If

        ' Five gaps (six layers): the same neighbouring-pair rule covers pairs 1-2 through 4-5,
        ' followed by the width test on enabled boxes 1 to 5. No extra rule applies to the middle
        ' gaps here.
        If WelbeRa.Num_glass(k_No, i) = 5 Then
            If GapKind1ComboBox.SelectedIndex = 1 And GapKind2ComboBox.SelectedIndex = 1 Then
                GapKind2ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            ElseIf GapKind1ComboBox.SelectedIndex = 3 And GapKind2ComboBox.SelectedIndex = 3 Then
                GapKind2ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            ElseIf GapKind2ComboBox.SelectedIndex = 1 And GapKind3ComboBox.SelectedIndex = 1 Then
                GapKind3ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            ElseIf GapKind2ComboBox.SelectedIndex = 3 And GapKind3ComboBox.SelectedIndex = 3 Then
                GapKind3ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            ElseIf GapKind3ComboBox.SelectedIndex = 1 And GapKind4ComboBox.SelectedIndex = 1 Then
                GapKind4ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            ElseIf GapKind3ComboBox.SelectedIndex = 3 And GapKind4ComboBox.SelectedIndex = 3 Then
                GapKind4ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            ElseIf GapKind4ComboBox.SelectedIndex = 1 And GapKind5ComboBox.SelectedIndex = 1 Then
                GapKind5ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            ElseIf GapKind4ComboBox.SelectedIndex = 3 And GapKind5ComboBox.SelectedIndex = 3 Then
                GapKind5ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
            If GapThickTextBox1.Enabled Then
                If Not IsNumeric(GapThickTextBox1.Text) Or GapThickTextBox1.Text = "0" Then
                    GapThickTextBox1.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                End If
            End If
            If GapThickTextBox2.Enabled Then
                If Not IsNumeric(GapThickTextBox2.Text) Or GapThickTextBox2.Text = "0" Then
                    GapThickTextBox2.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                End If
            End If
            If GapThickTextBox3.Enabled Then
                If Not IsNumeric(GapThickTextBox3.Text) Or GapThickTextBox3.Text = "0" Then
                    GapThickTextBox3.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                End If
            End If
            If GapThickTextBox4.Enabled Then
                If Not IsNumeric(GapThickTextBox4.Text) Or GapThickTextBox4.Text = "0" Then
                    GapThickTextBox4.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                End If
            End If
            If GapThickTextBox5.Enabled Then
                If Not IsNumeric(GapThickTextBox5.Text) Or GapThickTextBox5.Text = "0" Then
                    GapThickTextBox5.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                End If
            End If
        End If

        'サポートチェック
        If WelbeRa.Siji_No = 5 Then
            ' Siji_No 5 needs a support length. Like the size test, this is a text comparison:
            ' blank or "0" fails and any other text passes.
            If SupLenTextBox.Text = "" Or SupLenTextBox.Text = "0" Then
                SupLenTextBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
        End If

        'リブチェック
        If WelbeRa.Siji_No = 6 Then
            ' Siji_No 6 needs a rib thickness, tested the same way as the support length. Siji_No
            ' 6 is not covered by the size or side-ratio rules above.
            If RibThickTextBox.Text = "" Or RibThickTextBox.Text = "0" Then
                RibThickTextBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
        End If

        '(1)ガラス構成
        WelbeRa.K_G_kousei(k_No, i) = 0

        'ここから先は合わせガラスについて、中間材チェック
        '合わせガラスの構成を示す中間材
        WelbeRa.SpaciaFlag(k_No, i) = 0
        ' K_G_kousei, SpaciaFlag and Spacia_ami_Flag are cleared on every run that gets this far.
        ' They are set again only by the layout branches below, so a build that matches no branch
        ' ends with all three at 0. K_G_kousei_m is not cleared here.
        WelbeRa.Spacia_ami_Flag(k_No, i) = 0

        '間隔区分４なら空気-空気-空気ずれ　両方ずれなら空気１，（片方ずれ）なら空気２
        '間隔区分２なら空気-空気
        '間隔区分１なら空気
        '2018.02.27ここまで検証

        'ガラス間隔を0として初期化.
        Dim ir As Integer
        ' G_G_gap receives the raw gap-box index for gaps 1 to 5, with -1 where a box has no
        ' selection. Later steps read gap kinds either from this array or straight from the combo
        ' boxes, and the two always agree within this method.
        For ir = 0 To 4
            WelbeRa.G_G_gap(k_No, i, ir) = 0
        Next
        '構成をG_G_gapへセット
        WelbeRa.G_G_gap(k_No, i, 0) = GapKind1ComboBox.SelectedIndex
        WelbeRa.G_G_gap(k_No, i, 1) = GapKind2ComboBox.SelectedIndex
        WelbeRa.G_G_gap(k_No, i, 2) = GapKind3ComboBox.SelectedIndex
        WelbeRa.G_G_gap(k_No, i, 3) = GapKind4ComboBox.SelectedIndex
        WelbeRa.G_G_gap(k_No, i, 4) = GapKind5ComboBox.SelectedIndex

        'ガラス間隔の表示用データを作成
        Dim ip As Integer
        ' Each gap index becomes a display letter: 1 becomes "L", 2 becomes "A" and 3 becomes "V".
        ' Index 0 and -1 both become an empty string, so a two-layer air build shows "A" followed
        ' by four empty entries.
        For ip = 0 To 4
            If WelbeRa.G_G_gap(k_No, i, ip) = 1 Then
                WelbeRa.disp_G_G_gap(k_No, i, ip) = "L"
            ElseIf WelbeRa.G_G_gap(k_No, i, ip) = 2 Then
                WelbeRa.disp_G_G_gap(k_No, i, ip) = "A"
            ElseIf WelbeRa.G_G_gap(k_No, i, ip) = 3 Then
                WelbeRa.disp_G_G_gap(k_No, i, ip) = "V"
            Else
                WelbeRa.disp_G_G_gap(k_No, i, ip) = ""
            End If
        Next

        'セカンドサッシを第一構成に
        If WelbeRa.Num_glass(k_No, i) < 2 Then
            ' This branch is reached with at most one gap. With one layer or none, the sequence
            ' rule has already forced gap 1 to index 0, so only two-layer builds take one of these
            ' branches. Gap kind 1 gives K_G_kousei 1, kind 2 gives 2, and kind 3 gives 0 with
            ' SpaciaFlag set to 1.
            If GapKind1ComboBox.SelectedIndex = 1 Then
                '第一構成によりランク分類をセット　単板　1
                WelbeRa.K_G_kousei(k_No, i) = 1
            ElseIf GapKind1ComboBox.SelectedIndex = 2 Then
                '第一構成によりランク分類をセット　複層　2
                WelbeRa.K_G_kousei(k_No, i) = 2
            ElseIf GapKind1ComboBox.SelectedIndex = 3 Then
                '第一構成によりランク分類をセット　真空　0
                WelbeRa.K_G_kousei(k_No, i) = 0
                WelbeRa.SpaciaFlag(k_No, i) = 1
                ' For a two-layer vacuum build, the first layer's stored kind is replaced by the
                ' fixed index 21. Spacia_ami_Flag is then raised when either layer's kind is index
                ' 3. The K_G_Cal_T lookup further down reads kinds from the combo boxes, not from
                ' K_G_No, so this replacement does not change it.
                WelbeRa.K_G_No(k_No, i, 0) = 21

                '20091105　紫外線カットガードスクリーンは変種を無視する。
                If KindComboBox1.SelectedIndex = 3 Or KindComboBox2.SelectedIndex = 3 Then
                    '紫外線カットガードスクリーン設置
                    WelbeRa.Spacia_ami_Flag(k_No, i) = 1
                End If
            End If
        End If

        ' Two gaps: the pair of gap kinds selects K_G_kousei_m and K_G_kousei. For a vacuum gap,
        ' the stored kind of the layer just before it becomes 21. For example, L then V sets 5, 1
        ' and layer 2's kind, while V then A sets 6, 2 and layer 1's kind. Pairs not listed, such
        ' as A then A in the special mode, leave K_G_kousei at 0 and K_G_kousei_m at its earlier
        ' value.
        If WelbeRa.Num_glass(k_No, i) = 2 Then
            '2018.03.28以下の処理は、中間材はあるが真空でない時に実行される。多部材へ変更
            'これより下の処理は、Sashi_Table_Changeで処理
            '2018.03.28以上の処理は、中間材はあるが真空でない時に実行される
            If WelbeRa.G_G_gap(k_No, i, 0) = 1 And WelbeRa.G_G_gap(k_No, i, 1) = 2 Then
                '単複
                WelbeRa.K_G_kousei_m(k_No, i) = 3
                WelbeRa.K_G_kousei(k_No, i) = 2
            End If

            If WelbeRa.G_G_gap(k_No, i, 0) = 2 And WelbeRa.G_G_gap(k_No, i, 1) = 1 Then
                '複単
                WelbeRa.K_G_kousei_m(k_No, i) = 3
                WelbeRa.K_G_kousei(k_No, i) = 2
            End If

            If WelbeRa.G_G_gap(k_No, i, 0) = 1 And WelbeRa.G_G_gap(k_No, i, 1) = 3 Then
                '単真
                WelbeRa.K_G_kousei_m(k_No, i) = 5
                WelbeRa.K_G_kousei(k_No, i) = 1
                WelbeRa.K_G_No(k_No, i, 1) = 21
            End If

            If WelbeRa.G_G_gap(k_No, i, 0) = 3 And WelbeRa.G_G_gap(k_No, i, 1) = 1 Then
                '真単
                WelbeRa.K_G_kousei_m(k_No, i) = 5
                WelbeRa.K_G_kousei(k_No, i) = 1
                WelbeRa.K_G_No(k_No, i, 0) = 21
            End If

            If WelbeRa.G_G_gap(k_No, i, 0) = 2 And WelbeRa.G_G_gap(k_No, i, 1) = 3 Then
                '複真
                WelbeRa.K_G_kousei_m(k_No, i) = 6
                WelbeRa.K_G_kousei(k_No, i) = 2
                WelbeRa.K_G_No(k_No, i, 1) = 21
            End If

            If WelbeRa.G_G_gap(k_No, i, 0) = 3 And WelbeRa.G_G_gap(k_No, i, 1) = 2 Then
                '真複
                WelbeRa.K_G_kousei_m(k_No, i) = 6
                WelbeRa.K_G_kousei(k_No, i) = 2
                WelbeRa.K_G_No(k_No, i, 0) = 21
            End If
        End If

        ' Three gaps: five patterns are recognised, and each one fixes K_G_kousei_m and
        ' K_G_kousei. Any vacuum gap again marks the layer before it with kind 21, so V, A, L
        ' marks only layer 1. Four and five gaps get no assignment in this part, so their
        ' K_G_kousei stays at the 0 set above.
        If WelbeRa.Num_glass(k_No, i) = 3 Then
            '3板
            If WelbeRa.G_G_gap(k_No, i, 0) = 1 And WelbeRa.G_G_gap(k_No, i, 1) = 2 And WelbeRa.G_G_gap(k_No, i, 2) = 1 Then
                '単複単
                WelbeRa.K_G_kousei_m(k_No, i) = 3
                WelbeRa.K_G_kousei(k_No, i) = 2
            End If

            ' V, L, V can reach this test only in the OptSelected_No 0, Siji_No 0, Cal_No 2 mode,
            ' because elsewhere a middle gap of kind 1 was refused earlier. Both vacuum gaps mark
            ' their leading layer, layers 1 and 3.
            If WelbeRa.G_G_gap(k_No, i, 0) = 3 And WelbeRa.G_G_gap(k_No, i, 1) = 1 And WelbeRa.G_G_gap(k_No, i, 2) = 3 Then
                '真単真
                WelbeRa.K_G_kousei_m(k_No, i) = 5
                WelbeRa.K_G_kousei(k_No, i) = 1
                WelbeRa.K_G_No(k_No, i, 0) = 21
                WelbeRa.K_G_No(k_No, i, 2) = 21
            End If

            If WelbeRa.G_G_gap(k_No, i, 0) = 3 And WelbeRa.G_G_gap(k_No, i, 1) = 2 And WelbeRa.G_G_gap(k_No, i, 2) = 3 Then
                '真複真
                WelbeRa.K_G_kousei_m(k_No, i) = 6
                WelbeRa.K_G_kousei(k_No, i) = 2
                WelbeRa.K_G_No(k_No, i, 0) = 21
                WelbeRa.K_G_No(k_No, i, 2) = 21
            End If

            If WelbeRa.G_G_gap(k_No, i, 0) = 3 And WelbeRa.G_G_gap(k_No, i, 1) = 2 And WelbeRa.G_G_gap(k_No, i, 2) = 1 Then
                '真複単
                WelbeRa.K_G_kousei_m(k_No, i) = 6
                WelbeRa.K_G_kousei(k_No, i) = 2
                WelbeRa.K_G_No(k_No, i, 0) = 21
            End If

            If WelbeRa.G_G_gap(k_No, i, 0) = 1 And WelbeRa.G_G_gap(k_No, i, 1) = 2 And WelbeRa.G_G_gap(k_No, i, 2) = 3 Then
                '単複真
                WelbeRa.K_G_kousei_m(k_No, i) = 6
                WelbeRa.K_G_kousei(k_No, i) = 2
                WelbeRa.K_G_No(k_No, i, 2) = 21
            End If
        End If

        '板厚 配置チェックの部分
        'ガラスサッシの厚を1から始まるindexに変換　−の部分の2byte目を1byte目としてセット　−単板no がマイナスの時に−で欠けないように。
        'ガラスサッシ種類サイズ等を設定

        '板厚 - ガラスサッシ番号をセット
        WelbeRa.K_G_Thick_No(k_No, i, 0) = GlassThickComboBox1.SelectedIndex
        WelbeRa.K_G_Thick_No(k_No, i, 1) = GlassThickComboBox2.SelectedIndex
        WelbeRa.K_G_Thick_No(k_No, i, 2) = GlassThickComboBox3.SelectedIndex
        WelbeRa.K_G_Thick_No(k_No, i, 3) = GlassThickComboBox4.SelectedIndex
        WelbeRa.K_G_Thick_No(k_No, i, 4) = GlassThickComboBox5.SelectedIndex
        WelbeRa.K_G_Thick_No(k_No, i, 5) = GlassThickComboBox6.SelectedIndex

        ' K_G_Thick_No now holds all six thickness-box indexes. For Cal_No 1 or 2, every K_G_Thick
        ' slot takes the selected item as it stands, and the thickness-ratio test further down
        ' reads exactly these values. No "other" entry is singled out in this mode.
        If WelbeRa.Cal_No <> 0 Then
            '修正フラグが入っている時　または	計算書再計算時
            '板厚 - 板厚をセット
            WelbeRa.K_G_Thick(k_No, i, 0) = GlassThickComboBox1.SelectedItem
            WelbeRa.K_G_Thick(k_No, i, 1) = GlassThickComboBox2.SelectedItem
            WelbeRa.K_G_Thick(k_No, i, 2) = GlassThickComboBox3.SelectedItem
            WelbeRa.K_G_Thick(k_No, i, 3) = GlassThickComboBox4.SelectedItem
            WelbeRa.K_G_Thick(k_No, i, 4) = GlassThickComboBox5.SelectedItem
            WelbeRa.K_G_Thick(k_No, i, 5) = GlassThickComboBox6.SelectedItem

        Else
            '修正フラグが入っていない時
            '板厚 - ガラス番号にその他が選択された時ガラスサッシ番号を-2に設定
            'KindComboBoxの最後はその他000mm。GlassThickComboBoxの最後はその他〜mmなので引数を-1して、その他000mn＝その他〜mmと判定する
            If GlassThickComboBox1.SelectedIndex <> -1 Then
                ' Cal_No 0: a thickness index equal to num_G_thick for that layer's kind plus one
                ' is the last, "other" entry. For example, if num_G_thick returns 4, index 5 is
                ' "other". Such a slot gets Thick_No -2, and its K_G_Thick keeps whatever value it
                ' already held. Any other selected index stores the selected item as the
                ' thickness.
                If GlassThickComboBox1.SelectedIndex = WelbeRa.num_G_thick(KindComboBox1.SelectedIndex) + 1 Then
                    WelbeRa.K_G_Thick_No(k_No, i, 0) = -2
                Else
                    WelbeRa.K_G_Thick(k_No, i, 0) = GlassThickComboBox1.SelectedItem
                End If
            End If
            ' Layers 2 to 5 follow the same rule, each compared against num_G_thick for its own
            ' kind. A layer with no thickness selected is left untouched in both arrays.
            If GlassThickComboBox2.SelectedIndex <> -1 Then
                If GlassThickComboBox2.SelectedIndex = WelbeRa.num_G_thick(KindComboBox2.SelectedIndex) + 1 Then
                    WelbeRa.K_G_Thick_No(k_No, i, 1) = -2
                Else
                    WelbeRa.K_G_Thick(k_No, i, 1) = GlassThickComboBox2.SelectedItem
                End If
            End If
            If GlassThickComboBox3.SelectedIndex <> -1 Then
                If GlassThickComboBox3.SelectedIndex = WelbeRa.num_G_thick(KindComboBox3.SelectedIndex) + 1 Then
                    WelbeRa.K_G_Thick_No(k_No, i, 2) = -2
                Else
                    WelbeRa.K_G_Thick(k_No, i, 2) = GlassThickComboBox3.SelectedItem
                End If
            End If
            If GlassThickComboBox4.SelectedIndex <> -1 Then
                If GlassThickComboBox4.SelectedIndex = WelbeRa.num_G_thick(KindComboBox4.SelectedIndex) + 1 Then
                    WelbeRa.K_G_Thick_No(k_No, i, 3) = -2
                Else
                    WelbeRa.K_G_Thick(k_No, i, 3) = GlassThickComboBox4.SelectedItem
                End If
            End If
            If GlassThickComboBox5.SelectedIndex <> -1 Then
                If GlassThickComboBox5.SelectedIndex = WelbeRa.num_G_thick(KindComboBox5.SelectedIndex) + 1 Then
                    WelbeRa.K_G_Thick_No(k_No, i, 4) = -2
                Else
                    WelbeRa.K_G_Thick(k_No, i, 4) = GlassThickComboBox5.SelectedItem
                End If
            End If
        End If

        ' K_G_Cal_T is read from the G_CalThick table, indexed by kind index and thickness index.
        ' Layer 1 is looked up every time; layers 2 to 6 only when a kind is chosen, so the slots
        ' of absent layers keep their earlier values.
        WelbeRa.K_G_Cal_T(k_No, i, 0) = WelbeRa.G_CalThick(KindComboBox1.SelectedIndex, GlassThickComboBox1.SelectedIndex)
        If KindComboBox2.SelectedIndex <> -1 Then
            WelbeRa.K_G_Cal_T(k_No, i, 1) = WelbeRa.G_CalThick(KindComboBox2.SelectedIndex, GlassThickComboBox2.SelectedIndex)
        End If
        If KindComboBox3.SelectedIndex <> -1 Then
            WelbeRa.K_G_Cal_T(k_No, i, 2) = WelbeRa.G_CalThick(KindComboBox3.SelectedIndex, GlassThickComboBox3.SelectedIndex)
        End If
        If KindComboBox4.SelectedIndex <> -1 Then
            WelbeRa.K_G_Cal_T(k_No, i, 3) = WelbeRa.G_CalThick(KindComboBox4.SelectedIndex, GlassThickComboBox4.SelectedIndex)
        End If
        If KindComboBox5.SelectedIndex <> -1 Then
            WelbeRa.K_G_Cal_T(k_No, i, 4) = WelbeRa.G_CalThick(KindComboBox5.SelectedIndex, GlassThickComboBox5.SelectedIndex)
        End If
        If KindComboBox6.SelectedIndex <> -1 Then
            WelbeRa.K_G_Cal_T(k_No, i, 5) = WelbeRa.G_CalThick(KindComboBox6.SelectedIndex, GlassThickComboBox6.SelectedIndex)
        End If


        '間隔層の入力がある場合（2002.10.01変更）
        If WelbeRa.OptSelected_No <> 3 Then
            ' This branch stores air widths when OptSelected_No is not 3 and Siji_No is neither 0
            ' nor 6. K_G_Air receives the width of gap 1 if gap 1 is air, otherwise the width of
            ' gap 2 if that is air, and otherwise nothing new.
            Select Case WelbeRa.Siji_No
                Case 0, 6
                    'do nothing
                Case Else 'Siji_No = 1,2,3,4
                    If WelbeRa.G_G_gap(k_No, i, 0) = 2 Then
                        '空気層の間隔をセット
                        WelbeRa.K_G_Air(k_No, i) = GapThickTextBox1.Text
                    ElseIf WelbeRa.G_G_gap(k_No, i, 1) = 2 Then
                        '空気層の間隔をセット
                        WelbeRa.K_G_Air(k_No, i) = GapThickTextBox2.Text
                    End If
                    Dim nn As Integer
                    ' K_G_Air_m packs the air widths in gap order into slots 0 to 2. For example,
                    ' with gaps A, L, A, the texts of width boxes 1 and 3 land in slots 0 and 1.
                    ' The nn <= 2 guard keeps the index within the three slots, so a fourth air
                    ' gap is ignored. Slots after the last one written are not cleared.
                    nn = 0
                    If nn <= 2 Then     '配列K_G_Air_mの範囲０〜2に入っているかチェック
                        If WelbeRa.G_G_gap(k_No, i, 0) = 2 Then
                            WelbeRa.K_G_Air_m(k_No, i, nn) = GapThickTextBox1.Text
                            nn = nn + 1
                        End If
                    End If
                    If nn <= 2 Then     '配列K_G_Air_mの範囲０〜2に入っているかチェック
                        If WelbeRa.G_G_gap(k_No, i, 1) = 2 Then
                            WelbeRa.K_G_Air_m(k_No, i, nn) = GapThickTextBox2.Text
                            nn = nn + 1
                        End If
                    End If
                    If nn <= 2 Then     '配列K_G_Air_mの範囲０〜2に入っているかチェック
                        If WelbeRa.G_G_gap(k_No, i, 2) = 2 Then
                            WelbeRa.K_G_Air_m(k_No, i, nn) = GapThickTextBox3.Text
                            nn = nn + 1
                        End If
                    End If
                    If nn <= 2 Then     '配列K_G_Air_mの範囲０〜2に入っているかチェック
                        If WelbeRa.G_G_gap(k_No, i, 3) = 2 Then
                            WelbeRa.K_G_Air_m(k_No, i, nn) = GapThickTextBox4.Text
                            nn = nn + 1
                        End If
                    End If
                    If nn <= 2 Then     '配列K_G_Air_mの範囲０〜2に入っているかチェック
                        If WelbeRa.G_G_gap(k_No, i, 4) = 2 Then
                            WelbeRa.K_G_Air_m(k_No, i, nn) = GapThickTextBox5.Text
                            nn = nn + 1
                        End If
                    End If
            End Select
        End If

        ' OptSelected_No 3 fills K_G_Air and K_G_Air_m exactly as the block above does, but
        ' without the Siji_No filter. So in this mode Siji_No 0 and 6 also store their air widths.
        If WelbeRa.OptSelected_No = 3 Then
            '修正再計算（新ver)の時の処理を追加
            If WelbeRa.G_G_gap(k_No, i, 0) = 2 Then
                '空気層の間隔をセット
                WelbeRa.K_G_Air(k_No, i) = GapThickTextBox1.Text
            ElseIf WelbeRa.G_G_gap(k_No, i, 1) = 2 Then
                '空気層の間隔をセット
                WelbeRa.K_G_Air(k_No, i) = GapThickTextBox2.Text
            End If

            ' This uses the same packing as above with its own counter, so the first air gap again
            ' lands in slot 0.
            Dim nnn As Integer
            nnn = 0
            If nnn <= 2 Then     '配列K_G_Air_mの範囲０〜2に入っているかチェック
                If WelbeRa.G_G_gap(k_No, i, 0) = 2 Then
                    WelbeRa.K_G_Air_m(k_No, i, nnn) = GapThickTextBox1.Text
                    nnn = nnn + 1
                End If
            End If
            If nnn <= 2 Then     '配列K_G_Air_mの範囲０〜2に入っているかチェック
                If WelbeRa.G_G_gap(k_No, i, 1) = 2 Then
                    WelbeRa.K_G_Air_m(k_No, i, nnn) = GapThickTextBox2.Text
                    nnn = nnn + 1
                End If
            End If
            If nnn <= 2 Then     '配列K_G_Air_mの範囲０〜2に入っているかチェック
                If WelbeRa.G_G_gap(k_No, i, 2) = 2 Then
                    WelbeRa.K_G_Air_m(k_No, i, nnn) = GapThickTextBox3.Text
                    nnn = nnn + 1
                End If
            End If
            If nnn <= 2 Then     '配列K_G_Air_mの範囲０〜2に入っているかチェック
                If WelbeRa.G_G_gap(k_No, i, 3) = 2 Then
                    WelbeRa.K_G_Air_m(k_No, i, nnn) = GapThickTextBox4.Text
                    nnn = nnn + 1
                End If
            End If
            If nnn <= 2 Then     '配列K_G_Air_mの範囲０〜2に入っているかチェック
                If WelbeRa.G_G_gap(k_No, i, 4) = 2 Then
                    WelbeRa.K_G_Air_m(k_No, i, nnn) = GapThickTextBox5.Text
                    nnn = nnn + 1
                End If
            End If
        End If

        '空気層区分併用などの天候計算用の配列Tempo_K_G_Air_m＝画面から拾った値K_G_Air_mを設定。天候処理に合わせて、K_G_Air_mを再設定するため必要。

        'K_G_Air_mの初期化をする。
        'K_G_Air_m(K_Nom,i,0−2)の空気層の値が残っているため、再設定の時に値が残ってしまい和が大きくなる。
        '今回は板厚で空気層を再設定するため消さない。
        '2018.1.10併用など入力された値を天候計算用の配列にコピーするよう確認
        If WelbeRa.OptSelected_No <> 3 Then
            ' Tempo_K_G_Air_m is positional rather than packed: gap n's width goes to slot n-1,
            ' and only for gaps of kind 2. Slots for non-air gaps keep their old values. For
            ' Siji_No 0 or 6 outside OptSelected_No 3 nothing is written, so the Siji_No 0 pass
            ' below reads whatever the array already held.
            Select Case WelbeRa.Siji_No
                Case 0, 6
                    'do nothing
                Case Else
                    If GapKind1ComboBox.SelectedIndex = 2 Then
                        WelbeRa.Tempo_K_G_Air_m(k_No, i, 0) = GapThickTextBox1.Text
                    End If
                    If GapKind2ComboBox.SelectedIndex = 2 Then
                        WelbeRa.Tempo_K_G_Air_m(k_No, i, 1) = GapThickTextBox2.Text
                    End If
                    If GapKind3ComboBox.SelectedIndex = 2 Then
                        WelbeRa.Tempo_K_G_Air_m(k_No, i, 2) = GapThickTextBox3.Text
                    End If
                    If GapKind4ComboBox.SelectedIndex = 2 Then
                        WelbeRa.Tempo_K_G_Air_m(k_No, i, 3) = GapThickTextBox4.Text
                    End If
                    If GapKind5ComboBox.SelectedIndex = 2 Then
                        WelbeRa.Tempo_K_G_Air_m(k_No, i, 4) = GapThickTextBox5.Text
                    End If
            End Select
        Else

            '修正再計算（新ver)の時の処理を追加
            If GapKind1ComboBox.SelectedIndex = 2 Then
                ' OptSelected_No 3 writes the positional widths for every Siji_No, so the Siji_No
                ' 0 pass below sees the values just typed.
                WelbeRa.Tempo_K_G_Air_m(k_No, i, 0) = GapThickTextBox1.Text
            End If
            If GapKind2ComboBox.SelectedIndex = 2 Then
                WelbeRa.Tempo_K_G_Air_m(k_No, i, 1) = GapThickTextBox2.Text
            End If
            If GapKind3ComboBox.SelectedIndex = 2 Then
                WelbeRa.Tempo_K_G_Air_m(k_No, i, 2) = GapThickTextBox3.Text
            End If
            If GapKind4ComboBox.SelectedIndex = 2 Then
                WelbeRa.Tempo_K_G_Air_m(k_No, i, 3) = GapThickTextBox4.Text
            End If
            If GapKind5ComboBox.SelectedIndex = 2 Then
                WelbeRa.Tempo_K_G_Air_m(k_No, i, 4) = GapThickTextBox5.Text
            End If

        End If

        '天候処理時にK_g_Air_mへのセットを行う模様。
        k_mount = 0
        ' Both counters and TIG_Flag start at 0 on every call. TIG_Flag can become 1 only in the
        ' Siji_No 0 pass that follows, so in every other mode the TIG branch and the TIG ratio
        ' cases are skipped.
        Tempo_k_mount = 0
        WelbeRa.TIG_Flag(k_No, i) = 0

        '天候処理の時？
        If WelbeRa.Siji_No = 0 Then 'OK
            ' 無計算での天候処理時（SashiDes_No = 0&）は空気層の位置を変えてはいけない

            Dim k_sub As Integer
            ' For Siji_No 0, K_G_Air_m is rebuilt from the positional Tempo values in gap order.
            ' The third air gap found is first written to slot 2 and then refused with a message,
            ' so any layout with three air gaps is rejected in this mode. Exactly two air gaps,
            ' for example A, L, A, set TIG_Flag to 1.
            For k_sub = 0 To 4    '6段から5段に変更
                If WelbeRa.G_G_gap(k_No, i, k_sub) = 2 Then '２is空気
                    '-- 2018.02.08公調委
                    WelbeRa.K_G_Air_m(k_No, i, k_mount) = WelbeRa.Tempo_K_G_Air_m(k_No, i, k_sub)
                    k_mount = k_mount + 1
                    If k_mount < 3 Then
                    Else
                        MessageBox.Show("ガラス構成エラー：空気層は2つまでです。")
                        WelbeRa.glass_chk(k_No, i) = 0
                        Exit Sub
                    End If
                End If
            Next

            If k_mount = 2 Then
                WelbeRa.TIG_Flag(k_No, i) = 1
            End If
        End If

        'G_G_gapにより再度K_G_Air_mの設定を行う。
        If WelbeRa.TIG_Flag(k_No, i) = 1 Then

            ' With TIG_Flag set, the per-gap widths are read again from the boxes and K_G_Air_m is
            ' repacked from them. For Siji_No 0 an air box is enabled only with Cal_No 2 or
            ' OptSelected_No 3; a disabled box is empty, so its gap keeps its Tempo value.
            If GapKind1ComboBox.SelectedIndex = 2 And GapThickTextBox1.Enabled Then
                WelbeRa.Tempo_K_G_Air_m(k_No, i, 0) = GapThickTextBox1.Text
            End If
            If GapKind2ComboBox.SelectedIndex = 2 And GapThickTextBox2.Enabled Then
                WelbeRa.Tempo_K_G_Air_m(k_No, i, 1) = GapThickTextBox2.Text
            End If
            If GapKind3ComboBox.SelectedIndex = 2 And GapThickTextBox3.Enabled Then
                WelbeRa.Tempo_K_G_Air_m(k_No, i, 2) = GapThickTextBox3.Text
            End If
            If GapKind4ComboBox.SelectedIndex = 2 And GapThickTextBox4.Enabled Then
                WelbeRa.Tempo_K_G_Air_m(k_No, i, 3) = GapThickTextBox4.Text
            End If
            If GapKind5ComboBox.SelectedIndex = 2 And GapThickTextBox5.Enabled Then
                WelbeRa.Tempo_K_G_Air_m(k_No, i, 4) = GapThickTextBox5.Text
            End If

            ' The repack uses its own counter, so slots 0 and 1 are rewritten in the same gap
            ' order as the pass above, now from widths that may have just been read from enabled
            ' boxes.
            Dim k_sub As Integer
            For k_sub = 0 To 4
                If WelbeRa.G_G_gap(k_No, i, k_sub) = 2 Then '２is空気
                    WelbeRa.K_G_Air_m(k_No, i, Tempo_k_mount) = WelbeRa.Tempo_K_G_Air_m(k_No, i, k_sub)
                    Tempo_k_mount = Tempo_k_mount + 1
                End If
            Next

            ' k_cunt runs from gap index 0 up to Num_glass. At a vacuum gap, both layers around it
            ' get kind 21, and the extra increment inside the loop makes the next test skip one
            ' gap. For example, with gaps A, V, A the kinds of layers 2 and 3 become 21, and gap
            ' index 2 is not examined.
            Dim k_cunt As Single

            '空気が無い時の処理！！！
            '中間材が必要かどうか判断しフラグを立てるプログラム
            For k_cunt = 0 To WelbeRa.Num_glass(k_No, i)
                If WelbeRa.G_G_gap(k_No, i, k_cunt) = 3 Then
                    WelbeRa.K_G_No(k_No, i, k_cunt) = 21
                    WelbeRa.K_G_No(k_No, i, k_cunt + 1) = 21
                    k_cunt = k_cunt + 1
                Else
                End If
            Next
        End If

        '計算書再計算（新ver）と天候評価を除く時に次の条件チェック処理を行う
        '板厚比チェック
        If WelbeRa.Cal_No = 1 Or WelbeRa.Cal_No = 2 Then
            '枚数別
            If WelbeRa.Num_glass(k_No, i) = 0 Then
                '単板　あり得ない
            ElseIf WelbeRa.Num_glass(k_No, i) = 1 Then
                ' The thickness-ratio test runs for Cal_No 1 or 2 and uses the K_G_Thick values
                ' stored by the all-six branch. Layers are split into groups at air gaps, each
                ' group's thicknesses are summed, and the thickest group may be at most 2.5 times
                ' the thinnest. With one gap, only an air gap is checked. For example, 10 and 4
                ' give 2.5 and pass, while 12 and 4 give 3 and fail.
                If GapKind1ComboBox.SelectedIndex = 2 Then
                    '複層ガラス
                    thick_a = WelbeRa.K_G_Thick(k_No, i, 0)
                    thick_c = WelbeRa.K_G_Thick(k_No, i, 1)
                    If thick_a > thick_c Then
                        max_thick = thick_a
                        min_thick = thick_c
                    Else
                        max_thick = thick_c
                        min_thick = thick_a
                    End If
                    '外側厚板/内側薄板が2.5を超える場合はメッセージ表示
                    If max_thick / min_thick > 2.5 Then
                        MessageBox.Show("複層ガラスの板厚比（厚板/薄板）が2.5を超えています")
                        GlassThickComboBox1.Focus()
                        WelbeRa.glass_chk(k_No, i) = 0
                        Exit Sub
                    End If
                End If
            ElseIf WelbeRa.Num_glass(k_No, i) = 2 Then
                ' Two gaps without TIG_Flag are treated as one split: after layer 1 if gap 1 is
                ' air, otherwise after layer 2. For example, with gap 1 air and thicknesses 8, 3
                ' and 3, the groups are 8 and 6, a ratio of about 1.33. Every refusal in this
                ' block focuses the first thickness box, whichever layer is at fault.
                If WelbeRa.TIG_Flag(k_No, i) = 0 Then
                    If GapKind1ComboBox.SelectedIndex = 2 Then
                        thick_a = WelbeRa.K_G_Thick(k_No, i, 0)
                        thick_c = WelbeRa.K_G_Thick(k_No, i, 1) + WelbeRa.K_G_Thick(k_No, i, 2)
                    Else
                        thick_a = WelbeRa.K_G_Thick(k_No, i, 0) + WelbeRa.K_G_Thick(k_No, i, 1)
                        thick_c = WelbeRa.K_G_Thick(k_No, i, 2)
                    End If
                    If thick_a > thick_c Then
                        max_thick = thick_a
                        min_thick = thick_c
                    Else
                        max_thick = thick_c
                        min_thick = thick_a
                    End If
                    '外側厚板/内側薄板が２．５を超える場合はメッセージ表示
                    If max_thick / min_thick > 2.5 Then
                        MessageBox.Show("複層ガラスの板厚比（厚板/薄板）が2.5を超えています")
                        GlassThickComboBox1.Focus()
                        WelbeRa.glass_chk(k_No, i) = 0
                        Exit Sub
                    End If
                Else
                    '空気層が2つの時
                    thick_a = WelbeRa.K_G_Thick(k_No, i, 0)
                    ' With TIG_Flag set and two gaps, both gaps are air, so each of the three
                    ' layers forms its own group. For example, 6, 3 and 12 give 12 / 3 = 4 and
                    ' fail.
                    thick_b = WelbeRa.K_G_Thick(k_No, i, 1)
                    thick_c = WelbeRa.K_G_Thick(k_No, i, 2)
                    '最大の厚さ（max_thick)を探す
                    max_thick = thick_a
                    If max_thick < thick_b Then
                        max_thick = thick_b
                    End If
                    If max_thick < thick_c Then
                        max_thick = thick_c
                    End If
                    '最小の厚さ(min_thick)を探す
                    min_thick = thick_a
                    If min_thick > thick_b Then
                        min_thick = thick_b
                    End If
                    If min_thick > thick_c Then
                        min_thick = thick_c
                    End If
                    '外側厚板/内側薄板が２．５を超える場合はメッセージ表示
                    If max_thick / min_thick > 2.5 Then
                        MessageBox.Show("複層ガラスの板厚比（厚板/薄板）が2.5を超えています")
                        GlassThickComboBox1.Focus()
                        WelbeRa.glass_chk(k_No, i) = 0
                        Exit Sub
                    End If
                End If
            ElseIf WelbeRa.Num_glass(k_No, i) = 3 Then
                ' Three gaps without TIG_Flag always split between layers 2 and 3, comparing (1+2)
                ' against (3+4) whatever the gap kinds are.
                If WelbeRa.TIG_Flag(k_No, i) = 0 Then
                    thick_a = WelbeRa.K_G_Thick(k_No, i, 0) + WelbeRa.K_G_Thick(k_No, i, 1)
                    thick_c = WelbeRa.K_G_Thick(k_No, i, 2) + WelbeRa.K_G_Thick(k_No, i, 3)
                    If thick_a > thick_c Then
                        max_thick = thick_a
                        min_thick = thick_c
                    Else
                        max_thick = thick_c
                        min_thick = thick_a
                    End If
                    '外側厚板/内側薄板が２．５を超える場合はメッセージ表示
                    If max_thick / min_thick > 2.5 Then
                        MessageBox.Show("複層ガラスの板厚比（厚板/薄板）が2.5を超えています")
                        GlassThickComboBox1.Focus()
                        WelbeRa.glass_chk(k_No, i) = 0
                        Exit Sub
                    End If
                Else
                    '空気層が2つの時
                    If GapKind1ComboBox.SelectedIndex = 2 And GapKind2ComboBox.SelectedIndex = 2 Then
                        ' With TIG_Flag set, exactly two of the three gaps are air, and that pair
                        ' decides the three groups. For example, air at gaps 1 and 2 gives layer
                        ' 1, layer 2 and layers 3+4. The three listed pairs cover every way of
                        ' choosing two of three gaps.
                        thick_a = WelbeRa.K_G_Thick(k_No, i, 0)
                        thick_b = WelbeRa.K_G_Thick(k_No, i, 1)
                        thick_c = WelbeRa.K_G_Thick(k_No, i, 2) + WelbeRa.K_G_Thick(k_No, i, 3)
                    ElseIf GapKind1ComboBox.SelectedIndex = 2 And GapKind3ComboBox.SelectedIndex = 2 Then
                        thick_a = WelbeRa.K_G_Thick(k_No, i, 0)
                        thick_b = WelbeRa.K_G_Thick(k_No, i, 1) + WelbeRa.K_G_Thick(k_No, i, 2)
                        thick_c = WelbeRa.K_G_Thick(k_No, i, 3)
                    ElseIf GapKind2ComboBox.SelectedIndex = 2 And GapKind3ComboBox.SelectedIndex = 2 Then
                        thick_a = WelbeRa.K_G_Thick(k_No, i, 0) + WelbeRa.K_G_Thick(k_No, i, 1)
                        thick_b = WelbeRa.K_G_Thick(k_No, i, 2)
                        thick_c = WelbeRa.K_G_Thick(k_No, i, 3)
                    End If
                    '最大の厚さ（max_thick)を探す
                    max_thick = thick_a
                    If max_thick < thick_b Then
                        max_thick = thick_b
                    End If
                    If max_thick < thick_c Then
                        max_thick = thick_c
                    End If
                    '最小の厚さ(min_thick)を探す
                    min_thick = thick_a
                    If min_thick > thick_b Then
                        min_thick = thick_b
                    End If
                    If min_thick > thick_c Then
                        min_thick = thick_c
                    End If
                    '外側厚板/内側薄板が２．５を超える場合はメッセージ表示
                    If max_thick / min_thick > 2.5 Then
                        MessageBox.Show("複層ガラスの板厚比（厚板/薄板）が2.5を超えています")
                        GlassThickComboBox1.Focus()
                        WelbeRa.glass_chk(k_No, i) = 0
                        Exit Sub
                    End If
                End If
            ElseIf WelbeRa.Num_glass(k_No, i) = 4 Then
                '面材数４の時
                If GapKind1ComboBox.SelectedIndex = 2 And GapKind3ComboBox.SelectedIndex = 2 Then
                    '空気層が2つ”2辺”の時は設定
                    thick_a = WelbeRa.K_G_Thick(k_No, i, 0)
                    ' With four gaps, each pair of air gaps gives three groups and a single air
                    ' gap gives two. Gaps 1 and 3 air give layer 1, layers 2 + 3 and layers 4 + 5.
                    thick_b = WelbeRa.K_G_Thick(k_No, i, 1) + WelbeRa.K_G_Thick(k_No, i, 2)
                    thick_c = WelbeRa.K_G_Thick(k_No, i, 3) + WelbeRa.K_G_Thick(k_No, i, 4)
                ElseIf GapKind2ComboBox.SelectedIndex = 2 And GapKind3ComboBox.SelectedIndex = 2 Then
                    '空気層が2つ”2辺”の時は設定
                    thick_a = WelbeRa.K_G_Thick(k_No, i, 0) + WelbeRa.K_G_Thick(k_No, i, 1)
                    thick_b = WelbeRa.K_G_Thick(k_No, i, 2)
                    thick_c = WelbeRa.K_G_Thick(k_No, i, 3) + WelbeRa.K_G_Thick(k_No, i, 4)
                ElseIf GapKind2ComboBox.SelectedIndex = 2 And GapKind4ComboBox.SelectedIndex = 2 Then
                    '空気層が2つ”2辺”の時は設定
                    thick_a = WelbeRa.K_G_Thick(k_No, i, 0) + WelbeRa.K_G_Thick(k_No, i, 1)
                    thick_b = WelbeRa.K_G_Thick(k_No, i, 2) + WelbeRa.K_G_Thick(k_No, i, 3)
                    thick_c = WelbeRa.K_G_Thick(k_No, i, 4)
                ElseIf GapKind1ComboBox.SelectedIndex = 2 And GapKind4ComboBox.SelectedIndex = 2 Then
                    '空気層が2つ”2辺”の時は設定
                    thick_a = WelbeRa.K_G_Thick(k_No, i, 0)
                    thick_b = WelbeRa.K_G_Thick(k_No, i, 1) + WelbeRa.K_G_Thick(k_No, i, 2) + WelbeRa.K_G_Thick(k_No, i, 3)
                    thick_c = WelbeRa.K_G_Thick(k_No, i, 4)
                ElseIf GapKind1ComboBox.SelectedIndex = 2 And GapKind2ComboBox.SelectedIndex = 2 Then
                    '空気層が2つ”2辺”の時は設定
                    thick_a = WelbeRa.K_G_Thick(k_No, i, 0)
                    thick_b = WelbeRa.K_G_Thick(k_No, i, 1)
                    thick_c = WelbeRa.K_G_Thick(k_No, i, 2) + WelbeRa.K_G_Thick(k_No, i, 3) + WelbeRa.K_G_Thick(k_No, i, 4)
                ElseIf GapKind3ComboBox.SelectedIndex = 2 And GapKind4ComboBox.SelectedIndex = 2 Then
                    '空気層が2つ”2辺”の時は設定
                    thick_a = WelbeRa.K_G_Thick(k_No, i, 0) + WelbeRa.K_G_Thick(k_No, i, 1) + WelbeRa.K_G_Thick(k_No, i, 2)
                    thick_b = WelbeRa.K_G_Thick(k_No, i, 3)
                    thick_c = WelbeRa.K_G_Thick(k_No, i, 4)
                ElseIf GapKind1ComboBox.SelectedIndex = 2 And GapKind2ComboBox.SelectedIndex <> 2 And GapKind3ComboBox.SelectedIndex <> 2 And GapKind4ComboBox.SelectedIndex <> 2 Then
                    ' A single air gap gives two groups. thick_b copies thick_a so that the
                    ' three-way maximum and minimum below reduce to a two-group comparison.
                    ' Because the ElseIf chain takes the first match, a layout with air at gaps 1,
                    ' 2 and 3 is grouped by the gap 1 and 3 pattern.
                    thick_a = WelbeRa.K_G_Thick(k_No, i, 0)
                    thick_c = WelbeRa.K_G_Thick(k_No, i, 1) + WelbeRa.K_G_Thick(k_No, i, 2) + WelbeRa.K_G_Thick(k_No, i, 3) + WelbeRa.K_G_Thick(k_No, i, 4)
                    thick_b = thick_a
                ElseIf GapKind2ComboBox.SelectedIndex = 2 And GapKind1ComboBox.SelectedIndex <> 2 And GapKind3ComboBox.SelectedIndex <> 2 And GapKind4ComboBox.SelectedIndex <> 2 Then
                    thick_a = WelbeRa.K_G_Thick(k_No, i, 0) + WelbeRa.K_G_Thick(k_No, i, 1)
                    thick_c = WelbeRa.K_G_Thick(k_No, i, 2) + WelbeRa.K_G_Thick(k_No, i, 3) + WelbeRa.K_G_Thick(k_No, i, 4)
                    thick_b = thick_a
                ElseIf GapKind3ComboBox.SelectedIndex = 2 And GapKind1ComboBox.SelectedIndex <> 2 And GapKind2ComboBox.SelectedIndex <> 2 And GapKind4ComboBox.SelectedIndex <> 2 Then
                    thick_a = WelbeRa.K_G_Thick(k_No, i, 0) + WelbeRa.K_G_Thick(k_No, i, 1) + WelbeRa.K_G_Thick(k_No, i, 2)
                    thick_c = WelbeRa.K_G_Thick(k_No, i, 3) + WelbeRa.K_G_Thick(k_No, i, 4)
                    thick_b = thick_a
                ElseIf GapKind4ComboBox.SelectedIndex = 2 And GapKind1ComboBox.SelectedIndex <> 2 And GapKind2ComboBox.SelectedIndex <> 2 And GapKind3ComboBox.SelectedIndex <> 2 Then
                    thick_a = WelbeRa.K_G_Thick(k_No, i, 0) + WelbeRa.K_G_Thick(k_No, i, 1) + WelbeRa.K_G_Thick(k_No, i, 2) + WelbeRa.K_G_Thick(k_No, i, 3)
                    thick_c = WelbeRa.K_G_Thick(k_No, i, 4)
                    thick_b = thick_a
                End If
                '最大の厚さ（max_thick)を探す
                max_thick = thick_a
                If max_thick < thick_b Then
                    max_thick = thick_b
                End If
                If max_thick < thick_c Then
                    max_thick = thick_c
                End If

                '最小の厚さ(min_thick)を探す
                min_thick = thick_a
                If min_thick > thick_b Then
                    min_thick = thick_b
                End If
                If min_thick > thick_c Then
                    min_thick = thick_c
                End If

                '外側厚板/内側薄板が２．５を超える場合はメッセージ表示
                If max_thick / min_thick > 2.5 Then
                    MessageBox.Show("複層ガラスの板厚比（厚板/薄板）が2.5を超えています")
                    GlassThickComboBox1.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                End If
            ElseIf WelbeRa.Num_glass(k_No, i) = 5 Then
                ' Five gaps use a fixed grouping of layers 1+2, 3+4 and 5+6, whatever the gap
                ' kinds are. For example, 6+6, 5+5 and 3+3 give 12 / 6 = 2 and pass.
                thick_a = WelbeRa.K_G_Thick(k_No, i, 0) + WelbeRa.K_G_Thick(k_No, i, 1)
                thick_b = WelbeRa.K_G_Thick(k_No, i, 2) + WelbeRa.K_G_Thick(k_No, i, 3)
                thick_c = WelbeRa.K_G_Thick(k_No, i, 4) + WelbeRa.K_G_Thick(k_No, i, 5)
                '最大の厚さ（max_thick)を探す
                max_thick = thick_a
                If max_thick < thick_b Then
                    max_thick = thick_b
                End If
                If max_thick < thick_c Then
                    max_thick = thick_c
                End If

                '最小の厚さ(min_thick)を探す
                min_thick = thick_a
                If min_thick > thick_b Then
                    min_thick = thick_b
                End If
                If min_thick > thick_c Then
                    min_thick = thick_c
                End If
                '外側厚板/内側薄板が２．５を超える場合はメッセージ表示
                If max_thick / min_thick > 2.5 Then
                    MessageBox.Show("複層ガラスの板厚比（厚板/薄板）が2.5を超えています")
                    GlassThickComboBox1.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                End If
            End If


        End If

        'その他板厚の時の入力チェック　下の方のその他checkと、最小寸法配列を拾って重複している、板厚ゼロの時のチェックはここに移動して
        '*************************************************************

        '計算書作成されない時にこのプログラムを使用する様に変更する
        If WelbeRa.Cal_No = 0 Then
            ' Cal_No 0 only. Here the rules concern the "other" thickness entry, index
            ' num_G_thick(kind) + 1, and they depend on the gap count. A single layer must use
            ' "other"; choosing a listed thickness is refused.
            If WelbeRa.Num_glass(k_No, i) = 0 Then
                '単板　その他板厚
                If GlassThickComboBox1.SelectedIndex <> WelbeRa.num_G_thick(KindComboBox1.SelectedIndex) + 1 Then
                    GlassThickComboBox1.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                End If
            End If

            ' One gap: at least one of the two layers must be "other", otherwise the first box is
            ' refused. If both are "other", they must share a kind, otherwise the second box is
            ' refused. Exactly one "other" passes.
            If WelbeRa.Num_glass(k_No, i) = 1 Then
                '複層ガラス　その他板厚（どっちもその他の時はエラー（仕切部材を使用するよう指示)
                If GlassThickComboBox1.SelectedIndex = WelbeRa.num_G_thick(KindComboBox1.SelectedIndex) + 1 And GlassThickComboBox2.SelectedIndex = WelbeRa.num_G_thick(KindComboBox2.SelectedIndex) + 1 Then
                    If KindComboBox1.SelectedIndex <> KindComboBox2.SelectedIndex Then
                        GlassThickComboBox2.Focus()
                        WelbeRa.glass_chk(k_No, i) = 0
                        Exit Sub
                    End If
                ElseIf GlassThickComboBox1.SelectedIndex <> WelbeRa.num_G_thick(KindComboBox1.SelectedIndex) + 1 And GlassThickComboBox2.SelectedIndex <> WelbeRa.num_G_thick(KindComboBox2.SelectedIndex) + 1 Then
                    '複層ガラス　全てそれぞれ既定選択
                    GlassThickComboBox1.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                End If
            End If

            ' Two gaps: at least one of the three layers must be "other". The gap pattern then
            ' decides how "other" layers may combine. With gap 1 air, or L then V, layer 1 stands
            ' alone and layers 2 and 3 form a pair. With gap 2 air, or V then L, layers 1 and 2
            ' form the pair and layer 3 stands alone.
            If WelbeRa.Num_glass(k_No, i) = 2 Then
                '面材数２でその他板厚（どれかが選択してあればOK)
                If GlassThickComboBox1.SelectedIndex <> WelbeRa.num_G_thick(KindComboBox1.SelectedIndex) + 1 And GlassThickComboBox2.SelectedIndex <> WelbeRa.num_G_thick(KindComboBox2.SelectedIndex) + 1 And GlassThickComboBox3.SelectedIndex <> WelbeRa.num_G_thick(KindComboBox3.SelectedIndex) + 1 Then
                    GlassThickComboBox1.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                End If
                '面材数２で合わせの時（どれかが”その他”の場合の処理）
                If GapKind1ComboBox.SelectedIndex = 2 Then
                    ' Gap 1 air: "other" on layer 1 together with layer 2 or layer 3 is refused.
                    ' "Other" on layers 2 and 3 together passes only when both have the same kind.
                    ' For example, kinds 0, 1, 1 with layers 2 and 3 "other" pass, while layers 1
                    ' and 3 "other" put focus on the third box.
                    If GlassThickComboBox1.SelectedIndex = WelbeRa.num_G_thick(KindComboBox1.SelectedIndex) + 1 Then
                        '第1面材がその他の時
                        If GlassThickComboBox2.SelectedIndex = WelbeRa.num_G_thick(KindComboBox2.SelectedIndex) + 1 Then
                            GlassThickComboBox2.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        ElseIf GlassThickComboBox3.SelectedIndex = WelbeRa.num_G_thick(KindComboBox3.SelectedIndex) + 1 Then
                            GlassThickComboBox3.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        End If
                    ElseIf GlassThickComboBox2.SelectedIndex = WelbeRa.num_G_thick(KindComboBox2.SelectedIndex) + 1 Then
                        '第2面材がその他の時
                        If GlassThickComboBox1.SelectedIndex = WelbeRa.num_G_thick(KindComboBox1.SelectedIndex) + 1 Then
                            GlassThickComboBox1.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        ElseIf KindComboBox2.SelectedIndex <> KindComboBox3.SelectedIndex Then
                            If GlassThickComboBox3.SelectedIndex = WelbeRa.num_G_thick(KindComboBox3.SelectedIndex) + 1 Then
                                GlassThickComboBox3.Focus()
                                WelbeRa.glass_chk(k_No, i) = 0
                                Exit Sub
                            End If
                        End If
                    ElseIf GlassThickComboBox3.SelectedIndex = WelbeRa.num_G_thick(KindComboBox3.SelectedIndex) + 1 Then
                        '第3面材がその他の板厚の時
                        If GlassThickComboBox1.SelectedIndex = WelbeRa.num_G_thick(KindComboBox1.SelectedIndex) + 1 Then
                            GlassThickComboBox1.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        ElseIf KindComboBox2.SelectedIndex <> KindComboBox3.SelectedIndex Then
                            If GlassThickComboBox2.SelectedIndex = WelbeRa.num_G_thick(KindComboBox2.SelectedIndex) + 1 Then
                                GlassThickComboBox2.Focus()
                                WelbeRa.glass_chk(k_No, i) = 0
                                Exit Sub
                            End If
                        End If
                    End If
                End If
                '面材数２で合わせの時（どれかが”その他”の場合の処理）
                If GapKind1ComboBox.SelectedIndex = 1 And GapKind2ComboBox.SelectedIndex = 3 Then
                    ' L then V applies the same grouping as gap 1 air, with layer 1 alone and
                    ' layers 2 and 3 as the pair.
                    If GlassThickComboBox1.SelectedIndex = WelbeRa.num_G_thick(KindComboBox1.SelectedIndex) + 1 Then
                        '第1面材がその他の時
                        If GlassThickComboBox2.SelectedIndex = WelbeRa.num_G_thick(KindComboBox2.SelectedIndex) + 1 Then
                            GlassThickComboBox2.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        ElseIf GlassThickComboBox3.SelectedIndex = WelbeRa.num_G_thick(KindComboBox3.SelectedIndex) + 1 Then
                            GlassThickComboBox3.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        End If
                    ElseIf GlassThickComboBox2.SelectedIndex = WelbeRa.num_G_thick(KindComboBox2.SelectedIndex) + 1 Then
                        '第2面材がその他の時
                        If GlassThickComboBox1.SelectedIndex = WelbeRa.num_G_thick(KindComboBox1.SelectedIndex) + 1 Then
                            GlassThickComboBox1.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        ElseIf KindComboBox2.SelectedIndex <> KindComboBox3.SelectedIndex Then
                            If GlassThickComboBox3.SelectedIndex = WelbeRa.num_G_thick(KindComboBox3.SelectedIndex) + 1 Then
                                GlassThickComboBox3.Focus()
                                WelbeRa.glass_chk(k_No, i) = 0
                                Exit Sub
                            End If
                        End If
                    ElseIf GlassThickComboBox3.SelectedIndex = WelbeRa.num_G_thick(KindComboBox3.SelectedIndex) + 1 Then
                        '第3面材がその他の板厚の時
                        If GlassThickComboBox1.SelectedIndex = WelbeRa.num_G_thick(KindComboBox1.SelectedIndex) + 1 Then
                            GlassThickComboBox1.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        ElseIf KindComboBox2.SelectedIndex <> KindComboBox3.SelectedIndex Then
                            If GlassThickComboBox2.SelectedIndex = WelbeRa.num_G_thick(KindComboBox2.SelectedIndex) + 1 Then
                                GlassThickComboBox2.Focus()
                                WelbeRa.glass_chk(k_No, i) = 0
                                Exit Sub
                            End If
                        End If
                    End If
                End If
                '面材数２で合わせの時（どれかが”その他”の場合の処理）
                If GapKind2ComboBox.SelectedIndex = 2 Then
                    ' Gap 2 air: layers 1 and 2 may both be "other" only when their kinds are
                    ' equal. "Other" on layer 3 together with either of them is refused, with
                    ' focus on the box tested second.
                    If GlassThickComboBox1.SelectedIndex = WelbeRa.num_G_thick(KindComboBox1.SelectedIndex) + 1 Then
                        '第1面材がその他の時
                        If KindComboBox1.SelectedIndex <> KindComboBox2.SelectedIndex Then
                            If GlassThickComboBox2.SelectedIndex = WelbeRa.num_G_thick(KindComboBox2.SelectedIndex) + 1 Then
                                GlassThickComboBox2.Focus()
                                WelbeRa.glass_chk(k_No, i) = 0
                                Exit Sub
                            End If
                        End If
                        If GlassThickComboBox3.SelectedIndex = WelbeRa.num_G_thick(KindComboBox3.SelectedIndex) + 1 Then
                            GlassThickComboBox3.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        End If
                    ElseIf GlassThickComboBox2.SelectedIndex = WelbeRa.num_G_thick(KindComboBox2.SelectedIndex) + 1 Then
                        '第2面材がその他の時
                        If KindComboBox1.SelectedIndex <> KindComboBox2.SelectedIndex Then
                            If GlassThickComboBox1.SelectedIndex = WelbeRa.num_G_thick(KindComboBox1.SelectedIndex) + 1 Then
                                GlassThickComboBox1.Focus()
                                WelbeRa.glass_chk(k_No, i) = 0
                                Exit Sub
                            End If
                        End If
                        If GlassThickComboBox3.SelectedIndex = WelbeRa.num_G_thick(KindComboBox3.SelectedIndex) + 1 Then
                            GlassThickComboBox3.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        End If
                    ElseIf GlassThickComboBox3.SelectedIndex = WelbeRa.num_G_thick(KindComboBox3.SelectedIndex) + 1 Then
                        '第3面材がその他の板厚の時
                        If GlassThickComboBox1.SelectedIndex = WelbeRa.num_G_thick(KindComboBox1.SelectedIndex) + 1 Then
                            GlassThickComboBox1.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        End If
                        If GlassThickComboBox2.SelectedIndex = WelbeRa.num_G_thick(KindComboBox2.SelectedIndex) + 1 Then
                            GlassThickComboBox2.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        End If
                    End If

                End If
                '面材数２で合わせの時（どれかが”その他”の場合の処理）
                If GapKind1ComboBox.SelectedIndex = 3 And GapKind2ComboBox.SelectedIndex = 1 Then
                    ' V then L applies the gap 2 air grouping, with layers 1 and 2 as the pair and
                    ' layer 3 alone.
                    If GlassThickComboBox1.SelectedIndex = WelbeRa.num_G_thick(KindComboBox1.SelectedIndex) + 1 Then
                        '第1面材がその他の時
                        If KindComboBox1.SelectedIndex <> KindComboBox2.SelectedIndex Then
                            If GlassThickComboBox2.SelectedIndex = WelbeRa.num_G_thick(KindComboBox2.SelectedIndex) + 1 Then
                                GlassThickComboBox2.Focus()
                                WelbeRa.glass_chk(k_No, i) = 0
                                Exit Sub
                            End If
                        End If
                        If GlassThickComboBox3.SelectedIndex = WelbeRa.num_G_thick(KindComboBox3.SelectedIndex) + 1 Then
                            GlassThickComboBox3.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        End If
                    ElseIf GlassThickComboBox2.SelectedIndex = WelbeRa.num_G_thick(KindComboBox2.SelectedIndex) + 1 Then
                        '第2面材がその他の時
                        If KindComboBox1.SelectedIndex <> KindComboBox2.SelectedIndex Then
                            If GlassThickComboBox1.SelectedIndex = WelbeRa.num_G_thick(KindComboBox1.SelectedIndex) + 1 Then
                                GlassThickComboBox1.Focus()
                                WelbeRa.glass_chk(k_No, i) = 0
                                Exit Sub
                            End If
                        End If
                        If GlassThickComboBox3.SelectedIndex = WelbeRa.num_G_thick(KindComboBox3.SelectedIndex) + 1 Then
                            GlassThickComboBox3.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        End If
                    ElseIf GlassThickComboBox3.SelectedIndex = WelbeRa.num_G_thick(KindComboBox3.SelectedIndex) + 1 Then
                        '第3面材がその他の板厚の時
                        If GlassThickComboBox1.SelectedIndex = WelbeRa.num_G_thick(KindComboBox1.SelectedIndex) + 1 Then
                            GlassThickComboBox1.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        End If
                        If GlassThickComboBox2.SelectedIndex = WelbeRa.num_G_thick(KindComboBox2.SelectedIndex) + 1 Then
                            GlassThickComboBox2.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        End If
                    End If
                End If
            End If

            If WelbeRa.Num_glass(k_No, i) = 3 Then
                'その他板厚
                Dim ij As Integer
                ij = 0
                ' Three gaps: at least one of the four layers must be "other", otherwise the first
                ' thickness box is refused.
                If GlassThickComboBox1.SelectedIndex <> WelbeRa.num_G_thick(KindComboBox1.SelectedIndex) + 1 And GlassThickComboBox2.SelectedIndex <> WelbeRa.num_G_thick(KindComboBox2.SelectedIndex) + 1 And GlassThickComboBox3.SelectedIndex <> WelbeRa.num_G_thick(KindComboBox3.SelectedIndex) + 1 And GlassThickComboBox4.SelectedIndex <> WelbeRa.num_G_thick(KindComboBox4.SelectedIndex) + 1 Then
                    GlassThickComboBox1.Focus()
                    WelbeRa.glass_chk(k_No, i) = 0
                    Exit Sub
                End If
                ' ij becomes 1, which skips every pair rule below, only when all four layers are
                ' "other", all four kinds match, and gaps 1 and 3 have the same kind index.
                If GlassThickComboBox1.SelectedIndex = WelbeRa.num_G_thick(KindComboBox1.SelectedIndex) + 1 And GlassThickComboBox2.SelectedIndex = WelbeRa.num_G_thick(KindComboBox2.SelectedIndex) + 1 And GlassThickComboBox3.SelectedIndex = WelbeRa.num_G_thick(KindComboBox3.SelectedIndex) + 1 And GlassThickComboBox4.SelectedIndex = WelbeRa.num_G_thick(KindComboBox4.SelectedIndex) + 1 Then
                    If KindComboBox1.SelectedIndex = KindComboBox2.SelectedIndex And KindComboBox2.SelectedIndex = KindComboBox3.SelectedIndex And KindComboBox3.SelectedIndex = KindComboBox4.SelectedIndex Then
                        If GapKind1ComboBox.SelectedIndex = GapKind3ComboBox.SelectedIndex Then
                            ij = 1
                        End If
                    End If
                End If
                ' Otherwise the allowed "other" sets are a single layer, layers 1 and 2 of one
                ' kind, or layers 3 and 4 of one kind. Every other combination focuses a box and
                ' is refused. Gap kinds play no part here, and builds with four or five gaps get
                ' no "other" rule in this mode.
                If ij = 0 Then
                    If GlassThickComboBox1.SelectedIndex = WelbeRa.num_G_thick(KindComboBox1.SelectedIndex) + 1 Then    'その他
                        If GlassThickComboBox2.SelectedIndex = WelbeRa.num_G_thick(KindComboBox2.SelectedIndex) + 1 Then
                            '単複真単　種類が異なる
                            If KindComboBox1.SelectedIndex <> KindComboBox2.SelectedIndex Then
                                GlassThickComboBox2.Focus()
                                WelbeRa.glass_chk(k_No, i) = 0
                                Exit Sub
                            End If
                        End If
                        If GlassThickComboBox3.SelectedIndex = WelbeRa.num_G_thick(KindComboBox3.SelectedIndex) + 1 Then
                            GlassThickComboBox3.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        End If
                        If GlassThickComboBox4.SelectedIndex = WelbeRa.num_G_thick(KindComboBox4.SelectedIndex) + 1 Then
                            GlassThickComboBox4.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        End If
                    End If

                    If GlassThickComboBox2.SelectedIndex = WelbeRa.num_G_thick(KindComboBox2.SelectedIndex) + 1 Then
                        If GlassThickComboBox3.SelectedIndex = WelbeRa.num_G_thick(KindComboBox3.SelectedIndex) + 1 Then
                            GlassThickComboBox3.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        ElseIf GlassThickComboBox4.SelectedIndex = WelbeRa.num_G_thick(KindComboBox4.SelectedIndex) + 1 Then
                            GlassThickComboBox4.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        End If
                    End If

                    If GlassThickComboBox3.SelectedIndex = WelbeRa.num_G_thick(KindComboBox3.SelectedIndex) + 1 Then
                        If GlassThickComboBox4.SelectedIndex = WelbeRa.num_G_thick(KindComboBox4.SelectedIndex) + 1 Then
                            If KindComboBox3.SelectedIndex <> KindComboBox4.SelectedIndex Then
                                GlassThickComboBox4.Focus()
                                WelbeRa.glass_chk(k_No, i) = 0
                                Exit Sub
                            End If
                        End If
                        If GlassThickComboBox1.SelectedIndex = WelbeRa.num_G_thick(KindComboBox1.SelectedIndex) + 1 Then
                            GlassThickComboBox1.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        ElseIf GlassThickComboBox2.SelectedIndex = WelbeRa.num_G_thick(KindComboBox2.SelectedIndex) + 1 Then
                            GlassThickComboBox2.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        End If
                    End If

                    If GlassThickComboBox4.SelectedIndex = WelbeRa.num_G_thick(KindComboBox4.SelectedIndex) + 1 Then
                        If GlassThickComboBox1.SelectedIndex = WelbeRa.num_G_thick(KindComboBox1.SelectedIndex) + 1 Then
                            GlassThickComboBox1.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        ElseIf GlassThickComboBox2.SelectedIndex = WelbeRa.num_G_thick(KindComboBox2.SelectedIndex) + 1 Then
                            GlassThickComboBox2.Focus()
                            WelbeRa.glass_chk(k_No, i) = 0
                            Exit Sub
                        End If
                    End If
                End If

            End If
        End If

        '真空ガラスの種類チェック

        If GapKind1ComboBox.SelectedIndex = 3 Then
            ' A vacuum gap accepts only the kind index pairs (0, 0), (0, 3) and (3, 0) on its two
            ' sides; any other pair is rejected. These tests run in every mode and after all
            ' storing, so a rejection here leaves the layup already written to WelbeRa.
            If KindComboBox1.SelectedIndex = 0 And KindComboBox2.SelectedIndex = 0 Then
            ElseIf KindComboBox1.SelectedIndex = 0 And KindComboBox2.SelectedIndex = 3 Then
            ElseIf KindComboBox1.SelectedIndex = 3 And KindComboBox2.SelectedIndex = 0 Then
            Else
                GapKind1ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
        End If
        If GapKind2ComboBox.SelectedIndex = 3 Then
            ' Gap 2, between layers 2 and 3, and each gap below it follow the same pair rule. For
            ' example, kinds 3 and 3 around gap 2 are refused with focus on the second gap box.
            If KindComboBox2.SelectedIndex = 0 And KindComboBox3.SelectedIndex = 0 Then
            ElseIf KindComboBox2.SelectedIndex = 0 And KindComboBox3.SelectedIndex = 3 Then
            ElseIf KindComboBox2.SelectedIndex = 3 And KindComboBox3.SelectedIndex = 0 Then
            Else
                GapKind2ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
        End If
        If GapKind3ComboBox.SelectedIndex = 3 Then
            If KindComboBox3.SelectedIndex = 0 And KindComboBox4.SelectedIndex = 0 Then
            ElseIf KindComboBox3.SelectedIndex = 0 And KindComboBox4.SelectedIndex = 3 Then
            ElseIf KindComboBox3.SelectedIndex = 3 And KindComboBox4.SelectedIndex = 0 Then
            Else
                GapKind3ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
        End If
        If GapKind4ComboBox.SelectedIndex = 3 Then
            If KindComboBox4.SelectedIndex = 0 And KindComboBox5.SelectedIndex = 0 Then
            ElseIf KindComboBox4.SelectedIndex = 0 And KindComboBox5.SelectedIndex = 3 Then
            ElseIf KindComboBox4.SelectedIndex = 3 And KindComboBox5.SelectedIndex = 0 Then
            Else
                GapKind4ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
        End If
        If GapKind5ComboBox.SelectedIndex = 3 Then
            If KindComboBox5.SelectedIndex = 0 And KindComboBox6.SelectedIndex = 0 Then
            ElseIf KindComboBox5.SelectedIndex = 0 And KindComboBox6.SelectedIndex = 3 Then
            ElseIf KindComboBox5.SelectedIndex = 3 And KindComboBox6.SelectedIndex = 0 Then
            Else
                GapKind5ComboBox.Focus()
                WelbeRa.glass_chk(k_No, i) = 0
                Exit Sub
            End If
        End If

    End Sub
#End Region

#End Region

#End Region

End Class
