<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class roof_image
    Inherits System.Windows.Forms.Form

    'Form 祥栈 Dispose を使用してｸﾘｰﾝｱｯﾌﾟを実行します。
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

    'Windows ｺﾝﾎﾟｰﾈﾝﾄ ﾃﾞｻﾞｲﾅｰで必要です。
    Private components As System.ComponentModel.IContainer

    'ﾒﾓ: 以下のﾌﾟﾛｼｰｼﾞｬは Windows ﾌｫｰﾑ ﾃﾞｻﾞｲﾅｰで必要です。
    'Windows ﾌｫｰﾑ ﾃﾞｻﾞｲﾅｰを使用して変更できます。
    'ｺｰﾄﾞ ｴﾃﾞｨﾀｰを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(roof_image))
        Me.Roof0PictureBox = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Roof7PictureBox = New System.Windows.Forms.PictureBox()
        Me.Roof6PictureBox = New System.Windows.Forms.PictureBox()
        Me.Roof5PictureBox = New System.Windows.Forms.PictureBox()
        Me.Roof4PictureBox = New System.Windows.Forms.PictureBox()
        Me.Roof3PictureBox = New System.Windows.Forms.PictureBox()
        Me.Roof2PictureBox = New System.Windows.Forms.PictureBox()
        Me.Roof1PictureBox = New System.Windows.Forms.PictureBox()
        CType(Me.Roof0PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Roof7PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Roof6PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Roof5PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Roof4PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Roof3PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Roof2PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Roof1PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Roof0PictureBox
        '
        Me.Roof0PictureBox.Image = CType(resources.GetObject("Roof0PictureBox.Image"), System.Drawing.Image)
        Me.Roof0PictureBox.Location = New System.Drawing.Point(12, 14)
        Me.Roof0PictureBox.Name = "Roof0PictureBox"
        Me.Roof0PictureBox.Size = New System.Drawing.Size(353, 340)
        Me.Roof0PictureBox.TabIndex = 0
        Me.Roof0PictureBox.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.Roof7PictureBox)
        Me.Panel1.Controls.Add(Me.Roof6PictureBox)
        Me.Panel1.Controls.Add(Me.Roof5PictureBox)
        Me.Panel1.Controls.Add(Me.Roof4PictureBox)
        Me.Panel1.Controls.Add(Me.Roof3PictureBox)
        Me.Panel1.Controls.Add(Me.Roof2PictureBox)
        Me.Panel1.Controls.Add(Me.Roof1PictureBox)
        Me.Panel1.Controls.Add(Me.Roof0PictureBox)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(923, 509)
        Me.Panel1.TabIndex = 1
        '
        'Roof7PictureBox
        '
        Me.Roof7PictureBox.Image = CType(resources.GetObject("Roof7PictureBox.Image"), System.Drawing.Image)
        Me.Roof7PictureBox.Location = New System.Drawing.Point(1091, 360)
        Me.Roof7PictureBox.Name = "Roof7PictureBox"
        Me.Roof7PictureBox.Size = New System.Drawing.Size(353, 340)
        Me.Roof7PictureBox.TabIndex = 7
        Me.Roof7PictureBox.TabStop = False
        '
        'Roof6PictureBox
        '
        Me.Roof6PictureBox.Image = CType(resources.GetObject("Roof6PictureBox.Image"), System.Drawing.Image)
        Me.Roof6PictureBox.Location = New System.Drawing.Point(732, 361)
        Me.Roof6PictureBox.Name = "Roof6PictureBox"
        Me.Roof6PictureBox.Size = New System.Drawing.Size(353, 340)
        Me.Roof6PictureBox.TabIndex = 6
        Me.Roof6PictureBox.TabStop = False
        '
        'Roof5PictureBox
        '
        Me.Roof5PictureBox.Image = CType(resources.GetObject("Roof5PictureBox.Image"), System.Drawing.Image)
        Me.Roof5PictureBox.Location = New System.Drawing.Point(372, 361)
        Me.Roof5PictureBox.Name = "Roof5PictureBox"
        Me.Roof5PictureBox.Size = New System.Drawing.Size(353, 340)
        Me.Roof5PictureBox.TabIndex = 5
        Me.Roof5PictureBox.TabStop = False
        '
        'Roof4PictureBox
        '
        Me.Roof4PictureBox.Image = CType(resources.GetObject("Roof4PictureBox.Image"), System.Drawing.Image)
        Me.Roof4PictureBox.Location = New System.Drawing.Point(12, 361)
        Me.Roof4PictureBox.Name = "Roof4PictureBox"
        Me.Roof4PictureBox.Size = New System.Drawing.Size(353, 340)
        Me.Roof4PictureBox.TabIndex = 4
        Me.Roof4PictureBox.TabStop = False
        '
        'Roof3PictureBox
        '
        Me.Roof3PictureBox.Image = CType(resources.GetObject("Roof3PictureBox.Image"), System.Drawing.Image)
        Me.Roof3PictureBox.Location = New System.Drawing.Point(1091, 14)
        Me.Roof3PictureBox.Name = "Roof3PictureBox"
        Me.Roof3PictureBox.Size = New System.Drawing.Size(353, 340)
        Me.Roof3PictureBox.TabIndex = 3
        Me.Roof3PictureBox.TabStop = False
        '
        'Roof2PictureBox
        '
        Me.Roof2PictureBox.Image = CType(resources.GetObject("Roof2PictureBox.Image"), System.Drawing.Image)
        Me.Roof2PictureBox.Location = New System.Drawing.Point(732, 14)
        Me.Roof2PictureBox.Name = "Roof2PictureBox"
        Me.Roof2PictureBox.Size = New System.Drawing.Size(353, 340)
        Me.Roof2PictureBox.TabIndex = 2
        Me.Roof2PictureBox.TabStop = False
        '
        'Roof1PictureBox
        '
        Me.Roof1PictureBox.Image = CType(resources.GetObject("Roof1PictureBox.Image"), System.Drawing.Image)
        Me.Roof1PictureBox.Location = New System.Drawing.Point(372, 14)
        Me.Roof1PictureBox.Name = "Roof1PictureBox"
        Me.Roof1PictureBox.Size = New System.Drawing.Size(353, 340)
        Me.Roof1PictureBox.TabIndex = 1
        Me.Roof1PictureBox.TabStop = False
        '
        'roof_image
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(949, 544)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "roof_image"
        Me.Text = "roof_image"
        CType(Me.Roof0PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Roof7PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Roof6PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Roof5PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Roof4PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Roof3PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Roof2PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Roof1PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Roof0PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Roof7PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Roof6PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Roof5PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Roof4PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Roof3PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Roof2PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Roof1PictureBox As System.Windows.Forms.PictureBox
End Class
