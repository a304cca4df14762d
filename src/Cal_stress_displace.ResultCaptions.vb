' Prepares the result area of the Cal_stress_displace window before any result values are written
' into it. disp_character first puts every label of the three result groups back on a fixed grid:
' captions sit at xc0 and row yc0 + n·dy, and values sit at xv0 and row yv0 + n·dy. A Select Case
' on WelbeRa.Siji_No then shows one group and hides the other two. Nested tests on
' WelbeRa.Num_glass(0, 0), Gap1ComboBox.SelectedIndex and WelbeRa.sd_load_Flag then write
' captions, hide unused rows and put "-" into the value labels. The position reset has to run
' before the branches, because the sd_load_Flag = 2 branches move some labels up to other rows.
Imports System.Math
Imports System.Runtime.InteropServices    'DLL関数使用時必要なライブラリ

Partial Public Class Cal_stress_displace
    Inherits Form


    ''' <summary>
    ''' Lays out and captions the result area of this window. WelbeRa.Siji_No picks which of three
    ''' label groups is visible: Supp, Dpg or EpfPfg. WelbeRa.Num_glass(0, 0), together with
    ''' Gap1ComboBox, decides whether one result set or an outdoor and an indoor set is shown.
    ''' WelbeRa.sd_load_Flag picks the captions: 0 reports stress and displacement, 1 reports wind
    ''' load back-calculated from the maximum stress, and 2 reports wind load back-calculated from
    ''' the maximum displacement. Labels keep their text, position and visibility between calls, so
    ''' each branch must set every caption it shows. Each shown value is reset to "-" so that no
    ''' number from an earlier layout stays on screen.
    ''' </summary>
    Private Sub disp_character()
        '●複層または三層ガラスでない場合のラベル表示位置 （複層ラベル・値は非表示）
        SuppLbl1.Location = New Point(xc0, yc0 + 0 * dy)        '■『解析：微小変形』
        ' Every row is the origin plus a whole multiple of dy, so row n lies n steps below yc0. If
        ' dy were 20, row 3 would sit 60 pixels below yc0. This group leaves rows 4 and 8 empty,
        ' so the second set (rows 5–7) and the rib-width row (row 9) each stand apart from the
        ' lines above them.
        SuppLbl2.Location = New Point(xc0, yc0 + 1 * dy)        '〈●●●〉
        SuppLbl3.Location = New Point(xc0, yc0 + 2 * dy)        '中央部応力/フリー辺中央応力
        ' SuppLbl3_2 is set to an empty string in every branch below. SuppLbl4_2 and SuppLbl7_2,
        ' at xc0 + 105, receive the "2" that is drawn into the two-space gap of the "[N/m  ]"
        ' caption, which turns the unit into a squared one.
        SuppLbl3_2.Location = New Point(xc0 + 170, yc0 + 2 * dy) '値
        SuppLbl4.Location = New Point(xc0, yc0 + 3 * dy)        '中央部変位/フリー辺中央変位
        SuppLbl4_2.Location = New Point(xc0 + 105, yc0 + 3 * dy) '値
        SuppLbl5.Location = New Point(xc0, yc0 + 5 * dy)        '〈●●●〉
        SuppLbl6.Location = New Point(xc0, yc0 + 6 * dy)        '中央部応力/フリー辺中央応力
        SuppLbl6_2.Location = New Point(xc0 + 170, yc0 + 6 * dy) '値
        SuppLbl7.Location = New Point(xc0, yc0 + 7 * dy)        '中央部変位/フリー辺中央変位
        SuppLbl7_2.Location = New Point(xc0 + 105, yc0 + 7 * dy) '値
        SuppLbl8.Location = New Point(xc0, yc0 + 9 * dy)        'リブ幅
        ' The value labels use their own origin, xv0 and yv0, with the same dy. Each value shares
        ' its row number with its caption: SuppValLbl1 is on row 2 with SuppLbl3, and SuppValLbl5
        ' is on row 9 with SuppLbl8. Changing a caption's row therefore means changing its value
        ' label's row as well.
        SuppValLbl1.Location = New Point(xv0, yv0 + 2 * dy)
        SuppValLbl2.Location = New Point(xv0, yv0 + 3 * dy)
        SuppValLbl3.Location = New Point(xv0, yv0 + 6 * dy)
        SuppValLbl4.Location = New Point(xv0, yv0 + 7 * dy)
        SuppValLbl5.Location = New Point(xv0, yv0 + 9 * dy)

        '●集中荷重が作用する場合のラベル表示位置
        DpgLbl1.Location = New Point(xc0, yc0 + 0 * dy)        '応力（◇室外側）/最大発生応力から逆算
        ' Row 0 of this group is a heading that has no value label. The rows that do have values
        ' are 1, 2 and 4, matching DpgValLbl1–3 further down.
        DpgLbl1_2.Location = New Point(xc0 + 170, yc0 + 0 * dy) '値
        DpgLbl2.Location = New Point(xc0, yc0 + 1 * dy)        '穴部/最大変位から逆算
        ' Row 1 has two exponent slots because the two wind-load captions differ in length. The
        ' longer hole caption used when sd_load_Flag = 1 needs its "2" at xc0 + 157 (DpgLbl2_2).
        ' The shorter caption used when sd_load_Flag = 2 needs it at xc0 + 105 (DpgLbl2_3).
        ' Whichever slot is not used is emptied.
        DpgLbl2_2.Location = New Point(xc0 + 157, yc0 + 1 * dy) '値
        DpgLbl2_3.Location = New Point(xc0 + 105, yc0 + 1 * dy) '値
        DpgLbl3.Location = New Point(xc0, yc0 + 2 * dy)        'エッジ部
        ' xc0 + 172 is where the "2" goes for the long edge-part wind-load caption used when
        ' sd_load_Flag = 1.
        DpgLbl3_2.Location = New Point(xc0 + 172, yc0 + 2 * dy)  '値・単位(空白)
        DpgLbl4.Location = New Point(xc0, yc0 + 4 * dy)        '変位/空白
        DpgLbl4_2.Location = New Point(xc0 + 170, yc0 + 4 * dy) '値
        DpgValLbl1.Location = New Point(xv0, yv0 + 1 * dy)
        DpgValLbl2.Location = New Point(xv0, yv0 + 2 * dy)
        DpgValLbl3.Location = New Point(xv0, yv0 + 4 * dy)

        '●［単板または複層ガラス］に面外分布荷重・集中荷重が作用し、端末エッジ条件が「エッジフリー」・「配置方向が任意4辺」の時のラベル表示位置
        EpfPfgLbl1.Location = New Point(xc0, yc0 + 0 * dy)     '微小変形解析（三層ガラス）/〈室外側〉（単板・複層）
        ' The indoor block repeats the outdoor block exactly 12 rows lower. For example,
        ' EpfPfgLbl2 is on row 2 and its indoor partner EpfPfgLbl11 is on row 14 (2 + 12). Value
        ' labels 1–7 (rows 3–9) and 8–14 (rows 15–21) follow the same 12-row offset. Any new row
        ' must keep this offset in both blocks.
        EpfPfgLbl19.Location = New Point(xc0, yc0 + 1 * dy)   '■応力（単板・複層）
        EpfPfgLbl2.Location = New Point(xc0, yc0 + 2 * dy)       '応力/最大発生応力から逆算
        EpfPfgLbl2_2.Location = New Point(xc0 + 105, yc0 + 2 * dy)  '値
        EpfPfgLbl3.Location = New Point(xc0, yc0 + 3 * dy)       '　面部
        EpfPfgLbl4.Location = New Point(xc0, yc0 + 4 * dy)       '　長辺エッジフリー部
        EpfPfgLbl5.Location = New Point(xc0, yc0 + 5 * dy)       '　短辺エッジフリー部
        EpfPfgLbl6.Location = New Point(xc0, yc0 + 6 * dy)       '　長辺エッジ支持部
        EpfPfgLbl7.Location = New Point(xc0, yc0 + 7 * dy)       '　短辺エッジ支持部
        ' EpfPfgLbl8 and EpfPfgLbl20 share row 8. In every branch below, at most one of them
        ' carries text. Case 5 captions EpfPfgLbl8, while the sd_load_Flag = 2 branches blank it
        ' and move EpfPfgLbl20 up to row 1. Giving both labels text on the same row would make
        ' them overlap.
        EpfPfgLbl8.Location = New Point(xc0, yc0 + 8 * dy)
        EpfPfgLbl20.Location = New Point(xc0, yc0 + 8 * dy)   '変位
        EpfPfgLbl9.Location = New Point(xc0, yc0 + 9 * dy)       '最大変位/風圧荷重
        EpfPfgLbl9_2.Location = New Point(xc0 + 105, yc0 + 9 * dy)  '値
        EpfPfgLbl10.Location = New Point(xc0, yc0 + 12 * dy)  '〈室内側〉（単板・複層）
        EpfPfgLbl21.Location = New Point(xc0, yc0 + 13 * dy)   '■応力（単板・複層）
        EpfPfgLbl11.Location = New Point(xc0, yc0 + 14 * dy)     '応力/最大発生応力から逆算
        EpfPfgLbl11_2.Location = New Point(xc0 + 105, yc0 + 14 * dy) '値
        EpfPfgLbl12.Location = New Point(xc0, yc0 + 15 * dy)     '　面部
        EpfPfgLbl13.Location = New Point(xc0, yc0 + 16 * dy)     '　長辺エッジフリー部
        EpfPfgLbl14.Location = New Point(xc0, yc0 + 17 * dy)     '　短辺エッジフリー部
        EpfPfgLbl15.Location = New Point(xc0, yc0 + 18 * dy)     '　長辺エッジ支持部
        EpfPfgLbl16.Location = New Point(xc0, yc0 + 19 * dy)     '　短辺エッジ支持部
        ' EpfPfgLbl17 and EpfPfgLbl22 share row 20. They follow the same rule as EpfPfgLbl8 and
        ' EpfPfgLbl20 on row 8: only one of the two carries text at a time.
        EpfPfgLbl17.Location = New Point(xc0, yc0 + 20 * dy)
        EpfPfgLbl22.Location = New Point(xc0, yc0 + 20 * dy)   '■変位
        EpfPfgLbl18.Location = New Point(xc0, yc0 + 21 * dy)     '最大変位/風圧荷重
        EpfPfgLbl18_2.Location = New Point(xc0 + 105, yc0 + 21 * dy) '値(単板・複層)
        ' EpfPfgValLbl6 (row 8) and EpfPfgValLbl13 (row 20) belong to the eighth caption row. Case
        ' 4 always hides them and only Case 5 fills them. The sd_load_Flag = 2 branches move
        ' EpfPfgValLbl7 and EpfPfgValLbl14 to rows 2 and 14; these lines are what return them to
        ' rows 9 and 21 on the next call.
        EpfPfgValLbl1.Location = New Point(xv0, yv0 + 3 * dy)
        EpfPfgValLbl2.Location = New Point(xv0, yv0 + 4 * dy)
        EpfPfgValLbl3.Location = New Point(xv0, yv0 + 5 * dy)
        EpfPfgValLbl4.Location = New Point(xv0, yv0 + 6 * dy)
        EpfPfgValLbl5.Location = New Point(xv0, yv0 + 7 * dy)
        EpfPfgValLbl6.Location = New Point(xv0, yv0 + 8 * dy)
        EpfPfgValLbl7.Location = New Point(xv0, yv0 + 9 * dy)
        EpfPfgValLbl8.Location = New Point(xv0, yv0 + 15 * dy)
        EpfPfgValLbl9.Location = New Point(xv0, yv0 + 16 * dy)
        EpfPfgValLbl10.Location = New Point(xv0, yv0 + 17 * dy)
        EpfPfgValLbl11.Location = New Point(xv0, yv0 + 18 * dy)
        EpfPfgValLbl12.Location = New Point(xv0, yv0 + 19 * dy)
        EpfPfgValLbl13.Location = New Point(xv0, yv0 + 20 * dy)
        EpfPfgValLbl14.Location = New Point(xv0, yv0 + 21 * dy)

        ' Siji_No values 0 and 6 use the Supp group with glass width and height as the input
        ' captions. Values 1 and 2 use the Supp group with edge-length captions. Value 3 uses the
        ' Dpg group, and values 4 and 5 use the EpfPfg group. Any other value matches no Case, so
        ' only the position reset above takes effect and every label keeps the text and visibility
        ' it had before.
        Select Case WelbeRa.Siji_No
            ' Each Case first shows its whole group and hides the other two groups, and only
            ' afterwards lets the sub-branches hide the rows they do not use. If the Show calls
            ' were moved after the sub-branches, rows such as SuppLbl5–7 would appear again with
            ' their old captions.
            Case 0, 6
                'ラベル設定
                Label8.Text = "ガラス幅[mm]"
                Label9.Text = "ガラス高さ[mm]"
                SuppLbl1.Show()
                SuppLbl2.Show()
                SuppLbl3.Show()
                SuppLbl3_2.Show()
                SuppLbl4.Show()
                SuppLbl4_2.Show()
                SuppLbl5.Show()
                SuppLbl6.Show()
                SuppLbl6_2.Show()
                SuppLbl7.Show()
                SuppLbl7_2.Show()
                SuppLbl8.Show()
                SuppValLbl1.Show()
                SuppValLbl2.Show()
                SuppValLbl3.Show()
                SuppValLbl4.Show()
                SuppValLbl5.Show()
                DpgLbl1.Hide()        '応力（◇室外側）/最大発生応力から逆算
                DpgLbl1_2.Hide() '値
                DpgLbl2.Hide()        '穴部/最大変位から逆算
                DpgLbl2_2.Hide() '値
                DpgLbl2_3.Hide() '値
                DpgLbl3.Hide()        'エッジ部
                DpgLbl3_2.Hide()  '値・単位(空白)
                DpgLbl4.Hide()        '変位/空白
                DpgLbl4_2.Hide() '値
                DpgValLbl1.Hide()
                DpgValLbl2.Hide()
                DpgValLbl3.Hide()
                ' Every EpfPfg caption, companion and value label placed above is hidden in this
                ' list, including EpfPfgLbl19–22, which appear at its end. Leaving one out would
                ' keep it on screen from an earlier Case 4 or 5 layout.
                EpfPfgLbl1.Hide()     '微小変形解析（三層ガラス）/〈室外側〉（単板・複層）
                EpfPfgLbl2.Hide()       '応力/最大発生応力から逆算
                EpfPfgLbl2_2.Hide()     '値
                EpfPfgLbl3.Hide()       '　面部
                EpfPfgLbl4.Hide()       '　長辺エッジフリー部
                EpfPfgLbl5.Hide()       '　短辺エッジフリー部
                EpfPfgLbl6.Hide()       '　長辺エッジ支持部
                EpfPfgLbl7.Hide()       '　短辺エッジ支持部
                EpfPfgLbl8.Hide()
                EpfPfgLbl9.Hide()       '最大変位/風圧荷重
                EpfPfgLbl9_2.Hide()     '値
                EpfPfgLbl10.Hide()  '〈室内側〉（単板・複層）
                EpfPfgLbl11.Hide()     '応力/最大発生応力から逆算
                EpfPfgLbl11_2.Hide() '値
                EpfPfgLbl12.Hide()     '　面部
                EpfPfgLbl13.Hide()     '　長辺エッジフリー部
                EpfPfgLbl14.Hide()     '　短辺エッジフリー部
                EpfPfgLbl15.Hide()     '　長辺エッジ支持部
                EpfPfgLbl16.Hide()       '　短辺エッジ支持部
                EpfPfgLbl17.Hide()
                EpfPfgLbl18.Hide()       '最大変位/風圧荷重
                EpfPfgLbl18_2.Hide()   '値(単板・複層)
                EpfPfgLbl19.Hide()   '■応力（単板・複層）
                EpfPfgLbl20.Hide()   '■変位
                EpfPfgLbl21.Hide()   '■応力（単板・複層）
                EpfPfgLbl22.Hide() '■変位
                EpfPfgValLbl1.Hide()
                EpfPfgValLbl2.Hide()
                EpfPfgValLbl3.Hide()
                EpfPfgValLbl4.Hide()
                EpfPfgValLbl5.Hide()
                EpfPfgValLbl6.Hide()
                EpfPfgValLbl7.Hide()
                EpfPfgValLbl8.Hide()
                EpfPfgValLbl9.Hide()
                EpfPfgValLbl10.Hide()
                EpfPfgValLbl11.Hide()
                EpfPfgValLbl12.Hide()
                EpfPfgValLbl13.Hide()
                EpfPfgValLbl14.Hide()
                '風荷重-----------
                If WelbeRa.Num_glass(0, 0) = 0 Then
                    ' With a single set there is no outdoor or indoor heading, so SuppLbl2 is
                    ' hidden. Rows 5–7 are hidden as well.
                    SuppLbl1.Text = "解析：微小変形"
                    SuppLbl2.Hide()
                    ' Each sd_load_Flag value rewrites both caption rows and both companion
                    ' labels. If sd_load_Flag were 3, none of these branches would run and
                    ' SuppLbl3 and SuppLbl4 would keep the text from the previous call.
                    If WelbeRa.sd_load_Flag = 0 Then
                        SuppLbl3.Text = "中央部応力 [MPa]"
                        SuppLbl3_2.Text = ""
                        SuppLbl4.Text = "中央部変位 [mm]"
                        SuppLbl4_2.Text = ""
                    ElseIf WelbeRa.sd_load_Flag = 1 Then
                        SuppLbl3.Text = "最大発生応力から逆算"
                        SuppLbl3_2.Text = ""
                        ' When sd_load_Flag = 0, SuppLbl4_2 is set to an empty string, so no "2"
                        ' from an earlier back-calculation layout is left beside the "[mm]"
                        ' caption.
                        SuppLbl4.Text = "風圧荷重 [N/m  ]"
                        SuppLbl4_2.Text = "2"
                    ElseIf WelbeRa.sd_load_Flag = 2 Then
                        SuppLbl3.Text = "最大変位から逆算"
                        SuppLbl3_2.Text = ""
                        SuppLbl4.Text = "風圧荷重 [N/m  ]"
                        SuppLbl4_2.Text = "2"
                    End If
                    SuppLbl5.Hide()
                    SuppLbl6.Hide()
                    SuppLbl6_2.Hide()
                    SuppLbl7.Hide()
                    SuppLbl7_2.Hide()
                    ' The rib-width row appears only when Siji_No is 6 and sd_load_Flag is 0, and
                    ' its caption is rewritten each time. For example, Siji_No 6 with sd_load_Flag
                    ' 1 hides both SuppLbl8 and SuppValLbl5. Siji_No 0 hides them whatever the
                    ' flag.
                    If WelbeRa.Siji_No = 6 Then
                        If WelbeRa.sd_load_Flag = 0 Then
                            SuppLbl8.Text = "リブ幅 [mm]"
                        Else
                            SuppLbl8.Hide()
                        End If
                    Else
                        SuppLbl8.Hide()
                    End If
                    ' Only the two outdoor values are reset to "-". The indoor values on rows 6–7
                    ' are hidden together with their captions.
                    SuppValLbl1.Text = "-"
                    SuppValLbl2.Text = "-"
                    SuppValLbl3.Hide()
                    SuppValLbl4.Hide()
                    If WelbeRa.Siji_No = 6 Then
                        If WelbeRa.sd_load_Flag = 0 Then
                            SuppValLbl5.Text = "-"
                        Else
                            SuppValLbl5.Hide()
                        End If
                    Else
                        SuppValLbl5.Hide()
                    End If
                ElseIf WelbeRa.Num_glass(0, 0) = 1 Then
                    ' A SelectedIndex of 1 or 3 folds both sides into one set, headed "〈室外側・室内側〉".
                    ' Every other index goes to the two-set layout, including -1, which a ComboBox
                    ' reports when nothing is selected.
                    If Gap1ComboBox.SelectedIndex = 1 Or Gap1ComboBox.SelectedIndex = 3 Then
                        SuppLbl1.Text = "解析：微小変形" : SuppLbl2.Text = "〈室外側・室内側〉"
                        If WelbeRa.sd_load_Flag = 0 Then
                            SuppLbl3.Text = "中央部応力 [MPa]"
                            SuppLbl3_2.Text = ""
                            SuppLbl4.Text = "中央部変位 [mm]"
                            SuppLbl4_2.Text = ""
                        ElseIf WelbeRa.sd_load_Flag = 1 Then
                            SuppLbl3.Text = "最大発生応力から逆算"
                            SuppLbl3_2.Text = ""
                            SuppLbl4.Text = "風圧荷重 [N/m  ]"
                            SuppLbl4_2.Text = "2"
                        ElseIf WelbeRa.sd_load_Flag = 2 Then
                            SuppLbl3.Text = "最大変位から逆算"
                            SuppLbl3_2.Text = ""
                            SuppLbl4.Text = "風圧荷重 [N/m  ]"
                            SuppLbl4_2.Text = "2"
                        End If
                        SuppLbl5.Hide()
                        SuppLbl6.Hide()
                        SuppLbl6_2.Hide()
                        SuppLbl7.Hide()
                        SuppLbl7_2.Hide()
                        If WelbeRa.Siji_No = 6 Then
                            If WelbeRa.sd_load_Flag = 0 Then
                                SuppLbl8.Text = "リブ幅 [mm]"
                            Else
                                SuppLbl8.Hide()
                            End If
                        Else
                            SuppLbl8.Hide()
                        End If
                        ' This layout also has a single set, so it uses the same value pattern as
                        ' the single-set branch: two "-" values, with rows 6–7 hidden.
                        SuppValLbl1.Text = "-"
                        SuppValLbl2.Text = "-"
                        SuppValLbl3.Hide()
                        SuppValLbl4.Hide()
                        If WelbeRa.Siji_No = 6 Then
                            If WelbeRa.sd_load_Flag = 0 Then
                                SuppValLbl5.Text = "-"
                            Else
                                SuppValLbl5.Hide()
                            End If
                        Else
                            SuppValLbl5.Hide()
                        End If
                    Else '<<複層ガラス>>
                        ' In the two-set layout, the outdoor heading is on row 1 with values on
                        ' rows 2–3, and the indoor heading SuppLbl5 is on row 5 with values on
                        ' rows 6–7. Both sets use the same sd_load_Flag captions.
                        SuppLbl1.Text = "解析：微小変形" : SuppLbl2.Text = "〈室外側〉"
                        If WelbeRa.sd_load_Flag = 0 Then
                            SuppLbl3.Text = "中央部応力 [MPa]"
                            SuppLbl3_2.Text = ""
                            SuppLbl4.Text = "中央部変位 [mm]"
                            SuppLbl4_2.Text = ""
                        ElseIf WelbeRa.sd_load_Flag = 1 Then
                            SuppLbl3.Text = "最大発生応力から逆算"
                            SuppLbl3_2.Text = ""
                            SuppLbl4.Text = "風圧荷重 [N/m  ]"
                            SuppLbl4_2.Text = "2"
                        ElseIf WelbeRa.sd_load_Flag = 2 Then
                            SuppLbl3.Text = "最大変位から逆算"
                            SuppLbl3_2.Text = ""
                            SuppLbl4.Text = "風圧荷重 [N/m  ]"
                            SuppLbl4_2.Text = "2"
                        End If
                        SuppLbl5.Text = "〈室内側〉"
                        If WelbeRa.sd_load_Flag = 0 Then
                            SuppLbl6.Text = "中央部応力 [MPa]"
                            SuppLbl6_2.Text = ""
                            SuppLbl7.Text = "中央部変位 [mm]"
                            SuppLbl7_2.Text = ""
                        ElseIf WelbeRa.sd_load_Flag = 1 Then
                            SuppLbl6.Text = "最大発生応力から逆算"
                            SuppLbl6_2.Text = ""
                            SuppLbl7.Text = "風圧荷重 [N/m  ]"
                            SuppLbl7_2.Text = "2"
                        ElseIf WelbeRa.sd_load_Flag = 2 Then
                            SuppLbl6.Text = "最大変位から逆算"
                            SuppLbl6_2.Text = ""
                            SuppLbl7.Text = "風圧荷重 [N/m  ]"
                            SuppLbl7_2.Text = "2"
                        End If
                        If WelbeRa.Siji_No = 6 Then
                            If WelbeRa.sd_load_Flag = 0 Then
                                SuppLbl8.Text = "リブ幅 [mm]"
                            Else
                                SuppLbl8.Hide()
                            End If
                        Else
                            SuppLbl8.Hide()
                        End If
                        ' All four Supp values are visible here. Each is reset to "-" so that a
                        ' previous result never appears under the new captions.
                        SuppValLbl1.Text = "-"
                        SuppValLbl2.Text = "-"
                        SuppValLbl3.Text = "-"
                        SuppValLbl4.Text = "-"
                        If WelbeRa.Siji_No = 6 Then
                            If WelbeRa.sd_load_Flag = 0 Then
                                SuppValLbl5.Text = "-"
                            Else
                                SuppValLbl5.Hide()
                            End If
                        Else
                            SuppValLbl5.Hide()
                        End If
                    End If
                Else '<<三層ガラス>>
                    ' Any Num_glass(0, 0) value other than 0 or 1 reaches this branch. It builds
                    ' the same two-set layout as the branch above but does not look at
                    ' Gap1ComboBox.
                    SuppLbl1.Text = "解析：微小変形" : SuppLbl2.Text = "〈室外側〉"
                    If WelbeRa.sd_load_Flag = 0 Then
                        SuppLbl3.Text = "中央部応力 [MPa]"
                        SuppLbl3_2.Text = ""
                        SuppLbl4.Text = "中央部変位 [mm]"
                        SuppLbl4_2.Text = ""
                    ElseIf WelbeRa.sd_load_Flag = 1 Then
                        SuppLbl3.Text = "最大発生応力から逆算"
                        SuppLbl3_2.Text = ""
                        SuppLbl4.Text = "風圧荷重 [N/m  ]"
                        SuppLbl4_2.Text = "2"
                    ElseIf WelbeRa.sd_load_Flag = 2 Then
                        SuppLbl3.Text = "最大変位から逆算"
                        SuppLbl3_2.Text = ""
                        SuppLbl4.Text = "風圧荷重 [N/m  ]"
                        SuppLbl4_2.Text = "2"
                    End If
                    SuppLbl5.Text = "〈室内側〉"
                    If WelbeRa.sd_load_Flag = 0 Then
                        SuppLbl6.Text = "中央部応力 [MPa]"
                        SuppLbl6_2.Text = ""
                        SuppLbl7.Text = "中央部変位 [mm]"
                        SuppLbl7_2.Text = ""
                    ElseIf WelbeRa.sd_load_Flag = 1 Then
                        SuppLbl6.Text = "最大発生応力から逆算"
                        SuppLbl6_2.Text = ""
                        SuppLbl7.Text = "風圧荷重 [N/m  ]"
                        SuppLbl7_2.Text = "2"
                    ElseIf WelbeRa.sd_load_Flag = 2 Then
                        SuppLbl6.Text = "最大変位から逆算"
                        SuppLbl6_2.Text = ""
                        SuppLbl7.Text = "風圧荷重 [N/m  ]"
                        SuppLbl7_2.Text = "2"
                    End If
                    If WelbeRa.Siji_No = 6 Then
                        If WelbeRa.sd_load_Flag = 0 Then
                            SuppLbl8.Text = "リブ幅 [mm]"
                        Else
                            SuppLbl8.Hide()
                        End If
                    Else
                        SuppLbl8.Hide()
                    End If
                    SuppValLbl1.Text = "-"
                    SuppValLbl2.Text = "-"
                    SuppValLbl3.Text = "-"
                    SuppValLbl4.Text = "-"
                    If WelbeRa.Siji_No = 6 Then
                        If WelbeRa.sd_load_Flag = 0 Then
                            SuppValLbl5.Text = "-"
                        Else
                            SuppValLbl5.Hide()
                        End If
                    Else
                        SuppValLbl5.Hide()
                    End If
                End If
            ' These edge-length layouts caption the free-edge centre instead of the panel centre.
            ' They never show the rib-width row: SuppLbl8 and SuppValLbl5 are hidden in every
            ' sub-branch below.
            Case 1, 2
                'ラベル設定
                Label8.Text = "支持辺長さ [mm]" : Label9.Text = "フリー辺長さ [mm]"
                SuppLbl1.Show()
                SuppLbl2.Show()
                SuppLbl3.Show()
                SuppLbl3_2.Show()
                SuppLbl4.Show()
                SuppLbl4_2.Show()
                SuppLbl5.Show()
                SuppLbl6.Show()
                SuppLbl6_2.Show()
                SuppLbl7.Show()
                SuppLbl7_2.Show()
                SuppLbl8.Show()
                SuppValLbl1.Show()
                SuppValLbl2.Show()
                SuppValLbl3.Show()
                SuppValLbl4.Show()
                SuppValLbl5.Show()
                DpgLbl1.Hide()        '応力（◇室外側）/最大発生応力から逆算
                DpgLbl1_2.Hide() '値
                DpgLbl2.Hide()        '穴部/最大変位から逆算
                DpgLbl2_2.Hide() '値
                DpgLbl2_3.Hide() '値
                DpgLbl3.Hide()        'エッジ部
                DpgLbl3_2.Hide()  '値・単位(空白)
                DpgLbl4.Hide()        '変位/空白
                DpgLbl4_2.Hide() '値
                DpgValLbl1.Hide()
                DpgValLbl2.Hide()
                DpgValLbl3.Hide()
                EpfPfgLbl1.Hide()     '微小変形解析（三層ガラス）/〈室外側〉（単板・複層）
                EpfPfgLbl2.Hide()       '応力/最大発生応力から逆算
                EpfPfgLbl2_2.Hide()     '値
                EpfPfgLbl3.Hide()       '　面部
                EpfPfgLbl4.Hide()       '　長辺エッジフリー部
                EpfPfgLbl5.Hide()       '　短辺エッジフリー部
                EpfPfgLbl6.Hide()       '　長辺エッジ支持部
                EpfPfgLbl7.Hide()       '　短辺エッジ支持部
                EpfPfgLbl8.Hide()
                EpfPfgLbl9.Hide()       '最大変位/風圧荷重
                EpfPfgLbl9_2.Hide()     '値
                EpfPfgLbl10.Hide()  '〈室内側〉（単板・複層）
                EpfPfgLbl11.Hide()     '応力/最大発生応力から逆算
                EpfPfgLbl11_2.Hide() '値
                EpfPfgLbl12.Hide()     '　面部
                EpfPfgLbl13.Hide()     '　長辺エッジフリー部
                EpfPfgLbl14.Hide()     '　短辺エッジフリー部
                EpfPfgLbl15.Hide()     '　長辺エッジ支持部
                EpfPfgLbl16.Hide()       '　短辺エッジ支持部
                EpfPfgLbl17.Hide()
                EpfPfgLbl18.Hide()       '最大変位/風圧荷重
                EpfPfgLbl18_2.Hide()   '値(単板・複層)
                EpfPfgLbl19.Hide()   '■応力（単板・複層）
                EpfPfgLbl20.Hide()   '■変位
                EpfPfgLbl21.Hide()   '■応力（単板・複層）
                EpfPfgLbl22.Hide() '■変位
                EpfPfgValLbl1.Hide()
                EpfPfgValLbl2.Hide()
                EpfPfgValLbl3.Hide()
                EpfPfgValLbl4.Hide()
                EpfPfgValLbl5.Hide()
                EpfPfgValLbl6.Hide()
                EpfPfgValLbl7.Hide()
                EpfPfgValLbl8.Hide()
                EpfPfgValLbl9.Hide()
                EpfPfgValLbl10.Hide()
                EpfPfgValLbl11.Hide()
                EpfPfgValLbl12.Hide()
                EpfPfgValLbl13.Hide()
                EpfPfgValLbl14.Hide()
                '風荷重-----
                If WelbeRa.Num_glass(0, 0) = 0 Then
                    SuppLbl1.Text = "解析：微小変形"
                    SuppLbl2.Hide()
                    If WelbeRa.sd_load_Flag = 0 Then
                        SuppLbl3.Text = "フリー辺中央応力 [MPa]"
                        SuppLbl3_2.Text = ""
                        SuppLbl4.Text = "フリー辺中央変位 [mm]"
                        SuppLbl4_2.Text = ""
                        If WelbeRa.Siji_No = 1 Then
                            ' Only when Siji_No is 1 and sd_load_Flag is 0, the ratio K_G_Size(0,
                            ' 0, 1) / K_G_Size(0, 0, 0) decides the stress caption. For example,
                            ' 400 / 1000 = 0.4 is below 0.43, so the caption becomes "最大応力"; 500 /
                            ' 1000 = 0.5 keeps the free-edge caption. R is not declared in this
                            ' method, so this assignment overwrites a value stored outside it.
                            R = WelbeRa.K_G_Size(0, 0, 1) / WelbeRa.K_G_Size(0, 0, 0)
                            If R < 0.43 Then
                                SuppLbl3.Text = "最大応力 [MPa]"
                            End If
                        End If
                    ElseIf WelbeRa.sd_load_Flag = 1 Then
                        SuppLbl3.Text = "最大発生応力から逆算"
                        SuppLbl3_2.Text = ""
                        SuppLbl4.Text = "風圧荷重 [N/m  ]"
                        SuppLbl4_2.Text = "2"
                    ElseIf WelbeRa.sd_load_Flag = 2 Then
                        SuppLbl3.Text = "最大変位から逆算"
                        SuppLbl3_2.Text = ""
                        SuppLbl4.Text = "風圧荷重 [N/m  ]"
                        SuppLbl4_2.Text = "2"
                    End If
                    SuppLbl5.Hide()
                    SuppLbl6.Hide()
                    SuppLbl6_2.Hide()
                    SuppLbl7.Hide()
                    SuppLbl7_2.Hide()
                    SuppLbl8.Hide()
                    ' Like the other single-set layouts, only two values are reset and the indoor
                    ' value rows are hidden.
                    SuppValLbl1.Text = "-"
                    SuppValLbl2.Text = "-"
                    SuppValLbl3.Hide()
                    SuppValLbl4.Hide()
                    SuppValLbl5.Hide()
                ElseIf WelbeRa.Num_glass(0, 0) = 1 Then
                    '単板ガラスの場合
                    If Gap1ComboBox.SelectedIndex = 1 Or Gap1ComboBox.SelectedIndex = 3 Then
                        SuppLbl1.Text = "解析：微小変形" : SuppLbl2.Text = "〈室外側・室内側〉"
                        If WelbeRa.sd_load_Flag = 0 Then
                            SuppLbl3.Text = "フリー辺中央応力 [MPa]"
                            SuppLbl3_2.Text = ""
                            SuppLbl4.Text = "フリー辺中央変位 [mm]"
                            SuppLbl4_2.Text = ""
                            If WelbeRa.Siji_No = 1 Then
                                ' This ratio test appears six times in this Case. Changing the
                                ' 0.43 threshold or the size indices means editing every copy.
                                R = WelbeRa.K_G_Size(0, 0, 1) / WelbeRa.K_G_Size(0, 0, 0)
                                If R < 0.43 Then
                                    SuppLbl3.Text = "最大応力 [MPa]"
                                End If
                            End If
                        ElseIf WelbeRa.sd_load_Flag = 1 Then
                            SuppLbl3.Text = "最大発生応力から逆算"
                            SuppLbl3_2.Text = ""
                            SuppLbl4.Text = "風圧荷重 [N/m  ]"
                            SuppLbl4_2.Text = "2"
                        ElseIf WelbeRa.sd_load_Flag = 2 Then
                            SuppLbl3.Text = "最大変位から逆算"
                            SuppLbl3_2.Text = ""
                            SuppLbl4.Text = "風圧荷重 [N/m  ]"
                            SuppLbl4_2.Text = "2"
                        End If
                        SuppLbl5.Hide()
                        SuppLbl6.Hide()
                        SuppLbl6_2.Hide()
                        SuppLbl7.Hide()
                        SuppLbl7_2.Hide()
                        SuppLbl8.Hide()
                        SuppValLbl1.Text = "-"
                        SuppValLbl2.Text = "-"
                        SuppValLbl3.Hide()
                        SuppValLbl4.Hide()
                        SuppValLbl5.Hide()
                    Else
                        '複層ガラスの場合
                        SuppLbl1.Text = "解析：微小変形" : SuppLbl2.Text = "〈室外側〉"
                        ' The outdoor set of the two-set layout uses the same captions and the
                        ' same ratio rule as the single set.
                        If WelbeRa.sd_load_Flag = 0 Then
                            SuppLbl3.Text = "フリー辺中央応力 [MPa]"
                            SuppLbl3_2.Text = ""
                            SuppLbl4.Text = "フリー辺中央変位 [mm]"
                            SuppLbl4_2.Text = ""
                            If WelbeRa.Siji_No = 1 Then
                                R = WelbeRa.K_G_Size(0, 0, 1) / WelbeRa.K_G_Size(0, 0, 0)
                                If R < 0.43 Then
                                    SuppLbl3.Text = "最大応力 [MPa]"
                                End If
                            End If
                        ElseIf WelbeRa.sd_load_Flag = 1 Then
                            SuppLbl3.Text = "最大発生応力から逆算"
                            SuppLbl3_2.Text = ""
                            SuppLbl4.Text = "風圧荷重 [N/m  ]"
                            SuppLbl4_2.Text = "2"
                        ElseIf WelbeRa.sd_load_Flag = 2 Then
                            SuppLbl3.Text = "最大変位から逆算"
                            SuppLbl3_2.Text = ""
                            SuppLbl4.Text = "風圧荷重 [N/m  ]"
                            SuppLbl4_2.Text = "2"
                        End If
                        ' The indoor captions are built from the same K_G_Size(0, 0, ·) entries as
                        ' the outdoor ones. Both sides therefore switch to "最大応力" together
                        ' whenever the ratio is below 0.43.
                        SuppLbl5.Text = "〈室内側〉"
                        If WelbeRa.sd_load_Flag = 0 Then
                            SuppLbl6.Text = "フリー辺中央応力 [MPa]"
                            SuppLbl6_2.Text = ""
                            SuppLbl7.Text = "フリー辺中央変位 [mm]"
                            SuppLbl7_2.Text = ""
                            If WelbeRa.Siji_No = 1 Then
                                R = WelbeRa.K_G_Size(0, 0, 1) / WelbeRa.K_G_Size(0, 0, 0)
                                If R < 0.43 Then
                                    SuppLbl6.Text = "最大応力 [MPa]"
                                End If
                            End If
                        ElseIf WelbeRa.sd_load_Flag = 1 Then
                            SuppLbl6.Text = "最大発生応力から逆算"
                            SuppLbl6_2.Text = ""
                            SuppLbl7.Text = "風圧荷重 [N/m  ]"
                            SuppLbl7_2.Text = "2"
                        ElseIf WelbeRa.sd_load_Flag = 2 Then
                            SuppLbl6.Text = "最大変位から逆算"
                            SuppLbl6_2.Text = ""
                            SuppLbl7.Text = "風圧荷重 [N/m  ]"
                            SuppLbl7_2.Text = "2"
                        End If
                        ' The rib-width row stays hidden while all four stress and displacement
                        ' values are reset to "-".
                        SuppLbl8.Hide()
                        SuppValLbl1.Text = "-"
                        SuppValLbl2.Text = "-"
                        SuppValLbl3.Text = "-"
                        SuppValLbl4.Text = "-"
                        SuppValLbl5.Hide()
                    End If
                Else '<<三層ガラス>>
                    ' As in the first Case, any Num_glass(0, 0) value other than 0 or 1 ends up
                    ' here, without any test on Gap1ComboBox.
                    SuppLbl1.Text = "解析：微小変形" : SuppLbl2.Text = "〈室外側〉"

                    If WelbeRa.sd_load_Flag = 0 Then
                        SuppLbl3.Text = "フリー辺中央応力 [MPa]"
                        SuppLbl3_2.Text = ""
                        SuppLbl4.Text = "フリー辺中央変位 [mm]"
                        SuppLbl4_2.Text = ""
                        If WelbeRa.Siji_No = 1 Then
                            R = WelbeRa.K_G_Size(0, 0, 1) / WelbeRa.K_G_Size(0, 0, 0)
                            If R < 0.43 Then
                                SuppLbl3.Text = "最大応力 [MPa]"
                            End If
                        End If
                    ElseIf WelbeRa.sd_load_Flag = 1 Then
                        SuppLbl3.Text = "最大発生応力から逆算"
                        SuppLbl3_2.Text = ""
                        SuppLbl4.Text = "風圧荷重 [N/m  ]"
                        SuppLbl4_2.Text = "2"
                    ElseIf WelbeRa.sd_load_Flag = 2 Then
                        SuppLbl3.Text = "最大変位から逆算"
                        SuppLbl3_2.Text = ""
                        SuppLbl4.Text = "風圧荷重 [N/m  ]"
                        SuppLbl4_2.Text = "2"
                    End If
                    SuppLbl5.Text = "〈室内側〉"
                    If WelbeRa.sd_load_Flag = 0 Then
                        SuppLbl6.Text = "フリー辺中央応力 [MPa]"
                        SuppLbl6_2.Text = ""
                        SuppLbl7.Text = "フリー辺中央変位 [mm]"
                        SuppLbl7_2.Text = ""
                        If WelbeRa.Siji_No = 1 Then
                            R = WelbeRa.K_G_Size(0, 0, 1) / WelbeRa.K_G_Size(0, 0, 0)
                            If R < 0.43 Then
                                SuppLbl6.Text = "最大応力 [MPa]"
                            End If
                        End If
                    ElseIf WelbeRa.sd_load_Flag = 1 Then
                        SuppLbl6.Text = "最大発生応力から逆算"
                        SuppLbl6_2.Text = ""
                        SuppLbl7.Text = "風圧荷重 [N/m  ]"
                        SuppLbl7_2.Text = "2"
                    ElseIf WelbeRa.sd_load_Flag = 2 Then
                        SuppLbl6.Text = "最大変位から逆算"
                        SuppLbl6_2.Text = ""
                        SuppLbl7.Text = "風圧荷重 [N/m  ]"
                        SuppLbl7_2.Text = "2"
                    End If
                    SuppLbl8.Hide()
                    SuppValLbl1.Text = "-"
                    SuppValLbl2.Text = "-"
                    SuppValLbl3.Text = "-"
                    SuppValLbl4.Text = "-"
                    SuppValLbl5.Hide()
                End If
            ' This Case ignores Num_glass(0, 0) and Gap1ComboBox. It always shows the single Dpg
            ' set, and the caption text depends only on sd_load_Flag.
            Case 3
                'ラベル設定
                Label8.Text = "ガラス幅[mm]"
                Label9.Text = "ガラス高さ[mm]"
                SuppLbl1.Hide()
                SuppLbl2.Hide()
                SuppLbl3.Hide()
                SuppLbl3_2.Hide()
                SuppLbl4.Hide()
                SuppLbl4_2.Hide()
                SuppLbl5.Hide()
                SuppLbl6.Hide()
                SuppLbl6_2.Hide()
                SuppLbl7.Hide()
                SuppLbl7_2.Hide()
                SuppLbl8.Hide()
                SuppValLbl1.Hide()
                SuppValLbl2.Hide()
                SuppValLbl3.Hide()
                SuppValLbl4.Hide()
                SuppValLbl5.Hide()
                DpgLbl1.Show()        '応力（◇室外側）/最大発生応力から逆算
                DpgLbl1_2.Show() '値
                DpgLbl2.Show()        '穴部/最大変位から逆算
                DpgLbl2_2.Show() '値
                DpgLbl2_3.Show() '値
                DpgLbl3.Show()        'エッジ部
                DpgLbl3_2.Show()  '値・単位(空白)
                DpgLbl4.Show()        '変位/空白
                DpgLbl4_2.Show() '値
                DpgValLbl1.Show()
                DpgValLbl2.Show()
                DpgValLbl3.Show()
                EpfPfgLbl1.Hide()     '微小変形解析（三層ガラス）/〈室外側〉（単板・複層）
                EpfPfgLbl2.Hide()       '応力/最大発生応力から逆算
                EpfPfgLbl2_2.Hide()     '値
                EpfPfgLbl3.Hide()       '　面部
                EpfPfgLbl4.Hide()       '　長辺エッジフリー部
                EpfPfgLbl5.Hide()       '　短辺エッジフリー部
                EpfPfgLbl6.Hide()       '　長辺エッジ支持部
                EpfPfgLbl7.Hide()       '　短辺エッジ支持部
                EpfPfgLbl8.Hide()
                EpfPfgLbl9.Hide()       '最大変位/風圧荷重
                EpfPfgLbl9_2.Hide()     '値
                EpfPfgLbl10.Hide()  '〈室内側〉（単板・複層）
                EpfPfgLbl11.Hide()     '応力/最大発生応力から逆算
                EpfPfgLbl11_2.Hide() '値
                EpfPfgLbl12.Hide()     '　面部
                EpfPfgLbl13.Hide()     '　長辺エッジフリー部
                EpfPfgLbl14.Hide()     '　短辺エッジフリー部
                EpfPfgLbl15.Hide()     '　長辺エッジ支持部
                EpfPfgLbl16.Hide()       '　短辺エッジ支持部
                EpfPfgLbl17.Hide()
                EpfPfgLbl18.Hide()       '最大変位/風圧荷重
                EpfPfgLbl18_2.Hide()   '値(単板・複層)
                EpfPfgLbl19.Hide()   '■応力（単板・複層）
                EpfPfgLbl20.Hide()   '■変位
                EpfPfgLbl21.Hide()   '■応力（単板・複層）
                EpfPfgLbl22.Hide() '■変位
                EpfPfgValLbl1.Hide()
                EpfPfgValLbl2.Hide()
                EpfPfgValLbl3.Hide()
                EpfPfgValLbl4.Hide()
                EpfPfgValLbl5.Hide()
                EpfPfgValLbl6.Hide()
                EpfPfgValLbl7.Hide()
                EpfPfgValLbl8.Hide()
                EpfPfgValLbl9.Hide()
                EpfPfgValLbl10.Hide()
                EpfPfgValLbl11.Hide()
                EpfPfgValLbl12.Hide()
                EpfPfgValLbl13.Hide()
                EpfPfgValLbl14.Hide()
                '集中荷重-----
                If WelbeRa.sd_load_Flag = 0 Then
                    ' When sd_load_Flag = 0, row 0 is the stress heading and rows 1 and 2 are the
                    ' indented hole and edge entries. The displacement caption is set separately
                    ' below, on row 4.
                    DpgLbl1.Text = "応力(室外側) [MPa]"
                    DpgLbl1_2.Text = ""
                    DpgLbl2.Text = "　穴部"
                    DpgLbl2_2.Text = ""
                    DpgLbl2_3.Text = ""
                    DpgLbl3.Text = "　エッジ部"
                    DpgLbl3_2.Text = ""
                ElseIf WelbeRa.sd_load_Flag = 1 Then
                    ' When sd_load_Flag = 1, one load is back-calculated for the hole and one for
                    ' the edge. Each has its own exponent label (DpgLbl2_2 at +157 and DpgLbl3_2
                    ' at +172), and DpgLbl2_3 is emptied so no second "2" appears on row 1.
                    DpgLbl1.Text = "最大発生応力から逆算"
                    DpgLbl1_2.Text = ""
                    DpgLbl2.Text = "風圧荷重（穴部） [N/m  ]"
                    DpgLbl2_2.Text = "2"
                    DpgLbl2_3.Text = ""
                    DpgLbl3.Text = "風圧荷重（エッジ部） [N/m  ]"
                    DpgLbl3_2.Text = "2"
                ElseIf WelbeRa.sd_load_Flag = 2 Then
                    ' When sd_load_Flag = 2, a single load is placed on row 1 with its exponent in
                    ' DpgLbl2_3 at +105. DpgLbl2_2 and every caption on row 2 are emptied.
                    DpgLbl1.Text = "最大変位から逆算"
                    DpgLbl1_2.Text = ""
                    DpgLbl2.Text = "風圧荷重 [N/m  ]"
                    DpgLbl2_2.Text = ""
                    DpgLbl2_3.Text = "2"
                    DpgLbl3.Text = ""
                    DpgLbl3_2.Text = ""
                End If
                ' The row 4 caption is filled only when sd_load_Flag = 0 and is blank for 1 and 2.
                ' All three Dpg values are reset to "-" whatever the flag.
                If WelbeRa.sd_load_Flag = 0 Then
                    DpgLbl4.Text = "変位 [mm]"
                    DpgLbl4_2.Text = ""
                ElseIf WelbeRa.sd_load_Flag = 1 Then
                    DpgLbl4.Text = ""
                    DpgLbl4_2.Text = ""
                ElseIf WelbeRa.sd_load_Flag = 2 Then
                    DpgLbl4.Text = ""
                    DpgLbl4_2.Text = ""
                End If
                DpgValLbl1.Text = "-"
                DpgValLbl2.Text = "-"
                DpgValLbl3.Text = "-"
            ' This Case shows the EpfPfg group with five region rows, 3–7. Row 8 and its value
            ' label stay unused throughout this Case.
            Case 4
                'ラベル設定
                Label8.Text = "ガラス幅[mm]"
                Label9.Text = "ガラス高さ[mm]"
                SuppLbl1.Hide()
                SuppLbl2.Hide()
                SuppLbl3.Hide()
                SuppLbl3_2.Hide()
                SuppLbl4.Hide()
                SuppLbl4_2.Hide()
                SuppLbl5.Hide()
                SuppLbl6.Hide()
                SuppLbl6_2.Hide()
                SuppLbl7.Hide()
                SuppLbl7_2.Hide()
                SuppLbl8.Hide()
                SuppValLbl1.Hide()
                SuppValLbl2.Hide()
                SuppValLbl3.Hide()
                SuppValLbl4.Hide()
                SuppValLbl5.Hide()
                DpgLbl1.Hide()        '応力（◇室外側）/最大発生応力から逆算
                DpgLbl1_2.Hide() '値
                DpgLbl2.Hide()        '穴部/最大変位から逆算
                DpgLbl2_2.Hide() '値
                DpgLbl2_3.Hide() '値
                DpgLbl3.Hide()        'エッジ部
                DpgLbl3_2.Hide()  '値・単位(空白)
                DpgLbl4.Hide()        '変位/空白
                DpgLbl4_2.Hide() '値
                DpgValLbl1.Hide()
                DpgValLbl2.Hide()
                DpgValLbl3.Hide()
                EpfPfgLbl1.Show()     '微小変形解析（三層ガラス）/〈室外側〉（単板・複層）
                EpfPfgLbl2.Show()       '応力/最大発生応力から逆算
                EpfPfgLbl2_2.Show()     '値
                EpfPfgLbl3.Show()       '　面部
                EpfPfgLbl4.Show()       '　長辺エッジフリー部
                EpfPfgLbl5.Show()       '　短辺エッジフリー部
                EpfPfgLbl6.Show()       '　長辺エッジ支持部
                EpfPfgLbl7.Show()       '　短辺エッジ支持部
                EpfPfgLbl8.Show()
                EpfPfgLbl9.Show()       '最大変位/風圧荷重
                EpfPfgLbl9_2.Show()     '値
                EpfPfgLbl10.Show()  '〈室内側〉（単板・複層）
                EpfPfgLbl11.Show()     '応力/最大発生応力から逆算
                EpfPfgLbl11_2.Show() '値
                EpfPfgLbl12.Show()     '　面部
                EpfPfgLbl13.Show()     '　長辺エッジフリー部
                EpfPfgLbl14.Show()     '　短辺エッジフリー部
                EpfPfgLbl15.Show()     '　長辺エッジ支持部
                EpfPfgLbl16.Show()       '　短辺エッジ支持部
                EpfPfgLbl17.Show()
                EpfPfgLbl18.Show()       '最大変位/風圧荷重
                EpfPfgLbl18_2.Show()   '値(単板・複層)
                EpfPfgLbl19.Show()   '■応力（単板・複層）
                EpfPfgLbl20.Show()   '■変位
                EpfPfgLbl21.Show()   '■応力（単板・複層）
                EpfPfgLbl22.Show() '■変位
                EpfPfgValLbl1.Show()
                EpfPfgValLbl2.Show()
                EpfPfgValLbl3.Show()
                EpfPfgValLbl4.Show()
                EpfPfgValLbl5.Show()
                EpfPfgValLbl6.Show()
                EpfPfgValLbl7.Show()
                EpfPfgValLbl8.Show()
                EpfPfgValLbl9.Show()
                EpfPfgValLbl10.Show()
                EpfPfgValLbl11.Show()
                EpfPfgValLbl12.Show()
                EpfPfgValLbl13.Show()
                EpfPfgValLbl14.Show()
                'エッジフリーの場合-----
                If WelbeRa.Num_glass(0, 0) = 0 Then
                    ' With a single set there is no side heading, so EpfPfgLbl1 is hidden, and row
                    ' 1 (EpfPfgLbl19) is left blank when sd_load_Flag = 0.
                    EpfPfgLbl1.Hide()
                    If WelbeRa.sd_load_Flag = 0 Then
                        EpfPfgLbl19.Text = ""
                        EpfPfgLbl2.Text = "応力 [MPa]"
                        EpfPfgLbl2_2.Text = ""
                        EpfPfgLbl20.Text = ""
                        EpfPfgLbl9.Text = "最大変位 [mm]"
                        EpfPfgLbl9_2.Text = ""
                        EpfPfgLbl3.Text = "　面部"
                        EpfPfgLbl4.Text = "　長辺エッジフリー部"
                        EpfPfgLbl5.Text = "　短辺エッジフリー部"
                        EpfPfgLbl6.Text = "　長辺エッジ支持部"
                        EpfPfgLbl7.Text = "　短辺エッジ支持部"
                        EpfPfgLbl8.Text = ""
                    ElseIf WelbeRa.sd_load_Flag = 1 Then
                        ' When sd_load_Flag = 1, row 1 carries the back-calculation heading and
                        ' row 2 the wind-load caption, with its exponent in EpfPfgLbl2_2 at +105.
                        ' The region names on rows 3–7 stay because one load is reported for each
                        ' region, and the displacement row 9 is blanked.
                        EpfPfgLbl19.Text = "最大発生応力から逆算"
                        EpfPfgLbl2.Text = "風圧荷重 [N/m  ]"
                        EpfPfgLbl2_2.Text = "2"
                        EpfPfgLbl20.Text = ""
                        EpfPfgLbl9.Text = ""
                        EpfPfgLbl9_2.Text = ""
                        EpfPfgLbl3.Text = "　面部"
                        EpfPfgLbl4.Text = "　長辺エッジフリー部"
                        EpfPfgLbl5.Text = "　短辺エッジフリー部"
                        EpfPfgLbl6.Text = "　長辺エッジ支持部"
                        EpfPfgLbl7.Text = "　短辺エッジ支持部"
                        EpfPfgLbl8.Text = ""
                    ElseIf WelbeRa.sd_load_Flag = 2 Then
                        ' For a load taken from the maximum displacement, the displacement heading
                        ' moves up to row 1, and its caption and EpfPfgValLbl7 move to row 2, into
                        ' space the stress rows would otherwise use. Rows 3–8 are blanked. These
                        ' moves last only until the position reset at the top of the next call.
                        EpfPfgLbl20.Location = New Point(xc0, yc0 + 1 * dy)   '■変位
                        EpfPfgLbl9.Location = New Point(xc0, yc0 + 2 * dy)       '最大変位/風圧荷重
                        EpfPfgLbl9_2.Location = New Point(xc0 + 105, yc0 + 2 * dy) '値
                        EpfPfgValLbl7.Location = New Point(xv0, yv0 + 2 * dy)
                        EpfPfgLbl19.Text = ""
                        EpfPfgLbl2.Text = ""
                        EpfPfgLbl2_2.Text = ""
                        EpfPfgLbl20.Text = "最大変位から逆算"
                        EpfPfgLbl9.Text = "風圧荷重 [N/m  ]"
                        EpfPfgLbl9_2.Text = "2"
                        EpfPfgLbl3.Text = ""
                        EpfPfgLbl4.Text = ""
                        EpfPfgLbl5.Text = ""
                        EpfPfgLbl6.Text = ""
                        EpfPfgLbl7.Text = ""
                        EpfPfgLbl8.Text = ""
                    End If
                    ' The indoor block (rows 12–21) is hidden completely in the single-set layout,
                    ' captions and values alike.
                    EpfPfgLbl10.Hide()
                    EpfPfgLbl11.Hide()
                    EpfPfgLbl11_2.Hide()
                    EpfPfgLbl12.Hide()
                    EpfPfgLbl13.Hide()
                    EpfPfgLbl14.Hide()
                    EpfPfgLbl15.Hide()
                    EpfPfgLbl16.Hide()
                    EpfPfgLbl17.Hide()
                    EpfPfgLbl18.Hide()
                    EpfPfgLbl18_2.Hide()
                    EpfPfgLbl21.Hide()
                    EpfPfgLbl22.Hide()
                    ' EpfPfgValLbl1–5 and 7 are reset to "-" whatever the flag, and EpfPfgValLbl6
                    ' is hidden because this Case has no eighth region.
                    EpfPfgValLbl1.Text = "-"
                    EpfPfgValLbl2.Text = "-"
                    EpfPfgValLbl3.Text = "-"
                    EpfPfgValLbl4.Text = "-"
                    EpfPfgValLbl5.Text = "-"
                    EpfPfgValLbl6.Hide()
                    EpfPfgValLbl7.Text = "-"
                    EpfPfgValLbl8.Hide()
                    EpfPfgValLbl9.Hide()
                    EpfPfgValLbl10.Hide()
                    EpfPfgValLbl11.Hide()
                    EpfPfgValLbl12.Hide()
                    EpfPfgValLbl13.Hide()
                    EpfPfgValLbl14.Hide()
                ElseIf WelbeRa.Num_glass(0, 0) = 1 Then
                    '単板ガラスの場合
                    If Gap1ComboBox.SelectedIndex = 1 Or Gap1ComboBox.SelectedIndex = 3 Then
                        ' As in the Supp group, a Gap1ComboBox index of 1 or 3 gives one set
                        ' captioned for both sides; the other indices give two sets.
                        EpfPfgLbl1.Text = "〈室外側・室内側〉"
                        If WelbeRa.sd_load_Flag = 0 Then
                            EpfPfgLbl19.Text = ""
                            EpfPfgLbl2.Text = "応力 [MPa]"
                            EpfPfgLbl2_2.Text = ""
                            EpfPfgLbl20.Text = ""
                            EpfPfgLbl9.Text = "最大変位 [mm]"
                            EpfPfgLbl9_2.Text = ""
                            EpfPfgLbl3.Text = "　面部"
                            EpfPfgLbl4.Text = "　長辺エッジフリー部"
                            EpfPfgLbl5.Text = "　短辺エッジフリー部"
                            EpfPfgLbl6.Text = "　長辺エッジ支持部"
                            EpfPfgLbl7.Text = "　短辺エッジ支持部"
                            EpfPfgLbl8.Text = ""
                        ElseIf WelbeRa.sd_load_Flag = 1 Then
                            EpfPfgLbl19.Text = "最大発生応力から逆算"
                            EpfPfgLbl2.Text = "風圧荷重 [N/m  ]"
                            EpfPfgLbl2_2.Text = "2"
                            EpfPfgLbl20.Text = ""
                            EpfPfgLbl9.Text = ""
                            EpfPfgLbl9_2.Text = ""
                            EpfPfgLbl3.Text = "　面部"
                            EpfPfgLbl4.Text = "　長辺エッジフリー部"
                            EpfPfgLbl5.Text = "　短辺エッジフリー部"
                            EpfPfgLbl6.Text = "　長辺エッジ支持部"
                            EpfPfgLbl7.Text = "　短辺エッジ支持部"
                            EpfPfgLbl8.Text = ""
                        ElseIf WelbeRa.sd_load_Flag = 2 Then
                            EpfPfgLbl20.Location = New Point(xc0, yc0 + 1 * dy)   '■変位
                            EpfPfgLbl9.Location = New Point(xc0, yc0 + 2 * dy)       '最大変位/風圧荷重
                            EpfPfgLbl9_2.Location = New Point(xc0 + 105, yc0 + 2 * dy) '値
                            EpfPfgValLbl7.Location = New Point(xv0, yv0 + 2 * dy)
                            EpfPfgLbl19.Text = ""
                            EpfPfgLbl2.Text = ""
                            EpfPfgLbl2_2.Text = ""
                            EpfPfgLbl20.Text = "最大変位から逆算"
                            EpfPfgLbl9.Text = "風圧荷重 [N/m  ]"
                            EpfPfgLbl9_2.Text = "2"
                            EpfPfgLbl3.Text = ""
                            EpfPfgLbl4.Text = ""
                            EpfPfgLbl5.Text = ""
                            EpfPfgLbl6.Text = ""
                            EpfPfgLbl7.Text = ""
                            EpfPfgLbl8.Text = ""
                        End If
                        EpfPfgLbl10.Hide()
                        EpfPfgLbl11.Hide()
                        EpfPfgLbl11_2.Hide()
                        EpfPfgLbl12.Hide()
                        EpfPfgLbl13.Hide()
                        EpfPfgLbl14.Hide()
                        EpfPfgLbl15.Hide()
                        EpfPfgLbl16.Hide()
                        EpfPfgLbl17.Hide()
                        EpfPfgLbl18.Hide()
                        EpfPfgLbl18_2.Hide()
                        EpfPfgLbl21.Hide()
                        EpfPfgLbl22.Hide()
                        EpfPfgValLbl1.Text = "-"
                        EpfPfgValLbl2.Text = "-"
                        EpfPfgValLbl3.Text = "-"
                        EpfPfgValLbl4.Text = "-"
                        EpfPfgValLbl5.Text = "-"
                        EpfPfgValLbl6.Hide()
                        EpfPfgValLbl7.Text = "-"
                        EpfPfgValLbl8.Hide()
                        EpfPfgValLbl9.Hide()
                        EpfPfgValLbl10.Hide()
                        EpfPfgValLbl11.Hide()
                        EpfPfgValLbl12.Hide()
                        EpfPfgValLbl13.Hide()
                        EpfPfgValLbl14.Hide()
                    Else
                        '複層ガラスの場合
                        EpfPfgLbl1.Text = "〈室外側〉"
                        ' The outdoor set here is captioned exactly like the single set. Only the
                        ' heading in EpfPfgLbl1 differs.
                        If WelbeRa.sd_load_Flag = 0 Then
                            EpfPfgLbl19.Text = ""
                            EpfPfgLbl2.Text = "応力 [MPa]"
                            EpfPfgLbl2_2.Text = ""
                            EpfPfgLbl20.Text = ""
                            EpfPfgLbl9.Text = "最大変位 [mm]"
                            EpfPfgLbl9_2.Text = ""
                            EpfPfgLbl3.Text = "　面部"
                            EpfPfgLbl4.Text = "　長辺エッジフリー部"
                            EpfPfgLbl5.Text = "　短辺エッジフリー部"
                            EpfPfgLbl6.Text = "　長辺エッジ支持部"
                            EpfPfgLbl7.Text = "　短辺エッジ支持部"
                            EpfPfgLbl8.Text = ""
                        ElseIf WelbeRa.sd_load_Flag = 1 Then
                            EpfPfgLbl19.Text = "最大発生応力から逆算"
                            EpfPfgLbl2.Text = "風圧荷重 [N/m  ]"
                            EpfPfgLbl2_2.Text = "2"
                            EpfPfgLbl20.Text = ""
                            EpfPfgLbl9.Text = ""
                            EpfPfgLbl9_2.Text = ""
                            EpfPfgLbl3.Text = "　面部"
                            EpfPfgLbl4.Text = "　長辺エッジフリー部"
                            EpfPfgLbl5.Text = "　短辺エッジフリー部"
                            EpfPfgLbl6.Text = "　長辺エッジ支持部"
                            EpfPfgLbl7.Text = "　短辺エッジ支持部"
                            EpfPfgLbl8.Text = ""
                        ElseIf WelbeRa.sd_load_Flag = 2 Then
                            EpfPfgLbl20.Location = New Point(xc0, yc0 + 1 * dy)   '■変位
                            EpfPfgLbl9.Location = New Point(xc0, yc0 + 2 * dy)       '最大変位/風圧荷重
                            EpfPfgLbl9_2.Location = New Point(xc0 + 105, yc0 + 2 * dy) '値
                            EpfPfgValLbl7.Location = New Point(xv0, yv0 + 2 * dy)
                            EpfPfgLbl19.Text = ""
                            EpfPfgLbl2.Text = ""
                            EpfPfgLbl2_2.Text = ""
                            EpfPfgLbl20.Text = "最大変位から逆算"
                            EpfPfgLbl9.Text = "風圧荷重 [N/m  ]"
                            EpfPfgLbl9_2.Text = "2"
                            EpfPfgLbl3.Text = ""
                            EpfPfgLbl4.Text = ""
                            EpfPfgLbl5.Text = ""
                            EpfPfgLbl6.Text = ""
                            EpfPfgLbl7.Text = ""
                            EpfPfgLbl8.Text = ""
                        End If
                        ' The indoor captions mirror the outdoor ones 12 rows lower, with
                        ' EpfPfgLbl21 and 22 playing the parts of EpfPfgLbl19 and 20.
                        EpfPfgLbl10.Text = "〈室内側〉"
                        If WelbeRa.sd_load_Flag = 0 Then
                            EpfPfgLbl21.Text = ""
                            EpfPfgLbl11.Text = "応力 [MPa]"
                            EpfPfgLbl11_2.Text = ""
                            EpfPfgLbl22.Text = ""
                            EpfPfgLbl18.Text = "最大変位 [mm]"
                            EpfPfgLbl18_2.Text = ""
                            EpfPfgLbl12.Text = "　面部"
                            EpfPfgLbl13.Text = "　長辺エッジフリー部"
                            EpfPfgLbl14.Text = "　短辺エッジフリー部"
                            EpfPfgLbl15.Text = "　長辺エッジ支持部"
                            EpfPfgLbl16.Text = "　短辺エッジ支持部"
                            EpfPfgLbl17.Text = ""
                        ElseIf WelbeRa.sd_load_Flag = 1 Then
                            EpfPfgLbl21.Text = "最大発生応力から逆算"
                            EpfPfgLbl11.Text = "風圧荷重 [N/m  ]"
                            EpfPfgLbl11_2.Text = "2"
                            EpfPfgLbl22.Text = ""
                            EpfPfgLbl18.Text = ""
                            EpfPfgLbl18_2.Text = ""
                            EpfPfgLbl12.Text = "　面部"
                            EpfPfgLbl13.Text = "　長辺エッジフリー部"
                            EpfPfgLbl14.Text = "　短辺エッジフリー部"
                            EpfPfgLbl15.Text = "　長辺エッジ支持部"
                            EpfPfgLbl16.Text = "　短辺エッジ支持部"
                            EpfPfgLbl17.Text = ""
                        ElseIf WelbeRa.sd_load_Flag = 2 Then
                            ' The indoor move for sd_load_Flag = 2 goes to rows 13 and 14, which
                            ' are the outdoor rows 1 and 2 shifted by 12, so both sides show the
                            ' load at the same height within their blocks.
                            EpfPfgLbl22.Location = New Point(xc0, yc0 + 13 * dy)   '■変位
                            EpfPfgLbl18.Location = New Point(xc0, yc0 + 14 * dy)       '最大変位/風圧荷重
                            EpfPfgLbl18_2.Location = New Point(xc0 + 105, yc0 + 14 * dy) '値(単板・複層)
                            EpfPfgValLbl14.Location = New Point(xv0, yv0 + 14 * dy)
                            EpfPfgLbl21.Text = ""
                            EpfPfgLbl11.Text = ""
                            EpfPfgLbl11_2.Text = ""
                            EpfPfgLbl22.Text = "最大変位から逆算"
                            EpfPfgLbl18.Text = "風圧荷重 [N/m  ]"
                            EpfPfgLbl18_2.Text = "2"
                            EpfPfgLbl12.Text = ""
                            EpfPfgLbl13.Text = ""
                            EpfPfgLbl14.Text = ""
                            EpfPfgLbl15.Text = ""
                            EpfPfgLbl16.Text = ""
                            EpfPfgLbl17.Text = ""
                        End If
                        ' Both blocks reset their values to "-" here. EpfPfgValLbl6 and
                        ' EpfPfgValLbl13, the eighth-row values of each block, are hidden because
                        ' this Case has only five regions.
                        EpfPfgValLbl1.Text = "-"
                        EpfPfgValLbl2.Text = "-"
                        EpfPfgValLbl3.Text = "-"
                        EpfPfgValLbl4.Text = "-"
                        EpfPfgValLbl5.Text = "-"
                        EpfPfgValLbl6.Hide()
                        EpfPfgValLbl7.Text = "-"
                        EpfPfgValLbl8.Text = "-"
                        EpfPfgValLbl9.Text = "-"
                        EpfPfgValLbl10.Text = "-"
                        EpfPfgValLbl11.Text = "-"
                        EpfPfgValLbl12.Text = "-"
                        EpfPfgValLbl13.Hide()
                        EpfPfgValLbl14.Text = "-"
                    End If
                Else '<<三層ガラス>>
                    ' Num_glass(0, 0) values other than 0 and 1 arrive here. They get the two-set
                    ' layout, and Gap1ComboBox is not checked.
                    EpfPfgLbl1.Text = "〈室外側〉"
                    If WelbeRa.sd_load_Flag = 0 Then
                        EpfPfgLbl19.Text = ""                              '単板・複層
                        EpfPfgLbl2.Text = "応力 [MPa]"                        '単板・複層
                        EpfPfgLbl2_2.Text = ""                          '単板・複層
                        EpfPfgLbl20.Text = ""
                        EpfPfgLbl9.Text = "最大変位 [mm]"                        '単板・複層
                        EpfPfgLbl9_2.Text = ""                          '単板・複層
                        EpfPfgLbl3.Text = "　面部"
                        EpfPfgLbl4.Text = "　長辺エッジフリー部"
                        EpfPfgLbl5.Text = "　短辺エッジフリー部"
                        EpfPfgLbl6.Text = "　長辺エッジ支持部"
                        EpfPfgLbl7.Text = "　短辺エッジ支持部"
                        EpfPfgLbl8.Text = ""
                    ElseIf WelbeRa.sd_load_Flag = 1 Then
                        EpfPfgLbl19.Text = "最大発生応力から逆算"                    '単板・複層
                        EpfPfgLbl2.Text = "風圧荷重 [N/m  ]"                      '単板・複層
                        EpfPfgLbl2_2.Text = "2"                      '単板・複層
                        EpfPfgLbl20.Text = ""
                        EpfPfgLbl9.Text = ""                        '単板・複層
                        EpfPfgLbl9_2.Text = ""                       '単板・複層
                        EpfPfgLbl3.Text = "　面部"
                        EpfPfgLbl4.Text = "　長辺エッジフリー部"
                        EpfPfgLbl5.Text = "　短辺エッジフリー部"
                        EpfPfgLbl6.Text = "　長辺エッジ支持部"
                        EpfPfgLbl7.Text = "　短辺エッジ支持部"
                        EpfPfgLbl8.Text = ""
                    ElseIf WelbeRa.sd_load_Flag = 2 Then
                        EpfPfgLbl20.Location = New Point(xc0, yc0 + 1 * dy)   '■変位
                        EpfPfgLbl9.Location = New Point(xc0, yc0 + 2 * dy)       '最大変位/風圧荷重
                        EpfPfgLbl9_2.Location = New Point(xc0 + 105, yc0 + 2 * dy) '値
                        EpfPfgValLbl7.Location = New Point(xv0, yv0 + 2 * dy)
                        EpfPfgLbl19.Text = ""
                        EpfPfgLbl2.Text = ""
                        EpfPfgLbl2_2.Text = ""
                        EpfPfgLbl20.Text = "最大変位から逆算"
                        EpfPfgLbl9.Text = "風圧荷重 [N/m  ]"
                        EpfPfgLbl9_2.Text = "2"
                        EpfPfgLbl3.Text = ""
                        EpfPfgLbl4.Text = ""
                        EpfPfgLbl5.Text = ""
                        EpfPfgLbl6.Text = ""
                        EpfPfgLbl7.Text = ""
                        EpfPfgLbl8.Text = ""
                    End If
                    ' This indoor block repeats the rules of the two-set branch above: the same
                    ' captions, and for sd_load_Flag = 2 the same moves to rows 13 and 14.
                    EpfPfgLbl10.Text = "〈室内側〉"
                    If WelbeRa.sd_load_Flag = 0 Then
                        EpfPfgLbl21.Text = ""                             '単板・複層
                        EpfPfgLbl11.Text = "応力 [MPa]"                         '単板・複層
                        EpfPfgLbl11_2.Text = ""                     '単板・複層
                        EpfPfgLbl22.Text = ""
                        EpfPfgLbl18.Text = "最大変位 [mm]"                         '単板・複層
                        EpfPfgLbl18_2.Text = ""                     '単板・複層
                        EpfPfgLbl12.Text = "　面部"
                        EpfPfgLbl13.Text = "　長辺エッジフリー部"
                        EpfPfgLbl14.Text = "　短辺エッジフリー部"
                        EpfPfgLbl15.Text = "　長辺エッジ支持部"
                        EpfPfgLbl16.Text = "　短辺エッジ支持部"
                        EpfPfgLbl17.Text = ""
                    ElseIf WelbeRa.sd_load_Flag = 1 Then
                        EpfPfgLbl21.Text = "最大発生応力から逆算"                        '単板・複層
                        EpfPfgLbl11.Text = "風圧荷重 [N/m  ]"                          '単板・複層
                        EpfPfgLbl11_2.Text = "2"                      '単板・複層
                        EpfPfgLbl22.Text = ""
                        EpfPfgLbl18.Text = ""                         '単板・複層
                        EpfPfgLbl18_2.Text = ""                     '単板・複層
                        EpfPfgLbl12.Text = "　面部"
                        EpfPfgLbl13.Text = "　長辺エッジフリー部"
                        EpfPfgLbl14.Text = "　短辺エッジフリー部"
                        EpfPfgLbl15.Text = "　長辺エッジ支持部"
                        EpfPfgLbl16.Text = "　短辺エッジ支持部"
                        EpfPfgLbl17.Text = ""
                    ElseIf WelbeRa.sd_load_Flag = 2 Then
                        EpfPfgLbl22.Location = New Point(xc0, yc0 + 13 * dy)   '■変位
                        EpfPfgLbl18.Location = New Point(xc0, yc0 + 14 * dy)       '最大変位/風圧荷重
                        EpfPfgLbl18_2.Location = New Point(xc0 + 105, yc0 + 14 * dy) '値(単板・複層)
                        EpfPfgValLbl14.Location = New Point(xv0, yv0 + 14 * dy)
                        EpfPfgLbl21.Text = ""                             '単板・複層
                        EpfPfgLbl11.Text = ""                         '単板・複層
                        EpfPfgLbl11_2.Text = ""                     '単板・複層
                        EpfPfgLbl22.Text = "最大変位から逆算"
                        EpfPfgLbl18.Text = "風圧荷重 [N/m  ]"                         '単板・複層
                        EpfPfgLbl18_2.Text = "2"                     '単板・複層
                        EpfPfgLbl12.Text = ""
                        EpfPfgLbl13.Text = ""
                        EpfPfgLbl14.Text = ""
                        EpfPfgLbl15.Text = ""
                        EpfPfgLbl16.Text = ""
                        EpfPfgLbl17.Text = ""
                    End If
                    ' The values of this two-set layout match the branch above: 6 and 13 are
                    ' hidden, and every other value is reset to "-".
                    EpfPfgValLbl1.Text = "-"
                    EpfPfgValLbl2.Text = "-"
                    EpfPfgValLbl3.Text = "-"
                    EpfPfgValLbl4.Text = "-"
                    EpfPfgValLbl5.Text = "-"
                    EpfPfgValLbl6.Hide()
                    EpfPfgValLbl7.Text = "-"
                    EpfPfgValLbl8.Text = "-"
                    EpfPfgValLbl9.Text = "-"
                    EpfPfgValLbl10.Text = "-"
                    EpfPfgValLbl11.Text = "-"
                    EpfPfgValLbl12.Text = "-"
                    EpfPfgValLbl13.Hide()
                    EpfPfgValLbl14.Text = "-"
                End If
            ' This Case reuses the EpfPfg layout of Case 4 with six region rows instead of five.
            ' Row 8 (EpfPfgLbl8) and its value labels EpfPfgValLbl6 and EpfPfgValLbl13 are in use
            ' here.
            Case 5
                'ラベル設定
                Label8.Text = "ガラス幅[mm]"
                Label9.Text = "ガラス高さ[mm]"
                SuppLbl1.Hide()
                SuppLbl2.Hide()
                SuppLbl3.Hide()
                SuppLbl3_2.Hide()
                SuppLbl4.Hide()
                SuppLbl4_2.Hide()
                SuppLbl5.Hide()
                SuppLbl6.Hide()
                SuppLbl6_2.Hide()
                SuppLbl7.Hide()
                SuppLbl7_2.Hide()
                SuppLbl8.Hide()
                SuppValLbl1.Hide()
                SuppValLbl2.Hide()
                SuppValLbl3.Hide()
                SuppValLbl4.Hide()
                SuppValLbl5.Hide()
                DpgLbl1.Hide()        '応力（◇室外側）/最大発生応力から逆算
                DpgLbl1_2.Hide() '値
                DpgLbl2.Hide()        '穴部/最大変位から逆算
                DpgLbl2_2.Hide() '値
                DpgLbl2_3.Hide() '値
                DpgLbl3.Hide()        'エッジ部
                DpgLbl3_2.Hide()  '値・単位(空白)
                DpgLbl4.Hide()        '変位/空白
                DpgLbl4_2.Hide() '値
                DpgValLbl1.Hide()
                DpgValLbl2.Hide()
                DpgValLbl3.Hide()
                EpfPfgLbl1.Show()     '微小変形解析（三層ガラス）/〈室外側〉（単板・複層）
                EpfPfgLbl2.Show()       '応力/最大発生応力から逆算
                EpfPfgLbl2_2.Show()     '値
                EpfPfgLbl3.Show()       '　面部
                EpfPfgLbl4.Show()       '　長辺エッジフリー部
                EpfPfgLbl5.Show()       '　短辺エッジフリー部
                EpfPfgLbl6.Show()       '　長辺エッジ支持部
                EpfPfgLbl7.Show()       '　短辺エッジ支持部
                EpfPfgLbl8.Show()
                EpfPfgLbl9.Show()       '最大変位/風圧荷重
                EpfPfgLbl9_2.Show()     '値
                EpfPfgLbl10.Show()  '〈室内側〉（単板・複層）
                EpfPfgLbl11.Show()     '応力/最大発生応力から逆算
                EpfPfgLbl11_2.Show() '値
                EpfPfgLbl12.Show()     '　面部
                EpfPfgLbl13.Show()     '　長辺エッジフリー部
                EpfPfgLbl14.Show()     '　短辺エッジフリー部
                EpfPfgLbl15.Show()     '　長辺エッジ支持部
                EpfPfgLbl16.Show()       '　短辺エッジ支持部
                EpfPfgLbl17.Show()
                EpfPfgLbl18.Show()       '最大変位/風圧荷重
                EpfPfgLbl18_2.Show()   '値(単板・複層)
                EpfPfgLbl19.Show()   '■応力（単板・複層）
                EpfPfgLbl20.Show()   '■変位
                EpfPfgLbl21.Show()   '■応力（単板・複層）
                EpfPfgLbl22.Show() '■変位
                EpfPfgValLbl1.Show()
                EpfPfgValLbl2.Show()
                EpfPfgValLbl3.Show()
                EpfPfgValLbl4.Show()
                EpfPfgValLbl5.Show()
                EpfPfgValLbl6.Show()
                EpfPfgValLbl7.Show()
                EpfPfgValLbl8.Show()
                EpfPfgValLbl9.Show()
                EpfPfgValLbl10.Show()
                EpfPfgValLbl11.Show()
                EpfPfgValLbl12.Show()
                EpfPfgValLbl13.Show()
                EpfPfgValLbl14.Show()
                'エッジフリーの場合-----
                If WelbeRa.Num_glass(0, 0) = 0 Then
                    ' The single-set rules of Case 4 apply here, except that the regions are named
                    ' differently and there is a sixth region on row 8.
                    EpfPfgLbl1.Hide()
                    If WelbeRa.sd_load_Flag = 0 Then
                        EpfPfgLbl19.Text = ""                              '単板・複層
                        EpfPfgLbl2.Text = "応力 [MPa]"                        '単板・複層
                        EpfPfgLbl2_2.Text = ""                          '単板・複層
                        EpfPfgLbl20.Text = ""
                        EpfPfgLbl9.Text = "最大変位 [mm]"                        '単板・複層
                        EpfPfgLbl9_2.Text = ""                          '単板・複層
                        EpfPfgLbl3.Text = "　面部"
                        ' Rows 4–8 name the short-side and long-side directions at the panel
                        ' centre, the free centres of the long and short edges, and the supported
                        ' end of the long edge. EpfPfgLbl8 carries text here, so EpfPfgLbl20 on
                        ' the same row stays empty.
                        EpfPfgLbl4.Text = "　面中央短辺方向"
                        EpfPfgLbl5.Text = "　面中央長辺方向"
                        EpfPfgLbl6.Text = "　長辺エッジ中央フリー部"
                        EpfPfgLbl7.Text = "　短辺エッジ中央フリー部"
                        EpfPfgLbl8.Text = "　長辺エッジ支持端部"
                    ElseIf WelbeRa.sd_load_Flag = 1 Then
                        EpfPfgLbl19.Text = "最大発生応力から逆算"                    '単板・複層
                        EpfPfgLbl2.Text = "風圧荷重 [N/m  ]"                      '単板・複層
                        EpfPfgLbl2_2.Text = "2"                      '単板・複層
                        EpfPfgLbl20.Text = ""
                        EpfPfgLbl9.Text = ""                        '単板・複層
                        EpfPfgLbl9_2.Text = ""                       '単板・複層
                        EpfPfgLbl3.Text = "　面部"
                        EpfPfgLbl4.Text = "　面中央短辺方向"
                        EpfPfgLbl5.Text = "　面中央長辺方向"
                        EpfPfgLbl6.Text = "　長辺エッジ中央フリー部"
                        EpfPfgLbl7.Text = "　短辺エッジ中央フリー部"
                        EpfPfgLbl8.Text = "　長辺エッジ支持端部"
                    ElseIf WelbeRa.sd_load_Flag = 2 Then
                        ' As in Case 4, the displacement-based load moves up to rows 1–2, and all
                        ' six region captions, including row 8, are blanked.
                        EpfPfgLbl20.Location = New Point(xc0, yc0 + 1 * dy)   '■変位
                        EpfPfgLbl9.Location = New Point(xc0, yc0 + 2 * dy)       '最大変位/風圧荷重
                        EpfPfgLbl9_2.Location = New Point(xc0 + 105, yc0 + 2 * dy) '値
                        EpfPfgValLbl7.Location = New Point(xv0, yv0 + 2 * dy)
                        EpfPfgLbl19.Text = ""
                        EpfPfgLbl2.Text = ""
                        EpfPfgLbl2_2.Text = ""
                        EpfPfgLbl20.Text = "最大変位から逆算"
                        EpfPfgLbl9.Text = "風圧荷重 [N/m  ]"
                        EpfPfgLbl9_2.Text = "2"
                        EpfPfgLbl3.Text = ""
                        EpfPfgLbl4.Text = ""
                        EpfPfgLbl5.Text = ""
                        EpfPfgLbl6.Text = ""
                        EpfPfgLbl7.Text = ""
                        EpfPfgLbl8.Text = ""
                    End If
                    EpfPfgLbl10.Hide()
                    EpfPfgLbl11.Hide()
                    EpfPfgLbl11_2.Hide()
                    EpfPfgLbl12.Hide()
                    EpfPfgLbl13.Hide()
                    EpfPfgLbl14.Hide()
                    EpfPfgLbl15.Hide()
                    EpfPfgLbl16.Hide()
                    EpfPfgLbl17.Hide()
                    EpfPfgLbl18.Hide()
                    EpfPfgLbl18_2.Hide()
                    EpfPfgLbl21.Hide()
                    EpfPfgLbl22.Hide()
                    ' Unlike Case 4, EpfPfgValLbl6 receives "-" because row 8 holds a region in
                    ' this Case.
                    EpfPfgValLbl1.Text = "-"
                    EpfPfgValLbl2.Text = "-"
                    EpfPfgValLbl3.Text = "-"
                    EpfPfgValLbl4.Text = "-"
                    EpfPfgValLbl5.Text = "-"
                    EpfPfgValLbl6.Text = "-"
                    EpfPfgValLbl7.Text = "-"
                    EpfPfgValLbl8.Hide()
                    EpfPfgValLbl9.Hide()
                    EpfPfgValLbl10.Hide()
                    EpfPfgValLbl11.Hide()
                    EpfPfgValLbl12.Hide()
                    EpfPfgValLbl13.Hide()
                    EpfPfgValLbl14.Hide()
                ElseIf WelbeRa.Num_glass(0, 0) = 1 Then
                    '単板ガラスの場合
                    If Gap1ComboBox.SelectedIndex = 1 Or Gap1ComboBox.SelectedIndex = 3 Then
                        ' A Gap1ComboBox index of 1 or 3 again folds both sides into the single
                        ' outdoor block, under one heading for both sides.
                        EpfPfgLbl1.Text = "〈室外側・室内側〉"
                        If WelbeRa.sd_load_Flag = 0 Then
                            EpfPfgLbl19.Text = ""                              '単板・複層
                            EpfPfgLbl2.Text = "応力 [MPa]"                        '単板・複層
                            EpfPfgLbl2_2.Text = ""                          '単板・複層
                            EpfPfgLbl20.Text = ""
                            EpfPfgLbl9.Text = "最大変位 [mm]"                        '単板・複層
                            EpfPfgLbl9_2.Text = ""                          '単板・複層
                            EpfPfgLbl3.Text = "　面部"
                            EpfPfgLbl4.Text = "　面中央短辺方向"
                            EpfPfgLbl5.Text = "　面中央長辺方向"
                            EpfPfgLbl6.Text = "　長辺エッジ中央フリー部"
                            EpfPfgLbl7.Text = "　短辺エッジ中央フリー部"
                            EpfPfgLbl8.Text = "　長辺エッジ支持端部"
                        ElseIf WelbeRa.sd_load_Flag = 1 Then
                            EpfPfgLbl19.Text = "最大発生応力から逆算"                    '単板・複層
                            EpfPfgLbl2.Text = "風圧荷重 [N/m  ]"                      '単板・複層
                            EpfPfgLbl2_2.Text = "2"                      '単板・複層
                            EpfPfgLbl20.Text = ""
                            EpfPfgLbl9.Text = ""                        '単板・複層
                            EpfPfgLbl9_2.Text = ""                       '単板・複層
                            EpfPfgLbl3.Text = "　面部"
                            EpfPfgLbl4.Text = "　面中央短辺方向"
                            EpfPfgLbl5.Text = "　面中央長辺方向"
                            EpfPfgLbl6.Text = "　長辺エッジ中央フリー部"
                            EpfPfgLbl7.Text = "　短辺エッジ中央フリー部"
                            EpfPfgLbl8.Text = "　長辺エッジ支持端部"
                        ElseIf WelbeRa.sd_load_Flag = 2 Then
                            EpfPfgLbl20.Location = New Point(xc0, yc0 + 1 * dy)   '■変位
                            EpfPfgLbl9.Location = New Point(xc0, yc0 + 2 * dy)       '最大変位/風圧荷重
                            EpfPfgLbl9_2.Location = New Point(xc0 + 105, yc0 + 2 * dy) '値
                            EpfPfgValLbl7.Location = New Point(xv0, yv0 + 2 * dy)
                            EpfPfgLbl19.Text = ""
                            EpfPfgLbl2.Text = ""
                            EpfPfgLbl2_2.Text = ""
                            EpfPfgLbl20.Text = "最大変位から逆算"
                            EpfPfgLbl9.Text = "風圧荷重 [N/m  ]"
                            EpfPfgLbl9_2.Text = "2"
                            EpfPfgLbl3.Text = ""
                            EpfPfgLbl4.Text = ""
                            EpfPfgLbl5.Text = ""
                            EpfPfgLbl6.Text = ""
                            EpfPfgLbl7.Text = ""
                            EpfPfgLbl8.Text = ""
                        End If
                        EpfPfgLbl10.Hide()
                        EpfPfgLbl11.Hide()
                        EpfPfgLbl11_2.Hide()
                        EpfPfgLbl12.Hide()
                        EpfPfgLbl13.Hide()
                        EpfPfgLbl14.Hide()
                        EpfPfgLbl15.Hide()
                        EpfPfgLbl16.Hide()
                        EpfPfgLbl17.Hide()
                        EpfPfgLbl18.Hide()
                        EpfPfgLbl18_2.Hide()
                        EpfPfgLbl21.Hide()
                        EpfPfgLbl22.Hide()
                        ' Outdoor values 1–7 are all reset to "-". The indoor value rows are
                        ' hidden together with their captions.
                        EpfPfgValLbl1.Text = "-"
                        EpfPfgValLbl2.Text = "-"
                        EpfPfgValLbl3.Text = "-"
                        EpfPfgValLbl4.Text = "-"
                        EpfPfgValLbl5.Text = "-"
                        EpfPfgValLbl6.Text = "-"
                        EpfPfgValLbl7.Text = "-"
                        EpfPfgValLbl8.Hide()
                        EpfPfgValLbl9.Hide()
                        EpfPfgValLbl10.Hide()
                        EpfPfgValLbl11.Hide()
                        EpfPfgValLbl12.Hide()
                        EpfPfgValLbl13.Hide()
                        EpfPfgValLbl14.Hide()
                    Else
                        '複層ガラスの場合
                        EpfPfgLbl1.Text = "〈室外側〉"
                        ' In the two-set layout, the outdoor captions are the same as in the
                        ' single set, and the heading names only the outdoor side.
                        If WelbeRa.sd_load_Flag = 0 Then
                            EpfPfgLbl19.Text = ""                              '単板・複層
                            EpfPfgLbl2.Text = "応力 [MPa]"                        '単板・複層
                            EpfPfgLbl2_2.Text = ""                          '単板・複層
                            EpfPfgLbl20.Text = ""
                            EpfPfgLbl9.Text = "最大変位 [mm]"                        '単板・複層
                            EpfPfgLbl9_2.Text = ""                          '単板・複層
                            EpfPfgLbl3.Text = "　面部"
                            EpfPfgLbl4.Text = "　面中央短辺方向"
                            EpfPfgLbl5.Text = "　面中央長辺方向"
                            EpfPfgLbl6.Text = "　長辺エッジ中央フリー部"
                            EpfPfgLbl7.Text = "　短辺エッジ中央フリー部"
                            EpfPfgLbl8.Text = "　長辺エッジ支持端部"
                        ElseIf WelbeRa.sd_load_Flag = 1 Then
                            EpfPfgLbl19.Text = "最大発生応力から逆算"                    '単板・複層
                            EpfPfgLbl2.Text = "風圧荷重 [N/m  ]"                      '単板・複層
                            EpfPfgLbl2_2.Text = "2"                      '単板・複層
                            EpfPfgLbl20.Text = ""
                            EpfPfgLbl9.Text = ""                        '単板・複層
                            EpfPfgLbl9_2.Text = ""                       '単板・複層
                            EpfPfgLbl3.Text = "　面部"
                            EpfPfgLbl4.Text = "　面中央短辺方向"
                            EpfPfgLbl5.Text = "　面中央長辺方向"
                            EpfPfgLbl6.Text = "　長辺エッジ中央フリー部"
                            EpfPfgLbl7.Text = "　短辺エッジ中央フリー部"
                            EpfPfgLbl8.Text = "　長辺エッジ支持端部"
                        ElseIf WelbeRa.sd_load_Flag = 2 Then
                            EpfPfgLbl20.Location = New Point(xc0, yc0 + 1 * dy)   '■変位
                            EpfPfgLbl9.Location = New Point(xc0, yc0 + 2 * dy)       '最大変位/風圧荷重
                            EpfPfgLbl9_2.Location = New Point(xc0 + 105, yc0 + 2 * dy) '値
                            EpfPfgValLbl7.Location = New Point(xv0, yv0 + 2 * dy)
                            EpfPfgLbl19.Text = ""
                            EpfPfgLbl2.Text = ""
                            EpfPfgLbl2_2.Text = ""
                            EpfPfgLbl20.Text = "最大変位から逆算"
                            EpfPfgLbl9.Text = "風圧荷重 [N/m  ]"
                            EpfPfgLbl9_2.Text = "2"
                            EpfPfgLbl3.Text = ""
                            EpfPfgLbl4.Text = ""
                            EpfPfgLbl5.Text = ""
                            EpfPfgLbl6.Text = ""
                            EpfPfgLbl7.Text = ""
                            EpfPfgLbl8.Text = ""
                        End If
                        ' The indoor block repeats the six region names 12 rows lower, so
                        ' EpfPfgLbl17 on row 20 holds the long-edge support-end entry.
                        EpfPfgLbl10.Text = "〈室内側〉"
                        If WelbeRa.sd_load_Flag = 0 Then
                            EpfPfgLbl21.Text = ""                             '単板・複層
                            EpfPfgLbl11.Text = "応力 [MPa]"                           '単板・複層
                            EpfPfgLbl11_2.Text = ""                       '単板・複層
                            EpfPfgLbl22.Text = ""
                            EpfPfgLbl18.Text = "最大変位 [mm]"                           '単板・複層
                            EpfPfgLbl18_2.Text = ""                       '単板・複層
                            EpfPfgLbl12.Text = "　面部"
                            EpfPfgLbl13.Text = "　面中央短辺方向"
                            EpfPfgLbl14.Text = "　面中央長辺方向"
                            EpfPfgLbl15.Text = "　長辺エッジ中央フリー部"
                            EpfPfgLbl16.Text = "　短辺エッジ中央フリー部"
                            EpfPfgLbl17.Text = "　長辺エッジ支持端部"
                        ElseIf WelbeRa.sd_load_Flag = 1 Then
                            EpfPfgLbl21.Text = "最大発生応力から逆算"                           '単板・複層
                            EpfPfgLbl11.Text = "風圧荷重 [N/m  ]"                            '単板・複層
                            EpfPfgLbl11_2.Text = "2"                       '単板・複層
                            EpfPfgLbl22.Text = ""
                            EpfPfgLbl18.Text = ""                           '単板・複層
                            EpfPfgLbl18_2.Text = ""                       '単板・複層
                            EpfPfgLbl12.Text = "　面部"
                            EpfPfgLbl13.Text = "　面中央短辺方向"
                            EpfPfgLbl14.Text = "　面中央長辺方向"
                            EpfPfgLbl15.Text = "　長辺エッジ中央フリー部"
                            EpfPfgLbl16.Text = "　短辺エッジ中央フリー部"
                            EpfPfgLbl17.Text = "　長辺エッジ支持端部"
                        ElseIf WelbeRa.sd_load_Flag = 2 Then
                            ' For sd_load_Flag = 2, the indoor heading and load move to rows 13
                            ' and 14, the outdoor rows 1 and 2 plus 12.
                            EpfPfgLbl22.Location = New Point(xc0, yc0 + 13 * dy)   '■変位
                            EpfPfgLbl18.Location = New Point(xc0, yc0 + 14 * dy)       '最大変位/風圧荷重
                            EpfPfgLbl18_2.Location = New Point(xc0 + 105, yc0 + 14 * dy) '値(単板・複層)
                            EpfPfgValLbl14.Location = New Point(xv0, yv0 + 14 * dy)
                            EpfPfgLbl21.Text = ""                             '単板・複層
                            EpfPfgLbl11.Text = ""                             '単板・複層
                            EpfPfgLbl11_2.Text = ""                       '単板・複層
                            EpfPfgLbl22.Text = "最大変位から逆算"
                            EpfPfgLbl18.Text = "風圧荷重 [N/m  ]"                           '単板・複層
                            EpfPfgLbl18_2.Text = "2"                       '単板・複層
                            EpfPfgLbl12.Text = ""
                            EpfPfgLbl13.Text = ""
                            EpfPfgLbl14.Text = ""
                            EpfPfgLbl15.Text = ""
                            EpfPfgLbl16.Text = ""
                            EpfPfgLbl17.Text = ""
                        End If
                        ' All fourteen EpfPfg values are shown and reset to "-", including both
                        ' eighth-row values, EpfPfgValLbl6 and EpfPfgValLbl13.
                        EpfPfgValLbl1.Text = "-"
                        EpfPfgValLbl2.Text = "-"
                        EpfPfgValLbl3.Text = "-"
                        EpfPfgValLbl4.Text = "-"
                        EpfPfgValLbl5.Text = "-"
                        EpfPfgValLbl6.Text = "-"
                        EpfPfgValLbl7.Text = "-"
                        EpfPfgValLbl8.Text = "-"
                        EpfPfgValLbl9.Text = "-"
                        EpfPfgValLbl10.Text = "-"
                        EpfPfgValLbl11.Text = "-"
                        EpfPfgValLbl12.Text = "-"
                        EpfPfgValLbl13.Text = "-"
                        EpfPfgValLbl14.Text = "-"
                    End If
                Else '<<三層ガラス>>
                    ' Any Num_glass(0, 0) value other than 0 or 1 gets the six-region two-set
                    ' layout here, without a Gap1ComboBox test.
                    EpfPfgLbl1.Text = "〈室外側〉"
                    If WelbeRa.sd_load_Flag = 0 Then
                        EpfPfgLbl19.Text = ""                              '単板・複層
                        EpfPfgLbl2.Text = "応力 [MPa]"                        '単板・複層
                        EpfPfgLbl2_2.Text = ""                          '単板・複層
                        EpfPfgLbl20.Text = ""
                        EpfPfgLbl9.Text = "最大変位 [mm]"                        '単板・複層
                        EpfPfgLbl9_2.Text = ""                          '単板・複層
                        EpfPfgLbl3.Text = "　面部"
                        EpfPfgLbl4.Text = "　面中央短辺方向"
                        EpfPfgLbl5.Text = "　面中央長辺方向"
                        EpfPfgLbl6.Text = "　長辺エッジ中央フリー部"
                        EpfPfgLbl7.Text = "　短辺エッジ中央フリー部"
                        EpfPfgLbl8.Text = "　長辺エッジ支持端部"
                    ElseIf WelbeRa.sd_load_Flag = 1 Then
                        EpfPfgLbl19.Text = "最大発生応力から逆算"                    '単板・複層
                        EpfPfgLbl2.Text = "風圧荷重 [N/m  ]"                      '単板・複層
                        EpfPfgLbl2_2.Text = "2"                      '単板・複層
                        EpfPfgLbl20.Text = ""
                        EpfPfgLbl9.Text = ""                        '単板・複層
                        EpfPfgLbl9_2.Text = ""                       '単板・複層
                        EpfPfgLbl3.Text = "　面部"
                        EpfPfgLbl4.Text = "　面中央短辺方向"
                        EpfPfgLbl5.Text = "　面中央長辺方向"
                        EpfPfgLbl6.Text = "　長辺エッジ中央フリー部"
                        EpfPfgLbl7.Text = "　短辺エッジ中央フリー部"
                        EpfPfgLbl8.Text = "　長辺エッジ支持端部"
                    ElseIf WelbeRa.sd_load_Flag = 2 Then
                        EpfPfgLbl20.Location = New Point(xc0, yc0 + 1 * dy)   '■変位
                        EpfPfgLbl9.Location = New Point(xc0, yc0 + 2 * dy)       '最大変位/風圧荷重
                        EpfPfgLbl9_2.Location = New Point(xc0 + 105, yc0 + 2 * dy) '値
                        EpfPfgValLbl7.Location = New Point(xv0, yv0 + 2 * dy)
                        EpfPfgLbl19.Text = ""
                        EpfPfgLbl2.Text = ""
                        EpfPfgLbl2_2.Text = ""
                        EpfPfgLbl20.Text = "最大変位から逆算"
                        EpfPfgLbl9.Text = "風圧荷重 [N/m  ]"
                        EpfPfgLbl9_2.Text = "2"
                        EpfPfgLbl3.Text = ""
                        EpfPfgLbl4.Text = ""
                        EpfPfgLbl5.Text = ""
                        EpfPfgLbl6.Text = ""
                        EpfPfgLbl7.Text = ""
                        EpfPfgLbl8.Text = ""
                    End If
                    ' The indoor captions and the moves for sd_load_Flag = 2 repeat those of the
                    ' two-set branch above.
                    EpfPfgLbl10.Text = "〈室内側〉"
                    If WelbeRa.sd_load_Flag = 0 Then
                        EpfPfgLbl21.Text = ""                             '単板・複層
                        EpfPfgLbl11.Text = "応力 [MPa]"                        '単板・複層
                        EpfPfgLbl11_2.Text = ""                     '単板・複層
                        EpfPfgLbl22.Text = ""
                        EpfPfgLbl18.Text = "最大変位 [mm]"                        '単板・複層
                        EpfPfgLbl18_2.Text = ""                     '単板・複層
                        EpfPfgLbl12.Text = "　面部"
                        EpfPfgLbl13.Text = "　面中央短辺方向"
                        EpfPfgLbl14.Text = "　面中央長辺方向"
                        EpfPfgLbl15.Text = "　長辺エッジ中央フリー部"
                        EpfPfgLbl16.Text = "　短辺エッジ中央フリー部"
                        EpfPfgLbl17.Text = "　長辺エッジ支持端部"
                    ElseIf WelbeRa.sd_load_Flag = 1 Then
                        EpfPfgLbl21.Text = "最大発生応力から逆算"                        '単板・複層
                        EpfPfgLbl11.Text = "風圧荷重 [N/m  ]"                          '単板・複層
                        EpfPfgLbl11_2.Text = "2"                      '単板・複層
                        EpfPfgLbl22.Text = ""
                        EpfPfgLbl18.Text = ""                         '単板・複層
                        EpfPfgLbl18_2.Text = ""                     '単板・複層
                        EpfPfgLbl12.Text = "　面部"
                        EpfPfgLbl13.Text = "　面中央短辺方向"
                        EpfPfgLbl14.Text = "　面中央長辺方向"
                        EpfPfgLbl15.Text = "　長辺エッジ中央フリー部"
                        EpfPfgLbl16.Text = "　短辺エッジ中央フリー部"
                        EpfPfgLbl17.Text = "　長辺エッジ支持端部"
                    ElseIf WelbeRa.sd_load_Flag = 2 Then
                        EpfPfgLbl22.Location = New Point(xc0, yc0 + 13 * dy)   '■変位
                        EpfPfgLbl18.Location = New Point(xc0, yc0 + 14 * dy)       '最大変位/風圧荷重
                        EpfPfgLbl18_2.Location = New Point(xc0 + 105, yc0 + 14 * dy) '値(単板・複層)
                        EpfPfgValLbl14.Location = New Point(xv0, yv0 + 14 * dy)
                        EpfPfgLbl21.Text = ""                             '単板・複層
                        EpfPfgLbl11.Text = ""                         '単板・複層
                        EpfPfgLbl11_2.Text = ""                     '単板・複層
                        EpfPfgLbl22.Text = "最大変位から逆算"
                        EpfPfgLbl18.Text = "風圧荷重 [N/m  ]"                         '単板・複層
                        EpfPfgLbl18_2.Text = "2"                     '単板・複層
                        EpfPfgLbl12.Text = ""
                        EpfPfgLbl13.Text = ""
                        EpfPfgLbl14.Text = ""
                        EpfPfgLbl15.Text = ""
                        EpfPfgLbl16.Text = ""
                        EpfPfgLbl17.Text = ""
                    End If
                    ' As in that two-set branch, every value label, both blocks and row 8
                    ' included, is reset to "-".
                    EpfPfgValLbl1.Text = "-"
                    EpfPfgValLbl2.Text = "-"
                    EpfPfgValLbl3.Text = "-"
                    EpfPfgValLbl4.Text = "-"
                    EpfPfgValLbl5.Text = "-"
                    EpfPfgValLbl6.Text = "-"
                    EpfPfgValLbl7.Text = "-"
                    EpfPfgValLbl8.Text = "-"
                    EpfPfgValLbl9.Text = "-"
                    EpfPfgValLbl10.Text = "-"
                    EpfPfgValLbl11.Text = "-"
                    EpfPfgValLbl12.Text = "-"
                    EpfPfgValLbl13.Text = "-"
                    EpfPfgValLbl14.Text = "-"
                End If
        End Select
    End Sub

End Class
