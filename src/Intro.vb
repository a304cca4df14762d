''' <summary>
''' Opening screen. It draws the program notes onto a bitmap shown in a scrolling panel.
''' WelbeRa.Lorsanor_Flag picks which text and which buttons appear.
''' </summary>
Public Class Intro
    Private Sub Intro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The bitmap takes the picture box's design-time size here, before the box is resized
        ' further down, so that size must already be tall enough for the longest text block or the
        ' lower lines are cut off the image.
        Dim Img As New Bitmap(IntroPictureBox.Width, IntroPictureBox.Height)
        Dim Graphic As Graphics = Graphics.FromImage(Img)

        ' A fixed single border stops the user resizing the window, so the layout of the buttons
        ' and the scrolling panel stays as designed.
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        ' WelbeRa.LX/LY carry the window position between screens. The button handlers write them
        ' back before Title opens.
        Me.DesktopLocation = New Point(WelbeRa.LX, WelbeRa.LY)

        ' All text uses one 11-point font, and every line sits StepY (20) pixels below the one
        ' before it, starting at (Xx, Yy) = (10, 10).
        Dim ImgFont As Single = 11
        Dim FontName As String = "MS UI Gothic"

        Dim Xx As Integer = 10
        Dim Yy As Integer = 10

        Dim StepY As Integer = 20

        ' SN counts the lines drawn so far. Each DrawString puts its line at Yy + SN * StepY and
        ' then bumps SN, so the sixth line drawn (SN = 5) lands at 10 + 5 * 20 = 110. After a
        ' branch ends, SN is the total line count, which sets the picture box height below.
        Dim SN As Integer = 0

        ' Flags 0 and 1 give the same notes text and a single OK button. Flag 2 gives a shorter
        ' notes list plus the licence terms, with Agree and Disagree buttons. Any other value
        ' draws nothing and leaves the buttons in their designer state, so SN stays 0 and the box
        ' shrinks to a height of 10.
        If WelbeRa.Lorsanor_Flag = 0 Or WelbeRa.Lorsanor_Flag = 1 Then
            ' Only OK is shown, because in this mode no licence choice is asked of the user.
            OKButton.Show()
            AgreeButton.Hide()
            DisagreeButton.Hide()

            ' This branch draws 23 lines, so SN ends at 23 and the box height becomes 10 + 23 * 20
            ' = 470 pixels.
            Graphic.DrawString("１．プログラム名", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　建築用板ガラス設計プログラム「welbeRa_plus（DPG,EPG,PFG対応版）」", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("２．プログラム概要", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　建物形状と建設地条件から、その建物の帳壁および屋根の風圧荷重および積雪荷重を算定し", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("    ます。さらに、ガラスの品種・寸法・支持方法から、上記荷重に対して、使用可否の判定や", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("    必要板厚の算定を行います。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("３．計算方法", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　国交省告示1458号（風圧）、1455号（積雪）、架空工業総合カタログ、板硝子協会推奨", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　基準などによる。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("４．使用上の注意", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　1)取扱説明書を必ずよくお読みください。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("    2)プログラムは予告なく改訂される場合があります。バージョン番号をご確認の上、最新版", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　　をご利用下さい。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　3)出力結果は入力条件に対する計算上の結果であり、入力条件の設定により出力結果が異な", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　　ります。入力条件、計算内容、出力結果が適切なものであることを十分にご確認下さい。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　　なお、出力結果は製品の性能を保証するものではありません。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　4)いかなるコンピュータプログラムも不具合（バグ）を完全に取り除くことはできません。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　　本プログラムにおいても不具合（バグ）が存在する可能性があることをご了承の上、", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　　ご利用下さい。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　5)製品の使用に際しては、耐風圧荷重・耐積雪荷重以外に検討すべき事項がある場合があり", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　　ますので、ご注意下さい。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　6)製品の製造可否その他については弊社総合カタログを参照、または弊社支店へお問い合わ", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　　せ下さい。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1

        ElseIf WelbeRa.Lorsanor_Flag = 2 Then
            ' OK is hidden so the user can only go on by picking Agree or Disagree.
            OKButton.Hide()
            AgreeButton.Show()
            DisagreeButton.Show()

            ' This branch draws 22 note lines and 21 licence lines, so SN ends at 43 and the box
            ' height becomes 10 + 43 * 20 = 870 pixels.
            Graphic.DrawString("１．プログラム名", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　建築用板ガラス設計プログラム「welbeRa」", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("２．プログラム概要", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　建物形状と建設地条件から、その建物の帳壁および屋根の風圧荷重および積雪荷重を算定し", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("    ます。さらに、ガラスの品種・寸法・支持方法から、上記荷重に対して、使用可否の判定や", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("    必要板厚の算定を行います。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("３．計算方法", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　国交省告示1458号（風圧）、1455号（積雪）、架空工業総合カタログ、板硝子協会推奨", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　基準などによる。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("４．使用上の注意", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　1)プログラムは予告なく改訂される場合があります。バージョン番号をご確認の上、最新版", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　　をご利用下さい。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　2)出力結果は入力条件に対する計算上の結果であり、入力条件の設定により出力結果が異な", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　　ります。入力条件、計算内容、出力結果が適切なものであることを十分にご確認下さい。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　　なお、出力結果は製品の性能を保証するものではありません。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　3)いかなるコンピュータプログラムも不具合（バグ）を完全に取り除くことはできません。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　　本プログラムにおいても不具合（バグ）が存在する可能性があることをご了承の上、", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　　ご利用下さい。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　4)製品の使用に際しては、耐風圧荷重・耐積雪荷重以外に検討すべき事項がある場合があり", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　　ますので、ご注意下さい。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　5)製品の製造可否その他については弊社総合カタログを参照、または弊社支店へお問い合わ", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　　せ下さい。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1

            ' The licence section carries on with the same SN counter, so it starts right below
            ' the last note line with no gap.
            Graphic.DrawString("５．使用許諾条件", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　本ソフトの使用に関して、以下の内容をご確認後、選択して下さい。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　架空工業（以下弊社）は、本使用条件とともにご提供するソフトウェアプログラム（以下", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　許諾プログラム）を使用する権利を下記条項に基づきお客様に許諾し、お客様も以下条項に", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　ご同意いただくものとします。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　1)期間", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("    　弊社は、お客様が本使用条件のいずれかの条項に違反されたときは、いつにても許諾プログ", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　　ラムの使用権を終了できるものとします。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　2)許諾プログラムの使用", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("    　お客様は　許諾プログラムの使用にあたって必ず取り扱い説明書を読まれるものとします。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　3)許諾プログラムの複製・改変及び結合", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("    　お客様は　許諾プログラムの複製・改変・結合することはできません。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　4)許諾プログラムの移動", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("    　お客様は　許諾プログラムまたはその使用権の第三者に対する再使用許諾、譲渡、移転はで", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　　きません。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　5)保証の制限", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　　弊社は　許諾プログラムに関していかなる保証も行いません。許諾プログラムに関して発生", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　　する問題はお客様の責任及び費用負担をもって処理されるものとします。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　6)責任の制限", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　　弊社はいかなる場合も　お客様の遺失利益、特別な事情で生じた損害及び第三者からお客様", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1
            Graphic.DrawString("　　　に対してなされた損害賠償請求に基づく損害について一切責任を負いません。", New Font(FontName, ImgFont), Brushes.Black, Xx, Yy + SN * StepY)
            SN += 1

        End If

        ' Width is fixed at 700, and height follows the line count, so the scrollable area ends
        ' just after the last drawn line.
        IntroPictureBox.Size = New Size(700, Yy + SN * StepY)

        ' Only the drawing surface is released here. The bitmap itself is kept and handed to the
        ' picture box on the next line, so it must not be disposed.
        Graphic.Dispose()

        IntroPictureBox.Image = Img

    End Sub

    Private Sub Intro_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ' Focus is set in Shown rather than Load because a control cannot take focus before the
        ' form is visible. Giving it to the panel instead of a button lets keyboard and wheel
        ' input act on the scrolling area.
        Panel1.Focus()

    End Sub

    ''' <summary>
    ''' Saves the window position, hides this screen and opens Title modally, so this handler waits
    ''' until Title closes. Title is then disposed, and nothing shows this form again, so it stays
    ''' hidden.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' The position is saved before Hide so Title can open at the same place.
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y
        Me.Hide()
        Dim NewSF As New Title
        NewSF.ShowDialog()
        NewSF.Dispose()
    End Sub

    ''' <summary>
    ''' Does the same as OK. Agreeing to the terms moves on to Title with the saved window position,
    ''' and this form stays hidden afterwards.
    ''' </summary>
    Private Sub AgreeButton_Click(sender As Object, e As EventArgs) Handles AgreeButton.Click
        WelbeRa.LX = Me.Location.X
        WelbeRa.LY = Me.Location.Y
        Me.Hide()
        Dim NewSF As New Title
        NewSF.ShowDialog()
        NewSF.Dispose()

    End Sub

    ''' <summary>
    ''' Disagreeing only hides this form. It does not open Title and does not save the window
    ''' position to WelbeRa.LX/LY.
    ''' </summary>
    Private Sub DisagreeButton_Click(sender As Object, e As EventArgs) Handles DisagreeButton.Click
        Me.Hide()

    End Sub
End Class
