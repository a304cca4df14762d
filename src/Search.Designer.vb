<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Search
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.NumSearchLabel = New System.Windows.Forms.Label()
        Me.CloseSearchButton = New System.Windows.Forms.Button()
        Me.SelectKindButton = New System.Windows.Forms.Button()
        Me.ResultSearchLabel = New System.Windows.Forms.Label()
        Me.SearchWordLabel = New System.Windows.Forms.Label()
        Me.ResultSearchListBox = New System.Windows.Forms.ListBox()
        Me.SearchButton = New System.Windows.Forms.Button()
        Me.SearchWordTextBox = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'NumSearchLabel
        '
        Me.NumSearchLabel.AutoSize = True
        Me.NumSearchLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumSearchLabel.Location = New System.Drawing.Point(102, 82)
        Me.NumSearchLabel.Name = "NumSearchLabel"
        Me.NumSearchLabel.Size = New System.Drawing.Size(37, 16)
        Me.NumSearchLabel.TabIndex = 13
        Me.NumSearchLabel.Text = "0 件"
        '
        'CloseSearchButton
        '
        Me.CloseSearchButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CloseSearchButton.Location = New System.Drawing.Point(227, 149)
        Me.CloseSearchButton.Name = "CloseSearchButton"
        Me.CloseSearchButton.Size = New System.Drawing.Size(90, 25)
        Me.CloseSearchButton.TabIndex = 12
        Me.CloseSearchButton.Text = "閉じる"
        Me.CloseSearchButton.UseVisualStyleBackColor = True
        '
        'SelectKindButton
        '
        Me.SelectKindButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SelectKindButton.Location = New System.Drawing.Point(227, 110)
        Me.SelectKindButton.Name = "SelectKindButton"
        Me.SelectKindButton.Size = New System.Drawing.Size(90, 25)
        Me.SelectKindButton.TabIndex = 9
        Me.SelectKindButton.Text = "選択"
        Me.SelectKindButton.UseVisualStyleBackColor = True
        '
        'ResultSearchLabel
        '
        Me.ResultSearchLabel.AutoSize = True
        Me.ResultSearchLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ResultSearchLabel.Location = New System.Drawing.Point(17, 82)
        Me.ResultSearchLabel.Name = "ResultSearchLabel"
        Me.ResultSearchLabel.Size = New System.Drawing.Size(72, 16)
        Me.ResultSearchLabel.TabIndex = 10
        Me.ResultSearchLabel.Text = "検索結果"
        '
        'SearchWordLabel
        '
        Me.SearchWordLabel.AutoSize = True
        Me.SearchWordLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SearchWordLabel.Location = New System.Drawing.Point(19, 17)
        Me.SearchWordLabel.Name = "SearchWordLabel"
        Me.SearchWordLabel.Size = New System.Drawing.Size(114, 16)
        Me.SearchWordLabel.TabIndex = 11
        Me.SearchWordLabel.Text = "検索する文字列"
        '
        'ResultSearchListBox
        '
        Me.ResultSearchListBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ResultSearchListBox.FormattingEnabled = True
        Me.ResultSearchListBox.ItemHeight = 16
        Me.ResultSearchListBox.Location = New System.Drawing.Point(19, 99)
        Me.ResultSearchListBox.Name = "ResultSearchListBox"
        Me.ResultSearchListBox.Size = New System.Drawing.Size(178, 84)
        Me.ResultSearchListBox.TabIndex = 8
        '
        'SearchButton
        '
        Me.SearchButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SearchButton.Location = New System.Drawing.Point(227, 33)
        Me.SearchButton.Name = "SearchButton"
        Me.SearchButton.Size = New System.Drawing.Size(90, 25)
        Me.SearchButton.TabIndex = 7
        Me.SearchButton.Text = "検索"
        Me.SearchButton.UseVisualStyleBackColor = True
        '
        'SearchWordTextBox
        '
        Me.SearchWordTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SearchWordTextBox.Location = New System.Drawing.Point(19, 35)
        Me.SearchWordTextBox.Name = "SearchWordTextBox"
        Me.SearchWordTextBox.Size = New System.Drawing.Size(178, 23)
        Me.SearchWordTextBox.TabIndex = 6
        '
        'Search
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(329, 202)
        Me.Controls.Add(Me.NumSearchLabel)
        Me.Controls.Add(Me.CloseSearchButton)
        Me.Controls.Add(Me.SelectKindButton)
        Me.Controls.Add(Me.ResultSearchLabel)
        Me.Controls.Add(Me.SearchWordLabel)
        Me.Controls.Add(Me.ResultSearchListBox)
        Me.Controls.Add(Me.SearchButton)
        Me.Controls.Add(Me.SearchWordTextBox)
        Me.Name = "Search"
        Me.Text = "Search"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NumSearchLabel As System.Windows.Forms.Label
    Friend WithEvents CloseSearchButton As System.Windows.Forms.Button
    Friend WithEvents SelectKindButton As System.Windows.Forms.Button
    Friend WithEvents ResultSearchLabel As System.Windows.Forms.Label
    Friend WithEvents SearchWordLabel As System.Windows.Forms.Label
    Friend WithEvents ResultSearchListBox As System.Windows.Forms.ListBox
    Friend WithEvents SearchButton As System.Windows.Forms.Button
    Friend WithEvents SearchWordTextBox As System.Windows.Forms.TextBox
End Class
