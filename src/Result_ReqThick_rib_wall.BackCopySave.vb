' Lets the user go back from this result form to one of three earlier input screens, or export the
' picture in ClipPictureBox to the clipboard or a BMP file. Each back action stores this form's
' screen position on WelbeRa, hides this form and shows the chosen screen modally, disposing it
' once it closes.
Imports System.IO
Imports System.Drawing.Imaging


Partial Public Class Result_ReqThick_rib_wall
    Inherits System.Windows.Forms.Form

    Friend WithEvents ClipPictureBox As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' The Back button and the calculation-condition menu item lead to the same screen.
    ''' </summary>
    Private Sub BackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackButton.Click
        BackToCalcCondition()
    End Sub
    Private Sub BackCalcPartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackCalcPartToolStripMenuItem.Click
        BackToCalcPart()
    End Sub
    Private Sub BackWindLoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackWindLoadToolStripMenuItem.Click
        BackToWindLoad()
    End Sub
    Private Sub BackCalCondToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackCalCondToolStripMenuItem.Click
        BackToCalcCondition()
    End Sub
    Private Sub BackToCalcPart()
        ' Records this window's position on WelbeRa before hiding, so the position can be read
        ' after this form is gone.
        My.Forms.WelbeRa.LX = Me.Location.X
        My.Forms.WelbeRa.LY = Me.Location.Y
        ' The form is hidden rather than closed. ShowDialog then blocks here until the next screen
        ' closes.
        Me.Hide()
        Dim fm As New select_calc_part
        fm.ShowDialog()
        fm.Dispose()
    End Sub
    Private Sub BackToWindLoad()
        My.Forms.WelbeRa.LX = Me.Location.X
        My.Forms.WelbeRa.LY = Me.Location.Y
        Me.Hide()
        Dim fm As New set_wind_load
        fm.ShowDialog()
        fm.Dispose()
    End Sub
    Private Sub BackToCalcCondition()
        My.Forms.WelbeRa.LX = Me.Location.X
        My.Forms.WelbeRa.LY = Me.Location.Y
        Me.Hide()
        Dim fm As New set_calc_condition
        fm.ShowDialog()
        fm.Dispose()
    End Sub
    Private Sub ClipToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClipToolStripMenuItem.Click
        ' Passing True asks for the image to stay on the clipboard after the application exits.
        Clipboard.SetDataObject(ClipPictureBox.Image, True)
    End Sub
    Private Sub FileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sfd As New SaveFileDialog
        sfd.Title = "計算結果ファイルを保存"

        sfd.InitialDirectory = "C:\"
        sfd.FileName = "新しいファイル.bmp"
        sfd.Filter = _
            "すべてのファイル|*.*|bmpファイル|*.bmp"
        ' FilterIndex is 1-based, so 2 preselects the bmp filter.
        sfd.FilterIndex = 2
        sfd.RestoreDirectory = True
        sfd.ShowHelp = True
        sfd.CreatePrompt = False
        sfd.OverwritePrompt = True
        sfd.CheckPathExists = True
        sfd.AddExtension = True

        ' A cancelled dialog returns without touching any file.
        If sfd.ShowDialog() <> DialogResult.OK Then
            sfd.Dispose()
            Return
        End If

        sfd.Dispose()

        ' Removes any existing file at the chosen path first; File.Delete does nothing when the
        ' file is absent.
        System.IO.File.Delete(sfd.FileName)
        ' The image is written as BMP whatever extension the user typed.
        ClipPictureBox.Image.Save(sfd.FileName, System.Drawing.Imaging.ImageFormat.Bmp)
    End Sub

End Class
