''' <summary>
''' Tells the PFG support length condition that set_glass_spec checks on OK: the fittings sit at
''' the glass corners along the long side, and 0.1 ≦ L / long side ≦ 0.2.
''' </summary>
Public Class PFG_sup_L

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub
End Class
