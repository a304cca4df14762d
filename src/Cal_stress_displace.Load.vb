' Prepares the form on load by fixing its border and key handling, setting the drawing origins and
' the two-element arrays, calling read_load_input, and then filling the displays and selectors
' before choosing the first girder and radio button.
Imports System.Math

Partial Public Class Cal_stress_displace
    Inherits System.Windows.Forms.Form

    Private Sub Cal_stress_displace_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form opens at the shared position held in WelbeRa.LX and WelbeRa.LY.
        Me.DesktopLocation = New Point(WelbeRa.LX, WelbeRa.LY)
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        ' KeyPreview lets the form receive key events before the focused control.
        Me.KeyPreview = True

        '最初に座標を設定する
        xc0 = 430 : yc0 = 25 : xv0 = 625 : yv0 = yc0
        ' yv0 and yv1 copy yc0 and yc1, so each pair sits on the same row.
        xc1 = 715 : yc1 = 25 : xv1 = 900 : yv1 = yc1
        '------------------------------------------
        dy = 20
        ' 単板・室外側が 0、室内側が 1
        ReDim delta(1), sigma(1), EstiP(1)

        read_load_input()

        disp_character()
        disp_character2()

        SD_support_set()

        SD_stiff_type_set()
        SD_glass_kind_set()
        SD_gap_set1()
        SD_gap_set2()
        SD_gap_set3()
        SD_DPG_num_sup_set()
        SD_EPG_sup_type_set()

        ' Index 0 throws ArgumentOutOfRangeException if the list is empty.
        Me.SijiComboBox.SelectedIndex = 0   '最初の主桁番号設定

        '↓主桁番号の状況に応じて各項目の対象面板格点の状況と集中荷重を初期設定する
        Me.RadioButton1.Checked = True


    End Sub

End Class
