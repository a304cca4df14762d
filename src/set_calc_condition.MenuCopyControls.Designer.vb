Partial Class set_calc_condition
    Inherits System.Windows.Forms.Form

    Friend WithEvents WindLDir5TextBox As TextBox
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BackToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DataToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DefaultToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FlowPictureBox As PictureBox
    Friend WithEvents DispBtnPictureBox As PictureBox
    Friend WithEvents CopyButton As Button
    Friend WithEvents CopyOKButton As Button
    Friend WithEvents CopyCancelButton As Button
    Friend WithEvents CopyLabel As Label
    Friend WithEvents DefaultButton As Button
    Friend WithEvents CloseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BackCalcPartToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BackWindLoadToolStripMenuItem As ToolStripMenuItem
End Class
