' Sets up a fixed-size result form at the position held in WelbeRa.LX and WelbeRa.LY. It then
' fills the shared WelbeRa.disp_G_name2 table from G_name2 for every 5x5x6 combination slot,
' before drawing the results and the clip view.
Partial Public Class Result_AvailJudge_rib

    Dim i As Integer, j As Integer, k As Integer, iin As Integer, cjr As Integer
    Dim stringFormat1 As New StringFormat()
    Dim stringFormat2 As New StringFormat()

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Result_AvailJudge_rib_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle '画面サイズ

        Me.DesktopLocation = New Point(WelbeRa.LX, WelbeRa.LY)

        Set_Flow_Image()

        Set_glass_name()
        ' Parked far outside the form so it stays out of view.
        ClipPictureBox.Location = New Point(10000, 10000)

        Result_display()
        Result_display_Clip()

        Panel1.Focus()


    End Sub

    Private Sub Set_glass_name()

        Dim IS_x As Integer, IS_y As Integer, IS_z As Integer


        For IS_x = 0 To 4
            For IS_y = 0 To 4
                For IS_z = 0 To 5
                    ' Slots whose index is -1 are skipped, so their disp_G_name2 entries keep
                    ' whatever they held before.
                    If WelbeRa.G_KindComb_Indx(IS_x, IS_y, IS_z) <> -1 Then
                        WelbeRa.disp_G_name2(IS_x, IS_y, IS_z, 0) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(IS_x, IS_y, IS_z), 0)
                        WelbeRa.disp_G_name2(IS_x, IS_y, IS_z, 1) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(IS_x, IS_y, IS_z), 1)
                    End If
                Next
            Next
        Next

    End Sub

End Class
