Partial Public Class Result_AvailJudge_Top
    Inherits System.Windows.Forms.Form

    '計算結果を画面に表示（灰色の地）
    Private Sub Result_display()
        ' Screen, clipboard and printer all render through Draw_Sheet, and only the target and
        ' background colour differ, so a change to the sheet layout shows up in all three.
        AvailJudgePictureBox.Image = Top_Sheet(AvailJudgePictureBox, Color.FromArgb(255, 242, 242, 242), AddressOf Draw_Sheet)
    End Sub

    'クリップボード・ファイル用（白の地）
    Private Sub Result_display_Clip()
        ClipPictureBox.Image = Top_Sheet(ClipPictureBox, Color.White, AddressOf Draw_Sheet)
    End Sub

    ''' <summary>
    ''' PrintForm attaches this to PrintPage, so it runs once Print is called after the dialog is
    ''' confirmed.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Top_Print(e, AddressOf Draw_Sheet)
    End Sub

    ''' <summary>
    ''' 使用可否判定のシート。ガラス k ごとに荷重ケース Wi 0～4、Wi 0 は副ケース j 0～2 の行で、
    ''' 設計荷重・許容荷重・応力（許容応力）・たわみ・判定を T_ShiYou_KaHi_CalT の結果から描く。
    ''' 室内側（層 1）は合せガラスと複層ガラス（K_G_kousei 1, 2）だけ。
    ''' </summary>
    Private Function Draw_Sheet(g As Graphics) As Single
        Dim y As Single = Top_Head(g, Nothing, Nothing)
        Dim rows As New List(Of String())
        For k = 0 To 4
            If WelbeRa.Calc_Flag(0, k) = 1 Then
                For Wi As Integer = 0 To 4
                    ' Case 0 gets three sub-rows (j = 0 to 2) and cases 1 to 4 get one each, so
                    ' every glass with Calc_Flag 1 adds seven rows.
                    For j = 0 To If(Wi = 0, 2, 0)
                        ' The glass number appears only on the first of those rows, and the stress
                        ' and deflection cells start as "-" so that unfilled indoor columns keep
                        ' it.
                        Dim r As String() = {If(Wi + j = 0, CStr(k + 1), ""), Top_Case_Name(Wi, j), Format(WelbeRa.disp_SHG_PP(k, Wi), WelbeRa.Format0),
                            Format(WelbeRa.disp_SHG_PT(k, Wi, 0, j), WelbeRa.Format0), Format(WelbeRa.disp_SHG_K_PT(k, Wi, 0, j), WelbeRa.Format0), "-", "-", "-", "-", WelbeRa.disp_K_G_KahiT(k, Wi, 0, j)}
                        ' L reaches 1 only when K_G_kousei(0, k) is above zero. L = 0 fills the
                        ' outdoor stress and deflection cells (5 and 7), and L = 1 fills the
                        ' indoor ones (6 and 8).
                        For L As Integer = 0 To If(WelbeRa.K_G_kousei(0, k) > 0, 1, 0)
                            r(5 + L) = Format(WelbeRa.disp_SHG_ST(k, Wi, L, j), WelbeRa.Format1) & " (" & Format(WelbeRa.disp_SHG_SYT(k, Wi, L, j), WelbeRa.Format1) & ")"
                            r(7 + L) = Format(WelbeRa.disp_SHG_DISPT(k, Wi, L, j), WelbeRa.Format1)
                        Next
                        rows.Add(r)
                    Next
                Next
            End If
        Next
        y = Top_Table(g, 10, y + 20, {30, 90, 60, 60, 60, 100, 100, 60, 60, 40},
                  {{"No.", "荷重ケース", "風圧力", "設計荷重", "許容荷重", "応力（許容値）", "応力（許容値）", "たわみ", "たわみ", "判定"},
                   {"", "", "", "", "", "室外側", "室内側", "室外側", "室内側", ""},
                   {"", "", "[N/m2]", "[N/m2]", "[N/m2]", "[MPa]", "[MPa]", "[mm]", "[mm]", ""}}, rows)
        ' The note list depends on Siji_No: 0 selects {2, 3, 4, 9, 10} and any other value selects
        ' {2, 3, 5, 10}.
        Return Top_Notes(g, y, If(WelbeRa.Siji_No = 0, {2, 3, 4, 9, 10}, {2, 3, 5, 10}), {26, 14})
    End Function

End Class
