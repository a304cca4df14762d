Imports System.IO

''' <summary>
''' Cal_stress_displace, the plus edition's stress and deflection calculation, opened as Title's
''' second option opens it and driven through its 計算 button. The test sets the plus edition's
''' flags and writes the plate tables itself: DG_file1.dat (DPG, Planar_Cal's records) and
''' Dg_file3.dat (EPG/PFG, in EP_out.EpgPfg_DTREAD's order, every result linear in the load).
''' </summary>
Public Class Cal_stress_displaceTests
    ''' <summary>Support methods tried: 4 edges, rib (4 edges with a stiffener), DPG, EPG, PFG.</summary>
    Private Shared ReadOnly Supports As Integer() = {0, 6, 3, 4, 5}

    Private Shared Sub WriteTables()
        Using w As New BinaryWriter(File.Create("DG_file1.dat"))
            For Each r In {New Single() {1, 1.0F, 0.5F, 0.05F}, New Single() {2, 3.0F, 2.5F, 0.07F}}
                For d = 0 To 8
                    w.Write(If(d < 3, r(1 + d), 0.0F))
                Next
                w.Write(CShort(0))
                w.Write(r(0))
                w.Write(CShort(0))
            Next
        End Using
        ' Coefficient per result row (stresses, then the deflection last), times the load abscissa.
        Dim c() As Single = {0.04F, 0.05F, 0.045F, 0.03F, 0.035F, 0.038F, 0.005F}
        Using w As New BinaryWriter(File.Create("Dg_file3.dat"))
            For i = 0 To Program.Epg_X_Max : w.Write(10.0F * i) : Next
            For j = 0 To Program.EpgTypeNo : For i = 0 To Program.Epg_X_Max : For k = 1 To Program.Epg_Nar : For l = 1 To Program.Epg_CalNo
                w.Write(10.0F * i * If(l = Program.Epg_CalNo, c(6), c(l - 1)))
            Next : Next : Next : Next
            For n = 1 To (CInt(Program.EpgTypeNo) + 1) * Program.Epg_Nw * Program.Epg_Nar * Program.Epg_NtH * Program.Epg_CalNo : w.Write(1.0F) : Next
            For i = 0 To Program.Pfg_X_Max : w.Write(10.0F * i) : Next
            For k = 1 To Program.Pfg_Nar : For i = 0 To Program.Pfg_X_Max : For l = 1 To Program.Pfg_Nlr : For n = 1 To Program.Pfg_CalNo
                w.Write(10.0F * i * c(n - 1))
            Next : Next : Next : Next
            For n = 1 To CInt(Program.Pfg_Nw) * Program.Pfg_Nar * Program.Pfg_NtH * Program.Pfg_Nlr * Program.Pfg_CalNo : w.Write(1.0F) : Next
        End Using
        Program.Plan_Data_File = "DG_file1.dat"
        Program.EpgPfg_Data_File = "Dg_file3.dat"
        EP_out.EpgPfg_DTREAD()
    End Sub

    ''' <summary>Plus edition: Title's second option opens the form; act runs on it.</summary>
    Private Shared Sub OnForm(act As Action(Of Cal_stress_displace))
        WithProgram(Sub(intro)
                        Program.Lorsanor_Flag = 0
                        WriteTables()
                        Dim failure As Exception = Nothing
                        Using t As New Title
                            t.Show()
                            t.Title2RadioButton.Checked = True
                            WhenShown(Of Cal_stress_displace)(Sub(f)
                                                                  Try
                                                                      act(f)
                                                                  Catch ex As Exception
                                                                      failure = ex
                                                                  End Try
                                                                  f.Close()
                                                              End Sub)
                            t.TitleOKButton.PerformClick()
                        End Using
                        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
                    End Sub)
    End Sub

    ''' <summary>A single pane 1000 × 1500 on the given support, as a user sets it.</summary>
    Private Shared Sub SetPane(f As Cal_stress_displace, siji As Integer, Optional width As String = "1000")
        f.SijiComboBox.SelectedIndex = If(siji = 6, 0, siji)
        If siji = 0 Or siji = 6 Then f.StfTypeComboBox.SelectedIndex = If(siji = 6, 1, 0)
        f.RibTTextBox.Text = "19"
        f.PFGLenTextBox.Text = "200"
        f.GlsWTextBox.Text = width
        f.GlsHTextBox.Text = "1500"
        f.Gap1ComboBox.SelectedIndex = 0
    End Sub

    ''' <summary>Mode 0 load, 1 stress (MPa), 2 deflection (mm): enters value and clicks 計算.</summary>
    Private Shared Sub Calc(f As Cal_stress_displace, mode As Integer, value As String)
        Dim choice = {f.RadioButton1, f.RadioButton2, f.RadioButton3}(mode)
        choice.Checked = True
        Dim input = {f.Load1TextBox, f.Load2TextBox, f.Load3TextBox}(mode)
        input.Text = value
        f.CalcButton.PerformClick()
    End Sub

    ''' <summary>
    ''' The label showing the result of mode: a stress or deflection (mode 0), or the load found
    ''' from one (1, 2). stress picks the stress (mode 0 and 1) or the deflection (0 and 2).
    ''' </summary>
    Private Shared Function Shown(f As Cal_stress_displace, siji As Integer, mode As Integer, stress As Boolean) As Single
        Dim l As Label
        Select Case siji
            Case 3 : l = If(stress, f.DpgValLbl1, If(mode = 0, f.DpgValLbl3, f.DpgValLbl1))
            Case 4, 5 : l = If(stress, f.EpfPfgValLbl1, f.EpfPfgValLbl7)
            Case Else : l = If(stress And mode = 0, f.SuppValLbl1, f.SuppValLbl2)
        End Select
        Return Single.Parse(l.Text)
    End Function

    <Fact>
    Sub LoadToStressAndDeflection_FollowsTheLoad()
        OnForm(Sub(f)
                   For Each siji In Supports
                       SetPane(f, siji)
                       Calc(f, 0, "1000")
                       Dim s1 = Shown(f, siji, 0, True), d1 = Shown(f, siji, 0, False)
                       Calc(f, 0, "2000")
                       Assert.True(s1 > 0 And d1 > 0, "siji " & siji)
                       Assert.Equal(2 * s1, Shown(f, siji, 0, True), 0.15)
                       Assert.Equal(2 * d1, Shown(f, siji, 0, False), 0.15)
                       Assert.Equal(siji = 6, f.SuppValLbl5.Visible AndAlso Single.Parse(f.SuppValLbl5.Text) > 0)
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub StressToLoad_GivesTheLoadThatMapsBackToTheStress()
        OnForm(Sub(f)
                   ' EPG first: its allowable deflection is shown before any forward calculation.
                   For Each siji In {4, 0, 6, 3, 5}
                       SetPane(f, siji)
                       Calc(f, 1, "20")
                       If siji = 4 Then Assert.Equal("20", f.ComValLbl5.Text) ' 許容変位 = short side / 50
                       Dim load = Shown(f, siji, 1, True)
                       Calc(f, 0, load.ToString(Globalization.CultureInfo.InvariantCulture))
                       Assert.Equal(20.0F, Shown(f, siji, 0, True), 0.1)
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub DeflectionToLoad_GivesTheLoadThatMapsBackToTheDeflection()
        OnForm(Sub(f)
                   For Each siji In Supports
                       SetPane(f, siji)
                       Calc(f, 2, "5")
                       Dim load = Shown(f, siji, 2, False)
                       Calc(f, 0, load.ToString(Globalization.CultureInfo.InvariantCulture))
                       Assert.Equal(5.0F, Shown(f, siji, 0, False), 0.1)
                   Next
               End Sub)
    End Sub

    ''' <summary>
    ''' A stress → load calculation, then 戻る (Title is closed), then the curtain wall's EPG 計算:
    ''' each row's stress follows its own design wind pressure, as the load path gives it.
    ''' </summary>
    <Fact>
    Sub BackAfterStressToLoad_DesignFollowsTheLoad()
        ShowWallResult(Of Result_AvailJudge_EPG_PFG_wall)(4, 2,
            Sub(f)
                ' Pane 1 on the lowest and the highest floor: stress over design wind pressure is the same.
                Dim P = Program, low = P.dispW_Strs_EPG_PFG(1, 0, 0, 0), high = P.dispW_Strs_EPG_PFG(Rows - 1, 0, 0, 0)
                Assert.True(low > 0)
                Assert.Equal(low / P.dispW_Sekkei_Fuuatsu(1, 0), high / P.dispW_Sekkei_Fuuatsu(Rows - 1, 0), 0.001)
            End Sub,
            Sub()
                Program.Lorsanor_Flag = 0
                Program.Nsg_Flag = 1
                WriteTables()
                Using c As New Cal_stress_displace
                    c.Show()
                    SetPane(c, 4)
                    Calc(c, 1, "20")
                    WhenShown(Of Title)(Sub(t) t.Close())
                    c.BackButton.PerformClick()
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A DPG side under 350 mm: the message says so, and no stress is calculated.
    ''' </summary>
    <Fact>
    Sub DpgSideUnder350_SaysSoAndCalculatesNothing()
        OnForm(Sub(f)
                   Dim said = MessagesSaid(Sub()
                                               SetPane(f, 3, "300")
                                               Calc(f, 0, "2000")
                                           End Sub)
                   Assert.Equal({"ガラス寸法が最小寸法(幅350mm×高350mm)より小さいです"}, said)
                   Assert.Equal("-", f.DpgValLbl1.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' PFG with three panes (a laminated pair, air, one pane), load → stress: the row-8 caption
    ''' 長辺エッジ支持端部 has its stress beside it, as it has with one pane.
    ''' </summary>
    <Fact>
    Sub PfgThreePanes_ShowTheLongEdgeSupportEndStress()
        OnForm(Sub(f)
                   SetPane(f, 5)
                   f.Gap1ComboBox.SelectedIndex = 1
                   f.Glass2ComboBox.SelectedIndex = 0
                   f.Gap2ComboBox.SelectedIndex = 2
                   f.GapT2TextBox.Text = "12"
                   f.Glass3ComboBox.SelectedIndex = 0
                   Calc(f, 0, "1000")
                   Assert.Equal(2S, Program.Num_glass(0, 0))
                   Assert.Equal("　長辺エッジ支持端部", f.EpfPfgLbl8.Text)
                   Assert.True(f.EpfPfgValLbl6.Visible)
                   Assert.Equal(Format(Program.EpgPfg_sd_EdgeL_Fix_End(0), Program.Format1), f.EpfPfgValLbl6.Text)
               End Sub)
    End Sub
End Class
