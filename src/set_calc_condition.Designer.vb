Partial Class set_calc_condition
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SupportMethodGroupBox = New System.Windows.Forms.GroupBox()
        Me.SuppMethod5RadioButton = New System.Windows.Forms.RadioButton()
        Me.SuppMethod4RadioButton = New System.Windows.Forms.RadioButton()
        Me.SuppMethod3RadioButton = New System.Windows.Forms.RadioButton()
        Me.SuppMethod7RadioButton = New System.Windows.Forms.RadioButton()
        Me.SuppMethod6RadioButton = New System.Windows.Forms.RadioButton()
        Me.SuppMethod2RadioButton = New System.Windows.Forms.RadioButton()
        Me.SuppMethod1RadioButton = New System.Windows.Forms.RadioButton()
        Me.SuppMethod0RadioButton = New System.Windows.Forms.RadioButton()
        Me.CalcContGroupBox = New System.Windows.Forms.GroupBox()
        Me.CalCont2RadioButton = New System.Windows.Forms.RadioButton()
        Me.CalCont1RadioButton = New System.Windows.Forms.RadioButton()
        Me.CalCont0RadioButton = New System.Windows.Forms.RadioButton()
        Me.GlassSpec11Button = New System.Windows.Forms.Button()
        Me.GlassSpec12Button = New System.Windows.Forms.Button()
        Me.GlassSpec13Button = New System.Windows.Forms.Button()
        Me.GlassSpec14Button = New System.Windows.Forms.Button()
        Me.GlassSpec15Button = New System.Windows.Forms.Button()
        Me.SetCalcCalcButton = New System.Windows.Forms.Button()
        Me.SetCalcBackButton = New System.Windows.Forms.Button()
        Me.GlassSpec21Button = New System.Windows.Forms.Button()
        Me.GlassSpec22Button = New System.Windows.Forms.Button()
        Me.GlassSpec23Button = New System.Windows.Forms.Button()
        Me.GlassSpec24Button = New System.Windows.Forms.Button()
        Me.GlassSpec25Button = New System.Windows.Forms.Button()
        Me.GlassSpec31Button = New System.Windows.Forms.Button()
        Me.GlassSpec32Button = New System.Windows.Forms.Button()
        Me.GlassSpec33Button = New System.Windows.Forms.Button()
        Me.GlassSpec34Button = New System.Windows.Forms.Button()
        Me.GlassSpec35Button = New System.Windows.Forms.Button()
        Me.GlassSpec41Button = New System.Windows.Forms.Button()
        Me.GlassSpec42Button = New System.Windows.Forms.Button()
        Me.GlassSpec43Button = New System.Windows.Forms.Button()
        Me.GlassSpec44Button = New System.Windows.Forms.Button()
        Me.GlassSpec45Button = New System.Windows.Forms.Button()
        Me.GlassSpec51Button = New System.Windows.Forms.Button()
        Me.GlassSpec52Button = New System.Windows.Forms.Button()
        Me.GlassSpec53Button = New System.Windows.Forms.Button()
        Me.GlassSpec54Button = New System.Windows.Forms.Button()
        Me.GlassSpec55Button = New System.Windows.Forms.Button()
        Me.WindLDirLabel = New System.Windows.Forms.Label()
        Me.WindLDir1TextBox = New System.Windows.Forms.TextBox()
        Me.WindLDir2TextBox = New System.Windows.Forms.TextBox()
        Me.WindLDir3TextBox = New System.Windows.Forms.TextBox()
        Me.WindLDir4TextBox = New System.Windows.Forms.TextBox()
        Me.WindLDir5TextBox = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackCalcPartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackWindLoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefaultToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlowPictureBox = New System.Windows.Forms.PictureBox()
        Me.DispBtnPictureBox = New System.Windows.Forms.PictureBox()
        Me.CopyButton = New System.Windows.Forms.Button()
        Me.CopyOKButton = New System.Windows.Forms.Button()
        Me.CopyCancelButton = New System.Windows.Forms.Button()
        Me.CopyLabel = New System.Windows.Forms.Label()
        Me.DefaultButton = New System.Windows.Forms.Button()
        Me.SupportMethodGroupBox.SuspendLayout()
        Me.CalcContGroupBox.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.FlowPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DispBtnPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SupportMethodGroupBox
        '
        Me.SupportMethodGroupBox.Controls.Add(Me.SuppMethod5RadioButton)
        Me.SupportMethodGroupBox.Controls.Add(Me.SuppMethod4RadioButton)
        Me.SupportMethodGroupBox.Controls.Add(Me.SuppMethod3RadioButton)
        Me.SupportMethodGroupBox.Controls.Add(Me.SuppMethod7RadioButton)
        Me.SupportMethodGroupBox.Controls.Add(Me.SuppMethod6RadioButton)
        Me.SupportMethodGroupBox.Controls.Add(Me.SuppMethod2RadioButton)
        Me.SupportMethodGroupBox.Controls.Add(Me.SuppMethod1RadioButton)
        Me.SupportMethodGroupBox.Controls.Add(Me.SuppMethod0RadioButton)
        Me.SupportMethodGroupBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SupportMethodGroupBox.Location = New System.Drawing.Point(32, 75)
        Me.SupportMethodGroupBox.Name = "SupportMethodGroupBox"
        Me.SupportMethodGroupBox.Size = New System.Drawing.Size(222, 139)
        Me.SupportMethodGroupBox.TabIndex = 0
        Me.SupportMethodGroupBox.TabStop = False
        Me.SupportMethodGroupBox.Text = "支持方法"
        '
        'SuppMethod5RadioButton
        '
        Me.SuppMethod5RadioButton.AutoSize = True
        Me.SuppMethod5RadioButton.Location = New System.Drawing.Point(136, 66)
        Me.SuppMethod5RadioButton.Name = "SuppMethod5RadioButton"
        Me.SuppMethod5RadioButton.Size = New System.Drawing.Size(56, 20)
        Me.SuppMethod5RadioButton.TabIndex = 8
        Me.SuppMethod5RadioButton.Text = "PFG"
        Me.SuppMethod5RadioButton.UseVisualStyleBackColor = True
        '
        'SuppMethod4RadioButton
        '
        Me.SuppMethod4RadioButton.AutoSize = True
        Me.SuppMethod4RadioButton.Location = New System.Drawing.Point(136, 44)
        Me.SuppMethod4RadioButton.Name = "SuppMethod4RadioButton"
        Me.SuppMethod4RadioButton.Size = New System.Drawing.Size(56, 20)
        Me.SuppMethod4RadioButton.TabIndex = 7
        Me.SuppMethod4RadioButton.Text = "EPG"
        Me.SuppMethod4RadioButton.UseVisualStyleBackColor = True
        '
        'SuppMethod3RadioButton
        '
        Me.SuppMethod3RadioButton.AutoSize = True
        Me.SuppMethod3RadioButton.Location = New System.Drawing.Point(136, 22)
        Me.SuppMethod3RadioButton.Name = "SuppMethod3RadioButton"
        Me.SuppMethod3RadioButton.Size = New System.Drawing.Size(57, 20)
        Me.SuppMethod3RadioButton.TabIndex = 6
        Me.SuppMethod3RadioButton.Text = "DPG"
        Me.SuppMethod3RadioButton.UseVisualStyleBackColor = True
        '
        'SuppMethod7RadioButton
        '
        Me.SuppMethod7RadioButton.AutoSize = True
        Me.SuppMethod7RadioButton.Location = New System.Drawing.Point(21, 110)
        Me.SuppMethod7RadioButton.Name = "SuppMethod7RadioButton"
        Me.SuppMethod7RadioButton.Size = New System.Drawing.Size(105, 20)
        Me.SuppMethod7RadioButton.TabIndex = 5
        Me.SuppMethod7RadioButton.Text = "バックマリオン"
        Me.SuppMethod7RadioButton.UseVisualStyleBackColor = True
        '
        'SuppMethod6RadioButton
        '
        Me.SuppMethod6RadioButton.AutoSize = True
        Me.SuppMethod6RadioButton.Location = New System.Drawing.Point(21, 88)
        Me.SuppMethod6RadioButton.Name = "SuppMethod6RadioButton"
        Me.SuppMethod6RadioButton.Size = New System.Drawing.Size(83, 20)
        Me.SuppMethod6RadioButton.TabIndex = 4
        Me.SuppMethod6RadioButton.Text = "ガラスリブ"
        Me.SuppMethod6RadioButton.UseVisualStyleBackColor = True
        '
        'SuppMethod2RadioButton
        '
        Me.SuppMethod2RadioButton.AutoSize = True
        Me.SuppMethod2RadioButton.Location = New System.Drawing.Point(21, 66)
        Me.SuppMethod2RadioButton.Name = "SuppMethod2RadioButton"
        Me.SuppMethod2RadioButton.Size = New System.Drawing.Size(82, 20)
        Me.SuppMethod2RadioButton.TabIndex = 3
        Me.SuppMethod2RadioButton.Text = "2辺支持"
        Me.SuppMethod2RadioButton.UseVisualStyleBackColor = True
        '
        'SuppMethod1RadioButton
        '
        Me.SuppMethod1RadioButton.AutoSize = True
        Me.SuppMethod1RadioButton.Location = New System.Drawing.Point(21, 44)
        Me.SuppMethod1RadioButton.Name = "SuppMethod1RadioButton"
        Me.SuppMethod1RadioButton.Size = New System.Drawing.Size(82, 20)
        Me.SuppMethod1RadioButton.TabIndex = 2
        Me.SuppMethod1RadioButton.Text = "3辺支持"
        Me.SuppMethod1RadioButton.UseVisualStyleBackColor = True
        '
        'SuppMethod0RadioButton
        '
        Me.SuppMethod0RadioButton.AutoSize = True
        Me.SuppMethod0RadioButton.Location = New System.Drawing.Point(21, 22)
        Me.SuppMethod0RadioButton.Name = "SuppMethod0RadioButton"
        Me.SuppMethod0RadioButton.Size = New System.Drawing.Size(82, 20)
        Me.SuppMethod0RadioButton.TabIndex = 1
        Me.SuppMethod0RadioButton.Text = "4辺支持"
        Me.SuppMethod0RadioButton.UseVisualStyleBackColor = True
        '
        'CalcContGroupBox
        '
        Me.CalcContGroupBox.Controls.Add(Me.CalCont2RadioButton)
        Me.CalcContGroupBox.Controls.Add(Me.CalCont1RadioButton)
        Me.CalcContGroupBox.Controls.Add(Me.CalCont0RadioButton)
        Me.CalcContGroupBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CalcContGroupBox.Location = New System.Drawing.Point(276, 75)
        Me.CalcContGroupBox.Name = "CalcContGroupBox"
        Me.CalcContGroupBox.Size = New System.Drawing.Size(212, 139)
        Me.CalcContGroupBox.TabIndex = 1
        Me.CalcContGroupBox.TabStop = False
        Me.CalcContGroupBox.Text = "計算内容"
        '
        'CalCont2RadioButton
        '
        Me.CalCont2RadioButton.AutoSize = True
        Me.CalCont2RadioButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CalCont2RadioButton.Location = New System.Drawing.Point(18, 85)
        Me.CalCont2RadioButton.Name = "CalCont2RadioButton"
        Me.CalCont2RadioButton.Size = New System.Drawing.Size(158, 20)
        Me.CalCont2RadioButton.TabIndex = 11
        Me.CalCont2RadioButton.Text = "ガラス使用可否判定"
        Me.CalCont2RadioButton.UseVisualStyleBackColor = True
        '
        'CalCont1RadioButton
        '
        Me.CalCont1RadioButton.AutoSize = True
        Me.CalCont1RadioButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CalCont1RadioButton.Location = New System.Drawing.Point(18, 53)
        Me.CalCont1RadioButton.Name = "CalCont1RadioButton"
        Me.CalCont1RadioButton.Size = New System.Drawing.Size(154, 20)
        Me.CalCont1RadioButton.TabIndex = 10
        Me.CalCont1RadioButton.Text = "使用可能面積計算"
        Me.CalCont1RadioButton.UseVisualStyleBackColor = True
        '
        'CalCont0RadioButton
        '
        Me.CalCont0RadioButton.AutoSize = True
        Me.CalCont0RadioButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CalCont0RadioButton.Location = New System.Drawing.Point(18, 21)
        Me.CalCont0RadioButton.Name = "CalCont0RadioButton"
        Me.CalCont0RadioButton.Size = New System.Drawing.Size(122, 20)
        Me.CalCont0RadioButton.TabIndex = 9
        Me.CalCont0RadioButton.Text = "必要板厚計算"
        Me.CalCont0RadioButton.UseVisualStyleBackColor = True
        '
        'GlassSpec11Button
        '
        Me.GlassSpec11Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec11Button.Location = New System.Drawing.Point(411, 298)
        Me.GlassSpec11Button.Name = "GlassSpec11Button"
        Me.GlassSpec11Button.Size = New System.Drawing.Size(50, 23)
        Me.GlassSpec11Button.TabIndex = 17
        Me.GlassSpec11Button.TabStop = False
        Me.GlassSpec11Button.Text = "1"
        Me.GlassSpec11Button.UseVisualStyleBackColor = True
        '
        'GlassSpec12Button
        '
        Me.GlassSpec12Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec12Button.Location = New System.Drawing.Point(477, 298)
        Me.GlassSpec12Button.Name = "GlassSpec12Button"
        Me.GlassSpec12Button.Size = New System.Drawing.Size(52, 23)
        Me.GlassSpec12Button.TabIndex = 18
        Me.GlassSpec12Button.TabStop = False
        Me.GlassSpec12Button.Text = "2"
        Me.GlassSpec12Button.UseVisualStyleBackColor = True
        '
        'GlassSpec13Button
        '
        Me.GlassSpec13Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec13Button.Location = New System.Drawing.Point(542, 298)
        Me.GlassSpec13Button.Name = "GlassSpec13Button"
        Me.GlassSpec13Button.Size = New System.Drawing.Size(50, 23)
        Me.GlassSpec13Button.TabIndex = 19
        Me.GlassSpec13Button.TabStop = False
        Me.GlassSpec13Button.Text = "3"
        Me.GlassSpec13Button.UseVisualStyleBackColor = True
        '
        'GlassSpec14Button
        '
        Me.GlassSpec14Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec14Button.Location = New System.Drawing.Point(603, 298)
        Me.GlassSpec14Button.Name = "GlassSpec14Button"
        Me.GlassSpec14Button.Size = New System.Drawing.Size(50, 23)
        Me.GlassSpec14Button.TabIndex = 20
        Me.GlassSpec14Button.TabStop = False
        Me.GlassSpec14Button.Text = "4"
        Me.GlassSpec14Button.UseVisualStyleBackColor = True
        '
        'GlassSpec15Button
        '
        Me.GlassSpec15Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec15Button.Location = New System.Drawing.Point(665, 298)
        Me.GlassSpec15Button.Name = "GlassSpec15Button"
        Me.GlassSpec15Button.Size = New System.Drawing.Size(50, 23)
        Me.GlassSpec15Button.TabIndex = 21
        Me.GlassSpec15Button.TabStop = False
        Me.GlassSpec15Button.Text = "5"
        Me.GlassSpec15Button.UseVisualStyleBackColor = True
        '
        'SetCalcCalcButton
        '
        Me.SetCalcCalcButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SetCalcCalcButton.Location = New System.Drawing.Point(517, 499)
        Me.SetCalcCalcButton.Name = "SetCalcCalcButton"
        Me.SetCalcCalcButton.Size = New System.Drawing.Size(75, 23)
        Me.SetCalcCalcButton.TabIndex = 45
        Me.SetCalcCalcButton.Text = "計算"
        Me.SetCalcCalcButton.UseVisualStyleBackColor = True
        '
        'SetCalcBackButton
        '
        Me.SetCalcBackButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SetCalcBackButton.Location = New System.Drawing.Point(602, 499)
        Me.SetCalcBackButton.Name = "SetCalcBackButton"
        Me.SetCalcBackButton.Size = New System.Drawing.Size(75, 23)
        Me.SetCalcBackButton.TabIndex = 47
        Me.SetCalcBackButton.Text = "戻る"
        Me.SetCalcBackButton.UseVisualStyleBackColor = True
        '
        'GlassSpec21Button
        '
        Me.GlassSpec21Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec21Button.Location = New System.Drawing.Point(411, 327)
        Me.GlassSpec21Button.Name = "GlassSpec21Button"
        Me.GlassSpec21Button.Size = New System.Drawing.Size(50, 23)
        Me.GlassSpec21Button.TabIndex = 22
        Me.GlassSpec21Button.TabStop = False
        Me.GlassSpec21Button.Text = "1"
        Me.GlassSpec21Button.UseVisualStyleBackColor = True
        '
        'GlassSpec22Button
        '
        Me.GlassSpec22Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec22Button.Location = New System.Drawing.Point(477, 327)
        Me.GlassSpec22Button.Name = "GlassSpec22Button"
        Me.GlassSpec22Button.Size = New System.Drawing.Size(52, 23)
        Me.GlassSpec22Button.TabIndex = 23
        Me.GlassSpec22Button.TabStop = False
        Me.GlassSpec22Button.Text = "2"
        Me.GlassSpec22Button.UseVisualStyleBackColor = True
        '
        'GlassSpec23Button
        '
        Me.GlassSpec23Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec23Button.Location = New System.Drawing.Point(542, 327)
        Me.GlassSpec23Button.Name = "GlassSpec23Button"
        Me.GlassSpec23Button.Size = New System.Drawing.Size(50, 23)
        Me.GlassSpec23Button.TabIndex = 24
        Me.GlassSpec23Button.TabStop = False
        Me.GlassSpec23Button.Text = "3"
        Me.GlassSpec23Button.UseVisualStyleBackColor = True
        '
        'GlassSpec24Button
        '
        Me.GlassSpec24Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec24Button.Location = New System.Drawing.Point(603, 327)
        Me.GlassSpec24Button.Name = "GlassSpec24Button"
        Me.GlassSpec24Button.Size = New System.Drawing.Size(50, 23)
        Me.GlassSpec24Button.TabIndex = 25
        Me.GlassSpec24Button.TabStop = False
        Me.GlassSpec24Button.Text = "4"
        Me.GlassSpec24Button.UseVisualStyleBackColor = True
        '
        'GlassSpec25Button
        '
        Me.GlassSpec25Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec25Button.Location = New System.Drawing.Point(665, 327)
        Me.GlassSpec25Button.Name = "GlassSpec25Button"
        Me.GlassSpec25Button.Size = New System.Drawing.Size(50, 23)
        Me.GlassSpec25Button.TabIndex = 26
        Me.GlassSpec25Button.TabStop = False
        Me.GlassSpec25Button.Text = "5"
        Me.GlassSpec25Button.UseVisualStyleBackColor = True
        '
        'GlassSpec31Button
        '
        Me.GlassSpec31Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec31Button.Location = New System.Drawing.Point(411, 356)
        Me.GlassSpec31Button.Name = "GlassSpec31Button"
        Me.GlassSpec31Button.Size = New System.Drawing.Size(50, 23)
        Me.GlassSpec31Button.TabIndex = 27
        Me.GlassSpec31Button.TabStop = False
        Me.GlassSpec31Button.Text = "1"
        Me.GlassSpec31Button.UseVisualStyleBackColor = True
        '
        'GlassSpec32Button
        '
        Me.GlassSpec32Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec32Button.Location = New System.Drawing.Point(477, 356)
        Me.GlassSpec32Button.Name = "GlassSpec32Button"
        Me.GlassSpec32Button.Size = New System.Drawing.Size(52, 23)
        Me.GlassSpec32Button.TabIndex = 28
        Me.GlassSpec32Button.TabStop = False
        Me.GlassSpec32Button.Text = "2"
        Me.GlassSpec32Button.UseVisualStyleBackColor = True
        '
        'GlassSpec33Button
        '
        Me.GlassSpec33Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec33Button.Location = New System.Drawing.Point(542, 356)
        Me.GlassSpec33Button.Name = "GlassSpec33Button"
        Me.GlassSpec33Button.Size = New System.Drawing.Size(50, 23)
        Me.GlassSpec33Button.TabIndex = 29
        Me.GlassSpec33Button.TabStop = False
        Me.GlassSpec33Button.Text = "3"
        Me.GlassSpec33Button.UseVisualStyleBackColor = True
        '
        'GlassSpec34Button
        '
        Me.GlassSpec34Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec34Button.Location = New System.Drawing.Point(603, 356)
        Me.GlassSpec34Button.Name = "GlassSpec34Button"
        Me.GlassSpec34Button.Size = New System.Drawing.Size(50, 23)
        Me.GlassSpec34Button.TabIndex = 30
        Me.GlassSpec34Button.TabStop = False
        Me.GlassSpec34Button.Text = "4"
        Me.GlassSpec34Button.UseVisualStyleBackColor = True
        '
        'GlassSpec35Button
        '
        Me.GlassSpec35Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec35Button.Location = New System.Drawing.Point(665, 356)
        Me.GlassSpec35Button.Name = "GlassSpec35Button"
        Me.GlassSpec35Button.Size = New System.Drawing.Size(50, 23)
        Me.GlassSpec35Button.TabIndex = 31
        Me.GlassSpec35Button.TabStop = False
        Me.GlassSpec35Button.Text = "5"
        Me.GlassSpec35Button.UseVisualStyleBackColor = True
        '
        'GlassSpec41Button
        '
        Me.GlassSpec41Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec41Button.Location = New System.Drawing.Point(411, 385)
        Me.GlassSpec41Button.Name = "GlassSpec41Button"
        Me.GlassSpec41Button.Size = New System.Drawing.Size(50, 23)
        Me.GlassSpec41Button.TabIndex = 32
        Me.GlassSpec41Button.TabStop = False
        Me.GlassSpec41Button.Text = "1"
        Me.GlassSpec41Button.UseVisualStyleBackColor = True
        '
        'GlassSpec42Button
        '
        Me.GlassSpec42Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec42Button.Location = New System.Drawing.Point(477, 385)
        Me.GlassSpec42Button.Name = "GlassSpec42Button"
        Me.GlassSpec42Button.Size = New System.Drawing.Size(52, 23)
        Me.GlassSpec42Button.TabIndex = 33
        Me.GlassSpec42Button.TabStop = False
        Me.GlassSpec42Button.Text = "2"
        Me.GlassSpec42Button.UseVisualStyleBackColor = True
        '
        'GlassSpec43Button
        '
        Me.GlassSpec43Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec43Button.Location = New System.Drawing.Point(542, 385)
        Me.GlassSpec43Button.Name = "GlassSpec43Button"
        Me.GlassSpec43Button.Size = New System.Drawing.Size(50, 23)
        Me.GlassSpec43Button.TabIndex = 34
        Me.GlassSpec43Button.TabStop = False
        Me.GlassSpec43Button.Text = "3"
        Me.GlassSpec43Button.UseVisualStyleBackColor = True
        '
        'GlassSpec44Button
        '
        Me.GlassSpec44Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec44Button.Location = New System.Drawing.Point(603, 385)
        Me.GlassSpec44Button.Name = "GlassSpec44Button"
        Me.GlassSpec44Button.Size = New System.Drawing.Size(50, 23)
        Me.GlassSpec44Button.TabIndex = 35
        Me.GlassSpec44Button.TabStop = False
        Me.GlassSpec44Button.Text = "4"
        Me.GlassSpec44Button.UseVisualStyleBackColor = True
        '
        'GlassSpec45Button
        '
        Me.GlassSpec45Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec45Button.Location = New System.Drawing.Point(665, 385)
        Me.GlassSpec45Button.Name = "GlassSpec45Button"
        Me.GlassSpec45Button.Size = New System.Drawing.Size(50, 23)
        Me.GlassSpec45Button.TabIndex = 36
        Me.GlassSpec45Button.TabStop = False
        Me.GlassSpec45Button.Text = "5"
        Me.GlassSpec45Button.UseVisualStyleBackColor = True
        '
        'GlassSpec51Button
        '
        Me.GlassSpec51Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec51Button.Location = New System.Drawing.Point(411, 414)
        Me.GlassSpec51Button.Name = "GlassSpec51Button"
        Me.GlassSpec51Button.Size = New System.Drawing.Size(50, 23)
        Me.GlassSpec51Button.TabIndex = 37
        Me.GlassSpec51Button.TabStop = False
        Me.GlassSpec51Button.Text = "1"
        Me.GlassSpec51Button.UseVisualStyleBackColor = True
        '
        'GlassSpec52Button
        '
        Me.GlassSpec52Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec52Button.Location = New System.Drawing.Point(477, 414)
        Me.GlassSpec52Button.Name = "GlassSpec52Button"
        Me.GlassSpec52Button.Size = New System.Drawing.Size(52, 23)
        Me.GlassSpec52Button.TabIndex = 38
        Me.GlassSpec52Button.TabStop = False
        Me.GlassSpec52Button.Text = "2"
        Me.GlassSpec52Button.UseVisualStyleBackColor = True
        '
        'GlassSpec53Button
        '
        Me.GlassSpec53Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec53Button.Location = New System.Drawing.Point(542, 414)
        Me.GlassSpec53Button.Name = "GlassSpec53Button"
        Me.GlassSpec53Button.Size = New System.Drawing.Size(50, 23)
        Me.GlassSpec53Button.TabIndex = 39
        Me.GlassSpec53Button.TabStop = False
        Me.GlassSpec53Button.Text = "3"
        Me.GlassSpec53Button.UseVisualStyleBackColor = True
        '
        'GlassSpec54Button
        '
        Me.GlassSpec54Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec54Button.Location = New System.Drawing.Point(603, 414)
        Me.GlassSpec54Button.Name = "GlassSpec54Button"
        Me.GlassSpec54Button.Size = New System.Drawing.Size(50, 23)
        Me.GlassSpec54Button.TabIndex = 40
        Me.GlassSpec54Button.TabStop = False
        Me.GlassSpec54Button.Text = "4"
        Me.GlassSpec54Button.UseVisualStyleBackColor = True
        '
        'GlassSpec55Button
        '
        Me.GlassSpec55Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GlassSpec55Button.Location = New System.Drawing.Point(665, 414)
        Me.GlassSpec55Button.Name = "GlassSpec55Button"
        Me.GlassSpec55Button.Size = New System.Drawing.Size(50, 23)
        Me.GlassSpec55Button.TabIndex = 41
        Me.GlassSpec55Button.TabStop = False
        Me.GlassSpec55Button.Text = "5"
        Me.GlassSpec55Button.UseVisualStyleBackColor = True
        '
        'WindLDirLabel
        '
        Me.WindLDirLabel.AutoSize = True
        Me.WindLDirLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.WindLDirLabel.Location = New System.Drawing.Point(599, 49)
        Me.WindLDirLabel.Name = "WindLDirLabel"
        Me.WindLDirLabel.Size = New System.Drawing.Size(132, 16)
        Me.WindLDirLabel.TabIndex = 20
        Me.WindLDirLabel.Text = "設計荷重 [N/m^2]"
        '
        'WindLDir1TextBox
        '
        Me.WindLDir1TextBox.Location = New System.Drawing.Point(286, 301)
        Me.WindLDir1TextBox.Name = "WindLDir1TextBox"
        Me.WindLDir1TextBox.Size = New System.Drawing.Size(100, 19)
        Me.WindLDir1TextBox.TabIndex = 12
        Me.WindLDir1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WindLDir2TextBox
        '
        Me.WindLDir2TextBox.Location = New System.Drawing.Point(286, 329)
        Me.WindLDir2TextBox.Name = "WindLDir2TextBox"
        Me.WindLDir2TextBox.Size = New System.Drawing.Size(100, 19)
        Me.WindLDir2TextBox.TabIndex = 13
        Me.WindLDir2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WindLDir3TextBox
        '
        Me.WindLDir3TextBox.Location = New System.Drawing.Point(286, 358)
        Me.WindLDir3TextBox.Name = "WindLDir3TextBox"
        Me.WindLDir3TextBox.Size = New System.Drawing.Size(100, 19)
        Me.WindLDir3TextBox.TabIndex = 14
        Me.WindLDir3TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WindLDir4TextBox
        '
        Me.WindLDir4TextBox.Location = New System.Drawing.Point(286, 387)
        Me.WindLDir4TextBox.Name = "WindLDir4TextBox"
        Me.WindLDir4TextBox.Size = New System.Drawing.Size(100, 19)
        Me.WindLDir4TextBox.TabIndex = 15
        Me.WindLDir4TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WindLDir5TextBox
        '
        Me.WindLDir5TextBox.Location = New System.Drawing.Point(286, 417)
        Me.WindLDir5TextBox.Name = "WindLDir5TextBox"
        Me.WindLDir5TextBox.Size = New System.Drawing.Size(100, 19)
        Me.WindLDir5TextBox.TabIndex = 16
        Me.WindLDir5TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.BackToolStripMenuItem, Me.DataToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(989, 26)
        Me.MenuStrip1.TabIndex = 27
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(68, 22)
        Me.FileToolStripMenuItem.Text = "ファイル"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.CloseToolStripMenuItem.Text = "終了"
        '
        'BackToolStripMenuItem
        '
        Me.BackToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackCalcPartToolStripMenuItem, Me.BackWindLoadToolStripMenuItem})
        Me.BackToolStripMenuItem.Name = "BackToolStripMenuItem"
        Me.BackToolStripMenuItem.Size = New System.Drawing.Size(44, 22)
        Me.BackToolStripMenuItem.Text = "戻る"
        '
        'BackCalcPartToolStripMenuItem
        '
        Me.BackCalcPartToolStripMenuItem.Name = "BackCalcPartToolStripMenuItem"
        Me.BackCalcPartToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.BackCalcPartToolStripMenuItem.Text = "検討部位"
        '
        'BackWindLoadToolStripMenuItem
        '
        Me.BackWindLoadToolStripMenuItem.Name = "BackWindLoadToolStripMenuItem"
        Me.BackWindLoadToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.BackWindLoadToolStripMenuItem.Text = "設計風圧力"
        '
        'DataToolStripMenuItem
        '
        Me.DataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToolStripMenuItem, Me.DefaultToolStripMenuItem})
        Me.DataToolStripMenuItem.Name = "DataToolStripMenuItem"
        Me.DataToolStripMenuItem.Size = New System.Drawing.Size(56, 22)
        Me.DataToolStripMenuItem.Text = "データ"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.CopyToolStripMenuItem.Text = "コピー"
        '
        'DefaultToolStripMenuItem
        '
        Me.DefaultToolStripMenuItem.Name = "DefaultToolStripMenuItem"
        Me.DefaultToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.DefaultToolStripMenuItem.Text = "初期設定に戻す"
        '
        'FlowPictureBox
        '
        Me.FlowPictureBox.Location = New System.Drawing.Point(0, 30)
        Me.FlowPictureBox.Name = "FlowPictureBox"
        Me.FlowPictureBox.Size = New System.Drawing.Size(989, 36)
        Me.FlowPictureBox.TabIndex = 28
        Me.FlowPictureBox.TabStop = False
        '
        'DispBtnPictureBox
        '
        Me.DispBtnPictureBox.Location = New System.Drawing.Point(24, 265)
        Me.DispBtnPictureBox.Name = "DispBtnPictureBox"
        Me.DispBtnPictureBox.Size = New System.Drawing.Size(825, 228)
        Me.DispBtnPictureBox.TabIndex = 29
        Me.DispBtnPictureBox.TabStop = False
        '
        'CopyButton
        '
        Me.CopyButton.Location = New System.Drawing.Point(411, 220)
        Me.CopyButton.Name = "CopyButton"
        Me.CopyButton.Size = New System.Drawing.Size(120, 23)
        Me.CopyButton.TabIndex = 42
        Me.CopyButton.TabStop = False
        Me.CopyButton.Text = "ガラス構成のコピー"
        Me.CopyButton.UseVisualStyleBackColor = True
        '
        'CopyOKButton
        '
        Me.CopyOKButton.Location = New System.Drawing.Point(559, 220)
        Me.CopyOKButton.Name = "CopyOKButton"
        Me.CopyOKButton.Size = New System.Drawing.Size(60, 23)
        Me.CopyOKButton.TabIndex = 43
        Me.CopyOKButton.TabStop = False
        Me.CopyOKButton.Text = "OK"
        Me.CopyOKButton.UseVisualStyleBackColor = True
        '
        'CopyCancelButton
        '
        Me.CopyCancelButton.Location = New System.Drawing.Point(679, 220)
        Me.CopyCancelButton.Name = "CopyCancelButton"
        Me.CopyCancelButton.Size = New System.Drawing.Size(75, 23)
        Me.CopyCancelButton.TabIndex = 44
        Me.CopyCancelButton.TabStop = False
        Me.CopyCancelButton.Text = "キャンセル"
        Me.CopyCancelButton.UseVisualStyleBackColor = True
        '
        'CopyLabel
        '
        Me.CopyLabel.AutoSize = True
        Me.CopyLabel.Location = New System.Drawing.Point(409, 246)
        Me.CopyLabel.Name = "CopyLabel"
        Me.CopyLabel.Size = New System.Drawing.Size(168, 12)
        Me.CopyLabel.TabIndex = 31
        Me.CopyLabel.Text = "コピー元/コピー先のメッセージ表示"
        '
        'DefaultButton
        '
        Me.DefaultButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DefaultButton.Location = New System.Drawing.Point(342, 499)
        Me.DefaultButton.Name = "DefaultButton"
        Me.DefaultButton.Size = New System.Drawing.Size(110, 23)
        Me.DefaultButton.TabIndex = 46
        Me.DefaultButton.Text = "初期設定"
        Me.DefaultButton.UseVisualStyleBackColor = True
        '
        'set_calc_condition
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(989, 562)
        Me.Controls.Add(Me.DefaultButton)
        Me.Controls.Add(Me.CopyLabel)
        Me.Controls.Add(Me.CopyCancelButton)
        Me.Controls.Add(Me.CopyOKButton)
        Me.Controls.Add(Me.CopyButton)
        Me.Controls.Add(Me.FlowPictureBox)
        Me.Controls.Add(Me.WindLDir5TextBox)
        Me.Controls.Add(Me.WindLDir4TextBox)
        Me.Controls.Add(Me.WindLDir3TextBox)
        Me.Controls.Add(Me.WindLDir2TextBox)
        Me.Controls.Add(Me.WindLDir1TextBox)
        Me.Controls.Add(Me.WindLDirLabel)
        Me.Controls.Add(Me.SetCalcBackButton)
        Me.Controls.Add(Me.SetCalcCalcButton)
        Me.Controls.Add(Me.GlassSpec55Button)
        Me.Controls.Add(Me.GlassSpec54Button)
        Me.Controls.Add(Me.GlassSpec45Button)
        Me.Controls.Add(Me.GlassSpec44Button)
        Me.Controls.Add(Me.GlassSpec35Button)
        Me.Controls.Add(Me.GlassSpec34Button)
        Me.Controls.Add(Me.GlassSpec53Button)
        Me.Controls.Add(Me.GlassSpec25Button)
        Me.Controls.Add(Me.GlassSpec43Button)
        Me.Controls.Add(Me.GlassSpec24Button)
        Me.Controls.Add(Me.GlassSpec33Button)
        Me.Controls.Add(Me.GlassSpec52Button)
        Me.Controls.Add(Me.GlassSpec15Button)
        Me.Controls.Add(Me.GlassSpec42Button)
        Me.Controls.Add(Me.GlassSpec23Button)
        Me.Controls.Add(Me.GlassSpec32Button)
        Me.Controls.Add(Me.GlassSpec51Button)
        Me.Controls.Add(Me.GlassSpec14Button)
        Me.Controls.Add(Me.GlassSpec41Button)
        Me.Controls.Add(Me.GlassSpec22Button)
        Me.Controls.Add(Me.GlassSpec31Button)
        Me.Controls.Add(Me.GlassSpec13Button)
        Me.Controls.Add(Me.GlassSpec21Button)
        Me.Controls.Add(Me.GlassSpec12Button)
        Me.Controls.Add(Me.GlassSpec11Button)
        Me.Controls.Add(Me.CalcContGroupBox)
        Me.Controls.Add(Me.SupportMethodGroupBox)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.DispBtnPictureBox)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "set_calc_condition"
        Me.Text = "LORSANOR Design of Glass"
        Me.SupportMethodGroupBox.ResumeLayout(False)
        Me.SupportMethodGroupBox.PerformLayout()
        Me.CalcContGroupBox.ResumeLayout(False)
        Me.CalcContGroupBox.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.FlowPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DispBtnPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
