Imports System.IO

''' <summary>
''' Pcal_Sub.Planar_Cal and Planar_Cal2, the DPG plate routine, as set_calc_condition.calc reaches
''' them for a DPG wall pane (Siji_No 3), tried from behind the edition check: the test sets the
''' plus edition's flags and writes a small DG_file1.dat itself.
''' </summary>
Public Class PlanarCalTests
    ''' <summary>
    ''' DG_file1.dat in Planar_Cal's record layout: 9 Singles Ddd, Short Ii1 (support),
    ''' Single Dd2 (side ratio), Short Ii2, 44 bytes. Ddd(0..2) = hole, edge, deflection.
    ''' </summary>
    Friend Shared Sub WriteTable()
        Using w As New BinaryWriter(File.Create("DG_file1.dat"))
            For Each r In {New Single() {0, 1, 1.0F, 0.5F, 0.05F}, New Single() {0, 2, 3.0F, 2.5F, 0.07F},
                           New Single() {1, 1, 9, 9, 9}, New Single() {1, 2, 9, 9, 9}}
                For d = 0 To 8
                    w.Write(If(d < 3, r(2 + d), 0.0F))
                Next
                w.Write(CShort(r(0)))
                w.Write(r(1))
                w.Write(CShort(0))
            Next
        End Using
    End Sub

    ''' <summary>One DPG pane 1000 × 1500 (side ratio 1.5), 4 points, single sheet, load in N/m².</summary>
    Private Shared Sub CheckPane(load As Single, thick As Single)
        Program.Siji_No = 3
        Program.OptSelected_No = 0
        Program.title_radio_Flag = 1
        Program.kaisuu_No = 0
        Program.K_G_kousei(0, 0) = 0
        Program.K_G_Siji(0, 0) = 0
        Program.K_G_Size(0, 0, 0) = 1000
        Program.K_G_Size(0, 0, 1) = 1500
        Program.K_G_Cal_T(0, 0, 0) = thick
        Program.KaJyu(0, 0) = load
        Global.WelbeRa.net.My.MyProject.Forms.set_calc_condition.calc(0, 0)
    End Sub

    Private Shared Sub PlusEdition()
        Program.Lorsanor_Flag = 0
        Program.Plan_Data_File = "DG_file1.dat"
        WriteTable()
    End Sub

    <Fact>
    Sub DpgWallCheck_FollowsTableLoadAndThickness()
        WithProgram(Sub(intro)
                        PlusEdition()
                        ' Halfway between the ratio 1 and 2 records: hole 2.0, edge 1.5, deflection 0.06.
                        CheckPane(1000, 10)
                        Assert.Equal(20.0F, Program.Strs_DPG(0, 0, 0, 0, 0, 0))
                        Assert.Equal(15.0F, Program.Strs_DPG(0, 0, 0, 0, 1, 0))
                        Assert.Equal(9.5F, Program.Disp_DPG(0, 0, 0, 0))
                        Assert.Equal("○", Program.AvailJudgeDPG(0, 0, 0, 0, 0))
                        CheckPane(2000, 10)
                        Assert.Equal(40.0F, Program.Strs_DPG(0, 0, 0, 0, 0, 0))
                        Assert.Equal(19.0F, Program.Disp_DPG(0, 0, 0, 0))
                        CheckPane(2000, 12)
                        Assert.Equal(27.8F, Program.Strs_DPG(0, 0, 0, 0, 0, 0))
                        Assert.Equal(11.0F, Program.Disp_DPG(0, 0, 0, 0))
                    End Sub)
    End Sub

    <Fact>
    Sub DpgInverse_GivesTheLoadThatPlanarCalMapsBack()
        WithProgram(Sub(intro)
                        PlusEdition()
                        Program.sd_load_Flag = 1
                        Program.Input_No = 1
                        Program.In_Data = 30
                        CheckPane(1000, 10)
                        ' The forward results of load 1000 stay; the loads for 30 MPa are 1500 at
                        ' the hole and 2000 at the edge.
                        Assert.Equal(20.0F, Program.Strs_DPG(0, 0, 0, 0, 0, 0))
                        Assert.Equal(1500.0F, Program.DPG_sd_hole_strs, 1)
                        Assert.Equal(2000.0F, Program.DPG_sd_edge_strs, 1)
                        Program.sd_load_Flag = 2
                        Program.Input_No = 2
                        Program.In_Data = 9.5
                        CheckPane(2000, 10)
                        Dim back As Single = Program.DPG_sd_disp
                        Program.sd_load_Flag = 0
                        CheckPane(back, 10)
                        Assert.Equal(9.5F, Program.Disp_DPG(0, 0, 0, 0))
                    End Sub)
    End Sub

    ''' <summary>
    ''' DPG without DG_file1.dat: the message says so, and the pane is not judged passed.
    ''' </summary>
    <Fact>
    Sub DpgWithoutDataFile_SaysSoAndIsNotJudgedPassed()
        WithProgram(Sub(intro)
                        Dim said = MessagesSaid(Sub() CheckPane(1000, 10))
                        Assert.Equal({"DG_file1.dat がありません"}, said)
                        Assert.Equal("×", Program.AvailJudgeDPG(0, 0, 0, 0, 0))
                    End Sub)
    End Sub
End Class
