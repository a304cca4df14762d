' Form that, on load, fixes its border, opens at the shared WelbeRa position, fills the
' WelbeRa.disp_G_name2 glass-name table, moves ClipPictureBox off-screen and then runs
' Result_display and Result_display_Clip in that order; Set_glass_name therefore runs before both
' display routines.
Partial Public Class Result_AvailJudge_Top
    ''' <summary>
    ''' The loops in Set_glass_name declare their own j, k and iin, which shadow these fields and
    ''' leave them unchanged.
    ''' </summary>
    Dim i, j, k, iin, InOut, Kk, cjt As Integer

    Dim stringFormat1 As New Drawing.StringFormat
    Dim stringFormat2 As New Drawing.StringFormat

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Result_AvailJudge_Top_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '画面固定
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

        ' Opens at the shared position WelbeRa.LX, WelbeRa.LY.
        Me.DesktopLocation = New Point(WelbeRa.LX, WelbeRa.LY)
        Call Set_Flow_Image()

        Call Set_glass_name()

        '2018/4/1---Userエラー計算させないため、枠外へPictureBoxを追い出しておく
        ClipPictureBox.Location = New Point(10000, 10000)

        Call Result_display()


        Call Result_display_Clip()

    End Sub

    Private Sub Result_AvailJudge_Top_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        '2017/8/20 ---- 初期フォーカス設定
        Panel1.Focus()


    End Sub

    '=== No.2007 ===
    Private Sub Set_glass_name()
        For j As Integer = 0 To 4 'Hd
            For k As Integer = 0 To 4 '耐風圧サイズ
                For iin As Integer = 0 To 5 '種類
                    ' A -1 entry marks an empty combination, and its disp_G_name2 slots keep
                    ' whatever they held before.
                    If WelbeRa.G_KindComb_Indx(j, k, iin) = -1 Then

                    Else
                        ' This copies both name columns of the G_name2 row picked by the index;
                        ' for example, an index of 3 at (0,0,0) copies G_name2(3,0) and
                        ' G_name2(3,1).
                        WelbeRa.disp_G_name2(j, k, iin, 0) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(j, k, iin), 0)
                        WelbeRa.disp_G_name2(j, k, iin, 1) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(j, k, iin), 1)
                    End If

                Next iin
            Next k
        Next j

    End Sub

End Class
