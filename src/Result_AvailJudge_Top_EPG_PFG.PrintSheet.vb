Partial Public Class Result_AvailJudge_Top_EPG_PFG
    Inherits System.Windows.Forms.Form

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        ' Set before the dialog opens, so the print date changes even when the user cancels
        ' printing.
        My.Forms.WelbeRa.PrintDate = DateTime.Now
        Me.PrintForm()
    End Sub
    ''' <summary>
    ''' Each call builds its own PrintDocument and PrintDialog, so the PrintPage handler is attached
    ''' to a fresh document every time and handlers never pile up on a shared one.
    ''' </summary>
    Public Sub PrintForm()
        Dim pd = New Drawing.Printing.PrintDocument()

        ' Attached before Print, which raises PrintPage.
        AddHandler pd.PrintPage, AddressOf Me.pd_PrintPage

        Dim ppd = New PrintDialog
        ' Linking the document makes the printer the user picks in the dialog go into
        ' pd.PrinterSettings, which Print then uses.
        ppd.Document = pd

        ' Cancelling the dialog prints nothing.
        If ppd.ShowDialog() = DialogResult.OK Then
            pd.Print()
        End If

    End Sub

    '計算結果を画面に表示（灰色の地）
    Private Sub Result_display()
        ' Screen and clipboard images both come from Draw_Sheet through Top_Sheet; only the target
        ' box and the background colour differ.
        AvailJudgePictureBox.Image = Top_Sheet(AvailJudgePictureBox, Color.FromArgb(255, 242, 242, 242), AddressOf Draw_Sheet)
    End Sub

    'クリップボード・ファイル用（白の地）
    Private Sub Result_display_Clip()
        ClipPictureBox.Image = Top_Sheet(ClipPictureBox, Color.White, AddressOf Draw_Sheet)
    End Sub

    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Printing hands the same Draw_Sheet to Top_Print, so paper and screen share one layout.
        Top_Print(e, AddressOf Draw_Sheet)
    End Sub

    ''' <summary>
    ''' EPG・PFG の使用可否判定のシート。ガラス k ごとに荷重ケース 0～4、ケース 0 は副ケース 0 と 2
    ''' の行で、Top_EP_KaHi_Cal の結果（設計荷重、応力と許容応力、たわみとその目安
    ''' Disp_KY_EPG_PFG、判定 ○/△/×）を描く。支持欄は EPG（Siji_No 4）が支持タイプ、PFG が支持長さ。
    ''' </summary>
    Private Function Draw_Sheet(g As Graphics) As Single
        ' Siji_No 4 shows disp_EPG_type in the support column; any other value shows K_G_Rib_T as
        ' text under the length header.
        Dim y As Single = Top_Head(g, If(WelbeRa.Siji_No = 4, {"支持", "タイプ", ""}, {"支持", "長さ", "[mm]"}),
                                   Function(n) If(WelbeRa.Siji_No = 4, WelbeRa.disp_EPG_type(0, n), CStr(WelbeRa.K_G_Rib_T(0, n))))
        Dim rows As New List(Of String())
        For k = 0 To 4
            If WelbeRa.Calc_Flag(0, k) = 1 Then
                For c As Integer = 0 To 4
                    ' Step 2 makes case 0 yield rows n = 0 and n = 2, while cases 1 to 4 yield
                    ' only n = 0, so each checked glass adds six rows. The glass number appears
                    ' only on its first row, where c + n = 0.
                    For n As Integer = 0 To If(c = 0, 2, 0) Step 2
                        ' The deflection guide in brackets uses Disp_KY_EPG_PFG(0, 0, k, 0)
                        ' whatever c and n are, so all six rows of a glass show the same guide.
                        rows.Add({If(c + n = 0, CStr(k + 1), ""), Top_Case_Name(c, n), Format(WelbeRa.disp_SHG_PP(k, c), WelbeRa.Format0), Format(WelbeRa.disp_SHG_PT(k, c, 0, n), WelbeRa.Format0),
                                  Format(WelbeRa.disp_SHG_ST(k, c, 0, n), WelbeRa.Format1) & " (" & Format(WelbeRa.disp_SHG_SYT(k, c, 0, n), WelbeRa.Format1) & ")",
                                  Format(WelbeRa.disp_SHG_DISPT(k, c, 0, n), WelbeRa.Format1) & " (" & Format(WelbeRa.Disp_KY_EPG_PFG(0, 0, k, 0), WelbeRa.Format1) & ")", WelbeRa.disp_K_G_KahiT(k, c, 0, n)})
                    Next
                Next
            End If
        Next
        y = Top_Table(g, 10, y + 20, {30, 90, 60, 60, 100, 100, 40},
                  {{"No.", "荷重ケース", "風圧力", "設計荷重", "応力（許容値）", "たわみ（目安）", "判定"},
                   {"", "", "[N/m2]", "[N/m2]", "[MPa]", "[mm]", ""}}, rows)
        Return Top_Notes(g, y, {2, 3, 5, 29}, {12, 15})
    End Function

End Class
