<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class set_calc_condition
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls exist only after InitializeComponent, so no control may be touched before this
    ''' call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' components stays Nothing when no designer component needed a container. It is
            ' released only on an explicit Dispose, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Dim stringFormat1 As New System.Drawing.StringFormat
    Dim val1 As Integer
    ''' <summary>
    ''' Upper bound 25 gives 26 slots, indices 0 to 25.
    ''' </summary>
    Dim boxname(25) As String
    ''' <summary>
    ''' VB bounds are upper indices, so this is 5 by 5 with indices 0 to 4. That is 25 slots, the
    ''' same count as the GlassSpec buttons.
    ''' </summary>
    Dim btn_Flat_Flag(4, 4) As Integer
    Dim CopyBtn_Flag As Integer
    ''' <summary>
    ''' These three fields are read from WelbeRa once, when the form is constructed, and before
    ''' InitializeComponent runs. Later changes to WelbeRa are not picked up by an open form. k also
    ''' needs WelbeRa.Kaidaka_No to be a valid index into K_Shurui, or the constructor throws.
    ''' </summary>
    Dim i As Short = WelbeRa.Kaidaka_No
    Dim j As Integer = WelbeRa.kaisuu_No
    Dim k As Integer = WelbeRa.K_Shurui(WelbeRa.Kaidaka_No)
    ''' <summary>
    ''' Upper bound 5 gives six slots, indices 0 to 5.
    ''' </summary>
    Dim copy_G_KindComb_Indx(5) As Integer

End Class
