<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class set_roof_condition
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
        Me.OKButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.RoofLabel = New System.Windows.Forms.Label()
        Me.RoofImagePictureBox = New System.Windows.Forms.PictureBox()
        Me.RoofKindLabel = New System.Windows.Forms.Label()
        Me.RoofKindComboBox = New System.Windows.Forms.ComboBox()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.thetaLabel = New System.Windows.Forms.Label()
        Me.dLabel = New System.Windows.Forms.Label()
        Me.hLabel = New System.Windows.Forms.Label()
        Me.fLabel = New System.Windows.Forms.Label()
        Me.thetaTextBox = New System.Windows.Forms.TextBox()
        Me.dTextBox = New System.Windows.Forms.TextBox()
        Me.hTextBox = New System.Windows.Forms.TextBox()
        Me.fTextBox = New System.Windows.Forms.TextBox()
        Me.Y_LTextBox = New System.Windows.Forms.TextBox()
        Me.Y_constLabel = New System.Windows.Forms.Label()
        Me.Y_GroupBox = New System.Windows.Forms.GroupBox()
        Me.Y_constRadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Y_constRadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Y_LLabel = New System.Windows.Forms.Label()
        CType(Me.RoofImagePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Y_GroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'OKButton
        '
        Me.OKButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OKButton.Location = New System.Drawing.Point(436, 649)
        Me.OKButton.Margin = New System.Windows.Forms.Padding(4)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(148, 34)
        Me.OKButton.TabIndex = 9
        Me.OKButton.Text = "OK"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CancelButton.Location = New System.Drawing.Point(628, 647)
        Me.CancelButton.Margin = New System.Windows.Forms.Padding(4)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(148, 36)
        Me.CancelButton.TabIndex = 10
        Me.CancelButton.Text = "キャンセル"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'RoofLabel
        '
        Me.RoofLabel.AutoSize = True
        Me.RoofLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RoofLabel.Location = New System.Drawing.Point(44, 20)
        Me.RoofLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RoofLabel.Name = "RoofLabel"
        Me.RoofLabel.Size = New System.Drawing.Size(154, 24)
        Me.RoofLabel.TabIndex = 2
        Me.RoofLabel.Text = "＜屋根条件＞"
        '
        'RoofImagePictureBox
        '
        Me.RoofImagePictureBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.RoofImagePictureBox.Location = New System.Drawing.Point(386, 7)
        Me.RoofImagePictureBox.Margin = New System.Windows.Forms.Padding(4)
        Me.RoofImagePictureBox.Name = "RoofImagePictureBox"
        Me.RoofImagePictureBox.Size = New System.Drawing.Size(325, 314)
        Me.RoofImagePictureBox.TabIndex = 3
        Me.RoofImagePictureBox.TabStop = False
        '
        'RoofKindLabel
        '
        Me.RoofKindLabel.AutoSize = True
        Me.RoofKindLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RoofKindLabel.Location = New System.Drawing.Point(273, 338)
        Me.RoofKindLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RoofKindLabel.Name = "RoofKindLabel"
        Me.RoofKindLabel.Size = New System.Drawing.Size(145, 24)
        Me.RoofKindLabel.TabIndex = 4
        Me.RoofKindLabel.Text = "屋根の種類 ："
        '
        'RoofKindComboBox
        '
        Me.RoofKindComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RoofKindComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RoofKindComboBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RoofKindComboBox.FormattingEnabled = True
        Me.RoofKindComboBox.Location = New System.Drawing.Point(436, 333)
        Me.RoofKindComboBox.Margin = New System.Windows.Forms.Padding(4)
        Me.RoofKindComboBox.Name = "RoofKindComboBox"
        Me.RoofKindComboBox.Size = New System.Drawing.Size(258, 32)
        Me.RoofKindComboBox.TabIndex = 1
        '
        'NoteLabel
        '
        Me.NoteLabel.AutoSize = True
        Me.NoteLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NoteLabel.Location = New System.Drawing.Point(735, 333)
        Me.NoteLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.NoteLabel.Name = "NoteLabel"
        Me.NoteLabel.Size = New System.Drawing.Size(104, 20)
        Me.NoteLabel.TabIndex = 6
        Me.NoteLabel.Text = "（注を表示）"
        '
        'thetaLabel
        '
        Me.thetaLabel.AutoSize = True
        Me.thetaLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.thetaLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.thetaLabel.Location = New System.Drawing.Point(196, 465)
        Me.thetaLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.thetaLabel.Name = "thetaLabel"
        Me.thetaLabel.Size = New System.Drawing.Size(223, 24)
        Me.thetaLabel.TabIndex = 7
        Me.thetaLabel.Text = "屋根の傾斜 [度] θ ："
        '
        'dLabel
        '
        Me.dLabel.AutoSize = True
        Me.dLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dLabel.Location = New System.Drawing.Point(12, 538)
        Me.dLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.dLabel.Name = "dLabel"
        Me.dLabel.Size = New System.Drawing.Size(408, 24)
        Me.dLabel.TabIndex = 8
        Me.dLabel.Text = "円弧屋根面の張り間方向の長さ [m]  d ："
        '
        'hLabel
        '
        Me.hLabel.AutoSize = True
        Me.hLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hLabel.Location = New System.Drawing.Point(147, 574)
        Me.hLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.hLabel.Name = "hLabel"
        Me.hLabel.Size = New System.Drawing.Size(273, 24)
        Me.hLabel.TabIndex = 9
        Me.hLabel.Text = "建築物の軒の高さ [m]  h ："
        '
        'fLabel
        '
        Me.fLabel.AutoSize = True
        Me.fLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.fLabel.Location = New System.Drawing.Point(38, 612)
        Me.fLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fLabel.Name = "fLabel"
        Me.fLabel.Size = New System.Drawing.Size(383, 24)
        Me.fLabel.TabIndex = 10
        Me.fLabel.Text = "建築物の高さと軒の高さとの差 [m]  f ："
        '
        'thetaTextBox
        '
        Me.thetaTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.thetaTextBox.Location = New System.Drawing.Point(436, 461)
        Me.thetaTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.thetaTextBox.Name = "thetaTextBox"
        Me.thetaTextBox.Size = New System.Drawing.Size(148, 31)
        Me.thetaTextBox.TabIndex = 4
        Me.thetaTextBox.Text = "0"
        Me.thetaTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dTextBox
        '
        Me.dTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dTextBox.Location = New System.Drawing.Point(436, 533)
        Me.dTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.dTextBox.Name = "dTextBox"
        Me.dTextBox.Size = New System.Drawing.Size(148, 31)
        Me.dTextBox.TabIndex = 6
        Me.dTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'hTextBox
        '
        Me.hTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hTextBox.Location = New System.Drawing.Point(436, 570)
        Me.hTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.hTextBox.Name = "hTextBox"
        Me.hTextBox.Size = New System.Drawing.Size(148, 31)
        Me.hTextBox.TabIndex = 7
        Me.hTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fTextBox
        '
        Me.fTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.fTextBox.Location = New System.Drawing.Point(436, 607)
        Me.fTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.fTextBox.Name = "fTextBox"
        Me.fTextBox.Size = New System.Drawing.Size(148, 31)
        Me.fTextBox.TabIndex = 8
        Me.fTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Y_LTextBox
        '
        Me.Y_LTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Y_LTextBox.Location = New System.Drawing.Point(436, 497)
        Me.Y_LTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.Y_LTextBox.Name = "Y_LTextBox"
        Me.Y_LTextBox.Size = New System.Drawing.Size(148, 31)
        Me.Y_LTextBox.TabIndex = 5
        Me.Y_LTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Y_constLabel
        '
        Me.Y_constLabel.AutoSize = True
        Me.Y_constLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Y_constLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Y_constLabel.Location = New System.Drawing.Point(282, 383)
        Me.Y_constLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Y_constLabel.Name = "Y_constLabel"
        Me.Y_constLabel.Size = New System.Drawing.Size(138, 24)
        Me.Y_constLabel.TabIndex = 13
        Me.Y_constLabel.Text = "屋根の構造："
        '
        'Y_GroupBox
        '
        Me.Y_GroupBox.Controls.Add(Me.Y_constRadioButton2)
        Me.Y_GroupBox.Controls.Add(Me.Y_constRadioButton1)
        Me.Y_GroupBox.Location = New System.Drawing.Point(436, 363)
        Me.Y_GroupBox.Margin = New System.Windows.Forms.Padding(4)
        Me.Y_GroupBox.Name = "Y_GroupBox"
        Me.Y_GroupBox.Padding = New System.Windows.Forms.Padding(4)
        Me.Y_GroupBox.Size = New System.Drawing.Size(244, 88)
        Me.Y_GroupBox.TabIndex = 14
        Me.Y_GroupBox.TabStop = False
        '
        'Y_constRadioButton2
        '
        Me.Y_constRadioButton2.AutoSize = True
        Me.Y_constRadioButton2.Checked = True
        Me.Y_constRadioButton2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Y_constRadioButton2.Location = New System.Drawing.Point(0, 50)
        Me.Y_constRadioButton2.Margin = New System.Windows.Forms.Padding(4)
        Me.Y_constRadioButton2.Name = "Y_constRadioButton2"
        Me.Y_constRadioButton2.Size = New System.Drawing.Size(97, 28)
        Me.Y_constRadioButton2.TabIndex = 3
        Me.Y_constRadioButton2.TabStop = True
        Me.Y_constRadioButton2.Text = "その他"
        Me.Y_constRadioButton2.UseVisualStyleBackColor = True
        '
        'Y_constRadioButton1
        '
        Me.Y_constRadioButton1.AutoSize = True
        Me.Y_constRadioButton1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Y_constRadioButton1.Location = New System.Drawing.Point(0, 14)
        Me.Y_constRadioButton1.Margin = New System.Windows.Forms.Padding(4)
        Me.Y_constRadioButton1.Name = "Y_constRadioButton1"
        Me.Y_constRadioButton1.Size = New System.Drawing.Size(217, 28)
        Me.Y_constRadioButton1.TabIndex = 2
        Me.Y_constRadioButton1.Text = "SRC造またはRC造"
        Me.Y_constRadioButton1.UseVisualStyleBackColor = True
        '
        'Y_LLabel
        '
        Me.Y_LLabel.AutoSize = True
        Me.Y_LLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Y_LLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Y_LLabel.Location = New System.Drawing.Point(96, 497)
        Me.Y_LLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Y_LLabel.Name = "Y_LLabel"
        Me.Y_LLabel.Size = New System.Drawing.Size(322, 24)
        Me.Y_LLabel.TabIndex = 15
        Me.Y_LLabel.Text = "屋根の水平投影の長さ [m]  L ："
        '
        'set_roof_condition
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1234, 697)
        Me.Controls.Add(Me.Y_LLabel)
        Me.Controls.Add(Me.Y_GroupBox)
        Me.Controls.Add(Me.Y_constLabel)
        Me.Controls.Add(Me.Y_LTextBox)
        Me.Controls.Add(Me.fTextBox)
        Me.Controls.Add(Me.hTextBox)
        Me.Controls.Add(Me.dTextBox)
        Me.Controls.Add(Me.thetaTextBox)
        Me.Controls.Add(Me.fLabel)
        Me.Controls.Add(Me.hLabel)
        Me.Controls.Add(Me.dLabel)
        Me.Controls.Add(Me.thetaLabel)
        Me.Controls.Add(Me.NoteLabel)
        Me.Controls.Add(Me.RoofKindComboBox)
        Me.Controls.Add(Me.RoofKindLabel)
        Me.Controls.Add(Me.RoofImagePictureBox)
        Me.Controls.Add(Me.RoofLabel)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OKButton)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "set_roof_condition"
        Me.Text = "LORSANOR Design of Glass"
        CType(Me.RoofImagePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Y_GroupBox.ResumeLayout(False)
        Me.Y_GroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents RoofLabel As System.Windows.Forms.Label
    Friend WithEvents RoofImagePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents RoofKindLabel As System.Windows.Forms.Label
    Friend WithEvents RoofKindComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents thetaLabel As System.Windows.Forms.Label
    Friend WithEvents dLabel As System.Windows.Forms.Label
    Friend WithEvents hLabel As System.Windows.Forms.Label
    Friend WithEvents fLabel As System.Windows.Forms.Label
    Friend WithEvents thetaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents dTextBox As System.Windows.Forms.TextBox
    Friend WithEvents hTextBox As System.Windows.Forms.TextBox
    Friend WithEvents fTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Y_LTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Y_constLabel As System.Windows.Forms.Label
    Friend WithEvents Y_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Y_constRadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Y_constRadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Y_LLabel As System.Windows.Forms.Label

End Class
