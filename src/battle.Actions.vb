' Runs one step of a two-sided duel on each timer tick. Each side has a countdown bar: ready for
' the player and eready for the opponent. Each tick takes one pixel off a bar's width, and a side
' acts only once its bar reaches 0. The player's action comes from Btn.Text and the opponent's
' from AI(). Both write to the shared distance label maai, add log lines to the top of help, and
' set the damage fields (Damage, EDamage), the cost fields (Syohi, ESyohi) and flags such as
' Swing, SwayMiss and Slip. The order inside a tick matters: the opponent's recovery runs first,
' then the player's action, then the opponent's action. Because of that order, a player attack
' made on the same tick can set Counter and block the opponent's action.
Partial Public Class battle

    'プレイヤー変数
    'ボタンの名前(プレイヤー用)
    'ボタンの名前(AI用)

    '全キャラ共通する部分
    '状態関連
    '踏込継続
    '飛退継続
    '戻り反応取られ中
    '素振り中
    '空振り中
    '飛び上り中(バトル画面でしかみない)
    '体勢くずれ中
    'パリィ中
    '刀身防御中


    'AI切り替え時のタイマー戻し
    'ダメージ
    '消費討力
    '武器
    '保存用


    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        ' AI is asked for its choice on every tick, not only when eready is empty, so the
        ' opponent's choice can change while its bar is still running. The player's feint and 気合
        ' branches below test the value from this tick.
        EBtn = CStr(AI())
        ' Each bar's width works as its countdown, and a width already at 0 stays at 0.
        If ready.Width > 0 Then ready.Width -= 1
        If eready.Width > 0 Then eready.Width -= 1
        ' Opponent recovery when its bar is empty. This block does not stop the timer or hide
        ' eready; the opponent's action itself is handled further down.
        If eready.Width <= 0 Then
            '相手反撃
            If eready.BackColor = Color.Pink Then
                eready.BackColor = Color.Cyan
                EAir = 0
                Exit Sub
            Else
                '素振り処理
                If ESwing Then
                    ESwing = False
                    Exit Sub
                End If
                If ESwayMiss Then
                    ESwayMiss = False
                    Exit Sub
                End If
                If ESlip Then
                    ESlip = False
                    EBack = False
                    Exit Sub
                End If
                ' The six defensive moves. Only パリィ and 刀身防御 set a flag; the other four just
                ' recover breath.
                If EBtn = "伏せ" Or EBtn = "踏込回避" Or EBtn = "横飛回避" Or EBtn = "飛退回避" Or EBtn = "パリィ" Or EBtn = "刀身防御" Then

                    ' Holding a defensive move recovers one point of breath per tick, up to 100.
                    ' Each point adds 2 pixels of width, which matches the 200-pixel width used
                    ' for 100. At 99 breath goes to 100; at 100 only the parry and guard flags are
                    ' set.
                    If CDbl(ekokyu.Text) < 100 Then
                        If EBtn = "パリィ" Then EParii = True
                        If EBtn = "刀身防御" Then EGado = True
                        If ESwing = False And ESwayMiss = False And ESlip = False Then
                            ekokyu.Text = CStr(CDbl(ekokyu.Text) + 1)
                            ekokyu.Width = ekokyu.Width + 2 * 1
                        End If
                    Else
                        If ESwing = False And ESwayMiss = False And ESlip = False Then
                            If EBtn = "パリィ" Then EParii = True
                            If EBtn = "刀身防御" Then EGado = True
                        End If
                    End If
                End If
            End If
        End If
        ' ECounter is set when the opponent attacked while this bar was still running. It holds
        ' back the player's action even after ready is empty.
        If ready.Width <= 0 And ECounter = False Then
            ready.Visible = False
            ' The timer stops here. Only the defensive moves below restart it, and not if AIChange
            ' is set; in that case they clear AIChange instead.
            Timer.Enabled = False
            '反撃処理(技発動)
            If ready.BackColor = Color.Pink Then
                ready.BackColor = Color.Cyan
                Air = 0
                Exit Sub
            Else
                '素振り処理
                If Swing Then
                    Swing = False
                    Exit Sub
                End If
                If SwayMiss Then
                    SwayMiss = False
                    Exit Sub
                End If
                If Slip Then
                    Slip = False
                    Back = False
                    Exit Sub
                End If
                ' The defensive labels match no case in the Select below. For them, this block is
                ' the whole effect: recover breath and restart the timer.
                If Btn.Text = "伏せ" Or Btn.Text = "踏込回避" Or Btn.Text = "横飛回避" Or Btn.Text = "飛退回避" Or Btn.Text = "パリィ" Or Btn.Text = "刀身防御" Then
                    If CDbl(kokyu.Text) < 100 Then
                        If Swing = False And SwayMiss = False And Slip = False Then
                            If Btn.Text = "パリィ" Then Parii = True
                            If Btn.Text = "刀身防御" Then Gado = True
                            kokyu.Text = CStr(CDbl(kokyu.Text) + 1)
                            kokyu.Width = kokyu.Width + 2 * 1
                            If AIChange = False Then
                                Timer.Enabled = True
                            Else
                                AIChange = False
                            End If
                        End If
                    Else
                        If Swing = False And SwayMiss = False And Slip = False Then
                            If Btn.Text = "パリィ" Then Parii = True
                            If Btn.Text = "刀身防御" Then Gado = True
                            If AIChange = False Then
                                Timer.Enabled = True
                            Else
                                AIChange = False
                            End If
                        End If
                    End If
                End If
                Select Case Btn.Text
                    Case "踏み込み"  '踏込継続
                        HumiB = True
                        ' Stepping in moves the distance one step: 遠 to 中 to 近 to 接. Leaving 遠
                        ' enables the back-off buttons, and reaching 接 disables the step-in
                        ' buttons. A value already at 接 matches no case and stays as it is.
                        Select Case maai.Text
                            Case "遠"
                                maai.ForeColor = Color.Yellow
                                maai.Text = "中"
                                tobinoki.Enabled = True
                                tobikaihi.Enabled = True
                            Case "中"
                                maai.ForeColor = Color.Red
                                maai.Text = "近"
                            Case "近"
                                maai.ForeColor = Color.LightPink
                                maai.Text = "接"
                                humikomi.Enabled = False
                                humikaihi.Enabled = False
                        End Select
                        ' With Wkind 0, stepping in unlocks toku1 and toku2; an attack locks them
                        ' again.
                        If Wkind = 0 Then
                            toku1.Enabled = True
                            toku2.Enabled = True
                        End If
                        Syohi = 5
                        help.Text = namae.Text + "は踏み込んだ！" + vbCrLf + help.Text
                    Case "飛び退き"  '飛退継続
                        ' Backing off is the reverse. Reaching 遠 disables the back-off buttons,
                        ' and leaving 接 enables the step-in buttons again.
                        Select Case maai.Text
                            Case "中"
                                maai.ForeColor = Color.Lime
                                maai.Text = "遠"
                                tobinoki.Enabled = False
                                tobikaihi.Enabled = False
                            Case "近"
                                maai.ForeColor = Color.Yellow
                                maai.Text = "中"
                            Case "接"
                                maai.ForeColor = Color.Red
                                maai.Text = "近"
                                humikomi.Enabled = True
                                humikaihi.Enabled = True
                        End Select
                        Back = False
                        Syohi = 5
                        help.Text = namae.Text + "は飛び退いた！" + vbCrLf + help.Text
                    ' If the opponent's bar is still running, Counter holds back the opponent's move
                    ' on later ticks.
                    Case "弱横斬", "弱縦斬", "強横斬", "強縦斬", "弱刺突", "強刺突", "加速斬" + vbCrLf + "（横）", "加速斬" + vbCrLf + "（縦）", "超強撃" + vbCrLf + "（縦）", "チャージ", "蹴り上げ", "急所突き", "抜刀（強縦）", "抜刀（強横）", "体落とし", "かち上げ", "一閃（強縦）", "前蹴り", "ブン投げる" '反撃取
                        If eready.Width >= 1 Then
                            Counter = True
                        Else
                            Counter = False
                        End If
                        ' Both breath labels are parsed with Val, so text that is not a number
                        ' counts as 0.
                        EDamage = DCheck(Wkind, CInt(Val(kokyu.Text)), CInt(Val(ekokyu.Text)), maai.Text)
                        ' If the opponent's bar is pink, the attack pushes the distance one step
                        ' farther, so 近 becomes 中. At 遠 it stays unchanged.
                        If eready.BackColor = Color.Pink Then
                            Select Case maai.Text
                                Case "中"
                                    maai.ForeColor = Color.Lime
                                    maai.Text = "遠"
                                Case "近"
                                    maai.ForeColor = Color.Yellow
                                    maai.Text = "中"
                                Case "接"
                                    maai.ForeColor = Color.Red
                                    maai.Text = "近"
                            End Select
                        End If
                        HumiB = False
                        If Wkind = 0 Then
                            toku1.Enabled = False
                            toku2.Enabled = False
                        End If
                    Case "弱フェイク", "強フェイク", "抜刀フェイク"
                        ' The feint only works when the opponent chose one of these five defensive
                        ' moves. 刀身防御 is not in the list, so against a blade guard the feint has
                        ' no effect.
                        If EBtn = "踏込回避" Or EBtn = "横飛回避" Or EBtn = "飛退回避" Or EBtn = "伏せ" Or EBtn = "パリィ" Then
                            Dim hanti As Integer = 0
                            ' The opponent gets a reflex-dodge roll only with 70 breath or more.
                            ' Below that, the feint always succeeds.
                            If CDbl(ekokyu.Text) >= 70 Then
                                ' The speed ratio picks the tier: 1.7 gives Ahan 5, and more than
                                ' 1.8 gives 6.
                                Dim Hiritu As Double = ESyun / Syun
                                Dim Ahan As Integer
                                Select Case Hiritu
                                    Case Is <= 0
                                        Ahan = 0
                                    Case Is <= 1
                                        Ahan = 2
                                    Case Is <= 1.2
                                        Ahan = 3
                                    Case Is <= 1.5
                                        Ahan = 4
                                    Case Is <= 1.8
                                        Ahan = 5
                                    Case Else
                                        Ahan = 6
                                End Select
                                Randomize()
                                ' Hiritu is reused to hold a roll from 1 to 9. The dodge succeeds
                                ' when the tier is at least the roll: tier 2 dodges 2 of 9 rolls,
                                ' tier 6 dodges 6 of 9, and tier 0 never dodges.
                                Hiritu = Int(Rnd(10) * 9) + 1
                                If Ahan >= Hiritu Then
                                    '反射回避成功
                                    hanti = 1
                                End If
                            End If

                            ' The opponent pays 10 ESyohi whether the feint succeeds or fails;
                            ' only a failed dodge sets ESwayMiss, which costs the opponent its
                            ' next turn.
                            If hanti = 0 Then
                                help.Text = enamae.Text + "は" + namae.Text + "のフェイクによって体勢を崩された！" + vbCrLf + help.Text
                                ESwayMiss = True
                                ESyohi = 10
                            Else
                                help.Text = enamae.Text + "は" + namae.Text + "のフェイクを察知して反射回避した！" + vbCrLf + help.Text
                                ESyohi = 10
                            End If
                        Else
                            help.Text = namae.Text + "のフェイクは徒労に終わった・・・。" + vbCrLf + help.Text
                        End If
                        Syohi = 5
                    Case "気合（特フェイク）"
                        ' If 気合 meets a defensive choice, the opponent slips and the distance
                        ' resets to 遠. Otherwise the player's own Swing flag is set, which costs
                        ' the player a turn.
                        If EBtn = "踏込回避" Or EBtn = "横飛回避" Or EBtn = "飛退回避" Or EBtn = "伏せ" Or EBtn = "パリィ" Then
                            help.Text = enamae.Text + "は" + namae.Text + "の気合に驚き転倒した！" + vbCrLf + help.Text
                            ESlip = True
                            maai.ForeColor = Color.Lime
                            maai.Text = "遠"
                        Else
                            help.Text = namae.Text + "の気合は徒労に終わった・・・。" + vbCrLf + help.Text
                            Swing = True
                        End If
                        Syohi = 30
                    Case "闘気開放"
                        ' The player pays half of hp: with hp 75 this is 75 - 37.5 = 37.5, and
                        ' CInt rounds halves to even, giving 38.
                        Damage = CInt(Val(hp.Text) - Val(hp.Text) / 2)
                        kokyu.Text = "100"
                        kokyu.Width = 2 * 100
                        maai.ForeColor = Color.Lime
                        maai.Text = "遠"
                        ' This also clears the opponent's erengeki count and starts kaihoT.
                        erengeki.Text = "0"
                        kaihoT.Enabled = True
                        ' kaihoT keeps a boost on the player while ToukiNokori counts down.
                        ToukiNokori = 50
                        help.Text = namae.Text + "は自分の体力と引き換えに闘気を開放した！！" + vbCrLf + help.Text
                        '消費なし
                End Select
            End If
        End If

        'AIの行動(相手硬直)
        If eready.Width <= 0 And Counter = False Then
            ' Each action the code recognizes below disables the timer. Case Else leaves the timer
            ' as the player block left it.
            eready.Visible = False
            ' These labels must match what AI returns. They differ from the player's button
            ' labels: there is no line break inside 加速斬. An unmatched value does nothing.
            Select Case EBtn
                Case "踏み込み"
                    EHumiB = True
                    ' The opponent's steps change only maai. They do not change which of the
                    ' player's buttons are enabled.
                    Select Case maai.Text
                        Case "遠"
                            maai.ForeColor = Color.Yellow
                            maai.Text = "中"
                        Case "中"
                            maai.ForeColor = Color.Red
                            maai.Text = "近"
                        Case "近"
                            maai.ForeColor = Color.LightPink
                            maai.Text = "接"
                    End Select
                    ESyohi = 5
                    Timer.Enabled = False
                    help.Text = enamae.Text + "は踏み込んだ！" + vbCrLf + help.Text
                Case "飛び退き"
                    Select Case maai.Text
                        Case "中"
                            maai.ForeColor = Color.Lime
                            maai.Text = "遠"
                        Case "近"
                            maai.ForeColor = Color.Yellow
                            maai.Text = "中"
                        Case "接"
                            maai.ForeColor = Color.Red
                            maai.Text = "近"
                    End Select
                    EBack = False
                    ESyohi = 5
                    Timer.Enabled = False
                    help.Text = enamae.Text + "は飛び退いた！" + vbCrLf + help.Text
                Case "弱横斬", "弱縦斬", "強横斬", "強縦斬", "弱刺突", "強刺突", "加速斬（横）", "加速斬（縦）", "超強撃（縦）", "チャージ", "蹴り上げ", "急所突き", "抜刀（強縦）", "抜刀（強横）", "体落とし", "かち上げ", "一閃（強縦）", "前蹴り", "ブン投げる" '反撃取
                    ' ECounter is set if the player's bar is still running. It holds back the
                    ' player's action on later ticks.
                    If ready.Width >= 1 Then
                        ECounter = True
                    Else
                        ECounter = False
                    End If
                    ' EDCheck gets its arguments in the same order as DCheck: the player's breath
                    ' first, then the opponent's.
                    Damage = EDCheck(EWkind, CInt(Val(kokyu.Text)), CInt(Val(ekokyu.Text)), maai.Text)
                    If ready.BackColor = Color.Pink Then
                        Select Case maai.Text
                            Case "中"
                                maai.ForeColor = Color.Lime
                                maai.Text = "遠"
                            Case "近"
                                maai.ForeColor = Color.Yellow
                                maai.Text = "中"
                            Case "接"
                                maai.ForeColor = Color.Red
                                maai.Text = "近"
                        End Select
                    End If
                    EHumiB = False
                    Timer.Enabled = False

                Case "弱フェイク", "強フェイク", "抜刀フェイク"
                    If Btn.Text = "踏込回避" Or Btn.Text = "横飛回避" Or Btn.Text = "飛退回避" Or Btn.Text = "伏せ" Or Btn.Text = "パリィ" Then
                        Dim hanti As Integer = 0
                        If CDbl(kokyu.Text) >= 70 Then
                            ' The ratio is inverted here, so a faster player (a higher Syun) gets
                            ' a better dodge tier.
                            Dim Hiritu As Double = Syun / ESyun
                            Dim Ahan As Integer
                            Select Case Hiritu
                                Case Is <= 0
                                    Ahan = 0
                                Case Is <= 1
                                    Ahan = 2
                                Case Is <= 1.2
                                    Ahan = 3
                                Case Is <= 1.5
                                    Ahan = 4
                                Case Is <= 1.8
                                    Ahan = 5
                                Case Else
                                    Ahan = 6
                            End Select
                            Randomize()
                            Hiritu = Int(Rnd(10) * 9) + 1
                            If Ahan >= Hiritu Then
                                '反射回避成功
                                hanti = 1
                            End If
                        End If

                        ' The player's Syohi is set to 10 whether the feint lands or is dodged.
                        ' This replaces any cost the player's own action set earlier in this tick.
                        If hanti = 0 Then
                            help.Text = namae.Text + "は" + enamae.Text + "のフェイクによって体勢を崩された！" + vbCrLf + help.Text
                            SwayMiss = True
                            Syohi = 10
                        Else
                            help.Text = namae.Text + "は" + enamae.Text + "のフェイクを察知して反射回避した！" + vbCrLf + help.Text
                            Syohi = 10
                        End If
                    Else
                        help.Text = enamae.Text + "のフェイクは徒労に終わった・・・。" + vbCrLf + help.Text
                    End If
                    ESyohi = 5
                    Timer.Enabled = False
                Case "気合（特フェイク）"
                    If Btn.Text = "踏込回避" Or Btn.Text = "横飛回避" Or Btn.Text = "飛退回避" Or Btn.Text = "伏せ" Or Btn.Text = "パリィ" Then
                        help.Text = namae.Text + "は" + enamae.Text + "の気合に驚き転倒した！" + vbCrLf + help.Text
                        Slip = True
                        maai.ForeColor = Color.Lime
                        maai.Text = "遠"
                    Else
                        help.Text = enamae.Text + "の気合は徒労に終わった・・・。" + vbCrLf + help.Text
                        ESwing = True
                    End If
                    ESyohi = 30
                    Timer.Enabled = False
                Case "闘気開放"
                    ' Half of ehp is rounded to even: ehp 73 gives 36.5, which becomes 36.
                    EDamage = CInt(Val(ehp.Text) / 2)
                    ekokyu.Text = "100"
                    ekokyu.Width = 2 * 100
                    maai.ForeColor = Color.Lime
                    maai.Text = "遠"
                    ' This clears the player's rengeki count, mirroring the player's version.
                    rengeki.Text = "0"
                    kaihoT.Enabled = True
                    EToukiNokori = 50
                    help.Text = enamae.Text + "は自分の体力と引き換えに闘気を開放した！！" + vbCrLf + help.Text
                    Timer.Enabled = False
                    '消費なし
                Case Else
            End Select
        End If
        ' AIChange only lasts one full tick. Any path that leaves through Exit Sub keeps it set.
        AIChange = False
    End Sub
End Class
