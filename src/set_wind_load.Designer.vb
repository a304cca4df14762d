<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class set_wind_load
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
        Me.V0TextBox = New System.Windows.Forms.TextBox()
        Me.RepPerYUnitLabel = New System.Windows.Forms.Label()
        Me.RepPerTextBox = New System.Windows.Forms.TextBox()
        Me.RepPerValueRadioButton = New System.Windows.Forms.RadioButton()
        Me.RepPerSelecRadioButton = New System.Windows.Forms.RadioButton()
        Me.V0ValueRadioButton = New System.Windows.Forms.RadioButton()
        Me.V0CityRadioButton = New System.Windows.Forms.RadioButton()
        Me.TxtInput1 = New System.Windows.Forms.TextBox()
        Me.BldgWLabel = New System.Windows.Forms.Label()
        Me.CmbSaigen = New System.Windows.Forms.ComboBox()
        Me.RepPerLabel = New System.Windows.Forms.Label()
        Me.CmbSodo = New System.Windows.Forms.ComboBox()
        Me.RoughLabel = New System.Windows.Forms.Label()
        Me.TxtInput0 = New System.Windows.Forms.TextBox()
        Me.BldgHLabel = New System.Windows.Forms.Label()
        Me.CmbTatemono = New System.Windows.Forms.ComboBox()
        Me.BldgTypeLabel = New System.Windows.Forms.Label()
        Me.FindCityNameButton = New System.Windows.Forms.Button()
        Me.CmbShi = New System.Windows.Forms.ComboBox()
        Me.FindPrefNameButton = New System.Windows.Forms.Button()
        Me.CmbKen = New System.Windows.Forms.ComboBox()
        Me.RefWindVeloLabel = New System.Windows.Forms.Label()
        Me.RepPerGroupBox = New System.Windows.Forms.GroupBox()
        Me.RefWindVeloGroupBox = New System.Windows.Forms.GroupBox()
        Me.WallGlaHLabel = New System.Windows.Forms.Label()
        Me.TopSetLabel = New System.Windows.Forms.Label()
        Me.WallGlaHRegLabel = New System.Windows.Forms.Label()
        Me.WallGlaHGroupBox = New System.Windows.Forms.GroupBox()
        Me.WallGlaHRegRadioButton = New System.Windows.Forms.RadioButton()
        Me.WallGlaHValueRadioButton = New System.Windows.Forms.RadioButton()
        Me.SnowRoofSetButton = New System.Windows.Forms.Button()
        Me.SnowCondSetButton = New System.Windows.Forms.Button()
        Me.SetWLShowButton = New System.Windows.Forms.Button()
        Me.SetWLNextButton = New System.Windows.Forms.Button()
        Me.SetWLBackButton = New System.Windows.Forms.Button()
        Me.SetWLLabel = New System.Windows.Forms.Label()
        Me.SetWLInpRadioButton = New System.Windows.Forms.RadioButton()
        Me.SetWLCalcRadioButton = New System.Windows.Forms.RadioButton()
        Me.SetWLGroupBox = New System.Windows.Forms.GroupBox()
        Me.BldgHUnit_Label = New System.Windows.Forms.Label()
        Me.BldgBUnit_Label = New System.Windows.Forms.Label()
        Me.RefWindUnitLabel = New System.Windows.Forms.Label()
        Me.WallGlassHButton = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackCalcPartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlowPictureBox = New System.Windows.Forms.PictureBox()
        Me.LinePictureBox = New System.Windows.Forms.PictureBox()
        Me.BldgBUnit_Label2 = New System.Windows.Forms.Label()
        Me.TxtInput2 = New System.Windows.Forms.TextBox()
        Me.BldgWLabel2 = New System.Windows.Forms.Label()
        Me.selectlabel4 = New System.Windows.Forms.Label()
        Me.selectLabel3 = New System.Windows.Forms.Label()
        Me.selectLabel2 = New System.Windows.Forms.Label()
        Me.selectLabel1 = New System.Windows.Forms.Label()
        Me.RepPerGroupBox.SuspendLayout()
        Me.RefWindVeloGroupBox.SuspendLayout()
        Me.WallGlaHGroupBox.SuspendLayout()
        Me.SetWLGroupBox.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.FlowPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'V0TextBox
        '
        Me.V0TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.V0TextBox.Location = New System.Drawing.Point(258, 193)
        Me.V0TextBox.Name = "V0TextBox"
        Me.V0TextBox.Size = New System.Drawing.Size(100, 23)
        Me.V0TextBox.TabIndex = 9
        Me.V0TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RepPerYUnitLabel
        '
        Me.RepPerYUnitLabel.AutoSize = True
        Me.RepPerYUnitLabel.Location = New System.Drawing.Point(363, 399)
        Me.RepPerYUnitLabel.Name = "RepPerYUnitLabel"
        Me.RepPerYUnitLabel.Size = New System.Drawing.Size(25, 12)
        Me.RepPerYUnitLabel.TabIndex = 42
        Me.RepPerYUnitLabel.Text = "[年]"
        '
        'RepPerTextBox
        '
        Me.RepPerTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RepPerTextBox.Location = New System.Drawing.Point(258, 392)
        Me.RepPerTextBox.Name = "RepPerTextBox"
        Me.RepPerTextBox.Size = New System.Drawing.Size(100, 23)
        Me.RepPerTextBox.TabIndex = 18
        Me.RepPerTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RepPerValueRadioButton
        '
        Me.RepPerValueRadioButton.AutoSize = True
        Me.RepPerValueRadioButton.Location = New System.Drawing.Point(8, 35)
        Me.RepPerValueRadioButton.Name = "RepPerValueRadioButton"
        Me.RepPerValueRadioButton.Size = New System.Drawing.Size(14, 13)
        Me.RepPerValueRadioButton.TabIndex = 16
        Me.RepPerValueRadioButton.UseVisualStyleBackColor = True
        '
        'RepPerSelecRadioButton
        '
        Me.RepPerSelecRadioButton.AutoSize = True
        Me.RepPerSelecRadioButton.Location = New System.Drawing.Point(8, 11)
        Me.RepPerSelecRadioButton.Name = "RepPerSelecRadioButton"
        Me.RepPerSelecRadioButton.Size = New System.Drawing.Size(14, 13)
        Me.RepPerSelecRadioButton.TabIndex = 15
        Me.RepPerSelecRadioButton.UseVisualStyleBackColor = True
        '
        'V0ValueRadioButton
        '
        Me.V0ValueRadioButton.AutoSize = True
        Me.V0ValueRadioButton.Location = New System.Drawing.Point(6, 41)
        Me.V0ValueRadioButton.Name = "V0ValueRadioButton"
        Me.V0ValueRadioButton.Size = New System.Drawing.Size(14, 13)
        Me.V0ValueRadioButton.TabIndex = 4
        Me.V0ValueRadioButton.UseVisualStyleBackColor = True
        '
        'V0CityRadioButton
        '
        Me.V0CityRadioButton.AutoSize = True
        Me.V0CityRadioButton.Location = New System.Drawing.Point(6, 13)
        Me.V0CityRadioButton.Name = "V0CityRadioButton"
        Me.V0CityRadioButton.Size = New System.Drawing.Size(14, 13)
        Me.V0CityRadioButton.TabIndex = 3
        Me.V0CityRadioButton.UseVisualStyleBackColor = True
        '
        'TxtInput1
        '
        Me.TxtInput1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtInput1.Location = New System.Drawing.Point(258, 278)
        Me.TxtInput1.Name = "TxtInput1"
        Me.TxtInput1.Size = New System.Drawing.Size(100, 23)
        Me.TxtInput1.TabIndex = 12
        Me.TxtInput1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BldgWLabel
        '
        Me.BldgWLabel.AutoSize = True
        Me.BldgWLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BldgWLabel.Location = New System.Drawing.Point(82, 281)
        Me.BldgWLabel.Name = "BldgWLabel"
        Me.BldgWLabel.Size = New System.Drawing.Size(130, 16)
        Me.BldgWLabel.TabIndex = 35
        Me.BldgWLabel.Text = "建物の短辺長さ(b)"
        '
        'CmbSaigen
        '
        Me.CmbSaigen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSaigen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbSaigen.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmbSaigen.FormattingEnabled = True
        Me.CmbSaigen.Location = New System.Drawing.Point(258, 363)
        Me.CmbSaigen.Name = "CmbSaigen"
        Me.CmbSaigen.Size = New System.Drawing.Size(484, 24)
        Me.CmbSaigen.TabIndex = 17
        '
        'RepPerLabel
        '
        Me.RepPerLabel.AutoSize = True
        Me.RepPerLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RepPerLabel.Location = New System.Drawing.Point(140, 366)
        Me.RepPerLabel.Name = "RepPerLabel"
        Me.RepPerLabel.Size = New System.Drawing.Size(72, 16)
        Me.RepPerLabel.TabIndex = 33
        Me.RepPerLabel.Text = "再現期間"
        '
        'CmbSodo
        '
        Me.CmbSodo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSodo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbSodo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmbSodo.FormattingEnabled = True
        Me.CmbSodo.Location = New System.Drawing.Point(258, 335)
        Me.CmbSodo.Name = "CmbSodo"
        Me.CmbSodo.Size = New System.Drawing.Size(484, 24)
        Me.CmbSodo.TabIndex = 14
        '
        'RoughLabel
        '
        Me.RoughLabel.AutoSize = True
        Me.RoughLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RoughLabel.Location = New System.Drawing.Point(92, 338)
        Me.RoughLabel.Name = "RoughLabel"
        Me.RoughLabel.Size = New System.Drawing.Size(120, 16)
        Me.RoughLabel.TabIndex = 31
        Me.RoughLabel.Text = "地表面粗度区分"
        '
        'TxtInput0
        '
        Me.TxtInput0.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtInput0.Location = New System.Drawing.Point(258, 249)
        Me.TxtInput0.Name = "TxtInput0"
        Me.TxtInput0.Size = New System.Drawing.Size(100, 23)
        Me.TxtInput0.TabIndex = 11
        Me.TxtInput0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BldgHLabel
        '
        Me.BldgHLabel.AutoSize = True
        Me.BldgHLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BldgHLabel.Location = New System.Drawing.Point(14, 252)
        Me.BldgHLabel.Name = "BldgHLabel"
        Me.BldgHLabel.Size = New System.Drawing.Size(198, 16)
        Me.BldgHLabel.TabIndex = 29
        Me.BldgHLabel.Text = "建物高さと軒の高さの平均(H)"
        '
        'CmbTatemono
        '
        Me.CmbTatemono.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTatemono.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbTatemono.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmbTatemono.FormattingEnabled = True
        Me.CmbTatemono.Location = New System.Drawing.Point(258, 221)
        Me.CmbTatemono.Name = "CmbTatemono"
        Me.CmbTatemono.Size = New System.Drawing.Size(121, 24)
        Me.CmbTatemono.TabIndex = 10
        '
        'BldgTypeLabel
        '
        Me.BldgTypeLabel.AutoSize = True
        Me.BldgTypeLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BldgTypeLabel.Location = New System.Drawing.Point(143, 224)
        Me.BldgTypeLabel.Name = "BldgTypeLabel"
        Me.BldgTypeLabel.Size = New System.Drawing.Size(69, 16)
        Me.BldgTypeLabel.TabIndex = 27
        Me.BldgTypeLabel.Text = "建物の型"
        '
        'FindCityNameButton
        '
        Me.FindCityNameButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FindCityNameButton.Location = New System.Drawing.Point(612, 165)
        Me.FindCityNameButton.Name = "FindCityNameButton"
        Me.FindCityNameButton.Size = New System.Drawing.Size(80, 23)
        Me.FindCityNameButton.TabIndex = 8
        Me.FindCityNameButton.TabStop = False
        Me.FindCityNameButton.Text = "市検索"
        Me.FindCityNameButton.UseVisualStyleBackColor = True
        '
        'CmbShi
        '
        Me.CmbShi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbShi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbShi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmbShi.FormattingEnabled = True
        Me.CmbShi.Location = New System.Drawing.Point(485, 165)
        Me.CmbShi.Name = "CmbShi"
        Me.CmbShi.Size = New System.Drawing.Size(121, 24)
        Me.CmbShi.TabIndex = 7
        '
        'FindPrefNameButton
        '
        Me.FindPrefNameButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FindPrefNameButton.Location = New System.Drawing.Point(390, 165)
        Me.FindPrefNameButton.Name = "FindPrefNameButton"
        Me.FindPrefNameButton.Size = New System.Drawing.Size(80, 23)
        Me.FindPrefNameButton.TabIndex = 6
        Me.FindPrefNameButton.TabStop = False
        Me.FindPrefNameButton.Text = "県検索"
        Me.FindPrefNameButton.UseVisualStyleBackColor = True
        '
        'CmbKen
        '
        Me.CmbKen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbKen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbKen.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmbKen.FormattingEnabled = True
        Me.CmbKen.Location = New System.Drawing.Point(258, 165)
        Me.CmbKen.Name = "CmbKen"
        Me.CmbKen.Size = New System.Drawing.Size(121, 24)
        Me.CmbKen.TabIndex = 5
        '
        'RefWindVeloLabel
        '
        Me.RefWindVeloLabel.AutoSize = True
        Me.RefWindVeloLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RefWindVeloLabel.Location = New System.Drawing.Point(140, 168)
        Me.RefWindVeloLabel.Name = "RefWindVeloLabel"
        Me.RefWindVeloLabel.Size = New System.Drawing.Size(72, 16)
        Me.RefWindVeloLabel.TabIndex = 22
        Me.RefWindVeloLabel.Text = "基準風速"
        '
        'RepPerGroupBox
        '
        Me.RepPerGroupBox.Controls.Add(Me.RepPerSelecRadioButton)
        Me.RepPerGroupBox.Controls.Add(Me.RepPerValueRadioButton)
        Me.RepPerGroupBox.Location = New System.Drawing.Point(222, 359)
        Me.RepPerGroupBox.Name = "RepPerGroupBox"
        Me.RepPerGroupBox.Size = New System.Drawing.Size(28, 53)
        Me.RepPerGroupBox.TabIndex = 44
        Me.RepPerGroupBox.TabStop = False
        '
        'RefWindVeloGroupBox
        '
        Me.RefWindVeloGroupBox.Controls.Add(Me.V0ValueRadioButton)
        Me.RefWindVeloGroupBox.Controls.Add(Me.V0CityRadioButton)
        Me.RefWindVeloGroupBox.Location = New System.Drawing.Point(218, 155)
        Me.RefWindVeloGroupBox.Name = "RefWindVeloGroupBox"
        Me.RefWindVeloGroupBox.Size = New System.Drawing.Size(32, 61)
        Me.RefWindVeloGroupBox.TabIndex = 45
        Me.RefWindVeloGroupBox.TabStop = False
        '
        'WallGlaHLabel
        '
        Me.WallGlaHLabel.AutoSize = True
        Me.WallGlaHLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.WallGlaHLabel.Location = New System.Drawing.Point(66, 424)
        Me.WallGlaHLabel.Name = "WallGlaHLabel"
        Me.WallGlaHLabel.Size = New System.Drawing.Size(146, 16)
        Me.WallGlaHLabel.TabIndex = 46
        Me.WallGlaHLabel.Text = "帳壁　ガラス上端高さ"
        '
        'TopSetLabel
        '
        Me.TopSetLabel.AutoSize = True
        Me.TopSetLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TopSetLabel.Location = New System.Drawing.Point(138, 488)
        Me.TopSetLabel.Name = "TopSetLabel"
        Me.TopSetLabel.Size = New System.Drawing.Size(74, 16)
        Me.TopSetLabel.TabIndex = 47
        Me.TopSetLabel.Text = "トップライト"
        '
        'WallGlaHRegLabel
        '
        Me.WallGlaHRegLabel.AutoSize = True
        Me.WallGlaHRegLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.WallGlaHRegLabel.Location = New System.Drawing.Point(258, 456)
        Me.WallGlaHRegLabel.Name = "WallGlaHRegLabel"
        Me.WallGlaHRegLabel.Size = New System.Drawing.Size(271, 16)
        Me.WallGlaHRegLabel.TabIndex = 48
        Me.WallGlaHRegLabel.Text = "プログラム規定値（設計風荷重表示のみ）"
        '
        'WallGlaHGroupBox
        '
        Me.WallGlaHGroupBox.Controls.Add(Me.WallGlaHRegRadioButton)
        Me.WallGlaHGroupBox.Controls.Add(Me.WallGlaHValueRadioButton)
        Me.WallGlaHGroupBox.Location = New System.Drawing.Point(222, 415)
        Me.WallGlaHGroupBox.Name = "WallGlaHGroupBox"
        Me.WallGlaHGroupBox.Size = New System.Drawing.Size(28, 64)
        Me.WallGlaHGroupBox.TabIndex = 49
        Me.WallGlaHGroupBox.TabStop = False
        '
        'WallGlaHRegRadioButton
        '
        Me.WallGlaHRegRadioButton.AutoSize = True
        Me.WallGlaHRegRadioButton.Location = New System.Drawing.Point(8, 42)
        Me.WallGlaHRegRadioButton.Name = "WallGlaHRegRadioButton"
        Me.WallGlaHRegRadioButton.Size = New System.Drawing.Size(14, 13)
        Me.WallGlaHRegRadioButton.TabIndex = 20
        Me.WallGlaHRegRadioButton.UseVisualStyleBackColor = True
        '
        'WallGlaHValueRadioButton
        '
        Me.WallGlaHValueRadioButton.AutoSize = True
        Me.WallGlaHValueRadioButton.Location = New System.Drawing.Point(8, 16)
        Me.WallGlaHValueRadioButton.Name = "WallGlaHValueRadioButton"
        Me.WallGlaHValueRadioButton.Size = New System.Drawing.Size(14, 13)
        Me.WallGlaHValueRadioButton.TabIndex = 19
        Me.WallGlaHValueRadioButton.UseVisualStyleBackColor = True
        '
        'SnowRoofSetButton
        '
        Me.SnowRoofSetButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SnowRoofSetButton.Location = New System.Drawing.Point(258, 485)
        Me.SnowRoofSetButton.Name = "SnowRoofSetButton"
        Me.SnowRoofSetButton.Size = New System.Drawing.Size(140, 23)
        Me.SnowRoofSetButton.TabIndex = 22
        Me.SnowRoofSetButton.TabStop = False
        Me.SnowRoofSetButton.Text = "屋根形状設定"
        Me.SnowRoofSetButton.UseVisualStyleBackColor = True
        '
        'SnowCondSetButton
        '
        Me.SnowCondSetButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SnowCondSetButton.Location = New System.Drawing.Point(258, 512)
        Me.SnowCondSetButton.Name = "SnowCondSetButton"
        Me.SnowCondSetButton.Size = New System.Drawing.Size(140, 23)
        Me.SnowCondSetButton.TabIndex = 23
        Me.SnowCondSetButton.TabStop = False
        Me.SnowCondSetButton.Text = "積雪条件設定"
        Me.SnowCondSetButton.UseVisualStyleBackColor = True
        '
        'SetWLShowButton
        '
        Me.SetWLShowButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SetWLShowButton.Location = New System.Drawing.Point(258, 560)
        Me.SetWLShowButton.Name = "SetWLShowButton"
        Me.SetWLShowButton.Size = New System.Drawing.Size(140, 23)
        Me.SetWLShowButton.TabIndex = 24
        Me.SetWLShowButton.TabStop = False
        Me.SetWLShowButton.Text = "設計風荷重表示"
        Me.SetWLShowButton.UseVisualStyleBackColor = True
        '
        'SetWLNextButton
        '
        Me.SetWLNextButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SetWLNextButton.Location = New System.Drawing.Point(516, 560)
        Me.SetWLNextButton.Name = "SetWLNextButton"
        Me.SetWLNextButton.Size = New System.Drawing.Size(80, 23)
        Me.SetWLNextButton.TabIndex = 25
        Me.SetWLNextButton.Text = "次へ"
        Me.SetWLNextButton.UseVisualStyleBackColor = True
        '
        'SetWLBackButton
        '
        Me.SetWLBackButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SetWLBackButton.Location = New System.Drawing.Point(613, 560)
        Me.SetWLBackButton.Name = "SetWLBackButton"
        Me.SetWLBackButton.Size = New System.Drawing.Size(80, 23)
        Me.SetWLBackButton.TabIndex = 26
        Me.SetWLBackButton.Text = "戻る"
        Me.SetWLBackButton.UseVisualStyleBackColor = True
        '
        'SetWLLabel
        '
        Me.SetWLLabel.AutoSize = True
        Me.SetWLLabel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SetWLLabel.Location = New System.Drawing.Point(20, 75)
        Me.SetWLLabel.Name = "SetWLLabel"
        Me.SetWLLabel.Size = New System.Drawing.Size(85, 19)
        Me.SetWLLabel.TabIndex = 57
        Me.SetWLLabel.Text = "設計荷重"
        '
        'SetWLInpRadioButton
        '
        Me.SetWLInpRadioButton.AutoSize = True
        Me.SetWLInpRadioButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SetWLInpRadioButton.Location = New System.Drawing.Point(6, 12)
        Me.SetWLInpRadioButton.Name = "SetWLInpRadioButton"
        Me.SetWLInpRadioButton.Size = New System.Drawing.Size(84, 20)
        Me.SetWLInpRadioButton.TabIndex = 1
        Me.SetWLInpRadioButton.Text = "入力する"
        Me.SetWLInpRadioButton.UseVisualStyleBackColor = True
        '
        'SetWLCalcRadioButton
        '
        Me.SetWLCalcRadioButton.AutoSize = True
        Me.SetWLCalcRadioButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SetWLCalcRadioButton.Location = New System.Drawing.Point(6, 33)
        Me.SetWLCalcRadioButton.Name = "SetWLCalcRadioButton"
        Me.SetWLCalcRadioButton.Size = New System.Drawing.Size(84, 20)
        Me.SetWLCalcRadioButton.TabIndex = 2
        Me.SetWLCalcRadioButton.Text = "計算する"
        Me.SetWLCalcRadioButton.UseVisualStyleBackColor = True
        '
        'SetWLGroupBox
        '
        Me.SetWLGroupBox.Controls.Add(Me.SetWLInpRadioButton)
        Me.SetWLGroupBox.Controls.Add(Me.SetWLCalcRadioButton)
        Me.SetWLGroupBox.Location = New System.Drawing.Point(218, 75)
        Me.SetWLGroupBox.Name = "SetWLGroupBox"
        Me.SetWLGroupBox.Size = New System.Drawing.Size(105, 61)
        Me.SetWLGroupBox.TabIndex = 60
        Me.SetWLGroupBox.TabStop = False
        '
        'BldgHUnit_Label
        '
        Me.BldgHUnit_Label.AutoSize = True
        Me.BldgHUnit_Label.Location = New System.Drawing.Point(363, 256)
        Me.BldgHUnit_Label.Name = "BldgHUnit_Label"
        Me.BldgHUnit_Label.Size = New System.Drawing.Size(22, 12)
        Me.BldgHUnit_Label.TabIndex = 42
        Me.BldgHUnit_Label.Text = "[m]"
        '
        'BldgBUnit_Label
        '
        Me.BldgBUnit_Label.AutoSize = True
        Me.BldgBUnit_Label.Location = New System.Drawing.Point(363, 285)
        Me.BldgBUnit_Label.Name = "BldgBUnit_Label"
        Me.BldgBUnit_Label.Size = New System.Drawing.Size(22, 12)
        Me.BldgBUnit_Label.TabIndex = 42
        Me.BldgBUnit_Label.Text = "[m]"
        '
        'RefWindUnitLabel
        '
        Me.RefWindUnitLabel.AutoSize = True
        Me.RefWindUnitLabel.Location = New System.Drawing.Point(363, 200)
        Me.RefWindUnitLabel.Name = "RefWindUnitLabel"
        Me.RefWindUnitLabel.Size = New System.Drawing.Size(34, 12)
        Me.RefWindUnitLabel.TabIndex = 42
        Me.RefWindUnitLabel.Text = "[m/s]"
        '
        'WallGlassHButton
        '
        Me.WallGlassHButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.WallGlassHButton.Location = New System.Drawing.Point(258, 423)
        Me.WallGlassHButton.Name = "WallGlassHButton"
        Me.WallGlassHButton.Size = New System.Drawing.Size(97, 27)
        Me.WallGlassHButton.TabIndex = 21
        Me.WallGlassHButton.TabStop = False
        Me.WallGlassHButton.Text = "数値入力"
        Me.WallGlassHButton.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.BackToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(754, 24)
        Me.MenuStrip1.TabIndex = 64
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveDataToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.FileToolStripMenuItem.Text = "ファイル"
        '
        'SaveDataToolStripMenuItem
        '
        Me.SaveDataToolStripMenuItem.Name = "SaveDataToolStripMenuItem"
        Me.SaveDataToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.SaveDataToolStripMenuItem.Text = "データの書出"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.CloseToolStripMenuItem.Text = "終了"
        '
        'BackToolStripMenuItem
        '
        Me.BackToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackCalcPartToolStripMenuItem})
        Me.BackToolStripMenuItem.Name = "BackToolStripMenuItem"
        Me.BackToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.BackToolStripMenuItem.Text = "戻る"
        '
        'BackCalcPartToolStripMenuItem
        '
        Me.BackCalcPartToolStripMenuItem.Name = "BackCalcPartToolStripMenuItem"
        Me.BackCalcPartToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.BackCalcPartToolStripMenuItem.Text = "検討部位"
        '
        'FlowPictureBox
        '
        Me.FlowPictureBox.Location = New System.Drawing.Point(0, 30)
        Me.FlowPictureBox.Name = "FlowPictureBox"
        Me.FlowPictureBox.Size = New System.Drawing.Size(754, 36)
        Me.FlowPictureBox.TabIndex = 65
        Me.FlowPictureBox.TabStop = False
        '
        'LinePictureBox
        '
        Me.LinePictureBox.Location = New System.Drawing.Point(24, 146)
        Me.LinePictureBox.Name = "LinePictureBox"
        Me.LinePictureBox.Size = New System.Drawing.Size(718, 10)
        Me.LinePictureBox.TabIndex = 66
        Me.LinePictureBox.TabStop = False
        '
        'BldgBUnit_Label2
        '
        Me.BldgBUnit_Label2.AutoSize = True
        Me.BldgBUnit_Label2.Location = New System.Drawing.Point(363, 313)
        Me.BldgBUnit_Label2.Name = "BldgBUnit_Label2"
        Me.BldgBUnit_Label2.Size = New System.Drawing.Size(22, 12)
        Me.BldgBUnit_Label2.TabIndex = 69
        Me.BldgBUnit_Label2.Text = "[m]"
        '
        'TxtInput2
        '
        Me.TxtInput2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtInput2.Location = New System.Drawing.Point(258, 306)
        Me.TxtInput2.Name = "TxtInput2"
        Me.TxtInput2.Size = New System.Drawing.Size(100, 23)
        Me.TxtInput2.TabIndex = 13
        Me.TxtInput2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BldgWLabel2
        '
        Me.BldgWLabel2.AutoSize = True
        Me.BldgWLabel2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BldgWLabel2.Location = New System.Drawing.Point(82, 309)
        Me.BldgWLabel2.Name = "BldgWLabel2"
        Me.BldgWLabel2.Size = New System.Drawing.Size(133, 16)
        Me.BldgWLabel2.TabIndex = 68
        Me.BldgWLabel2.Text = "建物の長辺長さ(b')"
        '
        'selectlabel4
        '
        Me.selectlabel4.AutoSize = True
        Me.selectlabel4.ForeColor = System.Drawing.Color.Red
        Me.selectlabel4.Location = New System.Drawing.Point(167, 447)
        Me.selectlabel4.Name = "selectlabel4"
        Me.selectlabel4.Size = New System.Drawing.Size(41, 12)
        Me.selectlabel4.TabIndex = 70
        Me.selectlabel4.Text = "選択可"
        '
        'selectLabel3
        '
        Me.selectLabel3.AutoSize = True
        Me.selectLabel3.ForeColor = System.Drawing.Color.Red
        Me.selectLabel3.Location = New System.Drawing.Point(167, 386)
        Me.selectLabel3.Name = "selectLabel3"
        Me.selectLabel3.Size = New System.Drawing.Size(41, 12)
        Me.selectLabel3.TabIndex = 71
        Me.selectLabel3.Text = "選択可"
        '
        'selectLabel2
        '
        Me.selectLabel2.AutoSize = True
        Me.selectLabel2.ForeColor = System.Drawing.Color.Red
        Me.selectLabel2.Location = New System.Drawing.Point(167, 189)
        Me.selectLabel2.Name = "selectLabel2"
        Me.selectLabel2.Size = New System.Drawing.Size(41, 12)
        Me.selectLabel2.TabIndex = 72
        Me.selectLabel2.Text = "選択可"
        '
        'selectLabel1
        '
        Me.selectLabel1.AutoSize = True
        Me.selectLabel1.ForeColor = System.Drawing.Color.Red
        Me.selectLabel1.Location = New System.Drawing.Point(167, 100)
        Me.selectLabel1.Name = "selectLabel1"
        Me.selectLabel1.Size = New System.Drawing.Size(41, 12)
        Me.selectLabel1.TabIndex = 73
        Me.selectLabel1.Text = "選択可"
        '
        'set_wind_load
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(754, 602)
        Me.Controls.Add(Me.selectLabel1)
        Me.Controls.Add(Me.selectLabel2)
        Me.Controls.Add(Me.selectLabel3)
        Me.Controls.Add(Me.selectlabel4)
        Me.Controls.Add(Me.BldgBUnit_Label2)
        Me.Controls.Add(Me.TxtInput2)
        Me.Controls.Add(Me.BldgWLabel2)
        Me.Controls.Add(Me.LinePictureBox)
        Me.Controls.Add(Me.FlowPictureBox)
        Me.Controls.Add(Me.WallGlassHButton)
        Me.Controls.Add(Me.SetWLGroupBox)
        Me.Controls.Add(Me.SetWLLabel)
        Me.Controls.Add(Me.SetWLBackButton)
        Me.Controls.Add(Me.SetWLNextButton)
        Me.Controls.Add(Me.SetWLShowButton)
        Me.Controls.Add(Me.SnowCondSetButton)
        Me.Controls.Add(Me.SnowRoofSetButton)
        Me.Controls.Add(Me.WallGlaHGroupBox)
        Me.Controls.Add(Me.WallGlaHRegLabel)
        Me.Controls.Add(Me.TopSetLabel)
        Me.Controls.Add(Me.WallGlaHLabel)
        Me.Controls.Add(Me.RefWindVeloGroupBox)
        Me.Controls.Add(Me.RepPerGroupBox)
        Me.Controls.Add(Me.V0TextBox)
        Me.Controls.Add(Me.BldgBUnit_Label)
        Me.Controls.Add(Me.RefWindUnitLabel)
        Me.Controls.Add(Me.BldgHUnit_Label)
        Me.Controls.Add(Me.RepPerYUnitLabel)
        Me.Controls.Add(Me.RepPerTextBox)
        Me.Controls.Add(Me.TxtInput1)
        Me.Controls.Add(Me.BldgWLabel)
        Me.Controls.Add(Me.CmbSaigen)
        Me.Controls.Add(Me.RepPerLabel)
        Me.Controls.Add(Me.CmbSodo)
        Me.Controls.Add(Me.RoughLabel)
        Me.Controls.Add(Me.TxtInput0)
        Me.Controls.Add(Me.BldgHLabel)
        Me.Controls.Add(Me.CmbTatemono)
        Me.Controls.Add(Me.BldgTypeLabel)
        Me.Controls.Add(Me.FindCityNameButton)
        Me.Controls.Add(Me.CmbShi)
        Me.Controls.Add(Me.FindPrefNameButton)
        Me.Controls.Add(Me.CmbKen)
        Me.Controls.Add(Me.RefWindVeloLabel)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "set_wind_load"
        Me.Text = "LORSANOR Design of Glass"
        Me.RepPerGroupBox.ResumeLayout(False)
        Me.RepPerGroupBox.PerformLayout()
        Me.RefWindVeloGroupBox.ResumeLayout(False)
        Me.RefWindVeloGroupBox.PerformLayout()
        Me.WallGlaHGroupBox.ResumeLayout(False)
        Me.WallGlaHGroupBox.PerformLayout()
        Me.SetWLGroupBox.ResumeLayout(False)
        Me.SetWLGroupBox.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.FlowPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents V0TextBox As System.Windows.Forms.TextBox
    Friend WithEvents RepPerYUnitLabel As System.Windows.Forms.Label
    Friend WithEvents RepPerTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RepPerValueRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents RepPerSelecRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents V0ValueRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents V0CityRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TxtInput1 As System.Windows.Forms.TextBox
    Friend WithEvents BldgWLabel As System.Windows.Forms.Label
    Friend WithEvents CmbSaigen As System.Windows.Forms.ComboBox
    Friend WithEvents RepPerLabel As System.Windows.Forms.Label
    Friend WithEvents CmbSodo As System.Windows.Forms.ComboBox
    Friend WithEvents RoughLabel As System.Windows.Forms.Label
    Friend WithEvents TxtInput0 As System.Windows.Forms.TextBox
    Friend WithEvents BldgHLabel As System.Windows.Forms.Label
    Friend WithEvents CmbTatemono As System.Windows.Forms.ComboBox
    Friend WithEvents BldgTypeLabel As System.Windows.Forms.Label
    Friend WithEvents FindCityNameButton As System.Windows.Forms.Button
    Friend WithEvents CmbShi As System.Windows.Forms.ComboBox
    Friend WithEvents FindPrefNameButton As System.Windows.Forms.Button
    Friend WithEvents CmbKen As System.Windows.Forms.ComboBox
    Friend WithEvents RefWindVeloLabel As System.Windows.Forms.Label
    Friend WithEvents RepPerGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents RefWindVeloGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents WallGlaHLabel As System.Windows.Forms.Label
    Friend WithEvents TopSetLabel As System.Windows.Forms.Label
    Friend WithEvents WallGlaHRegLabel As System.Windows.Forms.Label
    Friend WithEvents WallGlaHGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents WallGlaHRegRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents WallGlaHValueRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SnowRoofSetButton As System.Windows.Forms.Button
    Friend WithEvents SnowCondSetButton As System.Windows.Forms.Button
    Friend WithEvents SetWLShowButton As System.Windows.Forms.Button
    Friend WithEvents SetWLNextButton As System.Windows.Forms.Button
    Friend WithEvents SetWLBackButton As System.Windows.Forms.Button
    Friend WithEvents SetWLLabel As System.Windows.Forms.Label
    Friend WithEvents SetWLInpRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SetWLCalcRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SetWLGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents BldgHUnit_Label As System.Windows.Forms.Label
    Friend WithEvents BldgBUnit_Label As System.Windows.Forms.Label
    Friend WithEvents RefWindUnitLabel As System.Windows.Forms.Label
    Friend WithEvents WallGlassHButton As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FlowPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents LinePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents BackCalcPartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BldgBUnit_Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtInput2 As System.Windows.Forms.TextBox
    Friend WithEvents BldgWLabel2 As System.Windows.Forms.Label
    Friend WithEvents selectlabel4 As System.Windows.Forms.Label
    Friend WithEvents selectLabel3 As System.Windows.Forms.Label
    Friend WithEvents selectLabel2 As System.Windows.Forms.Label
    Friend WithEvents selectLabel1 As System.Windows.Forms.Label
End Class
