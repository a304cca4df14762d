<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class select_calc_part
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
        Me.SelectPartGroupBox = New System.Windows.Forms.GroupBox()
        Me.CalcPart4RadioButton = New System.Windows.Forms.RadioButton()
        Me.CalcPart3RadioButton = New System.Windows.Forms.RadioButton()
        Me.CalcPart2RadioButton = New System.Windows.Forms.RadioButton()
        Me.CalcPart1RadioButton = New System.Windows.Forms.RadioButton()
        Me.SelectPartOKButton = New System.Windows.Forms.Button()
        Me.SelectPartBackButton = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlowPictureBox = New System.Windows.Forms.PictureBox()
        Me.SelectPartGroupBox.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.FlowPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SelectPartGroupBox
        '
        Me.SelectPartGroupBox.Controls.Add(Me.CalcPart4RadioButton)
        Me.SelectPartGroupBox.Controls.Add(Me.CalcPart3RadioButton)
        Me.SelectPartGroupBox.Controls.Add(Me.CalcPart2RadioButton)
        Me.SelectPartGroupBox.Controls.Add(Me.CalcPart1RadioButton)
        Me.SelectPartGroupBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SelectPartGroupBox.Location = New System.Drawing.Point(241, 97)
        Me.SelectPartGroupBox.Name = "SelectPartGroupBox"
        Me.SelectPartGroupBox.Size = New System.Drawing.Size(233, 165)
        Me.SelectPartGroupBox.TabIndex = 7
        Me.SelectPartGroupBox.TabStop = False
        Me.SelectPartGroupBox.Text = "検討部位の選択"
        '
        'CalcPart4RadioButton
        '
        Me.CalcPart4RadioButton.AutoSize = True
        Me.CalcPart4RadioButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CalcPart4RadioButton.Location = New System.Drawing.Point(41, 120)
        Me.CalcPart4RadioButton.Name = "CalcPart4RadioButton"
        Me.CalcPart4RadioButton.Size = New System.Drawing.Size(92, 20)
        Me.CalcPart4RadioButton.TabIndex = 4
        Me.CalcPart4RadioButton.Text = "トップライト"
        Me.CalcPart4RadioButton.UseVisualStyleBackColor = True
        '
        'CalcPart3RadioButton
        '
        Me.CalcPart3RadioButton.AutoSize = True
        Me.CalcPart3RadioButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CalcPart3RadioButton.Location = New System.Drawing.Point(41, 90)
        Me.CalcPart3RadioButton.Name = "CalcPart3RadioButton"
        Me.CalcPart3RadioButton.Size = New System.Drawing.Size(121, 20)
        Me.CalcPart3RadioButton.TabIndex = 3
        Me.CalcPart3RadioButton.Text = "バルコニー手摺"
        Me.CalcPart3RadioButton.UseVisualStyleBackColor = True
        '
        'CalcPart2RadioButton
        '
        Me.CalcPart2RadioButton.AutoSize = True
        Me.CalcPart2RadioButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CalcPart2RadioButton.Location = New System.Drawing.Point(41, 60)
        Me.CalcPart2RadioButton.Name = "CalcPart2RadioButton"
        Me.CalcPart2RadioButton.Size = New System.Drawing.Size(118, 20)
        Me.CalcPart2RadioButton.TabIndex = 2
        Me.CalcPart2RadioButton.Text = "屋上目隠し壁"
        Me.CalcPart2RadioButton.UseVisualStyleBackColor = True
        '
        'CalcPart1RadioButton
        '
        Me.CalcPart1RadioButton.AutoSize = True
        Me.CalcPart1RadioButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CalcPart1RadioButton.Location = New System.Drawing.Point(41, 31)
        Me.CalcPart1RadioButton.Name = "CalcPart1RadioButton"
        Me.CalcPart1RadioButton.Size = New System.Drawing.Size(58, 20)
        Me.CalcPart1RadioButton.TabIndex = 1
        Me.CalcPart1RadioButton.Text = "帳壁"
        Me.CalcPart1RadioButton.UseVisualStyleBackColor = True
        '
        'SelectPartOKButton
        '
        Me.SelectPartOKButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SelectPartOKButton.Location = New System.Drawing.Point(250, 300)
        Me.SelectPartOKButton.Name = "SelectPartOKButton"
        Me.SelectPartOKButton.Size = New System.Drawing.Size(90, 23)
        Me.SelectPartOKButton.TabIndex = 5
        Me.SelectPartOKButton.Text = "OK"
        Me.SelectPartOKButton.UseVisualStyleBackColor = True
        '
        'SelectPartBackButton
        '
        Me.SelectPartBackButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SelectPartBackButton.Location = New System.Drawing.Point(384, 300)
        Me.SelectPartBackButton.Name = "SelectPartBackButton"
        Me.SelectPartBackButton.Size = New System.Drawing.Size(90, 23)
        Me.SelectPartBackButton.TabIndex = 6
        Me.SelectPartBackButton.Text = "戻る"
        Me.SelectPartBackButton.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.BackToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(754, 26)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReadDataToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(68, 22)
        Me.FileToolStripMenuItem.Text = "ファイル"
        '
        'ReadDataToolStripMenuItem
        '
        Me.ReadDataToolStripMenuItem.Name = "ReadDataToolStripMenuItem"
        Me.ReadDataToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ReadDataToolStripMenuItem.Text = "既存データ読込"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.CloseToolStripMenuItem.Text = "終了"
        '
        'BackToolStripMenuItem
        '
        Me.BackToolStripMenuItem.Name = "BackToolStripMenuItem"
        Me.BackToolStripMenuItem.Size = New System.Drawing.Size(44, 22)
        Me.BackToolStripMenuItem.Text = "戻る"
        '
        'FlowPictureBox
        '
        Me.FlowPictureBox.Location = New System.Drawing.Point(0, 30)
        Me.FlowPictureBox.Name = "FlowPictureBox"
        Me.FlowPictureBox.Size = New System.Drawing.Size(754, 36)
        Me.FlowPictureBox.TabIndex = 4
        Me.FlowPictureBox.TabStop = False
        '
        'select_calc_part
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(754, 362)
        Me.Controls.Add(Me.FlowPictureBox)
        Me.Controls.Add(Me.SelectPartBackButton)
        Me.Controls.Add(Me.SelectPartOKButton)
        Me.Controls.Add(Me.SelectPartGroupBox)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "select_calc_part"
        Me.Text = "LORSANOR Design of Glass"
        Me.SelectPartGroupBox.ResumeLayout(False)
        Me.SelectPartGroupBox.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.FlowPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SelectPartGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CalcPart4RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents CalcPart3RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents CalcPart2RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents CalcPart1RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SelectPartOKButton As System.Windows.Forms.Button
    Friend WithEvents SelectPartBackButton As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FlowPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ReadDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
