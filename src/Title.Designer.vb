<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Title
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
        Me.Title1Label = New System.Windows.Forms.Label()
        Me.Title2Label = New System.Windows.Forms.Label()
        Me.Title1RadioButton = New System.Windows.Forms.RadioButton()
        Me.Title2RadioButton = New System.Windows.Forms.RadioButton()
        Me.TitleOKButton = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Title1Label
        '
        Me.Title1Label.AutoSize = True
        Me.Title1Label.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title1Label.Location = New System.Drawing.Point(100, 40)
        Me.Title1Label.Name = "Title1Label"
        Me.Title1Label.Size = New System.Drawing.Size(228, 24)
        Me.Title1Label.TabIndex = 0
        Me.Title1Label.Text = "板ガラスの耐風圧設計"
        '
        'Title2Label
        '
        Me.Title2Label.AutoSize = True
        Me.Title2Label.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title2Label.Location = New System.Drawing.Point(140, 80)
        Me.Title2Label.Name = "Title2Label"
        Me.Title2Label.Size = New System.Drawing.Size(146, 24)
        Me.Title2Label.TabIndex = 0
        Me.Title2Label.Text = "welbeRa Plus"
        Me.Title2Label.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Title1RadioButton
        '
        Me.Title1RadioButton.AutoSize = True
        Me.Title1RadioButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title1RadioButton.Location = New System.Drawing.Point(150, 130)
        Me.Title1RadioButton.Name = "Title1RadioButton"
        Me.Title1RadioButton.Size = New System.Drawing.Size(106, 20)
        Me.Title1RadioButton.TabIndex = 2
        Me.Title1RadioButton.TabStop = True
        Me.Title1RadioButton.Text = "耐風圧設計"
        Me.Title1RadioButton.UseVisualStyleBackColor = True
        '
        'Title2RadioButton
        '
        Me.Title2RadioButton.AutoSize = True
        Me.Title2RadioButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title2RadioButton.Location = New System.Drawing.Point(150, 161)
        Me.Title2RadioButton.Name = "Title2RadioButton"
        Me.Title2RadioButton.Size = New System.Drawing.Size(130, 20)
        Me.Title2RadioButton.TabIndex = 3
        Me.Title2RadioButton.TabStop = True
        Me.Title2RadioButton.Text = "応力・変位計算"
        Me.Title2RadioButton.UseVisualStyleBackColor = True
        '
        'TitleOKButton
        '
        Me.TitleOKButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TitleOKButton.Location = New System.Drawing.Point(164, 205)
        Me.TitleOKButton.Name = "TitleOKButton"
        Me.TitleOKButton.Size = New System.Drawing.Size(106, 28)
        Me.TitleOKButton.TabIndex = 1
        Me.TitleOKButton.Text = "OK"
        Me.TitleOKButton.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(463, 26)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(68, 22)
        Me.FileToolStripMenuItem.Text = "ファイル"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.CloseToolStripMenuItem.Text = "終了"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VerToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(56, 22)
        Me.HelpToolStripMenuItem.Text = "ヘルプ"
        '
        'VerToolStripMenuItem
        '
        Me.VerToolStripMenuItem.Name = "VerToolStripMenuItem"
        Me.VerToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.VerToolStripMenuItem.Text = "バージョン情報"
        '
        'Title
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(463, 258)
        Me.Controls.Add(Me.TitleOKButton)
        Me.Controls.Add(Me.Title2RadioButton)
        Me.Controls.Add(Me.Title1RadioButton)
        Me.Controls.Add(Me.Title2Label)
        Me.Controls.Add(Me.Title1Label)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Title"
        Me.Text = "LORSANOR Design of Glass"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Title1Label As System.Windows.Forms.Label
    Friend WithEvents Title2Label As System.Windows.Forms.Label
    Friend WithEvents Title1RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Title2RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TitleOKButton As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
