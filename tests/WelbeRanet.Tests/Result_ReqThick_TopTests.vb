''' <summary>
''' Tests the top-light thickness report, reached through RunTopLight with support 0, calculation
''' content 0 and panes filled by ThicknessesToFind. Each expected printed row is rebuilt from the
''' calculation's display arrays and must appear in the printed text.
''' </summary>
Public Class Result_ReqThick_TopTests

    ''' <summary>Pane 1: float, thickness 計算; pane 2: float 計算, air gap 6, tempered 5. Both 1500 × 1100.</summary>
    Shared Sub ThicknessesToFind(gs As set_glass_spec, pane As Integer)
        gs.GlassWTextBox.Text = "1500"
        gs.GlassHTextBox.Text = "1100"
        ' pane is zero-based: only pane 1, the summary's pane 2, gets the gap and the second glass
        ' layer.
        If pane = 1 Then
            gs.GapKind1ComboBox.SelectedIndex = 2
            gs.GapThickTextBox1.Text = "6"
            gs.KindComboBox2.SelectedIndex = 2
            gs.GlassThickComboBox2.SelectedIndex = 1
        End If
    End Sub

    <Fact>
    Sub ReqThickTop_ShowsEachPanesFoundThicknessesAsCalculated()
        Result_AvailJudge_TopTests.RunTopLight(Of Result_ReqThick_Top)(
            Function(c) c.SuppMethod0RadioButton, Function(c) c.CalCont0RadioButton, AddressOf ThicknessesToFind,
            Sub(f)
                Dim text As String = Result_AvailJudge_TopTests.PrintedText(f)
                Dim P = Program
                For k = 0 To 1
                    For ii = 0 To 4
                        ' Case ii 0 has subcases j 0 to 2 and every other case only j 0; for k 1
                        ' the step of 2 skips j 1, so k 1, ii 0 checks j 0 and 2.
                        For j = 0 To If(ii = 0, 2, 0) Step If(k = 1, 2, 1)
                            Dim found As Boolean = P.CalThickTopFlag(0, 0, k, ii, j) = 1
                            Dim row As String = Top_Case_Name(ii, j) & Format(P.disp_SHG_PP(k, ii), "0") & Format(P.disp_SHG_PT(k, ii, 0, j), "0") &
                                If(found, Format(P.disp_SHG_K_PT(k, ii, 0, j), "0"), "××")
                            For m = 0 To k
                                ' Each of the k + 1 layers prints its ReqThick_Top, or ×× only
                                ' when nothing was found and K_G_Thick_No for that layer is -2.
                                row = row & If(found Or P.K_G_Thick_No(0, k, m) <> -2, CStr(P.ReqThick_Top(k, ii, j, m)), "××")
                            Next
                            Assert.Contains(row & Format(P.G_mass_reqTop(k, ii, 0, j), "0"), text)
                            ' 複層ガラス（ガラス 2）のたわみは T_ItaAtu_CalT が求めた値
                            If k = 1 And found Then Assert.Contains(Format(P.disp_SHG_DISPT(k, ii, 0, j), "0.0"), text)
                            ' A found double-glazing case must also have a nonzero deflection, not
                            ' merely a printed 0.0.
                            If k = 1 And found Then Assert.NotEqual(0.0F, P.disp_SHG_DISPT(k, ii, 0, j))
                        Next
                    Next
                Next
            End Sub)
    End Sub

End Class
