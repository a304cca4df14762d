<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class show_wind_load_2
    Inherits show_wind_load

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'WindLoadPictureBox
        '
        Me.WindLoadPictureBox.Size = New System.Drawing.Size(794, 680)
        '
        'BackButton
        '
        Me.BackButton.Location = New System.Drawing.Point(324, 711)
        '
        'ClipPictureBox
        '
        Me.ClipPictureBox.Location = New System.Drawing.Point(13, 711)
        '
        'show_wind_load_2
        '
        Me.ClientSize = New System.Drawing.Size(818, 737)
        Me.Name = "show_wind_load_2"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
