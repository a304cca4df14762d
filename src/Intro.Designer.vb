<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Intro
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.IntroPictureBox = New System.Windows.Forms.PictureBox()
        Me.DisagreeButton = New System.Windows.Forms.Button()
        Me.AgreeButton = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.IntroPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OKButton
        '
        Me.OKButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OKButton.Location = New System.Drawing.Point(285, 427)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(129, 23)
        Me.OKButton.TabIndex = 1
        Me.OKButton.Text = "OK"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.IntroPictureBox)
        Me.Panel1.Location = New System.Drawing.Point(13, 13)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(730, 400)
        Me.Panel1.TabIndex = 2
        '
        'IntroPictureBox
        '
        Me.IntroPictureBox.Location = New System.Drawing.Point(4, 4)
        Me.IntroPictureBox.Name = "IntroPictureBox"
        Me.IntroPictureBox.Size = New System.Drawing.Size(700, 1000)
        Me.IntroPictureBox.TabIndex = 0
        Me.IntroPictureBox.TabStop = False
        '
        'DisagreeButton
        '
        Me.DisagreeButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DisagreeButton.Location = New System.Drawing.Point(189, 427)
        Me.DisagreeButton.Name = "DisagreeButton"
        Me.DisagreeButton.Size = New System.Drawing.Size(116, 23)
        Me.DisagreeButton.TabIndex = 3
        Me.DisagreeButton.Text = "同意しません"
        Me.DisagreeButton.UseVisualStyleBackColor = True
        '
        'AgreeButton
        '
        Me.AgreeButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AgreeButton.Location = New System.Drawing.Point(369, 427)
        Me.AgreeButton.Name = "AgreeButton"
        Me.AgreeButton.Size = New System.Drawing.Size(116, 23)
        Me.AgreeButton.TabIndex = 3
        Me.AgreeButton.Text = "同意します"
        Me.AgreeButton.UseVisualStyleBackColor = True
        '
        'Intro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(744, 462)
        Me.Controls.Add(Me.AgreeButton)
        Me.Controls.Add(Me.DisagreeButton)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.OKButton)
        Me.Name = "Intro"
        Me.Text = "LORSANOR Design of Glass"
        Me.Panel1.ResumeLayout(False)
        CType(Me.IntroPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents IntroPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents DisagreeButton As System.Windows.Forms.Button
    Friend WithEvents AgreeButton As System.Windows.Forms.Button
End Class
