Imports System.Drawing.Printing 'add to the start of the class to import the printing libraries
Imports System.Runtime.InteropServices.WindowsRuntime
Imports Microsoft.Win32


Partial Public Class Result_ReqArea
    Inherits Form

#Region "MenuStrip"

    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        Close()
    End Sub

    ''' <summary>
    ''' The print date is stamped before the dialog opens, so it stays updated even if the user
    ''' cancels.
    ''' </summary>
    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        WelbeRa.PrintDate = Date.Now 'set print date to current date
        PrintForm()
    End Sub

    Public Sub PrintForm()
        Dim pd As New PrintDocument
        AddHandler pd.PrintPage, AddressOf pd_PrintPage
        Dim pdialog As New PrintDialog
        pdialog.Document = pd
        ' Only OK prints; cancelling or closing the dialog returns without printing anything.
        If pdialog.ShowDialog = DialogResult.OK Then
            pd.Print()
        End If
    End Sub
#End Region

End Class
