' Keeps a five-by-five grid of buttons on the form in step with two five-by-five flag tables held
' in WelbeRa, one button per call. The first table sets the background: a flag of 1 paints the
' button PaleTurquoise, and any other value restores the standard control color. The second table
' sets the weight of the text: bold for 1, regular otherwise. The two tables are read separately,
' so a button can be colored, bold, both or neither. Only the button named by the pair changes, so
' refreshing the whole grid takes one call for every pair.
Partial Public Class set_calc_condition
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Brings one grid button in line with its two flags in WelbeRa. mi is the zero-based row and
    ''' mk the zero-based column, while the button names use one-based digits, row first. For
    ''' example, mi = 2 and mk = 3 selects GlassSpec34Button, and mi = 0 and mk = 4 selects
    ''' GlassSpec15Button. The parameters have no declared type, so they are passed as Object and
    ''' compared by late binding. The branches below handle no pair outside 0 to 4, so such a pair
    ''' changes no button. After a flag changes in WelbeRa, call this method for that cell so the
    ''' display keeps up.
    ''' </summary>
    Private Sub button_color(ByVal mi, ByVal mk)

        ' Only the exact value 1 counts as set. A value of 0, 2 or any other number goes to the
        ' Else branch and resets the color. The method only reads Calc_Flag and never writes back
        ' to WelbeRa.
        If WelbeRa.Calc_Flag(mi, mk) = 1 Then
            ' The tests are separate If blocks, not ElseIf, so all 25 conditions are checked on
            ' every call, even after one matches. At most one can be true for a given pair. And is
            ' VB's non-short-circuit operator, so both comparisons are evaluated each time.
            If mi = 0 And mk = 0 Then
                GlassSpec11Button.BackColor = Color.PaleTurquoise
            End If
            If mi = 0 And mk = 1 Then
                GlassSpec12Button.BackColor = Color.PaleTurquoise
            End If
            If mi = 0 And mk = 2 Then
                GlassSpec13Button.BackColor = Color.PaleTurquoise
            End If
            If mi = 0 And mk = 3 Then
                GlassSpec14Button.BackColor = Color.PaleTurquoise
            End If
            If mi = 0 And mk = 4 Then
                GlassSpec15Button.BackColor = Color.PaleTurquoise
            End If
            ' Row index 1 maps to the buttons whose first digit is 2. For example, mi = 1 and mk =
            ' 3 with Calc_Flag(1, 3) = 1 fails every test except the one two blocks below, so only
            ' GlassSpec24Button turns PaleTurquoise.
            If mi = 1 And mk = 0 Then
                GlassSpec21Button.BackColor = Color.PaleTurquoise
            End If
            If mi = 1 And mk = 1 Then
                GlassSpec22Button.BackColor = Color.PaleTurquoise
            End If
            If mi = 1 And mk = 2 Then
                GlassSpec23Button.BackColor = Color.PaleTurquoise
            End If
            If mi = 1 And mk = 3 Then
                GlassSpec24Button.BackColor = Color.PaleTurquoise
            End If
            If mi = 1 And mk = 4 Then
                GlassSpec25Button.BackColor = Color.PaleTurquoise
            End If
            ' Row index 2 covers the buttons numbered 31 to 35. The column digit in each name is
            ' always mk plus 1.
            If mi = 2 And mk = 0 Then
                GlassSpec31Button.BackColor = Color.PaleTurquoise
            End If
            If mi = 2 And mk = 1 Then
                GlassSpec32Button.BackColor = Color.PaleTurquoise
            End If
            If mi = 2 And mk = 2 Then
                GlassSpec33Button.BackColor = Color.PaleTurquoise
            End If
            If mi = 2 And mk = 3 Then
                GlassSpec34Button.BackColor = Color.PaleTurquoise
            End If
            If mi = 2 And mk = 4 Then
                GlassSpec35Button.BackColor = Color.PaleTurquoise
            End If
            ' Row index 3 covers the buttons numbered 41 to 45, in the same column order as the
            ' rows above.
            If mi = 3 And mk = 0 Then
                GlassSpec41Button.BackColor = Color.PaleTurquoise
            End If
            If mi = 3 And mk = 1 Then
                GlassSpec42Button.BackColor = Color.PaleTurquoise
            End If
            If mi = 3 And mk = 2 Then
                GlassSpec43Button.BackColor = Color.PaleTurquoise
            End If
            If mi = 3 And mk = 3 Then
                GlassSpec44Button.BackColor = Color.PaleTurquoise
            End If
            If mi = 3 And mk = 4 Then
                GlassSpec45Button.BackColor = Color.PaleTurquoise
            End If
            ' Row index 4 is the last row. With mk = 4 it reaches GlassSpec55Button, the highest
            ' pair this method handles.
            If mi = 4 And mk = 0 Then
                GlassSpec51Button.BackColor = Color.PaleTurquoise
            End If
            If mi = 4 And mk = 1 Then
                GlassSpec52Button.BackColor = Color.PaleTurquoise
            End If
            If mi = 4 And mk = 2 Then
                GlassSpec53Button.BackColor = Color.PaleTurquoise
            End If
            If mi = 4 And mk = 3 Then
                GlassSpec54Button.BackColor = Color.PaleTurquoise
            End If
            If mi = 4 And mk = 4 Then
                GlassSpec55Button.BackColor = Color.PaleTurquoise
            End If
        Else
            ' SystemColors.Control is the default face color of a Windows Forms button, so
            ' clearing the flag undoes the highlight instead of picking another color. This block
            ' mirrors the one above pair for pair. A button added to one block must also be added
            ' to the other, or it would stay highlighted after its flag clears.
            If mi = 0 And mk = 0 Then
                GlassSpec11Button.BackColor = SystemColors.Control
            End If
            If mi = 0 And mk = 1 Then
                GlassSpec12Button.BackColor = SystemColors.Control
            End If
            If mi = 0 And mk = 2 Then
                GlassSpec13Button.BackColor = SystemColors.Control
            End If
            If mi = 0 And mk = 3 Then
                GlassSpec14Button.BackColor = SystemColors.Control
            End If
            If mi = 0 And mk = 4 Then
                GlassSpec15Button.BackColor = SystemColors.Control
            End If
            ' Row index 1 resets here. If Calc_Flag(1, 0) changes from 1 to 0 and the method is
            ' called again for (1, 0), GlassSpec21Button goes back to the standard face color.
            If mi = 1 And mk = 0 Then
                GlassSpec21Button.BackColor = SystemColors.Control
            End If
            If mi = 1 And mk = 1 Then
                GlassSpec22Button.BackColor = SystemColors.Control
            End If
            If mi = 1 And mk = 2 Then
                GlassSpec23Button.BackColor = SystemColors.Control
            End If
            If mi = 1 And mk = 3 Then
                GlassSpec24Button.BackColor = SystemColors.Control
            End If
            If mi = 1 And mk = 4 Then
                GlassSpec25Button.BackColor = SystemColors.Control
            End If
            ' Row index 2 resets here, for the buttons numbered 31 to 35.
            If mi = 2 And mk = 0 Then
                GlassSpec31Button.BackColor = SystemColors.Control
            End If
            If mi = 2 And mk = 1 Then
                GlassSpec32Button.BackColor = SystemColors.Control
            End If
            If mi = 2 And mk = 2 Then
                GlassSpec33Button.BackColor = SystemColors.Control
            End If
            If mi = 2 And mk = 3 Then
                GlassSpec34Button.BackColor = SystemColors.Control
            End If
            If mi = 2 And mk = 4 Then
                GlassSpec35Button.BackColor = SystemColors.Control
            End If
            ' Row index 3 resets here, for the buttons numbered 41 to 45.
            If mi = 3 And mk = 0 Then
                GlassSpec41Button.BackColor = SystemColors.Control
            End If
            If mi = 3 And mk = 1 Then
                GlassSpec42Button.BackColor = SystemColors.Control
            End If
            If mi = 3 And mk = 2 Then
                GlassSpec43Button.BackColor = SystemColors.Control
            End If
            If mi = 3 And mk = 3 Then
                GlassSpec44Button.BackColor = SystemColors.Control
            End If
            If mi = 3 And mk = 4 Then
                GlassSpec45Button.BackColor = SystemColors.Control
            End If
            ' Row index 4 resets here, for the buttons numbered 51 to 55, which closes the color
            ' step.
            If mi = 4 And mk = 0 Then
                GlassSpec51Button.BackColor = SystemColors.Control
            End If
            If mi = 4 And mk = 1 Then
                GlassSpec52Button.BackColor = SystemColors.Control
            End If
            If mi = 4 And mk = 2 Then
                GlassSpec53Button.BackColor = SystemColors.Control
            End If
            If mi = 4 And mk = 3 Then
                GlassSpec54Button.BackColor = SystemColors.Control
            End If
            If mi = 4 And mk = 4 Then
                GlassSpec55Button.BackColor = SystemColors.Control
            End If
        End If

        ' This step runs after the color step no matter what that step did, because glass_chk is a
        ' separate table. For example, Calc_Flag(2, 0) = 0 with glass_chk(2, 0) = 1 leaves
        ' GlassSpec31Button in the standard color but with bold text. As with the color step, only
        ' the value 1 selects bold.
        If WelbeRa.glass_chk(mi, mk) = 1 Then
            If mi = 0 And mk = 0 Then
                ' New Font(font, style) copies the family and size of the button's current font
                ' and gives it exactly the style passed. Bold therefore replaces the whole style
                ' instead of adding to it, so an italic or underlined font would lose those styles
                ' here.
                GlassSpec11Button.Font = New Font(GlassSpec11Button.Font, FontStyle.Bold)
            End If
            If mi = 0 And mk = 1 Then
                GlassSpec12Button.Font = New Font(GlassSpec12Button.Font, FontStyle.Bold)
            End If
            If mi = 0 And mk = 2 Then
                GlassSpec13Button.Font = New Font(GlassSpec13Button.Font, FontStyle.Bold)
            End If
            If mi = 0 And mk = 3 Then
                GlassSpec14Button.Font = New Font(GlassSpec14Button.Font, FontStyle.Bold)
            End If
            If mi = 0 And mk = 4 Then
                GlassSpec15Button.Font = New Font(GlassSpec15Button.Font, FontStyle.Bold)
            End If
            ' Row index 1 in bold. These are the same 25 separate tests as in the color step, so
            ' again at most one button is changed.
            If mi = 1 And mk = 0 Then
                GlassSpec21Button.Font = New Font(GlassSpec21Button.Font, FontStyle.Bold)
            End If
            If mi = 1 And mk = 1 Then
                GlassSpec22Button.Font = New Font(GlassSpec22Button.Font, FontStyle.Bold)
            End If
            If mi = 1 And mk = 2 Then
                GlassSpec23Button.Font = New Font(GlassSpec23Button.Font, FontStyle.Bold)
            End If
            If mi = 1 And mk = 3 Then
                GlassSpec24Button.Font = New Font(GlassSpec24Button.Font, FontStyle.Bold)
            End If
            If mi = 1 And mk = 4 Then
                GlassSpec25Button.Font = New Font(GlassSpec25Button.Font, FontStyle.Bold)
            End If
            ' Row index 2 in bold. For example, glass_chk(2, 3) = 1 with mi = 2 and mk = 3 makes
            ' only GlassSpec34Button bold.
            If mi = 2 And mk = 0 Then
                GlassSpec31Button.Font = New Font(GlassSpec31Button.Font, FontStyle.Bold)
            End If
            If mi = 2 And mk = 1 Then
                GlassSpec32Button.Font = New Font(GlassSpec32Button.Font, FontStyle.Bold)
            End If
            If mi = 2 And mk = 2 Then
                GlassSpec33Button.Font = New Font(GlassSpec33Button.Font, FontStyle.Bold)
            End If
            If mi = 2 And mk = 3 Then
                GlassSpec34Button.Font = New Font(GlassSpec34Button.Font, FontStyle.Bold)
            End If
            If mi = 2 And mk = 4 Then
                GlassSpec35Button.Font = New Font(GlassSpec35Button.Font, FontStyle.Bold)
            End If
            ' Row index 3 in bold, for the buttons numbered 41 to 45.
            If mi = 3 And mk = 0 Then
                GlassSpec41Button.Font = New Font(GlassSpec41Button.Font, FontStyle.Bold)
            End If
            If mi = 3 And mk = 1 Then
                GlassSpec42Button.Font = New Font(GlassSpec42Button.Font, FontStyle.Bold)
            End If
            If mi = 3 And mk = 2 Then
                GlassSpec43Button.Font = New Font(GlassSpec43Button.Font, FontStyle.Bold)
            End If
            If mi = 3 And mk = 3 Then
                GlassSpec44Button.Font = New Font(GlassSpec44Button.Font, FontStyle.Bold)
            End If
            If mi = 3 And mk = 4 Then
                GlassSpec45Button.Font = New Font(GlassSpec45Button.Font, FontStyle.Bold)
            End If
            ' Row index 4 in bold, for the buttons numbered 51 to 55.
            If mi = 4 And mk = 0 Then
                GlassSpec51Button.Font = New Font(GlassSpec51Button.Font, FontStyle.Bold)
            End If
            If mi = 4 And mk = 1 Then
                GlassSpec52Button.Font = New Font(GlassSpec52Button.Font, FontStyle.Bold)
            End If
            If mi = 4 And mk = 2 Then
                GlassSpec53Button.Font = New Font(GlassSpec53Button.Font, FontStyle.Bold)
            End If
            If mi = 4 And mk = 3 Then
                GlassSpec54Button.Font = New Font(GlassSpec54Button.Font, FontStyle.Bold)
            End If
            If mi = 4 And mk = 4 Then
                GlassSpec55Button.Font = New Font(GlassSpec55Button.Font, FontStyle.Bold)
            End If
        Else
            ' Regular clears a bold style set by the branch above. Because the new font takes its
            ' family and size from the current one, switching back and forth never changes the
            ' size of the text.
            If mi = 0 And mk = 0 Then
                GlassSpec11Button.Font = New Font(GlassSpec11Button.Font, FontStyle.Regular)
            End If
            If mi = 0 And mk = 1 Then
                GlassSpec12Button.Font = New Font(GlassSpec12Button.Font, FontStyle.Regular)
            End If
            If mi = 0 And mk = 2 Then
                GlassSpec13Button.Font = New Font(GlassSpec13Button.Font, FontStyle.Regular)
            End If
            If mi = 0 And mk = 3 Then
                GlassSpec14Button.Font = New Font(GlassSpec14Button.Font, FontStyle.Regular)
            End If
            If mi = 0 And mk = 4 Then
                GlassSpec15Button.Font = New Font(GlassSpec15Button.Font, FontStyle.Regular)
            End If
            ' Row index 1 returns to regular text. Calling the method on a button that is already
            ' regular still builds a new Font, but with the same look.
            If mi = 1 And mk = 0 Then
                GlassSpec21Button.Font = New Font(GlassSpec21Button.Font, FontStyle.Regular)
            End If
            If mi = 1 And mk = 1 Then
                GlassSpec22Button.Font = New Font(GlassSpec22Button.Font, FontStyle.Regular)
            End If
            If mi = 1 And mk = 2 Then
                GlassSpec23Button.Font = New Font(GlassSpec23Button.Font, FontStyle.Regular)
            End If
            If mi = 1 And mk = 3 Then
                GlassSpec24Button.Font = New Font(GlassSpec24Button.Font, FontStyle.Regular)
            End If
            If mi = 1 And mk = 4 Then
                GlassSpec25Button.Font = New Font(GlassSpec25Button.Font, FontStyle.Regular)
            End If
            ' Row index 2 returns to regular text, for the buttons numbered 31 to 35.
            If mi = 2 And mk = 0 Then
                GlassSpec31Button.Font = New Font(GlassSpec31Button.Font, FontStyle.Regular)
            End If
            If mi = 2 And mk = 1 Then
                GlassSpec32Button.Font = New Font(GlassSpec32Button.Font, FontStyle.Regular)
            End If
            If mi = 2 And mk = 2 Then
                GlassSpec33Button.Font = New Font(GlassSpec33Button.Font, FontStyle.Regular)
            End If
            If mi = 2 And mk = 3 Then
                GlassSpec34Button.Font = New Font(GlassSpec34Button.Font, FontStyle.Regular)
            End If
            If mi = 2 And mk = 4 Then
                GlassSpec35Button.Font = New Font(GlassSpec35Button.Font, FontStyle.Regular)
            End If
            ' Row index 3 returns to regular text, for the buttons numbered 41 to 45.
            If mi = 3 And mk = 0 Then
                GlassSpec41Button.Font = New Font(GlassSpec41Button.Font, FontStyle.Regular)
            End If
            If mi = 3 And mk = 1 Then
                GlassSpec42Button.Font = New Font(GlassSpec42Button.Font, FontStyle.Regular)
            End If
            If mi = 3 And mk = 2 Then
                GlassSpec43Button.Font = New Font(GlassSpec43Button.Font, FontStyle.Regular)
            End If
            If mi = 3 And mk = 3 Then
                GlassSpec44Button.Font = New Font(GlassSpec44Button.Font, FontStyle.Regular)
            End If
            If mi = 3 And mk = 4 Then
                GlassSpec45Button.Font = New Font(GlassSpec45Button.Font, FontStyle.Regular)
            End If
            ' Row index 4 returns to regular text, for the buttons numbered 51 to 55.
            If mi = 4 And mk = 0 Then
                GlassSpec51Button.Font = New Font(GlassSpec51Button.Font, FontStyle.Regular)
            End If
            If mi = 4 And mk = 1 Then
                GlassSpec52Button.Font = New Font(GlassSpec52Button.Font, FontStyle.Regular)
            End If
            If mi = 4 And mk = 2 Then
                GlassSpec53Button.Font = New Font(GlassSpec53Button.Font, FontStyle.Regular)
            End If
            If mi = 4 And mk = 3 Then
                GlassSpec54Button.Font = New Font(GlassSpec54Button.Font, FontStyle.Regular)
            End If
            ' This is the last pair. After it the method returns with the color and font of at
            ' most one button changed, and with no effect on any other button in the grid.
            If mi = 4 And mk = 4 Then
                GlassSpec55Button.Font = New Font(GlassSpec55Button.Font, FontStyle.Regular)
            End If
        End If

    End Sub

End Class
