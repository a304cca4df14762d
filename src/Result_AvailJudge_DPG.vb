<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Result_AvailJudge_DPG
    Inherits System.Windows.Forms.Form

    Dim i, j, k, iin As Integer
    Dim notes_Flag As Integer
    Dim cd As Integer

    Dim stringFormat1 As New System.Drawing.StringFormat() '文字列描画の書式
    Dim stringFormat2 As New System.Drawing.StringFormat()

    ''' <summary>
    ''' The constructor only builds the controls through InitializeComponent; the window position
    ''' and everything drawn are set later by the Load handler.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' InitializeComponent never assigns components, so this check is what keeps the call
            ' from running on Nothing; when disposing is False, managed components are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base form is still released even if components.Dispose throws.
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
        Me.BackButton = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackPartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackCalcPartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackWindLoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackCalCondToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClipToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.AvailJudgePictureBox = New System.Windows.Forms.PictureBox()
        Me.FlowPictureBox = New System.Windows.Forms.PictureBox()
        Me.ClipPictureBox = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.AvailJudgePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlowPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClipPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BackButton
        '
        Me.BackButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BackButton.Location = New System.Drawing.Point(500, 635)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Size = New System.Drawing.Size(76, 27)
        Me.BackButton.TabIndex = 90
        Me.BackButton.Text = "戻る"
        Me.BackButton.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuToolStripMenuItem, Me.BackPartToolStripMenuItem, Me.ToolToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1069, 26)
        Me.MenuStrip1.TabIndex = 375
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
        'BackPartToolStripMenuItem
        '
        Me.BackPartToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackCalcPartToolStripMenuItem, Me.BackWindLoadToolStripMenuItem, Me.BackCalCondToolStripMenuItem})
        Me.BackPartToolStripMenuItem.Name = "BackPartToolStripMenuItem"
        Me.BackPartToolStripMenuItem.Size = New System.Drawing.Size(44, 22)
        Me.BackPartToolStripMenuItem.Text = "戻る"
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
        Me.Panel1.Controls.Add(Me.AvailJudgePictureBox)
        Me.Panel1.Location = New System.Drawing.Point(7, 70)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1060, 550)
        Me.Panel1.TabIndex = 376
        '
        'AvailJudgePictureBox
        '
        Me.AvailJudgePictureBox.Location = New System.Drawing.Point(9, 3)
        Me.AvailJudgePictureBox.Name = "AvailJudgePictureBox"
        Me.AvailJudgePictureBox.Size = New System.Drawing.Size(1030, 1600)
        Me.AvailJudgePictureBox.TabIndex = 252
        Me.AvailJudgePictureBox.TabStop = False
        '
        'FlowPictureBox
        '
        Me.FlowPictureBox.Location = New System.Drawing.Point(0, 30)
        Me.FlowPictureBox.Name = "FlowPictureBox"
        Me.FlowPictureBox.Size = New System.Drawing.Size(1069, 36)
        Me.FlowPictureBox.TabIndex = 377
        Me.FlowPictureBox.TabStop = False
        '
        'ClipPictureBox
        '
        Me.ClipPictureBox.Location = New System.Drawing.Point(16, 641)
        Me.ClipPictureBox.Name = "ClipPictureBox"
        Me.ClipPictureBox.Size = New System.Drawing.Size(43, 19)
        Me.ClipPictureBox.TabIndex = 378
        Me.ClipPictureBox.TabStop = False
        '
        'Result_AvailJudge_DPG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1069, 672)
        Me.Controls.Add(Me.ClipPictureBox)
        Me.Controls.Add(Me.FlowPictureBox)
        Me.Controls.Add(Me.BackButton)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Result_AvailJudge_DPG"
        Me.Text = "LORSANOR Design of Glass"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.AvailJudgePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlowPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClipPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BackButton As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents AvailJudgePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents FlowPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents BackPartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackCalcPartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackWindLoadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackCalCondToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClipToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClipPictureBox As System.Windows.Forms.PictureBox

    Private Sub Result_AvailJudge_DPG_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A fixed single border stops the user from resizing, so the 1069 x 672 client area keeps
        ' the designer layout, with the scrolling panel holding the tall picture box.
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        ' The window opens at the point held in WelbeRa.LX and WelbeRa.LY rather than wherever
        ' Windows would place it.
        Me.DesktopLocation = New Point(WelbeRa.LX, WelbeRa.LY)

        ' The steps run in a set order: the flow image first, then the names, then the clip box is
        ' moved, and only then the two display routines.
        Call Set_Flow_Image()
        ' The names are filled in before the display routines below run.
        Call Set_glass_name()
        ' This point is far outside the 1069 x 672 client area, so the control exists but never
        ' shows on screen.
        ClipPictureBox.Location = New Point(10000, 10000)

        'Result_displayルーチンコール
        Call Result_display()

        'Result_display_Clipルーチンコール
        Call Result_display_Clip()


    End Sub

    Private Sub Result_AvailJudge_DPG_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ' Shown runs after the form is visible, when focus can take effect. Panel1 scrolls its
        ' 1030 x 1600 picture box inside a 550-pixel-high area, so giving it focus lets it take
        ' the keyboard and mouse-wheel scrolling.
        Panel1.Focus()
    End Sub

    ''' <summary>
    ''' Copies two name columns from G_name2 into disp_G_name2 for each used slot of the 5 x 5 x 6
    ''' grid.
    ''' </summary>
    Private Sub Set_glass_name()

        ' The bounds are fixed at 5 x 5 x 6, so G_KindComb_Indx and disp_G_name2 must be at least
        ' that large in their first three dimensions.
        For k1 As Integer = 0 To 4
            For k2 As Integer = 0 To 4
                For k3 As Integer = 0 To 5

                    ' A value of -1 marks an empty slot, and that slot's entries in disp_G_name2
                    ' are left unchanged.
                    If WelbeRa.G_KindComb_Indx(k1, k2, k3) <> -1 Then
                        ' Only k3 = 0 and 1 get names here; slots 2 to 5 are skipped.
                        If k3 = 0 Then
                            ' Slot 0 reads row index + G_hinshu_Cnt - 1 and slot 1 reads the next
                            ' row. For example, index 3 with G_hinshu_Cnt 10 reads rows 12 and 13.
                            WelbeRa.disp_G_name2(k1, k2, k3, 0) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(k1, k2, k3) + WelbeRa.G_hinshu_Cnt - 1, 0)
                            ' Columns 0 and 1 of the same G_name2 row are copied, so both arrays
                            ' need at least two entries in that last dimension.
                            WelbeRa.disp_G_name2(k1, k2, k3, 1) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(k1, k2, k3) + WelbeRa.G_hinshu_Cnt - 1, 1)
                        ElseIf k3 = 1 Then
                            ' Slot 1 adds G_hinshu_Cnt without subtracting 1, so for the same
                            ' index it reads the row just after the one slot 0 reads.
                            WelbeRa.disp_G_name2(k1, k2, k3, 0) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(k1, k2, k3) + WelbeRa.G_hinshu_Cnt, 0)
                            WelbeRa.disp_G_name2(k1, k2, k3, 1) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(k1, k2, k3) + WelbeRa.G_hinshu_Cnt, 1)
                        Else
                        End If

                    Else

                    End If
                Next k3
            Next k2
        Next k1

    End Sub

End Class
