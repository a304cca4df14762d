' Handles input on the stress and displacement form: radio buttons choose which one of three load
' text boxes is editable, the glass and gap combo boxes update related fields, two buttons open
' modal dialogs, and key filters limit what can be typed. The gap handlers read WelbeRa.Siji_No,
' and the EPG button reads and writes WelbeRa.K_G_Siji, so those shared values link this form to
' the dialog it opens. Load1, GlsW, GlsH, PFGLen and the three gap thickness boxes take whole
' numbers only, while RibT, Load2 and Load3 also take a decimal point. Pressing Enter on the form
' moves focus as Tab does.
Partial Public Class Cal_stress_displace
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CheckedChanged also fires when the button is unchecked, so all three load boxes are cleared
    ''' either way, and only Load2TextBox is left enabled.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        Load1TextBox.Text = ""
        Load2TextBox.Text = ""
        Load3TextBox.Text = ""
        Load1TextBox.Enabled = False
        Load2TextBox.Enabled = True
        Load3TextBox.Enabled = False
    End Sub

    ''' <summary>
    ''' Same reset as the RadioButton2 handler, but Load3TextBox is the one left enabled.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        Load1TextBox.Text = ""
        Load2TextBox.Text = ""
        Load3TextBox.Text = ""
        Load1TextBox.Enabled = False
        Load2TextBox.Enabled = False
        Load3TextBox.Enabled = True
    End Sub

    ''' <summary>
    ''' count_glass runs before this layer's setter, and the Glass2 to Glass4 handlers keep the same
    ''' order with their own setter.
    ''' </summary>
    Private Sub Glass1ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Glass1ComboBox.SelectedIndexChanged
        Call count_glass()
        Call SD_nominal_thickness_set1()
    End Sub

    Private Sub Glass2ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Glass2ComboBox.SelectedIndexChanged
        Call count_glass()
        Call SD_nominal_thickness_set2()
    End Sub

    Private Sub Glass3ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Glass3ComboBox.SelectedIndexChanged
        Call count_glass()
        Call SD_nominal_thickness_set3()
    End Sub

    Private Sub Glass4ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Glass4ComboBox.SelectedIndexChanged
        Call count_glass()
        Call SD_nominal_thickness_set4()
    End Sub

    ''' <summary>
    ''' Indices 0 and 1 clear and lock the thickness box. Index 2 locks it at "12" when
    ''' WelbeRa.Siji_No is 3 and otherwise leaves it editable, starting at "6". Index 3 locks it at
    ''' "0.2". Any other index, such as -1, leaves the box unchanged.
    ''' </summary>
    Private Sub Gap1ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gap1ComboBox.SelectedIndexChanged
        Select Case Gap1ComboBox.SelectedIndex
            Case 0
                GapT1TextBox.Enabled = False
                GapT1TextBox.Text = ""
            Case 1
                GapT1TextBox.Enabled = False
                GapT1TextBox.Text = ""
            Case 2
                If WelbeRa.Siji_No = 3 Then
                    GapT1TextBox.Enabled = False
                    GapT1TextBox.Text = "12"
                Else
                    GapT1TextBox.Enabled = True
                    GapT1TextBox.Text = "6"
                End If

            Case 3
                GapT1TextBox.Enabled = False
                GapT1TextBox.Text = "0.2"
        End Select
    End Sub

    ''' <summary>
    ''' Same rules as Gap1ComboBox, applied to GapT2TextBox.
    ''' </summary>
    Private Sub Gap2ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gap2ComboBox.SelectedIndexChanged
        Select Case Gap2ComboBox.SelectedIndex
            Case 0
                GapT2TextBox.Enabled = False
                GapT2TextBox.Text = ""
            Case 1
                GapT2TextBox.Enabled = False
                GapT2TextBox.Text = ""
            Case 2
                If WelbeRa.Siji_No = 3 Then
                    GapT2TextBox.Enabled = False
                    GapT2TextBox.Text = "12"
                Else
                    GapT2TextBox.Enabled = True
                    GapT2TextBox.Text = "6"
                End If

            Case 3
                GapT2TextBox.Enabled = False
                GapT2TextBox.Text = "0.2"
        End Select
    End Sub

    ''' <summary>
    ''' Same rules as Gap1ComboBox, applied to GapT3TextBox.
    ''' </summary>
    Private Sub Gap3ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gap3ComboBox.SelectedIndexChanged
        Select Case Gap3ComboBox.SelectedIndex
            Case 0
                GapT3TextBox.Enabled = False
                GapT3TextBox.Text = ""
            Case 1
                GapT3TextBox.Enabled = False
                GapT3TextBox.Text = ""
            Case 2
                If WelbeRa.Siji_No = 3 Then
                    GapT3TextBox.Enabled = False
                    GapT3TextBox.Text = "12"
                Else
                    GapT3TextBox.Enabled = True
                    GapT3TextBox.Text = "6"
                End If

            Case 3
                GapT3TextBox.Enabled = False
                GapT3TextBox.Text = "0.2"
        End Select
    End Sub

    ''' <summary>
    ''' The current selection is written into WelbeRa.K_G_Siji at the slot chosen by Kaidaka_No and
    ''' its K_Shurui entry, then read back once the dialog closes, so any change made there shows in
    ''' EPGSupComboBox. The value read back must be -1 or a valid index for that combo box.
    ''' </summary>
    Private Sub EPGButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EPGButton.Click
        Dim K_No As Integer = WelbeRa.Kaidaka_No
        Dim K_Shu As Integer = WelbeRa.K_Shurui(WelbeRa.Kaidaka_No)
        WelbeRa.K_G_Siji(K_No, K_Shu) = EPGSupComboBox.SelectedIndex
        ' ShowDialog blocks until the dialog closes, and a modal form is not disposed on close, so
        ' Dispose is called explicitly.
        Dim Dlg As New EPG_type
        Dlg.ShowDialog()
        Dlg.Dispose()
        EPGSupComboBox.SelectedIndex = WelbeRa.K_G_Siji(K_No, K_Shu)
    End Sub

    Private Sub SupLButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupLButton.Click
        Dim Dlg As New PFG_sup_L
        Dlg.ShowDialog()
        Dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Digits, "." and Backspace (Chr(&amp;H8)) pass, and setting Handled swallows every other key.
    ''' For example, typing "2.5" gets through, while typing "2a" drops the "a".
    ''' </summary>
    Private Sub DecimalTextBoxes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RibTTextBox.KeyPress, Load2TextBox.KeyPress, Load3TextBox.KeyPress
        If IsNumeric(e.KeyChar) Or e.KeyChar = "." Or e.KeyChar = Chr(&H8) Then
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same as the decimal filter but without ".", so only whole numbers can be typed, and
    ''' Backspace still works for editing.
    ''' </summary>
    Private Sub WholeNumberTextBoxes_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GlsWTextBox.KeyPress, GlsHTextBox.KeyPress, PFGLenTextBox.KeyPress, Load1TextBox.KeyPress, GapT1TextBox.KeyPress, GapT2TextBox.KeyPress, GapT3TextBox.KeyPress
        If IsNumeric(e.KeyChar) Or e.KeyChar = Chr(&H8) Then
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub Cal_stress_displace_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter (&HD) is swallowed and replaced by a Tab keystroke, which moves focus to the next
        ' control.
        If e.KeyChar = ChrW(&HD) Then
            e.Handled = True
            SendKeys.Send(vbTab)
        End If
    End Sub
End Class
