''' <summary>
''' Opens the rooftop screen wall DPG report through Run_report, with support method 3 and the plus
''' edition's flags, using the table PlanarCalTests writes. It checks that 終了 closes the report by
''' watching FormClosed. The table file is deleted after Run_report returns.
''' </summary>
Public Class Result_AvailJudge_DPGTests
    ''' <summary>屋上目隠し壁 with DPG, behind the edition check (plus flags, a small DG_file1.dat): ファイル → 終了 closes the report.</summary>
    <Fact>
    Sub PlusEdition_FileClose_ClosesTheReport()
        WithProgram(Sub(intro)
                        Program.Lorsanor_Flag = 0
                        Program.Nsg_Flag = 1
                        PlanarCalTests.WriteTable()
                        Program.Plan_Data_File = "DG_file1.dat"
                        Dim closed As Boolean = False
                        Run_report(Of Result_AvailJudge_DPG)(1, 3, 2, {Spec_pane("1500", "1100")},
                            Sub(r)
                                ' The handler is attached before the click, so closed can only be
                                ' set by this 終了.
                                AddHandler r.FormClosed, Sub() closed = True
                                r.CloseToolStripMenuItem.PerformClick()
                                Assert.True(closed, "終了 left the report open")
                            End Sub)
                        IO.File.Delete("DG_file1.dat")
                    End Sub)
    End Sub
End Class
