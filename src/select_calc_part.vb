''' <summary>
''' Lets the user pick one of four calculation parts and hands off either to the wind-load dialog or
''' back to the title dialog. The chosen part and the window position are kept in shared WelbeRa
''' fields. On load, Set_Flow_Image draws a four-step flow banner with the first step highlighted.
''' LoadDataFlag links the data-read menu, the radio handlers and the OK button. It is 1 only after
''' a successful read, so OK keeps the loaded values; changing the part, or pressing OK while the
''' flag is 0, resets all shared inputs through default_condition. Navigation hides this form and
''' then shows the next dialog modally, so each handler resumes only after that dialog closes.
''' </summary>
Public Class select_calc_part

    Private Sub select_calc_part_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        ' KeyPreview lets the form's KeyPress handler see Enter before the focused control does.
        Me.KeyPreview = True

        ' Cleared before the radio buttons are set, so their CheckedChanged handlers do not call
        ' default_condition while the form is opening.
        WelbeRa.LoadDataFlag = 0
        Me.DesktopLocation = New Point(WelbeRa.LX, WelbeRa.LY)

        Call Set_Flow_Image()

        ' Values outside 0 to 3 match no case and leave every radio button unchecked.
        Select Case (WelbeRa.OptSelected_No)
            Case 0
                CalcPart1RadioButton.Checked = True
            Case 1
                CalcPart2RadioButton.Checked = True
            Case 2
                CalcPart3RadioButton.Checked = True
            Case 3
                CalcPart4RadioButton.Checked = True
        End Select
    End Sub

    Private Sub Set_Flow_Image()

        ' The bitmap takes the PictureBox size as it is before the resize below.
        Dim flowBmp As Bitmap = New Bitmap(FlowPictureBox.Width, FlowPictureBox.Height)
        Dim g As Graphics = Graphics.FromImage(flowBmp)
        Dim sf As New StringFormat()

        ' 文字列をPictureBoxの中央に表示する 
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center

        'PictureBoxの大きさ
        Dim IMG_W As Single = 754
        Dim IMG_H As Single = 36

        ' Font, StringFormat and Graphics are disposed at the end of this method.
        Dim Moji_Size As Single = 12
        Dim Font_kind As String = "MS UI Gothic"
        Dim flowFont As New Font(Font_kind, Moji_Size)

        FlowPictureBox.Size = New Size(CInt(IMG_W), CInt(IMG_H))

        Dim X(7) As Single

        ' Each step boundary lies at a quarter of the width, shifted by plus or minus a quarter of
        ' the height to form the chevron point. With width 754 and height 36, X(2) = 188.5 - 9 =
        ' 179.5 and X(3) = 197.5. CInt rounds halves to even, giving 180 and 198.
        X(0) = (IMG_W / 4 * 0) - (IMG_H / 4)
        X(1) = (IMG_W / 4 * 0) + (IMG_H / 4)
        X(2) = (IMG_W / 4 * 1) - (IMG_H / 4)
        X(3) = (IMG_W / 4 * 1) + (IMG_H / 4)
        X(4) = (IMG_W / 4 * 2) - (IMG_H / 4)
        X(5) = (IMG_W / 4 * 2) + (IMG_H / 4)
        X(6) = (IMG_W / 4 * 3) - (IMG_H / 4)
        X(7) = (IMG_W / 4 * 3) + (IMG_H / 4)

        ' At 35, the bottom edge falls on the last pixel row of the 36-pixel bitmap rather than
        ' just outside it.
        Dim Yh As Single = IMG_H - 1

        ' 矢印を描く 
        g.FillPolygon(Brushes.LightBlue, New Point() {New Point(0, 0), New Point(CInt(X(2)), 0), New Point(CInt(X(3)), CInt(IMG_H / 2)), _
                                                                    New Point(CInt(X(2)), CInt(Yh)), New Point(0, CInt(Yh))})
        ' 矢印の輪郭を描く 
        g.DrawPolygon(Pens.Black, New Point() {New Point(0, 0), New Point(CInt(X(2)), 0), New Point(CInt(X(3)), CInt(IMG_H / 2)), _
                                                          New Point(CInt(X(2)), CInt(Yh)), New Point(0, CInt(Yh))})

        ' 矢印を描く 
        g.FillPolygon(Brushes.LightCyan, New Point() {New Point(CInt(X(2)), 0), New Point(CInt(X(4)), 0), New Point(CInt(X(5)), CInt(IMG_H / 2)), _
                                                                    New Point(CInt(X(4)), CInt(Yh)), New Point(CInt(X(2)), CInt(Yh)), New Point(CInt(X(3)), CInt(IMG_H / 2))})
        ' 矢印の輪郭を描く 
        g.DrawPolygon(Pens.Black, New Point() {New Point(CInt(X(2)), 0), New Point(CInt(X(4)), 0), New Point(CInt(X(5)), CInt(IMG_H / 2)), _
                                                          New Point(CInt(X(4)), CInt(Yh)), New Point(CInt(X(2)), CInt(Yh)), New Point(CInt(X(3)), CInt(IMG_H / 2))})

        ' 矢印を描く 
        g.FillPolygon(Brushes.LightCyan, New Point() {New Point(CInt(X(4)), 0), New Point(CInt(X(6)), 0), New Point(CInt(X(7)), CInt(IMG_H / 2)), _
                                                                    New Point(CInt(X(6)), CInt(Yh)), New Point(CInt(X(4)), CInt(Yh)), New Point(CInt(X(5)), CInt(IMG_H / 2))})
        ' 矢印の輪郭を描く 
        g.DrawPolygon(Pens.Black, New Point() {New Point(CInt(X(4)), 0), New Point(CInt(X(6)), 0), New Point(CInt(X(7)), CInt(IMG_H / 2)), _
                                                          New Point(CInt(X(6)), CInt(Yh)), New Point(CInt(X(4)), CInt(Yh)), New Point(CInt(X(5)), CInt(IMG_H / 2))})


        ' 矢印を描く 
        g.FillPolygon(Brushes.LightCyan, New Point() {New Point(CInt(X(6)), 0), New Point(CInt(IMG_W), 0), New Point(CInt(IMG_W), CInt(Yh)), New Point(CInt(X(6)), CInt(Yh)), New Point(CInt(X(7)), CInt(IMG_H / 2))})
        ' 矢印の輪郭を描く 
        g.DrawPolygon(Pens.Black, New Point() {New Point(CInt(X(6)), 0), New Point(CInt(IMG_W - 1), 0), New Point(CInt(IMG_W - 1), CInt(Yh)), New Point(CInt(X(6)), CInt(Yh)), New Point(CInt(X(7)), CInt(IMG_H / 2))})

        ' Each label is centred between the tips of its own chevron. For example, (9 + 197.5) / 2
        ' = 103.25. Only the first step is drawn in black, to mark it as the current one; the rest
        ' are gray.
        g.DrawString("検討部位", flowFont, Brushes.Black, (X(1) + X(3)) / 2, (0 + Yh) / 2, sf)
        g.DrawString("設計風圧力", flowFont, Brushes.Gray, (X(3) + X(5)) / 2, (0 + Yh) / 2, sf)
        g.DrawString("許容風圧力・許容応力", flowFont, Brushes.Gray, (X(5) + X(7)) / 2, (0 + Yh) / 2, sf)
        g.DrawString("結果", flowFont, Brushes.Gray, (X(7) + IMG_W) / 2, (0 + Yh) / 2, sf)

        ' The drawing objects are disposed. The bitmap stays alive as the PictureBox image.
        flowFont.Dispose()
        sf.Dispose()
        g.Dispose()
        ' The bitmap is not disposed here, because the PictureBox keeps displaying it.
        FlowPictureBox.Image = flowBmp

    End Sub

    Private Sub SelectPartOKButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectPartOKButton.Click

        ' The position is saved so the next dialog can open at the same spot.
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y


        If (CalcPart1RadioButton.Checked = True) Then
            WelbeRa.OptSelected_No = 0
        ElseIf (CalcPart2RadioButton.Checked = True) Then
            WelbeRa.OptSelected_No = 1
        ElseIf (CalcPart3RadioButton.Checked = True) Then
            WelbeRa.OptSelected_No = 2
        ElseIf (CalcPart4RadioButton.Checked = True) Then
            WelbeRa.OptSelected_No = 3
        End If

        ' A flag of 0 means no data was read, or the part was changed after reading, so all inputs
        ' are reset. A flag of 1 keeps the loaded inputs and is cleared, so the next visit resets
        ' them again.
        If WelbeRa.LoadDataFlag = 0 Then
            default_condition()
        ElseIf WelbeRa.LoadDataFlag = 1 Then
            WelbeRa.LoadDataFlag = 0
        End If

        Me.Hide()
        ' ShowDialog blocks, so this form stays hidden until set_wind_load closes. The dialog is
        ' then disposed.
        Dim SetDialog As New set_wind_load
        SetDialog.ShowDialog()
        SetDialog.Dispose()
    End Sub

    Public Sub default_condition()
        Dim i As Integer
        Dim j As Integer

        ' Resets the shared WelbeRa inputs to their starting values.
        WelbeRa.Ken_No = 0
        WelbeRa.Shi_No = 0

        WelbeRa.Wind_load_set_Flag = False
        WelbeRa.V0_set_Flag = True
        WelbeRa.Tmono_No = 0
        WelbeRa.Sodo_No = 2
        WelbeRa.Sai_No = 1
        WelbeRa.Hi = 0
        WelbeRa.Haba = 0
        WelbeRa.Haba2 = 0
        WelbeRa.RepPer_Flag = True
        WelbeRa.Sai_No_d = -1
        WelbeRa.V0 = 0
        WelbeRa.sai_dir = 0

        WelbeRa.Wind_load_set_Flag = False
        WelbeRa.V0_set_Flag = True
        WelbeRa.RepPer_Flag = True
        WelbeRa.WallGlsH_Flag = True

        ' Each input dialog then resets its own defaults.
        Call Set_glass_top_height.set_glass_top_height_default()

        ' set_default is called for every index pair 0 to 4, which is 25 calls in total.
        For i = 0 To 4
            For j = 0 To 4
                Call set_glass_spec.set_default(i, j)
            Next
        Next

        WelbeRa.Siji_No = 0
        WelbeRa.Siji_No_d = 0

        WelbeRa.Cal_No = 0

        Call set_roof_condition.roof_default()
        Call set_snow_condition.set_snow_default()
        Call set_calc_condition.set_calc_condi_default()
    End Sub

    Private Sub SelectPartBackButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectPartBackButton.Click
        Call calc_part_back()
    End Sub

    Private Sub BackToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BackToolStripMenuItem.Click
        Call calc_part_back()
    End Sub

    Private Sub calc_part_back()
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y

        ' Going back always discards the current part choice, so the next load checks the first
        ' radio button.
        WelbeRa.OptSelected_No = 0

        Me.Hide()
        Dim TitleDialog As New Title
        TitleDialog.ShowDialog()
        TitleDialog.Dispose()
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub ReadDataToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReadDataToolStripMenuItem.Click
        Call Save_Load_Data.InputData()

        ' Only a read that reports success updates the radio buttons and sets the loaded flag.
        If WelbeRa.LoadData_NG_Flag = 0 Then  'データ読込OKの時

            ' Kept at 0 while the radio button is changed, so its CheckedChanged handler does not
            ' reset the data just read.
            WelbeRa.LoadDataFlag = 0
            Select Case WelbeRa.OptSelected_No
                Case 0
                    CalcPart1RadioButton.Checked = True
                Case 1
                    CalcPart2RadioButton.Checked = True
                Case 2
                    CalcPart3RadioButton.Checked = True
                Case 3
                    CalcPart4RadioButton.Checked = True
            End Select

            ' Marks the loaded data as current, so OK keeps it instead of calling
            ' default_condition.
            WelbeRa.LoadDataFlag = 1
        End If
        ' Cleared in every case, so a failed read does not affect the next one.
        WelbeRa.LoadData_NG_Flag = 0
    End Sub

    Private Sub CalcPart1RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CalcPart1RadioButton.CheckedChanged

        ' CheckedChanged fires for both the button being unchecked and the one being checked.
        ' Clearing the flag first means default_condition runs once, and only when the part
        ' changes after a successful read.
        If WelbeRa.LoadDataFlag = 1 Then
            WelbeRa.LoadDataFlag = 0
            default_condition()
        End If
    End Sub

    Private Sub CalcPart2RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CalcPart2RadioButton.CheckedChanged

        If WelbeRa.LoadDataFlag = 1 Then
            WelbeRa.LoadDataFlag = 0
            default_condition()
        End If
    End Sub

    Private Sub CalcPart3RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CalcPart3RadioButton.CheckedChanged

        If WelbeRa.LoadDataFlag = 1 Then
            WelbeRa.LoadDataFlag = 0
            default_condition()
        End If
    End Sub

    Private Sub CalcPart4RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CalcPart4RadioButton.CheckedChanged

        If WelbeRa.LoadDataFlag = 1 Then
            WelbeRa.LoadDataFlag = 0
            default_condition()
        End If
    End Sub

    ''' <summary>
    ''' Turns Enter into Tab, so pressing Enter moves focus to the next control instead of
    ''' triggering a default action.
    ''' </summary>
    Private Sub select_calc_part_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles MyBase.KeyPress
        'Enterキーが押されたか調べる
        If e.KeyChar = ChrW(Keys.Enter) Then
            'イベントをキャンセルする
            e.Handled = True
            'Tabキーを送る
            SendKeys.Send(vbTab)
        End If
    End Sub

End Class
