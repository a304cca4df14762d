' Prepares the glass specification dialog for one slot, and resets that slot's stored glass data
' to defaults. On load, i comes from WelbeRa.Kaidaka_No and k from WelbeRa.K_Shurui(i), and
' together they index every WelbeRa array read or written here. The load handler first decides the
' calculation check box. It then enables as many glass and gap selectors as WelbeRa.Siji_No allows
' and runs the setup routines. When glass_chk(i, k) is 0 it fills defaults through set_default,
' and only then calls set_initial_data and fixes tab order and layout. set_default touches only
' WelbeRa arrays, not controls, so it has to run before set_initial_data(i, k) for that call to
' receive the reset values.
Partial Public Class set_glass_spec
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the three checks below can only set CalcCheckBox to Checked and none clears it, so
    ''' if all three fail the box keeps its designer state.
    ''' </summary>
    Private Sub set_glass_spec_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True

        ' k is the K_Shurui entry for the same Kaidaka_No, so i and k together select one slot in
        ' the first two dimensions of every per-slot array.
        Dim i As Integer = WelbeRa.Kaidaka_No
        Dim k As Integer = WelbeRa.K_Shurui(WelbeRa.Kaidaka_No)

        ' Per the note in set_default, a Calc_Flag of 1 means the design value, which checks the
        ' box.
        If WelbeRa.Calc_Flag(i, k) = 1 Then
            CalcCheckBox.CheckState = CheckState.Checked
        End If

        ' A slot whose glass_chk is 0 also starts checked; the same condition later triggers
        ' set_default for this slot.
        If WelbeRa.glass_chk(i, k) = 0 Then
            CalcCheckBox.CheckState = CheckState.Checked
        End If

        'もしＣｒｉ=0【実験値】でチェックが入っていればそれをデフォルトにする
        If WelbeRa.tempo_Calc_Flag(i, k) = 1 Then
            CalcCheckBox.CheckState = CheckState.Checked
        End If

        ' Siji_No decides how many glass layers and gaps can be edited; a value outside 0 to 7
        ' matches no Case and leaves every selector at its designer Enabled state. In every branch
        ' the five gap thickness boxes are disabled.
        Select Case WelbeRa.Siji_No
            Case 0
                ' Only mode 0 with OptSelected_No 0 and Cal_No 2 opens all six glass layers and
                ' all five gaps; for example Siji_No 0 with Cal_No 1 falls to the Else branch and
                ' gets four layers and three gaps.
                If WelbeRa.OptSelected_No = 0 And WelbeRa.Cal_No = 2 Then
                    KindComboBox1.Enabled = True
                    KindComboBox2.Enabled = True
                    KindComboBox3.Enabled = True
                    KindComboBox4.Enabled = True
                    KindComboBox5.Enabled = True
                    KindComboBox6.Enabled = True
                    GlassThickComboBox1.Enabled = True
                    GlassThickComboBox2.Enabled = True
                    GlassThickComboBox3.Enabled = True
                    GlassThickComboBox4.Enabled = True
                    GlassThickComboBox5.Enabled = True
                    GlassThickComboBox6.Enabled = True

                    GapKind1ComboBox.Enabled = True
                    GapKind2ComboBox.Enabled = True
                    GapKind3ComboBox.Enabled = True
                    GapKind4ComboBox.Enabled = True
                    GapKind5ComboBox.Enabled = True

                    GapThickTextBox1.Enabled = False
                    GapThickTextBox2.Enabled = False
                    GapThickTextBox3.Enabled = False
                    GapThickTextBox4.Enabled = False
                    GapThickTextBox5.Enabled = False
                Else
                    ' Four glass layers have three gaps between them, so GapKind4 and GapKind5 are
                    ' disabled along with KindComboBox5 and 6.
                    KindComboBox1.Enabled = True
                    KindComboBox2.Enabled = True
                    KindComboBox3.Enabled = True
                    KindComboBox4.Enabled = True
                    KindComboBox5.Enabled = False
                    KindComboBox6.Enabled = False
                    GlassThickComboBox1.Enabled = True
                    GlassThickComboBox2.Enabled = True
                    GlassThickComboBox3.Enabled = True
                    GlassThickComboBox4.Enabled = True
                    GlassThickComboBox5.Enabled = False
                    GlassThickComboBox6.Enabled = False

                    GapKind1ComboBox.Enabled = True
                    GapKind2ComboBox.Enabled = True
                    GapKind3ComboBox.Enabled = True
                    GapKind4ComboBox.Enabled = False
                    GapKind5ComboBox.Enabled = False

                    GapThickTextBox1.Enabled = False
                    GapThickTextBox2.Enabled = False
                    GapThickTextBox3.Enabled = False
                    GapThickTextBox4.Enabled = False
                    GapThickTextBox5.Enabled = False
                End If
            Case 1, 2
                KindComboBox1.Enabled = True
                KindComboBox2.Enabled = True
                KindComboBox3.Enabled = True
                KindComboBox4.Enabled = True
                KindComboBox5.Enabled = False
                KindComboBox6.Enabled = False
                GlassThickComboBox1.Enabled = True
                GlassThickComboBox2.Enabled = True
                GlassThickComboBox3.Enabled = True
                GlassThickComboBox4.Enabled = True
                GlassThickComboBox5.Enabled = False
                GlassThickComboBox6.Enabled = False

                GapKind1ComboBox.Enabled = True
                GapKind2ComboBox.Enabled = True
                GapKind3ComboBox.Enabled = True
                GapKind4ComboBox.Enabled = False
                GapKind5ComboBox.Enabled = False
                GapThickTextBox1.Enabled = False
                GapThickTextBox2.Enabled = False
                GapThickTextBox3.Enabled = False
                GapThickTextBox4.Enabled = False
                GapThickTextBox5.Enabled = False
            ' Mode 3 allows two glass layers and the single gap between them.
            Case 3
                KindComboBox1.Enabled = True
                KindComboBox2.Enabled = True
                KindComboBox3.Enabled = False
                KindComboBox4.Enabled = False
                KindComboBox5.Enabled = False
                KindComboBox6.Enabled = False
                GlassThickComboBox1.Enabled = True
                GlassThickComboBox2.Enabled = True
                GlassThickComboBox3.Enabled = False
                GlassThickComboBox4.Enabled = False
                GlassThickComboBox5.Enabled = False
                GlassThickComboBox6.Enabled = False

                GapKind1ComboBox.Enabled = True
                GapKind2ComboBox.Enabled = False
                GapKind3ComboBox.Enabled = False
                GapKind4ComboBox.Enabled = False
                GapKind5ComboBox.Enabled = False
                GapThickTextBox1.Enabled = False
                GapThickTextBox2.Enabled = False
                GapThickTextBox3.Enabled = False
                GapThickTextBox4.Enabled = False
                GapThickTextBox5.Enabled = False
            ' Modes 4 to 7 get the same four-layer, three-gap layout as modes 1 and 2.
            Case 4, 5, 6, 7
                KindComboBox1.Enabled = True
                KindComboBox2.Enabled = True
                KindComboBox3.Enabled = True
                KindComboBox4.Enabled = True
                KindComboBox5.Enabled = False
                KindComboBox6.Enabled = False
                GlassThickComboBox1.Enabled = True
                GlassThickComboBox2.Enabled = True
                GlassThickComboBox3.Enabled = True
                GlassThickComboBox4.Enabled = True
                GlassThickComboBox5.Enabled = False
                GlassThickComboBox6.Enabled = False

                GapKind1ComboBox.Enabled = True
                GapKind2ComboBox.Enabled = True
                GapKind3ComboBox.Enabled = True
                GapKind4ComboBox.Enabled = False
                GapKind5ComboBox.Enabled = False
                GapThickTextBox1.Enabled = False
                GapThickTextBox2.Enabled = False
                GapThickTextBox3.Enabled = False
                GapThickTextBox4.Enabled = False
                GapThickTextBox5.Enabled = False
        End Select

        ' These setup routines run after the Enabled states above and before any default or stored
        ' data is applied, in this fixed order.
        Call disp_upper()
        Call glass_kind_set()
        Call set_vacuum_layer()

        Call gap_set1()
        Call gap_set2()
        Call gap_set3()
        Call gap_set4()
        Call gap_set5()
        Call DPG_num_sup_set()
        Call EPG_sup_type_set()
        Call stiff_type_set()

        ' Only an unset slot is reset; set_default writes glass_chk as 0 again, so the slot still
        ' counts as unset afterwards.
        If WelbeRa.glass_chk(i, k) = 0 Then
            Call set_default(i, k)              'もし未設定なら、初期値を代入する
        End If

        '初期データ挿入
        Call set_initial_data(i, k)

        ' Modes 1 and 2 tab to height before width, and every other listed mode tabs to width
        ' first; a Siji_No outside 0 to 7 keeps the designer tab order.
        Select Case WelbeRa.Siji_No
            Case 1, 2
                GlassWTextBox.TabIndex = 2
                GlassHTextBox.TabIndex = 1
            Case 0, 3, 4, 5, 6, 7
                GlassWTextBox.TabIndex = 1
                GlassHTextBox.TabIndex = 2
        End Select


        ' For modes 1 and 2 the height row moves up to y=70 and width down to y=100, so the screen
        ' order matches the tab order set above.
        If WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then
            GlassWLabel.Location = New System.Drawing.Point(35, 100)
            GlassWTextBox.Location = New System.Drawing.Point(160, 100)
            GlassHLabel.Location = New System.Drawing.Point(35, 70)
            GlassHTextBox.Location = New System.Drawing.Point(160, 70)
        End If

        ' The support count, support type, support length and stiffener type controls all share
        ' the row at y=160 minus 30, y=130, and overlap there; the buttons and the unit label sit
        ' to their right at x=265 and x=315.
        NumSupLabel.Location = New System.Drawing.Point(35, 130)
        NumSupComboBox.Location = New System.Drawing.Point(160, 130)
        SupTypeLabel.Location = New System.Drawing.Point(35, 130)
        SupTypeComboBox.Location = New System.Drawing.Point(160, 130)
        EPGButton.Location = New System.Drawing.Point(265, 128)
        SupLenLabel.Location = New System.Drawing.Point(35, 130)
        SupLenTextBox.Location = New System.Drawing.Point(160, 130)
        SupLUniLabel.Location = New System.Drawing.Point(265, 130)
        SupLButton.Location = New System.Drawing.Point(315, 128)
        StiffTypeLabel.Location = New System.Drawing.Point(35, 130)
        StiffTypeComboBox.Location = New System.Drawing.Point(160, 130)
        ' The rib thickness row sits one step lower at y=160, with its unit label at x=265 like
        ' the row above.
        RibThickLabel.Location = New System.Drawing.Point(35, 160)
        RibThickTextBox.Location = New System.Drawing.Point(160, 160)
        RibTUniLabel.Location = New System.Drawing.Point(265, 160)
    End Sub

    '初期値設定
    Public Sub set_default(i, k)

        ' Resets every stored value of slot (i, k) without touching any control; i and k are
        ' declared without a type. glass_chk 0 marks the slot as not yet set, and Calc_Flag 0
        ' selects the experimental value.
        WelbeRa.glass_chk(i, k) = 0
        WelbeRa.Calc_Flag(i, k) = 0  '0=実験値　１＝設計値
        '桁仕様
        WelbeRa.K_G_Size(i, k, 1) = 0   '幅（Ｗ）
        WelbeRa.K_G_Size(i, k, 0) = 0   '高さ（Ｈ）
        ' Index 2 of K_G_Size and K_G_Size_d is cleared along with width and height, so all three
        ' entries of each start at 0.
        WelbeRa.K_G_Size(i, k, 2) = 0
        WelbeRa.K_G_Size_d(i, k, 1) = 0   '幅（Ｗ）
        WelbeRa.K_G_Size_d(i, k, 0) = 0   '高さ（Ｈ）
        WelbeRa.K_G_Size_d(i, k, 2) = 0

        'グラスファイバーシーリング式か型枠式か
        WelbeRa.K_G_Siji(i, k) = 0
        ' All support-type and rib fields start at 0.
        WelbeRa.K_G_Siji_DPG(i, k) = 0
        WelbeRa.K_G_Siji_EPG(i, k) = 0
        WelbeRa.K_G_Rib_T(i, k) = 0
        WelbeRa.K_G_Siji_Rib(i, k) = 0
        WelbeRa.K_G_Rib_T(i, k) = 0

        'ガラスNo
        WelbeRa.K_G_No(i, k, 0) = 0   '支持部
        ' Only index 0 starts at 0; layers 1 to 5 start at -1.
        WelbeRa.K_G_No(i, k, 1) = -1    '中空層（1層目）
        WelbeRa.K_G_No(i, k, 2) = -1    '中空層（2層目）
        WelbeRa.K_G_No(i, k, 3) = -1    '中空層（3層目）
        WelbeRa.K_G_No(i, k, 4) = -1    '中空層（4層目）
        WelbeRa.K_G_No(i, k, 5) = -1    '中空層（5層目）

        'ガラスNo
        WelbeRa.K_G_No_d(i, k, 0) = WelbeRa.K_G_No(i, k, 0)   '支持部
        ' Every _d entry copies K_G_No(i, k, 0), which was just set to 0, so all six _d entries
        ' become 0 even where K_G_No holds -1. These lines must stay after the assignment to
        ' K_G_No(i, k, 0).
        WelbeRa.K_G_No_d(i, k, 1) = WelbeRa.K_G_No(i, k, 0)    '中空層（1層目）
        WelbeRa.K_G_No_d(i, k, 2) = WelbeRa.K_G_No(i, k, 0)    '中空層（2層目）
        WelbeRa.K_G_No_d(i, k, 3) = WelbeRa.K_G_No(i, k, 0)    '中空層（3層目）
        WelbeRa.K_G_No_d(i, k, 4) = WelbeRa.K_G_No(i, k, 0)    '中空層（4層目）
        WelbeRa.K_G_No_d(i, k, 5) = WelbeRa.K_G_No(i, k, 0)    '中空層（5層目）

        ' All six entries start at -1, including index 0, unlike K_G_No and K_G_Thick_No, whose
        ' index 0 starts at 0.
        WelbeRa.G_KindComb_Indx(i, k, 0) = -1                                  '表示するガラス名のインデックス  1層目
        WelbeRa.G_KindComb_Indx(i, k, 1) = -1                                 '表示するガラス名のインデックス　2層目
        WelbeRa.G_KindComb_Indx(i, k, 2) = -1                                 '表示するガラス名のインデックス　3層目
        WelbeRa.G_KindComb_Indx(i, k, 3) = -1                                 '表示するガラス名のインデックス　4層目
        WelbeRa.G_KindComb_Indx(i, k, 4) = -1                                 '表示するガラス名のインデックス　5層目
        WelbeRa.G_KindComb_Indx(i, k, 5) = -1                                 '表示するガラス名のインデックス　6層目

        '枚数
        WelbeRa.Num_glass(i, k) = 0

        '厚みＮｏ
        WelbeRa.K_G_Thick_No(i, k, 0) = 0                       '支持部
        ' Same pattern as K_G_No: index 0 holds 0 and indexes 1 to 5 hold -1.
        WelbeRa.K_G_Thick_No(i, k, 1) = -1                       '中空層（１層目）
        WelbeRa.K_G_Thick_No(i, k, 2) = -1                       '中空層（２層目）
        WelbeRa.K_G_Thick_No(i, k, 3) = -1                       '中空層（３層目）
        WelbeRa.K_G_Thick_No(i, k, 4) = -1                       '中空層（４層目）
        WelbeRa.K_G_Thick_No(i, k, 5) = -1                       '中空層（５層目）


        'ギャップ
        WelbeRa.G_G_gap(i, k, 0) = 0
        ' Five gap entries, 0 to 4, one for each of the five GapKind selectors; each starts at 0.
        WelbeRa.G_G_gap(i, k, 1) = 0
        WelbeRa.G_G_gap(i, k, 2) = 0
        WelbeRa.G_G_gap(i, k, 3) = 0
        WelbeRa.G_G_gap(i, k, 4) = 0

        'ガラス間の空気層の断熱抵抗の初期値(単板ガラスは0を選択)
        WelbeRa.Tempo_K_G_Air_m(i, k, 0) = 0
        ' Five entries, one per gap, all 0; per the note above, 0 is the choice for single glass.
        WelbeRa.Tempo_K_G_Air_m(i, k, 1) = 0
        WelbeRa.Tempo_K_G_Air_m(i, k, 2) = 0
        WelbeRa.Tempo_K_G_Air_m(i, k, 3) = 0
        WelbeRa.Tempo_K_G_Air_m(i, k, 4) = 0

        'ガラス面構成のインデックス(初期値0は未選択を表わす)
        WelbeRa.K_G_kousei(i, k) = 0
        ' K_G_kousei_m, the Spacia flags and TIG_Flag also start at 0, the same value the note
        ' above gives K_G_kousei for nothing selected.
        WelbeRa.K_G_kousei_m(i, k) = 0
        WelbeRa.SpaciaFlag(i, k) = 0
        '20090917追加
        WelbeRa.Spacia_ami_Flag(i, k) = 0

        'TIGフラグ初期値追加 2014/05/26
        WelbeRa.TIG_Flag(i, k) = 0
    End Sub

End Class
