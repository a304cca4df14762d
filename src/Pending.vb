' Temporary placeholders: only what the compiler needs until the issues named below fill each
' class. Every later issue deletes its entries; this file is deleted with the last.

' VerInfo — issue "VerInfo: the version dialog that Title's ヘルプ → バージョン情報 opens"
Public Class VerInfo
    Inherits System.Windows.Forms.Form
End Class

' show_wind_load_2 — issue "show_wind_load_2: the rooftop screen wall's wind-load screen for low, compact buildings"
Public Class show_wind_load_2
    Inherits System.Windows.Forms.Form
End Class

' EPG_type — issue "EPG_type and PFG_sup_L: the two glass-spec help dialogs"
Public Class EPG_type
    Inherits System.Windows.Forms.Form
End Class

' PFG_sup_L — issue "EPG_type and PFG_sup_L: the two glass-spec help dialogs"
Public Class PFG_sup_L
    Inherits System.Windows.Forms.Form
End Class

' Pcal_Sub.Planar_Cal, Planar_Cal2 — issue "Planar_Cal and Planar_Cal2: the DPG plate routine"
Partial Module Pcal_Sub
    Sub Planar_Cal()
    End Sub
    Sub Planar_Cal2()
    End Sub
End Module

' Result_AvailJudge_BM_wall — issue "Result_AvailJudge_BM_wall: write its main part so the summary report opens and works"
Partial Public Class Result_AvailJudge_BM_wall
    Friend WithEvents AvailJudgePictureBox As System.Windows.Forms.PictureBox
    Dim stringFormat1 As StringFormat
    Dim PicBox_W, PicBox_bottom, ns, ne, nnn, table_n, Dan As Integer
End Class

' Result_AvailJudge_DPG_wall — issue "Result_AvailJudge_DPG_wall: write its main part so the summary report opens and works"
Partial Public Class Result_AvailJudge_DPG_wall
    Friend WithEvents AvailJudgePictureBox As System.Windows.Forms.PictureBox
    Dim stringFormat1 As StringFormat
    Dim PicBox_W, PicBox_bottom, ns, ne, nnn, CardNum_kt_row, notes_Flag As Integer
End Class

' Result_AvailJudge_EPG_PFG_wall — issue "Result_AvailJudge_EPG_PFG_wall: write its main part so the summary report opens and works"
Partial Public Class Result_AvailJudge_EPG_PFG_wall
    Friend WithEvents AvailJudgePictureBox As System.Windows.Forms.PictureBox
    Dim stringFormat1 As StringFormat
    Dim PicBox_W, PicBox_bottom, ninzu, w_flow As Integer
End Class

' Result_AvailJudge_rib_wall — issue "Result_AvailJudge_rib_wall: write its main part so the summary report opens and works"
Partial Public Class Result_AvailJudge_rib_wall
    Friend WithEvents AvailJudgePictureBox As System.Windows.Forms.PictureBox
    Dim stringFormat1 As StringFormat
    Dim PicBox_W, PicBox_bottom, ns, ne, nnn, Kaisuu As Integer
End Class

' Result_ReqArea_wall — issue "Result_ReqArea_wall: write its main part so the summary report opens and works"
Partial Public Class Result_ReqArea_wall
    Friend WithEvents ReqAreaPictureBox As System.Windows.Forms.PictureBox
    Dim stringFormat1 As StringFormat
    Dim PicBox_W, PicBox_bottom, ns, ne, nnn, kaisuu_max, Tmono_kaisuu, MaxG As Integer
End Class

' Result_ReqThick_BM_wall — issue "Result_ReqThick_BM_wall: write its main part so the summary report opens and works"
Partial Public Class Result_ReqThick_BM_wall
    Friend WithEvents ReqThickPictureBox As System.Windows.Forms.PictureBox
    Dim stringFormat1 As StringFormat
    Dim PicBox_W, PicBox_bottom, ns, ne, nnn, dispThickFlag As Integer
End Class

' Result_ReqThick_rib_wall — issue "Result_ReqThick_rib_wall: write its main part so the summary report opens and works"
Partial Public Class Result_ReqThick_rib_wall
    Friend WithEvents ReqThickPictureBox As System.Windows.Forms.PictureBox
    Dim stringFormat1 As StringFormat
    Dim PicBox_W, PicBox_bottom, ns, ne, nnn, dispThickFlag, ko_num1, ko_num2, Koushin_num, Koushin_num_page As Integer
End Class

' Result_ReqThick_wall — issue "Result_ReqThick_wall: write its main part so the summary report opens and works"
Partial Public Class Result_ReqThick_wall
    Friend WithEvents ReqThickPictureBox As System.Windows.Forms.PictureBox
    Dim stringFormat1 As StringFormat
    Dim PicBox_W, PicBox_bottom, ns, ne, nnn, dispThickFlag As Integer
End Class

' Result_AvailJudge — issue "Result_AvailJudge: write its report routines (screen, clipboard copy, printed page)"
Partial Public Class Result_AvailJudge
    Private Sub Result_display()
    End Sub
    Private Sub Result_display_Clip()
    End Sub
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
    End Sub
End Class

' Result_AvailJudge_EPG_PFG — issue "Result_AvailJudge_EPG_PFG: write its report routines (screen, clipboard copy, printed page)"
Partial Public Class Result_AvailJudge_EPG_PFG
    Private Sub Result_display()
    End Sub
    Private Sub Result_display_Clip()
    End Sub
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
    End Sub
End Class

' Result_ReqThick — issue "Result_ReqThick: write its report routines (screen, clipboard copy, printed page)"
Partial Public Class Result_ReqThick
    Private Sub Result_display()
    End Sub
    Private Sub Result_display_Clip()
    End Sub
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
    End Sub
End Class

' Result_ReqThick_rib — issue "Result_ReqThick_rib: write its report routines (screen, clipboard copy, printed page)"
Partial Public Class Result_ReqThick_rib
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
