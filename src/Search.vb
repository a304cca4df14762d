''' <summary>
''' A search dialog lets the user pick one name from a list and passes it back through
''' WelbeRa.SearchItem. WelbeRa.SearchBtnNo chooses the list and the title: 0 searches Ken_Name, 1
''' searches Shi_Name and 2 searches S_Shi_Name. SearchItem is cleared on load and set only when the
''' select button is clicked, so the caller sees an empty value if the dialog is closed without
''' choosing.
''' </summary>
Public Class Search

#Region "変数の定義"
    Private Num As Integer
    ''' <summary>
    ''' Holds the match count of the last search. SearchWord only adds to it, so each caller resets
    ''' it first; the selection handler reads it to decide whether selecting is allowed.
    ''' </summary>
    Private NumSearch As Integer
#End Region

    Private Sub Search_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' ウィンドウサイズを変更できない形式にする
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle

        Select Case WelbeRa.SearchBtnNo
            Case 0
                Me.Text = "都道府県名の検索"
            Case 1, 2
                Me.Text = "都市名の検索"
        End Select

        WelbeRa.SearchItem = ""
        SelectKindButton.Enabled = False

    End Sub

    Private Sub SearchButton_Click(sender As Object, e As EventArgs) Handles SearchButton.Click

        NumSearch = 0
        Call SearchWord()

    End Sub

    Private Sub SearchWordTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles SearchWordTextBox.KeyPress

        If e.KeyChar = Chr(13) Then
            NumSearch = 0
            Call SearchWord()
            ' Replacing Enter with Chr(0) keeps the text box from handling the keystroke after the
            ' search has run.
            e.KeyChar = Chr(0)
        End If

    End Sub

    Private Sub SearchWord()

        Dim SW As String

        ResultSearchListBox.Items.Clear()

        SW = Me.SearchWordTextBox.Text

        If WelbeRa.SearchBtnNo = 0 Then

            For i = 0 To WelbeRa.Ken_Cnt - 1
                ' Contains("") is true for every name, so without this exit an empty box would
                ' list everything; here it gives 0 results and the "該当なし" line.
                If Me.SearchWordTextBox.Text = "" Then
                    Exit For
                End If
                If WelbeRa.Ken_Name(i).Contains(SW) Then
                    NumSearch = NumSearch + 1
                    Me.ResultSearchListBox.Items.Add(WelbeRa.Ken_Name(i))
                End If
            Next

        ElseIf WelbeRa.SearchBtnNo = 1 Then

            ' This runs before every city search, ahead of reading Shi_Cnt and Shi_Name.
            Call st_wind.Chiiki_Set()
            For i = 0 To WelbeRa.Shi_Cnt - 1
                If Me.SearchWordTextBox.Text = "" Then
                    Exit For
                End If
                If WelbeRa.Shi_Name(i).Contains(SW) Then
                    NumSearch += 1
                    Me.ResultSearchListBox.Items.Add(WelbeRa.Shi_Name(i))
                End If
            Next

        ElseIf WelbeRa.SearchBtnNo = 2 Then

            Call St_snow.S_Chiiki_Set()
            For i = 0 To WelbeRa.S_Shi_Cnt - 1
                If Me.SearchWordTextBox.Text = "" Then
                    Exit For
                End If
                If WelbeRa.S_Shi_Name(i).Contains(SW) Then
                    NumSearch += 1
                    Me.ResultSearchListBox.Items.Add(WelbeRa.S_Shi_Name(i))
                End If
            Next

        End If

        Me.NumSearchLabel.Text = CStr(NumSearch) + " 件"

        ' もし検索に該当がない場合
        If NumSearch = 0 Then
            ' This placeholder can be selected, but NumSearch stays 0, so the select button stays
            ' disabled.
            ResultSearchListBox.Items.Add("該当なし")
        End If

    End Sub

    Private Sub ResultSearchListBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ResultSearchListBox.SelectedIndexChanged

        ' For example, if "京" matched 2 names, NumSearch is 2 and clicking any listed name enables
        ' the button.
        If NumSearch = 0 Then
            SelectKindButton.Enabled = False
        Else
            SelectKindButton.Enabled = True
        End If

    End Sub

    Private Sub SelectKindButton_Click(sender As Object, e As EventArgs) Handles SelectKindButton.Click

        ' 選択された検索項目をグローバル変数に入れる
        WelbeRa.SearchItem = CStr(ResultSearchListBox.SelectedItem)

        ' この画面を閉じる。
        Me.Close()

    End Sub

    Private Sub CloseSearchButton_Click(sender As Object, e As EventArgs) Handles CloseSearchButton.Click

        Me.Close()

    End Sub

End Class
