Option Strict Off
Option Explicit On
Partial Public Class battle

    ''' <summary>
    ''' Decides the enemy's next action and returns its name as a string. The function has no As
    ''' clause, so under Option Strict Off the return type is Object. It does more than return a
    ''' value: it changes EBtn, the enemy dodge flags, the eready bar and the help log. Every branch
    ''' that picks an action sits inside the check on eready.Width and k, so when no re-decision
    ''' happens the call only returns the remembered EBtn.
    ''' </summary>
    Private Function AI()
        '敵の行動決定
        Dim Iryoku As Double
        ' Soku is only the divisor in the SokuSyohi loop near the end. It is set to 100 just
        ' before that loop, so the value it holds during the decision does not matter.
        Dim Soku As Integer
        ' SokuSyohi is the amount taken off the base length of every attack bar. It is reset to 0
        ' just before the loop that fills it, so a bar never uses the value from an earlier call.
        Dim SokuSyohi As Integer
        ' Hosei holds two different things in turn. For attacks it is the erengeki factor, floored
        ' at 0.5, that multiplies the bar length. For 踏み込み and 飛び退き it is overwritten with the
        ' ESyun to Syun ratio, which picks the bar width from a band table.
        Dim Hosei As Double
        ' k is a local Integer, so it starts at 0 on every call, and the re-decision test relies
        ' on that when no feint draw happens. It is then reused for each random draw and as the
        ' counter of both loops near the end, so its value after the decision carries no meaning.
        Dim k As Integer
        Dim WeightEffect As Double
        ' k3 holds the 踏み込み bar width chosen from the speed-ratio bands and is read only in that
        ' case.
        Dim k3 As Integer
        ' k4 holds the 飛び退き bar width from its own, finer band table.
        Dim k4 As Integer
        ' k6 is the weight multiplier fed into the bar formulas: WeightEffect for the weak list,
        ' and WeightEffect times 1.3 for the strong list. For example, WeightEffect 1.6 gives k6 =
        ' 1.6 for a weak cut and 2.08 for a strong one.
        Dim k6 As Double

        ' AI starts as the remembered choice. Any path that assigns nothing, including the whole
        ' case where the enemy bar is running and no re-decision was drawn, returns EBtn
        ' unchanged.
        AI = EBtn
        ' Randomize with no argument reseeds Rnd from the system timer on every call.
        Randomize()
        ' A feint that is in progress gets a 1 in 7 chance each call to be replaced while the
        ' player's bar is running. When the player's bar is empty, k is forced to 0, so an enemy
        ' bar that is already running is kept.
        If EBtn = "強フェイク" Or EBtn = "弱フェイク" Or EBtn = "抜刀フェイク" Then
            ' Only the player's bar width is tested, not its colour, so a pink player bar of any
            ' non-zero width still allows the 1 in 7 draw.
            If ready.Width <> 0 Then
                ' Rnd returns a value in [0, 1), so this gives 1 to 7 evenly. Only a 1 lets the
                ' decision run again.
                k = Int(Rnd() * 7) + 1
            Else
                ' With the player's bar at 0, the remembered feint is kept unless the enemy's own
                ' bar has also reached 0, because the test below then needs eready.Width = 0.
                k = 0
            End If
        End If

        ' k keeps its default of 0 unless the feint check above drew a number. So a re-decision
        ' happens only when the enemy bar is empty, or when a feint drew a 1.
        If eready.Width = 0 Or k = 1 Then
            '溜め実施
            EHkaihi = False
            ' These flags are cleared before the early exits below, so an enemy that is swinging,
            ' missed a sway or slipped loses any dodge it held, even though no new action is
            ' chosen. Each pick further down sets at most one of the seven flags again.
            EHumikomikaihi = False
            EYkaihi = False
            ETkaihi = False
            ' EParii is set again only by a パリィ pick, and only the EWkind 4 tables make that pick.
            EParii = False
            EGado = False
            EBack = False
            ' While any of these enemy states is set, the call returns an empty action and no bar
            ' is worked out.
            If ESwing = True Or ESwayMiss = True Or ESlip = True Then
                ' Only the return value is emptied. EBtn is not changed, so the next call still
                ' compares against the remembered action, for example when checking whether it was
                ' a feint.
                AI = ""
                Exit Function
            ElseIf eready.BackColor = Color.Pink Then
                ' A pink enemy bar holds the current action. The call returns it without a new
                ' pick, a new bar or a message, and the dodge flags cleared above stay cleared.
                AI = EBtn
                Exit Function
            ElseIf Val(ekokyu.Text) < 30 And Val(ehp.Text) > 1 Then
                ' The five tests below are tried in order, and any one of them is enough for 闘気開放.
                ' Only when all five fail does the enemy duck or side-dodge. This first test
                ' compares the enemy's own hp label with EHpwariai * 10.
                If Val(ehp.Text) < EHpwariai * 10 Then
                    ' 闘気開放 is not one of the exceptions in the repeat check. So if it was already
                    ' the remembered action, the call ends there and nothing is announced.
                    AI = "闘気開放"
                ElseIf ready.BackColor = Color.Pink And ready.Width > 20 Then
                    AI = "闘気開放"
                ElseIf Val(hp.Text) < Hpwariai * 5 And Val(kokyu.Text) < 10 Then
                    AI = "闘気開放"
                ElseIf CBoost = True Or KBoost = True Or RBoost = True Then
                    AI = "闘気開放"
                ElseIf Val(rengeki.Text) > 5 And Val(kokyu.Text) > 70 Then
                    AI = "闘気開放"
                Else
                    'ヘイトコントロール
                    k = Int(Rnd() * 2) + 1
                    ' k is 1 or 2, an even split between 伏せ and 横飛回避.
                    Select Case k
                        Case 1
                            AI = "伏せ"
                            EHkaihi = True
                        Case 2
                            AI = "横飛回避"
                            EYkaihi = True
                    End Select
                End If
            ElseIf Val(ekokyu.Text) <= 90 And ready.Width <> 0 And ready.Width <= 3 And ready.BackColor <> Color.Pink Then
                'チャキる
                If EWkind <> 5 Or EBattou = True Then
                    'フェイク
                    k = Int(Rnd() * 7) + 1
                    ' Only a draw of 1 out of 1 to 7 gives the weak feint. So 1 in 7 of these
                    ' picks feint, and 6 in 7 come from the dodge table for the player's weapon
                    ' below.
                    If k = 1 Then
                        ' The feint sets none of the dodge flags, so all of them stay False for
                        ' this pick.
                        AI = "弱フェイク"
                    Else
                        ' The dodge tables are chosen by the player's weapon (Wkind), not the
                        ' enemy's. The same ten tables appear three times in this function, so a
                        ' change to one must be copied to the others.
                        Select Case Wkind
                            ' 20% 伏せ, 20% 横飛回避, 59% back dodge and 1% back step. These ranges
                            ' cover 1 to 100 with no Case Else. At 遠 the back moves are replaced
                            ' by 横飛回避 or 伏せ.
                            Case 0 '刀
                                ' Each table draws k from 1 to 100, so every value in a Case range
                                ' is worth 1%. For example, Case 41 To 99 covers 59 values, which
                                ' is 59%.
                                k = Int(Rnd() * 100) + 1
                                Select Case k
                                    Case 1 To 20
                                        AI = "伏せ"
                                        EHkaihi = True
                                    Case 21 To 40
                                        AI = "横飛回避"
                                        EYkaihi = True
                                    Case 41 To 99
                                        ' In these tables, 飛退回避 and 踏込回避 set EYkaihi. The
                                        ' own-weapon branches further down set ETkaihi or
                                        ' EHumikomikaihi for the same names.
                                        If maai.Text <> "遠" Then
                                            AI = "飛退回避"
                                            EYkaihi = True
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case 100
                                        If maai.Text <> "遠" Then
                                            ' 飛び退き sets no flag here. Its bar width and EBack =
                                            ' True are set later, in the 飛び退き case of the bar
                                            ' Select.
                                            AI = "飛び退き"
                                        Else
                                            AI = "伏せ"
                                            EHkaihi = True
                                        End If
                                End Select
                            ' 10% 伏せ, 50% back dodge and 1% back step. The remaining 39% goes to
                            ' the Case Else side dodge.
                            Case 1 '大剣
                                k = Int(Rnd() * 100) + 1
                                Select Case k
                                    Case 1 To 10
                                        AI = "伏せ"
                                        EHkaihi = True
                                    Case 11 To 60
                                        If maai.Text <> "遠" Then
                                            AI = "飛退回避"
                                            EYkaihi = True
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case 61
                                        If maai.Text <> "遠" Then
                                            AI = "飛び退き"
                                        Else
                                            AI = "伏せ"
                                            EHkaihi = True
                                        End If
                                    Case Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                End Select
                            ' This table and the Wkind 7, 8 and 9 tables use forward moves. They
                            ' switch to a side dodge or 伏せ at 接 instead of at 遠.
                            Case 2 '槍
                                ' 30% 伏せ, 30% forward dodge, 1% step in, and 39% side dodge
                                ' through Case Else.
                                k = Int(Rnd() * 100) + 1
                                Select Case k
                                    Case 1 To 30
                                        AI = "伏せ"
                                        EHkaihi = True
                                    Case 31 To 60
                                        If maai.Text <> "接" Then
                                            AI = "踏込回避"
                                            EYkaihi = True
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case 61
                                        If maai.Text <> "接" Then
                                            ' 踏み込み gets its bar from the speed-ratio bands further
                                            ' down, and that case also clears EHumiB and every
                                            ' dodge flag.
                                            AI = "踏み込み"
                                        Else
                                            AI = "伏せ"
                                            EHkaihi = True
                                        End If
                                    Case Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                End Select
                            ' 10% 伏せ, 40% back dodge, 1% back step, and 49% side dodge through
                            ' Case Else.
                            Case 3 '大槌
                                k = Int(Rnd() * 100) + 1
                                Select Case k
                                    Case 1 To 10
                                        AI = "伏せ"
                                        EHkaihi = True
                                    Case 11 To 50
                                        If maai.Text <> "遠" Then
                                            AI = "飛退回避"
                                            EYkaihi = True
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case 51
                                        If maai.Text <> "遠" Then
                                            AI = "飛び退き"
                                        Else
                                            AI = "伏せ"
                                            EHkaihi = True
                                        End If
                                    Case Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                End Select
                            ' Only 1% each goes to the back dodge and the back step. 78% falls to
                            ' the side dodge.
                            Case 4 '杖
                                k = Int(Rnd() * 100) + 1
                                Select Case k
                                    Case 1 To 20
                                        AI = "伏せ"
                                        EHkaihi = True
                                    Case 21
                                        If maai.Text <> "遠" Then
                                            AI = "飛退回避"
                                            EYkaihi = True
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case 22
                                        If maai.Text <> "遠" Then
                                            AI = "飛び退き"
                                        Else
                                            AI = "伏せ"
                                            EHkaihi = True
                                        End If
                                    Case Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                End Select
                            ' 40% 伏せ, 10% back dodge, 1% back step, and 49% side dodge through
                            ' Case Else.
                            Case 5 '抜刀
                                k = Int(Rnd() * 100) + 1
                                Select Case k
                                    Case 1 To 40
                                        AI = "伏せ"
                                        EHkaihi = True
                                    Case 41 To 50
                                        If maai.Text <> "遠" Then
                                            AI = "飛退回避"
                                            EYkaihi = True
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case 51
                                        If maai.Text <> "遠" Then
                                            AI = "飛び退き"
                                        Else
                                            AI = "伏せ"
                                            EHkaihi = True
                                        End If
                                    Case Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                End Select
                            Case 6 '斧
                                k = Int(Rnd() * 100) + 1
                                Select Case k
                                    ' At 接 this table always ends in a side dodge. Elsewhere it is
                                    ' 80% 伏せ.
                                    Case 1 To 80
                                        If maai.Text <> "接" Then
                                            AI = "伏せ"
                                            EHkaihi = True
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                End Select
                            ' 20% 伏せ, 40% forward dodge and 30% forward step. At 接 both forward
                            ' moves become side dodges.
                            Case 7 '拳
                                k = Int(Rnd() * 100) + 1
                                Select Case k
                                    Case 1 To 20
                                        AI = "伏せ"
                                        EHkaihi = True
                                    Case 21 To 60
                                        If maai.Text <> "接" Then
                                            AI = "踏込回避"
                                            EYkaihi = True
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case 61 To 90
                                        If maai.Text <> "接" Then
                                            AI = "踏み込み"
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                End Select
                            ' 10% 伏せ, 50% forward dodge, 20% step in, and 20% side dodge through
                            ' Case Else.
                            Case 8 '特殊刀
                                k = Int(Rnd() * 100) + 1
                                Select Case k
                                    Case 1 To 10
                                        AI = "伏せ"
                                        EHkaihi = True
                                    Case 11 To 60
                                        If maai.Text <> "接" Then
                                            AI = "踏込回避"
                                            EYkaihi = True
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case 61 To 80
                                        If maai.Text <> "接" Then
                                            AI = "踏み込み"
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                End Select
                            ' 10% 伏せ, 40% forward dodge, 40% step in, and 10% side dodge through
                            ' Case Else.
                            Case 9 '特殊槍
                                k = Int(Rnd() * 100) + 1
                                Select Case k
                                    Case 1 To 10
                                        AI = "伏せ"
                                        EHkaihi = True
                                    Case 11 To 50
                                        If maai.Text <> "接" Then
                                            AI = "踏込回避"
                                            EYkaihi = True
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case 51 To 90
                                        If maai.Text <> "接" Then
                                            AI = "踏み込み"
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                End Select
                        End Select
                    End If
                ElseIf EWkind = 5 And EBattou = False Then
                    'フェイク
                    k = Int(Rnd() * 4) + 1
                    ' With the blade not yet drawn, the feint chance rises from 1 in 7 to 1 in 4,
                    ' and the feint is 抜刀フェイク rather than 弱フェイク.
                    If k = 1 Then
                        AI = "抜刀フェイク"
                    Else
                        ' A draw of 2 to 4 lands here, so 3 in 4 picks on this path come from the
                        ' player-weapon dodge table.
                        Select Case Wkind
                            Case 0 '刀
                                ' At 遠 this table has no back moves left. Values 1 to 20 and 100
                                ' give 伏せ and the other 79 values give 横飛回避, so 21% duck and 79%
                                ' side-dodge.
                                k = Int(Rnd() * 100) + 1
                                Select Case k
                                    Case 1 To 20
                                        AI = "伏せ"
                                        EHkaihi = True
                                    Case 21 To 40
                                        AI = "横飛回避"
                                        EYkaihi = True
                                    Case 41 To 99
                                        If maai.Text <> "遠" Then
                                            AI = "飛退回避"
                                            EYkaihi = True
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case 100
                                        If maai.Text <> "遠" Then
                                            AI = "飛び退き"
                                        Else
                                            AI = "伏せ"
                                            EHkaihi = True
                                        End If
                                End Select
                            Case 1 '大剣
                                ' At 遠 only 1 to 10 and 61 duck, which gives 11% 伏せ and 89% 横飛回避.
                                k = Int(Rnd() * 100) + 1
                                Select Case k
                                    Case 1 To 10
                                        AI = "伏せ"
                                        EHkaihi = True
                                    Case 11 To 60
                                        If maai.Text <> "遠" Then
                                            AI = "飛退回避"
                                            EYkaihi = True
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case 61
                                        If maai.Text <> "遠" Then
                                            AI = "飛び退き"
                                        Else
                                            AI = "伏せ"
                                            EHkaihi = True
                                        End If
                                    Case Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                End Select
                            Case 2 '槍
                                ' At 接, 1 to 30 and 61 duck, which gives 31% 伏せ and 69% 横飛回避 with
                                ' no forward move at all.
                                k = Int(Rnd() * 100) + 1
                                Select Case k
                                    Case 1 To 30
                                        AI = "伏せ"
                                        EHkaihi = True
                                    Case 31 To 60
                                        If maai.Text <> "接" Then
                                            AI = "踏込回避"
                                            EYkaihi = True
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case 61
                                        If maai.Text <> "接" Then
                                            AI = "踏み込み"
                                        Else
                                            AI = "伏せ"
                                            EHkaihi = True
                                        End If
                                    Case Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                End Select
                            Case 3 '大槌
                                ' At 遠 this gives 11% 伏せ and 89% 横飛回避, the same split as the 大剣
                                ' table.
                                k = Int(Rnd() * 100) + 1
                                Select Case k
                                    Case 1 To 10
                                        AI = "伏せ"
                                        EHkaihi = True
                                    Case 11 To 50
                                        If maai.Text <> "遠" Then
                                            AI = "飛退回避"
                                            EYkaihi = True
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case 51
                                        If maai.Text <> "遠" Then
                                            AI = "飛び退き"
                                        Else
                                            AI = "伏せ"
                                            EHkaihi = True
                                        End If
                                    Case Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                End Select
                            Case 4 '杖
                                ' At 遠, values 1 to 20 and 22 duck, which gives 21% 伏せ and 79%
                                ' 横飛回避.
                                k = Int(Rnd() * 100) + 1
                                Select Case k
                                    Case 1 To 20
                                        AI = "伏せ"
                                        EHkaihi = True
                                    Case 21
                                        If maai.Text <> "遠" Then
                                            AI = "飛退回避"
                                            EYkaihi = True
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case 22
                                        If maai.Text <> "遠" Then
                                            AI = "飛び退き"
                                        Else
                                            AI = "伏せ"
                                            EHkaihi = True
                                        End If
                                    Case Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                End Select
                            Case 5 '抜刀
                                ' At 遠, values 1 to 40 and 51 duck, which gives 41% 伏せ and 59%
                                ' 横飛回避.
                                k = Int(Rnd() * 100) + 1
                                Select Case k
                                    Case 1 To 40
                                        AI = "伏せ"
                                        EHkaihi = True
                                    Case 41 To 50
                                        If maai.Text <> "遠" Then
                                            AI = "飛退回避"
                                            EYkaihi = True
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case 51
                                        If maai.Text <> "遠" Then
                                            AI = "飛び退き"
                                        Else
                                            AI = "伏せ"
                                            EHkaihi = True
                                        End If
                                    Case Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                End Select
                            Case 6 '斧
                                k = Int(Rnd() * 100) + 1
                                Select Case k
                                    Case 1 To 80
                                        If maai.Text <> "接" Then
                                            AI = "伏せ"
                                            EHkaihi = True
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                End Select
                            Case 7 '拳
                                ' At 接 both forward bands become side dodges, leaving 20% 伏せ and
                                ' 80% 横飛回避.
                                k = Int(Rnd() * 100) + 1
                                Select Case k
                                    Case 1 To 20
                                        AI = "伏せ"
                                        EHkaihi = True
                                    Case 21 To 60
                                        If maai.Text <> "接" Then
                                            AI = "踏込回避"
                                            EYkaihi = True
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case 61 To 90
                                        If maai.Text <> "接" Then
                                            AI = "踏み込み"
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                End Select
                            Case 8 '特殊刀
                                ' At 接 this table becomes 10% 伏せ and 90% 横飛回避.
                                k = Int(Rnd() * 100) + 1
                                Select Case k
                                    Case 1 To 10
                                        AI = "伏せ"
                                        EHkaihi = True
                                    Case 11 To 60
                                        If maai.Text <> "接" Then
                                            AI = "踏込回避"
                                            EYkaihi = True
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case 61 To 80
                                        If maai.Text <> "接" Then
                                            AI = "踏み込み"
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                End Select
                            Case 9 '特殊槍
                                ' At 接 this table also becomes 10% 伏せ and 90% 横飛回避.
                                k = Int(Rnd() * 100) + 1
                                Select Case k
                                    Case 1 To 10
                                        AI = "伏せ"
                                        EHkaihi = True
                                    Case 11 To 50
                                        If maai.Text <> "接" Then
                                            AI = "踏込回避"
                                            EYkaihi = True
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case 51 To 90
                                        If maai.Text <> "接" Then
                                            AI = "踏み込み"
                                        Else
                                            AI = "横飛回避"
                                            EYkaihi = True
                                        End If
                                    Case Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                End Select
                        End Select
                    End If
                End If
            Else
                ' The feint step above was skipped, so the choice comes straight from the
                ' player-weapon dodge table. Reaching the own-weapon Select below needs either
                ' ekokyu above 90 or a pink player bar.
                If Val(ekokyu.Text) <= 90 And ready.BackColor <> Color.Pink Then
                    'チャキらない
                    Select Case Wkind
                        ' On this path no feint or attack can be picked. Each table ends in 伏せ, a
                        ' dodge that sets EHkaihi or EYkaihi, or a plain 踏み込み or 飛び退き that sets no
                        ' flag.
                        Case 0 '刀
                            ' Away from 遠 only the value 100 backs off, so 1 draw in 100 reaches
                            ' 飛び退き and gets a speed-ratio bar.
                            k = Int(Rnd() * 100) + 1
                            Select Case k
                                Case 1 To 20
                                    AI = "伏せ"
                                    EHkaihi = True
                                Case 21 To 40
                                    AI = "横飛回避"
                                    EYkaihi = True
                                Case 41 To 99
                                    If maai.Text <> "遠" Then
                                        AI = "飛退回避"
                                        EYkaihi = True
                                    Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                    End If
                                Case 100
                                    If maai.Text <> "遠" Then
                                        AI = "飛び退き"
                                    Else
                                        AI = "伏せ"
                                        EHkaihi = True
                                    End If
                            End Select
                        Case 1 '大剣
                            ' Away from 遠, the value 61 is the only 飛び退き, so 1 draw in 100.
                            k = Int(Rnd() * 100) + 1
                            Select Case k
                                Case 1 To 10
                                    AI = "伏せ"
                                    EHkaihi = True
                                Case 11 To 60
                                    If maai.Text <> "遠" Then
                                        AI = "飛退回避"
                                        EYkaihi = True
                                    Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                    End If
                                Case 61
                                    If maai.Text <> "遠" Then
                                        AI = "飛び退き"
                                    Else
                                        AI = "伏せ"
                                        EHkaihi = True
                                    End If
                                Case Else
                                    AI = "横飛回避"
                                    EYkaihi = True
                            End Select
                        Case 2 '槍
                            ' Away from 接, the value 61 is the only 踏み込み, so 1 draw in 100 steps
                            ' in.
                            k = Int(Rnd() * 100) + 1
                            Select Case k
                                Case 1 To 30
                                    AI = "伏せ"
                                    EHkaihi = True
                                Case 31 To 60
                                    If maai.Text <> "接" Then
                                        AI = "踏込回避"
                                        EYkaihi = True
                                    Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                    End If
                                Case 61
                                    If maai.Text <> "接" Then
                                        AI = "踏み込み"
                                    Else
                                        AI = "伏せ"
                                        EHkaihi = True
                                    End If
                                Case Else
                                    AI = "横飛回避"
                                    EYkaihi = True
                            End Select
                        Case 3 '大槌
                            ' Away from 遠, the value 51 is the only 飛び退き.
                            k = Int(Rnd() * 100) + 1
                            Select Case k
                                Case 1 To 10
                                    AI = "伏せ"
                                    EHkaihi = True
                                Case 11 To 50
                                    If maai.Text <> "遠" Then
                                        AI = "飛退回避"
                                        EYkaihi = True
                                    Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                    End If
                                Case 51
                                    If maai.Text <> "遠" Then
                                        AI = "飛び退き"
                                    Else
                                        AI = "伏せ"
                                        EHkaihi = True
                                    End If
                                Case Else
                                    AI = "横飛回避"
                                    EYkaihi = True
                            End Select
                        Case 4 '杖
                            ' Away from 遠, 21 and 22 are the only back moves, with one draw each.
                            k = Int(Rnd() * 100) + 1
                            Select Case k
                                Case 1 To 20
                                    AI = "伏せ"
                                    EHkaihi = True
                                Case 21
                                    If maai.Text <> "遠" Then
                                        AI = "飛退回避"
                                        EYkaihi = True
                                    Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                    End If
                                Case 22
                                    If maai.Text <> "遠" Then
                                        AI = "飛び退き"
                                    Else
                                        AI = "伏せ"
                                        EHkaihi = True
                                    End If
                                Case Else
                                    AI = "横飛回避"
                                    EYkaihi = True
                            End Select
                        Case 5 '抜刀
                            ' Away from 遠, the value 51 is the only 飛び退き.
                            k = Int(Rnd() * 100) + 1
                            Select Case k
                                Case 1 To 40
                                    AI = "伏せ"
                                    EHkaihi = True
                                Case 41 To 50
                                    If maai.Text <> "遠" Then
                                        AI = "飛退回避"
                                        EYkaihi = True
                                    Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                    End If
                                Case 51
                                    If maai.Text <> "遠" Then
                                        AI = "飛び退き"
                                    Else
                                        AI = "伏せ"
                                        EHkaihi = True
                                    End If
                                Case Else
                                    AI = "横飛回避"
                                    EYkaihi = True
                            End Select
                        Case 6 '斧
                            ' This table never steps. At any range other than 接 it gives 80% 伏せ
                            ' and 20% 横飛回避.
                            k = Int(Rnd() * 100) + 1
                            Select Case k
                                Case 1 To 80
                                    If maai.Text <> "接" Then
                                        AI = "伏せ"
                                        EHkaihi = True
                                    Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                    End If
                                Case Else
                                    AI = "横飛回避"
                                    EYkaihi = True
                            End Select
                        Case 7 '拳
                            ' Away from 接, values 61 to 90 give 踏み込み, so 30% of draws step in and
                            ' get a speed-ratio bar.
                            k = Int(Rnd() * 100) + 1
                            Select Case k
                                Case 1 To 20
                                    AI = "伏せ"
                                    EHkaihi = True
                                Case 21 To 60
                                    If maai.Text <> "接" Then
                                        AI = "踏込回避"
                                        EYkaihi = True
                                    Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                    End If
                                Case 61 To 90
                                    If maai.Text <> "接" Then
                                        AI = "踏み込み"
                                    Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                    End If
                                Case Else
                                    AI = "横飛回避"
                                    EYkaihi = True
                            End Select
                        Case 8 '特殊刀
                            ' Away from 接, values 61 to 80 give 踏み込み, which is 20% of draws.
                            k = Int(Rnd() * 100) + 1
                            Select Case k
                                Case 1 To 10
                                    AI = "伏せ"
                                    EHkaihi = True
                                Case 11 To 60
                                    If maai.Text <> "接" Then
                                        AI = "踏込回避"
                                        EYkaihi = True
                                    Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                    End If
                                Case 61 To 80
                                    If maai.Text <> "接" Then
                                        AI = "踏み込み"
                                    Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                    End If
                                Case Else
                                    AI = "横飛回避"
                                    EYkaihi = True
                            End Select
                        Case 9 '特殊槍
                            ' Away from 接, values 51 to 90 give 踏み込み, 40% of draws, the highest
                            ' step-in share among these tables.
                            k = Int(Rnd() * 100) + 1
                            Select Case k
                                Case 1 To 10
                                    AI = "伏せ"
                                    EHkaihi = True
                                Case 11 To 50
                                    If maai.Text <> "接" Then
                                        AI = "踏込回避"
                                        EYkaihi = True
                                    Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                    End If
                                Case 51 To 90
                                    If maai.Text <> "接" Then
                                        AI = "踏み込み"
                                    Else
                                        AI = "横飛回避"
                                        EYkaihi = True
                                    End If
                                Case Else
                                    AI = "横飛回避"
                                    EYkaihi = True
                            End Select
                    End Select
                Else
                    ' Each EWkind branch tests conditions in a fixed order and the first match
                    ' wins: first a pink player bar above 15, then Slip with the bar above 15,
                    ' then the player's recovery status, and only then the bar length and range.
                    ' Reordering them changes which condition takes priority.
                    Select Case EWkind
                        ' 加速斬（縦） can be picked only in this branch, and only when EHumiB is set.
                        Case 0
                            ' For example, a pink player bar of 25 at 接 with EHumiB clear gives
                            ' 強縦斬, while a width of 35 gives 弱縦斬. A width of 15 or less skips this
                            ' branch and goes on to the Slip test.
                            If ready.BackColor = Color.Pink And ready.Width > 15 Then
                                ' Clearing EBtn guarantees the new pick differs from it, so the
                                ' repeat check after the decision cannot end the call early. The
                                ' EWkind 3 and 6 branches do not clear it, and in EWkind 5 only
                                ' the weak choice does.
                                EBtn = ""
                                If maai.Text = "接" Then
                                    ' The outer test already requires a width above 15, so the
                                    ' below-15 half never holds here. Only widths above 30 pick
                                    ' the weak cut, and 16 to 30 pick the strong one.
                                    If ready.Width > 30 Or ready.Width < 15 Then
                                        AI = "弱縦斬"
                                    ElseIf EHumiB = True Then
                                        ' Inside the 16 to 30 window, EHumiB chooses between the
                                        ' two strong cuts: set gives 加速斬（縦）, clear gives 強縦斬.
                                        AI = "加速斬（縦）"
                                    Else
                                        AI = "強縦斬"
                                    End If
                                Else
                                    ' Away from 接 the punish is a step in instead of a cut, and
                                    ' the step's bar case clears EHumiB.
                                    AI = "踏み込み"
                                End If
                            ElseIf Slip = True And ready.Width > 15 Then
                                ' For this weapon, Slip at 接 leads to a cut only when EHumiB is
                                ' already set. Without it the enemy backs off, and every other
                                ' range steps in.
                                If maai.Text = "接" Then
                                    If EHumiB = True Then
                                        AI = "弱縦斬"
                                    Else
                                        AI = "飛び退き"
                                    End If
                                Else
                                    AI = "踏み込み"
                                End If
                            ElseIf status.Text = "空振り硬直" Or status.Text = "回避硬直" Then
                                ' This branch is reached only when status.Text equals one of the
                                ' two strings exactly. Any other status, including a blank one,
                                ' goes on to the bar-length tables.
                                If maai.Text = "接" Then
                                    ' Reaching the own-weapon tables needs ekokyu above 90 or a
                                    ' pink player bar, and a pink bar above 15 was already taken
                                    ' by the first test. So 伏せ comes here only with a pink bar of
                                    ' 15 or less and ekokyu of 90 or less. Otherwise the pick is
                                    ' 弱縦斬.
                                    If Val(ekokyu.Text) > 90 Then
                                        AI = "弱縦斬"
                                    Else
                                        AI = "伏せ"
                                        EHkaihi = True
                                    End If
                                Else
                                    AI = "踏み込み"
                                End If
                            Else
                                '通常の1を振る
                                If ready.Width <= 20 Then
                                    ' A player bar of 20 or less, including an empty one, leads to
                                    ' the random tables. Above 20 the choice at each range is
                                    ' fixed.
                                    If maai.Text = "接" Then
                                        ' k is 1 to 5. Cases 2 and 4 share the vertical cut, so
                                        ' with EHumiB the split is 20/40/20 across the three
                                        ' moves, and case 5 always backs off.
                                        k = Int(Rnd() * 5) + 1
                                        Select Case k
                                            Case 1
                                                If EHumiB = True Then
                                                    AI = "弱横斬"
                                                Else
                                                    AI = "飛び退き"
                                                End If
                                            Case 2, 4
                                                If EHumiB = True Then
                                                    AI = "弱縦斬"
                                                Else
                                                    AI = "飛び退き"
                                                End If
                                            Case 3
                                                If EHumiB = True Then
                                                    AI = "弱フェイク"
                                                Else
                                                    AI = "飛び退き"
                                                End If
                                            Case 5
                                                AI = "飛び退き"
                                        End Select
                                    ElseIf maai.Text = "近" Then
                                        ' At 近: 30% 伏せ, 50% forward dodge, 5% feint and 15% step
                                        ' in.
                                        k = Int(Rnd() * 100) + 1
                                        Select Case k
                                            Case 1 To 30
                                                AI = "伏せ"
                                                EHkaihi = True
                                            Case 31 To 80
                                                AI = "踏込回避"
                                                EHumikomikaihi = True
                                            Case 81 To 85
                                                AI = "弱フェイク"
                                            Case 86 To 100
                                                AI = "踏み込み"
                                        End Select
                                    Else
                                        ' At 中 and 遠 this weapon steps in against a short player
                                        ' bar, and no random number is drawn.
                                        AI = "踏み込み"
                                    End If
                                Else
                                    ' Against a player bar above 20, 接 gets the same EHumiB test
                                    ' as the Slip branch, and every other range steps in.
                                    If maai.Text = "接" Then
                                        If EHumiB = True Then
                                            AI = "弱縦斬"
                                        Else
                                            AI = "飛び退き"
                                        End If
                                    Else
                                        AI = "踏み込み"
                                    End If
                                End If
                            End If
                        ' This is the only branch that can pick 超強撃（縦）: in the pink punish, and in
                        ' the long-bar table at 接.
                        Case 1 '大剣
                            If ready.BackColor = Color.Pink And ready.Width > 15 Then
                                EBtn = ""
                                If maai.Text = "接" Then
                                    If ready.Width > 30 Or ready.Width < 15 Then
                                        AI = "弱縦斬"
                                    ElseIf Val(ekokyu.Text) >= 85 Then
                                        ' For example, a pink bar of 20 at 接 with ekokyu 88 gives
                                        ' 超強撃（縦）, and with ekokyu 84 it gives 強縦斬.
                                        AI = "超強撃（縦）"
                                    Else
                                        AI = "強縦斬"
                                    End If
                                Else
                                    AI = "踏み込み"
                                End If
                            ElseIf Slip = True And ready.Width > 15 Then
                                If maai.Text = "接" Then
                                    ' Unlike EWkind 0, Slip at 接 here leads to a cut without
                                    ' checking EHumiB.
                                    AI = "弱縦斬"
                                Else
                                    AI = "踏み込み"
                                End If
                            ElseIf status.Text = "空振り硬直" Or status.Text = "回避硬直" Then
                                If maai.Text = "接" Then
                                    ' As in the EWkind 0 branch, ekokyu of 90 or less can only
                                    ' reach this test with a pink player bar of 15 or less, so 伏せ
                                    ' is picked only then.
                                    If Val(ekokyu.Text) > 90 Then
                                        AI = "弱縦斬"
                                    Else
                                        AI = "伏せ"
                                        EHkaihi = True
                                    End If
                                Else
                                    AI = "踏み込み"
                                End If
                            Else
                                '通常の1を振る
                                If ready.Width <= 20 Then
                                    If maai.Text = "接" Then
                                        ' k runs from 1 to 96. The last nine values all back off,
                                        ' and without EHumiB every draw backs off.
                                        k = Int(Rnd() * 96) + 1
                                        ' For example, with EHumiB set, 43 draws give 弱横斬, 44 give
                                        ' 弱縦斬 and 9 give 飛び退き.
                                        Select Case k
                                            Case 1 To 43
                                                If EHumiB = True Then
                                                    AI = "弱横斬"
                                                Else
                                                    AI = "飛び退き"
                                                End If
                                            Case 44 To 87
                                                If EHumiB = True Then
                                                    AI = "弱縦斬"
                                                Else
                                                    AI = "飛び退き"
                                                End If
                                            Case 88 To 95
                                                AI = "飛び退き"
                                            Case 96
                                                AI = "飛び退き"
                                        End Select
                                    ElseIf maai.Text = "近" Then
                                        ' 5 in 96 draws give 弱フェイク and 2 in 96 give 強フェイク. One
                                        ' draw each gives a strong horizontal cut or a strong
                                        ' vertical cut.
                                        k = Int(Rnd() * 96) + 1
                                        ' The two dodges take 87 of the 96 draws: 43 duck, and 44
                                        ' forward-dodge with EHumikomikaihi set.
                                        Select Case k
                                            Case 1 To 43
                                                AI = "伏せ"
                                                EHkaihi = True
                                            Case 44 To 87
                                                AI = "踏込回避"
                                                EHumikomikaihi = True
                                            Case 88, 89, 94, 90, 91
                                                AI = "弱フェイク"
                                            Case 92, 93
                                                AI = "強フェイク"
                                            Case 95
                                                AI = "強横斬"
                                            Case 96
                                                AI = "強縦斬"
                                        End Select
                                    Else
                                        AI = "踏み込み"
                                    End If
                                Else
                                    If maai.Text = "接" Then
                                        ' k is 1 to 6, so half of the draws give 弱縦斬.
                                        k = Int(Rnd() * 6) + 1
                                        Select Case k
                                            Case 1, 2, 3
                                                AI = "弱縦斬"
                                            Case 4
                                                ' This uses the same ekokyu threshold of 85 as the
                                                ' pink punish for this weapon.
                                                If Val(ekokyu.Text) >= 85 Then
                                                    AI = "超強撃（縦）"
                                                Else
                                                    AI = "強縦斬"
                                                End If
                                            Case 5
                                                AI = "弱フェイク"
                                            Case 6
                                                AI = "強フェイク"
                                        End Select
                                    Else
                                        AI = "踏み込み"
                                    End If
                                End If
                            End If
                        Case 2 '槍
                            ' The strong thrust-weapon punish is used only at 中. At the closer
                            ' ranges the weak cut is always chosen.
                            If ready.BackColor = Color.Pink And ready.Width > 15 Then
                                ' Clearing EBtn here means that even a remembered 弱縦斬 gets a fresh
                                ' bar and a new announcement.
                                EBtn = ""
                                If maai.Text = "接" Then
                                    AI = "弱縦斬"
                                ElseIf maai.Text = "近" Then
                                    AI = "弱縦斬"
                                ElseIf maai.Text = "中" Then
                                    If ready.Width > 30 Or ready.Width < 15 Then
                                        AI = "弱縦斬"
                                    Else
                                        AI = "強縦斬"
                                    End If
                                Else
                                    AI = "踏み込み"
                                End If
                            ElseIf Slip = True And ready.Width > 15 Then
                                ' Slip always gets 強刺突 with this weapon, whatever the range.
                                AI = "強刺突"
                            ElseIf status.Text = "空振り硬直" Or status.Text = "回避硬直" Then
                                If maai.Text = "接" Then
                                    If Val(ekokyu.Text) > 90 Then
                                        ' With high ekokyu at 接, the pick is 弱縦斬 if EHumiB is set
                                        ' and チャージ if not. チャージ is in the weak lists for both bar
                                        ' length and announcement.
                                        If EHumiB = True Then
                                            AI = "弱縦斬"
                                        Else
                                            AI = "チャージ"
                                        End If
                                    Else
                                        AI = "伏せ"
                                        EHkaihi = True
                                    End If
                                ElseIf maai.Text = "近" Then
                                    ' In recovery, 近 steps in instead of attacking, whatever
                                    ' ekokyu is.
                                    AI = "踏み込み"
                                Else
                                    ' Only 中 and 遠 reach here. At either range, recovery is
                                    ' punished with a weak thrust only when ekokyu is above 90.
                                    If Val(ekokyu.Text) > 90 Then
                                        AI = "弱刺突"
                                    Else
                                        AI = "伏せ"
                                        EHkaihi = True
                                    End If
                                End If
                            Else
                                If ready.Width <= 20 Then
                                    ' For this weapon the dodge-heavy 92-draw table is used at 中.
                                    ' 接, 近 and 遠 get the 7-draw tables below.
                                    If maai.Text = "中" Then
                                        ' k is 1 to 92. 43 draws go to 伏せ, 44 to a side dodge, and
                                        ' one draw each to the five attacks.
                                        k = Int(Rnd() * 92) + 1
                                        Select Case k
                                            Case 1 To 43
                                                AI = "伏せ"
                                                EHkaihi = True
                                            Case 44 To 87
                                                AI = "横飛回避"
                                                EYkaihi = True
                                            Case 88
                                                AI = "弱横斬"
                                            Case 89
                                                AI = "弱縦斬"
                                            Case 90
                                                AI = "弱フェイク"
                                            Case 91
                                                AI = "強フェイク"
                                            Case 92
                                                AI = "強刺突"
                                        End Select
                                    ElseIf maai.Text = "接" Then
                                        ' k is 1 to 7. 2 in 7 draws back-dodge and set ETkaihi.
                                        k = Int(Rnd() * 7) + 1
                                        ' For example, with EHumiB set, draws 4 and 5 both give
                                        ' 弱縦斬, so 2 in 7 are weak cuts. With it clear, 4 gives 弱刺突
                                        ' and 5 gives 弱フェイク.
                                        Select Case k
                                            Case 1
                                                AI = "伏せ"
                                                EHkaihi = True
                                            Case 2, 3
                                                AI = "飛退回避"
                                                ETkaihi = True
                                            Case 4
                                                If EHumiB = True Then
                                                    AI = "弱縦斬"
                                                Else
                                                    AI = "弱刺突"
                                                End If
                                            Case 5
                                                If EHumiB = True Then
                                                    AI = "弱縦斬"
                                                Else
                                                    AI = "弱フェイク"
                                                End If
                                            Case 6
                                                AI = "強フェイク"
                                            Case 7
                                                AI = "強刺突"
                                        End Select
                                    Else
                                        ' Only 近 and 遠 reach this table.
                                        k = Int(Rnd() * 7) + 1
                                        Select Case k
                                            Case 1
                                                AI = "伏せ"
                                                EHkaihi = True
                                            Case 2, 3
                                                ' Away from 遠 this is a back dodge. At 遠 the ElseIf
                                                ' always holds, so it becomes a forward dodge.
                                                If maai.Text <> "遠" Then
                                                    AI = "飛退回避"
                                                    ETkaihi = True
                                                ElseIf maai.Text <> "接" Then
                                                    AI = "踏込回避"
                                                    EHumikomikaihi = True
                                                End If
                                            Case 4
                                                ' 接 has already been handled above, so only 踏み込み can
                                                ' be picked here.
                                                If maai.Text <> "接" Then
                                                    AI = "踏み込み"
                                                Else
                                                    AI = "チャージ"
                                                End If
                                            Case 5
                                                If maai.Text <> "接" Then
                                                    AI = "踏み込み"
                                                Else
                                                    AI = "弱フェイク"
                                                End If
                                            Case 6
                                                AI = "強フェイク"
                                            Case 7
                                                AI = "強刺突"
                                        End Select
                                    End If
                                Else
                                    If maai.Text = "接" Then
                                        ' With EHumiB set, 2 in 6 draws give 弱縦斬 (弱刺突 without it),
                                        ' 1 in 6 チャージ, 2 in 6 弱フェイク, and 1 in 6 強フェイク.
                                        k = Int(Rnd() * 6) + 1
                                        Select Case k
                                            Case 1, 2
                                                If EHumiB = True Then
                                                    AI = "弱縦斬"
                                                Else
                                                    AI = "弱刺突"
                                                End If
                                            Case 3
                                                AI = "チャージ"
                                            Case 4, 5
                                                AI = "弱フェイク"
                                            Case 6
                                                AI = "強フェイク"
                                        End Select
                                    ElseIf EHumiB = True Then
                                        ' Away from 接 against a long bar, EHumiB set gives a
                                        ' strong thrust, and with it clear the enemy steps in. The
                                        ' EWkind 3 branch uses the same rule.
                                        AI = "強刺突"
                                    Else
                                        AI = "踏み込み"
                                    End If
                                End If
                            End If
                        Case 3 '大槌
                            ' This branch does not clear EBtn. If the same strike was remembered,
                            ' the repeat check ends the call without a new bar.
                            If ready.BackColor = Color.Pink And ready.Width > 15 Then
                                ' At 接 the punish is the weak horizontal cut. Only 近 looks at the
                                ' 16 to 30 window for 強横斬, and 中 and 遠 step in.
                                If maai.Text = "接" Then
                                    AI = "弱横斬"
                                ElseIf maai.Text = "近" Then
                                    If ready.Width > 30 Or ready.Width < 15 Then
                                        AI = "弱横斬"
                                    Else
                                        AI = "強横斬"
                                    End If
                                Else
                                    AI = "踏み込み"
                                End If
                            ElseIf Slip = True And ready.Width > 15 Then
                                ' Which thrust is picked depends only on ECBoost.
                                If ECBoost = False Then
                                    AI = "強刺突"
                                Else
                                    AI = "急所突き"
                                End If
                            ElseIf status.Text = "空振り硬直" Or status.Text = "回避硬直" Then
                                ' The close vertical cut needs both 接 and EKin more than 1.5 times
                                ' Kin. Every other case falls to the thrust rule below.
                                If maai.Text = "接" And EKin / Kin > 1.5 Then
                                    If Val(ekokyu.Text) > 90 Then
                                        AI = "弱縦斬"
                                    Else
                                        AI = "伏せ"
                                        EHkaihi = True
                                    End If
                                Else
                                    ' For example, at 近 in recovery with ekokyu 95 the pick is
                                    ' 弱刺突, because the close vertical cut needs 接.
                                    If Val(ekokyu.Text) > 90 Then
                                        AI = "弱刺突"
                                    Else
                                        AI = "伏せ"
                                        EHkaihi = True
                                    End If
                                End If
                            Else
                                If ready.Width <= 20 Then
                                    ' 近 gets the 92-draw table. 接, 中 and 遠 share the 7-draw table
                                    ' below.
                                    If maai.Text = "近" Then
                                        ' k is 1 to 92, following the same pattern as the
                                        ' thrust-weapon table but with two weak feints.
                                        k = Int(Rnd() * 92) + 1
                                        Select Case k
                                            Case 1 To 43
                                                AI = "伏せ"
                                                EHkaihi = True
                                            Case 44 To 87
                                                AI = "横飛回避"
                                                EYkaihi = True
                                            Case 88
                                                AI = "弱横斬"
                                            Case 89, 90
                                                AI = "弱フェイク"
                                            Case 91
                                                AI = "強フェイク"
                                            Case 92
                                                AI = "強刺突"
                                        End Select
                                    Else
                                        k = Int(Rnd() * 7) + 1
                                        Select Case k
                                            Case 1
                                                AI = "伏せ"
                                                EHkaihi = True
                                            Case 2
                                                ' This table is reached away from 近. Cases 2 and 3
                                                ' back off unless at 遠, where the ElseIf always
                                                ' holds and the enemy moves in; case 4 steps in
                                                ' except at 接.
                                                If maai.Text <> "遠" Then
                                                    AI = "飛び退き"
                                                ElseIf maai.Text <> "接" Then
                                                    AI = "踏み込み"
                                                End If
                                            Case 3
                                                If maai.Text <> "遠" Then
                                                    AI = "飛退回避"
                                                    ETkaihi = True
                                                ElseIf maai.Text <> "接" Then
                                                    AI = "踏込回避"
                                                    EHumikomikaihi = True
                                                End If
                                            Case 4
                                                If maai.Text <> "接" Then
                                                    AI = "踏み込み"
                                                ElseIf maai.Text <> "遠" Then
                                                    AI = "飛び退き"
                                                End If
                                            Case 5
                                                AI = "強フェイク"
                                            Case 6
                                                AI = "強刺突"
                                            Case 7
                                                AI = "弱フェイク"
                                        End Select
                                    End If
                                Else
                                    ' Against a long bar, only 接 draws from a table. 近, 中 and 遠
                                    ' take the fixed EHumiB rule below.
                                    If maai.Text = "接" Then
                                        ' k is 1 to 8. 蹴り上げ appears only here, on 2 in 8 draws at
                                        ' 接 against a long bar.
                                        k = Int(Rnd() * 8) + 1
                                        Select Case k
                                            Case 1, 2
                                                AI = "弱刺突"
                                            Case 3, 4
                                                AI = "蹴り上げ"
                                            Case 5
                                                AI = "弱フェイク"
                                            Case 6
                                                AI = "強フェイク"
                                            Case 7
                                                AI = "強刺突"
                                            Case 8
                                                AI = "弱横斬"
                                        End Select
                                    ElseIf EHumiB = True Then
                                        AI = "強刺突"
                                    Else
                                        AI = "踏み込み"
                                    End If
                                End If
                            End If
                        Case 4 '杖
                            ' This punishes with a strong vertical cut only at 近 with a player bar
                            ' of 16 to 30.
                            If ready.BackColor = Color.Pink And ready.Width > 15 Then
                                ' EBtn is cleared for every pick in this punish, including the
                                ' step at 中 and 遠.
                                EBtn = ""
                                If maai.Text = "接" Then
                                    AI = "弱縦斬"
                                ElseIf maai.Text = "近" Then
                                    If ready.Width > 30 Or ready.Width < 15 Then
                                        AI = "弱縦斬"
                                    Else
                                        AI = "強縦斬"
                                    End If
                                Else
                                    AI = "踏み込み"
                                End If
                            ElseIf Slip = True And ready.Width > 15 Then
                                ' The EKin ratio test matches the one used for the EWkind 3
                                ' weapon.
                                If maai.Text = "接" And EKin / Kin > 1.5 Then
                                    ' For example, EKin 200 against Kin 120 gives a ratio of about
                                    ' 1.67, which is enough for the cut at 接. With Kin 150 the
                                    ' ratio is about 1.33, and 接 then falls to 強刺突.
                                    AI = "弱縦斬"
                                ElseIf maai.Text = "近" Or maai.Text = "中" Then
                                    AI = "踏み込み"
                                Else
                                    AI = "強刺突"
                                End If
                            ElseIf status.Text = "空振り硬直" Or status.Text = "回避硬直" Then
                                ' In recovery, only 接 attacks or ducks. 近 steps in, and 中 and 遠
                                ' fall to the weak thrust rule.
                                If maai.Text = "近" Or maai.Text = "接" Then
                                    If maai.Text = "接" Then
                                        If Val(ekokyu.Text) > 90 Then
                                            AI = "弱縦斬"
                                        Else
                                            AI = "伏せ"
                                            EHkaihi = True
                                        End If
                                    Else
                                        AI = "踏み込み"
                                    End If
                                Else
                                    If Val(ekokyu.Text) > 90 Then
                                        AI = "弱刺突"
                                    Else
                                        AI = "伏せ"
                                        EHkaihi = True
                                    End If
                                End If
                            Else
                                If ready.Width <= 20 Then
                                    ' 近 gets the 95-draw parry table. 接, 中 and 遠 use the 4-draw
                                    ' table below.
                                    If maai.Text = "近" Then
                                        ' At 近, 43 in 95 draws pick パリィ and set EParii.
                                        k = Int(Rnd() * 95) + 1
                                        Select Case k
                                            Case 1 To 43
                                                AI = "パリィ"
                                                EParii = True
                                            Case 44 To 87
                                                AI = "横飛回避"
                                                EYkaihi = True
                                            Case 88
                                                AI = "弱横斬"
                                            Case 89
                                                AI = "弱縦斬"
                                            Case 90, 91
                                                AI = "弱フェイク"
                                            Case 92, 93
                                                AI = "強フェイク"
                                            Case 94
                                                AI = "強縦斬"
                                            Case 95
                                                AI = "強横斬"
                                        End Select
                                    Else
                                        ' k is 1 to 4. Cases 2 and 3 move forward unless at 接,
                                        ' where they back-dodge.
                                        k = Int(Rnd() * 4) + 1
                                        Select Case k
                                            Case 1
                                                AI = "パリィ"
                                                EParii = True
                                            Case 2, 3
                                                If maai.Text <> "接" Then
                                                    AI = "踏込回避"
                                                    EHumikomikaihi = True
                                                ElseIf maai.Text <> "遠" Then
                                                    AI = "飛退回避"
                                                    ETkaihi = True
                                                End If
                                            Case 4
                                                If maai.Text <> "接" Then
                                                    AI = "踏み込み"
                                                ElseIf maai.Text <> "遠" Then
                                                    AI = "飛び退き"
                                                End If
                                        End Select
                                    End If
                                Else
                                    If maai.Text = "近" Then
                                        ' At 近 against a long bar: 2 in 9 each for 弱縦斬, 弱横斬 and
                                        ' 強フェイク, and 1 in 9 each for 弱フェイク, 強縦斬 and 強横斬.
                                        k = Int(Rnd() * 9) + 1
                                        Select Case k
                                            Case 1, 2
                                                AI = "弱縦斬"
                                            Case 3, 4
                                                AI = "弱横斬"
                                            Case 5
                                                AI = "弱フェイク"
                                            Case 6, 7
                                                AI = "強フェイク"
                                            Case 8
                                                AI = "強縦斬"
                                            Case 9
                                                AI = "強横斬"
                                        End Select
                                    ElseIf maai.Text = "接" Then
                                        ' Against a long bar, 接 gets 弱縦斬 with no draw, and 中 and 遠
                                        ' step in.
                                        AI = "弱縦斬"
                                    Else
                                        AI = "踏み込み"
                                    End If
                                End If
                            End If
                        Case 5 '抜刀
                            ' While EBattou is False there is no pink-bar punish branch. Slip and
                            ' recovery are answered with the 抜刀 moves or 体落とし.
                            If EBattou = False Then
                                ' Without the blade drawn, Slip is the first test on this path,
                                ' because there is no pink-bar test before it.
                                If Slip = True And ready.Width > 15 Then
                                    If maai.Text = "接" Then
                                        AI = "抜刀（強縦）"
                                    Else
                                        AI = "踏み込み"
                                    End If
                                ElseIf status.Text = "空振り硬直" Or status.Text = "回避硬直" Then
                                    If maai.Text = "接" Then
                                        ' 体落とし is answered at 接 only. At other ranges the enemy
                                        ' closes in with 踏み込み.
                                        AI = "体落とし"
                                    Else
                                        AI = "踏み込み"
                                    End If
                                Else
                                    If ready.Width <= 20 Then
                                        If maai.Text = "接" Then
                                            ' k is 1 to 93. Four of the 93 draws pick 抜刀フェイク, one
                                            ' picks each 抜刀 strike, and the rest dodge.
                                            k = Int(Rnd() * 93) + 1
                                            Select Case k
                                                Case 1 To 43
                                                    AI = "伏せ"
                                                    EHkaihi = True
                                                Case 44 To 87
                                                    AI = "横飛回避"
                                                    EYkaihi = True
                                                Case 88
                                                    AI = "抜刀（強横）"
                                                Case 89
                                                    AI = "抜刀（強縦）"
                                                Case 90, 91, 92, 93
                                                    AI = "抜刀フェイク"
                                            End Select
                                        Else
                                            ' 接 was taken by the branch above, so here cases 2 and
                                            ' 3 give 踏込回避 and case 4 gives 踏み込み: 1 in 4 duck, 2 in
                                            ' 4 forward dodge, and 1 in 4 step in.
                                            k = Int(Rnd() * 4) + 1
                                            Select Case k
                                                Case 1
                                                    AI = "伏せ"
                                                    EHkaihi = True
                                                Case 2, 3
                                                    If maai.Text <> "接" Then
                                                        AI = "踏込回避"
                                                        EHumikomikaihi = True
                                                    ElseIf maai.Text <> "遠" Then
                                                        AI = "飛退回避"
                                                        ETkaihi = True
                                                    End If
                                                Case 4
                                                    If maai.Text <> "接" Then
                                                        AI = "踏み込み"
                                                    ElseIf maai.Text <> "遠" Then
                                                        AI = "飛び退き"
                                                    End If
                                            End Select
                                        End If
                                    Else
                                        If maai.Text = "接" Then
                                            ' k is 1 to 6, split evenly over 体落とし, 抜刀（強縦） and
                                            ' 抜刀フェイク.
                                            k = Int(Rnd() * 6) + 1
                                            Select Case k
                                                Case 1, 2
                                                    AI = "体落とし"
                                                Case 3, 4
                                                    AI = "抜刀（強縦）"
                                                Case 5, 6
                                                    AI = "抜刀フェイク"
                                            End Select
                                        Else
                                            AI = "踏み込み"
                                        End If
                                    End If
                                End If
                            Else
                                ' Once EBattou is True this weapon acts like a normal sword. Only
                                ' the weak pick here clears EBtn.
                                If ready.BackColor = Color.Pink And ready.Width > 15 Then
                                    If maai.Text = "接" Then
                                        If ready.Width > 30 Or ready.Width < 15 Then
                                            EBtn = ""
                                            AI = "弱縦斬"
                                        Else
                                            ' Inside the 16 to 30 window EBtn is kept, so a
                                            ' remembered 強縦斬 ends the call at the repeat check
                                            ' without a new bar.
                                            AI = "強縦斬"
                                        End If
                                    Else
                                        ' Away from 接 the punish steps in. A step is an exception
                                        ' in the repeat check, so it gets a bar even when it was
                                        ' remembered.
                                        AI = "踏み込み"
                                    End If
                                ElseIf Slip = True And ready.Width > 15 Then
                                    If maai.Text = "接" Then
                                        AI = "弱縦斬"
                                    Else
                                        AI = "踏み込み"
                                    End If
                                ElseIf status.Text = "空振り硬直" Or status.Text = "回避硬直" Then
                                    If maai.Text = "接" Then
                                        If Val(ekokyu.Text) > 90 Then
                                            AI = "弱縦斬"
                                        Else
                                            AI = "伏せ"
                                            EHkaihi = True
                                        End If
                                    Else
                                        AI = "踏み込み"
                                    End If
                                Else
                                    If ready.Width <= 20 Then
                                        If maai.Text = "接" Then
                                            ' This has the same layout as the EWkind 4 table at 近,
                                            ' but with 伏せ in place of パリィ: 43 of 95 draws duck, 44
                                            ' side-dodge, and 8 attack or feint.
                                            k = Int(Rnd() * 95) + 1
                                            Select Case k
                                                Case 1 To 43
                                                    AI = "伏せ"
                                                    EHkaihi = True
                                                Case 44 To 87
                                                    AI = "横飛回避"
                                                    EYkaihi = True
                                                Case 88
                                                    AI = "弱横斬"
                                                Case 89
                                                    AI = "弱縦斬"
                                                Case 90, 91
                                                    AI = "弱フェイク"
                                                Case 92, 93
                                                    AI = "強フェイク"
                                                Case 94
                                                    AI = "強縦斬"
                                                Case 95
                                                    AI = "強横斬"
                                            End Select
                                        ElseIf maai.Text = "近" Then
                                            ' At 近 this table never attacks: 1 in 4 draws duck and
                                            ' 3 in 4 dodge forward.
                                            k = Int(Rnd() * 4) + 1
                                            Select Case k
                                                Case 1
                                                    AI = "伏せ"
                                                    EHkaihi = True
                                                Case 2, 3, 4
                                                    AI = "踏込回避"
                                                    EHumikomikaihi = True
                                            End Select
                                        Else
                                            ' At 中 and 遠: 1 in 4 伏せ, 2 in 4 forward dodge, and 1
                                            ' in 4 step in.
                                            k = Int(Rnd() * 4) + 1
                                            Select Case k
                                                Case 1
                                                    AI = "伏せ"
                                                    EHkaihi = True
                                                Case 2, 3
                                                    AI = "踏込回避"
                                                    EHumikomikaihi = True
                                                Case 4
                                                    AI = "踏み込み"
                                            End Select
                                        End If
                                    Else
                                        If maai.Text = "接" Then
                                            ' k is 1 to 10. 4 in 10 draws give a feint.
                                            k = Int(Rnd() * 10) + 1
                                            Select Case k
                                                Case 1, 2
                                                    AI = "弱縦斬"
                                                Case 3, 4
                                                    AI = "弱横斬"
                                                Case 5, 6
                                                    AI = "弱フェイク"
                                                Case 7, 8
                                                    AI = "強フェイク"
                                                Case 9
                                                    AI = "強横斬"
                                                Case 10
                                                    AI = "強縦斬"
                                            End Select
                                        Else
                                            ' Against a long bar, every range other than 接 steps
                                            ' in.
                                            AI = "踏み込み"
                                        End If
                                    End If
                                End If
                            End If
                        Case 6 '斧
                            ' This branch does not clear EBtn, so a repeated strike keeps its old
                            ' bar.
                            If ready.BackColor = Color.Pink And ready.Width > 15 Then
                                If maai.Text = "接" Then
                                    AI = "弱横斬"
                                ElseIf maai.Text = "近" Then
                                    AI = "弱横斬"
                                ElseIf maai.Text = "中" Then
                                    ' The strong horizontal cut at 中 uses the same 16 to 30
                                    ' player-bar window as the other weapons.
                                    If ready.Width > 30 Or ready.Width < 15 Then
                                        AI = "弱横斬"
                                    Else
                                        AI = "強横斬"
                                    End If
                                Else
                                    AI = "踏み込み"
                                End If
                            ElseIf Slip = True And ready.Width > 15 Then
                                ' This weapon's Slip answer depends only on range. EHumiB and the
                                ' boosts are not read.
                                If maai.Text = "中" Then
                                    AI = "強横斬"
                                ElseIf maai.Text = "接" Then
                                    AI = "弱縦斬"
                                Else
                                    AI = "踏み込み"
                                End If
                            ElseIf status.Text = "空振り硬直" Or status.Text = "回避硬直" Then
                                ' In recovery, 中 and 接 answer with cuts, and 近 and 遠 fall to the
                                ' weak thrust rule. All three use the same ekokyu above 90 test.
                                If maai.Text = "中" Then
                                    If Val(ekokyu.Text) > 90 Then
                                        AI = "弱横斬"
                                    Else
                                        AI = "伏せ"
                                        EHkaihi = True
                                    End If
                                ElseIf maai.Text = "接" Then
                                    If Val(ekokyu.Text) > 90 Then
                                        AI = "弱縦斬"
                                    Else
                                        AI = "伏せ"
                                        EHkaihi = True
                                    End If
                                Else
                                    If Val(ekokyu.Text) > 90 Then
                                        AI = "弱刺突"
                                    Else
                                        AI = "伏せ"
                                        EHkaihi = True
                                    End If
                                End If
                            Else
                                If ready.Width <= 20 Then
                                    If maai.Text = "中" Then
                                        ' 中 gets the 95-draw table, which has the same layout as
                                        ' the EWkind 5 table at 接 after the blade is drawn.
                                        k = Int(Rnd() * 95) + 1
                                        Select Case k
                                            Case 1 To 43
                                                AI = "伏せ"
                                                EHkaihi = True
                                            Case 44 To 87
                                                AI = "横飛回避"
                                                EYkaihi = True
                                            Case 88
                                                AI = "弱横斬"
                                            Case 89
                                                AI = "弱縦斬"
                                            Case 90, 91
                                                AI = "弱フェイク"
                                            Case 92, 93
                                                AI = "強フェイク"
                                            Case 94
                                                AI = "強縦斬"
                                            Case 95
                                                AI = "強横斬"
                                        End Select
                                    Else
                                        k = Int(Rnd() * 4) + 1
                                        Select Case k
                                            Case 1
                                                AI = "伏せ"
                                                EHkaihi = True
                                            Case 2, 3
                                                ' At 接 cases 2 and 3 give かち上げ, and at any other
                                                ' range they step in.
                                                If maai.Text = "接" Then
                                                    AI = "かち上げ"
                                                Else
                                                    AI = "踏み込み"
                                                End If
                                            Case 4
                                                ' Away from 遠 this backs off. At 遠 the ElseIf always
                                                ' holds and picks 踏み込み.
                                                If maai.Text <> "遠" Then
                                                    AI = "飛び退き"
                                                ElseIf maai.Text <> "接" Then
                                                    AI = "踏み込み"
                                                End If
                                        End Select
                                    End If
                                Else
                                    If maai.Text = "中" Then
                                        ' k runs from 1 to 6, so the draws split 2 in 6 each over
                                        ' 弱縦斬, 弱横斬 and 弱フェイク.
                                        k = Int(Rnd() * 6) + 1
                                        Select Case k
                                            Case 1, 2
                                                AI = "弱縦斬"
                                            Case 3, 4
                                                AI = "弱横斬"
                                            Case 5, 6
                                                AI = "弱フェイク"
                                            Case 7, 8
                                                AI = "強フェイク"
                                            Case 9
                                                AI = "強横斬"
                                            Case 10
                                                AI = "強縦斬"
                                        End Select
                                    Else
                                        ' At 接 the pick is always かち上げ. Other ranges back off,
                                        ' except 遠, which steps in.
                                        If maai.Text = "接" Then
                                            AI = "かち上げ"
                                        ElseIf maai.Text <> "遠" Then
                                            AI = "飛び退き"
                                        ElseIf maai.Text <> "接" Then
                                            AI = "踏み込み"
                                        End If
                                    End If
                                End If
                            End If
                        Case 7 '拳
                            ' This punish matches the EWkind 2 one: a weak cut at 接 and 近, the 16
                            ' to 30 window at 中, and a step at 遠.
                            If ready.BackColor = Color.Pink And ready.Width > 15 Then
                                EBtn = ""
                                If maai.Text = "接" Then
                                    AI = "弱縦斬"
                                ElseIf maai.Text = "近" Then
                                    AI = "弱縦斬"
                                ElseIf maai.Text = "中" Then
                                    If ready.Width > 30 Or ready.Width < 15 Then
                                        AI = "弱縦斬"
                                    Else
                                        AI = "強縦斬"
                                    End If
                                Else
                                    AI = "踏み込み"
                                End If
                            ElseIf Slip = True And ready.Width > 15 Then
                                ' Any one of the three enemy boosts is enough to switch Slip to
                                ' the strong vertical lines.
                                If ECBoost = True Or ERBoost = True Or EKBoost = True Then
                                    If maai.Text = "遠" Then
                                        AI = "踏み込み"
                                    ElseIf maai.Text = "中" And EHumiB = True Then
                                        ' 一閃（強縦） is picked only here, when a boost, Slip, 中 and
                                        ' EHumiB all hold together.
                                        AI = "一閃（強縦）"
                                    Else
                                        AI = "強縦斬"
                                    End If
                                Else
                                    ' Without a boost, Slip gives 強縦斬 at 中, 弱縦斬 at 接, and a step
                                    ' at 近 and 遠.
                                    If maai.Text = "中" Then
                                        AI = "強縦斬"
                                    ElseIf maai.Text = "接" Then
                                        AI = "弱縦斬"
                                    Else
                                        AI = "踏み込み"
                                    End If
                                End If
                            ElseIf status.Text = "空振り硬直" Or status.Text = "回避硬直" Then
                                ' In recovery, both 中 and 接 give 弱縦斬 on high ekokyu, and 近 and 遠
                                ' fall to the weak thrust rule.
                                If maai.Text = "中" Then
                                    If Val(ekokyu.Text) > 90 Then
                                        AI = "弱縦斬"
                                    Else
                                        AI = "伏せ"
                                        EHkaihi = True
                                    End If
                                ElseIf maai.Text = "接" Then
                                    If Val(ekokyu.Text) > 90 Then
                                        AI = "弱縦斬"
                                    Else
                                        AI = "伏せ"
                                        EHkaihi = True
                                    End If
                                Else
                                    If Val(ekokyu.Text) > 90 Then
                                        AI = "弱刺突"
                                    Else
                                        AI = "伏せ"
                                        EHkaihi = True
                                    End If
                                End If
                            Else
                                If ready.Width <= 20 Then
                                    If maai.Text = "中" Then
                                        ' 気合（特フェイク） is picked on 1 draw in 95 here. In the other
                                        ' tables for this weapon it comes up more often.
                                        k = Int(Rnd() * 95) + 1
                                        Select Case k
                                            Case 1 To 43
                                                AI = "伏せ"
                                                EHkaihi = True
                                            Case 44 To 87
                                                AI = "横飛回避"
                                                EYkaihi = True
                                            Case 88
                                                AI = "弱横斬"
                                            Case 89
                                                AI = "弱縦斬"
                                            Case 90
                                                AI = "弱フェイク"
                                            Case 91
                                                AI = "気合（特フェイク）"
                                            Case 92, 93
                                                AI = "強フェイク"
                                            Case 94
                                                AI = "強縦斬"
                                            Case 95
                                                AI = "強横斬"
                                        End Select
                                    Else
                                        ' Away from 中 on a short bar, each case takes 1 in 4: 伏せ,
                                        ' 弱フェイク, 気合（特フェイク）, and a back-off that becomes a step in
                                        ' at 遠.
                                        k = Int(Rnd() * 4) + 1
                                        Select Case k
                                            Case 1
                                                AI = "伏せ"
                                                EHkaihi = True
                                            Case 2
                                                AI = "弱フェイク"
                                            Case 3
                                                AI = "気合（特フェイク）"
                                            Case 4
                                                If maai.Text <> "遠" Then
                                                    AI = "飛び退き"
                                                ElseIf maai.Text <> "接" Then
                                                    AI = "踏み込み"
                                                End If
                                        End Select
                                    End If
                                Else
                                    If maai.Text = "中" Then
                                        ' The draw runs from 1 to 6: 2 in 6 弱縦斬, 2 in 6 弱横斬, 1 in
                                        ' 6 弱フェイク, and 1 in 6 気合（特フェイク）.
                                        k = Int(Rnd() * 6) + 1
                                        Select Case k
                                            Case 1, 2
                                                AI = "弱縦斬"
                                            Case 3, 4
                                                AI = "弱横斬"
                                            Case 5
                                                AI = "弱フェイク"
                                            Case 6
                                                AI = "気合（特フェイク）"
                                            Case 7, 8
                                                AI = "強フェイク"
                                            Case 9
                                                AI = "強横斬"
                                            Case 10
                                                AI = "強縦斬"
                                        End Select
                                    Else
                                        ' Against a long player bar at 接 the enemy backs off.
                                        ' Every range other than 接 and 中 gets a strong vertical
                                        ' cut.
                                        If maai.Text = "接" Then
                                            AI = "飛び退き"
                                        Else
                                            AI = "強縦斬"
                                        End If
                                    End If
                                End If
                            End If
                        Case 8 '特殊刀
                            ' This is the same pink punish as for EWkind 2 and 7, including the 16
                            ' to 30 window at 中.
                            If ready.BackColor = Color.Pink And ready.Width > 15 Then
                                EBtn = ""
                                If maai.Text = "接" Then
                                    AI = "弱縦斬"
                                ElseIf maai.Text = "近" Then
                                    AI = "弱縦斬"
                                ElseIf maai.Text = "中" Then
                                    If ready.Width > 30 Or ready.Width < 15 Then
                                        AI = "弱縦斬"
                                    Else
                                        AI = "強縦斬"
                                    End If
                                Else
                                    AI = "踏み込み"
                                End If
                            ElseIf Slip = True And ready.Width > 15 Then
                                ' At 中 the strong cut needs EHumiB. Without it, 中 falls through to
                                ' 踏み込み, the same as 近.
                                If maai.Text = "遠" Then
                                    AI = "踏み込み"
                                ElseIf maai.Text = "中" And EHumiB = True Then
                                    AI = "強縦斬"
                                ElseIf maai.Text = "接" Then
                                    AI = "弱縦斬"
                                Else
                                    AI = "踏み込み"
                                End If
                            ElseIf status.Text = "空振り硬直" Or status.Text = "回避硬直" Then
                                ' In recovery, 近 is the only range that backs off, and 遠 steps in.
                                If maai.Text = "中" Or maai.Text = "接" Then
                                    If Val(ekokyu.Text) > 90 Then
                                        AI = "弱縦斬"
                                    Else
                                        AI = "伏せ"
                                        EHkaihi = True
                                    End If
                                ElseIf maai.Text = "遠" Then
                                    AI = "踏み込み"
                                Else
                                    AI = "飛び退き"
                                End If
                            Else
                                If ready.Width <= 20 Then
                                    ' 中 gets the 95-draw table. 接, 近 and 遠 use the 4-draw table
                                    ' below.
                                    If maai.Text = "中" Then
                                        k = Int(Rnd() * 95) + 1
                                        Select Case k
                                            Case 1 To 43
                                                AI = "伏せ"
                                                EHkaihi = True
                                            Case 44 To 87
                                                ' This is the only table that picks 刀身防御 and sets
                                                ' EGado: 44 in 95 draws at 中.
                                                AI = "刀身防御"
                                                EGado = True
                                            Case 88
                                                AI = "弱横斬"
                                            Case 89
                                                AI = "弱縦斬"
                                            Case 90, 91
                                                AI = "弱フェイク"
                                            Case 92, 93
                                                AI = "強フェイク"
                                            Case 94
                                                AI = "強縦斬"
                                            Case 95
                                                AI = "強横斬"
                                        End Select
                                    Else
                                        ' Each case takes 1 in 4: 伏せ, 弱フェイク, 前蹴り or 弱横斬 depending
                                        ' on range, and a back-off that becomes a step in at 遠.
                                        k = Int(Rnd() * 4) + 1
                                        Select Case k
                                            Case 1
                                                AI = "伏せ"
                                                EHkaihi = True
                                            Case 2
                                                AI = "弱フェイク"
                                            Case 3
                                                ' 前蹴り is picked only at 接. Other ranges get a weak
                                                ' horizontal cut.
                                                If maai.Text = "接" Then
                                                    AI = "前蹴り"
                                                Else
                                                    AI = "弱横斬"
                                                End If
                                            Case 4
                                                If maai.Text <> "遠" Then
                                                    AI = "飛び退き"
                                                ElseIf maai.Text <> "接" Then
                                                    AI = "踏み込み"
                                                End If
                                        End Select
                                    End If
                                Else
                                    If maai.Text = "中" Then
                                        ' The long-bar table at 中 gives 2 in 6 強縦斬, 2 in 6 弱横斬,
                                        ' and 1 in 6 for each feint.
                                        k = Int(Rnd() * 6) + 1
                                        Select Case k
                                            Case 1, 2
                                                AI = "強縦斬"
                                            Case 3, 4
                                                AI = "弱横斬"
                                            Case 5
                                                AI = "弱フェイク"
                                            Case 6
                                                AI = "強フェイク"
                                        End Select
                                    Else
                                        ' Against a long bar away from 中, 接 gets 前蹴り, and 近 and 遠
                                        ' get 弱横斬, so no step is picked here.
                                        If maai.Text = "接" Then
                                            AI = "前蹴り"
                                        Else
                                            AI = "弱横斬"
                                        End If
                                    End If
                                End If
                            End If
                        Case 9 '特殊槍
                            ' The pink punish for this weapon clears EBtn on every path, so each
                            ' of its picks gets a fresh bar.
                            If ready.BackColor = Color.Pink And ready.Width > 15 Then
                                EBtn = ""
                                If maai.Text = "接" Then
                                    AI = "弱縦斬"
                                ElseIf maai.Text = "近" Then
                                    AI = "弱縦斬"
                                ElseIf maai.Text = "中" Then
                                    AI = "弱縦斬"
                                ElseIf maai.Text = "遠" Then
                                    ' For this weapon the strong punish is used only at 遠. Every
                                    ' closer range gets the weak cut.
                                    If ready.Width > 30 Or ready.Width < 15 Then
                                        AI = "弱縦斬"
                                    Else
                                        AI = "強縦斬"
                                    End If
                                Else
                                    AI = "踏み込み"
                                End If
                            ElseIf Slip = True And ready.Width > 20 Then
                                ' Reaching here needs a player bar above 20, not above 15 as for
                                ' the other weapons. So Slip with a bar of 16 to 20 goes on to the
                                ' recovery test.
                                If maai.Text = "遠" Then
                                    AI = "強縦斬"
                                ElseIf maai.Text = "接" Then
                                    AI = "弱縦斬"
                                Else
                                    AI = "踏み込み"
                                End If
                            ElseIf status.Text = "空振り硬直" Or status.Text = "回避硬直" Then
                                ' In recovery the enemy attacks only at 遠 or 接, and otherwise
                                ' backs off.
                                If maai.Text = "遠" Or maai.Text = "接" Then
                                    If Val(ekokyu.Text) > 90 Then
                                        AI = "弱縦斬"
                                    Else
                                        AI = "伏せ"
                                        EHkaihi = True
                                    End If
                                Else
                                    AI = "飛び退き"
                                End If
                            Else
                                If ready.Width <= 20 Then
                                    ' 遠 gets the 95-draw table, with the same layout as the EWkind
                                    ' 6 table at 中. 接, 近 and 中 use the 4-draw table below.
                                    If maai.Text = "遠" Then
                                        k = Int(Rnd() * 95) + 1
                                        Select Case k
                                            Case 1 To 43
                                                AI = "伏せ"
                                                EHkaihi = True
                                            Case 44 To 87
                                                AI = "横飛回避"
                                                EYkaihi = True
                                            Case 88
                                                AI = "弱横斬"
                                            Case 89
                                                AI = "弱縦斬"
                                            Case 90, 91
                                                AI = "弱フェイク"
                                            Case 92, 93
                                                AI = "強フェイク"
                                            Case 94
                                                AI = "強縦斬"
                                            Case 95
                                                AI = "強横斬"
                                        End Select
                                    Else
                                        ' Each case takes 1 in 4: 伏せ, 弱フェイク, ブン投げる or 弱横斬
                                        ' depending on range, and a back-off that becomes a step
                                        ' in at 遠.
                                        k = Int(Rnd() * 4) + 1
                                        Select Case k
                                            Case 1
                                                AI = "伏せ"
                                                EHkaihi = True
                                            Case 2
                                                AI = "弱フェイク"
                                            Case 3
                                                ' ブン投げる is picked only at 接.
                                                If maai.Text = "接" Then
                                                    AI = "ブン投げる"
                                                Else
                                                    AI = "弱横斬"
                                                End If
                                            Case 4
                                                If maai.Text <> "遠" Then
                                                    AI = "飛び退き"
                                                ElseIf maai.Text <> "接" Then
                                                    AI = "踏み込み"
                                                End If
                                        End Select
                                    End If
                                Else
                                    If maai.Text = "遠" Then
                                        ' The long-bar table at 遠 gives 2 in 6 弱縦斬, 2 in 6 強縦斬,
                                        ' and 1 in 6 for each feint.
                                        k = Int(Rnd() * 6) + 1
                                        Select Case k
                                            Case 1, 2
                                                AI = "弱縦斬"
                                            Case 3, 4
                                                AI = "強縦斬"
                                            Case 5
                                                AI = "弱フェイク"
                                            Case 6
                                                AI = "強フェイク"
                                        End Select
                                    Else
                                        ' Against a long bar away from 遠, 接 gets 弱縦斬, and 近 and 中
                                        ' get 強横斬.
                                        If maai.Text = "接" Then
                                            AI = "弱縦斬"
                                        Else
                                            AI = "強横斬"
                                        End If
                                    End If
                                End If
                            End If
                    End Select
                End If
            End If
            ' If the new pick is the same as the remembered one, the call ends here and eready
            ' keeps its current width and colour. Steps and feints are the exceptions: they always
            ' go on to get a fresh bar. Branches that set EBtn to an empty string before picking
            ' can never match here, so their pick always gets a new bar.
            If EBtn = AI Then
                ' EBtn still holds the previous call's action here, because it is only updated
                ' after the bar has been set.
                If EBtn <> "踏み込み" And EBtn <> "飛び退き" And EBtn <> "弱フェイク" And EBtn <> "強フェイク" And EBtn <> "抜刀フェイク" Then
                    ' Leaving here skips the EBtn update and the messages. A dodge flag set by the
                    ' repeated pick stays set, so a second 伏せ in a row still sets EHkaihi.
                    Exit Function
                End If
            End If
            ' The enemy bar can only be non-zero here when a feint was re-decided. That bar is
            ' dropped to 0 and the cancellation is logged before a new length is worked out. Any
            ' action that none of the lists below recognise therefore leaves the bar at 0.
            If eready.Width <> 0 Then
                '溜めキャンセル
                ESyohi = 5
                wait.Enabled = True
                ' The bar must be 0 before the Select below. Dodge actions are not in any of its
                ' lists, so they keep the 0 width.
                If eready.Width <> 0 Then eready.Width = 0
                ' Each message is put in front of the existing text, so the newest entry is at the
                ' top of help.
                help.Text = enamae.Text & "はフェイクをキャンセル！" & vbCrLf & help.Text
                AIChange = True
                Timer.Enabled = False
            End If

            '溜め完了
            Soku = 100
            ' SokuSyohi is recomputed on every decision that gets this far, including steps and
            ' dodges whose bar does not use it.
            SokuSyohi = 0
            ' Iryoku scales EKin by ekokyu as a percentage. For example, ekokyu 80 and EKin 250 give
            ' 200.
            Iryoku = Val(ekokyu.Text) / 100 * EKin
            ' SokuSyohi is 15 times the first k at which Iryoku drops below 10^(k+2), plus the
            ' integer part of Iryoku / Soku. Iryoku below 1000 always stops at k = 1. For example,
            ' Iryoku = 200 gives 15 + 2 = 17, Iryoku = 4500 gives 30 + 4 = 34, and Iryoku = 50 gives
            ' 15 + 0 = 15. Any match makes SokuSyohi at least 15, so the non-zero test ends the loop
            ' at the first match.
            For k = 1 To 10
                If Int(Iryoku / Soku) < 10 Then
                    SokuSyohi = k * 15 + Int(Iryoku / Soku)
                End If
                ' Soku is an Integer and grows from 100 by a factor of ten each pass. The step
                ' after 10^9 does not fit in an Integer, so the loop relies on Iryoku staying below
                ' 10^9.
                Soku = Soku * 10
                If SokuSyohi <> 0 Then
                    Exit For
                End If
            Next
            ' WeightEffect is a local Double that starts at 0 on every call. It collects 0.003 per
            ' pass, which comes to about EWWeight * 0.3. The next line adds 1, so EWWeight = 2 gives
            ' 200 passes and WeightEffect of about 1.6. The total is a floating-point sum, not an
            ' exact product.
            For k = 1 To EWWeight * 100
                WeightEffect = WeightEffect + 0.003
            Next
            WeightEffect = WeightEffect + 1

            '連撃困難補正：連撃が苦手だと溜めが短い
            Hosei = (100 - Val(erengeki.Text) * 10) / 100
            ' Hosei drops by 0.1 for each point of erengeki: 0 gives 1.0, 3 gives 0.7, and 5 or
            ' more is raised to the 0.5 floor. There is no upper cap.
            If Hosei < 0.5 Then
                Hosei = 0.5
            End If
            '子どもやフェイント攻撃は強くないので補正しない
            Select Case AI
                Case "弱横斬", "弱縦斬", "弱刺突", "弱フェイク", "チャージ", "蹴り上げ", "抜刀（強横）", "抜刀（強縦）", "抜刀フェイク", "体落とし", "かち上げ", "前蹴り", "ブン投げる", "気合（特フェイク）"
                    ' Weak actions use WeightEffect as it stands.
                    k6 = WeightEffect
                    If EHumiB = True Then
                        ' This path halves the bar and uses a wider clamp of 10 to 30. With k6 =
                        ' 1.6, ekokyu 80, SokuSyohi 17 and Hosei 0.7: Int((24 + 4.8 - 17) * 0.7 / 2)
                        ' + 1 = Int(4.13) + 1 = 5, which the clamp raises to 10. Lower ekokyu adds
                        ' length, because the (100 - ekokyu) / 100 share of the base is added on
                        ' top.
                        eready.Width = Int(((15 * k6) + ((15 * k6) * ((100 - (Val(ekokyu.Text))) / 100)) - SokuSyohi) * Hosei / 2) + 1
                        If eready.Width < 10 Then eready.Width = 10
                        If eready.Width > 30 Then eready.Width = 30
                        ' This keeps the two bars from ever being the same length, so a tie
                        ' between the fighters cannot arise from equal widths. The bump comes
                        ' after the clamps, so the result can be one above the cap, for example
                        ' 31.
                        If ready.Width = eready.Width Then eready.Width = eready.Width + 1
                    Else
                        ' Int wraps only the bracket before the Hosei factor, so the product can be
                        ' fractional. Width is an Integer, so the value is rounded when it is stored
                        ' (ties go to even). For example, with k6 = 1.6, ekokyu 80, SokuSyohi 17 and
                        ' Hosei 0.7: Int(24 + 4.8 - 17) = 11, then 11 * 0.7 + 1 = 8.7, which is
                        ' stored as 9.
                        eready.Width = Int((15 * k6) + ((15 * k6) * ((100 - (Val(ekokyu.Text))) / 100)) - SokuSyohi) * Hosei + 1
                        ' The plain weak bar is clamped to 5 to 20. The equal-width bump that
                        ' follows can still lift it to 21.
                        If eready.Width < 5 Then eready.Width = 5
                        If eready.Width > 20 Then eready.Width = 20
                        If ready.Width = eready.Width Then eready.Width = eready.Width + 1
                    End If
                Case "強横斬", "強縦斬", "強刺突", "強フェイク", "加速斬（横）", "加速斬（縦）", "超強撃（縦）", "急所突き", "一閃（強縦）"
                    ' Strong actions get 30% more length than weak ones before SokuSyohi and Hosei
                    ' are applied.
                    k6 = WeightEffect * 1.3
                    If EHumiB = True Then
                        ' The strong list multiplies the whole base by k6 (already times 1.3) before
                        ' subtracting SokuSyohi. With WeightEffect = 1.6, ekokyu 80, SokuSyohi 17
                        ' and Hosei 0.7: 18 * 2.08 = 37.44, minus 17 is 20.44, times 0.7 and halved
                        ' is 7.15, so Int gives 7 and adding 1 gives 8. The clamp then raises this
                        ' to 15.
                        eready.Width = Int(((15 + ((15) * ((100 - (Val(ekokyu.Text))) / 100))) * k6 - SokuSyohi) * Hosei / 2) + 1
                        ' With EHumiB the strong bar is clamped to 15 to 40. The bump can still
                        ' lift it to 41.
                        If eready.Width < 15 Then eready.Width = 15
                        If eready.Width > 40 Then eready.Width = 40
                        If ready.Width = eready.Width Then eready.Width = eready.Width + 1
                    Else
                        ' Int wraps only the bracket here as well. With the same numbers:
                        ' Int(37.44 - 17) = 20, then 20 * 0.7 + 1 = 15, which is already within
                        ' the 8 to 30 clamp.
                        eready.Width = Int((15 + ((15) * ((100 - (Val(ekokyu.Text))) / 100))) * k6 - SokuSyohi) * Hosei + 1
                        ' The plain strong bar is clamped to 8 to 30, and with the bump it can
                        ' reach 31.
                        If eready.Width < 8 Then eready.Width = 8
                        If eready.Width > 30 Then eready.Width = 30
                        If ready.Width = eready.Width Then eready.Width = eready.Width + 1
                    End If
                Case "踏み込み"
                    ' Hosei is reused here as a ratio, so for a step it no longer holds the
                    ' erengeki factor. A larger ESyun relative to Syun gives a shorter step bar.
                    ' For example, a ratio of 0.8 gives 10, 1.5 gives 4, and 2.5 gives 1.
                    Hosei = ESyun / Syun
                    Select Case Hosei
                        Case Is < 1
                            k3 = 10
                        Case Is <= 1.3
                            k3 = 8
                        Case Is <= 1.6
                            k3 = 4
                        Case Is <= 2
                            k3 = 2
                        ' A ratio of exactly 2 is caught by the case above, so this case only
                        ' takes ratios above 2.
                        Case Is >= 2
                            k3 = 1
                    End Select
                    ' The step bar ignores ekokyu, weight and erengeki. No equal-width bump is
                    ' applied, so it can be the same length as the player's bar.
                    eready.Width = k3
                    ' A step clears EHumiB and every dodge flag. The later branches that test
                    ' EHumiB will therefore read it as False until something else sets it.
                    EHumiB = False
                    EHkaihi = False
                    EHumikomikaihi = False
                    EYkaihi = False
                    ETkaihi = False
                    EBack = False
                    ' Every announcement also sets AIChange and stops Timer. Keep the three
                    ' together wherever a stance is logged.
                    help.Text = enamae.Text & "は弱攻撃の構え！" & vbCrLf & help.Text
                    AIChange = True
                    Timer.Enabled = False
                Case "飛び退き"
                    ' This uses the same ratio as the forward step but with finer bands. For
                    ' example, a ratio of 1.5 gives 7, and 3 gives 2.
                    Hosei = ESyun / Syun
                    Select Case Hosei
                        Case Is < 1
                            k4 = 10
                        Case Is <= 1.2
                            k4 = 9
                        Case Is <= 1.4
                            k4 = 8
                        Case Is <= 1.6
                            k4 = 7
                        Case Is <= 1.8
                            k4 = 6
                        Case Is <= 2
                            k4 = 5
                        Case Is <= 2.4
                            k4 = 4
                        Case Is <= 2.8
                            k4 = 3
                        Case Is <= 3.5
                            k4 = 2
                        ' A ratio of exactly 3.5 is caught by the case above, so this case only
                        ' takes ratios above 3.5.
                        Case Is >= 3.5
                            k4 = 1
                    End Select
                    ' As with 踏み込み, no equal-width bump is applied, so the back step can be the
                    ' same length as the player's bar.
                    eready.Width = k4
                    EHumiB = False
                    EHkaihi = False
                    EHumikomikaihi = False
                    EYkaihi = False
                    ETkaihi = False
                    ' 飛び退き is the only action that sets EBack to True. 踏み込み sets it to False.
                    EBack = True
                    help.Text = enamae.Text & "は弱攻撃の構え！" & vbCrLf & help.Text
                    AIChange = True
                    Timer.Enabled = False
            End Select
            ' Only a non-zero width is coloured cyan and shown. Dodges, parries, guards and 闘気開放
            ' fall through with a width of 0, so no bar is shown for them.
            If eready.Width <> 0 Then
                ' Cyan replaces any earlier colour, including pink, which the test near the top
                ' uses to hold the current action.
                eready.BackColor = Color.Cyan
                ' Visibility is only set here, so a width of 0 leaves the control shown or hidden
                ' as it was before.
                eready.Visible = True
            End If
            ' The feint check at the top and the repeat check after the decision compare against
            ' this value on the next call.
            EBtn = AI
            ' These announcement lists do not match the bar-length lists above. 抜刀（強横）, 抜刀（強縦）,
            ' 抜刀フェイク and 体落とし get a weak-length bar but the strong announcement. Steps are
            ' announced in their own cases above and are left out here, so they get only one
            ' message. An action added to the game needs an entry in both Selects.
            Select Case EBtn
                ' A dodge, パリィ, 刀身防御 or 闘気開放 matches neither list, so it is stored in EBtn without
                ' any message.
                Case "弱横斬", "弱縦斬", "弱刺突", "弱フェイク", "チャージ", "蹴り上げ", "かち上げ", "前蹴り", "ブン投げる", "気合（特フェイク）"
                    help.Text = enamae.Text & "は弱攻撃の構え！" & vbCrLf & help.Text
                    AIChange = True
                    Timer.Enabled = False
                ' After a feint is re-decided, help can gain two lines in one call: the cancel
                ' message, then the stance message for the new pick.
                Case "強横斬", "強縦斬", "強刺突", "強フェイク", "加速斬（横）", "加速斬（縦）", "超強撃（縦）", "急所突き", "抜刀フェイク", "一閃（強縦）", "抜刀（強横）", "抜刀（強縦）", "体落とし"
                    help.Text = enamae.Text & "は強攻撃の構え！" & vbCrLf & help.Text
                    AIChange = True
                    Timer.Enabled = False
            End Select
        End If
    End Function

End Class
