' On load, fixes the border, places the form at the LX and LY position held by WelbeRa, and fills
' the glass display names before the two result displays run. Set_glass_name looks up each 5×5×6
' slot of G_KindComb_Indx and copies both columns of the matching G_name2 row into disp_G_name2.
Partial Public Class Result_ReqThick

    Dim ct As Integer

    Dim stringFormat1 As New System.Drawing.StringFormat()
    Dim stringFormat2 As New System.Drawing.StringFormat()
    Dim i, j, k, iin, m As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Result_ReqThick_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = FormBorderStyle.FixedSingle

        Me.DesktopLocation = New Point(My.Forms.WelbeRa.LX, My.Forms.WelbeRa.LY)

        Call Set_Flow_Image()

        Call Set_glass_name()
        ' Moves the clip picture box far outside the form's visible area.
        ClipPictureBox.Location = New Point(10000, 10000)


        Call Result_display()
        Call Result_display_Clip()


        Panel1.Focus()


    End Sub
    Private Sub Set_glass_name()

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        For i = 0 To 4
            For j = 0 To 4
                For k = 0 To 5
                    ' An index of -1 marks an empty slot, whose disp_G_name2 entries keep their
                    ' previous values.
                    If My.Forms.WelbeRa.G_KindComb_Indx(i, j, k) <> -1 Then
                        My.Forms.WelbeRa.disp_G_name2(i, j, k, 0) = My.Forms.WelbeRa.G_name2(My.Forms.WelbeRa.G_KindComb_Indx(i, j, k), 0)
                        My.Forms.WelbeRa.disp_G_name2(i, j, k, 1) = My.Forms.WelbeRa.G_name2(My.Forms.WelbeRa.G_KindComb_Indx(i, j, k), 1)

                    End If
                Next
            Next
        Next

    End Sub

End Class
