' Temporary placeholders: only what the compiler needs until the issues named below fill each
' class. Every later issue deletes its entries; this file is deleted with the last.

' Result_AvailJudge_Top — issue "Result_AvailJudge_Top: write its report routines (screen, clipboard copy, printed page)"
Partial Public Class Result_AvailJudge_Top
    Private Sub Result_display()
    End Sub
    Private Sub Result_display_Clip()
    End Sub
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
    End Sub
End Class

' Result_ReqThick_Top — issue "Result_ReqThick_Top: write its report routines (screen, clipboard copy, printed page)"
Partial Public Class Result_ReqThick_Top
    Private Sub Result_display()
    End Sub
    Private Sub Result_display_Clip()
    End Sub
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
    End Sub
End Class

' Result_AvailJudge_Top_DPG — issue "Result_AvailJudge_Top_DPG: write its report routines, PrintForm and its Print/Close handlers"
Partial Public Class Result_AvailJudge_Top_DPG
    Private Sub Result_display()
    End Sub
    Private Sub Result_display_Clip()
    End Sub
End Class

' Result_AvailJudge_Top_EPG_PFG — issue "Result_AvailJudge_Top_EPG_PFG: write its report routines, PrintForm and its Print/Close handlers"
Partial Public Class Result_AvailJudge_Top_EPG_PFG
    Private Sub Result_display()
    End Sub
    Private Sub Result_display_Clip()
    End Sub
End Class
