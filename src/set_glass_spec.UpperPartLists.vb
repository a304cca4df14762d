' Fills and adjusts the upper part of the glass specification form from the shared WelbeRa data,
' with Siji_No choosing which support-method inputs stay visible and which glass-kind rows are
' offered. glass_kind_set loads the kind lists, and each kind box's SelectedIndexChanged handler
' refills the matching thickness list through its nominal_thickness_setN method. In those methods
' a kind box's SelectedIndex is used as a row index into num_G_thick and G_NomThick, so the kind
' list and the thickness tables must stay aligned. set_vacuum_layer stores an upper index in
' Gap_count_i, which gap_set1 to gap_set5 then read, so it has to run before them. Cal_No decides
' whether dimensions can be typed and whether a "計算" thickness entry is offered.
Partial Public Class set_glass_spec
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each Siji_No value from 0 to 7 gets its own independent If block that sets the heading and
    ''' dimension labels and hides the controls that method does not use. A value outside 0 to 7
    ''' leaves every label and control as it was. Nothing here calls Show, so a control hidden by an
    ''' earlier call stays hidden.
    ''' </summary>
    Private Sub disp_upper()

        '支持方法によって表示を消す
        If WelbeRa.Siji_No = 0 Then
            Me.SelSupportMethodLabel.Text = "4辺支持"
            Me.GlassHLabel.Text = "ガラス寸法（高さ）"
            Me.GlassWLabel.Text = "ガラス寸法（幅）"
            Me.NumSupLabel.Hide()
            Me.NumSupComboBox.Hide()
            Me.SupTypeLabel.Hide()
            Me.SupTypeComboBox.Hide()
            Me.EPGButton.Hide()
            Me.SupLenLabel.Hide()
            Me.SupLenTextBox.Hide()
            Me.SupLUniLabel.Hide()
            Me.SupLButton.Hide()
            Me.StiffTypeLabel.Hide()
            Me.StiffTypeComboBox.Hide()
            Me.RibThickLabel.Hide()
            Me.RibThickTextBox.Hide()
            Me.RibTUniLabel.Hide()
        End If

        If WelbeRa.Siji_No = 1 Then
            Me.SelSupportMethodLabel.Text = "3辺支持"
            ' The three-side and two-side methods relabel the height and width captions, while the
            ' other methods keep the height and width captions.
            Me.GlassHLabel.Text = "支持辺"
            Me.GlassWLabel.Text = "フリー辺"
            Me.NumSupLabel.Hide()
            Me.NumSupComboBox.Hide()
            Me.SupTypeLabel.Hide()
            Me.SupTypeComboBox.Hide()
            Me.EPGButton.Hide()
            Me.SupLenLabel.Hide()
            Me.SupLenTextBox.Hide()
            Me.SupLUniLabel.Hide()
            Me.SupLButton.Hide()
            Me.StiffTypeLabel.Hide()
            Me.StiffTypeComboBox.Hide()
            Me.RibThickLabel.Hide()
            Me.RibThickTextBox.Hide()
            Me.RibTUniLabel.Hide()
        End If

        If WelbeRa.Siji_No = 2 Then
            Me.SelSupportMethodLabel.Text = "2辺支持"
            Me.GlassHLabel.Text = "支持辺"
            Me.GlassWLabel.Text = "フリー辺"
            Me.NumSupLabel.Hide()
            Me.NumSupComboBox.Hide()
            Me.SupTypeLabel.Hide()
            Me.SupTypeComboBox.Hide()
            Me.EPGButton.Hide()
            Me.SupLenLabel.Hide()
            Me.SupLenTextBox.Hide()
            Me.SupLUniLabel.Hide()
            Me.SupLButton.Hide()
            Me.StiffTypeLabel.Hide()
            Me.StiffTypeComboBox.Hide()
            Me.RibThickLabel.Hide()
            Me.RibThickTextBox.Hide()
            Me.RibTUniLabel.Hide()
        End If

        ' DPG hides neither NumSupLabel nor NumSupComboBox, so the support-count input that
        ' DPG_num_sup_set fills stays visible.
        If WelbeRa.Siji_No = 3 Then
            Me.SelSupportMethodLabel.Text = "DPG"
            Me.GlassHLabel.Text = "ガラス寸法（高さ）"
            Me.GlassWLabel.Text = "ガラス寸法（幅）"
            Me.NumSupLabel.Text = "支持点数"
            Me.SupTypeLabel.Hide()
            Me.SupTypeComboBox.Hide()
            Me.EPGButton.Hide()
            Me.SupLenLabel.Hide()
            Me.SupLenTextBox.Hide()
            Me.SupLUniLabel.Hide()
            Me.SupLButton.Hide()
            Me.StiffTypeLabel.Hide()
            Me.StiffTypeComboBox.Hide()
            Me.RibThickLabel.Hide()
            Me.RibThickTextBox.Hide()
            Me.RibTUniLabel.Hide()
        End If

        ' EPG hides neither SupTypeComboBox nor EPGButton, so the support-type list filled by
        ' EPG_sup_type_set stays in use.
        If WelbeRa.Siji_No = 4 Then
            Me.SelSupportMethodLabel.Text = "EPG"
            Me.GlassHLabel.Text = "ガラス寸法（高さ）"
            Me.GlassWLabel.Text = "ガラス寸法（幅）"
            Me.NumSupLabel.Hide()
            Me.NumSupComboBox.Hide()
            Me.SupTypeLabel.Text = "支持タイプ"
            Me.SupLenLabel.Hide()
            Me.SupLenTextBox.Hide()
            Me.SupLUniLabel.Hide()
            Me.SupLButton.Hide()
            Me.StiffTypeLabel.Hide()
            Me.StiffTypeComboBox.Hide()
            Me.RibThickLabel.Hide()
            Me.RibThickTextBox.Hide()
            Me.RibTUniLabel.Hide()
        End If

        ' PFG hides none of SupLenTextBox, SupLUniLabel or SupLButton, so the support-length input
        ' stays available.
        If WelbeRa.Siji_No = 5 Then
            Me.SelSupportMethodLabel.Text = "PFG"
            Me.GlassHLabel.Text = "ガラス寸法（高さ）"
            Me.GlassWLabel.Text = "ガラス寸法（幅）"
            Me.NumSupLabel.Hide()
            Me.NumSupComboBox.Hide()
            Me.SupTypeLabel.Hide()
            Me.SupTypeComboBox.Hide()
            Me.EPGButton.Hide()
            Me.SupLenLabel.Text = "支持長さ"
            Me.StiffTypeLabel.Hide()
            Me.StiffTypeComboBox.Hide()
            Me.RibThickLabel.Hide()
            Me.RibThickTextBox.Hide()
            Me.RibTUniLabel.Hide()
        End If

        ' The glass rib method hides none of the stiffener-type or rib-thickness controls, which
        ' stiff_type_set and the rib thickness box then serve.
        If WelbeRa.Siji_No = 6 Then
            Me.SelSupportMethodLabel.Text = "ガラスリブ"
            Me.GlassHLabel.Text = "ガラス寸法（高さ）"
            Me.GlassWLabel.Text = "ガラス寸法（幅）"
            Me.NumSupLabel.Hide()
            Me.NumSupComboBox.Hide()
            Me.SupTypeLabel.Hide()
            Me.SupTypeComboBox.Hide()
            Me.EPGButton.Hide()
            Me.SupLenLabel.Hide()
            Me.SupLenTextBox.Hide()
            Me.SupLUniLabel.Hide()
            Me.SupLButton.Hide()
            Me.StiffTypeLabel.Text = "スティフナ―タイプ"
            Me.RibThickLabel.Text = "リブ板厚"
        End If

        If WelbeRa.Siji_No = 7 Then
            Me.SelSupportMethodLabel.Text = "バックマリオン"
            Me.GlassHLabel.Text = "ガラス寸法（高さ）"
            Me.GlassWLabel.Text = "ガラス寸法（幅）"
            Me.NumSupLabel.Hide()
            Me.NumSupComboBox.Hide()
            Me.SupTypeLabel.Hide()
            Me.SupTypeComboBox.Hide()
            Me.EPGButton.Hide()
            Me.SupLenLabel.Hide()
            Me.SupLenTextBox.Hide()
            Me.SupLUniLabel.Hide()
            Me.SupLButton.Hide()
            Me.StiffTypeLabel.Hide()
            Me.StiffTypeComboBox.Hide()
            Me.RibThickLabel.Hide()
            Me.RibThickTextBox.Hide()
            Me.RibTUniLabel.Hide()
        End If

        ' When Cal_No is 1 the height and width boxes are emptied and locked, so any values left
        ' from an earlier entry are dropped rather than reused. This runs after the support-method
        ' blocks, whatever Siji_No is.
        If WelbeRa.Cal_No = 1 Then
            Me.GlassHTextBox.Text = ""
            Me.GlassWTextBox.Text = ""
            Me.GlassHTextBox.Enabled = False
            Me.GlassWTextBox.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' All six kind lists and all six thickness lists are emptied first, so a call never adds to
    ''' entries left from an earlier one.
    ''' </summary>
    Private Sub glass_kind_set()
        Me.KindComboBox1.Items.Clear()
        Me.KindComboBox2.Items.Clear()
        Me.KindComboBox3.Items.Clear()
        Me.KindComboBox4.Items.Clear()
        Me.KindComboBox5.Items.Clear()
        Me.KindComboBox6.Items.Clear()

        Me.GlassThickComboBox1.Items.Clear()
        Me.GlassThickComboBox2.Items.Clear()
        Me.GlassThickComboBox3.Items.Clear()
        Me.GlassThickComboBox4.Items.Clear()
        Me.GlassThickComboBox5.Items.Clear()
        Me.GlassThickComboBox6.Items.Clear()

        Dim g As Integer
        ' For methods other than DPG, names 0 through G_hinshu_Cnt-2 go to every kind box. With
        ' G_hinshu_Cnt = 10 that is names 0 to 8, nine entries. The last two names are kept back
        ' for DPG.
        If WelbeRa.Siji_No <> 3 Then

            For g = 0 To WelbeRa.G_hinshu_Cnt - 2
                Me.KindComboBox1.Items.Add(WelbeRa.G_name(g))
                Me.KindComboBox2.Items.Add(WelbeRa.G_name(g))
                Me.KindComboBox3.Items.Add(WelbeRa.G_name(g))
                Me.KindComboBox4.Items.Add(WelbeRa.G_name(g))
                Me.KindComboBox5.Items.Add(WelbeRa.G_name(g))
                Me.KindComboBox6.Items.Add(WelbeRa.G_name(g))
            Next g

        ElseIf WelbeRa.Siji_No = 3 Then

            ' For DPG, box 1 gets only name G_hinshu_Cnt-1 and box 2 gets only name G_hinshu_Cnt,
            ' for example names 9 and 10 when G_hinshu_Cnt is 10. Boxes 3 to 6 stay empty.
            Me.KindComboBox1.Items.Add(WelbeRa.G_name(WelbeRa.G_hinshu_Cnt - 1))
            Me.KindComboBox2.Items.Add(WelbeRa.G_name(WelbeRa.G_hinshu_Cnt))

        End If

        ' Selecting the first entry raises SelectedIndexChanged if the selection changes, and that
        ' fills thickness list 1. The other kind boxes are left with no selection. An empty box 1
        ' makes this assignment throw.
        Me.KindComboBox1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The selected kind index of box 1 picks a row of the thickness tables. For DPG the row is
    ''' shifted by G_hinshu_Cnt-1, so index 0 reads row 9 when G_hinshu_Cnt is 10, the same row
    ''' whose name glass_kind_set put in box 1.
    ''' </summary>
    Private Sub nominal_thickness_set1()
        'ガラス種類に対応した公称厚さの設定
        Me.GlassThickComboBox1.Items.Clear()

        Dim t As Integer

        If WelbeRa.Siji_No <> 3 Then
            ' The loop bound is inclusive, so a kind with num_G_thick = 3 lists four thicknesses,
            ' t = 0 to 3.
            For t = 0 To WelbeRa.num_G_thick(Me.KindComboBox1.SelectedIndex)
                Me.GlassThickComboBox1.Items.Add(WelbeRa.G_NomThick(Me.KindComboBox1.SelectedIndex, t))
            Next t
        ElseIf WelbeRa.Siji_No = 3 Then
            For t = 0 To WelbeRa.num_G_thick(Me.KindComboBox1.SelectedIndex + WelbeRa.G_hinshu_Cnt - 1)
                Me.GlassThickComboBox1.Items.Add(WelbeRa.G_NomThick(Me.KindComboBox1.SelectedIndex + WelbeRa.G_hinshu_Cnt - 1, t))
            Next t
        End If

        ' The first thickness is selected before the "計算" entry is added. When Cal_No is not 0
        ' this first thickness stays the default.
        Me.GlassThickComboBox1.SelectedIndex = 0

        ' With Cal_No 0, "計算" is added as the last entry and selected, so it replaces the first
        ' thickness as the default.
        If WelbeRa.Cal_No = 0 Then
            Me.GlassThickComboBox1.Items.Add("計算")
            Me.GlassThickComboBox1.SelectedItem = "計算"
        End If

    End Sub
    ''' <summary>
    ''' The same as nominal_thickness_set1, except that for DPG the row offset is G_hinshu_Cnt.
    ''' Index 0 of box 2 then reads row G_hinshu_Cnt, the row whose name glass_kind_set gave box 2.
    ''' </summary>
    Private Sub nominal_thickness_set2()
        'ガラス種類に対応した公称厚さの設定
        Me.GlassThickComboBox2.Items.Clear()

        Dim t As Integer
        If WelbeRa.Siji_No <> 3 Then
            For t = 0 To WelbeRa.num_G_thick(Me.KindComboBox2.SelectedIndex)
                Me.GlassThickComboBox2.Items.Add(WelbeRa.G_NomThick(Me.KindComboBox2.SelectedIndex, t))
            Next t
        ElseIf WelbeRa.Siji_No = 3 Then
            For t = 0 To WelbeRa.num_G_thick(Me.KindComboBox2.SelectedIndex + WelbeRa.G_hinshu_Cnt)
                Me.GlassThickComboBox2.Items.Add(WelbeRa.G_NomThick(Me.KindComboBox2.SelectedIndex + WelbeRa.G_hinshu_Cnt, t))
            Next t
        End If

        Me.GlassThickComboBox2.SelectedIndex = 0

        If WelbeRa.Cal_No = 0 Then
            Me.GlassThickComboBox2.Items.Add("計算")
            Me.GlassThickComboBox2.SelectedItem = "計算"
        End If
    End Sub
    ''' <summary>
    ''' The same steps as nominal_thickness_set1 for kind box 3 and thickness box 3, with the DPG
    ''' offset G_hinshu_Cnt-1.
    ''' </summary>
    Private Sub nominal_thickness_set3()
        'ガラス種類に対応した公称厚さの設定
        Me.GlassThickComboBox3.Items.Clear()

        Dim t As Integer
        If WelbeRa.Siji_No <> 3 Then
            For t = 0 To WelbeRa.num_G_thick(Me.KindComboBox3.SelectedIndex)
                Me.GlassThickComboBox3.Items.Add(WelbeRa.G_NomThick(Me.KindComboBox3.SelectedIndex, t))
            Next t
        ElseIf WelbeRa.Siji_No = 3 Then
            For t = 0 To WelbeRa.num_G_thick(Me.KindComboBox3.SelectedIndex + WelbeRa.G_hinshu_Cnt - 1)
                Me.GlassThickComboBox3.Items.Add(WelbeRa.G_NomThick(Me.KindComboBox3.SelectedIndex + WelbeRa.G_hinshu_Cnt - 1, t))
            Next t
        End If

        Me.GlassThickComboBox3.SelectedIndex = 0

        If WelbeRa.Cal_No = 0 Then
            Me.GlassThickComboBox3.Items.Add("計算")
            Me.GlassThickComboBox3.SelectedItem = "計算"
        End If
    End Sub
    ''' <summary>
    ''' The same steps as nominal_thickness_set1 for kind box 4 and thickness box 4, with the DPG
    ''' offset G_hinshu_Cnt-1.
    ''' </summary>
    Private Sub nominal_thickness_set4()
        'ガラス種類に対応した公称厚さの設定
        Me.GlassThickComboBox4.Items.Clear()

        Dim t As Integer

        If WelbeRa.Siji_No <> 3 Then
            For t = 0 To WelbeRa.num_G_thick(Me.KindComboBox4.SelectedIndex)
                Me.GlassThickComboBox4.Items.Add(WelbeRa.G_NomThick(Me.KindComboBox4.SelectedIndex, t))
            Next t
        ElseIf WelbeRa.Siji_No = 3 Then
            For t = 0 To WelbeRa.num_G_thick(Me.KindComboBox4.SelectedIndex + WelbeRa.G_hinshu_Cnt - 1)
                Me.GlassThickComboBox4.Items.Add(WelbeRa.G_NomThick(Me.KindComboBox4.SelectedIndex + WelbeRa.G_hinshu_Cnt - 1, t))
            Next t
        End If

        Me.GlassThickComboBox4.SelectedIndex = 0

        If WelbeRa.Cal_No = 0 Then
            Me.GlassThickComboBox4.Items.Add("計算")
            Me.GlassThickComboBox4.SelectedItem = "計算"
        End If
    End Sub
    ''' <summary>
    ''' The same steps as nominal_thickness_set1 for kind box 5 and thickness box 5, with the DPG
    ''' offset G_hinshu_Cnt-1.
    ''' </summary>
    Private Sub nominal_thickness_set5()
        'ガラス種類に対応した公称厚さの設定
        Me.GlassThickComboBox5.Items.Clear()

        Dim t As Integer

        If WelbeRa.Siji_No <> 3 Then
            For t = 0 To WelbeRa.num_G_thick(Me.KindComboBox5.SelectedIndex)
                Me.GlassThickComboBox5.Items.Add(WelbeRa.G_NomThick(Me.KindComboBox5.SelectedIndex, t))
            Next t
        ElseIf WelbeRa.Siji_No = 3 Then
            For t = 0 To WelbeRa.num_G_thick(Me.KindComboBox5.SelectedIndex + WelbeRa.G_hinshu_Cnt - 1)
                Me.GlassThickComboBox5.Items.Add(WelbeRa.G_NomThick(Me.KindComboBox5.SelectedIndex + WelbeRa.G_hinshu_Cnt - 1, t))
            Next t
        End If

        Me.GlassThickComboBox5.SelectedIndex = 0

        If WelbeRa.Cal_No = 0 Then
            Me.GlassThickComboBox5.Items.Add("計算")
            Me.GlassThickComboBox5.SelectedItem = "計算"
        End If

    End Sub
    ''' <summary>
    ''' The same steps as nominal_thickness_set1 for kind box 6 and thickness box 6, with the DPG
    ''' offset G_hinshu_Cnt-1.
    ''' </summary>
    Private Sub nominal_thickness_set6()
        'ガラス種類に対応した公称厚さの設定
        Me.GlassThickComboBox6.Items.Clear()

        Dim t As Integer

        If WelbeRa.Siji_No <> 3 Then
            For t = 0 To WelbeRa.num_G_thick(Me.KindComboBox6.SelectedIndex)
                Me.GlassThickComboBox6.Items.Add(WelbeRa.G_NomThick(Me.KindComboBox6.SelectedIndex, t))
            Next t
        ElseIf WelbeRa.Siji_No = 3 Then
            For t = 0 To WelbeRa.num_G_thick(Me.KindComboBox6.SelectedIndex + WelbeRa.G_hinshu_Cnt - 1)
                Me.GlassThickComboBox6.Items.Add(WelbeRa.G_NomThick(Me.KindComboBox6.SelectedIndex + WelbeRa.G_hinshu_Cnt - 1, t))
            Next t
        End If

        Me.GlassThickComboBox6.SelectedIndex = 0

        If WelbeRa.Cal_No = 0 Then
            Me.GlassThickComboBox6.Items.Add("計算")
            Me.GlassThickComboBox6.SelectedItem = "計算"
        End If

    End Sub

    ''' <summary>
    ''' Adds exactly the three support-count names Plan_Siji_Name(0) to (2) and selects the first.
    ''' The list is not cleared here, so each call appends to whatever it already holds.
    ''' </summary>
    Private Sub DPG_num_sup_set()
        '支持数の設定
        Dim i As Integer
        For i = 0 To 2
            Me.NumSupComboBox.Items.Add(WelbeRa.Plan_Siji_Name(i))
        Next i
        Me.NumSupComboBox.SelectedIndex = 0
    End Sub

    Private Sub EPG_sup_type_set()
        '支持タイプの設定
        Dim i As Integer
        ' Adds EpgTypeNo-6 support types. For example, EpgTypeNo = 10 gives i = 0 to 3, which is
        ' four entries. The later entries of EpgType are left out of this list.
        For i = 0 To WelbeRa.EpgTypeNo - 7
            Me.SupTypeComboBox.Items.Add(WelbeRa.EpgType(i))
        Next i
        Me.SupTypeComboBox.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Adds the two stiffener types STFN_Type(0) and (1) and selects the first, appending to the
    ''' list's current contents.
    ''' </summary>
    Private Sub stiff_type_set()
        '補強種類（スティフナー）の設定
        Dim i As Integer
        For i = 0 To 1
            Me.StiffTypeComboBox.Items.Add(WelbeRa.STFN_Type(i))
        Next i
        Me.StiffTypeComboBox.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Gap_count_i is the inclusive upper index that gap_set1 to gap_set5 loop to. With Gap_count =
    ''' 4, option 0 with four-side support gives 4, which is five gap names. Every other handled
    ''' case gives 3, which is four names and drops the last one.
    ''' </summary>
    Private Sub set_vacuum_layer()
        'スペーサーで設定された数だけガラスを並べる
        Select Case WelbeRa.OptSelected_No
            Case 0
                If WelbeRa.Siji_No = 0 Then

                    Gap_count_i = WelbeRa.Gap_count

                Else

                    Gap_count_i = WelbeRa.Gap_count - 1

                End If

            ' OptSelected_No values other than 0 to 3 leave Gap_count_i at whatever it held
            ' before.
            Case 1, 2, 3

                Gap_count_i = WelbeRa.Gap_count - 1

        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds gap list 1 from Gap_name(0) to Gap_name(Gap_count_i) and selects the first.
    ''' Gap_count_i has to be set by set_vacuum_layer beforehand.
    ''' </summary>
    Private Sub gap_set1()
        '間隙種別の設定
        Me.GapKind1ComboBox.Items.Clear()

        Dim k As Integer
        For k = 0 To Gap_count_i
            Me.GapKind1ComboBox.Items.Add(WelbeRa.Gap_name(k))
        Next k
        Me.GapKind1ComboBox.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The same rebuild as gap_set1 for gap list 2, bounded by the same shared Gap_count_i.
    ''' </summary>
    Private Sub gap_set2()
        '間隙種別の設定
        Me.GapKind2ComboBox.Items.Clear()

        Dim k As Integer
        For k = 0 To Gap_count_i
            Me.GapKind2ComboBox.Items.Add(WelbeRa.Gap_name(k))
        Next k
        Me.GapKind2ComboBox.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' The same rebuild as gap_set1 for gap list 3.
    ''' </summary>
    Private Sub gap_set3()
        '間隙種別の設定
        Me.GapKind3ComboBox.Items.Clear()

        Dim k As Integer
        For k = 0 To Gap_count_i
            Me.GapKind3ComboBox.Items.Add(WelbeRa.Gap_name(k))
        Next k
        Me.GapKind3ComboBox.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' The same rebuild as gap_set1 for gap list 4.
    ''' </summary>
    Private Sub gap_set4()
        '間隙種別の設定
        Me.GapKind4ComboBox.Items.Clear()

        Dim k As Integer
        For k = 0 To Gap_count_i
            Me.GapKind4ComboBox.Items.Add(WelbeRa.Gap_name(k))
        Next k
        Me.GapKind4ComboBox.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' The same rebuild as gap_set1 for gap list 5.
    ''' </summary>
    Private Sub gap_set5()
        '間隙種別の設定
        Me.GapKind5ComboBox.Items.Clear()

        Dim k As Integer
        For k = 0 To Gap_count_i
            Me.GapKind5ComboBox.Items.Add(WelbeRa.Gap_name(k))
        Next k
        Me.GapKind5ComboBox.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' When def_btn_Flag is 0, a kind change simply refills thickness list 1. Otherwise the kind is
    ''' forced back to the first entry before the refill.
    ''' </summary>
    Private Sub KindComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles KindComboBox1.SelectedIndexChanged
        If def_btn_Flag = 0 Then
            Me.nominal_thickness_set1()
        Else
            ' If the index was not already 0, this assignment raises this handler again. The inner
            ' call refills the list and returns, then the outer call refills it a second time with
            ' the same result.
            Me.KindComboBox1.SelectedIndex = 0
            Me.nominal_thickness_set1()
        End If
    End Sub

    ''' <summary>
    ''' When def_btn_Flag is 0, a kind change refills thickness list 2. Otherwise SelectedItem is
    ''' first assigned an empty string, and then the list is refilled for whatever selection
    ''' remains.
    ''' </summary>
    Private Sub KindComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles KindComboBox2.SelectedIndexChanged
        If def_btn_Flag = 0 Then
            Me.nominal_thickness_set2()
        Else
            Me.KindComboBox2.SelectedItem = ""
            Me.nominal_thickness_set2()
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the box 2 handler, for kind box 3 and thickness list 3.
    ''' </summary>
    Private Sub KindComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles KindComboBox3.SelectedIndexChanged
        If def_btn_Flag = 0 Then
            Me.nominal_thickness_set3()
        Else
            Me.KindComboBox3.SelectedItem = ""
            Me.nominal_thickness_set3()
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the box 2 handler, for kind box 4 and thickness list 4.
    ''' </summary>
    Private Sub KindComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles KindComboBox4.SelectedIndexChanged
        If def_btn_Flag = 0 Then
            Me.nominal_thickness_set4()
        Else
            Me.KindComboBox4.SelectedItem = ""
            Me.nominal_thickness_set4()
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the box 2 handler, for kind box 5 and thickness list 5.
    ''' </summary>
    Private Sub KindComboBox5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles KindComboBox5.SelectedIndexChanged
        If def_btn_Flag = 0 Then
            Me.nominal_thickness_set5()
        Else
            Me.KindComboBox5.SelectedItem = ""
            Me.nominal_thickness_set5()
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the box 2 handler, for kind box 6 and thickness list 6.
    ''' </summary>
    Private Sub KindComboBox6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles KindComboBox6.SelectedIndexChanged
        If def_btn_Flag = 0 Then
            Me.nominal_thickness_set6()
        Else
            Me.KindComboBox6.SelectedItem = ""
            Me.nominal_thickness_set6()
        End If
    End Sub

End Class
