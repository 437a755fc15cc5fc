''' <summary>
''' Runs the arena menu form, where ten labels act as buttons. One click handler serves all ten and
''' branches on the clicked label's caption. For a fight class, it checks the shared weapon slots in
''' Buki, picks a random opponent from a block of ten entries in EData, and records the class in the
''' shared Action value. It then fills the ready form, shows it at this form's position and hides
''' this one. The smithy is reached only with a free slot, and hovering a label highlights it and
''' shows a caption-specific help text.
''' </summary>
Public Class togijyo
    ''' <summary>
    ''' Holds the label most recently clicked or hovered, and is shared by all three label handlers.
    ''' MouseLeave recolours whichever label is stored here rather than its own sender, so it relies
    ''' on the MouseMove handler having stored the label the pointer was over.
    ''' </summary>
    Dim Btn As Label
    Private Sub cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel.Click, rookie.Click, bigin.Click, regyura.Click, pro.Click, master.Click, sp.Click, god.Click, tobiiri.Click, sikik.Click
        ' DirectCast throws if any handled control stops being a Label. Dispatch depends on Text
        ' alone, so changing a caption in the designer silently stops its case from matching.
        Btn = DirectCast(sender, Label)
        Dim n As Integer
        Dim bukij As Boolean = False
        Dim aki As Boolean = False
        ' A slot counts as holding a weapon unless its Name is "" or "0". bukij becomes True if
        ' any slot holds one, and aki if any slot is free. Both can be True at once. If BukiY is
        ' 0, both stay False, so every class and the smithy are refused.
        For n = 0 To BukiY - 1
            If Buki(n).Name <> "" And Buki(n).Name <> "0" Then
                bukij = True
            ElseIf Buki(n).Name = "" Or Buki(n).Name = "0" Then
                aki = True
            End If
        Next
        Dim ennum As Integer
        ' Reseeds Rnd from the system timer on every click, so each opponent draw starts from a
        ' fresh seed.
        Randomize()
        ' Each case must match the caption exactly, including the full-width space in the smithy
        ' caption. A caption matching no case does nothing.
        Select Case Btn.Text
            Case "メインメニューに戻る"
                ' Moving main1 to this form's location before hiding makes the screen change
                ' appear in place. The same Show, Location, Hide order is repeated for every
                ' destination.
                main1.Show()
                main1.Location = Me.Location
                Me.Hide()
            Case "飛び入り参加"
                If bukij = True Then
                    ' Rnd with a positive argument returns the next value in [0, 1), so Int of ten
                    ' times it gives 0 to 9. For example, 0.37 becomes 3.7 and then 3. The walk-in
                    ' entry therefore draws from EData(0) to EData(9).
                    ennum = Int(Rnd(10) * 10)
                    ' Action is 9 for the walk-in entry, then rises by one per class in case order
                    ' up to 16 for the god class.
                    Action = 9
                    ' The ready form gets the player's name from main1's name box and the chosen
                    ' opponent's name, weapon, weapon type and stats as label text.
                    ready.Rname.Text = main1.namae.Text
                    ready.Rename.Text = EData(ennum).Name
                    ready.RWname.Text = EData(ennum).WName
                    ready.Rebukisyu.Text = EData(ennum).Wtype
                    ready.REWAP.Text = EData(ennum).WAP
                    ready.REW.Text = EData(ennum).WW
                    ready.REkin.Text = EData(ennum).EKin
                    ready.Regi.Text = EData(ennum).EGi
                    ready.Retai.Text = EData(ennum).ETai
                    ready.Resyun.Text = EData(ennum).ESyun
                    ready.Show()
                    ready.Location = Me.Location
                    Me.Hide()
                Else
                    ' Reached when no slot holds a weapon, including when BukiY is 0.
                    MsgBox("武器を所持していないので行けません。", , "所持武器なし")
                End If
            Case "ルーキークラス"
                If bukij = True Then
                    ' The offset of 10 moves the draw to EData(10) through EData(19). Each later
                    ' class adds another 10, so the god class reads EData(70) to EData(79) and
                    ' EData needs at least 80 entries.
                    ennum = Int(Rnd(10) * 10) + 10
                    Action = 10
                    ready.Rname.Text = main1.namae.Text
                    ready.Rename.Text = EData(ennum).Name
                    ready.RWname.Text = EData(ennum).WName
                    ready.Rebukisyu.Text = EData(ennum).Wtype
                    ready.REWAP.Text = EData(ennum).WAP
                    ready.REW.Text = EData(ennum).WW
                    ready.REkin.Text = EData(ennum).EKin
                    ready.Regi.Text = EData(ennum).EGi
                    ready.Retai.Text = EData(ennum).ETai
                    ready.Resyun.Text = EData(ennum).ESyun
                    ready.Show()
                    ready.Location = Me.Location
                    Me.Hide()
                Else
                    MsgBox("武器を所持していないので行けません。", , "所持武器なし")
                End If
            Case "ビギナークラス"
                If bukij = True Then
                    ' With the offset of 20, for example, Rnd 0.95 gives 9 + 20 = 29, the last
                    ' entry of this block.
                    ennum = Int(Rnd(10) * 10) + 20
                    Action = 11
                    ready.Rname.Text = main1.namae.Text
                    ready.Rename.Text = EData(ennum).Name
                    ready.RWname.Text = EData(ennum).WName
                    ready.Rebukisyu.Text = EData(ennum).Wtype
                    ready.REWAP.Text = EData(ennum).WAP
                    ready.REW.Text = EData(ennum).WW
                    ready.REkin.Text = EData(ennum).EKin
                    ready.Regi.Text = EData(ennum).EGi
                    ready.Retai.Text = EData(ennum).ETai
                    ready.Resyun.Text = EData(ennum).ESyun
                    ready.Show()
                    ready.Location = Me.Location
                    Me.Hide()
                Else
                    MsgBox("武器を所持していないので行けません。", , "所持武器なし")
                End If
            Case "レギュラークラス"
                If bukij = True Then
                    ' Offset 30 gives EData(30) to EData(39).
                    ennum = Int(Rnd(10) * 10) + 30
                    Action = 12
                    ready.Rname.Text = main1.namae.Text
                    ready.Rename.Text = EData(ennum).Name
                    ready.RWname.Text = EData(ennum).WName
                    ready.Rebukisyu.Text = EData(ennum).Wtype
                    ready.REWAP.Text = EData(ennum).WAP
                    ready.REW.Text = EData(ennum).WW
                    ready.REkin.Text = EData(ennum).EKin
                    ready.Regi.Text = EData(ennum).EGi
                    ready.Retai.Text = EData(ennum).ETai
                    ready.Resyun.Text = EData(ennum).ESyun
                    ready.Show()
                    ready.Location = Me.Location
                    Me.Hide()
                Else
                    MsgBox("武器を所持していないので行けません。", , "所持武器なし")
                End If
            Case "プロクラス"
                If bukij = True Then
                    ' Offset 40 gives EData(40) to EData(49).
                    ennum = Int(Rnd(10) * 10) + 40
                    Action = 13
                    ready.Rname.Text = main1.namae.Text
                    ready.Rename.Text = EData(ennum).Name
                    ready.RWname.Text = EData(ennum).WName
                    ready.Rebukisyu.Text = EData(ennum).Wtype
                    ready.REWAP.Text = EData(ennum).WAP
                    ready.REW.Text = EData(ennum).WW
                    ready.REkin.Text = EData(ennum).EKin
                    ready.Regi.Text = EData(ennum).EGi
                    ready.Retai.Text = EData(ennum).ETai
                    ready.Resyun.Text = EData(ennum).ESyun
                    ready.Show()
                    ready.Location = Me.Location
                    Me.Hide()
                Else
                    MsgBox("武器を所持していないので行けません。", , "所持武器なし")
                End If
            Case "マスタークラス"
                If bukij = True Then
                    ' Offset 50 gives EData(50) to EData(59).
                    ennum = Int(Rnd(10) * 10) + 50
                    Action = 14
                    ready.Rname.Text = main1.namae.Text
                    ready.Rename.Text = EData(ennum).Name
                    ready.RWname.Text = EData(ennum).WName
                    ready.Rebukisyu.Text = EData(ennum).Wtype
                    ready.REWAP.Text = EData(ennum).WAP
                    ready.REW.Text = EData(ennum).WW
                    ready.REkin.Text = EData(ennum).EKin
                    ready.Regi.Text = EData(ennum).EGi
                    ready.Retai.Text = EData(ennum).ETai
                    ready.Resyun.Text = EData(ennum).ESyun
                    ready.Show()
                    ready.Location = Me.Location
                    Me.Hide()
                Else
                    MsgBox("武器を所持していないので行けません。", , "所持武器なし")
                End If
            Case "スペシャルクラス"
                If bukij = True Then
                    ' Offset 60 gives EData(60) to EData(69).
                    ennum = Int(Rnd(10) * 10) + 60
                    Action = 15
                    ready.Rname.Text = main1.namae.Text
                    ready.Rename.Text = EData(ennum).Name
                    ready.RWname.Text = EData(ennum).WName
                    ready.Rebukisyu.Text = EData(ennum).Wtype
                    ready.REWAP.Text = EData(ennum).WAP
                    ready.REW.Text = EData(ennum).WW
                    ready.REkin.Text = EData(ennum).EKin
                    ready.Regi.Text = EData(ennum).EGi
                    ready.Retai.Text = EData(ennum).ETai
                    ready.Resyun.Text = EData(ennum).ESyun
                    ready.Show()
                    ready.Location = Me.Location
                    Me.Hide()
                Else
                    MsgBox("武器を所持していないので行けません。", , "所持武器なし")
                End If
            Case "ゴッドクラス"
                If bukij = True Then
                    ' Offset 70 gives the highest block, EData(70) to EData(79).
                    ennum = Int(Rnd(10) * 10) + 70
                    Action = 16
                    ready.Rname.Text = main1.namae.Text
                    ready.Rename.Text = EData(ennum).Name
                    ready.RWname.Text = EData(ennum).WName
                    ready.Rebukisyu.Text = EData(ennum).Wtype
                    ready.REWAP.Text = EData(ennum).WAP
                    ready.REW.Text = EData(ennum).WW
                    ready.REkin.Text = EData(ennum).EKin
                    ready.Regi.Text = EData(ennum).EGi
                    ready.Retai.Text = EData(ennum).ETai
                    ready.Resyun.Text = EData(ennum).ESyun
                    ready.Show()
                    ready.Location = Me.Location
                    Me.Hide()
                Else
                    MsgBox("武器を所持していないので行けません。", , "所持武器なし")
                End If
            Case "鍛冶工房　四季折々"
                ' The smithy uses aki, not bukij, so a player with no weapons can still go there
                ' as long as a slot is free.
                If aki = True Then
                    ' The money shown on main1 is copied as text into the smithy's label before
                    ' the form is shown, so the smithy opens with the current amount.
                    siki.Ssikin.Text = main1.sikin.Text
                    siki.Show()
                    siki.Location = Me.Location
                    Me.Hide()
                Else
                    ' Reached when every slot from 0 to BukiY - 1 holds a weapon, or when BukiY is
                    ' 0.
                    MsgBox("武器庫に空きがないので行けません。", , "武器庫容量限界")
                End If
        End Select
    End Sub

    Private Sub cancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cancel.MouseLeave, rookie.MouseLeave, bigin.MouseLeave, regyura.MouseLeave, pro.MouseLeave, master.MouseLeave, sp.MouseLeave, god.MouseLeave, tobiiri.MouseLeave, sikik.MouseLeave
        ' Turns the stored label black again, undoing the grey set in the MouseMove handler.
        Btn.BackColor = Color.Black
    End Sub

    Private Sub cancel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cancel.MouseMove, rookie.MouseMove, bigin.MouseMove, regyura.MouseMove, pro.MouseMove, master.MouseMove, sp.MouseMove, god.MouseMove, tobiiri.MouseMove, sikik.MouseMove
        ' Storing the sender here lets the shared MouseLeave handler restore this label's colour
        ' later.
        Btn = DirectCast(sender, Label)
        Btn.BackColor = Color.Gray
        ' Each caption gets its own help text. A caption matching no case keeps the previous help
        ' text.
        Select Case Btn.Text
            Case "メインメニューに戻る"
                help.Text = "メインメニューに戻ります。"
            Case "飛び入り参加"
                help.Text = "「闘技場の試合を盛り上げてくれる素人さんいらっしゃい！ここで目立ってライバルに差をつけよう！！」" & vbCrLf & "－闘技場紹介パンフレット「修羅」より"
            Case "ルーキークラス"
                help.Text = "「素人レベルじゃ物足りない、本格的に闘いを始めたいというあなたに！伝説への一歩はここから始まる！！」" & vbCrLf & "－闘技場紹介パンフレット「修羅」より"
            Case "ビギナークラス"
                help.Text = "「もうルーキーボーイなんて呼ばせない！一皮向けた自分を見てもらおう！！今日が僕と君の記念日だね☆」" & vbCrLf & "－闘技場紹介パンフレット「修羅」より"
            Case "レギュラークラス"
                help.Text = "「本気でプロを目指すなら、セミプロと呼べるこのクラスがオススメ！君の明日はどっちだ！？」" & vbCrLf & "－闘技場紹介パンフレット「修羅」より"
            Case "プロクラス"
                help.Text = "「遊びはもう終わりだ！！これが闘いに生きる者が魅せる本物の闘い！」" & vbCrLf & "－闘技場紹介パンフレット「修羅」より"
            Case "マスタークラス"
                help.Text = "「長い道のりの先・・・迎えるのは歓喜か、涙か。極めし者達の生き様がここにある！！」" & vbCrLf & "－闘技場紹介パンフレット「修羅」より"
            Case "スペシャルクラス"
                help.Text = "「あなたの特別な日に、特別な闘いを。ここ以外では絶対に見られない驚異の闘いが目白押し！あの有名人も緊急参戦！？」" & vbCrLf & "－闘技場紹介パンフレット「修羅」より"
            Case "ゴッドクラス"
                help.Text = "「命は等しく与えられる。だが魂の炎が等しく燃えるわけではない。この闘いを見れば、あなたにも理解できるだろう。（闘技場支配人　こびっと氏コメント）」" & vbCrLf & "－闘技場紹介パンフレット「修羅」より"
            Case "鍛冶工房　四季折々"
                ' The line continuation joins two string literals with a line break, so the help
                ' label shows the text on two lines.
                help.Text = "闘技場の近くに店を構える有名鍛冶工房です。" & vbCrLf & _
                "看板には「初心者から上級者まで手広くカバーする豊富な品揃えで、あなたの闘技場生活を徹底サポート！武器選びから闘いは既に始まっている！一見さん、観光目的、新製品チェック、店員の双子姉妹見物だけでも大歓迎！！こぞってお立ち寄りください。」とあります。"
        End Select
    End Sub

    ''' <summary>
    ''' Runs only while the pointer is over the form's own surface, since labels get their own mouse
    ''' events. Moving off a label onto the form therefore replaces its help text with this general
    ''' instruction.
    ''' </summary>
    Private Sub togijyo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        help.Text = "戦いたいクラスを選んでください。「鍛冶工房　四季折々」は闘技場で闘う人のための武器屋です。武器庫に空きがないと選べません。「メインメニューに戻る」でメインメニューに戻ります。"
    End Sub

End Class
