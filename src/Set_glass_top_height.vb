''' <summary>
''' Collects glass-top heights for up to five bands of floors and stores them in the shared WelbeRa
''' fields, in one of two modes: a floor range per band with its Kaidaka and floor-to-glass-top
''' height, or one height above ground per band. Load copies WelbeRa into the boxes, the radio
''' buttons and checkbox decide which boxes are enabled, and TextChanged handlers keep derived boxes
''' in step: each band's bottom floor follows the previous band's top, and glass-top boxes copy the
''' Kaidaka while the checkbox is ticked. OKButton_Click validates, writes WelbeRa and, in floor
''' mode, calls calc_grnd_GlsTop_h band by band in order, because each band starts at the height
''' where the one below ended. glass_H_Flag is 0 while OK runs and becomes 1 only when every check
''' passes and the form closes; set_glass_top_height_default puts all these fields back to their
''' starting values.
''' </summary>
Public Class Set_glass_top_height

    Dim stringFormat1 As New Drawing.StringFormat()

    Private Sub Set_glass_top_height_Load(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles MyBase.Load

        'ボーダースタイルを固定なしにする
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle

        '【追記】
        'キーイベントをつかむ
        Me.KeyPreview = True

        stringFormat1.Alignment = Drawing.StringAlignment.Center
        stringFormat1.LineAlignment = Drawing.StringAlignment.Center

        ' The picture box gets a blank bitmap of its own size; the Graphics is disposed at once,
        ' so nothing is drawn on it here.
        Dim Image As New Bitmap(gHPictureBox.Width, gHPictureBox.Height)
        Dim g As Graphics = Graphics.FromImage(Image)

        g.Dispose()

        gHPictureBox.Image = Image

        ' Bottom-floor boxes are never typed into: band 1's comes from K_Hanni(0,0) below (1 after
        ' set_glass_top_height_default), and each later one is written as top + 1 by the previous
        ' band's top-box TextChanged handler.
        Flr1bTextBox.Enabled = False
        Flr2bTextBox.Enabled = False
        Flr3bTextBox.Enabled = False
        Flr4bTextBox.Enabled = False
        Flr5bTextBox.Enabled = False


        ' gls_height_Flag True selects floor mode. Setting Checked fires each radio's
        ' CheckedChanged handler when the value actually changes, and those handlers switch which
        ' boxes are enabled.
        If WelbeRa.gls_height_Flag = True Then
            FlrHRadioButton.Checked = True
            DirRadioButton.Checked = False
        Else
            FlrHRadioButton.Checked = False
            DirRadioButton.Checked = True
        End If


        ' The checkbox is set before any height is written, so when the Kaidaka boxes are filled
        ' below, their TextChanged handlers already know whether to copy into the glass-top boxes.
        ' When its value changes, this also runs G_Top_H_CheckBox through the CheckedChanged
        ' handler.
        If WelbeRa.GTopHCheckBoxFlag = True Then
            GTopHCheckBox.Checked = True
        Else
            GTopHCheckBox.Checked = False
        End If

        ' Only values above zero are shown, so a zero in WelbeRa stays an empty box, and an empty
        ' top box is what OKButton_Click treats as an unused band.
        If WelbeRa.gls_height_Flag = True Then


            ' Row k of K_Hanni holds band k + 1: column 0 its bottom floor, column 1 its top
            ' floor, matching the b and t boxes.
            If WelbeRa.K_Hanni(0, 0) > 0 Then
                Flr1bTextBox.Text = WelbeRa.K_Hanni(0, 0)
            End If
            If WelbeRa.K_Hanni(0, 1) > 0 Then
                ' Writing a top box fires its TextChanged handler, which sets the next band's
                ' bottom to top + 1; the explicit write of K_Hanni(1,0) just after then replaces
                ' that with the stored value.
                Flr1tTextBox.Text = WelbeRa.K_Hanni(0, 1)
            End If
            If WelbeRa.K_Hanni(1, 0) > 0 Then
                Flr2bTextBox.Text = WelbeRa.K_Hanni(1, 0)
            End If
            If WelbeRa.K_Hanni(1, 1) > 0 Then
                Flr2tTextBox.Text = WelbeRa.K_Hanni(1, 1)
            End If
            If WelbeRa.K_Hanni(2, 0) > 0 Then
                Flr3bTextBox.Text = WelbeRa.K_Hanni(2, 0)
            End If
            If WelbeRa.K_Hanni(2, 1) > 0 Then
                Flr3tTextBox.Text = WelbeRa.K_Hanni(2, 1)
            End If
            If WelbeRa.K_Hanni(3, 0) > 0 Then
                Flr4bTextBox.Text = WelbeRa.K_Hanni(3, 0)
            End If
            If WelbeRa.K_Hanni(3, 1) > 0 Then
                Flr4tTextBox.Text = WelbeRa.K_Hanni(3, 1)
            End If
            If WelbeRa.K_Hanni(4, 0) > 0 Then
                Flr5bTextBox.Text = WelbeRa.K_Hanni(4, 0)
            End If
            If WelbeRa.K_Hanni(4, 1) > 0 Then
                Flr5tTextBox.Text = WelbeRa.K_Hanni(4, 1)
            End If

            ' Each Kaidaka write fires that box's TextChanged handler, which mirrors the text into
            ' the matching glass-top box when the checkbox is ticked.
            If WelbeRa.Kaidaka(0) > 0 Then
                Kaidaka1TextBox.Text = WelbeRa.Kaidaka(0)
            End If
            If WelbeRa.Kaidaka(1) > 0 Then
                Kaidaka2TextBox.Text = WelbeRa.Kaidaka(1)
            End If
            If WelbeRa.Kaidaka(2) > 0 Then
                Kaidaka3TextBox.Text = WelbeRa.Kaidaka(2)
            End If
            If WelbeRa.Kaidaka(3) > 0 Then
                Kaidaka4TextBox.Text = WelbeRa.Kaidaka(3)
            End If

            If WelbeRa.Kaidaka(4) > 0 Then
                Kaidaka5TextBox.Text = WelbeRa.Kaidaka(4)
            End If

            ' With the checkbox ticked the glass-top boxes were already filled from the Kaidaka
            ' boxes, so stored glass-top heights are loaded only when it is clear.
            If WelbeRa.GTopHCheckBoxFlag = False Then
                If WelbeRa.Flr_GlsTop_h(0) > 0 Then
                    GHfromFlr1TextBox.Text = WelbeRa.Flr_GlsTop_h(0)
                End If
                If WelbeRa.Flr_GlsTop_h(1) > 0 Then
                    GHfromFlr2TextBox.Text = WelbeRa.Flr_GlsTop_h(1)
                End If
                If WelbeRa.Flr_GlsTop_h(2) > 0 Then
                    GHfromFlr3TextBox.Text = WelbeRa.Flr_GlsTop_h(2)
                End If
                If WelbeRa.Flr_GlsTop_h(3) > 0 Then
                    GHfromFlr4TextBox.Text = WelbeRa.Flr_GlsTop_h(3)
                End If
                If WelbeRa.Flr_GlsTop_h(4) > 0 Then
                    GHfromFlr5TextBox.Text = WelbeRa.Flr_GlsTop_h(4)
                End If
            End If

        End If

        ' Direct heights are loaded only in direct mode, and only column 0 of each band's row, the
        ' one column OKButton_Click writes in that mode.
        If DirRadioButton.Checked = True Then
            If WelbeRa.Grnd_GlsTop_h(0, 0) > 0 Then
                FlrDir1TextBox.Text = WelbeRa.Grnd_GlsTop_h(0, 0)
            End If
            If WelbeRa.Grnd_GlsTop_h(1, 0) > 0 Then
                FlrDir2TextBox.Text = WelbeRa.Grnd_GlsTop_h(1, 0)
            End If
            If WelbeRa.Grnd_GlsTop_h(2, 0) > 0 Then
                FlrDir3TextBox.Text = WelbeRa.Grnd_GlsTop_h(2, 0)
            End If
            If WelbeRa.Grnd_GlsTop_h(3, 0) > 0 Then
                FlrDir4TextBox.Text = WelbeRa.Grnd_GlsTop_h(3, 0)
            End If
            If WelbeRa.Grnd_GlsTop_h(4, 0) > 0 Then
                FlrDir5TextBox.Text = WelbeRa.Grnd_GlsTop_h(4, 0)
            End If
        End If

        ' Final sync of the glass-top boxes with the checkbox, needed because CheckedChanged does
        ' not fire when the checkbox value was already what Load set.
        G_Top_H_CheckBox()

    End Sub

    ''' <summary>
    ''' Text + 1 is numeric addition under VB's late conversion: the digits-only text becomes a
    ''' number and 1 is added, so typing 1 then 0 shows "2" and then "11" in the band 2 bottom box.
    ''' Clearing the top box clears the next bottom.
    ''' </summary>
    Private Sub Flr1tTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Flr1tTextBox.TextChanged

        If Flr1tTextBox.Text <> "" Then
            Flr2bTextBox.Text = Flr1tTextBox.Text + 1
        Else
            Flr2bTextBox.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Same rule one band up: band 2's top feeds band 3's bottom.
    ''' </summary>
    Private Sub Flr2tTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Flr2tTextBox.TextChanged

        If Flr2tTextBox.Text <> "" Then
            Flr3bTextBox.Text = Flr2tTextBox.Text + 1
        Else
            Flr3bTextBox.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Band 3's top feeds band 4's bottom as top + 1.
    ''' </summary>
    Private Sub Flr3tTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Flr3tTextBox.TextChanged

        If Flr3tTextBox.Text <> "" Then
            Flr4bTextBox.Text = Flr3tTextBox.Text + 1
        Else
            Flr4bTextBox.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Band 4's top feeds band 5's bottom as top + 1.
    ''' </summary>
    Private Sub Flr4tTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Flr4tTextBox.TextChanged

        If Flr4tTextBox.Text <> "" Then
            Flr5bTextBox.Text = Flr4tTextBox.Text + 1
        Else
            Flr5bTextBox.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Band 5 has no next bottom box to feed, so this handler does nothing.
    ''' </summary>
    Private Sub Flr5tTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Flr5tTextBox.TextChanged

    End Sub

    ''' <summary>
    ''' Works in three passes: presence checks on the raw text, then parsing into WelbeRa with
    ''' per-band computation, then range checks on the stored values. Any failed check focuses the
    ''' box at fault and returns, leaving the form open with glass_H_Flag at 0.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click

        '【追記】
        WelbeRa.glass_H_Flag = 0

        ' Floor mode: bands must be filled from band 1 upward without gaps, e.g. a top for band 3
        ' with band 2's top empty focuses band 2. Each filled band then needs its Kaidaka, and,
        ' when glass tops are typed separately, each filled Kaidaka needs its glass-top height.
        If FlrHRadioButton.Checked Then
            If Flr2tTextBox.Text <> "" Then
                If Flr1tTextBox.Text = "" Then
                    Flr1tTextBox.Focus()
                    Exit Sub
                End If
            End If

            If Flr3tTextBox.Text <> "" Then
                If Flr2tTextBox.Text = "" Then
                    Flr2tTextBox.Focus()
                    Exit Sub
                End If
            End If

            If Flr4tTextBox.Text <> "" Then
                If Flr3tTextBox.Text = "" Then
                    Flr3tTextBox.Focus()
                    Exit Sub
                End If
            End If

            If Flr5tTextBox.Text <> "" Then
                If Flr4tTextBox.Text = "" Then
                    Flr4tTextBox.Focus()
                    Exit Sub
                End If
            End If

            If Flr1tTextBox.Text <> "" Then
                If Kaidaka1TextBox.Text = "" Then
                    Kaidaka1TextBox.Focus()
                    Exit Sub
                End If
            End If
            If Flr2tTextBox.Text <> "" Then
                If Kaidaka2TextBox.Text = "" Then
                    Kaidaka2TextBox.Focus()
                    Exit Sub
                End If
            End If
            If Flr3tTextBox.Text <> "" Then
                If Kaidaka3TextBox.Text = "" Then
                    Kaidaka3TextBox.Focus()
                    Exit Sub
                End If
            End If
            If Flr4tTextBox.Text <> "" Then
                If Kaidaka4TextBox.Text = "" Then
                    Kaidaka4TextBox.Focus()
                    Exit Sub
                End If
            End If
            If Flr5tTextBox.Text <> "" Then
                If Kaidaka5TextBox.Text = "" Then
                    Kaidaka5TextBox.Focus()
                    Exit Sub
                End If
            End If

            '【追記】V2.1
            '階高さのテキストボックスが可視の場合、下記の判定をする
            If GTopHCheckBox.Checked = False Then
                ' This chain keys on the Kaidaka box, not the top box, so a Kaidaka typed for an
                ' otherwise unused band also requires a glass-top height.
                If Kaidaka1TextBox.Text <> "" Then
                    If GHfromFlr1TextBox.Text = "" Then
                        GHfromFlr1TextBox.Focus()
                        Exit Sub
                    End If
                End If
                If Kaidaka2TextBox.Text <> "" Then
                    If GHfromFlr2TextBox.Text = "" Then
                        GHfromFlr2TextBox.Focus()
                        Exit Sub
                    End If
                End If
                If Kaidaka3TextBox.Text <> "" Then
                    If GHfromFlr3TextBox.Text = "" Then
                        GHfromFlr3TextBox.Focus()
                        Exit Sub
                    End If
                End If
                If Kaidaka4TextBox.Text <> "" Then
                    If GHfromFlr4TextBox.Text = "" Then
                        GHfromFlr4TextBox.Focus()
                        Exit Sub
                    End If
                End If
                If Kaidaka5TextBox.Text <> "" Then
                    If GHfromFlr5TextBox.Text = "" Then
                        GHfromFlr5TextBox.Focus()
                        Exit Sub
                    End If
                End If
            End If
        ElseIf DirRadioButton.Checked Then
            ' Direct mode: band 1 is required and later bands may not skip one, e.g. values in
            ' boxes 1 and 3 with box 2 empty focus box 2.
            If FlrDir1TextBox.Text = "" Then
                FlrDir1TextBox.Focus()
                Exit Sub
            End If
            If FlrDir3TextBox.Text <> "" Then
                If FlrDir2TextBox.Text = "" Then
                    FlrDir2TextBox.Focus()
                    Exit Sub
                End If
            End If
            If FlrDir4TextBox.Text <> "" Then
                If FlrDir3TextBox.Text = "" Then
                    FlrDir3TextBox.Focus()
                    Exit Sub
                End If
            End If
            If FlrDir5TextBox.Text <> "" Then
                If FlrDir4TextBox.Text = "" Then
                    FlrDir4TextBox.Focus()
                    Exit Sub
                End If
            End If
        End If

        '上限階の初期化
        WelbeRa.top_flr = 0

        ' top_flr was reset just above because each calc_grnd_GlsTop_h call adds its band's floor
        ' count to it. The mode is stored before any of the later checks can still return.
        If FlrHRadioButton.Checked Then
            WelbeRa.gls_height_Flag = True
        Else
            WelbeRa.gls_height_Flag = False
        End If
        If FlrHRadioButton.Checked Then


            '1階のとき
            If Flr1tTextBox.TextLength <> 0 Then

                '上限階の設定
                WelbeRa.K_Hanni(0, 0) = Single.Parse(Flr1bTextBox.Text)
                ' Column 0 comes from the bottom box that code fills (band 1 from K_Hanni(0,0),
                ' others as previous top + 1), column 1 from the typed top.
                WelbeRa.K_Hanni(0, 1) = Single.Parse(Flr1tTextBox.Text)
                ' kaisuu_count is the number of floors above the bottom one, e.g. bottom 1 and top
                ' 5 give 4, and calc_grnd_GlsTop_h then walks j = 0 to 4, five floors.
                WelbeRa.kaisuu_count(0) = WelbeRa.K_Hanni(0, 1) - WelbeRa.K_Hanni(0, 0)

                ' The limit keeps j in calc_grnd_GlsTop_h at 99 or below, the last column that
                ' set_glass_top_height_default clears in each row of Grnd_GlsTop_h; a count of 99
                ' already means 100 floors in one band.
                If WelbeRa.kaisuu_count(0) > 99 Then
                    Flr1tTextBox.Focus()
                    Exit Sub
                End If

                ' Checked only after K_Hanni and kaisuu_count for this band are stored. With the
                ' checkbox ticked the glass-top box holds the Kaidaka text, so both fail together.
                If NotNumber(Kaidaka1TextBox) OrElse NotNumber(GHfromFlr1TextBox) Then
                    Exit Sub
                End If
                WelbeRa.Kaidaka(0) = Single.Parse(Kaidaka1TextBox.Text)
                WelbeRa.Flr_GlsTop_h(0) = Single.Parse(GHfromFlr1TextBox.Text)

                ' Must run for bands in order 0 to 4, because it reads Z_kaidaka(i), the base
                ' height that the previous band's call wrote.
                Call calc_grnd_GlsTop_h(0)

            End If

            '2階のとき
            If Flr2tTextBox.TextLength <> 0 Then

                '上限階の設定
                WelbeRa.K_Hanni(1, 0) = Single.Parse(Flr2bTextBox.Text)
                WelbeRa.K_Hanni(1, 1) = Single.Parse(Flr2tTextBox.Text)
                WelbeRa.kaisuu_count(1) = WelbeRa.K_Hanni(1, 1) - WelbeRa.K_Hanni(1, 0)

                If WelbeRa.kaisuu_count(1) > 99 Then
                    Flr2tTextBox.Focus()
                    Exit Sub
                End If

                If NotNumber(Kaidaka2TextBox) OrElse NotNumber(GHfromFlr2TextBox) Then
                    Exit Sub
                End If
                WelbeRa.Kaidaka(1) = Single.Parse(Kaidaka2TextBox.Text)
                WelbeRa.Flr_GlsTop_h(1) = Single.Parse(GHfromFlr2TextBox.Text)

                Call calc_grnd_GlsTop_h(1)

            End If

            '3階のとき
            If Flr3tTextBox.TextLength <> 0 Then

                '上限階の設定
                WelbeRa.K_Hanni(2, 0) = Single.Parse(Flr3bTextBox.Text)
                WelbeRa.K_Hanni(2, 1) = Single.Parse(Flr3tTextBox.Text)
                WelbeRa.kaisuu_count(2) = WelbeRa.K_Hanni(2, 1) - WelbeRa.K_Hanni(2, 0)

                If WelbeRa.kaisuu_count(2) > 99 Then
                    Flr3tTextBox.Focus()
                    Exit Sub
                End If

                If NotNumber(Kaidaka3TextBox) OrElse NotNumber(GHfromFlr3TextBox) Then
                    Exit Sub
                End If
                WelbeRa.Kaidaka(2) = Single.Parse(Kaidaka3TextBox.Text)
                WelbeRa.Flr_GlsTop_h(2) = Single.Parse(GHfromFlr3TextBox.Text)

                Call calc_grnd_GlsTop_h(2)

            End If

            '4階のとき
            If Flr4tTextBox.TextLength <> 0 Then

                '上限階の設定
                WelbeRa.K_Hanni(3, 0) = Single.Parse(Flr4bTextBox.Text)
                WelbeRa.K_Hanni(3, 1) = Single.Parse(Flr4tTextBox.Text)
                WelbeRa.kaisuu_count(3) = WelbeRa.K_Hanni(3, 1) - WelbeRa.K_Hanni(3, 0)

                If WelbeRa.kaisuu_count(3) > 99 Then
                    Flr4tTextBox.Focus()
                    Exit Sub
                End If

                If NotNumber(Kaidaka4TextBox) OrElse NotNumber(GHfromFlr4TextBox) Then
                    Exit Sub
                End If
                WelbeRa.Kaidaka(3) = Single.Parse(Kaidaka4TextBox.Text)
                WelbeRa.Flr_GlsTop_h(3) = Single.Parse(GHfromFlr4TextBox.Text)

                Call calc_grnd_GlsTop_h(3)

            End If

            '5階のとき
            If Flr5tTextBox.TextLength <> 0 Then

                '上限階の設定
                WelbeRa.K_Hanni(4, 0) = Single.Parse(Flr5bTextBox.Text)
                WelbeRa.K_Hanni(4, 1) = Single.Parse(Flr5tTextBox.Text)
                WelbeRa.kaisuu_count(4) = WelbeRa.K_Hanni(4, 1) - WelbeRa.K_Hanni(4, 0)

                If WelbeRa.kaisuu_count(4) > 99 Then
                    Flr5tTextBox.Focus()
                    Exit Sub
                End If

                If NotNumber(Kaidaka5TextBox) OrElse NotNumber(GHfromFlr5TextBox) Then
                    Exit Sub
                End If
                WelbeRa.Kaidaka(4) = Single.Parse(Kaidaka5TextBox.Text)
                WelbeRa.Flr_GlsTop_h(4) = Single.Parse(GHfromFlr5TextBox.Text)

                Call calc_grnd_GlsTop_h(4)

            End If

            ' max_kaisou is the index of the last filled band, 0 to 4; the no-gap checks above
            ' make the first empty top box mark the end, e.g. tops for bands 1 to 3 only give 2.
            If Flr2tTextBox.Text = "" Then
                WelbeRa.max_kaisou = 0
            ElseIf Flr3tTextBox.Text = "" Then
                WelbeRa.max_kaisou = 1
            ElseIf Flr4tTextBox.Text = "" Then
                WelbeRa.max_kaisou = 2
            ElseIf Flr5tTextBox.Text = "" Then
                WelbeRa.max_kaisou = 3
            Else
                WelbeRa.max_kaisou = 4
            End If

        ElseIf DirRadioButton.Checked Then

            '各階高さが0以上の設定（0以上は最上階まで連続している）
            If NotNumber(FlrDir1TextBox) OrElse NotNumber(FlrDir2TextBox) OrElse NotNumber(FlrDir3TextBox) OrElse _
                NotNumber(FlrDir4TextBox) OrElse NotNumber(FlrDir5TextBox) Then
                Exit Sub
            End If
            ' An empty box leaves that band's stored value unchanged; only column 0 of each row is
            ' written in this mode.
            If FlrDir1TextBox.Text <> "" Then
                WelbeRa.Grnd_GlsTop_h(0, 0) = Single.Parse(FlrDir1TextBox.Text)
            End If
            If FlrDir2TextBox.Text <> "" Then
                WelbeRa.Grnd_GlsTop_h(1, 0) = Single.Parse(FlrDir2TextBox.Text)
            End If
            If FlrDir3TextBox.Text <> "" Then
                WelbeRa.Grnd_GlsTop_h(2, 0) = Single.Parse(FlrDir3TextBox.Text)
            End If
            If FlrDir4TextBox.Text <> "" Then
                WelbeRa.Grnd_GlsTop_h(3, 0) = Single.Parse(FlrDir4TextBox.Text)
            End If
            If FlrDir5TextBox.Text <> "" Then
                WelbeRa.Grnd_GlsTop_h(4, 0) = Single.Parse(FlrDir5TextBox.Text)
            End If

            ' Same rule as floor mode: the first empty direct box ends the run, e.g. boxes 1 and 2
            ' filled give max_kaisou 1.
            If FlrDir2TextBox.Text = "" Then
                WelbeRa.max_kaisou = 0
            ElseIf FlrDir3TextBox.Text = "" Then
                WelbeRa.max_kaisou = 1
            ElseIf FlrDir4TextBox.Text = "" Then
                WelbeRa.max_kaisou = 2
            ElseIf FlrDir5TextBox.Text = "" Then
                WelbeRa.max_kaisou = 3
            Else
                WelbeRa.max_kaisou = 4
            End If
            Dim i As Integer
            ' Each band is one level in this mode, so the counts of all five bands are zeroed, and
            ' no floor-range count from an earlier floor-mode run remains.
            For i = 0 To 4
                WelbeRa.kaisuu_count(i) = 0
            Next i
        End If


        ' Load reads this flag back to restore the checkbox and to decide whether the stored
        ' glass-top heights are loaded into their boxes.
        If GTopHCheckBox.Checked = True Then
            WelbeRa.GTopHCheckBoxFlag = True
        Else
            WelbeRa.GTopHCheckBoxFlag = False
        End If

        '上限階の設定
        If FlrHRadioButton.Checked Then

            '下階より大きい場合、変更してください
            If WelbeRa.K_Hanni(0, 0) > 0 Then
                ' These checks run after the values have been written to WelbeRa and
                ' calc_grnd_GlsTop_h has run. A rejection here leaves the new values stored, with
                ' glass_H_Flag at 0.
                If WelbeRa.K_Hanni(0, 0) > WelbeRa.K_Hanni(0, 1) Then
                    Flr1tTextBox.Focus()
                    Exit Sub
                End If
            End If
            If WelbeRa.K_Hanni(1, 0) > 0 Then
                ' A bottom above its top has already given a negative kaisuu_count, for which the
                ' loop in calc_grnd_GlsTop_h ran no pass and added nothing to top_flr.
                If WelbeRa.K_Hanni(1, 0) > WelbeRa.K_Hanni(1, 1) Then
                    Flr2tTextBox.Focus()
                    Exit Sub
                End If
            End If
            If WelbeRa.K_Hanni(2, 0) > 0 Then
                If WelbeRa.K_Hanni(2, 0) > WelbeRa.K_Hanni(2, 1) Then
                    Flr3tTextBox.Focus()
                    Exit Sub
                End If
            End If
            If WelbeRa.K_Hanni(3, 0) > 0 Then
                If WelbeRa.K_Hanni(3, 0) > WelbeRa.K_Hanni(3, 1) Then
                    Flr4tTextBox.Focus()
                    Exit Sub
                End If
            End If
            If WelbeRa.K_Hanni(4, 0) > 0 Then
                If WelbeRa.K_Hanni(4, 0) > WelbeRa.K_Hanni(4, 1) Then
                    Flr5tTextBox.Focus()
                    Exit Sub
                End If
            End If

            '各階の階高がゼロより大きいかチェックする
            If Flr1tTextBox.Text <> "" Then
                ' Read from WelbeRa rather than the box, so "0" or "0.0" typed into a Kaidaka box
                ' passes the earlier presence check but stops here.
                If WelbeRa.Kaidaka(0) <= 0 Then
                    Kaidaka1TextBox.Focus()
                    Exit Sub
                End If
            End If
            If Flr2tTextBox.Text <> "" Then
                If WelbeRa.Kaidaka(1) <= 0 Then
                    Kaidaka2TextBox.Focus()
                    Exit Sub
                End If
            End If
            If Flr3tTextBox.Text <> "" Then
                If WelbeRa.Kaidaka(2) <= 0 Then
                    Kaidaka3TextBox.Focus()
                    Exit Sub
                End If
            End If
            If Flr4tTextBox.Text <> "" Then
                If WelbeRa.Kaidaka(3) <= 0 Then
                    Kaidaka4TextBox.Focus()
                    Exit Sub
                End If
            End If
            If Flr5tTextBox.Text <> "" Then
                If WelbeRa.Kaidaka(4) <= 0 Then
                    Kaidaka5TextBox.Focus()
                    Exit Sub
                End If
            End If

            '【追記】V2.1
            '階高さのテキストボックスが可視の場合、下記の判定をする
            If GTopHCheckBox.Checked = False Then

                '各階の階高から床からガラス上端までの高さが大きい場合、変更してください（2016/05/18）
                If WelbeRa.Kaidaka(0) > 0 Then

                    '階高がガラス上端高さより低い値はだめ
                    If WelbeRa.Kaidaka(0) < WelbeRa.Flr_GlsTop_h(0) Then
                        GHfromFlr1TextBox.Focus()
                        Exit Sub
                    End If

                    '床からの高さがゼロの場合
                    If WelbeRa.Flr_GlsTop_h(0) = 0 Then
                        GHfromFlr1TextBox.Focus()
                        Exit Sub
                    End If
                End If

                ' Same two checks as band 1: the glass top may equal the Kaidaka, which is the
                ' ticked-checkbox case, but not exceed it, and may not be zero; e.g. Kaidaka 3.5
                ' with glass top 4 is rejected, 3.5 passes. A band whose stored Kaidaka is 0 is
                ' skipped.
                If WelbeRa.Kaidaka(1) > 0 Then

                    '階高がガラス上端高さより低い値はだめ
                    If WelbeRa.Kaidaka(1) < WelbeRa.Flr_GlsTop_h(1) Then
                        GHfromFlr2TextBox.Focus()
                        Exit Sub
                    End If

                    '床からの高さがゼロの場合
                    If WelbeRa.Flr_GlsTop_h(1) = 0 Then
                        GHfromFlr2TextBox.Focus()
                        Exit Sub
                    End If
                End If

                If WelbeRa.Kaidaka(2) > 0 Then

                    '階高がガラス上端高さより低い値はだめ
                    If WelbeRa.Kaidaka(2) < WelbeRa.Flr_GlsTop_h(2) Then
                        GHfromFlr3TextBox.Focus()
                        Exit Sub
                    End If

                    '床からの高さがゼロの場合
                    If WelbeRa.Flr_GlsTop_h(2) = 0 Then
                        GHfromFlr3TextBox.Focus()
                        Exit Sub
                    End If
                End If

                If WelbeRa.Kaidaka(3) > 0 Then

                    '階高がガラス上端高さより低い値はだめ
                    If WelbeRa.Kaidaka(3) < WelbeRa.Flr_GlsTop_h(3) Then
                        GHfromFlr4TextBox.Focus()
                        Exit Sub
                    End If

                    '床からの高さがゼロの場合
                    If WelbeRa.Flr_GlsTop_h(3) = 0 Then
                        GHfromFlr4TextBox.Focus()
                        Exit Sub
                    End If
                End If

                If WelbeRa.Kaidaka(4) > 0 Then

                    '階高がガラス上端高さより低い値はだめ
                    If WelbeRa.Kaidaka(4) < WelbeRa.Flr_GlsTop_h(4) Then
                        GHfromFlr5TextBox.Focus()
                        Exit Sub
                    End If

                    '床からの高さがゼロの場合
                    If WelbeRa.Flr_GlsTop_h(4) = 0 Then
                        GHfromFlr5TextBox.Focus()
                        Exit Sub
                    End If
                End If

            End If

        ElseIf DirRadioButton.Checked Then
            '各階の階高がゼロより大きいかチェックする
            If FlrDir1TextBox.Text <> "" Then
                ' Zero is rejected, so "0" or "0.0" in any filled direct box keeps the form open.
                If WelbeRa.Grnd_GlsTop_h(0, 0) = 0 Then
                    FlrDir1TextBox.Focus()
                    Exit Sub
                End If
            End If
            If FlrDir2TextBox.Text <> "" Then
                If WelbeRa.Grnd_GlsTop_h(1, 0) = 0 Then
                    FlrDir2TextBox.Focus()
                    Exit Sub
                End If
            End If
            If FlrDir3TextBox.Text <> "" Then
                If WelbeRa.Grnd_GlsTop_h(2, 0) = 0 Then
                    FlrDir3TextBox.Focus()
                    Exit Sub
                End If
            End If
            If FlrDir4TextBox.Text <> "" Then
                If WelbeRa.Grnd_GlsTop_h(3, 0) = 0 Then
                    FlrDir4TextBox.Focus()
                    Exit Sub
                End If
            End If
            If FlrDir5TextBox.Text <> "" Then
                If WelbeRa.Grnd_GlsTop_h(4, 0) = 0 Then
                    FlrDir5TextBox.Focus()
                    Exit Sub
                End If
            End If
            If FlrDir2TextBox.Text <> "" Then
                ' Heights must strictly rise from band to band, e.g. 3.0 then 3.0 is rejected;
                ' each box is compared only with the one directly below it.
                If WelbeRa.Grnd_GlsTop_h(0, 0) >= WelbeRa.Grnd_GlsTop_h(1, 0) Then
                    FlrDir2TextBox.Focus()
                    Exit Sub
                End If
            End If
            If FlrDir3TextBox.Text <> "" Then
                If WelbeRa.Grnd_GlsTop_h(1, 0) >= WelbeRa.Grnd_GlsTop_h(2, 0) Then
                    FlrDir3TextBox.Focus()
                    Exit Sub
                End If
            End If
            If FlrDir4TextBox.Text <> "" Then
                If WelbeRa.Grnd_GlsTop_h(2, 0) >= WelbeRa.Grnd_GlsTop_h(3, 0) Then
                    FlrDir4TextBox.Focus()
                    Exit Sub
                End If
            End If
            If FlrDir5TextBox.Text <> "" Then
                If WelbeRa.Grnd_GlsTop_h(3, 0) >= WelbeRa.Grnd_GlsTop_h(4, 0) Then
                    FlrDir5TextBox.Focus()
                    Exit Sub
                End If
            End If
        End If

        '【追記】
        WelbeRa.glass_H_Flag = 1

        ' Reached only when no check returned, which makes this the one path that leaves
        ' glass_H_Flag at 1.
        Me.Close()

    End Sub

    ''' <summary>
    ''' The key filters let "." through, so a height box can hold "." or "1.2.3", which is no
    ''' number. Such a box gets the focus and True is returned; an empty box is checked elsewhere.
    ''' </summary>
    Private Function NotNumber(ByVal box As TextBox) As Boolean
        Dim value As Single
        If box.Text = "" OrElse Single.TryParse(box.Text, value) Then
            Return False
        End If
        box.Focus()
        Return True
    End Function

    '初期化
    Public Sub set_glass_top_height_default()

        '----------------------------------------------------------------------
        'set_glace_top_hightの変数の初期化
        '----------------------------------------------------------------------
        WelbeRa.gls_height_Flag = True

        ' Defaults to floor mode with the checkbox ticked, band 1 starting at floor 1 and every
        ' height zero, so Load then shows "1" in band 1's bottom box and leaves the other height
        ' boxes empty.
        WelbeRa.GTopHCheckBoxFlag = True
        WelbeRa.K_Hanni(0, 0) = 1
        WelbeRa.K_Hanni(0, 1) = 0
        WelbeRa.K_Hanni(1, 0) = 0
        WelbeRa.K_Hanni(1, 1) = 0
        WelbeRa.K_Hanni(2, 0) = 0
        WelbeRa.K_Hanni(2, 1) = 0
        WelbeRa.K_Hanni(3, 0) = 0
        WelbeRa.K_Hanni(3, 1) = 0
        WelbeRa.K_Hanni(4, 0) = 0
        WelbeRa.K_Hanni(4, 1) = 0
        WelbeRa.kaisuu_count(0) = 0
        WelbeRa.kaisuu_count(1) = 0
        WelbeRa.kaisuu_count(2) = 0
        WelbeRa.kaisuu_count(3) = 0
        WelbeRa.kaisuu_count(4) = 0
        WelbeRa.Kaidaka(0) = 0
        WelbeRa.Kaidaka(1) = 0
        WelbeRa.Kaidaka(2) = 0
        WelbeRa.Kaidaka(3) = 0
        WelbeRa.Kaidaka(4) = 0
        WelbeRa.Flr_GlsTop_h(0) = 0
        WelbeRa.Flr_GlsTop_h(1) = 0
        WelbeRa.Flr_GlsTop_h(2) = 0
        WelbeRa.Flr_GlsTop_h(3) = 0
        WelbeRa.Flr_GlsTop_h(4) = 0
        WelbeRa.Grnd_GlsTop_h(0, 0) = 0
        WelbeRa.Grnd_GlsTop_h(1, 0) = 0
        WelbeRa.Grnd_GlsTop_h(2, 0) = 0
        WelbeRa.Grnd_GlsTop_h(3, 0) = 0
        WelbeRa.Grnd_GlsTop_h(4, 0) = 0
        Dim i As Integer
        Dim j As Integer

        ' Clears all 100 columns of each of the 5 rows, the full range calc_grnd_GlsTop_h can
        ' write given the limit of 99 floors in OKButton_Click.
        For i = 0 To 4
            For j = 0 To 99
                WelbeRa.Grnd_GlsTop_h(i, j) = 0
            Next
        Next
        ' Back to 0, the same value OKButton_Click holds until all its checks pass.
        WelbeRa.glass_H_Flag = 0
        WelbeRa.max_kaisou = 0
    End Sub


    '床からの高さの計算
    Private Sub calc_grnd_GlsTop_h(ByRef i As Integer)

        ' Lays out band i from its base height: floor j sits at Z_kaidaka(i) + j × Kaidaka(i), its
        ' glass top Flr_GlsTop_h(i) higher, run through Format with the pattern in
        ' WelbeRa.Format1. E.g. band 0 with floors 1 to 3, Kaidaka 3.5 and glass 2.5: floors at 0,
        ' 3.5 and 7, glass tops 2.5, 6 and 9.5, next base Z_kaidaka(1) = 10.5, top_flr 3.
        Dim flr_count As Integer = 0
        Dim j As Integer
        Dim lastj As Integer

        '1点(0,0)のZ座標を0とすることにした（2016/05/17）
        WelbeRa.Z_kaidaka(0) = 0

        '階数ループ
        lastj = WelbeRa.kaisuu_count(i)
        ' Runs kaisuu_count(i) + 1 passes, one per floor including the bottom one; a negative
        ' count runs none.
        For j = 0 To lastj

            '図の相対座標の計算
            WelbeRa.Grnd_Flr_h(i, j) = j * WelbeRa.Kaidaka(i) + WelbeRa.Z_kaidaka(i)

            'ガラスの床面からの上端高さの計算
            WelbeRa.Grnd_GlsTop_h(i, j) = Format(WelbeRa.Grnd_Flr_h(i, j) + WelbeRa.Flr_GlsTop_h(i), WelbeRa.Format1)

            '次階の図の相対座標の計算
            '2015/06/19 配列の添え字が75を超えるミスをしたため、下記のif文挿入
            If i <> 4 Then
                ' After the last pass this holds the next band's base, (count + 1) × Kaidaka(i) +
                ' Z_kaidaka(i). Continuing the example, band 1 with floors 4 and 5 and Kaidaka 4
                ' starts at 10.5 and puts its floors at 10.5 and 14.5.
                WelbeRa.Z_kaidaka(i + 1) = (j + 1) * WelbeRa.Kaidaka(i) + WelbeRa.Z_kaidaka(i)
            End If
            ' Overwritten on every pass and every call, so it ends as the top of the last band
            ' computed, e.g. 18.5 after the two bands above.
            WelbeRa.esti_Bldg_height = (j + 1) * WelbeRa.Kaidaka(i) + WelbeRa.Z_kaidaka(i)

            ' Ends as kaisuu_count(i) + 1, the floors in this band, which is what top_flr
            ' accumulates.
            flr_count = flr_count + 1
        Next j

        '上限階の設定
        WelbeRa.top_flr = WelbeRa.top_flr + flr_count

    End Sub

    '取り消し
    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_TopHeight_Button.Click

        ' Writes nothing to WelbeRa.
        Me.Close()

    End Sub

    Private Sub GTopHCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GTopHCheckBox.CheckedChanged

        G_Top_H_CheckBox()

    End Sub

    '位置合わせチェックボックスの有効無効化
    Private Sub G_Top_H_CheckBox()
        ' Reads the floor-height radio button, so while direct entry is selected, this does
        ' nothing.
        If FlrHRadioButton.Checked = True Then
            ' Ticked: glass tops are tied to the Kaidaka, so the boxes are locked and copied now,
            ' and the Kaidaka TextChanged handlers keep them copied afterward.
            If GTopHCheckBox.Checked = True Then
                GHfromFlr1TextBox.Enabled = False
                GHfromFlr2TextBox.Enabled = False
                GHfromFlr3TextBox.Enabled = False
                GHfromFlr4TextBox.Enabled = False
                GHfromFlr5TextBox.Enabled = False
                GHfromFlr1TextBox.Text = Kaidaka1TextBox.Text
                GHfromFlr2TextBox.Text = Kaidaka2TextBox.Text
                GHfromFlr3TextBox.Text = Kaidaka3TextBox.Text
                GHfromFlr4TextBox.Text = Kaidaka4TextBox.Text
                GHfromFlr5TextBox.Text = Kaidaka5TextBox.Text
            Else
                ' Cleared: the boxes reopen, and any positive stored glass-top height replaces the
                ' copied Kaidaka text, e.g. stored 2.5 replaces 3.5; a stored zero leaves the copy
                ' in place.
                GHfromFlr1TextBox.Enabled = True
                GHfromFlr2TextBox.Enabled = True
                GHfromFlr3TextBox.Enabled = True
                GHfromFlr4TextBox.Enabled = True
                GHfromFlr5TextBox.Enabled = True

                '過去図面の再読込のときの処理
                If WelbeRa.Flr_GlsTop_h(0) > 0 Then
                    GHfromFlr1TextBox.Text = WelbeRa.Flr_GlsTop_h(0)
                End If
                If WelbeRa.Flr_GlsTop_h(1) > 0 Then
                    GHfromFlr2TextBox.Text = WelbeRa.Flr_GlsTop_h(1)
                End If
                If WelbeRa.Flr_GlsTop_h(2) > 0 Then
                    GHfromFlr3TextBox.Text = WelbeRa.Flr_GlsTop_h(2)
                End If
                If WelbeRa.Flr_GlsTop_h(3) > 0 Then
                    GHfromFlr4TextBox.Text = WelbeRa.Flr_GlsTop_h(3)
                End If
                If WelbeRa.Flr_GlsTop_h(4) > 0 Then
                    GHfromFlr5TextBox.Text = WelbeRa.Flr_GlsTop_h(4)
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Floor mode enables the top and Kaidaka boxes but never the bottom boxes, which stay filled
    ''' by code.
    ''' </summary>
    Private Sub FlrHRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlrHRadioButton.CheckedChanged
        Flr1tTextBox.Enabled = True
        Flr2tTextBox.Enabled = True
        Flr3tTextBox.Enabled = True
        Flr4tTextBox.Enabled = True
        Flr5tTextBox.Enabled = True

        Kaidaka1TextBox.Enabled = True
        Kaidaka2TextBox.Enabled = True
        Kaidaka3TextBox.Enabled = True
        Kaidaka4TextBox.Enabled = True
        Kaidaka5TextBox.Enabled = True

        '【追記】V2.1
        '床からガラス上面の高さテキストボックスの制御を記載
        If GTopHCheckBox.Checked = False Then
            GHfromFlr1TextBox.Enabled = True
            GHfromFlr2TextBox.Enabled = True
            GHfromFlr3TextBox.Enabled = True
            GHfromFlr4TextBox.Enabled = True
            GHfromFlr5TextBox.Enabled = True
        Else
            GHfromFlr1TextBox.Enabled = False
            GHfromFlr2TextBox.Enabled = False
            GHfromFlr3TextBox.Enabled = False
            GHfromFlr4TextBox.Enabled = False
            GHfromFlr5TextBox.Enabled = False
        End If

        ' Direct boxes are locked but keep their text; OKButton_Click reads them only in direct
        ' mode.
        FlrDir1TextBox.Enabled = False
        FlrDir2TextBox.Enabled = False
        FlrDir3TextBox.Enabled = False
        FlrDir4TextBox.Enabled = False
        FlrDir5TextBox.Enabled = False

        ' The checkbox may have been ticked while direct entry was selected: fill the glass tops.
        G_Top_H_CheckBox()

    End Sub

    ''' <summary>
    ''' Direct mode locks every floor-mode box, including the glass-top boxes whatever the checkbox
    ''' says; their text is kept for a switch back.
    ''' </summary>
    Private Sub DirRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DirRadioButton.CheckedChanged
        Flr1tTextBox.Enabled = False
        Flr2tTextBox.Enabled = False
        Flr3tTextBox.Enabled = False
        Flr4tTextBox.Enabled = False
        Flr5tTextBox.Enabled = False

        Kaidaka1TextBox.Enabled = False
        Kaidaka2TextBox.Enabled = False
        Kaidaka3TextBox.Enabled = False
        Kaidaka4TextBox.Enabled = False
        Kaidaka5TextBox.Enabled = False
        GHfromFlr1TextBox.Enabled = False
        GHfromFlr2TextBox.Enabled = False
        GHfromFlr3TextBox.Enabled = False
        GHfromFlr4TextBox.Enabled = False
        GHfromFlr5TextBox.Enabled = False

        FlrDir1TextBox.Enabled = True
        FlrDir2TextBox.Enabled = True
        FlrDir3TextBox.Enabled = True
        FlrDir4TextBox.Enabled = True
        FlrDir5TextBox.Enabled = True


    End Sub
    ''' <summary>
    ''' While ticked, each Kaidaka box is mirrored into its glass-top box as typed; the four
    ''' handlers below do the same for bands 2 to 5.
    ''' </summary>
    Private Sub Kaidaka1TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kaidaka1TextBox.TextChanged
        If GTopHCheckBox.Checked = True Then
            GHfromFlr1TextBox.Text = Kaidaka1TextBox.Text
        End If
    End Sub

    Private Sub Kaidaka2TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kaidaka2TextBox.TextChanged
        If GTopHCheckBox.Checked = True Then
            GHfromFlr2TextBox.Text = Kaidaka2TextBox.Text
        End If
    End Sub
    Private Sub Kaidaka3TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kaidaka3TextBox.TextChanged
        If GTopHCheckBox.Checked = True Then
            GHfromFlr3TextBox.Text = Kaidaka3TextBox.Text
        End If
    End Sub
    Private Sub Kaidaka4TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kaidaka4TextBox.TextChanged
        If GTopHCheckBox.Checked = True Then
            GHfromFlr4TextBox.Text = Kaidaka4TextBox.Text
        End If
    End Sub
    Private Sub Kaidaka5TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kaidaka5TextBox.TextChanged
        If GTopHCheckBox.Checked = True Then
            GHfromFlr5TextBox.Text = Kaidaka5TextBox.Text
        End If
    End Sub

    '数字入力と[←]キーだけ入力を受け付けます。
    Private Sub FlrtTextBoxes_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) _
        Handles Flr1tTextBox.KeyPress, Flr2tTextBox.KeyPress, Flr3tTextBox.KeyPress, _
        Flr4tTextBox.KeyPress, Flr5tTextBox.KeyPress
        ' Floor-number boxes take no ".", so they hold whole numbers for the top + 1 derivation
        ' and the floor counts.
        If IsNumeric(e.KeyChar) = True Or e.KeyChar = ChrW(Keys.Back) Then
            '数字またはBackspaceの場合は入力OK
        Else
            '数字またはBackspace以外の場合は入力をキャンセル
            e.Handled = True
        End If
    End Sub

    '数字入力と[←]と「.」キーだけ入力を受け付けます。
    Private Sub KaidakaTextBoxes_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) _
        Handles Kaidaka1TextBox.KeyPress, Kaidaka2TextBox.KeyPress, Kaidaka3TextBox.KeyPress, _
        Kaidaka4TextBox.KeyPress, Kaidaka5TextBox.KeyPress
        ' "." is accepted per keystroke, so the whole text can still fail to parse, e.g. "1.2.3";
        ' NotNumber catches that when OK is pressed.
        If IsNumeric(e.KeyChar) = True Or e.KeyChar = "." Or e.KeyChar = ChrW(Keys.Back) Then
            '数字またはBackspaceの場合は入力OK
        Else
            '数字またはBackspace以外の場合は入力をキャンセル
            e.Handled = True
        End If
    End Sub

    '数字入力と[←]と「.」キーだけ入力を受け付けます。
    Private Sub GHfromFlrTextBoxes_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) _
        Handles GHfromFlr1TextBox.KeyPress, GHfromFlr2TextBox.KeyPress, GHfromFlr3TextBox.KeyPress, _
        GHfromFlr4TextBox.KeyPress, GHfromFlr5TextBox.KeyPress
        If IsNumeric(e.KeyChar) = True Or e.KeyChar = "." Or e.KeyChar = ChrW(Keys.Back) Then
            '数字またはBackspaceの場合は入力OK
        Else
            '数字またはBackspace以外の場合は入力をキャンセル
            e.Handled = True
        End If
    End Sub

    '数字入力と[←]と「.」キーだけ入力を受け付けます。
    Private Sub FlrDirTextBoxes_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) _
        Handles FlrDir1TextBox.KeyPress, FlrDir2TextBox.KeyPress, FlrDir3TextBox.KeyPress, _
        FlrDir4TextBox.KeyPress, FlrDir5TextBox.KeyPress
        If IsNumeric(e.KeyChar) = True Or e.KeyChar = "." Or e.KeyChar = ChrW(Keys.Back) Then
            '数字またはBackspaceの場合は入力OK
        Else
            '数字またはBackspace以外の場合は入力をキャンセル
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Works for every control because KeyPreview is set in Load, so the form sees key presses
    ''' before the focused box. Handled keeps the box from taking the Enter, and the sent Tab moves
    ''' focus to the next control in tab order.
    ''' </summary>
    Private Sub Set_glass_top_height_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        'RETURNキーが押されたか調べる
        If e.KeyChar = Chr(13) Then
            'RETURNキーが押された時は、マルチラインでない
            'テキストボックスのフォーカスを移動する
            e.Handled = True
            SendKeys.Send(vbTab)
        End If
    End Sub
End Class
