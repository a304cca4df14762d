<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Three_layer_glass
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TextBox_QI_3 = New System.Windows.Forms.TextBox()
        Me.TextBox_QI_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_QI_1 = New System.Windows.Forms.TextBox()
        Me.Label_QI = New System.Windows.Forms.Label()
        Me.Button_Calculation = New System.Windows.Forms.Button()
        Me.TextBox_S_of_TIG = New System.Windows.Forms.TextBox()
        Me.TextBox_S2_3 = New System.Windows.Forms.TextBox()
        Me.TextBox_S2_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_S2_1 = New System.Windows.Forms.TextBox()
        Me.TextBox_S_IP_3 = New System.Windows.Forms.TextBox()
        Me.TextBox_S_IP_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_S_IP_1 = New System.Windows.Forms.TextBox()
        Me.TextBox_AllowableWindPresure_3 = New System.Windows.Forms.TextBox()
        Me.TextBox_AllowableWindPresure_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_AllowableWindPresure_1 = New System.Windows.Forms.TextBox()
        Me.TextBox_InternalPressure_3 = New System.Windows.Forms.TextBox()
        Me.TextBox_InternalPressure_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_InternalPressure_1 = New System.Windows.Forms.TextBox()
        Me.TextBox_S_LS_3 = New System.Windows.Forms.TextBox()
        Me.TextBox_S_LS_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_S_LS_1 = New System.Windows.Forms.TextBox()
        Me.TextBox_LS_calair_3 = New System.Windows.Forms.TextBox()
        Me.TextBox_LS_calair_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_LS_calair_1 = New System.Windows.Forms.TextBox()
        Me.TextBox_LS_layer_3 = New System.Windows.Forms.TextBox()
        Me.TextBox_LS_layer_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_LS_layer_1 = New System.Windows.Forms.TextBox()
        Me.Label_S2 = New System.Windows.Forms.Label()
        Me.TextBox_WindPressure = New System.Windows.Forms.TextBox()
        Me.TextBox_GlassWidth = New System.Windows.Forms.TextBox()
        Me.Label_GlassWidth = New System.Windows.Forms.Label()
        Me.Label_GlassLength = New System.Windows.Forms.Label()
        Me.Label_S_IP = New System.Windows.Forms.Label()
        Me.Label_AllowableWindPresure = New System.Windows.Forms.Label()
        Me.Label_InternalPressure = New System.Windows.Forms.Label()
        Me.Label_S_LS = New System.Windows.Forms.Label()
        Me.Label_LS_calair = New System.Windows.Forms.Label()
        Me.Label_LS_layer = New System.Windows.Forms.Label()
        Me.Label_S_of_TIG = New System.Windows.Forms.Label()
        Me.TextBox_GlassLength = New System.Windows.Forms.TextBox()
        Me.TextBox_GlassThickness_3 = New System.Windows.Forms.TextBox()
        Me.TextBox_AirThickness_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_GlassThickness_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_AirThickness_1 = New System.Windows.Forms.TextBox()
        Me.TextBox_GlassThickness_1 = New System.Windows.Forms.TextBox()
        Me.Label_WindPressure = New System.Windows.Forms.Label()
        Me.Label_GlassThickness_3 = New System.Windows.Forms.Label()
        Me.Label_AirThickness_2 = New System.Windows.Forms.Label()
        Me.Label_GlassThickness_2 = New System.Windows.Forms.Label()
        Me.Label_AirThickness_1 = New System.Windows.Forms.Label()
        Me.Label_GlassThickness_1 = New System.Windows.Forms.Label()
        Me.Label_Message = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"FL", "F", "PW", "FW"})
        Me.ComboBox3.Location = New System.Drawing.Point(166, 190)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(45, 20)
        Me.ComboBox3.TabIndex = 110
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"FL", "F", "PW", "FW"})
        Me.ComboBox2.Location = New System.Drawing.Point(166, 140)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(45, 20)
        Me.ComboBox2.TabIndex = 109
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"FL", "F", "PW", "FW"})
        Me.ComboBox1.Location = New System.Drawing.Point(166, 92)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(45, 20)
        Me.ComboBox1.TabIndex = 108
        '
        'TextBox_QI_3
        '
        Me.TextBox_QI_3.Location = New System.Drawing.Point(524, 191)
        Me.TextBox_QI_3.Name = "TextBox_QI_3"
        Me.TextBox_QI_3.Size = New System.Drawing.Size(65, 19)
        Me.TextBox_QI_3.TabIndex = 107
        '
        'TextBox_QI_2
        '
        Me.TextBox_QI_2.Location = New System.Drawing.Point(524, 141)
        Me.TextBox_QI_2.Name = "TextBox_QI_2"
        Me.TextBox_QI_2.Size = New System.Drawing.Size(65, 19)
        Me.TextBox_QI_2.TabIndex = 106
        '
        'TextBox_QI_1
        '
        Me.TextBox_QI_1.Location = New System.Drawing.Point(524, 91)
        Me.TextBox_QI_1.Name = "TextBox_QI_1"
        Me.TextBox_QI_1.Size = New System.Drawing.Size(63, 19)
        Me.TextBox_QI_1.TabIndex = 105
        '
        'Label_QI
        '
        Me.Label_QI.AutoSize = True
        Me.Label_QI.Location = New System.Drawing.Point(522, 54)
        Me.Label_QI.Name = "Label_QI"
        Me.Label_QI.Size = New System.Drawing.Size(75, 24)
        Me.Label_QI.TabIndex = 104
        Me.Label_QI.Text = "台風時の分担" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "圧力(kPa)"
        Me.Label_QI.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button_Calculation
        '
        Me.Button_Calculation.Location = New System.Drawing.Point(98, 49)
        Me.Button_Calculation.Name = "Button_Calculation"
        Me.Button_Calculation.Size = New System.Drawing.Size(75, 23)
        Me.Button_Calculation.TabIndex = 103
        Me.Button_Calculation.Text = "計算"
        Me.Button_Calculation.UseVisualStyleBackColor = True
        '
        'TextBox_S_of_TIG
        '
        Me.TextBox_S_of_TIG.Location = New System.Drawing.Point(917, 141)
        Me.TextBox_S_of_TIG.Name = "TextBox_S_of_TIG"
        Me.TextBox_S_of_TIG.Size = New System.Drawing.Size(62, 19)
        Me.TextBox_S_of_TIG.TabIndex = 102
        '
        'TextBox_S2_3
        '
        Me.TextBox_S2_3.Location = New System.Drawing.Point(843, 191)
        Me.TextBox_S2_3.Name = "TextBox_S2_3"
        Me.TextBox_S2_3.Size = New System.Drawing.Size(52, 19)
        Me.TextBox_S2_3.TabIndex = 101
        '
        'TextBox_S2_2
        '
        Me.TextBox_S2_2.Location = New System.Drawing.Point(843, 141)
        Me.TextBox_S2_2.Name = "TextBox_S2_2"
        Me.TextBox_S2_2.Size = New System.Drawing.Size(52, 19)
        Me.TextBox_S2_2.TabIndex = 100
        '
        'TextBox_S2_1
        '
        Me.TextBox_S2_1.Location = New System.Drawing.Point(843, 91)
        Me.TextBox_S2_1.Name = "TextBox_S2_1"
        Me.TextBox_S2_1.Size = New System.Drawing.Size(52, 19)
        Me.TextBox_S2_1.TabIndex = 99
        '
        'TextBox_S_IP_3
        '
        Me.TextBox_S_IP_3.Location = New System.Drawing.Point(756, 191)
        Me.TextBox_S_IP_3.Name = "TextBox_S_IP_3"
        Me.TextBox_S_IP_3.Size = New System.Drawing.Size(63, 19)
        Me.TextBox_S_IP_3.TabIndex = 98
        '
        'TextBox_S_IP_2
        '
        Me.TextBox_S_IP_2.Location = New System.Drawing.Point(756, 141)
        Me.TextBox_S_IP_2.Name = "TextBox_S_IP_2"
        Me.TextBox_S_IP_2.Size = New System.Drawing.Size(61, 19)
        Me.TextBox_S_IP_2.TabIndex = 97
        '
        'TextBox_S_IP_1
        '
        Me.TextBox_S_IP_1.Location = New System.Drawing.Point(756, 91)
        Me.TextBox_S_IP_1.Name = "TextBox_S_IP_1"
        Me.TextBox_S_IP_1.Size = New System.Drawing.Size(63, 19)
        Me.TextBox_S_IP_1.TabIndex = 96
        '
        'TextBox_AllowableWindPresure_3
        '
        Me.TextBox_AllowableWindPresure_3.Location = New System.Drawing.Point(605, 191)
        Me.TextBox_AllowableWindPresure_3.Name = "TextBox_AllowableWindPresure_3"
        Me.TextBox_AllowableWindPresure_3.Size = New System.Drawing.Size(58, 19)
        Me.TextBox_AllowableWindPresure_3.TabIndex = 95
        '
        'TextBox_AllowableWindPresure_2
        '
        Me.TextBox_AllowableWindPresure_2.Location = New System.Drawing.Point(605, 141)
        Me.TextBox_AllowableWindPresure_2.Name = "TextBox_AllowableWindPresure_2"
        Me.TextBox_AllowableWindPresure_2.Size = New System.Drawing.Size(58, 19)
        Me.TextBox_AllowableWindPresure_2.TabIndex = 94
        '
        'TextBox_AllowableWindPresure_1
        '
        Me.TextBox_AllowableWindPresure_1.Location = New System.Drawing.Point(605, 91)
        Me.TextBox_AllowableWindPresure_1.Name = "TextBox_AllowableWindPresure_1"
        Me.TextBox_AllowableWindPresure_1.Size = New System.Drawing.Size(58, 19)
        Me.TextBox_AllowableWindPresure_1.TabIndex = 93
        '
        'TextBox_InternalPressure_3
        '
        Me.TextBox_InternalPressure_3.Location = New System.Drawing.Point(682, 191)
        Me.TextBox_InternalPressure_3.Name = "TextBox_InternalPressure_3"
        Me.TextBox_InternalPressure_3.Size = New System.Drawing.Size(63, 19)
        Me.TextBox_InternalPressure_3.TabIndex = 92
        '
        'TextBox_InternalPressure_2
        '
        Me.TextBox_InternalPressure_2.Location = New System.Drawing.Point(682, 141)
        Me.TextBox_InternalPressure_2.Name = "TextBox_InternalPressure_2"
        Me.TextBox_InternalPressure_2.Size = New System.Drawing.Size(63, 19)
        Me.TextBox_InternalPressure_2.TabIndex = 91
        '
        'TextBox_InternalPressure_1
        '
        Me.TextBox_InternalPressure_1.Location = New System.Drawing.Point(682, 91)
        Me.TextBox_InternalPressure_1.Name = "TextBox_InternalPressure_1"
        Me.TextBox_InternalPressure_1.Size = New System.Drawing.Size(63, 19)
        Me.TextBox_InternalPressure_1.TabIndex = 90
        '
        'TextBox_S_LS_3
        '
        Me.TextBox_S_LS_3.Location = New System.Drawing.Point(438, 191)
        Me.TextBox_S_LS_3.Name = "TextBox_S_LS_3"
        Me.TextBox_S_LS_3.Size = New System.Drawing.Size(63, 19)
        Me.TextBox_S_LS_3.TabIndex = 89
        '
        'TextBox_S_LS_2
        '
        Me.TextBox_S_LS_2.Location = New System.Drawing.Point(438, 141)
        Me.TextBox_S_LS_2.Name = "TextBox_S_LS_2"
        Me.TextBox_S_LS_2.Size = New System.Drawing.Size(63, 19)
        Me.TextBox_S_LS_2.TabIndex = 88
        '
        'TextBox_S_LS_1
        '
        Me.TextBox_S_LS_1.Location = New System.Drawing.Point(438, 91)
        Me.TextBox_S_LS_1.Name = "TextBox_S_LS_1"
        Me.TextBox_S_LS_1.Size = New System.Drawing.Size(63, 19)
        Me.TextBox_S_LS_1.TabIndex = 87
        '
        'TextBox_LS_calair_3
        '
        Me.TextBox_LS_calair_3.Location = New System.Drawing.Point(357, 191)
        Me.TextBox_LS_calair_3.Name = "TextBox_LS_calair_3"
        Me.TextBox_LS_calair_3.Size = New System.Drawing.Size(65, 19)
        Me.TextBox_LS_calair_3.TabIndex = 86
        '
        'TextBox_LS_calair_2
        '
        Me.TextBox_LS_calair_2.Location = New System.Drawing.Point(357, 141)
        Me.TextBox_LS_calair_2.Name = "TextBox_LS_calair_2"
        Me.TextBox_LS_calair_2.Size = New System.Drawing.Size(65, 19)
        Me.TextBox_LS_calair_2.TabIndex = 85
        '
        'TextBox_LS_calair_1
        '
        Me.TextBox_LS_calair_1.Location = New System.Drawing.Point(359, 91)
        Me.TextBox_LS_calair_1.Name = "TextBox_LS_calair_1"
        Me.TextBox_LS_calair_1.Size = New System.Drawing.Size(63, 19)
        Me.TextBox_LS_calair_1.TabIndex = 84
        '
        'TextBox_LS_layer_3
        '
        Me.TextBox_LS_layer_3.Location = New System.Drawing.Point(288, 191)
        Me.TextBox_LS_layer_3.Name = "TextBox_LS_layer_3"
        Me.TextBox_LS_layer_3.Size = New System.Drawing.Size(63, 19)
        Me.TextBox_LS_layer_3.TabIndex = 83
        '
        'TextBox_LS_layer_2
        '
        Me.TextBox_LS_layer_2.Location = New System.Drawing.Point(288, 141)
        Me.TextBox_LS_layer_2.Name = "TextBox_LS_layer_2"
        Me.TextBox_LS_layer_2.Size = New System.Drawing.Size(63, 19)
        Me.TextBox_LS_layer_2.TabIndex = 82
        '
        'TextBox_LS_layer_1
        '
        Me.TextBox_LS_layer_1.Location = New System.Drawing.Point(288, 91)
        Me.TextBox_LS_layer_1.Name = "TextBox_LS_layer_1"
        Me.TextBox_LS_layer_1.Size = New System.Drawing.Size(63, 19)
        Me.TextBox_LS_layer_1.TabIndex = 81
        '
        'Label_S2
        '
        Me.Label_S2.AutoSize = True
        Me.Label_S2.Location = New System.Drawing.Point(841, 54)
        Me.Label_S2.Name = "Label_S2"
        Me.Label_S2.Size = New System.Drawing.Size(54, 24)
        Me.Label_S2.TabIndex = 80
        Me.Label_S2.Text = "各ガラスの" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "影響係数"
        '
        'TextBox_WindPressure
        '
        Me.TextBox_WindPressure.Location = New System.Drawing.Point(171, 266)
        Me.TextBox_WindPressure.Name = "TextBox_WindPressure"
        Me.TextBox_WindPressure.Size = New System.Drawing.Size(100, 19)
        Me.TextBox_WindPressure.TabIndex = 79
        '
        'TextBox_GlassWidth
        '
        Me.TextBox_GlassWidth.Location = New System.Drawing.Point(171, 241)
        Me.TextBox_GlassWidth.Name = "TextBox_GlassWidth"
        Me.TextBox_GlassWidth.Size = New System.Drawing.Size(100, 19)
        Me.TextBox_GlassWidth.TabIndex = 78
        '
        'Label_GlassWidth
        '
        Me.Label_GlassWidth.AutoSize = True
        Me.Label_GlassWidth.Location = New System.Drawing.Point(23, 244)
        Me.Label_GlassWidth.Name = "Label_GlassWidth"
        Me.Label_GlassWidth.Size = New System.Drawing.Size(96, 12)
        Me.Label_GlassWidth.TabIndex = 77
        Me.Label_GlassWidth.Text = "ガラス横寸法（mm)"
        '
        'Label_GlassLength
        '
        Me.Label_GlassLength.AutoSize = True
        Me.Label_GlassLength.Location = New System.Drawing.Point(23, 219)
        Me.Label_GlassLength.Name = "Label_GlassLength"
        Me.Label_GlassLength.Size = New System.Drawing.Size(96, 12)
        Me.Label_GlassLength.TabIndex = 76
        Me.Label_GlassLength.Text = "ガラス縦寸法（mm)"
        '
        'Label_S_IP
        '
        Me.Label_S_IP.AutoSize = True
        Me.Label_S_IP.Location = New System.Drawing.Point(756, 54)
        Me.Label_S_IP.Name = "Label_S_IP"
        Me.Label_S_IP.Size = New System.Drawing.Size(63, 24)
        Me.Label_S_IP.TabIndex = 75
        Me.Label_S_IP.Text = "内圧変化の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "影響係数"
        Me.Label_S_IP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label_AllowableWindPresure
        '
        Me.Label_AllowableWindPresure.AutoSize = True
        Me.Label_AllowableWindPresure.Location = New System.Drawing.Point(594, 54)
        Me.Label_AllowableWindPresure.Name = "Label_AllowableWindPresure"
        Me.Label_AllowableWindPresure.Size = New System.Drawing.Size(80, 24)
        Me.Label_AllowableWindPresure.TabIndex = 74
        Me.Label_AllowableWindPresure.Text = "重ね板での" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "耐風圧力(kPa)"
        Me.Label_AllowableWindPresure.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label_InternalPressure
        '
        Me.Label_InternalPressure.AutoSize = True
        Me.Label_InternalPressure.Location = New System.Drawing.Point(680, 54)
        Me.Label_InternalPressure.Name = "Label_InternalPressure"
        Me.Label_InternalPressure.Size = New System.Drawing.Size(65, 24)
        Me.Label_InternalPressure.TabIndex = 73
        Me.Label_InternalPressure.Text = "中空層の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "内圧変化率"
        Me.Label_InternalPressure.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label_S_LS
        '
        Me.Label_S_LS.AutoSize = True
        Me.Label_S_LS.Location = New System.Drawing.Point(436, 54)
        Me.Label_S_LS.Name = "Label_S_LS"
        Me.Label_S_LS.Size = New System.Drawing.Size(65, 24)
        Me.Label_S_LS.TabIndex = 72
        Me.Label_S_LS.Text = "荷重分担率" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "の影響係数"
        Me.Label_S_LS.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label_LS_calair
        '
        Me.Label_LS_calair.AutoSize = True
        Me.Label_LS_calair.Location = New System.Drawing.Point(357, 54)
        Me.Label_LS_calair.Name = "Label_LS_calair"
        Me.Label_LS_calair.Size = New System.Drawing.Size(65, 24)
        Me.Label_LS_calair.TabIndex = 71
        Me.Label_LS_calair.Text = "中空層考慮" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "荷重分担率"
        '
        'Label_LS_layer
        '
        Me.Label_LS_layer.AutoSize = True
        Me.Label_LS_layer.Location = New System.Drawing.Point(286, 54)
        Me.Label_LS_layer.Name = "Label_LS_layer"
        Me.Label_LS_layer.Size = New System.Drawing.Size(65, 24)
        Me.Label_LS_layer.TabIndex = 70
        Me.Label_LS_layer.Text = "重ね板の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "荷重分担率"
        Me.Label_LS_layer.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label_S_of_TIG
        '
        Me.Label_S_of_TIG.AutoSize = True
        Me.Label_S_of_TIG.Location = New System.Drawing.Point(915, 54)
        Me.Label_S_of_TIG.Name = "Label_S_of_TIG"
        Me.Label_S_of_TIG.Size = New System.Drawing.Size(66, 24)
        Me.Label_S_of_TIG.TabIndex = 69
        Me.Label_S_of_TIG.Text = "三層ガラスの" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "影響係数"
        Me.Label_S_of_TIG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TextBox_GlassLength
        '
        Me.TextBox_GlassLength.Location = New System.Drawing.Point(171, 216)
        Me.TextBox_GlassLength.Name = "TextBox_GlassLength"
        Me.TextBox_GlassLength.Size = New System.Drawing.Size(100, 19)
        Me.TextBox_GlassLength.TabIndex = 68
        '
        'TextBox_GlassThickness_3
        '
        Me.TextBox_GlassThickness_3.Location = New System.Drawing.Point(217, 191)
        Me.TextBox_GlassThickness_3.Name = "TextBox_GlassThickness_3"
        Me.TextBox_GlassThickness_3.Size = New System.Drawing.Size(54, 19)
        Me.TextBox_GlassThickness_3.TabIndex = 67
        '
        'TextBox_AirThickness_2
        '
        Me.TextBox_AirThickness_2.Location = New System.Drawing.Point(217, 166)
        Me.TextBox_AirThickness_2.Name = "TextBox_AirThickness_2"
        Me.TextBox_AirThickness_2.Size = New System.Drawing.Size(54, 19)
        Me.TextBox_AirThickness_2.TabIndex = 66
        '
        'TextBox_GlassThickness_2
        '
        Me.TextBox_GlassThickness_2.Location = New System.Drawing.Point(217, 141)
        Me.TextBox_GlassThickness_2.Name = "TextBox_GlassThickness_2"
        Me.TextBox_GlassThickness_2.Size = New System.Drawing.Size(54, 19)
        Me.TextBox_GlassThickness_2.TabIndex = 65
        '
        'TextBox_AirThickness_1
        '
        Me.TextBox_AirThickness_1.Location = New System.Drawing.Point(217, 116)
        Me.TextBox_AirThickness_1.Name = "TextBox_AirThickness_1"
        Me.TextBox_AirThickness_1.Size = New System.Drawing.Size(54, 19)
        Me.TextBox_AirThickness_1.TabIndex = 64
        '
        'TextBox_GlassThickness_1
        '
        Me.TextBox_GlassThickness_1.Location = New System.Drawing.Point(217, 92)
        Me.TextBox_GlassThickness_1.Name = "TextBox_GlassThickness_1"
        Me.TextBox_GlassThickness_1.Size = New System.Drawing.Size(54, 19)
        Me.TextBox_GlassThickness_1.TabIndex = 63
        '
        'Label_WindPressure
        '
        Me.Label_WindPressure.AutoSize = True
        Me.Label_WindPressure.Location = New System.Drawing.Point(23, 269)
        Me.Label_WindPressure.Name = "Label_WindPressure"
        Me.Label_WindPressure.Size = New System.Drawing.Size(98, 12)
        Me.Label_WindPressure.TabIndex = 62
        Me.Label_WindPressure.Text = "風圧荷重（kg/m2）"
        '
        'Label_GlassThickness_3
        '
        Me.Label_GlassThickness_3.AutoSize = True
        Me.Label_GlassThickness_3.Location = New System.Drawing.Point(23, 194)
        Me.Label_GlassThickness_3.Name = "Label_GlassThickness_3"
        Me.Label_GlassThickness_3.Size = New System.Drawing.Size(117, 12)
        Me.Label_GlassThickness_3.TabIndex = 61
        Me.Label_GlassThickness_3.Text = "室内側ガラス厚み（ミリ）"
        '
        'Label_AirThickness_2
        '
        Me.Label_AirThickness_2.AutoSize = True
        Me.Label_AirThickness_2.Location = New System.Drawing.Point(23, 169)
        Me.Label_AirThickness_2.Name = "Label_AirThickness_2"
        Me.Label_AirThickness_2.Size = New System.Drawing.Size(126, 12)
        Me.Label_AirThickness_2.TabIndex = 60
        Me.Label_AirThickness_2.Text = "室内側空気層厚み（ミリ）"
        '
        'Label_GlassThickness_2
        '
        Me.Label_GlassThickness_2.AutoSize = True
        Me.Label_GlassThickness_2.Location = New System.Drawing.Point(23, 144)
        Me.Label_GlassThickness_2.Name = "Label_GlassThickness_2"
        Me.Label_GlassThickness_2.Size = New System.Drawing.Size(117, 12)
        Me.Label_GlassThickness_2.TabIndex = 59
        Me.Label_GlassThickness_2.Text = "中央部ガラス厚み（ミリ）"
        '
        'Label_AirThickness_1
        '
        Me.Label_AirThickness_1.AutoSize = True
        Me.Label_AirThickness_1.Location = New System.Drawing.Point(23, 119)
        Me.Label_AirThickness_1.Name = "Label_AirThickness_1"
        Me.Label_AirThickness_1.Size = New System.Drawing.Size(126, 12)
        Me.Label_AirThickness_1.TabIndex = 58
        Me.Label_AirThickness_1.Text = "室外側空気層厚み（ミリ）"
        '
        'Label_GlassThickness_1
        '
        Me.Label_GlassThickness_1.AutoSize = True
        Me.Label_GlassThickness_1.Location = New System.Drawing.Point(23, 94)
        Me.Label_GlassThickness_1.Name = "Label_GlassThickness_1"
        Me.Label_GlassThickness_1.Size = New System.Drawing.Size(117, 12)
        Me.Label_GlassThickness_1.TabIndex = 57
        Me.Label_GlassThickness_1.Text = "室外側ガラス厚み（ミリ）"
        '
        'Label_Message
        '
        Me.Label_Message.AutoSize = True
        Me.Label_Message.Location = New System.Drawing.Point(23, 25)
        Me.Label_Message.Name = "Label_Message"
        Me.Label_Message.Size = New System.Drawing.Size(219, 12)
        Me.Label_Message.TabIndex = 56
        Me.Label_Message.Text = "下記を入力して、計算ボタンを押してください。"
        '
        'Three_layer_glass
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1007, 367)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.TextBox_QI_3)
        Me.Controls.Add(Me.TextBox_QI_2)
        Me.Controls.Add(Me.TextBox_QI_1)
        Me.Controls.Add(Me.Label_QI)
        Me.Controls.Add(Me.Button_Calculation)
        Me.Controls.Add(Me.TextBox_S_of_TIG)
        Me.Controls.Add(Me.TextBox_S2_3)
        Me.Controls.Add(Me.TextBox_S2_2)
        Me.Controls.Add(Me.TextBox_S2_1)
        Me.Controls.Add(Me.TextBox_S_IP_3)
        Me.Controls.Add(Me.TextBox_S_IP_2)
        Me.Controls.Add(Me.TextBox_S_IP_1)
        Me.Controls.Add(Me.TextBox_AllowableWindPresure_3)
        Me.Controls.Add(Me.TextBox_AllowableWindPresure_2)
        Me.Controls.Add(Me.TextBox_AllowableWindPresure_1)
        Me.Controls.Add(Me.TextBox_InternalPressure_3)
        Me.Controls.Add(Me.TextBox_InternalPressure_2)
        Me.Controls.Add(Me.TextBox_InternalPressure_1)
        Me.Controls.Add(Me.TextBox_S_LS_3)
        Me.Controls.Add(Me.TextBox_S_LS_2)
        Me.Controls.Add(Me.TextBox_S_LS_1)
        Me.Controls.Add(Me.TextBox_LS_calair_3)
        Me.Controls.Add(Me.TextBox_LS_calair_2)
        Me.Controls.Add(Me.TextBox_LS_calair_1)
        Me.Controls.Add(Me.TextBox_LS_layer_3)
        Me.Controls.Add(Me.TextBox_LS_layer_2)
        Me.Controls.Add(Me.TextBox_LS_layer_1)
        Me.Controls.Add(Me.Label_S2)
        Me.Controls.Add(Me.TextBox_WindPressure)
        Me.Controls.Add(Me.TextBox_GlassWidth)
        Me.Controls.Add(Me.Label_GlassWidth)
        Me.Controls.Add(Me.Label_GlassLength)
        Me.Controls.Add(Me.Label_S_IP)
        Me.Controls.Add(Me.Label_AllowableWindPresure)
        Me.Controls.Add(Me.Label_InternalPressure)
        Me.Controls.Add(Me.Label_S_LS)
        Me.Controls.Add(Me.Label_LS_calair)
        Me.Controls.Add(Me.Label_LS_layer)
        Me.Controls.Add(Me.Label_S_of_TIG)
        Me.Controls.Add(Me.TextBox_GlassLength)
        Me.Controls.Add(Me.TextBox_GlassThickness_3)
        Me.Controls.Add(Me.TextBox_AirThickness_2)
        Me.Controls.Add(Me.TextBox_GlassThickness_2)
        Me.Controls.Add(Me.TextBox_AirThickness_1)
        Me.Controls.Add(Me.TextBox_GlassThickness_1)
        Me.Controls.Add(Me.Label_WindPressure)
        Me.Controls.Add(Me.Label_GlassThickness_3)
        Me.Controls.Add(Me.Label_AirThickness_2)
        Me.Controls.Add(Me.Label_GlassThickness_2)
        Me.Controls.Add(Me.Label_AirThickness_1)
        Me.Controls.Add(Me.Label_GlassThickness_1)
        Me.Controls.Add(Me.Label_Message)
        Me.Name = "Three_layer_glass"
        Me.Text = "Three_layer_glass"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_QI_3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_QI_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_QI_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_QI As System.Windows.Forms.Label
    Friend WithEvents Button_Calculation As System.Windows.Forms.Button
    Friend WithEvents TextBox_S_of_TIG As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_S2_3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_S2_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_S2_1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_S_IP_3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_S_IP_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_S_IP_1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_AllowableWindPresure_3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_AllowableWindPresure_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_AllowableWindPresure_1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_InternalPressure_3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_InternalPressure_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_InternalPressure_1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_S_LS_3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_S_LS_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_S_LS_1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_LS_calair_3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_LS_calair_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_LS_calair_1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_LS_layer_3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_LS_layer_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_LS_layer_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_S2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_WindPressure As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_GlassWidth As System.Windows.Forms.TextBox
    Friend WithEvents Label_GlassWidth As System.Windows.Forms.Label
    Friend WithEvents Label_GlassLength As System.Windows.Forms.Label
    Friend WithEvents Label_S_IP As System.Windows.Forms.Label
    Friend WithEvents Label_AllowableWindPresure As System.Windows.Forms.Label
    Friend WithEvents Label_InternalPressure As System.Windows.Forms.Label
    Friend WithEvents Label_S_LS As System.Windows.Forms.Label
    Friend WithEvents Label_LS_calair As System.Windows.Forms.Label
    Friend WithEvents Label_LS_layer As System.Windows.Forms.Label
    Friend WithEvents Label_S_of_TIG As System.Windows.Forms.Label
    Friend WithEvents TextBox_GlassLength As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_GlassThickness_3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_AirThickness_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_GlassThickness_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_AirThickness_1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_GlassThickness_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_WindPressure As System.Windows.Forms.Label
    Friend WithEvents Label_GlassThickness_3 As System.Windows.Forms.Label
    Friend WithEvents Label_AirThickness_2 As System.Windows.Forms.Label
    Friend WithEvents Label_GlassThickness_2 As System.Windows.Forms.Label
    Friend WithEvents Label_AirThickness_1 As System.Windows.Forms.Label
    Friend WithEvents Label_GlassThickness_1 As System.Windows.Forms.Label
    Friend WithEvents Label_Message As System.Windows.Forms.Label
End Class
