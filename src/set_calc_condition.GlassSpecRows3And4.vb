' Handles clicks on the five glass-kind buttons in rows 3 and 4 of the condition form, with one
' handler per row and the column taken from the sender's name. The form field CopyBtn_Flag decides
' what a click means: 0 stores the kind for the row's level on WelbeRa and reruns the shared
' refresh steps, 1 picks a copy source, and 2 toggles copy targets. Per-cell copy state lives in
' btn_Flat_Flag, indexed by the same level and column as WelbeRa.glass_chk: 2 marks the source, 1
' a chosen target and 0 neither. Row 3 uses level index 2 and row 4 uses 3.
Partial Public Class set_calc_condition
    Inherits System.Windows.Forms.Form

    'ガラスの設定（3層）
    Private Sub GlassSpec3Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassSpec31Button.Click, GlassSpec32Button.Click, GlassSpec33Button.Click, GlassSpec34Button.Click, GlassSpec35Button.Click
        ' Mode 0 is a normal selection. The row's level, the kind and, when allowed, the wind
        ' pressure are stored first. Only then do support_method, calc_content,
        ' show_glass_spec_fm, button_color (given the new level and kind) and CalcButtonFlg run,
        ' in that order, so moving the writes below them would run them before the new selection
        ' is stored.
        If CopyBtn_Flag = 0 Then
            ' Level index 2 stands for the row labelled 3層. It is written first because the kind,
            ' the pressure slots and the button_color arguments below are all indexed by it.
            My.Forms.WelbeRa.Kaidaka_No = 2

            'ガラスの種類
            If sender.name = "GlassSpec31Button" Then
                ' sender is typed Object, so .name is resolved at run time. Each button maps to a
                ' kind number by its position in the row: GlassSpec31Button gives 0 and
                ' GlassSpec35Button gives 4. So after GlassSpec34Button, K_Shurui(2) is 3 and
                ' button_color is called with (2, 3).
                My.Forms.WelbeRa.K_Shurui(My.Forms.WelbeRa.Kaidaka_No) = 0
            ElseIf sender.name = "GlassSpec32Button" Then
                My.Forms.WelbeRa.K_Shurui(My.Forms.WelbeRa.Kaidaka_No) = 1
            ElseIf sender.name = "GlassSpec33Button" Then
                My.Forms.WelbeRa.K_Shurui(My.Forms.WelbeRa.Kaidaka_No) = 2
            ElseIf sender.name = "GlassSpec34Button" Then
                My.Forms.WelbeRa.K_Shurui(My.Forms.WelbeRa.Kaidaka_No) = 3
            ElseIf sender.name = "GlassSpec35Button" Then
                My.Forms.WelbeRa.K_Shurui(My.Forms.WelbeRa.Kaidaka_No) = 4
            End If

            '基本風圧力
            If My.Forms.WelbeRa.Wind_load_set_Flag Then
                If WindLDir3TextBox.Text <> "" Then
                    ' Only written when the box is not empty, so clearing it keeps the earlier
                    ' pressure. Val reads the leading number and drops the rest: "1.6kN" gives 1.6,
                    ' and text without a leading number gives 0. As in the first row, slots
                    ' (level, 0, 0) and (level, 0, 1) are set, and only when Wind_load_set_Flag is set.
                    My.Forms.WelbeRa.Sekkei_Fuuatsu(My.Forms.WelbeRa.Kaidaka_No, 0, 0) = Val(WindLDir3TextBox.Text)
                    My.Forms.WelbeRa.Sekkei_Fuuatsu(My.Forms.WelbeRa.Kaidaka_No, 0, 1) = Val(WindLDir3TextBox.Text)
                    ' max_kaisou is assigned outright, not raised. After a row-4 click has set it
                    ' to 3, a row-3 click with text in WindLDir3TextBox sets it back to 2. It is
                    ' left alone when the box is empty or the flag is off.
                    My.Forms.WelbeRa.max_kaisou = 2
                End If
            End If

            '共通設定
            support_method()

            '計算内容の設定
            calc_content()

            'ガラス仕様の表示
            show_glass_spec_fm()

            'ボタンカラー変更
            button_color(My.Forms.WelbeRa.Kaidaka_No, My.Forms.WelbeRa.K_Shurui(My.Forms.WelbeRa.Kaidaka_No))

            '計算ボタン
            CalcButtonFlg()

        ElseIf CopyBtn_Flag = 1 Then
            ' Mode 1 chooses the copy source. A button counts only if glass_chk at its level and
            ' column is 1; otherwise the click does nothing and the form stays in mode 1. On
            ' success the button gets a HotPink flat border, its btn_Flat_Flag becomes 2, the
            ' prompt text changes and the form moves to mode 2. Only then does copy_set_data
            ' receive the source's level and column.
            If sender.name = "GlassSpec31Button" Then
                If My.Forms.WelbeRa.glass_chk(2, 0) = 1 Then
                    GlassSpec31Button.FlatStyle = FlatStyle.Flat
                    GlassSpec31Button.FlatAppearance.BorderColor = Color.HotPink
                    ' The value 2 marks the source. Mode 2's toggle tests only for 0 and 1, so
                    ' clicking the source again afterwards leaves it unchanged and it cannot also
                    ' become a target.
                    btn_Flat_Flag(2, 0) = 2
                    CopyLabel.Text = "コピー先を選択してください"
                    CopyBtn_Flag = 2
                    copy_set_data(2, 0)
                End If
            ElseIf sender.name = "GlassSpec32Button" Then
                If My.Forms.WelbeRa.glass_chk(2, 1) = 1 Then
                    GlassSpec32Button.FlatStyle = FlatStyle.Flat
                    GlassSpec32Button.FlatAppearance.BorderColor = Color.HotPink
                    btn_Flat_Flag(2, 1) = 2
                    CopyLabel.Text = "コピー先を選択してください"
                    CopyBtn_Flag = 2
                    copy_set_data(2, 1)
                End If
            ElseIf sender.name = "GlassSpec33Button" Then
                If My.Forms.WelbeRa.glass_chk(2, 2) = 1 Then
                    GlassSpec33Button.FlatStyle = FlatStyle.Flat
                    GlassSpec33Button.FlatAppearance.BorderColor = Color.HotPink
                    btn_Flat_Flag(2, 2) = 2
                    CopyLabel.Text = "コピー先を選択してください"
                    CopyBtn_Flag = 2
                    copy_set_data(2, 2)
                End If
            ElseIf sender.name = "GlassSpec34Button" Then
                If My.Forms.WelbeRa.glass_chk(2, 3) = 1 Then
                    GlassSpec34Button.FlatStyle = FlatStyle.Flat
                    GlassSpec34Button.FlatAppearance.BorderColor = Color.HotPink
                    btn_Flat_Flag(2, 3) = 2
                    CopyLabel.Text = "コピー先を選択してください"
                    CopyBtn_Flag = 2
                    copy_set_data(2, 3)
                End If
            ElseIf sender.name = "GlassSpec35Button" Then
                If My.Forms.WelbeRa.glass_chk(2, 4) = 1 Then
                    GlassSpec35Button.FlatStyle = FlatStyle.Flat
                    GlassSpec35Button.FlatAppearance.BorderColor = Color.HotPink
                    btn_Flat_Flag(2, 4) = 2
                    CopyLabel.Text = "コピー先を選択してください"
                    CopyBtn_Flag = 2
                    copy_set_data(2, 4)
                End If
            End If
        ElseIf CopyBtn_Flag = 2 Then
            ' Mode 2 picks copy targets. Each click flips a button between 0 (Standard style) and
            ' 1 (flat with a Navy border), so GlassSpec33Button clicked twice goes 0, then 1, then
            ' 0. Nothing here leaves mode 2, so several targets can be chosen across both rows.
            If sender.name = "GlassSpec31Button" Then
                If btn_Flat_Flag(2, 0) = 0 Then
                    GlassSpec31Button.FlatStyle = FlatStyle.Flat
                    GlassSpec31Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(2, 0) = 1
                ElseIf btn_Flat_Flag(2, 0) = 1 Then
                    ' Going back to Standard is enough to hide the Navy border, because
                    ' FlatAppearance applies only while FlatStyle is Flat. The BorderColor itself
                    ' is left as it was.
                    GlassSpec31Button.FlatStyle = FlatStyle.Standard
                    btn_Flat_Flag(2, 0) = 0
                End If
            End If

            ' These are separate If blocks rather than ElseIf. Because the names differ, at most
            ' one of them matches a given click.
            If sender.name = "GlassSpec32Button" Then
                If btn_Flat_Flag(2, 1) = 0 Then
                    GlassSpec32Button.FlatStyle = FlatStyle.Flat
                    GlassSpec32Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(2, 1) = 1
                ElseIf btn_Flat_Flag(2, 1) = 1 Then
                    GlassSpec32Button.FlatStyle = FlatStyle.Standard
                    btn_Flat_Flag(2, 1) = 0
                End If

            End If

            If sender.name = "GlassSpec33Button" Then
                If btn_Flat_Flag(2, 2) = 0 Then
                    GlassSpec33Button.FlatStyle = FlatStyle.Flat
                    GlassSpec33Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(2, 2) = 1
                ElseIf btn_Flat_Flag(2, 2) = 1 Then
                    GlassSpec33Button.FlatStyle = FlatStyle.Standard
                    btn_Flat_Flag(2, 2) = 0
                End If

            End If

            If sender.name = "GlassSpec34Button" Then
                If btn_Flat_Flag(2, 3) = 0 Then
                    GlassSpec34Button.FlatStyle = FlatStyle.Flat
                    GlassSpec34Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(2, 3) = 1
                ElseIf btn_Flat_Flag(2, 3) = 1 Then
                    GlassSpec34Button.FlatStyle = FlatStyle.Standard
                    btn_Flat_Flag(2, 3) = 0
                End If
            End If

            If sender.name = "GlassSpec35Button" Then
                If btn_Flat_Flag(2, 4) = 0 Then
                    GlassSpec35Button.FlatStyle = FlatStyle.Flat
                    GlassSpec35Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(2, 4) = 1
                ElseIf btn_Flat_Flag(2, 4) = 1 Then
                    GlassSpec35Button.FlatStyle = FlatStyle.Standard
                    btn_Flat_Flag(2, 4) = 0
                End If
            End If
        End If
    End Sub

    'ガラスの設定（4層）
    Private Sub GlassSpec4Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassSpec41Button.Click, GlassSpec42Button.Click, GlassSpec43Button.Click, GlassSpec44Button.Click, GlassSpec45Button.Click
        ' Row 4 follows the same three modes as row 3, with level index 3 and buttons GlassSpec41
        ' to GlassSpec45 giving kinds 0 to 4.
        If CopyBtn_Flag = 0 Then

            ' Level index 3 stands for the row labelled 4層. It is written before the kind and
            ' pressure slots that are indexed by it.
            My.Forms.WelbeRa.Kaidaka_No = 3

            '種類の設定
            If sender.name = "GlassSpec41Button" Then
                ' For example, GlassSpec41Button leaves K_Shurui(3) at 0 and leads to
                ' button_color(3, 0) further down.
                My.Forms.WelbeRa.K_Shurui(My.Forms.WelbeRa.Kaidaka_No) = 0
            ElseIf sender.name = "GlassSpec42Button" Then
                My.Forms.WelbeRa.K_Shurui(My.Forms.WelbeRa.Kaidaka_No) = 1
            ElseIf sender.name = "GlassSpec43Button" Then
                My.Forms.WelbeRa.K_Shurui(My.Forms.WelbeRa.Kaidaka_No) = 2
            ElseIf sender.name = "GlassSpec44Button" Then
                My.Forms.WelbeRa.K_Shurui(My.Forms.WelbeRa.Kaidaka_No) = 3
            ElseIf sender.name = "GlassSpec45Button" Then
                My.Forms.WelbeRa.K_Shurui(My.Forms.WelbeRa.Kaidaka_No) = 4
            End If

            '基本風圧力
            If My.Forms.WelbeRa.Wind_load_set_Flag Then
                ' This uses the same empty-box and Val rule as WindLDir3TextBox, but writes to
                ' level 3. Both direction slots get the same number.
                If WindLDir4TextBox.Text <> "" Then
                    My.Forms.WelbeRa.Sekkei_Fuuatsu(My.Forms.WelbeRa.Kaidaka_No, 0, 0) = Val(WindLDir4TextBox.Text)
                    My.Forms.WelbeRa.Sekkei_Fuuatsu(My.Forms.WelbeRa.Kaidaka_No, 0, 1) = Val(WindLDir4TextBox.Text)
                    ' This is assigned outright, so a later row-3 click with pressure text lowers
                    ' it back to 2.
                    My.Forms.WelbeRa.max_kaisou = 3
                End If
            End If

            '共通設定
            support_method()

            '計算内容の設定
            calc_content()

            'ガラス仕様の表示
            show_glass_spec_fm()

            'ボタンカラー変更
            button_color(My.Forms.WelbeRa.Kaidaka_No, My.Forms.WelbeRa.K_Shurui(My.Forms.WelbeRa.Kaidaka_No))

            '計算ボタン
            CalcButtonFlg()

        ElseIf CopyBtn_Flag = 1 Then
            ' Source selection for row 4 checks glass_chk(3, column) and passes (3, column) to
            ' copy_set_data. A cell whose glass_chk is not 1 cannot be chosen as a source.
            If sender.name = "GlassSpec41Button" Then
                If My.Forms.WelbeRa.glass_chk(3, 0) = 1 Then
                    GlassSpec41Button.FlatStyle = FlatStyle.Flat
                    GlassSpec41Button.FlatAppearance.BorderColor = Color.HotPink
                    ' As in row 3, the value 2 marks this cell as the source, and the row-4 toggle
                    ' below leaves it untouched.
                    btn_Flat_Flag(3, 0) = 2
                    CopyLabel.Text = "コピー先を選択してください"
                    CopyBtn_Flag = 2
                    copy_set_data(3, 0)
                End If
            ElseIf sender.name = "GlassSpec42Button" Then
                If My.Forms.WelbeRa.glass_chk(3, 1) = 1 Then
                    GlassSpec42Button.FlatStyle = FlatStyle.Flat
                    GlassSpec42Button.FlatAppearance.BorderColor = Color.HotPink
                    btn_Flat_Flag(3, 1) = 2
                    CopyLabel.Text = "コピー先を選択してください"
                    CopyBtn_Flag = 2
                    copy_set_data(3, 1)
                End If
            ElseIf sender.name = "GlassSpec43Button" Then
                If My.Forms.WelbeRa.glass_chk(3, 2) = 1 Then
                    GlassSpec43Button.FlatStyle = FlatStyle.Flat
                    GlassSpec43Button.FlatAppearance.BorderColor = Color.HotPink
                    btn_Flat_Flag(3, 2) = 2
                    CopyLabel.Text = "コピー先を選択してください"
                    CopyBtn_Flag = 2
                    copy_set_data(3, 2)
                End If
            ElseIf sender.name = "GlassSpec44Button" Then
                If My.Forms.WelbeRa.glass_chk(3, 3) = 1 Then
                    GlassSpec44Button.FlatStyle = FlatStyle.Flat
                    GlassSpec44Button.FlatAppearance.BorderColor = Color.HotPink
                    btn_Flat_Flag(3, 3) = 2
                    CopyLabel.Text = "コピー先を選択してください"
                    CopyBtn_Flag = 2
                    copy_set_data(3, 3)
                End If
            ElseIf sender.name = "GlassSpec45Button" Then
                If My.Forms.WelbeRa.glass_chk(3, 4) = 1 Then
                    GlassSpec45Button.FlatStyle = FlatStyle.Flat
                    GlassSpec45Button.FlatAppearance.BorderColor = Color.HotPink
                    btn_Flat_Flag(3, 4) = 2
                    CopyLabel.Text = "コピー先を選択してください"
                    CopyBtn_Flag = 2
                    copy_set_data(3, 4)
                End If
            End If
        ElseIf CopyBtn_Flag = 2 Then
            ' Target toggling for row 4 uses the same 0/1 cycle. For example, GlassSpec42Button
            ' clicked once sets btn_Flat_Flag(3, 1) to 1 with a Navy border, and a second click
            ' returns it to 0 and Standard style.
            If sender.name = "GlassSpec41Button" Then
                If btn_Flat_Flag(3, 0) = 0 Then
                    GlassSpec41Button.FlatStyle = FlatStyle.Flat
                    GlassSpec41Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(3, 0) = 1
                ElseIf btn_Flat_Flag(3, 0) = 1 Then
                    ' Switching back to Standard style hides the Navy border without resetting
                    ' BorderColor, just as in row 3.
                    GlassSpec41Button.FlatStyle = FlatStyle.Standard
                    btn_Flat_Flag(3, 0) = 0
                End If
            End If

            If sender.name = "GlassSpec42Button" Then
                If btn_Flat_Flag(3, 1) = 0 Then
                    GlassSpec42Button.FlatStyle = FlatStyle.Flat
                    GlassSpec42Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(3, 1) = 1
                ElseIf btn_Flat_Flag(3, 1) = 1 Then
                    GlassSpec42Button.FlatStyle = FlatStyle.Standard
                    btn_Flat_Flag(3, 1) = 0
                End If

            End If

            If sender.name = "GlassSpec43Button" Then
                If btn_Flat_Flag(3, 2) = 0 Then
                    GlassSpec43Button.FlatStyle = FlatStyle.Flat
                    GlassSpec43Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(3, 2) = 1
                ElseIf btn_Flat_Flag(3, 2) = 1 Then
                    GlassSpec43Button.FlatStyle = FlatStyle.Standard
                    btn_Flat_Flag(3, 2) = 0
                End If

            End If

            If sender.name = "GlassSpec44Button" Then
                If btn_Flat_Flag(3, 3) = 0 Then
                    GlassSpec44Button.FlatStyle = FlatStyle.Flat
                    GlassSpec44Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(3, 3) = 1
                ElseIf btn_Flat_Flag(3, 3) = 1 Then
                    GlassSpec44Button.FlatStyle = FlatStyle.Standard
                    btn_Flat_Flag(3, 3) = 0
                End If
            End If

            If sender.name = "GlassSpec45Button" Then
                If btn_Flat_Flag(3, 4) = 0 Then
                    GlassSpec45Button.FlatStyle = FlatStyle.Flat
                    GlassSpec45Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(3, 4) = 1
                ElseIf btn_Flat_Flag(3, 4) = 1 Then
                    GlassSpec45Button.FlatStyle = FlatStyle.Standard
                    btn_Flat_Flag(3, 4) = 0
                End If
            End If
        End If

    End Sub

End Class
