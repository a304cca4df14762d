<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Result_AvailJudge_Top_DPG
    Inherits System.Windows.Forms.Form

    Dim i As Integer
    Dim j, k, iin As Integer
    Dim InOut As Integer
    Dim Kk As Integer
    Dim notes_Flag As Integer
    Dim cjt As Integer
    Dim stringFormat1 As New System.Drawing.StringFormat
    Dim stringFormat2 As New System.Drawing.StringFormat

    ''' <summary>
    ''' InitializeComponent must run first, because the Load and Shown handlers read controls that
    ''' it creates and assigns to their WithEvents fields.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' When disposing is False the call comes from finalization, so the child components
            ' are left alone and only the base form cleans up.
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
        Me.AvailJudgePictureBox = New System.Windows.Forms.PictureBox()
        Me.FlowPictureBox = New System.Windows.Forms.PictureBox()
        Me.BackButton = New System.Windows.Forms.Button()
        Me.ClipPictureBox = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.AvailJudgePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.MenuStrip1.TabIndex = 2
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
        Me.AvailJudgePictureBox.Size = New System.Drawing.Size(1030, 1700)
        Me.AvailJudgePictureBox.TabIndex = 252
        Me.AvailJudgePictureBox.TabStop = False
        '
        'FlowPictureBox
        '
        Me.FlowPictureBox.Location = New System.Drawing.Point(0, 30)
        Me.FlowPictureBox.Name = "FlowPictureBox"
        Me.FlowPictureBox.Size = New System.Drawing.Size(1070, 36)
        Me.FlowPictureBox.TabIndex = 378
        Me.FlowPictureBox.TabStop = False
        '
        'BackButton
        '
        Me.BackButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BackButton.Location = New System.Drawing.Point(500, 635)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Size = New System.Drawing.Size(76, 27)
        Me.BackButton.TabIndex = 379
        Me.BackButton.Text = "戻る"
        Me.BackButton.UseVisualStyleBackColor = True
        '
        'ClipPictureBox
        '
        Me.ClipPictureBox.Location = New System.Drawing.Point(16, 643)
        Me.ClipPictureBox.Name = "ClipPictureBox"
        Me.ClipPictureBox.Size = New System.Drawing.Size(43, 19)
        Me.ClipPictureBox.TabIndex = 380
        Me.ClipPictureBox.TabStop = False
        '
        'Result_AvailJudge_Top_DPG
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
        Me.Name = "Result_AvailJudge_Top_DPG"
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
    ''' WithEvents lets event handlers attach to these controls through Handles clauses; each field
    ''' is filled in InitializeComponent.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' At 1700 pixels tall it is taller than the 550-pixel Panel1 that holds it, so the panel's
    ''' AutoScroll shows a vertical scroll bar to reach the lower part of the result.
    ''' </summary>
    Friend WithEvents AvailJudgePictureBox As System.Windows.Forms.PictureBox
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

    ''' <summary>
    ''' Load works in a fixed order: it fixes the border and places the form, draws the flow strip,
    ''' fills the glass names, hides the clipboard box, and then calls the two result routines.
    ''' </summary>
    Private Sub Result_AvailJudge_Top_DPG_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = FormBorderStyle.FixedSingle    '画面の大きさを変えられないようにする
        Me.DesktopLocation = New Point(WelbeRa.LX, WelbeRa.LY) '2014/06/18

        Call Set_Flow_Image()           'Startの出力

        ' Runs before the result drawing calls, so disp_G_name2 is already filled when they run.
        Call Set_glass_name()

        ' Moves the clipboard picture box far outside the client area so it stays on the form but
        ' is never seen.
        ClipPictureBox.Location = New Point(10000, 10000)

        Call Result_display()           '計算結果表示
        Call Result_display_Clip()           'クリップボード用

    End Sub

    ''' <summary>
    ''' Shown fires once the form is first visible, and a control cannot take focus before it is
    ''' visible, so the focus request is made here rather than in Load.
    ''' </summary>
    Private Sub Result_AvailJudge_Top_DPG_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        Panel1.Focus()  '2014/08/28

    End Sub
    ''' <summary>
    ''' Fills display names for every kind/combination cell whose index is not -1. Only Kk 0 and 1
    ''' are written; Kk 2 to 5 keep their earlier values.
    ''' </summary>
    Private Sub Set_glass_name()
        Dim Kc As Integer
        Dim Ko As Integer
        ' This local Kk hides the field of the same name, so the field is left untouched.
        Dim Kk As Integer

        ' The three loops visit all 5 x 5 x 6 = 150 cells, so these bounds must stay within those
        ' of G_KindComb_Indx and disp_G_name2.
        For Kc = 0 To 4
            For Ko = 0 To 4
                For Kk = 0 To 5
                    ' An index of -1 falls into the empty Then branch, so that cell's display name
                    ' keeps whatever value it already held.
                    If WelbeRa.G_KindComb_Indx(Kc, Ko, Kk) = -1 Then
                    Else
                        If Kk = 0 Then  '全種類の表示
                            ' Kk 0 reads the row one before Kk 1. With index 2 and G_hinshu_Cnt
                            ' 10, Kk 0 reads row 11 and Kk 1 reads row 12.
                            WelbeRa.disp_G_name2(Kc, Ko, Kk, 0) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(Kc, Ko, Kk) + WelbeRa.G_hinshu_Cnt - 1, 0)
                            WelbeRa.disp_G_name2(Kc, Ko, Kk, 1) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(Kc, Ko, Kk) + WelbeRa.G_hinshu_Cnt - 1, 1)
                        ElseIf Kk = 1 Then  '全種類の表示
                            ' Columns 0 and 1 are both copied from the same source row. For index
                            ' 0, Kk 1 reads row G_hinshu_Cnt and Kk 0 reads row G_hinshu_Cnt - 1,
                            ' so G_hinshu_Cnt must be at least 1 whenever an index is 0, or Kk 0
                            ' would read row -1.
                            WelbeRa.disp_G_name2(Kc, Ko, Kk, 0) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(Kc, Ko, Kk) + WelbeRa.G_hinshu_Cnt, 0)
                            WelbeRa.disp_G_name2(Kc, Ko, Kk, 1) = WelbeRa.G_name2(WelbeRa.G_KindComb_Indx(Kc, Ko, Kk) + WelbeRa.G_hinshu_Cnt, 1)
                        Else
                        End If
                    End If
                Next
            Next
        Next

    End Sub

End Class
