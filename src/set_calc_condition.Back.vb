Partial Public Class set_calc_condition
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes this form's position and its radio-button choices into the shared WelbeRa fields,
    ''' then hides this form and shows the wind-load form modally, so that form can read the saved
    ''' state.
    ''' </summary>
    Private Sub BackToWindLoad()
        '風荷重指定に戻る

        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        ' Only the first checked button is used; if none is checked, Siji_No keeps its earlier
        ' value.
        If Me.SuppMethod0RadioButton.Checked = True Then
            WelbeRa.Siji_No = 0
        ElseIf Me.SuppMethod1RadioButton.Checked = True Then
            WelbeRa.Siji_No = 1
        ElseIf Me.SuppMethod2RadioButton.Checked = True Then
            WelbeRa.Siji_No = 2
        ElseIf Me.SuppMethod3RadioButton.Checked = True Then
            WelbeRa.Siji_No = 3
        ElseIf Me.SuppMethod4RadioButton.Checked = True Then
            WelbeRa.Siji_No = 4
        ElseIf Me.SuppMethod5RadioButton.Checked = True Then
            WelbeRa.Siji_No = 5
        ElseIf Me.SuppMethod6RadioButton.Checked = True Then
            WelbeRa.Siji_No = 6
        ElseIf Me.SuppMethod7RadioButton.Checked = True Then
            WelbeRa.Siji_No = 7
        End If

        If Me.CalCont0RadioButton.Checked = True Then
            WelbeRa.Cal_No = 0
        ElseIf Me.CalCont1RadioButton.Checked = True Then
            WelbeRa.Cal_No = 1
        ElseIf Me.CalCont2RadioButton.Checked = True Then
            WelbeRa.Cal_No = 2
        End If

        ' Wind values are copied only when Wind_load_set_Flag is set.
        If WelbeRa.Wind_load_set_Flag = True Then
            '風向き1
            WelbeRa.Sekkei_Fuuatsu(0, 0, 0) = CInt(Val(Me.WindLDir1TextBox.Text))
            ' max_kaisou ends up as the index of the last non-blank box: with boxes 1, 2 and 4
            ' filled it becomes 3, and if all are blank it stays unchanged.
            If Me.WindLDir1TextBox.Text <> "" Then
                WelbeRa.max_kaisou = 0
            End If

            '風向き2
            WelbeRa.Sekkei_Fuuatsu(1, 0, 0) = CInt(Val(Me.WindLDir2TextBox.Text))
            If Me.WindLDir2TextBox.Text <> "" Then
                WelbeRa.max_kaisou = 1
            End If

            '風向き3
            WelbeRa.Sekkei_Fuuatsu(2, 0, 0) = CInt(Val(Me.WindLDir3TextBox.Text))
            If Me.WindLDir3TextBox.Text <> "" Then
                WelbeRa.max_kaisou = 2
            End If

            '風向き4
            WelbeRa.Sekkei_Fuuatsu(3, 0, 0) = CInt(Val(Me.WindLDir4TextBox.Text))
            If Me.WindLDir4TextBox.Text <> "" Then
                WelbeRa.max_kaisou = 3
            End If

            '風向き5
            WelbeRa.Sekkei_Fuuatsu(4, 0, 0) = CInt(Val(Me.WindLDir5TextBox.Text))
            If Me.WindLDir5TextBox.Text <> "" Then
                WelbeRa.max_kaisou = 4
            End If
        End If

        ' The form is hidden, not closed, and ShowDialog blocks here until the wind-load form
        ' closes, after which it is disposed.
        Me.Hide()

        Dim f As New set_wind_load
        f.ShowDialog()

        '後処理
        f.Dispose()
    End Sub

    ''' <summary>
    ''' The menu item delegates to BackToCalcPart, which does the state saving.
    ''' </summary>
    Private Sub BackCalcPartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackCalcPartToolStripMenuItem.Click
        '計算部位選択に戻る
        BackToCalcPart()
    End Sub

    ''' <summary>
    ''' Saves the same position and radio choices as BackToWindLoad, but no wind values, before
    ''' opening the calculation-part form.
    ''' </summary>
    Private Sub BackToCalcPart()
        '計算部位選択に戻る

        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        If Me.SuppMethod0RadioButton.Checked = True Then
            WelbeRa.Siji_No = 0
        ElseIf Me.SuppMethod1RadioButton.Checked = True Then
            WelbeRa.Siji_No = 1
        ElseIf Me.SuppMethod2RadioButton.Checked = True Then
            WelbeRa.Siji_No = 2
        ElseIf Me.SuppMethod3RadioButton.Checked = True Then
            WelbeRa.Siji_No = 3
        ElseIf Me.SuppMethod4RadioButton.Checked = True Then
            WelbeRa.Siji_No = 4
        ElseIf Me.SuppMethod5RadioButton.Checked = True Then
            WelbeRa.Siji_No = 5
        ElseIf Me.SuppMethod6RadioButton.Checked = True Then
            WelbeRa.Siji_No = 6
        ElseIf Me.SuppMethod7RadioButton.Checked = True Then
            WelbeRa.Siji_No = 7
        End If

        If Me.CalCont0RadioButton.Checked = True Then
            WelbeRa.Cal_No = 0
        ElseIf Me.CalCont1RadioButton.Checked = True Then
            WelbeRa.Cal_No = 1
        ElseIf Me.CalCont2RadioButton.Checked = True Then
            WelbeRa.Cal_No = 2
        End If

        ' Hiding keeps this instance alive while select_calc_part runs modally; it is disposed
        ' once that form returns.
        Me.Hide()

        Dim f As New select_calc_part
        f.ShowDialog()

        '後処理
        f.Dispose()

    End Sub

End Class
