' Temporary placeholders: only what the compiler needs until the issues named below fill each
' class. Every later issue deletes its entries; this file is deleted with the last.

' Result_AvailJudge_DPG_wall — issue "Result_AvailJudge_DPG_wall: write its main part so the summary report opens and works"
Partial Public Class Result_AvailJudge_DPG_wall
    Friend WithEvents AvailJudgePictureBox As System.Windows.Forms.PictureBox
    Dim stringFormat1 As StringFormat
    Dim PicBox_W, PicBox_bottom, ns, ne, nnn, CardNum_kt_row, notes_Flag As Integer
End Class
