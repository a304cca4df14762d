''' <summary>
''' Edits the shared roof settings held in WelbeRa through a dialog: roof kind, slope, the d/h/f
''' dimensions used by kind 5, the Y_L value and a two-way Y_const choice. Load copies the current
''' values into the controls and saves the roof kind, slope and d/h/f in fields. While the user
''' edits, the combo box and the d/h/f text boxes write straight into WelbeRa. OK checks the text,
''' commits the remaining values, derives Cal_Yane_No and Yane_a_Flag1, and runs the snow-load
''' routines in tkei_cal and set_snow_condition. Cancel writes the saved fields back, and both
''' buttons close the form.
''' </summary>
Public Class set_roof_condition
    ''' <summary>
    ''' Yane_nod, Y_Keid, Rdd, Rhd and Rfd hold the values found at load, and CancelButton_Click
    ''' writes them back. Y_constd is only read in load to pick the radio button.
    ''' </summary>
    Dim Yane_nod As Short
    Dim Cmd_Ok_Flag As Short
    Dim Y_constd As Single
    ''' <summary>
    ''' Gates the d/h/f TextChanged handlers, which are skipped only while it is False.
    ''' </summary>
    Dim ArchRoofFlag As Boolean
    Dim Y_Keid As Double
    Dim Rdd As Double
    Dim Rhd As Double
    Dim Rfd As Double

    Private Sub set_roof_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        ' Lets set_roof_condition_KeyPress see Enter pressed inside the text boxes.
        Me.KeyPreview = True
        RoofKindComboBox.Items.Clear()
        ' The combo box is filled in index order, so SelectedIndex equals the roof kind number
        ' used everywhere else in this class.
        For i = 0 To WelbeRa.Yane_Cnt_Max - 1
            RoofKindComboBox.Items.Add(WelbeRa.Yane_Name(i))
        Next
        Yane_nod = WelbeRa.Yane_No
        Y_constd = WelbeRa.Y_const
        Y_Keid = WelbeRa.Y_Kei
        Rdd = WelbeRa.Rd
        Rhd = WelbeRa.Rh
        Rfd = WelbeRa.Rf
        ' The list was just cleared, so this assignment fires
        ' RoofKindComboBox_SelectedIndexChanged, which enables the matching inputs, note and
        ' picture.
        RoofKindComboBox.SelectedIndex = WelbeRa.Yane_No
        thetaTextBox.Text = Format$(WelbeRa.Y_Kei, WelbeRa.Format2)
        Y_LTextBox.Text = Format$(WelbeRa.Y_L, WelbeRa.Format2)
        ArchRoofFlag = True
        If WelbeRa.Yane_No = 5 Then   ' 円弧
            ' The flag stays False while d and h are filled and is True again before f is set. The
            ' recalculation therefore runs once, from fTextBox_TextChanged, and sees all three
            ' values instead of a half-filled set.
            ArchRoofFlag = False
            dTextBox.Text = WelbeRa.Rd
            hTextBox.Text = WelbeRa.Rh
            ArchRoofFlag = True
            fTextBox.Text = WelbeRa.Rf
        End If
        ' A stored 0 selects the second button, which leaves Y_LTextBox enabled; any other value
        ' selects the first.
        If Y_constd = 0 Then
            Y_constRadioButton1.Checked = False
            Y_constRadioButton2.Checked = True
        Else
            Y_constRadioButton1.Checked = True
            Y_constRadioButton2.Checked = False
        End If
    End Sub

    Private Sub Y_constRadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Y_constRadioButton1.CheckedChanged
        ' a) SRC造またはRC造
        Y_LTextBox.Enabled = False
        Y_LLabel.ForeColor = System.Drawing.Color.Gray
    End Sub

    Private Sub Y_constRadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Y_constRadioButton2.CheckedChanged
        ' b) その他
        Y_LTextBox.Enabled = True
        Y_LLabel.ForeColor = System.Drawing.Color.Black
    End Sub

    Private Sub RoofKindComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RoofKindComboBox.SelectedIndexChanged
        ' The selection is written to WelbeRa.Yane_No at once, before OK is pressed; Cancel puts
        ' back the values saved at load.
        WelbeRa.Yane_No = RoofKindComboBox.SelectedIndex
        ' Kinds 0, 2, 3, 4, 6 and 7 take a typed slope, kind 1 takes no input, and kind 5 takes d,
        ' h and f with the slope derived from them.
        Select Case WelbeRa.Yane_No
            Case 0, 2, 3, 4, 6, 7
                thetaLabel.ForeColor = Color.Black
                dLabel.ForeColor = Color.Gray
                hLabel.ForeColor = Color.Gray
                fLabel.ForeColor = Color.Gray
                thetaTextBox.Enabled = True
                dTextBox.Enabled = False
                hTextBox.Enabled = False
                fTextBox.Enabled = False
                OKButton.Enabled = True
                '
            Case 1
                thetaLabel.ForeColor = Color.Gray
                dLabel.ForeColor = Color.Gray
                hLabel.ForeColor = Color.Gray
                fLabel.ForeColor = Color.Gray
                thetaTextBox.Enabled = False
                dTextBox.Enabled = False
                hTextBox.Enabled = False
                fTextBox.Enabled = False
                OKButton.Enabled = True
            Case 5  '円弧
                thetaLabel.ForeColor = Color.Gray
                dLabel.ForeColor = Color.Black
                hLabel.ForeColor = Color.Black
                fLabel.ForeColor = Color.Black
                thetaTextBox.Enabled = False
                dTextBox.Enabled = True
                hTextBox.Enabled = True
                fTextBox.Enabled = True
                ' For kind 5, OK starts enabled only if a positive d is already stored; the d/h/f
                ' handlers update it afterwards.
                If WelbeRa.Rd > 0 Then
                    OKButton.Enabled = True
                Else
                    OKButton.Enabled = False
                End If
        End Select
        Select Case WelbeRa.Yane_No
            Case 0
                NoteLabel.Text = WelbeRa.Notes_roof(0)
            Case 6, 7
                ' Above 10 degrees no note is shown.
                If WelbeRa.Y_Kei <= 10 Then
                    NoteLabel.Text = WelbeRa.Notes_roof(1)
                Else
                    NoteLabel.Text = ""
                End If
            Case Else
                NoteLabel.Text = ""
        End Select
        ' Kind 1 forces a slope of 0 into the disabled box, so OK reads 0 and passes the 0 to 90
        ' check.
        If WelbeRa.Yane_No = 1 Then
            thetaTextBox.Text = "0"
        End If
        RoofImagePictureBox.SizeMode = PictureBoxSizeMode.Zoom
        ' Images are taken from the picture boxes on roof_image. An index outside 0 to 7 leaves
        ' the previous image in place.
        Select Case WelbeRa.Yane_No
            Case 0
                RoofImagePictureBox.Image = roof_image.Roof0PictureBox.Image
            Case 1
                RoofImagePictureBox.Image = roof_image.Roof1PictureBox.Image
            Case 2
                RoofImagePictureBox.Image = roof_image.Roof2PictureBox.Image
            Case 3
                RoofImagePictureBox.Image = roof_image.Roof3PictureBox.Image
            Case 4
                RoofImagePictureBox.Image = roof_image.Roof4PictureBox.Image
            Case 5
                RoofImagePictureBox.Image = roof_image.Roof5PictureBox.Image
            Case 6
                RoofImagePictureBox.Image = roof_image.Roof6PictureBox.Image
            Case 7
                RoofImagePictureBox.Image = roof_image.Roof7PictureBox.Image
        End Select
    End Sub

    ''' <summary>
    ''' Resets the shared roof values to the starting state. Yane_Flag returns to 0, and only OK
    ''' sets it to 1.
    ''' </summary>
    Public Sub roof_default()
        WelbeRa.Yane_No = 0
        WelbeRa.Y_Kei = 0
        WelbeRa.Rd = 0
        WelbeRa.Rh = 0
        WelbeRa.Rf = 0
        WelbeRa.Y_const = 0
        WelbeRa.Y_L = 5
        WelbeRa.Yane_Flag = 0
    End Sub
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Cmd_Ok_Flag = 1
        ' Val reads the leading number and gives 0 for empty text, so a blank box fails the
        ' positive checks below.
        WelbeRa.Din(0) = Val(thetaTextBox.Text)
        WelbeRa.Din(1) = Val(dTextBox.Text)
        WelbeRa.Din(2) = Val(hTextBox.Text)
        WelbeRa.Din(3) = Val(fTextBox.Text)
        WelbeRa.Din(4) = Val(Y_LTextBox.Text)
        ' Rounds the slope through Format1 before the range check, so the stored Y_Kei is the
        ' rounded value.
        WelbeRa.Din(0) = Format$(WelbeRa.Din(0), WelbeRa.Format1)
        ' A failed check moves focus to the bad box and returns without closing, and nothing in
        ' WelbeRa except Din has changed yet.
        If WelbeRa.Din(0) < 0 Or WelbeRa.Din(0) > 90 Then
            thetaTextBox.Focus()
            Exit Sub
        End If
        If WelbeRa.Din(4) <= 0 Then
            Y_LTextBox.Focus()
            Exit Sub
        End If
        ' d, h and f are required only for kind 5, so other kinds pass with those boxes disabled
        ' or empty.
        If WelbeRa.Yane_No = 5 Then   ' 円弧
            If WelbeRa.Din(1) <= 0 Then
                dTextBox.Focus()
                Cmd_Ok_Flag = 0
                Exit Sub
            End If
            If WelbeRa.Din(2) <= 0 Then
                hTextBox.Focus()
                Cmd_Ok_Flag = 0
                Exit Sub
            End If
            If WelbeRa.Din(3) <= 0 Then
                fTextBox.Focus()
                Cmd_Ok_Flag = 0
                Exit Sub
            End If
        End If
        WelbeRa.Y_Kei = WelbeRa.Din(0)
        WelbeRa.Y_L = WelbeRa.Din(4)
        If Y_constRadioButton1.Checked Then
            WelbeRa.Y_const = 1
        Else
            WelbeRa.Y_const = 0
        End If
        If WelbeRa.Yane_No = 5 Then   ' 円弧
            WelbeRa.Rd = WelbeRa.Din(1)
            WelbeRa.Rh = WelbeRa.Din(2)
            WelbeRa.Rf = WelbeRa.Din(3)
            ' For kind 5 the slope comes from Arch_Angle of f and d, replacing the typed slope.
            WelbeRa.Y_Kei = tkei_cal.Arch_Angle(WelbeRa.Rf, WelbeRa.Rd)
        End If
        thetaTextBox.Text = Format$(CStr(WelbeRa.Y_Kei), WelbeRa.Format2)
        Y_LTextBox.Text = WelbeRa.Y_L
        WelbeRa.Yane_Flag = 1
        WelbeRa.Cal_Yane_No = WelbeRa.Yane_No              '屋根の形 入力時の設定値 
        ' A kind 0 roof at 10 degrees or less is calculated as kind 1. For example, kind 0 at 8
        ' degrees gives Cal_Yane_No = 1, while 12 degrees keeps 0.
        If WelbeRa.Yane_No = 0 And WelbeRa.Y_Kei <= 10 Then
            WelbeRa.Cal_Yane_No = 1
        End If

        If WelbeRa.Y_const = 0 Then
            ' The flag is set only for the second Y_const choice. For example, slope 12 with Y_L
            ' 10 gives 1, slope 20 gives 0, and Y_L 9 gives 0.
            If WelbeRa.Y_Kei <= 15 And WelbeRa.Y_L >= 10 Then
                WelbeRa.Yane_a_Flag1 = 1                  '  14条 必要な雪下ろし荷重の検討 フラグ
            Else
                WelbeRa.Yane_a_Flag1 = 0
            End If
        Else
            WelbeRa.Yane_a_Flag1 = 0
        End If

        ' T_Get_Snow_P runs again after the two set_snow_condition calls, so the final result
        ' reflects whatever those calls update.
        Call tkei_cal.T_Get_Snow_P()

        Call set_snow_condition.Yane_a_flag2()             '  14条 　 配置する積雪時荷重 フラグ
        Call set_snow_condition.Get_s_alfa()
        Call tkei_cal.T_Get_Snow_P()
        Me.Close()
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        ' Y_const and Y_L are written to WelbeRa only on OK, so only the values changed live by
        ' the combo box and the d/h/f handlers are restored. Din keeps its edited contents.
        WelbeRa.Yane_No = Yane_nod
        WelbeRa.Y_Kei = Y_Keid
        WelbeRa.Rd = Rdd
        WelbeRa.Rh = Rhd
        WelbeRa.Rf = Rfd
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each of the three handlers reads all of d, h and f, writes them to WelbeRa and recomputes
    ''' the slope on every edit. OK stays off until d and the derived slope are both positive.
    ''' </summary>
    Private Sub dTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dTextBox.TextChanged
        ' Runs with the flag True, so every keystroke in an enabled d/h/f box rewrites Rd, Rh, Rf
        ' and Y_Kei in WelbeRa.
        If ArchRoofFlag Then
            WelbeRa.Din(1) = Val(dTextBox.Text)
            WelbeRa.Din(2) = Val(hTextBox.Text)
            WelbeRa.Din(3) = Val(fTextBox.Text)
            WelbeRa.Rd = WelbeRa.Din(1)
            WelbeRa.Rh = WelbeRa.Din(2)
            WelbeRa.Rf = WelbeRa.Din(3)
            WelbeRa.Y_Kei = tkei_cal.Arch_Angle(WelbeRa.Rf, WelbeRa.Rd)
            thetaTextBox.Text = Format$(WelbeRa.Y_Kei, WelbeRa.Format2)
            ' Clearing d gives Rd = 0 through Val and disables OK until a positive value is typed.
            If WelbeRa.Rd > 0 And WelbeRa.Y_Kei > 0 Then
                OKButton.Enabled = True
            Else
                OKButton.Enabled = False
            End If
        End If
    End Sub
    Private Sub hTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hTextBox.TextChanged
        If ArchRoofFlag Then
            WelbeRa.Din(1) = Val(dTextBox.Text)
            WelbeRa.Din(2) = Val(hTextBox.Text)
            WelbeRa.Din(3) = Val(fTextBox.Text)
            WelbeRa.Rd = WelbeRa.Din(1)
            WelbeRa.Rh = WelbeRa.Din(2)
            WelbeRa.Rf = WelbeRa.Din(3)
            WelbeRa.Y_Kei = tkei_cal.Arch_Angle(WelbeRa.Rf, WelbeRa.Rd)
            thetaTextBox.Text = Format$(WelbeRa.Y_Kei, WelbeRa.Format2)
            If WelbeRa.Rd > 0 And WelbeRa.Y_Kei > 0 Then
                OKButton.Enabled = True
            Else
                OKButton.Enabled = False
            End If
        End If
    End Sub
    Private Sub fTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fTextBox.TextChanged
        If ArchRoofFlag Then
            WelbeRa.Din(1) = Val(dTextBox.Text)
            WelbeRa.Din(2) = Val(hTextBox.Text)
            WelbeRa.Din(3) = Val(fTextBox.Text)
            WelbeRa.Rd = WelbeRa.Din(1)
            WelbeRa.Rh = WelbeRa.Din(2)
            WelbeRa.Rf = WelbeRa.Din(3)
            WelbeRa.Y_Kei = tkei_cal.Arch_Angle(WelbeRa.Rf, WelbeRa.Rd)
            thetaTextBox.Text = Format$(WelbeRa.Y_Kei, WelbeRa.Format2)
            If WelbeRa.Rd > 0 And WelbeRa.Y_Kei > 0 Then
                OKButton.Enabled = True
            Else
                OKButton.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only digits, the period and Backspace can be typed, so a minus sign is refused. Several
    ''' periods can still be typed; Val then reads "1.2.3" as 1.2.
    ''' </summary>
    Private Sub RoofTextBoxes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles thetaTextBox.KeyPress, Y_LTextBox.KeyPress, dTextBox.KeyPress, hTextBox.KeyPress, fTextBox.KeyPress
        '半角数字、バックスペース、ピリオド以外の時は、イベントをキャンセルする
        If IsNumeric(e.KeyChar) Or e.KeyChar = "." Or e.KeyChar = ControlChars.Back Then
        Else
            '"0"～"9"と バックスペース、ピリオド以外の時は、イベントをキャンセルする
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' KeyPreview passes keys from the focused text box here first. Enter is consumed and replaced
    ''' by Tab, so it moves to the next control instead of acting on the form.
    ''' </summary>
    Private Sub set_roof_condition_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        '"Enter"キーで、"Tab"キーをシミュレーション
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            SendKeys.Send(vbTab)
        End If
    End Sub

End Class
