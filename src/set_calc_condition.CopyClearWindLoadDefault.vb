' Resets and guards the inputs of the calculation-condition form, working on shared state held in
' WelbeRa. clear_copy_set_data sets every copy_ buffer back to its empty value. default_condition
' resets the selectors to zero, can empty the five wind-load direction boxes, and restores all 25
' glass-spec cells. Each direction text box controls its own row of five GlassSpec buttons: its
' TextChanged handler enables the row only when the text is neither empty nor "0". A shared
' KeyPress filter lets only digits and Backspace into those boxes, and Enter anywhere on the form
' is turned into Tab.
Partial Public Class set_calc_condition
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Numeric fields go to 0, strings to "", and the index fields K_G_No, K_G_Thick_No,
    ''' copy_G_KindComb_Indx and Planar_Num go to -1 instead of 0. The z and j loops run the body 25
    ''' times, but nothing inside is indexed by z or j, so the end state is the same as after one
    ''' pass.
    ''' </summary>
    Private Sub clear_copy_set_data()
        Dim i As Integer
        Dim j As Integer
        Dim z As Integer

        For z = 0 To 4
            For j = 0 To 4

                WelbeRa.copy_Calc_Flag = 0
                For i = 0 To 2
                    WelbeRa.copy_K_G_Size(i) = 0
                Next
                WelbeRa.copy_K_G_Siji = 0
                WelbeRa.copy_K_G_Siji_DPG = 0
                WelbeRa.copy_K_G_Siji_EPG = 0
                WelbeRa.copy_K_G_Siji_Rib = 0
                WelbeRa.copy_K_G_Rib_T = 0
                WelbeRa.copy_disp_STFN_Type = ""
                For i = 0 To 5
                    WelbeRa.copy_K_G_No(i) = -1
                    WelbeRa.copy_K_G_Thick_No(i) = -1
                Next
                For i = 0 To 4
                    WelbeRa.copy_G_G_gap(i) = 0
                    WelbeRa.copy_Tempo_K_G_Air_m(i) = 0
                Next
                For i = 0 To 5
                    WelbeRa.copy_disp_G_name(i) = ""
                    For g = 0 To 1
                        WelbeRa.copy_disp_G_name2(i, g) = ""
                    Next
                    WelbeRa.copy_disp_G_NomThick(i) = 0
                    copy_G_KindComb_Indx(i) = -1
                Next

                ' Cal_No decides which size or thickness buffers are cleared: 0 clears K_G_Size_d,
                ' 1 clears the selected nominal and calculated thicknesses, and 2 clears both. Any
                ' other value leaves all three untouched.
                If WelbeRa.Cal_No = 0 Then
                    For i = 0 To 2
                        WelbeRa.copy_K_G_Size_d(i) = 0
                    Next
                ElseIf WelbeRa.Cal_No = 1 Then
                    WelbeRa.copy_G_SelNomThick = 0
                    WelbeRa.copy_G_SelCalThick = 0
                ElseIf WelbeRa.Cal_No = 2 Then
                    WelbeRa.copy_G_SelNomThick = 0
                    WelbeRa.copy_G_SelCalThick = 0
                    For i = 0 To 2
                        WelbeRa.copy_K_G_Size_d(i) = 0
                    Next
                End If

                ' Siji_No 3 is the only case that resets copy_Planar_Num, setting it to -1. The
                ' K_G_Cal_T writes here, and the K_G_Rib_T write for Siji_No 5, repeat fields that
                ' this method also zeroes unconditionally.
                If WelbeRa.Siji_No = 3 Then
                    WelbeRa.copy_Planar_Num = -1
                    WelbeRa.copy_K_G_Cal_T(0) = 0
                    WelbeRa.copy_K_G_Cal_T(1) = 0
                End If

                ' The EPG type text is emptied only when Siji_No is 4; for any other value it
                ' keeps its previous contents.
                If WelbeRa.Siji_No = 4 Then
                    WelbeRa.copy_disp_EPG_type = ""
                End If

                If WelbeRa.Siji_No = 5 Then
                    WelbeRa.copy_K_G_Rib_T = 0
                End If

                WelbeRa.copy_Num_glass = 0
                WelbeRa.copy_K_G_kousei = 0
                WelbeRa.copy_K_G_kousei_m = 0
                WelbeRa.copy_SpaciaFlag = 0
                WelbeRa.copy_Spacia_ami_Flag = 0
                WelbeRa.copy_K_G_Cal_T(0) = 0
                WelbeRa.copy_K_G_Cal_T(1) = 0
                WelbeRa.copy_K_G_Air = 0
                WelbeRa.copy_K_G_Air_m(0) = 0
                WelbeRa.copy_K_G_Air_m(1) = 0
                WelbeRa.copy_K_G_Air_m(2) = 0
                WelbeRa.copy_TIG_Flag = 0
                For i = 0 To 4
                    WelbeRa.copy_disp_G_G_gap(i) = ""
                Next
                For i = 0 To 5
                    WelbeRa.copy_K_G_Thick(i) = 0
                Next
                WelbeRa.copy_glass_chk = 0

            Next
        Next

    End Sub


    ''' <summary>
    ''' Only the exact strings "0" and "" disable buttons 11 to 15. Text such as "00" or "05" counts
    ''' as a set value and enables them. The next four handlers apply the same rule, each to its own
    ''' row of buttons.
    ''' </summary>
    Private Sub WindLDir1TextBox_TextChanged(sender As Object, e As EventArgs) Handles WindLDir1TextBox.TextChanged
        If WindLDir1TextBox.Text = "0" Or WindLDir1TextBox.Text = "" Then
            GlassSpec11Button.Enabled = False
            GlassSpec12Button.Enabled = False
            GlassSpec13Button.Enabled = False
            GlassSpec14Button.Enabled = False
            GlassSpec15Button.Enabled = False

        Else
            GlassSpec11Button.Enabled = True
            GlassSpec12Button.Enabled = True
            GlassSpec13Button.Enabled = True
            GlassSpec14Button.Enabled = True
            GlassSpec15Button.Enabled = True
        End If
    End Sub
    Private Sub WindLDir2TextBox_TextChanged(sender As Object, e As EventArgs) Handles WindLDir2TextBox.TextChanged
        If WindLDir2TextBox.Text = "0" Or WindLDir2TextBox.Text = "" Then
            GlassSpec21Button.Enabled = False
            GlassSpec22Button.Enabled = False
            GlassSpec23Button.Enabled = False
            GlassSpec24Button.Enabled = False
            GlassSpec25Button.Enabled = False
        Else
            GlassSpec21Button.Enabled = True
            GlassSpec22Button.Enabled = True
            GlassSpec23Button.Enabled = True
            GlassSpec24Button.Enabled = True
            GlassSpec25Button.Enabled = True
        End If

    End Sub
    Private Sub WindLDir3TextBox_TextChanged(sender As Object, e As EventArgs) Handles WindLDir3TextBox.TextChanged
        If WindLDir3TextBox.Text = "0" Or WindLDir3TextBox.Text = "" Then
            GlassSpec31Button.Enabled = False
            GlassSpec32Button.Enabled = False
            GlassSpec33Button.Enabled = False
            GlassSpec34Button.Enabled = False
            GlassSpec35Button.Enabled = False
        Else
            GlassSpec31Button.Enabled = True
            GlassSpec32Button.Enabled = True
            GlassSpec33Button.Enabled = True
            GlassSpec34Button.Enabled = True
            GlassSpec35Button.Enabled = True
        End If

    End Sub
    Private Sub WindLDir4TextBox_TextChanged(sender As Object, e As EventArgs) Handles WindLDir4TextBox.TextChanged
        If WindLDir4TextBox.Text = "0" Or WindLDir4TextBox.Text = "" Then
            GlassSpec41Button.Enabled = False
            GlassSpec42Button.Enabled = False
            GlassSpec43Button.Enabled = False
            GlassSpec44Button.Enabled = False
            GlassSpec45Button.Enabled = False
        Else
            GlassSpec41Button.Enabled = True
            GlassSpec42Button.Enabled = True
            GlassSpec43Button.Enabled = True
            GlassSpec44Button.Enabled = True
            GlassSpec45Button.Enabled = True
        End If

    End Sub
    Private Sub WindLDir5TextBox_TextChanged(sender As Object, e As EventArgs) Handles WindLDir5TextBox.TextChanged
        If WindLDir5TextBox.Text = "0" Or WindLDir5TextBox.Text = "" Then
            GlassSpec51Button.Enabled = False
            GlassSpec52Button.Enabled = False
            GlassSpec53Button.Enabled = False
            GlassSpec54Button.Enabled = False
            GlassSpec55Button.Enabled = False
        Else
            GlassSpec51Button.Enabled = True
            GlassSpec52Button.Enabled = True
            GlassSpec53Button.Enabled = True
            GlassSpec54Button.Enabled = True
            GlassSpec55Button.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The Default button and the Default menu item (below) both run the same reset.
    ''' </summary>
    Private Sub DefaultButton_Click(sender As Object, e As EventArgs) Handles DefaultButton.Click
        default_condition()
    End Sub
    Private Sub DefaultToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DefaultToolStripMenuItem.Click
        default_condition()
    End Sub

    ''' <summary>
    ''' Siji_No and Cal_No go back to 0 on every call. The direction boxes and design loads are
    ''' cleared only when Wind_load_set_Flag is True; otherwise they keep their values.
    ''' </summary>
    Private Sub default_condition()
        Dim i As Integer
        Dim j As Integer
        WelbeRa.Siji_No = 0
        WelbeRa.Cal_No = 0
        If WelbeRa.Wind_load_set_Flag = True Then

            ' Emptying each box fires its TextChanged handler, which sees "" and disables that
            ' row's five GlassSpec buttons.
            WindLDir1TextBox.Text = ""
            WindLDir2TextBox.Text = ""
            WindLDir3TextBox.Text = ""
            WindLDir4TextBox.Text = ""
            WindLDir5TextBox.Text = ""

            set_calc_condi_default()
        End If

        ' i and j cover every one of the 25 cells (5 rows by 5 specs). For each cell,
        ' set_glass_spec.set_default restores its spec and button_color is then called for the
        ' same cell.
        For i = 0 To 4
            For j = 0 To 4

                set_glass_spec.set_default(i, j)
                button_color(i, j)

            Next
        Next

        ' CalcButtonFlg runs only after all cells have been reset, so it works from the default
        ' state. The first option of each radio group is then selected.
        CalcButtonFlg()
        SuppMethod0RadioButton.Checked = True
        CalCont0RadioButton.Checked = True

    End Sub
    ''' <summary>
    ''' For each of the five load kinds k = 0 to 4, only element (k, 0, 0) is set to 0; every other
    ''' element of Sekkei_Fuuatsu keeps its value.
    ''' </summary>
    Sub set_calc_condi_default()

        '눈하중
        WelbeRa.Sekkei_Fuuatsu(0, 0, 0) = 0

        '풍하중
        WelbeRa.Sekkei_Fuuatsu(1, 0, 0) = 0
        '지진
        WelbeRa.Sekkei_Fuuatsu(2, 0, 0) = 0
        '온도하중
        WelbeRa.Sekkei_Fuuatsu(3, 0, 0) = 0
        '기타
        WelbeRa.Sekkei_Fuuatsu(4, 0, 0) = 0


    End Sub

    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Digits and Backspace pass through. Every other key is marked Handled, so it never reaches
    ''' the box; typing "1a2" leaves "12".
    ''' </summary>
    Private Sub WindLDirTextBoxes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles WindLDir1TextBox.KeyPress, WindLDir2TextBox.KeyPress, WindLDir3TextBox.KeyPress, WindLDir4TextBox.KeyPress, WindLDir5TextBox.KeyPress
        If IsNumeric(e.KeyChar) Or e.KeyChar = ControlChars.Back Then

        Else
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Enter is marked Handled and SendKeys sends a Tab in its place, so pressing Enter moves focus
    ''' to the next control in tab order.
    ''' </summary>
    Private Sub set_calc_condition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
            SendKeys.Send(vbTab)
        End If
    End Sub

End Class
