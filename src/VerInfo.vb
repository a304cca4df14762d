''' <summary>
''' Version dialog that opens at the shared position WelbeRa.LX, LY with a fixed border. It shows
''' the edition name chosen by Lorsanor_Flag (0 or 1, or 2) and the version string, and closes on
''' OK.
''' </summary>
Public Class VerInfo

    Private Sub VerInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.DesktopLocation = New Point(WelbeRa.LX, WelbeRa.LY)
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

        ' Title_Load と同じ規則で，動いているエディションの名前を表示する
        Select Case WelbeRa.Lorsanor_Flag
            Case 0, 1
                NameLabel.Text = "welbeRa Plus"
            Case 2
                NameLabel.Text = "welbeRa"
        End Select
        VerLabel.Text = "Ver. " & WelbeRa.ver
    End Sub

    Private Sub VerOKButton_Click(sender As Object, e As EventArgs) Handles VerOKButton.Click
        Me.Close()
    End Sub
End Class
