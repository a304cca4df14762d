' Handles the fifth row of glass spec buttons (row index 4) and the Calc button that runs every
' flagged calculation and opens a result form. Each row-5 button acts in one of three modes set by
' CopyBtn_Flag: 0 records the row and column, support method, calc content and optional top-floor
' wind pressure, then opens the spec dialog; 1 picks a copy source; 2 toggles copy targets. The
' Calc button hides the form and re-reads all five wind pressure boxes. It then calls calc or
' calc_top for each cell of the 5x5 Calc_Flag grid that holds 1, and finally picks a result form
' from OptSelected_No, Siji_No and Cal_No. All calculation state passes through WelbeRa fields
' rather than through arguments, so the order in which those fields are set matters.
Partial Public Class set_calc_condition
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves all five buttons of the fifth row; the clicked button is identified by
    ''' comparing sender.name, so renaming a button in the designer silently breaks its branch.
    ''' </summary>
    Private Sub GlassSpec5Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GlassSpec51Button.Click, GlassSpec52Button.Click, GlassSpec53Button.Click, GlassSpec54Button.Click, GlassSpec55Button.Click

        ' Mode 0 is normal editing: the clicked cell becomes the current row and column in WelbeRa
        ' before the spec dialog reads them.
        If CopyBtn_Flag = 0 Then
            ' Row index 4 is fixed because every button handled here belongs to the fifth row.
            WelbeRa.Kaidaka_No = 4
            ' Button names map to column indexes 0 to 4, for example GlassSpec53Button sets
            ' K_Shurui(4) = 2; a name matching none leaves K_Shurui(4) at its previous value.
            If sender.name = "GlassSpec51Button" Then
                WelbeRa.K_Shurui(WelbeRa.Kaidaka_No) = 0
            ElseIf sender.name = "GlassSpec52Button" Then
                WelbeRa.K_Shurui(WelbeRa.Kaidaka_No) = 1
            ElseIf sender.name = "GlassSpec53Button" Then
                WelbeRa.K_Shurui(WelbeRa.Kaidaka_No) = 2
            ElseIf sender.name = "GlassSpec54Button" Then
                WelbeRa.K_Shurui(WelbeRa.Kaidaka_No) = 3
            ElseIf sender.name = "GlassSpec55Button" Then
                WelbeRa.K_Shurui(WelbeRa.Kaidaka_No) = 4
            End If
            ' The top-floor wind pressure is stored before the spec dialog opens, as in the first
            ' row: only when Wind_load_set_Flag is set, into slots 0 and 1. max_kaisou becomes 4
            ' only when the box has text.
            If WelbeRa.Wind_load_set_Flag Then
                If WindLDir5TextBox.Text <> "" Then
                    WelbeRa.Sekkei_Fuuatsu(WelbeRa.Kaidaka_No, 0, 0) = Val(WindLDir5TextBox.Text)
                    WelbeRa.Sekkei_Fuuatsu(WelbeRa.Kaidaka_No, 0, 1) = Val(WindLDir5TextBox.Text)
                    WelbeRa.max_kaisou = 4    '最上階で上下左右風圧の内、一つ入力あり
                End If
            End If
            ' Siji_No and Cal_No are refreshed from the radio buttons before the dialog opens, so
            ' the dialog sees the current choices.
            support_method()
            calc_content()
            show_glass_spec_fm()
            ' Runs only after the modal dialog closes, recolouring the cell at row 4 and the
            ' chosen column.
            button_color(WelbeRa.Kaidaka_No, WelbeRa.K_Shurui(WelbeRa.Kaidaka_No))
            ' Calc_Flag is read again after the dialog closes, so the Calc button's enabled state
            ' matches whatever the grid now holds.
            CalcButtonFlg()
        ElseIf CopyBtn_Flag = 1 Then
            ' Mode 1 chooses the copy source; only a cell whose glass_chk is 1 is accepted,
            ' otherwise the click does nothing and the mode stays 1.
            If sender.name = "GlassSpec51Button" Then
                If WelbeRa.glass_chk(4, 0) = 1 Then
                    GlassSpec51Button.FlatStyle = Windows.Forms.FlatStyle.Flat
                    GlassSpec51Button.FlatAppearance.BorderColor = Color.HotPink
                    ' The value 2 marks this cell as the source, so the toggle logic in mode 2
                    ' matches neither of its branches for it.
                    btn_Flat_Flag(4, 0) = 2
                    CopyLabel.Text = "コピー先を選択してください"
                    CopyBtn_Flag = 2
                    ' The source is selected, the border turns pink and the mode switches to 2
                    ' before copy_set_data is called with row 4 and the source column.
                    Call copy_set_data(4, 0)
                End If

            ElseIf sender.name = "GlassSpec52Button" Then
                If WelbeRa.glass_chk(4, 1) = 1 Then
                    GlassSpec52Button.FlatStyle = Windows.Forms.FlatStyle.Flat
                    GlassSpec52Button.FlatAppearance.BorderColor = Color.HotPink
                    btn_Flat_Flag(4, 1) = 2
                    CopyLabel.Text = "コピー先を選択してください"
                    CopyBtn_Flag = 2
                    Call copy_set_data(4, 1)
                End If

            ElseIf sender.name = "GlassSpec53Button" Then
                If WelbeRa.glass_chk(4, 2) = 1 Then
                    GlassSpec53Button.FlatStyle = Windows.Forms.FlatStyle.Flat
                    GlassSpec53Button.FlatAppearance.BorderColor = Color.HotPink
                    btn_Flat_Flag(4, 2) = 2
                    CopyLabel.Text = "コピー先を選択してください"
                    CopyBtn_Flag = 2
                    Call copy_set_data(4, 2)
                End If

            ElseIf sender.name = "GlassSpec54Button" Then
                If WelbeRa.glass_chk(4, 3) = 1 Then
                    GlassSpec54Button.FlatStyle = Windows.Forms.FlatStyle.Flat
                    GlassSpec54Button.FlatAppearance.BorderColor = Color.HotPink
                    btn_Flat_Flag(4, 3) = 2
                    CopyLabel.Text = "コピー先を選択してください"
                    CopyBtn_Flag = 2
                    Call copy_set_data(4, 3)
                End If

            ElseIf sender.name = "GlassSpec55Button" Then
                If WelbeRa.glass_chk(4, 4) = 1 Then
                    GlassSpec55Button.FlatStyle = Windows.Forms.FlatStyle.Flat
                    GlassSpec55Button.FlatAppearance.BorderColor = Color.HotPink
                    btn_Flat_Flag(4, 4) = 2
                    CopyLabel.Text = "コピー先を選択してください"
                    CopyBtn_Flag = 2
                    Call copy_set_data(4, 4)
                End If


            End If
        ElseIf CopyBtn_Flag = 2 Then
            ' Mode 2 toggles copy targets: a flag of 0 becomes 1 with a navy flat border, a flag
            ' of 1 returns to 0 with standard style, and the source cell (flag 2) ignores clicks.
            If sender.name = "GlassSpec51Button" Then
                If btn_Flat_Flag(4, 0) = 0 Then
                    GlassSpec51Button.FlatStyle = Windows.Forms.FlatStyle.Flat
                    GlassSpec51Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(4, 0) = 1
                ElseIf btn_Flat_Flag(4, 0) = 1 Then
                    GlassSpec51Button.FlatStyle = Windows.Forms.FlatStyle.Standard
                    btn_Flat_Flag(4, 0) = 0
                End If
            End If
            ' These are separate If blocks rather than ElseIf, but since sender.name matches at
            ' most one, at most one block runs.
            If sender.name = "GlassSpec52Button" Then
                If btn_Flat_Flag(4, 1) = 0 Then
                    GlassSpec52Button.FlatStyle = Windows.Forms.FlatStyle.Flat
                    GlassSpec52Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(4, 1) = 1
                ElseIf btn_Flat_Flag(4, 1) = 1 Then
                    GlassSpec52Button.FlatStyle = Windows.Forms.FlatStyle.Standard
                    btn_Flat_Flag(4, 1) = 0
                End If
            End If
            If sender.name = "GlassSpec53Button" Then
                If btn_Flat_Flag(4, 2) = 0 Then
                    GlassSpec53Button.FlatStyle = Windows.Forms.FlatStyle.Flat
                    GlassSpec53Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(4, 2) = 1
                ElseIf btn_Flat_Flag(4, 2) = 1 Then
                    GlassSpec53Button.FlatStyle = Windows.Forms.FlatStyle.Standard
                    btn_Flat_Flag(4, 2) = 0
                End If
            End If
            If sender.name = "GlassSpec54Button" Then
                If btn_Flat_Flag(4, 3) = 0 Then
                    GlassSpec54Button.FlatStyle = Windows.Forms.FlatStyle.Flat
                    GlassSpec54Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(4, 3) = 1
                ElseIf btn_Flat_Flag(4, 3) = 1 Then
                    GlassSpec54Button.FlatStyle = Windows.Forms.FlatStyle.Standard
                    btn_Flat_Flag(4, 3) = 0
                End If
            End If
            If sender.name = "GlassSpec55Button" Then
                If btn_Flat_Flag(4, 4) = 0 Then
                    GlassSpec55Button.FlatStyle = Windows.Forms.FlatStyle.Flat
                    GlassSpec55Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(4, 4) = 1
                ElseIf btn_Flat_Flag(4, 4) = 1 Then
                    GlassSpec55Button.FlatStyle = Windows.Forms.FlatStyle.Standard
                    btn_Flat_Flag(4, 4) = 0
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the spec dialog closes, so the recolouring and the Calc button check
    ''' in the caller run only afterwards; the form is disposed once it returns.
    ''' </summary>
    Private Sub show_glass_spec_fm()

        Dim frm As New set_glass_spec
        frm.ShowDialog()
        frm.Dispose()

    End Sub

    ''' <summary>
    ''' The first checked radio button wins; if none of the eight is checked, Siji_No keeps its
    ''' previous value.
    ''' </summary>
    Private Sub support_method()
        If SuppMethod0RadioButton.Checked = True Then
            WelbeRa.Siji_No = 0
        ElseIf SuppMethod1RadioButton.Checked = True Then
            WelbeRa.Siji_No = 1
        ElseIf SuppMethod2RadioButton.Checked = True Then
            WelbeRa.Siji_No = 2
        ElseIf SuppMethod3RadioButton.Checked = True Then
            WelbeRa.Siji_No = 3
        ElseIf SuppMethod4RadioButton.Checked = True Then
            WelbeRa.Siji_No = 4
        ElseIf SuppMethod5RadioButton.Checked = True Then
            WelbeRa.Siji_No = 5
        ElseIf SuppMethod6RadioButton.Checked = True Then
            WelbeRa.Siji_No = 6
        ElseIf SuppMethod7RadioButton.Checked = True Then
            WelbeRa.Siji_No = 7
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as support_method for the three calc content radio buttons; if none is checked,
    ''' Cal_No is left unchanged.
    ''' </summary>
    Private Sub calc_content()
        If CalCont0RadioButton.Checked = True Then
            WelbeRa.Cal_No = 0
        ElseIf CalCont1RadioButton.Checked = True Then
            WelbeRa.Cal_No = 1
        ElseIf CalCont2RadioButton.Checked = True Then
            WelbeRa.Cal_No = 2
        End If
    End Sub

    ''' <summary>
    ''' Scans the whole 5x5 grid and enables the Calc button if any cell equals exactly 1; for
    ''' example, only Calc_Flag(2,3) = 1 is enough, while an all-zero grid disables it.
    ''' </summary>
    Private Sub CalcButtonFlg()
        Dim i, j, Calc_Flag_sum As Integer

        For i = 0 To 4
            For j = 0 To 4
                ' Only the value 1 counts, and the sum is really a flag: it is set to 1 rather
                ' than incremented.
                If WelbeRa.Calc_Flag(i, j) = 1 Then
                    Calc_Flag_sum = 1
                End If
            Next
        Next

        If Calc_Flag_sum = 1 Then
            SetCalcCalcButton.Enabled = True
        Else
            SetCalcCalcButton.Enabled = False
        End If

        Calc_Flag_sum = 0

    End Sub

    Private Sub SetCalcCalcButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetCalcCalcButton.Click
        Dim i, k As Integer
        ' The error flag is cleared before the loop so that the check after the loop reflects only
        ' this run.
        WelbeRa.TIG_S_err_flag = 0

        '位置情報保存
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        ' The form stays hidden while the calculations run and the result or error forms are
        ' shown; no code here shows it again.
        Me.Hide()

        ' Wind pressures are re-read from all five boxes, and max_kaisou ends as the
        ' highest-numbered non-empty box; with boxes 1 and 3 filled and 5 empty it becomes 2, and
        ' with every box empty it keeps its earlier value.
        If WelbeRa.Wind_load_set_Flag Then
            WelbeRa.glass_H_Flag = 0
            ' Every kaisuu_count entry is reset to 0 here, so in mode 0 the inner loop at 255 runs
            ' once per cell unless the counts are changed elsewhere.
            For i = 0 To 4
                WelbeRa.kaisuu_count(i) = 0
            Next

            If WindLDir1TextBox.Text <> "" Then
                ' Val reads the leading number of the text, so "12abc" gives 12 and non-numeric
                ' text gives 0 rather than an error.
                WelbeRa.Sekkei_Fuuatsu(0, 0, 0) = Val(WindLDir1TextBox.Text)
                WelbeRa.Sekkei_Fuuatsu(0, 0, 1) = Val(WindLDir1TextBox.Text)
                WelbeRa.max_kaisou = 0
            End If
            If WindLDir2TextBox.Text <> "" Then
                WelbeRa.Sekkei_Fuuatsu(1, 0, 0) = Val(WindLDir2TextBox.Text)
                WelbeRa.Sekkei_Fuuatsu(1, 0, 1) = Val(WindLDir2TextBox.Text)
                WelbeRa.max_kaisou = 1
            End If
            If WindLDir3TextBox.Text <> "" Then
                WelbeRa.Sekkei_Fuuatsu(2, 0, 0) = Val(WindLDir3TextBox.Text)
                WelbeRa.Sekkei_Fuuatsu(2, 0, 1) = Val(WindLDir3TextBox.Text)
                WelbeRa.max_kaisou = 2
            End If
            If WindLDir4TextBox.Text <> "" Then
                WelbeRa.Sekkei_Fuuatsu(3, 0, 0) = Val(WindLDir4TextBox.Text)
                WelbeRa.Sekkei_Fuuatsu(3, 0, 1) = Val(WindLDir4TextBox.Text)
                WelbeRa.max_kaisou = 3
            End If
            If WindLDir5TextBox.Text <> "" Then
                WelbeRa.Sekkei_Fuuatsu(4, 0, 0) = Val(WindLDir5TextBox.Text)
                WelbeRa.Sekkei_Fuuatsu(4, 0, 1) = Val(WindLDir5TextBox.Text)
                WelbeRa.max_kaisou = 4    '最上階で上下左右風圧の内、一つ入力あり
            End If
        End If

        ' Kaidaka_No and K_Shurui are set for every cell before Calc_Flag is checked, so after the
        ' loop Kaidaka_No is 4 and every K_Shurui entry is 4, whatever was flagged.
        For i = 0 To 4
            For k = 0 To 4
                WelbeRa.Kaidaka_No = i
                WelbeRa.K_Shurui(WelbeRa.Kaidaka_No) = k

                If WelbeRa.Calc_Flag(i, k) = 1 Then

                    'ガラス選定
                    Select Case WelbeRa.OptSelected_No
                        ' In mode 0 each flagged cell is calculated once per count value: with
                        ' kaisuu_count(i) = 2, calc runs three times with kaisuu_No set to 0, 1
                        ' and 2; the upper bound is read once when the loop starts.
                        Case 0
                            For j = 0 To WelbeRa.kaisuu_count(i)
                                WelbeRa.kaisuu_No = j
                                Call calc(i, k)
                            Next
                        ' Modes 1 and 2 calculate each flagged cell once with kaisuu_No fixed at
                        ' 0.
                        Case 1, 2
                            WelbeRa.kaisuu_No = 0
                            Call calc(i, k)
                        ' Mode 3 uses the top routines instead; any other OptSelected_No value
                        ' calculates nothing.
                        Case 3
                            WelbeRa.kaisuu_No = 0
                            Call calc_top(i, k)
                    End Select
                End If
            Next
        Next

        'TIGS計算数値エラー取得
        If WelbeRa.TIG_S_err_flag = 1 Then
            ' On a calculation error a new instance of this same form is opened modally instead of
            ' any result form, while this instance stays hidden.
            Dim frm As New set_calc_condition
            frm.ShowDialog()
            frm.Dispose()
        Else
            Select Case WelbeRa.OptSelected_No
                Case 0      'あらまし出力

                    ' For the overview output, Siji_No 0 is the only support method that offers a
                    ' form for all three Cal_No values.
                    If WelbeRa.Siji_No = 0 Then   'RC造（均等ラーメン構造）

                        If WelbeRa.Cal_No = 0 Then  '必要板厚を求める
                            Dim frm As New Result_ReqThick_wall
                            frm.ShowDialog()
                            frm.Dispose()

                        ElseIf WelbeRa.Cal_No = 1 Then  '必要面積を求める
                            Dim frm As New Result_ReqArea_wall
                            frm.ShowDialog()
                            frm.Dispose()

                        ElseIf WelbeRa.Cal_No = 2 Then  '使用可板厚を求める
                            Dim frm As New Result_AvailJudge_wall
                            frm.ShowDialog()
                            frm.Dispose()

                        End If

                    ElseIf WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then 'SS造（無補剛)・SS造（増し板補剛)の場合

                        ' There is no branch for Cal_No 1 here, so Siji_No 1 or 2 combined with
                        ' Cal_No 1 ends with no result form.
                        If WelbeRa.Cal_No = 0 Then  '必要板厚を求める
                            Dim frm As New Result_ReqThick_wall
                            frm.ShowDialog()
                            frm.Dispose()

                        ElseIf WelbeRa.Cal_No = 2 Then  '使用可板厚を求める
                            Dim frm As New Result_AvailJudge_wall
                            frm.ShowDialog()
                            frm.Dispose()

                        End If

                    ElseIf WelbeRa.Siji_No = 3 Then   'PSC造（デコンプレスト／デコンプ無)の場合
                        ' Siji_No 3, 4 and 5 open a single judgement form each, without checking
                        ' Cal_No.
                        Dim frm As New Result_AvailJudge_DPG_wall
                        frm.ShowDialog()
                        frm.Dispose()

                    ElseIf WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Then  'PC造（エンドポス付き／エンドポストなし）の場合
                        Dim frm As New Result_AvailJudge_EPG_PFG_wall
                        frm.ShowDialog()
                        frm.Dispose()

                    ElseIf WelbeRa.Siji_No = 6 Then   'RC造（等断面壁式ラーメン構造：鉄筋補剛）

                        If WelbeRa.Cal_No = 0 Then  '必要板厚を求める
                            Dim frm As New Result_ReqThick_rib_wall
                            frm.ShowDialog()
                            frm.Dispose()

                        ElseIf WelbeRa.Cal_No = 2 Then  '使用可板厚を求める
                            Dim frm As New Result_AvailJudge_rib_wall
                            frm.ShowDialog()
                            frm.Dispose()

                        End If

                    ElseIf WelbeRa.Siji_No = 7 Then     'BM造

                        If WelbeRa.Cal_No = 0 Then  '必要板厚を求める
                            Dim frm As New Result_ReqThick_BM_wall
                            frm.ShowDialog()
                            frm.Dispose()

                        ElseIf WelbeRa.Cal_No = 2 Then  '使用可板厚を求める
                            Dim frm As New Result_AvailJudge_BM_wall
                            frm.ShowDialog()
                            frm.Dispose()

                        End If

                    End If

                ' Report output mirrors the overview branch with the non-wall forms, but has no
                ' branch for Siji_No 7, so that method opens no result form in these modes.
                Case 1, 2 '計算書出力

                    If WelbeRa.Siji_No = 0 Then   'RC造（均等ラーメン構造）

                        If WelbeRa.Cal_No = 0 Then  '必要板厚を求める
                            Dim frm As New Result_ReqThick
                            frm.ShowDialog()
                            frm.Dispose()

                        ElseIf WelbeRa.Cal_No = 1 Then  '必要面積を求める
                            Dim frm As New Result_ReqArea
                            frm.ShowDialog()
                            frm.Dispose()

                        ElseIf WelbeRa.Cal_No = 2 Then  '使用可板厚を求める
                            Dim frm As New Result_AvailJudge
                            frm.ShowDialog()
                            frm.Dispose()

                        End If

                    ElseIf WelbeRa.Siji_No = 1 Or WelbeRa.Siji_No = 2 Then 'SS造（無補剛)・SS造（増し板補剛)の場合

                        If WelbeRa.Cal_No = 0 Then  '必要板厚を求める
                            Dim frm As New Result_ReqThick
                            frm.ShowDialog()
                            frm.Dispose()

                        ElseIf WelbeRa.Cal_No = 2 Then  '使用可板厚を求める
                            Dim frm As New Result_AvailJudge
                            frm.ShowDialog()
                            frm.Dispose()

                        End If

                    ElseIf WelbeRa.Siji_No = 3 Then   'PSC造（デコンプレスト／デコンプ無)の場合
                        Dim frm As New Result_AvailJudge_DPG
                        frm.ShowDialog()
                        frm.Dispose()

                    ElseIf WelbeRa.Siji_No = 4 Or WelbeRa.Siji_No = 5 Then  'PC造（エンドポス付き／エンドポストなし）の場合
                        Dim frm As New Result_AvailJudge_EPG_PFG
                        frm.ShowDialog()
                        frm.Dispose()

                    ElseIf WelbeRa.Siji_No = 6 Then   'RC造（等断面壁式ラーメン構造：鉄筋補剛）
                        If WelbeRa.Cal_No = 0 Then  '必要板厚を求める
                            Dim frm As New Result_ReqThick_rib
                            frm.ShowDialog()
                            frm.Dispose()

                        ElseIf WelbeRa.Cal_No = 2 Then  '使用可板厚を求める
                            Dim frm As New Result_AvailJudge_rib
                            frm.ShowDialog()
                            frm.Dispose()

                        End If
                    End If

                ' Mode 3 only covers Siji_No 0 to 5; Siji_No 6 or 7, or Cal_No 1 with Siji_No 0 to
                ' 2, opens no result form.
                Case 3  '妻壁

                    Select Case WelbeRa.Siji_No
                        Case 0, 1, 2  'RC造（均等ラーメン構造）

                            Select Case WelbeRa.Cal_No
                                Case 0  '必要板厚を求める
                                    Dim frm As New Result_ReqThick_Top
                                    frm.ShowDialog()
                                    frm.Dispose()
                                Case 2  '使用可板厚を求める
                                    Dim frm As New Result_AvailJudge_Top
                                    frm.ShowDialog()
                                    frm.Dispose()
                            End Select

                        Case 3  'PSC造（デコンプレスト／デコンプ無)の場合
                            Dim frm As New Result_AvailJudge_Top_DPG
                            frm.ShowDialog()
                            frm.Dispose()

                        Case 4, 5  'PC造（エンドポス付き／エンドポストなし）の場合
                            Dim frm As New Result_AvailJudge_Top_EPG_PFG
                            frm.ShowDialog()
                            frm.Dispose()
                    End Select


            End Select

        End If

    End Sub

    ''' <summary>
    ''' Dispatches one cell's calculation by Siji_No; the current row, column and kaisuu_No are
    ''' already in WelbeRa, and a Siji_No outside 0 to 7 does nothing.
    ''' </summary>
    Sub calc(ByVal i As Object, ByVal k As Object)

        Select Case WelbeRa.Siji_No

            Case 0, 1, 2, 6, 7
                Call ItaAtu_Cal(i, k)
            Case 3
                Call Wall_Plan_KaHi_Cal(i, k)
            Case 4, 5
                Call Wall_EP_KaHi_Cal(i, k)
        End Select

    End Sub

    ''' <summary>
    ''' The top variant of calc: Siji_No 3, 4 and 5 pass only the column index k, and Siji_No 6 or 7
    ''' does nothing.
    ''' </summary>
    Sub calc_top(ByVal i As Object, ByVal k As Object)
        Select Case WelbeRa.Siji_No

            Case 0, 1, 2
                Call T_ItaAtu_CalT(i, k)
            Case 3
                Call Top_Plan_KaHi_Cal(k)
            Case 4, 5
                Call Top_EP_KaHi_Cal(k)
        End Select
    End Sub

    ''' <summary>
    ''' The menu item and the back button share BackToWindLoad, so both return the same way.
    ''' </summary>
    Private Sub BackWindLoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackWindLoadToolStripMenuItem.Click
        Call BackToWindLoad()
    End Sub

    Private Sub SetCalcBackButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetCalcBackButton.Click
        Call BackToWindLoad()
    End Sub
End Class
