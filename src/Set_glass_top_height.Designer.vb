<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Set_glass_top_height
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
        Me.FlrHRadioButton = New System.Windows.Forms.RadioButton()
        Me.DirRadioButton = New System.Windows.Forms.RadioButton()
        Me.GTopHLabel = New System.Windows.Forms.Label()
        Me.GTopHCheckBox = New System.Windows.Forms.CheckBox()
        Me.Flr1bTextBox = New System.Windows.Forms.TextBox()
        Me.Flr1tTextBox = New System.Windows.Forms.TextBox()
        Me.Flr2bTextBox = New System.Windows.Forms.TextBox()
        Me.Flr2tTextBox = New System.Windows.Forms.TextBox()
        Me.Flr3bTextBox = New System.Windows.Forms.TextBox()
        Me.Flr3tTextBox = New System.Windows.Forms.TextBox()
        Me.Flr4bTextBox = New System.Windows.Forms.TextBox()
        Me.Flr4tTextBox = New System.Windows.Forms.TextBox()
        Me.Flr5bTextBox = New System.Windows.Forms.TextBox()
        Me.Flr5tTextBox = New System.Windows.Forms.TextBox()
        Me.Kaidaka1TextBox = New System.Windows.Forms.TextBox()
        Me.GHfromFlr1TextBox = New System.Windows.Forms.TextBox()
        Me.Kaidaka2TextBox = New System.Windows.Forms.TextBox()
        Me.GHfromFlr2TextBox = New System.Windows.Forms.TextBox()
        Me.Kaidaka3TextBox = New System.Windows.Forms.TextBox()
        Me.GHfromFlr3TextBox = New System.Windows.Forms.TextBox()
        Me.Kaidaka4TextBox = New System.Windows.Forms.TextBox()
        Me.GHfromFlr4TextBox = New System.Windows.Forms.TextBox()
        Me.Kaidaka5TextBox = New System.Windows.Forms.TextBox()
        Me.GHfromFlr5TextBox = New System.Windows.Forms.TextBox()
        Me.FlrDir1TextBox = New System.Windows.Forms.TextBox()
        Me.FlrDir2TextBox = New System.Windows.Forms.TextBox()
        Me.FlrDir3TextBox = New System.Windows.Forms.TextBox()
        Me.FlrDir4TextBox = New System.Windows.Forms.TextBox()
        Me.FlrDir5TextBox = New System.Windows.Forms.TextBox()
        Me.FlrNo1Label = New System.Windows.Forms.Label()
        Me.FlrNo2Label = New System.Windows.Forms.Label()
        Me.FlrNo3Label = New System.Windows.Forms.Label()
        Me.FlrNo4Label = New System.Windows.Forms.Label()
        Me.FlrNo5Label = New System.Windows.Forms.Label()
        Me.FlrNo0Label = New System.Windows.Forms.Label()
        Me.FlrHLabel = New System.Windows.Forms.Label()
        Me.GHfromFlrLabel = New System.Windows.Forms.Label()
        Me.FlrDir0TextBox = New System.Windows.Forms.Label()
        Me.FlrSel0Label = New System.Windows.Forms.Label()
        Me.FlrSel1Label = New System.Windows.Forms.Label()
        Me.FlrSel2Label = New System.Windows.Forms.Label()
        Me.FlrSel3Label = New System.Windows.Forms.Label()
        Me.FlrSel4Label = New System.Windows.Forms.Label()
        Me.FlrSel5Label = New System.Windows.Forms.Label()
        Me.FlrDir1Label = New System.Windows.Forms.Label()
        Me.FlrDir0Label = New System.Windows.Forms.Label()
        Me.FlrDir2Label = New System.Windows.Forms.Label()
        Me.FlrDir3Label = New System.Windows.Forms.Label()
        Me.FlrDir4Label = New System.Windows.Forms.Label()
        Me.FlrDir5Label = New System.Windows.Forms.Label()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.Cancel_TopHeight_Button = New System.Windows.Forms.Button()
        Me.gHPictureBox = New System.Windows.Forms.PictureBox()
        CType(Me.gHPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FlrHRadioButton
        '
        Me.FlrHRadioButton.AutoSize = True
        Me.FlrHRadioButton.Checked = True
        Me.FlrHRadioButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrHRadioButton.Location = New System.Drawing.Point(25, 60)
        Me.FlrHRadioButton.Name = "FlrHRadioButton"
        Me.FlrHRadioButton.Size = New System.Drawing.Size(90, 20)
        Me.FlrHRadioButton.TabIndex = 1
        Me.FlrHRadioButton.TabStop = True
        Me.FlrHRadioButton.Text = "階高入力"
        Me.FlrHRadioButton.UseVisualStyleBackColor = True
        '
        'DirRadioButton
        '
        Me.DirRadioButton.AutoSize = True
        Me.DirRadioButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DirRadioButton.Location = New System.Drawing.Point(25, 260)
        Me.DirRadioButton.Name = "DirRadioButton"
        Me.DirRadioButton.Size = New System.Drawing.Size(90, 20)
        Me.DirRadioButton.TabIndex = 23
        Me.DirRadioButton.Text = "直接入力"
        Me.DirRadioButton.UseVisualStyleBackColor = True
        '
        'GTopHLabel
        '
        Me.GTopHLabel.AutoSize = True
        Me.GTopHLabel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GTopHLabel.Location = New System.Drawing.Point(23, 13)
        Me.GTopHLabel.Name = "GTopHLabel"
        Me.GTopHLabel.Size = New System.Drawing.Size(138, 19)
        Me.GTopHLabel.TabIndex = 1
        Me.GTopHLabel.Text = "ガラスの上端高さ"
        '
        'GTopHCheckBox
        '
        Me.GTopHCheckBox.AutoSize = True
        Me.GTopHCheckBox.Checked = True
        Me.GTopHCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GTopHCheckBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GTopHCheckBox.Location = New System.Drawing.Point(144, 61)
        Me.GTopHCheckBox.Name = "GTopHCheckBox"
        Me.GTopHCheckBox.Size = New System.Drawing.Size(283, 20)
        Me.GTopHCheckBox.TabIndex = 2
        Me.GTopHCheckBox.TabStop = False
        Me.GTopHCheckBox.Text = "床からガラス上端までの高さが階高と同じ"
        Me.GTopHCheckBox.UseVisualStyleBackColor = True
        '
        'Flr1bTextBox
        '
        Me.Flr1bTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Flr1bTextBox.Location = New System.Drawing.Point(215, 115)
        Me.Flr1bTextBox.Name = "Flr1bTextBox"
        Me.Flr1bTextBox.Size = New System.Drawing.Size(41, 23)
        Me.Flr1bTextBox.TabIndex = 3
        Me.Flr1bTextBox.Text = "1"
        Me.Flr1bTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Flr1tTextBox
        '
        Me.Flr1tTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Flr1tTextBox.Location = New System.Drawing.Point(290, 115)
        Me.Flr1tTextBox.Name = "Flr1tTextBox"
        Me.Flr1tTextBox.Size = New System.Drawing.Size(41, 23)
        Me.Flr1tTextBox.TabIndex = 4
        Me.Flr1tTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Flr2bTextBox
        '
        Me.Flr2bTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Flr2bTextBox.Location = New System.Drawing.Point(215, 140)
        Me.Flr2bTextBox.Name = "Flr2bTextBox"
        Me.Flr2bTextBox.Size = New System.Drawing.Size(41, 23)
        Me.Flr2bTextBox.TabIndex = 7
        Me.Flr2bTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Flr2tTextBox
        '
        Me.Flr2tTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Flr2tTextBox.Location = New System.Drawing.Point(290, 140)
        Me.Flr2tTextBox.Name = "Flr2tTextBox"
        Me.Flr2tTextBox.Size = New System.Drawing.Size(41, 23)
        Me.Flr2tTextBox.TabIndex = 8
        Me.Flr2tTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Flr3bTextBox
        '
        Me.Flr3bTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Flr3bTextBox.Location = New System.Drawing.Point(215, 165)
        Me.Flr3bTextBox.Name = "Flr3bTextBox"
        Me.Flr3bTextBox.Size = New System.Drawing.Size(41, 23)
        Me.Flr3bTextBox.TabIndex = 11
        Me.Flr3bTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Flr3tTextBox
        '
        Me.Flr3tTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Flr3tTextBox.Location = New System.Drawing.Point(290, 165)
        Me.Flr3tTextBox.Name = "Flr3tTextBox"
        Me.Flr3tTextBox.Size = New System.Drawing.Size(41, 23)
        Me.Flr3tTextBox.TabIndex = 12
        Me.Flr3tTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Flr4bTextBox
        '
        Me.Flr4bTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Flr4bTextBox.Location = New System.Drawing.Point(215, 190)
        Me.Flr4bTextBox.Name = "Flr4bTextBox"
        Me.Flr4bTextBox.Size = New System.Drawing.Size(41, 23)
        Me.Flr4bTextBox.TabIndex = 15
        Me.Flr4bTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Flr4tTextBox
        '
        Me.Flr4tTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Flr4tTextBox.Location = New System.Drawing.Point(290, 190)
        Me.Flr4tTextBox.Name = "Flr4tTextBox"
        Me.Flr4tTextBox.Size = New System.Drawing.Size(41, 23)
        Me.Flr4tTextBox.TabIndex = 16
        Me.Flr4tTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Flr5bTextBox
        '
        Me.Flr5bTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Flr5bTextBox.Location = New System.Drawing.Point(215, 215)
        Me.Flr5bTextBox.Name = "Flr5bTextBox"
        Me.Flr5bTextBox.Size = New System.Drawing.Size(41, 23)
        Me.Flr5bTextBox.TabIndex = 19
        Me.Flr5bTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Flr5tTextBox
        '
        Me.Flr5tTextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Flr5tTextBox.Location = New System.Drawing.Point(290, 215)
        Me.Flr5tTextBox.Name = "Flr5tTextBox"
        Me.Flr5tTextBox.Size = New System.Drawing.Size(41, 23)
        Me.Flr5tTextBox.TabIndex = 20
        Me.Flr5tTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Kaidaka1TextBox
        '
        Me.Kaidaka1TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kaidaka1TextBox.Location = New System.Drawing.Point(375, 115)
        Me.Kaidaka1TextBox.Name = "Kaidaka1TextBox"
        Me.Kaidaka1TextBox.Size = New System.Drawing.Size(41, 23)
        Me.Kaidaka1TextBox.TabIndex = 5
        Me.Kaidaka1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GHfromFlr1TextBox
        '
        Me.GHfromFlr1TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GHfromFlr1TextBox.Location = New System.Drawing.Point(540, 115)
        Me.GHfromFlr1TextBox.Name = "GHfromFlr1TextBox"
        Me.GHfromFlr1TextBox.Size = New System.Drawing.Size(41, 23)
        Me.GHfromFlr1TextBox.TabIndex = 6
        Me.GHfromFlr1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Kaidaka2TextBox
        '
        Me.Kaidaka2TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kaidaka2TextBox.Location = New System.Drawing.Point(375, 140)
        Me.Kaidaka2TextBox.Name = "Kaidaka2TextBox"
        Me.Kaidaka2TextBox.Size = New System.Drawing.Size(41, 23)
        Me.Kaidaka2TextBox.TabIndex = 9
        Me.Kaidaka2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GHfromFlr2TextBox
        '
        Me.GHfromFlr2TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GHfromFlr2TextBox.Location = New System.Drawing.Point(540, 140)
        Me.GHfromFlr2TextBox.Name = "GHfromFlr2TextBox"
        Me.GHfromFlr2TextBox.Size = New System.Drawing.Size(41, 23)
        Me.GHfromFlr2TextBox.TabIndex = 10
        Me.GHfromFlr2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Kaidaka3TextBox
        '
        Me.Kaidaka3TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kaidaka3TextBox.Location = New System.Drawing.Point(375, 165)
        Me.Kaidaka3TextBox.Name = "Kaidaka3TextBox"
        Me.Kaidaka3TextBox.Size = New System.Drawing.Size(41, 23)
        Me.Kaidaka3TextBox.TabIndex = 13
        Me.Kaidaka3TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GHfromFlr3TextBox
        '
        Me.GHfromFlr3TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GHfromFlr3TextBox.Location = New System.Drawing.Point(540, 165)
        Me.GHfromFlr3TextBox.Name = "GHfromFlr3TextBox"
        Me.GHfromFlr3TextBox.Size = New System.Drawing.Size(41, 23)
        Me.GHfromFlr3TextBox.TabIndex = 14
        Me.GHfromFlr3TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Kaidaka4TextBox
        '
        Me.Kaidaka4TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kaidaka4TextBox.Location = New System.Drawing.Point(375, 190)
        Me.Kaidaka4TextBox.Name = "Kaidaka4TextBox"
        Me.Kaidaka4TextBox.Size = New System.Drawing.Size(41, 23)
        Me.Kaidaka4TextBox.TabIndex = 17
        Me.Kaidaka4TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GHfromFlr4TextBox
        '
        Me.GHfromFlr4TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GHfromFlr4TextBox.Location = New System.Drawing.Point(540, 190)
        Me.GHfromFlr4TextBox.Name = "GHfromFlr4TextBox"
        Me.GHfromFlr4TextBox.Size = New System.Drawing.Size(41, 23)
        Me.GHfromFlr4TextBox.TabIndex = 18
        Me.GHfromFlr4TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Kaidaka5TextBox
        '
        Me.Kaidaka5TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kaidaka5TextBox.Location = New System.Drawing.Point(375, 215)
        Me.Kaidaka5TextBox.Name = "Kaidaka5TextBox"
        Me.Kaidaka5TextBox.Size = New System.Drawing.Size(41, 23)
        Me.Kaidaka5TextBox.TabIndex = 21
        Me.Kaidaka5TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GHfromFlr5TextBox
        '
        Me.GHfromFlr5TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GHfromFlr5TextBox.Location = New System.Drawing.Point(540, 215)
        Me.GHfromFlr5TextBox.Name = "GHfromFlr5TextBox"
        Me.GHfromFlr5TextBox.Size = New System.Drawing.Size(41, 23)
        Me.GHfromFlr5TextBox.TabIndex = 22
        Me.GHfromFlr5TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FlrDir1TextBox
        '
        Me.FlrDir1TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrDir1TextBox.Location = New System.Drawing.Point(250, 285)
        Me.FlrDir1TextBox.Name = "FlrDir1TextBox"
        Me.FlrDir1TextBox.Size = New System.Drawing.Size(41, 23)
        Me.FlrDir1TextBox.TabIndex = 24
        Me.FlrDir1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FlrDir2TextBox
        '
        Me.FlrDir2TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrDir2TextBox.Location = New System.Drawing.Point(250, 310)
        Me.FlrDir2TextBox.Name = "FlrDir2TextBox"
        Me.FlrDir2TextBox.Size = New System.Drawing.Size(41, 23)
        Me.FlrDir2TextBox.TabIndex = 25
        Me.FlrDir2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FlrDir3TextBox
        '
        Me.FlrDir3TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrDir3TextBox.Location = New System.Drawing.Point(250, 335)
        Me.FlrDir3TextBox.Name = "FlrDir3TextBox"
        Me.FlrDir3TextBox.Size = New System.Drawing.Size(41, 23)
        Me.FlrDir3TextBox.TabIndex = 26
        Me.FlrDir3TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FlrDir4TextBox
        '
        Me.FlrDir4TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrDir4TextBox.Location = New System.Drawing.Point(250, 360)
        Me.FlrDir4TextBox.Name = "FlrDir4TextBox"
        Me.FlrDir4TextBox.Size = New System.Drawing.Size(41, 23)
        Me.FlrDir4TextBox.TabIndex = 27
        Me.FlrDir4TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FlrDir5TextBox
        '
        Me.FlrDir5TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrDir5TextBox.Location = New System.Drawing.Point(250, 385)
        Me.FlrDir5TextBox.Name = "FlrDir5TextBox"
        Me.FlrDir5TextBox.Size = New System.Drawing.Size(41, 23)
        Me.FlrDir5TextBox.TabIndex = 28
        Me.FlrDir5TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FlrNo1Label
        '
        Me.FlrNo1Label.AutoSize = True
        Me.FlrNo1Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrNo1Label.Location = New System.Drawing.Point(265, 120)
        Me.FlrNo1Label.Name = "FlrNo1Label"
        Me.FlrNo1Label.Size = New System.Drawing.Size(24, 16)
        Me.FlrNo1Label.TabIndex = 4
        Me.FlrNo1Label.Text = "～"
        '
        'FlrNo2Label
        '
        Me.FlrNo2Label.AutoSize = True
        Me.FlrNo2Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrNo2Label.Location = New System.Drawing.Point(265, 145)
        Me.FlrNo2Label.Name = "FlrNo2Label"
        Me.FlrNo2Label.Size = New System.Drawing.Size(24, 16)
        Me.FlrNo2Label.TabIndex = 4
        Me.FlrNo2Label.Text = "～"
        '
        'FlrNo3Label
        '
        Me.FlrNo3Label.AutoSize = True
        Me.FlrNo3Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrNo3Label.Location = New System.Drawing.Point(265, 170)
        Me.FlrNo3Label.Name = "FlrNo3Label"
        Me.FlrNo3Label.Size = New System.Drawing.Size(24, 16)
        Me.FlrNo3Label.TabIndex = 4
        Me.FlrNo3Label.Text = "～"
        '
        'FlrNo4Label
        '
        Me.FlrNo4Label.AutoSize = True
        Me.FlrNo4Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrNo4Label.Location = New System.Drawing.Point(265, 195)
        Me.FlrNo4Label.Name = "FlrNo4Label"
        Me.FlrNo4Label.Size = New System.Drawing.Size(24, 16)
        Me.FlrNo4Label.TabIndex = 4
        Me.FlrNo4Label.Text = "～"
        '
        'FlrNo5Label
        '
        Me.FlrNo5Label.AutoSize = True
        Me.FlrNo5Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrNo5Label.Location = New System.Drawing.Point(265, 220)
        Me.FlrNo5Label.Name = "FlrNo5Label"
        Me.FlrNo5Label.Size = New System.Drawing.Size(24, 16)
        Me.FlrNo5Label.TabIndex = 4
        Me.FlrNo5Label.Text = "～"
        '
        'FlrNo0Label
        '
        Me.FlrNo0Label.AutoSize = True
        Me.FlrNo0Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrNo0Label.Location = New System.Drawing.Point(250, 90)
        Me.FlrNo0Label.Name = "FlrNo0Label"
        Me.FlrNo0Label.Size = New System.Drawing.Size(40, 16)
        Me.FlrNo0Label.TabIndex = 4
        Me.FlrNo0Label.Text = "階数"
        '
        'FlrHLabel
        '
        Me.FlrHLabel.AutoSize = True
        Me.FlrHLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrHLabel.Location = New System.Drawing.Point(360, 90)
        Me.FlrHLabel.Name = "FlrHLabel"
        Me.FlrHLabel.Size = New System.Drawing.Size(67, 16)
        Me.FlrHLabel.TabIndex = 4
        Me.FlrHLabel.Text = "階高 [m]"
        '
        'GHfromFlrLabel
        '
        Me.GHfromFlrLabel.AutoSize = True
        Me.GHfromFlrLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GHfromFlrLabel.Location = New System.Drawing.Point(460, 90)
        Me.GHfromFlrLabel.Name = "GHfromFlrLabel"
        Me.GHfromFlrLabel.Size = New System.Drawing.Size(208, 16)
        Me.GHfromFlrLabel.TabIndex = 4
        Me.GHfromFlrLabel.Text = "床からガラス上端までの高さ [m]"
        '
        'FlrDir0TextBox
        '
        Me.FlrDir0TextBox.AutoSize = True
        Me.FlrDir0TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrDir0TextBox.Location = New System.Drawing.Point(190, 260)
        Me.FlrDir0TextBox.Name = "FlrDir0TextBox"
        Me.FlrDir0TextBox.Size = New System.Drawing.Size(224, 16)
        Me.FlrDir0TextBox.TabIndex = 4
        Me.FlrDir0TextBox.Text = "地上からガラス上端までの高さ [m]"
        '
        'FlrSel0Label
        '
        Me.FlrSel0Label.AutoSize = True
        Me.FlrSel0Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrSel0Label.Location = New System.Drawing.Point(140, 90)
        Me.FlrSel0Label.Name = "FlrSel0Label"
        Me.FlrSel0Label.Size = New System.Drawing.Size(24, 16)
        Me.FlrSel0Label.TabIndex = 4
        Me.FlrSel0Label.Text = "層"
        '
        'FlrSel1Label
        '
        Me.FlrSel1Label.AutoSize = True
        Me.FlrSel1Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrSel1Label.Location = New System.Drawing.Point(145, 120)
        Me.FlrSel1Label.Name = "FlrSel1Label"
        Me.FlrSel1Label.Size = New System.Drawing.Size(16, 16)
        Me.FlrSel1Label.TabIndex = 4
        Me.FlrSel1Label.Text = "1"
        '
        'FlrSel2Label
        '
        Me.FlrSel2Label.AutoSize = True
        Me.FlrSel2Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrSel2Label.Location = New System.Drawing.Point(145, 145)
        Me.FlrSel2Label.Name = "FlrSel2Label"
        Me.FlrSel2Label.Size = New System.Drawing.Size(16, 16)
        Me.FlrSel2Label.TabIndex = 4
        Me.FlrSel2Label.Text = "2"
        '
        'FlrSel3Label
        '
        Me.FlrSel3Label.AutoSize = True
        Me.FlrSel3Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrSel3Label.Location = New System.Drawing.Point(145, 170)
        Me.FlrSel3Label.Name = "FlrSel3Label"
        Me.FlrSel3Label.Size = New System.Drawing.Size(16, 16)
        Me.FlrSel3Label.TabIndex = 4
        Me.FlrSel3Label.Text = "3"
        '
        'FlrSel4Label
        '
        Me.FlrSel4Label.AutoSize = True
        Me.FlrSel4Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrSel4Label.Location = New System.Drawing.Point(145, 195)
        Me.FlrSel4Label.Name = "FlrSel4Label"
        Me.FlrSel4Label.Size = New System.Drawing.Size(16, 16)
        Me.FlrSel4Label.TabIndex = 4
        Me.FlrSel4Label.Text = "4"
        '
        'FlrSel5Label
        '
        Me.FlrSel5Label.AutoSize = True
        Me.FlrSel5Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrSel5Label.Location = New System.Drawing.Point(145, 220)
        Me.FlrSel5Label.Name = "FlrSel5Label"
        Me.FlrSel5Label.Size = New System.Drawing.Size(16, 16)
        Me.FlrSel5Label.TabIndex = 4
        Me.FlrSel5Label.Text = "5"
        '
        'FlrDir1Label
        '
        Me.FlrDir1Label.AutoSize = True
        Me.FlrDir1Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrDir1Label.Location = New System.Drawing.Point(145, 290)
        Me.FlrDir1Label.Name = "FlrDir1Label"
        Me.FlrDir1Label.Size = New System.Drawing.Size(16, 16)
        Me.FlrDir1Label.TabIndex = 4
        Me.FlrDir1Label.Text = "1"
        '
        'FlrDir0Label
        '
        Me.FlrDir0Label.AutoSize = True
        Me.FlrDir0Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrDir0Label.Location = New System.Drawing.Point(140, 260)
        Me.FlrDir0Label.Name = "FlrDir0Label"
        Me.FlrDir0Label.Size = New System.Drawing.Size(24, 16)
        Me.FlrDir0Label.TabIndex = 4
        Me.FlrDir0Label.Text = "層"
        '
        'FlrDir2Label
        '
        Me.FlrDir2Label.AutoSize = True
        Me.FlrDir2Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrDir2Label.Location = New System.Drawing.Point(145, 315)
        Me.FlrDir2Label.Name = "FlrDir2Label"
        Me.FlrDir2Label.Size = New System.Drawing.Size(16, 16)
        Me.FlrDir2Label.TabIndex = 4
        Me.FlrDir2Label.Text = "2"
        '
        'FlrDir3Label
        '
        Me.FlrDir3Label.AutoSize = True
        Me.FlrDir3Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrDir3Label.Location = New System.Drawing.Point(145, 335)
        Me.FlrDir3Label.Name = "FlrDir3Label"
        Me.FlrDir3Label.Size = New System.Drawing.Size(16, 16)
        Me.FlrDir3Label.TabIndex = 4
        Me.FlrDir3Label.Text = "3"
        '
        'FlrDir4Label
        '
        Me.FlrDir4Label.AutoSize = True
        Me.FlrDir4Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrDir4Label.Location = New System.Drawing.Point(145, 360)
        Me.FlrDir4Label.Name = "FlrDir4Label"
        Me.FlrDir4Label.Size = New System.Drawing.Size(16, 16)
        Me.FlrDir4Label.TabIndex = 4
        Me.FlrDir4Label.Text = "4"
        '
        'FlrDir5Label
        '
        Me.FlrDir5Label.AutoSize = True
        Me.FlrDir5Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FlrDir5Label.Location = New System.Drawing.Point(145, 385)
        Me.FlrDir5Label.Name = "FlrDir5Label"
        Me.FlrDir5Label.Size = New System.Drawing.Size(16, 16)
        Me.FlrDir5Label.TabIndex = 4
        Me.FlrDir5Label.Text = "5"
        '
        'OKButton
        '
        Me.OKButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OKButton.Location = New System.Drawing.Point(375, 411)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(90, 23)
        Me.OKButton.TabIndex = 29
        Me.OKButton.Text = "OK"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'Cancel_TopHeight_Button
        '
        Me.Cancel_TopHeight_Button.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cancel_TopHeight_Button.Location = New System.Drawing.Point(491, 411)
        Me.Cancel_TopHeight_Button.Name = "Cancel_TopHeight_Button"
        Me.Cancel_TopHeight_Button.Size = New System.Drawing.Size(90, 23)
        Me.Cancel_TopHeight_Button.TabIndex = 30
        Me.Cancel_TopHeight_Button.Text = "キャンセル"
        Me.Cancel_TopHeight_Button.UseVisualStyleBackColor = True
        '
        'gHPictureBox
        '
        Me.gHPictureBox.Location = New System.Drawing.Point(12, 4)
        Me.gHPictureBox.Name = "gHPictureBox"
        Me.gHPictureBox.Size = New System.Drawing.Size(717, 439)
        Me.gHPictureBox.TabIndex = 6
        Me.gHPictureBox.TabStop = False
        '
        'Set_glass_top_height
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(741, 446)
        Me.Controls.Add(Me.Cancel_TopHeight_Button)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.FlrDir5Label)
        Me.Controls.Add(Me.FlrSel5Label)
        Me.Controls.Add(Me.FlrDir4Label)
        Me.Controls.Add(Me.FlrNo5Label)
        Me.Controls.Add(Me.FlrDir3Label)
        Me.Controls.Add(Me.FlrSel4Label)
        Me.Controls.Add(Me.FlrSel3Label)
        Me.Controls.Add(Me.FlrDir2Label)
        Me.Controls.Add(Me.FlrNo4Label)
        Me.Controls.Add(Me.FlrSel2Label)
        Me.Controls.Add(Me.FlrNo3Label)
        Me.Controls.Add(Me.FlrNo2Label)
        Me.Controls.Add(Me.FlrDir0TextBox)
        Me.Controls.Add(Me.GHfromFlrLabel)
        Me.Controls.Add(Me.FlrDir0Label)
        Me.Controls.Add(Me.FlrHLabel)
        Me.Controls.Add(Me.FlrDir1Label)
        Me.Controls.Add(Me.FlrSel0Label)
        Me.Controls.Add(Me.FlrSel1Label)
        Me.Controls.Add(Me.FlrNo0Label)
        Me.Controls.Add(Me.FlrNo1Label)
        Me.Controls.Add(Me.FlrDir5TextBox)
        Me.Controls.Add(Me.GHfromFlr5TextBox)
        Me.Controls.Add(Me.Flr5tTextBox)
        Me.Controls.Add(Me.Kaidaka5TextBox)
        Me.Controls.Add(Me.Flr5bTextBox)
        Me.Controls.Add(Me.FlrDir4TextBox)
        Me.Controls.Add(Me.GHfromFlr4TextBox)
        Me.Controls.Add(Me.Flr4tTextBox)
        Me.Controls.Add(Me.Kaidaka4TextBox)
        Me.Controls.Add(Me.Flr4bTextBox)
        Me.Controls.Add(Me.FlrDir3TextBox)
        Me.Controls.Add(Me.GHfromFlr3TextBox)
        Me.Controls.Add(Me.Flr3tTextBox)
        Me.Controls.Add(Me.Kaidaka3TextBox)
        Me.Controls.Add(Me.Flr3bTextBox)
        Me.Controls.Add(Me.FlrDir2TextBox)
        Me.Controls.Add(Me.GHfromFlr2TextBox)
        Me.Controls.Add(Me.Flr2tTextBox)
        Me.Controls.Add(Me.Kaidaka2TextBox)
        Me.Controls.Add(Me.Flr2bTextBox)
        Me.Controls.Add(Me.FlrDir1TextBox)
        Me.Controls.Add(Me.GHfromFlr1TextBox)
        Me.Controls.Add(Me.Kaidaka1TextBox)
        Me.Controls.Add(Me.Flr1tTextBox)
        Me.Controls.Add(Me.Flr1bTextBox)
        Me.Controls.Add(Me.GTopHCheckBox)
        Me.Controls.Add(Me.GTopHLabel)
        Me.Controls.Add(Me.DirRadioButton)
        Me.Controls.Add(Me.FlrHRadioButton)
        Me.Controls.Add(Me.gHPictureBox)
        Me.Name = "Set_glass_top_height"
        Me.Text = "LORSANOR Design of Glass"
        CType(Me.gHPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FlrHRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents DirRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GTopHLabel As System.Windows.Forms.Label
    Friend WithEvents GTopHCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Flr1bTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Flr1tTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Flr2bTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Flr2tTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Flr3bTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Flr3tTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Flr4bTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Flr4tTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Flr5bTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Flr5tTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kaidaka1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents GHfromFlr1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kaidaka2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents GHfromFlr2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kaidaka3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents GHfromFlr3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kaidaka4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents GHfromFlr4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kaidaka5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents GHfromFlr5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FlrDir1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FlrDir2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FlrDir3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FlrDir4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FlrDir5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FlrNo1Label As System.Windows.Forms.Label
    Friend WithEvents FlrNo2Label As System.Windows.Forms.Label
    Friend WithEvents FlrNo3Label As System.Windows.Forms.Label
    Friend WithEvents FlrNo4Label As System.Windows.Forms.Label
    Friend WithEvents FlrNo5Label As System.Windows.Forms.Label
    Friend WithEvents FlrNo0Label As System.Windows.Forms.Label
    Friend WithEvents FlrHLabel As System.Windows.Forms.Label
    Friend WithEvents GHfromFlrLabel As System.Windows.Forms.Label
    Friend WithEvents FlrDir0TextBox As System.Windows.Forms.Label
    Friend WithEvents FlrSel0Label As System.Windows.Forms.Label
    Friend WithEvents FlrSel1Label As System.Windows.Forms.Label
    Friend WithEvents FlrSel2Label As System.Windows.Forms.Label
    Friend WithEvents FlrSel3Label As System.Windows.Forms.Label
    Friend WithEvents FlrSel4Label As System.Windows.Forms.Label
    Friend WithEvents FlrSel5Label As System.Windows.Forms.Label
    Friend WithEvents FlrDir1Label As System.Windows.Forms.Label
    Friend WithEvents FlrDir0Label As System.Windows.Forms.Label
    Friend WithEvents FlrDir2Label As System.Windows.Forms.Label
    Friend WithEvents FlrDir3Label As System.Windows.Forms.Label
    Friend WithEvents FlrDir4Label As System.Windows.Forms.Label
    Friend WithEvents FlrDir5Label As System.Windows.Forms.Label
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents Cancel_TopHeight_Button As System.Windows.Forms.Button
    Friend WithEvents gHPictureBox As System.Windows.Forms.PictureBox

End Class
