' Designer-side half of a Windows Forms form that holds its labels and buttons, all declared
' WithEvents so Handles clauses in the class can bind their events. It also holds private working
' arrays and geometry fields (a radius, load-circle centres and a width) that the form's other
' code shares.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Cal_stress_displace
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents EpfPfgLbl18_2 As System.Windows.Forms.Label
    Friend WithEvents DpgLbl1_2 As System.Windows.Forms.Label
    Friend WithEvents DpgLbl4_2 As System.Windows.Forms.Label
    Friend WithEvents SuppLbl3_2 As System.Windows.Forms.Label
    Friend WithEvents SuppLbl4_2 As System.Windows.Forms.Label
    Friend WithEvents SuppLbl6_2 As System.Windows.Forms.Label
    Friend WithEvents SuppLbl7_2 As System.Windows.Forms.Label
    ''' <summary>
    ''' WithEvents makes any Handles clause rebind automatically whenever this field is reassigned,
    ''' and Friend lets other code in the assembly reach the button.
    ''' </summary>
    Friend WithEvents EPGButton As System.Windows.Forms.Button
    Friend WithEvents SupLButton As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents DpgLbl2_2 As System.Windows.Forms.Label
    Friend WithEvents DpgLbl3_2 As System.Windows.Forms.Label
    Friend WithEvents DpgLbl2_3 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents EpfPfgLbl19 As System.Windows.Forms.Label
    Friend WithEvents EpfPfgLbl20 As System.Windows.Forms.Label
    Friend WithEvents EpfPfgLbl21 As System.Windows.Forms.Label
    Friend WithEvents EpfPfgLbl22 As System.Windows.Forms.Label

    ''' <summary>
    ''' Declared without bounds; Cal_stress_displace_Load gives them storage (index 0 for the single
    ''' or outdoor pane, 1 for the indoor one). At class level Dim is Private, so only this class
    ''' reaches them.
    ''' </summary>
    Dim delta() As Single  'MAX/MIN 計算用ジッパ
    Dim sigma() As Single  'MAX/MIN計算用ジッパ
    Dim EstiP() As Single   'Emin推定質点投光用ジッパ
    ''' <summary>
    ''' From here on the fields are scalars, so each keeps one value for the whole form, unlike the
    ''' per-pane arrays above.
    ''' </summary>
    Dim R As Single   '柱パネル半径
    ''' <summary>
    ''' Each centre is stored as separate X and Y Single fields. Per their comments, suffix 0 is the
    ''' left side and 1 the right, while c marks the lower circle and v the upper.
    ''' </summary>
    Dim xc0, yc0 As Single 'PFG左側下部荷重作用円の中心座標
    Dim xv0, yv0 As Single 'PFG左側上部荷重作用円の中心座標
    Dim xc1, yc1 As Single 'PFG右側下部荷重作用円の中心座標
    Dim xv1, yv1 As Single 'PFG右側上部荷重作用円の中心座標
    Dim dy As Single '柱幅
End Class
