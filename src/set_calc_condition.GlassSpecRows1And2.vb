' Handles clicks on a grid of glass choices laid out as two rows of five buttons, with one handler
' per row. The row fixes the first index, and the button's last digit fixes the second. A
' form-level CopyBtn_Flag drives a three-step mode. At 0 a click picks that glass for the row,
' stores an optional design pressure and rebuilds the display; at 1 a click marks a checked cell
' as the copy source and moves to 2; at 2 clicks toggle cells on and off as destinations.
' btn_Flat_Flag, indexed like WelbeRa.glass_chk, keeps each cell's copy mark: 0 unmarked, 1
' destination, 2 source.
Partial Public Class set_calc_condition
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Bound to the five first-row buttons, which are told apart only by the Name read through late
    ''' binding on sender. A button whose name matches no branch changes nothing in modes 1 and 2,
    ''' and in mode 0 it just reruns the refresh calls with the previous choice.
    ''' </summary>
    Private Sub GlassSpec1Button_Click(sender As Object, e As EventArgs) Handles GlassSpec11Button.Click, GlassSpec12Button.Click, GlassSpec13Button.Click, GlassSpec14Button.Click, GlassSpec15Button.Click

        ' Mode 0 is the ordinary selection and modes 1 and 2 belong to the copy procedure; any
        ' other value makes the click do nothing.
        If CopyBtn_Flag = 0 Then

            ' Row 0 is made current before anything else, since K_Shurui, Sekkei_Fuuatsu and the
            ' button_color call below are all indexed by Kaidaka_No.
            WelbeRa.Kaidaka_No = 0

            ' The last digit of the button name minus one gives the stored choice, so
            ' GlassSpec13Button stores 2 in K_Shurui(0).
            If sender.name = "GlassSpec11Button" Then
                WelbeRa.K_Shurui(WelbeRa.Kaidaka_No) = 0
            ElseIf sender.name = "GlassSpec12Button" Then
                WelbeRa.K_Shurui(WelbeRa.Kaidaka_No) = 1
            ElseIf sender.name = "GlassSpec13Button" Then
                WelbeRa.K_Shurui(WelbeRa.Kaidaka_No) = 2
            ElseIf sender.name = "GlassSpec14Button" Then
                WelbeRa.K_Shurui(WelbeRa.Kaidaka_No) = 3
            ElseIf sender.name = "GlassSpec15Button" Then
                WelbeRa.K_Shurui(WelbeRa.Kaidaka_No) = 4
            End If

            If WelbeRa.Wind_load_set_Flag Then
                If WindLDir1TextBox.Text <> "" Then
                    ' Val reads the leading number and ignores the rest, so "1.5kN" stores 1.5,
                    ' and text with no leading digits stores 0 rather than raising; the same value
                    ' goes into both last-index slots.
                    WelbeRa.Sekkei_Fuuatsu(WelbeRa.Kaidaka_No, 0, 0) = Val(WindLDir1TextBox.Text)
                    WelbeRa.Sekkei_Fuuatsu(WelbeRa.Kaidaka_No, 0, 1) = Val(WindLDir1TextBox.Text)
                    ' max_kaisou is set to this row's index, 0, each time a pressure is stored
                    ' here, replacing any value the second row set before.
                    WelbeRa.max_kaisou = 0
                End If
            End If

            ' These steps run after the choice and pressure are written, so whatever they read
            ' from WelbeRa already holds the new selection; button_color also gets the row and
            ' choice directly as arguments.
            Call support_method()           '図及び寸法の作成
            Call calc_content()             '設計条件及びガラス支持方式の設定

            Call show_glass_spec_fm()
            Call button_color(WelbeRa.Kaidaka_No, WelbeRa.K_Shurui(WelbeRa.Kaidaka_No))

            ' Runs last, after the display has been rebuilt for the new choice.
            CalcButtonFlg()

        ElseIf CopyBtn_Flag = 1 Then

            ' Mode 1 picks the copy source. Only a cell whose glass_chk entry is 1 is accepted,
            ' and a click on any other cell leaves the mode at 1 so the user can pick again.
            If sender.name = "GlassSpec11Button" Then

                If WelbeRa.glass_chk(0, 0) = 1 Then
                    GlassSpec11Button.FlatStyle = FlatStyle.Flat
                    GlassSpec11Button.FlatAppearance.BorderColor = Color.HotPink
                    ' Mark 2 flags the source, shown with a pink border. Mode 2 toggles only marks
                    ' 0 and 1, so clicking the source later changes nothing and it can't also
                    ' become a destination.
                    btn_Flat_Flag(0, 0) = 2
                    ' The label now asks the user to choose the copy destinations.
                    CopyLabel.Text = "コピー先を選択してください"

                    ' The mode switches before copy_set_data is called with the source's row and
                    ' column, so that call runs with CopyBtn_Flag already at 2.
                    CopyBtn_Flag = 2
                    Call copy_set_data(0, 0)
                End If

            ElseIf sender.name = "GlassSpec12Button" Then

                If WelbeRa.glass_chk(0, 1) = 1 Then
                    GlassSpec12Button.FlatStyle = FlatStyle.Flat
                    GlassSpec12Button.FlatAppearance.BorderColor = Color.HotPink
                    btn_Flat_Flag(0, 1) = 2
                    CopyLabel.Text = "コピー先を選択してください"

                    CopyBtn_Flag = 2
                    Call copy_set_data(0, 1)
                End If

            ElseIf sender.name = "GlassSpec13Button" Then

                If WelbeRa.glass_chk(0, 2) = 1 Then
                    GlassSpec13Button.FlatStyle = FlatStyle.Flat
                    GlassSpec13Button.FlatAppearance.BorderColor = Color.HotPink
                    btn_Flat_Flag(0, 2) = 2
                    CopyLabel.Text = "コピー先を選択してください"

                    CopyBtn_Flag = 2
                    Call copy_set_data(0, 2)
                End If

            ElseIf sender.name = "GlassSpec14Button" Then

                If WelbeRa.glass_chk(0, 3) = 1 Then
                    GlassSpec14Button.FlatStyle = FlatStyle.Flat
                    GlassSpec14Button.FlatAppearance.BorderColor = Color.HotPink
                    btn_Flat_Flag(0, 3) = 2
                    CopyLabel.Text = "コピー先を選択してください"

                    CopyBtn_Flag = 2
                    Call copy_set_data(0, 3)
                End If

            ElseIf sender.name = "GlassSpec15Button" Then
                If WelbeRa.glass_chk(0, 4) = 1 Then
                    GlassSpec15Button.FlatStyle = FlatStyle.Flat
                    GlassSpec15Button.FlatAppearance.BorderColor = Color.HotPink
                    btn_Flat_Flag(0, 4) = 2
                    CopyLabel.Text = "コピー先を選択してください"

                    CopyBtn_Flag = 2
                    Call copy_set_data(0, 4)
                End If
            End If

        ElseIf CopyBtn_Flag = 2 Then

            ' Mode 2 flips one destination mark per click. Mark 0 becomes a flat navy border with
            ' mark 1, and mark 1 goes back to the standard style with mark 0, so clicking
            ' GlassSpec12Button twice leaves btn_Flat_Flag(0, 1) at 0 again. The five Ifs are
            ' separate, but a sender matches only one name.
            If sender.name = "GlassSpec11Button" Then
                If btn_Flat_Flag(0, 0) = 0 Then
                    GlassSpec11Button.FlatStyle = FlatStyle.Flat
                    GlassSpec11Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(0, 0) = 1
                ElseIf btn_Flat_Flag(0, 0) = 1 Then
                    ' Standard style does not draw the flat border colour, so only the flag needs
                    ' resetting here.
                    GlassSpec11Button.FlatStyle = FlatStyle.Standard
                    btn_Flat_Flag(0, 0) = 0
                End If
            End If

            If sender.name = "GlassSpec12Button" Then
                If btn_Flat_Flag(0, 1) = 0 Then
                    GlassSpec12Button.FlatStyle = FlatStyle.Flat
                    GlassSpec12Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(0, 1) = 1
                ElseIf btn_Flat_Flag(0, 1) = 1 Then
                    GlassSpec12Button.FlatStyle = FlatStyle.Standard
                    btn_Flat_Flag(0, 1) = 0
                End If
            End If

            If sender.name = "GlassSpec13Button" Then
                If btn_Flat_Flag(0, 2) = 0 Then
                    GlassSpec13Button.FlatStyle = FlatStyle.Flat
                    GlassSpec13Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(0, 2) = 1
                ElseIf btn_Flat_Flag(0, 2) = 1 Then
                    GlassSpec13Button.FlatStyle = FlatStyle.Standard
                    btn_Flat_Flag(0, 2) = 0
                End If
            End If

            If sender.name = "GlassSpec14Button" Then
                If btn_Flat_Flag(0, 3) = 0 Then
                    GlassSpec14Button.FlatStyle = FlatStyle.Flat
                    GlassSpec14Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(0, 3) = 1
                ElseIf btn_Flat_Flag(0, 3) = 1 Then
                    GlassSpec14Button.FlatStyle = FlatStyle.Standard
                    btn_Flat_Flag(0, 3) = 0
                End If
            End If

            If sender.name = "GlassSpec15Button" Then
                If btn_Flat_Flag(0, 4) = 0 Then
                    GlassSpec15Button.FlatStyle = FlatStyle.Flat
                    GlassSpec15Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(0, 4) = 1
                ElseIf btn_Flat_Flag(0, 4) = 1 Then
                    GlassSpec15Button.FlatStyle = FlatStyle.Standard
                    btn_Flat_Flag(0, 4) = 0
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Same three-mode handling for the second-row buttons, using row index 1 in Kaidaka_No,
    ''' glass_chk and btn_Flat_Flag in place of 0.
    ''' </summary>
    Private Sub GlassSpec2Button_Click(sender As Object, e As EventArgs) Handles GlassSpec21Button.Click, GlassSpec22Button.Click, GlassSpec23Button.Click, GlassSpec24Button.Click, GlassSpec25Button.Click

        If CopyBtn_Flag = 0 Then

            ' Row 1 is made current; as in the first row, every indexed write below uses it.
            WelbeRa.Kaidaka_No = 1

            ' GlassSpec21Button to GlassSpec25Button store 0 to 4 in K_Shurui(1), so
            ' GlassSpec24Button, for example, stores 3.
            If sender.name = "GlassSpec21Button" Then
                WelbeRa.K_Shurui(WelbeRa.Kaidaka_No) = 0
            ElseIf sender.name = "GlassSpec22Button" Then
                WelbeRa.K_Shurui(WelbeRa.Kaidaka_No) = 1
            ElseIf sender.name = "GlassSpec23Button" Then
                WelbeRa.K_Shurui(WelbeRa.Kaidaka_No) = 2
            ElseIf sender.name = "GlassSpec24Button" Then
                WelbeRa.K_Shurui(WelbeRa.Kaidaka_No) = 3
            ElseIf sender.name = "GlassSpec25Button" Then
                WelbeRa.K_Shurui(WelbeRa.Kaidaka_No) = 4
            End If

            ' As in the first row, the pressure is stored only when Wind_load_set_Flag is set, into
            ' both slots 0 and 1 of the last index. An empty box leaves the previous value.
            If WelbeRa.Wind_load_set_Flag Then
                If WindLDir2TextBox.Text <> "" Then
                    WelbeRa.Sekkei_Fuuatsu(WelbeRa.Kaidaka_No, 0, 0) = Val(WindLDir2TextBox.Text)
                    WelbeRa.Sekkei_Fuuatsu(WelbeRa.Kaidaka_No, 0, 1) = Val(WindLDir2TextBox.Text)
                    ' Set to 1 whenever this row stores a pressure. The first-row handler sets it
                    ' to 0 in the same case, so it follows whichever row last stored one.
                    WelbeRa.max_kaisou = 1
                End If
            End If

            ' Same call order as the first row: choice and pressure first, then the rebuild, the
            ' colouring and CalcButtonFlg.
            Call support_method()   '図及び寸法の作成
            Call calc_content()     '設計条件及びガラス支持方式の設定

            Call show_glass_spec_fm()
            Call button_color(WelbeRa.Kaidaka_No, WelbeRa.K_Shurui(WelbeRa.Kaidaka_No))

            CalcButtonFlg()

        ElseIf CopyBtn_Flag = 1 Then

            If sender.name = "GlassSpec21Button" Then

                ' A second-row cell can be the source only when glass_chk(1, n) is 1; otherwise
                ' the click is ignored and the mode stays at 1.
                If WelbeRa.glass_chk(1, 0) = 1 Then
                    GlassSpec21Button.FlatStyle = FlatStyle.Flat
                    GlassSpec21Button.FlatAppearance.BorderColor = Color.HotPink
                    btn_Flat_Flag(1, 0) = 2
                    CopyLabel.Text = "コピー先を選択してください"


                    ' As in row 0, the mode becomes 2 before copy_set_data receives row 1 and this
                    ' column.
                    CopyBtn_Flag = 2
                    Call copy_set_data(1, 0)
                End If

            ElseIf sender.name = "GlassSpec22Button" Then

                If WelbeRa.glass_chk(1, 1) = 1 Then
                    GlassSpec22Button.FlatStyle = FlatStyle.Flat
                    GlassSpec22Button.FlatAppearance.BorderColor = Color.HotPink
                    btn_Flat_Flag(1, 1) = 2
                    CopyLabel.Text = "コピー先を選択してください"

                    CopyBtn_Flag = 2
                    Call copy_set_data(1, 1)
                End If

            ElseIf sender.name = "GlassSpec23Button" Then

                If WelbeRa.glass_chk(1, 2) = 1 Then
                    GlassSpec23Button.FlatStyle = FlatStyle.Flat
                    GlassSpec23Button.FlatAppearance.BorderColor = Color.HotPink
                    btn_Flat_Flag(1, 2) = 2
                    CopyLabel.Text = "コピー先を選択してください"

                    CopyBtn_Flag = 2
                    Call copy_set_data(1, 2)
                End If

            ElseIf sender.name = "GlassSpec24Button" Then

                If WelbeRa.glass_chk(1, 3) = 1 Then
                    GlassSpec24Button.FlatStyle = FlatStyle.Flat
                    GlassSpec24Button.FlatAppearance.BorderColor = Color.HotPink
                    btn_Flat_Flag(1, 3) = 2
                    CopyLabel.Text = "コピー先を選択してください"

                    CopyBtn_Flag = 2
                    Call copy_set_data(1, 3)
                End If

            ElseIf sender.name = "GlassSpec25Button" Then
                If WelbeRa.glass_chk(1, 4) = 1 Then
                    GlassSpec25Button.FlatStyle = FlatStyle.Flat
                    GlassSpec25Button.FlatAppearance.BorderColor = Color.HotPink
                    btn_Flat_Flag(1, 4) = 2
                    CopyLabel.Text = "コピー先を選択してください"

                    CopyBtn_Flag = 2
                    Call copy_set_data(1, 4)
                End If
            End If

        ElseIf CopyBtn_Flag = 2 Then

            ' Destination toggling works as in the first row, and a source marked 2 is left alone.
            ' Marks for both rows live in the one btn_Flat_Flag array, so a source in one row can
            ' have destinations in either row.
            If sender.name = "GlassSpec21Button" Then
                If btn_Flat_Flag(1, 0) = 0 Then
                    GlassSpec21Button.FlatStyle = FlatStyle.Flat
                    GlassSpec21Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(1, 0) = 1
                ElseIf btn_Flat_Flag(1, 0) = 1 Then
                    GlassSpec21Button.FlatStyle = FlatStyle.Standard
                    btn_Flat_Flag(1, 0) = 0
                End If
            End If

            If sender.name = "GlassSpec22Button" Then
                If btn_Flat_Flag(1, 1) = 0 Then
                    GlassSpec22Button.FlatStyle = FlatStyle.Flat
                    GlassSpec22Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(1, 1) = 1
                ElseIf btn_Flat_Flag(1, 1) = 1 Then
                    GlassSpec22Button.FlatStyle = FlatStyle.Standard
                    btn_Flat_Flag(1, 1) = 0
                End If
            End If

            If sender.name = "GlassSpec23Button" Then
                If btn_Flat_Flag(1, 2) = 0 Then
                    GlassSpec23Button.FlatStyle = FlatStyle.Flat
                    GlassSpec23Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(1, 2) = 1
                ElseIf btn_Flat_Flag(1, 2) = 1 Then
                    GlassSpec23Button.FlatStyle = FlatStyle.Standard
                    btn_Flat_Flag(1, 2) = 0
                End If
            End If

            If sender.name = "GlassSpec24Button" Then
                If btn_Flat_Flag(1, 3) = 0 Then
                    GlassSpec24Button.FlatStyle = FlatStyle.Flat
                    GlassSpec24Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(1, 3) = 1
                ElseIf btn_Flat_Flag(1, 3) = 1 Then
                    GlassSpec24Button.FlatStyle = FlatStyle.Standard
                    btn_Flat_Flag(1, 3) = 0
                End If
            End If

            If sender.name = "GlassSpec25Button" Then
                If btn_Flat_Flag(1, 4) = 0 Then
                    GlassSpec25Button.FlatStyle = FlatStyle.Flat
                    GlassSpec25Button.FlatAppearance.BorderColor = Color.Navy
                    btn_Flat_Flag(1, 4) = 1
                ElseIf btn_Flat_Flag(1, 4) = 1 Then
                    GlassSpec25Button.FlatStyle = FlatStyle.Standard
                    btn_Flat_Flag(1, 4) = 0
                End If
            End If

        End If

    End Sub

End Class
