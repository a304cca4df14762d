<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Result_AvailJudge_EPG_PFG
    Inherits System.Windows.Forms.Form

    Dim i As Integer                             'ループ順序積層数(3)
    Dim j As Integer                             'ループ順序使用風圧力(4:WL,WS,WF,WT)
    Dim k As Integer                             'ループ順序検討方向(4:BF:面内方向、AF:面外方向)
    Dim iin As Integer                           '検討位置(1-4)
    Dim cep As Integer                           'ループ順序検討ケース(1:CASE-a,2:CASE-b)

    Dim stringFormat1 As New System.Drawing.StringFormat()
    Dim stringFormat2 As New System.Drawing.StringFormat()

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if components.Dispose throws.
        Try
            ' components stays Nothing unless the designer created container-owned components, so
            ' the check avoids calling Dispose on Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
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
        Me.MenuStrip1.TabIndex = 368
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
        Me.Panel1.TabIndex = 377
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
        Me.FlowPictureBox.TabIndex = 378
        Me.FlowPictureBox.TabStop = False
        '
        'ClipPictureBox
        '
        Me.ClipPictureBox.Location = New System.Drawing.Point(16, 643)
        Me.ClipPictureBox.Name = "ClipPictureBox"
        Me.ClipPictureBox.Size = New System.Drawing.Size(43, 19)
        Me.ClipPictureBox.TabIndex = 379
        Me.ClipPictureBox.TabStop = False
        '
        'Result_AvailJudge_EPG_PFG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1069, 672)
        Me.Controls.Add(Me.ClipPictureBox)
        Me.Controls.Add(Me.FlowPictureBox)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BackButton)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Result_AvailJudge_EPG_PFG"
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

    ''' <summary>
    ''' WithEvents is what lets the Handles clauses attach event handlers to these controls.
    ''' </summary>
    Friend WithEvents BackButton As Button
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents MenuToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Panel1 As Panel
    Friend WithEvents AvailJudgePictureBox As PictureBox
    Friend WithEvents FlowPictureBox As PictureBox
    Friend WithEvents BackPartToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BackCalcPartToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BackWindLoadToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BackCalCondToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ClipToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ClipPictureBox As PictureBox

    ''' <summary>
    ''' Runs once when the form loads. It fixes the border and position, fills the flow image and
    ''' the glass display names, moves the clip picture box off screen, and then draws the results
    ''' twice: once for the on-screen box and once for the clip box.
    ''' </summary>
    Private Sub Result_AvailJudge_EPG_PFG_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The fixed border keeps the user from resizing the form.
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        ' The screen position comes from the shared WelbeRa.LX and WelbeRa.LY values, not from the
        ' designer's default placement.
        Me.DesktopLocation = New System.Drawing.Point(WelbeRa.LX, WelbeRa.LY)

        Call Set_Flow_Image()
        ' This runs before both Result_display calls, so WelbeRa.disp_G_name2 is already refreshed
        ' when they execute.
        Call Set_glass_name()

        ' Moved far outside the client area so the box still exists but is never seen on screen.
        ClipPictureBox.Location = New System.Drawing.Point(10000, 10000)

        Call Result_display()
        ' This is called after ClipPictureBox has been relocated, so drawing into it never shows
        ' on the visible form.
        Call Result_display_Clip()

    End Sub

    ''' <summary>
    ''' Focus is set on Shown rather than Load, after the form is visible. It goes to the
    ''' auto-scrolling panel, whose 1030x1600 picture box is taller than the panel's 550-pixel
    ''' height.
    ''' </summary>
    Private Sub Result_AvailJudge_EPG_PFG_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        '修正2017/02/21
        Panel1.Focus()

    End Sub

    ''' <summary>
    ''' Copies both name columns (0 and 1) for every glass combination in WelbeRa.G_KindComb_Indx
    ''' into WelbeRa.disp_G_name2. Loop bounds 0-4, 0-4, 0-5 must match those arrays.
    ''' </summary>
    Private Sub Set_glass_name()

        Dim j0 As Integer, j1 As Integer, j2 As Integer

        For j0 = 0 To 4
            For j1 = 0 To 4
                ' Each of the 5×5×6 = 150 combinations is visited, and two names are copied for
                ' each valid index.
                For j2 = 0 To 5
                    ' An index of -1 marks an unused combination; its display names are not
                    ' overwritten and keep whatever they held before.
                    If WelbeRa.G_KindComb_Indx(j0, j1, j2) = -1 Then
                    Else
                        ' Example: if G_KindComb_Indx(1,2,3) = 7, then disp_G_name2(1,2,3,0) gets
                        ' G_name2(7,0), and the next line sets disp_G_name2(1,2,3,1) to
                        ' G_name2(7,1).
                        WelbeRa.disp_G_name2(j0, j1, j2, 0) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(j0, j1, j2), 0)
                        WelbeRa.disp_G_name2(j0, j1, j2, 1) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(j0, j1, j2), 1)
                    End If
                Next
            Next
        Next

    End Sub

End Class
