<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VerInfo
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.VerLabel = New System.Windows.Forms.Label()
        Me.VerOKButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'NameLabel
        '
        Me.NameLabel.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NameLabel.Location = New System.Drawing.Point(0, 30)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(320, 30)
        Me.NameLabel.TabIndex = 0
        Me.NameLabel.Text = "welbeRa"
        Me.NameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VerLabel
        '
        Me.VerLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.VerLabel.Location = New System.Drawing.Point(0, 75)
        Me.VerLabel.Name = "VerLabel"
        Me.VerLabel.Size = New System.Drawing.Size(320, 24)
        Me.VerLabel.TabIndex = 1
        Me.VerLabel.Text = "Ver."
        Me.VerLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VerOKButton
        '
        Me.VerOKButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.VerOKButton.Location = New System.Drawing.Point(107, 120)
        Me.VerOKButton.Name = "VerOKButton"
        Me.VerOKButton.Size = New System.Drawing.Size(106, 28)
        Me.VerOKButton.TabIndex = 2
        Me.VerOKButton.Text = "OK"
        Me.VerOKButton.UseVisualStyleBackColor = True
        '
        'VerInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(320, 170)
        Me.Controls.Add(Me.VerOKButton)
        Me.Controls.Add(Me.VerLabel)
        Me.Controls.Add(Me.NameLabel)
        Me.Name = "VerInfo"
        Me.Text = "LORSANOR Design of Glass"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents VerLabel As System.Windows.Forms.Label
    Friend WithEvents VerOKButton As System.Windows.Forms.Button
End Class
