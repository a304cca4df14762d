' Defines a Windows Forms window holding two buttons whose events can be handled; it builds its
' controls when constructed and releases its component container before the base form when
' disposed.
Option Strict On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class set_glass_spec
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents EPGButton As System.Windows.Forms.Button
    Friend WithEvents SupLButton As System.Windows.Forms.Button

    Private Gap_count_i As Integer
    Private def_btn_Flag As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is disposed only on explicit disposal and only when it exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Running in Finally disposes the base form even if releasing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
