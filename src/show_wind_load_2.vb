''' <summary>
''' Result window for the rooftop screen wall of a building lower than 60 m with H / √(b·b') ≤ 2
''' (RWpeakwflag 1). It shows show_wind_load's table, whose corner coefficients are ±7.5 here, and
''' below it the corner pressures by loaded area A, reduced by kc as Wcal_sub.P_Case_Set reduces
''' load cases 1 and 4 for a pane of that area. The added part is drawn on the screen bitmap, on
''' the white copy for the clipboard and file commands, and on the printed page.
''' </summary>
Friend Class show_wind_load_2

    ''' <summary>
    ''' One row per loaded area A = 1 to 5 m². Columns: 0 A, 1 kc, 2 corner coefficient Cf × kc,
    ''' 3 positive corner pressure, 4 negative corner pressure, as the three drawings show them.
    ''' </summary>
    Friend Kc_row(4, 4) As String

    '### 見付面積別の隅角部風圧力 #############################################################################
    Private Sub Kc_Set()

        ' P_Case_Set writes kc_temp and KaJyu for the area in Mituke_A; the values the calculation
        ' held before are put back afterwards.
        Dim Mituke_A0 As Single = WelbeRa.Mituke_A
        Dim kc_temp0 As Single = WelbeRa.kc_temp
        Dim KaJyu0 As Single(,) = WelbeRa.KaJyu.Clone()

        Dim k As Integer
        For k = 0 To 4
            WelbeRa.Mituke_A = k + 1
            Wcal_sub.P_Case_Set(0, 0)
            Kc_row(k, 0) = Format(WelbeRa.Mituke_A, WelbeRa.Format1)
            Kc_row(k, 1) = Format(WelbeRa.kc_temp, WelbeRa.Format2)
            Kc_row(k, 2) = Format(WelbeRa.S1_CGpeak * WelbeRa.kc_temp, WelbeRa.Format1)
            Kc_row(k, 3) = Format(WelbeRa.KaJyu(1, 0), WelbeRa.Format0)
            Kc_row(k, 4) = Format(WelbeRa.KaJyu(4, 0), WelbeRa.Format0)
        Next k

        WelbeRa.Mituke_A = Mituke_A0
        WelbeRa.kc_temp = kc_temp0
        WelbeRa.KaJyu = KaJyu0

    End Sub

    ''' <summary>
    ''' Draws the caption at (X1, Y0), the table of Kc_row below it and the note figure to its
    ''' right. The screen, the white copy and the printed page call it with their own origin and
    ''' note image.
    ''' </summary>
    Private Sub Kc_display(ByVal g As Graphics, ByVal X1 As Single, ByVal Y0 As Single, ByVal NoteImage As Image)

        Dim FontSizeNo1 As Single = 10
        Dim FontName1 As String = "MS UI Gothic"
        Dim FontSizeNo2 As Single = 7
        Dim Font2_interval2 As Single = -3
        Dim h_au2 As Single = 20 'キャプション行間隔

        Dim stringFormat1 As New StringFormat
        stringFormat1.Alignment = StringAlignment.Center
        stringFormat1.LineAlignment = StringAlignment.Center

        Dim ColW() As Single = {90, 50, 80, 100, 100}
        Dim Cap() As String = {"見付面積 A", "kc", "隅角部 Cf", "正圧　隅角部", "負圧　隅角部"}
        Dim Unit() As String = {"[m  ]", "[ - ]", "[ - ]", "[N/m  ]", "[N/m  ]"}
        ' Offset of the superscript 2 from the unit cell centre; 0 where the unit has none.
        Dim Font2_interval1() As Single = {7, 0, 0, 12, 12}

        'キャプション文書
        g.DrawString("隅角部の設計風圧力　見付面積による低減", New Font(FontName1, FontSizeNo1), Brushes.Black, X1, Y0)

        Dim Y1 As Single = Y0 + h_au2
        Dim X(5) As Single
        X(0) = X1
        Dim c, k As Integer
        For c = 0 To 4
            X(c + 1) = X(c) + ColW(c)
        Next c

        For c = 0 To 4
            Dim Xm As Single = (X(c) + X(c + 1)) / 2.0F
            g.DrawString(Cap(c), New Font(FontName1, FontSizeNo1), Brushes.Black, Xm, Y1 + 0.5F * h_au2, stringFormat1)
            g.DrawString(Unit(c), New Font(FontName1, FontSizeNo1), Brushes.Black, Xm, Y1 + 1.5F * h_au2, stringFormat1)
            If Font2_interval1(c) <> 0 Then
                g.DrawString("2", New Font(FontName1, FontSizeNo2), Brushes.Black,
                             Xm + Font2_interval1(c), Y1 + 1.5F * h_au2 + Font2_interval2, stringFormat1)
            End If
            For k = 0 To 4
                g.DrawString(Kc_row(k, c), New Font(FontName1, FontSizeNo1), Brushes.Black, Xm, Y1 + (k + 2.5F) * h_au2, stringFormat1)
            Next k
            '縦線
            g.DrawLine(New Pen(Color.Black), X(c), Y1, X(c), Y1 + 7.0F * h_au2)
        Next c
        g.DrawLine(New Pen(Color.Black), X(5), Y1, X(5), Y1 + 7.0F * h_au2)

        '罫線描画
        g.DrawLine(New Pen(Color.Black), X(0), Y1, X(5), Y1)
        For k = 2 To 7
            g.DrawLine(New Pen(Color.Black), X(0), Y1 + k * h_au2, X(5), Y1 + k * h_au2)
        Next k

        '注記図 (472 x 172 の縦横比)
        g.DrawImage(NoteImage, X(5) + 10, Y1, 290, 106)

    End Sub

    Protected Overrides Sub Result_display()
        ' Result_display runs first in Load, so the rows are set here for all three drawings.
        Kc_Set()
        MyBase.Result_display()

        ' The base table ends at 480 px.
        Dim g As Graphics = Graphics.FromImage(WindLoadPictureBox.Image)
        Kc_display(g, 20, 500, Result_image.NtRGPictureBox.Image())
        g.Dispose()
    End Sub

    Protected Overrides Sub Result_display_Clip()
        MyBase.Result_display_Clip()

        Dim g As Graphics = Graphics.FromImage(ClipPictureBox.Image)
        Kc_display(g, 20, 500, Result_image.NtRWPictureBox.Image())
        g.Dispose()
    End Sub

    Protected Overrides Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        MyBase.pd_PrintPage(sender, e)

        ' The printed base table ends at 505 (1/100 inch), from X1 = 40.
        Kc_display(e.Graphics, 40, 525, Result_image.NtRWPictureBox.Image())
    End Sub

End Class
