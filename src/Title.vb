''' <summary>
''' Title screen that restores its saved position, adjusts its labels and radio buttons to
''' WelbeRa.Lorsanor_Flag, and on OK hides itself and opens a calculation form modally. It shares
''' state with other forms through WelbeRa: LX and LY hold the window location, and title_radio_Flag
''' holds the chosen radio button.
''' </summary>
Public Class Title
    '2016/02/21
    'ファイル分割によって，Form1名からTitleに仮名変更した

    Private Sub Title_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Uses the position the OK handler saved, so the window reopens where the user left it.
        Me.DesktopLocation = New Point(WelbeRa.LX, WelbeRa.LY)
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle '2015/08/14
        ' Lets the form's KeyPress handler see Enter before the focused control does.
        Me.KeyPreview = True

        Title1Label.Location = New Point(100, 40)
        ' Values 0 and 1 show the Plus title and a choice of screen, 2 hides that choice, and any
        ' other value leaves the labels unchanged.
        Select Case WelbeRa.Lorsanor_Flag
            Case 0, 1
                Title2Label.Text = "welbeRa Plus"
                Title2Label.Location = New Point(140, 80)

                Select Case WelbeRa.title_radio_Flag
                    Case 0
                        Title1RadioButton.Checked = True
                    Case 1
                        Title2RadioButton.Checked = True
                End Select
            Case 2
                Title2Label.Text = "welbeRa"
                Title2Label.Location = New Point(170, 80)
                Title1RadioButton.Hide()
                Title2RadioButton.Hide()
        End Select
    End Sub

    Private Sub TitleOKButton_Click(sender As Object, e As EventArgs) Handles TitleOKButton.Click
        WelbeRa.LX = MyBase.Location.X  '2013/03/01
        WelbeRa.LY = MyBase.Location.Y
        ' The form is hidden rather than closed, so it stays open while the modal forms run.
        MyBase.Hide()
        ' Setting 0 first means the flag is 0 when neither button is checked.
        WelbeRa.title_radio_Flag = 0
        If Title1RadioButton.Checked Then
            WelbeRa.title_radio_Flag = 0
            Dim fform As New select_calc_part
            fform.ShowDialog()
            fform.Dispose()
        ElseIf Title2RadioButton.Checked Then
            WelbeRa.title_radio_Flag = 1
            Dim fform As New Cal_stress_displace
            fform.ShowDialog()
            fform.Dispose()
        End If
        ' This runs after the radio branches, so it opens part selection without asking.
        If WelbeRa.Lorsanor_Flag = 2 Then '暫定的（次期バージョンで仕様の精査要）
            WelbeRa.title_radio_Flag = 0
            Dim fform12 As New select_calc_part '耐風圧設計へ変位・応力計算を統合中で，選択画面を省略
            fform12.ShowDialog()
            fform12.Dispose()
        End If
    End Sub

    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub VerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VerToolStripMenuItem.Click
        Dim fform As New VerInfo
        fform.ShowDialog()
        fform.Dispose()
    End Sub

    ' 2015/10/15--------------------------------------------------------
    ' Enterキーでフォーカス移動
    Private Sub Title_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles Me.KeyPress

        ' Character 13 is Enter; marking it handled and sending Tab moves focus to the next
        ' control.
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            SendKeys.Send(vbTab)
        End If
    End Sub

    '------------------------------------------------------------------
End Class
