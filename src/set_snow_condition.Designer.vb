<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class set_snow_condition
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
        Me.SnowLabel = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PrefComboBox = New System.Windows.Forms.ComboBox()
        Me.CityComboBox = New System.Windows.Forms.ComboBox()
        Me.SearchCityButton = New System.Windows.Forms.Button()
        Me.SeaRateComboBox = New System.Windows.Forms.ComboBox()
        Me.PeriodComboBox = New System.Windows.Forms.ComboBox()
        Me.HeightTextBox = New System.Windows.Forms.TextBox()
        Me.PerpendSnowTextBox = New System.Windows.Forms.TextBox()
        Me.Unit1Label = New System.Windows.Forms.Label()
        Me.Unit2Label = New System.Windows.Forms.Label()
        Me.Unit3Label = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.SGuard2RadioButton = New System.Windows.Forms.RadioButton()
        Me.SGuard1RadioButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.SRemove2RadioButton = New System.Windows.Forms.RadioButton()
        Me.SRemove1RadioButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.SLoad2RadioButton = New System.Windows.Forms.RadioButton()
        Me.SLoad1RadioButton = New System.Windows.Forms.RadioButton()
        Me.Unit4Label = New System.Windows.Forms.Label()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.Note1Label = New System.Windows.Forms.Label()
        Me.Note2Label = New System.Windows.Forms.Label()
        Me.Unit5Label = New System.Windows.Forms.Label()
        Me.Y_arufaLabel = New System.Windows.Forms.Label()
        Me.Y_alfaTextBox = New System.Windows.Forms.TextBox()
        Me.calcsndTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SetWLGroupBox = New System.Windows.Forms.GroupBox()
        Me.SetsndInpRadioButton = New System.Windows.Forms.RadioButton()
        Me.SetsndCalcRadioButton = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LinePictureBox2 = New System.Windows.Forms.PictureBox()
        Me.UbTextBox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label_snow_warimashikeisuu = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SetWLGroupBox.SuspendLayout()
        CType(Me.LinePictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SnowLabel
        '
        Me.SnowLabel.AutoSize = True
        Me.SnowLabel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SnowLabel.Location = New System.Drawing.Point(22, 15)
        Me.SnowLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SnowLabel.Name = "SnowLabel"
        Me.SnowLabel.Size = New System.Drawing.Size(187, 29)
        Me.SnowLabel.TabIndex = 0
        Me.SnowLabel.Text = "＜積雪条件＞"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(224, 157)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "建設予定地"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(224, 200)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(219, 24)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "区域の標準的な標高"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(224, 244)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(219, 24)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "区域の平均的な海率"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(224, 288)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 24)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "再現期間"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(224, 333)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 24)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "垂直積雪量"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(24, 521)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(146, 24)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "屋根の雪止め"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(224, 391)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(161, 24)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "雪下ろしの有無"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(22, 452)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(154, 24)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "単位積雪荷重"
        '
        'PrefComboBox
        '
        Me.PrefComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PrefComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrefComboBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PrefComboBox.FormattingEnabled = True
        Me.PrefComboBox.Location = New System.Drawing.Point(452, 151)
        Me.PrefComboBox.Margin = New System.Windows.Forms.Padding(4)
        Me.PrefComboBox.Name = "PrefComboBox"
        Me.PrefComboBox.Size = New System.Drawing.Size(180, 32)
        Me.PrefComboBox.TabIndex = 1
        '
        'CityComboBox
        '
        Me.CityComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CityComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CityComboBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CityComboBox.FormattingEnabled = True
        Me.CityComboBox.Location = New System.Drawing.Point(658, 151)
        Me.CityComboBox.Margin = New System.Windows.Forms.Padding(4)
        Me.CityComboBox.Name = "CityComboBox"
        Me.CityComboBox.Size = New System.Drawing.Size(180, 32)
        Me.CityComboBox.TabIndex = 2
        '
        'SearchCityButton
        '
        Me.SearchCityButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SearchCityButton.Location = New System.Drawing.Point(858, 153)
        Me.SearchCityButton.Margin = New System.Windows.Forms.Padding(4)
        Me.SearchCityButton.Name = "SearchCityButton"
        Me.SearchCityButton.Size = New System.Drawing.Size(120, 34)
        Me.SearchCityButton.TabIndex = 3
        Me.SearchCityButton.TabStop = False
        Me.SearchCityButton.Text = "市検索"
        Me.SearchCityButton.UseVisualStyleBackColor = True
        '
        'SeaRateComboBox
        '
        Me.SeaRateComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SeaRateComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SeaRateComboBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SeaRateComboBox.FormattingEnabled = True
        Me.SeaRateComboBox.Location = New System.Drawing.Point(452, 237)
        Me.SeaRateComboBox.Margin = New System.Windows.Forms.Padding(4)
        Me.SeaRateComboBox.Name = "SeaRateComboBox"
        Me.SeaRateComboBox.Size = New System.Drawing.Size(180, 32)
        Me.SeaRateComboBox.TabIndex = 5
        '
        'PeriodComboBox
        '
        Me.PeriodComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PeriodComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PeriodComboBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PeriodComboBox.FormattingEnabled = True
        Me.PeriodComboBox.Location = New System.Drawing.Point(452, 280)
        Me.PeriodComboBox.Margin = New System.Windows.Forms.Padding(4)
        Me.PeriodComboBox.Name = "PeriodComboBox"
        Me.PeriodComboBox.Size = New System.Drawing.Size(180, 32)
        Me.PeriodComboBox.TabIndex = 6
        '
        'HeightTextBox
        '
        Me.HeightTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HeightTextBox.Location = New System.Drawing.Point(452, 194)
        Me.HeightTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.HeightTextBox.Name = "HeightTextBox"
        Me.HeightTextBox.Size = New System.Drawing.Size(156, 31)
        Me.HeightTextBox.TabIndex = 4
        Me.HeightTextBox.Text = "0"
        Me.HeightTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PerpendSnowTextBox
        '
        Me.PerpendSnowTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PerpendSnowTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PerpendSnowTextBox.Location = New System.Drawing.Point(452, 325)
        Me.PerpendSnowTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.PerpendSnowTextBox.Name = "PerpendSnowTextBox"
        Me.PerpendSnowTextBox.Size = New System.Drawing.Size(156, 24)
        Me.PerpendSnowTextBox.TabIndex = 7
        Me.PerpendSnowTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Unit1Label
        '
        Me.Unit1Label.AutoSize = True
        Me.Unit1Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Unit1Label.Location = New System.Drawing.Point(658, 204)
        Me.Unit1Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Unit1Label.Name = "Unit1Label"
        Me.Unit1Label.Size = New System.Drawing.Size(44, 24)
        Me.Unit1Label.TabIndex = 16
        Me.Unit1Label.Text = "[m]"
        '
        'Unit2Label
        '
        Me.Unit2Label.AutoSize = True
        Me.Unit2Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Unit2Label.Location = New System.Drawing.Point(658, 245)
        Me.Unit2Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Unit2Label.Name = "Unit2Label"
        Me.Unit2Label.Size = New System.Drawing.Size(38, 24)
        Me.Unit2Label.TabIndex = 17
        Me.Unit2Label.Text = "[%]"
        '
        'Unit3Label
        '
        Me.Unit3Label.AutoSize = True
        Me.Unit3Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Unit3Label.Location = New System.Drawing.Point(658, 329)
        Me.Unit3Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Unit3Label.Name = "Unit3Label"
        Me.Unit3Label.Size = New System.Drawing.Size(44, 24)
        Me.Unit3Label.TabIndex = 18
        Me.Unit3Label.Text = "[m]"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.SGuard2RadioButton)
        Me.GroupBox1.Controls.Add(Me.SGuard1RadioButton)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(194, 497)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(375, 60)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        '
        'SGuard2RadioButton
        '
        Me.SGuard2RadioButton.AutoSize = True
        Me.SGuard2RadioButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SGuard2RadioButton.Location = New System.Drawing.Point(189, 21)
        Me.SGuard2RadioButton.Margin = New System.Windows.Forms.Padding(4)
        Me.SGuard2RadioButton.Name = "SGuard2RadioButton"
        Me.SGuard2RadioButton.Size = New System.Drawing.Size(70, 28)
        Me.SGuard2RadioButton.TabIndex = 9
        Me.SGuard2RadioButton.Text = "あり"
        Me.SGuard2RadioButton.UseVisualStyleBackColor = True
        '
        'SGuard1RadioButton
        '
        Me.SGuard1RadioButton.AutoSize = True
        Me.SGuard1RadioButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SGuard1RadioButton.Location = New System.Drawing.Point(9, 21)
        Me.SGuard1RadioButton.Margin = New System.Windows.Forms.Padding(4)
        Me.SGuard1RadioButton.Name = "SGuard1RadioButton"
        Me.SGuard1RadioButton.Size = New System.Drawing.Size(73, 28)
        Me.SGuard1RadioButton.TabIndex = 8
        Me.SGuard1RadioButton.Text = "なし"
        Me.SGuard1RadioButton.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.SRemove2RadioButton)
        Me.GroupBox2.Controls.Add(Me.SRemove1RadioButton)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(452, 369)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(306, 60)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        '
        'SRemove2RadioButton
        '
        Me.SRemove2RadioButton.AutoSize = True
        Me.SRemove2RadioButton.Location = New System.Drawing.Point(159, 21)
        Me.SRemove2RadioButton.Margin = New System.Windows.Forms.Padding(4)
        Me.SRemove2RadioButton.Name = "SRemove2RadioButton"
        Me.SRemove2RadioButton.Size = New System.Drawing.Size(70, 28)
        Me.SRemove2RadioButton.TabIndex = 11
        Me.SRemove2RadioButton.Text = "あり"
        Me.SRemove2RadioButton.UseVisualStyleBackColor = True
        '
        'SRemove1RadioButton
        '
        Me.SRemove1RadioButton.AutoSize = True
        Me.SRemove1RadioButton.Location = New System.Drawing.Point(10, 24)
        Me.SRemove1RadioButton.Margin = New System.Windows.Forms.Padding(4)
        Me.SRemove1RadioButton.Name = "SRemove1RadioButton"
        Me.SRemove1RadioButton.Size = New System.Drawing.Size(73, 28)
        Me.SRemove1RadioButton.TabIndex = 10
        Me.SRemove1RadioButton.Text = "なし"
        Me.SRemove1RadioButton.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.SLoad2RadioButton)
        Me.GroupBox3.Controls.Add(Me.SLoad1RadioButton)
        Me.GroupBox3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(194, 428)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(375, 66)
        Me.GroupBox3.TabIndex = 21
        Me.GroupBox3.TabStop = False
        '
        'SLoad2RadioButton
        '
        Me.SLoad2RadioButton.AutoSize = True
        Me.SLoad2RadioButton.Location = New System.Drawing.Point(189, 24)
        Me.SLoad2RadioButton.Margin = New System.Windows.Forms.Padding(4)
        Me.SLoad2RadioButton.Name = "SLoad2RadioButton"
        Me.SLoad2RadioButton.Size = New System.Drawing.Size(162, 28)
        Me.SLoad2RadioButton.TabIndex = 13
        Me.SLoad2RadioButton.Text = "多雪地域 30"
        Me.SLoad2RadioButton.UseVisualStyleBackColor = True
        '
        'SLoad1RadioButton
        '
        Me.SLoad1RadioButton.AutoSize = True
        Me.SLoad1RadioButton.Location = New System.Drawing.Point(10, 24)
        Me.SLoad1RadioButton.Margin = New System.Windows.Forms.Padding(4)
        Me.SLoad1RadioButton.Name = "SLoad1RadioButton"
        Me.SLoad1RadioButton.Size = New System.Drawing.Size(162, 28)
        Me.SLoad1RadioButton.TabIndex = 12
        Me.SLoad1RadioButton.Text = "一般地域 20"
        Me.SLoad1RadioButton.UseVisualStyleBackColor = True
        '
        'Unit4Label
        '
        Me.Unit4Label.AutoSize = True
        Me.Unit4Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Unit4Label.Location = New System.Drawing.Point(658, 452)
        Me.Unit4Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Unit4Label.Name = "Unit4Label"
        Me.Unit4Label.Size = New System.Drawing.Size(140, 24)
        Me.Unit4Label.TabIndex = 22
        Me.Unit4Label.Text = "[N/(m  ･cm)]"
        '
        'OKButton
        '
        Me.OKButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OKButton.Location = New System.Drawing.Point(429, 642)
        Me.OKButton.Margin = New System.Windows.Forms.Padding(4)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(140, 34)
        Me.OKButton.TabIndex = 15
        Me.OKButton.Text = "OK"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CancelButton.Location = New System.Drawing.Point(616, 642)
        Me.CancelButton.Margin = New System.Windows.Forms.Padding(4)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(140, 34)
        Me.CancelButton.TabIndex = 16
        Me.CancelButton.Text = "キャンセル"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'Note1Label
        '
        Me.Note1Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Note1Label.Font = New System.Drawing.Font("MS UI Gothic", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Note1Label.Location = New System.Drawing.Point(858, 369)
        Me.Note1Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Note1Label.Name = "Note1Label"
        Me.Note1Label.Size = New System.Drawing.Size(415, 52)
        Me.Note1Label.TabIndex = 25
        Me.Note1Label.Text = "多雪区域で雪下ろしを行う習慣のある地方においては、垂直積雪量を1 mまで減らして計算できます。"
        '
        'Note2Label
        '
        Me.Note2Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Note2Label.Font = New System.Drawing.Font("MS UI Gothic", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Note2Label.Location = New System.Drawing.Point(858, 425)
        Me.Note2Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Note2Label.Name = "Note2Label"
        Me.Note2Label.Size = New System.Drawing.Size(415, 65)
        Me.Note2Label.TabIndex = 26
        Me.Note2Label.Text = "垂直積雪量が1m以上のとき自動的に多雪地域に設定されます。一般地域に設定する場合は選択しなおしてください。"
        '
        'Unit5Label
        '
        Me.Unit5Label.AutoSize = True
        Me.Unit5Label.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Unit5Label.Location = New System.Drawing.Point(724, 452)
        Me.Unit5Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Unit5Label.Name = "Unit5Label"
        Me.Unit5Label.Size = New System.Drawing.Size(17, 17)
        Me.Unit5Label.TabIndex = 22
        Me.Unit5Label.Text = "2"
        '
        'Y_arufaLabel
        '
        Me.Y_arufaLabel.AutoSize = True
        Me.Y_arufaLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Y_arufaLabel.Location = New System.Drawing.Point(22, 588)
        Me.Y_arufaLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Y_arufaLabel.Name = "Y_arufaLabel"
        Me.Y_arufaLabel.Size = New System.Drawing.Size(106, 24)
        Me.Y_arufaLabel.TabIndex = 27
        Me.Y_arufaLabel.Text = "割増係数"
        '
        'Y_alfaTextBox
        '
        Me.Y_alfaTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Y_alfaTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Y_alfaTextBox.Location = New System.Drawing.Point(654, 588)
        Me.Y_alfaTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.Y_alfaTextBox.Name = "Y_alfaTextBox"
        Me.Y_alfaTextBox.ReadOnly = True
        Me.Y_alfaTextBox.Size = New System.Drawing.Size(102, 24)
        Me.Y_alfaTextBox.TabIndex = 14
        Me.Y_alfaTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'calcsndTextBox
        '
        Me.calcsndTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.calcsndTextBox.Location = New System.Drawing.Point(452, 42)
        Me.calcsndTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.calcsndTextBox.Name = "calcsndTextBox"
        Me.calcsndTextBox.Size = New System.Drawing.Size(156, 31)
        Me.calcsndTextBox.TabIndex = 28
        Me.calcsndTextBox.Text = "0"
        Me.calcsndTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 52)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 24)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "垂直積雪量"
        '
        'SetWLGroupBox
        '
        Me.SetWLGroupBox.Controls.Add(Me.SetsndInpRadioButton)
        Me.SetWLGroupBox.Controls.Add(Me.SetsndCalcRadioButton)
        Me.SetWLGroupBox.Location = New System.Drawing.Point(194, 28)
        Me.SetWLGroupBox.Margin = New System.Windows.Forms.Padding(4)
        Me.SetWLGroupBox.Name = "SetWLGroupBox"
        Me.SetWLGroupBox.Padding = New System.Windows.Forms.Padding(4)
        Me.SetWLGroupBox.Size = New System.Drawing.Size(158, 122)
        Me.SetWLGroupBox.TabIndex = 61
        Me.SetWLGroupBox.TabStop = False
        '
        'SetsndInpRadioButton
        '
        Me.SetsndInpRadioButton.AutoSize = True
        Me.SetsndInpRadioButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SetsndInpRadioButton.Location = New System.Drawing.Point(9, 18)
        Me.SetsndInpRadioButton.Margin = New System.Windows.Forms.Padding(4)
        Me.SetsndInpRadioButton.Name = "SetsndInpRadioButton"
        Me.SetsndInpRadioButton.Size = New System.Drawing.Size(121, 28)
        Me.SetsndInpRadioButton.TabIndex = 1
        Me.SetsndInpRadioButton.Text = "入力する"
        Me.SetsndInpRadioButton.UseVisualStyleBackColor = True
        '
        'SetsndCalcRadioButton
        '
        Me.SetsndCalcRadioButton.AutoSize = True
        Me.SetsndCalcRadioButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SetsndCalcRadioButton.Location = New System.Drawing.Point(9, 86)
        Me.SetsndCalcRadioButton.Margin = New System.Windows.Forms.Padding(4)
        Me.SetsndCalcRadioButton.Name = "SetsndCalcRadioButton"
        Me.SetsndCalcRadioButton.Size = New System.Drawing.Size(121, 28)
        Me.SetsndCalcRadioButton.TabIndex = 2
        Me.SetsndCalcRadioButton.Text = "計算する"
        Me.SetsndCalcRadioButton.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(642, 52)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 24)
        Me.Label10.TabIndex = 62
        Me.Label10.Text = "[m]"
        '
        'LinePictureBox2
        '
        Me.LinePictureBox2.Location = New System.Drawing.Point(194, 86)
        Me.LinePictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.LinePictureBox2.Name = "LinePictureBox2"
        Me.LinePictureBox2.Size = New System.Drawing.Size(814, 21)
        Me.LinePictureBox2.TabIndex = 67
        Me.LinePictureBox2.TabStop = False
        '
        'UbTextBox
        '
        Me.UbTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.UbTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.UbTextBox.Location = New System.Drawing.Point(654, 513)
        Me.UbTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UbTextBox.Name = "UbTextBox"
        Me.UbTextBox.ReadOnly = True
        Me.UbTextBox.Size = New System.Drawing.Size(102, 24)
        Me.UbTextBox.TabIndex = 69
        Me.UbTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(587, 513)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 24)
        Me.Label11.TabIndex = 70
        Me.Label11.Text = "μb="
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(587, 590)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 24)
        Me.Label12.TabIndex = 71
        Me.Label12.Text = "α="
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(587, 550)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(116, 18)
        Me.Label13.TabIndex = 72
        Me.Label13.Text = "屋根形状係数"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(766, 513)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 24)
        Me.Label14.TabIndex = 73
        Me.Label14.Text = "[-]"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(766, 588)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 24)
        Me.Label15.TabIndex = 74
        Me.Label15.Text = "[-]"
        '
        'Label_snow_warimashikeisuu
        '
        Me.Label_snow_warimashikeisuu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_snow_warimashikeisuu.Font = New System.Drawing.Font("MS UI Gothic", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_snow_warimashikeisuu.Location = New System.Drawing.Point(858, 494)
        Me.Label_snow_warimashikeisuu.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_snow_warimashikeisuu.Name = "Label_snow_warimashikeisuu"
        Me.Label_snow_warimashikeisuu.Size = New System.Drawing.Size(415, 182)
        Me.Label_snow_warimashikeisuu.TabIndex = 75
        Me.Label_snow_warimashikeisuu.Text = "割増係数：下記の条件のいずれにも該当する建築物には、構造計算において用いる積雪荷重に積雪後の降雨を考慮した割増係数" & _
    "αを乗じる。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "・多雪区域以外の区域にある建築物で垂直積雪量が15㎝以上の区域に限る" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "・以下の屋根" & _
    "を有する建築物" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  大スパン（棟から軒までの長さが10m以上）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  緩勾配（15度以下）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  屋根重量が軽い"
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(858, 238)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(415, 43)
        Me.Label16.TabIndex = 77
        Me.Label16.Text = "海率：半径Rの円の面積に対するその円内の海の面積の割合"
        '
        'set_snow_condition
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1286, 694)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label_snow_warimashikeisuu)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.UbTextBox)
        Me.Controls.Add(Me.LinePictureBox2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.SetWLGroupBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.calcsndTextBox)
        Me.Controls.Add(Me.Y_alfaTextBox)
        Me.Controls.Add(Me.Y_arufaLabel)
        Me.Controls.Add(Me.Note2Label)
        Me.Controls.Add(Me.Note1Label)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.Unit5Label)
        Me.Controls.Add(Me.Unit4Label)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Unit3Label)
        Me.Controls.Add(Me.Unit2Label)
        Me.Controls.Add(Me.Unit1Label)
        Me.Controls.Add(Me.PerpendSnowTextBox)
        Me.Controls.Add(Me.HeightTextBox)
        Me.Controls.Add(Me.PeriodComboBox)
        Me.Controls.Add(Me.SeaRateComboBox)
        Me.Controls.Add(Me.SearchCityButton)
        Me.Controls.Add(Me.CityComboBox)
        Me.Controls.Add(Me.PrefComboBox)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.SnowLabel)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "set_snow_condition"
        Me.Text = "LORSANOR Design of Glass"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.SetWLGroupBox.ResumeLayout(False)
        Me.SetWLGroupBox.PerformLayout()
        CType(Me.LinePictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SnowLabel As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PrefComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CityComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SearchCityButton As System.Windows.Forms.Button
    Friend WithEvents SeaRateComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents PeriodComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents HeightTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PerpendSnowTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Unit1Label As System.Windows.Forms.Label
    Friend WithEvents Unit2Label As System.Windows.Forms.Label
    Friend WithEvents Unit3Label As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Unit4Label As System.Windows.Forms.Label
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents SGuard2RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SGuard1RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SRemove2RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SRemove1RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SLoad2RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SLoad1RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Note1Label As System.Windows.Forms.Label
    Friend WithEvents Note2Label As System.Windows.Forms.Label
    Friend WithEvents Unit5Label As System.Windows.Forms.Label
    Friend WithEvents Y_arufaLabel As System.Windows.Forms.Label
    Friend WithEvents Y_alfaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents calcsndTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SetWLGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SetsndInpRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SetsndCalcRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LinePictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents UbTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label_snow_warimashikeisuu As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
End Class
