' Copies the calculation settings of one cell in the 5×5 button grid onto other cells. The menu
' item or the copy button puts the form into selection mode (CopyBtn_Flag = 1). copy_set_data then
' saves a source cell's values from WelbeRa's per-cell arrays into WelbeRa's single-set copy_*
' buffers, plus the form's own copy_G_KindComb_Indx. paste_set_data writes that saved set into
' every cell whose btn_Flat_Flag is 1. OK pastes and then resets the buffers, the selection flags
' and the copy controls, while Cancel does the same resets without pasting; which optional groups
' are copied or pasted depends on WelbeRa.Cal_No and WelbeRa.Siji_No as read during each call.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Collections.Generic
Imports System.Text.RegularExpressions    ' 正規表現

Partial Public Class set_calc_condition
    Inherits System.Windows.Forms.Form

    '<システムタスクバー>
    ' クリック時（コピー）
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click

        ' Enters selection mode; this path enables only the Cancel button and leaves
        ' CopyOKButton's enabled state as it already was.
        CopyBtn_Flag = 1        ' 選択
        CopyLabel.Text = "コピー元を選択してください"
        CopyCancelButton.Enabled = True
    End Sub

    ' クリック時（複写）
    Private Sub CopyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyButton.Click

        ' Same selection mode as the menu item, but here OK is enabled at once so the paste can be
        ' confirmed.
        CopyBtn_Flag = 1        ' 選択
        CopyLabel.Text = "コピー元を選択してください"
        CopyOKButton.Enabled = True
        CopyCancelButton.Enabled = True

    End Sub

    '<コピーOKクリック>
    Private Sub CopyOKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyOKButton.Click

        ' 全ボタンクリア（初期化）
        Call num_btn_clear()

        ' 貼り付け
        Call paste_set_data()

        ' クリア
        Call clear_copy_set_data()

        ' フラッグクリア
        For list1 As Integer = 0 To 5 - 1
            ' The selection flags are cleared only after paste_set_data has run, because it reads
            ' btn_Flat_Flag to choose the target cells; clearing them first would leave no cell to
            ' paste into.
            For list2 As Integer = 0 To 5 - 1
                btn_Flat_Flag(list1, list2) = 0
            Next list2
        Next list1
        ' Leaves selection mode and restores the label and both buttons to their idle state, the
        ' same end state as the Cancel path.
        CopyBtn_Flag = 0
        CopyLabel.Text = ""
        CopyOKButton.Enabled = False
        CopyCancelButton.Enabled = False

    End Sub

    '<コピーキャンセルクリック>
    Private Sub CopyCancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyCancelButton.Click

        ' 全ボタンクリア（初期化）
        Call num_btn_clear()

        ' クリア
        Call clear_copy_set_data()

        ' フラッグクリア
        For list1 As Integer = 0 To 5 - 1
            ' Same reset as OK but without pasting, so every cell's WelbeRa data stays as it was.
            For list2 As Integer = 0 To 5 - 1
                btn_Flat_Flag(list1, list2) = 0
            Next list2
        Next list1
        CopyBtn_Flag = 0
        CopyLabel.Text = ""
        CopyOKButton.Enabled = False
        CopyCancelButton.Enabled = False

    End Sub

    ''' <summary>
    ''' Saves cell (ni, nk) into the copy_* buffers; each buffer holds one cell's worth, so a later
    ''' call replaces the earlier copy. The last array index runs over 3 sizes, 6 glass entries, 5
    ''' gaps between up to 6 panes, 2 calculation thicknesses and 3 air-layer values.
    ''' </summary>
    Private Sub copy_set_data(ByVal ni, ByVal nk)

        '--- 計算条件 ---

        WelbeRa.copy_Calc_Flag = WelbeRa.Calc_Flag(ni, nk)          ' 計算条件

        For list = 0 To 3 - 1
            WelbeRa.copy_K_G_Size(list) = WelbeRa.K_G_Size(ni, nk, list)        ' 部材の寸法（0:間口 ,1:高さ, 2:小口 【連層はLH】）
        Next

        WelbeRa.copy_K_G_Siji = WelbeRa.K_G_Siji(ni, nk)                    ' 部材の指示（梁、枠）

        WelbeRa.copy_K_G_Siji_DPG = WelbeRa.K_G_Siji_DPG(ni, nk)            ' 部材の指示（DPG入力）

        WelbeRa.copy_K_G_Siji_EPG = WelbeRa.K_G_Siji_EPG(ni, nk)            ' 部材の指示（エッジ寸法入力）

        WelbeRa.copy_K_G_Siji_Rib = WelbeRa.K_G_Siji_Rib(ni, nk)            ' 部材の指示（リブ）

        WelbeRa.copy_K_G_Rib_T = WelbeRa.K_G_Rib_T(ni, nk)                  ' 部材リブ厚さ

        WelbeRa.copy_disp_STFN_Type = WelbeRa.disp_STFN_Type(ni, nk)        ' スティフナータイプ（（ｎフレームのみ  0:落とし, 1:糸鋸型(T2ステン)）

        '--- ガラス番号 ---
        For list = 0 To 6 - 1
            ' ガラス品番 K_G_No(ni, nk, ループ品番)                                 ' 最大６スパン対応(配列は-1)
            WelbeRa.copy_K_G_No(list) = WelbeRa.K_G_No(ni, nk, list)
            WelbeRa.copy_K_G_Thick_No(list) = WelbeRa.K_G_Thick_No(ni, nk, list)
        Next

        '--- ガラス間寸法 ---
        For list = 0 To 5 - 1
            WelbeRa.copy_G_G_gap(list) = WelbeRa.G_G_gap(ni, nk, list)      ' ガラス間寸法 G_G_gap(ni, nk, ループ品番)
            WelbeRa.copy_Tempo_K_G_Air_m(list) = WelbeRa.Tempo_K_G_Air_m(ni, nk, list)
        Next

        '--- アンティグレア ---
        WelbeRa.copy_glass_chk = WelbeRa.glass_chk(ni, nk)


        '--- 基本規格 ---
        For list = 0 To 6 - 1
            WelbeRa.copy_disp_G_name(list) = WelbeRa.disp_G_name(ni, nk, list)						'種類
            For list2 = 0 To 2 - 1
                WelbeRa.copy_disp_G_name2(list, list2) = WelbeRa.disp_G_name2(ni, nk, list, list2)  '種類
            Next

            WelbeRa.copy_disp_G_NomThick(list) = WelbeRa.disp_G_NomThick(ni, nk, list)
            ' This buffer is a member of the form rather than of WelbeRa, so paste_set_data also
            ' reads it from the form.
            copy_G_KindComb_Indx(list) = WelbeRa.G_KindComb_Indx(ni, nk, list)
        Next


        ' Cal_No picks the extra groups: 0 copies only the projected sizes, 1 only the surface
        ' thicknesses, 2 both; any other value copies neither.
        If (WelbeRa.Cal_No = 0) Then

            For list = 0 To 3 - 1
                WelbeRa.copy_K_G_Size_d(list) = WelbeRa.K_G_Size_d(ni, nk, list)        ' 寸法 ガラス寸法 枠引き部材の投影寸法	(0):間口 (1):高さ (2)小口

            Next

        ElseIf (WelbeRa.Cal_No = 1) Then
            '--- 検討表面 ---

            WelbeRa.copy_G_SelNomThick = WelbeRa.G_SelNomThick(0)
            ' G_SelNomThick and G_SelCalThick are read at index 0 only, not per cell, so the same
            ' value is saved whichever cell is the source.
            WelbeRa.copy_G_SelCalThick = WelbeRa.G_SelCalThick(0)

        ElseIf (WelbeRa.Cal_No = 2) Then

            WelbeRa.copy_G_SelNomThick = WelbeRa.G_SelNomThick(0)
            WelbeRa.copy_G_SelCalThick = WelbeRa.G_SelCalThick(0)

            For list = 0 To 3 - 1
                WelbeRa.copy_K_G_Size_d(list) = WelbeRa.K_G_Size_d(ni, nk, list)        ' 寸法 ガラス寸法 枠引き部材の投影寸法	(0):間口 (1):高さ (2)小口

            Next

        End If

        ' Siji_No 3 also saves the single Planar_Num value, which does not depend on ni and nk.
        If (WelbeRa.Siji_No = 3) Then
            WelbeRa.copy_Planar_Num = WelbeRa.Planar_Num
            For list = 0 To 2 - 1
                WelbeRa.copy_K_G_Cal_T(list) = WelbeRa.K_G_Cal_T(ni, nk, list)          ' 複層計算ガラス厚さ（0:下側 ,1:上側）、	単板計算ガラス厚さ（0を使用）
            Next

        End If

        If (WelbeRa.Siji_No = 4) Then

            WelbeRa.copy_disp_EPG_type = WelbeRa.disp_EPG_type(ni, nk)                  'EPG型式（0:1型式, 1:2型式）

        End If


        If (WelbeRa.Siji_No = 5) Then
            WelbeRa.copy_K_G_Rib_T = WelbeRa.K_G_Rib_T(ni, nk)                          ' 部材リブ厚さ
        End If

        WelbeRa.copy_Num_glass = WelbeRa.Num_glass(ni, nk)                              ' ガラスの面数	（0）：単層、（1）：複層
        WelbeRa.copy_K_G_kousei = WelbeRa.K_G_kousei(ni, nk)                            ' ガラスの構成/中空層		（0）：ガラスのみ、（1）：ガラスオンリーペア	（0）：自動、（1）：手動
        WelbeRa.copy_K_G_kousei_m = WelbeRa.K_G_kousei_m(ni, nk)                        ' ガラスの構成/中空層		（0）：ガラスのみ、（1）：ガラスオンリーペア	（0）：自動、（1）：手動

        WelbeRa.copy_SpaciaFlag = WelbeRa.SpaciaFlag(ni, nk)                            ' 構成判定"　　       スペーサー（有り:1、無し:0）        アンティグレア（有り:1、無し:0）
        WelbeRa.copy_Spacia_ami_Flag = WelbeRa.Spacia_ami_Flag(ni, nk)                  ' 構成判定"           スペーサー（黒）:2
        ' This runs for every Siji_No, so both calculation thicknesses are saved even when the
        ' Siji_No 3 branch above was skipped.
        For list = 0 To 2 - 1
            WelbeRa.copy_K_G_Cal_T(list) = WelbeRa.K_G_Cal_T(ni, nk, list)              ' 複層計算ガラス厚さ（0:下側 ,1:上側）、	単板計算ガラス厚さ（0を使用）
        Next

        WelbeRa.copy_K_G_Air = WelbeRa.K_G_Air(ni, nk)                                  ' 中空層(エアー)の結果(0:ガラス無し 1:計算中空層(エアー))
        For list = 0 To 3 - 1
            WelbeRa.copy_K_G_Air_m(list) = WelbeRa.K_G_Air_m(ni, nk, list)            ' 計算単板後の中空層数値を入れる。

        Next
        WelbeRa.copy_TIG_Flag = WelbeRa.TIG_Flag(ni, nk)                              ' TIG入力（ 0:短辺 ,1:長辺）

        For list = 0 To 5 - 1
            WelbeRa.copy_disp_G_G_gap(list) = WelbeRa.disp_G_G_gap(ni, nk, list)      ' ガラスとガラスの間の寸法			現在値
        Next

        For list = 0 To 6 - 1
            WelbeRa.copy_K_G_Thick(list) = WelbeRa.K_G_Thick(ni, nk, list)          '	ガラス厚さ	(0):間口 (1):高さ・Ｌ (2)小口・H スパン数６まで対応 
        Next

    End Sub

    ''' <summary>
    ''' Writes the saved set into each selected cell and repaints that cell's button. It then calls
    ''' CalcButtonFlg once, after the whole grid has been processed.
    ''' </summary>
    Private Sub paste_set_data()

        Dim tempo_nj As Integer
        Dim tempo_nk As Integer

        ' tempo_Calc_Flag is zeroed for all 25 cells first, so afterwards it is non-zero only in
        ' cells just pasted, and only when the copied Calc_Flag was non-zero.
        For tempo_nj = 0 To 5 - 1
            For tempo_nk = 0 To 5 - 1
                WelbeRa.tempo_Calc_Flag(tempo_nj, tempo_nk) = 0
            Next tempo_nk
        Next tempo_nj


        For tempo_nj = 0 To 5 - 1
            For tempo_nk = 0 To 5 - 1


                ' Targets are chosen only by btn_Flat_Flag = 1, so any flagged cell is
                ' overwritten, the source cell included if it is flagged.
                If (btn_Flat_Flag(tempo_nj, tempo_nk) = 1) Then   ' 選択中

                    WelbeRa.tempo_Calc_Flag(tempo_nj, tempo_nk) = WelbeRa.copy_Calc_Flag
                    WelbeRa.Calc_Flag(tempo_nj, tempo_nk) = WelbeRa.tempo_Calc_Flag(tempo_nj, tempo_nk)

                    ' 寸法
                    For list = 0 To 3 - 1
                        WelbeRa.K_G_Size(tempo_nj, tempo_nk, list) = WelbeRa.copy_K_G_Size(list)
                        ' K_G_Size_d starts equal to the pasted K_G_Size; with Cal_No 0 or 2 it is
                        ' replaced below by the copied projected sizes, and otherwise it keeps
                        ' this value. Example: copied sizes (1200, 2400, 12) with Cal_No = 1 leave
                        ' K_G_Size_d = (1200, 2400, 12).
                        WelbeRa.K_G_Size_d(tempo_nj, tempo_nk, list) = WelbeRa.K_G_Size(tempo_nj, tempo_nk, list)
                    Next


                    WelbeRa.K_G_Siji(tempo_nj, tempo_nk) = WelbeRa.copy_K_G_Siji

                    WelbeRa.K_G_Siji_DPG(tempo_nj, tempo_nk) = WelbeRa.copy_K_G_Siji_DPG

                    WelbeRa.K_G_Siji_EPG(tempo_nj, tempo_nk) = WelbeRa.copy_K_G_Siji_EPG

                    WelbeRa.K_G_Siji_Rib(tempo_nj, tempo_nk) = WelbeRa.copy_K_G_Siji_Rib

                    WelbeRa.K_G_Rib_T(tempo_nj, tempo_nk) = WelbeRa.copy_K_G_Rib_T

                    WelbeRa.disp_STFN_Type(tempo_nj, tempo_nk) = WelbeRa.copy_disp_STFN_Type

                    For iu = 0 To 6 - 1
                        WelbeRa.K_G_No(tempo_nj, tempo_nk, iu) = WelbeRa.copy_K_G_No(iu)
                        WelbeRa.K_G_Thick_No(tempo_nj, tempo_nk, iu) = WelbeRa.copy_K_G_Thick_No(iu)
                    Next

                    For iu = 0 To 5 - 1
                        ' ガラス間寸法 G_G_gap(ni, nk, ループ品番)
                        WelbeRa.G_G_gap(tempo_nj, tempo_nk, iu) = WelbeRa.copy_G_G_gap(iu)
                        WelbeRa.Tempo_K_G_Air_m(tempo_nj, tempo_nk, iu) = WelbeRa.copy_Tempo_K_G_Air_m(iu)
                    Next

                    ' グリッド
                    For i = 0 To 6 - 1

                        WelbeRa.disp_G_name(tempo_nj, tempo_nk, i) = WelbeRa.copy_disp_G_name(i)	'種類
                        For i2 = 0 To 2 - 1
                            WelbeRa.disp_G_name2(tempo_nj, tempo_nk, i, i2) = WelbeRa.copy_disp_G_name2(i, i2) '種類
                        Next
                        WelbeRa.disp_G_NomThick(tempo_nj, tempo_nk, i) = WelbeRa.copy_disp_G_NomThick(i)
                        WelbeRa.G_KindComb_Indx(tempo_nj, tempo_nk, i) = copy_G_KindComb_Indx(i)
                    Next

                    ' Cal_No and Siji_No are read now, not at copy time, so these branches match
                    ' what was saved only if the two values are unchanged since copy_set_data ran.
                    If (WelbeRa.Cal_No = 0) Then
                        For list = 0 To 3 - 1
                            WelbeRa.K_G_Size_d(tempo_nj, tempo_nk, list) = WelbeRa.copy_K_G_Size_d(list)        ' 寸法 ガラス寸法 枠引き部材の投影寸法	(0):間口 (1):高さ (2)小口
                        Next

                    ElseIf (WelbeRa.Cal_No = 1) Then
                        '--- 検討表面 ---

                        WelbeRa.G_SelNomThick(0) = WelbeRa.copy_G_SelNomThick
                        ' These are single values rather than per-cell ones, so pasting into
                        ' several cells writes the same value once for each cell.
                        WelbeRa.G_SelCalThick(0) = WelbeRa.copy_G_SelCalThick

                    ElseIf (WelbeRa.Cal_No = 2) Then

                        WelbeRa.G_SelNomThick(0) = WelbeRa.copy_G_SelNomThick
                        WelbeRa.G_SelCalThick(0) = WelbeRa.copy_G_SelCalThick

                        For list = 0 To 3 - 1
                            WelbeRa.K_G_Size_d(tempo_nj, tempo_nk, list) = WelbeRa.copy_K_G_Size_d(list)        ' 寸法 ガラス寸法 枠引き部材の投影寸法	(0):間口 (1):高さ (2)小口
                        Next

                    End If

                    If (WelbeRa.Siji_No = 3) Then
                        ' Planar_Num is likewise a single value, set again to the same saved
                        ' number for each pasted cell.
                        WelbeRa.Planar_Num = WelbeRa.copy_Planar_Num
                        For list = 0 To 2 - 1
                            WelbeRa.K_G_Cal_T(tempo_nj, tempo_nk, list) = WelbeRa.copy_K_G_Cal_T(list)          ' 複層計算ガラス厚さ（0:下側 ,1:上側）、	単板計算ガラス厚さ（0を使用）
                        Next
                    End If

                    If (WelbeRa.Siji_No = 4) Then
                        WelbeRa.disp_EPG_type(tempo_nj, tempo_nk) = WelbeRa.copy_disp_EPG_type
                    End If

                    If (WelbeRa.Siji_No = 5) Then
                        WelbeRa.K_G_Rib_T(tempo_nj, tempo_nk) = WelbeRa.copy_K_G_Rib_T
                    End If

                    WelbeRa.Num_glass(tempo_nj, tempo_nk) = WelbeRa.copy_Num_glass                 ' ガラスの面数	（0）：単層、（1）：複層
                    WelbeRa.K_G_kousei(tempo_nj, tempo_nk) = WelbeRa.copy_K_G_kousei               ' ガラスの構成/中空層		（0）：ガラスのみ、（1）：ガラスオンリーペア	（0）：自動、（1）：手動
                    WelbeRa.K_G_kousei_m(tempo_nj, tempo_nk) = WelbeRa.copy_K_G_kousei_m           ' ガラスの構成/中空層		（0）：ガラスのみ、（1）：ガラスオンリーペア	（0）：自動、（1）：手動

                    WelbeRa.SpaciaFlag(tempo_nj, tempo_nk) = WelbeRa.copy_SpaciaFlag               ' 構成判定"　　       スペーサー（有り:1、無し:0）        アンティグレア（有り:1、無し:0）
                    WelbeRa.Spacia_ami_Flag(tempo_nj, tempo_nk) = WelbeRa.copy_Spacia_ami_Flag     ' 構成判定"           スペーサー（黒）:2
                    ' Written element by element for the fixed counts of 2 thicknesses and 3
                    ' air-layer values, the same counts the copy loops use.
                    WelbeRa.K_G_Cal_T(tempo_nj, tempo_nk, 0) = WelbeRa.copy_K_G_Cal_T(0)           ' 計算ガラス厚さ(0:下側,1:上側)
                    WelbeRa.K_G_Cal_T(tempo_nj, tempo_nk, 1) = WelbeRa.copy_K_G_Cal_T(1)           ' 計算ガラス厚さ(0:下側,1:上側)
                    WelbeRa.K_G_Air(tempo_nj, tempo_nk) = WelbeRa.copy_K_G_Air                     ' 中空層(エアー)の結果(0:ガラス無し 1:計算中空層(エアー))
                    WelbeRa.K_G_Air_m(tempo_nj, tempo_nk, 0) = WelbeRa.copy_K_G_Air_m(0)           ' 計算単板後の中空層数値を入れる。
                    WelbeRa.K_G_Air_m(tempo_nj, tempo_nk, 1) = WelbeRa.copy_K_G_Air_m(1)           ' 計算単板後の中空層数値を入れる。
                    WelbeRa.K_G_Air_m(tempo_nj, tempo_nk, 2) = WelbeRa.copy_K_G_Air_m(2)           ' 計算単板後の中空層数値を入れる。    
                    WelbeRa.TIG_Flag(tempo_nj, tempo_nk) = WelbeRa.copy_TIG_Flag                   ' TIG入力（ 0:短辺 ,1:長辺）

                    For iu = 0 To 5 - 1

                        WelbeRa.disp_G_G_gap(tempo_nj, tempo_nk, iu) = WelbeRa.copy_disp_G_G_gap(iu)        ' ガラスとガラスの間の寸法			現在値
                    Next

                    For iu = 0 To 6 - 1
                        WelbeRa.K_G_Thick(tempo_nj, tempo_nk, iu) = WelbeRa.copy_K_G_Thick(iu)          '	ガラス厚さ	(0):間口 (1):高さ・Ｌ (2)小口・H スパン数６まで対応 

                    Next
                    WelbeRa.glass_chk(tempo_nj, tempo_nk) = WelbeRa.copy_glass_chk

                    ' Repaints each cell's button right after that cell's data is written, while
                    ' the loops continue over the remaining cells.
                    Call button_color(tempo_nj, tempo_nk)   ' ボタンカラーを戻す

                End If

            Next tempo_nk
        Next tempo_nj

        ' Runs only after every selected cell has been written and repainted.
        Call CalcButtonFlg()

    End Sub

End Class
