<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Result_image
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Result_image))
        Me.GlassAbbrGPictureBox = New System.Windows.Forms.PictureBox()
        Me.BlindPictureBox = New System.Windows.Forms.PictureBox()
        Me.BalconyPictureBox = New System.Windows.Forms.PictureBox()
        Me.EqationPictureBox = New System.Windows.Forms.PictureBox()
        Me.WallPictureBox = New System.Windows.Forms.PictureBox()
        Me.TLGPictureBox = New System.Windows.Forms.PictureBox()
        Me.GlassAbbrWPictureBox = New System.Windows.Forms.PictureBox()
        Me.EqWGPictureBox = New System.Windows.Forms.PictureBox()
        Me.EqWWPictureBox = New System.Windows.Forms.PictureBox()
        Me.NtWGPictureBox = New System.Windows.Forms.PictureBox()
        Me.NtWWPictureBox = New System.Windows.Forms.PictureBox()
        Me.EqRGPictureBox = New System.Windows.Forms.PictureBox()
        Me.EqRWPictureBox = New System.Windows.Forms.PictureBox()
        Me.EqBGPictureBox = New System.Windows.Forms.PictureBox()
        Me.EqBWPictureBox = New System.Windows.Forms.PictureBox()
        Me.NtRGPictureBox = New System.Windows.Forms.PictureBox()
        Me.NtRWPictureBox = New System.Windows.Forms.PictureBox()
        Me.NtBGPictureBox = New System.Windows.Forms.PictureBox()
        Me.NtBWPictureBox = New System.Windows.Forms.PictureBox()
        CType(Me.GlassAbbrGPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BlindPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BalconyPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EqationPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WallPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TLGPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GlassAbbrWPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EqWGPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EqWWPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtWGPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtWWPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EqRGPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EqRWPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EqBGPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EqBWPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtRGPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtRWPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtBGPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtBWPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GlassAbbrGPictureBox
        '
        Me.GlassAbbrGPictureBox.Image = CType(resources.GetObject("GlassAbbrGPictureBox.Image"), System.Drawing.Image)
        Me.GlassAbbrGPictureBox.Location = New System.Drawing.Point(34, 18)
        Me.GlassAbbrGPictureBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GlassAbbrGPictureBox.Name = "GlassAbbrGPictureBox"
        Me.GlassAbbrGPictureBox.Size = New System.Drawing.Size(549, 909)
        Me.GlassAbbrGPictureBox.TabIndex = 0
        Me.GlassAbbrGPictureBox.TabStop = False
        '
        'BlindPictureBox
        '
        Me.BlindPictureBox.Image = CType(resources.GetObject("BlindPictureBox.Image"), System.Drawing.Image)
        Me.BlindPictureBox.Location = New System.Drawing.Point(34, 180)
        Me.BlindPictureBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BlindPictureBox.Name = "BlindPictureBox"
        Me.BlindPictureBox.Size = New System.Drawing.Size(1096, 669)
        Me.BlindPictureBox.TabIndex = 1
        Me.BlindPictureBox.TabStop = False
        '
        'BalconyPictureBox
        '
        Me.BalconyPictureBox.Image = CType(resources.GetObject("BalconyPictureBox.Image"), System.Drawing.Image)
        Me.BalconyPictureBox.Location = New System.Drawing.Point(927, 30)
        Me.BalconyPictureBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BalconyPictureBox.Name = "BalconyPictureBox"
        Me.BalconyPictureBox.Size = New System.Drawing.Size(561, 249)
        Me.BalconyPictureBox.TabIndex = 2
        Me.BalconyPictureBox.TabStop = False
        '
        'EqationPictureBox
        '
        Me.EqationPictureBox.Image = CType(resources.GetObject("EqationPictureBox.Image"), System.Drawing.Image)
        Me.EqationPictureBox.Location = New System.Drawing.Point(58, 339)
        Me.EqationPictureBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.EqationPictureBox.Name = "EqationPictureBox"
        Me.EqationPictureBox.Size = New System.Drawing.Size(1737, 282)
        Me.EqationPictureBox.TabIndex = 3
        Me.EqationPictureBox.TabStop = False
        '
        'WallPictureBox
        '
        Me.WallPictureBox.Image = CType(resources.GetObject("WallPictureBox.Image"), System.Drawing.Image)
        Me.WallPictureBox.Location = New System.Drawing.Point(974, 288)
        Me.WallPictureBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WallPictureBox.Name = "WallPictureBox"
        Me.WallPictureBox.Size = New System.Drawing.Size(424, 298)
        Me.WallPictureBox.TabIndex = 4
        Me.WallPictureBox.TabStop = False
        '
        'TLGPictureBox
        '
        Me.TLGPictureBox.Image = CType(resources.GetObject("TLGPictureBox.Image"), System.Drawing.Image)
        Me.TLGPictureBox.Location = New System.Drawing.Point(345, 202)
        Me.TLGPictureBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TLGPictureBox.Name = "TLGPictureBox"
        Me.TLGPictureBox.Size = New System.Drawing.Size(368, 336)
        Me.TLGPictureBox.TabIndex = 5
        Me.TLGPictureBox.TabStop = False
        '
        'GlassAbbrWPictureBox
        '
        Me.GlassAbbrWPictureBox.Image = CType(resources.GetObject("GlassAbbrWPictureBox.Image"), System.Drawing.Image)
        Me.GlassAbbrWPictureBox.Location = New System.Drawing.Point(393, 92)
        Me.GlassAbbrWPictureBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GlassAbbrWPictureBox.Name = "GlassAbbrWPictureBox"
        Me.GlassAbbrWPictureBox.Size = New System.Drawing.Size(366, 400)
        Me.GlassAbbrWPictureBox.TabIndex = 0
        Me.GlassAbbrWPictureBox.TabStop = False
        '
        'EqWGPictureBox
        '
        Me.EqWGPictureBox.Image = CType(resources.GetObject("EqWGPictureBox.Image"), System.Drawing.Image)
        Me.EqWGPictureBox.Location = New System.Drawing.Point(34, 632)
        Me.EqWGPictureBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.EqWGPictureBox.Name = "EqWGPictureBox"
        Me.EqWGPictureBox.Size = New System.Drawing.Size(363, 165)
        Me.EqWGPictureBox.TabIndex = 6
        Me.EqWGPictureBox.TabStop = False
        '
        'EqWWPictureBox
        '
        Me.EqWWPictureBox.Image = CType(resources.GetObject("EqWWPictureBox.Image"), System.Drawing.Image)
        Me.EqWWPictureBox.Location = New System.Drawing.Point(188, 660)
        Me.EqWWPictureBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.EqWWPictureBox.Name = "EqWWPictureBox"
        Me.EqWWPictureBox.Size = New System.Drawing.Size(363, 165)
        Me.EqWWPictureBox.TabIndex = 6
        Me.EqWWPictureBox.TabStop = False
        '
        'NtWGPictureBox
        '
        Me.NtWGPictureBox.Image = CType(resources.GetObject("NtWGPictureBox.Image"), System.Drawing.Image)
        Me.NtWGPictureBox.Location = New System.Drawing.Point(393, 669)
        Me.NtWGPictureBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NtWGPictureBox.Name = "NtWGPictureBox"
        Me.NtWGPictureBox.Size = New System.Drawing.Size(690, 180)
        Me.NtWGPictureBox.TabIndex = 6
        Me.NtWGPictureBox.TabStop = False
        '
        'NtWWPictureBox
        '
        Me.NtWWPictureBox.Image = CType(resources.GetObject("NtWWPictureBox.Image"), System.Drawing.Image)
        Me.NtWWPictureBox.Location = New System.Drawing.Point(824, 660)
        Me.NtWWPictureBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NtWWPictureBox.Name = "NtWWPictureBox"
        Me.NtWWPictureBox.Size = New System.Drawing.Size(690, 180)
        Me.NtWWPictureBox.TabIndex = 6
        Me.NtWWPictureBox.TabStop = False
        '
        'EqRGPictureBox
        '
        Me.EqRGPictureBox.Image = CType(resources.GetObject("EqRGPictureBox.Image"), System.Drawing.Image)
        Me.EqRGPictureBox.Location = New System.Drawing.Point(34, 882)
        Me.EqRGPictureBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.EqRGPictureBox.Name = "EqRGPictureBox"
        Me.EqRGPictureBox.Size = New System.Drawing.Size(315, 120)
        Me.EqRGPictureBox.TabIndex = 6
        Me.EqRGPictureBox.TabStop = False
        '
        'EqRWPictureBox
        '
        Me.EqRWPictureBox.Image = CType(resources.GetObject("EqRWPictureBox.Image"), System.Drawing.Image)
        Me.EqRWPictureBox.Location = New System.Drawing.Point(252, 896)
        Me.EqRWPictureBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.EqRWPictureBox.Name = "EqRWPictureBox"
        Me.EqRWPictureBox.Size = New System.Drawing.Size(315, 120)
        Me.EqRWPictureBox.TabIndex = 6
        Me.EqRWPictureBox.TabStop = False
        '
        'EqBGPictureBox
        '
        Me.EqBGPictureBox.Image = CType(resources.GetObject("EqBGPictureBox.Image"), System.Drawing.Image)
        Me.EqBGPictureBox.Location = New System.Drawing.Point(34, 1035)
        Me.EqBGPictureBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.EqBGPictureBox.Name = "EqBGPictureBox"
        Me.EqBGPictureBox.Size = New System.Drawing.Size(315, 120)
        Me.EqBGPictureBox.TabIndex = 6
        Me.EqBGPictureBox.TabStop = False
        '
        'EqBWPictureBox
        '
        Me.EqBWPictureBox.Image = CType(resources.GetObject("EqBWPictureBox.Image"), System.Drawing.Image)
        Me.EqBWPictureBox.Location = New System.Drawing.Point(252, 1048)
        Me.EqBWPictureBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.EqBWPictureBox.Name = "EqBWPictureBox"
        Me.EqBWPictureBox.Size = New System.Drawing.Size(315, 120)
        Me.EqBWPictureBox.TabIndex = 6
        Me.EqBWPictureBox.TabStop = False
        '
        'NtRGPictureBox
        '
        Me.NtRGPictureBox.Image = CType(resources.GetObject("NtRGPictureBox.Image"), System.Drawing.Image)
        Me.NtRGPictureBox.Location = New System.Drawing.Point(513, 882)
        Me.NtRGPictureBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NtRGPictureBox.Name = "NtRGPictureBox"
        Me.NtRGPictureBox.Size = New System.Drawing.Size(472, 172)
        Me.NtRGPictureBox.TabIndex = 6
        Me.NtRGPictureBox.TabStop = False
        '
        'NtRWPictureBox
        '
        Me.NtRWPictureBox.Image = CType(resources.GetObject("NtRWPictureBox.Image"), System.Drawing.Image)
        Me.NtRWPictureBox.Location = New System.Drawing.Point(824, 896)
        Me.NtRWPictureBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NtRWPictureBox.Name = "NtRWPictureBox"
        Me.NtRWPictureBox.Size = New System.Drawing.Size(472, 172)
        Me.NtRWPictureBox.TabIndex = 6
        Me.NtRWPictureBox.TabStop = False
        '
        'NtBGPictureBox
        '
        Me.NtBGPictureBox.Image = CType(resources.GetObject("NtBGPictureBox.Image"), System.Drawing.Image)
        Me.NtBGPictureBox.Location = New System.Drawing.Point(561, 1064)
        Me.NtBGPictureBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NtBGPictureBox.Name = "NtBGPictureBox"
        Me.NtBGPictureBox.Size = New System.Drawing.Size(450, 260)
        Me.NtBGPictureBox.TabIndex = 6
        Me.NtBGPictureBox.TabStop = False
        '
        'NtBWPictureBox
        '
        Me.NtBWPictureBox.Image = CType(resources.GetObject("NtBWPictureBox.Image"), System.Drawing.Image)
        Me.NtBWPictureBox.Location = New System.Drawing.Point(862, 1077)
        Me.NtBWPictureBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NtBWPictureBox.Name = "NtBWPictureBox"
        Me.NtBWPictureBox.Size = New System.Drawing.Size(450, 260)
        Me.NtBWPictureBox.TabIndex = 6
        Me.NtBWPictureBox.TabStop = False
        '
        'Result_image
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1490, 1050)
        Me.Controls.Add(Me.EqWWPictureBox)
        Me.Controls.Add(Me.NtWWPictureBox)
        Me.Controls.Add(Me.NtBWPictureBox)
        Me.Controls.Add(Me.NtBGPictureBox)
        Me.Controls.Add(Me.NtRWPictureBox)
        Me.Controls.Add(Me.NtRGPictureBox)
        Me.Controls.Add(Me.NtWGPictureBox)
        Me.Controls.Add(Me.EqBWPictureBox)
        Me.Controls.Add(Me.EqBGPictureBox)
        Me.Controls.Add(Me.EqRWPictureBox)
        Me.Controls.Add(Me.EqRGPictureBox)
        Me.Controls.Add(Me.EqWGPictureBox)
        Me.Controls.Add(Me.TLGPictureBox)
        Me.Controls.Add(Me.WallPictureBox)
        Me.Controls.Add(Me.EqationPictureBox)
        Me.Controls.Add(Me.BalconyPictureBox)
        Me.Controls.Add(Me.BlindPictureBox)
        Me.Controls.Add(Me.GlassAbbrWPictureBox)
        Me.Controls.Add(Me.GlassAbbrGPictureBox)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "Result_image"
        Me.Text = "Result_image"
        CType(Me.GlassAbbrGPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BlindPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BalconyPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EqationPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WallPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TLGPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GlassAbbrWPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EqWGPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EqWWPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtWGPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtWWPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EqRGPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EqRWPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EqBGPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EqBWPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtRGPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtRWPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtBGPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtBWPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GlassAbbrGPictureBox As PictureBox
    Friend WithEvents BlindPictureBox As PictureBox
    Friend WithEvents BalconyPictureBox As PictureBox
    Friend WithEvents EqationPictureBox As PictureBox
    Friend WithEvents WallPictureBox As PictureBox
    Friend WithEvents TLGPictureBox As PictureBox
    Friend WithEvents GlassAbbrWPictureBox As PictureBox
    Friend WithEvents EqWGPictureBox As PictureBox
    Friend WithEvents EqWWPictureBox As PictureBox
    Friend WithEvents NtWGPictureBox As PictureBox
    Friend WithEvents NtWWPictureBox As PictureBox
    Friend WithEvents EqRGPictureBox As PictureBox
    Friend WithEvents EqRWPictureBox As PictureBox
    Friend WithEvents EqBGPictureBox As PictureBox
    Friend WithEvents EqBWPictureBox As PictureBox
    Friend WithEvents NtRGPictureBox As PictureBox
    Friend WithEvents NtRWPictureBox As PictureBox
    Friend WithEvents NtBGPictureBox As PictureBox
    Friend WithEvents NtBWPictureBox As PictureBox
End Class
