Partial Class Cal_stress_displace
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.BackButton = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SijiComboBox = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Glass1ComboBox = New System.Windows.Forms.ComboBox()
        Me.Gap1ComboBox = New System.Windows.Forms.ComboBox()
        Me.Glass2ComboBox = New System.Windows.Forms.ComboBox()
        Me.Gap2ComboBox = New System.Windows.Forms.ComboBox()
        Me.Glass3ComboBox = New System.Windows.Forms.ComboBox()
        Me.Gap3ComboBox = New System.Windows.Forms.ComboBox()
        Me.Glass4ComboBox = New System.Windows.Forms.ComboBox()
        Me.GlassT1ComboBox = New System.Windows.Forms.ComboBox()
        Me.GlassT2ComboBox = New System.Windows.Forms.ComboBox()
        Me.GlassT3ComboBox = New System.Windows.Forms.ComboBox()
        Me.GlassT4ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.StfTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.RibTTextBox = New System.Windows.Forms.TextBox()
        Me.PFGLenTextBox = New System.Windows.Forms.TextBox()
        Me.GlsWTextBox = New System.Windows.Forms.TextBox()
        Me.GlsHTextBox = New System.Windows.Forms.TextBox()
        Me.Load1TextBox = New System.Windows.Forms.TextBox()
        Me.DPGSupComboBox = New System.Windows.Forms.ComboBox()
        Me.EPGSupComboBox = New System.Windows.Forms.ComboBox()
        Me.GapT1TextBox = New System.Windows.Forms.TextBox()
        Me.GapT2TextBox = New System.Windows.Forms.TextBox()
        Me.GapT3TextBox = New System.Windows.Forms.TextBox()
        Me.ComLbl1 = New System.Windows.Forms.Label()
        Me.ComLbl2 = New System.Windows.Forms.Label()
        Me.ComLbl3 = New System.Windows.Forms.Label()
        Me.ComLbl4 = New System.Windows.Forms.Label()
        Me.ComLbl5 = New System.Windows.Forms.Label()
        Me.ComLbl6 = New System.Windows.Forms.Label()
        Me.ComLbl7 = New System.Windows.Forms.Label()
        Me.ComLbl8 = New System.Windows.Forms.Label()
        Me.ComLbl9 = New System.Windows.Forms.Label()
        Me.ComLbl10 = New System.Windows.Forms.Label()
        Me.ComLbl11 = New System.Windows.Forms.Label()
        Me.ComLbl12 = New System.Windows.Forms.Label()
        Me.ComLbl13 = New System.Windows.Forms.Label()
        Me.ComLbl14 = New System.Windows.Forms.Label()
        Me.ComLbl15 = New System.Windows.Forms.Label()
        Me.ComLbl16 = New System.Windows.Forms.Label()
        Me.ComLbl17 = New System.Windows.Forms.Label()
        Me.ComLbl18 = New System.Windows.Forms.Label()
        Me.ComLbl19 = New System.Windows.Forms.Label()
        Me.ComLbl20 = New System.Windows.Forms.Label()
        Me.SuppLbl1 = New System.Windows.Forms.Label()
        Me.SuppLbl2 = New System.Windows.Forms.Label()
        Me.SuppLbl3 = New System.Windows.Forms.Label()
        Me.SuppLbl4 = New System.Windows.Forms.Label()
        Me.SuppLbl6 = New System.Windows.Forms.Label()
        Me.SuppLbl7 = New System.Windows.Forms.Label()
        Me.SuppLbl5 = New System.Windows.Forms.Label()
        Me.DpgLbl2 = New System.Windows.Forms.Label()
        Me.DpgLbl3 = New System.Windows.Forms.Label()
        Me.DpgLbl1 = New System.Windows.Forms.Label()
        Me.DpgLbl4 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl3 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl4 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl1 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl2 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl5 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl6 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl7 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl9 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl8 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl12 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl13 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl14 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl15 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl16 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl17 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl10 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl11 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl18 = New System.Windows.Forms.Label()
        Me.ComValLbl1 = New System.Windows.Forms.Label()
        Me.ComValLbl5 = New System.Windows.Forms.Label()
        Me.ComValLbl2 = New System.Windows.Forms.Label()
        Me.ComValLbl3 = New System.Windows.Forms.Label()
        Me.ComValLbl4 = New System.Windows.Forms.Label()
        Me.ComValLbl6 = New System.Windows.Forms.Label()
        Me.ComValLbl7 = New System.Windows.Forms.Label()
        Me.ComValLbl8 = New System.Windows.Forms.Label()
        Me.ComValLbl9 = New System.Windows.Forms.Label()
        Me.ComValLbl10 = New System.Windows.Forms.Label()
        Me.ComValLbl11 = New System.Windows.Forms.Label()
        Me.ComValLbl12 = New System.Windows.Forms.Label()
        Me.ComValLbl13 = New System.Windows.Forms.Label()
        Me.ComValLbl14 = New System.Windows.Forms.Label()
        Me.ComValLbl15 = New System.Windows.Forms.Label()
        Me.ComValLbl16 = New System.Windows.Forms.Label()
        Me.ComValLbl17 = New System.Windows.Forms.Label()
        Me.ComValLbl18 = New System.Windows.Forms.Label()
        Me.SuppValLbl1 = New System.Windows.Forms.Label()
        Me.SuppValLbl2 = New System.Windows.Forms.Label()
        Me.SuppValLbl3 = New System.Windows.Forms.Label()
        Me.SuppValLbl4 = New System.Windows.Forms.Label()
        Me.DpgValLbl1 = New System.Windows.Forms.Label()
        Me.DpgValLbl2 = New System.Windows.Forms.Label()
        Me.DpgValLbl3 = New System.Windows.Forms.Label()
        Me.EpfPfgValLbl1 = New System.Windows.Forms.Label()
        Me.EpfPfgValLbl2 = New System.Windows.Forms.Label()
        Me.EpfPfgValLbl3 = New System.Windows.Forms.Label()
        Me.EpfPfgValLbl4 = New System.Windows.Forms.Label()
        Me.EpfPfgValLbl5 = New System.Windows.Forms.Label()
        Me.EpfPfgValLbl6 = New System.Windows.Forms.Label()
        Me.EpfPfgValLbl7 = New System.Windows.Forms.Label()
        Me.EpfPfgValLbl8 = New System.Windows.Forms.Label()
        Me.EpfPfgValLbl9 = New System.Windows.Forms.Label()
        Me.EpfPfgValLbl10 = New System.Windows.Forms.Label()
        Me.EpfPfgValLbl11 = New System.Windows.Forms.Label()
        Me.EpfPfgValLbl12 = New System.Windows.Forms.Label()
        Me.EpfPfgValLbl13 = New System.Windows.Forms.Label()
        Me.EpfPfgValLbl14 = New System.Windows.Forms.Label()
        Me.SuppLbl8 = New System.Windows.Forms.Label()
        Me.SuppValLbl5 = New System.Windows.Forms.Label()
        Me.CalcButton = New System.Windows.Forms.Button()
        Me.Load2TextBox = New System.Windows.Forms.TextBox()
        Me.Load3TextBox = New System.Windows.Forms.TextBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ClearButton = New System.Windows.Forms.Button()
        Me.ComLbl8_2 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl2_2 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl11_2 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl9_2 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl18_2 = New System.Windows.Forms.Label()
        Me.DpgLbl1_2 = New System.Windows.Forms.Label()
        Me.DpgLbl4_2 = New System.Windows.Forms.Label()
        Me.SuppLbl3_2 = New System.Windows.Forms.Label()
        Me.SuppLbl4_2 = New System.Windows.Forms.Label()
        Me.SuppLbl6_2 = New System.Windows.Forms.Label()
        Me.SuppLbl7_2 = New System.Windows.Forms.Label()
        Me.EPGButton = New System.Windows.Forms.Button()
        Me.SupLButton = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DpgLbl2_2 = New System.Windows.Forms.Label()
        Me.DpgLbl3_2 = New System.Windows.Forms.Label()
        Me.DpgLbl2_3 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl19 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl20 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl21 = New System.Windows.Forms.Label()
        Me.EpfPfgLbl22 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CloseButton
        '
        Me.CloseButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CloseButton.Location = New System.Drawing.Point(550, 591)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(75, 23)
        Me.CloseButton.TabIndex = 34
        Me.CloseButton.Text = "終了"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'BackButton
        '
        Me.BackButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BackButton.Location = New System.Drawing.Point(430, 591)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Size = New System.Drawing.Size(75, 23)
        Me.BackButton.TabIndex = 33
        Me.BackButton.Text = "戻る"
        Me.BackButton.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(33, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "支持条件"
        '
        'SijiComboBox
        '
        Me.SijiComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SijiComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SijiComboBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SijiComboBox.FormattingEnabled = True
        Me.SijiComboBox.Location = New System.Drawing.Point(183, 25)
        Me.SijiComboBox.Name = "SijiComboBox"
        Me.SijiComboBox.Size = New System.Drawing.Size(140, 24)
        Me.SijiComboBox.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(33, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "ガラス構成"
        '
        'Glass1ComboBox
        '
        Me.Glass1ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Glass1ComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Glass1ComboBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Glass1ComboBox.FormattingEnabled = True
        Me.Glass1ComboBox.Location = New System.Drawing.Point(183, 61)
        Me.Glass1ComboBox.Name = "Glass1ComboBox"
        Me.Glass1ComboBox.Size = New System.Drawing.Size(140, 24)
        Me.Glass1ComboBox.TabIndex = 2
        '
        'Gap1ComboBox
        '
        Me.Gap1ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Gap1ComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Gap1ComboBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gap1ComboBox.FormattingEnabled = True
        Me.Gap1ComboBox.Location = New System.Drawing.Point(205, 87)
        Me.Gap1ComboBox.Name = "Gap1ComboBox"
        Me.Gap1ComboBox.Size = New System.Drawing.Size(118, 24)
        Me.Gap1ComboBox.TabIndex = 4
        '
        'Glass2ComboBox
        '
        Me.Glass2ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Glass2ComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Glass2ComboBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Glass2ComboBox.FormattingEnabled = True
        Me.Glass2ComboBox.Location = New System.Drawing.Point(183, 113)
        Me.Glass2ComboBox.Name = "Glass2ComboBox"
        Me.Glass2ComboBox.Size = New System.Drawing.Size(140, 24)
        Me.Glass2ComboBox.TabIndex = 6
        '
        'Gap2ComboBox
        '
        Me.Gap2ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Gap2ComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Gap2ComboBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gap2ComboBox.FormattingEnabled = True
        Me.Gap2ComboBox.Location = New System.Drawing.Point(205, 139)
        Me.Gap2ComboBox.Name = "Gap2ComboBox"
        Me.Gap2ComboBox.Size = New System.Drawing.Size(118, 24)
        Me.Gap2ComboBox.TabIndex = 8
        '
        'Glass3ComboBox
        '
        Me.Glass3ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Glass3ComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Glass3ComboBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Glass3ComboBox.FormattingEnabled = True
        Me.Glass3ComboBox.Location = New System.Drawing.Point(183, 166)
        Me.Glass3ComboBox.Name = "Glass3ComboBox"
        Me.Glass3ComboBox.Size = New System.Drawing.Size(140, 24)
        Me.Glass3ComboBox.TabIndex = 10
        '
        'Gap3ComboBox
        '
        Me.Gap3ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Gap3ComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Gap3ComboBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gap3ComboBox.FormattingEnabled = True
        Me.Gap3ComboBox.Location = New System.Drawing.Point(205, 192)
        Me.Gap3ComboBox.Name = "Gap3ComboBox"
        Me.Gap3ComboBox.Size = New System.Drawing.Size(118, 24)
        Me.Gap3ComboBox.TabIndex = 12
        '
        'Glass4ComboBox
        '
        Me.Glass4ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Glass4ComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Glass4ComboBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Glass4ComboBox.FormattingEnabled = True
        Me.Glass4ComboBox.Location = New System.Drawing.Point(183, 218)
        Me.Glass4ComboBox.Name = "Glass4ComboBox"
        Me.Glass4ComboBox.Size = New System.Drawing.Size(140, 24)
        Me.Glass4ComboBox.TabIndex = 14
        '
        'GlassT1ComboBox
        '
        Me.GlassT1ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GlassT1ComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GlassT1ComboBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassT1ComboBox.FormattingEnabled = True
        Me.GlassT1ComboBox.Location = New System.Drawing.Point(328, 61)
        Me.GlassT1ComboBox.Name = "GlassT1ComboBox"
        Me.GlassT1ComboBox.Size = New System.Drawing.Size(60, 24)
        Me.GlassT1ComboBox.TabIndex = 3
        '
        'GlassT2ComboBox
        '
        Me.GlassT2ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GlassT2ComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GlassT2ComboBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassT2ComboBox.FormattingEnabled = True
        Me.GlassT2ComboBox.Location = New System.Drawing.Point(328, 113)
        Me.GlassT2ComboBox.Name = "GlassT2ComboBox"
        Me.GlassT2ComboBox.Size = New System.Drawing.Size(60, 24)
        Me.GlassT2ComboBox.TabIndex = 7
        '
        'GlassT3ComboBox
        '
        Me.GlassT3ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GlassT3ComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GlassT3ComboBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassT3ComboBox.FormattingEnabled = True
        Me.GlassT3ComboBox.Location = New System.Drawing.Point(328, 165)
        Me.GlassT3ComboBox.Name = "GlassT3ComboBox"
        Me.GlassT3ComboBox.Size = New System.Drawing.Size(60, 24)
        Me.GlassT3ComboBox.TabIndex = 11
        '
        'GlassT4ComboBox
        '
        Me.GlassT4ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GlassT4ComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GlassT4ComboBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassT4ComboBox.FormattingEnabled = True
        Me.GlassT4ComboBox.Location = New System.Drawing.Point(328, 218)
        Me.GlassT4ComboBox.Name = "GlassT4ComboBox"
        Me.GlassT4ComboBox.Size = New System.Drawing.Size(60, 24)
        Me.GlassT4ComboBox.TabIndex = 15
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(33, 263)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(113, 16)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "スティフナータイプ"
        '
        'StfTypeComboBox
        '
        Me.StfTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StfTypeComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.StfTypeComboBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StfTypeComboBox.FormattingEnabled = True
        Me.StfTypeComboBox.Location = New System.Drawing.Point(183, 254)
        Me.StfTypeComboBox.Name = "StfTypeComboBox"
        Me.StfTypeComboBox.Size = New System.Drawing.Size(140, 24)
        Me.StfTypeComboBox.TabIndex = 16
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(33, 292)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 16)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "リブ板厚"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(33, 321)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(135, 16)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "プレーナー支持点数"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(33, 348)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 16)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "EPG支持タイプ"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(33, 376)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 16)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "PFG支持長さ [mm]"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(33, 404)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 16)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "ガラス幅 [mm]"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(35, 430)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 16)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "ガラス高さ [mm]"
        '
        'RibTTextBox
        '
        Me.RibTTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RibTTextBox.Location = New System.Drawing.Point(183, 284)
        Me.RibTTextBox.Name = "RibTTextBox"
        Me.RibTTextBox.Size = New System.Drawing.Size(140, 23)
        Me.RibTTextBox.TabIndex = 17
        Me.RibTTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PFGLenTextBox
        '
        Me.PFGLenTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PFGLenTextBox.Location = New System.Drawing.Point(183, 373)
        Me.PFGLenTextBox.Name = "PFGLenTextBox"
        Me.PFGLenTextBox.Size = New System.Drawing.Size(140, 23)
        Me.PFGLenTextBox.TabIndex = 21
        Me.PFGLenTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GlsWTextBox
        '
        Me.GlsWTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlsWTextBox.Location = New System.Drawing.Point(183, 401)
        Me.GlsWTextBox.Name = "GlsWTextBox"
        Me.GlsWTextBox.Size = New System.Drawing.Size(140, 23)
        Me.GlsWTextBox.TabIndex = 23
        Me.GlsWTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GlsHTextBox
        '
        Me.GlsHTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlsHTextBox.Location = New System.Drawing.Point(183, 428)
        Me.GlsHTextBox.Name = "GlsHTextBox"
        Me.GlsHTextBox.Size = New System.Drawing.Size(140, 23)
        Me.GlsHTextBox.TabIndex = 24
        Me.GlsHTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Load1TextBox
        '
        Me.Load1TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Load1TextBox.Location = New System.Drawing.Point(183, 472)
        Me.Load1TextBox.Name = "Load1TextBox"
        Me.Load1TextBox.Size = New System.Drawing.Size(140, 23)
        Me.Load1TextBox.TabIndex = 28
        Me.Load1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DPGSupComboBox
        '
        Me.DPGSupComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DPGSupComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DPGSupComboBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DPGSupComboBox.FormattingEnabled = True
        Me.DPGSupComboBox.Location = New System.Drawing.Point(183, 312)
        Me.DPGSupComboBox.Name = "DPGSupComboBox"
        Me.DPGSupComboBox.Size = New System.Drawing.Size(140, 24)
        Me.DPGSupComboBox.TabIndex = 18
        '
        'EPGSupComboBox
        '
        Me.EPGSupComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EPGSupComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EPGSupComboBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EPGSupComboBox.FormattingEnabled = True
        Me.EPGSupComboBox.Location = New System.Drawing.Point(183, 339)
        Me.EPGSupComboBox.Name = "EPGSupComboBox"
        Me.EPGSupComboBox.Size = New System.Drawing.Size(140, 24)
        Me.EPGSupComboBox.TabIndex = 19
        '
        'GapT1TextBox
        '
        Me.GapT1TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GapT1TextBox.Location = New System.Drawing.Point(327, 87)
        Me.GapT1TextBox.Name = "GapT1TextBox"
        Me.GapT1TextBox.Size = New System.Drawing.Size(60, 23)
        Me.GapT1TextBox.TabIndex = 5
        Me.GapT1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GapT2TextBox
        '
        Me.GapT2TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GapT2TextBox.Location = New System.Drawing.Point(327, 139)
        Me.GapT2TextBox.Name = "GapT2TextBox"
        Me.GapT2TextBox.Size = New System.Drawing.Size(60, 23)
        Me.GapT2TextBox.TabIndex = 9
        Me.GapT2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GapT3TextBox
        '
        Me.GapT3TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GapT3TextBox.Location = New System.Drawing.Point(327, 192)
        Me.GapT3TextBox.Name = "GapT3TextBox"
        Me.GapT3TextBox.Size = New System.Drawing.Size(60, 23)
        Me.GapT3TextBox.TabIndex = 13
        Me.GapT3TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ComLbl1
        '
        Me.ComLbl1.AutoSize = True
        Me.ComLbl1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComLbl1.Location = New System.Drawing.Point(694, 9)
        Me.ComLbl1.Name = "ComLbl1"
        Me.ComLbl1.Size = New System.Drawing.Size(139, 15)
        Me.ComLbl1.TabIndex = 38
        Me.ComLbl1.Text = "面部許容応力 [MPa]"
        '
        'ComLbl2
        '
        Me.ComLbl2.AutoSize = True
        Me.ComLbl2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComLbl2.Location = New System.Drawing.Point(703, 32)
        Me.ComLbl2.Name = "ComLbl2"
        Me.ComLbl2.Size = New System.Drawing.Size(89, 16)
        Me.ComLbl2.TabIndex = 38
        Me.ComLbl2.Text = "　　　室外側"
        '
        'ComLbl3
        '
        Me.ComLbl3.AutoSize = True
        Me.ComLbl3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComLbl3.Location = New System.Drawing.Point(703, 58)
        Me.ComLbl3.Name = "ComLbl3"
        Me.ComLbl3.Size = New System.Drawing.Size(89, 16)
        Me.ComLbl3.TabIndex = 38
        Me.ComLbl3.Text = "　　　室内側"
        '
        'ComLbl4
        '
        Me.ComLbl4.AutoSize = True
        Me.ComLbl4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComLbl4.Location = New System.Drawing.Point(695, 80)
        Me.ComLbl4.Name = "ComLbl4"
        Me.ComLbl4.Size = New System.Drawing.Size(167, 16)
        Me.ComLbl4.TabIndex = 38
        Me.ComLbl4.Text = "エッジ部許容応力 [MPa]"
        '
        'ComLbl5
        '
        Me.ComLbl5.AutoSize = True
        Me.ComLbl5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComLbl5.Location = New System.Drawing.Point(704, 103)
        Me.ComLbl5.Name = "ComLbl5"
        Me.ComLbl5.Size = New System.Drawing.Size(89, 16)
        Me.ComLbl5.TabIndex = 38
        Me.ComLbl5.Text = "　　　室外側"
        '
        'ComLbl6
        '
        Me.ComLbl6.AutoSize = True
        Me.ComLbl6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComLbl6.Location = New System.Drawing.Point(704, 129)
        Me.ComLbl6.Name = "ComLbl6"
        Me.ComLbl6.Size = New System.Drawing.Size(89, 16)
        Me.ComLbl6.TabIndex = 38
        Me.ComLbl6.Text = "　　　室内側"
        '
        'ComLbl7
        '
        Me.ComLbl7.AutoSize = True
        Me.ComLbl7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComLbl7.Location = New System.Drawing.Point(704, 165)
        Me.ComLbl7.Name = "ComLbl7"
        Me.ComLbl7.Size = New System.Drawing.Size(111, 16)
        Me.ComLbl7.TabIndex = 38
        Me.ComLbl7.Text = "許容変位 [mm]"
        '
        'ComLbl8
        '
        Me.ComLbl8.AutoSize = True
        Me.ComLbl8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComLbl8.Location = New System.Drawing.Point(729, 219)
        Me.ComLbl8.Name = "ComLbl8"
        Me.ComLbl8.Size = New System.Drawing.Size(77, 16)
        Me.ComLbl8.TabIndex = 38
        Me.ComLbl8.Text = "面積 [m  ]"
        '
        'ComLbl9
        '
        Me.ComLbl9.AutoSize = True
        Me.ComLbl9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComLbl9.Location = New System.Drawing.Point(765, 247)
        Me.ComLbl9.Name = "ComLbl9"
        Me.ComLbl9.Size = New System.Drawing.Size(40, 16)
        Me.ComLbl9.TabIndex = 38
        Me.ComLbl9.Text = "辺比"
        '
        'ComLbl10
        '
        Me.ComLbl10.AutoSize = True
        Me.ComLbl10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComLbl10.Location = New System.Drawing.Point(691, 289)
        Me.ComLbl10.Name = "ComLbl10"
        Me.ComLbl10.Size = New System.Drawing.Size(120, 16)
        Me.ComLbl10.TabIndex = 38
        Me.ComLbl10.Text = "室外側計算板厚"
        '
        'ComLbl11
        '
        Me.ComLbl11.AutoSize = True
        Me.ComLbl11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComLbl11.Location = New System.Drawing.Point(691, 315)
        Me.ComLbl11.Name = "ComLbl11"
        Me.ComLbl11.Size = New System.Drawing.Size(120, 16)
        Me.ComLbl11.TabIndex = 38
        Me.ComLbl11.Text = "室内側計算板厚"
        '
        'ComLbl12
        '
        Me.ComLbl12.AutoSize = True
        Me.ComLbl12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComLbl12.Location = New System.Drawing.Point(693, 342)
        Me.ComLbl12.Name = "ComLbl12"
        Me.ComLbl12.Size = New System.Drawing.Size(116, 16)
        Me.ComLbl12.TabIndex = 38
        Me.ComLbl12.Text = "合わせ等価板厚"
        '
        'ComLbl13
        '
        Me.ComLbl13.AutoSize = True
        Me.ComLbl13.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComLbl13.Location = New System.Drawing.Point(768, 360)
        Me.ComLbl13.Name = "ComLbl13"
        Me.ComLbl13.Size = New System.Drawing.Size(24, 16)
        Me.ComLbl13.TabIndex = 38
        Me.ComLbl13.Text = "α"
        '
        'ComLbl14
        '
        Me.ComLbl14.AutoSize = True
        Me.ComLbl14.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComLbl14.Location = New System.Drawing.Point(768, 383)
        Me.ComLbl14.Name = "ComLbl14"
        Me.ComLbl14.Size = New System.Drawing.Size(24, 16)
        Me.ComLbl14.TabIndex = 38
        Me.ComLbl14.Text = "β"
        '
        'ComLbl15
        '
        Me.ComLbl15.AutoSize = True
        Me.ComLbl15.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComLbl15.Location = New System.Drawing.Point(695, 411)
        Me.ComLbl15.Name = "ComLbl15"
        Me.ComLbl15.Size = New System.Drawing.Size(120, 16)
        Me.ComLbl15.TabIndex = 38
        Me.ComLbl15.Text = "室外側分担圧比"
        '
        'ComLbl16
        '
        Me.ComLbl16.AutoSize = True
        Me.ComLbl16.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComLbl16.Location = New System.Drawing.Point(695, 437)
        Me.ComLbl16.Name = "ComLbl16"
        Me.ComLbl16.Size = New System.Drawing.Size(120, 16)
        Me.ComLbl16.TabIndex = 38
        Me.ComLbl16.Text = "室内側分担圧比"
        '
        'ComLbl17
        '
        Me.ComLbl17.AutoSize = True
        Me.ComLbl17.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComLbl17.Location = New System.Drawing.Point(739, 469)
        Me.ComLbl17.Name = "ComLbl17"
        Me.ComLbl17.Size = New System.Drawing.Size(64, 16)
        Me.ComLbl17.TabIndex = 38
        Me.ComLbl17.Text = "補正値1"
        '
        'ComLbl18
        '
        Me.ComLbl18.AutoSize = True
        Me.ComLbl18.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComLbl18.Location = New System.Drawing.Point(739, 495)
        Me.ComLbl18.Name = "ComLbl18"
        Me.ComLbl18.Size = New System.Drawing.Size(64, 16)
        Me.ComLbl18.TabIndex = 38
        Me.ComLbl18.Text = "補正値2"
        '
        'ComLbl19
        '
        Me.ComLbl19.AutoSize = True
        Me.ComLbl19.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComLbl19.Location = New System.Drawing.Point(705, 517)
        Me.ComLbl19.Name = "ComLbl19"
        Me.ComLbl19.Size = New System.Drawing.Size(104, 16)
        Me.ComLbl19.TabIndex = 38
        Me.ComLbl19.Text = "室外側分担圧"
        '
        'ComLbl20
        '
        Me.ComLbl20.AutoSize = True
        Me.ComLbl20.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComLbl20.Location = New System.Drawing.Point(707, 542)
        Me.ComLbl20.Name = "ComLbl20"
        Me.ComLbl20.Size = New System.Drawing.Size(104, 16)
        Me.ComLbl20.TabIndex = 38
        Me.ComLbl20.Text = "室内側分担圧"
        '
        'SuppLbl1
        '
        Me.SuppLbl1.AutoSize = True
        Me.SuppLbl1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SuppLbl1.Location = New System.Drawing.Point(400, 25)
        Me.SuppLbl1.Name = "SuppLbl1"
        Me.SuppLbl1.Size = New System.Drawing.Size(112, 16)
        Me.SuppLbl1.TabIndex = 38
        Me.SuppLbl1.Text = "解析：微小変形"
        '
        'SuppLbl2
        '
        Me.SuppLbl2.AutoSize = True
        Me.SuppLbl2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SuppLbl2.Location = New System.Drawing.Point(405, 51)
        Me.SuppLbl2.Name = "SuppLbl2"
        Me.SuppLbl2.Size = New System.Drawing.Size(72, 16)
        Me.SuppLbl2.TabIndex = 38
        Me.SuppLbl2.Text = "〈室外側〉"
        '
        'SuppLbl3
        '
        Me.SuppLbl3.AutoSize = True
        Me.SuppLbl3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SuppLbl3.Location = New System.Drawing.Point(410, 67)
        Me.SuppLbl3.Name = "SuppLbl3"
        Me.SuppLbl3.Size = New System.Drawing.Size(224, 16)
        Me.SuppLbl3.TabIndex = 38
        Me.SuppLbl3.Text = "中央部(フリー辺中央)応力 [MPa]"
        '
        'SuppLbl4
        '
        Me.SuppLbl4.AutoSize = True
        Me.SuppLbl4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SuppLbl4.Location = New System.Drawing.Point(410, 82)
        Me.SuppLbl4.Name = "SuppLbl4"
        Me.SuppLbl4.Size = New System.Drawing.Size(218, 16)
        Me.SuppLbl4.TabIndex = 38
        Me.SuppLbl4.Text = "中央部(フリー辺中央)変位 [mm]"
        '
        'SuppLbl6
        '
        Me.SuppLbl6.AutoSize = True
        Me.SuppLbl6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SuppLbl6.Location = New System.Drawing.Point(410, 117)
        Me.SuppLbl6.Name = "SuppLbl6"
        Me.SuppLbl6.Size = New System.Drawing.Size(224, 16)
        Me.SuppLbl6.TabIndex = 38
        Me.SuppLbl6.Text = "中央部(フリー辺中央)応力 [MPa]"
        '
        'SuppLbl7
        '
        Me.SuppLbl7.AutoSize = True
        Me.SuppLbl7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SuppLbl7.Location = New System.Drawing.Point(410, 132)
        Me.SuppLbl7.Name = "SuppLbl7"
        Me.SuppLbl7.Size = New System.Drawing.Size(218, 16)
        Me.SuppLbl7.TabIndex = 38
        Me.SuppLbl7.Text = "中央部(フリー辺中央)変位 [mm]"
        '
        'SuppLbl5
        '
        Me.SuppLbl5.AutoSize = True
        Me.SuppLbl5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SuppLbl5.Location = New System.Drawing.Point(405, 97)
        Me.SuppLbl5.Name = "SuppLbl5"
        Me.SuppLbl5.Size = New System.Drawing.Size(72, 16)
        Me.SuppLbl5.TabIndex = 38
        Me.SuppLbl5.Text = "〈室内側〉"
        '
        'DpgLbl2
        '
        Me.DpgLbl2.AutoSize = True
        Me.DpgLbl2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DpgLbl2.Location = New System.Drawing.Point(415, 193)
        Me.DpgLbl2.Name = "DpgLbl2"
        Me.DpgLbl2.Size = New System.Drawing.Size(40, 16)
        Me.DpgLbl2.TabIndex = 38
        Me.DpgLbl2.Text = "穴部"
        '
        'DpgLbl3
        '
        Me.DpgLbl3.AutoSize = True
        Me.DpgLbl3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DpgLbl3.Location = New System.Drawing.Point(415, 206)
        Me.DpgLbl3.Name = "DpgLbl3"
        Me.DpgLbl3.Size = New System.Drawing.Size(58, 16)
        Me.DpgLbl3.TabIndex = 38
        Me.DpgLbl3.Text = "エッジ部"
        '
        'DpgLbl1
        '
        Me.DpgLbl1.AutoSize = True
        Me.DpgLbl1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DpgLbl1.Location = New System.Drawing.Point(400, 173)
        Me.DpgLbl1.Name = "DpgLbl1"
        Me.DpgLbl1.Size = New System.Drawing.Size(143, 16)
        Me.DpgLbl1.TabIndex = 38
        Me.DpgLbl1.Text = "応力(室外側) [MPa]"
        '
        'DpgLbl4
        '
        Me.DpgLbl4.AutoSize = True
        Me.DpgLbl4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DpgLbl4.Location = New System.Drawing.Point(400, 222)
        Me.DpgLbl4.Name = "DpgLbl4"
        Me.DpgLbl4.Size = New System.Drawing.Size(79, 16)
        Me.DpgLbl4.TabIndex = 38
        Me.DpgLbl4.Text = "変位 [mm]"
        '
        'EpfPfgLbl3
        '
        Me.EpfPfgLbl3.AutoSize = True
        Me.EpfPfgLbl3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl3.Location = New System.Drawing.Point(405, 299)
        Me.EpfPfgLbl3.Name = "EpfPfgLbl3"
        Me.EpfPfgLbl3.Size = New System.Drawing.Size(40, 16)
        Me.EpfPfgLbl3.TabIndex = 38
        Me.EpfPfgLbl3.Text = "面部"
        '
        'EpfPfgLbl4
        '
        Me.EpfPfgLbl4.AutoSize = True
        Me.EpfPfgLbl4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl4.Location = New System.Drawing.Point(405, 315)
        Me.EpfPfgLbl4.Name = "EpfPfgLbl4"
        Me.EpfPfgLbl4.Size = New System.Drawing.Size(245, 16)
        Me.EpfPfgLbl4.TabIndex = 38
        Me.EpfPfgLbl4.Text = "長辺エッジフリー部(面中央短辺方向)"
        '
        'EpfPfgLbl1
        '
        Me.EpfPfgLbl1.AutoSize = True
        Me.EpfPfgLbl1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl1.Location = New System.Drawing.Point(388, 254)
        Me.EpfPfgLbl1.Name = "EpfPfgLbl1"
        Me.EpfPfgLbl1.Size = New System.Drawing.Size(72, 16)
        Me.EpfPfgLbl1.TabIndex = 38
        Me.EpfPfgLbl1.Text = "〈室外側〉"
        '
        'EpfPfgLbl2
        '
        Me.EpfPfgLbl2.AutoSize = True
        Me.EpfPfgLbl2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl2.Location = New System.Drawing.Point(393, 286)
        Me.EpfPfgLbl2.Name = "EpfPfgLbl2"
        Me.EpfPfgLbl2.Size = New System.Drawing.Size(85, 16)
        Me.EpfPfgLbl2.TabIndex = 38
        Me.EpfPfgLbl2.Text = "応力 [MPa]"
        '
        'EpfPfgLbl5
        '
        Me.EpfPfgLbl5.AutoSize = True
        Me.EpfPfgLbl5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl5.Location = New System.Drawing.Point(405, 332)
        Me.EpfPfgLbl5.Name = "EpfPfgLbl5"
        Me.EpfPfgLbl5.Size = New System.Drawing.Size(245, 16)
        Me.EpfPfgLbl5.TabIndex = 38
        Me.EpfPfgLbl5.Text = "短辺エッジフリー部(面中央短辺方向)"
        '
        'EpfPfgLbl6
        '
        Me.EpfPfgLbl6.AutoSize = True
        Me.EpfPfgLbl6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl6.Location = New System.Drawing.Point(405, 350)
        Me.EpfPfgLbl6.Name = "EpfPfgLbl6"
        Me.EpfPfgLbl6.Size = New System.Drawing.Size(279, 16)
        Me.EpfPfgLbl6.TabIndex = 38
        Me.EpfPfgLbl6.Text = "長辺エッジ支持部(長辺エッジ中央フリー部)"
        '
        'EpfPfgLbl7
        '
        Me.EpfPfgLbl7.AutoSize = True
        Me.EpfPfgLbl7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl7.Location = New System.Drawing.Point(405, 364)
        Me.EpfPfgLbl7.Name = "EpfPfgLbl7"
        Me.EpfPfgLbl7.Size = New System.Drawing.Size(279, 16)
        Me.EpfPfgLbl7.TabIndex = 38
        Me.EpfPfgLbl7.Text = "短辺エッジ支持部(短辺エッジ中央フリー部)"
        '
        'EpfPfgLbl9
        '
        Me.EpfPfgLbl9.AutoSize = True
        Me.EpfPfgLbl9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl9.Location = New System.Drawing.Point(385, 393)
        Me.EpfPfgLbl9.Name = "EpfPfgLbl9"
        Me.EpfPfgLbl9.Size = New System.Drawing.Size(111, 16)
        Me.EpfPfgLbl9.TabIndex = 38
        Me.EpfPfgLbl9.Text = "最大変位 [mm]"
        '
        'EpfPfgLbl8
        '
        Me.EpfPfgLbl8.AutoSize = True
        Me.EpfPfgLbl8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl8.Location = New System.Drawing.Point(405, 379)
        Me.EpfPfgLbl8.Name = "EpfPfgLbl8"
        Me.EpfPfgLbl8.Size = New System.Drawing.Size(148, 16)
        Me.EpfPfgLbl8.TabIndex = 38
        Me.EpfPfgLbl8.Text = "(長辺エッジ支持端部)"
        '
        'EpfPfgLbl12
        '
        Me.EpfPfgLbl12.AutoSize = True
        Me.EpfPfgLbl12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl12.Location = New System.Drawing.Point(405, 458)
        Me.EpfPfgLbl12.Name = "EpfPfgLbl12"
        Me.EpfPfgLbl12.Size = New System.Drawing.Size(40, 16)
        Me.EpfPfgLbl12.TabIndex = 38
        Me.EpfPfgLbl12.Text = "面部"
        '
        'EpfPfgLbl13
        '
        Me.EpfPfgLbl13.AutoSize = True
        Me.EpfPfgLbl13.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl13.Location = New System.Drawing.Point(405, 471)
        Me.EpfPfgLbl13.Name = "EpfPfgLbl13"
        Me.EpfPfgLbl13.Size = New System.Drawing.Size(245, 16)
        Me.EpfPfgLbl13.TabIndex = 38
        Me.EpfPfgLbl13.Text = "長辺エッジフリー部(面中央短辺方向)"
        '
        'EpfPfgLbl14
        '
        Me.EpfPfgLbl14.AutoSize = True
        Me.EpfPfgLbl14.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl14.Location = New System.Drawing.Point(405, 486)
        Me.EpfPfgLbl14.Name = "EpfPfgLbl14"
        Me.EpfPfgLbl14.Size = New System.Drawing.Size(245, 16)
        Me.EpfPfgLbl14.TabIndex = 38
        Me.EpfPfgLbl14.Text = "短辺エッジフリー部(面中央短辺方向)"
        '
        'EpfPfgLbl15
        '
        Me.EpfPfgLbl15.AutoSize = True
        Me.EpfPfgLbl15.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl15.Location = New System.Drawing.Point(405, 501)
        Me.EpfPfgLbl15.Name = "EpfPfgLbl15"
        Me.EpfPfgLbl15.Size = New System.Drawing.Size(279, 16)
        Me.EpfPfgLbl15.TabIndex = 38
        Me.EpfPfgLbl15.Text = "長辺エッジ支持部(長辺エッジ中央フリー部)"
        '
        'EpfPfgLbl16
        '
        Me.EpfPfgLbl16.AutoSize = True
        Me.EpfPfgLbl16.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl16.Location = New System.Drawing.Point(406, 515)
        Me.EpfPfgLbl16.Name = "EpfPfgLbl16"
        Me.EpfPfgLbl16.Size = New System.Drawing.Size(279, 16)
        Me.EpfPfgLbl16.TabIndex = 38
        Me.EpfPfgLbl16.Text = "短辺エッジ支持部(短辺エッジ中央フリー部)"
        '
        'EpfPfgLbl17
        '
        Me.EpfPfgLbl17.AutoSize = True
        Me.EpfPfgLbl17.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl17.Location = New System.Drawing.Point(406, 529)
        Me.EpfPfgLbl17.Name = "EpfPfgLbl17"
        Me.EpfPfgLbl17.Size = New System.Drawing.Size(148, 16)
        Me.EpfPfgLbl17.TabIndex = 38
        Me.EpfPfgLbl17.Text = "(長辺エッジ支持端部)"
        '
        'EpfPfgLbl10
        '
        Me.EpfPfgLbl10.AutoSize = True
        Me.EpfPfgLbl10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl10.Location = New System.Drawing.Point(385, 413)
        Me.EpfPfgLbl10.Name = "EpfPfgLbl10"
        Me.EpfPfgLbl10.Size = New System.Drawing.Size(72, 16)
        Me.EpfPfgLbl10.TabIndex = 38
        Me.EpfPfgLbl10.Text = "〈室内側〉"
        '
        'EpfPfgLbl11
        '
        Me.EpfPfgLbl11.AutoSize = True
        Me.EpfPfgLbl11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl11.Location = New System.Drawing.Point(390, 446)
        Me.EpfPfgLbl11.Name = "EpfPfgLbl11"
        Me.EpfPfgLbl11.Size = New System.Drawing.Size(85, 16)
        Me.EpfPfgLbl11.TabIndex = 38
        Me.EpfPfgLbl11.Text = "応力 [MPa]"
        '
        'EpfPfgLbl18
        '
        Me.EpfPfgLbl18.AutoSize = True
        Me.EpfPfgLbl18.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl18.Location = New System.Drawing.Point(406, 544)
        Me.EpfPfgLbl18.Name = "EpfPfgLbl18"
        Me.EpfPfgLbl18.Size = New System.Drawing.Size(111, 16)
        Me.EpfPfgLbl18.TabIndex = 38
        Me.EpfPfgLbl18.Text = "最大変位 [mm]"
        '
        'ComValLbl1
        '
        Me.ComValLbl1.AutoSize = True
        Me.ComValLbl1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComValLbl1.Location = New System.Drawing.Point(853, 35)
        Me.ComValLbl1.Name = "ComValLbl1"
        Me.ComValLbl1.Size = New System.Drawing.Size(24, 16)
        Me.ComValLbl1.TabIndex = 38
        Me.ComValLbl1.Text = "値"
        '
        'ComValLbl5
        '
        Me.ComValLbl5.AutoSize = True
        Me.ComValLbl5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComValLbl5.Location = New System.Drawing.Point(853, 165)
        Me.ComValLbl5.Name = "ComValLbl5"
        Me.ComValLbl5.Size = New System.Drawing.Size(24, 16)
        Me.ComValLbl5.TabIndex = 38
        Me.ComValLbl5.Text = "値"
        '
        'ComValLbl2
        '
        Me.ComValLbl2.AutoSize = True
        Me.ComValLbl2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComValLbl2.Location = New System.Drawing.Point(853, 61)
        Me.ComValLbl2.Name = "ComValLbl2"
        Me.ComValLbl2.Size = New System.Drawing.Size(24, 16)
        Me.ComValLbl2.TabIndex = 38
        Me.ComValLbl2.Text = "値"
        '
        'ComValLbl3
        '
        Me.ComValLbl3.AutoSize = True
        Me.ComValLbl3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComValLbl3.Location = New System.Drawing.Point(854, 106)
        Me.ComValLbl3.Name = "ComValLbl3"
        Me.ComValLbl3.Size = New System.Drawing.Size(24, 16)
        Me.ComValLbl3.TabIndex = 38
        Me.ComValLbl3.Text = "値"
        '
        'ComValLbl4
        '
        Me.ComValLbl4.AutoSize = True
        Me.ComValLbl4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComValLbl4.Location = New System.Drawing.Point(854, 132)
        Me.ComValLbl4.Name = "ComValLbl4"
        Me.ComValLbl4.Size = New System.Drawing.Size(24, 16)
        Me.ComValLbl4.TabIndex = 38
        Me.ComValLbl4.Text = "値"
        '
        'ComValLbl6
        '
        Me.ComValLbl6.AutoSize = True
        Me.ComValLbl6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComValLbl6.Location = New System.Drawing.Point(853, 217)
        Me.ComValLbl6.Name = "ComValLbl6"
        Me.ComValLbl6.Size = New System.Drawing.Size(24, 16)
        Me.ComValLbl6.TabIndex = 38
        Me.ComValLbl6.Text = "値"
        '
        'ComValLbl7
        '
        Me.ComValLbl7.AutoSize = True
        Me.ComValLbl7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComValLbl7.Location = New System.Drawing.Point(853, 243)
        Me.ComValLbl7.Name = "ComValLbl7"
        Me.ComValLbl7.Size = New System.Drawing.Size(24, 16)
        Me.ComValLbl7.TabIndex = 38
        Me.ComValLbl7.Text = "値"
        '
        'ComValLbl8
        '
        Me.ComValLbl8.AutoSize = True
        Me.ComValLbl8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComValLbl8.Location = New System.Drawing.Point(849, 288)
        Me.ComValLbl8.Name = "ComValLbl8"
        Me.ComValLbl8.Size = New System.Drawing.Size(24, 16)
        Me.ComValLbl8.TabIndex = 38
        Me.ComValLbl8.Text = "値"
        '
        'ComValLbl9
        '
        Me.ComValLbl9.AutoSize = True
        Me.ComValLbl9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComValLbl9.Location = New System.Drawing.Point(849, 314)
        Me.ComValLbl9.Name = "ComValLbl9"
        Me.ComValLbl9.Size = New System.Drawing.Size(24, 16)
        Me.ComValLbl9.TabIndex = 38
        Me.ComValLbl9.Text = "値"
        '
        'ComValLbl10
        '
        Me.ComValLbl10.AutoSize = True
        Me.ComValLbl10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComValLbl10.Location = New System.Drawing.Point(850, 340)
        Me.ComValLbl10.Name = "ComValLbl10"
        Me.ComValLbl10.Size = New System.Drawing.Size(24, 16)
        Me.ComValLbl10.TabIndex = 38
        Me.ComValLbl10.Text = "値"
        '
        'ComValLbl11
        '
        Me.ComValLbl11.AutoSize = True
        Me.ComValLbl11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComValLbl11.Location = New System.Drawing.Point(850, 360)
        Me.ComValLbl11.Name = "ComValLbl11"
        Me.ComValLbl11.Size = New System.Drawing.Size(24, 16)
        Me.ComValLbl11.TabIndex = 38
        Me.ComValLbl11.Text = "値"
        '
        'ComValLbl12
        '
        Me.ComValLbl12.AutoSize = True
        Me.ComValLbl12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComValLbl12.Location = New System.Drawing.Point(850, 383)
        Me.ComValLbl12.Name = "ComValLbl12"
        Me.ComValLbl12.Size = New System.Drawing.Size(24, 16)
        Me.ComValLbl12.TabIndex = 38
        Me.ComValLbl12.Text = "値"
        '
        'ComValLbl13
        '
        Me.ComValLbl13.AutoSize = True
        Me.ComValLbl13.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComValLbl13.Location = New System.Drawing.Point(850, 408)
        Me.ComValLbl13.Name = "ComValLbl13"
        Me.ComValLbl13.Size = New System.Drawing.Size(24, 16)
        Me.ComValLbl13.TabIndex = 38
        Me.ComValLbl13.Text = "値"
        '
        'ComValLbl14
        '
        Me.ComValLbl14.AutoSize = True
        Me.ComValLbl14.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComValLbl14.Location = New System.Drawing.Point(850, 437)
        Me.ComValLbl14.Name = "ComValLbl14"
        Me.ComValLbl14.Size = New System.Drawing.Size(24, 16)
        Me.ComValLbl14.TabIndex = 38
        Me.ComValLbl14.Text = "値"
        '
        'ComValLbl15
        '
        Me.ComValLbl15.AutoSize = True
        Me.ComValLbl15.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComValLbl15.Location = New System.Drawing.Point(850, 469)
        Me.ComValLbl15.Name = "ComValLbl15"
        Me.ComValLbl15.Size = New System.Drawing.Size(24, 16)
        Me.ComValLbl15.TabIndex = 38
        Me.ComValLbl15.Text = "値"
        '
        'ComValLbl16
        '
        Me.ComValLbl16.AutoSize = True
        Me.ComValLbl16.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComValLbl16.Location = New System.Drawing.Point(850, 495)
        Me.ComValLbl16.Name = "ComValLbl16"
        Me.ComValLbl16.Size = New System.Drawing.Size(24, 16)
        Me.ComValLbl16.TabIndex = 38
        Me.ComValLbl16.Text = "値"
        '
        'ComValLbl17
        '
        Me.ComValLbl17.AutoSize = True
        Me.ComValLbl17.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComValLbl17.Location = New System.Drawing.Point(851, 517)
        Me.ComValLbl17.Name = "ComValLbl17"
        Me.ComValLbl17.Size = New System.Drawing.Size(24, 16)
        Me.ComValLbl17.TabIndex = 38
        Me.ComValLbl17.Text = "値"
        '
        'ComValLbl18
        '
        Me.ComValLbl18.AutoSize = True
        Me.ComValLbl18.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComValLbl18.Location = New System.Drawing.Point(849, 542)
        Me.ComValLbl18.Name = "ComValLbl18"
        Me.ComValLbl18.Size = New System.Drawing.Size(24, 16)
        Me.ComValLbl18.TabIndex = 38
        Me.ComValLbl18.Text = "値"
        '
        'SuppValLbl1
        '
        Me.SuppValLbl1.AutoSize = True
        Me.SuppValLbl1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SuppValLbl1.Location = New System.Drawing.Point(652, 69)
        Me.SuppValLbl1.Name = "SuppValLbl1"
        Me.SuppValLbl1.Size = New System.Drawing.Size(24, 16)
        Me.SuppValLbl1.TabIndex = 38
        Me.SuppValLbl1.Text = "値"
        '
        'SuppValLbl2
        '
        Me.SuppValLbl2.AutoSize = True
        Me.SuppValLbl2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SuppValLbl2.Location = New System.Drawing.Point(653, 85)
        Me.SuppValLbl2.Name = "SuppValLbl2"
        Me.SuppValLbl2.Size = New System.Drawing.Size(24, 16)
        Me.SuppValLbl2.TabIndex = 38
        Me.SuppValLbl2.Text = "値"
        '
        'SuppValLbl3
        '
        Me.SuppValLbl3.AutoSize = True
        Me.SuppValLbl3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SuppValLbl3.Location = New System.Drawing.Point(653, 118)
        Me.SuppValLbl3.Name = "SuppValLbl3"
        Me.SuppValLbl3.Size = New System.Drawing.Size(24, 16)
        Me.SuppValLbl3.TabIndex = 38
        Me.SuppValLbl3.Text = "値"
        '
        'SuppValLbl4
        '
        Me.SuppValLbl4.AutoSize = True
        Me.SuppValLbl4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SuppValLbl4.Location = New System.Drawing.Point(653, 137)
        Me.SuppValLbl4.Name = "SuppValLbl4"
        Me.SuppValLbl4.Size = New System.Drawing.Size(24, 16)
        Me.SuppValLbl4.TabIndex = 38
        Me.SuppValLbl4.Text = "値"
        '
        'DpgValLbl1
        '
        Me.DpgValLbl1.AutoSize = True
        Me.DpgValLbl1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DpgValLbl1.Location = New System.Drawing.Point(547, 193)
        Me.DpgValLbl1.Name = "DpgValLbl1"
        Me.DpgValLbl1.Size = New System.Drawing.Size(24, 16)
        Me.DpgValLbl1.TabIndex = 38
        Me.DpgValLbl1.Text = "値"
        '
        'DpgValLbl2
        '
        Me.DpgValLbl2.AutoSize = True
        Me.DpgValLbl2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DpgValLbl2.Location = New System.Drawing.Point(548, 207)
        Me.DpgValLbl2.Name = "DpgValLbl2"
        Me.DpgValLbl2.Size = New System.Drawing.Size(24, 16)
        Me.DpgValLbl2.TabIndex = 38
        Me.DpgValLbl2.Text = "値"
        '
        'DpgValLbl3
        '
        Me.DpgValLbl3.AutoSize = True
        Me.DpgValLbl3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DpgValLbl3.Location = New System.Drawing.Point(548, 220)
        Me.DpgValLbl3.Name = "DpgValLbl3"
        Me.DpgValLbl3.Size = New System.Drawing.Size(24, 16)
        Me.DpgValLbl3.TabIndex = 38
        Me.DpgValLbl3.Text = "値"
        '
        'EpfPfgValLbl1
        '
        Me.EpfPfgValLbl1.AutoSize = True
        Me.EpfPfgValLbl1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgValLbl1.Location = New System.Drawing.Point(662, 299)
        Me.EpfPfgValLbl1.Name = "EpfPfgValLbl1"
        Me.EpfPfgValLbl1.Size = New System.Drawing.Size(24, 16)
        Me.EpfPfgValLbl1.TabIndex = 38
        Me.EpfPfgValLbl1.Text = "値"
        '
        'EpfPfgValLbl2
        '
        Me.EpfPfgValLbl2.AutoSize = True
        Me.EpfPfgValLbl2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgValLbl2.Location = New System.Drawing.Point(662, 315)
        Me.EpfPfgValLbl2.Name = "EpfPfgValLbl2"
        Me.EpfPfgValLbl2.Size = New System.Drawing.Size(24, 16)
        Me.EpfPfgValLbl2.TabIndex = 38
        Me.EpfPfgValLbl2.Text = "値"
        '
        'EpfPfgValLbl3
        '
        Me.EpfPfgValLbl3.AutoSize = True
        Me.EpfPfgValLbl3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgValLbl3.Location = New System.Drawing.Point(662, 331)
        Me.EpfPfgValLbl3.Name = "EpfPfgValLbl3"
        Me.EpfPfgValLbl3.Size = New System.Drawing.Size(24, 16)
        Me.EpfPfgValLbl3.TabIndex = 38
        Me.EpfPfgValLbl3.Text = "値"
        '
        'EpfPfgValLbl4
        '
        Me.EpfPfgValLbl4.AutoSize = True
        Me.EpfPfgValLbl4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgValLbl4.Location = New System.Drawing.Point(664, 350)
        Me.EpfPfgValLbl4.Name = "EpfPfgValLbl4"
        Me.EpfPfgValLbl4.Size = New System.Drawing.Size(24, 16)
        Me.EpfPfgValLbl4.TabIndex = 38
        Me.EpfPfgValLbl4.Text = "値"
        '
        'EpfPfgValLbl5
        '
        Me.EpfPfgValLbl5.AutoSize = True
        Me.EpfPfgValLbl5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgValLbl5.Location = New System.Drawing.Point(664, 364)
        Me.EpfPfgValLbl5.Name = "EpfPfgValLbl5"
        Me.EpfPfgValLbl5.Size = New System.Drawing.Size(24, 16)
        Me.EpfPfgValLbl5.TabIndex = 38
        Me.EpfPfgValLbl5.Text = "値"
        '
        'EpfPfgValLbl6
        '
        Me.EpfPfgValLbl6.AutoSize = True
        Me.EpfPfgValLbl6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgValLbl6.Location = New System.Drawing.Point(664, 379)
        Me.EpfPfgValLbl6.Name = "EpfPfgValLbl6"
        Me.EpfPfgValLbl6.Size = New System.Drawing.Size(24, 16)
        Me.EpfPfgValLbl6.TabIndex = 38
        Me.EpfPfgValLbl6.Text = "値"
        '
        'EpfPfgValLbl7
        '
        Me.EpfPfgValLbl7.AutoSize = True
        Me.EpfPfgValLbl7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgValLbl7.Location = New System.Drawing.Point(664, 393)
        Me.EpfPfgValLbl7.Name = "EpfPfgValLbl7"
        Me.EpfPfgValLbl7.Size = New System.Drawing.Size(24, 16)
        Me.EpfPfgValLbl7.TabIndex = 38
        Me.EpfPfgValLbl7.Text = "値"
        '
        'EpfPfgValLbl8
        '
        Me.EpfPfgValLbl8.AutoSize = True
        Me.EpfPfgValLbl8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgValLbl8.Location = New System.Drawing.Point(662, 457)
        Me.EpfPfgValLbl8.Name = "EpfPfgValLbl8"
        Me.EpfPfgValLbl8.Size = New System.Drawing.Size(24, 16)
        Me.EpfPfgValLbl8.TabIndex = 38
        Me.EpfPfgValLbl8.Text = "値"
        '
        'EpfPfgValLbl9
        '
        Me.EpfPfgValLbl9.AutoSize = True
        Me.EpfPfgValLbl9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgValLbl9.Location = New System.Drawing.Point(662, 471)
        Me.EpfPfgValLbl9.Name = "EpfPfgValLbl9"
        Me.EpfPfgValLbl9.Size = New System.Drawing.Size(24, 16)
        Me.EpfPfgValLbl9.TabIndex = 38
        Me.EpfPfgValLbl9.Text = "値"
        '
        'EpfPfgValLbl10
        '
        Me.EpfPfgValLbl10.AutoSize = True
        Me.EpfPfgValLbl10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgValLbl10.Location = New System.Drawing.Point(664, 484)
        Me.EpfPfgValLbl10.Name = "EpfPfgValLbl10"
        Me.EpfPfgValLbl10.Size = New System.Drawing.Size(24, 16)
        Me.EpfPfgValLbl10.TabIndex = 38
        Me.EpfPfgValLbl10.Text = "値"
        '
        'EpfPfgValLbl11
        '
        Me.EpfPfgValLbl11.AutoSize = True
        Me.EpfPfgValLbl11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgValLbl11.Location = New System.Drawing.Point(664, 501)
        Me.EpfPfgValLbl11.Name = "EpfPfgValLbl11"
        Me.EpfPfgValLbl11.Size = New System.Drawing.Size(24, 16)
        Me.EpfPfgValLbl11.TabIndex = 38
        Me.EpfPfgValLbl11.Text = "値"
        '
        'EpfPfgValLbl12
        '
        Me.EpfPfgValLbl12.AutoSize = True
        Me.EpfPfgValLbl12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgValLbl12.Location = New System.Drawing.Point(663, 515)
        Me.EpfPfgValLbl12.Name = "EpfPfgValLbl12"
        Me.EpfPfgValLbl12.Size = New System.Drawing.Size(24, 16)
        Me.EpfPfgValLbl12.TabIndex = 38
        Me.EpfPfgValLbl12.Text = "値"
        '
        'EpfPfgValLbl13
        '
        Me.EpfPfgValLbl13.AutoSize = True
        Me.EpfPfgValLbl13.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgValLbl13.Location = New System.Drawing.Point(665, 530)
        Me.EpfPfgValLbl13.Name = "EpfPfgValLbl13"
        Me.EpfPfgValLbl13.Size = New System.Drawing.Size(24, 16)
        Me.EpfPfgValLbl13.TabIndex = 38
        Me.EpfPfgValLbl13.Text = "値"
        '
        'EpfPfgValLbl14
        '
        Me.EpfPfgValLbl14.AutoSize = True
        Me.EpfPfgValLbl14.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgValLbl14.Location = New System.Drawing.Point(665, 547)
        Me.EpfPfgValLbl14.Name = "EpfPfgValLbl14"
        Me.EpfPfgValLbl14.Size = New System.Drawing.Size(24, 16)
        Me.EpfPfgValLbl14.TabIndex = 38
        Me.EpfPfgValLbl14.Text = "値"
        '
        'SuppLbl8
        '
        Me.SuppLbl8.AutoSize = True
        Me.SuppLbl8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SuppLbl8.Location = New System.Drawing.Point(415, 148)
        Me.SuppLbl8.Name = "SuppLbl8"
        Me.SuppLbl8.Size = New System.Drawing.Size(84, 16)
        Me.SuppLbl8.TabIndex = 38
        Me.SuppLbl8.Text = "リブ幅 [mm]"
        '
        'SuppValLbl5
        '
        Me.SuppValLbl5.AutoSize = True
        Me.SuppValLbl5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SuppValLbl5.Location = New System.Drawing.Point(658, 153)
        Me.SuppValLbl5.Name = "SuppValLbl5"
        Me.SuppValLbl5.Size = New System.Drawing.Size(24, 16)
        Me.SuppValLbl5.TabIndex = 38
        Me.SuppValLbl5.Text = "値"
        '
        'CalcButton
        '
        Me.CalcButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CalcButton.Location = New System.Drawing.Point(183, 591)
        Me.CalcButton.Name = "CalcButton"
        Me.CalcButton.Size = New System.Drawing.Size(140, 42)
        Me.CalcButton.TabIndex = 31
        Me.CalcButton.Text = "計算"
        Me.CalcButton.UseVisualStyleBackColor = True
        '
        'Load2TextBox
        '
        Me.Load2TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Load2TextBox.Location = New System.Drawing.Point(183, 501)
        Me.Load2TextBox.Name = "Load2TextBox"
        Me.Load2TextBox.Size = New System.Drawing.Size(140, 23)
        Me.Load2TextBox.TabIndex = 29
        Me.Load2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Load3TextBox
        '
        Me.Load3TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Load3TextBox.Location = New System.Drawing.Point(183, 528)
        Me.Load3TextBox.Name = "Load3TextBox"
        Me.Load3TextBox.Size = New System.Drawing.Size(140, 23)
        Me.Load3TextBox.TabIndex = 30
        Me.Load3TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(16, 474)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(145, 20)
        Me.RadioButton1.TabIndex = 25
        Me.RadioButton1.Text = "風圧荷重 [N/m  ]"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton3.Location = New System.Drawing.Point(15, 531)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(129, 20)
        Me.RadioButton3.TabIndex = 27
        Me.RadioButton3.Text = "最大変位 [mm]"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(15, 504)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(167, 20)
        Me.RadioButton2.TabIndex = 26
        Me.RadioButton2.Text = "最大発生応力 [MPa]"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(137, 474)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(11, 12)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "2"
        '
        'ClearButton
        '
        Me.ClearButton.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ClearButton.Location = New System.Drawing.Point(63, 591)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.Size = New System.Drawing.Size(95, 23)
        Me.ClearButton.TabIndex = 32
        Me.ClearButton.Text = "設定クリア"
        Me.ClearButton.UseVisualStyleBackColor = True
        '
        'ComLbl8_2
        '
        Me.ComLbl8_2.AutoSize = True
        Me.ComLbl8_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComLbl8_2.Location = New System.Drawing.Point(784, 207)
        Me.ComLbl8_2.Name = "ComLbl8_2"
        Me.ComLbl8_2.Size = New System.Drawing.Size(11, 12)
        Me.ComLbl8_2.TabIndex = 38
        Me.ComLbl8_2.Text = "2"
        '
        'EpfPfgLbl2_2
        '
        Me.EpfPfgLbl2_2.AutoSize = True
        Me.EpfPfgLbl2_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl2_2.Location = New System.Drawing.Point(484, 281)
        Me.EpfPfgLbl2_2.Name = "EpfPfgLbl2_2"
        Me.EpfPfgLbl2_2.Size = New System.Drawing.Size(11, 12)
        Me.EpfPfgLbl2_2.TabIndex = 38
        Me.EpfPfgLbl2_2.Text = "2"
        '
        'EpfPfgLbl11_2
        '
        Me.EpfPfgLbl11_2.AutoSize = True
        Me.EpfPfgLbl11_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl11_2.Location = New System.Drawing.Point(481, 444)
        Me.EpfPfgLbl11_2.Name = "EpfPfgLbl11_2"
        Me.EpfPfgLbl11_2.Size = New System.Drawing.Size(11, 12)
        Me.EpfPfgLbl11_2.TabIndex = 38
        Me.EpfPfgLbl11_2.Text = "2"
        '
        'EpfPfgLbl9_2
        '
        Me.EpfPfgLbl9_2.AutoSize = True
        Me.EpfPfgLbl9_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl9_2.Location = New System.Drawing.Point(498, 397)
        Me.EpfPfgLbl9_2.Name = "EpfPfgLbl9_2"
        Me.EpfPfgLbl9_2.Size = New System.Drawing.Size(11, 12)
        Me.EpfPfgLbl9_2.TabIndex = 38
        Me.EpfPfgLbl9_2.Text = "2"
        '
        'EpfPfgLbl18_2
        '
        Me.EpfPfgLbl18_2.AutoSize = True
        Me.EpfPfgLbl18_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl18_2.Location = New System.Drawing.Point(522, 546)
        Me.EpfPfgLbl18_2.Name = "EpfPfgLbl18_2"
        Me.EpfPfgLbl18_2.Size = New System.Drawing.Size(11, 12)
        Me.EpfPfgLbl18_2.TabIndex = 38
        Me.EpfPfgLbl18_2.Text = "2"
        '
        'DpgLbl1_2
        '
        Me.DpgLbl1_2.AutoSize = True
        Me.DpgLbl1_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DpgLbl1_2.Location = New System.Drawing.Point(545, 172)
        Me.DpgLbl1_2.Name = "DpgLbl1_2"
        Me.DpgLbl1_2.Size = New System.Drawing.Size(11, 12)
        Me.DpgLbl1_2.TabIndex = 38
        Me.DpgLbl1_2.Text = "2"
        '
        'DpgLbl4_2
        '
        Me.DpgLbl4_2.AutoSize = True
        Me.DpgLbl4_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DpgLbl4_2.Location = New System.Drawing.Point(484, 222)
        Me.DpgLbl4_2.Name = "DpgLbl4_2"
        Me.DpgLbl4_2.Size = New System.Drawing.Size(11, 12)
        Me.DpgLbl4_2.TabIndex = 38
        Me.DpgLbl4_2.Text = "2"
        '
        'SuppLbl3_2
        '
        Me.SuppLbl3_2.AutoSize = True
        Me.SuppLbl3_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SuppLbl3_2.Location = New System.Drawing.Point(635, 61)
        Me.SuppLbl3_2.Name = "SuppLbl3_2"
        Me.SuppLbl3_2.Size = New System.Drawing.Size(11, 12)
        Me.SuppLbl3_2.TabIndex = 38
        Me.SuppLbl3_2.Text = "2"
        '
        'SuppLbl4_2
        '
        Me.SuppLbl4_2.AutoSize = True
        Me.SuppLbl4_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SuppLbl4_2.Location = New System.Drawing.Point(633, 80)
        Me.SuppLbl4_2.Name = "SuppLbl4_2"
        Me.SuppLbl4_2.Size = New System.Drawing.Size(11, 12)
        Me.SuppLbl4_2.TabIndex = 38
        Me.SuppLbl4_2.Text = "2"
        '
        'SuppLbl6_2
        '
        Me.SuppLbl6_2.AutoSize = True
        Me.SuppLbl6_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SuppLbl6_2.Location = New System.Drawing.Point(635, 113)
        Me.SuppLbl6_2.Name = "SuppLbl6_2"
        Me.SuppLbl6_2.Size = New System.Drawing.Size(11, 12)
        Me.SuppLbl6_2.TabIndex = 38
        Me.SuppLbl6_2.Text = "2"
        '
        'SuppLbl7_2
        '
        Me.SuppLbl7_2.AutoSize = True
        Me.SuppLbl7_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SuppLbl7_2.Location = New System.Drawing.Point(634, 130)
        Me.SuppLbl7_2.Name = "SuppLbl7_2"
        Me.SuppLbl7_2.Size = New System.Drawing.Size(11, 12)
        Me.SuppLbl7_2.TabIndex = 38
        Me.SuppLbl7_2.Text = "2"
        '
        'EPGButton
        '
        Me.EPGButton.Location = New System.Drawing.Point(328, 339)
        Me.EPGButton.Name = "EPGButton"
        Me.EPGButton.Size = New System.Drawing.Size(95, 23)
        Me.EPGButton.TabIndex = 20
        Me.EPGButton.TabStop = False
        Me.EPGButton.Text = "図から選択"
        Me.EPGButton.UseVisualStyleBackColor = True
        '
        'SupLButton
        '
        Me.SupLButton.Location = New System.Drawing.Point(328, 375)
        Me.SupLButton.Name = "SupLButton"
        Me.SupLButton.Size = New System.Drawing.Size(95, 23)
        Me.SupLButton.TabIndex = 22
        Me.SupLButton.TabStop = False
        Me.SupLButton.Text = "支持長さ条件"
        Me.SupLButton.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(120, 68)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 12)
        Me.Label11.TabIndex = 42
        Me.Label11.Text = "室外側"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(120, 242)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 12)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "室内側"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(164, 68)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(11, 12)
        Me.Label13.TabIndex = 42
        Me.Label13.Text = "1"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(164, 119)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(11, 12)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "2"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(164, 172)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(11, 12)
        Me.Label15.TabIndex = 42
        Me.Label15.Text = "3"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(164, 226)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(11, 12)
        Me.Label16.TabIndex = 42
        Me.Label16.Text = "4"
        '
        'DpgLbl2_2
        '
        Me.DpgLbl2_2.AutoSize = True
        Me.DpgLbl2_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DpgLbl2_2.Location = New System.Drawing.Point(509, 192)
        Me.DpgLbl2_2.Name = "DpgLbl2_2"
        Me.DpgLbl2_2.Size = New System.Drawing.Size(11, 12)
        Me.DpgLbl2_2.TabIndex = 38
        Me.DpgLbl2_2.Text = "2"
        '
        'DpgLbl3_2
        '
        Me.DpgLbl3_2.AutoSize = True
        Me.DpgLbl3_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DpgLbl3_2.Location = New System.Drawing.Point(509, 211)
        Me.DpgLbl3_2.Name = "DpgLbl3_2"
        Me.DpgLbl3_2.Size = New System.Drawing.Size(11, 12)
        Me.DpgLbl3_2.TabIndex = 38
        Me.DpgLbl3_2.Text = "2"
        '
        'DpgLbl2_3
        '
        Me.DpgLbl2_3.AutoSize = True
        Me.DpgLbl2_3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DpgLbl2_3.Location = New System.Drawing.Point(526, 192)
        Me.DpgLbl2_3.Name = "DpgLbl2_3"
        Me.DpgLbl2_3.Size = New System.Drawing.Size(11, 12)
        Me.DpgLbl2_3.TabIndex = 38
        Me.DpgLbl2_3.Text = "2"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(133, 227)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 12)
        Me.Label17.TabIndex = 42
        Me.Label17.Text = "↓"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(133, 83)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(17, 12)
        Me.Label18.TabIndex = 42
        Me.Label18.Text = "↑"
        '
        'EpfPfgLbl19
        '
        Me.EpfPfgLbl19.AutoSize = True
        Me.EpfPfgLbl19.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl19.Location = New System.Drawing.Point(525, 263)
        Me.EpfPfgLbl19.Name = "EpfPfgLbl19"
        Me.EpfPfgLbl19.Size = New System.Drawing.Size(128, 16)
        Me.EpfPfgLbl19.TabIndex = 38
        Me.EpfPfgLbl19.Text = "最大荷重から逆算"
        '
        'EpfPfgLbl20
        '
        Me.EpfPfgLbl20.AutoSize = True
        Me.EpfPfgLbl20.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl20.Location = New System.Drawing.Point(529, 383)
        Me.EpfPfgLbl20.Name = "EpfPfgLbl20"
        Me.EpfPfgLbl20.Size = New System.Drawing.Size(128, 16)
        Me.EpfPfgLbl20.TabIndex = 38
        Me.EpfPfgLbl20.Text = "最大変位から逆算"
        '
        'EpfPfgLbl21
        '
        Me.EpfPfgLbl21.AutoSize = True
        Me.EpfPfgLbl21.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl21.Location = New System.Drawing.Point(535, 422)
        Me.EpfPfgLbl21.Name = "EpfPfgLbl21"
        Me.EpfPfgLbl21.Size = New System.Drawing.Size(128, 16)
        Me.EpfPfgLbl21.TabIndex = 38
        Me.EpfPfgLbl21.Text = "最大荷重から逆算"
        '
        'EpfPfgLbl22
        '
        Me.EpfPfgLbl22.AutoSize = True
        Me.EpfPfgLbl22.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EpfPfgLbl22.Location = New System.Drawing.Point(539, 542)
        Me.EpfPfgLbl22.Name = "EpfPfgLbl22"
        Me.EpfPfgLbl22.Size = New System.Drawing.Size(128, 16)
        Me.EpfPfgLbl22.TabIndex = 38
        Me.EpfPfgLbl22.Text = "最大変位から逆算"
        '
        'Cal_stress_displace
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(984, 647)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.SupLButton)
        Me.Controls.Add(Me.EPGButton)
        Me.Controls.Add(Me.EpfPfgLbl18_2)
        Me.Controls.Add(Me.EpfPfgLbl11_2)
        Me.Controls.Add(Me.EpfPfgLbl9_2)
        Me.Controls.Add(Me.DpgLbl4_2)
        Me.Controls.Add(Me.SuppLbl7_2)
        Me.Controls.Add(Me.SuppLbl6_2)
        Me.Controls.Add(Me.SuppLbl4_2)
        Me.Controls.Add(Me.SuppLbl3_2)
        Me.Controls.Add(Me.DpgLbl2_3)
        Me.Controls.Add(Me.DpgLbl3_2)
        Me.Controls.Add(Me.DpgLbl2_2)
        Me.Controls.Add(Me.DpgLbl1_2)
        Me.Controls.Add(Me.EpfPfgLbl2_2)
        Me.Controls.Add(Me.ComLbl8_2)
        Me.Controls.Add(Me.ClearButton)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.CalcButton)
        Me.Controls.Add(Me.ComValLbl4)
        Me.Controls.Add(Me.ComLbl6)
        Me.Controls.Add(Me.ComLbl9)
        Me.Controls.Add(Me.ComValLbl3)
        Me.Controls.Add(Me.ComLbl5)
        Me.Controls.Add(Me.ComLbl8)
        Me.Controls.Add(Me.ComLbl18)
        Me.Controls.Add(Me.SuppLbl1)
        Me.Controls.Add(Me.ComLbl20)
        Me.Controls.Add(Me.ComLbl16)
        Me.Controls.Add(Me.ComLbl11)
        Me.Controls.Add(Me.ComValLbl9)
        Me.Controls.Add(Me.ComValLbl7)
        Me.Controls.Add(Me.ComValLbl2)
        Me.Controls.Add(Me.ComLbl3)
        Me.Controls.Add(Me.ComLbl4)
        Me.Controls.Add(Me.ComValLbl5)
        Me.Controls.Add(Me.ComLbl7)
        Me.Controls.Add(Me.ComLbl14)
        Me.Controls.Add(Me.ComLbl13)
        Me.Controls.Add(Me.ComLbl17)
        Me.Controls.Add(Me.ComLbl19)
        Me.Controls.Add(Me.ComLbl15)
        Me.Controls.Add(Me.ComLbl12)
        Me.Controls.Add(Me.ComLbl10)
        Me.Controls.Add(Me.ComValLbl18)
        Me.Controls.Add(Me.SuppValLbl5)
        Me.Controls.Add(Me.SuppValLbl4)
        Me.Controls.Add(Me.ComValLbl17)
        Me.Controls.Add(Me.DpgValLbl3)
        Me.Controls.Add(Me.SuppValLbl3)
        Me.Controls.Add(Me.DpgValLbl2)
        Me.Controls.Add(Me.SuppValLbl2)
        Me.Controls.Add(Me.EpfPfgValLbl14)
        Me.Controls.Add(Me.EpfPfgValLbl13)
        Me.Controls.Add(Me.EpfPfgValLbl12)
        Me.Controls.Add(Me.EpfPfgValLbl11)
        Me.Controls.Add(Me.EpfPfgValLbl10)
        Me.Controls.Add(Me.EpfPfgValLbl9)
        Me.Controls.Add(Me.EpfPfgValLbl8)
        Me.Controls.Add(Me.EpfPfgValLbl7)
        Me.Controls.Add(Me.EpfPfgValLbl6)
        Me.Controls.Add(Me.EpfPfgValLbl5)
        Me.Controls.Add(Me.EpfPfgValLbl4)
        Me.Controls.Add(Me.EpfPfgValLbl3)
        Me.Controls.Add(Me.EpfPfgValLbl2)
        Me.Controls.Add(Me.EpfPfgValLbl1)
        Me.Controls.Add(Me.ComValLbl16)
        Me.Controls.Add(Me.DpgValLbl1)
        Me.Controls.Add(Me.SuppValLbl1)
        Me.Controls.Add(Me.ComValLbl15)
        Me.Controls.Add(Me.ComValLbl14)
        Me.Controls.Add(Me.ComValLbl13)
        Me.Controls.Add(Me.ComValLbl12)
        Me.Controls.Add(Me.ComValLbl11)
        Me.Controls.Add(Me.ComValLbl10)
        Me.Controls.Add(Me.ComValLbl8)
        Me.Controls.Add(Me.ComValLbl6)
        Me.Controls.Add(Me.ComValLbl1)
        Me.Controls.Add(Me.ComLbl2)
        Me.Controls.Add(Me.EpfPfgLbl22)
        Me.Controls.Add(Me.EpfPfgLbl21)
        Me.Controls.Add(Me.EpfPfgLbl20)
        Me.Controls.Add(Me.EpfPfgLbl19)
        Me.Controls.Add(Me.EpfPfgLbl18)
        Me.Controls.Add(Me.EpfPfgLbl9)
        Me.Controls.Add(Me.DpgLbl4)
        Me.Controls.Add(Me.SuppLbl5)
        Me.Controls.Add(Me.EpfPfgLbl11)
        Me.Controls.Add(Me.EpfPfgLbl2)
        Me.Controls.Add(Me.DpgLbl1)
        Me.Controls.Add(Me.EpfPfgLbl10)
        Me.Controls.Add(Me.EpfPfgLbl1)
        Me.Controls.Add(Me.SuppLbl2)
        Me.Controls.Add(Me.ComLbl1)
        Me.Controls.Add(Me.EpfPfgLbl17)
        Me.Controls.Add(Me.SuppLbl8)
        Me.Controls.Add(Me.SuppLbl7)
        Me.Controls.Add(Me.EpfPfgLbl16)
        Me.Controls.Add(Me.EpfPfgLbl8)
        Me.Controls.Add(Me.EpfPfgLbl15)
        Me.Controls.Add(Me.EpfPfgLbl7)
        Me.Controls.Add(Me.EpfPfgLbl14)
        Me.Controls.Add(Me.EpfPfgLbl6)
        Me.Controls.Add(Me.EpfPfgLbl13)
        Me.Controls.Add(Me.EpfPfgLbl5)
        Me.Controls.Add(Me.EpfPfgLbl4)
        Me.Controls.Add(Me.EpfPfgLbl12)
        Me.Controls.Add(Me.DpgLbl3)
        Me.Controls.Add(Me.EpfPfgLbl3)
        Me.Controls.Add(Me.SuppLbl6)
        Me.Controls.Add(Me.DpgLbl2)
        Me.Controls.Add(Me.SuppLbl4)
        Me.Controls.Add(Me.SuppLbl3)
        Me.Controls.Add(Me.GapT3TextBox)
        Me.Controls.Add(Me.GapT2TextBox)
        Me.Controls.Add(Me.GapT1TextBox)
        Me.Controls.Add(Me.EPGSupComboBox)
        Me.Controls.Add(Me.DPGSupComboBox)
        Me.Controls.Add(Me.Load3TextBox)
        Me.Controls.Add(Me.Load2TextBox)
        Me.Controls.Add(Me.Load1TextBox)
        Me.Controls.Add(Me.GlsHTextBox)
        Me.Controls.Add(Me.GlsWTextBox)
        Me.Controls.Add(Me.PFGLenTextBox)
        Me.Controls.Add(Me.RibTTextBox)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.StfTypeComboBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GlassT4ComboBox)
        Me.Controls.Add(Me.GlassT3ComboBox)
        Me.Controls.Add(Me.GlassT2ComboBox)
        Me.Controls.Add(Me.GlassT1ComboBox)
        Me.Controls.Add(Me.Glass4ComboBox)
        Me.Controls.Add(Me.Gap3ComboBox)
        Me.Controls.Add(Me.Glass3ComboBox)
        Me.Controls.Add(Me.Gap2ComboBox)
        Me.Controls.Add(Me.Glass2ComboBox)
        Me.Controls.Add(Me.Gap1ComboBox)
        Me.Controls.Add(Me.Glass1ComboBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.SijiComboBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BackButton)
        Me.Controls.Add(Me.CloseButton)
        Me.Name = "Cal_stress_displace"
        Me.Text = "LORSANOR Design of Glass"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
