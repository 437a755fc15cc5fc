''' <summary>
''' Storage menu form that sends the user to the weapon, ore or material storage forms, or back to
''' the main menu, each time showing the target form at this form's position and hiding this one.
''' Four labels act as buttons and share hover handlers that gray the hovered label and set the help
''' text by its caption. Moving over the form itself resets the help text and refreshes three
''' counters from BukiY, KouY and SozaiY.
''' </summary>
Public Class soko1
    ''' <summary>
    ''' Holds whichever label raised the latest event; every handler reassigns it before use, so it
    ''' carries no state between events.
    ''' </summary>
    Dim Btn As Label

    '戻るボタンを押した時
    Private Sub cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cancel.Click
        main1.Show()
        ' Copying Location keeps the next form where this one was, so the window seems not to
        ' move.
        main1.Location = Me.Location
        Me.Hide()
    End Sub
    '戻るボタンのマウスカーソルが離れた時
    Private Sub cancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cancel.MouseLeave, bukiko.MouseLeave, kouko.MouseLeave, sozaiko.MouseLeave
        Btn = CType(sender, Label)
        Btn.BackColor = Color.Black
    End Sub
    '戻るボタンのマウスカーソルが重なった時
    Private Sub cancel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cancel.MouseMove, bukiko.MouseMove, kouko.MouseMove, sozaiko.MouseMove
        Btn = CType(sender, Label)
        Btn.BackColor = Color.Gray
        ' Cases match the label captions exactly, so a renamed caption gets no help text.
        Select Case Btn.Text
            Case "戻る"
                help.Text = "メインメニューに戻ります。"
            Case "武器倉庫"
                help.Text = "武器を保管している倉庫の中身を確認します。不要な武器を処分することもできます。"
            Case "鉱石倉庫"
                help.Text = "鉱石を保管している倉庫の中身を確認します。鉱石を選択して鍛冶場に行ったり、不要な鉱石を処分することもできます。"
            Case "素材倉庫"
                help.Text = "素材を保管している倉庫の中身を確認します。素材を選択して鍛冶場に行ったり、不要な素材を処分することもできます。"
        End Select
    End Sub
    'マウスのクリックを押した時
    Private Sub bukiko_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bukiko.Click, kouko.Click, sozaiko.Click
        ' The back label is not handled here; its click goes to cancel_Click.
        Btn = CType(sender, Label)
        Select Case Btn.Text
            Case "武器倉庫"
                bukiko1.Show()
                bukiko1.Location = Me.Location
                Me.Hide()
            Case "鉱石倉庫"
                kouko1.Show()
                kouko1.Location = Me.Location
                Me.Hide()
            Case "素材倉庫"
                sozaiko1.Show()
                sozaiko1.Location = Me.Location
                Me.Hide()
        End Select
    End Sub
    'フォームにマウスカーソルが触れた時
    Private Sub soko1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        help.Text = "倉庫メニューです。確認したい倉庫を選択してください。"
        ' Str adds a leading space before non-negative numbers, so 5 shows as " 5".
        buyou.Text = Str(BukiY)
        kouyou.Text = Str(KouY)
        soyou.Text = Str(SozaiY)
    End Sub
End Class
