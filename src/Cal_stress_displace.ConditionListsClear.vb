' Builds and resets the input side of a glass stress and displacement form: it fills combo boxes
' from the shared WelbeRa tables, enables the controls that suit the chosen support type, and
' blanks the displayed values. WelbeRa.Siji_No is the shared state that drives everything. The
' support combo's index is copied into it as 0–5, and a rib choice under four-edge support turns
' it into 6. The glass, thickness and gap fillers all branch on it, so it must be set before they
' run. A glass kind must be chosen before its thickness list can be built from the table row that
' kind maps to.
Partial Public Class Cal_stress_displace
    Inherits System.Windows.Forms.Form

    '計算条件設定時の文字
    '-----------------------------------------------------------------------------------------------
    Private Sub disp_character2()

        ' Condition labels sit on a grid of dy-pixel rows starting at (xc1, yc1). Rows 7 and 10
        ' are left empty as spacers, and ComLbl8_2 shares row 8 with ComLbl8, shifted 55 px to the
        ' right.
        ComLbl1.Location = New System.Drawing.Point(xc1, yc1 + 0 * dy)
        ComLbl2.Location = New System.Drawing.Point(xc1, yc1 + 1 * dy)
        ComLbl3.Location = New System.Drawing.Point(xc1, yc1 + 2 * dy)
        ComLbl4.Location = New System.Drawing.Point(xc1, yc1 + 3 * dy)
        ComLbl5.Location = New System.Drawing.Point(xc1, yc1 + 4 * dy)
        ComLbl6.Location = New System.Drawing.Point(xc1, yc1 + 5 * dy)
        ComLbl7.Location = New System.Drawing.Point(xc1, yc1 + 6 * dy)
        ComLbl8.Location = New System.Drawing.Point(xc1, yc1 + 8 * dy)
        ComLbl8_2.Location = New System.Drawing.Point(xc1 + 55, yc1 + 8 * dy)
        ComLbl9.Location = New System.Drawing.Point(xc1, yc1 + 9 * dy)
        ComLbl10.Location = New System.Drawing.Point(xc1, yc1 + 11 * dy)
        ComLbl11.Location = New System.Drawing.Point(xc1, yc1 + 12 * dy)
        ComLbl12.Location = New System.Drawing.Point(xc1, yc1 + 13 * dy)
        ComLbl13.Location = New System.Drawing.Point(xc1, yc1 + 14 * dy)
        ComLbl14.Location = New System.Drawing.Point(xc1, yc1 + 15 * dy)
        ComLbl15.Location = New System.Drawing.Point(xc1, yc1 + 16 * dy)
        ComLbl16.Location = New System.Drawing.Point(xc1, yc1 + 17 * dy)
        ComLbl17.Location = New System.Drawing.Point(xc1, yc1 + 18 * dy)
        ComLbl18.Location = New System.Drawing.Point(xc1, yc1 + 19 * dy)
        ComLbl19.Location = New System.Drawing.Point(xc1, yc1 + 20 * dy)
        ComLbl20.Location = New System.Drawing.Point(xc1, yc1 + 21 * dy)

        ' Value labels use their own origin (xv1, yv1) with the same row pitch. They start at row
        ' 1 and skip rows 3, 7 and 10, so the number in a name is not its row; for example,
        ' ComValLbl3 sits at yv1 + 4*dy.
        ComValLbl1.Location = New System.Drawing.Point(xv1, yv1 + 1 * dy)
        ComValLbl2.Location = New System.Drawing.Point(xv1, yv1 + 2 * dy)
        ComValLbl3.Location = New System.Drawing.Point(xv1, yv1 + 4 * dy)
        ComValLbl4.Location = New System.Drawing.Point(xv1, yv1 + 5 * dy)
        ComValLbl5.Location = New System.Drawing.Point(xv1, yv1 + 6 * dy)
        ComValLbl6.Location = New System.Drawing.Point(xv1, yv1 + 8 * dy)
        ComValLbl7.Location = New System.Drawing.Point(xv1, yv1 + 9 * dy)
        ComValLbl8.Location = New System.Drawing.Point(xv1, yv1 + 11 * dy)
        ComValLbl9.Location = New System.Drawing.Point(xv1, yv1 + 12 * dy)
        ComValLbl10.Location = New System.Drawing.Point(xv1, yv1 + 13 * dy)
        ComValLbl11.Location = New System.Drawing.Point(xv1, yv1 + 14 * dy)
        ComValLbl12.Location = New System.Drawing.Point(xv1, yv1 + 15 * dy)
        ComValLbl13.Location = New System.Drawing.Point(xv1, yv1 + 16 * dy)
        ComValLbl14.Location = New System.Drawing.Point(xv1, yv1 + 17 * dy)
        ComValLbl15.Location = New System.Drawing.Point(xv1, yv1 + 18 * dy)
        ComValLbl16.Location = New System.Drawing.Point(xv1, yv1 + 19 * dy)
        ComValLbl17.Location = New System.Drawing.Point(xv1, yv1 + 20 * dy)
        ComValLbl18.Location = New System.Drawing.Point(xv1, yv1 + 21 * dy)

    End Sub

    ''' <summary>
    ''' Item order is the support code, because clear_condition copies SelectedIndex straight into
    ''' Siji_No: 0–2 are four-, three- and two-edge support, 3 is DPG, 4 is EPG and 5 is PFG. Items
    ''' are appended without clearing, so each call adds six more.
    ''' </summary>
    Private Sub SD_support_set()
        'コンボボックス(担持条件)に要素を追加する
        SijiComboBox.Items.Add("4辺支持")
        SijiComboBox.Items.Add("3辺支持")
        SijiComboBox.Items.Add("2辺支持")
        SijiComboBox.Items.Add("DPG")
        SijiComboBox.Items.Add("EPG")
        SijiComboBox.Items.Add("PFG")
    End Sub

    ''' <summary>
    ''' Rebuilds all four glass-kind lists for the current Siji_No, then selects layer 1 and leaves
    ''' layers 2–4 unselected.
    ''' </summary>
    Private Sub SD_glass_kind_set()
        Dim Gno As Integer

        Glass1ComboBox.Items.Clear()
        Glass2ComboBox.Items.Clear()
        Glass3ComboBox.Items.Clear()
        Glass4ComboBox.Items.Clear()

        ' Outside DPG, each list gets G_name(0) through G_name(G_hinshu_Cnt − 2); with
        ' G_hinshu_Cnt = 5 that is four names, indices 0–3. Under DPG only layers 1 and 2 get one
        ' name each, G_name(G_hinshu_Cnt − 1) and G_name(G_hinshu_Cnt), which are 4 and 5 in the
        ' same example.
        If WelbeRa.Siji_No <> 3 Then
            ''コンボボックス(ガラスの種類)に要素を追加する(建設省公表標準図集)
            For Gno = 0 To WelbeRa.G_hinshu_Cnt - 2
                Glass1ComboBox.Items.Add(WelbeRa.G_name(Gno))
                Glass2ComboBox.Items.Add(WelbeRa.G_name(Gno))
                Glass3ComboBox.Items.Add(WelbeRa.G_name(Gno))
                Glass4ComboBox.Items.Add(WelbeRa.G_name(Gno))
            Next Gno
        ElseIf WelbeRa.Siji_No = 3 Then
            ''コンボボックス(ガラスの種類)に要素を追加する(独自のガラス図集)
            Glass1ComboBox.Items.Add(WelbeRa.G_name(WelbeRa.G_hinshu_Cnt - 1))
            Glass2ComboBox.Items.Add(WelbeRa.G_name(WelbeRa.G_hinshu_Cnt))
        End If

        ' Setting index 0 on an empty list throws ArgumentOutOfRangeException, so the name table
        ' must yield at least one entry for layer 1.
        Glass1ComboBox.SelectedIndex = 0
        Glass2ComboBox.SelectedIndex = -1
        Glass3ComboBox.SelectedIndex = -1
        Glass4ComboBox.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Fills layer 1's thickness list from the G_NomThick row of the selected kind and preselects
    ''' the first thickness.
    ''' </summary>
    Private Sub SD_nominal_thickness_set1()
        'コンボボックス(建設省公表標準図集の場合)に要素を追加する(建設省公表標準図集)
        Dim Tno As Integer
        GlassT1ComboBox.Items.Clear()

        If Not Glass1ComboBox.SelectedIndex = -1 Then
            If WelbeRa.Siji_No <> 3 Then

                ' num_G_thick holds the last thickness index, not a count; a value of 3 adds four
                ' thicknesses, Tno 0–3.
                For Tno = 0 To WelbeRa.num_G_thick(Glass1ComboBox.SelectedIndex)
                    GlassT1ComboBox.Items.Add(WelbeRa.G_NomThick(Glass1ComboBox.SelectedIndex, Tno))
                Next Tno
            ElseIf WelbeRa.Siji_No = 3 Then
                ' Under DPG, index 0 of Glass1 maps to row G_hinshu_Cnt − 1, the same row whose
                ' name SD_glass_kind_set put in that list.
                For Tno = 0 To WelbeRa.num_G_thick(Glass1ComboBox.SelectedIndex + WelbeRa.G_hinshu_Cnt - 1)
                    GlassT1ComboBox.Items.Add(WelbeRa.G_NomThick(Glass1ComboBox.SelectedIndex + WelbeRa.G_hinshu_Cnt - 1, Tno))
                Next Tno
            End If
            GlassT1ComboBox.SelectedIndex = 0
        Else
            ' With no kind chosen, the thickness box is left with empty text and no items.
            GlassT1ComboBox.Text = ""
            GlassT1ComboBox.Items.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Works like SD_nominal_thickness_set1 for layer 2, but the DPG offset is G_hinshu_Cnt, one
    ''' row further, to match the single name placed in Glass2ComboBox.
    ''' </summary>
    Private Sub SD_nominal_thickness_set2()
        'コンボボックス(公称厚さ)に要素を追加する(建設省公表標準図集)
        Dim Tno As Integer
        GlassT2ComboBox.Items.Clear()

        If Not Glass2ComboBox.SelectedIndex = -1 Then
            If WelbeRa.Siji_No <> 3 Then
                For Tno = 0 To WelbeRa.num_G_thick(Glass2ComboBox.SelectedIndex)
                    GlassT2ComboBox.Items.Add(WelbeRa.G_NomThick(Glass2ComboBox.SelectedIndex, Tno))
                Next Tno
            ElseIf WelbeRa.Siji_No = 3 Then
                For Tno = 0 To WelbeRa.num_G_thick(Glass2ComboBox.SelectedIndex + WelbeRa.G_hinshu_Cnt)
                    GlassT2ComboBox.Items.Add(WelbeRa.G_NomThick(Glass2ComboBox.SelectedIndex + WelbeRa.G_hinshu_Cnt, Tno))
                Next Tno
            End If
            GlassT2ComboBox.SelectedIndex = 0
        Else
            GlassT2ComboBox.Text = ""
            GlassT2ComboBox.Items.Clear()
        End If


    End Sub

    ''' <summary>
    ''' Layers 3 and 4 have no DPG branch. Under DPG their kind lists are empty and disabled, so
    ''' SelectedIndex stays −1 and only the clearing path runs.
    ''' </summary>
    Private Sub SD_nominal_thickness_set3()
        'コンボボックス(公称厚さ)に要素を追加する(建設省公表標準図集)
        Dim Tno As Integer
        GlassT3ComboBox.Items.Clear()

        If Not Glass3ComboBox.SelectedIndex = -1 Then
            ''コンボボックス(公称厚さ)に要素を追加する(建設省公表標準図集)
            For Tno = 0 To WelbeRa.num_G_thick(Glass3ComboBox.SelectedIndex)
                GlassT3ComboBox.Items.Add(WelbeRa.G_NomThick(Glass3ComboBox.SelectedIndex, Tno))
            Next Tno
            GlassT3ComboBox.SelectedIndex = 0
        Else
            GlassT3ComboBox.Text = ""
            GlassT3ComboBox.Items.Clear()
        End If
    End Sub

    Private Sub SD_nominal_thickness_set4()
        'コンボボックス(公称厚さ)に要素を追加する(建設省公表標準図集)
        Dim Tno As Integer
        GlassT4ComboBox.Items.Clear()

        If Not Glass4ComboBox.SelectedIndex = -1 Then
            ''コンボボックス(公称厚さ)に要素を追加する(建設省公表標準図集)
            For Tno = 0 To WelbeRa.num_G_thick(Glass4ComboBox.SelectedIndex)
                GlassT4ComboBox.Items.Add(WelbeRa.G_NomThick(Glass4ComboBox.SelectedIndex, Tno))
            Next Tno
            GlassT4ComboBox.SelectedIndex = 0
        Else
            GlassT4ComboBox.Text = ""
            GlassT4ComboBox.Items.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Adds the first three Plan_Siji_Name entries and preselects the first. The list is appended
    ''' to, not cleared.
    ''' </summary>
    Private Sub SD_DPG_num_sup_set()
        Dim dno As Integer

        For dno = 0 To 2
            DPGSupComboBox.Items.Add(WelbeRa.Plan_Siji_Name(dno))
        Next dno
        DPGSupComboBox.SelectedIndex = 0

    End Sub

    Private Sub SD_EPG_sup_type_set()
        Dim dno As Integer

        ' The upper bound EpgTypeNo − 7 yields EpgTypeNo − 6 entries; EpgTypeNo = 10 lists
        ' EpgType(0) through EpgType(3).
        For dno = 0 To WelbeRa.EpgTypeNo - 7
            EPGSupComboBox.Items.Add(WelbeRa.EpgType(dno))
        Next dno
        EPGSupComboBox.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' The index order is read by StfTypeComboBox_SelectedIndexChanged: 0 means no rib, 1 both
    ''' sides, 2 one side.
    ''' </summary>
    Private Sub SD_stiff_type_set()
        'コンボボックス(リブの付き方)に要素を追加する
        StfTypeComboBox.Items.Add("なし")
        StfTypeComboBox.Items.Add("両側")
        StfTypeComboBox.Items.Add("片側")

    End Sub

    ''' <summary>
    ''' Refills gap list 1 for the current support code, selects its first entry and keeps the gap
    ''' thickness box disabled.
    ''' </summary>
    Private Sub SD_gap_set1()
        Dim Gno As Integer

        Gap1ComboBox.Items.Clear()

        Select Case WelbeRa.Siji_No
            ' Codes 0, 1, 2 and 6 list Gap_name(0..Gap_count), which is Gap_count + 1 entries;
            ' codes 3–5 drop the last name. With Gap_count = 4 that is five entries against four.
            ' Any other code leaves the list empty, and the SelectedIndex = 0 below then throws.
            Case 0, 1, 2, 6
                For Gno = 0 To WelbeRa.Gap_count
                    Gap1ComboBox.Items.Add(WelbeRa.Gap_name(Gno))
                Next Gno
            Case 3, 4, 5
                For Gno = 0 To WelbeRa.Gap_count - 1
                    Gap1ComboBox.Items.Add(WelbeRa.Gap_name(Gno))
                Next Gno
        End Select
        Gap1ComboBox.SelectedIndex = 0
        GapT1TextBox.Enabled = False

    End Sub

    ''' <summary>
    ''' Same as SD_gap_set1, for the second gap.
    ''' </summary>
    Private Sub SD_gap_set2()
        Dim Gno As Integer
        Gap2ComboBox.Items.Clear()
        Select Case WelbeRa.Siji_No
            Case 0, 1, 2, 6
                For Gno = 0 To WelbeRa.Gap_count
                    Gap2ComboBox.Items.Add(WelbeRa.Gap_name(Gno))
                Next Gno
            Case 3, 4, 5
                For Gno = 0 To WelbeRa.Gap_count - 1
                    Gap2ComboBox.Items.Add(WelbeRa.Gap_name(Gno))
                Next Gno
        End Select
        Gap2ComboBox.SelectedIndex = 0
        GapT2TextBox.Enabled = False


    End Sub

    ''' <summary>
    ''' Same as SD_gap_set1, for the third gap.
    ''' </summary>
    Private Sub SD_gap_set3()
        Dim Gno As Integer
        Gap3ComboBox.Items.Clear()
        Select Case WelbeRa.Siji_No
            Case 0, 1, 2, 6
                For Gno = 0 To WelbeRa.Gap_count
                    Gap3ComboBox.Items.Add(WelbeRa.Gap_name(Gno))
                Next Gno
            Case 3, 4, 5
                For Gno = 0 To WelbeRa.Gap_count - 1
                    Gap3ComboBox.Items.Add(WelbeRa.Gap_name(Gno))
                Next Gno
        End Select
        Gap3ComboBox.SelectedIndex = 0
        GapT3TextBox.Enabled = False

    End Sub

    ''' <summary>
    ''' Either rib type turns four-edge support into code 6, which the gap fillers treat like code
    ''' 0; choosing no rib restores 0. The handler writes Siji_No whatever the support, but
    ''' clear_condition disables this combo outside code 0.
    ''' </summary>
    Private Sub StfTypeComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StfTypeComboBox.SelectedIndexChanged

        If StfTypeComboBox.SelectedIndex = 1 Or StfTypeComboBox.SelectedIndex = 2 Then
            WelbeRa.Siji_No = 6
            RibTTextBox.Enabled = True
        Else
            WelbeRa.Siji_No = 0
            RibTTextBox.Enabled = False
        End If

        ' Refreshes the labels through disp_character, not disp_character2, so they match the new
        ' code.
        disp_character()

    End Sub

    ''' <summary>
    ''' Any change of support type resets the glass, gap and condition displays.
    ''' </summary>
    Private Sub SijiComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SijiComboBox.SelectedIndexChanged
        clear_condition()
    End Sub

    ''' <summary>
    ''' Resets selections, stores the new support code, sets which controls are enabled, blanks the
    ''' condition values and rebuilds the lists for that code, in that order.
    ''' </summary>
    Private Sub clear_condition()

        ' Runs before Siji_No changes, so it resets selections inside lists still built for the
        ' previous support. Glass1ComboBox and GlassT1ComboBox need at least one item here, or
        ' setting index 0 throws.
        clear_glass_gap()
        ' This must come before SD_glass_kind_set and SD_gap_set*, which branch on Siji_No.
        WelbeRa.Siji_No = SijiComboBox.SelectedIndex

        Select Case WelbeRa.Siji_No
            Case 0
                StfTypeComboBox.Enabled = True
                ' Four-edge support resets the rib type to none. If the index changes, the handler
                ' also sets Siji_No to 0 and disables RibTTextBox.
                StfTypeComboBox.SelectedIndex = 0

                If StfTypeComboBox.SelectedIndex = 0 Then
                    RibTTextBox.Enabled = False
                Else
                    WelbeRa.Siji_No = 6
                    RibTTextBox.Enabled = True
                End If
                DPGSupComboBox.Enabled = False
                EPGSupComboBox.Enabled = False
                EPGButton.Enabled = False
                PFGLenTextBox.Enabled = False
                SupLButton.Enabled = False

            Case 1, 2
                StfTypeComboBox.Enabled = False
                RibTTextBox.Enabled = False
                DPGSupComboBox.Enabled = False
                EPGSupComboBox.Enabled = False
                EPGButton.Enabled = False
                PFGLenTextBox.Enabled = False
                SupLButton.Enabled = False

            ' DPG enables only the support-count combo among the support-specific controls.
            Case 3
                StfTypeComboBox.Enabled = False
                RibTTextBox.Enabled = False
                DPGSupComboBox.Enabled = True
                EPGSupComboBox.Enabled = False
                EPGButton.Enabled = False
                PFGLenTextBox.Enabled = False
                SupLButton.Enabled = False
            ' EPG enables its type combo and EPGButton; PFG (case 5) enables the length box and
            ' SupLButton instead.
            Case 4
                StfTypeComboBox.Enabled = False
                RibTTextBox.Enabled = False
                DPGSupComboBox.Enabled = False
                EPGSupComboBox.Enabled = True
                EPGButton.Enabled = True
                PFGLenTextBox.Enabled = False
                SupLButton.Enabled = False
            Case 5
                StfTypeComboBox.Enabled = False
                RibTTextBox.Enabled = False
                DPGSupComboBox.Enabled = False
                EPGSupComboBox.Enabled = False
                EPGButton.Enabled = False
                PFGLenTextBox.Enabled = True
                SupLButton.Enabled = True
        End Select

        ' Checks the code left by the first Select. DPG enables two glass layers and one gap,
        ' matching the lists SD_glass_kind_set fills for it. Every case keeps the gap thickness
        ' boxes disabled.
        Select Case WelbeRa.Siji_No
            Case 0, 1, 2, 4, 5
                Glass1ComboBox.Enabled = True
                Glass2ComboBox.Enabled = True
                Glass3ComboBox.Enabled = True
                Glass4ComboBox.Enabled = True
                GlassT1ComboBox.Enabled = True
                GlassT2ComboBox.Enabled = True
                GlassT3ComboBox.Enabled = True
                GlassT4ComboBox.Enabled = True
                Gap1ComboBox.Enabled = True
                Gap2ComboBox.Enabled = True
                Gap3ComboBox.Enabled = True
                GapT1TextBox.Enabled = False
                GapT2TextBox.Enabled = False
                GapT3TextBox.Enabled = False

            Case 3
                Glass1ComboBox.Enabled = True
                Glass2ComboBox.Enabled = True
                Glass3ComboBox.Enabled = False
                Glass4ComboBox.Enabled = False
                GlassT1ComboBox.Enabled = True
                GlassT2ComboBox.Enabled = True
                GlassT3ComboBox.Enabled = False
                GlassT4ComboBox.Enabled = False
                Gap1ComboBox.Enabled = True
                Gap2ComboBox.Enabled = False
                Gap3ComboBox.Enabled = False
                GapT1TextBox.Enabled = False
                GapT2TextBox.Enabled = False
                GapT3TextBox.Enabled = False
        End Select

        ' After the enable states are set, the displayed values are blanked and the lists rebuilt
        ' for the new code.
        clear_disp_condition()
        SD_glass_kind_set()
        SD_gap_set1()
        SD_gap_set2()
        SD_gap_set3()

        disp_character()

    End Sub

    ''' <summary>
    ''' Resets all 18 value labels placed by disp_character2 to "-".
    ''' </summary>
    Private Sub clear_disp_condition()

        ComValLbl1.Text = "-"
        ComValLbl2.Text = "-"
        ComValLbl3.Text = "-"
        ComValLbl4.Text = "-"
        ComValLbl5.Text = "-"
        ComValLbl6.Text = "-"
        ComValLbl7.Text = "-"
        ComValLbl8.Text = "-"
        ComValLbl9.Text = "-"
        ComValLbl10.Text = "-"
        ComValLbl11.Text = "-"
        ComValLbl12.Text = "-"
        ComValLbl13.Text = "-"
        ComValLbl14.Text = "-"
        ComValLbl15.Text = "-"
        ComValLbl16.Text = "-"
        ComValLbl17.Text = "-"
        ComValLbl18.Text = "-"

    End Sub

    ''' <summary>
    ''' Resets the support, DPG and EPG/PFG result labels to "-".
    ''' </summary>
    Private Sub clear_disp_result()
        SuppValLbl1.Text = "-"
        SuppValLbl2.Text = "-"
        SuppValLbl3.Text = "-"
        SuppValLbl4.Text = "-"
        SuppValLbl5.Text = "-"
        DpgValLbl1.Text = "-"
        DpgValLbl2.Text = "-"
        DpgValLbl3.Text = "-"
        EpfPfgValLbl1.Text = "-"
        EpfPfgValLbl2.Text = "-"
        EpfPfgValLbl3.Text = "-"
        EpfPfgValLbl4.Text = "-"
        EpfPfgValLbl5.Text = "-"
        EpfPfgValLbl6.Text = "-"
        EpfPfgValLbl7.Text = "-"
        EpfPfgValLbl8.Text = "-"
        EpfPfgValLbl9.Text = "-"
        EpfPfgValLbl10.Text = "-"
        EpfPfgValLbl11.Text = "-"
        EpfPfgValLbl12.Text = "-"
        EpfPfgValLbl13.Text = "-"
        EpfPfgValLbl14.Text = "-"
    End Sub

    ''' <summary>
    ''' Num_glass(0, 0) ends as the number of chosen layers minus one. With Glass1 and Glass2 chosen
    ''' it is −1 + 1 + 1 = 1, and with none it is −1. Each combo counts on its own, so layers 1 and
    ''' 3 chosen also give 1.
    ''' </summary>
    Private Sub count_glass()
        WelbeRa.Num_glass(0, 0) = -1

        If Not Glass1ComboBox.SelectedIndex = -1 Then
            WelbeRa.Num_glass(0, 0) = WelbeRa.Num_glass(0, 0) + 1
        End If
        If Not Glass2ComboBox.SelectedIndex = -1 Then
            WelbeRa.Num_glass(0, 0) = WelbeRa.Num_glass(0, 0) + 1
        End If
        If Not Glass3ComboBox.SelectedIndex = -1 Then
            WelbeRa.Num_glass(0, 0) = WelbeRa.Num_glass(0, 0) + 1
        End If
        If Not Glass4ComboBox.SelectedIndex = -1 Then
            WelbeRa.Num_glass(0, 0) = WelbeRa.Num_glass(0, 0) + 1
        End If

    End Sub

    ''' <summary>
    ''' clear_condition runs first because setting SijiComboBox to 0 raises SelectedIndexChanged
    ''' only when the index actually changes. When the index changes, clear_condition runs a second
    ''' time and leaves four-edge lists.
    ''' </summary>
    Private Sub ClearButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearButton.Click
        clear_condition()
        SijiComboBox.SelectedIndex = 0
        GlsWTextBox.Text = ""
        GlsHTextBox.Text = ""
        Load1TextBox.Text = ""
        Load2TextBox.Text = ""
        Load3TextBox.Text = ""
        ' RadioButton1 is the option read_load_input maps to sd_load_Flag 0.
        RadioButton1.Checked = True
    End Sub

    ''' <summary>
    ''' Changes only selections and gap texts; the list contents stay as they were.
    ''' </summary>
    Private Sub clear_glass_gap()
        Glass1ComboBox.SelectedIndex = 0
        Glass2ComboBox.SelectedIndex = -1
        Glass3ComboBox.SelectedIndex = -1
        Glass4ComboBox.SelectedIndex = -1
        GlassT1ComboBox.SelectedIndex = 0
        GlassT2ComboBox.SelectedIndex = -1
        GlassT3ComboBox.SelectedIndex = -1
        GlassT4ComboBox.SelectedIndex = -1

        ' Gaps are left unselected here, and the SD_gap_set* methods select their first entry
        ' again after refilling.
        Gap1ComboBox.SelectedIndex = -1
        Gap2ComboBox.SelectedIndex = -1
        Gap3ComboBox.SelectedIndex = -1
        GapT1TextBox.Text = ""
        GapT2TextBox.Text = ""
        GapT3TextBox.Text = ""
    End Sub

    ''' <summary>
    ''' Maps the three load radio buttons to 0, 1 and 2. If none is checked, sd_load_Flag keeps its
    ''' earlier value.
    ''' </summary>
    Private Sub read_load_input()
        If RadioButton1.Checked = True Then
            WelbeRa.sd_load_Flag = 0
        ElseIf RadioButton2.Checked = True Then
            WelbeRa.sd_load_Flag = 1
        ElseIf RadioButton3.Checked = True Then
            WelbeRa.sd_load_Flag = 2
        End If
    End Sub

    ''' <summary>
    ''' Zeroes only these four entries, with first index 0 and 1, middle index 0 and last index 0
    ''' and 1; every other entry of P_S_sd keeps its value.
    ''' </summary>
    Private Sub clear_allowable_stress()
        WelbeRa.P_S_sd(0, 0, 0) = 0
        WelbeRa.P_S_sd(0, 0, 1) = 0
        WelbeRa.P_S_sd(1, 0, 0) = 0
        WelbeRa.P_S_sd(1, 0, 1) = 0
    End Sub

End Class
