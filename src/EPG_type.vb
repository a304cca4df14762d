''' <summary>
''' Picks the EPG support type. The caller stores its combo's index in
''' WelbeRa.K_G_Siji(Kaidaka_No, K_Shurui(Kaidaka_No)) before opening this dialog and reads the
''' same slot back after it closes: OK writes the pick there, Cancel leaves it.
''' </summary>
Public Class EPG_type

    Private Sub EPG_type_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' The same types as set_glass_spec's combo, EpgType(0) to EpgType(EpgTypeNo - 7); the
        ' stored index, -1 included, is the starting pick.
        For i = 0 To WelbeRa.EpgTypeNo - 7
            TypeListBox.Items.Add(WelbeRa.EpgType(i))
        Next i
        TypeListBox.SelectedIndex = WelbeRa.K_G_Siji(WelbeRa.Kaidaka_No, WelbeRa.K_Shurui(WelbeRa.Kaidaka_No))
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        WelbeRa.K_G_Siji(WelbeRa.Kaidaka_No, WelbeRa.K_Shurui(WelbeRa.Kaidaka_No)) = TypeListBox.SelectedIndex
        Me.Close()
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub
End Class
