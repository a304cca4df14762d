<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Result_ReqThick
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackCalcPartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackWindLoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackCalCondToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClipToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ReqThickPictureBox = New System.Windows.Forms.PictureBox()
        Me.FlowPictureBox = New System.Windows.Forms.PictureBox()
        Me.BackButton = New System.Windows.Forms.Button()
        Me.ClipPictureBox = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.ReqThickPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlowPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClipPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuToolStripMenuItem, Me.BackToolStripMenuItem, Me.ToolToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1069, 26)
        Me.MenuStrip1.TabIndex = 237
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MenuToolStripMenuItem
        '
        Me.MenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.MenuToolStripMenuItem.Name = "MenuToolStripMenuItem"
        Me.MenuToolStripMenuItem.Size = New System.Drawing.Size(68, 22)
        Me.MenuToolStripMenuItem.Text = "ファイル"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.PrintToolStripMenuItem.Text = "印刷"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.CloseToolStripMenuItem.Text = "終了"
        '
        'BackToolStripMenuItem
        '
        Me.BackToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackCalcPartToolStripMenuItem, Me.BackWindLoadToolStripMenuItem, Me.BackCalCondToolStripMenuItem})
        Me.BackToolStripMenuItem.Name = "BackToolStripMenuItem"
        Me.BackToolStripMenuItem.Size = New System.Drawing.Size(44, 22)
        Me.BackToolStripMenuItem.Text = "戻る"
        '
        'BackCalcPartToolStripMenuItem
        '
        Me.BackCalcPartToolStripMenuItem.Name = "BackCalcPartToolStripMenuItem"
        Me.BackCalcPartToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.BackCalcPartToolStripMenuItem.Text = "検討部位"
        '
        'BackWindLoadToolStripMenuItem
        '
        Me.BackWindLoadToolStripMenuItem.Name = "BackWindLoadToolStripMenuItem"
        Me.BackWindLoadToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.BackWindLoadToolStripMenuItem.Text = "設計風圧力"
        '
        'BackCalCondToolStripMenuItem
        '
        Me.BackCalCondToolStripMenuItem.Name = "BackCalCondToolStripMenuItem"
        Me.BackCalCondToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.BackCalCondToolStripMenuItem.Text = "許容風圧力・許容応力"
        '
        'ToolToolStripMenuItem
        '
        Me.ToolToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClipToolStripMenuItem, Me.FileToolStripMenuItem})
        Me.ToolToolStripMenuItem.Name = "ToolToolStripMenuItem"
        Me.ToolToolStripMenuItem.Size = New System.Drawing.Size(56, 22)
        Me.ToolToolStripMenuItem.Text = "ツール"
        '
        'ClipToolStripMenuItem
        '
        Me.ClipToolStripMenuItem.Name = "ClipToolStripMenuItem"
        Me.ClipToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.ClipToolStripMenuItem.Text = "画面をクリップボードに書き込む"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.FileToolStripMenuItem.Text = "画面をファイルに書込む"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.ReqThickPictureBox)
        Me.Panel1.Location = New System.Drawing.Point(7, 70)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1060, 550)
        Me.Panel1.TabIndex = 255
        '
        'ReqThickPictureBox
        '
        Me.ReqThickPictureBox.Location = New System.Drawing.Point(9, 3)
        Me.ReqThickPictureBox.Name = "ReqThickPictureBox"
        Me.ReqThickPictureBox.Size = New System.Drawing.Size(1030, 1600)
        Me.ReqThickPictureBox.TabIndex = 252
        Me.ReqThickPictureBox.TabStop = False
        '
        'FlowPictureBox
        '
        Me.FlowPictureBox.Location = New System.Drawing.Point(0, 30)
        Me.FlowPictureBox.Name = "FlowPictureBox"
        Me.FlowPictureBox.Size = New System.Drawing.Size(1070, 36)
        Me.FlowPictureBox.TabIndex = 256
        Me.FlowPictureBox.TabStop = False
        '
        'BackButton
        '
        Me.BackButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BackButton.Location = New System.Drawing.Point(500, 635)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Size = New System.Drawing.Size(76, 27)
        Me.BackButton.TabIndex = 257
        Me.BackButton.Text = "戻る"
        Me.BackButton.UseVisualStyleBackColor = True
        '
        'ClipPictureBox
        '
        Me.ClipPictureBox.Location = New System.Drawing.Point(16, 643)
        Me.ClipPictureBox.Name = "ClipPictureBox"
        Me.ClipPictureBox.Size = New System.Drawing.Size(43, 19)
        Me.ClipPictureBox.TabIndex = 260
        Me.ClipPictureBox.TabStop = False
        '
        'Result_ReqThick
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1069, 672)
        Me.Controls.Add(Me.ClipPictureBox)
        Me.Controls.Add(Me.BackButton)
        Me.Controls.Add(Me.FlowPictureBox)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Result_ReqThick"
        Me.Text = "LORSANOR Design of Glass"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.ReqThickPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlowPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClipPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ReqThickPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents FlowPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents BackButton As System.Windows.Forms.Button
    Friend WithEvents BackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackCalcPartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackWindLoadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackCalCondToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClipToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClipPictureBox As System.Windows.Forms.PictureBox
End Class
