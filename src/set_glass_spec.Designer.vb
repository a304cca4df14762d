Partial Class set_glass_spec
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SupportMethodLabel = New System.Windows.Forms.Label()
        Me.GlassWLabel = New System.Windows.Forms.Label()
        Me.GlassHLabel = New System.Windows.Forms.Label()
        Me.GlassWUniLabel = New System.Windows.Forms.Label()
        Me.GlassHUniLabel = New System.Windows.Forms.Label()
        Me.GlassHTextBox = New System.Windows.Forms.TextBox()
        Me.GlassWTextBox = New System.Windows.Forms.TextBox()
        Me.GlsConfLabel = New System.Windows.Forms.Label()
        Me.OutLabel = New System.Windows.Forms.Label()
        Me.GapWidthLabel = New System.Windows.Forms.Label()
        Me.GapCategoryLabel = New System.Windows.Forms.Label()
        Me.KindLabel = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.InLabel = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GlassThickLabel = New System.Windows.Forms.Label()
        Me.KindComboBox1 = New System.Windows.Forms.ComboBox()
        Me.GlassThickComboBox1 = New System.Windows.Forms.ComboBox()
        Me.KindComboBox2 = New System.Windows.Forms.ComboBox()
        Me.GlassThickComboBox2 = New System.Windows.Forms.ComboBox()
        Me.KindComboBox3 = New System.Windows.Forms.ComboBox()
        Me.GlassThickComboBox3 = New System.Windows.Forms.ComboBox()
        Me.KindComboBox4 = New System.Windows.Forms.ComboBox()
        Me.GlassThickComboBox4 = New System.Windows.Forms.ComboBox()
        Me.KindComboBox5 = New System.Windows.Forms.ComboBox()
        Me.GlassThickComboBox5 = New System.Windows.Forms.ComboBox()
        Me.KindComboBox6 = New System.Windows.Forms.ComboBox()
        Me.GlassThickComboBox6 = New System.Windows.Forms.ComboBox()
        Me.GapThickTextBox1 = New System.Windows.Forms.TextBox()
        Me.GapThickTextBox2 = New System.Windows.Forms.TextBox()
        Me.GapThickTextBox3 = New System.Windows.Forms.TextBox()
        Me.GapThickTextBox4 = New System.Windows.Forms.TextBox()
        Me.GapThickTextBox5 = New System.Windows.Forms.TextBox()
        Me.SetGlassClearButton = New System.Windows.Forms.Button()
        Me.SetGlassOKButton = New System.Windows.Forms.Button()
        Me.SetGlassCancelButton = New System.Windows.Forms.Button()
        Me.SelSupportMethodLabel = New System.Windows.Forms.Label()
        Me.NumSupLabel = New System.Windows.Forms.Label()
        Me.NumSupComboBox = New System.Windows.Forms.ComboBox()
        Me.GapKind1ComboBox = New System.Windows.Forms.ComboBox()
        Me.GapKind2ComboBox = New System.Windows.Forms.ComboBox()
        Me.GapKind3ComboBox = New System.Windows.Forms.ComboBox()
        Me.GapKind4ComboBox = New System.Windows.Forms.ComboBox()
        Me.GapKind5ComboBox = New System.Windows.Forms.ComboBox()
        Me.SupTypeLabel = New System.Windows.Forms.Label()
        Me.SupTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.StiffTypeLabel = New System.Windows.Forms.Label()
        Me.StiffTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.RibThickLabel = New System.Windows.Forms.Label()
        Me.RibThickTextBox = New System.Windows.Forms.TextBox()
        Me.SupLenLabel = New System.Windows.Forms.Label()
        Me.SupLenTextBox = New System.Windows.Forms.TextBox()
        Me.RibTUniLabel = New System.Windows.Forms.Label()
        Me.SupLUniLabel = New System.Windows.Forms.Label()
        Me.CalcCheckBox = New System.Windows.Forms.CheckBox()
        Me.EPGButton = New System.Windows.Forms.Button()
        Me.SupLButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'SupportMethodLabel
        '
        Me.SupportMethodLabel.AutoSize = True
        Me.SupportMethodLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SupportMethodLabel.Location = New System.Drawing.Point(35, 40)
        Me.SupportMethodLabel.Name = "SupportMethodLabel"
        Me.SupportMethodLabel.Size = New System.Drawing.Size(72, 16)
        Me.SupportMethodLabel.TabIndex = 1
        Me.SupportMethodLabel.Text = "支持方法"
        '
        'GlassWLabel
        '
        Me.GlassWLabel.AutoSize = True
        Me.GlassWLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassWLabel.Location = New System.Drawing.Point(35, 70)
        Me.GlassWLabel.Name = "GlassWLabel"
        Me.GlassWLabel.Size = New System.Drawing.Size(108, 16)
        Me.GlassWLabel.TabIndex = 1
        Me.GlassWLabel.Text = "ガラス寸法（幅）"
        '
        'GlassHLabel
        '
        Me.GlassHLabel.AutoSize = True
        Me.GlassHLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassHLabel.Location = New System.Drawing.Point(35, 100)
        Me.GlassHLabel.Name = "GlassHLabel"
        Me.GlassHLabel.Size = New System.Drawing.Size(119, 16)
        Me.GlassHLabel.TabIndex = 1
        Me.GlassHLabel.Text = "ガラス寸法（高さ）"
        '
        'GlassWUniLabel
        '
        Me.GlassWUniLabel.AutoSize = True
        Me.GlassWUniLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassWUniLabel.Location = New System.Drawing.Point(265, 70)
        Me.GlassWUniLabel.Name = "GlassWUniLabel"
        Me.GlassWUniLabel.Size = New System.Drawing.Size(42, 16)
        Me.GlassWUniLabel.TabIndex = 1
        Me.GlassWUniLabel.Text = "[mm]"
        '
        'GlassHUniLabel
        '
        Me.GlassHUniLabel.AutoSize = True
        Me.GlassHUniLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassHUniLabel.Location = New System.Drawing.Point(265, 100)
        Me.GlassHUniLabel.Name = "GlassHUniLabel"
        Me.GlassHUniLabel.Size = New System.Drawing.Size(42, 16)
        Me.GlassHUniLabel.TabIndex = 1
        Me.GlassHUniLabel.Text = "[mm]"
        '
        'GlassHTextBox
        '
        Me.GlassHTextBox.Location = New System.Drawing.Point(160, 100)
        Me.GlassHTextBox.Name = "GlassHTextBox"
        Me.GlassHTextBox.Size = New System.Drawing.Size(100, 22)
        Me.GlassHTextBox.TabIndex = 2
        Me.GlassHTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GlassWTextBox
        '
        Me.GlassWTextBox.Location = New System.Drawing.Point(160, 70)
        Me.GlassWTextBox.Name = "GlassWTextBox"
        Me.GlassWTextBox.Size = New System.Drawing.Size(100, 22)
        Me.GlassWTextBox.TabIndex = 1
        Me.GlassWTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GlsConfLabel
        '
        Me.GlsConfLabel.AutoSize = True
        Me.GlsConfLabel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlsConfLabel.Location = New System.Drawing.Point(35, 191)
        Me.GlsConfLabel.Name = "GlsConfLabel"
        Me.GlsConfLabel.Size = New System.Drawing.Size(112, 19)
        Me.GlsConfLabel.TabIndex = 34
        Me.GlsConfLabel.Text = "ガラスの構成"
        '
        'OutLabel
        '
        Me.OutLabel.AutoSize = True
        Me.OutLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OutLabel.Location = New System.Drawing.Point(40, 215)
        Me.OutLabel.Name = "OutLabel"
        Me.OutLabel.Size = New System.Drawing.Size(61, 16)
        Me.OutLabel.TabIndex = 33
        Me.OutLabel.Text = " 室外側"
        '
        'GapWidthLabel
        '
        Me.GapWidthLabel.AutoSize = True
        Me.GapWidthLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GapWidthLabel.Location = New System.Drawing.Point(525, 215)
        Me.GapWidthLabel.Name = "GapWidthLabel"
        Me.GapWidthLabel.Size = New System.Drawing.Size(122, 16)
        Me.GapWidthLabel.TabIndex = 32
        Me.GapWidthLabel.Text = "中空層厚さ [mm]"
        '
        'GapCategoryLabel
        '
        Me.GapCategoryLabel.AutoSize = True
        Me.GapCategoryLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GapCategoryLabel.Location = New System.Drawing.Point(400, 215)
        Me.GapCategoryLabel.Name = "GapCategoryLabel"
        Me.GapCategoryLabel.Size = New System.Drawing.Size(86, 16)
        Me.GapCategoryLabel.TabIndex = 31
        Me.GapCategoryLabel.Text = "組合せ分類"
        '
        'KindLabel
        '
        Me.KindLabel.AutoSize = True
        Me.KindLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KindLabel.Location = New System.Drawing.Point(160, 215)
        Me.KindLabel.Name = "KindLabel"
        Me.KindLabel.Size = New System.Drawing.Size(40, 16)
        Me.KindLabel.TabIndex = 30
        Me.KindLabel.Text = "品種"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(60, 395)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 16)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "6"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(60, 365)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 16)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "5"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(60, 335)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 16)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "4"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(60, 305)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 16)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "3"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(60, 275)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 16)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "2"
        '
        'InLabel
        '
        Me.InLabel.AutoSize = True
        Me.InLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InLabel.Location = New System.Drawing.Point(40, 415)
        Me.InLabel.Name = "InLabel"
        Me.InLabel.Size = New System.Drawing.Size(61, 16)
        Me.InLabel.TabIndex = 40
        Me.InLabel.Text = " 室内側"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(60, 245)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 16)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "1"
        '
        'GlassThickLabel
        '
        Me.GlassThickLabel.AutoSize = True
        Me.GlassThickLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassThickLabel.Location = New System.Drawing.Point(275, 215)
        Me.GlassThickLabel.Name = "GlassThickLabel"
        Me.GlassThickLabel.Size = New System.Drawing.Size(69, 16)
        Me.GlassThickLabel.TabIndex = 42
        Me.GlassThickLabel.Text = "厚さ [ミリ]"
        '
        'KindComboBox1
        '
        Me.KindComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KindComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KindComboBox1.FormattingEnabled = True
        Me.KindComboBox1.Location = New System.Drawing.Point(118, 245)
        Me.KindComboBox1.Name = "KindComboBox1"
        Me.KindComboBox1.Size = New System.Drawing.Size(140, 23)
        Me.KindComboBox1.TabIndex = 8
        '
        'GlassThickComboBox1
        '
        Me.GlassThickComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GlassThickComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GlassThickComboBox1.FormattingEnabled = True
        Me.GlassThickComboBox1.Location = New System.Drawing.Point(270, 245)
        Me.GlassThickComboBox1.Name = "GlassThickComboBox1"
        Me.GlassThickComboBox1.Size = New System.Drawing.Size(85, 23)
        Me.GlassThickComboBox1.TabIndex = 9
        '
        'KindComboBox2
        '
        Me.KindComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KindComboBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KindComboBox2.FormattingEnabled = True
        Me.KindComboBox2.Location = New System.Drawing.Point(118, 275)
        Me.KindComboBox2.Name = "KindComboBox2"
        Me.KindComboBox2.Size = New System.Drawing.Size(140, 23)
        Me.KindComboBox2.TabIndex = 10
        '
        'GlassThickComboBox2
        '
        Me.GlassThickComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GlassThickComboBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GlassThickComboBox2.FormattingEnabled = True
        Me.GlassThickComboBox2.Location = New System.Drawing.Point(270, 275)
        Me.GlassThickComboBox2.Name = "GlassThickComboBox2"
        Me.GlassThickComboBox2.Size = New System.Drawing.Size(85, 23)
        Me.GlassThickComboBox2.TabIndex = 11
        '
        'KindComboBox3
        '
        Me.KindComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KindComboBox3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KindComboBox3.FormattingEnabled = True
        Me.KindComboBox3.Location = New System.Drawing.Point(118, 305)
        Me.KindComboBox3.Name = "KindComboBox3"
        Me.KindComboBox3.Size = New System.Drawing.Size(140, 23)
        Me.KindComboBox3.TabIndex = 12
        '
        'GlassThickComboBox3
        '
        Me.GlassThickComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GlassThickComboBox3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GlassThickComboBox3.FormattingEnabled = True
        Me.GlassThickComboBox3.Location = New System.Drawing.Point(270, 305)
        Me.GlassThickComboBox3.Name = "GlassThickComboBox3"
        Me.GlassThickComboBox3.Size = New System.Drawing.Size(85, 23)
        Me.GlassThickComboBox3.TabIndex = 13
        '
        'KindComboBox4
        '
        Me.KindComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KindComboBox4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KindComboBox4.FormattingEnabled = True
        Me.KindComboBox4.Location = New System.Drawing.Point(118, 335)
        Me.KindComboBox4.Name = "KindComboBox4"
        Me.KindComboBox4.Size = New System.Drawing.Size(140, 23)
        Me.KindComboBox4.TabIndex = 14
        '
        'GlassThickComboBox4
        '
        Me.GlassThickComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GlassThickComboBox4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GlassThickComboBox4.FormattingEnabled = True
        Me.GlassThickComboBox4.Location = New System.Drawing.Point(270, 335)
        Me.GlassThickComboBox4.Name = "GlassThickComboBox4"
        Me.GlassThickComboBox4.Size = New System.Drawing.Size(85, 23)
        Me.GlassThickComboBox4.TabIndex = 15
        '
        'KindComboBox5
        '
        Me.KindComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KindComboBox5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KindComboBox5.FormattingEnabled = True
        Me.KindComboBox5.Location = New System.Drawing.Point(118, 365)
        Me.KindComboBox5.Name = "KindComboBox5"
        Me.KindComboBox5.Size = New System.Drawing.Size(140, 23)
        Me.KindComboBox5.TabIndex = 16
        '
        'GlassThickComboBox5
        '
        Me.GlassThickComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GlassThickComboBox5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GlassThickComboBox5.FormattingEnabled = True
        Me.GlassThickComboBox5.Location = New System.Drawing.Point(270, 365)
        Me.GlassThickComboBox5.Name = "GlassThickComboBox5"
        Me.GlassThickComboBox5.Size = New System.Drawing.Size(85, 23)
        Me.GlassThickComboBox5.TabIndex = 17
        '
        'KindComboBox6
        '
        Me.KindComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KindComboBox6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KindComboBox6.FormattingEnabled = True
        Me.KindComboBox6.Location = New System.Drawing.Point(118, 395)
        Me.KindComboBox6.Name = "KindComboBox6"
        Me.KindComboBox6.Size = New System.Drawing.Size(140, 23)
        Me.KindComboBox6.TabIndex = 18
        '
        'GlassThickComboBox6
        '
        Me.GlassThickComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GlassThickComboBox6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GlassThickComboBox6.FormattingEnabled = True
        Me.GlassThickComboBox6.Location = New System.Drawing.Point(270, 395)
        Me.GlassThickComboBox6.Name = "GlassThickComboBox6"
        Me.GlassThickComboBox6.Size = New System.Drawing.Size(85, 23)
        Me.GlassThickComboBox6.TabIndex = 19
        '
        'GapThickTextBox1
        '
        Me.GapThickTextBox1.Location = New System.Drawing.Point(535, 260)
        Me.GapThickTextBox1.Name = "GapThickTextBox1"
        Me.GapThickTextBox1.Size = New System.Drawing.Size(100, 22)
        Me.GapThickTextBox1.TabIndex = 21
        Me.GapThickTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GapThickTextBox2
        '
        Me.GapThickTextBox2.Location = New System.Drawing.Point(535, 291)
        Me.GapThickTextBox2.Name = "GapThickTextBox2"
        Me.GapThickTextBox2.Size = New System.Drawing.Size(100, 22)
        Me.GapThickTextBox2.TabIndex = 23
        Me.GapThickTextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GapThickTextBox3
        '
        Me.GapThickTextBox3.Location = New System.Drawing.Point(535, 320)
        Me.GapThickTextBox3.Name = "GapThickTextBox3"
        Me.GapThickTextBox3.Size = New System.Drawing.Size(100, 22)
        Me.GapThickTextBox3.TabIndex = 25
        Me.GapThickTextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GapThickTextBox4
        '
        Me.GapThickTextBox4.Location = New System.Drawing.Point(535, 351)
        Me.GapThickTextBox4.Name = "GapThickTextBox4"
        Me.GapThickTextBox4.Size = New System.Drawing.Size(100, 22)
        Me.GapThickTextBox4.TabIndex = 27
        Me.GapThickTextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GapThickTextBox5
        '
        Me.GapThickTextBox5.Location = New System.Drawing.Point(535, 380)
        Me.GapThickTextBox5.Name = "GapThickTextBox5"
        Me.GapThickTextBox5.Size = New System.Drawing.Size(100, 22)
        Me.GapThickTextBox5.TabIndex = 29
        Me.GapThickTextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SetGlassClearButton
        '
        Me.SetGlassClearButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SetGlassClearButton.Location = New System.Drawing.Point(118, 442)
        Me.SetGlassClearButton.Name = "SetGlassClearButton"
        Me.SetGlassClearButton.Size = New System.Drawing.Size(118, 23)
        Me.SetGlassClearButton.TabIndex = 31
        Me.SetGlassClearButton.Text = "クリア"
        Me.SetGlassClearButton.UseVisualStyleBackColor = True
        '
        'SetGlassOKButton
        '
        Me.SetGlassOKButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SetGlassOKButton.Location = New System.Drawing.Point(385, 442)
        Me.SetGlassOKButton.Name = "SetGlassOKButton"
        Me.SetGlassOKButton.Size = New System.Drawing.Size(100, 23)
        Me.SetGlassOKButton.TabIndex = 30
        Me.SetGlassOKButton.Text = "OK"
        Me.SetGlassOKButton.UseVisualStyleBackColor = True
        '
        'SetGlassCancelButton
        '
        Me.SetGlassCancelButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SetGlassCancelButton.Location = New System.Drawing.Point(535, 442)
        Me.SetGlassCancelButton.Name = "SetGlassCancelButton"
        Me.SetGlassCancelButton.Size = New System.Drawing.Size(100, 23)
        Me.SetGlassCancelButton.TabIndex = 32
        Me.SetGlassCancelButton.Text = "キャンセル"
        Me.SetGlassCancelButton.UseVisualStyleBackColor = True
        '
        'SelSupportMethodLabel
        '
        Me.SelSupportMethodLabel.AutoSize = True
        Me.SelSupportMethodLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SelSupportMethodLabel.Location = New System.Drawing.Point(160, 40)
        Me.SelSupportMethodLabel.Name = "SelSupportMethodLabel"
        Me.SelSupportMethodLabel.Size = New System.Drawing.Size(132, 16)
        Me.SelSupportMethodLabel.TabIndex = 1
        Me.SelSupportMethodLabel.Text = "（支持方法を表示）"
        '
        'NumSupLabel
        '
        Me.NumSupLabel.AutoSize = True
        Me.NumSupLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumSupLabel.Location = New System.Drawing.Point(35, 130)
        Me.NumSupLabel.Name = "NumSupLabel"
        Me.NumSupLabel.Size = New System.Drawing.Size(72, 16)
        Me.NumSupLabel.TabIndex = 1
        Me.NumSupLabel.Text = "支持点数"
        '
        'NumSupComboBox
        '
        Me.NumSupComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NumSupComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NumSupComboBox.FormattingEnabled = True
        Me.NumSupComboBox.Location = New System.Drawing.Point(160, 130)
        Me.NumSupComboBox.Name = "NumSupComboBox"
        Me.NumSupComboBox.Size = New System.Drawing.Size(100, 23)
        Me.NumSupComboBox.TabIndex = 3
        '
        'GapKind1ComboBox
        '
        Me.GapKind1ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GapKind1ComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GapKind1ComboBox.FormattingEnabled = True
        Me.GapKind1ComboBox.Location = New System.Drawing.Point(385, 260)
        Me.GapKind1ComboBox.Name = "GapKind1ComboBox"
        Me.GapKind1ComboBox.Size = New System.Drawing.Size(121, 23)
        Me.GapKind1ComboBox.TabIndex = 20
        '
        'GapKind2ComboBox
        '
        Me.GapKind2ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GapKind2ComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GapKind2ComboBox.FormattingEnabled = True
        Me.GapKind2ComboBox.Location = New System.Drawing.Point(385, 291)
        Me.GapKind2ComboBox.Name = "GapKind2ComboBox"
        Me.GapKind2ComboBox.Size = New System.Drawing.Size(121, 23)
        Me.GapKind2ComboBox.TabIndex = 22
        '
        'GapKind3ComboBox
        '
        Me.GapKind3ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GapKind3ComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GapKind3ComboBox.FormattingEnabled = True
        Me.GapKind3ComboBox.Location = New System.Drawing.Point(385, 320)
        Me.GapKind3ComboBox.Name = "GapKind3ComboBox"
        Me.GapKind3ComboBox.Size = New System.Drawing.Size(121, 23)
        Me.GapKind3ComboBox.TabIndex = 24
        '
        'GapKind4ComboBox
        '
        Me.GapKind4ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GapKind4ComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GapKind4ComboBox.FormattingEnabled = True
        Me.GapKind4ComboBox.Location = New System.Drawing.Point(385, 351)
        Me.GapKind4ComboBox.Name = "GapKind4ComboBox"
        Me.GapKind4ComboBox.Size = New System.Drawing.Size(121, 23)
        Me.GapKind4ComboBox.TabIndex = 26
        '
        'GapKind5ComboBox
        '
        Me.GapKind5ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GapKind5ComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GapKind5ComboBox.FormattingEnabled = True
        Me.GapKind5ComboBox.Location = New System.Drawing.Point(385, 380)
        Me.GapKind5ComboBox.Name = "GapKind5ComboBox"
        Me.GapKind5ComboBox.Size = New System.Drawing.Size(121, 23)
        Me.GapKind5ComboBox.TabIndex = 28
        '
        'SupTypeLabel
        '
        Me.SupTypeLabel.AutoSize = True
        Me.SupTypeLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SupTypeLabel.Location = New System.Drawing.Point(341, 67)
        Me.SupTypeLabel.Name = "SupTypeLabel"
        Me.SupTypeLabel.Size = New System.Drawing.Size(75, 16)
        Me.SupTypeLabel.TabIndex = 1
        Me.SupTypeLabel.Text = "支持タイプ"
        '
        'SupTypeComboBox
        '
        Me.SupTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SupTypeComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SupTypeComboBox.FormattingEnabled = True
        Me.SupTypeComboBox.Location = New System.Drawing.Point(462, 62)
        Me.SupTypeComboBox.Name = "SupTypeComboBox"
        Me.SupTypeComboBox.Size = New System.Drawing.Size(100, 23)
        Me.SupTypeComboBox.TabIndex = 4
        '
        'StiffTypeLabel
        '
        Me.StiffTypeLabel.AutoSize = True
        Me.StiffTypeLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StiffTypeLabel.Location = New System.Drawing.Point(341, 126)
        Me.StiffTypeLabel.Name = "StiffTypeLabel"
        Me.StiffTypeLabel.Size = New System.Drawing.Size(116, 16)
        Me.StiffTypeLabel.TabIndex = 1
        Me.StiffTypeLabel.Text = "スティフナ―タイプ"
        '
        'StiffTypeComboBox
        '
        Me.StiffTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StiffTypeComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.StiffTypeComboBox.FormattingEnabled = True
        Me.StiffTypeComboBox.Location = New System.Drawing.Point(462, 121)
        Me.StiffTypeComboBox.Name = "StiffTypeComboBox"
        Me.StiffTypeComboBox.Size = New System.Drawing.Size(100, 23)
        Me.StiffTypeComboBox.TabIndex = 6
        '
        'RibThickLabel
        '
        Me.RibThickLabel.AutoSize = True
        Me.RibThickLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RibThickLabel.Location = New System.Drawing.Point(341, 150)
        Me.RibThickLabel.Name = "RibThickLabel"
        Me.RibThickLabel.Size = New System.Drawing.Size(61, 16)
        Me.RibThickLabel.TabIndex = 1
        Me.RibThickLabel.Text = "リブ板厚"
        '
        'RibThickTextBox
        '
        Me.RibThickTextBox.Location = New System.Drawing.Point(462, 147)
        Me.RibThickTextBox.Name = "RibThickTextBox"
        Me.RibThickTextBox.Size = New System.Drawing.Size(100, 22)
        Me.RibThickTextBox.TabIndex = 7
        Me.RibThickTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SupLenLabel
        '
        Me.SupLenLabel.AutoSize = True
        Me.SupLenLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SupLenLabel.Location = New System.Drawing.Point(341, 97)
        Me.SupLenLabel.Name = "SupLenLabel"
        Me.SupLenLabel.Size = New System.Drawing.Size(67, 16)
        Me.SupLenLabel.TabIndex = 1
        Me.SupLenLabel.Text = "支持長さ"
        '
        'SupLenTextBox
        '
        Me.SupLenTextBox.Location = New System.Drawing.Point(462, 92)
        Me.SupLenTextBox.Name = "SupLenTextBox"
        Me.SupLenTextBox.Size = New System.Drawing.Size(100, 22)
        Me.SupLenTextBox.TabIndex = 5
        Me.SupLenTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RibTUniLabel
        '
        Me.RibTUniLabel.AutoSize = True
        Me.RibTUniLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RibTUniLabel.Location = New System.Drawing.Point(568, 150)
        Me.RibTUniLabel.Name = "RibTUniLabel"
        Me.RibTUniLabel.Size = New System.Drawing.Size(42, 16)
        Me.RibTUniLabel.TabIndex = 1
        Me.RibTUniLabel.Text = "[mm]"
        '
        'SupLUniLabel
        '
        Me.SupLUniLabel.AutoSize = True
        Me.SupLUniLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SupLUniLabel.Location = New System.Drawing.Point(568, 97)
        Me.SupLUniLabel.Name = "SupLUniLabel"
        Me.SupLUniLabel.Size = New System.Drawing.Size(42, 16)
        Me.SupLUniLabel.TabIndex = 1
        Me.SupLUniLabel.Text = "[mm]"
        '
        'CalcCheckBox
        '
        Me.CalcCheckBox.AutoSize = True
        Me.CalcCheckBox.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CalcCheckBox.ForeColor = System.Drawing.Color.Red
        Me.CalcCheckBox.Location = New System.Drawing.Point(40, 10)
        Me.CalcCheckBox.Name = "CalcCheckBox"
        Me.CalcCheckBox.Size = New System.Drawing.Size(226, 19)
        Me.CalcCheckBox.TabIndex = 49
        Me.CalcCheckBox.TabStop = False
        Me.CalcCheckBox.Text = "この条件を計算する場合はチェック"
        Me.CalcCheckBox.UseVisualStyleBackColor = True
        '
        'EPGButton
        '
        Me.EPGButton.Location = New System.Drawing.Point(619, 62)
        Me.EPGButton.Name = "EPGButton"
        Me.EPGButton.Size = New System.Drawing.Size(90, 23)
        Me.EPGButton.TabIndex = 50
        Me.EPGButton.TabStop = False
        Me.EPGButton.Text = "図から選択"
        Me.EPGButton.UseVisualStyleBackColor = True
        '
        'SupLButton
        '
        Me.SupLButton.Location = New System.Drawing.Point(619, 90)
        Me.SupLButton.Name = "SupLButton"
        Me.SupLButton.Size = New System.Drawing.Size(90, 23)
        Me.SupLButton.TabIndex = 51
        Me.SupLButton.TabStop = False
        Me.SupLButton.Text = "支持長さ条件"
        Me.SupLButton.UseVisualStyleBackColor = True
        '
        'set_glass_spec
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(734, 492)
        Me.Controls.Add(Me.SupLButton)
        Me.Controls.Add(Me.EPGButton)
        Me.Controls.Add(Me.CalcCheckBox)
        Me.Controls.Add(Me.GapKind5ComboBox)
        Me.Controls.Add(Me.GapKind4ComboBox)
        Me.Controls.Add(Me.GapKind3ComboBox)
        Me.Controls.Add(Me.GapKind2ComboBox)
        Me.Controls.Add(Me.GapKind1ComboBox)
        Me.Controls.Add(Me.StiffTypeComboBox)
        Me.Controls.Add(Me.SupTypeComboBox)
        Me.Controls.Add(Me.NumSupComboBox)
        Me.Controls.Add(Me.SetGlassCancelButton)
        Me.Controls.Add(Me.SetGlassOKButton)
        Me.Controls.Add(Me.SetGlassClearButton)
        Me.Controls.Add(Me.GlassThickComboBox6)
        Me.Controls.Add(Me.KindComboBox6)
        Me.Controls.Add(Me.GlassThickComboBox5)
        Me.Controls.Add(Me.KindComboBox5)
        Me.Controls.Add(Me.GlassThickComboBox4)
        Me.Controls.Add(Me.KindComboBox4)
        Me.Controls.Add(Me.GlassThickComboBox3)
        Me.Controls.Add(Me.KindComboBox3)
        Me.Controls.Add(Me.GlassThickComboBox2)
        Me.Controls.Add(Me.KindComboBox2)
        Me.Controls.Add(Me.GlassThickComboBox1)
        Me.Controls.Add(Me.KindComboBox1)
        Me.Controls.Add(Me.GlassThickLabel)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.InLabel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GlsConfLabel)
        Me.Controls.Add(Me.OutLabel)
        Me.Controls.Add(Me.GapWidthLabel)
        Me.Controls.Add(Me.GapCategoryLabel)
        Me.Controls.Add(Me.KindLabel)
        Me.Controls.Add(Me.GapThickTextBox5)
        Me.Controls.Add(Me.GapThickTextBox4)
        Me.Controls.Add(Me.GapThickTextBox3)
        Me.Controls.Add(Me.GapThickTextBox2)
        Me.Controls.Add(Me.GapThickTextBox1)
        Me.Controls.Add(Me.RibThickLabel)
        Me.Controls.Add(Me.GlassWTextBox)
        Me.Controls.Add(Me.StiffTypeLabel)
        Me.Controls.Add(Me.SupLenTextBox)
        Me.Controls.Add(Me.RibThickTextBox)
        Me.Controls.Add(Me.SupLenLabel)
        Me.Controls.Add(Me.GlassHTextBox)
        Me.Controls.Add(Me.SupTypeLabel)
        Me.Controls.Add(Me.SupLUniLabel)
        Me.Controls.Add(Me.RibTUniLabel)
        Me.Controls.Add(Me.GlassHUniLabel)
        Me.Controls.Add(Me.NumSupLabel)
        Me.Controls.Add(Me.GlassHLabel)
        Me.Controls.Add(Me.GlassWUniLabel)
        Me.Controls.Add(Me.GlassWLabel)
        Me.Controls.Add(Me.SelSupportMethodLabel)
        Me.Controls.Add(Me.SupportMethodLabel)
        Me.Name = "set_glass_spec"
        Me.Text = "LORSANOR Design of Glass"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
