Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Result_AvailJudge
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Integer counters held at form level, so every method of the form that uses them reads and
    ''' overwrites the same values.
    ''' </summary>
    Dim i, j, k, iin, cj As Integer
    ''' <summary>
    ''' Created once for each form instance and reused, so any alignment set on it stays in effect
    ''' for later drawing.
    ''' </summary>
    Dim stringFormat1 As New StringFormat
    Dim stringFormat2 As New StringFormat

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            ' InitializeComponent never creates this container, so the Nothing check is what skips
            ' disposal here.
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
        Me.AvailJudgePictureBox = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ClipPictureBox = New System.Windows.Forms.PictureBox()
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
        Me.FlowPictureBox = New System.Windows.Forms.PictureBox()
        CType(Me.AvailJudgePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.ClipPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.FlowPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BackButton
        '
        Me.BackButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BackButton.Location = New System.Drawing.Point(500, 635)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Size = New System.Drawing.Size(76, 27)
        Me.BackButton.TabIndex = 65
        Me.BackButton.Text = "戻る"
        Me.BackButton.UseVisualStyleBackColor = True
        '
        'AvailJudgePictureBox
        '
        Me.AvailJudgePictureBox.Location = New System.Drawing.Point(9, 3)
        Me.AvailJudgePictureBox.Name = "AvailJudgePictureBox"
        Me.AvailJudgePictureBox.Size = New System.Drawing.Size(1030, 1600)
        Me.AvailJudgePictureBox.TabIndex = 252
        Me.AvailJudgePictureBox.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.AvailJudgePictureBox)
        Me.Panel1.Location = New System.Drawing.Point(7, 70)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1060, 550)
        Me.Panel1.TabIndex = 253
        '
        'ClipPictureBox
        '
        Me.ClipPictureBox.Location = New System.Drawing.Point(16, 641)
        Me.ClipPictureBox.Name = "ClipPictureBox"
        Me.ClipPictureBox.Size = New System.Drawing.Size(43, 19)
        Me.ClipPictureBox.TabIndex = 259
        Me.ClipPictureBox.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuToolStripMenuItem, Me.BackToolStripMenuItem, Me.ToolToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1069, 26)
        Me.MenuStrip1.TabIndex = 254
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
        'FlowPictureBox
        '
        Me.FlowPictureBox.Location = New System.Drawing.Point(0, 30)
        Me.FlowPictureBox.Name = "FlowPictureBox"
        Me.FlowPictureBox.Size = New System.Drawing.Size(1070, 36)
        Me.FlowPictureBox.TabIndex = 255
        Me.FlowPictureBox.TabStop = False
        '
        'Result_AvailJudge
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
        Me.Name = "Result_AvailJudge"
        Me.Text = "LORSANOR Design of Glass"
        CType(Me.AvailJudgePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.ClipPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.FlowPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' WithEvents lets the Handles clauses attach event handlers to these controls.
    ''' </summary>
    Friend WithEvents BackButton As System.Windows.Forms.Button
    Friend WithEvents AvailJudgePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClipToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FlowPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents BackCalcPartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackWindLoadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackCalCondToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClipPictureBox As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Set_glass_name fills disp_G_name2 before Result_display and Result_display_Clip run, so the
    ''' names are ready before the results are drawn.
    ''' </summary>
    Private Sub Result_AvailJudge_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' A fixed border stops resizing, which keeps the panel and picture boxes at their designer
        ' sizes.
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        ' Opens at the position held in WelbeRa.
        Me.DesktopLocation = New Point(My.Forms.WelbeRa.LX, My.Forms.WelbeRa.LY)
        Set_Flow_Image()
        Set_glass_name()
        ' Moving the box far outside the 1069x672 client area keeps it out of sight while it stays
        ' a live control for the clipboard image.
        ClipPictureBox.Location = New Point(10000, 10000)
        Result_display()
        Result_display_Clip()

    End Sub

    Private Sub Result_AvailJudge_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ' Focusing the panel lets the mouse wheel scroll the 1600-pixel-high result image inside
        ' the 550-pixel-high panel.
        Panel1.Focus()

    End Sub

    ''' <summary>
    ''' Copies the two name columns of G_name2 into disp_G_name2, using the row chosen by
    ''' G_KindComb_Indx at the same (i, j, l). For example, if G_KindComb_Indx(1, 2, 3) is 4, then
    ''' disp_G_name2(1, 2, 3, 0) and disp_G_name2(1, 2, 3, 1) receive G_name2(4, 0) and G_name2(4,
    ''' 1).
    ''' </summary>
    Private Sub Set_glass_name()
        ' These locals hide the form-level i and j, so the loops leave those fields unchanged.
        Dim i, j, l As Integer
        ' These bounds, 5 x 5 x 6, must match the dimensions of G_KindComb_Indx and disp_G_name2.
        For i = 0 To 4
            For j = 0 To 4
                For l = 0 To 5
                    ' -1 marks a slot with no glass kind; its display names are left unchanged
                    ' rather than cleared.
                    If My.Forms.WelbeRa.G_KindComb_Indx(i, j, l) <> -1 Then
                        ' Any value other than -1 is used directly as a row of G_name2, so it must
                        ' lie within that array's first dimension.
                        My.Forms.WelbeRa.disp_G_name2(i, j, l, 0) = My.Forms.WelbeRa.G_name2(My.Forms.WelbeRa.G_KindComb_Indx(i, j, l), 0)
                        My.Forms.WelbeRa.disp_G_name2(i, j, l, 1) = My.Forms.WelbeRa.G_name2(My.Forms.WelbeRa.G_KindComb_Indx(i, j, l), 1)
                    End If
                Next l
            Next j
        Next i
    End Sub

End Class
