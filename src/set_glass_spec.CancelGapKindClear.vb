' Keeps the five gap-thickness text boxes of this glass-spec form in step with their gap-kind
' combo boxes, and handles the Cancel, Clear and helper-dialog buttons. Each combo handler sets
' its box's text and enabled state from the combo index, WelbeRa.OptSelected_No and
' WelbeRa.Siji_No. When a stored thickness is needed, it reads WelbeRa.Tempo_K_G_Air_m at the
' current Knum/Tnum and that gap's slot 0–4. When Siji_No is 0 and Cal_No is 2, active_air_thick
' then rechecks all five boxes together. State is shared through WelbeRa members rather than
' passed in, so WelbeRa.Kaidaka_No and K_Shurui must already point at the current entry before any
' handler runs.
Partial Public Class set_glass_spec
    Inherits System.Windows.Forms.Form

#Region "クリアボタン、キャンセルボタン"
    ''' <summary>
    ''' Closes the form without writing anything back in this handler.
    ''' </summary>
    Private Sub SetGlassCancelButton_Click(sender As Object, e As EventArgs) Handles SetGlassCancelButton.Click
        Me.Close()
    End Sub
#End Region
    ''' <summary>
    ''' Index 0 and index 1 both leave the box empty and disabled. Index 2 may load a stored or
    ''' default thickness. The final Else catches index 3 and above, and also -1 when nothing is
    ''' selected, so a cleared combo writes "0.2".
    ''' </summary>
    Private Sub GapKind1ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles GapKind1ComboBox.SelectedIndexChanged
        Dim Knum As Integer = WelbeRa.Kaidaka_No
        ' Tnum is the K_Shurui entry for Kaidaka_No; Knum, Tnum and the gap slot together index
        ' Tempo_K_G_Air_m.
        Dim Tnum As Integer = WelbeRa.K_Shurui(WelbeRa.Kaidaka_No)
        If GapKind1ComboBox.SelectedIndex = 0 Then
            GapThickTextBox1.Text = "" : GapThickTextBox1.Enabled = False
        ElseIf GapKind1ComboBox.SelectedIndex = 1 Then
            GapThickTextBox1.Text = "" : GapThickTextBox1.Enabled = False
        ElseIf GapKind1ComboBox.SelectedIndex = 2 Then
            ' When OptSelected_No is 3, the Siji_No 0/6 blanking is skipped, so the box is always
            ' enabled with the stored value or "6", unless the Siji_No = 3 check below overrides
            ' it.
            If WelbeRa.OptSelected_No <> 3 Then
                Select Case WelbeRa.Siji_No
                    Case 0, 6
                        GapThickTextBox1.Text = "" : GapThickTextBox1.Enabled = False
                    Case Else
                        GapThickTextBox1.Enabled = True
                        ' A stored 0 counts as unset and shows "6". A nonzero number is converted
                        ' to text implicitly, so a stored 9 shows as "9".
                        If WelbeRa.Tempo_K_G_Air_m(Knum, Tnum, 0) = 0 Then
                            GapThickTextBox1.Text = "6"
                        Else
                            GapThickTextBox1.Text = WelbeRa.Tempo_K_G_Air_m(Knum, Tnum, 0)
                        End If
                End Select
            Else
                GapThickTextBox1.Enabled = True
                If WelbeRa.Tempo_K_G_Air_m(Knum, Tnum, 0) = 0 Then
                    GapThickTextBox1.Text = "6"
                Else
                    GapThickTextBox1.Text = WelbeRa.Tempo_K_G_Air_m(Knum, Tnum, 0)
                End If
            End If
            ' This runs after both branches above, so Siji_No 3 wins in every case. The box is
            ' forced to "12" and disabled even when OptSelected_No is 3.
            If WelbeRa.Siji_No = 3 Then
                GapThickTextBox1.Text = "12" : GapThickTextBox1.Enabled = False
            End If
        Else
            GapThickTextBox1.Text = "0.2" : GapThickTextBox1.Enabled = False
        End If

        ' This check runs for every index, not only 2, so switching any gap to another kind can
        ' disable boxes that were enabled. With Siji_No 0 the index-2 branch has already emptied
        ' this box, so active_air_thick only changes Enabled, never Text.
        If WelbeRa.OptSelected_No <> 3 Then
            If WelbeRa.Siji_No = 0 And WelbeRa.Cal_No = 2 Then
                active_air_thick()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same rules as GapKind1ComboBox_SelectedIndexChanged, applied to the second box and slot 1 of
    ''' Tempo_K_G_Air_m. Any rule change must be copied into all five handlers.
    ''' </summary>
    Private Sub GapKind2ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles GapKind2ComboBox.SelectedIndexChanged
        Dim Knum As Integer = WelbeRa.Kaidaka_No
        Dim Tnum As Integer = WelbeRa.K_Shurui(WelbeRa.Kaidaka_No)
        If GapKind2ComboBox.SelectedIndex = 0 Then
            GapThickTextBox2.Text = "" : GapThickTextBox2.Enabled = False
        ElseIf GapKind2ComboBox.SelectedIndex = 1 Then
            GapThickTextBox2.Text = "" : GapThickTextBox2.Enabled = False
        ElseIf GapKind2ComboBox.SelectedIndex = 2 Then
            If WelbeRa.OptSelected_No <> 3 Then
                Select Case WelbeRa.Siji_No
                    Case 0, 6
                        GapThickTextBox2.Text = "" : GapThickTextBox2.Enabled = False
                    Case Else
                        GapThickTextBox2.Enabled = True
                        If WelbeRa.Tempo_K_G_Air_m(Knum, Tnum, 1) = 0 Then
                            GapThickTextBox2.Text = "6"
                        Else
                            GapThickTextBox2.Text = WelbeRa.Tempo_K_G_Air_m(Knum, Tnum, 1)
                        End If
                End Select
            Else
                GapThickTextBox2.Enabled = True
                If WelbeRa.Tempo_K_G_Air_m(Knum, Tnum, 1) = 0 Then
                    GapThickTextBox2.Text = "6"
                Else
                    GapThickTextBox2.Text = WelbeRa.Tempo_K_G_Air_m(Knum, Tnum, 1)
                End If
            End If
            If WelbeRa.Siji_No = 3 Then
                GapThickTextBox2.Text = "12" : GapThickTextBox2.Enabled = False
            End If
        Else
            GapThickTextBox2.Text = "0.2" : GapThickTextBox2.Enabled = False
        End If

        If WelbeRa.OptSelected_No <> 3 Then
            If WelbeRa.Siji_No = 0 And WelbeRa.Cal_No = 2 Then
                active_air_thick()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Third gap: same rules, using slot 2.
    ''' </summary>
    Private Sub GapKind3ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles GapKind3ComboBox.SelectedIndexChanged
        Dim Knum As Integer = WelbeRa.Kaidaka_No
        Dim Tnum As Integer = WelbeRa.K_Shurui(WelbeRa.Kaidaka_No)
        If GapKind3ComboBox.SelectedIndex = 0 Then
            GapThickTextBox3.Text = "" : GapThickTextBox3.Enabled = False
        ElseIf GapKind3ComboBox.SelectedIndex = 1 Then
            GapThickTextBox3.Text = "" : GapThickTextBox3.Enabled = False
        ElseIf GapKind3ComboBox.SelectedIndex = 2 Then
            If WelbeRa.OptSelected_No <> 3 Then
                Select Case WelbeRa.Siji_No
                    Case 0, 6
                        GapThickTextBox3.Text = "" : GapThickTextBox3.Enabled = False
                    Case Else
                        GapThickTextBox3.Enabled = True
                        If WelbeRa.Tempo_K_G_Air_m(Knum, Tnum, 2) = 0 Then
                            GapThickTextBox3.Text = "6"
                        Else
                            GapThickTextBox3.Text = WelbeRa.Tempo_K_G_Air_m(Knum, Tnum, 2)
                        End If
                End Select
            Else
                GapThickTextBox3.Enabled = True
                If WelbeRa.Tempo_K_G_Air_m(Knum, Tnum, 2) = 0 Then
                    GapThickTextBox3.Text = "6"
                Else
                    GapThickTextBox3.Text = WelbeRa.Tempo_K_G_Air_m(Knum, Tnum, 2)
                End If
            End If
            If WelbeRa.Siji_No = 3 Then
                GapThickTextBox3.Text = "12" : GapThickTextBox3.Enabled = False
            End If
        Else
            GapThickTextBox3.Text = "0.2" : GapThickTextBox3.Enabled = False
        End If
        If WelbeRa.OptSelected_No <> 3 Then
            If WelbeRa.Siji_No = 0 And WelbeRa.Cal_No = 2 Then
                active_air_thick()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fourth gap: same rules, using slot 3.
    ''' </summary>
    Private Sub GapKind4ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles GapKind4ComboBox.SelectedIndexChanged
        Dim Knum As Integer = WelbeRa.Kaidaka_No
        Dim Tnum As Integer = WelbeRa.K_Shurui(WelbeRa.Kaidaka_No)
        If GapKind4ComboBox.SelectedIndex = 0 Then
            GapThickTextBox4.Text = "" : GapThickTextBox4.Enabled = False
        ElseIf GapKind4ComboBox.SelectedIndex = 1 Then
            GapThickTextBox4.Text = "" : GapThickTextBox4.Enabled = False
        ElseIf GapKind4ComboBox.SelectedIndex = 2 Then
            If WelbeRa.OptSelected_No <> 3 Then
                Select Case WelbeRa.Siji_No
                    Case 0, 6
                        GapThickTextBox4.Text = "" : GapThickTextBox4.Enabled = False
                    Case Else
                        GapThickTextBox4.Enabled = True
                        If WelbeRa.Tempo_K_G_Air_m(Knum, Tnum, 3) = 0 Then
                            GapThickTextBox4.Text = "6"
                        Else
                            GapThickTextBox4.Text = WelbeRa.Tempo_K_G_Air_m(Knum, Tnum, 3)
                        End If
                End Select
            Else
                GapThickTextBox4.Enabled = True
                If WelbeRa.Tempo_K_G_Air_m(Knum, Tnum, 3) = 0 Then
                    GapThickTextBox4.Text = "6"
                Else
                    GapThickTextBox4.Text = WelbeRa.Tempo_K_G_Air_m(Knum, Tnum, 3)
                End If
            End If
            If WelbeRa.Siji_No = 3 Then
                GapThickTextBox4.Text = "12" : GapThickTextBox4.Enabled = False
            End If
        Else
            GapThickTextBox4.Text = "0.2" : GapThickTextBox4.Enabled = False
        End If
        If WelbeRa.OptSelected_No <> 3 Then
            If WelbeRa.Siji_No = 0 And WelbeRa.Cal_No = 2 Then
                active_air_thick()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fifth gap: same rules, using slot 4.
    ''' </summary>
    Private Sub GapKind5ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles GapKind5ComboBox.SelectedIndexChanged
        Dim Knum As Integer = WelbeRa.Kaidaka_No
        Dim Tnum As Integer = WelbeRa.K_Shurui(WelbeRa.Kaidaka_No)
        If GapKind5ComboBox.SelectedIndex = 0 Then
            GapThickTextBox5.Text = "" : GapThickTextBox5.Enabled = False
        ElseIf GapKind5ComboBox.SelectedIndex = 1 Then
            GapThickTextBox5.Text = "" : GapThickTextBox5.Enabled = False
        ElseIf GapKind5ComboBox.SelectedIndex = 2 Then
            If WelbeRa.OptSelected_No <> 3 Then
                Select Case WelbeRa.Siji_No
                    Case 0, 6
                        GapThickTextBox5.Text = "" : GapThickTextBox5.Enabled = False
                    Case Else
                        GapThickTextBox5.Enabled = True
                        If WelbeRa.Tempo_K_G_Air_m(Knum, Tnum, 4) = 0 Then
                            GapThickTextBox5.Text = "6"
                        Else
                            GapThickTextBox5.Text = WelbeRa.Tempo_K_G_Air_m(Knum, Tnum, 4)
                        End If
                End Select
            Else
                GapThickTextBox5.Enabled = True
                If WelbeRa.Tempo_K_G_Air_m(Knum, Tnum, 4) = 0 Then
                    GapThickTextBox5.Text = "6"
                Else
                    GapThickTextBox5.Text = WelbeRa.Tempo_K_G_Air_m(Knum, Tnum, 4)
                End If
            End If
            If WelbeRa.Siji_No = 3 Then
                GapThickTextBox5.Text = "12" : GapThickTextBox5.Enabled = False
            End If
        Else
            GapThickTextBox5.Text = "0.2" : GapThickTextBox5.Enabled = False
        End If

        If WelbeRa.OptSelected_No <> 3 Then
            If WelbeRa.Siji_No = 0 And WelbeRa.Cal_No = 2 Then
                active_air_thick()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Counts how many gap combos are at index 2. Boxes are enabled only when at least two are. For
    ''' example, combos 1 and 4 at index 2 give x = 2, so boxes 1 and 4 are enabled; if only combo 2
    ''' is at index 2, x = 1 and all five are disabled.
    ''' </summary>
    Private Sub active_air_thick()
        Dim x As Integer
        x = 0
        If GapKind1ComboBox.SelectedIndex = 2 Then
            x = x + 1
        End If
        If GapKind2ComboBox.SelectedIndex = 2 Then
            x = x + 1
        End If
        If GapKind3ComboBox.SelectedIndex = 2 Then
            x = x + 1
        End If
        If GapKind4ComboBox.SelectedIndex = 2 Then
            x = x + 1
        End If
        If GapKind5ComboBox.SelectedIndex = 2 Then
            x = x + 1
        End If
        ' This branch only ever enables boxes. Boxes whose combo is not at index 2 keep their
        ' current Enabled value, which the handlers above set to False for those indexes.
        If x > 1 Then
            If GapKind1ComboBox.SelectedIndex = 2 Then
                GapThickTextBox1.Enabled = True
            End If
            If GapKind2ComboBox.SelectedIndex = 2 Then
                GapThickTextBox2.Enabled = True
            End If
            If GapKind3ComboBox.SelectedIndex = 2 Then
                GapThickTextBox3.Enabled = True
            End If
            If GapKind4ComboBox.SelectedIndex = 2 Then
                GapThickTextBox4.Enabled = True
            End If
            If GapKind5ComboBox.SelectedIndex = 2 Then
                GapThickTextBox5.Enabled = True
            End If
        Else
            ' Disables even the single box at index 2, overriding what its handler set.
            GapThickTextBox1.Enabled = False
            GapThickTextBox2.Enabled = False
            GapThickTextBox3.Enabled = False
            GapThickTextBox4.Enabled = False
            GapThickTextBox5.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the form for the current Knum/Tnum: the glass_chk mark is cleared, CalcCheckBox is
    ''' checked and the setup routines run in the order shown.
    ''' </summary>
    Private Sub SetGlassClearButton_Click(sender As Object, e As EventArgs) Handles SetGlassClearButton.Click
        Dim Knum As Integer = WelbeRa.Kaidaka_No
        Dim Tnum As Integer = WelbeRa.K_Shurui(WelbeRa.Kaidaka_No)
        WelbeRa.glass_chk(Knum, Tnum) = 0
        ' def_btn_Flag stays 1 for the whole run of calls below and goes back to 0 only at the
        ' end, so every call in between sees 1.
        def_btn_Flag = 1
        CalcCheckBox.CheckState = CheckState.Checked
        disp_upper()
        glass_kind_set()
        set_vacuum_layer()
        gap_set1() : gap_set2() : gap_set3() : gap_set4() : gap_set5()
        DPG_num_sup_set()
        EPG_sup_type_set()
        stiff_type_set()
        ' The extra parentheses pass copies of Knum and Tnum. Even if set_default takes them
        ' ByRef, it cannot change the values handed to set_initial_data.
        set_default((Knum), (Tnum))
        set_initial_data((Knum), (Tnum))
        def_btn_Flag = 0
    End Sub

    ''' <summary>
    ''' Round-trips the support type through WelbeRa.K_G_Siji. The combo index is stored before the
    ''' modal EPG_type dialog opens, and whatever value is left there afterwards is selected again.
    ''' A value outside the combo's item range would make the SelectedIndex assignment throw.
    ''' </summary>
    Private Sub EPGButton_Click(sender As Object, e As EventArgs) Handles EPGButton.Click
        Dim Knum As Integer = WelbeRa.Kaidaka_No
        Dim Tnum As Integer = WelbeRa.K_Shurui(WelbeRa.Kaidaka_No)
        WelbeRa.K_G_Siji(Knum, Tnum) = SupTypeComboBox.SelectedIndex
        Dim Dlg As New EPG_type
        Dlg.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' explicitly.
        Dlg.Dispose()
        SupTypeComboBox.SelectedIndex = WelbeRa.K_G_Siji(Knum, Tnum)
    End Sub

    ''' <summary>
    ''' Opens PFG_sup_L modally; this handler reads nothing back from it.
    ''' </summary>
    Private Sub SupLButton_Click(sender As Object, e As EventArgs) Handles SupLButton.Click
        Dim Dlg As New PFG_sup_L
        Dlg.ShowDialog()
        Dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Filters typed characters for the four size boxes.
    ''' </summary>
    Private Sub SizeTextBoxes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GlassHTextBox.KeyPress, GlassWTextBox.KeyPress, RibThickTextBox.KeyPress, SupLenTextBox.KeyPress '入力文字を制限する（数値入力のみ）

        ' A digit character passes IsNumeric, and Backspace is allowed so entries can still be
        ' corrected. A "." is not accepted here, unlike in the gap boxes.
        If IsNumeric(e.KeyChar) _
        Or e.KeyChar = ControlChars.Back Then

        Else

            ' Setting Handled stops the rejected character from reaching the text box.
            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' The gap boxes need decimal values such as "0.2", so "." is allowed in addition to digits and
    ''' Backspace.
    ''' </summary>
    Private Sub GapThickTextBoxes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GapThickTextBox1.KeyPress, GapThickTextBox2.KeyPress, GapThickTextBox3.KeyPress, GapThickTextBox4.KeyPress, GapThickTextBox5.KeyPress

        If IsNumeric(e.KeyChar) _
        Or e.KeyChar = "." _
        Or e.KeyChar = ControlChars.Back Then

        Else

            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Lets Enter move through the fields like Tab. The form sees keys typed into child controls
    ''' only when its KeyPreview property is set.
    ''' </summary>
    Private Sub set_glass_spec_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress

        ' Handled suppresses the Enter character itself, so it is neither inserted nor beeped.
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            ' Sends a Tab keystroke, so focus moves to the next control in tab order.
            SendKeys.Send(vbTab)
        End If

    End Sub

End Class
