Imports System.Drawing.Printing

''' <summary>
''' The top-light reports, reached as a user reaches them: トップライト → roof and snow conditions,
''' H 12, b 10 → 次へ → support and calculation → two glass panes → 計算. The figures are read back
''' from the printed page (pd_PrintPage printed to a PostScript file and turned into text).
''' </summary>
Public Class Result_AvailJudge_TopTests

    ''' <summary>
    ''' Runs the top-light path (roof slope 20°, so that Cpe is not 0; snow as snow sets it) up to
    ''' set_calc_condition with the given support and calculation, enters pane 1 (float 6) and
    ''' pane 2 (float 5 + air 6 + tempered 5), arms inspect for the result form T and presses 計算.
    ''' </summary>
    Friend Shared Sub RunTopLight(Of T As Form)(siji As Func(Of set_calc_condition, RadioButton), cal As Func(Of set_calc_condition, RadioButton), spec As Action(Of set_glass_spec, Integer), inspect As Action(Of T), Optional plus As Boolean = False, Optional snow As Action(Of set_snow_condition) = Nothing)
        ' An assertion that fails inside the result form's handler is stored here rather than
        ' thrown. The form still closes and the dialog chain unwinds, and the failure is rethrown
        ' once WithProgram returns.
        Dim failure As Exception = Nothing
        WithProgram(Sub(intro)
                        ' The plus tables must be loaded before any form opens, since the
                        ' calculation reads them.
                        If plus Then PlusEdition()
                        Using part As New select_calc_part
                            part.Show()
                            part.CalcPart4RadioButton.Checked = True
                            ' Each WhenShown is armed before the click that opens that form, so
                            ' the handlers nest in the order the dialogs open.
                            WhenShown(Of set_wind_load)(
                                Sub(w)
                                    WhenShown(Of set_roof_condition)(Sub(f)
                                                                         f.thetaTextBox.Text = "20"
                                                                         f.OKButton.PerformClick()
                                                                     End Sub)
                                    ' This click opens the set_roof_condition armed just above,
                                    ' which sets slope 20 and confirms.
                                    w.SnowRoofSetButton.PerformClick()
                                    WhenShown(Of set_snow_condition)(Sub(f)
                                                                         ' A caller may change the snow input here, for
                                                                         ' example to enter 0; otherwise the dialog's own
                                                                         ' values are confirmed.
                                                                         If snow IsNot Nothing Then snow(f)
                                                                         f.OKButton.PerformClick()
                                                                     End Sub)
                                    w.SnowCondSetButton.PerformClick()
                                    w.TxtInput0.Text = "12"
                                    w.TxtInput1.Text = "10"
                                    WhenShown(Of set_calc_condition)(
                                        Sub(c)
                                            ' The caller picks the support and calculation radio
                                            ' buttons, so one walk serves the plain, DPG and EPG
                                            ' reports.
                                            siji(c).Checked = True
                                            cal(c).Checked = True
                                            For Each b In {c.GlassSpec11Button, c.GlassSpec12Button}
                                                ' The spec handler runs during b.PerformClick in
                                                ' this same iteration, so it receives this button's
                                                ' pane index: 0 for the first glass, 1 for the
                                                ' second.
                                                Dim pane As Integer = If(b Is c.GlassSpec11Button, 0, 1)
                                                WhenShown(Of set_glass_spec)(Sub(gs)
                                                                                 spec(gs, pane)
                                                                                 gs.SetGlassOKButton.PerformClick()
                                                                             End Sub)
                                                b.PerformClick()
                                            Next
                                            ' The result form is armed before 計算. The inspection
                                            ' is wrapped so that f.Close runs even when it fails.
                                            WhenShown(Of T)(Sub(f)
                                                                Try
                                                                    inspect(f)
                                                                Catch ex As Exception
                                                                    failure = ex
                                                                End Try
                                                                f.Close()
                                                            End Sub)
                                            c.SetCalcCalcButton.PerformClick()
                                            c.Close()
                                        End Sub)
                                    ' 次へ opens the set_calc_condition armed above, so that handler
                                    ' must already be registered.
                                    w.SetWLNextButton.PerformClick()
                                    w.Close()
                                End Sub)
                            ' OK opens set_wind_load and so starts the whole armed chain.
                            part.SelectPartOKButton.PerformClick()
                        End Using
                    End Sub)
        ' The stored failure is rethrown here, outside every form handler.
        If failure IsNot Nothing Then Throw failure
    End Sub

    ''' <summary>Pane 1: float 6; pane 2: float 5, air gap 6, tempered 5. Both 1500 × 1100.</summary>
    Friend Shared Sub TwoPanes(gs As set_glass_spec, pane As Integer)
        gs.GlassWTextBox.Text = "1500"
        gs.GlassHTextBox.Text = "1100"
        gs.KindComboBox1.SelectedIndex = 0
        ' The combo boxes are set by list position: index 5 gives pane 1's 6 mm and index 4 gives
        ' pane 2's 5 mm float.
        gs.GlassThickComboBox1.SelectedIndex = If(pane = 0, 5, 4)
        If pane = 1 Then
            ' Index 2 is the air gap, 6 wide, followed by a tempered second sheet at thickness
            ' index 1.
            gs.GapKind1ComboBox.SelectedIndex = 2
            gs.GapThickTextBox1.Text = "6"
            gs.KindComboBox2.SelectedIndex = 2
            gs.GlassThickComboBox2.SelectedIndex = 1
        End If
    End Sub

    ''' <summary>
    ''' The plus edition, from behind the edition check: its flag, PlanarCalTests' DPG table and a
    ''' small EPG/PFG plate table in EP_out.EpgPfg_DTREAD's order (abscissae 0, 10, .., 380; curves
    ''' rising with the abscissa; weights 1), read as WelbeRa_Load reads it in that edition.
    ''' </summary>
    Friend Shared Sub PlusEdition()
        Program.Lorsanor_Flag = 0
        Program.Plan_Data_File = "DG_file1.dat"
        ' The DPG report reads PlanarCalTests' table, so the plus edition loads that as well as
        ' the EPG/PFG one.
        PlanarCalTests.WriteTable()
        ' The table goes into the temp directory under a prefixed name, apart from the
        ' Dg_file3.dat that the EPG/PFG test classes write and delete.
        Program.EpgPfg_Data_File = IO.Path.Combine(IO.Path.GetTempPath(), "welbera_Dg_file3.dat")
        Using w As New IO.BinaryWriter(IO.File.Create(Program.EpgPfg_Data_File))
            ' These are the same part counts as Write_plate_table; only the values differ.
            For Each t In {({21, 20 * 6, 21 * 6 * 20 * 9 * 6}), ({13, 7 * 7, 6 * 13 * 9 * 7 * 7})}
                For i = 0 To 38
                    w.Write(CSng(i * 10))
                Next
                For o = 1 To t(0)
                    For i = 0 To 38
                        For v = 1 To t(1)
                            ' Curve values are (i + 1) / 10, so point 0 gives 0.1 and point 38
                            ' gives 3.9: they rise and are never zero.
                            w.Write(CSng((i + 1) / 10))
                        Next
                    Next
                Next
                For v = 1 To t(2)
                    w.Write(1.0F)
                Next
            Next
        End Using
        ' The read comes after End Using, so the writer has flushed and released the file.
        EP_out.EpgPfg_DTREAD()
    End Sub

    ''' <summary>The report's printed page as text, all white space taken out.</summary>
    Friend Shared Function PrintedText(f As Form) As String
        ' The file is named after the form, so different reports do not overwrite each other's
        ' output.
        Dim ps As String = IO.Path.Combine(IO.Path.GetTempPath(), "welbera_top_" & f.Name & ".ps")
        Dim pd As New PrintDocument
        pd.PrinterSettings.PrintToFile = True
        pd.PrinterSettings.PrintFileName = ps
        ' The form's own pd_PrintPage handler is bound by name, so the page is exactly what the
        ' form's print command draws.
        AddHandler pd.PrintPage, DirectCast([Delegate].CreateDelegate(GetType(PrintPageEventHandler), f, "pd_PrintPage"), PrintPageEventHandler)
        pd.Print()
        ' WaitForExit makes each file exist before the next step reads it.
        Process.Start("ps2pdf", ps & " " & ps & ".pdf").WaitForExit()
        ' pdftotext writes next to its input with .pdf replaced by .txt, so "x.ps.pdf" becomes the
        ' "x.ps.txt" read below.
        Process.Start("pdftotext", "-layout " & ps & ".pdf").WaitForExit()
        ' With all white space removed, a row such as "0 12 3.4 (5.6)" reads "0123.4(5.6)".
        ' Expected strings can then be concatenated cell by cell without depending on column
        ' spacing.
        Return Text.RegularExpressions.Regex.Replace(IO.File.ReadAllText(ps & ".txt"), "\s+", "")
    End Function

    <Fact>
    Sub AvailJudgeTop_ShowsEachPanesCaseRowsAsCalculated()
        RunTopLight(Of Result_AvailJudge_Top)(
            Function(c) c.SuppMethod0RadioButton, Function(c) c.CalCont2RadioButton, AddressOf TwoPanes,
            Sub(f)
                Dim text As String = PrintedText(f)
                Dim P = Program
                For k = 0 To 1
                    For Wi = 0 To 4
                        ' Case 0 has three sub-cases (j 0 to 2); cases 1 to 4 have only j = 0.
                        For j = 0 To If(Wi = 0, 2, 0)
                            ' The cells are concatenated in the order the page prints them, each
                            ' with the report's own format, so any cell that differs breaks the
                            ' match.
                            Assert.Contains(Top_Case_Name(Wi, j) & Format(P.disp_SHG_PP(k, Wi), "0") & Format(P.disp_SHG_PT(k, Wi, 0, j), "0") &
                                Format(P.disp_SHG_K_PT(k, Wi, 0, j), "0") & Format(P.disp_SHG_ST(k, Wi, 0, j), "0.0") & "(" & Format(P.disp_SHG_SYT(k, Wi, 0, j), "0.0") & ")", text)
                        Next
                    Next
                Next
                ' ピーク風力係数, 正圧: Cpe・Gpe is the product, so that Cpe・Gpe − Cpi・Gpi reads as Cf
                Assert.Contains("正圧" & Format(P.SHG_Cpe(0) * P.SHG_Gpe(0), P.Format2) & Format(P.SHG_CGpi(0), P.Format2) & Format(P.SHG_Cf(0), P.Format2), text)
                ' pane 2 is double glazing: its indoor unit has its own stress and deflection
                Assert.Contains(Format(P.disp_SHG_ST(1, 1, 1, 0), "0.0") & "(" & Format(P.disp_SHG_SYT(1, 1, 1, 0), "0.0") & ")" &
                                Format(P.disp_SHG_DISPT(1, 1, 0, 0), "0.0") & Format(P.disp_SHG_DISPT(1, 1, 1, 0), "0.0"), text)
            End Sub)
    End Sub

    ''' <summary>
    ''' 次へ with a 切妻屋根 (the program works out its pressures, Cpi・Gpi −0.5), 戻る, then
    ''' 独立上家(切妻屋根) → 次へ → 計算: an open canopy has no internal pressure, so Cpi・Gpi is 0 as
    ''' for 独立上家(翼型屋根), not the gable roof's value left over.
    ''' </summary>
    <Fact>
    Sub AvailJudgeTop_CanopyRoofAfterGoingBack_HasNoInternalPressure()
        Dim failure As Exception = Nothing
        ' The helper chooses the roof kind and slope 20 in the roof dialog, then opens it from the
        ' wind-load form.
        Dim roof = Sub(w As set_wind_load, kind As Integer)
                       WhenShown(Of set_roof_condition)(Sub(f)
                                                            f.RoofKindComboBox.SelectedIndex = kind
                                                            f.thetaTextBox.Text = "20"
                                                            f.OKButton.PerformClick()
                                                        End Sub)
                       w.SnowRoofSetButton.PerformClick()
                   End Sub
        WithProgram(Sub(intro)
                        Using part As New select_calc_part
                            part.Show()
                            part.CalcPart4RadioButton.Checked = True
                            WhenShown(Of set_wind_load)(
                                Sub(w)
                                    ' Kind 0 is the gable roof, which gives Cpi・Gpi −0.5.
                                    roof(w, 0)
                                    WhenShown(Of set_snow_condition)(Sub(f) f.OKButton.PerformClick())
                                    w.SnowCondSetButton.PerformClick()
                                    w.TxtInput0.Text = "12"
                                    w.TxtInput1.Text = "10"
                                    WhenShown(Of set_calc_condition)(
                                        Sub(c)
                                            ' This handler is armed for the set_wind_load that 戻る
                                            ' reopens.
                                            WhenShown(Of set_wind_load)(
                                                Sub(w2)
                                                    ' Kind 6 is 独立上家(切妻屋根).
                                                    roof(w2, 6)
                                                    WhenShown(Of set_calc_condition)(
                                                        Sub(c2)
                                                            c2.SuppMethod0RadioButton.Checked = True
                                                            c2.CalCont2RadioButton.Checked = True
                                                            WhenShown(Of set_glass_spec)(Sub(gs)
                                                                                             TwoPanes(gs, 0)
                                                                                             gs.SetGlassOKButton.PerformClick()
                                                                                         End Sub)
                                                            c2.GlassSpec11Button.PerformClick()
                                                            WhenShown(Of Result_AvailJudge_Top)(
                                                                Sub(f)
                                                                    Try
                                                                        Dim P = Program
                                                                        Dim cpeGpe As String = Format(P.SHG_Cpe(0) * P.SHG_Gpe(0), P.Format2)
                                                                        ' Both panes' Cpi・Gpi must be 0 after the roof was
                                                                        ' changed.
                                                                        Assert.Equal({0.0F, 0.0F}, {P.SHG_CGpi(0), P.SHG_CGpi(1)})
                                                                        ' With Cpi・Gpi 0, Cf = Cpe・Gpe − 0, so the positive
                                                                        ' row reads Cpe・Gpe, 0.00, Cpe・Gpe. If −0.5 were
                                                                        ' left over, Cf would be Cpe・Gpe + 0.5 and the text
                                                                        ' would not match.
                                                                        Assert.Contains("正圧" & cpeGpe & Format(0, P.Format2) & cpeGpe, PrintedText(f))
                                                                    Catch ex As Exception
                                                                        failure = ex
                                                                    End Try
                                                                    f.Close()
                                                                End Sub)
                                                            c2.SetCalcCalcButton.PerformClick()
                                                            c2.Close()
                                                        End Sub)
                                                    w2.SetWLNextButton.PerformClick()
                                                    w2.Close()
                                                End Sub)
                                            ' 戻る reopens set_wind_load, where the handler armed
                                            ' above switches the roof and goes on to 計算.
                                            c.SetCalcBackButton.PerformClick()
                                            c.Close()
                                        End Sub)
                                    ' The first 次へ opens the condition form whose handler goes
                                    ' back.
                                    w.SetWLNextButton.PerformClick()
                                    w.Close()
                                End Sub)
                            part.SelectPartOKButton.PerformClick()
                        End Using
                    End Sub)
        If failure IsNot Nothing Then Throw failure
    End Sub

End Class
