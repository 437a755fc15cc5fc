''' <summary>
''' Runs a weapon shop form: hovering a label turns it gray and sets the help text, clicking a tier
''' label fills SList with that tier's item names, choosing an item writes its fixed type, stats and
''' price into display labels, and the buy button turns those labels into a stored weapon. Data
''' moves one way through the labels: SList_SelectedIndexChanged writes them and Sbuy_Click reads
''' them back with Val, so a purchase uses whatever the last selection wrote. The Btn field is
''' shared by the hover, leave and click handlers. Which names appear depends on godF, kobitF and
''' main1.clear, and a purchase updates Buki, main1.sikin and labels on bukiko1.
''' </summary>
Public Class siki
    ''' <summary>
    ''' Holds the label that last raised MouseMove or Click. MouseLeave recolors whatever Btn holds,
    ''' not its own sender, so it relies on MouseMove having fired on that label first.
    ''' </summary>
    Dim Btn As Label
    ''' <summary>
    ''' Puts togijyo at this form's screen position before hiding, so the switch looks like one
    ''' window. Hide rather than Close keeps this form's list and labels as they were for the next
    ''' Show.
    ''' </summary>
    Private Sub cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel.Click
        togijyo.Show()
        togijyo.Location = Me.Location
        Me.Hide()
    End Sub

    ''' <summary>
    ''' One shared handler restores the hover color for all six labels.
    ''' </summary>
    Private Sub cancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cancel.MouseLeave, Sbuy.MouseLeave, begin.MouseLeave, EX.MouseLeave, ST.MouseLeave, WRX.MouseLeave
        Btn.BackColor = Color.Black
    End Sub

    ''' <summary>
    ''' Matching is on the label's visible Text, so changing a label's caption without changing its
    ''' Case here leaves the label gray on hover but keeps the old help text. For each tier label,
    ''' godF picks one of two lines.
    ''' </summary>
    Private Sub cancel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Sbuy.MouseMove, WRX.MouseMove, ST.MouseMove, begin.MouseMove, EX.MouseMove, cancel.MouseMove
        Btn = sender
        Btn.BackColor = Color.Gray
        Select Case Btn.Text
            Case "闘技場に戻る"
                help.Text = "空音＆地恵「ありがとうございました！またお越しください。」"
            Case "ビギナー"
                If godF Then
                    help.Text = "地恵「おっ、今日はどうしたの？このレベルの武器じゃあんたは満足できないでしょ。空音のところに行ってみなよ。」"
                Else
                    help.Text = "地恵「これから闘いを始めようって人にオススメだよ。素人でも使いやすいから、１つあれば暗い夜道も安心！」"
                End If
            Case "スタンダード"
                If godF Then
                    help.Text = "地恵「あんただったら軽い闘いに使うのもいいかもね。でもやっぱり私としてはエキスパートの武器を推すけどね。」"
                Else
                    help.Text = "地恵「ある程度闘いに慣れてる人にはこっち！闘技場使用率ナンバーワンの噂を誇るウチの武器ならハードな闘いも安心！あくまで噂ですよ！！」"
                End If
            Case "エキスパート"
                If godF Then
                    help.Text = "空音「ん、ウチの武器が必要なの？あんたが使ってくれるとウチの宣伝にもなるからうれしいよ。ま、だからって値段まけたりはしないんだけどね（笑）」"
                Else
                    help.Text = "空音「こっちに置いてあるのはプロ仕様の武器。素人が大枚はたいて買ってもそうそう使いこなせないよ。買った後で文句言わないでね。」"
                End If
            Case "ワークス"
                If godF Then
                    help.Text = "空音「あ、そこに置いて・・・ああ、あんたか。あんただったら売ってあげてもいいよ。ただ、こっちも商売だから払うものはたっぷり払ってもらうけど。・・・ホントは売りたくないんだからね。」"
                Else
                    help.Text = "空音「あ、そこに置いてあるのは基本的に展示用で、商品じゃないの。いくら商売でも、あんたみたいなにわかには売れないのよね。」"
                End If
            Case "購入する"
                help.Text = "地恵「お買い上げですか？」"
        End Select
    End Sub

    ''' <summary>
    ''' Maps the selected name to its type, stats, durability and price by exact text. A name with
    ''' no Case leaves the labels showing the previous item's values, and Sbuy_Click would then
    ''' charge and store those. Tiers follow a pattern: the first ten names cost 300 with durability
    ''' 5, the next ten 2000 with 8, the next ten 8000 with 10, and the last five 100000 to 500000
    ''' with 15 to 20. Numbers are assigned to Text, so Sbuy_Click must convert them back with Val.
    ''' </summary>
    Private Sub SList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SList.SelectedIndexChanged
        Select Case SList.Text
            Case "朧月"
                Sbukisyu.Text = "短刀"
                SWAP.Text = 180
                SW.Text = 1.3
                STaikyu.Text = 5
                kakaku.Text = 300
            Case "霞"
                Sbukisyu.Text = "手斧"
                SWAP.Text = 320
                SW.Text = 2.1
                STaikyu.Text = 5
                kakaku.Text = 300
            Case "陽炎"
                Sbukisyu.Text = "槍"
                SWAP.Text = 250
                SW.Text = 2
                STaikyu.Text = 5
                kakaku.Text = 300
            Case "蜃気桜"
                Sbukisyu.Text = "細剣"
                SWAP.Text = 210
                SW.Text = 1.7
                STaikyu.Text = 5
                kakaku.Text = 300
            Case "椿"
                Sbukisyu.Text = "長剣"
                SWAP.Text = 270
                SW.Text = 3
                STaikyu.Text = 5
                kakaku.Text = 300
            Case "紅梅"
                Sbukisyu.Text = "刀"
                SWAP.Text = 260
                SW.Text = 2.8
                STaikyu.Text = 5
                kakaku.Text = 300
            Case "躑躅"
                Sbukisyu.Text = "薙刀"
                SWAP.Text = 310
                SW.Text = 3.5
                STaikyu.Text = 5
                kakaku.Text = 300
            Case "柳"
                Sbukisyu.Text = "太刀"
                SWAP.Text = 390
                SW.Text = 4
                STaikyu.Text = 5
                kakaku.Text = 300
            Case "菫"
                Sbukisyu.Text = "大剣"
                SWAP.Text = 420
                SW.Text = 4.3
                STaikyu.Text = 5
                kakaku.Text = 300
            Case "土筆"
                Sbukisyu.Text = "大斧"
                SWAP.Text = 500
                SW.Text = 5
                STaikyu.Text = 5
                kakaku.Text = 300
            Case "十六夜"
                Sbukisyu.Text = "短刀"
                SWAP.Text = 600
                SW.Text = 3.4
                STaikyu.Text = 8
                kakaku.Text = 2000
            Case "無月"
                Sbukisyu.Text = "手斧"
                SWAP.Text = 780
                SW.Text = 6
                STaikyu.Text = 8
                kakaku.Text = 2000
            Case "宵闇"
                Sbukisyu.Text = "槍"
                SWAP.Text = 680
                SW.Text = 4.8
                STaikyu.Text = 8
                kakaku.Text = 2000
            Case "星月夜"
                Sbukisyu.Text = "細剣"
                SWAP.Text = 650
                SW.Text = 4
                STaikyu.Text = 8
                kakaku.Text = 2000
            Case "無花果"
                Sbukisyu.Text = "長剣"
                SWAP.Text = 770
                SW.Text = 6
                STaikyu.Text = 8
                kakaku.Text = 2000
            Case "林檎"
                Sbukisyu.Text = "刀"
                SWAP.Text = 750
                SW.Text = 5.4
                STaikyu.Text = 8
                kakaku.Text = 2000
            Case "紅葉"
                Sbukisyu.Text = "薙刀"
                SWAP.Text = 810
                SW.Text = 5.9
                STaikyu.Text = 8
                kakaku.Text = 2000
            Case "残菊"
                Sbukisyu.Text = "太刀"
                SWAP.Text = 950
                SW.Text = 6.4
                STaikyu.Text = 8
                kakaku.Text = 2000
            Case "紫苑"
                Sbukisyu.Text = "大剣"
                SWAP.Text = 1020
                SW.Text = 6.8
                STaikyu.Text = 8
                kakaku.Text = 2000
            Case "撫子"
                Sbukisyu.Text = "大斧"
                SWAP.Text = 1100
                SW.Text = 7
                STaikyu.Text = 8
                kakaku.Text = 2000
            Case "雹"
                Sbukisyu.Text = "短刀"
                SWAP.Text = 1500
                SW.Text = 4.8
                STaikyu.Text = 10
                kakaku.Text = 8000
            Case "向日葵"
                Sbukisyu.Text = "手斧"
                SWAP.Text = 2200
                SW.Text = 7
                STaikyu.Text = 10
                kakaku.Text = 8000
            Case "雛罌栗"
                Sbukisyu.Text = "槍"
                SWAP.Text = 1900
                SW.Text = 6.7
                STaikyu.Text = 10
                kakaku.Text = 8000
            Case "虹"
                Sbukisyu.Text = "細剣"
                SWAP.Text = 1600
                SW.Text = 5
                STaikyu.Text = 10
                kakaku.Text = 8000
            Case "雲海"
                Sbukisyu.Text = "長剣"
                SWAP.Text = 2400
                SW.Text = 7.1
                STaikyu.Text = 10
                kakaku.Text = 8000
            Case "風花"
                Sbukisyu.Text = "刀"
                SWAP.Text = 2000
                SW.Text = 6.5
                STaikyu.Text = 10
                kakaku.Text = 8000
            Case "竜胆"
                Sbukisyu.Text = "薙刀"
                SWAP.Text = 2900
                SW.Text = 7.4
                STaikyu.Text = 10
                kakaku.Text = 8000
            Case "蔓珠沙華"
                Sbukisyu.Text = "太刀"
                SWAP.Text = 3400
                SW.Text = 7.8
                STaikyu.Text = 10
                kakaku.Text = 8000
            Case "秋櫻"
                Sbukisyu.Text = "大剣"
                SWAP.Text = 3500
                SW.Text = 8
                STaikyu.Text = 10
                kakaku.Text = 8000
            Case "金鳳花"
                Sbukisyu.Text = "大斧"
                SWAP.Text = 4000
                SW.Text = 8.3
                STaikyu.Text = 10
                kakaku.Text = 8000
            Case "夏夜乃螢"
                Sbukisyu.Text = "刀"
                SWAP.Text = 4000
                SW.Text = 6.5
                STaikyu.Text = 15
                kakaku.Text = 100000
            Case "梅雨乃紫陽花"
                Sbukisyu.Text = "大斧"
                SWAP.Text = 6000
                SW.Text = 7.7
                STaikyu.Text = 15
                kakaku.Text = 100000
            Case "古都乃鶯"
                Sbukisyu.Text = "刀"
                SWAP.Text = 6500
                SW.Text = 9
                STaikyu.Text = 18
                kakaku.Text = 300000
            Case "真紅乃鬼灯"
                Sbukisyu.Text = "大斧"
                SWAP.Text = 8500
                SW.Text = 11
                STaikyu.Text = 18
                kakaku.Text = 300000
            ' The leading and trailing spaces are part of the key and must match the string added
            ' in begin_Click exactly, or this entry shows stale values.
            Case " - True End - "
                Sbukisyu.Text = "長剣"
                SWAP.Text = 10000
                SW.Text = 10
                STaikyu.Text = 20
                kakaku.Text = 500000
        End Select
    End Sub

    ''' <summary>
    ''' Each tier label clears the list and loads its names, ten a tier; ワークス loads what is unlocked
    ''' and leaves the list as it was when nothing is. The order added is the order shown.
    ''' </summary>
    Private Sub begin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles begin.Click, EX.Click, ST.Click, WRX.Click
        Btn = sender
        Select Case Btn.Text
            Case "ビギナー"
                SList.Items.Clear()
                SList.Items.Add("朧月")
                SList.Items.Add("霞")
                SList.Items.Add("陽炎")
                SList.Items.Add("蜃気桜")
                SList.Items.Add("椿")
                SList.Items.Add("紅梅")
                SList.Items.Add("躑躅")
                SList.Items.Add("柳")
                SList.Items.Add("菫")
                SList.Items.Add("土筆")

            Case "スタンダード"
                SList.Items.Clear()
                SList.Items.Add("十六夜")
                SList.Items.Add("無月")
                SList.Items.Add("宵闇")
                SList.Items.Add("星月夜")
                SList.Items.Add("無花果")
                SList.Items.Add("林檎")
                SList.Items.Add("紅葉")
                SList.Items.Add("残菊")
                SList.Items.Add("紫苑")
                SList.Items.Add("撫子")


            Case "エキスパート"
                SList.Items.Clear()
                SList.Items.Add("雹")
                SList.Items.Add("向日葵")
                SList.Items.Add("雛罌栗")
                SList.Items.Add("虹")
                SList.Items.Add("雲海")
                SList.Items.Add("風花")
                SList.Items.Add("竜胆")
                SList.Items.Add("蔓珠沙華")
                SList.Items.Add("秋櫻")
                SList.Items.Add("金鳳花")

            Case "ワークス"
                ' Val turns non-numeric or empty text into 0, so the five-item list needs the text
                ' to start with a number of 1 or more. The branches are checked in order and the
                ' first true one wins: with clear at 1, all five names load even if kobitF and
                ' godF are also set; kobitF alone gives four; godF alone gives two.
                If Val(main1.clear.Text) >= 1 Then
                    SList.Items.Clear()
                    SList.Items.Add("夏夜乃螢")
                    SList.Items.Add("梅雨乃紫陽花")
                    SList.Items.Add("古都乃鶯")
                    SList.Items.Add("真紅乃鬼灯")
                    SList.Items.Add(" - True End - ")
                ElseIf kobitF = True Then
                    SList.Items.Clear()
                    SList.Items.Add("夏夜乃螢")
                    SList.Items.Add("梅雨乃紫陽花")
                    SList.Items.Add("古都乃鶯")
                    SList.Items.Add("真紅乃鬼灯")
                ElseIf godF Then
                    SList.Items.Clear()
                    SList.Items.Add("夏夜乃螢")
                    SList.Items.Add("梅雨乃紫陽花")
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Fires only when the pointer is over the form's own surface, so moving off a label onto the
    ''' background replaces that label's help text with the greeting and shopping instructions.
    ''' </summary>
    Private Sub siki_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        help.Text = "空音＆地恵「いらっしゃいませ！鍛冶工房　四季折々へようこそ！ごゆっくりどうぞ～♪」" & vbCrLf _
        & "右側の「ビギナー」などをクリックすることで商品リストを切り替えることができます。商品リストから欲しい武器をクリックして選択し、データを確認したら「購入する」をクリックしてください。"
    End Sub

    ''' <summary>
    ''' Buys the selected item into the first free Buki slot, paying kakaku from both fund displays.
    ''' The funds check runs first, but Val("") is 0, so an empty price passes it and the SList.Text
    ''' test is what stops an unselected purchase.
    ''' </summary>
    Private Sub Sbuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sbuy.Click
        Dim manpaiF As Boolean = False
        ' Byte limits the slot index to 0 to 255.
        Dim i, bangou As Byte
        If Val(Ssikin.Text) >= Val(kakaku.Text) AndAlso SList.Text <> "" Then
            ' A slot counts as free when its Name is empty or "0". manpaiF is set only when the
            ' last index is reached without finding one. If the last slot itself is free, the
            ' first branch takes it instead. For example, with slots 0 and 1 named and slot 2
            ' named "0", bangou is 2 and the loop exits.
            For i = 0 To BukiY - 1
                If Buki(i).Name = "" OrElse Buki(i).Name = "0" Then
                    bangou = i
                    Exit For
                ElseIf i = BukiY - 1 Then
                    manpaiF = True
                End If
            Next
            If Not manpaiF Then
                ' Both fund displays are reduced by the same Val of the price so they stay equal.
                ' Each is written back as a number converted to text.
                Ssikin.Text = Val(Ssikin.Text) - Val(kakaku.Text)
                main1.sikin.Text = Val(main1.sikin.Text) - Val(kakaku.Text)
                Buki(bangou).Name = SList.Text
                Buki(bangou).WType = Sbukisyu.Text
                ' Stats come from the labels filled by the last selection, not from SList
                ' directly, so they match the item name only if SList_SelectedIndexChanged handled
                ' that name.
                Buki(bangou).Jyuryo = Val(SW.Text)
                Buki(bangou).AttackP = Val(SWAP.Text)
                Buki(bangou).Taikyu = Val(STaikyu.Text)
                ' New weapons always start with WNO 0.
                Buki(bangou).WNO = 0
                ' Derived from durability, not price. For example, 朧月 has durability 5 and gets
                ' 50, and " - True End - " has durability 20 and gets 200.
                Buki(bangou).Hyouka = Val(STaikyu.Text) * 10
                ' Each slot, 0 to 15, has its label on bukiko1.
                Select Case bangou
                    Case 0
                        bukiko1.buki0.Text = Buki(bangou).Name
                        bukiko1.bukisyu0.Text = Buki(bangou).WType
                    Case 1
                        bukiko1.buki1.Text = Buki(bangou).Name
                        bukiko1.bukisyu1.Text = Buki(bangou).WType
                    Case 2
                        bukiko1.buki2.Text = Buki(bangou).Name
                        bukiko1.bukisyu2.Text = Buki(bangou).WType
                    Case 3
                        bukiko1.buki3.Text = Buki(bangou).Name
                        bukiko1.bukisyu3.Text = Buki(bangou).WType
                    Case 4
                        bukiko1.buki4.Text = Buki(bangou).Name
                        bukiko1.bukisyu4.Text = Buki(bangou).WType
                    Case 5
                        bukiko1.buki5.Text = Buki(bangou).Name
                        bukiko1.bukisyu5.Text = Buki(bangou).WType
                    Case 6
                        bukiko1.buki6.Text = Buki(bangou).Name
                        bukiko1.bukisyu6.Text = Buki(bangou).WType
                    Case 7
                        bukiko1.buki7.Text = Buki(bangou).Name
                        bukiko1.bukisyu7.Text = Buki(bangou).WType
                    Case 8
                        bukiko1.buki8.Text = Buki(bangou).Name
                        bukiko1.bukisyu8.Text = Buki(bangou).WType
                    Case 9
                        bukiko1.buki9.Text = Buki(bangou).Name
                        bukiko1.bukisyu9.Text = Buki(bangou).WType
                    Case 10
                        bukiko1.buki10.Text = Buki(bangou).Name
                        bukiko1.bukisyu10.Text = Buki(bangou).WType
                    Case 11
                        bukiko1.buki11.Text = Buki(bangou).Name
                        bukiko1.bukisyu11.Text = Buki(bangou).WType
                    Case 12
                        bukiko1.buki12.Text = Buki(bangou).Name
                        bukiko1.bukisyu12.Text = Buki(bangou).WType
                    Case 13
                        bukiko1.buki13.Text = Buki(bangou).Name
                        bukiko1.bukisyu13.Text = Buki(bangou).WType
                    Case 14
                        bukiko1.buki14.Text = Buki(bangou).Name
                        bukiko1.bukisyu14.Text = Buki(bangou).WType
                    Case 15
                        bukiko1.buki15.Text = Buki(bangou).Name
                        bukiko1.bukisyu15.Text = Buki(bangou).WType
                End Select
                ' Shown only after both the data and the storage labels are written.
                MsgBox(SList.Text & "を購入しました。", , "武器購入")
            Else
                MsgBox("武器庫がいっぱいです。", , "武器庫容量不足")
            End If
        ElseIf SList.Text = "" Then
            MsgBox("リストの武器を選択した状態で購入してください。", , "選択不完全")
        Else
            ' Reached only when an item is selected and Ssikin's value is below the price.
            MsgBox("資金が足りません。", , "資金不足")
        End If
    End Sub
End Class
